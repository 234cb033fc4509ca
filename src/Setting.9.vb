' Handles the settings form's panels for hour counters, profiles, accelerometer, GPS filter and
' unit counters. Read handlers run a read routine and copy the shared variables it fills into the
' boxes. Write handlers copy the boxes into those variables, run a write routine and then read
' back, so the boxes end up showing what the unit holds. Exchanges run either between
' Main.Timer.Stop and Main.Timer.Start, so the main cycle is paused meanwhile, or through
' LavoraSuPannello. Profile groups are matched to their boxes by position: ControlliProfilo rows,
' GRUPPI_PROFILO entries and the P arrays share one index, so a new group must be added to all of
' them in the same order.
Partial Public Class Setting
    Inherits System.Windows.Forms.Form

#Region "BUTTON"
    ''' <summary>
    ''' Sends R72 with empty arguments while the main cycle's timer is stopped. There is no Try
    ''' here, so Start is reached only when RDW_Command returns normally.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Main.Timer.Stop()

        RDW_Command("R72", "", "")

        Main.Timer.Start()

    End Sub
#End Region

#Region "BSetOffsetCor"
    ''' <summary>
    ''' Same exchange with R75, with the form's controls disabled for its duration. The Catch logs
    ''' the error, restarts the timer and re-enables the controls, so a failing command leaves
    ''' neither the form locked nor the main cycle stopped.
    ''' </summary>
    Private Sub BSetOffsetCor_Click(sender As Object, e As EventArgs) Handles BSetOffsetCor.Click
        Try

            DisableAll()

            Main.Timer.Stop()

            RDW_Command("R75", "", "")

            Main.Timer.Start()

            EnableAll()

        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
        End Try
    End Sub

#End Region

