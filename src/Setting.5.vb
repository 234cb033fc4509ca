' Browses the unit's SD card in a grid and reads a chosen file in chunks, and reads and writes the
' unit's setup panels (connection, accelerometer, APN, FTP, WiFi, clock). Most panels share one
' pattern: a read handler fills shared fields from the unit and copies them into the controls. The
' matching write handler copies the controls back into those fields, writes them through
' LavoraSuPannello, then calls the read handler with its "Leggi" button so the panel shows what
' the unit now holds. Main's timer is stopped around each exchange and started again afterwards.
' The SD reader and BStop_Click share StopLookingforSD; DoEvents in the read loop is what lets the
' Stop click run.
Imports System.Windows.Forms

Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    'SD
    ''' <summary>
    ''' Column 0 holds the entry type ("dir" or "file"), column 1 the name and column 2 the size. A
    ''' dir entry lists that folder. A file entry reads the whole file into RTBSDCheckD.
    ''' </summary>
    Private Sub DGWDIRSD_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGWDIRSD.CellDoubleClick
        Try
            ' Cleared first so that a Stop pressed during an earlier read does not end this one on
            ' its first pass.
            StopLookingforSD = False
            ' Mono raises the double click before the grid lets the mouse go: released here, so
            ' that the first click on Stop reaches it.
            DGWDIRSD.Capture = False
            ' Pezzo starts empty so the Do Until test is false before the first chunk; ind counts
            ' the chunks requested so far and is sent with each request.
            Dim Pezzo As String = ""
            Dim Letto As String = ""
            Dim ind As Integer = 0

            ' The poll and the controls are restored after the Try, so they come back whether the
            ' read ends normally or through the Catch.
            Main.Timer.Stop()
            DisableAll()
            RTBSDCheckD.Text = ""

            Dim temp() As String
            Dim divisione() As String '23/02/2017
            ' Only columns 0 to 2 are read here, although each row is filled with four fields.
            Dim Nome As String = DGWDIRSD.CurrentRow.Cells(0).Value
            Dim _Path As String = DGWDIRSD.CurrentRow.Cells(1).Value
            Dim _Size As String = DGWDIRSD.CurrentRow.Cells(2).Value
            If Nome = "dir" Then
                If _Path = ".." Then
                    TBRoot.Text = ""
                ElseIf _Path = "." Then '23/02/2017
                    TBRoot.Text = ""
                    Dim temp1() As String = Split(TBRoot.Text, "\") '23/02/2017
                    For i As Integer = 0 To temp1.Count - 2
                        TBRoot.Text = TBRoot.Text + temp1(i)
                    Next
                Else
                    ' Entering a folder appends its name and a backslash, so a non-empty root
                    ' always ends in "\": "" then "LOG" gives "LOG\", then "A" gives "LOG\A\". The
                    ' file path at the R61 request relies on this, being root plus name.
                    TBRoot.Text = TBRoot.Text + _Path + "\"
                End If

                ' The listing reply is split on "|" into entries and each entry on "~"; an entry
                ' with fewer than four fields, such as an empty trailing piece, is skipped rather
                ' than added as a short row.
                Dim Pezzetti() As String = Split(RDW_Command("O61", TBRoot.Text, "", False, False, "~EOF~"), "|")
                DGWDIRSD.Rows.Clear()
                For Each Pezzo In Pezzetti
                    divisione = Split(Pezzo, "~")
                    If divisione.Count < 4 Then Continue For
                    DGWDIRSD.Rows.Add(divisione(0), divisione(1), divisione(2), divisione(3))
                Next
            ElseIf Nome = "file" Then
                ' _Size is a String converted implicitly here, so a non-numeric size throws and
                ' ends in the Catch before any chunk is asked for.
                PBSD.Maximum = _Size
                ' Stops once the latest chunk contains "EndOfFile", or on Stop; a chunk in
                ' progress still returns before the flag is checked.
                Do Until Pezzo.Contains("EndOfFile")
                    If StopLookingforSD Then
                        Exit Do
                    End If
                    Pezzo = RDW_Command("R61", TBRoot.Text + _Path, ind & " 6", False, False, "")
                    ' Chunks are joined before splitting on "#", so a record cut across two chunks
                    ' comes out whole.
                    Letto = Letto + Pezzo
                    ind = ind + 1
                    ' Progress assumes 500 * 6 = 3000 bytes per chunk and is clamped because Value
                    ' above Maximum throws: with size 7000, chunks 1 and 2 give 3000 and 6000,
                    ' chunk 3 would give 9000 and is set to 7000.
                    If ind * 500 * 6 > _Size Then
                        PBSD.Value = _Size
                    Else
                        PBSD.Value = ind * 500 * 6
                    End If
                    ' Stop (BStop, BStopPG) is taken here.
                    Application.DoEvents()
                Loop
                RTBSDCheckD.AppendText(vbNewLine)
                RTBSDCheckD.AppendText(vbNewLine)
                ' Records are separated by "#"; empty pieces are skipped, and a piece that is
                ' exactly "EndOfFile" ends the output, dropping anything after it.
                temp = Split(Letto, "#")
                For Each Pezzo In temp
                    If Pezzo = "" Then Continue For
                    If Pezzo = "EndOfFile" Then Exit For
                    RTBSDCheckD.AppendText(Pezzo)
                    RTBSDCheckD.AppendText(vbNewLine)
                Next
                ' The end-of-file message is shown only when the loop was not stopped by the user.
                If Not StopLookingforSD Then MsgBox(Main.int_trad.Get_String_From_Tag("ST87", "Fine file"))
            End If
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' Reached after either branch and after an exception, so the bar is always reset to empty.
        PBSD.Value = 0
        Main.Timer.Start()
        EnableAll()
    End Sub
    ''' <summary>
    ''' Lists the folder in TBRoot as it stands, with the same reply parsing as the folder branch of
    ''' the double click.
    ''' </summary>
    Private Sub BLeggiSD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLeggiSD.Click
        Dim Pezzetti() As String
        Dim Pezzi(4) As String
        Try
            DisableAll()
            Main.Timer.Stop()
            Pezzetti = Split(RDW_Command("O61", TBRoot.Text, "", False, False, "~EOF~"), "|")
            DGWDIRSD.Rows.Clear()
            For Each Pezzo In Pezzetti
                Pezzi = Split(Pezzo, "~")
                If Pezzi.Count < 4 Then Continue For
                DGWDIRSD.Rows.Add(Pezzi(0), Pezzi(1), Pezzi(2), Pezzi(3))
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        Main.Timer.Start()
        EnableAll()
    End Sub
    Private Sub BStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BStop.Click
        Try
            ' Only raises the flag; the read loop sees it on its next pass.
            StopLookingforSD = True
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
    'Pulsanti fissi ...
    Private Sub BMDTConn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTConn.Click, BMDTAggiornaConn.Click
        Try
            HideAll()
            ' Button.ToString includes the button's text, so this tells the two buttons apart: one
            ' whose text contains the translated "Leggi" always reads, the other, while
            ' LavoraChiamataDati is set, only shows the panel with the values it already holds.
            If Not sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) And LavoraChiamataDati Then
                Me.GBMDTConnessione.Visible = True
                Exit Sub
            End If
            Main.Timer.Stop()
            Me.GBPB.Visible = True
            ' MDTRConnessione fills the shared fields that the lines below copy into the boxes.
            MDTRConnessione()
            Me.GBPB.Visible = False
            Main.Timer.Start()
            Me.GBMDTConnessione.Visible = True
            Me.TBMDTHost.Text = Host
            Me.TBMDTDir.Text = Dir
            Me.TBMDTUsers.Text = User
            Me.TBMDTCode.Text = Code
            Me.TBMDTPassword.Text = Psw
            Me.TBMDTPort.Text = Port
            Me.CBCHIP.Checked = CHIP
            Me.CBHREN.Checked = HREN
            Me.CBShortTracking.Checked = ShTrLo
            Me.CBReportProfilo.Checked = RChProf
            Me.TBSocketPorta.Text = PortaSocket
            Me.TBMaxPostSize.Text = MaxPostSize
            Me.TBScadenzaFNI.Text = maxoldday '23032017
            Me.CBModInvio.SelectedIndex = MOD_INVIO '14042020
            Me.TBTentativiInvioFileNonInviati.Text = MAX_ATTEMP_FILE_DELETE '14042020
            Me.CBOperazioneFileNonInviati.SelectedIndex = OLD_FILE_ACTION '03072020
            Me.CheckBoxDummyActive.Checked = DUMMYACT
            ' A disabled control keeps what it shows; BMDTSalvaConn_Click likewise reads it only
            ' when enabled.
            If Me.CBHTTPS.Enabled Then Me.CBHTTPS.Checked = HTTPS '13072020
            If GroupBoxConfSogliaDati.Enabled Then '28072020
                Me.RadioButtonHTTPTrafficBlock_309C.Checked = TRAFFIC_CONTROL_ENABLED
                Me.RadioButtonHTTPTrafficBlockNegato_309C.Checked = Not TRAFFIC_CONTROL_ENABLED
                Me.TextBoxHTTPTrafficBlockSoglia_309C.Text = TRAFFIC_CONTROL_VALUE
            End If
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
    Private Sub BAccelerometro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAccelerometro.Click, BLeggiAccelerometro.Click
        Try
            HideAll()
            If Not sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) And LavoraChiamataDati Then
                Me.GBAccelerometro.Visible = True
                Exit Sub
            End If
            Main.Timer.Stop()
            Me.GBPB.Visible = True
            ' Unlike the connection read, this one disables the form, so the Catch below must also
            ' enable it again, hide the progress panel and restart the timer.
            DisableAll()
            RAccelerometro()
            EnableAll()
            Me.GBPB.Visible = False
            Main.Timer.Start()
            Me.GBAccelerometro.Visible = True
            Me.CBDirezioneG.SelectedIndex = GAccel
            ' Lets pending messages, including those raised by the first selection, be handled
            ' before the second list is set.
            Application.DoEvents()
            Me.CBDirezioneA.SelectedIndex = YAccel
            Me.TBRMDelay.Text = RMDelay
            Me.TBRMSensibilita.Text = RMSensibilita
        Catch ex As Exception
            AggiornaLog(ex)
            EnableAll()
            Me.GBPB.Visible = False
            Main.Timer.Start()
        End Try
    End Sub
    ''' <summary>
    ''' Source indexes: 0 MELVARIA/MDC, 1 Modbus TCP, 2 serial, 3 Urticate, 4 CAN. Indexes 1 and 4 both
    ''' use SPN_CAN. Any other index leaves the list empty and enabled.
    ''' </summary>
    Private Sub CBSourceComparatore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBWRKSourceComparatore.SelectedIndexChanged

        ' Cleared and re-enabled each time so that items and the locked state of an earlier source
        ' do not carry over.
        Me.CBWRKNSPN.Items.Clear()
        Me.CBWRKNSPN.Enabled = True

        If CBWRKSourceComparatore.SelectedIndex = 0 Then

            'MELVARIA e MDC
            For Each SPN As String In SPN_MDTMDC
                Me.CBWRKNSPN.Items.Add(SPN)

            Next

            ' Setting index 0 needs the list just filled to hold at least one item; this handler
            ' has no Try, so an empty source list would throw out of it.
            Me.CBWRKNSPN.SelectedIndex = 0


        ElseIf CBWRKSourceComparatore.SelectedIndex = 1 Then

            'Modbus TCP

            For Each SPN As Object In SPN_CAN
                Me.CBWRKNSPN.Items.Add(SPN)
            Next

            Me.CBWRKNSPN.SelectedIndex = 0


        ElseIf CBWRKSourceComparatore.SelectedIndex = 2 Then

            'Seriale

            For Each SPN As String In SPN_RS232
                Me.CBWRKNSPN.Items.Add(SPN)
            Next

            Me.CBWRKNSPN.SelectedIndex = 0

        ElseIf CBWRKSourceComparatore.SelectedIndex = 3 Then

            'Urticate

            If fw217D Then
                ' With fw217D the names come from SPNURTI_NAMES; otherwise a single fixed "B1" is
                ' shown and the list is locked.
                For Each urtspn As String In SPNURTI_NAMES
                    Me.CBWRKNSPN.Items.Add(urtspn)
                Next
            Else
                Me.CBWRKNSPN.Items.Add("B1")
                Me.CBWRKNSPN.Enabled = False
            End If

            Me.CBWRKNSPN.SelectedIndex = 0

        ElseIf CBWRKSourceComparatore.SelectedIndex = 4 Then

            'CAN

            For Each SPN In SPN_CAN
                Me.CBWRKNSPN.Items.Add(SPN)
            Next

            Me.CBWRKNSPN.SelectedIndex = 0

        End If

    End Sub
    Private Sub BCalcolaNewGain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCalcolaNewGain.Click
        Try
            ' New gain = current gain × real value ÷ current reading: gain 2, real 150, reading
            ' 100 gives 3. A non-numeric box reaches the Catch, but a zero reading does not, since
            ' Double division gives infinity or NaN instead of throwing.
            TBGainNuovoGain.Text = CDbl(TBGainGainAttuale.Text) * CDbl(TBGainValReale.Text) / CDbl(TBGainValAttuale.Text)
        Catch
            TBGainNuovoGain.Text = Main.int_trad.Get_String_From_Tag("ST167", "errore calcolo")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the second comparator's list as the first one does, except that source 3 always gets
    ''' only a locked "B1", with no fw217D check.
    ''' </summary>
    Private Sub CBQONSourceComparatore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBQONSourceComparatore.SelectedIndexChanged

        Me.CBQONSPN.Items.Clear()
        Me.CBQONSPN.Enabled = True

        If CBQONSourceComparatore.SelectedIndex = 0 Then

            'MELVARIA e MDC
            For Each SPN As String In SPN_MDTMDC
                Me.CBQONSPN.Items.Add(SPN)
            Next

            Me.CBQONSPN.SelectedIndex = 0


        ElseIf CBQONSourceComparatore.SelectedIndex = 1 Then

            'Modbus TCP

            For Each SPN As Object In SPN_CAN
                Me.CBQONSPN.Items.Add(SPN)
            Next

            Me.CBQONSPN.SelectedIndex = 0


        ElseIf CBQONSourceComparatore.SelectedIndex = 2 Then

            'Seriale

            For Each SPN As String In SPN_RS232
                Me.CBQONSPN.Items.Add(SPN)
            Next

            Me.CBQONSPN.SelectedIndex = 0

        ElseIf CBQONSourceComparatore.SelectedIndex = 3 Then

            'Urticate

            Me.CBQONSPN.Items.Add("B1")
            Me.CBQONSPN.Enabled = False
            Me.CBQONSPN.SelectedIndex = 0

        ElseIf CBQONSourceComparatore.SelectedIndex = 4 Then

            'CAN

            For Each SPN In SPN_CAN
                Me.CBQONSPN.Items.Add(SPN)
            Next

            Me.CBQONSPN.SelectedIndex = 0

        End If

    End Sub

