Imports Device

''' <summary>
''' Setting's panels of work areas, crash and panic, speed limits, fuel tank, battery, I/O, advanced
''' and gain, against the unit stand-in.
''' </summary>
Public Class SettingAreeTests
    ''' <summary>
    ''' Address table built for 219; the Advanced test resolves the names CurPR and CLAdvMaxSize
    ''' through it to seed the unit at the addresses the form reads them from. The form's TBCurFM
    ''' later shows "219A".
    ''' </summary>
    Private ReadOnly indirizzi As New FirmwareAddress(219)

    ''' <summary>
    ''' Rewrites a dotted literal with whatever GetSeparator returns, so text boxes that parse in
    ''' the running culture get "0.5" as "0,5" where the separator is a comma. Values read back from
    ''' the unit are still compared with dotted strings.
    ''' </summary>
    Private Shared Function Decimale(testo As String) As String
        Return testo.Replace(".", GetSeparator())
    End Function

    <Fact>
    Public Sub UnaNuovaAreaConIPuntiEConfermataScrittaERiletta()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BAdl.PerformClick()
                              Assert.True(finestra.GBAdl.Visible)
                              Dim griglia As DataGridView = finestra.DataGridViewADL
                              Assert.Equal(22, griglia.Rows.Count)
                              griglia.CurrentCell = griglia.Rows(2).Cells(0)
                              finestra.ButtonNewADL.PerformClick()
                              ' Points are kept in insertion order; the read-back below expects
                              ' the same latitude order.
                              finestra.Mappa.AggiungiPunto(45.4642, 9.19)
                              finestra.Mappa.AggiungiPunto(45.47, 9.2)
                              finestra.Mappa.AggiungiPunto(45.46, 9.21)
                              ' The indexes are stored as they are: source index 4 comes back as
                              ' SPN1NUM 4, while the combo shows that entry as "RS05" when the
                              ' area is reopened.
                              finestra.ComboBoxADLSPN_TYPE1.SelectedIndex = 2
                              finestra.ComboBoxADLSPN_SRC1.SelectedIndex = 4
                              ' Checking this box is what gives the stored record SPN2TYPE 5 and
                              ' SPN2NUM 2 in the assertion further down.
                              finestra.CheckBoxADLSPNSetStatus2.Checked = True
                              finestra.ButtonADL_commit.PerformClick()
                              Assert.Equal("AD03 - 3 punti", griglia.Rows(2).Cells(1).Value)
                              ' Columns are set in grid order: ID, name (left Nothing so the
                              ' committed label survives), three flags, time window, date window
                              ' and a last flag. They are read back as conf.ID 7, 08:30–17:45,
                              ' DataStop 31/12/2030 and only the first WeekActive entry set.
                              griglia.Rows(2).SetValues("7", Nothing, True, True, False, False, "08:30", "17:45", "01/01/2024", "31/12/2030", True)
                              ' The no-fix timeout is not part of any area record. It is written
                              ' to page "08" address "496", which is checked separately.
                              finestra.TextBoxADLNoFixTimeout.Text = "120"
                              finestra.BSalvaADLsuMELVARIA.PerformClick()

                              ' A fresh ADL loads from the unit, so every check that follows tests
                              ' what was saved, not what the form holds.
                              Dim letta As New ADL
                              letta.loadParametri()
                              Dim area As ADL.AreaDiLavoro = letta.aree(2)
                              Assert.Equal({45.4642, 45.47, 45.46}, area.Punti.Select(Function(p) p.lat_dbl))
                              Assert.Equal(9.21, area.Punti(2).lon_dbl)
                              Assert.Equal({2, 4, 5, 2}, {area.SPN1TYPE, area.SPN1NUM, area.SPN2TYPE, area.SPN2NUM})
                              Assert.Equal(7, area.conf.ID)
                              Assert.True(area.conf.ADLActive And area.conf.TIMECheck And Not area.conf.DATACheck)
                              Assert.Equal({8, 30, 17, 45}, {area.TimeStart.Hour, area.TimeStart.Minute, area.TimeStop.Hour, area.TimeStop.Minute})
                              Assert.Equal(New Date(2030, 12, 31), area.DataStop)
                              Assert.Equal({True, False, False, False, False, False, False}, area.WeekActive)
                              Assert.Equal("120", unita.Leggi(0, "08", "496"))

                              ' After saving, cell 0 holds the integer 7 rather than the string
                              ' "7" it was given, which shows the grid was rebuilt from the
                              ' read-back data.
                              Assert.Equal({7, "AD03 - 3 punti", True, "08:30", "31/12/2030", True}, {0, 1, 2, 6, 9, 10}.Select(Function(c) griglia.Rows(2).Cells(c).Value))
                              griglia.CurrentCell = griglia.Rows(2).Cells(0)
                              ' Reopening the area in the editor must restore the point count, the
                              ' source label and the status checkbox from the saved record.
                              finestra.ButtonEditADL.PerformClick()
                              Assert.Equal("3 punti", finestra.labelADLStatus.Text)
                              Assert.Equal("RS05", finestra.ComboBoxADLSPN_SRC1.SelectedItem)
                              Assert.True(finestra.CheckBoxADLSPNSetStatus2.Checked)
                          End Sub)
    End Sub

    <Fact>
    Public Sub UnAreaCheNonSiLeggeSiScriveVuota()
        Dim unita As Unita = NuovaUnita()
        ' The first area (address 70000, byte 112 of page 273) starts on 31 February: ADL.vb puts
        ' an empty area in its place.
        Dim rotta As String = (New String("0"c, 224) & "00000000" & "1F021800").PadRight(512, "0"c)
        ' The page is written before Setting opens, so the panel's first read meets the unreadable
        ' area.
        unita.Scrivi(0, "06", "273", rotta)
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BAdl.PerformClick()
                              ' The unreadable area does not shorten the grid. Row 0 appears as a
                              ' normal empty, inactive area.
                              Assert.Equal(22, finestra.DataGridViewADL.Rows.Count)
                              Assert.Equal({0, "AD01 - 0 punti", False}, Enumerable.Range(0, 3).Select(Function(c) finestra.DataGridViewADL.Rows(0).Cells(c).Value))
                              ' Saving after such a read writes a proper empty record: a non-null
                              ' conf, DataStart 1 January 2000 and no points.
                              finestra.BSalvaADLsuMELVARIA.PerformClick()
                              Dim letta As New ADL
                              letta.loadParametri()
                              Assert.NotNull(letta.aree(0).conf)
                              Assert.Equal(New Date(2000, 1, 1), letta.aree(0).DataStart)
                              Assert.Empty(letta.aree(0).Punti)

                              ' Written back as it is read, as the export does, it is written empty too.
                              unita.Scrivi(0, "06", "273", rotta)
                              ' This half goes through ADL alone, without the form. It loads the
                              ' bad page and saves it straight back.
                              letta.loadParametri()
                              letta.saveParametri()
                              ' Comparing the whole page is enough, because any re-encoding of the
                              ' replaced area changes its text.
                              Assert.NotEqual(rotta, unita.Leggi(0, "06", "273"))
                          End Sub)
    End Sub

    <Fact>
    Public Sub EliminaSvuotaLAreaSelezionata()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BAdl.PerformClick()
                              Dim griglia As DataGridView = finestra.DataGridViewADL
                              ' Row 15 is AD16. The area is given one point and marked active, so
                              ' Delete has something to clear.
                              griglia.CurrentCell = griglia.Rows(15).Cells(0)
                              finestra.ButtonNewADL.PerformClick()
                              finestra.Mappa.AggiungiPunto(45, 9)
                              finestra.ButtonADL_commit.PerformClick()
                              griglia.Rows(15).Cells(2).Value = True
                              finestra.ButtonADLDelete.PerformClick()
                              ' Delete keeps the row and its label index but resets the point
                              ' count to 0 and the active flag to False.
                              Assert.Equal({"AD16 - 0 punti", False}, {griglia.Rows(15).Cells(1).Value, griglia.Rows(15).Cells(2).Value})
                          End Sub)
    End Sub

    <Fact>
    Public Sub CrashEPanicScrittiERiletti()
        Dim unita As Unita = NuovaUnita()
        ' FRAM_PRESENTE is shared state that the form reads; it must be True for the crash log
        ' section to be usable. The Finally resets it so later tests start with it False.
        FRAM_PRESENTE = True
        Try
            SettingTests.ConSetting(unita, Sub(finestra)
                                  finestra.ButtonCrashPanic.PerformClick()
                                  Assert.True(finestra.GroupBoxCrashPanic.Visible)
                                  ' Crash action row 0, column 2 maps to crashCondizione.IN2; COMP
                                  ' stays False.
                                  finestra.DataGridViewCrashAct.Rows(0).Cells(2).Value = True
                                  finestra.TextBoxValoreSPN_crash.Text = "1500"
                                  finestra.ComboBoxSPNType_crash.SelectedIndex = 1
                                  finestra.ComboBoxSPNNumber_crash.SelectedIndex = 3
                                  finestra.TextBoxRitardoAttivazioneSPN_crash.Text = "250"
                                  finestra.TextBoxRisoluzione_crash.Text = "5"
                                  ' The composition controls are addressed by position. In this
                                  ' layout positions 3–5 (checkbox, type, source) feed
                                  ' crashLogCompo(1), and entry 0 stays inactive.
                                  Dim compo = finestra.TableLayoutPanelComposizioneCrash.Controls
                                  CType(compo(3), CheckBox).Checked = True
                                  CType(compo(4), ComboBox).SelectedIndex = 2
                                  CType(compo(5), ComboBox).SelectedIndex = 1
                                  ' Panic action row 0, column 0 maps to panicCondizione.COMP.
                                  finestra.DataGridViewPanicAct.Rows(0).Cells(0).Value = True
                                  finestra.ComboBoxPolaritaSPN_panic.SelectedIndex = 1
                                  finestra.TextBoxAntiBounce_panic.Text = "30"
                                  ' The body holds a CR/LF pair, and it must come back byte for
                                  ' byte.
                                  finestra.TextBoxPanicSMSBody.Text = "Aiuto" & vbCrLf & "furto"
                                  ' Only the second of three destinations is filled. The others
                                  ' read back as empty strings with their active flags False.
                                  finestra.TextBoxPanicSMS_dest2.Text = "+393331234567"
                                  finestra.CheckBoxPanicSMS_dest2_act.Checked = True
                                  finestra.ButtonScriviCrashPanic.PerformClick()

                                  Dim letto As New CrashPanic
                                  letto.loadCrash()
                                  letto.loadPanic()
                                  Assert.True(letto.crashCondizione.IN2 And Not letto.crashCondizione.COMP)
                                  Assert.Equal({1500, 1, 3, 250, 5}, {letto.crashSPNVal, letto.crashSPNType, letto.crashSPNSrc, letto.crashTimerAct, letto.crashLogResolution})
                                  Assert.Equal({True, False}, {letto.crashLogCompo(1).Active, letto.crashLogCompo(0).Active})
                                  Assert.Equal({2, 1}, {letto.crashLogCompo(1).SPNType, letto.crashLogCompo(1).SPNSrc})
                                  Assert.True(letto.panicCondizione.COMP)
                                  Assert.Equal({1, 30}, {letto.panicPolarita, letto.panicBounceTimer})
                                  Assert.Equal("Aiuto" & vbCrLf & "furto", letto.panicSMSBody)
                                  Assert.Equal({"", "+393331234567", ""}, letto.panicSMSDestinatari)
                                  Assert.Equal({False, True, False}, letto.panicSMSAct)

                                  ' After writing, the form is refilled. Combo indexes show as
                                  ' labels one higher: index 3 reads "CO04" and index 1 reads
                                  ' "RS02".
                                  Assert.Equal("1500", finestra.TextBoxValoreSPN_crash.Text)
                                  Assert.Equal("CO04", finestra.ComboBoxSPNNumber_crash.SelectedItem)
                                  Assert.Equal("RS02", CType(compo(5), ComboBox).SelectedItem)
                                  Assert.Equal("+393331234567", finestra.TextBoxPanicSMS_dest2.Text)
                              End Sub)
        Finally
            FRAM_PRESENTE = False
        End Try
    End Sub

    <Fact>
    Public Sub SenzaFramSiScriveSoloIlPanic()
        Dim unita As Unita = NuovaUnita()
        ' With no FRAM the crash log group is disabled. Writing stores the panic SPN value (900),
        ' while the crash value typed in stays 0 on the unit.
        FRAM_PRESENTE = False
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.ButtonCrashPanic.PerformClick()
                              Assert.False(finestra.GroupBoxCrashLog.Enabled)
                              finestra.TextBoxValoreSPN_crash.Text = "1500"
                              finestra.TextBoxValoreSPN_panic.Text = "900"
                              finestra.ButtonScriviCrashPanic.PerformClick()
                              Dim letto As New CrashPanic
                              letto.loadCrash()
                              letto.loadPanic()
                              Assert.Equal({0, 900}, {letto.crashSPNVal, letto.panicSPNVal})
                          End Sub)
    End Sub

    <Fact>
    Public Sub LimitiDiVelocitaScrittiERilettiPoiCancellati()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.Bvmax.PerformClick()
                              Dim tabella As DataGridView = finestra.DataGridViewVMaxs
                              ' The speed-limit table has five rows.
                              Assert.Equal(5, tabella.Rows.Count)
                              ' The area is given by label; AD04 is stored as its zero-based index
                              ' 3.
                              tabella.Rows(1).SetValues("AD04", "80")
                              finestra.ComboBoxVmaxSrc.SelectedIndex = 3
                              finestra.BSalvaVmax.PerformClick()
                              ' "80001" receives the source index 3. "80520" and "80521" receive
                              ' row 1's area index and limit.
                              Assert.Equal({"3", "3", "80"}, {"80001", "80520", "80521"}.Select(Function(a) unita.Leggi(0, "07", a)))
                              Assert.Equal({"AD04", "80"}, {tabella.Rows(1).Cells(0).Value, tabella.Rows(1).Cells(1).Value})
                              Assert.Equal(3, finestra.ComboBoxVmaxSrc.SelectedIndex)

                              ' Clearing and saving again does not leave the old pair behind: the
                              ' emptied row is written as 255 and 0.
                              finestra.ButtonClearVmaxtbl.PerformClick()
                              finestra.BSalvaVmax.PerformClick()
                              Assert.Equal({"255", "0"}, {unita.Leggi(0, "07", "80520"), unita.Leggi(0, "07", "80521")})
                          End Sub)
    End Sub

    <Fact>
    Public Sub SerbatoioScrittoERiletto()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BCarburante.PerformClick()
                              Assert.True(finestra.GBCarburante.Visible)
                              finestra.CBCarbIngAssoc.SelectedIndex = 3
                              finestra.TBCarbCoefficienteCurva.Text = Decimale("0.5")
                              finestra.TBCarbTimerDeltaRld.Text = "60"
                              ' Rows are added with no number; the form numbers them itself, which
                              ' is why row 1 later shows 2.
                              finestra.DGWCampCarbu.Rows.Add(Nothing, Decimale("0.5"), "0")
                              finestra.DGWCampCarbu.Rows.Add(Nothing, Decimale("9.5"), "120")
                              finestra.BScriviCarburante.PerformClick()
                              ' The sample count written is 2, the rows actually filled. The
                              ' grid's new-row placeholder is not counted.
                              Assert.Equal({"3", "2", "60"}, {SettingTests.Letto(unita, "07", "CarbIngAssoc"), SettingTests.Letto(unita, "07", "CarbNumeroCampioni"), SettingTests.Letto(unita, "08", "CarbTimerDeltaRld")})
                              ' The extra argument 4 reaches the second sample: its input 9.5 and
                              ' output 120, stored with a dot whatever the culture.
                              Assert.Equal({"0.5", "9.5", "120"}, {SettingTests.Letto(unita, "09", "CarbCoefficienteCurva"), SettingTests.Letto(unita, "09", "CarbCampioniIn", 4), SettingTests.Letto(unita, "09", "CarbCampioniOut", 4)})
                              ' The new-row placeholder is filtered out, so only real samples are
                              ' counted.
                              Dim righe = finestra.DGWCampCarbu.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
                              Assert.Equal(2, righe.Count)
                              Assert.Equal({2, Decimale("9.5"), "120"}, {righe(1).Cells(0).Value, righe(1).Cells(1).Value, righe(1).Cells(2).Value})
                          End Sub)
    End Sub

    <Fact>
    Public Sub BatteriaScrittaERiletta()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BBatteria.PerformClick()
                              finestra.CBTipoSensore.SelectedIndex = 2
                              finestra.CBInSensore.SelectedIndex = 1
                              finestra.TBETSDNNElementi.Text = "12"
                              finestra.TBETSDNVElementoMinimo.Text = Decimale("1.8")
                              finestra.BScriviBatteria.PerformClick()
                              Assert.Equal({"2", "1", "12", "1.8"}, {SettingTests.Letto(unita, "07", "BattTipoSensore"), SettingTests.Letto(unita, "07", "BattInSensore"), SettingTests.Letto(unita, "07", "BattNElementi"), SettingTests.Letto(unita, "09", "BattVElementoMinimo")})
                              ' The sensor type is changed on screen only. Read must restore index
                              ' 2 from the unit, proving it reloads instead of keeping form state.
                              finestra.CBTipoSensore.SelectedIndex = 0
                              finestra.BLeggiBatteria.PerformClick()
                              Assert.Equal(2, finestra.CBTipoSensore.SelectedIndex)
                              Assert.Equal(Decimale("1.8"), finestra.TBETSDNVElementoMinimo.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub ReleScrittiERiletti()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BConfIO.PerformClick()
                              finestra.CBRele3NA.Checked = True
                              finestra.CheckBoxRL4MDC_blink.Checked = True
                              finestra.TextBoxRL4MDC_blink_tON.Text = "50"
                              finestra.BConfIOScrivi.PerformClick()
                              ' Relay 3's normally-open flag sits at offset 2 of ReleNA, and
                              ' offset 1 stays 0. Relay 4's blink flag and on-time land at offsets
                              ' 8 and 16.
                              Assert.Equal({"0", "1", "1", "50"}, {SettingTests.Letto(unita, "07", "ReleNA", 1), SettingTests.Letto(unita, "07", "ReleNA", 2), SettingTests.Letto(unita, "07", "ReleBlink", 8), SettingTests.Letto(unita, "08", "ReleBlinkTOn", 16)})
                              ' Unchecking without writing, then reading, must bring the saved
                              ' True back.
                              finestra.CBRele3NA.Checked = False
                              finestra.BConfIOLeggi.PerformClick()
                              Assert.True(finestra.CBRele3NA.Checked)
                          End Sub)
    End Sub

    <Fact>
    Public Sub PrimaDel217IlLampeggioNonSiScrive()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              ' The version is set after Setting has opened but before the I/O
                              ' panel is written. The relay flag is still written ("1" at ReleNA),
                              ' but the blink on-time stays 0.
                              VERSIONECONNESSA = 216
                              finestra.BConfIO.PerformClick()
                              finestra.CBRele1NA.Checked = True
                              finestra.TextBoxRL1MELVARIA_blink_tON.Text = "50"
                              finestra.BConfIOScrivi.PerformClick()
                              Assert.Equal({"1", "0"}, {SettingTests.Letto(unita, "07", "ReleNA"), SettingTests.Letto(unita, "08", "ReleBlinkTOn")})
                          End Sub)
    End Sub

    <Fact>
    Public Sub AvanzateLeggeLoStatoEScriveSoloIlModificabile()
        Dim unita As Unita = NuovaUnita()
        ' CurPR and CLAdvMaxSize are seeded before opening, so the panel can only show them by
        ' reading the unit.
        unita.Scrivi(0, "0S", CStr(indirizzi.getAddressOf("CurPR")), "PAR12")
        unita.Scrivi(0, "04", CStr(indirizzi.getAddressOf("CLAdvMaxSize")), "4096")
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BAdvanced.PerformClick()
                              Assert.Equal({"219A", "PAR12", "4096"}, {finestra.TBCurFM.Text, finestra.TBCurPR.Text, finestra.TextBoxCLAdvMaxSize.Text})
                              finestra.TBNewFM.Text = "MELVARIA_220A.bin"
                              finestra.TBNTel.Text = "0123456789"
                              ' The form accepts a new CurPR, but writing keeps "PAR12" on the
                              ' unit and puts it back in the box; only NewFM and NTel are sent.
                              finestra.TBCurPR.Text = "PAR99"
                              finestra.BScriviParametriFM.PerformClick()
                              Assert.Equal({"MELVARIA_220A.bin", "0123456789", "PAR12"}, {SettingTests.Letto(unita, "0S", "NewFM"), SettingTests.Letto(unita, "0S", "NTel"), SettingTests.Letto(unita, "0S", "CurPR")})
                              Assert.Equal("PAR12", finestra.TBCurPR.Text)
                          End Sub)
    End Sub

    <Fact>
    Public Sub GainScrittiERiletti()
        Dim unita As Unita = NuovaUnita()
        SettingTests.ConSetting(unita, Sub(finestra)
                              finestra.BGain.PerformClick()
                              Assert.True(finestra.GBGain.Visible)
                              ' TBG2 is stored under the key GainX, as a dotted "1.25".
                              finestra.TBG2.Text = Decimale("1.25")
                              finestra.TBGainCorr3.Text = "3"
                              finestra.BScriviGain.PerformClick()
                              Assert.Equal({"1.25", "3"}, {SettingTests.Letto(unita, "09", "GainX"), SettingTests.Letto(unita, "09", "GainCorr3")})
                              Assert.Equal(Decimale("1.25"), finestra.TBG2.Text)
                          End Sub)
    End Sub
End Class
