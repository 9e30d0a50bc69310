''' <summary>
''' Dialog for setting password options. Ticking the user-password box enables the user-password
''' button and the remote-trip box. Each checkbox change copies its state into the shared variables
''' User_Pswd_option and allow_remote_trip, then writes it under HKCU as the values "Policy" and
''' "Format". The two buttons open the master and user password-change forms modally, and OK closes
''' the dialog.
''' </summary>
Public Class PswdOption

    Private Sub ctrBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnOK.Click
        Me.Close()
    End Sub

    Private Sub BtnSetMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetMaster.Click
        ' Disposing the default instance first makes ShowDialog build a fresh form, so values
        ' typed on an earlier opening do not carry over.
        PswdChange.Dispose()
        PswdChange.ShowDialog()
    End Sub

    Private Sub BtnSetUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetUser.Click
        ' The user form is recreated the same way before it is shown.
        FrmPswdChangeUser.Dispose()
        FrmPswdChangeUser.ShowDialog()
    End Sub

    ''' <summary>
    ''' Setting Checked here raises the CheckedChanged handlers below when the value changes, so
    ''' opening the dialog can itself write to the registry. ctrAllowTrip is set first, since
    ''' CtrEnableUser's handler saves it as well.
    ''' </summary>
    Private Sub PswdOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ctrAllowTrip.Checked = (allow_remote_trip <> 0)
        CtrEnableUser.Checked = (User_Pswd_option <> 0)

        ' This repeats the handler's enabling logic because CheckedChanged fires only on a real
        ' change; an option of 0 leaves the box unchecked and raises no event.
        If CtrEnableUser.Checked Then
            BtnSetUser.Enabled = True
            ctrAllowTrip.Enabled = True
        Else
            BtnSetUser.Enabled = False
            ctrAllowTrip.Enabled = False
        End If

        Me.ToolTip1.SetToolTip(Me.CtrEnableUser, "User Password allows viewing of relay settings only")
        Me.ToolTip1.SetToolTip(Me.ctrAllowTrip, "Allow / not allow user to remote trip relay")
    End Sub

    Private Sub CtrEnableUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtrEnableUser.CheckedChanged
        If CtrEnableUser.Checked = True Then
            BtnSetUser.Enabled = True
            ctrAllowTrip.Enabled = True
        Else
            BtnSetUser.Enabled = False
            ctrAllowTrip.Enabled = False
        End If
        ' Load treats any nonzero value as checked, so whatever numeric form True takes here reads
        ' back as enabled.
        User_Pswd_option = CtrEnableUser.Checked
        ' The trip box keeps its checked state while disabled, and both values are written
        ' together.
        allow_remote_trip = ctrAllowTrip.Checked

        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Policy", User_Pswd_option)
        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Format", allow_remote_trip)
    End Sub

    Private Sub ctrAllowTrip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAllowTrip.CheckedChanged
        allow_remote_trip = ctrAllowTrip.Checked
        ' Only "Format" is written here; "Policy" changes only through the user-password checkbox.
        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\Microsoft\.NETFramework\Security", "Format", allow_remote_trip)
    End Sub
End Class
