''' <summary>
''' Reads and writes groups of values on an MDC device through RDW_Command, keeping each group in
''' shared variables. The groups are counters, I/O settings, nine gains, ten CanGen slots and the
''' clock. Each R method fills its variables and the matching W method sends the same variables
''' back. Every method takes one of two routes. When Main.ModalitaMDC or Main.ONLYMDC is set, bare
''' command codes are sent with ModalitaMDC cleared while they run. Otherwise each code is prefixed
''' with "R0R ", NODEMDC and "$". SettingMDC.PB.Value restarts at 0 and rises once per step up to a
''' Maximum equal to the step count, and every write method finishes with L02.
''' </summary>
Module LibraryMDC

    ''' <summary>
    ''' Reads ten counters: offset 0 with R05, then offsets 4 to 36 in steps of 4 with R04,
    ''' advancing PB once per read. Any exception goes to AggiornaLog and stops the sequence, so
    ''' counters after the failing read keep their previous values.
    ''' </summary>
    Public Sub MDCRContatori()
        ' Captured before ModalitaMDC is changed, so the Catch still knows which route was taken
        ' and restores the flag only on the direct route.
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 10

            If diretto Then
                ' Cleared before the first command and set to True once all ten reads finish. If
                ' the method was entered through ONLYMDC alone, the flag therefore ends True
                ' rather than its earlier value.
                Main.ModalitaMDC = False
                GiriT = RDW_Command("R05", 0, "", False, False, "")
                SettingMDC.PB.Value += 1
                ' CDbl throws on a non-numeric reply. The remaining counters are then left unread,
                ' and the exception is logged.
                GiriT = Math.Round(CDbl(GiriT), 0)
                ' Offsets 4, 8 and 12 to 20 hold the T and F giri pairs, and offsets 24 to 36 hold
                ' the minute and hour values, alternating T then F.
                KgiriT = RDW_Command("R04", 4, "", False, False, "")
                SettingMDC.PB.Value += 1
                MgiriT = RDW_Command("R04", 8, "", False, False, "")
                SettingMDC.PB.Value += 1
                GiriF = RDW_Command("R04", 12, "", False, False, "")
                SettingMDC.PB.Value += 1
                KgiriF = RDW_Command("R04", 16, "", False, False, "")
                SettingMDC.PB.Value += 1
                MgiriF = RDW_Command("R04", 20, "", False, False, "")
                SettingMDC.PB.Value += 1
                MinutiT = RDW_Command("R04", 24, "", False, False, "")
                SettingMDC.PB.Value += 1
                OreT = RDW_Command("R04", 28, "", False, False, "")
                SettingMDC.PB.Value += 1
                MinutiF = RDW_Command("R04", 32, "", False, False, "")
                SettingMDC.PB.Value += 1
                OreF = RDW_Command("R04", 36, "", False, False, "")
                SettingMDC.PB.Value += 1
                Main.ModalitaMDC = True
            Else
                ' Same ten reads as the direct branch, each wrapped as "R0R <NODEMDC>$<code>";
                ' ModalitaMDC is not touched on this route.
                GiriT = RDW_Command("R0R " & CStr(NODEMDC) & "$R05", 0, "", False, False, "")
                SettingMDC.PB.Value += 1
                ' Math.Round with zero digits rounds halves to the even neighbour, so 2.5 becomes
                ' 2 and 3.5 becomes 4.
                GiriT = Math.Round(CDbl(GiriT), 0)
                KgiriT = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 4, "", False, False, "")
                SettingMDC.PB.Value += 1
                MgiriT = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 8, "", False, False, "")
                SettingMDC.PB.Value += 1
                GiriF = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 12, "", False, False, "")
                SettingMDC.PB.Value += 1
                KgiriF = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 16, "", False, False, "")
                SettingMDC.PB.Value += 1
                MgiriF = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 20, "", False, False, "")
                SettingMDC.PB.Value += 1
                MinutiT = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 24, "", False, False, "")
                SettingMDC.PB.Value += 1
                OreT = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 28, "", False, False, "")
                SettingMDC.PB.Value += 1
                MinutiF = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 32, "", False, False, "")
                SettingMDC.PB.Value += 1
                OreF = RDW_Command("R0R " & CStr(NODEMDC) & "$R04", 36, "", False, False, "")
                SettingMDC.PB.Value += 1
            End If
        Catch ex As Exception
            ' Reached on the first failing step; the remaining commands in the group are skipped.
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub

    ''' <summary>
    ''' Sends back six of the ten counters from MDCRContatori: KgiriT, MgiriT, KgiriF, MgiriF, OreT
    ''' and OreF at offsets 4, 8, 16, 20, 28 and 36. GiriT, GiriF and the minute values are not
    ''' written. Each variable is overwritten with the reply of its own write command.
    ''' </summary>
    Public Sub MDCWContatori()
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 6

            If diretto Then
                Main.ModalitaMDC = False
                KgiriT = RDW_Command("W04", 4, KgiriT, False, False, "")
                SettingMDC.PB.Value += 1
                MgiriT = RDW_Command("W04", 8, MgiriT, False, False, "")
                SettingMDC.PB.Value += 1
                KgiriF = RDW_Command("W04", 16, KgiriF, False, False, "")
                SettingMDC.PB.Value += 1
                MgiriF = RDW_Command("W04", 20, MgiriF, False, False, "")
                SettingMDC.PB.Value += 1
                OreT = RDW_Command("W04", 28, OreT, False, False, "")
                SettingMDC.PB.Value += 1
                OreF = RDW_Command("W04", 36, OreF, False, False, "")
                SettingMDC.PB.Value += 1

                ' Sent only after all six writes succeed; an exception in any write skips it.
                RDW_Command("L02", "", "", False, False, "")

                Main.ModalitaMDC = True
            Else
                KgiriT = RDW_Command("R0R " & CStr(NODEMDC) & "$W04", 4, KgiriT, False, False, "")
                SettingMDC.PB.Value += 1
                MgiriT = RDW_Command("R0R " & CStr(NODEMDC) & "$W04", 8, MgiriT, False, False, "")
                SettingMDC.PB.Value += 1
                KgiriF = RDW_Command("R0R " & CStr(NODEMDC) & "$W04", 16, KgiriF, False, False, "")
                SettingMDC.PB.Value += 1
                MgiriF = RDW_Command("R0R " & CStr(NODEMDC) & "$W04", 20, MgiriF, False, False, "")
                SettingMDC.PB.Value += 1
                OreT = RDW_Command("R0R " & CStr(NODEMDC) & "$W04", 28, OreT, False, False, "")
                SettingMDC.PB.Value += 1
                OreF = RDW_Command("R0R " & CStr(NODEMDC) & "$W04", 36, OreF, False, False, "")
                SettingMDC.PB.Value += 1

                ' Routed counterpart of L02, sent after the same six routed writes.
                RDW_Command("R0R " & CStr(NODEMDC) & "$L02", "", "", False, False, "")
            End If
        Catch ex As Exception
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub

    ''' <summary>
    ''' Reads five settings with R08 at offsets 44 to 60 in steps of 4, in the same order that
    ''' MDCWRIO writes them back.
    ''' </summary>
    Public Sub MDCRIO()
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 5

            If diretto Then
                Main.ModalitaMDC = False
                StartGiriMotore = RDW_Command("R08", 44, "", False, False, "")
                SettingMDC.PB.Value += 1
                SorgenteGiri = RDW_Command("R08", 48, "", False, False, "")
                SettingMDC.PB.Value += 1
                DivI8 = RDW_Command("R08", 52, "", False, False, "")
                SettingMDC.PB.Value += 1
                DivI7 = RDW_Command("R08", 56, "", False, False, "")
                SettingMDC.PB.Value += 1
                StartContatoriFiscali = RDW_Command("R08", 60, "", False, False, "")
                SettingMDC.PB.Value += 1
                Main.ModalitaMDC = True
            Else
                StartGiriMotore = RDW_Command("R0R " & CStr(NODEMDC) & "$R08", 44, "", False, False, "")
                SettingMDC.PB.Value += 1
                SorgenteGiri = RDW_Command("R0R " & CStr(NODEMDC) & "$R08", 48, "", False, False, "")
                SettingMDC.PB.Value += 1
                DivI8 = RDW_Command("R0R " & CStr(NODEMDC) & "$R08", 52, "", False, False, "")
                SettingMDC.PB.Value += 1
                DivI7 = RDW_Command("R0R " & CStr(NODEMDC) & "$R08", 56, "", False, False, "")
                SettingMDC.PB.Value += 1
                StartContatoriFiscali = RDW_Command("R0R " & CStr(NODEMDC) & "$R08", 60, "", False, False, "")
                SettingMDC.PB.Value += 1
            End If
        Catch ex As Exception
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes the five values from MDCRIO back with W08 at the same offsets 44 to 60, then sends
    ''' L02.
    ''' </summary>
    Public Sub MDCWRIO()
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 5

            If diretto Then
                Main.ModalitaMDC = False
                ' Sends the current value and stores the reply in the same variable, so a reply
                ' that differs replaces what was sent.
                StartGiriMotore = RDW_Command("W08", 44, StartGiriMotore, False, False, "")
                SettingMDC.PB.Value += 1
                SorgenteGiri = RDW_Command("W08", 48, SorgenteGiri, False, False, "")
                SettingMDC.PB.Value += 1
                DivI8 = RDW_Command("W08", 52, DivI8, False, False, "")
                SettingMDC.PB.Value += 1
                DivI7 = RDW_Command("W08", 56, DivI7, False, False, "")
                SettingMDC.PB.Value += 1
                StartContatoriFiscali = RDW_Command("W08", 60, StartContatoriFiscali, False, False, "")
                SettingMDC.PB.Value += 1

                RDW_Command("L02", "", "", False, False, "")

                Main.ModalitaMDC = True
            Else
                StartGiriMotore = RDW_Command("R0R " & CStr(NODEMDC) & "$W08", 44, StartGiriMotore, False, False, "")
                SettingMDC.PB.Value += 1
                SorgenteGiri = RDW_Command("R0R " & CStr(NODEMDC) & "$W08", 48, SorgenteGiri, False, False, "")
                SettingMDC.PB.Value += 1
                DivI8 = RDW_Command("R0R " & CStr(NODEMDC) & "$W08", 52, DivI8, False, False, "")
                SettingMDC.PB.Value += 1
                DivI7 = RDW_Command("R0R " & CStr(NODEMDC) & "$W08", 56, DivI7, False, False, "")
                SettingMDC.PB.Value += 1
                StartContatoriFiscali = RDW_Command("R0R " & CStr(NODEMDC) & "$W08", 60, StartContatoriFiscali, False, False, "")
                SettingMDC.PB.Value += 1

                RDW_Command("R0R " & CStr(NODEMDC) & "$L02", "", "", False, False, "")
            End If
        Catch ex As Exception
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub

    ''' <summary>
    ''' Reads Gain(0) to Gain(8); the offset is 8 + i*4, so i = 0 reads 8 and i = 8 reads 40. Gain
    ''' must have at least nine elements. Unlike the other groups, the fifth RDW_Command argument is
    ''' True here.
    ''' </summary>
    Public Sub MDCRIOGain()
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 9

            If diretto Then
                Main.ModalitaMDC = False
                For i As Integer = 0 To 8
                    Gain(i) = RDW_Command("R09", 8 + i * 4, "", False, True, "")
                    SettingMDC.PB.Value += 1
                Next
                Main.ModalitaMDC = True
            Else
                For i As Integer = 0 To 8
                    Gain(i) = RDW_Command("R0R " & CStr(NODEMDC) & "$R09", 8 + i * 4, "", False, True, "")
                    SettingMDC.PB.Value += 1
                Next
            End If
        Catch ex As Exception
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of MDCRIOGain: writes Gain(0) to Gain(8) at offsets 8 to 40 with W09, storing each
    ''' reply back into its element, then sends L02.
    ''' </summary>
    Public Sub MDCWRIOGain()
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 9

            If diretto Then
                Main.ModalitaMDC = False
                For i As Integer = 0 To 8
                    Gain(i) = RDW_Command("W09", 8 + i * 4, Gain(i), False, True, "")
                    SettingMDC.PB.Value += 1
                Next

                RDW_Command("L02", "", "", False, False, "")

                Main.ModalitaMDC = True
            Else
                For i As Integer = 0 To 8
                    Gain(i) = RDW_Command("R0R " & CStr(NODEMDC) & "$W09", 8 + i * 4, Gain(i), False, True, "")
                    SettingMDC.PB.Value += 1
                Next

                RDW_Command("R0R " & CStr(NODEMDC) & "$L02", "", "", False, False, "")
            End If
        Catch ex As Exception
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub

    ''' <summary>
    ''' Reads ten slots of seven fields, 70 commands in all, with PB advancing once per slot. It
    ''' saves ModalitaMDC and restores that saved value on both success and failure, unlike the
    ''' methods that force the flag to True. The route prefix is built once in pre.
    ''' </summary>
    Public Sub MDCRCanGen()
        Dim ModalitaMDCSave = Main.ModalitaMDC
        Try
            SettingMDC.PB.Value = 0
            Dim pre As String = ""

            If Main.ModalitaMDC Or Main.ONLYMDC Then
                Main.ModalitaMDC = False
            Else
                pre = "R0R " & CStr(NODEMDC) & "$"
            End If

            SettingMDC.PB.Style = ProgressBarStyle.Continuous
            SettingMDC.PB.Maximum = 10

            ' Slot i starts at 2000 + 50*i, and its fields sit at +0, +4, +5, +6, +7, +11 and +15.
            ' For example, slot 3 uses 2150, 2154, 2155, 2156, 2157, 2161 and 2165.
            Dim InizioSlot As Integer = 2000

            For i As Integer = 0 To 9
                Dim CWord0 As String = RDW_Command(pre & "R08", InizioSlot + (50 * i) + 0, "", False, False, "")
                Dim CWord1 As String = RDW_Command(pre & "R07", InizioSlot + (50 * i) + 4, "", False, False, "")
                Dim CWord2 As String = RDW_Command(pre & "R07", InizioSlot + (50 * i) + 5, "", False, False, "")
                Dim CWord3 As String = RDW_Command(pre & "R07", InizioSlot + (50 * i) + 6, "", False, False, "")
                Dim CWord4 As String = RDW_Command(pre & "R09", InizioSlot + (50 * i) + 7, "", False, False, "")
                Dim CWord5 As String = RDW_Command(pre & "R0A", InizioSlot + (50 * i) + 11, "", False, False, "")
                Dim CWord6 As String = RDW_Command(pre & "R08", InizioSlot + (50 * i) + 15, "", False, False, "")

                ' A non-numeric reply becomes 0. The result keeps only the low 29 bits, so
                ' 536870917 becomes 5.
                CWord0 = CStr(IIf(IsNumeric(CWord0), CWord0, 0) And 536870911)
                ' Kept only when 0 <= value < the number of items in SettingMDC.CanGenSource,
                ' otherwise 0. AndAlso keeps CDbl from running on non-numeric text.
                CWord1 = CStr(IIf(IsNumeric(CWord1) AndAlso CDbl(CWord1) >= 0 AndAlso CDbl(CWord1) < SettingMDC.CanGenSource.Items.Count, CWord1, 0))
                ' Kept only within 0 to 63 inclusive, otherwise 0.
                CWord2 = CStr(IIf(IsNumeric(CWord2) AndAlso CDbl(CWord2) >= 0 AndAlso CDbl(CWord2) <= 63, CWord2, 0))
                ' A non-numeric reply becomes 255, and the value is masked to one byte, so 300
                ' becomes 44.
                CWord3 = CStr(IIf(IsNumeric(CWord3), CWord3, 255) And 255)
                ' Fields 4 to 6 get only a numeric check, with defaults 1, 0 and 50; no range is
                ' enforced on them.
                CWord4 = CStr(IIf(IsNumeric(CWord4), CWord4, 1))
                CWord5 = CStr(IIf(IsNumeric(CWord5), CWord5, 0))
                CWord6 = CStr(IIf(IsNumeric(CWord6), CWord6, 50))

                ' Field 0 is stored as hex text without a prefix, so 291 becomes "123"; MDCWCanGen
                ' parses it back in base 16.
                CanGen(i, 0) = Hex(CWord0)
                CanGen(i, 1) = CWord1
                CanGen(i, 2) = CWord2
                CanGen(i, 3) = CWord3
                CanGen(i, 4) = CWord4
                CanGen(i, 5) = CWord5
                CanGen(i, 6) = CWord6

                SettingMDC.PB.Value += 1
            Next

            Main.ModalitaMDC = ModalitaMDCSave
        Catch ex As Exception
            AggiornaLog(ex)
            Main.ModalitaMDC = ModalitaMDCSave
        End Try
    End Sub

    ''' <summary>
    ''' Writes the 70 fields back using the same slot layout as MDCRCanGen, with W in place of R in
    ''' each code, then sends L02. No range checks are applied here, so CanGen values are sent as
    ''' they are held.
    ''' </summary>
    Public Sub MDCWCanGen()
        Dim ModalitaMDCSave = Main.ModalitaMDC
        Try
            SettingMDC.PB.Value = 0
            Dim pre As String = ""

            If Main.ModalitaMDC Or Main.ONLYMDC Then
                Main.ModalitaMDC = False
            Else
                pre = "R0R " & CStr(NODEMDC) & "$"
            End If
            SettingMDC.PB.Style = ProgressBarStyle.Continuous
            SettingMDC.PB.Maximum = 10
            Dim InizioSlot As Integer = 2000
            For i As Integer = 0 To 9
                ' The hex text is converted to decimal before sending ("123" becomes 291), and the
                ' reply is turned back into hex. Text that is not valid hex makes Convert.ToInt32
                ' throw, which ends the loop in the Catch.
                CanGen(i, 0) = Hex(RDW_Command(pre & "W08", InizioSlot + (50 * i) + 0, CStr(Convert.ToInt32(CanGen(i, 0), 16)), False, False, ""))
                CanGen(i, 1) = RDW_Command(pre & "W07", InizioSlot + (50 * i) + 4, CanGen(i, 1), False, False, "")
                CanGen(i, 2) = RDW_Command(pre & "W07", InizioSlot + (50 * i) + 5, CanGen(i, 2), False, False, "")
                CanGen(i, 3) = RDW_Command(pre & "W07", InizioSlot + (50 * i) + 6, CanGen(i, 3), False, False, "")
                CanGen(i, 4) = RDW_Command(pre & "W09", InizioSlot + (50 * i) + 7, CanGen(i, 4), False, False, "")
                CanGen(i, 5) = RDW_Command(pre & "W0A", InizioSlot + (50 * i) + 11, CanGen(i, 5), False, False, "")
                CanGen(i, 6) = RDW_Command(pre & "W08", InizioSlot + (50 * i) + 15, CanGen(i, 6), False, False, "")
                SettingMDC.PB.Value += 1
            Next

            ' Sent once after all ten slots, with the same prefix as the writes.
            RDW_Command(pre & "L02", "", "", False, False, "")
            Main.ModalitaMDC = ModalitaMDCSave
        Catch ex As Exception
            AggiornaLog(ex)
            Main.ModalitaMDC = ModalitaMDCSave
        End Try
    End Sub

    ''' <summary>
    ''' Reads the clock with R30, whose reply is split on "|" and needs at least two parts. It then
    ''' reads one value at offset 64 with R07. A reply with fewer parts or non-numeric parts throws
    ''' in CLng and ends in the Catch.
    ''' </summary>
    Public Sub MDCRRTC()
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 2
            Dim T() As String
            Dim d0, d1, d2 As String

            If diretto Then
                Main.ModalitaMDC = False
                T = Split(RDW_Command("R30", "", "", False, False, ""), "|")
                SettingMDC.PB.Value += 1
                ' On the direct route the flag is True while the parts are decoded, then cleared
                ' again only around the R07 read.
                Main.ModalitaMDC = True

                ' Unpacks the layout MDCWRTC builds: d0 is the low byte, d1 the second byte and d2
                ' the 16 bits above them. They are passed to nortaren_FormattaGiorno as low,
                ' middle, high.
                d0 = CLng(T(0)) And 255L
                d1 = (CLng(T(0)) \ 256L) And 255L
                d2 = (CLng(T(0)) \ 65536L) And 65535L
                MDCRTCData = nortaren_FormattaGiorno(d0, d1, d2)

                ' Time is three bytes with the hour highest. For example, 925189 gives d2 = 14, d1
                ' = 30 and d0 = 5, passed to FormattaOra in that order.
                d2 = (CLng(T(1)) \ 65536L) And 255L
                d1 = (CLng(T(1)) \ 256L) And 255L
                d0 = CLng(T(1)) And 255L
                MDCRTCOra = FormattaOra(d2, d1, d0)

                Main.ModalitaMDC = False
                MDCRTCOraDaMELVARIA = RDW_Command("R07", 64, "", False, False, "")
                SettingMDC.PB.Value += 1
                Main.ModalitaMDC = True
            Else
                T = Split(RDW_Command("R0R " & CStr(NODEMDC) & "$R30", "", "", False, False, ""), "|")
                SettingMDC.PB.Value += 1

                d0 = CLng(T(0)) And 255L
                d1 = (CLng(T(0)) \ 256L) And 255L
                d2 = (CLng(T(0)) \ 65536L) And 65535L
                MDCRTCData = nortaren_FormattaGiorno(d0, d1, d2)

                d2 = (CLng(T(1)) \ 65536L) And 255L
                d1 = (CLng(T(1)) \ 256L) And 255L
                d0 = CLng(T(1)) And 255L
                MDCRTCOra = FormattaOra(d2, d1, d0)

                MDCRTCOraDaMELVARIA = RDW_Command("R0R " & CStr(NODEMDC) & "$R07", 64, "", False, False, "")
                SettingMDC.PB.Value += 1
            End If
            ' Applies to both routes: any value above 1 is reset to 0, so 0 and 1 pass through
            ' unchanged.
            If MDCRTCOraDaMELVARIA > 1 Then MDCRTCOraDaMELVARIA = 0
        Catch ex As Exception
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub

    ''' <summary>
    ''' With SaveMELVARIA set, only the value at offset 64 is written. Otherwise the device clock is set
    ''' from the PC clock. Both paths end with L02.
    ''' </summary>
    Public Sub MDCWRTC(Optional ByVal SaveMELVARIA As Boolean = False)
        Dim diretto As Boolean = Main.ModalitaMDC Or Main.ONLYMDC
        Try
            SettingMDC.PB.Value = 0
            SettingMDC.PB.Maximum = 2

            If diretto Then
                Main.ModalitaMDC = False
                If SaveMELVARIA Then
                    MDCRTCOraDaMELVARIA = RDW_Command("W07", 64, MDCRTCOraDaMELVARIA, False, False, "")
                    SettingMDC.PB.Value += 1
                Else
                    ' Year goes in the bits above 16, month in the second byte and day in the low
                    ' byte, matching how MDCRRTC unpacks the first part.
                    MDCRTCData = CStr(Now.Year * 65536 + Now.Month * 256 + Now.Day)
                    ' Hour, minute and second one byte each, so 14:30:05 packs to 14*65536 +
                    ' 30*256 + 5 = 925189.
                    MDCRTCOra = CStr(Now.Hour * 65536 + Now.Minute * 256 + Now.Second)
                    ' The payload joins the packed date, the packed time, the day of week (Sunday
                    ' = 0, as in DayOfWeek) and the day of the year with "|".
                    RDW_Command("W30", "", MDCRTCData & "|" & MDCRTCOra & "|" & CInt(Now.DayOfWeek) & "|" & Now.DayOfYear, False, False, "")
                    SettingMDC.PB.Value += 1
                End If
                RDW_Command("L02", "", "", False, False, "")
                Main.ModalitaMDC = True
            Else
                If SaveMELVARIA Then
                    MDCRTCOraDaMELVARIA = RDW_Command("R0R " & CStr(NODEMDC) & "$W07", 64, MDCRTCOraDaMELVARIA, False, False, "")
                    SettingMDC.PB.Value += 1
                Else
                    ' Same packing as the direct route, sent through the R0R prefix.
                    MDCRTCData = CStr(Now.Year * 65536 + Now.Month * 256 + Now.Day)
                    MDCRTCOra = CStr(Now.Hour * 65536 + Now.Minute * 256 + Now.Second)
                    RDW_Command("R0R " & CStr(NODEMDC) & "$W30", "", MDCRTCData & "|" & MDCRTCOra & "|" & CInt(Now.DayOfWeek) & "|" & Now.DayOfYear, False, False, "")
                    SettingMDC.PB.Value += 1
                End If
                RDW_Command("R0R " & CStr(NODEMDC) & "$L02", "", "", False, False, "")
            End If
        Catch ex As Exception
            ' Only the direct route touched ModalitaMDC, so only that route sets it back to True
            ' here.
            AggiornaLog(ex)
            If diretto Then Main.ModalitaMDC = True
        End Try
    End Sub


End Module
