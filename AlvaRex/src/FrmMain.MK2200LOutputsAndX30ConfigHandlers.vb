' Drives the MK2200L output-relay page and part of the X30 configuration page of the main form.
' For relays 3 and 4, a function selector first hides every related control, then shows the subset
' for the chosen function, moves some controls and resizes the group box to fit. Delay spinners
' pair a Static previous value with VarStep and DecimalPoint. Writing outputs confirms, opens the
' serial port, disables buttons, checks the target relay model, then sends four frames in a fixed
' order, each retried, and reports one status. The X30 handlers keep shared format and sync flags
' and can broadcast the PC clock to address 0.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used by the hover handlers, which set the tip text again on every hover rather than once at
    ''' load.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'Varibale declaration

#Region "MK2200L setting"

    ''' <summary>
    ''' Index 0 shows only the function label. Indexes 1 and 2 show the common set with different
    ''' captions plus their own extra controls, and index 3 shows only the reset, delay and
    ''' include-aux controls. Each branch first hides all 17 controls so nothing from the previous
    ''' choice stays visible. It then sets the group box height to the Y of its lowest shown control
    ''' plus 40; for index 1 that is 290 + 40 = 330. Any other index, such as -1 with nothing
    ''' selected, changes nothing.
    ''' </summary>
    Private Sub ctrOp3Func_MK2200L_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrOp3Func_MK2200L.SelectedIndexChanged
        Select Case ctrOp3Func_MK2200L.SelectedIndex
            Case 0
                ctrOp3_Invisible_all_MK2200L()
                GrpBoxRelay3_MK2200L.Height = lblFunRly3_MK2200L.Location.Y + 40

            Case 1
                ctrOp3_Invisible_all_MK2200L()

                ' These captions are reset in case 2, so switching between indexes 1 and 2 always
                ' relabels these three controls.
                ctrOp3Aux1_MK2200L.Text = "Aux 1 (Alarm)"
                ctrOp3Aux2_MK2200L.Text = "Aux 2 (Alarm)"
                ctrOp3Thml_MK2200L.Text = "Thermal OL (Alarm)"

                ctrOp3_Visible_some_MK2200L()

                Dim new_temp_loc As New Point

                ' Fixed positions place these two controls below the common set, 19 pixels apart.
                ctrOp3TCS_MK2200L.Visible = True
                new_temp_loc = New Point(20, 271)
                ctrOp3TCS_MK2200L.Location = new_temp_loc

                ctrOp3Dmd_MK2200L.Visible = True
                new_temp_loc = New Point(20, 290)
                ctrOp3Dmd_MK2200L.Location = new_temp_loc

                GrpBoxRelay3_MK2200L.Height = ctrOp3Dmd_MK2200L.Location.Y + 40

            Case 2
                ctrOp3_Invisible_all_MK2200L()

                ctrOp3Aux1_MK2200L.Text = "Aux 1"
                ctrOp3Aux2_MK2200L.Text = "Aux 2"
                ctrOp3Thml_MK2200L.Text = "Thermal OL"

                ctrOp3_Visible_some_MK2200L()

                ctrOp3Control_MK2200L.Visible = True

                GrpBoxRelay3_MK2200L.Height = ctrOp3Control_MK2200L.Location.Y + 40
            Case 3
                ctrOp3_Invisible_all_MK2200L()

                Dim new_temp_loc As New Point

                lblResetRly3_MK2200L.Visible = True

                ' Case 3 moves the delay label and spinner onto row Y = 119 and the include-aux
                ' control to 150, so the box height becomes 150 + 40 = 190.
                new_temp_loc = New Point(16, 119)
                lblDelayRly3_MK2200L.Location = new_temp_loc

                ctrOp3Rst_MK2200L.Visible = True

                lblDelayRly3_MK2200L.Visible = True
                ctrOp3CBFP_Dly_MK2200L.Visible = True
                new_temp_loc = New Point(90, 119)
                ctrOp3CBFP_Dly_MK2200L.Location = new_temp_loc

                lblSecRly3_MK2200L.Visible = True

                ctrOp3CBFP_InclAux_MK2200L.Visible = True
                new_temp_loc = New Point(16, 150)
                ctrOp3CBFP_InclAux_MK2200L.Location = new_temp_loc

                GrpBoxRelay3_MK2200L.Height = ctrOp3CBFP_InclAux_MK2200L.Location.Y + 40
        End Select
    End Sub

    ''' <summary>
    ''' Hides each control that any branch of the selector can show, and must run before a branch
    ''' shows its own subset.
    ''' </summary>
    Private Sub ctrOp3_Invisible_all_MK2200L()
        lblResetRly3_MK2200L.Visible = False
        ctrOp3Rst_MK2200L.Visible = False
        ctrOp3ILow_MK2200L.Visible = False
        ctrOp3IHigh_MK2200L.Visible = False
        ctrOp3IxHigh_MK2200L.Visible = False
        ctrOp3EFLow_MK2200L.Visible = False
        ctrOp3EFHigh_MK2200L.Visible = False
        ctrOp3Thml_MK2200L.Visible = False
        ctrOp3Aux1_MK2200L.Visible = False
        ctrOp3Aux2_MK2200L.Visible = False
        ctrOp3Control_MK2200L.Visible = False
        ctrOp3TCS_MK2200L.Visible = False
        ctrOp3Dmd_MK2200L.Visible = False
        lblDelayRly3_MK2200L.Visible = False
        ctrOp3CBFP_Dly_MK2200L.Visible = False
        lblSecRly3_MK2200L.Visible = False
        ctrOp3CBFP_InclAux_MK2200L.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the ten controls common to indexes 1 and 2; the TCS, demand, control and delay
    ''' controls are left to the calling branch.
    ''' </summary>
    Private Sub ctrOp3_Visible_some_MK2200L()
        lblResetRly3_MK2200L.Visible = True
        ctrOp3Rst_MK2200L.Visible = True
        ctrOp3ILow_MK2200L.Visible = True
        ctrOp3IHigh_MK2200L.Visible = True
        ctrOp3IxHigh_MK2200L.Visible = True
        ctrOp3EFLow_MK2200L.Visible = True
        ctrOp3EFHigh_MK2200L.Visible = True
        ctrOp3Thml_MK2200L.Visible = True
        ctrOp3Aux1_MK2200L.Visible = True
        ctrOp3Aux2_MK2200L.Visible = True
    End Sub

    ''' <summary>
    ''' Follows the same layout rules as relay 3, and in index 3 it also places lblSecRly4 at (158,
    ''' 119) beside the delay spinner.
    ''' </summary>
    Private Sub ctrOp4Func_MK2200L_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrOp4Func_MK2200L.SelectedIndexChanged
        Select Case ctrOp4Func_MK2200L.SelectedIndex
            Case 0
                ctrOp4_Invisible_all_MK2200L()
                GrpBoxRelay4_MK2200L.Height = lblFunRly4_MK2200L.Location.Y + 40

            Case 1
                ctrOp4_Invisible_all_MK2200L()

                ctrOp4Aux1_MK2200L.Text = "Aux 1 (Alarm)"
                ctrOp4Aux2_MK2200L.Text = "Aux 2 (Alarm)"
                ctrOp4Thml_MK2200L.Text = "Thermal OL (Alarm)"

                ctrOp4_Visible_some_MK2200L()

                Dim new_temp_loc As New Point

                ctrOp4TCS_MK2200L.Visible = True
                new_temp_loc = New Point(20, 271)
                ctrOp4TCS_MK2200L.Location = new_temp_loc

                ctrOp4Dmd_MK2200L.Visible = True
                new_temp_loc = New Point(20, 290)
                ctrOp4Dmd_MK2200L.Location = new_temp_loc

                GrpBoxRelay4_MK2200L.Height = ctrOp4Dmd_MK2200L.Location.Y + 40

            Case 2
                ctrOp4_Invisible_all_MK2200L()

                ctrOp4Aux1_MK2200L.Text = "Aux 1"
                ctrOp4Aux2_MK2200L.Text = "Aux 2"
                ctrOp4Thml_MK2200L.Text = "Thermal OL"

                ctrOp4_Visible_some_MK2200L()

                ctrOp4Control_MK2200L.Visible = True

                GrpBoxRelay4_MK2200L.Height = ctrOp4Control_MK2200L.Location.Y + 40
            Case 3
                ctrOp4_Invisible_all_MK2200L()

                Dim new_temp_loc As New Point

                lblResetRly4_MK2200L.Visible = True

                new_temp_loc = New Point(16, 119)
                lblDelayRly4_MK2200L.Location = new_temp_loc

                ctrOp4Rst_MK2200L.Visible = True

                lblDelayRly4_MK2200L.Visible = True
                ctrOp4CBFP_Dly_MK2200L.Visible = True
                new_temp_loc = New Point(90, 119)
                ctrOp4CBFP_Dly_MK2200L.Location = new_temp_loc

                lblSecRly4_MK2200L.Visible = True
                new_temp_loc = New Point(158, 119)
                lblSecRly4_MK2200L.Location = new_temp_loc

                ctrOp4CBFP_InclAux_MK2200L.Visible = True
                new_temp_loc = New Point(16, 150)
                ctrOp4CBFP_InclAux_MK2200L.Location = new_temp_loc

                GrpBoxRelay4_MK2200L.Height = ctrOp4CBFP_InclAux_MK2200L.Location.Y + 40
        End Select
    End Sub

    Private Sub ctrOp4_Invisible_all_MK2200L()
        lblResetRly4_MK2200L.Visible = False
        ctrOp4Rst_MK2200L.Visible = False
        ctrOp4ILow_MK2200L.Visible = False
        ctrOp4IHigh_MK2200L.Visible = False
        ctrOp4IxHigh_MK2200L.Visible = False
        ctrOp4EFLow_MK2200L.Visible = False
        ctrOp4EFHigh_MK2200L.Visible = False
        ctrOp4Thml_MK2200L.Visible = False
        ctrOp4Aux1_MK2200L.Visible = False
        ctrOp4Aux2_MK2200L.Visible = False
        ctrOp4Control_MK2200L.Visible = False
        ctrOp4TCS_MK2200L.Visible = False
        ctrOp4Dmd_MK2200L.Visible = False
        lblDelayRly4_MK2200L.Visible = False
        ctrOp4CBFP_Dly_MK2200L.Visible = False
        lblSecRly4_MK2200L.Visible = False
        ctrOp4CBFP_InclAux_MK2200L.Visible = False
    End Sub

    Private Sub ctrOp4_Visible_some_MK2200L()
        lblResetRly4_MK2200L.Visible = True
        ctrOp4Rst_MK2200L.Visible = True
        ctrOp4ILow_MK2200L.Visible = True
        ctrOp4IHigh_MK2200L.Visible = True
        ctrOp4IxHigh_MK2200L.Visible = True
        ctrOp4EFLow_MK2200L.Visible = True
        ctrOp4EFHigh_MK2200L.Visible = True
        ctrOp4Thml_MK2200L.Visible = True
        ctrOp4Aux1_MK2200L.Visible = True
        ctrOp4Aux2_MK2200L.Visible = True
    End Sub

    ''' <summary>
    ''' The Static keeps the spinner's previous value between events and is private to this handler.
    ''' VarStep receives it along with the new value and the increment, and DecimalPlaces is then
    ''' set from DecimalPoint of the value. The static is updated last so the next event compares
    ''' against this value.
    ''' </summary>
    Private Sub ctrOp2CBFP_Dly_MK2200L_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrOp2CBFP_Dly_MK2200L.ValueChanged
        Static ctrOp2CBFP_Dly_varstep As Single

        VarStep(ctrOp2CBFP_Dly_varstep, ctrOp2CBFP_Dly_MK2200L.Value, ctrOp2CBFP_Dly_MK2200L.Increment)
        ctrOp2CBFP_Dly_MK2200L.DecimalPlaces = DecimalPoint(ctrOp2CBFP_Dly_MK2200L.Value)

        ctrOp2CBFP_Dly_varstep = ctrOp2CBFP_Dly_MK2200L.Value
    End Sub

    ''' <summary>
    ''' Sets the shared key_pressed flag for any key typed into the spinner; nothing in this file
    ''' clears it.
    ''' </summary>
    Private Sub ctrOp2CBFP_Dly_MK2200L_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp2CBFP_Dly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Follows the same previous-value pattern as the output 2 delay, with its own static.
    ''' </summary>
    Private Sub ctrOp3CBFP_Dly_MK2200L_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrOp3CBFP_Dly_MK2200L.ValueChanged
        Static ctrOp3CBFP_Dly_varstep As Single

        VarStep(ctrOp3CBFP_Dly_varstep, ctrOp3CBFP_Dly_MK2200L.Value, ctrOp3CBFP_Dly_MK2200L.Increment)
        ctrOp3CBFP_Dly_MK2200L.DecimalPlaces = DecimalPoint(ctrOp3CBFP_Dly_MK2200L.Value)

        ctrOp3CBFP_Dly_varstep = ctrOp3CBFP_Dly_MK2200L.Value
    End Sub

    Private Sub ctrOp3CBFP_Dly_MK2200L_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp3CBFP_Dly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Follows the same previous-value pattern as the output 2 delay, with its own static.
    ''' </summary>
    Private Sub ctrOp4CBFP_Dly_MK2200L_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrOp4CBFP_Dly_MK2200L.ValueChanged
        Static ctrOp4CBFP_Dly_varstep As Single

        VarStep(ctrOp4CBFP_Dly_varstep, ctrOp4CBFP_Dly_MK2200L.Value, ctrOp4CBFP_Dly_MK2200L.Increment)
        ctrOp4CBFP_Dly_MK2200L.DecimalPlaces = DecimalPoint(ctrOp4CBFP_Dly_MK2200L.Value)

        ctrOp4CBFP_Dly_varstep = ctrOp4CBFP_Dly_MK2200L.Value
    End Sub

    Private Sub ctrOp4CBFP_Dly_MK2200L_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp4CBFP_Dly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Output_to_Relay_MK2200L runs only after the user confirms and the port opens. Buttons are
    ''' re-enabled whether the write succeeds or fails, because its result is not checked here.
    ''' </summary>
    Private Sub btnWriteOutputSet_MK2200L_Click(sender As System.Object, e As System.EventArgs) Handles btnWriteOutputSet_MK2200L.Click
        If Confirm_write_setting("Output") = MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_MK2200L()
                Output_to_Relay_MK2200L()
                Enable_buttons_MK2200L()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns an Object holding True or False.
    ''' Output_to_Set_MK2200L runs before anything is sent, then auto update stops and the model is
    ''' checked. Every failure jumps to WriteError, which restores the cursor.
    ''' </summary>
    Private Function Output_to_Relay_MK2200L()
        'check if all communication ok, if not then exit sub
        Dim count As Integer = 0
        Output_to_Set_MK2200L()

        Me.Cursor = Cursors.WaitCursor
        Call StopAutoUpdate()

        Dim blnSendSuccess As Boolean = False
        Dim i As Integer

        ' Makes up to six checks. Result 1 proceeds, and result 2 stops at once and sets count = 1
        ' so the wrong-relay message is shown. Any other result retries, and six such results end
        ' as a plain write error.
        For i = 0 To 5
            Select Case (check_model_1_Iraq_Dorlaria())
                Case 1
                    blnSendSuccess = True
                    count = 0
                    Exit For
                Case 2
                    count = 1
                    Exit For
            End Select
        Next

        If blnSendSuccess = False Then
            GoTo WriteError
        End If

        Call Show_Status1("Writing to Relay...", status_read_comm)
        ' Holds 17 bytes, indexes 0 to 16; indexes 7, 9 and 11 are never assigned here and stay
        ' zero.
        Dim SendData(16) As Byte

        'Send command to write i0_settings
        SendData(0) = RelayAddress
        SendData(1) = 16
        SendData(2) = 2
        SendData(3) = 111
        SendData(4) = 0
        SendData(5) = 4
        SendData(6) = 8
        SendData(8) = IRFYesNo
        SendData(10) = 0
        SendData(12) = Op1Rst
        Dim temp1, temp2 As Byte
        ' Split_Int fills two ByRef bytes from one value, and they go into adjacent slots, as with
        ' each link and delay value below.
        Call Split_Int(Op1Link, temp1, temp2)
        SendData(13) = temp1
        SendData(14) = temp2
        ' The last two bytes are left zero here; every frame in this method ends this way before
        ' it reaches SendSerialData.
        SendData(15) = 0
        SendData(16) = 0

        blnSendSuccess = False

        ' Makes up to 11 attempts, and the first result of 1 counts as sent.
        For i = 0 To 10
            If SendSerialData(SendData) = 1 Then
                blnSendSuccess = True
                Exit For
            End If
        Next

        If blnSendSuccess = False Then
            GoTo WriteError
        End If

        'write i1_settings
        ReDim SendData(18)
        SendData(0) = RelayAddress
        SendData(1) = 16
        SendData(2) = 2
        SendData(3) = 117
        SendData(4) = 0
        SendData(5) = 5
        SendData(6) = 10
        SendData(8) = Op2Func
        SendData(10) = Op2Rst
        Call Split_Int(Op2Link, temp1, temp2)
        SendData(11) = temp1
        SendData(12) = temp2
        SendData(14) = Op2CBFP_InclAux
        Call Split_Int(Op2CBFP_Dly, temp1, temp2)
        SendData(15) = temp1
        SendData(16) = temp2
        SendData(17) = 0
        SendData(18) = 0

        blnSendSuccess = False

        For i = 0 To 10
            If SendSerialData(SendData) = 1 Then
                blnSendSuccess = True
                Exit For
            End If
        Next

        If blnSendSuccess = False Then
            GoTo WriteError
        End If

        ' The output 2, 3 and 4 frames share one layout and differ only in byte 3 (117, 122, 127)
        ' and in that output's own values.
        ReDim SendData(18)
        SendData(0) = RelayAddress
        SendData(1) = 16
        SendData(2) = 2
        SendData(3) = 122
        SendData(4) = 0
        SendData(5) = 5
        SendData(6) = 10
        SendData(8) = Op3Func
        SendData(10) = Op3Rst
        Call Split_Int(Op3Link, temp1, temp2)
        SendData(11) = temp1
        SendData(12) = temp2
        SendData(14) = Op3CBFP_InclAux
        Call Split_Int(Op3CBFP_Dly, temp1, temp2)
        SendData(15) = temp1
        SendData(16) = temp2
        SendData(17) = 0
        SendData(18) = 0

        blnSendSuccess = False

        For i = 0 To 10
            If SendSerialData(SendData) = 1 Then
                blnSendSuccess = True
                Exit For
            End If
        Next

        If blnSendSuccess = False Then
            GoTo WriteError
        End If

        ReDim SendData(18)
        SendData(0) = RelayAddress
        SendData(1) = 16
        SendData(2) = 2
        SendData(3) = 127
        SendData(4) = 0
        SendData(5) = 5
        SendData(6) = 10
        SendData(8) = Op4Func
        SendData(10) = Op4Rst
        Call Split_Int(Op4Link, temp1, temp2)
        SendData(11) = temp1
        SendData(12) = temp2
        SendData(14) = Op4CBFP_InclAux
        Call Split_Int(Op4CBFP_Dly, temp1, temp2)
        SendData(15) = temp1
        SendData(16) = temp2
        SendData(17) = 0
        SendData(18) = 0

        blnSendSuccess = False

        For i = 0 To 10
            If SendSerialData(SendData) = 1 Then
                blnSendSuccess = True
                Exit For
            End If
        Next

        If blnSendSuccess = False Then
            GoTo WriteError
        End If

        ' Reached only when all four frames were sent. A failure in any frame stops the later
        ' frames, though the earlier ones have already been sent.
        Call Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Return True
