Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        '
        'Label235
        '
        Me.Label235.Location = New System.Drawing.Point(205, 34)
        Me.Label235.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(28, 15)
        Me.Label235.TabIndex = 8
        Me.Label235.Text = "min"
        '
        'ctrLCDOnTime_X30
        '
        Me.ctrLCDOnTime_X30.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_X30.Maximum = New Decimal(New Integer() {60, _
                0, _
                0, _
                0})
        Me.ctrLCDOnTime_X30.Minimum = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        Me.ctrLCDOnTime_X30.Name = "ctrLCDOnTime_X30"
        Me.ctrLCDOnTime_X30.Size = New System.Drawing.Size(56, 21)
        Me.ctrLCDOnTime_X30.TabIndex = 9
        Me.ctrLCDOnTime_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_X30.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        '
        'ctrRstScroll_X30
        '
        Me.ctrRstScroll_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_X30.FormattingEnabled = True
        Me.ctrRstScroll_X30.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_X30.Name = "ctrRstScroll_X30"
        Me.ctrRstScroll_X30.Size = New System.Drawing.Size(88, 23)
        Me.ctrRstScroll_X30.TabIndex = 11
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(21, 97)
        Me.Label236.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(97, 15)
        Me.Label236.TabIndex = 5
        Me.Label236.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_X30
        '
        Me.ctrLCDBrightness_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_X30.FormattingEnabled = True
        Me.ctrLCDBrightness_X30.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_X30.Name = "ctrLCDBrightness_X30"
        Me.ctrLCDBrightness_X30.Size = New System.Drawing.Size(88, 23)
        Me.ctrLCDBrightness_X30.TabIndex = 10
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(21, 66)
        Me.Label237.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(95, 15)
        Me.Label237.TabIndex = 1
        Me.Label237.Text = "LCD Brightness"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(21, 34)
        Me.Label238.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(82, 15)
        Me.Label238.TabIndex = 0
        Me.Label238.Text = "LCD On Time"
        '
        'btnWriteConfSet_X30
        '
        Me.btnWriteConfSet_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_X30.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_X30.Name = "btnWriteConfSet_X30"
        Me.btnWriteConfSet_X30.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_X30.TabIndex = 29
        Me.btnWriteConfSet_X30.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_X30.UseVisualStyleBackColor = True
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.ctrSettingGrp_X30)
        Me.GroupBox54.Controls.Add(Me.ctrChangeGrp_X30)
        Me.GroupBox54.Controls.Add(Me.Label239)
        Me.GroupBox54.Controls.Add(Me.Label240)
        Me.GroupBox54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox54.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox54.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox54.Name = "GroupBox54"
        Me.GroupBox54.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox54.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox54.TabIndex = 22
        Me.GroupBox54.TabStop = False
        Me.GroupBox54.Text = "Group Select"
        '
        'ctrSettingGrp_X30
        '
        Me.ctrSettingGrp_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_X30.FormattingEnabled = True
        Me.ctrSettingGrp_X30.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_X30.Name = "ctrSettingGrp_X30"
        Me.ctrSettingGrp_X30.Size = New System.Drawing.Size(79, 23)
        Me.ctrSettingGrp_X30.TabIndex = 8
        '
        'ctrChangeGrp_X30
        '
        Me.ctrChangeGrp_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_X30.FormattingEnabled = True
        Me.ctrChangeGrp_X30.Location = New System.Drawing.Point(147, 31)
        Me.ctrChangeGrp_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrChangeGrp_X30.Name = "ctrChangeGrp_X30"
        Me.ctrChangeGrp_X30.Size = New System.Drawing.Size(79, 23)
        Me.ctrChangeGrp_X30.TabIndex = 7
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(21, 65)
        Me.Label239.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(82, 15)
        Me.Label239.TabIndex = 1
        Me.Label239.Text = "Setting Group"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(21, 34)
        Me.Label240.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(88, 15)
        Me.Label240.TabIndex = 0
        Me.Label240.Text = "Change Group"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.Location = New System.Drawing.Point(228, 29)
        Me.Label241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(21, 15)
        Me.Label241.TabIndex = 26
        Me.Label241.Text = "Hz"
        '
        'ctrFreq_X30
        '
        Me.ctrFreq_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrFreq_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrFreq_X30.FormattingEnabled = True
        Me.ctrFreq_X30.Location = New System.Drawing.Point(160, 25)
        Me.ctrFreq_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrFreq_X30.Name = "ctrFreq_X30"
        Me.ctrFreq_X30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrFreq_X30.Size = New System.Drawing.Size(64, 23)
        Me.ctrFreq_X30.TabIndex = 19
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.Location = New System.Drawing.Point(31, 29)
        Me.Label242.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(91, 15)
        Me.Label242.TabIndex = 23
        Me.Label242.Text = "Line Frequency"
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.GroupBox56)
        Me.GroupBox55.Controls.Add(Me.ctrReadTime_X30)
        Me.GroupBox55.Controls.Add(Me.ctrReadDate_X30)
        Me.GroupBox55.Controls.Add(Me.Label247)
        Me.GroupBox55.Controls.Add(Me.Label248)
        Me.GroupBox55.Controls.Add(Me.ctrTimeFormat_X30)
        Me.GroupBox55.Controls.Add(Me.ctrDateFormat_X30)
        Me.GroupBox55.Controls.Add(Me.Label249)
        Me.GroupBox55.Controls.Add(Me.Label250)
        Me.GroupBox55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox55.Location = New System.Drawing.Point(9, 189)
        Me.GroupBox55.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Name = "GroupBox55"
        Me.GroupBox55.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox55.Size = New System.Drawing.Size(263, 318)
        Me.GroupBox55.TabIndex = 21
        Me.GroupBox55.TabStop = False
        Me.GroupBox55.Text = "Date && Time"
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.lblDateTimeBlink_X30)
        Me.GroupBox56.Controls.Add(Me.btnSynAllRelay_X30)
        Me.GroupBox56.Controls.Add(Me.ctrSynTime_X30)
        Me.GroupBox56.Controls.Add(Me.lblDateTime_X30)
        Me.GroupBox56.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox56.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox56.Name = "GroupBox56"
        Me.GroupBox56.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox56.Size = New System.Drawing.Size(236, 143)
        Me.GroupBox56.TabIndex = 0
        Me.GroupBox56.TabStop = False
        Me.GroupBox56.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_X30
        '
        Me.lblDateTimeBlink_X30.AutoSize = True
        Me.lblDateTimeBlink_X30.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_X30.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_X30.Name = "lblDateTimeBlink_X30"
        Me.lblDateTimeBlink_X30.Size = New System.Drawing.Size(11, 16)
        Me.lblDateTimeBlink_X30.TabIndex = 26
        Me.lblDateTimeBlink_X30.Tag = ""
        Me.lblDateTimeBlink_X30.Text = " "
        '
        'btnSynAllRelay_X30
        '
        Me.btnSynAllRelay_X30.Location = New System.Drawing.Point(24, 89)
        Me.btnSynAllRelay_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_X30.Name = "btnSynAllRelay_X30"
        Me.btnSynAllRelay_X30.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_X30.TabIndex = 25
        Me.btnSynAllRelay_X30.Text = "Synchronize All Relay"
        Me.btnSynAllRelay_X30.UseVisualStyleBackColor = True
        '
        'ctrSynTime_X30
        '
        Me.ctrSynTime_X30.AutoSize = True
        Me.ctrSynTime_X30.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_X30.Name = "ctrSynTime_X30"
        Me.ctrSynTime_X30.Size = New System.Drawing.Size(139, 19)
        Me.ctrSynTime_X30.TabIndex = 4
        Me.ctrSynTime_X30.Text = "Synchronize to Relay"
        Me.ctrSynTime_X30.UseVisualStyleBackColor = True
        '
        'lblDateTime_X30
        '
        Me.lblDateTime_X30.AutoSize = True
        Me.lblDateTime_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_X30.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_X30.Name = "lblDateTime_X30"
        Me.lblDateTime_X30.Size = New System.Drawing.Size(65, 13)
        Me.lblDateTime_X30.TabIndex = 5
        Me.lblDateTime_X30.Text = "Date && Time"
        '
        'ctrReadTime_X30
        '
        Me.ctrReadTime_X30.AutoSize = True
        Me.ctrReadTime_X30.Location = New System.Drawing.Point(122, 203)
        Me.ctrReadTime_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadTime_X30.Name = "ctrReadTime_X30"
        Me.ctrReadTime_X30.Size = New System.Drawing.Size(101, 15)
        Me.ctrReadTime_X30.TabIndex = 22
        Me.ctrReadTime_X30.Text = "Last Read Time: "
        '
        'ctrReadDate_X30
        '
        Me.ctrReadDate_X30.AutoSize = True
        Me.ctrReadDate_X30.Location = New System.Drawing.Point(123, 183)
        Me.ctrReadDate_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadDate_X30.Name = "ctrReadDate_X30"
        Me.ctrReadDate_X30.Size = New System.Drawing.Size(99, 15)
        Me.ctrReadDate_X30.TabIndex = 21
        Me.ctrReadDate_X30.Text = "Last Read Date: "
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(11, 203)
        Me.Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(101, 15)
        Me.Label247.TabIndex = 20
        Me.Label247.Text = "Last Read Time: "
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(11, 183)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(99, 15)
        Me.Label248.TabIndex = 19
        Me.Label248.Text = "Last Read Date: "
        '
        'ctrTimeFormat_X30
        '
        Me.ctrTimeFormat_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrTimeFormat_X30.FormattingEnabled = True
        Me.ctrTimeFormat_X30.Location = New System.Drawing.Point(105, 268)
        Me.ctrTimeFormat_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeFormat_X30.Name = "ctrTimeFormat_X30"
        Me.ctrTimeFormat_X30.Size = New System.Drawing.Size(97, 23)
        Me.ctrTimeFormat_X30.TabIndex = 6
        '
        'ctrDateFormat_X30
        '
        Me.ctrDateFormat_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrDateFormat_X30.FormattingEnabled = True
        Me.ctrDateFormat_X30.Location = New System.Drawing.Point(105, 239)
        Me.ctrDateFormat_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDateFormat_X30.Name = "ctrDateFormat_X30"
        Me.ctrDateFormat_X30.Size = New System.Drawing.Size(150, 23)
        Me.ctrDateFormat_X30.TabIndex = 5
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(11, 271)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(77, 15)
        Me.Label249.TabIndex = 3
        Me.Label249.Text = "Time Format"
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(11, 242)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(75, 15)
        Me.Label250.TabIndex = 1
        Me.Label250.Text = "Date Format"
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.ctrLCTPri_X30)
        Me.GroupBox57.Controls.Add(Me.Label93)
        Me.GroupBox57.Controls.Add(Me.Label95)
        Me.GroupBox57.Controls.Add(Me.ctrECTPri_X30)
        Me.GroupBox57.Controls.Add(Me.Label251)
        Me.GroupBox57.Controls.Add(Me.Label253)
        Me.GroupBox57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox57.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox57.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Name = "GroupBox57"
        Me.GroupBox57.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox57.Size = New System.Drawing.Size(263, 116)
        Me.GroupBox57.TabIndex = 20
        Me.GroupBox57.TabStop = False
        Me.GroupBox57.Text = "CT Ratio"
        '
        'ctrLCTPri_X30
        '
        Me.ctrLCTPri_X30.Location = New System.Drawing.Point(144, 32)
        Me.ctrLCTPri_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCTPri_X30.Maximum = New Decimal(New Integer() {10000, _
                0, _
                0, _
                0})
        Me.ctrLCTPri_X30.Minimum = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        Me.ctrLCTPri_X30.Name = "ctrLCTPri_X30"
        Me.ctrLCTPri_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrLCTPri_X30.TabIndex = 6
        Me.ctrLCTPri_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCTPri_X30.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(226, 34)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(14, 15)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "A"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(21, 34)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(95, 15)
        Me.Label95.TabIndex = 5
        Me.Label95.Text = "Line CT Primary"
        '
        'ctrECTPri_X30
        '
        Me.ctrECTPri_X30.Location = New System.Drawing.Point(144, 61)
        Me.ctrECTPri_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrECTPri_X30.Maximum = New Decimal(New Integer() {10000, _
                0, _
                0, _
                0})
        Me.ctrECTPri_X30.Minimum = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        Me.ctrECTPri_X30.Name = "ctrECTPri_X30"
        Me.ctrECTPri_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrECTPri_X30.TabIndex = 3
        Me.ctrECTPri_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrECTPri_X30.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(226, 64)
        Me.Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(14, 15)
        Me.Label251.TabIndex = 4
        Me.Label251.Text = "A"
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(21, 64)
        Me.Label253.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(105, 15)
        Me.Label253.TabIndex = 1
        Me.Label253.Text = "E/Gnd CT Primary"
        '
        'UiTabPage15
        '
        Me.UiTabPage15.Controls.Add(Me.Panel16)
        Me.UiTabPage15.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage15.Name = "UiTabPage15"
        Me.UiTabPage15.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage15.TabStop = True
        Me.UiTabPage15.Text = "Protection Group 1"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.GroupBox105)
        Me.Panel16.Controls.Add(Me.GroupBox80)
        Me.Panel16.Controls.Add(Me.GroupBox60)
        Me.Panel16.Controls.Add(Me.btnWriteProGrp1Set_X30)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(823, 574)
        Me.Panel16.TabIndex = 0
        '
        'GroupBox105
        '
        Me.GroupBox105.Controls.Add(Me.GroupBox106)
        Me.GroupBox105.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox105.Location = New System.Drawing.Point(541, 16)
        Me.GroupBox105.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox105.Name = "GroupBox105"
        Me.GroupBox105.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox105.Size = New System.Drawing.Size(271, 265)
        Me.GroupBox105.TabIndex = 30
        Me.GroupBox105.TabStop = False
        Me.GroupBox105.Text = "Thermal Overload"
        '
        'GroupBox106
        '
        Me.GroupBox106.Controls.Add(Me.ctrThml_T_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblTheta2Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_Theta1Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_ThetaGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblMinGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblPercentageGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThml_k_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblTheta3Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThml_Trip_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblPercentage1Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThml_Alrm_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lblAlarmGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblTrpGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_kGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThmlNo_G1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThmlYes_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_xln5Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.ctrThmlThreshold_G1_X30)
        Me.GroupBox106.Controls.Add(Me.lbl_TGrp1_X30)
        Me.GroupBox106.Controls.Add(Me.lblThreshold5Grp1_X30)
        Me.GroupBox106.Controls.Add(Me.Label203)
        Me.GroupBox106.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox106.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox106.Name = "GroupBox106"
        Me.GroupBox106.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox106.Size = New System.Drawing.Size(255, 236)
        Me.GroupBox106.TabIndex = 5
        Me.GroupBox106.TabStop = False
        '
        'ctrThml_T_G1_X30
        '
        Me.ctrThml_T_G1_X30.Location = New System.Drawing.Point(121, 71)
        Me.ctrThml_T_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_T_G1_X30.Maximum = New Decimal(New Integer() {200, _
                0, _
                0, _
                0})
        Me.ctrThml_T_G1_X30.Minimum = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        Me.ctrThml_T_G1_X30.Name = "ctrThml_T_G1_X30"
        Me.ctrThml_T_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_T_G1_X30.TabIndex = 2
        Me.ctrThml_T_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_T_G1_X30.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        '
        'lblTheta2Grp1_X30
        '
        Me.lblTheta2Grp1_X30.AutoSize = True
        Me.lblTheta2Grp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta2Grp1_X30.Location = New System.Drawing.Point(21, 134)
        Me.lblTheta2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta2Grp1_X30.Name = "lblTheta2Grp1_X30"
        Me.lblTheta2Grp1_X30.Size = New System.Drawing.Size(13, 13)
        Me.lblTheta2Grp1_X30.TabIndex = 25
        Me.lblTheta2Grp1_X30.Text = "q"
        '
        'lbl_Theta1Grp1_X30
        '
        Me.lbl_Theta1Grp1_X30.AutoSize = True
        Me.lbl_Theta1Grp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_Theta1Grp1_X30.Location = New System.Drawing.Point(32, 73)
        Me.lbl_Theta1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Theta1Grp1_X30.Name = "lbl_Theta1Grp1_X30"
        Me.lbl_Theta1Grp1_X30.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Theta1Grp1_X30.TabIndex = 25
        Me.lbl_Theta1Grp1_X30.Text = "q"
        '
        'lbl_ThetaGrp1_X30
        '
        Me.lbl_ThetaGrp1_X30.AutoSize = True
        Me.lbl_ThetaGrp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lbl_ThetaGrp1_X30.Location = New System.Drawing.Point(28, 45)
        Me.lbl_ThetaGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ThetaGrp1_X30.Name = "lbl_ThetaGrp1_X30"
        Me.lbl_ThetaGrp1_X30.Size = New System.Drawing.Size(13, 13)
        Me.lbl_ThetaGrp1_X30.TabIndex = 24
        Me.lbl_ThetaGrp1_X30.Text = "q"
        '
        'lblMinGrp1_X30
        '
        Me.lblMinGrp1_X30.AutoSize = True
        Me.lblMinGrp1_X30.Location = New System.Drawing.Point(204, 73)
        Me.lblMinGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMinGrp1_X30.Name = "lblMinGrp1_X30"
        Me.lblMinGrp1_X30.Size = New System.Drawing.Size(28, 15)
        Me.lblMinGrp1_X30.TabIndex = 21
        Me.lblMinGrp1_X30.Text = "min"
        '
        'lblPercentageGrp1_X30
        '
        Me.lblPercentageGrp1_X30.AutoSize = True
        Me.lblPercentageGrp1_X30.Location = New System.Drawing.Point(204, 134)
        Me.lblPercentageGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentageGrp1_X30.Name = "lblPercentageGrp1_X30"
        Me.lblPercentageGrp1_X30.Size = New System.Drawing.Size(18, 15)
        Me.lblPercentageGrp1_X30.TabIndex = 20
        Me.lblPercentageGrp1_X30.Text = "%"
        '
        'ctrThml_k_G1_X30
        '
        Me.ctrThml_k_G1_X30.DecimalPlaces = 2
        Me.ctrThml_k_G1_X30.Increment = New Decimal(New Integer() {1, _
                0, _
                0, _
                131072})
        Me.ctrThml_k_G1_X30.Location = New System.Drawing.Point(121, 101)
        Me.ctrThml_k_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_k_G1_X30.Maximum = New Decimal(New Integer() {15, _
                0, _
                0, _
                65536})
        Me.ctrThml_k_G1_X30.Minimum = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        Me.ctrThml_k_G1_X30.Name = "ctrThml_k_G1_X30"
        Me.ctrThml_k_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_k_G1_X30.TabIndex = 3
        Me.ctrThml_k_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_k_G1_X30.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                0})
        '
        'lblTheta3Grp1_X30
        '
        Me.lblTheta3Grp1_X30.AutoSize = True
        Me.lblTheta3Grp1_X30.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta3Grp1_X30.Location = New System.Drawing.Point(21, 164)
        Me.lblTheta3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta3Grp1_X30.Name = "lblTheta3Grp1_X30"
        Me.lblTheta3Grp1_X30.Size = New System.Drawing.Size(13, 13)
        Me.lblTheta3Grp1_X30.TabIndex = 23
        Me.lblTheta3Grp1_X30.Text = "q"
        '
        'ctrThml_Trip_G1_X30
        '
        Me.ctrThml_Trip_G1_X30.Location = New System.Drawing.Point(121, 131)
        Me.ctrThml_Trip_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Trip_G1_X30.Maximum = New Decimal(New Integer() {200, _
                0, _
                0, _
                0})
        Me.ctrThml_Trip_G1_X30.Minimum = New Decimal(New Integer() {50, _
                0, _
                0, _
                0})
        Me.ctrThml_Trip_G1_X30.Name = "ctrThml_Trip_G1_X30"
        Me.ctrThml_Trip_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_Trip_G1_X30.TabIndex = 4
        Me.ctrThml_Trip_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Trip_G1_X30.Value = New Decimal(New Integer() {50, _
                0, _
                0, _
                0})
        '
        'lblPercentage1Grp1_X30
        '
        Me.lblPercentage1Grp1_X30.AutoSize = True
        Me.lblPercentage1Grp1_X30.Location = New System.Drawing.Point(204, 166)
        Me.lblPercentage1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentage1Grp1_X30.Name = "lblPercentage1Grp1_X30"
        Me.lblPercentage1Grp1_X30.Size = New System.Drawing.Size(18, 15)
        Me.lblPercentage1Grp1_X30.TabIndex = 19
        Me.lblPercentage1Grp1_X30.Text = "%"
        '
        'ctrThml_Alrm_G1_X30
        '
        Me.ctrThml_Alrm_G1_X30.Location = New System.Drawing.Point(121, 162)
        Me.ctrThml_Alrm_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Alrm_G1_X30.Maximum = New Decimal(New Integer() {200, _
                0, _
                0, _
                0})
        Me.ctrThml_Alrm_G1_X30.Minimum = New Decimal(New Integer() {50, _
                0, _
                0, _
                0})
        Me.ctrThml_Alrm_G1_X30.Name = "ctrThml_Alrm_G1_X30"
        Me.ctrThml_Alrm_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_Alrm_G1_X30.TabIndex = 5
        Me.ctrThml_Alrm_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Alrm_G1_X30.Value = New Decimal(New Integer() {50, _
                0, _
                0, _
                0})
        '
        'lblAlarmGrp1_X30
        '
        Me.lblAlarmGrp1_X30.AutoSize = True
        Me.lblAlarmGrp1_X30.Location = New System.Drawing.Point(35, 164)
        Me.lblAlarmGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlarmGrp1_X30.Name = "lblAlarmGrp1_X30"
        Me.lblAlarmGrp1_X30.Size = New System.Drawing.Size(39, 15)
        Me.lblAlarmGrp1_X30.TabIndex = 13
        Me.lblAlarmGrp1_X30.Text = "Alarm"
        '
        'lblTrpGrp1_X30
        '
        Me.lblTrpGrp1_X30.AutoSize = True
        Me.lblTrpGrp1_X30.Location = New System.Drawing.Point(33, 134)
        Me.lblTrpGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrpGrp1_X30.Name = "lblTrpGrp1_X30"
        Me.lblTrpGrp1_X30.Size = New System.Drawing.Size(28, 15)
        Me.lblTrpGrp1_X30.TabIndex = 12
        Me.lblTrpGrp1_X30.Text = "Trip"
        '
        'lbl_kGrp1_X30
        '
        Me.lbl_kGrp1_X30.AutoSize = True
        Me.lbl_kGrp1_X30.Location = New System.Drawing.Point(21, 103)
        Me.lbl_kGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_kGrp1_X30.Name = "lbl_kGrp1_X30"
        Me.lbl_kGrp1_X30.Size = New System.Drawing.Size(13, 15)
        Me.lbl_kGrp1_X30.TabIndex = 11
        Me.lbl_kGrp1_X30.Text = "k"
        '
        'ctrThmlNo_G1_X30
        '
        Me.ctrThmlNo_G1_X30.AutoSize = True
        Me.ctrThmlNo_G1_X30.Location = New System.Drawing.Point(149, 16)
        Me.ctrThmlNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlNo_G1_X30.Name = "ctrThmlNo_G1_X30"
        Me.ctrThmlNo_G1_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrThmlNo_G1_X30.TabIndex = 0
        Me.ctrThmlNo_G1_X30.Text = "No"
        Me.ctrThmlNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrThmlYes_G1_X30
        '
        Me.ctrThmlYes_G1_X30.AutoSize = True
        Me.ctrThmlYes_G1_X30.Checked = True
        Me.ctrThmlYes_G1_X30.Location = New System.Drawing.Point(209, 16)
        Me.ctrThmlYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlYes_G1_X30.Name = "ctrThmlYes_G1_X30"
        Me.ctrThmlYes_G1_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrThmlYes_G1_X30.TabIndex = 0
        Me.ctrThmlYes_G1_X30.TabStop = True
        Me.ctrThmlYes_G1_X30.Text = "Yes"
        Me.ctrThmlYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln5Grp1_X30
        '
        Me.lbl_xln5Grp1_X30.AutoSize = True
        Me.lbl_xln5Grp1_X30.Location = New System.Drawing.Point(205, 43)
        Me.lbl_xln5Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln5Grp1_X30.Name = "lbl_xln5Grp1_X30"
        Me.lbl_xln5Grp1_X30.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln5Grp1_X30.TabIndex = 10
        Me.lbl_xln5Grp1_X30.Text = "x In"
        '
        'ctrThmlThreshold_G1_X30
        '
        Me.ctrThmlThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrThmlThreshold_G1_X30.Increment = New Decimal(New Integer() {1, _
                0, _
                0, _
                131072})
        Me.ctrThmlThreshold_G1_X30.Location = New System.Drawing.Point(121, 41)
        Me.ctrThmlThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlThreshold_G1_X30.Maximum = New Decimal(New Integer() {3, _
                0, _
                0, _
                0})
        Me.ctrThmlThreshold_G1_X30.Minimum = New Decimal(New Integer() {1, _
                0, _
                0, _
                65536})
        Me.ctrThmlThreshold_G1_X30.Name = "ctrThmlThreshold_G1_X30"
        Me.ctrThmlThreshold_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrThmlThreshold_G1_X30.TabIndex = 1
        Me.ctrThmlThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThmlThreshold_G1_X30.Value = New Decimal(New Integer() {1, _
                0, _
                0, _
                65536})
        '
        'lbl_TGrp1_X30
        '
        Me.lbl_TGrp1_X30.AutoSize = True
        Me.lbl_TGrp1_X30.Location = New System.Drawing.Point(21, 73)
        Me.lbl_TGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TGrp1_X30.Name = "lbl_TGrp1_X30"
        Me.lbl_TGrp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_TGrp1_X30.TabIndex = 5
        Me.lbl_TGrp1_X30.Text = "T"
        '
        'lblThreshold5Grp1_X30
        '
        Me.lblThreshold5Grp1_X30.AutoSize = True
        Me.lblThreshold5Grp1_X30.Location = New System.Drawing.Point(21, 43)
        Me.lblThreshold5Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold5Grp1_X30.Name = "lblThreshold5Grp1_X30"
        Me.lblThreshold5Grp1_X30.Size = New System.Drawing.Size(88, 15)
        Me.lblThreshold5Grp1_X30.TabIndex = 1
        Me.lblThreshold5Grp1_X30.Text = "I    > Threshold"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(21, 18)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(112, 15)
        Me.Label203.TabIndex = 0
        Me.Label203.Text = "Thermal Overload?"
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.GroupBox81)
        Me.GroupBox80.Controls.Add(Me.GroupBox93)
        Me.GroupBox80.Controls.Add(Me.GroupBox104)
        Me.GroupBox80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox80.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox80.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox80.Name = "GroupBox80"
        Me.GroupBox80.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox80.Size = New System.Drawing.Size(258, 515)
        Me.GroupBox80.TabIndex = 29
        Me.GroupBox80.TabStop = False
        Me.GroupBox80.Text = "Phase Overcurrent"
        '
        'GroupBox81
        '
        Me.GroupBox81.Controls.Add(Me.lbl_xln4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighThreshold_G1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighSample_G1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighNo_G1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighYes_G1_X30)
        Me.GroupBox81.Controls.Add(Me.lbl_sec4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.ctrIxHighDly_G1_X30)
        Me.GroupBox81.Controls.Add(Me.lbl_tl4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.lblThreshold4Grp1_X30)
        Me.GroupBox81.Controls.Add(Me.lblSampleGrp1_X30)
        Me.GroupBox81.Controls.Add(Me.Label150)
        Me.GroupBox81.Location = New System.Drawing.Point(8, 336)
        Me.GroupBox81.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox81.Name = "GroupBox81"
        Me.GroupBox81.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox81.Size = New System.Drawing.Size(242, 153)
        Me.GroupBox81.TabIndex = 2
        Me.GroupBox81.TabStop = False
        '
        'lbl_xln4Grp1_X30
        '
        Me.lbl_xln4Grp1_X30.AutoSize = True
        Me.lbl_xln4Grp1_X30.Location = New System.Drawing.Point(185, 79)
        Me.lbl_xln4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln4Grp1_X30.Name = "lbl_xln4Grp1_X30"
        Me.lbl_xln4Grp1_X30.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln4Grp1_X30.TabIndex = 23
        Me.lbl_xln4Grp1_X30.Text = "x In"
        '
        'ctrIxHighThreshold_G1_X30
        '
        Me.ctrIxHighThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrIxHighThreshold_G1_X30.Increment = New Decimal(New Integer() {1, _
                0, _
                0, _
                131072})
        Me.ctrIxHighThreshold_G1_X30.Location = New System.Drawing.Point(104, 76)
        Me.ctrIxHighThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighThreshold_G1_X30.Maximum = New Decimal(New Integer() {20, _
                0, _
                0, _
                0})
        Me.ctrIxHighThreshold_G1_X30.Minimum = New Decimal(New Integer() {5, _
                0, _
                0, _
                65536})
        Me.ctrIxHighThreshold_G1_X30.Name = "ctrIxHighThreshold_G1_X30"
        Me.ctrIxHighThreshold_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIxHighThreshold_G1_X30.TabIndex = 6
        Me.ctrIxHighThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIxHighThreshold_G1_X30.Value = New Decimal(New Integer() {5, _
                0, _
                0, _
                65536})
        '
        'ctrIxHighSample_G1_X30
        '
        Me.ctrIxHighSample_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIxHighSample_G1_X30.FormattingEnabled = True
        Me.ctrIxHighSample_G1_X30.Location = New System.Drawing.Point(104, 45)
        Me.ctrIxHighSample_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighSample_G1_X30.Name = "ctrIxHighSample_G1_X30"
        Me.ctrIxHighSample_G1_X30.Size = New System.Drawing.Size(79, 23)
        Me.ctrIxHighSample_G1_X30.TabIndex = 5
        '
        'ctrIxHighNo_G1_X30
        '
        Me.ctrIxHighNo_G1_X30.AutoSize = True
        Me.ctrIxHighNo_G1_X30.Location = New System.Drawing.Point(104, 17)
        Me.ctrIxHighNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighNo_G1_X30.Name = "ctrIxHighNo_G1_X30"
        Me.ctrIxHighNo_G1_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrIxHighNo_G1_X30.TabIndex = 3
        Me.ctrIxHighNo_G1_X30.Text = "No"
    End Sub

End Class
