''' <summary>
''' Takes a new password twice and stores its hash: a mismatch or a length over 128 clears the
''' boxes, and a valid entry is written before the dialog closes.
''' </summary>
Public Class PswdChange

    Private Sub ctrBtnCancel_Click(sender As Object, e As EventArgs) Handles ctrBtnCancel.Click
        Close()
    End Sub

    Private Sub txtNewPwd_TextChanged(sender As Object, e As EventArgs) Handles txtNewPwd.TextChanged, txtConfirmNewPwd.TextChanged
        ' Shared by both boxes; one filled box is enough to enable OK, so a half-filled pair still
        ' reaches the mismatch check.
        ctrBtnOK.Enabled = (txtNewPwd.TextLength <> 0 Or txtConfirmNewPwd.TextLength <> 0)
    End Sub

    ''' <summary>
    ''' Saves the admin password, hashed, where read_password reads it, a byte a character as
    ''' FrmPswdChangeUser saves the user password.
    ''' </summary>
    Private Sub ctrBtnOK_Click(sender As Object, e As EventArgs) Handles ctrBtnOK.Click
        If txtNewPwd.Text <> txtConfirmNewPwd.Text Then
            MsgBox(("New password doesn't match, please re-enter"), MsgBoxStyle.Exclamation)
            ' Clearing fires TextChanged, which disables OK until something is typed again.
            txtNewPwd.Clear()
            txtConfirmNewPwd.Clear()
            txtNewPwd.Focus()
        ElseIf txtNewPwd.TextLength > 128 Then
            ' Only the new box is measured, since by this branch it equals the confirmation.
            MsgBox(("New password should have maximum of 128 characters"), MsgBoxStyle.Exclamation)
            txtNewPwd.Clear()
            txtConfirmNewPwd.Clear()
        Else
            WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Build", _
                Array.ConvertAll(HashPassword(txtNewPwd.Text).ToCharArray(), Function(c) CByte(Asc(c))))
            MsgBox(("New password saved"), MsgBoxStyle.Information)
            Close()
        End If
    End Sub
End Class
