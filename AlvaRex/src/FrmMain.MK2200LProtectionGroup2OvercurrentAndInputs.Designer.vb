Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'GroupBox30
        '
        Me.GroupBox30.Text = "Phase Overcurrent"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.lbl_xln3Grp2)
        Me.GroupBox31.Controls.Add(Me.ctrIxHighThreshold_G2_MK2200L)
        Me.GroupBox31.Controls.Add(Me.ctrIxHighSample_G2_MK2200L)
        Me.GroupBox31.Controls.Add(Me.ctrIxHighNo_G2_MK2200L)
        Me.GroupBox31.Controls.Add(Me.ctrIxHighYes_G2_MK2200L)
        Me.GroupBox31.Controls.Add(Me.lbl_sec3Grp2)
        Me.GroupBox31.Controls.Add(Me.ctrIxHighDly_G2_MK2200L)
        Me.GroupBox31.Controls.Add(Me.lbl_tl3Grp2)
        Me.GroupBox31.Controls.Add(Me.lblThreshold3Grp2)
        Me.GroupBox31.Controls.Add(Me.lblSample3Grp2)
        Me.GroupBox31.Controls.Add(Me.Label140)
        Me.GroupBox31.Location = New System.Drawing.Point(8, 336)
        Me.GroupBox31.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox31.Size = New System.Drawing.Size(246, 153)
        Me.GroupBox31.TabIndex = 2
        Me.GroupBox31.TabStop = False
        '
        'lbl_xln3Grp2
        '
        Me.lbl_xln3Grp2.AutoSize = True
        Me.lbl_xln3Grp2.Location = New System.Drawing.Point(185, 79)
        Me.lbl_xln3Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln3Grp2.Name = "lbl_xln3Grp2"
        Me.lbl_xln3Grp2.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln3Grp2.TabIndex = 23
        Me.lbl_xln3Grp2.Text = "x In"
        '
        'ctrIxHighThreshold_G2_MK2200L
        '
        Me.ctrIxHighThreshold_G2_MK2200L.DecimalPlaces = 2
        Me.ctrIxHighThreshold_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighThreshold_G2_MK2200L.Location = New System.Drawing.Point(104, 76)
        Me.ctrIxHighThreshold_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighThreshold_G2_MK2200L.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.ctrIxHighThreshold_G2_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIxHighThreshold_G2_MK2200L.Name = "ctrIxHighThreshold_G2_MK2200L"
        Me.ctrIxHighThreshold_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIxHighThreshold_G2_MK2200L.TabIndex = 6
        Me.ctrIxHighThreshold_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIxHighThreshold_G2_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIxHighSample_G2_MK2200L
        '
        Me.ctrIxHighSample_G2_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIxHighSample_G2_MK2200L.FormattingEnabled = True
        Me.ctrIxHighSample_G2_MK2200L.Location = New System.Drawing.Point(104, 45)
        Me.ctrIxHighSample_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighSample_G2_MK2200L.Name = "ctrIxHighSample_G2_MK2200L"
        Me.ctrIxHighSample_G2_MK2200L.Size = New System.Drawing.Size(79, 23)
        Me.ctrIxHighSample_G2_MK2200L.TabIndex = 5
        '
        'ctrIxHighNo_G2_MK2200L
        '
        Me.ctrIxHighNo_G2_MK2200L.AutoSize = True
        Me.ctrIxHighNo_G2_MK2200L.Location = New System.Drawing.Point(104, 17)
        Me.ctrIxHighNo_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighNo_G2_MK2200L.Name = "ctrIxHighNo_G2_MK2200L"
        Me.ctrIxHighNo_G2_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrIxHighNo_G2_MK2200L.TabIndex = 3
        Me.ctrIxHighNo_G2_MK2200L.Text = "No"
        Me.ctrIxHighNo_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrIxHighYes_G2_MK2200L
        '
        Me.ctrIxHighYes_G2_MK2200L.AutoSize = True
        Me.ctrIxHighYes_G2_MK2200L.Checked = True
        Me.ctrIxHighYes_G2_MK2200L.Location = New System.Drawing.Point(164, 17)
        Me.ctrIxHighYes_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighYes_G2_MK2200L.Name = "ctrIxHighYes_G2_MK2200L"
        Me.ctrIxHighYes_G2_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrIxHighYes_G2_MK2200L.TabIndex = 4
        Me.ctrIxHighYes_G2_MK2200L.TabStop = True
        Me.ctrIxHighYes_G2_MK2200L.Text = "Yes"
        Me.ctrIxHighYes_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_sec3Grp2
        '
        Me.lbl_sec3Grp2.AutoSize = True
        Me.lbl_sec3Grp2.Location = New System.Drawing.Point(185, 109)
        Me.lbl_sec3Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec3Grp2.Name = "lbl_sec3Grp2"
        Me.lbl_sec3Grp2.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec3Grp2.TabIndex = 10
        Me.lbl_sec3Grp2.Text = "s"
        '
        'ctrIxHighDly_G2_MK2200L
        '
        Me.ctrIxHighDly_G2_MK2200L.DecimalPlaces = 2
        Me.ctrIxHighDly_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIxHighDly_G2_MK2200L.Location = New System.Drawing.Point(104, 107)
        Me.ctrIxHighDly_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIxHighDly_G2_MK2200L.Name = "ctrIxHighDly_G2_MK2200L"
        Me.ctrIxHighDly_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIxHighDly_G2_MK2200L.TabIndex = 7
        Me.ctrIxHighDly_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl3Grp2
        '
        Me.lbl_tl3Grp2.AutoSize = True
        Me.lbl_tl3Grp2.Location = New System.Drawing.Point(16, 108)
        Me.lbl_tl3Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl3Grp2.Name = "lbl_tl3Grp2"
        Me.lbl_tl3Grp2.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tl3Grp2.TabIndex = 16
        Me.lbl_tl3Grp2.Text = "tI>>>"
        '
        'lblThreshold3Grp2
        '
        Me.lblThreshold3Grp2.AutoSize = True
        Me.lblThreshold3Grp2.Location = New System.Drawing.Point(15, 78)
        Me.lblThreshold3Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold3Grp2.Name = "lblThreshold3Grp2"
        Me.lblThreshold3Grp2.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold3Grp2.TabIndex = 18
        Me.lblThreshold3Grp2.Text = "I>>> Threshold"
        '
        'lblSample3Grp2
        '
        Me.lblSample3Grp2.AutoSize = True
        Me.lblSample3Grp2.Location = New System.Drawing.Point(16, 48)
        Me.lblSample3Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSample3Grp2.Name = "lblSample3Grp2"
        Me.lblSample3Grp2.Size = New System.Drawing.Size(77, 15)
        Me.lblSample3Grp2.TabIndex = 16
        Me.lblSample3Grp2.Text = "I>>> Sample"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(15, 19)
        Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(38, 15)
        Me.Label140.TabIndex = 17
        Me.Label140.Text = "I>>>?"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.ctrILowTms_G2_MK2200L)
        Me.GroupBox32.Controls.Add(Me.ctrILowIDMTCurve_G2_MK2200L)
        Me.GroupBox32.Controls.Add(Me.ctrILowDlyType_G2_MK2200L)
        Me.GroupBox32.Controls.Add(Me.lbl_sec1Grp2)
        Me.GroupBox32.Controls.Add(Me.ctrILowDly_G2_MK2200L)
        Me.GroupBox32.Controls.Add(Me.lbl_tl1Grp2)
        Me.GroupBox32.Controls.Add(Me.lbl_ktl1Grp2)
        Me.GroupBox32.Controls.Add(Me.lbl_IDMTCurve1Grp2)
        Me.GroupBox32.Controls.Add(Me.ctrILowNo_G2_MK2200L)
        Me.GroupBox32.Controls.Add(Me.ctrILowYes_G2_MK2200L)
        Me.GroupBox32.Controls.Add(Me.lbl_xln1Grp2)
        Me.GroupBox32.Controls.Add(Me.ctrILowThreshold_G2_MK2200L)
        Me.GroupBox32.Controls.Add(Me.lblDelayType1Grp2)
        Me.GroupBox32.Controls.Add(Me.lblThreshold1Grp2)
        Me.GroupBox32.Controls.Add(Me.lbl_l_1Grp2MK2200L)
        Me.GroupBox32.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox32.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox32.Size = New System.Drawing.Size(242, 204)
        Me.GroupBox32.TabIndex = 0
        Me.GroupBox32.TabStop = False
        '
        'ctrILowTms_G2_MK2200L
        '
        Me.ctrILowTms_G2_MK2200L.DecimalPlaces = 2
        Me.ctrILowTms_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G2_MK2200L.Location = New System.Drawing.Point(103, 133)
        Me.ctrILowTms_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowTms_G2_MK2200L.Maximum = New Decimal(New Integer() {100, 0, 0, 131072})
        Me.ctrILowTms_G2_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowTms_G2_MK2200L.Name = "ctrILowTms_G2_MK2200L"
        Me.ctrILowTms_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowTms_G2_MK2200L.TabIndex = 6
        Me.ctrILowTms_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowTms_G2_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrILowIDMTCurve_G2_MK2200L
        '
        Me.ctrILowIDMTCurve_G2_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowIDMTCurve_G2_MK2200L.FormattingEnabled = True
        Me.ctrILowIDMTCurve_G2_MK2200L.Location = New System.Drawing.Point(103, 102)
        Me.ctrILowIDMTCurve_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowIDMTCurve_G2_MK2200L.Name = "ctrILowIDMTCurve_G2_MK2200L"
        Me.ctrILowIDMTCurve_G2_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrILowIDMTCurve_G2_MK2200L.TabIndex = 5
        '
        'ctrILowDlyType_G2_MK2200L
        '
        Me.ctrILowDlyType_G2_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrILowDlyType_G2_MK2200L.FormattingEnabled = True
        Me.ctrILowDlyType_G2_MK2200L.Location = New System.Drawing.Point(103, 72)
        Me.ctrILowDlyType_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDlyType_G2_MK2200L.Name = "ctrILowDlyType_G2_MK2200L"
        Me.ctrILowDlyType_G2_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrILowDlyType_G2_MK2200L.TabIndex = 4
        '
        'lbl_sec1Grp2
        '
        Me.lbl_sec1Grp2.AutoSize = True
        Me.lbl_sec1Grp2.Location = New System.Drawing.Point(186, 165)
        Me.lbl_sec1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp2.Name = "lbl_sec1Grp2"
        Me.lbl_sec1Grp2.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1Grp2.TabIndex = 19
        Me.lbl_sec1Grp2.Text = "s"
        '
        'ctrILowDly_G2_MK2200L
        '
        Me.ctrILowDly_G2_MK2200L.DecimalPlaces = 2
        Me.ctrILowDly_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowDly_G2_MK2200L.Location = New System.Drawing.Point(103, 163)
        Me.ctrILowDly_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowDly_G2_MK2200L.Name = "ctrILowDly_G2_MK2200L"
        Me.ctrILowDly_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowDly_G2_MK2200L.TabIndex = 7
        Me.ctrILowDly_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl1Grp2
        '
        Me.lbl_tl1Grp2.AutoSize = True
        Me.lbl_tl1Grp2.Location = New System.Drawing.Point(13, 165)
        Me.lbl_tl1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl1Grp2.Name = "lbl_tl1Grp2"
        Me.lbl_tl1Grp2.Size = New System.Drawing.Size(20, 15)
        Me.lbl_tl1Grp2.TabIndex = 13
        Me.lbl_tl1Grp2.Text = "tI>"
        '
        'lbl_ktl1Grp2
        '
        Me.lbl_ktl1Grp2.AutoSize = True
        Me.lbl_ktl1Grp2.Location = New System.Drawing.Point(13, 135)
        Me.lbl_ktl1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktl1Grp2.Name = "lbl_ktl1Grp2"
        Me.lbl_ktl1Grp2.Size = New System.Drawing.Size(26, 15)
        Me.lbl_ktl1Grp2.TabIndex = 12
        Me.lbl_ktl1Grp2.Text = "ktI>"
        '
        'lbl_IDMTCurve1Grp2
        '
        Me.lbl_IDMTCurve1Grp2.AutoSize = True
        Me.lbl_IDMTCurve1Grp2.Location = New System.Drawing.Point(13, 105)
        Me.lbl_IDMTCurve1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp2.Name = "lbl_IDMTCurve1Grp2"
        Me.lbl_IDMTCurve1Grp2.Size = New System.Drawing.Size(83, 15)
        Me.lbl_IDMTCurve1Grp2.TabIndex = 11
        Me.lbl_IDMTCurve1Grp2.Text = "I> IDMT Curve"
        '
        'ctrILowNo_G2_MK2200L
        '
        Me.ctrILowNo_G2_MK2200L.AutoSize = True
        Me.ctrILowNo_G2_MK2200L.Location = New System.Drawing.Point(103, 16)
        Me.ctrILowNo_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowNo_G2_MK2200L.Name = "ctrILowNo_G2_MK2200L"
        Me.ctrILowNo_G2_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrILowNo_G2_MK2200L.TabIndex = 1
        Me.ctrILowNo_G2_MK2200L.TabStop = True
        Me.ctrILowNo_G2_MK2200L.Text = "No"
        Me.ctrILowNo_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrILowYes_G2_MK2200L
        '
        Me.ctrILowYes_G2_MK2200L.AutoSize = True
        Me.ctrILowYes_G2_MK2200L.Checked = True
        Me.ctrILowYes_G2_MK2200L.Location = New System.Drawing.Point(163, 16)
        Me.ctrILowYes_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowYes_G2_MK2200L.Name = "ctrILowYes_G2_MK2200L"
        Me.ctrILowYes_G2_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrILowYes_G2_MK2200L.TabIndex = 2
        Me.ctrILowYes_G2_MK2200L.TabStop = True
        Me.ctrILowYes_G2_MK2200L.Text = "Yes"
        Me.ctrILowYes_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln1Grp2
        '
        Me.lbl_xln1Grp2.AutoSize = True
        Me.lbl_xln1Grp2.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xln1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln1Grp2.Name = "lbl_xln1Grp2"
        Me.lbl_xln1Grp2.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln1Grp2.TabIndex = 10
        Me.lbl_xln1Grp2.Text = "x In"
        '
        'ctrILowThreshold_G2_MK2200L
        '
        Me.ctrILowThreshold_G2_MK2200L.DecimalPlaces = 2
        Me.ctrILowThreshold_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrILowThreshold_G2_MK2200L.Location = New System.Drawing.Point(103, 42)
        Me.ctrILowThreshold_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrILowThreshold_G2_MK2200L.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.ctrILowThreshold_G2_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrILowThreshold_G2_MK2200L.Name = "ctrILowThreshold_G2_MK2200L"
        Me.ctrILowThreshold_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrILowThreshold_G2_MK2200L.TabIndex = 3
        Me.ctrILowThreshold_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrILowThreshold_G2_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType1Grp2
        '
        Me.lblDelayType1Grp2.AutoSize = True
        Me.lblDelayType1Grp2.Location = New System.Drawing.Point(13, 75)
        Me.lblDelayType1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp2.Name = "lblDelayType1Grp2"
        Me.lblDelayType1Grp2.Size = New System.Drawing.Size(79, 15)
        Me.lblDelayType1Grp2.TabIndex = 5
        Me.lblDelayType1Grp2.Text = "I> Delay Type"
        '
        'lblThreshold1Grp2
        '
        Me.lblThreshold1Grp2.AutoSize = True
        Me.lblThreshold1Grp2.Location = New System.Drawing.Point(13, 44)
        Me.lblThreshold1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp2.Name = "lblThreshold1Grp2"
        Me.lblThreshold1Grp2.Size = New System.Drawing.Size(76, 15)
        Me.lblThreshold1Grp2.TabIndex = 1
        Me.lblThreshold1Grp2.Text = "I> Threshold"
        '
        'lbl_l_1Grp2MK2200L
        '
        Me.lbl_l_1Grp2MK2200L.AutoSize = True
        Me.lbl_l_1Grp2MK2200L.Location = New System.Drawing.Point(13, 18)
        Me.lbl_l_1Grp2MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_l_1Grp2MK2200L.Name = "lbl_l_1Grp2MK2200L"
        Me.lbl_l_1Grp2MK2200L.Size = New System.Drawing.Size(24, 15)
        Me.lbl_l_1Grp2MK2200L.TabIndex = 0
        Me.lbl_l_1Grp2MK2200L.Text = "I>?"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.ctrIHighNo_G2_MK2200L)
        Me.GroupBox33.Controls.Add(Me.ctrIHighYes_G2_MK2200L)
        Me.GroupBox33.Controls.Add(Me.lbl_xln2Grp2)
        Me.GroupBox33.Controls.Add(Me.lbl_sec2Grp2)
        Me.GroupBox33.Controls.Add(Me.ctrIHighThreshold_G2_MK2200L)
        Me.GroupBox33.Controls.Add(Me.ctrIHighDly_G2_MK2200L)
        Me.GroupBox33.Controls.Add(Me.lbl_tl2Grp2)
        Me.GroupBox33.Controls.Add(Me.lblThreshold2Grp2)
        Me.GroupBox33.Controls.Add(Me.Label153)
        Me.GroupBox33.Location = New System.Drawing.Point(8, 223)
        Me.GroupBox33.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox33.Size = New System.Drawing.Size(246, 107)
        Me.GroupBox33.TabIndex = 1
        Me.GroupBox33.TabStop = False
        '
        'ctrIHighNo_G2_MK2200L
        '
        Me.ctrIHighNo_G2_MK2200L.AutoSize = True
        Me.ctrIHighNo_G2_MK2200L.Location = New System.Drawing.Point(105, 15)
        Me.ctrIHighNo_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighNo_G2_MK2200L.Name = "ctrIHighNo_G2_MK2200L"
        Me.ctrIHighNo_G2_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrIHighNo_G2_MK2200L.TabIndex = 0
        Me.ctrIHighNo_G2_MK2200L.Text = "No"
        Me.ctrIHighNo_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrIHighYes_G2_MK2200L
        '
        Me.ctrIHighYes_G2_MK2200L.AutoSize = True
        Me.ctrIHighYes_G2_MK2200L.Checked = True
        Me.ctrIHighYes_G2_MK2200L.Location = New System.Drawing.Point(165, 15)
        Me.ctrIHighYes_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighYes_G2_MK2200L.Name = "ctrIHighYes_G2_MK2200L"
        Me.ctrIHighYes_G2_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrIHighYes_G2_MK2200L.TabIndex = 0
        Me.ctrIHighYes_G2_MK2200L.TabStop = True
        Me.ctrIHighYes_G2_MK2200L.Text = "Yes"
        Me.ctrIHighYes_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln2Grp2
        '
        Me.lbl_xln2Grp2.AutoSize = True
        Me.lbl_xln2Grp2.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xln2Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp2.Name = "lbl_xln2Grp2"
        Me.lbl_xln2Grp2.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln2Grp2.TabIndex = 12
        Me.lbl_xln2Grp2.Text = "x In"
        '
        'lbl_sec2Grp2
        '
        Me.lbl_sec2Grp2.AutoSize = True
        Me.lbl_sec2Grp2.Location = New System.Drawing.Point(188, 74)
        Me.lbl_sec2Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp2.Name = "lbl_sec2Grp2"
        Me.lbl_sec2Grp2.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec2Grp2.TabIndex = 10
        Me.lbl_sec2Grp2.Text = "s"
        '
        'ctrIHighThreshold_G2_MK2200L
        '
        Me.ctrIHighThreshold_G2_MK2200L.DecimalPlaces = 2
        Me.ctrIHighThreshold_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighThreshold_G2_MK2200L.Location = New System.Drawing.Point(105, 42)
        Me.ctrIHighThreshold_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighThreshold_G2_MK2200L.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.ctrIHighThreshold_G2_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIHighThreshold_G2_MK2200L.Name = "ctrIHighThreshold_G2_MK2200L"
        Me.ctrIHighThreshold_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIHighThreshold_G2_MK2200L.TabIndex = 1
        Me.ctrIHighThreshold_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIHighThreshold_G2_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIHighDly_G2_MK2200L
        '
        Me.ctrIHighDly_G2_MK2200L.DecimalPlaces = 2
        Me.ctrIHighDly_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighDly_G2_MK2200L.Location = New System.Drawing.Point(105, 72)
        Me.ctrIHighDly_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighDly_G2_MK2200L.Name = "ctrIHighDly_G2_MK2200L"
        Me.ctrIHighDly_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIHighDly_G2_MK2200L.TabIndex = 2
        Me.ctrIHighDly_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl2Grp2
        '
        Me.lbl_tl2Grp2.AutoSize = True
        Me.lbl_tl2Grp2.Location = New System.Drawing.Point(16, 74)
        Me.lbl_tl2Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl2Grp2.Name = "lbl_tl2Grp2"
        Me.lbl_tl2Grp2.Size = New System.Drawing.Size(27, 15)
        Me.lbl_tl2Grp2.TabIndex = 16
        Me.lbl_tl2Grp2.Text = "tI>>"
        '
        'lblThreshold2Grp2
        '
        Me.lblThreshold2Grp2.AutoSize = True
        Me.lblThreshold2Grp2.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold2Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp2.Name = "lblThreshold2Grp2"
        Me.lblThreshold2Grp2.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold2Grp2.TabIndex = 15
        Me.lblThreshold2Grp2.Text = "I>> Threshold"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(16, 17)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(31, 15)
        Me.Label153.TabIndex = 14
        Me.Label153.Text = "I>>?"
        '
        'btnWriteProGrp2Set_MK2200L
        '
        Me.btnWriteProGrp2Set_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp2Set_MK2200L.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp2Set_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp2Set_MK2200L.Name = "btnWriteProGrp2Set_MK2200L"
        Me.btnWriteProGrp2Set_MK2200L.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp2Set_MK2200L.TabIndex = 32
        Me.btnWriteProGrp2Set_MK2200L.Text = "Write Protection Group 2 Settings"
        Me.btnWriteProGrp2Set_MK2200L.UseVisualStyleBackColor = True
        '
        'UiTabPage12
        '
        Me.UiTabPage12.Controls.Add(Me.Panel7)
        Me.UiTabPage12.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage12.Name = "UiTabPage12"
        Me.UiTabPage12.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage12.TabStop = True
        Me.UiTabPage12.Text = "Input"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.GrpBoxInput2)
        Me.Panel7.Controls.Add(Me.btnWriteInputSet_MK2200L)
        Me.Panel7.Controls.Add(Me.GrpBoxInput1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(823, 574)
        Me.Panel7.TabIndex = 0
        '
        'GrpBoxInput2
        '
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2Type_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.lblTypeInp2)
        Me.GrpBoxInput2.Controls.Add(Me.lblAuxTimer2Inp_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.lblTCSDelay2Inp_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.lbl_sec1_1Inpt2_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2BlkThml_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2AuxTimer_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.lbl_sec1_2Inpt2_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2RstThml_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2TCSDly_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2BlkEFHigh_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2BlkEFLow_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2RstTrip_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2BlkIxHigh_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2Func_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2BlkIHigh_MK2200L)
        Me.GrpBoxInput2.Controls.Add(Me.Label158)
        Me.GrpBoxInput2.Controls.Add(Me.ctrIp2BlkILow_MK2200L)
        Me.GrpBoxInput2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBoxInput2.Location = New System.Drawing.Point(318, 18)
        Me.GrpBoxInput2.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInput2.Name = "GrpBoxInput2"
        Me.GrpBoxInput2.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInput2.Size = New System.Drawing.Size(279, 361)
        Me.GrpBoxInput2.TabIndex = 15
        Me.GrpBoxInput2.TabStop = False
        Me.GrpBoxInput2.Text = "Input 2"
        '
        'ctrIp2Type_MK2200L
        '
        Me.ctrIp2Type_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp2Type_MK2200L.FormattingEnabled = True
        Me.ctrIp2Type_MK2200L.Location = New System.Drawing.Point(111, 67)
        Me.ctrIp2Type_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2Type_MK2200L.Name = "ctrIp2Type_MK2200L"
        Me.ctrIp2Type_MK2200L.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp2Type_MK2200L.TabIndex = 2
        '
        'lblTypeInp2
        '
        Me.lblTypeInp2.AutoSize = True
        Me.lblTypeInp2.Location = New System.Drawing.Point(48, 70)
        Me.lblTypeInp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTypeInp2.Name = "lblTypeInp2"
        Me.lblTypeInp2.Size = New System.Drawing.Size(32, 15)
        Me.lblTypeInp2.TabIndex = 26
        Me.lblTypeInp2.Text = "Type"
        '
        'lblAuxTimer2Inp_MK2200L
        '
        Me.lblAuxTimer2Inp_MK2200L.AutoSize = True
        Me.lblAuxTimer2Inp_MK2200L.Location = New System.Drawing.Point(27, 121)
        Me.lblAuxTimer2Inp_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAuxTimer2Inp_MK2200L.Name = "lblAuxTimer2Inp_MK2200L"
        Me.lblAuxTimer2Inp_MK2200L.Size = New System.Drawing.Size(61, 15)
        Me.lblAuxTimer2Inp_MK2200L.TabIndex = 13
        Me.lblAuxTimer2Inp_MK2200L.Text = "Aux Timer"
        Me.lblAuxTimer2Inp_MK2200L.Visible = False
        '
        'lblTCSDelay2Inp_MK2200L
        '
        Me.lblTCSDelay2Inp_MK2200L.AutoSize = True
        Me.lblTCSDelay2Inp_MK2200L.Location = New System.Drawing.Point(27, 151)
        Me.lblTCSDelay2Inp_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay2Inp_MK2200L.Name = "lblTCSDelay2Inp_MK2200L"
        Me.lblTCSDelay2Inp_MK2200L.Size = New System.Drawing.Size(65, 15)
        Me.lblTCSDelay2Inp_MK2200L.TabIndex = 22
        Me.lblTCSDelay2Inp_MK2200L.Text = "TCS Delay"
        Me.lblTCSDelay2Inp_MK2200L.Visible = False
        '
        'lbl_sec1_1Inpt2_MK2200L
        '
        Me.lbl_sec1_1Inpt2_MK2200L.AutoSize = True
        Me.lbl_sec1_1Inpt2_MK2200L.Location = New System.Drawing.Point(193, 121)
        Me.lbl_sec1_1Inpt2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1_1Inpt2_MK2200L.Name = "lbl_sec1_1Inpt2_MK2200L"
        Me.lbl_sec1_1Inpt2_MK2200L.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1_1Inpt2_MK2200L.TabIndex = 19
        Me.lbl_sec1_1Inpt2_MK2200L.Text = "s"
        Me.lbl_sec1_1Inpt2_MK2200L.Visible = False
        '
        'ctrIp2BlkThml_MK2200L
        '
        Me.ctrIp2BlkThml_MK2200L.AutoSize = True
        Me.ctrIp2BlkThml_MK2200L.Checked = True
        Me.ctrIp2BlkThml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkThml_MK2200L.Location = New System.Drawing.Point(31, 302)
        Me.ctrIp2BlkThml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkThml_MK2200L.Name = "ctrIp2BlkThml_MK2200L"
        Me.ctrIp2BlkThml_MK2200L.Size = New System.Drawing.Size(157, 19)
        Me.ctrIp2BlkThml_MK2200L.TabIndex = 12
        Me.ctrIp2BlkThml_MK2200L.Text = "Block Thermal Overload"
        Me.ctrIp2BlkThml_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2BlkThml_MK2200L.Visible = False
        '
        'ctrIp2AuxTimer_MK2200L
        '
        Me.ctrIp2AuxTimer_MK2200L.DecimalPlaces = 2
        Me.ctrIp2AuxTimer_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp2AuxTimer_MK2200L.Location = New System.Drawing.Point(111, 118)
        Me.ctrIp2AuxTimer_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2AuxTimer_MK2200L.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp2AuxTimer_MK2200L.Name = "ctrIp2AuxTimer_MK2200L"
        Me.ctrIp2AuxTimer_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp2AuxTimer_MK2200L.TabIndex = 3
        Me.ctrIp2AuxTimer_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp2AuxTimer_MK2200L.Visible = False
        '
        'lbl_sec1_2Inpt2_MK2200L
        '
        Me.lbl_sec1_2Inpt2_MK2200L.AutoSize = True
        Me.lbl_sec1_2Inpt2_MK2200L.Location = New System.Drawing.Point(193, 153)
        Me.lbl_sec1_2Inpt2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1_2Inpt2_MK2200L.Name = "lbl_sec1_2Inpt2_MK2200L"
        Me.lbl_sec1_2Inpt2_MK2200L.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1_2Inpt2_MK2200L.TabIndex = 23
        Me.lbl_sec1_2Inpt2_MK2200L.Text = "s"
        Me.lbl_sec1_2Inpt2_MK2200L.Visible = False
        '
        'ctrIp2RstThml_MK2200L
        '
        Me.ctrIp2RstThml_MK2200L.AutoSize = True
        Me.ctrIp2RstThml_MK2200L.Checked = True
        Me.ctrIp2RstThml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2RstThml_MK2200L.Location = New System.Drawing.Point(31, 190)
        Me.ctrIp2RstThml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2RstThml_MK2200L.Name = "ctrIp2RstThml_MK2200L"
        Me.ctrIp2RstThml_MK2200L.Size = New System.Drawing.Size(122, 19)
        Me.ctrIp2RstThml_MK2200L.TabIndex = 6
        Me.ctrIp2RstThml_MK2200L.Text = "Reset Thermal %"
        Me.ctrIp2RstThml_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2RstThml_MK2200L.Visible = False
        '
        'ctrIp2TCSDly_MK2200L
        '
        Me.ctrIp2TCSDly_MK2200L.DecimalPlaces = 2
        Me.ctrIp2TCSDly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp2TCSDly_MK2200L.Location = New System.Drawing.Point(111, 147)
        Me.ctrIp2TCSDly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2TCSDly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrIp2TCSDly_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp2TCSDly_MK2200L.Name = "ctrIp2TCSDly_MK2200L"
        Me.ctrIp2TCSDly_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp2TCSDly_MK2200L.TabIndex = 4
        Me.ctrIp2TCSDly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp2TCSDly_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp2TCSDly_MK2200L.Visible = False
        '
        'ctrIp2BlkEFHigh_MK2200L
        '
        Me.ctrIp2BlkEFHigh_MK2200L.AutoSize = True
        Me.ctrIp2BlkEFHigh_MK2200L.Checked = True
        Me.ctrIp2BlkEFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkEFHigh_MK2200L.Location = New System.Drawing.Point(31, 283)
        Me.ctrIp2BlkEFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkEFHigh_MK2200L.Name = "ctrIp2BlkEFHigh_MK2200L"
        Me.ctrIp2BlkEFHigh_MK2200L.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp2BlkEFHigh_MK2200L.TabIndex = 11
        Me.ctrIp2BlkEFHigh_MK2200L.Text = "Block Io>>"
        Me.ctrIp2BlkEFHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2BlkEFHigh_MK2200L.Visible = False
        '
        'ctrIp2BlkEFLow_MK2200L
        '
        Me.ctrIp2BlkEFLow_MK2200L.AutoSize = True
        Me.ctrIp2BlkEFLow_MK2200L.Checked = True
        Me.ctrIp2BlkEFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkEFLow_MK2200L.Location = New System.Drawing.Point(31, 264)
        Me.ctrIp2BlkEFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkEFLow_MK2200L.Name = "ctrIp2BlkEFLow_MK2200L"
        Me.ctrIp2BlkEFLow_MK2200L.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp2BlkEFLow_MK2200L.TabIndex = 10
        Me.ctrIp2BlkEFLow_MK2200L.Text = "Block Io>"
        Me.ctrIp2BlkEFLow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2BlkEFLow_MK2200L.Visible = False
        '
        'ctrIp2RstTrip_MK2200L
        '
        Me.ctrIp2RstTrip_MK2200L.AutoSize = True
        Me.ctrIp2RstTrip_MK2200L.Checked = True
        Me.ctrIp2RstTrip_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2RstTrip_MK2200L.Location = New System.Drawing.Point(31, 171)
        Me.ctrIp2RstTrip_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2RstTrip_MK2200L.Name = "ctrIp2RstTrip_MK2200L"
        Me.ctrIp2RstTrip_MK2200L.Size = New System.Drawing.Size(118, 19)
        Me.ctrIp2RstTrip_MK2200L.TabIndex = 5
        Me.ctrIp2RstTrip_MK2200L.Text = "Reset Trip/Alarm"
        Me.ctrIp2RstTrip_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2RstTrip_MK2200L.Visible = False
        '
        'ctrIp2BlkIxHigh_MK2200L
        '
        Me.ctrIp2BlkIxHigh_MK2200L.AutoSize = True
        Me.ctrIp2BlkIxHigh_MK2200L.Checked = True
        Me.ctrIp2BlkIxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkIxHigh_MK2200L.Location = New System.Drawing.Point(31, 245)
        Me.ctrIp2BlkIxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkIxHigh_MK2200L.Name = "ctrIp2BlkIxHigh_MK2200L"
        Me.ctrIp2BlkIxHigh_MK2200L.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp2BlkIxHigh_MK2200L.TabIndex = 9
        Me.ctrIp2BlkIxHigh_MK2200L.Text = "Block I>>>"
        Me.ctrIp2BlkIxHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2BlkIxHigh_MK2200L.Visible = False
        '
        'ctrIp2Func_MK2200L
        '
        Me.ctrIp2Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp2Func_MK2200L.FormattingEnabled = True
        Me.ctrIp2Func_MK2200L.Location = New System.Drawing.Point(111, 37)
        Me.ctrIp2Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2Func_MK2200L.Name = "ctrIp2Func_MK2200L"
        Me.ctrIp2Func_MK2200L.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp2Func_MK2200L.TabIndex = 1
        '
        'ctrIp2BlkIHigh_MK2200L
        '
        Me.ctrIp2BlkIHigh_MK2200L.AutoSize = True
        Me.ctrIp2BlkIHigh_MK2200L.Checked = True
        Me.ctrIp2BlkIHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkIHigh_MK2200L.Location = New System.Drawing.Point(31, 226)
        Me.ctrIp2BlkIHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkIHigh_MK2200L.Name = "ctrIp2BlkIHigh_MK2200L"
        Me.ctrIp2BlkIHigh_MK2200L.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp2BlkIHigh_MK2200L.TabIndex = 8
        Me.ctrIp2BlkIHigh_MK2200L.Text = "Block I>>"
        Me.ctrIp2BlkIHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2BlkIHigh_MK2200L.Visible = False
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(27, 39)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(54, 15)
        Me.Label158.TabIndex = 23
        Me.Label158.Text = "Function"
        '
        'ctrIp2BlkILow_MK2200L
        '
        Me.ctrIp2BlkILow_MK2200L.AutoSize = True
        Me.ctrIp2BlkILow_MK2200L.Checked = True
        Me.ctrIp2BlkILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkILow_MK2200L.Location = New System.Drawing.Point(31, 207)
        Me.ctrIp2BlkILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkILow_MK2200L.Name = "ctrIp2BlkILow_MK2200L"
        Me.ctrIp2BlkILow_MK2200L.Size = New System.Drawing.Size(69, 19)
        Me.ctrIp2BlkILow_MK2200L.TabIndex = 7
        Me.ctrIp2BlkILow_MK2200L.Text = "Block I>"
        Me.ctrIp2BlkILow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp2BlkILow_MK2200L.Visible = False
        '
        'btnWriteInputSet_MK2200L
        '
        Me.btnWriteInputSet_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteInputSet_MK2200L.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteInputSet_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteInputSet_MK2200L.Name = "btnWriteInputSet_MK2200L"
        Me.btnWriteInputSet_MK2200L.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteInputSet_MK2200L.TabIndex = 16
        Me.btnWriteInputSet_MK2200L.Text = "Write Input Settings"
        Me.btnWriteInputSet_MK2200L.UseVisualStyleBackColor = True
        '
        'GrpBoxInput1
        '
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1Type_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.lblTypeInp1)
        Me.GrpBoxInput1.Controls.Add(Me.lblAuxTimer1Inp)
        Me.GrpBoxInput1.Controls.Add(Me.lblTCSDelay1Inp)
        Me.GrpBoxInput1.Controls.Add(Me.lbl_sec1_1Inpt1)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1BlkThml_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1AuxTimer_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.lbl_sec1_2Inp1)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1RstThml_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1TCSDly_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1BlkEFHigh_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1BlkEFLow_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1RstTrip_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1BlkIxHigh_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1Func_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1BlkIHigh_MK2200L)
        Me.GrpBoxInput1.Controls.Add(Me.Label163)
        Me.GrpBoxInput1.Controls.Add(Me.ctrIp1BlkILow_MK2200L)
        Me.GrpBoxInput1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBoxInput1.Location = New System.Drawing.Point(23, 19)
        Me.GrpBoxInput1.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInput1.Name = "GrpBoxInput1"
        Me.GrpBoxInput1.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInput1.Size = New System.Drawing.Size(279, 360)
        Me.GrpBoxInput1.TabIndex = 14
        Me.GrpBoxInput1.TabStop = False
        Me.GrpBoxInput1.Text = "Input 1"
        '
        'ctrIp1Type_MK2200L
        '
        Me.ctrIp1Type_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Type_MK2200L.FormattingEnabled = True
        Me.ctrIp1Type_MK2200L.Location = New System.Drawing.Point(111, 66)
        Me.ctrIp1Type_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Type_MK2200L.Name = "ctrIp1Type_MK2200L"
        Me.ctrIp1Type_MK2200L.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp1Type_MK2200L.TabIndex = 2
    End Sub
End Class
