Imports System.ComponentModel, System.Xml, System.IO, System.Threading, System.Globalization

Partial Public Class Setting
    Inherits System.Windows.Forms.Form

#Region "UI: Face Plate List"
    Private Sub BSalvaVmax_Click(sender As Object, e As EventArgs) Handles BSalvaVmax.Click

        Dim attesaDopoIndirizzo As Integer

        ' The flag is restored below after both success and an exception, so a nested call does
        ' not leave events unsuppressed.
        Dim skippaEventiInMemoria As Boolean = skippaEventi

        Try
            GroupBoxVmax.Visible = False
            DisableAll()
            Main.Timer.Stop()
            ' sender is Nothing when called from code. In that case the group box stays hidden and
            ' no re-read follows.
            If Not IsNothing(sender) Then sender.enabled = False
            skippaEventi = True

            PB.Value = 0
            ' One step is taken before the loop and one per grid row.
            PB.Maximum = 6 'Entrare nel servizio

            PB.PerformStep()
            attesaDopoIndirizzo = 5
            Dim indirizzoKV As Integer = 80000
            Dim indirizzoVMAX As Integer = 80500

            ' Non-numeric K is replaced by 0 before writing. K goes to 80002 and the source index
            ' to 80001.
            If Not IsNumeric(TextBoxVmaxK.Text) Then TextBoxVmaxK.Text = 0
            Dim comandoRW07 As String = RDW_Command("W07", indirizzoKV + 1, ComboBoxVmaxSrc.SelectedIndex, False, False, "")
            Dim comandoRW09 As String = RDW_Command("W09", indirizzoKV + 2, TextBoxVmaxK.Text, False, False, "")

            For Index_Riga As Integer = 0 To (DataGridViewVMaxs.Rows.Count - 1)

                PB.PerformStep()
                ' &HFF is written as the index when the row's first cell is empty. Otherwise the
                ' value's position in the DGV_VMaxs_ADL_INDEX item list is written.
                Dim IndexToWrite As Integer = &HFF
                If DataGridViewVMaxs.Rows(Index_Riga).Cells(0).Value IsNot Nothing Then IndexToWrite = DGV_VMaxs_ADL_INDEX.Items.IndexOf(DataGridViewVMaxs.Rows(Index_Riga).Cells(0).Value)
                ' Each row occupies a 20-address block starting at 80500, with the index at offset
                ' 0 and the limit at offset 1. For example, row 2 writes its index to 80540 and
                ' its limit to 80541.
                Dim comandoSCADL_INDEX As String = RDW_Command("W07", indirizzoVMAX + 0 + (20 * Index_Riga), IndexToWrite, False, False, "")
                Dim comandoVMAX As String = RDW_Command("W07", indirizzoVMAX + 1 + (20 * Index_Riga), DataGridViewVMaxs.Rows(Index_Riga).Cells(1).Value, False, False, "")

            Next

            ' Sent after the writes, as in the HMI write, before the progress bar resets.
            RDW_Command("L02", "", "", False, False, "")

            PB.Value = 0 'Uscire servizio
            skippaEventi = False

        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        skippaEventi = skippaEventiInMemoria
        EnableAll()
        Main.Timer.Start()
        If Not IsNothing(sender) Then sender.enabled = True
        If Not IsNothing(sender) Then GroupBoxVmax.Visible = True
        ' The limits are re-read only after a user click, so the grid reflects the device.
        If Not IsNothing(sender) Then BLeggiVmax.PerformClick()

    End Sub
#End Region

