<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestioneRegistri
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestioneRegistri))
        Me.GBRegistroLog = New System.Windows.Forms.GroupBox()
        Me.BApriDaFile = New System.Windows.Forms.Button()
        Me.Besporta = New System.Windows.Forms.Button()
        Me.LFileElab = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BApritutti = New System.Windows.Forms.Button()
        Me.CBSoloNorm = New System.Windows.Forms.CheckBox()
        Me.CBSoloWarning = New System.Windows.Forms.CheckBox()
        Me.CBSoloAllarmi = New System.Windows.Forms.CheckBox()
        Me.BVisMap = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGWRS232 = New System.Windows.Forms.DataGridView()
        Me.DGWRS232COD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232DESC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232VAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWRS232ALLA = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWCAN = New System.Windows.Forms.DataGridView()
        Me.DGWCANCOD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWCANNOME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWCANVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWCANALLA = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWMDT = New System.Windows.Forms.DataGridView()
        Me.DGWMDTCOD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWMDTDESC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWMDTVAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWMDTALLA = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.BStop = New System.Windows.Forms.Button()
        Me.LSDCampi = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LBAFSD = New System.Windows.Forms.ListBox()
        Me.BLeggiLOGReg = New System.Windows.Forms.Button()
        Me.MCLOG = New System.Windows.Forms.MonthCalendar()
        Me.DGWALL = New System.Windows.Forms.DataGridView()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.DGWALLUSER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLLat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLLong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLGPSST = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWALLProfilo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWALLRS1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLUID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLRS2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLRS3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLRS4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLNetcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLBSC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLLAC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLGPRSST = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWALLGSMST = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWALLGPRSSE = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWALLDirezione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGWALLMDC = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWALLSD = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWALLSTATOCHARGE = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWALLSIM = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWALLAccel = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DGWALLMODMST = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DGWALLSPN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ALLPAY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GBRegistroLog.SuspendLayout()
        CType(Me.DGWRS232, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGWCAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGWMDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGWALL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GBRegistroLog
        '
        Me.GBRegistroLog.Controls.Add(Me.BApriDaFile)
        Me.GBRegistroLog.Controls.Add(Me.Besporta)
        Me.GBRegistroLog.Controls.Add(Me.LFileElab)
        Me.GBRegistroLog.Controls.Add(Me.Label7)
        Me.GBRegistroLog.Controls.Add(Me.BApritutti)
        Me.GBRegistroLog.Controls.Add(Me.CBSoloNorm)
        Me.GBRegistroLog.Controls.Add(Me.CBSoloWarning)
        Me.GBRegistroLog.Controls.Add(Me.CBSoloAllarmi)
        Me.GBRegistroLog.Controls.Add(Me.BVisMap)
        Me.GBRegistroLog.Controls.Add(Me.Label3)
        Me.GBRegistroLog.Controls.Add(Me.Label2)
        Me.GBRegistroLog.Controls.Add(Me.Label1)
        Me.GBRegistroLog.Controls.Add(Me.DGWRS232)
        Me.GBRegistroLog.Controls.Add(Me.DGWCAN)
        Me.GBRegistroLog.Controls.Add(Me.DGWMDT)
        Me.GBRegistroLog.Controls.Add(Me.BStop)
        Me.GBRegistroLog.Controls.Add(Me.LSDCampi)
        Me.GBRegistroLog.Controls.Add(Me.Label26)
        Me.GBRegistroLog.Controls.Add(Me.LBAFSD)
        Me.GBRegistroLog.Controls.Add(Me.BLeggiLOGReg)
        Me.GBRegistroLog.Controls.Add(Me.MCLOG)
        Me.GBRegistroLog.Controls.Add(Me.DGWALL)
        Me.GBRegistroLog.Location = New System.Drawing.Point(12, 12)
        Me.GBRegistroLog.Name = "GBRegistroLog"
        Me.GBRegistroLog.Size = New System.Drawing.Size(1242, 725)
        Me.GBRegistroLog.TabIndex = 3
        Me.GBRegistroLog.TabStop = False
        Me.GBRegistroLog.Tag = "GRGR0"
        Me.GBRegistroLog.Text = "Allarmi"
        '
        'BApriDaFile
        '
        Me.BApriDaFile.Location = New System.Drawing.Point(12, 313)
        Me.BApriDaFile.Name = "BApriDaFile"
        Me.BApriDaFile.Size = New System.Drawing.Size(75, 23)
        Me.BApriDaFile.TabIndex = 38
        Me.BApriDaFile.Tag = "BTGR0"
        Me.BApriDaFile.Text = "Apri da file"
        Me.BApriDaFile.UseVisualStyleBackColor = True
        '
        'Besporta
        '
        Me.Besporta.Location = New System.Drawing.Point(933, 328)
        Me.Besporta.Name = "Besporta"
        Me.Besporta.Size = New System.Drawing.Size(75, 23)
        Me.Besporta.TabIndex = 36
        Me.Besporta.Tag = "BTGR2"
        Me.Besporta.Text = "Esporta"
        Me.Besporta.UseVisualStyleBackColor = True
        '
        'LFileElab
        '
        Me.LFileElab.AutoSize = True
        Me.LFileElab.Location = New System.Drawing.Point(168, 201)
        Me.LFileElab.Name = "LFileElab"
        Me.LFileElab.Size = New System.Drawing.Size(0, 13)
        Me.LFileElab.TabIndex = 35
        Me.LFileElab.Tag = "DONTLOAD"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(93, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Tag = "LBGR4"
        Me.Label7.Text = "File elaborati:"
        '
        'BApritutti
        '
        Me.BApritutti.Location = New System.Drawing.Point(12, 193)
        Me.BApritutti.Name = "BApritutti"
        Me.BApritutti.Size = New System.Drawing.Size(75, 23)
        Me.BApritutti.TabIndex = 32
        Me.BApritutti.Tag = "BTGR1"
        Me.BApritutti.Text = "Apri tutti"
        Me.BApritutti.UseVisualStyleBackColor = True
        '
        'CBSoloNorm
        '
        Me.CBSoloNorm.AutoSize = True
        Me.CBSoloNorm.Checked = True
        Me.CBSoloNorm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSoloNorm.Location = New System.Drawing.Point(1047, 334)
        Me.CBSoloNorm.Name = "CBSoloNorm"
        Me.CBSoloNorm.Size = New System.Drawing.Size(65, 17)
        Me.CBSoloNorm.TabIndex = 31
        Me.CBSoloNorm.Tag = "CHGR1"
        Me.CBSoloNorm.Text = "Regolari"
        Me.CBSoloNorm.UseVisualStyleBackColor = True
        '
        'CBSoloWarning
        '
        Me.CBSoloWarning.AutoSize = True
        Me.CBSoloWarning.Checked = True
        Me.CBSoloWarning.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSoloWarning.Location = New System.Drawing.Point(1047, 316)
        Me.CBSoloWarning.Name = "CBSoloWarning"
        Me.CBSoloWarning.Size = New System.Drawing.Size(66, 17)
        Me.CBSoloWarning.TabIndex = 30
        Me.CBSoloWarning.Tag = "CHGR2"
        Me.CBSoloWarning.Text = "Warning"
        Me.CBSoloWarning.UseVisualStyleBackColor = True
        '
        'CBSoloAllarmi
        '
        Me.CBSoloAllarmi.AutoSize = True
        Me.CBSoloAllarmi.Checked = True
        Me.CBSoloAllarmi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSoloAllarmi.Location = New System.Drawing.Point(1047, 299)
        Me.CBSoloAllarmi.Name = "CBSoloAllarmi"
        Me.CBSoloAllarmi.Size = New System.Drawing.Size(56, 17)
        Me.CBSoloAllarmi.TabIndex = 29
        Me.CBSoloAllarmi.Tag = "CHGR0"
        Me.CBSoloAllarmi.Text = "Allarmi"
        Me.CBSoloAllarmi.UseVisualStyleBackColor = True
        '
        'BVisMap
        '
        Me.BVisMap.Location = New System.Drawing.Point(1159, 299)
        Me.BVisMap.Name = "BVisMap"
        Me.BVisMap.Size = New System.Drawing.Size(75, 47)
        Me.BVisMap.TabIndex = 28
        Me.BVisMap.Tag = "BTGR5"
        Me.BVisMap.Text = "Visualizza sulla mappa"
        Me.BVisMap.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(842, 350)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Tag = "LBGR3"
        Me.Label3.Text = "Valori RS232"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(438, 350)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Tag = "LBGR1"
        Me.Label2.Text = "Valori MELVARIA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 350)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Tag = "LBGR0"
        Me.Label1.Text = "Valori CAN"
        '
        'DGWRS232
        '
        Me.DGWRS232.AllowUserToAddRows = False
        Me.DGWRS232.AllowUserToDeleteRows = False
        Me.DGWRS232.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWRS232.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWRS232COD, Me.DGWRS232DESC, Me.DGWRS232VAL, Me.DGWRS232ALLA})
        Me.DGWRS232.Location = New System.Drawing.Point(843, 366)
        Me.DGWRS232.Name = "DGWRS232"
        Me.DGWRS232.ReadOnly = True
        Me.DGWRS232.Size = New System.Drawing.Size(393, 353)
        Me.DGWRS232.TabIndex = 20
        Me.DGWRS232.Tag = "GDGR3"
        '
        'DGWRS232COD
        '
        Me.DGWRS232COD.HeaderText = "Cod"
        Me.DGWRS232COD.Name = "DGWRS232COD"
        Me.DGWRS232COD.ReadOnly = True
        Me.DGWRS232COD.Width = 50
        '
        'DGWRS232DESC
        '
        Me.DGWRS232DESC.HeaderText = "Descrizione"
        Me.DGWRS232DESC.Name = "DGWRS232DESC"
        Me.DGWRS232DESC.ReadOnly = True
        '
        'DGWRS232VAL
        '
        Me.DGWRS232VAL.HeaderText = "Valore"
        Me.DGWRS232VAL.Name = "DGWRS232VAL"
        Me.DGWRS232VAL.ReadOnly = True
        '
        'DGWRS232ALLA
        '
        Me.DGWRS232ALLA.HeaderText = "Allarme"
        Me.DGWRS232ALLA.Items.AddRange(New Object() {"Non in allarme", "Warning", "Warning ripetuto", "Allarme", "Allarme ripetuto"})
        Me.DGWRS232ALLA.Name = "DGWRS232ALLA"
        Me.DGWRS232ALLA.ReadOnly = True
        '
        'DGWCAN
        '
        Me.DGWCAN.AllowUserToAddRows = False
        Me.DGWCAN.AllowUserToDeleteRows = False
        Me.DGWCAN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWCAN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWCANCOD, Me.DGWCANNOME, Me.DGWCANVAL, Me.DGWCANALLA})
        Me.DGWCAN.Location = New System.Drawing.Point(35, 366)
        Me.DGWCAN.Name = "DGWCAN"
        Me.DGWCAN.ReadOnly = True
        Me.DGWCAN.Size = New System.Drawing.Size(393, 353)
        Me.DGWCAN.TabIndex = 5
        Me.DGWCAN.Tag = "GDGR1"
        '
        'DGWCANCOD
        '
        Me.DGWCANCOD.HeaderText = "Cod"
        Me.DGWCANCOD.Name = "DGWCANCOD"
        Me.DGWCANCOD.ReadOnly = True
        Me.DGWCANCOD.Width = 50
        '
        'DGWCANNOME
        '
        Me.DGWCANNOME.HeaderText = "Descrizione"
        Me.DGWCANNOME.Name = "DGWCANNOME"
        Me.DGWCANNOME.ReadOnly = True
        '
        'DGWCANVAL
        '
        Me.DGWCANVAL.HeaderText = "Valore"
        Me.DGWCANVAL.Name = "DGWCANVAL"
        Me.DGWCANVAL.ReadOnly = True
        '
        'DGWCANALLA
        '
        Me.DGWCANALLA.HeaderText = "Allarme"
        Me.DGWCANALLA.Items.AddRange(New Object() {"Non in allarme", "Warning", "Warning ripetuto", "Allarme", "Allarme ripetuto"})
        Me.DGWCANALLA.Name = "DGWCANALLA"
        Me.DGWCANALLA.ReadOnly = True
        '
        'DGWMDT
        '
        Me.DGWMDT.AllowUserToAddRows = False
        Me.DGWMDT.AllowUserToDeleteRows = False
        Me.DGWMDT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWMDT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWMDTCOD, Me.DGWMDTDESC, Me.DGWMDTVAL, Me.DGWMDTALLA})
        Me.DGWMDT.Location = New System.Drawing.Point(441, 366)
        Me.DGWMDT.Name = "DGWMDT"
        Me.DGWMDT.ReadOnly = True
        Me.DGWMDT.Size = New System.Drawing.Size(393, 353)
        Me.DGWMDT.TabIndex = 9
        Me.DGWMDT.Tag = "GDGR2"
        '
        'DGWMDTCOD
        '
        Me.DGWMDTCOD.HeaderText = "Cod"
        Me.DGWMDTCOD.Name = "DGWMDTCOD"
        Me.DGWMDTCOD.ReadOnly = True
        Me.DGWMDTCOD.Width = 50
        '
        'DGWMDTDESC
        '
        Me.DGWMDTDESC.HeaderText = "Descrizione"
        Me.DGWMDTDESC.Name = "DGWMDTDESC"
        Me.DGWMDTDESC.ReadOnly = True
        '
        'DGWMDTVAL
        '
        Me.DGWMDTVAL.HeaderText = "Valore"
        Me.DGWMDTVAL.Name = "DGWMDTVAL"
        Me.DGWMDTVAL.ReadOnly = True
        '
        'DGWMDTALLA
        '
        Me.DGWMDTALLA.HeaderText = "Allarme"
        Me.DGWMDTALLA.Items.AddRange(New Object() {"Non in allarme", "Warning", "Warning ripetuto", "Allarme", "Allarme ripetuto"})
        Me.DGWMDTALLA.Name = "DGWMDTALLA"
        Me.DGWMDTALLA.ReadOnly = True
        '
        'BStop
        '
        Me.BStop.Location = New System.Drawing.Point(251, 313)
        Me.BStop.Name = "BStop"
        Me.BStop.Size = New System.Drawing.Size(75, 23)
        Me.BStop.TabIndex = 19
        Me.BStop.Tag = "BTGR4"
        Me.BStop.Text = "Stop"
        Me.BStop.UseVisualStyleBackColor = True
        '
        'LSDCampi
        '
        Me.LSDCampi.AutoSize = True
        Me.LSDCampi.Location = New System.Drawing.Point(333, 296)
        Me.LSDCampi.Name = "LSDCampi"
        Me.LSDCampi.Size = New System.Drawing.Size(13, 13)
        Me.LSDCampi.TabIndex = 18
        Me.LSDCampi.Tag = "LBGR6"
        Me.LSDCampi.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(248, 296)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 13)
        Me.Label26.TabIndex = 17
        Me.Label26.Tag = "LBGR2"
        Me.Label26.Text = "Campi elaborati:"
        '
        'LBAFSD
        '
        Me.LBAFSD.FormattingEnabled = True
        Me.LBAFSD.Location = New System.Drawing.Point(12, 222)
        Me.LBAFSD.Name = "LBAFSD"
        Me.LBAFSD.Size = New System.Drawing.Size(227, 82)
        Me.LBAFSD.TabIndex = 11
        Me.LBAFSD.Tag = "DONTLOAD"
        '
        'BLeggiLOGReg
        '
        Me.BLeggiLOGReg.Location = New System.Drawing.Point(193, 193)
        Me.BLeggiLOGReg.Name = "BLeggiLOGReg"
        Me.BLeggiLOGReg.Size = New System.Drawing.Size(46, 23)
        Me.BLeggiLOGReg.TabIndex = 10
        Me.BLeggiLOGReg.Tag = "BTGR3"
        Me.BLeggiLOGReg.Text = "Leggi "
        Me.BLeggiLOGReg.UseVisualStyleBackColor = True
        '
        'MCLOG
        '
        Me.MCLOG.Location = New System.Drawing.Point(12, 19)
        Me.MCLOG.MaxSelectionCount = 99
        Me.MCLOG.Name = "MCLOG"
        Me.MCLOG.TabIndex = 4
        Me.MCLOG.Tag = "DONTLOAD"
        '
        'DGWALL
        '
        Me.DGWALL.AllowUserToAddRows = False
        Me.DGWALL.AllowUserToDeleteRows = False
        Me.DGWALL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWALL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWALLUSER, Me.DGWALLCode, Me.DGWALLPassword, Me.DGWALLTime, Me.DGWALLLat, Me.DGWALLLong, Me.DGWALLGPSST, Me.DGWALLProfilo, Me.DGWALLRS1, Me.DGWALLUID, Me.Column1, Me.DGWALLRS2, Me.DGWALLRS3, Me.DGWALLRS4, Me.DGWALLNetcode, Me.DGWALLBSC, Me.DGWALLLAC, Me.DGWALLGPRSST, Me.DGWALLGSMST, Me.DGWALLGPRSSE, Me.DGWALLDirezione, Me.DGWALLMDC, Me.DGWALLSD, Me.DGWALLSTATOCHARGE, Me.DGWALLSIM, Me.DGWALLAccel, Me.DGWALLMODMST, Me.DGWALLSPN, Me.ALLPAY})
        Me.DGWALL.Location = New System.Drawing.Point(251, 19)
        Me.DGWALL.Name = "DGWALL"
        Me.DGWALL.ReadOnly = True
        Me.DGWALL.Size = New System.Drawing.Size(983, 274)
        Me.DGWALL.TabIndex = 0
        Me.DGWALL.Tag = "GDGR0"
        '
        'DGWALLUSER
        '
        Me.DGWALLUSER.HeaderText = "User"
        Me.DGWALLUSER.Name = "DGWALLUSER"
        Me.DGWALLUSER.ReadOnly = True
        '
        'DGWALLCode
        '
        Me.DGWALLCode.HeaderText = "Code"
        Me.DGWALLCode.Name = "DGWALLCode"
        Me.DGWALLCode.ReadOnly = True
        '
        'DGWALLPassword
        '
        Me.DGWALLPassword.HeaderText = "Password"
        Me.DGWALLPassword.Name = "DGWALLPassword"
        Me.DGWALLPassword.ReadOnly = True
        '
        'DGWALLTime
        '
        Me.DGWALLTime.HeaderText = "Time"
        Me.DGWALLTime.Name = "DGWALLTime"
        Me.DGWALLTime.ReadOnly = True
        Me.DGWALLTime.Width = 130
        '
        'DGWALLLat
        '
        Me.DGWALLLat.HeaderText = "Latitudine"
        Me.DGWALLLat.Name = "DGWALLLat"
        Me.DGWALLLat.ReadOnly = True
        '
        'DGWALLLong
        '
        Me.DGWALLLong.HeaderText = "Longitudine"
        Me.DGWALLLong.Name = "DGWALLLong"
        Me.DGWALLLong.ReadOnly = True
        '
        'DGWALLGPSST
        '
        Me.DGWALLGPSST.HeaderText = "GPS Status"
        Me.DGWALLGPSST.Name = "DGWALLGPSST"
        Me.DGWALLGPSST.ReadOnly = True
        '
        'DGWALLProfilo
        '
        Me.DGWALLProfilo.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.DGWALLProfilo.HeaderText = "Profilo"
        Me.DGWALLProfilo.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.DGWALLProfilo.Name = "DGWALLProfilo"
        Me.DGWALLProfilo.ReadOnly = True
        '
        'DGWALLRS1
        '
        Me.DGWALLRS1.HeaderText = "RS1 / Nome utente"
        Me.DGWALLRS1.Name = "DGWALLRS1"
        Me.DGWALLRS1.ReadOnly = True
        '
        'DGWALLUID
        '
        Me.DGWALLUID.HeaderText = "UID Loggato"
        Me.DGWALLUID.Name = "DGWALLUID"
        Me.DGWALLUID.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "UID Letto"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'DGWALLRS2
        '
        Me.DGWALLRS2.HeaderText = "RS2"
        Me.DGWALLRS2.Name = "DGWALLRS2"
        Me.DGWALLRS2.ReadOnly = True
        '
        'DGWALLRS3
        '
        Me.DGWALLRS3.HeaderText = "ID ADL"
        Me.DGWALLRS3.Name = "DGWALLRS3"
        Me.DGWALLRS3.ReadOnly = True
        '
        'DGWALLRS4
        '
        Me.DGWALLRS4.HeaderText = "INDIRIZZO IP"
        Me.DGWALLRS4.Name = "DGWALLRS4"
        Me.DGWALLRS4.ReadOnly = True
        '
        'DGWALLNetcode
        '
        Me.DGWALLNetcode.HeaderText = "Netcode"
        Me.DGWALLNetcode.Name = "DGWALLNetcode"
        Me.DGWALLNetcode.ReadOnly = True
        '
        'DGWALLBSC
        '
        Me.DGWALLBSC.HeaderText = "BSC"
        Me.DGWALLBSC.Name = "DGWALLBSC"
        Me.DGWALLBSC.ReadOnly = True
        '
        'DGWALLLAC
        '
        Me.DGWALLLAC.HeaderText = "LAC"
        Me.DGWALLLAC.Name = "DGWALLLAC"
        Me.DGWALLLAC.ReadOnly = True
        '
        'DGWALLGPRSST
        '
        Me.DGWALLGPRSST.HeaderText = "GPRS Status"
        Me.DGWALLGPRSST.Name = "DGWALLGPRSST"
        Me.DGWALLGPRSST.ReadOnly = True
        '
        'DGWALLGSMST
        '
        Me.DGWALLGSMST.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.DGWALLGSMST.HeaderText = "GSM Status"
        Me.DGWALLGSMST.Items.AddRange(New Object() {"Non registrato", "Registrato", "Ricerca", "Registrazione fallita", "Non definito", "Roaming"})
        Me.DGWALLGSMST.Name = "DGWALLGSMST"
        Me.DGWALLGSMST.ReadOnly = True
        Me.DGWALLGSMST.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DGWALLGPRSSE
        '
        Me.DGWALLGPRSSE.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.DGWALLGPRSSE.HeaderText = "GPRS Service"
        Me.DGWALLGPRSSE.Items.AddRange(New Object() {"Non registrato", "Registrato", "Ricerca", "Registrazione negata", "Non definito", "Roaming"})
        Me.DGWALLGPRSSE.Name = "DGWALLGPRSSE"
        Me.DGWALLGPRSSE.ReadOnly = True
        '
        'DGWALLDirezione
        '
        Me.DGWALLDirezione.HeaderText = "Direzione"
        Me.DGWALLDirezione.Name = "DGWALLDirezione"
        Me.DGWALLDirezione.ReadOnly = True
        '
        'DGWALLMDC
        '
        Me.DGWALLMDC.HeaderText = "MDC"
        Me.DGWALLMDC.Name = "DGWALLMDC"
        Me.DGWALLMDC.ReadOnly = True
        '
        'DGWALLSD
        '
        Me.DGWALLSD.HeaderText = "SD"
        Me.DGWALLSD.Name = "DGWALLSD"
        Me.DGWALLSD.ReadOnly = True
        '
        'DGWALLSTATOCHARGE
        '
        Me.DGWALLSTATOCHARGE.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.DGWALLSTATOCHARGE.HeaderText = "Stato Carica"
        Me.DGWALLSTATOCHARGE.Items.AddRange(New Object() {"Interrotta", "Terminata", "In carica", "Non in carica"})
        Me.DGWALLSTATOCHARGE.Name = "DGWALLSTATOCHARGE"
        Me.DGWALLSTATOCHARGE.ReadOnly = True
        '
        'DGWALLSIM
        '
        Me.DGWALLSIM.HeaderText = "SIM"
        Me.DGWALLSIM.Items.AddRange(New Object() {"No Sim", "No Pin", "Pin inserito", "Pin non inserito", "Pin errato"})
        Me.DGWALLSIM.Name = "DGWALLSIM"
        Me.DGWALLSIM.ReadOnly = True
        Me.DGWALLSIM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DGWALLAccel
        '
        Me.DGWALLAccel.HeaderText = "Accelerometro"
        Me.DGWALLAccel.Name = "DGWALLAccel"
        Me.DGWALLAccel.ReadOnly = True
        '
        'DGWALLMODMST
        '
        Me.DGWALLMODMST.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.DGWALLMODMST.HeaderText = "Modem Status"
        Me.DGWALLMODMST.Items.AddRange(New Object() {"Non inizializzato", "Libero", "HTTP", "Chiamata dati", "FTP", "Error", "Non Usato", "Non Usato", "Non Usato", "Non Usato", "Socket"})
        Me.DGWALLMODMST.Name = "DGWALLMODMST"
        Me.DGWALLMODMST.ReadOnly = True
        '
        'DGWALLSPN
        '
        Me.DGWALLSPN.HeaderText = "Note"
        Me.DGWALLSPN.Name = "DGWALLSPN"
        Me.DGWALLSPN.ReadOnly = True
        Me.DGWALLSPN.Visible = False
        '
        'ALLPAY
        '
        Me.ALLPAY.HeaderText = "PAYLOAD"
        Me.ALLPAY.Name = "ALLPAY"
        Me.ALLPAY.ReadOnly = True
        Me.ALLPAY.Visible = False
        '
        'GestioneRegistri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1273, 750)
        Me.Controls.Add(Me.GBRegistroLog)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GestioneRegistri"
        Me.Tag = "FRGR0"
        Me.Text = "GestioneRegistri"
        Me.GBRegistroLog.ResumeLayout(False)
        Me.GBRegistroLog.PerformLayout()
        CType(Me.DGWRS232, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGWCAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGWMDT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGWALL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GBRegistroLog As System.Windows.Forms.GroupBox
    Friend WithEvents DGWALL As System.Windows.Forms.DataGridView
    Friend WithEvents MCLOG As System.Windows.Forms.MonthCalendar
    Friend WithEvents DGWMDT As System.Windows.Forms.DataGridView
    Friend WithEvents BLeggiLOGReg As System.Windows.Forms.Button
    Friend WithEvents LBAFSD As System.Windows.Forms.ListBox
    Friend WithEvents LSDCampi As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents BStop As System.Windows.Forms.Button
    Friend WithEvents DGWRS232 As System.Windows.Forms.DataGridView
    Friend WithEvents DGWCAN As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DGWRS232COD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWRS232DESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWRS232VAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWRS232ALLA As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWCANCOD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWCANNOME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWCANVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWCANALLA As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWMDTCOD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWMDTDESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWMDTVAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWMDTALLA As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents BVisMap As System.Windows.Forms.Button
    Friend WithEvents CBSoloWarning As System.Windows.Forms.CheckBox
    Friend WithEvents CBSoloAllarmi As System.Windows.Forms.CheckBox
    Friend WithEvents CBSoloNorm As System.Windows.Forms.CheckBox
    Friend WithEvents BApritutti As System.Windows.Forms.Button
    Friend WithEvents LFileElab As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Besporta As System.Windows.Forms.Button
    Friend WithEvents BApriDaFile As System.Windows.Forms.Button
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DGWALLUSER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLLat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLLong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLGPSST As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DGWALLProfilo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWALLRS1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLUID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLRS2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLRS3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLRS4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLNetcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLBSC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLLAC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLGPRSST As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DGWALLGSMST As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWALLGPRSSE As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWALLDirezione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWALLMDC As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DGWALLSD As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DGWALLSTATOCHARGE As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWALLSIM As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWALLAccel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DGWALLMODMST As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DGWALLSPN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ALLPAY As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
