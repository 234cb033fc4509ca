Partial Class Setting
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()

        '
        'CBRele5NA
        '
        Me.CBRele5NA.AutoSize = True
        Me.CBRele5NA.Location = New System.Drawing.Point(9, 173)
        Me.CBRele5NA.Name = "CBRele5NA"
        Me.CBRele5NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele5NA.TabIndex = 61
        Me.CBRele5NA.Tag = "TAG343"
        Me.CBRele5NA.Text = "Rele3 Normalmente Aperto"
        Me.CBRele5NA.UseVisualStyleBackColor = True
        '
        'CBRele4NA
        '
        Me.CBRele4NA.AutoSize = True
        Me.CBRele4NA.Location = New System.Drawing.Point(9, 149)
        Me.CBRele4NA.Name = "CBRele4NA"
        Me.CBRele4NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele4NA.TabIndex = 60
        Me.CBRele4NA.Tag = "CHSE29"
        Me.CBRele4NA.Text = "Rele2 Normalmente Aperto"
        Me.CBRele4NA.UseVisualStyleBackColor = True
        '
        'CBRele3NA
        '
        Me.CBRele3NA.AutoSize = True
        Me.CBRele3NA.Location = New System.Drawing.Point(9, 124)
        Me.CBRele3NA.Name = "CBRele3NA"
        Me.CBRele3NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele3NA.TabIndex = 4
        Me.CBRele3NA.Tag = "CHSE27"
        Me.CBRele3NA.Text = "Rele1 Normalmente Aperto"
        Me.CBRele3NA.UseVisualStyleBackColor = True
        '
        'CBRele2NA
        '
        Me.CBRele2NA.AutoSize = True
        Me.CBRele2NA.Location = New System.Drawing.Point(9, 70)
        Me.CBRele2NA.Name = "CBRele2NA"
        Me.CBRele2NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele2NA.TabIndex = 3
        Me.CBRele2NA.Tag = "CHSE26"
        Me.CBRele2NA.Text = "Rele2 Normalmente Aperto"
        Me.CBRele2NA.UseVisualStyleBackColor = True
        '
        'CBRele1NA
        '
        Me.CBRele1NA.AutoSize = True
        Me.CBRele1NA.Location = New System.Drawing.Point(9, 45)
        Me.CBRele1NA.Name = "CBRele1NA"
        Me.CBRele1NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele1NA.TabIndex = 2
        Me.CBRele1NA.Tag = "CHSE25"
        Me.CBRele1NA.Text = "Rele1 Normalmente Aperto"
        Me.CBRele1NA.UseVisualStyleBackColor = True
        '
        'BConfIOLeggi
        '
        Me.BConfIOLeggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BConfIOLeggi.Location = New System.Drawing.Point(615, 345)
        Me.BConfIOLeggi.Name = "BConfIOLeggi"
        Me.BConfIOLeggi.Size = New System.Drawing.Size(75, 23)
        Me.BConfIOLeggi.TabIndex = 5
        Me.BConfIOLeggi.Tag = "BTSE11"
        Me.BConfIOLeggi.Text = "Leggi"
        Me.BConfIOLeggi.UseVisualStyleBackColor = True
        '
        'BConfIOScrivi
        '
        Me.BConfIOScrivi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BConfIOScrivi.Location = New System.Drawing.Point(696, 345)
        Me.BConfIOScrivi.Name = "BConfIOScrivi"
        Me.BConfIOScrivi.Size = New System.Drawing.Size(75, 23)
        Me.BConfIOScrivi.TabIndex = 6
        Me.BConfIOScrivi.Tag = "BTSE12"
        Me.BConfIOScrivi.Text = "Scrivi"
        Me.BConfIOScrivi.UseVisualStyleBackColor = True
        '
        'BConfIO
        '
        Me.BConfIO.Location = New System.Drawing.Point(12, 399)
        Me.BConfIO.Name = "BConfIO"
        Me.BConfIO.Size = New System.Drawing.Size(107, 23)
        Me.BConfIO.TabIndex = 145
        Me.BConfIO.Tag = "BTSE10"
        Me.BConfIO.Text = "Configurazione IO"
        Me.BConfIO.UseVisualStyleBackColor = True
        '
        'BConnWifi
        '
        Me.BConnWifi.Location = New System.Drawing.Point(12, 93)
        Me.BConnWifi.Name = "BConnWifi"
        Me.BConnWifi.Size = New System.Drawing.Size(107, 23)
        Me.BConnWifi.TabIndex = 148
        Me.BConnWifi.Tag = "TAG27"
        Me.BConnWifi.Text = "Connessione wifi"
        Me.BConnWifi.UseVisualStyleBackColor = True
        '
        'ButtonCrashPanic
        '
        Me.ButtonCrashPanic.Location = New System.Drawing.Point(12, 427)
        Me.ButtonCrashPanic.Name = "ButtonCrashPanic"
        Me.ButtonCrashPanic.Size = New System.Drawing.Size(107, 23)
        Me.ButtonCrashPanic.TabIndex = 150
        Me.ButtonCrashPanic.Tag = "TAG225"
        Me.ButtonCrashPanic.Text = "Crash / Panic"
        Me.ButtonCrashPanic.UseVisualStyleBackColor = True
        '
        'GroupBoxCrashPanic
        '
        Me.GroupBoxCrashPanic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCrashPanic.Controls.Add(Me.GroupBox6)
        Me.GroupBoxCrashPanic.Controls.Add(Me.GroupBoxPanicButton)
        Me.GroupBoxCrashPanic.Controls.Add(Me.GroupBoxCrashLog)
        Me.GroupBoxCrashPanic.Controls.Add(Me.ButtonLeggiCrashPanic)
        Me.GroupBoxCrashPanic.Controls.Add(Me.ButtonScriviCrashPanic)
        Me.GroupBoxCrashPanic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCrashPanic.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupBoxCrashPanic.Location = New System.Drawing.Point(130, 12)
        Me.GroupBoxCrashPanic.Name = "GroupBoxCrashPanic"
        Me.GroupBoxCrashPanic.Size = New System.Drawing.Size(776, 750)
        Me.GroupBoxCrashPanic.TabIndex = 37
        Me.GroupBoxCrashPanic.TabStop = False
        Me.GroupBoxCrashPanic.Tag = "TAG59"
        Me.GroupBoxCrashPanic.Text = "Configurazione Crash log / Panic button "
        Me.GroupBoxCrashPanic.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.AutoSize = True
        Me.GroupBox6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox6.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox6.Location = New System.Drawing.Point(585, 15)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(190, 406)
        Me.GroupBox6.TabIndex = 39
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "TAG145"
        Me.GroupBox6.Text = "Campi fissi"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label30)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label99)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label100)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label101)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label113)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label114)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label115)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label116)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label117)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label118)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label119)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label120)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label121)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label122)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label123)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(16, 19)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(168, 368)
        Me.FlowLayoutPanel1.TabIndex = 42
        Me.FlowLayoutPanel1.Tag = "DONTLOAD"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Location = New System.Drawing.Point(5, 5)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(151, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Tag = "TAG156"
        Me.Label30.Text = "DATA, ORARIO"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label99.Location = New System.Drawing.Point(5, 28)
        Me.Label99.Margin = New System.Windows.Forms.Padding(5)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(151, 13)
        Me.Label99.TabIndex = 1
        Me.Label99.Tag = "TAG131"
        Me.Label99.Text = "LATITUDINE, LONGITUDINE"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label100.Location = New System.Drawing.Point(5, 51)
        Me.Label100.Margin = New System.Windows.Forms.Padding(5)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(151, 13)
        Me.Label100.TabIndex = 2
        Me.Label100.Tag = "TAG132"
        Me.Label100.Text = "PROFILO"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label101.Location = New System.Drawing.Point(5, 74)
        Me.Label101.Margin = New System.Windows.Forms.Padding(5)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(151, 13)
        Me.Label101.TabIndex = 3
        Me.Label101.Tag = "TAG133"
        Me.Label101.Text = "STATO MODEM"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label113.Location = New System.Drawing.Point(5, 97)
        Me.Label113.Margin = New System.Windows.Forms.Padding(5)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(151, 13)
        Me.Label113.TabIndex = 4
        Me.Label113.Tag = "TAG134"
        Me.Label113.Text = "STATO ACCELEROMETRO"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label114.Location = New System.Drawing.Point(5, 120)
        Me.Label114.Margin = New System.Windows.Forms.Padding(5)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(151, 13)
        Me.Label114.TabIndex = 5
        Me.Label114.Tag = "TAG135"
        Me.Label114.Text = "ACCELERAZIONE"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label115.Location = New System.Drawing.Point(5, 143)
        Me.Label115.Margin = New System.Windows.Forms.Padding(5)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(151, 13)
        Me.Label115.TabIndex = 6
        Me.Label115.Tag = "TAG136"
        Me.Label115.Text = "ROLL, PITCH"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label116.Location = New System.Drawing.Point(5, 166)
        Me.Label116.Margin = New System.Windows.Forms.Padding(5)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(151, 13)
        Me.Label116.TabIndex = 7
        Me.Label116.Tag = "TAG137"
        Me.Label116.Text = "INCLINAZIONE"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label117.Location = New System.Drawing.Point(5, 189)
        Me.Label117.Margin = New System.Windows.Forms.Padding(5)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(151, 13)
        Me.Label117.TabIndex = 8
        Me.Label117.Tag = "TAG138"
        Me.Label117.Text = "VBEST, VBINT"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label118.Location = New System.Drawing.Point(5, 212)
        Me.Label118.Margin = New System.Windows.Forms.Padding(5)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(151, 13)
        Me.Label118.TabIndex = 9
        Me.Label118.Tag = "TAG139"
        Me.Label118.Text = "RSSI"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label119.Location = New System.Drawing.Point(5, 235)
        Me.Label119.Margin = New System.Windows.Forms.Padding(5)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(151, 13)
        Me.Label119.TabIndex = 10
        Me.Label119.Tag = "TAG140"
        Me.Label119.Text = "VELF, VELST"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label120.Location = New System.Drawing.Point(5, 258)
        Me.Label120.Margin = New System.Windows.Forms.Padding(5)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(151, 13)
        Me.Label120.TabIndex = 11
        Me.Label120.Tag = "TAG141"
        Me.Label120.Text = "UID USER"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label121.Location = New System.Drawing.Point(5, 281)
        Me.Label121.Margin = New System.Windows.Forms.Padding(5)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(151, 13)
        Me.Label121.TabIndex = 12
        Me.Label121.Tag = "TAG142"
        Me.Label121.Text = "SPN USCITE"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label122.Location = New System.Drawing.Point(5, 304)
        Me.Label122.Margin = New System.Windows.Forms.Padding(5)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(151, 13)
        Me.Label122.TabIndex = 13
        Me.Label122.Tag = "TAG143"
        Me.Label122.Text = "STATO INGRESSI"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label123.Location = New System.Drawing.Point(5, 327)
        Me.Label123.Margin = New System.Windows.Forms.Padding(5)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(151, 13)
        Me.Label123.TabIndex = 14
        Me.Label123.Tag = "TAG144"
        Me.Label123.Text = "STATO ADL"
        '
        'GroupBoxPanicButton
        '
        Me.GroupBoxPanicButton.Controls.Add(Me.GroupBox13)
        Me.GroupBoxPanicButton.Controls.Add(Me.GroupBox10)
        Me.GroupBoxPanicButton.Location = New System.Drawing.Point(6, 390)
        Me.GroupBoxPanicButton.Name = "GroupBoxPanicButton"
        Me.GroupBoxPanicButton.Size = New System.Drawing.Size(575, 233)
        Me.GroupBoxPanicButton.TabIndex = 41
        Me.GroupBoxPanicButton.TabStop = False
        Me.GroupBoxPanicButton.Tag = "DONTLOAD"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBoxPanicSMS_dest3_act)
        Me.GroupBox13.Controls.Add(Me.CheckBoxPanicSMS_dest2_act)
        Me.GroupBox13.Controls.Add(Me.TextBoxPanicSMS_dest3)
        Me.GroupBox13.Controls.Add(Me.TextBoxPanicSMS_dest2)
        Me.GroupBox13.Controls.Add(Me.CheckBoxPanicSMS_dest1_act)
        Me.GroupBox13.Controls.Add(Me.Label112)
        Me.GroupBox13.Controls.Add(Me.TextBoxPanicSMS_dest1)
        Me.GroupBox13.Controls.Add(Me.Label111)
        Me.GroupBox13.Controls.Add(Me.TextBoxPanicSMSBody)
        Me.GroupBox13.Location = New System.Drawing.Point(302, 14)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(265, 208)
        Me.GroupBox13.TabIndex = 40
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Tag = "TAG86"
        Me.GroupBox13.Text = "Configurazione SMS Panic Button"
        '
        'CheckBoxPanicSMS_dest3_act
        '
        Me.CheckBoxPanicSMS_dest3_act.AutoSize = True
        Me.CheckBoxPanicSMS_dest3_act.Location = New System.Drawing.Point(140, 182)
        Me.CheckBoxPanicSMS_dest3_act.Name = "CheckBoxPanicSMS_dest3_act"
        Me.CheckBoxPanicSMS_dest3_act.Size = New System.Drawing.Size(53, 17)
        Me.CheckBoxPanicSMS_dest3_act.TabIndex = 106
        Me.CheckBoxPanicSMS_dest3_act.Tag = "ST192"
        Me.CheckBoxPanicSMS_dest3_act.Text = "Attivo"
        Me.CheckBoxPanicSMS_dest3_act.UseVisualStyleBackColor = True
        '
        'CheckBoxPanicSMS_dest2_act
        '
        Me.CheckBoxPanicSMS_dest2_act.AutoSize = True
        Me.CheckBoxPanicSMS_dest2_act.Location = New System.Drawing.Point(140, 159)
        Me.CheckBoxPanicSMS_dest2_act.Name = "CheckBoxPanicSMS_dest2_act"
        Me.CheckBoxPanicSMS_dest2_act.Size = New System.Drawing.Size(53, 17)
        Me.CheckBoxPanicSMS_dest2_act.TabIndex = 106
        Me.CheckBoxPanicSMS_dest2_act.Tag = "ST192"
        Me.CheckBoxPanicSMS_dest2_act.Text = "Attivo"
        Me.CheckBoxPanicSMS_dest2_act.UseVisualStyleBackColor = True
        '
        'TextBoxPanicSMS_dest3
        '
        Me.TextBoxPanicSMS_dest3.Location = New System.Drawing.Point(14, 180)
        Me.TextBoxPanicSMS_dest3.Name = "TextBoxPanicSMS_dest3"
        Me.TextBoxPanicSMS_dest3.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxPanicSMS_dest3.TabIndex = 107
        Me.TextBoxPanicSMS_dest3.Tag = "DONTLOAD"
        '
        'TextBoxPanicSMS_dest2
        '
        Me.TextBoxPanicSMS_dest2.Location = New System.Drawing.Point(14, 157)
        Me.TextBoxPanicSMS_dest2.Name = "TextBoxPanicSMS_dest2"
        Me.TextBoxPanicSMS_dest2.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxPanicSMS_dest2.TabIndex = 107
        Me.TextBoxPanicSMS_dest2.Tag = "DONTLOAD"
        '
        'CheckBoxPanicSMS_dest1_act
        '
        Me.CheckBoxPanicSMS_dest1_act.AutoSize = True
        Me.CheckBoxPanicSMS_dest1_act.Location = New System.Drawing.Point(140, 136)
        Me.CheckBoxPanicSMS_dest1_act.Name = "CheckBoxPanicSMS_dest1_act"
        Me.CheckBoxPanicSMS_dest1_act.Size = New System.Drawing.Size(53, 17)
        Me.CheckBoxPanicSMS_dest1_act.TabIndex = 97
        Me.CheckBoxPanicSMS_dest1_act.Tag = "ST192"
        Me.CheckBoxPanicSMS_dest1_act.Text = "Attivo"
        Me.CheckBoxPanicSMS_dest1_act.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(5, 119)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(94, 13)
        Me.Label112.TabIndex = 105
        Me.Label112.Tag = "TAG88"
        Me.Label112.Text = "Numeri destinatari:"
        '
        'TextBoxPanicSMS_dest1
        '
        Me.TextBoxPanicSMS_dest1.Location = New System.Drawing.Point(14, 134)
        Me.TextBoxPanicSMS_dest1.Name = "TextBoxPanicSMS_dest1"
        Me.TextBoxPanicSMS_dest1.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxPanicSMS_dest1.TabIndex = 104
        Me.TextBoxPanicSMS_dest1.Tag = "DONTLOAD"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(6, 20)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(130, 13)
        Me.Label111.TabIndex = 1
        Me.Label111.Tag = "TAG87"
        Me.Label111.Text = "Testo dell'SMS da inviare:"
        '
        'TextBoxPanicSMSBody
        '
        Me.TextBoxPanicSMSBody.Location = New System.Drawing.Point(4, 36)
        Me.TextBoxPanicSMSBody.Multiline = True
        Me.TextBoxPanicSMSBody.Name = "TextBoxPanicSMSBody"
        Me.TextBoxPanicSMSBody.Size = New System.Drawing.Size(255, 71)
        Me.TextBoxPanicSMSBody.TabIndex = 0
        Me.TextBoxPanicSMSBody.Tag = "DONTLOAD"
        Me.TextBoxPanicSMSBody.Text = "Lorem Ipsum è un testo segnaposto utilizzato nel settore della tipografia e della" & _
            " stampa. Lorem Ipsum è considerato il testo segnaposto standard sin dal sedices"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label107)
        Me.GroupBox10.Controls.Add(Me.TextBoxAntiBounce_panic)
        Me.GroupBox10.Controls.Add(Me.Label108)
        Me.GroupBox10.Controls.Add(Me.TextBoxRitardoAttivazioneSPN_panic)
        Me.GroupBox10.Controls.Add(Me.ComboBoxPolaritaSPN_panic)
        Me.GroupBox10.Controls.Add(Me.ComboBoxSPNNumber_panic)
        Me.GroupBox10.Controls.Add(Me.ComboBoxSPNType_panic)
        Me.GroupBox10.Controls.Add(Me.Label109)
        Me.GroupBox10.Controls.Add(Me.DataGridViewPanicAct)
        Me.GroupBox10.Controls.Add(Me.TextBoxValoreSPN_panic)
        Me.GroupBox10.Controls.Add(Me.Label110)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(290, 209)
        Me.GroupBox10.TabIndex = 39
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Tag = "TAG68"
        Me.GroupBox10.Text = "Attivazione Panic Button"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(138, 179)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(97, 13)
        Me.Label107.TabIndex = 108
        Me.Label107.Tag = "TAG64"
        Me.Label107.Text = "Anti-bouce timer (s)"
        '
        'TextBoxAntiBounce_panic
        '
        Me.TextBoxAntiBounce_panic.Location = New System.Drawing.Point(9, 175)
        Me.TextBoxAntiBounce_panic.Name = "TextBoxAntiBounce_panic"
        Me.TextBoxAntiBounce_panic.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxAntiBounce_panic.TabIndex = 107
        Me.TextBoxAntiBounce_panic.Tag = "DONTLOAD"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(138, 155)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(109, 13)
        Me.Label108.TabIndex = 106
        Me.Label108.Tag = "TAG62"
        Me.Label108.Text = "Ritardo attivazione (s)"
        '
        'TextBoxRitardoAttivazioneSPN_panic
        '
        Me.TextBoxRitardoAttivazioneSPN_panic.Location = New System.Drawing.Point(9, 151)
        Me.TextBoxRitardoAttivazioneSPN_panic.Name = "TextBoxRitardoAttivazioneSPN_panic"
        Me.TextBoxRitardoAttivazioneSPN_panic.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxRitardoAttivazioneSPN_panic.TabIndex = 103
        Me.TextBoxRitardoAttivazioneSPN_panic.Tag = "DONTLOAD"
        '
        'ComboBoxPolaritaSPN_panic
        '
        Me.ComboBoxPolaritaSPN_panic.FormattingEnabled = True
        Me.ComboBoxPolaritaSPN_panic.Items.AddRange(New Object() {"POL -", "POL +"})
        Me.ComboBoxPolaritaSPN_panic.Location = New System.Drawing.Point(76, 71)
        Me.ComboBoxPolaritaSPN_panic.Name = "ComboBoxPolaritaSPN_panic"
        Me.ComboBoxPolaritaSPN_panic.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxPolaritaSPN_panic.TabIndex = 100
        Me.ComboBoxPolaritaSPN_panic.Tag = "COSE27"
        '
        'ComboBoxSPNNumber_panic
        '
        Me.ComboBoxSPNNumber_panic.FormattingEnabled = True
        Me.ComboBoxSPNNumber_panic.Location = New System.Drawing.Point(64, 118)
        Me.ComboBoxSPNNumber_panic.Name = "ComboBoxSPNNumber_panic"
        Me.ComboBoxSPNNumber_panic.Size = New System.Drawing.Size(66, 21)
        Me.ComboBoxSPNNumber_panic.TabIndex = 102
        Me.ComboBoxSPNNumber_panic.Tag = "DONTLOAD"
        '
        'ComboBoxSPNType_panic
        '
        Me.ComboBoxSPNType_panic.FormattingEnabled = True
        Me.ComboBoxSPNType_panic.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxSPNType_panic.Location = New System.Drawing.Point(9, 94)
        Me.ComboBoxSPNType_panic.Name = "ComboBoxSPNType_panic"
        Me.ComboBoxSPNType_panic.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxSPNType_panic.TabIndex = 101
        Me.ComboBoxSPNType_panic.Tag = "COSE28"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(138, 109)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(103, 13)
        Me.Label109.TabIndex = 105
        Me.Label109.Tag = "LBSE28"
        Me.Label109.Text = "Source comparatore"
        '
        'DataGridViewPanicAct
        '
        Me.DataGridViewPanicAct.AllowUserToAddRows = False
        Me.DataGridViewPanicAct.AllowUserToDeleteRows = False
        Me.DataGridViewPanicAct.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewPanicAct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPanicAct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn8, Me.DataGridViewCheckBoxColumn19, Me.DataGridViewCheckBoxColumn20, Me.DataGridViewCheckBoxColumn21, Me.DataGridViewCheckBoxColumn22})
        Me.DataGridViewPanicAct.Location = New System.Drawing.Point(10, 21)
        Me.DataGridViewPanicAct.Name = "DataGridViewPanicAct"
        Me.DataGridViewPanicAct.RowHeadersVisible = False
        Me.DataGridViewPanicAct.Size = New System.Drawing.Size(265, 44)
        Me.DataGridViewPanicAct.TabIndex = 98
        Me.DataGridViewPanicAct.Tag = "TAG61"
        '
        'DataGridViewCheckBoxColumn8
        '
        Me.DataGridViewCheckBoxColumn8.HeaderText = "COMP"
        Me.DataGridViewCheckBoxColumn8.Name = "DataGridViewCheckBoxColumn8"
        Me.DataGridViewCheckBoxColumn8.Width = 50
        '
        'DataGridViewCheckBoxColumn19
        '
        Me.DataGridViewCheckBoxColumn19.HeaderText = "IN1"
        Me.DataGridViewCheckBoxColumn19.Name = "DataGridViewCheckBoxColumn19"
        Me.DataGridViewCheckBoxColumn19.Width = 50
        '
        'DataGridViewCheckBoxColumn20
        '
        Me.DataGridViewCheckBoxColumn20.HeaderText = "IN2"
        Me.DataGridViewCheckBoxColumn20.Name = "DataGridViewCheckBoxColumn20"
        Me.DataGridViewCheckBoxColumn20.Width = 60
        '
        'DataGridViewCheckBoxColumn21
        '
        Me.DataGridViewCheckBoxColumn21.HeaderText = "IN3"
        Me.DataGridViewCheckBoxColumn21.Name = "DataGridViewCheckBoxColumn21"
        Me.DataGridViewCheckBoxColumn21.Width = 50
        '
        'DataGridViewCheckBoxColumn22
        '
        Me.DataGridViewCheckBoxColumn22.HeaderText = "IN4"
        Me.DataGridViewCheckBoxColumn22.Name = "DataGridViewCheckBoxColumn22"
        Me.DataGridViewCheckBoxColumn22.Width = 50
        '
        'TextBoxValoreSPN_panic
        '
        Me.TextBoxValoreSPN_panic.Location = New System.Drawing.Point(9, 71)
        Me.TextBoxValoreSPN_panic.Name = "TextBoxValoreSPN_panic"
        Me.TextBoxValoreSPN_panic.Size = New System.Drawing.Size(67, 20)
        Me.TextBoxValoreSPN_panic.TabIndex = 99
        Me.TextBoxValoreSPN_panic.Tag = "DONTLOAD"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(138, 76)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(98, 13)
        Me.Label110.TabIndex = 104
        Me.Label110.Tag = "LBSE29"
        Me.Label110.Text = "Soglia comparatore"
        '
        'GroupBoxCrashLog
        '
        Me.GroupBoxCrashLog.Controls.Add(Me.GroupBox7)
        Me.GroupBoxCrashLog.Controls.Add(Me.GroupBox8)
        Me.GroupBoxCrashLog.Controls.Add(Me.GroupBox9)
        Me.GroupBoxCrashLog.Location = New System.Drawing.Point(5, 16)
        Me.GroupBoxCrashLog.Name = "GroupBoxCrashLog"
        Me.GroupBoxCrashLog.Size = New System.Drawing.Size(576, 368)
        Me.GroupBoxCrashLog.TabIndex = 40
        Me.GroupBoxCrashLog.TabStop = False
        Me.GroupBoxCrashLog.Tag = "DONTLOAD"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label102)
        Me.GroupBox7.Controls.Add(Me.TextBoxAntiBounce_crash)
        Me.GroupBox7.Controls.Add(Me.Label103)
        Me.GroupBox7.Controls.Add(Me.TextBoxRitardoAttivazioneSPN_crash)
        Me.GroupBox7.Controls.Add(Me.ComboBoxPolaritaSPN_crash)
        Me.GroupBox7.Controls.Add(Me.ComboBoxSPNNumber_crash)
        Me.GroupBox7.Controls.Add(Me.ComboBoxSPNType_crash)
        Me.GroupBox7.Controls.Add(Me.Label104)
        Me.GroupBox7.Controls.Add(Me.DataGridViewCrashAct)
        Me.GroupBox7.Controls.Add(Me.TextBoxValoreSPN_crash)
        Me.GroupBox7.Controls.Add(Me.Label105)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(290, 240)
        Me.GroupBox7.TabIndex = 36
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = "TAG60"
        Me.GroupBox7.Text = "Attivazione Crash Log"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(139, 199)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(97, 13)
        Me.Label102.TabIndex = 97
        Me.Label102.Tag = "TAG64"
        Me.Label102.Text = "Anti-bouce timer (s)"
        '
        'TextBoxAntiBounce_crash
        '
        Me.TextBoxAntiBounce_crash.Location = New System.Drawing.Point(10, 195)
        Me.TextBoxAntiBounce_crash.Name = "TextBoxAntiBounce_crash"
        Me.TextBoxAntiBounce_crash.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxAntiBounce_crash.TabIndex = 96
        Me.TextBoxAntiBounce_crash.Tag = "DONTLOAD"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(139, 175)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(117, 13)
        Me.Label103.TabIndex = 95
        Me.Label103.Tag = "TAG90"
        Me.Label103.Text = "Ritardo attivazione (ms)"
        '
        'TextBoxRitardoAttivazioneSPN_crash
        '
        Me.TextBoxRitardoAttivazioneSPN_crash.Location = New System.Drawing.Point(10, 171)
        Me.TextBoxRitardoAttivazioneSPN_crash.Name = "TextBoxRitardoAttivazioneSPN_crash"
        Me.TextBoxRitardoAttivazioneSPN_crash.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxRitardoAttivazioneSPN_crash.TabIndex = 90
        Me.TextBoxRitardoAttivazioneSPN_crash.Tag = "DONTLOAD"
        '
        'ComboBoxPolaritaSPN_crash
        '
        Me.ComboBoxPolaritaSPN_crash.FormattingEnabled = True
        Me.ComboBoxPolaritaSPN_crash.Items.AddRange(New Object() {"POL -", "POL +"})
        Me.ComboBoxPolaritaSPN_crash.Location = New System.Drawing.Point(77, 85)
        Me.ComboBoxPolaritaSPN_crash.Name = "ComboBoxPolaritaSPN_crash"
        Me.ComboBoxPolaritaSPN_crash.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxPolaritaSPN_crash.TabIndex = 87
        Me.ComboBoxPolaritaSPN_crash.Tag = "COSE27"
        '
        'ComboBoxSPNNumber_crash
        '
        Me.ComboBoxSPNNumber_crash.FormattingEnabled = True
        Me.ComboBoxSPNNumber_crash.Location = New System.Drawing.Point(65, 132)
        Me.ComboBoxSPNNumber_crash.Name = "ComboBoxSPNNumber_crash"
        Me.ComboBoxSPNNumber_crash.Size = New System.Drawing.Size(66, 21)
        Me.ComboBoxSPNNumber_crash.TabIndex = 89
        Me.ComboBoxSPNNumber_crash.Tag = "DONTLOAD"
        '
        'ComboBoxSPNType_crash
        '
        Me.ComboBoxSPNType_crash.FormattingEnabled = True
        Me.ComboBoxSPNType_crash.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxSPNType_crash.Location = New System.Drawing.Point(10, 108)
        Me.ComboBoxSPNType_crash.Name = "ComboBoxSPNType_crash"
        Me.ComboBoxSPNType_crash.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxSPNType_crash.TabIndex = 88
        Me.ComboBoxSPNType_crash.Tag = "COSE28"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(139, 123)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(103, 13)
        Me.Label104.TabIndex = 94
        Me.Label104.Tag = "LBSE28"
        Me.Label104.Text = "Source comparatore"
        '
        'DataGridViewCrashAct
        '
        Me.DataGridViewCrashAct.AllowUserToAddRows = False
        Me.DataGridViewCrashAct.AllowUserToDeleteRows = False
        Me.DataGridViewCrashAct.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridViewCrashAct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCrashAct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn9, Me.DataGridViewCheckBoxColumn15, Me.DataGridViewCheckBoxColumn16, Me.DataGridViewCheckBoxColumn17, Me.DataGridViewCheckBoxColumn18})
        Me.DataGridViewCrashAct.Location = New System.Drawing.Point(11, 25)
        Me.DataGridViewCrashAct.Name = "DataGridViewCrashAct"
        Me.DataGridViewCrashAct.RowHeadersVisible = False
        Me.DataGridViewCrashAct.Size = New System.Drawing.Size(265, 44)
        Me.DataGridViewCrashAct.TabIndex = 85
        Me.DataGridViewCrashAct.Tag = "TAG61"
        '
        'DataGridViewCheckBoxColumn9
        '
        Me.DataGridViewCheckBoxColumn9.HeaderText = "COMP"
        Me.DataGridViewCheckBoxColumn9.Name = "DataGridViewCheckBoxColumn9"
        Me.DataGridViewCheckBoxColumn9.Width = 50
        '
        'DataGridViewCheckBoxColumn15
        '
        Me.DataGridViewCheckBoxColumn15.HeaderText = "IN1"
        Me.DataGridViewCheckBoxColumn15.Name = "DataGridViewCheckBoxColumn15"
        Me.DataGridViewCheckBoxColumn15.Width = 50
        '
        'DataGridViewCheckBoxColumn16
        '
        Me.DataGridViewCheckBoxColumn16.HeaderText = "IN2"
        Me.DataGridViewCheckBoxColumn16.Name = "DataGridViewCheckBoxColumn16"
        Me.DataGridViewCheckBoxColumn16.Width = 60
        '
        'DataGridViewCheckBoxColumn17
        '
        Me.DataGridViewCheckBoxColumn17.HeaderText = "IN3"
        Me.DataGridViewCheckBoxColumn17.Name = "DataGridViewCheckBoxColumn17"
        Me.DataGridViewCheckBoxColumn17.Width = 50
        '
        'DataGridViewCheckBoxColumn18
        '
        Me.DataGridViewCheckBoxColumn18.HeaderText = "IN4"
        Me.DataGridViewCheckBoxColumn18.Name = "DataGridViewCheckBoxColumn18"
        Me.DataGridViewCheckBoxColumn18.Width = 50
        '
        'TextBoxValoreSPN_crash
        '
        Me.TextBoxValoreSPN_crash.Location = New System.Drawing.Point(10, 85)
        Me.TextBoxValoreSPN_crash.Name = "TextBoxValoreSPN_crash"
        Me.TextBoxValoreSPN_crash.Size = New System.Drawing.Size(67, 20)
        Me.TextBoxValoreSPN_crash.TabIndex = 86
        Me.TextBoxValoreSPN_crash.Tag = "DONTLOAD"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(139, 90)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(98, 13)
        Me.Label105.TabIndex = 93
        Me.Label105.Tag = "LBSE29"
        Me.Label105.Text = "Soglia comparatore"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.TextBoxRisoluzione_crash)
        Me.GroupBox8.Controls.Add(Me.Label106)
        Me.GroupBox8.Location = New System.Drawing.Point(7, 266)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(290, 95)
        Me.GroupBox8.TabIndex = 37
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = "TAG63"
        Me.GroupBox8.Text = "Configurazione Crash Log"
        '
        'TextBoxRisoluzione_crash
        '
        Me.TextBoxRisoluzione_crash.Location = New System.Drawing.Point(8, 22)
        Me.TextBoxRisoluzione_crash.Name = "TextBoxRisoluzione_crash"
        Me.TextBoxRisoluzione_crash.Size = New System.Drawing.Size(63, 20)
        Me.TextBoxRisoluzione_crash.TabIndex = 90
        Me.TextBoxRisoluzione_crash.Tag = "DONTLOAD"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(77, 26)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(158, 13)
        Me.Label106.TabIndex = 95
        Me.Label106.Tag = "TAG66"
        Me.Label106.Text = "Risoluzione temporale del log (s)"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel1)
        Me.GroupBox9.Location = New System.Drawing.Point(306, 15)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(262, 346)
        Me.GroupBox9.TabIndex = 38
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = "TAG67"
        Me.GroupBox9.Text = "Composizione Crash Log"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TableLayoutPanelComposizioneCrash)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(256, 327)
        Me.Panel1.TabIndex = 0
        Me.Panel1.Tag = "DONTLOAD"
        '
        'TableLayoutPanelComposizioneCrash
        '
        Me.TableLayoutPanelComposizioneCrash.AutoScroll = True
        Me.TableLayoutPanelComposizioneCrash.AutoSize = True
        Me.TableLayoutPanelComposizioneCrash.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanelComposizioneCrash.ColumnCount = 3
        Me.TableLayoutPanelComposizioneCrash.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelComposizioneCrash.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelComposizioneCrash.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanelComposizioneCrash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelComposizioneCrash.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelComposizioneCrash.Name = "TableLayoutPanelComposizioneCrash"
        Me.TableLayoutPanelComposizioneCrash.RowCount = 1
        Me.TableLayoutPanelComposizioneCrash.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelComposizioneCrash.Size = New System.Drawing.Size(256, 327)
        Me.TableLayoutPanelComposizioneCrash.TabIndex = 0
        Me.TableLayoutPanelComposizioneCrash.Tag = "DONTLOAD"
        '
        'ButtonLeggiCrashPanic
        '
        Me.ButtonLeggiCrashPanic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLeggiCrashPanic.Location = New System.Drawing.Point(565, 720)
        Me.ButtonLeggiCrashPanic.Name = "ButtonLeggiCrashPanic"
        Me.ButtonLeggiCrashPanic.Size = New System.Drawing.Size(99, 23)
        Me.ButtonLeggiCrashPanic.TabIndex = 35
        Me.ButtonLeggiCrashPanic.Tag = "TAG37"
        Me.ButtonLeggiCrashPanic.Text = "Leggi"
        Me.ButtonLeggiCrashPanic.UseVisualStyleBackColor = True
        '
        'ButtonScriviCrashPanic
        '
        Me.ButtonScriviCrashPanic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonScriviCrashPanic.Location = New System.Drawing.Point(670, 720)
        Me.ButtonScriviCrashPanic.Name = "ButtonScriviCrashPanic"
        Me.ButtonScriviCrashPanic.Size = New System.Drawing.Size(99, 23)
        Me.ButtonScriviCrashPanic.TabIndex = 34
        Me.ButtonScriviCrashPanic.Tag = "TAG38"
        Me.ButtonScriviCrashPanic.Text = "Scrivi"
        Me.ButtonScriviCrashPanic.UseVisualStyleBackColor = True
        '
        'Bvmax
        '
        Me.Bvmax.Location = New System.Drawing.Point(12, 485)
        Me.Bvmax.Name = "Bvmax"
        Me.Bvmax.Size = New System.Drawing.Size(107, 23)
        Me.Bvmax.TabIndex = 151
        Me.Bvmax.Tag = "TAG243"
        Me.Bvmax.Text = "Limitatore velocità"
        Me.Bvmax.UseVisualStyleBackColor = True
        '
        'GroupBoxVmax
        '
        Me.GroupBoxVmax.Controls.Add(Me.ButtonClearVmaxtbl)
        Me.GroupBoxVmax.Controls.Add(Me.DataGridViewVMaxs)
        Me.GroupBoxVmax.Controls.Add(Me.ComboBoxVmaxSrc)
        Me.GroupBoxVmax.Controls.Add(Me.TextBoxVmaxK)
        Me.GroupBoxVmax.Controls.Add(Me.Label3)
        Me.GroupBoxVmax.Controls.Add(Me.Label2)
        Me.GroupBoxVmax.Controls.Add(Me.BLeggiVmax)
        Me.GroupBoxVmax.Controls.Add(Me.BSalvaVmax)
        Me.GroupBoxVmax.Location = New System.Drawing.Point(129, 12)
        Me.GroupBoxVmax.Name = "GroupBoxVmax"
        Me.GroupBoxVmax.Size = New System.Drawing.Size(470, 328)
        Me.GroupBoxVmax.TabIndex = 152
        Me.GroupBoxVmax.TabStop = False
        Me.GroupBoxVmax.Tag = "TAG243"
        Me.GroupBoxVmax.Text = "Limitatore velocità"
        Me.GroupBoxVmax.Visible = False
        '
        'ButtonClearVmaxtbl
        '
        Me.ButtonClearVmaxtbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearVmaxtbl.Location = New System.Drawing.Point(362, 56)
        Me.ButtonClearVmaxtbl.Name = "ButtonClearVmaxtbl"
        Me.ButtonClearVmaxtbl.Size = New System.Drawing.Size(97, 23)
        Me.ButtonClearVmaxtbl.TabIndex = 15
        Me.ButtonClearVmaxtbl.Tag = "TAG52"
        Me.ButtonClearVmaxtbl.Text = "Cancella tutto"
        Me.ButtonClearVmaxtbl.UseVisualStyleBackColor = True
        '
        'DataGridViewVMaxs
        '
        Me.DataGridViewVMaxs.AllowUserToAddRows = False
        Me.DataGridViewVMaxs.AllowUserToDeleteRows = False
        Me.DataGridViewVMaxs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewVMaxs.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewVMaxs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewVMaxs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_VMaxs_ADL_INDEX, Me.Column19})
        Me.DataGridViewVMaxs.Location = New System.Drawing.Point(10, 82)
        Me.DataGridViewVMaxs.Name = "DataGridViewVMaxs"
        Me.DataGridViewVMaxs.Size = New System.Drawing.Size(449, 191)
        Me.DataGridViewVMaxs.TabIndex = 14
        Me.DataGridViewVMaxs.Tag = "TAG247"
        '
        'DGV_VMaxs_ADL_INDEX
        '
        Me.DGV_VMaxs_ADL_INDEX.HeaderText = "ADL_ID"
        Me.DGV_VMaxs_ADL_INDEX.Name = "DGV_VMaxs_ADL_INDEX"
        Me.DGV_VMaxs_ADL_INDEX.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Column19
        '
        Me.Column19.HeaderText = "Velocità massima"
        Me.Column19.Name = "Column19"
        Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ComboBoxVmaxSrc
        '
        Me.ComboBoxVmaxSrc.FormattingEnabled = True
        Me.ComboBoxVmaxSrc.Items.AddRange(New Object() {"Disabilitato", "Da MDC", "Da J1939", "Contagiri 1", "Contagiri 2"})
        Me.ComboBoxVmaxSrc.Location = New System.Drawing.Point(11, 24)
        Me.ComboBoxVmaxSrc.Name = "ComboBoxVmaxSrc"
        Me.ComboBoxVmaxSrc.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxVmaxSrc.TabIndex = 13
        Me.ComboBoxVmaxSrc.Tag = "COSE30"
        Me.ComboBoxVmaxSrc.Visible = False
        '
        'TextBoxVmaxK
        '
        Me.TextBoxVmaxK.Location = New System.Drawing.Point(11, 53)
        Me.TextBoxVmaxK.Name = "TextBoxVmaxK"
        Me.TextBoxVmaxK.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxVmaxK.TabIndex = 12
        Me.TextBoxVmaxK.Tag = "DONTLOAD"
        Me.TextBoxVmaxK.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(139, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Tag = "TAG246"
        Me.Label3.Text = "Moltiplicatore"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(139, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Tag = "TAG245"
        Me.Label2.Text = "Source velocità"
        Me.Label2.Visible = False
        '
        'BLeggiVmax
        '
        Me.BLeggiVmax.Location = New System.Drawing.Point(308, 283)
        Me.BLeggiVmax.Name = "BLeggiVmax"
        Me.BLeggiVmax.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiVmax.TabIndex = 7
        Me.BLeggiVmax.Tag = "BTSE28"
        Me.BLeggiVmax.Text = "Leggi"
        Me.BLeggiVmax.UseVisualStyleBackColor = True
        '
        'BSalvaVmax
        '
        Me.BSalvaVmax.Location = New System.Drawing.Point(389, 283)
        Me.BSalvaVmax.Name = "BSalvaVmax"
        Me.BSalvaVmax.Size = New System.Drawing.Size(75, 23)
        Me.BSalvaVmax.TabIndex = 8
        Me.BSalvaVmax.Tag = "BTSE81"
        Me.BSalvaVmax.Text = "Scrivi"
        Me.BSalvaVmax.UseVisualStyleBackColor = True
        '
        'ButtonHMI
        '
        Me.ButtonHMI.Location = New System.Drawing.Point(12, 514)
        Me.ButtonHMI.Name = "ButtonHMI"
        Me.ButtonHMI.Size = New System.Drawing.Size(107, 23)
        Me.ButtonHMI.TabIndex = 151
        Me.ButtonHMI.Tag = "TAG302"
        Me.ButtonHMI.Text = "HMI"
        Me.ButtonHMI.UseVisualStyleBackColor = True
        '
        'GroupBoxHMI
        '
        Me.GroupBoxHMI.Controls.Add(Me.GroupBox12)
        Me.GroupBoxHMI.Controls.Add(Me.GroupBox11)
        Me.GroupBoxHMI.Location = New System.Drawing.Point(129, 12)
        Me.GroupBoxHMI.Name = "GroupBoxHMI"
        Me.GroupBoxHMI.Size = New System.Drawing.Size(770, 657)
        Me.GroupBoxHMI.TabIndex = 153
        Me.GroupBoxHMI.TabStop = False
        Me.GroupBoxHMI.Tag = "TAG303"
        Me.GroupBoxHMI.Text = "Configurazione HMI"
        Me.GroupBoxHMI.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBoxHMIPhone)
        Me.GroupBox12.Controls.Add(Me.ButtonScriviHMI)
        Me.GroupBox12.Controls.Add(Me.TextBoxHMIPrefix)
        Me.GroupBox12.Controls.Add(Me.ButtonLeggiHMI)
        Me.GroupBox12.Controls.Add(Me.Label7)
        Me.GroupBox12.Controls.Add(Me.Label5)
        Me.GroupBox12.Location = New System.Drawing.Point(11, 329)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(464, 110)
        Me.GroupBox12.TabIndex = 34
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Tag = "TAG303"
        Me.GroupBox12.Text = "Configurazione HMI"
        '
        'TextBoxHMIPhone
        '
        Me.TextBoxHMIPhone.Location = New System.Drawing.Point(10, 20)
        Me.TextBoxHMIPhone.Name = "TextBoxHMIPhone"
        Me.TextBoxHMIPhone.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxHMIPhone.TabIndex = 12
        Me.TextBoxHMIPhone.Tag = "DONTLOAD"
        '
        'ButtonScriviHMI
        '
        Me.ButtonScriviHMI.Location = New System.Drawing.Point(380, 76)
        Me.ButtonScriviHMI.Name = "ButtonScriviHMI"
        Me.ButtonScriviHMI.Size = New System.Drawing.Size(75, 23)
        Me.ButtonScriviHMI.TabIndex = 8
        Me.ButtonScriviHMI.Tag = "BTSE81"
        Me.ButtonScriviHMI.Text = "Scrivi"
        Me.ButtonScriviHMI.UseVisualStyleBackColor = True
        '
        'TextBoxHMIPrefix
        '
        Me.TextBoxHMIPrefix.Location = New System.Drawing.Point(10, 48)
        Me.TextBoxHMIPrefix.Name = "TextBoxHMIPrefix"
        Me.TextBoxHMIPrefix.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxHMIPrefix.TabIndex = 12
        Me.TextBoxHMIPrefix.Tag = "DONTLOAD"
        '
        'ButtonLeggiHMI
        '
        Me.ButtonLeggiHMI.Location = New System.Drawing.Point(299, 76)
        Me.ButtonLeggiHMI.Name = "ButtonLeggiHMI"
        Me.ButtonLeggiHMI.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLeggiHMI.TabIndex = 7
        Me.ButtonLeggiHMI.Tag = "BTSE28"
        Me.ButtonLeggiHMI.Text = "Leggi"
        Me.ButtonLeggiHMI.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(138, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(189, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Tag = "TAG305"
        Me.Label7.Text = "Stringa identificativa per gateway SMS"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(138, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(222, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Tag = "TAG304"
        Me.Label5.Text = "Numero a cui inviare SMS di risposta (0039...)"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label8)
        Me.GroupBox11.Controls.Add(Me.GroupBoxHMITest)
        Me.GroupBox11.Controls.Add(Me.ButtonSkebbySend)
        Me.GroupBox11.Controls.Add(Me.Label10)
        Me.GroupBox11.Controls.Add(Me.TextBoxSkebbyDestin)
        Me.GroupBox11.Controls.Add(Me.Label9)
        Me.GroupBox11.Controls.Add(Me.CheckBoxSkebbyHMILettura)
        Me.GroupBox11.Controls.Add(Me.PanelSkebbyHMIMsgCfg)
        Me.GroupBox11.Controls.Add(Me.CheckBoxSkebbyHMIFormat)
        Me.GroupBox11.Controls.Add(Me.ComboBoxSkebbyType)
        Me.GroupBox11.Controls.Add(Me.TextBoxSkebbyText)
        Me.GroupBox11.Controls.Add(Me.LabelSkebbyCharLeft)
        Me.GroupBox11.Location = New System.Drawing.Point(11, 21)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(739, 291)
        Me.GroupBox11.TabIndex = 33
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Tag = "TAG323"
        Me.GroupBox11.Text = "SMS"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(156, 218)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(172, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Tag = "TAG314"
        Me.Label8.Text = "destinatario ( inserire prefisso 0039)"
        '
        'GroupBoxHMITest
        '
        Me.GroupBoxHMITest.Controls.Add(Me.LabelSkebbyStatys)
        Me.GroupBoxHMITest.Controls.Add(Me.LabelSkebbyCredit)
        Me.GroupBoxHMITest.Controls.Add(Me.ButtonSkebbyConnect)
        Me.GroupBoxHMITest.Controls.Add(Me.ButtonSaveSkebby)
        Me.GroupBoxHMITest.Controls.Add(Me.Panel3)
        Me.GroupBoxHMITest.Controls.Add(Me.Panel2)
        Me.GroupBoxHMITest.Location = New System.Drawing.Point(500, 8)
        Me.GroupBoxHMITest.Name = "GroupBoxHMITest"
        Me.GroupBoxHMITest.Size = New System.Drawing.Size(230, 220)
        Me.GroupBoxHMITest.TabIndex = 32
        Me.GroupBoxHMITest.TabStop = False
        Me.GroupBoxHMITest.Tag = "TAG311"
        Me.GroupBoxHMITest.Text = "Skebby"
        '
        'LabelSkebbyStatys
        '
        Me.LabelSkebbyStatys.AutoSize = True
        Me.LabelSkebbyStatys.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelSkebbyStatys.Location = New System.Drawing.Point(3, 204)
        Me.LabelSkebbyStatys.Name = "LabelSkebbyStatys"
        Me.LabelSkebbyStatys.Size = New System.Drawing.Size(52, 13)
        Me.LabelSkebbyStatys.TabIndex = 10
        Me.LabelSkebbyStatys.Tag = "DONTLOAD"
        Me.LabelSkebbyStatys.Text = "Status: ---"
        '
        'LabelSkebbyCredit
        '
        Me.LabelSkebbyCredit.AutoSize = True
        Me.LabelSkebbyCredit.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelSkebbyCredit.Location = New System.Drawing.Point(3, 106)
        Me.LabelSkebbyCredit.Name = "LabelSkebbyCredit"
        Me.LabelSkebbyCredit.Size = New System.Drawing.Size(63, 13)
        Me.LabelSkebbyCredit.TabIndex = 6
        Me.LabelSkebbyCredit.Tag = "TAG313"
        Me.LabelSkebbyCredit.Text = "Skebby info"
        '
        'ButtonSkebbyConnect
        '
        Me.ButtonSkebbyConnect.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonSkebbyConnect.Location = New System.Drawing.Point(3, 83)
        Me.ButtonSkebbyConnect.Name = "ButtonSkebbyConnect"
        Me.ButtonSkebbyConnect.Size = New System.Drawing.Size(224, 23)
        Me.ButtonSkebbyConnect.TabIndex = 4
        Me.ButtonSkebbyConnect.Tag = "BTMA2"
        Me.ButtonSkebbyConnect.Text = "Connetti"
        Me.ButtonSkebbyConnect.UseVisualStyleBackColor = True
        '
        'ButtonSaveSkebby
        '
        Me.ButtonSaveSkebby.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonSaveSkebby.Location = New System.Drawing.Point(3, 60)
        Me.ButtonSaveSkebby.Name = "ButtonSaveSkebby"
        Me.ButtonSaveSkebby.Size = New System.Drawing.Size(224, 23)
        Me.ButtonSaveSkebby.TabIndex = 12
        Me.ButtonSaveSkebby.Tag = "TAG317"
        Me.ButtonSaveSkebby.Text = "Salva credenziali"
        Me.ButtonSaveSkebby.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.TextBoxSkebbyPassword)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 38)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(224, 22)
        Me.Panel3.TabIndex = 14
        Me.Panel3.Tag = "DONTLOAD"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Location = New System.Drawing.Point(138, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Tag = "LBSE97"
        Me.Label32.Text = "Password"
        '
        'TextBoxSkebbyPassword
        '
        Me.TextBoxSkebbyPassword.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBoxSkebbyPassword.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxSkebbyPassword.Name = "TextBoxSkebbyPassword"
        Me.TextBoxSkebbyPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxSkebbyPassword.ShortcutsEnabled = False
        Me.TextBoxSkebbyPassword.Size = New System.Drawing.Size(138, 20)
        Me.TextBoxSkebbyPassword.TabIndex = 5
        Me.TextBoxSkebbyPassword.Tag = "DONTLOAD"
        Me.TextBoxSkebbyPassword.Text = "password"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.TextBoxSkebbyUsername)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(224, 22)
        Me.Panel2.TabIndex = 13
        Me.Panel2.Tag = "DONTLOAD"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Location = New System.Drawing.Point(138, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(55, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Tag = "LBSE104"
        Me.Label25.Text = "Username"
        '
        'TextBoxSkebbyUsername
        '
        Me.TextBoxSkebbyUsername.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBoxSkebbyUsername.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxSkebbyUsername.Name = "TextBoxSkebbyUsername"
        Me.TextBoxSkebbyUsername.Size = New System.Drawing.Size(138, 20)
        Me.TextBoxSkebbyUsername.TabIndex = 1
        Me.TextBoxSkebbyUsername.Tag = "DONTLOAD"
        Me.TextBoxSkebbyUsername.Text = "username"
        '
        'ButtonSkebbySend
        '
        Me.ButtonSkebbySend.Location = New System.Drawing.Point(12, 256)
        Me.ButtonSkebbySend.Name = "ButtonSkebbySend"
        Me.ButtonSkebbySend.Size = New System.Drawing.Size(145, 23)
        Me.ButtonSkebbySend.TabIndex = 9
        Me.ButtonSkebbySend.Tag = "TAG310"
        Me.ButtonSkebbySend.Text = "Invia"
        Me.ButtonSkebbySend.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(160, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Tag = "TAG319"
        Me.Label10.Text = "Tipologia messaggio"
        '
        'TextBoxSkebbyDestin
        '
        Me.TextBoxSkebbyDestin.Location = New System.Drawing.Point(11, 218)
        Me.TextBoxSkebbyDestin.Name = "TextBoxSkebbyDestin"
        Me.TextBoxSkebbyDestin.Size = New System.Drawing.Size(145, 20)
        Me.TextBoxSkebbyDestin.TabIndex = 7
        Me.TextBoxSkebbyDestin.Tag = "DONTLOAD"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(224, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Tag = "TAG308"
        Me.Label9.Text = "Testo del messaggio"
        '
        'CheckBoxSkebbyHMILettura
        '
        Me.CheckBoxSkebbyHMILettura.AutoSize = True
        Me.CheckBoxSkebbyHMILettura.Checked = True
        Me.CheckBoxSkebbyHMILettura.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSkebbyHMILettura.Location = New System.Drawing.Point(11, 194)
        Me.CheckBoxSkebbyHMILettura.Name = "CheckBoxSkebbyHMILettura"
        Me.CheckBoxSkebbyHMILettura.Size = New System.Drawing.Size(105, 17)
        Me.CheckBoxSkebbyHMILettura.TabIndex = 16
        Me.CheckBoxSkebbyHMILettura.Tag = "TAG321"
        Me.CheckBoxSkebbyHMILettura.Text = "Notifica di lettura"
        Me.CheckBoxSkebbyHMILettura.UseVisualStyleBackColor = True
        '
        'PanelSkebbyHMIMsgCfg
        '
        Me.PanelSkebbyHMIMsgCfg.Controls.Add(Me.Label11)
        Me.PanelSkebbyHMIMsgCfg.Controls.Add(Me.TextBoxSkebbyHMIMsgID)
        Me.PanelSkebbyHMIMsgCfg.Location = New System.Drawing.Point(11, 142)
        Me.PanelSkebbyHMIMsgCfg.Name = "PanelSkebbyHMIMsgCfg"
        Me.PanelSkebbyHMIMsgCfg.Size = New System.Drawing.Size(248, 26)
        Me.PanelSkebbyHMIMsgCfg.TabIndex = 17
        Me.PanelSkebbyHMIMsgCfg.Tag = "DONTLOAD"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(151, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Tag = "TAG322"
        Me.Label11.Text = "ID messaggio"
        '
        'TextBoxSkebbyHMIMsgID
        '
        Me.TextBoxSkebbyHMIMsgID.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxSkebbyHMIMsgID.Name = "TextBoxSkebbyHMIMsgID"
        Me.TextBoxSkebbyHMIMsgID.Size = New System.Drawing.Size(146, 20)
        Me.TextBoxSkebbyHMIMsgID.TabIndex = 8
        Me.TextBoxSkebbyHMIMsgID.Tag = "DONTLOAD"
        '
        'CheckBoxSkebbyHMIFormat
        '
        Me.CheckBoxSkebbyHMIFormat.AutoSize = True
        Me.CheckBoxSkebbyHMIFormat.Checked = True
        Me.CheckBoxSkebbyHMIFormat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSkebbyHMIFormat.Location = New System.Drawing.Point(11, 174)
        Me.CheckBoxSkebbyHMIFormat.Name = "CheckBoxSkebbyHMIFormat"
        Me.CheckBoxSkebbyHMIFormat.Size = New System.Drawing.Size(157, 17)
        Me.CheckBoxSkebbyHMIFormat.TabIndex = 9
    End Sub

End Class
