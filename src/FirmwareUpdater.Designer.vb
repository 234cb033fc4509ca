<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FirmwareUpdater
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirmwareUpdater))
        Me.LDestinazione = New System.Windows.Forms.Label()
        Me.CBDestinazione = New System.Windows.Forms.ComboBox()
        Me.LFile = New System.Windows.Forms.Label()
        Me.TBFile = New System.Windows.Forms.TextBox()
        Me.BSfoglia = New System.Windows.Forms.Button()
        Me.BAvvia = New System.Windows.Forms.Button()
        Me.LBTotali = New System.Windows.Forms.Label()
        Me.TBBTotali = New System.Windows.Forms.TextBox()
        Me.LBInviati = New System.Windows.Forms.Label()
        Me.TBBInviati = New System.Windows.Forms.TextBox()
        Me.PBFU = New System.Windows.Forms.ProgressBar()
        Me.OFDFirmware = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'LDestinazione
        '
        Me.LDestinazione.AutoSize = True
        Me.LDestinazione.Location = New System.Drawing.Point(12, 15)
        Me.LDestinazione.Name = "LDestinazione"
        Me.LDestinazione.Size = New System.Drawing.Size(68, 13)
        Me.LDestinazione.TabIndex = 0
        Me.LDestinazione.Text = "Destinazione"
        '
        'CBDestinazione
        '
        Me.CBDestinazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBDestinazione.FormattingEnabled = True
        Me.CBDestinazione.Items.AddRange(New Object() {"Programma principale", "Bootloader", "MDC", "Bootloader MDC", "ETS-DN", "MEA", "ETS-UP"})
        Me.CBDestinazione.Location = New System.Drawing.Point(90, 12)
        Me.CBDestinazione.Name = "CBDestinazione"
        Me.CBDestinazione.Size = New System.Drawing.Size(200, 21)
        Me.CBDestinazione.TabIndex = 1
        '
        'LFile
        '
        Me.LFile.AutoSize = True
        Me.LFile.Location = New System.Drawing.Point(12, 44)
        Me.LFile.Name = "LFile"
        Me.LFile.Size = New System.Drawing.Size(23, 13)
        Me.LFile.TabIndex = 2
        Me.LFile.Text = "File"
        '
        'TBFile
        '
        Me.TBFile.Location = New System.Drawing.Point(90, 41)
        Me.TBFile.Name = "TBFile"
        Me.TBFile.Size = New System.Drawing.Size(260, 20)
        Me.TBFile.TabIndex = 3
        '
        'BSfoglia
        '
        Me.BSfoglia.Location = New System.Drawing.Point(356, 39)
        Me.BSfoglia.Name = "BSfoglia"
        Me.BSfoglia.Size = New System.Drawing.Size(30, 23)
        Me.BSfoglia.TabIndex = 4
        Me.BSfoglia.Text = "..."
        Me.BSfoglia.UseVisualStyleBackColor = True
        '
        'BAvvia
        '
        Me.BAvvia.Location = New System.Drawing.Point(90, 70)
        Me.BAvvia.Name = "BAvvia"
        Me.BAvvia.Size = New System.Drawing.Size(127, 23)
        Me.BAvvia.TabIndex = 5
        Me.BAvvia.Text = "Avvia"
        Me.BAvvia.UseVisualStyleBackColor = True
        '
        'LBTotali
        '
        Me.LBTotali.AutoSize = True
        Me.LBTotali.Location = New System.Drawing.Point(12, 105)
        Me.LBTotali.Name = "LBTotali"
        Me.LBTotali.Size = New System.Drawing.Size(57, 13)
        Me.LBTotali.TabIndex = 6
        Me.LBTotali.Text = "Byte totali"
        '
        'TBBTotali
        '
        Me.TBBTotali.Location = New System.Drawing.Point(90, 102)
        Me.TBBTotali.Name = "TBBTotali"
        Me.TBBTotali.ReadOnly = True
        Me.TBBTotali.Size = New System.Drawing.Size(100, 20)
        Me.TBBTotali.TabIndex = 7
        '
        'LBInviati
        '
        Me.LBInviati.AutoSize = True
        Me.LBInviati.Location = New System.Drawing.Point(12, 131)
        Me.LBInviati.Name = "LBInviati"
        Me.LBInviati.Size = New System.Drawing.Size(62, 13)
        Me.LBInviati.TabIndex = 8
        Me.LBInviati.Text = "Byte inviati"
        '
        'TBBInviati
        '
        Me.TBBInviati.Location = New System.Drawing.Point(90, 128)
        Me.TBBInviati.Name = "TBBInviati"
        Me.TBBInviati.ReadOnly = True
        Me.TBBInviati.Size = New System.Drawing.Size(100, 20)
        Me.TBBInviati.TabIndex = 9
        '
        'PBFU
        '
        Me.PBFU.Location = New System.Drawing.Point(12, 160)
        Me.PBFU.Name = "PBFU"
        Me.PBFU.Size = New System.Drawing.Size(374, 23)
        Me.PBFU.TabIndex = 10
        Me.PBFU.Visible = False
        '
        'FirmwareUpdater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 195)
        Me.Controls.Add(Me.PBFU)
        Me.Controls.Add(Me.TBBInviati)
        Me.Controls.Add(Me.LBInviati)
        Me.Controls.Add(Me.TBBTotali)
        Me.Controls.Add(Me.LBTotali)
        Me.Controls.Add(Me.BAvvia)
        Me.Controls.Add(Me.BSfoglia)
        Me.Controls.Add(Me.TBFile)
        Me.Controls.Add(Me.LFile)
        Me.Controls.Add(Me.CBDestinazione)
        Me.Controls.Add(Me.LDestinazione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FirmwareUpdater"
        Me.Text = "Gestione Firmware"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LDestinazione As System.Windows.Forms.Label
    Friend WithEvents CBDestinazione As System.Windows.Forms.ComboBox
    Friend WithEvents LFile As System.Windows.Forms.Label
    Friend WithEvents TBFile As System.Windows.Forms.TextBox
    Friend WithEvents BSfoglia As System.Windows.Forms.Button
    Friend WithEvents BAvvia As System.Windows.Forms.Button
    Friend WithEvents LBTotali As System.Windows.Forms.Label
    Friend WithEvents TBBTotali As System.Windows.Forms.TextBox
    Friend WithEvents LBInviati As System.Windows.Forms.Label
    Friend WithEvents TBBInviati As System.Windows.Forms.TextBox
    Friend WithEvents PBFU As System.Windows.Forms.ProgressBar
    Friend WithEvents OFDFirmware As System.Windows.Forms.OpenFileDialog
End Class
