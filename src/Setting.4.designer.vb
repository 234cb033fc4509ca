Partial Class Setting
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.GroupBox3.Controls.Add(Me.ButtonEditADL)
        Me.GroupBox3.Controls.Add(Me.ButtonADL_commit)
        Me.GroupBox3.Controls.Add(Me.WBAdl)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 295)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(751, 365)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = "TAG43"
        Me.GroupBox3.Text = "Area di lavoro corrente"
        '
        'GroupBoxSPNADL2
        '
        Me.GroupBoxSPNADL2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSPNADL2.Controls.Add(Me.CheckBoxADLSPNSetStatus2)
        Me.GroupBoxSPNADL2.Controls.Add(Me.CheckBoxADLSPN_Elab2)
        Me.GroupBoxSPNADL2.Controls.Add(Me.ComboBoxADLSPN_TYPE2)
        Me.GroupBoxSPNADL2.Controls.Add(Me.Label29)
        Me.GroupBoxSPNADL2.Controls.Add(Me.ComboBoxADLSPN_SRC2)
        Me.GroupBoxSPNADL2.Location = New System.Drawing.Point(525, 143)
        Me.GroupBoxSPNADL2.Name = "GroupBoxSPNADL2"
        Me.GroupBoxSPNADL2.Size = New System.Drawing.Size(221, 115)
        Me.GroupBoxSPNADL2.TabIndex = 91
        Me.GroupBoxSPNADL2.TabStop = False
        Me.GroupBoxSPNADL2.Tag = "DONTLOAD"
        Me.GroupBoxSPNADL2.Text = "SPN"
        '
        'CheckBoxADLSPNSetStatus2
        '
        Me.CheckBoxADLSPNSetStatus2.AutoSize = True
        Me.CheckBoxADLSPNSetStatus2.Location = New System.Drawing.Point(6, 19)
        Me.CheckBoxADLSPNSetStatus2.Name = "CheckBoxADLSPNSetStatus2"
        Me.CheckBoxADLSPNSetStatus2.Size = New System.Drawing.Size(128, 17)
        Me.CheckBoxADLSPNSetStatus2.TabIndex = 92
        Me.CheckBoxADLSPNSetStatus2.Tag = "TAG326"
        Me.CheckBoxADLSPNSetStatus2.Text = "Assegna lo stato ADL"
        Me.CheckBoxADLSPNSetStatus2.UseVisualStyleBackColor = True
        '
        'CheckBoxADLSPN_Elab2
        '
        Me.CheckBoxADLSPN_Elab2.AutoSize = True
        Me.CheckBoxADLSPN_Elab2.Location = New System.Drawing.Point(6, 90)
        Me.CheckBoxADLSPN_Elab2.Name = "CheckBoxADLSPN_Elab2"
        Me.CheckBoxADLSPN_Elab2.Size = New System.Drawing.Size(142, 17)
        Me.CheckBoxADLSPN_Elab2.TabIndex = 91
        Me.CheckBoxADLSPN_Elab2.Tag = "TAG150"
        Me.CheckBoxADLSPN_Elab2.Text = "Elabora anche fuori ADL"
        Me.CheckBoxADLSPN_Elab2.UseVisualStyleBackColor = True
        '
        'ComboBoxADLSPN_TYPE2
        '
        Me.ComboBoxADLSPN_TYPE2.FormattingEnabled = True
        Me.ComboBoxADLSPN_TYPE2.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxADLSPN_TYPE2.Location = New System.Drawing.Point(6, 42)
        Me.ComboBoxADLSPN_TYPE2.Name = "ComboBoxADLSPN_TYPE2"
        Me.ComboBoxADLSPN_TYPE2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxADLSPN_TYPE2.TabIndex = 87
        Me.ComboBoxADLSPN_TYPE2.Tag = "COSE9"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(139, 58)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 89
        Me.Label29.Tag = "TAG48"
        Me.Label29.Text = "Source SPN"
        '
        'ComboBoxADLSPN_SRC2
        '
        Me.ComboBoxADLSPN_SRC2.FormattingEnabled = True
        Me.ComboBoxADLSPN_SRC2.Location = New System.Drawing.Point(6, 66)
        Me.ComboBoxADLSPN_SRC2.Name = "ComboBoxADLSPN_SRC2"
        Me.ComboBoxADLSPN_SRC2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxADLSPN_SRC2.TabIndex = 88
        Me.ComboBoxADLSPN_SRC2.Tag = "DONTLOAD"
        '
        'labelADLStatus
        '
        Me.labelADLStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labelADLStatus.AutoSize = True
        Me.labelADLStatus.Location = New System.Drawing.Point(12, 348)
        Me.labelADLStatus.Name = "labelADLStatus"
        Me.labelADLStatus.Size = New System.Drawing.Size(0, 13)
        Me.labelADLStatus.TabIndex = 4
        Me.labelADLStatus.Tag = "DONTLOAD"
        '
        'GroupBoxSPNADL1
        '
        Me.GroupBoxSPNADL1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSPNADL1.Controls.Add(Me.CheckBoxADLSPNSetStatus1)
        Me.GroupBoxSPNADL1.Controls.Add(Me.CheckBoxADLSPN_Elab1)
        Me.GroupBoxSPNADL1.Controls.Add(Me.ComboBoxADLSPN_TYPE1)
        Me.GroupBoxSPNADL1.Controls.Add(Me.Label28)
        Me.GroupBoxSPNADL1.Controls.Add(Me.ComboBoxADLSPN_SRC1)
        Me.GroupBoxSPNADL1.Location = New System.Drawing.Point(525, 16)
        Me.GroupBoxSPNADL1.Name = "GroupBoxSPNADL1"
        Me.GroupBoxSPNADL1.Size = New System.Drawing.Size(221, 120)
        Me.GroupBoxSPNADL1.TabIndex = 90
        Me.GroupBoxSPNADL1.TabStop = False
        Me.GroupBoxSPNADL1.Tag = "DONTLOAD"
        Me.GroupBoxSPNADL1.Text = "SPN"
        '
        'CheckBoxADLSPNSetStatus1
        '
        Me.CheckBoxADLSPNSetStatus1.AutoSize = True
        Me.CheckBoxADLSPNSetStatus1.Location = New System.Drawing.Point(8, 21)
        Me.CheckBoxADLSPNSetStatus1.Name = "CheckBoxADLSPNSetStatus1"
        Me.CheckBoxADLSPNSetStatus1.Size = New System.Drawing.Size(128, 17)
        Me.CheckBoxADLSPNSetStatus1.TabIndex = 90
        Me.CheckBoxADLSPNSetStatus1.Tag = "TAG326"
        Me.CheckBoxADLSPNSetStatus1.Text = "Assegna lo stato ADL"
        Me.CheckBoxADLSPNSetStatus1.UseVisualStyleBackColor = True
        '
        'CheckBoxADLSPN_Elab1
        '
        Me.CheckBoxADLSPN_Elab1.AutoSize = True
        Me.CheckBoxADLSPN_Elab1.Location = New System.Drawing.Point(6, 96)
        Me.CheckBoxADLSPN_Elab1.Name = "CheckBoxADLSPN_Elab1"
        Me.CheckBoxADLSPN_Elab1.Size = New System.Drawing.Size(142, 17)
        Me.CheckBoxADLSPN_Elab1.TabIndex = 90
        Me.CheckBoxADLSPN_Elab1.Tag = "TAG150"
        Me.CheckBoxADLSPN_Elab1.Text = "Elabora anche fuori ADL"
        Me.CheckBoxADLSPN_Elab1.UseVisualStyleBackColor = True
        '
        'ComboBoxADLSPN_TYPE1
        '
        Me.ComboBoxADLSPN_TYPE1.FormattingEnabled = True
        Me.ComboBoxADLSPN_TYPE1.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxADLSPN_TYPE1.Location = New System.Drawing.Point(6, 46)
        Me.ComboBoxADLSPN_TYPE1.Name = "ComboBoxADLSPN_TYPE1"
        Me.ComboBoxADLSPN_TYPE1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxADLSPN_TYPE1.TabIndex = 87
        Me.ComboBoxADLSPN_TYPE1.Tag = "COSE9"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(139, 62)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 13)
        Me.Label28.TabIndex = 89
        Me.Label28.Tag = "TAG48"
        Me.Label28.Text = "Source SPN"
        '
        'ComboBoxADLSPN_SRC1
        '
        Me.ComboBoxADLSPN_SRC1.FormattingEnabled = True
        Me.ComboBoxADLSPN_SRC1.Location = New System.Drawing.Point(6, 70)
        Me.ComboBoxADLSPN_SRC1.Name = "ComboBoxADLSPN_SRC1"
        Me.ComboBoxADLSPN_SRC1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxADLSPN_SRC1.TabIndex = 88
        Me.ComboBoxADLSPN_SRC1.Tag = "DONTLOAD"
        '
        'ButtonADLDelete
        '
        Me.ButtonADLDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonADLDelete.Location = New System.Drawing.Point(443, 78)
        Me.ButtonADLDelete.Name = "ButtonADLDelete"
        Me.ButtonADLDelete.Size = New System.Drawing.Size(75, 23)
        Me.ButtonADLDelete.TabIndex = 3
        Me.ButtonADLDelete.Tag = "TAG40"
        Me.ButtonADLDelete.Text = "Elimina"
        Me.ButtonADLDelete.UseVisualStyleBackColor = True
        '
        'ButtonNewADL
        '
        Me.ButtonNewADL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonNewADL.Location = New System.Drawing.Point(443, 21)
        Me.ButtonNewADL.Name = "ButtonNewADL"
        Me.ButtonNewADL.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNewADL.TabIndex = 2
        Me.ButtonNewADL.Tag = "TAG39"
        Me.ButtonNewADL.Text = "Nuova"
        Me.ButtonNewADL.UseVisualStyleBackColor = True
        '
        'ButtonEditADL
        '
        Me.ButtonEditADL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEditADL.Location = New System.Drawing.Point(443, 50)
        Me.ButtonEditADL.Name = "ButtonEditADL"
        Me.ButtonEditADL.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEditADL.TabIndex = 2
        Me.ButtonEditADL.Tag = "TAG41"
        Me.ButtonEditADL.Text = "Modifica"
        Me.ButtonEditADL.UseVisualStyleBackColor = True
        '
        'ButtonADL_commit
        '
        Me.ButtonADL_commit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonADL_commit.Location = New System.Drawing.Point(671, 303)
        Me.ButtonADL_commit.Name = "ButtonADL_commit"
        Me.ButtonADL_commit.Size = New System.Drawing.Size(75, 55)
        Me.ButtonADL_commit.TabIndex = 1
        Me.ButtonADL_commit.Tag = "TAG42"
        Me.ButtonADL_commit.Text = "Conferma modifiche"
        Me.ButtonADL_commit.UseVisualStyleBackColor = True
        Me.ButtonADL_commit.Visible = False
        '
        'WBAdl
        '
        Me.WBAdl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WBAdl.Location = New System.Drawing.Point(11, 20)
        Me.WBAdl.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WBAdl.Name = "WBAdl"
        Me.WBAdl.Size = New System.Drawing.Size(422, 321)
        Me.WBAdl.TabIndex = 0
        Me.WBAdl.Tag = "DONTLOAD"
        '
        'DataGridViewADL
        '
        Me.DataGridViewADL.AllowUserToAddRows = False
        Me.DataGridViewADL.AllowUserToDeleteRows = False
        Me.DataGridViewADL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewADL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewADL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17})
        Me.DataGridViewADL.Location = New System.Drawing.Point(14, 37)
        Me.DataGridViewADL.Name = "DataGridViewADL"
        Me.DataGridViewADL.RowHeadersVisible = False
        Me.DataGridViewADL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewADL.Size = New System.Drawing.Size(750, 248)
        Me.DataGridViewADL.TabIndex = 34
        Me.DataGridViewADL.Tag = "TAG49"
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "DESCRIZIONE"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.HeaderText = "ATTIVA"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.HeaderText = "ACT ora"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "ACT data"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "ACT weekday"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Ora start"
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        Me.Column8.HeaderText = "Ora stop"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        Me.Column9.HeaderText = "Data start"
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column10
        '
        Me.Column10.HeaderText = "Data stop"
        Me.Column10.Name = "Column10"
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column11
        '
        Me.Column11.HeaderText = "Lunedì"
        Me.Column11.Name = "Column11"
        '
        'Column12
        '
        Me.Column12.HeaderText = "Martedì"
        Me.Column12.Name = "Column12"
        '
        'Column13
        '
        Me.Column13.HeaderText = "Mercoledì"
        Me.Column13.Name = "Column13"
        '
        'Column14
        '
        Me.Column14.HeaderText = "Giovedì"
        Me.Column14.Name = "Column14"
        '
        'Column15
        '
        Me.Column15.HeaderText = "Venerdì"
        Me.Column15.Name = "Column15"
        '
        'Column16
        '
        Me.Column16.HeaderText = "Sabato"
        Me.Column16.Name = "Column16"
        '
        'Column17
        '
        Me.Column17.HeaderText = "Domenica"
        Me.Column17.Name = "Column17"
        '
        'RBAdl
        '
        Me.RBAdl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBAdl.Location = New System.Drawing.Point(560, 743)
        Me.RBAdl.Name = "RBAdl"
        Me.RBAdl.Size = New System.Drawing.Size(99, 23)
        Me.RBAdl.TabIndex = 33
        Me.RBAdl.Tag = "TAG37"
        Me.RBAdl.Text = "Leggi"
        Me.RBAdl.UseVisualStyleBackColor = True
        '
        'BSalvaADLsuMELVARIA
        '
        Me.BSalvaADLsuMELVARIA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BSalvaADLsuMELVARIA.Location = New System.Drawing.Point(665, 743)
        Me.BSalvaADLsuMELVARIA.Name = "BSalvaADLsuMELVARIA"
        Me.BSalvaADLsuMELVARIA.Size = New System.Drawing.Size(99, 23)
        Me.BSalvaADLsuMELVARIA.TabIndex = 4
        Me.BSalvaADLsuMELVARIA.Tag = "TAG38"
        Me.BSalvaADLsuMELVARIA.Text = "Scrivi"
        Me.BSalvaADLsuMELVARIA.UseVisualStyleBackColor = True
        '
        'BAdl
        '
        Me.BAdl.Location = New System.Drawing.Point(12, 318)
        Me.BAdl.Name = "BAdl"
        Me.BAdl.Size = New System.Drawing.Size(107, 23)
        Me.BAdl.TabIndex = 44
        Me.BAdl.Tag = "BTSE1"
        Me.BAdl.Text = "ADL"
        Me.BAdl.UseVisualStyleBackColor = True
        '
        'GBGestioneETS
        '
        Me.GBGestioneETS.Controls.Add(Me.Label172)
        Me.GBGestioneETS.Controls.Add(Me.TBContatoreAuxTOFF)
        Me.GBGestioneETS.Controls.Add(Me.Label173)
        Me.GBGestioneETS.Controls.Add(Me.TBContatoreAuxTON)
        Me.GBGestioneETS.Controls.Add(Me.Label174)
        Me.GBGestioneETS.Controls.Add(Me.CBContatoreAuxSel)
        Me.GBGestioneETS.Controls.Add(Me.CBLogOutAbs)
        Me.GBGestioneETS.Controls.Add(Me.CBQONAbs)
        Me.GBGestioneETS.Controls.Add(Me.CBWRKAbs)
        Me.GBGestioneETS.Controls.Add(Me.ComboBoxLogoutOpzMode)
        Me.GBGestioneETS.Controls.Add(Me.ComboBoxQonOpzMode)
        Me.GBGestioneETS.Controls.Add(Me.ComboBoxWrkOpzMode)
        Me.GBGestioneETS.Controls.Add(Me.PanelCompSPNLOGOUT)
        Me.GBGestioneETS.Controls.Add(Me.PanelCompSPNQON)
        Me.GBGestioneETS.Controls.Add(Me.PanelCompSPNWRK)
        Me.GBGestioneETS.Controls.Add(Me.Label34)
        Me.GBGestioneETS.Controls.Add(Me.Label33)
        Me.GBGestioneETS.Controls.Add(Me.DGWStatiWRK)
        Me.GBGestioneETS.Controls.Add(Me.Label46)
        Me.GBGestioneETS.Controls.Add(Me.TBQONRitardoOFF)
        Me.GBGestioneETS.Controls.Add(Me.Label45)
        Me.GBGestioneETS.Controls.Add(Me.TBWRKRitardoOFF)
        Me.GBGestioneETS.Controls.Add(Me.Label44)
        Me.GBGestioneETS.Controls.Add(Me.TBQONRitardoON)
        Me.GBGestioneETS.Controls.Add(Me.Label43)
        Me.GBGestioneETS.Controls.Add(Me.TBWRKRitardoON)
        Me.GBGestioneETS.Controls.Add(Me.CBQONPolarit)
        Me.GBGestioneETS.Controls.Add(Me.CBQONSPN)
        Me.GBGestioneETS.Controls.Add(Me.CBQONSourceComparatore)
        Me.GBGestioneETS.Controls.Add(Me.Label40)
        Me.GBGestioneETS.Controls.Add(Me.DGWStatiQON)
        Me.GBGestioneETS.Controls.Add(Me.TBQONSogliaComparatore)
        Me.GBGestioneETS.Controls.Add(Me.Label41)
        Me.GBGestioneETS.Controls.Add(Me.Label42)
        Me.GBGestioneETS.Controls.Add(Me.CBWRKPolarit)
        Me.GBGestioneETS.Controls.Add(Me.CBWRKNSPN)
        Me.GBGestioneETS.Controls.Add(Me.CBWRKSourceComparatore)
        Me.GBGestioneETS.Controls.Add(Me.Label27)
        Me.GBGestioneETS.Controls.Add(Me.TBWRKSogliaComparatore)
        Me.GBGestioneETS.Controls.Add(Me.LMMDCAvvioMotore)
        Me.GBGestioneETS.Controls.Add(Me.LMDTWKESelezione)
        Me.GBGestioneETS.Controls.Add(Me.Label65)
        Me.GBGestioneETS.Controls.Add(Me.DGWStatiLogOut)
        Me.GBGestioneETS.Controls.Add(Me.CBLogOutSourceComparatore)
        Me.GBGestioneETS.Controls.Add(Me.BLeggiGestETS)
        Me.GBGestioneETS.Controls.Add(Me.BSalvaGestETS)
        Me.GBGestioneETS.Controls.Add(Me.CBLogOutSPN)
        Me.GBGestioneETS.Controls.Add(Me.TBLogOutRitardoOFF)
        Me.GBGestioneETS.Controls.Add(Me.Label57)
        Me.GBGestioneETS.Controls.Add(Me.CBLogOutPolarit)
        Me.GBGestioneETS.Controls.Add(Me.TBLogOutSogliaComparatore)
        Me.GBGestioneETS.Location = New System.Drawing.Point(130, 12)
        Me.GBGestioneETS.Name = "GBGestioneETS"
        Me.GBGestioneETS.Size = New System.Drawing.Size(775, 735)
        Me.GBGestioneETS.TabIndex = 53
        Me.GBGestioneETS.TabStop = False
        Me.GBGestioneETS.Tag = "GRSE11"
        Me.GBGestioneETS.Text = "Attivazione profili e stati"
        Me.GBGestioneETS.Visible = False
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(350, 642)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(70, 13)
        Me.Label172.TabIndex = 104
        Me.Label172.Tag = "LBSE34"
        Me.Label172.Text = "Ritardo off (s)"
        '
        'TBContatoreAuxTOFF
        '
        Me.TBContatoreAuxTOFF.Location = New System.Drawing.Point(219, 635)
        Me.TBContatoreAuxTOFF.Name = "TBContatoreAuxTOFF"
        Me.TBContatoreAuxTOFF.Size = New System.Drawing.Size(120, 20)
        Me.TBContatoreAuxTOFF.TabIndex = 102
        Me.TBContatoreAuxTOFF.Tag = "DONTLOAD"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(350, 619)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(70, 13)
        Me.Label173.TabIndex = 103
        Me.Label173.Tag = "LBSE32"
        Me.Label173.Text = "Ritardo on (s)"
        '
        'TBContatoreAuxTON
        '
        Me.TBContatoreAuxTON.Location = New System.Drawing.Point(219, 612)
        Me.TBContatoreAuxTON.Name = "TBContatoreAuxTON"
        Me.TBContatoreAuxTON.Size = New System.Drawing.Size(120, 20)
        Me.TBContatoreAuxTON.TabIndex = 101
        Me.TBContatoreAuxTON.Tag = "DONTLOAD"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(12, 615)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(75, 13)
        Me.Label174.TabIndex = 100
        Me.Label174.Tag = "TAG367"
        Me.Label174.Text = "Contaore AUX"
        '
        'CBContatoreAuxSel
        '
        Me.CBContatoreAuxSel.FormattingEnabled = True
        Me.CBContatoreAuxSel.Items.AddRange(New Object() {"Disattivo", "Comparatore 1", "Comparatore 2", "Comparatore 3"})
        Me.CBContatoreAuxSel.Location = New System.Drawing.Point(91, 612)
        Me.CBContatoreAuxSel.Name = "CBContatoreAuxSel"
        Me.CBContatoreAuxSel.Size = New System.Drawing.Size(121, 21)
        Me.CBContatoreAuxSel.TabIndex = 99
        Me.CBContatoreAuxSel.Tag = "TAG366"
        '
        'CBLogOutAbs
        '
        Me.CBLogOutAbs.DropDownWidth = 150
        Me.CBLogOutAbs.FormattingEnabled = True
        Me.CBLogOutAbs.Items.AddRange(New Object() {"Valore reale (con segno)", "Valore assoluto (senza segno)"})
        Me.CBLogOutAbs.Location = New System.Drawing.Point(15, 532)
        Me.CBLogOutAbs.Name = "CBLogOutAbs"
        Me.CBLogOutAbs.Size = New System.Drawing.Size(121, 21)
        Me.CBLogOutAbs.TabIndex = 98
        Me.CBLogOutAbs.Tag = "TAG365"
        '
        'CBQONAbs
        '
        Me.CBQONAbs.DropDownWidth = 150
        Me.CBQONAbs.FormattingEnabled = True
        Me.CBQONAbs.Items.AddRange(New Object() {"Valore reale (con segno)", "Valore assoluto (senza segno)"})
        Me.CBQONAbs.Location = New System.Drawing.Point(13, 347)
        Me.CBQONAbs.Name = "CBQONAbs"
        Me.CBQONAbs.Size = New System.Drawing.Size(121, 21)
        Me.CBQONAbs.TabIndex = 97
        Me.CBQONAbs.Tag = "TAG365"
        '
        'CBWRKAbs
        '
        Me.CBWRKAbs.DropDownWidth = 150
        Me.CBWRKAbs.FormattingEnabled = True
        Me.CBWRKAbs.Items.AddRange(New Object() {"Valore reale (con segno)", "Valore assoluto (senza segno)"})
        Me.CBWRKAbs.Location = New System.Drawing.Point(13, 169)
        Me.CBWRKAbs.Name = "CBWRKAbs"
        Me.CBWRKAbs.Size = New System.Drawing.Size(121, 21)
        Me.CBWRKAbs.TabIndex = 96
        Me.CBWRKAbs.Tag = "TAG365"
        '
        'ComboBoxLogoutOpzMode
        '
        Me.ComboBoxLogoutOpzMode.FormattingEnabled = True
        Me.ComboBoxLogoutOpzMode.Items.AddRange(New Object() {"ALMENO una condizione vera", "TUTTE le condizioni vere"})
        Me.ComboBoxLogoutOpzMode.Location = New System.Drawing.Point(373, 408)
        Me.ComboBoxLogoutOpzMode.Name = "ComboBoxLogoutOpzMode"
        Me.ComboBoxLogoutOpzMode.Size = New System.Drawing.Size(219, 21)
        Me.ComboBoxLogoutOpzMode.TabIndex = 95
        Me.ComboBoxLogoutOpzMode.Tag = "TAG344"
        '
        'ComboBoxQonOpzMode
        '
        Me.ComboBoxQonOpzMode.FormattingEnabled = True
        Me.ComboBoxQonOpzMode.Items.AddRange(New Object() {"ALMENO una condizione vera", "TUTTE le condizioni vere"})
        Me.ComboBoxQonOpzMode.Location = New System.Drawing.Point(373, 227)
        Me.ComboBoxQonOpzMode.Name = "ComboBoxQonOpzMode"
        Me.ComboBoxQonOpzMode.Size = New System.Drawing.Size(219, 21)
        Me.ComboBoxQonOpzMode.TabIndex = 94
        Me.ComboBoxQonOpzMode.Tag = "TAG344"
        '
        'ComboBoxWrkOpzMode
        '
        Me.ComboBoxWrkOpzMode.FormattingEnabled = True
        Me.ComboBoxWrkOpzMode.Items.AddRange(New Object() {"ALMENO una condizione vera", "TUTTE le condizioni vere"})
        Me.ComboBoxWrkOpzMode.Location = New System.Drawing.Point(545, 51)
        Me.ComboBoxWrkOpzMode.Name = "ComboBoxWrkOpzMode"
        Me.ComboBoxWrkOpzMode.Size = New System.Drawing.Size(219, 21)
        Me.ComboBoxWrkOpzMode.TabIndex = 93
        Me.ComboBoxWrkOpzMode.Tag = "TAG344"
        '
        'PanelCompSPNLOGOUT
        '
        Me.PanelCompSPNLOGOUT.Controls.Add(Me.ComboBoxCompSPNLOGOUTType)
        Me.PanelCompSPNLOGOUT.Controls.Add(Me.Label162)
        Me.PanelCompSPNLOGOUT.Controls.Add(Me.ComboBoxCompSPNLOGOUTSource)
        Me.PanelCompSPNLOGOUT.Controls.Add(Me.Label163)
        Me.PanelCompSPNLOGOUT.Controls.Add(Me.CheckBoxCompSPNLOGOUTEna)
        Me.PanelCompSPNLOGOUT.Location = New System.Drawing.Point(249, 460)
        Me.PanelCompSPNLOGOUT.Name = "PanelCompSPNLOGOUT"
        Me.PanelCompSPNLOGOUT.Size = New System.Drawing.Size(211, 72)
        Me.PanelCompSPNLOGOUT.TabIndex = 92
        Me.PanelCompSPNLOGOUT.Tag = "DONTLOAD"
        '
        'ComboBoxCompSPNLOGOUTType
        '
        Me.ComboBoxCompSPNLOGOUTType.FormattingEnabled = True
        Me.ComboBoxCompSPNLOGOUTType.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxCompSPNLOGOUTType.Location = New System.Drawing.Point(3, 22)
        Me.ComboBoxCompSPNLOGOUTType.Name = "ComboBoxCompSPNLOGOUTType"
        Me.ComboBoxCompSPNLOGOUTType.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCompSPNLOGOUTType.TabIndex = 91
        Me.ComboBoxCompSPNLOGOUTType.Tag = "COSE28"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(130, 52)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(29, 13)
        Me.Label162.TabIndex = 89
        Me.Label162.Tag = "BTMA12"
        Me.Label162.Text = "SPN"
        '
        'ComboBoxCompSPNLOGOUTSource
        '
        Me.ComboBoxCompSPNLOGOUTSource.FormattingEnabled = True
        Me.ComboBoxCompSPNLOGOUTSource.Location = New System.Drawing.Point(3, 48)
        Me.ComboBoxCompSPNLOGOUTSource.Name = "ComboBoxCompSPNLOGOUTSource"
        Me.ComboBoxCompSPNLOGOUTSource.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCompSPNLOGOUTSource.TabIndex = 90
        Me.ComboBoxCompSPNLOGOUTSource.Tag = "COSE9"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(130, 27)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(52, 13)
        Me.Label163.TabIndex = 88
        Me.Label163.Tag = "TAG337"
        Me.Label163.Text = "Categoria"
        '
        'CheckBoxCompSPNLOGOUTEna
        '
        Me.CheckBoxCompSPNLOGOUTEna.AutoSize = True
        Me.CheckBoxCompSPNLOGOUTEna.Location = New System.Drawing.Point(3, 4)
        Me.CheckBoxCompSPNLOGOUTEna.Name = "CheckBoxCompSPNLOGOUTEna"
        Me.CheckBoxCompSPNLOGOUTEna.Size = New System.Drawing.Size(129, 17)
        Me.CheckBoxCompSPNLOGOUTEna.TabIndex = 0
        Me.CheckBoxCompSPNLOGOUTEna.Tag = "TAG338"
        Me.CheckBoxCompSPNLOGOUTEna.Text = "Usa SPN come soglia"
        Me.CheckBoxCompSPNLOGOUTEna.UseVisualStyleBackColor = True
        '
        'PanelCompSPNQON
        '
        Me.PanelCompSPNQON.Controls.Add(Me.ComboBoxCompSPNQONType)
        Me.PanelCompSPNQON.Controls.Add(Me.Label160)
        Me.PanelCompSPNQON.Controls.Add(Me.ComboBoxCompSPNQONSource)
        Me.PanelCompSPNQON.Controls.Add(Me.Label161)
        Me.PanelCompSPNQON.Controls.Add(Me.CheckBoxCompSPNQONEna)
        Me.PanelCompSPNQON.Location = New System.Drawing.Point(249, 275)
        Me.PanelCompSPNQON.Name = "PanelCompSPNQON"
        Me.PanelCompSPNQON.Size = New System.Drawing.Size(211, 72)
        Me.PanelCompSPNQON.TabIndex = 88
        Me.PanelCompSPNQON.Tag = "DONTLOAD"
        '
        'ComboBoxCompSPNQONType
        '
        Me.ComboBoxCompSPNQONType.FormattingEnabled = True
        Me.ComboBoxCompSPNQONType.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxCompSPNQONType.Location = New System.Drawing.Point(3, 22)
        Me.ComboBoxCompSPNQONType.Name = "ComboBoxCompSPNQONType"
        Me.ComboBoxCompSPNQONType.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCompSPNQONType.TabIndex = 91
        Me.ComboBoxCompSPNQONType.Tag = "COSE28"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(130, 52)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(29, 13)
        Me.Label160.TabIndex = 89
        Me.Label160.Tag = "BTMA12"
        Me.Label160.Text = "SPN"
        '
        'ComboBoxCompSPNQONSource
        '
        Me.ComboBoxCompSPNQONSource.FormattingEnabled = True
        Me.ComboBoxCompSPNQONSource.Location = New System.Drawing.Point(3, 48)
        Me.ComboBoxCompSPNQONSource.Name = "ComboBoxCompSPNQONSource"
        Me.ComboBoxCompSPNQONSource.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCompSPNQONSource.TabIndex = 90
        Me.ComboBoxCompSPNQONSource.Tag = "COSE9"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(130, 27)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(52, 13)
        Me.Label161.TabIndex = 88
        Me.Label161.Tag = "TAG337"
        Me.Label161.Text = "Categoria"
        '
        'CheckBoxCompSPNQONEna
        '
        Me.CheckBoxCompSPNQONEna.AutoSize = True
        Me.CheckBoxCompSPNQONEna.Location = New System.Drawing.Point(3, 4)
        Me.CheckBoxCompSPNQONEna.Name = "CheckBoxCompSPNQONEna"
        Me.CheckBoxCompSPNQONEna.Size = New System.Drawing.Size(129, 17)
        Me.CheckBoxCompSPNQONEna.TabIndex = 0
        Me.CheckBoxCompSPNQONEna.Tag = "TAG338"
        Me.CheckBoxCompSPNQONEna.Text = "Usa SPN come soglia"
        Me.CheckBoxCompSPNQONEna.UseVisualStyleBackColor = True
        '
        'PanelCompSPNWRK
        '
        Me.PanelCompSPNWRK.Controls.Add(Me.ComboBoxCompSPNWRKType)
        Me.PanelCompSPNWRK.Controls.Add(Me.Label159)
        Me.PanelCompSPNWRK.Controls.Add(Me.ComboBoxCompSPNWRKSource)
        Me.PanelCompSPNWRK.Controls.Add(Me.Label158)
        Me.PanelCompSPNWRK.Controls.Add(Me.CheckBoxCompSPNWRKEna)
        Me.PanelCompSPNWRK.Location = New System.Drawing.Point(249, 98)
        Me.PanelCompSPNWRK.Name = "PanelCompSPNWRK"
        Me.PanelCompSPNWRK.Size = New System.Drawing.Size(211, 72)
        Me.PanelCompSPNWRK.TabIndex = 87
        Me.PanelCompSPNWRK.Tag = "DONTLOAD"
        '
        'ComboBoxCompSPNWRKType
        '
        Me.ComboBoxCompSPNWRKType.FormattingEnabled = True
        Me.ComboBoxCompSPNWRKType.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.ComboBoxCompSPNWRKType.Location = New System.Drawing.Point(3, 22)
        Me.ComboBoxCompSPNWRKType.Name = "ComboBoxCompSPNWRKType"
        Me.ComboBoxCompSPNWRKType.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCompSPNWRKType.TabIndex = 91
        Me.ComboBoxCompSPNWRKType.Tag = "COSE28"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(130, 52)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(29, 13)
        Me.Label159.TabIndex = 89
        Me.Label159.Tag = "BTMA12"
        Me.Label159.Text = "SPN"
        '
        'ComboBoxCompSPNWRKSource
        '
        Me.ComboBoxCompSPNWRKSource.FormattingEnabled = True
        Me.ComboBoxCompSPNWRKSource.Location = New System.Drawing.Point(3, 48)
        Me.ComboBoxCompSPNWRKSource.Name = "ComboBoxCompSPNWRKSource"
        Me.ComboBoxCompSPNWRKSource.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCompSPNWRKSource.TabIndex = 90
        Me.ComboBoxCompSPNWRKSource.Tag = "COSE9"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(130, 27)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(52, 13)
        Me.Label158.TabIndex = 88
        Me.Label158.Tag = "TAG337"
        Me.Label158.Text = "Categoria"
        '
        'CheckBoxCompSPNWRKEna
        '
        Me.CheckBoxCompSPNWRKEna.AutoSize = True
        Me.CheckBoxCompSPNWRKEna.Location = New System.Drawing.Point(3, 4)
        Me.CheckBoxCompSPNWRKEna.Name = "CheckBoxCompSPNWRKEna"
        Me.CheckBoxCompSPNWRKEna.Size = New System.Drawing.Size(129, 17)
        Me.CheckBoxCompSPNWRKEna.TabIndex = 0
        Me.CheckBoxCompSPNWRKEna.Tag = "TAG338"
        Me.CheckBoxCompSPNWRKEna.Text = "Usa SPN come soglia"
        Me.CheckBoxCompSPNWRKEna.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(145, 492)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(103, 13)
        Me.Label34.TabIndex = 86
        Me.Label34.Tag = "LBSE21"
        Me.Label34.Text = "Source comparatore"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(144, 469)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(98, 13)
        Me.Label33.TabIndex = 85
        Me.Label33.Tag = "LBSE20"
        Me.Label33.Text = "Soglia comparatore"
        '
        'DGWStatiWRK
        '
        Me.DGWStatiWRK.AllowUserToAddRows = False
        Me.DGWStatiWRK.AllowUserToDeleteRows = False
        Me.DGWStatiWRK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWStatiWRK.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.STATIACTIVE, Me.ST1, Me.ST2, Me.ST3, Me.ST4, Me.ST5, Me.ST6, Me.ST7})
        Me.DGWStatiWRK.Location = New System.Drawing.Point(14, 51)
        Me.DGWStatiWRK.Name = "DGWStatiWRK"
        Me.DGWStatiWRK.Size = New System.Drawing.Size(525, 44)
        Me.DGWStatiWRK.TabIndex = 61
        Me.DGWStatiWRK.Tag = "GDSE6"
        '
        'STATIACTIVE
        '
        Me.STATIACTIVE.HeaderText = "AE"
        Me.STATIACTIVE.Name = "STATIACTIVE"
        Me.STATIACTIVE.Width = 60
        '
        'ST1
        '
        Me.ST1.HeaderText = "COMP"
        Me.ST1.Name = "ST1"
        Me.ST1.Width = 50
        '
        'ST2
        '
        Me.ST2.HeaderText = "WRK da MDC"
        Me.ST2.Name = "ST2"
        '
        'ST3
        '
        Me.ST3.HeaderText = "IN1"
        Me.ST3.Name = "ST3"
        Me.ST3.Width = 50
        '
        'ST4
        '
        Me.ST4.HeaderText = "IN2"
        Me.ST4.Name = "ST4"
        Me.ST4.Width = 50
        '
        'ST5
        '
        Me.ST5.HeaderText = "IN3"
        Me.ST5.Name = "ST5"
        Me.ST5.Width = 50
        '
        'ST6
        '
        Me.ST6.HeaderText = "IN4"
        Me.ST6.Name = "ST6"
        Me.ST6.Width = 50
        '
        'ST7
        '
        Me.ST7.HeaderText = "UTENTE"
        Me.ST7.Name = "ST7"
        Me.ST7.Width = 70
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(592, 305)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(70, 13)
        Me.Label46.TabIndex = 84
        Me.Label46.Tag = "LBSE34"
        Me.Label46.Text = "Ritardo off (s)"
        '
        'TBQONRitardoOFF
        '
        Me.TBQONRitardoOFF.Location = New System.Drawing.Point(466, 299)
        Me.TBQONRitardoOFF.Name = "TBQONRitardoOFF"
        Me.TBQONRitardoOFF.Size = New System.Drawing.Size(121, 20)
        Me.TBQONRitardoOFF.TabIndex = 74
        Me.TBQONRitardoOFF.Tag = "DONTLOAD"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(592, 127)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(70, 13)
        Me.Label45.TabIndex = 83
        Me.Label45.Tag = "LBSE33"
        Me.Label45.Text = "Ritardo off (s)"
        '
        'TBWRKRitardoOFF
        '
        Me.TBWRKRitardoOFF.Location = New System.Drawing.Point(466, 121)
        Me.TBWRKRitardoOFF.Name = "TBWRKRitardoOFF"
        Me.TBWRKRitardoOFF.Size = New System.Drawing.Size(120, 20)
        Me.TBWRKRitardoOFF.TabIndex = 67
        Me.TBWRKRitardoOFF.Tag = "DONTLOAD"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(592, 282)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 13)
        Me.Label44.TabIndex = 82
        Me.Label44.Tag = "LBSE32"
        Me.Label44.Text = "Ritardo on (s)"
        '
        'TBQONRitardoON
        '
        Me.TBQONRitardoON.Location = New System.Drawing.Point(466, 276)
        Me.TBQONRitardoON.Name = "TBQONRitardoON"
        Me.TBQONRitardoON.Size = New System.Drawing.Size(121, 20)
        Me.TBQONRitardoON.TabIndex = 73
        Me.TBQONRitardoON.Tag = "DONTLOAD"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(592, 104)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 13)
        Me.Label43.TabIndex = 81
        Me.Label43.Tag = "LBSE31"
        Me.Label43.Text = "Ritardo on (s)"
        '
        'TBWRKRitardoON
        '
        Me.TBWRKRitardoON.Location = New System.Drawing.Point(466, 98)
        Me.TBWRKRitardoON.Name = "TBWRKRitardoON"
        Me.TBWRKRitardoON.Size = New System.Drawing.Size(120, 20)
        Me.TBWRKRitardoON.TabIndex = 66
        Me.TBWRKRitardoON.Tag = "DONTLOAD"
        '
        'CBQONPolarit
        '
        Me.CBQONPolarit.FormattingEnabled = True
        Me.CBQONPolarit.Items.AddRange(New Object() {"POL -", "POL +"})
        Me.CBQONPolarit.Location = New System.Drawing.Point(80, 276)
        Me.CBQONPolarit.Name = "CBQONPolarit"
        Me.CBQONPolarit.Size = New System.Drawing.Size(54, 21)
        Me.CBQONPolarit.TabIndex = 70
        Me.CBQONPolarit.Tag = "COSE27"
        '
        'CBQONSPN
        '
        Me.CBQONSPN.FormattingEnabled = True
        Me.CBQONSPN.Location = New System.Drawing.Point(68, 323)
        Me.CBQONSPN.Name = "CBQONSPN"
        Me.CBQONSPN.Size = New System.Drawing.Size(66, 21)
        Me.CBQONSPN.TabIndex = 72
        Me.CBQONSPN.Tag = "DONTLOAD"
        '
        'CBQONSourceComparatore
        '
        Me.CBQONSourceComparatore.FormattingEnabled = True
        Me.CBQONSourceComparatore.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.CBQONSourceComparatore.Location = New System.Drawing.Point(13, 299)
        Me.CBQONSourceComparatore.Name = "CBQONSourceComparatore"
        Me.CBQONSourceComparatore.Size = New System.Drawing.Size(121, 21)
        Me.CBQONSourceComparatore.TabIndex = 71
        Me.CBQONSourceComparatore.Tag = "COSE28"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(145, 303)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(103, 13)
        Me.Label40.TabIndex = 80
        Me.Label40.Tag = "LBSE28"
        Me.Label40.Text = "Source comparatore"
        '
        'DGWStatiQON
        '
        Me.DGWStatiQON.AllowUserToAddRows = False
        Me.DGWStatiQON.AllowUserToDeleteRows = False
        Me.DGWStatiQON.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWStatiQON.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewCheckBoxColumn6})
        Me.DGWStatiQON.Location = New System.Drawing.Point(14, 226)
        Me.DGWStatiQON.Name = "DGWStatiQON"
        Me.DGWStatiQON.Size = New System.Drawing.Size(354, 44)
        Me.DGWStatiQON.TabIndex = 68
        Me.DGWStatiQON.Tag = "GDSE5"
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "AE"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 50
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "COMP"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Width = 50
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "IN1"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Width = 50
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "IN2"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Width = 60
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = "IN3"
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Width = 50
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.HeaderText = "IN4"
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Width = 50
        '
        'TBQONSogliaComparatore
        '
        Me.TBQONSogliaComparatore.Location = New System.Drawing.Point(13, 276)
        Me.TBQONSogliaComparatore.Name = "TBQONSogliaComparatore"
        Me.TBQONSogliaComparatore.Size = New System.Drawing.Size(67, 20)
        Me.TBQONSogliaComparatore.TabIndex = 69
        Me.TBQONSogliaComparatore.Tag = "DONTLOAD"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(145, 283)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 13)
        Me.Label41.TabIndex = 79
        Me.Label41.Tag = "LBSE29"
        Me.Label41.Text = "Soglia comparatore"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 209)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 13)
        Me.Label42.TabIndex = 78
        Me.Label42.Tag = "LBSE30"
        Me.Label42.Text = "Attivazione Profilo 0"
        '
        'CBWRKPolarit
        '
        Me.CBWRKPolarit.FormattingEnabled = True
        Me.CBWRKPolarit.Items.AddRange(New Object() {"POL -", "POL +"})
        Me.CBWRKPolarit.Location = New System.Drawing.Point(80, 98)
        Me.CBWRKPolarit.Name = "CBWRKPolarit"
        Me.CBWRKPolarit.Size = New System.Drawing.Size(54, 21)
        Me.CBWRKPolarit.TabIndex = 63
        Me.CBWRKPolarit.Tag = "COSE32"
        '
        'CBWRKNSPN
        '
        Me.CBWRKNSPN.FormattingEnabled = True
        Me.CBWRKNSPN.Location = New System.Drawing.Point(68, 145)
        Me.CBWRKNSPN.Name = "CBWRKNSPN"
        Me.CBWRKNSPN.Size = New System.Drawing.Size(66, 21)
        Me.CBWRKNSPN.TabIndex = 65
        Me.CBWRKNSPN.Tag = "DONTLOAD"
        '
        'CBWRKSourceComparatore
        '
        Me.CBWRKSourceComparatore.FormattingEnabled = True
        Me.CBWRKSourceComparatore.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.CBWRKSourceComparatore.Location = New System.Drawing.Point(13, 121)
        Me.CBWRKSourceComparatore.Name = "CBWRKSourceComparatore"
        Me.CBWRKSourceComparatore.Size = New System.Drawing.Size(121, 21)
        Me.CBWRKSourceComparatore.TabIndex = 64
        Me.CBWRKSourceComparatore.Tag = "COSE9"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(145, 125)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 13)
        Me.Label27.TabIndex = 77
        Me.Label27.Tag = "LBSE13"
        Me.Label27.Text = "Source comparatore"
        '
        'TBWRKSogliaComparatore
        '
        Me.TBWRKSogliaComparatore.Location = New System.Drawing.Point(13, 98)
        Me.TBWRKSogliaComparatore.Name = "TBWRKSogliaComparatore"
        Me.TBWRKSogliaComparatore.Size = New System.Drawing.Size(67, 20)
        Me.TBWRKSogliaComparatore.TabIndex = 62
        Me.TBWRKSogliaComparatore.Tag = "DONTLOAD"
        '
        'LMMDCAvvioMotore
        '
        Me.LMMDCAvvioMotore.AutoSize = True
        Me.LMMDCAvvioMotore.Location = New System.Drawing.Point(145, 105)
        Me.LMMDCAvvioMotore.Name = "LMMDCAvvioMotore"
        Me.LMMDCAvvioMotore.Size = New System.Drawing.Size(98, 13)
        Me.LMMDCAvvioMotore.TabIndex = 76
        Me.LMMDCAvvioMotore.Tag = "LBSE107"
        Me.LMMDCAvvioMotore.Text = "Soglia comparatore"
        '
        'LMDTWKESelezione
        '
        Me.LMDTWKESelezione.AutoSize = True
        Me.LMDTWKESelezione.Location = New System.Drawing.Point(12, 35)
        Me.LMDTWKESelezione.Name = "LMDTWKESelezione"
        Me.LMDTWKESelezione.Size = New System.Drawing.Size(100, 13)
        Me.LMDTWKESelezione.TabIndex = 75
        Me.LMDTWKESelezione.Tag = "LBSE106"
        Me.LMDTWKESelezione.Text = "Attivazione Profilo 1"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(14, 389)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(80, 13)
        Me.Label65.TabIndex = 60
        Me.Label65.Tag = "LBSE52"
        Me.Label65.Text = "Session Logout"
        '
        'DGWStatiLogOut
        '
        Me.DGWStatiLogOut.AllowUserToAddRows = False
        Me.DGWStatiLogOut.AllowUserToDeleteRows = False
        Me.DGWStatiLogOut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWStatiLogOut.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn7, Me.DataGridViewCheckBoxColumn10, Me.DataGridViewCheckBoxColumn11, Me.DataGridViewCheckBoxColumn12, Me.DataGridViewCheckBoxColumn13, Me.DataGridViewCheckBoxColumn14})
        Me.DGWStatiLogOut.Location = New System.Drawing.Point(15, 408)
        Me.DGWStatiLogOut.Name = "DGWStatiLogOut"
        Me.DGWStatiLogOut.Size = New System.Drawing.Size(354, 44)
        Me.DGWStatiLogOut.TabIndex = 7
        Me.DGWStatiLogOut.Tag = "GDSE4"
        '
        'DataGridViewCheckBoxColumn7
        '
        Me.DataGridViewCheckBoxColumn7.HeaderText = "AE"
        Me.DataGridViewCheckBoxColumn7.Name = "DataGridViewCheckBoxColumn7"
        Me.DataGridViewCheckBoxColumn7.Width = 60
        '
        'DataGridViewCheckBoxColumn10
        '
        Me.DataGridViewCheckBoxColumn10.HeaderText = "COMP"
        Me.DataGridViewCheckBoxColumn10.Name = "DataGridViewCheckBoxColumn10"
        Me.DataGridViewCheckBoxColumn10.Width = 50
        '
        'DataGridViewCheckBoxColumn11
        '
        Me.DataGridViewCheckBoxColumn11.HeaderText = "IN1"
        Me.DataGridViewCheckBoxColumn11.Name = "DataGridViewCheckBoxColumn11"
        Me.DataGridViewCheckBoxColumn11.Width = 50
        '
        'DataGridViewCheckBoxColumn12
        '
        Me.DataGridViewCheckBoxColumn12.HeaderText = "IN2"
        Me.DataGridViewCheckBoxColumn12.Name = "DataGridViewCheckBoxColumn12"
        Me.DataGridViewCheckBoxColumn12.Width = 50
        '
        'DataGridViewCheckBoxColumn13
        '
        Me.DataGridViewCheckBoxColumn13.HeaderText = "IN3"
        Me.DataGridViewCheckBoxColumn13.Name = "DataGridViewCheckBoxColumn13"
        Me.DataGridViewCheckBoxColumn13.Width = 50
        '
        'DataGridViewCheckBoxColumn14
        '
        Me.DataGridViewCheckBoxColumn14.HeaderText = "IN4"
        Me.DataGridViewCheckBoxColumn14.Name = "DataGridViewCheckBoxColumn14"
        Me.DataGridViewCheckBoxColumn14.Width = 50
        '
        'CBLogOutSourceComparatore
        '
        Me.CBLogOutSourceComparatore.FormattingEnabled = True
        Me.CBLogOutSourceComparatore.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        Me.CBLogOutSourceComparatore.Location = New System.Drawing.Point(15, 485)
        Me.CBLogOutSourceComparatore.Name = "CBLogOutSourceComparatore"
        Me.CBLogOutSourceComparatore.Size = New System.Drawing.Size(121, 21)
        Me.CBLogOutSourceComparatore.TabIndex = 10
        Me.CBLogOutSourceComparatore.Tag = "COSE9"
        '
        'BLeggiGestETS
        '
        Me.BLeggiGestETS.Location = New System.Drawing.Point(615, 705)
        Me.BLeggiGestETS.Name = "BLeggiGestETS"
        Me.BLeggiGestETS.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiGestETS.TabIndex = 13
        Me.BLeggiGestETS.Tag = "BTSE33"
        Me.BLeggiGestETS.Text = "Leggi"
        Me.BLeggiGestETS.UseVisualStyleBackColor = True
        '
        'BSalvaGestETS
        '
        Me.BSalvaGestETS.Location = New System.Drawing.Point(696, 705)
        Me.BSalvaGestETS.Name = "BSalvaGestETS"
        Me.BSalvaGestETS.Size = New System.Drawing.Size(75, 23)
        Me.BSalvaGestETS.TabIndex = 14
        Me.BSalvaGestETS.Tag = "BTSE80"
        Me.BSalvaGestETS.Text = "Salva"
        Me.BSalvaGestETS.UseVisualStyleBackColor = True
        '
        'CBLogOutSPN
        '
        Me.CBLogOutSPN.FormattingEnabled = True
        Me.CBLogOutSPN.Location = New System.Drawing.Point(16, 509)
        Me.CBLogOutSPN.Name = "CBLogOutSPN"
        Me.CBLogOutSPN.Size = New System.Drawing.Size(120, 21)
        Me.CBLogOutSPN.TabIndex = 11
        Me.CBLogOutSPN.Tag = "COSE10"
        '
        'TBLogOutRitardoOFF
        '
        Me.TBLogOutRitardoOFF.Location = New System.Drawing.Point(466, 462)
        Me.TBLogOutRitardoOFF.Name = "TBLogOutRitardoOFF"
        Me.TBLogOutRitardoOFF.Size = New System.Drawing.Size(120, 20)
        Me.TBLogOutRitardoOFF.TabIndex = 12
        Me.TBLogOutRitardoOFF.Tag = "DONTLOAD"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(592, 469)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(55, 13)
        Me.Label57.TabIndex = 59
        Me.Label57.Tag = "LBSE46"
        Me.Label57.Text = "Ritardo (s)"
        '
        'CBLogOutPolarit
        '
        Me.CBLogOutPolarit.FormattingEnabled = True
        Me.CBLogOutPolarit.Items.AddRange(New Object() {"POL -", "POL +"})
        Me.CBLogOutPolarit.Location = New System.Drawing.Point(82, 462)
        Me.CBLogOutPolarit.Name = "CBLogOutPolarit"
        Me.CBLogOutPolarit.Size = New System.Drawing.Size(54, 21)
        Me.CBLogOutPolarit.TabIndex = 9
        Me.CBLogOutPolarit.Tag = "COSE8"
        '
        'TBLogOutSogliaComparatore
        '
        Me.TBLogOutSogliaComparatore.Location = New System.Drawing.Point(15, 462)
        Me.TBLogOutSogliaComparatore.Name = "TBLogOutSogliaComparatore"
        Me.TBLogOutSogliaComparatore.Size = New System.Drawing.Size(67, 20)
        Me.TBLogOutSogliaComparatore.TabIndex = 8
        Me.TBLogOutSogliaComparatore.Tag = "DONTLOAD"
        '
        'GBConnWifi
        '
        Me.GBConnWifi.Controls.Add(Me.Label96)
        Me.GBConnWifi.Controls.Add(Me.CBWifiAssociazioneRete)
        Me.GBConnWifi.Controls.Add(Me.Label95)
        Me.GBConnWifi.Controls.Add(Me.TBWifiPort)
        Me.GBConnWifi.Controls.Add(Me.Label87)
        Me.GBConnWifi.Controls.Add(Me.TBWifiSearchString)
        Me.GBConnWifi.Controls.Add(Me.BConnWifiScrivi)
        Me.GBConnWifi.Controls.Add(Me.BConnWifiLeggi)
        Me.GBConnWifi.Controls.Add(Me.DGWRetiTotali)
        Me.GBConnWifi.Controls.Add(Me.BScanWifi)
        Me.GBConnWifi.Controls.Add(Me.DGWReti)
        Me.GBConnWifi.Location = New System.Drawing.Point(130, 11)
        Me.GBConnWifi.Name = "GBConnWifi"
        Me.GBConnWifi.Size = New System.Drawing.Size(775, 541)
        Me.GBConnWifi.TabIndex = 149
        Me.GBConnWifi.TabStop = False
        Me.GBConnWifi.Tag = "TAG18"
        Me.GBConnWifi.Text = "Connessione WIFI"
        Me.GBConnWifi.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(357, 220)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(90, 13)
        Me.Label96.TabIndex = 19
        Me.Label96.Tag = "TAG21"
        Me.Label96.Text = "Associazione rete"
        '
        'CBWifiAssociazioneRete
        '
        Me.CBWifiAssociazioneRete.FormattingEnabled = True
        Me.CBWifiAssociazioneRete.Items.AddRange(New Object() {"MAC", "SSID"})
        Me.CBWifiAssociazioneRete.Location = New System.Drawing.Point(223, 212)
        Me.CBWifiAssociazioneRete.Name = "CBWifiAssociazioneRete"
        Me.CBWifiAssociazioneRete.Size = New System.Drawing.Size(128, 21)
        Me.CBWifiAssociazioneRete.TabIndex = 18
        Me.CBWifiAssociazioneRete.Tag = "TAG22"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(100, 220)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(46, 13)
        Me.Label95.TabIndex = 17
        Me.Label95.Tag = "TAG20"
        Me.Label95.Text = "Wifi port"
        '
        'TBWifiPort
        '
        Me.TBWifiPort.Location = New System.Drawing.Point(12, 213)
        Me.TBWifiPort.MaxLength = 24
        Me.TBWifiPort.Name = "TBWifiPort"
        Me.TBWifiPort.Size = New System.Drawing.Size(82, 20)
        Me.TBWifiPort.TabIndex = 16
        Me.TBWifiPort.Tag = "DONTLOAD"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(357, 244)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(88, 13)
        Me.Label87.TabIndex = 15
        Me.Label87.Tag = "TAG23"
        Me.Label87.Text = "Wifi search string"
        '
        'TBWifiSearchString
        '
        Me.TBWifiSearchString.Location = New System.Drawing.Point(12, 237)
        Me.TBWifiSearchString.MaxLength = 24
        Me.TBWifiSearchString.Name = "TBWifiSearchString"
        Me.TBWifiSearchString.Size = New System.Drawing.Size(339, 20)
        Me.TBWifiSearchString.TabIndex = 14
        Me.TBWifiSearchString.Tag = "DONTLOAD"
        '
        'BConnWifiScrivi
        '
        Me.BConnWifiScrivi.Enabled = False
        Me.BConnWifiScrivi.Location = New System.Drawing.Point(687, 501)
        Me.BConnWifiScrivi.Name = "BConnWifiScrivi"
        Me.BConnWifiScrivi.Size = New System.Drawing.Size(75, 23)
        Me.BConnWifiScrivi.TabIndex = 13
        Me.BConnWifiScrivi.Tag = "TAG26"
        Me.BConnWifiScrivi.Text = "Scrivi"
        Me.BConnWifiScrivi.UseVisualStyleBackColor = True
        '
        'BConnWifiLeggi
        '
        Me.BConnWifiLeggi.Enabled = False
        Me.BConnWifiLeggi.Location = New System.Drawing.Point(606, 501)
        Me.BConnWifiLeggi.Name = "BConnWifiLeggi"
        Me.BConnWifiLeggi.Size = New System.Drawing.Size(75, 23)
        Me.BConnWifiLeggi.TabIndex = 12
        Me.BConnWifiLeggi.Tag = "TAG25"
        Me.BConnWifiLeggi.Text = "Leggi"
        Me.BConnWifiLeggi.UseVisualStyleBackColor = True
        '
        'DGWRetiTotali
        '
        Me.DGWRetiTotali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWRetiTotali.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RETIS_ST2, Me.RETIS_ST1, Me.RETIS_ST3, Me.RETIS_ST4, Me.RETIS_ST5, Me.RETIS_ST6, Me.RETIS_ST7, Me.RETIS_ST8, Me.RETIS_ST9})
        Me.DGWRetiTotali.Location = New System.Drawing.Point(12, 263)
        Me.DGWRetiTotali.Name = "DGWRetiTotali"
        Me.DGWRetiTotali.Size = New System.Drawing.Size(751, 228)
        Me.DGWRetiTotali.TabIndex = 11
        Me.DGWRetiTotali.Tag = "TAG24"
        '
        'RETIS_ST2
        '
        Me.RETIS_ST2.HeaderText = "MAC"
        Me.RETIS_ST2.Name = "RETIS_ST2"
        '
        'RETIS_ST1
        '
        Me.RETIS_ST1.HeaderText = "SSID"
        Me.RETIS_ST1.Name = "RETIS_ST1"
        '
        'RETIS_ST3
        '
        Me.RETIS_ST3.HeaderText = "DHCP"
        Me.RETIS_ST3.Name = "RETIS_ST3"
        '
        'RETIS_ST4
        '
        Me.RETIS_ST4.HeaderText = "IP"
        Me.RETIS_ST4.Name = "RETIS_ST4"
        '
        'RETIS_ST5
        '
        Me.RETIS_ST5.HeaderText = "SUBNET"
        Me.RETIS_ST5.Name = "RETIS_ST5"
        '
        'RETIS_ST6
        '
        Me.RETIS_ST6.HeaderText = "GATEWAY"
        Me.RETIS_ST6.Name = "RETIS_ST6"
        '
        'RETIS_ST7
        '
        Me.RETIS_ST7.HeaderText = "AUTH"
        Me.RETIS_ST7.Items.AddRange(New Object() {"OPEN", "WEP(64 or 128)", "WPA1", "MIXED", "WPA2", "Enterprise WEP", "Enterprise WPA1", "Enterprise WPA mixed", "Enterprise WPA2", "Enterprise NO security"})
        Me.RETIS_ST7.Name = "RETIS_ST7"
        Me.RETIS_ST7.Width = 120
        '
        'RETIS_ST8
        '
        Me.RETIS_ST8.HeaderText = "PASSWORD"
        Me.RETIS_ST8.Name = "RETIS_ST8"
        '
        'RETIS_ST9
        '
        Me.RETIS_ST9.HeaderText = "BROADCAST"
        Me.RETIS_ST9.Name = "RETIS_ST9"
        '
        'BScanWifi
        '
        Me.BScanWifi.Enabled = False
        Me.BScanWifi.Location = New System.Drawing.Point(689, 188)
        Me.BScanWifi.Name = "BScanWifi"
        Me.BScanWifi.Size = New System.Drawing.Size(75, 23)
        Me.BScanWifi.TabIndex = 10
        Me.BScanWifi.Tag = "TAG19"
        Me.BScanWifi.Text = "Scan"
        Me.BScanWifi.UseVisualStyleBackColor = True
        '
        'DGWReti
        '
        Me.DGWReti.AllowUserToAddRows = False
        Me.DGWReti.AllowUserToDeleteRows = False
        Me.DGWReti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWReti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.WIFILIST_ST2, Me.WIFILIST_ST1, Me.WIFILIST_ST3, Me.WIFILIST_ST4})
        Me.DGWReti.Location = New System.Drawing.Point(13, 18)
        Me.DGWReti.Name = "DGWReti"
        Me.DGWReti.ReadOnly = True
        Me.DGWReti.Size = New System.Drawing.Size(751, 167)
        Me.DGWReti.StandardTab = True
        Me.DGWReti.TabIndex = 2
        Me.DGWReti.Tag = "TAG17"
        '
        'WIFILIST_ST2
        '
        Me.WIFILIST_ST2.HeaderText = "MAC"
        Me.WIFILIST_ST2.Name = "WIFILIST_ST2"
        Me.WIFILIST_ST2.ReadOnly = True
        Me.WIFILIST_ST2.Width = 150
        '
        'WIFILIST_ST1
        '
        Me.WIFILIST_ST1.HeaderText = "SSID"
        Me.WIFILIST_ST1.Name = "WIFILIST_ST1"
        Me.WIFILIST_ST1.ReadOnly = True
        Me.WIFILIST_ST1.Width = 150
        '
        'WIFILIST_ST3
        '
        Me.WIFILIST_ST3.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.WIFILIST_ST3.HeaderText = "AUTH"
        Me.WIFILIST_ST3.Items.AddRange(New Object() {"OPEN", "WEP(64 or 128)", "WPA1", "MIXED", "WPA2", "Enterprise WEP", "Enterprise WPA1", "Enterprise WPA mixed", "Enterprise WPA2", "Enterprise NO security"})
        Me.WIFILIST_ST3.Name = "WIFILIST_ST3"
        Me.WIFILIST_ST3.ReadOnly = True
        Me.WIFILIST_ST3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.WIFILIST_ST3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'WIFILIST_ST4
        '
        Me.WIFILIST_ST4.HeaderText = "RSSI"
        Me.WIFILIST_ST4.Name = "WIFILIST_ST4"
        Me.WIFILIST_ST4.ReadOnly = True
        '
        'BSincronizza
        '
        Me.BSincronizza.Location = New System.Drawing.Point(12, 756)
        Me.BSincronizza.Name = "BSincronizza"
        Me.BSincronizza.Size = New System.Drawing.Size(107, 23)
        Me.BSincronizza.TabIndex = 27
        Me.BSincronizza.Tag = "BTSE96"
        Me.BSincronizza.Text = "Sinc MELVARIA/ETSDN"
        Me.BSincronizza.UseVisualStyleBackColor = True
        '
        'BLogOut
        '
        Me.BLogOut.Location = New System.Drawing.Point(12, 174)
        Me.BLogOut.Name = "BLogOut"
        Me.BLogOut.Size = New System.Drawing.Size(107, 23)
        Me.BLogOut.TabIndex = 54
        Me.BLogOut.Tag = "BTSE44"
        Me.BLogOut.Text = "Attivazione profili"
        Me.BLogOut.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(40, 575)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(52, 13)
        Me.Label54.TabIndex = 55
        Me.Label54.Tag = "LBSE43"
        Me.Label54.Text = "Avanzate"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.DarkRed
        Me.Label50.Location = New System.Drawing.Point(12, 772)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(47, 13)
        Me.Label50.TabIndex = 131
        Me.Label50.Tag = "LBSE39"
        Me.Label50.Text = "Invisibile"
        Me.Label50.Visible = False
        '
        'BFiltroGPS
        '
        Me.BFiltroGPS.Location = New System.Drawing.Point(12, 456)
        Me.BFiltroGPS.Name = "BFiltroGPS"
        Me.BFiltroGPS.Size = New System.Drawing.Size(107, 23)
        Me.BFiltroGPS.TabIndex = 132
        Me.BFiltroGPS.Tag = "GRSE26"
        Me.BFiltroGPS.Text = "GPS"
        Me.BFiltroGPS.UseVisualStyleBackColor = True
        '
        'GBFiltroGPS
        '
        Me.GBFiltroGPS.Controls.Add(Me.GroupBoxLVSR)
        Me.GBFiltroGPS.Controls.Add(Me.TextBoxGPSMinimumSpeed)
        Me.GBFiltroGPS.Controls.Add(Me.Label91)
        Me.GBFiltroGPS.Controls.Add(Me.TextBoxDeltaTAccelerazione)
    End Sub

End Class
