''' <summary>
''' Settings screen for the limiter unit. Every device exchange goes through
''' LibraryMELVARIA.RDW_Command, and every command string starts with addCan, which SettingMEA_Load
''' sets.
''' </summary>
Public Class SettingMEA
    ''' <summary>
    ''' Reads and writes two groups of device parameters, the basic speed-limit settings and the
    ''' advanced PID limits, and shows each group in its own panel. Each button handler runs the
    ''' same frame: it hides both panels, disables the four buttons, pauses Main.Timer, shows GBPB,
    ''' runs one read or write routine, then restores the panel and the timer. The write routines
    ''' send every value twice, first to its primary address and then to that address plus 2000 (100
    ''' becomes 2100). Only when every second reply matches the first do they send L02.
    ''' SettingMEA_Load must run before any exchange, because it sets addCan.
    ''' </summary>
    Private dummy_offset = 2000
    Private addCan = ""
    '-----------------------------
    'Funzioni pubbliche di utility
    Sub HideAll()
        ' Both panels are hidden before any exchange, so a panel is never left showing while its
        ' fields are being refilled.
        GBMEASpeedLimit.Visible = False
        GroupBoxMEASpeedAdvanced.Visible = False
    End Sub
    Sub EnableAll()
        ButtonLeggiSpeedLimit.Enabled = True
        ButtonScrviSpeedLimit.Enabled = True
        ButtonLeggiSpeedLimAdv.Enabled = True
        ButtonScriviSpeedLimitAdv.Enabled = True

    End Sub
    Sub DisableAll()
        ' The four buttons are disabled so a second click cannot start another command sequence
        ' while one is running.
        ButtonLeggiSpeedLimit.Enabled = False
        ButtonScrviSpeedLimit.Enabled = False
        ButtonLeggiSpeedLimAdv.Enabled = False
        ButtonScriviSpeedLimitAdv.Enabled = False
    End Sub


    '#######################################
    '#### BOTTONI FORM PRINCIPALE ##########
    '#######################################

    Private Sub BGotoMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGotoMain.Click
        Try
            Me.Close() ' Chiude il form.
        Catch ex As Exception
            ' Closing the form is the only step here, so any failure is logged and the user sees
            ' no message.
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
    End Sub
    Private Sub ButtonLeggiSpeedLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMEASpeed.Click, ButtonLeggiSpeedLimit.Click
        ' Every handler uses the same order: hide, disable, stop the timer, run the exchange,
        ' restore. The read and write routines catch their own exceptions, so the closing steps
        ' always run and the timer restarts.
        HideAll() : DisableAll()
        Main.Timer.Stop()
        GBPB.Visible = True
        leggiSpeedLimit()
        ' Even if the read failed and was logged, the panel is shown with whatever the text boxes
        ' held before.
        GBPB.Visible = False : GBMEASpeedLimit.Visible = True
        Main.Timer.Start()
        EnableAll()
    End Sub
    Private Sub ButtonScrviSpeedLimit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScrviSpeedLimit.Click
        HideAll() : DisableAll()
        Main.Timer.Stop()
        GBPB.Visible = True
        scriviSpeedLimit()
        GBPB.Visible = False : GBMEASpeedLimit.Visible = True
        Main.Timer.Start()
        EnableAll()
    End Sub
    Private Sub ButtonLeggiSpeedLimAdv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLeggiSpeedLimAdv.Click, BMEASpeedAdvanced.Click
        HideAll() : DisableAll()
        Main.Timer.Stop()
        GBPB.Visible = True
        leggiSpeedLimitAdv()
        GBPB.Visible = False : GroupBoxMEASpeedAdvanced.Visible = True
        Main.Timer.Start()
        EnableAll()
    End Sub
    Private Sub ButtonScriviSpeedLimitAdv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScriviSpeedLimitAdv.Click
        HideAll() : DisableAll()
        Main.Timer.Stop()
        GBPB.Visible = True
        scriviSpeedLimitAdv()
        GBPB.Visible = False : GroupBoxMEASpeedAdvanced.Visible = True
        Main.Timer.Start()
        EnableAll()
    End Sub

    ''' <summary>
    ''' Fills the basic panel with ten values from the device. The three values at addresses 100,
    ''' 102 and 103 use command R07, and the other seven use R09.
    ''' </summary>
    Sub leggiSpeedLimit()
        Try
            Dim LimMean, SpeedFromMELVARIA, SpeedLimFromMELVARIA, Scala, VInMin, VInMax, VOutMinA, VOutMaxA, VOutMinB, VOutMaxB As String
            LimMean = LibraryMELVARIA.RDW_Command(addCan & "R07", "100", "", False, False, "")
            SpeedFromMELVARIA = LibraryMELVARIA.RDW_Command(addCan & "R07", "102", "", False, False, "")
            SpeedLimFromMELVARIA = LibraryMELVARIA.RDW_Command(addCan & "R07", "103", "", False, False, "")
            Scala = LibraryMELVARIA.RDW_Command(addCan & "R09", "104", "", False, False, "")
            VInMin = LibraryMELVARIA.RDW_Command(addCan & "R09", "212", "", False, False, "")
            VInMax = LibraryMELVARIA.RDW_Command(addCan & "R09", "216", "", False, False, "")
            VOutMinA = LibraryMELVARIA.RDW_Command(addCan & "R09", "220", "", False, False, "")
            VOutMaxA = LibraryMELVARIA.RDW_Command(addCan & "R09", "224", "", False, False, "")
            VOutMinB = LibraryMELVARIA.RDW_Command(addCan & "R09", "228", "", False, False, "")
            VOutMaxB = LibraryMELVARIA.RDW_Command(addCan & "R09", "232", "", False, False, "")
            ' CBool would throw on a reply that is not numeric, such as an empty string or an
            ' error text. Such replies become False first, so "1" gives True while "" and "0" give
            ' False.
            If Not IsNumeric(SpeedFromMELVARIA) Then SpeedFromMELVARIA = False
            If Not IsNumeric(SpeedLimFromMELVARIA) Then SpeedLimFromMELVARIA = False
            Dim SpeedFD = CBool(SpeedFromMELVARIA)
            Dim SpeedLimFD = CBool(SpeedLimFromMELVARIA)

            TextBoxMeaLimit.Text = LimMean
            TextBoxMeaSpeedCoef.Text = Scala
            ' Each flag drives a pair of radio buttons set to opposite states, so exactly one
            ' button of each pair is checked after a read.
            RadioButtonSpeedFromMELVARIA.Checked = SpeedFD
            RadioButtonSpeedLimFromMELVARIA.Checked = SpeedLimFD
            NOT_RadioButtonSpeedFromMELVARIA.Checked = Not SpeedFD
            NOT_RadioButtonSpeedLimFromMELVARIA.Checked = Not SpeedLimFD
            ' The text boxes receive the device replies unchanged. No range or format checking
            ' happens here.
            TextBoxMeaVInMin.Text = VInMin
            TextBoxMeaVInMax.Text = VInMax
            TextBoxMeaVOutMinA.Text = VOutMinA
            TextBoxMeaVOutMaxA.Text = VOutMaxA
            TextBoxMeaVOutMinB.Text = VOutMinB
            TextBoxMeaVOutMaxB.Text = VOutMaxB
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the basic panel and writes it to the device with a redundant copy. The two flags are
    ''' held as Object because they start as the integers 1 or 0 and are later replaced by the
    ''' device's reply strings.
    ''' </summary>
    Sub scriviSpeedLimit()
        Try
            Dim LimMean As String, SpeedFromMELVARIA, SpeedLimFromMELVARIA As Object, Scala, VInMin, VInMax, VOutMinA, VOutMaxA, VOutMinB, VOutMaxB As String
            Dim tmp As String
            LimMean = TextBoxMeaLimit.Text
            Scala = TextBoxMeaSpeedCoef.Text
            ' A checked radio button sends 1, otherwise 0. The opposite NOT_ buttons are not read,
            ' since only the first button of each pair decides the value.
            SpeedFromMELVARIA = IIf(RadioButtonSpeedFromMELVARIA.Checked, 1, 0)
            SpeedLimFromMELVARIA = IIf(RadioButtonSpeedLimFromMELVARIA.Checked, 1, 0)
            VInMin = TextBoxMeaVInMin.Text
            VInMax = TextBoxMeaVInMax.Text
            VOutMinA = TextBoxMeaVOutMinA.Text
            VOutMaxA = TextBoxMeaVOutMaxA.Text
            VOutMinB = TextBoxMeaVOutMinB.Text
            VOutMaxB = TextBoxMeaVOutMaxB.Text
            Dim problem As Boolean = False

            ' Each reply overwrites its local variable, so the redundant write below sends the
            ' device's echo rather than the text the user typed.
            LimMean = LibraryMELVARIA.RDW_Command(addCan & "W07", 100, LimMean, False, False, "")
            SpeedFromMELVARIA = LibraryMELVARIA.RDW_Command(addCan & "W07", 102, SpeedFromMELVARIA, False, False, "")
            SpeedLimFromMELVARIA = LibraryMELVARIA.RDW_Command(addCan & "W07", 103, SpeedLimFromMELVARIA, False, False, "")
            Scala = LibraryMELVARIA.RDW_Command(addCan & "W09", 104, Scala, False, False, "")
            VInMin = LibraryMELVARIA.RDW_Command(addCan & "W09", 212, VInMin, False, False, "")
            VInMax = LibraryMELVARIA.RDW_Command(addCan & "W09", 216, VInMax, False, False, "")
            VOutMinA = LibraryMELVARIA.RDW_Command(addCan & "W09", 220, VOutMinA, False, False, "")
            VOutMaxA = LibraryMELVARIA.RDW_Command(addCan & "W09", 224, VOutMaxA, False, False, "")
            VOutMinB = LibraryMELVARIA.RDW_Command(addCan & "W09", 228, VOutMinB, False, False, "")
            VOutMaxB = LibraryMELVARIA.RDW_Command(addCan & "W09", 232, VOutMaxB, False, False, "")

            ' The redundant copy goes to the primary address plus 2000 (100 → 2100, 212 → 2212).
            ' Its reply must equal the reply from the primary write. Any difference sets problem,
            ' but the remaining copies are still written.
            tmp = LibraryMELVARIA.RDW_Command(addCan & "W07", 2100, LimMean, False, False, "")
            If tmp <> LimMean Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W07", 2102, SpeedFromMELVARIA, False, False, "")
            If tmp <> SpeedFromMELVARIA Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W07", 2103, SpeedLimFromMELVARIA, False, False, "")
            If tmp <> SpeedLimFromMELVARIA Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2104, Scala, False, False, "")
            If tmp <> Scala Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2212, VInMin, False, False, "")
            If tmp <> VInMin Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2216, VInMax, False, False, "")
            If tmp <> VInMax Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2220, VOutMinA, False, False, "")
            If tmp <> VOutMinA Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2224, VOutMaxA, False, False, "")
            If tmp <> VOutMaxA Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2228, VOutMinB, False, False, "")
            If tmp <> VOutMinB Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2232, VOutMaxB, False, False, "")
            If tmp <> VOutMaxB Then problem = True

            ' L02 is sent only when all ten pairs matched. On a mismatch the primary values are
            ' already written and the user gets only the translated TAG286 error.
            If problem Then
                MessageBox.Show(Main.int_trad.Get_String_From_Tag("TAG286", "Errore di ridondanza durante il salvataggio"), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                LibraryMELVARIA.RDW_Command(addCan & "L02", "", "", False, False, "")
            End If
        Catch ex As Exception
            ' An exception part-way through leaves the earlier writes in place, skips L02 and is
            ' only logged.
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the advanced panel with ten PID values, all read with R09. The addresses run from 180
    ''' to 240 and are not in panel order.
    ''' </summary>
    Sub leggiSpeedLimitAdv()
        Try
            Dim PIDSpeedLimit_P_Max, PIDSpeedLimit_I_Max, PIDSpeedLimit_D_Max As String
            Dim PIDSpeedLimit_P_Min, PIDSpeedLimit_I_Min, PIDSpeedLimit_D_Min As String
            Dim PIDOutMin, PIDOutMax As String
            Dim PIDErrorMin, PIDErrorMax As String

            ' The maximum gains sit at 200/204/208 and the minimums at 188/192/196. Swapping these
            ' addresses would load the max boxes with the min values.
            PIDSpeedLimit_P_Max = LibraryMELVARIA.RDW_Command(addCan & "R09", "200", "", False, False, "")
            PIDSpeedLimit_I_Max = LibraryMELVARIA.RDW_Command(addCan & "R09", "204", "", False, False, "")
            PIDSpeedLimit_D_Max = LibraryMELVARIA.RDW_Command(addCan & "R09", "208", "", False, False, "")
            PIDSpeedLimit_P_Min = LibraryMELVARIA.RDW_Command(addCan & "R09", "188", "", False, False, "")
            PIDSpeedLimit_I_Min = LibraryMELVARIA.RDW_Command(addCan & "R09", "192", "", False, False, "")
            PIDSpeedLimit_D_Min = LibraryMELVARIA.RDW_Command(addCan & "R09", "196", "", False, False, "")
            PIDOutMin = LibraryMELVARIA.RDW_Command(addCan & "R09", "236", "", False, False, "")
            PIDOutMax = LibraryMELVARIA.RDW_Command(addCan & "R09", "240", "", False, False, "")
            PIDErrorMin = LibraryMELVARIA.RDW_Command(addCan & "R09", "180", "", False, False, "")
            PIDErrorMax = LibraryMELVARIA.RDW_Command(addCan & "R09", "184", "", False, False, "")

            TextBoxPIDMin.Text = PIDOutMin
            TextBoxPIDMax.Text = PIDOutMax
            TextBoxPID_PLimit_Max.Text = PIDSpeedLimit_P_Max
            TextBoxPID_ILimit_Max.Text = PIDSpeedLimit_I_Max
            TextBoxPID_DLimit_Max.Text = PIDSpeedLimit_D_Max
            TextBoxPID_PLimit_Min.Text = PIDSpeedLimit_P_Min
            TextBoxPID_ILimit_Min.Text = PIDSpeedLimit_I_Min
            TextBoxPID_DLimit_Min.Text = PIDSpeedLimit_D_Min
            TextBoxPID_Errore_Min.Text = PIDErrorMin
            TextBoxPID_Errore_Max.Text = PIDErrorMax
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the advanced panel using the same two-pass scheme as scriviSpeedLimit. Every address
    ''' here uses W09, and each redundant copy again sits at the address plus 2000.
    ''' </summary>
    Sub scriviSpeedLimitAdv()
        Try
            Dim problem As Boolean = False
            Dim tmp As String

            Dim PIDSpeedLimit_P_Max, PIDSpeedLimit_I_Max, PIDSpeedLimit_D_Max As String
            Dim PIDSpeedLimit_P_Min, PIDSpeedLimit_I_Min, PIDSpeedLimit_D_Min As String
            Dim PIDOutMin, PIDOutMax As String
            Dim PIDErrorMin, PIDErrorMax As String

            PIDOutMin = TextBoxPIDMin.Text
            PIDOutMax = TextBoxPIDMax.Text
            PIDSpeedLimit_P_Max = TextBoxPID_PLimit_Max.Text
            PIDSpeedLimit_I_Max = TextBoxPID_ILimit_Max.Text
            PIDSpeedLimit_D_Max = TextBoxPID_DLimit_Max.Text
            PIDSpeedLimit_P_Min = TextBoxPID_PLimit_Min.Text
            PIDSpeedLimit_I_Min = TextBoxPID_ILimit_Min.Text
            PIDSpeedLimit_D_Min = TextBoxPID_DLimit_Min.Text
            PIDErrorMin = TextBoxPID_Errore_Min.Text
            PIDErrorMax = TextBoxPID_Errore_Max.Text

            ' Each primary write returns the device's echo, which replaces the text box value
            ' before the redundant pass below.
            PIDSpeedLimit_P_Max = LibraryMELVARIA.RDW_Command(addCan & "W09", 200, PIDSpeedLimit_P_Max, False, False, "")
            PIDSpeedLimit_I_Max = LibraryMELVARIA.RDW_Command(addCan & "W09", 204, PIDSpeedLimit_I_Max, False, False, "")
            PIDSpeedLimit_D_Max = LibraryMELVARIA.RDW_Command(addCan & "W09", 208, PIDSpeedLimit_D_Max, False, False, "")

            PIDSpeedLimit_P_Min = LibraryMELVARIA.RDW_Command(addCan & "W09", 188, PIDSpeedLimit_P_Min, False, False, "")
            PIDSpeedLimit_I_Min = LibraryMELVARIA.RDW_Command(addCan & "W09", 192, PIDSpeedLimit_I_Min, False, False, "")
            PIDSpeedLimit_D_Min = LibraryMELVARIA.RDW_Command(addCan & "W09", 196, PIDSpeedLimit_D_Min, False, False, "")
            PIDOutMin = LibraryMELVARIA.RDW_Command(addCan & "W09", 236, PIDOutMin, False, False, "")
            PIDOutMax = LibraryMELVARIA.RDW_Command(addCan & "W09", 240, PIDOutMax, False, False, "")
            PIDErrorMin = LibraryMELVARIA.RDW_Command(addCan & "W09", 180, PIDErrorMin, False, False, "")
            PIDErrorMax = LibraryMELVARIA.RDW_Command(addCan & "W09", 184, PIDErrorMax, False, False, "")

            ' The redundant write of 200 goes to 2200. A reply that differs from the primary echo
            ' marks the whole save as failed, but the loop of writes still continues.
            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2200, PIDSpeedLimit_P_Max, False, False, "")
            If tmp <> PIDSpeedLimit_P_Max Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2204, PIDSpeedLimit_I_Max, False, False, "")
            If tmp <> PIDSpeedLimit_I_Max Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2208, PIDSpeedLimit_D_Max, False, False, "")
            If tmp <> PIDSpeedLimit_D_Max Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2188, PIDSpeedLimit_P_Min, False, False, "")
            If tmp <> PIDSpeedLimit_P_Min Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2192, PIDSpeedLimit_I_Min, False, False, "")
            If tmp <> PIDSpeedLimit_I_Min Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2196, PIDSpeedLimit_D_Min, False, False, "")
            If tmp <> PIDSpeedLimit_D_Min Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2236, PIDOutMin, False, False, "")
            If tmp <> PIDOutMin Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2240, PIDOutMax, False, False, "")
            If tmp <> PIDOutMax Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2180, PIDErrorMin, False, False, "")
            If tmp <> PIDErrorMin Then problem = True

            tmp = LibraryMELVARIA.RDW_Command(addCan & "W09", 2184, PIDErrorMax, False, False, "")
            If tmp <> PIDErrorMax Then problem = True


            ' As in the basic save, L02 is sent only when every redundant reply matched its
            ' primary reply.
            If problem Then
                MessageBox.Show(Main.int_trad.Get_String_From_Tag("TAG286", "Errore di ridondanza durante il salvataggio"), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                LibraryMELVARIA.RDW_Command(addCan & "L02", "", "", False, False, "")
            End If
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the translations, then adds the firmware version to the window title and sets
    ''' addCan. Every command string on this form depends on addCan.
    ''' </summary>
    Private Sub SettingMEA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' A translation failure is shown to the user, but loading carries on.
            Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        LibraryMELVARIA.LoadLang()
        ' In offline mode nothing is sent. addCan keeps its empty initial value and the title gets
        ' no version.
        If LibraryMELVARIA.LavoraOffline Then
        Else
            Main.Timer.Stop()
            Dim Ver As String
            Dim prefix As String = ""
            ' ModalitaMEA is saved and forced to False only for the version read, then restored.
            ' The read uses its own prefix, built from the saved mode.
            Dim tmp As Boolean = LibraryMELVARIA.ModalitaMEA
            If Not LibraryMELVARIA.ModalitaMEA Then prefix = "R0R " & LibraryMELVARIA.NODEMEA & "$"
            LibraryMELVARIA.ModalitaMEA = False
            Ver = LibraryMELVARIA.RDW_Command(prefix & "R00", "", "", False, False, "")
            ' One token in the version text is replaced before display. Pipe separators become
            ' spaces in the title.
            Ver = Ver.Replace("MDTA1", "KeyOne")
            Me.Text &= Main.int_trad.Get_String_From_Tag("ST231", "Versione Firmware") & ":" & Replace(Ver, "|", " ")
            LibraryMELVARIA.ModalitaMEA = tmp
            Main.Timer.Start()
            ' In MEA mode commands go out with no prefix. Otherwise they are routed through the
            ' node: with NODEMEA 5, addCan is "R0R 5$", and reading address 100 sends "R0R 5$R07".
            If LibraryMELVARIA.ModalitaMEA Then
                addCan = ""
            Else
                addCan = "R0R " & LibraryMELVARIA.NODEMEA & "$"
            End If
        End If
    End Sub
End Class
