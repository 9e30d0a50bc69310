Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX_AlarmRecMerCsELR_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        '
        'lblEEPROM_MerCsELR
        '
        Me.lblEEPROM_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEEPROM_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEEPROM_MerCsELR.Location = New System.Drawing.Point(122, 80)
        Me.lblEEPROM_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEEPROM_MerCsELR.Name = "lblEEPROM_MerCsELR"
        Me.lblEEPROM_MerCsELR.Size = New System.Drawing.Size(24, 17)
        Me.lblEEPROM_MerCsELR.TabIndex = 79
        Me.lblEEPROM_MerCsELR.Text = _OFF
        '
        'GroupBox113
        '
        Me.GroupBox113.Controls.Add(Me.GridEX_AlarmRecMerCsELR)
        Me.GroupBox113.Controls.Add(Me.btnDeleteSelectedRCRD_MerCsELR)
        Me.GroupBox113.Controls.Add(Me.btnDeleteAllRCRD_MerCsELR)
        Me.GroupBox113.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox113.Location = New System.Drawing.Point(468, 18)
        Me.GroupBox113.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox113.Name = "GroupBox113"
        Me.GroupBox113.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox113.Size = New System.Drawing.Size(348, 567)
        Me.GroupBox113.TabIndex = 81
        Me.GroupBox113.TabStop = False
        Me.GroupBox113.Text = "Records"
        '
        'GridEX_AlarmRecMerCsELR
        '
        Me.GridEX_AlarmRecMerCsELR.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX_AlarmRecMerCsELR.AlternatingColors = True
        Me.GridEX_AlarmRecMerCsELR.ColumnAutoResize = True
        Me.GridEX_AlarmRecMerCsELR.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX_AlarmRecMerCsELR_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecMerCsELR_DesignTimeLayout.LayoutString")
        Me.GridEX_AlarmRecMerCsELR.DesignTimeLayout = GridEX_AlarmRecMerCsELR_DesignTimeLayout
        Me.GridEX_AlarmRecMerCsELR.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatStyle
        Me.GridEX_AlarmRecMerCsELR.GroupByBoxVisible = False
        Me.GridEX_AlarmRecMerCsELR.Location = New System.Drawing.Point(7, 32)
        Me.GridEX_AlarmRecMerCsELR.Name = "GridEX_AlarmRecMerCsELR"
        Me.GridEX_AlarmRecMerCsELR.Size = New System.Drawing.Size(334, 466)
        Me.GridEX_AlarmRecMerCsELR.TabIndex = 63
        Me.GridEX_AlarmRecMerCsELR.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'btnDeleteSelectedRCRD_MerCsELR
        '
        Me.btnDeleteSelectedRCRD_MerCsELR.Enabled = False
        Me.btnDeleteSelectedRCRD_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_MerCsELR.Location = New System.Drawing.Point(7, 507)
        Me.btnDeleteSelectedRCRD_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_MerCsELR.Name = "btnDeleteSelectedRCRD_MerCsELR"
        Me.btnDeleteSelectedRCRD_MerCsELR.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteSelectedRCRD_MerCsELR.TabIndex = 46
        Me.btnDeleteSelectedRCRD_MerCsELR.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_MerCsELR.UseVisualStyleBackColor = True
        Me.btnDeleteSelectedRCRD_MerCsELR.Visible = False
        '
        'btnDeleteAllRCRD_MerCsELR
        '
        Me.btnDeleteAllRCRD_MerCsELR.Enabled = False
        Me.btnDeleteAllRCRD_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_MerCsELR.Location = New System.Drawing.Point(208, 507)
        Me.btnDeleteAllRCRD_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_MerCsELR.Name = "btnDeleteAllRCRD_MerCsELR"
        Me.btnDeleteAllRCRD_MerCsELR.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteAllRCRD_MerCsELR.TabIndex = 42
        Me.btnDeleteAllRCRD_MerCsELR.Text = "Clear All"
        Me.btnDeleteAllRCRD_MerCsELR.UseVisualStyleBackColor = True
        Me.btnDeleteAllRCRD_MerCsELR.Visible = False
        '
        'GroupBox114
        '
        Me.GroupBox114.Controls.Add(Me.lbl_TripLED_MerCsELR)
        Me.GroupBox114.Controls.Add(Me.lbl_AlrmLED_MerCsELR)
        Me.GroupBox114.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox114.Location = New System.Drawing.Point(9, 18)
        Me.GroupBox114.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox114.Name = "GroupBox114"
        Me.GroupBox114.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox114.Size = New System.Drawing.Size(179, 110)
        Me.GroupBox114.TabIndex = 75
        Me.GroupBox114.TabStop = False
        Me.GroupBox114.Text = "Relay Status"
        '
        'lbl_TripLED_MerCsELR
        '
        Me.lbl_TripLED_MerCsELR.BackColor = System.Drawing.Color.Red
        Me.lbl_TripLED_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TripLED_MerCsELR.ForeColor = System.Drawing.Color.White
        Me.lbl_TripLED_MerCsELR.Location = New System.Drawing.Point(19, 32)
        Me.lbl_TripLED_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TripLED_MerCsELR.Name = "lbl_TripLED_MerCsELR"
        Me.lbl_TripLED_MerCsELR.Size = New System.Drawing.Size(137, 28)
        Me.lbl_TripLED_MerCsELR.TabIndex = 31
        Me.lbl_TripLED_MerCsELR.Text = "TRIP"
        Me.lbl_TripLED_MerCsELR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_TripLED_MerCsELR.Visible = False
        '
        'lbl_AlrmLED_MerCsELR
        '
        Me.lbl_AlrmLED_MerCsELR.BackColor = System.Drawing.Color.Yellow
        Me.lbl_AlrmLED_MerCsELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AlrmLED_MerCsELR.ForeColor = System.Drawing.Color.Black
        Me.lbl_AlrmLED_MerCsELR.Location = New System.Drawing.Point(19, 65)
        Me.lbl_AlrmLED_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_AlrmLED_MerCsELR.Name = "lbl_AlrmLED_MerCsELR"
        Me.lbl_AlrmLED_MerCsELR.Size = New System.Drawing.Size(137, 28)
        Me.lbl_AlrmLED_MerCsELR.TabIndex = 32
        Me.lbl_AlrmLED_MerCsELR.Text = "ALARM/START"
        Me.lbl_AlrmLED_MerCsELR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_AlrmLED_MerCsELR.Visible = False
        '
        'GroupBox118
        '
        Me.GroupBox118.Controls.Add(Me.BtnUpdateStatus_MerCs_ELR)
        Me.GroupBox118.Controls.Add(Me.ctrAutoUpdate_MerCsELR)
        Me.GroupBox118.Controls.Add(Me.ctrAutoUpdateInterval_MerCsELR)
        Me.GroupBox118.Controls.Add(Me.Label257)
        Me.GroupBox118.Controls.Add(Me.Label258)
        Me.GroupBox118.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox118.Location = New System.Drawing.Point(10, 396)
        Me.GroupBox118.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Name = "GroupBox118"
        Me.GroupBox118.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox118.Size = New System.Drawing.Size(178, 159)
        Me.GroupBox118.TabIndex = 77
        Me.GroupBox118.TabStop = False
        Me.GroupBox118.Text = "Update From Relay"
        '
        'BtnUpdateStatus_MerCs_ELR
        '
        Me.BtnUpdateStatus_MerCs_ELR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateStatus_MerCs_ELR.Location = New System.Drawing.Point(19, 28)
        Me.BtnUpdateStatus_MerCs_ELR.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateStatus_MerCs_ELR.Name = "BtnUpdateStatus_MerCs_ELR"
        Me.BtnUpdateStatus_MerCs_ELR.Size = New System.Drawing.Size(138, 44)
        Me.BtnUpdateStatus_MerCs_ELR.TabIndex = 41
        Me.BtnUpdateStatus_MerCs_ELR.Text = "Update Now"
        Me.BtnUpdateStatus_MerCs_ELR.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdate_MerCsELR
        '
        Me.ctrAutoUpdate_MerCsELR.AutoSize = True
        Me.ctrAutoUpdate_MerCsELR.Location = New System.Drawing.Point(24, 89)
        Me.ctrAutoUpdate_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdate_MerCsELR.Name = "ctrAutoUpdate_MerCsELR"
        Me.ctrAutoUpdate_MerCsELR.Size = New System.Drawing.Size(99, 20)
        Me.ctrAutoUpdate_MerCsELR.TabIndex = 33
        Me.ctrAutoUpdate_MerCsELR.Text = "Auto Update"
        Me.ctrAutoUpdate_MerCsELR.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdateInterval_MerCsELR
        '
        Me.ctrAutoUpdateInterval_MerCsELR.DecimalPlaces = 1
        Me.ctrAutoUpdateInterval_MerCsELR.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_MerCsELR.Location = New System.Drawing.Point(84, 117)
        Me.ctrAutoUpdateInterval_MerCsELR.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdateInterval_MerCsELR.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ctrAutoUpdateInterval_MerCsELR.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_MerCsELR.Name = "ctrAutoUpdateInterval_MerCsELR"
        Me.ctrAutoUpdateInterval_MerCsELR.Size = New System.Drawing.Size(64, 22)
        Me.ctrAutoUpdateInterval_MerCsELR.TabIndex = 35
        Me.ctrAutoUpdateInterval_MerCsELR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrAutoUpdateInterval_MerCsELR.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(151, 119)
        Me.Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(15, 16)
        Me.Label257.TabIndex = 34
        Me.Label257.Text = "s"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(20, 119)
        Me.Label258.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(48, 16)
        Me.Label258.TabIndex = 36
        Me.Label258.Text = "Interval"
        '
        'GroupBox120
        '
        Me.GroupBox120.Controls.Add(Me.Label265)
        Me.GroupBox120.Controls.Add(Me.lbl_Rly1_MerCsELR)
        Me.GroupBox120.Controls.Add(Me.Label268)
        Me.GroupBox120.Controls.Add(Me.lbl_Rly2_MerCsELR)
        Me.GroupBox120.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox120.Location = New System.Drawing.Point(348, 18)
        Me.GroupBox120.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox120.Name = "GroupBox120"
        Me.GroupBox120.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox120.Size = New System.Drawing.Size(114, 110)
        Me.GroupBox120.TabIndex = 73
        Me.GroupBox120.TabStop = False
        Me.GroupBox120.Text = "Output"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.Location = New System.Drawing.Point(13, 30)
        Me.Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(51, 15)
        Me.Label265.TabIndex = 18
        Me.Label265.Text = "Relay 1:"
        '
        'lbl_Rly1_MerCsELR
        '
        Me.lbl_Rly1_MerCsELR.AutoSize = True
        Me.lbl_Rly1_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_MerCsELR.Location = New System.Drawing.Point(74, 30)
        Me.lbl_Rly1_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_MerCsELR.Name = "lbl_Rly1_MerCsELR"
        Me.lbl_Rly1_MerCsELR.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly1_MerCsELR.TabIndex = 20
        Me.lbl_Rly1_MerCsELR.Text = _OFF
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.Location = New System.Drawing.Point(13, 59)
        Me.Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(51, 15)
        Me.Label268.TabIndex = 21
        Me.Label268.Text = "Relay 2:"
        '
        'lbl_Rly2_MerCsELR
        '
        Me.lbl_Rly2_MerCsELR.AutoSize = True
        Me.lbl_Rly2_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_MerCsELR.Location = New System.Drawing.Point(74, 59)
        Me.lbl_Rly2_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_MerCsELR.Name = "lbl_Rly2_MerCsELR"
        Me.lbl_Rly2_MerCsELR.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly2_MerCsELR.TabIndex = 23
        Me.lbl_Rly2_MerCsELR.Text = _OFF
        '
        'GroupBox121
        '
        Me.GroupBox121.Controls.Add(Me.Label271)
        Me.GroupBox121.Controls.Add(Me.lbl_CurrLeakage_MerCsELR)
        Me.GroupBox121.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox121.Location = New System.Drawing.Point(194, 18)
        Me.GroupBox121.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox121.Name = "GroupBox121"
        Me.GroupBox121.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox121.Size = New System.Drawing.Size(143, 110)
        Me.GroupBox121.TabIndex = 72
        Me.GroupBox121.TabStop = False
        Me.GroupBox121.Text = "Leakage Current"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label271.Location = New System.Drawing.Point(92, 41)
        Me.Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(25, 15)
        Me.Label271.TabIndex = 29
        Me.Label271.Text = "mA"
        '
        'lbl_CurrLeakage_MerCsELR
        '
        Me.lbl_CurrLeakage_MerCsELR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_CurrLeakage_MerCsELR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_CurrLeakage_MerCsELR.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_CurrLeakage_MerCsELR.Location = New System.Drawing.Point(40, 36)
        Me.lbl_CurrLeakage_MerCsELR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_CurrLeakage_MerCsELR.Name = "lbl_CurrLeakage_MerCsELR"
        Me.lbl_CurrLeakage_MerCsELR.Size = New System.Drawing.Size(49, 25)
        Me.lbl_CurrLeakage_MerCsELR.TabIndex = 28
        Me.lbl_CurrLeakage_MerCsELR.Text = "0.00"
        Me.lbl_CurrLeakage_MerCsELR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.Panel9)
        Me.UiTabPage3.Icon = CType(resources.GetObject("UiTabPage3.Icon"), System.Drawing.Icon)
        Me.UiTabPage3.Key = "X30_Status"
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(825, 602)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "X30 Status Information"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupBox34)
        Me.Panel9.Controls.Add(Me.GroupBox37)
        Me.Panel9.Controls.Add(Me.Label223)
        Me.Panel9.Controls.Add(Me.GroupBox50)
        Me.Panel9.Controls.Add(Me.lbl_Rlystatus_X30)
        Me.Panel9.Controls.Add(Me.GroupBox42)
        Me.Panel9.Controls.Add(Me.lbl_ActiveGrp_X30)
        Me.Panel9.Controls.Add(Me.Label205)
        Me.Panel9.Controls.Add(Me.GroupBox46)
        Me.Panel9.Controls.Add(Me.GroupBox47)
        Me.Panel9.Controls.Add(Me.GroupBox48)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(825, 602)
        Me.Panel9.TabIndex = 0
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.btnRstMaxAvg_X30)
        Me.GroupBox34.Controls.Add(Me.GroupBox35)
        Me.GroupBox34.Controls.Add(Me.GroupBox36)
        Me.GroupBox34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox34.Location = New System.Drawing.Point(197, 187)
        Me.GroupBox34.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox34.Size = New System.Drawing.Size(140, 391)
        Me.GroupBox34.TabIndex = 63
        Me.GroupBox34.TabStop = False
        '
        'btnRstMaxAvg_X30
        '
        Me.btnRstMaxAvg_X30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRstMaxAvg_X30.Location = New System.Drawing.Point(5, 335)
        Me.btnRstMaxAvg_X30.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRstMaxAvg_X30.Name = "btnRstMaxAvg_X30"
        Me.btnRstMaxAvg_X30.Size = New System.Drawing.Size(131, 46)
        Me.btnRstMaxAvg_X30.TabIndex = 20
        Me.btnRstMaxAvg_X30.Text = "Reset Maximum and Average Current"
        Me.btnRstMaxAvg_X30.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.lbl_I0_Max_X30)
        Me.GroupBox35.Controls.Add(Me.lbl_IL1_Max_X30)
        Me.GroupBox35.Controls.Add(Me.lbl_IL3_Max_X30)
        Me.GroupBox35.Controls.Add(Me.lbl_IL2_Max_X30)
        Me.GroupBox35.Controls.Add(Me.Label10)
        Me.GroupBox35.Controls.Add(Me.Label12)
        Me.GroupBox35.Controls.Add(Me.Label13)
        Me.GroupBox35.Controls.Add(Me.Label16)
        Me.GroupBox35.Controls.Add(Me.Label31)
        Me.GroupBox35.Controls.Add(Me.Label56)
        Me.GroupBox35.Controls.Add(Me.Label60)
        Me.GroupBox35.Controls.Add(Me.Label62)
        Me.GroupBox35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox35.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox35.Size = New System.Drawing.Size(127, 158)
        Me.GroupBox35.TabIndex = 18
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Maximum"
        '
        'lbl_I0_Max_X30
        '
        Me.lbl_I0_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_Max_X30.Location = New System.Drawing.Point(53, 118)
        Me.lbl_I0_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Max_X30.Name = "lbl_I0_Max_X30"
        Me.lbl_I0_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Max_X30.TabIndex = 28
        Me.lbl_I0_Max_X30.Text = "0.00"
        Me.lbl_I0_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_Max_X30
        '
        Me.lbl_IL1_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_Max_X30.Location = New System.Drawing.Point(53, 29)
        Me.lbl_IL1_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_Max_X30.Name = "lbl_IL1_Max_X30"
        Me.lbl_IL1_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_Max_X30.TabIndex = 19
        Me.lbl_IL1_Max_X30.Text = "0.00"
        Me.lbl_IL1_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL3_Max_X30
        '
        Me.lbl_IL3_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_Max_X30.Location = New System.Drawing.Point(53, 89)
        Me.lbl_IL3_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_Max_X30.Name = "lbl_IL3_Max_X30"
        Me.lbl_IL3_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_Max_X30.TabIndex = 25
        Me.lbl_IL3_Max_X30.Text = "0.00"
        Me.lbl_IL3_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL2_Max_X30
        '
        Me.lbl_IL2_Max_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_Max_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_Max_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_Max_X30.Location = New System.Drawing.Point(53, 59)
        Me.lbl_IL2_Max_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_Max_X30.Name = "lbl_IL2_Max_X30"
        Me.lbl_IL2_Max_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_Max_X30.TabIndex = 22
        Me.lbl_IL2_Max_X30.Text = "0.00"
        Me.lbl_IL2_Max_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(102, 118)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 15)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "A"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(102, 30)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 15)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "A"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(102, 89)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 15)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "A"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(102, 59)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 15)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "A"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(15, 30)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 15)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "IL1: "
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(23, 118)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(23, 15)
        Me.Label56.TabIndex = 27
        Me.Label56.Text = "Io: "
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(15, 59)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(30, 15)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "IL2: "
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(15, 89)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(30, 15)
        Me.Label62.TabIndex = 24
        Me.Label62.Text = "IL3: "
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.lbl_IL2_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.Label64)
        Me.GroupBox36.Controls.Add(Me.Label66)
        Me.GroupBox36.Controls.Add(Me.Label67)
        Me.GroupBox36.Controls.Add(Me.Label68)
        Me.GroupBox36.Controls.Add(Me.lbl_I0_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.lbl_IL1_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.Label71)
        Me.GroupBox36.Controls.Add(Me.Label72)
        Me.GroupBox36.Controls.Add(Me.lbl_IL3_Avg_X30)
        Me.GroupBox36.Controls.Add(Me.Label74)
        Me.GroupBox36.Controls.Add(Me.Label75)
        Me.GroupBox36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox36.Location = New System.Drawing.Point(5, 174)
        Me.GroupBox36.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox36.Size = New System.Drawing.Size(127, 156)
        Me.GroupBox36.TabIndex = 17
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "Average"
        '
        'lbl_IL2_Avg_X30
        '
        Me.lbl_IL2_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_Avg_X30.Location = New System.Drawing.Point(53, 60)
        Me.lbl_IL2_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_Avg_X30.Name = "lbl_IL2_Avg_X30"
        Me.lbl_IL2_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_Avg_X30.TabIndex = 22
        Me.lbl_IL2_Avg_X30.Text = "0.00"
        Me.lbl_IL2_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(102, 119)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(14, 15)
        Me.Label64.TabIndex = 29
        Me.Label64.Text = "A"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(102, 31)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(14, 15)
        Me.Label66.TabIndex = 20
        Me.Label66.Text = "A"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(102, 90)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(14, 15)
        Me.Label67.TabIndex = 26
        Me.Label67.Text = "A"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(102, 60)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(14, 15)
        Me.Label68.TabIndex = 23
        Me.Label68.Text = "A"
        '
        'lbl_I0_Avg_X30
        '
        Me.lbl_I0_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_Avg_X30.Location = New System.Drawing.Point(53, 119)
        Me.lbl_I0_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Avg_X30.Name = "lbl_I0_Avg_X30"
        Me.lbl_I0_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Avg_X30.TabIndex = 28
        Me.lbl_I0_Avg_X30.Text = "0.00"
        Me.lbl_I0_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_Avg_X30
        '
        Me.lbl_IL1_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_Avg_X30.Location = New System.Drawing.Point(53, 30)
        Me.lbl_IL1_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_Avg_X30.Name = "lbl_IL1_Avg_X30"
        Me.lbl_IL1_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_Avg_X30.TabIndex = 19
        Me.lbl_IL1_Avg_X30.Text = "0.00"
        Me.lbl_IL1_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(15, 30)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(30, 15)
        Me.Label71.TabIndex = 18
        Me.Label71.Text = "IL1: "
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(22, 118)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(23, 15)
        Me.Label72.TabIndex = 27
        Me.Label72.Text = "Io: "
        '
        'lbl_IL3_Avg_X30
        '
        Me.lbl_IL3_Avg_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_Avg_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_Avg_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_Avg_X30.Location = New System.Drawing.Point(53, 90)
        Me.lbl_IL3_Avg_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_Avg_X30.Name = "lbl_IL3_Avg_X30"
        Me.lbl_IL3_Avg_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_Avg_X30.TabIndex = 25
        Me.lbl_IL3_Avg_X30.Text = "0.00"
        Me.lbl_IL3_Avg_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(15, 59)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(30, 15)
        Me.Label74.TabIndex = 21
        Me.Label74.Text = "IL2: "
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(15, 89)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(30, 15)
        Me.Label75.TabIndex = 24
        Me.Label75.Text = "IL3: "
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label76)
        Me.GroupBox37.Controls.Add(Me.lbl_IL2_X30)
        Me.GroupBox37.Controls.Add(Me.Label78)
        Me.GroupBox37.Controls.Add(Me.Label79)
        Me.GroupBox37.Controls.Add(Me.Label80)
        Me.GroupBox37.Controls.Add(Me.lbl_I0_X30)
        Me.GroupBox37.Controls.Add(Me.lbl_IL1_X30)
        Me.GroupBox37.Controls.Add(Me.Label83)
        Me.GroupBox37.Controls.Add(Me.Label84)
        Me.GroupBox37.Controls.Add(Me.lbl_IL3_X30)
        Me.GroupBox37.Controls.Add(Me.Label86)
        Me.GroupBox37.Controls.Add(Me.Label88)
        Me.GroupBox37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox37.Location = New System.Drawing.Point(198, 22)
        Me.GroupBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox37.Size = New System.Drawing.Size(139, 159)
        Me.GroupBox37.TabIndex = 62
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Real Time"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(106, 56)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(14, 15)
        Me.Label76.TabIndex = 23
        Me.Label76.Text = "A"
        '
        'lbl_IL2_X30
        '
        Me.lbl_IL2_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_X30.Location = New System.Drawing.Point(57, 56)
        Me.lbl_IL2_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_X30.Name = "lbl_IL2_X30"
        Me.lbl_IL2_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_X30.TabIndex = 22
        Me.lbl_IL2_X30.Text = "0.00"
        Me.lbl_IL2_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(106, 115)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(14, 15)
        Me.Label78.TabIndex = 29
        Me.Label78.Text = "A"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(106, 27)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(14, 15)
        Me.Label79.TabIndex = 20
        Me.Label79.Text = "A"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(106, 86)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(14, 15)
        Me.Label80.TabIndex = 26
        Me.Label80.Text = "A"
        '
        'lbl_I0_X30
        '
        Me.lbl_I0_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_X30.Location = New System.Drawing.Point(57, 115)
        Me.lbl_I0_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_X30.Name = "lbl_I0_X30"
        Me.lbl_I0_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_X30.TabIndex = 28
        Me.lbl_I0_X30.Text = "0.00"
        Me.lbl_I0_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_X30
        '
        Me.lbl_IL1_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_X30.Location = New System.Drawing.Point(57, 27)
        Me.lbl_IL1_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_X30.Name = "lbl_IL1_X30"
        Me.lbl_IL1_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_X30.TabIndex = 19
        Me.lbl_IL1_X30.Text = "0.00"
        Me.lbl_IL1_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(15, 30)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(30, 15)
        Me.Label83.TabIndex = 18
        Me.Label83.Text = "IL1: "
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(22, 118)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(23, 15)
        Me.Label84.TabIndex = 27
        Me.Label84.Text = "Io: "
        '
        'lbl_IL3_X30
        '
        Me.lbl_IL3_X30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_X30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_X30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_X30.Location = New System.Drawing.Point(57, 86)
        Me.lbl_IL3_X30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_X30.Name = "lbl_IL3_X30"
        Me.lbl_IL3_X30.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_X30.TabIndex = 25
        Me.lbl_IL3_X30.Text = "0.00"
        Me.lbl_IL3_X30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(15, 59)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(30, 15)
        Me.Label86.TabIndex = 21
        Me.Label86.Text = "IL2: "
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(15, 89)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(30, 15)
        Me.Label88.TabIndex = 24
        Me.Label88.Text = "IL3: "
        '
        'Label223
        '
        Me.Label223.AutoSize = True
    End Sub
End Class
