Partial Class Setting
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'GBFiltroGPS
        '
        Me.GBFiltroGPS.Controls.Add(Me.Label152)
        Me.GBFiltroGPS.Controls.Add(Me.TextBoxGenLogLimit)
        Me.GBFiltroGPS.Controls.Add(Me.Label142)
        Me.GBFiltroGPS.Controls.Add(Me.Label52)
        Me.GBFiltroGPS.Controls.Add(Me.DGWFiltGPSProf)
        Me.GBFiltroGPS.Controls.Add(Me.BLeggiFiltroGPS)
        Me.GBFiltroGPS.Controls.Add(Me.BScriviFiltroGPS)
        Me.GBFiltroGPS.Controls.Add(Me.TBFiltroNSatelliti)
        Me.GBFiltroGPS.Controls.Add(Me.Label48)
        Me.GBFiltroGPS.Controls.Add(Me.CBAttivaFiltroSatelliti)
        Me.GBFiltroGPS.Controls.Add(Me.CBAttivaFiltroSolo3dFix)
        Me.GBFiltroGPS.Controls.Add(Me.CBAttivaFiltro3D)
        Me.GBFiltroGPS.Controls.Add(Me.CBAttivaFiltro2D)
        Me.GBFiltroGPS.Controls.Add(Me.TBFiltro3DHDOP)
        Me.GBFiltroGPS.Controls.Add(Me.TBFiltro3DVDOP)
        Me.GBFiltroGPS.Controls.Add(Me.TBFiltro3DPDOP)
        Me.GBFiltroGPS.Controls.Add(Me.TBFiltro2DHDOP)
        Me.GBFiltroGPS.Controls.Add(Me.TBFiltro2DVDOP)
        Me.GBFiltroGPS.Controls.Add(Me.TBFiltro2DPDOP)
        Me.GBFiltroGPS.Controls.Add(Me.Label56)
        Me.GBFiltroGPS.Controls.Add(Me.Label55)
        Me.GBFiltroGPS.Controls.Add(Me.Label53)
        Me.GBFiltroGPS.Location = New System.Drawing.Point(129, 10)
        Me.GBFiltroGPS.Name = "GBFiltroGPS"
        Me.GBFiltroGPS.Size = New System.Drawing.Size(777, 511)
        Me.GBFiltroGPS.TabIndex = 133
        Me.GBFiltroGPS.TabStop = False
        Me.GBFiltroGPS.Tag = "GRSE26"
        Me.GBFiltroGPS.Text = "GPS"
        Me.GBFiltroGPS.Visible = False
        '
        'GroupBoxLVSR
        '
        Me.GroupBoxLVSR.Controls.Add(Me.TextBoxLVSROverspeedOffset)
        Me.GroupBoxLVSR.Controls.Add(Me.Label178)
        Me.GroupBoxLVSR.Controls.Add(Me.TextBoxLVSROverspeedDelay)
        Me.GroupBoxLVSR.Controls.Add(Me.Label177)
        Me.GroupBoxLVSR.Controls.Add(Me.CheckBoxLVSRPreventOffline)
        Me.GroupBoxLVSR.Controls.Add(Me.TextBoxLVSRValueTimeout)
        Me.GroupBoxLVSR.Controls.Add(Me.Label157)
        Me.GroupBoxLVSR.Controls.Add(Me.CheckBoxEnableLVSR)
        Me.GroupBoxLVSR.Location = New System.Drawing.Point(6, 264)
        Me.GroupBoxLVSR.Name = "GroupBoxLVSR"
        Me.GroupBoxLVSR.Size = New System.Drawing.Size(448, 176)
        Me.GroupBoxLVSR.TabIndex = 34
        Me.GroupBoxLVSR.TabStop = False
        Me.GroupBoxLVSR.Tag = "DONTLOAD"
        '
        'TextBoxLVSROverspeedOffset
        '
        Me.TextBoxLVSROverspeedOffset.Location = New System.Drawing.Point(12, 129)
        Me.TextBoxLVSROverspeedOffset.Name = "TextBoxLVSROverspeedOffset"
        Me.TextBoxLVSROverspeedOffset.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxLVSROverspeedOffset.TabIndex = 30
        Me.TextBoxLVSROverspeedOffset.Tag = "DONTLOAD"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(116, 133)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(156, 13)
        Me.Label178.TabIndex = 31
        Me.Label178.Tag = "TAG373"
        Me.Label178.Text = "Soglia aggiunta sul limite (km/h)"
        '
        'TextBoxLVSROverspeedDelay
        '
        Me.TextBoxLVSROverspeedDelay.Location = New System.Drawing.Point(12, 102)
        Me.TextBoxLVSROverspeedDelay.Name = "TextBoxLVSROverspeedDelay"
        Me.TextBoxLVSROverspeedDelay.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxLVSROverspeedDelay.TabIndex = 28
        Me.TextBoxLVSROverspeedDelay.Tag = "DONTLOAD"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(116, 106)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(226, 13)
        Me.Label177.TabIndex = 29
        Me.Label177.Tag = "TAG379"
        Me.Label177.Text = "Ritardo attivazione OVERSPEED (millisecondi)"
        '
        'CheckBoxLVSRPreventOffline
        '
        Me.CheckBoxLVSRPreventOffline.AutoSize = True
        Me.CheckBoxLVSRPreventOffline.Location = New System.Drawing.Point(12, 75)
        Me.CheckBoxLVSRPreventOffline.Name = "CheckBoxLVSRPreventOffline"
        Me.CheckBoxLVSRPreventOffline.Size = New System.Drawing.Size(260, 17)
        Me.CheckBoxLVSRPreventOffline.TabIndex = 27
        Me.CheckBoxLVSRPreventOffline.Tag = "TAG369"
        Me.CheckBoxLVSRPreventOffline.Text = "Disattiva limiti se offline (vale anche per limiti ADL)"
        Me.CheckBoxLVSRPreventOffline.UseVisualStyleBackColor = True
        '
        'TextBoxLVSRValueTimeout
        '
        Me.TextBoxLVSRValueTimeout.Location = New System.Drawing.Point(12, 43)
        Me.TextBoxLVSRValueTimeout.Name = "TextBoxLVSRValueTimeout"
        Me.TextBoxLVSRValueTimeout.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxLVSRValueTimeout.TabIndex = 25
        Me.TextBoxLVSRValueTimeout.Tag = "DONTLOAD"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(116, 47)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(154, 13)
        Me.Label157.TabIndex = 26
        Me.Label157.Tag = "TAG340"
        Me.Label157.Text = "Timeout ricezione limite da web"
        '
        'CheckBoxEnableLVSR
        '
        Me.CheckBoxEnableLVSR.AutoSize = True
        Me.CheckBoxEnableLVSR.Location = New System.Drawing.Point(12, 16)
        Me.CheckBoxEnableLVSR.Name = "CheckBoxEnableLVSR"
        Me.CheckBoxEnableLVSR.Size = New System.Drawing.Size(146, 17)
        Me.CheckBoxEnableLVSR.TabIndex = 0
        Me.CheckBoxEnableLVSR.Tag = "TAG339"
        Me.CheckBoxEnableLVSR.Text = "Funzione limite di velocità"
        Me.CheckBoxEnableLVSR.UseVisualStyleBackColor = True
        '
        'TextBoxGPSMinimumSpeed
        '
        Me.TextBoxGPSMinimumSpeed.Location = New System.Drawing.Point(199, 228)
        Me.TextBoxGPSMinimumSpeed.Name = "TextBoxGPSMinimumSpeed"
        Me.TextBoxGPSMinimumSpeed.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxGPSMinimumSpeed.TabIndex = 30
        Me.TextBoxGPSMinimumSpeed.Tag = "DONTLOAD"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(283, 233)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(180, 13)
        Me.Label91.TabIndex = 31
        Me.Label91.Tag = "TAG324"
        Me.Label91.Text = "Velocità minima rilevabile (km/h * 10)"
        '
        'TextBoxDeltaTAccelerazione
        '
        Me.TextBoxDeltaTAccelerazione.Location = New System.Drawing.Point(199, 176)
        Me.TextBoxDeltaTAccelerazione.Name = "TextBoxDeltaTAccelerazione"
        Me.TextBoxDeltaTAccelerazione.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxDeltaTAccelerazione.TabIndex = 28
        Me.TextBoxDeltaTAccelerazione.Tag = "DONTLOAD"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(306, 181)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(136, 13)
        Me.Label152.TabIndex = 29
        Me.Label152.Tag = "TAG220"
        Me.Label152.Text = "ΔT accelerazione (secondi)"
        '
        'TextBoxGenLogLimit
        '
        Me.TextBoxGenLogLimit.Location = New System.Drawing.Point(199, 202)
        Me.TextBoxGenLogLimit.Name = "TextBoxGenLogLimit"
        Me.TextBoxGenLogLimit.Size = New System.Drawing.Size(66, 20)
        Me.TextBoxGenLogLimit.TabIndex = 18
        Me.TextBoxGenLogLimit.Tag = "DONTLOAD"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(283, 207)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(113, 13)
        Me.Label142.TabIndex = 19
        Me.Label142.Tag = "TAG149"
        Me.Label142.Text = "Gen log limit (ettometri)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(4, 158)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(147, 13)
        Me.Label52.TabIndex = 17
        Me.Label52.Tag = "TAG227"
        Me.Label52.Text = "Analisi variabili GPS nei profili:"
        '
        'DGWFiltGPSProf
        '
        Me.DGWFiltGPSProf.AllowUserToAddRows = False
        Me.DGWFiltGPSProf.AllowUserToDeleteRows = False
        Me.DGWFiltGPSProf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWFiltGPSProf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GPSST1, Me.GPSST2, Me.GPSST4, Me.GPSST3})
        Me.DGWFiltGPSProf.Location = New System.Drawing.Point(6, 174)
        Me.DGWFiltGPSProf.Name = "DGWFiltGPSProf"
        Me.DGWFiltGPSProf.Size = New System.Drawing.Size(165, 46)
        Me.DGWFiltGPSProf.TabIndex = 16
        Me.DGWFiltGPSProf.Tag = "GDSE3"
        '
        'GPSST1
        '
        Me.GPSST1.HeaderText = "P0"
        Me.GPSST1.Name = "GPSST1"
        Me.GPSST1.Width = 30
        '
        'GPSST2
        '
        Me.GPSST2.HeaderText = "P1"
        Me.GPSST2.Name = "GPSST2"
        Me.GPSST2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GPSST2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.GPSST2.Width = 30
        '
        'GPSST4
        '
        Me.GPSST4.HeaderText = "P2"
        Me.GPSST4.Name = "GPSST4"
        Me.GPSST4.Width = 30
        '
        'GPSST3
        '
        Me.GPSST3.HeaderText = "P3"
        Me.GPSST3.Name = "GPSST3"
        Me.GPSST3.Width = 30
        '
        'BLeggiFiltroGPS
        '
        Me.BLeggiFiltroGPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLeggiFiltroGPS.Location = New System.Drawing.Point(614, 477)
        Me.BLeggiFiltroGPS.Name = "BLeggiFiltroGPS"
        Me.BLeggiFiltroGPS.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiFiltroGPS.TabIndex = 12
        Me.BLeggiFiltroGPS.Tag = "BTSE31"
        Me.BLeggiFiltroGPS.Text = "Leggi"
        Me.BLeggiFiltroGPS.UseVisualStyleBackColor = True
        '
        'BScriviFiltroGPS
        '
        Me.BScriviFiltroGPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BScriviFiltroGPS.Location = New System.Drawing.Point(695, 477)
        Me.BScriviFiltroGPS.Name = "BScriviFiltroGPS"
        Me.BScriviFiltroGPS.Size = New System.Drawing.Size(75, 23)
        Me.BScriviFiltroGPS.TabIndex = 13
        Me.BScriviFiltroGPS.Tag = "BTSE84"
        Me.BScriviFiltroGPS.Text = "Scrivi"
        Me.BScriviFiltroGPS.UseVisualStyleBackColor = True
        '
        'TBFiltroNSatelliti
        '
        Me.TBFiltroNSatelliti.Location = New System.Drawing.Point(153, 97)
        Me.TBFiltroNSatelliti.Name = "TBFiltroNSatelliti"
        Me.TBFiltroNSatelliti.Size = New System.Drawing.Size(66, 20)
        Me.TBFiltroNSatelliti.TabIndex = 10
        Me.TBFiltroNSatelliti.Tag = "DONTLOAD"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(236, 102)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(113, 13)
        Me.Label48.TabIndex = 15
        Me.Label48.Tag = "LBSE36"
        Me.Label48.Text = "Numero satelliti minimo"
        '
        'CBAttivaFiltroSatelliti
        '
        Me.CBAttivaFiltroSatelliti.AutoSize = True
        Me.CBAttivaFiltroSatelliti.Location = New System.Drawing.Point(6, 101)
        Me.CBAttivaFiltroSatelliti.Name = "CBAttivaFiltroSatelliti"
        Me.CBAttivaFiltroSatelliti.Size = New System.Drawing.Size(109, 17)
        Me.CBAttivaFiltroSatelliti.TabIndex = 9
        Me.CBAttivaFiltroSatelliti.Tag = "CHSE3"
        Me.CBAttivaFiltroSatelliti.Text = "Attiva filtro satelliti"
        Me.CBAttivaFiltroSatelliti.UseVisualStyleBackColor = True
        '
        'CBAttivaFiltroSolo3dFix
        '
        Me.CBAttivaFiltroSolo3dFix.AutoSize = True
        Me.CBAttivaFiltroSolo3dFix.Location = New System.Drawing.Point(6, 132)
        Me.CBAttivaFiltroSolo3dFix.Name = "CBAttivaFiltroSolo3dFix"
        Me.CBAttivaFiltroSolo3dFix.Size = New System.Drawing.Size(127, 17)
        Me.CBAttivaFiltroSolo3dFix.TabIndex = 11
        Me.CBAttivaFiltroSolo3dFix.Tag = "CHSE4"
        Me.CBAttivaFiltroSolo3dFix.Text = "Attiva filtro solo fix 3D"
        Me.CBAttivaFiltroSolo3dFix.UseVisualStyleBackColor = True
        '
        'CBAttivaFiltro3D
        '
        Me.CBAttivaFiltro3D.AutoSize = True
        Me.CBAttivaFiltro3D.Location = New System.Drawing.Point(6, 70)
        Me.CBAttivaFiltro3D.Name = "CBAttivaFiltro3D"
        Me.CBAttivaFiltro3D.Size = New System.Drawing.Size(108, 17)
        Me.CBAttivaFiltro3D.TabIndex = 5
        Me.CBAttivaFiltro3D.Tag = "CHSE2"
        Me.CBAttivaFiltro3D.Text = "Attiva filtro 3D Fix"
        Me.CBAttivaFiltro3D.UseVisualStyleBackColor = True
        '
        'CBAttivaFiltro2D
        '
        Me.CBAttivaFiltro2D.AutoSize = True
        Me.CBAttivaFiltro2D.Location = New System.Drawing.Point(6, 39)
        Me.CBAttivaFiltro2D.Name = "CBAttivaFiltro2D"
        Me.CBAttivaFiltro2D.Size = New System.Drawing.Size(108, 17)
        Me.CBAttivaFiltro2D.TabIndex = 1
        Me.CBAttivaFiltro2D.Tag = "CHSE1"
        Me.CBAttivaFiltro2D.Text = "Attiva filtro 2D Fix"
        Me.CBAttivaFiltro2D.UseVisualStyleBackColor = True
        '
        'TBFiltro3DHDOP
        '
        Me.TBFiltro3DHDOP.Location = New System.Drawing.Point(325, 65)
        Me.TBFiltro3DHDOP.Name = "TBFiltro3DHDOP"
        Me.TBFiltro3DHDOP.Size = New System.Drawing.Size(66, 20)
        Me.TBFiltro3DHDOP.TabIndex = 8
        Me.TBFiltro3DHDOP.Tag = "DONTLOAD"
        '
        'TBFiltro3DVDOP
        '
        Me.TBFiltro3DVDOP.Location = New System.Drawing.Point(239, 65)
        Me.TBFiltro3DVDOP.Name = "TBFiltro3DVDOP"
        Me.TBFiltro3DVDOP.Size = New System.Drawing.Size(66, 20)
        Me.TBFiltro3DVDOP.TabIndex = 7
        Me.TBFiltro3DVDOP.Tag = "DONTLOAD"
        '
        'TBFiltro3DPDOP
        '
        Me.TBFiltro3DPDOP.Location = New System.Drawing.Point(153, 65)
        Me.TBFiltro3DPDOP.Name = "TBFiltro3DPDOP"
        Me.TBFiltro3DPDOP.Size = New System.Drawing.Size(66, 20)
        Me.TBFiltro3DPDOP.TabIndex = 6
        Me.TBFiltro3DPDOP.Tag = "DONTLOAD"
        '
        'TBFiltro2DHDOP
        '
        Me.TBFiltro2DHDOP.Location = New System.Drawing.Point(325, 34)
        Me.TBFiltro2DHDOP.Name = "TBFiltro2DHDOP"
        Me.TBFiltro2DHDOP.Size = New System.Drawing.Size(66, 20)
        Me.TBFiltro2DHDOP.TabIndex = 4
        Me.TBFiltro2DHDOP.Tag = "DONTLOAD"
        '
        'TBFiltro2DVDOP
        '
        Me.TBFiltro2DVDOP.Location = New System.Drawing.Point(239, 34)
        Me.TBFiltro2DVDOP.Name = "TBFiltro2DVDOP"
        Me.TBFiltro2DVDOP.Size = New System.Drawing.Size(66, 20)
        Me.TBFiltro2DVDOP.TabIndex = 3
        Me.TBFiltro2DVDOP.Tag = "DONTLOAD"
        '
        'TBFiltro2DPDOP
        '
        Me.TBFiltro2DPDOP.Location = New System.Drawing.Point(153, 34)
        Me.TBFiltro2DPDOP.Name = "TBFiltro2DPDOP"
        Me.TBFiltro2DPDOP.Size = New System.Drawing.Size(66, 20)
        Me.TBFiltro2DPDOP.TabIndex = 2
        Me.TBFiltro2DPDOP.Tag = "DONTLOAD"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(322, 18)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 13)
        Me.Label56.TabIndex = 4
        Me.Label56.Tag = "LBSE45"
        Me.Label56.Text = "HDOP"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(236, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(37, 13)
        Me.Label55.TabIndex = 3
        Me.Label55.Tag = "LBSE44"
        Me.Label55.Text = "VDOP"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(150, 18)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(37, 13)
        Me.Label53.TabIndex = 2
        Me.Label53.Tag = "LBSE42"
        Me.Label53.Text = "PDOP"
        '
        'BCanScan
        '
        Me.BCanScan.Location = New System.Drawing.Point(12, 701)
        Me.BCanScan.Name = "BCanScan"
        Me.BCanScan.Size = New System.Drawing.Size(107, 23)
        Me.BCanScan.TabIndex = 134
        Me.BCanScan.Tag = "BTSE8"
        Me.BCanScan.Text = "MELVARIACan - Scan"
        Me.BCanScan.UseVisualStyleBackColor = True
        '
        'GBCanScan
        '
        Me.GBCanScan.Controls.Add(Me.DGWCanScan)
        Me.GBCanScan.Controls.Add(Me.BStopRecord)
        Me.GBCanScan.Controls.Add(Me.BStartRecord)
        Me.GBCanScan.Location = New System.Drawing.Point(130, 11)
        Me.GBCanScan.Name = "GBCanScan"
        Me.GBCanScan.Size = New System.Drawing.Size(776, 553)
        Me.GBCanScan.TabIndex = 135
        Me.GBCanScan.TabStop = False
        Me.GBCanScan.Tag = "GRSE3"
        Me.GBCanScan.Text = "MELVARIA Can Scan"
        Me.GBCanScan.Visible = False
        '
        'DGWCanScan
        '
        Me.DGWCanScan.AllowUserToAddRows = False
        Me.DGWCanScan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWCanScan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CST_001, Me.CST_002, Me.CST_003, Me.CST_004, Me.CST_005})
        Me.DGWCanScan.Location = New System.Drawing.Point(6, 62)
        Me.DGWCanScan.Name = "DGWCanScan"
        Me.DGWCanScan.ReadOnly = True
        Me.DGWCanScan.Size = New System.Drawing.Size(764, 480)
        Me.DGWCanScan.TabIndex = 2
        Me.DGWCanScan.Tag = "GDSE1"
        '
        'CST_001
        '
        Me.CST_001.HeaderText = "Message"
        Me.CST_001.Name = "CST_001"
        Me.CST_001.ReadOnly = True
        Me.CST_001.Width = 150
        '
        'CST_002
        '
        Me.CST_002.HeaderText = "DLC"
        Me.CST_002.Name = "CST_002"
        Me.CST_002.ReadOnly = True
        Me.CST_002.Width = 50
        '
        'CST_003
        '
        Me.CST_003.HeaderText = "Data"
        Me.CST_003.Name = "CST_003"
        Me.CST_003.ReadOnly = True
        Me.CST_003.Width = 200
        '
        'CST_004
        '
        Me.CST_004.HeaderText = "Channel"
        Me.CST_004.Name = "CST_004"
        Me.CST_004.ReadOnly = True
        '
        'CST_005
        '
        Me.CST_005.HeaderText = "Count"
        Me.CST_005.Name = "CST_005"
        Me.CST_005.ReadOnly = True
        '
        'BStopRecord
        '
        Me.BStopRecord.Location = New System.Drawing.Point(694, 35)
        Me.BStopRecord.Name = "BStopRecord"
        Me.BStopRecord.Size = New System.Drawing.Size(75, 23)
        Me.BStopRecord.TabIndex = 1
        Me.BStopRecord.Tag = "BTSE100"
        Me.BStopRecord.Text = "Stop"
        Me.BStopRecord.UseVisualStyleBackColor = True
        '
        'BStartRecord
        '
        Me.BStartRecord.Location = New System.Drawing.Point(6, 35)
        Me.BStartRecord.Name = "BStartRecord"
        Me.BStartRecord.Size = New System.Drawing.Size(75, 23)
        Me.BStartRecord.TabIndex = 0
        Me.BStartRecord.Tag = "BTSE97"
        Me.BStartRecord.Text = "Start"
        Me.BStartRecord.UseVisualStyleBackColor = True
        '
        'GBCarburante
        '
        Me.GBCarburante.Controls.Add(Me.Label1)
        Me.GBCarburante.Controls.Add(Me.Label78)
        Me.GBCarburante.Controls.Add(Me.TBCarbTimerDeltaRld)
        Me.GBCarburante.Controls.Add(Me.TBCarbNumeroDecimali)
        Me.GBCarburante.Controls.Add(Me.Label77)
        Me.GBCarburante.Controls.Add(Me.TBCarbCoefficienteCurva)
        Me.GBCarburante.Controls.Add(Me.Label69)
        Me.GBCarburante.Controls.Add(Me.CBCarbIngAssoc)
        Me.GBCarburante.Controls.Add(Me.DGWCampCarbu)
        Me.GBCarburante.Controls.Add(Me.BLeggiCarburante)
        Me.GBCarburante.Controls.Add(Me.BScriviCarburante)
        Me.GBCarburante.Location = New System.Drawing.Point(129, 11)
        Me.GBCarburante.Name = "GBCarburante"
        Me.GBCarburante.Size = New System.Drawing.Size(777, 654)
        Me.GBCarburante.TabIndex = 137
        Me.GBCarburante.TabStop = False
        Me.GBCarburante.Tag = "GRSE4"
        Me.GBCarburante.Text = "Gestione serbatoio"
        Me.GBCarburante.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(111, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Tag = "TAG231"
        Me.Label1.Text = "Timer campionamento Δ (secondi)"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(112, 78)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(94, 13)
        Me.Label78.TabIndex = 26
        Me.Label78.Tag = "LBSE66"
        Me.Label78.Text = "Moltiplicatore SPN"
        '
        'TBCarbTimerDeltaRld
        '
        Me.TBCarbTimerDeltaRld.Location = New System.Drawing.Point(7, 98)
        Me.TBCarbTimerDeltaRld.Name = "TBCarbTimerDeltaRld"
        Me.TBCarbTimerDeltaRld.Size = New System.Drawing.Size(100, 20)
        Me.TBCarbTimerDeltaRld.TabIndex = 25
        Me.TBCarbTimerDeltaRld.Tag = "DONTLOAD"
        '
        'TBCarbNumeroDecimali
        '
        Me.TBCarbNumeroDecimali.Location = New System.Drawing.Point(7, 74)
        Me.TBCarbNumeroDecimali.Name = "TBCarbNumeroDecimali"
        Me.TBCarbNumeroDecimali.Size = New System.Drawing.Size(100, 20)
        Me.TBCarbNumeroDecimali.TabIndex = 25
        Me.TBCarbNumeroDecimali.Tag = "DONTLOAD"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(112, 54)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(233, 13)
        Me.Label77.TabIndex = 24
        Me.Label77.Tag = "LBSE65"
        Me.Label77.Text = "Coefficeinte filtro curva (0 disattivo, massimo <1)"
        '
        'TBCarbCoefficienteCurva
        '
        Me.TBCarbCoefficienteCurva.Location = New System.Drawing.Point(7, 50)
        Me.TBCarbCoefficienteCurva.Name = "TBCarbCoefficienteCurva"
        Me.TBCarbCoefficienteCurva.Size = New System.Drawing.Size(100, 20)
        Me.TBCarbCoefficienteCurva.TabIndex = 23
        Me.TBCarbCoefficienteCurva.Tag = "DONTLOAD"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(204, 30)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(135, 13)
        Me.Label69.TabIndex = 22
        Me.Label69.Tag = "LBSE56"
        Me.Label69.Text = "Ingresso analogico puntato"
        '
        'CBCarbIngAssoc
        '
        Me.CBCarbIngAssoc.FormattingEnabled = True
        Me.CBCarbIngAssoc.Items.AddRange(New Object() {"NON ATTIVO", "IA(0-10V)  1 - MDC", "IA(0-10V)  2 - MDC", "IA(0-10V)  3 - MDC", "IA(0-10V)  4 - MDC", "IA(0-10V)  5 - MDC", "IA(0-10V)  6 - MDC", "IA(0-10V)  7 - MDC", "IA(0-10V)  8 - MDC", "IA(0-10V)  1- MDCL", "IA(0-5V)  2- MDCL", "IA(0-5V)  1- KeyOne"})
        Me.CBCarbIngAssoc.Location = New System.Drawing.Point(7, 26)
        Me.CBCarbIngAssoc.Name = "CBCarbIngAssoc"
        Me.CBCarbIngAssoc.Size = New System.Drawing.Size(187, 21)
        Me.CBCarbIngAssoc.TabIndex = 21
        Me.CBCarbIngAssoc.Tag = "DONTLOAD"
        '
        'DGWCampCarbu
        '
        Me.DGWCampCarbu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWCampCarbu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGWCampCarbu_ST1, Me.DGWCampCarbu_ST2, Me.DGWCampCarbu_ST3})
        Me.DGWCampCarbu.Location = New System.Drawing.Point(9, 124)
        Me.DGWCampCarbu.Name = "DGWCampCarbu"
        Me.DGWCampCarbu.Size = New System.Drawing.Size(365, 497)
        Me.DGWCampCarbu.TabIndex = 16
        Me.DGWCampCarbu.Tag = "GDSE0"
        '
        'DGWCampCarbu_ST1
        '
        Me.DGWCampCarbu_ST1.HeaderText = "Campioni"
        Me.DGWCampCarbu_ST1.Name = "DGWCampCarbu_ST1"
        Me.DGWCampCarbu_ST1.Visible = False
        '
        'DGWCampCarbu_ST2
        '
        Me.DGWCampCarbu_ST2.HeaderText = "Valore Ingresso (V)"
        Me.DGWCampCarbu_ST2.Name = "DGWCampCarbu_ST2"
        Me.DGWCampCarbu_ST2.Width = 160
        '
        'DGWCampCarbu_ST3
        '
        Me.DGWCampCarbu_ST3.HeaderText = "Valore Uscita (*)"
        Me.DGWCampCarbu_ST3.Name = "DGWCampCarbu_ST3"
        Me.DGWCampCarbu_ST3.Width = 160
        '
        'BLeggiCarburante
        '
        Me.BLeggiCarburante.Location = New System.Drawing.Point(614, 625)
        Me.BLeggiCarburante.Name = "BLeggiCarburante"
        Me.BLeggiCarburante.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiCarburante.TabIndex = 12
        Me.BLeggiCarburante.Tag = "BTSE30"
        Me.BLeggiCarburante.Text = "Leggi"
        Me.BLeggiCarburante.UseVisualStyleBackColor = True
        '
        'BScriviCarburante
        '
        Me.BScriviCarburante.Location = New System.Drawing.Point(695, 625)
        Me.BScriviCarburante.Name = "BScriviCarburante"
        Me.BScriviCarburante.Size = New System.Drawing.Size(75, 23)
        Me.BScriviCarburante.TabIndex = 13
        Me.BScriviCarburante.Tag = "BTSE83"
        Me.BScriviCarburante.Text = "Scrivi"
        Me.BScriviCarburante.UseVisualStyleBackColor = True
        '
        'BCarburante
        '
        Me.BCarburante.Location = New System.Drawing.Point(12, 345)
        Me.BCarburante.Name = "BCarburante"
        Me.BCarburante.Size = New System.Drawing.Size(107, 23)
        Me.BCarburante.TabIndex = 138
        Me.BCarburante.Tag = "BTSE9"
        Me.BCarburante.Text = "Serbatoio"
        Me.BCarburante.UseVisualStyleBackColor = True
        '
        'GBGestioneBatteria
        '
        Me.GBGestioneBatteria.Controls.Add(Me.Label156)
        Me.GBGestioneBatteria.Controls.Add(Me.CBPolSensore)
        Me.GBGestioneBatteria.Controls.Add(Me.Label164)
        Me.GBGestioneBatteria.Controls.Add(Me.Label165)
        Me.GBGestioneBatteria.Controls.Add(Me.CBInSensore)
        Me.GBGestioneBatteria.Controls.Add(Me.CBTipoSensore)
        Me.GBGestioneBatteria.Controls.Add(Me.BLeggiBatteria)
        Me.GBGestioneBatteria.Controls.Add(Me.BScriviBatteria)
        Me.GBGestioneBatteria.Controls.Add(Me.Label68)
        Me.GBGestioneBatteria.Controls.Add(Me.TBETSBiberon)
        Me.GBGestioneBatteria.Controls.Add(Me.Label70)
        Me.GBGestioneBatteria.Controls.Add(Me.TBETSDNTempoAnalisi)
        Me.GBGestioneBatteria.Controls.Add(Me.Label71)
        Me.GBGestioneBatteria.Controls.Add(Me.TBETSDNNElementi)
        Me.GBGestioneBatteria.Controls.Add(Me.Label72)
        Me.GBGestioneBatteria.Controls.Add(Me.TBETSDNVElementoMinimo)
        Me.GBGestioneBatteria.Controls.Add(Me.Label73)
        Me.GBGestioneBatteria.Controls.Add(Me.TBETSDNVElementoReset)
        Me.GBGestioneBatteria.Location = New System.Drawing.Point(130, 12)
        Me.GBGestioneBatteria.Name = "GBGestioneBatteria"
        Me.GBGestioneBatteria.Size = New System.Drawing.Size(758, 216)
        Me.GBGestioneBatteria.TabIndex = 139
        Me.GBGestioneBatteria.TabStop = False
        Me.GBGestioneBatteria.Tag = "GRSE10"
        Me.GBGestioneBatteria.Text = "Gestione Batteria"
        Me.GBGestioneBatteria.Visible = False
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(513, 55)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(82, 13)
        Me.Label156.TabIndex = 56
        Me.Label156.Tag = "TAG354"
        Me.Label156.Text = "Polarità sensore"
        '
        'CBPolSensore
        '
        Me.CBPolSensore.FormattingEnabled = True
        Me.CBPolSensore.Items.AddRange(New Object() {"Polarità positiva", "Polarità negativa"})
        Me.CBPolSensore.Location = New System.Drawing.Point(315, 48)
        Me.CBPolSensore.Name = "CBPolSensore"
        Me.CBPolSensore.Size = New System.Drawing.Size(189, 21)
        Me.CBPolSensore.TabIndex = 55
        Me.CBPolSensore.Tag = "TAG351"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(513, 82)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(129, 13)
        Me.Label164.TabIndex = 53
        Me.Label164.Tag = "TAG355"
        Me.Label164.Text = "Ingresso sensore corrente"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(513, 28)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(79, 13)
        Me.Label165.TabIndex = 54
        Me.Label165.Tag = "TAG353"
        Me.Label165.Text = "Tipo di sensore"
        '
        'CBInSensore
        '
        Me.CBInSensore.FormattingEnabled = True
        Me.CBInSensore.Items.AddRange(New Object() {"Pin 14 ETSDN", "Pin 5 ETSDN", "Ingresso analogico X19"})
        Me.CBInSensore.Location = New System.Drawing.Point(315, 75)
        Me.CBInSensore.Name = "CBInSensore"
        Me.CBInSensore.Size = New System.Drawing.Size(189, 21)
        Me.CBInSensore.TabIndex = 51
        Me.CBInSensore.Tag = "TAG352"
        '
        'CBTipoSensore
        '
        Me.CBTipoSensore.FormattingEnabled = True
        Me.CBTipoSensore.Items.AddRange(New Object() {"Non presente", "Personalizzato", "± 1200 A", "± 600   A", "± 300   A"})
        Me.CBTipoSensore.Location = New System.Drawing.Point(315, 21)
        Me.CBTipoSensore.Name = "CBTipoSensore"
        Me.CBTipoSensore.Size = New System.Drawing.Size(189, 21)
        Me.CBTipoSensore.TabIndex = 52
        Me.CBTipoSensore.Tag = "TAG350"
        '
        'BLeggiBatteria
        '
        Me.BLeggiBatteria.Location = New System.Drawing.Point(588, 187)
        Me.BLeggiBatteria.Name = "BLeggiBatteria"
        Me.BLeggiBatteria.Size = New System.Drawing.Size(75, 23)
        Me.BLeggiBatteria.TabIndex = 46
        Me.BLeggiBatteria.Tag = "BTSE29"
        Me.BLeggiBatteria.Text = "Leggi"
        Me.BLeggiBatteria.UseVisualStyleBackColor = True
        '
        'BScriviBatteria
        '
        Me.BScriviBatteria.Location = New System.Drawing.Point(669, 187)
        Me.BScriviBatteria.Name = "BScriviBatteria"
        Me.BScriviBatteria.Size = New System.Drawing.Size(75, 23)
        Me.BScriviBatteria.TabIndex = 45
        Me.BScriviBatteria.Tag = "BTSE82"
        Me.BScriviBatteria.Text = "Scrivi"
        Me.BScriviBatteria.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(114, 133)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(136, 13)
        Me.Label68.TabIndex = 44
        Me.Label68.Tag = "LBSE55"
        Me.Label68.Text = "DV elemento biberonato (v)"
        '
        'TBETSBiberon
        '
        Me.TBETSBiberon.Location = New System.Drawing.Point(8, 126)
        Me.TBETSBiberon.Name = "TBETSBiberon"
        Me.TBETSBiberon.Size = New System.Drawing.Size(100, 20)
        Me.TBETSBiberon.TabIndex = 43
        Me.TBETSBiberon.Tag = "DONTLOAD"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(114, 106)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(97, 13)
        Me.Label70.TabIndex = 40
        Me.Label70.Tag = "LBSE58"
        Me.Label70.Text = "Tempo di analisi (s)"
        '
        'TBETSDNTempoAnalisi
        '
        Me.TBETSDNTempoAnalisi.Location = New System.Drawing.Point(8, 99)
        Me.TBETSDNTempoAnalisi.Name = "TBETSDNTempoAnalisi"
        Me.TBETSDNTempoAnalisi.Size = New System.Drawing.Size(100, 20)
        Me.TBETSDNTempoAnalisi.TabIndex = 39
        Me.TBETSDNTempoAnalisi.Tag = "DONTLOAD"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(114, 80)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(57, 13)
        Me.Label71.TabIndex = 38
        Me.Label71.Tag = "LBSE59"
        Me.Label71.Text = "N elementi"
        '
        'TBETSDNNElementi
        '
        Me.TBETSDNNElementi.Location = New System.Drawing.Point(8, 73)
        Me.TBETSDNNElementi.Name = "TBETSDNNElementi"
        Me.TBETSDNNElementi.Size = New System.Drawing.Size(100, 20)
        Me.TBETSDNNElementi.TabIndex = 37
        Me.TBETSDNNElementi.Tag = "DONTLOAD"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(114, 54)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(110, 13)
        Me.Label72.TabIndex = 36
        Me.Label72.Tag = "LBSE60"
        Me.Label72.Text = "V elemento minimo (v)"
        '
        'TBETSDNVElementoMinimo
        '
        Me.TBETSDNVElementoMinimo.Location = New System.Drawing.Point(8, 47)
        Me.TBETSDNVElementoMinimo.Name = "TBETSDNVElementoMinimo"
        Me.TBETSDNVElementoMinimo.Size = New System.Drawing.Size(100, 20)
        Me.TBETSDNVElementoMinimo.TabIndex = 35
        Me.TBETSDNVElementoMinimo.Tag = "DONTLOAD"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(114, 28)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(112, 13)
        Me.Label73.TabIndex = 34
        Me.Label73.Tag = "LBSE61"
        Me.Label73.Text = "V elemento di reset (v)"
        '
        'TBETSDNVElementoReset
        '
        Me.TBETSDNVElementoReset.Location = New System.Drawing.Point(8, 21)
        Me.TBETSDNVElementoReset.Name = "TBETSDNVElementoReset"
        Me.TBETSDNVElementoReset.Size = New System.Drawing.Size(100, 20)
        Me.TBETSDNVElementoReset.TabIndex = 0
        Me.TBETSDNVElementoReset.Tag = "DONTLOAD"
        '
        'BBatteria
        '
        Me.BBatteria.Location = New System.Drawing.Point(12, 372)
        Me.BBatteria.Name = "BBatteria"
        Me.BBatteria.Size = New System.Drawing.Size(107, 23)
        Me.BBatteria.TabIndex = 140
        Me.BBatteria.Tag = "BTSE5"
        Me.BBatteria.Text = "Batteria"
        Me.BBatteria.UseVisualStyleBackColor = True
        '
        'GBConfigurazioneIO
        '
        Me.GBConfigurazioneIO.Controls.Add(Me.Label143)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label141)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label139)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label133)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label138)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label131)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label127)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label137)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label130)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label125)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL4MDC_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL3MDC_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL3MDCL_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL2MDC_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL2MDCL_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL2MELVARIA_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL1MDC_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL1MDCL_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL1MELVARIA_blink_tOFF)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label140)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label136)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label132)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label135)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label129)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label126)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label134)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label128)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label124)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL4MDC_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL3MDC_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL3MDCL_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL2MDC_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL2MDCL_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL2MELVARIA_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL1MDC_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL1MDCL_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.TextBoxRL1MELVARIA_blink_tON)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL4MDC_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL3MDC_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL3MDCL_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL2MDC_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL2MDCL_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL2MELVARIA_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL1MDC_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL1MDCL_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CheckBoxRL1MELVARIA_blink)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele9NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label88)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele8NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele7NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele6NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label85)
        Me.GBConfigurazioneIO.Controls.Add(Me.Label86)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele5NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele4NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele3NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele2NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.CBRele1NA)
        Me.GBConfigurazioneIO.Controls.Add(Me.BConfIOLeggi)
        Me.GBConfigurazioneIO.Controls.Add(Me.BConfIOScrivi)
        Me.GBConfigurazioneIO.Location = New System.Drawing.Point(129, 11)
        Me.GBConfigurazioneIO.Name = "GBConfigurazioneIO"
        Me.GBConfigurazioneIO.Size = New System.Drawing.Size(777, 379)
        Me.GBConfigurazioneIO.TabIndex = 22
        Me.GBConfigurazioneIO.TabStop = False
        Me.GBConfigurazioneIO.Tag = "GRSE5"
        Me.GBConfigurazioneIO.Text = "ConfigurazioneIO"
        Me.GBConfigurazioneIO.Visible = False
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(254, 335)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(254, 13)
        Me.Label143.TabIndex = 74
        Me.Label143.Tag = "TAG154"
        Me.Label143.Text = "I tempi indicati sono espressi in centesimi di secondo"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(400, 304)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(37, 13)
        Me.Label141.TabIndex = 73
        Me.Label141.Tag = "TAG153"
        Me.Label141.Text = "T OFF"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(400, 280)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(37, 13)
        Me.Label139.TabIndex = 73
        Me.Label139.Tag = "TAG153"
        Me.Label139.Text = "T OFF"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(399, 175)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(37, 13)
        Me.Label133.TabIndex = 73
        Me.Label133.Tag = "TAG153"
        Me.Label133.Text = "T OFF"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(400, 255)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(37, 13)
        Me.Label138.TabIndex = 73
        Me.Label138.Tag = "TAG153"
        Me.Label138.Text = "T OFF"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(399, 150)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(37, 13)
        Me.Label131.TabIndex = 73
        Me.Label131.Tag = "TAG153"
        Me.Label131.Text = "T OFF"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(399, 72)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(37, 13)
        Me.Label127.TabIndex = 73
        Me.Label127.Tag = "TAG153"
        Me.Label127.Text = "T OFF"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(400, 229)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(37, 13)
        Me.Label137.TabIndex = 73
        Me.Label137.Tag = "TAG153"
        Me.Label137.Text = "T OFF"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(399, 124)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(37, 13)
        Me.Label130.TabIndex = 73
        Me.Label130.Tag = "TAG153"
        Me.Label130.Text = "T OFF"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(399, 46)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(37, 13)
        Me.Label125.TabIndex = 73
        Me.Label125.Tag = "TAG153"
        Me.Label125.Text = "T OFF"
        '
        'TextBoxRL4MDC_blink_tOFF
        '
        Me.TextBoxRL4MDC_blink_tOFF.Location = New System.Drawing.Point(348, 300)
        Me.TextBoxRL4MDC_blink_tOFF.Name = "TextBoxRL4MDC_blink_tOFF"
        Me.TextBoxRL4MDC_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL4MDC_blink_tOFF.TabIndex = 72
        Me.TextBoxRL4MDC_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL3MDC_blink_tOFF
        '
        Me.TextBoxRL3MDC_blink_tOFF.Location = New System.Drawing.Point(348, 276)
        Me.TextBoxRL3MDC_blink_tOFF.Name = "TextBoxRL3MDC_blink_tOFF"
        Me.TextBoxRL3MDC_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL3MDC_blink_tOFF.TabIndex = 72
        Me.TextBoxRL3MDC_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL3MDCL_blink_tOFF
        '
        Me.TextBoxRL3MDCL_blink_tOFF.Location = New System.Drawing.Point(347, 171)
        Me.TextBoxRL3MDCL_blink_tOFF.Name = "TextBoxRL3MDCL_blink_tOFF"
        Me.TextBoxRL3MDCL_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL3MDCL_blink_tOFF.TabIndex = 72
        Me.TextBoxRL3MDCL_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL2MDC_blink_tOFF
        '
        Me.TextBoxRL2MDC_blink_tOFF.Location = New System.Drawing.Point(348, 251)
        Me.TextBoxRL2MDC_blink_tOFF.Name = "TextBoxRL2MDC_blink_tOFF"
        Me.TextBoxRL2MDC_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL2MDC_blink_tOFF.TabIndex = 72
        Me.TextBoxRL2MDC_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL2MDCL_blink_tOFF
        '
        Me.TextBoxRL2MDCL_blink_tOFF.Location = New System.Drawing.Point(347, 146)
        Me.TextBoxRL2MDCL_blink_tOFF.Name = "TextBoxRL2MDCL_blink_tOFF"
        Me.TextBoxRL2MDCL_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL2MDCL_blink_tOFF.TabIndex = 72
        Me.TextBoxRL2MDCL_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL2MELVARIA_blink_tOFF
        '
        Me.TextBoxRL2MELVARIA_blink_tOFF.Location = New System.Drawing.Point(347, 68)
        Me.TextBoxRL2MELVARIA_blink_tOFF.Name = "TextBoxRL2MELVARIA_blink_tOFF"
        Me.TextBoxRL2MELVARIA_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL2MELVARIA_blink_tOFF.TabIndex = 72
        Me.TextBoxRL2MELVARIA_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL1MDC_blink_tOFF
        '
        Me.TextBoxRL1MDC_blink_tOFF.Location = New System.Drawing.Point(348, 225)
        Me.TextBoxRL1MDC_blink_tOFF.Name = "TextBoxRL1MDC_blink_tOFF"
        Me.TextBoxRL1MDC_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL1MDC_blink_tOFF.TabIndex = 72
        Me.TextBoxRL1MDC_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL1MDCL_blink_tOFF
        '
        Me.TextBoxRL1MDCL_blink_tOFF.Location = New System.Drawing.Point(347, 120)
        Me.TextBoxRL1MDCL_blink_tOFF.Name = "TextBoxRL1MDCL_blink_tOFF"
        Me.TextBoxRL1MDCL_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL1MDCL_blink_tOFF.TabIndex = 72
        Me.TextBoxRL1MDCL_blink_tOFF.Tag = "DONTLOAD"
        '
        'TextBoxRL1MELVARIA_blink_tOFF
        '
        Me.TextBoxRL1MELVARIA_blink_tOFF.Location = New System.Drawing.Point(347, 42)
        Me.TextBoxRL1MELVARIA_blink_tOFF.Name = "TextBoxRL1MELVARIA_blink_tOFF"
        Me.TextBoxRL1MELVARIA_blink_tOFF.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL1MELVARIA_blink_tOFF.TabIndex = 72
        Me.TextBoxRL1MELVARIA_blink_tOFF.Tag = "DONTLOAD"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(309, 304)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(33, 13)
        Me.Label140.TabIndex = 71
        Me.Label140.Tag = "TAG152"
        Me.Label140.Text = "T ON"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(309, 280)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(33, 13)
        Me.Label136.TabIndex = 71
        Me.Label136.Tag = "TAG152"
        Me.Label136.Text = "T ON"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(308, 175)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(33, 13)
        Me.Label132.TabIndex = 71
        Me.Label132.Tag = "TAG152"
        Me.Label132.Text = "T ON"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(309, 255)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(33, 13)
        Me.Label135.TabIndex = 71
        Me.Label135.Tag = "TAG152"
        Me.Label135.Text = "T ON"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(308, 150)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(33, 13)
        Me.Label129.TabIndex = 71
        Me.Label129.Tag = "TAG152"
        Me.Label129.Text = "T ON"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(308, 72)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(33, 13)
        Me.Label126.TabIndex = 71
        Me.Label126.Tag = "TAG152"
        Me.Label126.Text = "T ON"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(309, 229)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(33, 13)
        Me.Label134.TabIndex = 71
        Me.Label134.Tag = "TAG152"
        Me.Label134.Text = "T ON"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(308, 124)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(33, 13)
        Me.Label128.TabIndex = 71
        Me.Label128.Tag = "TAG152"
        Me.Label128.Text = "T ON"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(308, 46)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(33, 13)
        Me.Label124.TabIndex = 71
        Me.Label124.Tag = "TAG152"
        Me.Label124.Text = "T ON"
        '
        'TextBoxRL4MDC_blink_tON
        '
        Me.TextBoxRL4MDC_blink_tON.Location = New System.Drawing.Point(257, 300)
        Me.TextBoxRL4MDC_blink_tON.Name = "TextBoxRL4MDC_blink_tON"
        Me.TextBoxRL4MDC_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL4MDC_blink_tON.TabIndex = 70
        Me.TextBoxRL4MDC_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL3MDC_blink_tON
        '
        Me.TextBoxRL3MDC_blink_tON.Location = New System.Drawing.Point(257, 276)
        Me.TextBoxRL3MDC_blink_tON.Name = "TextBoxRL3MDC_blink_tON"
        Me.TextBoxRL3MDC_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL3MDC_blink_tON.TabIndex = 70
        Me.TextBoxRL3MDC_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL3MDCL_blink_tON
        '
        Me.TextBoxRL3MDCL_blink_tON.Location = New System.Drawing.Point(256, 171)
        Me.TextBoxRL3MDCL_blink_tON.Name = "TextBoxRL3MDCL_blink_tON"
        Me.TextBoxRL3MDCL_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL3MDCL_blink_tON.TabIndex = 70
        Me.TextBoxRL3MDCL_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL2MDC_blink_tON
        '
        Me.TextBoxRL2MDC_blink_tON.Location = New System.Drawing.Point(257, 251)
        Me.TextBoxRL2MDC_blink_tON.Name = "TextBoxRL2MDC_blink_tON"
        Me.TextBoxRL2MDC_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL2MDC_blink_tON.TabIndex = 70
        Me.TextBoxRL2MDC_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL2MDCL_blink_tON
        '
        Me.TextBoxRL2MDCL_blink_tON.Location = New System.Drawing.Point(256, 146)
        Me.TextBoxRL2MDCL_blink_tON.Name = "TextBoxRL2MDCL_blink_tON"
        Me.TextBoxRL2MDCL_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL2MDCL_blink_tON.TabIndex = 70
        Me.TextBoxRL2MDCL_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL2MELVARIA_blink_tON
        '
        Me.TextBoxRL2MELVARIA_blink_tON.Location = New System.Drawing.Point(256, 68)
        Me.TextBoxRL2MELVARIA_blink_tON.Name = "TextBoxRL2MELVARIA_blink_tON"
        Me.TextBoxRL2MELVARIA_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL2MELVARIA_blink_tON.TabIndex = 70
        Me.TextBoxRL2MELVARIA_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL1MDC_blink_tON
        '
        Me.TextBoxRL1MDC_blink_tON.Location = New System.Drawing.Point(257, 225)
        Me.TextBoxRL1MDC_blink_tON.Name = "TextBoxRL1MDC_blink_tON"
        Me.TextBoxRL1MDC_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL1MDC_blink_tON.TabIndex = 70
        Me.TextBoxRL1MDC_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL1MDCL_blink_tON
        '
        Me.TextBoxRL1MDCL_blink_tON.Location = New System.Drawing.Point(256, 120)
        Me.TextBoxRL1MDCL_blink_tON.Name = "TextBoxRL1MDCL_blink_tON"
        Me.TextBoxRL1MDCL_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL1MDCL_blink_tON.TabIndex = 70
        Me.TextBoxRL1MDCL_blink_tON.Tag = "DONTLOAD"
        '
        'TextBoxRL1MELVARIA_blink_tON
        '
        Me.TextBoxRL1MELVARIA_blink_tON.Location = New System.Drawing.Point(256, 42)
        Me.TextBoxRL1MELVARIA_blink_tON.Name = "TextBoxRL1MELVARIA_blink_tON"
        Me.TextBoxRL1MELVARIA_blink_tON.Size = New System.Drawing.Size(46, 20)
        Me.TextBoxRL1MELVARIA_blink_tON.TabIndex = 70
        Me.TextBoxRL1MELVARIA_blink_tON.Tag = "DONTLOAD"
        '
        'CheckBoxRL4MDC_blink
        '
        Me.CheckBoxRL4MDC_blink.AutoSize = True
        Me.CheckBoxRL4MDC_blink.Location = New System.Drawing.Point(193, 303)
        Me.CheckBoxRL4MDC_blink.Name = "CheckBoxRL4MDC_blink"
        Me.CheckBoxRL4MDC_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL4MDC_blink.TabIndex = 69
        Me.CheckBoxRL4MDC_blink.Tag = "TAG151"
        Me.CheckBoxRL4MDC_blink.Text = "Blink"
        Me.CheckBoxRL4MDC_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL3MDC_blink
        '
        Me.CheckBoxRL3MDC_blink.AutoSize = True
        Me.CheckBoxRL3MDC_blink.Location = New System.Drawing.Point(193, 277)
        Me.CheckBoxRL3MDC_blink.Name = "CheckBoxRL3MDC_blink"
        Me.CheckBoxRL3MDC_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL3MDC_blink.TabIndex = 69
        Me.CheckBoxRL3MDC_blink.Tag = "TAG151"
        Me.CheckBoxRL3MDC_blink.Text = "Blink"
        Me.CheckBoxRL3MDC_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL3MDCL_blink
        '
        Me.CheckBoxRL3MDCL_blink.AutoSize = True
        Me.CheckBoxRL3MDCL_blink.Location = New System.Drawing.Point(192, 173)
        Me.CheckBoxRL3MDCL_blink.Name = "CheckBoxRL3MDCL_blink"
        Me.CheckBoxRL3MDCL_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL3MDCL_blink.TabIndex = 69
        Me.CheckBoxRL3MDCL_blink.Tag = "TAG151"
        Me.CheckBoxRL3MDCL_blink.Text = "Blink"
        Me.CheckBoxRL3MDCL_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL2MDC_blink
        '
        Me.CheckBoxRL2MDC_blink.AutoSize = True
        Me.CheckBoxRL2MDC_blink.Location = New System.Drawing.Point(193, 252)
        Me.CheckBoxRL2MDC_blink.Name = "CheckBoxRL2MDC_blink"
        Me.CheckBoxRL2MDC_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL2MDC_blink.TabIndex = 69
        Me.CheckBoxRL2MDC_blink.Tag = "TAG151"
        Me.CheckBoxRL2MDC_blink.Text = "Blink"
        Me.CheckBoxRL2MDC_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL2MDCL_blink
        '
        Me.CheckBoxRL2MDCL_blink.AutoSize = True
        Me.CheckBoxRL2MDCL_blink.Location = New System.Drawing.Point(192, 148)
        Me.CheckBoxRL2MDCL_blink.Name = "CheckBoxRL2MDCL_blink"
        Me.CheckBoxRL2MDCL_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL2MDCL_blink.TabIndex = 69
        Me.CheckBoxRL2MDCL_blink.Tag = "TAG151"
        Me.CheckBoxRL2MDCL_blink.Text = "Blink"
        Me.CheckBoxRL2MDCL_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL2MELVARIA_blink
        '
        Me.CheckBoxRL2MELVARIA_blink.AutoSize = True
        Me.CheckBoxRL2MELVARIA_blink.Location = New System.Drawing.Point(192, 70)
        Me.CheckBoxRL2MELVARIA_blink.Name = "CheckBoxRL2MELVARIA_blink"
        Me.CheckBoxRL2MELVARIA_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL2MELVARIA_blink.TabIndex = 69
        Me.CheckBoxRL2MELVARIA_blink.Tag = "TAG151"
        Me.CheckBoxRL2MELVARIA_blink.Text = "Blink"
        Me.CheckBoxRL2MELVARIA_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL1MDC_blink
        '
        Me.CheckBoxRL1MDC_blink.AutoSize = True
        Me.CheckBoxRL1MDC_blink.Location = New System.Drawing.Point(193, 227)
        Me.CheckBoxRL1MDC_blink.Name = "CheckBoxRL1MDC_blink"
        Me.CheckBoxRL1MDC_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL1MDC_blink.TabIndex = 69
        Me.CheckBoxRL1MDC_blink.Tag = "TAG151"
        Me.CheckBoxRL1MDC_blink.Text = "Blink"
        Me.CheckBoxRL1MDC_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL1MDCL_blink
        '
        Me.CheckBoxRL1MDCL_blink.AutoSize = True
        Me.CheckBoxRL1MDCL_blink.Location = New System.Drawing.Point(192, 123)
        Me.CheckBoxRL1MDCL_blink.Name = "CheckBoxRL1MDCL_blink"
        Me.CheckBoxRL1MDCL_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL1MDCL_blink.TabIndex = 69
        Me.CheckBoxRL1MDCL_blink.Tag = "TAG151"
        Me.CheckBoxRL1MDCL_blink.Text = "Blink"
        Me.CheckBoxRL1MDCL_blink.UseVisualStyleBackColor = True
        '
        'CheckBoxRL1MELVARIA_blink
        '
        Me.CheckBoxRL1MELVARIA_blink.AutoSize = True
        Me.CheckBoxRL1MELVARIA_blink.Location = New System.Drawing.Point(192, 45)
        Me.CheckBoxRL1MELVARIA_blink.Name = "CheckBoxRL1MELVARIA_blink"
        Me.CheckBoxRL1MELVARIA_blink.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxRL1MELVARIA_blink.TabIndex = 69
        Me.CheckBoxRL1MELVARIA_blink.Tag = "TAG151"
        Me.CheckBoxRL1MELVARIA_blink.Text = "Blink"
        Me.CheckBoxRL1MELVARIA_blink.UseVisualStyleBackColor = True
        '
        'CBRele9NA
        '
        Me.CBRele9NA.AutoSize = True
        Me.CBRele9NA.Location = New System.Drawing.Point(10, 304)
        Me.CBRele9NA.Name = "CBRele9NA"
        Me.CBRele9NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele9NA.TabIndex = 68
        Me.CBRele9NA.Tag = "CHSE33"
        Me.CBRele9NA.Text = "Rele4 Normalmente Aperto"
        Me.CBRele9NA.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(10, 208)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(105, 13)
        Me.Label88.TabIndex = 67
        Me.Label88.Tag = "LBSE75"
        Me.Label88.Text = "Rele centralina MDC"
        '
        'CBRele8NA
        '
        Me.CBRele8NA.AutoSize = True
        Me.CBRele8NA.Location = New System.Drawing.Point(10, 279)
        Me.CBRele8NA.Name = "CBRele8NA"
        Me.CBRele8NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele8NA.TabIndex = 66
        Me.CBRele8NA.Tag = "CHSE32"
        Me.CBRele8NA.Text = "Rele3 Normalmente Aperto"
        Me.CBRele8NA.UseVisualStyleBackColor = True
        '
        'CBRele7NA
        '
        Me.CBRele7NA.AutoSize = True
        Me.CBRele7NA.Location = New System.Drawing.Point(10, 254)
        Me.CBRele7NA.Name = "CBRele7NA"
        Me.CBRele7NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele7NA.TabIndex = 65
        Me.CBRele7NA.Tag = "CHSE31"
        Me.CBRele7NA.Text = "Rele2 Normalmente Aperto"
        Me.CBRele7NA.UseVisualStyleBackColor = True
        '
        'CBRele6NA
        '
        Me.CBRele6NA.AutoSize = True
        Me.CBRele6NA.Location = New System.Drawing.Point(10, 229)
        Me.CBRele6NA.Name = "CBRele6NA"
        Me.CBRele6NA.Size = New System.Drawing.Size(153, 17)
        Me.CBRele6NA.TabIndex = 64
        Me.CBRele6NA.Tag = "CHSE30"
        Me.CBRele6NA.Text = "Rele1 Normalmente Aperto"
        Me.CBRele6NA.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(9, 103)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(111, 13)
        Me.Label85.TabIndex = 63
        Me.Label85.Tag = "LBSE73"
        Me.Label85.Text = "Rele centralina MDCL"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(9, 24)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(56, 13)
        Me.Label86.TabIndex = 62
        Me.Label86.Tag = "LBSE74"
        Me.Label86.Text = "Rele MELVARIA"
    End Sub

End Class
