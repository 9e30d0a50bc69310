Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Label185.Size = New System.Drawing.Size(90, 15)
        Label185.TabIndex = 25
        Label185.Text = "CLPU Duration"
        '
        'Label178
        '
        Label178.AutoSize = True
        Label178.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label178.Location = New System.Drawing.Point(507, 390)
        Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label178.Name = "Label178"
        Label178.Size = New System.Drawing.Size(28, 15)
        Label178.TabIndex = 30
        Label178.Text = "min"
        '
        'ctrTimeWindow_MK2200L
        '
        ctrTimeWindow_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ctrTimeWindow_MK2200L.Location = New System.Drawing.Point(449, 387)
        ctrTimeWindow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrTimeWindow_MK2200L.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        ctrTimeWindow_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        ctrTimeWindow_MK2200L.Name = "ctrTimeWindow_MK2200L"
        ctrTimeWindow_MK2200L.Size = New System.Drawing.Size(56, 21)
        ctrTimeWindow_MK2200L.TabIndex = 25
        ctrTimeWindow_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrTimeWindow_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label177
        '
        Label177.AutoSize = True
        Label177.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label177.Location = New System.Drawing.Point(295, 362)
        Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(227, 15)
        Label177.TabIndex = 31
        Label177.Text = "Time Window for Measurements display"
        '
        'GroupBox11
        '
        GroupBox11.Controls.Add(Me.ctrDmdNo_MK2200L)
        GroupBox11.Controls.Add(Me.lbl_sec)
        GroupBox11.Controls.Add(Me.ctrDmdYes_MK2200L)
        GroupBox11.Controls.Add(Me.lbl_xln)
        GroupBox11.Controls.Add(Me.ctrtIdmdDly_MK2200L)
        GroupBox11.Controls.Add(Me.ctrIdmdThreshold_MK2200L)
        GroupBox11.Controls.Add(Me.lbl_tldemand)
        GroupBox11.Controls.Add(Me.lbl_ldemand)
        GroupBox11.Controls.Add(Me.Label19)
        GroupBox11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox11.Location = New System.Drawing.Point(553, 311)
        GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        GroupBox11.Size = New System.Drawing.Size(259, 149)
        GroupBox11.TabIndex = 28
        GroupBox11.TabStop = False
        GroupBox11.Text = "Demand Alarm"
        '
        'ctrDmdNo_MK2200L
        '
        ctrDmdNo_MK2200L.AutoSize = True
        ctrDmdNo_MK2200L.Location = New System.Drawing.Point(136, 29)
        ctrDmdNo_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrDmdNo_MK2200L.Name = "ctrDmdNo_MK2200L"
        ctrDmdNo_MK2200L.Size = New System.Drawing.Size(41, 19)
        ctrDmdNo_MK2200L.TabIndex = 12
        ctrDmdNo_MK2200L.Text = "No"
        ctrDmdNo_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_sec
        '
        lbl_sec.AutoSize = True
        lbl_sec.Location = New System.Drawing.Point(218, 91)
        lbl_sec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_sec.Name = "lbl_sec"
        lbl_sec.Size = New System.Drawing.Size(14, 15)
        lbl_sec.TabIndex = 8
        lbl_sec.Text = "s"
        '
        'ctrDmdYes_MK2200L
        '
        ctrDmdYes_MK2200L.AutoSize = True
        ctrDmdYes_MK2200L.Checked = True
        ctrDmdYes_MK2200L.Location = New System.Drawing.Point(198, 29)
        ctrDmdYes_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrDmdYes_MK2200L.Name = "ctrDmdYes_MK2200L"
        ctrDmdYes_MK2200L.Size = New System.Drawing.Size(45, 19)
        ctrDmdYes_MK2200L.TabIndex = 13
        ctrDmdYes_MK2200L.TabStop = True
        ctrDmdYes_MK2200L.Text = "Yes"
        ctrDmdYes_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln
        '
        lbl_xln.AutoSize = True
        lbl_xln.Location = New System.Drawing.Point(218, 62)
        lbl_xln.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_xln.Name = "lbl_xln"
        lbl_xln.Size = New System.Drawing.Size(25, 15)
        lbl_xln.TabIndex = 10
        lbl_xln.Text = "x In"
        '
        'ctrtIdmdDly_MK2200L
        '
        ctrtIdmdDly_MK2200L.DecimalPlaces = 2
        ctrtIdmdDly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrtIdmdDly_MK2200L.Location = New System.Drawing.Point(136, 88)
        ctrtIdmdDly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrtIdmdDly_MK2200L.Minimum = New Decimal(New Integer() {3, 0, 0, 131072})
        ctrtIdmdDly_MK2200L.Name = "ctrtIdmdDly_MK2200L"
        ctrtIdmdDly_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrtIdmdDly_MK2200L.TabIndex = 15
        ctrtIdmdDly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrtIdmdDly_MK2200L.Value = New Decimal(New Integer() {3, 0, 0, 131072})
        '
        'ctrIdmdThreshold_MK2200L
        '
        ctrIdmdThreshold_MK2200L.DecimalPlaces = 2
        ctrIdmdThreshold_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrIdmdThreshold_MK2200L.Location = New System.Drawing.Point(136, 59)
        ctrIdmdThreshold_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrIdmdThreshold_MK2200L.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        ctrIdmdThreshold_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        ctrIdmdThreshold_MK2200L.Name = "ctrIdmdThreshold_MK2200L"
        ctrIdmdThreshold_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrIdmdThreshold_MK2200L.TabIndex = 14
        ctrIdmdThreshold_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrIdmdThreshold_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lbl_tldemand
        '
        lbl_tldemand.AutoSize = True
        lbl_tldemand.Location = New System.Drawing.Point(17, 94)
        lbl_tldemand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_tldemand.Name = "lbl_tldemand"
        lbl_tldemand.Size = New System.Drawing.Size(66, 15)
        lbl_tldemand.TabIndex = 5
        lbl_tldemand.Text = "tIdemand>"
        '
        'lbl_ldemand
        '
        lbl_ldemand.AutoSize = True
        lbl_ldemand.Location = New System.Drawing.Point(17, 65)
        lbl_ldemand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_ldemand.Name = "lbl_ldemand"
        lbl_ldemand.Size = New System.Drawing.Size(63, 15)
        lbl_ldemand.TabIndex = 1
        lbl_ldemand.Text = "Idemand>"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(17, 34)
        Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(96, 15)
        Label19.TabIndex = 0
        Label19.Text = "Demand Alarm?"
        '
        'GroupBox12
        '
        GroupBox12.Controls.Add(Me.Label129)
        GroupBox12.Controls.Add(Me.ctrLCDOnTime_MK2200L)
        GroupBox12.Controls.Add(Me.ctrRstScroll_MK2200L)
        GroupBox12.Controls.Add(Me.Label22)
        GroupBox12.Controls.Add(Me.ctrLCDBrightness_MK2200L)
        GroupBox12.Controls.Add(Me.Label25)
        GroupBox12.Controls.Add(Me.Label26)
        GroupBox12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox12.Location = New System.Drawing.Point(282, 189)
        GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        GroupBox12.Size = New System.Drawing.Size(261, 153)
        GroupBox12.TabIndex = 24
        GroupBox12.TabStop = False
        GroupBox12.Text = "Display"
        '
        'Label129
        '
        Label129.AutoSize = True
        Label129.Location = New System.Drawing.Point(205, 34)
        Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(28, 15)
        Label129.TabIndex = 8
        Label129.Text = "min"
        '
        'ctrLCDOnTime_MK2200L
        '
        ctrLCDOnTime_MK2200L.Location = New System.Drawing.Point(147, 32)
        ctrLCDOnTime_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrLCDOnTime_MK2200L.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        ctrLCDOnTime_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        ctrLCDOnTime_MK2200L.Name = "ctrLCDOnTime_MK2200L"
        ctrLCDOnTime_MK2200L.Size = New System.Drawing.Size(56, 21)
        ctrLCDOnTime_MK2200L.TabIndex = 9
        ctrLCDOnTime_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrLCDOnTime_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrRstScroll_MK2200L
        '
        ctrRstScroll_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrRstScroll_MK2200L.FormattingEnabled = True
        ctrRstScroll_MK2200L.Location = New System.Drawing.Point(147, 93)
        ctrRstScroll_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrRstScroll_MK2200L.Name = "ctrRstScroll_MK2200L"
        ctrRstScroll_MK2200L.Size = New System.Drawing.Size(88, 23)
        ctrRstScroll_MK2200L.TabIndex = 11
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(21, 97)
        Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(97, 15)
        Label22.TabIndex = 5
        Label22.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_MK2200L
        '
        ctrLCDBrightness_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrLCDBrightness_MK2200L.FormattingEnabled = True
        ctrLCDBrightness_MK2200L.Location = New System.Drawing.Point(147, 62)
        ctrLCDBrightness_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrLCDBrightness_MK2200L.Name = "ctrLCDBrightness_MK2200L"
        ctrLCDBrightness_MK2200L.Size = New System.Drawing.Size(88, 23)
        ctrLCDBrightness_MK2200L.TabIndex = 10
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(21, 66)
        Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(95, 15)
        Label25.TabIndex = 1
        Label25.Text = "LCD Brightness"
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(21, 34)
        Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(82, 15)
        Label26.TabIndex = 0
        Label26.Text = "LCD On Time"
        '
        'btnWriteConfSet_MK2200L
        '
        btnWriteConfSet_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnWriteConfSet_MK2200L.Location = New System.Drawing.Point(589, 503)
        btnWriteConfSet_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        btnWriteConfSet_MK2200L.Name = "btnWriteConfSet_MK2200L"
        btnWriteConfSet_MK2200L.Size = New System.Drawing.Size(223, 32)
        btnWriteConfSet_MK2200L.TabIndex = 29
        btnWriteConfSet_MK2200L.Text = "Write Configuration Settings"
        btnWriteConfSet_MK2200L.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        GroupBox13.Controls.Add(Me.ctrSettingGrp_MK2200L)
        GroupBox13.Controls.Add(Me.ctrChangeGrp_MK2200L)
        GroupBox13.Controls.Add(Me.lblSettingGroup)
        GroupBox13.Controls.Add(Me.Label36)
        GroupBox13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox13.Location = New System.Drawing.Point(282, 62)
        GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        GroupBox13.Size = New System.Drawing.Size(261, 116)
        GroupBox13.TabIndex = 22
        GroupBox13.TabStop = False
        GroupBox13.Text = "Group Select"
        '
        'ctrSettingGrp_MK2200L
        '
        ctrSettingGrp_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrSettingGrp_MK2200L.FormattingEnabled = True
        ctrSettingGrp_MK2200L.Location = New System.Drawing.Point(147, 61)
        ctrSettingGrp_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrSettingGrp_MK2200L.Name = "ctrSettingGrp_MK2200L"
        ctrSettingGrp_MK2200L.Size = New System.Drawing.Size(79, 23)
        ctrSettingGrp_MK2200L.TabIndex = 8
        '
        'ctrChangeGrp_MK2200L
        '
        ctrChangeGrp_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrChangeGrp_MK2200L.FormattingEnabled = True
        ctrChangeGrp_MK2200L.Location = New System.Drawing.Point(147, 31)
        ctrChangeGrp_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrChangeGrp_MK2200L.Name = "ctrChangeGrp_MK2200L"
        ctrChangeGrp_MK2200L.Size = New System.Drawing.Size(79, 23)
        ctrChangeGrp_MK2200L.TabIndex = 7
        '
        'lblSettingGroup
        '
        lblSettingGroup.AutoSize = True
        lblSettingGroup.Location = New System.Drawing.Point(21, 65)
        lblSettingGroup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblSettingGroup.Name = "lblSettingGroup"
        lblSettingGroup.Size = New System.Drawing.Size(82, 15)
        lblSettingGroup.TabIndex = 1
        lblSettingGroup.Text = "Setting Group"
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(21, 34)
        Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(88, 15)
        Label36.TabIndex = 0
        Label36.Text = "Change Group"
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.Location = New System.Drawing.Point(228, 29)
        Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(21, 15)
        Label37.TabIndex = 26
        Label37.Text = "Hz"
        '
        'ctrFreq_MK2200L
        '
        ctrFreq_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrFreq_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ctrFreq_MK2200L.FormattingEnabled = True
        ctrFreq_MK2200L.Location = New System.Drawing.Point(160, 25)
        ctrFreq_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrFreq_MK2200L.Name = "ctrFreq_MK2200L"
        ctrFreq_MK2200L.RightToLeft = System.Windows.Forms.RightToLeft.No
        ctrFreq_MK2200L.Size = New System.Drawing.Size(64, 23)
        ctrFreq_MK2200L.TabIndex = 19
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.Location = New System.Drawing.Point(31, 29)
        Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(91, 15)
        Label38.TabIndex = 23
        Label38.Text = "Line Frequency"
        '
        'GroupBox14
        '
        GroupBox14.Controls.Add(Me.GroupBox39)
        GroupBox14.Controls.Add(Me.ctrReadTime_MK2200L)
        GroupBox14.Controls.Add(Me.ctrReadDate_MK2200L)
        GroupBox14.Controls.Add(Me.Label182)
        GroupBox14.Controls.Add(Me.Label181)
        GroupBox14.Controls.Add(Me.ctrTimeFormat_MK2200L)
        GroupBox14.Controls.Add(Me.ctrDateFormat_MK2200L)
        GroupBox14.Controls.Add(Me.Label43)
        GroupBox14.Controls.Add(Me.Label48)
        GroupBox14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox14.Location = New System.Drawing.Point(9, 189)
        GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        GroupBox14.Size = New System.Drawing.Size(263, 318)
        GroupBox14.TabIndex = 21
        GroupBox14.TabStop = False
        GroupBox14.Text = "Date && Time"
        '
        'GroupBox39
        '
        GroupBox39.Controls.Add(Me.lblDateTimeBlink_MK2200L)
        GroupBox39.Controls.Add(Me.btnSynAllRelay_MK2200L)
        GroupBox39.Controls.Add(Me.ctrSynTime_MK2200L)
        GroupBox39.Controls.Add(Me.lblDateTime_MK2200L)
        GroupBox39.Location = New System.Drawing.Point(12, 23)
        GroupBox39.Margin = New System.Windows.Forms.Padding(4)
        GroupBox39.Name = "GroupBox39"
        GroupBox39.Padding = New System.Windows.Forms.Padding(4)
        GroupBox39.Size = New System.Drawing.Size(236, 143)
        GroupBox39.TabIndex = 0
        GroupBox39.TabStop = False
        GroupBox39.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_MK2200L
        '
        lblDateTimeBlink_MK2200L.AutoSize = True
        lblDateTimeBlink_MK2200L.BackColor = System.Drawing.Color.Black
        lblDateTimeBlink_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDateTimeBlink_MK2200L.Location = New System.Drawing.Point(196, 32)
        lblDateTimeBlink_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDateTimeBlink_MK2200L.Name = "lblDateTimeBlink_MK2200L"
        lblDateTimeBlink_MK2200L.Size = New System.Drawing.Size(11, 16)
        lblDateTimeBlink_MK2200L.TabIndex = 26
        lblDateTimeBlink_MK2200L.Tag = ""
        lblDateTimeBlink_MK2200L.Text = " "
        '
        'btnSynAllRelay_MK2200L
        '
        btnSynAllRelay_MK2200L.Location = New System.Drawing.Point(24, 89)
        btnSynAllRelay_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        btnSynAllRelay_MK2200L.Name = "btnSynAllRelay_MK2200L"
        btnSynAllRelay_MK2200L.Size = New System.Drawing.Size(188, 32)
        btnSynAllRelay_MK2200L.TabIndex = 25
        btnSynAllRelay_MK2200L.Text = "Synchronize All Relay"
        btnSynAllRelay_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrSynTime_MK2200L
        '
        ctrSynTime_MK2200L.AutoSize = True
        ctrSynTime_MK2200L.Location = New System.Drawing.Point(24, 64)
        ctrSynTime_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrSynTime_MK2200L.Name = "ctrSynTime_MK2200L"
        ctrSynTime_MK2200L.Size = New System.Drawing.Size(139, 19)
        ctrSynTime_MK2200L.TabIndex = 4
        ctrSynTime_MK2200L.Text = "Synchronize to Relay"
        ctrSynTime_MK2200L.UseVisualStyleBackColor = True
        '
        'lblDateTime_MK2200L
        '
        lblDateTime_MK2200L.AutoSize = True
        lblDateTime_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDateTime_MK2200L.Location = New System.Drawing.Point(20, 31)
        lblDateTime_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDateTime_MK2200L.Name = "lblDateTime_MK2200L"
        lblDateTime_MK2200L.Size = New System.Drawing.Size(65, 13)
        lblDateTime_MK2200L.TabIndex = 5
        lblDateTime_MK2200L.Text = "Date && Time"
        '
        'ctrReadTime_MK2200L
        '
        ctrReadTime_MK2200L.AutoSize = True
        ctrReadTime_MK2200L.Location = New System.Drawing.Point(122, 203)
        ctrReadTime_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        ctrReadTime_MK2200L.Name = "ctrReadTime_MK2200L"
        ctrReadTime_MK2200L.Size = New System.Drawing.Size(101, 15)
        ctrReadTime_MK2200L.TabIndex = 22
        ctrReadTime_MK2200L.Text = "Last Read Time: "
        '
        'ctrReadDate_MK2200L
        '
        ctrReadDate_MK2200L.AutoSize = True
        ctrReadDate_MK2200L.Location = New System.Drawing.Point(123, 183)
        ctrReadDate_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        ctrReadDate_MK2200L.Name = "ctrReadDate_MK2200L"
        ctrReadDate_MK2200L.Size = New System.Drawing.Size(99, 15)
        ctrReadDate_MK2200L.TabIndex = 21
        ctrReadDate_MK2200L.Text = "Last Read Date: "
        '
        'Label182
        '
        Label182.AutoSize = True
        Label182.Location = New System.Drawing.Point(11, 203)
        Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(101, 15)
        Label182.TabIndex = 20
        Label182.Text = "Last Read Time: "
        '
        'Label181
        '
        Label181.AutoSize = True
        Label181.Location = New System.Drawing.Point(11, 183)
        Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(99, 15)
        Label181.TabIndex = 19
        Label181.Text = "Last Read Date: "
        '
        'ctrTimeFormat_MK2200L
        '
        ctrTimeFormat_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrTimeFormat_MK2200L.FormattingEnabled = True
        ctrTimeFormat_MK2200L.Location = New System.Drawing.Point(105, 268)
        ctrTimeFormat_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrTimeFormat_MK2200L.Name = "ctrTimeFormat_MK2200L"
        ctrTimeFormat_MK2200L.Size = New System.Drawing.Size(97, 23)
        ctrTimeFormat_MK2200L.TabIndex = 6
        '
        'ctrDateFormat_MK2200L
        '
        ctrDateFormat_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ctrDateFormat_MK2200L.FormattingEnabled = True
        ctrDateFormat_MK2200L.Location = New System.Drawing.Point(105, 239)
        ctrDateFormat_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrDateFormat_MK2200L.Name = "ctrDateFormat_MK2200L"
        ctrDateFormat_MK2200L.Size = New System.Drawing.Size(150, 23)
        ctrDateFormat_MK2200L.TabIndex = 5
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Location = New System.Drawing.Point(11, 271)
        Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(77, 15)
        Label43.TabIndex = 3
        Label43.Text = "Time Format"
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Location = New System.Drawing.Point(11, 242)
        Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(75, 15)
        Label48.TabIndex = 1
        Label48.Text = "Date Format"
        '
        'GroupBox15
        '
        GroupBox15.Controls.Add(Me.ctrECTPri_MK2200L)
        GroupBox15.Controls.Add(Me.ctrLCTPri_MK2200L)
        GroupBox15.Controls.Add(Me.Label49)
        GroupBox15.Controls.Add(Me.Label51)
        GroupBox15.Controls.Add(Me.Label54)
        GroupBox15.Controls.Add(Me.Label55)
        GroupBox15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox15.Location = New System.Drawing.Point(9, 62)
        GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        GroupBox15.Size = New System.Drawing.Size(263, 116)
        GroupBox15.TabIndex = 20
        GroupBox15.TabStop = False
        GroupBox15.Text = "CT Ratio"
        '
        'ctrECTPri_MK2200L
        '
        ctrECTPri_MK2200L.Location = New System.Drawing.Point(144, 61)
        ctrECTPri_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrECTPri_MK2200L.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        ctrECTPri_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        ctrECTPri_MK2200L.Name = "ctrECTPri_MK2200L"
        ctrECTPri_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrECTPri_MK2200L.TabIndex = 3
        ctrECTPri_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrECTPri_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrLCTPri_MK2200L
        '
        ctrLCTPri_MK2200L.Location = New System.Drawing.Point(144, 32)
        ctrLCTPri_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrLCTPri_MK2200L.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        ctrLCTPri_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        ctrLCTPri_MK2200L.Name = "ctrLCTPri_MK2200L"
        ctrLCTPri_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrLCTPri_MK2200L.TabIndex = 2
        ctrLCTPri_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrLCTPri_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Location = New System.Drawing.Point(226, 64)
        Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(14, 15)
        Label49.TabIndex = 4
        Label49.Text = "A"
        '
        'Label51
        '
        Label51.AutoSize = True
        Label51.Location = New System.Drawing.Point(226, 34)
        Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(14, 15)
        Label51.TabIndex = 3
        Label51.Text = "A"
        '
        'Label54
        '
        Label54.AutoSize = True
        Label54.Location = New System.Drawing.Point(21, 64)
        Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(105, 15)
        Label54.TabIndex = 1
        Label54.Text = "E/Gnd CT Primary"
        '
        'Label55
        '
        Label55.AutoSize = True
        Label55.Location = New System.Drawing.Point(21, 34)
        Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label55.Name = "Label55"
        Label55.Size = New System.Drawing.Size(95, 15)
        Label55.TabIndex = 0
        Label55.Text = "Line CT Primary"
        '
        'UiTabPage10
        '
        UiTabPage10.Controls.Add(Me.Panel5)
        UiTabPage10.Location = New System.Drawing.Point(1, 27)
        UiTabPage10.Name = "UiTabPage10"
        UiTabPage10.Size = New System.Drawing.Size(823, 537)
        UiTabPage10.TabStop = True
        UiTabPage10.Text = "Protection Group 1"
        '
        'Panel5
        '
        Panel5.Controls.Add(Me.GroupBox19)
        Panel5.Controls.Add(Me.GroupBox18)
        Panel5.Controls.Add(Me.GroupBox16)
        Panel5.Controls.Add(Me.btnWriteProGrp1Set_MK2200L)
        Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Panel5.Location = New System.Drawing.Point(0, 0)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(823, 537)
        Panel5.TabIndex = 0
        '
        'GroupBox19
        '
        GroupBox19.Controls.Add(Me.GroupBox22)
        GroupBox19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox19.Location = New System.Drawing.Point(541, 16)
        GroupBox19.Margin = New System.Windows.Forms.Padding(4)
        GroupBox19.Name = "GroupBox19"
        GroupBox19.Padding = New System.Windows.Forms.Padding(4)
        GroupBox19.Size = New System.Drawing.Size(271, 265)
        GroupBox19.TabIndex = 27
        GroupBox19.TabStop = False
        GroupBox19.Text = "Thermal Overload"
        '
        'GroupBox22
        '
        GroupBox22.Controls.Add(Me.ctrThml_T_G1_MK2200L)
        GroupBox22.Controls.Add(Me.lblTheta2Grp1)
        GroupBox22.Controls.Add(Me.lbl_Theta1Grp1)
        GroupBox22.Controls.Add(Me.lbl_ThetaGrp1)
        GroupBox22.Controls.Add(Me.lblMinGrp1)
        GroupBox22.Controls.Add(Me.lblPercentageGrp1)
        GroupBox22.Controls.Add(Me.ctrThml_k_G1_MK2200L)
        GroupBox22.Controls.Add(Me.lblTheta3Grp1)
        GroupBox22.Controls.Add(Me.ctrThml_Trip_G1_MK2200L)
        GroupBox22.Controls.Add(Me.lblPercentage1Grp1)
        GroupBox22.Controls.Add(Me.ctrThml_Alrm_G1_MK2200L)
        GroupBox22.Controls.Add(Me.lblAlarmGrp1)
        GroupBox22.Controls.Add(Me.lblTrpGrp1)
        GroupBox22.Controls.Add(Me.lbl_kGrp1)
        GroupBox22.Controls.Add(Me.ctrThmlNo_G1_MK2200L)
        GroupBox22.Controls.Add(Me.ctrThmlYes_G1_MK2200L)
        GroupBox22.Controls.Add(Me.lbl_xln5Grp1)
        GroupBox22.Controls.Add(Me.ctrThmlThreshold_G1_MK2200L)
        GroupBox22.Controls.Add(Me.lbl_TGrp1)
        GroupBox22.Controls.Add(Me.lblThreshold5Grp1)
        GroupBox22.Controls.Add(Me.Label94)
        GroupBox22.Location = New System.Drawing.Point(8, 15)
        GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        GroupBox22.Name = "GroupBox22"
        GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        GroupBox22.Size = New System.Drawing.Size(255, 236)
        GroupBox22.TabIndex = 5
        GroupBox22.TabStop = False
        '
        'ctrThml_T_G1_MK2200L
        '
        ctrThml_T_G1_MK2200L.Location = New System.Drawing.Point(121, 71)
        ctrThml_T_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrThml_T_G1_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        ctrThml_T_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        ctrThml_T_G1_MK2200L.Name = "ctrThml_T_G1_MK2200L"
        ctrThml_T_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrThml_T_G1_MK2200L.TabIndex = 2
        ctrThml_T_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrThml_T_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta2Grp1
        '
        lblTheta2Grp1.AutoSize = True
        lblTheta2Grp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        lblTheta2Grp1.Location = New System.Drawing.Point(21, 134)
        lblTheta2Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblTheta2Grp1.Name = "lblTheta2Grp1"
        lblTheta2Grp1.Size = New System.Drawing.Size(13, 13)
        lblTheta2Grp1.TabIndex = 25
        lblTheta2Grp1.Text = "q"
        '
        'lbl_Theta1Grp1
        '
        lbl_Theta1Grp1.AutoSize = True
        lbl_Theta1Grp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        lbl_Theta1Grp1.Location = New System.Drawing.Point(32, 73)
        lbl_Theta1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_Theta1Grp1.Name = "lbl_Theta1Grp1"
        lbl_Theta1Grp1.Size = New System.Drawing.Size(13, 13)
        lbl_Theta1Grp1.TabIndex = 25
        lbl_Theta1Grp1.Text = "q"
        '
        'lbl_ThetaGrp1
        '
        lbl_ThetaGrp1.AutoSize = True
        lbl_ThetaGrp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        lbl_ThetaGrp1.Location = New System.Drawing.Point(28, 45)
        lbl_ThetaGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lbl_ThetaGrp1.Name = "lbl_ThetaGrp1"
        lbl_ThetaGrp1.Size = New System.Drawing.Size(13, 13)
        lbl_ThetaGrp1.TabIndex = 24
        lbl_ThetaGrp1.Text = "q"
        '
        'lblMinGrp1
        '
        lblMinGrp1.AutoSize = True
        lblMinGrp1.Location = New System.Drawing.Point(204, 73)
        lblMinGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblMinGrp1.Name = "lblMinGrp1"
        lblMinGrp1.Size = New System.Drawing.Size(28, 15)
        lblMinGrp1.TabIndex = 21
        lblMinGrp1.Text = "min"
        '
        'lblPercentageGrp1
        '
        lblPercentageGrp1.AutoSize = True
        lblPercentageGrp1.Location = New System.Drawing.Point(204, 134)
        lblPercentageGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPercentageGrp1.Name = "lblPercentageGrp1"
        lblPercentageGrp1.Size = New System.Drawing.Size(18, 15)
        lblPercentageGrp1.TabIndex = 20
        lblPercentageGrp1.Text = "%"
        '
        'ctrThml_k_G1_MK2200L
        '
        ctrThml_k_G1_MK2200L.DecimalPlaces = 2
        ctrThml_k_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        ctrThml_k_G1_MK2200L.Location = New System.Drawing.Point(121, 101)
        ctrThml_k_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrThml_k_G1_MK2200L.Maximum = New Decimal(New Integer() {15, 0, 0, 65536})
        ctrThml_k_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        ctrThml_k_G1_MK2200L.Name = "ctrThml_k_G1_MK2200L"
        ctrThml_k_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrThml_k_G1_MK2200L.TabIndex = 3
        ctrThml_k_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrThml_k_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta3Grp1
        '
        lblTheta3Grp1.AutoSize = True
        lblTheta3Grp1.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        lblTheta3Grp1.Location = New System.Drawing.Point(21, 164)
        lblTheta3Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblTheta3Grp1.Name = "lblTheta3Grp1"
        lblTheta3Grp1.Size = New System.Drawing.Size(13, 13)
        lblTheta3Grp1.TabIndex = 23
        lblTheta3Grp1.Text = "q"
        '
        'ctrThml_Trip_G1_MK2200L
        '
        ctrThml_Trip_G1_MK2200L.Location = New System.Drawing.Point(121, 131)
        ctrThml_Trip_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrThml_Trip_G1_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        ctrThml_Trip_G1_MK2200L.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        ctrThml_Trip_G1_MK2200L.Name = "ctrThml_Trip_G1_MK2200L"
        ctrThml_Trip_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrThml_Trip_G1_MK2200L.TabIndex = 4
        ctrThml_Trip_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrThml_Trip_G1_MK2200L.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblPercentage1Grp1
        '
        lblPercentage1Grp1.AutoSize = True
        lblPercentage1Grp1.Location = New System.Drawing.Point(204, 166)
        lblPercentage1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblPercentage1Grp1.Name = "lblPercentage1Grp1"
        lblPercentage1Grp1.Size = New System.Drawing.Size(18, 15)
        lblPercentage1Grp1.TabIndex = 19
        lblPercentage1Grp1.Text = "%"
        '
        'ctrThml_Alrm_G1_MK2200L
        '
        ctrThml_Alrm_G1_MK2200L.Location = New System.Drawing.Point(121, 162)
        ctrThml_Alrm_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        ctrThml_Alrm_G1_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        ctrThml_Alrm_G1_MK2200L.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        ctrThml_Alrm_G1_MK2200L.Name = "ctrThml_Alrm_G1_MK2200L"
        ctrThml_Alrm_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        ctrThml_Alrm_G1_MK2200L.TabIndex = 5
        ctrThml_Alrm_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ctrThml_Alrm_G1_MK2200L.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblAlarmGrp1
        '
        lblAlarmGrp1.AutoSize = True
        lblAlarmGrp1.Location = New System.Drawing.Point(35, 164)
    End Sub

End Class
