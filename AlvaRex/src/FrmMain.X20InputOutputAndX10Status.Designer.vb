Imports Janus.Windows.UI.Dock

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Thread
Imports System.Math

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "InitializeComponent"
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX_AlarmRecX10_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.ctrEFLowThreshold_G2_X20.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.ctrEFLowThreshold_G2_X20.Name = "ctrEFLowThreshold_G2_X20"
        Me.ctrEFLowThreshold_G2_X20.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFLowThreshold_G2_X20.TabIndex = 1
        Me.ctrEFLowThreshold_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFLowThreshold_G2_X20.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.lblDelayType1Grp2_X20.AutoSize = True
        Me.lblDelayType1Grp2_X20.Location = New System.Drawing.Point(16, 75)
        Me.lblDelayType1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelayType1Grp2_X20.Name = "lblDelayType1Grp2_X20"
        Me.lblDelayType1Grp2_X20.Size = New System.Drawing.Size(86, 15)
        Me.lblDelayType1Grp2_X20.TabIndex = 5
        Me.lblDelayType1Grp2_X20.Text = "Io> Delay Type"
        Me.lblThreshold1Grp2_X20.AutoSize = True
        Me.lblThreshold1Grp2_X20.Location = New System.Drawing.Point(16, 44)
        Me.lblThreshold1Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold1Grp2_X20.Name = "lblThreshold1Grp2_X20"
        Me.lblThreshold1Grp2_X20.Size = New System.Drawing.Size(83, 15)
        Me.lblThreshold1Grp2_X20.TabIndex = 1
        Me.lblThreshold1Grp2_X20.Text = "Io> Threshold"
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(16, 18)
        Me.Label363.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(31, 15)
        Me.Label363.TabIndex = 0
        Me.Label363.Text = "Io>?"
        Me.GroupBox89.Controls.Add(Me.ctrEFHighNo_G2_X20)
        Me.GroupBox89.Controls.Add(Me.ctrEFHighYes_G2_X20)
        Me.GroupBox89.Controls.Add(Me.lbl_xln2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.lbl_sec2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.ctrEFHighThreshold_G2_X20)
        Me.GroupBox89.Controls.Add(Me.ctrEFHighDly_G2_X20)
        Me.GroupBox89.Controls.Add(Me.lbl_tlo2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.lblThreshold2Grp2_X20)
        Me.GroupBox89.Controls.Add(Me.Label368)
        Me.GroupBox89.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox89.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox89.Name = "GroupBox89"
        Me.GroupBox89.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox89.Size = New System.Drawing.Size(299, 114)
        Me.GroupBox89.TabIndex = 4
        Me.GroupBox89.TabStop = False
        Me.ctrEFHighNo_G2_X20.AutoSize = True
        Me.ctrEFHighNo_G2_X20.Location = New System.Drawing.Point(131, 15)
        Me.ctrEFHighNo_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighNo_G2_X20.Name = "ctrEFHighNo_G2_X20"
        Me.ctrEFHighNo_G2_X20.Size = New System.Drawing.Size(41, 19)
        Me.ctrEFHighNo_G2_X20.TabIndex = 0
        Me.ctrEFHighNo_G2_X20.Text = "No"
        Me.ctrEFHighNo_G2_X20.UseVisualStyleBackColor = True
        Me.ctrEFHighYes_G2_X20.AutoSize = True
        Me.ctrEFHighYes_G2_X20.Checked = True
        Me.ctrEFHighYes_G2_X20.Location = New System.Drawing.Point(196, 15)
        Me.ctrEFHighYes_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighYes_G2_X20.Name = "ctrEFHighYes_G2_X20"
        Me.ctrEFHighYes_G2_X20.Size = New System.Drawing.Size(45, 19)
        Me.ctrEFHighYes_G2_X20.TabIndex = 0
        Me.ctrEFHighYes_G2_X20.TabStop = True
        Me.ctrEFHighYes_G2_X20.Text = "Yes"
        Me.ctrEFHighYes_G2_X20.UseVisualStyleBackColor = True
        Me.lbl_xln2Grp2_X20.AutoSize = True
        Me.lbl_xln2Grp2_X20.Location = New System.Drawing.Point(212, 45)
        Me.lbl_xln2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_xln2Grp2_X20.Name = "lbl_xln2Grp2_X20"
        Me.lbl_xln2Grp2_X20.Size = New System.Drawing.Size(32, 15)
        Me.lbl_xln2Grp2_X20.TabIndex = 12
        Me.lbl_xln2Grp2_X20.Text = "x Ion"
        Me.lbl_sec2Grp2_X20.AutoSize = True
        Me.lbl_sec2Grp2_X20.Location = New System.Drawing.Point(213, 75)
        Me.lbl_sec2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_sec2Grp2_X20.Name = "lbl_sec2Grp2_X20"
        Me.lbl_sec2Grp2_X20.Size = New System.Drawing.Size(14, 15)
        Me.lbl_sec2Grp2_X20.TabIndex = 10
        Me.lbl_sec2Grp2_X20.Text = "s"
        Me.ctrEFHighThreshold_G2_X20.DecimalPlaces = 2
        Me.ctrEFHighThreshold_G2_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighThreshold_G2_X20.Location = New System.Drawing.Point(131, 43)
        Me.ctrEFHighThreshold_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighThreshold_G2_X20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrEFHighThreshold_G2_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrEFHighThreshold_G2_X20.Name = "ctrEFHighThreshold_G2_X20"
        Me.ctrEFHighThreshold_G2_X20.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighThreshold_G2_X20.TabIndex = 1
        Me.ctrEFHighThreshold_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrEFHighThreshold_G2_X20.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ctrEFHighDly_G2_X20.DecimalPlaces = 2
        Me.ctrEFHighDly_G2_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrEFHighDly_G2_X20.Location = New System.Drawing.Point(131, 73)
        Me.ctrEFHighDly_G2_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrEFHighDly_G2_X20.Name = "ctrEFHighDly_G2_X20"
        Me.ctrEFHighDly_G2_X20.Size = New System.Drawing.Size(80, 21)
        Me.ctrEFHighDly_G2_X20.TabIndex = 2
        Me.ctrEFHighDly_G2_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lbl_tlo2Grp2_X20.AutoSize = True
        Me.lbl_tlo2Grp2_X20.Location = New System.Drawing.Point(16, 75)
        Me.lbl_tlo2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_tlo2Grp2_X20.Name = "lbl_tlo2Grp2_X20"
        Me.lbl_tlo2Grp2_X20.Size = New System.Drawing.Size(34, 15)
        Me.lbl_tlo2Grp2_X20.TabIndex = 16
        Me.lbl_tlo2Grp2_X20.Text = "tIo>>"
        Me.lblThreshold2Grp2_X20.AutoSize = True
        Me.lblThreshold2Grp2_X20.Location = New System.Drawing.Point(16, 45)
        Me.lblThreshold2Grp2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblThreshold2Grp2_X20.Name = "lblThreshold2Grp2_X20"
        Me.lblThreshold2Grp2_X20.Size = New System.Drawing.Size(90, 15)
        Me.lblThreshold2Grp2_X20.TabIndex = 15
        Me.lblThreshold2Grp2_X20.Text = "Io>> Threshold"
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(16, 17)
        Me.Label368.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(38, 15)
        Me.Label368.TabIndex = 14
        Me.Label368.Text = "Io>>?"
        Me.btnWriteProGrp2Set_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteProGrp2Set_X20.Location = New System.Drawing.Point(555, 503)
        Me.btnWriteProGrp2Set_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteProGrp2Set_X20.Name = "btnWriteProGrp2Set_X20"
        Me.btnWriteProGrp2Set_X20.Size = New System.Drawing.Size(257, 32)
        Me.btnWriteProGrp2Set_X20.TabIndex = 30
        Me.btnWriteProGrp2Set_X20.Text = "Write Protection Group 2 Settings"
        Me.btnWriteProGrp2Set_X20.UseVisualStyleBackColor = True
        Me.UiTabPage22.Controls.Add(Me.Panel23)
        Me.UiTabPage22.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage22.Name = "UiTabPage22"
        Me.UiTabPage22.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage22.TabStop = True
        Me.UiTabPage22.Text = "Input"
        Me.Panel23.Controls.Add(Me.btnWriteInputSet_X20)
        Me.Panel23.Controls.Add(Me.GrpBoxInp1_X20)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel23.Location = New System.Drawing.Point(0, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(823, 574)
        Me.Panel23.TabIndex = 0
        Me.btnWriteInputSet_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteInputSet_X20.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteInputSet_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteInputSet_X20.Name = "btnWriteInputSet_X20"
        Me.btnWriteInputSet_X20.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteInputSet_X20.TabIndex = 16
        Me.btnWriteInputSet_X20.Text = "Write Input Settings"
        Me.btnWriteInputSet_X20.UseVisualStyleBackColor = True
        Me.GrpBoxInp1_X20.Controls.Add(Me.ctrIp1Type_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lblType1Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lblAusTimer1Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lblTCSDelay1Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lbl_Sec1Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.ctrIp1AuxTimer_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lbl_Sec2Inp1_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.ctrIp1BlkEFHigh_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.ctrIp1TCSDly_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.ctrIp1BlkEFLow_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.ctrIp1Func_X20)
        Me.GrpBoxInp1_X20.Controls.Add(Me.lblFunc1Inp1_X20)
        Me.GrpBoxInp1_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBoxInp1_X20.Location = New System.Drawing.Point(23, 19)
        Me.GrpBoxInp1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInp1_X20.Name = "GrpBoxInp1_X20"
        Me.GrpBoxInp1_X20.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxInp1_X20.Size = New System.Drawing.Size(279, 264)
        Me.GrpBoxInp1_X20.TabIndex = 14
        Me.GrpBoxInp1_X20.TabStop = False
        Me.GrpBoxInp1_X20.Text = "Input 1"
        Me.ctrIp1Type_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Type_X20.FormattingEnabled = True
        Me.ctrIp1Type_X20.Location = New System.Drawing.Point(111, 66)
        Me.ctrIp1Type_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Type_X20.Name = "ctrIp1Type_X20"
        Me.ctrIp1Type_X20.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp1Type_X20.TabIndex = 2
        Me.lblType1Inp1_X20.AutoSize = True
        Me.lblType1Inp1_X20.Location = New System.Drawing.Point(48, 69)
        Me.lblType1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblType1Inp1_X20.Name = "lblType1Inp1_X20"
        Me.lblType1Inp1_X20.Size = New System.Drawing.Size(32, 15)
        Me.lblType1Inp1_X20.TabIndex = 24
        Me.lblType1Inp1_X20.Text = "Type"
        Me.lblAusTimer1Inp1_X20.AutoSize = True
        Me.lblAusTimer1Inp1_X20.Location = New System.Drawing.Point(27, 120)
        Me.lblAusTimer1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAusTimer1Inp1_X20.Name = "lblAusTimer1Inp1_X20"
        Me.lblAusTimer1Inp1_X20.Size = New System.Drawing.Size(61, 15)
        Me.lblAusTimer1Inp1_X20.TabIndex = 13
        Me.lblAusTimer1Inp1_X20.Text = "Aux Timer"
        Me.lblAusTimer1Inp1_X20.Visible = False
        Me.lblTCSDelay1Inp1_X20.AutoSize = True
        Me.lblTCSDelay1Inp1_X20.Location = New System.Drawing.Point(25, 148)
        Me.lblTCSDelay1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCSDelay1Inp1_X20.Name = "lblTCSDelay1Inp1_X20"
        Me.lblTCSDelay1Inp1_X20.Size = New System.Drawing.Size(65, 15)
        Me.lblTCSDelay1Inp1_X20.TabIndex = 22
        Me.lblTCSDelay1Inp1_X20.Text = "TCS Delay"
        Me.lblTCSDelay1Inp1_X20.Visible = False
        Me.lbl_Sec1Inp1_X20.AutoSize = True
        Me.lbl_Sec1Inp1_X20.Location = New System.Drawing.Point(193, 120)
        Me.lbl_Sec1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Sec1Inp1_X20.Name = "lbl_Sec1Inp1_X20"
        Me.lbl_Sec1Inp1_X20.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Sec1Inp1_X20.TabIndex = 19
        Me.lbl_Sec1Inp1_X20.Text = "s"
        Me.lbl_Sec1Inp1_X20.Visible = False
        Me.ctrIp1AuxTimer_X20.DecimalPlaces = 2
        Me.ctrIp1AuxTimer_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1AuxTimer_X20.Location = New System.Drawing.Point(111, 117)
        Me.ctrIp1AuxTimer_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1AuxTimer_X20.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.ctrIp1AuxTimer_X20.Name = "ctrIp1AuxTimer_X20"
        Me.ctrIp1AuxTimer_X20.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp1AuxTimer_X20.TabIndex = 3
        Me.ctrIp1AuxTimer_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1AuxTimer_X20.Visible = False
        Me.lbl_Sec2Inp1_X20.AutoSize = True
        Me.lbl_Sec2Inp1_X20.Location = New System.Drawing.Point(192, 148)
        Me.lbl_Sec2Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Sec2Inp1_X20.Name = "lbl_Sec2Inp1_X20"
        Me.lbl_Sec2Inp1_X20.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Sec2Inp1_X20.TabIndex = 23
        Me.lbl_Sec2Inp1_X20.Text = "s"
        Me.lbl_Sec2Inp1_X20.Visible = False
        Me.ctrIp1BlkEFHigh_X20.AutoSize = True
        Me.ctrIp1BlkEFHigh_X20.Checked = True
        Me.ctrIp1BlkEFHigh_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkEFHigh_X20.Location = New System.Drawing.Point(31, 216)
        Me.ctrIp1BlkEFHigh_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkEFHigh_X20.Name = "ctrIp1BlkEFHigh_X20"
        Me.ctrIp1BlkEFHigh_X20.Size = New System.Drawing.Size(83, 19)
        Me.ctrIp1BlkEFHigh_X20.TabIndex = 6
        Me.ctrIp1BlkEFHigh_X20.Text = "Block Io>>"
        Me.ctrIp1BlkEFHigh_X20.UseVisualStyleBackColor = True
        Me.ctrIp1BlkEFHigh_X20.Visible = False
        Me.ctrIp1TCSDly_X20.DecimalPlaces = 2
        Me.ctrIp1TCSDly_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrIp1TCSDly_X20.Location = New System.Drawing.Point(111, 146)
        Me.ctrIp1TCSDly_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1TCSDly_X20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrIp1TCSDly_X20.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp1TCSDly_X20.Name = "ctrIp1TCSDly_X20"
        Me.ctrIp1TCSDly_X20.Size = New System.Drawing.Size(80, 21)
        Me.ctrIp1TCSDly_X20.TabIndex = 4
        Me.ctrIp1TCSDly_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrIp1TCSDly_X20.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.ctrIp1TCSDly_X20.Visible = False
        Me.ctrIp1BlkEFLow_X20.AutoSize = True
        Me.ctrIp1BlkEFLow_X20.Checked = True
        Me.ctrIp1BlkEFLow_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrIp1BlkEFLow_X20.Location = New System.Drawing.Point(31, 197)
        Me.ctrIp1BlkEFLow_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1BlkEFLow_X20.Name = "ctrIp1BlkEFLow_X20"
        Me.ctrIp1BlkEFLow_X20.Size = New System.Drawing.Size(76, 19)
        Me.ctrIp1BlkEFLow_X20.TabIndex = 5
        Me.ctrIp1BlkEFLow_X20.Text = "Block Io>"
        Me.ctrIp1BlkEFLow_X20.UseVisualStyleBackColor = True
        Me.ctrIp1BlkEFLow_X20.Visible = False
        Me.ctrIp1Func_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrIp1Func_X20.FormattingEnabled = True
        Me.ctrIp1Func_X20.Location = New System.Drawing.Point(111, 37)
        Me.ctrIp1Func_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrIp1Func_X20.Name = "ctrIp1Func_X20"
        Me.ctrIp1Func_X20.Size = New System.Drawing.Size(152, 23)
        Me.ctrIp1Func_X20.TabIndex = 1
        Me.lblFunc1Inp1_X20.AutoSize = True
        Me.lblFunc1Inp1_X20.Location = New System.Drawing.Point(27, 39)
        Me.lblFunc1Inp1_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunc1Inp1_X20.Name = "lblFunc1Inp1_X20"
        Me.lblFunc1Inp1_X20.Size = New System.Drawing.Size(54, 15)
        Me.lblFunc1Inp1_X20.TabIndex = 23
        Me.lblFunc1Inp1_X20.Text = "Function"
        Me.UiTabPage23.Controls.Add(Me.Panel24)
        Me.UiTabPage23.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage23.Name = "UiTabPage23"
        Me.UiTabPage23.Size = New System.Drawing.Size(823, 574)
        Me.UiTabPage23.TabStop = True
        Me.UiTabPage23.Text = "Output"
        Me.Panel24.Controls.Add(Me.btnWriteOutputSet_X20)
        Me.Panel24.Controls.Add(Me.GrpBoxRly2Out_X20)
        Me.Panel24.Controls.Add(Me.GrpBoxRly1Out_X20)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(0, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(823, 574)
        Me.Panel24.TabIndex = 0
        Me.btnWriteOutputSet_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteOutputSet_X20.Location = New System.Drawing.Point(644, 503)
        Me.btnWriteOutputSet_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteOutputSet_X20.Name = "btnWriteOutputSet_X20"
        Me.btnWriteOutputSet_X20.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteOutputSet_X20.TabIndex = 43
        Me.btnWriteOutputSet_X20.Text = "Write Output Settings"
        Me.btnWriteOutputSet_X20.UseVisualStyleBackColor = True
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.Label400)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2CBFP_InclAux_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2Rst_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.lblReset1Rly2_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.lbl_Sec1Rly2_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2TCS_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2CBFP_Dly_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2Control_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.lblDelay1Rly2_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2Aux1_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2Func_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2EFHigh_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.lblFunc1Rly2_X20)
        Me.GrpBoxRly2Out_X20.Controls.Add(Me.ctrOp2EFLow_X20)
        Me.GrpBoxRly2Out_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBoxRly2Out_X20.Location = New System.Drawing.Point(201, 13)
        Me.GrpBoxRly2Out_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly2Out_X20.Name = "GrpBoxRly2Out_X20"
        Me.GrpBoxRly2Out_X20.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly2Out_X20.Size = New System.Drawing.Size(185, 331)
        Me.GrpBoxRly2Out_X20.TabIndex = 40
        Me.GrpBoxRly2Out_X20.TabStop = False
        Me.GrpBoxRly2Out_X20.Text = "Relay 2"
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(205, 463)
        Me.Label400.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(14, 15)
        Me.Label400.TabIndex = 19
        Me.Label400.Text = "s"
        Me.ctrOp2CBFP_InclAux_X20.AutoSize = True
        Me.ctrOp2CBFP_InclAux_X20.Checked = True
        Me.ctrOp2CBFP_InclAux_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2CBFP_InclAux_X20.Location = New System.Drawing.Point(22, 215)
        Me.ctrOp2CBFP_InclAux_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFP_InclAux_X20.Name = "ctrOp2CBFP_InclAux_X20"
        Me.ctrOp2CBFP_InclAux_X20.Size = New System.Drawing.Size(87, 19)
        Me.ctrOp2CBFP_InclAux_X20.TabIndex = 8
        Me.ctrOp2CBFP_InclAux_X20.Text = "Include Aux"
        Me.ctrOp2CBFP_InclAux_X20.UseVisualStyleBackColor = True
        Me.ctrOp2CBFP_InclAux_X20.Visible = False
        Me.ctrOp2Rst_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp2Rst_X20.FormattingEnabled = True
        Me.ctrOp2Rst_X20.Location = New System.Drawing.Point(84, 64)
        Me.ctrOp2Rst_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Rst_X20.Name = "ctrOp2Rst_X20"
        Me.ctrOp2Rst_X20.Size = New System.Drawing.Size(84, 23)
        Me.ctrOp2Rst_X20.TabIndex = 1
        Me.ctrOp2Rst_X20.Visible = False
        Me.lblReset1Rly2_X20.AutoSize = True
        Me.lblReset1Rly2_X20.Location = New System.Drawing.Point(16, 68)
        Me.lblReset1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReset1Rly2_X20.Name = "lblReset1Rly2_X20"
        Me.lblReset1Rly2_X20.Size = New System.Drawing.Size(40, 15)
        Me.lblReset1Rly2_X20.TabIndex = 25
        Me.lblReset1Rly2_X20.Text = "Reset"
        Me.lblReset1Rly2_X20.Visible = False
        Me.lbl_Sec1Rly2_X20.AutoSize = True
        Me.lbl_Sec1Rly2_X20.Location = New System.Drawing.Point(155, 259)
        Me.lbl_Sec1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Sec1Rly2_X20.Name = "lbl_Sec1Rly2_X20"
        Me.lbl_Sec1Rly2_X20.Size = New System.Drawing.Size(14, 15)
        Me.lbl_Sec1Rly2_X20.TabIndex = 26
        Me.lbl_Sec1Rly2_X20.Text = "s"
        Me.lbl_Sec1Rly2_X20.Visible = False
        Me.ctrOp2TCS_X20.AutoSize = True
        Me.ctrOp2TCS_X20.Checked = True
        Me.ctrOp2TCS_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2TCS_X20.Location = New System.Drawing.Point(22, 196)
        Me.ctrOp2TCS_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2TCS_X20.Name = "ctrOp2TCS_X20"
        Me.ctrOp2TCS_X20.Size = New System.Drawing.Size(93, 19)
        Me.ctrOp2TCS_X20.TabIndex = 7
        Me.ctrOp2TCS_X20.Text = "TCS (Alarm)"
        Me.ctrOp2TCS_X20.UseVisualStyleBackColor = True
        Me.ctrOp2TCS_X20.Visible = False
        Me.ctrOp2CBFP_Dly_X20.DecimalPlaces = 2
        Me.ctrOp2CBFP_Dly_X20.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_X20.Location = New System.Drawing.Point(86, 257)
        Me.ctrOp2CBFP_Dly_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2CBFP_Dly_X20.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.ctrOp2CBFP_Dly_X20.Minimum = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_X20.Name = "ctrOp2CBFP_Dly_X20"
        Me.ctrOp2CBFP_Dly_X20.Size = New System.Drawing.Size(67, 21)
        Me.ctrOp2CBFP_Dly_X20.TabIndex = 13
        Me.ctrOp2CBFP_Dly_X20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ctrOp2CBFP_Dly_X20.Value = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.ctrOp2CBFP_Dly_X20.Visible = False
        Me.ctrOp2Control_X20.AutoSize = True
        Me.ctrOp2Control_X20.Checked = True
        Me.ctrOp2Control_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Control_X20.Location = New System.Drawing.Point(22, 177)
        Me.ctrOp2Control_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Control_X20.Name = "ctrOp2Control_X20"
        Me.ctrOp2Control_X20.Size = New System.Drawing.Size(70, 19)
        Me.ctrOp2Control_X20.TabIndex = 6
        Me.ctrOp2Control_X20.Text = "Remote"
        Me.ctrOp2Control_X20.UseVisualStyleBackColor = True
        Me.ctrOp2Control_X20.Visible = False
        Me.lblDelay1Rly2_X20.AutoSize = True
        Me.lblDelay1Rly2_X20.Location = New System.Drawing.Point(18, 260)
        Me.lblDelay1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDelay1Rly2_X20.Name = "lblDelay1Rly2_X20"
        Me.lblDelay1Rly2_X20.Size = New System.Drawing.Size(38, 15)
        Me.lblDelay1Rly2_X20.TabIndex = 13
        Me.lblDelay1Rly2_X20.Text = "Delay"
        Me.lblDelay1Rly2_X20.Visible = False
        Me.ctrOp2Aux1_X20.AutoSize = True
        Me.ctrOp2Aux1_X20.Checked = True
        Me.ctrOp2Aux1_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2Aux1_X20.Location = New System.Drawing.Point(22, 157)
        Me.ctrOp2Aux1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Aux1_X20.Name = "ctrOp2Aux1_X20"
        Me.ctrOp2Aux1_X20.Size = New System.Drawing.Size(55, 19)
        Me.ctrOp2Aux1_X20.TabIndex = 4
        Me.ctrOp2Aux1_X20.Text = "Aux 1"
        Me.ctrOp2Aux1_X20.UseVisualStyleBackColor = True
        Me.ctrOp2Aux1_X20.Visible = False
        Me.ctrOp2Func_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp2Func_X20.FormattingEnabled = True
        Me.ctrOp2Func_X20.Location = New System.Drawing.Point(84, 34)
        Me.ctrOp2Func_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2Func_X20.Name = "ctrOp2Func_X20"
        Me.ctrOp2Func_X20.Size = New System.Drawing.Size(84, 23)
        Me.ctrOp2Func_X20.TabIndex = 0
        Me.ctrOp2EFHigh_X20.AutoSize = True
        Me.ctrOp2EFHigh_X20.Checked = True
        Me.ctrOp2EFHigh_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2EFHigh_X20.Location = New System.Drawing.Point(22, 138)
        Me.ctrOp2EFHigh_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2EFHigh_X20.Name = "ctrOp2EFHigh_X20"
        Me.ctrOp2EFHigh_X20.Size = New System.Drawing.Size(50, 19)
        Me.ctrOp2EFHigh_X20.TabIndex = 3
        Me.ctrOp2EFHigh_X20.Text = "Io>>"
        Me.ctrOp2EFHigh_X20.UseVisualStyleBackColor = True
        Me.ctrOp2EFHigh_X20.Visible = False
        Me.lblFunc1Rly2_X20.AutoSize = True
        Me.lblFunc1Rly2_X20.Location = New System.Drawing.Point(16, 38)
        Me.lblFunc1Rly2_X20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFunc1Rly2_X20.Name = "lblFunc1Rly2_X20"
        Me.lblFunc1Rly2_X20.Size = New System.Drawing.Size(54, 15)
        Me.lblFunc1Rly2_X20.TabIndex = 23
        Me.lblFunc1Rly2_X20.Text = "Function"
        Me.ctrOp2EFLow_X20.AutoSize = True
        Me.ctrOp2EFLow_X20.Checked = True
        Me.ctrOp2EFLow_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp2EFLow_X20.Location = New System.Drawing.Point(22, 119)
        Me.ctrOp2EFLow_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp2EFLow_X20.Name = "ctrOp2EFLow_X20"
        Me.ctrOp2EFLow_X20.Size = New System.Drawing.Size(43, 19)
        Me.ctrOp2EFLow_X20.TabIndex = 2
        Me.ctrOp2EFLow_X20.Text = "Io>"
        Me.ctrOp2EFLow_X20.UseVisualStyleBackColor = True
        Me.ctrOp2EFLow_X20.Visible = False
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.Label405)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.Label406)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.ctrOp1Rst_X20)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.Label407)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.ctrOp1Control_X20)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.ctrOp1Aux1_X20)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.ctrOp1EFHigh_X20)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.Label408)
        Me.GrpBoxRly1Out_X20.Controls.Add(Me.ctrOp1EFLow_X20)
        Me.GrpBoxRly1Out_X20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBoxRly1Out_X20.Location = New System.Drawing.Point(9, 13)
        Me.GrpBoxRly1Out_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly1Out_X20.Name = "GrpBoxRly1Out_X20"
        Me.GrpBoxRly1Out_X20.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpBoxRly1Out_X20.Size = New System.Drawing.Size(181, 217)
        Me.GrpBoxRly1Out_X20.TabIndex = 39
        Me.GrpBoxRly1Out_X20.TabStop = False
        Me.GrpBoxRly1Out_X20.Text = "Relay 1"
        Me.Label405.AutoSize = True
        Me.Label405.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label405.Location = New System.Drawing.Point(84, 38)
        Me.Label405.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(29, 13)
        Me.Label405.TabIndex = 1
        Me.Label405.Text = "Trip"
        Me.Label406.AutoSize = True
        Me.Label406.Location = New System.Drawing.Point(205, 463)
        Me.Label406.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(14, 15)
        Me.Label406.TabIndex = 19
        Me.Label406.Text = "s"
        Me.ctrOp1Rst_X20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrOp1Rst_X20.FormattingEnabled = True
        Me.ctrOp1Rst_X20.Location = New System.Drawing.Point(84, 62)
        Me.ctrOp1Rst_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Rst_X20.Name = "ctrOp1Rst_X20"
        Me.ctrOp1Rst_X20.Size = New System.Drawing.Size(84, 23)
        Me.ctrOp1Rst_X20.TabIndex = 2
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(16, 66)
        Me.Label407.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(40, 15)
        Me.Label407.TabIndex = 25
        Me.Label407.Text = "Reset"
        Me.ctrOp1Control_X20.AutoSize = True
        Me.ctrOp1Control_X20.Checked = True
        Me.ctrOp1Control_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Control_X20.Location = New System.Drawing.Point(20, 176)
        Me.ctrOp1Control_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Control_X20.Name = "ctrOp1Control_X20"
        Me.ctrOp1Control_X20.Size = New System.Drawing.Size(70, 19)
        Me.ctrOp1Control_X20.TabIndex = 6
        Me.ctrOp1Control_X20.Text = "Remote"
        Me.ctrOp1Control_X20.UseVisualStyleBackColor = True
        Me.ctrOp1Aux1_X20.AutoSize = True
        Me.ctrOp1Aux1_X20.Checked = True
        Me.ctrOp1Aux1_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1Aux1_X20.Location = New System.Drawing.Point(20, 157)
        Me.ctrOp1Aux1_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1Aux1_X20.Name = "ctrOp1Aux1_X20"
        Me.ctrOp1Aux1_X20.Size = New System.Drawing.Size(55, 19)
        Me.ctrOp1Aux1_X20.TabIndex = 5
        Me.ctrOp1Aux1_X20.Text = "Aux 1"
        Me.ctrOp1Aux1_X20.UseVisualStyleBackColor = True
        Me.ctrOp1EFHigh_X20.AutoSize = True
        Me.ctrOp1EFHigh_X20.Checked = True
        Me.ctrOp1EFHigh_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFHigh_X20.Location = New System.Drawing.Point(20, 138)
        Me.ctrOp1EFHigh_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFHigh_X20.Name = "ctrOp1EFHigh_X20"
        Me.ctrOp1EFHigh_X20.Size = New System.Drawing.Size(50, 19)
        Me.ctrOp1EFHigh_X20.TabIndex = 4
        Me.ctrOp1EFHigh_X20.Text = "Io>>"
        Me.ctrOp1EFHigh_X20.UseVisualStyleBackColor = True
        Me.Label408.AutoSize = True
        Me.Label408.Location = New System.Drawing.Point(16, 38)
        Me.Label408.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(54, 15)
        Me.Label408.TabIndex = 0
        Me.Label408.Text = "Function"
        Me.ctrOp1EFLow_X20.AutoSize = True
        Me.ctrOp1EFLow_X20.Checked = True
        Me.ctrOp1EFLow_X20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctrOp1EFLow_X20.Location = New System.Drawing.Point(20, 119)
        Me.ctrOp1EFLow_X20.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrOp1EFLow_X20.Name = "ctrOp1EFLow_X20"
        Me.ctrOp1EFLow_X20.Size = New System.Drawing.Size(43, 19)
        Me.ctrOp1EFLow_X20.TabIndex = 3
        Me.ctrOp1EFLow_X20.Text = "Io>"
        Me.ctrOp1EFLow_X20.UseVisualStyleBackColor = True
        Me.UiTabPage24.Controls.Add(Me.Panel29)
        Me.UiTabPage24.Icon = CType(resources.GetObject("UiTabPage24.Icon"), System.Drawing.Icon)
        Me.UiTabPage24.Key = "X10_Status"
        Me.UiTabPage24.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage24.Name = "UiTabPage24"
        Me.UiTabPage24.Size = New System.Drawing.Size(825, 602)
        Me.UiTabPage24.TabStop = True
        Me.UiTabPage24.Text = "X10 Status Information"
        Me.Panel29.Controls.Add(Me.GroupBox95)
        Me.Panel29.Controls.Add(Me.lbl_Rlystatus_X10)
        Me.Panel29.Controls.Add(Me.GroupBox96)
        Me.Panel29.Controls.Add(Me.GroupBox97)
        Me.Panel29.Controls.Add(Me.lbl_ActiveGrp_X10)
        Me.Panel29.Controls.Add(Me.Label160)
        Me.Panel29.Controls.Add(Me.GroupBox100)
        Me.Panel29.Controls.Add(Me.GroupBox101)
        Me.Panel29.Controls.Add(Me.GroupBox102)
        Me.Panel29.Controls.Add(Me.GroupBox103)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel29.Location = New System.Drawing.Point(0, 0)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(825, 602)
        Me.Panel29.TabIndex = 1
        Me.GroupBox95.Controls.Add(Me.GridEX_AlarmRecX10)
        Me.GroupBox95.Controls.Add(Me.btnDeleteSelectedRCRD_X10)
        Me.GroupBox95.Controls.Add(Me.btnDeleteAllRCRD_X10)
        Me.GroupBox95.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox95.Location = New System.Drawing.Point(465, 22)
        Me.GroupBox95.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox95.Size = New System.Drawing.Size(348, 567)
        Me.GroupBox95.TabIndex = 71
        Me.GroupBox95.TabStop = False
        Me.GroupBox95.Text = "Records"
        Me.GridEX_AlarmRecX10.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX_AlarmRecX10.AlternatingColors = True
        Me.GridEX_AlarmRecX10.ColumnAutoResize = True
        Me.GridEX_AlarmRecX10.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        GridEX_AlarmRecX10_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecX10_DesignTimeLayout.LayoutString")
        Me.GridEX_AlarmRecX10.DesignTimeLayout = GridEX_AlarmRecX10_DesignTimeLayout
        Me.GridEX_AlarmRecX10.FocusCellDisplayMode = CType(1, Janus.Windows.GridEX.FocusCellDisplayMode)
        Me.GridEX_AlarmRecX10.GroupByBoxVisible = False
        Me.GridEX_AlarmRecX10.Location = New System.Drawing.Point(7, 32)
        Me.GridEX_AlarmRecX10.Name = "GridEX_AlarmRecX10"
        Me.GridEX_AlarmRecX10.Size = New System.Drawing.Size(334, 466)
        Me.GridEX_AlarmRecX10.TabIndex = 63
        Me.GridEX_AlarmRecX10.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
        Me.btnDeleteSelectedRCRD_X10.Enabled = False
        Me.btnDeleteSelectedRCRD_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_X10.Location = New System.Drawing.Point(7, 507)
        Me.btnDeleteSelectedRCRD_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_X10.Name = "btnDeleteSelectedRCRD_X10"
        Me.btnDeleteSelectedRCRD_X10.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteSelectedRCRD_X10.TabIndex = 46
        Me.btnDeleteSelectedRCRD_X10.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_X10.UseVisualStyleBackColor = True
        Me.btnDeleteAllRCRD_X10.Enabled = False
        Me.btnDeleteAllRCRD_X10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_X10.Location = New System.Drawing.Point(208, 507)
        Me.btnDeleteAllRCRD_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_X10.Name = "btnDeleteAllRCRD_X10"
        Me.btnDeleteAllRCRD_X10.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteAllRCRD_X10.TabIndex = 42
        Me.btnDeleteAllRCRD_X10.Text = "Clear All"
        Me.btnDeleteAllRCRD_X10.UseVisualStyleBackColor = True
        Me.lbl_Rlystatus_X10.BackColor = System.Drawing.Color.Red
        Me.lbl_Rlystatus_X10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rlystatus_X10.ForeColor = System.Drawing.Color.White
        Me.lbl_Rlystatus_X10.Location = New System.Drawing.Point(25, 184)
        Me.lbl_Rlystatus_X10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rlystatus_X10.Name = "lbl_Rlystatus_X10"
        Me.lbl_Rlystatus_X10.Size = New System.Drawing.Size(136, 53)
        Me.lbl_Rlystatus_X10.TabIndex = 70
        Me.lbl_Rlystatus_X10.Text = "Status"
        Me.lbl_Rlystatus_X10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.GroupBox96.Controls.Add(Me.lbl_TripLED_X10)
        Me.GroupBox96.Controls.Add(Me.lbl_AlrmLED_X10)
        Me.GroupBox96.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GroupBox96.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox96.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox96.Size = New System.Drawing.Size(179, 110)
        Me.GroupBox96.TabIndex = 65
        Me.GroupBox96.TabStop = False
        Me.GroupBox96.Text = "Relay Status"
        Me.lbl_TripLED_X10.BackColor = System.Drawing.Color.Red
    End Sub
#End Region

End Class
