Partial Public Class Setting
    Inherits System.Windows.Forms.Form

#Region "BUTTON"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The main timer is paused around the command and restarted right after it.
        Main.Timer.Stop()

        RDW_Command("R72", "", "")

        Main.Timer.Start()

    End Sub
#End Region

#Region "BSetOffsetCor"
    Private Sub BSetOffsetCor_Click(sender As Object, e As EventArgs) Handles BSetOffsetCor.Click
        Try

            ' Controls stay disabled while the command runs so no other action can start during
            ' it.
            DisableAll()

            Main.Timer.Stop()

            RDW_Command("R75", "", "")

            Main.Timer.Start()

            EnableAll()

        Catch ex As Exception
            ' Any error in the sequence is logged here instead of reaching the user.
            AggiornaLog(ex)
        End Try
    End Sub

#End Region

#Region "Counter Hours"

    ''' <summary>
    ''' Reads all three counters from the unit and copies them into the form. Both callers stop
    ''' Main.Timer around this call.
    ''' </summary>
    Private Sub ReadAndSetSettingCountersData()
        ' Fills the CounterHours* fields that the rest of this method reads.
        MDTRCountersSettings()

        DGCounterHoursE.Rows.Clear()
        ' E keeps its enable flags in bits 0 to 6, one grid cell per bit. For example, 5 gives
        ' cells 1,0,1,0,0,0,0.
        DGCounterHoursE.Rows.Add(New Object() {CounterHoursE_AE And 1, (CounterHoursE_AE >> 1) And 1, (CounterHoursE_AE >> 2) And 1, (CounterHoursE_AE >> 3) And 1, (CounterHoursE_AE >> 4) And 1, (CounterHoursE_AE >> 5) And 1, (CounterHoursE_AE >> 6) And 1})

        CBWorkSettingsModeE.SelectedIndex = CounterHoursE_ConditionAndOr
        ' Numbers are shown as text here and read back from text on save.
        TBDelayOnE.Text = CounterHoursE_ActivationDelayOn
        TBDelayOffE.Text = CounterHoursE_ActivationDelayOff
        TBCounterHoursEValue.Text = CounterHoursE_Threshold
        ' SelectedIndex must be -1 or a valid item index, or Windows Forms throws
        ' ArgumentOutOfRangeException.
        CBCounterHoursEType.SelectedIndex = CounterHoursE_Type
        ' Category is assigned before SPN because changing Category runs adjSpnComboboxTypes on
        ' the SPN box.
        CBCounterHoursECategory.SelectedIndex = CounterHoursE_Category
        CBCounterHoursEPol.SelectedIndex = CounterHoursE_Pol
        CBCounterHoursESPN.SelectedIndex = CounterHoursE_SPN

        DGCounterHoursA.Rows.Clear()
        ' For A the seventh cell is bit 7, not bit 6. For example, 133 gives cells 1,0,1,0,0,0,1.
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
        ' For S the seventh cell is bit 8. This layout must match the shifts used on save.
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

    Private Sub BTNSettingsCounter_Click(sender As Object, e As EventArgs) Handles BTNSettingsCounter.Click
        ' Other groups are hidden first so that only the counters group is visible.
        HideAll()

        GBSettingsCounters.Visible = True

        ' Ferma il ciclo principale prima di effettuare il parse dei pacchetti
        Main.Timer.Stop()

        ReadAndSetSettingCountersData()

        ' Avvia il ciclo principale
        Main.Timer.Start()

    End Sub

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
    ''' The argument is converted to Boolean for each Enabled property. With no argument, every
    ''' field is disabled.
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

    Private Sub BTNReadSettingsCounters_Click(sender As Object, e As EventArgs) Handles BTNReadSettingsCounters.Click
        ' The fields are locked while the unit is being read so their values cannot be edited
        ' mid-update.
        EnableFieldsOfGBSettingsCounters(False)

        ' Ferma il ciclo principale prima di effettuare il parse dei pacchetti
        Main.Timer.Stop()

        ReadAndSetSettingCountersData()

        ' Avvia il ciclo principale
        Main.Timer.Start()

        EnableFieldsOfGBSettingsCounters(True)
    End Sub

    Private Sub BTNSaveSettingsCounters_Click(sender As Object, e As EventArgs) Handles BTNSaveSettingsCounters.Click
        ' Make sure that A/E/S is positive number
        CounterHoursE_AE = Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(0).Value))

        ' Each cell is Or-ed into its own bit, so the cells' order must match the bit positions
        ' used when reading.
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(1).Value)) << 1)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(2).Value)) << 2)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(3).Value)) << 3)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(4).Value)) << 4)
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(5).Value)) << 5)
        ' E uses bit 6 for the seventh cell, the same as when reading.
        CounterHoursE_AE = CounterHoursE_AE Or (Math.Abs(CInt(DGCounterHoursE.Rows(0).Cells(6).Value)) << 6)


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
        ' A puts the seventh cell in bit 7, leaving bit 6 clear, to match the read layout.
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
        ' S puts the seventh cell in bit 8, to match the read layout.
        CounterHoursS_AE = CounterHoursS_AE Or (Math.Abs(CInt(DGCounterHoursS.Rows(0).Cells(6).Value)) << 8)

        CounterHoursS_ConditionAndOr = CBWorkSettingsModeS.SelectedIndex
        CounterHoursS_ActivationDelayOn = TBDelayOnS.Text
        CounterHoursS_ActivationDelayOff = TBDelayOffS.Text
        CounterHoursS_Threshold = TBCounterHoursSValue.Text
        CounterHoursS_Type = CBCounterHoursSType.SelectedIndex
        CounterHoursS_Category = CBCounterHoursSCategory.SelectedIndex
        CounterHoursS_Pol = CBCounterHoursSPol.SelectedIndex
        CounterHoursS_SPN = CBCounterHoursSSPN.SelectedIndex

        ' The fields are locked during the write and read-back so the user cannot change them
        ' halfway.
        EnableFieldsOfGBSettingsCounters(False)

        ' Stop the main cycle while parsing packets
        Main.Timer.Stop()

        ' Write parameters to control unit
        MDTWCountersSettings()

        ' Reading back after the write makes the form show what the unit actually stored, not what
        ' was typed.
        ReadAndSetSettingCountersData()

        ' Start the main cycle
        Main.Timer.Start()

        EnableFieldsOfGBSettingsCounters(True)
    End Sub


    Private Sub Setting_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        ' The tooltip logic runs only when the connected firmware is older than 219.
        If VERSIONECONNESSA < 219 Then

            ' The form's MouseMove is used because a disabled control raises no mouse events of
            ' its own.
            Dim CurrentControl As Control = Me.GetChildAtPoint(e.Location)
            If Not CurrentControl Is Nothing And CurrentControl Is BTNSettingsCounter And Not isTooltipShown Then
                Dim tTip As String = "Funzione disponibile dalla versione 219 del firmware"
                ' The tooltip is anchored at the centre of the button. The Double halves are
                ' converted to Integer offsets.
                TooltipDisabledFunction.Show(tTip, CurrentControl, CurrentControl.Width / 2, CurrentControl.Height / 2)

            Else
                ' Moving off the button hides the tooltip and clears the flag.
                TooltipDisabledFunction.Hide(BTNSettingsCounter)
                isTooltipShown = False
            End If
        End If

    End Sub

#End Region
End Class
