Imports Device

''' <summary>
''' The Setting window's profiles, accelerometer commands, GPS filter write and counters, against
''' the unit stand-in.
''' </summary>
Public Class SettingProfiliTests
    ''' <summary>The unit's address of chiave for firmware versione, as the stand-in's memory names it.</summary>
    Private Shared Function Ind(chiave As String, Optional versione As Integer = 219) As String
        ' The result is a string because Unita.Scrivi and Leggi take addresses as strings.
        ' versione is 219 unless given.
        Return CStr(New FirmwareAddress(versione).getAddressOf(chiave))
    End Function

    ''' <summary>
    ''' What the test puts in group g of profilo, different for each group and profile: mode (the
    ''' last of the list or the timer three before it), period, the one time ticked, option and
    ''' search time.
    ''' </summary>
    Private Shared Function Valori(lista As ComboBox, g As Integer, profilo As Integer) As (Modo As Integer, Periodo As String, Orario As Integer, Opzione As Integer, Ricerca As String)
        Dim ultimo As Integer = lista.Items.Count - 1
        ' For g = 2 and profilo = 1, (2 + 1) Mod 2 = 1 gives the mode ultimo - 2, period "12",
        ' time 3 ticked, option 1 and search "101". For g = 3 it gives the mode ultimo, period
        ' "13", time 4 and option 0.
        Return (If((g + profilo) Mod 2 = 0, ultimo, ultimo - 2), CStr(10 * profilo + g), (g + profilo) Mod 8, (g + profilo) Mod 2, CStr(100 + profilo))
    End Function

    <Fact>
    Public Sub OgniGruppoScrittoSiRileggePerDueProfili()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                                           ' The array is zero-based, so profilo 1 clicks
                                           ' BProfilo2 and profilo 3 clicks BProfilo4. Their
                                           ' values land at the Profilo1_ and Profilo3_ addresses,
                                           ' and the group's title reads "Profilo 1" and "Profilo
                                           ' 3".
                                           Dim bottoni = {finestra.BProfilo1, finestra.BProfilo2, finestra.BProfilo3, finestra.BProfilo4}
                                           finestra.BProfili.PerformClick()
                                           Assert.True(finestra.GBProfili.Visible)
                                           ' The single profile's group stays hidden until a
                                           ' profile button is clicked.
                                           Assert.False(finestra.GBProfilo.Visible)
                                           For Each profilo As Integer In {1, 3}
                                               bottoni(profilo).PerformClick()
                                               For g As Integer = 0 To 8
                                                   ' ControlliProfilo()(g) gives group g's controls in
                                                   ' order: the mode list, the period box, the times
                                                   ' list, then an option list and a search box. The
                                                   ' last two can be Nothing, so both are checked
                                                   ' before use.
                                                   Dim c() As Control = finestra.ControlliProfilo()(g)
                                                   Dim v = Valori(c(0), g, profilo)
                                                   CType(c(0), ComboBox).SelectedIndex = v.Modo
                                                   c(1).Text = v.Periodo
                                                   For i As Integer = 0 To 7
                                                       ' Exactly one of the eight times is ticked, the one
                                                       ' at index v.Orario.
                                                       CType(c(2), CheckedListBox).SetItemChecked(i, i = v.Orario)
                                                   Next
                                                   If c(3) IsNot Nothing Then CType(c(3), ComboBox).SelectedIndex = v.Opzione
                                                   If c(4) IsNot Nothing Then c(4).Text = v.Ricerca
                                               Next
                                               ' Privacy is ticked for profile 1 only, so the
                                               ' read-back can tell the two profiles apart.
                                               finestra.CBPrivacy.Checked = profilo = 1
                                               ' Every group of the shown profile is written before
                                               ' the loop moves to the next profile.
                                               finestra.BProfiliScrivi.PerformClick()
                                           Next
                                           ' Group 3 of profile 1 gives the period 10 * 1 + 3 =
                                           ' 13.
                                           Assert.Equal("13", unita.Leggi(0, "08", Ind("Profilo1_PIL_Periodo")))
                                           ' The one time ticked in that group is written to the
                                           ' unit as 8.
                                           Assert.Equal("8", unita.Leggi(0, "07", Ind("Profilo1_PAL_Orari")))
                                           ' Profile 3's search time is 100 + 3.
                                           Assert.Equal("103", unita.Leggi(0, "08", Ind("Profilo3_PGPS_Ricerca")))
                                           Assert.Equal("1", unita.Leggi(0, "07", Ind("Profilo1_Privacy")))

                                           ' Profile 1 is reread after profile 3 was written last.
                                           ' Its fields must therefore come from the unit, not
                                           ' from what the window showed before.
                                           For Each profilo As Integer In {1, 3}
                                               bottoni(profilo).PerformClick()
                                               Assert.Equal("Profilo " & profilo, finestra.GBProfilo.Text)
                                               Assert.Equal(profilo = 1, finestra.CBPrivacy.Checked)
                                               For g As Integer = 0 To 8
                                                   Dim c() As Control = finestra.ControlliProfilo()(g)
                                                   Dim v = Valori(c(0), g, profilo)
                                                   Assert.Equal(v.Modo, CType(c(0), ComboBox).SelectedIndex)
                                                   Assert.Equal(v.Periodo, c(1).Text)
                                                   ' CheckedIndices must hold only the one time ticked.
                                                   Assert.Equal({v.Orario}, CType(c(2), CheckedListBox).CheckedIndices.Cast(Of Integer)())
                                                   If c(3) IsNot Nothing Then Assert.Equal(v.Opzione, CType(c(3), ComboBox).SelectedIndex)
                                                   If c(4) IsNot Nothing Then Assert.Equal(v.Ricerca, c(4).Text)
                                               Next
                                           Next
                                       End Sub)
    End Sub

    <Fact>
    Public Sub IlGruppoSiScriveESiRileggeDaSolo()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                                           finestra.BProfili.PerformClick()
                                           ' BProfilo3 selects the profile written at the
                                           ' Profilo2_ addresses.
                                           finestra.BProfilo3.PerformClick()
                                           finestra.TBPALPeriodo.Text = "30"
                                           finestra.TBPIEPeriodo.Text = "40"
                                           finestra.CBPrivacy.Checked = True
                                           ' The designer hides the groups' own buttons.
                                           finestra.BScriviPAL.Visible = True
                                           ' Writing the PAL group alone sends its period 30. The
                                           ' PIE period and the privacy flag keep the unit's 0,
                                           ' and the PIE box still shows 40.
                                           finestra.BScriviPAL.PerformClick()
                                           Assert.Equal("30", unita.Leggi(0, "08", Ind("Profilo2_PAL_Periodo")))
                                           Assert.Equal("0", unita.Leggi(0, "08", Ind("Profilo2_PIE_Periodo")))
                                           Assert.Equal("0", unita.Leggi(0, "07", Ind("Profilo2_Privacy")))
                                           Assert.Equal("40", finestra.TBPIEPeriodo.Text)
                                           finestra.BLeggiPIE.Visible = True
                                           ' Reading the PIE group alone replaces 40 with the
                                           ' unit's 0 and leaves the PAL box at 30.
                                           finestra.BLeggiPIE.PerformClick()
                                           Assert.Equal("0", finestra.TBPIEPeriodo.Text)
                                           Assert.Equal("30", finestra.TBPALPeriodo.Text)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub IlModoAbilitaIParametriCheUsa()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                                           ' Each mode list enables only the fields its chosen
                                           ' index uses. Index 1 enables the heart rate period and
                                           ' disables its list.
                                           finestra.CBPConfHeartRate.SelectedIndex = 1
                                           Assert.True(finestra.TBPHRPeriodo.Enabled)
                                           Assert.False(finestra.CBLPHearthRate.Enabled)
                                           ' For sending events, index 4 swaps this: the period is
                                           ' disabled while the list and the post option are
                                           ' enabled.
                                           finestra.CBPConfInvioEventi.SelectedIndex = 4
                                           Assert.False(finestra.TBPIEPeriodo.Enabled)
                                           Assert.True(finestra.CBLPInvioEventi.Enabled)
                                           Assert.True(finestra.CBPPostInvioEventi.Enabled)
                                           finestra.CBPConfFNI.SelectedIndex = 1
                                           Assert.False(finestra.CBPPostFNI.Enabled)
                                           Assert.False(finestra.TBPFNIPeriodo.Enabled)
                                           ' GPS index 1 disables the search time and the fix
                                           ' time, while index 3 enables search, recharge and the
                                           ' list.
                                           finestra.CBPConfGPS.SelectedIndex = 1
                                           Assert.False(finestra.TBPRicerca.Enabled)
                                           Assert.False(finestra.CBPConfFixTime.Enabled)
                                           finestra.CBPConfGPS.SelectedIndex = 3
                                           Assert.True(finestra.TBPRicerca.Enabled)
                                           Assert.True(finestra.TBPRicarica.Enabled)
                                           Assert.True(finestra.CBLPGPS.Enabled)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub IComandiDellAccelerometroArrivanoAllUnita()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                                           finestra.BAccelerometro.PerformClick()
                                           Dim bottoni = {finestra.BZAccelerometro, finestra.BresetAssi, finestra.BOffsetX, finestra.MOffsetY, finestra.BOffseZ}
                                           ' The buttons write codes 1 to 5 to AccelComando in
                                           ' array order. Each click replaces the previous code,
                                           ' so each code is checked right after its own click.
                                           For codice As Integer = 1 To 5
                                               bottoni(codice - 1).PerformClick()
                                               Assert.Equal(CStr(codice), unita.Leggi(0, "07", Ind("AccelComando")))
                                           Next
                                       End Sub)
    End Sub

    <Fact>
    Public Sub ScriveERileggeIlFiltroGps()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                                           finestra.BFiltroGPS.PerformClick()
                                           finestra.CBAttivaFiltro3D.Checked = True
                                           ' The decimal separator comes from GetSeparator, and
                                           ' the unit receives 1.5 with a dot.
                                           finestra.TBFiltro3DHDOP.Text = "1" & GetSeparator() & "5"
                                           finestra.DGWFiltGPSProf.Rows(0).Cells(3).Value = True
                                           finestra.TextBoxGenLogLimit.Text = "600"
                                           finestra.CheckBoxEnableLVSR.Checked = True
                                           finestra.TextBoxLVSROverspeedDelay.Text = "15"
                                           finestra.BScriviFiltroGPS.PerformClick()
                                           Assert.Equal("1", unita.Leggi(0, "07", Ind("Check3DFix")))
                                           Assert.Equal("1.5", unita.Leggi(0, "09", Ind("Check3DHDOP")))
                                           ' With only cell 3 of row 0 ticked, the unit gets 8 at
                                           ' AnalisiVarGPS.
                                           Assert.Equal("8", unita.Leggi(0, "07", Ind("AnalisiVarGPS")))
                                           Assert.Equal("600", unita.Leggi(0, "08", Ind("GenLogLimit")))
                                           Assert.Equal("1", unita.Leggi(0, "07", Ind("LVSREnable")))
                                           Assert.Equal("15", unita.Leggi(0, "08", Ind("LVSROverspeedDelay")))
                                           ' After the write, the panel is still shown, the box
                                           ' keeps the local separator and the tick stays.
                                           Assert.True(finestra.GBFiltroGPS.Visible)
                                           Assert.Equal("1" & GetSeparator() & "5", finestra.TBFiltro3DHDOP.Text)
                                           Assert.Equal(True, finestra.DGWFiltGPSProf.Rows(0).Cells(3).Value)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub LeggeEScriveIContatori()
        Dim unita As Unita = NuovaUnita()
        ' Values are preset so that opening the counters panel must show each one.
        unita.Scrivi(0, "07", Ind("MELVARIASourceOreGiri"), "3")
        unita.Scrivi(0, "07", Ind("IngressoContagiri2"), "1")
        unita.Scrivi(0, "09", Ind("GainContagiri2"), "2.5")
        unita.Scrivi(0, "04", Ind("MELVARIAKgiriT"), "1200")
        unita.Scrivi(0, "04", Ind("TRAFFIC_TODAY"), "64")
        unita.Scrivi(0, "04", Ind("MinutiAux"), "77")
        SettingTests.ConSetting(unita, Sub(finestra)
                                           finestra.BContatori.PerformClick()
                                           Assert.True(finestra.GBContatori.Visible)
                                           ' The list indices equal the stored values 3 and 1.
                                           Assert.Equal(3, finestra.CBSelezioneOreGiri.SelectedIndex)
                                           Assert.Equal(1, finestra.CBIngressoContagiri2.SelectedIndex)
                                           ' The unit's 2.5 is shown with the local separator.
                                           Assert.Equal("2" & GetSeparator() & "5", finestra.TBGainContagiri2.Text)
                                           Assert.Equal("1200", finestra.TBMDTKGiri.Text)
                                           Assert.Equal("64", finestra.TextBoxContatoriTrafficoDatiOggi.Text)
                                           Assert.Equal("77", finestra.TBMinutiAux.Text)

                                           finestra.CBIngressoImpulsi.SelectedIndex = 2
                                           finestra.TBGainContaImpulsi.Text = "3"
                                           ' Saving writes the impulse input and gain. The hours
                                           ' and revolutions source, left alone, keeps 3, and the
                                           ' impulse list keeps index 2.
                                           finestra.BSalvaContatori.PerformClick()
                                           Assert.Equal("2", unita.Leggi(0, "07", Ind("IngressoImpulsi")))
                                           Assert.Equal("3", unita.Leggi(0, "09", Ind("GainContaImpulsi")))
                                           Assert.Equal("3", unita.Leggi(0, "07", Ind("MELVARIASourceOreGiri")))
                                           Assert.Equal(2, finestra.CBIngressoImpulsi.SelectedIndex)

                                           finestra.TBMDTOre.Text = "5000"
                                           ' Updating the counters writes the 5000 hours typed
                                           ' here. Revolutions and today's traffic keep 1200 and
                                           ' 64, the values the panel read in.
                                           finestra.BMDTImpostazioniAggiornaContatori.PerformClick()
                                           Assert.Equal("5000", unita.Leggi(0, "04", Ind("MELVARIAOreT")))
                                           Assert.Equal("1200", unita.Leggi(0, "04", Ind("MELVARIAKgiriT")))
                                           Assert.Equal("64", unita.Leggi(0, "04", Ind("TRAFFIC_TODAY")))
                                       End Sub)
    End Sub

    ''' <summary>
    ''' Firmware 216: the counters sit at the old layout's addresses, and what DisVersion gates
    ''' (data traffic, the GPS filter's log limit) and the speed limiter (217J) are neither shown nor
    ''' written.
    ''' </summary>
    <Fact>
    Public Sub IlFirmware216NonLeggeNeScriveCioCheNonHa()
        ' The revolutions and traffic counters are preset at the 216 addresses, and GenLogLimit
        ' and LVSRValueTimeout at the 219 ones. The 216 passed last to SettingTests.ConSetting is
        ' the firmware this test runs.
        Dim unita As Unita = NuovaUnita()
        unita.Scrivi(0, "04", Ind("MELVARIAKgiriT", 216), "900")
        unita.Scrivi(0, "04", Ind("TRAFFIC_TODAY", 216), "64")
        unita.Scrivi(0, "08", Ind("GenLogLimit"), "5")
        unita.Scrivi(0, "08", Ind("LVSRValueTimeout"), "20")
        SettingTests.ConSetting(unita, Sub(finestra)
                                           finestra.BContatori.PerformClick()
                                           Assert.Equal("900", finestra.TBMDTKGiri.Text)
                                           ' The data traffic group is disabled, and its box is
                                           ' empty although the unit holds 64.
                                           Assert.False(finestra.GroupBoxContatoriSogliaDati.Enabled)
                                           Assert.Equal("", finestra.TextBoxContatoriTrafficoDatiOggi.Text)
                                           finestra.TBMDTKGiri.Text = "950"
                                           finestra.TextBoxContatoriTrafficoDatiOggi.Text = "1"
                                           ' Only the revolutions reach the unit, at the 216
                                           ' address. The 1 typed in the traffic box is not
                                           ' written, so 64 stays.
                                           finestra.BMDTImpostazioniAggiornaContatori.PerformClick()
                                           Assert.Equal("950", unita.Leggi(0, "04", Ind("MELVARIAKgiriT", 216)))
                                           Assert.Equal("64", unita.Leggi(0, "04", Ind("TRAFFIC_TODAY", 216)))

                                           finestra.BFiltroGPS.PerformClick()
                                           ' The log limit box is disabled. Neither it nor the
                                           ' LVSR timeout is written, so the unit keeps 5 and 20.
                                           Assert.False(finestra.TextBoxGenLogLimit.Enabled)
                                           finestra.TextBoxGenLogLimit.Text = "9"
                                           finestra.TextBoxLVSRValueTimeout.Text = "30"
                                           finestra.BScriviFiltroGPS.PerformClick()
                                           Assert.Equal("5", unita.Leggi(0, "08", Ind("GenLogLimit")))
                                           Assert.Equal("20", unita.Leggi(0, "08", Ind("LVSRValueTimeout")))
                                       End Sub, 216)
    End Sub
End Class
