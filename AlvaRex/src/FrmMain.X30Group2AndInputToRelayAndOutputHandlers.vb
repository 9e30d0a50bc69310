' Handles the X30 relay's protection group 2 write, the input write, and the layout of the input
' 1, input 2, output 2 and output 3 panels on the main form. Each write click follows the same
' sequence: confirm, open the serial port, disable the write buttons, write, then re-enable them
' according to access_level. A write first calls its ..._to_Set_X30 routine, then checks the model
' up to six times and sends each frame up to eleven times, with every failure landing on one
' shared WRITE_ERROR exit. The function combo box handlers hide all optional controls in a panel,
' show the ones the chosen function uses, and size the group box to the lowest shown control plus
' 40 pixels. Numeric boxes share one pattern: a key press sets key_pressed, and a value change
' feeds a static previous value to VarStep and DecimalPoint.
Imports System.IO.Ports
Partial Public Class FrmMain

    ''' <summary>
    ''' Typing in this box sets the shared key_pressed flag to 1; the same one-line handler repeats
    ''' for each numeric box below, and nothing in this file clears the flag.
    ''' </summary>
    Private Sub ctrEFHighDly_G2_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G2_X30.KeyPress
        key_pressed = 1
    End Sub
    ''' <summary>
    ''' Nothing is sent unless the user confirms with OK and OpenSerialPort returns True; the
    ''' buttons are turned off before the write and handed to Enable_buttons_X30 after it, whatever
    ''' the write returned, since the result of Protection_G2_to_Relay_X30 is not read.
    ''' </summary>
    Private Sub btnWriteProGrp2Set_X30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteProGrp2Set_X30.Click
        If (Confirm_write_setting("Protection Group 2") = MsgBoxResult.Ok) Then
            If (OpenSerialPort() = True) Then
                Disble_buttons_X30()
                Protection_G2_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns off the six write buttons only; btnReadFrmRelay is left as it is.
    ''' </summary>
    Private Sub Disble_buttons_X30()
        btnWriteConfSet_X30.Enabled = False
        btnWriteInputSet_X30.Enabled = False
        btnWriteOutputSet_X30.Enabled = False
        btnWriteProGrp1Set_X30.Enabled = False
        btnWriteProGrp2Set_X30.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub
    ''' <summary>
    ''' Buttons come back only when access_level is 0; at any other level the write buttons stay
    ''' disabled after a write. This also enables btnReadFrmRelay, which Disble_buttons_X30 does not
    ''' touch.
    ''' </summary>
    Private Sub Enable_buttons_X30()
        If (access_level = 0) Then
            btnWriteConfSet_X30.Enabled = True
            btnWriteInputSet_X30.Enabled = True
            btnWriteOutputSet_X30.Enabled = True
            btnWriteProGrp1Set_X30.Enabled = True
            btnWriteProGrp2Set_X30.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Sends group 2 earth fault settings as two frames, low stage then high stage, and returns
    ''' True only if the model check and both sends succeed; any failure jumps to WRITE_ERROR, so
    ''' the high stage frame is never sent after the low stage frame fails.
    ''' </summary>
    Private Function Protection_G2_to_Relay_X30()
        Dim j As Integer
        Dim gotcha As Integer = 0
        Dim b1, b2 As Byte
        ' Runs ahead of the cursor change and all serial traffic; the frames below are filled from
        ' the EF..._G2 values, so any update it makes to them is what gets written.
        Protection_G2_to_Set_X30()
        Me.Cursor = Cursors.WaitCursor
        ' Called before the model check and any send, so it has already run even when the write
        ' later fails.
        StopAutoUpdate()
        Dim model_read As New Integer
        Dim write_ok As Boolean = False
        Dim write_data() As Byte
        ' Up to six model checks: 1 means the right relay and allows the write, 2 means a wrong
        ' relay and stops at once with gotcha set, any other result tries again. If all six return
        ' something else, write_ok stays False and gotcha stays 0, giving the plain Write Error
        ' message.
        For j = 0 To 5
            model_read = check_model_X30()
            If model_read = 1 Then
                write_ok = True
                gotcha = 0
                Exit For
            ElseIf model_read = 2 Then
                gotcha = 1
                Exit For
            End If
        Next
        If Not write_ok Then
            GoTo WRITE_ERROR
        End If
        Show_Status1("Writing to Relay...")
        ' ReDim without Preserve gives 21 zeroed bytes, 0 to 20. Bytes 2-3 hold the start address
        ' &H0430, bytes 4-5 a count of 6, and byte 6 the payload length 6 * 2 = 12, which fills
        ' bytes 7 to 18 as six two-byte slots; bytes 19 and 20 are zeroed at the end.
        ReDim write_data(20)
        write_data(0) = RelayAddress
        write_data(1) = &H10
        write_data(2) = &H4
        write_data(3) = &H30
        write_data(4) = 0
        write_data(5) = 6
        write_data(6) = 6 * 2
        ' Bytes 7, 11, 15 and 17 are never set and stay zero from the ReDim, so each one-byte
        ' setting sits after a zero byte in its slot. In array order the slots are yes/no 7-8,
        ' threshold 9-10, delay type 11-12, delay 13-14, curve 15-16, Tms 17-18; the statements
        ' are not written in that order, so the index, not the line position, decides where a
        ' value lands.
        write_data(8) = EFLowYesNo_G2
        ' Split_Int hands back two bytes of the value, which go into consecutive positions with b1
        ' first.
        Split_Int(EFLowThreshold_G2, b1, b2)
        write_data(9) = b1
        write_data(10) = b2
        write_data(12) = EFLowDlyType_G2
        write_data(16) = EFLowIDMTCurve_G2
        write_data(18) = EFLowTms_G2
        Split_Int(EFLowDly_G2, b1, b2)
        write_data(13) = b1
        write_data(14) = b2
        write_data(19) = 0
        write_data(20) = 0
        ' write_ok is reused: reset here so that from now on it tracks the send rather than the
        ' model check.
        write_ok = False
        ' Up to eleven attempts, j from 0 to 10; SendSerialData returning 1 counts as success, and
        ' any other result retries with the same frame.
        For j = 0 To 10
            If SendSerialData(write_data) = 1 Then
                write_ok = True
                Exit For
            End If
        Next
        If Not write_ok Then
            GoTo WRITE_ERROR
        End If
        ' Second frame of 15 zeroed bytes: start address &H0440, count 3, payload 3 * 2 = 6 bytes
        ' in 7 to 12 as yes/no 7-8 with byte 7 left zero, threshold 9-10 and delay 11-12; bytes 13
        ' and 14 are zeroed.
        ReDim write_data(14)
        write_data(0) = RelayAddress
        write_data(1) = &H10
        write_data(2) = &H4
        write_data(3) = &H40
        write_data(4) = 0
        write_data(5) = 3
        write_data(6) = 3 * 2
        write_data(8) = EFHighYesNo_G2
        Split_Int(EFHighThreshold_G2, b1, b2)
        write_data(9) = b1
        write_data(10) = b2
        Split_Int(EFHighDly_G2, b1, b2)
        write_data(11) = b1
        write_data(12) = b2
        write_data(13) = 0
        write_data(14) = 0
        write_ok = False
        For j = 0 To 10
            If SendSerialData(write_data) = 1 Then
                write_ok = True
                Exit For
            End If
        Next
        If Not write_ok Then
            GoTo WRITE_ERROR
        End If
        ' Reached only after both frames were accepted; the cursor is put back on this path and on
        ' the error path alike.
        Show_Status1("Write OK")
        Me.Cursor = Cursors.Default

        Return (True)
