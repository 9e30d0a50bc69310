Imports Microsoft.Win32

''' <summary>
''' Form that asks for a new password twice, requires both entries to match and to be at most 128
''' characters, then hashes the text with HashPassword and stores the result as a binary registry
''' value for the current Windows user.
''' </summary>
Public Class FrmPswdChangeUser
    Dim Current_User_Pswd As String

    Private Sub ctrBtnCancel_Click(sender As Object, e As EventArgs) Handles ctrBtnCancel.Click
        Close()
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs)
        Enabled_disabled_OK()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles txtConfirmNewPwd.TextChanged
        Enabled_disabled_OK()
    End Sub

    ''' <summary>
    ''' The button only needs text in either box; whether the two entries match is checked on click.
    ''' </summary>
    Private Sub Enabled_disabled_OK() 'enabled/disabled OK button 
        If txtNewPwd.TextLength <> 0 Or txtConfirmNewPwd.TextLength <> 0 Then
            ctrBtnOK.Enabled = True
        Else
            ctrBtnOK.Enabled = False
        End If
    End Sub

    Private Sub ctrBtnOK_Click(sender As Object, e As EventArgs) Handles ctrBtnOK.Click
        ' Match is checked before length, and on either failure both boxes are cleared so the user
        ' re-enters both.
        If txtNewPwd.Text = txtConfirmNewPwd.Text Then
            ' Below 129 means 128 characters pass and 129 are rejected.
            If txtNewPwd.TextLength < 129 Then
                ' The field is set first because write_user_password reads it instead of taking a
                ' parameter.
                Current_User_Pswd = txtNewPwd.Text
                write_user_password()
                If Current_User_Pswd = "" Then
                    MsgBox(("Password cleared"), MsgBoxStyle.Information)
                Else
                    MsgBox(("New password saved"), MsgBoxStyle.Information)
                End If
                Close()
            Else
                MsgBox(("New password should have maximum of 128 characters"), MsgBoxStyle.Exclamation)
                txtNewPwd.Clear()
                txtConfirmNewPwd.Clear()
            End If
        Else
            MsgBox(("New password doesn't match, please re-enter"), MsgBoxStyle.Exclamation)
            txtNewPwd.Clear()
            txtConfirmNewPwd.Clear()
            txtNewPwd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each character of the hash string becomes one byte from its Asc code, so a 3-character hash
    ''' yields a 3-byte array.
    ''' </summary>
    Private Sub write_user_password()
        Dim oneByte As String  'one 8 bit byte
        Dim bytes() As Byte
        Dim k As Integer
        Dim saved As String = HashPassword(Current_User_Pswd)
        ReDim bytes(saved.Length - 1)
        For k = 0 To saved.Length - 1 'for entire length of the string
            ' Mid is 1-based, hence k + 1 for a 0-based array index.
            oneByte = Mid(saved, k + 1, 1)
            bytes(k) = CByte(Asc(oneByte))
        Next
        WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "version", bytes)
    End Sub

    Private Sub FrmPswdChangeUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Same rule as Enabled_disabled_OK, here driven by txtNewPwd.
    ''' </summary>
    Private Sub Enabled_disabled_OK_Button()
        If txtNewPwd.TextLength <> 0 Or txtConfirmNewPwd.TextLength <> 0 Then
            ctrBtnOK.Enabled = True
        Else
            ctrBtnOK.Enabled = False
        End If
    End Sub
    Private Sub txtNewPwd_TextChanged(sender As Object, e As EventArgs) Handles txtNewPwd.TextChanged
        Enabled_disabled_OK_Button()
    End Sub
End Class
