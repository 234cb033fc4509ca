Imports Device

Public Class RegistriTests
    ''' <summary>
    ''' A record of the unit's log: user mario at 45°30.1234'N 9°12.3456'E on 05/03/24 15:30:00,
    ''' then the "code;level;value" list given.
    ''' </summary>
    Private Shared Function Registro(attributi As String) As String
        ' Field 3, 050324153000, is the time as ddMMyyHHmmss, the same layout Stato writes from
        ' the clock. Latitude 4530.1234,N and longitude 00912.3456,E are degrees followed by
        ' minutes. The SPN list goes last, where Stato places it.
        Return "A1=mario|1234|pwd|050324153000|4530.1234,N|00912.3456,E|1,1|2|AB12-Mario-CD34|25|3|10.0.0.5|222,10,20|1|1|1|90|1|1|2|2|0|1|" & attributi
    End Function

    ''' <summary>
    ''' Runs prova under an Italian culture (day/month/year dates, decimal comma), which the
    ''' register window's dates and coordinates are written for, with Main's translations loaded.
    ''' </summary>
    Private Shared Sub InItaliano(prova As Action(Of Main))
        ' The culture is saved so the Finally can restore it. CurrentCulture belongs to the
        ' thread, so later tests on this thread would otherwise keep it-IT.
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Try
            Using principale As Main = MELVARIA.My.MyProject.Forms.Main
                principale.int_trad = New GR_muidbinterface.Interfaccia_dbTraduzioni
                prova(principale)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    ''' <summary>The register window, shown with the records given decoded into its grid.</summary>
    Private Shared Sub ConRegistri(righe As String(), prova As Action(Of GestioneRegistri))
        InItaliano(Sub(principale)
                       Using registri As GestioneRegistri = MELVARIA.My.MyProject.Forms.GestioneRegistri
                           registri.Show()
                           ' MNG_LOG takes all records as one string with each record ended by
                           ' "#", the same form "Apri da file" builds from a file's lines.
                           registri.MNG_LOG(String.Join("#", righe) & "#")
                           prova(registri)
                       End Using
                   End Sub)
    End Sub

    ''' <summary>
    ''' Values of column c from every row in row order, hidden rows included, so filters do not
    ''' change what is compared.
    ''' </summary>
    Private Shared Function Colonna(griglia As DataGridView, c As Integer) As Object()
        Return griglia.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(c).Value).ToArray()
    End Function

    <Fact>
    Public Sub MainApreIRegistriCheLeggonoUnGiornoDallaSD()
        Dim unita As Unita = NuovaUnita()
        unita.CartellaSD = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim backup As String = IO.Path.Combine(unita.CartellaSD, "BACKUP")
        IO.Directory.CreateDirectory(backup)
        IO.File.WriteAllLines(IO.Path.Combine(backup, "20240305_0800.txt"), {Registro("MM01;0;12"), Registro("CO05;3;40")})
        IO.File.WriteAllLines(IO.Path.Combine(backup, "20240306_0800.txt"), {Registro("MM02;0;1")})
        InItaliano(Sub(principale)
                       AvviaDaMain(principale, unita)
                       Try
                           principale.BGestioneRegistri.PerformClick()
                           Using registri As GestioneRegistri = MELVARIA.My.MyProject.Forms.GestioneRegistri
                               Assert.True(registri.Visible)
                               ' Picking the day in the calendar and pressing read asks the unit
                               ' for that day's files; the 6 March file must not appear.
                               registri.MCLOG.SetDate(New Date(2024, 3, 5))
                               registri.BLeggiLOGReg.PerformClick()
                               Assert.Equal({"20240305_0800.txt"}, registri.LBAFSD.Items.Cast(Of String)())

                               ' Stop, taken while the file comes, spares the end-of-file message.
                               registri.LBAFSD.SelectedIndex = 0
                               ' BeginInvoke queues the Stop click so it only runs when the UI
                               ' thread pumps messages during the transfer that the double-click
                               ' below starts.
                               registri.BeginInvoke(Sub() registri.BStop.PerformClick())
                               ' OnMouseDoubleClick is protected, so it is raised through
                               ' reflection. Messaggi answers and collects any message box, and
                               ' none is expected.
                               Assert.Empty(Messaggi(Sub() GetType(ListBox).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                   Invoke(registri.LBAFSD, New Object() {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})))
                               ' Both records of the file become rows. Their colours follow the
                               ' level in each SPN list: LightGreen for "MM01;0;12", Red for
                               ' "CO05;3;40".
                               Assert.Equal({"mario", "mario"}, Colonna(registri.DGWALL, 0))
                               ' Read day first under it-IT, 050324153000 gives 5 March 2024,
                               ' 15:30:00.
                               Assert.Equal(New Date(2024, 3, 5, 15, 30, 0), registri.DGWALL.Rows(0).Cells(3).Value)
                               ' Each coordinate is degrees plus minutes divided by 60: 45 +
                               ' 30.1234/60 = 45.502057 and 9 + 12.3456/60 = 9.20576.
                               Assert.Equal({"45.502057", "9.20576"}, {registri.DGWALL.Rows(0).Cells(4).Value, registri.DGWALL.Rows(0).Cells(5).Value})
                               Assert.Equal({Drawing.Color.LightGreen, Drawing.Color.Red}, registri.DGWALL.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.DefaultCellStyle.BackColor))
                           End Using
                       Finally
                           Scollega(unita)
                           IO.Directory.Delete(unita.CartellaSD, True)
                       End Try
                   End Sub)
    End Sub

    <Fact>
    Public Sub LaRigaSceltaMostraISuoiSPNPerSorgente()
        ' The values are expected as "12(n/d)" with no Conf\anpan.txt present. The folder is
        ' created first because File.Delete throws when the folder is missing, though not when
        ' only the file is.
        IO.Directory.CreateDirectory(IO.Path.Combine(Application.StartupPath, "Conf"))
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Conf", "anpan.txt"))
        ConRegistri({Registro("MM01;0;12|CO05;3;40|RS02;1;7")},
                    Sub(registri)
                        ' Making a cell of row 0 current selects that record. Its SPN list is then
                        ' split by source: MM into DGWMDT, CO into DGWCAN, RS into DGWRS232.
                        ' Levels 0, 3 and 1 show as "Non in allarme", "Allarme" and "Warning".
                        registri.DGWALL.CurrentCell = registri.DGWALL.Rows(0).Cells(3)
                        Assert.Equal({"MM01", "MM01", "12(n/d)", "Non in allarme"}, registri.DGWMDT.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))
                        Assert.Equal({"CO05", "CO05", "40(n/d)", "Allarme"}, registri.DGWCAN.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))
                        Assert.Equal({"RS02", "RS02", "7(n/d)", "Warning"}, registri.DGWRS232.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value))
                    End Sub)
    End Sub

    ''' <summary>
    ''' The lines of a file from disk ("Apri da file" joins them with "#"): a "B1=" prefix is
    ''' dropped, "C1=" lines skipped, south and west are negative, "0-0" stands for no user, "RS1"
    ''' for no data, and a line that does not decode becomes an error row. Cancelling the next
    ''' "Apri da file" leaves the rows as they are.
    ''' </summary>
    <Fact>
    Public Sub UnFileDaDiscoSiDecodificaRigaPerRiga()
        ' A normal record is altered to have a "B1=" prefix, a south latitude, a west longitude
        ' and the "0-0" badge.
        Dim sud As String = Registro("").Replace("A1=", "B1=").Replace("4530.1234,N", "3352.2000,S").Replace("00912.3456,E", "15112.6000,W").Replace("AB12-Mario-CD34", "0-0")
        ' Four lines are expected to give three rows: the "C1=" line is skipped, and the short
        ' "A1=rotta|1|2" becomes the "Errore" row.
        ConRegistri({sud, "C1=ignota|1", Registro("").Replace("AB12-Mario-CD34", "RS1"), "A1=rotta|1|2"},
                    Sub(registri)
                        Assert.Equal({"mario", "mario", "Errore"}, Colonna(registri.DGWALL, 0))
                        Dim riga As DataGridViewRow = registri.DGWALL.Rows(0)
                        ' The coordinates are negated for south and west: 33 + 52.2/60 = 33.87 and
                        ' 151 + 12.6/60 = 151.21.
                        Assert.Equal({"-33.87", "-151.21"}, {riga.Cells(4).Value, riga.Cells(5).Value})
                        ' With "0-0" the row shows "Non presente" in columns 9 and 8 and
                        ' "00000000" in column 10. "RS1" in row 1 shows "Dato non presente"
                        ' instead.
                        Assert.Equal({"Non presente", "Non presente", "00000000"}, {riga.Cells(9).Value, riga.Cells(8).Value, riga.Cells(10).Value})
                        riga = registri.DGWALL.Rows(1)
                        Assert.Equal({"Dato non presente", "Dato non presente", "00000000"}, {riga.Cells(9).Value, riga.Cells(8).Value, riga.Cells(10).Value})

                        ' The dialog's file name is preset to a file holding a record, so the grid
                        ' would change if the cancel were not honoured. The timer presses Cancel
                        ' on Mono's "DialogForm", and Messaggi answers any message box.
                        registri.OFD.FileName = IO.Path.GetTempFileName()
                        IO.File.WriteAllLines(registri.OFD.FileName, {Registro("MM01;0;1")})
                        Using orologio As New Timer With {.Interval = 50}
                            AddHandler orologio.Tick, Sub()
                                                          For Each dialogo As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "DialogForm" And f.Visible).ToList()
                                                              dialogo.CancelButton.PerformClick()
                                                          Next
                                                      End Sub
                            orologio.Start()
                            Messaggi(Sub() registri.BApriDaFile.PerformClick())
                        End Using
                        IO.File.Delete(registri.OFD.FileName)
                        ' The rows must be exactly those from before the cancelled open.
                        Assert.Equal({"mario", "mario", "Errore"}, Colonna(registri.DGWALL, 0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub IFiltriNascondonoLeRigheDelLoroLivello()
        ' Three MM01 records at levels 0, 2 and 4. With CBSoloWarning unticked only the level-2
        ' row is hidden; with only it ticked, only that row shows.
        ConRegistri({Registro("MM01;0;1"), Registro("MM01;2;1"), Registro("MM01;4;1")},
                    Sub(registri)
                        registri.CBSoloWarning.Checked = False
                        Assert.Equal({True, False, True}, registri.DGWALL.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Visible))
                        registri.CBSoloWarning.Checked = True
                        registri.CBSoloAllarmi.Checked = False
                        registri.CBSoloNorm.Checked = False
                        Assert.Equal({False, True, False}, registri.DGWALL.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Visible))
                    End Sub)
    End Sub

    <Fact>
    Public Sub LEsportazioneHaGliSPNDiOgniRiga()
        ' Export writes Esp*.txt files to Esportazioni under the startup path. The newest one,
        ' written no earlier than a second before the click, is taken as this test's file, and
        ' each record's SPN list is expected as one line.
        Dim cartella As String = IO.Path.Combine(Application.StartupPath, "Esportazioni")
        ConRegistri({Registro("MM01;0;12|CO05;3;40"), Registro("RS02;1;7")},
                    Sub(registri)
                        Dim prima As DateTime = Now.AddSeconds(-1)
                        registri.Besporta.PerformClick()
                        Dim file As IO.FileInfo = New IO.DirectoryInfo(cartella).GetFiles("Esp*.txt").OrderBy(Function(f) f.LastWriteTime).Last()
                        Assert.True(file.LastWriteTime >= prima)
                        Assert.Equal({"MM01;0;12|CO05;3;40", "RS02;1;7"}, IO.File.ReadAllLines(file.FullName))
                        file.Delete()
                    End Sub)
    End Sub

    <Fact>
    Public Sub LaMappaElencaUnaVocePerAreaDiLavoro()
        Dim unita As Unita = NuovaUnita()
        ' Collega opens only the program's socket, without Main's Start; that is all the Locator's
        ' ADL load is given here.
        Collega(unita)
        Try
            InItaliano(Sub(principale)
                           Using mappa As Locator = MELVARIA.My.MyProject.Forms.Locator
                               mappa.Show()
                               mappa.ButtonLoadADL.PerformClick()
                               ' One entry per ADL type is expected, ADL_COUNT of them, in the
                               ' order getADLTypes gives, with the window enabled after the load.
                               Assert.Equal(ADL.ADL_COUNT, mappa.CheckedListBoxADL2Show.Items.Count)
                               Assert.Equal(getADLTypes(), mappa.CheckedListBoxADL2Show.Items.Cast(Of String)())
                               Assert.True(mappa.Enabled)
                           End Using
                       End Sub)
        Finally
            Scollega(unita)
        End Try
    End Sub

    <Fact>
    Public Sub LocalizzaApreLaPaginaDellaMappa()
        Dim unita As Unita = NuovaUnita()
        InItaliano(Sub(principale)
                       AvviaDaMain(principale, unita)
                       Try
                           ' BLocalizza is expected to show the Locator, with the map page
                           ' TLL\msdps.html present under the base directory.
                           principale.BLocalizza.PerformClick()
                           Using mappa As Locator = MELVARIA.My.MyProject.Forms.Locator
                               Assert.True(mappa.Visible)
                               Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TLL", "msdps.html")))
                           End Using
                       Finally
                           Scollega(unita)
                       End Try
                   End Sub)
    End Sub
End Class
