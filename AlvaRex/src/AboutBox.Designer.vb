<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox))
        Me.textBox1 = New System.Windows.Forms.TextBox()
        Me.button1 = New System.Windows.Forms.Button()
        Me.labelCompanyName = New System.Windows.Forms.Label()
        Me.labelVersion = New System.Windows.Forms.Label()
        Me.labelProductName = New System.Windows.Forms.Label()
        Me.textBoxDescription = New System.Windows.Forms.TextBox()
        Me.picDorlaria = New System.Windows.Forms.PictureBox()
        Me.picBELTADOR = New System.Windows.Forms.PictureBox()
        Me.picLanreBex = New System.Windows.Forms.PictureBox()
        DirectCast(Me.picDorlaria, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.picBELTADOR, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.picLanreBex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'textBox1
        '
        Me.textBox1.Location = New System.Drawing.Point(209, 70)
        Me.textBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.textBox1.Name = "textBox1"
        Me.textBox1.Size = New System.Drawing.Size(57, 20)
        Me.textBox1.TabIndex = 36
        Me.textBox1.Visible = False
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(209, 165)
        Me.button1.Margin = New System.Windows.Forms.Padding(2)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(62, 24)
        Me.button1.TabIndex = 35
        Me.button1.Text = "OK"
        Me.button1.UseVisualStyleBackColor = True
        '
        'labelCompanyName
        '
        Me.labelCompanyName.AutoSize = True
        Me.labelCompanyName.Location = New System.Drawing.Point(119, 48)
        Me.labelCompanyName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelCompanyName.Name = "labelCompanyName"
        Me.labelCompanyName.Size = New System.Drawing.Size(149, 13)
        Me.labelCompanyName.TabIndex = 34
        Me.labelCompanyName.Text = "Company : Dorlaria MSC Berhad"
        '
        'labelVersion
        '
        Me.labelVersion.AutoSize = True
        Me.labelVersion.Location = New System.Drawing.Point(119, 32)
        Me.labelVersion.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelVersion.Name = "labelVersion"
        Me.labelVersion.Size = New System.Drawing.Size(84, 13)
        Me.labelVersion.TabIndex = 33
        Me.labelVersion.Text = "Version : 1.1.0.0"
        '
        'labelProductName
        '
        Me.labelProductName.AutoSize = True
        Me.labelProductName.Location = New System.Drawing.Point(119, 16)
        Me.labelProductName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labelProductName.Name = "labelProductName"
        Me.labelProductName.Size = New System.Drawing.Size(95, 13)
        Me.labelProductName.TabIndex = 32
        Me.labelProductName.Text = "Product : PFRLCD"
        '
        'textBoxDescription
        '
        Me.textBoxDescription.BackColor = System.Drawing.Color.White
        Me.textBoxDescription.Location = New System.Drawing.Point(12, 70)
        Me.textBoxDescription.Margin = New System.Windows.Forms.Padding(2)
        Me.textBoxDescription.Multiline = True
        Me.textBoxDescription.Name = "textBoxDescription"
        Me.textBoxDescription.ReadOnly = True
        Me.textBoxDescription.Size = New System.Drawing.Size(191, 119)
        Me.textBoxDescription.TabIndex = 37
        Me.textBoxDescription.Text = resources.GetString("textBoxDescription.Text")
        '
        'picDorlaria
        '
        Me.picDorlaria.ErrorImage = Nothing
        Me.picDorlaria.Image = CType(resources.GetObject("picDorlaria.Image"), System.Drawing.Image)
        Me.picDorlaria.InitialImage = Nothing
        Me.picDorlaria.Location = New System.Drawing.Point(12, 14)
        Me.picDorlaria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picDorlaria.Name = "picDorlaria"
        Me.picDorlaria.Size = New System.Drawing.Size(85, 50)
        Me.picDorlaria.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picDorlaria.TabIndex = 31
        Me.picDorlaria.TabStop = False
        '
        'picBELTADOR
        '
        Me.picBELTADOR.ErrorImage = Nothing
        Me.picBELTADOR.Image = CType(resources.GetObject("picBELTADOR.Image"), System.Drawing.Image)
        Me.picBELTADOR.InitialImage = Nothing
        Me.picBELTADOR.Location = New System.Drawing.Point(13, 13)
        Me.picBELTADOR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picBELTADOR.Name = "picBELTADOR"
        Me.picBELTADOR.Size = New System.Drawing.Size(85, 50)
        Me.picBELTADOR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBELTADOR.TabIndex = 38
        Me.picBELTADOR.TabStop = False
        '
        'picLanreBex
        '
        Me.picLanreBex.ErrorImage = Nothing
        Me.picLanreBex.Image = CType(resources.GetObject("picLanreBex.Image"), System.Drawing.Image)
        Me.picLanreBex.InitialImage = Nothing
        Me.picLanreBex.Location = New System.Drawing.Point(13, 13)
        Me.picLanreBex.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picLanreBex.Name = "picLanreBex"
        Me.picLanreBex.Size = New System.Drawing.Size(85, 50)
        Me.picLanreBex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLanreBex.TabIndex = 39
        Me.picLanreBex.TabStop = False
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(284, 200)
        Me.Controls.Add(Me.picLanreBex)
        Me.Controls.Add(Me.picBELTADOR)
        Me.Controls.Add(Me.textBox1)
        Me.Controls.Add(Me.button1)
        Me.Controls.Add(Me.labelCompanyName)
        Me.Controls.Add(Me.labelVersion)
        Me.Controls.Add(Me.labelProductName)
        Me.Controls.Add(Me.textBoxDescription)
        Me.Controls.Add(Me.picDorlaria)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.picDorlaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBELTADOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLanreBex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents textBox1 As System.Windows.Forms.TextBox
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents labelCompanyName As System.Windows.Forms.Label
    Private WithEvents labelVersion As System.Windows.Forms.Label
    Private WithEvents labelProductName As System.Windows.Forms.Label
    Private WithEvents textBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents picDorlaria As System.Windows.Forms.PictureBox
    Friend WithEvents picBELTADOR As System.Windows.Forms.PictureBox
    Friend WithEvents picLanreBex As System.Windows.Forms.PictureBox

End Class
