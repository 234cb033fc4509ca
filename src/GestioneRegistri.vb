''' <summary>
''' Lists the backup files RDW_Command reports for each day of a calendar range, reads a chosen file
''' (or every listed file, or a local text file) in chunks, and parses the records into the DGWALL
''' grid. The reading loops call Application.DoEvents, so a click on Stop can set StopLookingforSD,
''' which each loop checks before its next request. MNG_LOG turns the "#"-separated records into
''' rows, colours each by its highest alarm level and hides it as the three filter checkboxes say;
''' those checkboxes later show or hide rows of the same colour. Entering a row expands its alarm
''' list into three detail grids, using names and scales that Gimmyname looks up in Conf\anpan.txt,
''' and sends the row's coordinates to the map window.
''' </summary>
Public Class GestioneRegistri
    Private Sub BLeggiLOGReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLeggiLOGReg.Click
        Try
            Dim start As DateTime
            Dim fine As DateTime
            start = MCLOG.SelectionStart
            fine = MCLOG.SelectionEnd
            Dim mem(4) As String

            LBAFSD.Items.Clear()
            Main.Timer.Stop()
            ' Walks the selection one day at a time, with both ends included. Each day's Date is
            ' split on "/" and its parts are joined in reverse order; with a day/month/year string
            ' form, 05/03/2024 gives the folder BACKUP\20240305.
            While start <= MCLOG.SelectionEnd

                Dim luogo = Split(start, "/")
                ' The reply is a "|"-separated list of entries, and each entry has "~"-separated
                ' fields.
                Dim risp = Split(RDW_Command("O61", "BACKUP\" & luogo(2) & luogo(1) & luogo(0), "", False, False, "~EOF~"), "|")
                For Each file In risp
                    mem = Split(file, "~")
                    ' Entries with fewer than four fields, such as the empty piece after a
                    ' trailing "|", are skipped. Only the second field, the file name, is listed.
                    If mem.Count < 4 Then
                        Continue For
                    End If
                    LBAFSD.Items.Add(mem(1))

                Next
                start = start.AddDays(1)
            End While
            Main.Timer.Start()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub LBAFSD_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles LBAFSD.MouseDoubleClick
        Try
            If IsNothing(LBAFSD.SelectedItem) Then
                Exit Sub
            End If
            ' The flag is cleared before the loop, so a Stop pressed during an earlier read does
            ' not end this one at once.
            StopLookingforSD = False
            ' Mono raises the double click before the list lets the mouse go: released here, so that
            ' the first click on Stop reaches it.
            LBAFSD.Capture = False
            Dim risp As String = ""
            Dim memlog As String = ""
            Dim contatore As Integer = 0


            Main.Timer.Stop()
            DGWALL.Rows.Clear()
            ' Chunks are requested with an increasing index until a reply holds "EndOfFile". All
            ' replies are joined unparsed, and MNG_LOG stops at that marker.
            While risp.Contains("EndOfFile") = False

                If StopLookingforSD Then
                    Exit While
                End If
                ' While LavoraCan is set, each request waits 100 ms first.
                If LavoraCan Then
                    Wait(100)
                End If

                risp = RDW_Command("R61", "BACKUP\" & LBAFSD.SelectedItem.ToString, contatore & " 6", False, False, "")
                memlog = memlog & risp
                contatore += 1
                LSDCampi.Text = contatore
                ' Stop is taken here.
                Application.DoEvents()
            End While
            MNG_LOG(memlog)
            ' The "end of file" message is shown only when the loop ended by reaching the marker,
            ' not by Stop.
            If StopLookingforSD = False Then
                MsgBox(Main.int_trad.Get_String_From_Tag("ST87", "Fine file"))
            End If
            Main.Timer.Start()

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only raises the flag; the loops in the read handlers see it after their next DoEvents call.
    ''' </summary>
    Private Sub BStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStop.Click
        Try
            StopLookingforSD = True
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub DGWALL_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGWALL.CellEnter
        Try
            ' Seeds the name table the first time it is needed. Each default line follows the
            ' layout code|name|scale|unit|group that Gimmyname reads, with the name equal to the
            ' code, scale 1 and unit n/d.
            If Not IO.File.Exists(Application.StartupPath & "\Conf\anpan.txt") Then
                Dim MyFile As IO.FileStream
                MyFile = IO.File.Create(Application.StartupPath & "\Conf\anpan.txt")
                MyFile.Close()
                Using sw As New IO.StreamWriter(Application.StartupPath & "\Conf\anpan.txt")

                    For Each i As String In SPN_MDTMDC
                        sw.WriteLine(i & "|" & i & "|" & "1" & "|" & "n/d" & "|MELVARIA")
                    Next

                    For Each item In SPN_CAN
                        sw.WriteLine(item & "|" & item & "|" & "1" & "|" & "n/d" & "|CAN")
                    Next

                    For Each chr As String In SPN_RS232
                        sw.WriteLine(chr & "|" & chr & "|" & "1" & "|" & "n/d" & "|RS232")
                    Next
                End Using

            End If

            Dim valori() As String
            ' Cell 27 holds lista(23) from MNG_LOG, the row's alarm list. Its "|"-separated
            ' entries each read code;level;value.
            valori = Split(DGWALL.CurrentRow.Cells(27).Value, "|")

            DGWMDT.Rows.Clear()
            DGWRS232.Rows.Clear()
            DGWCAN.Rows.Clear()
            For Each elem In valori
                If elem = "" Then
                    Continue For
                End If
                Dim elem2 = Split(elem, ";")
                ' nome has the fields code, name, scale, unit and group. The group picks the grid;
                ' an entry in any other group is skipped.
                Dim nome() As String = Split(Gimmyname(elem2(0)), "~")
                If nome(4) = "MELVARIA" Then
                    ' The shown value is the raw value times the scale, followed by the unit, e.g.
                    ' value 12 with scale 0.5 and unit V gives "6(V)". The level indexes the grid
                    ' column's item list.
                    DGWMDT.Rows.Add(nome(0), nome(1), elem2(2) * nome(2) & "(" & nome(3) & ")", DGWMDTALLA.Items.Item(elem2(1)))
                ElseIf nome(4) = "CAN" Then
                    DGWCAN.Rows.Add(nome(0), nome(1), elem2(2) * nome(2) & "(" & nome(3) & ")", DGWCANALLA.Items.Item(elem2(1)))
                ElseIf nome(4) = "RS232" Then
                    DGWRS232.Rows.Add(nome(0), nome(1), elem2(2) * nome(2) & "(" & nome(3) & ")", DGWRS232ALLA.Items.Item(elem2(1)))
                Else
                    Continue For
                End If
            Next

            ' Cells 4 and 5 are the latitude and longitude MNG_LOG stored, so an open map follows
            ' the row that was entered.
            If Locator.Visible Then
                Dim i0 As String = DGWALL.CurrentRow.Cells(4).Value
                Dim i1 As String = DGWALL.CurrentRow.Cells(5).Value
                Dim js(2) As String
                js(0) = i0
                js(1) = i1
                Locator.WBMap.Document.InvokeScript("AddDirect", js)
            End If


        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up a code in anpan.txt and joins its five fields with "~". An unknown code defaults to
    ''' scale 1, unit N/D and group MELVARIA. On a read error the result has four fields, not five.
    ''' </summary>
    Public Function Gimmyname(ByVal nome) As Object
        Dim str As String
        Dim res() As String

        Try
            ' Each line is read and split on "|", and the first line whose code matches is
            ' returned, so a duplicate code further down is never used.
            Using sr As New IO.StreamReader(Application.StartupPath & "\Conf\anpan.txt")
                While sr.EndOfStream = False
                    str = sr.ReadLine()
                    res = str.Split("|")
                    If res(0) = nome Then

                        Return (res(0) & "~" & res(1) & "~" & res(2) & "~" & res(3) & "~" & res(4))
                    End If
                End While
            End Using
            Return (nome & "~" & nome & "~" & 1 & "~" & "N/D" & "~" & "MELVARIA")
        Catch
            Return "ERR~ERR~ERR~ERR"
        End Try
    End Function

    Private Sub BVisMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BVisMap.Click
        Try
            Locator.Show()
            Locator.Focus()
            Locator.WBMap.Navigate(Application.StartupPath & "\TLL\msdps.html")
            ' Pause so the page, which loads after Navigate returns, can take script calls.
            Wait(1000)
            ' Uses the current row, so there must be one. An empty grid gives a null CurrentRow,
            ' and the exception is logged.
            Dim i0 As String = DGWALL.CurrentRow.Cells(4).Value
            Dim i1 As String = DGWALL.CurrentRow.Cells(5).Value
            Dim js(2) As String
            js(0) = i0
            js(1) = i1
            Locator.WBMap.Document.InvokeScript("AddDirect", js)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub CBSoloNorm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSoloNorm.CheckedChanged
        Try
            For i = 0 To DGWALL.Rows.Count - 1
                ' Each of the three filter handlers acts only on rows of its own colour, as set by
                ' MNG_LOG, so they do not affect one another.
                If DGWALL.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightGreen Then
                    If CBSoloNorm.Checked Then
                        DGWALL.Rows.Item(i).Visible = True
                    Else
                        DGWALL.Rows.Item(i).Visible = False
                    End If
                End If
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub CBSoloWarnig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSoloWarning.CheckedChanged
        Try
            For i = 0 To DGWALL.Rows.Count - 1
                If DGWALL.Rows.Item(i).DefaultCellStyle.BackColor = Color.Yellow Then
                    If CBSoloWarning.Checked Then
                        DGWALL.Rows.Item(i).Visible = True
                    Else
                        DGWALL.Rows.Item(i).Visible = False
                    End If
                End If
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub CBSoloAllarmi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSoloAllarmi.CheckedChanged
        Try
            For i = 0 To DGWALL.Rows.Count - 1
                If DGWALL.Rows.Item(i).DefaultCellStyle.BackColor = Color.Red Then
                    If CBSoloAllarmi.Checked Then
                        DGWALL.Rows.Item(i).Visible = True
                    Else
                        DGWALL.Rows.Item(i).Visible = False
                    End If
                End If
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BApritutti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BApritutti.Click
        Try
            If MsgBox(Main.int_trad.Get_String_From_Tag("ST88", "Attenzione! questa operazione potrebbe richiedere molto tempo, continuare?"), vbYesNo) = vbNo Then
                Exit Sub
            End If
            LFileElab.Text = "0" & "/" & LBAFSD.Items.Count
            DGWALL.Rows.Clear()
            Dim corrente As Integer = 0
            StopLookingforSD = False

            ' Each file is read like the double-click handler reads one, inside its own Try, so
            ' one failure is logged and the rest still run. After Stop, each remaining file's loop
            ' exits before any request, so the counter still reaches the total.
            For Each file In LBAFSD.Items
                corrente = corrente + 1
                Try
                    Dim risp As String = ""
                    Dim memlog As String = ""
                    Dim contatore As Integer = 0

                    Main.Timer.Stop()
                    While risp.Contains("EndOfFile") = False

                        If StopLookingforSD Then
                            Exit While
                        End If

                        risp = RDW_Command("R61", "BACKUP\" & file.ToString, contatore & " 6", False, False, "")
                        memlog = memlog & risp
                        contatore += 1
                        LSDCampi.Text = contatore
                        Application.DoEvents()

                    End While
                    MNG_LOG(memlog)
                    LFileElab.Text = corrente & "/" & LBAFSD.Items.Count
                Catch ex As Exception
                    AggiornaLog(ex)
                End Try


            Next

            Main.Timer.Start()
            ' The completion message is shown even when Stop ended the run early.
            MsgBox(Main.int_trad.Get_String_From_Tag("ST89", "Operazione completata"))
            LFileElab.Text = ""
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub Besporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Besporta.Click
        Try
            If Not IO.Directory.Exists(Application.StartupPath & "\Esportazioni") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\Esportazioni")
            End If
            ' The name uses two-digit date parts, e.g. 5 March 2024 9:07:04 gives Esp20240305090704.txt.
            Dim filename As String = Application.StartupPath & "\Esportazioni" & "\Esp" & Now.ToString("yyyyMMddHHmmss") & ".txt"
            Dim MyFile As IO.FileStream
            ' The file is created and closed first, then opened again for writing. Each line is
            ' cell 27 of a row, the alarm list, not the whole record.
            MyFile = IO.File.Create(filename)
            MyFile.Close()
            Using sw As New IO.StreamWriter(filename)
                For i = 0 To DGWALL.Rows.Count - 1
                    sw.WriteLine(DGWALL.Rows.Item(i).Cells(27).Value)
                Next
            End Using

            Process.Start(Application.StartupPath & "\Esportazioni")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub MNG_LOG(ByVal alltext As String)
        ' Records are separated by "#". Each one is parsed inside its own Try, so a malformed
        ' record becomes a single "Errore" row and parsing goes on with the next.
        Dim alllines() As String = Split(alltext, "#")
        For Each refresh As String In alllines
            Try
                Dim nome As String
                Dim lista() As String
                Dim lista2() As String
                Dim contatore As Integer = 0
                Dim BackColor As String
                Dim lt As String
                Dim lng As String
                Dim datatime As Date
                contatore = 0
                If refresh = "" Then
                    Continue For
                End If
                If refresh = "EndOfFile" Then
                    ' The "EndOfFile" marker ends parsing, so anything after it is ignored.
                    Exit Sub
                End If

                ' The limit of 24 fields keeps every "|" after the 23rd inside lista(23), which is
                ' the whole alarm list.
                lista = Split(refresh, "|", 24)

                ' The "A1=" and "B1=" prefixes are stripped from the first field, and a record
                ' whose first field holds "C1=" is skipped.
                If lista(0).Contains("A1=") Or lista(0).Contains("B1=") Then
                    lista(0) = lista(0).Replace("A1=", "")
                    lista(0) = lista(0).Replace("B1=", "")
                ElseIf lista(contatore).Contains("C1=") Then
                    Continue For
                End If
                ' lista(12) should give three comma-separated values; when it holds no comma,
                ' three translated placeholders are used instead.
                lista2 = Split(lista(12), ",")
                If lista2.Count = 1 Then
                    lista2 = Split(Main.int_trad.Get_String_From_Tag("ST90", "Dato non presente|Dato non presente|Dato non presente"), "|")
                End If
                lt = lista(4).Replace(".", ",")
                lng = lista(5).Replace(".", ",")
                ' A three-character coordinate becomes 0 and is kept as 0.
                If lt.Length = 3 Then
                    lt = 0
                End If
                If lng.Length = 3 Then
                    lng = 0
                End If
                If lt.Contains("N") Or lt.Contains("E") Then
                    ' The coordinate reads as degrees, then minutes with four decimals, then a
                    ' hemisphere letter. For 4530.1234N, the 7 characters before the last two give
                    ' 30,1234 minutes and the rest gives 45 degrees, so 45 + 30.1234/60 =
                    ' 45.502057. N or E keeps the sign and any other letter negates it.
                    lt = CDbl(lt.Substring(lt.Length - 9, 7)) / 60 + CDbl(lt.Substring(0, lt.Length - 9))
                ElseIf lt = "0" Then
                    'nop
                Else
                    lt = -1 * (CDbl(lt.Substring(lt.Length - 9, 7)) / 60 + CDbl(lt.Substring(0, lt.Length - 9)))
                End If
                If lng.Contains("N") Or lng.Contains("E") Then
                    lng = CDbl(lng.Substring(lng.Length - 9, 7)) / 60 + CDbl(lng.Substring(0, lng.Length - 9))
                ElseIf lng = "0" Then
                    'nop
                Else
                    lng = -1 * (CDbl(lng.Substring(lng.Length - 9, 7)) / 60 + CDbl(lng.Substring(0, lng.Length - 9)))
                End If

                ' The value is rounded to 6 decimals and written with a dot, so 9.205760 is stored
                ' as "9.20576".
                lng = Math.Round(CDec(lng), 6).ToString.Replace(",", ".")
                lt = Math.Round(CDec(lt), 6).ToString.Replace(",", ".")

                ' lista(3) holds twelve digits read as three two-digit date parts and three
                ' two-digit time parts. CDate parses the rebuilt text with the current culture.
                datatime = CDate(lista(3).Substring(0, 2) & "/" & lista(3).Substring(2, 2) & "/" & lista(3).Substring(4, 2) & " " & lista(3).Substring(6, 2) & ":" & lista(3).Substring(8, 2) & ":" & lista(3).Substring(10, 2))

                ' Network is "a-b-c", and the grid takes part 1, then part 0, then part 2. The
                ' empty and "RS1" forms are replaced by translated text plus "-00000000", so
                ' network(2) always exists.
                If lista(8) = "0-0" Or lista(8) = "0-0-00000000" Then
                    lista(8) = Main.int_trad.Get_String_From_Tag("ST92", "Non presente-Non presente") & "-00000000"
                ElseIf lista(8) = "RS1" Then
                    lista(8) = Main.int_trad.Get_String_From_Tag("ST72", "Dato non presente-Dato non presente") & "-00000000"
                End If
                Dim network() As String = Split(lista(8), "-")
                Dim indirizzo As Integer = 0

                If lista(13) = "RS6" Then
                    lista(13) = 0
                End If
                Dim gpsreg() As String = Split(lista(6), ",")
                ' The row order sets the cell indexes used elsewhere: 4 and 5 hold the
                ' coordinates, 27 the alarm list and 28 the whole record. The dropdown columns get
                ' the item at the index the record gives.
                DGWALL.Rows.Add(lista(0), lista(1), lista(2), datatime, lt, lng, CBool(gpsreg(1)), DGWALLProfilo.Items.Item(lista(7)), network(1), network(0), network(2), lista(9), lista(10), lista(11), lista2(0), lista2(1), lista2(2), CBool(lista(13)), DGWALLGSMST.Items.Item(lista(14)), DGWALLGPRSSE.Items.Item(lista(15)), lista(16), CBool(lista(17)), CBool(lista(18)), DGWALLSTATOCHARGE.Items.Item(CInt(lista(19))), DGWALLSIM.Items.Item(lista(20)), CBool(lista(21)), DGWALLMODMST.Items.Item(lista(22)), lista(23), refresh)

                Dim alert() As String
                Dim attributo() As String = Split(lista(23), "|")
                Dim massimo As String = 0
                For Each elem In attributo
                    If elem = "" Then
                        Continue For
                    End If
                    alert = Split(elem, ";")
                    ' The highest level in the list is kept: 1 or 2 turns the row yellow, 3 or 4
                    ' red, and anything else, including an empty list, green.
                    If alert(1) > massimo Then
                        massimo = alert(1)
                    End If
                Next

                If massimo = 1 Or massimo = 2 Then
                    DGWALL.Rows.Item(DGWALL.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Yellow
                    ' A new row is hidden when its colour's checkbox is cleared, just as the
                    ' filter handlers would do.
                    If Not CBSoloWarning.Checked Then
                        DGWALL.Rows.Item(DGWALL.Rows.Count - 1).Visible = False
                    End If
                ElseIf massimo = 3 Or massimo = 4 Then
                    DGWALL.Rows.Item(DGWALL.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Red
                    If Not CBSoloAllarmi.Checked Then
                        DGWALL.Rows.Item(DGWALL.Rows.Count - 1).Visible = False
                    End If
                Else
                    DGWALL.Rows.Item(DGWALL.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGreen
                    If Not CBSoloNorm.Checked Then
                        DGWALL.Rows.Item(DGWALL.Rows.Count - 1).Visible = False
                    End If
                End If
            Catch ex As Exception
                DGWALL.Rows.Add(Main.int_trad.Get_String_From_Tag("ST93", "Errore"))
            End Try
        Next
    End Sub

    Private Sub BApriDaFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BApriDaFile.Click
        Try
            If OFD.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            StopLookingforSD = False
            Dim risp As String = ""
            Dim memlog As String = ""
            Dim contatore As Integer = 0
            DGWALL.Rows.Clear()

            Using sr As New IO.StreamReader(OFD.FileName)
                While sr.EndOfStream = False
                    If StopLookingforSD Then
                        Exit While
                    End If
                    ' Each line gets a "#" so MNG_LOG sees one record per line. Lines are only
                    ' collected during the loop and parsed once after it, even when Stop ends it
                    ' early.
                    memlog = memlog & sr.ReadLine() & "#"
                    contatore += 1
                    LSDCampi.Text = contatore
                    Application.DoEvents()
                End While
                MNG_LOG(memlog)

                If StopLookingforSD = False Then
                    MsgBox(Main.int_trad.Get_String_From_Tag("ST87", "Fine file"))
                End If
            End Using

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub GestioneRegistri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Load errors are shown in a message box instead of being passed to AggiornaLog.
            Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
            LoadLang()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
