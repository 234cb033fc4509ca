''' <summary>
''' Maps setting names to device memory addresses for the firmware version given.
''' </summary>
Public Class FirmwareAddress
    Private addressList As New Dictionary(Of String, Integer)
    Public Sub New(firmwareVersion As Integer)
        addressList = New Dictionary(Of String, Integer)
        ' Below 219 the old layout is used with base 129792, otherwise base 14848. Counter offsets
        ' from GRCONF differ between the layouts, while the sensor offsets (100 to 136) are the
        ' same in both.
        If firmwareVersion < 219 Then
            'Impostazioni principali
            addressList.Add("GRCONF", &H1FB00) '129792 (firmware vecchio)
            addressList.Add("MELVARIAKgiriT", addressList("GRCONF") + 300) '129792 + 300
            addressList.Add("MELVARIAMgiriT", addressList("GRCONF") + 304) '129792 + 304
            addressList.Add("MELVARIAOreT", addressList("GRCONF") + 312) '129792 + 312
            addressList.Add("MinutiTotaliW", addressList("GRCONF") + 308)
            addressList.Add("IMPULSIXGAINTOT", addressList("GRCONF") + 316)
            addressList.Add("AHTOTALI", addressList("GRCONF") + 340)
            addressList.Add("TRAFFIC_TODAY", addressList("GRCONF") + 320)
            addressList.Add("TRAFFIC_TOTAL", addressList("GRCONF") + 324)

            'sensors
            addressList.Add("G_VBint", &H1FB64) '129792 + 100
            addressList.Add("G_VBext", &H1FB68) '129792 + 104
            addressList.Add("G_VAux", &H1FB6C) '129792 + 108
            addressList.Add("G[X]", &H1FB80) '129792 + 128
            addressList.Add("G[Y]", &H1FB84) '129792 + 132
            addressList.Add("G[Z]", &H1FB88) '129792 + 136
        Else
            addressList.Add("GRCONF", &H3A00) '14848
            addressList.Add("MELVARIAKgiriT", addressList("GRCONF") + 2560) '17408
            addressList.Add("MELVARIAMgiriT", addressList("GRCONF") + 2564) '17412
            addressList.Add("MELVARIAOreT", addressList("GRCONF") + 2572) '17420
            addressList.Add("MinutiTotaliW", addressList("GRCONF") + 2568)
            addressList.Add("IMPULSIXGAINTOT", addressList("GRCONF") + 2576)
            addressList.Add("AHTOTALI", addressList("GRCONF") + 2596)
            addressList.Add("TRAFFIC_TODAY", addressList("GRCONF") + 2580)
            addressList.Add("TRAFFIC_TOTAL", addressList("GRCONF") + 2584)
            ' These addresses are absolute, not relative to GRCONF, and exist only for firmware
            ' 219 and above. Four-byte fields step by 4 and one-byte fields by 1.
            addressList.Add("CounterHoursE_AE", 519)
            addressList.Add("CounterHoursA_AE", 523)
            addressList.Add("CounterHoursS_AE", 527)
            addressList.Add("CounterHoursE_Category", 531)
            addressList.Add("CounterHoursA_Category", 532)
            addressList.Add("CounterHoursS_Category", 533)
            addressList.Add("CounterHoursE_ValueType", 534)
            addressList.Add("CounterHoursA_ValueType", 535)
            addressList.Add("CounterHoursS_ValueType", 536)
            addressList.Add("CounterHoursE_Threshold", 537)
            addressList.Add("CounterHoursA_Threshold", 541)
            addressList.Add("CounterHoursS_Threshold", 545)
            addressList.Add("CounterHoursE_Pol", 549)
            addressList.Add("CounterHoursA_Pol", 550)
            addressList.Add("CounterHoursS_Pol", 551)
            addressList.Add("CounterHoursE_SPN", 552)
            addressList.Add("CounterHoursA_SPN", 553)
            addressList.Add("CounterHoursS_SPN", 554)
            addressList.Add("CounterHoursE_ConditionAndOr", 555)
            addressList.Add("CounterHoursA_ConditionAndOr", 556)
            addressList.Add("CounterHoursS_ConditionAndOr", 557)
            addressList.Add("CounterHoursE_ActivationDelayOn", 561)
            addressList.Add("CounterHoursE_ActivationDelayOff", 565)
            addressList.Add("CounterHoursA_ActivationDelayOn", 569)
            addressList.Add("CounterHoursA_ActivationDelayOff", 573)
            addressList.Add("CounterHoursS_ActivationDelayOn", 577)
            addressList.Add("CounterHoursS_ActivationDelayOff", 581)
            'indirizzo START + numero di byte da START
            addressList.Add("G_VBint", &H3A64) '14848 + 100
            addressList.Add("G_VBext", &H3A68) '14848 + 104
            addressList.Add("G_VAux", &H3A6C) '14848 + 108
            addressList.Add("G[X]", &H3A80) '14848 + 128
            addressList.Add("G[Y]", &H3A84) '14848 + 132
            addressList.Add("G[Z]", &H3A88) '14848 + 136


        End If

        ' Addresses the sources do not give, the same for every version. Each value is read and
        ' written through its name: a string takes 50 bytes (R0S/W0S), a number 1, 2 or 4 bytes
        ' (R07, R08, R04) and a decimal 4 (R09).
        AggiungiBlocco(56000, "Host:50", "Dir:50", "User:50", "Code:50", "Psw:50", "Port:2", "PortaSocket:2",
                       "MaxPostSize:4", "maxoldday:2", "CHIP:1", "HREN:1", "ShTrLo:1", "RChProf:1", "MOD_INVIO:1",
                       "MAX_ATTEMP_FILE_DELETE:1", "OLD_FILE_ACTION:1", "DUMMYACT:1", "HTTPS:1",
                       "TRAFFIC_CONTROL_ENABLED:1", "TRAFFIC_CONTROL_VALUE:4")
        AggiungiBlocco(56300, "GAccel:1", "YAccel:1", "RMDelay:2", "RMSensibilita:2")
        AggiungiBlocco(56400, "Check2DFix:1", "Check3DFix:1", "CheckNSat:1", "CheckOnly3DFix:1", "CheckNSatConf:1",
                       "AnalisiVarGPS:1", "GPSMinimumSpeed:1", "LVSRPreventOffline:1", "LVSREnable:1",
                       "LVSROverspeedOffset:1", "Check2DPDOP:4", "Check2DVDOP:4", "Check2DHDOP:4", "Check3DPDOP:4",
                       "Check3DVDOP:4", "Check3DHDOP:4", "GenLogLimit:2", "DeltaAcc:2", "LVSRValueTimeout:2",
                       "LVSROverspeedDelay:2")
        AggiungiBlocco(56500, "MDTWKE:1", "MDTQON:1", "MDTLOGOUT:1", "SourceComparatore:1", "SourceSPNComparatore:1",
                       "PolComparat:1", "QONSourceComparatore:1", "QONSourceSPNComparatore:1", "QONPolComparat:1",
                       "LOGOUTSourceComparatore:1", "LOGOUTSourceSPNComparatore:1", "LOGOUTPolComparat:1",
                       "compSPNEnaWRK:1", "compSPNEnaQON:1", "compSPNEnaLogout:1", "compSPNTypeWRK:1",
                       "compSPNTypeQON:1", "compSPNTypeLogout:1", "compSPNSourceWRK:1", "compSPNSourceQON:1",
                       "compSPNSourceLogout:1", "iWrkOpzMode:1", "iQonOpzMode:1", "iLogoutOpzMode:1", "WRK_ABS_SEL:1",
                       "QON_ABS_SEL:1", "LOGOUT_ABS_SEL:1", "CONTATORE_AUX_SEL:1", "MELVARIASourceOreGiri:1",
                       "SourceSogliaWKE:4", "SourceSogliaQON:4", "SourceSogliaLOGOUT:4", "TIMER_WRK_ON:2",
                       "TIMER_WRK_OFF:2", "TIMER_QON_ON:2", "TIMER_QON_OFF:2", "TIMER_LOGOUT_OFF:2",
                       "LOAD_TIMER_CONT_COMP_ON:2", "LOAD_TIMER_CONT_COMP_OFF:2")
        ' APN, FTP, the clock's GPS update and WiFi. Each WiFi list (the networks set, the networks
        ' the unit finds) is one text: networks joined by "|", their fields by "~".
        AggiungiBlocco(58000, "APNPinAutomatico:1", "APNPin:4", "USIM:1", "CambioAPN:1", "APNDefault:1", "NetworkType:1",
                       "LTEType:1", "NomeApn1:50", "UserApn1:50", "PswApn1:50", "NomeApn2:50", "UserApn2:50",
                       "PswApn2:50", "NomeApn3:50", "UserApn3:50", "PswApn3:50", "ServerFTP:50", "PortaFTP:2",
                       "UserFTP:50", "PswFTP:50", "DirFirmwareFTP:50", "DirConfFTP:50", "DirLogFTP:50",
                       "RTCAggiornamentoGPS:1", "WifiPort:24", "WifiSearchString:24", "WifiAssociazioneRete:1",
                       "WifiReti:94", "WifiRetiTrovate:94")
        ' The peripherals' live state, read by Main's poll: consecutive registers from each key,
        ' bytes (R07) a step of 1, numbers (R08, R09) of 4, texts (R0S) of 20.
        ' MDC: digital inputs 1-8, relays 1-4, J1939, fiscal, work, remote, key (bytes).
        addressList.Add("MDC_IO", 300)
        ' MDC: analog inputs 1-8, external voltage (decimals); engine RPM (number).
        addressList.Add("MDC_AI", 320)
        addressList.Add("MDC_RPM", 360)
        ' ETS (the MDCL and the NFC reader): inputs pos. 1-2, neg. 1-2, relays 1-3 (bytes); inputs
        ' 0-5V and 0-10V (decimals); UID read (text).
        addressList.Add("ETS_IO", 300)
        addressList.Add("ETS_AI", 320)
        addressList.Add("ETS_UID", 330)
        ' MEA: speed, pulses, km/h limit, settings corrupted, I/O error (numbers).
        addressList.Add("MEA_STATO", 300)
        ' MTWifi, in the unit: modem, network, DHCP, IP, subnet, gateway, MAC, SSID, up time,
        ' networks found, networks analysed (texts).
        addressList.Add("MTW_STATO", 57000)
        ' The peripherals the unit has found, one byte each (1 present): MDCL, NFC reader, battery
        ' guard, MTWifi, FRAM, gyroscope, HMI, MEA.
        addressList.Add("PERIFERICHE", 57300)
        ' The unit's settings of Setting's panels (LeggiRegistri, ScriviRegistri). Gain: the
        ' correction of each measure (decimals).
        AggiungiBlocco(60000, "GainVBint:4", "GainVBext:4", "GainX:4", "GainY:4", "GainZ:4", "GainVAux:4",
                       "GainCorrente:4", "GainCorr1:4", "GainCorr2:4", "GainCorr3:4")
        ' Battery: sensor type, polarity and input (positions in their lists), cells, analysis time;
        ' reset, minimum and topped-up cell voltages (decimals).
        AggiungiBlocco(60100, "BattTipoSensore:1", "BattPolSensore:1", "BattInSensore:1", "BattNElementi:1",
                       "BattTempoAnalisi:2", "BattVElementoReset:4", "BattVElementoMinimo:4", "BattBiberon:4")
        ' Fuel tank: the analog input, the SPN multiplier, how many samples, the delta timer, the
        ' curve filter; then the samples' inputs and their outputs (20 decimals each).
        AggiungiBlocco(60200, "CarbIngAssoc:1", "CarbNumeroDecimali:1", "CarbNumeroCampioni:1", "CarbTimerDeltaRld:2",
                       "CarbCoefficienteCurva:4", "CarbCampioniIn:80", "CarbCampioniOut:80")
        ' I/O: one byte a relay (MELVARIA 1-2, MDCL 1-3, MDC 1-4) for normally open and blink, then
        ' the blink's on and off times (hundredths of a second).
        AggiungiBlocco(60400, "ReleNA:9", "ReleBlink:9", "ReleBlinkTOn:18", "ReleBlinkTOff:18")
        ' Advanced: the firmware and parameters to load, the phone number, the parameters loaded and
        ' the GPS firmware (texts); the crash log's program number, position, size and carry.
        AggiungiBlocco(60500, "NewFM:50", "NewPR:50", "NTel:50", "CurPR:50", "GpsFirmware:50",
                       "CLAdvProgNumber:4", "CLAdvCurrentPos:4", "CLAdvMaxSize:4", "CLAdvRiporto:4")

        ' The Setting window's accelerometer action (AccelComando: 1 zero, 2 reset of the axes,
        ' 3-5 offset of X, Y, Z), the unit's AUX minutes and its pulse counters (input, gain).
        AggiungiBlocco(59000, "AccelComando:1", "MinutiAux:4", "IngressoContagiri1:1", "IngressoContagiri2:1",
                       "IngressoImpulsi:1", "GainContagiri1:4", "GainContagiri2:4", "GainContaImpulsi:4")
        ' Profiles 0-3, each from 59100 + 100 * profile: its privacy flag, then for each group of
        ' GRUPPI_PROFILO "Profilo<n>_<group>_" mode, option, times mask, period and search time.
        For profilo As Integer = 0 To 3
            Dim campi As New List(Of String) From {"Profilo" & profilo & "_Privacy:1"}
            For Each gruppo As String In LibraryMELVARIA.GRUPPI_PROFILO
                For Each campo As String In {"Modo:1", "Opzione:1", "Orari:1", "Periodo:2", "Ricerca:2"}
                    campi.Add("Profilo" & profilo & "_" & gruppo & "_" & campo)
                Next
            Next
            AggiungiBlocco(59100 + 100 * profilo, campi.ToArray())
        Next

        ' The SD card's free space in KB (R04), shown by the SD panel.
        AggiungiBlocco(61000, "SDSpazioResiduo:4")

        ' The SPN window's tables (LibraryMELVARIA, "SPN tabelle"): one address a row, where the unit
        ' keeps the whole row as one record, its cells after the name separated by "|" (R0S/W0S); a
        ' block's size is its number of rows. The MDC keeps its own tables (AI_MDC, DI_MDC,
        ' SEGNALI_MDC) in its memory, node 2. The settings beside the tables follow the sizes above.
        AggiungiBlocco(62000, "SPN_MDTMDC:110", "SPN_CAN1:50", "SPN_CAN2:50", "SPN_RS232:20", "SPN_URTI:8", "SPN_ADL:22",
                       "AI_MELVARIA:6", "SEGNALI_MELVARIA:60", "OBD_SPN:143")
        AggiungiBlocco(62500, "ABCAN1:1", "SOURCE_CAN1:1", "ABCAN2:1", "SOURCE_CAN2:1", "ABRS232:1", "SOURCE_RS232:1",
                       "OBD_CONF:1", "OBD_ACT:1", "OBD_SPNType:1", "OBD_SPNNum:1", "OBD_SPNPol:1", "OBD_SPNTimerOn:2",
                       "OBD_SPNVal:4", "OBD_CUSTOM_ID:50", "OBD_PRESENTI:100")
        AggiungiBlocco(62800, "AI_MDC:8", "DI_MDC:8", "SEGNALI_MDC:50")
    End Sub

    ''' <summary>
    ''' Gives the fields "name:bytes" consecutive addresses from inizio, in the order given.
    ''' </summary>
    Private Sub AggiungiBlocco(inizio As Integer, ParamArray campi() As String)
        For Each campo As String In campi
            Dim parti() As String = campo.Split(":"c)
            addressList.Add(parti(0), inizio)
            inizio += CInt(parti(1))
        Next
    End Sub

    ''' <summary>
    ''' An unknown key is only logged and returns 0. The key is converted to String for the lookup.
    ''' </summary>
    Public Function getAddressOf(key As Object)
        Dim address = 0
        Try
            If Not addressList.TryGetValue(key, address) Then
                Throw New Exception("Nessun indirizzo trovato per la chiave specificata")
            End If
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
        Return address
    End Function

End Class
