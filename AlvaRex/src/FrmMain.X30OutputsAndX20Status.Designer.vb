Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.lblSecRly4Out_X30.Location = New System.Drawing.Point(155, 277)
        Me.lblSecRly4Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecRly4Out_X30.Name = "lblSecRly4Out_X30"
        Me.lblSecRly4Out_X30.Size = New System.Drawing.Size(15, 16)
        Me.lblSecRly4Out_X30.TabIndex = 26
        Me.lblSecRly4Out_X30.Text = "s"
        Me.lblSecRly4Out_X30.Visible = False
        '
        'ctrOp4TCS_X30
        '
        Me.ctrOp4TCS_X30.AutoSize = True
        Me.ctrOp4TCS_X30.Checked = True
        Me.ctrOp4TCS_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4TCS_X30.Location = New System.Drawing.Point(22, 214)
        Me.ctrOp4TCS_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4TCS_X30.Name = "ctrOp4TCS_X30"
        Me.ctrOp4TCS_X30.Size = New System.Drawing.Size(98, 20)
        Me.ctrOp4TCS_X30.TabIndex = 7
        Me.ctrOp4TCS_X30.Text = "TCS (Alarm)"
        Me.ctrOp4TCS_X30.UseVisualStyleBackColor = True
        Me.ctrOp4TCS_X30.Visible = False
        '
        'ctrOp4CBFP_Dly_X30
        '
        Me.ctrOp4CBFP_Dly_X30.DecimalPlaces = 2
        Me.ctrOp4CBFP_Dly_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp4CBFP_Dly_X30.Location = New System.Drawing.Point(86, 275)
        Me.ctrOp4CBFP_Dly_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4CBFP_Dly_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp4CBFP_Dly_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp4CBFP_Dly_X30.Name = "ctrOp4CBFP_Dly_X30"
        Me.ctrOp4CBFP_Dly_X30.Size = New System.Drawing.Size(67, 22)
        Me.ctrOp4CBFP_Dly_X30.TabIndex = 13
        Me.ctrOp4CBFP_Dly_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp4CBFP_Dly_X30.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp4CBFP_Dly_X30.Visible = False
        '
        'ctrOp4Control_X30
        '
        Me.ctrOp4Control_X30.AutoSize = True
        Me.ctrOp4Control_X30.Checked = True
        Me.ctrOp4Control_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Control_X30.Location = New System.Drawing.Point(22, 195)
        Me.ctrOp4Control_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Control_X30.Name = "ctrOp4Control_X30"
        Me.ctrOp4Control_X30.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp4Control_X30.TabIndex = 6
        Me.ctrOp4Control_X30.Text = "Remote"
        Me.ctrOp4Control_X30.UseVisualStyleBackColor = True
        Me.ctrOp4Control_X30.Visible = False
        '
        'lblDelayRly4Out_X30
        '
        Me.lblDelayRly4Out_X30.AutoSize = True
        Me.lblDelayRly4Out_X30.Location = New System.Drawing.Point(18, 278)
        Me.lblDelayRly4Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayRly4Out_X30.Name = "lblDelayRly4Out_X30"
        Me.lblDelayRly4Out_X30.Size = New System.Drawing.Size(41, 16)
        Me.lblDelayRly4Out_X30.TabIndex = 13
        Me.lblDelayRly4Out_X30.Text = "Delay"
        Me.lblDelayRly4Out_X30.Visible = False
        '
        'ctrOp4Aux2_X30
        '
        Me.ctrOp4Aux2_X30.AutoSize = True
        Me.ctrOp4Aux2_X30.Checked = True
        Me.ctrOp4Aux2_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Aux2_X30.Location = New System.Drawing.Point(22, 176)
        Me.ctrOp4Aux2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Aux2_X30.Name = "ctrOp4Aux2_X30"
        Me.ctrOp4Aux2_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp4Aux2_X30.TabIndex = 5
        Me.ctrOp4Aux2_X30.Text = "Aux 2"
        Me.ctrOp4Aux2_X30.UseVisualStyleBackColor = True
        Me.ctrOp4Aux2_X30.Visible = False
        '
        'ctrOp4Aux1_X30
        '
        Me.ctrOp4Aux1_X30.AutoSize = True
        Me.ctrOp4Aux1_X30.Checked = True
        Me.ctrOp4Aux1_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Aux1_X30.Location = New System.Drawing.Point(22, 157)
        Me.ctrOp4Aux1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Aux1_X30.Name = "ctrOp4Aux1_X30"
        Me.ctrOp4Aux1_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp4Aux1_X30.TabIndex = 4
        Me.ctrOp4Aux1_X30.Text = "Aux 1"
        Me.ctrOp4Aux1_X30.UseVisualStyleBackColor = True
        Me.ctrOp4Aux1_X30.Visible = False
        '
        'ctrOp4Func_X30
        '
        Me.ctrOp4Func_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp4Func_X30.FormattingEnabled = True
        Me.ctrOp4Func_X30.Location = New System.Drawing.Point(84, 34)
        Me.ctrOp4Func_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Func_X30.Name = "ctrOp4Func_X30"
        Me.ctrOp4Func_X30.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp4Func_X30.TabIndex = 0
        '
        'ctrOp4EFHigh_X30
        '
        Me.ctrOp4EFHigh_X30.AutoSize = True
        Me.ctrOp4EFHigh_X30.Checked = True
        Me.ctrOp4EFHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4EFHigh_X30.Location = New System.Drawing.Point(22, 138)
        Me.ctrOp4EFHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4EFHigh_X30.Name = "ctrOp4EFHigh_X30"
        Me.ctrOp4EFHigh_X30.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp4EFHigh_X30.TabIndex = 3
        Me.ctrOp4EFHigh_X30.Text = "Io>>"
        Me.ctrOp4EFHigh_X30.UseVisualStyleBackColor = True
        Me.ctrOp4EFHigh_X30.Visible = False
        '
        'lblFunRly4Out_X30
        '
        Me.lblFunRly4Out_X30.AutoSize = True
        Me.lblFunRly4Out_X30.Location = New System.Drawing.Point(16, 38)
        Me.lblFunRly4Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunRly4Out_X30.Name = "lblFunRly4Out_X30"
        Me.lblFunRly4Out_X30.Size = New System.Drawing.Size(58, 16)
        Me.lblFunRly4Out_X30.TabIndex = 23
        Me.lblFunRly4Out_X30.Text = "Function"
        '
        'ctrOp4EFLow_X30
        '
        Me.ctrOp4EFLow_X30.AutoSize = True
        Me.ctrOp4EFLow_X30.Checked = True
        Me.ctrOp4EFLow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4EFLow_X30.Location = New System.Drawing.Point(22, 119)
        Me.ctrOp4EFLow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4EFLow_X30.Name = "ctrOp4EFLow_X30"
        Me.ctrOp4EFLow_X30.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp4EFLow_X30.TabIndex = 2
        Me.ctrOp4EFLow_X30.Text = "Io>"
        Me.ctrOp4EFLow_X30.UseVisualStyleBackColor = True
        Me.ctrOp4EFLow_X30.Visible = False
        '
        'GrpBoxRly3Out_X30
        '
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.Label261)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3CBFP_InclAux_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3Rst_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.lblResetRly3Out_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.lblSecRly3Out_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3TCS_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3CBFP_Dly_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3Control_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.lblDelayRly3Out_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3Aux2_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3Aux1_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3Func_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3EFHigh_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.lblFunRly3Out_X30)
        Me.GrpBoxRly3Out_X30.Controls.Add(Me.ctrOp3EFLow_X30)
        Me.GrpBoxRly3Out_X30.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRly3Out_X30.Location = New System.Drawing.Point(402, 21)
        Me.GrpBoxRly3Out_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly3Out_X30.Name = "GrpBoxRly3Out_X30"
        Me.GrpBoxRly3Out_X30.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly3Out_X30.Size = New System.Drawing.Size(185, 331)
        Me.GrpBoxRly3Out_X30.TabIndex = 44
        Me.GrpBoxRly3Out_X30.TabStop = False
        Me.GrpBoxRly3Out_X30.Text = "Relay 3"
        Me.GrpBoxRly3Out_X30.Visible = False
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(205, 463)
        Me.Label261.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(15, 16)
        Me.Label261.TabIndex = 19
        Me.Label261.Text = "s"
        '
        'ctrOp3CBFP_InclAux_X30
        '
        Me.ctrOp3CBFP_InclAux_X30.AutoSize = True
        Me.ctrOp3CBFP_InclAux_X30.Checked = True
        Me.ctrOp3CBFP_InclAux_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3CBFP_InclAux_X30.Location = New System.Drawing.Point(22, 233)
        Me.ctrOp3CBFP_InclAux_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3CBFP_InclAux_X30.Name = "ctrOp3CBFP_InclAux_X30"
        Me.ctrOp3CBFP_InclAux_X30.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp3CBFP_InclAux_X30.TabIndex = 8
        Me.ctrOp3CBFP_InclAux_X30.Text = "Include Aux"
        Me.ctrOp3CBFP_InclAux_X30.UseVisualStyleBackColor = True
        Me.ctrOp3CBFP_InclAux_X30.Visible = False
        '
        'ctrOp3Rst_X30
        '
        Me.ctrOp3Rst_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp3Rst_X30.FormattingEnabled = True
        Me.ctrOp3Rst_X30.Location = New System.Drawing.Point(84, 64)
        Me.ctrOp3Rst_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Rst_X30.Name = "ctrOp3Rst_X30"
        Me.ctrOp3Rst_X30.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp3Rst_X30.TabIndex = 1
        Me.ctrOp3Rst_X30.Visible = False
        '
        'lblResetRly3Out_X30
        '
        Me.lblResetRly3Out_X30.AutoSize = True
        Me.lblResetRly3Out_X30.Location = New System.Drawing.Point(16, 68)
        Me.lblResetRly3Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResetRly3Out_X30.Name = "lblResetRly3Out_X30"
        Me.lblResetRly3Out_X30.Size = New System.Drawing.Size(42, 16)
        Me.lblResetRly3Out_X30.TabIndex = 25
        Me.lblResetRly3Out_X30.Text = "Reset"
        Me.lblResetRly3Out_X30.Visible = False
        '
        'lblSecRly3Out_X30
        '
        Me.lblSecRly3Out_X30.AutoSize = True
        Me.lblSecRly3Out_X30.Location = New System.Drawing.Point(155, 277)
        Me.lblSecRly3Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecRly3Out_X30.Name = "lblSecRly3Out_X30"
        Me.lblSecRly3Out_X30.Size = New System.Drawing.Size(15, 16)
        Me.lblSecRly3Out_X30.TabIndex = 26
        Me.lblSecRly3Out_X30.Text = "s"
        Me.lblSecRly3Out_X30.Visible = False
        '
        'ctrOp3TCS_X30
        '
        Me.ctrOp3TCS_X30.AutoSize = True
        Me.ctrOp3TCS_X30.Checked = True
        Me.ctrOp3TCS_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3TCS_X30.Location = New System.Drawing.Point(22, 214)
        Me.ctrOp3TCS_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3TCS_X30.Name = "ctrOp3TCS_X30"
        Me.ctrOp3TCS_X30.Size = New System.Drawing.Size(98, 20)
        Me.ctrOp3TCS_X30.TabIndex = 7
        Me.ctrOp3TCS_X30.Text = "TCS (Alarm)"
        Me.ctrOp3TCS_X30.UseVisualStyleBackColor = True
        Me.ctrOp3TCS_X30.Visible = False
        '
        'ctrOp3CBFP_Dly_X30
        '
        Me.ctrOp3CBFP_Dly_X30.DecimalPlaces = 2
        Me.ctrOp3CBFP_Dly_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp3CBFP_Dly_X30.Location = New System.Drawing.Point(86, 275)
        Me.ctrOp3CBFP_Dly_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3CBFP_Dly_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp3CBFP_Dly_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp3CBFP_Dly_X30.Name = "ctrOp3CBFP_Dly_X30"
        Me.ctrOp3CBFP_Dly_X30.Size = New System.Drawing.Size(67, 22)
        Me.ctrOp3CBFP_Dly_X30.TabIndex = 13
        Me.ctrOp3CBFP_Dly_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp3CBFP_Dly_X30.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp3CBFP_Dly_X30.Visible = False
        '
        'ctrOp3Control_X30
        '
        Me.ctrOp3Control_X30.AutoSize = True
        Me.ctrOp3Control_X30.Checked = True
        Me.ctrOp3Control_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Control_X30.Location = New System.Drawing.Point(22, 195)
        Me.ctrOp3Control_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Control_X30.Name = "ctrOp3Control_X30"
        Me.ctrOp3Control_X30.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp3Control_X30.TabIndex = 6
        Me.ctrOp3Control_X30.Text = "Remote"
        Me.ctrOp3Control_X30.UseVisualStyleBackColor = True
        Me.ctrOp3Control_X30.Visible = False
        '
        'lblDelayRly3Out_X30
        '
        Me.lblDelayRly3Out_X30.AutoSize = True
        Me.lblDelayRly3Out_X30.Location = New System.Drawing.Point(18, 278)
        Me.lblDelayRly3Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayRly3Out_X30.Name = "lblDelayRly3Out_X30"
        Me.lblDelayRly3Out_X30.Size = New System.Drawing.Size(41, 16)
        Me.lblDelayRly3Out_X30.TabIndex = 13
        Me.lblDelayRly3Out_X30.Text = "Delay"
        Me.lblDelayRly3Out_X30.Visible = False
        '
        'ctrOp3Aux2_X30
        '
        Me.ctrOp3Aux2_X30.AutoSize = True
        Me.ctrOp3Aux2_X30.Checked = True
        Me.ctrOp3Aux2_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Aux2_X30.Location = New System.Drawing.Point(22, 176)
        Me.ctrOp3Aux2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Aux2_X30.Name = "ctrOp3Aux2_X30"
        Me.ctrOp3Aux2_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp3Aux2_X30.TabIndex = 5
        Me.ctrOp3Aux2_X30.Text = "Aux 2"
        Me.ctrOp3Aux2_X30.UseVisualStyleBackColor = True
        Me.ctrOp3Aux2_X30.Visible = False
        '
        'ctrOp3Aux1_X30
        '
        Me.ctrOp3Aux1_X30.AutoSize = True
        Me.ctrOp3Aux1_X30.Checked = True
        Me.ctrOp3Aux1_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Aux1_X30.Location = New System.Drawing.Point(22, 157)
        Me.ctrOp3Aux1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Aux1_X30.Name = "ctrOp3Aux1_X30"
        Me.ctrOp3Aux1_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp3Aux1_X30.TabIndex = 4
        Me.ctrOp3Aux1_X30.Text = "Aux 1"
        Me.ctrOp3Aux1_X30.UseVisualStyleBackColor = True
        Me.ctrOp3Aux1_X30.Visible = False
        '
        'ctrOp3Func_X30
        '
        Me.ctrOp3Func_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp3Func_X30.FormattingEnabled = True
        Me.ctrOp3Func_X30.Location = New System.Drawing.Point(84, 34)
        Me.ctrOp3Func_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Func_X30.Name = "ctrOp3Func_X30"
        Me.ctrOp3Func_X30.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp3Func_X30.TabIndex = 0
        '
        'ctrOp3EFHigh_X30
        '
        Me.ctrOp3EFHigh_X30.AutoSize = True
        Me.ctrOp3EFHigh_X30.Checked = True
        Me.ctrOp3EFHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3EFHigh_X30.Location = New System.Drawing.Point(22, 138)
        Me.ctrOp3EFHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3EFHigh_X30.Name = "ctrOp3EFHigh_X30"
        Me.ctrOp3EFHigh_X30.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp3EFHigh_X30.TabIndex = 3
        Me.ctrOp3EFHigh_X30.Text = "Io>>"
        Me.ctrOp3EFHigh_X30.UseVisualStyleBackColor = True
        Me.ctrOp3EFHigh_X30.Visible = False
        '
        'lblFunRly3Out_X30
        '
        Me.lblFunRly3Out_X30.AutoSize = True
        Me.lblFunRly3Out_X30.Location = New System.Drawing.Point(16, 38)
        Me.lblFunRly3Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunRly3Out_X30.Name = "lblFunRly3Out_X30"
        Me.lblFunRly3Out_X30.Size = New System.Drawing.Size(58, 16)
        Me.lblFunRly3Out_X30.TabIndex = 23
        Me.lblFunRly3Out_X30.Text = "Function"
        '
        'ctrOp3EFLow_X30
        '
        Me.ctrOp3EFLow_X30.AutoSize = True
        Me.ctrOp3EFLow_X30.Checked = True
        Me.ctrOp3EFLow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3EFLow_X30.Location = New System.Drawing.Point(22, 119)
        Me.ctrOp3EFLow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3EFLow_X30.Name = "ctrOp3EFLow_X30"
        Me.ctrOp3EFLow_X30.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp3EFLow_X30.TabIndex = 2
        Me.ctrOp3EFLow_X30.Text = "Io>"
        Me.ctrOp3EFLow_X30.UseVisualStyleBackColor = True
        Me.ctrOp3EFLow_X30.Visible = False
        '
        'btnWriteOutputSet_X30
        '
        Me.btnWriteOutputSet_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteOutputSet_X30.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteOutputSet_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteOutputSet_X30.Name = "btnWriteOutputSet_X30"
        Me.btnWriteOutputSet_X30.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteOutputSet_X30.TabIndex = 43
        Me.btnWriteOutputSet_X30.Text = "Write Output Settings"
        Me.btnWriteOutputSet_X30.UseVisualStyleBackColor = True
        '
        'GrpBoxRly2Out_X30
        '
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2Dmd_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2Thml_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2IxHigh_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2IHigh_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2ILow_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.Label369)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2CBFP_InclAux_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2Rst_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.lblResetRly2Out_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.lblSecRly2Out_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2TCS_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2CBFP_Dly_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2Control_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.lblDelayRly2Out_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2Aux2_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2Aux1_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2Func_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2EFHigh_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.lblFunRly2Out_X30)
        Me.GrpBoxRly2Out_X30.Controls.Add(Me.ctrOp2EFLow_X30)
        Me.GrpBoxRly2Out_X30.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRly2Out_X30.Location = New System.Drawing.Point(201, 21)
        Me.GrpBoxRly2Out_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly2Out_X30.Name = "GrpBoxRly2Out_X30"
        Me.GrpBoxRly2Out_X30.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly2Out_X30.Size = New System.Drawing.Size(185, 399)
        Me.GrpBoxRly2Out_X30.TabIndex = 40
        Me.GrpBoxRly2Out_X30.TabStop = False
        Me.GrpBoxRly2Out_X30.Text = "Relay 2"
        '
        'ctrOp2Dmd_X30
        '
        Me.ctrOp2Dmd_X30.AutoSize = True
        Me.ctrOp2Dmd_X30.Checked = True
        Me.ctrOp2Dmd_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Dmd_X30.Location = New System.Drawing.Point(19, 290)
        Me.ctrOp2Dmd_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Dmd_X30.Name = "ctrOp2Dmd_X30"
        Me.ctrOp2Dmd_X30.Size = New System.Drawing.Size(121, 20)
        Me.ctrOp2Dmd_X30.TabIndex = 33
        Me.ctrOp2Dmd_X30.Text = "Demand (Alarm)"
        Me.ctrOp2Dmd_X30.UseVisualStyleBackColor = True
        Me.ctrOp2Dmd_X30.Visible = False
        '
        'ctrOp2Thml_X30
        '
        Me.ctrOp2Thml_X30.AutoSize = True
        Me.ctrOp2Thml_X30.Checked = True
        Me.ctrOp2Thml_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Thml_X30.Location = New System.Drawing.Point(19, 214)
        Me.ctrOp2Thml_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Thml_X30.Name = "ctrOp2Thml_X30"
        Me.ctrOp2Thml_X30.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp2Thml_X30.TabIndex = 32
        Me.ctrOp2Thml_X30.Text = "Thermal OL"
        Me.ctrOp2Thml_X30.UseVisualStyleBackColor = True
        '
        'ctrOp2IxHigh_X30
        '
        Me.ctrOp2IxHigh_X30.AutoSize = True
        Me.ctrOp2IxHigh_X30.Checked = True
        Me.ctrOp2IxHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2IxHigh_X30.Location = New System.Drawing.Point(19, 157)
        Me.ctrOp2IxHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2IxHigh_X30.Name = "ctrOp2IxHigh_X30"
        Me.ctrOp2IxHigh_X30.Size = New System.Drawing.Size(54, 20)
        Me.ctrOp2IxHigh_X30.TabIndex = 31
        Me.ctrOp2IxHigh_X30.Text = "I>>>"
        Me.ctrOp2IxHigh_X30.UseVisualStyleBackColor = True
        '
        'ctrOp2IHigh_X30
        '
        Me.ctrOp2IHigh_X30.AutoSize = True
        Me.ctrOp2IHigh_X30.Checked = True
        Me.ctrOp2IHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2IHigh_X30.Location = New System.Drawing.Point(19, 138)
        Me.ctrOp2IHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2IHigh_X30.Name = "ctrOp2IHigh_X30"
        Me.ctrOp2IHigh_X30.Size = New System.Drawing.Size(46, 20)
        Me.ctrOp2IHigh_X30.TabIndex = 30
        Me.ctrOp2IHigh_X30.Text = "I>>"
        Me.ctrOp2IHigh_X30.UseVisualStyleBackColor = True
        '
        'ctrOp2ILow_X30
        '
        Me.ctrOp2ILow_X30.AutoSize = True
        Me.ctrOp2ILow_X30.Checked = True
        Me.ctrOp2ILow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2ILow_X30.Location = New System.Drawing.Point(19, 119)
        Me.ctrOp2ILow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2ILow_X30.Name = "ctrOp2ILow_X30"
        Me.ctrOp2ILow_X30.Size = New System.Drawing.Size(38, 20)
        Me.ctrOp2ILow_X30.TabIndex = 29
        Me.ctrOp2ILow_X30.Text = "I>"
        Me.ctrOp2ILow_X30.UseVisualStyleBackColor = True
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(205, 463)
        Me.Label369.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(15, 16)
        Me.Label369.TabIndex = 19
        Me.Label369.Text = "s"
        '
        'ctrOp2CBFP_InclAux_X30
        '
        Me.ctrOp2CBFP_InclAux_X30.AutoSize = True
        Me.ctrOp2CBFP_InclAux_X30.Checked = True
        Me.ctrOp2CBFP_InclAux_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2CBFP_InclAux_X30.Location = New System.Drawing.Point(19, 308)
        Me.ctrOp2CBFP_InclAux_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFP_InclAux_X30.Name = "ctrOp2CBFP_InclAux_X30"
        Me.ctrOp2CBFP_InclAux_X30.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp2CBFP_InclAux_X30.TabIndex = 8
        Me.ctrOp2CBFP_InclAux_X30.Text = "Include Aux"
        Me.ctrOp2CBFP_InclAux_X30.UseVisualStyleBackColor = True
        Me.ctrOp2CBFP_InclAux_X30.Visible = False
        '
        'ctrOp2Rst_X30
        '
        Me.ctrOp2Rst_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp2Rst_X30.FormattingEnabled = True
        Me.ctrOp2Rst_X30.Location = New System.Drawing.Point(84, 64)
        Me.ctrOp2Rst_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Rst_X30.Name = "ctrOp2Rst_X30"
        Me.ctrOp2Rst_X30.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp2Rst_X30.TabIndex = 1
        Me.ctrOp2Rst_X30.Visible = False
        '
        'lblResetRly2Out_X30
        '
        Me.lblResetRly2Out_X30.AutoSize = True
        Me.lblResetRly2Out_X30.Location = New System.Drawing.Point(16, 68)
        Me.lblResetRly2Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResetRly2Out_X30.Name = "lblResetRly2Out_X30"
        Me.lblResetRly2Out_X30.Size = New System.Drawing.Size(42, 16)
        Me.lblResetRly2Out_X30.TabIndex = 25
        Me.lblResetRly2Out_X30.Text = "Reset"
        '
        'lblSecRly2Out_X30
        '
        Me.lblSecRly2Out_X30.AutoSize = True
        Me.lblSecRly2Out_X30.Location = New System.Drawing.Point(152, 353)
        Me.lblSecRly2Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecRly2Out_X30.Name = "lblSecRly2Out_X30"
        Me.lblSecRly2Out_X30.Size = New System.Drawing.Size(15, 16)
        Me.lblSecRly2Out_X30.TabIndex = 26
        Me.lblSecRly2Out_X30.Text = "s"
        Me.lblSecRly2Out_X30.Visible = False
        '
        'ctrOp2TCS_X30
        '
        Me.ctrOp2TCS_X30.AutoSize = True
        Me.ctrOp2TCS_X30.Checked = True
        Me.ctrOp2TCS_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2TCS_X30.Location = New System.Drawing.Point(19, 271)
        Me.ctrOp2TCS_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2TCS_X30.Name = "ctrOp2TCS_X30"
        Me.ctrOp2TCS_X30.Size = New System.Drawing.Size(98, 20)
        Me.ctrOp2TCS_X30.TabIndex = 7
        Me.ctrOp2TCS_X30.Text = "TCS (Alarm)"
        Me.ctrOp2TCS_X30.UseVisualStyleBackColor = True
        Me.ctrOp2TCS_X30.Visible = False
        '
        'ctrOp2CBFP_Dly_X30
        '
        Me.ctrOp2CBFP_Dly_X30.DecimalPlaces = 2
        Me.ctrOp2CBFP_Dly_X30.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_X30.Location = New System.Drawing.Point(83, 350)
        Me.ctrOp2CBFP_Dly_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFP_Dly_X30.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp2CBFP_Dly_X30.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_X30.Name = "ctrOp2CBFP_Dly_X30"
        Me.ctrOp2CBFP_Dly_X30.Size = New System.Drawing.Size(67, 22)
        Me.ctrOp2CBFP_Dly_X30.TabIndex = 13
        Me.ctrOp2CBFP_Dly_X30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp2CBFP_Dly_X30.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_X30.Visible = False
        '
        'ctrOp2Control_X30
        '
        Me.ctrOp2Control_X30.AutoSize = True
        Me.ctrOp2Control_X30.Checked = True
        Me.ctrOp2Control_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Control_X30.Location = New System.Drawing.Point(19, 252)
        Me.ctrOp2Control_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Control_X30.Name = "ctrOp2Control_X30"
        Me.ctrOp2Control_X30.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp2Control_X30.TabIndex = 6
        Me.ctrOp2Control_X30.Text = "Remote"
        Me.ctrOp2Control_X30.UseVisualStyleBackColor = True
        Me.ctrOp2Control_X30.Visible = False
        '
        'lblDelayRly2Out_X30
        '
        Me.lblDelayRly2Out_X30.AutoSize = True
        Me.lblDelayRly2Out_X30.Location = New System.Drawing.Point(15, 353)
        Me.lblDelayRly2Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayRly2Out_X30.Name = "lblDelayRly2Out_X30"
        Me.lblDelayRly2Out_X30.Size = New System.Drawing.Size(41, 16)
        Me.lblDelayRly2Out_X30.TabIndex = 13
        Me.lblDelayRly2Out_X30.Text = "Delay"
        Me.lblDelayRly2Out_X30.Visible = False
        '
        'ctrOp2Aux2_X30
        '
        Me.ctrOp2Aux2_X30.AutoSize = True
        Me.ctrOp2Aux2_X30.Checked = True
        Me.ctrOp2Aux2_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Aux2_X30.Location = New System.Drawing.Point(19, 327)
        Me.ctrOp2Aux2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Aux2_X30.Name = "ctrOp2Aux2_X30"
        Me.ctrOp2Aux2_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp2Aux2_X30.TabIndex = 5
        Me.ctrOp2Aux2_X30.Text = "Aux 2"
        Me.ctrOp2Aux2_X30.UseVisualStyleBackColor = True
        Me.ctrOp2Aux2_X30.Visible = False
        '
        'ctrOp2Aux1_X30
        '
        Me.ctrOp2Aux1_X30.AutoSize = True
        Me.ctrOp2Aux1_X30.Checked = True
        Me.ctrOp2Aux1_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Aux1_X30.Location = New System.Drawing.Point(19, 233)
        Me.ctrOp2Aux1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Aux1_X30.Name = "ctrOp2Aux1_X30"
        Me.ctrOp2Aux1_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp2Aux1_X30.TabIndex = 4
        Me.ctrOp2Aux1_X30.Text = "Aux 1"
        Me.ctrOp2Aux1_X30.UseVisualStyleBackColor = True
        Me.ctrOp2Aux1_X30.Visible = False
        '
        'ctrOp2Func_X30
        '
        Me.ctrOp2Func_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp2Func_X30.FormattingEnabled = True
        Me.ctrOp2Func_X30.Location = New System.Drawing.Point(84, 34)
        Me.ctrOp2Func_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Func_X30.Name = "ctrOp2Func_X30"
        Me.ctrOp2Func_X30.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp2Func_X30.TabIndex = 0
        '
        'ctrOp2EFHigh_X30
        '
        Me.ctrOp2EFHigh_X30.AutoSize = True
        Me.ctrOp2EFHigh_X30.Checked = True
        Me.ctrOp2EFHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2EFHigh_X30.Location = New System.Drawing.Point(19, 195)
        Me.ctrOp2EFHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2EFHigh_X30.Name = "ctrOp2EFHigh_X30"
        Me.ctrOp2EFHigh_X30.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp2EFHigh_X30.TabIndex = 3
        Me.ctrOp2EFHigh_X30.Text = "Io>>"
        Me.ctrOp2EFHigh_X30.UseVisualStyleBackColor = True
        Me.ctrOp2EFHigh_X30.Visible = False
        '
        'lblFunRly2Out_X30
        '
        Me.lblFunRly2Out_X30.AutoSize = True
        Me.lblFunRly2Out_X30.Location = New System.Drawing.Point(16, 38)
        Me.lblFunRly2Out_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunRly2Out_X30.Name = "lblFunRly2Out_X30"
        Me.lblFunRly2Out_X30.Size = New System.Drawing.Size(58, 16)
        Me.lblFunRly2Out_X30.TabIndex = 23
        Me.lblFunRly2Out_X30.Text = "Function"
        '
        'ctrOp2EFLow_X30
        '
        Me.ctrOp2EFLow_X30.AutoSize = True
        Me.ctrOp2EFLow_X30.Checked = True
        Me.ctrOp2EFLow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2EFLow_X30.Location = New System.Drawing.Point(19, 176)
        Me.ctrOp2EFLow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2EFLow_X30.Name = "ctrOp2EFLow_X30"
        Me.ctrOp2EFLow_X30.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp2EFLow_X30.TabIndex = 2
        Me.ctrOp2EFLow_X30.Text = "Io>"
        Me.ctrOp2EFLow_X30.UseVisualStyleBackColor = True
        Me.ctrOp2EFLow_X30.Visible = False
        '
        'GrpBoxRly1Out_X30
        '
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1Thml_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1IxHigh_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1IHigh_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1ILow_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.Label374)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.Label375)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1Rst_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.Label376)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1Control_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1Aux2_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1Aux1_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1EFHigh_X30)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.Label377)
        Me.GrpBoxRly1Out_X30.Controls.Add(Me.ctrOp1EFLow_X30)
        Me.GrpBoxRly1Out_X30.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRly1Out_X30.Location = New System.Drawing.Point(9, 21)
        Me.GrpBoxRly1Out_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly1Out_X30.Name = "GrpBoxRly1Out_X30"
        Me.GrpBoxRly1Out_X30.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly1Out_X30.Size = New System.Drawing.Size(181, 293)
        Me.GrpBoxRly1Out_X30.TabIndex = 39
        Me.GrpBoxRly1Out_X30.TabStop = False
        Me.GrpBoxRly1Out_X30.Text = "Relay 1"
        '
        'ctrOp1Thml_X30
        '
        Me.ctrOp1Thml_X30.AutoSize = True
        Me.ctrOp1Thml_X30.Checked = True
        Me.ctrOp1Thml_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Thml_X30.Location = New System.Drawing.Point(20, 215)
        Me.ctrOp1Thml_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Thml_X30.Name = "ctrOp1Thml_X30"
        Me.ctrOp1Thml_X30.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp1Thml_X30.TabIndex = 29
        Me.ctrOp1Thml_X30.Text = "Thermal OL"
        Me.ctrOp1Thml_X30.UseVisualStyleBackColor = True
        '
        'ctrOp1IxHigh_X30
        '
        Me.ctrOp1IxHigh_X30.AutoSize = True
        Me.ctrOp1IxHigh_X30.Checked = True
        Me.ctrOp1IxHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1IxHigh_X30.Location = New System.Drawing.Point(20, 157)
        Me.ctrOp1IxHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1IxHigh_X30.Name = "ctrOp1IxHigh_X30"
        Me.ctrOp1IxHigh_X30.Size = New System.Drawing.Size(54, 20)
        Me.ctrOp1IxHigh_X30.TabIndex = 28
        Me.ctrOp1IxHigh_X30.Text = "I>>>"
        Me.ctrOp1IxHigh_X30.UseVisualStyleBackColor = True
        '
        'ctrOp1IHigh_X30
        '
        Me.ctrOp1IHigh_X30.AutoSize = True
        Me.ctrOp1IHigh_X30.Checked = True
        Me.ctrOp1IHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1IHigh_X30.Location = New System.Drawing.Point(20, 138)
        Me.ctrOp1IHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1IHigh_X30.Name = "ctrOp1IHigh_X30"
        Me.ctrOp1IHigh_X30.Size = New System.Drawing.Size(46, 20)
        Me.ctrOp1IHigh_X30.TabIndex = 27
        Me.ctrOp1IHigh_X30.Text = "I>>"
        Me.ctrOp1IHigh_X30.UseVisualStyleBackColor = True
        '
        'ctrOp1ILow_X30
        '
        Me.ctrOp1ILow_X30.AutoSize = True
        Me.ctrOp1ILow_X30.Checked = True
        Me.ctrOp1ILow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1ILow_X30.Location = New System.Drawing.Point(20, 119)
        Me.ctrOp1ILow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1ILow_X30.Name = "ctrOp1ILow_X30"
        Me.ctrOp1ILow_X30.Size = New System.Drawing.Size(38, 20)
        Me.ctrOp1ILow_X30.TabIndex = 26
        Me.ctrOp1ILow_X30.Text = "I>"
        Me.ctrOp1ILow_X30.UseVisualStyleBackColor = True
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label374.Location = New System.Drawing.Point(84, 38)
        Me.Label374.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(29, 13)
        Me.Label374.TabIndex = 1
        Me.Label374.Text = "Trip"
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(205, 463)
        Me.Label375.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(15, 16)
        Me.Label375.TabIndex = 19
        Me.Label375.Text = "s"
        '
        'ctrOp1Rst_X30
        '
        Me.ctrOp1Rst_X30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp1Rst_X30.FormattingEnabled = True
        Me.ctrOp1Rst_X30.Location = New System.Drawing.Point(84, 62)
        Me.ctrOp1Rst_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Rst_X30.Name = "ctrOp1Rst_X30"
        Me.ctrOp1Rst_X30.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp1Rst_X30.TabIndex = 2
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(16, 66)
        Me.Label376.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(42, 16)
        Me.Label376.TabIndex = 25
        Me.Label376.Text = "Reset"
        '
        'ctrOp1Control_X30
        '
        Me.ctrOp1Control_X30.AutoSize = True
        Me.ctrOp1Control_X30.Checked = True
        Me.ctrOp1Control_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Control_X30.Location = New System.Drawing.Point(20, 253)
        Me.ctrOp1Control_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Control_X30.Name = "ctrOp1Control_X30"
        Me.ctrOp1Control_X30.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp1Control_X30.TabIndex = 7
        Me.ctrOp1Control_X30.Text = "Remote"
        Me.ctrOp1Control_X30.UseVisualStyleBackColor = True
        '
        'ctrOp1Aux2_X30
        '
        Me.ctrOp1Aux2_X30.AutoSize = True
        Me.ctrOp1Aux2_X30.Checked = True
        Me.ctrOp1Aux2_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Aux2_X30.Location = New System.Drawing.Point(19, 273)
        Me.ctrOp1Aux2_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Aux2_X30.Name = "ctrOp1Aux2_X30"
        Me.ctrOp1Aux2_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp1Aux2_X30.TabIndex = 6
        Me.ctrOp1Aux2_X30.Text = "Aux 2"
        Me.ctrOp1Aux2_X30.UseVisualStyleBackColor = True
        Me.ctrOp1Aux2_X30.Visible = False
        '
        'ctrOp1Aux1_X30
        '
        Me.ctrOp1Aux1_X30.AutoSize = True
        Me.ctrOp1Aux1_X30.Checked = True
        Me.ctrOp1Aux1_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Aux1_X30.Location = New System.Drawing.Point(20, 234)
        Me.ctrOp1Aux1_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Aux1_X30.Name = "ctrOp1Aux1_X30"
        Me.ctrOp1Aux1_X30.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp1Aux1_X30.TabIndex = 5
        Me.ctrOp1Aux1_X30.Text = "Aux 1"
        Me.ctrOp1Aux1_X30.UseVisualStyleBackColor = True
        '
        'ctrOp1EFHigh_X30
        '
        Me.ctrOp1EFHigh_X30.AutoSize = True
        Me.ctrOp1EFHigh_X30.Checked = True
        Me.ctrOp1EFHigh_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFHigh_X30.Location = New System.Drawing.Point(20, 195)
        Me.ctrOp1EFHigh_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFHigh_X30.Name = "ctrOp1EFHigh_X30"
        Me.ctrOp1EFHigh_X30.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp1EFHigh_X30.TabIndex = 4
        Me.ctrOp1EFHigh_X30.Text = "Io>>"
        Me.ctrOp1EFHigh_X30.UseVisualStyleBackColor = True
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(16, 38)
        Me.Label377.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(58, 16)
        Me.Label377.TabIndex = 0
        Me.Label377.Text = "Function"
        '
        'ctrOp1EFLow_X30
        '
        Me.ctrOp1EFLow_X30.AutoSize = True
        Me.ctrOp1EFLow_X30.Checked = True
        Me.ctrOp1EFLow_X30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFLow_X30.Location = New System.Drawing.Point(20, 176)
        Me.ctrOp1EFLow_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFLow_X30.Name = "ctrOp1EFLow_X30"
        Me.ctrOp1EFLow_X30.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp1EFLow_X30.TabIndex = 3
        Me.ctrOp1EFLow_X30.Text = "Io>"
        Me.ctrOp1EFLow_X30.UseVisualStyleBackColor = True
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.Panel11)
        Me.UiTabPage5.Icon = CType(resources.GetObject("UiTabPage5.Icon"), System.Drawing.Icon)
        Me.UiTabPage5.Key = "X20_Status"
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(825, 602)
        Me.UiTabPage5.TabStop = True
        Me.UiTabPage5.Text = "X20 Status Information"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label284)
        Me.Panel11.Controls.Add(Me.GroupBox65)
        Me.Panel11.Controls.Add(Me.lbl_Rlystatus_X20)
        Me.Panel11.Controls.Add(Me.GroupBox66)
        Me.Panel11.Controls.Add(Me.GroupBox67)
        Me.Panel11.Controls.Add(Me.lbl_ActiveGrp_X20)
        Me.Panel11.Controls.Add(Me.Label295)
        Me.Panel11.Controls.Add(Me.GroupBox70)
        Me.Panel11.Controls.Add(Me.GroupBox71)
        Me.Panel11.Controls.Add(Me.GroupBox72)
        Me.Panel11.Controls.Add(Me.GroupBox73)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(825, 602)
        Me.Panel11.TabIndex = 0
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(387, 509)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub
End Class
