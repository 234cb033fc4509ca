Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    Private Sub BLeggiGestETS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLeggiGestETS.Click, BLogOut.Click
        Try
            HideAll()
            DisableAll()
            ' The main timer is paused while the unit is read and restarted only after the read
            ' ends and the controls are enabled again.
            Main.Timer.Stop()
            GBGestioneETS.Visible = False
            GBPB.Visible = True
            ' This call loads every global used below, so all control filling has to come after
            ' it.
            Try
                RGestAttivazioneProfili()
            Finally
                EnableAll()
                GBPB.Visible = False
                GBGestioneETS.Visible = True
                Main.Timer.Start()
            End Try

            'ETS WRK
            TBWRKRitardoOFF.Text = TIMER_WRK_OFF
            TBWRKRitardoON.Text = TIMER_WRK_ON
            TBQONRitardoOFF.Text = TIMER_QON_OFF
            TBQONRitardoON.Text = TIMER_QON_ON
            ' The save writes the hour/revolution source back from this box.
            CBSelezioneOreGiri.SelectedIndex = CInt(MELVARIASourceOreGiri)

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
            If LOGOUTSourceSPNComparatore > CBLogOutSPN.Items.Count - 1 Then
                LOGOUTSourceSPNComparatore = 0
            End If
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

#Region "Payload"
    ''' <summary>
    ''' The kind of record that a button of the Payload panel works on.
    ''' </summary>
    Private Function TipoDi(ByVal pulsante As Object) As TipoRegistrazione
        If pulsante Is BReadHR OrElse pulsante Is BNuovoHR OrElse pulsante Is BForzaHR Then Return TipoRegistrazione.HeartRate
        If pulsante Is BReadLog OrElse pulsante Is BNuovoLog OrElse pulsante Is BForzaLog Then Return TipoRegistrazione.Log
        Return TipoRegistrazione.Eventi
    End Function

    ''' <summary>
    ''' Shows the panel of a menu button that reads nothing by itself.
    ''' </summary>
    Private Sub MostraPannello_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BReadPayload.Click, BCanScan.Click, BMDCParametri.Click
        HideAll()
        GBPayload.Visible = sender Is BReadPayload
        GBCanScan.Visible = sender Is BCanScan
        GBMDTParametri.Visible = sender Is BMDCParametri
    End Sub

    ''' <summary>
    ''' The unit's records of that kind (R10), one a line in TBReadPayload. "Nuovo" first has the
    ''' unit make one now (W10), "Forza invio" first has it send them (W11).
    ''' </summary>
    Private Sub BReadRegistrazioni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BReadHR.Click, BReadLog.Click, BReadEvent.Click, BNuovoHR.Click, BNuovoLog.Click, BNuovoEvento.Click, BForzaHR.Click, BForzaLog.Click, BForzaEventi.Click
        Try
            Main.Timer.Stop()
            Dim tipo As Integer = TipoDi(sender)
            If sender Is BNuovoHR Or sender Is BNuovoLog Or sender Is BNuovoEvento Then RDW_Command("W10", tipo)
            If sender Is BForzaHR Or sender Is BForzaLog Or sender Is BForzaEventi Then RDW_Command("W11", tipo, "", True)
            TBReadPayload.Text = Replace(RDW_Command("R10", tipo), "#", vbCrLf)
            Main.Timer.Start()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub ButtonFileizzaPayload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFileizzaPayload.Click
        Try
            Dim percorso As String = FileScelto(SFDEsporta, "txt")
            If percorso <> "" Then IO.File.WriteAllText(percorso, TBReadPayload.Text)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
#End Region

