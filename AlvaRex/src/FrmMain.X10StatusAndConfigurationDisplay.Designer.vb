Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart21()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.lbl_TripLED_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TripLED_X10.ForeColor = System.Drawing.Color.White
        Me.lbl_TripLED_X10.Location = New System.Drawing.Point(19, 32)
        Me.lbl_TripLED_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TripLED_X10.Name = "lbl_TripLED_X10"
        Me.lbl_TripLED_X10.Size = New System.Drawing.Size(137, 28)
        Me.lbl_TripLED_X10.TabIndex = 31
        Me.lbl_TripLED_X10.Text = "TRIP"
        Me.lbl_TripLED_X10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_AlrmLED_X10
        '
        Me.lbl_AlrmLED_X10.BackColor = System.Drawing.Color.Yellow
        Me.lbl_AlrmLED_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AlrmLED_X10.ForeColor = System.Drawing.Color.Black
        Me.lbl_AlrmLED_X10.Location = New System.Drawing.Point(19, 65)
        Me.lbl_AlrmLED_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_AlrmLED_X10.Name = "lbl_AlrmLED_X10"
        Me.lbl_AlrmLED_X10.Size = New System.Drawing.Size(137, 28)
        Me.lbl_AlrmLED_X10.TabIndex = 32
        Me.lbl_AlrmLED_X10.Text = "ALARM/START"
        Me.lbl_AlrmLED_X10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox97
        '
        Me.GroupBox97.Controls.Add(Me.GroupBox98)
        Me.GroupBox97.Controls.Add(Me.GroupBox99)
        Me.GroupBox97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox97.Location = New System.Drawing.Point(192, 122)
        Me.GroupBox97.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox97.Name = "GroupBox97"
        Me.GroupBox97.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox97.Size = New System.Drawing.Size(147, 426)
        Me.GroupBox97.TabIndex = 66
        Me.GroupBox97.TabStop = False
        '
        'GroupBox98
        '
        Me.GroupBox98.Controls.Add(Me.Label143)
        Me.GroupBox98.Controls.Add(Me.Label149)
        Me.GroupBox98.Controls.Add(Me.Label145)
        Me.GroupBox98.Controls.Add(Me.Label147)
        Me.GroupBox98.Controls.Add(Me.Label148)
        Me.GroupBox98.Controls.Add(Me.lblLeakage1Alarm)
        Me.GroupBox98.Controls.Add(Me.lblLeakage2Alarm)
        Me.GroupBox98.Controls.Add(Me.lblTCSAlarm)
        Me.GroupBox98.Controls.Add(Me.lblCBSAlarm)
        Me.GroupBox98.Controls.Add(Me.lblSettingConflictAlarm)
        Me.GroupBox98.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox98.Location = New System.Drawing.Point(11, 18)
        Me.GroupBox98.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox98.Name = "GroupBox98"
        Me.GroupBox98.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox98.Size = New System.Drawing.Size(125, 180)
        Me.GroupBox98.TabIndex = 18
        Me.GroupBox98.TabStop = False
        Me.GroupBox98.Text = "Alarm Status"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(10, 43)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(68, 15)
        Me.Label143.TabIndex = 83
        Me.Label143.Text = "Leakage 1:"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(10, 134)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(51, 15)
        Me.Label149.TabIndex = 87
        Me.Label149.Text = "Conflict:"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(10, 66)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(68, 15)
        Me.Label145.TabIndex = 84
        Me.Label145.Text = "Leakage 2:"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(10, 89)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(34, 15)
        Me.Label147.TabIndex = 85
        Me.Label147.Text = "TCS:"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(10, 112)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(34, 15)
        Me.Label148.TabIndex = 86
        Me.Label148.Text = "CBF:"
        '
        'lblLeakage1Alarm
        '
        Me.lblLeakage1Alarm.AutoSize = True
        Me.lblLeakage1Alarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage1Alarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage1Alarm.Location = New System.Drawing.Point(93, 43)
        Me.lblLeakage1Alarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage1Alarm.Name = "lblLeakage1Alarm"
        Me.lblLeakage1Alarm.Size = New System.Drawing.Size(24, 17)
        Me.lblLeakage1Alarm.TabIndex = 72
        Me.lblLeakage1Alarm.Text = _OFF
        '
        'lblLeakage2Alarm
        '
        Me.lblLeakage2Alarm.AutoSize = True
        Me.lblLeakage2Alarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage2Alarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage2Alarm.Location = New System.Drawing.Point(93, 65)
        Me.lblLeakage2Alarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage2Alarm.Name = "lblLeakage2Alarm"
        Me.lblLeakage2Alarm.Size = New System.Drawing.Size(24, 17)
        Me.lblLeakage2Alarm.TabIndex = 73
        Me.lblLeakage2Alarm.Text = _OFF
        '
        'lblTCSAlarm
        '
        Me.lblTCSAlarm.AutoSize = True
        Me.lblTCSAlarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTCSAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCSAlarm.Location = New System.Drawing.Point(93, 88)
        Me.lblTCSAlarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSAlarm.Name = "lblTCSAlarm"
        Me.lblTCSAlarm.Size = New System.Drawing.Size(24, 17)
        Me.lblTCSAlarm.TabIndex = 74
        Me.lblTCSAlarm.Text = _OFF
        '
        'lblCBSAlarm
        '
        Me.lblCBSAlarm.AutoSize = True
        Me.lblCBSAlarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCBSAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCBSAlarm.Location = New System.Drawing.Point(93, 110)
        Me.lblCBSAlarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCBSAlarm.Name = "lblCBSAlarm"
        Me.lblCBSAlarm.Size = New System.Drawing.Size(24, 17)
        Me.lblCBSAlarm.TabIndex = 75
        Me.lblCBSAlarm.Text = _OFF
        '
        'lblSettingConflictAlarm
        '
        Me.lblSettingConflictAlarm.AutoSize = True
        Me.lblSettingConflictAlarm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSettingConflictAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettingConflictAlarm.Location = New System.Drawing.Point(93, 133)
        Me.lblSettingConflictAlarm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSettingConflictAlarm.Name = "lblSettingConflictAlarm"
        Me.lblSettingConflictAlarm.Size = New System.Drawing.Size(24, 17)
        Me.lblSettingConflictAlarm.TabIndex = 76
        Me.lblSettingConflictAlarm.Text = _OFF
        '
        'GroupBox99
        '
        Me.GroupBox99.Controls.Add(Me.Label159)
        Me.GroupBox99.Controls.Add(Me.lblInputTestTrip)
        Me.GroupBox99.Controls.Add(Me.Label155)
        Me.GroupBox99.Controls.Add(Me.Label157)
        Me.GroupBox99.Controls.Add(Me.Label156)
        Me.GroupBox99.Controls.Add(Me.Label154)
        Me.GroupBox99.Controls.Add(Me.Label151)
        Me.GroupBox99.Controls.Add(Me.Label152)
        Me.GroupBox99.Controls.Add(Me.lblZCT_Fault)
        Me.GroupBox99.Controls.Add(Me.lblLeakage1Trip)
        Me.GroupBox99.Controls.Add(Me.lblLeakage2Trip)
        Me.GroupBox99.Controls.Add(Me.lblPanelTestTrip)
        Me.GroupBox99.Controls.Add(Me.lblRemoteTestTrip)
        Me.GroupBox99.Controls.Add(Me.lblAux1Trip)
        Me.GroupBox99.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox99.Location = New System.Drawing.Point(10, 206)
        Me.GroupBox99.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox99.Name = "GroupBox99"
        Me.GroupBox99.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox99.Size = New System.Drawing.Size(126, 208)
        Me.GroupBox99.TabIndex = 17
        Me.GroupBox99.TabStop = False
        Me.GroupBox99.Text = "Trip Status"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(11, 128)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(63, 15)
        Me.Label159.TabIndex = 95
        Me.Label159.Text = "Input Test:"
        '
        'lblInputTestTrip
        '
        Me.lblInputTestTrip.AutoSize = True
        Me.lblInputTestTrip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInputTestTrip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputTestTrip.Location = New System.Drawing.Point(94, 126)
        Me.lblInputTestTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInputTestTrip.Name = "lblInputTestTrip"
        Me.lblInputTestTrip.Size = New System.Drawing.Size(24, 17)
        Me.lblInputTestTrip.TabIndex = 94
        Me.lblInputTestTrip.Text = _OFF
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(11, 82)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(68, 15)
        Me.Label155.TabIndex = 90
        Me.Label155.Text = "Leakage 2:"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(11, 172)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(39, 15)
        Me.Label157.TabIndex = 93
        Me.Label157.Text = "Aux 1:"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(11, 105)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(68, 15)
        Me.Label156.TabIndex = 91
        Me.Label156.Text = "Panel Test:"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(11, 59)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(68, 15)
        Me.Label154.TabIndex = 89
        Me.Label154.Text = "Leakage 1:"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(11, 36)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(63, 15)
        Me.Label151.TabIndex = 88
        Me.Label151.Text = "ZCT Fault:"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(11, 150)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(80, 15)
        Me.Label152.TabIndex = 92
        Me.Label152.Text = "Remote Test:"
        '
        'lblZCT_Fault
        '
        Me.lblZCT_Fault.AutoSize = True
        Me.lblZCT_Fault.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZCT_Fault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZCT_Fault.Location = New System.Drawing.Point(94, 34)
        Me.lblZCT_Fault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZCT_Fault.Name = "lblZCT_Fault"
        Me.lblZCT_Fault.Size = New System.Drawing.Size(24, 17)
        Me.lblZCT_Fault.TabIndex = 77
        Me.lblZCT_Fault.Text = _OFF
        '
        'lblLeakage1Trip
        '
        Me.lblLeakage1Trip.AutoSize = True
        Me.lblLeakage1Trip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage1Trip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage1Trip.Location = New System.Drawing.Point(94, 57)
        Me.lblLeakage1Trip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage1Trip.Name = "lblLeakage1Trip"
        Me.lblLeakage1Trip.Size = New System.Drawing.Size(24, 17)
        Me.lblLeakage1Trip.TabIndex = 78
        Me.lblLeakage1Trip.Text = _OFF
        '
        'lblLeakage2Trip
        '
        Me.lblLeakage2Trip.AutoSize = True
        Me.lblLeakage2Trip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLeakage2Trip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeakage2Trip.Location = New System.Drawing.Point(94, 80)
        Me.lblLeakage2Trip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeakage2Trip.Name = "lblLeakage2Trip"
        Me.lblLeakage2Trip.Size = New System.Drawing.Size(24, 17)
        Me.lblLeakage2Trip.TabIndex = 79
        Me.lblLeakage2Trip.Text = _OFF
        '
        'lblPanelTestTrip
        '
        Me.lblPanelTestTrip.AutoSize = True
        Me.lblPanelTestTrip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPanelTestTrip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelTestTrip.Location = New System.Drawing.Point(94, 103)
        Me.lblPanelTestTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPanelTestTrip.Name = "lblPanelTestTrip"
        Me.lblPanelTestTrip.Size = New System.Drawing.Size(24, 17)
        Me.lblPanelTestTrip.TabIndex = 80
        Me.lblPanelTestTrip.Text = _OFF
        '
        'lblRemoteTestTrip
        '
        Me.lblRemoteTestTrip.AutoSize = True
        Me.lblRemoteTestTrip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRemoteTestTrip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemoteTestTrip.Location = New System.Drawing.Point(94, 149)
        Me.lblRemoteTestTrip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRemoteTestTrip.Name = "lblRemoteTestTrip"
        Me.lblRemoteTestTrip.Size = New System.Drawing.Size(24, 17)
        Me.lblRemoteTestTrip.TabIndex = 81
        Me.lblRemoteTestTrip.Text = _OFF
        '
        'lblAux1Trip
        '
        Me.lblAux1Trip.AutoSize = True
        Me.lblAux1Trip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAux1Trip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAux1Trip.Location = New System.Drawing.Point(94, 172)
        Me.lblAux1Trip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAux1Trip.Name = "lblAux1Trip"
        Me.lblAux1Trip.Size = New System.Drawing.Size(24, 17)
        Me.lblAux1Trip.TabIndex = 82
        Me.lblAux1Trip.Text = _OFF
        '
        'lbl_ActiveGrp_X10
        '
        Me.lbl_ActiveGrp_X10.AutoSize = True
        Me.lbl_ActiveGrp_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ActiveGrp_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ActiveGrp_X10.Location = New System.Drawing.Point(144, 144)
        Me.lbl_ActiveGrp_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ActiveGrp_X10.Name = "lbl_ActiveGrp_X10"
        Me.lbl_ActiveGrp_X10.Size = New System.Drawing.Size(16, 17)
        Me.lbl_ActiveGrp_X10.TabIndex = 69
        Me.lbl_ActiveGrp_X10.Text = "1"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(13, 144)
        Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(81, 15)
        Me.Label160.TabIndex = 68
        Me.Label160.Text = "Active Group: "
        '
        'GroupBox100
        '
        Me.GroupBox100.Controls.Add(Me.BtnUpdateStatus_X10)
        Me.GroupBox100.Controls.Add(Me.ctrAutoUpdate_X10)
        Me.GroupBox100.Controls.Add(Me.ctrAutoUpdateInterval_X10)
        Me.GroupBox100.Controls.Add(Me.Label161)
        Me.GroupBox100.Controls.Add(Me.Label162)
        Me.GroupBox100.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox100.Location = New System.Drawing.Point(15, 260)
        Me.GroupBox100.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox100.Name = "GroupBox100"
        Me.GroupBox100.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox100.Size = New System.Drawing.Size(169, 159)
        Me.GroupBox100.TabIndex = 67
        Me.GroupBox100.TabStop = False
        Me.GroupBox100.Text = "Update From Relay"
        '
        'BtnUpdateStatus_X10
        '
        Me.BtnUpdateStatus_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateStatus_X10.Location = New System.Drawing.Point(19, 28)
        Me.BtnUpdateStatus_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateStatus_X10.Name = "BtnUpdateStatus_X10"
        Me.BtnUpdateStatus_X10.Size = New System.Drawing.Size(138, 44)
        Me.BtnUpdateStatus_X10.TabIndex = 41
        Me.BtnUpdateStatus_X10.Text = "Update Now"
        Me.BtnUpdateStatus_X10.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdate_X10
        '
        Me.ctrAutoUpdate_X10.AutoSize = True
        Me.ctrAutoUpdate_X10.Location = New System.Drawing.Point(24, 89)
        Me.ctrAutoUpdate_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdate_X10.Name = "ctrAutoUpdate_X10"
        Me.ctrAutoUpdate_X10.Size = New System.Drawing.Size(99, 20)
        Me.ctrAutoUpdate_X10.TabIndex = 33
        Me.ctrAutoUpdate_X10.Text = "Auto Update"
        Me.ctrAutoUpdate_X10.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdateInterval_X10
        '
        Me.ctrAutoUpdateInterval_X10.DecimalPlaces = 1
        Me.ctrAutoUpdateInterval_X10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X10.Location = New System.Drawing.Point(84, 117)
        Me.ctrAutoUpdateInterval_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdateInterval_X10.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ctrAutoUpdateInterval_X10.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_X10.Name = "ctrAutoUpdateInterval_X10"
        Me.ctrAutoUpdateInterval_X10.Size = New System.Drawing.Size(64, 22)
        Me.ctrAutoUpdateInterval_X10.TabIndex = 35
        Me.ctrAutoUpdateInterval_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrAutoUpdateInterval_X10.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(151, 119)
        Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(15, 16)
        Me.Label161.TabIndex = 34
        Me.Label161.Text = "s"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(20, 119)
        Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(48, 16)
        Me.Label162.TabIndex = 36
        Me.Label162.Text = "Interval"
        '
        'GroupBox101
        '
        Me.GroupBox101.Controls.Add(Me.Label164)
        Me.GroupBox101.Controls.Add(Me.lbl_Input1_X10)
        Me.GroupBox101.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox101.Location = New System.Drawing.Point(345, 163)
        Me.GroupBox101.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox101.Name = "GroupBox101"
        Me.GroupBox101.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox101.Size = New System.Drawing.Size(114, 70)
        Me.GroupBox101.TabIndex = 64
        Me.GroupBox101.TabStop = False
        Me.GroupBox101.Text = "Input"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(13, 30)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(47, 15)
        Me.Label164.TabIndex = 18
        Me.Label164.Text = "Input 1:"
        '
        'lbl_Input1_X10
        '
        Me.lbl_Input1_X10.AutoSize = True
        Me.lbl_Input1_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Input1_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input1_X10.Location = New System.Drawing.Point(74, 28)
        Me.lbl_Input1_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input1_X10.Name = "lbl_Input1_X10"
        Me.lbl_Input1_X10.Size = New System.Drawing.Size(25, 17)
        Me.lbl_Input1_X10.TabIndex = 20
        Me.lbl_Input1_X10.Text = _ON
        '
        'GroupBox102
        '
        Me.GroupBox102.Controls.Add(Me.lbl_Rly3_X10)
        Me.GroupBox102.Controls.Add(Me.Label91)
        Me.GroupBox102.Controls.Add(Me.Label167)
        Me.GroupBox102.Controls.Add(Me.lbl_Rly1_X10)
        Me.GroupBox102.Controls.Add(Me.Label169)
        Me.GroupBox102.Controls.Add(Me.lbl_Rly2_X10)
        Me.GroupBox102.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox102.Location = New System.Drawing.Point(345, 22)
        Me.GroupBox102.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox102.Name = "GroupBox102"
        Me.GroupBox102.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox102.Size = New System.Drawing.Size(114, 119)
        Me.GroupBox102.TabIndex = 63
        Me.GroupBox102.TabStop = False
        Me.GroupBox102.Text = "Output"
        '
        'lbl_Rly3_X10
        '
        Me.lbl_Rly3_X10.AutoSize = True
        Me.lbl_Rly3_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly3_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly3_X10.Location = New System.Drawing.Point(74, 88)
        Me.lbl_Rly3_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly3_X10.Name = "lbl_Rly3_X10"
        Me.lbl_Rly3_X10.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly3_X10.TabIndex = 28
        Me.lbl_Rly3_X10.Text = _OFF
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(13, 88)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(51, 15)
        Me.Label91.TabIndex = 27
        Me.Label91.Text = "Relay 3:"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(13, 30)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(51, 15)
        Me.Label167.TabIndex = 18
        Me.Label167.Text = "Relay 1:"
        '
        'lbl_Rly1_X10
        '
        Me.lbl_Rly1_X10.AutoSize = True
        Me.lbl_Rly1_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_X10.Location = New System.Drawing.Point(74, 30)
        Me.lbl_Rly1_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_X10.Name = "lbl_Rly1_X10"
        Me.lbl_Rly1_X10.Size = New System.Drawing.Size(25, 17)
        Me.lbl_Rly1_X10.TabIndex = 20
        Me.lbl_Rly1_X10.Text = _ON
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(13, 59)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(51, 15)
        Me.Label169.TabIndex = 21
        Me.Label169.Text = "Relay 2:"
        '
        'lbl_Rly2_X10
        '
        Me.lbl_Rly2_X10.AutoSize = True
        Me.lbl_Rly2_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_X10.Location = New System.Drawing.Point(74, 59)
        Me.lbl_Rly2_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_X10.Name = "lbl_Rly2_X10"
        Me.lbl_Rly2_X10.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly2_X10.TabIndex = 23
        Me.lbl_Rly2_X10.Text = _OFF
        '
        'GroupBox103
        '
        Me.GroupBox103.Controls.Add(Me.Label172)
        Me.GroupBox103.Controls.Add(Me.lbl_I0_X10)
        Me.GroupBox103.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox103.Location = New System.Drawing.Point(191, 22)
        Me.GroupBox103.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox103.Name = "GroupBox103"
        Me.GroupBox103.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox103.Size = New System.Drawing.Size(148, 91)
        Me.GroupBox103.TabIndex = 62
        Me.GroupBox103.TabStop = False
        Me.GroupBox103.Text = "Leakage Current"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label172.Location = New System.Drawing.Point(92, 41)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(14, 15)
        Me.Label172.TabIndex = 29
        Me.Label172.Text = "A"
        '
        'lbl_I0_X10
        '
        Me.lbl_I0_X10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_X10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_X10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lbl_I0_X10.Location = New System.Drawing.Point(40, 36)
        Me.lbl_I0_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_X10.Name = "lbl_I0_X10"
        Me.lbl_I0_X10.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_X10.TabIndex = 28
        Me.lbl_I0_X10.Text = "0.00"
        Me.lbl_I0_X10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UiTabPage25
        '
        Me.UiTabPage25.Controls.Add(Me.UiTab5)
        Me.UiTabPage25.Icon = CType(resources.GetObject("UiTabPage25.Icon"), System.Drawing.Icon)
        Me.UiTabPage25.Key = "X10_Config"
        Me.UiTabPage25.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage25.Name = "UiTabPage25"
        Me.UiTabPage25.Size = New System.Drawing.Size(825, 565)
        Me.UiTabPage25.TabStop = True
        Me.UiTabPage25.Text = "X10 Configuration"
        '
        'UiTab5
        '
        Me.UiTab5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab5.FirstTabOffset = 3
        Me.UiTab5.Location = New System.Drawing.Point(0, 0)
        Me.UiTab5.Name = "UiTab5"
        Me.UiTab5.Size = New System.Drawing.Size(825, 565)
        Me.UiTab5.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.ImageWithText
        Me.UiTab5.TabIndex = 3
        Me.UiTab5.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage26, Me.UiTabPage27, Me.UiTabPage28, Me.UiTabPage29, Me.UiTabPage30})
        Me.UiTab5.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage26
        '
        Me.UiTabPage26.Controls.Add(Me.Panel1)
        Me.UiTabPage26.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage26.Name = "UiTabPage26"
        Me.UiTabPage26.Size = New System.Drawing.Size(823, 537)
        Me.UiTabPage26.TabStop = True
        Me.UiTabPage26.Text = "Configuration"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ctrCurr_X10)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.GroupBox41)
        Me.Panel1.Controls.Add(Me.btnWriteConfSet_X10)
        Me.Panel1.Controls.Add(Me.GroupBox43)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.ctrFreq_X10)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Controls.Add(Me.GroupBox44)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(823, 537)
        Me.Panel1.TabIndex = 0
        '
        'ctrCurr_X10
        '
        Me.ctrCurr_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrCurr_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrCurr_X10.FormattingEnabled = True
        Me.ctrCurr_X10.Location = New System.Drawing.Point(429, 25)
        Me.ctrCurr_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCurr_X10.Name = "ctrCurr_X10"
        Me.ctrCurr_X10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ctrCurr_X10.Size = New System.Drawing.Size(114, 23)
        Me.ctrCurr_X10.TabIndex = 27
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(298, 29)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(103, 15)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "Current Detection"
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Label70)
        Me.GroupBox41.Controls.Add(Me.ctrLCDOnTime_X10)
        Me.GroupBox41.Controls.Add(Me.ctrRstScroll_X10)
        Me.GroupBox41.Controls.Add(Me.Label73)
        Me.GroupBox41.Controls.Add(Me.ctrLCDBrightness_X10)
        Me.GroupBox41.Controls.Add(Me.Label77)
        Me.GroupBox41.Controls.Add(Me.Label81)
        Me.GroupBox41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox41.Location = New System.Drawing.Point(282, 189)
        Me.GroupBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox41.Size = New System.Drawing.Size(261, 191)
        Me.GroupBox41.TabIndex = 24
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Display"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(205, 34)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(28, 15)
        Me.Label70.TabIndex = 8
        Me.Label70.Text = "min"
        '
        'ctrLCDOnTime_X10
        '
        Me.ctrLCDOnTime_X10.Location = New System.Drawing.Point(147, 32)
        Me.ctrLCDOnTime_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDOnTime_X10.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ctrLCDOnTime_X10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrLCDOnTime_X10.Name = "ctrLCDOnTime_X10"
        Me.ctrLCDOnTime_X10.Size = New System.Drawing.Size(56, 21)
        Me.ctrLCDOnTime_X10.TabIndex = 8
        Me.ctrLCDOnTime_X10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrLCDOnTime_X10.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ctrRstScroll_X10
        '
        Me.ctrRstScroll_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrRstScroll_X10.FormattingEnabled = True
        Me.ctrRstScroll_X10.Location = New System.Drawing.Point(147, 93)
        Me.ctrRstScroll_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrRstScroll_X10.Name = "ctrRstScroll_X10"
        Me.ctrRstScroll_X10.Size = New System.Drawing.Size(88, 23)
        Me.ctrRstScroll_X10.TabIndex = 10
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(21, 97)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(97, 15)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "Reset Key Scroll"
        '
        'ctrLCDBrightness_X10
        '
        Me.ctrLCDBrightness_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrLCDBrightness_X10.FormattingEnabled = True
        Me.ctrLCDBrightness_X10.Location = New System.Drawing.Point(147, 62)
        Me.ctrLCDBrightness_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrLCDBrightness_X10.Name = "ctrLCDBrightness_X10"
        Me.ctrLCDBrightness_X10.Size = New System.Drawing.Size(88, 23)
        Me.ctrLCDBrightness_X10.TabIndex = 9
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(21, 66)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(95, 15)
        Me.Label77.TabIndex = 1
        Me.Label77.Text = "LCD Brightness"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(21, 34)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(82, 15)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "LCD On Time"
        '
        'btnWriteConfSet_X10
        '
        Me.btnWriteConfSet_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteConfSet_X10.Location = New System.Drawing.Point(589, 503)
        Me.btnWriteConfSet_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteConfSet_X10.Name = "btnWriteConfSet_X10"
        Me.btnWriteConfSet_X10.Size = New System.Drawing.Size(223, 32)
        Me.btnWriteConfSet_X10.TabIndex = 12
        Me.btnWriteConfSet_X10.Text = "Write Configuration Settings"
        Me.btnWriteConfSet_X10.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.ctrSettingGrp_X10)
        Me.GroupBox43.Controls.Add(Me.ctrChangeGrp_X10)
        Me.GroupBox43.Controls.Add(Me.Label82)
        Me.GroupBox43.Controls.Add(Me.Label85)
        Me.GroupBox43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox43.Location = New System.Drawing.Point(282, 62)
        Me.GroupBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox43.Size = New System.Drawing.Size(261, 116)
        Me.GroupBox43.TabIndex = 22
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Group Select"
        '
        'ctrSettingGrp_X10
        '
        Me.ctrSettingGrp_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrSettingGrp_X10.FormattingEnabled = True
        Me.ctrSettingGrp_X10.Location = New System.Drawing.Point(147, 61)
        Me.ctrSettingGrp_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrSettingGrp_X10.Name = "ctrSettingGrp_X10"
        Me.ctrSettingGrp_X10.Size = New System.Drawing.Size(79, 23)
        Me.ctrSettingGrp_X10.TabIndex = 7
        '
        'ctrChangeGrp_X10
        '
        Me.ctrChangeGrp_X10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrChangeGrp_X10.FormattingEnabled = True
        Me.ctrChangeGrp_X10.Location = New System.Drawing.Point(147, 31)
        Me.ctrChangeGrp_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrChangeGrp_X10.Name = "ctrChangeGrp_X10"
        Me.ctrChangeGrp_X10.Size = New System.Drawing.Size(79, 23)
        Me.ctrChangeGrp_X10.TabIndex = 6
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(21, 65)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(82, 15)
        Me.Label82.TabIndex = 1
        Me.Label82.Text = "Setting Group"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(21, 34)
    End Sub
End Class
