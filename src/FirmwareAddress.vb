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
        addressList.Add("MTW_STATO", 56000)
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