' Shared exit for every failure. gotcha is 1 only when check_model_X30 returned 2, so a failed
' send or six unanswered checks both show Write Error; both messages pass status_read_comm_fault.
WRITE_ERROR:
        If (gotcha = 1) Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return (False)
    End Function
    ''' <summary>
    ''' Rebuilds input 1's panel for the chosen function: hide every optional control, show the ones
    ''' this function uses, then set the group box height to the lowest shown control's Y plus 40.
    ''' An index not listed, such as -1, leaves the panel as it was.
    ''' </summary>
    Private Sub ctrIp1Func_X30_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp1Func_X30.SelectedIndexChanged
        Select Case ctrIp1Func_X30.SelectedIndex
            ' These functions need no extra fields, so the box shrinks to just below
            ' lblType1Inp1_X30.
            Case 0, 3, 6, 7, 8
                Call ctrIp1_Invisible_all_X30()
                GrpBoxInp1_X30.Height = lblType1Inp1_X30.Location.Y + 40

            Case 1
                Call ctrIp1_Invisible_all_X30()
                lblAuxTimer1Inp1_X30.Visible = True
                ctrIp1AuxTimer_X30.Visible = True
                lbl_Sec1_1Inp1_X30.Visible = True
                GrpBoxInp1_X30.Height = lbl_Sec1_1Inp1_X30.Location.Y + 40
            ' Input 1 rejects function 2: after the message the index is set to 1, which raises
            ' this event again and lays the panel out through Case 1.
            Case 2
                MsgBox("This function is not available in X30")
                ctrIp1Func_X30.SelectedIndex = 1
            Case 4
                Call ctrIp1_Invisible_all_X30()
                ' Six block check boxes are stacked 19 pixels apart from Y 120 to 215, so the
                ' height becomes 215 + 40 = 255.
                ctrIp1BlkILow_X30.Visible = True
                ctrIp1BlkILow_X30.Location = New Point(27, 120)
                ctrIp1BlkIHigh_X30.Visible = True
                ctrIp1BlkIHigh_X30.Location = New Point(27, 139)
                ctrIp1BlkIxHigh_X30.Visible = True
                ctrIp1BlkIxHigh_X30.Location = New Point(27, 158)
                ctrIp1BlkEFLow_X30.Visible = True
                ctrIp1BlkEFLow_X30.Location = New Point(27, 177)
                ctrIp1BlkEFHigh_X30.Visible = True
                ctrIp1BlkEFHigh_X30.Location = New Point(27, 196)
                ctrIp1BlkThml_X30.Visible = True
                ctrIp1BlkThml_X30.Location = New Point(27, 215)
                GrpBoxInp1_X30.Height = ctrIp1BlkThml_X30.Location.Y + 40
            Case 5
                Call ctrIp1_Invisible_all_X30()
                ' The delay label and box sit on row Y 120; lbl_Sec1_2Inp1_X30 is placed but kept
                ' hidden, and its Y still sets the height to 120 + 40 = 160.
                lblTCSDelay1Inp1_X30.Visible = True
                lblTCSDelay1Inp1_X30.Location = New Point(27, 120)
                ctrIp1TCSDly_X30.Visible = True
                ctrIp1TCSDly_X30.Location = New Point(140, 120)
                lbl_Sec1_2Inp1_X30.Visible = False
                lbl_Sec1_2Inp1_X30.Location = New Point(215, 120)
                GrpBoxInp1_X30.Height = lbl_Sec1_2Inp1_X30.Location.Y + 40
        End Select

    End Sub
    ''' <summary>
    ''' Hides all twelve optional controls of input 1's panel; each layout case calls it first so
    ''' controls from the previous function never stay visible.
    ''' </summary>
    Private Sub ctrIp1_Invisible_all_X30()
        lblAuxTimer1Inp1_X30.Visible = False
        ctrIp1AuxTimer_X30.Visible = False
        lbl_Sec1_1Inp1_X30.Visible = False
        lblTCSDelay1Inp1_X30.Visible = False
        ctrIp1TCSDly_X30.Visible = False
        lbl_Sec1_2Inp1_X30.Visible = False
        ctrIp1BlkILow_X30.Visible = False
        ctrIp1BlkIHigh_X30.Visible = False
        ctrIp1BlkIxHigh_X30.Visible = False
        ctrIp1BlkEFLow_X30.Visible = False
        ctrIp1BlkEFHigh_X30.Visible = False
        ctrIp1BlkThml_X30.Visible = False
    End Sub
    Private Sub ctrIp1AuxTimer_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1AuxTimer_X30.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrIp1AuxTimer_X30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp1AuxTimer_X30.ValueChanged
        ' The Static value persists between events for this box and starts at 0, so the first
        ' change passes 0 as the previous value. VarStep gets the old value, the new value and the
        ' Increment, then DecimalPlaces is set from the new value; prev is stored last so the next
        ' event sees this value, narrowed from Decimal to Single. The same pattern repeats in each
        ' delay box handler below.
        Static prev_Ip1AuxTimer_X30 As Single
        VarStep(prev_Ip1AuxTimer_X30, ctrIp1AuxTimer_X30.Value, ctrIp1AuxTimer_X30.Increment)
        ctrIp1AuxTimer_X30.DecimalPlaces = DecimalPoint(ctrIp1AuxTimer_X30.Value)
        prev_Ip1AuxTimer_X30 = ctrIp1AuxTimer_X30.Value
    End Sub
    Private Sub ctrIp1TCSDly_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1TCSDly_X30.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrIp1TCSDly_X30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp1TCSDly_X30.ValueChanged
        Static prev_Ip1TCSDly_X30 As Single
        VarStep(prev_Ip1TCSDly_X30, ctrIp1TCSDly_X30.Value, ctrIp1TCSDly_X30.Increment)
        ctrIp1TCSDly_X30.DecimalPlaces = DecimalPoint(ctrIp1TCSDly_X30.Value)
        prev_Ip1TCSDly_X30 = ctrIp1TCSDly_X30.Value
    End Sub

    ''' <summary>
    ''' Same layout scheme as input 1, but here function 2 is accepted and shares Case 1's aux timer
    ''' fields, and blocking offers only the two earth fault check boxes.
    ''' </summary>
    Private Sub ctrIp2Func_X30_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp2Func_X30.SelectedIndexChanged
        Select Case ctrIp2Func_X30.SelectedIndex
            Case 0, 3, 6, 7, 8
                Call ctrIp2_invisible_all_X30()
                GrpBoxInp2_X30.Height = lblType1Inp2_X30.Location.Y + 40
            Case 1, 2
                Call ctrIp2_invisible_all_X30()
                lblAuxTimer1Inp2_X30.Visible = True
                ctrIp2AuxTimer_X30.Visible = True
                lbl_Sec1_1Inp2_X30.Visible = True
                GrpBoxInp2_X30.Height = lbl_Sec1_1Inp2_X30.Location.Y + 40
            Case 4
                Call ctrIp2_invisible_all_X30()
                ' Two check boxes 28 pixels apart, at Y 120 and 148, so the height is 148 + 40 =
                ' 188.
                ctrIp2BlkEFLow_X30.Visible = True
                ctrIp2BlkEFLow_X30.Location = New Point(27, 120)
                ctrIp2BlkEFHigh_X30.Visible = True
                ctrIp2BlkEFHigh_X30.Location = New Point(27, 148)
                GrpBoxInp2_X30.Height = ctrIp2BlkEFHigh_X30.Location.Y + 40
            Case 5
                Call ctrIp2_invisible_all_X30()
                ' As for input 1, the seconds label is positioned but hidden, and the height comes
                ' out at 160.
                lblTCSDelay1Inp2_X30.Visible = True
                lblTCSDelay1Inp2_X30.Location = New Point(27, 120)
                ctrIp2TCSDly_X30.Visible = True
                ctrIp2TCSDly_X30.Location = New Point(140, 120)
                lbl_Sec1_2Inp2_X30.Visible = False
                lbl_Sec1_2Inp2_X30.Location = New Point(215, 120)
                GrpBoxInp2_X30.Height = lbl_Sec1_2Inp2_X30.Location.Y + 40
        End Select

    End Sub
    ''' <summary>
    ''' Hides the eight optional controls this panel has, called before each layout case.
    ''' </summary>
    Private Sub ctrIp2_invisible_all_X30()
        lblAuxTimer1Inp2_X30.Visible = False
        ctrIp2AuxTimer_X30.Visible = False
        lbl_Sec1_1Inp2_X30.Visible = False
        lblTCSDelay1Inp2_X30.Visible = False
        ctrIp2TCSDly_X30.Visible = False
        lbl_Sec1_2Inp2_X30.Visible = False
        ctrIp2BlkEFLow_X30.Visible = False
        ctrIp2BlkEFHigh_X30.Visible = False
    End Sub
    Private Sub ctrIp2AuxTimer_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp2AuxTimer_X30.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrIp2AuxTimer_X30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp2AuxTimer_X30.ValueChanged
        Static prev_Ip2AuxTimer_X30 As Single
        VarStep(prev_Ip2AuxTimer_X30, ctrIp2AuxTimer_X30.Value, ctrIp2AuxTimer_X30.Increment)
        ctrIp2AuxTimer_X30.DecimalPlaces = DecimalPoint(ctrIp2AuxTimer_X30.Value)
        prev_Ip2AuxTimer_X30 = ctrIp2AuxTimer_X30.Value
    End Sub
    Private Sub ctrIp2TCSDly_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp2TCSDly_X30.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrIp2TCSDly_X30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp2TCSDly_X30.ValueChanged
        Static prev_Ip2TCSDly_X30 As Single
        VarStep(prev_Ip2TCSDly_X30, ctrIp2TCSDly_X30.Value, ctrIp2TCSDly_X30.Increment)
        ctrIp2TCSDly_X30.DecimalPlaces = DecimalPoint(ctrIp2TCSDly_X30.Value)
        prev_Ip2TCSDly_X30 = ctrIp2TCSDly_X30.Value
    End Sub

    ''' <summary>
    ''' Same confirm, open, disable, write, enable sequence as the group 2 button; the result of
    ''' Input_to_Relay_X30 is not read.
    ''' </summary>
    Private Sub btnWriteInputSet_X30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteInputSet_X30.Click
        If (Confirm_write_setting("Input") = MsgBoxResult.Ok) Then
            If (OpenSerialPort() = True) Then
                Disble_buttons_X30()
                Input_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes both inputs' settings in one frame, using the same model check, retry counts and
    ''' error exit as Protection_G2_to_Relay_X30.
    ''' </summary>
    Private Function Input_to_Relay_X30()
        Dim j As Integer
        Dim gotcha As Integer = 0
        Dim b1, b2 As Byte
        Input_to_Set_X30()
        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()
        Dim model_read As New Integer
        Dim write_ok As Boolean = False
        Dim write_data() As Byte
        For j = 0 To 5
            model_read = check_model_X30()
            If model_read = 1 Then
                write_ok = True
                gotcha = 0
                Exit For
            ElseIf model_read = 2 Then
                gotcha = 1
                Exit For
            End If
        Next
        If Not write_ok Then
            GoTo WRITE_ERROR
        End If
        Show_Status1("Writing to Relay...")
        ' 29 zeroed bytes: start address &H0240, count 10, payload 10 * 2 = 20 bytes in 7 to 26,
        ' as five two-byte slots per input: function, reset, block, aux timer, TCS delay. Input 1
        ' uses 7-16 and input 2 uses 17-26; bytes 7, 9, 11, 17, 19 and 21 stay zero, and 27-28 are
        ' zeroed.
        ReDim write_data(28)
        write_data(0) = RelayAddress
        write_data(1) = &H10
        write_data(2) = &H2
        write_data(3) = &H40
        write_data(4) = 0
        write_data(5) = 10
        write_data(6) = 10 * 2
        write_data(8) = Ip1Func
        write_data(10) = Ip1Rst
        write_data(12) = Ip1Blk
        Split_Int(Ip1AuxTimer, b1, b2)
        write_data(13) = b1
        write_data(14) = b2
        Split_Int(Ip1TCSDly, b1, b2)
        write_data(15) = b1
        write_data(16) = b2
        write_data(18) = Ip2Func
        write_data(20) = Ip2Rst
        write_data(22) = Ip2Blk
        Split_Int(Ip2AuxTimer, b1, b2)
        write_data(23) = b1
        write_data(24) = b2
        Split_Int(Ip2TCSDly, b1, b2)
        write_data(25) = b1
        write_data(26) = b2
        write_data(27) = 0
        write_data(28) = 0
        write_ok = False
        For j = 0 To 10
            If SendSerialData(write_data) = 1 Then
                write_ok = True
                Exit For
            End If
        Next
        If Not write_ok Then
            GoTo WRITE_ERROR
        End If
        Show_Status1("Write OK")
        Me.Cursor = Cursors.Default

        Return (True)
