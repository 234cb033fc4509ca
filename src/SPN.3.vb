' Loads SPN configuration tables from the device into grids and writes them back, one group box
' per table (CAN1, CAN2, RS232, ADL, AI, DI, MELVARIA, MDC, urti, OBD). Each load button hides the
' other panels, clears its grid, shows the progress bar, disables the form and stops Main.Timer
' while a Spn* routine fills the grid and related controls, then restarts the timer and shows its
' panel. The save button writes every panel that is currently visible through the matching SSpn*
' routine, each followed by an "L02" command, then calls ClearModSPN. CellValidating handlers set
' MODSPN for the current row, so edits made between a load and a save are tracked per row.
Partial Public Class SPN
    Inherits System.Windows.Forms.Form

#Region "SPN SPECIALI"
#Region "Events"
    ' Botton Salva
    Private Sub BSPNSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSPNSalva.Click
        Try
            ' Answering No exits before anything is disabled or the timer is stopped, so there is
            ' nothing to undo.
            If MsgBox(Main.int_trad.Get_String_From_Tag("ST109", "Salvare i dati?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            GBPB.Visible = True
            PBSPN.Value = 0
            ' The stop button, which only sets Main.StopLoad, stays disabled for the whole save
            ' and is re-enabled after the Try block.
            DisableAll()
            BStopPG.Enabled = False

            ' The timer stays off during the writes; the restart below End Try runs whether or not
            ' a save throws.
            Main.Timer.Stop()

            ' Each panel is hidden while it is written and shown again afterwards, with the
            ' progress box hidden. The blocks run one after another, so every visible panel in
            ' this list gets written.
            If GBSPNMDC.Visible = True Then
                GBSPNMDC.Visible = False
                SSpnMDCMDT(DGWMDCSPN, SPN_MDC_POL, SPN_MDC_SEL)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSPNMDC.Visible = True
            End If

            If GBSPNCAN2.Visible = True Then
                GBSPNCAN2.Visible = False
                ' CInt(True) is -1 in VB, so Math.Abs turns a checked box into 1 and an unchecked
                ' one into 0.
                ABCAN2 = Math.Abs(CInt(CBAbilitazioneCan2.Checked))
                ' SelectedIndex is -1 when no source is selected, and that value is stored as is.
                SOURCE_CAN2 = CBConfCan2.SelectedIndex
                SSpnCan2(DGWCANSPN2, SPN_CAN2_POL, SPN_CAN2_SEL)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSPNCAN2.Visible = True
            End If

            If GBSPNCAN1.Visible = True Then
                GBSPNCAN1.Visible = False
                ABCAN1 = Math.Abs(CInt(CBAbilitazioneCan1.Checked))
                SOURCE_CAN1 = CBConfCan1.SelectedIndex
                SSpnCan1(DGWCANSPN1, SPN_CAN1_POL, SPN_CAN1_SEL)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSPNCAN1.Visible = True
            End If

            If GBSPNADL.Visible = True Then
                GBSPNADL.Visible = False
                SspnADL(DGWSPNADL, SPN_ADL_POL, SPN_ADL_SEL)
                RDW_Command("L02", "", "")
                GBPB.Visible = False
                GBSPNADL.Visible = True
            End If

            If GBSPNConfAI.Visible = True Then
                GBSPNConfAI.Visible = False
                SSpnAI(DGWSPNConfAI, SRC_AI, AI_SPN_MDC)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSPNConfAI.Visible = True
            End If

            If GBSetupAIMDT.Visible = True Then
                GBSetupAIMDT.Visible = False
                SSpnAIMDT(DGWSetupAIMDT, STSetupAIMDT01, STSetupAIMDT06)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSetupAIMDT.Visible = True
            End If

            If GBSPNConfDI.Visible = True Then
                GBSPNConfDI.Visible = False
                SSpnDI(DGWSPNConfDI, SRC_DI, POL_DI_MDC, DI_SPN_MDC)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSPNConfDI.Visible = True
            End If
            If GBSPNSetupMELVARIA.Visible = True Then
                GBSPNSetupMELVARIA.Visible = False
                SSpnSetupMELVARIA(DGWSPNSetupMELVARIA, DGWSetupMDTSPNPuntato)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSPNSetupMELVARIA.Visible = True
            End If
            If GBSetupSegnaliMDC.Visible = True Then
                GBSetupSegnaliMDC.Visible = False
                SSpnSetupMDC(DGWSSMDC, DGWSSMDC_ST2)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSetupSegnaliMDC.Visible = True
            End If
            If GBSPNSpeciali.Visible = True Then
                ' Exit Try leaves the urti panel untouched and skips the RS232, OBD and CAN
                ' generator blocks, but the cleanup after End Try still runs.
                If spnUrtiEnabled = False Then
                    MsgBox(Main.int_trad.Get_String_From_Tag("TAG240", "Il firmware corrente non supporta gli SPN urti"))
                    Exit Try
                End If
                GBSPNSpeciali.Visible = False
                SSpnUrti(DGWSPNSpeciali, DGWSPNSPol, DGWSPNSSel)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBSPNSpeciali.Visible = True
            End If
            If GBRS232.Visible = True Then
                GBRS232.Visible = False
                SOURCE_RS232 = CBConfRS232.SelectedIndex
                ABRS232 = Math.Abs(CInt(CBAbilitazioneRS232.Checked))
                SSpnRS232(DGWRS232, DGWRS232POL, DGWRS232SL)
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBRS232.Visible = True
            End If
            If GBOBDViewer.Visible = True Then
                GBOBDViewer.Visible = False
                OBD_CONF = Me.CBObdprotocolsetting.SelectedIndex
                OBD_CUSTOM_ID = Me.TBOBDCustomID.Text
                ' Packs the five checkbox cells of row 0 into one bit mask, cell n at bit n. For
                ' example, cells 0 and 2 checked give 1 Or 4 = 5.
                OBD_ACT = (Math.Abs(CInt(Me.DataGridViewOBDAct.Rows(0).Cells.Item(0).Value)) << 0) Or _
                        (Math.Abs(CInt(Me.DataGridViewOBDAct.Rows(0).Cells.Item(1).Value)) << 1) Or _
                        (Math.Abs(CInt(Me.DataGridViewOBDAct.Rows(0).Cells.Item(2).Value)) << 2) Or _
                        (Math.Abs(CInt(Me.DataGridViewOBDAct.Rows(0).Cells.Item(3).Value)) << 3) Or _
                        (Math.Abs(CInt(Me.DataGridViewOBDAct.Rows(0).Cells.Item(4).Value)) << 4)
                OBD_SPNVal = Me.TextBoxValoreSPN_OBD.Text
                OBD_SPNPol = Me.ComboBoxPolaritaSPN_OBD.SelectedIndex
                OBD_SPNType = Me.ComboBoxSPNType_OBD.SelectedIndex
                OBD_SPNNum = Me.ComboBoxSPNNumber_OBD.SelectedIndex
                OBD_SPNTimerOn = Me.TextBoxRitardoAttivazioneSPN_OBD.Text
                SPN_OBD_SET(DGWOBDViewer, DGWOBDST4)
                ' Re-applies the protocol index that was read into OBD_CONF before SPN_OBD_SET
                ' ran.
                Me.CBObdprotocolsetting.SelectedIndex = OBD_CONF
                RDW_Command("L02", "", "") 'SAVE L
                GBPB.Visible = False
                GBOBDViewer.Visible = True
            End If
            If GroupBoxCanGen.Visible Then
                ' Calls the CAN generator write handler directly with no sender or args; no "L02"
                ' is sent from here for this panel.
                ButtonWriteCanGen_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            ' Errors are only logged; the re-enable steps below still run.
            AggiornaLog(ex)
        End Try

        BStopPG.Enabled = True
        ' AllToSave is cleared even when a save threw partway through.
        AllToSave = False
        Main.Timer.Start()
        ClearModSPN(True)
        EnableAll()
    End Sub

    'Stop Lettura
    Private Sub BStopPG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BStopPG.Click
        ' Only sets the shared Main.StopLoad flag; stopping depends on the code that reads it.
        Main.StopLoad = True
    End Sub

    'Close
    Private Sub SPN_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Returns focus to the main window when this form closes.
        Main.Focus()
    End Sub

#End Region


#Region "Conf MELVARIA"
    Private Sub BSPNMDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSPNSetupMELVARIA.Click
        Try
            HideAll()
            DGWSPNSetupMELVARIA.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            ' Fills both the main MELVARIA grid and the pointed-SPN grid.
            SpnSetupMELVARIA(DGWSPNSetupMELVARIA, DGWSetupMDTSPNPuntato)
            ' Inside the Try, so an exception from SpnSetupMELVARIA skips the panel display.
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
            BSPNAggiorna.Visible = True
            BSPNSalva.Visible = True
            GBSPNSetupMELVARIA.Visible = True
        Catch ex As Exception
            AggiornaLog(ex)
            ' The failure path restores the timer and controls but leaves every panel hidden
            ' (HideAll already ran) and does not show the save and refresh buttons.
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try
        ' Runs after both the success and the failure path.
        performaLayouts()
    End Sub


    Private Sub DGWCANSPN_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWCANSPN2.CellValidating
        ' Uses CurrentRow.Index rather than e.RowIndex. CellValidating fires whenever a cell loses
        ' focus, so a row is flagged even if its value did not change, and MODSPN must have an
        ' entry for every row index of the grid.
        MODSPN(DGWCANSPN2.CurrentRow.Index) = True
    End Sub

    Private Sub DGWSPNConfDI_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWSPNConfDI.CellValidating
        MODSPN(DGWSPNConfDI.CurrentRow.Index) = True
    End Sub

    Private Sub DGWSetupAIMDT_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWSetupAIMDT.CellValidating
        MODSPN(DGWSetupAIMDT.CurrentRow.Index) = True
    End Sub

    Private Sub DGWSPNConfAI_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWSPNConfAI.CellValidating
        MODSPN(DGWSPNConfAI.CurrentRow.Index) = True
    End Sub

    Private Sub DGWSPNSetupMELVARIA_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWSPNSetupMELVARIA.CellValidating
        MODSPN(DGWSPNSetupMELVARIA.CurrentRow.Index) = True
    End Sub

    Private Sub DGWMDCSPN_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWMDCSPN.CellValidating
        MODSPN(DGWMDCSPN.CurrentRow.Index) = True
    End Sub

#End Region

#End Region

#Region "SPN Urti"

    Private Sub BSPNUrti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSPNUrti.Click
        Try
            HideAll()
            DGWSPNSpeciali.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()

            Main.Timer.Stop()
            ' Inside the Try, so an exception here skips the panel display.
            LibraryMELVARIA.SpnUrti(DGWSPNSpeciali, DGWSPNSPol, DGWSPNSSel)
            Main.Timer.Start()
            EnableAll()
            BSPNAggiorna.Visible = True
            BSPNSalva.Visible = True
            GBPB.Visible = False
            GBSPNSpeciali.Visible = True
        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try
        performaLayouts()
    End Sub

    'Form Load
    Private Sub SPN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' tg is declared as Object, so .tag is resolved late-bound. The tagging is done before
            ' Load_Traduzioni, so the markers are already in place when translations are applied
            ' to the form.
            For Each tg As Object In NumericUpDownDec.Controls
                tg.tag = "DONTLOAD"
            Next

            For Each tg As Object In NumericUpDownHex.Controls
                tg.tag = "DONTLOAD"
            Next

            Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
            LoadLang()
            DisVersion()
            ' Fills the CAN generator channel and pointed-SPN columns from CANALI_CAN and SPN_CAN.
            RiempiColonna(CanGenChannel, CANALI_CAN)
            RiempiColonna(CanGenSPNPuntato, SPN_CAN)

            ' Save starts disabled; only refresh is available until something is loaded.
            BSPNSalva.Enabled = False
            BSPNAggiorna.Enabled = True
            ' Calls the tab-change handler directly so the initially selected tab gets the same
            ' setup as a user switch.
            TabControlSPN_SelectedIndexChanged(Me.TabControlSPN, Nothing)
        Catch ex As Exception
            ' Startup errors go to a message box instead of AggiornaLog.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "RS232"
    Private Sub BSPNRS232_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSPNRS232.Click
        Try
            HideAll()

            DGWRS232.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            ' Here the panel-display steps sit after End Try, so the RS232 panel is shown even
            ' when loading throws, possibly with a partly filled grid.
            SpnRS232(DGWRS232, DGWRS232POL, DGWRS232SL)
            CBConfRS232.SelectedIndex = SOURCE_RS232
            ' A numeric value is assigned to Checked; VB converts any nonzero value to True.
            CBAbilitazioneRS232.Checked = ABRS232
        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        Main.Timer.Start()
        EnableAll()
        GBPB.Visible = False
        BSPNAggiorna.Visible = True
        BSPNSalva.Visible = True
        GBRS232.Visible = True
        performaLayouts()
    End Sub

    Private Sub DGWRS232_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWRS232.CellValidating
        MODSPN(DGWRS232.CurrentRow.Index) = True
    End Sub

#End Region

#Region "CAN1"
    Private Sub BSPNCAN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSPNCAN1.Click
        Try
            HideAll()

            DGWCANSPN1.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            SpnCan1(DGWCANSPN1, SPN_CAN1_POL, SPN_CAN1_SEL)
            ' Same numeric-to-Boolean conversion as in RS232: zero unchecks, nonzero checks.
            CBAbilitazioneCan1.Checked = ABCAN1
            CBConfCan1.SelectedIndex = SOURCE_CAN1

        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        Main.Timer.Start()
        EnableAll()
        GBPB.Visible = False
        BSPNAggiorna.Visible = True
        BSPNSalva.Visible = True
        GBSPNCAN1.Visible = True
        performaLayouts()
    End Sub
#End Region


#Region "ADL"
    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is attached with AddHandler or called directly.
    ''' On failure the ADL panel is still shown, because the display steps follow End Try.
    ''' </summary>
    Private Sub BRSPNADL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            HideAll()
            DGWSPNADL.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            spnADL(DGWSPNADL, SPN_ADL_POL, SPN_ADL_SEL)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        Main.Timer.Start()
        EnableAll()
        GBPB.Visible = False
        BSPNAggiorna.Visible = True
        BSPNSalva.Visible = True
        GBSPNADL.Visible = True
        performaLayouts()
    End Sub

    Private Sub DGWSPNADL_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWSPNADL.CellValidating
        MODSPN(DGWSPNADL.CurrentRow.Index) = True
    End Sub

#End Region

    ''' <summary>
    ''' Same per-row modification flag as the other grids, for the CAN1 table.
    ''' </summary>
    Private Sub DGWCANSPN1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWCANSPN1.CellValidating
        MODSPN(DGWCANSPN1.CurrentRow.Index) = True
    End Sub
End Class
