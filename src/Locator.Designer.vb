<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Locator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Locator))
        Me.WBMap = New System.Windows.Forms.WebBrowser()
        Me.BRefresh = New System.Windows.Forms.Button()
        Me.LPosizioneA = New System.Windows.Forms.Label()
        Me.ButtonLoadADL = New System.Windows.Forms.Button()
        Me.CheckedListBoxADL2Show = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelWait = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1.SuspendLayout()
        Me.PanelWait.SuspendLayout()
        Me.SuspendLayout()
        '
        'WBMap
        '
        Me.WBMap.AllowNavigation = False
        Me.WBMap.AllowWebBrowserDrop = False
        Me.WBMap.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WBMap.Location = New System.Drawing.Point(12, 45)
        Me.WBMap.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBMap.Name = "WBMap"
        Me.WBMap.Size = New System.Drawing.Size(669, 380)
        Me.WBMap.TabIndex = 92
        Me.WBMap.Tag = "DONTLOAD"
        Me.WBMap.WebBrowserShortcutsEnabled = False
        '
        'BRefresh
        '
        Me.BRefresh.Location = New System.Drawing.Point(12, 12)
        Me.BRefresh.Name = "BRefresh"
        Me.BRefresh.Size = New System.Drawing.Size(75, 23)
        Me.BRefresh.TabIndex = 96
        Me.BRefresh.Tag = "BTLO0"
        Me.BRefresh.Text = "Refresh"
        Me.BRefresh.UseVisualStyleBackColor = True
        '
        'LPosizioneA
        '
        Me.LPosizioneA.AutoSize = True
        Me.LPosizioneA.Location = New System.Drawing.Point(103, 22)
        Me.LPosizioneA.Name = "LPosizioneA"
        Me.LPosizioneA.Size = New System.Drawing.Size(182, 13)
        Me.LPosizioneA.TabIndex = 98
        Me.LPosizioneA.Tag = "LBLO0"
        Me.LPosizioneA.Text = "Attenzione: Posizione non aggiornata"
        '
        'ButtonLoadADL
        '
        Me.ButtonLoadADL.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ButtonLoadADL.Location = New System.Drawing.Point(32, 10)
        Me.ButtonLoadADL.Name = "ButtonLoadADL"
        Me.ButtonLoadADL.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLoadADL.TabIndex = 99
        Me.ButtonLoadADL.Tag = "BTLO1"
        Me.ButtonLoadADL.Text = "Carica ADL"
        Me.ButtonLoadADL.UseVisualStyleBackColor = True
        '
        'CheckedListBoxADL2Show
        '
        Me.CheckedListBoxADL2Show.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckedListBoxADL2Show.CheckOnClick = True
        Me.CheckedListBoxADL2Show.FormattingEnabled = True
        Me.CheckedListBoxADL2Show.Location = New System.Drawing.Point(6, 34)
        Me.CheckedListBoxADL2Show.Name = "CheckedListBoxADL2Show"
        Me.CheckedListBoxADL2Show.Size = New System.Drawing.Size(134, 379)
        Me.CheckedListBoxADL2Show.TabIndex = 100
        Me.CheckedListBoxADL2Show.Tag = "DONTLOAD"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.CheckedListBoxADL2Show)
        Me.GroupBox1.Controls.Add(Me.ButtonLoadADL)
        Me.GroupBox1.Location = New System.Drawing.Point(687, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(147, 413)
        Me.GroupBox1.TabIndex = 101
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "DONTLOAD"
        '
        'PanelWait
        '
        Me.PanelWait.Controls.Add(Me.Label1)
        Me.PanelWait.Controls.Add(Me.ProgressBar1)
        Me.PanelWait.Location = New System.Drawing.Point(323, 169)
        Me.PanelWait.Name = "PanelWait"
        Me.PanelWait.Size = New System.Drawing.Size(200, 100)
        Me.PanelWait.TabIndex = 102
        Me.PanelWait.Tag = "DONTLOAD"
        Me.PanelWait.Visible = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 60)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "LBLO1"
        Me.Label1.Text = "Caricamento in corso..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 60)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 40)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 0
        Me.ProgressBar1.Tag = "DONTLOAD"
        '
        'Locator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(846, 439)
        Me.Controls.Add(Me.PanelWait)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LPosizioneA)
        Me.Controls.Add(Me.BRefresh)
        Me.Controls.Add(Me.WBMap)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Locator"
        Me.Tag = "FRLO0"
        Me.Text = "Locator"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelWait.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WBMap As System.Windows.Forms.WebBrowser
    Friend WithEvents BRefresh As System.Windows.Forms.Button
    Friend WithEvents LPosizioneA As System.Windows.Forms.Label
    Friend WithEvents ButtonLoadADL As System.Windows.Forms.Button
    Friend WithEvents CheckedListBoxADL2Show As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelWait As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
