Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        '
        'Label105
        '
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(63, 15)
        Me.Label105.TabIndex = 38
        Me.Label105.Text = "Threshold"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(20, 176)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(49, 15)
        Me.Label106.TabIndex = 37
        Me.Label106.Text = "Alarm ?"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(218, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 15)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Sec"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(218, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 15)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "A"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(20, 117)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(69, 15)
        Me.Label108.TabIndex = 21
        Me.Label108.Text = "Time Delay"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(20, 93)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(61, 15)
        Me.Label109.TabIndex = 17
        Me.Label109.Text = "Sensitivity"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(20, 35)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(62, 15)
        Me.Label110.TabIndex = 13
        Me.Label110.Text = "Leakage?"
        '
        'btnWriteProGrp1Set_X10
        '
        Me.btnWriteProGrp1Set_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp1Set_X10.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp1Set_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp1Set_X10.Name = "btnWriteProGrp1Set_X10"
        Me.btnWriteProGrp1Set_X10.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp1Set_X10.TabIndex = 15
        Me.btnWriteProGrp1Set_X10.Text = "Write Protection Group 1 Settings"
        Me.btnWriteProGrp1Set_X10.UseVisualStyleBackColor = True
        '
        'UiTabPage28
        '
        Me.UiTabPage28.Controls.Add(Me.Panel26)
        Me.UiTabPage28.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage28.Name = "UiTabPage28"
        Me.UiTabPage28.Size = New System.Drawing.Size(823, 537)
        Me.UiTabPage28.TabStop = True
        Me.UiTabPage28.Text = "Protection Group 2"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.GroupBox49)
        Me.Panel26.Controls.Add(Me.GroupBox64)
        Me.Panel26.Controls.Add(Me.btnWriteProGrp2Set_X10)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel26.Location = New System.Drawing.Point(0, 0)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(823, 537)
        Me.Panel26.TabIndex = 0
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.Panel50)
        Me.GroupBox49.Controls.Add(Me.Label209)
        Me.GroupBox49.Controls.Add(Me.Panel45)
        Me.GroupBox49.Controls.Add(Me.Label195)
        Me.GroupBox49.Controls.Add(Me.Panel41)
        Me.GroupBox49.Controls.Add(Me.Label196)
        Me.GroupBox49.Controls.Add(Me.Panel35)
        Me.GroupBox49.Controls.Add(Me.Label141)
        Me.GroupBox49.Controls.Add(Me.lblTimeDelayG2_P2)
        Me.GroupBox49.Controls.Add(Me.cboSensitivity_G2_P2_X10)
        Me.GroupBox49.Controls.Add(Me.nudTimeDelay_G2_P2_X10)
        Me.GroupBox49.Controls.Add(Me.cboThreshold_G2_P2_X10)
        Me.GroupBox49.Controls.Add(Me.Panel33)
        Me.GroupBox49.Controls.Add(Me.Label113)
        Me.GroupBox49.Controls.Add(Me.ctrAlarmNo_G2_P2_X10)
        Me.GroupBox49.Controls.Add(Me.ctrAlarmYes_G2_P2_X10)
        Me.GroupBox49.Controls.Add(Me.Label114)
        Me.GroupBox49.Controls.Add(Me.Label115)
        Me.GroupBox49.Controls.Add(Me.Label116)
        Me.GroupBox49.Controls.Add(Me.Label117)
        Me.GroupBox49.Controls.Add(Me.Label118)
        Me.GroupBox49.Controls.Add(Me.Label119)
        Me.GroupBox49.Controls.Add(Me.Label120)
        Me.GroupBox49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox49.Location = New System.Drawing.Point(425, 15)
        Me.GroupBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Name = "GroupBox49"
        Me.GroupBox49.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox49.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox49.TabIndex = 32
        Me.GroupBox49.TabStop = False
        Me.GroupBox49.Text = "Protection 2"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.ctrOFLTimeDelayNo_G2_P2_X10)
        Me.Panel45.Controls.Add(Me.ctrOFLTimeDelayYes_G2_P2_X10)
        Me.Panel45.Location = New System.Drawing.Point(109, 303)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(142, 30)
        Me.Panel45.TabIndex = 65
        Me.Panel45.Visible = False
        '
        'ctrOFLTimeDelayNo_G2_P2_X10
        '
        Me.ctrOFLTimeDelayNo_G2_P2_X10.AutoSize = True
        Me.ctrOFLTimeDelayNo_G2_P2_X10.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G2_P2_X10.Name = "ctrOFLTimeDelayNo_G2_P2_X10"
        Me.ctrOFLTimeDelayNo_G2_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrOFLTimeDelayNo_G2_P2_X10.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G2_P2_X10.TabStop = True
        Me.ctrOFLTimeDelayNo_G2_P2_X10.Text = "No"
        Me.ctrOFLTimeDelayNo_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrOFLTimeDelayYes_G2_P2_X10
        '
        Me.ctrOFLTimeDelayYes_G2_P2_X10.AutoSize = True
        Me.ctrOFLTimeDelayYes_G2_P2_X10.Checked = True
        Me.ctrOFLTimeDelayYes_G2_P2_X10.Location = New System.Drawing.Point(86, 8)
        Me.ctrOFLTimeDelayYes_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G2_P2_X10.Name = "ctrOFLTimeDelayYes_G2_P2_X10"
        Me.ctrOFLTimeDelayYes_G2_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrOFLTimeDelayYes_G2_P2_X10.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G2_P2_X10.TabStop = True
        Me.ctrOFLTimeDelayYes_G2_P2_X10.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(14, 312)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(95, 15)
        Me.Label195.TabIndex = 62
        Me.Label195.Text = "OFL Time Delay"
        Me.Label195.Visible = False
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.ctrLeakageOFLNo_G2_P2_X10)
        Me.Panel41.Controls.Add(Me.ctrLeakageOFLYes_G2_P2_X10)
        Me.Panel41.Location = New System.Drawing.Point(102, 276)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(194, 30)
        Me.Panel41.TabIndex = 61
        Me.Panel41.Visible = False
        '
        'ctrLeakageOFLNo_G2_P2_X10
        '
        Me.ctrLeakageOFLNo_G2_P2_X10.AutoSize = True
        Me.ctrLeakageOFLNo_G2_P2_X10.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G2_P2_X10.Name = "ctrLeakageOFLNo_G2_P2_X10"
        Me.ctrLeakageOFLNo_G2_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageOFLNo_G2_P2_X10.TabIndex = 1
        Me.ctrLeakageOFLNo_G2_P2_X10.TabStop = True
        Me.ctrLeakageOFLNo_G2_P2_X10.Text = "No"
        Me.ctrLeakageOFLNo_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageOFLYes_G2_P2_X10
        '
        Me.ctrLeakageOFLYes_G2_P2_X10.AutoSize = True
        Me.ctrLeakageOFLYes_G2_P2_X10.Checked = True
        Me.ctrLeakageOFLYes_G2_P2_X10.Location = New System.Drawing.Point(93, 8)
        Me.ctrLeakageOFLYes_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G2_P2_X10.Name = "ctrLeakageOFLYes_G2_P2_X10"
        Me.ctrLeakageOFLYes_G2_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageOFLYes_G2_P2_X10.TabIndex = 2
        Me.ctrLeakageOFLYes_G2_P2_X10.TabStop = True
        Me.ctrLeakageOFLYes_G2_P2_X10.Text = "Yes"
        Me.ctrLeakageOFLYes_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(14, 288)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(88, 15)
        Me.Label196.TabIndex = 60
        Me.Label196.Text = "Leakage OFL?"
        Me.Label196.Visible = False
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.ctrAlarmResetNo_G2_P2_X10)
        Me.Panel35.Controls.Add(Me.ctrAlarmResetYes_G2_P2_X10)
        Me.Panel35.Location = New System.Drawing.Point(133, 197)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(143, 31)
        Me.Panel35.TabIndex = 52
        '
        'ctrAlarmResetNo_G2_P2_X10
        '
        Me.ctrAlarmResetNo_G2_P2_X10.AutoSize = True
        Me.ctrAlarmResetNo_G2_P2_X10.Location = New System.Drawing.Point(4, 4)
        Me.ctrAlarmResetNo_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G2_P2_X10.Name = "ctrAlarmResetNo_G2_P2_X10"
        Me.ctrAlarmResetNo_G2_P2_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrAlarmResetNo_G2_P2_X10.TabIndex = 49
        Me.ctrAlarmResetNo_G2_P2_X10.TabStop = True
        Me.ctrAlarmResetNo_G2_P2_X10.Text = "Manual"
        Me.ctrAlarmResetNo_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetYes_G2_P2_X10
        '
        Me.ctrAlarmResetYes_G2_P2_X10.AutoSize = True
        Me.ctrAlarmResetYes_G2_P2_X10.Checked = True
        Me.ctrAlarmResetYes_G2_P2_X10.Location = New System.Drawing.Point(77, 4)
        Me.ctrAlarmResetYes_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G2_P2_X10.Name = "ctrAlarmResetYes_G2_P2_X10"
        Me.ctrAlarmResetYes_G2_P2_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrAlarmResetYes_G2_P2_X10.TabIndex = 50
        Me.ctrAlarmResetYes_G2_P2_X10.TabStop = True
        Me.ctrAlarmResetYes_G2_P2_X10.Text = "Auto"
        Me.ctrAlarmResetYes_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(20, 203)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(75, 15)
        Me.Label141.TabIndex = 51
        Me.Label141.Text = "Alarm Reset"
        '
        'lblTimeDelayG2_P2
        '
        Me.lblTimeDelayG2_P2.AutoSize = True
        Me.lblTimeDelayG2_P2.Location = New System.Drawing.Point(251, 118)
        Me.lblTimeDelayG2_P2.Name = "lblTimeDelayG2_P2"
        Me.lblTimeDelayG2_P2.Size = New System.Drawing.Size(94, 15)
        Me.lblTimeDelayG2_P2.TabIndex = 48
        Me.lblTimeDelayG2_P2.Text = "(Instantaneous)"
        '
        'cboSensitivity_G2_P2_X10
        '
        Me.cboSensitivity_G2_P2_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G2_P2_X10.FormattingEnabled = True
        Me.cboSensitivity_G2_P2_X10.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G2_P2_X10.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G2_P2_X10.Name = "cboSensitivity_G2_P2_X10"
        Me.cboSensitivity_G2_P2_X10.Size = New System.Drawing.Size(80, 23)
        Me.cboSensitivity_G2_P2_X10.TabIndex = 47
        '
        'nudTimeDelay_G2_P2_X10
        '
        Me.nudTimeDelay_G2_P2_X10.DecimalPlaces = 1
        Me.nudTimeDelay_G2_P2_X10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G2_P2_X10.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G2_P2_X10.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G2_P2_X10.Name = "nudTimeDelay_G2_P2_X10"
        Me.nudTimeDelay_G2_P2_X10.Size = New System.Drawing.Size(80, 21)
        Me.nudTimeDelay_G2_P2_X10.TabIndex = 45
        Me.nudTimeDelay_G2_P2_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G2_P2_X10
        '
        Me.cboThreshold_G2_P2_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G2_P2_X10.FormattingEnabled = True
        Me.cboThreshold_G2_P2_X10.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G2_P2_X10.Location = New System.Drawing.Point(135, 229)
        Me.cboThreshold_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G2_P2_X10.Name = "cboThreshold_G2_P2_X10"
        Me.cboThreshold_G2_P2_X10.Size = New System.Drawing.Size(79, 23)
        Me.cboThreshold_G2_P2_X10.TabIndex = 14
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.ctrLeakageNo_G2_P2_X10)
        Me.Panel33.Controls.Add(Me.ctrLeakageYes_G2_P2_X10)
        Me.Panel33.Location = New System.Drawing.Point(129, 32)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(177, 25)
        Me.Panel33.TabIndex = 42
        '
        'ctrLeakageNo_G2_P2_X10
        '
        Me.ctrLeakageNo_G2_P2_X10.AutoSize = True
        Me.ctrLeakageNo_G2_P2_X10.Location = New System.Drawing.Point(8, 2)
        Me.ctrLeakageNo_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G2_P2_X10.Name = "ctrLeakageNo_G2_P2_X10"
        Me.ctrLeakageNo_G2_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageNo_G2_P2_X10.TabIndex = 8
        Me.ctrLeakageNo_G2_P2_X10.Text = "No"
        Me.ctrLeakageNo_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageYes_G2_P2_X10
        '
        Me.ctrLeakageYes_G2_P2_X10.AutoSize = True
        Me.ctrLeakageYes_G2_P2_X10.Checked = True
        Me.ctrLeakageYes_G2_P2_X10.Location = New System.Drawing.Point(81, 2)
        Me.ctrLeakageYes_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G2_P2_X10.Name = "ctrLeakageYes_G2_P2_X10"
        Me.ctrLeakageYes_G2_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageYes_G2_P2_X10.TabIndex = 9
        Me.ctrLeakageYes_G2_P2_X10.TabStop = True
        Me.ctrLeakageYes_G2_P2_X10.Text = "Yes"
        Me.ctrLeakageYes_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(217, 232)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(18, 15)
        Me.Label113.TabIndex = 41
        Me.Label113.Text = "%"
        '
        'ctrAlarmNo_G2_P2_X10
        '
        Me.ctrAlarmNo_G2_P2_X10.AutoSize = True
        Me.ctrAlarmNo_G2_P2_X10.Location = New System.Drawing.Point(137, 176)
        Me.ctrAlarmNo_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G2_P2_X10.Name = "ctrAlarmNo_G2_P2_X10"
        Me.ctrAlarmNo_G2_P2_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrAlarmNo_G2_P2_X10.TabIndex = 12
        Me.ctrAlarmNo_G2_P2_X10.Text = "No"
        Me.ctrAlarmNo_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G2_P2_X10
        '
        Me.ctrAlarmYes_G2_P2_X10.AutoSize = True
        Me.ctrAlarmYes_G2_P2_X10.Checked = True
        Me.ctrAlarmYes_G2_P2_X10.Location = New System.Drawing.Point(210, 176)
        Me.ctrAlarmYes_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G2_P2_X10.Name = "ctrAlarmYes_G2_P2_X10"
        Me.ctrAlarmYes_G2_P2_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrAlarmYes_G2_P2_X10.TabIndex = 13
        Me.ctrAlarmYes_G2_P2_X10.TabStop = True
        Me.ctrAlarmYes_G2_P2_X10.Text = "Yes"
        Me.ctrAlarmYes_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(19, 230)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(63, 15)
        Me.Label114.TabIndex = 38
        Me.Label114.Text = "Threshold"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(20, 178)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(49, 15)
        Me.Label115.TabIndex = 37
        Me.Label115.Text = "Alarm ?"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(218, 117)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(28, 15)
        Me.Label116.TabIndex = 28
        Me.Label116.Text = "Sec"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(218, 94)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(14, 15)
        Me.Label117.TabIndex = 26
        Me.Label117.Text = "A"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(20, 117)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(69, 15)
        Me.Label118.TabIndex = 21
        Me.Label118.Text = "Time Delay"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(20, 93)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(61, 15)
        Me.Label119.TabIndex = 17
        Me.Label119.Text = "Sensitivity"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(20, 37)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(62, 15)
        Me.Label120.TabIndex = 13
        Me.Label120.Text = "Leakage?"
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.Panel49)
        Me.GroupBox64.Controls.Add(Me.Label202)
        Me.GroupBox64.Controls.Add(Me.Panel44)
        Me.GroupBox64.Controls.Add(Me.Label187)
        Me.GroupBox64.Controls.Add(Me.Panel40)
        Me.GroupBox64.Controls.Add(Me.Label188)
        Me.GroupBox64.Controls.Add(Me.Panel34)
        Me.GroupBox64.Controls.Add(Me.Label139)
        Me.GroupBox64.Controls.Add(Me.lblTimeDelayG2_P1)
        Me.GroupBox64.Controls.Add(Me.cboSensitivity_G2_P1_X10)
        Me.GroupBox64.Controls.Add(Me.nudTimeDelay_G2_P1_X10)
        Me.GroupBox64.Controls.Add(Me.cboThreshold_G2_P1_X10)
        Me.GroupBox64.Controls.Add(Me.Panel32)
        Me.GroupBox64.Controls.Add(Me.Label121)
        Me.GroupBox64.Controls.Add(Me.ctrAlarmNo_G2_P1_X10)
        Me.GroupBox64.Controls.Add(Me.ctrAlarmYes_G2_P1_X10)
        Me.GroupBox64.Controls.Add(Me.Label122)
        Me.GroupBox64.Controls.Add(Me.Label123)
        Me.GroupBox64.Controls.Add(Me.Label124)
        Me.GroupBox64.Controls.Add(Me.Label125)
        Me.GroupBox64.Controls.Add(Me.Label126)
        Me.GroupBox64.Controls.Add(Me.Label127)
        Me.GroupBox64.Controls.Add(Me.Label128)
        Me.GroupBox64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox64.Location = New System.Drawing.Point(29, 15)
        Me.GroupBox64.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox64.Name = "GroupBox64"
        Me.GroupBox64.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox64.Size = New System.Drawing.Size(359, 372)
        Me.GroupBox64.TabIndex = 31
        Me.GroupBox64.TabStop = False
        Me.GroupBox64.Text = "Protection 1"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.ctrOFLTimeDelayNo_G2_P1_X10)
        Me.Panel44.Controls.Add(Me.ctrOFLTimeDelayYes_G2_P1_X10)
        Me.Panel44.Location = New System.Drawing.Point(112, 303)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(142, 30)
        Me.Panel44.TabIndex = 60
        Me.Panel44.Visible = False
        '
        'ctrOFLTimeDelayNo_G2_P1_X10
        '
        Me.ctrOFLTimeDelayNo_G2_P1_X10.AutoSize = True
        Me.ctrOFLTimeDelayNo_G2_P1_X10.Location = New System.Drawing.Point(21, 8)
        Me.ctrOFLTimeDelayNo_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayNo_G2_P1_X10.Name = "ctrOFLTimeDelayNo_G2_P1_X10"
        Me.ctrOFLTimeDelayNo_G2_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrOFLTimeDelayNo_G2_P1_X10.TabIndex = 1
        Me.ctrOFLTimeDelayNo_G2_P1_X10.TabStop = True
        Me.ctrOFLTimeDelayNo_G2_P1_X10.Text = "No"
        Me.ctrOFLTimeDelayNo_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrOFLTimeDelayYes_G2_P1_X10
        '
        Me.ctrOFLTimeDelayYes_G2_P1_X10.AutoSize = True
        Me.ctrOFLTimeDelayYes_G2_P1_X10.Checked = True
        Me.ctrOFLTimeDelayYes_G2_P1_X10.Location = New System.Drawing.Point(86, 8)
        Me.ctrOFLTimeDelayYes_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOFLTimeDelayYes_G2_P1_X10.Name = "ctrOFLTimeDelayYes_G2_P1_X10"
        Me.ctrOFLTimeDelayYes_G2_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrOFLTimeDelayYes_G2_P1_X10.TabIndex = 2
        Me.ctrOFLTimeDelayYes_G2_P1_X10.TabStop = True
        Me.ctrOFLTimeDelayYes_G2_P1_X10.Text = "Yes"
        Me.ctrOFLTimeDelayYes_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(18, 312)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(95, 15)
        Me.Label187.TabIndex = 57
        Me.Label187.Text = "OFL Time Delay"
        Me.Label187.Visible = False
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.ctrLeakageOFLNo_G2_P1_X10)
        Me.Panel40.Controls.Add(Me.ctrLeakageOFLYes_G2_P1_X10)
        Me.Panel40.Location = New System.Drawing.Point(106, 276)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(194, 30)
        Me.Panel40.TabIndex = 56
        Me.Panel40.Visible = False
        '
        'ctrLeakageOFLNo_G2_P1_X10
        '
        Me.ctrLeakageOFLNo_G2_P1_X10.AutoSize = True
        Me.ctrLeakageOFLNo_G2_P1_X10.Location = New System.Drawing.Point(28, 8)
        Me.ctrLeakageOFLNo_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLNo_G2_P1_X10.Name = "ctrLeakageOFLNo_G2_P1_X10"
        Me.ctrLeakageOFLNo_G2_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageOFLNo_G2_P1_X10.TabIndex = 1
        Me.ctrLeakageOFLNo_G2_P1_X10.TabStop = True
        Me.ctrLeakageOFLNo_G2_P1_X10.Text = "No"
        Me.ctrLeakageOFLNo_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageOFLYes_G2_P1_X10
        '
        Me.ctrLeakageOFLYes_G2_P1_X10.AutoSize = True
        Me.ctrLeakageOFLYes_G2_P1_X10.Checked = True
        Me.ctrLeakageOFLYes_G2_P1_X10.Location = New System.Drawing.Point(93, 8)
        Me.ctrLeakageOFLYes_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageOFLYes_G2_P1_X10.Name = "ctrLeakageOFLYes_G2_P1_X10"
        Me.ctrLeakageOFLYes_G2_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageOFLYes_G2_P1_X10.TabIndex = 2
        Me.ctrLeakageOFLYes_G2_P1_X10.TabStop = True
        Me.ctrLeakageOFLYes_G2_P1_X10.Text = "Yes"
        Me.ctrLeakageOFLYes_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(18, 288)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(88, 15)
        Me.Label188.TabIndex = 55
        Me.Label188.Text = "Leakage OFL?"
        Me.Label188.Visible = False
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.ctrAlarmResetNo_G2_P1_X10)
        Me.Panel34.Controls.Add(Me.ctrAlarmResetYes_G2_P1_X10)
        Me.Panel34.Location = New System.Drawing.Point(131, 195)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(138, 26)
        Me.Panel34.TabIndex = 52
        '
        'ctrAlarmResetNo_G2_P1_X10
        '
        Me.ctrAlarmResetNo_G2_P1_X10.AutoSize = True
        Me.ctrAlarmResetNo_G2_P1_X10.Location = New System.Drawing.Point(4, 4)
        Me.ctrAlarmResetNo_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetNo_G2_P1_X10.Name = "ctrAlarmResetNo_G2_P1_X10"
        Me.ctrAlarmResetNo_G2_P1_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrAlarmResetNo_G2_P1_X10.TabIndex = 49
        Me.ctrAlarmResetNo_G2_P1_X10.TabStop = True
        Me.ctrAlarmResetNo_G2_P1_X10.Text = "Manual"
        Me.ctrAlarmResetNo_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmResetYes_G2_P1_X10
        '
        Me.ctrAlarmResetYes_G2_P1_X10.AutoSize = True
        Me.ctrAlarmResetYes_G2_P1_X10.Checked = True
        Me.ctrAlarmResetYes_G2_P1_X10.Location = New System.Drawing.Point(77, 4)
        Me.ctrAlarmResetYes_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmResetYes_G2_P1_X10.Name = "ctrAlarmResetYes_G2_P1_X10"
        Me.ctrAlarmResetYes_G2_P1_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrAlarmResetYes_G2_P1_X10.TabIndex = 50
        Me.ctrAlarmResetYes_G2_P1_X10.TabStop = True
        Me.ctrAlarmResetYes_G2_P1_X10.Text = "Auto"
        Me.ctrAlarmResetYes_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(20, 201)
        Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(75, 15)
        Me.Label139.TabIndex = 51
        Me.Label139.Text = "Alarm Reset"
        '
        'lblTimeDelayG2_P1
        '
        Me.lblTimeDelayG2_P1.AutoSize = True
        Me.lblTimeDelayG2_P1.Location = New System.Drawing.Point(251, 118)
        Me.lblTimeDelayG2_P1.Name = "lblTimeDelayG2_P1"
        Me.lblTimeDelayG2_P1.Size = New System.Drawing.Size(94, 15)
        Me.lblTimeDelayG2_P1.TabIndex = 47
        Me.lblTimeDelayG2_P1.Text = "(Instantaneous)"
        '
        'cboSensitivity_G2_P1_X10
        '
        Me.cboSensitivity_G2_P1_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSensitivity_G2_P1_X10.FormattingEnabled = True
        Me.cboSensitivity_G2_P1_X10.Items.AddRange(New Object() {"0.03", "0.05", "0.10", "0.15", "0.20", "0.25", "0.30", "0.35", "0.40", "0.45", "0.50", "0.55", "0.60", "0.65", "0.70", "0.75", "0.80", "0.85", "0.90", "0.95", "1.00", "2.00", "3.00", "4.00", "5.00", "6.00", "7.00", "8.00", "9.00", "10.00"})
        Me.cboSensitivity_G2_P1_X10.Location = New System.Drawing.Point(135, 89)
        Me.cboSensitivity_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSensitivity_G2_P1_X10.Name = "cboSensitivity_G2_P1_X10"
        Me.cboSensitivity_G2_P1_X10.Size = New System.Drawing.Size(80, 23)
        Me.cboSensitivity_G2_P1_X10.TabIndex = 46
        '
        'nudTimeDelay_G2_P1_X10
        '
        Me.nudTimeDelay_G2_P1_X10.DecimalPlaces = 1
        Me.nudTimeDelay_G2_P1_X10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeDelay_G2_P1_X10.Location = New System.Drawing.Point(135, 115)
        Me.nudTimeDelay_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTimeDelay_G2_P1_X10.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudTimeDelay_G2_P1_X10.Name = "nudTimeDelay_G2_P1_X10"
        Me.nudTimeDelay_G2_P1_X10.Size = New System.Drawing.Size(80, 21)
        Me.nudTimeDelay_G2_P1_X10.TabIndex = 45
        Me.nudTimeDelay_G2_P1_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboThreshold_G2_P1_X10
        '
        Me.cboThreshold_G2_P1_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThreshold_G2_P1_X10.FormattingEnabled = True
        Me.cboThreshold_G2_P1_X10.Items.AddRange(New Object() {"50", "55", "60", "65", "70", "75", "80"})
        Me.cboThreshold_G2_P1_X10.Location = New System.Drawing.Point(135, 227)
        Me.cboThreshold_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.cboThreshold_G2_P1_X10.Name = "cboThreshold_G2_P1_X10"
        Me.cboThreshold_G2_P1_X10.Size = New System.Drawing.Size(80, 23)
        Me.cboThreshold_G2_P1_X10.TabIndex = 7
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.ctrLeakageNo_G2_P1_X10)
        Me.Panel32.Controls.Add(Me.ctrLeakageYes_G2_P1_X10)
        Me.Panel32.Location = New System.Drawing.Point(132, 26)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(168, 27)
        Me.Panel32.TabIndex = 42
        '
        'ctrLeakageNo_G2_P1_X10
        '
        Me.ctrLeakageNo_G2_P1_X10.AutoSize = True
        Me.ctrLeakageNo_G2_P1_X10.Location = New System.Drawing.Point(4, 5)
        Me.ctrLeakageNo_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageNo_G2_P1_X10.Name = "ctrLeakageNo_G2_P1_X10"
        Me.ctrLeakageNo_G2_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrLeakageNo_G2_P1_X10.TabIndex = 1
        Me.ctrLeakageNo_G2_P1_X10.Text = "No"
        Me.ctrLeakageNo_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrLeakageYes_G2_P1_X10
        '
        Me.ctrLeakageYes_G2_P1_X10.AutoSize = True
        Me.ctrLeakageYes_G2_P1_X10.Checked = True
        Me.ctrLeakageYes_G2_P1_X10.Location = New System.Drawing.Point(77, 5)
        Me.ctrLeakageYes_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLeakageYes_G2_P1_X10.Name = "ctrLeakageYes_G2_P1_X10"
        Me.ctrLeakageYes_G2_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrLeakageYes_G2_P1_X10.TabIndex = 2
        Me.ctrLeakageYes_G2_P1_X10.TabStop = True
        Me.ctrLeakageYes_G2_P1_X10.Text = "Yes"
        Me.ctrLeakageYes_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(218, 230)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(18, 15)
        Me.Label121.TabIndex = 41
        Me.Label121.Text = "%"
        '
        'ctrAlarmNo_G2_P1_X10
        '
        Me.ctrAlarmNo_G2_P1_X10.AutoSize = True
        Me.ctrAlarmNo_G2_P1_X10.Location = New System.Drawing.Point(135, 174)
        Me.ctrAlarmNo_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmNo_G2_P1_X10.Name = "ctrAlarmNo_G2_P1_X10"
        Me.ctrAlarmNo_G2_P1_X10.Size = New System.Drawing.Size(41, 19)
        Me.ctrAlarmNo_G2_P1_X10.TabIndex = 5
        Me.ctrAlarmNo_G2_P1_X10.Text = "No"
        Me.ctrAlarmNo_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrAlarmYes_G2_P1_X10
        '
        Me.ctrAlarmYes_G2_P1_X10.AutoSize = True
        Me.ctrAlarmYes_G2_P1_X10.Checked = True
        Me.ctrAlarmYes_G2_P1_X10.Location = New System.Drawing.Point(208, 174)
        Me.ctrAlarmYes_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAlarmYes_G2_P1_X10.Name = "ctrAlarmYes_G2_P1_X10"
        Me.ctrAlarmYes_G2_P1_X10.Size = New System.Drawing.Size(45, 19)
        Me.ctrAlarmYes_G2_P1_X10.TabIndex = 6
        Me.ctrAlarmYes_G2_P1_X10.TabStop = True
        Me.ctrAlarmYes_G2_P1_X10.Text = "Yes"
        Me.ctrAlarmYes_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(20, 228)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(63, 15)
        Me.Label122.TabIndex = 38
        Me.Label122.Text = "Threshold"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(20, 176)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(49, 15)
        Me.Label123.TabIndex = 37
        Me.Label123.Text = "Alarm ?"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(218, 117)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(28, 15)
        Me.Label124.TabIndex = 28
        Me.Label124.Text = "Sec"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(218, 94)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(14, 15)
        Me.Label125.TabIndex = 26
        Me.Label125.Text = "A"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(20, 117)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(69, 15)
        Me.Label126.TabIndex = 21
        Me.Label126.Text = "Time Delay"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(20, 93)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(61, 15)
        Me.Label127.TabIndex = 17
        Me.Label127.Text = "Sensitivity"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(20, 35)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(62, 15)
        Me.Label128.TabIndex = 13
        Me.Label128.Text = "Leakage?"
        '
        'btnWriteProGrp2Set_X10
        '
        Me.btnWriteProGrp2Set_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp2Set_X10.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp2Set_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp2Set_X10.Name = "btnWriteProGrp2Set_X10"
        Me.btnWriteProGrp2Set_X10.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp2Set_X10.TabIndex = 15
        Me.btnWriteProGrp2Set_X10.Text = "Write Protection Group 2 Settings"
        Me.btnWriteProGrp2Set_X10.UseVisualStyleBackColor = True
        '
        'UiTabPage29
        '
        Me.UiTabPage29.Controls.Add(Me.Panel27)
        Me.UiTabPage29.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage29.Name = "UiTabPage29"
        Me.UiTabPage29.Size = New System.Drawing.Size(823, 537)
        Me.UiTabPage29.TabStop = True
        Me.UiTabPage29.Text = "Input"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.btnWriteInputSet_X10)
        Me.Panel27.Controls.Add(Me.GroupBox91)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel27.Location = New System.Drawing.Point(0, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(823, 537)
        Me.Panel27.TabIndex = 0
        '
        'btnWriteInputSet_X10
        '
        Me.btnWriteInputSet_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteInputSet_X10.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteInputSet_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteInputSet_X10.Name = "btnWriteInputSet_X10"
        Me.btnWriteInputSet_X10.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteInputSet_X10.TabIndex = 7
        Me.btnWriteInputSet_X10.Text = "Write Input Settings"
        Me.btnWriteInputSet_X10.UseVisualStyleBackColor = True
        '
        'GroupBox91
        '
        Me.GroupBox91.Controls.Add(Me.lblTCSDelay_X10)
        Me.GroupBox91.Controls.Add(Me.Label132)
        Me.GroupBox91.Controls.Add(Me.ctrIp1TCSDelay_X10)
        Me.GroupBox91.Controls.Add(Me.ctrIp1OutputContact_X10)
        Me.GroupBox91.Controls.Add(Me.ctrIp1Type_X10)
        Me.GroupBox91.Controls.Add(Me.Label130)
        Me.GroupBox91.Controls.Add(Me.lblTimerDelay_X10)
        Me.GroupBox91.Controls.Add(Me.Label133)
        Me.GroupBox91.Controls.Add(Me.ctrIp1TimerDelay_X10)
        Me.GroupBox91.Controls.Add(Me.ctrIp1Alarm_X10)
        Me.GroupBox91.Controls.Add(Me.ctrIp1Trip_X10)
        Me.GroupBox91.Controls.Add(Me.ctrIp1Func_X10)
        Me.GroupBox91.Controls.Add(Me.Label136)
        Me.GroupBox91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox91.Location = New System.Drawing.Point(23, 19)
        Me.GroupBox91.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox91.Name = "GroupBox91"
        Me.GroupBox91.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox91.Size = New System.Drawing.Size(279, 298)
        Me.GroupBox91.TabIndex = 14
        Me.GroupBox91.TabStop = False
        Me.GroupBox91.Text = "Input 1"
        '
        'lblTCSDelay_X10
        '
        Me.lblTCSDelay_X10.AutoSize = True
        Me.lblTCSDelay_X10.Location = New System.Drawing.Point(27, 203)
        Me.lblTCSDelay_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay_X10.Name = "lblTCSDelay_X10"
        Me.lblTCSDelay_X10.Size = New System.Drawing.Size(65, 15)
        Me.lblTCSDelay_X10.TabIndex = 29
        Me.lblTCSDelay_X10.Text = "TCS Delay"
        Me.lblTCSDelay_X10.Visible = False
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(193, 203)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
    End Sub

End Class
