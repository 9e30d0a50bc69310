Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        '
        'ctrIxHighNo_G1_X30
        '
        Me.ctrIxHighNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrIxHighYes_G1_X30
        '
        Me.ctrIxHighYes_G1_X30.AutoSize = True
        Me.ctrIxHighYes_G1_X30.Checked = True
        Me.ctrIxHighYes_G1_X30.Location = New System.Drawing.Point(164, 17)
        Me.ctrIxHighYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighYes_G1_X30.Name = "ctrIxHighYes_G1_X30"
        Me.ctrIxHighYes_G1_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrIxHighYes_G1_X30.TabIndex = 4
        Me.ctrIxHighYes_G1_X30.TabStop = True
        Me.ctrIxHighYes_G1_X30.Text = "Yes"
        Me.ctrIxHighYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_sec4Grp1_X30
        '
        Me.lbl_sec4Grp1_X30.AutoSize = True
        Me.lbl_sec4Grp1_X30.Location = New System.Drawing.Point(185, 109)
        Me.lbl_sec4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec4Grp1_X30.Name = "lbl_sec4Grp1_X30"
        Me.lbl_sec4Grp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec4Grp1_X30.TabIndex = 10
        Me.lbl_sec4Grp1_X30.Text = "s"
        '
        'ctrIxHighDly_G1_X30
        '
        Me.ctrIxHighDly_G1_X30.DecimalPlaces = 2
        Me.ctrIxHighDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighDly_G1_X30.Location = New System.Drawing.Point(104, 107)
        Me.ctrIxHighDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighDly_G1_X30.Name = "ctrIxHighDly_G1_X30"
        Me.ctrIxHighDly_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIxHighDly_G1_X30.TabIndex = 7
        Me.ctrIxHighDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl4Grp1_X30
        '
        Me.lbl_tl4Grp1_X30.AutoSize = True
        Me.lbl_tl4Grp1_X30.Location = New System.Drawing.Point(16, 108)
        Me.lbl_tl4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl4Grp1_X30.Name = "lbl_tl4Grp1_X30"
        Me.lbl_tl4Grp1_X30.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tl4Grp1_X30.TabIndex = 16
        Me.lbl_tl4Grp1_X30.Text = "tI>>>"
        '
        'lblThreshold4Grp1_X30
        '
        Me.lblThreshold4Grp1_X30.AutoSize = True
        Me.lblThreshold4Grp1_X30.Location = New System.Drawing.Point(15, 78)
        Me.lblThreshold4Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold4Grp1_X30.Name = "lblThreshold4Grp1_X30"
        Me.lblThreshold4Grp1_X30.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold4Grp1_X30.TabIndex = 18
        Me.lblThreshold4Grp1_X30.Text = "I>>> Threshold"
        '
        'lblSampleGrp1_X30
        '
        Me.lblSampleGrp1_X30.AutoSize = True
        Me.lblSampleGrp1_X30.Location = New System.Drawing.Point(16, 48)
        Me.lblSampleGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSampleGrp1_X30.Name = "lblSampleGrp1_X30"
        Me.lblSampleGrp1_X30.Size = New System.Drawing.Size(77, 15)
        Me.lblSampleGrp1_X30.TabIndex = 16
        Me.lblSampleGrp1_X30.Text = "I>>> Sample"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(15, 19)
        Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(38, 15)
        Me.Label150.TabIndex = 17
        Me.Label150.Text = "I>>>?"
        '
        'GroupBox93
        '
        Me.GroupBox93.Controls.Add(Me.ctrILowTms_G1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowIDMTCurve_G1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowDlyType_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_secGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowDly_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_tlGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_ktlGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.lblIDMTCurveGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowNo_G1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowYes_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lbl_xlnGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.ctrILowThreshold_G1_X30)
        Me.GroupBox93.Controls.Add(Me.lblDelayTypeGrp1_X30)
        Me.GroupBox93.Controls.Add(Me.lblThreshold1_Grp1_X30)
        Me.GroupBox93.Controls.Add(Me.Label165)
        Me.GroupBox93.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox93.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox93.Name = "GroupBox93"
        Me.GroupBox93.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox93.Size = New System.Drawing.Size(242, 204)
        Me.GroupBox93.TabIndex = 0
        Me.GroupBox93.TabStop = False
        '
        'ctrILowTms_G1_X30
        '
        Me.ctrILowTms_G1_X30.DecimalPlaces = 2
        Me.ctrILowTms_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G1_X30.Location = New System.Drawing.Point(103, 133)
        Me.ctrILowTms_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowTms_G1_X30.Maximum = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctrILowTms_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G1_X30.Name = "ctrILowTms_G1_X30"
        Me.ctrILowTms_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowTms_G1_X30.TabIndex = 6
        Me.ctrILowTms_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowTms_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrILowIDMTCurve_G1_X30
        '
        Me.ctrILowIDMTCurve_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowIDMTCurve_G1_X30.FormattingEnabled = True
        Me.ctrILowIDMTCurve_G1_X30.Location = New System.Drawing.Point(103, 102)
        Me.ctrILowIDMTCurve_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowIDMTCurve_G1_X30.Name = "ctrILowIDMTCurve_G1_X30"
        Me.ctrILowIDMTCurve_G1_X30.Size = New System.Drawing.Size(128, 23)
        Me.ctrILowIDMTCurve_G1_X30.TabIndex = 5
        '
        'ctrILowDlyType_G1_X30
        '
        Me.ctrILowDlyType_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowDlyType_G1_X30.FormattingEnabled = True
        Me.ctrILowDlyType_G1_X30.Location = New System.Drawing.Point(103, 72)
        Me.ctrILowDlyType_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDlyType_G1_X30.Name = "ctrILowDlyType_G1_X30"
        Me.ctrILowDlyType_G1_X30.Size = New System.Drawing.Size(128, 23)
        Me.ctrILowDlyType_G1_X30.TabIndex = 4
        '
        'lbl_secGrp1_X30
        '
        Me.lbl_secGrp1_X30.AutoSize = True
        Me.lbl_secGrp1_X30.Location = New System.Drawing.Point(186, 165)
        Me.lbl_secGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_secGrp1_X30.Name = "lbl_secGrp1_X30"
        Me.lbl_secGrp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_secGrp1_X30.TabIndex = 19
        Me.lbl_secGrp1_X30.Text = "s"
        '
        'ctrILowDly_G1_X30
        '
        Me.ctrILowDly_G1_X30.DecimalPlaces = 2
        Me.ctrILowDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowDly_G1_X30.Location = New System.Drawing.Point(103, 163)
        Me.ctrILowDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDly_G1_X30.Name = "ctrILowDly_G1_X30"
        Me.ctrILowDly_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowDly_G1_X30.TabIndex = 7
        Me.ctrILowDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlGrp1_X30
        '
        Me.lbl_tlGrp1_X30.AutoSize = True
        Me.lbl_tlGrp1_X30.Location = New System.Drawing.Point(13, 165)
        Me.lbl_tlGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlGrp1_X30.Name = "lbl_tlGrp1_X30"
        Me.lbl_tlGrp1_X30.Size = New System.Drawing.Size(20, 15)
        Me.lbl_tlGrp1_X30.TabIndex = 13
        Me.lbl_tlGrp1_X30.Text = "tI>"
        '
        'lbl_ktlGrp1_X30
        '
        Me.lbl_ktlGrp1_X30.AutoSize = True
        Me.lbl_ktlGrp1_X30.Location = New System.Drawing.Point(13, 135)
        Me.lbl_ktlGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlGrp1_X30.Name = "lbl_ktlGrp1_X30"
        Me.lbl_ktlGrp1_X30.Size = New System.Drawing.Size(26, 15)
        Me.lbl_ktlGrp1_X30.TabIndex = 12
        Me.lbl_ktlGrp1_X30.Text = "ktI>"
        '
        'lblIDMTCurveGrp1_X30
        '
        Me.lblIDMTCurveGrp1_X30.AutoSize = True
        Me.lblIDMTCurveGrp1_X30.Location = New System.Drawing.Point(13, 105)
        Me.lblIDMTCurveGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIDMTCurveGrp1_X30.Name = "lblIDMTCurveGrp1_X30"
        Me.lblIDMTCurveGrp1_X30.Size = New System.Drawing.Size(83, 15)
        Me.lblIDMTCurveGrp1_X30.TabIndex = 11
        Me.lblIDMTCurveGrp1_X30.Text = "I> IDMT Curve"
        '
        'ctrILowNo_G1_X30
        '
        Me.ctrILowNo_G1_X30.AutoSize = True
        Me.ctrILowNo_G1_X30.Location = New System.Drawing.Point(103, 16)
        Me.ctrILowNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowNo_G1_X30.Name = "ctrILowNo_G1_X30"
        Me.ctrILowNo_G1_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrILowNo_G1_X30.TabIndex = 1
        Me.ctrILowNo_G1_X30.TabStop = True
        Me.ctrILowNo_G1_X30.Text = "No"
        Me.ctrILowNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrILowYes_G1_X30
        '
        Me.ctrILowYes_G1_X30.AutoSize = True
        Me.ctrILowYes_G1_X30.Checked = True
        Me.ctrILowYes_G1_X30.Location = New System.Drawing.Point(163, 16)
        Me.ctrILowYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowYes_G1_X30.Name = "ctrILowYes_G1_X30"
        Me.ctrILowYes_G1_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrILowYes_G1_X30.TabIndex = 2
        Me.ctrILowYes_G1_X30.TabStop = True
        Me.ctrILowYes_G1_X30.Text = "Yes"
        Me.ctrILowYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xlnGrp1_X30
        '
        Me.lbl_xlnGrp1_X30.AutoSize = True
        Me.lbl_xlnGrp1_X30.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xlnGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xlnGrp1_X30.Name = "lbl_xlnGrp1_X30"
        Me.lbl_xlnGrp1_X30.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xlnGrp1_X30.TabIndex = 10
        Me.lbl_xlnGrp1_X30.Text = "x In"
        '
        'ctrILowThreshold_G1_X30
        '
        Me.ctrILowThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrILowThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowThreshold_G1_X30.Location = New System.Drawing.Point(103, 42)
        Me.ctrILowThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowThreshold_G1_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrILowThreshold_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrILowThreshold_G1_X30.Name = "ctrILowThreshold_G1_X30"
        Me.ctrILowThreshold_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowThreshold_G1_X30.TabIndex = 3
        Me.ctrILowThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowThreshold_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayTypeGrp1_X30
        '
        Me.lblDelayTypeGrp1_X30.AutoSize = True
        Me.lblDelayTypeGrp1_X30.Location = New System.Drawing.Point(13, 75)
        Me.lblDelayTypeGrp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayTypeGrp1_X30.Name = "lblDelayTypeGrp1_X30"
        Me.lblDelayTypeGrp1_X30.Size = New System.Drawing.Size(79, 15)
        Me.lblDelayTypeGrp1_X30.TabIndex = 5
        Me.lblDelayTypeGrp1_X30.Text = "I> Delay Type"
        '
        'lblThreshold1_Grp1_X30
        '
        Me.lblThreshold1_Grp1_X30.AutoSize = True
        Me.lblThreshold1_Grp1_X30.Location = New System.Drawing.Point(13, 44)
        Me.lblThreshold1_Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1_Grp1_X30.Name = "lblThreshold1_Grp1_X30"
        Me.lblThreshold1_Grp1_X30.Size = New System.Drawing.Size(76, 15)
        Me.lblThreshold1_Grp1_X30.TabIndex = 1
        Me.lblThreshold1_Grp1_X30.Text = "I> Threshold"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(13, 18)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(24, 15)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "I>?"
        '
        'GroupBox104
        '
        Me.GroupBox104.Controls.Add(Me.ctrIHighNo_G1_X30)
        Me.GroupBox104.Controls.Add(Me.ctrIHighYes_G1_X30)
        Me.GroupBox104.Controls.Add(Me.lbl_xln3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.lbl_sec3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.ctrIHighThreshold_G1_X30)
        Me.GroupBox104.Controls.Add(Me.ctrIHighDly_G1_X30)
        Me.GroupBox104.Controls.Add(Me.lbl_tl3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.lblThreshold3Grp1_X30)
        Me.GroupBox104.Controls.Add(Me.Label176)
        Me.GroupBox104.Location = New System.Drawing.Point(8, 223)
        Me.GroupBox104.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox104.Name = "GroupBox104"
        Me.GroupBox104.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox104.Size = New System.Drawing.Size(242, 107)
        Me.GroupBox104.TabIndex = 1
        Me.GroupBox104.TabStop = False
        '
        'ctrIHighNo_G1_X30
        '
        Me.ctrIHighNo_G1_X30.AutoSize = True
        Me.ctrIHighNo_G1_X30.Location = New System.Drawing.Point(105, 15)
        Me.ctrIHighNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighNo_G1_X30.Name = "ctrIHighNo_G1_X30"
        Me.ctrIHighNo_G1_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrIHighNo_G1_X30.TabIndex = 0
        Me.ctrIHighNo_G1_X30.Text = "No"
        Me.ctrIHighNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrIHighYes_G1_X30
        '
        Me.ctrIHighYes_G1_X30.AutoSize = True
        Me.ctrIHighYes_G1_X30.Checked = True
        Me.ctrIHighYes_G1_X30.Location = New System.Drawing.Point(165, 15)
        Me.ctrIHighYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighYes_G1_X30.Name = "ctrIHighYes_G1_X30"
        Me.ctrIHighYes_G1_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrIHighYes_G1_X30.TabIndex = 0
        Me.ctrIHighYes_G1_X30.TabStop = True
        Me.ctrIHighYes_G1_X30.Text = "Yes"
        Me.ctrIHighYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln3Grp1_X30
        '
        Me.lbl_xln3Grp1_X30.AutoSize = True
        Me.lbl_xln3Grp1_X30.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xln3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln3Grp1_X30.Name = "lbl_xln3Grp1_X30"
        Me.lbl_xln3Grp1_X30.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln3Grp1_X30.TabIndex = 12
        Me.lbl_xln3Grp1_X30.Text = "x In"
        '
        'lbl_sec3Grp1_X30
        '
        Me.lbl_sec3Grp1_X30.AutoSize = True
        Me.lbl_sec3Grp1_X30.Location = New System.Drawing.Point(188, 74)
        Me.lbl_sec3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec3Grp1_X30.Name = "lbl_sec3Grp1_X30"
        Me.lbl_sec3Grp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec3Grp1_X30.TabIndex = 10
        Me.lbl_sec3Grp1_X30.Text = "s"
        '
        'ctrIHighThreshold_G1_X30
        '
        Me.ctrIHighThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrIHighThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighThreshold_G1_X30.Location = New System.Drawing.Point(105, 42)
        Me.ctrIHighThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighThreshold_G1_X30.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.ctrIHighThreshold_G1_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIHighThreshold_G1_X30.Name = "ctrIHighThreshold_G1_X30"
        Me.ctrIHighThreshold_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIHighThreshold_G1_X30.TabIndex = 1
        Me.ctrIHighThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIHighThreshold_G1_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIHighDly_G1_X30
        '
        Me.ctrIHighDly_G1_X30.DecimalPlaces = 2
        Me.ctrIHighDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighDly_G1_X30.Location = New System.Drawing.Point(105, 72)
        Me.ctrIHighDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighDly_G1_X30.Name = "ctrIHighDly_G1_X30"
        Me.ctrIHighDly_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIHighDly_G1_X30.TabIndex = 2
        Me.ctrIHighDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl3Grp1_X30
        '
        Me.lbl_tl3Grp1_X30.AutoSize = True
        Me.lbl_tl3Grp1_X30.Location = New System.Drawing.Point(16, 74)
        Me.lbl_tl3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl3Grp1_X30.Name = "lbl_tl3Grp1_X30"
        Me.lbl_tl3Grp1_X30.Size = New System.Drawing.Size(27, 15)
        Me.lbl_tl3Grp1_X30.TabIndex = 16
        Me.lbl_tl3Grp1_X30.Text = "tI>>"
        '
        'lblThreshold3Grp1_X30
        '
        Me.lblThreshold3Grp1_X30.AutoSize = True
        Me.lblThreshold3Grp1_X30.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold3Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold3Grp1_X30.Name = "lblThreshold3Grp1_X30"
        Me.lblThreshold3Grp1_X30.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold3Grp1_X30.TabIndex = 15
        Me.lblThreshold3Grp1_X30.Text = "I>> Threshold"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(16, 17)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(31, 15)
        Me.Label176.TabIndex = 14
        Me.Label176.Text = "I>>?"
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.GroupBox61)
        Me.GroupBox60.Controls.Add(Me.GroupBox62)
        Me.GroupBox60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox60.Location = New System.Drawing.Point(270, 16)
        Me.GroupBox60.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Name = "GroupBox60"
        Me.GroupBox60.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox60.Size = New System.Drawing.Size(266, 359)
        Me.GroupBox60.TabIndex = 26
        Me.GroupBox60.TabStop = False
        Me.GroupBox60.Text = "Earth Fault"
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.ctrEFLowTMS_G1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowIDMTCurve_G1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowDlyType_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_sec1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowDly_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_tlo1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_ktlo1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_IDMTCurve1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowNo_G1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowYes_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lbl_xln1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.ctrEFLowThreshold_G1_X30)
        Me.GroupBox61.Controls.Add(Me.lblDelayType1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.lblThreshold1Grp1_X30)
        Me.GroupBox61.Controls.Add(Me.Label276)
        Me.GroupBox61.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox61.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Name = "GroupBox61"
        Me.GroupBox61.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox61.Size = New System.Drawing.Size(251, 205)
        Me.GroupBox61.TabIndex = 3
        Me.GroupBox61.TabStop = False
        '
        'ctrEFLowTMS_G1_X30
        '
        Me.ctrEFLowTMS_G1_X30.DecimalPlaces = 2
        Me.ctrEFLowTMS_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_X30.Location = New System.Drawing.Point(113, 133)
        Me.ctrEFLowTMS_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTMS_G1_X30.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTMS_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTMS_G1_X30.Name = "ctrEFLowTMS_G1_X30"
        Me.ctrEFLowTMS_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowTMS_G1_X30.TabIndex = 4
        Me.ctrEFLowTMS_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTMS_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G1_X30
        '
        Me.ctrEFLowIDMTCurve_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G1_X30.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G1_X30.Location = New System.Drawing.Point(113, 102)
        Me.ctrEFLowIDMTCurve_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G1_X30.Name = "ctrEFLowIDMTCurve_G1_X30"
        Me.ctrEFLowIDMTCurve_G1_X30.Size = New System.Drawing.Size(128, 23)
        Me.ctrEFLowIDMTCurve_G1_X30.TabIndex = 3
        '
        'ctrEFLowDlyType_G1_X30
        '
        Me.ctrEFLowDlyType_G1_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G1_X30.FormattingEnabled = True
        Me.ctrEFLowDlyType_G1_X30.Location = New System.Drawing.Point(113, 72)
        Me.ctrEFLowDlyType_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G1_X30.Name = "ctrEFLowDlyType_G1_X30"
        Me.ctrEFLowDlyType_G1_X30.Size = New System.Drawing.Size(128, 23)
        Me.ctrEFLowDlyType_G1_X30.TabIndex = 2
        '
        'lbl_sec1Grp1_X30
        '
        Me.lbl_sec1Grp1_X30.AutoSize = True
        Me.lbl_sec1Grp1_X30.Location = New System.Drawing.Point(195, 165)
        Me.lbl_sec1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp1_X30.Name = "lbl_sec1Grp1_X30"
        Me.lbl_sec1Grp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1Grp1_X30.TabIndex = 19
        Me.lbl_sec1Grp1_X30.Text = "s"
        '
        'ctrEFLowDly_G1_X30
        '
        Me.ctrEFLowDly_G1_X30.DecimalPlaces = 2
        Me.ctrEFLowDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G1_X30.Location = New System.Drawing.Point(113, 163)
        Me.ctrEFLowDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G1_X30.Name = "ctrEFLowDly_G1_X30"
        Me.ctrEFLowDly_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowDly_G1_X30.TabIndex = 5
        Me.ctrEFLowDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo1Grp1_X30
        '
        Me.lbl_tlo1Grp1_X30.AutoSize = True
        Me.lbl_tlo1Grp1_X30.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tlo1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo1Grp1_X30.Name = "lbl_tlo1Grp1_X30"
        Me.lbl_tlo1Grp1_X30.Size = New System.Drawing.Size(27, 15)
        Me.lbl_tlo1Grp1_X30.TabIndex = 13
        Me.lbl_tlo1Grp1_X30.Text = "tIo>"
        '
        'lbl_ktlo1Grp1_X30
        '
        Me.lbl_ktlo1Grp1_X30.AutoSize = True
        Me.lbl_ktlo1Grp1_X30.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktlo1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlo1Grp1_X30.Name = "lbl_ktlo1Grp1_X30"
        Me.lbl_ktlo1Grp1_X30.Size = New System.Drawing.Size(33, 15)
        Me.lbl_ktlo1Grp1_X30.TabIndex = 12
        Me.lbl_ktlo1Grp1_X30.Text = "ktIo>"
        '
        'lbl_IDMTCurve1Grp1_X30
        '
        Me.lbl_IDMTCurve1Grp1_X30.AutoSize = True
        Me.lbl_IDMTCurve1Grp1_X30.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp1_X30.Name = "lbl_IDMTCurve1Grp1_X30"
        Me.lbl_IDMTCurve1Grp1_X30.Size = New System.Drawing.Size(90, 15)
        Me.lbl_IDMTCurve1Grp1_X30.TabIndex = 11
        Me.lbl_IDMTCurve1Grp1_X30.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G1_X30
        '
        Me.ctrEFLowNo_G1_X30.AutoSize = True
        Me.ctrEFLowNo_G1_X30.Location = New System.Drawing.Point(113, 16)
        Me.ctrEFLowNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowNo_G1_X30.Name = "ctrEFLowNo_G1_X30"
        Me.ctrEFLowNo_G1_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFLowNo_G1_X30.TabIndex = 0
        Me.ctrEFLowNo_G1_X30.Text = "No"
        Me.ctrEFLowNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrEFLowYes_G1_X30
        '
        Me.ctrEFLowYes_G1_X30.AutoSize = True
        Me.ctrEFLowYes_G1_X30.Checked = True
        Me.ctrEFLowYes_G1_X30.Location = New System.Drawing.Point(178, 16)
        Me.ctrEFLowYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowYes_G1_X30.Name = "ctrEFLowYes_G1_X30"
        Me.ctrEFLowYes_G1_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFLowYes_G1_X30.TabIndex = 0
        Me.ctrEFLowYes_G1_X30.TabStop = True
        Me.ctrEFLowYes_G1_X30.Text = "Yes"
        Me.ctrEFLowYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln1Grp1_X30
        '
        Me.lbl_xln1Grp1_X30.AutoSize = True
        Me.lbl_xln1Grp1_X30.Location = New System.Drawing.Point(194, 44)
        Me.lbl_xln1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln1Grp1_X30.Name = "lbl_xln1Grp1_X30"
        Me.lbl_xln1Grp1_X30.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln1Grp1_X30.TabIndex = 10
        Me.lbl_xln1Grp1_X30.Text = "x Ion"
        '
        'ctrEFLowThreshold_G1_X30
        '
        Me.ctrEFLowThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrEFLowThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_X30.Location = New System.Drawing.Point(113, 42)
        Me.ctrEFLowThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowThreshold_G1_X30.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ctrEFLowThreshold_G1_X30.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G1_X30.Name = "ctrEFLowThreshold_G1_X30"
        Me.ctrEFLowThreshold_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowThreshold_G1_X30.TabIndex = 1
        Me.ctrEFLowThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G1_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType1Grp1_X30
        '
        Me.lblDelayType1Grp1_X30.AutoSize = True
        Me.lblDelayType1Grp1_X30.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp1_X30.Name = "lblDelayType1Grp1_X30"
        Me.lblDelayType1Grp1_X30.Size = New System.Drawing.Size(86, 15)
        Me.lblDelayType1Grp1_X30.TabIndex = 5
        Me.lblDelayType1Grp1_X30.Text = "Io> Delay Type"
        '
        'lblThreshold1Grp1_X30
        '
        Me.lblThreshold1Grp1_X30.AutoSize = True
        Me.lblThreshold1Grp1_X30.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold1Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp1_X30.Name = "lblThreshold1Grp1_X30"
        Me.lblThreshold1Grp1_X30.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold1Grp1_X30.TabIndex = 1
        Me.lblThreshold1Grp1_X30.Text = "Io> Threshold"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(16, 18)
        Me.Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(31, 15)
        Me.Label276.TabIndex = 0
        Me.Label276.Text = "Io>?"
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.ctrEFHighNo_G1_X30)
        Me.GroupBox62.Controls.Add(Me.ctrEFHighYes_G1_X30)
        Me.GroupBox62.Controls.Add(Me.lbl_xln2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.lbl_sec2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.ctrEFHighThreshold_G1_X30)
        Me.GroupBox62.Controls.Add(Me.ctrEFHighDly_G1_X30)
        Me.GroupBox62.Controls.Add(Me.lbl_tlo2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.lblThreshold2Grp1_X30)
        Me.GroupBox62.Controls.Add(Me.Label281)
        Me.GroupBox62.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox62.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Name = "GroupBox62"
        Me.GroupBox62.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox62.Size = New System.Drawing.Size(251, 114)
        Me.GroupBox62.TabIndex = 4
        Me.GroupBox62.TabStop = False
        '
        'ctrEFHighNo_G1_X30
        '
        Me.ctrEFHighNo_G1_X30.AutoSize = True
        Me.ctrEFHighNo_G1_X30.Location = New System.Drawing.Point(113, 15)
        Me.ctrEFHighNo_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G1_X30.Name = "ctrEFHighNo_G1_X30"
        Me.ctrEFHighNo_G1_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFHighNo_G1_X30.TabIndex = 0
        Me.ctrEFHighNo_G1_X30.Text = "No"
        Me.ctrEFHighNo_G1_X30.UseVisualStyleBackColor = True
        '
        'ctrEFHighYes_G1_X30
        '
        Me.ctrEFHighYes_G1_X30.AutoSize = True
        Me.ctrEFHighYes_G1_X30.Checked = True
        Me.ctrEFHighYes_G1_X30.Location = New System.Drawing.Point(179, 15)
        Me.ctrEFHighYes_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G1_X30.Name = "ctrEFHighYes_G1_X30"
        Me.ctrEFHighYes_G1_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFHighYes_G1_X30.TabIndex = 0
        Me.ctrEFHighYes_G1_X30.TabStop = True
        Me.ctrEFHighYes_G1_X30.Text = "Yes"
        Me.ctrEFHighYes_G1_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln2Grp1_X30
        '
        Me.lbl_xln2Grp1_X30.AutoSize = True
        Me.lbl_xln2Grp1_X30.Location = New System.Drawing.Point(194, 45)
        Me.lbl_xln2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp1_X30.Name = "lbl_xln2Grp1_X30"
        Me.lbl_xln2Grp1_X30.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln2Grp1_X30.TabIndex = 12
        Me.lbl_xln2Grp1_X30.Text = "x Ion"
        '
        'lbl_sec2Grp1_X30
        '
        Me.lbl_sec2Grp1_X30.AutoSize = True
        Me.lbl_sec2Grp1_X30.Location = New System.Drawing.Point(195, 75)
        Me.lbl_sec2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp1_X30.Name = "lbl_sec2Grp1_X30"
        Me.lbl_sec2Grp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec2Grp1_X30.TabIndex = 10
        Me.lbl_sec2Grp1_X30.Text = "s"
        '
        'ctrEFHighThreshold_G1_X30
        '
        Me.ctrEFHighThreshold_G1_X30.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G1_X30.Location = New System.Drawing.Point(113, 43)
        Me.ctrEFHighThreshold_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G1_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G1_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G1_X30.Name = "ctrEFHighThreshold_G1_X30"
        Me.ctrEFHighThreshold_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighThreshold_G1_X30.TabIndex = 1
        Me.ctrEFHighThreshold_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G1_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrEFHighDly_G1_X30
        '
        Me.ctrEFHighDly_G1_X30.DecimalPlaces = 2
        Me.ctrEFHighDly_G1_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G1_X30.Location = New System.Drawing.Point(113, 73)
        Me.ctrEFHighDly_G1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G1_X30.Name = "ctrEFHighDly_G1_X30"
        Me.ctrEFHighDly_G1_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighDly_G1_X30.TabIndex = 2
        Me.ctrEFHighDly_G1_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo2Grp1_X30
        '
        Me.lbl_tlo2Grp1_X30.AutoSize = True
        Me.lbl_tlo2Grp1_X30.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo2Grp1_X30.Name = "lbl_tlo2Grp1_X30"
        Me.lbl_tlo2Grp1_X30.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tlo2Grp1_X30.TabIndex = 16
        Me.lbl_tlo2Grp1_X30.Text = "tIo>>"
        '
        'lblThreshold2Grp1_X30
        '
        Me.lblThreshold2Grp1_X30.AutoSize = True
        Me.lblThreshold2Grp1_X30.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold2Grp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp1_X30.Name = "lblThreshold2Grp1_X30"
        Me.lblThreshold2Grp1_X30.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold2Grp1_X30.TabIndex = 15
        Me.lblThreshold2Grp1_X30.Text = "Io>> Threshold"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(16, 17)
        Me.Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(38, 15)
        Me.Label281.TabIndex = 14
        Me.Label281.Text = "Io>>?"
        '
        'btnWriteProGrp1Set_X30
        '
        Me.btnWriteProGrp1Set_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp1Set_X30.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp1Set_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp1Set_X30.Name = "btnWriteProGrp1Set_X30"
        Me.btnWriteProGrp1Set_X30.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp1Set_X30.TabIndex = 28
        Me.btnWriteProGrp1Set_X30.Text = "Write Protection Group 1 Settings"
        Me.btnWriteProGrp1Set_X30.UseVisualStyleBackColor = True
        '
        'UiTabPage16
        '
        Me.UiTabPage16.Controls.Add(Me.Panel17)
        Me.UiTabPage16.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage16.Name = "UiTabPage16"
        Me.UiTabPage16.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage16.TabStop = True
        Me.UiTabPage16.Text = "Protection Group 2"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.GroupBox111)
        Me.Panel17.Controls.Add(Me.GroupBox107)
        Me.Panel17.Controls.Add(Me.GroupBox52)
        Me.Panel17.Controls.Add(Me.btnWriteProGrp2Set_X30)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(823, 574)
        Me.Panel17.TabIndex = 0
        '
        'GroupBox111
        '
        Me.GroupBox111.Controls.Add(Me.GroupBox112)
        Me.GroupBox111.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox111.Location = New System.Drawing.Point(541, 16)
        Me.GroupBox111.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox111.Name = "GroupBox111"
        Me.GroupBox111.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox111.Size = New System.Drawing.Size(271, 265)
        Me.GroupBox111.TabIndex = 32
        Me.GroupBox111.TabStop = False
        Me.GroupBox111.Text = "Thermal Overload"
        '
        'GroupBox112
        '
        Me.GroupBox112.Controls.Add(Me.ctrThml_T_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblTheta2Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_Theta1Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_ThetaGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblMinGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblPercentageGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThml_k_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblTheta3Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThml_Trip_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblPercentage1Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThml_Alrm_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lblAlarmGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblTrpGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_kGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThmlNo_G2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThmlYes_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_xln5Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.ctrThmlThreshold_G2_X30)
        Me.GroupBox112.Controls.Add(Me.lbl_TGrp2_X30)
        Me.GroupBox112.Controls.Add(Me.lblThreshold5Grp2_X30)
        Me.GroupBox112.Controls.Add(Me.Label270)
        Me.GroupBox112.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox112.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox112.Name = "GroupBox112"
        Me.GroupBox112.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox112.Size = New System.Drawing.Size(255, 236)
        Me.GroupBox112.TabIndex = 5
        Me.GroupBox112.TabStop = False
        '
        'ctrThml_T_G2_X30
        '
        Me.ctrThml_T_G2_X30.Location = New System.Drawing.Point(121, 71)
        Me.ctrThml_T_G2_X30.Margin = New System.Windows.Forms.Padding(4)
    End Sub

End Class
