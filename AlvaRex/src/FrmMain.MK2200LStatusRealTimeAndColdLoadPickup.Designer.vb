Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 15)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Io: "
        '
        'lbl_IL3_Avg_MK2200L
        '
        Me.lbl_IL3_Avg_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_Avg_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_Avg_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_Avg_MK2200L.Location = New System.Drawing.Point(53, 90)
        Me.lbl_IL3_Avg_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_Avg_MK2200L.Name = "lbl_IL3_Avg_MK2200L"
        Me.lbl_IL3_Avg_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_Avg_MK2200L.TabIndex = 25
        Me.lbl_IL3_Avg_MK2200L.Text = "0.00"
        Me.lbl_IL3_Avg_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(15, 59)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 15)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "IL2: "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(15, 89)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 15)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "IL3: "
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblThermalCapacity_MK2200L)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.lbl_Thermal_MK2200L)
        Me.GroupBox8.Controls.Add(Me.bthRstThml_MK2200L)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(336, 303)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(138, 169)
        Me.GroupBox8.TabIndex = 54
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Thermal"
        '
        'lblThermalCapacity_MK2200L
        '
        Me.lblThermalCapacity_MK2200L.AutoSize = True
        Me.lblThermalCapacity_MK2200L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThermalCapacity_MK2200L.Location = New System.Drawing.Point(5, 30)
        Me.lblThermalCapacity_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThermalCapacity_MK2200L.Name = "lblThermalCapacity_MK2200L"
        Me.lblThermalCapacity_MK2200L.Size = New System.Drawing.Size(130, 18)
        Me.lblThermalCapacity_MK2200L.TabIndex = 21
        Me.lblThermalCapacity_MK2200L.Text = "Thermal capacity:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(92, 65)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 18)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "%"
        '
        'lbl_Thermal_MK2200L
        '
        Me.lbl_Thermal_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Thermal_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Thermal_MK2200L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Thermal_MK2200L.Location = New System.Drawing.Point(29, 63)
        Me.lbl_Thermal_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Thermal_MK2200L.Name = "lbl_Thermal_MK2200L"
        Me.lbl_Thermal_MK2200L.Size = New System.Drawing.Size(63, 27)
        Me.lbl_Thermal_MK2200L.TabIndex = 22
        Me.lbl_Thermal_MK2200L.Text = "100"
        Me.lbl_Thermal_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'bthRstThml_MK2200L
        '
        Me.bthRstThml_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.bthRstThml_MK2200L.Location = New System.Drawing.Point(11, 117)
        Me.bthRstThml_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.bthRstThml_MK2200L.Name = "bthRstThml_MK2200L"
        Me.bthRstThml_MK2200L.Size = New System.Drawing.Size(115, 36)
        Me.bthRstThml_MK2200L.TabIndex = 24
        Me.bthRstThml_MK2200L.Text = "Reset Thermal"
        Me.bthRstThml_MK2200L.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(15, 279)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(156, 125)
        Me.TextBox2.TabIndex = 59
        Me.TextBox2.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(412, 556)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 15)
        Me.Label61.TabIndex = 62
        Me.Label61.Text = "Label61"
        Me.Label61.Visible = False
        '
        'lbl_ActiveGrp_MK2200L
        '
        Me.lbl_ActiveGrp_MK2200L.AutoSize = True
        Me.lbl_ActiveGrp_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ActiveGrp_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ActiveGrp_MK2200L.Location = New System.Drawing.Point(87, 180)
        Me.lbl_ActiveGrp_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ActiveGrp_MK2200L.Name = "lbl_ActiveGrp_MK2200L"
        Me.lbl_ActiveGrp_MK2200L.Size = New System.Drawing.Size(16, 17)
        Me.lbl_ActiveGrp_MK2200L.TabIndex = 61
        Me.lbl_ActiveGrp_MK2200L.Text = "1"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(6, 180)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(81, 15)
        Me.Label59.TabIndex = 60
        Me.Label59.Text = "Active Group: "
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.BtnUpdateStatus_MK2200L)
        Me.GroupBox7.Controls.Add(Me.ctrAutoUpdate_MK2200L)
        Me.GroupBox7.Controls.Add(Me.ctrAutoUpdateInterval_MK2200L)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 412)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(169, 159)
        Me.GroupBox7.TabIndex = 58
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Update From Relay"
        '
        'BtnUpdateStatus_MK2200L
        '
        Me.BtnUpdateStatus_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateStatus_MK2200L.Location = New System.Drawing.Point(14, 23)
        Me.BtnUpdateStatus_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateStatus_MK2200L.Name = "BtnUpdateStatus_MK2200L"
        Me.BtnUpdateStatus_MK2200L.Size = New System.Drawing.Size(139, 44)
        Me.BtnUpdateStatus_MK2200L.TabIndex = 41
        Me.BtnUpdateStatus_MK2200L.Text = "Update Now"
        Me.BtnUpdateStatus_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdate_MK2200L
        '
        Me.ctrAutoUpdate_MK2200L.AutoSize = True
        Me.ctrAutoUpdate_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrAutoUpdate_MK2200L.Location = New System.Drawing.Point(15, 89)
        Me.ctrAutoUpdate_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdate_MK2200L.Name = "ctrAutoUpdate_MK2200L"
        Me.ctrAutoUpdate_MK2200L.Size = New System.Drawing.Size(93, 19)
        Me.ctrAutoUpdate_MK2200L.TabIndex = 33
        Me.ctrAutoUpdate_MK2200L.Text = "Auto Update"
        Me.ctrAutoUpdate_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrAutoUpdateInterval_MK2200L
        '
        Me.ctrAutoUpdateInterval_MK2200L.DecimalPlaces = 1
        Me.ctrAutoUpdateInterval_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrAutoUpdateInterval_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_MK2200L.Location = New System.Drawing.Point(75, 117)
        Me.ctrAutoUpdateInterval_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrAutoUpdateInterval_MK2200L.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.ctrAutoUpdateInterval_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrAutoUpdateInterval_MK2200L.Name = "ctrAutoUpdateInterval_MK2200L"
        Me.ctrAutoUpdateInterval_MK2200L.Size = New System.Drawing.Size(64, 21)
        Me.ctrAutoUpdateInterval_MK2200L.TabIndex = 35
        Me.ctrAutoUpdateInterval_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrAutoUpdateInterval_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(141, 119)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(14, 15)
        Me.Label57.TabIndex = 34
        Me.Label57.Text = "s"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(11, 119)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(46, 15)
        Me.Label58.TabIndex = 36
        Me.Label58.Text = "Interval"
        '
        'lbl_Freq_MK2200L
        '
        Me.lbl_Freq_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Freq_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Freq_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Freq_MK2200L.Location = New System.Drawing.Point(87, 144)
        Me.lbl_Freq_MK2200L.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_Freq_MK2200L.Name = "lbl_Freq_MK2200L"
        Me.lbl_Freq_MK2200L.Size = New System.Drawing.Size(75, 25)
        Me.lbl_Freq_MK2200L.TabIndex = 56
        Me.lbl_Freq_MK2200L.Text = "50.00"
        Me.lbl_Freq_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 144)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Frequency: "
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(160, 145)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(21, 15)
        Me.Label53.TabIndex = 55
        Me.Label53.Text = "Hz"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.lbl_Input1_MK2200L)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.lbl_Input2_MK2200L)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(336, 189)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(138, 100)
        Me.GroupBox5.TabIndex = 51
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Input"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 30)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 15)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Input 1:"
        '
        'lbl_Input1_MK2200L
        '
        Me.lbl_Input1_MK2200L.AutoSize = True
        Me.lbl_Input1_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Input1_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input1_MK2200L.Location = New System.Drawing.Point(85, 30)
        Me.lbl_Input1_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input1_MK2200L.Name = "lbl_Input1_MK2200L"
        Me.lbl_Input1_MK2200L.Size = New System.Drawing.Size(25, 17)
        Me.lbl_Input1_MK2200L.TabIndex = 20
        Me.lbl_Input1_MK2200L.Text = _ON
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(25, 59)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(47, 15)
        Me.Label52.TabIndex = 21
        Me.Label52.Text = "Input 2:"
        '
        'lbl_Input2_MK2200L
        '
        Me.lbl_Input2_MK2200L.AutoSize = True
        Me.lbl_Input2_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Input2_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Input2_MK2200L.Location = New System.Drawing.Point(85, 59)
        Me.lbl_Input2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Input2_MK2200L.Name = "lbl_Input2_MK2200L"
        Me.lbl_Input2_MK2200L.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Input2_MK2200L.TabIndex = 23
        Me.lbl_Input2_MK2200L.Text = _OFF
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.lbl_Rly4_MK2200L)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.lbl_Rly1_MK2200L)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.lbl_Rly3_MK2200L)
        Me.GroupBox4.Controls.Add(Me.lbl_Rly2_MK2200L)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(336, 22)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(135, 159)
        Me.GroupBox4.TabIndex = 50
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Output"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 118)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Relay 4:"
        '
        'lbl_Rly4_MK2200L
        '
        Me.lbl_Rly4_MK2200L.AutoSize = True
        Me.lbl_Rly4_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly4_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly4_MK2200L.Location = New System.Drawing.Point(86, 118)
        Me.lbl_Rly4_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly4_MK2200L.Name = "lbl_Rly4_MK2200L"
        Me.lbl_Rly4_MK2200L.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly4_MK2200L.TabIndex = 29
        Me.lbl_Rly4_MK2200L.Text = _OFF
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(26, 30)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 15)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Relay 1:"
        '
        'lbl_Rly1_MK2200L
        '
        Me.lbl_Rly1_MK2200L.AutoSize = True
        Me.lbl_Rly1_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly1_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly1_MK2200L.Location = New System.Drawing.Point(86, 30)
        Me.lbl_Rly1_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly1_MK2200L.Name = "lbl_Rly1_MK2200L"
        Me.lbl_Rly1_MK2200L.Size = New System.Drawing.Size(25, 17)
        Me.lbl_Rly1_MK2200L.TabIndex = 20
        Me.lbl_Rly1_MK2200L.Text = _ON
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(26, 59)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 15)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Relay 2:"
        '
        'lbl_Rly3_MK2200L
        '
        Me.lbl_Rly3_MK2200L.AutoSize = True
        Me.lbl_Rly3_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly3_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly3_MK2200L.Location = New System.Drawing.Point(86, 89)
        Me.lbl_Rly3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly3_MK2200L.Name = "lbl_Rly3_MK2200L"
        Me.lbl_Rly3_MK2200L.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly3_MK2200L.TabIndex = 26
        Me.lbl_Rly3_MK2200L.Text = _OFF
        '
        'lbl_Rly2_MK2200L
        '
        Me.lbl_Rly2_MK2200L.AutoSize = True
        Me.lbl_Rly2_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rly2_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rly2_MK2200L.Location = New System.Drawing.Point(86, 59)
        Me.lbl_Rly2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rly2_MK2200L.Name = "lbl_Rly2_MK2200L"
        Me.lbl_Rly2_MK2200L.Size = New System.Drawing.Size(24, 17)
        Me.lbl_Rly2_MK2200L.TabIndex = 23
        Me.lbl_Rly2_MK2200L.Text = _OFF
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(26, 89)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 15)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = "Relay 3:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.lbl_IL2_MK2200L)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.lbl_I0_MK2200L)
        Me.GroupBox3.Controls.Add(Me.lbl_IL1_MK2200L)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.lbl_IL3_MK2200L)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(191, 22)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(139, 159)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Real Time"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(106, 56)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(14, 15)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "A"
        '
        'lbl_IL2_MK2200L
        '
        Me.lbl_IL2_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_MK2200L.Location = New System.Drawing.Point(57, 56)
        Me.lbl_IL2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_MK2200L.Name = "lbl_IL2_MK2200L"
        Me.lbl_IL2_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_MK2200L.TabIndex = 22
        Me.lbl_IL2_MK2200L.Text = "0.00"
        Me.lbl_IL2_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(106, 115)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(14, 15)
        Me.Label39.TabIndex = 29
        Me.Label39.Text = "A"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(106, 27)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(14, 15)
        Me.Label42.TabIndex = 20
        Me.Label42.Text = "A"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(106, 86)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(14, 15)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "A"
        '
        'lbl_I0_MK2200L
        '
        Me.lbl_I0_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_MK2200L.Location = New System.Drawing.Point(57, 115)
        Me.lbl_I0_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_MK2200L.Name = "lbl_I0_MK2200L"
        Me.lbl_I0_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_MK2200L.TabIndex = 28
        Me.lbl_I0_MK2200L.Text = "0.00"
        Me.lbl_I0_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_MK2200L
        '
        Me.lbl_IL1_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_MK2200L.Location = New System.Drawing.Point(57, 27)
        Me.lbl_IL1_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_MK2200L.Name = "lbl_IL1_MK2200L"
        Me.lbl_IL1_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_MK2200L.TabIndex = 19
        Me.lbl_IL1_MK2200L.Text = "0.00"
        Me.lbl_IL1_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(15, 30)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(30, 15)
        Me.Label40.TabIndex = 18
        Me.Label40.Text = "IL1: "
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(22, 118)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(23, 15)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "Io: "
        '
        'lbl_IL3_MK2200L
        '
        Me.lbl_IL3_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_MK2200L.Location = New System.Drawing.Point(57, 86)
        Me.lbl_IL3_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_MK2200L.Name = "lbl_IL3_MK2200L"
        Me.lbl_IL3_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_MK2200L.TabIndex = 25
        Me.lbl_IL3_MK2200L.Text = "0.00"
        Me.lbl_IL3_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(15, 59)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 15)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = "IL2: "
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(15, 89)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 15)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "IL3: "
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.Panel3)
        Me.UiTabPage2.Icon = CType(resources.GetObject("UiTabPage2.Icon"), System.Drawing.Icon)
        Me.UiTabPage2.Key = "MK2200L_Config"
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(825, 565)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "MK2200L Configuration"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Panel3.Controls.Add(Me.UiTab2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(825, 565)
        Me.Panel3.TabIndex = 1
        '
        'UiTab2
        '
        Me.UiTab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab2.FirstTabOffset = 3
        Me.UiTab2.Location = New System.Drawing.Point(0, 0)
        Me.UiTab2.Name = "UiTab2"
        Me.UiTab2.Size = New System.Drawing.Size(825, 565)
        Me.UiTab2.TabDisplay = Janus.Windows.UI.Tab.TabDisplay.Image
        Me.UiTab2.TabIndex = 0
        Me.UiTab2.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage9, Me.UiTabPage10, Me.UiTabPage11, Me.UiTabPage12, Me.UiTabPage13})
        Me.UiTab2.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VisualStudio2005
        '
        'UiTabPage9
        '
        Me.UiTabPage9.Controls.Add(Me.Panel4)
        Me.UiTabPage9.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage9.Name = "UiTabPage9"
        Me.UiTabPage9.Size = New System.Drawing.Size(823, 537)
        Me.UiTabPage9.TabStop = True
        Me.UiTabPage9.Text = "Configuration"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox38)
        Me.Panel4.Controls.Add(Me.Label178)
        Me.Panel4.Controls.Add(Me.ctrTimeWindow_MK2200L)
        Me.Panel4.Controls.Add(Me.Label177)
        Me.Panel4.Controls.Add(Me.GroupBox11)
        Me.Panel4.Controls.Add(Me.GroupBox12)
        Me.Panel4.Controls.Add(Me.btnWriteConfSet_MK2200L)
        Me.Panel4.Controls.Add(Me.GroupBox13)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.ctrFreq_MK2200L)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.GroupBox14)
        Me.Panel4.Controls.Add(Me.GroupBox15)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(823, 537)
        Me.Panel4.TabIndex = 0
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_Thermal_MK2200L)
        Me.GroupBox38.Controls.Add(Me.Label183)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IEFHigh_MK2200L)
        Me.GroupBox38.Controls.Add(Me.Label184)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IEFLow_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPULevel_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IxHigh_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPUDelay_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_IHigh_MK2200L)
        Me.GroupBox38.Controls.Add(Me.ctrCLPU_ILow_MK2200L)
        Me.GroupBox38.Controls.Add(Me.Label179)
        Me.GroupBox38.Controls.Add(Me.Label185)
        Me.GroupBox38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox38.Location = New System.Drawing.Point(553, 62)
        Me.GroupBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox38.Size = New System.Drawing.Size(259, 241)
        Me.GroupBox38.TabIndex = 27
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Cold Load Pick-up"
        '
        'ctrCLPU_Thermal_MK2200L
        '
        Me.ctrCLPU_Thermal_MK2200L.AutoSize = True
        Me.ctrCLPU_Thermal_MK2200L.Checked = True
        Me.ctrCLPU_Thermal_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_Thermal_MK2200L.Location = New System.Drawing.Point(29, 204)
        Me.ctrCLPU_Thermal_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_Thermal_MK2200L.Name = "ctrCLPU_Thermal_MK2200L"
        Me.ctrCLPU_Thermal_MK2200L.Size = New System.Drawing.Size(124, 19)
        Me.ctrCLPU_Thermal_MK2200L.TabIndex = 23
        Me.ctrCLPU_Thermal_MK2200L.Text = "Thermal Overload"
        Me.ctrCLPU_Thermal_MK2200L.UseVisualStyleBackColor = True
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(21, 30)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(72, 15)
        Me.Label183.TabIndex = 22
        Me.Label183.Text = "CLPU Level"
        '
        'ctrCLPU_IEFHigh_MK2200L
        '
        Me.ctrCLPU_IEFHigh_MK2200L.AutoSize = True
        Me.ctrCLPU_IEFHigh_MK2200L.Checked = True
        Me.ctrCLPU_IEFHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFHigh_MK2200L.Location = New System.Drawing.Point(29, 183)
        Me.ctrCLPU_IEFHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFHigh_MK2200L.Name = "ctrCLPU_IEFHigh_MK2200L"
        Me.ctrCLPU_IEFHigh_MK2200L.Size = New System.Drawing.Size(50, 19)
        Me.ctrCLPU_IEFHigh_MK2200L.TabIndex = 22
        Me.ctrCLPU_IEFHigh_MK2200L.Text = "Io>>"
        Me.ctrCLPU_IEFHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(218, 59)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(14, 15)
        Me.Label184.TabIndex = 26
        Me.Label184.Text = "s"
        '
        'ctrCLPU_IEFLow_MK2200L
        '
        Me.ctrCLPU_IEFLow_MK2200L.AutoSize = True
        Me.ctrCLPU_IEFLow_MK2200L.Checked = True
        Me.ctrCLPU_IEFLow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IEFLow_MK2200L.Location = New System.Drawing.Point(29, 162)
        Me.ctrCLPU_IEFLow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IEFLow_MK2200L.Name = "ctrCLPU_IEFLow_MK2200L"
        Me.ctrCLPU_IEFLow_MK2200L.Size = New System.Drawing.Size(43, 19)
        Me.ctrCLPU_IEFLow_MK2200L.TabIndex = 21
        Me.ctrCLPU_IEFLow_MK2200L.Text = "Io>"
        Me.ctrCLPU_IEFLow_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrCLPULevel_MK2200L
        '
        Me.ctrCLPULevel_MK2200L.Location = New System.Drawing.Point(136, 27)
        Me.ctrCLPULevel_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPULevel_MK2200L.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.ctrCLPULevel_MK2200L.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ctrCLPULevel_MK2200L.Name = "ctrCLPULevel_MK2200L"
        Me.ctrCLPULevel_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrCLPULevel_MK2200L.TabIndex = 16
        Me.ctrCLPULevel_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPULevel_MK2200L.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ctrCLPU_IxHigh_MK2200L
        '
        Me.ctrCLPU_IxHigh_MK2200L.AutoSize = True
        Me.ctrCLPU_IxHigh_MK2200L.Checked = True
        Me.ctrCLPU_IxHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IxHigh_MK2200L.Location = New System.Drawing.Point(29, 142)
        Me.ctrCLPU_IxHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IxHigh_MK2200L.Name = "ctrCLPU_IxHigh_MK2200L"
        Me.ctrCLPU_IxHigh_MK2200L.Size = New System.Drawing.Size(50, 19)
        Me.ctrCLPU_IxHigh_MK2200L.TabIndex = 20
        Me.ctrCLPU_IxHigh_MK2200L.Text = "I>>>"
        Me.ctrCLPU_IxHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrCLPUDelay_MK2200L
        '
        Me.ctrCLPUDelay_MK2200L.DecimalPlaces = 2
        Me.ctrCLPUDelay_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrCLPUDelay_MK2200L.Location = New System.Drawing.Point(136, 56)
        Me.ctrCLPUDelay_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPUDelay_MK2200L.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrCLPUDelay_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrCLPUDelay_MK2200L.Name = "ctrCLPUDelay_MK2200L"
        Me.ctrCLPUDelay_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrCLPUDelay_MK2200L.TabIndex = 17
        Me.ctrCLPUDelay_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrCLPUDelay_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'ctrCLPU_IHigh_MK2200L
        '
        Me.ctrCLPU_IHigh_MK2200L.AutoSize = True
        Me.ctrCLPU_IHigh_MK2200L.Checked = True
        Me.ctrCLPU_IHigh_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_IHigh_MK2200L.Location = New System.Drawing.Point(29, 122)
        Me.ctrCLPU_IHigh_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_IHigh_MK2200L.Name = "ctrCLPU_IHigh_MK2200L"
        Me.ctrCLPU_IHigh_MK2200L.Size = New System.Drawing.Size(43, 19)
        Me.ctrCLPU_IHigh_MK2200L.TabIndex = 19
        Me.ctrCLPU_IHigh_MK2200L.Text = "I>>"
        Me.ctrCLPU_IHigh_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrCLPU_ILow_MK2200L
        '
        Me.ctrCLPU_ILow_MK2200L.AutoSize = True
        Me.ctrCLPU_ILow_MK2200L.Checked = True
        Me.ctrCLPU_ILow_MK2200L.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrCLPU_ILow_MK2200L.Location = New System.Drawing.Point(29, 101)
        Me.ctrCLPU_ILow_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrCLPU_ILow_MK2200L.Name = "ctrCLPU_ILow_MK2200L"
        Me.ctrCLPU_ILow_MK2200L.Size = New System.Drawing.Size(36, 19)
        Me.ctrCLPU_ILow_MK2200L.TabIndex = 18
        Me.ctrCLPU_ILow_MK2200L.Text = "I>"
        Me.ctrCLPU_ILow_MK2200L.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(218, 30)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(18, 15)
        Me.Label179.TabIndex = 23
        Me.Label179.Text = "%"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(21, 59)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
    End Sub
End Class
