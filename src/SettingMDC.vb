' Settings window for one device: each button reads a section of settings (counters, I/O, clock,
' gains, CAN message slots, analog-input scaling) into shared variables declared outside this
' class, copies them into controls, and on save copies the controls back and calls the matching
' write routine. Every device exchange follows the same order: hide the group boxes, disable the
' buttons, stop Main.Timer, show GBPB, run the routine, then restart the timer, re-enable the
' buttons and show the section's box. Other handlers send a .cnf file to the device line by line
' and export the current settings to a timestamped .cnf file. On load the form puts firmware and
' bootloader version replies into its title unless LavoraOffline is set.
Imports System.IO
Public Class SettingMDC

#Region "Funzioni Varie"

    'funzione che riporta a false tutte le visualizzazioni dei groupbox
    Public Sub HideAll()
        ' Hides all seven section group boxes, and each handler that shows a section calls this
        ' first, so its own box ends up the only one of these visible. GBPB is not in this set and
        ' is shown and hidden separately.
        GBMDCContatori.Visible = False
        GBMDCIO.Visible = False
        GBMDCParametri.Visible = False
        GBMDCSetupRTC.Visible = False
        GBGain.Visible = False
        GroupBoxCanGen.Visible = False
        GroupBoxSetupAIMDC.Visible = False
    End Sub

    'funzioni che abilita o disabilita tutti i bottoni 
    Public Sub EnableAll()
        ' Turns back on the same thirteen buttons that DisableAll turns off, so the two lists must
        ' stay in step. A button left out of one list would either stay disabled after an exchange
        ' or stay clickable during one.
        BMDCSincronizzaRTC.Enabled = True
        BMDCRTCSalva.Enabled = True
        BMDCRTCAggiorna.Enabled = True
        BMDCIOSalva.Enabled = True
        BMDCIOAggiorna.Enabled = True
        BMDCAggiornaContatori.Enabled = True
        BMDCSalvaContatori.Enabled = True
        BMDCContatori.Enabled = True
        BMDCIO.Enabled = True
        BMDCSetupRTC.Enabled = True
        BMDCParametri.Enabled = True
        ButtonMDCCANMsgGen.Enabled = True
        ButtonScalingAI.Enabled = True

    End Sub
    Public Sub DisableAll()
        ' Called before device exchanges so that no second exchange can be started from these
        ' buttons while one is running. Buttons outside this list, such as import, export, gain
        ' write, CAN read/write and scaling save, stay enabled.
        Try
            BMDCSincronizzaRTC.Enabled = False
            BMDCRTCSalva.Enabled = False
            BMDCRTCAggiorna.Enabled = False
            BMDCIOSalva.Enabled = False
            BMDCIOAggiorna.Enabled = False
            BMDCAggiornaContatori.Enabled = False
            BMDCSalvaContatori.Enabled = False
            BMDCContatori.Enabled = False
            BMDCIO.Enabled = False
            BMDCSetupRTC.Enabled = False
            BMDCParametri.Enabled = False
            ButtonMDCCANMsgGen.Enabled = False
            ButtonScalingAI.Enabled = False


        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

#End Region

#Region "Funzioni Generiche"

    Private Sub BGotoMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGotoMain.Click
        Try


            ' Closing raises FormClosed, whose handler gives focus back to Main.
            Me.Close()

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

#End Region

