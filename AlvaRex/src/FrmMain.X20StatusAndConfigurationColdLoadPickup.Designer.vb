Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX_AlarmRecX20_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        '
        'Label284
        '
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(69, 19)
        Me.Label284.TabIndex = 72
        Me.Label284.Text = "Label284"
        Me.Label284.Visible = False
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.GridEX_AlarmRecX20)
        Me.GroupBox65.Controls.Add(Me.btnDeleteSelectedRCRD_X20)
        Me.GroupBox65.Controls.Add(Me.btnDeleteAllRCRD_X20)
        Me.GroupBox65.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox65.Location = New System.Drawing.Point(465, 22)
        Me.GroupBox65.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox65.Name = "GroupBox65"
        Me.GroupBox65.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox65.Size = New System.Drawing.Size(348, 567)
        Me.GroupBox65.TabIndex = 71
        Me.GroupBox65.TabStop = False
        Me.GroupBox65.Text = "Records"
        '
        'GridEX_AlarmRecX20
        '
        Me.GridEX_AlarmRecX20.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX_AlarmRecX20.AlternatingColors = True
        Me.GridEX_AlarmRecX20.ColumnAutoResize = True
        Me.GridEX_AlarmRecX20.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        GridEX_AlarmRecX20_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecX20_DesignTimeLayout.LayoutString")
        Me.GridEX_AlarmRecX20.DesignTimeLayout = GridEX_AlarmRecX20_DesignTimeLayout
        Me.GridEX_AlarmRecX20.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.AlwaysVisible
        Me.GridEX_AlarmRecX20.GroupByBoxVisible = False
        Me.GridEX_AlarmRecX20.Location = New System.Drawing.Point(7, 32)
        Me.GridEX_AlarmRecX20.Name = "GridEX_AlarmRecX20"
        Me.GridEX_AlarmRecX20.Size = New System.Drawing.Size(334, 466)
        Me.GridEX_AlarmRecX20.TabIndex = 63
        Me.GridEX_AlarmRecX20.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'btnDeleteSelectedRCRD_X20
        '
        Me.btnDeleteSelectedRCRD_X20.Enabled = False
        Me.btnDeleteSelectedRCRD_X20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_X20.Location = New System.Drawing.Point(7, 507)
        Me.btnDeleteSelectedRCRD_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_X20.Name = "btnDeleteSelectedRCRD_X20"
        Me.btnDeleteSelectedRCRD_X20.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteSelectedRCRD_X20.TabIndex = 46
        Me.btnDeleteSelectedRCRD_X20.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_X20.UseVisualStyleBackColor = True
        '
        'btnDeleteAllRCRD_X20
        '
        Me.btnDeleteAllRCRD_X20.Enabled = False
        Me.btnDeleteAllRCRD_X20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_X20.Location = New System.Drawing.Point(208, 507)
        Me.btnDeleteAllRCRD_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_X20.Name = "btnDeleteAllRCRD_X20"
        Me.btnDeleteAllRCRD_X20.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteAllRCRD_X20.TabIndex = 42
        Me.btnDeleteAllRCRD_X20.Text = "Clear All"
        Me.btnDeleteAllRCRD_X20.UseVisualStyleBackColor = True
        '
        'lbl_Rlystatus_X20
        '
        Me.lbl_Rlystatus_X20.BackColor = System.Drawing.Color.Red
        Me.lbl_Rlystatus_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rlystatus_X20.ForeColor = System.Drawing.Color.White
        Me.lbl_Rlystatus_X20.Location = New System.Drawing.Point(25, 184)
        Me.lbl_Rlystatus_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rlystatus_X20.Name = "lbl_Rlystatus_X20"
        Me.lbl_Rlystatus_X20.Size = New System.Drawing.Size(136, 53)
        Me.lbl_Rlystatus_X20.TabIndex = 70
        Me.lbl_Rlystatus_X20.Text = "Status"
        Me.lbl_Rlystatus_X20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.lbl_TripLED_X20)
        Me.GroupBox66.Controls.Add(Me.lbl_AlrmLED_X20)
        Me.GroupBox66.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox66.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox66.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox66.Name = "GroupBox66"
        Me.GroupBox66.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox66.Size = New System.Drawing.Size(179, 110)
        Me.GroupBox66.TabIndex = 65
        Me.GroupBox66.TabStop = False
        Me.GroupBox66.Text = "Relay Status"
        '
        'lbl_TripLED_X20
        '
        Me.lbl_TripLED_X20.BackColor = System.Drawing.Color.Red
        Me.lbl_TripLED_X20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TripLED_X20.ForeColor = System.Drawing.Color.White
        Me.lbl_TripLED_X20.Location = New System.Drawing.Point(19, 32)
        Me.lbl_TripLED_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TripLED_X20.Name = "lbl_TripLED_X20"
        Me.lbl_TripLED_X20.Size = New System.Drawing.Size(137, 28)
        Me.lbl_TripLED_X20.TabIndex = 31
        Me.lbl_TripLED_X20.Text = "TRIP"
        Me.lbl_TripLED_X20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_AlrmLED_X20
        '
        Me.lbl_AlrmLED_X20.BackColor = System.Drawing.Color.Yellow
        Me.lbl_AlrmLED_X20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AlrmLED_X20.ForeColor = System.Drawing.Color.Black
        Me.lbl_AlrmLED_X20.Location = New System.Drawing.Point(19, 65)
        Me.lbl_AlrmLED_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_AlrmLED_X20.Name = "lbl_AlrmLED_X20"
        Me.lbl_AlrmLED_X20.Size = New System.Drawing.Size(137, 28)
        Me.lbl_AlrmLED_X20.TabIndex = 32
        Me.lbl_AlrmLED_X20.Text = "ALARM/START"
        Me.lbl_AlrmLED_X20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.btnRstMaxAvg_X20)
        Me.GroupBox67.Controls.Add(Me.GroupBox68)
        Me.GroupBox67.Controls.Add(Me.GroupBox69)
        Me.GroupBox67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox67.Location = New System.Drawing.Point(192, 121)
        Me.GroupBox67.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox67.Name = "GroupBox67"
        Me.GroupBox67.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox67.Size = New System.Drawing.Size(147, 298)
        Me.GroupBox67.TabIndex = 66
        Me.GroupBox67.TabStop = False
        '
        'btnRstMaxAvg_X20
        '
        Me.btnRstMaxAvg_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRstMaxAvg_X20.Location = New System.Drawing.Point(7, 225)
        Me.btnRstMaxAvg_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRstMaxAvg_X20.Name = "btnRstMaxAvg_X20"
        Me.btnRstMaxAvg_X20.Size = New System.Drawing.Size(134, 46)
        Me.btnRstMaxAvg_X20.TabIndex = 20
        Me.btnRstMaxAvg_X20.Text = "Reset Maximum and Average Current"
        Me.btnRstMaxAvg_X20.UseVisualStyleBackColor = True
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.lbl_I0_Max_X20)
        Me.GroupBox68.Controls.Add(Me.Label289)
        Me.GroupBox68.Controls.Add(Me.Label290)
        Me.GroupBox68.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox68.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox68.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox68.Size = New System.Drawing.Size(125, 94)
        Me.GroupBox68.TabIndex = 18
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "Maximum"
        '
        'lbl_I0_Max_X20
        '
        Me.lbl_I0_Max_X20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Max_X20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Max_X20.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_Max_X20.Location = New System.Drawing.Point(44, 45)
        Me.lbl_I0_Max_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Max_X20.Name = "lbl_I0_Max_X20"
        Me.lbl_I0_Max_X20.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Max_X20.TabIndex = 28
        Me.lbl_I0_Max_X20.Text = "0.00"
        Me.lbl_I0_Max_X20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label289.Location = New System.Drawing.Point(96, 46)
        Me.Label289.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(14, 15)
        Me.Label289.TabIndex = 29
        Me.Label289.Text = "A"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label290.Location = New System.Drawing.Point(13, 49)
        Me.Label290.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(23, 15)
        Me.Label290.TabIndex = 27
        Me.Label290.Text = "Io: "
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.Label291)
        Me.GroupBox69.Controls.Add(Me.lbl_I0_Avg_X20)
        Me.GroupBox69.Controls.Add(Me.Label293)
        Me.GroupBox69.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox69.Location = New System.Drawing.Point(5, 113)
        Me.GroupBox69.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Name = "GroupBox69"
        Me.GroupBox69.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox69.Size = New System.Drawing.Size(126, 89)
        Me.GroupBox69.TabIndex = 17
        Me.GroupBox69.TabStop = False
        Me.GroupBox69.Text = "Average"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label291.Location = New System.Drawing.Point(97, 43)
        Me.Label291.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(14, 15)
        Me.Label291.TabIndex = 29
        Me.Label291.Text = "A"
        '
        'lbl_I0_Avg_X20
        '
        Me.lbl_I0_Avg_X20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Avg_X20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Avg_X20.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_Avg_X20.Location = New System.Drawing.Point(45, 42)
        Me.lbl_I0_Avg_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Avg_X20.Name = "lbl_I0_Avg_X20"
        Me.lbl_I0_Avg_X20.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Avg_X20.TabIndex = 28
        Me.lbl_I0_Avg_X20.Text = "0.00"
        Me.lbl_I0_Avg_X20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label293.Location = New System.Drawing.Point(14, 43)
        Me.Label293.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(23, 15)
        Me.Label293.TabIndex = 27
        Me.Label293.Text = "Io: "
        '
        'lbl_ActiveGrp_X20
        '
        Me.lbl_ActiveGrp_X20.AutoSize = True
        Me.lbl_ActiveGrp_X20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ActiveGrp_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ActiveGrp_X20.Location = New System.Drawing.Point(144, 144)
        Me.lbl_ActiveGrp_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ActiveGrp_X20.Name = "lbl_ActiveGrp_X20"
        Me.lbl_ActiveGrp_X20.Size = New System.Drawing.Size(16, 17)
        Me.lbl_ActiveGrp_X20.TabIndex = 69
        Me.lbl_ActiveGrp_X20.Text = "1"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label295.Location = New System.Drawing.Point(13, 144)
        Me.Label295.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(81, 15)
        Me.Label295.TabIndex = 68
        Me.Label295.Text = "Active Group: "
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.BtnUpdateStatus_X20)
        Me.GroupBox70.Controls.Add(Me.ctrAutoUpdate_X20)
        Me.GroupBox70.Controls.Add(Me.ctrAutoUpdateInterval_X20)
        Me.GroupBox70.Controls.Add(Me.Label296)
        Me.GroupBox70.Controls.Add(Me.Label297)
        Me.GroupBox70.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox70.Location = New System.Drawing.Point(15, 260)
        Me.GroupBox70.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox70.Name = "GroupBox70"
        Me.GroupBox70.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox70.Size = New System.Drawing.Size(169, 159)
        Me.GroupBox70.TabIndex = 67
        Me.GroupBox70.TabStop = False
        Me.GroupBox70.Text = "Update From Relay"
        '
        'BtnUpdateStatus_X20
        '
        Me.BtnUpdateStatus_X20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateStatus_X20.Location = New System.Drawing.Point(19, 28)
        Me.BtnUpdateStatus_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateStatus_X20.Name = "BtnUpdateStatus_X20"
        Me.BtnUpdateStatus_X20.Size = New System.Drawing.Size(138, 44)
        Me.BtnUpdateStatus_X20.TabIndex = 41
        Me.BtnUpdateStatus_X20.Text = "Update Now"
        Me.BtnUpdateStatus_X20.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdate_X20
        '
        Me.ctrAutoUpdate_X20.AutoSize = True
        Me.ctrAutoUpdate_X20.Location = New System.Drawing.Point(24, 89)
        Me.ctrAutoUpdate_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdate_X20.Name = "ctrAutoUpdate_X20"
        Me.ctrAutoUpdate_X20.Size = New System.Drawing.Size(99, 20)
        Me.ctrAutoUpdate_X20.TabIndex = 33
        Me.ctrAutoUpdate_X20.Text = "Auto Update"
        Me.ctrAutoUpdate_X20.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdateInterval_X20
        '
        Me.ctrAutoUpdateInterval_X20.DecimalPlaces = 1
        Me.ctrAutoUpdateInterval_X20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X20.Location = New System.Drawing.Point(84, 117)
        Me.ctrAutoUpdateInterval_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdateInterval_X20.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ctrAutoUpdateInterval_X20.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X20.Name = "ctrAutoUpdateInterval_X20"
        Me.ctrAutoUpdateInterval_X20.Size = New System.Drawing.Size(64, 22)
        Me.ctrAutoUpdateInterval_X20.TabIndex = 35
        Me.ctrAutoUpdateInterval_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrAutoUpdateInterval_X20.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(151, 119)
        Me.Label296.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(15, 16)
        Me.Label296.TabIndex = 34
        Me.Label296.Text = "s"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(20, 119)
        Me.Label297.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(48, 16)
        Me.Label297.TabIndex = 36
        Me.Label297.Text = "Interval"
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.Label298)
        Me.GroupBox71.Controls.Add(Me.lbl_Input1_X20)
        Me.GroupBox71.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox71.Location = New System.Drawing.Point(345, 130)
        Me.GroupBox71.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox71.Name = "GroupBox71"
        Me.GroupBox71.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox71.Size = New System.Drawing.Size(114, 70)
        Me.GroupBox71.TabIndex = 64
        Me.GroupBox71.TabStop = False
        Me.GroupBox71.Text = "Input"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label298.Location = New System.Drawing.Point(13, 30)
        Me.Label298.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(47, 15)
        Me.Label298.TabIndex = 18
        Me.Label298.Text = "Input 1:"
        '
        'lbl_Input1_X20
        '
        Me.lbl_Input1_X20.AutoSize = True
        Me.lbl_Input1_X20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Input1_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input1_X20.Location = New System.Drawing.Point(74, 28)
        Me.lbl_Input1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input1_X20.Name = "lbl_Input1_X20"
        Me.lbl_Input1_X20.Size = New System.Drawing.Size(25, 17)
        Me.lbl_Input1_X20.TabIndex = 20
        Me.lbl_Input1_X20.Text = _ON
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.Label304)
        Me.GroupBox72.Controls.Add(Me.lbl_Rly1_X20)
        Me.GroupBox72.Controls.Add(Me.Label306)
        Me.GroupBox72.Controls.Add(Me.lbl_Rly2_X20)
        Me.GroupBox72.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox72.Location = New System.Drawing.Point(345, 22)
        Me.GroupBox72.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox72.Name = "GroupBox72"
        Me.GroupBox72.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox72.Size = New System.Drawing.Size(114, 91)
        Me.GroupBox72.TabIndex = 63
        Me.GroupBox72.TabStop = False
        Me.GroupBox72.Text = "Output"
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label304.Location = New System.Drawing.Point(13, 30)
        Me.Label304.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(51, 15)
        Me.Label304.TabIndex = 18
        Me.Label304.Text = "Relay 1:"
        '
        'lbl_Rly1_X20
        '
        Me.lbl_Rly1_X20.AutoSize = True
        Me.lbl_Rly1_X20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_X20.Location = New System.Drawing.Point(74, 30)
        Me.lbl_Rly1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_X20.Name = "lbl_Rly1_X20"
        Me.lbl_Rly1_X20.Size = New System.Drawing.Size(25, 17)
        Me.lbl_Rly1_X20.TabIndex = 20
        Me.lbl_Rly1_X20.Text = _ON
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label306.Location = New System.Drawing.Point(13, 59)
        Me.Label306.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(51, 15)
        Me.Label306.TabIndex = 21
        Me.Label306.Text = "Relay 2:"
        '
        'lbl_Rly2_X20
        '
        Me.lbl_Rly2_X20.AutoSize = True
        Me.lbl_Rly2_X20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_X20.Location = New System.Drawing.Point(74, 59)
        Me.lbl_Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_X20.Name = "lbl_Rly2_X20"
        Me.lbl_Rly2_X20.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly2_X20.TabIndex = 23
        Me.lbl_Rly2_X20.Text = _OFF
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.Label310)
        Me.GroupBox73.Controls.Add(Me.lbl_I0_X20)
        Me.GroupBox73.Controls.Add(Me.Label312)
        Me.GroupBox73.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox73.Location = New System.Drawing.Point(191, 22)
        Me.GroupBox73.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox73.Size = New System.Drawing.Size(148, 91)
        Me.GroupBox73.TabIndex = 62
        Me.GroupBox73.TabStop = False
        Me.GroupBox73.Text = "Real Time"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label310.Location = New System.Drawing.Point(103, 37)
        Me.Label310.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(14, 15)
        Me.Label310.TabIndex = 29
        Me.Label310.Text = "A"
        '
        'lbl_I0_X20
        '
        Me.lbl_I0_X20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_X20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_X20.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_X20.Location = New System.Drawing.Point(51, 36)
        Me.lbl_I0_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_X20.Name = "lbl_I0_X20"
        Me.lbl_I0_X20.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_X20.TabIndex = 28
        Me.lbl_I0_X20.Text = "0.00"
        Me.lbl_I0_X20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label312.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label312.Location = New System.Drawing.Point(20, 40)
        Me.Label312.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(23, 15)
        Me.Label312.TabIndex = 27
        Me.Label312.Text = "Io: "
        '
        'UiTabPage6
        '
        Me.UiTabPage6.Controls.Add(Me.Panel12)
        Me.UiTabPage6.Icon = CType(resources.GetObject("UiTabPage6.Icon"), System.Drawing.Icon)
        Me.UiTabPage6.Key = "X20_Config"
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(825, 565)
        Me.UiTabPage6.TabStop = True
        Me.UiTabPage6.Text = "X20 Configuration"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.UiTab4)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(825, 565)
        Me.Panel12.TabIndex = 0
        '
        'UiTab4
        '
        Me.UiTab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab4.FirstTabOffset = 3
        Me.UiTab4.Location = New System.Drawing.Point(0, 0)
        Me.UiTab4.Name = "UiTab4"
        Me.UiTab4.Size = New System.Drawing.Size(825, 565)
        Me.UiTab4.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.LabelCenter
        Me.UiTab4.TabIndex = 2
        Me.UiTab4.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage19, Me.UiTabPage20, Me.UiTabPage21, Me.UiTabPage22, Me.UiTabPage23})
        Me.UiTab4.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2010
        '
        'UiTabPage19
        '
        Me.UiTabPage19.Controls.Add(Me.Panel20)
        Me.UiTabPage19.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage19.Name = "UiTabPage19"
        Me.UiTabPage19.Size = New System.Drawing.Size(823, 537)
        Me.UiTabPage19.TabStop = True
        Me.UiTabPage19.Text = "Configuration"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.GroupBox74)
        Me.Panel20.Controls.Add(Me.Label307)
        Me.Panel20.Controls.Add(Me.ctrTimeWindow_X20)
        Me.Panel20.Controls.Add(Me.Label309)
        Me.Panel20.Controls.Add(Me.GroupBox75)
        Me.Panel20.Controls.Add(Me.btnWriteConfSet_X20)
        Me.Panel20.Controls.Add(Me.GroupBox78)
        Me.Panel20.Controls.Add(Me.Label319)
        Me.Panel20.Controls.Add(Me.ctrFreq_X20)
        Me.Panel20.Controls.Add(Me.Label320)
        Me.Panel20.Controls.Add(Me.GroupBox79)
        Me.Panel20.Controls.Add(Me.GroupBox83)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(823, 537)
        Me.Panel20.TabIndex = 0
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.Label300)
        Me.GroupBox74.Controls.Add(Me.Label301)
        Me.GroupBox74.Controls.Add(Me.ctrCLPULevel_X20)
        Me.GroupBox74.Controls.Add(Me.ctrCLPUDelay_X20)
        Me.GroupBox74.Controls.Add(Me.ctrCLPU_IEFHigh_X20)
        Me.GroupBox74.Controls.Add(Me.ctrCLPU_IEFLow_X20)
        Me.GroupBox74.Controls.Add(Me.Label302)
        Me.GroupBox74.Controls.Add(Me.Label303)
        Me.GroupBox74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox74.Location = New System.Drawing.Point(553, 62)
        Me.GroupBox74.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox74.Name = "GroupBox74"
        Me.GroupBox74.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox74.Size = New System.Drawing.Size(259, 165)
        Me.GroupBox74.TabIndex = 27
        Me.GroupBox74.TabStop = False
        Me.GroupBox74.Text = "Cold Load Pick-up"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(21, 30)
        Me.Label300.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(72, 15)
        Me.Label300.TabIndex = 22
        Me.Label300.Text = "CLPU Level"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(229, 59)
        Me.Label301.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(14, 15)
        Me.Label301.TabIndex = 26
        Me.Label301.Text = "s"
        '
        'ctrCLPULevel_X20
        '
        Me.ctrCLPULevel_X20.Location = New System.Drawing.Point(147, 27)
        Me.ctrCLPULevel_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPULevel_X20.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.ctrCLPULevel_X20.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ctrCLPULevel_X20.Name = "ctrCLPULevel_X20"
        Me.ctrCLPULevel_X20.Size = New System.Drawing.Size(80, 21)
        Me.ctrCLPULevel_X20.TabIndex = 16
        Me.ctrCLPULevel_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPULevel_X20.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ctrCLPUDelay_X20
        '
        Me.ctrCLPUDelay_X20.DecimalPlaces = 2
        Me.ctrCLPUDelay_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrCLPUDelay_X20.Location = New System.Drawing.Point(147, 56)
        Me.ctrCLPUDelay_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPUDelay_X20.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrCLPUDelay_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrCLPUDelay_X20.Name = "ctrCLPUDelay_X20"
        Me.ctrCLPUDelay_X20.Size = New System.Drawing.Size(80, 21)
        Me.ctrCLPUDelay_X20.TabIndex = 17
        Me.ctrCLPUDelay_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPUDelay_X20.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'ctrCLPU_IEFHigh_X20
        '
        Me.ctrCLPU_IEFHigh_X20.AutoSize = True
        Me.ctrCLPU_IEFHigh_X20.Checked = True
        Me.ctrCLPU_IEFHigh_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFHigh_X20.Location = New System.Drawing.Point(29, 122)
        Me.ctrCLPU_IEFHigh_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFHigh_X20.Name = "ctrCLPU_IEFHigh_X20"
        Me.ctrCLPU_IEFHigh_X20.Size = New System.Drawing.Size(50, 19)
        Me.ctrCLPU_IEFHigh_X20.TabIndex = 19
        Me.ctrCLPU_IEFHigh_X20.Text = "Io>>"
        Me.ctrCLPU_IEFHigh_X20.UseVisualStyleBackColor = True
        '
        'ctrCLPU_IEFLow_X20
        '
        Me.ctrCLPU_IEFLow_X20.AutoSize = True
        Me.ctrCLPU_IEFLow_X20.Checked = True
        Me.ctrCLPU_IEFLow_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFLow_X20.Location = New System.Drawing.Point(29, 101)
        Me.ctrCLPU_IEFLow_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFLow_X20.Name = "ctrCLPU_IEFLow_X20"
        Me.ctrCLPU_IEFLow_X20.Size = New System.Drawing.Size(43, 19)
        Me.ctrCLPU_IEFLow_X20.TabIndex = 18
        Me.ctrCLPU_IEFLow_X20.Text = "Io>"
        Me.ctrCLPU_IEFLow_X20.UseVisualStyleBackColor = True
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(229, 30)
        Me.Label302.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(18, 15)
        Me.Label302.TabIndex = 23
        Me.Label302.Text = "%"
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(21, 59)
        Me.Label303.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(90, 15)
        Me.Label303.TabIndex = 25
        Me.Label303.Text = "CLPU Duration"
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label307.Location = New System.Drawing.Point(507, 390)
        Me.Label307.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(28, 15)
        Me.Label307.TabIndex = 30
        Me.Label307.Text = "min"
        '
        'ctrTimeWindow_X20
        '
        Me.ctrTimeWindow_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrTimeWindow_X20.Location = New System.Drawing.Point(449, 387)
        Me.ctrTimeWindow_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrTimeWindow_X20.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrTimeWindow_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrTimeWindow_X20.Name = "ctrTimeWindow_X20"
        Me.ctrTimeWindow_X20.Size = New System.Drawing.Size(56, 21)
        Me.ctrTimeWindow_X20.TabIndex = 25
        Me.ctrTimeWindow_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrTimeWindow_X20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label309.Location = New System.Drawing.Point(295, 362)
        Me.Label309.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(227, 15)
        Me.Label309.TabIndex = 31
        Me.Label309.Text = "Time Window for Measurements display"
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.Label313)
        Me.GroupBox75.Controls.Add(Me.ctrLCDOnTime_X20)
        Me.GroupBox75.Controls.Add(Me.ctrRstScroll_X20)
        Me.GroupBox75.Controls.Add(Me.Label314)
        Me.GroupBox75.Controls.Add(Me.ctrLCDBrightness_X20)
        Me.GroupBox75.Controls.Add(Me.Label315)
        Me.GroupBox75.Controls.Add(Me.Label316)
        Me.GroupBox75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox75.Location = New System.Drawing.Point(282, 189)
        Me.GroupBox75.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox75.Name = "GroupBox75"
        Me.GroupBox75.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox75.Size = New System.Drawing.Size(261, 153)
        Me.GroupBox75.TabIndex = 24
        Me.GroupBox75.TabStop = False
        Me.GroupBox75.Text = "Display"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(205, 34)
        Me.Label313.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(28, 15)
        Me.Label313.TabIndex = 8
        Me.Label313.Text = "min"
        '
        'ctrLCDOnTime_X20
        '
        Me.ctrLCDOnTime_X20.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_X20.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrLCDOnTime_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCDOnTime_X20.Name = "ctrLCDOnTime_X20"
        Me.ctrLCDOnTime_X20.Size = New System.Drawing.Size(56, 21)
        Me.ctrLCDOnTime_X20.TabIndex = 9
        Me.ctrLCDOnTime_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_X20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrRstScroll_X20
        '
        Me.ctrRstScroll_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_X20.FormattingEnabled = True
        Me.ctrRstScroll_X20.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_X20.Name = "ctrRstScroll_X20"
        Me.ctrRstScroll_X20.Size = New System.Drawing.Size(88, 23)
        Me.ctrRstScroll_X20.TabIndex = 11
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(21, 97)
        Me.Label314.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(97, 15)
        Me.Label314.TabIndex = 5
        Me.Label314.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_X20
        '
        Me.ctrLCDBrightness_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_X20.FormattingEnabled = True
        Me.ctrLCDBrightness_X20.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_X20.Name = "ctrLCDBrightness_X20"
        Me.ctrLCDBrightness_X20.Size = New System.Drawing.Size(88, 23)
        Me.ctrLCDBrightness_X20.TabIndex = 10
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(21, 66)
        Me.Label315.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(95, 15)
        Me.Label315.TabIndex = 1
        Me.Label315.Text = "LCD Brightness"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(21, 34)
        Me.Label316.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(82, 15)
        Me.Label316.TabIndex = 0
        Me.Label316.Text = "LCD On Time"
        '
        'btnWriteConfSet_X20
        '
        Me.btnWriteConfSet_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_X20.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_X20.Name = "btnWriteConfSet_X20"
        Me.btnWriteConfSet_X20.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_X20.TabIndex = 29
        Me.btnWriteConfSet_X20.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_X20.UseVisualStyleBackColor = True
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.ctrSettingGrp_X20)
        Me.GroupBox78.Controls.Add(Me.ctrChangeGrp_X20)
        Me.GroupBox78.Controls.Add(Me.Label317)
        Me.GroupBox78.Controls.Add(Me.Label318)
        Me.GroupBox78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox78.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox78.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox78.Name = "GroupBox78"
        Me.GroupBox78.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox78.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox78.TabIndex = 22
        Me.GroupBox78.TabStop = False
        Me.GroupBox78.Text = "Group Select"
        '
        'ctrSettingGrp_X20
        '
        Me.ctrSettingGrp_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_X20.FormattingEnabled = True
        Me.ctrSettingGrp_X20.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_X20.Name = "ctrSettingGrp_X20"
        Me.ctrSettingGrp_X20.Size = New System.Drawing.Size(79, 23)
        Me.ctrSettingGrp_X20.TabIndex = 8
        '
        'ctrChangeGrp_X20
        '
        Me.ctrChangeGrp_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_X20.FormattingEnabled = True
    End Sub

End Class
