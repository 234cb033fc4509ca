Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.DataGridViewCheckBoxColumn26 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn27 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn28 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn29 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TooltipDisabledFunction = New System.Windows.Forms.ToolTip(Me.components)
        Me.GBMDTConnessione.SuspendLayout()
        Me.GroupBoxConfSogliaDati.SuspendLayout()
        Me.GBMDTParametri.SuspendLayout()
        Me.GroupBoxparamExport.SuspendLayout()
        Me.GroupBoxGestioneMemoria.SuspendLayout()
        Me.GroupBoxparamImport.SuspendLayout()
        Me.GBMDTSetupRTC.SuspendLayout()
        Me.GBContatori.SuspendLayout()
        Me.GBContatoriMELVARIA.SuspendLayout()
        Me.GroupBoxContatoriSogliaDati.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GBMDTConnFTP.SuspendLayout()
        Me.GBMDTApn.SuspendLayout()
        Me.GBPB.SuspendLayout()
        Me.GBAccelerometro.SuspendLayout()
        Me.GBProfili.SuspendLayout()
        Me.GBProfilo.SuspendLayout()
        Me.GBP8.SuspendLayout()
        Me.GBP3.SuspendLayout()
        Me.GBP5.SuspendLayout()
        Me.GBP9.SuspendLayout()
        Me.GBP2.SuspendLayout()
        Me.GBP1.SuspendLayout()
        Me.GBP6.SuspendLayout()
        Me.GBP7.SuspendLayout()
        Me.GBP4.SuspendLayout()
        Me.GBPayload.SuspendLayout()
        Me.GBAdvanced.SuspendLayout()
        Me.GroupBoxAdvancedPar.SuspendLayout()
        Me.GroupBoxCrashLogAdvanced.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBGestioneSD.SuspendLayout()
        CType(Me.DGWDIRSD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGain.SuspendLayout()
        Me.GBAdl.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxSPNADL2.SuspendLayout()
        Me.GroupBoxSPNADL1.SuspendLayout()
        CType(Me.DataGridViewADL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGestioneETS.SuspendLayout()
        Me.PanelCompSPNLOGOUT.SuspendLayout()
        Me.PanelCompSPNQON.SuspendLayout()
        Me.PanelCompSPNWRK.SuspendLayout()
        CType(Me.DGWStatiWRK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGWStatiQON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGWStatiLogOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBConnWifi.SuspendLayout()
        CType(Me.DGWRetiTotali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGWReti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBFiltroGPS.SuspendLayout()
        Me.GroupBoxLVSR.SuspendLayout()
        CType(Me.DGWFiltGPSProf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBCanScan.SuspendLayout()
        CType(Me.DGWCanScan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBCarburante.SuspendLayout()
        CType(Me.DGWCampCarbu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBGestioneBatteria.SuspendLayout()
        Me.GBConfigurazioneIO.SuspendLayout()
        Me.GroupBoxCrashPanic.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBoxPanicButton.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.DataGridViewPanicAct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCrashLog.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DataGridViewCrashAct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBoxVmax.SuspendLayout()
        CType(Me.DataGridViewVMaxs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHMI.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBoxHMITest.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelSkebbyHMIMsgCfg.SuspendLayout()
        Me.GroupBoxCarburante.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGridViewCarburanteVeicoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.DataGridViewCarburanteOperatori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSettingsCounters.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.DGCounterHoursS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.DGCounterHoursA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_COUNTERHOURS_E.SuspendLayout()
        CType(Me.DGCounterHoursE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BGotoMain
        '
        Me.BGotoMain.Location = New System.Drawing.Point(12, 728)
        Me.BGotoMain.Name = "BGotoMain"
        Me.BGotoMain.Size = New System.Drawing.Size(107, 23)
        Me.BGotoMain.TabIndex = 0
        Me.BGotoMain.Tag = "BTSE25"
        Me.BGotoMain.Text = "Exit"
        Me.BGotoMain.UseVisualStyleBackColor = True
        '
        'BMDTConn
        '
        Me.BMDTConn.Location = New System.Drawing.Point(12, 39)
        Me.BMDTConn.Name = "BMDTConn"
        Me.BMDTConn.Size = New System.Drawing.Size(107, 23)
        Me.BMDTConn.TabIndex = 1
        Me.BMDTConn.Tag = "BTSE48"
        Me.BMDTConn.Text = "Connessione http"
        Me.BMDTConn.UseVisualStyleBackColor = True
        '
        'GBMDTConnessione
        '
        Me.GBMDTConnessione.Controls.Add(Me.GroupBoxConfSogliaDati)
        Me.GBMDTConnessione.Controls.Add(Me.CheckBoxDummyActive)
        Me.GBMDTConnessione.Controls.Add(Me.CBHTTPS)
        Me.GBMDTConnessione.Controls.Add(Me.Label98)
        Me.GBMDTConnessione.Controls.Add(Me.CBOperazioneFileNonInviati)
        Me.GBMDTConnessione.Controls.Add(Me.TBTentativiInvioFileNonInviati)
        Me.GBMDTConnessione.Controls.Add(Me.Label97)
        Me.GBMDTConnessione.Controls.Add(Me.Label26)
        Me.GBMDTConnessione.Controls.Add(Me.CBModInvio)
        Me.GBMDTConnessione.Controls.Add(Me.Label84)
        Me.GBMDTConnessione.Controls.Add(Me.Label82)
        Me.GBMDTConnessione.Controls.Add(Me.TBScadenzaFNI)
        Me.GBMDTConnessione.Controls.Add(Me.TBMaxPostSize)
        Me.GBMDTConnessione.Controls.Add(Me.Label83)
        Me.GBMDTConnessione.Controls.Add(Me.Label81)
        Me.GBMDTConnessione.Controls.Add(Me.Label76)
        Me.GBMDTConnessione.Controls.Add(Me.TBSocketPorta)
        Me.GBMDTConnessione.Controls.Add(Me.Label75)
        Me.GBMDTConnessione.Controls.Add(Me.Label74)
        Me.GBMDTConnessione.Controls.Add(Me.Label67)
        Me.GBMDTConnessione.Controls.Add(Me.Label66)
        Me.GBMDTConnessione.Controls.Add(Me.CBReportProfilo)
        Me.GBMDTConnessione.Controls.Add(Me.CBShortTracking)
        Me.GBMDTConnessione.Controls.Add(Me.CBCHIP)
        Me.GBMDTConnessione.Controls.Add(Me.CBHREN)
        Me.GBMDTConnessione.Controls.Add(Me.TBMDTPort)
        Me.GBMDTConnessione.Controls.Add(Me.LMDTPort)
        Me.GBMDTConnessione.Controls.Add(Me.TBMDTUsers)
        Me.GBMDTConnessione.Controls.Add(Me.LMDTUsers)
        Me.GBMDTConnessione.Controls.Add(Me.TBMDTPassword)
        Me.GBMDTConnessione.Controls.Add(Me.LMDTPassword)
        Me.GBMDTConnessione.Controls.Add(Me.TBMDTHost)
        Me.GBMDTConnessione.Controls.Add(Me.LMDTHost)
        Me.GBMDTConnessione.Controls.Add(Me.TBMDTDir)
        Me.GBMDTConnessione.Controls.Add(Me.LMDTDir)
        Me.GBMDTConnessione.Controls.Add(Me.TBMDTCode)
        Me.GBMDTConnessione.Controls.Add(Me.LMDTCode)
        Me.GBMDTConnessione.Controls.Add(Me.BMDTAggiornaConn)
        Me.GBMDTConnessione.Controls.Add(Me.BMDTSalvaConn)
        Me.GBMDTConnessione.Location = New System.Drawing.Point(130, 12)
        Me.GBMDTConnessione.Name = "GBMDTConnessione"
        Me.GBMDTConnessione.Size = New System.Drawing.Size(617, 558)
        Me.GBMDTConnessione.TabIndex = 2
        Me.GBMDTConnessione.TabStop = False
        Me.GBMDTConnessione.Tag = "GRSE14"
        Me.GBMDTConnessione.Text = "Connessione HTTP"
        Me.GBMDTConnessione.Visible = False
        '
        'GroupBoxConfSogliaDati
        '
        Me.GroupBoxConfSogliaDati.Controls.Add(Me.TextBoxHTTPTrafficBlockSoglia_309C)
        Me.GroupBoxConfSogliaDati.Controls.Add(Me.Label144)
        Me.GroupBoxConfSogliaDati.Controls.Add(Me.RadioButtonHTTPTrafficBlock_309C)
        Me.GroupBoxConfSogliaDati.Controls.Add(Me.RadioButtonHTTPTrafficBlockNegato_309C)
        Me.GroupBoxConfSogliaDati.Location = New System.Drawing.Point(160, 442)
        Me.GroupBoxConfSogliaDati.Name = "GroupBoxConfSogliaDati"
        Me.GroupBoxConfSogliaDati.Size = New System.Drawing.Size(272, 98)
        Me.GroupBoxConfSogliaDati.TabIndex = 34
        Me.GroupBoxConfSogliaDati.TabStop = False
        Me.GroupBoxConfSogliaDati.Tag = "TAG198"
        Me.GroupBoxConfSogliaDati.Text = "Soglia traffico dati"
        '
        'TextBoxHTTPTrafficBlockSoglia_309C
        '
        Me.TextBoxHTTPTrafficBlockSoglia_309C.Location = New System.Drawing.Point(11, 70)
        Me.TextBoxHTTPTrafficBlockSoglia_309C.Name = "TextBoxHTTPTrafficBlockSoglia_309C"
        Me.TextBoxHTTPTrafficBlockSoglia_309C.Size = New System.Drawing.Size(105, 20)
        Me.TextBoxHTTPTrafficBlockSoglia_309C.TabIndex = 22
        Me.TextBoxHTTPTrafficBlockSoglia_309C.Tag = "DONTLOAD"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(122, 73)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(134, 13)
        Me.Label144.TabIndex = 23
        Me.Label144.Tag = "TAG201"
        Me.Label144.Text = "Soglia GIORNALIERA [kB]"
        '
        'RadioButtonHTTPTrafficBlock_309C
        '
        Me.RadioButtonHTTPTrafficBlock_309C.AutoSize = True
        Me.RadioButtonHTTPTrafficBlock_309C.Location = New System.Drawing.Point(11, 22)
        Me.RadioButtonHTTPTrafficBlock_309C.Name = "RadioButtonHTTPTrafficBlock_309C"
        Me.RadioButtonHTTPTrafficBlock_309C.Size = New System.Drawing.Size(230, 17)
        Me.RadioButtonHTTPTrafficBlock_309C.TabIndex = 21
        Me.RadioButtonHTTPTrafficBlock_309C.TabStop = True
        Me.RadioButtonHTTPTrafficBlock_309C.Tag = "TAG199"
        Me.RadioButtonHTTPTrafficBlock_309C.Text = "Blocca il traffico al superamento della soglia"
        Me.RadioButtonHTTPTrafficBlock_309C.UseVisualStyleBackColor = True
        '
        'RadioButtonHTTPTrafficBlockNegato_309C
        '
        Me.RadioButtonHTTPTrafficBlockNegato_309C.AutoSize = True
        Me.RadioButtonHTTPTrafficBlockNegato_309C.Location = New System.Drawing.Point(11, 46)
        Me.RadioButtonHTTPTrafficBlockNegato_309C.Name = "RadioButtonHTTPTrafficBlockNegato_309C"
        Me.RadioButtonHTTPTrafficBlockNegato_309C.Size = New System.Drawing.Size(152, 17)
        Me.RadioButtonHTTPTrafficBlockNegato_309C.TabIndex = 21
        Me.RadioButtonHTTPTrafficBlockNegato_309C.TabStop = True
        Me.RadioButtonHTTPTrafficBlockNegato_309C.Tag = "TAG200"
        Me.RadioButtonHTTPTrafficBlockNegato_309C.Text = "Non bloccare mail il traffico"
        Me.RadioButtonHTTPTrafficBlockNegato_309C.UseVisualStyleBackColor = True
        '
        'CheckBoxDummyActive
        '
        Me.CheckBoxDummyActive.AutoSize = True
        Me.CheckBoxDummyActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDummyActive.Location = New System.Drawing.Point(366, 243)
        Me.CheckBoxDummyActive.Name = "CheckBoxDummyActive"
        Me.CheckBoxDummyActive.Size = New System.Drawing.Size(143, 17)
        Me.CheckBoxDummyActive.TabIndex = 33
        Me.CheckBoxDummyActive.Tag = "TAG157"
        Me.CheckBoxDummyActive.Text = "Attiva dummy system"
        Me.CheckBoxDummyActive.UseVisualStyleBackColor = True
        '
        'CBHTTPS
        '
        Me.CBHTTPS.AutoSize = True
        Me.CBHTTPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHTTPS.Location = New System.Drawing.Point(366, 216)
        Me.CBHTTPS.Name = "CBHTTPS"
        Me.CBHTTPS.Size = New System.Drawing.Size(172, 17)
        Me.CBHTTPS.TabIndex = 32
        Me.CBHTTPS.Tag = "TAG51"
        Me.CBHTTPS.Text = "Utilizza protocollo HTTPS"
        Me.CBHTTPS.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(47, 342)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(59, 13)
        Me.Label98.TabIndex = 31
        Me.Label98.Tag = "TAG15"
        Me.Label98.Text = "operazione"
        '
        'CBOperazioneFileNonInviati
        '
        Me.CBOperazioneFileNonInviati.FormattingEnabled = True
        Me.CBOperazioneFileNonInviati.Items.AddRange(New Object() {"Sposta in NOTSENT", "Elimina"})
        Me.CBOperazioneFileNonInviati.Location = New System.Drawing.Point(12, 355)
        Me.CBOperazioneFileNonInviati.Name = "CBOperazioneFileNonInviati"
        Me.CBOperazioneFileNonInviati.Size = New System.Drawing.Size(151, 21)
        Me.CBOperazioneFileNonInviati.TabIndex = 30
        Me.CBOperazioneFileNonInviati.Tag = "TAG16"
        '
        'TBTentativiInvioFileNonInviati
        '
        Me.TBTentativiInvioFileNonInviati.Location = New System.Drawing.Point(12, 319)
        Me.TBTentativiInvioFileNonInviati.Name = "TBTentativiInvioFileNonInviati"
        Me.TBTentativiInvioFileNonInviati.Size = New System.Drawing.Size(151, 20)
        Me.TBTentativiInvioFileNonInviati.TabIndex = 29
        Me.TBTentativiInvioFileNonInviati.Tag = "DONTLOAD"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(5, 300)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(140, 13)
        Me.Label97.TabIndex = 28
        Me.Label97.Tag = "TAG14"
        Me.Label97.Text = "Tentativi invio file non inviati"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(363, 160)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 13)
        Me.Label26.TabIndex = 27
        Me.Label26.Tag = "TAG190"
        Me.Label26.Text = "Modalità invio"
        '
        'CBModInvio
        '
        Me.CBModInvio.FormattingEnabled = True
        Me.CBModInvio.Items.AddRange(New Object() {"Nessun invio", "GPRS", "WIFI", "Mixed"})
        Me.CBModInvio.Location = New System.Drawing.Point(366, 177)
        Me.CBModInvio.Name = "CBModInvio"
        Me.CBModInvio.Size = New System.Drawing.Size(151, 21)
        Me.CBModInvio.TabIndex = 26
        Me.CBModInvio.Tag = "TAG13"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(167, 277)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(136, 13)
        Me.Label84.TabIndex = 25
        Me.Label84.Tag = "LBSE72"
        Me.Label84.Text = "Giorni (0 disattivo, 1-365gg)"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(167, 233)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(28, 13)
        Me.Label82.TabIndex = 25
        Me.Label82.Tag = "TAG28"
        Me.Label82.Text = "Byte"
        '
        'TBScadenzaFNI
        '
        Me.TBScadenzaFNI.Location = New System.Drawing.Point(12, 272)
        Me.TBScadenzaFNI.Name = "TBScadenzaFNI"
        Me.TBScadenzaFNI.Size = New System.Drawing.Size(151, 20)
        Me.TBScadenzaFNI.TabIndex = 24
        Me.TBScadenzaFNI.Tag = "DONTLOAD"
        '
        'TBMaxPostSize
        '
        Me.TBMaxPostSize.Location = New System.Drawing.Point(12, 228)
        Me.TBMaxPostSize.Name = "TBMaxPostSize"
        Me.TBMaxPostSize.Size = New System.Drawing.Size(151, 20)
        Me.TBMaxPostSize.TabIndex = 24
        Me.TBMaxPostSize.Tag = "DONTLOAD"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(5, 254)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(122, 13)
        Me.Label83.TabIndex = 23
        Me.Label83.Tag = "LBSE71"
        Me.Label83.Text = "Scadenza file non inviati"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(5, 210)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(123, 13)
        Me.Label81.TabIndex = 23
        Me.Label81.Tag = "LBSE70"
        Me.Label81.Text = "Massima grandezza post"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(6, 438)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(79, 13)
        Me.Label76.TabIndex = 22
        Me.Label76.Tag = "LBSE64"
        Me.Label76.Text = "Gestione report"
        '
        'TBSocketPorta
        '
        Me.TBSocketPorta.Location = New System.Drawing.Point(12, 178)
        Me.TBSocketPorta.Name = "TBSocketPorta"
        Me.TBSocketPorta.Size = New System.Drawing.Size(151, 20)
        Me.TBSocketPorta.TabIndex = 20
        Me.TBSocketPorta.Tag = "DONTLOAD"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(166, 184)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(26, 13)
        Me.Label75.TabIndex = 21
        Me.Label75.Tag = "LBSE63"
        Me.Label75.Text = "Port"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(5, 160)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(123, 13)
        Me.Label74.TabIndex = 19
        Me.Label74.Tag = "LBSE62"
        Me.Label74.Text = "Socket - Porta di ascolto"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(366, 34)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(77, 13)
        Me.Label67.TabIndex = 18
        Me.Label67.Tag = "LBSE54"
        Me.Label67.Text = "Autenticazione"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(5, 30)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(50, 13)
        Me.Label66.TabIndex = 17
        Me.Label66.Tag = "LBSE53"
        Me.Label66.Text = "Invio dati"
        '
        'CBReportProfilo
        '
        Me.CBReportProfilo.AutoSize = True
        Me.CBReportProfilo.Location = New System.Drawing.Point(12, 499)
        Me.CBReportProfilo.Name = "CBReportProfilo"
        Me.CBReportProfilo.Size = New System.Drawing.Size(116, 17)
        Me.CBReportProfilo.TabIndex = 16
        Me.CBReportProfilo.Tag = "CHSE34"
        Me.CBReportProfilo.Text = "Abilita report Profilo"
        Me.CBReportProfilo.UseVisualStyleBackColor = True
        '
        'CBShortTracking
        '
        Me.CBShortTracking.AutoSize = True
        Me.CBShortTracking.Location = New System.Drawing.Point(12, 520)
        Me.CBShortTracking.Name = "CBShortTracking"
        Me.CBShortTracking.Size = New System.Drawing.Size(138, 17)
        Me.CBShortTracking.TabIndex = 15
        Me.CBShortTracking.Tag = "CHSE35"
        Me.CBShortTracking.Text = "Abilita short tracking log"
        Me.CBShortTracking.UseVisualStyleBackColor = True
        '
        'CBCHIP
        '
        Me.CBCHIP.AutoSize = True
        Me.CBCHIP.Location = New System.Drawing.Point(12, 478)
        Me.CBCHIP.Name = "CBCHIP"
        Me.CBCHIP.Size = New System.Drawing.Size(97, 17)
        Me.CBCHIP.TabIndex = 8
        Me.CBCHIP.Tag = "CHSE6"
        Me.CBCHIP.Text = "Abilita report IP"
        Me.CBCHIP.UseVisualStyleBackColor = True
        '
        'CBHREN
        '
        Me.CBHREN.AutoSize = True
        Me.CBHREN.Location = New System.Drawing.Point(12, 457)
        Me.CBHREN.Name = "CBHREN"
        Me.CBHREN.Size = New System.Drawing.Size(103, 17)
        Me.CBHREN.TabIndex = 7
        Me.CBHREN.Tag = "CHSE23"
        Me.CBHREN.Text = "Abilita report HR"
        Me.CBHREN.UseVisualStyleBackColor = True
        '
        'TBMDTPort
        '
        Me.TBMDTPort.Location = New System.Drawing.Point(10, 101)
        Me.TBMDTPort.Name = "TBMDTPort"
        Me.TBMDTPort.Size = New System.Drawing.Size(151, 20)
        Me.TBMDTPort.TabIndex = 4
        Me.TBMDTPort.Tag = "DONTLOAD"
        '
        'LMDTPort
        '
        Me.LMDTPort.AutoSize = True
        Me.LMDTPort.Location = New System.Drawing.Point(167, 107)
        Me.LMDTPort.Name = "LMDTPort"
        Me.LMDTPort.Size = New System.Drawing.Size(26, 13)
        Me.LMDTPort.TabIndex = 14
        Me.LMDTPort.Tag = "LBSE99"
        Me.LMDTPort.Text = "Port"
        '
        'TBMDTUsers
        '
        Me.TBMDTUsers.Location = New System.Drawing.Point(366, 52)
        Me.TBMDTUsers.Name = "TBMDTUsers"
        Me.TBMDTUsers.Size = New System.Drawing.Size(151, 20)
        Me.TBMDTUsers.TabIndex = 5
        Me.TBMDTUsers.Tag = "DONTLOAD"
        '
        'LMDTUsers
        '
        Me.LMDTUsers.AutoSize = True
        Me.LMDTUsers.Location = New System.Drawing.Point(523, 58)
        Me.LMDTUsers.Name = "LMDTUsers"
        Me.LMDTUsers.Size = New System.Drawing.Size(78, 13)
        Me.LMDTUsers.TabIndex = 12
        Me.LMDTUsers.Tag = "LBSE105"
        Me.LMDTUsers.Text = "Company code"
        '
        'TBMDTPassword
        '
        Me.TBMDTPassword.Location = New System.Drawing.Point(366, 106)
        Me.TBMDTPassword.Name = "TBMDTPassword"
        Me.TBMDTPassword.Size = New System.Drawing.Size(151, 20)
        Me.TBMDTPassword.TabIndex = 3
        Me.TBMDTPassword.Tag = "DONTLOAD"
        '
        'LMDTPassword
        '
        Me.LMDTPassword.AutoSize = True
        Me.LMDTPassword.Location = New System.Drawing.Point(523, 112)
        Me.LMDTPassword.Name = "LMDTPassword"
        Me.LMDTPassword.Size = New System.Drawing.Size(53, 13)
        Me.LMDTPassword.TabIndex = 10
        Me.LMDTPassword.Tag = "LBSE97"
        Me.LMDTPassword.Text = "Password"
        '
        'TBMDTHost
        '
        Me.TBMDTHost.Location = New System.Drawing.Point(10, 47)
        Me.TBMDTHost.Name = "TBMDTHost"
        Me.TBMDTHost.Size = New System.Drawing.Size(151, 20)
        Me.TBMDTHost.TabIndex = 1
        Me.TBMDTHost.Tag = "DONTLOAD"
        '
        'LMDTHost
        '
        Me.LMDTHost.AutoSize = True
        Me.LMDTHost.Location = New System.Drawing.Point(167, 53)
        Me.LMDTHost.Name = "LMDTHost"
        Me.LMDTHost.Size = New System.Drawing.Size(29, 13)
        Me.LMDTHost.TabIndex = 8
        Me.LMDTHost.Tag = "LBSE92"
        Me.LMDTHost.Text = "Host"
        '
        'TBMDTDir
        '
        Me.TBMDTDir.Location = New System.Drawing.Point(10, 74)
        Me.TBMDTDir.Name = "TBMDTDir"
        Me.TBMDTDir.Size = New System.Drawing.Size(151, 20)
        Me.TBMDTDir.TabIndex = 2
        Me.TBMDTDir.Tag = "DONTLOAD"
        '
        'LMDTDir
        '
        Me.LMDTDir.AutoSize = True
        Me.LMDTDir.Location = New System.Drawing.Point(167, 80)
        Me.LMDTDir.Name = "LMDTDir"
        Me.LMDTDir.Size = New System.Drawing.Size(20, 13)
        Me.LMDTDir.TabIndex = 6
        Me.LMDTDir.Tag = "LBSE88"
        Me.LMDTDir.Text = "Dir"
        '
        'TBMDTCode
        '
        Me.TBMDTCode.Location = New System.Drawing.Point(366, 79)
        Me.TBMDTCode.Name = "TBMDTCode"
        Me.TBMDTCode.Size = New System.Drawing.Size(151, 20)
        Me.TBMDTCode.TabIndex = 6
        Me.TBMDTCode.Tag = "DONTLOAD"
        '
        'LMDTCode
        '
        Me.LMDTCode.AutoSize = True
        Me.LMDTCode.Location = New System.Drawing.Point(523, 85)
        Me.LMDTCode.Name = "LMDTCode"
        Me.LMDTCode.Size = New System.Drawing.Size(32, 13)
        Me.LMDTCode.TabIndex = 4
        Me.LMDTCode.Tag = "LBSE87"
        Me.LMDTCode.Text = "Code"
        '
        'BMDTAggiornaConn
        '
        Me.BMDTAggiornaConn.Location = New System.Drawing.Point(452, 523)
        Me.BMDTAggiornaConn.Name = "BMDTAggiornaConn"
        Me.BMDTAggiornaConn.Size = New System.Drawing.Size(75, 23)
        Me.BMDTAggiornaConn.TabIndex = 9
        Me.BMDTAggiornaConn.Tag = "BTSE46"
        Me.BMDTAggiornaConn.Text = "Leggi"
        Me.BMDTAggiornaConn.UseVisualStyleBackColor = True
        '
        'BMDTSalvaConn
        '
        Me.BMDTSalvaConn.Location = New System.Drawing.Point(533, 523)
        Me.BMDTSalvaConn.Name = "BMDTSalvaConn"
        Me.BMDTSalvaConn.Size = New System.Drawing.Size(75, 23)
        Me.BMDTSalvaConn.TabIndex = 10
        Me.BMDTSalvaConn.Tag = "BTSE56"
        Me.BMDTSalvaConn.Text = "Scrivi"
        Me.BMDTSalvaConn.UseVisualStyleBackColor = True
        '
        'TBAPassw1
        '
        Me.TBAPassw1.Location = New System.Drawing.Point(408, 147)
        Me.TBAPassw1.Name = "TBAPassw1"
        Me.TBAPassw1.Size = New System.Drawing.Size(151, 20)
        Me.TBAPassw1.TabIndex = 5
        Me.TBAPassw1.Tag = "DONTLOAD"
        '
        'LMDTPassw
        '
        Me.LMDTPassw.AutoSize = True
        Me.LMDTPassw.Location = New System.Drawing.Point(405, 130)
        Me.LMDTPassw.Name = "LMDTPassw"
        Me.LMDTPassw.Size = New System.Drawing.Size(53, 13)
        Me.LMDTPassw.TabIndex = 18
        Me.LMDTPassw.Tag = "LBSE96"
        Me.LMDTPassw.Text = "Password"
        '
        'TBUserID1
        '
        Me.TBUserID1.Location = New System.Drawing.Point(224, 148)
        Me.TBUserID1.Name = "TBUserID1"
        Me.TBUserID1.Size = New System.Drawing.Size(151, 20)
        Me.TBUserID1.TabIndex = 4
        Me.TBUserID1.Tag = "DONTLOAD"
        '
        'LMDTUserID
        '
        Me.LMDTUserID.AutoSize = True
        Me.LMDTUserID.Location = New System.Drawing.Point(221, 130)
        Me.LMDTUserID.Name = "LMDTUserID"
        Me.LMDTUserID.Size = New System.Drawing.Size(43, 13)
        Me.LMDTUserID.TabIndex = 16
        Me.LMDTUserID.Tag = "LBSE103"
        Me.LMDTUserID.Text = "User ID"
        '
        'TBNomeApn1
        '
        Me.TBNomeApn1.Location = New System.Drawing.Point(45, 148)
        Me.TBNomeApn1.Name = "TBNomeApn1"
        Me.TBNomeApn1.Size = New System.Drawing.Size(151, 20)
        Me.TBNomeApn1.TabIndex = 3
        Me.TBNomeApn1.Tag = "DONTLOAD"
        '
        'LMDTApn
        '
        Me.LMDTApn.AutoSize = True
        Me.LMDTApn.Location = New System.Drawing.Point(42, 130)
        Me.LMDTApn.Name = "LMDTApn"
        Me.LMDTApn.Size = New System.Drawing.Size(29, 13)
        Me.LMDTApn.TabIndex = 1
        Me.LMDTApn.Tag = "LBSE86"
        Me.LMDTApn.Text = "APN"
        '
        'GBMDTParametri
        '
        Me.GBMDTParametri.Controls.Add(Me.GroupBoxparamExport)
        Me.GBMDTParametri.Controls.Add(Me.GroupBoxGestioneMemoria)
        Me.GBMDTParametri.Controls.Add(Me.GroupBoxparamImport)
        Me.GBMDTParametri.Location = New System.Drawing.Point(130, 12)
        Me.GBMDTParametri.Name = "GBMDTParametri"
        Me.GBMDTParametri.Size = New System.Drawing.Size(628, 657)
        Me.GBMDTParametri.TabIndex = 8
        Me.GBMDTParametri.TabStop = False
        Me.GBMDTParametri.Tag = "GRSE16"
        Me.GBMDTParametri.Text = "Parametri"
        Me.GBMDTParametri.Visible = False
        '
        'GroupBoxparamExport
        '
        Me.GroupBoxparamExport.Controls.Add(Me.CheckBoxExpHMI)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspVmax)
        Me.GroupBoxparamExport.Controls.Add(Me.CheckBoxEspValoriContatori)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspSpnOBD)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspSpnADL)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspCraPan)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspIO)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspWIFI)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspPinCode)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspBatteria)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspCarburante)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspAPN)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspADL)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspFiltgps)
        Me.GroupBoxparamExport.Controls.Add(Me.BGenerafileconf)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspConn)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspSPNDIAIMDT)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspCan2)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspSPNMDTMDCACC)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspProfili)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspSPNRS232)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspSetting)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspCan1)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspEscCodPsw)
        Me.GroupBoxparamExport.Controls.Add(Me.CBEspUtenti)
        Me.GroupBoxparamExport.Location = New System.Drawing.Point(10, 124)
        Me.GroupBoxparamExport.Name = "GroupBoxparamExport"
        Me.GroupBoxparamExport.Size = New System.Drawing.Size(603, 347)
        Me.GroupBoxparamExport.TabIndex = 116
        Me.GroupBoxparamExport.TabStop = False
        Me.GroupBoxparamExport.Tag = "GRSE32"
        Me.GroupBoxparamExport.Text = "Esportazione"
        '
        'CheckBoxExpHMI
        '
        Me.CheckBoxExpHMI.AutoSize = True
        Me.CheckBoxExpHMI.Checked = True
        Me.CheckBoxExpHMI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxExpHMI.Location = New System.Drawing.Point(341, 200)
        Me.CheckBoxExpHMI.Name = "CheckBoxExpHMI"
        Me.CheckBoxExpHMI.Size = New System.Drawing.Size(46, 17)
        Me.CheckBoxExpHMI.TabIndex = 25
        Me.CheckBoxExpHMI.Tag = "TAG302"
        Me.CheckBoxExpHMI.Text = "HMI"
        Me.CheckBoxExpHMI.UseVisualStyleBackColor = True
        '
        'CBEspVmax
        '
        Me.CBEspVmax.AutoSize = True
        Me.CBEspVmax.Checked = True
        Me.CBEspVmax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspVmax.Location = New System.Drawing.Point(341, 182)
        Me.CBEspVmax.Name = "CBEspVmax"
        Me.CBEspVmax.Size = New System.Drawing.Size(111, 17)
        Me.CBEspVmax.TabIndex = 25
        Me.CBEspVmax.Tag = "TAG243"
        Me.CBEspVmax.Text = "Limitatore velocità"
        Me.CBEspVmax.UseVisualStyleBackColor = True
        '
        'CheckBoxEspValoriContatori
        '
        Me.CheckBoxEspValoriContatori.AutoSize = True
        Me.CheckBoxEspValoriContatori.Checked = True
        Me.CheckBoxEspValoriContatori.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxEspValoriContatori.Location = New System.Drawing.Point(5, 78)
        Me.CheckBoxEspValoriContatori.Name = "CheckBoxEspValoriContatori"
        Me.CheckBoxEspValoriContatori.Size = New System.Drawing.Size(96, 17)
        Me.CheckBoxEspValoriContatori.TabIndex = 24
        Me.CheckBoxEspValoriContatori.Tag = "TAG206"
        Me.CheckBoxEspValoriContatori.Text = "Valori contatori"
        Me.CheckBoxEspValoriContatori.UseVisualStyleBackColor = True
        '
        'CBEspSpnOBD
        '
        Me.CBEspSpnOBD.AutoSize = True
        Me.CBEspSpnOBD.Checked = True
        Me.CBEspSpnOBD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspSpnOBD.Location = New System.Drawing.Point(5, 215)
        Me.CBEspSpnOBD.Name = "CBEspSpnOBD"
        Me.CBEspSpnOBD.Size = New System.Drawing.Size(74, 17)
        Me.CBEspSpnOBD.TabIndex = 23
        Me.CBEspSpnOBD.Tag = "TAG129"
        Me.CBEspSpnOBD.Text = "SPN OBD"
        Me.CBEspSpnOBD.UseVisualStyleBackColor = True
        '
        'CBEspSpnADL
        '
        Me.CBEspSpnADL.AutoSize = True
        Me.CBEspSpnADL.Checked = True
        Me.CBEspSpnADL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspSpnADL.Location = New System.Drawing.Point(5, 197)
        Me.CBEspSpnADL.Name = "CBEspSpnADL"
        Me.CBEspSpnADL.Size = New System.Drawing.Size(72, 17)
        Me.CBEspSpnADL.TabIndex = 22
        Me.CBEspSpnADL.Tag = "TAG121"
        Me.CBEspSpnADL.Text = "SPN ADL"
        Me.CBEspSpnADL.UseVisualStyleBackColor = True
        '
        'CBEspCraPan
        '
        Me.CBEspCraPan.AutoSize = True
        Me.CBEspCraPan.Checked = True
        Me.CBEspCraPan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspCraPan.Location = New System.Drawing.Point(341, 163)
        Me.CBEspCraPan.Name = "CBEspCraPan"
        Me.CBEspCraPan.Size = New System.Drawing.Size(91, 17)
        Me.CBEspCraPan.TabIndex = 21
        Me.CBEspCraPan.Tag = "TAG58"
        Me.CBEspCraPan.Text = "Crash / Panic"
        Me.CBEspCraPan.UseVisualStyleBackColor = True
        '
        'CBEspIO
        '
        Me.CBEspIO.AutoSize = True
        Me.CBEspIO.Checked = True
        Me.CBEspIO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspIO.Location = New System.Drawing.Point(341, 72)
        Me.CBEspIO.Name = "CBEspIO"
        Me.CBEspIO.Size = New System.Drawing.Size(120, 17)
        Me.CBEspIO.TabIndex = 20
        Me.CBEspIO.Tag = "TAG69"
        Me.CBEspIO.Text = "Conf IO / Setting IO"
        Me.CBEspIO.UseVisualStyleBackColor = True
        '
        'CBEspWIFI
        '
        Me.CBEspWIFI.AutoSize = True
        Me.CBEspWIFI.Checked = True
        Me.CBEspWIFI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspWIFI.Location = New System.Drawing.Point(341, 90)
        Me.CBEspWIFI.Name = "CBEspWIFI"
        Me.CBEspWIFI.Size = New System.Drawing.Size(113, 17)
        Me.CBEspWIFI.TabIndex = 19
        Me.CBEspWIFI.Tag = "TAG18"
        Me.CBEspWIFI.Text = "Connessione WIFI"
        Me.CBEspWIFI.UseVisualStyleBackColor = True
        '
        'CBEspPinCode
        '
        Me.CBEspPinCode.AutoSize = True
        Me.CBEspPinCode.Checked = True
        Me.CBEspPinCode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspPinCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEspPinCode.Location = New System.Drawing.Point(31, 296)
        Me.CBEspPinCode.Name = "CBEspPinCode"
        Me.CBEspPinCode.Size = New System.Drawing.Size(107, 17)
        Me.CBEspPinCode.TabIndex = 18
        Me.CBEspPinCode.Tag = "CHSE16"
        Me.CBEspPinCode.Text = "Includi sim pin"
        Me.CBEspPinCode.UseVisualStyleBackColor = True
        '
        'CBEspBatteria
        '
        Me.CBEspBatteria.AutoSize = True
        Me.CBEspBatteria.Checked = True
        Me.CBEspBatteria.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspBatteria.Location = New System.Drawing.Point(341, 34)
        Me.CBEspBatteria.Name = "CBEspBatteria"
        Me.CBEspBatteria.Size = New System.Drawing.Size(62, 17)
        Me.CBEspBatteria.TabIndex = 17
        Me.CBEspBatteria.Tag = "CHSE9"
        Me.CBEspBatteria.Text = "Batteria"
        Me.CBEspBatteria.UseVisualStyleBackColor = True
        '
        'CBEspCarburante
        '
        Me.CBEspCarburante.AutoSize = True
        Me.CBEspCarburante.Checked = True
        Me.CBEspCarburante.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspCarburante.Location = New System.Drawing.Point(341, 15)
        Me.CBEspCarburante.Name = "CBEspCarburante"
        Me.CBEspCarburante.Size = New System.Drawing.Size(71, 17)
        Me.CBEspCarburante.TabIndex = 16
        Me.CBEspCarburante.Tag = "CHSE12"
        Me.CBEspCarburante.Text = "Serbatoio"
        Me.CBEspCarburante.UseVisualStyleBackColor = True
        '
        'CBEspAPN
        '
        Me.CBEspAPN.AutoSize = True
        Me.CBEspAPN.Checked = True
        Me.CBEspAPN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspAPN.Location = New System.Drawing.Point(5, 17)
        Me.CBEspAPN.Name = "CBEspAPN"
        Me.CBEspAPN.Size = New System.Drawing.Size(45, 17)
        Me.CBEspAPN.TabIndex = 3
        Me.CBEspAPN.Tag = "GRSE13"
        Me.CBEspAPN.Text = "Apn"
        Me.CBEspAPN.UseVisualStyleBackColor = True
        '
        'CBEspADL
        '
        Me.CBEspADL.AutoSize = True
        Me.CBEspADL.Checked = True
        Me.CBEspADL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspADL.Location = New System.Drawing.Point(341, 126)
        Me.CBEspADL.Name = "CBEspADL"
        Me.CBEspADL.Size = New System.Drawing.Size(91, 17)
        Me.CBEspADL.TabIndex = 13
        Me.CBEspADL.Tag = "CHSE7"
        Me.CBEspADL.Text = "Aree di lavoro"
        Me.CBEspADL.UseVisualStyleBackColor = True
        '
        'CBEspFiltgps
        '
        Me.CBEspFiltgps.AutoSize = True
        Me.CBEspFiltgps.Checked = True
        Me.CBEspFiltgps.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspFiltgps.Location = New System.Drawing.Point(341, 144)
        Me.CBEspFiltgps.Name = "CBEspFiltgps"
        Me.CBEspFiltgps.Size = New System.Drawing.Size(73, 17)
        Me.CBEspFiltgps.TabIndex = 14
        Me.CBEspFiltgps.Tag = "CHSE15"
        Me.CBEspFiltgps.Text = "Filtro GPS"
        Me.CBEspFiltgps.UseVisualStyleBackColor = True
        '
        'BGenerafileconf
        '
        Me.BGenerafileconf.Location = New System.Drawing.Point(450, 314)
        Me.BGenerafileconf.Name = "BGenerafileconf"
        Me.BGenerafileconf.Size = New System.Drawing.Size(147, 23)
        Me.BGenerafileconf.TabIndex = 15
        Me.BGenerafileconf.Tag = "BTSE23"
        Me.BGenerafileconf.Text = "Genera file configurazione"
        Me.BGenerafileconf.UseVisualStyleBackColor = True
        '
        'CBEspConn
        '
        Me.CBEspConn.AutoSize = True
        Me.CBEspConn.Checked = True
        Me.CBEspConn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspConn.Location = New System.Drawing.Point(5, 37)
        Me.CBEspConn.Name = "CBEspConn"
        Me.CBEspConn.Size = New System.Drawing.Size(66, 17)
        Me.CBEspConn.TabIndex = 4
        Me.CBEspConn.Tag = "CHSE13"
        Me.CBEspConn.Text = "Http/Ftp"
        Me.CBEspConn.UseVisualStyleBackColor = True
        '
        'CBEspSPNDIAIMDT
        '
        Me.CBEspSPNDIAIMDT.AutoSize = True
        Me.CBEspSPNDIAIMDT.Checked = True
        Me.CBEspSPNDIAIMDT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspSPNDIAIMDT.Location = New System.Drawing.Point(5, 179)
        Me.CBEspSPNDIAIMDT.Name = "CBEspSPNDIAIMDT"
        Me.CBEspSPNDIAIMDT.Size = New System.Drawing.Size(228, 17)
        Me.CBEspSPNDIAIMDT.TabIndex = 10
        Me.CBEspSPNDIAIMDT.Tag = "CHSE19"
        Me.CBEspSPNDIAIMDT.Text = "Setting DI/AI / Segnali KeyOne/Segnali MDC"
        Me.CBEspSPNDIAIMDT.UseVisualStyleBackColor = True
        '
        'CBEspCan2
        '
        Me.CBEspCan2.AutoSize = True
        Me.CBEspCan2.Checked = True
        Me.CBEspCan2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspCan2.Location = New System.Drawing.Point(5, 122)
        Me.CBEspCan2.Name = "CBEspCan2"
        Me.CBEspCan2.Size = New System.Drawing.Size(82, 17)
        Me.CBEspCan2.TabIndex = 7
        Me.CBEspCan2.Tag = "CHSE11"
        Me.CBEspCan2.Text = "SPN CAN 2"
        Me.CBEspCan2.UseVisualStyleBackColor = True
        '
        'CBEspSPNMDTMDCACC
        '
        Me.CBEspSPNMDTMDCACC.AutoSize = True
        Me.CBEspSPNMDTMDCACC.Checked = True
        Me.CBEspSPNMDTMDCACC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspSPNMDTMDCACC.Location = New System.Drawing.Point(5, 160)
        Me.CBEspSPNMDTMDCACC.Name = "CBEspSPNMDTMDCACC"
        Me.CBEspSPNMDTMDCACC.Size = New System.Drawing.Size(177, 17)
        Me.CBEspSPNMDTMDCACC.TabIndex = 9
        Me.CBEspSPNMDTMDCACC.Tag = "CHSE20"
        Me.CBEspSPNMDTMDCACC.Text = "SPN KeyOne/MDC/Accelerometro"
        Me.CBEspSPNMDTMDCACC.UseVisualStyleBackColor = True
        '
        'CBEspProfili
        '
        Me.CBEspProfili.AutoSize = True
        Me.CBEspProfili.Checked = True
        Me.CBEspProfili.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspProfili.Location = New System.Drawing.Point(341, 54)
        Me.CBEspProfili.Name = "CBEspProfili"
        Me.CBEspProfili.Size = New System.Drawing.Size(51, 17)
        Me.CBEspProfili.TabIndex = 11
        Me.CBEspProfili.Tag = "CHSE17"
        Me.CBEspProfili.Text = "Profili"
        Me.CBEspProfili.UseVisualStyleBackColor = True
        '
        'CBEspSPNRS232
        '
        Me.CBEspSPNRS232.AutoSize = True
        Me.CBEspSPNRS232.Checked = True
        Me.CBEspSPNRS232.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspSPNRS232.Location = New System.Drawing.Point(5, 141)
        Me.CBEspSPNRS232.Name = "CBEspSPNRS232"
        Me.CBEspSPNRS232.Size = New System.Drawing.Size(84, 17)
        Me.CBEspSPNRS232.TabIndex = 8
        Me.CBEspSPNRS232.Tag = "CHSE21"
        Me.CBEspSPNRS232.Text = "SPN RS232"
        Me.CBEspSPNRS232.UseVisualStyleBackColor = True
        '
        'CBEspSetting
        '
        Me.CBEspSetting.AutoSize = True
        Me.CBEspSetting.Checked = True
        Me.CBEspSetting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspSetting.Location = New System.Drawing.Point(5, 57)
        Me.CBEspSetting.Name = "CBEspSetting"
        Me.CBEspSetting.Size = New System.Drawing.Size(247, 17)
        Me.CBEspSetting.TabIndex = 5
        Me.CBEspSetting.Tag = "CHSE18"
        Me.CBEspSetting.Text = "Rtc / Accelerometro / Conf. Contatori / Logout"
        Me.CBEspSetting.UseVisualStyleBackColor = True
        '
        'CBEspCan1
        '
        Me.CBEspCan1.AutoSize = True
        Me.CBEspCan1.Checked = True
        Me.CBEspCan1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspCan1.Location = New System.Drawing.Point(5, 103)
        Me.CBEspCan1.Name = "CBEspCan1"
        Me.CBEspCan1.Size = New System.Drawing.Size(82, 17)
        Me.CBEspCan1.TabIndex = 6
        Me.CBEspCan1.Tag = "CHSE10"
        Me.CBEspCan1.Text = "SPN CAN 1"
        Me.CBEspCan1.UseVisualStyleBackColor = True
        '
        'CBEspEscCodPsw
        '
        Me.CBEspEscCodPsw.AutoSize = True
        Me.CBEspEscCodPsw.Checked = True
        Me.CBEspEscCodPsw.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspEscCodPsw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBEspEscCodPsw.Location = New System.Drawing.Point(31, 277)
        Me.CBEspEscCodPsw.Name = "CBEspEscCodPsw"
        Me.CBEspEscCodPsw.Size = New System.Drawing.Size(174, 17)
        Me.CBEspEscCodPsw.TabIndex = 15
        Me.CBEspEscCodPsw.Tag = "CHSE14"
        Me.CBEspEscCodPsw.Text = "Includi codice e password"
        Me.CBEspEscCodPsw.UseVisualStyleBackColor = True
        '
        'CBEspUtenti
        '
        Me.CBEspUtenti.AutoSize = True
        Me.CBEspUtenti.Checked = True
        Me.CBEspUtenti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBEspUtenti.Location = New System.Drawing.Point(341, 108)
        Me.CBEspUtenti.Name = "CBEspUtenti"
        Me.CBEspUtenti.Size = New System.Drawing.Size(54, 17)
        Me.CBEspUtenti.TabIndex = 12
        Me.CBEspUtenti.Tag = "CHSE22"
        Me.CBEspUtenti.Text = "Utenti"
        Me.CBEspUtenti.UseVisualStyleBackColor = True
        '
        'GroupBoxGestioneMemoria
        '
        Me.GroupBoxGestioneMemoria.AutoSize = True
        Me.GroupBoxGestioneMemoria.Controls.Add(Me.Label147)
        Me.GroupBoxGestioneMemoria.Controls.Add(Me.LabelMemoryStatus)
        Me.GroupBoxGestioneMemoria.Controls.Add(Me.ProgressBarGestioneMemoria)
        Me.GroupBoxGestioneMemoria.Controls.Add(Me.ButtonVerifyMemory)
        Me.GroupBoxGestioneMemoria.Controls.Add(Me.ButtonReadMemory)
        Me.GroupBoxGestioneMemoria.Controls.Add(Me.ButtonSaveMemory)
        Me.GroupBoxGestioneMemoria.Location = New System.Drawing.Point(10, 470)
        Me.GroupBoxGestioneMemoria.Name = "GroupBoxGestioneMemoria"
        Me.GroupBoxGestioneMemoria.Size = New System.Drawing.Size(384, 179)
        Me.GroupBoxGestioneMemoria.TabIndex = 117
        Me.GroupBoxGestioneMemoria.TabStop = False
        Me.GroupBoxGestioneMemoria.Tag = "DONTLOAD"
        Me.GroupBoxGestioneMemoria.Text = "Gestione memoria"
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(9, 105)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(369, 56)
        Me.Label147.TabIndex = 31
        Me.Label147.Tag = "TAG208"
        Me.Label147.Text = "Questa funzione ignorerà alcuni parametri protetti. Inclusi i valori dei contator" & _
    "i, la configurazione di attivazione del dummy system e i parametri di funzioname" & _
    "nto del crash log"
        '
        'LabelMemoryStatus
        '
        Me.LabelMemoryStatus.AutoSize = True
        Me.LabelMemoryStatus.Location = New System.Drawing.Point(179, 79)
        Me.LabelMemoryStatus.Name = "LabelMemoryStatus"
        Me.LabelMemoryStatus.Size = New System.Drawing.Size(0, 13)
        Me.LabelMemoryStatus.TabIndex = 30
        Me.LabelMemoryStatus.Tag = "DONTLOAD"
        '
        'ProgressBarGestioneMemoria
        '
        Me.ProgressBarGestioneMemoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarGestioneMemoria.Location = New System.Drawing.Point(179, 20)
        Me.ProgressBarGestioneMemoria.Name = "ProgressBarGestioneMemoria"
        Me.ProgressBarGestioneMemoria.Size = New System.Drawing.Size(196, 49)
        Me.ProgressBarGestioneMemoria.Step = 1
        Me.ProgressBarGestioneMemoria.TabIndex = 29
        Me.ProgressBarGestioneMemoria.Tag = "DONTLOAD"
        '
        'ButtonVerifyMemory
        '
        Me.ButtonVerifyMemory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonVerifyMemory.Location = New System.Drawing.Point(6, 72)
        Me.ButtonVerifyMemory.Name = "ButtonVerifyMemory"
        Me.ButtonVerifyMemory.Size = New System.Drawing.Size(168, 23)
        Me.ButtonVerifyMemory.TabIndex = 28
        Me.ButtonVerifyMemory.Tag = "TAG173"
        Me.ButtonVerifyMemory.Text = "Verfica memoria KeyOne"
        Me.ButtonVerifyMemory.UseVisualStyleBackColor = True
        '
        'ButtonReadMemory
        '
        Me.ButtonReadMemory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonReadMemory.Location = New System.Drawing.Point(6, 45)
        Me.ButtonReadMemory.Name = "ButtonReadMemory"
        Me.ButtonReadMemory.Size = New System.Drawing.Size(168, 24)
        Me.ButtonReadMemory.TabIndex = 26
        Me.ButtonReadMemory.Tag = "TAG172"
        Me.ButtonReadMemory.Text = "Esporta memoria da KeyOne"
        Me.ButtonReadMemory.UseVisualStyleBackColor = True
        '
        'ButtonSaveMemory
        '
        Me.ButtonSaveMemory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonSaveMemory.Location = New System.Drawing.Point(6, 19)
        Me.ButtonSaveMemory.Name = "ButtonSaveMemory"
        Me.ButtonSaveMemory.Size = New System.Drawing.Size(168, 24)
        Me.ButtonSaveMemory.TabIndex = 27
        Me.ButtonSaveMemory.Tag = "TAG171"
        Me.ButtonSaveMemory.Text = "Importa memoria su KeyOne"
        Me.ButtonSaveMemory.UseVisualStyleBackColor = True
        '
        'GroupBoxparamImport
        '
        Me.GroupBoxparamImport.Controls.Add(Me.BImportaSuMELVARIA)
        Me.GroupBoxparamImport.Controls.Add(Me.LParametriEsportazione)
        Me.GroupBoxparamImport.Controls.Add(Me.PBConf)
        Me.GroupBoxparamImport.Location = New System.Drawing.Point(10, 18)
        Me.GroupBoxparamImport.Name = "GroupBoxparamImport"
        Me.GroupBoxparamImport.Size = New System.Drawing.Size(603, 100)
        Me.GroupBoxparamImport.TabIndex = 115
        Me.GroupBoxparamImport.TabStop = False
        Me.GroupBoxparamImport.Tag = "GRSE31"
        Me.GroupBoxparamImport.Text = "Importazione"
        '
        'BImportaSuMELVARIA
        '
        Me.BImportaSuMELVARIA.Location = New System.Drawing.Point(6, 19)
        Me.BImportaSuMELVARIA.Name = "BImportaSuMELVARIA"
        Me.BImportaSuMELVARIA.Size = New System.Drawing.Size(99, 23)
        Me.BImportaSuMELVARIA.TabIndex = 1
        Me.BImportaSuMELVARIA.Tag = "BTSE27"
        Me.BImportaSuMELVARIA.Text = "Importa su KeyOne"
        Me.BImportaSuMELVARIA.UseVisualStyleBackColor = True
        '
        'LParametriEsportazione
        '
        Me.LParametriEsportazione.AutoSize = True
        Me.LParametriEsportazione.Location = New System.Drawing.Point(108, 26)
        Me.LParametriEsportazione.Name = "LParametriEsportazione"
        Me.LParametriEsportazione.Size = New System.Drawing.Size(0, 13)
        Me.LParametriEsportazione.TabIndex = 99
        Me.LParametriEsportazione.Tag = "DONTLOAD"
        '
        'PBConf
        '
        Me.PBConf.Location = New System.Drawing.Point(6, 67)
        Me.PBConf.Maximum = 104
        Me.PBConf.Name = "PBConf"
        Me.PBConf.Size = New System.Drawing.Size(585, 23)
        Me.PBConf.TabIndex = 2
        Me.PBConf.Tag = "DONTLOAD"
        '
        'BMDCParametri
        '
        Me.BMDCParametri.Location = New System.Drawing.Point(12, 291)
        Me.BMDCParametri.Name = "BMDCParametri"
        Me.BMDCParametri.Size = New System.Drawing.Size(107, 23)
        Me.BMDCParametri.TabIndex = 9
        Me.BMDCParametri.Tag = "BTSE45"
        Me.BMDCParametri.Text = "Load Parametri"
        Me.BMDCParametri.UseVisualStyleBackColor = True
        '
        'SFDEsporta
        '
        Me.SFDEsporta.InitialDirectory = Application.StartupPath
        '
        'BMDTSetupRTC
        '
        Me.BMDTSetupRTC.Location = New System.Drawing.Point(12, 120)
        Me.BMDTSetupRTC.Name = "BMDTSetupRTC"
        Me.BMDTSetupRTC.Size = New System.Drawing.Size(107, 23)
        Me.BMDTSetupRTC.TabIndex = 10
        Me.BMDTSetupRTC.Tag = "BTSE58"
        Me.BMDTSetupRTC.Text = "RTC"
        Me.BMDTSetupRTC.UseVisualStyleBackColor = True
        '
        'GBMDTSetupRTC
        '
        Me.GBMDTSetupRTC.Controls.Add(Me.CBAggiornamentoGPS)
        Me.GBMDTSetupRTC.Controls.Add(Me.BMDTRTCAggiorna)
        Me.GBMDTSetupRTC.Controls.Add(Me.LRTCData)
        Me.GBMDTSetupRTC.Controls.Add(Me.LRTCOra)
        Me.GBMDTSetupRTC.Controls.Add(Me.TBRTCData)
        Me.GBMDTSetupRTC.Controls.Add(Me.TBRTCOra)
        Me.GBMDTSetupRTC.Controls.Add(Me.BMDTSincronizzaRTC)
        Me.GBMDTSetupRTC.Controls.Add(Me.BMDTRTCSalva)
        Me.GBMDTSetupRTC.Location = New System.Drawing.Point(130, 12)
        Me.GBMDTSetupRTC.Name = "GBMDTSetupRTC"
        Me.GBMDTSetupRTC.Size = New System.Drawing.Size(456, 120)
        Me.GBMDTSetupRTC.TabIndex = 21
        Me.GBMDTSetupRTC.TabStop = False
        Me.GBMDTSetupRTC.Tag = "GRSE17"
        Me.GBMDTSetupRTC.Text = "Setup RTC"
        Me.GBMDTSetupRTC.Visible = False
        '
        'CBAggiornamentoGPS
        '
        Me.CBAggiornamentoGPS.FormattingEnabled = True
        Me.CBAggiornamentoGPS.Items.AddRange(New Object() {"Nessun aggiornamento", "Aggiorna da GPS"})
        Me.CBAggiornamentoGPS.Location = New System.Drawing.Point(13, 88)
        Me.CBAggiornamentoGPS.Name = "CBAggiornamentoGPS"
        Me.CBAggiornamentoGPS.Size = New System.Drawing.Size(121, 21)
        Me.CBAggiornamentoGPS.TabIndex = 21
        Me.CBAggiornamentoGPS.Tag = "COSE1"
        '
        'BMDTRTCAggiorna
        '
        Me.BMDTRTCAggiorna.Location = New System.Drawing.Point(287, 86)
        Me.BMDTRTCAggiorna.Name = "BMDTRTCAggiorna"
        Me.BMDTRTCAggiorna.Size = New System.Drawing.Size(75, 23)
        Me.BMDTRTCAggiorna.TabIndex = 4
        Me.BMDTRTCAggiorna.Tag = "BTSE54"
        Me.BMDTRTCAggiorna.Text = "Leggi"
        Me.BMDTRTCAggiorna.UseVisualStyleBackColor = True
        '
        'LRTCData
        '
        Me.LRTCData.AutoSize = True
        Me.LRTCData.Location = New System.Drawing.Point(279, 22)
        Me.LRTCData.Name = "LRTCData"
        Me.LRTCData.Size = New System.Drawing.Size(30, 13)
        Me.LRTCData.TabIndex = 4
        Me.LRTCData.Tag = "LBSE109"
        Me.LRTCData.Text = "Data"
        '
        'LRTCOra
        '
        Me.LRTCOra.AutoSize = True
        Me.LRTCOra.Location = New System.Drawing.Point(126, 23)
        Me.LRTCOra.Name = "LRTCOra"
        Me.LRTCOra.Size = New System.Drawing.Size(24, 13)
        Me.LRTCOra.TabIndex = 3
        Me.LRTCOra.Tag = "LBSE110"
        Me.LRTCOra.Text = "Ora"
        '
        'TBRTCData
        '
        Me.TBRTCData.Location = New System.Drawing.Point(166, 15)
        Me.TBRTCData.Name = "TBRTCData"
        Me.TBRTCData.Size = New System.Drawing.Size(100, 20)
        Me.TBRTCData.TabIndex = 2
        Me.TBRTCData.Tag = "DONTLOAD"
        '
        'TBRTCOra
        '
        Me.TBRTCOra.Location = New System.Drawing.Point(13, 15)
        Me.TBRTCOra.Name = "TBRTCOra"
        Me.TBRTCOra.Size = New System.Drawing.Size(100, 20)
        Me.TBRTCOra.TabIndex = 1
        Me.TBRTCOra.Tag = "DONTLOAD"
        '
        'BMDTSincronizzaRTC
        '
        Me.BMDTSincronizzaRTC.Location = New System.Drawing.Point(368, 15)
        Me.BMDTSincronizzaRTC.Name = "BMDTSincronizzaRTC"
        Me.BMDTSincronizzaRTC.Size = New System.Drawing.Size(75, 22)
        Me.BMDTSincronizzaRTC.TabIndex = 3
        Me.BMDTSincronizzaRTC.Tag = "BTSE59"
        Me.BMDTSincronizzaRTC.Text = "Sincronizza"
        Me.BMDTSincronizzaRTC.UseVisualStyleBackColor = True
        '
        'BMDTRTCSalva
        '
        Me.BMDTRTCSalva.Location = New System.Drawing.Point(372, 86)
        Me.BMDTRTCSalva.Name = "BMDTRTCSalva"
        Me.BMDTRTCSalva.Size = New System.Drawing.Size(75, 23)
        Me.BMDTRTCSalva.TabIndex = 5
        Me.BMDTRTCSalva.Tag = "BTSE55"
        Me.BMDTRTCSalva.Text = "Scrivi"
        Me.BMDTRTCSalva.UseVisualStyleBackColor = True
        '
        'BContatori
        '
        Me.BContatori.Location = New System.Drawing.Point(12, 201)
        Me.BContatori.Name = "BContatori"
        Me.BContatori.Size = New System.Drawing.Size(107, 23)
        Me.BContatori.TabIndex = 22
        Me.BContatori.Tag = "BTSE13"
        Me.BContatori.Text = "Contatori"
        Me.BContatori.UseVisualStyleBackColor = True
        '
        'GBContatori
        '
        Me.GBContatori.Controls.Add(Me.GBContatoriMELVARIA)
        Me.GBContatori.Controls.Add(Me.GroupBox5)
        Me.GBContatori.Controls.Add(Me.GroupBox4)
        Me.GBContatori.Controls.Add(Me.GroupBox2)
        Me.GBContatori.Controls.Add(Me.BAggiornaContatori)
        Me.GBContatori.Controls.Add(Me.BSalvaContatori)
        Me.GBContatori.Controls.Add(Me.LMDTSourceOreGiri)
        Me.GBContatori.Controls.Add(Me.CBSelezioneOreGiri)
        Me.GBContatori.Location = New System.Drawing.Point(130, 12)
        Me.GBContatori.Name = "GBContatori"
        Me.GBContatori.Size = New System.Drawing.Size(762, 483)
        Me.GBContatori.TabIndex = 23
        Me.GBContatori.TabStop = False
        Me.GBContatori.Tag = "GRSE6"
        Me.GBContatori.Text = "Contatori"
        Me.GBContatori.Visible = False
        '
        'GBContatoriMELVARIA
        '
        Me.GBContatoriMELVARIA.Controls.Add(Me.TBMinutiAux)
        Me.GBContatoriMELVARIA.Controls.Add(Me.Label171)
        Me.GBContatoriMELVARIA.Controls.Add(Me.TBAHTotali)
        Me.GBContatoriMELVARIA.Controls.Add(Me.Label170)
        Me.GBContatoriMELVARIA.Controls.Add(Me.GroupBoxContatoriSogliaDati)
        Me.GBContatoriMELVARIA.Controls.Add(Me.Label49)
        Me.GBContatoriMELVARIA.Controls.Add(Me.TBImpulsiPerGain)
        Me.GBContatoriMELVARIA.Controls.Add(Me.TBMinutiTotaliWRK)
        Me.GBContatoriMELVARIA.Controls.Add(Me.Label31)
        Me.GBContatoriMELVARIA.Controls.Add(Me.BMDTImpostazioniAggiornaContatori)
        Me.GBContatoriMELVARIA.Controls.Add(Me.BMDTImpostazioniContatori)
        Me.GBContatoriMELVARIA.Controls.Add(Me.TBMDTOre)
        Me.GBContatoriMELVARIA.Controls.Add(Me.LMDTOre)
        Me.GBContatoriMELVARIA.Controls.Add(Me.TBMDTMGiri)
        Me.GBContatoriMELVARIA.Controls.Add(Me.LMDTMgiri)
        Me.GBContatoriMELVARIA.Controls.Add(Me.TBMDTKGiri)
        Me.GBContatoriMELVARIA.Controls.Add(Me.LMDTKgiri)
        Me.GBContatoriMELVARIA.Location = New System.Drawing.Point(5, 309)
        Me.GBContatoriMELVARIA.Name = "GBContatoriMELVARIA"
        Me.GBContatoriMELVARIA.Size = New System.Drawing.Size(748, 165)
        Me.GBContatoriMELVARIA.TabIndex = 16
        Me.GBContatoriMELVARIA.TabStop = False
        Me.GBContatoriMELVARIA.Tag = "GRSE7"
        Me.GBContatoriMELVARIA.Text = "Contatori Totali KeyOne"
        '
        'TBMinutiAux
        '
        Me.TBMinutiAux.Location = New System.Drawing.Point(265, 111)
        Me.TBMinutiAux.Name = "TBMinutiAux"
        Me.TBMinutiAux.Size = New System.Drawing.Size(100, 20)
        Me.TBMinutiAux.TabIndex = 86
        Me.TBMinutiAux.Tag = "DONTLOAD"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(371, 118)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(60, 13)
        Me.Label171.TabIndex = 87
        Me.Label171.Tag = "TAG363"
        Me.Label171.Text = "Minuti AUX"
        '
        'TBAHTotali
        '
        Me.TBAHTotali.Location = New System.Drawing.Point(265, 135)
        Me.TBAHTotali.Name = "TBAHTotali"
        Me.TBAHTotali.Size = New System.Drawing.Size(100, 20)
        Me.TBAHTotali.TabIndex = 62
        Me.TBAHTotali.Tag = "DONTLOAD"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(371, 142)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(67, 13)
        Me.Label170.TabIndex = 63
        Me.Label170.Tag = "TAG362"
        Me.Label170.Text = "Contatori AH"
        '
        'GroupBoxContatoriSogliaDati
        '
        Me.GroupBoxContatoriSogliaDati.Controls.Add(Me.TextBoxContatoriTrafficoDatiTotale)
    End Sub

End Class