#Region "Counter Hours"

    ''' <summary>
    ''' Reads the three counter sets with MDTRCountersSettings and fills the E, A and S panels. Each
    ''' AE mask becomes one grid row of seven 0/1 cells. Cells 0 to 5 are bits 0 to 5, and the
    ''' seventh cell is bit 6 for E, bit 7 for A and bit 8 for S, the same bits the save handler
    ''' writes. For example, CounterHoursA_AE = 131 (128+2+1) gives the row 1,1,0,0,0,0,1.
    ''' </summary>
    Private Sub ReadAndSetSettingCountersData()
        MDTRCountersSettings()

        ' Clearing before Add keeps exactly one row, which the save handler reads as Rows(0).
        DGCounterHoursE.Rows.Clear()
        DGCounterHoursE.Rows.Add(New Object() {CounterHoursE_AE And 1, (CounterHoursE_AE >> 1) And 1, (CounterHoursE_AE >> 2) And 1, (CounterHoursE_AE >> 3) And 1, (CounterHoursE_AE >> 4) And 1, (CounterHoursE_AE >> 5) And 1, (CounterHoursE_AE >> 6) And 1})

        CBWorkSettingsModeE.SelectedIndex = CounterHoursE_ConditionAndOr
        TBDelayOnE.Text = CounterHoursE_ActivationDelayOn
        TBDelayOffE.Text = CounterHoursE_ActivationDelayOff
        TBCounterHoursEValue.Text = CounterHoursE_Threshold
        CBCounterHoursEType.SelectedIndex = CounterHoursE_Type
        ' Category is set before SPN because this assignment fires
        ' CBCounterHoursECategory_SelectedIndexChanged, which adjusts the SPN box. The stored SPN
        ' index is applied only after that.
        CBCounterHoursECategory.SelectedIndex = CounterHoursE_Category
        CBCounterHoursEPol.SelectedIndex = CounterHoursE_Pol
        CBCounterHoursESPN.SelectedIndex = CounterHoursE_SPN

        DGCounterHoursA.Rows.Clear()
        ' For A the seventh cell comes from bit 7, and bit 6 is not shown.
        DGCounterHoursA.Rows.Add(New Object() {CounterHoursA_AE And 1, (CounterHoursA_AE >> 1) And 1, (CounterHoursA_AE >> 2) And 1, (CounterHoursA_AE >> 3) And 1, (CounterHoursA_AE >> 4) And 1, (CounterHoursA_AE >> 5) And 1, (CounterHoursA_AE >> 7) And 1})

        CBWorkSettingsModeA.SelectedIndex = CounterHoursA_ConditionAndOr
        TBDelayOnA.Text = CounterHoursA_ActivationDelayOn
        TBDelayOffA.Text = CounterHoursA_ActivationDelayOff
        TBCounterHoursAValue.Text = CounterHoursA_Threshold
        CBCounterHoursAType.SelectedIndex = CounterHoursA_Type
        CBCounterHoursACategory.SelectedIndex = CounterHoursA_Category
        CBCounterHoursAPol.SelectedIndex = CounterHoursA_Pol
        CBCounterHoursASPN.SelectedIndex = CounterHoursA_SPN

        DGCounterHoursS.Rows.Clear()
        ' For S the seventh cell comes from bit 8, and bits 6 and 7 are not shown.
        DGCounterHoursS.Rows.Add(New Object() {CounterHoursS_AE And 1, (CounterHoursS_AE >> 1) And 1, (CounterHoursS_AE >> 2) And 1, (CounterHoursS_AE >> 3) And 1, (CounterHoursS_AE >> 4) And 1, (CounterHoursS_AE >> 5) And 1, (CounterHoursS_AE >> 8) And 1})

        CBWorkSettingsModeS.SelectedIndex = CounterHoursS_ConditionAndOr
        TBDelayOnS.Text = CounterHoursS_ActivationDelayOn
        TBDelayOffS.Text = CounterHoursS_ActivationDelayOff
        TBCounterHoursSValue.Text = CounterHoursS_Threshold
        CBCounterHoursSType.SelectedIndex = CounterHoursS_Type
        CBCounterHoursSCategory.SelectedIndex = CounterHoursS_Category
        CBCounterHoursSPol.SelectedIndex = CounterHoursS_Pol
        CBCounterHoursSSPN.SelectedIndex = CounterHoursS_SPN
    End Sub

    ''' <summary>
    ''' Hides the other panels, shows the counters panel and fills it from the unit with the timer
    ''' paused.
    ''' </summary>
    Private Sub BTNSettingsCounter_Click(sender As Object, e As EventArgs) Handles BTNSettingsCounter.Click
        HideAll()

        GBSettingsCounters.Visible = True

        ' Ferma il ciclo principale prima di effettuare il parse dei pacchetti
        Main.Timer.Stop()

        ReadAndSetSettingCountersData()

        ' Avvia il ciclo principale
        Main.Timer.Start()

    End Sub

    ''' <summary>
    ''' Each category box drives the SPN box of its own set, passed as a pair to
    ''' adjSpnComboboxTypes.
    ''' </summary>
    Private Sub CBCounterHoursECategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBCounterHoursECategory.SelectedIndexChanged
        adjSpnComboboxTypes(CBCounterHoursECategory, CBCounterHoursESPN)
    End Sub

    Private Sub CBCounterHoursACategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBCounterHoursACategory.SelectedIndexChanged
        adjSpnComboboxTypes(CBCounterHoursACategory, CBCounterHoursASPN)
    End Sub


    Private Sub CBCounterHoursSCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBCounterHoursSCategory.SelectedIndexChanged
        adjSpnComboboxTypes(CBCounterHoursSCategory, CBCounterHoursSSPN)
    End Sub

    ''' <summary>
    ''' Turns every input box of the three sets on or off together. The read and save handlers pass
    ''' False before the exchange and True after it. enabled is an Object, so each Enabled receives
    ''' it through implicit conversion to Boolean.
    ''' </summary>
    Private Sub EnableFieldsOfGBSettingsCounters(Optional enabled As Object = False)
        DGCounterHoursE.Enabled = enabled
        CBWorkSettingsModeE.Enabled = enabled
        TBDelayOnE.Enabled = enabled
        TBDelayOffE.Enabled = enabled
        TBCounterHoursEValue.Enabled = enabled
        CBCounterHoursEType.Enabled = enabled
        CBCounterHoursECategory.Enabled = enabled
        CBCounterHoursEPol.Enabled = enabled
        CBCounterHoursESPN.Enabled = enabled

        DGCounterHoursA.Enabled = enabled
        CBWorkSettingsModeA.Enabled = enabled
        TBDelayOnA.Enabled = enabled
        TBDelayOffA.Enabled = enabled
        TBCounterHoursAValue.Enabled = enabled
        CBCounterHoursAType.Enabled = enabled
        CBCounterHoursACategory.Enabled = enabled
        CBCounterHoursAPol.Enabled = enabled
        CBCounterHoursASPN.Enabled = enabled

        DGCounterHoursS.Enabled = enabled
        CBWorkSettingsModeS.Enabled = enabled
        TBDelayOnS.Enabled = enabled
        TBDelayOffS.Enabled = enabled
        TBCounterHoursSValue.Enabled = enabled
        CBCounterHoursSType.Enabled = enabled
        CBCounterHoursSCategory.Enabled = enabled
        CBCounterHoursSPol.Enabled = enabled
        CBCounterHoursSSPN.Enabled = enabled
    End Sub

    ''' <summary>
    ''' Re-reads the unit into the panel, with the boxes disabled so nothing can be edited while the
    ''' shared variables are being replaced.
    ''' </summary>
    Private Sub BTNReadSettingsCounters_Click(sender As Object, e As EventArgs) Handles BTNReadSettingsCounters.Click
        EnableFieldsOfGBSettingsCounters(False)

        ' Ferma il ciclo principale prima di effettuare il parse dei pacchetti
        Main.Timer.Stop()

        ReadAndSetSettingCountersData()

        ' Avvia il ciclo principale
        Main.Timer.Start()

        EnableFieldsOfGBSettingsCounters(True)
    End Sub

    ''' <summary>
    ''' Packs each grid row back into its mask and copies the other boxes into the shared variables.
    ''' It writes them with MDTWCountersSettings and then reads them back. For S, the cells
    ''' 1,0,1,0,0,0,1 give 1 Or 4 Or 256 = 261.
    ''' </summary>
    Private Sub BTNSaveSettingsCounters_Click(sender As Object, e As EventArgs) Handles BTNSaveSettingsCounters.Click
        ' Make sure that A/E/S is positive number
        CounterHoursE_AE = Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(0).Value))

        ' CInt of a checked cell's True is -1, which has every bit set, so without Abs the Or
        ' would fill the whole mask. Abs turns it into 1 before the shift.
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(1).Value)) << 1)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(2).Value)) << 2)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(3).Value)) << 3)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(4).Value)) << 4)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(5).Value)) << 5)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(6).Value)) << 6)


        ' SelectedIndex is -1 when nothing is chosen, and that value is stored as is.
        CounterHoursE_ConditionAndOr = CBWorkSettingsModeE.SelectedIndex
        CounterHoursE_ActivationDelayOn = TBDelayOnE.Text
        CounterHoursE_ActivationDelayOff = TBDelayOffE.Text
        CounterHoursE_Threshold = TBCounterHoursEValue.Text
        CounterHoursE_Type = CBCounterHoursEType.SelectedIndex
        CounterHoursE_Category = CBCounterHoursECategory.SelectedIndex
        CounterHoursE_Pol = CBCounterHoursEPol.SelectedIndex
        CounterHoursE_SPN = CBCounterHoursESPN.SelectedIndex

        ' Make sure that A/E/S is positive number
        CounterHoursA_AE = Math.Abs(CInt(DGCounterHoursA.Rows(0).Cells(0).Value))

        CounterHoursA_AE = CounterHoursA_AE Or (Math.Abs(CInt(DGCounterHoursA.Rows(0).Cells(1).Value)) << 1)
        CounterHoursA_AE = CounterHoursA_AE Or (Math.Abs(CInt(DGCounterHoursA.Rows(0).Cells(2).Value)) << 2)
        CounterHoursA_AE = CounterHoursA_AE Or (Math.Abs(CInt(DGCounterHoursA.Rows(0).Cells(3).Value)) << 3)
        CounterHoursA_AE = CounterHoursA_AE Or (Math.Abs(CInt(DGCounterHoursA.Rows(0).Cells(4).Value)) << 4)
        CounterHoursA_AE = CounterHoursA_AE Or (Math.Abs(CInt(DGCounterHoursA.Rows(0).Cells(5).Value)) << 5)
        ' The seventh cell goes to bit 7 for A, matching the read.
        CounterHoursA_AE = CounterHoursA_AE Or (Math.Abs(CInt(DGCounterHoursA.Rows(0).Cells(6).Value)) << 7)

        CounterHoursA_ConditionAndOr = CBWorkSettingsModeA.SelectedIndex
        CounterHoursA_ActivationDelayOn = TBDelayOnA.Text
        CounterHoursA_ActivationDelayOff = TBDelayOffA.Text
        CounterHoursA_Threshold = TBCounterHoursAValue.Text
        CounterHoursA_Type = CBCounterHoursAType.SelectedIndex
        CounterHoursA_Category = CBCounterHoursACategory.SelectedIndex
        CounterHoursA_Pol = CBCounterHoursAPol.SelectedIndex
        CounterHoursA_SPN = CBCounterHoursASPN.SelectedIndex

        ' Make sure that A/E/S is positive number
        CounterHoursS_AE = Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(0).Value))

        CounterHoursS_AE = CounterHoursS_AE Or (Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(1).Value)) << 1)
        CounterHoursS_AE = CounterHoursS_AE Or (Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(2).Value)) << 2)
        CounterHoursS_AE = CounterHoursS_AE Or (Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(3).Value)) << 3)
        CounterHoursS_AE = CounterHoursS_AE Or (Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(4).Value)) << 4)
        CounterHoursS_AE = CounterHoursS_AE Or (Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(5).Value)) << 5)
        ' The seventh cell goes to bit 8 for S, matching the read.
        CounterHoursS_AE = CounterHoursS_AE Or (Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(6).Value)) << 8)

        CounterHoursS_ConditionAndOr = CBWorkSettingsModeS.SelectedIndex
        CounterHoursS_ActivationDelayOn = TBDelayOnS.Text
        CounterHoursS_ActivationDelayOff = TBDelayOffS.Text
        CounterHoursS_Threshold = TBCounterHoursSValue.Text
        CounterHoursS_Type = CBCounterHoursSType.SelectedIndex
        CounterHoursS_Category = CBCounterHoursSCategory.SelectedIndex
        CounterHoursS_Pol = CBCounterHoursSPol.SelectedIndex
        CounterHoursS_SPN = CBCounterHoursSSPN.SelectedIndex

        ' The boxes stay disabled through both the write and the read-back. There is no Try, so an
        ' exception in either one skips re-enabling and skips Timer.Start.
        EnableFieldsOfGBSettingsCounters(False)

        ' Stop the main cycle while parsing packets
        Main.Timer.Stop()

        ' Write parameters to control unit
        MDTWCountersSettings()

        ' The read-back replaces what was typed with the values the unit holds after the write.
        ReadAndSetSettingCountersData()

        ' Start the main cycle
        Main.Timer.Start()

        EnableFieldsOfGBSettingsCounters(True)
    End Sub


    ''' <summary>
    ''' Acts only when VERSIONECONNESSA is below 219. GetChildAtPoint finds the direct child under
    ''' the pointer. isTooltipShown keeps Show from running again on every move over the button, and
    ''' moving off the button hides the tooltip and clears the flag.
    ''' </summary>
    Private Sub Setting_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If VERSIONECONNESSA < 219 Then

            Dim CurrentControl As Control = Me.GetChildAtPoint(e.Location)
            If Not CurrentControl Is Nothing And CurrentControl Is BTNSettingsCounter And Not isTooltipShown Then
                Dim tTip As String = "Funzione disponibile dalla versione 219 del firmware"
                TooltipDisabledFunction.Show(tTip, CurrentControl, CurrentControl.Width / 2, CurrentControl.Height / 2)
                isTooltipShown = True

            ElseIf Not CurrentControl Is BTNSettingsCounter Then
                TooltipDisabledFunction.Hide(BTNSettingsCounter)
                isTooltipShown = False
            End If
        End If

    End Sub

#End Region

#Region "Profili"
    ''' <summary>
    ''' The boxes of each group of GRUPPI_PROFILO, in its order: mode list, period, times, option
    ''' list (Nothing where the group has none) and GPS search time (Nothing but for the GPS).
    ''' </summary>
    Friend Function ControlliProfilo() As Control()()
        ' Builds a new array on each call, so loops take it once. The GPS row alone has a fifth
        ' box, and the file-conf and firmware rows have no option box.
        Return {New Control() {CBPConfHeartRate, TBPHRPeriodo, CBLPHearthRate, CBPConfHeartRateVMVI, Nothing},
                New Control() {CBPConfInvioHR, TBPIHRPeriodo, CBLPInvioHearthRate, CBPPostInvioHR, Nothing},
                New Control() {CBPConfAcquisizione, TBPALPeriodo, CLBPAcquisizioneLog, CBPConfAcquisizioneVMVI, Nothing},
                New Control() {CBPConfInvioDati, TBPIDPeriodo, CLBPInvioDati, CBPPostInvioDati, Nothing},
                New Control() {CBPConfInvioEventi, TBPIEPeriodo, CBLPInvioEventi, CBPPostInvioEventi, Nothing},
                New Control() {CBPConfFileConf, TBPFCPeriodo, CBLPFileConf, Nothing, Nothing},
                New Control() {CBPConfAggFirmware, TBPAFPeriodo, CBLPAggiornamentoFirmware, Nothing, Nothing},
                New Control() {CBPConfFNI, TBPFNIPeriodo, CBLPFileNonInviati, CBPPostFNI, Nothing},
                New Control() {CBPConfGPS, TBPRicarica, CBLPGPS, CBPConfFixTime, TBPRicerca}}
    End Function

    ''' <summary>
    ''' Shows the panel with no profile chosen: a profile's button chooses and reads one.
    ''' </summary>
    Private Sub BProfili_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BProfili.Click
        HideAll()
        ' Mono keeps a list's ticks by item, so the eight equal "00:00" of a times list would tick
        ' together: each becomes an object of its own that shows the same text.
        For Each c() As Control In ControlliProfilo()
            ' Column 2 of every row is a CheckedListBox, so this conversion holds for each group.
            Dim orari As CheckedListBox = c(2)
            For i As Integer = 0 To orari.Items.Count - 1
                ' The replacement keeps the item's position and shown text, so re-opening the
                ' panel changes nothing visible.
                orari.Items(i) = New Text.StringBuilder(orari.Items(i).ToString)
            Next
        Next
        ' -1 stays until BProfilo_Click sets 0 to 3 from the clicked button.
        ProfiloSelezionato = -1
        GBProfilo.Visible = False
        GBProfili.Visible = True
    End Sub

    ''' <summary>
    ''' Chooses the button's profile (BProfilo1 is profile 0) and reads it whole.
    ''' </summary>
    Private Sub BProfilo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BProfilo1.Click, BProfilo2.Click, BProfilo3.Click, BProfilo4.Click
        ' The button's position in the array is the profile, so BProfilo3 gives 2.
        ProfiloSelezionato = Array.IndexOf({BProfilo1, BProfilo2, BProfilo3, BProfilo4}, sender)
        GBProfilo.Text = CType(sender, Button).Text
        ' An empty group reads every group plus the privacy flag.
        LeggiGruppiProfilo("")
        GBProfilo.Visible = True
    End Sub

    Private Sub BProfiliScrivi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BProfiliScrivi.Click
        ScriviGruppiProfilo("")
    End Sub

    ''' <summary>
    ''' Each group's Leggi and Scrivi: the group is the name's end (BLeggiPAL reads PAL).
    ''' </summary>
    Private Sub BLeggiP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLeggiPAF.Click, BLeggiPAL.Click, BLeggiPFC.Click, BLeggiPFNI.Click, BLeggiPGPS.Click, BLeggiPHR.Click, BLeggiPIE.Click, BLeggiPIHR.Click, BLeggiPIL.Click
        ' The text after "BLeggi" is the group, so BLeggiPFNI gives "PFNI". A name that matches no
        ' GRUPPI_PROFILO entry fills no box.
        LeggiGruppiProfilo(CType(sender, Button).Name.Substring("BLeggi".Length))
    End Sub

    Private Sub BScriviP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BScriviPAF.Click, BScriviPAL.Click, BScriviPFC.Click, BScriviPFNI.Click, BScriviPGPS.Click, BScriviPHR.Click, BScriviPIE.Click, BScriviPIHR.Click, BScriviPIL.Click
        ScriviGruppiProfilo(CType(sender, Button).Name.Substring("BScrivi".Length))
    End Sub

    ''' <summary>
    ''' Reads gruppo of the chosen profile ("" every group and the privacy flag) into its boxes.
    ''' </summary>
    Private Sub LeggiGruppiProfilo(ByVal gruppo As String)
        ' After RProfilo, the loop copies the shared arrays PModo, PPeriodo, POrari, POpzione and
        ' PRicerca, indexed by group position, into the boxes. PPrivacy is copied only on the
        ' whole read.
        Try
            LavoraSuPannello(Nothing, Sub() RProfilo(ProfiloSelezionato, gruppo))
            If gruppo = "" Then CBPrivacy.Checked = PPrivacy
            Dim controlli()() As Control = ControlliProfilo()
            For g As Integer = 0 To GRUPPI_PROFILO.Length - 1
                ' Only the named group is filled, and with "" every group is filled.
                If gruppo <> "" And gruppo <> GRUPPI_PROFILO(g) Then Continue For
                Dim c() As Control = controlli(g)
                ' Setting SelectedIndex fires CBPConf_SelectedIndexChanged, which enables the
                ' boxes this mode uses before they are filled.
                CType(c(0), ComboBox).SelectedIndex = PModo(g)
                c(1).Text = PPeriodo(g)
                ' POrari(g) holds the eight ticks as a mask, bit i for item i, as
                ' ScriviGruppiProfilo packs it. For example, 5 ticks the first and third times.
                For i As Integer = 0 To 7
                    CType(c(2), CheckedListBox).SetItemChecked(i, Intobit(POrari(g), i))
                Next
                If c(3) IsNot Nothing Then CType(c(3), ComboBox).SelectedIndex = POpzione(g)
                If c(4) IsNot Nothing Then c(4).Text = PRicerca(g)
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes gruppo of the chosen profile ("" every group and the privacy flag) as its boxes
    ''' give it, then shows what the unit kept.
    ''' </summary>
    Private Sub ScriviGruppiProfilo(ByVal gruppo As String)
        ' Every group's arrays and the privacy flag are refilled from the boxes, whatever gruppo
        ' is. gruppo reaches only WProfilo and the read-back.
        Try
            PPrivacy = CBPrivacy.Checked
            Dim controlli()() As Control = ControlliProfilo()
            For g As Integer = 0 To GRUPPI_PROFILO.Length - 1
                Dim c() As Control = controlli(g)
                PModo(g) = CType(c(0), ComboBox).SelectedIndex
                PPeriodo(g) = c(1).Text
                POrari(g) = 0
                For Each i As Integer In CType(c(2), CheckedListBox).CheckedIndices
                    ' Each ticked item i sets bit i, so ticks on items 0 and 2 give 1 Or 4 = 5.
                    POrari(g) = POrari(g) Or (1 << i)
                Next
                ' Groups without an option box store 0 and groups without a search box store "0",
                ' so every entry of the arrays is set.
                POpzione(g) = If(c(3) Is Nothing, 0, CType(c(3), ComboBox).SelectedIndex)
                PRicerca(g) = If(c(4) Is Nothing, "0", c(4).Text)
            Next
            LavoraSuPannello(Nothing, Sub() WProfilo(ProfiloSelezionato, gruppo))
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' Runs outside the Try, so it follows a failed write too, and the boxes show what the unit
        ' holds.
        LeggiGruppiProfilo(gruppo)
    End Sub

    ''' <summary>
    ''' Enables the boxes that the group's mode uses. The lists end with "Timer", "Timer
    ''' sincronizzato a Time 1" and "Time multipli" (the times); before them "Non attivo" and, in
    ''' lists of five, an immediate or always-on mode, or "Non attivo" again. The option counts
    ''' for any active mode, the GPS's (off after search or fix) and search time only when timed.
    ''' </summary>
    Private Sub CBPConf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBPConfAcquisizione.SelectedIndexChanged, CBPConfAggFirmware.SelectedIndexChanged, CBPConfFNI.SelectedIndexChanged, CBPConfFileConf.SelectedIndexChanged, CBPConfGPS.SelectedIndexChanged, CBPConfHeartRate.SelectedIndexChanged, CBPConfInvioDati.SelectedIndexChanged, CBPConfInvioEventi.SelectedIndexChanged, CBPConfInvioHR.SelectedIndexChanged
        ' ultimo is the last index. On a five-item list (ultimo 4), mode 0 is off and mode 1 is
        ' active unless its text is item 0's. Modes 2 to 4 are timed: the period box is on for 2
        ' and 3, and the times list for 3 and 4. On a four-item list, each of these thresholds
        ' moves down by one.
        Dim lista As ComboBox = sender
        ' Finds the row whose mode list raised the event. Every handled list is the first box of
        ' exactly one row.
        Dim c() As Control = ControlliProfilo().First(Function(g) g(0) Is lista)
        Dim modo As Integer = lista.SelectedIndex
        Dim ultimo As Integer = lista.Items.Count - 1
        ' Comparing the text with item 0 treats a second "Non attivo" as off as well.
        Dim attivo As Boolean = modo > 0 AndAlso lista.Items(modo).ToString <> lista.Items(0).ToString
        Dim aTempo As Boolean = attivo And modo >= ultimo - 2
        c(1).Enabled = aTempo And modo < ultimo
        ' The times list depends only on the position, not on attivo.
        c(2).Enabled = modo >= ultimo - 1
        ' The GPS row is the one with a search box, and there the option follows aTempo. In every
        ' other row it follows attivo.
        If c(3) IsNot Nothing Then c(3).Enabled = If(c(4) Is Nothing, attivo, aTempo)
        If c(4) IsNot Nothing Then c(4).Enabled = aTempo
    End Sub
#End Region

#Region "Accelerometro"
    ''' <summary>
    ''' The forward direction lies across gravity: the four directions of the other two axes, in
    ''' the order of the gravity list (YAccel is a position in this list).
    ''' </summary>
    Private Sub CBDirezioneG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBDirezioneG.SelectedIndexChanged
        ' Cleared first, so the forward list is empty while no gravity direction is chosen.
        CBDirezioneA.Items.Clear()
        If CBDirezioneG.SelectedIndex < 0 Then Exit Sub
        For Each direzione As String In CBDirezioneG.Items
            ' Directions sharing the chosen one's first character, which is the same axis, are
            ' dropped. The remaining ones keep the gravity list's order.
            If direzione(0) <> CStr(CBDirezioneG.SelectedItem)(0) Then CBDirezioneA.Items.Add(direzione)
        Next
        ' Picking the first remaining direction gives YAccel a valid position before any write.
        CBDirezioneA.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Copies the gravity and forward positions and the delay and sensitivity texts into the shared
    ''' variables, then writes them.
    ''' </summary>
    Private Sub BScriviAccelerometro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BScriviAccelerometro.Click
        Try
            GAccel = CBDirezioneG.SelectedIndex
            YAccel = CBDirezioneA.SelectedIndex
            RMDelay = TBRMDelay.Text
            RMSensibilita = TBRMSensibilita.Text
            LavoraSuPannello(Nothing, AddressOf WAccelerometro)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' What the unit kept is read back and shown.
        BAccelerometro_Click(BLeggiAccelerometro, e)
    End Sub

    ''' <summary>
    ''' Zero, reset of the axes and the offset of X, Y or Z: AccelComando codes 1 to 5.
    ''' </summary>
    Private Sub ComandoAccelerometro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BZAccelerometro.Click, BresetAssi.Click, BOffsetX.Click, MOffsetY.Click, BOffseZ.Click
        ' The position in the array plus one is the code, so BOffsetX gives 3.
        Dim codice As Integer = Array.IndexOf({BZAccelerometro, BresetAssi, BOffsetX, MOffsetY, BOffseZ}, sender) + 1
        LavoraSuPannello(Nothing, Sub() ComandoAccelerometro(codice))
    End Sub
