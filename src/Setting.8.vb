' Reads and writes the settings of the connected unit from the panels of the Setting form, and
' tests the SMS gateway. Left-column buttons call HideAll, show one GroupBox and click that
' panel's read button. Each read or write disables the form through DisableAll, stops Main.Timer
' and hides the panel. It then talks to the unit through RDW_Command or the helper objects
' (Carburante, CraPan, ADL), logs any exception with AggiornaLog, and finally re-enables the form
' and restarts the timer, either inline or through LavoraSuPannello. Register writes end with an
' L02 command and a read-back. skippaEventi is saved and restored around unit traffic, and the
' work-area editor keeps its state in Mappa, currentADLIndex and EditModeAdl between
' Nuova/Modifica and Conferma modifiche.
Imports System.ComponentModel, System.Xml, System.IO, System.Threading, System.Globalization

Partial Public Class Setting
    Inherits System.Windows.Forms.Form

#Region "UI: Face Plate List"
    ''' <summary>
    ''' Writes the speed-limit table, the same layout BLeggiVmax_Click reads. The source index goes
    ''' to 80001 and the multiplier to 80002. Each grid row r gets its work area at 80500 + 20*r and
    ''' its limit at 80501 + 20*r, so row 2 lands at 80540 and 80541.
    ''' </summary>
    Private Sub BSalvaVmax_Click(sender As Object, e As EventArgs) Handles BSalvaVmax.Click

        Dim attesaDopoIndirizzo As Integer

        ' Saved so that the value the caller had is put back after the write, whether or not the
        ' write succeeded.
        Dim skippaEventiInMemoria As Boolean = skippaEventi

        Try
            ' The panel stays hidden and the commands stay disabled until the unit traffic below
            ' has ended.
            GroupBoxVmax.Visible = False
            DisableAll()
            Main.Timer.Stop()
            If Not IsNothing(sender) Then sender.enabled = False
            skippaEventi = True

            ' The bar counts one step before the loop and one per row, so 6 fits the five rows
            ' that BLeggiVmax_Click builds.
            PB.Value = 0
            PB.Maximum = 6 'Entrare nel servizio

            PB.PerformStep()
            attesaDopoIndirizzo = 5
            Dim indirizzoKV As Integer = 80000
            Dim indirizzoVMAX As Integer = 80500

            ' A multiplier that is not numeric is replaced by 0 in the box itself, so the user
            ' sees the value that was written.
            If Not IsNumeric(TextBoxVmaxK.Text) Then TextBoxVmaxK.Text = 0
            Dim comandoRW07 As String = RDW_Command("W07", indirizzoKV + 1, ComboBoxVmaxSrc.SelectedIndex, False, False, "")
            Dim comandoRW09 As String = RDW_Command("W09", indirizzoKV + 2, TextBoxVmaxK.Text, False, False, "")

            ' The loop runs over the grid's own row count rather than a constant, so the addresses
            ' follow the order in which the rows are shown.
            For Index_Riga As Integer = 0 To (DataGridViewVMaxs.Rows.Count - 1)

                PB.PerformStep()
                ' 255 marks a row with no work area. This is what ButtonClearVmaxtbl_Click's empty
                ' cell produces.
                Dim IndexToWrite As Integer = &HFF
                ' The area is written as its position in the column's item list, which
                ' BLeggiVmax_Click fills from SPN_ADL, so reading and writing use the same
                ' numbering.
                If DataGridViewVMaxs.Rows(Index_Riga).Cells(0).Value IsNot Nothing Then IndexToWrite = DGV_VMaxs_ADL_INDEX.Items.IndexOf(DataGridViewVMaxs.Rows(Index_Riga).Cells(0).Value)
                Dim comandoSCADL_INDEX As String = RDW_Command("W07", indirizzoVMAX + 0 + (20 * Index_Riga), IndexToWrite, False, False, "")
                Dim comandoVMAX As String = RDW_Command("W07", indirizzoVMAX + 1 + (20 * Index_Riga), DataGridViewVMaxs.Rows(Index_Riga).Cells(1).Value, False, False, "")

            Next

            ' L02 closes the write sequence here, the same way ButtonScriviHMI_Click and
            ' RegistriPannello_Click close theirs.
            RDW_Command("L02", "", "", False, False, "")

            PB.Value = 0 'Uscire servizio
            skippaEventi = False

        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        ' These restore steps sit outside the Try, so they also run after an exception that
        ' AggiornaLog has logged.
        skippaEventi = skippaEventiInMemoria
        EnableAll()
        Main.Timer.Start()
        If Not IsNothing(sender) Then sender.enabled = True
        If Not IsNothing(sender) Then GroupBoxVmax.Visible = True
        ' A Nothing sender marks a call from code. In that case the panel is not shown again and
        ' no read-back happens; only a real click reads the table back.
        If Not IsNothing(sender) Then BLeggiVmax.PerformClick()

    End Sub
#End Region

#Region "UI: Canali Facieprie"
    ''' <summary>
    ''' Reads the HMI phone number and prefix, two strings read with R0S at addresses 55000 and
    ''' 55020, into their boxes.
    ''' </summary>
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
            ' The replies go into the boxes exactly as they come back, with no trimming or check.
            Dim HMIPhone As String = RDW_Command("R0S", "55000", "", False, False, "")
            Dim HMIprefix As String = RDW_Command("R0S", "55020", "", False, False, "")

            TextBoxHMIPhone.Text = HMIPhone
            TextBoxHMIPrefix.Text = HMIprefix

            PB.Value = 0  'Uscire servizio
            skippaEventi = False

        Catch ex As Exception
            AggiornaLog(ex)
        End Try


        ' The saved flag is restored after the Try, so an exception cannot leave event skipping
        ' switched on.
        skippaEventi = skippaEventiInMemoria

        EnableAll()
        Main.Timer.Start()
        If Not IsNothing(sender) Then sender.enabled = True
        If Not IsNothing(sender) Then GroupBoxHMI.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the two HMI strings to the same addresses that ButtonLeggiHMI_Click reads, then
    ''' closes with L02 and reads them back.
    ''' </summary>
    Private Sub ButtonScriviHMI_Click(sender As Object, e As EventArgs) Handles ButtonScriviHMI.Click

        Dim skippaEventiInMemoria As Boolean = skippaEventi

        Try
            GroupBoxHMI.Visible = False
            DisableAll()
            Main.Timer.Stop()
            If Not IsNothing(sender) Then sender.enabled = False
            skippaEventi = True

            ' Over-long input is cut to 20 characters for the phone and 30 for the prefix. The cut
            ' is made in the boxes themselves, so the text written is the text the user sees.
            If TextBoxHMIPhone.Text.Length > 20 Then TextBoxHMIPhone.Text = TextBoxHMIPhone.Text.Substring(0, 20)
            If TextBoxHMIPrefix.Text.Length > 30 Then TextBoxHMIPrefix.Text = TextBoxHMIPrefix.Text.Substring(0, 30)
            ' W0S writes the string form. The replies are kept but not used.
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
    ''' <summary>
    ''' The HMI menu entry follows the same show-then-read order as MenuPannello_Click, so the panel
    ''' opens filled with the unit's values.
    ''' </summary>
    Private Sub ButtonHMI_Click(sender As Object, e As EventArgs) Handles ButtonHMI.Click

        HideAll()
        GroupBoxHMI.Visible = True
        ButtonLeggiHMI.PerformClick()

    End Sub
#End Region



#Region "UI: Carburante"
    ''' <summary>
    ''' Shows the fuel-operators panel and fills it through ButtonCarburanteLeggi_Click.
    ''' </summary>
    Private Sub ButtonCarburante_Click(sender As Object, e As EventArgs) Handles ButtonCarburante.Click
        HideAll()
        GroupBoxCarburante.Visible = True
        ButtonCarburanteLeggi.PerformClick()
    End Sub


#End Region

