<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingMEA
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingMEA))
        Me.SFDEsporta = New System.Windows.Forms.SaveFileDialog
        Me.OFDImporta = New System.Windows.Forms.OpenFileDialog
        Me.BMEASpeedAdvanced = New System.Windows.Forms.Button
        Me.ButtonMEASpeed = New System.Windows.Forms.Button
        Me.BGotoMain = New System.Windows.Forms.Button
        Me.GBMEASpeedLimit = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TextBoxMeaVOutMaxB = New System.Windows.Forms.TextBox
        Me.TextBoxMeaVOutMaxA = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxMeaVOutMinB = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxMeaVOutMinA = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBoxMeaVInMax = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxMeaVInMin = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.NOT_RadioButtonSpeedLimFromMELVARIA = New System.Windows.Forms.RadioButton
        Me.RadioButtonSpeedLimFromMELVARIA = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.NOT_RadioButtonSpeedFromMELVARIA = New System.Windows.Forms.RadioButton
        Me.RadioButtonSpeedFromMELVARIA = New System.Windows.Forms.RadioButton
        Me.TextBoxMeaSpeedCoef = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxMeaLimit = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonLeggiSpeedLimit = New System.Windows.Forms.Button
        Me.ButtonScrviSpeedLimit = New System.Windows.Forms.Button
        Me.GBPB = New System.Windows.Forms.GroupBox
        Me.PB = New System.Windows.Forms.ProgressBar
        Me.GroupBoxMEASpeedAdvanced = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TextBoxPID_ILimit_Max = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBoxPID_DLimit_Max = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBoxPID_PLimit_Max = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBoxPIDMax = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBoxPIDMin = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ButtonLeggiSpeedLimAdv = New System.Windows.Forms.Button
        Me.ButtonScriviSpeedLimitAdv = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBoxPID_PLimit_Min = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBoxPID_DLimit_Min = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBoxPID_ILimit_Min = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBoxPID_Errore_Max = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBoxPID_Errore_Min = New System.Windows.Forms.TextBox
        Me.GBMEASpeedLimit.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBPB.SuspendLayout()
        Me.GroupBoxMEASpeedAdvanced.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'SFDEsporta
        '
        Me.SFDEsporta.Tag = "DONTLOAD"
        '
        'OFDImporta
        '
        Me.OFDImporta.Tag = "DONTLOAD"
        '
        'BMEASpeedAdvanced
        '
        Me.BMEASpeedAdvanced.Location = New System.Drawing.Point(7, 46)
        Me.BMEASpeedAdvanced.Name = "BMEASpeedAdvanced"
        Me.BMEASpeedAdvanced.Size = New System.Drawing.Size(109, 23)
        Me.BMEASpeedAdvanced.TabIndex = 51
        Me.BMEASpeedAdvanced.Tag = "TAG266"
        Me.BMEASpeedAdvanced.Text = "Avanzate limitatore"
        Me.BMEASpeedAdvanced.UseVisualStyleBackColor = True
        '
        'ButtonMEASpeed
        '
        Me.ButtonMEASpeed.Location = New System.Drawing.Point(7, 18)
        Me.ButtonMEASpeed.Name = "ButtonMEASpeed"
        Me.ButtonMEASpeed.Size = New System.Drawing.Size(109, 23)
        Me.ButtonMEASpeed.TabIndex = 49
        Me.ButtonMEASpeed.Tag = "TAG265"
        Me.ButtonMEASpeed.Text = "Limitatore"
        Me.ButtonMEASpeed.UseVisualStyleBackColor = True
        '
        'BGotoMain
        '
        Me.BGotoMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BGotoMain.Location = New System.Drawing.Point(7, 418)
        Me.BGotoMain.Name = "BGotoMain"
        Me.BGotoMain.Size = New System.Drawing.Size(109, 23)
        Me.BGotoMain.TabIndex = 48
        Me.BGotoMain.Tag = "BTSM3"
        Me.BGotoMain.Text = "Exit"
        Me.BGotoMain.UseVisualStyleBackColor = True
        '
        'GBMEASpeedLimit
        '
        Me.GBMEASpeedLimit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBMEASpeedLimit.Controls.Add(Me.GroupBox4)
        Me.GBMEASpeedLimit.Controls.Add(Me.GroupBox3)
        Me.GBMEASpeedLimit.Controls.Add(Me.GroupBox2)
        Me.GBMEASpeedLimit.Controls.Add(Me.GroupBox1)
        Me.GBMEASpeedLimit.Controls.Add(Me.TextBoxMeaSpeedCoef)
        Me.GBMEASpeedLimit.Controls.Add(Me.Label2)
        Me.GBMEASpeedLimit.Controls.Add(Me.TextBoxMeaLimit)
        Me.GBMEASpeedLimit.Controls.Add(Me.Label1)
        Me.GBMEASpeedLimit.Controls.Add(Me.ButtonLeggiSpeedLimit)
        Me.GBMEASpeedLimit.Controls.Add(Me.ButtonScrviSpeedLimit)
        Me.GBMEASpeedLimit.Location = New System.Drawing.Point(123, 12)
        Me.GBMEASpeedLimit.Name = "GBMEASpeedLimit"
        Me.GBMEASpeedLimit.Size = New System.Drawing.Size(521, 429)
        Me.GBMEASpeedLimit.TabIndex = 52
        Me.GBMEASpeedLimit.TabStop = False
        Me.GBMEASpeedLimit.Tag = "TAG265"
        Me.GBMEASpeedLimit.Text = "Limitatore"
        Me.GBMEASpeedLimit.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxMeaVOutMaxB)
        Me.GroupBox4.Controls.Add(Me.TextBoxMeaVOutMaxA)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextBoxMeaVOutMinB)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.TextBoxMeaVOutMinA)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 236)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(295, 139)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "TAG272"
        Me.GroupBox4.Text = "Calibrazione uscita"
        '
        'TextBoxMeaVOutMaxB
        '
        Me.TextBoxMeaVOutMaxB.Location = New System.Drawing.Point(6, 110)
        Me.TextBoxMeaVOutMaxB.Name = "TextBoxMeaVOutMaxB"
        Me.TextBoxMeaVOutMaxB.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaVOutMaxB.TabIndex = 3
        Me.TextBoxMeaVOutMaxB.Tag = "DONTLOAD"
        '
        'TextBoxMeaVOutMaxA
        '
        Me.TextBoxMeaVOutMaxA.Location = New System.Drawing.Point(6, 45)
        Me.TextBoxMeaVOutMaxA.Name = "TextBoxMeaVOutMaxA"
        Me.TextBoxMeaVOutMaxA.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaVOutMaxA.TabIndex = 3
        Me.TextBoxMeaVOutMaxA.Tag = "DONTLOAD"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(112, 113)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Tag = "TAG278"
        Me.Label8.Text = "Tensione massima B"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(112, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Tag = "TAG276"
        Me.Label5.Text = "Tensione massima A"
        '
        'TextBoxMeaVOutMinB
        '
        Me.TextBoxMeaVOutMinB.Location = New System.Drawing.Point(6, 84)
        Me.TextBoxMeaVOutMinB.Name = "TextBoxMeaVOutMinB"
        Me.TextBoxMeaVOutMinB.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaVOutMinB.TabIndex = 3
        Me.TextBoxMeaVOutMinB.Tag = "DONTLOAD"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(112, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Tag = "TAG277"
        Me.Label7.Text = "Tensione minima B"
        '
        'TextBoxMeaVOutMinA
        '
        Me.TextBoxMeaVOutMinA.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxMeaVOutMinA.Name = "TextBoxMeaVOutMinA"
        Me.TextBoxMeaVOutMinA.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaVOutMinA.TabIndex = 3
        Me.TextBoxMeaVOutMinA.Tag = "DONTLOAD"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(112, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Tag = "TAG275"
        Me.Label6.Text = "Tensione minima A"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxMeaVInMax)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TextBoxMeaVInMin)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 157)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(295, 73)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "TAG295"
        Me.GroupBox3.Text = "Calibrazione pedale"
        '
        'TextBoxMeaVInMax
        '
        Me.TextBoxMeaVInMax.Location = New System.Drawing.Point(6, 45)
        Me.TextBoxMeaVInMax.Name = "TextBoxMeaVInMax"
        Me.TextBoxMeaVInMax.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaVInMax.TabIndex = 3
        Me.TextBoxMeaVInMax.Tag = "DONTLOAD"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(112, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Tag = "TAG274"
        Me.Label4.Text = "Tensione massima pedale"
        '
        'TextBoxMeaVInMin
        '
        Me.TextBoxMeaVInMin.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxMeaVInMin.Name = "TextBoxMeaVInMin"
        Me.TextBoxMeaVInMin.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaVInMin.TabIndex = 3
        Me.TextBoxMeaVInMin.Tag = "DONTLOAD"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(112, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "TAG273"
        Me.Label3.Text = "Tensione minima pedale"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NOT_RadioButtonSpeedLimFromMELVARIA)
        Me.GroupBox2.Controls.Add(Me.RadioButtonSpeedLimFromMELVARIA)
        Me.GroupBox2.Location = New System.Drawing.Point(139, 83)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(168, 68)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "TAG270"
        Me.GroupBox2.Text = "Sorgente limite di velocità"
        '
        'NOT_RadioButtonSpeedLimFromMELVARIA
        '
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.AutoSize = True
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.Location = New System.Drawing.Point(6, 42)
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.Name = "NOT_RadioButtonSpeedLimFromMELVARIA"
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.Size = New System.Drawing.Size(48, 17)
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.TabIndex = 0
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.TabStop = True
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.Tag = "TAG271"
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.Text = "MEA"
        Me.NOT_RadioButtonSpeedLimFromMELVARIA.UseVisualStyleBackColor = True
        '
        'RadioButtonSpeedLimFromMELVARIA
        '
        Me.RadioButtonSpeedLimFromMELVARIA.AutoSize = True
        Me.RadioButtonSpeedLimFromMELVARIA.Location = New System.Drawing.Point(6, 19)
        Me.RadioButtonSpeedLimFromMELVARIA.Name = "RadioButtonSpeedLimFromMELVARIA"
        Me.RadioButtonSpeedLimFromMELVARIA.Size = New System.Drawing.Size(49, 17)
        Me.RadioButtonSpeedLimFromMELVARIA.TabIndex = 0
        Me.RadioButtonSpeedLimFromMELVARIA.TabStop = True
        Me.RadioButtonSpeedLimFromMELVARIA.Tag = "ST278"
        Me.RadioButtonSpeedLimFromMELVARIA.Text = "KeyOne"
        Me.RadioButtonSpeedLimFromMELVARIA.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NOT_RadioButtonSpeedFromMELVARIA)
        Me.GroupBox1.Controls.Add(Me.RadioButtonSpeedFromMELVARIA)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(121, 68)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "TAG269"
        Me.GroupBox1.Text = "Sorgente velocità"
        '
        'NOT_RadioButtonSpeedFromMELVARIA
        '
        Me.NOT_RadioButtonSpeedFromMELVARIA.AutoSize = True
        Me.NOT_RadioButtonSpeedFromMELVARIA.Location = New System.Drawing.Point(6, 42)
        Me.NOT_RadioButtonSpeedFromMELVARIA.Name = "NOT_RadioButtonSpeedFromMELVARIA"
        Me.NOT_RadioButtonSpeedFromMELVARIA.Size = New System.Drawing.Size(48, 17)
        Me.NOT_RadioButtonSpeedFromMELVARIA.TabIndex = 0
        Me.NOT_RadioButtonSpeedFromMELVARIA.TabStop = True
        Me.NOT_RadioButtonSpeedFromMELVARIA.Tag = "TAG271"
        Me.NOT_RadioButtonSpeedFromMELVARIA.Text = "MEA"
        Me.NOT_RadioButtonSpeedFromMELVARIA.UseVisualStyleBackColor = True
        '
        'RadioButtonSpeedFromMELVARIA
        '
        Me.RadioButtonSpeedFromMELVARIA.AutoSize = True
        Me.RadioButtonSpeedFromMELVARIA.Location = New System.Drawing.Point(6, 19)
        Me.RadioButtonSpeedFromMELVARIA.Name = "RadioButtonSpeedFromMELVARIA"
        Me.RadioButtonSpeedFromMELVARIA.Size = New System.Drawing.Size(49, 17)
        Me.RadioButtonSpeedFromMELVARIA.TabIndex = 0
        Me.RadioButtonSpeedFromMELVARIA.TabStop = True
        Me.RadioButtonSpeedFromMELVARIA.Tag = "ST278"
        Me.RadioButtonSpeedFromMELVARIA.Text = "KeyOne"
        Me.RadioButtonSpeedFromMELVARIA.UseVisualStyleBackColor = True
        '
        'TextBoxMeaSpeedCoef
        '
        Me.TextBoxMeaSpeedCoef.Location = New System.Drawing.Point(12, 51)
        Me.TextBoxMeaSpeedCoef.Name = "TextBoxMeaSpeedCoef"
        Me.TextBoxMeaSpeedCoef.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaSpeedCoef.TabIndex = 3
        Me.TextBoxMeaSpeedCoef.Tag = "DONTLOAD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Tag = "TAG268"
        Me.Label2.Text = "Coefficiente calcolo velocità (contaimpulsi)"
        '
        'TextBoxMeaLimit
        '
        Me.TextBoxMeaLimit.Location = New System.Drawing.Point(12, 25)
        Me.TextBoxMeaLimit.Name = "TextBoxMeaLimit"
        Me.TextBoxMeaLimit.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxMeaLimit.TabIndex = 3
        Me.TextBoxMeaLimit.Tag = "DONTLOAD"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(118, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Tag = "TAG267"
        Me.Label1.Text = "Massima velocità (interno)"
        '
        'ButtonLeggiSpeedLimit
        '
        Me.ButtonLeggiSpeedLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLeggiSpeedLimit.Location = New System.Drawing.Point(364, 399)
        Me.ButtonLeggiSpeedLimit.Name = "ButtonLeggiSpeedLimit"
        Me.ButtonLeggiSpeedLimit.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLeggiSpeedLimit.TabIndex = 1
        Me.ButtonLeggiSpeedLimit.Tag = "BTSM8"
        Me.ButtonLeggiSpeedLimit.Text = "Leggi"
        Me.ButtonLeggiSpeedLimit.UseVisualStyleBackColor = True
        '
        'ButtonScrviSpeedLimit
        '
        Me.ButtonScrviSpeedLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonScrviSpeedLimit.Location = New System.Drawing.Point(445, 399)
        Me.ButtonScrviSpeedLimit.Name = "ButtonScrviSpeedLimit"
        Me.ButtonScrviSpeedLimit.Size = New System.Drawing.Size(75, 23)
        Me.ButtonScrviSpeedLimit.TabIndex = 0
        Me.ButtonScrviSpeedLimit.Tag = "BTSM9"
        Me.ButtonScrviSpeedLimit.Text = "Scrivi"
        Me.ButtonScrviSpeedLimit.UseVisualStyleBackColor = True
        '
        'GBPB
        '
        Me.GBPB.Controls.Add(Me.PB)
        Me.GBPB.Location = New System.Drawing.Point(123, 50)
        Me.GBPB.Name = "GBPB"
        Me.GBPB.Size = New System.Drawing.Size(510, 130)
        Me.GBPB.TabIndex = 61
        Me.GBPB.TabStop = False
        Me.GBPB.Tag = "DONTLOAD"
        Me.GBPB.Visible = False
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(43, 41)
        Me.PB.Maximum = 50
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(440, 31)
        Me.PB.TabIndex = 1
        Me.PB.Tag = "DONTLOAD"
        '
        'GroupBoxMEASpeedAdvanced
        '
        Me.GroupBoxMEASpeedAdvanced.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxMEASpeedAdvanced.Controls.Add(Me.GroupBox6)
        Me.GroupBoxMEASpeedAdvanced.Controls.Add(Me.TextBoxPIDMax)
        Me.GroupBoxMEASpeedAdvanced.Controls.Add(Me.Label15)
        Me.GroupBoxMEASpeedAdvanced.Controls.Add(Me.TextBoxPIDMin)
        Me.GroupBoxMEASpeedAdvanced.Controls.Add(Me.Label16)
        Me.GroupBoxMEASpeedAdvanced.Controls.Add(Me.ButtonLeggiSpeedLimAdv)
        Me.GroupBoxMEASpeedAdvanced.Controls.Add(Me.ButtonScriviSpeedLimitAdv)
        Me.GroupBoxMEASpeedAdvanced.Location = New System.Drawing.Point(123, 12)
        Me.GroupBoxMEASpeedAdvanced.Name = "GroupBoxMEASpeedAdvanced"
        Me.GroupBoxMEASpeedAdvanced.Size = New System.Drawing.Size(521, 429)
        Me.GroupBoxMEASpeedAdvanced.TabIndex = 62
        Me.GroupBoxMEASpeedAdvanced.TabStop = False
        Me.GroupBoxMEASpeedAdvanced.Tag = "TAG266"
        Me.GroupBoxMEASpeedAdvanced.Text = "Avanzate limitatore"
        Me.GroupBoxMEASpeedAdvanced.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_Errore_Min)
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_ILimit_Min)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_ILimit_Max)
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_Errore_Max)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_DLimit_Max)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_PLimit_Max)
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_DLimit_Min)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.TextBoxPID_PLimit_Min)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 77)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(295, 263)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "TAG279"
        Me.GroupBox6.Text = "Limiti funzione PID"
        '
        'TextBoxPID_ILimit_Max
        '
        Me.TextBoxPID_ILimit_Max.Location = New System.Drawing.Point(6, 133)
        Me.TextBoxPID_ILimit_Max.Name = "TextBoxPID_ILimit_Max"
        Me.TextBoxPID_ILimit_Max.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_ILimit_Max.TabIndex = 3
        Me.TextBoxPID_ILimit_Max.Tag = "DONTLOAD"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(112, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Tag = "TAG284"
        Me.Label10.Text = "Limite Integrale MAX"
        '
        'TextBoxPID_DLimit_Max
        '
        Me.TextBoxPID_DLimit_Max.Location = New System.Drawing.Point(6, 159)
        Me.TextBoxPID_DLimit_Max.Name = "TextBoxPID_DLimit_Max"
        Me.TextBoxPID_DLimit_Max.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_DLimit_Max.TabIndex = 3
        Me.TextBoxPID_DLimit_Max.Tag = "DONTLOAD"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(112, 162)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Tag = "TAG285"
        Me.Label11.Text = "Limite Derivata MAX"
        '
        'TextBoxPID_PLimit_Max
        '
        Me.TextBoxPID_PLimit_Max.Location = New System.Drawing.Point(6, 107)
        Me.TextBoxPID_PLimit_Max.Name = "TextBoxPID_PLimit_Max"
        Me.TextBoxPID_PLimit_Max.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_PLimit_Max.TabIndex = 3
        Me.TextBoxPID_PLimit_Max.Tag = "DONTLOAD"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(112, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(127, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Tag = "TAG283"
        Me.Label12.Text = "Limite Proporzionale MAX"
        '
        'TextBoxPIDMax
        '
        Me.TextBoxPIDMax.Location = New System.Drawing.Point(12, 51)
        Me.TextBoxPIDMax.Name = "TextBoxPIDMax"
        Me.TextBoxPIDMax.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPIDMax.TabIndex = 3
        Me.TextBoxPIDMax.Tag = "DONTLOAD"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(118, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Tag = "TAG282"
        Me.Label15.Text = "PID Massimo"
        '
        'TextBoxPIDMin
        '
        Me.TextBoxPIDMin.Location = New System.Drawing.Point(12, 25)
        Me.TextBoxPIDMin.Name = "TextBoxPIDMin"
        Me.TextBoxPIDMin.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPIDMin.TabIndex = 3
        Me.TextBoxPIDMin.Tag = "DONTLOAD"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(118, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Tag = "TAG281"
        Me.Label16.Text = "PID Minimo"
        '
        'ButtonLeggiSpeedLimAdv
        '
        Me.ButtonLeggiSpeedLimAdv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLeggiSpeedLimAdv.Location = New System.Drawing.Point(364, 399)
        Me.ButtonLeggiSpeedLimAdv.Name = "ButtonLeggiSpeedLimAdv"
        Me.ButtonLeggiSpeedLimAdv.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLeggiSpeedLimAdv.TabIndex = 1
        Me.ButtonLeggiSpeedLimAdv.Tag = "BTSM8"
        Me.ButtonLeggiSpeedLimAdv.Text = "Leggi"
        Me.ButtonLeggiSpeedLimAdv.UseVisualStyleBackColor = True
        '
        'ButtonScriviSpeedLimitAdv
        '
        Me.ButtonScriviSpeedLimitAdv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonScriviSpeedLimitAdv.Location = New System.Drawing.Point(445, 399)
        Me.ButtonScriviSpeedLimitAdv.Name = "ButtonScriviSpeedLimitAdv"
        Me.ButtonScriviSpeedLimitAdv.Size = New System.Drawing.Size(75, 23)
        Me.ButtonScriviSpeedLimitAdv.TabIndex = 0
        Me.ButtonScriviSpeedLimitAdv.Tag = "BTSM9"
        Me.ButtonScriviSpeedLimitAdv.Text = "Scrivi"
        Me.ButtonScriviSpeedLimitAdv.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(112, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Tag = "TAG296"
        Me.Label9.Text = "Limite Proporzionale MIN"
        '
        'TextBoxPID_PLimit_Min
        '
        Me.TextBoxPID_PLimit_Min.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxPID_PLimit_Min.Name = "TextBoxPID_PLimit_Min"
        Me.TextBoxPID_PLimit_Min.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_PLimit_Min.TabIndex = 3
        Me.TextBoxPID_PLimit_Min.Tag = "DONTLOAD"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(112, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Tag = "TAG298"
        Me.Label13.Text = "Limite Derivata MIN"
        '
        'TextBoxPID_DLimit_Min
        '
        Me.TextBoxPID_DLimit_Min.Location = New System.Drawing.Point(6, 71)
        Me.TextBoxPID_DLimit_Min.Name = "TextBoxPID_DLimit_Min"
        Me.TextBoxPID_DLimit_Min.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_DLimit_Min.TabIndex = 3
        Me.TextBoxPID_DLimit_Min.Tag = "DONTLOAD"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(112, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Tag = "TAG297"
        Me.Label14.Text = "Limite Integrale MIN"
        '
        'TextBoxPID_ILimit_Min
        '
        Me.TextBoxPID_ILimit_Min.Location = New System.Drawing.Point(6, 45)
        Me.TextBoxPID_ILimit_Min.Name = "TextBoxPID_ILimit_Min"
        Me.TextBoxPID_ILimit_Min.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_ILimit_Min.TabIndex = 3
        Me.TextBoxPID_ILimit_Min.Tag = "DONTLOAD"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(112, 233)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Tag = "TAG300"
        Me.Label17.Text = "Errore massimo"
        '
        'TextBoxPID_Errore_Max
        '
        Me.TextBoxPID_Errore_Max.Location = New System.Drawing.Point(6, 230)
        Me.TextBoxPID_Errore_Max.Name = "TextBoxPID_Errore_Max"
        Me.TextBoxPID_Errore_Max.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_Errore_Max.TabIndex = 3
        Me.TextBoxPID_Errore_Max.Tag = "DONTLOAD"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(112, 207)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Tag = "TAG299"
        Me.Label18.Text = "Errore minimo"
        '
        'TextBoxPID_Errore_Min
        '
        Me.TextBoxPID_Errore_Min.Location = New System.Drawing.Point(6, 204)
        Me.TextBoxPID_Errore_Min.Name = "TextBoxPID_Errore_Min"
        Me.TextBoxPID_Errore_Min.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPID_Errore_Min.TabIndex = 3
        Me.TextBoxPID_Errore_Min.Tag = "DONTLOAD"
        '
        'SettingMEA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 452)
        Me.Controls.Add(Me.BMEASpeedAdvanced)
        Me.Controls.Add(Me.ButtonMEASpeed)
        Me.Controls.Add(Me.BGotoMain)
        Me.Controls.Add(Me.GroupBoxMEASpeedAdvanced)
        Me.Controls.Add(Me.GBMEASpeedLimit)
        Me.Controls.Add(Me.GBPB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingMEA"
        Me.Tag = "FRSM0"
        Me.Text = "Setting"
        Me.GBMEASpeedLimit.ResumeLayout(False)
        Me.GBMEASpeedLimit.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBPB.ResumeLayout(False)
        Me.GroupBoxMEASpeedAdvanced.ResumeLayout(False)
        Me.GroupBoxMEASpeedAdvanced.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SFDEsporta As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OFDImporta As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BMEASpeedAdvanced As System.Windows.Forms.Button
    Friend WithEvents ButtonMEASpeed As System.Windows.Forms.Button
    Friend WithEvents BGotoMain As System.Windows.Forms.Button
    Friend WithEvents GBMEASpeedLimit As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMeaLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonLeggiSpeedLimit As System.Windows.Forms.Button
    Friend WithEvents ButtonScrviSpeedLimit As System.Windows.Forms.Button
    Friend WithEvents GBPB As System.Windows.Forms.GroupBox
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBoxMeaSpeedCoef As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NOT_RadioButtonSpeedLimFromMELVARIA As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSpeedLimFromMELVARIA As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NOT_RadioButtonSpeedFromMELVARIA As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSpeedFromMELVARIA As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMeaVOutMaxB As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMeaVOutMaxA As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMeaVOutMinB As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMeaVOutMinA As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMeaVInMax As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMeaVInMin As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMEASpeedAdvanced As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxPID_ILimit_Max As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPID_DLimit_Max As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPID_PLimit_Max As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPIDMax As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPIDMin As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ButtonLeggiSpeedLimAdv As System.Windows.Forms.Button
    Friend WithEvents ButtonScriviSpeedLimitAdv As System.Windows.Forms.Button
    Friend WithEvents TextBoxPID_ILimit_Min As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPID_DLimit_Min As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPID_PLimit_Min As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPID_Errore_Min As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPID_Errore_Max As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