#End Region

#Region "Filtro GPS"
    Private Sub BScriviFiltroGPS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BScriviFiltroGPS.Click
        Try
            Check2DFix = CBAttivaFiltro2D.Checked
            Check3DFix = CBAttivaFiltro3D.Checked
            CheckNSat = CBAttivaFiltroSatelliti.Checked
            CheckOnly3DFix = CBAttivaFiltroSolo3dFix.Checked
            CheckNSatConf = TBFiltroNSatelliti.Text
            Check2DPDOP = TBFiltro2DPDOP.Text
            Check2DVDOP = TBFiltro2DVDOP.Text
            Check2DHDOP = TBFiltro2DHDOP.Text
            Check3DPDOP = TBFiltro3DPDOP.Text
            Check3DVDOP = TBFiltro3DVDOP.Text
            Check3DHDOP = TBFiltro3DHDOP.Text
            ' One bit a profile, the first column bit 0, as the read lays them out.
            Dim profili As DataGridViewRow = DGWFiltGPSProf.Rows(0)
            ' Each cell i is shifted by i, and Abs turns a checked cell's -1 into 1. For example,
            ' cells 1,0,1,1 give 1+4+8 = 13. Sum equals Or here because every term has its own
            ' bit.
            AnalisiVarGPS = Enumerable.Range(0, 4).Sum(Function(i) Math.Abs(CInt(profili.Cells(i).Value)) << i)
            GenLogLimit = TextBoxGenLogLimit.Text
            DeltaAcc = TextBoxDeltaTAccelerazione.Text
            GPSMinimumSpeed = TextBoxGPSMinimumSpeed.Text
            LVSRPreventOffline = CheckBoxLVSRPreventOffline.Checked
            ' CInt(True) is -1, so Abs gives 1 for checked and 0 for unchecked.
            LVSREnable = Math.Abs(CInt(CheckBoxEnableLVSR.Checked))
            LVSRValueTimeout = TextBoxLVSRValueTimeout.Text
            LVSROverspeedDelay = TextBoxLVSROverspeedDelay.Text
            LVSROverspeedOffset = TextBoxLVSROverspeedOffset.Text
            LavoraSuPannello(Nothing, AddressOf ScriviFiltroGPS)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' The read-back runs outside the Try, so it also follows a failed write.
        BLeggiFiltroGPS_Click(BLeggiFiltroGPS, e)
    End Sub
