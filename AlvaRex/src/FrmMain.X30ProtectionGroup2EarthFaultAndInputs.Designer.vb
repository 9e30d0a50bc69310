Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        '
        'ctrEFLowDlyType_G2_X30
        '
        Me.ctrEFLowDlyType_G2_X30.FormattingEnabled = True
        Me.ctrEFLowDlyType_G2_X30.Location = New System.Drawing.Point(113, 72)
        Me.ctrEFLowDlyType_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G2_X30.Name = "ctrEFLowDlyType_G2_X30"
        Me.ctrEFLowDlyType_G2_X30.Size = New System.Drawing.Size(128, 23)
        Me.ctrEFLowDlyType_G2_X30.TabIndex = 2
        '
        'lbl_sec1Grp2_X30
        '
        Me.lbl_sec1Grp2_X30.AutoSize = True
        Me.lbl_sec1Grp2_X30.Location = New System.Drawing.Point(195, 165)
        Me.lbl_sec1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp2_X30.Name = "lbl_sec1Grp2_X30"
        Me.lbl_sec1Grp2_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1Grp2_X30.TabIndex = 19
        Me.lbl_sec1Grp2_X30.Text = "s"
        '
        'ctrEFLowDly_G2_X30
        '
        Me.ctrEFLowDly_G2_X30.DecimalPlaces = 2
        Me.ctrEFLowDly_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G2_X30.Location = New System.Drawing.Point(113, 163)
        Me.ctrEFLowDly_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G2_X30.Name = "ctrEFLowDly_G2_X30"
        Me.ctrEFLowDly_G2_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowDly_G2_X30.TabIndex = 5
        Me.ctrEFLowDly_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo1Grp2_X30
        '
        Me.lbl_tlo1Grp2_X30.AutoSize = True
        Me.lbl_tlo1Grp2_X30.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tlo1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo1Grp2_X30.Name = "lbl_tlo1Grp2_X30"
        Me.lbl_tlo1Grp2_X30.Size = New System.Drawing.Size(27, 15)
        Me.lbl_tlo1Grp2_X30.TabIndex = 13
        Me.lbl_tlo1Grp2_X30.Text = "tIo>"
        '
        'lbl_ktlo1Grp2_X30
        '
        Me.lbl_ktlo1Grp2_X30.AutoSize = True
        Me.lbl_ktlo1Grp2_X30.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktlo1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlo1Grp2_X30.Name = "lbl_ktlo1Grp2_X30"
        Me.lbl_ktlo1Grp2_X30.Size = New System.Drawing.Size(33, 15)
        Me.lbl_ktlo1Grp2_X30.TabIndex = 12
        Me.lbl_ktlo1Grp2_X30.Text = "ktIo>"
        '
        'lbl_IDMTCurve1Grp2_X30
        '
        Me.lbl_IDMTCurve1Grp2_X30.AutoSize = True
        Me.lbl_IDMTCurve1Grp2_X30.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve1Grp2_X30.Name = "lbl_IDMTCurve1Grp2_X30"
        Me.lbl_IDMTCurve1Grp2_X30.Size = New System.Drawing.Size(90, 15)
        Me.lbl_IDMTCurve1Grp2_X30.TabIndex = 11
        Me.lbl_IDMTCurve1Grp2_X30.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G2_X30
        '
        Me.ctrEFLowNo_G2_X30.AutoSize = True
        Me.ctrEFLowNo_G2_X30.Location = New System.Drawing.Point(113, 16)
        Me.ctrEFLowNo_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowNo_G2_X30.Name = "ctrEFLowNo_G2_X30"
        Me.ctrEFLowNo_G2_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFLowNo_G2_X30.TabIndex = 0
        Me.ctrEFLowNo_G2_X30.Text = "No"
        Me.ctrEFLowNo_G2_X30.UseVisualStyleBackColor = True
        '
        'ctrEFLowYes_G2_X30
        '
        Me.ctrEFLowYes_G2_X30.AutoSize = True
        Me.ctrEFLowYes_G2_X30.Checked = True
        Me.ctrEFLowYes_G2_X30.Location = New System.Drawing.Point(178, 16)
        Me.ctrEFLowYes_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowYes_G2_X30.Name = "ctrEFLowYes_G2_X30"
        Me.ctrEFLowYes_G2_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFLowYes_G2_X30.TabIndex = 0
        Me.ctrEFLowYes_G2_X30.TabStop = True
        Me.ctrEFLowYes_G2_X30.Text = "Yes"
        Me.ctrEFLowYes_G2_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln1Grp2_X30
        '
        Me.lbl_xln1Grp2_X30.AutoSize = True
        Me.lbl_xln1Grp2_X30.Location = New System.Drawing.Point(194, 44)
        Me.lbl_xln1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln1Grp2_X30.Name = "lbl_xln1Grp2_X30"
        Me.lbl_xln1Grp2_X30.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln1Grp2_X30.TabIndex = 10
        Me.lbl_xln1Grp2_X30.Text = "x Ion"
        '
        'ctrEFLowThreshold_G2_X30
        '
        Me.ctrEFLowThreshold_G2_X30.DecimalPlaces = 2
        Me.ctrEFLowThreshold_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowThreshold_G2_X30.Location = New System.Drawing.Point(113, 42)
        Me.ctrEFLowThreshold_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowThreshold_G2_X30.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ctrEFLowThreshold_G2_X30.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G2_X30.Name = "ctrEFLowThreshold_G2_X30"
        Me.ctrEFLowThreshold_G2_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowThreshold_G2_X30.TabIndex = 1
        Me.ctrEFLowThreshold_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G2_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType1Grp2_X30
        '
        Me.lblDelayType1Grp2_X30.AutoSize = True
        Me.lblDelayType1Grp2_X30.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp2_X30.Name = "lblDelayType1Grp2_X30"
        Me.lblDelayType1Grp2_X30.Size = New System.Drawing.Size(86, 15)
        Me.lblDelayType1Grp2_X30.TabIndex = 5
        Me.lblDelayType1Grp2_X30.Text = "Io> Delay Type"
        '
        'lblThreshold1Grp2_X30
        '
        Me.lblThreshold1Grp2_X30.AutoSize = True
        Me.lblThreshold1Grp2_X30.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold1Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp2_X30.Name = "lblThreshold1Grp2_X30"
        Me.lblThreshold1Grp2_X30.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold1Grp2_X30.TabIndex = 1
        Me.lblThreshold1Grp2_X30.Text = "Io> Threshold"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(16, 18)
        Me.Label255.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(31, 15)
        Me.Label255.TabIndex = 0
        Me.Label255.Text = "Io>?"
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.ctrEFHighNo_G2_X30)
        Me.GroupBox59.Controls.Add(Me.ctrEFHighYes_G2_X30)
        Me.GroupBox59.Controls.Add(Me.lbl_xln2Grp2_X30)
        Me.GroupBox59.Controls.Add(Me.lbl_sec2Grp2_X30)
        Me.GroupBox59.Controls.Add(Me.ctrEFHighThreshold_G2_X30)
        Me.GroupBox59.Controls.Add(Me.ctrEFHighDly_G2_X30)
        Me.GroupBox59.Controls.Add(Me.lbl_tlo2Grp2_X30)
        Me.GroupBox59.Controls.Add(Me.lblThreshold2Grp2_X30)
        Me.GroupBox59.Controls.Add(Me.Label260)
        Me.GroupBox59.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox59.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Name = "GroupBox59"
        Me.GroupBox59.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox59.Size = New System.Drawing.Size(251, 114)
        Me.GroupBox59.TabIndex = 4
        Me.GroupBox59.TabStop = False
        '
        'ctrEFHighNo_G2_X30
        '
        Me.ctrEFHighNo_G2_X30.AutoSize = True
        Me.ctrEFHighNo_G2_X30.Location = New System.Drawing.Point(113, 15)
        Me.ctrEFHighNo_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G2_X30.Name = "ctrEFHighNo_G2_X30"
        Me.ctrEFHighNo_G2_X30.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFHighNo_G2_X30.TabIndex = 0
        Me.ctrEFHighNo_G2_X30.Text = "No"
        Me.ctrEFHighNo_G2_X30.UseVisualStyleBackColor = True
        '
        'ctrEFHighYes_G2_X30
        '
        Me.ctrEFHighYes_G2_X30.AutoSize = True
        Me.ctrEFHighYes_G2_X30.Checked = True
        Me.ctrEFHighYes_G2_X30.Location = New System.Drawing.Point(179, 15)
        Me.ctrEFHighYes_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G2_X30.Name = "ctrEFHighYes_G2_X30"
        Me.ctrEFHighYes_G2_X30.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFHighYes_G2_X30.TabIndex = 0
        Me.ctrEFHighYes_G2_X30.TabStop = True
        Me.ctrEFHighYes_G2_X30.Text = "Yes"
        Me.ctrEFHighYes_G2_X30.UseVisualStyleBackColor = True
        '
        'lbl_xln2Grp2_X30
        '
        Me.lbl_xln2Grp2_X30.AutoSize = True
        Me.lbl_xln2Grp2_X30.Location = New System.Drawing.Point(194, 45)
        Me.lbl_xln2Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp2_X30.Name = "lbl_xln2Grp2_X30"
        Me.lbl_xln2Grp2_X30.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln2Grp2_X30.TabIndex = 12
        Me.lbl_xln2Grp2_X30.Text = "x Ion"
        '
        'lbl_sec2Grp2_X30
        '
        Me.lbl_sec2Grp2_X30.AutoSize = True
        Me.lbl_sec2Grp2_X30.Location = New System.Drawing.Point(195, 75)
        Me.lbl_sec2Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp2_X30.Name = "lbl_sec2Grp2_X30"
        Me.lbl_sec2Grp2_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec2Grp2_X30.TabIndex = 10
        Me.lbl_sec2Grp2_X30.Text = "s"
        '
        'ctrEFHighThreshold_G2_X30
        '
        Me.ctrEFHighThreshold_G2_X30.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G2_X30.Location = New System.Drawing.Point(113, 43)
        Me.ctrEFHighThreshold_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G2_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G2_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G2_X30.Name = "ctrEFHighThreshold_G2_X30"
        Me.ctrEFHighThreshold_G2_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighThreshold_G2_X30.TabIndex = 1
        Me.ctrEFHighThreshold_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G2_X30.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrEFHighDly_G2_X30
        '
        Me.ctrEFHighDly_G2_X30.DecimalPlaces = 2
        Me.ctrEFHighDly_G2_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G2_X30.Location = New System.Drawing.Point(113, 73)
        Me.ctrEFHighDly_G2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G2_X30.Name = "ctrEFHighDly_G2_X30"
        Me.ctrEFHighDly_G2_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighDly_G2_X30.TabIndex = 2
        Me.ctrEFHighDly_G2_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo2Grp2_X30
        '
        Me.lbl_tlo2Grp2_X30.AutoSize = True
        Me.lbl_tlo2Grp2_X30.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo2Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo2Grp2_X30.Name = "lbl_tlo2Grp2_X30"
        Me.lbl_tlo2Grp2_X30.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tlo2Grp2_X30.TabIndex = 16
        Me.lbl_tlo2Grp2_X30.Text = "tIo>>"
        '
        'lblThreshold2Grp2_X30
        '
        Me.lblThreshold2Grp2_X30.AutoSize = True
        Me.lblThreshold2Grp2_X30.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold2Grp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp2_X30.Name = "lblThreshold2Grp2_X30"
        Me.lblThreshold2Grp2_X30.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold2Grp2_X30.TabIndex = 15
        Me.lblThreshold2Grp2_X30.Text = "Io>> Threshold"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(16, 17)
        Me.Label260.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(38, 15)
        Me.Label260.TabIndex = 14
        Me.Label260.Text = "Io>>?"
        '
        'btnWriteProGrp2Set_X30
        '
        Me.btnWriteProGrp2Set_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp2Set_X30.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp2Set_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp2Set_X30.Name = "btnWriteProGrp2Set_X30"
        Me.btnWriteProGrp2Set_X30.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp2Set_X30.TabIndex = 30
        Me.btnWriteProGrp2Set_X30.Text = "Write Protection Group 2 Settings"
        Me.btnWriteProGrp2Set_X30.UseVisualStyleBackColor = True
        '
        'UiTabPage17
        '
        Me.UiTabPage17.Controls.Add(Me.Panel18)
        Me.UiTabPage17.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage17.Name = "UiTabPage17"
        Me.UiTabPage17.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage17.TabStop = True
        Me.UiTabPage17.Text = "Input"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.GrpBoxInp2_X30)
        Me.Panel18.Controls.Add(Me.btnWriteInputSet_X30)
        Me.Panel18.Controls.Add(Me.GrpBoxInp1_X30)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(823, 574)
        Me.Panel18.TabIndex = 0
        '
        'GrpBoxInp2_X30
        '
        Me.GrpBoxInp2_X30.Controls.Add(Me.ctrIp2Type_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.lblType1Inp2_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.lblAuxTimer1Inp2_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.lblTCSDelay1Inp2_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.lbl_Sec1_1Inp2_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.ctrIp2AuxTimer_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.lbl_Sec1_2Inp2_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.ctrIp2BlkEFHigh_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.ctrIp2TCSDly_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.ctrIp2BlkEFLow_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.ctrIp2Func_X30)
        Me.GrpBoxInp2_X30.Controls.Add(Me.lblFun1Inp2_X30)
        Me.GrpBoxInp2_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBoxInp2_X30.Location = New System.Drawing.Point(318, 18)
        Me.GrpBoxInp2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInp2_X30.Name = "GrpBoxInp2_X30"
        Me.GrpBoxInp2_X30.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInp2_X30.Size = New System.Drawing.Size(279, 361)
        Me.GrpBoxInp2_X30.TabIndex = 15
        Me.GrpBoxInp2_X30.TabStop = False
        Me.GrpBoxInp2_X30.Text = "Input 2"
        Me.GrpBoxInp2_X30.Visible = False
        '
        'ctrIp2Type_X30
        '
        Me.ctrIp2Type_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp2Type_X30.FormattingEnabled = True
        Me.ctrIp2Type_X30.Location = New System.Drawing.Point(111, 67)
        Me.ctrIp2Type_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2Type_X30.Name = "ctrIp2Type_X30"
        Me.ctrIp2Type_X30.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp2Type_X30.TabIndex = 2
        '
        'lblType1Inp2_X30
        '
        Me.lblType1Inp2_X30.AutoSize = True
        Me.lblType1Inp2_X30.Location = New System.Drawing.Point(48, 70)
        Me.lblType1Inp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblType1Inp2_X30.Name = "lblType1Inp2_X30"
        Me.lblType1Inp2_X30.Size = New System.Drawing.Size(32, 15)
        Me.lblType1Inp2_X30.TabIndex = 26
        Me.lblType1Inp2_X30.Text = "Type"
        '
        'lblAuxTimer1Inp2_X30
        '
        Me.lblAuxTimer1Inp2_X30.AutoSize = True
        Me.lblAuxTimer1Inp2_X30.Location = New System.Drawing.Point(27, 121)
        Me.lblAuxTimer1Inp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAuxTimer1Inp2_X30.Name = "lblAuxTimer1Inp2_X30"
        Me.lblAuxTimer1Inp2_X30.Size = New System.Drawing.Size(61, 15)
        Me.lblAuxTimer1Inp2_X30.TabIndex = 13
        Me.lblAuxTimer1Inp2_X30.Text = "Aux Timer"
        Me.lblAuxTimer1Inp2_X30.Visible = False
        '
        'lblTCSDelay1Inp2_X30
        '
        Me.lblTCSDelay1Inp2_X30.AutoSize = True
        Me.lblTCSDelay1Inp2_X30.Location = New System.Drawing.Point(27, 151)
        Me.lblTCSDelay1Inp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay1Inp2_X30.Name = "lblTCSDelay1Inp2_X30"
        Me.lblTCSDelay1Inp2_X30.Size = New System.Drawing.Size(65, 15)
        Me.lblTCSDelay1Inp2_X30.TabIndex = 22
        Me.lblTCSDelay1Inp2_X30.Text = "TCS Delay"
        Me.lblTCSDelay1Inp2_X30.Visible = False
        '
        'lbl_Sec1_1Inp2_X30
        '
        Me.lbl_Sec1_1Inp2_X30.AutoSize = True
        Me.lbl_Sec1_1Inp2_X30.Location = New System.Drawing.Point(193, 121)
        Me.lbl_Sec1_1Inp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Sec1_1Inp2_X30.Name = "lbl_Sec1_1Inp2_X30"
        Me.lbl_Sec1_1Inp2_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Sec1_1Inp2_X30.TabIndex = 19
        Me.lbl_Sec1_1Inp2_X30.Text = "s"
        Me.lbl_Sec1_1Inp2_X30.Visible = False
        '
        'ctrIp2AuxTimer_X30
        '
        Me.ctrIp2AuxTimer_X30.DecimalPlaces = 2
        Me.ctrIp2AuxTimer_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp2AuxTimer_X30.Location = New System.Drawing.Point(111, 118)
        Me.ctrIp2AuxTimer_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2AuxTimer_X30.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp2AuxTimer_X30.Name = "ctrIp2AuxTimer_X30"
        Me.ctrIp2AuxTimer_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp2AuxTimer_X30.TabIndex = 3
        Me.ctrIp2AuxTimer_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp2AuxTimer_X30.Visible = False
        '
        'lbl_Sec1_2Inp2_X30
        '
        Me.lbl_Sec1_2Inp2_X30.AutoSize = True
        Me.lbl_Sec1_2Inp2_X30.Location = New System.Drawing.Point(193, 153)
        Me.lbl_Sec1_2Inp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Sec1_2Inp2_X30.Name = "lbl_Sec1_2Inp2_X30"
        Me.lbl_Sec1_2Inp2_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Sec1_2Inp2_X30.TabIndex = 23
        Me.lbl_Sec1_2Inp2_X30.Text = "s"
        Me.lbl_Sec1_2Inp2_X30.Visible = False
        '
        'ctrIp2BlkEFHigh_X30
        '
        Me.ctrIp2BlkEFHigh_X30.AutoSize = True
        Me.ctrIp2BlkEFHigh_X30.Checked = True
        Me.ctrIp2BlkEFHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkEFHigh_X30.Location = New System.Drawing.Point(31, 214)
        Me.ctrIp2BlkEFHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkEFHigh_X30.Name = "ctrIp2BlkEFHigh_X30"
        Me.ctrIp2BlkEFHigh_X30.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp2BlkEFHigh_X30.TabIndex = 6
        Me.ctrIp2BlkEFHigh_X30.Text = "Block Io>>"
        Me.ctrIp2BlkEFHigh_X30.UseVisualStyleBackColor = True
        Me.ctrIp2BlkEFHigh_X30.Visible = False
        '
        'ctrIp2TCSDly_X30
        '
        Me.ctrIp2TCSDly_X30.DecimalPlaces = 2
        Me.ctrIp2TCSDly_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp2TCSDly_X30.Location = New System.Drawing.Point(111, 147)
        Me.ctrIp2TCSDly_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2TCSDly_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrIp2TCSDly_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp2TCSDly_X30.Name = "ctrIp2TCSDly_X30"
        Me.ctrIp2TCSDly_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp2TCSDly_X30.TabIndex = 4
        Me.ctrIp2TCSDly_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp2TCSDly_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp2TCSDly_X30.Visible = False
        '
        'ctrIp2BlkEFLow_X30
        '
        Me.ctrIp2BlkEFLow_X30.AutoSize = True
        Me.ctrIp2BlkEFLow_X30.Checked = True
        Me.ctrIp2BlkEFLow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp2BlkEFLow_X30.Location = New System.Drawing.Point(31, 195)
        Me.ctrIp2BlkEFLow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2BlkEFLow_X30.Name = "ctrIp2BlkEFLow_X30"
        Me.ctrIp2BlkEFLow_X30.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp2BlkEFLow_X30.TabIndex = 5
        Me.ctrIp2BlkEFLow_X30.Text = "Block Io>"
        Me.ctrIp2BlkEFLow_X30.UseVisualStyleBackColor = True
        Me.ctrIp2BlkEFLow_X30.Visible = False
        '
        'ctrIp2Func_X30
        '
        Me.ctrIp2Func_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp2Func_X30.FormattingEnabled = True
        Me.ctrIp2Func_X30.Location = New System.Drawing.Point(111, 37)
        Me.ctrIp2Func_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp2Func_X30.Name = "ctrIp2Func_X30"
        Me.ctrIp2Func_X30.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp2Func_X30.TabIndex = 1
        '
        'lblFun1Inp2_X30
        '
        Me.lblFun1Inp2_X30.AutoSize = True
        Me.lblFun1Inp2_X30.Location = New System.Drawing.Point(27, 39)
        Me.lblFun1Inp2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFun1Inp2_X30.Name = "lblFun1Inp2_X30"
        Me.lblFun1Inp2_X30.Size = New System.Drawing.Size(54, 15)
        Me.lblFun1Inp2_X30.TabIndex = 23
        Me.lblFun1Inp2_X30.Text = "Function"
        '
        'btnWriteInputSet_X30
        '
        Me.btnWriteInputSet_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteInputSet_X30.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteInputSet_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteInputSet_X30.Name = "btnWriteInputSet_X30"
        Me.btnWriteInputSet_X30.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteInputSet_X30.TabIndex = 16
        Me.btnWriteInputSet_X30.Text = "Write Input Settings"
        Me.btnWriteInputSet_X30.UseVisualStyleBackColor = True
        '
        'GrpBoxInp1_X30
        '
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1BlkThml_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1RstThml_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1RstTrip_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1BlkIxHigh_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1BlkIHigh_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1BlkILow_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1Type_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.lblType1Inp1_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.lblAuxTimer1Inp1_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.lblTCSDelay1Inp1_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.lbl_Sec1_1Inp1_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1AuxTimer_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.lbl_Sec1_2Inp1_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1BlkEFHigh_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1TCSDly_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1BlkEFLow_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.ctrIp1Func_X30)
        Me.GrpBoxInp1_X30.Controls.Add(Me.lblFun1Inp1_X30)
        Me.GrpBoxInp1_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBoxInp1_X30.Location = New System.Drawing.Point(23, 19)
        Me.GrpBoxInp1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInp1_X30.Name = "GrpBoxInp1_X30"
        Me.GrpBoxInp1_X30.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInp1_X30.Size = New System.Drawing.Size(279, 360)
        Me.GrpBoxInp1_X30.TabIndex = 14
        Me.GrpBoxInp1_X30.TabStop = False
        Me.GrpBoxInp1_X30.Text = "Input 1"
        '
        'ctrIp1BlkThml_X30
        '
        Me.ctrIp1BlkThml_X30.AutoSize = True
        Me.ctrIp1BlkThml_X30.Checked = True
        Me.ctrIp1BlkThml_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkThml_X30.Location = New System.Drawing.Point(30, 300)
        Me.ctrIp1BlkThml_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkThml_X30.Name = "ctrIp1BlkThml_X30"
        Me.ctrIp1BlkThml_X30.Size = New System.Drawing.Size(157, 19)
        Me.ctrIp1BlkThml_X30.TabIndex = 30
        Me.ctrIp1BlkThml_X30.Text = "Block Thermal Overload"
        Me.ctrIp1BlkThml_X30.UseVisualStyleBackColor = True
        Me.ctrIp1BlkThml_X30.Visible = False
        '
        'ctrIp1RstThml_X30
        '
        Me.ctrIp1RstThml_X30.AutoSize = True
        Me.ctrIp1RstThml_X30.Checked = True
        Me.ctrIp1RstThml_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1RstThml_X30.Location = New System.Drawing.Point(30, 188)
        Me.ctrIp1RstThml_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1RstThml_X30.Name = "ctrIp1RstThml_X30"
        Me.ctrIp1RstThml_X30.Size = New System.Drawing.Size(122, 19)
        Me.ctrIp1RstThml_X30.TabIndex = 26
        Me.ctrIp1RstThml_X30.Text = "Reset Thermal %"
        Me.ctrIp1RstThml_X30.UseVisualStyleBackColor = True
        Me.ctrIp1RstThml_X30.Visible = False
        '
        'ctrIp1RstTrip_X30
        '
        Me.ctrIp1RstTrip_X30.AutoSize = True
        Me.ctrIp1RstTrip_X30.Checked = True
        Me.ctrIp1RstTrip_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1RstTrip_X30.Location = New System.Drawing.Point(30, 169)
        Me.ctrIp1RstTrip_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1RstTrip_X30.Name = "ctrIp1RstTrip_X30"
        Me.ctrIp1RstTrip_X30.Size = New System.Drawing.Size(118, 19)
        Me.ctrIp1RstTrip_X30.TabIndex = 25
        Me.ctrIp1RstTrip_X30.Text = "Reset Trip/Alarm"
        Me.ctrIp1RstTrip_X30.UseVisualStyleBackColor = True
        Me.ctrIp1RstTrip_X30.Visible = False
        '
        'ctrIp1BlkIxHigh_X30
        '
        Me.ctrIp1BlkIxHigh_X30.AutoSize = True
        Me.ctrIp1BlkIxHigh_X30.Checked = True
        Me.ctrIp1BlkIxHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkIxHigh_X30.Location = New System.Drawing.Point(30, 243)
        Me.ctrIp1BlkIxHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkIxHigh_X30.Name = "ctrIp1BlkIxHigh_X30"
        Me.ctrIp1BlkIxHigh_X30.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp1BlkIxHigh_X30.TabIndex = 29
        Me.ctrIp1BlkIxHigh_X30.Text = "Block I>>>"
        Me.ctrIp1BlkIxHigh_X30.UseVisualStyleBackColor = True
        Me.ctrIp1BlkIxHigh_X30.Visible = False
        '
        'ctrIp1BlkIHigh_X30
        '
        Me.ctrIp1BlkIHigh_X30.AutoSize = True
        Me.ctrIp1BlkIHigh_X30.Checked = True
        Me.ctrIp1BlkIHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkIHigh_X30.Location = New System.Drawing.Point(30, 224)
        Me.ctrIp1BlkIHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkIHigh_X30.Name = "ctrIp1BlkIHigh_X30"
        Me.ctrIp1BlkIHigh_X30.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp1BlkIHigh_X30.TabIndex = 28
        Me.ctrIp1BlkIHigh_X30.Text = "Block I>>"
        Me.ctrIp1BlkIHigh_X30.UseVisualStyleBackColor = True
        Me.ctrIp1BlkIHigh_X30.Visible = False
        '
        'ctrIp1BlkILow_X30
        '
        Me.ctrIp1BlkILow_X30.AutoSize = True
        Me.ctrIp1BlkILow_X30.Checked = True
        Me.ctrIp1BlkILow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkILow_X30.Location = New System.Drawing.Point(30, 205)
        Me.ctrIp1BlkILow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkILow_X30.Name = "ctrIp1BlkILow_X30"
        Me.ctrIp1BlkILow_X30.Size = New System.Drawing.Size(69, 19)
        Me.ctrIp1BlkILow_X30.TabIndex = 27
        Me.ctrIp1BlkILow_X30.Text = "Block I>"
        Me.ctrIp1BlkILow_X30.UseVisualStyleBackColor = True
        Me.ctrIp1BlkILow_X30.Visible = False
        '
        'ctrIp1Type_X30
        '
        Me.ctrIp1Type_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Type_X30.FormattingEnabled = True
        Me.ctrIp1Type_X30.Location = New System.Drawing.Point(111, 66)
        Me.ctrIp1Type_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Type_X30.Name = "ctrIp1Type_X30"
        Me.ctrIp1Type_X30.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp1Type_X30.TabIndex = 2
        '
        'lblType1Inp1_X30
        '
        Me.lblType1Inp1_X30.AutoSize = True
        Me.lblType1Inp1_X30.Location = New System.Drawing.Point(48, 69)
        Me.lblType1Inp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblType1Inp1_X30.Name = "lblType1Inp1_X30"
        Me.lblType1Inp1_X30.Size = New System.Drawing.Size(32, 15)
        Me.lblType1Inp1_X30.TabIndex = 24
        Me.lblType1Inp1_X30.Text = "Type"
        '
        'lblAuxTimer1Inp1_X30
        '
        Me.lblAuxTimer1Inp1_X30.AutoSize = True
        Me.lblAuxTimer1Inp1_X30.Location = New System.Drawing.Point(27, 120)
        Me.lblAuxTimer1Inp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAuxTimer1Inp1_X30.Name = "lblAuxTimer1Inp1_X30"
        Me.lblAuxTimer1Inp1_X30.Size = New System.Drawing.Size(61, 15)
        Me.lblAuxTimer1Inp1_X30.TabIndex = 13
        Me.lblAuxTimer1Inp1_X30.Text = "Aux Timer"
        Me.lblAuxTimer1Inp1_X30.Visible = False
        '
        'lblTCSDelay1Inp1_X30
        '
        Me.lblTCSDelay1Inp1_X30.AutoSize = True
        Me.lblTCSDelay1Inp1_X30.Location = New System.Drawing.Point(25, 148)
        Me.lblTCSDelay1Inp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay1Inp1_X30.Name = "lblTCSDelay1Inp1_X30"
        Me.lblTCSDelay1Inp1_X30.Size = New System.Drawing.Size(65, 15)
        Me.lblTCSDelay1Inp1_X30.TabIndex = 22
        Me.lblTCSDelay1Inp1_X30.Text = "TCS Delay"
        Me.lblTCSDelay1Inp1_X30.Visible = False
        '
        'lbl_Sec1_1Inp1_X30
        '
        Me.lbl_Sec1_1Inp1_X30.AutoSize = True
        Me.lbl_Sec1_1Inp1_X30.Location = New System.Drawing.Point(193, 120)
        Me.lbl_Sec1_1Inp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Sec1_1Inp1_X30.Name = "lbl_Sec1_1Inp1_X30"
        Me.lbl_Sec1_1Inp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Sec1_1Inp1_X30.TabIndex = 19
        Me.lbl_Sec1_1Inp1_X30.Text = "s"
        Me.lbl_Sec1_1Inp1_X30.Visible = False
        '
        'ctrIp1AuxTimer_X30
        '
        Me.ctrIp1AuxTimer_X30.DecimalPlaces = 2
        Me.ctrIp1AuxTimer_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1AuxTimer_X30.Location = New System.Drawing.Point(111, 117)
        Me.ctrIp1AuxTimer_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1AuxTimer_X30.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp1AuxTimer_X30.Name = "ctrIp1AuxTimer_X30"
        Me.ctrIp1AuxTimer_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp1AuxTimer_X30.TabIndex = 3
        Me.ctrIp1AuxTimer_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1AuxTimer_X30.Visible = False
        '
        'lbl_Sec1_2Inp1_X30
        '
        Me.lbl_Sec1_2Inp1_X30.AutoSize = True
        Me.lbl_Sec1_2Inp1_X30.Location = New System.Drawing.Point(192, 148)
        Me.lbl_Sec1_2Inp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Sec1_2Inp1_X30.Name = "lbl_Sec1_2Inp1_X30"
        Me.lbl_Sec1_2Inp1_X30.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Sec1_2Inp1_X30.TabIndex = 23
        Me.lbl_Sec1_2Inp1_X30.Text = "s"
        Me.lbl_Sec1_2Inp1_X30.Visible = False
        '
        'ctrIp1BlkEFHigh_X30
        '
        Me.ctrIp1BlkEFHigh_X30.AutoSize = True
        Me.ctrIp1BlkEFHigh_X30.Checked = True
        Me.ctrIp1BlkEFHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkEFHigh_X30.Location = New System.Drawing.Point(30, 281)
        Me.ctrIp1BlkEFHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkEFHigh_X30.Name = "ctrIp1BlkEFHigh_X30"
        Me.ctrIp1BlkEFHigh_X30.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp1BlkEFHigh_X30.TabIndex = 6
        Me.ctrIp1BlkEFHigh_X30.Text = "Block Io>>"
        Me.ctrIp1BlkEFHigh_X30.UseVisualStyleBackColor = True
        Me.ctrIp1BlkEFHigh_X30.Visible = False
        '
        'ctrIp1TCSDly_X30
        '
        Me.ctrIp1TCSDly_X30.DecimalPlaces = 2
        Me.ctrIp1TCSDly_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDly_X30.Location = New System.Drawing.Point(111, 146)
        Me.ctrIp1TCSDly_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1TCSDly_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrIp1TCSDly_X30.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp1TCSDly_X30.Name = "ctrIp1TCSDly_X30"
        Me.ctrIp1TCSDly_X30.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp1TCSDly_X30.TabIndex = 4
        Me.ctrIp1TCSDly_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1TCSDly_X30.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp1TCSDly_X30.Visible = False
        '
        'ctrIp1BlkEFLow_X30
        '
        Me.ctrIp1BlkEFLow_X30.AutoSize = True
        Me.ctrIp1BlkEFLow_X30.Checked = True
        Me.ctrIp1BlkEFLow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkEFLow_X30.Location = New System.Drawing.Point(30, 262)
        Me.ctrIp1BlkEFLow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkEFLow_X30.Name = "ctrIp1BlkEFLow_X30"
        Me.ctrIp1BlkEFLow_X30.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp1BlkEFLow_X30.TabIndex = 5
        Me.ctrIp1BlkEFLow_X30.Text = "Block Io>"
        Me.ctrIp1BlkEFLow_X30.UseVisualStyleBackColor = True
        Me.ctrIp1BlkEFLow_X30.Visible = False
        '
        'ctrIp1Func_X30
        '
        Me.ctrIp1Func_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Func_X30.FormattingEnabled = True
        Me.ctrIp1Func_X30.Location = New System.Drawing.Point(111, 37)
        Me.ctrIp1Func_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Func_X30.Name = "ctrIp1Func_X30"
        Me.ctrIp1Func_X30.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp1Func_X30.TabIndex = 1
        '
        'lblFun1Inp1_X30
        '
        Me.lblFun1Inp1_X30.AutoSize = True
        Me.lblFun1Inp1_X30.Location = New System.Drawing.Point(27, 39)
        Me.lblFun1Inp1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFun1Inp1_X30.Name = "lblFun1Inp1_X30"
        Me.lblFun1Inp1_X30.Size = New System.Drawing.Size(54, 15)
        Me.lblFun1Inp1_X30.TabIndex = 23
        Me.lblFun1Inp1_X30.Text = "Function"
        '
        'UiTabPage18
        '
        Me.UiTabPage18.Controls.Add(Me.Panel19)
        Me.UiTabPage18.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage18.Name = "UiTabPage18"
        Me.UiTabPage18.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage18.TabStop = True
        Me.UiTabPage18.Text = "Output"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.GrpBoxRly4Out_X30)
        Me.Panel19.Controls.Add(Me.GrpBoxRly3Out_X30)
        Me.Panel19.Controls.Add(Me.btnWriteOutputSet_X30)
        Me.Panel19.Controls.Add(Me.GrpBoxRly2Out_X30)
        Me.Panel19.Controls.Add(Me.GrpBoxRly1Out_X30)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(823, 574)
        Me.Panel19.TabIndex = 0
        '
        'GrpBoxRly4Out_X30
        '
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.Label266)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4CBFP_InclAux_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4Rst_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.lblResetRly4Out_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.lblSecRly4Out_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4TCS_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4CBFP_Dly_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4Control_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.lblDelayRly4Out_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4Aux2_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4Aux1_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4Func_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4EFHigh_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.lblFunRly4Out_X30)
        Me.GrpBoxRly4Out_X30.Controls.Add(Me.ctrOp4EFLow_X30)
        Me.GrpBoxRly4Out_X30.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRly4Out_X30.Location = New System.Drawing.Point(603, 21)
        Me.GrpBoxRly4Out_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly4Out_X30.Name = "GrpBoxRly4Out_X30"
        Me.GrpBoxRly4Out_X30.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly4Out_X30.Size = New System.Drawing.Size(185, 331)
        Me.GrpBoxRly4Out_X30.TabIndex = 45
        Me.GrpBoxRly4Out_X30.TabStop = False
        Me.GrpBoxRly4Out_X30.Text = "Relay 4"
        Me.GrpBoxRly4Out_X30.Visible = False
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(205, 463)
        Me.Label266.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(15, 16)
        Me.Label266.TabIndex = 19
        Me.Label266.Text = "s"
        '
        'ctrOp4CBFP_InclAux_X30
        '
        Me.ctrOp4CBFP_InclAux_X30.AutoSize = True
        Me.ctrOp4CBFP_InclAux_X30.Checked = True
        Me.ctrOp4CBFP_InclAux_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4CBFP_InclAux_X30.Location = New System.Drawing.Point(22, 233)
        Me.ctrOp4CBFP_InclAux_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4CBFP_InclAux_X30.Name = "ctrOp4CBFP_InclAux_X30"
        Me.ctrOp4CBFP_InclAux_X30.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp4CBFP_InclAux_X30.TabIndex = 8
        Me.ctrOp4CBFP_InclAux_X30.Text = "Include Aux"
        Me.ctrOp4CBFP_InclAux_X30.UseVisualStyleBackColor = True
        Me.ctrOp4CBFP_InclAux_X30.Visible = False
        '
        'ctrOp4Rst_X30
        '
        Me.ctrOp4Rst_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp4Rst_X30.FormattingEnabled = True
        Me.ctrOp4Rst_X30.Location = New System.Drawing.Point(84, 64)
        Me.ctrOp4Rst_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Rst_X30.Name = "ctrOp4Rst_X30"
        Me.ctrOp4Rst_X30.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp4Rst_X30.TabIndex = 1
        Me.ctrOp4Rst_X30.Visible = False
        '
        'lblResetRly4Out_X30
        '
        Me.lblResetRly4Out_X30.AutoSize = True
        Me.lblResetRly4Out_X30.Location = New System.Drawing.Point(16, 68)
        Me.lblResetRly4Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResetRly4Out_X30.Name = "lblResetRly4Out_X30"
        Me.lblResetRly4Out_X30.Size = New System.Drawing.Size(42, 16)
        Me.lblResetRly4Out_X30.TabIndex = 25
        Me.lblResetRly4Out_X30.Text = "Reset"
        Me.lblResetRly4Out_X30.Visible = False
        '
        'lblSecRly4Out_X30
        '
        Me.lblSecRly4Out_X30.AutoSize = True
    End Sub

End Class
