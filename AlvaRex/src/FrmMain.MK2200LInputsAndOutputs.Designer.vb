Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        '
        'lblTypeInp1
        '
        Me.lblTypeInp1.AutoSize = True
        Me.lblTypeInp1.Location = New System.Drawing.Point(48, 69)
        Me.lblTypeInp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTypeInp1.Name = "lblTypeInp1"
        Me.lblTypeInp1.Size = New System.Drawing.Size(32, 15)
        Me.lblTypeInp1.TabIndex = 24
        Me.lblTypeInp1.Text = "Type"
        '
        'lblAuxTimer1Inp
        '
        Me.lblAuxTimer1Inp.AutoSize = True
        Me.lblAuxTimer1Inp.Location = New System.Drawing.Point(27, 120)
        Me.lblAuxTimer1Inp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAuxTimer1Inp.Name = "lblAuxTimer1Inp"
        Me.lblAuxTimer1Inp.Size = New System.Drawing.Size(61, 15)
        Me.lblAuxTimer1Inp.TabIndex = 13
        Me.lblAuxTimer1Inp.Text = "Aux Timer"
        Me.lblAuxTimer1Inp.Visible = False
        '
        'lblTCSDelay1Inp
        '
        Me.lblTCSDelay1Inp.AutoSize = True
        Me.lblTCSDelay1Inp.Location = New System.Drawing.Point(25, 148)
        Me.lblTCSDelay1Inp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay1Inp.Name = "lblTCSDelay1Inp"
        Me.lblTCSDelay1Inp.Size = New System.Drawing.Size(65, 15)
        Me.lblTCSDelay1Inp.TabIndex = 22
        Me.lblTCSDelay1Inp.Text = "TCS Delay"
        Me.lblTCSDelay1Inp.Visible = False
        '
        'lbl_sec1_1Inpt1
        '
        Me.lbl_sec1_1Inpt1.AutoSize = True
        Me.lbl_sec1_1Inpt1.Location = New System.Drawing.Point(193, 120)
        Me.lbl_sec1_1Inpt1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1_1Inpt1.Name = "lbl_sec1_1Inpt1"
        Me.lbl_sec1_1Inpt1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1_1Inpt1.TabIndex = 19
        Me.lbl_sec1_1Inpt1.Text = "s"
        Me.lbl_sec1_1Inpt1.Visible = False
        '
        'ctrIp1BlkThml_MK2200L
        '
        Me.ctrIp1BlkThml_MK2200L.AutoSize = True
        Me.ctrIp1BlkThml_MK2200L.Checked = True
        Me.ctrIp1BlkThml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkThml_MK2200L.Location = New System.Drawing.Point(30, 300)
        Me.ctrIp1BlkThml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkThml_MK2200L.Name = "ctrIp1BlkThml_MK2200L"
        Me.ctrIp1BlkThml_MK2200L.Size = New System.Drawing.Size(157, 19)
        Me.ctrIp1BlkThml_MK2200L.TabIndex = 12
        Me.ctrIp1BlkThml_MK2200L.Text = "Block Thermal Overload"
        Me.ctrIp1BlkThml_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1BlkThml_MK2200L.Visible = False
        '
        'ctrIp1AuxTimer_MK2200L
        '
        Me.ctrIp1AuxTimer_MK2200L.DecimalPlaces = 2
        Me.ctrIp1AuxTimer_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1AuxTimer_MK2200L.Location = New System.Drawing.Point(111, 117)
        Me.ctrIp1AuxTimer_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1AuxTimer_MK2200L.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp1AuxTimer_MK2200L.Name = "ctrIp1AuxTimer_MK2200L"
        Me.ctrIp1AuxTimer_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp1AuxTimer_MK2200L.TabIndex = 3
        Me.ctrIp1AuxTimer_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1AuxTimer_MK2200L.Visible = False
        '
        'lbl_sec1_2Inp1
        '
        Me.lbl_sec1_2Inp1.AutoSize = True
        Me.lbl_sec1_2Inp1.Location = New System.Drawing.Point(192, 148)
        Me.lbl_sec1_2Inp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1_2Inp1.Name = "lbl_sec1_2Inp1"
        Me.lbl_sec1_2Inp1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1_2Inp1.TabIndex = 23
        Me.lbl_sec1_2Inp1.Text = "s"
        Me.lbl_sec1_2Inp1.Visible = False
        '
        'ctrIp1RstThml_MK2200L
        '
        Me.ctrIp1RstThml_MK2200L.AutoSize = True
        Me.ctrIp1RstThml_MK2200L.Checked = True
        Me.ctrIp1RstThml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1RstThml_MK2200L.Location = New System.Drawing.Point(30, 188)
        Me.ctrIp1RstThml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1RstThml_MK2200L.Name = "ctrIp1RstThml_MK2200L"
        Me.ctrIp1RstThml_MK2200L.Size = New System.Drawing.Size(122, 19)
        Me.ctrIp1RstThml_MK2200L.TabIndex = 6
        Me.ctrIp1RstThml_MK2200L.Text = "Reset Thermal %"
        Me.ctrIp1RstThml_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1RstThml_MK2200L.Visible = False
        '
        'ctrIp1TCSDly_MK2200L
        '
        Me.ctrIp1TCSDly_MK2200L.DecimalPlaces = 2
        Me.ctrIp1TCSDly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDly_MK2200L.Location = New System.Drawing.Point(111, 146)
        Me.ctrIp1TCSDly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1TCSDly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrIp1TCSDly_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp1TCSDly_MK2200L.Name = "ctrIp1TCSDly_MK2200L"
        Me.ctrIp1TCSDly_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp1TCSDly_MK2200L.TabIndex = 4
        Me.ctrIp1TCSDly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1TCSDly_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp1TCSDly_MK2200L.Visible = False
        '
        'ctrIp1BlkEFHigh_MK2200L
        '
        Me.ctrIp1BlkEFHigh_MK2200L.AutoSize = True
        Me.ctrIp1BlkEFHigh_MK2200L.Checked = True
        Me.ctrIp1BlkEFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkEFHigh_MK2200L.Location = New System.Drawing.Point(30, 281)
        Me.ctrIp1BlkEFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkEFHigh_MK2200L.Name = "ctrIp1BlkEFHigh_MK2200L"
        Me.ctrIp1BlkEFHigh_MK2200L.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp1BlkEFHigh_MK2200L.TabIndex = 11
        Me.ctrIp1BlkEFHigh_MK2200L.Text = "Block Io>>"
        Me.ctrIp1BlkEFHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1BlkEFHigh_MK2200L.Visible = False
        '
        'ctrIp1BlkEFLow_MK2200L
        '
        Me.ctrIp1BlkEFLow_MK2200L.AutoSize = True
        Me.ctrIp1BlkEFLow_MK2200L.Checked = True
        Me.ctrIp1BlkEFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkEFLow_MK2200L.Location = New System.Drawing.Point(30, 262)
        Me.ctrIp1BlkEFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkEFLow_MK2200L.Name = "ctrIp1BlkEFLow_MK2200L"
        Me.ctrIp1BlkEFLow_MK2200L.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp1BlkEFLow_MK2200L.TabIndex = 10
        Me.ctrIp1BlkEFLow_MK2200L.Text = "Block Io>"
        Me.ctrIp1BlkEFLow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1BlkEFLow_MK2200L.Visible = False
        '
        'ctrIp1RstTrip_MK2200L
        '
        Me.ctrIp1RstTrip_MK2200L.AutoSize = True
        Me.ctrIp1RstTrip_MK2200L.Checked = True
        Me.ctrIp1RstTrip_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1RstTrip_MK2200L.Location = New System.Drawing.Point(30, 169)
        Me.ctrIp1RstTrip_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1RstTrip_MK2200L.Name = "ctrIp1RstTrip_MK2200L"
        Me.ctrIp1RstTrip_MK2200L.Size = New System.Drawing.Size(118, 19)
        Me.ctrIp1RstTrip_MK2200L.TabIndex = 5
        Me.ctrIp1RstTrip_MK2200L.Text = "Reset Trip/Alarm"
        Me.ctrIp1RstTrip_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1RstTrip_MK2200L.Visible = False
        '
        'ctrIp1BlkIxHigh_MK2200L
        '
        Me.ctrIp1BlkIxHigh_MK2200L.AutoSize = True
        Me.ctrIp1BlkIxHigh_MK2200L.Checked = True
        Me.ctrIp1BlkIxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkIxHigh_MK2200L.Location = New System.Drawing.Point(30, 243)
        Me.ctrIp1BlkIxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkIxHigh_MK2200L.Name = "ctrIp1BlkIxHigh_MK2200L"
        Me.ctrIp1BlkIxHigh_MK2200L.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp1BlkIxHigh_MK2200L.TabIndex = 9
        Me.ctrIp1BlkIxHigh_MK2200L.Text = "Block I>>>"
        Me.ctrIp1BlkIxHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1BlkIxHigh_MK2200L.Visible = False
        '
        'ctrIp1Func_MK2200L
        '
        Me.ctrIp1Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Func_MK2200L.FormattingEnabled = True
        Me.ctrIp1Func_MK2200L.Location = New System.Drawing.Point(111, 37)
        Me.ctrIp1Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Func_MK2200L.Name = "ctrIp1Func_MK2200L"
        Me.ctrIp1Func_MK2200L.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp1Func_MK2200L.TabIndex = 1
        '
        'ctrIp1BlkIHigh_MK2200L
        '
        Me.ctrIp1BlkIHigh_MK2200L.AutoSize = True
        Me.ctrIp1BlkIHigh_MK2200L.Checked = True
        Me.ctrIp1BlkIHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkIHigh_MK2200L.Location = New System.Drawing.Point(30, 224)
        Me.ctrIp1BlkIHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkIHigh_MK2200L.Name = "ctrIp1BlkIHigh_MK2200L"
        Me.ctrIp1BlkIHigh_MK2200L.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp1BlkIHigh_MK2200L.TabIndex = 8
        Me.ctrIp1BlkIHigh_MK2200L.Text = "Block I>>"
        Me.ctrIp1BlkIHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1BlkIHigh_MK2200L.Visible = False
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(27, 39)
        Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(54, 15)
        Me.Label163.TabIndex = 23
        Me.Label163.Text = "Function"
        '
        'ctrIp1BlkILow_MK2200L
        '
        Me.ctrIp1BlkILow_MK2200L.AutoSize = True
        Me.ctrIp1BlkILow_MK2200L.Checked = True
        Me.ctrIp1BlkILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkILow_MK2200L.Location = New System.Drawing.Point(30, 205)
        Me.ctrIp1BlkILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkILow_MK2200L.Name = "ctrIp1BlkILow_MK2200L"
        Me.ctrIp1BlkILow_MK2200L.Size = New System.Drawing.Size(69, 19)
        Me.ctrIp1BlkILow_MK2200L.TabIndex = 7
        Me.ctrIp1BlkILow_MK2200L.Text = "Block I>"
        Me.ctrIp1BlkILow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrIp1BlkILow_MK2200L.Visible = False
        '
        'UiTabPage13
        '
        Me.UiTabPage13.Controls.Add(Me.Panel8)
        Me.UiTabPage13.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage13.Name = "UiTabPage13"
        Me.UiTabPage13.Size = New System.Drawing.Size(823, 537)
        Me.UiTabPage13.TabStop = True
        Me.UiTabPage13.Text = "Output"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.GrpRelayIRF_MK2200L)
        Me.Panel8.Controls.Add(Me.btnWriteOutputSet_MK2200L)
        Me.Panel8.Controls.Add(Me.GrpBoxRelay4_MK2200L)
        Me.Panel8.Controls.Add(Me.GrpBoxRelay3_MK2200L)
        Me.Panel8.Controls.Add(Me.GrpBoxRelay2_MK2200L)
        Me.Panel8.Controls.Add(Me.GrpBoxRelay1_MK2200L)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(823, 537)
        Me.Panel8.TabIndex = 0
        '
        'GrpRelayIRF_MK2200L
        '
        Me.GrpRelayIRF_MK2200L.Controls.Add(Me.Label190)
        Me.GrpRelayIRF_MK2200L.Controls.Add(Me.ctrIRFYes)
        Me.GrpRelayIRF_MK2200L.Controls.Add(Me.ctrIRFNo)
        Me.GrpRelayIRF_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpRelayIRF_MK2200L.Location = New System.Drawing.Point(9, 360)
        Me.GrpRelayIRF_MK2200L.Name = "GrpRelayIRF_MK2200L"
        Me.GrpRelayIRF_MK2200L.Size = New System.Drawing.Size(181, 78)
        Me.GrpRelayIRF_MK2200L.TabIndex = 44
        Me.GrpRelayIRF_MK2200L.TabStop = False
        Me.GrpRelayIRF_MK2200L.Text = "Relay IRF"
        Me.GrpRelayIRF_MK2200L.Visible = False
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(154, 376)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(15, 16)
        Me.Label190.TabIndex = 19
        Me.Label190.Text = "s"
        '
        'ctrIRFYes
        '
        Me.ctrIRFYes.AutoSize = True
        Me.ctrIRFYes.Checked = True
        Me.ctrIRFYes.Location = New System.Drawing.Point(89, 33)
        Me.ctrIRFYes.Name = "ctrIRFYes"
        Me.ctrIRFYes.Size = New System.Drawing.Size(48, 20)
        Me.ctrIRFYes.TabIndex = 40
        Me.ctrIRFYes.TabStop = True
        Me.ctrIRFYes.Text = "Yes"
        Me.ctrIRFYes.UseVisualStyleBackColor = True
        '
        'ctrIRFNo
        '
        Me.ctrIRFNo.AutoSize = True
        Me.ctrIRFNo.Location = New System.Drawing.Point(22, 33)
        Me.ctrIRFNo.Name = "ctrIRFNo"
        Me.ctrIRFNo.Size = New System.Drawing.Size(42, 20)
        Me.ctrIRFNo.TabIndex = 41
        Me.ctrIRFNo.Text = "No"
        Me.ctrIRFNo.UseVisualStyleBackColor = True
        '
        'btnWriteOutputSet_MK2200L
        '
        Me.btnWriteOutputSet_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteOutputSet_MK2200L.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteOutputSet_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteOutputSet_MK2200L.Name = "btnWriteOutputSet_MK2200L"
        Me.btnWriteOutputSet_MK2200L.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteOutputSet_MK2200L.TabIndex = 43
        Me.btnWriteOutputSet_MK2200L.Text = "Write Output Settings"
        Me.btnWriteOutputSet_MK2200L.UseVisualStyleBackColor = True
        '
        'GrpBoxRelay4_MK2200L
        '
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4Dmd_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4CBFP_InclAux_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4TCS_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.lblSecRly4_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4CBFP_Dly_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.lblDelayRly4_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.Label166)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4Control_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4Aux2_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4Aux1_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4Rst_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.lblResetRly4_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4Thml_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4EFHigh_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4EFLow_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4IxHigh_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4Func_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4IHigh_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.lblFunRly4_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Controls.Add(Me.ctrOp4ILow_MK2200L)
        Me.GrpBoxRelay4_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRelay4_MK2200L.Location = New System.Drawing.Point(603, 21)
        Me.GrpBoxRelay4_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay4_MK2200L.Name = "GrpBoxRelay4_MK2200L"
        Me.GrpBoxRelay4_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay4_MK2200L.Size = New System.Drawing.Size(185, 417)
        Me.GrpBoxRelay4_MK2200L.TabIndex = 42
        Me.GrpBoxRelay4_MK2200L.TabStop = False
        Me.GrpBoxRelay4_MK2200L.Text = "Relay 4"
        '
        'ctrOp4Dmd_MK2200L
        '
        Me.ctrOp4Dmd_MK2200L.AutoSize = True
        Me.ctrOp4Dmd_MK2200L.Checked = True
        Me.ctrOp4Dmd_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Dmd_MK2200L.Location = New System.Drawing.Point(20, 310)
        Me.ctrOp4Dmd_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Dmd_MK2200L.Name = "ctrOp4Dmd_MK2200L"
        Me.ctrOp4Dmd_MK2200L.Size = New System.Drawing.Size(121, 20)
        Me.ctrOp4Dmd_MK2200L.TabIndex = 14
        Me.ctrOp4Dmd_MK2200L.Text = "Demand (Alarm)"
        Me.ctrOp4Dmd_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4Dmd_MK2200L.Visible = False
        '
        'ctrOp4CBFP_InclAux_MK2200L
        '
        Me.ctrOp4CBFP_InclAux_MK2200L.AutoSize = True
        Me.ctrOp4CBFP_InclAux_MK2200L.Checked = True
        Me.ctrOp4CBFP_InclAux_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(20, 330)
        Me.ctrOp4CBFP_InclAux_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4CBFP_InclAux_MK2200L.Name = "ctrOp4CBFP_InclAux_MK2200L"
        Me.ctrOp4CBFP_InclAux_MK2200L.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp4CBFP_InclAux_MK2200L.TabIndex = 16
        Me.ctrOp4CBFP_InclAux_MK2200L.Text = "Include Aux"
        Me.ctrOp4CBFP_InclAux_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4CBFP_InclAux_MK2200L.Visible = False
        '
        'ctrOp4TCS_MK2200L
        '
        Me.ctrOp4TCS_MK2200L.AutoSize = True
        Me.ctrOp4TCS_MK2200L.Checked = True
        Me.ctrOp4TCS_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4TCS_MK2200L.Location = New System.Drawing.Point(20, 290)
        Me.ctrOp4TCS_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4TCS_MK2200L.Name = "ctrOp4TCS_MK2200L"
        Me.ctrOp4TCS_MK2200L.Size = New System.Drawing.Size(98, 20)
        Me.ctrOp4TCS_MK2200L.TabIndex = 13
        Me.ctrOp4TCS_MK2200L.Text = "TCS (Alarm)"
        Me.ctrOp4TCS_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4TCS_MK2200L.Visible = False
        '
        'lblSecRly4_MK2200L
        '
        Me.lblSecRly4_MK2200L.AutoSize = True
        Me.lblSecRly4_MK2200L.Location = New System.Drawing.Point(150, 371)
        Me.lblSecRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecRly4_MK2200L.Name = "lblSecRly4_MK2200L"
        Me.lblSecRly4_MK2200L.Size = New System.Drawing.Size(15, 16)
        Me.lblSecRly4_MK2200L.TabIndex = 37
        Me.lblSecRly4_MK2200L.Text = "s"
        Me.lblSecRly4_MK2200L.Visible = False
        '
        'ctrOp4CBFP_Dly_MK2200L
        '
        Me.ctrOp4CBFP_Dly_MK2200L.DecimalPlaces = 2
        Me.ctrOp4CBFP_Dly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp4CBFP_Dly_MK2200L.Location = New System.Drawing.Point(80, 368)
        Me.ctrOp4CBFP_Dly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4CBFP_Dly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp4CBFP_Dly_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp4CBFP_Dly_MK2200L.Name = "ctrOp4CBFP_Dly_MK2200L"
        Me.ctrOp4CBFP_Dly_MK2200L.Size = New System.Drawing.Size(67, 22)
        Me.ctrOp4CBFP_Dly_MK2200L.TabIndex = 15
        Me.ctrOp4CBFP_Dly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp4CBFP_Dly_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp4CBFP_Dly_MK2200L.Visible = False
        '
        'lblDelayRly4_MK2200L
        '
        Me.lblDelayRly4_MK2200L.AutoSize = True
        Me.lblDelayRly4_MK2200L.Location = New System.Drawing.Point(16, 371)
        Me.lblDelayRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayRly4_MK2200L.Name = "lblDelayRly4_MK2200L"
        Me.lblDelayRly4_MK2200L.Size = New System.Drawing.Size(41, 16)
        Me.lblDelayRly4_MK2200L.TabIndex = 35
        Me.lblDelayRly4_MK2200L.Text = "Delay"
        Me.lblDelayRly4_MK2200L.Visible = False
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(205, 463)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(15, 16)
        Me.Label166.TabIndex = 19
        Me.Label166.Text = "s"
        '
        'ctrOp4Control_MK2200L
        '
        Me.ctrOp4Control_MK2200L.AutoSize = True
        Me.ctrOp4Control_MK2200L.Checked = True
        Me.ctrOp4Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Control_MK2200L.Location = New System.Drawing.Point(20, 271)
        Me.ctrOp4Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Control_MK2200L.Name = "ctrOp4Control_MK2200L"
        Me.ctrOp4Control_MK2200L.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp4Control_MK2200L.TabIndex = 12
        Me.ctrOp4Control_MK2200L.Text = "Remote"
        Me.ctrOp4Control_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4Control_MK2200L.Visible = False
        '
        'ctrOp4Aux2_MK2200L
        '
        Me.ctrOp4Aux2_MK2200L.AutoSize = True
        Me.ctrOp4Aux2_MK2200L.Checked = True
        Me.ctrOp4Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Aux2_MK2200L.Location = New System.Drawing.Point(20, 252)
        Me.ctrOp4Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Aux2_MK2200L.Name = "ctrOp4Aux2_MK2200L"
        Me.ctrOp4Aux2_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp4Aux2_MK2200L.TabIndex = 11
        Me.ctrOp4Aux2_MK2200L.Text = "Aux 2"
        Me.ctrOp4Aux2_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4Aux2_MK2200L.Visible = False
        '
        'ctrOp4Aux1_MK2200L
        '
        Me.ctrOp4Aux1_MK2200L.AutoSize = True
        Me.ctrOp4Aux1_MK2200L.Checked = True
        Me.ctrOp4Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Aux1_MK2200L.Location = New System.Drawing.Point(20, 233)
        Me.ctrOp4Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Aux1_MK2200L.Name = "ctrOp4Aux1_MK2200L"
        Me.ctrOp4Aux1_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp4Aux1_MK2200L.TabIndex = 10
        Me.ctrOp4Aux1_MK2200L.Text = "Aux 1"
        Me.ctrOp4Aux1_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4Aux1_MK2200L.Visible = False
        '
        'ctrOp4Rst_MK2200L
        '
        Me.ctrOp4Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp4Rst_MK2200L.FormattingEnabled = True
        Me.ctrOp4Rst_MK2200L.Location = New System.Drawing.Point(84, 64)
        Me.ctrOp4Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Rst_MK2200L.Name = "ctrOp4Rst_MK2200L"
        Me.ctrOp4Rst_MK2200L.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp4Rst_MK2200L.TabIndex = 3
        Me.ctrOp4Rst_MK2200L.Visible = False
        '
        'lblResetRly4_MK2200L
        '
        Me.lblResetRly4_MK2200L.AutoSize = True
        Me.lblResetRly4_MK2200L.Location = New System.Drawing.Point(16, 68)
        Me.lblResetRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResetRly4_MK2200L.Name = "lblResetRly4_MK2200L"
        Me.lblResetRly4_MK2200L.Size = New System.Drawing.Size(42, 16)
        Me.lblResetRly4_MK2200L.TabIndex = 25
        Me.lblResetRly4_MK2200L.Text = "Reset"
        Me.lblResetRly4_MK2200L.Visible = False
        '
        'ctrOp4Thml_MK2200L
        '
        Me.ctrOp4Thml_MK2200L.AutoSize = True
        Me.ctrOp4Thml_MK2200L.Checked = True
        Me.ctrOp4Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4Thml_MK2200L.Location = New System.Drawing.Point(20, 214)
        Me.ctrOp4Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Thml_MK2200L.Name = "ctrOp4Thml_MK2200L"
        Me.ctrOp4Thml_MK2200L.Size = New System.Drawing.Size(140, 20)
        Me.ctrOp4Thml_MK2200L.TabIndex = 9
        Me.ctrOp4Thml_MK2200L.Text = "Thermal OL (Alarm)"
        Me.ctrOp4Thml_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4Thml_MK2200L.Visible = False
        '
        'ctrOp4EFHigh_MK2200L
        '
        Me.ctrOp4EFHigh_MK2200L.AutoSize = True
        Me.ctrOp4EFHigh_MK2200L.Checked = True
        Me.ctrOp4EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4EFHigh_MK2200L.Location = New System.Drawing.Point(20, 195)
        Me.ctrOp4EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4EFHigh_MK2200L.Name = "ctrOp4EFHigh_MK2200L"
        Me.ctrOp4EFHigh_MK2200L.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp4EFHigh_MK2200L.TabIndex = 8
        Me.ctrOp4EFHigh_MK2200L.Text = "Io>>"
        Me.ctrOp4EFHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4EFHigh_MK2200L.Visible = False
        '
        'ctrOp4EFLow_MK2200L
        '
        Me.ctrOp4EFLow_MK2200L.AutoSize = True
        Me.ctrOp4EFLow_MK2200L.Checked = True
        Me.ctrOp4EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4EFLow_MK2200L.Location = New System.Drawing.Point(20, 176)
        Me.ctrOp4EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4EFLow_MK2200L.Name = "ctrOp4EFLow_MK2200L"
        Me.ctrOp4EFLow_MK2200L.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp4EFLow_MK2200L.TabIndex = 7
        Me.ctrOp4EFLow_MK2200L.Text = "Io>"
        Me.ctrOp4EFLow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4EFLow_MK2200L.Visible = False
        '
        'ctrOp4IxHigh_MK2200L
        '
        Me.ctrOp4IxHigh_MK2200L.AutoSize = True
        Me.ctrOp4IxHigh_MK2200L.Checked = True
        Me.ctrOp4IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4IxHigh_MK2200L.Location = New System.Drawing.Point(20, 157)
        Me.ctrOp4IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4IxHigh_MK2200L.Name = "ctrOp4IxHigh_MK2200L"
        Me.ctrOp4IxHigh_MK2200L.Size = New System.Drawing.Size(54, 20)
        Me.ctrOp4IxHigh_MK2200L.TabIndex = 6
        Me.ctrOp4IxHigh_MK2200L.Text = "I>>>"
        Me.ctrOp4IxHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4IxHigh_MK2200L.Visible = False
        '
        'ctrOp4Func_MK2200L
        '
        Me.ctrOp4Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp4Func_MK2200L.FormattingEnabled = True
        Me.ctrOp4Func_MK2200L.Location = New System.Drawing.Point(84, 34)
        Me.ctrOp4Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4Func_MK2200L.Name = "ctrOp4Func_MK2200L"
        Me.ctrOp4Func_MK2200L.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp4Func_MK2200L.TabIndex = 2
        '
        'ctrOp4IHigh_MK2200L
        '
        Me.ctrOp4IHigh_MK2200L.AutoSize = True
        Me.ctrOp4IHigh_MK2200L.Checked = True
        Me.ctrOp4IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4IHigh_MK2200L.Location = New System.Drawing.Point(20, 138)
        Me.ctrOp4IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4IHigh_MK2200L.Name = "ctrOp4IHigh_MK2200L"
        Me.ctrOp4IHigh_MK2200L.Size = New System.Drawing.Size(46, 20)
        Me.ctrOp4IHigh_MK2200L.TabIndex = 5
        Me.ctrOp4IHigh_MK2200L.Text = "I>>"
        Me.ctrOp4IHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4IHigh_MK2200L.Visible = False
        '
        'lblFunRly4_MK2200L
        '
        Me.lblFunRly4_MK2200L.AutoSize = True
        Me.lblFunRly4_MK2200L.Location = New System.Drawing.Point(16, 38)
        Me.lblFunRly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunRly4_MK2200L.Name = "lblFunRly4_MK2200L"
        Me.lblFunRly4_MK2200L.Size = New System.Drawing.Size(58, 16)
        Me.lblFunRly4_MK2200L.TabIndex = 23
        Me.lblFunRly4_MK2200L.Text = "Function"
        '
        'ctrOp4ILow_MK2200L
        '
        Me.ctrOp4ILow_MK2200L.AutoSize = True
        Me.ctrOp4ILow_MK2200L.Checked = True
        Me.ctrOp4ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp4ILow_MK2200L.Location = New System.Drawing.Point(20, 119)
        Me.ctrOp4ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp4ILow_MK2200L.Name = "ctrOp4ILow_MK2200L"
        Me.ctrOp4ILow_MK2200L.Size = New System.Drawing.Size(38, 20)
        Me.ctrOp4ILow_MK2200L.TabIndex = 4
        Me.ctrOp4ILow_MK2200L.Text = "I>"
        Me.ctrOp4ILow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp4ILow_MK2200L.Visible = False
        '
        'GrpBoxRelay3_MK2200L
        '
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3Dmd_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3CBFP_InclAux_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3TCS_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.lblSecRly3_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3CBFP_Dly_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.lblDelayRly3_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.Label171)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3Control_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3Aux2_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3Aux1_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3Rst_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.lblResetRly3_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3Thml_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3EFHigh_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3EFLow_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3IxHigh_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3Func_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3IHigh_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.lblFunRly3_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Controls.Add(Me.ctrOp3ILow_MK2200L)
        Me.GrpBoxRelay3_MK2200L.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GrpBoxRelay3_MK2200L.Location = New System.Drawing.Point(401, 21)
        Me.GrpBoxRelay3_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay3_MK2200L.Name = "GrpBoxRelay3_MK2200L"
        Me.GrpBoxRelay3_MK2200L.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRelay3_MK2200L.Size = New System.Drawing.Size(185, 417)
        Me.GrpBoxRelay3_MK2200L.TabIndex = 41
        Me.GrpBoxRelay3_MK2200L.TabStop = False
        Me.GrpBoxRelay3_MK2200L.Text = "Relay 3"
        '
        'ctrOp3Dmd_MK2200L
        '
        Me.ctrOp3Dmd_MK2200L.AutoSize = True
        Me.ctrOp3Dmd_MK2200L.Checked = True
        Me.ctrOp3Dmd_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Dmd_MK2200L.Location = New System.Drawing.Point(20, 309)
        Me.ctrOp3Dmd_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Dmd_MK2200L.Name = "ctrOp3Dmd_MK2200L"
        Me.ctrOp3Dmd_MK2200L.Size = New System.Drawing.Size(121, 20)
        Me.ctrOp3Dmd_MK2200L.TabIndex = 12
        Me.ctrOp3Dmd_MK2200L.Text = "Demand (Alarm)"
        Me.ctrOp3Dmd_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3Dmd_MK2200L.Visible = False
        '
        'ctrOp3CBFP_InclAux_MK2200L
        '
        Me.ctrOp3CBFP_InclAux_MK2200L.AutoSize = True
        Me.ctrOp3CBFP_InclAux_MK2200L.Checked = True
        Me.ctrOp3CBFP_InclAux_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3CBFP_InclAux_MK2200L.Location = New System.Drawing.Point(20, 329)
        Me.ctrOp3CBFP_InclAux_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3CBFP_InclAux_MK2200L.Name = "ctrOp3CBFP_InclAux_MK2200L"
        Me.ctrOp3CBFP_InclAux_MK2200L.Size = New System.Drawing.Size(94, 20)
        Me.ctrOp3CBFP_InclAux_MK2200L.TabIndex = 14
        Me.ctrOp3CBFP_InclAux_MK2200L.Text = "Include Aux"
        Me.ctrOp3CBFP_InclAux_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3CBFP_InclAux_MK2200L.Visible = False
        '
        'ctrOp3TCS_MK2200L
        '
        Me.ctrOp3TCS_MK2200L.AutoSize = True
        Me.ctrOp3TCS_MK2200L.Checked = True
        Me.ctrOp3TCS_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3TCS_MK2200L.Location = New System.Drawing.Point(20, 290)
        Me.ctrOp3TCS_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3TCS_MK2200L.Name = "ctrOp3TCS_MK2200L"
        Me.ctrOp3TCS_MK2200L.Size = New System.Drawing.Size(98, 20)
        Me.ctrOp3TCS_MK2200L.TabIndex = 11
        Me.ctrOp3TCS_MK2200L.Text = "TCS (Alarm)"
        Me.ctrOp3TCS_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3TCS_MK2200L.Visible = False
        '
        'lblSecRly3_MK2200L
        '
        Me.lblSecRly3_MK2200L.AutoSize = True
        Me.lblSecRly3_MK2200L.Location = New System.Drawing.Point(149, 371)
        Me.lblSecRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecRly3_MK2200L.Name = "lblSecRly3_MK2200L"
        Me.lblSecRly3_MK2200L.Size = New System.Drawing.Size(15, 16)
        Me.lblSecRly3_MK2200L.TabIndex = 37
        Me.lblSecRly3_MK2200L.Text = "s"
        Me.lblSecRly3_MK2200L.Visible = False
        '
        'ctrOp3CBFP_Dly_MK2200L
        '
        Me.ctrOp3CBFP_Dly_MK2200L.DecimalPlaces = 2
        Me.ctrOp3CBFP_Dly_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp3CBFP_Dly_MK2200L.Location = New System.Drawing.Point(80, 368)
        Me.ctrOp3CBFP_Dly_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3CBFP_Dly_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp3CBFP_Dly_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp3CBFP_Dly_MK2200L.Name = "ctrOp3CBFP_Dly_MK2200L"
        Me.ctrOp3CBFP_Dly_MK2200L.Size = New System.Drawing.Size(67, 22)
        Me.ctrOp3CBFP_Dly_MK2200L.TabIndex = 13
        Me.ctrOp3CBFP_Dly_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp3CBFP_Dly_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp3CBFP_Dly_MK2200L.Visible = False
        '
        'lblDelayRly3_MK2200L
        '
        Me.lblDelayRly3_MK2200L.AutoSize = True
        Me.lblDelayRly3_MK2200L.Location = New System.Drawing.Point(16, 371)
        Me.lblDelayRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayRly3_MK2200L.Name = "lblDelayRly3_MK2200L"
        Me.lblDelayRly3_MK2200L.Size = New System.Drawing.Size(41, 16)
        Me.lblDelayRly3_MK2200L.TabIndex = 35
        Me.lblDelayRly3_MK2200L.Text = "Delay"
        Me.lblDelayRly3_MK2200L.Visible = False
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(205, 463)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(15, 16)
        Me.Label171.TabIndex = 19
        Me.Label171.Text = "s"
        '
        'ctrOp3Control_MK2200L
        '
        Me.ctrOp3Control_MK2200L.AutoSize = True
        Me.ctrOp3Control_MK2200L.Checked = True
        Me.ctrOp3Control_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Control_MK2200L.Location = New System.Drawing.Point(20, 271)
        Me.ctrOp3Control_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Control_MK2200L.Name = "ctrOp3Control_MK2200L"
        Me.ctrOp3Control_MK2200L.Size = New System.Drawing.Size(72, 20)
        Me.ctrOp3Control_MK2200L.TabIndex = 10
        Me.ctrOp3Control_MK2200L.Text = "Remote"
        Me.ctrOp3Control_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3Control_MK2200L.Visible = False
        '
        'ctrOp3Aux2_MK2200L
        '
        Me.ctrOp3Aux2_MK2200L.AutoSize = True
        Me.ctrOp3Aux2_MK2200L.Checked = True
        Me.ctrOp3Aux2_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Aux2_MK2200L.Location = New System.Drawing.Point(20, 252)
        Me.ctrOp3Aux2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Aux2_MK2200L.Name = "ctrOp3Aux2_MK2200L"
        Me.ctrOp3Aux2_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp3Aux2_MK2200L.TabIndex = 9
        Me.ctrOp3Aux2_MK2200L.Text = "Aux 2"
        Me.ctrOp3Aux2_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3Aux2_MK2200L.Visible = False
        '
        'ctrOp3Aux1_MK2200L
        '
        Me.ctrOp3Aux1_MK2200L.AutoSize = True
        Me.ctrOp3Aux1_MK2200L.Checked = True
        Me.ctrOp3Aux1_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Aux1_MK2200L.Location = New System.Drawing.Point(20, 233)
        Me.ctrOp3Aux1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Aux1_MK2200L.Name = "ctrOp3Aux1_MK2200L"
        Me.ctrOp3Aux1_MK2200L.Size = New System.Drawing.Size(61, 20)
        Me.ctrOp3Aux1_MK2200L.TabIndex = 8
        Me.ctrOp3Aux1_MK2200L.Text = "Aux 1"
        Me.ctrOp3Aux1_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3Aux1_MK2200L.Visible = False
        '
        'ctrOp3Rst_MK2200L
        '
        Me.ctrOp3Rst_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp3Rst_MK2200L.FormattingEnabled = True
        Me.ctrOp3Rst_MK2200L.Location = New System.Drawing.Point(84, 64)
        Me.ctrOp3Rst_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Rst_MK2200L.Name = "ctrOp3Rst_MK2200L"
        Me.ctrOp3Rst_MK2200L.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp3Rst_MK2200L.TabIndex = 1
        Me.ctrOp3Rst_MK2200L.Visible = False
        '
        'lblResetRly3_MK2200L
        '
        Me.lblResetRly3_MK2200L.AutoSize = True
        Me.lblResetRly3_MK2200L.Location = New System.Drawing.Point(16, 68)
        Me.lblResetRly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResetRly3_MK2200L.Name = "lblResetRly3_MK2200L"
        Me.lblResetRly3_MK2200L.Size = New System.Drawing.Size(42, 16)
        Me.lblResetRly3_MK2200L.TabIndex = 25
        Me.lblResetRly3_MK2200L.Text = "Reset"
        Me.lblResetRly3_MK2200L.Visible = False
        '
        'ctrOp3Thml_MK2200L
        '
        Me.ctrOp3Thml_MK2200L.AutoSize = True
        Me.ctrOp3Thml_MK2200L.Checked = True
        Me.ctrOp3Thml_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3Thml_MK2200L.Location = New System.Drawing.Point(20, 214)
        Me.ctrOp3Thml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Thml_MK2200L.Name = "ctrOp3Thml_MK2200L"
        Me.ctrOp3Thml_MK2200L.Size = New System.Drawing.Size(140, 20)
        Me.ctrOp3Thml_MK2200L.TabIndex = 7
        Me.ctrOp3Thml_MK2200L.Text = "Thermal OL (Alarm)"
        Me.ctrOp3Thml_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3Thml_MK2200L.Visible = False
        '
        'ctrOp3EFHigh_MK2200L
        '
        Me.ctrOp3EFHigh_MK2200L.AutoSize = True
        Me.ctrOp3EFHigh_MK2200L.Checked = True
        Me.ctrOp3EFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3EFHigh_MK2200L.Location = New System.Drawing.Point(20, 195)
        Me.ctrOp3EFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3EFHigh_MK2200L.Name = "ctrOp3EFHigh_MK2200L"
        Me.ctrOp3EFHigh_MK2200L.Size = New System.Drawing.Size(53, 20)
        Me.ctrOp3EFHigh_MK2200L.TabIndex = 6
        Me.ctrOp3EFHigh_MK2200L.Text = "Io>>"
        Me.ctrOp3EFHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3EFHigh_MK2200L.Visible = False
        '
        'ctrOp3EFLow_MK2200L
        '
        Me.ctrOp3EFLow_MK2200L.AutoSize = True
        Me.ctrOp3EFLow_MK2200L.Checked = True
        Me.ctrOp3EFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3EFLow_MK2200L.Location = New System.Drawing.Point(20, 176)
        Me.ctrOp3EFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3EFLow_MK2200L.Name = "ctrOp3EFLow_MK2200L"
        Me.ctrOp3EFLow_MK2200L.Size = New System.Drawing.Size(45, 20)
        Me.ctrOp3EFLow_MK2200L.TabIndex = 5
        Me.ctrOp3EFLow_MK2200L.Text = "Io>"
        Me.ctrOp3EFLow_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3EFLow_MK2200L.Visible = False
        '
        'ctrOp3IxHigh_MK2200L
        '
        Me.ctrOp3IxHigh_MK2200L.AutoSize = True
        Me.ctrOp3IxHigh_MK2200L.Checked = True
        Me.ctrOp3IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3IxHigh_MK2200L.Location = New System.Drawing.Point(20, 157)
        Me.ctrOp3IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3IxHigh_MK2200L.Name = "ctrOp3IxHigh_MK2200L"
        Me.ctrOp3IxHigh_MK2200L.Size = New System.Drawing.Size(54, 20)
        Me.ctrOp3IxHigh_MK2200L.TabIndex = 4
        Me.ctrOp3IxHigh_MK2200L.Text = "I>>>"
        Me.ctrOp3IxHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3IxHigh_MK2200L.Visible = False
        '
        'ctrOp3Func_MK2200L
        '
        Me.ctrOp3Func_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp3Func_MK2200L.FormattingEnabled = True
        Me.ctrOp3Func_MK2200L.Location = New System.Drawing.Point(84, 34)
        Me.ctrOp3Func_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3Func_MK2200L.Name = "ctrOp3Func_MK2200L"
        Me.ctrOp3Func_MK2200L.Size = New System.Drawing.Size(84, 24)
        Me.ctrOp3Func_MK2200L.TabIndex = 0
        '
        'ctrOp3IHigh_MK2200L
        '
        Me.ctrOp3IHigh_MK2200L.AutoSize = True
        Me.ctrOp3IHigh_MK2200L.Checked = True
        Me.ctrOp3IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp3IHigh_MK2200L.Location = New System.Drawing.Point(20, 138)
        Me.ctrOp3IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp3IHigh_MK2200L.Name = "ctrOp3IHigh_MK2200L"
        Me.ctrOp3IHigh_MK2200L.Size = New System.Drawing.Size(46, 20)
        Me.ctrOp3IHigh_MK2200L.TabIndex = 3
        Me.ctrOp3IHigh_MK2200L.Text = "I>>"
        Me.ctrOp3IHigh_MK2200L.UseVisualStyleBackColor = True
        Me.ctrOp3IHigh_MK2200L.Visible = False
        '
        'lblFunRly3_MK2200L
        '
        Me.lblFunRly3_MK2200L.AutoSize = True
    End Sub

End Class