#Region "Contatori"

    ''' <summary>
    ''' Handles both the section button and its refresh button. A Button's ToString includes its
    ''' caption, so the counters are read only when the caption contains the translated "Leggi" text
    ''' or LavoraChiamataDati is False. Otherwise the box is just shown with whatever the text boxes
    ''' already hold.
    ''' </summary>
    Private Sub BMDCContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCContatori.Click, BMDCAggiornaContatori.Click
        Try
            HideAll()
            If Not sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) And LavoraChiamataDati = True Then
                GBMDCContatori.Visible = True
                Exit Sub
            End If
            DisableAll()
            ' Main.Timer is stopped for the whole exchange so its ticks do not run while
            ' MDCRContatori works. If that call throws, control goes to the Catch, and the timer
            ' restart and EnableAll below are not reached on that path.
            Main.Timer.Stop()


            GBPB.Visible = True
            Call MDCRContatori()
            GBPB.Visible = False
            Main.Timer.Start()
            EnableAll()

            GBMDCContatori.Visible = True
            TBMDCFOre.Text = OreF
            TBMDCTOre.Text = OreT
            ' Each count is kept as one total and shown split in two boxes: KgiriT = 12345 shows
            ' 12345 Mod 1000 = 345 in the low box and Math.Floor(12345 / 1000) = 12 in the high
            ' box.
            TBMDCTKGiri.Text = KgiriT Mod 1000
            TBMDCTMGiri.Text = Math.Floor(KgiriT / 1000)
            TBMDCFKgiri.Text = KgiriF Mod 1000
            TBMDCFMgiri.Text = Math.Floor(KgiriF / 1000)

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BMDCSalvaContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCSalvaContatori.Click
        Try
            ' Answering No leaves the variables and the device untouched.
            If MsgBox(Main.int_trad.Get_String_From_Tag("ST95", "Salvare i dati?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            MgiriT = TBMDCTMGiri.Text
            OreT = TBMDCTOre.Text
            KgiriT = TBMDCTKGiri.Text


            KgiriF = TBMDCFKgiri.Text
            MgiriF = TBMDCFMgiri.Text
            OreF = TBMDCFOre.Text

            ' Rebuilds each total from its two boxes, the inverse of the display split: 345 in the
            ' low box and 12 in the high box give 345 + 12 * 1000 = 12345.
            KgiriT += MgiriT * 1000
            KgiriF += MgiriF * 1000

            DisableAll()
            HideAll()
            GBPB.Visible = True
            Main.Timer.Stop()
            Call MDCWContatori()
            GBPB.Visible = False
            GBMDCContatori.Visible = True
            Main.Timer.Start()

            EnableAll()

            ' The boxes are refilled from the variables after MDCWContatori returns, so they show
            ' the variables' values rather than the text as typed.
            TBMDCFOre.Text = OreF
            TBMDCTOre.Text = OreT
            TBMDCTKGiri.Text = KgiriT Mod 1000
            TBMDCTMGiri.Text = Math.Floor(KgiriT / 1000)
            TBMDCFOre.Text = OreF
            TBMDCFKgiri.Text = KgiriF Mod 1000
            TBMDCFMgiri.Text = Math.Floor(KgiriF / 1000)

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same read-or-just-show rule as the counters handler, here for the I/O box.
    ''' </summary>
    Private Sub BMDCIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCIOAggiorna.Click, BMDCIO.Click
        Try

            HideAll()
            If Not sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) And LavoraChiamataDati = True Then
                GBMDCIO.Visible = True
                Exit Sub
            End If
            DisableAll()
            Main.Timer.Stop()
            GBPB.Visible = True

            Call MDCRIO()
            GBPB.Visible = False
            GBMDCIO.Visible = True

            Main.Timer.Start()
            EnableAll()

            TBMDCAvvioMotore.Text = StartGiriMotore

            CBMDCSorgenteGiri.SelectedIndex = SorgenteGiri

            TBMDCDiv7.Text = DivI7
            TBMDCDiv8.Text = DivI8

            'avvio contatori fiscali
            If StartContatoriFiscali >= 10 Then
                ' StartContatoriFiscali packs two settings into one number. From 10 up, the
                ' checkbox is cleared and the list index is the value minus 10; below 10, it is
                ' checked and the index is the value itself. So 12 gives unchecked with index 2,
                ' and 3 gives checked with index 3.
                CBMDCContatoriPosNeg.Checked = False
                CBMDCAvvioContatoriF.SelectedIndex = StartContatoriFiscali - 10
            Else
                CBMDCContatoriPosNeg.Checked = True
                CBMDCAvvioContatoriF.SelectedIndex = StartContatoriFiscali
            End If

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BMDCIOSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCIOSalva.Click
        Try
            If MsgBox(Main.int_trad.Get_String_From_Tag("ST95", "Salvare i dati?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            ' Copies the edited I/O settings into the shared variables before MDCWRIO is called.
            StartGiriMotore = TBMDCAvvioMotore.Text
            SorgenteGiri = CBMDCSorgenteGiri.SelectedIndex

            DivI7 = TBMDCDiv7.Text
            DivI8 = TBMDCDiv8.Text

            'avvio contatori fiscali
            If CBMDCContatoriPosNeg.Checked Then
                CBMDCContatoriPosNeg.Checked = False
                ' Packs the checkbox and list index back into StartContatoriFiscali the same way
                ' the read handler unpacks them. A checked box keeps the index as is and an
                ' unchecked one adds 10, so index 2 unchecked is stored as 12.
                StartContatoriFiscali = CBMDCAvvioContatoriF.SelectedIndex
            Else
                CBMDCContatoriPosNeg.Checked = True
                StartContatoriFiscali = CBMDCAvvioContatoriF.SelectedIndex + 10
            End If

            DisableAll()
            Main.Timer.Stop()
            HideAll()

            GBPB.Visible = True
            Call MDCWRIO()
            GBMDCIO.Visible = True
            GBPB.Visible = False

            Main.Timer.Start()
            EnableAll()

            ' After the write, the controls are redisplayed from the variables with the same
            ' unpacking used by the read handler.
            TBMDCAvvioMotore.Text = StartGiriMotore

            CBMDCSorgenteGiri.SelectedIndex = SorgenteGiri

            TBMDCDiv7.Text = DivI7
            TBMDCDiv8.Text = DivI8

            'avvio contatori fiscali
            If StartContatoriFiscali >= 10 Then
                CBMDCContatoriPosNeg.Checked = False
                CBMDCAvvioContatoriF.SelectedIndex = StartContatoriFiscali - 10
            Else
                CBMDCContatoriPosNeg.Checked = True
                CBMDCAvvioContatoriF.SelectedIndex = StartContatoriFiscali
            End If

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

#End Region

#Region "RTC"

    ''' <summary>
    ''' Reads the clock only under the same caption and LavoraChiamataDati rule as the counter and
    ''' I/O handlers. The date and time boxes are filled from MDCRTCData and MDCRTCOra after MDCRRTC
    ''' returns.
    ''' </summary>
    Private Sub BMDCSetupRTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCSetupRTC.Click
        Try
            HideAll()
            If Not sender.ToString.Contains(Main.int_trad.Get_String_From_Tag("ST94", "Leggi")) And LavoraChiamataDati = True Then
                GBMDCSetupRTC.Visible = True
                Exit Sub
            End If

            DisableAll()
            Main.Timer.Stop()
            GBPB.Visible = True
            Call MDCRRTC()
            GBPB.Visible = False
            GBMDCSetupRTC.Visible = True
            TBRTCData.Text = MDCRTCData
            TBRTCOra.Text = MDCRTCOra

            Main.Timer.Start()
            EnableAll()

            ' The checkbox mirrors MDCRTCOraDaMELVARIA and is checked only when that value equals
            ' 1. The same test is repeated after each clock write and reread below.
            If MDCRTCOraDaMELVARIA = 1 Then
                CBRTCMDT.Checked = True
            Else
                CBRTCMDT.Checked = False
            End If

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BMDCSincronizzaRTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCSincronizzaRTC.Click
        Try
            If MsgBox(Main.int_trad.Get_String_From_Tag("ST96", "Sincronizzare il dispositivo con l'ora del pc?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            DisableAll()
            Main.Timer.Stop()
            ' Unlike the save handler, this neither hides the group boxes nor shows GBPB. It
            ' passes False to MDCWRTC, where the save handler passes True.
            Call MDCWRTC(False)
            Main.Timer.Start()
            EnableAll()

            If MDCRTCOraDaMELVARIA = 1 Then
                CBRTCMDT.Checked = True
            Else
                CBRTCMDT.Checked = False
            End If

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BMDCRTCSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCRTCSalva.Click
        Try
            If MsgBox(Main.int_trad.Get_String_From_Tag("ST95", "Salvare i dati?"), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            ' CInt(True) is -1 in Visual Basic, so negating it stores 1 for a checked box and 0
            ' for an unchecked one. This matches the "= 1" test used when the box is refilled.
            MDCRTCOraDaMELVARIA = -CInt(CBRTCMDT.Checked)

            DisableAll()
            Main.Timer.Stop()
            HideAll()
            GBPB.Visible = True

            Call MDCWRTC(True)

            GBPB.Visible = False
            GBMDCSetupRTC.Visible = True
            Main.Timer.Start()
            EnableAll()

            If MDCRTCOraDaMELVARIA = 1 Then
                CBRTCMDT.Checked = True
            Else
                CBRTCMDT.Checked = False
            End If

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

#End Region

#Region "Parametri"

    Private Sub BMDCRTCAggiorna_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BMDCRTCAggiorna.Click

        Try


            ' Rereads the clock into the date and time boxes without hiding the other group boxes
            ' or showing GBPB, so the clock section refreshes in place.
            DisableAll()
            Main.Timer.Stop()
            Call MDCRRTC()
            TBRTCData.Text = MDCRTCData
            TBRTCOra.Text = MDCRTCOra
            Main.Timer.Start()
            EnableAll()

            If MDCRTCOraDaMELVARIA = 1 Then
                CBRTCMDT.Checked = True
            Else
                CBRTCMDT.Checked = False
            End If

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub


    Private Sub BMDCParametri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDCParametri.Click
        Try
            HideAll()
            ' Only shows the parameters box; no device read happens here.
            GBMDCParametri.Visible = True
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub MDCSetting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.Focus()
    End Sub

    Private Sub BCaricaFileImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub BImportaSuMELVARIA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BImportaSuMDC.Click

        Try

            ' The dialog opens in the program folder and accepts only .cnf files.
            OFDImporta.InitialDirectory = Application.StartupPath
            OFDImporta.SupportMultiDottedExtensions = False
            OFDImporta.Filter = "cnf (*.cnf)|*.cnf"
            If OFDImporta.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Main.Timer stays stopped for the whole import and is restarted after L02 is
                ' sent, or by the outer Catch on failure.
                Main.Timer.Stop()
                Dim line As String
                Dim line2 As String
                Using sr As System.IO.StreamReader = New System.IO.StreamReader(OFDImporta.FileName)
                    ' The progress bar is sized for 250 lines. It is forced to its maximum when
                    ' the file ends, so a shorter file still finishes with a full bar.
                    PBConf.Maximum = 250

                    Do Until sr.EndOfStream


                        ' Each line has its own Try with an empty Catch, so a failure on one line
                        ' is dropped without logging and the remaining lines are still sent.
                        Try
                            Wait(100)
                            line = sr.ReadLine
                            ' Leading "$" characters are stripped, then surrounding spaces are
                            ' trimmed, so "$$ABC " is sent as "ABC". Wait(100) is called before
                            ' each line is read.
                            line = line.TrimStart("$"c)
                            line2 = RDW_Command(Trim(line), , , , )

                            ' A reply of "?" counts as a rejected line. The error message is
                            ' shown, but the loop goes on with the next line.
                            If line2 = "?" Then
                                MsgBox(Main.int_trad.Get_String_From_Tag("ST97", "Errore nell'aggiornamento dei parametri"))

                            End If
                            PBConf.Value += 1

                        Catch ex As Exception

                        End Try


                    Loop
                    PBConf.Value = PBConf.Maximum

                End Using

                'salva bootloader operation
                RDW_Command("L02")
                Main.Timer.Start()

                MsgBox(Main.int_trad.Get_String_From_Tag("ST98", "Importazione completata"))

            Else
                ' When the dialog is cancelled, nothing is sent and the timer was never stopped;
                ' only the import button is enabled.
                BImportaSuMDC.Enabled = True
            End If

        Catch ex As Exception
            AggiornaLog(ex)
            ' An exception outside the per-line Try, such as the file failing to open, is logged
            ' here and the timer is restarted.
            Main.Timer.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Exports the settings in four steps. It writes a version header to a new .cnf file, reads
    ''' every section from the device into the shared variables, calls each write routine with
    ''' SaveOnExpFile set, and then opens the Parametri folder.
    ''' </summary>
    Private Sub BGenerafileconf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGenerafileconf.Click
        Try
            Dim fs As FileStream
            Dim Versione As String
            Dim revisione As String
            Dim blVer As String

            Main.Timer.Stop()

            Main.Timer.Stop()

            'controlla che la cartella esiste se manca la crea
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Parametri") Then
                ' Reached only when the folder is missing, so an existing folder and its earlier
                ' exports are kept.
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Parametri")
            End If

            'imposta il nome del file
            filexponame = Application.StartupPath & "\Parametri\Esportazione_MDC_" & Now.ToString("HHmmss") & ".cnf"

            ' The name uses hour, minute and second with two digits each, so 09:05:07 gives
            ' "Esportazione_MDC_090507.cnf". File.Create overwrites a file of the same name.

            blVer = RDW_Command("R99")

            Versione = RDW_Command("R00")
            Versione = Versione.Replace("MDTA1", "PridaRel")

            ' The header joins the translated labels, Main.softwareVer, the assembly's revision
            ' number, the firmware reply with "|" turned into spaces and the bootloader reply, and
            ' ends with a blank line.
            revisione = Main.int_trad.Get_String_From_Tag("ST230", "Versione Software") & ": " & Main.softwareVer & " build " & Me.GetType().Assembly.GetName().Version.Revision.ToString & " " & Main.int_trad.Get_String_From_Tag("ST231", "Versione Firmware") & ":" & Replace(Versione, "|", " ") & " " & Main.int_trad.Get_String_From_Tag("ST232", "Versione Bootloader") & ": " & blVer & vbCrLf & vbCrLf

            fs = System.IO.File.Create(filexponame)

            ' Encoding.ASCII turns any non-ASCII character, such as an accented letter in a
            ' translated label, into "?". The byte count comes from the same encoding, so every
            ' produced byte is written.
            Dim info() As Byte = System.Text.Encoding.ASCII.GetBytes(revisione)
            fs.Write(info, 0, System.Text.Encoding.ASCII.GetByteCount(revisione))
            fs.Close()
            ' SaveOnExpFile is False while the five read routines run, so they fill the shared
            ' variables as on any read. The flag is raised only for the write pass that follows.
            SaveOnExpFile = False

            Call MDCRCanGen()
            Call MDCRContatori()
            Call MDCRIO()

            Call MDCRIOGain()
            Call MDCRRTC()
            SaveOnExpFile = True
            Try
                ' The Finally clears SaveOnExpFile and restarts the timer even if a write routine
                ' throws. This way the flag is not left set for later saves made from the other
                ' buttons.
                Call MDCWCanGen()
                Call MDCWContatori()

                Call MDCWRIO()

                Call MDCWRIOGain()
                Call MDCWRTC(False)
            Finally
                SaveOnExpFile = False
                Main.Timer.Start()
            End Try


            MsgBox(Main.int_trad.Get_String_From_Tag("ST100", "Esportazione completata"))

            ' Process.Start on a folder path opens that folder in the Windows shell.
            System.Diagnostics.Process.Start(Application.StartupPath & "\Parametri")

        Catch ex As Exception
            AggiornaLog(ex)
        End Try

    End Sub

#End Region

#Region "Gain"

    ''' <summary>
    ''' Reads the nine values Gain(0) to Gain(8) into TBG0 to TBG8. Unlike the counter handlers, it
    ''' always reads, with no caption check.
    ''' </summary>
    Private Sub BGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGainLeggi.Click, BGain.Click
        Try
            HideAll()
            DisableAll()
            Main.Timer.Stop()
            GBPB.Visible = True
            Call MDCRIOGain()
            GBPB.Visible = False
            GBGain.Visible = True

            Main.Timer.Start()
            EnableAll()

            TBG0.Text = Gain(0)
            TBG1.Text = Gain(1)
            TBG2.Text = Gain(2)
            TBG3.Text = Gain(3)
            TBG4.Text = Gain(4)
            TBG5.Text = Gain(5)
            TBG6.Text = Gain(6)
            TBG7.Text = Gain(7)
            TBG8.Text = Gain(8)

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BScriviGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BScriviGain.Click
        Try

            ' The text is assigned straight into the Gain array with no range check before
            ' MDCWRIOGain runs. Afterwards the boxes are refilled from the array.
            Gain(0) = TBG0.Text
            Gain(1) = TBG1.Text
            Gain(2) = TBG2.Text
            Gain(3) = TBG3.Text
            Gain(4) = TBG4.Text
            Gain(5) = TBG5.Text
            Gain(6) = TBG6.Text
            Gain(7) = TBG7.Text
            Gain(8) = TBG8.Text

            DisableAll()
            Main.Timer.Stop()
            HideAll()
            GBPB.Visible = True
            Call MDCWRIOGain()
            GBPB.Visible = False
            GBGain.Visible = True

            Main.Timer.Start()
            EnableAll()

            TBG0.Text = Gain(0)
            TBG1.Text = Gain(1)
            TBG2.Text = Gain(2)
            TBG3.Text = Gain(3)
            TBG4.Text = Gain(4)
            TBG5.Text = Gain(5)
            TBG6.Text = Gain(6)
            TBG7.Text = Gain(7)
            TBG8.Text = Gain(8)

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

#End Region

#Region "CanBus Message"

    Private Sub ButtonMDCCANMsgGen_Click(sender As Object, e As EventArgs) Handles ButtonMDCCANMsgGen.Click

        ' Passes ButtonReadCanGen as the sender, so the CAN section opens exactly as if its read
        ' button had been pressed.
        ButtonReadCanGen_Click(ButtonReadCanGen, Nothing)

    End Sub


    Private Sub ButtonReadCanGen_Click(sender As Object, e As EventArgs) Handles ButtonReadCanGen.Click
        Try
            HideAll()
            DisableAll()
            Main.Timer.Stop()
            GBPB.Visible = True

            Call MDCRCanGen()

            GBPB.Visible = False
            GroupBoxCanGen.Visible = True

            Main.Timer.Start()
            EnableAll()
            ' The grid is rebuilt from scratch with ten rows, one per CanGen slot 0 to 9.
            DataGridViewCanGen.Rows.Clear()

            For indice As Integer = 0 To 9

                ' The grid columns are not in array order. The first column shows the CanGenSource
                ' item at index CanGen(i, 1), and the fifth and sixth columns show CanGen(i, 5)
                ' and then CanGen(i, 4); the write handler maps them back the same way.
                DataGridViewCanGen.Rows.Add(CanGenSource.Items(CanGen(indice, 1)), _
                                            CanGen(indice, 0), _
                                            CanGen(indice, 2), _
                                            CanGen(indice, 3), _
                                            CanGen(indice, 5), _
                                            CanGen(indice, 4), _
                                            CanGen(indice, 6))
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try

    End Sub

    Private Sub ButtonWriteCanGen_Click(sender As Object, e As EventArgs) Handles ButtonWriteCanGen.Click

        Try


            ' Turns each of the ten grid rows into a CanGen slot, replacing missing or invalid
            ' cells with defaults. If the grid has fewer than ten rows, the remaining slots get
            ' the same defaults that the reset button puts in the grid.
            For indice As Integer = 0 To 9
                Dim tempid As Object
                Dim tempsource As Integer
                Dim bit As Object
                Dim lenght As Object
                Dim multiplier As Object
                Dim offset As Object
                Dim interval As Object

                If DataGridViewCanGen.Rows.Count > indice Then
                    tempid = DataGridViewCanGen.Rows(indice).Cells(1).Value
                    ' A missing or empty identifier cell becomes 0.
                    If IsNothing(tempid) OrElse tempid.ToString.Length = 0 Then tempid = 0

                    ' The identifier is parsed as hexadecimal and masked to its low 29 bits, so
                    ' "FFFFFFFF" parses to -1 and becomes &H1FFFFFFF. Text that is not valid hex
                    ' throws, and the outer Catch logs it before any slot is sent.
                    tempid = Convert.ToInt32(CStr(tempid), 16) And &H1FFFFFFF

                    'se è presente controlla il testo nelle textbox
                    tempsource = CanGenSource.Items.IndexOf(DataGridViewCanGen.Rows(indice).Cells(0).Value)
                    'se è nothing lo cambia in 0
                    If IsNothing(tempsource) OrElse Not (IsNumeric(tempsource)) Then tempsource = 0

                    'controlla che il valore sia compreso nell'elenco dei valori disponibili
                    tempsource = IIf(tempsource >= 0 AndAlso tempsource < CanGenSource.Items.Count, tempsource, 0)


                    ' A bit position outside 0 to 63 becomes 0. Likewise, a source name not in
                    ' CanGenSource, for which IndexOf returns -1, has just been mapped to index 0.
                    bit = DataGridViewCanGen.Rows(indice).Cells(2).Value
                    If IsNothing(bit) OrElse IsNumeric(bit) = False Then bit = 0
                    bit = IIf(bit >= 0 AndAlso bit <= 63, bit, 0)

                    lenght = DataGridViewCanGen.Rows(indice).Cells(3).Value
                    If IsNothing(lenght) OrElse IsNumeric(lenght) = False Then lenght = 255

                    ' The length is masked to one byte, so 300 becomes 44, and a missing or
                    ' non-numeric length defaults to 255.
                    lenght = lenght And 255

                    ' Cell 5 feeds the multiplier slot CanGen(i, 4) and cell 4 feeds the offset
                    ' slot CanGen(i, 5), matching where the read loop placed them. The defaults
                    ' are 1 and 0, and the interval defaults to 50.
                    multiplier = DataGridViewCanGen.Rows(indice).Cells(5).Value
                    If IsNothing(multiplier) OrElse IsNumeric(multiplier) = False Then multiplier = 1

                    offset = DataGridViewCanGen.Rows(indice).Cells(4).Value
                    If IsNothing(offset) OrElse IsNumeric(offset) = False Then offset = 0

                    interval = DataGridViewCanGen.Rows(indice).Cells(6).Value
                    If IsNothing(interval) OrElse IsNumeric(interval) = False Then interval = 50

                    'imposta le variabili globali ai valori settati in tabella
                    CanGen(indice, 0) = Hex(tempid)
                    CanGen(indice, 1) = tempsource
                    CanGen(indice, 2) = bit
                    CanGen(indice, 3) = lenght
                    CanGen(indice, 4) = multiplier
                    CanGen(indice, 5) = offset
                    CanGen(indice, 6) = interval

                Else
                    CanGen(indice, 0) = 0
                    CanGen(indice, 1) = 0
                    CanGen(indice, 2) = 0
                    CanGen(indice, 3) = 255
                    CanGen(indice, 4) = 1
                    CanGen(indice, 5) = 0
                    CanGen(indice, 6) = 50


                End If

            Next

            DisableAll()
            Main.Timer.Stop()
            HideAll()
            GBPB.Visible = True

            Call MDCWCanGen()

            GBPB.Visible = False
            GroupBoxCanGen.Visible = True
            Main.Timer.Start()
            EnableAll()
            ' After MDCWCanGen the grid is rebuilt from CanGen, so it shows the cleaned values;
            ' for example, an identifier typed as "001A" comes back from Hex as "1A".
            DataGridViewCanGen.Rows.Clear()

            For indice As Integer = 0 To 9

                DataGridViewCanGen.Rows.Add(CanGenSource.Items(CanGen(indice, 1)), _
                                            CanGen(indice, 0), _
                                            CanGen(indice, 2), _
                                            CanGen(indice, 3), _
                                            CanGen(indice, 5), _
                                            CanGen(indice, 4), _
                                            CanGen(indice, 6))
            Next

        Catch ex As Exception
            AggiornaLog(ex)

        End Try
    End Sub



    Private Sub ButtonResetCanGen_Click(sender As Object, e As EventArgs) Handles ButtonResetCanGen.Click
        ' Changes only the grid cells, leaving CanGen and the device alone until the write button
        ' is used. Cell 4 (offset) gets 0 and cell 5 (multiplier) gets 1, the same defaults the
        ' write handler applies.
        For Each line As DataGridViewRow In DataGridViewCanGen.Rows

            line.Cells(0).Value = CanGenSource.Items(0)
            line.Cells(1).Value = 0
            line.Cells(2).Value = 0
            line.Cells(3).Value = 255
            line.Cells(4).Value = 0
            line.Cells(5).Value = 1
            line.Cells(6).Value = 50
        Next

    End Sub

    Private Sub ButtonHexConvert_Click(sender As Object, e As EventArgs) Handles ButtonHexConvert.Click
        ' Copies the numeric Value across. Both controls then hold the same number, and any
        ' difference in how it looks comes from each control's own settings.
        NumericUpDownDec.Value = NumericUpDownHex.Value
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles ButtonDecConvert.Click
        NumericUpDownHex.Value = NumericUpDownDec.Value
    End Sub

#End Region

#Region "Setup AI MELVARIA"

    ''' <summary>
    ''' Fills the eight scaling rows through MDCRScaling. That routine hides the group box while it
    ''' reads and shows it again, and it also hides GBPB.
    ''' </summary>
    Private Sub ButtonLeggiAIMDC_Click(sender As Object, e As EventArgs) Handles ButtonLeggiAIMDC.Click
        Try
            HideAll()
            DisableAll()
            Main.Timer.Stop()

            MDCRScaling()

            GroupBoxSetupAIMDC.Visible = True

            Main.Timer.Start()
            EnableAll()

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub ButtonScalingAI_Click(sender As Object, e As EventArgs) Handles ButtonScalingAI.Click
        ButtonLeggiAIMDC_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Each of the eight inputs owns a block of 20 starting at 4000, with four values at offsets 0,
    ''' 4, 8 and 12. For example, input 3 (indice 2) uses 4040, 4044, 4048 and 4052.
    ''' </summary>
    Private Sub MDCRScaling()
        Dim node As String
        Dim NM As Boolean
        node = ""
        NM = Main.ModalitaMDC
        ' When Main.ModalitaMDC or Main.ONLYMDC is set, commands go out with no prefix and
        ' ModalitaMDC is cleared while they run. Otherwise, each command is prefixed with R0R,
        ' NODEMDC and "$". NM is put back after the Try, so the mode is restored even when a read
        ' throws.
        If Main.ModalitaMDC = True Or Main.ONLYMDC = True Then
            Main.ModalitaMDC = False
        Else
            node = "R0R " & NODEMDC & "$"
        End If

        Try
            GroupBoxSetupAIMDC.Visible = False
            DGWSetupAIMDC.Rows.Clear()
            Dim c1 As Double
            Dim c2 As Double
            Dim c3 As Double
            Dim c4 As Double

            Dim risp As String

            For indice As Integer = 0 To 7

                risp = RDW_Command(node & "R09", CStr(4000 + 20 * indice), "", False, True, "")
                ' An empty or non-numeric reply counts as 0.
                If risp.Length = 0 Or (IsNumeric(risp)) = False Then risp = "0"


                c2 = CDbl(risp)

                ' Values at offsets 0 and 4 above 10 are shown as 0, and values at offsets 8 and
                ' 12 above 2,000,000,000 are also shown as 0.
                If c2 > 10 Then c2 = 0

                risp = RDW_Command(node & "R09", CStr(4000 + 20 * indice + 4), "", False, True, "")
                If risp.Length = 0 Or (IsNumeric(risp)) = False Then risp = "0"


                c4 = CDbl(risp)

                If c4 > 10 Then c4 = 0

                risp = RDW_Command(node & "R09", CStr(4000 + 20 * indice + 8), "", False, True, "")
                If risp.Length = 0 Or (IsNumeric(risp)) = False Then risp = "0"


                c1 = CDbl(risp)

                If c1 > 2000000000 Then c1 = 0

                risp = RDW_Command(node & "R09", CStr(4000 + 20 * indice + 12), "", False, True, "")
                If risp.Length = 0 Or (IsNumeric(risp)) = False Then risp = "0"


                c3 = CDbl(risp)
                If c3 > 2000000000 Then c3 = 0

                ' After the input number, the columns hold the values from offsets 0, 4, 8 and 12
                ' in that order (c2, c4, c1, c3). These are the same cells the write routine sends
                ' back to those offsets.
                DGWSetupAIMDC.Rows.Add(indice + 1, c2, c4, c1, c3)
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        Main.ModalitaMDC = NM
        GBPB.Visible = False
        GroupBoxSetupAIMDC.Visible = True
    End Sub

    ''' <summary>
    ''' Writes the grid back with the same prefix rule and address layout as MDCRScaling. Any
    ''' non-numeric cell is first set to 0 in the grid itself, and after all 32 writes L02 is sent.
    ''' </summary>
    Private Sub MDCWRScaling()
        Dim node As String
        Dim NM As Boolean

        node = ""
        NM = Main.ModalitaMDC
        If Main.ModalitaMDC = True Or Main.ONLYMDC = True Then
            Main.ModalitaMDC = False
        Else
            node = "R0R " & NODEMDC & "$"
        End If
        Dim risp As String
        Try
            GroupBoxSetupAIMDC.Visible = False

            For indice As Integer = 0 To 7

                If IsNumeric(DGWSetupAIMDC.Rows(indice).Cells(1).Value) = False Then DGWSetupAIMDC.Rows(indice).Cells(1).Value = 0
                If IsNumeric(DGWSetupAIMDC.Rows(indice).Cells(2).Value) = False Then DGWSetupAIMDC.Rows(indice).Cells(2).Value = 0
                If IsNumeric(DGWSetupAIMDC.Rows(indice).Cells(3).Value) = False Then DGWSetupAIMDC.Rows(indice).Cells(3).Value = 0
                If IsNumeric(DGWSetupAIMDC.Rows(indice).Cells(4).Value) = False Then DGWSetupAIMDC.Rows(indice).Cells(4).Value = 0


                risp = RDW_Command(node & "W09", CStr(4000 + 20 * indice), CStr(DGWSetupAIMDC.Rows(indice).Cells(1).Value), False, True, "")
                risp = RDW_Command(node & "W09", CStr(4000 + 20 * indice + 4), CStr(DGWSetupAIMDC.Rows(indice).Cells(2).Value), False, True, "")
                risp = RDW_Command(node & "W09", CStr(4000 + 20 * indice + 8), CStr(DGWSetupAIMDC.Rows(indice).Cells(3).Value), False, True, "")
                risp = RDW_Command(node & "W09", CStr(4000 + 20 * indice + 12), CStr(DGWSetupAIMDC.Rows(indice).Cells(4).Value), False, True, "")


            Next
            RDW_Command("L02")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try

        Main.ModalitaMDC = NM
        GBPB.Visible = False
        GroupBoxSetupAIMDC.Visible = True
    End Sub

    Private Sub ButtonSaveAIMDC_Click(sender As Object, e As EventArgs) Handles ButtonSaveAIMDC.Click
        Try
            HideAll()
            DisableAll()
            Main.Timer.Stop()
            GroupBoxSetupAIMDC.Visible = True
            ' After the write, the read handler runs again, so the grid ends up showing the
            ' device's replies rather than the typed values.
            MDCWRScaling()

            Main.Timer.Start()
            EnableAll()
            ButtonLeggiAIMDC_Click(Nothing, Nothing)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub ButtonResetScaling_Click(sender As Object, e As EventArgs) Handles ButtonResetScaling.Click
        ' Only clears the grid; nothing is sent until the save button is used.
        For Each line As DataGridViewRow In DGWSetupAIMDC.Rows

            line.Cells(1).Value = 0
            line.Cells(2).Value = 0
            line.Cells(3).Value = 0
            line.Cells(4).Value = 0

        Next

    End Sub

#End Region

    ''' <summary>
    ''' Tags the inner child controls of both NumericUpDown boxes with "DONTLOAD", then passes the
    ''' whole form to Load_Traduzioni. Unless LavoraOffline is set, it then reads the firmware and
    ''' bootloader replies and appends them to the window title.
    ''' </summary>
    Private Sub Setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim temp
        For Each temp In NumericUpDownDec.Controls

            temp.tag = "DONTLOAD"
        Next

        For Each temp In NumericUpDownHex.Controls

            temp.tag = "DONTLOAD"
        Next


        Try
            Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        LoadLang()

        If LavoraOffline Then
            ' In offline mode only the counter button is disabled, and no version read is made.
            BMDCContatori.Enabled = False
        Else
            Dim res As String
            Dim blVer As String
            Dim splitted() As String
            Dim old_data As String

            Main.Timer.Stop()
            old_data = Main.int_trad.Get_String_From_Tag("ST226", "Non definito")
            Dim subnode As String
            Dim mod_old As Boolean
            subnode = ""
            mod_old = Main.ModalitaMDC
            ' Here the prefix depends only on ModalitaMDC, without the ONLYMDC test used by the
            ' scaling routines. ModalitaMDC is forced to False for the two reads and restored from
            ' mod_old afterwards.
            If Not Main.ModalitaMDC Then
                subnode = "R0R " & NODEMDC & "$"
            End If

            Main.ModalitaMDC = False
            res = RDW_Command(subnode & "R00")
            splitted = Split(res, "|")
            ' A first field containing "BT" shows the bootloader-mode message, and loading then
            ' continues.
            If splitted(0).Contains("BT") Then
                MsgBox(Main.int_trad.Get_String_From_Tag("ST227", "Dispositivo in modalità bootloader"))
            End If

            Dim newstr As String
            ' These fields are read only when the reply has at least three "|"-separated fields.
            If splitted.Length >= 3 Then
                newstr = splitted(2)
                ' Keeps only the digits of the second field, so "v1.2.3" is stored as "123".
                VERSIONECONNESSAMDC = System.Text.RegularExpressions.Regex.Replace(splitted(1), "[^\d]", "")
            End If

            'ottiene la versione del bootloader
            blVer = RDW_Command(subnode & "R99")
            blVer = blVer.Replace("|", " ")
            ' old_data starts as the translated "not defined" text but is overwritten with the
            ' bootloader reply here, so the title shows that reply.
            old_data = blVer

            ' Appends to the existing title, with each "|" in the firmware reply shown as a space.
            Me.Text = Me.Text & Main.int_trad.Get_String_From_Tag("ST231", "Versione Firmware") & ":" & Replace(res, "|", " ") & " " & Main.int_trad.Get_String_From_Tag("ST232", "Versione Bootloader") & ": " & old_data

            Main.ModalitaMDC = mod_old
            Main.Timer.Start()
        End If
    End Sub

End Class
