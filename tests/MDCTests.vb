Imports Device

Public Class MDCTests
    ''' <summary>Starts the program on unita over TCP, as a user does, and opens SettingMDC from Main's button.</summary>
    Private Function Apri(unita As Unita) As SettingMDC
        Dim finestra As Main = MELVARIA.My.MyProject.Forms.Main
        AvviaDaMain(finestra, unita)
        finestra.BSettingMDC.PerformClick()
        Return MELVARIA.My.MyProject.Forms.SettingMDC
    End Function

    Private Sub Chiudi(unita As Unita)
        ' Disposing both default forms lets the next test get new instances of SettingMDC and
        ' Main.
        MELVARIA.My.MyProject.Forms.SettingMDC.Dispose()
        MELVARIA.My.MyProject.Forms.Main.Dispose()
        Scollega(unita)
    End Sub

    <Fact>
    Public Sub IlBottoneDiMainApreLaFinestraEIlPannelloParametri()
        Dim unita As Unita = NuovaUnita()
        Try
            Dim mdc As SettingMDC = Apri(unita)
            Assert.True(mdc.Visible)
            ' Through the relay, node 2 answers R00 as MDC with the stub's single Versione, 219A.
            Assert.Contains("MDC 219A", mdc.Text)
            Assert.Equal(219, VERSIONECONNESSAMDC)
            mdc.BMDCParametri.PerformClick()
            Assert.True(mdc.GBMDCParametri.Visible)
            Assert.False(mdc.GBMDCContatori.Visible)
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub CollegatoAlMDCIContatoriSiLegganoSenzaRelay()
        Dim unita As Unita = NuovaUnita()
        ' The unit itself answers R00 as MDC, so the program works with node 0 only (ONLYMDC) and
        ' reads the counters without the R0R prefix.
        unita.Modelli(0) = "MDC"
        unita.Scrivi(0, "04", "4", "12345")
        unita.Scrivi(0, "04", "28", "77")
        Try
            Dim mdc As SettingMDC = Apri(unita)
            Assert.True(MELVARIA.My.MyProject.Forms.Main.ONLYMDC)
            mdc.BMDCContatori.PerformClick()
            ' 12345 at address 4 is split into its last three digits, 345, and the rest, 12;
            ' address 28 gives the hours box.
            Assert.Equal("345", mdc.TBMDCTKGiri.Text)
            Assert.Equal("12", mdc.TBMDCTMGiri.Text)
            Assert.Equal("77", mdc.TBMDCTOre.Text)
            Assert.True(MELVARIA.My.MyProject.Forms.Main.ModalitaMDC)
            ' MgiriT lands at address 8 of node 0, the node the counters were read from.
            MgiriT = 3
            MDCWContatori()
            Assert.Equal("3", unita.Leggi(0, "04", "8"))
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub IContatoriSiLegganoESiScrivanoTramiteIlRelay()
        Dim unita As Unita = NuovaUnita()
        ' 2500 at node 2's address 16 shows as 500 and 2, split the same way.
        unita.Scrivi(2, "04", "16", "2500")
        Try
            Dim mdc As SettingMDC = Apri(unita)
            mdc.BMDCContatori.PerformClick()
            Assert.Equal("500", mdc.TBMDCFKgiri.Text)
            Assert.Equal("2", mdc.TBMDCFMgiri.Text)
            ' KgiriT goes to address 4 and OreT to address 28, both on node 2 only; node 0 keeps
            ' its default.
            KgiriT = 7001
            OreT = 5
            MDCWContatori()
            Assert.Equal("7001", unita.Leggi(2, "04", "4"))
            Assert.Equal("5", unita.Leggi(2, "04", "28"))
            Assert.Equal("0", unita.Leggi(0, "04", "4"))
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub GiriNonNumericiVannoNelLogELascianoIlRestoNonLetto()
        Dim unita As Unita = NuovaUnita()
        ' A non-numeric first value stops the read. GiriT keeps "abc", KgiriT keeps the -1 set
        ' beforehand though address 4 holds 9, the bar stays at 1, and the quoted value goes to
        ' MELVARIA.log in the start-up folder.
        unita.Scrivi(2, "05", "0", "abc")
        unita.Scrivi(2, "04", "4", "9")
        Try
            Dim mdc As SettingMDC = Apri(unita)
            KgiriT = -1
            MDCRContatori()
            Assert.Equal("abc", GiriT)
            Assert.Equal(-1, KgiriT)
            Assert.Equal(1, mdc.PB.Value)
            Assert.Contains("""abc""", IO.File.ReadAllText(System.Windows.Forms.Application.StartupPath & "\MELVARIA.log"))
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub LIOSiScriveESiRilegge()
        Dim unita As Unita = NuovaUnita()
        Try
            Dim mdc As SettingMDC = Apri(unita)
            StartGiriMotore = 800
            SorgenteGiri = 2
            DivI7 = 4
            StartContatoriFiscali = 13
            MDCWRIO()
            ' StartContatoriFiscali 13 is stored at area 08, address 60 of node 2.
            Assert.Equal("13", unita.Leggi(2, "08", "60"))
            ' Zeroing the globals first means the values shown after BMDCIO can only come back
            ' from the stub; 13 is expected to show as index 3 with the positive/negative box
            ' unchecked.
            StartGiriMotore = 0
            StartContatoriFiscali = 0
            mdc.BMDCIO.PerformClick()
            Assert.Equal("800", mdc.TBMDCAvvioMotore.Text)
            Assert.Equal(2, mdc.CBMDCSorgenteGiri.SelectedIndex)
            Assert.Equal("4", mdc.TBMDCDiv7.Text)
            Assert.Equal(3, mdc.CBMDCAvvioContatoriF.SelectedIndex)
            Assert.False(mdc.CBMDCContatoriPosNeg.Checked)
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub IGainSiScrivonoESiRileggono()
        Dim unita As Unita = NuovaUnita()
        Try
            Dim mdc As SettingMDC = Apri(unita)
            ' Gain 8 sits at address 40 and gain 1 at address 12, 28 apart, which fits one gain
            ' every 4 addresses.
            unita.Scrivi(2, "09", "40", "3.25")
            mdc.BGain.PerformClick()
            ' The boxes use the current culture's decimal separator, while the stub holds "3.25"
            ' and expects "2.5" to be written.
            Assert.Equal((3.25).ToString(), mdc.TBG8.Text)
            mdc.TBG1.Text = (2.5).ToString()
            mdc.BScriviGain.PerformClick()
            Assert.Equal("2.5", unita.Leggi(2, "09", "12"))
            Assert.Equal("3.25", unita.Leggi(2, "09", "40"))
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub IlGeneratoreCanSiLeggeESiScrive()
        Dim unita As Unita = NuovaUnita()
        ' 4294967295 is expected to show as 1FFFFFFF, and writing the grid stores it back as
        ' CStr(&H1FFFFFFF), 536870911; row 1's identifier goes to address 2050.
        unita.Scrivi(2, "08", "2000", "4294967295")
        unita.Scrivi(2, "07", "2004", "3")
        Try
            Dim mdc As SettingMDC = Apri(unita)
            mdc.ButtonMDCCANMsgGen.PerformClick()
            Assert.Equal("1FFFFFFF", mdc.DataGridViewCanGen.Rows(0).Cells(1).Value)
            Assert.Equal("CM04", mdc.DataGridViewCanGen.Rows(0).Cells(0).Value)
            mdc.DataGridViewCanGen.Rows(1).Cells(1).Value = "18FEF100"
            mdc.ButtonWriteCanGen.PerformClick()
            ' The hex text typed into the grid is stored as its decimal value.
            Assert.Equal(CStr(&H18FEF100), unita.Leggi(2, "08", "2050"))
            Assert.Equal(CStr(&H1FFFFFFF), unita.Leggi(2, "08", "2000"))
            Assert.Equal("3", unita.Leggi(2, "07", "2004"))
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub LOrologioDelMDCSiLegge()
        Dim unita As Unita = NuovaUnita()
        ' The date is packed as year×65536 + month×256 + day, so 2024, 3, 5 gives 132645637. The
        ' time is packed as hour×65536 + minute×256 + second, so 13:05:09 gives 853257. Seconds
        ' are not compared.
        unita.ImpostaOrologio(2, (2024 * 65536 + 3 * 256 + 5) & "|" & (13 * 65536 + 5 * 256 + 9) & "|2|65")
        ' A 1 at area 07, address 64 is expected to show as the CBRTCMDT box checked.
        unita.Scrivi(2, "07", "64", "1")
        Try
            Dim mdc As SettingMDC = Apri(unita)
            mdc.BMDCSetupRTC.PerformClick()
            Assert.Equal("05/03/2024", mdc.TBRTCData.Text)
            Assert.StartsWith("13:05:", mdc.TBRTCOra.Text)
            Assert.True(mdc.CBRTCMDT.Checked)
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub LOrologioSiSincronizzaConIlPcESiImposta()
        Dim unita As Unita = NuovaUnita()
        unita.ImpostaOrologio(2, (2020 * 65536 + 1 * 256 + 1) & "|0|3|1")
        Try
            Apri(unita)
            ' Writing with False and reading back must give today's date in place of the 2020 date
            ' set before, so the clock is set from the PC.
            MDCWRTC(False)
            MDCRRTC()
            Assert.Equal(Today.ToString("dd'/'MM'/'yyyy"), MDCRTCData)
            MDCRTCOraDaMELVARIA = 1
            ' With MDCRTCOraDaMELVARIA set to 1, the write with True stores 1 at area 07, address
            ' 64.
            MDCWRTC(True)
            Assert.Equal("1", unita.Leggi(2, "07", "64"))
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub LaScalaturaAISiLeggeESiSalva()
        Dim unita As Unita = NuovaUnita()
        unita.Scrivi(2, "09", "4000", "5")
        unita.Scrivi(2, "09", "4008", "1000")
        Try
            Dim mdc As SettingMDC = Apri(unita)
            ' 5 at address 4000 and 1000 at 4008 show as Doubles in row 0, columns 1 and 3; row 7,
            ' column 4 is saved at 4152. All three addresses fit 4000 + 20 × row + 4 × (column −
            ' 1).
            mdc.ButtonScalingAI.PerformClick()
            Assert.Equal(5.0, mdc.DGWSetupAIMDC.Rows(0).Cells(1).Value)
            Assert.Equal(1000.0, mdc.DGWSetupAIMDC.Rows(0).Cells(3).Value)
            mdc.DGWSetupAIMDC.Rows(7).Cells(4).Value = 20
            mdc.ButtonSaveAIMDC.PerformClick()
            Assert.Equal("20", unita.Leggi(2, "09", "4152"))
        Finally
            Chiudi(unita)
        End Try
    End Sub

    <Fact>
    Public Sub LEsportazioneMetteNelFileLeScrittureDeiValoriLetti()
        Dim unita As Unita = NuovaUnita()
        unita.Scrivi(2, "04", "4", "12345")
        Dim file As String = IO.Path.GetTempFileName()
        Try
            Apri(unita)
            filexponame = file
            ' The counters are read before export is turned on, so the write carries the 12345
            ' taken from node 2.
            MDCRContatori()
            SaveOnExpFile = True
            MDCWContatori()
            SaveOnExpFile = False
            Dim righe() As String = IO.File.ReadAllLines(file)
            ' The file gets the relayed write of address 4 first and the relayed L02 last; in the
            ' stub, L02 saves the memory to its file.
            Assert.Equal("R0R 2$W04 4 12345", righe(0))
            Assert.Equal("R0R 2$L02", righe(righe.Length - 1))
        Finally
            SaveOnExpFile = False
            IO.File.Delete(file)
            Chiudi(unita)
        End Try
    End Sub
End Class