#Region "SD"
    ''' <summary>
    ''' Shows the SD panel: the card's state from Main's poll, its free space, and the directory
    ''' of TBRoot as BLeggiSD reads it.
    ''' </summary>
    Private Sub BGestioneSD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGestioneSD.Click
        Try
            HideAll()
            GBGestioneSD.Visible = True
            TBStatoSD.Text = Main.TBStatoSD.Text
            TBSDSpazioResiduo.Text = RDW_Command("R04", New FirmwareAddress(VERSIONECONNESSA).getAddressOf("SDSpazioResiduo"))
            BLeggiSD_Click(sender, e)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BFormattaSD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BFormattaSD.Click
        If MsgBox(BFormattaSD.Text & ": " & Main.int_trad.Get_String_From_Tag("ST103", "Sicuro di voler aggiornare i dati?"), vbYesNo) = vbYes Then FormattaSD()
    End Sub

    ''' <summary>
    ''' Formats the card (F61, which may take a while), then lists its root again.
    ''' </summary>
    Friend Sub FormattaSD()
        Try
            Main.Timer.Stop()
            RDW_Command("F61", "", "", True)
            TBRoot.Text = ""
            BLeggiSD_Click(BFormattaSD, EventArgs.Empty)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
#End Region

#Region "CAN scan"
    ''' <summary>
    ''' The file of the last CAN recording: one line a frame, "time;id;dlc;data;channel".
    ''' </summary>
    Friend FileCanScan As String = ""

    ''' <summary>
    ''' Records the CAN traffic that the unit reports (R62: "id;dlc;data;channel|...") until Stop
    ''' clears ScanCan: each frame goes to a new file of the CanScan folder, and the grid keeps a
    ''' row for each message and channel with its last length and data and how many came.
    ''' </summary>
    Private Sub BStartRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BStartRecord.Click
        Try
            IO.Directory.CreateDirectory(Application.StartupPath & "\CanScan")
            FileCanScan = Application.StartupPath & "\CanScan\CanScan_" & Now.ToString("yyyyMMdd_HHmmss") & ".txt"
            Main.Timer.Stop()
            BStartRecord.Enabled = False
            DGWCanScan.Rows.Clear()
            ScanCan = True
            Do While ScanCan And Not IsDisposed
                For Each messaggio As String In Split(RDW_Command("R62"), "|")
                    Dim campi() As String = Split(messaggio, ";")
                    If campi.Length < 4 Then Continue For
                    IO.File.AppendAllText(FileCanScan, Now.ToString("HH:mm:ss.fff") & ";" & messaggio & vbCrLf)
                    Dim riga As DataGridViewRow = DGWCanScan.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) r.Cells(0).Value = campi(0) And r.Cells(3).Value = campi(3))
                    If riga Is Nothing Then
                        DGWCanScan.Rows.Add(campi(0), campi(1), campi(2), campi(3), 1)
                    Else
                        riga.Cells(1).Value = campi(1)
                        riga.Cells(2).Value = campi(2)
                        riga.Cells(4).Value += 1
                    End If
                Next
                ' Stop is taken here.
                Wait(200)
            Loop
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ScanCan = False
        If Not IsDisposed Then BStartRecord.Enabled = True
        Main.Timer.Start()
    End Sub

    Private Sub BStopRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BStopRecord.Click
        ScanCan = False
    End Sub
#End Region

#Region "Parametri e memoria"
    Private Sub BGenerafileconf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGenerafileconf.Click
        Try
            IO.Directory.CreateDirectory(Application.StartupPath & "\Parametri")
            EsportaParametri(Application.StartupPath & "\Parametri\Esportazione_MELVARIA_" & Now.ToString("HHmmss") & ".cnf")
            MsgBox(Main.int_trad.Get_String_From_Tag("ST100", "Esportazione completata"))
            System.Diagnostics.Process.Start(Application.StartupPath & "\Parametri")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the ticked sections of the unit's settings to percorso as a .cnf, as the MDC's
    ''' export does: the header, then each section read from the unit and written again in export
    ''' mode, so that its write lines go to the file. The HTTP code and password and the SIM PIN
    ''' go in only when their boxes are ticked.
    ''' </summary>
    Friend Sub EsportaParametri(ByVal percorso As String)
        Main.Timer.Stop()
        SaveOnExpFile = False
        IO.File.WriteAllText(percorso, IntestazioneEsportazione(), System.Text.Encoding.ASCII)
        filexponame = percorso
        ' The SPN and users sections handle clicks while they read: the panel stays behind the
        ' progress box, and the window disabled, until the export ends.
        LavoraSuPannello(GBMDTParametri, AddressOf EsportaSezioni)
    End Sub

    ''' <summary>The ticked sections of EsportaParametri, each read and written to filexponame.</summary>
    Private Sub EsportaSezioni()
        If CBEspAPN.Checked Then
            Esporta(AddressOf MDTRApn, AddressOf MDTWApn)
            If Not CBEspPinCode.Checked Then TogliRighe("APNPin")
        End If
        If CBEspConn.Checked Then
            Esporta(AddressOf MDTRConnessione, AddressOf MDTWConnessione)
            If Not CBEspEscCodPsw.Checked Then TogliRighe("Code", "Psw")
            Esporta(AddressOf MDTRFTP, AddressOf MDTWFTP)
        End If
        If CBEspWIFI.Checked Then Esporta(AddressOf MDTRWifi, AddressOf MDTWWifi)
        If CBEspSetting.Checked Then
            Esporta(AddressOf MDTRRTC, AddressOf MDTWRTC)
            Esporta(AddressOf RAccelerometro, AddressOf WAccelerometro)
            Esporta(AddressOf RContatori, AddressOf WContatori)
            Esporta(AddressOf RGestAttivazioneProfili, AddressOf WGestAttivazioneProfili)
            If VERSIONECONNESSA >= 219 Then Esporta(AddressOf MDTRCountersSettings, AddressOf MDTWCountersSettings)
        End If
        If CheckBoxEspValoriContatori.Checked Then Esporta(Sub() BMDTImpostazioniContatori_Click(Nothing, Nothing), AddressOf WContatoriTotali)
        If CBEspProfili.Checked Then
            For Each profilo As Integer In Enumerable.Range(0, 4)
                Esporta(Sub() RProfilo(profilo), Sub() WProfilo(profilo))
            Next
        End If
        ' DisVersion disables the box, leaving its tick, on firmware without the filter.
        If CBEspFiltgps.Checked And CBEspFiltgps.Enabled Then Esporta(AddressOf LeggiFiltroGPS, AddressOf ScriviFiltroGPS)
        If CBEspIO.Checked Then
            Esporta(Sub() RegistriIO(False), Sub() RegistriIO(True))
            Esporta(Sub() RegistriGain(False), Sub() RegistriGain(True))
        End If
        If CBEspBatteria.Checked Then Esporta(Sub() RegistriBatteria(False), Sub() RegistriBatteria(True))
        ' "Serbatoio" is the tank panel (BCarburante); the fuel tablet, which has no box, goes with it.
        If CBEspCarburante.Checked Then
            Esporta(Sub() RegistriCarburante(False), Sub() RegistriCarburante(True))
            If fwCarburante Then Esporta(Sub() ButtonCarburanteLeggi_Click(Nothing, Nothing), Sub() ButtonCarburanteScrivi_Click(Nothing, Nothing))
        End If
        If CBEspVmax.Checked Then Esporta(Sub() BLeggiVmax_Click(Nothing, Nothing), Sub() BSalvaVmax_Click(Nothing, Nothing))
        If CBEspADL.Checked Then Esporta(AddressOf ADL.loadParametri, AddressOf ADL.saveParametri)
        If CBEspCraPan.Checked Then
            Esporta(AddressOf CraPan.loadCrash, AddressOf CraPan.saveCrash)
            Esporta(AddressOf CraPan.loadPanic, AddressOf CraPan.savePanic)
        End If
        If CheckBoxExpHMI.Checked Then Esporta(Sub() ButtonLeggiHMI_Click(Nothing, Nothing), Sub() ButtonScriviHMI_Click(Nothing, Nothing))
        If CBEspUtenti.Checked Then
            ' The users window's routines fill its grids and bar: a window of the export's own.
            Using finestra As New Utenti
                Esporta(Sub() finestra.CaricaUtenti(finestra.DGWGestioneUtenti, finestra.ProfUtente), Sub() finestra.SalvaUtenti(finestra.DGWGestioneUtenti, finestra.ProfUtente))
                For Each profilo As Integer In Enumerable.Range(0, 8)
                    finestra.PROFILOSEL = profilo
                    Esporta(AddressOf finestra.CaricaProfilo, AddressOf finestra.SalvaProfilo)
                Next
            End Using
        End If
        EsportaSPN()
    End Sub

    ''' <summary>
    ''' The ticked SPN tables, loaded and saved as the SPN window does, on the grids of an SPN
    ''' window of the export's own (never shown, so an open SPN window keeps its rows), every row
    ''' written (AllToSave).
    ''' </summary>
    Private Sub EsportaSPN()
        Main.StopLoad = False
        AllToSave = True
        Using f As New SPN
            If CBEspCan1.Checked Then EsportaTabella(AddressOf SpnCan1, AddressOf SSpnCan1, f.DGWCANSPN1, f.SPN_CAN1_POL, f.SPN_CAN1_SEL)
            If CBEspCan2.Checked Then EsportaTabella(AddressOf SpnCan2, AddressOf SSpnCan2, f.DGWCANSPN2, f.SPN_CAN2_POL, f.SPN_CAN2_SEL)
            If CBEspSPNRS232.Checked Then EsportaTabella(AddressOf SpnRS232, AddressOf SSpnRS232, f.DGWRS232, f.DGWRS232POL, f.DGWRS232SL)
            If CBEspSpnOBD.Checked Then Esporta(Sub() SPN_OBD_GET(f.DGWOBDViewer, f.DGWOBDST4), Sub() SPN_OBD_SET(f.DGWOBDViewer, f.DGWOBDST4))
            If CBEspSpnADL.Checked Then EsportaTabella(AddressOf spnADL, AddressOf SspnADL, f.DGWSPNADL, f.SPN_ADL_POL, f.SPN_ADL_SEL)
            If CBEspSPNMDTMDCACC.Checked Then
                EsportaTabella(AddressOf SpnMDCMDT, AddressOf SSpnMDCMDT, f.DGWMDCSPN, f.SPN_MDC_POL, f.SPN_MDC_SEL)
                ' The crash SPNs need 217D, as the SPN window's save says.
                If fw217D Then EsportaTabella(AddressOf SpnUrti, AddressOf SSpnUrti, f.DGWSPNSpeciali, f.DGWSPNSPol, f.DGWSPNSSel)
            End If
            If CBEspSPNDIAIMDT.Checked Then
                EsportaTabella(AddressOf SpnAIMDT, AddressOf SSpnAIMDT, f.DGWSetupAIMDT, f.STSetupAIMDT01, f.STSetupAIMDT06)
                EsportaTabella(AddressOf SpnAI, AddressOf SSpnAI, f.DGWSPNConfAI, f.SRC_AI, f.AI_SPN_MDC)
                Esporta(Sub() SpnDI(f.DGWSPNConfDI, f.SRC_DI, f.POL_DI_MDC, f.DI_SPN_MDC), Sub() SSpnDI(f.DGWSPNConfDI, f.SRC_DI, f.POL_DI_MDC, f.DI_SPN_MDC))
                Esporta(Sub() SpnSetupMELVARIA(f.DGWSPNSetupMELVARIA, f.DGWSetupMDTSPNPuntato), Sub() SSpnSetupMELVARIA(f.DGWSPNSetupMELVARIA, f.DGWSetupMDTSPNPuntato))
                Esporta(Sub() SpnSetupMDC(f.DGWSSMDC, f.DGWSSMDC_ST2), Sub() SSpnSetupMDC(f.DGWSSMDC, f.DGWSSMDC_ST2))
            End If
        End Using
        AllToSave = False
    End Sub

    ''' <summary>One SPN table: its loader and saver on griglia and its two list columns.</summary>
    Private Sub EsportaTabella(ByVal leggi As Action(Of DataGridView, DataGridViewComboBoxColumn, DataGridViewComboBoxColumn), ByVal scrivi As Action(Of DataGridView, DataGridViewComboBoxColumn, DataGridViewComboBoxColumn),
                               ByVal griglia As DataGridView, ByVal colonna1 As DataGridViewComboBoxColumn, ByVal colonna2 As DataGridViewComboBoxColumn)
        Esporta(Sub() leggi(griglia, colonna1, colonna2), Sub() scrivi(griglia, colonna1, colonna2))
    End Sub

    ''' <summary>
    ''' Takes out of the export the lines that write the texts at those FirmwareAddress keys.
    ''' </summary>
    Private Sub TogliRighe(ByVal ParamArray chiavi() As String)
        Dim indirizzi As New FirmwareAddress(VERSIONECONNESSA)
        Dim tolte() As String = chiavi.Select(Function(k) "W0S " & CStr(indirizzi.getAddressOf(k))).ToArray()
        Dim righe = IO.File.ReadAllLines(filexponame).Where(Function(r) Not tolte.Any(Function(t) r = t OrElse r.StartsWith(t & " ")))
        IO.File.WriteAllText(filexponame, String.Join(vbCrLf, righe) & vbCrLf)
    End Sub

    ''' <summary>
    ''' One section of the export: leggi with export mode off loads its values, scrivi with it on
    ''' writes their lines to filexponame. Main's Timer and the window's commands, which the panels'
    ''' handlers start and enable again, wait until the export ends.
    ''' </summary>
    Private Sub Esporta(ByVal leggi As Action, ByVal scrivi As Action)
        Try
            SaveOnExpFile = False
            leggi()
            SaveOnExpFile = True
            scrivi()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        SaveOnExpFile = False
        Main.Timer.Stop()
        DisableAll()
    End Sub

    ''' <summary>
    ''' The file with that extension that the user picks in dialogo (OFDImporta to open one,
    ''' SFDEsporta to write one), or "" when none.
    ''' </summary>
    Private Function FileScelto(ByVal dialogo As FileDialog, ByVal estensione As String) As String
        dialogo.InitialDirectory = Application.StartupPath
        dialogo.Filter = estensione & " (*." & estensione & ")|*." & estensione
        dialogo.DefaultExt = estensione
        If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then Return dialogo.FileName
        Return ""
    End Function

    Private Sub BImportaSuMELVARIA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BImportaSuMELVARIA.Click
        Try
            Dim percorso As String = FileScelto(OFDImporta, "cnf")
            If percorso = "" Then Exit Sub
            LParametriEsportazione.Text = percorso
            If ImportaFile(percorso, PBConf) > 0 Then
                MsgBox(Main.int_trad.Get_String_From_Tag("ST97", "Errore nell'aggiornamento dei parametri"))
            Else
                MsgBox(Main.int_trad.Get_String_From_Tag("ST98", "Importazione completata"))
            End If
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the command lines of the .cnf at percorso to the unit, each W06 line with its "K"
    ''' bytes taken from the unit's page (computeImportPage), then saves (L02). Gives how many
    ''' lines the unit refused ("?").
    ''' </summary>
    Friend Function ImportaFile(ByVal percorso As String, ByVal barra As ProgressBar) As Integer
        Dim rifiutate As Integer = 0
        Main.Timer.Stop()
        DisableAll()
        Try
            Dim righe() As String = IO.File.ReadAllLines(percorso).Where(AddressOf RigaComando).ToArray()
            barra.Maximum = righe.Length + 1
            barra.Value = 0
            For Each riga As String In righe
                If RDW_Command(computeImportPage(riga.TrimStart("$"c).Trim())) = "?" Then rifiutate += 1
                barra.Value += 1
                barra.Refresh()
            Next
            RDW_Command("L02")
            barra.Value = barra.Maximum
        Catch ex As Exception
            AggiornaLog(ex)
            rifiutate += 1
        End Try
        EnableAll()
        Main.Timer.Start()
        Return rifiutate
    End Function

    Private Sub ButtonReadMemory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonReadMemory.Click
        Try
            Dim percorso As String = FileScelto(SFDEsporta, "cnf")
            If percorso <> "" Then LeggiMemoria(percorso)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub ButtonSaveMemory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaveMemory.Click
        Try
            Dim percorso As String = FileScelto(OFDImporta, "cnf")
            If percorso = "" OrElse MsgBox(Main.int_trad.Get_String_From_Tag("ST103", "Sicuro di voler aggiornare i dati?"), vbYesNo) = vbNo Then Exit Sub
            If ImportaFile(percorso, ProgressBarGestioneMemoria) > 0 Then
                LabelMemoryStatus.Text = Main.int_trad.Get_String_From_Tag("ST97", "Errore nell'aggiornamento dei parametri")
            Else
                LabelMemoryStatus.Text = Main.int_trad.Get_String_From_Tag("ST89", "Operazione completata")
            End If
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub ButtonVerifyMemory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonVerifyMemory.Click
        Try
            Dim percorso As String = FileScelto(OFDImporta, "cnf")
            If percorso <> "" Then VerificaMemoria(percorso)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the configuration memory (loadPages, 16 pages at a time) and writes it to percorso
    ''' as a .cnf of W06 lines (savePages in export mode), each protected byte as "KK", which an
    ''' import fills from the unit. False when a page could not be read.
    ''' </summary>
    Friend Function LeggiMemoria(ByVal percorso As String) As Boolean
        Dim letta As Boolean = True
        Main.Timer.Stop()
        DisableAll()
        Try
            IO.File.WriteAllText(percorso, IntestazioneEsportazione(), System.Text.Encoding.ASCII)
            filexponame = percorso
            Dim protetti As HashSet(Of Integer) = ByteProtetti()
            ProgressBarGestioneMemoria.Maximum = (MEMORIA_FINE - MEMORIA_INIZIO) \ 4096
            ProgressBarGestioneMemoria.Value = 0
            For inizio As Integer = MEMORIA_INIZIO To MEMORIA_FINE - 1 Step 4096
                Dim pagine() As String = loadPages(inizio, inizio + 4096)
                If pagine Is Nothing Then
                    letta = False
                    Exit For
                End If
                Dim dati() As Char = pagine(0).ToCharArray()
                For Each b As Integer In protetti
                    If b < inizio Or b >= inizio + 4096 Then Continue For
                    dati((b - inizio) * 2) = "K"c
                    dati((b - inizio) * 2 + 1) = "K"c
                Next
                SaveOnExpFile = True
                savePages(inizio, inizio + 4096, New String(dati))
                SaveOnExpFile = False
                ProgressBarGestioneMemoria.PerformStep()
                ProgressBarGestioneMemoria.Refresh()
            Next
        Catch ex As Exception
            AggiornaLog(ex)
            letta = False
        End Try
        SaveOnExpFile = False
        LabelMemoryStatus.Text = If(letta, Main.int_trad.Get_String_From_Tag("ST89", "Operazione completata"), Main.int_trad.Get_String_From_Tag("ST301", "Il dispositivo non risponde"))
        EnableAll()
        Main.Timer.Start()
        Return letta
    End Function

    ''' <summary>
    ''' Compares the W06 lines of the .cnf at percorso with the unit's pages ("K" stands for any
    ''' byte) and gives the pages that differ, which LabelMemoryStatus lists.
    ''' </summary>
    Friend Function VerificaMemoria(ByVal percorso As String) As List(Of Integer)
        Dim diverse As New List(Of Integer)
        Main.Timer.Stop()
        DisableAll()
        Try
            Dim righe() As String = IO.File.ReadAllLines(percorso).Where(Function(r) r.StartsWith("W06 ")).ToArray()
            ProgressBarGestioneMemoria.Maximum = righe.Length + 1
            ProgressBarGestioneMemoria.Value = 0
            For Each riga As String In righe
                Dim parti() As String = Split(riga, " ")
                Dim letta As String = RDW_Command("R06", parti(1)).ToUpper()
                Dim attesa As String = parti(2).ToUpper()
                If letta.Length <> attesa.Length OrElse Enumerable.Range(0, attesa.Length).Any(Function(i) attesa(i) <> "K"c And attesa(i) <> letta(i)) Then diverse.Add(CInt(parti(1)))
                ProgressBarGestioneMemoria.PerformStep()
                ProgressBarGestioneMemoria.Refresh()
            Next
            LabelMemoryStatus.Text = If(diverse.Count = 0, Main.int_trad.Get_String_From_Tag("ST89", "Operazione completata"), Main.int_trad.Get_String_From_Tag("ST93", "Errore") & ": R06 " & String.Join(", ", diverse))
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        EnableAll()
        Main.Timer.Start()
        Return diverse
    End Function
#End Region

End Class