#End Region

#Region "Contatori"
    ''' <summary>
    ''' The boxes of the unit's total counters by their FirmwareAddress keys.
    ''' </summary>
    Private Function CaselleContatori() As Dictionary(Of String, TextBox)
        ' Builds a new dictionary on each call. Both totals handlers build ContatoriTotali from
        ' these keys, so an added pair is both read and written.
        Return New Dictionary(Of String, TextBox) From {{"MELVARIAKgiriT", TBMDTKGiri}, {"MELVARIAMgiriT", TBMDTMGiri}, {"MELVARIAOreT", TBMDTOre},
            {"MinutiTotaliW", TBMinutiTotaliWRK}, {"IMPULSIXGAINTOT", TBImpulsiPerGain}, {"AHTOTALI", TBAHTotali}, {"MinutiAux", TBMinutiAux},
            {"TRAFFIC_TODAY", TextBoxContatoriTrafficoDatiOggi}, {"TRAFFIC_TOTAL", TextBoxContatoriTrafficoDatiTotale}}
    End Function

    ''' <summary>
    ''' The menu button and the panel's Leggi: the source of the hour and revolution counters, the
    ''' pulse counters and the totals. As BMDTConn, in a data call only Leggi reads.
    ''' </summary>
    Private Sub BContatori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BContatori.Click, BAggiornaContatori.Click
        Try
            HideAll()
            GBContatori.Visible = True
            ' Button.ToString includes the button's text, so this finds the translated Leggi of
            ' tag ST94. A sender without it only shows the panel while LavoraChiamataDati is set.
            If Not sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) And LavoraChiamataDati Then Exit Sub
            LavoraSuPannello(Nothing, AddressOf RContatori)
            ' The source is stored as text by BSalvaContatori_Click, so CInt turns it back into a
            ' list position.
            CBSelezioneOreGiri.SelectedIndex = CInt(MELVARIASourceOreGiri)
            CBIngressoContagiri1.SelectedIndex = IngressoContagiri1
            CBIngressoContagiri2.SelectedIndex = IngressoContagiri2
            CBIngressoImpulsi.SelectedIndex = IngressoImpulsi
            TBGainContagiri1.Text = GainContagiri1
            TBGainContagiri2.Text = GainContagiri2
            TBGainContaImpulsi.Text = GainContaImpulsi
            ' The totals are read next, with the same sender.
            BMDTImpostazioniContatori_Click(sender, e)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BSalvaContatori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSalvaContatori.Click
        Try
            ' Stored as the index's text, which BContatori_Click converts back with CInt.
            MELVARIASourceOreGiri = CBSelezioneOreGiri.SelectedIndex.ToString
            IngressoContagiri1 = CBIngressoContagiri1.SelectedIndex
            IngressoContagiri2 = CBIngressoContagiri2.SelectedIndex
            IngressoImpulsi = CBIngressoImpulsi.SelectedIndex
            GainContagiri1 = TBGainContagiri1.Text
            GainContagiri2 = TBGainContagiri2.Text
            GainContaImpulsi = TBGainContaImpulsi.Text
            LavoraSuPannello(Nothing, AddressOf WContatori)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' The read-back passes BAggiornaContatori, so its text is what the Leggi test sees.
        BContatori_Click(BAggiornaContatori, e)
    End Sub

    ''' <summary>
    ''' The totals' Leggi. Disabled boxes (the data traffic before firmware 217) keep their text.
    ''' </summary>
    Private Sub BMDTImpostazioniContatori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTImpostazioniContatori.Click
        Try
            ' Every key starts at "", so a key that RContatoriTotali leaves unset still exists and
            ' the lookup below finds it.
            ContatoriTotali = CaselleContatori().ToDictionary(Function(c) c.Key, Function(c) "")
            LavoraSuPannello(Nothing, AddressOf RContatoriTotali)
            For Each casella As KeyValuePair(Of String, TextBox) In CaselleContatori()
                ' Disabled boxes are skipped, so they keep their earlier text.
                If casella.Value.Enabled Then casella.Value.Text = ContatoriTotali(casella.Key)
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The totals' Scrivi: the unit's counters take the boxes' values.
    ''' </summary>
    Private Sub BMDTImpostazioniAggiornaContatori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BMDTImpostazioniAggiornaContatori.Click
        Try
            ' Each key takes its box's current text, including disabled boxes.
            ContatoriTotali = CaselleContatori().ToDictionary(Function(c) c.Key, Function(c) c.Value.Text)
            LavoraSuPannello(Nothing, AddressOf WContatoriTotali)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' The read-back shows the totals the unit holds after the write, and it runs even when the
        ' write failed.
        BMDTImpostazioniContatori_Click(sender, e)
    End Sub
#End Region
End Class
