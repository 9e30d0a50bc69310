Public Class Frm_comm_setting

    ''' <summary>
    ''' Shows the settings in use. The port box lists the serial ports found and also takes a typed
    ''' name, such as a device path.
    ''' </summary>
    Private Sub Frm_comm_setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ctrPort.Items.Clear()
        ctrPort.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        ctrPort.Text = CommPort

        Fill_list(ctrBaudRate, BRATE, BaudRate)
        Fill_list(ctrParity, PRITY_SHOW, Parity)
        Fill_list(ctrStopBit, SBIT, StopBit)
        ctrRelayAddress.Value = RelayAddress
    End Sub

    Private Sub Fill_list(ByVal box As ComboBox, ByVal list As Array, ByVal index As Integer)
        box.Items.Clear()
        For Each item As Object In list
            box.Items.Add(item)
        Next
        box.SelectedIndex = index
    End Sub

    Private Sub ctrBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Keeps the new settings and saves them beside the program's other settings in HKCU. An open
    ''' port is closed, so that OpenSerialPort opens it again with the new settings.
    ''' </summary>
    Private Sub ctrBtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrBtnOK.Click
        If ctrPort.Text.Trim = "" Then
            MsgBox("Please enter a port", MsgBoxStyle.Exclamation)
            ctrPort.Focus()
            Exit Sub
        End If

        CommPort = ctrPort.Text.Trim
        BaudRate = ctrBaudRate.SelectedIndex
        Parity = ctrParity.SelectedIndex
        StopBit = ctrStopBit.SelectedIndex
        ' Mono's number box can leave a typed address out of Value; the text it shows is what was typed.
        RelayAddress = Math.Max(ctrRelayAddress.Minimum, Math.Min(ctrRelayAddress.Maximum, CDec(Val(ctrRelayAddress.Text))))

        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "CommPort", CommPort)
        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "BaudRate", CInt(BaudRate))
        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "Parity", CInt(Parity))
        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "StopBit", CInt(StopBit))
        WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, "RelayAddress", CInt(RelayAddress))

        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        Close()
    End Sub
End Class