WriteError:
        ' count is 1 only when the model check returned 2.
        If count = 1 Then
            Call Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Call Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

#End Region

    Private Sub ctrLCTPri_X30_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrECTPri_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Follows the same previous-value pattern as the delay spinners, but stores the value as an
    ''' Integer and calls CTStep and StepRound in place of VarStep and DecimalPoint.
    ''' </summary>
    Private Sub ctrECTPri_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrECTPri_X30.ValueChanged
        Static ctrECTPri_vstep As Integer

        CTStep(ctrECTPri_vstep, ctrECTPri_X30.Value, ctrECTPri_X30.Increment)
        StepRound(ctrECTPri_X30.Value)

        ctrECTPri_vstep = ctrECTPri_X30.Value
    End Sub

    ''' <summary>
    ''' Stores the checkbox state as SynTime 1 or 0, then calls Write_Window_settings so the choice
    ''' is saved straight away.
    ''' </summary>
    Private Sub ctrSynTime_X30_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ctrSynTime_X30.CheckedChanged
        If ctrSynTime_X30.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        Write_Window_settings()
    End Sub

    Private Sub ctrSynTime_X30_MouseHover(sender As System.Object, e As System.EventArgs) Handles ctrSynTime_X30.MouseHover
        ' Chr(13) splits the tip into two lines.
        ToolTip1.SetToolTip(ctrSynTime_X30, "Click to enable PC date and time to be written to relay when" & Chr(13) & "Write Configuration Settings or Write All Settings is clicked")
    End Sub

    ''' <summary>
    ''' If the port fails to open, control goes to WriteError before the cursor is changed.
    ''' </summary>
    Private Sub btnSynAllRelay_X30_Click(sender As System.Object, e As System.EventArgs) Handles btnSynAllRelay_X30.Click
        Dim high6bit As Byte
        Dim low8bit As Byte
        Dim count As Integer = 0
        Dim blnSendSuccess As Boolean

        'check if all communication ok, if not then exit sub
        If OpenSerialPort() = False Then
            GoTo WriteError
        End If

        Me.Cursor = Cursors.WaitCursor
        Call StopAutoUpdate()

        ' Sends six broadcasts when all succeed, since the loop does not exit on success. Each
        ' pass reads Now again, so every frame carries the current time. The first failed send
        ' ends the loop with blnSendSuccess False.
        For i As Integer = 0 To 5
            Dim SendData(16) As Byte
            SendData(0) = 0 'send a 0 address to all relays
            SendData(1) = 16
            SendData(2) = 2
            SendData(3) = 6
            SendData(4) = 0
            SendData(5) = 4
            SendData(6) = 8

            Dim SyncNow As Date = Now
            ' Years before 2000 send 10 in byte 8. Otherwise byte 8 gets the year minus 2000,
            ' which fits a byte only while that difference stays below 256.
            If SyncNow.Year < 2000 Then
                SendData(8) = 10
            Else
                SendData(8) = SyncNow.Year - 2000
            End If

            SendData(9) = SyncNow.Month
            SendData(10) = SyncNow.Day
            SendData(11) = SyncNow.Hour
            SendData(12) = SyncNow.Minute
            ' Packs seconds and milliseconds into one count: 42 s and 350 ms give 42 × 1000 + 350
            ' = 42350, at most 59999. The count is then split into bytes 13 and 14.
            Dim temp_var As UInteger = SyncNow.Second * 1000 + SyncNow.Millisecond
            Call Split_Int(temp_var, high6bit, low8bit)
            SendData(13) = high6bit
            SendData(14) = low8bit
            SendData(15) = 0
            SendData(16) = 0

            blnSendSuccess = True

            If Not (SendSerialData2(SendData) = 1) Then
                blnSendSuccess = False
                Exit For
            End If
        Next
        ' The cursor is restored before the result is checked, so both outcomes leave the default
        ' cursor.
        Me.Cursor = Cursors.Default
        If blnSendSuccess = False Then
            GoTo WriteError
        End If

        Call Show_Status1("Synchronize date && time command sent", status_read_comm)
        Exit Sub

WriteError:
        Call Show_Status1("Write Error", status_read_comm_fault)
    End Sub

    Private Sub btnSynAllRelay_X30_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnSynAllRelay_X30.MouseHover
        ToolTip1.SetToolTip(btnSynAllRelay_X30, "Click to broadcast (write address 0) PC date and time to all relays")
    End Sub

    ''' <summary>
    ''' Stores the chosen index in the shared DateFormat and redraws the date and time read fields
    ''' with it; the time-format handler does the same with TimeFormat.
    ''' </summary>
    Private Sub ctrDateFormat_X30_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrDateFormat_X30.SelectedIndexChanged
        DateFormat = ctrDateFormat_X30.SelectedIndex
        show_date_time(ctrReadDate_X30, ctrReadTime_X30)
    End Sub

    Private Sub ctrTimeFormat_X30_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrTimeFormat_X30.SelectedIndexChanged
        TimeFormat = ctrTimeFormat_X30.SelectedIndex
        show_date_time(ctrReadDate_X30, ctrReadTime_X30)
    End Sub

    Private Sub ctrChangeGrp_X30_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrChangeGrp_X30.SelectedIndexChanged
        ' Only the item text "Menu" enables the setting group selector and Label11; any other item
        ' disables both.
        If ctrChangeGrp_X30.SelectedItem = "Menu" Then
            ctrSettingGrp_X30.Enabled = True
            Label11.Enabled = True
        Else
            ctrSettingGrp_X30.Enabled = False
            Label11.Enabled = False
        End If
    End Sub

    Private Sub ctrCLPUDelay_X30_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrCLPUDelay_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Follows the same previous-value pattern as the output delay spinners.
    ''' </summary>
    Private Sub ctrCLPUDelay_X30_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrCLPUDelay_X30.ValueChanged
        Static ctrCLPO_Dly_X30_varstep As Single

        VarStep(ctrCLPO_Dly_X30_varstep, ctrCLPUDelay_X30.Value, ctrCLPUDelay_X30.Increment)
        ctrCLPUDelay_X30.DecimalPlaces = DecimalPoint(ctrCLPUDelay_X30.Value)

        ctrCLPO_Dly_X30_varstep = ctrCLPUDelay_X30.Value
    End Sub

    ''' <summary>
    ''' Uses the same confirm, open, disable, write, enable order as the MK2200L output write, and
    ''' re-enables buttons regardless of the write's outcome.
    ''' </summary>
    Private Sub btnWriteConfSet_X30_Click(sender As System.Object, e As System.EventArgs) Handles btnWriteConfSet_X30.Click
        If Confirm_write_setting("Configuration") = MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_X30()
                Configuration_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub
End Class
