' Reads SPN configuration tables from the connected unit into this form's grids, one group box per
' table. Each button handler hides every group, shows the progress box, disables the controls and
' stops Main.Timer while a Spn* routine fills its grid. It then restarts the timer, re-enables the
' controls and shows the matching group. BSPNAggiorna_Click re-reads whichever groups are visible.
' EnableAll always finishes with DisVersion, so the firmware-dependent options are set again after
' every read. The handlers share Main.Timer, Main.StopLoad, spnUrtiEnabled and saveEnabled.
Imports System.IO.Ports
Imports System.Threading
Imports GR.Memory.ByteArrays
Partial Public Class SPN
    Inherits System.Windows.Forms.Form

    Private Sub DisVersion()
        ' In VB And binds tighter than Or, so this is (version > 217) Or (version = 217 And char
        ' >= "D"). For example 217 with "E" gives True, 217 with "C" gives False and 218 with any
        ' char gives True.
        spnUrtiEnabled = VERSIONECONNESSA > 217.0F Or VERSIONECONNESSA = 217.0F And VERSIONECONNESSACHAR >= "D"
        ' The threshold here is "I", not "D". So version 217 with "F" enables the special SPNs but
        ' leaves the SPN441 options disabled.
        Me.CheckBoxJ1939EnSPN441_1.Enabled = (VERSIONECONNESSA > 217) Or ((VERSIONECONNESSA = 217) And (VERSIONECONNESSACHAR >= "I"))
        ' The second SPN441 checkbox always follows the enabled state of the first.
        CheckBoxJ1939EnSPN441_2.Enabled = CheckBoxJ1939EnSPN441_1.Enabled
    End Sub
    ''' <summary>
    ''' Forces a layout pass on every grid. Each handler calls it last, after its grid has been
    ''' refilled and its group shown.
    ''' </summary>
    Private Sub performaLayouts()
        Me.DGWCANSPN1.PerformLayout()
        Me.DGWCANSPN2.PerformLayout()
        Me.DGWMDCSPN.PerformLayout()
        Me.DGWOBDViewer.PerformLayout()
        Me.DGWRS232.PerformLayout()
        Me.DGWSetupAIMDT.PerformLayout()

        Me.DGWSPNADL.PerformLayout()
        Me.DGWSPNConfAI.PerformLayout()
        Me.DGWSPNConfDI.PerformLayout()
        Me.DGWSPNSetupMELVARIA.PerformLayout()
        Me.DGWSPNSpeciali.PerformLayout()
        Me.DGWSSMDC.PerformLayout()
        Me.DataGridViewCanGen.PerformLayout()
    End Sub

    ''' <summary>
    ''' Hides every SPN group box and then calls ClearModSPN(True). GroupBoxCanGen is not in this
    ''' list, so it keeps whatever visibility it had.
    ''' </summary>
    Sub HideAll()
        GBSPNMDC.Visible = False
        GBSPNCAN1.Visible = False
        GBSPNCAN2.Visible = False
        GBSetupAIMDT.Visible = False
        GBSPNConfAI.Visible = False
        GBSPNConfDI.Visible = False
        GBSPNSetupMELVARIA.Visible = False
        GBSPNSpeciali.Visible = False
        GBRS232.Visible = False
        GBSetupSegnaliMDC.Visible = False
        GBOBDViewer.Visible = False
        GBSPNADL.Visible = False

        ClearModSPN(True)
    End Sub


    ''' <summary>
    ''' Besides disabling navigation and actions, this resets Main.StopLoad to False before a read.
    ''' BSPNAggiorna_Click reads that flag again after the read to decide whether saving is allowed.
    ''' </summary>
    Sub DisableAll()
        TabControlSPN.Enabled = False
        Main.StopLoad = False
        BGotoMain.Enabled = False
        BSPNMDCMDT.Enabled = False
        BSPNCAN2.Enabled = False
        BSetupAIMDC.Enabled = False
        BSPNConfDI.Enabled = False
        BSPNAggiorna.Enabled = False
        BSPNSalva.Enabled = False
        BSPNSetupMELVARIA.Enabled = False
        BSPNUrti.Enabled = False
        BSPNCAN1.Enabled = False
        BSPNRS232.Enabled = False
        BSPNSetupMDC.Enabled = False
        BSetupAIMDT.Enabled = False
        BOBDView.Enabled = False

    End Sub

    ''' <summary>
    ''' Sets BSPNSalva.Enabled to True with no conditions. BSPNAggiorna_Click overrides it
    ''' afterwards from Main.StopLoad. The final DisVersion call sets the version-gated checkboxes
    ''' again after the tab control is enabled.
    ''' </summary>
    Sub EnableAll()

        BGotoMain.Enabled = True
        BSPNMDCMDT.Enabled = True
        BSPNCAN2.Enabled = True
        BSPNCAN1.Enabled = True
        BSetupAIMDC.Enabled = True
        BSPNConfDI.Enabled = True
        BSPNAggiorna.Enabled = True
        BSPNSalva.Enabled = True
        BSPNSetupMELVARIA.Enabled = True
        BSPNUrti.Enabled = True
        BSPNRS232.Enabled = True
        BSPNSetupMDC.Enabled = True
        BSetupAIMDT.Enabled = True
        BOBDView.Enabled = True
        TabControlSPN.Enabled = True

        DisVersion()
    End Sub
    ''' <summary>
    ''' Closes this form and returns focus to Main.
    ''' </summary>
    Private Sub BGotoMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGotoMain.Click
        Me.Close()
        Main.Focus()
    End Sub
    ''' <summary>
    ''' Clears the MDC grid and reloads it through SpnMDCMDT using the polarity and selection
    ''' columns passed in. The group is shown only if the read succeeds.
    ''' </summary>
    Private Sub BSPNMDC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSPNMDCMDT.Click

        Try
            HideAll()
            Me.DGWMDCSPN.Rows.Clear()

            GBPB.Visible = True
            PBSPN.Value = 0

            DisableAll()
            ' Main.Timer is stopped so it does not tick while the unit is being read. Every path
            ' out of the Try starts it again.
            Main.Timer.Stop()
            SpnMDCMDT(DGWMDCSPN, SPN_MDC_POL, SPN_MDC_SEL)
            Main.Timer.Start()
            EnableAll()
            BSPNAggiorna.Visible = True
            BSPNSalva.Visible = True
            GBPB.Visible = False

            GBSPNMDC.Visible = True

        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try

        performaLayouts()
    End Sub

    ''' <summary>
    ''' Unlike the other loaders, the timer restart, EnableAll and showing GBSPNCAN2 come after the
    ''' Try. The CAN2 group is therefore shown even when the read throws.
    ''' </summary>
    Private Sub BMDCSPNCAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSPNCAN2.Click

        Try
            HideAll()
            Me.DGWCANSPN2.Rows.Clear()

            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            SpnCan2(DGWCANSPN2, SPN_CAN2_POL, SPN_CAN2_SEL)
            ' The CAN2 enable flag and source index are applied after SpnCan2 returns. A
            ' SOURCE_CAN2 outside the combo box's item range throws, and the catch below logs it.
            CBAbilitazioneCan2.Checked = ABCAN2
            CBConfCan2.SelectedIndex = SOURCE_CAN2
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        Main.Timer.Start()
        EnableAll()
        GBPB.Visible = False
        BSPNAggiorna.Visible = True
        BSPNSalva.Visible = True
        GBSPNCAN2.Visible = True
        performaLayouts()

    End Sub
    ''' <summary>
    ''' Same sequence as the MDC loader, filling the analog-input grid from SRC_AI and AI_SPN_MDC.
    ''' </summary>
    Private Sub BMDCConfAI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSetupAIMDC.Click

        Try
            HideAll()
            Me.DGWSPNConfAI.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            SpnAI(DGWSPNConfAI, SRC_AI, AI_SPN_MDC)
            Main.Timer.Start()
            EnableAll()

            GBPB.Visible = False
            BSPNAggiorna.Visible = True
            BSPNSalva.Visible = True
            GBSPNConfAI.Visible = True
        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try
        performaLayouts()
    End Sub
    ''' <summary>
    ''' Same sequence for the digital-input grid, which also takes a polarity column (POL_DI_MDC).
    ''' </summary>
    Private Sub BMDCConfDI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSPNConfDI.Click
        Try
            HideAll()
            Me.DGWSPNConfDI.Rows.Clear()
            GBPB.Visible = True


            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()

            SpnDI(DGWSPNConfDI, SRC_DI, POL_DI_MDC, DI_SPN_MDC)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
            BSPNAggiorna.Visible = True
            BSPNSalva.Visible = True
            GBSPNConfDI.Visible = True
        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try
        performaLayouts()
    End Sub


    ''' <summary>
    ''' Re-reads every group that is currently visible without hiding the others first. gbInLettura
    ''' records the group being read, so the catch can show it again after a failure.
    ''' </summary>
    Private Sub BSPNAggiorna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSPNAggiorna.Click
        Dim gbInLettura As System.Windows.Forms.Control = Nothing
        Try
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            ' Each block hides its group, clears and refills the grid, then shows the group again.
            ' The blocks are independent Ifs, so every visible group is reloaded in turn.
            If GBSPNMDC.Visible Then
                gbInLettura = GBSPNMDC
                GBSPNMDC.Visible = False
                Me.DGWMDCSPN.Rows.Clear()
                SpnMDCMDT(DGWMDCSPN, SPN_MDC_POL, SPN_MDC_SEL)
                GBPB.Visible = False
                GBSPNMDC.Visible = True
            End If
            If GBSPNCAN1.Visible Then
                gbInLettura = GBSPNCAN1
                GBSPNCAN1.Visible = False
                Me.DGWCANSPN1.Rows.Clear()
                SpnCan1(DGWCANSPN1, SPN_CAN1_POL, SPN_CAN1_SEL)
                Me.CBAbilitazioneCan1.Checked = ABCAN1
                Me.CBConfCan1.SelectedIndex = SOURCE_CAN1
                GBPB.Visible = False
                GBSPNCAN1.Visible = True
            End If
            If GBSPNCAN2.Visible Then
                gbInLettura = GBSPNCAN2
                GBSPNCAN2.Visible = False
                Me.DGWCANSPN2.Rows.Clear()
                SpnCan2(DGWCANSPN2, SPN_CAN2_POL, SPN_CAN2_SEL)
                Me.CBAbilitazioneCan2.Checked = ABCAN2
                Me.CBConfCan2.SelectedIndex = SOURCE_CAN2
                GBPB.Visible = False
                GBSPNCAN2.Visible = True
            End If
            If GBSetupAIMDT.Visible Then
                gbInLettura = GBSetupAIMDT
                GBSetupAIMDT.Visible = False
                Me.DGWSetupAIMDT.Rows.Clear()
                SpnAIMDT(DGWSetupAIMDT, STSetupAIMDT01, STSetupAIMDT06)
                GBPB.Visible = False
                GBSetupAIMDT.Visible = True
            End If
            If GBSPNConfAI.Visible Then
                gbInLettura = GBSPNConfAI
                GBSPNConfAI.Visible = False
                Me.DGWSPNConfAI.Rows.Clear()
                SpnAI(DGWSPNConfAI, SRC_AI, AI_SPN_MDC)
                GBPB.Visible = False
                GBSPNConfAI.Visible = True
            End If
            If GBSPNConfDI.Visible Then
                gbInLettura = GBSPNConfDI
                GBSPNConfDI.Visible = False
                Me.DGWSPNConfDI.Rows.Clear()
                SpnDI(DGWSPNConfDI, SRC_DI, POL_DI_MDC, DI_SPN_MDC)
                GBPB.Visible = False
                GBSPNConfDI.Visible = True
            End If

            If GBSPNSetupMELVARIA.Visible Then
                gbInLettura = GBSPNSetupMELVARIA
                GBSPNSetupMELVARIA.Visible = False
                Me.DGWSPNSetupMELVARIA.Rows.Clear()
                SpnSetupMELVARIA(DGWSPNSetupMELVARIA, DGWSetupMDTSPNPuntato)
                GBPB.Visible = False
                GBSPNSetupMELVARIA.Visible = True
            End If

            If GBSetupSegnaliMDC.Visible Then
                gbInLettura = GBSetupSegnaliMDC
                GBSetupSegnaliMDC.Visible = False
                Me.DGWSSMDC.Rows.Clear()
                SpnSetupMDC(DGWSSMDC, DGWSSMDC_ST2)
                GBPB.Visible = False
                GBSetupSegnaliMDC.Visible = True
            End If

            If GBSPNSpeciali.Visible Then
                ' When the firmware lacks the special SPNs, a message is shown and GoTo fine skips
                ' all later blocks (RS232, ADL, OBD viewer, CanGen). The cleanup after the label
                ' still runs.
                If Not spnUrtiEnabled Then
                    MsgBox(Main.int_trad.Get_String_From_Tag("TAG240", "Il firmware corrente non supporta gli SPN urti"))
                    GoTo fine
                End If
                gbInLettura = GBSPNSpeciali
                GBSPNSpeciali.Visible = False
                Me.DGWSPNSpeciali.Rows.Clear()
                SpnUrti(DGWSPNSpeciali, DGWSPNSPol, DGWSPNSSel)
                GBPB.Visible = False
                GBSPNSpeciali.Visible = True
            End If
            ' RS232 also reloads its source combo index and enable checkbox after the grid is
            ' filled.
            If GBRS232.Visible Then
                gbInLettura = GBRS232
                GBRS232.Visible = False
                DGWRS232.Rows.Clear()
                SpnRS232(Me.DGWRS232, DGWRS232POL, DGWRS232SL)
                Me.CBConfRS232.SelectedIndex = SOURCE_RS232
                CBAbilitazioneRS232.Checked = ABRS232
                GBPB.Visible = False
                GBRS232.Visible = True
            End If

            If GBSPNADL.Visible Then
                gbInLettura = GBSPNADL
                GBSPNADL.Visible = False
                Me.DGWSPNADL.Rows.Clear()
                spnADL(DGWSPNADL, SPN_ADL_POL, SPN_ADL_SEL)
                GBPB.Visible = False
                GBSPNADL.Visible = True
            End If

            ' The OBD viewer and CanGen groups are refreshed by calling their button handlers
            ' instead of a Spn* routine here.
            If GBOBDViewer.Visible Then
                BOBDView_Click(BOBDView, Nothing)
            End If
            If Me.GroupBoxCanGen.Visible Then
                ButtonReadCanGen_Click(Nothing, Nothing)
            End If
        Catch ex As Exception

            AggiornaLog(ex)
            ' The group was hidden just before its read, so it is shown again to keep the user's
            ' current view.
            If gbInLettura IsNot Nothing Then gbInLettura.Visible = True
            GBPB.Visible = False

        End Try
' Reached both after normal completion and through the GoTo above. The cleanup order matters:
' EnableAll sets BSPNSalva.Enabled to True, and the lines after it replace that value.
fine:
        ClearModSPN(True)
        Main.Timer.Start()
        EnableAll()
        ' Saving is allowed only if Main.StopLoad is still False after the read. DisableAll reset
        ' the flag to False before the read began.
        saveEnabled = Not (Main.StopLoad)
        BSPNSalva.Enabled = saveEnabled

        performaLayouts()

    End Sub

End Class
