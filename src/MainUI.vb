Imports System.IO.Ports

Partial Public Class Main
    Inherits System.Windows.Forms.Form
#Region "Dichiarazioni"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.SerialPortModem = New System.IO.Ports.SerialPort(Me.components)
        Me.BStart = New System.Windows.Forms.Button()
        Me.BMDTSetting = New System.Windows.Forms.Button()
        Me.BStop = New System.Windows.Forms.Button()
        Me.SerialPortUart = New System.IO.Ports.SerialPort(Me.components)
        Me.GBSelStato = New System.Windows.Forms.GroupBox()
        Me.Lportacomchiusa = New System.Windows.Forms.Label()
        Me.LTempoTrascorso = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TPControlMain = New System.Windows.Forms.TabControl()
        Me.TabPageMELVARIAStato = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.LSpiegazioneP = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TBHDop = New System.Windows.Forms.TextBox()
        Me.TBVDop = New System.Windows.Forms.TextBox()
        Me.TBNsat = New System.Windows.Forms.TextBox()
        Me.TBPDop = New System.Windows.Forms.TextBox()
        Me.BLocalizza = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TBLon = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBLat = New System.Windows.Forms.TextBox()
        Me.TBDirezione = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBVelocita = New System.Windows.Forms.TextBox()
        Me.LMDTVelocita = New System.Windows.Forms.Label()
        Me.CBGPSPWR = New System.Windows.Forms.CheckBox()
        Me.CBGPSFIX = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TBLAC = New System.Windows.Forms.TextBox()
        Me.TBBSC = New System.Windows.Forms.TextBox()
        Me.TBNetCode = New System.Windows.Forms.TextBox()
        Me.TBOperatore = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TBProfiloutente = New System.Windows.Forms.TextBox()
        Me.TBUIDCONNESSO = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TBAutologout = New System.Windows.Forms.TextBox()
        Me.TBNomeUID = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CBUsimEnable = New System.Windows.Forms.CheckBox()
        Me.TBStatoSim = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TBSockStato = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CBGPRSACT = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PBGPRS = New System.Windows.Forms.ProgressBar()
        Me.CBSIM = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TBIP = New System.Windows.Forms.TextBox()
        Me.TBStatoModem = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBStatoReteGSM = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBStatoReteGPRS = New System.Windows.Forms.TextBox()
        Me.GBDownUpl = New System.Windows.Forms.GroupBox()
        Me.LDownOrUpl = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LDownloadProgress = New System.Windows.Forms.Label()
        Me.LNomeFile = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.PBDownload = New System.Windows.Forms.ProgressBar()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxHMIPresente = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMeaPresente = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGyroPresente = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFramPresente = New System.Windows.Forms.CheckBox()
        Me.CBMTW = New System.Windows.Forms.CheckBox()
        Me.CBBatteryGuard = New System.Windows.Forms.CheckBox()
        Me.CBMDC = New System.Windows.Forms.CheckBox()
        Me.CBMDCL = New System.Windows.Forms.CheckBox()
        Me.CBETSUP = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TBSENSCOR = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TBPercCarica = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBLitriResidui = New System.Windows.Forms.TextBox()
        Me.CBCAN1 = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TBImpulsiAlMinuto = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CBQUON = New System.Windows.Forms.CheckBox()
        Me.CBRS232 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TBStatoSD = New System.Windows.Forms.TextBox()
        Me.TBTensioneEsterna = New System.Windows.Forms.TextBox()
        Me.TBTensioneInterna = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBStatoInCarica = New System.Windows.Forms.TextBox()
        Me.CBCAN2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBSDFree = New System.Windows.Forms.TextBox()
        Me.TBProfilo = New System.Windows.Forms.TextBox()
        Me.CBWRK = New System.Windows.Forms.CheckBox()
        Me.TBRpm = New System.Windows.Forms.TextBox()
        Me.LMTDRpm = New System.Windows.Forms.Label()
        Me.TPRealSPN = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NUD_RTSPN_maxPoints = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ZedGraphRTSPN = New ZedGraph.ZedGraphControl()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxPallino = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.ButtonPrevSfondo = New System.Windows.Forms.Button()
        Me.ButtonNextSfondo = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ButtonSmilza = New System.Windows.Forms.Button()
        Me.ButtonIngrossa = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxRealtimeSPNType = New System.Windows.Forms.ComboBox()
        Me.DataGridViewRealtimeSPN = New System.Windows.Forms.DataGridView()
        Me.ColumnShowRTSPN_Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnShowRTSPN_inChart = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ButtonResetZedGraph = New System.Windows.Forms.Button()
        Me.TabPageMDTIO = New System.Windows.Forms.TabPage()
        Me.GroupBoxADL = New System.Windows.Forms.GroupBox()
        Me.CheckBoxInsideADL22 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL21 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL20 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL19 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL18 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL17 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL11 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL16 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL15 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL14 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInsideADL1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TBAI05vMELVARIA = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CBIN1 = New System.Windows.Forms.CheckBox()
        Me.CBRele2 = New System.Windows.Forms.CheckBox()
        Me.CBRele1 = New System.Windows.Forms.CheckBox()
        Me.CBIN4 = New System.Windows.Forms.CheckBox()
        Me.CBIN3 = New System.Windows.Forms.CheckBox()
        Me.CBIN2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CBMOV = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TBAIZ = New System.Windows.Forms.TextBox()
        Me.TBAIY = New System.Windows.Forms.TextBox()
        Me.TBAIX = New System.Windows.Forms.TextBox()
        Me.TBInclinazione = New System.Windows.Forms.TextBox()
        Me.CBACC = New System.Windows.Forms.CheckBox()
        Me.Lpitch = New System.Windows.Forms.Label()
        Me.TBAccelerezione = New System.Windows.Forms.TextBox()
        Me.TBPitch = New System.Windows.Forms.TextBox()
        Me.TBRoll = New System.Windows.Forms.TextBox()
        Me.LRoll = New System.Windows.Forms.Label()
        Me.Linclinazione = New System.Windows.Forms.Label()
        Me.Laccelerazione = New System.Windows.Forms.Label()
        Me.TabPageMDCLIO = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CBETSIP1 = New System.Windows.Forms.CheckBox()
        Me.CBETSIN2 = New System.Windows.Forms.CheckBox()
        Me.CBETSIN1 = New System.Windows.Forms.CheckBox()
        Me.CBETSIP2 = New System.Windows.Forms.CheckBox()
        Me.TBETSVin = New System.Windows.Forms.TextBox()
        Me.CBETSRL1 = New System.Windows.Forms.CheckBox()
        Me.CBETSRL2 = New System.Windows.Forms.CheckBox()
        Me.LIP3a = New System.Windows.Forms.Label()
        Me.CBETSRL3 = New System.Windows.Forms.CheckBox()
        Me.TBETSIP3 = New System.Windows.Forms.TextBox()
        Me.LVin = New System.Windows.Forms.Label()
        Me.TabPageMDCIO = New System.Windows.Forms.TabPage()
        Me.GBStatoMDC = New System.Windows.Forms.GroupBox()
        Me.RL4MDC = New System.Windows.Forms.CheckBox()
        Me.RL3MDC = New System.Windows.Forms.CheckBox()
        Me.RL2MDC = New System.Windows.Forms.CheckBox()
        Me.RL1MDC = New System.Windows.Forms.CheckBox()
        Me.CBJ1939 = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TBRpmMDC = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TBVin = New System.Windows.Forms.TextBox()
        Me.CBFSC = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CBRM = New System.Windows.Forms.CheckBox()
        Me.CBCH = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.CBAI8 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.CBAI7 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CBAI6 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.CBAI5 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.CBAI4 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.CBAI3 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.CBAI2 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.CBAI1 = New System.Windows.Forms.TextBox()
        Me.CBDI8 = New System.Windows.Forms.CheckBox()
        Me.CBDI7 = New System.Windows.Forms.CheckBox()
        Me.CBDI6 = New System.Windows.Forms.CheckBox()
        Me.CBDI5 = New System.Windows.Forms.CheckBox()
        Me.CBDI4 = New System.Windows.Forms.CheckBox()
        Me.CBDI3 = New System.Windows.Forms.CheckBox()
        Me.CBDI2 = New System.Windows.Forms.CheckBox()
        Me.CBDI1 = New System.Windows.Forms.CheckBox()
        Me.TabPageMTWStato = New System.Windows.Forms.TabPage()
        Me.GBWIFI = New System.Windows.Forms.GroupBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TBTotalNetworkAnalyzed = New System.Windows.Forms.TextBox()
        Me.CBSomeNetworkFound = New System.Windows.Forms.CheckBox()
        Me.TBTotalNetworkFound = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TBWifiStatoRete = New System.Windows.Forms.TextBox()
        Me.TBWifiStatoModem = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TBDHCP = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TBGateway = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TBSubnetmask = New System.Windows.Forms.TextBox()
        Me.LUptime = New System.Windows.Forms.Label()
        Me.TBMacAddress = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.LSSIDRete = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TBIndirizzoIP = New System.Windows.Forms.TextBox()
        Me.TabPageLettoreNFC = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TBUID = New System.Windows.Forms.TextBox()
        Me.TabPageMEA = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TBMeaIOErr = New System.Windows.Forms.TextBox()
        Me.TBMeaDataErrro = New System.Windows.Forms.TextBox()
        Me.TBMeaKmhSpeed = New System.Windows.Forms.TextBox()
        Me.TBMeaCurrentPulse = New System.Windows.Forms.TextBox()
        Me.TBMEACurrentSpeed = New System.Windows.Forms.TextBox()
        Me.BSPN = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.BGestioneFirmware = New System.Windows.Forms.Button()
        Me.CBCom = New System.Windows.Forms.ComboBox()
        Me.CBLavoraOffline = New System.Windows.Forms.CheckBox()
        Me.LStatoChiamata = New System.Windows.Forms.Label()
        Me.TBCom1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LPing = New System.Windows.Forms.Label()
        Me.TCicloSistema = New System.Windows.Forms.Timer(Me.components)
        Me.GBLavoraOffline = New System.Windows.Forms.GroupBox()
        Me.LW2 = New System.Windows.Forms.Label()
        Me.LW1 = New System.Windows.Forms.Label()
        Me.BGeneraNuovoCNF = New System.Windows.Forms.Button()
        Me.CBLastConfig = New System.Windows.Forms.CheckBox()
        Me.TBFileImportato = New System.Windows.Forms.TextBox()
        Me.BCaricaFileImporta = New System.Windows.Forms.Button()
        Me.OFDImporta = New System.Windows.Forms.OpenFileDialog()
        Me.SFDEsporta = New System.Windows.Forms.SaveFileDialog()
        Me.PperPos = New System.Windows.Forms.Panel()
        Me.TimerCollegamento = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGE = New System.Windows.Forms.Timer(Me.components)
        Me.BSettingMDC = New System.Windows.Forms.Button()
        Me.GBConnessioneSock = New System.Windows.Forms.GroupBox()
        Me.TBPortSocket = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TBNumero = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BSocketSetting = New System.Windows.Forms.Button()
        Me.BLeggiFromServer = New System.Windows.Forms.Button()
        Me.BChiamaMDXVolante = New System.Windows.Forms.Button()
        Me.DGWSocket = New System.Windows.Forms.DataGridView()
        Me.DGWSOCKMDT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSOCKASSET = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSOCKCODMEZZO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSockDESC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSOCKCDC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSOCKIP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSOCKTEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TBIPSocket = New System.Windows.Forms.TextBox()
        Me.BConnMELVARIAVolante = New System.Windows.Forms.Button()
        Me.CBConnSock = New System.Windows.Forms.CheckBox()
        Me.BGestioneRegistri = New System.Windows.Forms.Button()
        Me.CBPerSinc = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LSINCERR = New System.Windows.Forms.Label()
        Me.BGestioneUtenti = New System.Windows.Forms.Button()
        Me.LLastTrace = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBoxHealthStatus = New System.Windows.Forms.GroupBox()
        Me.LabelHealthStatusUnsupported = New System.Windows.Forms.Label()
        Me.LabelHealthStatusRepeatedAlarm = New System.Windows.Forms.Label()
        Me.LabelHealthStatusAlarm = New System.Windows.Forms.Label()
        Me.LabelHealthStatusRepeatedWarning = New System.Windows.Forms.Label()
        Me.LabelHealthStatusWarning = New System.Windows.Forms.Label()
        Me.LabelHealthStatusGood = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.PicTX = New System.Windows.Forms.PictureBox()
        Me.PicRX = New System.Windows.Forms.PictureBox()
        Me.ButtonSettingMEA = New System.Windows.Forms.Button()
        Me.GBSelStato.SuspendLayout()
        Me.TPControlMain.SuspendLayout()
        Me.TabPageMELVARIAStato.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GBDownUpl.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TPRealSPN.SuspendLayout()
        CType(Me.NUD_RTSPN_maxPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.DataGridViewRealtimeSPN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageMDTIO.SuspendLayout()
        Me.GroupBoxADL.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPageMDCLIO.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPageMDCIO.SuspendLayout()
        Me.GBStatoMDC.SuspendLayout()
        Me.TabPageMTWStato.SuspendLayout()
        Me.GBWIFI.SuspendLayout()
        Me.TabPageLettoreNFC.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPageMEA.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GBLavoraOffline.SuspendLayout()
        Me.GBConnessioneSock.SuspendLayout()
        CType(Me.DGWSocket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBoxHealthStatus.SuspendLayout()
        CType(Me.PicTX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SerialPortModem
        '
        Me.SerialPortModem.BaudRate = 57600
        Me.SerialPortModem.DtrEnable = True
        Me.SerialPortModem.Handshake = System.IO.Ports.Handshake.RequestToSend
        Me.SerialPortModem.ReadTimeout = 500
        Me.SerialPortModem.RtsEnable = True
        '
        'BStart
        '
        Me.BStart.Location = New System.Drawing.Point(12, 27)
        Me.BStart.Name = "BStart"
        Me.BStart.Size = New System.Drawing.Size(127, 26)
        Me.BStart.TabIndex = 34
        Me.BStart.Tag = "BTMA13"
        Me.BStart.Text = "Start"
        Me.BStart.UseVisualStyleBackColor = True
        '
        'BMDTSetting
        '
        Me.BMDTSetting.Enabled = False
        Me.BMDTSetting.Location = New System.Drawing.Point(12, 58)
        Me.BMDTSetting.Name = "BMDTSetting"
        Me.BMDTSetting.Size = New System.Drawing.Size(127, 26)
        Me.BMDTSetting.TabIndex = 36
        Me.BMDTSetting.Tag = "BTMA9"
        Me.BMDTSetting.Text = "Setting"
        Me.BMDTSetting.UseVisualStyleBackColor = True
        '
        'BStop
        '
        Me.BStop.Location = New System.Drawing.Point(12, 26)
        Me.BStop.Name = "BStop"
        Me.BStop.Size = New System.Drawing.Size(127, 26)
        Me.BStop.TabIndex = 45
        Me.BStop.Tag = "BTMA14"
        Me.BStop.Text = "Stop"
        Me.BStop.UseVisualStyleBackColor = True
        Me.BStop.Visible = False
        '
        'SerialPortUart
        '
        Me.SerialPortUart.BaudRate = 115200
        Me.SerialPortUart.PortName = "COM4"
        Me.SerialPortUart.ReadTimeout = 50000
        '
        'GBSelStato
        '
        Me.GBSelStato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBSelStato.Controls.Add(Me.Lportacomchiusa)
        Me.GBSelStato.Controls.Add(Me.LTempoTrascorso)
        Me.GBSelStato.Controls.Add(Me.Label16)
        Me.GBSelStato.Controls.Add(Me.TPControlMain)
        Me.GBSelStato.Location = New System.Drawing.Point(161, 32)
        Me.GBSelStato.Name = "GBSelStato"
        Me.GBSelStato.Size = New System.Drawing.Size(777, 586)
        Me.GBSelStato.TabIndex = 46
        Me.GBSelStato.TabStop = False
        Me.GBSelStato.Tag = "GRMA3"
        Me.GBSelStato.Text = "Stato"
        Me.GBSelStato.Visible = False
        '
        'Lportacomchiusa
        '
        Me.Lportacomchiusa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lportacomchiusa.AutoSize = True
        Me.Lportacomchiusa.ForeColor = System.Drawing.Color.Crimson
        Me.Lportacomchiusa.Location = New System.Drawing.Point(13, 566)
        Me.Lportacomchiusa.Name = "Lportacomchiusa"
        Me.Lportacomchiusa.Size = New System.Drawing.Size(186, 13)
        Me.Lportacomchiusa.TabIndex = 93
        Me.Lportacomchiusa.Tag = "LBMA68"
        Me.Lportacomchiusa.Text = "Porta COM chiusa: dati non aggiornati"
        Me.Lportacomchiusa.Visible = False
        '
        'LTempoTrascorso
        '
        Me.LTempoTrascorso.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTempoTrascorso.AutoSize = True
        Me.LTempoTrascorso.Location = New System.Drawing.Point(696, 569)
        Me.LTempoTrascorso.Name = "LTempoTrascorso"
        Me.LTempoTrascorso.Size = New System.Drawing.Size(49, 13)
        Me.LTempoTrascorso.TabIndex = 92
        Me.LTempoTrascorso.Tag = "DONTLOAD"
        Me.LTempoTrascorso.Text = "00:00:00"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(552, 569)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(138, 13)
        Me.Label16.TabIndex = 91
        Me.Label16.Tag = "LBMA7"
        Me.Label16.Text = "Connesso al dispositivo da: "
        '
        'TPControlMain
        '
        Me.TPControlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TPControlMain.Controls.Add(Me.TabPageMELVARIAStato)
        Me.TPControlMain.Controls.Add(Me.TPRealSPN)
        Me.TPControlMain.Controls.Add(Me.TabPageMDTIO)
        Me.TPControlMain.Controls.Add(Me.TabPageMDCLIO)
        Me.TPControlMain.Controls.Add(Me.TabPageMDCIO)
        Me.TPControlMain.Controls.Add(Me.TabPageMTWStato)
        Me.TPControlMain.Controls.Add(Me.TabPageLettoreNFC)
        Me.TPControlMain.Controls.Add(Me.TabPageMEA)
        Me.TPControlMain.Location = New System.Drawing.Point(7, 13)
        Me.TPControlMain.Name = "TPControlMain"
        Me.TPControlMain.SelectedIndex = 0
        Me.TPControlMain.Size = New System.Drawing.Size(738, 550)
        Me.TPControlMain.TabIndex = 120
        Me.TPControlMain.Tag = "DONTLOAD"
        '
        'TabPageMELVARIAStato
        '
        Me.TabPageMELVARIAStato.Controls.Add(Me.GroupBox14)
        Me.TabPageMELVARIAStato.Controls.Add(Me.GroupBox3)
        Me.TabPageMELVARIAStato.Controls.Add(Me.GroupBox6)
        Me.TabPageMELVARIAStato.Controls.Add(Me.GroupBox8)
        Me.TabPageMELVARIAStato.Controls.Add(Me.GroupBox4)
        Me.TabPageMELVARIAStato.Controls.Add(Me.GBDownUpl)
        Me.TabPageMELVARIAStato.Controls.Add(Me.GroupBox11)
        Me.TabPageMELVARIAStato.Controls.Add(Me.GroupBox5)
        Me.TabPageMELVARIAStato.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMELVARIAStato.Name = "TabPageMELVARIAStato"
        Me.TabPageMELVARIAStato.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMELVARIAStato.Size = New System.Drawing.Size(730, 524)
        Me.TabPageMELVARIAStato.TabIndex = 0
        Me.TabPageMELVARIAStato.Tag = "TAG178"
        Me.TabPageMELVARIAStato.Text = "KeyOne -Stato"
        Me.TabPageMELVARIAStato.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.LSpiegazioneP)
        Me.GroupBox14.Location = New System.Drawing.Point(378, 486)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(346, 34)
        Me.GroupBox14.TabIndex = 126
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Tag = "LBMA22"
        Me.GroupBox14.Text = "Profilo corrente"
        '
        'LSpiegazioneP
        '
        Me.LSpiegazioneP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LSpiegazioneP.ForeColor = System.Drawing.Color.Crimson
        Me.LSpiegazioneP.Location = New System.Drawing.Point(3, 16)
        Me.LSpiegazioneP.Name = "LSpiegazioneP"
        Me.LSpiegazioneP.Size = New System.Drawing.Size(340, 15)
        Me.LSpiegazioneP.TabIndex = 121
        Me.LSpiegazioneP.Tag = "DONTLOAD"
        Me.LSpiegazioneP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.TBHDop)
        Me.GroupBox3.Controls.Add(Me.TBVDop)
        Me.GroupBox3.Controls.Add(Me.TBNsat)
        Me.GroupBox3.Controls.Add(Me.TBPDop)
        Me.GroupBox3.Controls.Add(Me.BLocalizza)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TBLon)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TBLat)
        Me.GroupBox3.Controls.Add(Me.TBDirezione)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TBVelocita)
        Me.GroupBox3.Controls.Add(Me.LMDTVelocita)
        Me.GroupBox3.Controls.Add(Me.CBGPSPWR)
        Me.GroupBox3.Controls.Add(Me.CBGPSFIX)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 382)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 137)
        Me.GroupBox3.TabIndex = 124
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "GRMA9"
        Me.GroupBox3.Text = "GPS"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(189, 78)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 13)
        Me.Label55.TabIndex = 101
        Me.Label55.Tag = "LBMA47"
        Me.Label55.Text = "Satelliti"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(308, 40)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(38, 13)
        Me.Label54.TabIndex = 100
        Me.Label54.Tag = "LBMA46"
        Me.Label54.Text = "HDOP"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(249, 40)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(37, 13)
        Me.Label53.TabIndex = 99
        Me.Label53.Tag = "LBMA45"
        Me.Label53.Text = "VDOP"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(190, 40)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(37, 13)
        Me.Label52.TabIndex = 98
        Me.Label52.Tag = "LBMA44"
        Me.Label52.Text = "PDOP"
        '
        'TBHDop
        '
        Me.TBHDop.Location = New System.Drawing.Point(308, 55)
        Me.TBHDop.Name = "TBHDop"
        Me.TBHDop.Size = New System.Drawing.Size(39, 20)
        Me.TBHDop.TabIndex = 97
        Me.TBHDop.Tag = "DONTLOAD"
        '
        'TBVDop
        '
        Me.TBVDop.Location = New System.Drawing.Point(249, 55)
        Me.TBVDop.Name = "TBVDop"
        Me.TBVDop.Size = New System.Drawing.Size(39, 20)
        Me.TBVDop.TabIndex = 96
        Me.TBVDop.Tag = "DONTLOAD"
        '
        'TBNsat
        '
        Me.TBNsat.Location = New System.Drawing.Point(190, 92)
        Me.TBNsat.Name = "TBNsat"
        Me.TBNsat.Size = New System.Drawing.Size(36, 20)
        Me.TBNsat.TabIndex = 96
        Me.TBNsat.Tag = "DONTLOAD"
        '
        'TBPDop
        '
        Me.TBPDop.Location = New System.Drawing.Point(190, 55)
        Me.TBPDop.Name = "TBPDop"
        Me.TBPDop.Size = New System.Drawing.Size(39, 20)
        Me.TBPDop.TabIndex = 95
        Me.TBPDop.Tag = "DONTLOAD"
        '
        'BLocalizza
        '
        Me.BLocalizza.Location = New System.Drawing.Point(262, 92)
        Me.BLocalizza.Name = "BLocalizza"
        Me.BLocalizza.Size = New System.Drawing.Size(75, 23)
        Me.BLocalizza.TabIndex = 94
        Me.BLocalizza.Tag = "BTMA8"
        Me.BLocalizza.Text = "Localizza"
        Me.BLocalizza.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(84, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 89
        Me.Label14.Tag = "LBMA5"
        Me.Label14.Text = "Longitudine"
        '
        'TBLon
        '
        Me.TBLon.Location = New System.Drawing.Point(5, 95)
        Me.TBLon.Name = "TBLon"
        Me.TBLon.Size = New System.Drawing.Size(76, 20)
        Me.TBLon.TabIndex = 88
        Me.TBLon.Tag = "DONTLOAD"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(84, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 87
        Me.Label13.Tag = "LBMA4"
        Me.Label13.Text = "Latitudine"
        '
        'TBLat
        '
        Me.TBLat.Location = New System.Drawing.Point(5, 69)
        Me.TBLat.Name = "TBLat"
        Me.TBLat.Size = New System.Drawing.Size(76, 20)
        Me.TBLat.TabIndex = 86
        Me.TBLat.Tag = "DONTLOAD"
        '
        'TBDirezione
        '
        Me.TBDirezione.Location = New System.Drawing.Point(5, 44)
        Me.TBDirezione.Name = "TBDirezione"
        Me.TBDirezione.Size = New System.Drawing.Size(76, 20)
        Me.TBDirezione.TabIndex = 84
        Me.TBDirezione.Tag = "DONTLOAD"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(84, 51)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 85
        Me.Label12.Tag = "LBMA3"
        Me.Label12.Text = "Direzione"
        '
        'TBVelocita
        '
        Me.TBVelocita.Location = New System.Drawing.Point(5, 18)
        Me.TBVelocita.Name = "TBVelocita"
        Me.TBVelocita.Size = New System.Drawing.Size(76, 20)
        Me.TBVelocita.TabIndex = 70
        Me.TBVelocita.Tag = "DONTLOAD"
        '
        'LMDTVelocita
        '
        Me.LMDTVelocita.AutoSize = True
        Me.LMDTVelocita.Location = New System.Drawing.Point(84, 25)
        Me.LMDTVelocita.Name = "LMDTVelocita"
        Me.LMDTVelocita.Size = New System.Drawing.Size(74, 13)
        Me.LMDTVelocita.TabIndex = 71
        Me.LMDTVelocita.Tag = "LBMA65"
        Me.LMDTVelocita.Text = "Velocità Km/h"
        '
        'CBGPSPWR
        '
        Me.CBGPSPWR.AutoSize = True
        Me.CBGPSPWR.Location = New System.Drawing.Point(265, 20)
        Me.CBGPSPWR.Name = "CBGPSPWR"
        Me.CBGPSPWR.Size = New System.Drawing.Size(77, 17)
        Me.CBGPSPWR.TabIndex = 82
        Me.CBGPSPWR.Tag = "CHMA26"
        Me.CBGPSPWR.Text = "GPS PWR"
        Me.CBGPSPWR.UseVisualStyleBackColor = True
        '
        'CBGPSFIX
        '
        Me.CBGPSFIX.AutoSize = True
        Me.CBGPSFIX.Location = New System.Drawing.Point(192, 20)
        Me.CBGPSFIX.Name = "CBGPSFIX"
        Me.CBGPSFIX.Size = New System.Drawing.Size(67, 17)
        Me.CBGPSFIX.TabIndex = 83
        Me.CBGPSFIX.Tag = "CHMA25"
        Me.CBGPSFIX.Text = "GPS FIX"
        Me.CBGPSFIX.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.TBLAC)
        Me.GroupBox6.Controls.Add(Me.TBBSC)
        Me.GroupBox6.Controls.Add(Me.TBNetCode)
        Me.GroupBox6.Controls.Add(Me.TBOperatore)
        Me.GroupBox6.Location = New System.Drawing.Point(507, MAX_FWver)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(217, 155)
        Me.GroupBox6.TabIndex = 123
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = "GRMA12"
        Me.GroupBox6.Text = "Info Cella"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(107, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 106
        Me.Label22.Tag = "LBMA14"
        Me.Label22.Text = "LAC"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(107, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 13)
        Me.Label21.TabIndex = 105
        Me.Label21.Tag = "LBMA13"
        Me.Label21.Text = "BSC"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(107, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 104
        Me.Label20.Tag = "LBMA12"
        Me.Label20.Text = "Net Code"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(107, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 92
        Me.Label19.Tag = "LBMA10"
        Me.Label19.Text = "Operatore"
        '
        'TBLAC
        '
        Me.TBLAC.Location = New System.Drawing.Point(6, 95)
        Me.TBLAC.Name = "TBLAC"
        Me.TBLAC.Size = New System.Drawing.Size(100, 20)
        Me.TBLAC.TabIndex = 3
        Me.TBLAC.Tag = "DONTLOAD"
        '
        'TBBSC
        '
        Me.TBBSC.Location = New System.Drawing.Point(6, 69)
        Me.TBBSC.Name = "TBBSC"
        Me.TBBSC.Size = New System.Drawing.Size(100, 20)
        Me.TBBSC.TabIndex = 2
        Me.TBBSC.Tag = "DONTLOAD"
        '
        'TBNetCode
        '
        Me.TBNetCode.Location = New System.Drawing.Point(6, 43)
        Me.TBNetCode.Name = "TBNetCode"
        Me.TBNetCode.Size = New System.Drawing.Size(100, 20)
        Me.TBNetCode.TabIndex = 1
        Me.TBNetCode.Tag = "DONTLOAD"
        '
        'TBOperatore
        '
        Me.TBOperatore.Location = New System.Drawing.Point(6, 17)
        Me.TBOperatore.Name = "TBOperatore"
        Me.TBOperatore.Size = New System.Drawing.Size(100, 20)
        Me.TBOperatore.TabIndex = 0
        Me.TBOperatore.Tag = "DONTLOAD"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.TBProfiloutente)
        Me.GroupBox8.Controls.Add(Me.TBUIDCONNESSO)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.TBAutologout)
        Me.GroupBox8.Controls.Add(Me.TBNomeUID)
        Me.GroupBox8.Controls.Add(Me.Label31)
        Me.GroupBox8.Location = New System.Drawing.Point(280, 180)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(217, 195)
        Me.GroupBox8.TabIndex = 107
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = "GRMA14"
        Me.GroupBox8.Text = "User"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(135, 131)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 114
        Me.Label35.Tag = "LBMA28"
        Me.Label35.Text = "Profilo utente"
        '
        'TBProfiloutente
        '
        Me.TBProfiloutente.Location = New System.Drawing.Point(6, 125)
        Me.TBProfiloutente.Name = "TBProfiloutente"
        Me.TBProfiloutente.Size = New System.Drawing.Size(123, 20)
        Me.TBProfiloutente.TabIndex = 113
        Me.TBProfiloutente.Tag = "DONTLOAD"
        '
        'TBUIDCONNESSO
        '
        Me.TBUIDCONNESSO.Location = New System.Drawing.Point(6, 31)
        Me.TBUIDCONNESSO.Name = "TBUIDCONNESSO"
        Me.TBUIDCONNESSO.Size = New System.Drawing.Size(123, 20)
        Me.TBUIDCONNESSO.TabIndex = 21
        Me.TBUIDCONNESSO.Tag = "DONTLOAD"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(135, 37)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 13)
        Me.Label37.TabIndex = 24
        Me.Label37.Tag = "LBMA30"
        Me.Label37.Text = "UID Letto"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(135, 68)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 29
        Me.Label30.Tag = "LBMA23"
        Me.Label30.Text = "Nome"
        '
        'TBAutologout
        '
        Me.TBAutologout.Location = New System.Drawing.Point(6, 93)
        Me.TBAutologout.Name = "TBAutologout"
        Me.TBAutologout.Size = New System.Drawing.Size(123, 20)
        Me.TBAutologout.TabIndex = 25
        Me.TBAutologout.Tag = "DONTLOAD"
        '
        'TBNomeUID
        '
        Me.TBNomeUID.Location = New System.Drawing.Point(6, 62)
        Me.TBNomeUID.Name = "TBNomeUID"
        Me.TBNomeUID.Size = New System.Drawing.Size(123, 20)
        Me.TBNomeUID.TabIndex = 28
        Me.TBNomeUID.Tag = "DONTLOAD"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(135, 99)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(75, 13)
        Me.Label31.TabIndex = 26
        Me.Label31.Tag = "LBMA24"
        Me.Label31.Text = "Auto logout (s)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CBUsimEnable)
        Me.GroupBox4.Controls.Add(Me.TBStatoSim)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.TBSockStato)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.CBGPRSACT)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.PBGPRS)
        Me.GroupBox4.Controls.Add(Me.CBSIM)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.TBIP)
        Me.GroupBox4.Controls.Add(Me.TBStatoModem)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.TBStatoReteGSM)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.TBStatoReteGPRS)
        Me.GroupBox4.Location = New System.Drawing.Point(507, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(217, 206)
        Me.GroupBox4.TabIndex = 122
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = "GRMA10"
        Me.GroupBox4.Text = "Modem GPRS"
        '
        'CBUsimEnable
        '
        Me.CBUsimEnable.AutoSize = True
        Me.CBUsimEnable.Location = New System.Drawing.Point(90, 15)
        Me.CBUsimEnable.Name = "CBUsimEnable"
        Me.CBUsimEnable.Size = New System.Drawing.Size(89, 17)
        Me.CBUsimEnable.TabIndex = 96
        Me.CBUsimEnable.Tag = "sssssss"
        Me.CBUsimEnable.Text = "USIM Enable"
        Me.CBUsimEnable.UseVisualStyleBackColor = True
        '
        'TBStatoSim
        '
        Me.TBStatoSim.Location = New System.Drawing.Point(6, 82)
        Me.TBStatoSim.Name = "TBStatoSim"
        Me.TBStatoSim.Size = New System.Drawing.Size(85, 20)
        Me.TBStatoSim.TabIndex = 94
        Me.TBStatoSim.Tag = "DONTLOAD"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(93, 88)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(52, 13)
        Me.Label44.TabIndex = 95
        Me.Label44.Tag = "LBMA38"
        Me.Label44.Text = "Stato Sim"
        '
        'TBSockStato
        '
        Me.TBSockStato.Location = New System.Drawing.Point(6, 182)
        Me.TBSockStato.Name = "TBSockStato"
        Me.TBSockStato.Size = New System.Drawing.Size(85, 20)
        Me.TBSockStato.TabIndex = 93
        Me.TBSockStato.Tag = "DONTLOAD"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(93, 188)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 92
        Me.Label24.Tag = "LBMA16"
        Me.Label24.Text = "Stato socket"
        '
        'CBGPRSACT
        '
        Me.CBGPRSACT.AutoSize = True
        Me.CBGPRSACT.Location = New System.Drawing.Point(6, 37)
        Me.CBGPRSACT.Name = "CBGPRSACT"
        Me.CBGPRSACT.Size = New System.Drawing.Size(75, 17)
        Me.CBGPRSACT.TabIndex = 91
        Me.CBGPRSACT.Tag = "CHMA24"
        Me.CBGPRSACT.Text = "GPRS Act"
        Me.CBGPRSACT.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(87, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 88
        Me.Label7.Tag = "LBMA56"
        Me.Label7.Text = "Segnale"
        '
        'PBGPRS
        '
        Me.PBGPRS.Location = New System.Drawing.Point(141, 38)
        Me.PBGPRS.Maximum = 31
        Me.PBGPRS.Name = "PBGPRS"
        Me.PBGPRS.Size = New System.Drawing.Size(70, 13)
        Me.PBGPRS.TabIndex = 89
        Me.PBGPRS.Tag = "DONTLOAD"
        '
        'CBSIM
        '
        Me.CBSIM.AutoSize = True
        Me.CBSIM.Location = New System.Drawing.Point(6, 17)
        Me.CBSIM.Name = "CBSIM"
        Me.CBSIM.Size = New System.Drawing.Size(45, 17)
        Me.CBSIM.TabIndex = 90
        Me.CBSIM.Tag = "CHMA43"
        Me.CBSIM.Text = "SIM"
        Me.CBSIM.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(93, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 13)
        Me.Label18.TabIndex = 86
        Me.Label18.Tag = "LBMA9"
        Me.Label18.Text = "IP"
        '
        'TBIP
        '
        Me.TBIP.Location = New System.Drawing.Point(6, 157)
        Me.TBIP.Name = "TBIP"
        Me.TBIP.Size = New System.Drawing.Size(85, 20)
        Me.TBIP.TabIndex = 85
        Me.TBIP.Tag = "DONTLOAD"
        '
        'TBStatoModem
        '
        Me.TBStatoModem.Location = New System.Drawing.Point(6, 57)
        Me.TBStatoModem.Name = "TBStatoModem"
        Me.TBStatoModem.Size = New System.Drawing.Size(85, 20)
        Me.TBStatoModem.TabIndex = 74
        Me.TBStatoModem.Tag = "DONTLOAD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(93, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Tag = "LBMA11"
        Me.Label2.Text = "Stato Modem"
        '
        'TBStatoReteGSM
        '
        Me.TBStatoReteGSM.Location = New System.Drawing.Point(6, 107)
        Me.TBStatoReteGSM.Name = "TBStatoReteGSM"
        Me.TBStatoReteGSM.Size = New System.Drawing.Size(85, 20)
        Me.TBStatoReteGSM.TabIndex = 78
        Me.TBStatoReteGSM.Tag = "DONTLOAD"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(93, 138)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 81
        Me.Label11.Tag = "LBMA2"
        Me.Label11.Text = "Stato rete GPRS"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(93, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 79
        Me.Label4.Tag = "LBMA33"
        Me.Label4.Text = "Stato rete GSM"
        '
        'TBStatoReteGPRS
        '
        Me.TBStatoReteGPRS.Location = New System.Drawing.Point(6, 132)
        Me.TBStatoReteGPRS.Name = "TBStatoReteGPRS"
        Me.TBStatoReteGPRS.Size = New System.Drawing.Size(85, 20)
        Me.TBStatoReteGPRS.TabIndex = 80
        Me.TBStatoReteGPRS.Tag = "DONTLOAD"
        '
        'GBDownUpl
        '
        Me.GBDownUpl.Controls.Add(Me.LDownOrUpl)
        Me.GBDownUpl.Controls.Add(Me.Label41)
        Me.GBDownUpl.Controls.Add(Me.LDownloadProgress)
        Me.GBDownUpl.Controls.Add(Me.LNomeFile)
        Me.GBDownUpl.Controls.Add(Me.Label40)
        Me.GBDownUpl.Controls.Add(Me.PBDownload)
        Me.GBDownUpl.Location = New System.Drawing.Point(378, 381)
        Me.GBDownUpl.Name = "GBDownUpl"
        Me.GBDownUpl.Size = New System.Drawing.Size(346, 106)
        Me.GBDownUpl.TabIndex = 106
        Me.GBDownUpl.TabStop = False
        Me.GBDownUpl.Tag = "GRMA1"
        Me.GBDownUpl.Text = "Upload/Download"
        '
        'LDownOrUpl
        '
        Me.LDownOrUpl.AutoSize = True
        Me.LDownOrUpl.Location = New System.Drawing.Point(96, 72)
        Me.LDownOrUpl.Name = "LDownOrUpl"
        Me.LDownOrUpl.Size = New System.Drawing.Size(0, 13)
        Me.LDownOrUpl.TabIndex = 102
        Me.LDownOrUpl.Tag = "DONTLOAD"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 42)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(51, 13)
        Me.Label41.TabIndex = 101
        Me.Label41.Tag = "LBMA35"
        Me.Label41.Text = "Progress:"
        '
        'LDownloadProgress
        '
        Me.LDownloadProgress.AutoSize = True
        Me.LDownloadProgress.Location = New System.Drawing.Point(6, 56)
        Me.LDownloadProgress.Name = "LDownloadProgress"
        Me.LDownloadProgress.Size = New System.Drawing.Size(0, 13)
        Me.LDownloadProgress.TabIndex = 100
        Me.LDownloadProgress.Tag = "DONTLOAD"
        '
        'LNomeFile
        '
        Me.LNomeFile.AutoSize = True
        Me.LNomeFile.Location = New System.Drawing.Point(6, 28)
        Me.LNomeFile.Name = "LNomeFile"
        Me.LNomeFile.Size = New System.Drawing.Size(0, 13)
        Me.LNomeFile.TabIndex = 98
        Me.LNomeFile.Tag = "DONTLOAD"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(54, 13)
        Me.Label40.TabIndex = 97
        Me.Label40.Tag = "LBMA34"
        Me.Label40.Text = "Nome file:"
        '
        'PBDownload
        '
        Me.PBDownload.Location = New System.Drawing.Point(6, 81)
        Me.PBDownload.Maximum = 31
        Me.PBDownload.Name = "PBDownload"
        Me.PBDownload.Size = New System.Drawing.Size(334, 18)
        Me.PBDownload.TabIndex = 96
        Me.PBDownload.Tag = "DONTLOAD"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBoxHMIPresente)
        Me.GroupBox11.Controls.Add(Me.CheckBoxMeaPresente)
        Me.GroupBox11.Controls.Add(Me.CheckBoxGyroPresente)
        Me.GroupBox11.Controls.Add(Me.CheckBoxFramPresente)
        Me.GroupBox11.Controls.Add(Me.CBMTW)
        Me.GroupBox11.Controls.Add(Me.CBBatteryGuard)
        Me.GroupBox11.Controls.Add(Me.CBMDC)
        Me.GroupBox11.Controls.Add(Me.CBMDCL)
        Me.GroupBox11.Controls.Add(Me.CBETSUP)
        Me.GroupBox11.Location = New System.Drawing.Point(280, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(217, 168)
        Me.GroupBox11.TabIndex = 108
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Tag = "TAG1"
        Me.GroupBox11.Text = "Periferiche connesse"
        '
        'CheckBoxHMIPresente
        '
        Me.CheckBoxHMIPresente.AutoSize = True
        Me.CheckBoxHMIPresente.Location = New System.Drawing.Point(98, 123)
        Me.CheckBoxHMIPresente.Name = "CheckBoxHMIPresente"
        Me.CheckBoxHMIPresente.Size = New System.Drawing.Size(46, 17)
        Me.CheckBoxHMIPresente.TabIndex = 136
        Me.CheckBoxHMIPresente.Tag = "TAG302"
        Me.CheckBoxHMIPresente.Text = "HMI"
        Me.CheckBoxHMIPresente.UseVisualStyleBackColor = True
        '
        'CheckBoxMeaPresente
        '
        Me.CheckBoxMeaPresente.AutoSize = True
        Me.CheckBoxMeaPresente.Location = New System.Drawing.Point(98, 145)
        Me.CheckBoxMeaPresente.Name = "CheckBoxMeaPresente"
        Me.CheckBoxMeaPresente.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxMeaPresente.TabIndex = 136
        Me.CheckBoxMeaPresente.Tag = "TAG271"
        Me.CheckBoxMeaPresente.Text = "MEA"
        Me.CheckBoxMeaPresente.UseVisualStyleBackColor = True
        '
        'CheckBoxGyroPresente
        '
        Me.CheckBoxGyroPresente.AutoSize = True
        Me.CheckBoxGyroPresente.Location = New System.Drawing.Point(5, 145)
        Me.CheckBoxGyroPresente.Name = "CheckBoxGyroPresente"
        Me.CheckBoxGyroPresente.Size = New System.Drawing.Size(57, 17)
        Me.CheckBoxGyroPresente.TabIndex = 135
        Me.CheckBoxGyroPresente.Tag = "TAG221"
        Me.CheckBoxGyroPresente.Text = "GYRO"
        Me.CheckBoxGyroPresente.UseVisualStyleBackColor = True
        '
        'CheckBoxFramPresente
        '
        Me.CheckBoxFramPresente.AutoSize = True
        Me.CheckBoxFramPresente.Location = New System.Drawing.Point(6, 124)
        Me.CheckBoxFramPresente.Name = "CheckBoxFramPresente"
        Me.CheckBoxFramPresente.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxFramPresente.TabIndex = 134
        Me.CheckBoxFramPresente.Tag = "TAG155"
        Me.CheckBoxFramPresente.Text = "FRAM"
        Me.CheckBoxFramPresente.UseVisualStyleBackColor = True
        '
        'CBMTW
        '
        Me.CBMTW.AutoSize = True
        Me.CBMTW.Location = New System.Drawing.Point(6, 103)
        Me.CBMTW.Name = "CBMTW"
        Me.CBMTW.Size = New System.Drawing.Size(60, 17)
        Me.CBMTW.TabIndex = 133
        Me.CBMTW.Tag = "TAG2"
        Me.CBMTW.Text = "MTWifi"
        Me.CBMTW.UseVisualStyleBackColor = True
        '
        'CBBatteryGuard
        '
        Me.CBBatteryGuard.AutoSize = True
        Me.CBBatteryGuard.Location = New System.Drawing.Point(6, 82)
        Me.CBBatteryGuard.Name = "CBBatteryGuard"
        Me.CBBatteryGuard.Size = New System.Drawing.Size(118, 17)
        Me.CBBatteryGuard.TabIndex = 132
        Me.CBBatteryGuard.Tag = "CHMA1"
        Me.CBBatteryGuard.Text = "BATTERY GUARD"
        Me.CBBatteryGuard.UseVisualStyleBackColor = True
        '
        'CBMDC
        '
        Me.CBMDC.AutoSize = True
        Me.CBMDC.Location = New System.Drawing.Point(6, 19)
        Me.CBMDC.Name = "CBMDC"
        Me.CBMDC.Size = New System.Drawing.Size(50, 17)
        Me.CBMDC.TabIndex = 58
        Me.CBMDC.Tag = "CHMA34"
        Me.CBMDC.Text = "MDC"
        Me.CBMDC.UseVisualStyleBackColor = True
        '
        'CBMDCL
        '
        Me.CBMDCL.AutoSize = True
        Me.CBMDCL.Location = New System.Drawing.Point(6, 40)
        Me.CBMDCL.Name = "CBMDCL"
        Me.CBMDCL.Size = New System.Drawing.Size(56, 17)
        Me.CBMDCL.TabIndex = 120
        Me.CBMDCL.Tag = "CHMA35"
        Me.CBMDCL.Text = "MDCL"
        Me.CBMDCL.UseVisualStyleBackColor = True
        '
        'CBETSUP
        '
        Me.CBETSUP.AutoSize = True
        Me.CBETSUP.Location = New System.Drawing.Point(6, 61)
        Me.CBETSUP.Name = "CBETSUP"
        Me.CBETSUP.Size = New System.Drawing.Size(100, 17)
        Me.CBETSUP.TabIndex = 114
        Me.CBETSUP.Tag = "CHMA22"
        Me.CBETSUP.Text = "LETTORE NFC"
        Me.CBETSUP.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TBSENSCOR)
        Me.GroupBox5.Controls.Add(Me.Label76)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.TBPercCarica)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.TBLitriResidui)
        Me.GroupBox5.Controls.Add(Me.CBCAN1)
        Me.GroupBox5.Controls.Add(Me.Label51)
        Me.GroupBox5.Controls.Add(Me.TBImpulsiAlMinuto)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.CBQUON)
        Me.GroupBox5.Controls.Add(Me.CBRS232)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.TBStatoSD)
        Me.GroupBox5.Controls.Add(Me.TBTensioneEsterna)
        Me.GroupBox5.Controls.Add(Me.TBTensioneInterna)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.TBStatoInCarica)
        Me.GroupBox5.Controls.Add(Me.CBCAN2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.TBSDFree)
        Me.GroupBox5.Controls.Add(Me.TBProfilo)
        Me.GroupBox5.Controls.Add(Me.CBWRK)
        Me.GroupBox5.Controls.Add(Me.TBRpm)
        Me.GroupBox5.Controls.Add(Me.LMTDRpm)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(262, 367)
        Me.GroupBox5.TabIndex = 90
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = "GRMA11"
        Me.GroupBox5.Text = "Dati generici"
        '
        'TBSENSCOR
        '
        Me.TBSENSCOR.Location = New System.Drawing.Point(6, 279)
        Me.TBSENSCOR.Name = "TBSENSCOR"
        Me.TBSENSCOR.Size = New System.Drawing.Size(76, 20)
        Me.TBSENSCOR.TabIndex = 139
        Me.TBSENSCOR.Tag = "DONTLOAD"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(89, 282)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(85, 13)
        Me.Label76.TabIndex = 138
        Me.Label76.Tag = "TAG364"
        Me.Label76.Text = "Corrente batteria"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(85, 259)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(92, 13)
        Me.Label42.TabIndex = 131
        Me.Label42.Tag = "LBMA36"
        Me.Label42.Text = "% Batteria esterna"
        '
        'TBPercCarica
        '
        Me.TBPercCarica.Location = New System.Drawing.Point(6, 253)
        Me.TBPercCarica.Name = "TBPercCarica"
        Me.TBPercCarica.Size = New System.Drawing.Size(76, 20)
        Me.TBPercCarica.TabIndex = 130
        Me.TBPercCarica.Tag = "DONTLOAD"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(85, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 129
        Me.Label6.Tag = "LBMA52"
        Me.Label6.Text = "Livello serbatoio"
        '
        'TBLitriResidui
        '
        Me.TBLitriResidui.Location = New System.Drawing.Point(6, 227)
        Me.TBLitriResidui.Name = "TBLitriResidui"
        Me.TBLitriResidui.Size = New System.Drawing.Size(76, 20)
        Me.TBLitriResidui.TabIndex = 128
        Me.TBLitriResidui.Tag = "DONTLOAD"
        '
        'CBCAN1
        '
        Me.CBCAN1.AutoSize = True
        Me.CBCAN1.Location = New System.Drawing.Point(6, 301)
        Me.CBCAN1.Name = "CBCAN1"
        Me.CBCAN1.Size = New System.Drawing.Size(57, 17)
        Me.CBCAN1.TabIndex = 125
        Me.CBCAN1.Tag = "CHMA2"
        Me.CBCAN1.Text = "CAN 1"
        Me.CBCAN1.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(85, 207)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(84, 13)
        Me.Label51.TabIndex = 124
        Me.Label51.Tag = "LBMA43"
        Me.Label51.Text = "Impulsi al minuto"
        '
        'TBImpulsiAlMinuto
        '
        Me.TBImpulsiAlMinuto.Location = New System.Drawing.Point(6, 201)
        Me.TBImpulsiAlMinuto.Name = "TBImpulsiAlMinuto"
        Me.TBImpulsiAlMinuto.Size = New System.Drawing.Size(76, 20)
        Me.TBImpulsiAlMinuto.TabIndex = 123
        Me.TBImpulsiAlMinuto.Tag = "DONTLOAD"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(85, 51)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(86, 13)
        Me.Label39.TabIndex = 118
        Me.Label39.Tag = "LBMA32"
        Me.Label39.Text = "Tensione interna"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(85, 77)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(137, 13)
        Me.Label29.TabIndex = 117
        Me.Label29.Tag = "LBMA21"
        Me.Label29.Text = "Stato carica batteria interna"
        '
        'CBQUON
        '
        Me.CBQUON.AutoSize = True
        Me.CBQUON.Location = New System.Drawing.Point(139, 322)
        Me.CBQUON.Name = "CBQUON"
        Me.CBQUON.Size = New System.Drawing.Size(73, 17)
        Me.CBQUON.TabIndex = 89
        Me.CBQUON.Tag = "CHMA38"
        Me.CBQUON.Text = "QUADRO"
        Me.CBQUON.UseVisualStyleBackColor = True
        '
        'CBRS232
        '
        Me.CBRS232.AutoSize = True
        Me.CBRS232.Location = New System.Drawing.Point(6, 345)
        Me.CBRS232.Name = "CBRS232"
        Me.CBRS232.Size = New System.Drawing.Size(59, 17)
        Me.CBRS232.TabIndex = 83
        Me.CBRS232.Tag = "CHMA42"
        Me.CBRS232.Text = "RS232"
        Me.CBRS232.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(85, 155)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 81
        Me.Label17.Tag = "LBMA8"
        Me.Label17.Text = "Stato SD"
        '
        'TBStatoSD
        '
        Me.TBStatoSD.Location = New System.Drawing.Point(6, 149)
        Me.TBStatoSD.Name = "TBStatoSD"
        Me.TBStatoSD.Size = New System.Drawing.Size(76, 20)
        Me.TBStatoSD.TabIndex = 80
        Me.TBStatoSD.Tag = "DONTLOAD"
        '
        'TBTensioneEsterna
        '
        Me.TBTensioneEsterna.Location = New System.Drawing.Point(6, 19)
        Me.TBTensioneEsterna.Name = "TBTensioneEsterna"
        Me.TBTensioneEsterna.Size = New System.Drawing.Size(76, 20)
        Me.TBTensioneEsterna.TabIndex = 0
        Me.TBTensioneEsterna.Tag = "DONTLOAD"
        '
        'TBTensioneInterna
        '
        Me.TBTensioneInterna.Location = New System.Drawing.Point(6, 45)
        Me.TBTensioneInterna.Name = "TBTensioneInterna"
        Me.TBTensioneInterna.Size = New System.Drawing.Size(76, 20)
        Me.TBTensioneInterna.TabIndex = 1
        Me.TBTensioneInterna.Tag = "DONTLOAD"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(85, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = "LBMA41"
        Me.Label5.Text = "Tensione esterna"
        '
        'TBStatoInCarica
        '
        Me.TBStatoInCarica.Location = New System.Drawing.Point(6, 71)
        Me.TBStatoInCarica.Name = "TBStatoInCarica"
        Me.TBStatoInCarica.Size = New System.Drawing.Size(76, 20)
        Me.TBStatoInCarica.TabIndex = 54
        Me.TBStatoInCarica.Tag = "DONTLOAD"
        '
        'CBCAN2
        '
        Me.CBCAN2.AutoSize = True
        Me.CBCAN2.Location = New System.Drawing.Point(6, 323)
        Me.CBCAN2.Name = "CBCAN2"
        Me.CBCAN2.Size = New System.Drawing.Size(57, 17)
        Me.CBCAN2.TabIndex = 57
        Me.CBCAN2.Tag = "CHMA3"
        Me.CBCAN2.Text = "CAN 2"
        Me.CBCAN2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(85, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Tag = "LBMA0"
        Me.Label1.Text = "SD Free"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(85, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Tag = "LBMA22"
        Me.Label3.Text = "Profilo corrente"
        '
        'TBSDFree
        '
        Me.TBSDFree.Location = New System.Drawing.Point(6, 175)
        Me.TBSDFree.Name = "TBSDFree"
        Me.TBSDFree.Size = New System.Drawing.Size(76, 20)
        Me.TBSDFree.TabIndex = 72
        Me.TBSDFree.Tag = "DONTLOAD"
        '
        'TBProfilo
        '
        Me.TBProfilo.Location = New System.Drawing.Point(6, 97)
        Me.TBProfilo.Name = "TBProfilo"
        Me.TBProfilo.Size = New System.Drawing.Size(76, 20)
        Me.TBProfilo.TabIndex = 76
        Me.TBProfilo.Tag = "DONTLOAD"
        '
        'CBWRK
        '
        Me.CBWRK.AutoSize = True
        Me.CBWRK.Location = New System.Drawing.Point(139, 301)
        Me.CBWRK.Name = "CBWRK"
        Me.CBWRK.Size = New System.Drawing.Size(52, 17)
        Me.CBWRK.TabIndex = 56
        Me.CBWRK.Tag = "CHMA45"
        Me.CBWRK.Text = "WRK"
        Me.CBWRK.UseVisualStyleBackColor = True
        '
        'TBRpm
        '
        Me.TBRpm.Location = New System.Drawing.Point(6, 123)
        Me.TBRpm.Name = "TBRpm"
        Me.TBRpm.Size = New System.Drawing.Size(76, 20)
        Me.TBRpm.TabIndex = 60
        Me.TBRpm.Tag = "DONTLOAD"
        '
        'LMTDRpm
        '
        Me.LMTDRpm.AutoSize = True
        Me.LMTDRpm.Location = New System.Drawing.Point(85, 129)
        Me.LMTDRpm.Name = "LMTDRpm"
        Me.LMTDRpm.Size = New System.Drawing.Size(31, 13)
        Me.LMTDRpm.TabIndex = 61
        Me.LMTDRpm.Tag = "LBMA66"
        Me.LMTDRpm.Text = "RPM"
        '
        'TPRealSPN
        '
        Me.TPRealSPN.Controls.Add(Me.Label27)
        Me.TPRealSPN.Controls.Add(Me.NUD_RTSPN_maxPoints)
        Me.TPRealSPN.Controls.Add(Me.Panel1)
        Me.TPRealSPN.Controls.Add(Me.Label26)
        Me.TPRealSPN.Controls.Add(Me.GroupBox7)
        Me.TPRealSPN.Controls.Add(Me.GroupBox12)
        Me.TPRealSPN.Controls.Add(Me.GroupBox13)
        Me.TPRealSPN.Controls.Add(Me.Label23)
        Me.TPRealSPN.Controls.Add(Me.ComboBoxRealtimeSPNType)
        Me.TPRealSPN.Controls.Add(Me.DataGridViewRealtimeSPN)
        Me.TPRealSPN.Controls.Add(Me.ButtonResetZedGraph)
        Me.TPRealSPN.Location = New System.Drawing.Point(4, 22)
        Me.TPRealSPN.Name = "TPRealSPN"
        Me.TPRealSPN.Padding = New System.Windows.Forms.Padding(3)
        Me.TPRealSPN.Size = New System.Drawing.Size(730, 524)
        Me.TPRealSPN.TabIndex = 7
        Me.TPRealSPN.Tag = "TAG115"
        Me.TPRealSPN.Text = "Realtime SPN"
        Me.TPRealSPN.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(615, 474)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(105, 13)
        Me.Label27.TabIndex = 113
        Me.Label27.Tag = "TAG128"
        Me.Label27.Text = "Max. punti simultanei"
        '
        'NUD_RTSPN_maxPoints
        '
        Me.NUD_RTSPN_maxPoints.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NUD_RTSPN_maxPoints.Location = New System.Drawing.Point(559, 472)
        Me.NUD_RTSPN_maxPoints.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.NUD_RTSPN_maxPoints.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_RTSPN_maxPoints.Name = "NUD_RTSPN_maxPoints"
        Me.NUD_RTSPN_maxPoints.Size = New System.Drawing.Size(50, 20)
        Me.NUD_RTSPN_maxPoints.TabIndex = 112
        Me.NUD_RTSPN_maxPoints.Tag = "DONTLOAD"
        Me.NUD_RTSPN_maxPoints.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.ZedGraphRTSPN)
        Me.Panel1.Location = New System.Drawing.Point(412, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(315, 380)
        Me.Panel1.TabIndex = 111
        Me.Panel1.Tag = "DONTLOAD"
        '
        'ZedGraphRTSPN
        '
        Me.ZedGraphRTSPN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZedGraphRTSPN.IsShowPointValues = True
        Me.ZedGraphRTSPN.Location = New System.Drawing.Point(0, 0)
        Me.ZedGraphRTSPN.Name = "ZedGraphRTSPN"
        Me.ZedGraphRTSPN.ScrollGrace = 0R
        Me.ZedGraphRTSPN.ScrollMaxX = 0R
        Me.ZedGraphRTSPN.ScrollMaxY = 0R
        Me.ZedGraphRTSPN.ScrollMaxY2 = 0R
        Me.ZedGraphRTSPN.ScrollMinX = 0R
        Me.ZedGraphRTSPN.ScrollMinY = 0R
        Me.ZedGraphRTSPN.ScrollMinY2 = 0R
        Me.ZedGraphRTSPN.Size = New System.Drawing.Size(315, 380)
        Me.ZedGraphRTSPN.TabIndex = 3
        Me.ZedGraphRTSPN.Tag = "DONTLOAD"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(446, 477)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(76, 13)
        Me.Label26.TabIndex = 110
        Me.Label26.Tag = "TAG127"
        Me.Label26.Text = "Svuota grafico"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CheckBoxPallino)
        Me.GroupBox7.Location = New System.Drawing.Point(624, 33)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(100, 47)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = "TAG125"
        Me.GroupBox7.Text = "Simbolo"
        '
        'CheckBoxPallino
        '
        Me.CheckBoxPallino.AutoSize = True
        Me.CheckBoxPallino.Checked = True
        Me.CheckBoxPallino.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPallino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBoxPallino.Location = New System.Drawing.Point(3, 16)
        Me.CheckBoxPallino.Name = "CheckBoxPallino"
        Me.CheckBoxPallino.Size = New System.Drawing.Size(94, 28)
        Me.CheckBoxPallino.TabIndex = 0
        Me.CheckBoxPallino.Tag = "TAG126"
        Me.CheckBoxPallino.Text = "Abilitato"
        Me.CheckBoxPallino.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ButtonPrevSfondo)
        Me.GroupBox12.Controls.Add(Me.ButtonNextSfondo)
        Me.GroupBox12.Location = New System.Drawing.Point(518, 33)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(100, 47)
        Me.GroupBox12.TabIndex = 5
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Tag = "TAG124"
        Me.GroupBox12.Text = "Colore sfondo"
        '
        'ButtonPrevSfondo
        '
        Me.ButtonPrevSfondo.AutoSize = True
        Me.ButtonPrevSfondo.BackgroundImage = My.Resources.Resources.arrow_SX
        Me.ButtonPrevSfondo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonPrevSfondo.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonPrevSfondo.FlatAppearance.BorderSize = 0
        Me.ButtonPrevSfondo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPrevSfondo.Location = New System.Drawing.Point(3, 16)
        Me.ButtonPrevSfondo.Name = "ButtonPrevSfondo"
        Me.ButtonPrevSfondo.Size = New System.Drawing.Size(42, 28)
        Me.ButtonPrevSfondo.TabIndex = 1
        Me.ButtonPrevSfondo.Tag = "DONTLOAD"
        Me.ButtonPrevSfondo.UseVisualStyleBackColor = True
        '
        'ButtonNextSfondo
        '
        Me.ButtonNextSfondo.AutoSize = True
        Me.ButtonNextSfondo.BackgroundImage = My.Resources.Resources.arrow_DX
        Me.ButtonNextSfondo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonNextSfondo.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonNextSfondo.FlatAppearance.BorderSize = 0
        Me.ButtonNextSfondo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNextSfondo.Location = New System.Drawing.Point(52, 16)
        Me.ButtonNextSfondo.Name = "ButtonNextSfondo"
        Me.ButtonNextSfondo.Size = New System.Drawing.Size(45, 28)
        Me.ButtonNextSfondo.TabIndex = 0
        Me.ButtonNextSfondo.Tag = "DONTLOAD"
        Me.ButtonNextSfondo.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ButtonSmilza)
        Me.GroupBox13.Controls.Add(Me.ButtonIngrossa)
        Me.GroupBox13.Location = New System.Drawing.Point(412, 33)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(100, 47)
        Me.GroupBox13.TabIndex = 4
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Tag = "TAG123"
        Me.GroupBox13.Text = "Spessore linea"
        '
        'ButtonSmilza
        '
        Me.ButtonSmilza.AutoSize = True
        Me.ButtonSmilza.BackgroundImage = My.Resources.Resources.off
        Me.ButtonSmilza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonSmilza.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonSmilza.FlatAppearance.BorderSize = 0
        Me.ButtonSmilza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSmilza.Location = New System.Drawing.Point(3, 16)
        Me.ButtonSmilza.Name = "ButtonSmilza"
        Me.ButtonSmilza.Size = New System.Drawing.Size(42, 28)
        Me.ButtonSmilza.TabIndex = 1
        Me.ButtonSmilza.Tag = "DONTLOAD"
        Me.ButtonSmilza.UseVisualStyleBackColor = True
        '
        'ButtonIngrossa
        '
        Me.ButtonIngrossa.AutoSize = True
        Me.ButtonIngrossa.BackgroundImage = My.Resources.Resources.add
        Me.ButtonIngrossa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonIngrossa.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonIngrossa.FlatAppearance.BorderSize = 0
        Me.ButtonIngrossa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonIngrossa.Location = New System.Drawing.Point(52, 16)
        Me.ButtonIngrossa.Name = "ButtonIngrossa"
        Me.ButtonIngrossa.Size = New System.Drawing.Size(45, 28)
        Me.ButtonIngrossa.TabIndex = 0
        Me.ButtonIngrossa.Tag = "DONTLOAD"
        Me.ButtonIngrossa.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(132, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Tag = "TAG48"
        Me.Label23.Text = "Source SPN"
        '
        'ComboBoxRealtimeSPNType
        '
        Me.ComboBoxRealtimeSPNType.FormattingEnabled = True
        Me.ComboBoxRealtimeSPNType.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxRealtimeSPNType.Location = New System.Drawing.Point(5, 10)
        Me.ComboBoxRealtimeSPNType.Name = "ComboBoxRealtimeSPNType"
        Me.ComboBoxRealtimeSPNType.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxRealtimeSPNType.TabIndex = 1
        Me.ComboBoxRealtimeSPNType.Tag = "COSE9"
        '
        'DataGridViewRealtimeSPN
        '
        Me.DataGridViewRealtimeSPN.AllowUserToAddRows = False
        Me.DataGridViewRealtimeSPN.AllowUserToDeleteRows = False
        Me.DataGridViewRealtimeSPN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewRealtimeSPN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewRealtimeSPN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnShowRTSPN_Code, Me.Column2, Me.Column3, Me.ColumnShowRTSPN_inChart})
        Me.DataGridViewRealtimeSPN.Location = New System.Drawing.Point(1, 40)
        Me.DataGridViewRealtimeSPN.Name = "DataGridViewRealtimeSPN"
        Me.DataGridViewRealtimeSPN.RowHeadersVisible = False
        Me.DataGridViewRealtimeSPN.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewRealtimeSPN.Size = New System.Drawing.Size(405, 458)
        Me.DataGridViewRealtimeSPN.TabIndex = 0
        Me.DataGridViewRealtimeSPN.Tag = "TAG114"
        '
        'ColumnShowRTSPN_Code
        '
        Me.ColumnShowRTSPN_Code.HeaderText = "SPN"
        Me.ColumnShowRTSPN_Code.Name = "ColumnShowRTSPN_Code"
        Me.ColumnShowRTSPN_Code.ReadOnly = True
        Me.ColumnShowRTSPN_Code.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "Stato"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "Valore"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnShowRTSPN_inChart
        '
        Me.ColumnShowRTSPN_inChart.HeaderText = "Genera grafico"
        Me.ColumnShowRTSPN_inChart.Name = "ColumnShowRTSPN_inChart"
        '
        'ButtonResetZedGraph
        '
        Me.ButtonResetZedGraph.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonResetZedGraph.AutoSize = True
        Me.ButtonResetZedGraph.BackgroundImage = My.Resources.Resources.reload
        Me.ButtonResetZedGraph.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonResetZedGraph.FlatAppearance.BorderSize = 0
        Me.ButtonResetZedGraph.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Teal
        Me.ButtonResetZedGraph.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonResetZedGraph.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonResetZedGraph.Location = New System.Drawing.Point(412, 469)
        Me.ButtonResetZedGraph.Name = "ButtonResetZedGraph"
        Me.ButtonResetZedGraph.Size = New System.Drawing.Size(28, 28)
        Me.ButtonResetZedGraph.TabIndex = 7
        Me.ButtonResetZedGraph.Tag = "DONTLOAD"
        Me.ButtonResetZedGraph.UseVisualStyleBackColor = True
        '
        'TabPageMDTIO
        '
        Me.TabPageMDTIO.Controls.Add(Me.GroupBoxADL)
        Me.TabPageMDTIO.Controls.Add(Me.GroupBox9)
        Me.TabPageMDTIO.Controls.Add(Me.GroupBox1)
        Me.TabPageMDTIO.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMDTIO.Name = "TabPageMDTIO"
        Me.TabPageMDTIO.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMDTIO.Size = New System.Drawing.Size(730, 524)
        Me.TabPageMDTIO.TabIndex = 1
        Me.TabPageMDTIO.Tag = "TAG181"
        Me.TabPageMDTIO.Text = "KeyOne - I/O"
        Me.TabPageMDTIO.UseVisualStyleBackColor = True
        '
        'GroupBoxADL
        '
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL22)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL21)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL20)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL19)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL18)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL17)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL12)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL11)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL10)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL9)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL16)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL6)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL15)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL14)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL13)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL8)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL7)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL5)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL4)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL3)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL2)
        Me.GroupBoxADL.Controls.Add(Me.CheckBoxInsideADL1)
        Me.GroupBoxADL.Location = New System.Drawing.Point(5, 187)
        Me.GroupBoxADL.Name = "GroupBoxADL"
        Me.GroupBoxADL.Size = New System.Drawing.Size(366, 278)
        Me.GroupBoxADL.TabIndex = 116
        Me.GroupBoxADL.TabStop = False
        Me.GroupBoxADL.Tag = "GRMA13"
        Me.GroupBoxADL.Text = "Area di lavoro"
        '
        'CheckBoxInsideADL22
        '
        Me.CheckBoxInsideADL22.AutoSize = True
        Me.CheckBoxInsideADL22.Location = New System.Drawing.Point(188, 249)
        Me.CheckBoxInsideADL22.Name = "CheckBoxInsideADL22"
        Me.CheckBoxInsideADL22.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL22.TabIndex = 97
        Me.CheckBoxInsideADL22.Tag = "TAG196"
        Me.CheckBoxInsideADL22.Text = "Dentro ADL 21"
        Me.CheckBoxInsideADL22.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL21
        '
        Me.CheckBoxInsideADL21.AutoSize = True
        Me.CheckBoxInsideADL21.Location = New System.Drawing.Point(188, 227)
        Me.CheckBoxInsideADL21.Name = "CheckBoxInsideADL21"
        Me.CheckBoxInsideADL21.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL21.TabIndex = 96
        Me.CheckBoxInsideADL21.Tag = "TAG195"
        Me.CheckBoxInsideADL21.Text = "Dentro ADL 20"
        Me.CheckBoxInsideADL21.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL20
        '
        Me.CheckBoxInsideADL20.AutoSize = True
        Me.CheckBoxInsideADL20.Location = New System.Drawing.Point(188, 204)
        Me.CheckBoxInsideADL20.Name = "CheckBoxInsideADL20"
        Me.CheckBoxInsideADL20.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL20.TabIndex = 95
        Me.CheckBoxInsideADL20.Tag = "TAG194"
        Me.CheckBoxInsideADL20.Text = "Dentro ADL 19"
        Me.CheckBoxInsideADL20.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL19
        '
        Me.CheckBoxInsideADL19.AutoSize = True
        Me.CheckBoxInsideADL19.Location = New System.Drawing.Point(188, 181)
        Me.CheckBoxInsideADL19.Name = "CheckBoxInsideADL19"
        Me.CheckBoxInsideADL19.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL19.TabIndex = 94
        Me.CheckBoxInsideADL19.Tag = "TAG193"
        Me.CheckBoxInsideADL19.Text = "Dentro ADL 18"
        Me.CheckBoxInsideADL19.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL18
        '
        Me.CheckBoxInsideADL18.AutoSize = True
        Me.CheckBoxInsideADL18.Location = New System.Drawing.Point(188, 158)
        Me.CheckBoxInsideADL18.Name = "CheckBoxInsideADL18"
        Me.CheckBoxInsideADL18.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL18.TabIndex = 93
        Me.CheckBoxInsideADL18.Tag = "TAG192"
        Me.CheckBoxInsideADL18.Text = "Dentro ADL 17"
        Me.CheckBoxInsideADL18.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL17
        '
        Me.CheckBoxInsideADL17.AutoSize = True
        Me.CheckBoxInsideADL17.Location = New System.Drawing.Point(188, 135)
        Me.CheckBoxInsideADL17.Name = "CheckBoxInsideADL17"
        Me.CheckBoxInsideADL17.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL17.TabIndex = 92
        Me.CheckBoxInsideADL17.Tag = "TAG191"
        Me.CheckBoxInsideADL17.Text = "Dentro ADL 16"
        Me.CheckBoxInsideADL17.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL12
        '
        Me.CheckBoxInsideADL12.AutoSize = True
        Me.CheckBoxInsideADL12.Location = New System.Drawing.Point(188, 19)
        Me.CheckBoxInsideADL12.Name = "CheckBoxInsideADL12"
        Me.CheckBoxInsideADL12.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL12.TabIndex = 91
        Me.CheckBoxInsideADL12.Tag = "TAG80"
        Me.CheckBoxInsideADL12.Text = "Dentro ADL 11"
        Me.CheckBoxInsideADL12.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL11
        '
        Me.CheckBoxInsideADL11.AutoSize = True
        Me.CheckBoxInsideADL11.Location = New System.Drawing.Point(7, 249)
        Me.CheckBoxInsideADL11.Name = "CheckBoxInsideADL11"
        Me.CheckBoxInsideADL11.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL11.TabIndex = 91
        Me.CheckBoxInsideADL11.Tag = "TAG79"
        Me.CheckBoxInsideADL11.Text = "Dentro ADL 10"
        Me.CheckBoxInsideADL11.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL10
        '
        Me.CheckBoxInsideADL10.AutoSize = True
        Me.CheckBoxInsideADL10.Location = New System.Drawing.Point(7, 225)
        Me.CheckBoxInsideADL10.Name = "CheckBoxInsideADL10"
        Me.CheckBoxInsideADL10.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL10.TabIndex = 91
        Me.CheckBoxInsideADL10.Tag = "TAG78"
        Me.CheckBoxInsideADL10.Text = "Dentro ADL 9"
        Me.CheckBoxInsideADL10.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL9
        '
        Me.CheckBoxInsideADL9.AutoSize = True
        Me.CheckBoxInsideADL9.Location = New System.Drawing.Point(7, 203)
        Me.CheckBoxInsideADL9.Name = "CheckBoxInsideADL9"
        Me.CheckBoxInsideADL9.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL9.TabIndex = 91
        Me.CheckBoxInsideADL9.Tag = "TAG77"
        Me.CheckBoxInsideADL9.Text = "Dentro ADL 8"
        Me.CheckBoxInsideADL9.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL16
        '
        Me.CheckBoxInsideADL16.AutoSize = True
        Me.CheckBoxInsideADL16.Location = New System.Drawing.Point(188, 112)
        Me.CheckBoxInsideADL16.Name = "CheckBoxInsideADL16"
        Me.CheckBoxInsideADL16.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL16.TabIndex = 91
        Me.CheckBoxInsideADL16.Tag = "TAG84"
        Me.CheckBoxInsideADL16.Text = "Dentro ADL 15"
        Me.CheckBoxInsideADL16.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL6
        '
        Me.CheckBoxInsideADL6.AutoSize = True
        Me.CheckBoxInsideADL6.Location = New System.Drawing.Point(7, 134)
        Me.CheckBoxInsideADL6.Name = "CheckBoxInsideADL6"
        Me.CheckBoxInsideADL6.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL6.TabIndex = 91
        Me.CheckBoxInsideADL6.Tag = "TAG74"
        Me.CheckBoxInsideADL6.Text = "Dentro ADL 5"
        Me.CheckBoxInsideADL6.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL15
        '
        Me.CheckBoxInsideADL15.AutoSize = True
        Me.CheckBoxInsideADL15.Location = New System.Drawing.Point(188, 89)
        Me.CheckBoxInsideADL15.Name = "CheckBoxInsideADL15"
        Me.CheckBoxInsideADL15.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL15.TabIndex = 91
        Me.CheckBoxInsideADL15.Tag = "TAG83"
        Me.CheckBoxInsideADL15.Text = "Dentro ADL 14"
        Me.CheckBoxInsideADL15.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL14
        '
        Me.CheckBoxInsideADL14.AutoSize = True
        Me.CheckBoxInsideADL14.Location = New System.Drawing.Point(188, 66)
        Me.CheckBoxInsideADL14.Name = "CheckBoxInsideADL14"
        Me.CheckBoxInsideADL14.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL14.TabIndex = 91
        Me.CheckBoxInsideADL14.Tag = "TAG82"
        Me.CheckBoxInsideADL14.Text = "Dentro ADL 13"
        Me.CheckBoxInsideADL14.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL13
        '
        Me.CheckBoxInsideADL13.AutoSize = True
        Me.CheckBoxInsideADL13.Location = New System.Drawing.Point(188, 43)
        Me.CheckBoxInsideADL13.Name = "CheckBoxInsideADL13"
        Me.CheckBoxInsideADL13.Size = New System.Drawing.Size(97, 17)
        Me.CheckBoxInsideADL13.TabIndex = 91
        Me.CheckBoxInsideADL13.Tag = "TAG81"
        Me.CheckBoxInsideADL13.Text = "Dentro ADL 12"
        Me.CheckBoxInsideADL13.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL8
        '
        Me.CheckBoxInsideADL8.AutoSize = True
        Me.CheckBoxInsideADL8.Location = New System.Drawing.Point(7, 180)
        Me.CheckBoxInsideADL8.Name = "CheckBoxInsideADL8"
        Me.CheckBoxInsideADL8.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL8.TabIndex = 91
        Me.CheckBoxInsideADL8.Tag = "TAG76"
        Me.CheckBoxInsideADL8.Text = "Dentro ADL 7"
        Me.CheckBoxInsideADL8.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL7
        '
        Me.CheckBoxInsideADL7.AutoSize = True
        Me.CheckBoxInsideADL7.Location = New System.Drawing.Point(7, 157)
        Me.CheckBoxInsideADL7.Name = "CheckBoxInsideADL7"
        Me.CheckBoxInsideADL7.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL7.TabIndex = 91
        Me.CheckBoxInsideADL7.Tag = "TAG75"
        Me.CheckBoxInsideADL7.Text = "Dentro ADL 6"
        Me.CheckBoxInsideADL7.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL5
        '
        Me.CheckBoxInsideADL5.AutoSize = True
        Me.CheckBoxInsideADL5.Location = New System.Drawing.Point(7, 111)
        Me.CheckBoxInsideADL5.Name = "CheckBoxInsideADL5"
        Me.CheckBoxInsideADL5.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL5.TabIndex = 91
        Me.CheckBoxInsideADL5.Tag = "TAG73"
        Me.CheckBoxInsideADL5.Text = "Dentro ADL 4"
        Me.CheckBoxInsideADL5.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL4
        '
        Me.CheckBoxInsideADL4.AutoSize = True
        Me.CheckBoxInsideADL4.Location = New System.Drawing.Point(7, 88)
        Me.CheckBoxInsideADL4.Name = "CheckBoxInsideADL4"
        Me.CheckBoxInsideADL4.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL4.TabIndex = 91
        Me.CheckBoxInsideADL4.Tag = "TAG72"
        Me.CheckBoxInsideADL4.Text = "Dentro ADL 3"
        Me.CheckBoxInsideADL4.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL3
        '
        Me.CheckBoxInsideADL3.AutoSize = True
        Me.CheckBoxInsideADL3.Location = New System.Drawing.Point(7, 65)
        Me.CheckBoxInsideADL3.Name = "CheckBoxInsideADL3"
        Me.CheckBoxInsideADL3.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL3.TabIndex = 91
        Me.CheckBoxInsideADL3.Tag = "TAG71"
        Me.CheckBoxInsideADL3.Text = "Dentro ADL 2"
        Me.CheckBoxInsideADL3.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL2
        '
        Me.CheckBoxInsideADL2.AutoSize = True
        Me.CheckBoxInsideADL2.Location = New System.Drawing.Point(7, 42)
        Me.CheckBoxInsideADL2.Name = "CheckBoxInsideADL2"
        Me.CheckBoxInsideADL2.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL2.TabIndex = 91
        Me.CheckBoxInsideADL2.Tag = "TAG70"
        Me.CheckBoxInsideADL2.Text = "Dentro ADL 1"
        Me.CheckBoxInsideADL2.UseVisualStyleBackColor = True
        '
        'CheckBoxInsideADL1
        '
        Me.CheckBoxInsideADL1.AutoSize = True
        Me.CheckBoxInsideADL1.Location = New System.Drawing.Point(7, 19)
        Me.CheckBoxInsideADL1.Name = "CheckBoxInsideADL1"
        Me.CheckBoxInsideADL1.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxInsideADL1.TabIndex = 91
        Me.CheckBoxInsideADL1.Tag = "TAG187"
        Me.CheckBoxInsideADL1.Text = "Dentro ADL 0"
        Me.CheckBoxInsideADL1.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TBAI05vMELVARIA)
        Me.GroupBox9.Controls.Add(Me.Label43)
        Me.GroupBox9.Controls.Add(Me.CBIN1)
        Me.GroupBox9.Controls.Add(Me.CBRele2)
        Me.GroupBox9.Controls.Add(Me.CBRele1)
        Me.GroupBox9.Controls.Add(Me.CBIN4)
        Me.GroupBox9.Controls.Add(Me.CBIN3)
        Me.GroupBox9.Controls.Add(Me.CBIN2)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(165, 174)
        Me.GroupBox9.TabIndex = 115
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = "GRMA15"
        Me.GroupBox9.Text = "I/O KeyOne"
        '
        'TBAI05vMELVARIA
        '
        Me.TBAI05vMELVARIA.Location = New System.Drawing.Point(6, 142)
        Me.TBAI05vMELVARIA.Name = "TBAI05vMELVARIA"
        Me.TBAI05vMELVARIA.Size = New System.Drawing.Size(58, 20)
        Me.TBAI05vMELVARIA.TabIndex = 131
        Me.TBAI05vMELVARIA.Tag = "DONTLOAD"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(66, 148)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 13)
        Me.Label43.TabIndex = 130
        Me.Label43.Tag = "LBMA37"
        Me.Label43.Text = "IA (0-5V)"
        '
        'CBIN1
        '
        Me.CBIN1.AutoSize = True
        Me.CBIN1.Location = New System.Drawing.Point(6, 14)
        Me.CBIN1.Name = "CBIN1"
        Me.CBIN1.Size = New System.Drawing.Size(77, 17)
        Me.CBIN1.TabIndex = 3
        Me.CBIN1.Tag = "CHMA27"
        Me.CBIN1.Text = "Ing. Pos. 1"
        Me.CBIN1.UseVisualStyleBackColor = True
        '
        'CBRele2
        '
        Me.CBRele2.AutoSize = True
        Me.CBRele2.Location = New System.Drawing.Point(6, 119)
        Me.CBRele2.Name = "CBRele2"
        Me.CBRele2.Size = New System.Drawing.Size(57, 17)
        Me.CBRele2.TabIndex = 53
        Me.CBRele2.Tag = "CHMA40"
        Me.CBRele2.Text = "Rele 2"
        Me.CBRele2.UseVisualStyleBackColor = True
        '
        'CBRele1
        '
        Me.CBRele1.AutoSize = True
        Me.CBRele1.Location = New System.Drawing.Point(6, 98)
        Me.CBRele1.Name = "CBRele1"
        Me.CBRele1.Size = New System.Drawing.Size(57, 17)
        Me.CBRele1.TabIndex = 52
        Me.CBRele1.Tag = "CHMA39"
        Me.CBRele1.Text = "Rele 1"
        Me.CBRele1.UseVisualStyleBackColor = True
        '
        'CBIN4
        '
        Me.CBIN4.AutoSize = True
        Me.CBIN4.Location = New System.Drawing.Point(6, 77)
        Me.CBIN4.Name = "CBIN4"
        Me.CBIN4.Size = New System.Drawing.Size(77, 17)
        Me.CBIN4.TabIndex = 51
        Me.CBIN4.Tag = "CHMA30"
        Me.CBIN4.Text = "Ing. Pos. 4"
        Me.CBIN4.UseVisualStyleBackColor = True
        '
        'CBIN3
        '
        Me.CBIN3.AutoSize = True
        Me.CBIN3.Location = New System.Drawing.Point(6, 56)
        Me.CBIN3.Name = "CBIN3"
        Me.CBIN3.Size = New System.Drawing.Size(77, 17)
        Me.CBIN3.TabIndex = 50
        Me.CBIN3.Tag = "CHMA29"
        Me.CBIN3.Text = "Ing. Pos. 3"
        Me.CBIN3.UseVisualStyleBackColor = True
        '
        'CBIN2
        '
        Me.CBIN2.AutoSize = True
        Me.CBIN2.Location = New System.Drawing.Point(6, 35)
        Me.CBIN2.Name = "CBIN2"
        Me.CBIN2.Size = New System.Drawing.Size(77, 17)
        Me.CBIN2.TabIndex = 49
        Me.CBIN2.Tag = "CHMA28"
        Me.CBIN2.Text = "Ing. Pos. 2"
        Me.CBIN2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CBMOV)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.TBAIZ)
        Me.GroupBox1.Controls.Add(Me.TBAIY)
        Me.GroupBox1.Controls.Add(Me.TBAIX)
        Me.GroupBox1.Controls.Add(Me.TBInclinazione)
        Me.GroupBox1.Controls.Add(Me.CBACC)
        Me.GroupBox1.Controls.Add(Me.Lpitch)
        Me.GroupBox1.Controls.Add(Me.TBAccelerezione)
        Me.GroupBox1.Controls.Add(Me.TBPitch)
        Me.GroupBox1.Controls.Add(Me.TBRoll)
        Me.GroupBox1.Controls.Add(Me.LRoll)
        Me.GroupBox1.Controls.Add(Me.Linclinazione)
        Me.GroupBox1.Controls.Add(Me.Laccelerazione)
        Me.GroupBox1.Location = New System.Drawing.Point(177, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 171)
        Me.GroupBox1.TabIndex = 86
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "GRMA6"
        Me.GroupBox1.Text = "Accelerometro"
        '
        'CBMOV
        '
        Me.CBMOV.AutoSize = True
        Me.CBMOV.Location = New System.Drawing.Point(132, 15)
        Me.CBMOV.Name = "CBMOV"
        Me.CBMOV.Size = New System.Drawing.Size(50, 17)
        Me.CBMOV.TabIndex = 99
        Me.CBMOV.Tag = "CHMA36"
        Me.CBMOV.Text = "MOV"
        Me.CBMOV.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(170, 101)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 13)
        Me.Label34.TabIndex = 97
        Me.Label34.Tag = "DONTLOAD"
        Me.Label34.Text = "Z"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(109, 101)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 13)
        Me.Label33.TabIndex = 96
        Me.Label33.Tag = "DONTLOAD"
        Me.Label33.Text = "Y"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(48, 101)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 13)
        Me.Label32.TabIndex = 95
        Me.Label32.Tag = "DONTLOAD"
        Me.Label32.Text = "X"
        '
        'TBAIZ
        '
        Me.TBAIZ.Location = New System.Drawing.Point(125, 94)
        Me.TBAIZ.Name = "TBAIZ"
        Me.TBAIZ.Size = New System.Drawing.Size(41, 20)
        Me.TBAIZ.TabIndex = 94
        Me.TBAIZ.Tag = "DONTLOAD"
        '
        'TBAIY
        '
        Me.TBAIY.Location = New System.Drawing.Point(66, 94)
        Me.TBAIY.Name = "TBAIY"
        Me.TBAIY.Size = New System.Drawing.Size(41, 20)
        Me.TBAIY.TabIndex = 93
        Me.TBAIY.Tag = "DONTLOAD"
        '
        'TBAIX
        '
        Me.TBAIX.Location = New System.Drawing.Point(7, 94)
        Me.TBAIX.Name = "TBAIX"
        Me.TBAIX.Size = New System.Drawing.Size(41, 20)
        Me.TBAIX.TabIndex = 92
        Me.TBAIX.Tag = "DONTLOAD"
        '
        'TBInclinazione
        '
        Me.TBInclinazione.Location = New System.Drawing.Point(7, 42)
        Me.TBInclinazione.Name = "TBInclinazione"
        Me.TBInclinazione.Size = New System.Drawing.Size(41, 20)
        Me.TBInclinazione.TabIndex = 63
        Me.TBInclinazione.Tag = "DONTLOAD"
        '
        'CBACC
        '
        Me.CBACC.AutoSize = True
        Me.CBACC.Location = New System.Drawing.Point(132, 36)
        Me.CBACC.Name = "CBACC"
        Me.CBACC.Size = New System.Drawing.Size(47, 17)
        Me.CBACC.TabIndex = 85
        Me.CBACC.Tag = "CHMA0"
        Me.CBACC.Text = "ACC"
        Me.CBACC.UseVisualStyleBackColor = True
        '
        'Lpitch
        '
        Me.Lpitch.AutoSize = True
        Me.Lpitch.Location = New System.Drawing.Point(113, 75)
        Me.Lpitch.Name = "Lpitch"
        Me.Lpitch.Size = New System.Drawing.Size(34, 13)
        Me.Lpitch.TabIndex = 62
        Me.Lpitch.Tag = "DONTLOAD"
        Me.Lpitch.Text = "Pitch "
        '
        'TBAccelerezione
        '
        Me.TBAccelerezione.Location = New System.Drawing.Point(7, 16)
        Me.TBAccelerezione.Name = "TBAccelerezione"
        Me.TBAccelerezione.Size = New System.Drawing.Size(41, 20)
        Me.TBAccelerezione.TabIndex = 64
        Me.TBAccelerezione.Tag = "DONTLOAD"
        '
        'TBPitch
        '
        Me.TBPitch.Location = New System.Drawing.Point(72, 68)
        Me.TBPitch.Name = "TBPitch"
        Me.TBPitch.Size = New System.Drawing.Size(41, 20)
        Me.TBPitch.TabIndex = 65
        Me.TBPitch.Tag = "DONTLOAD"
        '
        'TBRoll
        '
        Me.TBRoll.Location = New System.Drawing.Point(7, 68)
        Me.TBRoll.Name = "TBRoll"
        Me.TBRoll.Size = New System.Drawing.Size(41, 20)
        Me.TBRoll.TabIndex = 66
        Me.TBRoll.Tag = "DONTLOAD"
        '
        'LRoll
        '
        Me.LRoll.AutoSize = True
        Me.LRoll.Location = New System.Drawing.Point(48, 75)
        Me.LRoll.Name = "LRoll"
        Me.LRoll.Size = New System.Drawing.Size(28, 13)
        Me.LRoll.TabIndex = 67
        Me.LRoll.Tag = "DONTLOAD"
        Me.LRoll.Text = "Roll "
        '
        'Linclinazione
        '
        Me.Linclinazione.AutoSize = True
        Me.Linclinazione.Location = New System.Drawing.Point(48, 48)
        Me.Linclinazione.Name = "Linclinazione"
        Me.Linclinazione.Size = New System.Drawing.Size(63, 13)
        Me.Linclinazione.TabIndex = 68
        Me.Linclinazione.Tag = "LBMA62"
        Me.Linclinazione.Text = "Inclinazione"
        '
        'Laccelerazione
        '
        Me.Laccelerazione.AutoSize = True
        Me.Laccelerazione.Location = New System.Drawing.Point(48, 23)
        Me.Laccelerazione.Name = "Laccelerazione"
        Me.Laccelerazione.Size = New System.Drawing.Size(74, 13)
        Me.Laccelerazione.TabIndex = 69
        Me.Laccelerazione.Tag = "LBMA59"
        Me.Laccelerazione.Text = "Accelerazione"
        '
        'TabPageMDCLIO
        '
        Me.TabPageMDCLIO.Controls.Add(Me.GroupBox10)
        Me.TabPageMDCLIO.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMDCLIO.Name = "TabPageMDCLIO"
        Me.TabPageMDCLIO.Size = New System.Drawing.Size(730, 524)
        Me.TabPageMDCLIO.TabIndex = 2
        Me.TabPageMDCLIO.Tag = "TAG182"
        Me.TabPageMDCLIO.Text = "MDCL - I/O"
        Me.TabPageMDCLIO.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CBETSIP1)
        Me.GroupBox10.Controls.Add(Me.CBETSIN2)
        Me.GroupBox10.Controls.Add(Me.CBETSIN1)
        Me.GroupBox10.Controls.Add(Me.CBETSIP2)
        Me.GroupBox10.Controls.Add(Me.TBETSVin)
        Me.GroupBox10.Controls.Add(Me.CBETSRL1)
        Me.GroupBox10.Controls.Add(Me.CBETSRL2)
        Me.GroupBox10.Controls.Add(Me.LIP3a)
        Me.GroupBox10.Controls.Add(Me.CBETSRL3)
        Me.GroupBox10.Controls.Add(Me.TBETSIP3)
        Me.GroupBox10.Controls.Add(Me.LVin)
        Me.GroupBox10.Location = New System.Drawing.Point(14, 10)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(165, 154)
        Me.GroupBox10.TabIndex = 116
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Tag = "GRMA7"
        Me.GroupBox10.Text = "I/O MDCL"
        '
        'CBETSIP1
        '
        Me.CBETSIP1.AutoSize = True
        Me.CBETSIP1.Location = New System.Drawing.Point(6, 17)
        Me.CBETSIP1.Name = "CBETSIP1"
        Me.CBETSIP1.Size = New System.Drawing.Size(77, 17)
        Me.CBETSIP1.TabIndex = 10
        Me.CBETSIP1.Tag = "CHMA17"
        Me.CBETSIP1.Text = "Ing. Pos. 1"
        Me.CBETSIP1.UseVisualStyleBackColor = True
        '
        'CBETSIN2
        '
        Me.CBETSIN2.AutoSize = True
        Me.CBETSIN2.Location = New System.Drawing.Point(6, 80)
        Me.CBETSIN2.Name = "CBETSIN2"
        Me.CBETSIN2.Size = New System.Drawing.Size(79, 17)
        Me.CBETSIN2.TabIndex = 13
        Me.CBETSIN2.Tag = "CHMA16"
        Me.CBETSIN2.Text = "Ing. Neg. 2"
        Me.CBETSIN2.UseVisualStyleBackColor = True
        '
        'CBETSIN1
        '
        Me.CBETSIN1.AutoSize = True
        Me.CBETSIN1.Location = New System.Drawing.Point(6, 59)
        Me.CBETSIN1.Name = "CBETSIN1"
        Me.CBETSIN1.Size = New System.Drawing.Size(79, 17)
        Me.CBETSIN1.TabIndex = 12
        Me.CBETSIN1.Tag = "CHMA15"
        Me.CBETSIN1.Text = "Ing. Neg. 1"
        Me.CBETSIN1.UseVisualStyleBackColor = True
        '
        'CBETSIP2
        '
        Me.CBETSIP2.AutoSize = True
        Me.CBETSIP2.Location = New System.Drawing.Point(6, 38)
        Me.CBETSIP2.Name = "CBETSIP2"
        Me.CBETSIP2.Size = New System.Drawing.Size(77, 17)
        Me.CBETSIP2.TabIndex = 11
        Me.CBETSIP2.Tag = "CHMA18"
        Me.CBETSIP2.Text = "Ing. Pos. 2"
        Me.CBETSIP2.UseVisualStyleBackColor = True
        '
        'TBETSVin
        '
        Me.TBETSVin.Location = New System.Drawing.Point(6, 100)
        Me.TBETSVin.Name = "TBETSVin"
        Me.TBETSVin.Size = New System.Drawing.Size(58, 20)
        Me.TBETSVin.TabIndex = 20
        Me.TBETSVin.Tag = "DONTLOAD"
        '
        'CBETSRL1
        '
        Me.CBETSRL1.AutoSize = True
        Me.CBETSRL1.Location = New System.Drawing.Point(89, 15)
        Me.CBETSRL1.Name = "CBETSRL1"
        Me.CBETSRL1.Size = New System.Drawing.Size(57, 17)
        Me.CBETSRL1.TabIndex = 15
        Me.CBETSRL1.Tag = "CHMA19"
        Me.CBETSRL1.Text = "Rele 1"
        Me.CBETSRL1.UseVisualStyleBackColor = True
        '
        'CBETSRL2
        '
        Me.CBETSRL2.AutoSize = True
        Me.CBETSRL2.Location = New System.Drawing.Point(89, 37)
        Me.CBETSRL2.Name = "CBETSRL2"
        Me.CBETSRL2.Size = New System.Drawing.Size(57, 17)
        Me.CBETSRL2.TabIndex = 14
        Me.CBETSRL2.Tag = "CHMA20"
        Me.CBETSRL2.Text = "Rele 2"
        Me.CBETSRL2.UseVisualStyleBackColor = True
        '
        'LIP3a
        '
        Me.LIP3a.AutoSize = True
        Me.LIP3a.Location = New System.Drawing.Point(67, 133)
        Me.LIP3a.Name = "LIP3a"
        Me.LIP3a.Size = New System.Drawing.Size(54, 13)
        Me.LIP3a.TabIndex = 17
        Me.LIP3a.Tag = "LBMA63"
        Me.LIP3a.Text = "IA (0-10V)"
        '
        'CBETSRL3
        '
        Me.CBETSRL3.AutoSize = True
        Me.CBETSRL3.Location = New System.Drawing.Point(89, 59)
        Me.CBETSRL3.Name = "CBETSRL3"
        Me.CBETSRL3.Size = New System.Drawing.Size(57, 17)
        Me.CBETSRL3.TabIndex = 16
        Me.CBETSRL3.Tag = "CHMA21"
        Me.CBETSRL3.Text = "Rele 3"
        Me.CBETSRL3.UseVisualStyleBackColor = True
        '
        'TBETSIP3
        '
        Me.TBETSIP3.Location = New System.Drawing.Point(6, 126)
        Me.TBETSIP3.Name = "TBETSIP3"
        Me.TBETSIP3.Size = New System.Drawing.Size(58, 20)
        Me.TBETSIP3.TabIndex = 19
        Me.TBETSIP3.Tag = "DONTLOAD"
        '
        'LVin
        '
        Me.LVin.AutoSize = True
        Me.LVin.Location = New System.Drawing.Point(67, 107)
        Me.LVin.Name = "LVin"
        Me.LVin.Size = New System.Drawing.Size(48, 13)
        Me.LVin.TabIndex = 18
        Me.LVin.Tag = "LBMA72"
        Me.LVin.Text = "IA (0-5V)"
        '
        'TabPageMDCIO
        '
        Me.TabPageMDCIO.Controls.Add(Me.GBStatoMDC)
        Me.TabPageMDCIO.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMDCIO.Name = "TabPageMDCIO"
        Me.TabPageMDCIO.Size = New System.Drawing.Size(730, 524)
        Me.TabPageMDCIO.TabIndex = 3
        Me.TabPageMDCIO.Tag = "TAG183"
        Me.TabPageMDCIO.Text = "MDC - I/O"
        Me.TabPageMDCIO.UseVisualStyleBackColor = True
        '
        'GBStatoMDC
        '
        Me.GBStatoMDC.Controls.Add(Me.RL4MDC)
        Me.GBStatoMDC.Controls.Add(Me.RL3MDC)
        Me.GBStatoMDC.Controls.Add(Me.RL2MDC)
        Me.GBStatoMDC.Controls.Add(Me.RL1MDC)
        Me.GBStatoMDC.Controls.Add(Me.CBJ1939)
        Me.GBStatoMDC.Controls.Add(Me.Label45)
        Me.GBStatoMDC.Controls.Add(Me.TBRpmMDC)
        Me.GBStatoMDC.Controls.Add(Me.Label48)
        Me.GBStatoMDC.Controls.Add(Me.TBVin)
        Me.GBStatoMDC.Controls.Add(Me.CBFSC)
        Me.GBStatoMDC.Controls.Add(Me.CheckBox1)
        Me.GBStatoMDC.Controls.Add(Me.CBRM)
        Me.GBStatoMDC.Controls.Add(Me.CBCH)
        Me.GBStatoMDC.Controls.Add(Me.Label50)
        Me.GBStatoMDC.Controls.Add(Me.CBAI8)
        Me.GBStatoMDC.Controls.Add(Me.Label56)
        Me.GBStatoMDC.Controls.Add(Me.CBAI7)
        Me.GBStatoMDC.Controls.Add(Me.Label57)
        Me.GBStatoMDC.Controls.Add(Me.CBAI6)
        Me.GBStatoMDC.Controls.Add(Me.Label58)
        Me.GBStatoMDC.Controls.Add(Me.CBAI5)
        Me.GBStatoMDC.Controls.Add(Me.Label59)
        Me.GBStatoMDC.Controls.Add(Me.CBAI4)
        Me.GBStatoMDC.Controls.Add(Me.Label60)
        Me.GBStatoMDC.Controls.Add(Me.CBAI3)
        Me.GBStatoMDC.Controls.Add(Me.Label61)
        Me.GBStatoMDC.Controls.Add(Me.CBAI2)
        Me.GBStatoMDC.Controls.Add(Me.Label62)
        Me.GBStatoMDC.Controls.Add(Me.CBAI1)
        Me.GBStatoMDC.Controls.Add(Me.CBDI8)
        Me.GBStatoMDC.Controls.Add(Me.CBDI7)
        Me.GBStatoMDC.Controls.Add(Me.CBDI6)
        Me.GBStatoMDC.Controls.Add(Me.CBDI5)
        Me.GBStatoMDC.Controls.Add(Me.CBDI4)
        Me.GBStatoMDC.Controls.Add(Me.CBDI3)
        Me.GBStatoMDC.Controls.Add(Me.CBDI2)
        Me.GBStatoMDC.Controls.Add(Me.CBDI1)
        Me.GBStatoMDC.Location = New System.Drawing.Point(3, 7)
        Me.GBStatoMDC.Name = "GBStatoMDC"
        Me.GBStatoMDC.Size = New System.Drawing.Size(532, 323)
        Me.GBStatoMDC.TabIndex = 119
        Me.GBStatoMDC.TabStop = False
        Me.GBStatoMDC.Tag = "GRMA4"
        Me.GBStatoMDC.Text = "Stato MDC"
        '
        'RL4MDC
        '
        Me.RL4MDC.AutoSize = True
        Me.RL4MDC.Location = New System.Drawing.Point(363, 181)
        Me.RL4MDC.Name = "RL4MDC"
        Me.RL4MDC.Size = New System.Drawing.Size(57, 17)
        Me.RL4MDC.TabIndex = 57
        Me.RL4MDC.Tag = "CHMA51"
        Me.RL4MDC.Text = "Rele 4"
        Me.RL4MDC.UseVisualStyleBackColor = True
        '
        'RL3MDC
        '
        Me.RL3MDC.AutoSize = True
        Me.RL3MDC.Location = New System.Drawing.Point(363, 160)
        Me.RL3MDC.Name = "RL3MDC"
        Me.RL3MDC.Size = New System.Drawing.Size(57, 17)
        Me.RL3MDC.TabIndex = 56
        Me.RL3MDC.Tag = "CHMA50"
        Me.RL3MDC.Text = "Rele 3"
        Me.RL3MDC.UseVisualStyleBackColor = True
        '
        'RL2MDC
        '
        Me.RL2MDC.AutoSize = True
        Me.RL2MDC.Location = New System.Drawing.Point(363, 139)
        Me.RL2MDC.Name = "RL2MDC"
        Me.RL2MDC.Size = New System.Drawing.Size(57, 17)
        Me.RL2MDC.TabIndex = 55
        Me.RL2MDC.Tag = "CHMA49"
        Me.RL2MDC.Text = "Rele 2"
        Me.RL2MDC.UseVisualStyleBackColor = True
        '
        'RL1MDC
        '
        Me.RL1MDC.AutoSize = True
        Me.RL1MDC.Location = New System.Drawing.Point(363, 118)
        Me.RL1MDC.Name = "RL1MDC"
        Me.RL1MDC.Size = New System.Drawing.Size(57, 17)
        Me.RL1MDC.TabIndex = 54
        Me.RL1MDC.Tag = "CHMA48"
        Me.RL1MDC.Text = "Rele 1"
        Me.RL1MDC.UseVisualStyleBackColor = True
        '
        'CBJ1939
        '
        Me.CBJ1939.AutoSize = True
        Me.CBJ1939.Location = New System.Drawing.Point(363, 66)
        Me.CBJ1939.Name = "CBJ1939"
        Me.CBJ1939.Size = New System.Drawing.Size(55, 17)
        Me.CBJ1939.TabIndex = 38
        Me.CBJ1939.Tag = "CHMA31"
        Me.CBJ1939.Text = "J1939"
        Me.CBJ1939.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(78, 49)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 13)
        Me.Label45.TabIndex = 37
        Me.Label45.Tag = "LBMA39"
        Me.Label45.Text = "RPM"
        '
        'TBRpmMDC
        '
        Me.TBRpmMDC.Location = New System.Drawing.Point(8, 42)
        Me.TBRpmMDC.Name = "TBRpmMDC"
        Me.TBRpmMDC.Size = New System.Drawing.Size(69, 20)
        Me.TBRpmMDC.TabIndex = 36
        Me.TBRpmMDC.Tag = "DONTLOAD"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(77, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(90, 13)
        Me.Label48.TabIndex = 35
        Me.Label48.Tag = "LBMA40"
        Me.Label48.Text = "Tensione Esterna"
        '
        'TBVin
        '
        Me.TBVin.Location = New System.Drawing.Point(8, 20)
        Me.TBVin.Name = "TBVin"
        Me.TBVin.Size = New System.Drawing.Size(69, 20)
        Me.TBVin.TabIndex = 34
        Me.TBVin.Tag = "DONTLOAD"
        '
        'CBFSC
        '
        Me.CBFSC.AutoSize = True
        Me.CBFSC.Location = New System.Drawing.Point(203, 19)
        Me.CBFSC.Name = "CBFSC"
        Me.CBFSC.Size = New System.Drawing.Size(96, 17)
        Me.CBFSC.TabIndex = 31
        Me.CBFSC.Tag = "CHMA23"
        Me.CBFSC.Text = "Fiscalizzazione"
        Me.CBFSC.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(363, 44)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(52, 17)
        Me.CheckBox1.TabIndex = 29
        Me.CheckBox1.Tag = "CHMA46"
        Me.CheckBox1.Text = "Work"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CBRM
        '
        Me.CBRM.AutoSize = True
        Me.CBRM.Location = New System.Drawing.Point(363, 22)
        Me.CBRM.Name = "CBRM"
        Me.CBRM.Size = New System.Drawing.Size(63, 17)
        Me.CBRM.TabIndex = 28
        Me.CBRM.Tag = "CHMA41"
        Me.CBRM.Text = "Remote"
        Me.CBRM.UseVisualStyleBackColor = True
        '
        'CBCH
        '
        Me.CBCH.AutoSize = True
        Me.CBCH.Location = New System.Drawing.Point(203, 42)
        Me.CBCH.Name = "CBCH"
        Me.CBCH.Size = New System.Drawing.Size(80, 17)
        Me.CBCH.TabIndex = 27
        Me.CBCH.Tag = "CHMA5"
        Me.CBCH.Text = "Ing. Chiave"
        Me.CBCH.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(232, 279)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(84, 13)
        Me.Label50.TabIndex = 25
        Me.Label50.Tag = "LBMA42"
        Me.Label50.Text = "Ing. Analogico 8"
        '
        'CBAI8
        '
        Me.CBAI8.Location = New System.Drawing.Point(157, 272)
        Me.CBAI8.Name = "CBAI8"
        Me.CBAI8.Size = New System.Drawing.Size(69, 20)
        Me.CBAI8.TabIndex = 24
        Me.CBAI8.Tag = "DONTLOAD"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(232, 257)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(84, 13)
        Me.Label56.TabIndex = 23
        Me.Label56.Tag = "LBMA48"
        Me.Label56.Text = "Ing. Analogico 7"
        '
        'CBAI7
        '
        Me.CBAI7.Location = New System.Drawing.Point(157, 250)
        Me.CBAI7.Name = "CBAI7"
        Me.CBAI7.Size = New System.Drawing.Size(69, 20)
        Me.CBAI7.TabIndex = 22
        Me.CBAI7.Tag = "DONTLOAD"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(232, 235)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(84, 13)
        Me.Label57.TabIndex = 21
        Me.Label57.Tag = "LBMA49"
        Me.Label57.Text = "Ing. Analogico 6"
        '
        'CBAI6
        '
        Me.CBAI6.Location = New System.Drawing.Point(157, 228)
        Me.CBAI6.Name = "CBAI6"
        Me.CBAI6.Size = New System.Drawing.Size(69, 20)
        Me.CBAI6.TabIndex = 20
        Me.CBAI6.Tag = "DONTLOAD"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(232, 213)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(84, 13)
        Me.Label58.TabIndex = 19
        Me.Label58.Tag = "LBMA50"
        Me.Label58.Text = "Ing. Analogico 5"
        '
        'CBAI5
        '
        Me.CBAI5.Location = New System.Drawing.Point(157, 206)
        Me.CBAI5.Name = "CBAI5"
        Me.CBAI5.Size = New System.Drawing.Size(69, 20)
        Me.CBAI5.TabIndex = 18
        Me.CBAI5.Tag = "DONTLOAD"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(232, 191)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(84, 13)
        Me.Label59.TabIndex = 17
        Me.Label59.Tag = "LBMA51"
        Me.Label59.Text = "Ing. Analogico 4"
        '
        'CBAI4
        '
        Me.CBAI4.Location = New System.Drawing.Point(157, 184)
        Me.CBAI4.Name = "CBAI4"
        Me.CBAI4.Size = New System.Drawing.Size(69, 20)
        Me.CBAI4.TabIndex = 16
        Me.CBAI4.Tag = "DONTLOAD"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(232, 169)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(84, 13)
        Me.Label60.TabIndex = 15
        Me.Label60.Tag = "LBMA53"
        Me.Label60.Text = "Ing. Analogico 3"
        '
        'CBAI3
        '
        Me.CBAI3.Location = New System.Drawing.Point(157, 162)
        Me.CBAI3.Name = "CBAI3"
        Me.CBAI3.Size = New System.Drawing.Size(69, 20)
        Me.CBAI3.TabIndex = 14
        Me.CBAI3.Tag = "DONTLOAD"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(232, 147)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(84, 13)
        Me.Label61.TabIndex = 13
        Me.Label61.Tag = "LBMA54"
        Me.Label61.Text = "Ing. Analogico 2"
        '
        'CBAI2
        '
        Me.CBAI2.Location = New System.Drawing.Point(157, 140)
        Me.CBAI2.Name = "CBAI2"
        Me.CBAI2.Size = New System.Drawing.Size(69, 20)
        Me.CBAI2.TabIndex = 12
        Me.CBAI2.Tag = "DONTLOAD"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(232, 125)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(84, 13)
        Me.Label62.TabIndex = 11
        Me.Label62.Tag = "LBMA55"
        Me.Label62.Text = "Ing. Analogico 1"
        '
        'CBAI1
        '
        Me.CBAI1.Location = New System.Drawing.Point(157, 118)
        Me.CBAI1.Name = "CBAI1"
        Me.CBAI1.Size = New System.Drawing.Size(69, 20)
        Me.CBAI1.TabIndex = 10
        Me.CBAI1.Tag = "DONTLOAD"
        '
        'CBDI8
        '
        Me.CBDI8.AutoSize = True
        Me.CBDI8.Location = New System.Drawing.Point(8, 275)
        Me.CBDI8.Name = "CBDI8"
        Me.CBDI8.Size = New System.Drawing.Size(91, 17)
        Me.CBDI8.TabIndex = 9
        Me.CBDI8.Tag = "CHMA14"
        Me.CBDI8.Text = "Ing. Digitale 8"
        Me.CBDI8.UseVisualStyleBackColor = True
        '
        'CBDI7
        '
        Me.CBDI7.AutoSize = True
        Me.CBDI7.Location = New System.Drawing.Point(8, 253)
        Me.CBDI7.Name = "CBDI7"
        Me.CBDI7.Size = New System.Drawing.Size(91, 17)
        Me.CBDI7.TabIndex = 8
        Me.CBDI7.Tag = "CHMA13"
        Me.CBDI7.Text = "Ing. Digitale 7"
        Me.CBDI7.UseVisualStyleBackColor = True
        '
        'CBDI6
        '
        Me.CBDI6.AutoSize = True
        Me.CBDI6.Location = New System.Drawing.Point(8, 231)
        Me.CBDI6.Name = "CBDI6"
        Me.CBDI6.Size = New System.Drawing.Size(91, 17)
        Me.CBDI6.TabIndex = 7
        Me.CBDI6.Tag = "CHMA12"
        Me.CBDI6.Text = "Ing. Digitale 6"
        Me.CBDI6.UseVisualStyleBackColor = True
        '
        'CBDI5
        '
        Me.CBDI5.AutoSize = True
        Me.CBDI5.Location = New System.Drawing.Point(8, 209)
        Me.CBDI5.Name = "CBDI5"
        Me.CBDI5.Size = New System.Drawing.Size(91, 17)
        Me.CBDI5.TabIndex = 6
        Me.CBDI5.Tag = "CHMA11"
        Me.CBDI5.Text = "Ing. Digitale 5"
        Me.CBDI5.UseVisualStyleBackColor = True
        '
        'CBDI4
        '
        Me.CBDI4.AutoSize = True
        Me.CBDI4.Location = New System.Drawing.Point(8, 187)
        Me.CBDI4.Name = "CBDI4"
        Me.CBDI4.Size = New System.Drawing.Size(91, 17)
        Me.CBDI4.TabIndex = 5
        Me.CBDI4.Tag = "CHMA10"
        Me.CBDI4.Text = "Ing. Digitale 4"
        Me.CBDI4.UseVisualStyleBackColor = True
        '
        'CBDI3
        '
        Me.CBDI3.AutoSize = True
        Me.CBDI3.Location = New System.Drawing.Point(8, 165)
        Me.CBDI3.Name = "CBDI3"
        Me.CBDI3.Size = New System.Drawing.Size(91, 17)
        Me.CBDI3.TabIndex = 4
        Me.CBDI3.Tag = "CHMA9"
        Me.CBDI3.Text = "Ing. Digitale 3"
        Me.CBDI3.UseVisualStyleBackColor = True
        '
        'CBDI2
        '
        Me.CBDI2.AutoSize = True
        Me.CBDI2.Location = New System.Drawing.Point(8, 143)
        Me.CBDI2.Name = "CBDI2"
        Me.CBDI2.Size = New System.Drawing.Size(91, 17)
        Me.CBDI2.TabIndex = 3
        Me.CBDI2.Tag = "CHMA8"
        Me.CBDI2.Text = "Ing. Digitale 2"
        Me.CBDI2.UseVisualStyleBackColor = True
        '
        'CBDI1
        '
        Me.CBDI1.AutoSize = True
        Me.CBDI1.Location = New System.Drawing.Point(8, 121)
        Me.CBDI1.Name = "CBDI1"
        Me.CBDI1.Size = New System.Drawing.Size(91, 17)
        Me.CBDI1.TabIndex = 2
        Me.CBDI1.Tag = "CHMA7"
        Me.CBDI1.Text = "Ing. Digitale 1"
        Me.CBDI1.UseVisualStyleBackColor = True
        '
        'TabPageMTWStato
        '
        Me.TabPageMTWStato.Controls.Add(Me.GBWIFI)
        Me.TabPageMTWStato.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMTWStato.Name = "TabPageMTWStato"
        Me.TabPageMTWStato.Size = New System.Drawing.Size(730, 524)
        Me.TabPageMTWStato.TabIndex = 4
        Me.TabPageMTWStato.Tag = "TAG184"
        Me.TabPageMTWStato.Text = "MTW - Stato"
        Me.TabPageMTWStato.UseVisualStyleBackColor = True
        '
        'GBWIFI
        '
        Me.GBWIFI.Controls.Add(Me.Label69)
        Me.GBWIFI.Controls.Add(Me.TBTotalNetworkAnalyzed)
        Me.GBWIFI.Controls.Add(Me.CBSomeNetworkFound)
        Me.GBWIFI.Controls.Add(Me.TBTotalNetworkFound)
        Me.GBWIFI.Controls.Add(Me.Label28)
        Me.GBWIFI.Controls.Add(Me.TBWifiStatoRete)
        Me.GBWIFI.Controls.Add(Me.TBWifiStatoModem)
        Me.GBWIFI.Controls.Add(Me.Label46)
        Me.GBWIFI.Controls.Add(Me.Label47)
        Me.GBWIFI.Controls.Add(Me.TBDHCP)
        Me.GBWIFI.Controls.Add(Me.Label49)
        Me.GBWIFI.Controls.Add(Me.TBGateway)
        Me.GBWIFI.Controls.Add(Me.Label63)
        Me.GBWIFI.Controls.Add(Me.TBSubnetmask)
        Me.GBWIFI.Controls.Add(Me.LUptime)
        Me.GBWIFI.Controls.Add(Me.TBMacAddress)
        Me.GBWIFI.Controls.Add(Me.Label64)
        Me.GBWIFI.Controls.Add(Me.Label65)
        Me.GBWIFI.Controls.Add(Me.LSSIDRete)
        Me.GBWIFI.Controls.Add(Me.Label66)
        Me.GBWIFI.Controls.Add(Me.Label67)
        Me.GBWIFI.Controls.Add(Me.Label68)
        Me.GBWIFI.Controls.Add(Me.TBIndirizzoIP)
        Me.GBWIFI.Location = New System.Drawing.Point(5, 7)
        Me.GBWIFI.Name = "GBWIFI"
        Me.GBWIFI.Size = New System.Drawing.Size(722, 265)
        Me.GBWIFI.TabIndex = 126
        Me.GBWIFI.TabStop = False
        Me.GBWIFI.Tag = "TAG12"
        Me.GBWIFI.Text = "Stato WIFI"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(367, 51)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(120, 13)
        Me.Label69.TabIndex = 137
        Me.Label69.Tag = "mmmmm"
        Me.Label69.Text = "Total Network Analyzed"
        '
        'TBTotalNetworkAnalyzed
        '
        Me.TBTotalNetworkAnalyzed.Location = New System.Drawing.Point(370, 69)
        Me.TBTotalNetworkAnalyzed.Name = "TBTotalNetworkAnalyzed"
        Me.TBTotalNetworkAnalyzed.Size = New System.Drawing.Size(48, 20)
        Me.TBTotalNetworkAnalyzed.TabIndex = 136
        Me.TBTotalNetworkAnalyzed.Tag = "DONTLOAD"
        '
        'CBSomeNetworkFound
        '
        Me.CBSomeNetworkFound.AutoSize = True
        Me.CBSomeNetworkFound.Location = New System.Drawing.Point(261, 26)
        Me.CBSomeNetworkFound.Name = "CBSomeNetworkFound"
        Me.CBSomeNetworkFound.Size = New System.Drawing.Size(96, 17)
        Me.CBSomeNetworkFound.TabIndex = 135
        Me.CBSomeNetworkFound.Tag = "ffffff"
        Me.CBSomeNetworkFound.Text = "Network found"
        Me.CBSomeNetworkFound.UseVisualStyleBackColor = True
        '
        'TBTotalNetworkFound
        '
        Me.TBTotalNetworkFound.Location = New System.Drawing.Point(298, 69)
        Me.TBTotalNetworkFound.Name = "TBTotalNetworkFound"
        Me.TBTotalNetworkFound.Size = New System.Drawing.Size(48, 20)
        Me.TBTotalNetworkFound.TabIndex = 134
        Me.TBTotalNetworkFound.Tag = "DONTLOAD"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(239, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 13)
        Me.Label28.TabIndex = 133
        Me.Label28.Tag = "fffff"
        Me.Label28.Text = "Total Network Found"
        '
        'TBWifiStatoRete
        '
        Me.TBWifiStatoRete.Location = New System.Drawing.Point(8, 51)
        Me.TBWifiStatoRete.Name = "TBWifiStatoRete"
        Me.TBWifiStatoRete.Size = New System.Drawing.Size(85, 20)
        Me.TBWifiStatoRete.TabIndex = 132
        Me.TBWifiStatoRete.Tag = "DONTLOAD"
        '
        'TBWifiStatoModem
        '
        Me.TBWifiStatoModem.Location = New System.Drawing.Point(8, 25)
        Me.TBWifiStatoModem.Name = "TBWifiStatoModem"
        Me.TBWifiStatoModem.Size = New System.Drawing.Size(85, 20)
        Me.TBWifiStatoModem.TabIndex = 96
        Me.TBWifiStatoModem.Tag = "DONTLOAD"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(99, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 13)
        Me.Label46.TabIndex = 131
        Me.Label46.Tag = "TAG3"
        Me.Label46.Text = "Stato modem"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(99, 201)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(37, 13)
        Me.Label47.TabIndex = 130
        Me.Label47.Tag = "TAG10"
        Me.Label47.Text = "DHCP"
        '
        'TBDHCP
        '
        Me.TBDHCP.Location = New System.Drawing.Point(8, 198)
        Me.TBDHCP.Name = "TBDHCP"
        Me.TBDHCP.Size = New System.Drawing.Size(85, 20)
        Me.TBDHCP.TabIndex = 129
        Me.TBDHCP.Tag = "DONTLOAD"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(99, 175)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(49, 13)
        Me.Label49.TabIndex = 128
        Me.Label49.Tag = "TAG9"
        Me.Label49.Text = "Gateway"
        '
        'TBGateway
        '
        Me.TBGateway.Location = New System.Drawing.Point(8, 172)
        Me.TBGateway.Name = "TBGateway"
        Me.TBGateway.Size = New System.Drawing.Size(85, 20)
        Me.TBGateway.TabIndex = 127
        Me.TBGateway.Tag = "DONTLOAD"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(99, 149)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 13)
        Me.Label63.TabIndex = 126
        Me.Label63.Tag = "TAG8"
        Me.Label63.Text = "Subnet"
        '
        'TBSubnetmask
        '
        Me.TBSubnetmask.Location = New System.Drawing.Point(8, 146)
        Me.TBSubnetmask.Name = "TBSubnetmask"
        Me.TBSubnetmask.Size = New System.Drawing.Size(85, 20)
        Me.TBSubnetmask.TabIndex = 125
        Me.TBSubnetmask.Tag = "DONTLOAD"
        '
        'LUptime
        '
        Me.LUptime.AutoSize = True
        Me.LUptime.Location = New System.Drawing.Point(99, 89)
        Me.LUptime.Name = "LUptime"
        Me.LUptime.Size = New System.Drawing.Size(0, 13)
        Me.LUptime.TabIndex = 123
        Me.LUptime.Tag = "DONTLOAD"
        '
        'TBMacAddress
        '
        Me.TBMacAddress.Location = New System.Drawing.Point(8, 224)
        Me.TBMacAddress.Name = "TBMacAddress"
        Me.TBMacAddress.Size = New System.Drawing.Size(118, 20)
        Me.TBMacAddress.TabIndex = 4
        Me.TBMacAddress.Tag = "DONTLOAD"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(44, 89)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(46, 13)
        Me.Label64.TabIndex = 122
        Me.Label64.Tag = "TAG6"
        Me.Label64.Text = "Up time:"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(99, 123)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(17, 13)
        Me.Label65.TabIndex = 115
        Me.Label65.Tag = "TAG7"
        Me.Label65.Text = "IP"
        '
        'LSSIDRete
        '
        Me.LSSIDRete.AutoSize = True
        Me.LSSIDRete.Location = New System.Drawing.Point(100, 76)
        Me.LSSIDRete.Name = "LSSIDRete"
        Me.LSSIDRete.Size = New System.Drawing.Size(0, 13)
        Me.LSSIDRete.TabIndex = 121
        Me.LSSIDRete.Tag = "DONTLOAD"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(132, 227)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(107, 13)
        Me.Label66.TabIndex = 116
        Me.Label66.Tag = "TAG11"
        Me.Label66.Text = "Device MAC address"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(24, 76)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(69, 13)
        Me.Label67.TabIndex = 120
        Me.Label67.Tag = "TAG5"
        Me.Label67.Text = "Connesso a: "
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(99, 56)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(53, 13)
        Me.Label68.TabIndex = 110
        Me.Label68.Tag = "TAG4"
        Me.Label68.Text = "Stato rete"
        '
        'TBIndirizzoIP
        '
        Me.TBIndirizzoIP.Location = New System.Drawing.Point(8, 120)
        Me.TBIndirizzoIP.Name = "TBIndirizzoIP"
        Me.TBIndirizzoIP.Size = New System.Drawing.Size(85, 20)
        Me.TBIndirizzoIP.TabIndex = 3
        Me.TBIndirizzoIP.Tag = "DONTLOAD"
        '
        'TabPageLettoreNFC
        '
        Me.TabPageLettoreNFC.Controls.Add(Me.GroupBox2)
        Me.TabPageLettoreNFC.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLettoreNFC.Name = "TabPageLettoreNFC"
        Me.TabPageLettoreNFC.Size = New System.Drawing.Size(730, 524)
        Me.TabPageLettoreNFC.TabIndex = 6
        Me.TabPageLettoreNFC.Tag = "TAG185"
        Me.TabPageLettoreNFC.Text = "Lettore NFC"
        Me.TabPageLettoreNFC.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.TBUID)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(165, 45)
        Me.GroupBox2.TabIndex = 108
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "GRMA8"
        Me.GroupBox2.Text = "I/O Lettore NFC"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(109, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 13)
        Me.Label38.TabIndex = 23
        Me.Label38.Tag = "LBMA31"
        Me.Label38.Text = "UID"
        '
        'TBUID
        '
        Me.TBUID.Location = New System.Drawing.Point(6, 18)
        Me.TBUID.Name = "TBUID"
        Me.TBUID.Size = New System.Drawing.Size(100, 20)
        Me.TBUID.TabIndex = 22
        Me.TBUID.Tag = "DONTLOAD"
        '
        'TabPageMEA
        '
        Me.TabPageMEA.Controls.Add(Me.GroupBox15)
        Me.TabPageMEA.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMEA.Name = "TabPageMEA"
        Me.TabPageMEA.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageMEA.Size = New System.Drawing.Size(730, 524)
        Me.TabPageMEA.TabIndex = 8
        Me.TabPageMEA.Tag = "TAG271"
        Me.TabPageMEA.Text = "MEA"
        Me.TabPageMEA.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label75)
        Me.GroupBox15.Controls.Add(Me.Label74)
        Me.GroupBox15.Controls.Add(Me.Label73)
        Me.GroupBox15.Controls.Add(Me.Label72)
        Me.GroupBox15.Controls.Add(Me.Label71)
        Me.GroupBox15.Controls.Add(Me.TBMeaIOErr)
        Me.GroupBox15.Controls.Add(Me.TBMeaDataErrro)
        Me.GroupBox15.Controls.Add(Me.TBMeaKmhSpeed)
        Me.GroupBox15.Controls.Add(Me.TBMeaCurrentPulse)
        Me.GroupBox15.Controls.Add(Me.TBMEACurrentSpeed)
        Me.GroupBox15.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(295, 215)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Tag = "DONTLOAD"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(112, 130)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(49, 13)
        Me.Label75.TabIndex = 1
        Me.Label75.Tag = "TAG294"
        Me.Label75.Text = "Errore IO"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(112, 104)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(104, 13)
        Me.Label74.TabIndex = 1
        Me.Label74.Tag = "TAG293"
        Me.Label74.Text = "Impostazioni corrotte"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(112, 78)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(99, 13)
        Me.Label73.TabIndex = 1
        Me.Label73.Tag = "TAG292"
        Me.Label73.Text = "Limite kmh corrente"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(112, 50)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(65, 13)
        Me.Label72.TabIndex = 1
        Me.Label72.Tag = "TAG288"
        Me.Label72.Text = "Impulsi MEA"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(112, 24)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(71, 13)
        Me.Label71.TabIndex = 1
        Me.Label71.Tag = "TAG287"
        Me.Label71.Text = "Velocità MEA"
        '
        'TBMeaIOErr
        '
        Me.TBMeaIOErr.Location = New System.Drawing.Point(6, 125)
        Me.TBMeaIOErr.Name = "TBMeaIOErr"
        Me.TBMeaIOErr.Size = New System.Drawing.Size(100, 20)
        Me.TBMeaIOErr.TabIndex = 0
        Me.TBMeaIOErr.Tag = "DONTLOAD"
        '
        'TBMeaDataErrro
        '
        Me.TBMeaDataErrro.Location = New System.Drawing.Point(6, 99)
        Me.TBMeaDataErrro.Name = "TBMeaDataErrro"
        Me.TBMeaDataErrro.Size = New System.Drawing.Size(100, 20)
        Me.TBMeaDataErrro.TabIndex = 0
        Me.TBMeaDataErrro.Tag = "DONTLOAD"
        '
        'TBMeaKmhSpeed
        '
        Me.TBMeaKmhSpeed.Location = New System.Drawing.Point(6, 73)
        Me.TBMeaKmhSpeed.Name = "TBMeaKmhSpeed"
        Me.TBMeaKmhSpeed.Size = New System.Drawing.Size(100, 20)
        Me.TBMeaKmhSpeed.TabIndex = 0
        Me.TBMeaKmhSpeed.Tag = "DONTLOAD"
        '
        'TBMeaCurrentPulse
        '
        Me.TBMeaCurrentPulse.Location = New System.Drawing.Point(6, 45)
        Me.TBMeaCurrentPulse.Name = "TBMeaCurrentPulse"
        Me.TBMeaCurrentPulse.Size = New System.Drawing.Size(100, 20)
        Me.TBMeaCurrentPulse.TabIndex = 0
        Me.TBMeaCurrentPulse.Tag = "DONTLOAD"
        '
        'TBMEACurrentSpeed
        '
        Me.TBMEACurrentSpeed.Location = New System.Drawing.Point(6, 19)
        Me.TBMEACurrentSpeed.Name = "TBMEACurrentSpeed"
        Me.TBMEACurrentSpeed.Size = New System.Drawing.Size(100, 20)
        Me.TBMEACurrentSpeed.TabIndex = 0
        Me.TBMEACurrentSpeed.Tag = "DONTLOAD"
        '
        'BSPN
        '
        Me.BSPN.Enabled = False
        Me.BSPN.Location = New System.Drawing.Point(12, 90)
        Me.BSPN.Name = "BSPN"
        Me.BSPN.Size = New System.Drawing.Size(127, 23)
        Me.BSPN.TabIndex = 47
        Me.BSPN.Tag = "BTMA12"
        Me.BSPN.Text = "SPN"
        Me.BSPN.UseVisualStyleBackColor = True
        '
        'Timer
        '
        Me.Timer.Interval = 200
        '
        'BGestioneFirmware
        '
        Me.BGestioneFirmware.Enabled = False
        Me.BGestioneFirmware.Location = New System.Drawing.Point(12, 235)
        Me.BGestioneFirmware.Name = "BGestioneFirmware"
        Me.BGestioneFirmware.Size = New System.Drawing.Size(127, 23)
        Me.BGestioneFirmware.TabIndex = 49
        Me.BGestioneFirmware.Tag = "BTMA4"
        Me.BGestioneFirmware.Text = "Gestione Firmware"
        Me.BGestioneFirmware.UseVisualStyleBackColor = True
        '
        'CBCom
        '
        Me.CBCom.FormattingEnabled = True
        Me.CBCom.Location = New System.Drawing.Point(362, 41)
        Me.CBCom.Name = "CBCom"
        Me.CBCom.Size = New System.Drawing.Size(184, 21)
        Me.CBCom.TabIndex = 52
        Me.CBCom.Tag = "DONTLOAD"
        '
        'CBLavoraOffline
        '
        Me.CBLavoraOffline.AutoSize = True
        Me.CBLavoraOffline.Location = New System.Drawing.Point(12, 266)
        Me.CBLavoraOffline.Name = "CBLavoraOffline"
        Me.CBLavoraOffline.Size = New System.Drawing.Size(92, 17)
        Me.CBLavoraOffline.TabIndex = 53
        Me.CBLavoraOffline.Tag = "CHMA33"
        Me.CBLavoraOffline.Text = "Lavora Offline"
        Me.CBLavoraOffline.UseVisualStyleBackColor = True
        '
        'LStatoChiamata
        '
        Me.LStatoChiamata.AutoSize = True
        Me.LStatoChiamata.Location = New System.Drawing.Point(626, 45)
        Me.LStatoChiamata.Name = "LStatoChiamata"
        Me.LStatoChiamata.Size = New System.Drawing.Size(0, 13)
        Me.LStatoChiamata.TabIndex = 60
        Me.LStatoChiamata.Tag = "DONTLOAD"
        '
        'TBCom1
        '
        Me.TBCom1.Location = New System.Drawing.Point(552, 42)
        Me.TBCom1.Name = "TBCom1"
        Me.TBCom1.Size = New System.Drawing.Size(68, 20)
        Me.TBCom1.TabIndex = 61
        Me.TBCom1.Tag = "DONTLOAD"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(85, 326)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 56
        Me.Label8.Tag = "LBMA57"
        Me.Label8.Text = "RX"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(35, 326)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 57
        Me.Label9.Tag = "LBMA58"
        Me.Label9.Text = "TX"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 307)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 58
        Me.Label10.Tag = "LBMA1"
        Me.Label10.Text = "Ping"
        '
        'LPing
        '
        Me.LPing.AutoSize = True
        Me.LPing.Location = New System.Drawing.Point(43, 305)
        Me.LPing.Name = "LPing"
        Me.LPing.Size = New System.Drawing.Size(0, 13)
        Me.LPing.TabIndex = 59
        Me.LPing.Tag = "DONTLOAD"
        '
        'TCicloSistema
        '
        Me.TCicloSistema.Enabled = True
        Me.TCicloSistema.Interval = 1
        '
        'GBLavoraOffline
        '
        Me.GBLavoraOffline.Controls.Add(Me.LW2)
        Me.GBLavoraOffline.Controls.Add(Me.LW1)
        Me.GBLavoraOffline.Controls.Add(Me.BGeneraNuovoCNF)
        Me.GBLavoraOffline.Controls.Add(Me.CBLastConfig)
        Me.GBLavoraOffline.Controls.Add(Me.TBFileImportato)
        Me.GBLavoraOffline.Controls.Add(Me.BCaricaFileImporta)
        Me.GBLavoraOffline.Location = New System.Drawing.Point(162, 33)
        Me.GBLavoraOffline.Name = "GBLavoraOffline"
        Me.GBLavoraOffline.Size = New System.Drawing.Size(501, 182)
        Me.GBLavoraOffline.TabIndex = 60
        Me.GBLavoraOffline.TabStop = False
        Me.GBLavoraOffline.Tag = "GRMA2"
        Me.GBLavoraOffline.Text = "Lavora Offline"
        Me.GBLavoraOffline.Visible = False
        '
        'LW2
        '
        Me.LW2.AutoSize = True
        Me.LW2.ForeColor = System.Drawing.Color.Crimson
        Me.LW2.Location = New System.Drawing.Point(12, 115)
        Me.LW2.Name = "LW2"
        Me.LW2.Size = New System.Drawing.Size(448, 13)
        Me.LW2.TabIndex = 28
        Me.LW2.Tag = "LBMA74"
        Me.LW2.Text = "Il file caricato potrebbe danneggiarsi si cerchi di modificare dei valori non pre" & _
            "senti nello stesso."
        Me.LW2.Visible = False
        '
        'LW1
        '
        Me.LW1.AutoSize = True
        Me.LW1.ForeColor = System.Drawing.Color.Crimson
        Me.LW1.Location = New System.Drawing.Point(12, 101)
        Me.LW1.Name = "LW1"
        Me.LW1.Size = New System.Drawing.Size(271, 13)
        Me.LW1.TabIndex = 27
        Me.LW1.Tag = "LBMA73"
        Me.LW1.Text = "Attenzione,il file risulta incompleto di alcune informazioni."
        Me.LW1.Visible = False
        '
        'BGeneraNuovoCNF
        '
        Me.BGeneraNuovoCNF.Location = New System.Drawing.Point(372, 15)
        Me.BGeneraNuovoCNF.Name = "BGeneraNuovoCNF"
        Me.BGeneraNuovoCNF.Size = New System.Drawing.Size(97, 42)
        Me.BGeneraNuovoCNF.TabIndex = 26
        Me.BGeneraNuovoCNF.Tag = "BTMA3"
        Me.BGeneraNuovoCNF.Text = "Configurazione di default"
        Me.BGeneraNuovoCNF.UseVisualStyleBackColor = True
        '
        'CBLastConfig
        '
        Me.CBLastConfig.AutoSize = True
        Me.CBLastConfig.Checked = True
        Me.CBLastConfig.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBLastConfig.Location = New System.Drawing.Point(11, 18)
        Me.CBLastConfig.Name = "CBLastConfig"
        Me.CBLastConfig.Size = New System.Drawing.Size(147, 17)
        Me.CBLastConfig.TabIndex = 25
        Me.CBLastConfig.Tag = "CHMA32"
        Me.CBLastConfig.Text = "Usa ultima configurazione"
        Me.CBLastConfig.UseVisualStyleBackColor = True
        '
        'TBFileImportato
        '
        Me.TBFileImportato.Location = New System.Drawing.Point(116, 70)
        Me.TBFileImportato.Name = "TBFileImportato"
        Me.TBFileImportato.Size = New System.Drawing.Size(354, 20)
        Me.TBFileImportato.TabIndex = 20
        Me.TBFileImportato.Tag = "DONTLOAD"
        '
        'BCaricaFileImporta
        '
        Me.BCaricaFileImporta.Location = New System.Drawing.Point(11, 67)
        Me.BCaricaFileImporta.Name = "BCaricaFileImporta"
        Me.BCaricaFileImporta.Size = New System.Drawing.Size(99, 23)
        Me.BCaricaFileImporta.TabIndex = 19
        Me.BCaricaFileImporta.Tag = "BTMA0"
        Me.BCaricaFileImporta.Text = "Carica File"
        Me.BCaricaFileImporta.UseVisualStyleBackColor = True
        '
        'PperPos
        '
        Me.PperPos.Location = New System.Drawing.Point(11, 341)
        Me.PperPos.Name = "PperPos"
        Me.PperPos.Size = New System.Drawing.Size(140, 113)
        Me.PperPos.TabIndex = 61
        Me.PperPos.Tag = "DONTLOAD"
        '
        'TimerCollegamento
        '
        Me.TimerCollegamento.Enabled = True
        Me.TimerCollegamento.Interval = 1000
        '
        'TimerGE
        '
        Me.TimerGE.Interval = 60000
        '
        'BSettingMDC
        '
        Me.BSettingMDC.Enabled = False
        Me.BSettingMDC.Location = New System.Drawing.Point(12, 177)
        Me.BSettingMDC.Name = "BSettingMDC"
        Me.BSettingMDC.Size = New System.Drawing.Size(127, 23)
        Me.BSettingMDC.TabIndex = 103
        Me.BSettingMDC.Tag = "BTMA10"
        Me.BSettingMDC.Text = "Setting MDC"
        Me.BSettingMDC.UseVisualStyleBackColor = True
        '
        'GBConnessioneSock
        '
        Me.GBConnessioneSock.Controls.Add(Me.LStatoChiamata)
        Me.GBConnessioneSock.Controls.Add(Me.TBPortSocket)
        Me.GBConnessioneSock.Controls.Add(Me.TBCom1)
        Me.GBConnessioneSock.Controls.Add(Me.Label15)
        Me.GBConnessioneSock.Controls.Add(Me.TBNumero)
        Me.GBConnessioneSock.Controls.Add(Me.Label25)
        Me.GBConnessioneSock.Controls.Add(Me.BSocketSetting)
        Me.GBConnessioneSock.Controls.Add(Me.BLeggiFromServer)
        Me.GBConnessioneSock.Controls.Add(Me.BChiamaMDXVolante)
        Me.GBConnessioneSock.Controls.Add(Me.CBCom)
        Me.GBConnessioneSock.Controls.Add(Me.DGWSocket)
        Me.GBConnessioneSock.Controls.Add(Me.TBIPSocket)
        Me.GBConnessioneSock.Controls.Add(Me.BConnMELVARIAVolante)
        Me.GBConnessioneSock.Location = New System.Drawing.Point(161, 31)
        Me.GBConnessioneSock.Name = "GBConnessioneSock"
        Me.GBConnessioneSock.Size = New System.Drawing.Size(777, 372)
        Me.GBConnessioneSock.TabIndex = 104
        Me.GBConnessioneSock.TabStop = False
        Me.GBConnessioneSock.Tag = "GRMA0"
        Me.GBConnessioneSock.Text = "Connessione Remota"
        Me.GBConnessioneSock.Visible = False
        '
        'TBPortSocket
        '
        Me.TBPortSocket.Location = New System.Drawing.Point(130, 20)
        Me.TBPortSocket.Name = "TBPortSocket"
        Me.TBPortSocket.Size = New System.Drawing.Size(48, 20)
        Me.TBPortSocket.TabIndex = 108
        Me.TBPortSocket.Tag = "DONTLOAD"
        Me.TBPortSocket.Text = "300"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(131, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 107
        Me.Label15.Tag = "LBMA6"
        Me.Label15.Text = "Numero telefonico"
        '
        'TBNumero
        '
        Me.TBNumero.Location = New System.Drawing.Point(12, 43)
        Me.TBNumero.Name = "TBNumero"
        Me.TBNumero.Size = New System.Drawing.Size(113, 20)
        Me.TBNumero.TabIndex = 106
        Me.TBNumero.Tag = "DONTLOAD"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(185, 27)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 13)
        Me.Label25.TabIndex = 105
        Me.Label25.Tag = "LBMA17"
        Me.Label25.Text = "Indirizzo IP/Port"
        '
        'BSocketSetting
        '
        Me.BSocketSetting.Location = New System.Drawing.Point(691, 349)
        Me.BSocketSetting.Name = "BSocketSetting"
        Me.BSocketSetting.Size = New System.Drawing.Size(75, 23)
        Me.BSocketSetting.TabIndex = 104
        Me.BSocketSetting.Tag = "BTMA11"
        Me.BSocketSetting.Text = "Impostazioni"
        Me.BSocketSetting.UseVisualStyleBackColor = True
        '
        'BLeggiFromServer
        '
        Me.BLeggiFromServer.Location = New System.Drawing.Point(629, 14)
        Me.BLeggiFromServer.Name = "BLeggiFromServer"
        Me.BLeggiFromServer.Size = New System.Drawing.Size(140, 23)
        Me.BLeggiFromServer.TabIndex = 101
        Me.BLeggiFromServer.Tag = "BTMA7"
        Me.BLeggiFromServer.Text = "Carica da web"
        Me.BLeggiFromServer.UseVisualStyleBackColor = True
        '
        'BChiamaMDXVolante
        '
        Me.BChiamaMDXVolante.Location = New System.Drawing.Point(277, 40)
        Me.BChiamaMDXVolante.Name = "BChiamaMDXVolante"
        Me.BChiamaMDXVolante.Size = New System.Drawing.Size(75, 23)
        Me.BChiamaMDXVolante.TabIndex = 1
        Me.BChiamaMDXVolante.Tag = "BTMA1"
        Me.BChiamaMDXVolante.Text = "Chiama"
        Me.BChiamaMDXVolante.UseVisualStyleBackColor = True
        '
        'DGWSocket
        '
        Me.DGWSocket.AllowUserToAddRows = False
        Me.DGWSocket.AllowUserToDeleteRows = False
        Me.DGWSocket.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGWSocket.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGWSocket.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSocket.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWSOCKMDT, Me.DGWSOCKASSET, Me.DGWSOCKCODMEZZO, Me.DGWSockDESC, Me.DGWSOCKCDC, Me.DGWSOCKIP, Me.DGWSOCKTEL, Me.Column1})
        Me.DGWSocket.Location = New System.Drawing.Point(9, 76)
        Me.DGWSocket.Name = "DGWSocket"
        Me.DGWSocket.ReadOnly = True
        Me.DGWSocket.RowHeadersVisible = False
        Me.DGWSocket.Size = New System.Drawing.Size(757, 262)
        Me.DGWSocket.TabIndex = 100
        Me.DGWSocket.Tag = "GDMA0"
        '
        'DGWSOCKMDT
        '
        Me.DGWSOCKMDT.HeaderText = "MELVARIA"
        Me.DGWSOCKMDT.Name = "DGWSOCKMDT"
        Me.DGWSOCKMDT.ReadOnly = True
        '
        'DGWSOCKASSET
        '
        Me.DGWSOCKASSET.HeaderText = "ASSET"
        Me.DGWSOCKASSET.Name = "DGWSOCKASSET"
        Me.DGWSOCKASSET.ReadOnly = True
        '
        'DGWSOCKCODMEZZO
        '
        Me.DGWSOCKCODMEZZO.HeaderText = "LAST RECEIVED DATA"
        Me.DGWSOCKCODMEZZO.Name = "DGWSOCKCODMEZZO"
        Me.DGWSOCKCODMEZZO.ReadOnly = True
        '
        'DGWSockDESC
        '
        Me.DGWSockDESC.HeaderText = "DESCRIZIONE"
        Me.DGWSockDESC.Name = "DGWSockDESC"
        Me.DGWSockDESC.ReadOnly = True
        '
        'DGWSOCKCDC
        '
        Me.DGWSOCKCDC.HeaderText = "CDC"
        Me.DGWSOCKCDC.Name = "DGWSOCKCDC"
        Me.DGWSOCKCDC.ReadOnly = True
        '
        'DGWSOCKIP
        '
        Me.DGWSOCKIP.HeaderText = "IP"
        Me.DGWSOCKIP.Name = "DGWSOCKIP"
        Me.DGWSOCKIP.ReadOnly = True
        '
        'DGWSOCKTEL
        '
        Me.DGWSOCKTEL.HeaderText = "TELEFONO"
        Me.DGWSOCKTEL.Name = "DGWSOCKTEL"
        Me.DGWSOCKTEL.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "PROFILO"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'TBIPSocket
        '
        Me.TBIPSocket.Location = New System.Drawing.Point(12, 20)
        Me.TBIPSocket.Name = "TBIPSocket"
        Me.TBIPSocket.Size = New System.Drawing.Size(113, 20)
        Me.TBIPSocket.TabIndex = 99
        Me.TBIPSocket.Tag = "DONTLOAD"
        '
        'BConnMELVARIAVolante
        '
        Me.BConnMELVARIAVolante.Location = New System.Drawing.Point(277, 17)
        Me.BConnMELVARIAVolante.Name = "BConnMELVARIAVolante"
        Me.BConnMELVARIAVolante.Size = New System.Drawing.Size(75, 23)
        Me.BConnMELVARIAVolante.TabIndex = 98
        Me.BConnMELVARIAVolante.Tag = "BTMA2"
        Me.BConnMELVARIAVolante.Text = "Connetti"
        Me.BConnMELVARIAVolante.UseVisualStyleBackColor = True
        '
        'CBConnSock
        '
        Me.CBConnSock.AutoSize = True
        Me.CBConnSock.Location = New System.Drawing.Point(12, 287)
        Me.CBConnSock.Name = "CBConnSock"
        Me.CBConnSock.Size = New System.Drawing.Size(122, 17)
        Me.CBConnSock.TabIndex = 105
        Me.CBConnSock.Tag = "CHMA6"
        Me.CBConnSock.Text = "Connessione remota"
        Me.CBConnSock.UseVisualStyleBackColor = True
        '
        'BGestioneRegistri
        '
        Me.BGestioneRegistri.Enabled = False
        Me.BGestioneRegistri.Location = New System.Drawing.Point(12, 148)
        Me.BGestioneRegistri.Name = "BGestioneRegistri"
        Me.BGestioneRegistri.Size = New System.Drawing.Size(127, 23)
        Me.BGestioneRegistri.TabIndex = 106
        Me.BGestioneRegistri.Tag = "BTMA5"
        Me.BGestioneRegistri.Text = "Gestione Registri"
        Me.BGestioneRegistri.UseVisualStyleBackColor = True
        '
        'CBPerSinc
        '
        Me.CBPerSinc.AutoSize = True
        Me.CBPerSinc.Location = New System.Drawing.Point(11, 458)
        Me.CBPerSinc.Name = "CBPerSinc"
        Me.CBPerSinc.Size = New System.Drawing.Size(85, 17)
        Me.CBPerSinc.TabIndex = 108
        Me.CBPerSinc.Tag = "CHMA37"
        Me.CBPerSinc.Text = "SINCRONIA"
        Me.CBPerSinc.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 476)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 13)
        Me.Label36.TabIndex = 109
        Me.Label36.Tag = "LBMA29"
        Me.Label36.Text = "Errori sinc: "
        '
        'LSINCERR
        '
        Me.LSINCERR.AutoSize = True
        Me.LSINCERR.Location = New System.Drawing.Point(70, 476)
        Me.LSINCERR.Name = "LSINCERR"
        Me.LSINCERR.Size = New System.Drawing.Size(13, 13)
        Me.LSINCERR.TabIndex = 110
        Me.LSINCERR.Tag = "LBMA69"
        Me.LSINCERR.Text = "0"
        '
        'BGestioneUtenti
        '
        Me.BGestioneUtenti.Enabled = False
        Me.BGestioneUtenti.Location = New System.Drawing.Point(12, 119)
        Me.BGestioneUtenti.Name = "BGestioneUtenti"
        Me.BGestioneUtenti.Size = New System.Drawing.Size(127, 23)
        Me.BGestioneUtenti.TabIndex = 113
        Me.BGestioneUtenti.Tag = "BTMA6"
        Me.BGestioneUtenti.Text = "Utenti"
        Me.BGestioneUtenti.UseVisualStyleBackColor = True
        '
        'LLastTrace
        '
        Me.LLastTrace.AutoSize = True
        Me.LLastTrace.Location = New System.Drawing.Point(10, 558)
        Me.LLastTrace.Name = "LLastTrace"
        Me.LLastTrace.Size = New System.Drawing.Size(0, 13)
        Me.LLastTrace.TabIndex = 133
        Me.LLastTrace.Tag = "DONTLOAD"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(951, 24)
        Me.MenuStrip1.TabIndex = 134
        Me.MenuStrip1.Tag = "DONTLOAD"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.LanguageToolStripMenuItem.Tag = "TXMA8"
        Me.LanguageToolStripMenuItem.Text = "Language"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ExitToolStripMenuItem.Tag = "TXMA0"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'GroupBoxHealthStatus
        '
        Me.GroupBoxHealthStatus.AutoSize = True
        Me.GroupBoxHealthStatus.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBoxHealthStatus.Controls.Add(Me.LabelHealthStatusUnsupported)
        Me.GroupBoxHealthStatus.Controls.Add(Me.LabelHealthStatusRepeatedAlarm)
        Me.GroupBoxHealthStatus.Controls.Add(Me.LabelHealthStatusAlarm)
        Me.GroupBoxHealthStatus.Controls.Add(Me.LabelHealthStatusRepeatedWarning)
        Me.GroupBoxHealthStatus.Controls.Add(Me.LabelHealthStatusWarning)
        Me.GroupBoxHealthStatus.Controls.Add(Me.LabelHealthStatusGood)
        Me.GroupBoxHealthStatus.Controls.Add(Me.Label70)
        Me.GroupBoxHealthStatus.Location = New System.Drawing.Point(11, 496)
        Me.GroupBoxHealthStatus.Name = "GroupBoxHealthStatus"
        Me.GroupBoxHealthStatus.Size = New System.Drawing.Size(143, 91)
        Me.GroupBoxHealthStatus.TabIndex = 149
        Me.GroupBoxHealthStatus.TabStop = False
        Me.GroupBoxHealthStatus.Tag = "TAG209"
        Me.GroupBoxHealthStatus.Text = "Health status"
        '
        'LabelHealthStatusUnsupported
        '
        Me.LabelHealthStatusUnsupported.BackColor = System.Drawing.Color.Gray
        Me.LabelHealthStatusUnsupported.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHealthStatusUnsupported.Location = New System.Drawing.Point(3, 88)
        Me.LabelHealthStatusUnsupported.Name = "LabelHealthStatusUnsupported"
        Me.LabelHealthStatusUnsupported.Size = New System.Drawing.Size(137, 0)
        Me.LabelHealthStatusUnsupported.TabIndex = 150
        Me.LabelHealthStatusUnsupported.Tag = "TAG211"
        Me.LabelHealthStatusUnsupported.Text = "Usupported"
        Me.LabelHealthStatusUnsupported.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHealthStatusRepeatedAlarm
        '
        Me.LabelHealthStatusRepeatedAlarm.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelHealthStatusRepeatedAlarm.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHealthStatusRepeatedAlarm.Location = New System.Drawing.Point(3, 70)
        Me.LabelHealthStatusRepeatedAlarm.Name = "LabelHealthStatusRepeatedAlarm"
        Me.LabelHealthStatusRepeatedAlarm.Size = New System.Drawing.Size(137, 18)
        Me.LabelHealthStatusRepeatedAlarm.TabIndex = 155
        Me.LabelHealthStatusRepeatedAlarm.Tag = "TAG120"
        Me.LabelHealthStatusRepeatedAlarm.Text = "Allarme ripetuto"
        Me.LabelHealthStatusRepeatedAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHealthStatusAlarm
        '
        Me.LabelHealthStatusAlarm.BackColor = System.Drawing.Color.Red
        Me.LabelHealthStatusAlarm.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHealthStatusAlarm.Location = New System.Drawing.Point(3, 52)
        Me.LabelHealthStatusAlarm.Name = "LabelHealthStatusAlarm"
        Me.LabelHealthStatusAlarm.Size = New System.Drawing.Size(137, 18)
        Me.LabelHealthStatusAlarm.TabIndex = 154
        Me.LabelHealthStatusAlarm.Tag = "TAG119"
        Me.LabelHealthStatusAlarm.Text = "Allarme"
        Me.LabelHealthStatusAlarm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHealthStatusRepeatedWarning
        '
        Me.LabelHealthStatusRepeatedWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelHealthStatusRepeatedWarning.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHealthStatusRepeatedWarning.Location = New System.Drawing.Point(3, 34)
        Me.LabelHealthStatusRepeatedWarning.Name = "LabelHealthStatusRepeatedWarning"
        Me.LabelHealthStatusRepeatedWarning.Size = New System.Drawing.Size(137, 18)
        Me.LabelHealthStatusRepeatedWarning.TabIndex = 153
        Me.LabelHealthStatusRepeatedWarning.Tag = "TAG213"
        Me.LabelHealthStatusRepeatedWarning.Text = "Warning ripetuto"
        Me.LabelHealthStatusRepeatedWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHealthStatusWarning
        '
        Me.LabelHealthStatusWarning.BackColor = System.Drawing.Color.Yellow
        Me.LabelHealthStatusWarning.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelHealthStatusWarning.Location = New System.Drawing.Point(3, 16)
        Me.LabelHealthStatusWarning.Name = "LabelHealthStatusWarning"
        Me.LabelHealthStatusWarning.Size = New System.Drawing.Size(137, 18)
        Me.LabelHealthStatusWarning.TabIndex = 152
        Me.LabelHealthStatusWarning.Tag = "TAG212"
        Me.LabelHealthStatusWarning.Text = "Warning"
        Me.LabelHealthStatusWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHealthStatusGood
        '
        Me.LabelHealthStatusGood.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelHealthStatusGood.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHealthStatusGood.Location = New System.Drawing.Point(3, 16)
        Me.LabelHealthStatusGood.Name = "LabelHealthStatusGood"
        Me.LabelHealthStatusGood.Size = New System.Drawing.Size(137, 72)
        Me.LabelHealthStatusGood.TabIndex = 151
        Me.LabelHealthStatusGood.Tag = "TAG210"
        Me.LabelHealthStatusGood.Text = "Good"
        Me.LabelHealthStatusGood.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Yellow
        Me.Label70.Location = New System.Drawing.Point(3, 16)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(134, 18)
        Me.Label70.TabIndex = 156
        Me.Label70.Tag = "DONTLOAD"
        Me.Label70.Text = "dummy"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicTX
        '
        Me.PicTX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicTX.InitialImage = My.Resources.Resources.pallina_verde
        Me.PicTX.Location = New System.Drawing.Point(14, 324)
        Me.PicTX.Name = "PicTX"
        Me.PicTX.Size = New System.Drawing.Size(15, 15)
        Me.PicTX.TabIndex = 148
        Me.PicTX.TabStop = False
        Me.PicTX.Tag = "DONTLOAD"
        '
        'PicRX
        '
        Me.PicRX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicRX.Location = New System.Drawing.Point(57, 324)
        Me.PicRX.Name = "PicRX"
        Me.PicRX.Size = New System.Drawing.Size(15, 15)
        Me.PicRX.TabIndex = 147
        Me.PicRX.TabStop = False
        Me.PicRX.Tag = "DONTLOAD"
        '
        'ButtonSettingMEA
        '
        Me.ButtonSettingMEA.Enabled = False
        Me.ButtonSettingMEA.Location = New System.Drawing.Point(12, 206)
        Me.ButtonSettingMEA.Name = "ButtonSettingMEA"
        Me.ButtonSettingMEA.Size = New System.Drawing.Size(127, 23)
        Me.ButtonSettingMEA.TabIndex = 103
        Me.ButtonSettingMEA.Tag = "TAG289"
        Me.ButtonSettingMEA.Text = "Setting MEA"
        Me.ButtonSettingMEA.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(951, 623)
        Me.Controls.Add(Me.GBSelStato)
        Me.Controls.Add(Me.GBConnessioneSock)
        Me.Controls.Add(Me.GroupBoxHealthStatus)
        Me.Controls.Add(Me.PicTX)
        Me.Controls.Add(Me.PicRX)
        Me.Controls.Add(Me.LSINCERR)
        Me.Controls.Add(Me.CBPerSinc)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.PperPos)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LPing)
        Me.Controls.Add(Me.BGestioneUtenti)
        Me.Controls.Add(Me.BGestioneRegistri)
        Me.Controls.Add(Me.CBConnSock)
        Me.Controls.Add(Me.ButtonSettingMEA)
        Me.Controls.Add(Me.BGestioneFirmware)
        Me.Controls.Add(Me.BSettingMDC)
        Me.Controls.Add(Me.CBLavoraOffline)
        Me.Controls.Add(Me.BSPN)
        Me.Controls.Add(Me.BMDTSetting)
        Me.Controls.Add(Me.BStart)
        Me.Controls.Add(Me.BStop)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GBLavoraOffline)
        Me.Controls.Add(Me.LLastTrace)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "FRMA0"
        Me.Text = "MELVARIA"
        Me.GBSelStato.ResumeLayout(False)
        Me.GBSelStato.PerformLayout()
        Me.TPControlMain.ResumeLayout(False)
        Me.TabPageMELVARIAStato.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GBDownUpl.ResumeLayout(False)
        Me.GBDownUpl.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TPRealSPN.ResumeLayout(False)
        Me.TPRealSPN.PerformLayout()
        CType(Me.NUD_RTSPN_maxPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.DataGridViewRealtimeSPN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageMDTIO.ResumeLayout(False)
        Me.GroupBoxADL.ResumeLayout(False)
        Me.GroupBoxADL.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPageMDCLIO.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPageMDCIO.ResumeLayout(False)
        Me.GBStatoMDC.ResumeLayout(False)
        Me.GBStatoMDC.PerformLayout()
        Me.TabPageMTWStato.ResumeLayout(False)
        Me.GBWIFI.ResumeLayout(False)
        Me.GBWIFI.PerformLayout()
        Me.TabPageLettoreNFC.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPageMEA.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GBLavoraOffline.ResumeLayout(False)
        Me.GBLavoraOffline.PerformLayout()
        Me.GBConnessioneSock.ResumeLayout(False)
        Me.GBConnessioneSock.PerformLayout()
        CType(Me.DGWSocket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBoxHealthStatus.ResumeLayout(False)
        CType(Me.PicTX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
