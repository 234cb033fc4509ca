<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Utenti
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Utenti))
    Me.BGestioneUtenti = New System.Windows.Forms.Button()
    Me.GBGestioneUtenti = New System.Windows.Forms.GroupBox()
    Me.BLeggiIbutton = New System.Windows.Forms.Button()
    Me.DGWGestioneUtenti = New System.Windows.Forms.DataGridView()
    Me.GEUID = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GEBUID = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.GENomeUtente = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CNF0 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CNF1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CNF2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CNF3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CNF4 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ProfUtente = New System.Windows.Forms.DataGridViewComboBoxColumn()
    Me.DataStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataStop = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.TimeStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.TimeStop = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CBLun = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CBMar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CBMer = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CBGio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CBVen = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CBSab = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CBDom = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.CheckBoxGeneraTimbrature = New System.Windows.Forms.CheckBox()
    Me.BEliminaUtente = New System.Windows.Forms.Button()
    Me.BLeggiTransponder = New System.Windows.Forms.Button()
    Me.BLeggiBarcode = New System.Windows.Forms.Button()
    Me.BAggiorna = New System.Windows.Forms.Button()
    Me.BSalva = New System.Windows.Forms.Button()
    Me.GBPB = New System.Windows.Forms.GroupBox()
    Me.BStopPG = New System.Windows.Forms.Button()
    Me.LRegRigheTotali = New System.Windows.Forms.Label()
    Me.PB = New System.Windows.Forms.ProgressBar()
    Me.BChiudi = New System.Windows.Forms.Button()
    Me.BProfili = New System.Windows.Forms.Button()
    Me.GBProfili = New System.Windows.Forms.GroupBox()
    Me.BResetCampi = New System.Windows.Forms.Button()
    Me.BProf0 = New System.Windows.Forms.Button()
    Me.BProf7 = New System.Windows.Forms.Button()
    Me.BProf6 = New System.Windows.Forms.Button()
    Me.BProf5 = New System.Windows.Forms.Button()
    Me.BProf4 = New System.Windows.Forms.Button()
    Me.BProf3 = New System.Windows.Forms.Button()
    Me.BProf2 = New System.Windows.Forms.Button()
    Me.BProf1 = New System.Windows.Forms.Button()
    Me.GBProfilo = New System.Windows.Forms.GroupBox()
    Me.CBTIMECHECK = New System.Windows.Forms.CheckBox()
    Me.DGWOUT = New System.Windows.Forms.DataGridView()
    Me.OUT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.SAttivo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST8 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST11 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.ST12 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.TAG343 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.BProfiliAggiorna = New System.Windows.Forms.Button()
    Me.BProfiliSalva = New System.Windows.Forms.Button()
    Me.GBGestioneUtenti.SuspendLayout()
    CType(Me.DGWGestioneUtenti, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GBPB.SuspendLayout()
    Me.GBProfili.SuspendLayout()
    Me.GBProfilo.SuspendLayout()
    CType(Me.DGWOUT, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BGestioneUtenti
    '
    Me.BGestioneUtenti.Location = New System.Drawing.Point(12, 12)
    Me.BGestioneUtenti.Name = "BGestioneUtenti"
    Me.BGestioneUtenti.Size = New System.Drawing.Size(125, 23)
    Me.BGestioneUtenti.TabIndex = 0
    Me.BGestioneUtenti.Tag = "BTUT3"
    Me.BGestioneUtenti.Text = "Utenti"
    Me.BGestioneUtenti.UseVisualStyleBackColor = True
    '
    'GBGestioneUtenti
    '
    Me.GBGestioneUtenti.Controls.Add(Me.BLeggiIbutton)
    Me.GBGestioneUtenti.Controls.Add(Me.DGWGestioneUtenti)
    Me.GBGestioneUtenti.Controls.Add(Me.CheckBoxGeneraTimbrature)
    Me.GBGestioneUtenti.Controls.Add(Me.BEliminaUtente)
    Me.GBGestioneUtenti.Controls.Add(Me.BLeggiTransponder)
    Me.GBGestioneUtenti.Controls.Add(Me.BLeggiBarcode)
    Me.GBGestioneUtenti.Controls.Add(Me.BAggiorna)
    Me.GBGestioneUtenti.Controls.Add(Me.BSalva)
    Me.GBGestioneUtenti.Location = New System.Drawing.Point(140, 12)
    Me.GBGestioneUtenti.Name = "GBGestioneUtenti"
    Me.GBGestioneUtenti.Size = New System.Drawing.Size(1009, 487)
    Me.GBGestioneUtenti.TabIndex = 1
    Me.GBGestioneUtenti.TabStop = False
    Me.GBGestioneUtenti.Tag = "GRUT0"
    Me.GBGestioneUtenti.Text = "GestioneUtenti"
    Me.GBGestioneUtenti.Visible = False
    '
    'BLeggiIbutton
    '
    Me.BLeggiIbutton.Location = New System.Drawing.Point(91, 19)
    Me.BLeggiIbutton.Name = "BLeggiIbutton"
    Me.BLeggiIbutton.Size = New System.Drawing.Size(78, 23)
    Me.BLeggiIbutton.TabIndex = 13
    Me.BLeggiIbutton.Tag = "TAG241"
    Me.BLeggiIbutton.Text = "Leggi iButton"
    Me.BLeggiIbutton.UseVisualStyleBackColor = True
    '
    'DGWGestioneUtenti
    '
    Me.DGWGestioneUtenti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DGWGestioneUtenti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GEUID, Me.GEBUID, Me.GENomeUtente, Me.CNF0, Me.CNF1, Me.CNF2, Me.CNF3, Me.CNF4, Me.ProfUtente, Me.DataStart, Me.DataStop, Me.TimeStart, Me.TimeStop, Me.CBLun, Me.CBMar, Me.CBMer, Me.CBGio, Me.CBVen, Me.CBSab, Me.CBDom})
    Me.DGWGestioneUtenti.Location = New System.Drawing.Point(15, 48)
    Me.DGWGestioneUtenti.Name = "DGWGestioneUtenti"
    Me.DGWGestioneUtenti.Size = New System.Drawing.Size(974, 416)
    Me.DGWGestioneUtenti.TabIndex = 0
    Me.DGWGestioneUtenti.Tag = "GDUT0"
    '
    'GEUID
    '
    Me.GEUID.HeaderText = "UID"
    Me.GEUID.Name = "GEUID"
    '
    'GEBUID
    '
    Me.GEBUID.HeaderText = "iButton ID"
    Me.GEBUID.Name = "GEBUID"
    '
    'GENomeUtente
    '
    Me.GENomeUtente.HeaderText = "Nome Utente"
    Me.GENomeUtente.Name = "GENomeUtente"
    Me.GENomeUtente.Width = 200
    '
    'CNF0
    '
    Me.CNF0.HeaderText = "RW"
    Me.CNF0.Name = "CNF0"
    Me.CNF0.Visible = False
    Me.CNF0.Width = 30
    '
    'CNF1
    '
    Me.CNF1.HeaderText = "RA"
    Me.CNF1.Name = "CNF1"
    Me.CNF1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.CNF1.Visible = False
    Me.CNF1.Width = 30
    '
    'CNF2
    '
    Me.CNF2.HeaderText = "Abilita Data"
    Me.CNF2.Name = "CNF2"
    '
    'CNF3
    '
    Me.CNF3.HeaderText = "Abilita Time"
    Me.CNF3.Name = "CNF3"
    '
    'CNF4
    '
    Me.CNF4.HeaderText = "Abilita Giorno"
    Me.CNF4.Name = "CNF4"
    '
    'ProfUtente
    '
    Me.ProfUtente.HeaderText = "Profilo"
    Me.ProfUtente.Items.AddRange(New Object() {"DEFAULT", "PROFILO1", "PROFILO2", "PROFILO3", "PROFILO4", "PROFILO5", "PROFILO6", "PROFILO7"})
    Me.ProfUtente.Name = "ProfUtente"
    '
    'DataStart
    '
    Me.DataStart.HeaderText = "DataStart"
    Me.DataStart.Name = "DataStart"
    '
    'DataStop
    '
    Me.DataStop.HeaderText = "DataStop"
    Me.DataStop.Name = "DataStop"
    '
    'TimeStart
    '
    Me.TimeStart.HeaderText = "TimeStart"
    Me.TimeStart.Name = "TimeStart"
    '
    'TimeStop
    '
    Me.TimeStop.HeaderText = "TimeStop"
    Me.TimeStop.Name = "TimeStop"
    '
    'CBLun
    '
    Me.CBLun.HeaderText = "Lun"
    Me.CBLun.Name = "CBLun"
    Me.CBLun.Width = 30
    '
    'CBMar
    '
    Me.CBMar.HeaderText = "Mar"
    Me.CBMar.Name = "CBMar"
    Me.CBMar.Width = 30
    '
    'CBMer
    '
    Me.CBMer.HeaderText = "Mer"
    Me.CBMer.Name = "CBMer"
    Me.CBMer.Width = 30
    '
    'CBGio
    '
    Me.CBGio.HeaderText = "Gio"
    Me.CBGio.Name = "CBGio"
    Me.CBGio.Width = 30
    '
    'CBVen
    '
    Me.CBVen.HeaderText = "Ven"
    Me.CBVen.Name = "CBVen"
    Me.CBVen.Width = 30
    '
    'CBSab
    '
    Me.CBSab.HeaderText = "Sab"
    Me.CBSab.Name = "CBSab"
    Me.CBSab.Width = 30
    '
    'CBDom
    '
    Me.CBDom.HeaderText = "Dom"
    Me.CBDom.Name = "CBDom"
    Me.CBDom.Width = 30
    '
    'CheckBoxGeneraTimbrature
    '
    Me.CheckBoxGeneraTimbrature.AutoSize = True
    Me.CheckBoxGeneraTimbrature.Location = New System.Drawing.Point(380, 23)
    Me.CheckBoxGeneraTimbrature.Name = "CheckBoxGeneraTimbrature"
    Me.CheckBoxGeneraTimbrature.Size = New System.Drawing.Size(110, 17)
    Me.CheckBoxGeneraTimbrature.TabIndex = 12
    Me.CheckBoxGeneraTimbrature.Tag = "TAG242"
    Me.CheckBoxGeneraTimbrature.Text = "Genera timbrature"
    Me.CheckBoxGeneraTimbrature.UseVisualStyleBackColor = True
    '
    'BEliminaUtente
    '
    Me.BEliminaUtente.Location = New System.Drawing.Point(281, 20)
    Me.BEliminaUtente.Name = "BEliminaUtente"
    Me.BEliminaUtente.Size = New System.Drawing.Size(93, 23)
    Me.BEliminaUtente.TabIndex = 8
    Me.BEliminaUtente.Tag = "BTUT2"
    Me.BEliminaUtente.Text = "Elimina Utente"
    Me.BEliminaUtente.UseVisualStyleBackColor = True
    '
    'BLeggiTransponder
    '
    Me.BLeggiTransponder.Location = New System.Drawing.Point(7, 19)
    Me.BLeggiTransponder.Name = "BLeggiTransponder"
    Me.BLeggiTransponder.Size = New System.Drawing.Size(78, 23)
    Me.BLeggiTransponder.TabIndex = 6
    Me.BLeggiTransponder.Tag = "BTUT4"
    Me.BLeggiTransponder.Text = "Leggi UID"
    Me.BLeggiTransponder.UseVisualStyleBackColor = True
    '
    'BLeggiBarcode
    '
    Me.BLeggiBarcode.Location = New System.Drawing.Point(177, 19)
    Me.BLeggiBarcode.Name = "BLeggiBarcode"
    Me.BLeggiBarcode.Size = New System.Drawing.Size(85, 23)
    Me.BLeggiBarcode.TabIndex = 500
    Me.BLeggiBarcode.Tag = "TAGBARCODE"
    Me.BLeggiBarcode.Text = "Leggi Barcode"
    Me.BLeggiBarcode.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.BLeggiBarcode.UseVisualStyleBackColor = True
    '
    'BAggiorna
    '
    Me.BAggiorna.Location = New System.Drawing.Point(832, 19)
    Me.BAggiorna.Name = "BAggiorna"
    Me.BAggiorna.Size = New System.Drawing.Size(75, 23)
    Me.BAggiorna.TabIndex = 3
    Me.BAggiorna.Tag = "BTUT0"
    Me.BAggiorna.Text = "Aggiorna"
    Me.BAggiorna.UseVisualStyleBackColor = True
    '
    'BSalva
    '
    Me.BSalva.Location = New System.Drawing.Point(914, 19)
    Me.BSalva.Name = "BSalva"
    Me.BSalva.Size = New System.Drawing.Size(75, 23)
    Me.BSalva.TabIndex = 4
    Me.BSalva.Tag = "BTUT17"
    Me.BSalva.Text = "Salva"
    Me.BSalva.UseVisualStyleBackColor = True
    '
    'GBPB
    '
    Me.GBPB.Controls.Add(Me.BStopPG)
    Me.GBPB.Controls.Add(Me.LRegRigheTotali)
    Me.GBPB.Controls.Add(Me.PB)
    Me.GBPB.Location = New System.Drawing.Point(343, 175)
    Me.GBPB.Name = "GBPB"
    Me.GBPB.Size = New System.Drawing.Size(577, 130)
    Me.GBPB.TabIndex = 15
    Me.GBPB.TabStop = False
    Me.GBPB.Tag = "DONTLOAD"
    Me.GBPB.Visible = False
    '
    'BStopPG
    '
    Me.BStopPG.Location = New System.Drawing.Point(475, 90)
    Me.BStopPG.Name = "BStopPG"
    Me.BStopPG.Size = New System.Drawing.Size(75, 23)
    Me.BStopPG.TabIndex = 12
    Me.BStopPG.Tag = "BTUT18"
    Me.BStopPG.Text = "Stop"
    Me.BStopPG.UseVisualStyleBackColor = True
    '
    'LRegRigheTotali
    '
    Me.LRegRigheTotali.AutoSize = True
    Me.LRegRigheTotali.Location = New System.Drawing.Point(28, 16)
    Me.LRegRigheTotali.Name = "LRegRigheTotali"
    Me.LRegRigheTotali.Size = New System.Drawing.Size(12, 13)
    Me.LRegRigheTotali.TabIndex = 11
    Me.LRegRigheTotali.Tag = "LBUT0"
    Me.LRegRigheTotali.Text = "/"
    '
    'PB
    '
    Me.PB.Location = New System.Drawing.Point(25, 40)
    Me.PB.Name = "PB"
    Me.PB.Size = New System.Drawing.Size(525, 31)
    Me.PB.TabIndex = 1
    Me.PB.Tag = "DONTLOAD"
    '
    'BChiudi
    '
    Me.BChiudi.Location = New System.Drawing.Point(12, 70)
    Me.BChiudi.Name = "BChiudi"
    Me.BChiudi.Size = New System.Drawing.Size(125, 23)
    Me.BChiudi.TabIndex = 20
    Me.BChiudi.Tag = "BTUT1"
    Me.BChiudi.Text = "Chiudi"
    Me.BChiudi.UseVisualStyleBackColor = True
    '
    'BProfili
    '
    Me.BProfili.Location = New System.Drawing.Point(12, 41)
    Me.BProfili.Name = "BProfili"
    Me.BProfili.Size = New System.Drawing.Size(125, 23)
    Me.BProfili.TabIndex = 21
    Me.BProfili.Tag = "BTUT13"
    Me.BProfili.Text = "Profili"
    Me.BProfili.UseVisualStyleBackColor = True
    '
    'GBProfili
    '
    Me.GBProfili.Controls.Add(Me.BResetCampi)
    Me.GBProfili.Controls.Add(Me.BProf0)
    Me.GBProfili.Controls.Add(Me.BProf7)
    Me.GBProfili.Controls.Add(Me.BProf6)
    Me.GBProfili.Controls.Add(Me.BProf5)
    Me.GBProfili.Controls.Add(Me.BProf4)
    Me.GBProfili.Controls.Add(Me.BProf3)
    Me.GBProfili.Controls.Add(Me.BProf2)
    Me.GBProfili.Controls.Add(Me.BProf1)
    Me.GBProfili.Controls.Add(Me.GBProfilo)
    Me.GBProfili.Location = New System.Drawing.Point(140, 12)
    Me.GBProfili.Name = "GBProfili"
    Me.GBProfili.Size = New System.Drawing.Size(1009, 487)
    Me.GBProfili.TabIndex = 22
    Me.GBProfili.TabStop = False
    Me.GBProfili.Tag = "GRUT2"
    Me.GBProfili.Text = "Profili utente"
    Me.GBProfili.Visible = False
    '
    'BResetCampi
    '
    Me.BResetCampi.Location = New System.Drawing.Point(914, 19)
    Me.BResetCampi.Name = "BResetCampi"
    Me.BResetCampi.Size = New System.Drawing.Size(75, 23)
    Me.BResetCampi.TabIndex = 13
    Me.BResetCampi.Tag = "BTUT16"
    Me.BResetCampi.Text = "Reset campi"
    Me.BResetCampi.UseVisualStyleBackColor = True
    '
    'BProf0
    '
    Me.BProf0.Location = New System.Drawing.Point(15, 19)
    Me.BProf0.Name = "BProf0"
    Me.BProf0.Size = New System.Drawing.Size(75, 23)
    Me.BProf0.TabIndex = 10
    Me.BProf0.Tag = "BTUT5"
    Me.BProf0.Text = "Default"
    Me.BProf0.UseVisualStyleBackColor = True
    '
    'BProf7
    '
    Me.BProf7.Location = New System.Drawing.Point(582, 19)
    Me.BProf7.Name = "BProf7"
    Me.BProf7.Size = New System.Drawing.Size(75, 23)
    Me.BProf7.TabIndex = 6
    Me.BProf7.Tag = "BTUT12"
    Me.BProf7.Text = "Profilo 7"
    Me.BProf7.UseVisualStyleBackColor = True
    '
    'BProf6
    '
    Me.BProf6.Location = New System.Drawing.Point(501, 19)
    Me.BProf6.Name = "BProf6"
    Me.BProf6.Size = New System.Drawing.Size(75, 23)
    Me.BProf6.TabIndex = 5
    Me.BProf6.Tag = "BTUT11"
    Me.BProf6.Text = "Profilo 6"
    Me.BProf6.UseVisualStyleBackColor = True
    '
    'BProf5
    '
    Me.BProf5.Location = New System.Drawing.Point(420, 19)
    Me.BProf5.Name = "BProf5"
    Me.BProf5.Size = New System.Drawing.Size(75, 23)
    Me.BProf5.TabIndex = 4
    Me.BProf5.Tag = "BTUT10"
    Me.BProf5.Text = "Profilo 5"
    Me.BProf5.UseVisualStyleBackColor = True
    '
    'BProf4
    '
    Me.BProf4.Location = New System.Drawing.Point(339, 19)
    Me.BProf4.Name = "BProf4"
    Me.BProf4.Size = New System.Drawing.Size(75, 23)
    Me.BProf4.TabIndex = 3
    Me.BProf4.Tag = "BTUT9"
    Me.BProf4.Text = "Profilo 4"
    Me.BProf4.UseVisualStyleBackColor = True
    '
    'BProf3
    '
    Me.BProf3.Location = New System.Drawing.Point(258, 19)
    Me.BProf3.Name = "BProf3"
    Me.BProf3.Size = New System.Drawing.Size(75, 23)
    Me.BProf3.TabIndex = 2
    Me.BProf3.Tag = "BTUT8"
    Me.BProf3.Text = "Profilo 3"
    Me.BProf3.UseVisualStyleBackColor = True
    '
    'BProf2
    '
    Me.BProf2.Location = New System.Drawing.Point(177, 19)
    Me.BProf2.Name = "BProf2"
    Me.BProf2.Size = New System.Drawing.Size(75, 23)
    Me.BProf2.TabIndex = 1
    Me.BProf2.Tag = "BTUT7"
    Me.BProf2.Text = "Profilo 2"
    Me.BProf2.UseVisualStyleBackColor = True
    '
    'BProf1
    '
    Me.BProf1.Location = New System.Drawing.Point(96, 19)
    Me.BProf1.Name = "BProf1"
    Me.BProf1.Size = New System.Drawing.Size(75, 23)
    Me.BProf1.TabIndex = 0
    Me.BProf1.Tag = "BTUT6"
    Me.BProf1.Text = "Profilo 1"
    Me.BProf1.UseVisualStyleBackColor = True
    '
    'GBProfilo
    '
    Me.GBProfilo.Controls.Add(Me.CBTIMECHECK)
    Me.GBProfilo.Controls.Add(Me.DGWOUT)
    Me.GBProfilo.Controls.Add(Me.BProfiliAggiorna)
    Me.GBProfilo.Controls.Add(Me.BProfiliSalva)
    Me.GBProfilo.Location = New System.Drawing.Point(14, 48)
    Me.GBProfilo.Name = "GBProfilo"
    Me.GBProfilo.Size = New System.Drawing.Size(975, 433)
    Me.GBProfilo.TabIndex = 9
    Me.GBProfilo.TabStop = False
    Me.GBProfilo.Tag = "DONTLOAD"
    '
    'CBTIMECHECK
    '
    Me.CBTIMECHECK.AutoSize = True
    Me.CBTIMECHECK.Location = New System.Drawing.Point(18, 19)
    Me.CBTIMECHECK.Name = "CBTIMECHECK"
    Me.CBTIMECHECK.Size = New System.Drawing.Size(79, 17)
    Me.CBTIMECHECK.TabIndex = 12
    Me.CBTIMECHECK.Tag = "CHUT0"
    Me.CBTIMECHECK.Text = "Check time"
    Me.CBTIMECHECK.UseVisualStyleBackColor = True
    Me.CBTIMECHECK.Visible = False
    '
    'DGWOUT
    '
    Me.DGWOUT.AllowUserToAddRows = False
    Me.DGWOUT.AllowUserToDeleteRows = False
    Me.DGWOUT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DGWOUT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OUT1, Me.SAttivo, Me.ST1, Me.ST2, Me.ST3, Me.ST5, Me.ST6, Me.ST7, Me.ST8, Me.ST9, Me.ST10, Me.ST11, Me.ST12, Me.TAG343})
    Me.DGWOUT.Location = New System.Drawing.Point(18, 48)
    Me.DGWOUT.Name = "DGWOUT"
    Me.DGWOUT.Size = New System.Drawing.Size(936, 368)
    Me.DGWOUT.TabIndex = 11
    Me.DGWOUT.Tag = "GDUT1"
    '
    'OUT1
    '
    Me.OUT1.HeaderText = "OUT"
    Me.OUT1.Name = "OUT1"
    '
    'SAttivo
    '
    Me.SAttivo.HeaderText = "ON"
    Me.SAttivo.Name = "SAttivo"
    Me.SAttivo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.SAttivo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    Me.SAttivo.Width = 50
    '
    'ST1
    '
    Me.ST1.HeaderText = "W"
    Me.ST1.Name = "ST1"
    Me.ST1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST1.Visible = False
    Me.ST1.Width = 50
    '
    'ST2
    '
    Me.ST2.HeaderText = "A"
    Me.ST2.Name = "ST2"
    Me.ST2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST2.Visible = False
    Me.ST2.Width = 50
    '
    'ST3
    '
    Me.ST3.HeaderText = "WM"
    Me.ST3.Name = "ST3"
    Me.ST3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST3.Visible = False
    Me.ST3.Width = 50
    '
    'ST5
    '
    Me.ST5.HeaderText = "AM"
    Me.ST5.Name = "ST5"
    Me.ST5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST5.Visible = False
    Me.ST5.Width = 50
    '
    'ST6
    '
    Me.ST6.HeaderText = "WRK"
    Me.ST6.Name = "ST6"
    Me.ST6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST6.Width = 50
    '
    'ST7
    '
    Me.ST7.HeaderText = "COMP P1"
    Me.ST7.Name = "ST7"
    Me.ST7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    Me.ST7.Width = 80
    '
    'ST8
    '
    Me.ST8.HeaderText = "COMP P0"
    Me.ST8.Name = "ST8"
    Me.ST8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST8.Width = 80
    '
    'ST9
    '
    Me.ST9.HeaderText = "COMP SL"
    Me.ST9.Name = "ST9"
    Me.ST9.Width = 80
    '
    'ST10
    '
    Me.ST10.HeaderText = "MDC PULSE"
    Me.ST10.Name = "ST10"
    Me.ST10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    '
    'ST11
    '
    Me.ST11.HeaderText = "MEA PULSE"
    Me.ST11.Name = "ST11"
    Me.ST11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    '
    'ST12
    '
    Me.ST12.HeaderText = "PUMP ENABLED"
    Me.ST12.Name = "ST12"
    Me.ST12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.ST12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    '
    'TAG343
    '
    Me.TAG343.HeaderText = "OVERSPEED"
    Me.TAG343.Name = "TAG343"
    '
    'BProfiliAggiorna
    '
    Me.BProfiliAggiorna.Location = New System.Drawing.Point(795, 19)
    Me.BProfiliAggiorna.Name = "BProfiliAggiorna"
    Me.BProfiliAggiorna.Size = New System.Drawing.Size(75, 23)
    Me.BProfiliAggiorna.TabIndex = 10
    Me.BProfiliAggiorna.Tag = "BTUT14"
    Me.BProfiliAggiorna.Text = "Aggiorna"
    Me.BProfiliAggiorna.UseVisualStyleBackColor = True
    '
    'BProfiliSalva
    '
    Me.BProfiliSalva.Location = New System.Drawing.Point(876, 19)
    Me.BProfiliSalva.Name = "BProfiliSalva"
    Me.BProfiliSalva.Size = New System.Drawing.Size(75, 23)
    Me.BProfiliSalva.TabIndex = 9
    Me.BProfiliSalva.Tag = "BTUT15"
    Me.BProfiliSalva.Text = "Salva"
    Me.BProfiliSalva.UseVisualStyleBackColor = True
    '
    'Utenti
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoScroll = True
    Me.ClientSize = New System.Drawing.Size(1161, 511)
    Me.Controls.Add(Me.BGestioneUtenti)
    Me.Controls.Add(Me.GBGestioneUtenti)
    Me.Controls.Add(Me.BProfili)
    Me.Controls.Add(Me.BChiudi)
    Me.Controls.Add(Me.GBPB)
    Me.Controls.Add(Me.GBProfili)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "Utenti"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Tag = "FRUT0"
    Me.Text = "Utenti"
    Me.GBGestioneUtenti.ResumeLayout(False)
    Me.GBGestioneUtenti.PerformLayout()
    CType(Me.DGWGestioneUtenti, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GBPB.ResumeLayout(False)
    Me.GBPB.PerformLayout()
    Me.GBProfili.ResumeLayout(False)
    Me.GBProfilo.ResumeLayout(False)
    Me.GBProfilo.PerformLayout()
    CType(Me.DGWOUT, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BGestioneUtenti As System.Windows.Forms.Button
  Friend WithEvents GBGestioneUtenti As System.Windows.Forms.GroupBox
  Friend WithEvents DGWGestioneUtenti As System.Windows.Forms.DataGridView
  Friend WithEvents BSalva As System.Windows.Forms.Button
  Friend WithEvents BAggiorna As System.Windows.Forms.Button
  Friend WithEvents BEliminaUtente As System.Windows.Forms.Button
  Friend WithEvents GBPB As System.Windows.Forms.GroupBox
  Friend WithEvents BStopPG As System.Windows.Forms.Button
  Friend WithEvents LRegRigheTotali As System.Windows.Forms.Label
  Friend WithEvents PB As System.Windows.Forms.ProgressBar
  Friend WithEvents BChiudi As System.Windows.Forms.Button
  Friend WithEvents BLeggiTransponder As System.Windows.Forms.Button
  Friend WithEvents BLeggiBarcode As System.Windows.Forms.Button
  Friend WithEvents BProfili As System.Windows.Forms.Button
  Friend WithEvents GBProfili As System.Windows.Forms.GroupBox
  Friend WithEvents GBProfilo As System.Windows.Forms.GroupBox
  Friend WithEvents BProfiliAggiorna As System.Windows.Forms.Button
  Friend WithEvents BProfiliSalva As System.Windows.Forms.Button
  Friend WithEvents BProf7 As System.Windows.Forms.Button
  Friend WithEvents BProf6 As System.Windows.Forms.Button
  Friend WithEvents BProf5 As System.Windows.Forms.Button
  Friend WithEvents BProf4 As System.Windows.Forms.Button
  Friend WithEvents BProf3 As System.Windows.Forms.Button
  Friend WithEvents BProf2 As System.Windows.Forms.Button
  Friend WithEvents BProf1 As System.Windows.Forms.Button
  Friend WithEvents BProf0 As System.Windows.Forms.Button
  Friend WithEvents DGWOUT As System.Windows.Forms.DataGridView
  Friend WithEvents BResetCampi As System.Windows.Forms.Button
  Friend WithEvents CBTIMECHECK As System.Windows.Forms.CheckBox
  Friend WithEvents CheckBoxGeneraTimbrature As System.Windows.Forms.CheckBox
  Friend WithEvents GEUID As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GEBUID As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents GENomeUtente As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents CNF0 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CNF1 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CNF2 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CNF3 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CNF4 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ProfUtente As System.Windows.Forms.DataGridViewComboBoxColumn
  Friend WithEvents DataStart As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataStop As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents TimeStart As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents TimeStop As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents CBLun As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CBMar As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CBMer As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CBGio As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CBVen As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CBSab As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents CBDom As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents BLeggiIbutton As System.Windows.Forms.Button
  Friend WithEvents OUT1 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents SAttivo As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST1 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST2 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST3 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST5 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST6 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST7 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST8 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST9 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST10 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST11 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents ST12 As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents TAG343 As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
