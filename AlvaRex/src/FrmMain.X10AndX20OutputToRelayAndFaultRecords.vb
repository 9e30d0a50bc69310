' Handles the output-relay and record pages of the main form. It shows or hides X20 output
' controls, writes output settings to the relay over the serial link, and reads, displays and
' clears fault and event records. Each relay exchange follows the same order: open the serial
' port, call StopAutoUpdate, check the target model where the routine needs it, then send
' fixed-layout byte frames through SendSerialData in bounded retry loops, reporting the outcome
' through Show_Status1. The form-level busy_reading flag keeps record reads and clears from
' overlapping. The RCRD_ arrays, scanned after read_FaultRecord and Check_RCRD_Limits run, feed
' the Get_ lookups and the display routines, which turn up to 50 slots into grid rows.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After every fault-record display refresh this item is hidden again, so it only appears
    ''' through other handlers.
    ''' </summary>
    Friend WithEvents ClearSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Enabled only while the fault-record grid holds at least one row; each display routine sets
    ''' it from the row count.
    ''' </summary>
    Friend WithEvents ExportRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Shows the first five of the eleven controls that ctrOp2_Invisible_all_X20 hides; the
    ''' control, TCS and CBFP delay and aux controls, with their labels, keep whatever visibility
    ''' they already had.
    ''' </summary>
    Private Sub ctrOp2_Visible_some_X20()
        lblReset1Rly2_X20.Visible = True
        ctrOp2Rst_X20.Visible = True
        ctrOp2EFLow_X20.Visible = True
        ctrOp2EFHigh_X20.Visible = True
        ctrOp2Aux1_X20.Visible = True
    End Sub
    Private Sub ctrOp2_Invisible_all_X20()
        lblReset1Rly2_X20.Visible = False
        ctrOp2Rst_X20.Visible = False
        ctrOp2EFLow_X20.Visible = False
        ctrOp2EFHigh_X20.Visible = False
        ctrOp2Aux1_X20.Visible = False
        ctrOp2Control_X20.Visible = False
        ctrOp2TCS_X20.Visible = False
        lblDelay1Rly2_X20.Visible = False
        ctrOp2CBFP_Dly_X20.Visible = False
        lbl_Sec1Rly2_X20.Visible = False
        ctrOp2CBFP_InclAux_X20.Visible = False
    End Sub

    Private Sub ctrOp2CBFP_Dly_X20_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrOp2CBFP_Dly_X20.ValueChanged
        ' Static, so the value survives between events and starts at 0 on the first change. It is
        ' updated only after VarStep, so VarStep always sees the value from before this change.
        Static prev_value As Single
        VarStep(prev_value, ctrOp2CBFP_Dly_X20.Value, ctrOp2CBFP_Dly_X20.Increment)
        ctrOp2CBFP_Dly_X20.DecimalPlaces = DecimalPoint(ctrOp2CBFP_Dly_X20.Value)
        prev_value = ctrOp2CBFP_Dly_X20.Value
    End Sub

    Private Sub ctrOp2CBFP_Dly_X20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrOp2CBFP_Dly_X20.KeyPress
        ' Only raises the form-level key_pressed flag; nothing in this file clears it.
        key_pressed = 1
    End Sub

    Private Sub btnWriteOutputSet_X20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteOutputSet_X20.Click
        ' Nothing is sent unless the user confirms and the port opens. Buttons are re-enabled
        ' whatever Output_to_Relay_X20 returns, because its result is not checked.
        If (Confirm_write_setting("Output") = vbOK) Then
            If OpenSerialPort() Then
                Disble_buttons_X20()
                Output_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub
    Private Function Output_to_Relay_X10()

        Dim Fail_Flag As Integer = 0
        ' Runs before any frame is built; the frames below read RelayFunc1, RelayTripElement1,
        ' RelayFunc2 and the status fields afterwards.
        Output_to_Set_X10()
        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()
        Dim cnt As Integer
        Dim dum As Boolean = False
        cnt = 0
        Dim check_model As Integer
        ' Up to six model checks (cnt 0 to 5). A result of 1 accepts the relay, 2 stops at once
        ' and marks a wrong target, and any other result retries.
        Do
            check_model = check_model_X10()
            If check_model = 1 Then
                dum = True
                Fail_Flag = 0
                Exit Do
            End If
            If check_model = 2 Then
                Fail_Flag = 1
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 5
        If dum = False Then
            GoTo Write_Output_Error
        End If
        ' Frame layout used throughout: the relay address, then fixed bytes, then byte 6 equal to
        ' the count of payload bytes from index 7 up to the last two (here 4, indexes 7 to 10),
        ' and byte 5 half of that. Each single-byte setting sits in the low byte of a two-byte
        ' slot whose high byte is left zero. The last two bytes are set to zero.
        Dim dataArray(12) As Byte
        Show_Status1("Writing to Relay...", status_read_comm)
        dataArray(0) = RelayAddress
        dataArray(1) = 16
        dataArray(2) = 2
        dataArray(3) = 112
        dataArray(4) = 0
        dataArray(5) = 2
        dataArray(6) = 4
        dataArray(8) = RelayFunc1
        dataArray(10) = RelayTripElement1
        dataArray(11) = 0
        dataArray(12) = 0
        dum = False
        cnt = 0
        ' Up to eleven send attempts (cnt 0 to 10). Only a return of 1 counts as success.
        Do
            If SendSerialData(dataArray) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 10
        If dum = False Then
            GoTo Write_Output_Error
        End If
        '****************************************************************
        Dim dataArray2(14) As Byte
        dataArray2(0) = RelayAddress
        dataArray2(1) = 16
        dataArray2(2) = 2
        dataArray2(3) = 117
        dataArray2(4) = 0
        dataArray2(5) = 3
        dataArray2(6) = 6
        dataArray2(8) = RelayFunc2
        dataArray2(10) = RelayTripStatus2
        dataArray2(12) = RelayAlarmStatus2
        dataArray2(13) = 0
        dataArray2(14) = 0
        dum = False
        cnt = 0
        Do
            If SendSerialData(dataArray2) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 10
        If dum = False Then
            GoTo Write_Output_Error
        End If
        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Return True
' Reached on any failure. Frames already sent before the failure are not undone, so the relay can
' hold a partly written set. Fail_Flag is 1 only when the model check returned 2.
Write_Output_Error:
        If Fail_Flag = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    Private Function Output_to_Relay_X20()

        ' Shared scratch bytes reused by every Split_Int call; each pair is written into a frame
        ' before the next split overwrites it.
        Dim byteHI As Byte, byteLO As Byte
        Dim Fail_Flag As Integer = 0
        Output_to_Set_X20()
        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()
        Dim cnt As Integer
        Dim dum As Boolean = False
        cnt = 0
        Dim check_model As Integer
        Do
            check_model = check_model_X20()
            If check_model = 1 Then
                dum = True
                Fail_Flag = 0
                Exit Do
            End If
            If check_model = 2 Then
                Fail_Flag = 1
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 5
        If dum = False Then
            GoTo Write_Output_Error
        End If
        ' First X20 frame: Op1Rst in a low byte, then Op1Link split by Split_Int into byteHI and
        ' byteLO, written in that order at indexes 9 and 10.
        Dim dataArray(12) As Byte
        Show_Status1("Writing to Relay...", status_read_comm)
        dataArray(0) = RelayAddress
        dataArray(1) = 16
        dataArray(2) = 2
        dataArray(3) = 113
        dataArray(4) = 0
        dataArray(5) = 2
        dataArray(6) = 4
        dataArray(8) = Op1Rst
        Split_Int(Op1Link, byteHI, byteLO)
        dataArray(9) = byteHI
        dataArray(10) = byteLO
        dataArray(11) = 0
        dataArray(12) = 0
        dum = False
        cnt = 0
        Do
            If SendSerialData(dataArray) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 10
        If dum = False Then
            GoTo Write_Output_Error
        End If
        '****************************************************************
        Dim dataArray2(18) As Byte
        dataArray2(0) = RelayAddress
        dataArray2(1) = 16
        dataArray2(2) = 2
        dataArray2(3) = 117
        dataArray2(4) = 0
        dataArray2(5) = 5
        dataArray2(6) = 10
        dataArray2(8) = Op2Func
        dataArray2(10) = Op2Rst
        Split_Int(Op2Link, byteHI, byteLO)
        dataArray2(11) = byteHI
        dataArray2(12) = byteLO
        dataArray2(14) = Op2CBFP_InclAux
        Split_Int(Op2CBFP_Dly, byteHI, byteLO)
        dataArray2(15) = byteHI
        dataArray2(16) = byteLO
        dataArray2(17) = 0
        dataArray2(18) = 0
        dum = False
        cnt = 0
        Do
            If SendSerialData(dataArray2) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 10
        If dum = False Then
            GoTo Write_Output_Error
        End If
        '****************************************************************
        Dim dataArray3(18) As Byte
        dataArray3(0) = RelayAddress
        dataArray3(1) = 16
        dataArray3(2) = 2
        dataArray3(3) = 122
        dataArray3(4) = 0
        dataArray3(5) = 5
        dataArray3(6) = 10
        dataArray3(8) = Op3Func
        dataArray3(10) = Op3Rst
        Split_Int(Op3Link, byteHI, byteLO)
        dataArray3(11) = byteHI
        dataArray3(12) = byteLO
        dataArray3(14) = Op3CBFP_InclAux
        Split_Int(Op3CBFP_Dly, byteHI, byteLO)
        dataArray3(15) = byteHI
        dataArray3(16) = byteLO
        dataArray3(17) = 0
        dataArray3(18) = 0
        dum = False
        cnt = 0
        Do
            If SendSerialData(dataArray3) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 10
        If dum = False Then
            GoTo Write_Output_Error
        End If
        '****************************************************************
        Dim dataArray4(18) As Byte
        dataArray4(0) = RelayAddress
        dataArray4(1) = 16
        dataArray4(2) = 2
        dataArray4(3) = 127
        dataArray4(4) = 0
        dataArray4(5) = 5
        dataArray4(6) = 10
        dataArray4(8) = Op4Func
        dataArray4(10) = Op4Rst
        Split_Int(Op4Link, byteHI, byteLO)
        dataArray4(11) = byteHI
        dataArray4(12) = byteLO
        dataArray4(14) = Op4CBFP_InclAux
        Split_Int(Op4CBFP_Dly, byteHI, byteLO)
        dataArray4(15) = byteHI
        dataArray4(16) = byteLO
        dataArray4(17) = 0
        dataArray4(18) = 0
        dum = False
        cnt = 0
        Do
            If SendSerialData(dataArray4) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 10
        If dum = False Then
            GoTo Write_Output_Error
        End If
        '*******************************************************************
        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Return True
Write_Output_Error:
        If Fail_Flag = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    Private Sub lsbFaultRecords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Builds the phase list for record x only when its threshold code is below 5 or equals 9.
    ''' Codes 5 to 8 and 10 return an empty string.
    ''' </summary>
    Public Function Get_source(ByVal x As Integer) As String
        Dim Str As String = ""
        If RCRD_Threshold(x) < 5 Or RCRD_Threshold(x) = 9 Then
            ' Source values above 7 produce nothing. Otherwise bits 0, 1 and 2 add " L1", " L2"
            ' and " L3", each with a leading space. For example, 5 (binary 101) gives " L1 L3".
            If RCRD_Source(x) <= &H7 Then
                If (RCRD_Source(x) And &H1) <> 0 Then
                    Str = Str & " L1"
                End If
                If (RCRD_Source(x) And &H2) <> 0 Then
                    Str = Str & " L2"
                End If
                If (RCRD_Source(x) And &H4) <> 0 Then
                    Str = Str & " L3"
                End If
            End If
        End If
        Return Str
    End Function

    ''' <summary>
    ''' This lookup and the ones below map a small code to display text and return an empty string
    ''' for any code they do not list.
    ''' </summary>
    Public Function Get_Curr(ByVal x As Integer) As String
        Select Case RCRD_Curr(x)
            Case 0
                Return "RMS"
            Case 1
                Return "Fundamental"
        End Select
        Return ""
    End Function
    Public Function Get_Freq(ByVal x As Integer) As String
        Select Case RCRD_Freq(x)
            Case 0
                Return "50"
            Case 1
                Return "60"
        End Select
        Return ""
    End Function

    Public Function Get_Group(ByVal x As Integer) As String
        Select Case RCRD_Group(x)
            Case 0
                Return "Group 1"
            Case 1
                Return "Group 2"
        End Select
        Return ""
    End Function
    Public Function Get_RcdCode(ByVal x As Integer) As String
        Select Case RCRD_RcdCode(x)
            Case 0
                Return "None"
            Case 1
                Return "Leakage 1"
            Case 2
                Return "Leakage 2"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Codes 0 to 10 name the element that tripped. Get_source and RCRD_to_Display_FaultRecords
    ''' also use these codes: below 5 is a current element, 5 is Thermal OL, and 9 keeps its phase
    ''' list.
    ''' </summary>
    Public Function Get_threshold(ByVal x As Integer) As String
        Select Case RCRD_Threshold(x)
            Case 0
                Return "tI>"
            Case 1
                Return "tI>>"
            Case 2
                Return "tI>>>"
            Case 3
                Return "tIo>"
            Case 4
                Return "tIo>>"
            Case 5
                Return "Thermal OL"
            Case 6
                Return "tAux 1"
            Case 7
                Return "tAux 2"
            Case 8
                Return "TCS"
            Case 9
                Return "Idmnd>"
            Case 10
                Return "Remote"
        End Select
        Return ""
    End Function

    Private Sub btnDeleteSelectedRCRD_FaultRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_FaultRecords.Click
        DeleteSelectedRCRD_FaultRecords()
    End Sub

    Private Sub DeleteSelectedRCRD_FaultRecords()
        Dim Fail_Flag As Integer = 0
        ' Returns silently while a read or clear is already running.
        If (busy_reading) Then
            Exit Sub
        End If
        If Not OpenSerialPort() Then
            GoTo Err1
        End If
        StopAutoUpdate()
        FailCount = 0
        Dim cnt As Integer
        Dim dum As Boolean = False
        cnt = 0
        Dim check1 As Integer
        Do
            ' Clear request with byte 4 set to 8 for fault records. Byte 5 is the selected grid
            ' row index plus one, so the first row sends 1, and 0 is left for clearing all.
            Dim dataArray(7) As Byte
            dataArray(0) = RelayAddress
            dataArray(1) = 6
            dataArray(2) = 1
            dataArray(3) = 0
            dataArray(4) = 8
            ' Throws if the grid has no current row.
            dataArray(5) = GridEX1.CurrentRow.RowIndex + 1
            dataArray(6) = 0
            dataArray(7) = 0
            check1 = SendSerialData(dataArray)
            ' A return of 80 ends the retries like success, but it is reported as a clear error
            ' below and the records are not re-read.
            If check1 = 1 Or check1 = 80 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 5
        If dum = False Then
            GoTo Err1
        End If
        If check1 = 80 Then
            Show_Status1("Clear Error", status_read_comm_fault)
            Exit Sub
        End If

        ' Re-reading refreshes the grid, so it shows the relay's records after the clear.
        ReadRecord_FaultRecords()
        Show_Status1("Clear OK", status_read_comm)
        Exit Sub