#Region "UI: Canali Facieprie"
    Private Sub ButtonLeggiHMI_Click(sender As Object, e As EventArgs) Handles ButtonLeggiHMI.Click

        Dim skippaEventiInMemoria As Boolean = skippaEventi

        Try
            GroupBoxHMI.Visible = False
            DisableAll()
            Main.Timer.Stop()
            If Not IsNothing(sender) Then sender.enabled = False
            skippaEventi = True

            PB.Value = 0
            PB.Maximum = 1  'Entrare nel servizio

            PB.PerformStep()
            Dim HMIPhone As String = RDW_Command("R0S", "55000", "", False, False, "")
            Dim HMIprefix As String = RDW_Command("R0S", "55020", "", False, False, "")

            TextBoxHMIPhone.Text = HMIPhone
            TextBoxHMIPrefix.Text = HMIprefix

            PB.Value = 0  'Uscire servizio
            skippaEventi = False

        Catch ex As Exception
            AggiornaLog(ex)
        End Try


        skippaEventi = skippaEventiInMemoria

        EnableAll()
        Main.Timer.Start()
        If Not IsNothing(sender) Then sender.enabled = True
        If Not IsNothing(sender) Then GroupBoxHMI.Visible = True
    End Sub

    Private Sub ButtonScriviHMI_Click(sender As Object, e As EventArgs) Handles ButtonScriviHMI.Click

        Dim skippaEventiInMemoria As Boolean = skippaEventi

        Try
            GroupBoxHMI.Visible = False
            DisableAll()
            Main.Timer.Stop()
            If Not IsNothing(sender) Then sender.enabled = False
            skippaEventi = True

            ' The 20-character cap matches the 20-address gap between phone (55000) and prefix
            ' (55020). The box is trimmed too, so the re-read shows what was actually written.
            If TextBoxHMIPhone.Text.Length > 20 Then TextBoxHMIPhone.Text = TextBoxHMIPhone.Text.Substring(0, 20)
            If TextBoxHMIPrefix.Text.Length > 30 Then TextBoxHMIPrefix.Text = TextBoxHMIPrefix.Text.Substring(0, 30)
            Dim HMIPhone As String = RDW_Command("W0S", "55000", TextBoxHMIPhone.Text, False, False, "")
            Dim HMIprefix As String = RDW_Command("W0S", "55020", TextBoxHMIPrefix.Text, False, False, "")

            'Uscire servizio
            RDW_Command("L02", "", "", False, False, "")


            PB.Value = 0
            skippaEventi = False

        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        skippaEventi = skippaEventiInMemoria
        EnableAll()
        Main.Timer.Start()
        If Not IsNothing(sender) Then sender.enabled = True
        If Not IsNothing(sender) Then GroupBoxHMI.Visible = True

        'Rileggi dopo scrittura
        If Not IsNothing(sender) Then ButtonLeggiHMI.PerformClick()


    End Sub
    Private Sub ButtonHMI_Click(sender As Object, e As EventArgs) Handles ButtonHMI.Click

        ' Other groups are hidden first, and the values are read as soon as the group opens.
        HideAll()
        GroupBoxHMI.Visible = True
        ButtonLeggiHMI.PerformClick()

    End Sub
#End Region



#Region "UI: Carburante"
    Private Sub ButtonCarburante_Click(sender As Object, e As EventArgs) Handles ButtonCarburante.Click
        HideAll()
        GroupBoxCarburante.Visible = True
        ' Opening the group immediately loads the operator and vehicle lists.
        ButtonCarburanteLeggi.PerformClick()
    End Sub


#End Region

