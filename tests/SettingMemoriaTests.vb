Imports Device

''' <summary>
''' Setting's records, SD, CAN scan, export and memory panels, on a session started from Main.
''' </summary>
Public Class SettingMemoriaTests
    ''' <summary>
    ''' Opens Main, starts the session on unita through AvviaDaMain, opens Setting with the
    ''' BMDTSetting click and hands that window to prova. The Finally disconnects the unit even when
    ''' an assertion inside prova fails. If AvviaDaMain itself throws, the Try has not been entered
    ''' and Scollega is not reached. Both Using blocks dispose their forms when the test ends.
    ''' </summary>
    Private Sub ConSetting(unita As Unita, prova As Action(Of Setting))
        Using principale As Main = MELVARIA.My.MyProject.Forms.Main
            AvviaDaMain(principale, unita)
            Try
                principale.BMDTSetting.PerformClick()
                Using finestra As Setting = MELVARIA.My.MyProject.Forms.Setting
                    prova(finestra)
                End Using
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Each call gives a new random name with the .cnf extension in the temp folder. The file is
    ''' not created here, and the tests in this class leave it in place.
    ''' </summary>
    Private Function FileTemporaneo() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".cnf")
    End Function

    ''' <summary>A page of 256 bytes: 00, 01, ... FF.</summary>
    Private ReadOnly pagina As String = String.Concat(Enumerable.Range(0, 256).Select(Function(i) i.ToString("X2")))

    <Fact>
    Public Sub LaMemoriaLettaSuFileSiRiscriveESiVerifica()
        Dim unita As Unita = NuovaUnita()
        ' Page 3 gets the full 00 to FF pattern, so a single changed byte on it can be found
        ' later.
        unita.Scrivi(0, "06", "3", pagina)
        ' The counters of a 219 unit start at byte 17408, page 68.
        unita.Scrivi(0, "06", "68", "01020304" & pagina.Substring(8))
        ' The dump is read from the unit, compared, and then imported back after the unit has been
        ' changed, in that order, all on one temporary file.
        ConSetting(unita, Sub(finestra)
                              Dim file As String = FileTemporaneo()
                              Assert.True(finestra.LeggiMemoria(file))
                              Dim righe() As String = IO.File.ReadAllLines(file)
                              Assert.Contains("Versione Firmware:MELVARIA 219A 00001234", righe(0))
                              ' The dump holds one W06 line per page, 512 in all.
                              Assert.Equal(512, righe.Count(Function(r) r.StartsWith("W06 ")))
                              Assert.Contains("W06 3 " & pagina, righe)
                              ' The first 8 hex digits of page 68 are the counters' 4 bytes,
                              ' 01020304. They are written as KKKKKKKK instead of their values.
                              Assert.Contains("W06 68 " & New String("K"c, 8), righe.First(Function(r) r.StartsWith("W06 68 ")))
                              ' Verifying right after the read finds no page that differs.
                              Assert.Empty(finestra.VerificaMemoria(file))

                              ' A changed byte is found; the counters running on are not.
                              unita.Scrivi(0, "06", "3", "FF" & pagina.Substring(2))
                              unita.Scrivi(0, "06", "68", "09090909" & pagina.Substring(8))
                              ' Only page 3 is reported. Its first byte went from 00 to FF. Page
                              ' 68 differs only in its K-marked counter bytes (01020304 became
                              ' 09090909), and the comparison does not count those.
                              Assert.Equal({3}, finestra.VerificaMemoria(file))
                              ' The status label names the differing page.
                              Assert.Contains("3", finestra.LabelMemoryStatus.Text)

                              ' Importing the file it wrote itself rejects none of its lines, so
                              ' the count is 0.
                              Assert.Equal(0, finestra.ImportaFile(file, finestra.ProgressBarGestioneMemoria))
                              Assert.Equal(pagina, unita.Leggi(0, "06", "3"))
                              ' Page 68 keeps the unit's current counters 09090909 in the K
                              ' positions, and the rest of the page comes from the file.
                              Assert.Equal("09090909" & pagina.Substring(8), unita.Leggi(0, "06", "68"))
                              ' After the import, the unit matches the dump again.
                              Assert.Empty(finestra.VerificaMemoria(file))
                          End Sub)
    End Sub

    <Fact>
    Public Sub LImportazioneCompletaLeRigheKEContaQuelleRifiutate()
        Dim unita As Unita = NuovaUnita()
        ' Page 7 holds the pattern, so its first two bytes are 00 and 01.
        unita.Scrivi(0, "06", "7", pagina)
        ConSetting(unita, Sub(finestra)
                              Dim file As String = FileTemporaneo()
                              ' The file has five lines: a header, a blank line, a page line whose
                              ' first 4 hex digits are K, a register write with a leading $, and a
                              ' line with the code X99. The page line has 4 + 508 = 512 hex
                              ' digits, which is 256 bytes.
                              IO.File.WriteAllLines(file, {"Versione Software: 1.0", "", "W06 7 KKKK" & New String("A"c, 508), "$W07 600 1", "X99 1"})
                              ' The parameters panel is opened first, and its progress bar PBConf
                              ' is the one passed to the import.
                              finestra.BMDCParametri.PerformClick()
                              Assert.True(finestra.GBMDTParametri.Visible)
                              ' Only one of the five lines is counted as rejected. The page line
                              ' and the $W07 line are both applied, as the asserts below show.
                              Assert.Equal(1, finestra.ImportaFile(file, finestra.PBConf))
                              ' The KKKK positions take the unit's existing bytes 0001, and the
                              ' 508 A's overwrite the rest of page 7.
                              Assert.Equal("0001" & New String("A"c, 508), unita.Leggi(0, "06", "7"))
                              ' The leading $ does not stop the W07 write from reaching register
                              ' 600.
                              Assert.Equal("1", unita.Leggi(0, "07", "600"))
                          End Sub)
    End Sub

    <Fact>
    Public Sub LEsportazioneScriveLeRigheDelleSezioniSpuntate()
        Dim unita As Unita = NuovaUnita()
        ' Addresses are taken by name for firmware 219, so the preset values sit where the export
        ' reads them.
        Dim indirizzi As New FirmwareAddress(219)
        unita.Scrivi(0, "07", CStr(indirizzi.getAddressOf("MDTWKE")), "5")
        unita.Scrivi(0, "04", CStr(indirizzi.getAddressOf("CounterHoursE_Threshold")), "1500")
        unita.Scrivi(0, "0S", "55000", "3331234567")
        unita.Scrivi(0, "0S", CStr(indirizzi.getAddressOf("NomeApn1")), "web.apn")
        unita.Scrivi(0, "0S", CStr(indirizzi.getAddressOf("APNPin")), "1234")
        unita.Scrivi(0, "0S", CStr(indirizzi.getAddressOf("Code")), "C0D1CE")
        unita.Scrivi(0, "07", CStr(indirizzi.getAddressOf("CarbIngAssoc")), "3")
        ' The SPN table's record goes two places after SPN_CAN1. The exported line carries it
        ' followed by a further |.
        unita.Scrivi(0, "0S", CStr(indirizzi.getAddressOf("SPN_CAN1") + 2), "1|0|0|0|1")
        unita.Scrivi(0, "08", "39004", "1")
        unita.Scrivi(0, "06", "512", "4D3C2B1A" & New String("0"c, 504))
        ConSetting(unita, Sub(finestra)
                              Dim file As String = FileTemporaneo()
                              ' With the PIN code section unticked, no APNPin line is exported,
                              ' while the NomeApn1 and Code lines still are.
                              finestra.CBEspCraPan.Checked = False
                              finestra.CBEspPinCode.Checked = False
                              finestra.BMDCParametri.PerformClick()
                              ' A second click while the sections are read starts nothing.
                              finestra.BeginInvoke(New MethodInvoker(Sub() finestra.BGenerafileconf.PerformClick()))
                              ' The export must finish without anything captured by Messaggi.
                              Assert.Empty(Messaggi(Sub() finestra.EsportaParametri(file)))
                              ' The export records its path in filexponame.
                              Assert.Equal(file, filexponame)
                              ' After the export, the parameters panel is still shown and its
                              ' button is enabled again.
                              Assert.True(finestra.GBMDTParametri.Visible And finestra.BMDCParametri.Enabled)
                              Dim righe() As String = IO.File.ReadAllLines(file)
                              ' The first line carries both the firmware string and the bootloader
                              ' version.
                              Assert.Contains("Versione Firmware:MELVARIA 219A 00001234 Versione Bootloader: 1.02", righe(0))
                              Assert.Contains("W07 " & indirizzi.getAddressOf("MDTWKE") & " 5", righe)
                              Assert.Contains("W04 " & indirizzi.getAddressOf("CounterHoursE_Threshold") & " 1500", righe)
                              Assert.Contains("W0S 55000 3331234567", righe)
                              Assert.Contains("L02", righe)
                              ' The work areas' first page keeps the unit's bytes before the areas.
                              Assert.Contains(righe, Function(r) r.StartsWith("W06 273 KKKK"))
                              Assert.Contains("W0S " & indirizzi.getAddressOf("NomeApn1") & " web.apn", righe)
                              Assert.Contains("W0S " & indirizzi.getAddressOf("Code") & " C0D1CE", righe)
                              Assert.DoesNotContain(righe, Function(r) r.StartsWith("W0S " & indirizzi.getAddressOf("APNPin")))
                              ' A panel's registers, an SPN table's record, the users.
                              Assert.Contains("W07 " & indirizzi.getAddressOf("CarbIngAssoc") & " 3", righe)
                              Assert.Contains(righe, Function(r) r.StartsWith("W0S " & (indirizzi.getAddressOf("SPN_CAN1") + 2) & " 1|0|0|0|1|"))
                              Assert.Contains("W08 39004 1", righe)
                              Assert.Contains(righe, Function(r) r.StartsWith("W06 512 4D3C2B1A"))
                              ' A leading "R0R", digits and "$" is removed before the check. So no
                              ' line may begin with R except in that form, and even then what
                              ' follows must not begin with R.
                              Assert.DoesNotContain(righe, Function(r) Text.RegularExpressions.Regex.Replace(r, "^R0R \d+\$", "").StartsWith("R"))
                              ' The crash log's section (page 97) was not ticked.
                              Assert.DoesNotContain(righe, Function(r) r.StartsWith("W06 97 "))
                              ' SaveOnExpFile is False once the export has ended.
                              Assert.False(SaveOnExpFile)
                          End Sub)
    End Sub

    <Fact>
    Public Sub IPayloadSiLeggonoSiGeneranoESiInviano()
        Dim unita As Unita = NuovaUnita()
        ' Area 10 at address 1 holds two log lines joined by #.
        unita.Scrivi(0, "10", "1", "primo|log#secondo|log")
        ConSetting(unita, Sub(finestra)
                              finestra.BReadPayload.PerformClick()
                              Assert.True(finestra.GBPayload.Visible)
                              finestra.BReadLog.PerformClick()
                              ' The read splits on # into one box line each and keeps the | inside
                              ' each line.
                              Assert.Equal({"primo|log", "secondo|log"}, finestra.TBReadPayload.Lines)

                              finestra.BNuovoEvento.PerformClick()
                              ' A new event replaces the box's content with a single line.
                              Assert.Single(finestra.TBReadPayload.Lines)
                              ' A Split limited to 24 pieces returns 24 only if the line has at
                              ' least 23 | separators.
                              Assert.Equal(24, Split(finestra.TBReadPayload.Text, "|", 24).Length)
                              ' Forcing the events empties the box. Address 2 of area 10 reads
                              ' back empty, and the log at address 1 is unchanged.
                              finestra.BForzaEventi.PerformClick()
                              Assert.Equal("", finestra.TBReadPayload.Text)
                              Assert.Equal("", unita.Leggi(0, "10", "2"))
                              Assert.Equal("primo|log#secondo|log", unita.Leggi(0, "10", "1"))
                          End Sub)
    End Sub

    <Fact>
    Public Sub IlPannelloSdMostraLaCartellaEFormatta()
        Dim unita As Unita = NuovaUnita()
        ' CartellaSD points at a new random folder whose content is what the SD panel lists.
        unita.CartellaSD = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        ' One folder and one file, so the listing below expects exactly two rows.
        IO.Directory.CreateDirectory(IO.Path.Combine(unita.CartellaSD, "BACKUP"))
        IO.File.WriteAllText(IO.Path.Combine(unita.CartellaSD, "log.txt"), "riga")
        unita.Scrivi(0, "04", CStr(New FirmwareAddress(219).getAddressOf("SDSpazioResiduo")), "1024")
        ConSetting(unita, Sub(finestra)
                              finestra.BGestioneSD.PerformClick()
                              Assert.True(finestra.GBGestioneSD.Visible)
                              Assert.Equal("1024", finestra.TBSDSpazioResiduo.Text)
                              ' Column 1 of the grid holds the entry names, here the folder and
                              ' then the file.
                              Assert.Equal({"BACKUP", "log.txt"}, finestra.DGWDIRSD.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
                              ' Formatting clears the grid and the folder's content, but the
                              ' folder itself stays.
                              finestra.FormattaSD()
                              Assert.Equal(0, finestra.DGWDIRSD.Rows.Count)
                              Assert.Empty(IO.Directory.GetFileSystemEntries(unita.CartellaSD))
                          End Sub)
    End Sub

    <Fact>
    Public Sub LoStopFermaLaLetturaDiUnFileDellaSD()
        Dim unita As Unita = NuovaUnita()
        unita.CartellaSD = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(unita.CartellaSD)
        ' 600 lines make the read long enough to need several pieces, so the queued Stop can be
        ' handled before the end.
        IO.File.WriteAllLines(IO.Path.Combine(unita.CartellaSD, "lungo.txt"), Enumerable.Range(1, 600).Select(Function(i) "record " & i))
        ConSetting(unita, Sub(finestra)
                              finestra.BGestioneSD.PerformClick()
                              ' Row 0, the only entry, is made current before the double click.
                              finestra.DGWDIRSD.CurrentCell = finestra.DGWDIRSD.Rows(0).Cells(0)
                              ' Stop waits in the queue that the read's loop empties after each piece.
                              finestra.BeginInvoke(New MethodInvoker(Sub() finestra.BStop.PerformClick()))
                              ' DoppioClic on row 0 starts the read, which must end without
                              ' anything captured by Messaggi.
                              Assert.Empty(Messaggi(Sub() DoppioClic(finestra.DGWDIRSD, 0)))
                              Assert.Contains("record 1", finestra.RTBSDCheckD.Lines)
                              Assert.DoesNotContain("record 600", finestra.RTBSDCheckD.Lines)
                          End Sub)
        ' The SD folder is removed after ConSetting has disconnected the unit.
        IO.Directory.Delete(unita.CartellaSD, True)
    End Sub

    <Fact>
    Public Sub LaRegistrazioneCanFinisceConStop()
        Dim unita As Unita = NuovaUnita()
        unita.Modelli(0) = "MELVARIACAN"
        ' Area 62 with an empty address returns two frames joined by |. Each frame has fields
        ' split by ;, with the identifier first.
        unita.Scrivi(0, "62", "", "18FEF100;8;FF00FF00FF00FF00;1|0CF00400;8;0011223344556677;2")
        ConSetting(unita, Sub(finestra)
                              finestra.BCanScan.PerformClick()
                              Assert.True(finestra.GBCanScan.Visible)
                              ' Stop waits in the queue that the recording's loop empties.
                              finestra.BeginInvoke(New MethodInvoker(Sub() finestra.BStopRecord.PerformClick()))
                              ' The click runs the recording loop and returns only after the
                              ' queued BStopRecord has been handled. The Start button is enabled
                              ' again afterwards.
                              finestra.BStartRecord.PerformClick()
                              Assert.True(finestra.BStartRecord.Enabled)
                              ' There is one grid row per frame.
                              Assert.Equal(2, finestra.DGWCanScan.Rows.Count)
                              ' The second frame's four fields fill the first cells, followed by a
                              ' fifth cell holding 1.
                              Assert.Equal({"0CF00400", "8", "0011223344556677", "2", "1"}, finestra.DGWCanScan.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
                              ' FileCanScan names the file the recording wrote, one line per
                              ' frame.
                              Dim righe() As String = IO.File.ReadAllLines(finestra.FileCanScan)
                              Assert.Equal(2, righe.Length)
                              ' Each line ends with its frame's own fields. What comes before the
                              ' first ; is not checked.
                              Assert.EndsWith(";18FEF100;8;FF00FF00FF00FF00;1", righe(0))
                          End Sub)
    End Sub
End Class
