Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Scheme0 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim ExplorerBarGroup1 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem13 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim ExplorerBarItem14 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup2 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem15 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem16 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup3 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem17 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem18 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup4 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem19 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem20 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup5 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem21 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup6 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem22 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarItem23 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim ExplorerBarGroup7 As Janus.Windows.ExplorerBar.ExplorerBarGroup = New Janus.Windows.ExplorerBar.ExplorerBarGroup()
        Dim ExplorerBarItem24 As Janus.Windows.ExplorerBar.ExplorerBarItem = New Janus.Windows.ExplorerBar.ExplorerBarItem()
        Dim GridEX_AlarmRecMK2200L_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.GroupBox101.SuspendLayout()
        Me.GroupBox102.SuspendLayout()
        Me.GroupBox103.SuspendLayout()
        Me.UiTabPage25.SuspendLayout()
        CType(Me.UiTab5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab5.SuspendLayout()
        Me.UiTabPage26.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        CType(Me.ctrLCDOnTime_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.UiTabPage27.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel37.SuspendLayout()
        CType(Me.nudTimeDelay_G1_P2_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel31.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel36.SuspendLayout()
        CType(Me.nudTimeDelay_G1_P1_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel30.SuspendLayout()
        Me.UiTabPage28.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel35.SuspendLayout()
        CType(Me.nudTimeDelay_G2_P2_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel33.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel34.SuspendLayout()
        CType(Me.nudTimeDelay_G2_P1_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.UiTabPage29.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.GroupBox91.SuspendLayout()
        CType(Me.ctrIp1TCSDelay_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrIp1TimerDelay_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage30.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        CType(Me.ctrIp1CBFDelay_X10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox94.SuspendLayout()
        Me.UiTabPage7.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox90.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage8.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox92.SuspendLayout()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.SuspendLayout()
        '
        'Scheme0
        '
        Scheme0.ActiveCaptionColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        Scheme0.ActiveCaptionTextColor = System.Drawing.Color.White
        Scheme0.ControlColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Scheme0.ControlDarkColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        Scheme0.ControlTextColor = System.Drawing.Color.Black
        Scheme0.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Scheme0.GrayTextColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        Scheme0.HighlightColor = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(126, Byte), Integer))
        Scheme0.HighlightTextColor = System.Drawing.Color.White
        Scheme0.InfoColor = System.Drawing.Color.White
        Scheme0.InfoTextColor = System.Drawing.Color.Black
        Scheme0.MenuColor = System.Drawing.Color.White
        Scheme0.MenuTextColor = System.Drawing.Color.Black
        Scheme0.Name = "Scheme0"
        Scheme0.OfficeCustomColor = System.Drawing.Color.Empty
        Scheme0.UseThemes = False
        Scheme0.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
        Scheme0.WindowColor = System.Drawing.Color.White
        Scheme0.WindowTextColor = System.Drawing.Color.Black
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme0)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.explorerBarHome)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1008, 688)
        Me.SplitContainer1.SplitterDistance = 177
        Me.SplitContainer1.TabIndex = 8
        '
        'explorerBarHome
        '
        Me.explorerBarHome.BackgroundFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.explorerBarHome.BackgroundFormatStyle.FontStrikeout = Janus.Windows.ExplorerBar.TriState.[False]
        Me.explorerBarHome.BackgroundFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.explorerBarHome.BackgroundThemeStyle = Janus.Windows.ExplorerBar.BackgroundThemeStyle.HorizontalGradientFourColors
        Me.explorerBarHome.BlendColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.explorerBarHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.explorerBarHome.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.explorerBarHome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ExplorerBarGroup1.Cursor = System.Windows.Forms.Cursors.Default
        ExplorerBarItem13.Icon = CType(resources.GetObject("ExplorerBarItem13.Icon"), System.Drawing.Icon)
        ExplorerBarItem13.Key = "MK2200L_Status"
        ExplorerBarItem13.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        ExplorerBarItem13.Text = "Status Information"
        ExplorerBarItem14.Icon = CType(resources.GetObject("ExplorerBarItem14.Icon"), System.Drawing.Icon)
        ExplorerBarItem14.Key = "MK2200L_Config"
        ExplorerBarItem14.Text = "Configuration"
        ExplorerBarGroup1.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem13, ExplorerBarItem14})
        ExplorerBarGroup1.Key = "GrpMK2200L"
        ExplorerBarGroup1.Text = "MK2200L/X60"
        ExplorerBarItem15.Icon = CType(resources.GetObject("ExplorerBarItem15.Icon"), System.Drawing.Icon)
        ExplorerBarItem15.Key = "X30_Status"
        ExplorerBarItem15.Text = "Status Information"
        ExplorerBarItem16.Icon = CType(resources.GetObject("ExplorerBarItem16.Icon"), System.Drawing.Icon)
        ExplorerBarItem16.Key = "X30_Config"
        ExplorerBarItem16.Text = "Configuration"
        ExplorerBarGroup2.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem15, ExplorerBarItem16})
        ExplorerBarGroup2.Key = "GrpX30"
        ExplorerBarGroup2.Text = "X30"
        ExplorerBarItem17.Icon = CType(resources.GetObject("ExplorerBarItem17.Icon"), System.Drawing.Icon)
        ExplorerBarItem17.Key = "X20_Status"
        ExplorerBarItem17.Text = "Status Information"
        ExplorerBarItem18.Icon = CType(resources.GetObject("ExplorerBarItem18.Icon"), System.Drawing.Icon)
        ExplorerBarItem18.Key = "X20_Config"
        ExplorerBarItem18.Text = "Configuration"
        ExplorerBarGroup3.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem17, ExplorerBarItem18})
        ExplorerBarGroup3.Key = "GrpX20"
        ExplorerBarGroup3.Text = "X20"
        ExplorerBarItem19.Image = CType(resources.GetObject("ExplorerBarItem19.Image"), System.Drawing.Image)
        ExplorerBarItem19.Key = "X10_Status"
        ExplorerBarItem19.Text = "Status Information"
        ExplorerBarItem20.Image = CType(resources.GetObject("ExplorerBarItem20.Image"), System.Drawing.Image)
        ExplorerBarItem20.Key = "X10_Config"
        ExplorerBarItem20.Text = "Configuration"
        ExplorerBarGroup4.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem19, ExplorerBarItem20})
        ExplorerBarGroup4.Key = "GrpX10"
        ExplorerBarGroup4.Text = "X10"
        ExplorerBarItem21.Icon = CType(resources.GetObject("ExplorerBarItem21.Icon"), System.Drawing.Icon)
        ExplorerBarItem21.Key = "MerCs_ELR_Status"
        ExplorerBarItem21.Text = "Status Information"
        ExplorerBarGroup5.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem21})
        ExplorerBarGroup5.Key = "GrpMerCsELR"
        ExplorerBarGroup5.Text = "MerCs ELR"
        ExplorerBarItem22.Icon = CType(resources.GetObject("ExplorerBarItem22.Icon"), System.Drawing.Icon)
        ExplorerBarItem22.Key = "FaultRecords"
        ExplorerBarItem22.Text = "Fault Records"
        ExplorerBarItem23.Icon = CType(resources.GetObject("ExplorerBarItem23.Icon"), System.Drawing.Icon)
        ExplorerBarItem23.Key = "EventRecords"
        ExplorerBarItem23.Text = "Event Records"
        ExplorerBarGroup6.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem22, ExplorerBarItem23})
        ExplorerBarGroup6.Key = "GrpAnalyse"
        ExplorerBarGroup6.Text = "Analyse Data"
        ExplorerBarGroup7.Cursor = System.Windows.Forms.Cursors.Default
        ExplorerBarItem24.Icon = CType(resources.GetObject("ExplorerBarItem24.Icon"), System.Drawing.Icon)
        ExplorerBarItem24.Key = "Password"
        ExplorerBarItem24.Shortcut = System.Windows.Forms.Shortcut.ShiftF4
        ExplorerBarItem24.Text = "Change Password"
        ExplorerBarGroup7.Items.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarItem() {ExplorerBarItem24})
        ExplorerBarGroup7.Key = "GrpAdmin"
        ExplorerBarGroup7.Text = "Administration"
        Me.explorerBarHome.Groups.AddRange(New Janus.Windows.ExplorerBar.ExplorerBarGroup() {ExplorerBarGroup1, ExplorerBarGroup2, ExplorerBarGroup3, ExplorerBarGroup4, ExplorerBarGroup5, ExplorerBarGroup6, ExplorerBarGroup7})
        Me.explorerBarHome.GroupSeparation = 15
        Me.explorerBarHome.GroupsStateStyles.FormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.explorerBarHome.GroupsStateStyles.FormatStyle.BackColorGradient = System.Drawing.Color.AliceBlue
        Me.explorerBarHome.GroupsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.explorerBarHome.HeaderRoundedCorners = Janus.Windows.ExplorerBar.HeaderRoundCorners.Both
        Me.explorerBarHome.ItemsStateStyles.FormatStyle.BackColor = System.Drawing.Color.AliceBlue
        Me.explorerBarHome.ItemsStateStyles.HotFormatStyle.FontBold = Janus.Windows.ExplorerBar.TriState.[False]
        Me.explorerBarHome.ItemsStateStyles.HotFormatStyle.ForeColor = System.Drawing.Color.Navy
        Me.explorerBarHome.ItemsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ItemsStateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.explorerBarHome.Location = New System.Drawing.Point(0, 0)
        Me.explorerBarHome.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.explorerBarHome.Name = "explorerBarHome"
        Me.explorerBarHome.ScrollBarStyle.ControlColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ScrollBarStyle.HoverBaseColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ScrollBarStyle.HoverBlendColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.ScrollBarStyle.ScrollBarColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.Size = New System.Drawing.Size(177, 688)
        Me.explorerBarHome.SpecialGroupsStateStyles.FormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.explorerBarHome.SpecialGroupsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.explorerBarHome.SpecialGroupsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.SystemColors.Window
        Me.explorerBarHome.TabIndex = 5
        Me.explorerBarHome.TopMargin = 10
        Me.explorerBarHome.UseCompatibleTextRendering = False
        Me.explorerBarHome.VisualStyleAreas.BackgroundStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2007
        Me.explorerBarHome.VisualStyleAreas.GroupHeaderStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2010
        Me.explorerBarHome.VisualStyleAreas.HoverItemStyle = Janus.Windows.ExplorerBar.VisualStyle.Windows7
        Me.explorerBarHome.VisualStyleAreas.ItemsStyle = Janus.Windows.ExplorerBar.VisualStyle.Office2007
        Me.explorerBarHome.VisualStyleManager = Me.VisualStyleManager1
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.SplitContainer3.Panel2.Controls.Add(Me.StatusLabel1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.StatusLabel3)
        Me.SplitContainer3.Panel2.Controls.Add(Me.StatusLabel2)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnReadFrmRelay)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnWriteAllSet)
        Me.SplitContainer3.Size = New System.Drawing.Size(827, 688)
        Me.SplitContainer3.SplitterDistance = 624
        Me.SplitContainer3.TabIndex = 9
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.UiTab1)
        Me.SplitContainer4.Size = New System.Drawing.Size(827, 624)
        Me.SplitContainer4.SplitterDistance = 27
        Me.SplitContainer4.TabIndex = 12
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbHelp, Me.tsbExportRecords, Me.tsbRemoteTrip, Me.ToolStripSeparator2, Me.tsbLoad, Me.tsbSave, Me.ToolStripSeparator3, Me.tsbResetRelayPwd, Me.tsbCommSetting, Me.tsbExportToExcel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.Size = New System.Drawing.Size(827, 27)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbHelp
        '
        Me.tsbHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAbout})
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(64, 24)
        Me.tsbHelp.Text = "Help"
        '
        'tsmAbout
        '
        Me.tsmAbout.Name = "tsmAbout"
        Me.tsmAbout.Size = New System.Drawing.Size(107, 22)
        Me.tsmAbout.Text = "About"
        '
        'tsbExportRecords
        '
        Me.tsbExportRecords.Image = CType(resources.GetObject("tsbExportRecords.Image"), System.Drawing.Image)
        Me.tsbExportRecords.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportRecords.Name = "tsbExportRecords"
        Me.tsbExportRecords.Size = New System.Drawing.Size(140, 24)
        Me.tsbExportRecords.Text = "Export Alarm Records"
        '
        'tsbRemoteTrip
        '
        Me.tsbRemoteTrip.Image = CType(resources.GetObject("tsbRemoteTrip.Image"), System.Drawing.Image)
        Me.tsbRemoteTrip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRemoteTrip.Name = "tsbRemoteTrip"
        Me.tsbRemoteTrip.Size = New System.Drawing.Size(91, 24)
        Me.tsbRemoteTrip.Text = "Remote Trip"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'tsbLoad
        '
        Me.tsbLoad.Image = CType(resources.GetObject("tsbLoad.Image"), System.Drawing.Image)
        Me.tsbLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLoad.Name = "tsbLoad"
        Me.tsbLoad.Size = New System.Drawing.Size(93, 24)
        Me.tsbLoad.Text = "Load Setting"
        '
        'tsbSave
        '
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(91, 24)
        Me.tsbSave.Text = "Save Setting"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'tsbResetRelayPwd
        '
        Me.tsbResetRelayPwd.Image = CType(resources.GetObject("tsbResetRelayPwd.Image"), System.Drawing.Image)
        Me.tsbResetRelayPwd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbResetRelayPwd.Name = "tsbResetRelayPwd"
        Me.tsbResetRelayPwd.Size = New System.Drawing.Size(139, 24)
        Me.tsbResetRelayPwd.Text = "Reset Relay Password"
        '
        'tsbCommSetting
        '
        Me.tsbCommSetting.Image = CType(resources.GetObject("tsbCommSetting.Image"), System.Drawing.Image)
        Me.tsbCommSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCommSetting.Name = "tsbCommSetting"
        Me.tsbCommSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tsbCommSetting.Size = New System.Drawing.Size(154, 24)
        Me.tsbCommSetting.Text = "Communication Setting"
        '
        'tsbExportToExcel
        '
        Me.tsbExportToExcel.Image = CType(resources.GetObject("tsbExportToExcel.Image"), System.Drawing.Image)
        Me.tsbExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportToExcel.Name = "tsbExportToExcel"
        Me.tsbExportToExcel.Size = New System.Drawing.Size(103, 20)
        Me.tsbExportToExcel.Text = "Export to Excel"
        '
        'UiTab1
        '
        Me.UiTab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.UiTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab1.Enabled = False
        Me.UiTab1.FirstTabOffset = 3
        Me.UiTab1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTab1.Location = New System.Drawing.Point(0, 0)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(827, 593)
        Me.UiTab1.TabIndex = 12
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage31, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6, Me.UiTabPage24, Me.UiTabPage25, Me.UiTabPage7, Me.UiTabPage8})
        Me.UiTab1.TabsStateStyles.FormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UiTab1.TabsStateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UiTab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.Panel2)
        Me.UiTabPage1.Icon = CType(resources.GetObject("UiTabPage1.Icon"), System.Drawing.Icon)
        Me.UiTabPage1.Key = "MK2200L_Status"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 27)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(825, 565)
        Me.UiTabPage1.StateStyles.FormatStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "MK2200L Status Information"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.lbl_Rlystatus_MK2200L)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.Label61)
        Me.Panel2.Controls.Add(Me.lbl_ActiveGrp_MK2200L)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.lbl_Freq_MK2200L)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(825, 565)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GridEX_AlarmRecMK2200L)
        Me.GroupBox6.Controls.Add(Me.btnDeleteSelectedRCRD_MK2200L)
        Me.GroupBox6.Controls.Add(Me.btnDeleteAllRCRD_MK2200L)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(480, 20)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(333, 563)
        Me.GroupBox6.TabIndex = 64
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Alarm Records"
        '
        'GridEX_AlarmRecMK2200L
        '
        Me.GridEX_AlarmRecMK2200L.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX_AlarmRecMK2200L.AlternatingColors = True
        Me.GridEX_AlarmRecMK2200L.ColumnAutoResize = True
        Me.GridEX_AlarmRecMK2200L.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEX_AlarmRecMK2200L_DesignTimeLayout.LayoutString = resources.GetString("GridEX_AlarmRecMK2200L_DesignTimeLayout.LayoutString")
        Me.GridEX_AlarmRecMK2200L.DesignTimeLayout = GridEX_AlarmRecMK2200L_DesignTimeLayout
        Me.GridEX_AlarmRecMK2200L.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormattingStyle
        Me.GridEX_AlarmRecMK2200L.GroupByBoxVisible = False
        Me.GridEX_AlarmRecMK2200L.Location = New System.Drawing.Point(8, 32)
        Me.GridEX_AlarmRecMK2200L.Name = "GridEX_AlarmRecMK2200L"
        Me.GridEX_AlarmRecMK2200L.Size = New System.Drawing.Size(315, 461)
        Me.GridEX_AlarmRecMK2200L.TabIndex = 61
        Me.GridEX_AlarmRecMK2200L.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnDeleteSelectedRCRD_MK2200L
        '
        Me.btnDeleteSelectedRCRD_MK2200L.Enabled = False
        Me.btnDeleteSelectedRCRD_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_MK2200L.Location = New System.Drawing.Point(8, 511)
        Me.btnDeleteSelectedRCRD_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_MK2200L.Name = "btnDeleteSelectedRCRD_MK2200L"
        Me.btnDeleteSelectedRCRD_MK2200L.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteSelectedRCRD_MK2200L.TabIndex = 46
        Me.btnDeleteSelectedRCRD_MK2200L.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_MK2200L.UseVisualStyleBackColor = True
        '
        'btnDeleteAllRCRD_MK2200L
        '
        Me.btnDeleteAllRCRD_MK2200L.Enabled = False
        Me.btnDeleteAllRCRD_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_MK2200L.Location = New System.Drawing.Point(190, 511)
        Me.btnDeleteAllRCRD_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_MK2200L.Name = "btnDeleteAllRCRD_MK2200L"
        Me.btnDeleteAllRCRD_MK2200L.Size = New System.Drawing.Size(133, 36)
        Me.btnDeleteAllRCRD_MK2200L.TabIndex = 42
        Me.btnDeleteAllRCRD_MK2200L.Text = "Clear All"
        Me.btnDeleteAllRCRD_MK2200L.UseVisualStyleBackColor = True
        '
        'lbl_Rlystatus_MK2200L
        '
        Me.lbl_Rlystatus_MK2200L.BackColor = System.Drawing.Color.Red
        Me.lbl_Rlystatus_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rlystatus_MK2200L.ForeColor = System.Drawing.Color.White
        Me.lbl_Rlystatus_MK2200L.Location = New System.Drawing.Point(25, 208)
        Me.lbl_Rlystatus_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_Rlystatus_MK2200L.Name = "lbl_Rlystatus_MK2200L"
        Me.lbl_Rlystatus_MK2200L.Size = New System.Drawing.Size(136, 53)
        Me.lbl_Rlystatus_MK2200L.TabIndex = 63
        Me.lbl_Rlystatus_MK2200L.Text = "Status"
        Me.lbl_Rlystatus_MK2200L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lbl_TripLED_MK2200L)
        Me.GroupBox10.Controls.Add(Me.lbl_AlrmLED_MK2200L)
        Me.GroupBox10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(6, 22)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(179, 110)
        Me.GroupBox10.TabIndex = 52
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Relay Status"
        '
        'lbl_TripLED_MK2200L
        '
        Me.lbl_TripLED_MK2200L.BackColor = System.Drawing.Color.Red
        Me.lbl_TripLED_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TripLED_MK2200L.ForeColor = System.Drawing.Color.White
        Me.lbl_TripLED_MK2200L.Location = New System.Drawing.Point(19, 32)
        Me.lbl_TripLED_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_TripLED_MK2200L.Name = "lbl_TripLED_MK2200L"
        Me.lbl_TripLED_MK2200L.Size = New System.Drawing.Size(140, 28)
        Me.lbl_TripLED_MK2200L.TabIndex = 31
        Me.lbl_TripLED_MK2200L.Text = "TRIP"
        Me.lbl_TripLED_MK2200L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_AlrmLED_MK2200L
        '
        Me.lbl_AlrmLED_MK2200L.BackColor = System.Drawing.Color.Yellow
        Me.lbl_AlrmLED_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AlrmLED_MK2200L.ForeColor = System.Drawing.Color.Black
        Me.lbl_AlrmLED_MK2200L.Location = New System.Drawing.Point(19, 65)
        Me.lbl_AlrmLED_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_AlrmLED_MK2200L.Name = "lbl_AlrmLED_MK2200L"
        Me.lbl_AlrmLED_MK2200L.Size = New System.Drawing.Size(140, 28)
        Me.lbl_AlrmLED_MK2200L.TabIndex = 32
        Me.lbl_AlrmLED_MK2200L.Text = "ALARM/START"
        Me.lbl_AlrmLED_MK2200L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnRstMaxAvg_MK2200L)
        Me.GroupBox9.Controls.Add(Me.GroupBox2)
        Me.GroupBox9.Controls.Add(Me.GroupBox1)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(190, 187)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(140, 391)
        Me.GroupBox9.TabIndex = 57
        Me.GroupBox9.TabStop = False
        '
        'btnRstMaxAvg_MK2200L
        '
        Me.btnRstMaxAvg_MK2200L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRstMaxAvg_MK2200L.Location = New System.Drawing.Point(5, 335)
        Me.btnRstMaxAvg_MK2200L.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRstMaxAvg_MK2200L.Name = "btnRstMaxAvg_MK2200L"
        Me.btnRstMaxAvg_MK2200L.Size = New System.Drawing.Size(131, 46)
        Me.btnRstMaxAvg_MK2200L.TabIndex = 20
        Me.btnRstMaxAvg_MK2200L.Text = "Reset Maximum and Average Current"
        Me.btnRstMaxAvg_MK2200L.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_I0_Max_MK2200L)
        Me.GroupBox2.Controls.Add(Me.lbl_IL1_Max_MK2200L)
        Me.GroupBox2.Controls.Add(Me.lbl_IL3_Max_MK2200L)
        Me.GroupBox2.Controls.Add(Me.lbl_IL2_Max_MK2200L)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 10)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(127, 158)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Maximum"
        '
        'lbl_I0_Max_MK2200L
        '
        Me.lbl_I0_Max_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Max_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Max_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_Max_MK2200L.Location = New System.Drawing.Point(53, 118)
        Me.lbl_I0_Max_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Max_MK2200L.Name = "lbl_I0_Max_MK2200L"
        Me.lbl_I0_Max_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Max_MK2200L.TabIndex = 28
        Me.lbl_I0_Max_MK2200L.Text = "0.00"
        Me.lbl_I0_Max_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_Max_MK2200L
        '
        Me.lbl_IL1_Max_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_Max_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_Max_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_Max_MK2200L.Location = New System.Drawing.Point(53, 29)
        Me.lbl_IL1_Max_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_Max_MK2200L.Name = "lbl_IL1_Max_MK2200L"
        Me.lbl_IL1_Max_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_Max_MK2200L.TabIndex = 19
        Me.lbl_IL1_Max_MK2200L.Text = "0.00"
        Me.lbl_IL1_Max_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL3_Max_MK2200L
        '
        Me.lbl_IL3_Max_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL3_Max_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL3_Max_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL3_Max_MK2200L.Location = New System.Drawing.Point(53, 89)
        Me.lbl_IL3_Max_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL3_Max_MK2200L.Name = "lbl_IL3_Max_MK2200L"
        Me.lbl_IL3_Max_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL3_Max_MK2200L.TabIndex = 25
        Me.lbl_IL3_Max_MK2200L.Text = "0.00"
        Me.lbl_IL3_Max_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL2_Max_MK2200L
        '
        Me.lbl_IL2_Max_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_Max_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_Max_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_Max_MK2200L.Location = New System.Drawing.Point(53, 59)
        Me.lbl_IL2_Max_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_Max_MK2200L.Name = "lbl_IL2_Max_MK2200L"
        Me.lbl_IL2_Max_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_Max_MK2200L.TabIndex = 22
        Me.lbl_IL2_Max_MK2200L.Text = "0.00"
        Me.lbl_IL2_Max_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(102, 118)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 15)
        Me.Label27.TabIndex = 29
        Me.Label27.Text = "A"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(102, 30)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 15)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "A"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(102, 89)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 15)
        Me.Label33.TabIndex = 26
        Me.Label33.Text = "A"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(102, 59)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 15)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "A"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(15, 30)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 15)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "IL1: "
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(23, 118)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 15)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "Io: "
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(15, 59)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(30, 15)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "IL2: "
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(15, 89)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(30, 15)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "IL3: "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_IL2_Avg_MK2200L)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.lbl_I0_Avg_MK2200L)
        Me.GroupBox1.Controls.Add(Me.lbl_IL1_Avg_MK2200L)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lbl_IL3_Avg_MK2200L)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 174)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(127, 156)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Average"
        '
        'lbl_IL2_Avg_MK2200L
        '
        Me.lbl_IL2_Avg_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL2_Avg_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL2_Avg_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL2_Avg_MK2200L.Location = New System.Drawing.Point(53, 60)
        Me.lbl_IL2_Avg_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL2_Avg_MK2200L.Name = "lbl_IL2_Avg_MK2200L"
        Me.lbl_IL2_Avg_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL2_Avg_MK2200L.TabIndex = 22
        Me.lbl_IL2_Avg_MK2200L.Text = "0.00"
        Me.lbl_IL2_Avg_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(102, 119)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 15)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "A"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(102, 31)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 15)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "A"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(102, 90)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 15)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "A"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(102, 60)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 15)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "A"
        '
        'lbl_I0_Avg_MK2200L
        '
        Me.lbl_I0_Avg_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_I0_Avg_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_I0_Avg_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_I0_Avg_MK2200L.Location = New System.Drawing.Point(53, 119)
        Me.lbl_I0_Avg_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_I0_Avg_MK2200L.Name = "lbl_I0_Avg_MK2200L"
        Me.lbl_I0_Avg_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_I0_Avg_MK2200L.TabIndex = 28
        Me.lbl_I0_Avg_MK2200L.Text = "0.00"
        Me.lbl_I0_Avg_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_IL1_Avg_MK2200L
        '
        Me.lbl_IL1_Avg_MK2200L.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_IL1_Avg_MK2200L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_IL1_Avg_MK2200L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IL1_Avg_MK2200L.Location = New System.Drawing.Point(53, 30)
        Me.lbl_IL1_Avg_MK2200L.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_IL1_Avg_MK2200L.Name = "lbl_IL1_Avg_MK2200L"
        Me.lbl_IL1_Avg_MK2200L.Size = New System.Drawing.Size(49, 25)
        Me.lbl_IL1_Avg_MK2200L.TabIndex = 19
        Me.lbl_IL1_Avg_MK2200L.Text = "0.00"
        Me.lbl_IL1_Avg_MK2200L.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(15, 30)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(30, 15)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "IL1: "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(22, 118)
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
        Me.lbl_IL3_Avg_MK2200L.Location = New System.Drawing.Point(53, 89)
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
        Me.Label21.Location = New System.Drawing.Point(15, 89)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 15)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "IL3: "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(15, 60)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 15)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "IL2: "
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCommWithThisDevice})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(201, 48)
        '
        'mnuCommWithThisDevice
        '
        Me.mnuCommWithThisDevice.Name = "mnuCommWithThisDevice"
        Me.mnuCommWithThisDevice.Size = New System.Drawing.Size(200, 22)
        Me.mnuCommWithThisDevice.Text = "Communicate with this Relay"
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.White
        Me.Panel47.Controls.Add(Me.Panel48)
        Me.Panel47.Controls.Add(Me.Panel50)
        Me.Panel47.Location = New System.Drawing.Point(103, 9)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(758, 251)
        Me.Panel47.TabIndex = 89
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.Panel49)
        Me.Panel48.Location = New System.Drawing.Point(302, 3)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel48.Size = New System.Drawing.Size(453, 244)
        Me.Panel48.TabIndex = 88
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.GroupBox107)
        Me.Panel49.Controls.Add(Me.GroupBox108)
        Me.Panel49.Controls.Add(Me.GroupBox109)
        Me.Panel49.Controls.Add(Me.GroupBox110)
        Me.Panel49.Controls.Add(Me.GroupBox111)
        Me.Panel49.Controls.Add(Me.GroupBox112)
        Me.Panel49.Controls.Add(Me.GroupBox113)
        Me.Panel49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel49.Location = New System.Drawing.Point(5, 5)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(441, 231)
        Me.Panel49.TabIndex = 87
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel50.Controls.Add(Me.Label168)
        Me.Panel50.Controls.Add(Me.UiButton2)
        Me.Panel50.Controls.Add(Me.Panel76)
        Me.Panel50.Location = New System.Drawing.Point(13, 21)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(248, 210)
        Me.Panel50.TabIndex = 89
        '
        'FrmMain
        '
        Me.ClientSize = New System.Drawing.Size(1008, 688)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.Name = "FrmMain"
        Me.GroupBox101.ResumeLayout(False)
        Me.GroupBox102.ResumeLayout(False)
        Me.GroupBox103.ResumeLayout(False)
        Me.GroupBox103.PerformLayout()
        Me.UiTabPage25.ResumeLayout(False)
        CType(Me.UiTab5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab5.ResumeLayout(False)
        Me.UiTabPage26.ResumeLayout(False)
        Me.UiTabPage26.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        CType(Me.ctrLCDOnTime_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.UiTabPage27.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        CType(Me.nudTimeDelay_G1_P2_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        CType(Me.nudTimeDelay_G1_P1_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.UiTabPage28.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        CType(Me.nudTimeDelay_G2_P2_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        CType(Me.nudTimeDelay_G2_P1_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.UiTabPage29.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.GroupBox91.ResumeLayout(False)
        Me.GroupBox91.PerformLayout()
        CType(Me.ctrIp1TCSDelay_X10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIp1TimerDelay_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage30.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        CType(Me.ctrIp1CBFDelay_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox94.ResumeLayout(False)
        Me.UiTabPage7.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.GroupBox90.ResumeLayout(False)
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage8.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.GroupBox92.ResumeLayout(False)
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