#Region "UI: SKEBBY"
    Private Sub ButtonHMITestSend_Click(sender As Object, e As EventArgs) Handles ButtonSkebbyConnect.Click
        Try
            Dim result As Dictionary(Of String, String)
            result = Skebby.skebbyGatewayGetCredit(TextBoxSkebbyUsername.Text, TextBoxSkebbyPassword.Text, "")
            ' A reply without "status" throws, and the error is logged. Statuses other than
            ' "success" and "failed" are shown as received.
            LabelSkebbyStatys.Text = result("status")
            If result("status") = "success" Then fillSkebbyInfo(result)
            If result("status") = "failed" Then LabelSkebbyStatys.Text = result("code") & " - " & result("message")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
    Public Sub fillSkebbyInfo(ByVal result As Dictionary(Of String, String))
        ' The translated string must split into five "~" parts. Fewer parts throw an index error,
        ' which is logged.
        Dim st As String() = Main.int_trad.Get_String_From_Tag("TAG312", "Skebby info~Credit~Remaining SMS~Remainig SMS Classic~Remaining SMS Basic").Split("~")
        LabelSkebbyCredit.Text = st(0)

        ' Keys missing from the gateway reply are skipped.
        If result.ContainsKey("credit_left") Then LabelSkebbyCredit.Text &= vbNewLine & st(1) & ":" & result("credit_left")
        If result.ContainsKey("remaining_sms") Then LabelSkebbyCredit.Text &= vbNewLine & st(2) & ":" & result("remaining_sms")
        If result.ContainsKey("classic_sms") Then LabelSkebbyCredit.Text &= vbNewLine & st(3) & ":" & result("classic_sms")
        If result.ContainsKey("basic_sms") Then LabelSkebbyCredit.Text &= vbNewLine & st(4) & ":" & result("basic_sms")
    End Sub
    Private Sub ButtonSkebbySend_Click(sender As Object, e As EventArgs) Handles ButtonSkebbySend.Click
        Try
            ' For any index outside 0 to 5, including -1 with nothing selected, type stays
            ' Nothing.
            Dim type
            Select Case ComboBoxSkebbyType.SelectedIndex
                Case 0
                    type = "classic"
                Case 1
                    type = "classic_plus"
                Case 2
                    type = "basic"
                Case 3
                    type = "test_basic"
                Case 4
                    type = "test_classic"
                Case 5
                    type = "test_classic_plus"
            End Select
            ' The first two characters of the recipient are dropped. Shorter text throws, and the
            ' error is logged.
            Dim recip As String = TextBoxSkebbyDestin.Text.Substring(2)
            Dim msg As String = TextBoxSkebbyText.Text
            ' In HMI format the wrapped string replaces the plain text.
            If CheckBoxSkebbyHMIFormat.Checked Then msg = getSkebbyHMIString()
            Dim result As Dictionary(Of String, String) = Skebby.skebbyGatewaySendSMS(TextBoxSkebbyUsername.Text, TextBoxSkebbyPassword.Text, {recip}, msg, type, "", "Fleet Co", "", "")
            LabelSkebbyStatys.Text = result("status")
            If result("status") = "success" Then fillSkebbyInfo(result)
            If result("status") = "failed" Then LabelSkebbyStatys.Text = result("code") & " - " & result("message")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub ButtonSaveSkebby_Click(sender As Object, e As EventArgs) Handles ButtonSaveSkebby.Click
        saveSkebbyPreferences()
    End Sub
    ''' <summary>
    ''' Keeps the gateway's credentials in the user settings; Load puts them back.
    ''' </summary>
    Private Sub saveSkebbyPreferences()
        My.Settings.skun = TextBoxSkebbyUsername.Text
        My.Settings.skpw = TextBoxSkebbyPassword.Text
        My.Settings.Save()
    End Sub

    Private Sub CheckBoxSkebbyHMIFormat_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSkebbyHMIFormat.CheckedChanged
        ' Checking the format also checks reading, and unchecking hides and clears it.
        CheckBoxSkebbyHMILettura.Visible = sender.Checked
        CheckBoxSkebbyHMILettura.Checked = sender.Checked
        PanelSkebbyHMIMsgCfg.Visible = sender.Checked
    End Sub
    Private Function getSkebbyHMIString() As String
        Dim msgID As String = TextBoxSkebbyHMIMsgID.Text
        Dim RAW As Boolean = CheckBoxSkebbyHMILettura.Checked
        Dim message As String = TextBoxSkebbyText.Text
        ' The length field counts only the message text. For example, with reading checked, ID "7"
        ' and text "hello", the result is "CMT=$1 7 5 hello;".
        Dim Result As String = "CMT=$" & IIf(RAW, "1", "0") & " " & msgID & " " & message.Length & " " & message & ";"
        Return Result
    End Function
    Private Sub TextBoxSkebbyText_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSkebbyText.TextChanged, TextBoxSkebbyHMIMsgID.TextChanged
        Dim freeLength As Integer = 180
        Dim checkMSG As Boolean
        If CheckBoxSkebbyHMIFormat.Checked Then
            Dim Rawstring = getSkebbyHMIString()
            freeLength = freeLength - Rawstring.Length
        End If
        ' In HMI format the wrapped string already contains the text, and the sender's text is
        ' subtracted on top of it. For example, with "hello" and ID "7" typed in the text box, 180
        ' - 17 - 5 = 158.
        freeLength = freeLength - sender.Text.Length
        LabelSkebbyCharLeft.Text = freeLength
        ' The panel turns red when the HMI message ID is empty or non-numeric.
        checkMSG = CheckBoxSkebbyHMIFormat.Checked AndAlso (TextBoxSkebbyHMIMsgID.Text.Length = 0 OrElse Not IsNumeric(TextBoxSkebbyHMIMsgID.Text))
        LabelSkebbyCharLeft.ForeColor = IIf(freeLength < 0, Color.Red, Color.Black)
        PanelSkebbyHMIMsgCfg.BackColor = IIf(checkMSG, Color.Red, Color.Transparent)

    End Sub

#End Region



    Private Sub CheckBoxADLSPNSetStatus1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxADLSPNSetStatus1.CheckedChanged
        ' A checked status disables the type and source choices.
        ComboBoxADLSPN_TYPE1.Enabled = Not sender.Checked
        ComboBoxADLSPN_SRC1.Enabled = Not sender.Checked
    End Sub

    Private Sub CheckBoxADLSPNSetStatus2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxADLSPNSetStatus2.CheckedChanged
        ComboBoxADLSPN_TYPE2.Enabled = Not sender.Checked
        ComboBoxADLSPN_SRC2.Enabled = Not sender.Checked
    End Sub


#Region "UI: Carburante Form Tabs TAG312 "
    Private Sub ButtonCarburanteLeggi_Click(sender As Object, e As EventArgs) Handles ButtonCarburanteLeggi.Click
        ' The button is disabled before the Try, so it stays disabled even if setup fails.
        If Not IsNothing(sender) Then sender.enabled = False
        Try
            GroupBoxCarburante.Visible = False
            DisableAll()
            Main.Timer.Stop()

            PB.Value = 0
            ' Marquee style is used because loadData reports no progress.
            PB.Style = ProgressBarStyle.Marquee


            Me.Carburante.loadData()


            PB.Style = ProgressBarStyle.Continuous

            TextBoxCarburanteTabletTimeout.Text = Me.Carburante.TabletTimeout
            'UID/webid operatore
            DataGridViewCarburanteOperatori.Rows.Clear()
            Me.Carburante.Operatori.ForEach(Sub(itm)
                                                DataGridViewCarburanteOperatori.Rows.Add()
                                                ' Rows.Add inserts above the new-row placeholder, so
                                                ' the added row is second to last. This relies on
                                                ' the placeholder being present.
                                                With DataGridViewCarburanteOperatori.Rows(DataGridViewCarburanteOperatori.Rows.Count - 2)
                                                    .Cells(ColumnCarburanteOperatoreUID.Index).Value = "0x" & itm.UID.ToString("X")
                                                    .Cells(ColumnCarburanteOperatoreWebID.Index).Value = "0x" & itm.WebID.ToString("X")
                                                End With
                                            End Sub)


            'UID veicolo | Capacita | WebId Veicolo
            DataGridViewCarburanteVeicoli.Rows.Clear()
            Me.Carburante.Veicoli.ForEach(Sub(itm)
                                              DataGridViewCarburanteVeicoli.Rows.Add()
                                              With DataGridViewCarburanteVeicoli.Rows(DataGridViewCarburanteVeicoli.Rows.Count - 2)
                                                  .Cells(ColumnCarburanteVeicoloUID.Index).Value = "0x" & itm.UID.ToString("X")
                                                  .Cells(ColumnCarburanteVeicoloMaxLitri.Index).Value = itm.MaxFuel
                                                  .Cells(ColumnCarburanteVeicoloWebId.Index).Value = "0x" & itm.WebID.ToString("X")
                                              End With
                                          End Sub)

        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        EnableAll()
        If Not IsNothing(sender) Then GroupBoxCarburante.Visible = True
        Main.Timer.Start()
        If Not IsNothing(sender) Then sender.enabled = True
    End Sub

    Private Sub ButtonCarburanteScrivi_Click(sender As Object, e As EventArgs) Handles ButtonCarburanteScrivi.Click
        If Not IsNothing(sender) Then sender.enabled = False
        Try
            GroupBoxCarburante.Visible = False
            DisableAll()
            Main.Timer.Stop()

            Dim ListOperatori As New List(Of Carburante.operatoreCarburante)
            Dim ListVeicoli As New List(Of Carburante.veicoloCarburante)
            'UID/webid operatore
            For Each rw As DataGridViewRow In DataGridViewCarburanteOperatori.Rows
                If rw.IsNewRow Then Continue For
                ' FormattedValue carries the "0x" text from formatHexCell, which base-16
                ' conversion accepts. Empty, invalid or overflowing text throws and jumps to the
                ' log, so saveData is not reached.
                ListOperatori.Add(New Carburante.operatoreCarburante With {.UID = Convert.ToUInt64(rw.Cells(ColumnCarburanteOperatoreUID.Index).FormattedValue, 16), .WebID = Convert.ToUInt32(rw.Cells(ColumnCarburanteOperatoreWebID.Index).FormattedValue, 16)})
            Next
            Me.Carburante.Operatori = ListOperatori
            'UID veicolo | Capacita | WebId Veicolo
            For Each rw As DataGridViewRow In DataGridViewCarburanteVeicoli.Rows
                If rw.IsNewRow Then Continue For
                ListVeicoli.Add(New Carburante.veicoloCarburante With {.UID = Convert.ToUInt64(rw.Cells(ColumnCarburanteVeicoloUID.Index).Value, 16), .MaxFuel = Convert.ToUInt32(rw.Cells(ColumnCarburanteVeicoloMaxLitri.Index).FormattedValue, 10), .WebID = Convert.ToUInt32(rw.Cells(ColumnCarburanteVeicoloWebId.Index).FormattedValue, 16)})
            Next
            ' If a vehicle row throws, Operatori has already been replaced in memory, but nothing
            ' has been saved.
            Me.Carburante.Veicoli = ListVeicoli

            'Tag312 TabletTimeout
            Me.Carburante.TabletTimeout = TextBoxCarburanteTabletTimeout.Text

            PB.Value = 0
            PB.Style = ProgressBarStyle.Marquee

            ' After saving, the data is re-read from the source unless it is being saved to the
            ' export file.
            Me.Carburante.saveData()


            PB.Style = ProgressBarStyle.Continuous

        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        'Rileggi dopo scrittura se Non sta salvando su file
        If Not SaveOnExpFile Then ButtonCarburanteLeggi_Click(sender, Nothing)

        EnableAll()
        If Not IsNothing(sender) Then GroupBoxCarburante.Visible = True
        Main.Timer.Start()
        If Not IsNothing(sender) Then sender.enabled = True
    End Sub

    'Formattazione esadecimale
    Private Sub formatHexCell(sender As Object, e As DataGridViewCellFormattingEventArgs)

        ' The new-row placeholder is left unformatted, so it stays blank.
        If Not sender.rows(e.RowIndex).isNewRow Then
            If e.Value Is Nothing Then
                ' An empty cell shows as "0x0".
                e.Value = 0
            End If
            Dim CongLong As Long = 0

            ' Non-numeric text is read as hex, so "1A" and "0x1A" both show as "0x1A". Numeric
            ' text is read as decimal, so a typed "10" shows as "0xA". Text that does not parse as
            ' hex shows as "0x0".
            If Not IsNumeric(e.Value.ToString) Then
                Try
                    e.Value = Convert.ToInt64(e.Value.ToString, 16)
                Catch ex As Exception
                    e.Value = "0x0"
                    e.FormattingApplied = True
                    Exit Sub
                End Try
            End If

            If Long.TryParse(e.Value.ToString, CongLong) Then
                e.Value = "0x" & CongLong.ToString("X")
            Else
                e.Value = "0x0"
            End If
            e.FormattingApplied = True
        End If

    End Sub

    Private Sub DataGridViewCarburanteOperatori_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewCarburanteOperatori.CellFormatting
        If e.ColumnIndex = ColumnCarburanteOperatoreUID.Index Or e.ColumnIndex = ColumnCarburanteOperatoreWebID.Index Then
            formatHexCell(sender, e)
        End If
    End Sub
    Private Sub DataGridViewCarburanteVeicoli_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewCarburanteVeicoli.CellFormatting

        If e.ColumnIndex = ColumnCarburanteVeicoloUID.Index Or e.ColumnIndex = ColumnCarburanteVeicoloWebId.Index Then
            formatHexCell(sender, e)
        End If

    End Sub
#End Region

#Region ": Comp Supervisor"
    Private Sub ComboBoxCompSPNWRKType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCompSPNWRKType.SelectedIndexChanged
        adjSpnComboboxTypes(ComboBoxCompSPNWRKType, ComboBoxCompSPNWRKSource)
    End Sub
    Private Sub ComboBoxCompSPNQONType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCompSPNQONType.SelectedIndexChanged
        adjSpnComboboxTypes(ComboBoxCompSPNQONType, ComboBoxCompSPNQONSource)
    End Sub
    Private Sub ComboBoxCompSPNLOGOUTType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCompSPNLOGOUTType.SelectedIndexChanged
        adjSpnComboboxTypes(ComboBoxCompSPNLOGOUTType, ComboBoxCompSPNLOGOUTSource)
    End Sub

    Private Sub CheckBoxCompSPNWRKEna_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCompSPNWRKEna.CheckedChanged
        ' While the comparator is enabled, its threshold box cannot be edited.
        TBWRKSogliaComparatore.Enabled = Not sender.checked
    End Sub

    Private Sub CheckBoxCompSPNQONEna_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCompSPNQONEna.CheckedChanged
        TBQONSogliaComparatore.Enabled = Not sender.checked
    End Sub

    Private Sub CheckBoxCompSPNLOGOUTEna_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCompSPNLOGOUTEna.CheckedChanged
        TBLogOutSogliaComparatore.Enabled = Not sender.checked
    End Sub
#End Region
End Class
