<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PswdChange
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
        Me.txtConfirmNewPwd = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNewPwd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ctrBtnCancel = New System.Windows.Forms.Button()
        Me.ctrBtnOK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtConfirmNewPwd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNewPwd)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(451, 127)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'txtConfirmNewPwd
        '
        Me.txtConfirmNewPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfirmNewPwd.Location = New System.Drawing.Point(168, 56)
        Me.txtConfirmNewPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.txtConfirmNewPwd.Name = "txtConfirmNewPwd"
        Me.txtConfirmNewPwd.Size = New System.Drawing.Size(265, 26)
        Me.txtConfirmNewPwd.TabIndex = 17
        Me.txtConfirmNewPwd.UseSystemPasswordChar = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Confirm Password:"
        '
        'txtNewPwd
        '
        Me.txtNewPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPwd.Location = New System.Drawing.Point(168, 27)
        Me.txtNewPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNewPwd.Name = "txtNewPwd"
        Me.txtNewPwd.Size = New System.Drawing.Size(265, 26)
        Me.txtNewPwd.TabIndex = 16
        Me.txtNewPwd.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 31)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "New Password:"
        '
        'ctrBtnCancel
        '
        Me.ctrBtnCancel.Location = New System.Drawing.Point(250, 160)
        Me.ctrBtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrBtnCancel.Name = "ctrBtnCancel"
        Me.ctrBtnCancel.Size = New System.Drawing.Size(108, 30)
        Me.ctrBtnCancel.TabIndex = 5
        Me.ctrBtnCancel.Text = "Cancel"
        Me.ctrBtnCancel.UseVisualStyleBackColor = True
        '
        'ctrBtnOK
        '
        Me.ctrBtnOK.Enabled = False
        Me.ctrBtnOK.Location = New System.Drawing.Point(125, 160)
        Me.ctrBtnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrBtnOK.Name = "ctrBtnOK"
        Me.ctrBtnOK.Size = New System.Drawing.Size(108, 30)
        Me.ctrBtnOK.TabIndex = 4
        Me.ctrBtnOK.Text = "OK"
        Me.ctrBtnOK.UseVisualStyleBackColor = True
        '
        'PswdChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(510, 220)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ctrBtnCancel)
        Me.Controls.Add(Me.ctrBtnOK)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PswdChange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Admin Password"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrBtnCancel As System.Windows.Forms.Button
    Friend WithEvents ctrBtnOK As System.Windows.Forms.Button
    Friend WithEvents txtConfirmNewPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNewPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
