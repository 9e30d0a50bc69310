<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_comm_setting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ctrRelayAddress = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ctrStopBit = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ctrParity = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ctrBaudRate = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ctrPort = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ctrBtnCancel = New System.Windows.Forms.Button()
        Me.ctrBtnOK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ctrRelayAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ctrRelayAddress)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ctrStopBit)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ctrParity)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ctrBaudRate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ctrPort)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 190)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ctrRelayAddress
        '
        Me.ctrRelayAddress.Location = New System.Drawing.Point(130, 154)
        Me.ctrRelayAddress.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
        Me.ctrRelayAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ctrRelayAddress.Name = "ctrRelayAddress"
        Me.ctrRelayAddress.Size = New System.Drawing.Size(150, 20)
        Me.ctrRelayAddress.TabIndex = 9
        Me.ctrRelayAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Relay Address:"
        '
        'ctrStopBit
        '
        Me.ctrStopBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrStopBit.FormattingEnabled = True
        Me.ctrStopBit.Location = New System.Drawing.Point(130, 121)
        Me.ctrStopBit.Name = "ctrStopBit"
        Me.ctrStopBit.Size = New System.Drawing.Size(150, 21)
        Me.ctrStopBit.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Stop Bit:"
        '
        'ctrParity
        '
        Me.ctrParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrParity.FormattingEnabled = True
        Me.ctrParity.Location = New System.Drawing.Point(130, 89)
        Me.ctrParity.Name = "ctrParity"
        Me.ctrParity.Size = New System.Drawing.Size(150, 21)
        Me.ctrParity.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Parity:"
        '
        'ctrBaudRate
        '
        Me.ctrBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctrBaudRate.FormattingEnabled = True
        Me.ctrBaudRate.Location = New System.Drawing.Point(130, 57)
        Me.ctrBaudRate.Name = "ctrBaudRate"
        Me.ctrBaudRate.Size = New System.Drawing.Size(150, 21)
        Me.ctrBaudRate.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Baud Rate:"
        '
        'ctrPort
        '
        Me.ctrPort.FormattingEnabled = True
        Me.ctrPort.Location = New System.Drawing.Point(130, 25)
        Me.ctrPort.Name = "ctrPort"
        Me.ctrPort.Size = New System.Drawing.Size(150, 21)
        Me.ctrPort.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Port:"
        '
        'ctrBtnCancel
        '
        Me.ctrBtnCancel.Location = New System.Drawing.Point(170, 215)
        Me.ctrBtnCancel.Name = "ctrBtnCancel"
        Me.ctrBtnCancel.Size = New System.Drawing.Size(90, 27)
        Me.ctrBtnCancel.TabIndex = 2
        Me.ctrBtnCancel.Text = "Cancel"
        Me.ctrBtnCancel.UseVisualStyleBackColor = True
        '
        'ctrBtnOK
        '
        Me.ctrBtnOK.Location = New System.Drawing.Point(64, 215)
        Me.ctrBtnOK.Name = "ctrBtnOK"
        Me.ctrBtnOK.Size = New System.Drawing.Size(90, 27)
        Me.ctrBtnOK.TabIndex = 1
        Me.ctrBtnOK.Text = "OK"
        Me.ctrBtnOK.UseVisualStyleBackColor = True
        '
        'Frm_comm_setting
        '
        Me.AcceptButton = Me.ctrBtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.CancelButton = Me.ctrBtnCancel
        Me.ClientSize = New System.Drawing.Size(324, 256)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ctrBtnCancel)
        Me.Controls.Add(Me.ctrBtnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_comm_setting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Communication Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ctrRelayAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrBtnCancel As System.Windows.Forms.Button
    Friend WithEvents ctrBtnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ctrPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ctrBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ctrParity As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ctrStopBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ctrRelayAddress As System.Windows.Forms.NumericUpDown
End Class
