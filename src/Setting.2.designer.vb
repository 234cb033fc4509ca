Partial Class Setting
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.GroupBoxContatoriSogliaDati.Controls.Add(Me.Label146)
        Me.GroupBoxContatoriSogliaDati.Controls.Add(Me.TextBoxContatoriTrafficoDatiOggi)
        Me.GroupBoxContatoriSogliaDati.Controls.Add(Me.Label145)
        Me.GroupBoxContatoriSogliaDati.Location = New System.Drawing.Point(&H100, &H12)
        Me.GroupBoxContatoriSogliaDati.Name = "GroupBoxContatoriSogliaDati"
        Me.GroupBoxContatoriSogliaDati.Size = New System.Drawing.Size(&H110, &H54)
        Me.GroupBoxContatoriSogliaDati.TabIndex = 61
        Me.GroupBoxContatoriSogliaDati.TabStop = False
        Me.GroupBoxContatoriSogliaDati.Tag = "TAG198"
        Me.GroupBoxContatoriSogliaDati.Text = "Soglia traffico dati"
        '
        'TextBoxContatoriTrafficoDatiTotale
        '
        Me.TextBoxContatoriTrafficoDatiTotale.Location = New System.Drawing.Point(10, &H32)
        Me.TextBoxContatoriTrafficoDatiTotale.Name = "TextBoxContatoriTrafficoDatiTotale"
        Me.TextBoxContatoriTrafficoDatiTotale.Size = New System.Drawing.Size(&H69, 20)
        Me.TextBoxContatoriTrafficoDatiTotale.TabIndex = 24
        Me.TextBoxContatoriTrafficoDatiTotale.Tag = "DONTLOAD"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(&H79, &H35)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(&H5E, &HD)
        Me.Label146.TabIndex = 25
        Me.Label146.Tag = "TAG205"
        Me.Label146.Text = "Traffico totale [kB]"
        '
        'TextBoxContatoriTrafficoDatiOggi
        '
        Me.TextBoxContatoriTrafficoDatiOggi.Location = New System.Drawing.Point(10, &H18)
        Me.TextBoxContatoriTrafficoDatiOggi.Name = "TextBoxContatoriTrafficoDatiOggi"
        Me.TextBoxContatoriTrafficoDatiOggi.Size = New System.Drawing.Size(&H69, 20)
        Me.TextBoxContatoriTrafficoDatiOggi.TabIndex = 22
        Me.TextBoxContatoriTrafficoDatiOggi.Tag = "DONTLOAD"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(&H79, &H1B)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(&H58, &HD)
        Me.Label145.TabIndex = 23
        Me.Label145.Tag = "TAG204"
        Me.Label145.Text = "Traffico oggi [kB]"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(&H71, &H81)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(&H63, &HD)
        Me.Label49.TabIndex = &H1C
        Me.Label49.Tag = "LBSE37"
        Me.Label49.Text = "Impulsi X Gain totali"
        '
        'TBImpulsiPerGain
        '
        Me.TBImpulsiPerGain.Location = New System.Drawing.Point(7, &H7A)
        Me.TBImpulsiPerGain.Name = "TBImpulsiPerGain"
        Me.TBImpulsiPerGain.Size = New System.Drawing.Size(100, 20)
        Me.TBImpulsiPerGain.TabIndex = 21
        Me.TBImpulsiPerGain.Tag = "DONTLOAD"
        '
        'TBMinutiTotaliWRK
        '
        Me.TBMinutiTotaliWRK.Location = New System.Drawing.Point(7, &H61)
        Me.TBMinutiTotaliWRK.Name = "TBMinutiTotaliWRK"
        Me.TBMinutiTotaliWRK.Size = New System.Drawing.Size(100, 20)
        Me.TBMinutiTotaliWRK.TabIndex = &H18
        Me.TBMinutiTotaliWRK.Tag = "DONTLOAD"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(&H71, &H68)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(&H59, &HD)
        Me.Label31.TabIndex = &H18
        Me.Label31.Tag = "LBSE18"
        Me.Label31.Text = "Minuti totali WRK"
        '
        'BMDTImpostazioniAggiornaContatori
        '
        Me.BMDTImpostazioniAggiornaContatori.Location = New System.Drawing.Point(&H297, &H81)
        Me.BMDTImpostazioniAggiornaContatori.Name = "BMDTImpostazioniAggiornaContatori"
        Me.BMDTImpostazioniAggiornaContatori.Size = New System.Drawing.Size(&H4B, 23)
        Me.BMDTImpostazioniAggiornaContatori.TabIndex = &H1A
        Me.BMDTImpostazioniAggiornaContatori.Tag = "BTSE51"
        Me.BMDTImpostazioniAggiornaContatori.Text = "Scrivi"
        Me.BMDTImpostazioniAggiornaContatori.UseVisualStyleBackColor = True
        '
        'BMDTImpostazioniContatori
        '
        Me.BMDTImpostazioniContatori.Location = New System.Drawing.Point(&H246, &H81)
        Me.BMDTImpostazioniContatori.Name = "BMDTImpostazioniContatori"
        Me.BMDTImpostazioniContatori.Size = New System.Drawing.Size(&H4B, 23)
        Me.BMDTImpostazioniContatori.TabIndex = &H19
        Me.BMDTImpostazioniContatori.Tag = "BTSE52"
        Me.BMDTImpostazioniContatori.Text = "Leggi"
        Me.BMDTImpostazioniContatori.UseVisualStyleBackColor = True
        '
        'TBMDTOre
        '
        Me.TBMDTOre.Location = New System.Drawing.Point(7, &H13)
        Me.TBMDTOre.Name = "TBMDTOre"
        Me.TBMDTOre.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTOre.TabIndex = 20
        Me.TBMDTOre.Tag = "DONTLOAD"
        '
        'LMDTOre
        '
        Me.LMDTOre.AutoSize = True
        Me.LMDTOre.Location = New System.Drawing.Point(&H71, 26)
        Me.LMDTOre.Name = "LMDTOre"
        Me.LMDTOre.Size = New System.Drawing.Size(&H53, 13)
        Me.LMDTOre.TabIndex = 8
        Me.LMDTOre.Tag = "LBSE95"
        Me.LMDTOre.Text = "Minuti Totali ON"
        '
        'TBMDTMGiri
        '
        Me.TBMDTMGiri.Location = New System.Drawing.Point(7, &H47)
        Me.TBMDTMGiri.Name = "TBMDTMGiri"
        Me.TBMDTMGiri.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTMGiri.TabIndex = &H17
        Me.TBMDTMGiri.Tag = "DONTLOAD"
        '
        'LMDTMgiri
        '
        Me.LMDTMgiri.AutoSize = True
        Me.LMDTMgiri.Location = New System.Drawing.Point(&H71, 78)
        Me.LMDTMgiri.Name = "LMDTMgiri"
        Me.LMDTMgiri.Size = New System.Drawing.Size(&H16, 13)
        Me.LMDTMgiri.TabIndex = 4
        Me.LMDTMgiri.Tag = "LBSE94"
        Me.LMDTMgiri.Text = "Km"
        '
        'TBMDTKGiri
        '
        Me.TBMDTKGiri.Location = New System.Drawing.Point(7, 45)
        Me.TBMDTKGiri.Name = "TBMDTKGiri"
        Me.TBMDTKGiri.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTKGiri.TabIndex = 22
        Me.TBMDTKGiri.Tag = "DONTLOAD"
        '
        'LMDTKgiri
        '
        Me.LMDTKgiri.AutoSize = True
        Me.LMDTKgiri.Location = New System.Drawing.Point(&H71, &H34)
        Me.LMDTKgiri.Name = "LMDTKgiri"
        Me.LMDTKgiri.Size = New System.Drawing.Size(&H1D, 13)
        Me.LMDTKgiri.TabIndex = 4
        Me.LMDTKgiri.Tag = "LBSE93"
        Me.LMDTKgiri.Text = "KGiri"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CBIngressoContagiri2)
        Me.GroupBox5.Controls.Add(Me.Label93)
        Me.GroupBox5.Controls.Add(Me.TBGainContagiri2)
        Me.GroupBox5.Controls.Add(Me.Label92)
        Me.GroupBox5.Location = New System.Drawing.Point(10, &HB5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(&H205, &H36)
        Me.GroupBox5.TabIndex = 61
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "LBSE82"
        Me.GroupBox5.Text = "Gestione Contagiri 2"
        '
        'CBIngressoContagiri2
        '
        Me.CBIngressoContagiri2.FormattingEnabled = True
        Me.CBIngressoContagiri2.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "NON ATTIVO"})
        Me.CBIngressoContagiri2.Location = New System.Drawing.Point(12, &H15)
        Me.CBIngressoContagiri2.Name = "CBIngressoContagiri2"
        Me.CBIngressoContagiri2.Size = New System.Drawing.Size(&H79, &H15)
        Me.CBIngressoContagiri2.TabIndex = 56
        Me.CBIngressoContagiri2.Tag = "COSE6"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(&H86, &H18)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(&H53, 13)
        Me.Label93.TabIndex = 59
        Me.Label93.Tag = "LBSE81"
        Me.Label93.Text = "Ingresso digitale"
        '
        'TBGainContagiri2
        '
        Me.TBGainContagiri2.Location = New System.Drawing.Point(&H108, &H15)
        Me.TBGainContagiri2.Name = "TBGainContagiri2"
        Me.TBGainContagiri2.Size = New System.Drawing.Size(120, 20)
        Me.TBGainContagiri2.TabIndex = 57
        Me.TBGainContagiri2.Tag = "DONTLOAD"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(&H182, &H19)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(&H40, 13)
        Me.Label92.TabIndex = 60
        Me.Label92.Tag = "LBSE80"
        Me.Label92.Text = "Gain Impulsi"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CBIngressoContagiri1)
        Me.GroupBox4.Controls.Add(Me.Label90)
        Me.GroupBox4.Controls.Add(Me.TBGainContagiri1)
        Me.GroupBox4.Controls.Add(Me.Label89)
        Me.GroupBox4.Location = New System.Drawing.Point(10, &H79)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(&H205, &H36)
        Me.GroupBox4.TabIndex = 61
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "LBSE79"
        Me.GroupBox4.Text = "Gestione Contagiri 1"
        '
        'CBIngressoContagiri1
        '
        Me.CBIngressoContagiri1.FormattingEnabled = True
        Me.CBIngressoContagiri1.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "NON ATTIVO"})
        Me.CBIngressoContagiri1.Location = New System.Drawing.Point(12, &H15)
        Me.CBIngressoContagiri1.Name = "CBIngressoContagiri1"
        Me.CBIngressoContagiri1.Size = New System.Drawing.Size(&H79, &H15)
        Me.CBIngressoContagiri1.TabIndex = 51
        Me.CBIngressoContagiri1.Tag = "COSE5"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(&H86, &H18)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(&H53, 13)
        Me.Label90.TabIndex = 54
        Me.Label90.Tag = "LBSE78"
        Me.Label90.Text = "Ingresso digitale"
        '
        'TBGainContagiri1
        '
        Me.TBGainContagiri1.Location = New System.Drawing.Point(&H108, &H15)
        Me.TBGainContagiri1.Name = "TBGainContagiri1"
        Me.TBGainContagiri1.Size = New System.Drawing.Size(120, 20)
        Me.TBGainContagiri1.TabIndex = 52
        Me.TBGainContagiri1.Tag = "DONTLOAD"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(&H182, &H19)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(&H40, 13)
        Me.Label89.TabIndex = 55
        Me.Label89.Tag = "LBSE76"
        Me.Label89.Text = "Gain Impulsi"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CBIngressoImpulsi)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.TBGainContaImpulsi)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Location = New System.Drawing.Point(10, &H3D)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(&H205, &H36)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "LBSE19"
        Me.GroupBox2.Text = "Gestione Conta impulsi"
        '
        'CBIngressoImpulsi
        '
        Me.CBIngressoImpulsi.FormattingEnabled = True
        Me.CBIngressoImpulsi.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "NON ATTIVO"})
        Me.CBIngressoImpulsi.Location = New System.Drawing.Point(12, &H15)
        Me.CBIngressoImpulsi.Name = "CBIngressoImpulsi"
        Me.CBIngressoImpulsi.Size = New System.Drawing.Size(&H79, &H15)
        Me.CBIngressoImpulsi.TabIndex = &H10
        Me.CBIngressoImpulsi.Tag = "COSE7"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(&H86, &H18)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(&H53, 13)
        Me.Label39.TabIndex = 48
        Me.Label39.Tag = "LBSE26"
        Me.Label39.Text = "Ingresso digitale"
        '
        'TBGainContaImpulsi
        '
        Me.TBGainContaImpulsi.Location = New System.Drawing.Point(&H108, &H15)
        Me.TBGainContaImpulsi.Name = "TBGainContaImpulsi"
        Me.TBGainContaImpulsi.Size = New System.Drawing.Size(120, 20)
        Me.TBGainContaImpulsi.TabIndex = &H11
        Me.TBGainContaImpulsi.Tag = "DONTLOAD"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(&H182, &H19)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(&H40, 13)
        Me.Label47.TabIndex = 50
        Me.Label47.Tag = "LBSE35"
        Me.Label47.Text = "Gain Impulsi"
        '
        'BAggiornaContatori
        '
        Me.BAggiornaContatori.Location = New System.Drawing.Point(&H255, &H118)
        Me.BAggiornaContatori.Name = "BAggiornaContatori"
        Me.BAggiornaContatori.Size = New System.Drawing.Size(&H4B, 23)
        Me.BAggiornaContatori.TabIndex = &H12
        Me.BAggiornaContatori.Tag = "BTSE3"
        Me.BAggiornaContatori.Text = "Leggi"
        Me.BAggiornaContatori.UseVisualStyleBackColor = True
        '
        'BSalvaContatori
        '
        Me.BSalvaContatori.Location = New System.Drawing.Point(&H2A6, &H118)
        Me.BSalvaContatori.Name = "BSalvaContatori"
        Me.BSalvaContatori.Size = New System.Drawing.Size(&H4B, 23)
        Me.BSalvaContatori.TabIndex = &H13
        Me.BSalvaContatori.Tag = "BTSE79"
        Me.BSalvaContatori.Text = "Scrivi"
        Me.BSalvaContatori.UseVisualStyleBackColor = True
        '
        'LMDTSourceOreGiri
        '
        Me.LMDTSourceOreGiri.AutoSize = True
        Me.LMDTSourceOreGiri.Location = New System.Drawing.Point(&H84, &H1D)
        Me.LMDTSourceOreGiri.Name = "LMDTSourceOreGiri"
        Me.LMDTSourceOreGiri.Size = New System.Drawing.Size(&H9B, 13)
        Me.LMDTSourceOreGiri.TabIndex = 1
        Me.LMDTSourceOreGiri.Tag = "LBSE102"
        Me.LMDTSourceOreGiri.Text = "Source Contatori Ore/Giri Totali"
        '
        'CBSelezioneOreGiri
        '
        Me.CBSelezioneOreGiri.FormattingEnabled = True
        Me.CBSelezioneOreGiri.Items.AddRange(New Object() {"Disabilitato", "Da MDC", "Da J1939", "Contagiri 1", "Contagiri 2"})
        Me.CBSelezioneOreGiri.Location = New System.Drawing.Point(10, &H16)
        Me.CBSelezioneOreGiri.Name = "CBSelezioneOreGiri"
        Me.CBSelezioneOreGiri.Size = New System.Drawing.Size(&H79, &H15)
        Me.CBSelezioneOreGiri.TabIndex = 1
        Me.CBSelezioneOreGiri.Tag = "COSE30"
        '
        'BMDTConnFTP
        '
        Me.BMDTConnFTP.Location = New System.Drawing.Point(12, 66)
        Me.BMDTConnFTP.Name = "BMDTConnFTP"
        Me.BMDTConnFTP.Size = New System.Drawing.Size(&H6B, 23)
        Me.BMDTConnFTP.TabIndex = &H18
        Me.BMDTConnFTP.Tag = "BTSE50"
        Me.BMDTConnFTP.Text = "Connessione ftp"
        Me.BMDTConnFTP.UseVisualStyleBackColor = True
        '
        'GBMDTConnFTP
        '
        Me.GBMDTConnFTP.Controls.Add(Me.LMDTFileLogFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.TBMDTFileLogFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.LMDTDirectoryFileConf)
        Me.GBMDTConnFTP.Controls.Add(Me.TBMDTDirectoryFileConfFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.LMDTPasswordFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.LMDTUsernameFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.TBMDTUsername)
        Me.GBMDTConnFTP.Controls.Add(Me.LMDTDirectoryFirmwareFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.TBMDTDirectoryFirmwareFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.LMDTPortaFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.TBMDTPortaFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.LMDTServerFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.TBMDTServerFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.BMDTLeggiFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.BMDTScriviFTP)
        Me.GBMDTConnFTP.Controls.Add(Me.TBMDTPasswordFTP)
        Me.GBMDTConnFTP.Location = New System.Drawing.Point(130, 12)
        Me.GBMDTConnFTP.Name = "GBMDTConnFTP"
        Me.GBMDTConnFTP.Size = New System.Drawing.Size(&H1B0, &HC6)
        Me.GBMDTConnFTP.TabIndex = 25
        Me.GBMDTConnFTP.TabStop = False
        Me.GBMDTConnFTP.Tag = "GRSE15"
        Me.GBMDTConnFTP.Text = "Connessione FTP"
        Me.GBMDTConnFTP.Visible = False
        '
        'LMDTFileLogFTP
        '
        Me.LMDTFileLogFTP.AutoSize = True
        Me.LMDTFileLogFTP.Location = New System.Drawing.Point(&H74, &H82)
        Me.LMDTFileLogFTP.Name = "LMDTFileLogFTP"
        Me.LMDTFileLogFTP.Size = New System.Drawing.Size(82, 13)
        Me.LMDTFileLogFTP.TabIndex = 19
        Me.LMDTFileLogFTP.Tag = "LBSE91"
        Me.LMDTFileLogFTP.Text = "Directory file log"
        '
        'TBMDTFileLogFTP
        '
        Me.TBMDTFileLogFTP.Location = New System.Drawing.Point(10, &H7B)
        Me.TBMDTFileLogFTP.Name = "TBMDTFileLogFTP"
        Me.TBMDTFileLogFTP.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTFileLogFTP.TabIndex = 5
        Me.TBMDTFileLogFTP.Tag = "DONTLOAD"
        '
        'LMDTDirectoryFileConf
        '
        Me.LMDTDirectoryFileConf.AutoSize = True
        Me.LMDTDirectoryFileConf.Location = New System.Drawing.Point(&H74, &H68)
        Me.LMDTDirectoryFileConf.Name = "LMDTDirectoryFileConf"
        Me.LMDTDirectoryFileConf.Size = New System.Drawing.Size(89, 13)
        Me.LMDTDirectoryFileConf.TabIndex = &H11
        Me.LMDTDirectoryFileConf.Tag = "LBSE89"
        Me.LMDTDirectoryFileConf.Text = "Directory file conf"
        '
        'TBMDTDirectoryFileConfFTP
        '
        Me.TBMDTDirectoryFileConfFTP.Location = New System.Drawing.Point(10, &H61)
        Me.TBMDTDirectoryFileConfFTP.Name = "TBMDTDirectoryFileConfFTP"
        Me.TBMDTDirectoryFileConfFTP.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTDirectoryFileConfFTP.TabIndex = 4
        Me.TBMDTDirectoryFileConfFTP.Tag = "DONTLOAD"
        '
        'LMDTPasswordFTP
        '
        Me.LMDTPasswordFTP.AutoSize = True
        Me.LMDTPasswordFTP.Location = New System.Drawing.Point(&H146, &H35)
        Me.LMDTPasswordFTP.Name = "LMDTPasswordFTP"
        Me.LMDTPasswordFTP.Size = New System.Drawing.Size(&H35, 13)
        Me.LMDTPasswordFTP.TabIndex = 15
        Me.LMDTPasswordFTP.Tag = "LBSE98"
        Me.LMDTPasswordFTP.Text = "Password"
        '
        'LMDTUsernameFTP
        '
        Me.LMDTUsernameFTP.AutoSize = True
        Me.LMDTUsernameFTP.Location = New System.Drawing.Point(&H146, &H1B)
        Me.LMDTUsernameFTP.Name = "LMDTUsernameFTP"
        Me.LMDTUsernameFTP.Size = New System.Drawing.Size(&H37, 13)
        Me.LMDTUsernameFTP.TabIndex = 13
        Me.LMDTUsernameFTP.Tag = "LBSE104"
        Me.LMDTUsernameFTP.Text = "Username"
        '
        'TBMDTUsername
        '
        Me.TBMDTUsername.Location = New System.Drawing.Point(220, 20)
        Me.TBMDTUsername.Name = "TBMDTUsername"
        Me.TBMDTUsername.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTUsername.TabIndex = 6
        Me.TBMDTUsername.Tag = "DONTLOAD"
        '
        'LMDTDirectoryFirmwareFTP
        '
        Me.LMDTDirectoryFirmwareFTP.AutoSize = True
        Me.LMDTDirectoryFirmwareFTP.Location = New System.Drawing.Point(&H74, &H4E)
        Me.LMDTDirectoryFirmwareFTP.Name = "LMDTDirectoryFirmwareFTP"
        Me.LMDTDirectoryFirmwareFTP.Size = New System.Drawing.Size(&H5B, 13)
        Me.LMDTDirectoryFirmwareFTP.TabIndex = 11
        Me.LMDTDirectoryFirmwareFTP.Tag = "LBSE90"
        Me.LMDTDirectoryFirmwareFTP.Text = "Directory firmware"
        '
        'TBMDTDirectoryFirmwareFTP
        '
        Me.TBMDTDirectoryFirmwareFTP.Location = New System.Drawing.Point(10, &H47)
        Me.TBMDTDirectoryFirmwareFTP.Name = "TBMDTDirectoryFirmwareFTP"
        Me.TBMDTDirectoryFirmwareFTP.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTDirectoryFirmwareFTP.TabIndex = 3
        Me.TBMDTDirectoryFirmwareFTP.Tag = "DONTLOAD"
        '
        'LMDTPortaFTP
        '
        Me.LMDTPortaFTP.AutoSize = True
        Me.LMDTPortaFTP.Location = New System.Drawing.Point(&H74, &H34)
        Me.LMDTPortaFTP.Name = "LMDTPortaFTP"
        Me.LMDTPortaFTP.Size = New System.Drawing.Size(&H20, 13)
        Me.LMDTPortaFTP.TabIndex = 9
        Me.LMDTPortaFTP.Tag = "LBSE100"
        Me.LMDTPortaFTP.Text = "Porta"
        '
        'TBMDTPortaFTP
        '
        Me.TBMDTPortaFTP.Location = New System.Drawing.Point(10, 45)
        Me.TBMDTPortaFTP.Name = "TBMDTPortaFTP"
        Me.TBMDTPortaFTP.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTPortaFTP.TabIndex = 2
        Me.TBMDTPortaFTP.Tag = "DONTLOAD"
        '
        'LMDTServerFTP
        '
        Me.LMDTServerFTP.AutoSize = True
        Me.LMDTServerFTP.Location = New System.Drawing.Point(&H74, &H1A)
        Me.LMDTServerFTP.Name = "LMDTServerFTP"
        Me.LMDTServerFTP.Size = New System.Drawing.Size(&H26, 13)
        Me.LMDTServerFTP.TabIndex = 7
        Me.LMDTServerFTP.Tag = "LBSE101"
        Me.LMDTServerFTP.Text = "Server"
        '
        'TBMDTServerFTP
        '
        Me.TBMDTServerFTP.Location = New System.Drawing.Point(10, &H13)
        Me.TBMDTServerFTP.Name = "TBMDTServerFTP"
        Me.TBMDTServerFTP.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTServerFTP.TabIndex = 1
        Me.TBMDTServerFTP.Tag = "DONTLOAD"
        '
        'BMDTLeggiFTP
        '
        Me.BMDTLeggiFTP.Location = New System.Drawing.Point(&H10A, &HA3)
        Me.BMDTLeggiFTP.Name = "BMDTLeggiFTP"
        Me.BMDTLeggiFTP.Size = New System.Drawing.Size(&H4B, 23)
        Me.BMDTLeggiFTP.TabIndex = 8
        Me.BMDTLeggiFTP.Tag = "BTSE53"
        Me.BMDTLeggiFTP.Text = "Leggi"
        Me.BMDTLeggiFTP.UseVisualStyleBackColor = True
        '
        'BMDTScriviFTP
        '
        Me.BMDTScriviFTP.Location = New System.Drawing.Point(&H15B, &HA3)
        Me.BMDTScriviFTP.Name = "BMDTScriviFTP"
        Me.BMDTScriviFTP.Size = New System.Drawing.Size(&H4B, 23)
        Me.BMDTScriviFTP.TabIndex = 9
        Me.BMDTScriviFTP.Tag = "BTSE57"
        Me.BMDTScriviFTP.Text = "Scrivi"
        Me.BMDTScriviFTP.UseVisualStyleBackColor = True
        '
        'TBMDTPasswordFTP
        '
        Me.TBMDTPasswordFTP.Location = New System.Drawing.Point(220, 46)
        Me.TBMDTPasswordFTP.Name = "TBMDTPasswordFTP"
        Me.TBMDTPasswordFTP.Size = New System.Drawing.Size(100, 20)
        Me.TBMDTPasswordFTP.TabIndex = 7
        Me.TBMDTPasswordFTP.Tag = "DONTLOAD"
        '
        'BMDTConnAPN
        '
        Me.BMDTConnAPN.Location = New System.Drawing.Point(12, 12)
        Me.BMDTConnAPN.Name = "BMDTConnAPN"
        Me.BMDTConnAPN.Size = New System.Drawing.Size(&H6B, 23)
        Me.BMDTConnAPN.TabIndex = &H1A
        Me.BMDTConnAPN.Tag = "BTSE49"
        Me.BMDTConnAPN.Text = "APN"
        Me.BMDTConnAPN.UseVisualStyleBackColor = True
        '
        'GBMDTApn
        '
        Me.GBMDTApn.Controls.Add(Me.Label180)
        Me.GBMDTApn.Controls.Add(Me.ComboBoxLTEType)
        Me.GBMDTApn.Controls.Add(Me.Label179)
        Me.GBMDTApn.Controls.Add(Me.ComboBoxNetworkType)
        Me.GBMDTApn.Controls.Add(Me.Label80)
        Me.GBMDTApn.Controls.Add(Me.TBAPNPin)
        Me.GBMDTApn.Controls.Add(Me.CheckBoxEnableUSIM)
        Me.GBMDTApn.Controls.Add(Me.CBAPNPinAutomatico)
        Me.GBMDTApn.Controls.Add(Me.CBCambioAPN)
        Me.GBMDTApn.Controls.Add(Me.Label63)
        Me.GBMDTApn.Controls.Add(Me.Label62)
        Me.GBMDTApn.Controls.Add(Me.Label61)
        Me.GBMDTApn.Controls.Add(Me.TBAPassw3)
        Me.GBMDTApn.Controls.Add(Me.TBNomeApn3)
        Me.GBMDTApn.Controls.Add(Me.TBUserID3)
        Me.GBMDTApn.Controls.Add(Me.TBAPassw2)
        Me.GBMDTApn.Controls.Add(Me.TBNomeApn2)
        Me.GBMDTApn.Controls.Add(Me.TBUserID2)
        Me.GBMDTApn.Controls.Add(Me.Label51)
        Me.GBMDTApn.Controls.Add(Me.CBAPNDefault)
        Me.GBMDTApn.Controls.Add(Me.BMDTAPNLeggi)
        Me.GBMDTApn.Controls.Add(Me.BAPNScrivi)
        Me.GBMDTApn.Controls.Add(Me.TBAPassw1)
        Me.GBMDTApn.Controls.Add(Me.TBNomeApn1)
        Me.GBMDTApn.Controls.Add(Me.LMDTPassw)
        Me.GBMDTApn.Controls.Add(Me.LMDTApn)
        Me.GBMDTApn.Controls.Add(Me.TBUserID1)
        Me.GBMDTApn.Controls.Add(Me.LMDTUserID)
        Me.GBMDTApn.Location = New System.Drawing.Point(130, 12)
        Me.GBMDTApn.Name = "GBMDTApn"
        Me.GBMDTApn.Size = New System.Drawing.Size(&H307, &H129)
        Me.GBMDTApn.TabIndex = &H1B
        Me.GBMDTApn.TabStop = False
        Me.GBMDTApn.Tag = "GRSE13"
        Me.GBMDTApn.Text = "APN"
        Me.GBMDTApn.Visible = False
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(&H232, &H39)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(&H52, 13)
        Me.Label180.TabIndex = 47
        Me.Label180.Tag = "TAG376"
        Me.Label180.Text = "LTE technology"
        '
        'ComboBoxLTEType
        '
        Me.ComboBoxLTEType.FormattingEnabled = True
        Me.ComboBoxLTEType.Items.AddRange(New Object() {"CAT-M1", "NB-IoT", "CAT-M1 fallback to NB-IoT", "NB-IoT fallback to CAT-M1"})
        Me.ComboBoxLTEType.Location = New System.Drawing.Point(&H16E, &H34)
        Me.ComboBoxLTEType.Name = "ComboBoxLTEType"
        Me.ComboBoxLTEType.Size = New System.Drawing.Size(&HC1, 21)
        Me.ComboBoxLTEType.TabIndex = 46
        Me.ComboBoxLTEType.Tag = "TAG377"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(&H232, &H1D)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(70, 13)
        Me.Label179.TabIndex = 45
        Me.Label179.Tag = "TAG378"
        Me.Label179.Text = "Network type"
        '
        'ComboBoxNetworkType
        '
        Me.ComboBoxNetworkType.FormattingEnabled = True
        Me.ComboBoxNetworkType.Items.AddRange(New Object() {"2G Only", "LTE Only", "LTE with 2G fallback"})
        Me.ComboBoxNetworkType.Location = New System.Drawing.Point(&H16E, &H18)
        Me.ComboBoxNetworkType.Name = "ComboBoxNetworkType"
        Me.ComboBoxNetworkType.Size = New System.Drawing.Size(&HC1, 21)
        Me.ComboBoxNetworkType.TabIndex = 44
        Me.ComboBoxNetworkType.Tag = "TAG375"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(&H7B, &H35)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(&H19, 13)
        Me.Label80.TabIndex = 43
        Me.Label80.Tag = "LBSE69"
        Me.Label80.Text = "PIN"
        '
        'TBAPNPin
        '
        Me.TBAPNPin.Location = New System.Drawing.Point(&H11, &H2F)
        Me.TBAPNPin.MaxLength = 4
        Me.TBAPNPin.Name = "TBAPNPin"
        Me.TBAPNPin.Size = New System.Drawing.Size(100, 20)
        Me.TBAPNPin.TabIndex = 42
        Me.TBAPNPin.Tag = "DONTLOAD"
        '
        'CheckBoxEnableUSIM
        '
        Me.CheckBoxEnableUSIM.AutoSize = True
        Me.CheckBoxEnableUSIM.Location = New System.Drawing.Point(&HCB, &H31)
        Me.CheckBoxEnableUSIM.Name = "CheckBoxEnableUSIM"
        Me.CheckBoxEnableUSIM.Size = New System.Drawing.Size(&H5D, 17)
        Me.CheckBoxEnableUSIM.TabIndex = &H29
        Me.CheckBoxEnableUSIM.Tag = "TAG325"
        Me.CheckBoxEnableUSIM.Text = "USIM Support"
        Me.CheckBoxEnableUSIM.UseVisualStyleBackColor = True
        '
        'CBAPNPinAutomatico
        '
        Me.CBAPNPinAutomatico.AutoSize = True
        Me.CBAPNPinAutomatico.Location = New System.Drawing.Point(&H11, &H1B)
        Me.CBAPNPinAutomatico.Name = "CBAPNPinAutomatico"
        Me.CBAPNPinAutomatico.Size = New System.Drawing.Size(&H9C, 17)
        Me.CBAPNPinAutomatico.TabIndex = &H29
        Me.CBAPNPinAutomatico.Tag = "CHSE0"
        Me.CBAPNPinAutomatico.Text = "Inserimento automatico PIN"
        Me.CBAPNPinAutomatico.UseVisualStyleBackColor = True
        '
        'CBCambioAPN
        '
        Me.CBCambioAPN.AutoSize = True
        Me.CBCambioAPN.Location = New System.Drawing.Point(&H11, &H50)
        Me.CBCambioAPN.Name = "CBCambioAPN"
        Me.CBCambioAPN.Size = New System.Drawing.Size(180, 17)
        Me.CBCambioAPN.TabIndex = 1
        Me.CBCambioAPN.Tag = "CHSE5"
        Me.CBCambioAPN.Text = "Cambio APN automatico abilitato"
        Me.CBCambioAPN.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(&H12, &HCD)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(&H10, 13)
        Me.Label63.TabIndex = 40
        Me.Label63.Tag = "DONTLOAD"
        Me.Label63.Text = "3)"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(&H12, &HB5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(&H10, 13)
        Me.Label62.TabIndex = 39
        Me.Label62.Tag = "DONTLOAD"
        Me.Label62.Text = "2)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(&H12, &H9B)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(&H10, 13)
        Me.Label61.TabIndex = 38
        Me.Label61.Tag = "DONTLOAD"
        Me.Label61.Text = "1)"
        '
        'TBAPassw3
        '
        Me.TBAPassw3.Location = New System.Drawing.Point(&H198, &HC8)
        Me.TBAPassw3.Name = "TBAPassw3"
        Me.TBAPassw3.Size = New System.Drawing.Size(&H97, 20)
        Me.TBAPassw3.TabIndex = 11
        Me.TBAPassw3.Tag = "DONTLOAD"
        '
        'TBNomeApn3
        '
        Me.TBNomeApn3.Location = New System.Drawing.Point(&H2D, &HC9)
        Me.TBNomeApn3.Name = "TBNomeApn3"
        Me.TBNomeApn3.Size = New System.Drawing.Size(&H97, 20)
        Me.TBNomeApn3.TabIndex = 9
        Me.TBNomeApn3.Tag = "DONTLOAD"
        '
        'TBUserID3
        '
        Me.TBUserID3.Location = New System.Drawing.Point(&HE0, &HC9)
        Me.TBUserID3.Name = "TBUserID3"
        Me.TBUserID3.Size = New System.Drawing.Size(&H97, 20)
        Me.TBUserID3.TabIndex = 10
        Me.TBUserID3.Tag = "DONTLOAD"
        '
        'TBAPassw2
        '
        Me.TBAPassw2.Location = New System.Drawing.Point(&H198, &HAE)
        Me.TBAPassw2.Name = "TBAPassw2"
        Me.TBAPassw2.Size = New System.Drawing.Size(&H97, 20)
        Me.TBAPassw2.TabIndex = 8
        Me.TBAPassw2.Tag = "DONTLOAD"
        '
        'TBNomeApn2
        '
        Me.TBNomeApn2.Location = New System.Drawing.Point(&H2D, &HAF)
        Me.TBNomeApn2.Name = "TBNomeApn2"
        Me.TBNomeApn2.Size = New System.Drawing.Size(&H97, 20)
        Me.TBNomeApn2.TabIndex = 6
        Me.TBNomeApn2.Tag = "DONTLOAD"
        '
        'TBUserID2
        '
        Me.TBUserID2.Location = New System.Drawing.Point(&HE0, &HAF)
        Me.TBUserID2.Name = "TBUserID2"
        Me.TBUserID2.Size = New System.Drawing.Size(&H97, 20)
        Me.TBUserID2.TabIndex = 7
        Me.TBUserID2.Tag = "DONTLOAD"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(&H95, &H6D)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(&H42, 13)
        Me.Label51.TabIndex = 23
        Me.Label51.Tag = "LBSE40"
        Me.Label51.Text = "APN Default"
        '
        'CBAPNDefault
        '
        Me.CBAPNDefault.FormattingEnabled = True
        Me.CBAPNDefault.Items.AddRange(New Object() {"APN 1", "APN 2", "APN 3"})
        Me.CBAPNDefault.Location = New System.Drawing.Point(&H10, &H66)
        Me.CBAPNDefault.Name = "CBAPNDefault"
        Me.CBAPNDefault.Size = New System.Drawing.Size(&H79, &H15)
        Me.CBAPNDefault.TabIndex = 2
        Me.CBAPNDefault.Tag = "COSE2"
        '
        'BMDTAPNLeggi
        '
        Me.BMDTAPNLeggi.Location = New System.Drawing.Point(&H266, &HED)
        Me.BMDTAPNLeggi.Name = "BMDTAPNLeggi"
        Me.BMDTAPNLeggi.Size = New System.Drawing.Size(&H4B, 23)
        Me.BMDTAPNLeggi.TabIndex = 12
        Me.BMDTAPNLeggi.Tag = "BTSE47"
        Me.BMDTAPNLeggi.Text = "Leggi"
        Me.BMDTAPNLeggi.UseVisualStyleBackColor = True
        '
        'BAPNScrivi
        '
        Me.BAPNScrivi.Location = New System.Drawing.Point(&H2B7, &HED)
        Me.BAPNScrivi.Name = "BAPNScrivi"
        Me.BAPNScrivi.Size = New System.Drawing.Size(&H4B, 23)
        Me.BAPNScrivi.TabIndex = &HD
        Me.BAPNScrivi.Tag = "BTSE4"
        Me.BAPNScrivi.Text = "Scrivi"
        Me.BAPNScrivi.UseVisualStyleBackColor = True
        '
        'GBPB
        '
        Me.GBPB.Controls.Add(Me.BStopPG)
        Me.GBPB.Controls.Add(Me.PB)
        Me.GBPB.Location = New System.Drawing.Point(130, &H66)
        Me.GBPB.Name = "GBPB"
        Me.GBPB.Size = New System.Drawing.Size(&H227, 130)
        Me.GBPB.TabIndex = 28
        Me.GBPB.TabStop = False
        Me.GBPB.Tag = "DONTLOAD"
        Me.GBPB.Visible = False
        '
        'BStopPG
        '
        Me.BStopPG.Location = New System.Drawing.Point(&H1D2, &H5A)
        Me.BStopPG.Name = "BStopPG"
        Me.BStopPG.Size = New System.Drawing.Size(&H4B, 23)
        Me.BStopPG.TabIndex = 12
        Me.BStopPG.Tag = "BTSE99"
        Me.BStopPG.Text = "Stop"
        Me.BStopPG.UseVisualStyleBackColor = True
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(&H10, &H28)
        Me.PB.Maximum = 50
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(&H20D, &H1F)
        Me.PB.Step = 1
        Me.PB.TabIndex = 1
        Me.PB.Tag = "DONTLOAD"
        '
        'BAccelerometro
        '
        Me.BAccelerometro.Location = New System.Drawing.Point(12, &H93)
        Me.BAccelerometro.Name = "BAccelerometro"
        Me.BAccelerometro.Size = New System.Drawing.Size(&H6B, 23)
        Me.BAccelerometro.TabIndex = &H1D
        Me.BAccelerometro.Tag = "BTSE0"
        Me.BAccelerometro.Text = "Accelerometro"
        Me.BAccelerometro.UseVisualStyleBackColor = True
        '
        'GBAccelerometro
        '
        Me.GBAccelerometro.Controls.Add(Me.BresetAssi)
        Me.GBAccelerometro.Controls.Add(Me.Label59)
        Me.GBAccelerometro.Controls.Add(Me.TBRMDelay)
        Me.GBAccelerometro.Controls.Add(Me.Label60)
        Me.GBAccelerometro.Controls.Add(Me.TBRMSensibilita)
        Me.GBAccelerometro.Controls.Add(Me.Label64)
        Me.GBAccelerometro.Controls.Add(Me.BLeggiAccelerometro)
        Me.GBAccelerometro.Controls.Add(Me.BScriviAccelerometro)
        Me.GBAccelerometro.Controls.Add(Me.LDirezioneAnteriore)
        Me.GBAccelerometro.Controls.Add(Me.LDirezioneGravita)
        Me.GBAccelerometro.Controls.Add(Me.CBDirezioneA)
        Me.GBAccelerometro.Controls.Add(Me.CBDirezioneG)
        Me.GBAccelerometro.Controls.Add(Me.BZAccelerometro)
        Me.GBAccelerometro.Controls.Add(Me.BOffseZ)
        Me.GBAccelerometro.Controls.Add(Me.MOffsetY)
        Me.GBAccelerometro.Controls.Add(Me.BOffsetX)
        Me.GBAccelerometro.Location = New System.Drawing.Point(130, 12)
        Me.GBAccelerometro.Name = "GBAccelerometro"
        Me.GBAccelerometro.Size = New System.Drawing.Size(470, 328)
        Me.GBAccelerometro.TabIndex = 30
        Me.GBAccelerometro.TabStop = False
        Me.GBAccelerometro.Tag = "GRSE0"
        Me.GBAccelerometro.Text = "Accelerometro"
        Me.GBAccelerometro.Visible = False
        '
        'BresetAssi
        '
        Me.BresetAssi.Location = New System.Drawing.Point(354, 23)
        Me.BresetAssi.Name = "BresetAssi"
        Me.BresetAssi.Size = New System.Drawing.Size(100, 23)
        Me.BresetAssi.TabIndex = 20
        Me.BresetAssi.Tag = "BTSE77"
        Me.BresetAssi.Text = "Reset assi"
        Me.BresetAssi.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(115, 220)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(172, 13)
        Me.Label59.TabIndex = 19
        Me.Label59.Tag = "LBSE48"
        Me.Label59.Text = "Ritardo disattivazione (1,0s - 10,0s)"
        '
        'TBRMDelay
        '
        Me.TBRMDelay.Location = New System.Drawing.Point(10, 212)
        Me.TBRMDelay.Name = "TBRMDelay"
        Me.TBRMDelay.Size = New System.Drawing.Size(100, 20)
        Me.TBRMDelay.TabIndex = 18
        Me.TBRMDelay.Tag = "DONTLOAD"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(115, 194)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(114, 13)
        Me.Label60.TabIndex = 17
        Me.Label60.Tag = "LBSE50"
        Me.Label60.Text = "Sensibilità (0,1g - 1,0g)"
        '
        'TBRMSensibilita
        '
        Me.TBRMSensibilita.Location = New System.Drawing.Point(10, 187)
        Me.TBRMSensibilita.Name = "TBRMSensibilita"
        Me.TBRMSensibilita.Size = New System.Drawing.Size(100, 20)
        Me.TBRMSensibilita.TabIndex = 16
        Me.TBRMSensibilita.Tag = "DONTLOAD"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(8, 169)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(176, 13)
        Me.Label64.TabIndex = 15
        Me.Label64.Tag = "LBSE51"
        Me.Label64.Text = "Impostazioni rilevatore di movimento"
        '
        'BLeggiAccelerometro
        '
        Me.BLeggiAccelerometro.Location = New System.Drawing.Point(308, 283)
        Me.BLeggiAccelerometro.Name = "BLeggiAccelerometro"
        Me.BLeggiAccelerometro.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiAccelerometro.TabIndex = 7
        Me.BLeggiAccelerometro.Tag = "BTSE28"
        Me.BLeggiAccelerometro.Text = "Leggi"
        Me.BLeggiAccelerometro.UseVisualStyleBackColor = True
        '
        'BScriviAccelerometro
        '
        Me.BScriviAccelerometro.Location = New System.Drawing.Point(389, 283)
        Me.BScriviAccelerometro.Name = "BScriviAccelerometro"
        Me.BScriviAccelerometro.Size = New System.Drawing.Size(75, 23)
        Me.BScriviAccelerometro.TabIndex = 8
        Me.BScriviAccelerometro.Tag = "BTSE81"
        Me.BScriviAccelerometro.Text = "Scrivi"
        Me.BScriviAccelerometro.UseVisualStyleBackColor = True
        '
        'LDirezioneAnteriore
        '
        Me.LDirezioneAnteriore.AutoSize = True
        Me.LDirezioneAnteriore.Location = New System.Drawing.Point(139, 105)
        Me.LDirezioneAnteriore.Name = "LDirezioneAnteriore"
        Me.LDirezioneAnteriore.Size = New System.Drawing.Size(95, 13)
        Me.LDirezioneAnteriore.TabIndex = 7
        Me.LDirezioneAnteriore.Tag = "LBSE84"
        Me.LDirezioneAnteriore.Text = "Direzione anteriore"
        '
        'LDirezioneGravita
        '
        Me.LDirezioneGravita.AutoSize = True
        Me.LDirezioneGravita.Location = New System.Drawing.Point(139, 75)
        Me.LDirezioneGravita.Name = "LDirezioneGravita"
        Me.LDirezioneGravita.Size = New System.Drawing.Size(86, 13)
        Me.LDirezioneGravita.TabIndex = 6
        Me.LDirezioneGravita.Tag = "LBSE85"
        Me.LDirezioneGravita.Text = "Direzione gravità"
        '
        'CBDirezioneA
        '
        Me.CBDirezioneA.FormattingEnabled = True
        Me.CBDirezioneA.Location = New System.Drawing.Point(11, 97)
        Me.CBDirezioneA.Name = "CBDirezioneA"
        Me.CBDirezioneA.Size = New System.Drawing.Size(121, 21)
        Me.CBDirezioneA.TabIndex = 6
        Me.CBDirezioneA.Tag = "DONTLOAD"
        '
        'CBDirezioneG
        '
        Me.CBDirezioneG.FormattingEnabled = True
        Me.CBDirezioneG.Items.AddRange(New Object() {"Z+", "Z-", "Y+", "Y-", "X+", "X-"})
        Me.CBDirezioneG.Location = New System.Drawing.Point(10, 67)
        Me.CBDirezioneG.Name = "CBDirezioneG"
        Me.CBDirezioneG.Size = New System.Drawing.Size(121, 21)
        Me.CBDirezioneG.TabIndex = 5
        Me.CBDirezioneG.Tag = "COSE4"
        '
        'BZAccelerometro
        '
        Me.BZAccelerometro.Location = New System.Drawing.Point(251, 23)
        Me.BZAccelerometro.Name = "BZAccelerometro"
        Me.BZAccelerometro.Size = New System.Drawing.Size(100, 23)
        Me.BZAccelerometro.TabIndex = 4
        Me.BZAccelerometro.Tag = "BTSE101"
        Me.BZAccelerometro.Text = "0 Accelerometro"
        Me.BZAccelerometro.UseVisualStyleBackColor = True
        '
        'BOffseZ
        '
        Me.BOffseZ.Location = New System.Drawing.Point(171, 23)
        Me.BOffseZ.Name = "BOffseZ"
        Me.BOffseZ.Size = New System.Drawing.Size(75, 23)
        Me.BOffseZ.TabIndex = 3
        Me.BOffseZ.Tag = "BTSE66"
        Me.BOffseZ.Text = "Offset Z"
        Me.BOffseZ.UseVisualStyleBackColor = True
        '
        'MOffsetY
        '
        Me.MOffsetY.Location = New System.Drawing.Point(90, 23)
        Me.MOffsetY.Name = "MOffsetY"
        Me.MOffsetY.Size = New System.Drawing.Size(75, 23)
        Me.MOffsetY.TabIndex = 2
        Me.MOffsetY.Tag = "BTSE102"
        Me.MOffsetY.Text = "Offset Y"
        Me.MOffsetY.UseVisualStyleBackColor = True
        '
        'BOffsetX
        '
        Me.BOffsetX.Location = New System.Drawing.Point(9, 23)
        Me.BOffsetX.Name = "BOffsetX"
        Me.BOffsetX.Size = New System.Drawing.Size(75, 23)
        Me.BOffsetX.TabIndex = 1
        Me.BOffsetX.Tag = "BTSE65"
        Me.BOffsetX.Text = "Offset X"
        Me.BOffsetX.UseVisualStyleBackColor = True
        '
        'BProfili
        '
        Me.BProfili.Location = New System.Drawing.Point(12, &H108)
        Me.BProfili.Name = "BProfili"
        Me.BProfili.Size = New System.Drawing.Size(&H6B, 23)
        Me.BProfili.TabIndex = 31
        Me.BProfili.Tag = "BTSE67"
        Me.BProfili.Text = "Profili"
        Me.BProfili.UseVisualStyleBackColor = True
        '
        'GBProfili
        '
        Me.GBProfili.Controls.Add(Me.BProfilo4)
        Me.GBProfili.Controls.Add(Me.BProfilo3)
        Me.GBProfili.Controls.Add(Me.BProfilo2)
        Me.GBProfili.Controls.Add(Me.BProfilo1)
        Me.GBProfili.Controls.Add(Me.GBProfilo)
        Me.GBProfili.Location = New System.Drawing.Point(130, 12)
        Me.GBProfili.Name = "GBProfili"
        Me.GBProfili.Size = New System.Drawing.Size(&H308, &H28C)
        Me.GBProfili.TabIndex = 32
        Me.GBProfili.TabStop = False
        Me.GBProfili.Tag = "GRSE29"
        Me.GBProfili.Text = "Gestione Profili"
        Me.GBProfili.Visible = False
        '
        'BProfilo4
        '
        Me.BProfilo4.Location = New System.Drawing.Point(&H203, &HF)
        Me.BProfilo4.Name = "BProfilo4"
        Me.BProfilo4.Size = New System.Drawing.Size(&H7D, 23)
        Me.BProfilo4.TabIndex = 4
        Me.BProfilo4.Tag = "BTSE72"
        Me.BProfilo4.Text = "Profilo 3"
        Me.BProfilo4.UseVisualStyleBackColor = True
        '
        'BProfilo3
        '
        Me.BProfilo3.Location = New System.Drawing.Point(&H175, &HF)
        Me.BProfilo3.Name = "BProfilo3"
        Me.BProfilo3.Size = New System.Drawing.Size(&H7D, 23)
        Me.BProfilo3.TabIndex = 3
        Me.BProfilo3.Tag = "BTSE71"
        Me.BProfilo3.Text = "Profilo 2"
        Me.BProfilo3.UseVisualStyleBackColor = True
        '
        'BProfilo2
        '
        Me.BProfilo2.Location = New System.Drawing.Point(&HEA, &HF)
        Me.BProfilo2.Name = "BProfilo2"
        Me.BProfilo2.Size = New System.Drawing.Size(&H7D, 23)
        Me.BProfilo2.TabIndex = 2
        Me.BProfilo2.Tag = "BTSE70"
        Me.BProfilo2.Text = "Profilo 1"
        Me.BProfilo2.UseVisualStyleBackColor = True
        '
        'BProfilo1
        '
        Me.BProfilo1.Location = New System.Drawing.Point(100, &HF)
        Me.BProfilo1.Name = "BProfilo1"
        Me.BProfilo1.Size = New System.Drawing.Size(&H7D, 23)
        Me.BProfilo1.TabIndex = 1
        Me.BProfilo1.Tag = "BTSE69"
        Me.BProfilo1.Text = "Profilo 0"
        Me.BProfilo1.UseVisualStyleBackColor = True
        '
        'GBProfilo
        '
        Me.GBProfilo.Controls.Add(Me.CBPrivacy)
        Me.GBProfilo.Controls.Add(Me.GBP8)
        Me.GBProfilo.Controls.Add(Me.GBP3)
        Me.GBProfilo.Controls.Add(Me.GBP5)
        Me.GBProfilo.Controls.Add(Me.GBP9)
        Me.GBProfilo.Controls.Add(Me.GBP2)
        Me.GBProfilo.Controls.Add(Me.BProfiliScrivi)
        Me.GBProfilo.Controls.Add(Me.LDescrizioneProfilo)
        Me.GBProfilo.Controls.Add(Me.GBP1)
        Me.GBProfilo.Controls.Add(Me.GBP6)
        Me.GBProfilo.Controls.Add(Me.GBP7)
        Me.GBProfilo.Controls.Add(Me.GBP4)
        Me.GBProfilo.Location = New System.Drawing.Point(10, &H4A)
        Me.GBProfilo.Name = "GBProfilo"
        Me.GBProfilo.Size = New System.Drawing.Size(&H2F8, &H22F)
        Me.GBProfilo.TabIndex = 10
        Me.GBProfilo.TabStop = False
        Me.GBProfilo.Tag = "GRSE30"
        Me.GBProfilo.Text = "Profilo"
        '
        'CBPrivacy
        '
        Me.CBPrivacy.AutoSize = True
        Me.CBPrivacy.Location = New System.Drawing.Point(&H2AD, &H13)
        Me.CBPrivacy.Name = "CBPrivacy"
        Me.CBPrivacy.Size = New System.Drawing.Size(&H3D, 17)
        Me.CBPrivacy.TabIndex = 57
        Me.CBPrivacy.Tag = "CHSE24"
        Me.CBPrivacy.Text = "Privacy"
        Me.CBPrivacy.UseVisualStyleBackColor = True
        '
        'GBP8
        '
        Me.GBP8.Controls.Add(Me.CBPPostFNI)
        Me.GBP8.Controls.Add(Me.BScriviPFNI)
        Me.GBP8.Controls.Add(Me.BLeggiPFNI)
        Me.GBP8.Controls.Add(Me.CBLPFileNonInviati)
        Me.GBP8.Controls.Add(Me.LabelPeriodo8)
        Me.GBP8.Controls.Add(Me.TBPFNIPeriodo)
        Me.GBP8.Controls.Add(Me.CBPConfFNI)
        Me.GBP8.Location = New System.Drawing.Point(&H1C5, &H104)
        Me.GBP8.Name = "GBP8"
        Me.GBP8.Size = New System.Drawing.Size(150, &HFD)
        Me.GBP8.TabIndex = &H31
        Me.GBP8.TabStop = False
        Me.GBP8.Tag = "GRSE25"
        Me.GBP8.Text = "File non inviati"
        '
        'CBPPostFNI
        '
        Me.CBPPostFNI.FormattingEnabled = True
        Me.CBPPostFNI.Items.AddRange(New Object() {"FTP", "POST"})
        Me.CBPPostFNI.Location = New System.Drawing.Point(10, 44)
        Me.CBPPostFNI.Name = "CBPPostFNI"
        Me.CBPPostFNI.Size = New System.Drawing.Size(130, 21)
        Me.CBPPostFNI.TabIndex = &H31
        Me.CBPPostFNI.Tag = "COSE23"
        '
        'BScriviPFNI
        '
        Me.BScriviPFNI.Location = New System.Drawing.Point(&H51, &HE0)
        Me.BScriviPFNI.Name = "BScriviPFNI"
        Me.BScriviPFNI.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPFNI.TabIndex = 48
        Me.BScriviPFNI.Tag = "BTSE90"
        Me.BScriviPFNI.Text = "Scrivi"
        Me.BScriviPFNI.UseVisualStyleBackColor = True
        Me.BScriviPFNI.Visible = False
        '
        'BLeggiPFNI
        '
        Me.BLeggiPFNI.Location = New System.Drawing.Point(9, &HE0)
        Me.BLeggiPFNI.Name = "BLeggiPFNI"
        Me.BLeggiPFNI.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPFNI.TabIndex = &H2F
        Me.BLeggiPFNI.Tag = "BTSE37"
        Me.BLeggiPFNI.Text = "Leggi"
        Me.BLeggiPFNI.UseVisualStyleBackColor = True
        Me.BLeggiPFNI.Visible = False
        '
        'CBLPFileNonInviati
        '
        Me.CBLPFileNonInviati.FormattingEnabled = True
        Me.CBLPFileNonInviati.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CBLPFileNonInviati.Location = New System.Drawing.Point(10, &H7D)
        Me.CBLPFileNonInviati.Name = "CBLPFileNonInviati"
        Me.CBLPFileNonInviati.Size = New System.Drawing.Size(130, &H4F)
        Me.CBLPFileNonInviati.TabIndex = 46
        Me.CBLPFileNonInviati.Tag = "DONTLOAD"
        '
        'LabelPeriodo8
        '
        Me.LabelPeriodo8.AutoSize = True
        Me.LabelPeriodo8.Location = New System.Drawing.Point(&H3F, &H4C)
        Me.LabelPeriodo8.Name = "LabelPeriodo8"
        Me.LabelPeriodo8.Size = New System.Drawing.Size(&H44, 13)
        Me.LabelPeriodo8.TabIndex = 42
        Me.LabelPeriodo8.Tag = "LBSE12"
        Me.LabelPeriodo8.Text = "Periodo (min)"
        '
        'TBPFNIPeriodo
        '
        Me.TBPFNIPeriodo.Location = New System.Drawing.Point(10, 72)
        Me.TBPFNIPeriodo.Name = "TBPFNIPeriodo"
        Me.TBPFNIPeriodo.Size = New System.Drawing.Size(&H2F, 20)
        Me.TBPFNIPeriodo.TabIndex = &H2D
        Me.TBPFNIPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfFNI
        '
        Me.CBPConfFNI.FormattingEnabled = True
        Me.CBPConfFNI.Items.AddRange(New Object() {"Non attivo", "Non attivo", "Timer", "Timer sincronizzato a Time 1", "Time multipli"})
        Me.CBPConfFNI.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfFNI.Name = "CBPConfFNI"
        Me.CBPConfFNI.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfFNI.TabIndex = &H2C
        Me.CBPConfFNI.Tag = "COSE16"
        '
        'GBP3
        '
        Me.GBP3.Controls.Add(Me.BScriviPAL)
        Me.GBP3.Controls.Add(Me.BLeggiPAL)
        Me.GBP3.Controls.Add(Me.CBPConfAcquisizioneVMVI)
        Me.GBP3.Controls.Add(Me.CLBPAcquisizioneLog)
        Me.GBP3.Controls.Add(Me.LabelPeriodo3)
        Me.GBP3.Controls.Add(Me.TBPALPeriodo)
        Me.GBP3.Controls.Add(Me.CBPConfAcquisizione)
        Me.GBP3.Location = New System.Drawing.Point(&H132, &H21)
        Me.GBP3.Name = "GBP3"
        Me.GBP3.Size = New System.Drawing.Size(150, &HDD)
        Me.GBP3.TabIndex = 50
        Me.GBP3.TabStop = False
        Me.GBP3.Tag = "GRSE20"
        Me.GBP3.Text = "Acquisizione Log"
        '
        'BScriviPAL
        '
        Me.BScriviPAL.Location = New System.Drawing.Point(80, &HC0)
        Me.BScriviPAL.Name = "BScriviPAL"
        Me.BScriviPAL.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPAL.TabIndex = 21
        Me.BScriviPAL.Tag = "BTSE87"
        Me.BScriviPAL.Text = "Scrivi"
        Me.BScriviPAL.UseVisualStyleBackColor = True
        Me.BScriviPAL.Visible = False
        '
        'BLeggiPAL
        '
        Me.BLeggiPAL.Location = New System.Drawing.Point(10, &HC0)
        Me.BLeggiPAL.Name = "BLeggiPAL"
        Me.BLeggiPAL.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPAL.TabIndex = 20
        Me.BLeggiPAL.Tag = "BTSE35"
        Me.BLeggiPAL.Text = "Leggi"
        Me.BLeggiPAL.UseVisualStyleBackColor = True
        Me.BLeggiPAL.Visible = False
        '
        'CBPConfAcquisizioneVMVI
        '
        Me.CBPConfAcquisizioneVMVI.FormattingEnabled = True
        Me.CBPConfAcquisizioneVMVI.Items.AddRange(New Object() {"Valori istantanei", "Valori medi"})
        Me.CBPConfAcquisizioneVMVI.Location = New System.Drawing.Point(10, 44)
        Me.CBPConfAcquisizioneVMVI.Name = "CBPConfAcquisizioneVMVI"
        Me.CBPConfAcquisizioneVMVI.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfAcquisizioneVMVI.TabIndex = 17
        Me.CBPConfAcquisizioneVMVI.Tag = "COSE12"
        '
        'CLBPAcquisizioneLog
        '
        Me.CLBPAcquisizioneLog.FormattingEnabled = True
        Me.CLBPAcquisizioneLog.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CLBPAcquisizioneLog.Location = New System.Drawing.Point(10, 96)
        Me.CLBPAcquisizioneLog.Name = "CLBPAcquisizioneLog"
        Me.CLBPAcquisizioneLog.Size = New System.Drawing.Size(130, &H4F)
        Me.CLBPAcquisizioneLog.TabIndex = 19
        Me.CLBPAcquisizioneLog.Tag = "DONTLOAD"
        '
        'LabelPeriodo3
        '
        Me.LabelPeriodo3.AutoSize = True
        Me.LabelPeriodo3.Location = New System.Drawing.Point(67, 71)
        Me.LabelPeriodo3.Name = "LabelPeriodo3"
        Me.LabelPeriodo3.Size = New System.Drawing.Size(&H44, 13)
        Me.LabelPeriodo3.TabIndex = 35
        Me.LabelPeriodo3.Tag = "LBSE16"
        Me.LabelPeriodo3.Text = "Periodo (min)"
        '
        'TBPALPeriodo
        '
        Me.TBPALPeriodo.Location = New System.Drawing.Point(10, 68)
        Me.TBPALPeriodo.Name = "TBPALPeriodo"
        Me.TBPALPeriodo.Size = New System.Drawing.Size(&H33, 20)
        Me.TBPALPeriodo.TabIndex = 18
        Me.TBPALPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfAcquisizione
        '
        Me.CBPConfAcquisizione.FormattingEnabled = True
        Me.CBPConfAcquisizione.Items.AddRange(New Object() {"Non attivo", "Timer", "Timer sincronizzato a time 1", "Time multipli"})
        Me.CBPConfAcquisizione.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfAcquisizione.Name = "CBPConfAcquisizione"
        Me.CBPConfAcquisizione.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfAcquisizione.TabIndex = 16
        Me.CBPConfAcquisizione.Tag = "COSE11"
        '
        'GBP5
        '
        Me.GBP5.Controls.Add(Me.CBPPostInvioEventi)
        Me.GBP5.Controls.Add(Me.BScriviPIE)
        Me.GBP5.Controls.Add(Me.CBLPInvioEventi)
        Me.GBP5.Controls.Add(Me.BLeggiPIE)
        Me.GBP5.Controls.Add(Me.LabelPeriodo5)
        Me.GBP5.Controls.Add(Me.TBPIEPeriodo)
        Me.GBP5.Controls.Add(Me.CBPConfInvioEventi)
        Me.GBP5.Location = New System.Drawing.Point(6, &H104)
        Me.GBP5.Name = "GBP5"
        Me.GBP5.Size = New System.Drawing.Size(150, &HFD)
        Me.GBP5.TabIndex = &H31
        Me.GBP5.TabStop = False
        Me.GBP5.Tag = "GRSE22"
        Me.GBP5.Text = "Invio Eventi"
        '
        'CBPPostInvioEventi
        '
        Me.CBPPostInvioEventi.FormattingEnabled = True
        Me.CBPPostInvioEventi.Items.AddRange(New Object() {"FTP", "POST"})
        Me.CBPPostInvioEventi.Location = New System.Drawing.Point(10, 44)
        Me.CBPPostInvioEventi.Name = "CBPPostInvioEventi"
        Me.CBPPostInvioEventi.Size = New System.Drawing.Size(130, 21)
        Me.CBPPostInvioEventi.TabIndex = &H1D
        Me.CBPPostInvioEventi.Tag = "COSE25"
        '
        'BScriviPIE
        '
        Me.BScriviPIE.Location = New System.Drawing.Point(&H51, &HE0)
        Me.BScriviPIE.Name = "BScriviPIE"
        Me.BScriviPIE.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPIE.TabIndex = &H21
        Me.BScriviPIE.Tag = "BTSE93"
        Me.BScriviPIE.Text = "Scrivi"
        Me.BScriviPIE.UseVisualStyleBackColor = True
        Me.BScriviPIE.Visible = False
        '
        'CBLPInvioEventi
        '
        Me.CBLPInvioEventi.FormattingEnabled = True
        Me.CBLPInvioEventi.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CBLPInvioEventi.Location = New System.Drawing.Point(10, &H7D)
        Me.CBLPInvioEventi.Name = "CBLPInvioEventi"
        Me.CBLPInvioEventi.Size = New System.Drawing.Size(130, &H4F)
        Me.CBLPInvioEventi.TabIndex = &H1F
        Me.CBLPInvioEventi.Tag = "DONTLOAD"
        '
        'BLeggiPIE
        '
        Me.BLeggiPIE.Location = New System.Drawing.Point(9, &HE0)
        Me.BLeggiPIE.Name = "BLeggiPIE"
        Me.BLeggiPIE.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPIE.TabIndex = &H23
        Me.BLeggiPIE.Tag = "BTSE40"
        Me.BLeggiPIE.Text = "Leggi"
        Me.BLeggiPIE.UseVisualStyleBackColor = True
        Me.BLeggiPIE.Visible = False
        '
        'LabelPeriodo5
        '
        Me.LabelPeriodo5.AutoSize = True
        Me.LabelPeriodo5.Location = New System.Drawing.Point(&H3F, &H4C)
        Me.LabelPeriodo5.Name = "LabelPeriodo5"
        Me.LabelPeriodo5.Size = New System.Drawing.Size(&H44, 13)
        Me.LabelPeriodo5.TabIndex = 43
        Me.LabelPeriodo5.Tag = "LBSE2"
        Me.LabelPeriodo5.Text = "Periodo (min)"
        '
        'TBPIEPeriodo
        '
        Me.TBPIEPeriodo.Location = New System.Drawing.Point(10, 72)
        Me.TBPIEPeriodo.Name = "TBPIEPeriodo"
        Me.TBPIEPeriodo.Size = New System.Drawing.Size(&H33, 20)
        Me.TBPIEPeriodo.TabIndex = &H1E
        Me.TBPIEPeriodo.Tag = "DONTLOAD"
        '
        'CBPConfInvioEventi
        '
        Me.CBPConfInvioEventi.FormattingEnabled = True
        Me.CBPConfInvioEventi.Items.AddRange(New Object() {"Non attivo", "Appena si verifica", "Timer", "Timer sincronizzato a Time 1", "Time multipli"})
        Me.CBPConfInvioEventi.Location = New System.Drawing.Point(10, 21)
        Me.CBPConfInvioEventi.Name = "CBPConfInvioEventi"
        Me.CBPConfInvioEventi.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfInvioEventi.TabIndex = 28
        Me.CBPConfInvioEventi.Tag = "COSE21"
        '
        'GBP9
        '
        Me.GBP9.Controls.Add(Me.BScriviPGPS)
        Me.GBP9.Controls.Add(Me.BLeggiPGPS)
        Me.GBP9.Controls.Add(Me.CBPConfFixTime)
        Me.GBP9.Controls.Add(Me.CBLPGPS)
        Me.GBP9.Controls.Add(Me.TBPRicerca)
        Me.GBP9.Controls.Add(Me.LabelTempoDiRicerca)
        Me.GBP9.Controls.Add(Me.LabelPeriodo9)
        Me.GBP9.Controls.Add(Me.TBPRicarica)
        Me.GBP9.Controls.Add(Me.CBPConfGPS)
        Me.GBP9.Location = New System.Drawing.Point(&H25B, &H104)
        Me.GBP9.Name = "GBP9"
        Me.GBP9.Size = New System.Drawing.Size(150, &HFD)
        Me.GBP9.TabIndex = 48
        Me.GBP9.TabStop = False
        Me.GBP9.Tag = "GRSE26"
        Me.GBP9.Text = "GPS"
        '
        'BScriviPGPS
        '
        Me.BScriviPGPS.Location = New System.Drawing.Point(&H51, &HE0)
        Me.BScriviPGPS.Name = "BScriviPGPS"
        Me.BScriviPGPS.Size = New System.Drawing.Size(60, 23)
        Me.BScriviPGPS.TabIndex = 55
        Me.BScriviPGPS.Tag = "BTSE91"
        Me.BScriviPGPS.Text = "Scrivi"
        Me.BScriviPGPS.UseVisualStyleBackColor = True
        Me.BScriviPGPS.Visible = False
        '
        'BLeggiPGPS
        '
        Me.BLeggiPGPS.Location = New System.Drawing.Point(9, &HE0)
        Me.BLeggiPGPS.Name = "BLeggiPGPS"
        Me.BLeggiPGPS.Size = New System.Drawing.Size(60, 23)
        Me.BLeggiPGPS.TabIndex = 54
        Me.BLeggiPGPS.Tag = "BTSE38"
        Me.BLeggiPGPS.Text = "Leggi"
        Me.BLeggiPGPS.UseVisualStyleBackColor = True
        Me.BLeggiPGPS.Visible = False
        '
        'CBPConfFixTime
        '
        Me.CBPConfFixTime.FormattingEnabled = True
        Me.CBPConfFixTime.Items.AddRange(New Object() {"OFF dopo tempo di ricerca", "OFF dopo fix"})
        Me.CBPConfFixTime.Location = New System.Drawing.Point(10, 44)
        Me.CBPConfFixTime.Name = "CBPConfFixTime"
        Me.CBPConfFixTime.Size = New System.Drawing.Size(130, 21)
        Me.CBPConfFixTime.TabIndex = 50
        Me.CBPConfFixTime.Tag = "COSE15"
        '
        'CBLPGPS
        '
        Me.CBLPGPS.FormattingEnabled = True
        Me.CBLPGPS.Items.AddRange(New Object() {"00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00", "00:00"})
        Me.CBLPGPS.Location = New System.Drawing.Point(10, &H7D)
        Me.CBLPGPS.Name = "CBLPGPS"
        Me.CBLPGPS.Size = New System.Drawing.Size(130, &H4F)
        Me.CBLPGPS.TabIndex = 53
        Me.CBLPGPS.Tag = "DONTLOAD"
        '
        'TBPRicerca
        '
        Me.TBPRicerca.Location = New System.Drawing.Point(10, &H62)
        Me.TBPRicerca.Name = "TBPRicerca"
        Me.TBPRicerca.Size = New System.Drawing.Size(&H33, 20)
        Me.TBPRicerca.TabIndex = 52
        Me.TBPRicerca.Tag = "DONTLOAD"
        '
        'LabelTempoDiRicerca
        '
        Me.LabelTempoDiRicerca.AutoSize = True
        Me.LabelTempoDiRicerca.Location = New System.Drawing.Point(&H3E, &H65)
        Me.LabelTempoDiRicerca.Name = "LabelTempoDiRicerca"
        Me.LabelTempoDiRicerca.Size = New System.Drawing.Size(&H56, 13)
        Me.LabelTempoDiRicerca.TabIndex = &H1F
    End Sub

End Class
