Partial Class SPN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SPN))
        Me.BSPNMDCMDT = New System.Windows.Forms.Button()
        Me.GBSPNMDC = New System.Windows.Forms.GroupBox()
        Me.DGWMDCSPN = New System.Windows.Forms.DataGridView()
        Me.BGotoMain = New System.Windows.Forms.Button()
        Me.BSPNCAN2 = New System.Windows.Forms.Button()
        Me.GBSPNCAN2 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxJ1939EnSPN441_2 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CBConfCan2 = New System.Windows.Forms.ComboBox()
        Me.CBAbilitazioneCan2 = New System.Windows.Forms.CheckBox()
        Me.DGWCANSPN2 = New System.Windows.Forms.DataGridView()
        Me.GBSPNCAN1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxJ1939EnSPN441_1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBConfCan1 = New System.Windows.Forms.ComboBox()
        Me.CBAbilitazioneCan1 = New System.Windows.Forms.CheckBox()
        Me.DGWCANSPN1 = New System.Windows.Forms.DataGridView()
        Me.CAN1NUMERO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPNCAN1Profilo0 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN1Profilo1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN1Profilo2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN1Profilo3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN1Always = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN1_WARNING = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN1_ALLARME = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN1_WARNINGMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN1_ALLARMEMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN1_POL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SPN_CAN1_TW_RLD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN1_TA_RLD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN1_LW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN1_LA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN1_SEL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SPN_CAN1_NCAP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column101 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column102 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column103 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column104 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GBOBDViewer = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewOBDAct = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn30 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn31 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn32 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn33 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn34 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TextBoxRitardoAttivazioneSPN_OBD = New System.Windows.Forms.TextBox()
        Me.ComboBoxPolaritaSPN_OBD = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSPNNumber_OBD = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSPNType_OBD = New System.Windows.Forms.ComboBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.TextBoxValoreSPN_OBD = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.TBOBDCustomID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CBObdprotocolsetting = New System.Windows.Forms.ComboBox()
        Me.DGWOBDViewer = New System.Windows.Forms.DataGridView()
        Me.DGWOBDST1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWOBDST3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWOBDST2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWOBDST4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.GBSetupSegnaliMDC = New System.Windows.Forms.GroupBox()
        Me.DGWSSMDC = New System.Windows.Forms.DataGridView()
        Me.DGWSSMDC_ST1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSSMDC_ST2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.BSetupAIMDC = New System.Windows.Forms.Button()
        Me.BSPNConfDI = New System.Windows.Forms.Button()
        Me.GBSPNConfAI = New System.Windows.Forms.GroupBox()
        Me.DGWSPNConfAI = New System.Windows.Forms.DataGridView()
        Me.SRC_AI = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SRC_MIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SRC_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OUT_MIN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OUT_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AI_SPN_MDC = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.GBSPNConfDI = New System.Windows.Forms.GroupBox()
        Me.DGWSPNConfDI = New System.Windows.Forms.DataGridView()
        Me.SRC_DI = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.POL_DI_MDC = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DI_SPN_MDC = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.BSPNAggiorna = New System.Windows.Forms.Button()
        Me.BSPNSalva = New System.Windows.Forms.Button()
        Me.GBPB = New System.Windows.Forms.GroupBox()
        Me.BStopPG = New System.Windows.Forms.Button()
        Me.PBSPN = New System.Windows.Forms.ProgressBar()
        Me.BSPNSetupMELVARIA = New System.Windows.Forms.Button()
        Me.GBSPNSetupMELVARIA = New System.Windows.Forms.GroupBox()
        Me.DGWSPNSetupMELVARIA = New System.Windows.Forms.DataGridView()
        Me.DGWSetupMELVARIANome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSetupMDTSPNPuntato = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.BSPNUrti = New System.Windows.Forms.Button()
        Me.GBSPNSpeciali = New System.Windows.Forms.GroupBox()
        Me.DGWSPNSpeciali = New System.Windows.Forms.DataGridView()
        Me.BSPNRS232 = New System.Windows.Forms.Button()
        Me.GBRS232 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DGWRS232 = New System.Windows.Forms.DataGridView()
        Me.CBConfRS232 = New System.Windows.Forms.ComboBox()
        Me.CBAbilitazioneRS232 = New System.Windows.Forms.CheckBox()
        Me.BSPNCAN1 = New System.Windows.Forms.Button()
        Me.BResetCampi = New System.Windows.Forms.Button()
        Me.BSPNSetupMDC = New System.Windows.Forms.Button()
        Me.BSetupAIMDT = New System.Windows.Forms.Button()
        Me.GBSetupAIMDT = New System.Windows.Forms.GroupBox()
        Me.DGWSetupAIMDT = New System.Windows.Forms.DataGridView()
        Me.STSetupAIMDT01 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.STSetupAIMDT02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT03 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT04 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STSetupAIMDT06 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.BOBDView = New System.Windows.Forms.Button()
        Me.TabControlSPN = New System.Windows.Forms.TabControl()
        Me.TabPageSPNCAN1 = New System.Windows.Forms.TabPage()
        Me.TabPageSPNCAN2 = New System.Windows.Forms.TabPage()
        Me.TabPageSPNMDT = New System.Windows.Forms.TabPage()
        Me.TabPageSPNRS232 = New System.Windows.Forms.TabPage()
        Me.TabPageSPNUrti = New System.Windows.Forms.TabPage()
        Me.TabPageSPNADL = New System.Windows.Forms.TabPage()
        Me.GBSPNADL = New System.Windows.Forms.GroupBox()
        Me.DGWSPNADL = New System.Windows.Forms.DataGridView()
        Me.TabPageSetupAIMDT = New System.Windows.Forms.TabPage()
        Me.TabPageSetupAIMDC = New System.Windows.Forms.TabPage()
        Me.TabPageSetupDIMDC = New System.Windows.Forms.TabPage()
        Me.TabPageSetupsegnaliMELVARIA = New System.Windows.Forms.TabPage()
        Me.TabPageSetupsegnaliMDC = New System.Windows.Forms.TabPage()
        Me.TabPageSetupOBD = New System.Windows.Forms.TabPage()
        Me.TabPageCanReceive = New System.Windows.Forms.TabPage()
        Me.GroupBoxCanGen = New System.Windows.Forms.GroupBox()
        Me.DataGridViewCanGen = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CanGenChannel = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.CanGenSPNPuntato = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.NumericUpDownHex = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownDec = New System.Windows.Forms.NumericUpDown()
        Me.ButtonDecConvert = New System.Windows.Forms.Button()
        Me.ButtonHexConvert = New System.Windows.Forms.Button()
        Me.ButtonResetCanGen = New System.Windows.Forms.Button()
        Me.ButtonReadCanGen = New System.Windows.Forms.Button()
        Me.ButtonWriteCanGen = New System.Windows.Forms.Button()
        Me.DGWSPNSNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSPNSP1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNS2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNS3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNS4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNSAL = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNSWARNING = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNSALLARME = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNSWARNINGMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNSALLARMEMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWSPNSPol = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWSPNSTW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSPNSTA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSPNSLW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSPNSLA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWSPNSSel = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWSPNSTVM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column81 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column82 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column83 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column84 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column85 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column86 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column87 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column88 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column89 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column90 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column105 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column106 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column91 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column92 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column93 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column94 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column95 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column96 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column97 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column98 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column99 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column100 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column107 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column108 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CAN2NUMERO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPNCAN2Profilo0 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN2Profilo1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN2Profilo2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN2Profilo3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNCAN2Always = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN2_WARNING = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN2_ALLARME = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN2_WARNINGMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN2_ALLARMEMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_CAN2_POL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SPN_CAN2_TW_RLD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN2_TA_RLD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN2_LW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN2_LA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_CAN2_SEL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SPN_CAN2_NCAP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column109 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column110 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column37 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column38 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column39 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column40 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column111 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column112 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPNMDCProfilo0 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCProfilo1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCProfilo2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCProfilo3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCAlways = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCWARNING = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCALLARM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCWARNINGMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPNMDCALLARMEMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_MDC_POL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SPN_MDC_TW_RLD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_MDC_TA_RLD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_MDC_LW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_MDC_LA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_MDC_SEL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SPN_MDC_NCAP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column41 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column42 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column43 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column44 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column45 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column46 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column47 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column48 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column49 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column50 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column113 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column114 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column51 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column52 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column53 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column54 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column55 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column56 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column57 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column58 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column59 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column60 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column115 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column116 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232P0 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232P1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232P2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232P3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232AWE = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232WARNING = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232ALLARME = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232WARNINGMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232ALLARMEMEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWRS232POL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWRS232TW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232TA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232LW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232LA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232SL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWRS232TVM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column61 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column62 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column63 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column64 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column65 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column66 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column67 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column68 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column69 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column70 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column117 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column118 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column71 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column72 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column73 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column74 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column75 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column76 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column77 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column78 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column79 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column80 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column119 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column120 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SPN_ADL_POL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SPN_ADL_SEL = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn11 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn12 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn13 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn14 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn15 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn16 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn17 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn18 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn19 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column121 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column122 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn20 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn21 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn22 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn23 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn24 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn25 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn26 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn27 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn28 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn29 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column123 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column124 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GBSPNMDC.SuspendLayout()
        CType(Me.DGWMDCSPN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSPNCAN2.SuspendLayout()
        CType(Me.DGWCANSPN2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSPNCAN1.SuspendLayout()
        CType(Me.DGWCANSPN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBOBDViewer.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewOBDAct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGWOBDViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSetupSegnaliMDC.SuspendLayout()
        CType(Me.DGWSSMDC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSPNConfAI.SuspendLayout()
        CType(Me.DGWSPNConfAI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSPNConfDI.SuspendLayout()
        CType(Me.DGWSPNConfDI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBPB.SuspendLayout()
        Me.GBSPNSetupMELVARIA.SuspendLayout()
        CType(Me.DGWSPNSetupMELVARIA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSPNSpeciali.SuspendLayout()
        CType(Me.DGWSPNSpeciali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBRS232.SuspendLayout()
        CType(Me.DGWRS232, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBSetupAIMDT.SuspendLayout()
        CType(Me.DGWSetupAIMDT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlSPN.SuspendLayout()
        Me.TabPageSPNCAN1.SuspendLayout()
        Me.TabPageSPNCAN2.SuspendLayout()
        Me.TabPageSPNMDT.SuspendLayout()
        Me.TabPageSPNRS232.SuspendLayout()
        Me.TabPageSPNUrti.SuspendLayout()
        Me.TabPageSPNADL.SuspendLayout()
        Me.GBSPNADL.SuspendLayout()
        CType(Me.DGWSPNADL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSetupAIMDT.SuspendLayout()
        Me.TabPageSetupAIMDC.SuspendLayout()
        Me.TabPageSetupDIMDC.SuspendLayout()
        Me.TabPageSetupsegnaliMELVARIA.SuspendLayout()
        Me.TabPageSetupsegnaliMDC.SuspendLayout()
        Me.TabPageSetupOBD.SuspendLayout()
        Me.TabPageCanReceive.SuspendLayout()
        Me.GroupBoxCanGen.SuspendLayout()
        CType(Me.DataGridViewCanGen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDownHex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BSPNMDCMDT
        '
        Me.BSPNMDCMDT.Location = New System.Drawing.Point(13, 101)
        Me.BSPNMDCMDT.Name = "BSPNMDCMDT"
        Me.BSPNMDCMDT.Size = New System.Drawing.Size(125, 23)
        Me.BSPNMDCMDT.TabIndex = 0
        Me.BSPNMDCMDT.Tag = "BTSP8"
        Me.BSPNMDCMDT.Text = "SPN KeyOne"
        Me.BSPNMDCMDT.UseVisualStyleBackColor = True
        Me.BSPNMDCMDT.Visible = False
        '
        'GBSPNMDC
        '
        Me.GBSPNMDC.Controls.Add(Me.DGWMDCSPN)
        Me.GBSPNMDC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNMDC.Location = New System.Drawing.Point(3, 3)
        Me.GBSPNMDC.Name = "GBSPNMDC"
        Me.GBSPNMDC.Size = New System.Drawing.Size(1085, 515)
        Me.GBSPNMDC.TabIndex = 1
        Me.GBSPNMDC.TabStop = False
        Me.GBSPNMDC.Tag = "GRSP8"
        Me.GBSPNMDC.Text = "SPN - MDC/KeyOne"
        Me.GBSPNMDC.Visible = False
        '
        'DGWMDCSPN
        '
        Me.DGWMDCSPN.AllowUserToAddRows = False
        Me.DGWMDCSPN.AllowUserToDeleteRows = False
        Me.DGWMDCSPN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWMDCSPN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SPNMDCNumero, Me.SPNMDCProfilo0, Me.SPNMDCProfilo1, Me.SPNMDCProfilo2, Me.SPNMDCProfilo3, Me.SPNMDCAlways, Me.SPNMDCWARNING, Me.SPNMDCALLARM, Me.SPNMDCWARNINGMEM, Me.SPNMDCALLARMEMEM, Me.SPN_MDC_POL, Me.SPN_MDC_TW_RLD, Me.SPN_MDC_TA_RLD, Me.SPN_MDC_LW, Me.SPN_MDC_LA, Me.SPN_MDC_SEL, Me.SPN_MDC_NCAP, Me.Column41, Me.Column42, Me.Column43, Me.Column44, Me.Column45, Me.Column46, Me.Column47, Me.Column48, Me.Column49, Me.Column50, Me.Column113, Me.Column114, Me.Column51, Me.Column52, Me.Column53, Me.Column54, Me.Column55, Me.Column56, Me.Column57, Me.Column58, Me.Column59, Me.Column60, Me.Column115, Me.Column116})
        Me.DGWMDCSPN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWMDCSPN.Location = New System.Drawing.Point(3, 16)
        Me.DGWMDCSPN.Name = "DGWMDCSPN"
        Me.DGWMDCSPN.Size = New System.Drawing.Size(1079, 496)
        Me.DGWMDCSPN.TabIndex = 0
        Me.DGWMDCSPN.Tag = "GDSP0"
        '
        'BGotoMain
        '
        Me.BGotoMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BGotoMain.Location = New System.Drawing.Point(12, 594)
        Me.BGotoMain.Name = "BGotoMain"
        Me.BGotoMain.Size = New System.Drawing.Size(125, 23)
        Me.BGotoMain.TabIndex = 2
        Me.BGotoMain.Tag = "BTSP0"
        Me.BGotoMain.Text = "Exit"
        Me.BGotoMain.UseVisualStyleBackColor = True
        '
        'BSPNCAN2
        '
        Me.BSPNCAN2.Location = New System.Drawing.Point(13, 72)
        Me.BSPNCAN2.Name = "BSPNCAN2"
        Me.BSPNCAN2.Size = New System.Drawing.Size(125, 23)
        Me.BSPNCAN2.TabIndex = 3
        Me.BSPNCAN2.Tag = "BTSP6"
        Me.BSPNCAN2.Text = "SPN CAN 2"
        Me.BSPNCAN2.UseVisualStyleBackColor = True
        Me.BSPNCAN2.Visible = False
        '
        'GBSPNCAN2
        '
        Me.GBSPNCAN2.Controls.Add(Me.CheckBoxJ1939EnSPN441_2)
        Me.GBSPNCAN2.Controls.Add(Me.Label8)
        Me.GBSPNCAN2.Controls.Add(Me.CBConfCan2)
        Me.GBSPNCAN2.Controls.Add(Me.CBAbilitazioneCan2)
        Me.GBSPNCAN2.Controls.Add(Me.DGWCANSPN2)
        Me.GBSPNCAN2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNCAN2.Location = New System.Drawing.Point(3, 3)
        Me.GBSPNCAN2.Name = "GBSPNCAN2"
        Me.GBSPNCAN2.Size = New System.Drawing.Size(1085, 515)
        Me.GBSPNCAN2.TabIndex = 4
        Me.GBSPNCAN2.TabStop = False
        Me.GBSPNCAN2.Tag = "GRSP5"
        Me.GBSPNCAN2.Text = "SPN - CAN 2"
        Me.GBSPNCAN2.Visible = False
        '
        'CheckBoxJ1939EnSPN441_2
        '
        Me.CheckBoxJ1939EnSPN441_2.AutoSize = True
        Me.CheckBoxJ1939EnSPN441_2.Location = New System.Drawing.Point(865, 29)
        Me.CheckBoxJ1939EnSPN441_2.Name = "CheckBoxJ1939EnSPN441_2"
        Me.CheckBoxJ1939EnSPN441_2.Size = New System.Drawing.Size(116, 17)
        Me.CheckBoxJ1939EnSPN441_2.TabIndex = 8
        Me.CheckBoxJ1939EnSPN441_2.Tag = "TAG336"
        Me.CheckBoxJ1939EnSPN441_2.Text = "Richiesta SPN 441"
        Me.CheckBoxJ1939EnSPN441_2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(239, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Tag = "LBSP1"
        Me.Label8.Text = "Tipologia CAN 2"
        '
        'CBConfCan2
        '
        Me.CBConfCan2.FormattingEnabled = True
        Me.CBConfCan2.Items.AddRange(New Object() {"MDC", "J1939 Standard", "LMI 001", "LMI 003", "LMI 004", "OBD II", "LMI 005", "LMI 006", "BPE DANA"})
        Me.CBConfCan2.Location = New System.Drawing.Point(112, 25)
        Me.CBConfCan2.Name = "CBConfCan2"
        Me.CBConfCan2.Size = New System.Drawing.Size(121, 21)
        Me.CBConfCan2.TabIndex = 2
        Me.CBConfCan2.Tag = "COSP1"
        '
        'CBAbilitazioneCan2
        '
        Me.CBAbilitazioneCan2.AutoSize = True
        Me.CBAbilitazioneCan2.Location = New System.Drawing.Point(18, 28)
        Me.CBAbilitazioneCan2.Name = "CBAbilitazioneCan2"
        Me.CBAbilitazioneCan2.Size = New System.Drawing.Size(97, 17)
        Me.CBAbilitazioneCan2.TabIndex = 4
        Me.CBAbilitazioneCan2.Tag = "CHSP1"
        Me.CBAbilitazioneCan2.Text = "CAN 2 Abilitato"
        Me.CBAbilitazioneCan2.UseVisualStyleBackColor = True
        '
        'DGWCANSPN2
        '
        Me.DGWCANSPN2.AllowUserToAddRows = False
        Me.DGWCANSPN2.AllowUserToDeleteRows = False
        Me.DGWCANSPN2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGWCANSPN2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWCANSPN2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CAN2NUMERO, Me.SPNCAN2Profilo0, Me.SPNCAN2Profilo1, Me.SPNCAN2Profilo2, Me.SPNCAN2Profilo3, Me.SPNCAN2Always, Me.SPN_CAN2_WARNING, Me.SPN_CAN2_ALLARME, Me.SPN_CAN2_WARNINGMEM, Me.SPN_CAN2_ALLARMEMEM, Me.SPN_CAN2_POL, Me.SPN_CAN2_TW_RLD, Me.SPN_CAN2_TA_RLD, Me.SPN_CAN2_LW, Me.SPN_CAN2_LA, Me.SPN_CAN2_SEL, Me.SPN_CAN2_NCAP, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26, Me.Column27, Me.Column28, Me.Column29, Me.Column30, Me.Column109, Me.Column110, Me.Column31, Me.Column32, Me.Column33, Me.Column34, Me.Column35, Me.Column36, Me.Column37, Me.Column38, Me.Column39, Me.Column40, Me.Column111, Me.Column112})
        Me.DGWCANSPN2.Location = New System.Drawing.Point(18, 51)
        Me.DGWCANSPN2.Name = "DGWCANSPN2"
        Me.DGWCANSPN2.Size = New System.Drawing.Size(1061, 458)
        Me.DGWCANSPN2.TabIndex = 0
        Me.DGWCANSPN2.Tag = "GDSP0"
        '
        'GBSPNCAN1
        '
        Me.GBSPNCAN1.Controls.Add(Me.CheckBoxJ1939EnSPN441_1)
        Me.GBSPNCAN1.Controls.Add(Me.Label1)
        Me.GBSPNCAN1.Controls.Add(Me.CBConfCan1)
        Me.GBSPNCAN1.Controls.Add(Me.CBAbilitazioneCan1)
        Me.GBSPNCAN1.Controls.Add(Me.DGWCANSPN1)
        Me.GBSPNCAN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNCAN1.Location = New System.Drawing.Point(3, 3)
        Me.GBSPNCAN1.Name = "GBSPNCAN1"
        Me.GBSPNCAN1.Size = New System.Drawing.Size(1085, 515)
        Me.GBSPNCAN1.TabIndex = 7
        Me.GBSPNCAN1.TabStop = False
        Me.GBSPNCAN1.Tag = "GRSP4"
        Me.GBSPNCAN1.Text = "SPN - CAN 1"
        Me.GBSPNCAN1.Visible = False
        '
        'CheckBoxJ1939EnSPN441_1
        '
        Me.CheckBoxJ1939EnSPN441_1.AutoSize = True
        Me.CheckBoxJ1939EnSPN441_1.Location = New System.Drawing.Point(865, 29)
        Me.CheckBoxJ1939EnSPN441_1.Name = "CheckBoxJ1939EnSPN441_1"
        Me.CheckBoxJ1939EnSPN441_1.Size = New System.Drawing.Size(116, 17)
        Me.CheckBoxJ1939EnSPN441_1.TabIndex = 7
        Me.CheckBoxJ1939EnSPN441_1.Tag = "TAG336"
        Me.CheckBoxJ1939EnSPN441_1.Text = "Richiesta SPN 441"
        Me.CheckBoxJ1939EnSPN441_1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(239, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Tag = "LBSP0"
        Me.Label1.Text = "Tipologia CAN 1"
        '
        'CBConfCan1
        '
        Me.CBConfCan1.FormattingEnabled = True
        Me.CBConfCan1.Items.AddRange(New Object() {"MDC", "J1939 Standard", "LMI 001", "LMI 003", "LMI 004", "OBD II", "LMI 005", "LMI 006", "BPE DANA"})
        Me.CBConfCan1.Location = New System.Drawing.Point(112, 25)
        Me.CBConfCan1.Name = "CBConfCan1"
        Me.CBConfCan1.Size = New System.Drawing.Size(121, 21)
        Me.CBConfCan1.TabIndex = 2
        Me.CBConfCan1.Tag = "COSP0"
        '
        'CBAbilitazioneCan1
        '
        Me.CBAbilitazioneCan1.AutoSize = True
        Me.CBAbilitazioneCan1.Location = New System.Drawing.Point(18, 28)
        Me.CBAbilitazioneCan1.Name = "CBAbilitazioneCan1"
        Me.CBAbilitazioneCan1.Size = New System.Drawing.Size(97, 17)
        Me.CBAbilitazioneCan1.TabIndex = 4
        Me.CBAbilitazioneCan1.Tag = "CHSP0"
        Me.CBAbilitazioneCan1.Text = "CAN 1 Abilitato"
        Me.CBAbilitazioneCan1.UseVisualStyleBackColor = True
        '
        'DGWCANSPN1
        '
        Me.DGWCANSPN1.AllowUserToAddRows = False
        Me.DGWCANSPN1.AllowUserToDeleteRows = False
        Me.DGWCANSPN1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGWCANSPN1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWCANSPN1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CAN1NUMERO, Me.SPNCAN1Profilo0, Me.SPNCAN1Profilo1, Me.SPNCAN1Profilo2, Me.SPNCAN1Profilo3, Me.SPNCAN1Always, Me.SPN_CAN1_WARNING, Me.SPN_CAN1_ALLARME, Me.SPN_CAN1_WARNINGMEM, Me.SPN_CAN1_ALLARMEMEM, Me.SPN_CAN1_POL, Me.SPN_CAN1_TW_RLD, Me.SPN_CAN1_TA_RLD, Me.SPN_CAN1_LW, Me.SPN_CAN1_LA, Me.SPN_CAN1_SEL, Me.SPN_CAN1_NCAP, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column9, Me.Column10, Me.Column8, Me.Column101, Me.Column102, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column103, Me.Column104})
        Me.DGWCANSPN1.Location = New System.Drawing.Point(18, 51)
        Me.DGWCANSPN1.Name = "DGWCANSPN1"
        Me.DGWCANSPN1.Size = New System.Drawing.Size(1061, 458)
        Me.DGWCANSPN1.TabIndex = 0
        Me.DGWCANSPN1.Tag = "GDSP0"
        '
        'CAN1NUMERO
        '
        Me.CAN1NUMERO.HeaderText = "Numero"
        Me.CAN1NUMERO.Name = "CAN1NUMERO"
        Me.CAN1NUMERO.ReadOnly = True
        Me.CAN1NUMERO.Width = 50
        '
        'SPNCAN1Profilo0
        '
        Me.SPNCAN1Profilo0.HeaderText = "P 0"
        Me.SPNCAN1Profilo0.Name = "SPNCAN1Profilo0"
        Me.SPNCAN1Profilo0.Width = 30
        '
        'SPNCAN1Profilo1
        '
        Me.SPNCAN1Profilo1.HeaderText = "P 1"
        Me.SPNCAN1Profilo1.Name = "SPNCAN1Profilo1"
        Me.SPNCAN1Profilo1.Width = 30
        '
        'SPNCAN1Profilo2
        '
        Me.SPNCAN1Profilo2.HeaderText = "P 2"
        Me.SPNCAN1Profilo2.Name = "SPNCAN1Profilo2"
        Me.SPNCAN1Profilo2.Width = 30
        '
        'SPNCAN1Profilo3
        '
        Me.SPNCAN1Profilo3.HeaderText = "P 3"
        Me.SPNCAN1Profilo3.Name = "SPNCAN1Profilo3"
        Me.SPNCAN1Profilo3.Width = 30
        '
        'SPNCAN1Always
        '
        Me.SPNCAN1Always.HeaderText = "AWE"
        Me.SPNCAN1Always.Name = "SPNCAN1Always"
        Me.SPNCAN1Always.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SPNCAN1Always.Width = 40
        '
        'SPN_CAN1_WARNING
        '
        Me.SPN_CAN1_WARNING.HeaderText = "W"
        Me.SPN_CAN1_WARNING.Name = "SPN_CAN1_WARNING"
        Me.SPN_CAN1_WARNING.Visible = False
        Me.SPN_CAN1_WARNING.Width = 35
        '
        'SPN_CAN1_ALLARME
        '
        Me.SPN_CAN1_ALLARME.HeaderText = "A"
        Me.SPN_CAN1_ALLARME.Name = "SPN_CAN1_ALLARME"
        Me.SPN_CAN1_ALLARME.Visible = False
        Me.SPN_CAN1_ALLARME.Width = 35
        '
        'SPN_CAN1_WARNINGMEM
        '
        Me.SPN_CAN1_WARNINGMEM.HeaderText = "WM"
        Me.SPN_CAN1_WARNINGMEM.Name = "SPN_CAN1_WARNINGMEM"
        Me.SPN_CAN1_WARNINGMEM.Visible = False
        Me.SPN_CAN1_WARNINGMEM.Width = 35
        '
        'SPN_CAN1_ALLARMEMEM
        '
        Me.SPN_CAN1_ALLARMEMEM.HeaderText = "AM"
        Me.SPN_CAN1_ALLARMEMEM.Name = "SPN_CAN1_ALLARMEMEM"
        Me.SPN_CAN1_ALLARMEMEM.Visible = False
        Me.SPN_CAN1_ALLARMEMEM.Width = 35
        '
        'SPN_CAN1_POL
        '
        Me.SPN_CAN1_POL.HeaderText = "Polarità"
        Me.SPN_CAN1_POL.Items.AddRange(New Object() {"Polarità +", "Polarità -"})
        Me.SPN_CAN1_POL.Name = "SPN_CAN1_POL"
        Me.SPN_CAN1_POL.Width = 80
        '
        'SPN_CAN1_TW_RLD
        '
        Me.SPN_CAN1_TW_RLD.HeaderText = "Tempo Warning (s)"
        Me.SPN_CAN1_TW_RLD.Name = "SPN_CAN1_TW_RLD"
        Me.SPN_CAN1_TW_RLD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN1_TW_RLD.Width = 50
        '
        'SPN_CAN1_TA_RLD
        '
        Me.SPN_CAN1_TA_RLD.HeaderText = "Tempo Allarme (s)"
        Me.SPN_CAN1_TA_RLD.Name = "SPN_CAN1_TA_RLD"
        Me.SPN_CAN1_TA_RLD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN1_TA_RLD.Width = 50
        '
        'SPN_CAN1_LW
        '
        Me.SPN_CAN1_LW.HeaderText = "Livello Warning"
        Me.SPN_CAN1_LW.Name = "SPN_CAN1_LW"
        Me.SPN_CAN1_LW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN1_LW.Width = 50
        '
        'SPN_CAN1_LA
        '
        Me.SPN_CAN1_LA.HeaderText = "Livello Allarme"
        Me.SPN_CAN1_LA.Name = "SPN_CAN1_LA"
        Me.SPN_CAN1_LA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN1_LA.Width = 50
        '
        'SPN_CAN1_SEL
        '
        Me.SPN_CAN1_SEL.HeaderText = "Selezione"
        Me.SPN_CAN1_SEL.Name = "SPN_CAN1_SEL"
        Me.SPN_CAN1_SEL.Width = 80
        '
        'SPN_CAN1_NCAP
        '
        Me.SPN_CAN1_NCAP.HeaderText = "Tempo valore medio (s)"
        Me.SPN_CAN1_NCAP.Name = "SPN_CAN1_NCAP"
        Me.SPN_CAN1_NCAP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN1_NCAP.Width = 90
        '
        'Column1
        '
        Me.Column1.HeaderText = "OUTW1"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "OUTW2"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "OUTW3"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.HeaderText = "OUTW4"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "OUT5W"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "OUT6W"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "OUT7W"
        Me.Column7.Name = "Column7"
        '
        'Column9
        '
        Me.Column9.HeaderText = "OUT8W"
        Me.Column9.Name = "Column9"
        '
        'Column10
        '
        Me.Column10.HeaderText = "OUT9W"
        Me.Column10.Name = "Column10"
        '
        'Column8
        '
        Me.Column8.HeaderText = "OUT10W"
        Me.Column8.Name = "Column8"
        '
        'Column101
        '
        Me.Column101.HeaderText = "BEEP W"
        Me.Column101.Name = "Column101"
        Me.Column101.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column101.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column102
        '
        Me.Column102.HeaderText = "BEEPBLINK W"
        Me.Column102.Name = "Column102"
        Me.Column102.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column102.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column11
        '
        Me.Column11.HeaderText = "OUT1A"
        Me.Column11.Name = "Column11"
        '
        'Column12
        '
        Me.Column12.HeaderText = "OUT2A"
        Me.Column12.Name = "Column12"
        '
        'Column13
        '
        Me.Column13.HeaderText = "OUT3A"
        Me.Column13.Name = "Column13"
        '
        'Column14
        '
        Me.Column14.HeaderText = "OUT4A"
        Me.Column14.Name = "Column14"
        '
        'Column15
        '
        Me.Column15.HeaderText = "OUT5A"
        Me.Column15.Name = "Column15"
        '
        'Column16
        '
        Me.Column16.HeaderText = "OUT6A"
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        Me.Column17.HeaderText = "OUT7A"
        Me.Column17.Name = "Column17"
        '
        'Column18
        '
        Me.Column18.HeaderText = "OUT8A"
        Me.Column18.Name = "Column18"
        '
        'Column19
        '
        Me.Column19.HeaderText = "OUT9A"
        Me.Column19.Name = "Column19"
        '
        'Column20
        '
        Me.Column20.HeaderText = "OUT10A"
        Me.Column20.Name = "Column20"
        '
        'Column103
        '
        Me.Column103.HeaderText = "BEEP A"
        Me.Column103.Name = "Column103"
        Me.Column103.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column103.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column104
        '
        Me.Column104.HeaderText = "BEEPBLINK A"
        Me.Column104.Name = "Column104"
        Me.Column104.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column104.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GBOBDViewer
        '
        Me.GBOBDViewer.Controls.Add(Me.GroupBox1)
        Me.GBOBDViewer.Controls.Add(Me.TBOBDCustomID)
        Me.GBOBDViewer.Controls.Add(Me.Label2)
        Me.GBOBDViewer.Controls.Add(Me.Label3)
        Me.GBOBDViewer.Controls.Add(Me.CBObdprotocolsetting)
        Me.GBOBDViewer.Controls.Add(Me.DGWOBDViewer)
        Me.GBOBDViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBOBDViewer.Location = New System.Drawing.Point(0, 0)
        Me.GBOBDViewer.Name = "GBOBDViewer"
        Me.GBOBDViewer.Size = New System.Drawing.Size(1091, 521)
        Me.GBOBDViewer.TabIndex = 150
        Me.GBOBDViewer.TabStop = False
        Me.GBOBDViewer.Tag = "GRSE4"
        Me.GBOBDViewer.Text = "OBD Viewer"
        Me.GBOBDViewer.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DataGridViewOBDAct)
        Me.GroupBox1.Controls.Add(Me.Label108)
        Me.GroupBox1.Controls.Add(Me.TextBoxRitardoAttivazioneSPN_OBD)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPolaritaSPN_OBD)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSPNNumber_OBD)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSPNType_OBD)
        Me.GroupBox1.Controls.Add(Me.Label109)
        Me.GroupBox1.Controls.Add(Me.TextBoxValoreSPN_OBD)
        Me.GroupBox1.Controls.Add(Me.Label110)
        Me.GroupBox1.Location = New System.Drawing.Point(764, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(276, 189)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "TAG186"
        Me.GroupBox1.Text = "Attivazione richiesta OBD"
        '
        'DataGridViewOBDAct
        '
        Me.DataGridViewOBDAct.AllowUserToAddRows = False
        Me.DataGridViewOBDAct.AllowUserToDeleteRows = False
        Me.DataGridViewOBDAct.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewOBDAct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewOBDAct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewOBDAct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn30, Me.DataGridViewCheckBoxColumn31, Me.DataGridViewCheckBoxColumn32, Me.DataGridViewCheckBoxColumn33, Me.DataGridViewCheckBoxColumn34})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewOBDAct.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewOBDAct.Location = New System.Drawing.Point(6, 21)
        Me.DataGridViewOBDAct.Name = "DataGridViewOBDAct"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewOBDAct.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewOBDAct.RowHeadersVisible = False
        Me.DataGridViewOBDAct.Size = New System.Drawing.Size(265, 44)
        Me.DataGridViewOBDAct.TabIndex = 115
        Me.DataGridViewOBDAct.Tag = "TAG61"
        '
        'DataGridViewCheckBoxColumn30
        '
        Me.DataGridViewCheckBoxColumn30.HeaderText = "COMP"
        Me.DataGridViewCheckBoxColumn30.Name = "DataGridViewCheckBoxColumn30"
        Me.DataGridViewCheckBoxColumn30.Width = 50
        '
        'DataGridViewCheckBoxColumn31
        '
        Me.DataGridViewCheckBoxColumn31.HeaderText = "IN1"
        Me.DataGridViewCheckBoxColumn31.Name = "DataGridViewCheckBoxColumn31"
        Me.DataGridViewCheckBoxColumn31.Width = 50
        '
        'DataGridViewCheckBoxColumn32
        '
        Me.DataGridViewCheckBoxColumn32.HeaderText = "IN2"
        Me.DataGridViewCheckBoxColumn32.Name = "DataGridViewCheckBoxColumn32"
        Me.DataGridViewCheckBoxColumn32.Width = 60
        '
        'DataGridViewCheckBoxColumn33
        '
        Me.DataGridViewCheckBoxColumn33.HeaderText = "IN3"
        Me.DataGridViewCheckBoxColumn33.Name = "DataGridViewCheckBoxColumn33"
        Me.DataGridViewCheckBoxColumn33.Width = 50
        '
        'DataGridViewCheckBoxColumn34
        '
        Me.DataGridViewCheckBoxColumn34.HeaderText = "IN4"
        Me.DataGridViewCheckBoxColumn34.Name = "DataGridViewCheckBoxColumn34"
        Me.DataGridViewCheckBoxColumn34.Width = 50
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(146, 158)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(109, 13)
        Me.Label108.TabIndex = 114
        Me.Label108.Tag = "TAG62"
        Me.Label108.Text = "Ritardo attivazione (s)"
        '
        'TextBoxRitardoAttivazioneSPN_OBD
        '
        Me.TextBoxRitardoAttivazioneSPN_OBD.Location = New System.Drawing.Point(17, 154)
        Me.TextBoxRitardoAttivazioneSPN_OBD.Name = "TextBoxRitardoAttivazioneSPN_OBD"
        Me.TextBoxRitardoAttivazioneSPN_OBD.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxRitardoAttivazioneSPN_OBD.TabIndex = 111
        Me.TextBoxRitardoAttivazioneSPN_OBD.Tag = "DONTLOAD"
        '
        'ComboBoxPolaritaSPN_OBD
        '
        Me.ComboBoxPolaritaSPN_OBD.FormattingEnabled = True
        Me.ComboBoxPolaritaSPN_OBD.Items.AddRange(New Object() {"POL -", "POL +"})
        Me.ComboBoxPolaritaSPN_OBD.Location = New System.Drawing.Point(84, 74)
        Me.ComboBoxPolaritaSPN_OBD.Name = "ComboBoxPolaritaSPN_OBD"
        Me.ComboBoxPolaritaSPN_OBD.Size = New System.Drawing.Size(54, 21)
        Me.ComboBoxPolaritaSPN_OBD.TabIndex = 108
        Me.ComboBoxPolaritaSPN_OBD.Tag = "COSE27"
        '
        'ComboBoxSPNNumber_OBD
        '
        Me.ComboBoxSPNNumber_OBD.FormattingEnabled = True
        Me.ComboBoxSPNNumber_OBD.Location = New System.Drawing.Point(72, 121)
        Me.ComboBoxSPNNumber_OBD.Name = "ComboBoxSPNNumber_OBD"
        Me.ComboBoxSPNNumber_OBD.Size = New System.Drawing.Size(66, 21)
        Me.ComboBoxSPNNumber_OBD.TabIndex = 110
        Me.ComboBoxSPNNumber_OBD.Tag = "DONTLOAD"
        '
        'ComboBoxSPNType_OBD
        '
        Me.ComboBoxSPNType_OBD.FormattingEnabled = True
        Me.ComboBoxSPNType_OBD.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxSPNType_OBD.Location = New System.Drawing.Point(17, 97)
        Me.ComboBoxSPNType_OBD.Name = "ComboBoxSPNType_OBD"
        Me.ComboBoxSPNType_OBD.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxSPNType_OBD.TabIndex = 109
        Me.ComboBoxSPNType_OBD.Tag = "COSE28"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(146, 112)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(103, 13)
        Me.Label109.TabIndex = 113
        Me.Label109.Tag = "LBSE28"
        Me.Label109.Text = "Source comparatore"
        '
        'TextBoxValoreSPN_OBD
        '
        Me.TextBoxValoreSPN_OBD.Location = New System.Drawing.Point(17, 74)
        Me.TextBoxValoreSPN_OBD.Name = "TextBoxValoreSPN_OBD"
        Me.TextBoxValoreSPN_OBD.Size = New System.Drawing.Size(67, 20)
        Me.TextBoxValoreSPN_OBD.TabIndex = 107
        Me.TextBoxValoreSPN_OBD.Tag = "DONTLOAD"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(146, 79)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(98, 13)
        Me.Label110.TabIndex = 112
        Me.Label110.Tag = "LBSE29"
        Me.Label110.Text = "Soglia comparatore"
        '
        'TBOBDCustomID
        '
        Me.TBOBDCustomID.Location = New System.Drawing.Point(256, 28)
        Me.TBOBDCustomID.Name = "TBOBDCustomID"
        Me.TBOBDCustomID.Size = New System.Drawing.Size(86, 20)
        Me.TBOBDCustomID.TabIndex = 5
        Me.TBOBDCustomID.Tag = "DONTLOAD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(348, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "TAG110"
        Me.Label2.Text = "Custom OBD identifier"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(145, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "TAG108"
        Me.Label3.Text = "OBD protocol setting"
        '
        'CBObdprotocolsetting
        '
        Me.CBObdprotocolsetting.FormattingEnabled = True
        Me.CBObdprotocolsetting.Items.AddRange(New Object() {"500kb/s -  not extended", "250kb/s - not extended", "500kb/s - extended", "250kb/s - extended"})
        Me.CBObdprotocolsetting.Location = New System.Drawing.Point(20, 27)
        Me.CBObdprotocolsetting.Name = "CBObdprotocolsetting"
        Me.CBObdprotocolsetting.Size = New System.Drawing.Size(121, 21)
        Me.CBObdprotocolsetting.TabIndex = 1
        Me.CBObdprotocolsetting.Tag = "TAG109"
        '
        'DGWOBDViewer
        '
        Me.DGWOBDViewer.AllowUserToAddRows = False
        Me.DGWOBDViewer.AllowUserToDeleteRows = False
        Me.DGWOBDViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGWOBDViewer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWOBDViewer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWOBDST1, Me.DGWOBDST3, Me.DGWOBDST2, Me.DGWOBDST4})
        Me.DGWOBDViewer.Location = New System.Drawing.Point(20, 54)
        Me.DGWOBDViewer.Name = "DGWOBDViewer"
        Me.DGWOBDViewer.Size = New System.Drawing.Size(700, 461)
        Me.DGWOBDViewer.TabIndex = 0
        Me.DGWOBDViewer.Tag = "TAG111"
        '
        'DGWOBDST1
        '
        Me.DGWOBDST1.HeaderText = "Descrizione"
        Me.DGWOBDST1.Name = "DGWOBDST1"
        Me.DGWOBDST1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWOBDST1.Width = 300
        '
        'DGWOBDST3
        '
        Me.DGWOBDST3.HeaderText = "Presente"
        Me.DGWOBDST3.Name = "DGWOBDST3"
        Me.DGWOBDST3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DGWOBDST2
        '
        Me.DGWOBDST2.HeaderText = "Val"
        Me.DGWOBDST2.Name = "DGWOBDST2"
        Me.DGWOBDST2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWOBDST2.Visible = False
        Me.DGWOBDST2.Width = 150
        '
        'DGWOBDST4
        '
        Me.DGWOBDST4.HeaderText = "SPN"
        Me.DGWOBDST4.Items.AddRange(New Object() {"CO01", "CO02", "CO03", "CO04", "CO05", "CO06", "CO07", "CO08", "CO09", "CO10", "CO11", "CO12", "CO13", "CO14", "CO15", "CO16", "CO17", "CO18", "CO19", "CO20", "CO21", "CO22", "CO23", "CO24", "CO25", "CO26", "CO27", "CO28", "CO29", "CO30", "CO31", "CO32", "CO33", "CO34", "CO35", "CO36", "CO37", "CO38", "CO39", "CO40", "CO41", "CO42", "CO43", "CO44", "CO45", "CO46", "CO47", "CO48", "CO49", "CO50", "Non utilizzato"})
        Me.DGWOBDST4.Name = "DGWOBDST4"
        '
        'GBSetupSegnaliMDC
        '
        Me.GBSetupSegnaliMDC.Controls.Add(Me.DGWSSMDC)
        Me.GBSetupSegnaliMDC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSetupSegnaliMDC.Location = New System.Drawing.Point(0, 0)
        Me.GBSetupSegnaliMDC.Name = "GBSetupSegnaliMDC"
        Me.GBSetupSegnaliMDC.Size = New System.Drawing.Size(1091, 521)
        Me.GBSetupSegnaliMDC.TabIndex = 7
        Me.GBSetupSegnaliMDC.TabStop = False
        Me.GBSetupSegnaliMDC.Tag = "GRSP3"
        Me.GBSetupSegnaliMDC.Text = "Setup segnali MDC"
        Me.GBSetupSegnaliMDC.Visible = False
        '
        'DGWSSMDC
        '
        Me.DGWSSMDC.AllowUserToAddRows = False
        Me.DGWSSMDC.AllowUserToDeleteRows = False
        Me.DGWSSMDC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSSMDC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWSSMDC_ST1, Me.DGWSSMDC_ST2})
        Me.DGWSSMDC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSSMDC.Location = New System.Drawing.Point(3, 16)
        Me.DGWSSMDC.Name = "DGWSSMDC"
        Me.DGWSSMDC.Size = New System.Drawing.Size(1085, 502)
        Me.DGWSSMDC.TabIndex = 0
        Me.DGWSSMDC.Tag = "GDSP9"
        '
        'DGWSSMDC_ST1
        '
        Me.DGWSSMDC_ST1.HeaderText = "Nome"
        Me.DGWSSMDC_ST1.Name = "DGWSSMDC_ST1"
        Me.DGWSSMDC_ST1.ReadOnly = True
        Me.DGWSSMDC_ST1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DGWSSMDC_ST2
        '
        Me.DGWSSMDC_ST2.HeaderText = "SPN Puntato"
        Me.DGWSSMDC_ST2.Items.AddRange(New Object() {"CM01", "CM02", "CM03", "CM04", "CM05", "CM06", "CM07", "CM08", "CM09", "CM10", "CM11", "CM12", "CM13", "CM14", "CM15", "CM16", "CM17", "CM18", "CM19", "CM20", "CM21", "CM22", "CM23", "CM24", "CM25", "CM26", "CM27", "CM28", "CM29", "CM30", "CM31", "CM32", "CM33", "CM34", "CM35", "CM36", "CM37", "CM38", "CM39", "CM40", "CM41", "CM42", "CM43", "CM44", "CM45", "CM46", "CM47", "CM48", "CM49", "CM50", "Non Usato"})
        Me.DGWSSMDC_ST2.Name = "DGWSSMDC_ST2"
        '
        'BSetupAIMDC
        '
        Me.BSetupAIMDC.Location = New System.Drawing.Point(13, 217)
        Me.BSetupAIMDC.Name = "BSetupAIMDC"
        Me.BSetupAIMDC.Size = New System.Drawing.Size(125, 23)
        Me.BSetupAIMDC.TabIndex = 5
        Me.BSetupAIMDC.Tag = "BTSP2"
        Me.BSetupAIMDC.Text = "Setup AI MDC"
        Me.BSetupAIMDC.UseVisualStyleBackColor = True
        Me.BSetupAIMDC.Visible = False
        '
        'BSPNConfDI
        '
        Me.BSPNConfDI.Location = New System.Drawing.Point(13, 246)
        Me.BSPNConfDI.Name = "BSPNConfDI"
        Me.BSPNConfDI.Size = New System.Drawing.Size(125, 23)
        Me.BSPNConfDI.TabIndex = 6
        Me.BSPNConfDI.Tag = "BTSP7"
        Me.BSPNConfDI.Text = "Setup DI MDC"
        Me.BSPNConfDI.UseVisualStyleBackColor = True
        Me.BSPNConfDI.Visible = False
        '
        'GBSPNConfAI
        '
        Me.GBSPNConfAI.Controls.Add(Me.DGWSPNConfAI)
        Me.GBSPNConfAI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNConfAI.Location = New System.Drawing.Point(3, 3)
        Me.GBSPNConfAI.Name = "GBSPNConfAI"
        Me.GBSPNConfAI.Size = New System.Drawing.Size(1085, 515)
        Me.GBSPNConfAI.TabIndex = 7
        Me.GBSPNConfAI.TabStop = False
        Me.GBSPNConfAI.Tag = "GRSP6"
        Me.GBSPNConfAI.Text = "Configurazione Ingressi Analogici MDC"
        Me.GBSPNConfAI.Visible = False
        '
        'DGWSPNConfAI
        '
        Me.DGWSPNConfAI.AllowUserToAddRows = False
        Me.DGWSPNConfAI.AllowUserToDeleteRows = False
        Me.DGWSPNConfAI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSPNConfAI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SRC_AI, Me.SRC_MIN, Me.SRC_MAX, Me.OUT_MIN, Me.OUT_MAX, Me.AI_SPN_MDC})
        Me.DGWSPNConfAI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSPNConfAI.Location = New System.Drawing.Point(3, 16)
        Me.DGWSPNConfAI.Name = "DGWSPNConfAI"
        Me.DGWSPNConfAI.Size = New System.Drawing.Size(1079, 496)
        Me.DGWSPNConfAI.TabIndex = 0
        Me.DGWSPNConfAI.Tag = "GDSP5"
        '
        'SRC_AI
        '
        Me.SRC_AI.HeaderText = "Sorgente AI"
        Me.SRC_AI.Name = "SRC_AI"
        Me.SRC_AI.ReadOnly = True
        Me.SRC_AI.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SRC_AI.Width = 150
        '
        'SRC_MIN
        '
        Me.SRC_MIN.HeaderText = "Sorgente Minimo"
        Me.SRC_MIN.Name = "SRC_MIN"
        Me.SRC_MIN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SRC_MAX
        '
        Me.SRC_MAX.HeaderText = "Sorgente Massimo"
        Me.SRC_MAX.Name = "SRC_MAX"
        Me.SRC_MAX.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OUT_MIN
        '
        Me.OUT_MIN.HeaderText = "Uscita Minimo"
        Me.OUT_MIN.Name = "OUT_MIN"
        Me.OUT_MIN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OUT_MAX
        '
        Me.OUT_MAX.HeaderText = "Uscita Massimo"
        Me.OUT_MAX.Name = "OUT_MAX"
        Me.OUT_MAX.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'AI_SPN_MDC
        '
        Me.AI_SPN_MDC.HeaderText = "SPN Puntato"
        Me.AI_SPN_MDC.Items.AddRange(New Object() {"CM01", "CM02", "CM03", "CM04", "CM05", "CM06", "CM07", "CM08", "CM09", "CM10", "CM11", "CM12", "CM13", "CM14", "CM15", "CM16", "CM17", "CM18", "CM19", "CM20", "CM21", "CM22", "CM23", "CM24", "CM25", "CM26", "CM27", "CM28", "CM29", "CM30", "CM31", "CM32", "CM33", "CM34", "CM35", "CM36", "CM37", "CM38", "CM39", "CM40", "CM41", "CM42", "CM43", "CM44", "CM45", "CM46", "CM47", "CM48", "CM49", "CM50", "Non Usato"})
        Me.AI_SPN_MDC.Name = "AI_SPN_MDC"
        Me.AI_SPN_MDC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'GBSPNConfDI
        '
        Me.GBSPNConfDI.Controls.Add(Me.DGWSPNConfDI)
        Me.GBSPNConfDI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNConfDI.Location = New System.Drawing.Point(0, 0)
        Me.GBSPNConfDI.Name = "GBSPNConfDI"
        Me.GBSPNConfDI.Size = New System.Drawing.Size(1091, 521)
        Me.GBSPNConfDI.TabIndex = 8
        Me.GBSPNConfDI.TabStop = False
        Me.GBSPNConfDI.Tag = "GRSP7"
        Me.GBSPNConfDI.Text = "Configurazione Ingressi Digitali MDC"
        Me.GBSPNConfDI.Visible = False
        '
        'DGWSPNConfDI
        '
        Me.DGWSPNConfDI.AllowUserToAddRows = False
        Me.DGWSPNConfDI.AllowUserToDeleteRows = False
        Me.DGWSPNConfDI.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSPNConfDI.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SRC_DI, Me.POL_DI_MDC, Me.DI_SPN_MDC})
        Me.DGWSPNConfDI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSPNConfDI.Location = New System.Drawing.Point(3, 16)
        Me.DGWSPNConfDI.Name = "DGWSPNConfDI"
        Me.DGWSPNConfDI.Size = New System.Drawing.Size(1085, 502)
        Me.DGWSPNConfDI.TabIndex = 0
        Me.DGWSPNConfDI.Tag = "GDSP6"
        '
        'SRC_DI
        '
        Me.SRC_DI.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.SRC_DI.HeaderText = "Sorgente DI"
        Me.SRC_DI.Name = "SRC_DI"
        Me.SRC_DI.ReadOnly = True
        '
        'POL_DI_MDC
        '
        Me.POL_DI_MDC.HeaderText = "Polarità"
        Me.POL_DI_MDC.Name = "POL_DI_MDC"
        Me.POL_DI_MDC.Width = 150
        '
        'DI_SPN_MDC
        '
        Me.DI_SPN_MDC.HeaderText = "SPN Puntato"
        Me.DI_SPN_MDC.Items.AddRange(New Object() {"CM01", "CM02", "CM03", "CM04", "CM05", "CM06", "CM07", "CM08", "CM09", "CM10", "CM11", "CM12", "CM13", "CM14", "CM15", "CM16", "CM17", "CM18", "CM19", "CM20", "CM21", "CM22", "CM23", "CM24", "CM25", "CM26", "CM27", "CM28", "CM29", "CM30", "CM31", "CM32", "CM33", "CM34", "CM35", "CM36", "CM37", "CM38", "CM39", "CM40", "CM41", "CM42", "CM43", "CM44", "CM45", "CM46", "CM47", "CM48", "CM49", "CM50", "Non Usato"})
        Me.DI_SPN_MDC.Name = "DI_SPN_MDC"
        Me.DI_SPN_MDC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'BSPNAggiorna
        '
        Me.BSPNAggiorna.Enabled = False
        Me.BSPNAggiorna.Location = New System.Drawing.Point(16, 12)
        Me.BSPNAggiorna.Name = "BSPNAggiorna"
        Me.BSPNAggiorna.Size = New System.Drawing.Size(75, 23)
        Me.BSPNAggiorna.TabIndex = 20
        Me.BSPNAggiorna.Tag = "BTSP4"
        Me.BSPNAggiorna.Text = "Aggiorna"
        Me.BSPNAggiorna.UseVisualStyleBackColor = True
        '
        'BSPNSalva
        '
        Me.BSPNSalva.Enabled = False
        Me.BSPNSalva.Location = New System.Drawing.Point(97, 13)
        Me.BSPNSalva.Name = "BSPNSalva"
        Me.BSPNSalva.Size = New System.Drawing.Size(75, 22)
        Me.BSPNSalva.TabIndex = 21
        Me.BSPNSalva.Tag = "BTSP10"
        Me.BSPNSalva.Text = "Salva"
        Me.BSPNSalva.UseVisualStyleBackColor = True
        '
        'GBPB
        '
        Me.GBPB.Controls.Add(Me.BStopPG)
        Me.GBPB.Controls.Add(Me.PBSPN)
        Me.GBPB.Location = New System.Drawing.Point(193, 235)
        Me.GBPB.Name = "GBPB"
        Me.GBPB.Size = New System.Drawing.Size(698, 130)
        Me.GBPB.TabIndex = 22
        Me.GBPB.TabStop = False
        Me.GBPB.Tag = "DONTLOAD"
        Me.GBPB.Visible = False
        '
        'BStopPG
        '
        Me.BStopPG.Location = New System.Drawing.Point(617, 90)
        Me.BStopPG.Name = "BStopPG"
        Me.BStopPG.Size = New System.Drawing.Size(75, 23)
        Me.BStopPG.TabIndex = 12
        Me.BStopPG.Tag = "BTSP14"
        Me.BStopPG.Text = "Stop"
        Me.BStopPG.UseVisualStyleBackColor = True
        '
        'PBSPN
        '
        Me.PBSPN.Location = New System.Drawing.Point(25, 40)
        Me.PBSPN.Maximum = 50
        Me.PBSPN.Name = "PBSPN"
        Me.PBSPN.Size = New System.Drawing.Size(667, 31)
        Me.PBSPN.TabIndex = 1
        Me.PBSPN.Tag = "DONTLOAD"
        '
        'BSPNSetupMELVARIA
        '
        Me.BSPNSetupMELVARIA.Location = New System.Drawing.Point(13, 275)
        Me.BSPNSetupMELVARIA.Name = "BSPNSetupMELVARIA"
        Me.BSPNSetupMELVARIA.Size = New System.Drawing.Size(125, 23)
        Me.BSPNSetupMELVARIA.TabIndex = 24
        Me.BSPNSetupMELVARIA.Tag = "BTSP12"
        Me.BSPNSetupMELVARIA.Text = "Setup segnali KeyOne"
        Me.BSPNSetupMELVARIA.UseVisualStyleBackColor = True
        Me.BSPNSetupMELVARIA.Visible = False
        '
        'GBSPNSetupMELVARIA
        '
        Me.GBSPNSetupMELVARIA.Controls.Add(Me.DGWSPNSetupMELVARIA)
        Me.GBSPNSetupMELVARIA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNSetupMELVARIA.Location = New System.Drawing.Point(0, 0)
        Me.GBSPNSetupMELVARIA.Name = "GBSPNSetupMELVARIA"
        Me.GBSPNSetupMELVARIA.Size = New System.Drawing.Size(1091, 521)
        Me.GBSPNSetupMELVARIA.TabIndex = 2
        Me.GBSPNSetupMELVARIA.TabStop = False
        Me.GBSPNSetupMELVARIA.Tag = "GRSP9"
        Me.GBSPNSetupMELVARIA.Text = "Setup segnali KeyOne"
        Me.GBSPNSetupMELVARIA.Visible = False
        '
        'DGWSPNSetupMELVARIA
        '
        Me.DGWSPNSetupMELVARIA.AllowUserToAddRows = False
        Me.DGWSPNSetupMELVARIA.AllowUserToDeleteRows = False
        Me.DGWSPNSetupMELVARIA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSPNSetupMELVARIA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWSetupMELVARIANome, Me.DGWSetupMDTSPNPuntato})
        Me.DGWSPNSetupMELVARIA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSPNSetupMELVARIA.Location = New System.Drawing.Point(3, 16)
        Me.DGWSPNSetupMELVARIA.Name = "DGWSPNSetupMELVARIA"
        Me.DGWSPNSetupMELVARIA.Size = New System.Drawing.Size(1085, 502)
        Me.DGWSPNSetupMELVARIA.TabIndex = 0
        Me.DGWSPNSetupMELVARIA.Tag = "GDSP7"
        '
        'DGWSetupMELVARIANome
        '
        Me.DGWSetupMELVARIANome.HeaderText = "Nome"
        Me.DGWSetupMELVARIANome.Name = "DGWSetupMELVARIANome"
        Me.DGWSetupMELVARIANome.ReadOnly = True
        Me.DGWSetupMELVARIANome.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DGWSetupMDTSPNPuntato
        '
        Me.DGWSetupMDTSPNPuntato.HeaderText = "SPN Puntato"
        Me.DGWSetupMDTSPNPuntato.Items.AddRange(New Object() {"MM01", "MM02", "MM03", "MM04", "MM05", "MM06", "MM07", "MM08", "MM09", "MM10", "MM11", "MM12", "MM13", "MM14", "MM15", "MM16", "MM17", "MM18", "MM19", "MM20", "MM21", "MM22", "MM23", "MM24", "MM25", "MM26", "MM27", "MM28", "MM29", "MM30", "MM31", "MM32", "MM33", "MM34", "MM35", "MM36", "MM37", "MM38", "MM39", "MM40", "MM41", "MM42", "MM43", "MM44", "MM45", "MM46", "MM47", "MM48", "MM49", "MM50", "MM51", "MM52", "MM53", "MM54", "MM55", "MM56", "MM57", "MM58", "MM59", "MM60", "Non Usato"})
        Me.DGWSetupMDTSPNPuntato.Name = "DGWSetupMDTSPNPuntato"
        '
        'BSPNUrti
        '
        Me.BSPNUrti.Location = New System.Drawing.Point(13, 159)
        Me.BSPNUrti.Name = "BSPNUrti"
        Me.BSPNUrti.Size = New System.Drawing.Size(125, 23)
        Me.BSPNUrti.TabIndex = 25
        Me.BSPNUrti.Tag = "BTSP13"
        Me.BSPNUrti.Text = "SPN Urti"
        Me.BSPNUrti.UseVisualStyleBackColor = True
        Me.BSPNUrti.Visible = False
        '
        'GBSPNSpeciali
        '
        Me.GBSPNSpeciali.Controls.Add(Me.DGWSPNSpeciali)
        Me.GBSPNSpeciali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNSpeciali.Location = New System.Drawing.Point(3, 3)
        Me.GBSPNSpeciali.Name = "GBSPNSpeciali"
        Me.GBSPNSpeciali.Size = New System.Drawing.Size(1085, 515)
        Me.GBSPNSpeciali.TabIndex = 26
        Me.GBSPNSpeciali.TabStop = False
        Me.GBSPNSpeciali.Tag = "GRSP10"
        Me.GBSPNSpeciali.Text = "SPN - Urti"
        Me.GBSPNSpeciali.Visible = False
        '
        'DGWSPNSpeciali
        '
        Me.DGWSPNSpeciali.AllowUserToAddRows = False
        Me.DGWSPNSpeciali.AllowUserToDeleteRows = False
        Me.DGWSPNSpeciali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSPNSpeciali.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWSPNSNumero, Me.DGWSPNSP1, Me.DGWSPNS2, Me.DGWSPNS3, Me.DGWSPNS4, Me.DGWSPNSAL, Me.DGWSPNSWARNING, Me.DGWSPNSALLARME, Me.DGWSPNSWARNINGMEM, Me.DGWSPNSALLARMEMEM, Me.DGWSPNSPol, Me.DGWSPNSTW, Me.DGWSPNSTA, Me.DGWSPNSLW, Me.DGWSPNSLA, Me.DGWSPNSSel, Me.DGWSPNSTVM, Me.Column81, Me.Column82, Me.Column83, Me.Column84, Me.Column85, Me.Column86, Me.Column87, Me.Column88, Me.Column89, Me.Column90, Me.Column105, Me.Column106, Me.Column91, Me.Column92, Me.Column93, Me.Column94, Me.Column95, Me.Column96, Me.Column97, Me.Column98, Me.Column99, Me.Column100, Me.Column107, Me.Column108})
        Me.DGWSPNSpeciali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSPNSpeciali.Location = New System.Drawing.Point(3, 16)
        Me.DGWSPNSpeciali.Name = "DGWSPNSpeciali"
        Me.DGWSPNSpeciali.Size = New System.Drawing.Size(1079, 496)
        Me.DGWSPNSpeciali.TabIndex = 1
        Me.DGWSPNSpeciali.Tag = "GDSP8"
        '
        'BSPNRS232
        '
        Me.BSPNRS232.Location = New System.Drawing.Point(13, 130)
        Me.BSPNRS232.Name = "BSPNRS232"
        Me.BSPNRS232.Size = New System.Drawing.Size(125, 23)
        Me.BSPNRS232.TabIndex = 27
        Me.BSPNRS232.Tag = "BTSP9"
        Me.BSPNRS232.Text = "SPN RS232"
        Me.BSPNRS232.UseVisualStyleBackColor = True
        Me.BSPNRS232.Visible = False
        '
        'GBRS232
        '
        Me.GBRS232.Controls.Add(Me.Label9)
        Me.GBRS232.Controls.Add(Me.DGWRS232)
        Me.GBRS232.Controls.Add(Me.CBConfRS232)
        Me.GBRS232.Controls.Add(Me.CBAbilitazioneRS232)
        Me.GBRS232.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBRS232.Location = New System.Drawing.Point(3, 3)
        Me.GBRS232.Name = "GBRS232"
        Me.GBRS232.Size = New System.Drawing.Size(1085, 515)
        Me.GBRS232.TabIndex = 5
        Me.GBRS232.TabStop = False
        Me.GBRS232.Tag = "GRSP1"
        Me.GBRS232.Text = "SPN - RS232"
        Me.GBRS232.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(249, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Tag = "LBSP2"
        Me.Label9.Text = "Tipologia RS232"
        '
        'DGWRS232
        '
        Me.DGWRS232.AllowUserToAddRows = False
        Me.DGWRS232.AllowUserToDeleteRows = False
        Me.DGWRS232.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGWRS232.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWRS232.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWRS232Nome, Me.DGWRS232P0, Me.DGWRS232P1, Me.DGWRS232P2, Me.DGWRS232P3, Me.DGWRS232AWE, Me.DGWRS232WARNING, Me.DGWRS232ALLARME, Me.DGWRS232WARNINGMEM, Me.DGWRS232ALLARMEMEM, Me.DGWRS232POL, Me.DGWRS232TW, Me.DGWRS232TA, Me.DGWRS232LW, Me.DGWRS232LA, Me.DGWRS232SL, Me.DGWRS232TVM, Me.Column61, Me.Column62, Me.Column63, Me.Column64, Me.Column65, Me.Column66, Me.Column67, Me.Column68, Me.Column69, Me.Column70, Me.Column117, Me.Column118, Me.Column71, Me.Column72, Me.Column73, Me.Column74, Me.Column75, Me.Column76, Me.Column77, Me.Column78, Me.Column79, Me.Column80, Me.Column119, Me.Column120})
        Me.DGWRS232.Location = New System.Drawing.Point(18, 54)
        Me.DGWRS232.Name = "DGWRS232"
        Me.DGWRS232.Size = New System.Drawing.Size(1061, 455)
        Me.DGWRS232.TabIndex = 0
        Me.DGWRS232.Tag = "GDSP0"
        '
        'CBConfRS232
        '
        Me.CBConfRS232.FormattingEnabled = True
        Me.CBConfRS232.Items.AddRange(New Object() {"AEZ MC3", "COELMO LEXYS", "LMI 002 (MD83)", "iButton", "Barcode Reader"})
        Me.CBConfRS232.Location = New System.Drawing.Point(122, 24)
        Me.CBConfRS232.Name = "CBConfRS232"
        Me.CBConfRS232.Size = New System.Drawing.Size(121, 21)
        Me.CBConfRS232.TabIndex = 3
        Me.CBConfRS232.Tag = "COSP2"
        '
        'CBAbilitazioneRS232
        '
        Me.CBAbilitazioneRS232.AutoSize = True
        Me.CBAbilitazioneRS232.Location = New System.Drawing.Point(18, 30)
        Me.CBAbilitazioneRS232.Name = "CBAbilitazioneRS232"
        Me.CBAbilitazioneRS232.Size = New System.Drawing.Size(99, 17)
        Me.CBAbilitazioneRS232.TabIndex = 5
        Me.CBAbilitazioneRS232.Tag = "CHSP2"
        Me.CBAbilitazioneRS232.Text = "RS232 Abilitato"
        Me.CBAbilitazioneRS232.UseVisualStyleBackColor = True
        '
        'BSPNCAN1
        '
        Me.BSPNCAN1.Location = New System.Drawing.Point(13, 43)
        Me.BSPNCAN1.Name = "BSPNCAN1"
        Me.BSPNCAN1.Size = New System.Drawing.Size(125, 23)
        Me.BSPNCAN1.TabIndex = 28
        Me.BSPNCAN1.Tag = "BTSP5"
        Me.BSPNCAN1.Text = "SPN CAN 1"
        Me.BSPNCAN1.UseVisualStyleBackColor = True
        Me.BSPNCAN1.Visible = False
        '
        'BResetCampi
        '
        Me.BResetCampi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BResetCampi.Location = New System.Drawing.Point(1031, 12)
        Me.BResetCampi.Name = "BResetCampi"
        Me.BResetCampi.Size = New System.Drawing.Size(84, 23)
        Me.BResetCampi.TabIndex = 7
        Me.BResetCampi.Tag = "BTSP1"
        Me.BResetCampi.Text = "Reset tabella"
        Me.BResetCampi.UseVisualStyleBackColor = True
        '
        'BSPNSetupMDC
        '
        Me.BSPNSetupMDC.Location = New System.Drawing.Point(13, 304)
        Me.BSPNSetupMDC.Name = "BSPNSetupMDC"
        Me.BSPNSetupMDC.Size = New System.Drawing.Size(125, 23)
        Me.BSPNSetupMDC.TabIndex = 30
        Me.BSPNSetupMDC.Tag = "BTSP11"
        Me.BSPNSetupMDC.Text = "Setup segnali MDC"
        Me.BSPNSetupMDC.UseVisualStyleBackColor = True
        Me.BSPNSetupMDC.Visible = False
        '
        'BSetupAIMDT
        '
        Me.BSetupAIMDT.Location = New System.Drawing.Point(13, 188)
        Me.BSetupAIMDT.Name = "BSetupAIMDT"
        Me.BSetupAIMDT.Size = New System.Drawing.Size(125, 23)
        Me.BSetupAIMDT.TabIndex = 31
        Me.BSetupAIMDT.Tag = "BTSP3"
        Me.BSetupAIMDT.Text = "Setup AI KeyOne"
        Me.BSetupAIMDT.UseVisualStyleBackColor = True
        Me.BSetupAIMDT.Visible = False
        '
        'GBSetupAIMDT
        '
        Me.GBSetupAIMDT.Controls.Add(Me.DGWSetupAIMDT)
        Me.GBSetupAIMDT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSetupAIMDT.Location = New System.Drawing.Point(3, 3)
        Me.GBSetupAIMDT.Name = "GBSetupAIMDT"
        Me.GBSetupAIMDT.Size = New System.Drawing.Size(1085, 515)
        Me.GBSetupAIMDT.TabIndex = 8
        Me.GBSetupAIMDT.TabStop = False
        Me.GBSetupAIMDT.Tag = "GRSP2"
        Me.GBSetupAIMDT.Text = "Configurazione Ingressi Analogici KeyOne"
        Me.GBSetupAIMDT.Visible = False
        '
        'DGWSetupAIMDT
        '
        Me.DGWSetupAIMDT.AllowUserToAddRows = False
        Me.DGWSetupAIMDT.AllowUserToDeleteRows = False
        Me.DGWSetupAIMDT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSetupAIMDT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.STSetupAIMDT01, Me.STSetupAIMDT02, Me.STSetupAIMDT03, Me.STSetupAIMDT04, Me.STSetupAIMDT05, Me.STSetupAIMDT06})
        Me.DGWSetupAIMDT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSetupAIMDT.Location = New System.Drawing.Point(3, 16)
        Me.DGWSetupAIMDT.Name = "DGWSetupAIMDT"
        Me.DGWSetupAIMDT.Size = New System.Drawing.Size(1079, 496)
        Me.DGWSetupAIMDT.TabIndex = 0
        Me.DGWSetupAIMDT.Tag = "GDSP4"
        '
        'STSetupAIMDT01
        '
        Me.STSetupAIMDT01.HeaderText = "Sorgente AI"
        Me.STSetupAIMDT01.Name = "STSetupAIMDT01"
        Me.STSetupAIMDT01.ReadOnly = True
        Me.STSetupAIMDT01.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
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
        'STSetupAIMDT06
        '
        Me.STSetupAIMDT06.HeaderText = "SPN Puntato"
        Me.STSetupAIMDT06.Items.AddRange(New Object() {"MM01", "MM02", "MM03", "MM04", "MM05", "MM06", "MM07", "MM08", "MM09", "MM10", "MM11", "MM12", "MM13", "MM14", "MM15", "MM16", "MM17", "MM18", "MM19", "MM20", "MM21", "MM22", "MM23", "MM24", "MM25", "MM26", "MM27", "MM28", "MM29", "MM30", "MM31", "MM32", "MM33", "MM34", "MM35", "MM36", "MM37", "MM38", "MM39", "MM40", "MM41", "MM42", "MM43", "MM44", "MM45", "MM46", "MM47", "MM48", "MM49", "MM50", "MM51", "MM52", "MM53", "MM54", "MM55", "MM56", "MM57", "MM58", "MM59", "MM60", "Non Usato"})
        Me.STSetupAIMDT06.Name = "STSetupAIMDT06"
        Me.STSetupAIMDT06.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'BOBDView
        '
        Me.BOBDView.Location = New System.Drawing.Point(13, 333)
        Me.BOBDView.Name = "BOBDView"
        Me.BOBDView.Size = New System.Drawing.Size(125, 23)
        Me.BOBDView.TabIndex = 149
        Me.BOBDView.Tag = "TAG113"
        Me.BOBDView.Text = "Setup OBD"
        Me.BOBDView.UseVisualStyleBackColor = True
        Me.BOBDView.Visible = False
        '
        'TabControlSPN
        '
        Me.TabControlSPN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlSPN.Controls.Add(Me.TabPageSPNCAN1)
        Me.TabControlSPN.Controls.Add(Me.TabPageSPNCAN2)
        Me.TabControlSPN.Controls.Add(Me.TabPageSPNMDT)
        Me.TabControlSPN.Controls.Add(Me.TabPageSPNRS232)
        Me.TabControlSPN.Controls.Add(Me.TabPageSPNUrti)
        Me.TabControlSPN.Controls.Add(Me.TabPageSPNADL)
        Me.TabControlSPN.Controls.Add(Me.TabPageSetupAIMDT)
        Me.TabControlSPN.Controls.Add(Me.TabPageSetupAIMDC)
        Me.TabControlSPN.Controls.Add(Me.TabPageSetupDIMDC)
        Me.TabControlSPN.Controls.Add(Me.TabPageSetupsegnaliMELVARIA)
        Me.TabControlSPN.Controls.Add(Me.TabPageSetupsegnaliMDC)
        Me.TabControlSPN.Controls.Add(Me.TabPageSetupOBD)
        Me.TabControlSPN.Controls.Add(Me.TabPageCanReceive)
        Me.TabControlSPN.Location = New System.Drawing.Point(16, 41)
        Me.TabControlSPN.Name = "TabControlSPN"
        Me.TabControlSPN.SelectedIndex = 0
        Me.TabControlSPN.Size = New System.Drawing.Size(1099, 547)
        Me.TabControlSPN.TabIndex = 151
        Me.TabControlSPN.Tag = "DONTLOAD"
        '
        'TabPageSPNCAN1
        '
        Me.TabPageSPNCAN1.Controls.Add(Me.GBSPNCAN1)
        Me.TabPageSPNCAN1.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSPNCAN1.Name = "TabPageSPNCAN1"
        Me.TabPageSPNCAN1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSPNCAN1.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSPNCAN1.TabIndex = 0
        Me.TabPageSPNCAN1.Tag = "BTSP5"
        Me.TabPageSPNCAN1.Text = "SPN CAN 1"
        Me.TabPageSPNCAN1.UseVisualStyleBackColor = True
        '
        'TabPageSPNCAN2
        '
        Me.TabPageSPNCAN2.Controls.Add(Me.GBSPNCAN2)
        Me.TabPageSPNCAN2.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSPNCAN2.Name = "TabPageSPNCAN2"
        Me.TabPageSPNCAN2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSPNCAN2.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSPNCAN2.TabIndex = 1
        Me.TabPageSPNCAN2.Tag = "BTSP6"
        Me.TabPageSPNCAN2.Text = "SPN CAN 2"
        Me.TabPageSPNCAN2.UseVisualStyleBackColor = True
        '
        'TabPageSPNMDT
        '
        Me.TabPageSPNMDT.Controls.Add(Me.GBSPNMDC)
        Me.TabPageSPNMDT.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSPNMDT.Name = "TabPageSPNMDT"
        Me.TabPageSPNMDT.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSPNMDT.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSPNMDT.TabIndex = 2
        Me.TabPageSPNMDT.Tag = "BTSP8"
        Me.TabPageSPNMDT.Text = "SPN KeyOne"
        Me.TabPageSPNMDT.UseVisualStyleBackColor = True
        '
        'TabPageSPNRS232
        '
        Me.TabPageSPNRS232.Controls.Add(Me.GBRS232)
        Me.TabPageSPNRS232.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSPNRS232.Name = "TabPageSPNRS232"
        Me.TabPageSPNRS232.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSPNRS232.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSPNRS232.TabIndex = 3
        Me.TabPageSPNRS232.Tag = "BTSP9"
        Me.TabPageSPNRS232.Text = "SPN RS232"
        Me.TabPageSPNRS232.UseVisualStyleBackColor = True
        '
        'TabPageSPNUrti
        '
        Me.TabPageSPNUrti.Controls.Add(Me.GBSPNSpeciali)
        Me.TabPageSPNUrti.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSPNUrti.Name = "TabPageSPNUrti"
        Me.TabPageSPNUrti.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSPNUrti.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSPNUrti.TabIndex = 4
        Me.TabPageSPNUrti.Tag = "BTSP13"
        Me.TabPageSPNUrti.Text = "SPN Urti"
        Me.TabPageSPNUrti.UseVisualStyleBackColor = True
        '
        'TabPageSPNADL
        '
        Me.TabPageSPNADL.Controls.Add(Me.GBSPNADL)
        Me.TabPageSPNADL.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSPNADL.Name = "TabPageSPNADL"
        Me.TabPageSPNADL.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSPNADL.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSPNADL.TabIndex = 11
        Me.TabPageSPNADL.Tag = "TAG121"
        Me.TabPageSPNADL.Text = "SPN ADL"
        Me.TabPageSPNADL.UseVisualStyleBackColor = True
        '
        'GBSPNADL
        '
        Me.GBSPNADL.Controls.Add(Me.DGWSPNADL)
        Me.GBSPNADL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBSPNADL.Location = New System.Drawing.Point(3, 3)
        Me.GBSPNADL.Name = "GBSPNADL"
        Me.GBSPNADL.Size = New System.Drawing.Size(1085, 515)
        Me.GBSPNADL.TabIndex = 8
        Me.GBSPNADL.TabStop = False
        Me.GBSPNADL.Tag = "TAG122"
        Me.GBSPNADL.Text = "SPN - ADL"
        Me.GBSPNADL.Visible = False
        '
        'DGWSPNADL
        '
        Me.DGWSPNADL.AllowUserToAddRows = False
        Me.DGWSPNADL.AllowUserToDeleteRows = False
        Me.DGWSPNADL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWSPNADL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewCheckBoxColumn6, Me.DataGridViewCheckBoxColumn7, Me.DataGridViewCheckBoxColumn8, Me.DataGridViewCheckBoxColumn9, Me.SPN_ADL_POL, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.SPN_ADL_SEL, Me.DataGridViewTextBoxColumn6, Me.DataGridViewCheckBoxColumn10, Me.DataGridViewCheckBoxColumn11, Me.DataGridViewCheckBoxColumn12, Me.DataGridViewCheckBoxColumn13, Me.DataGridViewCheckBoxColumn14, Me.DataGridViewCheckBoxColumn15, Me.DataGridViewCheckBoxColumn16, Me.DataGridViewCheckBoxColumn17, Me.DataGridViewCheckBoxColumn18, Me.DataGridViewCheckBoxColumn19, Me.Column121, Me.Column122, Me.DataGridViewCheckBoxColumn20, Me.DataGridViewCheckBoxColumn21, Me.DataGridViewCheckBoxColumn22, Me.DataGridViewCheckBoxColumn23, Me.DataGridViewCheckBoxColumn24, Me.DataGridViewCheckBoxColumn25, Me.DataGridViewCheckBoxColumn26, Me.DataGridViewCheckBoxColumn27, Me.DataGridViewCheckBoxColumn28, Me.DataGridViewCheckBoxColumn29, Me.Column123, Me.Column124})
        Me.DGWSPNADL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGWSPNADL.Location = New System.Drawing.Point(3, 16)
        Me.DGWSPNADL.Name = "DGWSPNADL"
        Me.DGWSPNADL.Size = New System.Drawing.Size(1079, 496)
        Me.DGWSPNADL.TabIndex = 0
        Me.DGWSPNADL.Tag = "GDSP0"
        '
        'TabPageSetupAIMDT
        '
        Me.TabPageSetupAIMDT.Controls.Add(Me.GBSetupAIMDT)
        Me.TabPageSetupAIMDT.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSetupAIMDT.Name = "TabPageSetupAIMDT"
        Me.TabPageSetupAIMDT.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSetupAIMDT.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSetupAIMDT.TabIndex = 5
        Me.TabPageSetupAIMDT.Tag = "BTSP3"
        Me.TabPageSetupAIMDT.Text = "Setup AI KeyOne"
        Me.TabPageSetupAIMDT.UseVisualStyleBackColor = True
        '
        'TabPageSetupAIMDC
        '
        Me.TabPageSetupAIMDC.Controls.Add(Me.GBSPNConfAI)
        Me.TabPageSetupAIMDC.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSetupAIMDC.Name = "TabPageSetupAIMDC"
        Me.TabPageSetupAIMDC.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSetupAIMDC.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSetupAIMDC.TabIndex = 6
        Me.TabPageSetupAIMDC.Tag = "BTSP2"
        Me.TabPageSetupAIMDC.Text = "Setup AI MDC"
        Me.TabPageSetupAIMDC.UseVisualStyleBackColor = True
        '
        'TabPageSetupDIMDC
        '
        Me.TabPageSetupDIMDC.Controls.Add(Me.GBSPNConfDI)
        Me.TabPageSetupDIMDC.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSetupDIMDC.Name = "TabPageSetupDIMDC"
        Me.TabPageSetupDIMDC.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSetupDIMDC.TabIndex = 7
        Me.TabPageSetupDIMDC.Tag = "BTSP7"
        Me.TabPageSetupDIMDC.Text = "Setup DI MDC"
        Me.TabPageSetupDIMDC.UseVisualStyleBackColor = True
        '
        'TabPageSetupsegnaliMELVARIA
        '
        Me.TabPageSetupsegnaliMELVARIA.Controls.Add(Me.GBSPNSetupMELVARIA)
        Me.TabPageSetupsegnaliMELVARIA.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSetupsegnaliMELVARIA.Name = "TabPageSetupsegnaliMELVARIA"
        Me.TabPageSetupsegnaliMELVARIA.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSetupsegnaliMELVARIA.TabIndex = 8
        Me.TabPageSetupsegnaliMELVARIA.Tag = "BTSP12"
        Me.TabPageSetupsegnaliMELVARIA.Text = "Setup segnali KeyOne"
        Me.TabPageSetupsegnaliMELVARIA.UseVisualStyleBackColor = True
        '
        'TabPageSetupsegnaliMDC
        '
        Me.TabPageSetupsegnaliMDC.Controls.Add(Me.GBSetupSegnaliMDC)
        Me.TabPageSetupsegnaliMDC.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSetupsegnaliMDC.Name = "TabPageSetupsegnaliMDC"
        Me.TabPageSetupsegnaliMDC.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSetupsegnaliMDC.TabIndex = 9
        Me.TabPageSetupsegnaliMDC.Tag = "BTSP11"
        Me.TabPageSetupsegnaliMDC.Text = "Setup segnali MDC"
        Me.TabPageSetupsegnaliMDC.UseVisualStyleBackColor = True
        '
        'TabPageSetupOBD
        '
        Me.TabPageSetupOBD.Controls.Add(Me.GBOBDViewer)
        Me.TabPageSetupOBD.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSetupOBD.Name = "TabPageSetupOBD"
        Me.TabPageSetupOBD.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageSetupOBD.TabIndex = 10
        Me.TabPageSetupOBD.Tag = "TAG113"
        Me.TabPageSetupOBD.Text = "Setup OBD"
        Me.TabPageSetupOBD.UseVisualStyleBackColor = True
        '
        'TabPageCanReceive
        '
        Me.TabPageCanReceive.Controls.Add(Me.GroupBoxCanGen)
        Me.TabPageCanReceive.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCanReceive.Name = "TabPageCanReceive"
        Me.TabPageCanReceive.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCanReceive.Size = New System.Drawing.Size(1091, 521)
        Me.TabPageCanReceive.TabIndex = 12
        Me.TabPageCanReceive.Tag = "TAG264"
        Me.TabPageCanReceive.Text = "CAN Msg Receive"
        Me.TabPageCanReceive.UseVisualStyleBackColor = True
        '
        'GroupBoxCanGen
        '
        Me.GroupBoxCanGen.Controls.Add(Me.DataGridViewCanGen)
        Me.GroupBoxCanGen.Controls.Add(Me.Panel1)
        Me.GroupBoxCanGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxCanGen.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxCanGen.Name = "GroupBoxCanGen"
        Me.GroupBoxCanGen.Size = New System.Drawing.Size(1085, 515)
        Me.GroupBoxCanGen.TabIndex = 31
        Me.GroupBoxCanGen.TabStop = False
        Me.GroupBoxCanGen.Tag = "TAG262"
        Me.GroupBoxCanGen.Text = "CAN Message Receiver"
        Me.GroupBoxCanGen.Visible = False
        '
        'DataGridViewCanGen
        '
        Me.DataGridViewCanGen.AllowUserToAddRows = False
        Me.DataGridViewCanGen.AllowUserToDeleteRows = False
        Me.DataGridViewCanGen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewCanGen.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridViewCanGen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCanGen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn10, Me.CanGenChannel, Me.CanGenSPNPuntato})
        Me.DataGridViewCanGen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewCanGen.Location = New System.Drawing.Point(3, 16)
        Me.DataGridViewCanGen.Name = "DataGridViewCanGen"
        Me.DataGridViewCanGen.RowHeadersVisible = False
        Me.DataGridViewCanGen.Size = New System.Drawing.Size(1079, 469)
        Me.DataGridViewCanGen.TabIndex = 2
        Me.DataGridViewCanGen.Tag = "TAG263"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Msg ID"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 66
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Start bit"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 68
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Length"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 65
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Offset"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Multiplier"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 73
        '
        'CanGenChannel
        '
        Me.CanGenChannel.HeaderText = "Channel"
        Me.CanGenChannel.Name = "CanGenChannel"
        Me.CanGenChannel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CanGenChannel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CanGenChannel.Width = 71
        '
        'CanGenSPNPuntato
        '
        Me.CanGenSPNPuntato.HeaderText = "Destination"
        Me.CanGenSPNPuntato.Name = "CanGenSPNPuntato"
        Me.CanGenSPNPuntato.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CanGenSPNPuntato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CanGenSPNPuntato.Width = 85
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
        Me.Panel1.Location = New System.Drawing.Point(3, 485)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1079, 27)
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
        Me.ButtonReadCanGen.Location = New System.Drawing.Point(908, 3)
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
        Me.ButtonWriteCanGen.Location = New System.Drawing.Point(989, 3)
        Me.ButtonWriteCanGen.Name = "ButtonWriteCanGen"
        Me.ButtonWriteCanGen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonWriteCanGen.TabIndex = 0
        Me.ButtonWriteCanGen.Tag = "BTSM9"
        Me.ButtonWriteCanGen.Text = "Scrivi"
        Me.ButtonWriteCanGen.UseVisualStyleBackColor = True
        '
        'DGWSPNSNumero
        '
        Me.DGWSPNSNumero.Frozen = True
        Me.DGWSPNSNumero.HeaderText = "Numero"
        Me.DGWSPNSNumero.Name = "DGWSPNSNumero"
        Me.DGWSPNSNumero.ReadOnly = True
        Me.DGWSPNSNumero.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWSPNSNumero.Width = 50
        '
        'DGWSPNSP1
        '
        Me.DGWSPNSP1.Frozen = True
        Me.DGWSPNSP1.HeaderText = "P 0"
        Me.DGWSPNSP1.Name = "DGWSPNSP1"
        Me.DGWSPNSP1.Width = 30
        '
        'DGWSPNS2
        '
        Me.DGWSPNS2.Frozen = True
        Me.DGWSPNS2.HeaderText = "P 1"
        Me.DGWSPNS2.Name = "DGWSPNS2"
        Me.DGWSPNS2.Width = 30
        '
        'DGWSPNS3
        '
        Me.DGWSPNS3.Frozen = True
        Me.DGWSPNS3.HeaderText = "P 2"
        Me.DGWSPNS3.Name = "DGWSPNS3"
        Me.DGWSPNS3.Width = 30
        '
        'DGWSPNS4
        '
        Me.DGWSPNS4.Frozen = True
        Me.DGWSPNS4.HeaderText = "P 3"
        Me.DGWSPNS4.Name = "DGWSPNS4"
        Me.DGWSPNS4.Width = 30
        '
        'DGWSPNSAL
        '
        Me.DGWSPNSAL.Frozen = True
        Me.DGWSPNSAL.HeaderText = "AWE"
        Me.DGWSPNSAL.Name = "DGWSPNSAL"
        Me.DGWSPNSAL.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGWSPNSAL.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DGWSPNSAL.Width = 40
        '
        'DGWSPNSWARNING
        '
        Me.DGWSPNSWARNING.HeaderText = "W"
        Me.DGWSPNSWARNING.Name = "DGWSPNSWARNING"
        Me.DGWSPNSWARNING.Visible = False
        Me.DGWSPNSWARNING.Width = 35
        '
        'DGWSPNSALLARME
        '
        Me.DGWSPNSALLARME.HeaderText = "A"
        Me.DGWSPNSALLARME.Name = "DGWSPNSALLARME"
        Me.DGWSPNSALLARME.Visible = False
        Me.DGWSPNSALLARME.Width = 35
        '
        'DGWSPNSWARNINGMEM
        '
        Me.DGWSPNSWARNINGMEM.HeaderText = "WM"
        Me.DGWSPNSWARNINGMEM.Name = "DGWSPNSWARNINGMEM"
        Me.DGWSPNSWARNINGMEM.Visible = False
        Me.DGWSPNSWARNINGMEM.Width = 35
        '
        'DGWSPNSALLARMEMEM
        '
        Me.DGWSPNSALLARMEMEM.HeaderText = "AM"
        Me.DGWSPNSALLARMEMEM.Name = "DGWSPNSALLARMEMEM"
        Me.DGWSPNSALLARMEMEM.Visible = False
        Me.DGWSPNSALLARMEMEM.Width = 35
        '
        'DGWSPNSPol
        '
        Me.DGWSPNSPol.Frozen = True
        Me.DGWSPNSPol.HeaderText = "Polarità"
        Me.DGWSPNSPol.Name = "DGWSPNSPol"
        Me.DGWSPNSPol.Width = 80
        '
        'DGWSPNSTW
        '
        Me.DGWSPNSTW.Frozen = True
        Me.DGWSPNSTW.HeaderText = "Tempo Warning (ms)"
        Me.DGWSPNSTW.Name = "DGWSPNSTW"
        Me.DGWSPNSTW.Width = 60
        '
        'DGWSPNSTA
        '
        Me.DGWSPNSTA.Frozen = True
        Me.DGWSPNSTA.HeaderText = "Tempo Allarme (ms)"
        Me.DGWSPNSTA.Name = "DGWSPNSTA"
        Me.DGWSPNSTA.Width = 60
        '
        'DGWSPNSLW
        '
        Me.DGWSPNSLW.Frozen = True
        Me.DGWSPNSLW.HeaderText = "Livello Warning"
        Me.DGWSPNSLW.Name = "DGWSPNSLW"
        Me.DGWSPNSLW.Width = 50
        '
        'DGWSPNSLA
        '
        Me.DGWSPNSLA.Frozen = True
        Me.DGWSPNSLA.HeaderText = "Livello Allarme"
        Me.DGWSPNSLA.Name = "DGWSPNSLA"
        Me.DGWSPNSLA.Width = 50
        '
        'DGWSPNSSel
        '
        Me.DGWSPNSSel.Frozen = True
        Me.DGWSPNSSel.HeaderText = "Selezione"
        Me.DGWSPNSSel.Name = "DGWSPNSSel"
        Me.DGWSPNSSel.Width = 80
        '
        'DGWSPNSTVM
        '
        Me.DGWSPNSTVM.HeaderText = "Tempo valore medio (ms)"
        Me.DGWSPNSTVM.Name = "DGWSPNSTVM"
        Me.DGWSPNSTVM.Width = 90
        '
        'Column81
        '
        Me.Column81.HeaderText = "OUTW1"
        Me.Column81.Name = "Column81"
        '
        'Column82
        '
        Me.Column82.HeaderText = "OUTW2"
        Me.Column82.Name = "Column82"
        '
        'Column83
        '
        Me.Column83.HeaderText = "OUTW3"
        Me.Column83.Name = "Column83"
        '
        'Column84
        '
        Me.Column84.HeaderText = "OUTW4"
        Me.Column84.Name = "Column84"
        '
        'Column85
        '
        Me.Column85.HeaderText = "OUTW5"
        Me.Column85.Name = "Column85"
        '
        'Column86
        '
        Me.Column86.HeaderText = "OUTW6"
        Me.Column86.Name = "Column86"
        '
        'Column87
        '
        Me.Column87.HeaderText = "OUTW7"
        Me.Column87.Name = "Column87"
        '
        'Column88
        '
        Me.Column88.HeaderText = "OUTW8"
        Me.Column88.Name = "Column88"
        '
        'Column89
        '
        Me.Column89.HeaderText = "OUTW9"
        Me.Column89.Name = "Column89"
        '
        'Column90
        '
        Me.Column90.HeaderText = "OUTW10"
        Me.Column90.Name = "Column90"
        '
        'Column105
        '
        Me.Column105.HeaderText = "BEEP W"
        Me.Column105.Name = "Column105"
        '
        'Column106
        '
        Me.Column106.HeaderText = "BEEPBLINK W"
        Me.Column106.Name = "Column106"
        '
        'Column91
        '
        Me.Column91.HeaderText = "OUTA1"
        Me.Column91.Name = "Column91"
        '
        'Column92
        '
        Me.Column92.HeaderText = "OUTA2"
        Me.Column92.Name = "Column92"
        '
        'Column93
        '
        Me.Column93.HeaderText = "OUTA3"
        Me.Column93.Name = "Column93"
        '
        'Column94
        '
        Me.Column94.HeaderText = "OUTA4"
        Me.Column94.Name = "Column94"
        '
        'Column95
        '
        Me.Column95.HeaderText = "OUTA5"
        Me.Column95.Name = "Column95"
        '
        'Column96
        '
        Me.Column96.HeaderText = "OUTA6"
        Me.Column96.Name = "Column96"
        '
        'Column97
        '
        Me.Column97.HeaderText = "OUTA7"
        Me.Column97.Name = "Column97"
        '
        'Column98
        '
        Me.Column98.HeaderText = "OUTA8"
        Me.Column98.Name = "Column98"
        '
        'Column99
        '
        Me.Column99.HeaderText = "OUTA9"
        Me.Column99.Name = "Column99"
        '
        'Column100
        '
        Me.Column100.HeaderText = "OUTA10"
        Me.Column100.Name = "Column100"
        '
        'Column107
        '
        Me.Column107.HeaderText = "BEEP A"
        Me.Column107.Name = "Column107"
        '
        'Column108
        '
        Me.Column108.HeaderText = "BEEPBLINK A"
        Me.Column108.Name = "Column108"
        '
        'CAN2NUMERO
        '
        Me.CAN2NUMERO.HeaderText = "Numero"
        Me.CAN2NUMERO.Name = "CAN2NUMERO"
        Me.CAN2NUMERO.ReadOnly = True
        Me.CAN2NUMERO.Width = 50
        '
        'SPNCAN2Profilo0
        '
        Me.SPNCAN2Profilo0.HeaderText = "P 0"
        Me.SPNCAN2Profilo0.Name = "SPNCAN2Profilo0"
        Me.SPNCAN2Profilo0.Width = 30
        '
        'SPNCAN2Profilo1
        '
        Me.SPNCAN2Profilo1.HeaderText = "P 1"
        Me.SPNCAN2Profilo1.Name = "SPNCAN2Profilo1"
        Me.SPNCAN2Profilo1.Width = 30
        '
        'SPNCAN2Profilo2
        '
        Me.SPNCAN2Profilo2.HeaderText = "P 2"
        Me.SPNCAN2Profilo2.Name = "SPNCAN2Profilo2"
        Me.SPNCAN2Profilo2.Width = 30
        '
        'SPNCAN2Profilo3
        '
        Me.SPNCAN2Profilo3.HeaderText = "P 3"
        Me.SPNCAN2Profilo3.Name = "SPNCAN2Profilo3"
        Me.SPNCAN2Profilo3.Width = 30
        '
        'SPNCAN2Always
        '
        Me.SPNCAN2Always.HeaderText = "AWE"
        Me.SPNCAN2Always.Name = "SPNCAN2Always"
        Me.SPNCAN2Always.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SPNCAN2Always.Width = 40
        '
        'SPN_CAN2_WARNING
        '
        Me.SPN_CAN2_WARNING.HeaderText = "W"
        Me.SPN_CAN2_WARNING.Name = "SPN_CAN2_WARNING"
        Me.SPN_CAN2_WARNING.Visible = False
        Me.SPN_CAN2_WARNING.Width = 35
        '
        'SPN_CAN2_ALLARME
        '
        Me.SPN_CAN2_ALLARME.HeaderText = "A"
        Me.SPN_CAN2_ALLARME.Name = "SPN_CAN2_ALLARME"
        Me.SPN_CAN2_ALLARME.Visible = False
        Me.SPN_CAN2_ALLARME.Width = 35
        '
        'SPN_CAN2_WARNINGMEM
        '
        Me.SPN_CAN2_WARNINGMEM.HeaderText = "WM"
        Me.SPN_CAN2_WARNINGMEM.Name = "SPN_CAN2_WARNINGMEM"
        Me.SPN_CAN2_WARNINGMEM.Visible = False
        Me.SPN_CAN2_WARNINGMEM.Width = 35
        '
        'SPN_CAN2_ALLARMEMEM
        '
        Me.SPN_CAN2_ALLARMEMEM.HeaderText = "AM"
        Me.SPN_CAN2_ALLARMEMEM.Name = "SPN_CAN2_ALLARMEMEM"
        Me.SPN_CAN2_ALLARMEMEM.Visible = False
        Me.SPN_CAN2_ALLARMEMEM.Width = 35
        '
        'SPN_CAN2_POL
        '
        Me.SPN_CAN2_POL.HeaderText = "Polarità"
        Me.SPN_CAN2_POL.Name = "SPN_CAN2_POL"
        Me.SPN_CAN2_POL.Width = 80
        '
        'SPN_CAN2_TW_RLD
        '
        Me.SPN_CAN2_TW_RLD.HeaderText = "Tempo Warning (s)"
        Me.SPN_CAN2_TW_RLD.Name = "SPN_CAN2_TW_RLD"
        Me.SPN_CAN2_TW_RLD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN2_TW_RLD.Width = 50
        '
        'SPN_CAN2_TA_RLD
        '
        Me.SPN_CAN2_TA_RLD.HeaderText = "Tempo Allarme (s)"
        Me.SPN_CAN2_TA_RLD.Name = "SPN_CAN2_TA_RLD"
        Me.SPN_CAN2_TA_RLD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN2_TA_RLD.Width = 50
        '
        'SPN_CAN2_LW
        '
        Me.SPN_CAN2_LW.HeaderText = "Livello Warning"
        Me.SPN_CAN2_LW.Name = "SPN_CAN2_LW"
        Me.SPN_CAN2_LW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN2_LW.Width = 50
        '
        'SPN_CAN2_LA
        '
        Me.SPN_CAN2_LA.HeaderText = "Livello Allarme"
        Me.SPN_CAN2_LA.Name = "SPN_CAN2_LA"
        Me.SPN_CAN2_LA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN2_LA.Width = 50
        '
        'SPN_CAN2_SEL
        '
        Me.SPN_CAN2_SEL.HeaderText = "Selezione"
        Me.SPN_CAN2_SEL.Name = "SPN_CAN2_SEL"
        Me.SPN_CAN2_SEL.Width = 80
        '
        'SPN_CAN2_NCAP
        '
        Me.SPN_CAN2_NCAP.HeaderText = "Tempo valore medio (s)"
        Me.SPN_CAN2_NCAP.Name = "SPN_CAN2_NCAP"
        Me.SPN_CAN2_NCAP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_CAN2_NCAP.Width = 90
        '
        'Column21
        '
        Me.Column21.HeaderText = "OUTW1"
        Me.Column21.Name = "Column21"
        '
        'Column22
        '
        Me.Column22.HeaderText = "OUTW2"
        Me.Column22.Name = "Column22"
        '
        'Column23
        '
        Me.Column23.HeaderText = "OUTW3"
        Me.Column23.Name = "Column23"
        '
        'Column24
        '
        Me.Column24.HeaderText = "OUTW4"
        Me.Column24.Name = "Column24"
        '
        'Column25
        '
        Me.Column25.HeaderText = "OUTW5"
        Me.Column25.Name = "Column25"
        '
        'Column26
        '
        Me.Column26.HeaderText = "OUTW6"
        Me.Column26.Name = "Column26"
        '
        'Column27
        '
        Me.Column27.HeaderText = "OUTW7"
        Me.Column27.Name = "Column27"
        '
        'Column28
        '
        Me.Column28.HeaderText = "OUTW8"
        Me.Column28.Name = "Column28"
        '
        'Column29
        '
        Me.Column29.HeaderText = "OUTW9"
        Me.Column29.Name = "Column29"
        '
        'Column30
        '
        Me.Column30.HeaderText = "OUTW10"
        Me.Column30.Name = "Column30"
        '
        'Column109
        '
        Me.Column109.HeaderText = "BEEP W"
        Me.Column109.Name = "Column109"
        '
        'Column110
        '
        Me.Column110.HeaderText = "BEEPBLINK W"
        Me.Column110.Name = "Column110"
        '
        'Column31
        '
        Me.Column31.HeaderText = "OUTA1"
        Me.Column31.Name = "Column31"
        '
        'Column32
        '
        Me.Column32.HeaderText = "OUTA2"
        Me.Column32.Name = "Column32"
        '
        'Column33
        '
        Me.Column33.HeaderText = "OUTA3"
        Me.Column33.Name = "Column33"
        '
        'Column34
        '
        Me.Column34.HeaderText = "OUTA4"
        Me.Column34.Name = "Column34"
        '
        'Column35
        '
        Me.Column35.HeaderText = "OUTA5"
        Me.Column35.Name = "Column35"
        '
        'Column36
        '
        Me.Column36.HeaderText = "OUTA6"
        Me.Column36.Name = "Column36"
        '
        'Column37
        '
        Me.Column37.HeaderText = "OUTA7"
        Me.Column37.Name = "Column37"
        '
        'Column38
        '
        Me.Column38.HeaderText = "OUTA8"
        Me.Column38.Name = "Column38"
        '
        'Column39
        '
        Me.Column39.HeaderText = "OUTA9"
        Me.Column39.Name = "Column39"
        '
        'Column40
        '
        Me.Column40.HeaderText = "OUTA10"
        Me.Column40.Name = "Column40"
        '
        'Column111
        '
        Me.Column111.HeaderText = "BEEP A"
        Me.Column111.Name = "Column111"
        '
        'Column112
        '
        Me.Column112.HeaderText = "BEEPBLINK A"
        Me.Column112.Name = "Column112"
        '
        'SPNMDCNumero
        '
        Me.SPNMDCNumero.HeaderText = "Numero"
        Me.SPNMDCNumero.Name = "SPNMDCNumero"
        Me.SPNMDCNumero.ReadOnly = True
        Me.SPNMDCNumero.Width = 50
        '
        'SPNMDCProfilo0
        '
        Me.SPNMDCProfilo0.HeaderText = "P 0"
        Me.SPNMDCProfilo0.Name = "SPNMDCProfilo0"
        Me.SPNMDCProfilo0.Width = 30
        '
        'SPNMDCProfilo1
        '
        Me.SPNMDCProfilo1.HeaderText = "P 1"
        Me.SPNMDCProfilo1.Name = "SPNMDCProfilo1"
        Me.SPNMDCProfilo1.Width = 30
        '
        'SPNMDCProfilo2
        '
        Me.SPNMDCProfilo2.HeaderText = "P 2"
        Me.SPNMDCProfilo2.Name = "SPNMDCProfilo2"
        Me.SPNMDCProfilo2.Width = 30
        '
        'SPNMDCProfilo3
        '
        Me.SPNMDCProfilo3.HeaderText = "P 3"
        Me.SPNMDCProfilo3.Name = "SPNMDCProfilo3"
        Me.SPNMDCProfilo3.Width = 30
        '
        'SPNMDCAlways
        '
        Me.SPNMDCAlways.HeaderText = "AWE"
        Me.SPNMDCAlways.Name = "SPNMDCAlways"
        Me.SPNMDCAlways.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SPNMDCAlways.Width = 40
        '
        'SPNMDCWARNING
        '
        Me.SPNMDCWARNING.HeaderText = "W"
        Me.SPNMDCWARNING.Name = "SPNMDCWARNING"
        Me.SPNMDCWARNING.Visible = False
        Me.SPNMDCWARNING.Width = 35
        '
        'SPNMDCALLARM
        '
        Me.SPNMDCALLARM.HeaderText = "A"
        Me.SPNMDCALLARM.Name = "SPNMDCALLARM"
        Me.SPNMDCALLARM.Visible = False
        Me.SPNMDCALLARM.Width = 35
        '
        'SPNMDCWARNINGMEM
        '
        Me.SPNMDCWARNINGMEM.HeaderText = "WM"
        Me.SPNMDCWARNINGMEM.Name = "SPNMDCWARNINGMEM"
        Me.SPNMDCWARNINGMEM.Visible = False
        Me.SPNMDCWARNINGMEM.Width = 35
        '
        'SPNMDCALLARMEMEM
        '
        Me.SPNMDCALLARMEMEM.HeaderText = "AM"
        Me.SPNMDCALLARMEMEM.Name = "SPNMDCALLARMEMEM"
        Me.SPNMDCALLARMEMEM.Visible = False
        Me.SPNMDCALLARMEMEM.Width = 35
        '
        'SPN_MDC_POL
        '
        Me.SPN_MDC_POL.HeaderText = "Polarità"
        Me.SPN_MDC_POL.Name = "SPN_MDC_POL"
        Me.SPN_MDC_POL.Width = 80
        '
        'SPN_MDC_TW_RLD
        '
        Me.SPN_MDC_TW_RLD.HeaderText = "Tempo Warning (s)"
        Me.SPN_MDC_TW_RLD.Name = "SPN_MDC_TW_RLD"
        Me.SPN_MDC_TW_RLD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_MDC_TW_RLD.Width = 50
        '
        'SPN_MDC_TA_RLD
        '
        Me.SPN_MDC_TA_RLD.HeaderText = "Tempo Allarme (s)"
        Me.SPN_MDC_TA_RLD.Name = "SPN_MDC_TA_RLD"
        Me.SPN_MDC_TA_RLD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_MDC_TA_RLD.Width = 50
        '
        'SPN_MDC_LW
        '
        Me.SPN_MDC_LW.HeaderText = "Livello Warning"
        Me.SPN_MDC_LW.Name = "SPN_MDC_LW"
        Me.SPN_MDC_LW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_MDC_LW.Width = 50
        '
        'SPN_MDC_LA
        '
        Me.SPN_MDC_LA.HeaderText = "Livello Allarme"
        Me.SPN_MDC_LA.Name = "SPN_MDC_LA"
        Me.SPN_MDC_LA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_MDC_LA.Width = 50
        '
        'SPN_MDC_SEL
        '
        Me.SPN_MDC_SEL.HeaderText = "Selezione"
        Me.SPN_MDC_SEL.Name = "SPN_MDC_SEL"
        Me.SPN_MDC_SEL.Width = 80
        '
        'SPN_MDC_NCAP
        '
        Me.SPN_MDC_NCAP.HeaderText = "Tempo valore medio (s)"
        Me.SPN_MDC_NCAP.Name = "SPN_MDC_NCAP"
        Me.SPN_MDC_NCAP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SPN_MDC_NCAP.Width = 90
        '
        'Column41
        '
        Me.Column41.HeaderText = "OUTW1"
        Me.Column41.Name = "Column41"
        '
        'Column42
        '
        Me.Column42.HeaderText = "OUTW2"
        Me.Column42.Name = "Column42"
        '
        'Column43
        '
        Me.Column43.HeaderText = "OUTW3"
        Me.Column43.Name = "Column43"
        '
        'Column44
        '
        Me.Column44.HeaderText = "OUTW4"
        Me.Column44.Name = "Column44"
        '
        'Column45
        '
        Me.Column45.HeaderText = "OUTW5"
        Me.Column45.Name = "Column45"
        '
        'Column46
        '
        Me.Column46.HeaderText = "OUTW6"
        Me.Column46.Name = "Column46"
        '
        'Column47
        '
        Me.Column47.HeaderText = "OUTW7"
        Me.Column47.Name = "Column47"
        '
        'Column48
        '
        Me.Column48.HeaderText = "OUTW8"
        Me.Column48.Name = "Column48"
        '
        'Column49
        '
        Me.Column49.HeaderText = "OUTW9"
        Me.Column49.Name = "Column49"
        '
        'Column50
        '
        Me.Column50.HeaderText = "OUTW10"
        Me.Column50.Name = "Column50"
        '
        'Column113
        '
        Me.Column113.HeaderText = "BEEP W"
        Me.Column113.Name = "Column113"
        '
        'Column114
        '
        Me.Column114.HeaderText = "BEEPBLINK W"
        Me.Column114.Name = "Column114"
        '
        'Column51
        '
        Me.Column51.HeaderText = "OUTA1"
        Me.Column51.Name = "Column51"
        '
        'Column52
        '
        Me.Column52.HeaderText = "OUTA2"
        Me.Column52.Name = "Column52"
        '
        'Column53
        '
        Me.Column53.HeaderText = "OUTA3"
        Me.Column53.Name = "Column53"
        '
        'Column54
        '
        Me.Column54.HeaderText = "OUTA4"
        Me.Column54.Name = "Column54"
        '
        'Column55
        '
        Me.Column55.HeaderText = "OUTA5"
        Me.Column55.Name = "Column55"
        '
        'Column56
        '
        Me.Column56.HeaderText = "OUTA6"
        Me.Column56.Name = "Column56"
        '
        'Column57
        '
        Me.Column57.HeaderText = "OUTA7"
        Me.Column57.Name = "Column57"
        '
        'Column58
        '
        Me.Column58.HeaderText = "OUTA8"
        Me.Column58.Name = "Column58"
        '
        'Column59
        '
        Me.Column59.HeaderText = "OUTA9"
        Me.Column59.Name = "Column59"
        '
        'Column60
        '
        Me.Column60.HeaderText = "OUTA10"
        Me.Column60.Name = "Column60"
        '
        'Column115
        '
        Me.Column115.HeaderText = "BEEP A"
        Me.Column115.Name = "Column115"
        '
        'Column116
        '
        Me.Column116.HeaderText = "BEEPBLINK A"
        Me.Column116.Name = "Column116"
        '
        'DGWRS232Nome
        '
        Me.DGWRS232Nome.HeaderText = "Numero"
        Me.DGWRS232Nome.Name = "DGWRS232Nome"
        Me.DGWRS232Nome.ReadOnly = True
        Me.DGWRS232Nome.Width = 50
        '
        'DGWRS232P0
        '
        Me.DGWRS232P0.HeaderText = "P 0"
        Me.DGWRS232P0.Name = "DGWRS232P0"
        Me.DGWRS232P0.Width = 30
        '
        'DGWRS232P1
        '
        Me.DGWRS232P1.HeaderText = "P 1"
        Me.DGWRS232P1.Name = "DGWRS232P1"
        Me.DGWRS232P1.Width = 30
        '
        'DGWRS232P2
        '
        Me.DGWRS232P2.HeaderText = "P 2"
        Me.DGWRS232P2.Name = "DGWRS232P2"
        Me.DGWRS232P2.Width = 30
        '
        'DGWRS232P3
        '
        Me.DGWRS232P3.HeaderText = "P 3"
        Me.DGWRS232P3.Name = "DGWRS232P3"
        Me.DGWRS232P3.Width = 30
        '
        'DGWRS232AWE
        '
        Me.DGWRS232AWE.HeaderText = "AWE"
        Me.DGWRS232AWE.Name = "DGWRS232AWE"
        Me.DGWRS232AWE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGWRS232AWE.Width = 40
        '
        'DGWRS232WARNING
        '
        Me.DGWRS232WARNING.HeaderText = "W"
        Me.DGWRS232WARNING.Name = "DGWRS232WARNING"
        Me.DGWRS232WARNING.Visible = False
        Me.DGWRS232WARNING.Width = 35
        '
        'DGWRS232ALLARME
        '
        Me.DGWRS232ALLARME.HeaderText = "A"
        Me.DGWRS232ALLARME.Name = "DGWRS232ALLARME"
        Me.DGWRS232ALLARME.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGWRS232ALLARME.Visible = False
        Me.DGWRS232ALLARME.Width = 35
        '
        'DGWRS232WARNINGMEM
        '
        Me.DGWRS232WARNINGMEM.HeaderText = "WM"
        Me.DGWRS232WARNINGMEM.Name = "DGWRS232WARNINGMEM"
        Me.DGWRS232WARNINGMEM.Visible = False
        Me.DGWRS232WARNINGMEM.Width = 35
        '
        'DGWRS232ALLARMEMEM
        '
        Me.DGWRS232ALLARMEMEM.HeaderText = "AM"
        Me.DGWRS232ALLARMEMEM.Name = "DGWRS232ALLARMEMEM"
        Me.DGWRS232ALLARMEMEM.Visible = False
        Me.DGWRS232ALLARMEMEM.Width = 35
        '
        'DGWRS232POL
        '
        Me.DGWRS232POL.HeaderText = "Polarità"
        Me.DGWRS232POL.Items.AddRange(New Object() {"Polarità +", "Polarità -"})
        Me.DGWRS232POL.Name = "DGWRS232POL"
        Me.DGWRS232POL.Width = 80
        '
        'DGWRS232TW
        '
        Me.DGWRS232TW.HeaderText = "Tempo Warning (s)"
        Me.DGWRS232TW.Name = "DGWRS232TW"
        Me.DGWRS232TW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWRS232TW.Width = 50
        '
        'DGWRS232TA
        '
        Me.DGWRS232TA.HeaderText = "Tempo Allarme (s)"
        Me.DGWRS232TA.Name = "DGWRS232TA"
        Me.DGWRS232TA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWRS232TA.Width = 50
        '
        'DGWRS232LW
        '
        Me.DGWRS232LW.HeaderText = "Livello Warning"
        Me.DGWRS232LW.Name = "DGWRS232LW"
        Me.DGWRS232LW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWRS232LW.Width = 50
        '
        'DGWRS232LA
        '
        Me.DGWRS232LA.HeaderText = "Livello Allarme"
        Me.DGWRS232LA.Name = "DGWRS232LA"
        Me.DGWRS232LA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWRS232LA.Width = 50
        '
        'DGWRS232SL
        '
        Me.DGWRS232SL.HeaderText = "Selezione"
        Me.DGWRS232SL.Name = "DGWRS232SL"
        Me.DGWRS232SL.Width = 80
        '
        'DGWRS232TVM
        '
        Me.DGWRS232TVM.HeaderText = "Tempo valore medio (s)"
        Me.DGWRS232TVM.Name = "DGWRS232TVM"
        Me.DGWRS232TVM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGWRS232TVM.Width = 90
        '
        'Column61
        '
        Me.Column61.HeaderText = "OUTW1"
        Me.Column61.Name = "Column61"
        '
        'Column62
        '
        Me.Column62.HeaderText = "OUTW2"
        Me.Column62.Name = "Column62"
        '
        'Column63
        '
        Me.Column63.HeaderText = "OUTW3"
        Me.Column63.Name = "Column63"
        '
        'Column64
        '
        Me.Column64.HeaderText = "OUTW4"
        Me.Column64.Name = "Column64"
        '
        'Column65
        '
        Me.Column65.HeaderText = "OUTW5"
        Me.Column65.Name = "Column65"
        '
        'Column66
        '
        Me.Column66.HeaderText = "OUTW6"
        Me.Column66.Name = "Column66"
        '
        'Column67
        '
        Me.Column67.HeaderText = "OUTW7"
        Me.Column67.Name = "Column67"
        '
        'Column68
        '
        Me.Column68.HeaderText = "OUTW8"
        Me.Column68.Name = "Column68"
        '
        'Column69
        '
        Me.Column69.HeaderText = "OUTW9"
        Me.Column69.Name = "Column69"
        '
        'Column70
        '
        Me.Column70.HeaderText = "OUTW10"
        Me.Column70.Name = "Column70"
        '
        'Column117
        '
        Me.Column117.HeaderText = "BEEP W"
        Me.Column117.Name = "Column117"
        '
        'Column118
        '
        Me.Column118.HeaderText = "BEEPBLINK W"
        Me.Column118.Name = "Column118"
        '
        'Column71
        '
        Me.Column71.HeaderText = "OUTA1"
        Me.Column71.Name = "Column71"
        '
        'Column72
        '
        Me.Column72.HeaderText = "OUTA2"
        Me.Column72.Name = "Column72"
        '
        'Column73
        '
        Me.Column73.HeaderText = "OUTA3"
        Me.Column73.Name = "Column73"
        '
        'Column74
        '
        Me.Column74.HeaderText = "OUTA4"
        Me.Column74.Name = "Column74"
        '
        'Column75
        '
        Me.Column75.HeaderText = "OUTA5"
        Me.Column75.Name = "Column75"
        '
        'Column76
        '
        Me.Column76.HeaderText = "OUTA6"
        Me.Column76.Name = "Column76"
        '
        'Column77
        '
        Me.Column77.HeaderText = "OUTA7"
        Me.Column77.Name = "Column77"
        '
        'Column78
        '
        Me.Column78.HeaderText = "OUTA8"
        Me.Column78.Name = "Column78"
        '
        'Column79
        '
        Me.Column79.HeaderText = "OUTA9"
        Me.Column79.Name = "Column79"
        '
        'Column80
        '
        Me.Column80.HeaderText = "OUTA10"
        Me.Column80.Name = "Column80"
        '
        'Column119
        '
        Me.Column119.HeaderText = "BEEP A"
        Me.Column119.Name = "Column119"
        '
        'Column120
        '
        Me.Column120.HeaderText = "BEEPBLINK A"
        Me.Column120.Name = "Column120"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Numero"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "P 0"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 30
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "P 1"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Width = 30
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "P 2"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Width = 30
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "P 3"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Width = 30
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = "AWE"
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn5.Width = 40
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.HeaderText = "W"
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Visible = False
        Me.DataGridViewCheckBoxColumn6.Width = 35
        '
        'DataGridViewCheckBoxColumn7
        '
        Me.DataGridViewCheckBoxColumn7.HeaderText = "A"
        Me.DataGridViewCheckBoxColumn7.Name = "DataGridViewCheckBoxColumn7"
        Me.DataGridViewCheckBoxColumn7.Visible = False
        Me.DataGridViewCheckBoxColumn7.Width = 35
        '
        'DataGridViewCheckBoxColumn8
        '
        Me.DataGridViewCheckBoxColumn8.HeaderText = "WM"
        Me.DataGridViewCheckBoxColumn8.Name = "DataGridViewCheckBoxColumn8"
        Me.DataGridViewCheckBoxColumn8.Visible = False
        Me.DataGridViewCheckBoxColumn8.Width = 35
        '
        'DataGridViewCheckBoxColumn9
        '
        Me.DataGridViewCheckBoxColumn9.HeaderText = "AM"
        Me.DataGridViewCheckBoxColumn9.Name = "DataGridViewCheckBoxColumn9"
        Me.DataGridViewCheckBoxColumn9.Visible = False
        Me.DataGridViewCheckBoxColumn9.Width = 35
        '
        'SPN_ADL_POL
        '
        Me.SPN_ADL_POL.HeaderText = "Polarità"
        Me.SPN_ADL_POL.Items.AddRange(New Object() {"Polarità +", "Polarità -"})
        Me.SPN_ADL_POL.Name = "SPN_ADL_POL"
        Me.SPN_ADL_POL.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Tempo Warning (s)"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tempo Allarme (s)"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Livello Warning"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Livello Allarme"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'SPN_ADL_SEL
        '
        Me.SPN_ADL_SEL.HeaderText = "Selezione"
        Me.SPN_ADL_SEL.Name = "SPN_ADL_SEL"
        Me.SPN_ADL_SEL.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tempo valore medio (s)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewCheckBoxColumn10
        '
        Me.DataGridViewCheckBoxColumn10.HeaderText = "OUTW1"
        Me.DataGridViewCheckBoxColumn10.Name = "DataGridViewCheckBoxColumn10"
        '
        'DataGridViewCheckBoxColumn11
        '
        Me.DataGridViewCheckBoxColumn11.HeaderText = "OUTW2"
        Me.DataGridViewCheckBoxColumn11.Name = "DataGridViewCheckBoxColumn11"
        '
        'DataGridViewCheckBoxColumn12
        '
        Me.DataGridViewCheckBoxColumn12.HeaderText = "OUTW3"
        Me.DataGridViewCheckBoxColumn12.Name = "DataGridViewCheckBoxColumn12"
        '
        'DataGridViewCheckBoxColumn13
        '
        Me.DataGridViewCheckBoxColumn13.HeaderText = "OUTW4"
        Me.DataGridViewCheckBoxColumn13.Name = "DataGridViewCheckBoxColumn13"
        '
        'DataGridViewCheckBoxColumn14
        '
        Me.DataGridViewCheckBoxColumn14.HeaderText = "OUT5W"
        Me.DataGridViewCheckBoxColumn14.Name = "DataGridViewCheckBoxColumn14"
        '
        'DataGridViewCheckBoxColumn15
        '
        Me.DataGridViewCheckBoxColumn15.HeaderText = "OUT6W"
        Me.DataGridViewCheckBoxColumn15.Name = "DataGridViewCheckBoxColumn15"
        '
        'DataGridViewCheckBoxColumn16
        '
        Me.DataGridViewCheckBoxColumn16.HeaderText = "OUT7W"
        Me.DataGridViewCheckBoxColumn16.Name = "DataGridViewCheckBoxColumn16"
        '
        'DataGridViewCheckBoxColumn17
        '
        Me.DataGridViewCheckBoxColumn17.HeaderText = "OUT8W"
        Me.DataGridViewCheckBoxColumn17.Name = "DataGridViewCheckBoxColumn17"
        '
        'DataGridViewCheckBoxColumn18
        '
        Me.DataGridViewCheckBoxColumn18.HeaderText = "OUT9W"
        Me.DataGridViewCheckBoxColumn18.Name = "DataGridViewCheckBoxColumn18"
        '
        'DataGridViewCheckBoxColumn19
        '
        Me.DataGridViewCheckBoxColumn19.HeaderText = "OUT10W"
        Me.DataGridViewCheckBoxColumn19.Name = "DataGridViewCheckBoxColumn19"
        '
        'Column121
        '
        Me.Column121.HeaderText = "BEEP W"
        Me.Column121.Name = "Column121"
        '
        'Column122
        '
        Me.Column122.HeaderText = "BEEPBLINK W"
        Me.Column122.Name = "Column122"
        '
        'DataGridViewCheckBoxColumn20
        '
        Me.DataGridViewCheckBoxColumn20.HeaderText = "OUT1A"
        Me.DataGridViewCheckBoxColumn20.Name = "DataGridViewCheckBoxColumn20"
        '
        'DataGridViewCheckBoxColumn21
        '
        Me.DataGridViewCheckBoxColumn21.HeaderText = "OUT2A"
        Me.DataGridViewCheckBoxColumn21.Name = "DataGridViewCheckBoxColumn21"
        '
        'DataGridViewCheckBoxColumn22
        '
        Me.DataGridViewCheckBoxColumn22.HeaderText = "OUT3A"
        Me.DataGridViewCheckBoxColumn22.Name = "DataGridViewCheckBoxColumn22"
        '
        'DataGridViewCheckBoxColumn23
        '
        Me.DataGridViewCheckBoxColumn23.HeaderText = "OUT4A"
        Me.DataGridViewCheckBoxColumn23.Name = "DataGridViewCheckBoxColumn23"
        '
        'DataGridViewCheckBoxColumn24
        '
        Me.DataGridViewCheckBoxColumn24.HeaderText = "OUT5A"
        Me.DataGridViewCheckBoxColumn24.Name = "DataGridViewCheckBoxColumn24"
        '
        'DataGridViewCheckBoxColumn25
        '
        Me.DataGridViewCheckBoxColumn25.HeaderText = "OUT6A"
        Me.DataGridViewCheckBoxColumn25.Name = "DataGridViewCheckBoxColumn25"
        '
        'DataGridViewCheckBoxColumn26
        '
        Me.DataGridViewCheckBoxColumn26.HeaderText = "OUT7A"
        Me.DataGridViewCheckBoxColumn26.Name = "DataGridViewCheckBoxColumn26"
        '
        'DataGridViewCheckBoxColumn27
        '
        Me.DataGridViewCheckBoxColumn27.HeaderText = "OUT8A"
        Me.DataGridViewCheckBoxColumn27.Name = "DataGridViewCheckBoxColumn27"
        '
        'DataGridViewCheckBoxColumn28
        '
        Me.DataGridViewCheckBoxColumn28.HeaderText = "OUT9A"
        Me.DataGridViewCheckBoxColumn28.Name = "DataGridViewCheckBoxColumn28"
        '
        'DataGridViewCheckBoxColumn29
        '
        Me.DataGridViewCheckBoxColumn29.HeaderText = "OUT10A"
        Me.DataGridViewCheckBoxColumn29.Name = "DataGridViewCheckBoxColumn29"
        '
        'Column123
        '
        Me.Column123.HeaderText = "BEEP A"
        Me.Column123.Name = "Column123"
        '
        'Column124
        '
        Me.Column124.HeaderText = "BEEPBLINK A"
        Me.Column124.Name = "Column124"
        '
        'SPN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1127, 626)
        Me.Controls.Add(Me.GBPB)
        Me.Controls.Add(Me.TabControlSPN)
        Me.Controls.Add(Me.BOBDView)
        Me.Controls.Add(Me.BSetupAIMDT)
        Me.Controls.Add(Me.BSPNSetupMDC)
        Me.Controls.Add(Me.BResetCampi)
        Me.Controls.Add(Me.BSPNCAN1)
        Me.Controls.Add(Me.BSPNRS232)
        Me.Controls.Add(Me.BSPNUrti)
        Me.Controls.Add(Me.BSPNSetupMELVARIA)
        Me.Controls.Add(Me.BSPNSalva)
        Me.Controls.Add(Me.BSPNAggiorna)
        Me.Controls.Add(Me.BSPNConfDI)
        Me.Controls.Add(Me.BSetupAIMDC)
        Me.Controls.Add(Me.BSPNCAN2)
        Me.Controls.Add(Me.BGotoMain)
        Me.Controls.Add(Me.BSPNMDCMDT)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SPN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "FRSP0"
        Me.Text = "SPN"
        Me.GBSPNMDC.ResumeLayout(False)
        CType(Me.DGWMDCSPN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSPNCAN2.ResumeLayout(False)
        Me.GBSPNCAN2.PerformLayout()
        CType(Me.DGWCANSPN2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSPNCAN1.ResumeLayout(False)
        Me.GBSPNCAN1.PerformLayout()
        CType(Me.DGWCANSPN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBOBDViewer.ResumeLayout(False)
        Me.GBOBDViewer.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridViewOBDAct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGWOBDViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSetupSegnaliMDC.ResumeLayout(False)
        CType(Me.DGWSSMDC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSPNConfAI.ResumeLayout(False)
        CType(Me.DGWSPNConfAI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSPNConfDI.ResumeLayout(False)
        CType(Me.DGWSPNConfDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBPB.ResumeLayout(False)
        Me.GBSPNSetupMELVARIA.ResumeLayout(False)
        CType(Me.DGWSPNSetupMELVARIA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSPNSpeciali.ResumeLayout(False)
        CType(Me.DGWSPNSpeciali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBRS232.ResumeLayout(False)
        Me.GBRS232.PerformLayout()
        CType(Me.DGWRS232, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBSetupAIMDT.ResumeLayout(False)
        CType(Me.DGWSetupAIMDT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlSPN.ResumeLayout(False)
        Me.TabPageSPNCAN1.ResumeLayout(False)
        Me.TabPageSPNCAN2.ResumeLayout(False)
        Me.TabPageSPNMDT.ResumeLayout(False)
        Me.TabPageSPNRS232.ResumeLayout(False)
        Me.TabPageSPNUrti.ResumeLayout(False)
        Me.TabPageSPNADL.ResumeLayout(False)
        Me.GBSPNADL.ResumeLayout(False)
        CType(Me.DGWSPNADL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageSetupAIMDT.ResumeLayout(False)
        Me.TabPageSetupAIMDC.ResumeLayout(False)
        Me.TabPageSetupDIMDC.ResumeLayout(False)
        Me.TabPageSetupsegnaliMELVARIA.ResumeLayout(False)
        Me.TabPageSetupsegnaliMDC.ResumeLayout(False)
        Me.TabPageSetupOBD.ResumeLayout(False)
        Me.TabPageCanReceive.ResumeLayout(False)
        Me.GroupBoxCanGen.ResumeLayout(False)
        CType(Me.DataGridViewCanGen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.NumericUpDownHex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
