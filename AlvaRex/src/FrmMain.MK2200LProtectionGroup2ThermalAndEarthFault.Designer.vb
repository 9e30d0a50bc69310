Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'GroupBox24
        '
        Me.GroupBox24.Location = New System.Drawing.Point(8, 223)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox24.Size = New System.Drawing.Size(242, 107)
        Me.GroupBox24.TabIndex = 1
        Me.GroupBox24.TabStop = False
        '
        'ctrIHighNo_G1_MK2200L
        '
        Me.ctrIHighNo_G1_MK2200L.AutoSize = True
        Me.ctrIHighNo_G1_MK2200L.Location = New System.Drawing.Point(105, 15)
        Me.ctrIHighNo_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighNo_G1_MK2200L.Name = "ctrIHighNo_G1_MK2200L"
        Me.ctrIHighNo_G1_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrIHighNo_G1_MK2200L.TabIndex = 0
        Me.ctrIHighNo_G1_MK2200L.Text = "No"
        Me.ctrIHighNo_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrIHighYes_G1_MK2200L
        '
        Me.ctrIHighYes_G1_MK2200L.AutoSize = True
        Me.ctrIHighYes_G1_MK2200L.Checked = True
        Me.ctrIHighYes_G1_MK2200L.Location = New System.Drawing.Point(165, 15)
        Me.ctrIHighYes_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighYes_G1_MK2200L.Name = "ctrIHighYes_G1_MK2200L"
        Me.ctrIHighYes_G1_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrIHighYes_G1_MK2200L.TabIndex = 0
        Me.ctrIHighYes_G1_MK2200L.TabStop = True
        Me.ctrIHighYes_G1_MK2200L.Text = "Yes"
        Me.ctrIHighYes_G1_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln1Grp1
        '
        Me.lbl_xln1Grp1.AutoSize = True
        Me.lbl_xln1Grp1.Location = New System.Drawing.Point(186, 44)
        Me.lbl_xln1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln1Grp1.Name = "lbl_xln1Grp1"
        Me.lbl_xln1Grp1.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln1Grp1.TabIndex = 12
        Me.lbl_xln1Grp1.Text = "x In"
        '
        'lbl_sec1Grp1
        '
        Me.lbl_sec1Grp1.AutoSize = True
        Me.lbl_sec1Grp1.Location = New System.Drawing.Point(188, 74)
        Me.lbl_sec1Grp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec1Grp1.Name = "lbl_sec1Grp1"
        Me.lbl_sec1Grp1.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec1Grp1.TabIndex = 10
        Me.lbl_sec1Grp1.Text = "s"
        '
        'ctrIHighThreshold_G1_MK2200L
        '
        Me.ctrIHighThreshold_G1_MK2200L.DecimalPlaces = 2
        Me.ctrIHighThreshold_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighThreshold_G1_MK2200L.Location = New System.Drawing.Point(105, 42)
        Me.ctrIHighThreshold_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighThreshold_G1_MK2200L.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.ctrIHighThreshold_G1_MK2200L.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrIHighThreshold_G1_MK2200L.Name = "ctrIHighThreshold_G1_MK2200L"
        Me.ctrIHighThreshold_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIHighThreshold_G1_MK2200L.TabIndex = 1
        Me.ctrIHighThreshold_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIHighThreshold_G1_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrIHighDly_G1_MK2200L
        '
        Me.ctrIHighDly_G1_MK2200L.DecimalPlaces = 2
        Me.ctrIHighDly_G1_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIHighDly_G1_MK2200L.Location = New System.Drawing.Point(105, 72)
        Me.ctrIHighDly_G1_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIHighDly_G1_MK2200L.Name = "ctrIHighDly_G1_MK2200L"
        Me.ctrIHighDly_G1_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrIHighDly_G1_MK2200L.TabIndex = 2
        Me.ctrIHighDly_G1_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tl1Grp1_MK2200L
        '
        Me.lbl_tl1Grp1_MK2200L.AutoSize = True
        Me.lbl_tl1Grp1_MK2200L.Location = New System.Drawing.Point(16, 74)
        Me.lbl_tl1Grp1_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tl1Grp1_MK2200L.Name = "lbl_tl1Grp1_MK2200L"
        Me.lbl_tl1Grp1_MK2200L.Size = New System.Drawing.Size(27, 15)
        Me.lbl_tl1Grp1_MK2200L.TabIndex = 16
        Me.lbl_tl1Grp1_MK2200L.Text = "tI>>"
        '
        'lblThreshold1Grp1_MK2200L
        '
        Me.lblThreshold1Grp1_MK2200L.AutoSize = True
        Me.lblThreshold1Grp1_MK2200L.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold1Grp1_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp1_MK2200L.Name = "lblThreshold1Grp1_MK2200L"
        Me.lblThreshold1Grp1_MK2200L.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold1Grp1_MK2200L.TabIndex = 15
        Me.lblThreshold1Grp1_MK2200L.Text = "I>> Threshold"
        '
        'lbl_l2_MK2200L
        '
        Me.lbl_l2_MK2200L.AutoSize = True
        Me.lbl_l2_MK2200L.Location = New System.Drawing.Point(16, 17)
        Me.lbl_l2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_l2_MK2200L.Name = "lbl_l2_MK2200L"
        Me.lbl_l2_MK2200L.Size = New System.Drawing.Size(31, 15)
        Me.lbl_l2_MK2200L.TabIndex = 14
        Me.lbl_l2_MK2200L.Text = "I>>?"
        '
        'btnWriteProGrp1Set_MK2200L
        '
        Me.btnWriteProGrp1Set_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp1Set_MK2200L.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp1Set_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp1Set_MK2200L.Name = "btnWriteProGrp1Set_MK2200L"
        Me.btnWriteProGrp1Set_MK2200L.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp1Set_MK2200L.TabIndex = 28
        Me.btnWriteProGrp1Set_MK2200L.Text = "Write Protection Group 1 Settings"
        Me.btnWriteProGrp1Set_MK2200L.UseVisualStyleBackColor = True
        '
        'UiTabPage11
        '
        Me.UiTabPage11.Controls.Add(Me.Panel6)
        Me.UiTabPage11.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage11.Name = "UiTabPage11"
        Me.UiTabPage11.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage11.TabStop = True
        Me.UiTabPage11.Text = "Protection Group 2"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupBox25)
        Me.Panel6.Controls.Add(Me.GroupBox27)
        Me.Panel6.Controls.Add(Me.GroupBox30)
        Me.Panel6.Controls.Add(Me.btnWriteProGrp2Set_MK2200L)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(823, 574)
        Me.Panel6.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.GroupBox26)
        Me.GroupBox25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox25.Location = New System.Drawing.Point(541, 16)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox25.Size = New System.Drawing.Size(271, 265)
        Me.GroupBox25.TabIndex = 31
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Thermal Overload"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ctrThml_T_G2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.lblTheta6_3Grp2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.lblTheta6_2Grp2)
        Me.GroupBox26.Controls.Add(Me.lblTheta6_1Grp2)
        Me.GroupBox26.Controls.Add(Me.lblMin6Grp2)
        Me.GroupBox26.Controls.Add(Me.lblPercentage6_1Grp2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.ctrThml_k_G2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.lblTheta6_4Grp2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.ctrThml_Trip_G2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.lblPersentage6_2Grp2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.ctrThml_Alrm_G2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.lblAlarm6Grp2)
        Me.GroupBox26.Controls.Add(Me.lblTrip6Grp2)
        Me.GroupBox26.Controls.Add(Me.lbl_k6Grp2)
        Me.GroupBox26.Controls.Add(Me.ctrThmlNo_G2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.ctrThmlYes_G2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.lbl_xln6Grp2)
        Me.GroupBox26.Controls.Add(Me.ctrThmlThreshold_G2_MK2200L)
        Me.GroupBox26.Controls.Add(Me.lbl_T6Grp2)
        Me.GroupBox26.Controls.Add(Me.lblThreshold6Grp2)
        Me.GroupBox26.Controls.Add(Me.lblThermal1_Grp2_MK2200L)
        Me.GroupBox26.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox26.Size = New System.Drawing.Size(255, 236)
        Me.GroupBox26.TabIndex = 5
        Me.GroupBox26.TabStop = False
        '
        'ctrThml_T_G2_MK2200L
        '
        Me.ctrThml_T_G2_MK2200L.Location = New System.Drawing.Point(121, 71)
        Me.ctrThml_T_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_T_G2_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_T_G2_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_T_G2_MK2200L.Name = "ctrThml_T_G2_MK2200L"
        Me.ctrThml_T_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_T_G2_MK2200L.TabIndex = 2
        Me.ctrThml_T_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_T_G2_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta6_3Grp2_MK2200L
        '
        Me.lblTheta6_3Grp2_MK2200L.AutoSize = True
        Me.lblTheta6_3Grp2_MK2200L.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta6_3Grp2_MK2200L.Location = New System.Drawing.Point(21, 134)
        Me.lblTheta6_3Grp2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta6_3Grp2_MK2200L.Name = "lblTheta6_3Grp2_MK2200L"
        Me.lblTheta6_3Grp2_MK2200L.Size = New System.Drawing.Size(13, 13)
        Me.lblTheta6_3Grp2_MK2200L.TabIndex = 25
        Me.lblTheta6_3Grp2_MK2200L.Text = "q"
        '
        'lblTheta6_2Grp2
        '
        Me.lblTheta6_2Grp2.AutoSize = True
        Me.lblTheta6_2Grp2.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta6_2Grp2.Location = New System.Drawing.Point(32, 73)
        Me.lblTheta6_2Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta6_2Grp2.Name = "lblTheta6_2Grp2"
        Me.lblTheta6_2Grp2.Size = New System.Drawing.Size(13, 13)
        Me.lblTheta6_2Grp2.TabIndex = 25
        Me.lblTheta6_2Grp2.Text = "q"
        '
        'lblTheta6_1Grp2
        '
        Me.lblTheta6_1Grp2.AutoSize = True
        Me.lblTheta6_1Grp2.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta6_1Grp2.Location = New System.Drawing.Point(28, 45)
        Me.lblTheta6_1Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta6_1Grp2.Name = "lblTheta6_1Grp2"
        Me.lblTheta6_1Grp2.Size = New System.Drawing.Size(13, 13)
        Me.lblTheta6_1Grp2.TabIndex = 24
        Me.lblTheta6_1Grp2.Text = "q"
        '
        'lblMin6Grp2
        '
        Me.lblMin6Grp2.AutoSize = True
        Me.lblMin6Grp2.Location = New System.Drawing.Point(204, 73)
        Me.lblMin6Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMin6Grp2.Name = "lblMin6Grp2"
        Me.lblMin6Grp2.Size = New System.Drawing.Size(28, 15)
        Me.lblMin6Grp2.TabIndex = 21
        Me.lblMin6Grp2.Text = "min"
        '
        'lblPercentage6_1Grp2_MK2200L
        '
        Me.lblPercentage6_1Grp2_MK2200L.AutoSize = True
        Me.lblPercentage6_1Grp2_MK2200L.Location = New System.Drawing.Point(204, 134)
        Me.lblPercentage6_1Grp2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentage6_1Grp2_MK2200L.Name = "lblPercentage6_1Grp2_MK2200L"
        Me.lblPercentage6_1Grp2_MK2200L.Size = New System.Drawing.Size(18, 15)
        Me.lblPercentage6_1Grp2_MK2200L.TabIndex = 20
        Me.lblPercentage6_1Grp2_MK2200L.Text = "%"
        '
        'ctrThml_k_G2_MK2200L
        '
        Me.ctrThml_k_G2_MK2200L.DecimalPlaces = 2
        Me.ctrThml_k_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThml_k_G2_MK2200L.Location = New System.Drawing.Point(121, 101)
        Me.ctrThml_k_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_k_G2_MK2200L.Maximum = New Decimal(New Integer() {15, 0, 0, 65536})
        Me.ctrThml_k_G2_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrThml_k_G2_MK2200L.Name = "ctrThml_k_G2_MK2200L"
        Me.ctrThml_k_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_k_G2_MK2200L.TabIndex = 3
        Me.ctrThml_k_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_k_G2_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTheta6_4Grp2_MK2200L
        '
        Me.lblTheta6_4Grp2_MK2200L.AutoSize = True
        Me.lblTheta6_4Grp2_MK2200L.Font = New System.Drawing.Font("Symbol", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTheta6_4Grp2_MK2200L.Location = New System.Drawing.Point(21, 164)
        Me.lblTheta6_4Grp2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTheta6_4Grp2_MK2200L.Name = "lblTheta6_4Grp2_MK2200L"
        Me.lblTheta6_4Grp2_MK2200L.Size = New System.Drawing.Size(13, 13)
        Me.lblTheta6_4Grp2_MK2200L.TabIndex = 23
        Me.lblTheta6_4Grp2_MK2200L.Text = "q"
        '
        'ctrThml_Trip_G2_MK2200L
        '
        Me.ctrThml_Trip_G2_MK2200L.Location = New System.Drawing.Point(121, 131)
        Me.ctrThml_Trip_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Trip_G2_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Trip_G2_MK2200L.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Trip_G2_MK2200L.Name = "ctrThml_Trip_G2_MK2200L"
        Me.ctrThml_Trip_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_Trip_G2_MK2200L.TabIndex = 4
        Me.ctrThml_Trip_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Trip_G2_MK2200L.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblPersentage6_2Grp2_MK2200L
        '
        Me.lblPersentage6_2Grp2_MK2200L.AutoSize = True
        Me.lblPersentage6_2Grp2_MK2200L.Location = New System.Drawing.Point(204, 166)
        Me.lblPersentage6_2Grp2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPersentage6_2Grp2_MK2200L.Name = "lblPersentage6_2Grp2_MK2200L"
        Me.lblPersentage6_2Grp2_MK2200L.Size = New System.Drawing.Size(18, 15)
        Me.lblPersentage6_2Grp2_MK2200L.TabIndex = 19
        Me.lblPersentage6_2Grp2_MK2200L.Text = "%"
        '
        'ctrThml_Alrm_G2_MK2200L
        '
        Me.ctrThml_Alrm_G2_MK2200L.Location = New System.Drawing.Point(121, 162)
        Me.ctrThml_Alrm_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThml_Alrm_G2_MK2200L.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.ctrThml_Alrm_G2_MK2200L.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.ctrThml_Alrm_G2_MK2200L.Name = "ctrThml_Alrm_G2_MK2200L"
        Me.ctrThml_Alrm_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrThml_Alrm_G2_MK2200L.TabIndex = 5
        Me.ctrThml_Alrm_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThml_Alrm_G2_MK2200L.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblAlarm6Grp2
        '
        Me.lblAlarm6Grp2.AutoSize = True
        Me.lblAlarm6Grp2.Location = New System.Drawing.Point(35, 164)
        Me.lblAlarm6Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlarm6Grp2.Name = "lblAlarm6Grp2"
        Me.lblAlarm6Grp2.Size = New System.Drawing.Size(39, 15)
        Me.lblAlarm6Grp2.TabIndex = 13
        Me.lblAlarm6Grp2.Text = "Alarm"
        '
        'lblTrip6Grp2
        '
        Me.lblTrip6Grp2.AutoSize = True
        Me.lblTrip6Grp2.Location = New System.Drawing.Point(33, 134)
        Me.lblTrip6Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrip6Grp2.Name = "lblTrip6Grp2"
        Me.lblTrip6Grp2.Size = New System.Drawing.Size(28, 15)
        Me.lblTrip6Grp2.TabIndex = 12
        Me.lblTrip6Grp2.Text = "Trip"
        '
        'lbl_k6Grp2
        '
        Me.lbl_k6Grp2.AutoSize = True
        Me.lbl_k6Grp2.Location = New System.Drawing.Point(21, 103)
        Me.lbl_k6Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_k6Grp2.Name = "lbl_k6Grp2"
        Me.lbl_k6Grp2.Size = New System.Drawing.Size(13, 15)
        Me.lbl_k6Grp2.TabIndex = 11
        Me.lbl_k6Grp2.Text = "k"
        '
        'ctrThmlNo_G2_MK2200L
        '
        Me.ctrThmlNo_G2_MK2200L.AutoSize = True
        Me.ctrThmlNo_G2_MK2200L.Location = New System.Drawing.Point(149, 16)
        Me.ctrThmlNo_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlNo_G2_MK2200L.Name = "ctrThmlNo_G2_MK2200L"
        Me.ctrThmlNo_G2_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrThmlNo_G2_MK2200L.TabIndex = 0
        Me.ctrThmlNo_G2_MK2200L.Text = "No"
        Me.ctrThmlNo_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrThmlYes_G2_MK2200L
        '
        Me.ctrThmlYes_G2_MK2200L.AutoSize = True
        Me.ctrThmlYes_G2_MK2200L.Checked = True
        Me.ctrThmlYes_G2_MK2200L.Location = New System.Drawing.Point(209, 16)
        Me.ctrThmlYes_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlYes_G2_MK2200L.Name = "ctrThmlYes_G2_MK2200L"
        Me.ctrThmlYes_G2_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrThmlYes_G2_MK2200L.TabIndex = 0
        Me.ctrThmlYes_G2_MK2200L.TabStop = True
        Me.ctrThmlYes_G2_MK2200L.Text = "Yes"
        Me.ctrThmlYes_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln6Grp2
        '
        Me.lbl_xln6Grp2.AutoSize = True
        Me.lbl_xln6Grp2.Location = New System.Drawing.Point(205, 43)
        Me.lbl_xln6Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln6Grp2.Name = "lbl_xln6Grp2"
        Me.lbl_xln6Grp2.Size = New System.Drawing.Size(25, 15)
        Me.lbl_xln6Grp2.TabIndex = 10
        Me.lbl_xln6Grp2.Text = "x In"
        '
        'ctrThmlThreshold_G2_MK2200L
        '
        Me.ctrThmlThreshold_G2_MK2200L.DecimalPlaces = 2
        Me.ctrThmlThreshold_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrThmlThreshold_G2_MK2200L.Location = New System.Drawing.Point(121, 41)
        Me.ctrThmlThreshold_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrThmlThreshold_G2_MK2200L.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.ctrThmlThreshold_G2_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrThmlThreshold_G2_MK2200L.Name = "ctrThmlThreshold_G2_MK2200L"
        Me.ctrThmlThreshold_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrThmlThreshold_G2_MK2200L.TabIndex = 1
        Me.ctrThmlThreshold_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrThmlThreshold_G2_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lbl_T6Grp2
        '
        Me.lbl_T6Grp2.AutoSize = True
        Me.lbl_T6Grp2.Location = New System.Drawing.Point(21, 73)
        Me.lbl_T6Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_T6Grp2.Name = "lbl_T6Grp2"
        Me.lbl_T6Grp2.Size = New System.Drawing.Size(14, 15)
        Me.lbl_T6Grp2.TabIndex = 5
        Me.lbl_T6Grp2.Text = "T"
        '
        'lblThreshold6Grp2
        '
        Me.lblThreshold6Grp2.AutoSize = True
        Me.lblThreshold6Grp2.Location = New System.Drawing.Point(21, 43)
        Me.lblThreshold6Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold6Grp2.Name = "lblThreshold6Grp2"
        Me.lblThreshold6Grp2.Size = New System.Drawing.Size(88, 15)
        Me.lblThreshold6Grp2.TabIndex = 1
        Me.lblThreshold6Grp2.Text = "I    > Threshold"
        '
        'lblThermal1_Grp2_MK2200L
        '
        Me.lblThermal1_Grp2_MK2200L.AutoSize = True
        Me.lblThermal1_Grp2_MK2200L.Location = New System.Drawing.Point(21, 18)
        Me.lblThermal1_Grp2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThermal1_Grp2_MK2200L.Name = "lblThermal1_Grp2_MK2200L"
        Me.lblThermal1_Grp2_MK2200L.Size = New System.Drawing.Size(112, 15)
        Me.lblThermal1_Grp2_MK2200L.TabIndex = 0
        Me.lblThermal1_Grp2_MK2200L.Text = "Thermal Overload?"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.GroupBox28)
        Me.GroupBox27.Controls.Add(Me.GroupBox29)
        Me.GroupBox27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox27.Location = New System.Drawing.Point(270, 16)
        Me.GroupBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox27.Size = New System.Drawing.Size(266, 359)
        Me.GroupBox27.TabIndex = 30
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Earth Fault"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ctrEFLowTms_G2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.ctrEFLowIDMTCurve_G2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.ctrEFLowDlyType_G2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.lbl_sec4Grp2)
        Me.GroupBox28.Controls.Add(Me.ctrEFLowDly_G2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.lbl_tlo4Grp2)
        Me.GroupBox28.Controls.Add(Me.lbl_ktlo4Grp2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.lbl_IDMTCurve4Grp2)
        Me.GroupBox28.Controls.Add(Me.ctrEFLowNo_G2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.ctrEFLowYes_G2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.lbl_xln4Grp2)
        Me.GroupBox28.Controls.Add(Me.ctrEFLowThreshold_G2_MK2200L)
        Me.GroupBox28.Controls.Add(Me.lblDelayType4Grp2)
        Me.GroupBox28.Controls.Add(Me.lblThreshold4Grp2)
        Me.GroupBox28.Controls.Add(Me.lbl_lo_Grp2_MK2200L)
        Me.GroupBox28.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox28.Size = New System.Drawing.Size(251, 205)
        Me.GroupBox28.TabIndex = 3
        Me.GroupBox28.TabStop = False
        '
        'ctrEFLowTms_G2_MK2200L
        '
        Me.ctrEFLowTms_G2_MK2200L.DecimalPlaces = 2
        Me.ctrEFLowTms_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTms_G2_MK2200L.Location = New System.Drawing.Point(113, 133)
        Me.ctrEFLowTms_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowTms_G2_MK2200L.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrEFLowTms_G2_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowTms_G2_MK2200L.Name = "ctrEFLowTms_G2_MK2200L"
        Me.ctrEFLowTms_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowTms_G2_MK2200L.TabIndex = 4
        Me.ctrEFLowTms_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowTms_G2_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ctrEFLowIDMTCurve_G2_MK2200L
        '
        Me.ctrEFLowIDMTCurve_G2_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowIDMTCurve_G2_MK2200L.FormattingEnabled = True
        Me.ctrEFLowIDMTCurve_G2_MK2200L.Location = New System.Drawing.Point(113, 102)
        Me.ctrEFLowIDMTCurve_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowIDMTCurve_G2_MK2200L.Name = "ctrEFLowIDMTCurve_G2_MK2200L"
        Me.ctrEFLowIDMTCurve_G2_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrEFLowIDMTCurve_G2_MK2200L.TabIndex = 3
        '
        'ctrEFLowDlyType_G2_MK2200L
        '
        Me.ctrEFLowDlyType_G2_MK2200L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrEFLowDlyType_G2_MK2200L.FormattingEnabled = True
        Me.ctrEFLowDlyType_G2_MK2200L.Location = New System.Drawing.Point(113, 72)
        Me.ctrEFLowDlyType_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDlyType_G2_MK2200L.Name = "ctrEFLowDlyType_G2_MK2200L"
        Me.ctrEFLowDlyType_G2_MK2200L.Size = New System.Drawing.Size(128, 23)
        Me.ctrEFLowDlyType_G2_MK2200L.TabIndex = 2
        '
        'lbl_sec4Grp2
        '
        Me.lbl_sec4Grp2.AutoSize = True
        Me.lbl_sec4Grp2.Location = New System.Drawing.Point(195, 165)
        Me.lbl_sec4Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec4Grp2.Name = "lbl_sec4Grp2"
        Me.lbl_sec4Grp2.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec4Grp2.TabIndex = 19
        Me.lbl_sec4Grp2.Text = "s"
        '
        'ctrEFLowDly_G2_MK2200L
        '
        Me.ctrEFLowDly_G2_MK2200L.DecimalPlaces = 2
        Me.ctrEFLowDly_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowDly_G2_MK2200L.Location = New System.Drawing.Point(113, 163)
        Me.ctrEFLowDly_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowDly_G2_MK2200L.Name = "ctrEFLowDly_G2_MK2200L"
        Me.ctrEFLowDly_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowDly_G2_MK2200L.TabIndex = 5
        Me.ctrEFLowDly_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo4Grp2
        '
        Me.lbl_tlo4Grp2.AutoSize = True
        Me.lbl_tlo4Grp2.Location = New System.Drawing.Point(16, 165)
        Me.lbl_tlo4Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo4Grp2.Name = "lbl_tlo4Grp2"
        Me.lbl_tlo4Grp2.Size = New System.Drawing.Size(27, 15)
        Me.lbl_tlo4Grp2.TabIndex = 13
        Me.lbl_tlo4Grp2.Text = "tIo>"
        '
        'lbl_ktlo4Grp2_MK2200L
        '
        Me.lbl_ktlo4Grp2_MK2200L.AutoSize = True
        Me.lbl_ktlo4Grp2_MK2200L.Location = New System.Drawing.Point(16, 135)
        Me.lbl_ktlo4Grp2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_ktlo4Grp2_MK2200L.Name = "lbl_ktlo4Grp2_MK2200L"
        Me.lbl_ktlo4Grp2_MK2200L.Size = New System.Drawing.Size(33, 15)
        Me.lbl_ktlo4Grp2_MK2200L.TabIndex = 12
        Me.lbl_ktlo4Grp2_MK2200L.Text = "ktIo>"
        '
        'lbl_IDMTCurve4Grp2
        '
        Me.lbl_IDMTCurve4Grp2.AutoSize = True
        Me.lbl_IDMTCurve4Grp2.Location = New System.Drawing.Point(16, 105)
        Me.lbl_IDMTCurve4Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IDMTCurve4Grp2.Name = "lbl_IDMTCurve4Grp2"
        Me.lbl_IDMTCurve4Grp2.Size = New System.Drawing.Size(90, 15)
        Me.lbl_IDMTCurve4Grp2.TabIndex = 11
        Me.lbl_IDMTCurve4Grp2.Text = "Io> IDMT Curve"
        '
        'ctrEFLowNo_G2_MK2200L
        '
        Me.ctrEFLowNo_G2_MK2200L.AutoSize = True
        Me.ctrEFLowNo_G2_MK2200L.Location = New System.Drawing.Point(113, 16)
        Me.ctrEFLowNo_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowNo_G2_MK2200L.Name = "ctrEFLowNo_G2_MK2200L"
        Me.ctrEFLowNo_G2_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFLowNo_G2_MK2200L.TabIndex = 0
        Me.ctrEFLowNo_G2_MK2200L.Text = "No"
        Me.ctrEFLowNo_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrEFLowYes_G2_MK2200L
        '
        Me.ctrEFLowYes_G2_MK2200L.AutoSize = True
        Me.ctrEFLowYes_G2_MK2200L.Checked = True
        Me.ctrEFLowYes_G2_MK2200L.Location = New System.Drawing.Point(178, 16)
        Me.ctrEFLowYes_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowYes_G2_MK2200L.Name = "ctrEFLowYes_G2_MK2200L"
        Me.ctrEFLowYes_G2_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFLowYes_G2_MK2200L.TabIndex = 0
        Me.ctrEFLowYes_G2_MK2200L.TabStop = True
        Me.ctrEFLowYes_G2_MK2200L.Text = "Yes"
        Me.ctrEFLowYes_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln4Grp2
        '
        Me.lbl_xln4Grp2.AutoSize = True
        Me.lbl_xln4Grp2.Location = New System.Drawing.Point(194, 44)
        Me.lbl_xln4Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln4Grp2.Name = "lbl_xln4Grp2"
        Me.lbl_xln4Grp2.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln4Grp2.TabIndex = 10
        Me.lbl_xln4Grp2.Text = "x Ion"
        '
        'ctrEFLowThreshold_G2_MK2200L
        '
        Me.ctrEFLowThreshold_G2_MK2200L.DecimalPlaces = 2
        Me.ctrEFLowThreshold_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFLowThreshold_G2_MK2200L.Location = New System.Drawing.Point(113, 42)
        Me.ctrEFLowThreshold_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFLowThreshold_G2_MK2200L.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ctrEFLowThreshold_G2_MK2200L.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G2_MK2200L.Name = "ctrEFLowThreshold_G2_MK2200L"
        Me.ctrEFLowThreshold_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowThreshold_G2_MK2200L.TabIndex = 1
        Me.ctrEFLowThreshold_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G2_MK2200L.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'lblDelayType4Grp2
        '
        Me.lblDelayType4Grp2.AutoSize = True
        Me.lblDelayType4Grp2.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType4Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType4Grp2.Name = "lblDelayType4Grp2"
        Me.lblDelayType4Grp2.Size = New System.Drawing.Size(86, 15)
        Me.lblDelayType4Grp2.TabIndex = 5
        Me.lblDelayType4Grp2.Text = "Io> Delay Type"
        '
        'lblThreshold4Grp2
        '
        Me.lblThreshold4Grp2.AutoSize = True
        Me.lblThreshold4Grp2.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold4Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold4Grp2.Name = "lblThreshold4Grp2"
        Me.lblThreshold4Grp2.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold4Grp2.TabIndex = 1
        Me.lblThreshold4Grp2.Text = "Io> Threshold"
        '
        'lbl_lo_Grp2_MK2200L
        '
        Me.lbl_lo_Grp2_MK2200L.AutoSize = True
        Me.lbl_lo_Grp2_MK2200L.Location = New System.Drawing.Point(16, 18)
        Me.lbl_lo_Grp2_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_lo_Grp2_MK2200L.Name = "lbl_lo_Grp2_MK2200L"
        Me.lbl_lo_Grp2_MK2200L.Size = New System.Drawing.Size(31, 15)
        Me.lbl_lo_Grp2_MK2200L.TabIndex = 0
        Me.lbl_lo_Grp2_MK2200L.Text = "Io>?"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.ctrEFHighNo_G2_MK2200L)
        Me.GroupBox29.Controls.Add(Me.ctrEFHighYes_G2_MK2200L)
        Me.GroupBox29.Controls.Add(Me.lbl_xln5Grp2)
        Me.GroupBox29.Controls.Add(Me.lbl_sec5Grp2)
        Me.GroupBox29.Controls.Add(Me.ctrEFHighThreshold_G2_MK2200L)
        Me.GroupBox29.Controls.Add(Me.ctrEFHighDly_G2_MK2200L)
        Me.GroupBox29.Controls.Add(Me.lbl_tlo5Grp2)
        Me.GroupBox29.Controls.Add(Me.lblThreshold5Grp2)
        Me.GroupBox29.Controls.Add(Me.Label134)
        Me.GroupBox29.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox29.Size = New System.Drawing.Size(251, 114)
        Me.GroupBox29.TabIndex = 4
        Me.GroupBox29.TabStop = False
        '
        'ctrEFHighNo_G2_MK2200L
        '
        Me.ctrEFHighNo_G2_MK2200L.AutoSize = True
        Me.ctrEFHighNo_G2_MK2200L.Location = New System.Drawing.Point(114, 15)
        Me.ctrEFHighNo_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G2_MK2200L.Name = "ctrEFHighNo_G2_MK2200L"
        Me.ctrEFHighNo_G2_MK2200L.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFHighNo_G2_MK2200L.TabIndex = 0
        Me.ctrEFHighNo_G2_MK2200L.Text = "No"
        Me.ctrEFHighNo_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'ctrEFHighYes_G2_MK2200L
        '
        Me.ctrEFHighYes_G2_MK2200L.AutoSize = True
        Me.ctrEFHighYes_G2_MK2200L.Checked = True
        Me.ctrEFHighYes_G2_MK2200L.Location = New System.Drawing.Point(179, 15)
        Me.ctrEFHighYes_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G2_MK2200L.Name = "ctrEFHighYes_G2_MK2200L"
        Me.ctrEFHighYes_G2_MK2200L.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFHighYes_G2_MK2200L.TabIndex = 0
        Me.ctrEFHighYes_G2_MK2200L.TabStop = True
        Me.ctrEFHighYes_G2_MK2200L.Text = "Yes"
        Me.ctrEFHighYes_G2_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_xln5Grp2
        '
        Me.lbl_xln5Grp2.AutoSize = True
        Me.lbl_xln5Grp2.Location = New System.Drawing.Point(195, 45)
        Me.lbl_xln5Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln5Grp2.Name = "lbl_xln5Grp2"
        Me.lbl_xln5Grp2.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln5Grp2.TabIndex = 12
        Me.lbl_xln5Grp2.Text = "x Ion"
        '
        'lbl_sec5Grp2
        '
        Me.lbl_sec5Grp2.AutoSize = True
        Me.lbl_sec5Grp2.Location = New System.Drawing.Point(196, 75)
        Me.lbl_sec5Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec5Grp2.Name = "lbl_sec5Grp2"
        Me.lbl_sec5Grp2.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec5Grp2.TabIndex = 10
        Me.lbl_sec5Grp2.Text = "s"
        '
        'ctrEFHighThreshold_G2_MK2200L
        '
        Me.ctrEFHighThreshold_G2_MK2200L.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G2_MK2200L.Location = New System.Drawing.Point(114, 43)
        Me.ctrEFHighThreshold_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G2_MK2200L.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G2_MK2200L.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G2_MK2200L.Name = "ctrEFHighThreshold_G2_MK2200L"
        Me.ctrEFHighThreshold_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighThreshold_G2_MK2200L.TabIndex = 1
        Me.ctrEFHighThreshold_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G2_MK2200L.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'ctrEFHighDly_G2_MK2200L
        '
        Me.ctrEFHighDly_G2_MK2200L.DecimalPlaces = 2
        Me.ctrEFHighDly_G2_MK2200L.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G2_MK2200L.Location = New System.Drawing.Point(114, 73)
        Me.ctrEFHighDly_G2_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G2_MK2200L.Name = "ctrEFHighDly_G2_MK2200L"
        Me.ctrEFHighDly_G2_MK2200L.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighDly_G2_MK2200L.TabIndex = 2
        Me.ctrEFHighDly_G2_MK2200L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_tlo5Grp2
        '
        Me.lbl_tlo5Grp2.AutoSize = True
        Me.lbl_tlo5Grp2.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo5Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo5Grp2.Name = "lbl_tlo5Grp2"
        Me.lbl_tlo5Grp2.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tlo5Grp2.TabIndex = 16
        Me.lbl_tlo5Grp2.Text = "tIo>>"
        '
        'lblThreshold5Grp2
        '
        Me.lblThreshold5Grp2.AutoSize = True
        Me.lblThreshold5Grp2.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold5Grp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold5Grp2.Name = "lblThreshold5Grp2"
        Me.lblThreshold5Grp2.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold5Grp2.TabIndex = 15
        Me.lblThreshold5Grp2.Text = "Io>> Threshold"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(16, 17)
        Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(38, 15)
        Me.Label134.TabIndex = 14
        Me.Label134.Text = "Io>>?"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.GroupBox31)
        Me.GroupBox30.Controls.Add(Me.GroupBox32)
        Me.GroupBox30.Controls.Add(Me.GroupBox33)
        Me.GroupBox30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox30.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox30.Size = New System.Drawing.Size(258, 515)
        Me.GroupBox30.TabIndex = 29
        Me.GroupBox30.TabStop = False
    End Sub

End Class