#Region "APN"
    Private Sub BMDTConnAPN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTConnAPN.Click, BMDTAPNLeggi.Click
        Try
            ' When LeggiPannello read nothing, the boxes keep what they already show instead of
            ' being overwritten from the fields.
            If Not LeggiPannello(sender, GBMDTApn, AddressOf MDTRApn) Then Exit Sub
            Me.CBAPNPinAutomatico.Checked = APNPinAutomatico
            Me.TBAPNPin.Text = APNPin
            Me.CheckBoxEnableUSIM.Checked = USIM
            Me.CBCambioAPN.Checked = CambioAPN
            Me.CBAPNDefault.SelectedIndex = APNDefault
            Me.ComboBoxNetworkType.SelectedIndex = NetworkType
            Me.ComboBoxLTEType.SelectedIndex = LTEType
            Me.TBNomeApn1.Text = NomeApn(0)
            Me.TBUserID1.Text = UserApn(0)
            Me.TBAPassw1.Text = PswApn(0)
            Me.TBNomeApn2.Text = NomeApn(1)
            Me.TBUserID2.Text = UserApn(1)
            Me.TBAPassw2.Text = PswApn(1)
            Me.TBNomeApn3.Text = NomeApn(2)
            Me.TBUserID3.Text = UserApn(2)
            Me.TBAPassw3.Text = PswApn(2)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BAPNScrivi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BAPNScrivi.Click
        Try
            APNPinAutomatico = CBAPNPinAutomatico.Checked
            APNPin = TBAPNPin.Text
            USIM = CheckBoxEnableUSIM.Checked
            CambioAPN = CBCambioAPN.Checked
            APNDefault = CBAPNDefault.SelectedIndex
            NetworkType = ComboBoxNetworkType.SelectedIndex
            LTEType = ComboBoxLTEType.SelectedIndex
            ' The three APN slots are rebuilt in box order, so index 0 to 2 match the boxes filled
            ' in BMDTConnAPN_Click.
            NomeApn = {TBNomeApn1.Text, TBNomeApn2.Text, TBNomeApn3.Text}
            UserApn = {TBUserID1.Text, TBUserID2.Text, TBUserID3.Text}
            PswApn = {TBAPassw1.Text, TBAPassw2.Text, TBAPassw3.Text}
            LavoraSuPannello(GBMDTApn, AddressOf MDTWApn)
            ' Rereading with BMDTAPNLeggi as sender makes the read happen even during a data call,
            ' since that button's text contains "Leggi".
            BMDTConnAPN_Click(BMDTAPNLeggi, e)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows pannello alone, read with lettura as BMDTConn_Click reads: the poll stopped, the form
    ''' disabled and the progress panel shown meanwhile. In a data call only a "Leggi" button reads;
    ''' False when nothing was read.
    ''' </summary>
    Private Function LeggiPannello(ByVal sender As Object, ByVal pannello As GroupBox, ByVal lettura As Action) As Boolean
        ' Hides every panel first so that only pannello is left visible.
        HideAll()
        ' Reads when the sender is a "Leggi" button or when no data call is in progress; otherwise
        ' the panel is only shown.
        Dim leggi As Boolean = sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) Or Not LavoraChiamataDati
        If leggi Then LavoraSuPannello(pannello, lettura)
        pannello.Visible = True
        ' Main's copy of the clock panel's visibility, as HideAll keeps it.
        My.Forms.Main.GBMDTSetupRTC_Visible = GBMDTSetupRTC.Visible
        Return leggi
    End Function
#End Region

#Region "HTTP"
    Private Sub BMDTSalvaConn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTSalvaConn.Click
        Try
            Host = TBMDTHost.Text
            Dir = TBMDTDir.Text
            User = TBMDTUsers.Text
            Code = TBMDTCode.Text
            Psw = TBMDTPassword.Text
            Port = TBMDTPort.Text
            CHIP = CBCHIP.Checked
            HREN = CBHREN.Checked
            ShTrLo = CBShortTracking.Checked
            RChProf = CBReportProfilo.Checked
            PortaSocket = TBSocketPorta.Text
            MaxPostSize = TBMaxPostSize.Text
            maxoldday = TBScadenzaFNI.Text
            MOD_INVIO = CBModInvio.SelectedIndex
            MAX_ATTEMP_FILE_DELETE = TBTentativiInvioFileNonInviati.Text
            OLD_FILE_ACTION = CBOperazioneFileNonInviati.SelectedIndex
            DUMMYACT = CheckBoxDummyActive.Checked
            ' What the firmware lacks keeps the value read, as BMDTConn_Click leaves it.
            If CBHTTPS.Enabled Then HTTPS = CBHTTPS.Checked
            ' Only the positive radio button is read; the "Negato" one is set by BMDTConn_Click as
            ' its opposite and never saved.
            If GroupBoxConfSogliaDati.Enabled Then
                TRAFFIC_CONTROL_ENABLED = RadioButtonHTTPTrafficBlock_309C.Checked
                TRAFFIC_CONTROL_VALUE = TextBoxHTTPTrafficBlockSoglia_309C.Text
            End If
            LavoraSuPannello(GBMDTConnessione, AddressOf MDTWConnessione)
            ' Rereads through BMDTAggiornaConn, whose text passes the "Leggi" check, so the panel
            ' shows what the unit took.
            BMDTConn_Click(BMDTAggiornaConn, e)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
#End Region

#Region "FTP"
    Private Sub BMDTConnFTP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTConnFTP.Click, BMDTLeggiFTP.Click
        Try
            If Not LeggiPannello(sender, GBMDTConnFTP, AddressOf MDTRFTP) Then Exit Sub
            Me.TBMDTServerFTP.Text = ServerFTP
            Me.TBMDTPortaFTP.Text = PortaFTP
            Me.TBMDTUsername.Text = UserFTP
            Me.TBMDTPasswordFTP.Text = PswFTP
            Me.TBMDTDirectoryFirmwareFTP.Text = DirFirmwareFTP
            Me.TBMDTDirectoryFileConfFTP.Text = DirConfFTP
            Me.TBMDTFileLogFTP.Text = DirLogFTP
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BMDTScriviFTP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTScriviFTP.Click
        Try
            ServerFTP = TBMDTServerFTP.Text
            PortaFTP = TBMDTPortaFTP.Text
            UserFTP = TBMDTUsername.Text
            PswFTP = TBMDTPasswordFTP.Text
            DirFirmwareFTP = TBMDTDirectoryFirmwareFTP.Text
            DirConfFTP = TBMDTDirectoryFileConfFTP.Text
            DirLogFTP = TBMDTFileLogFTP.Text
            LavoraSuPannello(GBMDTConnFTP, AddressOf MDTWFTP)
            BMDTConnFTP_Click(BMDTLeggiFTP, e)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
#End Region

#Region "WiFi"
    Private Sub BConnWifi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BConnWifi.Click, BConnWifiLeggi.Click
        Try
            If Not LeggiPannello(sender, GBConnWifi, AddressOf MDTRWifi) Then Exit Sub
            Me.TBWifiPort.Text = WifiPort
            Me.TBWifiSearchString.Text = WifiSearchString
            Me.CBWifiAssociazioneRete.SelectedIndex = WifiAssociazioneRete
            ' The stored network list is shown in DGWRetiTotali in the format RetiDaGriglia
            ' writes.
            RetiInGriglia(WifiReti, DGWRetiTotali)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BConnWifiScrivi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BConnWifiScrivi.Click
        Try
            WifiPort = TBWifiPort.Text
            WifiSearchString = TBWifiSearchString.Text
            WifiAssociazioneRete = CBWifiAssociazioneRete.SelectedIndex
            ' The grid is turned back into the stored string before the write, so edits to the
            ' rows reach the unit.
            WifiReti = RetiDaGriglia(DGWRetiTotali)
            LavoraSuPannello(GBConnWifi, AddressOf MDTWWifi)
            BConnWifi_Click(BConnWifiLeggi, e)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A scan fills DGWReti, a grid apart from the saved list in DGWRetiTotali; it does not go
    ''' through LeggiPannello, so no panel is hidden or shown.
    ''' </summary>
    Private Sub BScanWifi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BScanWifi.Click
        Try
            Main.Timer.Stop()
            MDTRRetiWifi()
            Main.Timer.Start()
            RetiInGriglia(WifiRetiTrovate, DGWReti)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid's rows as the unit keeps a network list: rows joined by "|", cells by "~"; a check
    ''' box goes as 1 or 0 and a list cell as the position of its item.
    ''' </summary>
    Private Function RetiDaGriglia(ByVal griglia As DataGridView) As String
        Dim reti As New List(Of String)
        For Each riga As DataGridViewRow In griglia.Rows
            ' The grid's blank new-row placeholder is left out so that no empty network is
            ' written.
            If riga.IsNewRow Then Continue For
            Dim campi As New List(Of String)
            For Each cella As DataGridViewCell In riga.Cells
                If TypeOf cella Is DataGridViewCheckBoxCell Then
                    ' If(…, False) turns an empty cell into False; CInt(True) is -1 in VB, so
                    ' Math.Abs gives 1 for checked and 0 for not.
                    campi.Add(Math.Abs(CInt(CBool(If(cella.Value, False)))))
                ElseIf TypeOf cella Is DataGridViewComboBoxCell Then
                    ' IndexOf gives -1 for a value that is not an item, such as an empty cell, and
                    ' RetiInGriglia leaves such a cell empty on the way back.
                    campi.Add(CType(cella, DataGridViewComboBoxCell).Items.IndexOf(cella.Value))
                Else
                    ' CStr of an empty cell gives "", so the field is written empty and the count
                    ' of fields per row stays the same.
                    campi.Add(CStr(cella.Value))
                End If
            Next
            reti.Add(String.Join("~", campi))
        Next
        Return String.Join("|", reti)
    End Function

    ''' <summary>
    ''' Fills griglia with a network list as RetiDaGriglia writes it; a list position outside the
    ''' list leaves its cell empty.
    ''' </summary>
    Private Sub RetiInGriglia(ByVal reti As String, ByVal griglia As DataGridView)
        ' Cleared first so the grid shows only the networks in reti.
        griglia.Rows.Clear()
        For Each rete As String In Split(reti, "|")
            If rete = "" Then Continue For
            Dim campi() As String = Split(rete, "~")
            Dim riga As DataGridViewRow = griglia.Rows(griglia.Rows.Add())
            ' Math.Min makes extra fields ignored and missing ones leave the trailing cells as
            ' added.
            For i As Integer = 0 To Math.Min(campi.Length, riga.Cells.Count) - 1
                Dim cella As DataGridViewCell = riga.Cells(i)
                If TypeOf cella Is DataGridViewCheckBoxCell Then
                    ' Val reads the leading number, so "1" checks the box and "0" or non-numeric
                    ' text clears it.
                    cella.Value = Val(campi(i)) <> 0
                ElseIf TypeOf cella Is DataGridViewComboBoxCell Then
                    Dim voci As DataGridViewComboBoxCell.ObjectCollection = CType(cella, DataGridViewComboBoxCell).Items
                    ' Position "2" in a list of three items selects the third item; "-1" or "5"
                    ' leaves the cell empty.
                    If Val(campi(i)) >= 0 And Val(campi(i)) < voci.Count Then cella.Value = voci(CInt(Val(campi(i))))
                Else
                    cella.Value = campi(i)
                End If
            Next
        Next
    End Sub
#End Region

#Region "RTC"
    Private Sub BMDTSetupRTC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTSetupRTC.Click, BMDTRTCAggiorna.Click
        Try
            If Not LeggiPannello(sender, GBMDTSetupRTC, AddressOf MDTRRTC) Then Exit Sub
            Me.TBRTCData.Text = RTCData
            Me.TBRTCOra.Text = RTCOra
            Me.CBAggiornamentoGPS.SelectedIndex = RTCAggiornamentoGPS
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the unit's clock to the date and time in the boxes; a box that holds no date or time is
    ''' marked and nothing is written.
    ''' </summary>
    Private Sub BMDTRTCSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTRTCSalva.Click
        Try
            ' The date is checked into its own variable, and VB's And evaluates both sides, so
            ' both boxes are coloured in one click when both are wrong.
            Dim dataOk As Boolean = Segna(TBRTCData, ValidoRTC(TBRTCData.Text, FORMATO_DATA_RTC))
            If Not (Segna(TBRTCOra, ValidoRTC(TBRTCOra.Text, FORMATO_ORA_RTC)) And dataOk) Then Exit Sub
            RTCData = TBRTCData.Text
            RTCOra = TBRTCOra.Text
            RTCAggiornamentoGPS = CBAggiornamentoGPS.SelectedIndex
            ' Writes only after both boxes pass, then rereads through BMDTRTCAggiorna so the panel
            ' shows the clock as the unit now holds it.
            LavoraSuPannello(GBMDTSetupRTC, AddressOf MDTWRTC)
            BMDTSetupRTC_Click(BMDTRTCAggiorna, e)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives ok back, and marks casella while it is not.
    ''' </summary>
    Private Function Segna(ByVal casella As Control, ByVal ok As Boolean) As Boolean
        ' Salmon marks a bad box; a box that passes goes back to the window colour, so a corrected
        ' entry loses its mark on the next save.
        casella.BackColor = If(ok, SystemColors.Window, Color.Salmon)
        Return ok
    End Function

    ''' <summary>
    ''' Sets the unit's clock to the PC's time.
    ''' </summary>
    Private Sub BMDTSincronizzaRTC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTSincronizzaRTC.Click
        ' Now is read once so that the date and the time come from the same instant.
        Dim adesso As Date = Now
        ' The quoted separators give a literal "/" and ":" whatever the PC's culture uses, so the
        ' boxes always read as dd/MM/yyyy and HH:mm:ss.
        TBRTCData.Text = adesso.ToString("dd'/'MM'/'yyyy")
        TBRTCOra.Text = adesso.ToString("HH':'mm':'ss")
        ' Goes through the save handler, so the same box checks, write and reread apply.
        BMDTRTCSalva_Click(sender, e)
    End Sub
#End Region
End Class
