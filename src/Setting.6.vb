Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    Private Sub BLeggiGestETS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLeggiGestETS.Click, BLogOut.Click
        Try
            HideAll()
            DisableAll()
            ' The main timer is paused while the unit is read and restarted only after the read
            ' returns and the controls are enabled again.
            Main.Timer.Stop()
            GBGestioneETS.Visible = False
            GBPB.Visible = True
            ' This call loads every global used below, so all control filling has to come after
            ' it.
            RGestAttivazioneProfili()
            EnableAll()
            GBPB.Visible = False
            GBGestioneETS.Visible = True
            Main.Timer.Start()

            'ETS WRK
            TBWRKRitardoOFF.Text = TIMER_WRK_OFF
            TBWRKRitardoON.Text = TIMER_WRK_ON
            TBQONRitardoOFF.Text = TIMER_QON_OFF
            TBQONRitardoON.Text = TIMER_QON_ON

            TBWRKSogliaComparatore.Text = SourceSogliaWKE
            CBWRKSourceComparatore.SelectedIndex = SourceComparatore
            ' An index past the last item would make SelectedIndex throw and jump to the Catch,
            ' leaving the rest of the screen unfilled. It is reset to 0, and the global keeps that
            ' reset value.
            If SourceSPNComparatore > CBWRKNSPN.Items.Count - 1 Then
                SourceSPNComparatore = 0
            End If
            CBWRKNSPN.SelectedIndex = SourceSPNComparatore
            CBWRKPolarit.SelectedIndex = PolComparat

            DGWStatiWRK.Rows.Clear()
            ' Bits 0 to 7 of the state mask are spread across eight grid cells, bit 0 first. For
            ' example, MDTWKE = 5 gives 1,0,1,0,0,0,0,0. The shift is applied before And.
            DGWStatiWRK.Rows.Add((CLng(MDTWKE) And &H1), (CLng(MDTWKE) >> 1 And &H1), (CLng(MDTWKE) >> 2 And &H1), (CLng(MDTWKE) >> 3 And &H1), (CLng(MDTWKE) >> 4 And &H1), (CLng(MDTWKE) >> 5 And &H1), (CLng(MDTWKE) >> 6 And &H1), (CLng(MDTWKE) >> 7 And &H1))

            'ETS QON
            TBQONSogliaComparatore.Text = SourceSogliaQON
            CBQONSourceComparatore.SelectedIndex = QONSourceComparatore
            If QONSourceSPNComparatore > CBQONSPN.Items.Count - 1 Then
                QONSourceSPNComparatore = 0
            End If
            CBQONSPN.SelectedIndex = QONSourceSPNComparatore
            CBQONPolarit.SelectedIndex = QONPolComparat
            DGWStatiQON.Rows.Clear()
            ' The on-duty mask shows only bits 0 to 5, so it has six cells.
            DGWStatiQON.Rows.Add((CLng(MDTQON) And &H1), (CLng(MDTQON) >> 1 And &H1), (CLng(MDTQON) >> 2 And &H1), (CLng(MDTQON) >> 3 And &H1), (CLng(MDTQON) >> 4 And &H1), (CLng(MDTQON) >> 5 And &H1))

            'ETS LOGOUT
            TBLogOutSogliaComparatore.Text = SourceSogliaLOGOUT
            If LOGOUTSourceComparatore > CBLogOutSourceComparatore.Items.Count - 1 Then
                LOGOUTSourceComparatore = 0
            End If
            CBLogOutSourceComparatore.SelectedIndex = LOGOUTSourceComparatore
            CBLogOutSPN.SelectedIndex = LOGOUTSourceSPNComparatore
            CBLogOutPolarit.SelectedIndex = LOGOUTPolComparat
            DGWStatiLogOut.Rows.Clear()
            DGWStatiLogOut.Rows.Add((CLng(MDTLOGOUT) And &H1), (CLng(MDTLOGOUT) >> 1 And &H1), (CLng(MDTLOGOUT) >> 2 And &H1), (CLng(MDTLOGOUT) >> 3 And &H1), (CLng(MDTLOGOUT) >> 4 And &H1), (CLng(MDTLOGOUT) >> 5 And &H1))
            TBLogOutRitardoOFF.Text = TIMER_LOGOUT_OFF

            ' The comparator options are loaded only from firmware 217J onward. For example, 217K
            ' and 218A pass, but 217I does not. On older units these controls are left as they
            ' were.
            If (VERSIONECONNESSA > 217 Or (VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "J")) Then
                CheckBoxCompSPNLOGOUTEna.Checked = compSPNEnaLogout
                CheckBoxCompSPNQONEna.Checked = compSPNEnaQON
                CheckBoxCompSPNWRKEna.Checked = compSPNEnaWRK

                ' A type or source is selected only when its comparator is enabled. Otherwise the
                ' combo keeps its previous selection.
                If CheckBoxCompSPNLOGOUTEna.Checked = True Then
                    ComboBoxCompSPNLOGOUTType.SelectedIndex = compSPNTypeLogout
                End If
                If CheckBoxCompSPNQONEna.Checked = True Then
                    ComboBoxCompSPNQONType.SelectedIndex = compSPNTypeQON
                End If
                If CheckBoxCompSPNWRKEna.Checked = True Then
                    ComboBoxCompSPNWRKType.SelectedIndex = compSPNTypeWRK
                End If

                If CheckBoxCompSPNLOGOUTEna.Checked = True Then
                    ComboBoxCompSPNLOGOUTSource.SelectedIndex = compSPNSourceLogout
                End If
                If CheckBoxCompSPNQONEna.Checked = True Then
                    ComboBoxCompSPNQONSource.SelectedIndex = compSPNSourceQON
                End If
                If CheckBoxCompSPNWRKEna.Checked = True Then
                    ComboBoxCompSPNWRKSource.SelectedIndex = compSPNSourceWRK
                End If
            End If

            ' The mode values are always shown. Only editing depends on firmware 217O or later.
            ComboBoxWrkOpzMode.SelectedIndex = iWrkOpzMode
            ComboBoxQonOpzMode.SelectedIndex = iQonOpzMode
            ComboBoxLogoutOpzMode.SelectedIndex = iLogoutOpzMode
            ComboBoxWrkOpzMode.Enabled = (VERSIONECONNESSA > 217 Or (VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "O"))

            ComboBoxQonOpzMode.Enabled = (VERSIONECONNESSA > 217 Or (VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "O"))

            ComboBoxLogoutOpzMode.Enabled = (VERSIONECONNESSA > 217 Or (VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "O"))

            If WRK_ABS_SEL > CBWRKAbs.Items.Count - 1 Then
                WRK_ABS_SEL = 0
            End If
            If QON_ABS_SEL > CBQONAbs.Items.Count - 1 Then
                QON_ABS_SEL = 0
            End If
            If LOGOUT_ABS_SEL > CBLogOutAbs.Items.Count - 1 Then
                LOGOUT_ABS_SEL = 0
            End If

            CBWRKAbs.SelectedIndex = WRK_ABS_SEL
            CBQONAbs.SelectedIndex = QON_ABS_SEL
            CBLogOutAbs.SelectedIndex = LOGOUT_ABS_SEL

            ' The stored value is mapped to a list position: 1→1, 2→2, 4→3. Any other value,
            ' including 0 and 3, shows item 0.
            Select Case CONTATORE_AUX_SEL
                Case 1
                    CBContatoreAuxSel.SelectedIndex = 1
                Case 2
                    CBContatoreAuxSel.SelectedIndex = 2
                Case 4
                    CBContatoreAuxSel.SelectedIndex = 3
                Case Else
                    CBContatoreAuxSel.SelectedIndex = 0
            End Select
            TBContatoreAuxTON.Text = LOAD_TIMER_CONT_COMP_ON
            TBContatoreAuxTOFF.Text = LOAD_TIMER_CONT_COMP_OFF

            ' The absence selectors and the auxiliary counter can be edited only from firmware
            ' 218A onward.
            CBWRKAbs.Enabled = (VERSIONECONNESSA > 218 Or (VERSIONECONNESSA = 218 And VERSIONECONNESSACHAR >= "A"))

            CBQONAbs.Enabled = (VERSIONECONNESSA > 218 Or (VERSIONECONNESSA = 218 And VERSIONECONNESSACHAR >= "A"))

            CBLogOutAbs.Enabled = (VERSIONECONNESSA > 218 Or (VERSIONECONNESSA = 218 And VERSIONECONNESSACHAR >= "A"))

            CBContatoreAuxSel.Enabled = (VERSIONECONNESSA > 218 Or (VERSIONECONNESSA = 218 And VERSIONECONNESSACHAR >= "A"))

            TBContatoreAuxTON.Enabled = (VERSIONECONNESSA > 218 Or (VERSIONECONNESSA = 218 And VERSIONECONNESSACHAR >= "A"))

            TBContatoreAuxTOFF.Enabled = (VERSIONECONNESSA > 218 Or (VERSIONECONNESSA = 218 And VERSIONECONNESSACHAR >= "A"))

        Catch ex As Exception
            ' When a failure happens, it is logged here. Controls after the failing step keep
            ' their earlier values.
            AggiornaLog(ex)
        End Try
    End Sub

End Class