Err1:
        Show_Status1("Clear Error", status_read_comm_fault)
    End Sub

    Private Sub btnDeleteAllRCRD_FaultRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_FaultRecords.Click
        Dim Fail_Flag As Integer = 0
        If (busy_reading) Then
            Exit Sub
        End If
        ' DefaultButton2 makes No the default, so pressing Enter does not clear everything.
        Dim msg_style = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
        If (MsgBox("Are you sure you want to clear ALL records?", _
                          msg_style, "Comfirm Record Clear") <> vbYes) Then
            Exit Sub
        End If
        If Not OpenSerialPort() Then
            GoTo Err1
        End If
        StopAutoUpdate()
        Dim cnt As Integer
        Dim dum As Boolean = False
        cnt = 0
        Do
            Dim dataArray(7) As Byte
            dataArray(0) = RelayAddress
            dataArray(1) = 6
            dataArray(2) = 1
            dataArray(3) = 0
            dataArray(4) = 8
            ' Byte 5 of 0 selects every record, unlike the 1-based row number sent for a single
            ' delete.
            dataArray(5) = 0
            dataArray(6) = 0
            dataArray(7) = 0
            ' Only a return of 1 counts here, with up to six attempts; the 80 reply handled by the
            ' single delete is treated as a failure.
            If SendSerialData(dataArray) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 5
        If dum = False Then
            GoTo Err1
        End If
        ReadRecord_FaultRecords()
        Show_Status1("Clear OK", status_read_comm)
        Exit Sub

