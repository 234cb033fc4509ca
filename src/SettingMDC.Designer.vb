<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingMDC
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingMDC))
        Me.BGotoMain = New System.Windows.Forms.Button()
        Me.BMDCContatori = New System.Windows.Forms.Button()
        Me.GBMDCContatori = New System.Windows.Forms.GroupBox()
        Me.BMDCSalvaContatori = New System.Windows.Forms.Button()
        Me.GBIN1 = New System.Windows.Forms.GroupBox()
        Me.TBMDCTOre = New System.Windows.Forms.TextBox()
        Me.LMDCTOre = New System.Windows.Forms.Label()
        Me.TBMDCTMGiri = New System.Windows.Forms.TextBox()
        Me.LMDCTMgiri = New System.Windows.Forms.Label()
        Me.TBMDCTKGiri = New System.Windows.Forms.TextBox()
        Me.LMDCTKgiri = New System.Windows.Forms.Label()
        Me.BMDCAggiornaContatori = New System.Windows.Forms.Button()
        Me.GBI2 = New System.Windows.Forms.GroupBox()
        Me.TBMDCFOre = New System.Windows.Forms.TextBox()
        Me.LMDCFOre = New System.Windows.Forms.Label()
        Me.TBMDCFMgiri = New System.Windows.Forms.TextBox()
        Me.TBMDCFKgiri = New System.Windows.Forms.TextBox()
        Me.LMDCFKgiri = New System.Windows.Forms.Label()
        Me.LMDCFMgiri = New System.Windows.Forms.Label()
        Me.BMDCIO = New System.Windows.Forms.Button()
        Me.GBMDCIO = New System.Windows.Forms.GroupBox()
        Me.CBMDCContatoriPosNeg = New System.Windows.Forms.CheckBox()
        Me.CBMDCSorgenteGiri = New System.Windows.Forms.ComboBox()
        Me.CBMDCAvvioContatoriF = New System.Windows.Forms.ComboBox()
        Me.LMDCAvvioContatoriF = New System.Windows.Forms.Label()
        Me.TBMDCDiv8 = New System.Windows.Forms.TextBox()
        Me.LMDCDiv8 = New System.Windows.Forms.Label()
        Me.TBMDCDiv7 = New System.Windows.Forms.TextBox()
        Me.LMDCDiv7 = New System.Windows.Forms.Label()
        Me.LMDCSorgenteGiri = New System.Windows.Forms.Label()
        Me.TBMDCAvvioMotore = New System.Windows.Forms.TextBox()
        Me.LMMDCAvvioMotore = New System.Windows.Forms.Label()
        Me.BMDCIOAggiorna = New System.Windows.Forms.Button()
        Me.BMDCIOSalva = New System.Windows.Forms.Button()
        Me.BMDCSetupRTC = New System.Windows.Forms.Button()
        Me.BMDCParametri = New System.Windows.Forms.Button()
        Me.GBMDCParametri = New System.Windows.Forms.GroupBox()
        Me.PBConf = New System.Windows.Forms.ProgressBar()
        Me.BImportaSuMDC = New System.Windows.Forms.Button()
        Me.BGenerafileconf = New System.Windows.Forms.Button()
        Me.OFDImporta = New System.Windows.Forms.OpenFileDialog()
        Me.SFDEsporta = New System.Windows.Forms.SaveFileDialog()
        Me.GBMDCSetupRTC = New System.Windows.Forms.GroupBox()
        Me.BMDCRTCAggiorna = New System.Windows.Forms.Button()
        Me.BMDCRTCSalva = New System.Windows.Forms.Button()
        Me.CBRTCMDT = New System.Windows.Forms.CheckBox()
        Me.LRTCData = New System.Windows.Forms.Label()
        Me.LRTCOra = New System.Windows.Forms.Label()
        Me.TBRTCData = New System.Windows.Forms.TextBox()
        Me.TBRTCOra = New System.Windows.Forms.TextBox()
        Me.BMDCSincronizzaRTC = New System.Windows.Forms.Button()
        Me.BGain = New System.Windows.Forms.Button()
        Me.GBGain = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBG0 = New System.Windows.Forms.TextBox()
        Me.TBG8 = New System.Windows.Forms.TextBox()
        Me.BGainLeggi = New System.Windows.Forms.Button()
        Me.BScriviGain = New System.Windows.Forms.Button()
        Me.TBG7 = New System.Windows.Forms.TextBox()
        Me.TBG6 = New System.Windows.Forms.TextBox()
        Me.TBG5 = New System.Windows.Forms.TextBox()
        Me.TBG4 = New System.Windows.Forms.TextBox()
        Me.TBG3 = New System.Windows.Forms.TextBox()
        Me.TBG1 = New System.Windows.Forms.TextBox()
        Me.TBG2 = New System.Windows.Forms.TextBox()
        Me.GBPB = New System.Windows.Forms.GroupBox()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.ButtonMDCCANMsgGen = New System.Windows.Forms.Button()
        Me.GroupBoxCanGen = New System.Windows.Forms.GroupBox()
        Me.DataGridViewCanGen = New System.Windows.Forms.DataGridView()
        Me.CanGenSource = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.NumericUpDownHex = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownDec = New System.Windows.Forms.NumericUpDown()
        Me.ButtonResetCanGen = New System.Windows.Forms.Button()
        Me.ButtonReadCanGen = New System.Windows.Forms.Button()
        Me.ButtonWriteCanGen = New System.Windows.Forms.Button()
        Me.ButtonScalingAI = New System.Windows.Forms.Button()
        Me.GroupBoxSetupAIMDC = New System.Windows.Forms.GroupBox()
        Me.DGWSetupAIMDC = New System.Windows.Forms.DataGridView()
        Me.STSetupAIMDT01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ButtonResetScaling = New System.Windows.Forms.Button()
        Me.ButtonLeggiAIMDC = New System.Windows.Forms.Button()
        Me.ButtonSaveAIMDC = New System.Windows.Forms.Button()
        Me.ButtonDecConvert = New System.Windows.Forms.Button()
        Me.ButtonHexConvert = New System.Windows.Forms.Button()
        Me.GBMDCContatori.SuspendLayout()
        Me.GBIN1.SuspendLayout()
        Me.GBI2.SuspendLayout()
        Me.GBMDCIO.SuspendLayout()
        Me.GBMDCParametri.SuspendLayout()
        Me.GBMDCSetupRTC.SuspendLayout()
        Me.GBGain.SuspendLayout()
        Me.GBPB.SuspendLayout()
        Me.GroupBoxCanGen.SuspendLayout()
        CType(Me.DataGridViewCanGen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDownHex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSetupAIMDC.SuspendLayout()
        CType(Me.DGWSetupAIMDC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BGotoMain
        '
        Me.BGotoMain.Location = New System.Drawing.Point(12, 284)
        Me.BGotoMain.Name = "BGotoMain"
        Me.BGotoMain.Size = New System.Drawing.Size(109, 23)
        Me.BGotoMain.TabIndex = 1
        Me.BGotoMain.Tag = "BTSM3"
        Me.BGotoMain.Text = "Exit"
        Me.BGotoMain.UseVisualStyleBackColor = True
        '
        'BMDCContatori
        '
        Me.BMDCContatori.Location = New System.Drawing.Point(12, 18)
        Me.BMDCContatori.Name = "BMDCContatori"
        Me.BMDCContatori.Size = New System.Drawing.Size(109, 23)
        Me.BMDCContatori.TabIndex = 2
        Me.BMDCContatori.Tag = "BTSM6"
        Me.BMDCContatori.Text = "Contatori"
        Me.BMDCContatori.UseVisualStyleBackColor = True
        '
        'GBMDCContatori
        '
        Me.GBMDCContatori.Controls.Add(Me.BMDCSalvaContatori)
        Me.GBMDCContatori.Controls.Add(Me.GBIN1)
        Me.GBMDCContatori.Controls.Add(Me.BMDCAggiornaContatori)
        Me.GBMDCContatori.Controls.Add(Me.GBI2)
        Me.GBMDCContatori.Location = New System.Drawing.Point(127, 12)
        Me.GBMDCContatori.Name = "GBMDCContatori"
        Me.GBMDCContatori.Size = New System.Drawing.Size(510, 189)
        Me.GBMDCContatori.TabIndex = 3
        Me.GBMDCContatori.TabStop = False
        Me.GBMDCContatori.Tag = "GRSM3"
        Me.GBMDCContatori.Text = "Contatori"
        Me.GBMDCContatori.Visible = False
        '
        'BMDCSalvaContatori
        '
        Me.BMDCSalvaContatori.Location = New System.Drawing.Point(429, 158)
        Me.BMDCSalvaContatori.Name = "BMDCSalvaContatori"
        Me.BMDCSalvaContatori.Size = New System.Drawing.Size(75, 23)
        Me.BMDCSalvaContatori.TabIndex = 17
        Me.BMDCSalvaContatori.Tag = "BTSM13"
        Me.BMDCSalvaContatori.Text = "Scrivi"
        Me.BMDCSalvaContatori.UseVisualStyleBackColor = True
        '
        'GBIN1
        '
        Me.GBIN1.Controls.Add(Me.TBMDCTOre)
        Me.GBIN1.Controls.Add(Me.LMDCTOre)
        Me.GBIN1.Controls.Add(Me.TBMDCTMGiri)
        Me.GBIN1.Controls.Add(Me.LMDCTMgiri)
        Me.GBIN1.Controls.Add(Me.TBMDCTKGiri)
        Me.GBIN1.Controls.Add(Me.LMDCTKgiri)
        Me.GBIN1.Location = New System.Drawing.Point(6, 17)
        Me.GBIN1.Name = "GBIN1"
        Me.GBIN1.Size = New System.Drawing.Size(224, 100)
        Me.GBIN1.TabIndex = 15
        Me.GBIN1.TabStop = False
        Me.GBIN1.Tag = "GRSM2"
        Me.GBIN1.Text = "Contatori Totali"
        '
        'TBMDCTOre
        '
        Me.TBMDCTOre.Location = New System.Drawing.Point(6, 18)
        Me.TBMDCTOre.Name = "TBMDCTOre"
        Me.TBMDCTOre.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCTOre.TabIndex = 7
        Me.TBMDCTOre.Tag = "DONTLOAD"
        '
        'LMDCTOre
        '
        Me.LMDCTOre.AutoSize = True
        Me.LMDCTOre.Location = New System.Drawing.Point(112, 25)
        Me.LMDCTOre.Name = "LMDCTOre"
        Me.LMDCTOre.Size = New System.Drawing.Size(24, 13)
        Me.LMDCTOre.TabIndex = 8
        Me.LMDCTOre.Tag = "LBSM18"
        Me.LMDCTOre.Text = "Ore"
        '
        'TBMDCTMGiri
        '
        Me.TBMDCTMGiri.Location = New System.Drawing.Point(6, 70)
        Me.TBMDCTMGiri.Name = "TBMDCTMGiri"
        Me.TBMDCTMGiri.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCTMGiri.TabIndex = 3
        Me.TBMDCTMGiri.Tag = "DONTLOAD"
        '
        'LMDCTMgiri
        '
        Me.LMDCTMgiri.AutoSize = True
        Me.LMDCTMgiri.Location = New System.Drawing.Point(112, 77)
        Me.LMDCTMgiri.Name = "LMDCTMgiri"
        Me.LMDCTMgiri.Size = New System.Drawing.Size(31, 13)
        Me.LMDCTMgiri.TabIndex = 4
        Me.LMDCTMgiri.Tag = "LBSM17"
        Me.LMDCTMgiri.Text = "MGiri"
        '
        'TBMDCTKGiri
        '
        Me.TBMDCTKGiri.Location = New System.Drawing.Point(6, 44)
        Me.TBMDCTKGiri.Name = "TBMDCTKGiri"
        Me.TBMDCTKGiri.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCTKGiri.TabIndex = 3
        Me.TBMDCTKGiri.Tag = "DONTLOAD"
        '
        'LMDCTKgiri
        '
        Me.LMDCTKgiri.AutoSize = True
        Me.LMDCTKgiri.Location = New System.Drawing.Point(112, 51)
        Me.LMDCTKgiri.Name = "LMDCTKgiri"
        Me.LMDCTKgiri.Size = New System.Drawing.Size(29, 13)
        Me.LMDCTKgiri.TabIndex = 4
        Me.LMDCTKgiri.Tag = "LBSM16"
        Me.LMDCTKgiri.Text = "KGiri"
        '
        'BMDCAggiornaContatori
        '
        Me.BMDCAggiornaContatori.Location = New System.Drawing.Point(348, 158)
        Me.BMDCAggiornaContatori.Name = "BMDCAggiornaContatori"
        Me.BMDCAggiornaContatori.Size = New System.Drawing.Size(75, 23)
        Me.BMDCAggiornaContatori.TabIndex = 2
        Me.BMDCAggiornaContatori.Tag = "BTSM5"
        Me.BMDCAggiornaContatori.Text = "Leggi"
        Me.BMDCAggiornaContatori.UseVisualStyleBackColor = True
        '
        'GBI2
        '
        Me.GBI2.Controls.Add(Me.TBMDCFOre)
        Me.GBI2.Controls.Add(Me.LMDCFOre)
        Me.GBI2.Controls.Add(Me.TBMDCFMgiri)
        Me.GBI2.Controls.Add(Me.TBMDCFKgiri)
        Me.GBI2.Controls.Add(Me.LMDCFKgiri)
        Me.GBI2.Controls.Add(Me.LMDCFMgiri)
        Me.GBI2.Location = New System.Drawing.Point(280, 19)
        Me.GBI2.Name = "GBI2"
        Me.GBI2.Size = New System.Drawing.Size(224, 100)
        Me.GBI2.TabIndex = 16
        Me.GBI2.TabStop = False
        Me.GBI2.Tag = "GRSM1"
        Me.GBI2.Text = "Contatori Fiscali"
        '
        'TBMDCFOre
        '
        Me.TBMDCFOre.Location = New System.Drawing.Point(7, 17)
        Me.TBMDCFOre.Name = "TBMDCFOre"
        Me.TBMDCFOre.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCFOre.TabIndex = 7
        Me.TBMDCFOre.Tag = "DONTLOAD"
        '
        'LMDCFOre
        '
        Me.LMDCFOre.AutoSize = True
        Me.LMDCFOre.Location = New System.Drawing.Point(113, 24)
        Me.LMDCFOre.Name = "LMDCFOre"
        Me.LMDCFOre.Size = New System.Drawing.Size(24, 13)
        Me.LMDCFOre.TabIndex = 8
        Me.LMDCFOre.Tag = "LBSM14"
        Me.LMDCFOre.Text = "Ore"
        '
        'TBMDCFMgiri
        '
        Me.TBMDCFMgiri.Location = New System.Drawing.Point(7, 71)
        Me.TBMDCFMgiri.Name = "TBMDCFMgiri"
        Me.TBMDCFMgiri.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCFMgiri.TabIndex = 3
        Me.TBMDCFMgiri.Tag = "DONTLOAD"
        '
        'TBMDCFKgiri
        '
        Me.TBMDCFKgiri.Location = New System.Drawing.Point(7, 44)
        Me.TBMDCFKgiri.Name = "TBMDCFKgiri"
        Me.TBMDCFKgiri.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCFKgiri.TabIndex = 3
        Me.TBMDCFKgiri.Tag = "DONTLOAD"
        '
        'LMDCFKgiri
        '
        Me.LMDCFKgiri.AutoSize = True
        Me.LMDCFKgiri.Location = New System.Drawing.Point(113, 51)
        Me.LMDCFKgiri.Name = "LMDCFKgiri"
        Me.LMDCFKgiri.Size = New System.Drawing.Size(29, 13)
        Me.LMDCFKgiri.TabIndex = 4
        Me.LMDCFKgiri.Tag = "LBSM12"
        Me.LMDCFKgiri.Text = "KGiri"
        '
        'LMDCFMgiri
        '
        Me.LMDCFMgiri.AutoSize = True
        Me.LMDCFMgiri.Location = New System.Drawing.Point(113, 78)
        Me.LMDCFMgiri.Name = "LMDCFMgiri"
        Me.LMDCFMgiri.Size = New System.Drawing.Size(31, 13)
        Me.LMDCFMgiri.TabIndex = 4
        Me.LMDCFMgiri.Tag = "LBSM13"
        Me.LMDCFMgiri.Text = "MGiri"
        '
        'BMDCIO
        '
        Me.BMDCIO.Location = New System.Drawing.Point(12, 46)
        Me.BMDCIO.Name = "BMDCIO"
        Me.BMDCIO.Size = New System.Drawing.Size(109, 23)
        Me.BMDCIO.TabIndex = 4
        Me.BMDCIO.Tag = "BTSM7"
        Me.BMDCIO.Text = "Setup Source Giri"
        Me.BMDCIO.UseVisualStyleBackColor = True
        '
        'GBMDCIO
        '
        Me.GBMDCIO.Controls.Add(Me.CBMDCContatoriPosNeg)
        Me.GBMDCIO.Controls.Add(Me.CBMDCSorgenteGiri)
        Me.GBMDCIO.Controls.Add(Me.CBMDCAvvioContatoriF)
        Me.GBMDCIO.Controls.Add(Me.LMDCAvvioContatoriF)
        Me.GBMDCIO.Controls.Add(Me.TBMDCDiv8)
        Me.GBMDCIO.Controls.Add(Me.LMDCDiv8)
        Me.GBMDCIO.Controls.Add(Me.TBMDCDiv7)
        Me.GBMDCIO.Controls.Add(Me.LMDCDiv7)
        Me.GBMDCIO.Controls.Add(Me.LMDCSorgenteGiri)
        Me.GBMDCIO.Controls.Add(Me.TBMDCAvvioMotore)
        Me.GBMDCIO.Controls.Add(Me.LMMDCAvvioMotore)
        Me.GBMDCIO.Controls.Add(Me.BMDCIOAggiorna)
        Me.GBMDCIO.Controls.Add(Me.BMDCIOSalva)
        Me.GBMDCIO.Location = New System.Drawing.Point(128, 12)
        Me.GBMDCIO.Name = "GBMDCIO"
        Me.GBMDCIO.Size = New System.Drawing.Size(510, 217)
        Me.GBMDCIO.TabIndex = 5
        Me.GBMDCIO.TabStop = False
        Me.GBMDCIO.Tag = "GRSM4"
        Me.GBMDCIO.Text = "I/O"
        Me.GBMDCIO.Visible = False
        '
        'CBMDCContatoriPosNeg
        '
        Me.CBMDCContatoriPosNeg.AutoSize = True
        Me.CBMDCContatoriPosNeg.Location = New System.Drawing.Point(235, 128)
        Me.CBMDCContatoriPosNeg.Name = "CBMDCContatoriPosNeg"
        Me.CBMDCContatoriPosNeg.Size = New System.Drawing.Size(59, 17)
        Me.CBMDCContatoriPosNeg.TabIndex = 13
        Me.CBMDCContatoriPosNeg.Tag = "CHSM0"
        Me.CBMDCContatoriPosNeg.Text = "Positivi"
        Me.CBMDCContatoriPosNeg.UseVisualStyleBackColor = True
        '
        'CBMDCSorgenteGiri
        '
        Me.CBMDCSorgenteGiri.FormattingEnabled = True
        Me.CBMDCSorgenteGiri.Items.AddRange(New Object() {"CAN", "IN 7", "IN 8"})
        Me.CBMDCSorgenteGiri.Location = New System.Drawing.Point(12, 45)
        Me.CBMDCSorgenteGiri.Name = "CBMDCSorgenteGiri"
        Me.CBMDCSorgenteGiri.Size = New System.Drawing.Size(100, 21)
        Me.CBMDCSorgenteGiri.TabIndex = 12
        Me.CBMDCSorgenteGiri.Tag = "COSM1"
        '
        'CBMDCAvvioContatoriF
        '
        Me.CBMDCAvvioContatoriF.FormattingEnabled = True
        Me.CBMDCAvvioContatoriF.Items.AddRange(New Object() {"IN 1", "IN 2", "IN 3", "IN 4", "IN 5", "IN 6", "IN 7", "IN 8"})
        Me.CBMDCAvvioContatoriF.Location = New System.Drawing.Point(12, 124)
        Me.CBMDCAvvioContatoriF.Name = "CBMDCAvvioContatoriF"
        Me.CBMDCAvvioContatoriF.Size = New System.Drawing.Size(100, 21)
        Me.CBMDCAvvioContatoriF.TabIndex = 11
        Me.CBMDCAvvioContatoriF.Tag = "COSM0"
        '
        'LMDCAvvioContatoriF
        '
        Me.LMDCAvvioContatoriF.AutoSize = True
        Me.LMDCAvvioContatoriF.Location = New System.Drawing.Point(118, 130)
        Me.LMDCAvvioContatoriF.Name = "LMDCAvvioContatoriF"
        Me.LMDCAvvioContatoriF.Size = New System.Drawing.Size(111, 13)
        Me.LMDCAvvioContatoriF.TabIndex = 10
        Me.LMDCAvvioContatoriF.Tag = "LBSM9"
        Me.LMDCAvvioContatoriF.Text = "Avvio Contatori Fiscali"
        '
        'TBMDCDiv8
        '
        Me.TBMDCDiv8.Location = New System.Drawing.Point(12, 98)
        Me.TBMDCDiv8.Name = "TBMDCDiv8"
        Me.TBMDCDiv8.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCDiv8.TabIndex = 9
        Me.TBMDCDiv8.Tag = "DONTLOAD"
        '
        'LMDCDiv8
        '
        Me.LMDCDiv8.AutoSize = True
        Me.LMDCDiv8.Location = New System.Drawing.Point(118, 105)
        Me.LMDCDiv8.Name = "LMDCDiv8"
        Me.LMDCDiv8.Size = New System.Drawing.Size(32, 13)
        Me.LMDCDiv8.TabIndex = 8
        Me.LMDCDiv8.Tag = "LBSM11"
        Me.LMDCDiv8.Text = "Div 8"
        '
        'TBMDCDiv7
        '
        Me.TBMDCDiv7.Location = New System.Drawing.Point(12, 72)
        Me.TBMDCDiv7.Name = "TBMDCDiv7"
        Me.TBMDCDiv7.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCDiv7.TabIndex = 7
        Me.TBMDCDiv7.Tag = "DONTLOAD"
        '
        'LMDCDiv7
        '
        Me.LMDCDiv7.AutoSize = True
        Me.LMDCDiv7.Location = New System.Drawing.Point(118, 79)
        Me.LMDCDiv7.Name = "LMDCDiv7"
        Me.LMDCDiv7.Size = New System.Drawing.Size(32, 13)
        Me.LMDCDiv7.TabIndex = 6
        Me.LMDCDiv7.Tag = "LBSM10"
        Me.LMDCDiv7.Text = "Div 7"
        '
        'LMDCSorgenteGiri
        '
        Me.LMDCSorgenteGiri.AutoSize = True
        Me.LMDCSorgenteGiri.Location = New System.Drawing.Point(118, 52)
        Me.LMDCSorgenteGiri.Name = "LMDCSorgenteGiri"
        Me.LMDCSorgenteGiri.Size = New System.Drawing.Size(68, 13)
        Me.LMDCSorgenteGiri.TabIndex = 4
        Me.LMDCSorgenteGiri.Tag = "LBSM15"
        Me.LMDCSorgenteGiri.Text = "Sorgente Giri"
        '
        'TBMDCAvvioMotore
        '
        Me.TBMDCAvvioMotore.Location = New System.Drawing.Point(12, 19)
        Me.TBMDCAvvioMotore.Name = "TBMDCAvvioMotore"
        Me.TBMDCAvvioMotore.Size = New System.Drawing.Size(100, 20)
        Me.TBMDCAvvioMotore.TabIndex = 3
        Me.TBMDCAvvioMotore.Tag = "DONTLOAD"
        '
        'LMMDCAvvioMotore
        '
        Me.LMMDCAvvioMotore.AutoSize = True
        Me.LMMDCAvvioMotore.Location = New System.Drawing.Point(118, 26)
        Me.LMMDCAvvioMotore.Name = "LMMDCAvvioMotore"
        Me.LMMDCAvvioMotore.Size = New System.Drawing.Size(116, 13)
        Me.LMMDCAvvioMotore.TabIndex = 2
        Me.LMMDCAvvioMotore.Tag = "LBSM19"
        Me.LMMDCAvvioMotore.Text = "Soglia di Working (rpm)"
        '
        'BMDCIOAggiorna
        '
        Me.BMDCIOAggiorna.Location = New System.Drawing.Point(353, 187)
        Me.BMDCIOAggiorna.Name = "BMDCIOAggiorna"
        Me.BMDCIOAggiorna.Size = New System.Drawing.Size(75, 23)
        Me.BMDCIOAggiorna.TabIndex = 1
        Me.BMDCIOAggiorna.Tag = "BTSM8"
        Me.BMDCIOAggiorna.Text = "Leggi"
        Me.BMDCIOAggiorna.UseVisualStyleBackColor = True
        '
        'BMDCIOSalva
        '
        Me.BMDCIOSalva.Location = New System.Drawing.Point(434, 187)
        Me.BMDCIOSalva.Name = "BMDCIOSalva"
        Me.BMDCIOSalva.Size = New System.Drawing.Size(75, 23)
        Me.BMDCIOSalva.TabIndex = 0
        Me.BMDCIOSalva.Tag = "BTSM9"
        Me.BMDCIOSalva.Text = "Scrivi"
        Me.BMDCIOSalva.UseVisualStyleBackColor = True
        '
        'BMDCSetupRTC
        '
        Me.BMDCSetupRTC.Location = New System.Drawing.Point(12, 74)
        Me.BMDCSetupRTC.Name = "BMDCSetupRTC"
        Me.BMDCSetupRTC.Size = New System.Drawing.Size(109, 23)
        Me.BMDCSetupRTC.TabIndex = 6
        Me.BMDCSetupRTC.Tag = "BTSM14"
        Me.BMDCSetupRTC.Text = "Setup RTC"
        Me.BMDCSetupRTC.UseVisualStyleBackColor = True
        '
        'BMDCParametri
        '
        Me.BMDCParametri.Location = New System.Drawing.Point(12, 102)
        Me.BMDCParametri.Name = "BMDCParametri"
        Me.BMDCParametri.Size = New System.Drawing.Size(109, 23)
        Me.BMDCParametri.TabIndex = 10
        Me.BMDCParametri.Tag = "BTSM10"
        Me.BMDCParametri.Text = "Load Parametri"
        Me.BMDCParametri.UseVisualStyleBackColor = True
        '
        'GBMDCParametri
        '
        Me.GBMDCParametri.Controls.Add(Me.PBConf)
        Me.GBMDCParametri.Controls.Add(Me.BImportaSuMDC)
        Me.GBMDCParametri.Controls.Add(Me.BGenerafileconf)
        Me.GBMDCParametri.Location = New System.Drawing.Point(127, 12)
        Me.GBMDCParametri.Name = "GBMDCParametri"
        Me.GBMDCParametri.Size = New System.Drawing.Size(404, 122)
        Me.GBMDCParametri.TabIndex = 11
        Me.GBMDCParametri.TabStop = False
        Me.GBMDCParametri.Tag = "GRSM5"
        Me.GBMDCParametri.Text = "Parametri"
        Me.GBMDCParametri.Visible = False
        '
        'PBConf
        '
        Me.PBConf.Location = New System.Drawing.Point(8, 47)
        Me.PBConf.Name = "PBConf"
        Me.PBConf.Size = New System.Drawing.Size(378, 23)
        Me.PBConf.TabIndex = 103
        Me.PBConf.Tag = "DONTLOAD"
        '
        'BImportaSuMDC
        '
        Me.BImportaSuMDC.Location = New System.Drawing.Point(7, 18)
        Me.BImportaSuMDC.Name = "BImportaSuMDC"
        Me.BImportaSuMDC.Size = New System.Drawing.Size(99, 23)
        Me.BImportaSuMDC.TabIndex = 101
        Me.BImportaSuMDC.Tag = "BTSM4"
        Me.BImportaSuMDC.Text = "Importa su MDC"
        Me.BImportaSuMDC.UseVisualStyleBackColor = True
        '
        'BGenerafileconf
        '
        Me.BGenerafileconf.Location = New System.Drawing.Point(240, 85)
        Me.BGenerafileconf.Name = "BGenerafileconf"
        Me.BGenerafileconf.Size = New System.Drawing.Size(147, 23)
        Me.BGenerafileconf.TabIndex = 100
        Me.BGenerafileconf.Tag = "BTSM2"
        Me.BGenerafileconf.Text = "Genera file configurazione"
        Me.BGenerafileconf.UseVisualStyleBackColor = True
        '
        'OFDImporta
        '
        Me.OFDImporta.Tag = "DONTLOAD"
        '
        'SFDEsporta
        '
        Me.SFDEsporta.Tag = "DONTLOAD"
        '
        'GBMDCSetupRTC
        '
        Me.GBMDCSetupRTC.Controls.Add(Me.BMDCRTCAggiorna)
        Me.GBMDCSetupRTC.Controls.Add(Me.BMDCRTCSalva)
        Me.GBMDCSetupRTC.Controls.Add(Me.CBRTCMDT)
        Me.GBMDCSetupRTC.Controls.Add(Me.LRTCData)
        Me.GBMDCSetupRTC.Controls.Add(Me.LRTCOra)
        Me.GBMDCSetupRTC.Controls.Add(Me.TBRTCData)
        Me.GBMDCSetupRTC.Controls.Add(Me.TBRTCOra)
        Me.GBMDCSetupRTC.Controls.Add(Me.BMDCSincronizzaRTC)
        Me.GBMDCSetupRTC.Location = New System.Drawing.Point(127, 11)
        Me.GBMDCSetupRTC.Name = "GBMDCSetupRTC"
        Me.GBMDCSetupRTC.Size = New System.Drawing.Size(463, 144)
        Me.GBMDCSetupRTC.TabIndex = 22
        Me.GBMDCSetupRTC.TabStop = False
        Me.GBMDCSetupRTC.Tag = "GRSM6"
        Me.GBMDCSetupRTC.Text = "Setup RTC"
        Me.GBMDCSetupRTC.Visible = False
        '
        'BMDCRTCAggiorna
        '
        Me.BMDCRTCAggiorna.Location = New System.Drawing.Point(281, 108)
        Me.BMDCRTCAggiorna.Name = "BMDCRTCAggiorna"
        Me.BMDCRTCAggiorna.Size = New System.Drawing.Size(75, 23)
        Me.BMDCRTCAggiorna.TabIndex = 22
        Me.BMDCRTCAggiorna.Tag = "BTSM11"
        Me.BMDCRTCAggiorna.Text = "Leggi"
        Me.BMDCRTCAggiorna.UseVisualStyleBackColor = True
        '
        'BMDCRTCSalva
        '
        Me.BMDCRTCSalva.Location = New System.Drawing.Point(366, 108)
        Me.BMDCRTCSalva.Name = "BMDCRTCSalva"
        Me.BMDCRTCSalva.Size = New System.Drawing.Size(75, 23)
        Me.BMDCRTCSalva.TabIndex = 21
        Me.BMDCRTCSalva.Tag = "BTSM12"
        Me.BMDCRTCSalva.Text = "Scrivi"
        Me.BMDCRTCSalva.UseVisualStyleBackColor = True
        '
        'CBRTCMDT
        '
        Me.CBRTCMDT.AutoSize = True
        Me.CBRTCMDT.Location = New System.Drawing.Point(12, 112)
        Me.CBRTCMDT.Name = "CBRTCMDT"
        Me.CBRTCMDT.Size = New System.Drawing.Size(110, 17)
        Me.CBRTCMDT.TabIndex = 5
        Me.CBRTCMDT.Tag = "CHSM1"
        Me.CBRTCMDT.Text = "Aggiorna da PridaRel"
        Me.CBRTCMDT.UseVisualStyleBackColor = True
        '
        'LRTCData
        '
        Me.LRTCData.AutoSize = True
        Me.LRTCData.Location = New System.Drawing.Point(278, 25)
        Me.LRTCData.Name = "LRTCData"
        Me.LRTCData.Size = New System.Drawing.Size(30, 13)
        Me.LRTCData.TabIndex = 4
        Me.LRTCData.Tag = "LBSM20"
        Me.LRTCData.Text = "Data"
        '
        'LRTCOra
        '
        Me.LRTCOra.AutoSize = True
        Me.LRTCOra.Location = New System.Drawing.Point(125, 25)
        Me.LRTCOra.Name = "LRTCOra"
        Me.LRTCOra.Size = New System.Drawing.Size(24, 13)
        Me.LRTCOra.TabIndex = 3
        Me.LRTCOra.Tag = "LBSM21"
        Me.LRTCOra.Text = "Ora"
        '
        'TBRTCData
        '
        Me.TBRTCData.Location = New System.Drawing.Point(165, 18)
        Me.TBRTCData.Name = "TBRTCData"
        Me.TBRTCData.Size = New System.Drawing.Size(100, 20)
        Me.TBRTCData.TabIndex = 2
        Me.TBRTCData.Tag = "DONTLOAD"
        '
        'TBRTCOra
        '
        Me.TBRTCOra.Location = New System.Drawing.Point(12, 17)
        Me.TBRTCOra.Name = "TBRTCOra"
        Me.TBRTCOra.Size = New System.Drawing.Size(100, 20)
        Me.TBRTCOra.TabIndex = 1
        Me.TBRTCOra.Tag = "DONTLOAD"
        '
        'BMDCSincronizzaRTC
        '
        Me.BMDCSincronizzaRTC.Location = New System.Drawing.Point(366, 16)
        Me.BMDCSincronizzaRTC.Name = "BMDCSincronizzaRTC"
        Me.BMDCSincronizzaRTC.Size = New System.Drawing.Size(75, 23)
        Me.BMDCSincronizzaRTC.TabIndex = 0
        Me.BMDCSincronizzaRTC.Tag = "BTSM15"
        Me.BMDCSincronizzaRTC.Text = "Sincronizza"
        Me.BMDCSincronizzaRTC.UseVisualStyleBackColor = True
        '
        'BGain
        '
        Me.BGain.Location = New System.Drawing.Point(12, 130)
        Me.BGain.Name = "BGain"
        Me.BGain.Size = New System.Drawing.Size(109, 23)
        Me.BGain.TabIndex = 23
        Me.BGain.Tag = "BTSM0"
        Me.BGain.Text = "Gain"
        Me.BGain.UseVisualStyleBackColor = True
        '
        'GBGain
        '
        Me.GBGain.Controls.Add(Me.Label9)
        Me.GBGain.Controls.Add(Me.Label8)
        Me.GBGain.Controls.Add(Me.Label7)
        Me.GBGain.Controls.Add(Me.Label6)
        Me.GBGain.Controls.Add(Me.Label5)
        Me.GBGain.Controls.Add(Me.Label4)
        Me.GBGain.Controls.Add(Me.Label3)
        Me.GBGain.Controls.Add(Me.Label2)
        Me.GBGain.Controls.Add(Me.Label1)
        Me.GBGain.Controls.Add(Me.TBG0)
        Me.GBGain.Controls.Add(Me.TBG8)
        Me.GBGain.Controls.Add(Me.BGainLeggi)
        Me.GBGain.Controls.Add(Me.BScriviGain)
        Me.GBGain.Controls.Add(Me.TBG7)
        Me.GBGain.Controls.Add(Me.TBG6)
        Me.GBGain.Controls.Add(Me.TBG5)
        Me.GBGain.Controls.Add(Me.TBG4)
        Me.GBGain.Controls.Add(Me.TBG3)
        Me.GBGain.Controls.Add(Me.TBG1)
        Me.GBGain.Controls.Add(Me.TBG2)
        Me.GBGain.Location = New System.Drawing.Point(127, 12)
        Me.GBGain.Name = "GBGain"
        Me.GBGain.Size = New System.Drawing.Size(385, 183)
        Me.GBGain.TabIndex = 24
        Me.GBGain.TabStop = False
        Me.GBGain.Tag = "GRSM0"
        Me.GBGain.Text = "Gain"
        Me.GBGain.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(314, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Tag = "LBSM8"
        Me.Label9.Text = "GAIN8"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(314, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Tag = "LBSM7"
        Me.Label8.Text = "GAIN7"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(314, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Tag = "LBSM6"
        Me.Label7.Text = "GAIN6"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(314, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Tag = "LBSM5"
        Me.Label6.Text = "GAIN5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(119, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Tag = "LBSM4"
        Me.Label5.Text = "GAIN4"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(119, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Tag = "LBSM3"
        Me.Label4.Text = "GAIN3"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(119, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "LBSM2"
        Me.Label3.Text = "GAIN2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(119, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = "LBSM1"
        Me.Label2.Text = "GAIN1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(119, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Tag = "LBSM0"
        Me.Label1.Text = "GVIN"
        '
        'TBG0
        '
        Me.TBG0.Location = New System.Drawing.Point(13, 17)
        Me.TBG0.Name = "TBG0"
        Me.TBG0.Size = New System.Drawing.Size(100, 20)
        Me.TBG0.TabIndex = 6
        Me.TBG0.Tag = "DONTLOAD"
        '
        'TBG8
        '
        Me.TBG8.Location = New System.Drawing.Point(208, 92)
        Me.TBG8.Name = "TBG8"
        Me.TBG8.Size = New System.Drawing.Size(100, 20)
        Me.TBG8.TabIndex = 4
        Me.TBG8.Tag = "DONTLOAD"
        '
        'BGainLeggi
        '
        Me.BGainLeggi.Location = New System.Drawing.Point(223, 151)
        Me.BGainLeggi.Name = "BGainLeggi"
        Me.BGainLeggi.Size = New System.Drawing.Size(75, 23)
        Me.BGainLeggi.TabIndex = 3
        Me.BGainLeggi.Tag = "BTSM1"
        Me.BGainLeggi.Text = "Leggi"
        Me.BGainLeggi.UseVisualStyleBackColor = True
        '
        'BScriviGain
        '
        Me.BScriviGain.Location = New System.Drawing.Point(304, 151)
        Me.BScriviGain.Name = "BScriviGain"
        Me.BScriviGain.Size = New System.Drawing.Size(75, 23)
        Me.BScriviGain.TabIndex = 2
        Me.BScriviGain.Tag = "BTSM16"
        Me.BScriviGain.Text = "Scrivi"
        Me.BScriviGain.UseVisualStyleBackColor = True
        '
        'TBG7
        '
        Me.TBG7.Location = New System.Drawing.Point(208, 67)
        Me.TBG7.Name = "TBG7"
        Me.TBG7.Size = New System.Drawing.Size(100, 20)
        Me.TBG7.TabIndex = 0
        Me.TBG7.Tag = "DONTLOAD"
        '
        'TBG6
        '
        Me.TBG6.Location = New System.Drawing.Point(208, 42)
        Me.TBG6.Name = "TBG6"
        Me.TBG6.Size = New System.Drawing.Size(100, 20)
        Me.TBG6.TabIndex = 0
        Me.TBG6.Tag = "DONTLOAD"
        '
        'TBG5
        '
        Me.TBG5.Location = New System.Drawing.Point(208, 17)
        Me.TBG5.Name = "TBG5"
        Me.TBG5.Size = New System.Drawing.Size(100, 20)
        Me.TBG5.TabIndex = 0
        Me.TBG5.Tag = "DONTLOAD"
        '
        'TBG4
        '
        Me.TBG4.Location = New System.Drawing.Point(13, 117)
        Me.TBG4.Name = "TBG4"
        Me.TBG4.Size = New System.Drawing.Size(100, 20)
        Me.TBG4.TabIndex = 0
        Me.TBG4.Tag = "DONTLOAD"
        '
        'TBG3
        '
        Me.TBG3.Location = New System.Drawing.Point(13, 92)
        Me.TBG3.Name = "TBG3"
        Me.TBG3.Size = New System.Drawing.Size(100, 20)
        Me.TBG3.TabIndex = 0
        Me.TBG3.Tag = "DONTLOAD"
        '
        'TBG1
        '
        Me.TBG1.Location = New System.Drawing.Point(13, 42)
        Me.TBG1.Name = "TBG1"
        Me.TBG1.Size = New System.Drawing.Size(100, 20)
        Me.TBG1.TabIndex = 0
        Me.TBG1.Tag = "DONTLOAD"
        '
        'TBG2
        '
        Me.TBG2.Location = New System.Drawing.Point(13, 67)
        Me.TBG2.Name = "TBG2"
        Me.TBG2.Size = New System.Drawing.Size(100, 20)
        Me.TBG2.TabIndex = 0
        Me.TBG2.Tag = "DONTLOAD"
        '
        'GBPB
        '
        Me.GBPB.Controls.Add(Me.PB)
        Me.GBPB.Location = New System.Drawing.Point(128, 50)
        Me.GBPB.Name = "GBPB"
        Me.GBPB.Size = New System.Drawing.Size(510, 130)
        Me.GBPB.TabIndex = 29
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
        'ButtonMDCCANMsgGen
        '
        Me.ButtonMDCCANMsgGen.Location = New System.Drawing.Point(12, 159)
        Me.ButtonMDCCANMsgGen.Name = "ButtonMDCCANMsgGen"
        Me.ButtonMDCCANMsgGen.Size = New System.Drawing.Size(109, 23)
        Me.ButtonMDCCANMsgGen.TabIndex = 23
        Me.ButtonMDCCANMsgGen.Tag = "TAG248"
        Me.ButtonMDCCANMsgGen.Text = "CAN Msg Gen."
        Me.ButtonMDCCANMsgGen.UseVisualStyleBackColor = True
        '
        'GroupBoxCanGen
        '
        Me.GroupBoxCanGen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCanGen.Controls.Add(Me.DataGridViewCanGen)
        Me.GroupBoxCanGen.Controls.Add(Me.Panel1)
        Me.GroupBoxCanGen.Location = New System.Drawing.Point(126, 12)
        Me.GroupBoxCanGen.Name = "GroupBoxCanGen"
        Me.GroupBoxCanGen.Size = New System.Drawing.Size(523, 295)
        Me.GroupBoxCanGen.TabIndex = 30
        Me.GroupBoxCanGen.TabStop = False
        Me.GroupBoxCanGen.Tag = "TAG249"
        Me.GroupBoxCanGen.Text = "CAN Message Generator"
        Me.GroupBoxCanGen.Visible = False
        '
        'DataGridViewCanGen
        '
        Me.DataGridViewCanGen.AllowUserToAddRows = False
        Me.DataGridViewCanGen.AllowUserToDeleteRows = False
        Me.DataGridViewCanGen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewCanGen.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewCanGen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCanGen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CanGenSource, Me.Column1, Me.Column2, Me.Column3, Me.Column5, Me.Column4, Me.Column6})
        Me.DataGridViewCanGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewCanGen.Location = New System.Drawing.Point(3, 16)
        Me.DataGridViewCanGen.Name = "DataGridViewCanGen"
        Me.DataGridViewCanGen.RowHeadersVisible = False
        Me.DataGridViewCanGen.Size = New System.Drawing.Size(517, 249)
        Me.DataGridViewCanGen.TabIndex = 2
        Me.DataGridViewCanGen.Tag = "TAG250"
        '
        'CanGenSource
        '
        Me.CanGenSource.HeaderText = "Source"
        Me.CanGenSource.Items.AddRange(New Object() {"CM01", "CM02", "CM03", "CM04", "CM05", "CM06", "CM07", "CM08", "CM09", "CM10", "CM11", "CM12", "CM13", "CM14", "CM15", "CM16", "CM17", "CM18", "CM19", "CM20", "CM21", "CM22", "CM23", "CM24", "CM25", "CM26", "CM27", "CM28", "CM29", "CM30", "CM31", "CM32", "CM33", "CM34", "CM35", "CM36", "CM37", "CM38", "CM39", "CM40", "CM41", "CM42", "CM43", "CM44", "CM45", "CM46", "CM47", "CM48", "CM49", "CM50", "Non Usato"})
        Me.CanGenSource.Name = "CanGenSource"
        Me.CanGenSource.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CanGenSource.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CanGenSource.Width = 66
        '
        'Column1
        '
        Me.Column1.HeaderText = "Msg ID"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 66
        '
        'Column2
        '
        Me.Column2.HeaderText = "Start bit"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 68
        '
        'Column3
        '
        Me.Column3.HeaderText = "Length"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 65
        '
        'Column5
        '
        Me.Column5.HeaderText = "Offset"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 60
        '
        'Column4
        '
        Me.Column4.HeaderText = "Multiplier"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 73
        '
        'Column6
        '
        Me.Column6.HeaderText = "Interval (ms)"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 89
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.NumericUpDownHex)
        Me.Panel1.Controls.Add(Me.NumericUpDownDec)
        Me.Panel1.Controls.Add(Me.ButtonDecConvert)
        Me.Panel1.Controls.Add(Me.ButtonHexConvert)
        Me.Panel1.Controls.Add(Me.ButtonResetCanGen)
        Me.Panel1.Controls.Add(Me.ButtonReadCanGen)
        Me.Panel1.Controls.Add(Me.ButtonWriteCanGen)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 265)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 27)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Tag = "DONTLOAD"
        '
        'NumericUpDownHex
        '
        Me.NumericUpDownHex.Hexadecimal = True
        Me.NumericUpDownHex.Location = New System.Drawing.Point(245, 5)
        Me.NumericUpDownHex.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.NumericUpDownHex.Name = "NumericUpDownHex"
        Me.NumericUpDownHex.Size = New System.Drawing.Size(94, 20)
        Me.NumericUpDownHex.TabIndex = 5
        Me.NumericUpDownHex.Tag = "DONTLOAD"
        Me.NumericUpDownHex.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.NumericUpDownHex.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'NumericUpDownDec
        '
        Me.NumericUpDownDec.Location = New System.Drawing.Point(81, 5)
        Me.NumericUpDownDec.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.NumericUpDownDec.Name = "NumericUpDownDec"
        Me.NumericUpDownDec.Size = New System.Drawing.Size(103, 20)
        Me.NumericUpDownDec.TabIndex = 4
        Me.NumericUpDownDec.Tag = "DONTLOAD"
        Me.NumericUpDownDec.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'ButtonResetCanGen
        '
        Me.ButtonResetCanGen.Location = New System.Drawing.Point(0, 3)
        Me.ButtonResetCanGen.Name = "ButtonResetCanGen"
        Me.ButtonResetCanGen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonResetCanGen.TabIndex = 1
        Me.ButtonResetCanGen.Tag = "BTSP1"
        Me.ButtonResetCanGen.Text = "Reset tabella"
        Me.ButtonResetCanGen.UseVisualStyleBackColor = True
        '
        'ButtonReadCanGen
        '
        Me.ButtonReadCanGen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonReadCanGen.Location = New System.Drawing.Point(346, 3)
        Me.ButtonReadCanGen.Name = "ButtonReadCanGen"
        Me.ButtonReadCanGen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonReadCanGen.TabIndex = 1
        Me.ButtonReadCanGen.Tag = "BTSM8"
        Me.ButtonReadCanGen.Text = "Leggi"
        Me.ButtonReadCanGen.UseVisualStyleBackColor = True
        '
        'ButtonWriteCanGen
        '
        Me.ButtonWriteCanGen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonWriteCanGen.Location = New System.Drawing.Point(427, 3)
        Me.ButtonWriteCanGen.Name = "ButtonWriteCanGen"
        Me.ButtonWriteCanGen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonWriteCanGen.TabIndex = 0
        Me.ButtonWriteCanGen.Tag = "BTSM9"
        Me.ButtonWriteCanGen.Text = "Scrivi"
        Me.ButtonWriteCanGen.UseVisualStyleBackColor = True
        '
        'ButtonScalingAI
        '
        Me.ButtonScalingAI.Location = New System.Drawing.Point(12, 188)
        Me.ButtonScalingAI.Name = "ButtonScalingAI"
        Me.ButtonScalingAI.Size = New System.Drawing.Size(109, 23)
        Me.ButtonScalingAI.TabIndex = 23
        Me.ButtonScalingAI.Tag = "TAG251"
        Me.ButtonScalingAI.Text = "Scaling AI"
        Me.ButtonScalingAI.UseVisualStyleBackColor = True
        '
        'GroupBoxSetupAIMDC
        '
        Me.GroupBoxSetupAIMDC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSetupAIMDC.Controls.Add(Me.DGWSetupAIMDC)
        Me.GroupBoxSetupAIMDC.Controls.Add(Me.Panel2)
        Me.GroupBoxSetupAIMDC.Location = New System.Drawing.Point(128, 12)
        Me.GroupBoxSetupAIMDC.Name = "GroupBoxSetupAIMDC"
        Me.GroupBoxSetupAIMDC.Size = New System.Drawing.Size(521, 295)
        Me.GroupBoxSetupAIMDC.TabIndex = 31
        Me.GroupBoxSetupAIMDC.TabStop = False
        Me.GroupBoxSetupAIMDC.Tag = "TAG252"
        Me.GroupBoxSetupAIMDC.Text = "Configurazione Ingressi Analogici MDC"
        Me.GroupBoxSetupAIMDC.Visible = False
        '
        'DGWSetupAIMDC
        '
        Me.DGWSetupAIMDC.AllowUserToAddRows = False
        Me.DGWSetupAIMDC.AllowUserToDeleteRows = False
        Me.DGWSetupAIMDC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSetupAIMDC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.STSetupAIMDT01, Me.STSetupAIMDT02, Me.STSetupAIMDT03, Me.STSetupAIMDT04, Me.STSetupAIMDT05})
        Me.DGWSetupAIMDC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSetupAIMDC.Location = New System.Drawing.Point(3, 16)
        Me.DGWSetupAIMDC.Name = "DGWSetupAIMDC"
        Me.DGWSetupAIMDC.RowHeadersVisible = False
        Me.DGWSetupAIMDC.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DGWSetupAIMDC.Size = New System.Drawing.Size(515, 249)
        Me.DGWSetupAIMDC.TabIndex = 0
        Me.DGWSetupAIMDC.Tag = "TAG253"
        '
        'STSetupAIMDT01
        '
        Me.STSetupAIMDT01.HeaderText = "Sorgente AI"
        Me.STSetupAIMDT01.Name = "STSetupAIMDT01"
        Me.STSetupAIMDT01.ReadOnly = True
        Me.STSetupAIMDT01.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.STSetupAIMDT01.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.STSetupAIMDT01.Width = 150
        '
        'STSetupAIMDT02
        '
        Me.STSetupAIMDT02.HeaderText = "Sorgente Minimo"
        Me.STSetupAIMDT02.Name = "STSetupAIMDT02"
        Me.STSetupAIMDT02.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'STSetupAIMDT03
        '
        Me.STSetupAIMDT03.HeaderText = "Sorgente Massimo"
        Me.STSetupAIMDT03.Name = "STSetupAIMDT03"
        Me.STSetupAIMDT03.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'STSetupAIMDT04
        '
        Me.STSetupAIMDT04.HeaderText = "Uscita Minimo"
        Me.STSetupAIMDT04.Name = "STSetupAIMDT04"
        Me.STSetupAIMDT04.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'STSetupAIMDT05
        '
        Me.STSetupAIMDT05.HeaderText = "Uscita Massimo"
        Me.STSetupAIMDT05.Name = "STSetupAIMDT05"
        Me.STSetupAIMDT05.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ButtonResetScaling)
        Me.Panel2.Controls.Add(Me.ButtonLeggiAIMDC)
        Me.Panel2.Controls.Add(Me.ButtonSaveAIMDC)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 265)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(515, 27)
        Me.Panel2.TabIndex = 1
        Me.Panel2.Tag = "DONTLOAD"
        '
        'ButtonResetScaling
        '
        Me.ButtonResetScaling.Location = New System.Drawing.Point(2, 3)
        Me.ButtonResetScaling.Name = "ButtonResetScaling"
        Me.ButtonResetScaling.Size = New System.Drawing.Size(75, 23)
        Me.ButtonResetScaling.TabIndex = 2
        Me.ButtonResetScaling.Tag = "BTSP1"
        Me.ButtonResetScaling.Text = "Reset tabella"
        Me.ButtonResetScaling.UseVisualStyleBackColor = True
        '
        'ButtonLeggiAIMDC
        '
        Me.ButtonLeggiAIMDC.Location = New System.Drawing.Point(356, 3)
        Me.ButtonLeggiAIMDC.Name = "ButtonLeggiAIMDC"
        Me.ButtonLeggiAIMDC.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLeggiAIMDC.TabIndex = 0
        Me.ButtonLeggiAIMDC.Tag = "BTSE46"
        Me.ButtonLeggiAIMDC.Text = "Leggi"
        Me.ButtonLeggiAIMDC.UseVisualStyleBackColor = True
        '
        'ButtonSaveAIMDC
        '
        Me.ButtonSaveAIMDC.Location = New System.Drawing.Point(437, 3)
        Me.ButtonSaveAIMDC.Name = "ButtonSaveAIMDC"
        Me.ButtonSaveAIMDC.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSaveAIMDC.TabIndex = 0
        Me.ButtonSaveAIMDC.Tag = "BTSP10"
        Me.ButtonSaveAIMDC.Text = "Salva"
        Me.ButtonSaveAIMDC.UseVisualStyleBackColor = True
        '
        'ButtonDecConvert
        '
        Me.ButtonDecConvert.BackgroundImage = My.Resources.Resources.arrow_DX
        Me.ButtonDecConvert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonDecConvert.Location = New System.Drawing.Point(214, 1)
        Me.ButtonDecConvert.Name = "ButtonDecConvert"
        Me.ButtonDecConvert.Size = New System.Drawing.Size(25, 25)
        Me.ButtonDecConvert.TabIndex = 3
        Me.ButtonDecConvert.Tag = "DONTLOAD"
        Me.ButtonDecConvert.UseVisualStyleBackColor = True
        '
        'ButtonHexConvert
        '
        Me.ButtonHexConvert.BackgroundImage = My.Resources.Resources.arrow_SX
        Me.ButtonHexConvert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonHexConvert.Location = New System.Drawing.Point(190, 1)
        Me.ButtonHexConvert.Name = "ButtonHexConvert"
        Me.ButtonHexConvert.Size = New System.Drawing.Size(25, 25)
        Me.ButtonHexConvert.TabIndex = 2
        Me.ButtonHexConvert.Tag = "DONTLOAD"
        Me.ButtonHexConvert.UseVisualStyleBackColor = True
        '
        'SettingMDC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(650, 318)
        Me.Controls.Add(Me.GroupBoxCanGen)
        Me.Controls.Add(Me.GroupBoxSetupAIMDC)
        Me.Controls.Add(Me.ButtonScalingAI)
        Me.Controls.Add(Me.ButtonMDCCANMsgGen)
        Me.Controls.Add(Me.BGain)
        Me.Controls.Add(Me.BMDCParametri)
        Me.Controls.Add(Me.BMDCSetupRTC)
        Me.Controls.Add(Me.BMDCIO)
        Me.Controls.Add(Me.BMDCContatori)
        Me.Controls.Add(Me.BGotoMain)
        Me.Controls.Add(Me.GBMDCContatori)
        Me.Controls.Add(Me.GBMDCParametri)
        Me.Controls.Add(Me.GBPB)
        Me.Controls.Add(Me.GBMDCIO)
        Me.Controls.Add(Me.GBMDCSetupRTC)
        Me.Controls.Add(Me.GBGain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingMDC"
        Me.Tag = "FRSM0"
        Me.Text = "Setting"
        Me.GBMDCContatori.ResumeLayout(False)
        Me.GBIN1.ResumeLayout(False)
        Me.GBIN1.PerformLayout()
        Me.GBI2.ResumeLayout(False)
        Me.GBI2.PerformLayout()
        Me.GBMDCIO.ResumeLayout(False)
        Me.GBMDCIO.PerformLayout()
        Me.GBMDCParametri.ResumeLayout(False)
        Me.GBMDCSetupRTC.ResumeLayout(False)
        Me.GBMDCSetupRTC.PerformLayout()
        Me.GBGain.ResumeLayout(False)
        Me.GBGain.PerformLayout()
        Me.GBPB.ResumeLayout(False)
        Me.GroupBoxCanGen.ResumeLayout(False)
        CType(Me.DataGridViewCanGen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.NumericUpDownHex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSetupAIMDC.ResumeLayout(False)
        CType(Me.DGWSetupAIMDC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BGotoMain As System.Windows.Forms.Button
    Friend WithEvents BMDCContatori As System.Windows.Forms.Button
    Friend WithEvents GBMDCContatori As System.Windows.Forms.GroupBox
    Friend WithEvents GBIN1 As System.Windows.Forms.GroupBox
    Friend WithEvents LMDCFKgiri As System.Windows.Forms.Label
    Friend WithEvents LMDCFMgiri As System.Windows.Forms.Label
    Friend WithEvents TBMDCTKGiri As System.Windows.Forms.TextBox
    Friend WithEvents TBMDCTMGiri As System.Windows.Forms.TextBox
    Friend WithEvents BMDCAggiornaContatori As System.Windows.Forms.Button
    Friend WithEvents BMDCSalvaContatori As System.Windows.Forms.Button
    Friend WithEvents GBI2 As System.Windows.Forms.GroupBox
    Friend WithEvents TBMDCFMgiri As System.Windows.Forms.TextBox
    Friend WithEvents TBMDCFKgiri As System.Windows.Forms.TextBox
    Friend WithEvents LMDCTMgiri As System.Windows.Forms.Label
    Friend WithEvents LMDCTKgiri As System.Windows.Forms.Label
    Friend WithEvents TBMDCFOre As System.Windows.Forms.TextBox
    Friend WithEvents LMDCTOre As System.Windows.Forms.Label
    Friend WithEvents TBMDCTOre As System.Windows.Forms.TextBox
    Friend WithEvents LMDCFOre As System.Windows.Forms.Label
    Friend WithEvents BMDCIO As System.Windows.Forms.Button
    Friend WithEvents GBMDCIO As System.Windows.Forms.GroupBox
    Friend WithEvents LMDCSorgenteGiri As System.Windows.Forms.Label
    Friend WithEvents TBMDCAvvioMotore As System.Windows.Forms.TextBox
    Friend WithEvents LMMDCAvvioMotore As System.Windows.Forms.Label
    Friend WithEvents BMDCIOAggiorna As System.Windows.Forms.Button
    Friend WithEvents BMDCIOSalva As System.Windows.Forms.Button
    Friend WithEvents LMDCAvvioContatoriF As System.Windows.Forms.Label
    Friend WithEvents TBMDCDiv8 As System.Windows.Forms.TextBox
    Friend WithEvents LMDCDiv8 As System.Windows.Forms.Label
    Friend WithEvents TBMDCDiv7 As System.Windows.Forms.TextBox
    Friend WithEvents LMDCDiv7 As System.Windows.Forms.Label
    Friend WithEvents CBMDCAvvioContatoriF As System.Windows.Forms.ComboBox
    Friend WithEvents CBMDCSorgenteGiri As System.Windows.Forms.ComboBox
    Friend WithEvents CBMDCContatoriPosNeg As System.Windows.Forms.CheckBox
    Friend WithEvents BMDCSetupRTC As System.Windows.Forms.Button
    Friend WithEvents BMDCParametri As System.Windows.Forms.Button
    Friend WithEvents GBMDCParametri As System.Windows.Forms.GroupBox
    Friend WithEvents OFDImporta As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFDEsporta As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GBMDCSetupRTC As System.Windows.Forms.GroupBox
    Friend WithEvents CBRTCMDT As System.Windows.Forms.CheckBox
    Friend WithEvents LRTCData As System.Windows.Forms.Label
    Friend WithEvents LRTCOra As System.Windows.Forms.Label
    Friend WithEvents TBRTCData As System.Windows.Forms.TextBox
    Friend WithEvents TBRTCOra As System.Windows.Forms.TextBox
    Friend WithEvents BMDCSincronizzaRTC As System.Windows.Forms.Button
    Friend WithEvents BMDCRTCAggiorna As System.Windows.Forms.Button
    Friend WithEvents BMDCRTCSalva As System.Windows.Forms.Button
    Friend WithEvents PBConf As System.Windows.Forms.ProgressBar
    Friend WithEvents BImportaSuMDC As System.Windows.Forms.Button
    Friend WithEvents BGenerafileconf As System.Windows.Forms.Button
    Friend WithEvents BGain As System.Windows.Forms.Button
    Friend WithEvents GBGain As System.Windows.Forms.GroupBox
    Friend WithEvents BGainLeggi As System.Windows.Forms.Button
    Friend WithEvents BScriviGain As System.Windows.Forms.Button
    Friend WithEvents TBG7 As System.Windows.Forms.TextBox
    Friend WithEvents TBG6 As System.Windows.Forms.TextBox
    Friend WithEvents TBG5 As System.Windows.Forms.TextBox
    Friend WithEvents TBG4 As System.Windows.Forms.TextBox
    Friend WithEvents TBG3 As System.Windows.Forms.TextBox
    Friend WithEvents TBG1 As System.Windows.Forms.TextBox
    Friend WithEvents TBG2 As System.Windows.Forms.TextBox
    Friend WithEvents TBG0 As System.Windows.Forms.TextBox
    Friend WithEvents TBG8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GBPB As System.Windows.Forms.GroupBox
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonMDCCANMsgGen As System.Windows.Forms.Button
    Friend WithEvents GroupBoxCanGen As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonReadCanGen As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteCanGen As System.Windows.Forms.Button
    Friend WithEvents DataGridViewCanGen As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonResetCanGen As System.Windows.Forms.Button
    Friend WithEvents ButtonHexConvert As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownHex As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownDec As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonDecConvert As System.Windows.Forms.Button
    Friend WithEvents ButtonScalingAI As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSetupAIMDC As System.Windows.Forms.GroupBox
    Friend WithEvents DGWSetupAIMDC As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ButtonLeggiAIMDC As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveAIMDC As System.Windows.Forms.Button
    Friend WithEvents STSetupAIMDT01 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STSetupAIMDT02 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STSetupAIMDT03 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STSetupAIMDT04 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STSetupAIMDT05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonResetScaling As System.Windows.Forms.Button
    Friend WithEvents CanGenSource As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
