Imports Device

''' <summary>
''' Addresses for firmware 219 are built once and shared by Imposta and Letto, so every named key
''' maps to the same numeric register whatever versione ConSetting is given.
''' </summary>
Public Class SettingTests
    Private Shared ReadOnly indirizzi As New FirmwareAddress(219)

    ''' <summary>
    ''' Runs prova on the Setting window the program uses (its default instance, which ADL's save
    ''' reaches too) over a link to unita, with a 219A unit (or firmware versione) as Start leaves
    ''' it, then closes window and link, and Main, whose poll the window's reads start again.
    ''' </summary>
    Friend Shared Sub ConSetting(unita As Unita, prova As Action(Of Setting), Optional versione As Integer = 219)
        ' VERSIONECONNESSA and VERSIONECONNESSACHAR are shared globals set after linking, so they
        ' hold versione and "A" when the window opens; they stay set after the test, and each call
        ' sets them again.
        Collega(unita)
        VERSIONECONNESSA = versione
        VERSIONECONNESSACHAR = "A"
        MELVARIA.My.MyProject.Forms.Main.Show()
        Try
            ' The Using disposes the default Setting instance when prova returns or throws, before
            ' the Finally unlinks, so the next test that reaches
            ' MELVARIA.My.MyProject.Forms.Setting gets a newly created window.
            Using finestra As Setting = MELVARIA.My.MyProject.Forms.Setting
                finestra.Show()
                prova(finestra)
            End Using
        Finally
            ' Runs even when an assertion inside prova fails, so the link and the shared Main
            ' instance are released before the next test.
            Scollega(unita)
            MELVARIA.My.MyProject.Forms.Main.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes valore on node 0, in area, at the register that firmware 219 gives for chiave, so the
    ''' unit holds the value before a window reads it.
    ''' </summary>
    Friend Shared Sub Imposta(unita As Unita, area As String, chiave As String, valore As String)
        unita.Scrivi(0, area, CStr(indirizzi.getAddressOf(chiave)), valore)
    End Sub

    ''' <summary>
    ''' Reads node 0's register for chiave, or the one passo addresses further on; with passo 0 it
    ''' reads the register Imposta writes.
    ''' </summary>
    Friend Shared Function Letto(unita As Unita, area As String, chiave As String, Optional passo As Integer = 0) As String
        Return unita.Leggi(0, area, CStr(indirizzi.getAddressOf(chiave) + passo))
    End Function

    ''' <summary>A folder for the SMS gateway stand-in with one account holding 1 euro.</summary>
    Private Function ContoSms() As String
        ' A random name under the temp folder gives each test its own accounts file, so the two
        ' SMS tests never share credit; each caller deletes the folder in its Finally.
        Dim cartella As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(cartella)
        ' One tab-separated line holds user, password and a dot-decimal credit, ended by LF; the
        ' tests log in with the first two fields and look for ":1.00" in the credit label.
        IO.File.WriteAllText(IO.Path.Combine(cartella, "conti.txt"), "flotta" & vbTab & "segreta" & vbTab & "1.00" & vbLf)
        ' Points the gateway at this folder, where the test later also finds the sent-message log
        ' inviati.txt.
        Skebby.Cartella = cartella
        Return cartella
    End Function

    <Fact>
    Public Sub MainApreSettingEdExitLaChiude()
        ' Setting is reached through Main's own button rather than through ConSetting, to check
        ' that the button shows the default instance with the connection group hidden and that
        ' BGotoMain disposes it.
        Dim unita As Unita = NuovaUnita()
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            AvviaDaMain(finestra, unita)
            Try
                finestra.BMDTSetting.PerformClick()
                ' The button shows the default instance, which is why the test finds it through
                ' My.Forms instead of creating one.
                Dim impostazioni As Setting = MELVARIA.My.MyProject.Forms.Setting
                Assert.True(impostazioni.Visible)
                Assert.False(impostazioni.GBMDTConnessione.Visible)
                impostazioni.BGotoMain.PerformClick()
                Assert.True(impostazioni.IsDisposed)
            Finally
                ' Unlinks before the Using disposes Main, also when an assertion fails.
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LeggeLaConnessioneHttp()
        ' Host and Dir are in area 0S, Port in 08, the flags in 07 and the traffic threshold in
        ' 04. Traced: MOD_INVIO 2 becomes SelectedIndex 2, HTTPS 1 ticks CBHTTPS while CBCHIP
        ' stays clear, TRAFFIC_CONTROL_ENABLED 1 selects the traffic-block radio button, and 2048
        ' shows unchanged as the threshold.
        Dim unita As Unita = NuovaUnita()
        Imposta(unita, "0S", "Host", "dati.flotta.it")
        Imposta(unita, "0S", "Dir", "/ricevi")
        Imposta(unita, "08", "Port", "8080")
        Imposta(unita, "07", "MOD_INVIO", "2")
        Imposta(unita, "07", "HTTPS", "1")
        Imposta(unita, "07", "TRAFFIC_CONTROL_ENABLED", "1")
        Imposta(unita, "04", "TRAFFIC_CONTROL_VALUE", "2048")
        ConSetting(unita, Sub(finestra)
                              finestra.BMDTConn.PerformClick()
                              Assert.True(finestra.GBMDTConnessione.Visible)
                              Assert.Equal("dati.flotta.it", finestra.TBMDTHost.Text)
                              Assert.Equal("/ricevi", finestra.TBMDTDir.Text)
                              Assert.Equal("8080", finestra.TBMDTPort.Text)
                              Assert.Equal(2, finestra.CBModInvio.SelectedIndex)
                              Assert.True(finestra.CBHTTPS.Checked)
                              Assert.False(finestra.CBCHIP.Checked)
                              Assert.True(finestra.RadioButtonHTTPTrafficBlock_309C.Checked)
                              Assert.Equal("2048", finestra.TextBoxHTTPTrafficBlockSoglia_309C.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub InChiamataDatiIlMenuMostraSoloLeggiLegge()
        Dim unita As Unita = NuovaUnita()
        Imposta(unita, "0S", "Host", "dati.flotta.it")
        ' LavoraChiamataDati is shared state read by the window. While it is set, opening the
        ' connection panel leaves the host empty, and only BMDTAggiornaConn fills it from the
        ' unit.
        LavoraChiamataDati = True
        Try
            ConSetting(unita, Sub(finestra)
                                  finestra.BMDTConn.PerformClick()
                                  Assert.True(finestra.GBMDTConnessione.Visible)
                                  Assert.Equal("", finestra.TBMDTHost.Text)
                                  finestra.BMDTAggiornaConn.PerformClick()
                                  Assert.Equal("dati.flotta.it", finestra.TBMDTHost.Text)
                              End Sub)
        Finally
            ' Cleared in Finally so the flag cannot stay set for the tests that follow.
            LavoraChiamataDati = False
        End Try
    End Sub

    <Fact>
    Public Sub LeggeEScriveLAccelerometro()
        ' Worked values: GAccel 3 selects index 3 of CBDirezioneG, and YAccel 2 selects "X+", the
        ' third entry of the four-item list; RMDelay and RMSensibilita appear as plain text.
        Dim unita As Unita = NuovaUnita()
        Imposta(unita, "07", "GAccel", "3")
        Imposta(unita, "07", "YAccel", "2")
        Imposta(unita, "08", "RMDelay", "250")
        Imposta(unita, "08", "RMSensibilita", "7")
        ConSetting(unita, Sub(finestra)
                              finestra.BAccelerometro.PerformClick()
                              Assert.True(finestra.GBAccelerometro.Visible)
                              Assert.Equal(3, finestra.CBDirezioneG.SelectedIndex)
                              ' Cast turns the item collection into strings, so the list is
                              ' compared with the array entry by entry.
                              Assert.Equal({"Z+", "Z-", "X+", "X-"}, finestra.CBDirezioneA.Items.Cast(Of String)())
                              Assert.Equal("X+", finestra.CBDirezioneA.SelectedItem)
                              Assert.Equal("250", finestra.TBRMDelay.Text)
                              Assert.Equal("7", finestra.TBRMSensibilita.Text)

                              ' Writing back stores each combo's index with no offset: G index 0
                              ' becomes "0" and A index 3 ("X-") becomes "3", while the delay goes
                              ' out as "40".
                              finestra.CBDirezioneG.SelectedIndex = 0
                              finestra.CBDirezioneA.SelectedIndex = 3
                              finestra.TBRMDelay.Text = "40"
                              finestra.BScriviAccelerometro.PerformClick()
                              Assert.Equal("0", Letto(unita, "07", "GAccel"))
                              Assert.Equal("3", Letto(unita, "07", "YAccel"))
                              Assert.Equal("40", Letto(unita, "08", "RMDelay"))
                              ' After the save CBDirezioneA still shows index 3, the value just
                              ' written.
                              Assert.Equal("X-", finestra.CBDirezioneA.SelectedItem)
                          End Sub)
    End Sub

    <Fact>
    Public Sub LeggeIlFiltroGps()
        ' Check2DFix 1 ticks only the 2D filter. PDOP 2.5 is compared using the separator
        ' GetSeparator returns, so the assertion matches under any locale.
        Dim unita As Unita = NuovaUnita()
        Imposta(unita, "07", "Check2DFix", "1")
        Imposta(unita, "09", "Check2DPDOP", "2.5")
        Imposta(unita, "07", "AnalisiVarGPS", "5")
        Imposta(unita, "07", "LVSREnable", "1")
        Imposta(unita, "08", "LVSRValueTimeout", "90")
        ConSetting(unita, Sub(finestra)
                              finestra.BFiltroGPS.PerformClick()
                              Assert.True(finestra.GBFiltroGPS.Visible)
                              Assert.True(finestra.CBAttivaFiltro2D.Checked)
                              Assert.False(finestra.CBAttivaFiltro3D.Checked)
                              Assert.Equal("2" & GetSeparator() & "5", finestra.TBFiltro2DPDOP.Text)
                              ' AnalisiVarGPS 5 is binary 101: bits 0 and 2 tick cells 0 and 2 of
                              ' the first profile row and leave cells 1 and 3 clear.
                              Dim profili As DataGridViewRow = finestra.DGWFiltGPSProf.Rows(0)
                              Assert.Equal({True, False, True, False}, Enumerable.Range(0, 4).Select(Function(i) profili.Cells(i).Value).ToArray())
                              Assert.True(finestra.CheckBoxEnableLVSR.Checked)
                              Assert.Equal("90", finestra.TextBoxLVSRValueTimeout.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub LeggeEScriveLAttivazioneDeiProfili()
        ' SourceComparatore 2 selects index 2, and SourceSPNComparatore 3 picks "RS04", the fourth
        ' item of that category's list. MDTWKE 5 (binary 101) ticks cell 2 but not cell 1 of the
        ' WRK row, MDTLOGOUT 33 (binary 100001) ticks cell 5 of the logout row, compSPNSourceWRK 7
        ' shows "CO08", and CONTATORE_AUX_SEL 4 appears as index 3.
        Dim unita As Unita = NuovaUnita()
        Imposta(unita, "07", "SourceComparatore", "2")
        Imposta(unita, "07", "SourceSPNComparatore", "3")
        Imposta(unita, "07", "MDTWKE", "5")
        Imposta(unita, "07", "MDTLOGOUT", "33")
        Imposta(unita, "08", "TIMER_WRK_ON", "30")
        Imposta(unita, "07", "compSPNEnaWRK", "1")
        Imposta(unita, "07", "compSPNTypeWRK", "4")
        Imposta(unita, "07", "compSPNSourceWRK", "7")
        Imposta(unita, "07", "CONTATORE_AUX_SEL", "4")
        Imposta(unita, "07", "MELVARIASourceOreGiri", "2")
        ConSetting(unita, Sub(finestra)
                              finestra.BLogOut.PerformClick()
                              Assert.True(finestra.GBGestioneETS.Visible)
                              Assert.Equal(2, finestra.CBWRKSourceComparatore.SelectedIndex)
                              Assert.Equal("RS04", finestra.CBWRKNSPN.SelectedItem)
                              Assert.Equal(True, finestra.DGWStatiWRK.Rows(0).Cells(2).Value)
                              Assert.Equal(False, finestra.DGWStatiWRK.Rows(0).Cells(1).Value)
                              Assert.Equal(True, finestra.DGWStatiLogOut.Rows(0).Cells(5).Value)
                              Assert.Equal("30", finestra.TBWRKRitardoON.Text)
                              Assert.True(finestra.CheckBoxCompSPNWRKEna.Checked)
                              Assert.Equal("CO08", finestra.ComboBoxCompSPNWRKSource.SelectedItem)
                              Assert.Equal(3, finestra.CBContatoreAuxSel.SelectedIndex)

                              ' Ticking cell 1 adds bit 1 to MDTWKE, so 5 + 2 = 7 is written.
                              ' MDTLOGOUT, the auxiliary counter (index 3 saved as "4") and the
                              ' SPN enable go back with the values they were read with.
                              finestra.TBWRKRitardoON.Text = "45"
                              finestra.DGWStatiWRK.Rows(0).Cells(1).Value = True
                              finestra.BSalvaGestETS.PerformClick()
                              Assert.Equal("45", Letto(unita, "08", "TIMER_WRK_ON"))
                              Assert.Equal("7", Letto(unita, "07", "MDTWKE"))
                              Assert.Equal("33", Letto(unita, "07", "MDTLOGOUT"))
                              Assert.Equal("4", Letto(unita, "07", "CONTATORE_AUX_SEL"))
                              Assert.Equal("1", Letto(unita, "07", "compSPNEnaWRK"))
                              ' The counters panel, never opened, leaves the hour/revolution source as it was.
                              Assert.Equal("2", Letto(unita, "07", "MELVARIASourceOreGiri"))
                              Assert.Equal("45", finestra.TBWRKRitardoON.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub UnSpnOltreLaListaTornaAlPrimo()
        Dim unita As Unita = NuovaUnita()
        ' 200 lies past the end of the RS list of category 2, so the combo falls back to "RS01"
        ' and the shared QONSourceSPNComparatore is reset to "0".
        Imposta(unita, "07", "QONSourceComparatore", "2")
        Imposta(unita, "07", "QONSourceSPNComparatore", "200")
        ConSetting(unita, Sub(finestra)
                              finestra.BLogOut.PerformClick()
                              Assert.Equal("RS01", finestra.CBQONSPN.SelectedItem)
                              Assert.Equal("0", QONSourceSPNComparatore)
                          End Sub)
    End Sub

    <Fact>
    Public Sub LeggeEScriveLeImpostazioniDeiContatori()
        Dim unita As Unita = NuovaUnita()
        ' CounterHoursE_AE 5 (binary 101) ticks cells 0 and 2 of the seven-cell E row, and A_AE
        ' 133 ticks cell 6 of the A row. Category 2 with SPN 3 gives "RS04", and the threshold
        ' shows as written.
        Imposta(unita, "04", "CounterHoursE_AE", "5")
        Imposta(unita, "07", "CounterHoursE_Category", "2")
        Imposta(unita, "07", "CounterHoursE_SPN", "3")
        Imposta(unita, "04", "CounterHoursE_Threshold", "100")
        Imposta(unita, "04", "CounterHoursA_AE", "133")
        ConSetting(unita, Sub(finestra)
                              finestra.BTNSettingsCounter.PerformClick()
                              Assert.True(finestra.GBSettingsCounters.Visible)
                              Dim e As DataGridViewRow = finestra.DGCounterHoursE.Rows(0)
                              ' The Select collects the seven cell values into an object array
                              ' that is compared with the literal one position at a time.
                              Assert.Equal({True, False, True, False, False, False, False}, Enumerable.Range(0, 7).Select(Function(i) e.Cells(i).Value).ToArray())
                              Assert.Equal(True, finestra.DGCounterHoursA.Rows(0).Cells(6).Value)
                              Assert.Equal(2, finestra.CBCounterHoursECategory.SelectedIndex)
                              Assert.Equal("RS04", finestra.CBCounterHoursESPN.SelectedItem)
                              Assert.Equal("100", finestra.TBCounterHoursEValue.Text)

                              ' Only the E activation delay is edited. The save writes 12 to
                              ' CounterHoursE_ActivationDelayOn and carries A_AE 133 and SPN 3
                              ' back unchanged, so values the test did not touch round-trip
                              ' through the grids and combos.
                              finestra.TBDelayOnE.Text = "12"
                              finestra.BTNSaveSettingsCounters.PerformClick()
                              Assert.Equal("12", Letto(unita, "04", "CounterHoursE_ActivationDelayOn"))
                              Assert.Equal("133", Letto(unita, "04", "CounterHoursA_AE"))
                              Assert.Equal("3", Letto(unita, "07", "CounterHoursE_SPN"))
                              Assert.Equal("12", finestra.TBDelayOnE.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub SalvaLaTabellaDeiLimitiDiVelocita()
        Dim unita As Unita = NuovaUnita()
        ConSetting(unita, Sub(finestra)
                              ' The speed-limit panel is opened by hand with HideAll and Visible
                              ' instead of through a menu button.
                              finestra.HideAll()
                              finestra.GroupBoxVmax.Visible = True
                              ' These registers are checked by raw address. Source index 2 goes to
                              ' 07/80001 as "2", and the non-numeric factor "abc" is stored as "0"
                              ' in 09/80002. The added row, with an empty first cell and 50, lands
                              ' as 255 and 50 at 80500 and 80501.
                              finestra.ComboBoxVmaxSrc.SelectedIndex = 2
                              finestra.TextBoxVmaxK.Text = "abc"
                              finestra.DataGridViewVMaxs.Rows.Add(Nothing, "50")
                              finestra.BSalvaVmax.PerformClick()
                              Assert.Equal("2", unita.Leggi(0, "07", "80001"))
                              Assert.Equal("0", unita.Leggi(0, "09", "80002"))
                              Assert.Equal("255", unita.Leggi(0, "07", "80500"))
                              Assert.Equal("50", unita.Leggi(0, "07", "80501"))
                          End Sub)
    End Sub

    <Fact>
    Public Sub LeggeEScriveIlTelefonoHmi()
        Dim unita As Unita = NuovaUnita()
        ' The phone number is written raw at 0S/55000; the prefix saved later goes 20 addresses
        ' on, at 55020.
        unita.Scrivi(0, "0S", "55000", "00393331234567")
        ConSetting(unita, Sub(finestra)
                              finestra.ButtonHMI.PerformClick()
                              Assert.True(finestra.GroupBoxHMI.Visible)
                              Assert.Equal("00393331234567", finestra.TextBoxHMIPhone.Text)
                              ' 22 digits are entered, and the save keeps the first 20,
                              ' "00393331234567890123"; afterwards the box shows that trimmed
                              ' value too.
                              finestra.TextBoxHMIPhone.Text = "0039333123456789012345"
                              finestra.TextBoxHMIPrefix.Text = "HMI"
                              finestra.ButtonScriviHMI.PerformClick()
                              Assert.Equal("00393331234567890123", unita.Leggi(0, "0S", "55000"))
                              Assert.Equal("HMI", unita.Leggi(0, "0S", "55020"))
                              Assert.Equal("00393331234567890123", finestra.TextBoxHMIPhone.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub ScriveERileggeOperatoriEVeicoliDelCarburante()
        Dim unita As Unita = NuovaUnita()
        ConSetting(unita, Sub(finestra)
                              finestra.ButtonCarburante.PerformClick()
                              Assert.True(finestra.GroupBoxCarburante.Visible)
                              Dim operatori As DataGridView = finestra.DataGridViewCarburanteOperatori
                              Dim operatore As DataGridViewRow = operatori.Rows(operatori.Rows.Add())
                              ' Cells are addressed through each column object's Index, so the
                              ' test does not depend on column order.
                              operatore.Cells(finestra.ColumnCarburanteOperatoreUID.Index).Value = "0x1A2B"
                              operatore.Cells(finestra.ColumnCarburanteOperatoreWebID.Index).Value = "7"
                              Dim veicoli As DataGridView = finestra.DataGridViewCarburanteVeicoli
                              Dim veicolo As DataGridViewRow = veicoli.Rows(veicoli.Rows.Add())
                              veicolo.Cells(finestra.ColumnCarburanteVeicoloUID.Index).Value = "0x10"
                              veicolo.Cells(finestra.ColumnCarburanteVeicoloMaxLitri.Index).Value = "60"
                              veicolo.Cells(finestra.ColumnCarburanteVeicoloWebId.Index).Value = "0x3"
                              finestra.TextBoxCarburanteTabletTimeout.Text = "45"
                              finestra.ButtonCarburanteScrivi.PerformClick()

                              ' After the write the grids are refilled from the unit. Each holds
                              ' the saved row plus the new row, WebID "7" comes back as "0x7", the
                              ' litres return as the UInteger 60, and the timeout text stays "45".
                              Assert.Equal("45", finestra.TextBoxCarburanteTabletTimeout.Text)
                              Assert.Equal(2, operatori.Rows.Count)
                              Assert.Equal("0x1A2B", operatori.Rows(0).Cells(finestra.ColumnCarburanteOperatoreUID.Index).Value)
                              Assert.Equal("0x7", operatori.Rows(0).Cells(finestra.ColumnCarburanteOperatoreWebID.Index).Value)
                              Assert.Equal(2, veicoli.Rows.Count)
                              Assert.Equal("0x10", veicoli.Rows(0).Cells(finestra.ColumnCarburanteVeicoloUID.Index).Value)
                              Assert.Equal(60UI, veicoli.Rows(0).Cells(finestra.ColumnCarburanteVeicoloMaxLitri.Index).Value)
                              Assert.Equal("0x3", veicoli.Rows(0).Cells(finestra.ColumnCarburanteVeicoloWebId.Index).Value)

                              ' A decimal UID is saved as the grid shows it.
                              veicoli.Rows(0).Cells(finestra.ColumnCarburanteVeicoloUID.Index).Value = "16"
                              ' "16" in decimal equals 0x10, so the reread shows the same hex text
                              ' as before.
                              finestra.ButtonCarburanteScrivi.PerformClick()
                              Assert.Equal("0x10", veicoli.Rows(0).Cells(finestra.ColumnCarburanteVeicoloUID.Index).Value)
                          End Sub)
    End Sub

    <Fact>
    Public Sub ChiedeIlCreditoInviaUnSmsESalvaLeCredenziali()
        Dim unita As Unita = NuovaUnita()
        Dim cartella As String = ContoSms()
        ' skun and skpw are copied first because saving credentials writes them through
        ' MySettings; the Finally puts them back, saves, and deletes the accounts folder.
        Dim impostazioni = MELVARIA.My.MySettings.Default
        Dim utente As String = impostazioni.skun
        Dim parola As String = impostazioni.skpw
        Try
            ConSetting(unita, Sub(finestra)
                                  finestra.ButtonHMI.PerformClick()
                                  finestra.TextBoxSkebbyUsername.Text = "flotta"
                                  finestra.TextBoxSkebbyPassword.Text = "segreta"
                                  ' The credentials match the accounts line, so the status reads
                                  ' "success" and the credit shows the 1.00 from the file.
                                  finestra.ButtonSkebbyConnect.PerformClick()
                                  Assert.Equal("success", finestra.LabelSkebbyStatys.Text)
                                  Assert.Contains(":1.00", finestra.LabelSkebbyCredit.Text)

                                  ' Sending one message lowers the credit from 1.00 to 0.92. The
                                  ' logged line carries the number without its leading 00, then
                                  ' CMT=$1, the message ID 7, 17 (the length of "Rientrare in
                                  ' sede"), the text and a semicolon.
                                  finestra.ComboBoxSkebbyType.SelectedIndex = 0
                                  finestra.TextBoxSkebbyDestin.Text = "00393331234567"
                                  finestra.TextBoxSkebbyHMIMsgID.Text = "7"
                                  finestra.TextBoxSkebbyText.Text = "Rientrare in sede"
                                  finestra.ButtonSkebbySend.PerformClick()
                                  Assert.Equal("success", finestra.LabelSkebbyStatys.Text)
                                  Assert.Contains(":0.92", finestra.LabelSkebbyCredit.Text)
                                  Dim inviato As String = IO.File.ReadAllText(IO.Path.Combine(cartella, "inviati.txt"))
                                  Assert.Contains(vbTab & "393331234567" & vbTab & "CMT=$1 7 17 Rientrare in sede;", inviato)

                                  ' The save persists the user name to MySettings, and a
                                  ' separately constructed Setting loads "flotta" into its box on
                                  ' Show.
                                  finestra.ButtonSaveSkebby.PerformClick()
                                  Assert.Equal("flotta", impostazioni.skun)
                                  Using altra As New Setting
                                      altra.Show()
                                      Assert.Equal("flotta", altra.TextBoxSkebbyUsername.Text)
                                  End Using
                              End Sub)
        Finally
            impostazioni.skun = utente
            impostazioni.skpw = parola
            impostazioni.Save()
            IO.Directory.Delete(cartella, True)
        End Try
    End Sub

    <Fact>
    Public Sub IlGatewayRifiutaCredenzialiSbagliate()
        ' Only the password differs from the accounts line. The gateway's code and message reach
        ' the status label as "20 - Authentication failed", and the folder is removed in Finally.
        Dim unita As Unita = NuovaUnita()
        Dim cartella As String = ContoSms()
        Try
            ConSetting(unita, Sub(finestra)
                                  finestra.ButtonHMI.PerformClick()
                                  finestra.TextBoxSkebbyUsername.Text = "flotta"
                                  finestra.TextBoxSkebbyPassword.Text = "sbagliata"
                                  finestra.ButtonSkebbyConnect.PerformClick()
                                  Assert.Equal("20 - Authentication failed", finestra.LabelSkebbyStatys.Text)
                              End Sub)
        Finally
            IO.Directory.Delete(cartella, True)
        End Try
    End Sub

    <Fact>
    Public Sub ElencaLaCartellaDellaSD()
        Dim unita As Unita = NuovaUnita()
        ' The unit's SD card is a temp folder holding one subfolder and a five-byte file. The grid
        ' lists the directory first, then the file with size "5", and the trailing new row is
        ' filtered out before counting.
        unita.CartellaSD = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(IO.Path.Combine(unita.CartellaSD, "BACKUP"))
        IO.File.WriteAllText(IO.Path.Combine(unita.CartellaSD, "conf.txt"), "12345")
        Try
            ConSetting(unita, Sub(finestra)
                                  finestra.HideAll()
                                  finestra.GBGestioneSD.Visible = True
                                  finestra.BLeggiSD.PerformClick()
                                  Dim righe = finestra.DGWDIRSD.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
                                  Assert.Equal(2, righe.Count)
                                  Assert.Equal({"dir", "BACKUP"}, {righe(0).Cells(0).Value, righe(0).Cells(1).Value})
                                  Assert.Equal({"file", "conf.txt", "5"}, {righe(1).Cells(0).Value, righe(1).Cells(1).Value, righe(1).Cells(2).Value})
                              End Sub)
        Finally
            IO.Directory.Delete(unita.CartellaSD, True)
        End Try
    End Sub

    <Fact>
    Public Sub OgniTipoDiSpnDaLaSuaLista()
        Dim unita As Unita = NuovaUnita()
        ConSetting(unita, Sub(finestra)
                              ' Category index 0 fills CBCounterHoursESPN with 110 items from MM01
                              ' to CM50, indexes 1 and 4 with CO01 to CO50, 2 with RS01 to RS20, 3
                              ' with a single B1 and the combo disabled, and 5 with AD01 to AD22.
                              ' Every change selects item 0, and index -1 leaves the list empty.
                              Dim attesi = {({"MM01", "CM50"}, 110), ({"CO01", "CO50"}, 50), ({"RS01", "RS20"}, 20), ({"B1", "B1"}, 1), ({"CO01", "CO50"}, 50), ({"AD01", "AD22"}, 22)}
                              Dim numero As ComboBox = finestra.CBCounterHoursESPN
                              For tipo As Integer = 0 To 5
                                  finestra.CBCounterHoursECategory.SelectedIndex = tipo
                                  Assert.Equal(attesi(tipo).Item2, numero.Items.Count)
                                  Assert.Equal(attesi(tipo).Item1, {numero.Items(0), numero.Items(numero.Items.Count - 1)})
                                  Assert.Equal(0, numero.SelectedIndex)
                                  Assert.Equal(tipo <> 3, numero.Enabled)
                              Next
                              finestra.CBCounterHoursECategory.SelectedIndex = -1
                              Assert.Equal(0, numero.Items.Count)
                          End Sub)
    End Sub
End Class
