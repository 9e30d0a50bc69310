Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.lblAlarmGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlarmGrp1.Name = "lblAlarmGrp1"
        Me.lblAlarmGrp1.Size = New System.Drawing.Size(39, 15)
        Me.lblAlarmGrp1.TabIndex = 13
        Me.lblAlarmGrp1.Text = "Alarm"
        '
        'lblTrpGrp1
        '
        Me.lblTrpGrp1.AutoSize = True
        Me.lblTrpGrp1.Location = New System.Drawing.Point(33, 134)
        Me.lblTrpGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrpGrp1.Name = "lblTrpGrp1"
        Me.lblTrpGrp1.Size = New System.Drawing.Size(28, 15)
        Me.lblTrpGrp1.TabIndex = 12
        Me.lblTrpGrp1.Text = "Trip"
        '
        'lbl_kGrp1
        '
        Me.lbl_kGrp1.AutoSize = True
        Me.lbl_kGrp1.Location = New System.Drawing.Point(21, 103)
        Me.lbl_kGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_kGrp1.Name = "lbl_kGrp1"
        Me.lbl_kGrp1.Size = New System.Drawing.Size(13, 15)
        Me.lbl_kGrp1.TabIndex = 11
        Me.lbl_kGrp1.Text = "k"
        '
        'ctrThmlNo_G1_MK2200L
        '
        Me.ctrThmlNo_G1_MK2200L.AutoSize = True
        Me.ctrThmlNo_G1_MK2200L.Location = New System.Drawing.Point(149, 16)
        Me.ctrThmlNo_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlNo_G1_MK2200L.Name = "ctrThmlNo_G1_MK2200L"
        Me.ctrThmlNo_G1_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrThmlNo_G1_MK2200L.TabIndex = 0
        Me.ctrThmlNo_G1_MK2200L.Text = "No"
        Me.ctrThmlNo_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrThmlYes_G1_MK2200L
        '
        Me.ctrThmlYes_G1_MK2200L.AutoSize = True
        Me.ctrThmlYes_G1_MK2200L.Checked = True
        Me.ctrThmlYes_G1_MK2200L.Location = New System.Drawing.Point(209, 16)
        Me.ctrThmlYes_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlYes_G1_MK2200L.Name = "ctrThmlYes_G1_MK2200L"
        Me.ctrThmlYes_G1_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrThmlYes_G1_MK2200L.TabIndex = 0
        Me.ctrThmlYes_G1_MK2200L.TabStop = True
        Me.ctrThmlYes_G1_MK2200L.Text = "Yes"
        Me.ctrThmlYes_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln5Grp1
        '
        Me.lbl_xln5Grp1.AutoSize = True
        Me.lbl_xln5Grp1.Location = New System.Drawing.Point(205, 43)
        Me.lbl_xln5Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln5Grp1.Name = "lbl_xln5Grp1"
        Me.lbl_xln5Grp1.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln5Grp1.TabIndex = 10
        Me.lbl_xln5Grp1.Text = "x In"
        '
        'ctrThmlThreshold_G1_MK2200L
        '
        Me.ctrThmlThreshold_G1_MK2200L.DecimalPlaces = 2
        Me.ctrThmlThreshold_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThmlThreshold_G1_MK2200L.Location = New System.Drawing.Point(121, 41)
        Me.ctrThmlThreshold_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlThreshold_G1_MK2200L.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.ctrThmlThreshold_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrThmlThreshold_G1_MK2200L.Name = "ctrThmlThreshold_G1_MK2200L"
        Me.ctrThmlThreshold_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrThmlThreshold_G1_MK2200L.TabIndex = 1
        Me.ctrThmlThreshold_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThmlThreshold_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lbl_TGrp1
        '
        Me.lbl_TGrp1.AutoSize = True
        Me.lbl_TGrp1.Location = New System.Drawing.Point(21, 73)
        Me.lbl_TGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TGrp1.Name = "lbl_TGrp1"
        Me.lbl_TGrp1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_TGrp1.TabIndex = 5
        Me.lbl_TGrp1.Text = "T"
        '
        'lblThreshold5Grp1
        '
        Me.lblThreshold5Grp1.AutoSize = True
        Me.lblThreshold5Grp1.Location = New System.Drawing.Point(21, 43)
        Me.lblThreshold5Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold5Grp1.Name = "lblThreshold5Grp1"
        Me.lblThreshold5Grp1.Size = New System.Drawing.Size(88, 15)
        Me.lblThreshold5Grp1.TabIndex = 1
        Me.lblThreshold5Grp1.Text = "I    > Threshold"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(21, 18)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(112, 15)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "Thermal Overload?"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.GroupBox20)
        Me.GroupBox18.Controls.Add(Me.GroupBox21)
        Me.GroupBox18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(270, 16)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(266, 359)
        Me.GroupBox18.TabIndex = 26
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Earth Fault"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.ctrEFLowTMS_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowIDMTCurve_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowDlyType_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lbl_sec3Grp1)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowDly_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lbl_tloGrp1)
        Me.GroupBox20.Controls.Add(Me.lbl_ktloGrp1)
        Me.GroupBox20.Controls.Add(Me.lbl_IDMTCurve1Grp1)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowNo_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowYes_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lbl_xln3Grp1)
        Me.GroupBox20.Controls.Add(Me.ctrEFLowThreshold_G1_MK2200L)
        Me.GroupBox20.Controls.Add(Me.lblDelayType1Grp1)
        Me.GroupBox20.Controls.Add(Me.lblThreshold3Grp1)
        Me.GroupBox20.Controls.Add(Me.Label87)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(251, 205)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.TabStop = False
        '
        'ctrEFLowTMS_G1_MK2200L
        '
        Me.ctrEFLowTMS_G1_MK2200L.DecimalPlaces = 2
        Me.ctrEFLowTMS_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_MK2200L.Location = New System.Drawing.Point(113, 133)
        Me.ctrEFLowTMS_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTMS_G1_MK2200L.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTMS_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_MK2200L.Name = "ctrEFLowTMS_G1_MK2200L"
        Me.ctrEFLowTMS_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowTMS_G1_MK2200L.TabIndex = 4
        Me.ctrEFLowTMS_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTMS_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G1_MK2200L
        '
        Me.ctrEFLowIDMTCurve_G1_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G1_MK2200L.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Location = New System.Drawing.Point(113, 102)
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Name = "ctrEFLowIDMTCurve_G1_MK2200L"
        Me.ctrEFLowIDMTCurve_G1_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrEFLowIDMTCurve_G1_MK2200L.TabIndex = 3
        '
        'ctrEFLowDlyType_G1_MK2200L
        '
        Me.ctrEFLowDlyType_G1_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G1_MK2200L.FormattingEnabled = True
        Me.ctrEFLowDlyType_G1_MK2200L.Location = New System.Drawing.Point(113, 72)
        Me.ctrEFLowDlyType_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G1_MK2200L.Name = "ctrEFLowDlyType_G1_MK2200L"
        Me.ctrEFLowDlyType_G1_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrEFLowDlyType_G1_MK2200L.TabIndex = 2
        '
        'lbl_sec3Grp1
        '
        Me.lbl_sec3Grp1.AutoSize = True
        Me.lbl_sec3Grp1.Location = New System.Drawing.Point(195, 165)
        Me.lbl_sec3Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec3Grp1.Name = "lbl_sec3Grp1"
        Me.lbl_sec3Grp1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec3Grp1.TabIndex = 19
        Me.lbl_sec3Grp1.Text = "s"
        '
        'ctrEFLowDly_G1_MK2200L
        '
        Me.ctrEFLowDly_G1_MK2200L.DecimalPlaces = 2
        Me.ctrEFLowDly_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G1_MK2200L.Location = New System.Drawing.Point(113, 163)
        Me.ctrEFLowDly_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G1_MK2200L.Name = "ctrEFLowDly_G1_MK2200L"
        Me.ctrEFLowDly_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowDly_G1_MK2200L.TabIndex = 5
        Me.ctrEFLowDly_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tloGrp1
        '
        Me.lbl_tloGrp1.AutoSize = True
        Me.lbl_tloGrp1.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tloGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tloGrp1.Name = "lbl_tloGrp1"
        Me.lbl_tloGrp1.Size = New System.Drawing.Size(27, 15)
        Me.lbl_tloGrp1.TabIndex = 13
        Me.lbl_tloGrp1.Text = "tIo>"
        '
        'lbl_ktloGrp1
        '
        Me.lbl_ktloGrp1.AutoSize = True
        Me.lbl_ktloGrp1.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktloGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktloGrp1.Name = "lbl_ktloGrp1"
        Me.lbl_ktloGrp1.Size = New System.Drawing.Size(33, 15)
        Me.lbl_ktloGrp1.TabIndex = 12
        Me.lbl_ktloGrp1.Text = "ktIo>"
        '
        'lbl_IDMTCurve1Grp1
        '
        Me.lbl_IDMTCurve1Grp1.AutoSize = True
        Me.lbl_IDMTCurve1Grp1.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp1.Name = "lbl_IDMTCurve1Grp1"
        Me.lbl_IDMTCurve1Grp1.Size = New System.Drawing.Size(90, 15)
        Me.lbl_IDMTCurve1Grp1.TabIndex = 11
        Me.lbl_IDMTCurve1Grp1.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G1_MK2200L
        '
        Me.ctrEFLowNo_G1_MK2200L.AutoSize = True
        Me.ctrEFLowNo_G1_MK2200L.Location = New System.Drawing.Point(113, 16)
        Me.ctrEFLowNo_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowNo_G1_MK2200L.Name = "ctrEFLowNo_G1_MK2200L"
        Me.ctrEFLowNo_G1_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFLowNo_G1_MK2200L.TabIndex = 0
        Me.ctrEFLowNo_G1_MK2200L.Text = "No"
        Me.ctrEFLowNo_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrEFLowYes_G1_MK2200L
        '
        Me.ctrEFLowYes_G1_MK2200L.AutoSize = True
        Me.ctrEFLowYes_G1_MK2200L.Checked = True
        Me.ctrEFLowYes_G1_MK2200L.Location = New System.Drawing.Point(178, 16)
        Me.ctrEFLowYes_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowYes_G1_MK2200L.Name = "ctrEFLowYes_G1_MK2200L"
        Me.ctrEFLowYes_G1_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFLowYes_G1_MK2200L.TabIndex = 0
        Me.ctrEFLowYes_G1_MK2200L.TabStop = True
        Me.ctrEFLowYes_G1_MK2200L.Text = "Yes"
        Me.ctrEFLowYes_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln3Grp1
        '
        Me.lbl_xln3Grp1.AutoSize = True
        Me.lbl_xln3Grp1.Location = New System.Drawing.Point(194, 44)
        Me.lbl_xln3Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln3Grp1.Name = "lbl_xln3Grp1"
        Me.lbl_xln3Grp1.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln3Grp1.TabIndex = 10
        Me.lbl_xln3Grp1.Text = "x Ion"
        '
        'ctrEFLowThreshold_G1_MK2200L
        '
        Me.ctrEFLowThreshold_G1_MK2200L.DecimalPlaces = 2
        Me.ctrEFLowThreshold_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_MK2200L.Location = New System.Drawing.Point(113, 42)
        Me.ctrEFLowThreshold_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowThreshold_G1_MK2200L.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ctrEFLowThreshold_G1_MK2200L.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_MK2200L.Name = "ctrEFLowThreshold_G1_MK2200L"
        Me.ctrEFLowThreshold_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowThreshold_G1_MK2200L.TabIndex = 1
        Me.ctrEFLowThreshold_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType1Grp1
        '
        Me.lblDelayType1Grp1.AutoSize = True
        Me.lblDelayType1Grp1.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp1.Name = "lblDelayType1Grp1"
        Me.lblDelayType1Grp1.Size = New System.Drawing.Size(86, 15)
        Me.lblDelayType1Grp1.TabIndex = 5
        Me.lblDelayType1Grp1.Text = "Io> Delay Type"
        '
        'lblThreshold3Grp1
        '
        Me.lblThreshold3Grp1.AutoSize = True
        Me.lblThreshold3Grp1.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold3Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold3Grp1.Name = "lblThreshold3Grp1"
        Me.lblThreshold3Grp1.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold3Grp1.TabIndex = 1
        Me.lblThreshold3Grp1.Text = "Io> Threshold"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(16, 18)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(31, 15)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "Io>?"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ctrEFHighNo_G1_MK2200L)
        Me.GroupBox21.Controls.Add(Me.ctrEFHighYes_G1_MK2200L)
        Me.GroupBox21.Controls.Add(Me.lbl_xln4Grp1)
        Me.GroupBox21.Controls.Add(Me.lbl_sec4Grp1)
        Me.GroupBox21.Controls.Add(Me.ctrEFHighThreshold_G1_MK2200L)
        Me.GroupBox21.Controls.Add(Me.ctrEFHighDly_G1_MK2200L)
        Me.GroupBox21.Controls.Add(Me.lbl_tlo1Grp1)
        Me.GroupBox21.Controls.Add(Me.lblThreshold4Grp1)
        Me.GroupBox21.Controls.Add(Me.Label92)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox21.Size = New System.Drawing.Size(251, 114)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        '
        'ctrEFHighNo_G1_MK2200L
        '
        Me.ctrEFHighNo_G1_MK2200L.AutoSize = True
        Me.ctrEFHighNo_G1_MK2200L.Location = New System.Drawing.Point(114, 15)
        Me.ctrEFHighNo_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G1_MK2200L.Name = "ctrEFHighNo_G1_MK2200L"
        Me.ctrEFHighNo_G1_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFHighNo_G1_MK2200L.TabIndex = 0
        Me.ctrEFHighNo_G1_MK2200L.Text = "No"
        Me.ctrEFHighNo_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrEFHighYes_G1_MK2200L
        '
        Me.ctrEFHighYes_G1_MK2200L.AutoSize = True
        Me.ctrEFHighYes_G1_MK2200L.Checked = True
        Me.ctrEFHighYes_G1_MK2200L.Location = New System.Drawing.Point(179, 15)
        Me.ctrEFHighYes_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G1_MK2200L.Name = "ctrEFHighYes_G1_MK2200L"
        Me.ctrEFHighYes_G1_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFHighYes_G1_MK2200L.TabIndex = 0
        Me.ctrEFHighYes_G1_MK2200L.TabStop = True
        Me.ctrEFHighYes_G1_MK2200L.Text = "Yes"
        Me.ctrEFHighYes_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln4Grp1
        '
        Me.lbl_xln4Grp1.AutoSize = True
        Me.lbl_xln4Grp1.Location = New System.Drawing.Point(195, 45)
        Me.lbl_xln4Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln4Grp1.Name = "lbl_xln4Grp1"
        Me.lbl_xln4Grp1.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln4Grp1.TabIndex = 12
        Me.lbl_xln4Grp1.Text = "x Ion"
        '
        'lbl_sec4Grp1
        '
        Me.lbl_sec4Grp1.AutoSize = True
        Me.lbl_sec4Grp1.Location = New System.Drawing.Point(196, 75)
        Me.lbl_sec4Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec4Grp1.Name = "lbl_sec4Grp1"
        Me.lbl_sec4Grp1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec4Grp1.TabIndex = 10
        Me.lbl_sec4Grp1.Text = "s"
        '
        'ctrEFHighThreshold_G1_MK2200L
        '
        Me.ctrEFHighThreshold_G1_MK2200L.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G1_MK2200L.Location = New System.Drawing.Point(114, 43)
        Me.ctrEFHighThreshold_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G1_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G1_MK2200L.Name = "ctrEFHighThreshold_G1_MK2200L"
        Me.ctrEFHighThreshold_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighThreshold_G1_MK2200L.TabIndex = 1
        Me.ctrEFHighThreshold_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G1_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrEFHighDly_G1_MK2200L
        '
        Me.ctrEFHighDly_G1_MK2200L.DecimalPlaces = 2
        Me.ctrEFHighDly_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G1_MK2200L.Location = New System.Drawing.Point(114, 73)
        Me.ctrEFHighDly_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G1_MK2200L.Name = "ctrEFHighDly_G1_MK2200L"
        Me.ctrEFHighDly_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighDly_G1_MK2200L.TabIndex = 2
        Me.ctrEFHighDly_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo1Grp1
        '
        Me.lbl_tlo1Grp1.AutoSize = True
        Me.lbl_tlo1Grp1.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo1Grp1.Name = "lbl_tlo1Grp1"
        Me.lbl_tlo1Grp1.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tlo1Grp1.TabIndex = 16
        Me.lbl_tlo1Grp1.Text = "tIo>>"
        '
        'lblThreshold4Grp1
        '
        Me.lblThreshold4Grp1.AutoSize = True
        Me.lblThreshold4Grp1.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold4Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold4Grp1.Name = "lblThreshold4Grp1"
        Me.lblThreshold4Grp1.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold4Grp1.TabIndex = 15
        Me.lblThreshold4Grp1.Text = "Io>> Threshold"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(16, 17)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(38, 15)
        Me.Label92.TabIndex = 14
        Me.Label92.Text = "Io>>?"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.GroupBox17)
        Me.GroupBox16.Controls.Add(Me.GroupBox23)
        Me.GroupBox16.Controls.Add(Me.GroupBox24)
        Me.GroupBox16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(258, 515)
        Me.GroupBox16.TabIndex = 25
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Phase Overcurrent"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.lbl_xln2Grp1)
        Me.GroupBox17.Controls.Add(Me.ctrIxHighThreshold_G1_MK2200L)
        Me.GroupBox17.Controls.Add(Me.ctrIxHighSample_G1_MK2200L)
        Me.GroupBox17.Controls.Add(Me.ctrIxHighNo_G1_MK2200L)
        Me.GroupBox17.Controls.Add(Me.ctrIxHighYes_G1_MK2200L)
        Me.GroupBox17.Controls.Add(Me.lbl_sec2Grp1)
        Me.GroupBox17.Controls.Add(Me.ctrIxHighDly_G1_MK2200L)
        Me.GroupBox17.Controls.Add(Me.lbl_tl2Grp1)
        Me.GroupBox17.Controls.Add(Me.lblThreshold2Grp1)
        Me.GroupBox17.Controls.Add(Me.lblSampleGrp1)
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 336)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(242, 153)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        '
        'lbl_xln2Grp1
        '
        Me.lbl_xln2Grp1.AutoSize = True
        Me.lbl_xln2Grp1.Location = New System.Drawing.Point(185, 79)
        Me.lbl_xln2Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp1.Name = "lbl_xln2Grp1"
        Me.lbl_xln2Grp1.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln2Grp1.TabIndex = 23
        Me.lbl_xln2Grp1.Text = "x In"
        '
        'ctrIxHighThreshold_G1_MK2200L
        '
        Me.ctrIxHighThreshold_G1_MK2200L.DecimalPlaces = 2
        Me.ctrIxHighThreshold_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighThreshold_G1_MK2200L.Location = New System.Drawing.Point(104, 76)
        Me.ctrIxHighThreshold_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighThreshold_G1_MK2200L.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.ctrIxHighThreshold_G1_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIxHighThreshold_G1_MK2200L.Name = "ctrIxHighThreshold_G1_MK2200L"
        Me.ctrIxHighThreshold_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIxHighThreshold_G1_MK2200L.TabIndex = 6
        Me.ctrIxHighThreshold_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIxHighThreshold_G1_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIxHighSample_G1_MK2200L
        '
        Me.ctrIxHighSample_G1_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIxHighSample_G1_MK2200L.FormattingEnabled = True
        Me.ctrIxHighSample_G1_MK2200L.Location = New System.Drawing.Point(104, 45)
        Me.ctrIxHighSample_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighSample_G1_MK2200L.Name = "ctrIxHighSample_G1_MK2200L"
        Me.ctrIxHighSample_G1_MK2200L.Size = New System.Drawing.Size(79, 23)
        Me.ctrIxHighSample_G1_MK2200L.TabIndex = 5
        '
        'ctrIxHighNo_G1_MK2200L
        '
        Me.ctrIxHighNo_G1_MK2200L.AutoSize = True
        Me.ctrIxHighNo_G1_MK2200L.Location = New System.Drawing.Point(104, 17)
        Me.ctrIxHighNo_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighNo_G1_MK2200L.Name = "ctrIxHighNo_G1_MK2200L"
        Me.ctrIxHighNo_G1_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrIxHighNo_G1_MK2200L.TabIndex = 3
        Me.ctrIxHighNo_G1_MK2200L.Text = "No"
        Me.ctrIxHighNo_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrIxHighYes_G1_MK2200L
        '
        Me.ctrIxHighYes_G1_MK2200L.AutoSize = True
        Me.ctrIxHighYes_G1_MK2200L.Checked = True
        Me.ctrIxHighYes_G1_MK2200L.Location = New System.Drawing.Point(164, 17)
        Me.ctrIxHighYes_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighYes_G1_MK2200L.Name = "ctrIxHighYes_G1_MK2200L"
        Me.ctrIxHighYes_G1_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrIxHighYes_G1_MK2200L.TabIndex = 4
        Me.ctrIxHighYes_G1_MK2200L.TabStop = True
        Me.ctrIxHighYes_G1_MK2200L.Text = "Yes"
        Me.ctrIxHighYes_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_sec2Grp1
        '
        Me.lbl_sec2Grp1.AutoSize = True
        Me.lbl_sec2Grp1.Location = New System.Drawing.Point(185, 109)
        Me.lbl_sec2Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp1.Name = "lbl_sec2Grp1"
        Me.lbl_sec2Grp1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec2Grp1.TabIndex = 10
        Me.lbl_sec2Grp1.Text = "s"
        '
        'ctrIxHighDly_G1_MK2200L
        '
        Me.ctrIxHighDly_G1_MK2200L.DecimalPlaces = 2
        Me.ctrIxHighDly_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighDly_G1_MK2200L.Location = New System.Drawing.Point(104, 107)
        Me.ctrIxHighDly_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighDly_G1_MK2200L.Name = "ctrIxHighDly_G1_MK2200L"
        Me.ctrIxHighDly_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIxHighDly_G1_MK2200L.TabIndex = 7
        Me.ctrIxHighDly_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl2Grp1
        '
        Me.lbl_tl2Grp1.AutoSize = True
        Me.lbl_tl2Grp1.Location = New System.Drawing.Point(16, 108)
        Me.lbl_tl2Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl2Grp1.Name = "lbl_tl2Grp1"
        Me.lbl_tl2Grp1.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tl2Grp1.TabIndex = 16
        Me.lbl_tl2Grp1.Text = "tI>>>"
        '
        'lblThreshold2Grp1
        '
        Me.lblThreshold2Grp1.AutoSize = True
        Me.lblThreshold2Grp1.Location = New System.Drawing.Point(15, 78)
        Me.lblThreshold2Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp1.Name = "lblThreshold2Grp1"
        Me.lblThreshold2Grp1.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold2Grp1.TabIndex = 18
        Me.lblThreshold2Grp1.Text = "I>>> Threshold"
        '
        'lblSampleGrp1
        '
        Me.lblSampleGrp1.AutoSize = True
        Me.lblSampleGrp1.Location = New System.Drawing.Point(16, 48)
        Me.lblSampleGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSampleGrp1.Name = "lblSampleGrp1"
        Me.lblSampleGrp1.Size = New System.Drawing.Size(77, 15)
        Me.lblSampleGrp1.TabIndex = 16
        Me.lblSampleGrp1.Text = "I>>> Sample"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(15, 19)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(38, 15)
        Me.Label65.TabIndex = 17
        Me.Label65.Text = "I>>>?"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.ctrILowTms_G1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.ctrILowIDMTCurve_G1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.ctrILowDlyType_G1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.lbl_secGrp1)
        Me.GroupBox23.Controls.Add(Me.ctrILowDly_G1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.lbl_tlGrp1)
        Me.GroupBox23.Controls.Add(Me.lbl_ktlGrp1)
        Me.GroupBox23.Controls.Add(Me.lblIDMTCurveGrp1)
        Me.GroupBox23.Controls.Add(Me.ctrILowNo_G1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.ctrILowYes_G1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.lbl_xlnGrp1)
        Me.GroupBox23.Controls.Add(Me.ctrILowThreshold_G1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.lblDelayTypeGrp1)
        Me.GroupBox23.Controls.Add(Me.lblThreshold1_Grp1_MK2200L)
        Me.GroupBox23.Controls.Add(Me.lbl_l_MK2200L)
        Me.GroupBox23.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox23.Size = New System.Drawing.Size(242, 204)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        '
        'ctrILowTms_G1_MK2200L
        '
        Me.ctrILowTms_G1_MK2200L.DecimalPlaces = 2
        Me.ctrILowTms_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G1_MK2200L.Location = New System.Drawing.Point(103, 133)
        Me.ctrILowTms_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowTms_G1_MK2200L.Maximum = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctrILowTms_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G1_MK2200L.Name = "ctrILowTms_G1_MK2200L"
        Me.ctrILowTms_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowTms_G1_MK2200L.TabIndex = 6
        Me.ctrILowTms_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowTms_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrILowIDMTCurve_G1_MK2200L
        '
        Me.ctrILowIDMTCurve_G1_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowIDMTCurve_G1_MK2200L.FormattingEnabled = True
        Me.ctrILowIDMTCurve_G1_MK2200L.Location = New System.Drawing.Point(103, 102)
        Me.ctrILowIDMTCurve_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowIDMTCurve_G1_MK2200L.Name = "ctrILowIDMTCurve_G1_MK2200L"
        Me.ctrILowIDMTCurve_G1_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrILowIDMTCurve_G1_MK2200L.TabIndex = 5
        '
        'ctrILowDlyType_G1_MK2200L
        '
        Me.ctrILowDlyType_G1_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowDlyType_G1_MK2200L.FormattingEnabled = True
        Me.ctrILowDlyType_G1_MK2200L.Location = New System.Drawing.Point(103, 72)
        Me.ctrILowDlyType_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDlyType_G1_MK2200L.Name = "ctrILowDlyType_G1_MK2200L"
        Me.ctrILowDlyType_G1_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrILowDlyType_G1_MK2200L.TabIndex = 4
        '
        'lbl_secGrp1
        '
        Me.lbl_secGrp1.AutoSize = True
        Me.lbl_secGrp1.Location = New System.Drawing.Point(186, 165)
        Me.lbl_secGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_secGrp1.Name = "lbl_secGrp1"
        Me.lbl_secGrp1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_secGrp1.TabIndex = 19
        Me.lbl_secGrp1.Text = "s"
        '
        'ctrILowDly_G1_MK2200L
        '
        Me.ctrILowDly_G1_MK2200L.DecimalPlaces = 2
        Me.ctrILowDly_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowDly_G1_MK2200L.Location = New System.Drawing.Point(103, 163)
        Me.ctrILowDly_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDly_G1_MK2200L.Name = "ctrILowDly_G1_MK2200L"
        Me.ctrILowDly_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowDly_G1_MK2200L.TabIndex = 7
        Me.ctrILowDly_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlGrp1
        '
        Me.lbl_tlGrp1.AutoSize = True
        Me.lbl_tlGrp1.Location = New System.Drawing.Point(13, 165)
        Me.lbl_tlGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlGrp1.Name = "lbl_tlGrp1"
        Me.lbl_tlGrp1.Size = New System.Drawing.Size(20, 15)
        Me.lbl_tlGrp1.TabIndex = 13
        Me.lbl_tlGrp1.Text = "tI>"
        '
        'lbl_ktlGrp1
        '
        Me.lbl_ktlGrp1.AutoSize = True
        Me.lbl_ktlGrp1.Location = New System.Drawing.Point(13, 135)
        Me.lbl_ktlGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlGrp1.Name = "lbl_ktlGrp1"
        Me.lbl_ktlGrp1.Size = New System.Drawing.Size(26, 15)
        Me.lbl_ktlGrp1.TabIndex = 12
        Me.lbl_ktlGrp1.Text = "ktI>"
        '
        'lblIDMTCurveGrp1
        '
        Me.lblIDMTCurveGrp1.AutoSize = True
        Me.lblIDMTCurveGrp1.Location = New System.Drawing.Point(13, 105)
        Me.lblIDMTCurveGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIDMTCurveGrp1.Name = "lblIDMTCurveGrp1"
        Me.lblIDMTCurveGrp1.Size = New System.Drawing.Size(83, 15)
        Me.lblIDMTCurveGrp1.TabIndex = 11
        Me.lblIDMTCurveGrp1.Text = "I> IDMT Curve"
        '
        'ctrILowNo_G1_MK2200L
        '
        Me.ctrILowNo_G1_MK2200L.AutoSize = True
        Me.ctrILowNo_G1_MK2200L.Location = New System.Drawing.Point(103, 16)
        Me.ctrILowNo_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowNo_G1_MK2200L.Name = "ctrILowNo_G1_MK2200L"
        Me.ctrILowNo_G1_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrILowNo_G1_MK2200L.TabIndex = 1
        Me.ctrILowNo_G1_MK2200L.TabStop = True
        Me.ctrILowNo_G1_MK2200L.Text = "No"
        Me.ctrILowNo_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrILowYes_G1_MK2200L
        '
        Me.ctrILowYes_G1_MK2200L.AutoSize = True
        Me.ctrILowYes_G1_MK2200L.Checked = True
        Me.ctrILowYes_G1_MK2200L.Location = New System.Drawing.Point(163, 16)
        Me.ctrILowYes_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowYes_G1_MK2200L.Name = "ctrILowYes_G1_MK2200L"
        Me.ctrILowYes_G1_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrILowYes_G1_MK2200L.TabIndex = 2
        Me.ctrILowYes_G1_MK2200L.TabStop = True
        Me.ctrILowYes_G1_MK2200L.Text = "Yes"
        Me.ctrILowYes_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xlnGrp1
        '
        Me.lbl_xlnGrp1.AutoSize = True
        Me.lbl_xlnGrp1.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xlnGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xlnGrp1.Name = "lbl_xlnGrp1"
        Me.lbl_xlnGrp1.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xlnGrp1.TabIndex = 10
        Me.lbl_xlnGrp1.Text = "x In"
        '
        'ctrILowThreshold_G1_MK2200L
        '
        Me.ctrILowThreshold_G1_MK2200L.DecimalPlaces = 2
        Me.ctrILowThreshold_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowThreshold_G1_MK2200L.Location = New System.Drawing.Point(103, 42)
        Me.ctrILowThreshold_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowThreshold_G1_MK2200L.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ctrILowThreshold_G1_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrILowThreshold_G1_MK2200L.Name = "ctrILowThreshold_G1_MK2200L"
        Me.ctrILowThreshold_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowThreshold_G1_MK2200L.TabIndex = 3
        Me.ctrILowThreshold_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowThreshold_G1_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayTypeGrp1
        '
        Me.lblDelayTypeGrp1.AutoSize = True
        Me.lblDelayTypeGrp1.Location = New System.Drawing.Point(13, 75)
        Me.lblDelayTypeGrp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayTypeGrp1.Name = "lblDelayTypeGrp1"
        Me.lblDelayTypeGrp1.Size = New System.Drawing.Size(79, 15)
        Me.lblDelayTypeGrp1.TabIndex = 5
        Me.lblDelayTypeGrp1.Text = "I> Delay Type"
        '
        'lblThreshold1_Grp1_MK2200L
        '
        Me.lblThreshold1_Grp1_MK2200L.AutoSize = True
        Me.lblThreshold1_Grp1_MK2200L.Location = New System.Drawing.Point(13, 44)
        Me.lblThreshold1_Grp1_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1_Grp1_MK2200L.Name = "lblThreshold1_Grp1_MK2200L"
        Me.lblThreshold1_Grp1_MK2200L.Size = New System.Drawing.Size(76, 15)
        Me.lblThreshold1_Grp1_MK2200L.TabIndex = 1
        Me.lblThreshold1_Grp1_MK2200L.Text = "I> Threshold"
        '
        'lbl_l_MK2200L
        '
        Me.lbl_l_MK2200L.AutoSize = True
        Me.lbl_l_MK2200L.Location = New System.Drawing.Point(13, 18)
        Me.lbl_l_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_l_MK2200L.Name = "lbl_l_MK2200L"
        Me.lbl_l_MK2200L.Size = New System.Drawing.Size(24, 15)
        Me.lbl_l_MK2200L.TabIndex = 0
        Me.lbl_l_MK2200L.Text = "I>?"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.ctrIHighNo_G1_MK2200L)
        Me.GroupBox24.Controls.Add(Me.ctrIHighYes_G1_MK2200L)
        Me.GroupBox24.Controls.Add(Me.lbl_xln1Grp1)
        Me.GroupBox24.Controls.Add(Me.lbl_sec1Grp1)
        Me.GroupBox24.Controls.Add(Me.ctrIHighThreshold_G1_MK2200L)
        Me.GroupBox24.Controls.Add(Me.ctrIHighDly_G1_MK2200L)
        Me.GroupBox24.Controls.Add(Me.lbl_tl1Grp1_MK2200L)
        Me.GroupBox24.Controls.Add(Me.lblThreshold1Grp1_MK2200L)
        Me.GroupBox24.Controls.Add(Me.lbl_l2_MK2200L)
    End Sub

End Class