#Region "UI: SKEBBY"
    ''' <summary>
    ''' Asks the gateway for the account's credit. The reply dictionary's "status" decides the
    ''' outcome: "success" lists the counters and "failed" shows code and message.
    ''' </summary>
    Private Sub ButtonHMITestSend_Click(sender As Object, e As EventArgs) Handles ButtonSkebbyConnect.Click
        Try
            Dim result As Dictionary(Of String, String)
            ' The username and password are taken from the boxes as they are, not from the saved
            ' settings.
            result = Skebby.skebbyGatewayGetCredit(TextBoxSkebbyUsername.Text, TextBoxSkebbyPassword.Text, "")
            LabelSkebbyStatys.Text = result("status")
            ' A reply without a "status", "code" or "message" key makes the dictionary lookup
            ' throw, and the Catch logs it.
            If result("status") = "success" Then fillSkebbyInfo(result)
            If result("status") = "failed" Then LabelSkebbyStatys.Text = result("code") & " - " & result("message")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the credit label from a translated, tilde-separated text. Its first item is the title
    ''' and the next four label the counters, so "credit_left" = "12" adds the line "Credit:12".
    ''' </summary>
    Public Sub fillSkebbyInfo(ByVal result As Dictionary(Of String, String))
        ' The default text already has five parts, so st(0) to st(4) are present when the default
        ' is used.
        Dim st As String() = Main.int_trad.Get_String_From_Tag("TAG312", "Skebby info~Credit~Remaining SMS~Remainig SMS Classic~Remaining SMS Basic").Split("~")
        LabelSkebbyCredit.Text = st(0)

        ' A counter is added only when the reply carries its key, so a reply with none of them
        ' leaves just the title.
        If result.ContainsKey("credit_left") Then LabelSkebbyCredit.Text &= vbNewLine & st(1) & ":" & result("credit_left")
        If result.ContainsKey("remaining_sms") Then LabelSkebbyCredit.Text &= vbNewLine & st(2) & ":" & result("remaining_sms")
        If result.ContainsKey("classic_sms") Then LabelSkebbyCredit.Text &= vbNewLine & st(3) & ":" & result("classic_sms")
        If result.ContainsKey("basic_sms") Then LabelSkebbyCredit.Text &= vbNewLine & st(4) & ":" & result("basic_sms")
    End Sub
    ''' <summary>
    ''' Sends one SMS through the gateway using the chosen message type, the destination from the
    ''' box and either the plain text or its HMI-format wrapping.
    ''' </summary>
    Private Sub ButtonSkebbySend_Click(sender As Object, e As EventArgs) Handles ButtonSkebbySend.Click
        Try
            Dim type
            ' The six positions of the list map to the gateway's type names. With no selection,
            ' type stays Nothing and is passed on that way.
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
            ' The first two characters of the destination are dropped, so "0039123" is sent as
            ' "39123". Text shorter than two characters throws, and the Catch logs it.
            Dim recip As String = TextBoxSkebbyDestin.Text.Substring(2)
            Dim msg As String = TextBoxSkebbyText.Text
            ' In HMI format the text is wrapped by getSkebbyHMIString, the same form the character
            ' counter measures.
            If CheckBoxSkebbyHMIFormat.Checked Then msg = getSkebbyHMIString()
            ' The recipient list holds this one number only.
            Dim result As Dictionary(Of String, String) = Skebby.skebbyGatewaySendSMS(TextBoxSkebbyUsername.Text, TextBoxSkebbyPassword.Text, {recip}, msg, type, "", "Fleet Co", "", "")
            LabelSkebbyStatys.Text = result("status")
            If result("status") = "success" Then fillSkebbyInfo(result)
            If result("status") = "failed" Then LabelSkebbyStatys.Text = result("code") & " - " & result("message")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the username and password now, from whatever the boxes hold.
    ''' </summary>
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
        ' The read flag and the message-ID panel only matter in HMI format. Ticking the format
        ' also ticks the flag, and unticking clears it.
        CheckBoxSkebbyHMILettura.Visible = sender.Checked
        CheckBoxSkebbyHMILettura.Checked = sender.Checked
        PanelSkebbyHMIMsgCfg.Visible = sender.Checked
    End Sub
    ''' <summary>
    ''' Wraps the text as "CMT=$", the flag (1 or 0), the message ID, the text's length and the
    ''' text, ending with ";". With the flag set, ID "7" and "hello", this gives "CMT=$1 7 5
    ''' hello;".
    ''' </summary>
    Private Function getSkebbyHMIString() As String
        Dim msgID As String = TextBoxSkebbyHMIMsgID.Text
        Dim RAW As Boolean = CheckBoxSkebbyHMILettura.Checked
        Dim message As String = TextBoxSkebbyText.Text
        ' The length field counts characters of the raw text only, not the ID or the wrapping.
        Dim Result As String = "CMT=$" & IIf(RAW, "1", "0") & " " & msgID & " " & message.Length & " " & message & ";"
        Return Result
    End Function
    ''' <summary>
    ''' Recounts the characters left out of 180 whenever the text or the message ID changes, and
    ''' marks errors in red.
    ''' </summary>
    Private Sub TextBoxSkebbyText_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSkebbyText.TextChanged, TextBoxSkebbyHMIMsgID.TextChanged
        ' 180 is the budget the counter starts from, in both plain and HMI format.
        Dim freeLength As Integer = 180
        Dim checkMSG As Boolean
        If CheckBoxSkebbyHMIFormat.Checked Then
            Dim Rawstring = getSkebbyHMIString()
            freeLength = freeLength - Rawstring.Length
        End If
        ' In HMI format the wrapped string already contains the text, so the sender's text is
        ' not subtracted again. For example, with "hello" and ID "7" typed in the text box, 180
        ' - 17 = 163.
        If Not CheckBoxSkebbyHMIFormat.Checked Then freeLength = freeLength - sender.Text.Length
        LabelSkebbyCharLeft.Text = freeLength
        ' In HMI format the message ID must be present and numeric; otherwise the ID panel turns
        ' red. Plain format never marks it.
        checkMSG = CheckBoxSkebbyHMIFormat.Checked AndAlso (TextBoxSkebbyHMIMsgID.Text.Length = 0 OrElse Not IsNumeric(TextBoxSkebbyHMIMsgID.Text))
        ' A negative count shows in red but does not stop the send.
        LabelSkebbyCharLeft.ForeColor = IIf(freeLength < 0, Color.Red, Color.Black)
        PanelSkebbyHMIMsgCfg.BackColor = IIf(checkMSG, Color.Red, Color.Transparent)

    End Sub

