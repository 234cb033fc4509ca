Imports Device
Imports MELVARIA.Tests.SettingTests

''' <summary>
''' Setting's APN, HTTP, FTP, WiFi and clock panels against the unit stand-in.
''' </summary>
Public Class SettingConnessioniTests
    ''' <summary>The packed "date|time" that R30 begins with.</summary>
    Private Function Orologio(quando As Date) As String
        ' Each part gets its own byte above a 65536 unit for year or hour. Example: 5 March 2024
        ' 13:05:09 packs to 132645637|853257 (2024·65536 + 3·256 + 5 and 13·65536 + 5·256 + 9).
        Return (quando.Year * 65536 + quando.Month * 256 + quando.Day) & "|" & (quando.Hour * 65536 + quando.Minute * 256 + quando.Second)
    End Function

    <Fact>
    Public Sub LApnSiLeggeESiScrive()
        Dim unita As Unita = NuovaUnita()
        ' Values are placed on the unit before Setting opens, so the assertions below check that
        ' the APN panel reads them in.
        Imposta(unita, "07", "APNPinAutomatico", "1")
        Imposta(unita, "0S", "APNPin", "0123")
        Imposta(unita, "07", "APNDefault", "1")
        Imposta(unita, "07", "NetworkType", "2")
        Imposta(unita, "0S", "NomeApn2", "ibox.tim.it")
        ConSetting(unita, Sub(finestra)
                                           finestra.BMDTConnAPN.PerformClick()
                                           Assert.True(finestra.GBMDTApn.Visible)
                                           Assert.True(finestra.CBAPNPinAutomatico.Checked)
                                           Assert.Equal("0123", finestra.TBAPNPin.Text)
                                           Assert.Equal(1, finestra.CBAPNDefault.SelectedIndex)
                                           Assert.Equal(2, finestra.ComboBoxNetworkType.SelectedIndex)
                                           Assert.Equal("ibox.tim.it", finestra.TBNomeApn2.Text)

                                           finestra.TBUserID3.Text = "flotta"
                                           finestra.CheckBoxEnableUSIM.Checked = True
                                           finestra.ComboBoxLTEType.SelectedIndex = 3
                                           ' Writing sends the whole panel. NomeApn2 and APNPin,
                                           ' which were never touched, come back unchanged, and
                                           ' the panel stays open with the edited text.
                                           finestra.BAPNScrivi.PerformClick()
                                           Assert.Equal("flotta", Letto(unita, "0S", "UserApn3"))
                                           Assert.Equal("1", Letto(unita, "07", "USIM"))
                                           Assert.Equal("3", Letto(unita, "07", "LTEType"))
                                           Assert.Equal("ibox.tim.it", Letto(unita, "0S", "NomeApn2"))
                                           Assert.Equal("0123", Letto(unita, "0S", "APNPin"))
                                           Assert.True(finestra.GBMDTApn.Visible)
                                           Assert.Equal("flotta", finestra.TBUserID3.Text)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub LaConnessioneHttpSiScriveESiSalva()
        Dim unita As Unita = NuovaUnita()
        ' A temporary memory file is attached so the save can be checked on disk. The Finally
        ' deletes it even when an assertion fails.
        unita.FileMemoria = IO.Path.GetTempFileName()
        Imposta(unita, "0S", "Code", "MV01")
        Try
            ConSetting(unita, Sub(finestra)
                                               finestra.BMDTConn.PerformClick()
                                               finestra.TBMDTHost.Text = "dati.flotta.it"
                                               finestra.TBMDTPort.Text = "8443"
                                               finestra.CBHTTPS.Checked = True
                                               finestra.CBModInvio.SelectedIndex = 3
                                               finestra.TextBoxHTTPTrafficBlockSoglia_309C.Text = "4096"
                                               finestra.BMDTSalvaConn.PerformClick()
                                               Assert.Equal("dati.flotta.it", Letto(unita, "0S", "Host"))
                                               ' Host, port, HTTPS flag, sending mode and traffic
                                               ' threshold go to four different pages ("0S", "08",
                                               ' "07", "04").
                                               Assert.Equal("8443", Letto(unita, "08", "Port"))
                                               Assert.Equal("1", Letto(unita, "07", "HTTPS"))
                                               Assert.Equal("3", Letto(unita, "07", "MOD_INVIO"))
                                               Assert.Equal("4096", Letto(unita, "04", "TRAFFIC_CONTROL_VALUE"))
                                               Assert.Equal("MV01", Letto(unita, "0S", "Code"))
                                               ' Saving the connection also writes the unit's
                                               ' memory file, so the new host must appear in its
                                               ' text.
                                               Assert.Contains("dati.flotta.it", IO.File.ReadAllText(unita.FileMemoria))
                                               Assert.True(finestra.GBMDTConnessione.Visible)
                                               Assert.Equal("MV01", finestra.TBMDTCode.Text)
                                           End Sub)
        Finally
            IO.File.Delete(unita.FileMemoria)
        End Try
    End Sub

    <Fact>
    Public Sub LFtpSiLeggeESiScrive()
        Dim unita As Unita = NuovaUnita()
        Imposta(unita, "0S", "ServerFTP", "ftp.flotta.it")
        Imposta(unita, "08", "PortaFTP", "21")
        Imposta(unita, "0S", "DirLogFTP", "/log")
        ConSetting(unita, Sub(finestra)
                                           finestra.BMDTConnFTP.PerformClick()
                                           Assert.True(finestra.GBMDTConnFTP.Visible)
                                           Assert.Equal("ftp.flotta.it", finestra.TBMDTServerFTP.Text)
                                           Assert.Equal("21", finestra.TBMDTPortaFTP.Text)
                                           Assert.Equal("/log", finestra.TBMDTFileLogFTP.Text)

                                           finestra.TBMDTUsername.Text = "mezzo7"
                                           finestra.TBMDTDirectoryFirmwareFTP.Text = "/firmware"
                                           ' A cleared box is written as an empty string:
                                           ' DirLogFTP loses "/log" instead of keeping it.
                                           finestra.TBMDTFileLogFTP.Text = ""
                                           finestra.BMDTScriviFTP.PerformClick()
                                           Assert.Equal("mezzo7", Letto(unita, "0S", "UserFTP"))
                                           Assert.Equal("/firmware", Letto(unita, "0S", "DirFirmwareFTP"))
                                           Assert.Equal("ftp.flotta.it", Letto(unita, "0S", "ServerFTP"))
                                           Assert.Equal("", Letto(unita, "0S", "DirLogFTP"))
                                           Assert.Equal("mezzo7", finestra.TBMDTUsername.Text)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub IlWifiLeggeScriveLeRetiEElencaQuelleTrovate()
        Dim unita As Unita = NuovaUnita()
        Imposta(unita, "0S", "WifiSearchString", "FLOTTA")
        Imposta(unita, "07", "WifiAssociazioneRete", "1")
        ' Saved networks are separated by '|' and each has nine '~' fields. Grid column i shows
        ' field i, with field 2 as a 1/0 flag and field 6 as a security code shown by name (4 is
        ' "WPA2").
        Imposta(unita, "0S", "WifiReti", "AA:BB:CC:DD:EE:FF~Officina~1~~~~4~segreta~")
        ' Found networks have four '~' fields: MAC, name, security code and signal. Here code 0 is
        ' shown as "OPEN" and code 4 as "WPA2".
        Imposta(unita, "0S", "WifiRetiTrovate", "11:22:33:44:55:66~Ospiti~0~-70|AA:BB:CC:DD:EE:FF~Officina~4~-55")
        ConSetting(unita, Sub(finestra)
                                           finestra.BConnWifi.PerformClick()
                                           Assert.True(finestra.GBConnWifi.Visible)
                                           Assert.Equal("FLOTTA", finestra.TBWifiSearchString.Text)
                                           Assert.Equal(1, finestra.CBWifiAssociazioneRete.SelectedIndex)
                                           Dim reti As DataGridView = finestra.DGWRetiTotali
                                           Assert.Equal({"AA:BB:CC:DD:EE:FF", "Officina", True, "", "WPA2", "segreta"}, {reti.Rows(0).Cells(0).Value, reti.Rows(0).Cells(1).Value, reti.Rows(0).Cells(2).Value, reti.Rows(0).Cells(3).Value, reti.Rows(0).Cells(6).Value, reti.Rows(0).Cells(7).Value})

                                           ' The added row gives its security as "OPEN". It is
                                           ' written back as code 0 and appended after the
                                           ' existing network with '|'.
                                           reti.Rows.Add("11:22:33:44:55:66", "Ospiti", False, "192.168.1.20", "255.255.255.0", "192.168.1.1", "OPEN", "", "192.168.1.255")
                                           finestra.TBWifiPort.Text = "2000"
                                           finestra.BConnWifiScrivi.PerformClick()
                                           Assert.Equal("AA:BB:CC:DD:EE:FF~Officina~1~~~~4~segreta~|11:22:33:44:55:66~Ospiti~0~192.168.1.20~255.255.255.0~192.168.1.1~0~~192.168.1.255", Letto(unita, "0S", "WifiReti"))
                                           Assert.Equal("2000", Letto(unita, "0S", "WifiPort"))
                                           ' The count of 3 includes the grid's new-row
                                           ' placeholder, so the write left both networks in
                                           ' place.
                                           Assert.Equal(3, reti.Rows.Count)

                                           ' Scan lists the networks found, taken from
                                           ' WifiRetiTrovate, in stored order.
                                           finestra.BScanWifi.PerformClick()
                                           Dim trovate As DataGridView = finestra.DGWReti
                                           Assert.Equal(2, trovate.Rows.Count)
                                           Assert.Equal({"Ospiti", "OPEN", "-70"}, {trovate.Rows(0).Cells(1).Value, trovate.Rows(0).Cells(2).Value, trovate.Rows(0).Cells(3).Value})
                                           Assert.Equal("WPA2", trovate.Rows(1).Cells(2).Value)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub LOrologioSiLeggeSiScriveESiSincronizza()
        Dim unita As Unita = NuovaUnita()
        ' Only the leading date|time pair is built here; the two fields after it are passed
        ' through as given.
        unita.ImpostaOrologio(0, Orologio(#3/5/2024 1:05:09 PM#) & "|2|65")
        Imposta(unita, "07", "RTCAggiornamentoGPS", "1")
        ConSetting(unita, Sub(finestra)
                                           finestra.BMDTSetupRTC.PerformClick()
                                           Assert.True(finestra.GBMDTSetupRTC.Visible)
                                           Assert.Equal("05/03/2024", finestra.TBRTCData.Text)
                                           ' Only hours and minutes are checked for the time.
                                           Assert.StartsWith("13:05:", finestra.TBRTCOra.Text)
                                           Assert.Equal(1, finestra.CBAggiornamentoGPS.SelectedIndex)

                                           finestra.TBRTCData.Text = "24/12/2025"
                                           finestra.TBRTCOra.Text = "8:30:00"
                                           finestra.CBAggiornamentoGPS.SelectedIndex = 0
                                           finestra.BMDTRTCSalva.PerformClick()
                                           ' 24/12/2025 packs to 2025·65536 + 12·256 + 24 =
                                           ' 132713496. The time "8:30:00" is shown back
                                           ' zero-padded as "08:30:".
                                           Assert.StartsWith((2025 * 65536 + 12 * 256 + 24) & "|", unita.LeggiOrologio(0))
                                           Assert.EndsWith("|3|358", unita.LeggiOrologio(0))
                                           Assert.Equal("0", Letto(unita, "07", "RTCAggiornamentoGPS"))
                                           Assert.Equal("24/12/2025", finestra.TBRTCData.Text)
                                           Assert.StartsWith("08:30:", finestra.TBRTCOra.Text)

                                           ' Sync fills the boxes from the local clock, so parsing
                                           ' them must land within five seconds of Now.
                                           finestra.BMDTSincronizzaRTC.PerformClick()
                                           Dim scarto As TimeSpan = Date.ParseExact(finestra.TBRTCData.Text & " " & finestra.TBRTCOra.Text, "dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) - Now
                                           Assert.True(Math.Abs(scarto.TotalSeconds) < 5)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub UnaDataCheNonEsisteNonSiScrive()
        Dim unita As Unita = NuovaUnita()
        unita.ImpostaOrologio(0, Orologio(#3/5/2024 1:05:09 PM#) & "|2|65")
        ConSetting(unita, Sub(finestra)
                                           finestra.BMDTSetupRTC.PerformClick()
                                           ' 31 February cannot be parsed, so the save leaves the
                                           ' unit's date part at 5 March 2024. Only the date box
                                           ' is marked in Salmon.
                                           finestra.TBRTCData.Text = "31/02/2024"
                                           finestra.BMDTRTCSalva.PerformClick()
                                           ' Only the date part of the packed pair is compared;
                                           ' the time half is ignored.
                                           Assert.StartsWith(Orologio(#3/5/2024#).Split("|"c)(0) & "|", unita.LeggiOrologio(0))
                                           Assert.Equal(Drawing.Color.Salmon, finestra.TBRTCData.BackColor)
                                           Assert.NotEqual(Drawing.Color.Salmon, finestra.TBRTCOra.BackColor)
                                       End Sub)
    End Sub
End Class
