' Handles part of the settings form: saving the WRK, QON and logout comparator page, sending a
' sync command, filling SPN lists by source, and reading the GPS filter page. Values move between
' the controls and shared fields held outside this file. Main.Timer is stopped around the calls to
' WGestAttivazioneProfili, LeggiFiltroGPS and RDW_Command and restarted afterwards. The first two
' calls also run with the controls disabled and the progress group GBPB shown. Rows of check cells
' are packed into integer bitmasks, with bit n taken from cell n, and unpacked the same way when
' the grids are rebuilt.
Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the comparator page into the shared fields and runs WGestAttivazioneProfili. It then
    ''' writes the fields back into the controls, so the page shows whatever the fields hold after
    ''' the call.
    ''' </summary>
    Private Sub BSalvaGestETS_Click(sender As System.Object, e As System.EventArgs) Handles BSalvaGestETS.Click
        Try
            MELVARIASourceOreGiri = CBSelezioneOreGiri.SelectedIndex.ToString
            ' Each grid cell becomes one bit. CInt(True) is -1 in VB, so Math.Abs turns a ticked
            ' cell into 1 and an unticked one into 0. Shift binds tighter than Or, so each line
            ' ORs in cell n shifted left n places; ticks in cells 0, 2 and 7 give 1 + 4 + 128 =
            ' 133.
            MDTWKE = Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(0).Value))
            MDTWKE = CLng(MDTWKE) Or Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(1).Value)) << 1
            MDTWKE = CLng(MDTWKE) Or Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(2).Value)) << 2
            MDTWKE = CLng(MDTWKE) Or Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(3).Value)) << 3
            MDTWKE = CLng(MDTWKE) Or Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(4).Value)) << 4
            MDTWKE = CLng(MDTWKE) Or Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(5).Value)) << 5
            MDTWKE = CLng(MDTWKE) Or Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(6).Value)) << 6
            MDTWKE = CLng(MDTWKE) Or Math.Abs(CInt(DGWStatiWRK.Rows(0).Cells(7).Value)) << 7

            ' The QON grid, like the logout grid further down, has six state cells, so its mask
            ' spans bits 0 to 5 only.
            MDTQON = Math.Abs(CInt(DGWStatiQON.Rows(0).Cells(0).Value))
            MDTQON = CLng(MDTQON) Or Math.Abs(CInt(DGWStatiQON.Rows(0).Cells(1).Value)) << 1
            MDTQON = CLng(MDTQON) Or Math.Abs(CInt(DGWStatiQON.Rows(0).Cells(2).Value)) << 2
            MDTQON = CLng(MDTQON) Or Math.Abs(CInt(DGWStatiQON.Rows(0).Cells(3).Value)) << 3
            MDTQON = CLng(MDTQON) Or Math.Abs(CInt(DGWStatiQON.Rows(0).Cells(4).Value)) << 4
            MDTQON = CLng(MDTQON) Or Math.Abs(CInt(DGWStatiQON.Rows(0).Cells(5).Value)) << 5

            ' Combo choices are stored as their index in text form; a combo with nothing selected
            ' is stored as "-1".
            PolComparat = CBWRKPolarit.SelectedIndex.ToString
            SourceSogliaWKE = TBWRKSogliaComparatore.Text
            SourceComparatore = CBWRKSourceComparatore.SelectedIndex.ToString
            SourceSPNComparatore = CBWRKNSPN.SelectedIndex.ToString

            QONPolComparat = CBQONPolarit.SelectedIndex.ToString
            SourceSogliaQON = TBQONSogliaComparatore.Text
            QONSourceComparatore = CBQONSourceComparatore.SelectedIndex.ToString
            QONSourceSPNComparatore = CBQONSPN.SelectedIndex.ToString

            TIMER_WRK_OFF = TBWRKRitardoOFF.Text
            TIMER_WRK_ON = TBWRKRitardoON.Text
            TIMER_QON_OFF = TBQONRitardoOFF.Text
            TIMER_QON_ON = TBQONRitardoON.Text

            WRK_ABS_SEL = CBWRKAbs.SelectedIndex.ToString
            QON_ABS_SEL = CBQONAbs.SelectedIndex.ToString
            LOGOUT_ABS_SEL = CBLogOutAbs.SelectedIndex.ToString

            ' The aux counter choice is mapped to 0, 1, 2 or 4. Index 3 stores 4, and index 0 or
            ' no selection (-1) falls to Case Else and stores 0.
            Select Case CBContatoreAuxSel.SelectedIndex
                Case 1
                    CONTATORE_AUX_SEL = 1.ToString
                Case 2
                    CONTATORE_AUX_SEL = 2.ToString
                Case 3
                    CONTATORE_AUX_SEL = 4.ToString
                Case Else
                    CONTATORE_AUX_SEL = 0.ToString
            End Select

            LOAD_TIMER_CONT_COMP_ON = TBContatoreAuxTON.Text
            LOAD_TIMER_CONT_COMP_OFF = TBContatoreAuxTOFF.Text

            MDTLOGOUT = Math.Abs(CInt(DGWStatiLogOut.Rows(0).Cells(0).Value))
            MDTLOGOUT = CLng(MDTLOGOUT) Or Math.Abs(CInt(DGWStatiLogOut.Rows(0).Cells(1).Value)) << 1
            MDTLOGOUT = CLng(MDTLOGOUT) Or Math.Abs(CInt(DGWStatiLogOut.Rows(0).Cells(2).Value)) << 2
            MDTLOGOUT = CLng(MDTLOGOUT) Or Math.Abs(CInt(DGWStatiLogOut.Rows(0).Cells(3).Value)) << 3
            MDTLOGOUT = CLng(MDTLOGOUT) Or Math.Abs(CInt(DGWStatiLogOut.Rows(0).Cells(4).Value)) << 4
            MDTLOGOUT = CLng(MDTLOGOUT) Or Math.Abs(CInt(DGWStatiLogOut.Rows(0).Cells(5).Value)) << 5

            LOGOUTPolComparat = CBLogOutPolarit.SelectedIndex.ToString
            SourceSogliaLOGOUT = TBLogOutSogliaComparatore.Text
            LOGOUTSourceComparatore = CBLogOutSourceComparatore.SelectedIndex.ToString
            LOGOUTSourceSPNComparatore = CBLogOutSPN.SelectedIndex.ToString

            TIMER_LOGOUT_OFF = TBLogOutRitardoOFF.Text

            ' The SPN comparator settings are read only when the connected version is above 217,
            ' or is 217 with a letter at or after "J" by string comparison. Otherwise those fields
            ' keep their previous values.
            If VERSIONECONNESSA > 217 Or (VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "J") Then
                compSPNEnaLogout = CheckBoxCompSPNLOGOUTEna.Checked
                compSPNEnaQON = CheckBoxCompSPNQONEna.Checked
                compSPNEnaWRK = CheckBoxCompSPNWRKEna.Checked
                compSPNTypeLogout = ComboBoxCompSPNLOGOUTType.SelectedIndex
                compSPNTypeQON = ComboBoxCompSPNQONType.SelectedIndex
                compSPNTypeWRK = ComboBoxCompSPNWRKType.SelectedIndex
                compSPNSourceLogout = ComboBoxCompSPNLOGOUTSource.SelectedIndex
                compSPNSourceQON = ComboBoxCompSPNQONSource.SelectedIndex
                compSPNSourceWRK = ComboBoxCompSPNWRKSource.SelectedIndex
            End If

            iWrkOpzMode = ComboBoxWrkOpzMode.SelectedIndex
            iQonOpzMode = ComboBoxQonOpzMode.SelectedIndex
            iLogoutOpzMode = ComboBoxLogoutOpzMode.SelectedIndex

            ' Controls are disabled and Main.Timer stopped before WGestAttivazioneProfili runs,
            ' then restored in reverse order. An exception jumps straight to the catch, past the
            ' restore steps.
            DisableAll()
            Main.Timer.Stop()
            GBGestioneETS.Visible = False
            GBPB.Visible = True
            WGestAttivazioneProfili()
            EnableAll()
            GBPB.Visible = False
            GBGestioneETS.Visible = True
            Main.Timer.Start()

            'Riporto i valori sulle grafiche
            TBWRKRitardoOFF.Text = TIMER_WRK_OFF
            ' Reading the fields back lets the page reflect any change WGestAttivazioneProfili
            ' made to them.
            TBWRKRitardoON.Text = TIMER_WRK_ON
            TBQONRitardoOFF.Text = TIMER_QON_OFF
            TBQONRitardoON.Text = TIMER_QON_ON
            ' CInt on the stored index text restores the selection, and "-1" clears it.
            CBSelezioneOreGiri.SelectedIndex = CInt(MELVARIASourceOreGiri)

            'SOGLIA ALTA QWK
            TBWRKSogliaComparatore.Text = SourceSogliaWKE
            CBWRKSourceComparatore.SelectedIndex = CInt(SourceComparatore)
            CBWRKNSPN.SelectedIndex = CInt(SourceSPNComparatore)
            CBWRKPolarit.SelectedIndex = CInt(PolComparat)

            ' The grid is rebuilt from the mask, with (mask >> n) And 1 filling cell n. For
            ' example, 133 gives the row 1,0,1,0,0,0,0,1.
            DGWStatiWRK.Rows.Clear()
            DGWStatiWRK.Rows.Add({CLng(MDTWKE) And 1, (CLng(MDTWKE) >> 1) And 1, (CLng(MDTWKE) >> 2) And 1, (CLng(MDTWKE) >> 3) And 1, (CLng(MDTWKE) >> 4) And 1, (CLng(MDTWKE) >> 5) And 1, (CLng(MDTWKE) >> 6) And 1, (CLng(MDTWKE) >> 7) And 1})

            'SOGLIA BASSA QON
            TBQONSogliaComparatore.Text = SourceSogliaQON
            CBQONSourceComparatore.SelectedIndex = CInt(QONSourceComparatore)
            CBQONSPN.SelectedIndex = CInt(QONSourceSPNComparatore)
            CBQONPolarit.SelectedIndex = CInt(QONPolComparat)

            DGWStatiQON.Rows.Clear()
            ' Only bits 0 to 5 are unpacked here, matching the six cells packed during the save.
            DGWStatiQON.Rows.Add({CLng(MDTQON) And 1, (CLng(MDTQON) >> 1) And 1, (CLng(MDTQON) >> 2) And 1, (CLng(MDTQON) >> 3) And 1, (CLng(MDTQON) >> 4) And 1, (CLng(MDTQON) >> 5) And 1})

            'LOGOUT
            TBLogOutSogliaComparatore.Text = SourceSogliaLOGOUT
            CBLogOutSourceComparatore.SelectedIndex = CInt(LOGOUTSourceComparatore)
            CBLogOutSPN.SelectedIndex = CInt(LOGOUTSourceSPNComparatore)
            CBLogOutPolarit.SelectedIndex = CInt(LOGOUTPolComparat)

            DGWStatiLogOut.Rows.Clear()
            DGWStatiLogOut.Rows.Add({CLng(MDTLOGOUT) And 1, (CLng(MDTLOGOUT) >> 1) And 1, (CLng(MDTLOGOUT) >> 2) And 1, (CLng(MDTLOGOUT) >> 3) And 1, (CLng(MDTLOGOUT) >> 4) And 1, (CLng(MDTLOGOUT) >> 5) And 1})
            TBLogOutRitardoOFF.Text = TIMER_LOGOUT_OFF

            TBLogOutSogliaComparatore.Text = SourceSogliaLOGOUT
            CBLogOutSourceComparatore.SelectedIndex = CInt(LOGOUTSourceComparatore)
            CBLogOutSPN.SelectedIndex = CInt(LOGOUTSourceSPNComparatore)
            CBLogOutPolarit.SelectedIndex = CInt(LOGOUTPolComparat)

            DGWStatiLogOut.Rows.Clear()
            DGWStatiLogOut.Rows.Add({CLng(MDTLOGOUT) And 1, (CLng(MDTLOGOUT) >> 1) And 1, (CLng(MDTLOGOUT) >> 2) And 1, (CLng(MDTLOGOUT) >> 3) And 1, (CLng(MDTLOGOUT) >> 4) And 1, (CLng(MDTLOGOUT) >> 5) And 1})
            TBLogOutRitardoOFF.Text = TIMER_LOGOUT_OFF

            ' se l'elemento è superiore al valore della combo di un elemento azzero al 1° valore
            If (WRK_ABS_SEL >= CBWRKAbs.Items.Count) Then WRK_ABS_SEL = 0
            If (QON_ABS_SEL >= CBQONAbs.Items.Count) Then QON_ABS_SEL = 0
            If (LOGOUT_ABS_SEL >= CBLogOutAbs.Items.Count) Then LOGOUT_ABS_SEL = 0

            ' SelectedIndex accepts -1 or an index below Items.Count. The checks above reset
            ' larger stored values to 0, which would otherwise throw ArgumentOutOfRangeException;
            ' the comparison converts the stored text to a number.
            CBWRKAbs.SelectedIndex = CInt(WRK_ABS_SEL)
            CBQONAbs.SelectedIndex = CInt(QON_ABS_SEL)
            CBLogOutAbs.SelectedIndex = CInt(LOGOUT_ABS_SEL)

            TBContatoreAuxTON.Text = LOAD_TIMER_CONT_COMP_ON
            TBContatoreAuxTOFF.Text = LOAD_TIMER_CONT_COMP_OFF

        Catch ex As Exception
            ' Any failed conversion or control update ends the save at this point and is only
            ' logged.
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the "R72" command through RDW_Command with Main.Timer paused. Unlike the other
    ''' handlers here, nothing is disabled and there is no Try block.
    ''' </summary>
    Private Sub BSincronizza_Click_1(sender As Object, e As EventArgs) Handles BSincronizza.Click
        Main.Timer.Stop()
        RDW_Command("R72", "", "", False, False, "")
        Main.Timer.Start()
    End Sub

    ''' <summary>
    ''' Rebuilds the logout SPN list whenever the source changes, then selects the first entry.
    ''' Index 3 leaves a single "B1" with the list locked, and any other unlisted index, such as -1,
    ''' leaves the list empty but enabled.
    ''' </summary>
    Private Sub CBLogOutSourceComparatore_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBLogOutSourceComparatore.SelectedIndexChanged
        CBLogOutSPN.Items.Clear()
        CBLogOutSPN.Enabled = True
        If CBLogOutSourceComparatore.SelectedIndex = 0 Then  ' canMELVARIA
            For Each item In SPN_MDTMDC
                CBLogOutSPN.Items.Add(item)
            Next
            ' Selecting index 0 requires the source array to hold at least one entry; on an empty
            ' list it would throw.
            CBLogOutSPN.SelectedIndex = 0
        ElseIf CBLogOutSourceComparatore.SelectedIndex = 1 Then 'CAN
            For Each item As Object In SPN_CAN
                CBLogOutSPN.Items.Add(item)
            Next
            CBLogOutSPN.SelectedIndex = 0
        ElseIf CBLogOutSourceComparatore.SelectedIndex = 2 Then 'RS232
            For Each item In SPN_RS232
                CBLogOutSPN.Items.Add(item)
            Next
            CBLogOutSPN.SelectedIndex = 0
        ElseIf CBLogOutSourceComparatore.SelectedIndex = 3 Then 'JOYDWM
            CBLogOutSPN.Items.Add("B1")
            CBLogOutSPN.Enabled = False
            CBLogOutSPN.SelectedIndex = 0
        ElseIf CBLogOutSourceComparatore.SelectedIndex = 4 Then 'CAN SERIAL
            ' Index 4 fills the same SPN_CAN list as index 1.
            For Each item As Object In SPN_CAN
                CBLogOutSPN.Items.Add(item)
            Next
            CBLogOutSPN.SelectedIndex = 0
        ElseIf CBLogOutSourceComparatore.SelectedIndex = 5 Then 'ADL
            For Each item In SPN_ADL
                CBLogOutSPN.Items.Add(item)
            Next
            CBLogOutSPN.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills numero with the SPN names of the type chosen in tipo, as the logout source does:
    ''' internal, CAN 2, RS232, the accelerometer's single "B1" (locked), CAN 1, ADL; the first is
    ''' selected. With no type chosen numero stays empty.
    ''' </summary>
    Public Sub adjSpnComboboxTypes(ByVal tipo As ComboBox, ByVal numero As ComboBox)
        numero.Items.Clear()
        numero.Enabled = True
        ' Uses the same index-to-list mapping as the logout source handler, but adds each array
        ' with AddRange and shares one case for indices 1 and 4.
        Select Case tipo.SelectedIndex
            Case 0
                numero.Items.AddRange(SPN_MDTMDC)
            Case 1, 4
                numero.Items.AddRange(SPN_CAN)
            Case 2
                numero.Items.AddRange(SPN_RS232)
            Case 3
                numero.Items.Add("B1")
                numero.Enabled = False
            Case 5
                numero.Items.AddRange(SPN_ADL)
            Case Else
                ' Leaving here skips the selection below, which would throw on the empty list.
                Exit Sub
        End Select
        numero.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Handles both BLeggiFiltroGPS and BFiltroGPS. The panel is hidden first, then either just
    ''' shown again or refilled after a fresh read.
    ''' </summary>
    Private Sub BLeggiFiltroGPS_Click(sender As System.Object, e As System.EventArgs) Handles BLeggiFiltroGPS.Click, BFiltroGPS.Click
        Try
            HideAll()
            ' Button.ToString returns the type name followed by the button text, so this tests
            ' whether the clicked button's text contains the translated "Leggi" string from tag
            ' ST94. The panel is shown without reading only for a non-matching button with
            ' LavoraChiamataDati True; every other case calls LeggiFiltroGPS first.
            If Not sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) And LavoraChiamataDati = True Then
                GBFiltroGPS.Visible = True
            Else
                Main.Timer.Stop()
                GBPB.Visible = True
                DisableAll()
                LeggiFiltroGPS()
                EnableAll()
                GBPB.Visible = False
                Main.Timer.Start()

                ' The controls are filled from the shared fields only after the read call has
                ' returned.
                CBAttivaFiltro2D.Checked = Check2DFix
                CBAttivaFiltro3D.Checked = Check3DFix
                CBAttivaFiltroSatelliti.Checked = CheckNSat
                CBAttivaFiltroSolo3dFix.Checked = CheckOnly3DFix
                TBFiltroNSatelliti.Text = CheckNSatConf

                TBFiltro2DPDOP.Text = Check2DPDOP
                TBFiltro2DVDOP.Text = Check2DVDOP
                TBFiltro2DHDOP.Text = Check2DHDOP

                TBFiltro3DPDOP.Text = Check3DPDOP
                TBFiltro3DVDOP.Text = Check3DVDOP
                TBFiltro3DHDOP.Text = Check3DHDOP

                DGWFiltGPSProf.Rows.Clear()
                ' This is a four-bit mask; AnalisiVarGPS = 10 (binary 1010) fills the cells
                ' 0,1,0,1.
                DGWFiltGPSProf.Rows.Add({CLng(AnalisiVarGPS) And 1, (CLng(AnalisiVarGPS) >> 1) And 1, (CLng(AnalisiVarGPS) >> 2) And 1, (CLng(AnalisiVarGPS) >> 3) And 1})

                ' Disabled text boxes keep their current text and are not overwritten.
                If TextBoxGenLogLimit.Enabled Then
                    TextBoxGenLogLimit.Text = GenLogLimit
                End If

                GBFiltroGPS.Visible = True

                If TextBoxDeltaTAccelerazione.Enabled Then
                    TextBoxDeltaTAccelerazione.Text = CStr(DeltaAcc)
                End If

                If TextBoxGPSMinimumSpeed.Enabled Then
                    TextBoxGPSMinimumSpeed.Text = GPSMinimumSpeed
                End If

                ' This box is set regardless of version, but it is made editable only further
                ' down.
                CheckBoxLVSRPreventOffline.Checked = LVSRPreventOffline

                If VERSIONECONNESSA > 217 Or (VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "J") Then
                    ' The LVSR values are shown only for version 217J and later. LVSREnable = 1 is
                    ' a comparison, so the box is ticked only when the value is exactly 1.
                    CheckBoxEnableLVSR.Checked = LVSREnable = 1
                    TextBoxLVSRValueTimeout.Text = LVSRValueTimeout
                    TextBoxLVSROverspeedDelay.Text = LVSROverspeedDelay
                    TextBoxLVSROverspeedOffset.Text = LVSROverspeedOffset
                End If

                ' The prevent-offline box becomes editable only for version 218C and later,
                ' checked with the same number-then-letter rule.
                CheckBoxLVSRPreventOffline.Enabled = (VERSIONECONNESSA > 218 Or (VERSIONECONNESSA = 218 And VERSIONECONNESSACHAR >= "C"))
            End If
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub


End Class
