Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart22()
        '
        'Label85
        '
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(88, 15)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Change Group"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(228, 29)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(21, 15)
        Me.Label89.TabIndex = 26
        Me.Label89.Text = "Hz"
        '
        'ctrFreq_X10
        '
        Me.ctrFreq_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrFreq_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrFreq_X10.FormattingEnabled = True
        Me.ctrFreq_X10.Location = New System.Drawing.Point(160, 25)
        Me.ctrFreq_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrFreq_X10.Name = "ctrFreq_X10"
        Me.ctrFreq_X10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrFreq_X10.Size = New System.Drawing.Size(64, 23)
        Me.ctrFreq_X10.TabIndex = 1
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(31, 29)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(91, 15)
        Me.Label90.TabIndex = 23
        Me.Label90.Text = "Line Frequency"
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.GroupBox45)
        Me.GroupBox44.Controls.Add(Me.ctrReadTime_X10)
        Me.GroupBox44.Controls.Add(Me.ctrReadDate_X10)
        Me.GroupBox44.Controls.Add(Me.Label97)
        Me.GroupBox44.Controls.Add(Me.Label98)
        Me.GroupBox44.Controls.Add(Me.ctrTimeFormat_X10)
        Me.GroupBox44.Controls.Add(Me.ctrDateFormat_X10)
        Me.GroupBox44.Controls.Add(Me.Label99)
        Me.GroupBox44.Controls.Add(Me.Label100)
        Me.GroupBox44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox44.Location = New System.Drawing.Point(9, 62)
        Me.GroupBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox44.Size = New System.Drawing.Size(263, 318)
        Me.GroupBox44.TabIndex = 21
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Date && Time"
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.lblDateTimeBlink_X10)
        Me.GroupBox45.Controls.Add(Me.btnSynAllRelay_X10)
        Me.GroupBox45.Controls.Add(Me.ctrSynTime_X10)
        Me.GroupBox45.Controls.Add(Me.lblDateTime_X10)
        Me.GroupBox45.Location = New System.Drawing.Point(12, 23)
        Me.GroupBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox45.Size = New System.Drawing.Size(236, 143)
        Me.GroupBox45.TabIndex = 0
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_X10
        '
        Me.lblDateTimeBlink_X10.AutoSize = True
        Me.lblDateTimeBlink_X10.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_X10.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_X10.Name = "lblDateTimeBlink_X10"
        Me.lblDateTimeBlink_X10.Size = New System.Drawing.Size(11, 16)
        Me.lblDateTimeBlink_X10.TabIndex = 26
        Me.lblDateTimeBlink_X10.Tag = ""
        Me.lblDateTimeBlink_X10.Text = " "
        '
        'btnSynAllRelay_X10
        '
        Me.btnSynAllRelay_X10.Location = New System.Drawing.Point(24, 89)
        Me.btnSynAllRelay_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_X10.Name = "btnSynAllRelay_X10"
        Me.btnSynAllRelay_X10.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_X10.TabIndex = 3
        Me.btnSynAllRelay_X10.Text = "Synchronize All Relay"
        Me.btnSynAllRelay_X10.UseVisualStyleBackColor = True
        '
        'ctrSynTime_X10
        '
        Me.ctrSynTime_X10.AutoSize = True
        Me.ctrSynTime_X10.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_X10.Name = "ctrSynTime_X10"
        Me.ctrSynTime_X10.Size = New System.Drawing.Size(139, 19)
        Me.ctrSynTime_X10.TabIndex = 2
        Me.ctrSynTime_X10.Text = "Synchronize to Relay"
        Me.ctrSynTime_X10.UseVisualStyleBackColor = True
        '
        'lblDateTime_X10
        '
        Me.lblDateTime_X10.AutoSize = True
        Me.lblDateTime_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_X10.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_X10.Name = "lblDateTime_X10"
        Me.lblDateTime_X10.Size = New System.Drawing.Size(65, 13)
        Me.lblDateTime_X10.TabIndex = 5
        Me.lblDateTime_X10.Text = "Date && Time"
        '
        'ctrReadTime_X10
        '
        Me.ctrReadTime_X10.AutoSize = True
        Me.ctrReadTime_X10.Location = New System.Drawing.Point(122, 203)
        Me.ctrReadTime_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadTime_X10.Name = "ctrReadTime_X10"
        Me.ctrReadTime_X10.Size = New System.Drawing.Size(101, 15)
        Me.ctrReadTime_X10.TabIndex = 22
        Me.ctrReadTime_X10.Text = "Last Read Time: "
        '
        'ctrReadDate_X10
        '
        Me.ctrReadDate_X10.AutoSize = True
        Me.ctrReadDate_X10.Location = New System.Drawing.Point(123, 183)
        Me.ctrReadDate_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ctrReadDate_X10.Name = "ctrReadDate_X10"
        Me.ctrReadDate_X10.Size = New System.Drawing.Size(99, 15)
        Me.ctrReadDate_X10.TabIndex = 21
        Me.ctrReadDate_X10.Text = "Last Read Date: "
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(11, 203)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(101, 15)
        Me.Label97.TabIndex = 20
        Me.Label97.Text = "Last Read Time: "
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(11, 183)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(99, 15)
        Me.Label98.TabIndex = 19
        Me.Label98.Text = "Last Read Date: "
        '
        'ctrTimeFormat_X10
        '
        Me.ctrTimeFormat_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrTimeFormat_X10.FormattingEnabled = True
        Me.ctrTimeFormat_X10.Location = New System.Drawing.Point(105, 268)
        Me.ctrTimeFormat_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeFormat_X10.Name = "ctrTimeFormat_X10"
        Me.ctrTimeFormat_X10.Size = New System.Drawing.Size(97, 23)
        Me.ctrTimeFormat_X10.TabIndex = 5
        '
        'ctrDateFormat_X10
        '
        Me.ctrDateFormat_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrDateFormat_X10.FormattingEnabled = True
        Me.ctrDateFormat_X10.Location = New System.Drawing.Point(105, 239)
        Me.ctrDateFormat_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrDateFormat_X10.Name = "ctrDateFormat_X10"
        Me.ctrDateFormat_X10.Size = New System.Drawing.Size(150, 23)
        Me.ctrDateFormat_X10.TabIndex = 4
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(11, 271)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(77, 15)
        Me.Label99.TabIndex = 3
        Me.Label99.Text = "Time Format"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(11, 242)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(75, 15)
        Me.Label100.TabIndex = 1
        Me.Label100.Text = "Date Format"
        '
        'UiTabPage27
        '
        Me.UiTabPage27.Controls.Add(Me.Panel25)
        Me.UiTabPage27.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage27.Name = "UiTabPage27"
        Me.UiTabPage27.Size = New System.Drawing.Size(823, 537)
        Me.UiTabPage27.TabStop = True
        Me.UiTabPage27.Text = "Protection Group 1"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.GroupBox40)
        Me.Panel25.Controls.Add(Me.GroupBox63)
        Me.Panel25.Controls.Add(Me.btnWriteProGrp1Set_X10)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(0, 0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(823, 537)
        Me.Panel25.TabIndex = 0
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Panel48)
        Me.GroupBox40.Controls.Add(Me.Label197)
        Me.GroupBox40.Controls.Add(Me.Panel43)
        Me.GroupBox40.Controls.Add(Me.Label175)
        Me.GroupBox40.Controls.Add(Me.Panel39)
        Me.GroupBox40.Controls.Add(Me.Label180)
        Me.GroupBox40.Controls.Add(Me.Panel37)
        Me.GroupBox40.Controls.Add(Me.Label138)
        Me.GroupBox40.Controls.Add(Me.lblTimeDelayG1_P2)
        Me.GroupBox40.Controls.Add(Me.cboSensitivity_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.nudTimeDelay_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.cboThreshold_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.Panel31)
        Me.GroupBox40.Controls.Add(Me.Label9)
        Me.GroupBox40.Controls.Add(Me.ctrAlarmNo_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.ctrAlarmYes_G1_P2_X10)
        Me.GroupBox40.Controls.Add(Me.Label101)
        Me.GroupBox40.Controls.Add(Me.Label102)
        Me.GroupBox40.Controls.Add(Me.Label103)
        Me.GroupBox40.Controls.Add(Me.Label104)
        Me.GroupBox40.Controls.Add(Me.Label107)
        Me.GroupBox40.Controls.Add(Me.Label111)
        Me.GroupBox40.Controls.Add(Me.Label112)
        Me.GroupBox40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox40.Location = New System.Drawing.Point(425, 15)
        Me.GroupBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox40.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox40.TabIndex = 29
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Protection 2"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.ctrOFLTimeDelayNo_G1_P2_X10)
        Me.Panel43.Controls.Add(Me.ctrOFLTimeDelayYes_G1_P2_X10)
        Me.Panel43.Location = New System.Drawing.Point(119, 322)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(187, 30)
        Me.Panel43.TabIndex = 60
        Me.Panel43.Visible = False
        '
        'ctrOFLTimeDelayNo_G1_P2_X10
        '
        Me.ctrOFLTimeDelayNo_G1_P2_X10.AutoSize = True
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Name = "ctrOFLTimeDelayNo_G1_P2_X10"
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrOFLTimeDelayNo_G1_P2_X10.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G1_P2_X10.TabStop = True
        Me.ctrOFLTimeDelayNo_G1_P2_X10.Text = "No"
        Me.ctrOFLTimeDelayNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrOFLTimeDelayYes_G1_P2_X10
        '
        Me.ctrOFLTimeDelayYes_G1_P2_X10.AutoSize = True
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Checked = True
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Location = New System.Drawing.Point(94, 8)
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Name = "ctrOFLTimeDelayYes_G1_P2_X10"
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrOFLTimeDelayYes_G1_P2_X10.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G1_P2_X10.TabStop = True
        Me.ctrOFLTimeDelayYes_G1_P2_X10.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(24, 331)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(95, 15)
        Me.Label175.TabIndex = 57
        Me.Label175.Text = "OFL Time Delay"
        Me.Label175.Visible = False
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.ctrLeakageOFLNo_G1_P2_X10)
        Me.Panel39.Controls.Add(Me.ctrLeakageOFLYes_G1_P2_X10)
        Me.Panel39.Location = New System.Drawing.Point(112, 295)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(194, 30)
        Me.Panel39.TabIndex = 56
        Me.Panel39.Visible = False
        '
        'ctrLeakageOFLNo_G1_P2_X10
        '
        Me.ctrLeakageOFLNo_G1_P2_X10.AutoSize = True
        Me.ctrLeakageOFLNo_G1_P2_X10.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G1_P2_X10.Name = "ctrLeakageOFLNo_G1_P2_X10"
        Me.ctrLeakageOFLNo_G1_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageOFLNo_G1_P2_X10.TabIndex = 1
        Me.ctrLeakageOFLNo_G1_P2_X10.TabStop = True
        Me.ctrLeakageOFLNo_G1_P2_X10.Text = "No"
        Me.ctrLeakageOFLNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageOFLYes_G1_P2_X10
        '
        Me.ctrLeakageOFLYes_G1_P2_X10.AutoSize = True
        Me.ctrLeakageOFLYes_G1_P2_X10.Checked = True
        Me.ctrLeakageOFLYes_G1_P2_X10.Location = New System.Drawing.Point(101, 8)
        Me.ctrLeakageOFLYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G1_P2_X10.Name = "ctrLeakageOFLYes_G1_P2_X10"
        Me.ctrLeakageOFLYes_G1_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageOFLYes_G1_P2_X10.TabIndex = 2
        Me.ctrLeakageOFLYes_G1_P2_X10.TabStop = True
        Me.ctrLeakageOFLYes_G1_P2_X10.Text = "Yes"
        Me.ctrLeakageOFLYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(24, 307)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(88, 15)
        Me.Label180.TabIndex = 55
        Me.Label180.Text = "Leakage OFL?"
        Me.Label180.Visible = False
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.ctrAlarmResetNo_G1_P2_X10)
        Me.Panel37.Controls.Add(Me.ctrAlarmResetYes_G1_P2_X10)
        Me.Panel37.Location = New System.Drawing.Point(133, 197)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(128, 29)
        Me.Panel37.TabIndex = 52
        '
        'ctrAlarmResetNo_G1_P2_X10
        '
        Me.ctrAlarmResetNo_G1_P2_X10.AutoSize = True
        Me.ctrAlarmResetNo_G1_P2_X10.Location = New System.Drawing.Point(4, 4)
        Me.ctrAlarmResetNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G1_P2_X10.Name = "ctrAlarmResetNo_G1_P2_X10"
        Me.ctrAlarmResetNo_G1_P2_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrAlarmResetNo_G1_P2_X10.TabIndex = 49
        Me.ctrAlarmResetNo_G1_P2_X10.TabStop = True
        Me.ctrAlarmResetNo_G1_P2_X10.Text = "Manual"
        Me.ctrAlarmResetNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetYes_G1_P2_X10
        '
        Me.ctrAlarmResetYes_G1_P2_X10.AutoSize = True
        Me.ctrAlarmResetYes_G1_P2_X10.Checked = True
        Me.ctrAlarmResetYes_G1_P2_X10.Location = New System.Drawing.Point(77, 4)
        Me.ctrAlarmResetYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G1_P2_X10.Name = "ctrAlarmResetYes_G1_P2_X10"
        Me.ctrAlarmResetYes_G1_P2_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrAlarmResetYes_G1_P2_X10.TabIndex = 50
        Me.ctrAlarmResetYes_G1_P2_X10.TabStop = True
        Me.ctrAlarmResetYes_G1_P2_X10.Text = "Auto"
        Me.ctrAlarmResetYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(20, 203)
        Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(75, 15)
        Me.Label138.TabIndex = 51
        Me.Label138.Text = "Alarm Reset"
        '
        'lblTimeDelayG1_P2
        '
        Me.lblTimeDelayG1_P2.AutoSize = True
        Me.lblTimeDelayG1_P2.Location = New System.Drawing.Point(251, 118)
        Me.lblTimeDelayG1_P2.Name = "lblTimeDelayG1_P2"
        Me.lblTimeDelayG1_P2.Size = New System.Drawing.Size(94, 15)
        Me.lblTimeDelayG1_P2.TabIndex = 46
        Me.lblTimeDelayG1_P2.Text = "(Instantaneous)"
        '
        'cboSensitivity_G1_P2_X10
        '
        Me.cboSensitivity_G1_P2_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G1_P2_X10.FormattingEnabled = True
        Me.cboSensitivity_G1_P2_X10.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G1_P2_X10.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G1_P2_X10.Name = "cboSensitivity_G1_P2_X10"
        Me.cboSensitivity_G1_P2_X10.Size = New System.Drawing.Size(80, 23)
        Me.cboSensitivity_G1_P2_X10.TabIndex = 45
        '
        'nudTimeDelay_G1_P2_X10
        '
        Me.nudTimeDelay_G1_P2_X10.DecimalPlaces = 1
        Me.nudTimeDelay_G1_P2_X10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G1_P2_X10.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G1_P2_X10.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G1_P2_X10.Name = "nudTimeDelay_G1_P2_X10"
        Me.nudTimeDelay_G1_P2_X10.Size = New System.Drawing.Size(80, 21)
        Me.nudTimeDelay_G1_P2_X10.TabIndex = 44
        Me.nudTimeDelay_G1_P2_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G1_P2_X10
        '
        Me.cboThreshold_G1_P2_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G1_P2_X10.FormattingEnabled = True
        Me.cboThreshold_G1_P2_X10.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G1_P2_X10.Location = New System.Drawing.Point(135, 229)
        Me.cboThreshold_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G1_P2_X10.Name = "cboThreshold_G1_P2_X10"
        Me.cboThreshold_G1_P2_X10.Size = New System.Drawing.Size(79, 23)
        Me.cboThreshold_G1_P2_X10.TabIndex = 14
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.ctrLeakageYes_G1_P2_X10)
        Me.Panel31.Controls.Add(Me.ctrLeakageNo_G1_P2_X10)
        Me.Panel31.Location = New System.Drawing.Point(129, 30)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(177, 27)
        Me.Panel31.TabIndex = 42
        '
        'ctrLeakageYes_G1_P2_X10
        '
        Me.ctrLeakageYes_G1_P2_X10.AutoSize = True
        Me.ctrLeakageYes_G1_P2_X10.Checked = True
        Me.ctrLeakageYes_G1_P2_X10.Location = New System.Drawing.Point(81, 4)
        Me.ctrLeakageYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G1_P2_X10.Name = "ctrLeakageYes_G1_P2_X10"
        Me.ctrLeakageYes_G1_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageYes_G1_P2_X10.TabIndex = 9
        Me.ctrLeakageYes_G1_P2_X10.TabStop = True
        Me.ctrLeakageYes_G1_P2_X10.Text = "Yes"
        Me.ctrLeakageYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageNo_G1_P2_X10
        '
        Me.ctrLeakageNo_G1_P2_X10.AutoSize = True
        Me.ctrLeakageNo_G1_P2_X10.Location = New System.Drawing.Point(8, 4)
        Me.ctrLeakageNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G1_P2_X10.Name = "ctrLeakageNo_G1_P2_X10"
        Me.ctrLeakageNo_G1_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageNo_G1_P2_X10.TabIndex = 8
        Me.ctrLeakageNo_G1_P2_X10.Text = "No"
        Me.ctrLeakageNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(217, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 15)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "%"
        '
        'ctrAlarmNo_G1_P2_X10
        '
        Me.ctrAlarmNo_G1_P2_X10.AutoSize = True
        Me.ctrAlarmNo_G1_P2_X10.Location = New System.Drawing.Point(137, 176)
        Me.ctrAlarmNo_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G1_P2_X10.Name = "ctrAlarmNo_G1_P2_X10"
        Me.ctrAlarmNo_G1_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrAlarmNo_G1_P2_X10.TabIndex = 12
        Me.ctrAlarmNo_G1_P2_X10.Text = "No"
        Me.ctrAlarmNo_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G1_P2_X10
        '
        Me.ctrAlarmYes_G1_P2_X10.AutoSize = True
        Me.ctrAlarmYes_G1_P2_X10.Checked = True
        Me.ctrAlarmYes_G1_P2_X10.Location = New System.Drawing.Point(210, 176)
        Me.ctrAlarmYes_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G1_P2_X10.Name = "ctrAlarmYes_G1_P2_X10"
        Me.ctrAlarmYes_G1_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrAlarmYes_G1_P2_X10.TabIndex = 13
        Me.ctrAlarmYes_G1_P2_X10.TabStop = True
        Me.ctrAlarmYes_G1_P2_X10.Text = "Yes"
        Me.ctrAlarmYes_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(19, 230)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(63, 15)
        Me.Label101.TabIndex = 38
        Me.Label101.Text = "Threshold"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(20, 178)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(49, 15)
        Me.Label102.TabIndex = 37
        Me.Label102.Text = "Alarm ?"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(218, 117)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(28, 15)
        Me.Label103.TabIndex = 28
        Me.Label103.Text = "Sec"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(218, 94)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(14, 15)
        Me.Label104.TabIndex = 26
        Me.Label104.Text = "A"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(20, 117)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(69, 15)
        Me.Label107.TabIndex = 21
        Me.Label107.Text = "Time Delay"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(20, 93)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(61, 15)
        Me.Label111.TabIndex = 17
        Me.Label111.Text = "Sensitivity"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(20, 37)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(62, 15)
        Me.Label112.TabIndex = 13
        Me.Label112.Text = "Leakage?"
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.Panel47)
        Me.GroupBox63.Controls.Add(Me.Label186)
        Me.GroupBox63.Controls.Add(Me.Panel42)
        Me.GroupBox63.Controls.Add(Me.Label170)
        Me.GroupBox63.Controls.Add(Me.Panel38)
        Me.GroupBox63.Controls.Add(Me.Label96)
        Me.GroupBox63.Controls.Add(Me.Panel36)
        Me.GroupBox63.Controls.Add(Me.Label131)
        Me.GroupBox63.Controls.Add(Me.lblTimeDelayG1_P1)
        Me.GroupBox63.Controls.Add(Me.cboSensitivity_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.nudTimeDelay_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.cboThreshold_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.Panel30)
        Me.GroupBox63.Controls.Add(Me.Label8)
        Me.GroupBox63.Controls.Add(Me.ctrAlarmNo_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.ctrAlarmYes_G1_P1_X10)
        Me.GroupBox63.Controls.Add(Me.Label105)
        Me.GroupBox63.Controls.Add(Me.Label106)
        Me.GroupBox63.Controls.Add(Me.Label6)
        Me.GroupBox63.Controls.Add(Me.Label2)
        Me.GroupBox63.Controls.Add(Me.Label108)
        Me.GroupBox63.Controls.Add(Me.Label109)
        Me.GroupBox63.Controls.Add(Me.Label110)
        Me.GroupBox63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox63.Location = New System.Drawing.Point(29, 15)
        Me.GroupBox63.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Name = "GroupBox63"
        Me.GroupBox63.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox63.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox63.TabIndex = 26
        Me.GroupBox63.TabStop = False
        Me.GroupBox63.Text = "Protection 1"
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.ctrOFLTimeDelayNo_G1_P1_X10)
        Me.Panel42.Controls.Add(Me.ctrOFLTimeDelayYes_G1_P1_X10)
        Me.Panel42.Location = New System.Drawing.Point(114, 322)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(142, 30)
        Me.Panel42.TabIndex = 55
        Me.Panel42.Visible = False
        '
        'ctrOFLTimeDelayNo_G1_P1_X10
        '
        Me.ctrOFLTimeDelayNo_G1_P1_X10.AutoSize = True
        Me.ctrOFLTimeDelayNo_G1_P1_X10.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G1_P1_X10.Name = "ctrOFLTimeDelayNo_G1_P1_X10"
        Me.ctrOFLTimeDelayNo_G1_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrOFLTimeDelayNo_G1_P1_X10.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G1_P1_X10.TabStop = True
        Me.ctrOFLTimeDelayNo_G1_P1_X10.Text = "No"
        Me.ctrOFLTimeDelayNo_G1_P1_X10.UseVisualStyleBackColor = True
        Me.ctrOFLTimeDelayNo_G1_P1_X10.Visible = False
        '
        'ctrOFLTimeDelayYes_G1_P1_X10
        '
        Me.ctrOFLTimeDelayYes_G1_P1_X10.AutoSize = True
        Me.ctrOFLTimeDelayYes_G1_P1_X10.Checked = True
        Me.ctrOFLTimeDelayYes_G1_P1_X10.Location = New System.Drawing.Point(94, 8)
        Me.ctrOFLTimeDelayYes_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G1_P1_X10.Name = "ctrOFLTimeDelayYes_G1_P1_X10"
        Me.ctrOFLTimeDelayYes_G1_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrOFLTimeDelayYes_G1_P1_X10.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G1_P1_X10.TabStop = True
        Me.ctrOFLTimeDelayYes_G1_P1_X10.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G1_P1_X10.UseVisualStyleBackColor = True
        Me.ctrOFLTimeDelayYes_G1_P1_X10.Visible = False
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(20, 331)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(95, 15)
        Me.Label170.TabIndex = 52
        Me.Label170.Text = "OFL Time Delay"
        Me.Label170.Visible = False
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.ctrLeakageOFLNo_G1_P1_X10)
        Me.Panel38.Controls.Add(Me.ctrLeakageOFLYes_G1_P1_X10)
        Me.Panel38.Location = New System.Drawing.Point(108, 295)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(194, 30)
        Me.Panel38.TabIndex = 51
        Me.Panel38.Visible = False
        '
        'ctrLeakageOFLNo_G1_P1_X10
        '
        Me.ctrLeakageOFLNo_G1_P1_X10.AutoSize = True
        Me.ctrLeakageOFLNo_G1_P1_X10.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G1_P1_X10.Name = "ctrLeakageOFLNo_G1_P1_X10"
        Me.ctrLeakageOFLNo_G1_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageOFLNo_G1_P1_X10.TabIndex = 1
        Me.ctrLeakageOFLNo_G1_P1_X10.TabStop = True
        Me.ctrLeakageOFLNo_G1_P1_X10.Text = "No"
        Me.ctrLeakageOFLNo_G1_P1_X10.UseVisualStyleBackColor = True
        Me.ctrLeakageOFLNo_G1_P1_X10.Visible = False
        '
        'ctrLeakageOFLYes_G1_P1_X10
        '
        Me.ctrLeakageOFLYes_G1_P1_X10.AutoSize = True
        Me.ctrLeakageOFLYes_G1_P1_X10.Checked = True
        Me.ctrLeakageOFLYes_G1_P1_X10.Location = New System.Drawing.Point(101, 8)
        Me.ctrLeakageOFLYes_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G1_P1_X10.Name = "ctrLeakageOFLYes_G1_P1_X10"
        Me.ctrLeakageOFLYes_G1_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageOFLYes_G1_P1_X10.TabIndex = 2
        Me.ctrLeakageOFLYes_G1_P1_X10.TabStop = True
        Me.ctrLeakageOFLYes_G1_P1_X10.Text = "Yes"
        Me.ctrLeakageOFLYes_G1_P1_X10.UseVisualStyleBackColor = True
        Me.ctrLeakageOFLYes_G1_P1_X10.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(20, 307)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(88, 15)
        Me.Label96.TabIndex = 50
        Me.Label96.Text = "Leakage OFL?"
        Me.Label96.Visible = False
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.ctrAlarmResetYes_G1_P1_X10)
        Me.Panel36.Controls.Add(Me.ctrAlarmResetNo_G1_P1_X10)
        Me.Panel36.Location = New System.Drawing.Point(131, 196)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(133, 27)
        Me.Panel36.TabIndex = 49
        '
        'ctrAlarmResetYes_G1_P1_X10
        '
        Me.ctrAlarmResetYes_G1_P1_X10.AutoSize = True
        Me.ctrAlarmResetYes_G1_P1_X10.Checked = True
        Me.ctrAlarmResetYes_G1_P1_X10.Location = New System.Drawing.Point(77, 3)
        Me.ctrAlarmResetYes_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G1_P1_X10.Name = "ctrAlarmResetYes_G1_P1_X10"
        Me.ctrAlarmResetYes_G1_P1_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrAlarmResetYes_G1_P1_X10.TabIndex = 47
        Me.ctrAlarmResetYes_G1_P1_X10.TabStop = True
        Me.ctrAlarmResetYes_G1_P1_X10.Text = "Auto"
        Me.ctrAlarmResetYes_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetNo_G1_P1_X10
        '
        Me.ctrAlarmResetNo_G1_P1_X10.AutoSize = True
        Me.ctrAlarmResetNo_G1_P1_X10.Location = New System.Drawing.Point(4, 3)
        Me.ctrAlarmResetNo_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G1_P1_X10.Name = "ctrAlarmResetNo_G1_P1_X10"
        Me.ctrAlarmResetNo_G1_P1_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrAlarmResetNo_G1_P1_X10.TabIndex = 46
        Me.ctrAlarmResetNo_G1_P1_X10.TabStop = True
        Me.ctrAlarmResetNo_G1_P1_X10.Text = "Manual"
        Me.ctrAlarmResetNo_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(20, 201)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(75, 15)
        Me.Label131.TabIndex = 48
        Me.Label131.Text = "Alarm Reset"
        '
        'lblTimeDelayG1_P1
        '
        Me.lblTimeDelayG1_P1.AutoSize = True
        Me.lblTimeDelayG1_P1.Location = New System.Drawing.Point(251, 118)
        Me.lblTimeDelayG1_P1.Name = "lblTimeDelayG1_P1"
        Me.lblTimeDelayG1_P1.Size = New System.Drawing.Size(94, 15)
        Me.lblTimeDelayG1_P1.TabIndex = 45
        Me.lblTimeDelayG1_P1.Text = "(Instantaneous)"
        '
        'cboSensitivity_G1_P1_X10
        '
        Me.cboSensitivity_G1_P1_X10.BackColor = System.Drawing.SystemColors.Window
        Me.cboSensitivity_G1_P1_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G1_P1_X10.FormattingEnabled = True
        Me.cboSensitivity_G1_P1_X10.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G1_P1_X10.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G1_P1_X10.Name = "cboSensitivity_G1_P1_X10"
        Me.cboSensitivity_G1_P1_X10.Size = New System.Drawing.Size(80, 23)
        Me.cboSensitivity_G1_P1_X10.TabIndex = 44
        '
        'nudTimeDelay_G1_P1_X10
        '
        Me.nudTimeDelay_G1_P1_X10.DecimalPlaces = 1
        Me.nudTimeDelay_G1_P1_X10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G1_P1_X10.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G1_P1_X10.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G1_P1_X10.Name = "nudTimeDelay_G1_P1_X10"
        Me.nudTimeDelay_G1_P1_X10.Size = New System.Drawing.Size(80, 21)
        Me.nudTimeDelay_G1_P1_X10.TabIndex = 43
        Me.nudTimeDelay_G1_P1_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G1_P1_X10
        '
        Me.cboThreshold_G1_P1_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G1_P1_X10.FormattingEnabled = True
        Me.cboThreshold_G1_P1_X10.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G1_P1_X10.Location = New System.Drawing.Point(135, 227)
        Me.cboThreshold_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G1_P1_X10.Name = "cboThreshold_G1_P1_X10"
        Me.cboThreshold_G1_P1_X10.Size = New System.Drawing.Size(80, 23)
        Me.cboThreshold_G1_P1_X10.TabIndex = 7
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.ctrLeakageNo_G1_P1_X10)
        Me.Panel30.Controls.Add(Me.ctrLeakageYes_G1_P1_X10)
        Me.Panel30.Location = New System.Drawing.Point(108, 25)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(194, 30)
        Me.Panel30.TabIndex = 42
        '
        'ctrLeakageNo_G1_P1_X10
        '
        Me.ctrLeakageNo_G1_P1_X10.AutoSize = True
        Me.ctrLeakageNo_G1_P1_X10.Location = New System.Drawing.Point(28, 6)
        Me.ctrLeakageNo_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G1_P1_X10.Name = "ctrLeakageNo_G1_P1_X10"
        Me.ctrLeakageNo_G1_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageNo_G1_P1_X10.TabIndex = 1
        Me.ctrLeakageNo_G1_P1_X10.TabStop = True
        Me.ctrLeakageNo_G1_P1_X10.Text = "No"
        Me.ctrLeakageNo_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageYes_G1_P1_X10
        '
        Me.ctrLeakageYes_G1_P1_X10.AutoSize = True
        Me.ctrLeakageYes_G1_P1_X10.Checked = True
        Me.ctrLeakageYes_G1_P1_X10.Location = New System.Drawing.Point(101, 6)
        Me.ctrLeakageYes_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G1_P1_X10.Name = "ctrLeakageYes_G1_P1_X10"
        Me.ctrLeakageYes_G1_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageYes_G1_P1_X10.TabIndex = 2
        Me.ctrLeakageYes_G1_P1_X10.TabStop = True
        Me.ctrLeakageYes_G1_P1_X10.Text = "Yes"
        Me.ctrLeakageYes_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(218, 230)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "%"
        '
        'ctrAlarmNo_G1_P1_X10
        '
        Me.ctrAlarmNo_G1_P1_X10.AutoSize = True
        Me.ctrAlarmNo_G1_P1_X10.Location = New System.Drawing.Point(135, 174)
        Me.ctrAlarmNo_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G1_P1_X10.Name = "ctrAlarmNo_G1_P1_X10"
        Me.ctrAlarmNo_G1_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrAlarmNo_G1_P1_X10.TabIndex = 5
        Me.ctrAlarmNo_G1_P1_X10.TabStop = True
        Me.ctrAlarmNo_G1_P1_X10.Text = "No"
        Me.ctrAlarmNo_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G1_P1_X10
        '
        Me.ctrAlarmYes_G1_P1_X10.AutoSize = True
        Me.ctrAlarmYes_G1_P1_X10.Checked = True
        Me.ctrAlarmYes_G1_P1_X10.Location = New System.Drawing.Point(208, 174)
        Me.ctrAlarmYes_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G1_P1_X10.Name = "ctrAlarmYes_G1_P1_X10"
        Me.ctrAlarmYes_G1_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrAlarmYes_G1_P1_X10.TabIndex = 6
        Me.ctrAlarmYes_G1_P1_X10.TabStop = True
        Me.ctrAlarmYes_G1_P1_X10.Text = "Yes"
        Me.ctrAlarmYes_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(20, 228)
    End Sub

End Class