Err1:
        Show_Status1("Clear Error", status_read_comm_fault)
    End Sub

    Private Sub BtnUpdateRecord_FaultRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateRecord_FaultRecords.Click
        ReadRecord_FaultRecords()
    End Sub

    Private Sub ReadRecord_FaultRecords()
        Dim Fail_Flag As Integer = 0
        ' Guard and flag bracket the whole read so that delete and refresh handlers exit while it
        ' runs. Every exit path below clears the flag again.
        If (busy_reading) Then
            Exit Sub
        End If
        If Not OpenSerialPort() Then
            GoTo Read_EventRec_Error
        End If
        StopAutoUpdate()
        BtnUpdateRecord_FaultRecords.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        busy_reading = True
        setDateFormat()
        ' Ten calls with start values 0, 5, ..., 45. The first failure aborts the read, and the
        ' grid keeps its previous contents.
        For cnt As Integer = 0 To 45 Step 5
            If Not read_FaultRecord(cnt) Then
                GoTo Read_EventRec_Error
            End If
        Next
        Dim check_model As Integer
        Check_RCRD_Limits()
        ' Only one model check, with no retry. Any result other than 1 (including a failed check)
        ' uses the general fault-record format.
        check_model = check_model_X10()
        If check_model = 1 Then
            RCRD_to_Display_FaultRecords_X10()
        Else
            RCRD_to_Display_FaultRecords()
        End If

        Show_Status1("Read OK", status_read_comm)
        BtnUpdateRecord_FaultRecords.Enabled = True
        Me.Cursor = Cursors.Default
        busy_reading = False
        Exit Sub