#End Region



    ''' <summary>
    ''' When the area's own status is chosen, commit writes type 5 and the area's index instead of
    ''' these lists (ButtonADL_commit_Click), so the lists are disabled.
    ''' </summary>
    Private Sub CheckBoxADLSPNSetStatus1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxADLSPNSetStatus1.CheckedChanged
        ComboBoxADLSPN_TYPE1.Enabled = Not sender.Checked
        ComboBoxADLSPN_SRC1.Enabled = Not sender.Checked
    End Sub

    ''' <summary>
    ''' Does the same for the area's second SPN, matching the SPN2 fields that commit writes.
    ''' </summary>
    Private Sub CheckBoxADLSPNSetStatus2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxADLSPNSetStatus2.CheckedChanged
        ComboBoxADLSPN_TYPE2.Enabled = Not sender.Checked
        ComboBoxADLSPN_SRC2.Enabled = Not sender.Checked
    End Sub


#Region "UI: Carburante Form Tabs TAG312 "
    ''' <summary>
    ''' Loads the fuel data through Carburante.loadData and shows the tablet timeout plus the
    ''' operator and vehicle grids, with identifiers shown in hex.
    ''' </summary>
    Private Sub ButtonCarburanteLeggi_Click(sender As Object, e As EventArgs) Handles ButtonCarburanteLeggi.Click
        If Not IsNothing(sender) Then sender.enabled = False
        Try
            GroupBoxCarburante.Visible = False
            DisableAll()
            Main.Timer.Stop()

            PB.Value = 0
            ' A marquee bar is used because loadData reports no progress steps.
            PB.Style = ProgressBarStyle.Marquee


            Me.Carburante.loadData()


            PB.Style = ProgressBarStyle.Continuous

            ' The grids are cleared before refilling, so a second read does not duplicate rows.
            TextBoxCarburanteTabletTimeout.Text = Me.Carburante.TabletTimeout
            'UID/webid operatore
            DataGridViewCarburanteOperatori.Rows.Clear()
            Me.Carburante.Operatori.ForEach(Sub(itm)
                                                DataGridViewCarburanteOperatori.Rows.Add()
                                                ' Count - 2 depends on the grid keeping its empty
                                                ' new-row placeholder last, so that the row just
                                                ' added sits right before it.
                                                With DataGridViewCarburanteOperatori.Rows(DataGridViewCarburanteOperatori.Rows.Count - 2)
                                                    ' Identifiers show as "0x" plus hex, so UID 255
                                                    ' becomes "0xFF". This is the form formatHexCell
                                                    ' keeps and the write parses.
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

    ''' <summary>
    ''' Rebuilds the operator and vehicle lists from the grids, stores them with the timeout in
    ''' Carburante and calls saveData. When not saving to the export file, it then reads them back.
    ''' </summary>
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
                ' The placeholder row is skipped, so an empty grid saves an empty list.
                If rw.IsNewRow Then Continue For
                ' FormattedValue holds the "0x…" text from formatHexCell. Base 16 parsing accepts
                ' that prefix, so "0x1A" becomes 26.
                ListOperatori.Add(New Carburante.operatoreCarburante With {.UID = Convert.ToUInt64(rw.Cells(ColumnCarburanteOperatoreUID.Index).FormattedValue, 16), .WebID = Convert.ToUInt32(rw.Cells(ColumnCarburanteOperatoreWebID.Index).FormattedValue, 16)})
            Next
            ' The operators are replaced before the vehicles are parsed. A bad vehicle cell
            ' therefore leaves the new operators in memory while saveData is skipped.
            Me.Carburante.Operatori = ListOperatori
            'UID veicolo | Capacita | WebId Veicolo
            For Each rw As DataGridViewRow In DataGridViewCarburanteVeicoli.Rows
                If rw.IsNewRow Then Continue For
                ' Maximum fuel is parsed as decimal, unlike the two hex identifiers. Non-digit
                ' text throws, and the Catch logs it.
                ListVeicoli.Add(New Carburante.veicoloCarburante With {.UID = Convert.ToUInt64(rw.Cells(ColumnCarburanteVeicoloUID.Index).FormattedValue, 16), .MaxFuel = Convert.ToUInt32(rw.Cells(ColumnCarburanteVeicoloMaxLitri.Index).FormattedValue, 10), .WebID = Convert.ToUInt32(rw.Cells(ColumnCarburanteVeicoloWebId.Index).FormattedValue, 16)})
            Next
            Me.Carburante.Veicoli = ListVeicoli

            'Tag312 TabletTimeout
            Me.Carburante.TabletTimeout = TextBoxCarburanteTabletTimeout.Text

            PB.Value = 0
            PB.Style = ProgressBarStyle.Marquee

            ' Only this call sends the data on. Any parsing error above jumps past it to the
            ' Catch.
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

        ' Shows a hex-identifier cell as "0x" plus uppercase hex. The new-row placeholder is left
        ' unformatted.
        If Not sender.rows(e.RowIndex).isNewRow Then
            ' An empty cell shows as "0x0".
            If e.Value Is Nothing Then
                e.Value = 0
            End If
            Dim CongLong As Long = 0

            ' Text that is not a number, such as "0xFF" or "FF", is read as hex. Text that cannot
            ' be read shows "0x0".
            If Not IsNumeric(e.Value.ToString) Then
                Try
                    e.Value = Convert.ToInt64(e.Value.ToString, 16)
                Catch ex As Exception
                    e.Value = "0x0"
                    e.FormattingApplied = True
                    Exit Sub
                End Try
            End If

            ' All-digit text is taken as decimal, so "10" shows as "0xA" and "255" as "0xFF".
            If Long.TryParse(e.Value.ToString, CongLong) Then
                e.Value = "0x" & CongLong.ToString("X")
            Else
                e.Value = "0x0"
            End If
            e.FormattingApplied = True
        End If

    End Sub

    ''' <summary>
    ''' Only the two identifier columns of the operator grid go through hex formatting.
    ''' </summary>
    Private Sub DataGridViewCarburanteOperatori_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewCarburanteOperatori.CellFormatting
        If e.ColumnIndex = ColumnCarburanteOperatoreUID.Index Or e.ColumnIndex = ColumnCarburanteOperatoreWebID.Index Then
            formatHexCell(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' In the vehicle grid the litres column is left out, so it stays decimal as the write expects.
    ''' </summary>
    Private Sub DataGridViewCarburanteVeicoli_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewCarburanteVeicoli.CellFormatting

        If e.ColumnIndex = ColumnCarburanteVeicoloUID.Index Or e.ColumnIndex = ColumnCarburanteVeicoloWebId.Index Then
            formatHexCell(sender, e)
        End If

    End Sub
#End Region

#Region ": Comp Supervisor"
    ''' <summary>
    ''' Each comparator's type list refills its source list through adjSpnComboboxTypes. The same
    ''' happens below for QON and LOGOUT.
    ''' </summary>
    Private Sub ComboBoxCompSPNWRKType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCompSPNWRKType.SelectedIndexChanged
        adjSpnComboboxTypes(ComboBoxCompSPNWRKType, ComboBoxCompSPNWRKSource)
    End Sub
    Private Sub ComboBoxCompSPNQONType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCompSPNQONType.SelectedIndexChanged
        adjSpnComboboxTypes(ComboBoxCompSPNQONType, ComboBoxCompSPNQONSource)
    End Sub
    Private Sub ComboBoxCompSPNLOGOUTType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCompSPNLOGOUTType.SelectedIndexChanged
        adjSpnComboboxTypes(ComboBoxCompSPNLOGOUTType, ComboBoxCompSPNLOGOUTSource)
    End Sub

    ''' <summary>
    ''' Ticking the SPN option disables the threshold box beside it, and unticking enables it again.
    ''' The same applies to QON and LOGOUT below.
    ''' </summary>
    Private Sub CheckBoxCompSPNWRKEna_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCompSPNWRKEna.CheckedChanged
        TBWRKSogliaComparatore.Enabled = Not sender.checked
    End Sub

    Private Sub CheckBoxCompSPNQONEna_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCompSPNQONEna.CheckedChanged
        TBQONSogliaComparatore.Enabled = Not sender.checked
    End Sub

    Private Sub CheckBoxCompSPNLOGOUTEna_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCompSPNLOGOUTEna.CheckedChanged
        TBLogOutSogliaComparatore.Enabled = Not sender.checked
    End Sub
#End Region

#Region "UI: Pannelli delle impostazioni"
    ''' <summary>
    ''' A menu button of the left column shows its panel (HideAll, then the GroupBox) and reads it
    ''' with the panel's Leggi; in a data call the menu only shows it, as BMDTConn_Click does.
    ''' </summary>
    Private Sub MenuPannello_Click(sender As Object, e As EventArgs) Handles BAdl.Click, ButtonCrashPanic.Click, BCarburante.Click, BBatteria.Click, BConfIO.Click, Bvmax.Click, BAdvanced.Click, BGain.Click
        ' The three arrays are parallel: the button at position i shows panel i and reads with
        ' button i, so all three must keep the same order.
        Dim menu() As Button = {BAdl, ButtonCrashPanic, BCarburante, BBatteria, BConfIO, Bvmax, BAdvanced, BGain}
        Dim pannelli() As GroupBox = {GBAdl, GroupBoxCrashPanic, GBCarburante, GBGestioneBatteria, GBConfigurazioneIO, GroupBoxVmax, GBAdvanced, GBGain}
        Dim letture() As Button = {RBAdl, ButtonLeggiCrashPanic, BLeggiCarburante, BLeggiBatteria, BConfIOLeggi, BLeggiVmax, BLeggiFMPR, BGainLeggi}
        ' A sender missing from menu gives -1 here, which makes the indexing below throw.
        Dim i As Integer = Array.IndexOf(menu, sender)
        HideAll()
        pannelli(i).Visible = True
        ' When LavoraChiamataDati is set, the panel is shown without reading the unit.
        If Not LavoraChiamataDati Then letture(i).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs lavoro, a read or write of the unit, as the panels do: commands disabled and Main's
    ''' poll stopped, the progress box in place of pannello (where one is given) while it talks to
    ''' the unit; an error is only logged.
    ''' </summary>
    Private Sub LavoraSuPannello(ByVal pannello As GroupBox, ByVal lavoro As Action)
        DisableAll()
        Main.Timer.Stop()
        ' Without a panel, only the commands and the timer are affected and nothing is hidden or
        ' shown.
        If pannello IsNot Nothing Then
            pannello.Visible = False
            GBPB.Visible = True
        End If
        ' Because the exception is caught here, the re-enable and the timer restart below also run
        ' after a failing lavoro.
        Try
            lavoro()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        EnableAll()
        If pannello IsNot Nothing Then
            GBPB.Visible = False
            pannello.Visible = True
        End If
        Main.Timer.Start()
    End Sub

    ''' <summary>
    ''' Leggi and Scrivi of the panels whose boxes each stand for one of the unit's registers (gain,
    ''' battery, I/O, advanced, fuel tank): a write ends with L02 and is read again.
    ''' </summary>
    Private Sub RegistriPannello_Click(sender As Object, e As EventArgs) Handles BGainLeggi.Click, BScriviGain.Click, BLeggiBatteria.Click, BScriviBatteria.Click, BConfIOLeggi.Click, BConfIOScrivi.Click, BLeggiFMPR.Click, BScriviParametriFM.Click, BLeggiCarburante.Click, BScriviCarburante.Click
        ' The arrays are parallel. Index i pairs a read button, a write button, a panel and the
        ' RegistriX routine that takes the write flag.
        Dim letture() As Button = {BGainLeggi, BLeggiBatteria, BConfIOLeggi, BLeggiFMPR, BLeggiCarburante}
        Dim scritture() As Button = {BScriviGain, BScriviBatteria, BConfIOScrivi, BScriviParametriFM, BScriviCarburante}
        Dim pannelli() As GroupBox = {GBGain, GBGestioneBatteria, GBConfigurazioneIO, GBAdvanced, GBCarburante}
        Dim registri() As Action(Of Boolean) = {AddressOf RegistriGain, AddressOf RegistriBatteria, AddressOf RegistriIO, AddressOf RegistriAvanzati, AddressOf RegistriCarburante}
        ' A sender found among the write buttons means a write. Any other sender is looked up
        ' among the reads.
        Dim scrivi As Boolean = scritture.Contains(sender)
        Dim i As Integer = If(scrivi, Array.IndexOf(scritture, sender), Array.IndexOf(letture, sender))
        LavoraSuPannello(pannelli(i), Sub()
                                          registri(i)(scrivi)
                                          ' L02 runs inside lavoro, so it is sent only when the
                                          ' register write has not thrown.
                                          If scrivi Then RDW_Command("L02", "", "", False, False, "")
                                      End Sub)
        ' The read-back runs after LavoraSuPannello has re-enabled the form, as a separate read
        ' with its own panel handling.
        If scrivi Then letture(i).PerformClick()
    End Sub

    ''' <summary>ScriviRegistri to write the boxes, LeggiRegistri to fill them.</summary>
    Private Function Registri(ByVal scrivi As Boolean) As Action(Of String, String, Integer, Control())
        ' Both targets take the same arguments, so each RegistriX routine can use one call for
        ' both directions.
        If scrivi Then Return AddressOf ScriviRegistri
        Return AddressOf LeggiRegistri
    End Function

    ''' <summary>
    ''' Ten boxes use code 09 from the address named GainVBint. In this file, 09 is paired with 4,
    ''' 08 with 2 and 07 with 1.
    ''' </summary>
    Private Sub RegistriGain(ByVal scrivi As Boolean)
        Registri(scrivi)("09", "GainVBint", 4, {TBG0, TBG1, TBG2, TBG3, TBG4, TBG5, TBGainCorrente, TBGainCorr1, TBGainCorr2, TBGainCorr3})
    End Sub

    ''' <summary>
    ''' Three groups use three codes. The first two boxes are lists, so LeggiRegistri and
    ''' ScriviRegistri handle lists as well as text boxes.
    ''' </summary>
    Private Sub RegistriBatteria(ByVal scrivi As Boolean)
        Registri(scrivi)("07", "BattTipoSensore", 1, {CBTipoSensore, CBPolSensore, CBInSensore, TBETSDNNElementi})
        Registri(scrivi)("08", "BattTempoAnalisi", 2, {TBETSDNTempoAnalisi})
        Registri(scrivi)("09", "BattVElementoReset", 4, {TBETSDNVElementoReset, TBETSDNVElementoMinimo, TBETSBiberon})
    End Sub

    ''' <summary>
    ''' The relays in the order of their boxes: MELVARIA 1-2, MDCL 1-3, MDC 1-4 (the blink boxes are
    ''' disabled below firmware 217, and LeggiRegistri and ScriviRegistri then leave them out).
    ''' </summary>
    Private Sub RegistriIO(ByVal scrivi As Boolean)
        ' Each group's nine controls follow the relay order in the summary, so the same relay sits
        ' at the same position in all four groups.
        Registri(scrivi)("07", "ReleNA", 1, {CBRele1NA, CBRele2NA, CBRele3NA, CBRele4NA, CBRele5NA, CBRele6NA, CBRele7NA, CBRele8NA, CBRele9NA})
        Registri(scrivi)("07", "ReleBlink", 1, {CheckBoxRL1MELVARIA_blink, CheckBoxRL2MELVARIA_blink, CheckBoxRL1MDCL_blink, CheckBoxRL2MDCL_blink, CheckBoxRL3MDCL_blink,
                                               CheckBoxRL1MDC_blink, CheckBoxRL2MDC_blink, CheckBoxRL3MDC_blink, CheckBoxRL4MDC_blink})
        Registri(scrivi)("08", "ReleBlinkTOn", 2, {TextBoxRL1MELVARIA_blink_tON, TextBoxRL2MELVARIA_blink_tON, TextBoxRL1MDCL_blink_tON, TextBoxRL2MDCL_blink_tON, TextBoxRL3MDCL_blink_tON,
                                                  TextBoxRL1MDC_blink_tON, TextBoxRL2MDC_blink_tON, TextBoxRL3MDC_blink_tON, TextBoxRL4MDC_blink_tON})
        Registri(scrivi)("08", "ReleBlinkTOff", 2, {TextBoxRL1MELVARIA_blink_tOFF, TextBoxRL2MELVARIA_blink_tOFF, TextBoxRL1MDCL_blink_tOFF, TextBoxRL2MDCL_blink_tOFF, TextBoxRL3MDCL_blink_tOFF,
                                                   TextBoxRL1MDC_blink_tOFF, TextBoxRL2MDC_blink_tOFF, TextBoxRL3MDC_blink_tOFF, TextBoxRL4MDC_blink_tOFF})
    End Sub

    ''' <summary>
    ''' The firmware and parameters to load, the phone number and the crash log's program number
    ''' are written; the rest is only read: the firmware running (R00's version), the parameters
    ''' loaded, the GPS firmware and the crash log's state ("NON modificabili").
    ''' </summary>
    Private Sub RegistriAvanzati(ByVal scrivi As Boolean)
        ' The three text boxes share one call with code 0S, starting at the address named NewFM.
        Registri(scrivi)("0S", "NewFM", 50, {TBNewFM, TBNewPR, TBNTel})
        Registri(scrivi)("04", "CLAdvProgNumber", 4, {TextBoxCLAdvProgNumber})
        ' A write stops here. The values below are only read and are never written back.
        If scrivi Then Exit Sub
        ' The appended "||" makes element 1 exist even for a reply without "|". "A|217" gives
        ' "217", and an empty reply gives an empty box.
        TBCurFM.Text = Split(RDW_Command("R00", "", "", False, False, "") & "||", "|")(1)
        LeggiRegistri("0S", "CurPR", 50, TBCurPR, TBGpsFirmware)
        LeggiRegistri("04", "CLAdvCurrentPos", 4, TextBoxCLAdvCurrentPos, TextBoxCLAdvMaxSize, TextBoxCLAdvRiporto)
    End Sub

    ''' <summary>How many samples of the fuel curve the unit keeps.</summary>
    Private Const CAMPIONI_CARBURANTE As Integer = 20

    ''' <summary>
    ''' The tank's settings and its curve: each sample an input (V) and the output it gives, in
    ''' the grid's visible columns, numbered in the hidden one.
    ''' </summary>
    Private Sub RegistriCarburante(ByVal scrivi As Boolean)
        ' The list and the decimals box share one code 07 call, in that order.
        Registri(scrivi)("07", "CarbIngAssoc", 1, {CBCarbIngAssoc, TBCarbNumeroDecimali})
        Registri(scrivi)("08", "CarbTimerDeltaRld", 2, {TBCarbTimerDeltaRld})
        Registri(scrivi)("09", "CarbCoefficienteCurva", 4, {TBCarbCoefficienteCurva})
        ' The addresses of the sample tables come from FirmwareAddress for the connected version,
        ' not from fixed numbers.
        Dim indirizzi As New FirmwareAddress(VERSIONECONNESSA)
        Dim ingressi As Integer = indirizzi.getAddressOf("CarbCampioniIn")
        Dim uscite As Integer = indirizzi.getAddressOf("CarbCampioniOut")
        If scrivi Then
            ' Only the first 20 filled rows are written. Any rows beyond that are dropped from the
            ' write.
            Dim righe = DGWCampCarbu.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Take(CAMPIONI_CARBURANTE).ToList()
            ' The sample count is written first, so the unit knows how many of the pairs below to
            ' use.
            RDW_Command("W07", indirizzi.getAddressOf("CarbNumeroCampioni"), righe.Count, False, False, "")
            For i As Integer = 0 To righe.Count - 1
                ' Samples are 4 addresses apart, so sample 3 (i = 2) goes to ingressi + 8. An
                ' empty cell is written as 0.
                RDW_Command("W09", ingressi + 4 * i, If(righe(i).Cells(1).Value, 0), False, True, "")
                RDW_Command("W09", uscite + 4 * i, If(righe(i).Cells(2).Value, 0), False, True, "")
            Next
        Else
            ' The count read from the unit is capped at 20. A non-numeric reply reads as 0 and
            ' leaves the grid empty.
            Dim quanti As Integer = Math.Min(Val(RDW_Command("R07", indirizzi.getAddressOf("CarbNumeroCampioni"), "", False, False, "")), CAMPIONI_CARBURANTE)
            DGWCampCarbu.Rows.Clear()
            For i As Integer = 0 To quanti - 1
                ' The first cell numbers the sample from 1, and the other two hold the input and
                ' output read at the same offsets the write uses.
                DGWCampCarbu.Rows.Add(i + 1, RDW_Command("R09", ingressi + 4 * i, "", False, True, ""), RDW_Command("R09", uscite + 4 * i, "", False, True, ""))
            Next
        End If
    End Sub

    ''' <summary>
    ''' SPN type t (its list position; the first where the list has none) and then SPN n of the
    ''' list that the type gives (adjSpnComboboxTypes).
    ''' </summary>
    Private Sub MostraSpn(ByVal tipo As ComboBox, ByVal numero As ComboBox, ByVal t As Integer, ByVal n As Integer)
        ' The type is set first, so its SelectedIndexChanged refills the SPN list before an SPN is
        ' chosen. A t of -1 clears the selection.
        tipo.SelectedIndex = If(t < tipo.Items.Count, t, 0)
        ' An SPN beyond the list falls back to the first entry, and an empty list is left without
        ' a selection.
        If numero.Items.Count > 0 Then numero.SelectedIndex = If(n < numero.Items.Count, n, 0)
    End Sub

    ''' <summary>Each SPN type list fills the SPN list beside it.</summary>
    Private Sub TipoSpn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxADLSPN_TYPE1.SelectedIndexChanged, ComboBoxADLSPN_TYPE2.SelectedIndexChanged, ComboBoxSPNType_crash.SelectedIndexChanged, ComboBoxSPNType_panic.SelectedIndexChanged
        ' The two arrays are parallel: type list i refills SPN list i.
        Dim tipi() As ComboBox = {ComboBoxADLSPN_TYPE1, ComboBoxADLSPN_TYPE2, ComboBoxSPNType_crash, ComboBoxSPNType_panic}
        Dim numeri() As ComboBox = {ComboBoxADLSPN_SRC1, ComboBoxADLSPN_SRC2, ComboBoxSPNNumber_crash, ComboBoxSPNNumber_panic}
        ' Only the four senders listed in Handles can reach this point, and each one is found in
        ' tipi.
        adjSpnComboboxTypes(sender, numeri(Array.IndexOf(tipi, sender)))
    End Sub
#End Region

#Region "UI: Limiti di velocità"
    ''' <summary>
    ''' The rows of the table that BSalvaVmax_Click writes (its progress bar counts them: 6 steps,
    ''' one before them).
    ''' </summary>
    Private Const RIGHE_VMAX As Integer = 5

    ''' <summary>
    ''' Reads what BSalvaVmax_Click writes: the source at 80001, the multiplier at 80002, and for
    ''' each row, 20 addresses apart from 80500, the work area (its place among the ADL SPNs, 255
    ''' for none) and the limit.
    ''' </summary>
    Private Sub BLeggiVmax_Click(sender As Object, e As EventArgs) Handles BLeggiVmax.Click
        ' All reads happen inside LavoraSuPannello, so the table panel stays hidden until the rows
        ' are filled.
        LavoraSuPannello(GroupBoxVmax, Sub()
                                           Dim aree As DataGridViewComboBoxCell.ObjectCollection = DGV_VMaxs_ADL_INDEX.Items
                                           ' The area list is refilled from SPN_ADL before any row
                                           ' is added, so each area value stored in a cell is one
                                           ' of the column's items.
                                           aree.Clear()
                                           aree.AddRange(SPN_ADL)
                                           Dim sorgente As Integer = Val(RDW_Command("R07", 80001, "", False, False, ""))
                                           ' A source index the list does not have shows as the
                                           ' first entry.
                                           ComboBoxVmaxSrc.SelectedIndex = If(sorgente < ComboBoxVmaxSrc.Items.Count, sorgente, 0)
                                           ' The multiplier is read with R09, the same code
                                           ' BSalvaVmax_Click writes it with.
                                           TextBoxVmaxK.Text = RDW_Command("R09", 80002, "", False, True, "")
                                           DataGridViewVMaxs.Rows.Clear()
                                           For riga As Integer = 0 To RIGHE_VMAX - 1
                                               ' Rows are 20 addresses apart, so row 4 reads 80580
                                               ' and 80581.
                                               Dim area As Integer = Val(RDW_Command("R07", 80500 + 20 * riga, "", False, False, ""))
                                               Dim limite As String = RDW_Command("R07", 80501 + 20 * riga, "", False, False, "")
                                               ' An area number the list cannot hold, such as the
                                               ' 255 written for no area, leaves the cell empty.
                                               DataGridViewVMaxs.Rows.Add(If(area < aree.Count, aree(area), Nothing), limite)
                                           Next
                                       End Sub)
    End Sub

    ''' <summary>Empties the table: no work area, limit 0, for BSalvaVmax to write.</summary>
    Private Sub ButtonClearVmaxtbl_Click(sender As Object, e As EventArgs) Handles ButtonClearVmaxtbl.Click
        ' Only the grid changes; the unit keeps its table until BSalvaVmax writes.
        For Each riga As DataGridViewRow In DataGridViewVMaxs.Rows
            ' Values fill the cells in column order: the area cell is empty, which BSalvaVmax
            ' writes as 255, and the limit is 0.
            riga.SetValues(Nothing, 0)
        Next
    End Sub
#End Region

#Region "UI: Crash e Panic"
    ''' <summary>
    ''' The rows of "Composizione Crash Log", made once in its empty table: for each of the log's
    ''' entries whether it is logged, its SPN type and its SPN.
    ''' </summary>
    Private ReadOnly compoAttiva As New List(Of CheckBox)
    ''' <summary>
    ''' The three lists are parallel, holding the check box, type list and SPN list of entry i.
    ''' </summary>
    Private ReadOnly compoTipo As New List(Of ComboBox)
    Private ReadOnly compoSpn As New List(Of ComboBox)

    ''' <summary>
    ''' Builds the crash-log composition rows once, with CRASH_COMPO_COUNT rows of check box, type
    ''' list and SPN list.
    ''' </summary>
    Private Sub CreaComposizioneCrash()
        ' Later calls find the lists filled and return, so reading again does not add more rows.
        If compoAttiva.Count > 0 Then Exit Sub
        Dim tabella As TableLayoutPanel = TableLayoutPanelComposizioneCrash
        tabella.RowStyles.Clear()
        tabella.RowCount = CrashPanic.CRASH_COMPO_COUNT
        For i As Integer = 0 To CrashPanic.CRASH_COMPO_COUNT - 1
            Dim attiva As New CheckBox With {.Text = CStr(i + 1), .AutoSize = True}
            Dim tipo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Fill}
            Dim spn As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Fill}
            ' Each row's types are a copy of the crash SPN type list, so its positions mean the
            ' same as they do in ComboBoxSPNType_crash.
            tipo.Items.AddRange(ComboBoxSPNType_crash.Items.Cast(Of Object).ToArray())
            ' The lambda captures this row's own pair of lists, so changing a type refills only
            ' the SPN list in the same row.
            AddHandler tipo.SelectedIndexChanged, Sub() adjSpnComboboxTypes(tipo, spn)
            tabella.RowStyles.Add(New RowStyle(SizeType.AutoSize))
            tabella.Controls.Add(attiva, 0, i)
            tabella.Controls.Add(tipo, 1, i)
            tabella.Controls.Add(spn, 2, i)
            compoAttiva.Add(attiva)
            compoTipo.Add(tipo)
            compoSpn.Add(spn)
        Next
    End Sub

    ''' <summary>
    ''' Reads the panic button and, where the unit keeps a crash log (its box enabled), the crash
    ''' log, through CraPan.
    ''' </summary>
    Private Sub ButtonLeggiCrashPanic_Click(sender As Object, e As EventArgs) Handles ButtonLeggiCrashPanic.Click
        ' All of the reads run inside LavoraSuPannello, so a failing read is logged and the panel
        ' comes back.
        LavoraSuPannello(GroupBoxCrashPanic, Sub()
                                                 ' The rows must exist before MostraCrash fills them
                                                 ' by index.
                                                 CreaComposizioneCrash()
                                                 ' A disabled crash-log box skips both reading and
                                                 ' showing the crash settings, so their controls keep
                                                 ' what they held before.
                                                 If GroupBoxCrashLog.Enabled Then MostraCrash()
                                                 CraPan.loadPanic()
                                                 MostraCondizione(DataGridViewPanicAct, CraPan.panicCondizione)
                                                 TextBoxValoreSPN_panic.Text = CraPan.panicSPNVal
                                                 ComboBoxPolaritaSPN_panic.SelectedIndex = CraPan.panicPolarita
                                                 MostraSpn(ComboBoxSPNType_panic, ComboBoxSPNNumber_panic, CraPan.panicSPNType, CraPan.panicSPNSrc)
                                                 TextBoxRitardoAttivazioneSPN_panic.Text = CraPan.panicTimerAct
                                                 TextBoxAntiBounce_panic.Text = CraPan.panicBounceTimer
                                                 TextBoxPanicSMSBody.Text = CraPan.panicSMSBody
                                                 Dim numeri() As TextBox = {TextBoxPanicSMS_dest1, TextBoxPanicSMS_dest2, TextBoxPanicSMS_dest3}
                                                 Dim attivi() As CheckBox = {CheckBoxPanicSMS_dest1_act, CheckBoxPanicSMS_dest2_act, CheckBoxPanicSMS_dest3_act}
                                                 ' The three recipient boxes take positions 0 to 2 of
                                                 ' CraPan's recipient and enabled arrays.
                                                 For i As Integer = 0 To numeri.Length - 1
                                                     numeri(i).Text = CraPan.panicSMSDestinatari(i)
                                                     attivi(i).Checked = CraPan.panicSMSAct(i)
                                                 Next
                                             End Sub)
    End Sub

    ''' <summary>
    ''' Loads the crash settings through CraPan and shows them, including one composition row per
    ''' entry.
    ''' </summary>
    Private Sub MostraCrash()
        CraPan.loadCrash()
        MostraCondizione(DataGridViewCrashAct, CraPan.crashCondizione)
        TextBoxValoreSPN_crash.Text = CraPan.crashSPNVal
        ComboBoxPolaritaSPN_crash.SelectedIndex = CraPan.crashPolarita
        MostraSpn(ComboBoxSPNType_crash, ComboBoxSPNNumber_crash, CraPan.crashSPNType, CraPan.crashSPNSrc)
        TextBoxRitardoAttivazioneSPN_crash.Text = CraPan.crashTimerAct
        TextBoxAntiBounce_crash.Text = CraPan.crashBounceTimer
        TextBoxRisoluzione_crash.Text = CraPan.crashLogResolution
        ' The loop follows CraPan's entry count, so that count must not exceed the rows
        ' CreaComposizioneCrash made; otherwise the indexing throws.
        For i As Integer = 0 To CraPan.crashLogCompo.Count - 1
            compoAttiva(i).Checked = CraPan.crashLogCompo(i).Active
            MostraSpn(compoTipo(i), compoSpn(i), CraPan.crashLogCompo(i).SPNType, CraPan.crashLogCompo(i).SPNSrc)
        Next
    End Sub

    ''' <summary>
    ''' Writes the panic button and, where its box is enabled, the crash log, then reads them again.
    ''' </summary>
    Private Sub ButtonScriviCrashPanic_Click(sender As Object, e As EventArgs) Handles ButtonScriviCrashPanic.Click
        ' The crash log is written before the panic button. An exception in ScriviCrash skips the
        ' panic write, and LavoraSuPannello logs it.
        LavoraSuPannello(GroupBoxCrashPanic, Sub()
                                                 If GroupBoxCrashLog.Enabled Then ScriviCrash()
                                                 CraPan.panicCondizione = LeggiCondizione(DataGridViewPanicAct)
                                                 ' Val reads leading digits, so "12s" gives 12 and
                                                 ' text without digits gives 0.
                                                 CraPan.panicSPNVal = Val(TextBoxValoreSPN_panic.Text)
                                                 CraPan.panicPolarita = ComboBoxPolaritaSPN_panic.SelectedIndex
                                                 CraPan.panicSPNType = ComboBoxSPNType_panic.SelectedIndex
                                                 CraPan.panicSPNSrc = ComboBoxSPNNumber_panic.SelectedIndex
                                                 CraPan.panicTimerAct = Val(TextBoxRitardoAttivazioneSPN_panic.Text)
                                                 CraPan.panicBounceTimer = Val(TextBoxAntiBounce_panic.Text)
                                                 CraPan.panicSMSBody = TextBoxPanicSMSBody.Text
                                                 CraPan.panicSMSDestinatari = {TextBoxPanicSMS_dest1.Text, TextBoxPanicSMS_dest2.Text, TextBoxPanicSMS_dest3.Text}
                                                 CraPan.panicSMSAct = {CheckBoxPanicSMS_dest1_act.Checked, CheckBoxPanicSMS_dest2_act.Checked, CheckBoxPanicSMS_dest3_act.Checked}
                                                 CraPan.savePanic()
                                             End Sub)
        ' The read-back runs after LavoraSuPannello has finished, so the boxes show what the unit
        ' now holds.
        ButtonLeggiCrashPanic.PerformClick()
    End Sub

    ''' <summary>
    ''' Copies the crash boxes and every composition row into CraPan and saves them with saveCrash.
    ''' </summary>
    Private Sub ScriviCrash()
        CraPan.crashCondizione = LeggiCondizione(DataGridViewCrashAct)
        CraPan.crashSPNVal = Val(TextBoxValoreSPN_crash.Text)
        CraPan.crashPolarita = ComboBoxPolaritaSPN_crash.SelectedIndex
        CraPan.crashSPNType = ComboBoxSPNType_crash.SelectedIndex
        CraPan.crashSPNSrc = ComboBoxSPNNumber_crash.SelectedIndex
        CraPan.crashTimerAct = Val(TextBoxRitardoAttivazioneSPN_crash.Text)
        CraPan.crashBounceTimer = Val(TextBoxAntiBounce_crash.Text)
        CraPan.crashLogResolution = Val(TextBoxRisoluzione_crash.Text)
        ' One entry per built row, in row order. A list with nothing selected gives -1.
        CraPan.crashLogCompo = Enumerable.Range(0, compoAttiva.Count).Select(Function(i) New CrashPanic.crashLogEntry With {.Active = compoAttiva(i).Checked, .SPNType = compoTipo(i).SelectedIndex, .SPNSrc = compoSpn(i).SelectedIndex}).ToList()
        CraPan.saveCrash()
    End Sub

    ''' <summary>The activation grid's one row: COMP, IN1-IN4.</summary>
    Private Sub MostraCondizione(ByVal griglia As DataGridView, ByVal c As CrashPanic.CONDIZIONE)
        ' The grid is rebuilt with a single row. LeggiCondizione reads that row later.
        griglia.Rows.Clear()
        griglia.Rows.Add(c.COMP, c.IN1, c.IN2, c.IN3, c.IN4)
    End Sub

    Private Function LeggiCondizione(ByVal griglia As DataGridView) As CrashPanic.CONDIZIONE
        ' Needs the row MostraCondizione added; a grid with no rows throws here.
        Dim celle As DataGridViewCellCollection = griglia.Rows(0).Cells
        ' An empty cell gives False through CBool.
        Return New CrashPanic.CONDIZIONE With {.COMP = CBool(celle(0).Value), .IN1 = CBool(celle(1).Value), .IN2 = CBool(celle(2).Value), .IN3 = CBool(celle(3).Value), .IN4 = CBool(celle(4).Value)}
    End Function
#End Region

#Region "UI: Aree di lavoro"
    ''' <summary>
    ''' What the work-area map (WBAdl) calls through window.external while an area is drawn: each
    ''' point clicked joins the area's points, which labelADLStatus counts.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisible(True)>
    Public Class MappaADL
        ''' <summary>
        ''' Points are kept in the order they were clicked. ButtonNewADL_Click seeds the list with
        ''' the area's existing points.
        ''' </summary>
        Public ReadOnly Punti As New List(Of ADL.ADL_Point)
        Private ReadOnly stato As Label

        ''' <summary>
        ''' The label is held so that each added point can update the count shown beside the map.
        ''' </summary>
        Public Sub New(ByVal stato As Label)
            Me.stato = stato
        End Sub

        ''' <summary>
        ''' Called by the map page's script through window.external. COM visibility on the class is
        ''' what lets WebBrowser.ObjectForScripting expose it.
        ''' </summary>
        Public Sub AggiungiPunto(ByVal lat As Double, ByVal lon As Double)
            Punti.Add(New ADL.ADL_Point With {.lat_dbl = lat, .lon_dbl = lon})
            stato.Text = Punti.Count & " punti"
        End Sub
    End Class

    ''' <summary>The points of the area being drawn (Nuova, Modifica) until Conferma modifiche.</summary>
    Public Mappa As MappaADL

    ''' <summary>
    ''' Reads the 22 areas (ADL.loadParametri) into the grid, a row each, and the no-fix settings.
    ''' </summary>
    Private Sub RBAdl_Click(sender As Object, e As EventArgs) Handles RBAdl.Click
        ' Reads the areas and shows them in the grid, one row per area.
        LavoraSuPannello(GBAdl, Sub()
                                    ADL.loadParametri()
                                    ' Any drawing that was not committed is dropped, and Conferma
                                    ' modifiche is hidden.
                                    InModificaADL(False)
                                    DataGridViewADL.Rows.Clear()
                                    For i As Integer = 0 To ADL.aree.Count - 1
                                        DataGridViewADL.Rows.Add(RigaArea(i))
                                    Next
                                    TextBoxADLNoFixTimeout.Text = ADLFixTimeout
                                    TextBoxADLNoFixValue.Text = ADLNoFixValue
                                    ' The map page is loaded only on the first read. Later reads
                                    ' keep the page and any drawing on it.
                                    If WBAdl.Url Is Nothing Then WBAdl.Navigate(Application.StartupPath & "\TLL\msdps.html")
                                End Sub)
    End Sub

    ''' <summary>
    ''' Copies the grid into the areas and writes them (ADL.saveParametri), then reads them again.
    ''' </summary>
    Private Sub BSalvaADLsuMELVARIA_Click(sender As Object, e As EventArgs) Handles BSalvaADLsuMELVARIA.Click
        ' Copies the grid into the areas and saves them inside LavoraSuPannello, then reads them
        ' back.
        LavoraSuPannello(GBAdl, Sub()
                                    ' Grid row i is copied into area i, which relies on RBAdl
                                    ' having added the rows in the order of ADL.aree.
                                    For i As Integer = 0 To ADL.aree.Count - 1
                                        CopiaRigaInArea(DataGridViewADL.Rows(i).Cells, ADL.aree(i))
                                    Next
                                    ' The timeout is taken as typed, while the no-fix value goes
                                    ' through Val, so non-numeric text becomes 0.
                                    ADLFixTimeout = TextBoxADLNoFixTimeout.Text
                                    ADLNoFixValue = Val(TextBoxADLNoFixValue.Text)
                                    ADL.saveParametri()
                                End Sub)
        RBAdl.PerformClick()
    End Sub

    ''' <summary>
    ''' The grid's row of area i: ID, description, the active and check flags, times, dates and the
    ''' week days from Monday.
    ''' </summary>
    Private Function RigaArea(ByVal i As Integer) As Object()
        ' Builds the grid row for area i, in the column order that CopiaRigaInArea reads back.
        Dim area As ADL.AreaDiLavoro = ADL.aree(i)
        Dim conf As ADL.ADLCONF = area.conf
        ' The invariant culture keeps the ":" and "/" separators whatever the user's locale, so
        ' 7:05 shows as "07:05".
        Dim testi As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim riga() As Object = {conf.ID, DescrizioneArea(i), conf.ADLActive, conf.TIMECheck, conf.DATACheck, conf.WEEKCheck,
                                area.TimeStart.ToString("HH:mm", testi), area.TimeStop.ToString("HH:mm", testi),
                                area.DataStart.ToString("dd/MM/yyyy", testi), area.DataStop.ToString("dd/MM/yyyy", testi)}
        ' Ten fixed cells come first, so the seven week days fill columns 10 to 16.
        Return riga.Concat(area.WeekActive.Cast(Of Object)).ToArray()
    End Function

    ''' <summary>
    ''' Combines the area's SPN_ADL name with its point count, giving "&lt;name&gt; - 12 punti" for
    ''' twelve points.
    ''' </summary>
    Private Function DescrizioneArea(ByVal i As Integer) As String
        Return SPN_ADL(i) & " - " & ADL.aree(i).Punti.Length & " punti"
    End Function

    ''' <summary>
    ''' The row's flags, times (checkTimeFormat), dates (checkDateFormat) and days into area.
    ''' </summary>
    Private Sub CopiaRigaInArea(ByVal cella As DataGridViewCellCollection, ByVal area As ADL.AreaDiLavoro)
        ' The description in cell 1 is not copied, because it is derived from SPN_ADL and the
        ' points.
        Dim testi As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        ' The ID goes through Val, so non-numeric text becomes 0.
        area.conf = New ADL.ADLCONF With {.ID = Val(cella(0).Value), .ADLActive = CBool(cella(2).Value), .TIMECheck = CBool(cella(3).Value),
                                          .DATACheck = CBool(cella(4).Value), .WEEKCheck = CBool(cella(5).Value)}
        ' Setting the points again counts them in the new conf.
        area.Punti = area.Punti
        ' ParseExact needs exactly two-digit hours and minutes, so the cell goes through
        ' checkTimeFormat first.
        area.TimeStart = Date.ParseExact(checkTimeFormat(cella(6).Value), "HH:mm", testi)
        area.TimeStop = Date.ParseExact(checkTimeFormat(cella(7).Value), "HH:mm", testi)
        Dim date_() As Date = {New Date(2000, 1, 1), New Date(2000, 1, 1)}
        For d As Integer = 0 To 1
            ' The d/M/yyyy pattern takes one or two digits for day and month, so the dd/MM/yyyy
            ' text that RigaArea writes reads back.
            Date.TryParseExact(checkDateFormat(cella(8 + d).Value), "d/M/yyyy", testi, Globalization.DateTimeStyles.None, date_(d))
        Next
        area.DataStart = date_(0)
        area.DataStop = date_(1)
        ' Columns 10 to 16 become the seven week-day flags, and an empty cell gives False.
        area.WeekActive = Enumerable.Range(10, 7).Select(Function(c) CBool(cella(c).Value)).ToArray()
    End Sub

    ''' <summary>
    ''' Nuova starts the selected row's area anew, Modifica takes its points and SPNs: the map page
    ''' shows them and adds the points clicked (Mappa), Conferma modifiche keeps them.
    ''' </summary>
    Private Sub ButtonNewADL_Click(sender As Object, e As EventArgs) Handles ButtonNewADL.Click, ButtonEditADL.Click
        ' Nothing happens without a selected row.
        If DataGridViewADL.CurrentRow Is Nothing Then Exit Sub
        currentADLIndex = DataGridViewADL.CurrentRow.Index
        Dim area As ADL.AreaDiLavoro = ADL.aree(currentADLIndex)
        ' Nuova replaces only the local copy. ADL.aree keeps the old area until
        ' ButtonADL_commit_Click writes the new points.
        If sender Is ButtonNewADL Then area = ADL.getADL_fromHex(New String("0"c, 600), 0)
        ' A fresh Mappa is created on every edit, so points clicked during an earlier edit that
        ' was not committed are dropped.
        Mappa = New MappaADL(labelADLStatus)
        WBAdl.ObjectForScripting = Mappa
        ' The points are copied into Mappa, so clicks on the map do not change the area until
        ' commit.
        Mappa.Punti.AddRange(area.Punti)
        MostraSpnADL(CheckBoxADLSPNSetStatus1, ComboBoxADLSPN_TYPE1, ComboBoxADLSPN_SRC1, CheckBoxADLSPN_Elab1, area.SPN1TYPE, area.SPN1NUM, area.ELABSPN1)
        MostraSpnADL(CheckBoxADLSPNSetStatus2, ComboBoxADLSPN_TYPE2, ComboBoxADLSPN_SRC2, CheckBoxADLSPN_Elab2, area.SPN2TYPE, area.SPN2NUM, area.ELABSPN2)
        ' Until the page has loaded, the map is not redrawn. The count and the edit mode are still
        ' set.
        If WBAdl.Document IsNot Nothing Then
            WBAdl.Document.InvokeScript("LoadMap")
            For Each punto As ADL.ADL_Point In Mappa.Punti
                WBAdl.Document.InvokeScript("AddDirect", {punto.lat_dbl, punto.lon_dbl})
            Next
        End If
        labelADLStatus.Text = Mappa.Punti.Count & " punti"
        InModificaADL(True)
    End Sub

    ''' <summary>
    ''' While an area is drawn (EditModeAdl) its Conferma modifiche shows.
    ''' </summary>
    Private Sub InModificaADL(ByVal attiva As Boolean)
        ' EditModeAdl is what lets commit go ahead. Setting it to False makes
        ' ButtonADL_commit_Click return without changes.
        EditModeAdl = attiva
        ButtonADL_commit.Visible = attiva
    End Sub

    ''' <summary>
    ''' One SPN of the area: "Assegna lo stato ADL" stands for the area's own ADL SPN (type 5, SPN
    ''' its place), which the type and SPN lists then do not offer.
    ''' </summary>
    Private Sub MostraSpnADL(ByVal stato As CheckBox, ByVal tipo As ComboBox, ByVal numero As ComboBox, ByVal elabora As CheckBox, ByVal t As Integer, ByVal n As Integer, ByVal elab As Boolean)
        ' Clearing the box first makes its CheckedChanged handler enable the type and SPN lists,
        ' so that MostraSpn can set them.
        stato.Checked = False
        MostraSpn(tipo, numero, t, n)
        ' If the area's index is 3, then t = 5 and n = 3 tick the box, and its handler disables
        ' the two lists again.
        stato.Checked = (t = 5 And n = currentADLIndex)
        elabora.Checked = elab
    End Sub

    ''' <summary>
    ''' Keeps the points drawn and the SPNs in the area being edited (more points than it holds:
    ''' the area says so and keeps the first).
    ''' </summary>
    Private Sub ButtonADL_commit_Click(sender As Object, e As EventArgs) Handles ButtonADL_commit.Click
        ' A click with no edit started changes nothing.
        If Not EditModeAdl Then Exit Sub
        Dim area As ADL.AreaDiLavoro = ADL.aree(currentADLIndex)
        ' userAction is True only while the new points are assigned.
        MELVARIA.ADL.userAction = True
        area.Punti = Mappa.Punti.ToArray()
        MELVARIA.ADL.userAction = False
        ' A ticked status box stores type 5 with the area's own index, the same pair that
        ' MostraSpnADL recognises.
        area.SPN1TYPE = If(CheckBoxADLSPNSetStatus1.Checked, 5, ComboBoxADLSPN_TYPE1.SelectedIndex)
        area.SPN1NUM = If(CheckBoxADLSPNSetStatus1.Checked, currentADLIndex, ComboBoxADLSPN_SRC1.SelectedIndex)
        area.ELABSPN1 = CheckBoxADLSPN_Elab1.Checked
        area.SPN2TYPE = If(CheckBoxADLSPNSetStatus2.Checked, 5, ComboBoxADLSPN_TYPE2.SelectedIndex)
        area.SPN2NUM = If(CheckBoxADLSPNSetStatus2.Checked, currentADLIndex, ComboBoxADLSPN_SRC2.SelectedIndex)
        area.ELABSPN2 = CheckBoxADLSPN_Elab2.Checked
        ' Only the description changes in the grid; nothing is written to the unit until
        ' BSalvaADLsuMELVARIA.
        DataGridViewADL.Rows(currentADLIndex).Cells(1).Value = DescrizioneArea(currentADLIndex)
        labelADLStatus.Text = area.Punti.Length & " punti"
        InModificaADL(False)
    End Sub

    ''' <summary>
    ''' Elimina empties the selected row's area, Cancella tutto every area: an all-zero record, as
    ''' a unit that never held areas gives, of the area's size (10 points, 20 from the 11th, 30
    ''' from the 15th, as ADL.loadParametri reads them). Scrivi writes them.
    ''' </summary>
    Private Sub ButtonADLDelete_Click(sender As Object, e As EventArgs) Handles ButtonADLDelete.Click, ButtonClearADLs.Click
        ' Cancella tutto goes over all the grid's rows.
        Dim righe As IEnumerable(Of DataGridViewRow) = DataGridViewADL.Rows.Cast(Of DataGridViewRow)
        ' Elimina covers the selected rows, which can be several; with none selected, nothing is
        ' emptied.
        If sender Is ButtonADLDelete Then righe = DataGridViewADL.SelectedRows.Cast(Of DataGridViewRow)
        For Each riga As DataGridViewRow In righe
            ' The size follows the row's 0-based index, so row 12 gets 20 points and row 14 gets
            ' 30.
            ADL.aree(riga.Index) = ADL.getADL_fromHex(New String("0"c, 600), If(riga.Index > 13, 30, If(riga.Index > 9, 20, 10)))
            ' The row is redrawn from the emptied area, so its description shows 0 punti.
            riga.SetValues(RigaArea(riga.Index))
        Next
        ' Ends any edit in progress, so a pending commit cannot refill an area that was just
        ' emptied.
        InModificaADL(False)
    End Sub
#End Region
End Class
