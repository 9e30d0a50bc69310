Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.lblFunRly3_MK2200L.Location = New System.Drawing.Point(16, 38)
        Me.lblFunRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunRly3_MK2200L.Name = "lblFunRly3_MK2200L"
        Me.lblFunRly3_MK2200L.Size = New System.Drawing.Size(58, 16)
        Me.lblFunRly3_MK2200L.TabIndex = 23
        Me.lblFunRly3_MK2200L.Text = "Function"
        '
        'ctrOp3ILow_MK2200L
        '
        Me.ctrOp3ILow_MK2200L.AutoSize = True
        Me.ctrOp3ILow_MK2200L.Checked = True
        Me.ctrOp3ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3ILow_MK2200L.Location = New System.Drawing.Point(20, 119)
        Me.ctrOp3ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3ILow_MK2200L.Name = "ctrOp3ILow_MK2200L"
        Me.ctrOp3ILow_MK2200L.Size = New System.Drawing.Size(38, 20)
        Me.ctrOp3ILow_MK2200L.TabIndex = 2
        Me.ctrOp3ILow_MK2200L.Text = "I>"
        Me.ctrOp3ILow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3ILow_MK2200L.Visible = False
        '
        'GrpBoxRelay2_MK2200L
        '
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.Label174)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2Control_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2Aux2_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2Dmd_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2Aux1_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2CBFP_InclAux_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2Rst_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2TCS_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.lblResetRly2_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.lblSecRly2_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2Thml_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2CBFP_Dly_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2EFHigh_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.lblDelayRly2_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2EFLow_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2IxHigh_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2Func_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2IHigh_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.lblFunRly2_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Controls.Add(Me.ctrOp2ILow_MK2200L)
        Me.GrpBoxRelay2_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRelay2_MK2200L.Location = New System.Drawing.Point(201, 21)
        Me.GrpBoxRelay2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay2_MK2200L.Name = "GrpBoxRelay2_MK2200L"
        Me.GrpBoxRelay2_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay2_MK2200L.Size = New System.Drawing.Size(185, 417)
        Me.GrpBoxRelay2_MK2200L.TabIndex = 40
        Me.GrpBoxRelay2_MK2200L.TabStop = False
        Me.GrpBoxRelay2_MK2200L.Text = "Relay 2"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(205, 463)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(15, 16)
        Me.Label174.TabIndex = 19
        Me.Label174.Text = "s"
        '
        'ctrOp2Control_MK2200L
        '
        Me.ctrOp2Control_MK2200L.AutoSize = True
        Me.ctrOp2Control_MK2200L.Checked = True
        Me.ctrOp2Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Control_MK2200L.Location = New System.Drawing.Point(19, 271)
        Me.ctrOp2Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Control_MK2200L.Name = "ctrOp2Control_MK2200L"
        Me.ctrOp2Control_MK2200L.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp2Control_MK2200L.TabIndex = 10
        Me.ctrOp2Control_MK2200L.Text = "Remote"
        Me.ctrOp2Control_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2Control_MK2200L.Visible = False
        '
        'ctrOp2Aux2_MK2200L
        '
        Me.ctrOp2Aux2_MK2200L.AutoSize = True
        Me.ctrOp2Aux2_MK2200L.Checked = True
        Me.ctrOp2Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Aux2_MK2200L.Location = New System.Drawing.Point(19, 252)
        Me.ctrOp2Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Aux2_MK2200L.Name = "ctrOp2Aux2_MK2200L"
        Me.ctrOp2Aux2_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp2Aux2_MK2200L.TabIndex = 9
        Me.ctrOp2Aux2_MK2200L.Text = "Aux 2"
        Me.ctrOp2Aux2_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2Aux2_MK2200L.Visible = False
        '
        'ctrOp2Dmd_MK2200L
        '
        Me.ctrOp2Dmd_MK2200L.AutoSize = True
        Me.ctrOp2Dmd_MK2200L.Checked = True
        Me.ctrOp2Dmd_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Dmd_MK2200L.Location = New System.Drawing.Point(19, 310)
        Me.ctrOp2Dmd_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Dmd_MK2200L.Name = "ctrOp2Dmd_MK2200L"
        Me.ctrOp2Dmd_MK2200L.Size = New System.Drawing.Size(121, 20)
        Me.ctrOp2Dmd_MK2200L.TabIndex = 12
        Me.ctrOp2Dmd_MK2200L.Text = "Demand (Alarm)"
        Me.ctrOp2Dmd_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2Dmd_MK2200L.Visible = False
        '
        'ctrOp2Aux1_MK2200L
        '
        Me.ctrOp2Aux1_MK2200L.AutoSize = True
        Me.ctrOp2Aux1_MK2200L.Checked = True
        Me.ctrOp2Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Aux1_MK2200L.Location = New System.Drawing.Point(19, 233)
        Me.ctrOp2Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Aux1_MK2200L.Name = "ctrOp2Aux1_MK2200L"
        Me.ctrOp2Aux1_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp2Aux1_MK2200L.TabIndex = 8
        Me.ctrOp2Aux1_MK2200L.Text = "Aux 1"
        Me.ctrOp2Aux1_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2Aux1_MK2200L.Visible = False
        '
        'ctrOp2CBFP_InclAux_MK2200L
        '
        Me.ctrOp2CBFP_InclAux_MK2200L.AutoSize = True
        Me.ctrOp2CBFP_InclAux_MK2200L.Checked = True
        Me.ctrOp2CBFP_InclAux_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(19, 327)
        Me.ctrOp2CBFP_InclAux_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFP_InclAux_MK2200L.Name = "ctrOp2CBFP_InclAux_MK2200L"
        Me.ctrOp2CBFP_InclAux_MK2200L.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp2CBFP_InclAux_MK2200L.TabIndex = 14
        Me.ctrOp2CBFP_InclAux_MK2200L.Text = "Include Aux"
        Me.ctrOp2CBFP_InclAux_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2CBFP_InclAux_MK2200L.Visible = False
        '
        'ctrOp2Rst_MK2200L
        '
        Me.ctrOp2Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp2Rst_MK2200L.FormattingEnabled = True
        Me.ctrOp2Rst_MK2200L.Location = New System.Drawing.Point(84, 64)
        Me.ctrOp2Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Rst_MK2200L.Name = "ctrOp2Rst_MK2200L"
        Me.ctrOp2Rst_MK2200L.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp2Rst_MK2200L.TabIndex = 1
        Me.ctrOp2Rst_MK2200L.Visible = False
        '
        'ctrOp2TCS_MK2200L
        '
        Me.ctrOp2TCS_MK2200L.AutoSize = True
        Me.ctrOp2TCS_MK2200L.Checked = True
        Me.ctrOp2TCS_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2TCS_MK2200L.Location = New System.Drawing.Point(19, 291)
        Me.ctrOp2TCS_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2TCS_MK2200L.Name = "ctrOp2TCS_MK2200L"
        Me.ctrOp2TCS_MK2200L.Size = New System.Drawing.Size(98, 20)
        Me.ctrOp2TCS_MK2200L.TabIndex = 11
        Me.ctrOp2TCS_MK2200L.Text = "TCS (Alarm)"
        Me.ctrOp2TCS_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2TCS_MK2200L.Visible = False
        '
        'lblResetRly2_MK2200L
        '
        Me.lblResetRly2_MK2200L.AutoSize = True
        Me.lblResetRly2_MK2200L.Location = New System.Drawing.Point(16, 68)
        Me.lblResetRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResetRly2_MK2200L.Name = "lblResetRly2_MK2200L"
        Me.lblResetRly2_MK2200L.Size = New System.Drawing.Size(42, 16)
        Me.lblResetRly2_MK2200L.TabIndex = 25
        Me.lblResetRly2_MK2200L.Text = "Reset"
        Me.lblResetRly2_MK2200L.Visible = False
        '
        'lblSecRly2_MK2200L
        '
        Me.lblSecRly2_MK2200L.AutoSize = True
        Me.lblSecRly2_MK2200L.Location = New System.Drawing.Point(152, 372)
        Me.lblSecRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecRly2_MK2200L.Name = "lblSecRly2_MK2200L"
        Me.lblSecRly2_MK2200L.Size = New System.Drawing.Size(15, 16)
        Me.lblSecRly2_MK2200L.TabIndex = 26
        Me.lblSecRly2_MK2200L.Text = "s"
        Me.lblSecRly2_MK2200L.Visible = False
        '
        'ctrOp2Thml_MK2200L
        '
        Me.ctrOp2Thml_MK2200L.AutoSize = True
        Me.ctrOp2Thml_MK2200L.Checked = True
        Me.ctrOp2Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Thml_MK2200L.Location = New System.Drawing.Point(19, 214)
        Me.ctrOp2Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Thml_MK2200L.Name = "ctrOp2Thml_MK2200L"
        Me.ctrOp2Thml_MK2200L.Size = New System.Drawing.Size(140, 20)
        Me.ctrOp2Thml_MK2200L.TabIndex = 7
        Me.ctrOp2Thml_MK2200L.Text = "Thermal OL (Alarm)"
        Me.ctrOp2Thml_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2Thml_MK2200L.Visible = False
        '
        'ctrOp2CBFP_Dly_MK2200L
        '
        Me.ctrOp2CBFP_Dly_MK2200L.DecimalPlaces = 2
        Me.ctrOp2CBFP_Dly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_MK2200L.Location = New System.Drawing.Point(83, 370)
        Me.ctrOp2CBFP_Dly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFP_Dly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp2CBFP_Dly_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_MK2200L.Name = "ctrOp2CBFP_Dly_MK2200L"
        Me.ctrOp2CBFP_Dly_MK2200L.Size = New System.Drawing.Size(67, 22)
        Me.ctrOp2CBFP_Dly_MK2200L.TabIndex = 13
        Me.ctrOp2CBFP_Dly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp2CBFP_Dly_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_MK2200L.Visible = False
        '
        'ctrOp2EFHigh_MK2200L
        '
        Me.ctrOp2EFHigh_MK2200L.AutoSize = True
        Me.ctrOp2EFHigh_MK2200L.Checked = True
        Me.ctrOp2EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2EFHigh_MK2200L.Location = New System.Drawing.Point(19, 195)
        Me.ctrOp2EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2EFHigh_MK2200L.Name = "ctrOp2EFHigh_MK2200L"
        Me.ctrOp2EFHigh_MK2200L.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp2EFHigh_MK2200L.TabIndex = 6
        Me.ctrOp2EFHigh_MK2200L.Text = "Io>>"
        Me.ctrOp2EFHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2EFHigh_MK2200L.Visible = False
        '
        'lblDelayRly2_MK2200L
        '
        Me.lblDelayRly2_MK2200L.AutoSize = True
        Me.lblDelayRly2_MK2200L.Location = New System.Drawing.Point(15, 373)
        Me.lblDelayRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayRly2_MK2200L.Name = "lblDelayRly2_MK2200L"
        Me.lblDelayRly2_MK2200L.Size = New System.Drawing.Size(41, 16)
        Me.lblDelayRly2_MK2200L.TabIndex = 13
        Me.lblDelayRly2_MK2200L.Text = "Delay"
        Me.lblDelayRly2_MK2200L.Visible = False
        '
        'ctrOp2EFLow_MK2200L
        '
        Me.ctrOp2EFLow_MK2200L.AutoSize = True
        Me.ctrOp2EFLow_MK2200L.Checked = True
        Me.ctrOp2EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2EFLow_MK2200L.Location = New System.Drawing.Point(19, 176)
        Me.ctrOp2EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2EFLow_MK2200L.Name = "ctrOp2EFLow_MK2200L"
        Me.ctrOp2EFLow_MK2200L.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp2EFLow_MK2200L.TabIndex = 5
        Me.ctrOp2EFLow_MK2200L.Text = "Io>"
        Me.ctrOp2EFLow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2EFLow_MK2200L.Visible = False
        '
        'ctrOp2IxHigh_MK2200L
        '
        Me.ctrOp2IxHigh_MK2200L.AutoSize = True
        Me.ctrOp2IxHigh_MK2200L.Checked = True
        Me.ctrOp2IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2IxHigh_MK2200L.Location = New System.Drawing.Point(19, 157)
        Me.ctrOp2IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2IxHigh_MK2200L.Name = "ctrOp2IxHigh_MK2200L"
        Me.ctrOp2IxHigh_MK2200L.Size = New System.Drawing.Size(54, 20)
        Me.ctrOp2IxHigh_MK2200L.TabIndex = 4
        Me.ctrOp2IxHigh_MK2200L.Text = "I>>>"
        Me.ctrOp2IxHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2IxHigh_MK2200L.Visible = False
        '
        'ctrOp2Func_MK2200L
        '
        Me.ctrOp2Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp2Func_MK2200L.FormattingEnabled = True
        Me.ctrOp2Func_MK2200L.Location = New System.Drawing.Point(84, 34)
        Me.ctrOp2Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Func_MK2200L.Name = "ctrOp2Func_MK2200L"
        Me.ctrOp2Func_MK2200L.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp2Func_MK2200L.TabIndex = 0
        '
        'ctrOp2IHigh_MK2200L
        '
        Me.ctrOp2IHigh_MK2200L.AutoSize = True
        Me.ctrOp2IHigh_MK2200L.Checked = True
        Me.ctrOp2IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2IHigh_MK2200L.Location = New System.Drawing.Point(19, 138)
        Me.ctrOp2IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2IHigh_MK2200L.Name = "ctrOp2IHigh_MK2200L"
        Me.ctrOp2IHigh_MK2200L.Size = New System.Drawing.Size(46, 20)
        Me.ctrOp2IHigh_MK2200L.TabIndex = 3
        Me.ctrOp2IHigh_MK2200L.Text = "I>>"
        Me.ctrOp2IHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2IHigh_MK2200L.Visible = False
        '
        'lblFunRly2_MK2200L
        '
        Me.lblFunRly2_MK2200L.AutoSize = True
        Me.lblFunRly2_MK2200L.Location = New System.Drawing.Point(16, 38)
        Me.lblFunRly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunRly2_MK2200L.Name = "lblFunRly2_MK2200L"
        Me.lblFunRly2_MK2200L.Size = New System.Drawing.Size(58, 16)
        Me.lblFunRly2_MK2200L.TabIndex = 23
        Me.lblFunRly2_MK2200L.Text = "Function"
        '
        'ctrOp2ILow_MK2200L
        '
        Me.ctrOp2ILow_MK2200L.AutoSize = True
        Me.ctrOp2ILow_MK2200L.Checked = True
        Me.ctrOp2ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2ILow_MK2200L.Location = New System.Drawing.Point(19, 119)
        Me.ctrOp2ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2ILow_MK2200L.Name = "ctrOp2ILow_MK2200L"
        Me.ctrOp2ILow_MK2200L.Size = New System.Drawing.Size(38, 20)
        Me.ctrOp2ILow_MK2200L.TabIndex = 2
        Me.ctrOp2ILow_MK2200L.Text = "I>"
        Me.ctrOp2ILow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp2ILow_MK2200L.Visible = False
        '
        'GrpBoxRelay1_MK2200L
        '
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.Label191)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.Label192)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1Control_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1Aux2_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1Aux1_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1Rst_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.Label193)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1Thml_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1EFHigh_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1EFLow_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1IxHigh_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1IHigh_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.Label194)
        Me.GrpBoxRelay1_MK2200L.Controls.Add(Me.ctrOp1ILow_MK2200L)
        Me.GrpBoxRelay1_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRelay1_MK2200L.Location = New System.Drawing.Point(9, 21)
        Me.GrpBoxRelay1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay1_MK2200L.Name = "GrpBoxRelay1_MK2200L"
        Me.GrpBoxRelay1_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay1_MK2200L.Size = New System.Drawing.Size(181, 312)
        Me.GrpBoxRelay1_MK2200L.TabIndex = 39
        Me.GrpBoxRelay1_MK2200L.TabStop = False
        Me.GrpBoxRelay1_MK2200L.Text = "Relay 1"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(84, 38)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(29, 13)
        Me.Label191.TabIndex = 1
        Me.Label191.Text = "Trip"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(205, 463)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(15, 16)
        Me.Label192.TabIndex = 19
        Me.Label192.Text = "s"
        '
        'ctrOp1Control_MK2200L
        '
        Me.ctrOp1Control_MK2200L.AutoSize = True
        Me.ctrOp1Control_MK2200L.Checked = True
        Me.ctrOp1Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Control_MK2200L.Location = New System.Drawing.Point(20, 273)
        Me.ctrOp1Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Control_MK2200L.Name = "ctrOp1Control_MK2200L"
        Me.ctrOp1Control_MK2200L.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp1Control_MK2200L.TabIndex = 11
        Me.ctrOp1Control_MK2200L.Text = "Remote"
        Me.ctrOp1Control_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1Aux2_MK2200L
        '
        Me.ctrOp1Aux2_MK2200L.AutoSize = True
        Me.ctrOp1Aux2_MK2200L.Checked = True
        Me.ctrOp1Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Aux2_MK2200L.Location = New System.Drawing.Point(20, 254)
        Me.ctrOp1Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Aux2_MK2200L.Name = "ctrOp1Aux2_MK2200L"
        Me.ctrOp1Aux2_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp1Aux2_MK2200L.TabIndex = 10
        Me.ctrOp1Aux2_MK2200L.Text = "Aux 2"
        Me.ctrOp1Aux2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1Aux1_MK2200L
        '
        Me.ctrOp1Aux1_MK2200L.AutoSize = True
        Me.ctrOp1Aux1_MK2200L.Checked = True
        Me.ctrOp1Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Aux1_MK2200L.Location = New System.Drawing.Point(20, 234)
        Me.ctrOp1Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Aux1_MK2200L.Name = "ctrOp1Aux1_MK2200L"
        Me.ctrOp1Aux1_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp1Aux1_MK2200L.TabIndex = 9
        Me.ctrOp1Aux1_MK2200L.Text = "Aux 1"
        Me.ctrOp1Aux1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1Rst_MK2200L
        '
        Me.ctrOp1Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp1Rst_MK2200L.FormattingEnabled = True
        Me.ctrOp1Rst_MK2200L.Location = New System.Drawing.Point(84, 62)
        Me.ctrOp1Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Rst_MK2200L.Name = "ctrOp1Rst_MK2200L"
        Me.ctrOp1Rst_MK2200L.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp1Rst_MK2200L.TabIndex = 2
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(16, 66)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(42, 16)
        Me.Label193.TabIndex = 25
        Me.Label193.Text = "Reset"
        '
        'ctrOp1Thml_MK2200L
        '
        Me.ctrOp1Thml_MK2200L.AutoSize = True
        Me.ctrOp1Thml_MK2200L.Checked = True
        Me.ctrOp1Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Thml_MK2200L.Location = New System.Drawing.Point(20, 215)
        Me.ctrOp1Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Thml_MK2200L.Name = "ctrOp1Thml_MK2200L"
        Me.ctrOp1Thml_MK2200L.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp1Thml_MK2200L.TabIndex = 8
        Me.ctrOp1Thml_MK2200L.Text = "Thermal OL"
        Me.ctrOp1Thml_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1EFHigh_MK2200L
        '
        Me.ctrOp1EFHigh_MK2200L.AutoSize = True
        Me.ctrOp1EFHigh_MK2200L.Checked = True
        Me.ctrOp1EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFHigh_MK2200L.Location = New System.Drawing.Point(20, 195)
        Me.ctrOp1EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFHigh_MK2200L.Name = "ctrOp1EFHigh_MK2200L"
        Me.ctrOp1EFHigh_MK2200L.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp1EFHigh_MK2200L.TabIndex = 7
        Me.ctrOp1EFHigh_MK2200L.Text = "Io>>"
        Me.ctrOp1EFHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1EFLow_MK2200L
        '
        Me.ctrOp1EFLow_MK2200L.AutoSize = True
        Me.ctrOp1EFLow_MK2200L.Checked = True
        Me.ctrOp1EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFLow_MK2200L.Location = New System.Drawing.Point(20, 176)
        Me.ctrOp1EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFLow_MK2200L.Name = "ctrOp1EFLow_MK2200L"
        Me.ctrOp1EFLow_MK2200L.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp1EFLow_MK2200L.TabIndex = 6
        Me.ctrOp1EFLow_MK2200L.Text = "Io>"
        Me.ctrOp1EFLow_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1IxHigh_MK2200L
        '
        Me.ctrOp1IxHigh_MK2200L.AutoSize = True
        Me.ctrOp1IxHigh_MK2200L.Checked = True
        Me.ctrOp1IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1IxHigh_MK2200L.Location = New System.Drawing.Point(20, 157)
        Me.ctrOp1IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1IxHigh_MK2200L.Name = "ctrOp1IxHigh_MK2200L"
        Me.ctrOp1IxHigh_MK2200L.Size = New System.Drawing.Size(54, 20)
        Me.ctrOp1IxHigh_MK2200L.TabIndex = 5
        Me.ctrOp1IxHigh_MK2200L.Text = "I>>>"
        Me.ctrOp1IxHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrOp1IHigh_MK2200L
        '
        Me.ctrOp1IHigh_MK2200L.AutoSize = True
        Me.ctrOp1IHigh_MK2200L.Checked = True
        Me.ctrOp1IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1IHigh_MK2200L.Location = New System.Drawing.Point(20, 138)
        Me.ctrOp1IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1IHigh_MK2200L.Name = "ctrOp1IHigh_MK2200L"
        Me.ctrOp1IHigh_MK2200L.Size = New System.Drawing.Size(46, 20)
        Me.ctrOp1IHigh_MK2200L.TabIndex = 4
        Me.ctrOp1IHigh_MK2200L.Text = "I>>"
        Me.ctrOp1IHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(16, 38)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(58, 16)
        Me.Label194.TabIndex = 0
        Me.Label194.Text = "Function"
        '
        'ctrOp1ILow_MK2200L
        '
        Me.ctrOp1ILow_MK2200L.AutoSize = True
        Me.ctrOp1ILow_MK2200L.Checked = True
        Me.ctrOp1ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1ILow_MK2200L.Location = New System.Drawing.Point(20, 119)
        Me.ctrOp1ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1ILow_MK2200L.Name = "ctrOp1ILow_MK2200L"
        Me.ctrOp1ILow_MK2200L.Size = New System.Drawing.Size(38, 20)
        Me.ctrOp1ILow_MK2200L.TabIndex = 3
        Me.ctrOp1ILow_MK2200L.Text = "I>"
        Me.ctrOp1ILow_MK2200L.UseVisualStyleBackColor = True
        '
        'UiTabPage31
        '
        Me.UiTabPage31.Controls.Add(Me.Panel46)
        Me.UiTabPage31.Icon = CType(resources.GetObject("UiTabPage31.Icon"), System.Drawing.Icon)
        Me.UiTabPage31.Key = "MerCs_ELR_Status"
        Me.UiTabPage31.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage31.Name = "UiTabPage31"
        Me.UiTabPage31.Size = New System.Drawing.Size(825, 565)
        Me.UiTabPage31.TabStop = True
        Me.UiTabPage31.Text = "MerCs ELR Status"
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.GroupBox119)
        Me.Panel46.Controls.Add(Me.GroupBox116)
        Me.Panel46.Controls.Add(Me.GroupBox115)
        Me.Panel46.Controls.Add(Me.GroupBox117)
        Me.Panel46.Controls.Add(Me.GroupBox113)
        Me.Panel46.Controls.Add(Me.GroupBox114)
        Me.Panel46.Controls.Add(Me.GroupBox118)
        Me.Panel46.Controls.Add(Me.GroupBox120)
        Me.Panel46.Controls.Add(Me.GroupBox121)
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel46.Location = New System.Drawing.Point(0, 0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(825, 565)
        Me.Panel46.TabIndex = 0
        '
        'GroupBox119
        '
        Me.GroupBox119.Controls.Add(Me.lblDateTimeBlink_MerCsELR)
        Me.GroupBox119.Controls.Add(Me.btnSynAllRelay_MerCsELR)
        Me.GroupBox119.Controls.Add(Me.ctrSynTime_MerCsELR)
        Me.GroupBox119.Controls.Add(Me.lblDateTime_MerCsELR)
        Me.GroupBox119.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox119.Location = New System.Drawing.Point(198, 273)
        Me.GroupBox119.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox119.Name = "GroupBox119"
        Me.GroupBox119.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox119.Size = New System.Drawing.Size(264, 134)
        Me.GroupBox119.TabIndex = 84
        Me.GroupBox119.TabStop = False
        Me.GroupBox119.Text = "PC Date && Time"
        '
        'lblDateTimeBlink_MerCsELR
        '
        Me.lblDateTimeBlink_MerCsELR.AutoSize = True
        Me.lblDateTimeBlink_MerCsELR.BackColor = System.Drawing.Color.Black
        Me.lblDateTimeBlink_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTimeBlink_MerCsELR.Location = New System.Drawing.Point(196, 32)
        Me.lblDateTimeBlink_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTimeBlink_MerCsELR.Name = "lblDateTimeBlink_MerCsELR"
        Me.lblDateTimeBlink_MerCsELR.Size = New System.Drawing.Size(11, 16)
        Me.lblDateTimeBlink_MerCsELR.TabIndex = 26
        Me.lblDateTimeBlink_MerCsELR.Tag = ""
        Me.lblDateTimeBlink_MerCsELR.Text = " "
        '
        'btnSynAllRelay_MerCsELR
        '
        Me.btnSynAllRelay_MerCsELR.Location = New System.Drawing.Point(20, 69)
        Me.btnSynAllRelay_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSynAllRelay_MerCsELR.Name = "btnSynAllRelay_MerCsELR"
        Me.btnSynAllRelay_MerCsELR.Size = New System.Drawing.Size(188, 32)
        Me.btnSynAllRelay_MerCsELR.TabIndex = 25
        Me.btnSynAllRelay_MerCsELR.Text = "Synchronize to Relay"
        Me.btnSynAllRelay_MerCsELR.UseVisualStyleBackColor = True
        '
        'ctrSynTime_MerCsELR
        '
        Me.ctrSynTime_MerCsELR.AutoSize = True
        Me.ctrSynTime_MerCsELR.Checked = True
        Me.ctrSynTime_MerCsELR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrSynTime_MerCsELR.Location = New System.Drawing.Point(24, 64)
        Me.ctrSynTime_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSynTime_MerCsELR.Name = "ctrSynTime_MerCsELR"
        Me.ctrSynTime_MerCsELR.Size = New System.Drawing.Size(139, 19)
        Me.ctrSynTime_MerCsELR.TabIndex = 4
        Me.ctrSynTime_MerCsELR.Text = "Synchronize to Relay"
        Me.ctrSynTime_MerCsELR.UseVisualStyleBackColor = True
        Me.ctrSynTime_MerCsELR.Visible = False
        '
        'lblDateTime_MerCsELR
        '
        Me.lblDateTime_MerCsELR.AutoSize = True
        Me.lblDateTime_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTime_MerCsELR.Location = New System.Drawing.Point(20, 31)
        Me.lblDateTime_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateTime_MerCsELR.Name = "lblDateTime_MerCsELR"
        Me.lblDateTime_MerCsELR.Size = New System.Drawing.Size(65, 13)
        Me.lblDateTime_MerCsELR.TabIndex = 5
        Me.lblDateTime_MerCsELR.Text = "Date && Time"
        '
        'GroupBox116
        '
        Me.GroupBox116.Controls.Add(Me.Label199)
        Me.GroupBox116.Controls.Add(Me.lbl_TL0_Setting_MerCsELR)
        Me.GroupBox116.Controls.Add(Me.Label204)
        Me.GroupBox116.Controls.Add(Me.Label189)
        Me.GroupBox116.Controls.Add(Me.lbl_I0_Setting_MerCs)
        Me.GroupBox116.Controls.Add(Me.Label198)
        Me.GroupBox116.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox116.Location = New System.Drawing.Point(9, 273)
        Me.GroupBox116.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Name = "GroupBox116"
        Me.GroupBox116.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox116.Size = New System.Drawing.Size(179, 109)
        Me.GroupBox116.TabIndex = 83
        Me.GroupBox116.TabStop = False
        Me.GroupBox116.Text = "Real Time"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label199.Location = New System.Drawing.Point(137, 73)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(25, 15)
        Me.Label199.TabIndex = 32
        Me.Label199.Text = "ms"
        '
        'lbl_TL0_Setting_MerCsELR
        '
        Me.lbl_TL0_Setting_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_TL0_Setting_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_TL0_Setting_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_TL0_Setting_MerCsELR.Location = New System.Drawing.Point(85, 68)
        Me.lbl_TL0_Setting_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TL0_Setting_MerCsELR.Name = "lbl_TL0_Setting_MerCsELR"
        Me.lbl_TL0_Setting_MerCsELR.Size = New System.Drawing.Size(49, 25)
        Me.lbl_TL0_Setting_MerCsELR.TabIndex = 31
        Me.lbl_TL0_Setting_MerCsELR.Text = "0.00"
        Me.lbl_TL0_Setting_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label204.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label204.Location = New System.Drawing.Point(20, 72)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(64, 15)
        Me.Label204.TabIndex = 30
        Me.Label204.Text = "tlo Setting:"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label189.Location = New System.Drawing.Point(137, 40)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(25, 15)
        Me.Label189.TabIndex = 29
        Me.Label189.Text = "mA"
        '
        'lbl_I0_Setting_MerCs
        '
        Me.lbl_I0_Setting_MerCs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Setting_MerCs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Setting_MerCs.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_Setting_MerCs.Location = New System.Drawing.Point(85, 36)
        Me.lbl_I0_Setting_MerCs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Setting_MerCs.Name = "lbl_I0_Setting_MerCs"
        Me.lbl_I0_Setting_MerCs.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Setting_MerCs.TabIndex = 28
        Me.lbl_I0_Setting_MerCs.Text = "0.00"
        Me.lbl_I0_Setting_MerCs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label198.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label198.Location = New System.Drawing.Point(20, 40)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(64, 15)
        Me.Label198.TabIndex = 27
        Me.Label198.Text = "Io Setting: "
        '
        'GroupBox115
        '
        Me.GroupBox115.Controls.Add(Me.lblCurrDetectionMode_MerCsELR)
        Me.GroupBox115.Controls.Add(Me.lblOperatingFreq_MerCsELR)
        Me.GroupBox115.Controls.Add(Me.lblContactMode_MerCsELR)
        Me.GroupBox115.Controls.Add(Me.Label168)
        Me.GroupBox115.Controls.Add(Me.Label200)
        Me.GroupBox115.Controls.Add(Me.Label201)
        Me.GroupBox115.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox115.Location = New System.Drawing.Point(194, 142)
        Me.GroupBox115.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Name = "GroupBox115"
        Me.GroupBox115.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox115.Size = New System.Drawing.Size(266, 123)
        Me.GroupBox115.TabIndex = 82
        Me.GroupBox115.TabStop = False
        Me.GroupBox115.Text = "DIPSW Status"
        '
        'lblCurrDetectionMode_MerCsELR
        '
        Me.lblCurrDetectionMode_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCurrDetectionMode_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrDetectionMode_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrDetectionMode_MerCsELR.Location = New System.Drawing.Point(154, 82)
        Me.lblCurrDetectionMode_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCurrDetectionMode_MerCsELR.Name = "lblCurrDetectionMode_MerCsELR"
        Me.lblCurrDetectionMode_MerCsELR.Size = New System.Drawing.Size(104, 25)
        Me.lblCurrDetectionMode_MerCsELR.TabIndex = 101
        Me.lblCurrDetectionMode_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOperatingFreq_MerCsELR
        '
        Me.lblOperatingFreq_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblOperatingFreq_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOperatingFreq_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatingFreq_MerCsELR.Location = New System.Drawing.Point(154, 54)
        Me.lblOperatingFreq_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOperatingFreq_MerCsELR.Name = "lblOperatingFreq_MerCsELR"
        Me.lblOperatingFreq_MerCsELR.Size = New System.Drawing.Size(104, 25)
        Me.lblOperatingFreq_MerCsELR.TabIndex = 100
        Me.lblOperatingFreq_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblContactMode_MerCsELR
        '
        Me.lblContactMode_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblContactMode_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContactMode_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactMode_MerCsELR.Location = New System.Drawing.Point(154, 26)
        Me.lblContactMode_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblContactMode_MerCsELR.Name = "lblContactMode_MerCsELR"
        Me.lblContactMode_MerCsELR.Size = New System.Drawing.Size(104, 25)
        Me.lblContactMode_MerCsELR.TabIndex = 99
        Me.lblContactMode_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(5, 86)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(139, 15)
        Me.Label168.TabIndex = 98
        Me.Label168.Text = "Current Detection Mode:"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.Location = New System.Drawing.Point(5, 59)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(124, 15)
        Me.Label200.TabIndex = 89
        Me.Label200.Text = "Operating Frequency:"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.Location = New System.Drawing.Point(5, 32)
        Me.Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(85, 15)
        Me.Label201.TabIndex = 88
        Me.Label201.Text = "Contact Mode:"
        '
        'GroupBox117
        '
        Me.GroupBox117.Controls.Add(Me.Label218)
        Me.GroupBox117.Controls.Add(Me.Label220)
        Me.GroupBox117.Controls.Add(Me.Label231)
        Me.GroupBox117.Controls.Add(Me.lblZipTrip_MerCsELR)
        Me.GroupBox117.Controls.Add(Me.lblRTCError_MerCsELR)
        Me.GroupBox117.Controls.Add(Me.lblEEPROM_MerCsELR)
        Me.GroupBox117.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox117.Location = New System.Drawing.Point(9, 142)
        Me.GroupBox117.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Name = "GroupBox117"
        Me.GroupBox117.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox117.Size = New System.Drawing.Size(177, 123)
        Me.GroupBox117.TabIndex = 17
        Me.GroupBox117.TabStop = False
        Me.GroupBox117.Text = "System Status"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.Location = New System.Drawing.Point(28, 36)
        Me.Label218.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(57, 15)
        Me.Label218.TabIndex = 90
        Me.Label218.Text = "ZCT Trip:"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.Location = New System.Drawing.Point(28, 80)
        Me.Label220.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(61, 15)
        Me.Label220.TabIndex = 93
        Me.Label220.Text = "EEPROM:"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.Location = New System.Drawing.Point(28, 59)
        Me.Label231.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(65, 15)
        Me.Label231.TabIndex = 92
        Me.Label231.Text = "RTC Error:"
        '
        'lblZipTrip_MerCsELR
        '
        Me.lblZipTrip_MerCsELR.AutoSize = True
        Me.lblZipTrip_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZipTrip_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZipTrip_MerCsELR.Location = New System.Drawing.Point(122, 34)
        Me.lblZipTrip_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZipTrip_MerCsELR.Name = "lblZipTrip_MerCsELR"
        Me.lblZipTrip_MerCsELR.Size = New System.Drawing.Size(24, 17)
        Me.lblZipTrip_MerCsELR.TabIndex = 77
        Me.lblZipTrip_MerCsELR.Text = _OFF
        '
        'lblRTCError_MerCsELR
        '
        Me.lblRTCError_MerCsELR.AutoSize = True
        Me.lblRTCError_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRTCError_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRTCError_MerCsELR.Location = New System.Drawing.Point(122, 57)
        Me.lblRTCError_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRTCError_MerCsELR.Name = "lblRTCError_MerCsELR"
        Me.lblRTCError_MerCsELR.Size = New System.Drawing.Size(24, 17)
        Me.lblRTCError_MerCsELR.TabIndex = 78
        Me.lblRTCError_MerCsELR.Text = _OFF
        '
        'lblEEPROM_MerCsELR
        '
        Me.lblEEPROM_MerCsELR.AutoSize = True
    End Sub

End Class
