Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart25()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim GridEX3_DesignTimeLayout As Global.Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.GridEX3.ColumnAutoResize = True
        Me.GridEX3.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        GridEX3_DesignTimeLayout.LayoutString = resources.GetString("GridEX3_DesignTimeLayout.LayoutString")
        Me.GridEX3.DesignTimeLayout = GridEX3_DesignTimeLayout
        Me.GridEX3.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.Show
        Me.GridEX3.GroupByBoxVisible = False
        Me.GridEX3.Location = New System.Drawing.Point(8, 25)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.Size = New System.Drawing.Size(770, 455)
        Me.GridEX3.TabIndex = 60
        Me.GridEX3.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnDeleteSelectedRCRD_EventRecords
        '
        Me.btnDeleteSelectedRCRD_EventRecords.Enabled = False
        Me.btnDeleteSelectedRCRD_EventRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSelectedRCRD_EventRecords.Location = New System.Drawing.Point(306, 483)
        Me.btnDeleteSelectedRCRD_EventRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteSelectedRCRD_EventRecords.Name = "btnDeleteSelectedRCRD_EventRecords"
        Me.btnDeleteSelectedRCRD_EventRecords.Size = New System.Drawing.Size(139, 44)
        Me.btnDeleteSelectedRCRD_EventRecords.TabIndex = 46
        Me.btnDeleteSelectedRCRD_EventRecords.Text = "Clear Selected"
        Me.btnDeleteSelectedRCRD_EventRecords.UseVisualStyleBackColor = True
        Me.btnDeleteSelectedRCRD_EventRecords.Visible = False
        '
        'BtnUpdateRecord_EventRecords
        '
        Me.BtnUpdateRecord_EventRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdateRecord_EventRecords.Location = New System.Drawing.Point(8, 483)
        Me.BtnUpdateRecord_EventRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUpdateRecord_EventRecords.Name = "BtnUpdateRecord_EventRecords"
        Me.BtnUpdateRecord_EventRecords.Size = New System.Drawing.Size(139, 44)
        Me.BtnUpdateRecord_EventRecords.TabIndex = 60
        Me.BtnUpdateRecord_EventRecords.Text = "Update Now"
        Me.BtnUpdateRecord_EventRecords.UseVisualStyleBackColor = True
        '
        'btnDeleteAllRCRD_EventRecords
        '
        Me.btnDeleteAllRCRD_EventRecords.Enabled = False
        Me.btnDeleteAllRCRD_EventRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllRCRD_EventRecords.Location = New System.Drawing.Point(639, 483)
        Me.btnDeleteAllRCRD_EventRecords.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAllRCRD_EventRecords.Name = "btnDeleteAllRCRD_EventRecords"
        Me.btnDeleteAllRCRD_EventRecords.Size = New System.Drawing.Size(139, 44)
        Me.btnDeleteAllRCRD_EventRecords.TabIndex = 42
        Me.btnDeleteAllRCRD_EventRecords.Text = "Clear ALL"
        Me.btnDeleteAllRCRD_EventRecords.UseVisualStyleBackColor = True
        Me.btnDeleteAllRCRD_EventRecords.Visible = False
        '
        'StatusLabel1
        '
        Me.StatusLabel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StatusLabel1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatusLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel1.Location = New System.Drawing.Point(2, 36)
        Me.StatusLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(293, 21)
        Me.StatusLabel1.TabIndex = 70
        Me.StatusLabel1.Text = "Ready"
        Me.StatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusLabel3
        '
        Me.StatusLabel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StatusLabel3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatusLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel3.Location = New System.Drawing.Point(729, 36)
        Me.StatusLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLabel3.Name = "StatusLabel3"
        Me.StatusLabel3.Size = New System.Drawing.Size(92, 21)
        Me.StatusLabel3.TabIndex = 69
        Me.StatusLabel3.Text = "Port: Close"
        Me.StatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusLabel2
        '
        Me.StatusLabel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.StatusLabel2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatusLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StatusLabel2.Location = New System.Drawing.Point(303, 36)
        Me.StatusLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.StatusLabel2.Size = New System.Drawing.Size(420, 21)
        Me.StatusLabel2.TabIndex = 68
        Me.StatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReadFrmRelay
        '
        Me.btnReadFrmRelay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadFrmRelay.Location = New System.Drawing.Point(2, 2)
        Me.btnReadFrmRelay.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReadFrmRelay.Name = "btnReadFrmRelay"
        Me.btnReadFrmRelay.Size = New System.Drawing.Size(199, 33)
        Me.btnReadFrmRelay.TabIndex = 10
        Me.btnReadFrmRelay.Text = "Read Settings From Relay"
        Me.btnReadFrmRelay.UseVisualStyleBackColor = True
        '
        'btnWriteAllSet
        '
        Me.btnWriteAllSet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteAllSet.Location = New System.Drawing.Point(655, 3)
        Me.btnWriteAllSet.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWriteAllSet.Name = "btnWriteAllSet"
        Me.btnWriteAllSet.Size = New System.Drawing.Size(168, 32)
        Me.btnWriteAllSet.TabIndex = 11
        Me.btnWriteAllSet.Text = "Write All Settings"
        Me.btnWriteAllSet.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'Timer3
        '
        Me.Timer3.Interval = 10000
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 10000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearSelectedToolStripMenuItem, Me.ExportRecordsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(162, 48)
        '
        'ClearSelectedToolStripMenuItem
        '
        Me.ClearSelectedToolStripMenuItem.Name = "ClearSelectedToolStripMenuItem"
        Me.ClearSelectedToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ClearSelectedToolStripMenuItem.Text = "Clear Selected"
        Me.ClearSelectedToolStripMenuItem.Visible = False
        '
        'ExportRecordsToolStripMenuItem
        '
        Me.ExportRecordsToolStripMenuItem.Enabled = False
        Me.ExportRecordsToolStripMenuItem.Name = "ExportRecordsToolStripMenuItem"
        Me.ExportRecordsToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ExportRecordsToolStripMenuItem.Text = "&Export Records..."
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 10
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 500
        '
        'TimerX10
        '
        Me.TimerX10.Interval = 10000
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.ctrInTripResetManual_G1_P1_X10)
        Me.Panel47.Controls.Add(Me.ctrInTripResetAuto_G1_P1_X10)
        Me.Panel47.Location = New System.Drawing.Point(108, 55)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(194, 30)
        Me.Panel47.TabIndex = 57
        '
        'ctrInTripResetManual_G1_P1_X10
        '
        Me.ctrInTripResetManual_G1_P1_X10.AutoSize = True
        Me.ctrInTripResetManual_G1_P1_X10.Location = New System.Drawing.Point(28, 6)
        Me.ctrInTripResetManual_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G1_P1_X10.Name = "ctrInTripResetManual_G1_P1_X10"
        Me.ctrInTripResetManual_G1_P1_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrInTripResetManual_G1_P1_X10.TabIndex = 1
        Me.ctrInTripResetManual_G1_P1_X10.TabStop = True
        Me.ctrInTripResetManual_G1_P1_X10.Text = "Manual"
        Me.ctrInTripResetManual_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G1_P1_X10
        '
        Me.ctrInTripResetAuto_G1_P1_X10.AutoSize = True
        Me.ctrInTripResetAuto_G1_P1_X10.Checked = True
        Me.ctrInTripResetAuto_G1_P1_X10.Location = New System.Drawing.Point(101, 6)
        Me.ctrInTripResetAuto_G1_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G1_P1_X10.Name = "ctrInTripResetAuto_G1_P1_X10"
        Me.ctrInTripResetAuto_G1_P1_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrInTripResetAuto_G1_P1_X10.TabIndex = 2
        Me.ctrInTripResetAuto_G1_P1_X10.TabStop = True
        Me.ctrInTripResetAuto_G1_P1_X10.Text = "Auto"
        Me.ctrInTripResetAuto_G1_P1_X10.UseVisualStyleBackColor = True
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(20, 64)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(64, 15)
        Me.Label186.TabIndex = 56
        Me.Label186.Text = "Trip Reset"
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.ctrInTripResetManual_G1_P2_X10)
        Me.Panel48.Controls.Add(Me.ctrInTripResetAuto_G1_P2_X10)
        Me.Panel48.Location = New System.Drawing.Point(129, 58)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(177, 30)
        Me.Panel48.TabIndex = 62
        '
        'ctrInTripResetManual_G1_P2_X10
        '
        Me.ctrInTripResetManual_G1_P2_X10.AutoSize = True
        Me.ctrInTripResetManual_G1_P2_X10.Location = New System.Drawing.Point(9, 6)
        Me.ctrInTripResetManual_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G1_P2_X10.Name = "ctrInTripResetManual_G1_P2_X10"
        Me.ctrInTripResetManual_G1_P2_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrInTripResetManual_G1_P2_X10.TabIndex = 1
        Me.ctrInTripResetManual_G1_P2_X10.TabStop = True
        Me.ctrInTripResetManual_G1_P2_X10.Text = "Manual"
        Me.ctrInTripResetManual_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G1_P2_X10
        '
        Me.ctrInTripResetAuto_G1_P2_X10.AutoSize = True
        Me.ctrInTripResetAuto_G1_P2_X10.Checked = True
        Me.ctrInTripResetAuto_G1_P2_X10.Location = New System.Drawing.Point(82, 6)
        Me.ctrInTripResetAuto_G1_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G1_P2_X10.Name = "ctrInTripResetAuto_G1_P2_X10"
        Me.ctrInTripResetAuto_G1_P2_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrInTripResetAuto_G1_P2_X10.TabIndex = 2
        Me.ctrInTripResetAuto_G1_P2_X10.TabStop = True
        Me.ctrInTripResetAuto_G1_P2_X10.Text = "Auto"
        Me.ctrInTripResetAuto_G1_P2_X10.UseVisualStyleBackColor = True
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(19, 65)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(64, 15)
        Me.Label197.TabIndex = 61
        Me.Label197.Text = "Trip Reset"
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.ctrInTripResetManual_G2_P1_X10)
        Me.Panel49.Controls.Add(Me.ctrInTripResetAuto_G2_P1_X10)
        Me.Panel49.Location = New System.Drawing.Point(108, 55)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(194, 30)
        Me.Panel49.TabIndex = 62
        '
        'ctrInTripResetManual_G2_P1_X10
        '
        Me.ctrInTripResetManual_G2_P1_X10.AutoSize = True
        Me.ctrInTripResetManual_G2_P1_X10.Location = New System.Drawing.Point(28, 6)
        Me.ctrInTripResetManual_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G2_P1_X10.Name = "ctrInTripResetManual_G2_P1_X10"
        Me.ctrInTripResetManual_G2_P1_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrInTripResetManual_G2_P1_X10.TabIndex = 1
        Me.ctrInTripResetManual_G2_P1_X10.TabStop = True
        Me.ctrInTripResetManual_G2_P1_X10.Text = "Manual"
        Me.ctrInTripResetManual_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G2_P1_X10
        '
        Me.ctrInTripResetAuto_G2_P1_X10.AutoSize = True
        Me.ctrInTripResetAuto_G2_P1_X10.Checked = True
        Me.ctrInTripResetAuto_G2_P1_X10.Location = New System.Drawing.Point(101, 6)
        Me.ctrInTripResetAuto_G2_P1_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G2_P1_X10.Name = "ctrInTripResetAuto_G2_P1_X10"
        Me.ctrInTripResetAuto_G2_P1_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrInTripResetAuto_G2_P1_X10.TabIndex = 2
        Me.ctrInTripResetAuto_G2_P1_X10.TabStop = True
        Me.ctrInTripResetAuto_G2_P1_X10.Text = "Auto"
        Me.ctrInTripResetAuto_G2_P1_X10.UseVisualStyleBackColor = True
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(20, 64)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(64, 15)
        Me.Label202.TabIndex = 61
        Me.Label202.Text = "Trip Reset"
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.ctrInTripResetManual_G2_P2_X10)
        Me.Panel50.Controls.Add(Me.ctrInTripResetAuto_G2_P2_X10)
        Me.Panel50.Location = New System.Drawing.Point(129, 58)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(177, 30)
        Me.Panel50.TabIndex = 67
        '
        'ctrInTripResetManual_G2_P2_X10
        '
        Me.ctrInTripResetManual_G2_P2_X10.AutoSize = True
        Me.ctrInTripResetManual_G2_P2_X10.Location = New System.Drawing.Point(9, 6)
        Me.ctrInTripResetManual_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetManual_G2_P2_X10.Name = "ctrInTripResetManual_G2_P2_X10"
        Me.ctrInTripResetManual_G2_P2_X10.Size = New System.Drawing.Size(65, 19)
        Me.ctrInTripResetManual_G2_P2_X10.TabIndex = 1
        Me.ctrInTripResetManual_G2_P2_X10.TabStop = True
        Me.ctrInTripResetManual_G2_P2_X10.Text = "Manual"
        Me.ctrInTripResetManual_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'ctrInTripResetAuto_G2_P2_X10
        '
        Me.ctrInTripResetAuto_G2_P2_X10.AutoSize = True
        Me.ctrInTripResetAuto_G2_P2_X10.Checked = True
        Me.ctrInTripResetAuto_G2_P2_X10.Location = New System.Drawing.Point(82, 6)
        Me.ctrInTripResetAuto_G2_P2_X10.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrInTripResetAuto_G2_P2_X10.Name = "ctrInTripResetAuto_G2_P2_X10"
        Me.ctrInTripResetAuto_G2_P2_X10.Size = New System.Drawing.Size(49, 19)
        Me.ctrInTripResetAuto_G2_P2_X10.TabIndex = 2
        Me.ctrInTripResetAuto_G2_P2_X10.TabStop = True
        Me.ctrInTripResetAuto_G2_P2_X10.Text = "Auto"
        Me.ctrInTripResetAuto_G2_P2_X10.UseVisualStyleBackColor = True
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(19, 65)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(64, 15)
        Me.Label209.TabIndex = 66
        Me.Label209.Text = "Trip Reset"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(14.0!, 32.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1008, 688)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(8, 6, 8, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.explorerBarHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GridEX_AlarmRecMK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.ctrAutoUpdateInterval_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UiTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab2.ResumeLayout(False)
        Me.UiTabPage9.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        CType(Me.ctrCLPULevel_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrCLPUDelay_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrTimeWindow_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.ctrtIdmdDly_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIdmdThreshold_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.ctrLCDOnTime_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.ctrECTPri_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrLCTPri_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage10.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.ctrThml_T_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_k_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Trip_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Alrm_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThmlThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.ctrEFLowTMS_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.ctrEFHighThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFHighDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.ctrIxHighThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIxHighDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.ctrILowTms_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.ctrIHighThreshold_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIHighDly_G1_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage11.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.ctrThml_T_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_k_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Trip_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Alrm_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThmlThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.ctrEFLowTms_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        CType(Me.ctrEFHighThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFHighDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        CType(Me.ctrIxHighThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIxHighDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        CType(Me.ctrILowTms_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        CType(Me.ctrIHighThreshold_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIHighDly_G2_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage12.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GrpBoxInput2.ResumeLayout(False)
        Me.GrpBoxInput2.PerformLayout()
        CType(Me.ctrIp2AuxTimer_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIp2TCSDly_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxInput1.ResumeLayout(False)
        Me.GrpBoxInput1.PerformLayout()
        CType(Me.ctrIp1AuxTimer_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIp1TCSDly_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage13.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.GrpRelayIRF_MK2200L.ResumeLayout(False)
        Me.GrpRelayIRF_MK2200L.PerformLayout()
        Me.GrpBoxRelay4_MK2200L.ResumeLayout(False)
        Me.GrpBoxRelay4_MK2200L.PerformLayout()
        CType(Me.ctrOp4CBFP_Dly_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxRelay3_MK2200L.ResumeLayout(False)
        Me.GrpBoxRelay3_MK2200L.PerformLayout()
        CType(Me.ctrOp3CBFP_Dly_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxRelay2_MK2200L.ResumeLayout(False)
        Me.GrpBoxRelay2_MK2200L.PerformLayout()
        CType(Me.ctrOp2CBFP_Dly_MK2200L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxRelay1_MK2200L.ResumeLayout(False)
        Me.GrpBoxRelay1_MK2200L.PerformLayout()
        Me.UiTabPage31.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.GroupBox119.ResumeLayout(False)
        Me.GroupBox119.PerformLayout()
        Me.GroupBox116.ResumeLayout(False)
        Me.GroupBox116.PerformLayout()
        Me.GroupBox115.ResumeLayout(False)
        Me.GroupBox115.PerformLayout()
        Me.GroupBox117.ResumeLayout(False)
        Me.GroupBox117.PerformLayout()
        Me.GroupBox113.ResumeLayout(False)
        CType(Me.GridEX_AlarmRecMerCsELR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox114.ResumeLayout(False)
        Me.GroupBox118.ResumeLayout(False)
        Me.GroupBox118.PerformLayout()
        CType(Me.ctrAutoUpdateInterval_MerCsELR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox120.ResumeLayout(False)
        Me.GroupBox120.PerformLayout()
        Me.GroupBox121.ResumeLayout(False)
        Me.GroupBox121.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        CType(Me.GridEX_AlarmRecX30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        CType(Me.ctrAutoUpdateInterval_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.UiTab3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab3.ResumeLayout(False)
        Me.UiTabPage14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        CType(Me.ctrtIdmdDly_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIdmdThreshold_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        CType(Me.ctrCLPULevel_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrCLPUDelay_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrTimeWindow_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        CType(Me.ctrLCDOnTime_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        CType(Me.ctrLCTPri_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrECTPri_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.GroupBox105.ResumeLayout(False)
        Me.GroupBox106.ResumeLayout(False)
        Me.GroupBox106.PerformLayout()
        CType(Me.ctrThml_T_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_k_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Trip_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Alrm_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThmlThreshold_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox81.ResumeLayout(False)
        Me.GroupBox81.PerformLayout()
        CType(Me.ctrIxHighThreshold_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIxHighDly_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox93.ResumeLayout(False)
        Me.GroupBox93.PerformLayout()
        CType(Me.ctrILowTms_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowDly_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowThreshold_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox104.ResumeLayout(False)
        Me.GroupBox104.PerformLayout()
        CType(Me.ctrIHighThreshold_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIHighDly_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        CType(Me.ctrEFLowTMS_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowDly_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowThreshold_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        CType(Me.ctrEFHighThreshold_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFHighDly_G1_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.GroupBox111.ResumeLayout(False)
        Me.GroupBox112.ResumeLayout(False)
        Me.GroupBox112.PerformLayout()
        CType(Me.ctrThml_T_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_k_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Trip_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThml_Alrm_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrThmlThreshold_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox107.ResumeLayout(False)
        Me.GroupBox108.ResumeLayout(False)
        Me.GroupBox108.PerformLayout()
        CType(Me.ctrIxHighThreshold_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIxHighDly_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox109.ResumeLayout(False)
        Me.GroupBox109.PerformLayout()
        CType(Me.ctrILowTms_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowDly_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrILowThreshold_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox110.ResumeLayout(False)
        Me.GroupBox110.PerformLayout()
        CType(Me.ctrIHighThreshold_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIHighDly_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        CType(Me.ctrEFLowTms_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowDly_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowThreshold_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        CType(Me.ctrEFHighThreshold_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFHighDly_G2_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.GrpBoxInp2_X30.ResumeLayout(False)
        Me.GrpBoxInp2_X30.PerformLayout()
        CType(Me.ctrIp2AuxTimer_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIp2TCSDly_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxInp1_X30.ResumeLayout(False)
        Me.GrpBoxInp1_X30.PerformLayout()
        CType(Me.ctrIp1AuxTimer_X30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIp1TCSDly_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.GrpBoxRly4Out_X30.ResumeLayout(False)
        Me.GrpBoxRly4Out_X30.PerformLayout()
        CType(Me.ctrOp4CBFP_Dly_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxRly3Out_X30.ResumeLayout(False)
        Me.GrpBoxRly3Out_X30.PerformLayout()
        CType(Me.ctrOp3CBFP_Dly_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxRly2Out_X30.ResumeLayout(False)
        Me.GrpBoxRly2Out_X30.PerformLayout()
        CType(Me.ctrOp2CBFP_Dly_X30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxRly1Out_X30.ResumeLayout(False)
        Me.GrpBoxRly1Out_X30.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox65.ResumeLayout(False)
        CType(Me.GridEX_AlarmRecX20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        CType(Me.ctrAutoUpdateInterval_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.UiTab4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab4.ResumeLayout(False)
        Me.UiTabPage19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox74.PerformLayout()
        CType(Me.ctrCLPULevel_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrCLPUDelay_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrTimeWindow_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        CType(Me.ctrLCDOnTime_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.GroupBox82.ResumeLayout(False)
        Me.GroupBox82.PerformLayout()
        Me.GroupBox83.ResumeLayout(False)
        Me.GroupBox83.PerformLayout()
        CType(Me.ctrECTPri_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.GroupBox84.ResumeLayout(False)
        Me.GroupBox85.ResumeLayout(False)
        Me.GroupBox85.PerformLayout()
        CType(Me.ctrEFLowTMS_G1_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowDly_G1_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowThreshold_G1_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox86.ResumeLayout(False)
        Me.GroupBox86.PerformLayout()
        CType(Me.ctrEFHighThreshold_G1_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFHighDly_G1_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.GroupBox87.ResumeLayout(False)
        Me.GroupBox88.ResumeLayout(False)
        Me.GroupBox88.PerformLayout()
        CType(Me.ctrEFLowTms_G2_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowDly_G2_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFLowThreshold_G2_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox89.ResumeLayout(False)
        Me.GroupBox89.PerformLayout()
        CType(Me.ctrEFHighThreshold_G2_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrEFHighDly_G2_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage22.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.GrpBoxInp1_X20.ResumeLayout(False)
        Me.GrpBoxInp1_X20.PerformLayout()
        CType(Me.ctrIp1AuxTimer_X20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrIp1TCSDly_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.GrpBoxRly2Out_X20.ResumeLayout(False)
        Me.GrpBoxRly2Out_X20.PerformLayout()
        CType(Me.ctrOp2CBFP_Dly_X20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxRly1Out_X20.ResumeLayout(False)
        Me.GrpBoxRly1Out_X20.PerformLayout()
        Me.UiTabPage24.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.GroupBox95.ResumeLayout(False)
        CType(Me.GridEX_AlarmRecX10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox96.ResumeLayout(False)
        Me.GroupBox97.ResumeLayout(False)
        Me.GroupBox98.ResumeLayout(False)
        Me.GroupBox98.PerformLayout()
        Me.GroupBox99.ResumeLayout(False)
        Me.GroupBox99.PerformLayout()
        Me.GroupBox100.ResumeLayout(False)
        Me.GroupBox100.PerformLayout()
        CType(Me.ctrAutoUpdateInterval_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox101.ResumeLayout(False)
        Me.GroupBox101.PerformLayout()
        Me.GroupBox102.ResumeLayout(False)
        Me.GroupBox102.PerformLayout()
        Me.GroupBox103.ResumeLayout(False)
        Me.GroupBox103.PerformLayout()
        Me.UiTabPage25.ResumeLayout(False)
        CType(Me.UiTab5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab5.ResumeLayout(False)
        Me.UiTabPage26.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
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
        Me.Panel43.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        CType(Me.nudTimeDelay_G1_P2_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        CType(Me.nudTimeDelay_G1_P1_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.UiTabPage28.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        CType(Me.nudTimeDelay_G2_P2_X10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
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
        Me.GroupBox94.PerformLayout()
        Me.UiTabPage7.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.GroupBox90.ResumeLayout(False)
        Me.GroupBox90.PerformLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage8.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.GroupBox92.ResumeLayout(False)
        Me.GroupBox92.PerformLayout()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