Read_EventRec_Error:
        Show_Status1("Read Error", status_read_comm_fault)
        BtnUpdateRecord_FaultRecords.Enabled = True
        Me.Cursor = Cursors.Default
        busy_reading = False
    End Sub

    ''' <summary>
    ''' Fills a one-column table from the 50 record slots, skipping any slot whose day is 0 or whose
    ''' date fields cannot form a valid DateTime. The Catch swallows that exception, so the bad slot
    ''' is neither shown nor counted.
    ''' </summary>
    Private Sub RCRD_to_Display_FaultRecords_X10()
        Dim miliSec As Integer
        Dim dataTable As New DataTable
        dataTable.Clear()
        dataTable.Columns.Clear()
        dataTable.Columns.Add("Records", GetType(System.String))
        Dim columnText As String
        Dim i_cnt As Integer
        Dim total_rcrd As Integer = 0
        '================================================================
        For i_cnt = 0 To 49
            If RCRD_Day(i_cnt) = 0 Then
                'no value in this record, skip it
                Continue For
            End If
            ' Slots 1 to 9 get a leading space so their numbers line up with two-digit ones.
            If i_cnt < 9 Then
                columnText = " " & i_cnt + 1 & ". "
            Else
                columnText = i_cnt + 1 & ". "
            End If
            Try
                ' RCRD_mSecond holds milliseconds within the minute. CInt rounds to nearest, so
                ' subtracting 499.5 makes it act as a floor. For example, 12345 gives 11.8455,
                ' which rounds to 12 seconds, leaving 345 ms; 999 gives 0.4995, which rounds to 0
                ' seconds, leaving 999 ms.
                miliSec = CInt((RCRD_mSecond(i_cnt) - 499.5) / 1000)
                Dim date1 As New DateTime(RCRD_Year(i_cnt) + 2000, RCRD_Month(i_cnt), RCRD_Day(i_cnt), RCRD_Hour(i_cnt), RCRD_Minute(i_cnt), miliSec, RCRD_mSecond(i_cnt) - (miliSec * 1000))
                columnText = columnText & date1.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                columnText = columnText & Get_RcdCode(i_cnt) & " Trip"
                dataTable.Rows.Add(columnText)
                total_rcrd = total_rcrd + 1
            Catch ex As Exception
            End Try
        Next
        ' Binding a fresh table replaces all rows. Delete-selected stays off until a row is
        ' chosen.
        GridEX1.SetDataBinding(dataTable, "")
        txtTotFaultRecords.Text = total_rcrd
        btnDeleteSelectedRCRD_FaultRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If dataTable.Rows.Count > 0 Then
            btnDeleteAllRCRD_FaultRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
            ' Calls the grid click handler directly, passing VariantType.Null as sender and a left
            ' click at 0,0, so its logic runs once after each refresh that has rows.
            GridEX1_MouseClick(VariantType.Null, New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
        Else
            btnDeleteAllRCRD_FaultRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub RCRD_to_Display_FaultRecords_MerCsELR()
        Dim miliSec As Integer
        Dim dataTable As New DataTable
        dataTable.Clear()
        dataTable.Columns.Clear()
        dataTable.Columns.Add("Records", GetType(System.String))
        Dim columnText As String
        Dim i_cnt As Integer
        Dim total_rcrd As Integer = 0
        '================================================================
        For i_cnt = 0 To 49
            If RCRD_Day(i_cnt) = 0 Then
                'no value in this record, skip it
                Continue For
            End If
            If i_cnt < 9 Then
                columnText = " " & i_cnt + 1 & ". "
            Else
                columnText = i_cnt + 1 & ". "
            End If
            Try
                ' Here RCRD_mSecond is passed straight in as seconds. A value above 59 throws, and
                ' the slot is skipped by the Catch.
                Dim date1 As New DateTime(RCRD_Year(i_cnt) + 2000, RCRD_Month(i_cnt), RCRD_Day(i_cnt), RCRD_Hour(i_cnt), _
                                          RCRD_Minute(i_cnt), RCRD_mSecond(i_cnt))
                columnText = columnText & date1.ToString("dd/MM/yy HH:mm:ss")
                ' The record value goes through Display_Format_MerCsELR unscaled and is shown with
                ' an mA suffix.
                columnText = columnText & ", " & Display_Format_MerCsELR(RCRD_value(i_cnt)) & " mA"
                dataTable.Rows.Add(columnText)
                total_rcrd = total_rcrd + 1
            Catch ex As Exception
            End Try
        Next
        GridEX1.SetDataBinding(dataTable, "")
        txtTotFaultRecords.Text = total_rcrd
        btnDeleteSelectedRCRD_FaultRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If dataTable.Rows.Count > 0 Then
            btnDeleteAllRCRD_FaultRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
            GridEX1_MouseClick(VariantType.Null, New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
        Else
            btnDeleteAllRCRD_FaultRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub RCRD_to_Display_FaultRecords()
        Dim miliSec As Integer
        Dim data_table As New DataTable
        data_table.Clear()
        data_table.Columns.Clear()
        data_table.Columns.Add("Records", GetType(System.String))
        Dim result As String
        Dim columnText As String
        Dim i_cnt As Integer
        Dim total_rcrd As Integer = 0
        '================================================================
        For i_cnt = 0 To 49
            If RCRD_Day(i_cnt) = 0 Then
                'no value in this record, skip it
                Continue For
            End If
            If i_cnt < 9 Then
                columnText = " " & i_cnt + 1 & ". "
            Else
                columnText = i_cnt + 1 & ". "
            End If
            Try
                ' Same floor split of milliseconds into seconds and remainder as in the X10
                ' display.
                miliSec = CInt((RCRD_mSecond(i_cnt) - 499.5) / 1000)
                Dim date1 As New DateTime(RCRD_Year(i_cnt) + 2000, RCRD_Month(i_cnt), RCRD_Day(i_cnt), RCRD_Hour(i_cnt), _
                                          RCRD_Minute(i_cnt), miliSec, RCRD_mSecond(i_cnt) - (miliSec * 1000))
                ' DateFormat 2 shows the date through getPersianDateYYYY_MM_DD and appends the
                ' time separately. Any other value uses the day/month/year pattern.
                If DateFormat = 2 Then
                    columnText = columnText & getPersianDateYYYY_MM_DD(date1) & " " & date1.ToString("HH:mm:ss.fff") & ", "
                Else
                    columnText = columnText & date1.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                End If
                columnText = columnText & Get_threshold(i_cnt) & " Trip"
                result = Get_source(i_cnt)
                If result <> "" Then
                    columnText = columnText & ", " & result
                End If
                ' Current thresholds (below 5) divide the value by 100, so 1234 shows as
                ' Display_Format(12.34) & "A". Thermal OL divides by 10, so 1055 shows as 105.5
                ' with "%". Other thresholds show no value.
                If RCRD_Threshold(i_cnt) < 5 Then
                    columnText = columnText & ", " & Display_Format(RCRD_value(i_cnt) / 100) & "A"
                ElseIf RCRD_Threshold(i_cnt) = 5 Then '"Thermal OL"
                    columnText = columnText & ", " & Display_Format(RCRD_value(i_cnt) / 10) & "%"
                End If
                data_table.Rows.Add(columnText)
                total_rcrd = total_rcrd + 1
            Catch ex As Exception
            End Try
        Next
        'create total fault counter
        GridEX1.SetDataBinding(data_table, "")
        txtTotFaultRecords.Text = total_rcrd
        btnDeleteSelectedRCRD_FaultRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If data_table.Rows.Count > 0 Then
            btnDeleteAllRCRD_FaultRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
            GridEX1_MouseClick(VariantType.Null, New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
        Else
            btnDeleteAllRCRD_FaultRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub lsbEventRecords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Throws if GridEX3 has no current row. It enables delete-selected only for a row index of
        ' 0 or more.
        Dim cnt As Integer = GridEX3.CurrentRow.RowIndex
        If cnt >= 0 Then
            btnDeleteSelectedRCRD_EventRecords.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = False
        End If
    End Sub
    Private Sub btnDeleteSelectedRCRD_EventRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_EventRecords.Click
        DeleteSelectedRCRD_EventRecords()
    End Sub
    ''' <summary>
    ''' Mirrors the fault-record single delete, but sends byte 4 as 9 and takes the row from
    ''' GridEX3.
    ''' </summary>
    Private Sub DeleteSelectedRCRD_EventRecords()
        Dim Fail_Flag As Integer = 0
        If (busy_reading) Then
            Exit Sub
        End If
        If Not OpenSerialPort() Then
            GoTo Err1
        End If
        StopAutoUpdate()
        FailCount = 0
        Dim cnt As Integer
        Dim dum As Boolean = False
        cnt = 0
        Dim check1 As Integer
        Do
            Dim dataArray(7) As Byte
            dataArray(0) = RelayAddress
            dataArray(1) = 6
            dataArray(2) = 1
            dataArray(3) = 0
            dataArray(4) = 9
            ' One-based position of the selected event row; 0 is kept for clearing all events.
            dataArray(5) = GridEX3.CurrentRow.RowIndex + 1
            dataArray(6) = 0
            dataArray(7) = 0
            check1 = SendSerialData(dataArray)
            If check1 = 1 Or check1 = 80 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 5
        If dum = False Then
            GoTo Err1
        End If
        ' Reply 80 stops the retries but is reported as a failure without refreshing the event
        ' list.
        If check1 = 80 Then
            Show_Status1("Clear Error", status_read_comm_fault)
            Exit Sub
        End If

        ReadRecord_EventRecords()
        Show_Status1("Clear OK", status_read_comm)
        Exit Sub

Err1:
        Show_Status1("Clear Error", status_read_comm_fault)
    End Sub

    ''' <summary>
    ''' Mirrors the clear-all for fault records, with byte 4 set to 9 to target event records.
    ''' </summary>
    Private Sub btnDeleteAllRCRD_EventRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_EventRecords.Click
        Dim Fail_Flag As Integer = 0
        If (busy_reading) Then
            Exit Sub
        End If
        Dim msg_style = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2
        If (MsgBox("Are you sure you want to clear ALL records?", _
                          msg_style, "Comfirm Record Clear") <> vbYes) Then
            Exit Sub
        End If
        If Not OpenSerialPort() Then
            GoTo Err1
        End If
        StopAutoUpdate()
        Dim cnt As Integer
        Dim dum As Boolean = False
        cnt = 0
        Do
            Dim dataArray(7) As Byte
            dataArray(0) = RelayAddress
            dataArray(1) = 6
            dataArray(2) = 1
            dataArray(3) = 0
            ' Byte 4 of 9 selects event records, where the fault-record frames use 8.
            dataArray(4) = 9
            dataArray(5) = 0
            dataArray(6) = 0
            dataArray(7) = 0
            If SendSerialData(dataArray) = 1 Then
                dum = True
                Exit Do
            End If
            cnt = cnt + 1
        Loop Until cnt > 5
        If dum = False Then
            GoTo Err1
        End If
        ReadRecord_EventRecords()
        Show_Status1("Clear OK", status_read_comm)
        Exit Sub

Err1:
        Show_Status1("Clear Error", status_read_comm_fault)
    End Sub

    Private Sub BtnUpdateRecord_EventRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateRecord_EventRecords.Click
        ' Checks busy_reading here before calling ReadRecord_EventRecords, so a click during
        ' another read does nothing.
        If (busy_reading) Then
            Exit Sub
        End If
        ReadRecord_EventRecords()
    End Sub

End Class
