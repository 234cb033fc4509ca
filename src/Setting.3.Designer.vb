Partial Class Setting
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.LabelTempoDiRicerca.Tag = "LBSE0"
        Me.LabelTempoDiRicerca.Text = "Tempo di ricerca"
        '
        'LabelPeriodo9
        '
        Me.LabelPeriodo9.AutoSize = True
        Me.LabelPeriodo9.Location = New System.Drawing.Point(63, 76)
        Me.LabelPeriodo9.Name = "LabelPeriodo9"
        Me.LabelPeriodo9.Size = New System.Drawing.Size(68, 13)
        Me.LabelPeriodo9.TabIndex = 29
        Me.LabelPeriodo9.Tag = "LBSE8"
        Me.LabelPeriodo9.Text = "Periodo (min)"
        '
        'TBPRicarica
        '
        Me.TBPRicarica.Location = New System.Drawing.Point(10, 72)
        Me.TBPRicarica.Name = "TBPRicarica"
        Me.TBPRicarica.Size = New System.Drawing.Size(51, 20)
        Me.TBPRicarica.TabIndex = 51
        Me.TBPRicarica.Tag = "DONTLOAD"
        '
        'CBPConfGPS
        '
        Me.CBPConfGPS.FormattingEnabled = True
        Me.CBPConfGPS.Items.AddRange(New Object() {"Non attivo", "Sempre attivo", "Timer", "Sincronizzato a time 1", "Time multipli"})
        Me.CBPConfGPS.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfGPS.Name = "CBPConfGPS"
        Me.CBPConfGPS.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfGPS.TabIndex = 49
        Me.CBPConfGPS.Tag = "COSE17"
        '
        'GBP2
        '
        Me.GBP2.Controls.Add(Me.CBPPostInvioHR)
        Me.GBP2.Controls.Add(Me.BScriviPIHR)
        Me.GBP2.Controls.Add(Me.BLeggiPIHR)
        Me.GBP2.Controls.Add(Me.CBLPInvioHearthRate)
        Me.GBP2.Controls.Add(Me.LabelPeriodo2)
        Me.GBP2.Controls.Add(Me.TBPIHRPeriodo)
        Me.GBP2.Controls.Add(Me.CBPConfInvioHR)
        Me.GBP2.Location = New System.Drawing.Point(156, 33)
        Me.GBP2.Name = "GBP2"
        Me.GBP2.Size = New System.Drawing.Size(150, 221)
        Me.GBP2.TabIndex = 46
        Me.GBP2.TabStop = False
        Me.GBP2.Tag = "GRSE19"
        Me.GBP2.Text = "Invio Hearth Rate"
        '
        'CBPPostInvioHR
        '
        Me.CBPPostInvioHR.FormattingEnabled = True
        Me.CBPPostInvioHR.Items.AddRange(New Object() {"FTP", "POST"})
        Me.CBPPostInvioHR.Location = New System.Drawing.Point(10, 44)
        Me.CBPPostInvioHR.Name = "CBPPostInvioHR"
        Me.CBPPostInvioHR.Size = New System.Drawing.Size(130, 21)
        Me.CBPPostInvioHR.TabIndex = 11
        Me.CBPPostInvioHR.Tag = "COSE26"
        '
        'BScriviPIHR
        '
        Me.BScriviPIHR.Location = New System.Drawing.Point(80, 192)
        Me.BScriviPIHR.Name = "BScriviPIHR"
        Me.BScriviPIHR.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPIHR.TabIndex = 15
        Me.BScriviPIHR.Tag = "BTSE94"
        Me.BScriviPIHR.Text = "Scrivi"
        Me.BScriviPIHR.UseVisualStyleBackColor = True
        Me.BScriviPIHR.Visible = False
        '
        'BLeggiPIHR
        '
        Me.BLeggiPIHR.Location = New System.Drawing.Point(10, 192)
        Me.BLeggiPIHR.Name = "BLeggiPIHR"
        Me.BLeggiPIHR.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPIHR.TabIndex = 14
        Me.BLeggiPIHR.Tag = "BTSE41"
        Me.BLeggiPIHR.Text = "Leggi"
        Me.BLeggiPIHR.UseVisualStyleBackColor = True
        Me.BLeggiPIHR.Visible = False
        '
        'CBLPInvioHearthRate
        '
        Me.CBLPInvioHearthRate.FormattingEnabled = True
        Me.CBLPInvioHearthRate.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CBLPInvioHearthRate.Location = New System.Drawing.Point(10, 96)
        Me.CBLPInvioHearthRate.Name = "CBLPInvioHearthRate"
        Me.CBLPInvioHearthRate.Size = New System.Drawing.Size(130, 79)
        Me.CBLPInvioHearthRate.TabIndex = 13
        Me.CBLPInvioHearthRate.Tag = "DONTLOAD"
        '
        'LabelPeriodo2
        '
        Me.LabelPeriodo2.AutoSize = True
        Me.LabelPeriodo2.Location = New System.Drawing.Point(67, 71)
        Me.LabelPeriodo2.Name = "LabelPeriodo2"
        Me.LabelPeriodo2.Size = New System.Drawing.Size(68, 13)
        Me.LabelPeriodo2.TabIndex = 43
        Me.LabelPeriodo2.Tag = "LBSE1"
        Me.LabelPeriodo2.Text = "Periodo (min)"
        '
        'TBPIHRPeriodo
        '
        Me.TBPIHRPeriodo.Location = New System.Drawing.Point(10, 68)
        Me.TBPIHRPeriodo.Name = "TBPIHRPeriodo"
        Me.TBPIHRPeriodo.Size = New System.Drawing.Size(51, 20)
        Me.TBPIHRPeriodo.TabIndex = 12
        Me.TBPIHRPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfInvioHR
        '
        Me.CBPConfInvioHR.FormattingEnabled = True
        Me.CBPConfInvioHR.Items.AddRange(New Object() {"Non attivo", "Appena si verifica", "Timer", "Timer sincronizzato a Time 1", "Time multipli"})
        Me.CBPConfInvioHR.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfInvioHR.Name = "CBPConfInvioHR"
        Me.CBPConfInvioHR.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfInvioHR.TabIndex = 10
        Me.CBPConfInvioHR.Tag = "COSE22"
        '
        'BProfiliScrivi
        '
        Me.BProfiliScrivi.Location = New System.Drawing.Point(684, 524)
        Me.BProfiliScrivi.Name = "BProfiliScrivi"
        Me.BProfiliScrivi.Size = New System.Drawing.Size(68, 23)
        Me.BProfiliScrivi.TabIndex = 58
        Me.BProfiliScrivi.Tag = "BTSE68"
        Me.BProfiliScrivi.Text = "Scrivi"
        Me.BProfiliScrivi.UseVisualStyleBackColor = True
        '
        'LDescrizioneProfilo
        '
        Me.LDescrizioneProfilo.AutoSize = True
        Me.LDescrizioneProfilo.ForeColor = System.Drawing.Color.Crimson
        Me.LDescrizioneProfilo.Location = New System.Drawing.Point(9, 14)
        Me.LDescrizioneProfilo.Name = "LDescrizioneProfilo"
        Me.LDescrizioneProfilo.Size = New System.Drawing.Size(80, 13)
        Me.LDescrizioneProfilo.TabIndex = 42
        Me.LDescrizioneProfilo.Tag = "LBSE83"
        Me.LDescrizioneProfilo.Text = "solo chiave ON"
        '
        'GBP1
        '
        Me.GBP1.Controls.Add(Me.CBLPHearthRate)
        Me.GBP1.Controls.Add(Me.BScriviPHR)
        Me.GBP1.Controls.Add(Me.BLeggiPHR)
        Me.GBP1.Controls.Add(Me.CBPConfHeartRateVMVI)
        Me.GBP1.Controls.Add(Me.LabelPeriodo1)
        Me.GBP1.Controls.Add(Me.TBPHRPeriodo)
        Me.GBP1.Controls.Add(Me.CBPConfHeartRate)
        Me.GBP1.Location = New System.Drawing.Point(6, 33)
        Me.GBP1.Name = "GBP1"
        Me.GBP1.Size = New System.Drawing.Size(150, 221)
        Me.GBP1.TabIndex = 38
        Me.GBP1.TabStop = False
        Me.GBP1.Tag = "GRSE18"
        Me.GBP1.Text = "Heart Rate"
        '
        'CBLPHearthRate
        '
        Me.CBLPHearthRate.FormattingEnabled = True
        Me.CBLPHearthRate.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CBLPHearthRate.Location = New System.Drawing.Point(10, 96)
        Me.CBLPHearthRate.Name = "CBLPHearthRate"
        Me.CBLPHearthRate.Size = New System.Drawing.Size(130, 79)
        Me.CBLPHearthRate.TabIndex = 7
        Me.CBLPHearthRate.Tag = "DONTLOAD"
        '
        'BScriviPHR
        '
        Me.BScriviPHR.Location = New System.Drawing.Point(80, 192)
        Me.BScriviPHR.Name = "BScriviPHR"
        Me.BScriviPHR.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPHR.TabIndex = 9
        Me.BScriviPHR.Tag = "BTSE92"
        Me.BScriviPHR.Text = "Scrivi"
        Me.BScriviPHR.UseVisualStyleBackColor = True
        Me.BScriviPHR.Visible = False
        '
        'BLeggiPHR
        '
        Me.BLeggiPHR.Location = New System.Drawing.Point(10, 192)
        Me.BLeggiPHR.Name = "BLeggiPHR"
        Me.BLeggiPHR.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPHR.TabIndex = 8
        Me.BLeggiPHR.Tag = "BTSE39"
        Me.BLeggiPHR.Text = "Leggi"
        Me.BLeggiPHR.UseVisualStyleBackColor = True
        Me.BLeggiPHR.Visible = False
        '
        'CBPConfHeartRateVMVI
        '
        Me.CBPConfHeartRateVMVI.FormattingEnabled = True
        Me.CBPConfHeartRateVMVI.Items.AddRange(New Object() {"Valori istantanei", "Valori medi"})
        Me.CBPConfHeartRateVMVI.Location = New System.Drawing.Point(10, 165)
        Me.CBPConfHeartRateVMVI.Name = "CBPConfHeartRateVMVI"
        Me.CBPConfHeartRateVMVI.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfHeartRateVMVI.TabIndex = 41
        Me.CBPConfHeartRateVMVI.Tag = "COSE19"
        Me.CBPConfHeartRateVMVI.Visible = False
        '
        'LabelPeriodo1
        '
        Me.LabelPeriodo1.AutoSize = True
        Me.LabelPeriodo1.Location = New System.Drawing.Point(67, 71)
        Me.LabelPeriodo1.Name = "LabelPeriodo1"
        Me.LabelPeriodo1.Size = New System.Drawing.Size(68, 13)
        Me.LabelPeriodo1.TabIndex = 35
        Me.LabelPeriodo1.Tag = "LBSE77"
        Me.LabelPeriodo1.Text = "Periodo (min)"
        '
        'TBPHRPeriodo
        '
        Me.TBPHRPeriodo.Location = New System.Drawing.Point(10, 68)
        Me.TBPHRPeriodo.Name = "TBPHRPeriodo"
        Me.TBPHRPeriodo.Size = New System.Drawing.Size(51, 20)
        Me.TBPHRPeriodo.TabIndex = 6
        Me.TBPHRPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfHeartRate
        '
        Me.CBPConfHeartRate.FormattingEnabled = True
        Me.CBPConfHeartRate.Items.AddRange(New Object() {"Non attivo", "Timer", "Timer sincronizzato a time 1", "Time multipli"})
        Me.CBPConfHeartRate.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfHeartRate.Name = "CBPConfHeartRate"
        Me.CBPConfHeartRate.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfHeartRate.TabIndex = 5
        Me.CBPConfHeartRate.Tag = "COSE18"
        '
        'GBP6
        '
        Me.GBP6.Controls.Add(Me.BScriviPFC)
        Me.GBP6.Controls.Add(Me.CBLPFileConf)
        Me.GBP6.Controls.Add(Me.BLeggiPFC)
        Me.GBP6.Controls.Add(Me.LabelPeriodo6)
        Me.GBP6.Controls.Add(Me.TBPFCPeriodo)
        Me.GBP6.Controls.Add(Me.CBPConfFileConf)
        Me.GBP6.Location = New System.Drawing.Point(156, 260)
        Me.GBP6.Name = "GBP6"
        Me.GBP6.Size = New System.Drawing.Size(150, 253)
        Me.GBP6.TabIndex = 41
        Me.GBP6.TabStop = False
        Me.GBP6.Tag = "GRSE23"
        Me.GBP6.Text = "Aggiornamento file conf"
        '
        'BScriviPFC
        '
        Me.BScriviPFC.Location = New System.Drawing.Point(81, 224)
        Me.BScriviPFC.Name = "BScriviPFC"
        Me.BScriviPFC.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPFC.TabIndex = 38
        Me.BScriviPFC.Tag = "BTSE89"
        Me.BScriviPFC.Text = "Scrivi"
        Me.BScriviPFC.UseVisualStyleBackColor = True
        Me.BScriviPFC.Visible = False
        '
        'CBLPFileConf
        '
        Me.CBLPFileConf.FormattingEnabled = True
        Me.CBLPFileConf.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CBLPFileConf.Location = New System.Drawing.Point(10, 125)
        Me.CBLPFileConf.Name = "CBLPFileConf"
        Me.CBLPFileConf.Size = New System.Drawing.Size(130, 79)
        Me.CBLPFileConf.TabIndex = 36
        Me.CBLPFileConf.Tag = "DONTLOAD"
        '
        'BLeggiPFC
        '
        Me.BLeggiPFC.Location = New System.Drawing.Point(9, 224)
        Me.BLeggiPFC.Name = "BLeggiPFC"
        Me.BLeggiPFC.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPFC.TabIndex = 37
        Me.BLeggiPFC.Tag = "BTSE36"
        Me.BLeggiPFC.Text = "Leggi"
        Me.BLeggiPFC.UseVisualStyleBackColor = True
        Me.BLeggiPFC.Visible = False
        '
        'LabelPeriodo6
        '
        Me.LabelPeriodo6.AutoSize = True
        Me.LabelPeriodo6.Location = New System.Drawing.Point(63, 76)
        Me.LabelPeriodo6.Name = "LabelPeriodo6"
        Me.LabelPeriodo6.Size = New System.Drawing.Size(68, 13)
        Me.LabelPeriodo6.TabIndex = 42
        Me.LabelPeriodo6.Tag = "LBSE38"
        Me.LabelPeriodo6.Text = "Periodo (min)"
        '
        'TBPFCPeriodo
        '
        Me.TBPFCPeriodo.Location = New System.Drawing.Point(10, 72)
        Me.TBPFCPeriodo.Name = "TBPFCPeriodo"
        Me.TBPFCPeriodo.Size = New System.Drawing.Size(48, 20)
        Me.TBPFCPeriodo.TabIndex = 35
        Me.TBPFCPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfFileConf
        '
        Me.CBPConfFileConf.FormattingEnabled = True
        Me.CBPConfFileConf.Items.AddRange(New Object() {"Non attivo", "Non attivo", "Timer", "Timer sincronizzato a Time 1", "Time multipli"})
        Me.CBPConfFileConf.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfFileConf.Name = "CBPConfFileConf"
        Me.CBPConfFileConf.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfFileConf.TabIndex = 34
        Me.CBPConfFileConf.Tag = "COSE14"
        '
        'GBP7
        '
        Me.GBP7.Controls.Add(Me.BScriviPAF)
        Me.GBP7.Controls.Add(Me.BLeggiPAF)
        Me.GBP7.Controls.Add(Me.CBLPAggiornamentoFirmware)
        Me.GBP7.Controls.Add(Me.LabelPeriodo7)
        Me.GBP7.Controls.Add(Me.TBPAFPeriodo)
        Me.GBP7.Controls.Add(Me.CBPConfAggFirmware)
        Me.GBP7.Location = New System.Drawing.Point(304, 260)
        Me.GBP7.Name = "GBP7"
        Me.GBP7.Size = New System.Drawing.Size(150, 253)
        Me.GBP7.TabIndex = 33
        Me.GBP7.TabStop = False
        Me.GBP7.Tag = "GRSE24"
        Me.GBP7.Text = "Aggiornamento Firmware"
        '
        'BScriviPAF
        '
        Me.BScriviPAF.Location = New System.Drawing.Point(81, 224)
        Me.BScriviPAF.Name = "BScriviPAF"
        Me.BScriviPAF.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPAF.TabIndex = 43
        Me.BScriviPAF.Tag = "BTSE86"
        Me.BScriviPAF.Text = "Scrivi"
        Me.BScriviPAF.UseVisualStyleBackColor = True
        Me.BScriviPAF.Visible = False
        '
        'BLeggiPAF
        '
        Me.BLeggiPAF.Location = New System.Drawing.Point(9, 224)
        Me.BLeggiPAF.Name = "BLeggiPAF"
        Me.BLeggiPAF.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPAF.TabIndex = 42
        Me.BLeggiPAF.Tag = "BTSE34"
        Me.BLeggiPAF.Text = "Leggi"
        Me.BLeggiPAF.UseVisualStyleBackColor = True
        Me.BLeggiPAF.Visible = False
        '
        'CBLPAggiornamentoFirmware
        '
        Me.CBLPAggiornamentoFirmware.FormattingEnabled = True
        Me.CBLPAggiornamentoFirmware.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CBLPAggiornamentoFirmware.Location = New System.Drawing.Point(10, 125)
        Me.CBLPAggiornamentoFirmware.Name = "CBLPAggiornamentoFirmware"
        Me.CBLPAggiornamentoFirmware.Size = New System.Drawing.Size(130, 79)
        Me.CBLPAggiornamentoFirmware.TabIndex = 41
        Me.CBLPAggiornamentoFirmware.Tag = "DONTLOAD"
        '
        'LabelPeriodo7
        '
        Me.LabelPeriodo7.AutoSize = True
        Me.LabelPeriodo7.Location = New System.Drawing.Point(63, 76)
        Me.LabelPeriodo7.Name = "LabelPeriodo7"
        Me.LabelPeriodo7.Size = New System.Drawing.Size(68, 13)
        Me.LabelPeriodo7.TabIndex = 42
        Me.LabelPeriodo7.Tag = "LBSE68"
        Me.LabelPeriodo7.Text = "Periodo (min)"
        '
        'TBPAFPeriodo
        '
        Me.TBPAFPeriodo.Location = New System.Drawing.Point(10, 72)
        Me.TBPAFPeriodo.Name = "TBPAFPeriodo"
        Me.TBPAFPeriodo.Size = New System.Drawing.Size(47, 20)
        Me.TBPAFPeriodo.TabIndex = 40
        Me.TBPAFPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfAggFirmware
        '
        Me.CBPConfAggFirmware.FormattingEnabled = True
        Me.CBPConfAggFirmware.Items.AddRange(New Object() {"Non attivo", "Non attivo", "Timer", "Timer sincronizzato a Time 1", "Time multipli"})
        Me.CBPConfAggFirmware.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfAggFirmware.Name = "CBPConfAggFirmware"
        Me.CBPConfAggFirmware.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfAggFirmware.TabIndex = 39
        Me.CBPConfAggFirmware.Tag = "COSE13"
        '
        'GBP4
        '
        Me.GBP4.Controls.Add(Me.CBPPostInvioDati)
        Me.GBP4.Controls.Add(Me.BScriviPIL)
        Me.GBP4.Controls.Add(Me.BLeggiPIL)
        Me.GBP4.Controls.Add(Me.CLBPInvioDati)
        Me.GBP4.Controls.Add(Me.LabelPeriodo4)
        Me.GBP4.Controls.Add(Me.TBPIDPeriodo)
        Me.GBP4.Controls.Add(Me.CBPConfInvioDati)
        Me.GBP4.Location = New System.Drawing.Point(456, 33)
        Me.GBP4.Name = "GBP4"
        Me.GBP4.Size = New System.Drawing.Size(150, 221)
        Me.GBP4.TabIndex = 36
        Me.GBP4.TabStop = False
        Me.GBP4.Tag = "GRSE21"
        Me.GBP4.Text = "Invio Log"
        '
        'CBPPostInvioDati
        '
        Me.CBPPostInvioDati.FormattingEnabled = True
        Me.CBPPostInvioDati.Items.AddRange(New Object() {"FTP", "POST"})
        Me.CBPPostInvioDati.Location = New System.Drawing.Point(10, 44)
        Me.CBPPostInvioDati.Name = "CBPPostInvioDati"
        Me.CBPPostInvioDati.Size = New System.Drawing.Size(130, 21)
        Me.CBPPostInvioDati.TabIndex = 23
        Me.CBPPostInvioDati.Tag = "COSE24"
        '
        'BScriviPIL
        '
        Me.BScriviPIL.Location = New System.Drawing.Point(80, 192)
        Me.BScriviPIL.Name = "BScriviPIL"
        Me.BScriviPIL.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPIL.TabIndex = 27
        Me.BScriviPIL.Tag = "BTSE95"
        Me.BScriviPIL.Text = "Scrivi"
        Me.BScriviPIL.UseVisualStyleBackColor = True
        Me.BScriviPIL.Visible = False
        '
        'BLeggiPIL
        '
        Me.BLeggiPIL.Location = New System.Drawing.Point(10, 192)
        Me.BLeggiPIL.Name = "BLeggiPIL"
        Me.BLeggiPIL.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPIL.TabIndex = 26
        Me.BLeggiPIL.Tag = "BTSE42"
        Me.BLeggiPIL.Text = "Leggi"
        Me.BLeggiPIL.UseVisualStyleBackColor = True
        Me.BLeggiPIL.Visible = False
        '
        'CLBPInvioDati
        '
        Me.CLBPInvioDati.FormattingEnabled = True
        Me.CLBPInvioDati.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CLBPInvioDati.Location = New System.Drawing.Point(10, 96)
        Me.CLBPInvioDati.Name = "CLBPInvioDati"
        Me.CLBPInvioDati.Size = New System.Drawing.Size(130, 79)
        Me.CLBPInvioDati.TabIndex = 25
        Me.CLBPInvioDati.Tag = "DONTLOAD"
        '
        'LabelPeriodo4
        '
        Me.LabelPeriodo4.AutoSize = True
        Me.LabelPeriodo4.Location = New System.Drawing.Point(67, 71)
        Me.LabelPeriodo4.Name = "LabelPeriodo4"
        Me.LabelPeriodo4.Size = New System.Drawing.Size(68, 13)
        Me.LabelPeriodo4.TabIndex = 43
        Me.LabelPeriodo4.Tag = "LBSE57"
        Me.LabelPeriodo4.Text = "Periodo (min)"
        '
        'TBPIDPeriodo
        '
        Me.TBPIDPeriodo.Location = New System.Drawing.Point(10, 68)
        Me.TBPIDPeriodo.Name = "TBPIDPeriodo"
        Me.TBPIDPeriodo.Size = New System.Drawing.Size(51, 20)
        Me.TBPIDPeriodo.TabIndex = 24
        Me.TBPIDPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfInvioDati
        '
        Me.CBPConfInvioDati.FormattingEnabled = True
        Me.CBPConfInvioDati.Items.AddRange(New Object() {"Non attivo", "Appena si verifica", "Timer", "Timer sincronizzato a Time 1", "Time multipli"})
        Me.CBPConfInvioDati.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfInvioDati.Name = "CBPConfInvioDati"
        Me.CBPConfInvioDati.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfInvioDati.TabIndex = 22
        Me.CBPConfInvioDati.Tag = "COSE20"
        '
        'BReadPayload
        '
        Me.BReadPayload.Location = New System.Drawing.Point(12, 592)
        Me.BReadPayload.Name = "BReadPayload"
        Me.BReadPayload.Size = New System.Drawing.Size(107, 23)
        Me.BReadPayload.TabIndex = 33
        Me.BReadPayload.Tag = "BTSE76"
        Me.BReadPayload.Text = "Payload"
        Me.BReadPayload.UseVisualStyleBackColor = True
        '
        'GBPayload
        '
        Me.GBPayload.Controls.Add(Me.ButtonFileizzaPayload)
        Me.GBPayload.Controls.Add(Me.BForzaEventi)
        Me.GBPayload.Controls.Add(Me.BForzaLog)
        Me.GBPayload.Controls.Add(Me.BForzaHR)
        Me.GBPayload.Controls.Add(Me.Label12)
        Me.GBPayload.Controls.Add(Me.Label6)
        Me.GBPayload.Controls.Add(Me.Label4)
        Me.GBPayload.Controls.Add(Me.BNuovoEvento)
        Me.GBPayload.Controls.Add(Me.BNuovoLog)
        Me.GBPayload.Controls.Add(Me.BNuovoHR)
        Me.GBPayload.Controls.Add(Me.TBReadPayload)
        Me.GBPayload.Controls.Add(Me.BReadEvent)
        Me.GBPayload.Controls.Add(Me.BReadLog)
        Me.GBPayload.Controls.Add(Me.BReadHR)
        Me.GBPayload.Location = New System.Drawing.Point(130, 12)
        Me.GBPayload.Name = "GBPayload"
        Me.GBPayload.Size = New System.Drawing.Size(616, 284)
        Me.GBPayload.TabIndex = 34
        Me.GBPayload.TabStop = False
        Me.GBPayload.Tag = "GRSE27"
        Me.GBPayload.Text = "Payload"
        Me.GBPayload.Visible = False
        '
        'ButtonFileizzaPayload
        '
        Me.ButtonFileizzaPayload.Location = New System.Drawing.Point(535, 175)
        Me.ButtonFileizzaPayload.Name = "ButtonFileizzaPayload"
        Me.ButtonFileizzaPayload.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFileizzaPayload.TabIndex = 9
        Me.ButtonFileizzaPayload.Tag = "TAG197"
        Me.ButtonFileizzaPayload.Text = "Salva su file"
        Me.ButtonFileizzaPayload.UseVisualStyleBackColor = True
        '
        'BForzaEventi
        '
        Me.BForzaEventi.Location = New System.Drawing.Point(194, 143)
        Me.BForzaEventi.Name = "BForzaEventi"
        Me.BForzaEventi.Size = New System.Drawing.Size(75, 23)
        Me.BForzaEventi.TabIndex = 9
        Me.BForzaEventi.Tag = "BTSE18"
        Me.BForzaEventi.Text = "Eventi"
        Me.BForzaEventi.UseVisualStyleBackColor = True
        '
        'BForzaLog
        '
        Me.BForzaLog.Location = New System.Drawing.Point(115, 144)
        Me.BForzaLog.Name = "BForzaLog"
        Me.BForzaLog.Size = New System.Drawing.Size(75, 23)
        Me.BForzaLog.TabIndex = 8
        Me.BForzaLog.Tag = "BTSE20"
        Me.BForzaLog.Text = "Log"
        Me.BForzaLog.UseVisualStyleBackColor = True
        '
        'BForzaHR
        '
        Me.BForzaHR.Location = New System.Drawing.Point(34, 144)
        Me.BForzaHR.Name = "BForzaHR"
        Me.BForzaHR.Size = New System.Drawing.Size(75, 23)
        Me.BForzaHR.TabIndex = 7
        Me.BForzaHR.Tag = "BTSE19"
        Me.BForzaHR.Text = "Heart Rate"
        Me.BForzaHR.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Tag = "LBSE3"
        Me.Label12.Text = "Forza invio"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Tag = "LBSE49"
        Me.Label6.Text = "Genera nuovi payload"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Tag = "LBSE27"
        Me.Label4.Text = "Payload istantanei"
        '
        'BNuovoEvento
        '
        Me.BNuovoEvento.Location = New System.Drawing.Point(195, 87)
        Me.BNuovoEvento.Name = "BNuovoEvento"
        Me.BNuovoEvento.Size = New System.Drawing.Size(75, 23)
        Me.BNuovoEvento.TabIndex = 6
        Me.BNuovoEvento.Tag = "BTSE62"
        Me.BNuovoEvento.Text = "Eventi"
        Me.BNuovoEvento.UseVisualStyleBackColor = True
        '
        'BNuovoLog
        '
        Me.BNuovoLog.Location = New System.Drawing.Point(116, 88)
        Me.BNuovoLog.Name = "BNuovoLog"
        Me.BNuovoLog.Size = New System.Drawing.Size(75, 23)
        Me.BNuovoLog.TabIndex = 5
        Me.BNuovoLog.Tag = "BTSE64"
        Me.BNuovoLog.Text = "Log"
        Me.BNuovoLog.UseVisualStyleBackColor = True
        '
        'BNuovoHR
        '
        Me.BNuovoHR.Location = New System.Drawing.Point(35, 88)
        Me.BNuovoHR.Name = "BNuovoHR"
        Me.BNuovoHR.Size = New System.Drawing.Size(75, 23)
        Me.BNuovoHR.TabIndex = 4
        Me.BNuovoHR.Tag = "BTSE63"
        Me.BNuovoHR.Text = "Heart Rate"
        Me.BNuovoHR.UseVisualStyleBackColor = True
        '
        'TBReadPayload
        '
        Me.TBReadPayload.Location = New System.Drawing.Point(212, 200)
        Me.TBReadPayload.Multiline = True
        Me.TBReadPayload.Name = "TBReadPayload"
        Me.TBReadPayload.Size = New System.Drawing.Size(398, 73)
        Me.TBReadPayload.TabIndex = 10
        Me.TBReadPayload.Tag = "DONTLOAD"
        '
        'BReadEvent
        '
        Me.BReadEvent.Location = New System.Drawing.Point(195, 37)
        Me.BReadEvent.Name = "BReadEvent"
        Me.BReadEvent.Size = New System.Drawing.Size(75, 23)
        Me.BReadEvent.TabIndex = 3
        Me.BReadEvent.Tag = "BTSE73"
        Me.BReadEvent.Text = "Eventi"
        Me.BReadEvent.UseVisualStyleBackColor = True
        '
        'BReadLog
        '
        Me.BReadLog.Location = New System.Drawing.Point(116, 38)
        Me.BReadLog.Name = "BReadLog"
        Me.BReadLog.Size = New System.Drawing.Size(75, 23)
        Me.BReadLog.TabIndex = 2
        Me.BReadLog.Tag = "BTSE75"
        Me.BReadLog.Text = "Log"
        Me.BReadLog.UseVisualStyleBackColor = True
        '
        'BReadHR
        '
        Me.BReadHR.Location = New System.Drawing.Point(35, 38)
        Me.BReadHR.Name = "BReadHR"
        Me.BReadHR.Size = New System.Drawing.Size(75, 23)
        Me.BReadHR.TabIndex = 1
        Me.BReadHR.Tag = "BTSE74"
        Me.BReadHR.Text = "Heart Rate"
        Me.BReadHR.UseVisualStyleBackColor = True
        '
        'GBAdvanced
        '
        Me.GBAdvanced.Controls.Add(Me.GroupBoxAdvancedPar)
        Me.GBAdvanced.Controls.Add(Me.GroupBoxCrashLogAdvanced)
        Me.GBAdvanced.Controls.Add(Me.BScriviParametriFM)
        Me.GBAdvanced.Controls.Add(Me.BLeggiFMPR)
        Me.GBAdvanced.Location = New System.Drawing.Point(130, 11)
        Me.GBAdvanced.Name = "GBAdvanced"
        Me.GBAdvanced.Size = New System.Drawing.Size(471, 305)
        Me.GBAdvanced.TabIndex = 35
        Me.GBAdvanced.TabStop = False
        Me.GBAdvanced.Tag = "GRSE2"
        Me.GBAdvanced.Text = "Advanced"
        Me.GBAdvanced.Visible = False
        '
        'GroupBoxAdvancedPar
        '
        Me.GroupBoxAdvancedPar.Controls.Add(Me.TBNewFM)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.Label14)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.TBNewPR)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.Label58)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.TBCurFM)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.TBGpsFirmware)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.TBCurPR)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.Label22)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.Label13)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.TBNTel)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.Label15)
        Me.GroupBoxAdvancedPar.Controls.Add(Me.Label16)
        Me.GroupBoxAdvancedPar.Location = New System.Drawing.Point(6, 18)
        Me.GroupBoxAdvancedPar.Name = "GroupBoxAdvancedPar"
        Me.GroupBoxAdvancedPar.Size = New System.Drawing.Size(213, 169)
        Me.GroupBoxAdvancedPar.TabIndex = 32
        Me.GroupBoxAdvancedPar.TabStop = False
        Me.GroupBoxAdvancedPar.Tag = "DONTLOAD"
        '
        'TBNewFM
        '
        Me.TBNewFM.Location = New System.Drawing.Point(6, 12)
        Me.TBNewFM.Name = "TBNewFM"
        Me.TBNewFM.Size = New System.Drawing.Size(100, 20)
        Me.TBNewFM.TabIndex = 1
        Me.TBNewFM.Tag = "DONTLOAD"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(115, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Tag = "LBSE5"
        Me.Label14.Text = "New Parametri"
        '
        'TBNewPR
        '
        Me.TBNewPR.Location = New System.Drawing.Point(6, 37)
        Me.TBNewPR.Name = "TBNewPR"
        Me.TBNewPR.Size = New System.Drawing.Size(100, 20)
        Me.TBNewPR.TabIndex = 2
        Me.TBNewPR.Tag = "DONTLOAD"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(115, 143)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(74, 13)
        Me.Label58.TabIndex = 29
        Me.Label58.Tag = "LBSE47"
        Me.Label58.Text = "Firmware GPS"
        '
        'TBCurFM
        '
        Me.TBCurFM.Location = New System.Drawing.Point(6, 62)
        Me.TBCurFM.Name = "TBCurFM"
        Me.TBCurFM.Size = New System.Drawing.Size(100, 20)
        Me.TBCurFM.TabIndex = 3
        Me.TBCurFM.Tag = "DONTLOAD"
        '
        'TBGpsFirmware
        '
        Me.TBGpsFirmware.Location = New System.Drawing.Point(6, 137)
        Me.TBGpsFirmware.Name = "TBGpsFirmware"
        Me.TBGpsFirmware.Size = New System.Drawing.Size(100, 20)
        Me.TBGpsFirmware.TabIndex = 28
        Me.TBGpsFirmware.Tag = "DONTLOAD"
        '
        'TBCurPR
        '
        Me.TBCurPR.Location = New System.Drawing.Point(6, 87)
        Me.TBCurPR.Name = "TBCurPR"
        Me.TBCurPR.Size = New System.Drawing.Size(100, 20)
        Me.TBCurPR.TabIndex = 4
        Me.TBCurPR.Tag = "DONTLOAD"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(115, 118)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 27
        Me.Label22.Tag = "LBSE9"
        Me.Label22.Text = "NTel"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(115, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Tag = "LBSE4"
        Me.Label13.Text = "New Firmware"
        '
        'TBNTel
        '
        Me.TBNTel.Location = New System.Drawing.Point(6, 112)
        Me.TBNTel.Name = "TBNTel"
        Me.TBNTel.Size = New System.Drawing.Size(100, 20)
        Me.TBNTel.TabIndex = 5
        Me.TBNTel.Tag = "DONTLOAD"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(115, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Tag = "LBSE6"
        Me.Label15.Text = "Current Firmware"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(115, 93)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Tag = "LBSE7"
        Me.Label16.Text = "Current Parametri"
        '
        'GroupBoxCrashLogAdvanced
        '
        Me.GroupBoxCrashLogAdvanced.Controls.Add(Me.GroupBox1)
        Me.GroupBoxCrashLogAdvanced.Controls.Add(Me.Label148)
        Me.GroupBoxCrashLogAdvanced.Controls.Add(Me.TextBoxCLAdvProgNumber)
        Me.GroupBoxCrashLogAdvanced.Location = New System.Drawing.Point(224, 10)
        Me.GroupBoxCrashLogAdvanced.Name = "GroupBoxCrashLogAdvanced"
        Me.GroupBoxCrashLogAdvanced.Size = New System.Drawing.Size(234, 155)
        Me.GroupBoxCrashLogAdvanced.TabIndex = 30
        Me.GroupBoxCrashLogAdvanced.TabStop = False
        Me.GroupBoxCrashLogAdvanced.Tag = "TAG214"
        Me.GroupBoxCrashLogAdvanced.Text = "Crash Log advanced"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxCLAdvCurrentPos)
        Me.GroupBox1.Controls.Add(Me.Label149)
        Me.GroupBox1.Controls.Add(Me.Label151)
        Me.GroupBox1.Controls.Add(Me.Label150)
        Me.GroupBox1.Controls.Add(Me.TextBoxCLAdvMaxSize)
        Me.GroupBox1.Controls.Add(Me.TextBoxCLAdvRiporto)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Location = New System.Drawing.Point(7, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 101)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "TAG219"
        Me.GroupBox1.Text = "NON modificabili"
        '
        'TextBoxCLAdvCurrentPos
        '
        Me.TextBoxCLAdvCurrentPos.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxCLAdvCurrentPos.Name = "TextBoxCLAdvCurrentPos"
        Me.TextBoxCLAdvCurrentPos.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxCLAdvCurrentPos.TabIndex = 25
        Me.TextBoxCLAdvCurrentPos.Tag = "DONTLOAD"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(119, 76)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(41, 13)
        Me.Label149.TabIndex = 31
        Me.Label149.Tag = "TAG217"
        Me.Label149.Text = "Riporto"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(119, 51)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(63, 13)
        Me.Label151.TabIndex = 30
        Me.Label151.Tag = "TAG216"
        Me.Label151.Text = "CL max size"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(119, 26)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(80, 13)
        Me.Label150.TabIndex = 29
        Me.Label150.Tag = "TAG215"
        Me.Label150.Text = "Current position"
        '
        'TextBoxCLAdvMaxSize
        '
        Me.TextBoxCLAdvMaxSize.Location = New System.Drawing.Point(10, 45)
        Me.TextBoxCLAdvMaxSize.Name = "TextBoxCLAdvMaxSize"
        Me.TextBoxCLAdvMaxSize.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxCLAdvMaxSize.TabIndex = 26
        Me.TextBoxCLAdvMaxSize.Tag = "DONTLOAD"
        '
        'TextBoxCLAdvRiporto
        '
        Me.TextBoxCLAdvRiporto.Location = New System.Drawing.Point(10, 70)
        Me.TextBoxCLAdvRiporto.Name = "TextBoxCLAdvRiporto"
        Me.TextBoxCLAdvRiporto.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxCLAdvRiporto.TabIndex = 27
        Me.TextBoxCLAdvRiporto.Tag = "DONTLOAD"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(124, 22)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(67, 13)
        Me.Label148.TabIndex = 32
        Me.Label148.Tag = "TAG218"
        Me.Label148.Text = "Prog number"
        '
        'TextBoxCLAdvProgNumber
        '
        Me.TextBoxCLAdvProgNumber.Location = New System.Drawing.Point(15, 16)
        Me.TextBoxCLAdvProgNumber.Name = "TextBoxCLAdvProgNumber"
        Me.TextBoxCLAdvProgNumber.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxCLAdvProgNumber.TabIndex = 28
        Me.TextBoxCLAdvProgNumber.Tag = "DONTLOAD"
        '
        'BScriviParametriFM
        '
        Me.BScriviParametriFM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BScriviParametriFM.Location = New System.Drawing.Point(387, 273)
        Me.BScriviParametriFM.Name = "BScriviParametriFM"
        Me.BScriviParametriFM.Size = New System.Drawing.Size(75, 23)
        Me.BScriviParametriFM.TabIndex = 7
        Me.BScriviParametriFM.Tag = "BTSE88"
        Me.BScriviParametriFM.Text = "Scrivi"
        Me.BScriviParametriFM.UseVisualStyleBackColor = True
        '
        'BLeggiFMPR
        '
        Me.BLeggiFMPR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLeggiFMPR.Location = New System.Drawing.Point(306, 273)
        Me.BLeggiFMPR.Name = "BLeggiFMPR"
        Me.BLeggiFMPR.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiFMPR.TabIndex = 6
        Me.BLeggiFMPR.Tag = "BTSE32"
        Me.BLeggiFMPR.Text = "Leggi"
        Me.BLeggiFMPR.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(119, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Tag = "DONTLOAD"
        Me.Label17.Text = "Z"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(119, 108)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Tag = "DONTLOAD"
        Me.Label18.Text = "Y"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(119, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Tag = "DONTLOAD"
        Me.Label19.Text = "X"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(119, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 8
        Me.Label20.Tag = "DONTLOAD"
        Me.Label20.Text = "GVEX"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(119, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Tag = "DONTLOAD"
        Me.Label21.Text = "GVIN"
        '
        'TBG0
        '
        Me.TBG0.Location = New System.Drawing.Point(12, 23)
        Me.TBG0.Name = "TBG0"
        Me.TBG0.Size = New System.Drawing.Size(100, 20)
        Me.TBG0.TabIndex = 1
        Me.TBG0.Tag = "DONTLOAD"
        '
        'BGainLeggi
        '
        Me.BGainLeggi.Location = New System.Drawing.Point(410, 327)
        Me.BGainLeggi.Name = "BGainLeggi"
        Me.BGainLeggi.Size = New System.Drawing.Size(75, 23)
        Me.BGainLeggi.TabIndex = 11
        Me.BGainLeggi.Tag = "BTSE22"
        Me.BGainLeggi.Text = "Leggi"
        Me.BGainLeggi.UseVisualStyleBackColor = True
        '
        'BScriviGain
        '
        Me.BScriviGain.Location = New System.Drawing.Point(491, 327)
        Me.BScriviGain.Name = "BScriviGain"
        Me.BScriviGain.Size = New System.Drawing.Size(75, 23)
        Me.BScriviGain.TabIndex = 12
        Me.BScriviGain.Tag = "BTSE85"
        Me.BScriviGain.Text = "Scrivi"
        Me.BScriviGain.UseVisualStyleBackColor = True
        '
        'TBG4
        '
        Me.TBG4.Location = New System.Drawing.Point(12, 127)
        Me.TBG4.Name = "TBG4"
        Me.TBG4.Size = New System.Drawing.Size(100, 20)
        Me.TBG4.TabIndex = 5
        Me.TBG4.Tag = "DONTLOAD"
        '
        'TBG3
        '
        Me.TBG3.Location = New System.Drawing.Point(12, 101)
        Me.TBG3.Name = "TBG3"
        Me.TBG3.Size = New System.Drawing.Size(100, 20)
        Me.TBG3.TabIndex = 4
        Me.TBG3.Tag = "DONTLOAD"
        '
        'TBG1
        '
        Me.TBG1.Location = New System.Drawing.Point(12, 49)
        Me.TBG1.Name = "TBG1"
        Me.TBG1.Size = New System.Drawing.Size(100, 20)
        Me.TBG1.TabIndex = 2
        Me.TBG1.Tag = "DONTLOAD"
        '
        'TBG2
        '
        Me.TBG2.Location = New System.Drawing.Point(12, 75)
        Me.TBG2.Name = "TBG2"
        Me.TBG2.Size = New System.Drawing.Size(100, 20)
        Me.TBG2.TabIndex = 3
        Me.TBG2.Tag = "DONTLOAD"
        '
        'BAdvanced
        '
        Me.BAdvanced.Location = New System.Drawing.Point(12, 646)
        Me.BAdvanced.Name = "BAdvanced"
        Me.BAdvanced.Size = New System.Drawing.Size(107, 23)
        Me.BAdvanced.TabIndex = 36
        Me.BAdvanced.Tag = "BTSE2"
        Me.BAdvanced.Text = "Advanced"
        Me.BAdvanced.UseVisualStyleBackColor = True
        '
        'BGestioneSD
        '
        Me.BGestioneSD.Location = New System.Drawing.Point(12, 619)
        Me.BGestioneSD.Name = "BGestioneSD"
        Me.BGestioneSD.Size = New System.Drawing.Size(107, 23)
        Me.BGestioneSD.TabIndex = 37
        Me.BGestioneSD.Tag = "BTSE24"
        Me.BGestioneSD.Text = "SD"
        Me.BGestioneSD.UseVisualStyleBackColor = True
        '
        'GBGestioneSD
        '
        Me.GBGestioneSD.Controls.Add(Me.PBSD)
        Me.GBGestioneSD.Controls.Add(Me.DGWDIRSD)
        Me.GBGestioneSD.Controls.Add(Me.BStop)
        Me.GBGestioneSD.Controls.Add(Me.TBRoot)
        Me.GBGestioneSD.Controls.Add(Me.RTBSDCheckD)
        Me.GBGestioneSD.Controls.Add(Me.BLeggiSD)
        Me.GBGestioneSD.Controls.Add(Me.Label24)
        Me.GBGestioneSD.Controls.Add(Me.TBStatoSD)
        Me.GBGestioneSD.Controls.Add(Me.TBSDSpazioResiduo)
        Me.GBGestioneSD.Controls.Add(Me.BFormattaSD)
        Me.GBGestioneSD.Controls.Add(Me.Label23)
        Me.GBGestioneSD.Location = New System.Drawing.Point(129, 12)
        Me.GBGestioneSD.Name = "GBGestioneSD"
        Me.GBGestioneSD.Size = New System.Drawing.Size(762, 652)
        Me.GBGestioneSD.TabIndex = 38
        Me.GBGestioneSD.TabStop = False
        Me.GBGestioneSD.Tag = "GRSE12"
        Me.GBGestioneSD.Text = "Gestione SD"
        Me.GBGestioneSD.Visible = False
        '
        'PBSD
        '
        Me.PBSD.Location = New System.Drawing.Point(11, 300)
        Me.PBSD.Name = "PBSD"
        Me.PBSD.Size = New System.Drawing.Size(652, 23)
        Me.PBSD.TabIndex = 20
        Me.PBSD.Tag = "DONTLOAD"
        '
        'DGWDIRSD
        '
        Me.DGWDIRSD.AllowUserToAddRows = False
        Me.DGWDIRSD.AllowUserToDeleteRows = False
        Me.DGWDIRSD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWDIRSD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWSD1, Me.DGWSD2, Me.DGWSD3, Me.DGWSD4})
        Me.DGWDIRSD.Location = New System.Drawing.Point(11, 108)
        Me.DGWDIRSD.Name = "DGWDIRSD"
        Me.DGWDIRSD.ReadOnly = True
        Me.DGWDIRSD.Size = New System.Drawing.Size(651, 177)
        Me.DGWDIRSD.TabIndex = 18
        Me.DGWDIRSD.Tag = "GDSE2"
        '
        'DGWSD1
        '
        Me.DGWSD1.HeaderText = "Tipo"
        Me.DGWSD1.Name = "DGWSD1"
        Me.DGWSD1.ReadOnly = True
        Me.DGWSD1.Width = 50
        '
        'DGWSD2
        '
        Me.DGWSD2.HeaderText = "Nome"
        Me.DGWSD2.Name = "DGWSD2"
        Me.DGWSD2.ReadOnly = True
        '
        'DGWSD3
        '
        Me.DGWSD3.HeaderText = "Dimensione (kb)"
        Me.DGWSD3.Name = "DGWSD3"
        Me.DGWSD3.ReadOnly = True
        Me.DGWSD3.Width = 150
        '
        'DGWSD4
        '
        Me.DGWSD4.HeaderText = "Data Creazione"
        Me.DGWSD4.Name = "DGWSD4"
        Me.DGWSD4.ReadOnly = True
        Me.DGWSD4.Width = 150
        '
        'BStop
        '
        Me.BStop.Location = New System.Drawing.Point(678, 301)
        Me.BStop.Name = "BStop"
        Me.BStop.Size = New System.Drawing.Size(75, 23)
        Me.BStop.TabIndex = 17
        Me.BStop.Tag = "BTSE98"
        Me.BStop.Text = "Stop"
        Me.BStop.UseVisualStyleBackColor = True
        '
        'TBRoot
        '
        Me.TBRoot.Location = New System.Drawing.Point(12, 52)
        Me.TBRoot.Name = "TBRoot"
        Me.TBRoot.Size = New System.Drawing.Size(176, 20)
        Me.TBRoot.TabIndex = 3
        Me.TBRoot.Tag = "DONTLOAD"
        '
        'RTBSDCheckD
        '
        Me.RTBSDCheckD.Location = New System.Drawing.Point(11, 326)
        Me.RTBSDCheckD.Name = "RTBSDCheckD"
        Me.RTBSDCheckD.Size = New System.Drawing.Size(742, 318)
        Me.RTBSDCheckD.TabIndex = 6
        Me.RTBSDCheckD.Tag = "DONTLOAD"
        Me.RTBSDCheckD.Text = ""
        '
        'BLeggiSD
        '
        Me.BLeggiSD.Location = New System.Drawing.Point(11, 83)
        Me.BLeggiSD.Name = "BLeggiSD"
        Me.BLeggiSD.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiSD.TabIndex = 4
        Me.BLeggiSD.Tag = "BTSE43"
        Me.BLeggiSD.Text = "Leggi"
        Me.BLeggiSD.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(420, 29)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(50, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Tag = "LBSE11"
        Me.Label24.Text = "Stato SD"
        '
        'TBStatoSD
        '
        Me.TBStatoSD.Location = New System.Drawing.Point(315, 22)
        Me.TBStatoSD.Name = "TBStatoSD"
        Me.TBStatoSD.Size = New System.Drawing.Size(100, 20)
        Me.TBStatoSD.TabIndex = 2
        Me.TBStatoSD.Tag = "DONTLOAD"
        '
        'TBSDSpazioResiduo
        '
        Me.TBSDSpazioResiduo.Location = New System.Drawing.Point(90, 21)
        Me.TBSDSpazioResiduo.Name = "TBSDSpazioResiduo"
        Me.TBSDSpazioResiduo.Size = New System.Drawing.Size(100, 20)
        Me.TBSDSpazioResiduo.TabIndex = 1
        Me.TBSDSpazioResiduo.Tag = "DONTLOAD"
        '
        'BFormattaSD
        '
        Me.BFormattaSD.Location = New System.Drawing.Point(11, 19)
        Me.BFormattaSD.Name = "BFormattaSD"
        Me.BFormattaSD.Size = New System.Drawing.Size(75, 23)
        Me.BFormattaSD.TabIndex = 0
        Me.BFormattaSD.Tag = "BTSE17"
        Me.BFormattaSD.Text = "Formatta SD"
        Me.BFormattaSD.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(196, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(108, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Tag = "LBSE10"
        Me.Label23.Text = "Dimensione SD in KB"
        '
        'BGain
        '
        Me.BGain.Location = New System.Drawing.Point(12, 673)
        Me.BGain.Name = "BGain"
        Me.BGain.Size = New System.Drawing.Size(107, 23)
        Me.BGain.TabIndex = 39
        Me.BGain.Tag = "BTSE21"
        Me.BGain.Text = "Gain"
        Me.BGain.UseVisualStyleBackColor = True
        '
        'GBGain
        '
        Me.GBGain.Controls.Add(Me.Label166)
        Me.GBGain.Controls.Add(Me.TBGainCorr3)
        Me.GBGain.Controls.Add(Me.Label167)
        Me.GBGain.Controls.Add(Me.TBGainCorr2)
        Me.GBGain.Controls.Add(Me.Label168)
        Me.GBGain.Controls.Add(Me.TBGainCorr1)
        Me.GBGain.Controls.Add(Me.TBGainCorrente)
        Me.GBGain.Controls.Add(Me.Label169)
        Me.GBGain.Controls.Add(Me.Button1)
        Me.GBGain.Controls.Add(Me.BSetOffsetCor)
        Me.GBGain.Controls.Add(Me.TBG5)
        Me.GBGain.Controls.Add(Me.Label79)
        Me.GBGain.Controls.Add(Me.TBGainNuovoGain)
        Me.GBGain.Controls.Add(Me.BCalcolaNewGain)
        Me.GBGain.Controls.Add(Me.Label37)
        Me.GBGain.Controls.Add(Me.Label36)
        Me.GBGain.Controls.Add(Me.Label35)
        Me.GBGain.Controls.Add(Me.TBGainValAttuale)
        Me.GBGain.Controls.Add(Me.TBGainValReale)
        Me.GBGain.Controls.Add(Me.TBGainGainAttuale)
        Me.GBGain.Controls.Add(Me.TBG0)
        Me.GBGain.Controls.Add(Me.TBG2)
        Me.GBGain.Controls.Add(Me.TBG1)
        Me.GBGain.Controls.Add(Me.TBG3)
        Me.GBGain.Controls.Add(Me.TBG4)
        Me.GBGain.Controls.Add(Me.BScriviGain)
        Me.GBGain.Controls.Add(Me.BGainLeggi)
        Me.GBGain.Controls.Add(Me.Label21)
        Me.GBGain.Controls.Add(Me.Label20)
        Me.GBGain.Controls.Add(Me.Label19)
        Me.GBGain.Controls.Add(Me.Label18)
        Me.GBGain.Controls.Add(Me.Label17)
        Me.GBGain.Controls.Add(Me.Label38)
        Me.GBGain.Location = New System.Drawing.Point(131, 11)
        Me.GBGain.Name = "GBGain"
        Me.GBGain.Size = New System.Drawing.Size(569, 356)
        Me.GBGain.TabIndex = 40
        Me.GBGain.TabStop = False
        Me.GBGain.Tag = "GRSE9"
        Me.GBGain.Text = "Gain"
        Me.GBGain.Visible = False
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(117, 277)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(55, 13)
        Me.Label166.TabIndex = 61
        Me.Label166.Tag = "TAG361"
        Me.Label166.Text = "Sensore 3"
        '
        'TBGainCorr3
        '
        Me.TBGainCorr3.Location = New System.Drawing.Point(13, 270)
        Me.TBGainCorr3.Name = "TBGainCorr3"
        Me.TBGainCorr3.Size = New System.Drawing.Size(100, 20)
        Me.TBGainCorr3.TabIndex = 60
        Me.TBGainCorr3.Tag = "DONTLOAD"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(116, 251)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(55, 13)
        Me.Label167.TabIndex = 59
        Me.Label167.Tag = "TAG360"
        Me.Label167.Text = "Sensore 2"
        '
        'TBGainCorr2
        '
        Me.TBGainCorr2.Location = New System.Drawing.Point(12, 244)
        Me.TBGainCorr2.Name = "TBGainCorr2"
        Me.TBGainCorr2.Size = New System.Drawing.Size(100, 20)
        Me.TBGainCorr2.TabIndex = 58
        Me.TBGainCorr2.Tag = "DONTLOAD"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(116, 226)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(55, 13)
        Me.Label168.TabIndex = 57
        Me.Label168.Tag = "TAG359"
        Me.Label168.Text = "Sensore 1"
        '
        'TBGainCorr1
        '
        Me.TBGainCorr1.Location = New System.Drawing.Point(11, 218)
        Me.TBGainCorr1.Name = "TBGainCorr1"
        Me.TBGainCorr1.Size = New System.Drawing.Size(100, 20)
        Me.TBGainCorr1.TabIndex = 56
        Me.TBGainCorr1.Tag = "DONTLOAD"
        '
        'TBGainCorrente
        '
        Me.TBGainCorrente.Location = New System.Drawing.Point(12, 192)
        Me.TBGainCorrente.Name = "TBGainCorrente"
        Me.TBGainCorrente.Size = New System.Drawing.Size(100, 20)
        Me.TBGainCorrente.TabIndex = 54
        Me.TBGainCorrente.Tag = "DONTLOAD"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(118, 198)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(38, 13)
        Me.Label169.TabIndex = 55
        Me.Label169.Tag = "TAG358"
        Me.Label169.Text = "GCOR"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 308)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 40)
        Me.Button1.TabIndex = 53
        Me.Button1.Tag = "TAG356"
        Me.Button1.Text = "Sinc ETSUP/ETSDN"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BSetOffsetCor
        '
        Me.BSetOffsetCor.Location = New System.Drawing.Point(124, 324)
        Me.BSetOffsetCor.Name = "BSetOffsetCor"
        Me.BSetOffsetCor.Size = New System.Drawing.Size(95, 23)
        Me.BSetOffsetCor.TabIndex = 52
        Me.BSetOffsetCor.Tag = "TAG357"
        Me.BSetOffsetCor.Text = "Offset corrente"
        Me.BSetOffsetCor.UseVisualStyleBackColor = True
        '
        'TBG5
        '
        Me.TBG5.Location = New System.Drawing.Point(12, 153)
        Me.TBG5.Name = "TBG5"
        Me.TBG5.Size = New System.Drawing.Size(100, 20)
        Me.TBG5.TabIndex = 26
        Me.TBG5.Tag = "DONTLOAD"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(119, 158)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(44, 13)
        Me.Label79.TabIndex = 27
        Me.Label79.Tag = "LBSE67"
        Me.Label79.Text = "GAI05V"
        '
        'TBGainNuovoGain
        '
        Me.TBGainNuovoGain.Location = New System.Drawing.Point(223, 154)
        Me.TBGainNuovoGain.Name = "TBGainNuovoGain"
        Me.TBGainNuovoGain.Size = New System.Drawing.Size(126, 20)
        Me.TBGainNuovoGain.TabIndex = 10
        Me.TBGainNuovoGain.Tag = "DONTLOAD"
        '
        'BCalcolaNewGain
        '
        Me.BCalcolaNewGain.Location = New System.Drawing.Point(275, 106)
        Me.BCalcolaNewGain.Name = "BCalcolaNewGain"
        Me.BCalcolaNewGain.Size = New System.Drawing.Size(75, 23)
        Me.BCalcolaNewGain.TabIndex = 9
        Me.BCalcolaNewGain.Tag = "BTSE6"
        Me.BCalcolaNewGain.Text = "Calcola"
        Me.BCalcolaNewGain.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(281, 79)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 13)
        Me.Label37.TabIndex = 20
        Me.Label37.Tag = "LBSE24"
        Me.Label37.Text = "Valore Attuale"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(281, 53)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 13)
        Me.Label36.TabIndex = 19
        Me.Label36.Tag = "LBSE23"
        Me.Label36.Text = "Valore Reale"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(281, 28)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 18
        Me.Label35.Tag = "LBSE22"
        Me.Label35.Text = "GAIN Attuale"
        '
        'TBGainValAttuale
        '
        Me.TBGainValAttuale.Location = New System.Drawing.Point(223, 73)
        Me.TBGainValAttuale.Name = "TBGainValAttuale"
        Me.TBGainValAttuale.Size = New System.Drawing.Size(52, 20)
        Me.TBGainValAttuale.TabIndex = 8
        Me.TBGainValAttuale.Tag = "DONTLOAD"
        '
        'TBGainValReale
        '
        Me.TBGainValReale.Location = New System.Drawing.Point(223, 47)
        Me.TBGainValReale.Name = "TBGainValReale"
        Me.TBGainValReale.Size = New System.Drawing.Size(52, 20)
        Me.TBGainValReale.TabIndex = 7
        Me.TBGainValReale.Tag = "DONTLOAD"
        '
        'TBGainGainAttuale
        '
        Me.TBGainGainAttuale.Location = New System.Drawing.Point(223, 22)
        Me.TBGainGainAttuale.Name = "TBGainGainAttuale"
        Me.TBGainGainAttuale.Size = New System.Drawing.Size(52, 20)
        Me.TBGainGainAttuale.TabIndex = 6
        Me.TBGainGainAttuale.Tag = "DONTLOAD"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(223, 137)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 13)
        Me.Label38.TabIndex = 23
        Me.Label38.Tag = "LBSE25"
        Me.Label38.Text = "Nuovo Gain"
        '
        'GBAdl
        '
        Me.GBAdl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBAdl.Controls.Add(Me.TextBoxADLNoFixValue)
        Me.GBAdl.Controls.Add(Me.TextBoxADLNoFixTimeout)
        Me.GBAdl.Controls.Add(Me.Label176)
        Me.GBAdl.Controls.Add(Me.Label175)
        Me.GBAdl.Controls.Add(Me.ButtonClearADLs)
        Me.GBAdl.Controls.Add(Me.GroupBox3)
        Me.GBAdl.Controls.Add(Me.DataGridViewADL)
        Me.GBAdl.Controls.Add(Me.RBAdl)
        Me.GBAdl.Controls.Add(Me.BSalvaADLsuMELVARIA)
        Me.GBAdl.Location = New System.Drawing.Point(130, 12)
        Me.GBAdl.Name = "GBAdl"
        Me.GBAdl.Size = New System.Drawing.Size(776, 772)
        Me.GBAdl.TabIndex = 43
        Me.GBAdl.TabStop = False
        Me.GBAdl.Tag = "GRSE1"
        Me.GBAdl.Text = "Gestione Aree di lavoro"
        Me.GBAdl.Visible = False
        '
        'TextBoxADLNoFixValue
        '
        Me.TextBoxADLNoFixValue.Location = New System.Drawing.Point(14, 659)
        Me.TextBoxADLNoFixValue.Name = "TextBoxADLNoFixValue"
        Me.TextBoxADLNoFixValue.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxADLNoFixValue.TabIndex = 37
        Me.TextBoxADLNoFixValue.Tag = "DONTLOAD"
        '
        'TextBoxADLNoFixTimeout
        '
        Me.TextBoxADLNoFixTimeout.Location = New System.Drawing.Point(14, 635)
        Me.TextBoxADLNoFixTimeout.Name = "TextBoxADLNoFixTimeout"
        Me.TextBoxADLNoFixTimeout.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxADLNoFixTimeout.TabIndex = 37
        Me.TextBoxADLNoFixTimeout.Tag = "DONTLOAD"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(118, 663)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(213, 13)
        Me.Label176.TabIndex = 36
        Me.Label176.Tag = "TAG371"
        Me.Label176.Text = "Valore da assegnare a MM24 quando no fix"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(118, 639)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(148, 13)
        Me.Label175.TabIndex = 36
        Me.Label175.Tag = "TAG370"
        Me.Label175.Text = "Timeout ADL no fix in secondi"
        '
        'ButtonClearADLs
        '
        Me.ButtonClearADLs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearADLs.Location = New System.Drawing.Point(665, 9)
        Me.ButtonClearADLs.Name = "ButtonClearADLs"
        Me.ButtonClearADLs.Size = New System.Drawing.Size(97, 23)
        Me.ButtonClearADLs.TabIndex = 4
        Me.ButtonClearADLs.Tag = "TAG52"
        Me.ButtonClearADLs.Text = "Cancella tutto"
        Me.ButtonClearADLs.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.GroupBoxSPNADL2)
        Me.GroupBox3.Controls.Add(Me.labelADLStatus)
        Me.GroupBox3.Controls.Add(Me.GroupBoxSPNADL1)
        Me.GroupBox3.Controls.Add(Me.ButtonADLDelete)
        Me.GroupBox3.Controls.Add(Me.ButtonNewADL)
    End Sub

End Class