WRITE_ERROR:
        If (gotcha = 1) Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default

        Return (False)
    End Function
    ''' <summary>
    ''' Lays out output 2's panel by function with the same hide, show and resize scheme; cases 0
    ''' and 4 show nothing extra and shrink the box to just below lblFunRly2Out_X30.
    ''' </summary>
    Private Sub ctrOp2Func_X30_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrOp2Func_X30.SelectedIndexChanged
        Select Case ctrOp2Func_X30.SelectedIndex
            Case 0
                Call ctrOp2_Invisible_all_X30()
                GrpBoxRly2Out_X30.Height = lblFunRly2Out_X30.Location.Y + 40
            ' The Aux 1 and Thermal OL captions are set in both case 1 and case 2 because the hide
            ' routine does not restore text, so switching between these functions must rewrite
            ' them. This case adds TCS at Y 251 and Dmd at Y 271, giving a height of 271 + 40 =
            ' 311.
            Case 1
                Call ctrOp2_Invisible_all_X30()
                ctrOp2ILow_X30.Visible = True
                ctrOp2IHigh_X30.Visible = True
                ctrOp2IxHigh_X30.Visible = True
                ctrOp2Aux1_X30.Text = "Aux 1 (Alarm)"
                ctrOp2Thml_X30.Text = "Thermal OL (Alarm)"
                Call ctrOp2_Visible_some_X30()
                ctrOp2TCS_X30.Visible = True
                ctrOp2TCS_X30.Location = New Point(19, 251)
                ctrOp2Dmd_X30.Visible = True
                ctrOp2Dmd_X30.Location = New Point(19, 271)
                GrpBoxRly2Out_X30.Height = ctrOp2Dmd_X30.Location.Y + 40
            Case 2
                Call ctrOp2_Invisible_all_X30()
                ctrOp2ILow_X30.Visible = True
                ctrOp2IHigh_X30.Visible = True
                ctrOp2IxHigh_X30.Visible = True
                ctrOp2Aux1_X30.Text = "Aux 1"
                ctrOp2Thml_X30.Text = "Thermal OL"
                Call ctrOp2_Visible_some_X30()
                ' ctrOp2Control_X30 keeps its designer position, so the height follows wherever it
                ' sits.
                ctrOp2Control_X30.Visible = True
                GrpBoxRly2Out_X30.Height = ctrOp2Control_X30.Location.Y + 40
            Case 3
                Call ctrOp2_Invisible_all_X30()
                ' Only the reset and CBFP fields: delay box at X 90 and seconds label at X 158 on
                ' row Y 119, include-aux check box at Y 150, so the height is 190;
                ' lblDelayRly2Out_X30 keeps its designer position.
                lblResetRly2Out_X30.Visible = True
                ctrOp2Rst_X30.Visible = True
                lblDelayRly2Out_X30.Visible = True
                ctrOp2CBFP_Dly_X30.Visible = True
                ctrOp2CBFP_Dly_X30.Location = New Point(90, 119)
                lblSecRly2Out_X30.Visible = True
                lblSecRly2Out_X30.Location = New Point(158, 119)
                ctrOp2CBFP_InclAux_X30.Visible = True
                ctrOp2CBFP_InclAux_X30.Location = New Point(16, 150)
                GrpBoxRly2Out_X30.Height = ctrOp2CBFP_InclAux_X30.Location.Y + 40
            Case 4
                Call ctrOp2_Invisible_all_X30()
                GrpBoxRly2Out_X30.Height = lblFunRly2Out_X30.Location.Y + 40
        End Select
    End Sub
    ''' <summary>
    ''' Controls shared by functions 1 and 2, called after the hide routine so it only needs to turn
    ''' things on.
    ''' </summary>
    Private Sub ctrOp2_Visible_some_X30()
        lblResetRly2Out_X30.Visible = True
        ctrOp2Rst_X30.Visible = True
        ctrOp2EFLow_X30.Visible = True
        ctrOp2EFHigh_X30.Visible = True
        ctrOp2Aux1_X30.Visible = True
    End Sub
    ''' <summary>
    ''' Hides every optional control of output 2's panel; ctrOp2Thml_X30 is not in the list.
    ''' </summary>
    Private Sub ctrOp2_Invisible_all_X30()
        ctrOp2ILow_X30.Visible = False
        ctrOp2IHigh_X30.Visible = False
        ctrOp2IxHigh_X30.Visible = False
        lblResetRly2Out_X30.Visible = False
        ctrOp2Rst_X30.Visible = False
        ctrOp2EFLow_X30.Visible = False
        ctrOp2EFHigh_X30.Visible = False
        ctrOp2Aux1_X30.Visible = False
        ctrOp2Aux2_X30.Visible = False
        ctrOp2Control_X30.Visible = False
        ctrOp2TCS_X30.Visible = False
        lblDelayRly2Out_X30.Visible = False
        ctrOp2CBFP_Dly_X30.Visible = False
        lblSecRly2Out_X30.Visible = False
        ctrOp2CBFP_InclAux_X30.Visible = False
        ctrOp2Dmd_X30.Visible = False
    End Sub

    Private Sub ctrOp2CBFP_Dly_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp2CBFP_Dly_X30.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrOp2CBFP_Dly_X30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrOp2CBFP_Dly_X30.ValueChanged
        Static prev_Op2CBFPDly_X30 As Single
        VarStep(prev_Op2CBFPDly_X30, ctrOp2CBFP_Dly_X30.Value, ctrOp2CBFP_Dly_X30.Increment)
        ctrOp2CBFP_Dly_X30.DecimalPlaces = DecimalPoint(ctrOp2CBFP_Dly_X30.Value)
        prev_Op2CBFPDly_X30 = ctrOp2CBFP_Dly_X30.Value
    End Sub
    ''' <summary>
    ''' Output 3 follows output 2's scheme without a case 4 and without the current and thermal
    ''' controls; any index outside 0 to 3 changes nothing.
    ''' </summary>
    Private Sub ctrOp3Func_X30_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrOp3Func_X30.SelectedIndexChanged
        Select Case ctrOp3Func_X30.SelectedIndex
            Case 0
                Call ctrOp3_Invisible_all_X30()
                GrpBoxRly3Out_X30.Height = lblFunRly3Out_X30.Location.Y + 40
            Case 1
                Call ctrOp3_Invisible_all_X30()
                ' The Aux captions are rewritten per case, as for output 2; TCS goes to Y 195, so
                ' the height is 235.
                ctrOp3Aux1_X30.Text = "Aux 1 (Alarm)"
                ctrOp3Aux2_X30.Text = "Aux 2 (Alarm)"
                Call ctrOp3_Visible_some_X30()
                ctrOp3TCS_X30.Visible = True
                ctrOp3TCS_X30.Location = New Point(22, 195)
                GrpBoxRly3Out_X30.Height = ctrOp3TCS_X30.Location.Y + 40
            Case 2
                Call ctrOp3_Invisible_all_X30()
                ctrOp3Aux1_X30.Text = "Aux 1"
                ctrOp3Aux2_X30.Text = "Aux 2"
                Call ctrOp3_Visible_some_X30()
                ctrOp3Control_X30.Visible = True
                GrpBoxRly3Out_X30.Height = ctrOp3Control_X30.Location.Y + 40
            Case 3
                Call ctrOp3_Invisible_all_X30()
                ' Same CBFP layout as output 2, except that lblDelayRly3Out_X30 is also moved to
                ' (16, 119); the height is 150 + 40 = 190.
                lblResetRly3Out_X30.Visible = True
                ctrOp3Rst_X30.Visible = True
                lblDelayRly3Out_X30.Visible = True
                lblDelayRly3Out_X30.Location = New Point(16, 119)
                ctrOp3CBFP_Dly_X30.Visible = True
                ctrOp3CBFP_Dly_X30.Location = New Point(90, 119)
                lblSecRly3Out_X30.Visible = True
                lblSecRly3Out_X30.Location = New Point(158, 119)
                ctrOp3CBFP_InclAux_X30.Visible = True
                ctrOp3CBFP_InclAux_X30.Location = New Point(16, 150)
                GrpBoxRly3Out_X30.Height = ctrOp3CBFP_InclAux_X30.Location.Y + 40
        End Select

    End Sub
    ''' <summary>
    ''' Controls shared by functions 1 and 2 of output 3, including Aux 2, which output 2's version
    ''' does not show.
    ''' </summary>
    Private Sub ctrOp3_Visible_some_X30()
        lblResetRly3Out_X30.Visible = True
        ctrOp3Rst_X30.Visible = True
        ctrOp3EFLow_X30.Visible = True
        ctrOp3EFHigh_X30.Visible = True
        ctrOp3Aux1_X30.Visible = True
        ctrOp3Aux2_X30.Visible = True
    End Sub
    ''' <summary>
    ''' Hides all twelve optional controls of output 3's panel before each layout.
    ''' </summary>
    Private Sub ctrOp3_Invisible_all_X30()
        lblResetRly3Out_X30.Visible = False
        ctrOp3Rst_X30.Visible = False
        ctrOp3EFLow_X30.Visible = False
        ctrOp3EFHigh_X30.Visible = False
        ctrOp3Aux1_X30.Visible = False
        ctrOp3Aux2_X30.Visible = False
        ctrOp3Control_X30.Visible = False
        ctrOp3TCS_X30.Visible = False
        lblDelayRly3Out_X30.Visible = False
        ctrOp3CBFP_Dly_X30.Visible = False
        lblSecRly3Out_X30.Visible = False
        ctrOp3CBFP_InclAux_X30.Visible = False
    End Sub
    Private Sub ctrOp3CBFP_Dly_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp3CBFP_Dly_X30.KeyPress
        key_pressed = 1
    End Sub
    Private Sub ctrOp3CBFP_Dly_X30_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrOp3CBFP_Dly_X30.ValueChanged
        Static prev_Op3CBFPDly_X30 As Single
        VarStep(prev_Op3CBFPDly_X30, ctrOp3CBFP_Dly_X30.Value, ctrOp3CBFP_Dly_X30.Increment)
        ctrOp3CBFP_Dly_X30.DecimalPlaces = DecimalPoint(ctrOp3CBFP_Dly_X30.Value)
        prev_Op3CBFPDly_X30 = ctrOp3CBFP_Dly_X30.Value
    End Sub

End Class
