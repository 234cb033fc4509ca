' Enables and disables the controls of the Setting form according to the connected device's
' firmware number and letter, and according to the offline, CAN and FRAM flags read from
' LibraryMELVARIA. DisVersion holds all the version rules. HideAll, EnableAll and DisableAll are
' the entry points: HideAll hides the panels, and EnableAll and DisableAll switch the command
' buttons on or off as a block. HideAll and EnableAll finish by calling DisVersion, so the version
' limits override the blanket settings. DisVersion recomputes the form fields fw217D, fw217E and
' fwCarburante on each call and uses them to enable controls. When LibraryMELVARIA.LavoraOffline
' is set, EnableAll and DisableAll leave the buttons alone, while DisVersion still applies its
' offline rules.
Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rules run in sequence, and a later assignment to the same control overwrites an earlier one,
    ''' so the order of the blocks matters. The "below n" blocks only switch controls off. The test
    ''' for 217 then sets BAdl and ButtonCrashPanic either way, and the offline lines at the end
    ''' have the final say.
    ''' </summary>
    Private Sub DisVersion()
        ' Version rank compares the number first, then the letter. 218 with any letter passes, 217
        ' passes only from letter D on, and 216 never passes. For 217 "F" both this line and the
        ' next give True, while 217 "D" gives True here but False for fw217E.
        fw217D = LibraryMELVARIA.VERSIONECONNESSA > 217 Or (LibraryMELVARIA.VERSIONECONNESSA = 217 And LibraryMELVARIA.VERSIONECONNESSACHAR >= "D")
        fw217E = LibraryMELVARIA.VERSIONECONNESSA > 217 Or (LibraryMELVARIA.VERSIONECONNESSA = 217 And LibraryMELVARIA.VERSIONECONNESSACHAR >= "E")

        fwCarburante = True Or LibraryMELVARIA.VERSIONECONNESSA > 255 Or (LibraryMELVARIA.VERSIONECONNESSA = 217 And LibraryMELVARIA.VERSIONECONNESSACHAR >= "H")

        ' These blocks only ever set Enabled to False. A control they turn off comes back only
        ' when other code enables it, as EnableAll does for its buttons before it calls
        ' DisVersion.
        If LibraryMELVARIA.VERSIONECONNESSA < 207 Then Me.CBHREN.Enabled = False

        If LibraryMELVARIA.VERSIONECONNESSA < 211 Then
            Me.BAdl.Enabled = False
            Me.CBCHIP.Enabled = False
        End If

        If LibraryMELVARIA.VERSIONECONNESSA < 213 Then
            Me.BLogOut.Enabled = False
            Me.TBAPassw2.Enabled = False
            Me.TBAPassw3.Enabled = False
            Me.TBNomeApn2.Enabled = False
            Me.TBNomeApn3.Enabled = False
            Me.TBUserID2.Enabled = False
            Me.TBUserID3.Enabled = False
            Me.CBCambioAPN.Enabled = False
            Me.CBAPNDefault.Enabled = False
            Me.BFiltroGPS.Enabled = False
            Me.CBEspFiltgps.Enabled = False
        End If

        If LibraryMELVARIA.VERSIONECONNESSA < 214 Then
            Me.TBGpsFirmware.Enabled = False
            Me.BCanScan.Enabled = False
        End If

        ' BAdl is also switched off here for firmware below 215, but the test for 217 further down
        ' sets it both ways and alone decides its final state.
        If LibraryMELVARIA.VERSIONECONNESSA < 215 Then
            Me.BCarburante.Enabled = False
            Me.BBatteria.Enabled = False
            Me.BAdl.Enabled = False
            Me.BLogOut.Enabled = False
        End If
        If LibraryMELVARIA.VERSIONECONNESSA < 216 Then
            Me.BConnWifi.Enabled = False
            Me.CBModInvio.Enabled = False
        End If

        ' This runs after the version checks, so a device not working on CAN keeps the scan button
        ' off even with firmware 214 or newer.
        If LibraryMELVARIA.LavoraCan = False Then Me.BCanScan.Enabled = False

        ' This test sets both states, so it overrides the earlier disabling of BAdl: firmware 215
        ' or 216 ends with BAdl off, and 217 or newer ends with it on.
        If LibraryMELVARIA.VERSIONECONNESSA >= 217 Then
            Me.BAdl.Enabled = True
            Me.ButtonCrashPanic.Enabled = True
        Else
            Me.BAdl.Enabled = False
            Me.ButtonCrashPanic.Enabled = False
        End If
        ' And binds before Or, so offline work alone enables the crash log group. Otherwise the
        ' group needs both the crash/panic button enabled (firmware 217 or newer) and
        ' FRAM_PRESENTE.
        Me.GroupBoxCrashLog.Enabled = ButtonCrashPanic.Enabled And LibraryMELVARIA.FRAM_PRESENTE Or LibraryMELVARIA.LavoraOffline

        ' Each export option uses the same pair of lines: it is enabled from firmware 217, and on
        ' older firmware the next line copies the just-cleared Enabled into Checked. With 216 the
        ' box therefore ends both disabled and unchecked, so a tick left from an earlier state
        ' cannot stay selected while greyed out.
        Me.CBEspADL.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspADL.Checked = CBEspADL.Enabled
        Me.CBEspCraPan.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspCraPan.Checked = CBEspCraPan.Enabled
        Me.CBEspSpnADL.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspSpnADL.Checked = CBEspSpnADL.Enabled
        Me.CBEspSpnOBD.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspSpnOBD.Checked = CBEspSpnOBD.Enabled
        Me.CBEspCan1.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspCan1.Checked = CBEspCan1.Enabled
        Me.CBEspCan2.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspCan2.Checked = CBEspCan2.Enabled
        Me.CBEspSPNRS232.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspSPNRS232.Checked = CBEspSPNRS232.Enabled
        Me.CBEspSPNMDTMDCACC.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspSPNMDTMDCACC.Checked = CBEspSPNMDTMDCACC.Enabled
        Me.CBEspSPNDIAIMDT.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        If Not LibraryMELVARIA.VERSIONECONNESSA >= 217 Then Me.CBEspSPNDIAIMDT.Checked = CBEspSPNDIAIMDT.Enabled

        ' The maximum-speed and HMI export boxes follow the same pattern but need 217E, so 217
        ' with letter D leaves them disabled and unchecked.
        Me.CBEspVmax.Enabled = fw217E
        If Not fw217E Then Me.CBEspVmax.Checked = CBEspVmax.Enabled

        Me.CheckBoxExpHMI.Enabled = fw217E
        If Not fw217E Then Me.CheckBoxExpHMI.Checked = CheckBoxExpHMI.Enabled


        ' For the blink options and their on and off time boxes, only Enabled changes here. Their
        ' check state and text are left as they are on older firmware.
        Me.CheckBoxRL1MELVARIA_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.CheckBoxRL2MELVARIA_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        Me.CheckBoxRL1MDCL_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.CheckBoxRL2MDCL_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.CheckBoxRL3MDCL_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        Me.CheckBoxRL1MDC_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.CheckBoxRL2MDC_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.CheckBoxRL3MDC_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.CheckBoxRL4MDC_blink.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217


        Me.TextBoxRL1MELVARIA_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL2MELVARIA_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        Me.TextBoxRL1MDCL_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL2MDCL_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL3MDCL_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        Me.TextBoxRL1MDC_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL2MDC_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL3MDC_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL4MDC_blink_tON.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        Me.TextBoxRL1MELVARIA_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL2MELVARIA_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        Me.TextBoxRL1MDCL_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL2MDCL_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL3MDCL_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        Me.TextBoxRL1MDC_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL2MDC_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL3MDC_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxRL4MDC_blink_tOFF.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217

        'TextBoxGenLogLimit

        Me.TextBoxGenLogLimit.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.TextBoxDeltaTAccelerazione.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        ' This needs 217H or later: 217 with letter G fails, while 218 passes whatever its letter.
        Me.TextBoxGPSMinimumSpeed.Enabled = LibraryMELVARIA.VERSIONECONNESSA > 217 Or (LibraryMELVARIA.VERSIONECONNESSA = 217 And LibraryMELVARIA.VERSIONECONNESSACHAR >= "H")
        Me.CBHTTPS.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217


        Me.GroupBoxConfSogliaDati.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        Me.GroupBoxContatoriSogliaDati.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217
        ' The value set here for GroupBoxCrashLogAdvanced is replaced by the assignment from
        ' LavoraOffline at the end of the method. That last assignment decides it: enabled when
        ' online, disabled when offline.
        Me.GroupBoxCrashLogAdvanced.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217 And (LibraryMELVARIA.FRAM_PRESENTE Or LibraryMELVARIA.LavoraOffline)
        ' Offline work enables the Vmax group even when the firmware is below 217.
        Me.GroupBoxVmax.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217 Or LibraryMELVARIA.LavoraOffline
        Me.GroupBoxCrashLogAdvanced.Enabled = LibraryMELVARIA.VERSIONECONNESSA >= 217 And (LibraryMELVARIA.FRAM_PRESENTE Or LibraryMELVARIA.LavoraOffline)
        ' The fuel reload timer box needs only 217D, while the Vmax and HMI controls below need
        ' 217E.
        Me.TBCarbTimerDeltaRld.Enabled = fw217D
        Me.Bvmax.Enabled = fw217E
        Me.ButtonHMI.Enabled = fw217E
        Me.GroupBoxHMITest.Enabled = fw217E

        Me.GroupBoxCarburante.Enabled = fwCarburante
        Me.ButtonCarburante.Enabled = fwCarburante

        ' These lines run last and override earlier lines for the same controls. As a result,
        ' offline work always ends with the advanced parameters, the advanced crash log group and
        ' the FM read and write buttons disabled.
        GroupBoxAdvancedPar.Enabled = Not LibraryMELVARIA.LavoraOffline
        GroupBoxCrashLogAdvanced.Enabled = Not LibraryMELVARIA.LavoraOffline
        BLeggiFMPR.Enabled = Not LibraryMELVARIA.LavoraOffline
        BScriviParametriFM.Enabled = Not LibraryMELVARIA.LavoraOffline

    End Sub

    ''' <summary>
    ''' Hides every panel so that the caller can then show just one. It re-runs DisVersion so the
    ''' enabled state matches the currently connected firmware.
    ''' </summary>
    Sub HideAll()
        GBAccelerometro.Visible = False
        GBMDTConnessione.Visible = False
        GBMDTParametri.Visible = False
        GBMDTSetupRTC.Visible = False
        ' Copies the new visibility to the main form's GBMDTSetupRTC_Visible so that form sees the
        ' RTC panel as hidden. It reads the value after the line above has set it, so it is False
        ' here.
        My.Forms.Main.GBMDTSetupRTC_Visible = GBMDTSetupRTC.Visible
        GBContatori.Visible = False
        GBMDTConnFTP.Visible = False
        GBMDTApn.Visible = False
        GBProfili.Visible = False
        GBPayload.Visible = False
        GBAdvanced.Visible = False
        GBGestioneSD.Visible = False
        GBGain.Visible = False
        GBAdl.Visible = False
        GBGestioneETS.Visible = False
        GBFiltroGPS.Visible = False
        GBCanScan.Visible = False
        GBCarburante.Visible = False
        GBGestioneBatteria.Visible = False
        GBConfigurazioneIO.Visible = False
        GBConnWifi.Visible = False
        GroupBoxCrashPanic.Visible = False
        GroupBoxVmax.Visible = False
        GroupBoxHMI.Visible = False
        GroupBoxCarburante.Visible = False
        GBSettingsCounters.Visible = False
        DisVersion()
    End Sub

    ''' <summary>
    ''' Enables the command buttons as a block, then calls DisVersion to switch off what the
    ''' connected firmware does not support. If DisVersion ran first, this block would re-enable
    ''' those controls.
    ''' </summary>
    Sub EnableAll()
        If LibraryMELVARIA.LavoraOffline Then Exit Sub ' se lavoro offline avrò già attivato i miei controlli
        Me.BMDTConn.Enabled = True
        Me.BMDTSetupRTC.Enabled = True
        Me.BContatori.Enabled = True
        Me.BMDCParametri.Enabled = True
        Me.BGotoMain.Enabled = True
        Me.BAggiornaContatori.Enabled = True
        Me.BSalvaContatori.Enabled = True
        Me.BMDTSincronizzaRTC.Enabled = True
        Me.BMDTAggiornaConn.Enabled = True
        Me.BMDTSalvaConn.Enabled = True

        Me.BMDTRTCAggiorna.Enabled = True
        Me.BMDTRTCAggiorna.Enabled = True
        Me.BMDTImpostazioniAggiornaContatori.Enabled = True
        Me.BMDTImpostazioniContatori.Enabled = True
        Me.BMDTConnFTP.Enabled = True
        Me.BMDTAPNLeggi.Enabled = True
        Me.BMDTAPNLeggi.Enabled = True
        Me.BAPNScrivi.Enabled = True
        Me.BMDTConnAPN.Enabled = True

        Me.BProfili.Enabled = True
        Me.BProfilo1.Enabled = True
        Me.BProfilo2.Enabled = True
        Me.BProfilo3.Enabled = True
        Me.BProfilo4.Enabled = True
        Me.BProfiliScrivi.Enabled = True
        Me.BAccelerometro.Enabled = True
        Me.BOffsetX.Enabled = True
        Me.MOffsetY.Enabled = True
        Me.BOffseZ.Enabled = True
        Me.BZAccelerometro.Enabled = True
        Me.BLeggiAccelerometro.Enabled = True
        Me.BScriviAccelerometro.Enabled = True
        Me.BAdl.Enabled = True
        Me.BReadEvent.Enabled = True
        Me.BReadHR.Enabled = True
        Me.BReadLog.Enabled = True
        Me.BReadPayload.Enabled = True
        Me.BGestioneSD.Enabled = True
        Me.BAdvanced.Enabled = True
        Me.BFormattaSD.Enabled = True
        Me.BGainLeggi.Enabled = True
        Me.BScriviGain.Enabled = True
        Me.BGain.Enabled = True
        Me.BLeggiGestETS.Enabled = True
        Me.BSalvaGestETS.Enabled = True
        Me.GBGestioneETS.Enabled = True
        Me.BLogOut.Enabled = True
        Me.BFiltroGPS.Enabled = True
        Me.BLeggiFiltroGPS.Enabled = True
        Me.BScriviFiltroGPS.Enabled = True
        Me.BStartRecord.Enabled = True
        Me.BCanScan.Enabled = True
        Me.BLeggiBatteria.Enabled = True
        Me.BScriviBatteria.Enabled = True
        Me.BBatteria.Enabled = True
        Me.BCarburante.Enabled = True
        Me.BLeggiCarburante.Enabled = True
        Me.BScriviCarburante.Enabled = True
        Me.BConfIOLeggi.Enabled = True
        Me.BConfIOScrivi.Enabled = True
        Me.BConfIO.Enabled = True
        Me.BScanWifi.Enabled = True
        Me.BConnWifi.Enabled = True
        Me.BConnWifiScrivi.Enabled = True
        Me.BConnWifiLeggi.Enabled = True
        ' ButtonCrashPanic, Bvmax and ButtonHMI are switched on here without condition, and then
        ' DisVersion sets them again from the firmware version.
        Me.ButtonCrashPanic.Enabled = True
        Me.Bvmax.Enabled = True
        Me.ButtonHMI.Enabled = True

        Me.ButtonCarburante.Enabled = True
        Me.ButtonCarburanteLeggi.Enabled = True
        Me.ButtonCarburanteScrivi.Enabled = True
        DisVersion()

        ' GBPB is hidden here and shown by DisableAll, so its visibility follows whether the
        ' buttons are locked.
        GBPB.Visible = False
    End Sub

    ''' <summary>
    ''' Locks the command buttons as a block. Unlike EnableAll it does not call DisVersion, because
    ''' turning controls off cannot exceed any version limit.
    ''' </summary>
    Sub DisableAll()
        If LibraryMELVARIA.LavoraOffline Then Exit Sub ' se lavoro offline avrò già attivato i miei controlli
        Me.BMDTConn.Enabled = False
        Me.BMDTSetupRTC.Enabled = False
        Me.BContatori.Enabled = False
        Me.BMDCParametri.Enabled = False
        Me.BGotoMain.Enabled = False
        Me.BAggiornaContatori.Enabled = False
        Me.BSalvaContatori.Enabled = False
        Me.BMDTSincronizzaRTC.Enabled = False
        Me.BMDTAggiornaConn.Enabled = False
        Me.BMDTSalvaConn.Enabled = False
        Me.BReadEvent.Enabled = False
        Me.BReadHR.Enabled = False
        Me.BReadLog.Enabled = False
        Me.BReadPayload.Enabled = False
        Me.BMDTAPNLeggi.Enabled = False
        Me.BMDTAPNLeggi.Enabled = False
        Me.BAPNScrivi.Enabled = False
        Me.BFormattaSD.Enabled = False

        Me.BMDTRTCAggiorna.Enabled = False
        Me.BMDTRTCAggiorna.Enabled = False
        Me.BMDTImpostazioniAggiornaContatori.Enabled = False
        Me.BMDTImpostazioniContatori.Enabled = False
        Me.BMDTConnFTP.Enabled = False
        Me.BMDTConnAPN.Enabled = False
        Me.BProfili.Enabled = False
        Me.BProfilo1.Enabled = False
        Me.BProfilo2.Enabled = False
        Me.BProfilo3.Enabled = False
        Me.BProfilo4.Enabled = False
        Me.BProfiliScrivi.Enabled = False
        Me.BAccelerometro.Enabled = False
        Me.BAccelerometro.Enabled = False
        Me.BGestioneSD.Enabled = False
        Me.BAdvanced.Enabled = False
        Me.BOffsetX.Enabled = False
        Me.MOffsetY.Enabled = False
        Me.BOffseZ.Enabled = False
        Me.BZAccelerometro.Enabled = False
        Me.BLeggiAccelerometro.Enabled = False
        Me.BScriviAccelerometro.Enabled = False
        Me.BAdl.Enabled = False
        Me.BGainLeggi.Enabled = False
        Me.BScriviGain.Enabled = False
        Me.BGain.Enabled = False
        Me.GBGestioneETS.Enabled = False
        Me.BLeggiGestETS.Enabled = False
        Me.BSalvaGestETS.Enabled = False
        Me.BLogOut.Enabled = False
        Me.BFiltroGPS.Enabled = False
        Me.BLeggiFiltroGPS.Enabled = False
        Me.BScriviFiltroGPS.Enabled = False
        Me.BStartRecord.Enabled = False
        Me.BCanScan.Enabled = False
        Me.BLeggiBatteria.Enabled = False
        Me.BScriviBatteria.Enabled = False
        Me.BBatteria.Enabled = False
        Me.BCarburante.Enabled = False
        Me.BLeggiCarburante.Enabled = False
        Me.BScriviCarburante.Enabled = False
        Me.BConfIOLeggi.Enabled = False
        Me.BConfIOScrivi.Enabled = False
        Me.BConfIO.Enabled = False
        Me.BScanWifi.Enabled = False
        Me.BConnWifi.Enabled = False
        Me.BConnWifiScrivi.Enabled = False
        Me.BConnWifiLeggi.Enabled = False
        Me.ButtonCrashPanic.Enabled = False
        Me.Bvmax.Enabled = False
        Me.ButtonHMI.Enabled = False
        Me.ButtonCarburante.Enabled = False
        Me.ButtonCarburanteLeggi.Enabled = False
        Me.ButtonCarburanteScrivi.Enabled = False
        ' GBPB stays shown while the buttons are locked, until EnableAll hides it again.
        GBPB.Visible = True
    End Sub

End Class
