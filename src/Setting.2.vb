Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setting))
        ' 
        ' CheckBoxSkebbyHMIFormat
        ' 
        CheckBoxSkebbyHMIFormat.Tag = "TAG320"
        CheckBoxSkebbyHMIFormat.Text = "Formatta per protocollo HMI"
        CheckBoxSkebbyHMIFormat.UseVisualStyleBackColor = True
        ' 
        ' ComboBoxSkebbyType
        ' 
        ComboBoxSkebbyType.FormattingEnabled = True
        ComboBoxSkebbyType.Items.AddRange(New Object() {
            "SMS CLASSIC", "SMS CLASSIC PLUS",
            "SMS BASIC", "SMS TEST BASIC", "SMS TEST CLASSIC", "SMS TEST CLASSIC PLUS"
        })
        ComboBoxSkebbyType.Location = New System.Drawing.Point(11, 114)
        ComboBoxSkebbyType.Name = "ComboBoxSkebbyType"
        ComboBoxSkebbyType.Size = New System.Drawing.Size(146, 21)
        ComboBoxSkebbyType.TabIndex = 11
        ComboBoxSkebbyType.Tag = "TAG316"
        ' 
        ' TextBoxSkebbyText
        ' 
        TextBoxSkebbyText.Location = New System.Drawing.Point(11, 18)
        TextBoxSkebbyText.Multiline = True
        TextBoxSkebbyText.Name = "TextBoxSkebbyText"
        TextBoxSkebbyText.Size = New System.Drawing.Size(209, 88)
        TextBoxSkebbyText.TabIndex = 8
        TextBoxSkebbyText.Tag = "DONTLOAD"
        ' 
        ' LabelSkebbyCharLeft
        ' 
        LabelSkebbyCharLeft.AutoSize = True
        LabelSkebbyCharLeft.Location = New System.Drawing.Point(224, 93)
        LabelSkebbyCharLeft.Name = "LabelSkebbyCharLeft"
        LabelSkebbyCharLeft.Size = New System.Drawing.Size(25, 13)
        LabelSkebbyCharLeft.TabIndex = 9
        LabelSkebbyCharLeft.Tag = "DONTLOAD"
        LabelSkebbyCharLeft.Text = "180"
        ' 
        ' ButtonCarburante
        ' 
        ButtonCarburante.Location = New System.Drawing.Point(12, 543)
        ButtonCarburante.Name = "ButtonCarburante"
        ButtonCarburante.Size = New System.Drawing.Size(107, 23)
        ButtonCarburante.TabIndex = 151
        ButtonCarburante.Tag = "TAG327"
        ButtonCarburante.Text = "Carburante"
        ButtonCarburante.UseVisualStyleBackColor = True
        ' 
        ' GroupBoxCarburante
        ' 
        GroupBoxCarburante.Controls.Add(Label155)
        GroupBoxCarburante.Controls.Add(TextBoxCarburanteTabletTimeout)
        GroupBoxCarburante.Controls.Add(Label154)
        GroupBoxCarburante.Controls.Add(Panel5)
        GroupBoxCarburante.Controls.Add(Panel4)
        GroupBoxCarburante.Controls.Add(ButtonCarburanteLeggi)
        GroupBoxCarburante.Controls.Add(ButtonCarburanteScrivi)
        GroupBoxCarburante.Location = New System.Drawing.Point(129, 13)
        GroupBoxCarburante.Name = "GroupBoxCarburante"
        GroupBoxCarburante.Size = New System.Drawing.Size(778, 733)
        GroupBoxCarburante.TabIndex = 154
        GroupBoxCarburante.TabStop = False
        GroupBoxCarburante.Tag = "TAG327"
        GroupBoxCarburante.Text = "Carburante"
        GroupBoxCarburante.Visible = False
        ' 
        ' Label155
        ' 
        Label155.AutoSize = True
        Label155.Location = New System.Drawing.Point(113, 24)
        Label155.Name = "Label155"
        Label155.Size = New System.Drawing.Size(102, 13)
        Label155.TabIndex = 19
        Label155.Tag = "TAG335"
        Label155.Text = "Timeout rifornimento"
        ' 
        ' TextBoxCarburanteTabletTimeout
        ' 
        TextBoxCarburanteTabletTimeout.Location = New System.Drawing.Point(7, 20)
        TextBoxCarburanteTabletTimeout.Name = "TextBoxCarburanteTabletTimeout"
        TextBoxCarburanteTabletTimeout.Size = New System.Drawing.Size(100, 20)
        TextBoxCarburanteTabletTimeout.TabIndex = 18
        TextBoxCarburanteTabletTimeout.Tag = "DONTLOAD"
        ' 
        ' Label154
        ' 
        Label154.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label154.Location = New System.Drawing.Point(5, 695)
        Label154.Name = "Label154"
        Label154.Size = New System.Drawing.Size(599, 30)
        Label154.TabIndex = 17
        Label154.Tag = "TAG330"
        Label154.Text = "Prego fare riferimento al manuale della funzione carburante"
        Label154.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Panel5
        ' 
        Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel5.BackColor = System.Drawing.Color.White
        Panel5.Controls.Add(DataGridViewCarburanteVeicoli)
        Panel5.Controls.Add(Label153)
        Panel5.Location = New System.Drawing.Point(400, 49)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(377, 642)
        Panel5.TabIndex = 16
        Panel5.Tag = "DONTLOAD"
        ' 
        ' DataGridViewCarburanteVeicoli
        ' 
        DataGridViewCarburanteVeicoli.BackgroundColor = System.Drawing.Color.White
        DataGridViewCarburanteVeicoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCarburanteVeicoli.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {ColumnCarburanteVeicoloUID, ColumnCarburanteVeicoloMaxLitri, ColumnCarburanteVeicoloWebId})
        DataGridViewCarburanteVeicoli.Dock = System.Windows.Forms.DockStyle.Fill
        DataGridViewCarburanteVeicoli.Location = New System.Drawing.Point(0, 30)
        DataGridViewCarburanteVeicoli.Name = "DataGridViewCarburanteVeicoli"
        DataGridViewCarburanteVeicoli.Size = New System.Drawing.Size(377, 612)
        DataGridViewCarburanteVeicoli.TabIndex = 14
        DataGridViewCarburanteVeicoli.Tag = "TAG332"
        ' 
        ' ColumnCarburanteVeicoloUID
        ' 
        ColumnCarburanteVeicoloUID.HeaderText = "Unique ID"
        ColumnCarburanteVeicoloUID.Name = "ColumnCarburanteVeicoloUID"
        ' 
        ' ColumnCarburanteVeicoloMaxLitri
        ' 
        dataGridViewCellStyle1.Format = "0"
        dataGridViewCellStyle1.NullValue = Nothing
        ColumnCarburanteVeicoloMaxLitri.DefaultCellStyle = dataGridViewCellStyle1
        ColumnCarburanteVeicoloMaxLitri.HeaderText = "Massimi litri erogabili"
        ColumnCarburanteVeicoloMaxLitri.Name = "ColumnCarburanteVeicoloMaxLitri"
        ' 
        ' ColumnCarburanteVeicoloWebId
        ' 
        ColumnCarburanteVeicoloWebId.HeaderText = "Web ID (auto)"
        ColumnCarburanteVeicoloWebId.Name = "ColumnCarburanteVeicoloWebId"
        ' 
        ' Label153
        ' 
        Label153.Dock = System.Windows.Forms.DockStyle.Top
        Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label153.Location = New System.Drawing.Point(0, 0)
        Label153.Name = "Label153"
        Label153.Size = New System.Drawing.Size(377, 30)
        Label153.TabIndex = 15
        Label153.Tag = "TAG331"
        Label153.Text = "Veicoli rifornibili"
        Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Panel4
        ' 
        Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Panel4.BackColor = System.Drawing.Color.White
        Panel4.Controls.Add(DataGridViewCarburanteOperatori)
        Panel4.Controls.Add(Label94)
        Panel4.Location = New System.Drawing.Point(0, 49)
        Panel4.Name = "Panel4"
        Panel4.Size = New System.Drawing.Size(377, 642)
        Panel4.TabIndex = 15
        Panel4.Tag = "DONTLOAD"
        ' 
        ' DataGridViewCarburanteOperatori
        ' 
        DataGridViewCarburanteOperatori.BackgroundColor = System.Drawing.Color.White
        DataGridViewCarburanteOperatori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCarburanteOperatori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {ColumnCarburanteOperatoreUID, ColumnCarburanteOperatoreWebID})
        DataGridViewCarburanteOperatori.Dock = System.Windows.Forms.DockStyle.Fill
        DataGridViewCarburanteOperatori.Location = New System.Drawing.Point(0, 30)
        DataGridViewCarburanteOperatori.Name = "DataGridViewCarburanteOperatori"
        DataGridViewCarburanteOperatori.Size = New System.Drawing.Size(377, 612)
        DataGridViewCarburanteOperatori.TabIndex = 14
        DataGridViewCarburanteOperatori.Tag = "TAG329"
        ' 
        ' ColumnCarburanteOperatoreUID
        ' 
        ColumnCarburanteOperatoreUID.HeaderText = "Unique ID"
        ColumnCarburanteOperatoreUID.Name = "ColumnCarburanteOperatoreUID"
        ' 
        ' ColumnCarburanteOperatoreWebID
        ' 
        ColumnCarburanteOperatoreWebID.HeaderText = "Web ID (auto)"
        ColumnCarburanteOperatoreWebID.Name = "ColumnCarburanteOperatoreWebID"
        ' 
        ' Label94
        ' 
        Label94.Dock = System.Windows.Forms.DockStyle.Top
        Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Label94.Location = New System.Drawing.Point(0, 0)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(377, 30)
        Label94.TabIndex = 15
        Label94.Tag = "TAG328"
        Label94.Text = "Operatori addetti al rifornimento"
        Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' ButtonCarburanteLeggi
        ' 
        ButtonCarburanteLeggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ButtonCarburanteLeggi.Location = New System.Drawing.Point(609, 702)
        ButtonCarburanteLeggi.Name = "ButtonCarburanteLeggi"
        ButtonCarburanteLeggi.Size = New System.Drawing.Size(75, 23)
        ButtonCarburanteLeggi.TabIndex = 12
        ButtonCarburanteLeggi.Tag = "BTSE31"
        ButtonCarburanteLeggi.Text = "Leggi"
        ButtonCarburanteLeggi.UseVisualStyleBackColor = True
        ' 
        ' ButtonCarburanteScrivi
        ' 
        ButtonCarburanteScrivi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ButtonCarburanteScrivi.Location = New System.Drawing.Point(690, 702)
        ButtonCarburanteScrivi.Name = "ButtonCarburanteScrivi"
        ButtonCarburanteScrivi.Size = New System.Drawing.Size(75, 23)
        ButtonCarburanteScrivi.TabIndex = 13
        ButtonCarburanteScrivi.Tag = "BTSE84"
        ButtonCarburanteScrivi.Text = "Scrivi"
        ButtonCarburanteScrivi.UseVisualStyleBackColor = True
        ' 
        ' BTNSettingsCounter
        ' 
        BTNSettingsCounter.Enabled = False
        BTNSettingsCounter.Location = New System.Drawing.Point(12, 227)
        BTNSettingsCounter.Name = "BTNSettingsCounter"
        BTNSettingsCounter.Size = New System.Drawing.Size(107, 34)
        BTNSettingsCounter.TabIndex = 155
        BTNSettingsCounter.Tag = "SettingsCounter"
        BTNSettingsCounter.Text = "Impostazioni Contatori"
        TooltipDisabledFunction.SetToolTip(BTNSettingsCounter, "TooltipDisabledFunction")
        BTNSettingsCounter.UseVisualStyleBackColor = True
        ' 
        ' GBSettingsCounters
        ' 
        GBSettingsCounters.Controls.Add(BTNSaveSettingsCounters)
        GBSettingsCounters.Controls.Add(BTNReadSettingsCounters)
        GBSettingsCounters.Controls.Add(GroupBox15)
        GBSettingsCounters.Controls.Add(GroupBox14)
        GBSettingsCounters.Controls.Add(GB_COUNTERHOURS_E)
        GBSettingsCounters.Location = New System.Drawing.Point(129, 13)
        GBSettingsCounters.Name = "GBSettingsCounters"
        GBSettingsCounters.Size = New System.Drawing.Size(778, 659)
        GBSettingsCounters.TabIndex = 62
        GBSettingsCounters.TabStop = False
        GBSettingsCounters.Tag = "SettingsCounters"
        GBSettingsCounters.Text = "Impostazioni Contatori"
        GBSettingsCounters.Visible = False
        ' 
        ' BTNSaveSettingsCounters
        ' 
        BTNSaveSettingsCounters.Location = New System.Drawing.Point(697, 622)
        BTNSaveSettingsCounters.Name = "BTNSaveSettingsCounters"
        BTNSaveSettingsCounters.Size = New System.Drawing.Size(75, 23)
        BTNSaveSettingsCounters.TabIndex = 69
        BTNSaveSettingsCounters.Tag = "SaveSettingsCounters"
        BTNSaveSettingsCounters.Text = "Salva"
        BTNSaveSettingsCounters.UseVisualStyleBackColor = True
        ' 
        ' BTNReadSettingsCounters
        ' 
        BTNReadSettingsCounters.Location = New System.Drawing.Point(616, 622)
        BTNReadSettingsCounters.Name = "BTNReadSettingsCounters"
        BTNReadSettingsCounters.Size = New System.Drawing.Size(75, 23)
        BTNReadSettingsCounters.TabIndex = 68
        BTNReadSettingsCounters.Tag = "ReadSettingsCounters"
        BTNReadSettingsCounters.Text = "Leggi"
        BTNReadSettingsCounters.UseVisualStyleBackColor = True
        ' 
        ' GroupBox15
        ' 
        GroupBox15.Controls.Add(CBWorkSettingsModeS)
        GroupBox15.Controls.Add(Label195)
        GroupBox15.Controls.Add(TBDelayOffS)
        GroupBox15.Controls.Add(Label196)
        GroupBox15.Controls.Add(TBDelayOnS)
        GroupBox15.Controls.Add(TBCounterHoursSValue)
        GroupBox15.Controls.Add(CBCounterHoursSSPN)
        GroupBox15.Controls.Add(CBCounterHoursSType)
        GroupBox15.Controls.Add(CBCounterHoursSPol)
        GroupBox15.Controls.Add(CBCounterHoursSCategory)
        GroupBox15.Controls.Add(Label186)
        GroupBox15.Controls.Add(Label187)
        GroupBox15.Controls.Add(Label188)
        GroupBox15.Controls.Add(Label189)
        GroupBox15.Controls.Add(Label190)
        GroupBox15.Controls.Add(DGCounterHoursS)
        GroupBox15.Location = New System.Drawing.Point(19, 367)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New System.Drawing.Size(744, 156)
        GroupBox15.TabIndex = 67
        GroupBox15.TabStop = False
        GroupBox15.Tag = "GB_COUNTERHOURS_S"
        GroupBox15.Text = "Contaore S"
        ' 
        ' CBWorkSettingsModeS
        ' 
        CBWorkSettingsModeS.FormattingEnabled = True
        CBWorkSettingsModeS.Items.AddRange(New Object() {"ALMENO una condizione vera", "TUTTE le condizioni vere"})
        CBWorkSettingsModeS.Location = New System.Drawing.Point(558, 27)
        CBWorkSettingsModeS.Name = "CBWorkSettingsModeS"
        CBWorkSettingsModeS.Size = New System.Drawing.Size(169, 21)
        CBWorkSettingsModeS.TabIndex = 103
        CBWorkSettingsModeS.Tag = "WorkSettingsModeS"
        ' 
        ' Label195
        ' 
        Label195.AutoSize = True
        Label195.Location = New System.Drawing.Point(558, 93)
        Label195.Name = "Label195"
        Label195.Size = New System.Drawing.Size(70, 13)
        Label195.TabIndex = 102
        Label195.Tag = "LBSE33"
        Label195.Text = "Ritardo off (s)"
        ' 
        ' TBDelayOffS
        ' 
        TBDelayOffS.Location = New System.Drawing.Point(634, 89)
        TBDelayOffS.Name = "TBDelayOffS"
        TBDelayOffS.Size = New System.Drawing.Size(47, 20)
        TBDelayOffS.TabIndex = 100
        TBDelayOffS.Tag = "DelayOffS"
        ' 
        ' Label196
        ' 
        Label196.AutoSize = True
        Label196.Location = New System.Drawing.Point(558, 62)
        Label196.Name = "Label196"
        Label196.Size = New System.Drawing.Size(70, 13)
        Label196.TabIndex = 101
        Label196.Tag = "LBSE31"
        Label196.Text = "Ritardo on (s)"
        ' 
        ' TBDelayOnS
        ' 
        TBDelayOnS.Location = New System.Drawing.Point(634, 59)
        TBDelayOnS.Name = "TBDelayOnS"
        TBDelayOnS.Size = New System.Drawing.Size(47, 20)
        TBDelayOnS.TabIndex = 99
        TBDelayOnS.Tag = "DelayOnS"
        ' 
        ' TBCounterHoursSValue
        ' 
        TBCounterHoursSValue.Location = New System.Drawing.Point(70, 87)
        TBCounterHoursSValue.Name = "TBCounterHoursSValue"
        TBCounterHoursSValue.Size = New System.Drawing.Size(100, 20)
        TBCounterHoursSValue.TabIndex = 11
        TBCounterHoursSValue.Tag = "CounterHoursEValue"
        ' 
        ' CBCounterHoursSSPN
        ' 
        CBCounterHoursSSPN.FormattingEnabled = True
        CBCounterHoursSSPN.Location = New System.Drawing.Point(399, 88)
        CBCounterHoursSSPN.Name = "CBCounterHoursSSPN"
        CBCounterHoursSSPN.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursSSPN.TabIndex = 10
        CBCounterHoursSSPN.Tag = "CounterHoursESPN"
        ' 
        ' CBCounterHoursSType
        ' 
        CBCounterHoursSType.FormattingEnabled = True
        CBCounterHoursSType.Items.AddRange(New Object() {"Valore reale (con segno)", "Valore assoluto (senza segno)"})
        CBCounterHoursSType.Location = New System.Drawing.Point(70, 118)
        CBCounterHoursSType.Name = "CBCounterHoursSType"
        CBCounterHoursSType.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursSType.TabIndex = 9
        CBCounterHoursSType.Tag = "CounterHoursEType"
        ' 
        ' CBCounterHoursSPol
        ' 
        CBCounterHoursSPol.FormattingEnabled = True
        CBCounterHoursSPol.Items.AddRange(New Object() {"POL -", "POL +"})
        CBCounterHoursSPol.Location = New System.Drawing.Point(245, 118)
        CBCounterHoursSPol.Name = "CBCounterHoursSPol"
        CBCounterHoursSPol.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursSPol.TabIndex = 8
        CBCounterHoursSPol.Tag = "CounterHoursEPol"
        ' 
        ' CBCounterHoursSCategory
        ' 
        CBCounterHoursSCategory.FormattingEnabled = True
        CBCounterHoursSCategory.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        CBCounterHoursSCategory.Location = New System.Drawing.Point(245, 88)
        CBCounterHoursSCategory.Name = "CBCounterHoursSCategory"
        CBCounterHoursSCategory.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursSCategory.TabIndex = 7
        CBCounterHoursSCategory.Tag = "CounterHoursECategory"
        ' 
        ' Label186
        ' 
        Label186.AutoSize = True
        Label186.Location = New System.Drawing.Point(28, 91)
        Label186.Name = "Label186"
        Label186.Size = New System.Drawing.Size(37, 13)
        Label186.TabIndex = 6
        Label186.Tag = "LBL_COUNTERHOURS_E_THRESHOLD"
        Label186.Text = "Valore"
        ' 
        ' Label187
        ' 
        Label187.AutoSize = True
        Label187.Location = New System.Drawing.Point(16, 120)
        Label187.Name = "Label187"
        Label187.Size = New System.Drawing.Size(50, 13)
        Label187.TabIndex = 5
        Label187.Tag = "LBL_COUNTERHOURS_E_VALUE_TYPE"
        Label187.Text = "Tipologia"
        ' 
        ' Label188
        ' 
        Label188.AutoSize = True
        Label188.Location = New System.Drawing.Point(200, 122)
        Label188.Name = "Label188"
        Label188.Size = New System.Drawing.Size(42, 13)
        Label188.TabIndex = 4
        Label188.Tag = "LBL_COUNTERHOURS_E_POL"
        Label188.Text = "Polarit" & ChrW(224)
        ' 
        ' Label189
        ' 
        Label189.AutoSize = True
        Label189.Location = New System.Drawing.Point(364, 90)
        Label189.Name = "Label189"
        Label189.Size = New System.Drawing.Size(29, 13)
        Label189.TabIndex = 3
        Label189.Tag = "LBL_COUNTERHOURS_E_SPN"
        Label189.Text = "SPN"
        ' 
        ' Label190
        ' 
        Label190.AutoSize = True
        Label190.Location = New System.Drawing.Point(189, 91)
        Label190.Name = "Label190"
        Label190.Size = New System.Drawing.Size(52, 13)
        Label190.TabIndex = 2
        Label190.Tag = "LBL_COUNTERHOURS_E_CATEGORY"
        Label190.Text = "Categoria"
        ' 
        ' DGCounterHoursS
        ' 
        DGCounterHoursS.AllowUserToAddRows = False
        DGCounterHoursS.AllowUserToDeleteRows = False
        DGCounterHoursS.BackgroundColor = System.Drawing.Color.White
        DGCounterHoursS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGCounterHoursS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewCheckBoxColumn37, DataGridViewCheckBoxColumn38, DataGridViewCheckBoxColumn39, DataGridViewCheckBoxColumn40, DataGridViewCheckBoxColumn41, DataGridViewCheckBoxColumn42, DataGridViewCheckBoxColumn43})
        DGCounterHoursS.Location = New System.Drawing.Point(18, 26)
        DGCounterHoursS.Name = "DGCounterHoursS"
        DGCounterHoursS.Size = New System.Drawing.Size(533, 50)
        DGCounterHoursS.TabIndex = 1
        DGCounterHoursS.Tag = "COUNTHOURS_E"
        ' 
        ' DataGridViewCheckBoxColumn37
        ' 
        DataGridViewCheckBoxColumn37.HeaderText = "AE"
        DataGridViewCheckBoxColumn37.Name = "DataGridViewCheckBoxColumn37"
        DataGridViewCheckBoxColumn37.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn38
        ' 
        DataGridViewCheckBoxColumn38.HeaderText = "WORK"
        DataGridViewCheckBoxColumn38.Name = "DataGridViewCheckBoxColumn38"
        DataGridViewCheckBoxColumn38.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn39
        ' 
        DataGridViewCheckBoxColumn39.HeaderText = "IN1"
        DataGridViewCheckBoxColumn39.Name = "DataGridViewCheckBoxColumn39"
        DataGridViewCheckBoxColumn39.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn40
        ' 
        DataGridViewCheckBoxColumn40.HeaderText = "IN2"
        DataGridViewCheckBoxColumn40.Name = "DataGridViewCheckBoxColumn40"
        DataGridViewCheckBoxColumn40.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn41
        ' 
        DataGridViewCheckBoxColumn41.HeaderText = "IN3"
        DataGridViewCheckBoxColumn41.Name = "DataGridViewCheckBoxColumn41"
        DataGridViewCheckBoxColumn41.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn42
        ' 
        DataGridViewCheckBoxColumn42.HeaderText = "IN4"
        DataGridViewCheckBoxColumn42.Name = "DataGridViewCheckBoxColumn42"
        DataGridViewCheckBoxColumn42.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn43
        ' 
        DataGridViewCheckBoxColumn43.HeaderText = "COMP"
        DataGridViewCheckBoxColumn43.Name = "DataGridViewCheckBoxColumn43"
        DataGridViewCheckBoxColumn43.Width = 70
        ' 
        ' GroupBox14
        ' 
        GroupBox14.Controls.Add(CBWorkSettingsModeA)
        GroupBox14.Controls.Add(Label193)
        GroupBox14.Controls.Add(TBDelayOffA)
        GroupBox14.Controls.Add(Label194)
        GroupBox14.Controls.Add(TBDelayOnA)
        GroupBox14.Controls.Add(TBCounterHoursAValue)
        GroupBox14.Controls.Add(CBCounterHoursASPN)
        GroupBox14.Controls.Add(CBCounterHoursAType)
        GroupBox14.Controls.Add(CBCounterHoursAPol)
        GroupBox14.Controls.Add(CBCounterHoursACategory)
        GroupBox14.Controls.Add(Label181)
        GroupBox14.Controls.Add(Label182)
        GroupBox14.Controls.Add(Label183)
        GroupBox14.Controls.Add(Label184)
        GroupBox14.Controls.Add(Label185)
        GroupBox14.Controls.Add(DGCounterHoursA)
        GroupBox14.Location = New System.Drawing.Point(19, 196)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(744, 156)
        GroupBox14.TabIndex = 66
        GroupBox14.TabStop = False
        GroupBox14.Tag = "GB_COUNTERHOURS_A"
        GroupBox14.Text = "Contaore A"
        ' 
        ' CBWorkSettingsModeA
        ' 
        CBWorkSettingsModeA.FormattingEnabled = True
        CBWorkSettingsModeA.Items.AddRange(New Object() {"ALMENO una condizione vera", "TUTTE le condizioni vere"})
        CBWorkSettingsModeA.Location = New System.Drawing.Point(558, 27)
        CBWorkSettingsModeA.Name = "CBWorkSettingsModeA"
        CBWorkSettingsModeA.Size = New System.Drawing.Size(169, 21)
        CBWorkSettingsModeA.TabIndex = 103
        CBWorkSettingsModeA.Tag = "WorkSettingsModeA"
        ' 
        ' Label193
        ' 
        Label193.AutoSize = True
        Label193.Location = New System.Drawing.Point(558, 93)
        Label193.Name = "Label193"
        Label193.Size = New System.Drawing.Size(70, 13)
        Label193.TabIndex = 102
        Label193.Tag = "LBSE33"
        Label193.Text = "Ritardo off (s)"
        ' 
        ' TBDelayOffA
        ' 
        TBDelayOffA.Location = New System.Drawing.Point(634, 89)
        TBDelayOffA.Name = "TBDelayOffA"
        TBDelayOffA.Size = New System.Drawing.Size(47, 20)
        TBDelayOffA.TabIndex = 100
        TBDelayOffA.Tag = "DelayOffA"
        ' 
        ' Label194
        ' 
        Label194.AutoSize = True
        Label194.Location = New System.Drawing.Point(558, 62)
        Label194.Name = "Label194"
        Label194.Size = New System.Drawing.Size(70, 13)
        Label194.TabIndex = 101
        Label194.Tag = "LBSE31"
        Label194.Text = "Ritardo on (s)"
        ' 
        ' TBDelayOnA
        ' 
        TBDelayOnA.Location = New System.Drawing.Point(634, 59)
        TBDelayOnA.Name = "TBDelayOnA"
        TBDelayOnA.Size = New System.Drawing.Size(47, 20)
        TBDelayOnA.TabIndex = 99
        TBDelayOnA.Tag = "DelayOnA"
        ' 
        ' TBCounterHoursAValue
        ' 
        TBCounterHoursAValue.Location = New System.Drawing.Point(70, 87)
        TBCounterHoursAValue.Name = "TBCounterHoursAValue"
        TBCounterHoursAValue.Size = New System.Drawing.Size(100, 20)
        TBCounterHoursAValue.TabIndex = 11
        TBCounterHoursAValue.Tag = "CounterHoursAValue"
        ' 
        ' CBCounterHoursASPN
        ' 
        CBCounterHoursASPN.FormattingEnabled = True
        CBCounterHoursASPN.Location = New System.Drawing.Point(399, 88)
        CBCounterHoursASPN.Name = "CBCounterHoursASPN"
        CBCounterHoursASPN.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursASPN.TabIndex = 10
        CBCounterHoursASPN.Tag = "CounterHoursESPN"
        ' 
        ' CBCounterHoursAType
        ' 
        CBCounterHoursAType.FormattingEnabled = True
        CBCounterHoursAType.Items.AddRange(New Object() {"Valore reale (con segno)", "Valore assoluto (senza segno)"})
        CBCounterHoursAType.Location = New System.Drawing.Point(70, 118)
        CBCounterHoursAType.Name = "CBCounterHoursAType"
        CBCounterHoursAType.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursAType.TabIndex = 9
        CBCounterHoursAType.Tag = "CounterHoursEType"
        ' 
        ' CBCounterHoursAPol
        ' 
        CBCounterHoursAPol.FormattingEnabled = True
        CBCounterHoursAPol.Items.AddRange(New Object() {"POL -", "POL +"})
        CBCounterHoursAPol.Location = New System.Drawing.Point(245, 118)
        CBCounterHoursAPol.Name = "CBCounterHoursAPol"
        CBCounterHoursAPol.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursAPol.TabIndex = 8
        CBCounterHoursAPol.Tag = "CounterHoursEPol"
        ' 
        ' CBCounterHoursACategory
        ' 
        CBCounterHoursACategory.FormattingEnabled = True
        CBCounterHoursACategory.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        CBCounterHoursACategory.Location = New System.Drawing.Point(245, 88)
        CBCounterHoursACategory.Name = "CBCounterHoursACategory"
        CBCounterHoursACategory.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursACategory.TabIndex = 7
        CBCounterHoursACategory.Tag = "CounterHoursECategory"
        ' 
        ' Label181
        ' 
        Label181.AutoSize = True
        Label181.Location = New System.Drawing.Point(28, 91)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(37, 13)
        Label181.TabIndex = 6
        Label181.Tag = "LBL_COUNTERHOURS_E_THRESHOLD"
        Label181.Text = "Valore"
        ' 
        ' Label182
        ' 
        Label182.AutoSize = True
        Label182.Location = New System.Drawing.Point(16, 120)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(50, 13)
        Label182.TabIndex = 5
        Label182.Tag = "LBL_COUNTERHOURS_E_VALUE_TYPE"
        Label182.Text = "Tipologia"
        ' 
        ' Label183
        ' 
        Label183.AutoSize = True
        Label183.Location = New System.Drawing.Point(200, 122)
        Label183.Name = "Label183"
        Label183.Size = New System.Drawing.Size(42, 13)
        Label183.TabIndex = 4
        Label183.Tag = "LBL_COUNTERHOURS_E_POL"
        Label183.Text = "Polarit" & ChrW(224)
        ' 
        ' Label184
        ' 
        Label184.AutoSize = True
        Label184.Location = New System.Drawing.Point(364, 90)
        Label184.Name = "Label184"
        Label184.Size = New System.Drawing.Size(29, 13)
        Label184.TabIndex = 3
        Label184.Tag = "LBL_COUNTERHOURS_E_SPN"
        Label184.Text = "SPN"
        ' 
        ' Label185
        ' 
        Label185.AutoSize = True
        Label185.Location = New System.Drawing.Point(189, 91)
        Label185.Name = "Label185"
        Label185.Size = New System.Drawing.Size(52, 13)
        Label185.TabIndex = 2
        Label185.Tag = "LBL_COUNTERHOURS_E_CATEGORY"
        Label185.Text = "Categoria"
        ' 
        ' DGCounterHoursA
        ' 
        DGCounterHoursA.AllowUserToAddRows = False
        DGCounterHoursA.AllowUserToDeleteRows = False
        DGCounterHoursA.BackgroundColor = System.Drawing.Color.White
        DGCounterHoursA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGCounterHoursA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewCheckBoxColumn30, DataGridViewCheckBoxColumn31, DataGridViewCheckBoxColumn32, DataGridViewCheckBoxColumn33, DataGridViewCheckBoxColumn34, DataGridViewCheckBoxColumn35, DataGridViewCheckBoxColumn36})
        DGCounterHoursA.Location = New System.Drawing.Point(18, 26)
        DGCounterHoursA.Name = "DGCounterHoursA"
        DGCounterHoursA.Size = New System.Drawing.Size(533, 50)
        DGCounterHoursA.TabIndex = 1
        DGCounterHoursA.Tag = "COUNTHOURS_A"
        ' 
        ' DataGridViewCheckBoxColumn30
        ' 
        DataGridViewCheckBoxColumn30.HeaderText = "AE"
        DataGridViewCheckBoxColumn30.Name = "DataGridViewCheckBoxColumn30"
        DataGridViewCheckBoxColumn30.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn31
        ' 
        DataGridViewCheckBoxColumn31.HeaderText = "WORK"
        DataGridViewCheckBoxColumn31.Name = "DataGridViewCheckBoxColumn31"
        DataGridViewCheckBoxColumn31.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn32
        ' 
        DataGridViewCheckBoxColumn32.HeaderText = "IN1"
        DataGridViewCheckBoxColumn32.Name = "DataGridViewCheckBoxColumn32"
        DataGridViewCheckBoxColumn32.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn33
        ' 
        DataGridViewCheckBoxColumn33.HeaderText = "IN2"
        DataGridViewCheckBoxColumn33.Name = "DataGridViewCheckBoxColumn33"
        DataGridViewCheckBoxColumn33.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn34
        ' 
        DataGridViewCheckBoxColumn34.HeaderText = "IN3"
        DataGridViewCheckBoxColumn34.Name = "DataGridViewCheckBoxColumn34"
        DataGridViewCheckBoxColumn34.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn35
        ' 
        DataGridViewCheckBoxColumn35.HeaderText = "IN4"
        DataGridViewCheckBoxColumn35.Name = "DataGridViewCheckBoxColumn35"
        DataGridViewCheckBoxColumn35.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn36
        ' 
        DataGridViewCheckBoxColumn36.HeaderText = "COMP"
        DataGridViewCheckBoxColumn36.Name = "DataGridViewCheckBoxColumn36"
        DataGridViewCheckBoxColumn36.Width = 70
        ' 
        ' GB_COUNTERHOURS_E
        ' 
        GB_COUNTERHOURS_E.Controls.Add(CBWorkSettingsModeE)
        GB_COUNTERHOURS_E.Controls.Add(Label191)
        GB_COUNTERHOURS_E.Controls.Add(TBDelayOffE)
        GB_COUNTERHOURS_E.Controls.Add(Label192)
        GB_COUNTERHOURS_E.Controls.Add(TBDelayOnE)
        GB_COUNTERHOURS_E.Controls.Add(TBCounterHoursEValue)
        GB_COUNTERHOURS_E.Controls.Add(CBCounterHoursESPN)
        GB_COUNTERHOURS_E.Controls.Add(CBCounterHoursEType)
        GB_COUNTERHOURS_E.Controls.Add(CBCounterHoursEPol)
        GB_COUNTERHOURS_E.Controls.Add(CBCounterHoursECategory)
        GB_COUNTERHOURS_E.Controls.Add(LBL_COUNTERHOURS_E_THRESHOLD)
        GB_COUNTERHOURS_E.Controls.Add(LBL_COUNTERHOURS_E_VALUE_TYPE)
        GB_COUNTERHOURS_E.Controls.Add(LBL_COUNTERHOURS_E_POL)
        GB_COUNTERHOURS_E.Controls.Add(LBL_COUNTERHOURS_E_SPN)
        GB_COUNTERHOURS_E.Controls.Add(LBL_COUNTERHOURS_E_CATEGORY)
        GB_COUNTERHOURS_E.Controls.Add(DGCounterHoursE)
        GB_COUNTERHOURS_E.Location = New System.Drawing.Point(19, 27)
        GB_COUNTERHOURS_E.Name = "GB_COUNTERHOURS_E"
        GB_COUNTERHOURS_E.Size = New System.Drawing.Size(744, 156)
        GB_COUNTERHOURS_E.TabIndex = 65
        GB_COUNTERHOURS_E.TabStop = False
        GB_COUNTERHOURS_E.Tag = "GB_COUNTERHOURS_E"
        GB_COUNTERHOURS_E.Text = "Contaore E"
        ' 
        ' CBWorkSettingsModeE
        ' 
        CBWorkSettingsModeE.FormattingEnabled = True
        CBWorkSettingsModeE.Items.AddRange(New Object() {"ALMENO una condizione vera", "TUTTE le condizioni vere"})
        CBWorkSettingsModeE.Location = New System.Drawing.Point(558, 27)
        CBWorkSettingsModeE.Name = "CBWorkSettingsModeE"
        CBWorkSettingsModeE.Size = New System.Drawing.Size(169, 21)
        CBWorkSettingsModeE.TabIndex = 98
        CBWorkSettingsModeE.Tag = "WorkSettingsModeE"
        ' 
        ' Label191
        ' 
        Label191.AutoSize = True
        Label191.Location = New System.Drawing.Point(558, 93)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(70, 13)
        Label191.TabIndex = 97
        Label191.Tag = "LBSE33"
        Label191.Text = "Ritardo off (s)"
        ' 
        ' TBDelayOffE
        ' 
        TBDelayOffE.Location = New System.Drawing.Point(634, 89)
        TBDelayOffE.Name = "TBDelayOffE"
        TBDelayOffE.Size = New System.Drawing.Size(47, 20)
        TBDelayOffE.TabIndex = 95
        TBDelayOffE.Tag = "DelayOffE"
        ' 
        ' Label192
        ' 
        Label192.AutoSize = True
        Label192.Location = New System.Drawing.Point(558, 62)
        Label192.Name = "Label192"
        Label192.Size = New System.Drawing.Size(70, 13)
        Label192.TabIndex = 96
        Label192.Tag = "LBSE31"
        Label192.Text = "Ritardo on (s)"
        ' 
        ' TBDelayOnE
        ' 
        TBDelayOnE.Location = New System.Drawing.Point(634, 59)
        TBDelayOnE.Name = "TBDelayOnE"
        TBDelayOnE.Size = New System.Drawing.Size(47, 20)
        TBDelayOnE.TabIndex = 94
        TBDelayOnE.Tag = "DelayOnE"
        ' 
        ' TBCounterHoursEValue
        ' 
        TBCounterHoursEValue.Location = New System.Drawing.Point(70, 87)
        TBCounterHoursEValue.Name = "TBCounterHoursEValue"
        TBCounterHoursEValue.Size = New System.Drawing.Size(100, 20)
        TBCounterHoursEValue.TabIndex = 11
        TBCounterHoursEValue.Tag = "CounterHoursEValue"
        ' 
        ' CBCounterHoursESPN
        ' 
        CBCounterHoursESPN.FormattingEnabled = True
        CBCounterHoursESPN.Location = New System.Drawing.Point(399, 88)
        CBCounterHoursESPN.Name = "CBCounterHoursESPN"
        CBCounterHoursESPN.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursESPN.TabIndex = 10
        CBCounterHoursESPN.Tag = "CounterHoursESPN"
        ' 
        ' CBCounterHoursEType
        ' 
        CBCounterHoursEType.FormattingEnabled = True
        CBCounterHoursEType.Items.AddRange(New Object() {"Valore reale (con segno)", "Valore assoluto (senza segno)"})
        CBCounterHoursEType.Location = New System.Drawing.Point(70, 118)
        CBCounterHoursEType.Name = "CBCounterHoursEType"
        CBCounterHoursEType.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursEType.TabIndex = 9
        CBCounterHoursEType.Tag = "CounterHoursEType"
        ' 
        ' CBCounterHoursEPol
        ' 
        CBCounterHoursEPol.FormattingEnabled = True
        CBCounterHoursEPol.Items.AddRange(New Object() {"POL -", "POL +"})
        CBCounterHoursEPol.Location = New System.Drawing.Point(245, 118)
        CBCounterHoursEPol.Name = "CBCounterHoursEPol"
        CBCounterHoursEPol.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursEPol.TabIndex = 8
        CBCounterHoursEPol.Tag = "CounterHoursEPol"
        ' 
        ' CBCounterHoursECategory
        ' 
        CBCounterHoursECategory.FormattingEnabled = True
        CBCounterHoursECategory.Items.AddRange(New Object() {"SPN INTERNI", "SPN CAN 2", "SPN RS232", "SPN ACCELEROMETRO", "SPN CAN 1", "SPN ADL"})
        CBCounterHoursECategory.Location = New System.Drawing.Point(245, 88)
        CBCounterHoursECategory.Name = "CBCounterHoursECategory"
        CBCounterHoursECategory.Size = New System.Drawing.Size(100, 21)
        CBCounterHoursECategory.TabIndex = 7
        CBCounterHoursECategory.Tag = "CounterHoursECategory"
        ' 
        ' LBL_COUNTERHOURS_E_THRESHOLD
        ' 
        LBL_COUNTERHOURS_E_THRESHOLD.AutoSize = True
        LBL_COUNTERHOURS_E_THRESHOLD.Location = New System.Drawing.Point(28, 91)
        LBL_COUNTERHOURS_E_THRESHOLD.Name = "LBL_COUNTERHOURS_E_THRESHOLD"
        LBL_COUNTERHOURS_E_THRESHOLD.Size = New System.Drawing.Size(37, 13)
        LBL_COUNTERHOURS_E_THRESHOLD.TabIndex = 6
        LBL_COUNTERHOURS_E_THRESHOLD.Tag = "LBL_COUNTERHOURS_E_THRESHOLD"
        LBL_COUNTERHOURS_E_THRESHOLD.Text = "Valore"
        ' 
        ' LBL_COUNTERHOURS_E_VALUE_TYPE
        ' 
        LBL_COUNTERHOURS_E_VALUE_TYPE.AutoSize = True
        LBL_COUNTERHOURS_E_VALUE_TYPE.Location = New System.Drawing.Point(16, 120)
        LBL_COUNTERHOURS_E_VALUE_TYPE.Name = "LBL_COUNTERHOURS_E_VALUE_TYPE"
        LBL_COUNTERHOURS_E_VALUE_TYPE.Size = New System.Drawing.Size(50, 13)
        LBL_COUNTERHOURS_E_VALUE_TYPE.TabIndex = 5
        LBL_COUNTERHOURS_E_VALUE_TYPE.Tag = "LBL_COUNTERHOURS_E_VALUE_TYPE"
        LBL_COUNTERHOURS_E_VALUE_TYPE.Text = "Tipologia"
        ' 
        ' LBL_COUNTERHOURS_E_POL
        ' 
        LBL_COUNTERHOURS_E_POL.AutoSize = True
        LBL_COUNTERHOURS_E_POL.Location = New System.Drawing.Point(200, 122)
        LBL_COUNTERHOURS_E_POL.Name = "LBL_COUNTERHOURS_E_POL"
        LBL_COUNTERHOURS_E_POL.Size = New System.Drawing.Size(42, 13)
        LBL_COUNTERHOURS_E_POL.TabIndex = 4
        LBL_COUNTERHOURS_E_POL.Tag = "LBL_COUNTERHOURS_E_POL"
        LBL_COUNTERHOURS_E_POL.Text = "Polarit" & ChrW(224)
        ' 
        ' LBL_COUNTERHOURS_E_SPN
        ' 
        LBL_COUNTERHOURS_E_SPN.AutoSize = True
        LBL_COUNTERHOURS_E_SPN.Location = New System.Drawing.Point(364, 90)
        LBL_COUNTERHOURS_E_SPN.Name = "LBL_COUNTERHOURS_E_SPN"
        LBL_COUNTERHOURS_E_SPN.Size = New System.Drawing.Size(29, 13)
        LBL_COUNTERHOURS_E_SPN.TabIndex = 3
        LBL_COUNTERHOURS_E_SPN.Tag = "LBL_COUNTERHOURS_E_SPN"
        LBL_COUNTERHOURS_E_SPN.Text = "SPN"
        ' 
        ' LBL_COUNTERHOURS_E_CATEGORY
        ' 
        LBL_COUNTERHOURS_E_CATEGORY.AutoSize = True
        LBL_COUNTERHOURS_E_CATEGORY.Location = New System.Drawing.Point(189, 91)
        LBL_COUNTERHOURS_E_CATEGORY.Name = "LBL_COUNTERHOURS_E_CATEGORY"
        LBL_COUNTERHOURS_E_CATEGORY.Size = New System.Drawing.Size(52, 13)
        LBL_COUNTERHOURS_E_CATEGORY.TabIndex = 2
        LBL_COUNTERHOURS_E_CATEGORY.Tag = "LBL_COUNTERHOURS_E_CATEGORY"
        LBL_COUNTERHOURS_E_CATEGORY.Text = "Categoria"
        ' 
        ' DGCounterHoursE
        ' 
        DGCounterHoursE.AllowUserToAddRows = False
        DGCounterHoursE.AllowUserToDeleteRows = False
        DGCounterHoursE.BackgroundColor = System.Drawing.Color.White
        DGCounterHoursE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGCounterHoursE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewCheckBoxColumn23, DataGridViewCheckBoxColumn24, DataGridViewCheckBoxColumn25, DataGridViewCheckBoxColumn26, DataGridViewCheckBoxColumn27, DataGridViewCheckBoxColumn28, DataGridViewCheckBoxColumn29})
        DGCounterHoursE.Location = New System.Drawing.Point(18, 26)
        DGCounterHoursE.Name = "DGCounterHoursE"
        DGCounterHoursE.Size = New System.Drawing.Size(533, 50)
        DGCounterHoursE.TabIndex = 1
        DGCounterHoursE.Tag = "COUNTHOURS_E"
        ' 
        ' DataGridViewCheckBoxColumn23
        ' 
        DataGridViewCheckBoxColumn23.HeaderText = "AE"
        DataGridViewCheckBoxColumn23.Name = "DataGridViewCheckBoxColumn23"
        DataGridViewCheckBoxColumn23.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn24
        ' 
        DataGridViewCheckBoxColumn24.HeaderText = "WORK"
        DataGridViewCheckBoxColumn24.Name = "DataGridViewCheckBoxColumn24"
        DataGridViewCheckBoxColumn24.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn25
        ' 
        DataGridViewCheckBoxColumn25.HeaderText = "IN1"
        DataGridViewCheckBoxColumn25.Name = "DataGridViewCheckBoxColumn25"
        DataGridViewCheckBoxColumn25.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn26
        ' 
        DataGridViewCheckBoxColumn26.HeaderText = "IN2"
        DataGridViewCheckBoxColumn26.Name = "DataGridViewCheckBoxColumn26"
        DataGridViewCheckBoxColumn26.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn27
        ' 
        DataGridViewCheckBoxColumn27.HeaderText = "IN3"
        DataGridViewCheckBoxColumn27.Name = "DataGridViewCheckBoxColumn27"
        DataGridViewCheckBoxColumn27.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn28
        ' 
        DataGridViewCheckBoxColumn28.HeaderText = "IN4"
        DataGridViewCheckBoxColumn28.Name = "DataGridViewCheckBoxColumn28"
        DataGridViewCheckBoxColumn28.Width = 70
        ' 
        ' DataGridViewCheckBoxColumn29
        ' 
        DataGridViewCheckBoxColumn29.HeaderText = "COMP"
        DataGridViewCheckBoxColumn29.Name = "DataGridViewCheckBoxColumn29"
        DataGridViewCheckBoxColumn29.Width = 70
        ' 
        ' TooltipDisabledFunction
        ' 
        TooltipDisabledFunction.AutoPopDelay = 5000
        TooltipDisabledFunction.InitialDelay = 1000
        TooltipDisabledFunction.ReshowDelay = 500
        TooltipDisabledFunction.ShowAlways = True
        TooltipDisabledFunction.Tag = "TooltipDisabledFunction"
        ' 
        ' Setting
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6.0F, 13.0F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        AutoScroll = True
        ClientSize = New System.Drawing.Size(927, 796)
        Controls.Add(GBSettingsCounters)
        Controls.Add(GBContatori)
        Controls.Add(BTNSettingsCounter)
        Controls.Add(GBGestioneETS)
        Controls.Add(GBFiltroGPS)
        Controls.Add(BAdl)
        Controls.Add(GBMDTApn)
        Controls.Add(GBAdl)
        Controls.Add(GroupBoxVmax)
        Controls.Add(GBMDTParametri)
        Controls.Add(GroupBoxHMI)
        Controls.Add(GBProfili)
        Controls.Add(GBGestioneBatteria)
        Controls.Add(GBAdvanced)
        Controls.Add(GBConfigurazioneIO)
        Controls.Add(GroupBoxCarburante)
        Controls.Add(GroupBoxCrashPanic)
        Controls.Add(ButtonCarburante)
        Controls.Add(ButtonHMI)
        Controls.Add(Bvmax)
        Controls.Add(GBCarburante)
        Controls.Add(GBPB)
        Controls.Add(GBGestioneSD)
        Controls.Add(GBMDTConnessione)
        Controls.Add(GBPayload)
        Controls.Add(ButtonCrashPanic)
        Controls.Add(BConnWifi)
        Controls.Add(BConfIO)
        Controls.Add(BBatteria)
        Controls.Add(BCarburante)
        Controls.Add(BCanScan)
        Controls.Add(BFiltroGPS)
        Controls.Add(Label50)
        Controls.Add(BSincronizza)
        Controls.Add(Label54)
        Controls.Add(BLogOut)
        Controls.Add(BGain)
        Controls.Add(BGestioneSD)
        Controls.Add(BAdvanced)
        Controls.Add(BReadPayload)
        Controls.Add(BProfili)
        Controls.Add(BAccelerometro)
        Controls.Add(BMDTConnAPN)
        Controls.Add(BMDTConnFTP)
        Controls.Add(BContatori)
        Controls.Add(BMDTSetupRTC)
        Controls.Add(BMDCParametri)
        Controls.Add(BMDTConn)
        Controls.Add(BGotoMain)
        Controls.Add(GBConnWifi)
        Controls.Add(GBMDTSetupRTC)
        Controls.Add(GBMDTConnFTP)
        Controls.Add(GBAccelerometro)
        Controls.Add(GBCanScan)
        Controls.Add(GBGain)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "Setting"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Tag = "FRSE0"
        Text = "Setting"
        GBMDTConnessione.ResumeLayout(False)
        GBMDTConnessione.PerformLayout()
        GroupBoxConfSogliaDati.ResumeLayout(False)
        GroupBoxConfSogliaDati.PerformLayout()
        GBMDTParametri.ResumeLayout(False)
        GBMDTParametri.PerformLayout()
        GroupBoxparamExport.ResumeLayout(False)
        GroupBoxparamExport.PerformLayout()
        GroupBoxGestioneMemoria.ResumeLayout(False)
        GroupBoxGestioneMemoria.PerformLayout()
        GroupBoxparamImport.ResumeLayout(False)
        GroupBoxparamImport.PerformLayout()
        GBMDTSetupRTC.ResumeLayout(False)
        GBMDTSetupRTC.PerformLayout()
        GBContatori.ResumeLayout(False)
        GBContatori.PerformLayout()
        GBContatoriMELVARIA.ResumeLayout(False)
        GBContatoriMELVARIA.PerformLayout()
        GroupBoxContatoriSogliaDati.ResumeLayout(False)
        GroupBoxContatoriSogliaDati.PerformLayout()
        GroupBox5.ResumeLayout(False)
        GroupBox5.PerformLayout()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        GBMDTConnFTP.ResumeLayout(False)
        GBMDTConnFTP.PerformLayout()
        GBMDTApn.ResumeLayout(False)
        GBMDTApn.PerformLayout()
        GBPB.ResumeLayout(False)
        GBAccelerometro.ResumeLayout(False)
        GBAccelerometro.PerformLayout()
        GBProfili.ResumeLayout(False)
        GBProfilo.ResumeLayout(False)
        GBProfilo.PerformLayout()
        GBP8.ResumeLayout(False)
        GBP8.PerformLayout()
        GBP3.ResumeLayout(False)
        GBP3.PerformLayout()
        GBP5.ResumeLayout(False)
        GBP5.PerformLayout()
        GBP9.ResumeLayout(False)
        GBP9.PerformLayout()
        GBP2.ResumeLayout(False)
        GBP2.PerformLayout()
        GBP1.ResumeLayout(False)
        GBP1.PerformLayout()
        GBP6.ResumeLayout(False)
        GBP6.PerformLayout()
        GBP7.ResumeLayout(False)
        GBP7.PerformLayout()
        GBP4.ResumeLayout(False)
        GBP4.PerformLayout()
        GBPayload.ResumeLayout(False)
        GBPayload.PerformLayout()
        GBAdvanced.ResumeLayout(False)
        GroupBoxAdvancedPar.ResumeLayout(False)
        GroupBoxAdvancedPar.PerformLayout()
        GroupBoxCrashLogAdvanced.ResumeLayout(False)
        GroupBoxCrashLogAdvanced.PerformLayout()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        GBGestioneSD.ResumeLayout(False)
        GBGestioneSD.PerformLayout()
        CType(DGWDIRSD, System.ComponentModel.ISupportInitialize).EndInit()
        GBGain.ResumeLayout(False)
        GBGain.PerformLayout()
        GBAdl.ResumeLayout(False)
        GBAdl.PerformLayout()
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        GroupBoxSPNADL2.ResumeLayout(False)
        GroupBoxSPNADL2.PerformLayout()
        GroupBoxSPNADL1.ResumeLayout(False)
        GroupBoxSPNADL1.PerformLayout()
        CType(DataGridViewADL, System.ComponentModel.ISupportInitialize).EndInit()
        GBGestioneETS.ResumeLayout(False)
        GBGestioneETS.PerformLayout()
        PanelCompSPNLOGOUT.ResumeLayout(False)
        PanelCompSPNLOGOUT.PerformLayout()
        PanelCompSPNQON.ResumeLayout(False)
        PanelCompSPNQON.PerformLayout()
        PanelCompSPNWRK.ResumeLayout(False)
        PanelCompSPNWRK.PerformLayout()
        CType(DGWStatiWRK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DGWStatiQON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DGWStatiLogOut, System.ComponentModel.ISupportInitialize).EndInit()
        GBConnWifi.ResumeLayout(False)
        GBConnWifi.PerformLayout()
        CType(DGWRetiTotali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DGWReti, System.ComponentModel.ISupportInitialize).EndInit()
        GBFiltroGPS.ResumeLayout(False)
        GBFiltroGPS.PerformLayout()
        GroupBoxLVSR.ResumeLayout(False)
        GroupBoxLVSR.PerformLayout()
        CType(DGWFiltGPSProf, System.ComponentModel.ISupportInitialize).EndInit()
        GBCanScan.ResumeLayout(False)
        CType(DGWCanScan, System.ComponentModel.ISupportInitialize).EndInit()
        GBCarburante.ResumeLayout(False)
        GBCarburante.PerformLayout()
        CType(DGWCampCarbu, System.ComponentModel.ISupportInitialize).EndInit()
        GBGestioneBatteria.ResumeLayout(False)
        GBGestioneBatteria.PerformLayout()
        GBConfigurazioneIO.ResumeLayout(False)
        GBConfigurazioneIO.PerformLayout()
        GroupBoxCrashPanic.ResumeLayout(False)
        GroupBoxCrashPanic.PerformLayout()
        GroupBox6.ResumeLayout(False)
        FlowLayoutPanel1.ResumeLayout(False)
        FlowLayoutPanel1.PerformLayout()
        GroupBoxPanicButton.ResumeLayout(False)
        GroupBox13.ResumeLayout(False)
        GroupBox13.PerformLayout()
        GroupBox10.ResumeLayout(False)
        GroupBox10.PerformLayout()
        CType(DataGridViewPanicAct, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBoxCrashLog.ResumeLayout(False)
        GroupBox7.ResumeLayout(False)
        GroupBox7.PerformLayout()
        CType(DataGridViewCrashAct, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox8.ResumeLayout(False)
        GroupBox8.PerformLayout()
        GroupBox9.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        GroupBoxVmax.ResumeLayout(False)
        GroupBoxVmax.PerformLayout()
        CType(DataGridViewVMaxs, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBoxHMI.ResumeLayout(False)
        GroupBox12.ResumeLayout(False)
        GroupBox12.PerformLayout()
        GroupBox11.ResumeLayout(False)
        GroupBox11.PerformLayout()
        GroupBoxHMITest.ResumeLayout(False)
        GroupBoxHMITest.PerformLayout()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        PanelSkebbyHMIMsgCfg.ResumeLayout(False)
        PanelSkebbyHMIMsgCfg.PerformLayout()
        GroupBoxCarburante.ResumeLayout(False)
        GroupBoxCarburante.PerformLayout()
        Panel5.ResumeLayout(False)
        CType(DataGridViewCarburanteVeicoli, System.ComponentModel.ISupportInitialize).EndInit()
        Panel4.ResumeLayout(False)
        CType(DataGridViewCarburanteOperatori, System.ComponentModel.ISupportInitialize).EndInit()
        GBSettingsCounters.ResumeLayout(False)
        GroupBox15.ResumeLayout(False)
        GroupBox15.PerformLayout()
        CType(DGCounterHoursS, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox14.ResumeLayout(False)
        GroupBox14.PerformLayout()
        CType(DGCounterHoursA, System.ComponentModel.ISupportInitialize).EndInit()
        GB_COUNTERHOURS_E.ResumeLayout(False)
        GB_COUNTERHOURS_E.PerformLayout()
        CType(DGCounterHoursE, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
