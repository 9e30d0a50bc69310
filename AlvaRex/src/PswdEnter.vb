''' <summary>
''' Collects a password by copying TextBox1's text into keyed_in_password, with the Enter key doing
''' this and closing the form. The cancel handler stores a fixed text instead. The Password property
''' only reads and writes the private pwd field.
''' </summary>
Public Class PswdEnter
    Dim pwd As String = ""
    Dim success As Boolean = False

    Public Property Password() As String
        Get
            Return pwd
        End Get
        Set(ByVal value As String)
            pwd = value
        End Set

    End Property

    Private Sub ctrBtnCancel_Click(sender As Object, e As EventArgs)
        keyed_in_password = "The password entering has been canceled hahaha"
    End Sub

    Private Sub ctrBtnOK_Click(sender As Object, e As EventArgs)
        keyed_in_password = TextBox1.Text
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub PswdEnter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            keyed_in_password = TextBox1.Text
            Me.Close()
        End If
    End Sub
End Class
