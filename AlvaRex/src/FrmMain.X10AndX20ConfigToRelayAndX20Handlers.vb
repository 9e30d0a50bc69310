' Handles events for part of the main relay-configuration form. It lays out the fourth output
' relay panel on the X30 page according to the chosen function, and it keeps the numeric setting
' boxes stepping and showing a suitable number of decimals. It also tracks the clock and display
' options and writes configuration to X10 and X20 relays over the serial port. Each value handler
' follows one pattern: a Static previous value is passed to a step helper together with the
' current value, and is then refreshed. The write path runs in a fixed order: confirm, open the
' port, disable the write buttons, check the connected model, send a chain of register-write
' frames where each frame goes out only if the previous one succeeded, and then re-enable the
' buttons.
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI
Imports System.IO.Ports


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the relay 4 panel for the selected function. Every case first hides all twelve
    ''' optional controls and only then shows its own, so nothing from the previous choice stays
    ''' visible. The group box height is then set to the Y of the lowest visible control plus 40.
    ''' For example, Trip Circuit Supervision places its box at Y 195, which gives a height of 235.
    ''' An index outside 0 to 3, such as -1 when nothing is selected, leaves the panel unchanged.
    ''' </summary>
    Private Sub ctrOp4Func_X30_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrOp4Func_X30.SelectedIndexChanged
        Select Case ctrOp4Func_X30.SelectedIndex
            Case 0 'None
                ctrOp4_Invisible_all_X30()
                ' With nothing shown, the box shrinks to just below the function label.
                GrpBoxRly4Out_X30.Height = lblFunRly4Out_X30.Location.Y + 40
            Case 1 'Trip Circuit Supervision
                ctrOp4_Invisible_all_X30()
                ' The Aux captions are set before the controls are shown, because Trip Circuit
                ' Supervision and Control share the same two check boxes under different captions.
                ctrOp4Aux1_X30.Text = "Aux 1 (Alarm)"
                ctrOp4Aux2_X30.Text = "Aux 2 (Alarm)"
                ctrOp4_Visible_some_X30()
                ctrOp4TCS_X30.Visible = True
                ' The Trip Circuit Supervision box is moved to a fixed spot, while the Control box
                ' in case 2 keeps its designer position. Both follow the six controls shown by
                ' ctrOp4_Visible_some_X30.
                ctrOp4TCS_X30.Location = New Point(22, 195)
                GrpBoxRly4Out_X30.Height = ctrOp4TCS_X30.Location.Y + 40
            Case 2 'Control 
                ctrOp4_Invisible_all_X30()
                ctrOp4Aux1_X30.Text = "Aux 1"
                ctrOp4Aux2_X30.Text = "Aux 2"
                ctrOp4_Visible_some_X30()
                ctrOp4Control_X30.Visible = True
                GrpBoxRly4Out_X30.Height = ctrOp4Control_X30.Location.Y + 40
            Case 3  'CBFP
                ctrOp4_Invisible_all_X30()

                ' CBFP shows only the reset option, one delay row and the include-Aux option. It
                ' does not use ctrOp4_Visible_some_X30, so the EF and Aux boxes stay hidden.
                lblResetRly4Out_X30.Visible = True
                ctrOp4Rst_X30.Visible = True
                lblDelayRly4Out_X30.Visible = True
                ' The delay label, spin box and seconds label sit on one row at Y 119 (at X 16, 90
                ' and 158), and the include-Aux box goes one row lower at Y 150, giving a height
                ' of 190.
                lblDelayRly4Out_X30.Location = New Point(16, 119)
                ctrOp4CBFP_Dly_X30.Visible = True
                ctrOp4CBFP_Dly_X30.Location = New Point(90, 119)
                lblSecRly4Out_X30.Visible = True
                lblSecRly4Out_X30.Location = New Point(158, 119)
                ctrOp4CBFP_InclAux_X30.Visible = True
                ctrOp4CBFP_InclAux_X30.Location = New Point(16, 150)
                GrpBoxRly4Out_X30.Height = ctrOp4CBFP_InclAux_X30.Location.Y + 40
        End Select
    End Sub

    ''' <summary>
    ''' Hides every optional control on the relay 4 panel. Each case of the function handler calls
    ''' this first, so any control added to the panel must also be hidden here.
    ''' </summary>
    Private Sub ctrOp4_Invisible_all_X30()
        lblResetRly4Out_X30.Visible = False
        ctrOp4Rst_X30.Visible = False
        ctrOp4EFLow_X30.Visible = False
        ctrOp4EFHigh_X30.Visible = False
        ctrOp4Aux1_X30.Visible = False
        ctrOp4Aux2_X30.Visible = False
        ctrOp4Control_X30.Visible = False
        ctrOp4TCS_X30.Visible = False

        lblDelayRly4Out_X30.Visible = False
        ctrOp4CBFP_Dly_X30.Visible = False
        lblSecRly4Out_X30.Visible = False
        ctrOp4CBFP_InclAux_X30.Visible = False

    End Sub
    ''' <summary>
    ''' Shows the six controls common to Trip Circuit Supervision and Control. The caller then adds
    ''' the one control specific to its function and sizes the box.
    ''' </summary>
    Private Sub ctrOp4_Visible_some_X30()
        lblResetRly4Out_X30.Visible = True
        ctrOp4Rst_X30.Visible = True
        ctrOp4EFLow_X30.Visible = True
        ctrOp4EFHigh_X30.Visible = True
        ctrOp4Aux1_X30.Visible = True
        ctrOp4Aux2_X30.Visible = True

    End Sub

    ''' <summary>
    ''' Sets the shared key_pressed flag to 1 when the user types into this box. The same flag is
    ''' set by every KeyPress handler in this file.
    ''' </summary>
    Private Sub ctrOp4CBFP_Dly_X30_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ctrOp4CBFP_Dly_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The Static variable keeps the last value between events and starts at 0 on the first call.
    ''' VarStep must receive it before it is overwritten on the last line. Otherwise the step helper
    ''' would compare the value with itself.
    ''' </summary>
    Private Sub ctrOp4CBFP_Dly_X30_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ctrOp4CBFP_Dly_X30.ValueChanged
        Static old_OpDlyCBFP_Rly_X30 As Single
        VarStep(old_OpDlyCBFP_Rly_X30, ctrOp4CBFP_Dly_X30.Value, ctrOp4CBFP_Dly_X30.Increment)
        ' The number of decimals shown is recalculated from the new value each time, so it can
        ' change as the value moves.
        ctrOp4CBFP_Dly_X30.DecimalPlaces = DecimalPoint(ctrOp4CBFP_Dly_X30.Value)
        old_OpDlyCBFP_Rly_X30 = ctrOp4CBFP_Dly_X30.Value
    End Sub

    ''' <summary>
    ''' This follows the same previous/current pattern, but uses an Integer snapshot with CTStep and
    ''' StepRound instead of VarStep and DecimalPoint, and it does not change DecimalPlaces.
    ''' </summary>
    Private Sub ctrECTPri_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrECTPri_X20.ValueChanged
        Static old_ECTPri_X20 As Integer
        CTStep(old_ECTPri_X20, ctrECTPri_X20.Value, ctrECTPri_X20.Increment)
        StepRound(ctrECTPri_X20.Value)
        old_ECTPri_X20 = ctrECTPri_X20.Value
    End Sub

    Private Sub ctrECTPri_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrECTPri_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrSynTime_X20_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrSynTime_X20.MouseHover
        ' Chr(13) breaks the tooltip onto a second line.
        ToolTip1.SetToolTip(Me.ctrSynTime_X20, "Click to enable PC date and time to be written to relay when" & Chr(13) & "Write Configuration Settings or Write All Settings is clicked")
    End Sub

    ''' <summary>
    ''' SynTime mirrors the check box as 1 or 0 and is set before Write_Window_settings is called.
    ''' Configuration_to_Relay_X20 reads ctrSynTime_X20.Checked directly, not SynTime.
    ''' </summary>
    Private Sub ctrSynTime_X20_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrSynTime_X20.CheckedChanged
        If ctrSynTime_X20.Checked() = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        Write_Window_settings()
    End Sub

    Private Sub btnSynAllRelay_X20_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_X20.MouseHover
        ToolTip1.SetToolTip(Me.btnSynAllRelay_X20, "Click to broadcast (write address 0) PC date and time to all relays")
    End Sub

    ''' <summary>
    ''' Broadcasts the PC clock to device address 0, shared by the X10 and X20 buttons. If the port
    ''' cannot be opened, the handler leaves before the cursor or auto update is touched. The frame
    ''' is laid out as a Modbus write-multiple-registers (function 16) request: four registers
    ''' starting at &amp;H0206, carrying 8 data bytes in indices 7 to 14.
    ''' </summary>
    Private Sub btnSynAllRelay_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_X20.Click, btnSynAllRelay_X10.Click
        Dim Low_byte As Byte
        Dim High_byte As Byte
        Dim errorcount As Integer = 0
        If OpenSerialPort() = False Then
            Show_Status1("Write Error", status_read_comm_fault)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        StopAutoUpdate()
        Dim clkset As Boolean
        ' This loop does not stop on success. It sends the broadcast six times, each time
        ' rebuilding the frame from a fresh reading of Now. It exits early only when
        ' SendSerialData2 returns something other than 1, and clkset then reports that failure.
        For i = 0 To 5
            Dim check_data(16) As Byte
            check_data(0) = 0 ' Address
            check_data(1) = &H10 'Function
            check_data(2) = &H2 ' High Address
            check_data(3) = &H6 ' Low Address
            check_data(4) = 0  ' Number of addresses (High)
            check_data(5) = 4  ' Number of addresses  (Low)
            check_data(6) = 8  ' Number of bytes 
            Dim SyncNow As Date = Now
            ' Byte 7, the high half of the year register, stays zero. A year of 2000 + n is sent
            ' as n, and any year before 2000 is sent as 10.
            If (SyncNow.Year < 2000) Then
                check_data(8) = 10
            Else
                check_data(8) = SyncNow.Year - 2000 ' Year
            End If
            check_data(9) = SyncNow.Month ' Month
            check_data(10) = SyncNow.Day ' Day
            check_data(11) = SyncNow.Hour ' hour
            check_data(12) = SyncNow.Minute  ' minute
            ' Seconds and milliseconds are packed into one 16-bit register. For example, 56 s 789
            ' ms gives 56 * 1000 + 789 = 56789. The largest possible value is 59999, which still
            ' fits in two bytes.
            Split_Int(SyncNow.Second * 1000 + SyncNow.Millisecond, High_byte, Low_byte) ' seconds and millisecs
            check_data(13) = High_byte
            check_data(14) = Low_byte
            check_data(15) = 0  ' CRC high 
            check_data(16) = 0  ' CRC low
            clkset = True
            If SendSerialData2(check_data) <> 1 Then
                clkset = False
                Exit For
            End If
        Next
        ' The cursor is restored before the result is checked, so the failure exit also leaves the
        ' default cursor.
        Cursor = Cursors.Default
        If clkset = False Then
            Show_Status1("Write Error", status_read_comm_fault)
            Exit Sub
        End If
        Show_Status1("Synchronize date && time command sent", status_read_comm)
    End Sub

    Private Sub ctrDateFormat_X20_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrDateFormat_X20.SelectedIndexChanged
        ' The selected index is stored as the date format code that goes into byte 7 of the
        ' display frame. The read-back date and time boxes are redrawn at once in the new format.
        DateFormat = ctrDateFormat_X20.SelectedIndex
        show_date_time(ctrReadDate_X20, ctrReadTime_X20)
    End Sub

    Private Sub ctrTimeFormat_X20_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrTimeFormat_X20.SelectedIndexChanged
        TimeFormat = ctrTimeFormat_X20.SelectedIndex
        show_date_time(ctrReadDate_X20, ctrReadTime_X20)
    End Sub

    Private Sub ctrChangeGrp_X20_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrChangeGrp_X20.SelectedIndexChanged
        ' The setting group can only be picked on this page when group changes are made from the
        ' relay menu. For any other choice, the box and its label are greyed out.
        If ctrChangeGrp_X20.SelectedItem = "Menu" Then
            ctrSettingGrp_X20.Enabled = True
            Label11.Enabled = True
        Else
            ctrSettingGrp_X20.Enabled = False
            Label11.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same previous/current step pattern as the other delay boxes: VarStep first, then decimals,
    ''' then the snapshot is updated.
    ''' </summary>
    Private Sub ctrCLPUDelay_X20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrCLPUDelay_X20.ValueChanged
        Static old_CLPUDelay_X20 As Single
        VarStep(old_CLPUDelay_X20, ctrCLPUDelay_X20.Value, ctrCLPUDelay_X20.Increment)
        ctrCLPUDelay_X20.DecimalPlaces = DecimalPoint(ctrCLPUDelay_X20.Value)
        old_CLPUDelay_X20 = ctrCLPUDelay_X20.Value
    End Sub

    Private Sub ctrCLPUDelay_X20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrCLPUDelay_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Writes only when the user confirms and the port opens. If the port fails to open, nothing is
    ''' disabled and no status is shown here. The True/False result of Configuration_to_Relay_X20 is
    ''' ignored because that function reports its own status.
    ''' </summary>
    Private Sub btnWriteConfSet_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteConfSet_X20.Click
        If (Confirm_write_setting("Configuration") = MsgBoxResult.Ok) Then
            If (OpenSerialPort() = True) Then
                Disble_buttons_X20()
                Configuration_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Declared without a return type, so it returns True or False as Object.
    ''' Configuration_to_Set_X10 runs before any field is read, so the frames are built from
    ''' whatever it leaves in Freq, Current, DateFormat and the other fields. Each later frame is
    ''' sent only if the previous one succeeded, and any failure falls through to the shared error
    ''' report at the end.
    ''' </summary>
    Private Function Configuration_to_Relay_X10()
        Dim target_relay As Integer = 0
        Dim Low_byte As Byte
        Dim High_byte As Byte
        Configuration_to_Set_X10()
        '--------------------------------------------
        Cursor = Cursors.WaitCursor
        StopAutoUpdate()
        Dim writeflag As Boolean
        writeflag = False
        ' The model check gets up to six tries. A result of 1 allows the write. A result of 2
        ' stops at once and marks a wrong target relay. Any other result is retried, and after six
        ' such results the error shown is "Write Error".
        For i = 0 To 5
            Dim check_rly_res As Integer = check_model_X10()
            If check_rly_res = 1 Then
                writeflag = True
                target_relay = 0
                Exit For
            ElseIf (check_rly_res = 2) Then
                target_relay = 1
                Exit For
            End If
        Next
        If writeflag = True Then
            Show_Status1("Writing to Relay...", status_read_comm)
            ' This frame is 7 header bytes, 4 data bytes and 2 CRC bytes, which is 13 bytes in
            ' indices 0 to 12. It writes registers &H0204 and &H0205, with Freq and Current in
            ' their low bytes and both high bytes left zero.
            Dim writedata(12) As Byte
            'Write frequency mode
            writedata(0) = RelayAddress 'Device address 
            writedata(1) = &H10 'Function
            writedata(2) = &H2 ' High Address
            writedata(3) = &H4 ' Low Address
            writedata(4) = &H0 ' Number of addresses (High)
            writedata(5) = &H2  ' Number of addresses  (Low)
            writedata(6) = &H4  ' Number of bytes 
            writedata(8) = Freq ' Low byte of Frequency 
            writedata(10) = Current ' Current
            writedata(11) = 0    ' CRC high 
            writedata(12) = 0      ' CRC low
            writeflag = False
            ' Each frame is tried up to 11 times (0 To 10) and the loop stops at the first send
            ' that returns 1.
            For i = 0 To 10
                If (SendSerialData(writedata)) = 1 Then
                    writeflag = True
                    Exit For
                End If
            Next

            If writeflag = True Then
                ' The display frame covers six registers from &H020A, in 21 bytes. DateFormat and
                ' TimeFormat share the first register as its high and low byte. The other five
                ' values each take the low byte of their own register.
                writedata = New Byte(20) {}
                'Write date/time format and display settings
                writedata(0) = RelayAddress ' Device address 
                writedata(1) = &H10 'Function
                writedata(2) = &H2 ' High Address
                writedata(3) = &HA ' Low Address
                writedata(4) = &H0  ' Number of addresses (High)
                writedata(5) = &H6  ' Number of addresses (Low)
                writedata(6) = &HC  ' Number of bytes
                writedata(7) = DateFormat ' Date Format
                writedata(8) = TimeFormat  ' Time Format
                writedata(10) = ChangeGrp 'Change Group
                writedata(12) = SettingGrp ' setting grp
                writedata(14) = LCDOnTime ' LCD On time
                writedata(16) = LCDBrightness ' LCD Brightness
                writedata(18) = RstScroll ' Rst Scroll to Default
                writedata(19) = 0     ' CRC high 
                writedata(20) = 0      ' CRC low
                writeflag = False
                For i = 0 To 10
                    If (SendSerialData(writedata)) = 1 Then
                        writeflag = True
                        Exit For
                    End If
                Next
                If writeflag = True Then
                    ' When clock sync is off, writeflag is still True from the display frame, so
                    ' the write is reported as OK without a clock frame.
                    If (ctrSynTime_X10.Checked() = True) Then
                        ' This is the same clock layout as the broadcast, but addressed to
                        ' RelayAddress and sent only once when it succeeds, with up to 11 tries.
                        writedata = New Byte(16) {}
                        writedata(0) = RelayAddress ' Device address
                        writedata(1) = &H10 ' Function
                        writedata(2) = &H2 ' High Address
                        writedata(3) = &H6 ' Low Address
                        writedata(4) = &H0 ' Number of addresses (High)
                        writedata(5) = &H4 ' Number of addresses  (Low)
                        writedata(6) = &H8 ' Number of bytes 
                        Dim SyncNow As Date = Now
                        If (SyncNow.Year < 2000) Then
                            writedata(8) = 10
                        Else
                            writedata(8) = SyncNow.Year - 2000 ' Year
                        End If
                        writedata(9) = SyncNow.Month ' Month
                        writedata(10) = SyncNow.Day ' Day
                        writedata(11) = SyncNow.Hour ' hour
                        writedata(12) = SyncNow.Minute  ' minute
                        Split_Int(SyncNow.Second * 1000 + SyncNow.Millisecond, High_byte, Low_byte) ' seconds and millisecs
                        writedata(13) = High_byte
                        writedata(14) = Low_byte
                        writedata(15) = 0  ' CRC high 
                        writedata(16) = 0  ' CRC low

                        writeflag = False
                        For i = 0 To 10
                            If (SendSerialData(writedata) = 1) Then
                                writeflag = True
                                Exit For
                            End If
                        Next
                    End If

                    If writeflag = True Then
                        Show_Status1("Write OK", status_read_comm)
                        Cursor = Cursors.Default
                        Return True
                    End If
                End If
            End If
        End If
        ' Every failure path ends here. A wrong model gives its own message, and a failed model
        ' check or send gives "Write Error".
        If (target_relay = 1) Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Cursor = Cursors.Default
        Return False
    End Function
    ''' <summary>
    ''' This follows the same chain as Configuration_to_Relay_X10 with X20 data: CT primaries,
    ''' frequency and time window, then display settings, then cold load pickup values, then an
    ''' optional clock frame. Both models put Freq in the low byte of register &amp;H0204 and start
    ''' the display block at &amp;H020A.
    ''' </summary>
    Private Function Configuration_to_Relay_X20()
        Dim target_relay As Integer = 0
        Dim Low_byte As Byte
        Dim High_byte As Byte
        Configuration_to_Set_X20()
        Cursor = Cursors.WaitCursor
        StopAutoUpdate()
        Dim writeflag As Boolean
        writeflag = False
        For i = 0 To 5
            Dim check_rly_res As Integer = check_model_X20()
            If check_rly_res = 1 Then
                writeflag = True
                target_relay = 0
                Exit For
            ElseIf (check_rly_res = 2) Then
                target_relay = 1
                Exit For
            End If
        Next
        If writeflag = True Then
            Show_Status1("Writing to Relay...", status_read_comm)
            ' Six registers from &H0200: line CT primary (bytes 7 and 8), a zero register, earth
            ' CT primary (bytes 11 and 12), another zero register, then Freq and TimeWindow in the
            ' low bytes of &H0204 and &H0205.
            Dim writedata(20) As Byte
            'Write CT primaries, frequency & time window
            writedata(0) = RelayAddress 'Device address 
            writedata(1) = &H10 'Function
            writedata(2) = &H2 ' High Address
            writedata(3) = &H0 ' Low Address
            writedata(4) = &H0 ' Number of addresses (High)
            writedata(5) = &H6  ' Number of addresses  (Low)
            writedata(6) = &HC  ' Number of bytes 
            Split_Int(LCTPri, High_byte, Low_byte)
            writedata(7) = High_byte ' High byte of line CT primary 
            writedata(8) = Low_byte ' Low byte of line CT primary 
            Split_Int(ECTPri, High_byte, Low_byte)
            writedata(11) = High_byte ' High byte of earth CT primary 
            writedata(12) = Low_byte ' Low byte of earth CT primary 
            writedata(16) = Freq ' Low byte of Frequency 
            writedata(18) = TimeWindow
            writedata(19) = 0    ' CRC high 
            writedata(20) = 0      ' CRC low
            writeflag = False
            For i = 0 To 10
                If (SendSerialData(writedata)) = 1 Then
                    writeflag = True
                    Exit For
                End If
            Next
            If writeflag = True Then
                writedata = New Byte(20) {}
                'Write date/time format and display settings
                writedata(0) = RelayAddress ' Device address 
                writedata(1) = &H10 'Function
                writedata(2) = &H2 ' High Address
                writedata(3) = &HA ' Low Address
                writedata(4) = &H0  ' Number of addresses (High)
                writedata(5) = &H6  ' Number of addresses (Low)
                writedata(6) = &HC  ' Number of bytes
                writedata(7) = DateFormat ' Date Format
                writedata(8) = TimeFormat  ' Time Format
                writedata(10) = ChangeGrp 'Change Group
                writedata(12) = SettingGrp ' setting grp
                writedata(14) = LCDOnTime ' LCD On time
                writedata(16) = LCDBrightness ' LCD Brightness
                writedata(18) = RstScroll ' Rst Scroll to Default
                writedata(19) = 0     ' CRC high 
                writedata(20) = 0      ' CRC low
                writeflag = False
                For i = 0 To 10
                    If (SendSerialData(writedata)) = 1 Then
                        writeflag = True
                        Exit For
                    End If
                Next
                If writeflag = True Then
                    ' Three full 16-bit registers from &H0230 (level, delay and element), each
                    ' split into a high byte and a low byte. 7 header, 6 data and 2 CRC bytes make
                    ' 15 bytes, in indices 0 to 14.
                    writedata = New Byte(14) {}
                    'Write Clpu Thresold, Delay and Element
                    writedata(0) = RelayAddress 'Device address 
                    writedata(1) = &H10 'Function
                    writedata(2) = &H2 ' High Address
                    writedata(3) = &H30 ' Low Address
                    writedata(4) = &H0 ' Number of addresses (High)
                    writedata(5) = &H3  ' Number of addresses  (Low)
                    writedata(6) = &H6  ' Number of bytes 
                    Split_Int(CLPULevel, High_byte, Low_byte)
                    writedata(7) = High_byte ' High byte of CLPU level 
                    writedata(8) = Low_byte ' Low byte of CLPU level 

                    Split_Int(CLPUDelay, High_byte, Low_byte)
                    writedata(9) = High_byte ' High byte of CLPU delay 
                    writedata(10) = Low_byte ' Low byte of CLPU delay 

                    Split_Int(CLPUElement, High_byte, Low_byte)
                    writedata(11) = High_byte ' High byte of CLPU element 
                    writedata(12) = Low_byte ' Low byte of CLPU element 

                    writedata(13) = 0    ' CRC high 
                    writedata(14) = 0      ' CRC low
                    writeflag = False
                    For i = 0 To 10
                        If (SendSerialData(writedata)) = 1 Then
                            writeflag = True
                            Exit For
                        End If
                    Next
                    If writeflag = True Then
                        ' This reads the check box itself rather than SynTime. When it is
                        ' unchecked, writeflag is still True from the cold load pickup frame, so
                        ' the write is reported as OK.
                        If (ctrSynTime_X20.Checked() = True) Then
                            writedata = New Byte(16) {}
                            writedata(0) = RelayAddress ' Device address
                            writedata(1) = &H10 ' Function
                            writedata(2) = &H2 ' High Address
                            writedata(3) = &H6 ' Low Address
                            writedata(4) = &H0 ' Number of addresses (High)
                            writedata(5) = &H4 ' Number of addresses  (Low)
                            writedata(6) = &H8 ' Number of bytes 
                            Dim SyncNow As Date = Now
                            If (SyncNow.Year < 2000) Then
                                writedata(8) = 10
                            Else
                                writedata(8) = SyncNow.Year - 2000 ' Year
                            End If
                            writedata(9) = SyncNow.Month ' Month
                            writedata(10) = SyncNow.Day ' Day
                            writedata(11) = SyncNow.Hour ' hour
                            writedata(12) = SyncNow.Minute  ' minute
                            Split_Int(SyncNow.Second * 1000 + SyncNow.Millisecond, High_byte, Low_byte) ' seconds and millisecs
                            writedata(13) = High_byte
                            writedata(14) = Low_byte
                            writedata(15) = 0  ' CRC high 
                            writedata(16) = 0  ' CRC low

                            writeflag = False
                            For i = 0 To 10
                                If (SendSerialData(writedata) = 1) Then
                                    writeflag = True
                                    Exit For
                                End If
                            Next
                        End If
                        If writeflag = True Then
                            Show_Status1("Write OK", status_read_comm)
                            Cursor = Cursors.Default
                            Return True
                        End If
                    End If
                End If
            End If
        End If
        If (target_relay = 1) Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' Disables the five X10 write buttons and the shared Write All button while a write is
    ''' running. btnReadFrmRelay is not touched here, although Enable_buttons_X10 turns it on.
    ''' </summary>
    Private Sub Disble_buttons_X10()
        btnWriteConfSet_X10.Enabled = False
        btnWriteInputSet_X10.Enabled = False
        btnWriteOutputSet_X10.Enabled = False
        btnWriteProGrp1Set_X10.Enabled = False
        btnWriteProGrp2Set_X10.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub
    ''' <summary>
    ''' The X20 counterpart of Disble_buttons_X10, and it also disables the shared Write All button.
    ''' </summary>
    Private Sub Disble_buttons_X20()
        btnWriteConfSet_X20.Enabled = False
        btnWriteInputSet_X20.Enabled = False
        btnWriteOutputSet_X20.Enabled = False
        btnWriteProGrp1Set_X20.Enabled = False
        btnWriteProGrp2Set_X20.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub
    Private Sub Enable_buttons_X10()
        ' At any access level other than 0, the buttons disabled before a write stay disabled
        ' afterwards.
        If (access_level = 0) Then
            btnWriteConfSet_X10.Enabled = True
            btnWriteInputSet_X10.Enabled = True
            btnWriteOutputSet_X10.Enabled = True
            btnWriteProGrp1Set_X10.Enabled = True
            btnWriteProGrp2Set_X10.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Write access to the relay is the administrator's (access_level 0). The user password
    ''' (access_level 1) allows viewing of relay settings only, which is why Enable_buttons_X10
    ''' gives the write buttons back only at level 0. The relay asks no password over the serial
    ''' line (its password can be reset to 0000 from here without one), so no frame is sent.
    ''' </summary>
    Private Function gotWriteAccess() As Boolean
        Return (access_level = 0)
    End Function
    ''' <summary>
    ''' Mirrors Enable_buttons_X10 for the X20 page and also turns on btnReadFrmRelay.
    ''' </summary>
    Private Sub Enable_buttons_X20()
        If (access_level = 0) Then
            btnWriteConfSet_X20.Enabled = True
            btnWriteInputSet_X20.Enabled = True
            btnWriteOutputSet_X20.Enabled = True
            btnWriteProGrp1Set_X20.Enabled = True
            btnWriteProGrp2Set_X20.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same previous/current step and decimals pattern as the other threshold boxes.
    ''' </summary>
    Private Sub ctrEFLowThreshold_G1_X20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G1_X20.ValueChanged
        Static old_EFLowThreshold_G1_X20 As Single
        VarStep(old_EFLowThreshold_G1_X20, ctrEFLowThreshold_G1_X20.Value, ctrEFLowThreshold_G1_X20.Increment)
        ctrEFLowThreshold_G1_X20.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G1_X20.Value)
        old_EFLowThreshold_G1_X20 = ctrEFLowThreshold_G1_X20.Value
    End Sub

    Private Sub ctrEFLowThreshold_G1_X20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' A change of delay type only updates the panel while the EF low element is switched on,
    ''' because ShowHideEFLow_G1_X20 returns early otherwise.
    ''' </summary>
    Private Sub ctrEFLowDlyType_G1_X20_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G1_X20.SelectedIndexChanged
        ShowHideEFLow_G1_X20()
    End Sub

    ''' <summary>
    ''' If the element is off, the enabled states are left as they are. Index 1 enables the curve
    ''' and time multiplier and disables the fixed delay. Every other index, including 0 and -1,
    ''' does the reverse, so exactly one of the two delay methods can be edited.
    ''' </summary>
    Private Sub ShowHideEFLow_G1_X20()
        If (ctrEFLowYes_G1_X20.Checked <> True) Then
            Exit Sub
        End If
        If (ctrEFLowDlyType_G1_X20.SelectedIndex = 1) Then
            lbl_IDMTCurve1Grp1_X20.Enabled = True
            ctrEFLowIDMTCurve_G1_X20.Enabled = True
            lbl_ktlo1Grp1_X20.Enabled = True
            ctrEFLowTMS_G1_X20.Enabled = True
            '==========================
            lbl_tlo1Grp1_X20.Enabled = False
            ctrEFLowDly_G1_X20.Enabled = False
            lbl_sec1Grp1_X20.Enabled = False
        Else
            lbl_IDMTCurve1Grp1_X20.Enabled = False
            ctrEFLowIDMTCurve_G1_X20.Enabled = False
            lbl_ktlo1Grp1_X20.Enabled = False
            ctrEFLowTMS_G1_X20.Enabled = False
            '=====================
            lbl_tlo1Grp1_X20.Enabled = True
            ctrEFLowDly_G1_X20.Enabled = True
            lbl_sec1Grp1_X20.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The time multiplier box uses the same static snapshot, VarStep and DecimalPoint sequence.
    ''' </summary>
    Private Sub ctrEFLowTMS_G1_X20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTMS_G1_X20.ValueChanged
        Static old_EFLowTMS_G1_X20 As Single
        VarStep(old_EFLowTMS_G1_X20, ctrEFLowTMS_G1_X20.Value, ctrEFLowTMS_G1_X20.Increment)
        ctrEFLowTMS_G1_X20.DecimalPlaces = DecimalPoint(ctrEFLowTMS_G1_X20.Value)
        old_EFLowTMS_G1_X20 = ctrEFLowTMS_G1_X20.Value
    End Sub

    Private Sub ctrEFLowTMS_G1_X20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTMS_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The fixed delay box uses the same pattern, so its snapshot must be updated only after
    ''' VarStep has seen it.
    ''' </summary>
    Private Sub ctrEFLowDly_G1_X20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G1_X20.ValueChanged
        Static old_EFLowDly_G1_X20 As Single
        VarStep(old_EFLowDly_G1_X20, ctrEFLowDly_G1_X20.Value, ctrEFLowDly_G1_X20.Increment)
        ctrEFLowDly_G1_X20.DecimalPlaces = DecimalPoint(ctrEFLowDly_G1_X20.Value)
        old_EFLowDly_G1_X20 = ctrEFLowDly_G1_X20.Value
    End Sub

    Private Sub ctrEFLowDly_G1_X20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The six EF high controls are enabled or disabled together with the check box. Unlike the EF
    ''' low panel, there is no delay type here to decide between.
    ''' </summary>
    Private Sub ctrEFHighYes_G1_X20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G1_X20.CheckedChanged
        If (ctrEFHighYes_G1_X20.Checked = True) Then
            lblThreshold2Grp1_X20.Enabled = True
            ctrEFHighThreshold_G1_X20.Enabled = True
            lbl_xln2Grp1_X20.Enabled = True
            lbl_tlo2Grp1_X20.Enabled = True
            ctrEFHighDly_G1_X20.Enabled = True
            lbl_sec2Grp1_X20.Enabled = True
        Else
            lblThreshold2Grp1_X20.Enabled = False
            ctrEFHighThreshold_G1_X20.Enabled = False
            lbl_xln2Grp1_X20.Enabled = False
            lbl_tlo2Grp1_X20.Enabled = False
            ctrEFHighDly_G1_X20.Enabled = False
            lbl_sec2Grp1_X20.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The EF high threshold uses the same step pattern. It keeps its own static snapshot, which is
    ''' separate from the EF low threshold's.
    ''' </summary>
    Private Sub ctrEFHighThreshold_G1_X20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G1_X20.ValueChanged
        Static old_EFHighThreshold_G1_X20 As Single
        VarStep(old_EFHighThreshold_G1_X20, ctrEFHighThreshold_G1_X20.Value, ctrEFHighThreshold_G1_X20.Increment)
        ctrEFHighThreshold_G1_X20.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G1_X20.Value)
        old_EFHighThreshold_G1_X20 = ctrEFHighThreshold_G1_X20.Value
    End Sub

    Private Sub ctrEFHighThreshold_G1_X20_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The EF high delay uses the same step pattern. It has its own snapshot and is recalculated on
    ''' every value change, including changes made while the box is disabled.
    ''' </summary>
    Private Sub ctrEFHighDly_G1_X20_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G1_X20.ValueChanged
        Static old_EFHighDly_G1_X20 As Single
        VarStep(old_EFHighDly_G1_X20, ctrEFHighDly_G1_X20.Value, ctrEFHighDly_G1_X20.Increment)
        ctrEFHighDly_G1_X20.DecimalPlaces = DecimalPoint(ctrEFHighDly_G1_X20.Value)
        old_EFHighDly_G1_X20 = ctrEFHighDly_G1_X20.Value
    End Sub

End Class
