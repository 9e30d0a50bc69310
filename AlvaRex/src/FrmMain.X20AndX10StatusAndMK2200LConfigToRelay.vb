' Talks to relays over the serial link for the X20 and X10 status pages and the MK2200L settings
' pages. It reads status and event records and lists them in grids, sends reset and delete
' commands, and writes MK2200L configuration frames. Each relay routine opens the port and retries
' a model check up to six times. It then retries a byte frame through SendSerialData and jumps to
' a shared label on failure. Fields carry shared state: ReEntry and bypass_auto_update gate reads,
' request flags hold commands raised while busy, and the RCRD_Num lists map grid rows to record
' numbers.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " GRID EX PAGE 2 "
    ''' <summary>
    ''' A click while ReEntry is nonzero is dropped; no request flag is raised here, unlike the
    ''' reset and delete routines, which raise one when auto update is on.
    ''' </summary>
    Private Sub BtnUpdateStatus_X20_Click(sender As Object, e As EventArgs) Handles BtnUpdateStatus_X20.Click
        If ReEntry <> 0 Then
            Exit Sub
        End If
        ReadStatus_X20()
    End Sub
    ''' <summary>
    ''' Reads the status block and two record blocks, then fills the record grid and the status
    ''' display. Failures after the model check are counted in a Static that survives between calls:
    ''' a success resets it, and the third Read_Err_ in a row unchecks auto update. A closed port or
    ''' a relay of another model unchecks it at once. There is no ReEntry test in here; every caller
    ''' shown makes that test before calling.
    ''' </summary>
    Private Sub ReadStatus_X20()
        Dim ReturnStatus As Integer = 0
        Dim i As Integer
        Dim j As Integer
        Dim in_loop As Boolean
        Dim temp_arr() As Byte
        Dim start_address As Integer
        Static Read_Status_Failed As Integer = 0
        ' A port that fails to open reaches Disp_ with ReturnStatus still 0, so the message is
        ' Read Error, not the wrong-relay text.
        If OpenSerialPort() = 0 Then
            GoTo Disp_
        End If
        FailCount = 0
        Show_Status1("Reading from Relay...", status_read_comm)
        in_loop = False
        ' Up to six model checks. A result of 1 is the expected model and moves on. A result of 2
        ' means another model answered: ReturnStatus becomes 1 and retrying stops. Any other
        ' result tries again.
        For j = 0 To 5
            i = check_model_X20()
            If i = 1 Then
                in_loop = True
                ReturnStatus = 0
                Exit For
            ElseIf i = 2 Then
                ReturnStatus = 1
                Exit For
            End If
        Next
        ' Both failure outcomes leave in_loop False, so ReturnStatus picks the label. A wrong
        ' model goes to Disp_, while six failed checks go to Read_Err_, where they count toward
        ' the three-failure limit.
        If in_loop = False Then
            If ReturnStatus = 1 Then
                GoTo Disp_
            Else
                GoTo Read_Err_
            End If
        End If
        in_loop = False
        For j = 0 To 5
            ' The same eight-byte frame that ReadStatus_X10 sends; it is rebuilt on each try, and
            ' only a return of 1 counts as answered.
            temp_arr = {RelayAddress, &H3, 0, &H10, 0, 31, 0, 0}
            If SendSerialData(temp_arr) = 1 Then
                in_loop = True
                ' Comm_to_Status and then Check_status_Limits run once, straight after the
                ' answered send and before the loop exits.
                Comm_to_Status()
                Check_status_Limits()
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo Read_Err_
        End If
        ' Force_read_rcrd becomes 1 when the MASK_BIT13 and MASK_BIT15 bits of RlyStatus are both
        ' set, or when MASK_BIT13 is clear and MASK_BIT14 is set. Every other combination leaves
        ' it 0. For example, MASK_BIT14 alone gives 1, while MASK_BIT13 with MASK_BIT14 but
        ' without MASK_BIT15 gives 0.
        Force_read_rcrd = 0
        If (RlyStatus And MASK_BIT13) <> 0 Then
            If (RlyStatus And MASK_BIT15) <> 0 Then
                Force_read_rcrd = 1
            End If
        ElseIf (RlyStatus And MASK_BIT14) <> 0 Then
            Force_read_rcrd = 1
        End If
        'Read record.
        For start_address = 0 To 15 Step 15
            ' The loop runs with start_address 0 and then 15. The first call returning False
            ' aborts to Read_Err_ before any record is displayed.
            in_loop = Read_EventRecord(start_address)
            If in_loop = False Then
                GoTo Read_Err_
            End If
        Next
        ' Records are limit-checked and redrawn before the forcestop test, so the grid is
        ' refreshed even when the status display is skipped.
        Check_RCRD_Limits()
        RCRD_to_Display_X20()
        ' A pending forcestop is consumed here: it is cleared and Read OK is shown.
        ' Status_to_Display_X20 and the reset of the failure counter are both skipped.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If
        Status_to_Display_X20()
        Show_Status1("Read OK", status_read_comm)
        Read_Status_Failed = 0
        Exit Sub
Read_Err_:
        ' On this path too, a set forcestop is cleared and reported as Read OK, and the failure
        ' counter keeps its value.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If
        Show_Status1("Read Error", status_read_comm_fault)
        ' Counts failures in a row. Starting from 0, the third failure makes it 3, which is above
        ' 2 and unchecks auto update. A success in between sets it back to 0.
        Read_Status_Failed += 1
        If Read_Status_Failed > 2 Then
            ctrAutoUpdate_X20.Checked = False
        End If
        Exit Sub
Disp_:
        ' Disp_ is reached for a closed port or a wrong model. Unless forcestop is set, it
        ' unchecks auto update at once and leaves Read_Status_Failed untouched.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
        Else
            If ReturnStatus = 1 Then
                Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Else
                Show_Status1("Read Error", status_read_comm_fault)
            End If
            ctrAutoUpdate_X20.Checked = False
        End If
    End Sub

    'Display each record based on record code.
    Private RCRD_Num_X10 As New System.Collections.Generic.List(Of Byte)
    ''' <summary>
    ''' Builds one row per nonzero RCRD_code among the first 30 slots. RCRD_Num_X10 receives the
    ''' 1-based slot number of each row, in row order, so ClearSelected_X10 can turn a grid row
    ''' index back into a record number. The list is cleared first, and a slot is added to the list
    ''' only right after its row is added to the table. This keeps entry k of the list paired with
    ''' row k of the table.
    ''' </summary>
    Private Sub RCRD_to_Display_X10()
        Dim ms As Integer
        Dim time As Date
        Dim table As New DataTable
        table.Clear()
        table.Columns.Clear()
        table.Columns.Add("Records", GetType(String))
        Dim strTemp As String
        Dim i As Integer
        i = 0
        RCRD_Num_X10.Clear()
        For i = 0 To 29
            If RCRD_code(i) <> 0 Then
                ' Slots 1 to 9 get a leading space so they line up with two-digit numbers: index 4
                ' gives " 5. " and index 11 gives "12. ".
                If i < 9 Then
                    strTemp = " " & i + 1 & ". "
                Else
                    strTemp = i + 1 & ". "
                End If
                Try
                    ' ms ends up holding whole seconds. Subtracting 499.5 before CInt rounds turns
                    ' the rounding into a floor. For example, 12345 gives 11.8455, which rounds to
                    ' 12 seconds, leaving 345 as the millisecond part on the next line. Likewise
                    ' 12999 gives 12.4995, still 12.
                    ms = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                    ' The year is stored as an offset from 2000. Fields that form no valid date,
                    ' such as a month of 0, make New Date throw. The empty Catch then drops the
                    ' slot from both the table and RCRD_Num_X10, so the two stay aligned.
                    time = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), ms, RCRD_mSecond(i) - (ms * 1000))
                    strTemp += time.ToString("dd/MM/yy HH:mm:ss.fff") & ", "

                    ' If this lookup throws, the row is dropped the same way.
                    strTemp += ALARM_RECORD_CODE_X10(RCRD_code(i))

                    ' The suffix depends on the code. Codes 21 and 22 add " Trip" when bit 15 of
                    ' RCRD_value is set. Codes 1 to 6 and 32 add " L1" for bit 0. Codes 28 and 29
                    ' add " R1" to " R3" for bits 0 to 2; for example, code 28 with value 5 ends
                    ' in " R1 R3".
                    If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                        If (RCRD_value(i) And &H8000) <> 0 Then
                            strTemp += " Trip"
                        End If
                    ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32 Then
                        If (RCRD_value(i) And 1) <> 0 Then
                            strTemp += " L1"
                        End If
                    ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then 'Note 2.9: For Opto On and Off include relay 3 (X20)
                        If (RCRD_value(i) And 1) <> 0 Then
                            strTemp += " R1"
                        End If
                        If (RCRD_value(i) And 2) <> 0 Then
                            strTemp += " R2"
                        End If
                        If (RCRD_value(i) And 4) <> 0 Then
                            strTemp += " R3"
                        End If
                    End If
                    table.Rows.Add(strTemp)
                    RCRD_Num_X10.Add(CByte(i + 1))
                Catch ex As Exception

                End Try
            End If
        Next
        ' MoveFirst runs before the selection test, so the test looks at the first row, or at no
        ' row when the table is empty.
        GridEX_AlarmRecX10.SetDataBinding(table, "")
        GridEX_AlarmRecX10.MoveFirst()
        GridEX_AlarmRecX10.Focus()
        ' Delete Selected and the Clear Selected menu item are enabled only when a current row
        ' exists and is selected. The menu item is also set by the X20 list, so whichever list was
        ' filled last decides its visibility.
        If GridEX_AlarmRecX10.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_X10.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecX10.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_X10.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_X10.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If

        ' Delete All and Export follow RecordCount, so an empty table disables both. The Export
        ' item is shared with the X20 list as well.
        If GridEX_AlarmRecX10.RecordCount > 0 Then
            btnDeleteAllRCRD_X10.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_X10.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Row-to-slot map for the X20 record grid: entry k is the 1-based record slot shown on row k,
    ''' and ClearSelected_X20 reads it.
    ''' </summary>
    Private RCRD_Num_X20 As New System.Collections.Generic.List(Of Byte)
    ''' <summary>
    ''' Follows the X10 list but covers 50 slots and takes its text from RECORD_CODE. Codes 1 to 6
    ''' and 32 report bits 0 to 2 as L1 to L3, so code 2 with value 6 gives " L2 L3". Codes 28 and
    ''' 29 report bits 0 to 3 as R1 to R4, so code 29 with value 9 gives " R1 R4".
    ''' </summary>
    Private Sub RCRD_to_Display_X20()
        Dim ms As Integer
        Dim time As Date
        Dim table As New DataTable
        table.Clear()
        table.Columns.Clear()
        table.Columns.Add("Records", GetType(String))
        Dim strTemp As String
        Dim i As Integer
        i = 0
        RCRD_Num_X20.Clear()
        For i = 0 To 49
            If RCRD_code(i) <> 0 Then
                If i < 9 Then
                    strTemp = " " & i + 1 & ". "
                Else
                    strTemp = i + 1 & ". "
                End If
                Try
                    ' Uses the same whole-second floor as the X10 list. A value of 500 gives
                    ' 0.0005, so 0 seconds and 500 ms; 1000 gives 0.5005, so 1 second and 0 ms.
                    ms = CInt((RCRD_mSecond(i) - 499.5) / 1000)
                    ' An invalid date throws into the Catch, which drops the slot from the table
                    ' and RCRD_Num_X20 together.
                    time = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), ms, RCRD_mSecond(i) - (ms * 1000))
                    strTemp += time.ToString("dd/MM/yy HH:mm:ss.fff") & ", "

                    strTemp += RECORD_CODE(RCRD_code(i))

                    If RCRD_code(i) = 21 Or RCRD_code(i) = 22 Then
                        If (RCRD_value(i) And &H8000) <> 0 Then
                            strTemp += " Trip"
                        End If
                    ElseIf RCRD_code(i) = 1 Or RCRD_code(i) = 2 Or RCRD_code(i) = 3 Or RCRD_code(i) = 4 Or RCRD_code(i) = 5 Or RCRD_code(i) = 6 Or RCRD_code(i) = 32 Then
                        If (RCRD_value(i) And 1) <> 0 Then
                            strTemp += " L1"
                        End If
                        If (RCRD_value(i) And 2) <> 0 Then
                            strTemp += " L2"
                        End If
                        If (RCRD_value(i) And 4) <> 0 Then
                            strTemp += " L3"
                        End If

                    ElseIf RCRD_code(i) = 28 Or RCRD_code(i) = 29 Then 'Note 2.9: For Opto On and Off include relay 4 (X50)
                        If (RCRD_value(i) And 1) <> 0 Then
                            strTemp += " R1"
                        End If
                        If (RCRD_value(i) And 2) <> 0 Then
                            strTemp += " R2"
                        End If
                        If (RCRD_value(i) And 4) <> 0 Then
                            strTemp += " R3"
                        End If
                        If (RCRD_value(i) And 8) <> 0 Then
                            strTemp += " R4"
                        End If
                    End If
                    table.Rows.Add(strTemp)
                    RCRD_Num_X20.Add(CByte(i + 1))
                Catch ex As Exception

                End Try
            End If
        Next
        GridEX_AlarmRecX20.SetDataBinding(table, "")
        GridEX_AlarmRecX20.MoveFirst()
        GridEX_AlarmRecX20.Focus()
        ' Both tests mirror the X10 list and write the same shared menu items.
        If GridEX_AlarmRecX20.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_X20.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecX20.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_X20.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_X20.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If

        If GridEX_AlarmRecX20.RecordCount > 0 Then
            btnDeleteAllRCRD_X20.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_X20.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If
    End Sub

#End Region

#Region " MK2200L PAGE 1 "

    Private Sub bthRstThml_MK2200L_Click(sender As Object, e As EventArgs) Handles bthRstThml_MK2200L.Click
        RstThml_MK2200L()
    End Sub

#End Region

#Region " GRID EX PAGE 2 "

    Private Sub btnRstMaxAvg_X20_Click(sender As Object, e As EventArgs) Handles btnRstMaxAvg_X20.Click
        RstMaxAvg_X20()
    End Sub
    ''' <summary>
    ''' Sends one write frame and, once it is answered, rereads the status so the grid shows the
    ''' result. While ReEntry is set, it only raises ResetMaxAvgRq, and only when X20 auto update is
    ''' on; otherwise the click is dropped. Both exits clear bypass_auto_update and ResetMaxAvgRq.
    ''' </summary>
    Private Sub RstMaxAvg_X20()
        Dim ReturnStatus As Integer = 0
        Dim i As Integer
        Dim j As Integer
        Dim in_loop As Boolean
        Dim temp_arr() As Byte

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X20.Checked = True Then
                ResetMaxAvgRq = 1
            End If

            Exit Sub
        End If
        If OpenSerialPort() = 0 Then
            GoTo Disp_
        End If
        ' Raised before any traffic, so a timer that tests bypass_auto_update, as TimerX10_Tick
        ' does, skips its automatic read during this command.
        bypass_auto_update = 1
        FailCount = 0
        in_loop = False
        ' Same six-try model check as ReadStatus_X20, but both failure outcomes go to Disp_; only
        ' ReturnStatus chooses between the wrong-relay and write-error messages.
        For j = 0 To 5
            i = check_model_X20()
            If i = 1 Then
                in_loop = True
                ReturnStatus = 0
                Exit For
            ElseIf i = 2 Then
                ReturnStatus = 1
                Exit For
            End If
        Next
        If in_loop = False Then
            If ReturnStatus = 1 Then
                GoTo Disp_
            Else

                GoTo Disp_
            End If
        End If
        in_loop = False
        For j = 0 To 5
            ' Rebuilt on each of up to six tries; only a return of 1 counts as sent.
            temp_arr = {RelayAddress, &H6, &H1, 0, &H5, 0, 0, 0}
            If SendSerialData(temp_arr) = 1 Then
                in_loop = True
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo Disp_
        End If
        'Send successfully.

        'read status to update grid view
        Call ReadStatus_X20()

        ' Shown after whatever status ReadStatus_X20 posted, even when that reread failed.
        Show_Status1("Reset Maximum && Average OK", status_read_comm)
        bypass_auto_update = 0
        ResetMaxAvgRq = 0
        Exit Sub
Disp_:
        If ReturnStatus = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else

            Show_Status1("Write Error", status_read_comm_fault)
        End If

        bypass_auto_update = 0
        ResetMaxAvgRq = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' enabledAlarmButton_X20 runs after ClearSelected_X20 returns, whether the delete went
    ''' through, was refused, failed or was only flagged.
    ''' </summary>
    Private Sub btnDeleteSelectedRCRD_X20_Click(sender As Object, e As EventArgs) Handles btnDeleteSelectedRCRD_X20.Click
        ClearSelected_X20()
        enabledAlarmButton_X20()
    End Sub

    ''' <summary>
    ''' Deletes the record under the grid's current row, mapping the row index through RCRD_Num_X20
    ''' to the 1-based slot. A SendSerialData result of 80 ends the retries just as 1 does, but is
    ''' reported as Delete Record Failed with no reread. After a result of 1, the list is reread
    ''' only when auto update is off.
    ''' </summary>
    Private Sub ClearSelected_X20()
        Dim ReturnStatus As Integer = 0
        Dim i As Integer
        Dim j As Integer
        Dim in_loop As Boolean
        Dim temp_arr() As Byte
        If ReEntry <> 0 Then
            If ctrAutoUpdate_X20.Checked = True Then
                ClearSelectedRq = 1
            End If

            Exit Sub
        End If

        If OpenSerialPort() = 0 Then
            GoTo Disp_
        End If
        bypass_auto_update = 1
        FailCount = 0
        in_loop = False
        For j = 0 To 5
            i = check_model_X20()
            If i = 1 Then
                in_loop = True
                ReturnStatus = 0
                Exit For
            ElseIf i = 2 Then
                ReturnStatus = 1
                Exit For
            End If
        Next
        If in_loop = False Then
            If ReturnStatus = 1 Then
                GoTo Disp_
            Else

                GoTo Disp_
            End If
        End If
        in_loop = False
        For j = 0 To 5
            ' The record number is looked up from the list built with the grid rows, by grid row
            ' position. A value of 0 in this byte is the delete-all request, and a
            ' selected row always sends 1 or more.
            temp_arr = {RelayAddress, &H6, &H1, 0, &HA, RCRD_Num_X20(GridEX_AlarmRecX20.CurrentRow.RowIndex()), 0, 0}
            ' i keeps the last result, so after the loop it separates 1 from 80.
            i = SendSerialData(temp_arr)
            If i = 1 Or i = 80 Then
                in_loop = True
                Exit For
            End If
        Next

        If in_loop = False Then
            GoTo Disp_
        End If
        'Send successfully.
        ClearSelectedRq = 0
        ' Both flags are cleared before the 80 test, so a refused delete leaves no request raised
        ' and no automatic read blocked.
        bypass_auto_update = 0
        If i = 80 Then
            Show_Status1("Delete Record Failed", status_read_comm_fault)
            Exit Sub
        End If

        If ctrAutoUpdate_X20.Checked = False Then
            ReadStatus_X20()
        End If

        Show_Status1("Delete 1 Record OK", status_read_comm)
        Exit Sub
Disp_:
        If ReturnStatus = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else

            Show_Status1("Write Error", status_read_comm_fault)
        End If

        bypass_auto_update = 0
        ClearSelectedRq = 0
        Exit Sub
    End Sub

    Private Sub btnDeleteAllRCRD_X20_Click(sender As Object, e As EventArgs) Handles btnDeleteAllRCRD_X20.Click
        DeleteAllRCRD_X20()
    End Sub
    ''' <summary>
    ''' Sends the delete frame with a record byte of 0, then rereads so the grid shows what remains.
    ''' The request flag, bypass handling and exits match RstMaxAvg_X20.
    ''' </summary>
    Private Sub DeleteAllRCRD_X20()
        Dim ReturnStatus As Integer = 0
        Dim i As Integer
        Dim j As Integer
        Dim in_loop As Boolean
        Dim temp_arr() As Byte

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X20.Checked = True Then
                DeleteAllRcrdRq = 1
            End If

            Exit Sub
        End If
        If OpenSerialPort() = 0 Then
            GoTo Disp_
        End If
        bypass_auto_update = 1
        FailCount = 0
        in_loop = False
        For j = 0 To 5
            i = check_model_X20()
            If i = 1 Then
                in_loop = True
                ReturnStatus = 0
                Exit For
            ElseIf i = 2 Then
                ReturnStatus = 1
                Exit For
            End If
        Next
        If in_loop = False Then
            If ReturnStatus = 1 Then
                GoTo Disp_
            Else

                GoTo Disp_
            End If
        End If
        'Clear All record from relay.
        in_loop = False
        For j = 0 To 5
            temp_arr = {RelayAddress, &H6, &H1, 0, &HA, 0, 0, 0}
            If SendSerialData(temp_arr) = 1 Then
                in_loop = True
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo Disp_
        End If
        'Send successfully.

        'read status to update grid view
        Call ReadStatus_X20()

        ' Reported as sent, after the reread; the grid shows whatever records ReadStatus_X20
        ' found.
        Show_Status1("Clear All Command Sent", status_read_comm)
        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
        Exit Sub
Disp_:
        If ReturnStatus = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else

            Show_Status1("Write Error", status_read_comm_fault)
        End If
        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
        Exit Sub
    End Sub

#End Region

#Region " MK2200L PAGE 2 "

    ''' <summary>
    ''' Any key in the box sets the shared key_pressed field; the other MK2200L number boxes set the
    ''' same field.
    ''' </summary>
    Private Sub ctrLCTPri_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrLCTPri_MK2200L.KeyPress

        key_pressed = 1

    End Sub

    Private Sub ctrECTPri_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrECTPri_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Steps and rounds the CT primaries as ctrECTPri_X30_ValueChanged does. Each box keeps its value
    ''' from before the change in its Tag, where that handler keeps it in a Static.
    ''' </summary>
    Private Sub ctrCTPri_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrLCTPri_MK2200L.ValueChanged, ctrECTPri_MK2200L.ValueChanged
        ' Tag starts as Nothing, which CInt turns into 0, so the first change is stepped from 0.
        Dim box As NumericUpDown = sender
        CTStep(CInt(box.Tag), box.Value, box.Increment)
        StepRound(box.Value)
        ' Stored last, so the next event sees this event's final value as the previous one.
        box.Tag = box.Value
    End Sub

    Private Sub ctrSynTime_MK2200L_MouseHover(sender As Object, e As EventArgs) Handles ctrSynTime_MK2200L.MouseHover
        ' Chr(13) breaks the tip onto a second line. The tip is assigned again on every hover.
        ToolTip1.SetToolTip(Me.ctrSynTime_MK2200L, "Click to enable PC date and time to be written to relay when" + Chr(13) + "Write Configuration Settings or Write All Settings is clicked")
    End Sub

    Private Sub btnSynAllRelay_MK2200L_MouseHover(sender As Object, e As EventArgs) Handles btnSynAllRelay_MK2200L.MouseHover
        ToolTip1.SetToolTip(Me.btnSynAllRelay_MK2200L, "Click to broadcast (write address 0) PC date and time to all relays")
    End Sub


    Private Sub ctrCLPUDelay_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrCLPUDelay_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIdmdThreshold_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIdmdThreshold_MK2200L.KeyPress
        key_pressed = 1

    End Sub

    Private Sub ctrtIdmdDly_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrtIdmdDly_MK2200L.KeyPress

        key_pressed = 1

    End Sub

    Private Sub btnWriteConfSet_MK2200L_Click(sender As Object, e As EventArgs) Handles btnWriteConfSet_MK2200L.Click
        ' Cancel or a port that fails to open leaves the buttons as they are; the write runs
        ' between disabling them and enabling them again.
        If Confirm_write_setting("Configuration") = vbOK Then
            If OpenSerialPort() = 0 Then
                Exit Sub
            End If
            Disble_buttons_MK2200L()
            Configuration_to_Relay_MK2200L()
            Enable_buttons_MK2200L()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' DefaultButton2 makes Cancel the default button, so Enter alone does not start a write.
    ''' Callers compare the result with vbOK.
    ''' </summary>
    Private Function Confirm_write_setting(ByVal SetName As String) As MsgBoxResult
        Dim vbStyle As MsgBoxStyle

        vbStyle = MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2
        Return MsgBox("Write " & SetName & " settings to relay?", vbStyle, "Confirm Write Settings")
    End Function
    '#######################################################################
    Private Sub Enable_buttons_MK2200L()
        ' The buttons come back only at access_level 0; at any other level they stay disabled
        ' after a write. btnReadFrmRelay is enabled here, although Disble_buttons_MK2200L leaves
        ' it as it was.
        If access_level = 0 Then
            btnWriteConfSet_MK2200L.Enabled = True
            btnWriteInputSet_MK2200L.Enabled = True
            btnWriteOutputSet_MK2200L.Enabled = True
            btnWriteProGrp1Set_MK2200L.Enabled = True
            btnWriteProGrp2Set_MK2200L.Enabled = True
            btnWriteAllSet.Enabled = True
            btnReadFrmRelay.Enabled = True
        End If

    End Sub

    Private Sub Disble_buttons_MK2200L()
        btnWriteConfSet_MK2200L.Enabled = False
        btnWriteInputSet_MK2200L.Enabled = False
        btnWriteOutputSet_MK2200L.Enabled = False
        btnWriteProGrp1Set_MK2200L.Enabled = False
        btnWriteProGrp2Set_MK2200L.Enabled = False
        btnWriteAllSet.Enabled = False
    End Sub
    '#######################################################################
    Private Function Configuration_to_Relay_MK2200L()
        Dim temp As Integer
        Dim j As Integer
        Dim in_loop As Boolean
        Dim temp_arr() As Byte
        Dim LSB As Byte
        Dim MSB As Byte
        Dim ReturnStatus As Integer = 0

        ' Configuration_to_Set_MK2200L runs before any frame is built, and auto update is stopped
        ' before the first model check.
        Configuration_to_Set_MK2200L()
        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        'Check the connection.
        'If not connect, quit the update.
        in_loop = False
        ' Same model check as the X20 routines, but through check_model_1_Iraq_Dorlaria; a result
        ' of 2 sets ReturnStatus to 1 for the wrong-relay message.
        For j = 0 To 5
            temp = check_model_1_Iraq_Dorlaria()
            If temp = 1 Then
                in_loop = True
                ReturnStatus = 0
                Exit For
            ElseIf temp = 2 Then
                ReturnStatus = 1
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo err_Disp_
        End If


        '####################################################################
        'Note 2.12: Configuration Write -> 0x20
        Show_Status1("Writing to Relay...", status_read_comm)

        'Send config.
        ReDim temp_arr(20)
        ' ReDim gives indices 0 to 20 and fills them with zeros, so indices left unset (9, 10, 13
        ' to 15 and 17) go out as 0. Byte 6 holds 12, the number of data bytes at indices 7 to 18,
        ' and byte 5 holds 6, half of that.
        temp_arr(0) = RelayAddress
        temp_arr(1) = &H10
        temp_arr(2) = 2
        temp_arr(3) = 0
        temp_arr(4) = 0
        temp_arr(5) = 6
        temp_arr(6) = 12

        ' Split_Int yields two bytes per value, stored with the one named LSB at the lower index.
        ' LCTPri takes indices 7 and 8, and ECTPri takes 11 and 12.
        Split_Int(LCTPri, LSB, MSB)
        temp_arr(7) = LSB
        temp_arr(8) = MSB 'Note 2.5.1
        Split_Int(ECTPri, LSB, MSB) 'Note 2.52
        temp_arr(11) = LSB
        temp_arr(12) = MSB
        temp_arr(16) = Freq 'Note 2.52 (frequency 60Hz - for HV1000)
        temp_arr(18) = TimeWindow
        temp_arr(19) = 0
        temp_arr(20) = 0

        in_loop = False
        ' Up to 11 tries here, against six for the status and delete frames.
        For j = 0 To 10
            temp = SendSerialData(temp_arr)

            If temp = 1 Then
                in_loop = True
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo err_Disp_
        End If

        ' Same 21-byte shape, with bytes 2 and 3 now 2 and &HA, carrying DateFormat through
        ' RstScroll in its 12 data bytes. Indices 9, 11, 13, 15 and 17 stay 0.
        ReDim temp_arr(20)
        temp_arr(0) = RelayAddress
        temp_arr(1) = &H10
        temp_arr(2) = 2
        temp_arr(3) = &HA
        temp_arr(4) = 0
        temp_arr(5) = 6
        temp_arr(6) = 12
        temp_arr(7) = DateFormat
        temp_arr(8) = TimeFormat
        temp_arr(10) = ChangeGrp
        temp_arr(12) = SettingGrp
        temp_arr(14) = LCDOnTime
        temp_arr(16) = LCDBrightness
        temp_arr(18) = RstScroll
        temp_arr(19) = 0 'Note 2.51 (lines added)
        temp_arr(20) = 0

        in_loop = False
        For j = 0 To 10
            temp = SendSerialData(temp_arr)

            If temp = 1 Then
                in_loop = True
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo err_Disp_
        End If

        'Send successfully.
        '####################################################################
        '####################################################################
        'Note 2.12: Current Write -> 0x21
        'Send current.
        ReDim temp_arr(14)
        ' ReDim temp_arr(14) gives 15 bytes. Byte 5 is 3 and byte 6 is 6, for six data bytes at
        ' indices 7 to 12. Index 7 is never set and goes out as 0, and indices 13 and 14 close the
        ' frame.
        temp_arr(0) = RelayAddress
        temp_arr(1) = &H10
        temp_arr(2) = 2
        temp_arr(3) = &H20
        temp_arr(4) = 0
        temp_arr(5) = 3
        temp_arr(6) = 6
        temp_arr(8) = DmdYesNo
        Split_Int(IdmdThreshold, LSB, MSB)
        temp_arr(9) = LSB
        temp_arr(10) = MSB
        Split_Int(tIdmdDly, LSB, MSB)
        temp_arr(11) = LSB
        temp_arr(12) = MSB
        temp_arr(13) = 0
        temp_arr(14) = 0

        in_loop = False
        For j = 0 To 10
            temp = SendSerialData(temp_arr)

            If temp = 1 Then
                in_loop = True
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo err_Disp_
        End If

        ' Same 15-byte shape, with bytes 2 and 3 set to 2 and &H30. All six data bytes are filled,
        ' from CLPULevel, CLPUDelay and CLPUElement in that order.
        ReDim temp_arr(14)
        temp_arr(0) = RelayAddress
        temp_arr(1) = &H10
        temp_arr(2) = 2
        temp_arr(3) = &H30
        temp_arr(4) = 0
        temp_arr(5) = 3
        temp_arr(6) = 6
        Split_Int(CLPULevel, LSB, MSB)
        temp_arr(7) = LSB
        temp_arr(8) = MSB
        Split_Int(CLPUDelay, LSB, MSB)
        temp_arr(9) = LSB
        temp_arr(10) = MSB
        Split_Int(CLPUElement, LSB, MSB)
        temp_arr(11) = LSB
        temp_arr(12) = MSB
        temp_arr(13) = 0
        temp_arr(14) = 0

        in_loop = False
        For j = 0 To 10
            temp = SendSerialData(temp_arr)

            If temp = 1 Then
                in_loop = True
                Exit For
            End If
        Next
        If in_loop = False Then
            GoTo err_Disp_
        End If

        'Send successfully.
        '####################################################################
        If ctrSynTime_MK2200L.Checked Then
            'Note 2.12: Date/Time Write -> 0x24
            'Send Time.

            ReDim temp_arr(16)
            ' 17 bytes: byte 5 is 4 and byte 6 is 8, for eight data bytes at indices 7 to 14;
            ' index 7 stays 0.
            temp_arr(0) = RelayAddress
            temp_arr(1) = &H10
            temp_arr(2) = 2
            temp_arr(3) = 6
            temp_arr(4) = 0
            temp_arr(5) = 4
            temp_arr(6) = 8

            ' Now is read once, so every field comes from the same instant.
            Dim SyncNow As Date = Now
            ' The year is sent as an offset from 2000, so a year of 2000 + n sends n. A clock
            ' before 2000 sends &HA instead of a negative offset, which CByte could not hold.
            If (SyncNow.Year < 2000) Then
                temp_arr(8) = &HA
            Else
                temp_arr(8) = CByte(SyncNow.Year - 2000)
            End If


            temp_arr(9) = CByte(SyncNow.Month)
            temp_arr(10) = CByte(SyncNow.Day)
            temp_arr(11) = CByte(SyncNow.Hour)
            temp_arr(12) = CByte(SyncNow.Minute)

            ' Seconds and milliseconds are packed as seconds × 1000 + milliseconds, the form the
            ' record lists unpack. For example, 12.345 s gives 12345, and the largest value is
            ' 59999 at 59.999 s, which fits in two bytes.
            Split_Int((SyncNow.Second * 1000) + SyncNow.Millisecond, LSB, MSB)
            temp_arr(13) = LSB
            temp_arr(14) = MSB
            temp_arr(15) = 0
            temp_arr(16) = 0

            in_loop = False
            For j = 0 To 10
                temp = SendSerialData(temp_arr)

                If temp = 1 Then
                    in_loop = True
                    Exit For
                End If
            Next
            If in_loop = False Then
                GoTo err_Disp_
            End If

        End If

        ' Reached only after every frame, including the optional time frame, returned 1.
        Show_Status1("Write OK", status_read_comm)


        Me.Cursor = Cursors.Default
        Return True
err_Disp_:

        ' ReturnStatus is 1 only when the model check saw another model; every send failure shows
        ' Write Error.
        If ReturnStatus = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else

            Show_Status1("Write Error", status_read_comm_fault)
        End If

        Me.Cursor = Cursors.Default
        Return False
    End Function
    '#######################################################################
#End Region


#Region " MK2200L PAGE 2 GROUP 2 "
    ''' <summary>
    ''' Checking enables the threshold and delay-type controls and leaves the curve, TMS and delay
    ''' controls to ShowHideILow_G2_MK2200L. Unchecking disables all of them directly, so none stays
    ''' enabled while the box is clear.
    ''' </summary>
    Private Sub ctrILowYes_G2_MK2200L_CheckedChanged(sender As Object, e As EventArgs) Handles ctrILowYes_G2_MK2200L.CheckedChanged
        If ctrILowYes_G2_MK2200L.Checked Then
            lblThreshold1Grp2.Enabled = True
            ctrILowThreshold_G2_MK2200L.Enabled = True
            lbl_xln1Grp2.Enabled = True
            lblDelayType1Grp2.Enabled = True
            ctrILowDlyType_G2_MK2200L.Enabled = True
            ShowHideILow_G2_MK2200L()
        Else
            lblThreshold1Grp2.Enabled = False
            ctrILowThreshold_G2_MK2200L.Enabled = False
            lbl_xln1Grp2.Enabled = False
            lblDelayType1Grp2.Enabled = False
            ctrILowDlyType_G2_MK2200L.Enabled = False
            lbl_IDMTCurve1Grp2.Enabled = False
            ctrILowIDMTCurve_G2_MK2200L.Enabled = False
            lbl_ktl1Grp2.Enabled = False
            ctrILowTms_G2_MK2200L.Enabled = False
            lbl_tl1Grp2.Enabled = False
            ctrILowDly_G2_MK2200L.Enabled = False
            lbl_sec1Grp2.Enabled = False
        End If

    End Sub

#End Region

#Region "X10 status"

    ''' <summary>
    ''' Reads only while ReEntry is 0; a click during another exchange is dropped.
    ''' </summary>
    Private Sub BtnUpdateStatus_X10_Click(sender As Object, e As EventArgs) Handles BtnUpdateStatus_X10.Click
        If ReEntry = 0 Then
            ReadStatus_X10()
        End If
    End Sub

    ''' <summary>
    ''' Reads the X10 status block and its alarm records as ReadStatus_X30 does for the X30. Three
    ''' failed reads in a row, or a relay of another model, turn auto update off.
    ''' </summary>
    Private Sub ReadStatus_X10()
        Static fail_cnt As Integer = 0
        Dim relaytype As Integer = 0
        Dim rtn As Boolean = False
        Dim cnt As Integer
        Dim Model As Integer

        ' esc_label is the immediate path for a closed port or a wrong model, and it unchecks auto
        ' update at once. err_label is the counted path that every later failure takes.
        If OpenSerialPort() = False Then GoTo esc_label
        FailCount = 0
        Show_Status1("Reading from Relay...", status_read_comm)

        ' Model is 1 for the expected relay and 2 for another model. relaytype records the 2 so
        ' that esc_label shows the wrong-relay text.
        For cnt = 0 To 5
            Model = check_model_X10()
            If Model = 1 Then
                rtn = True
                Exit For
            ElseIf Model = 2 Then
                relaytype = 1
                Exit For
            End If
        Next cnt
        If rtn = False Then
            If relaytype = 1 Then GoTo esc_label
            GoTo err_label
        End If

        rtn = False
        For cnt = 0 To 5
            ' Same frame as ReadStatus_X20, with RelayAddress converted to Byte explicitly.
            If SendSerialData(New Byte() {CType(RelayAddress, Byte), 3, &H0, &H10, &H0, &H1F, 0, 0}) = 1 Then
                rtn = True
                Comm_to_Status()
                Check_status_Limits()
                Exit For
            End If
        Next
        If rtn = False Then GoTo err_label

        ' Two record reads, starting at 0 and at 15; the first False jumps to err_label.
        For cnt = 0 To 15 Step 15
            If Read_EventRecord(cnt) = False Then GoTo err_label
        Next
        Check_RCRD_Limits()
        ' The X10 list covers only the first 30 slots, against 50 in the X20 list.
        RCRD_to_Display_X10()

        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If
        Status_to_Display_X10()
        Show_Status1("Read OK", status_read_comm)
        fail_cnt = 0
        Exit Sub

err_label:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If
        Show_Status1("Read Error", status_read_comm_fault)
        ' fail_cnt is Static, so it survives between calls. Three err_label failures with no
        ' success between make it 3 and uncheck auto update, and a good read sets it back to 0.
        fail_cnt = fail_cnt + 1
        If fail_cnt > 2 Then
            ctrAutoUpdate_X10.Checked = False
        End If
        Exit Sub

esc_label:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If
        If relaytype = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Read Error", status_read_comm_fault)
        End If
        ' When the box was checked, unchecking it raises ctrAutoUpdate_X10_CheckedChanged, which
        ' stops TimerX10 and enables the manual button again.
        ctrAutoUpdate_X10.Checked = False
    End Sub

    ''' <summary>
    ''' The interval box is in seconds and Interval in milliseconds, so 5 gives 5000. Checking also
    ''' reads at once rather than waiting a full interval, and the manual button stays disabled
    ''' while the timer runs. Either way, the choice is saved through to_Write_Window_settings.
    ''' </summary>
    Private Sub ctrAutoUpdate_X10_CheckedChanged(sender As Object, e As EventArgs) Handles ctrAutoUpdate_X10.CheckedChanged
        If ctrAutoUpdate_X10.Checked = True Then
            TimerX10.Interval = ctrAutoUpdateInterval_X10.Value * 1000
            TimerX10.Enabled = True
            BtnUpdateStatus_X10.Enabled = False
            ReadStatus_X10()
            AutoUpdate = 1
        Else
            TimerX10.Enabled = False
            BtnUpdateStatus_X10.Enabled = True
            AutoUpdate = 0
        End If
        to_Write_Window_settings("AutoUpdate")
    End Sub

    ''' <summary>
    ''' Raised requests run first, in a fixed order (clear selected, delete all, control trip), and
    ''' then the automatic read.
    ''' </summary>
    Private Sub TimerX10_Tick(sender As Object, e As EventArgs) Handles TimerX10.Tick
        If ClearSelectedRq <> 0 Then ClearSelected_X10()
        If DeleteAllRcrdRq <> 0 Then DeleteAllRCRD_X10()
        If ControlTripRq <> 0 Then ControlTrip_X10()

        ' The read is skipped while a command holds bypass_auto_update at 1 or another exchange
        ' has ReEntry set; the next tick tries again.
        If bypass_auto_update = 0 Then
            If ReEntry = 0 Then Call ReadStatus_X10()
        End If
    End Sub

    Private Sub btnDeleteSelectedRCRD_X10_Click(sender As Object, e As EventArgs) Handles btnDeleteSelectedRCRD_X10.Click
        ClearSelected_X10()
    End Sub

    Private Sub ClearSelected_X10()
        ' &HA00UI plus the slot number puts &H0A in the high byte and the slot in the low byte,
        ' the pair the X20 delete frame carries in bytes 4 and 5. For example, slot 7 gives &HA07.
        ' The row index maps through RCRD_Num_X10, which RCRD_to_Display_X10 built.
        Relay_Command(AddressOf check_model_X10, &HA00UI + RCRD_Num_X10(GridEX_AlarmRecX10.CurrentRow.RowIndex), ctrAutoUpdate_X10, AddressOf ReadStatus_X10, "Delete 1 Record OK", ClearSelectedRq)
    End Sub

    Private Sub btnDeleteAllRCRD_X10_Click(sender As Object, e As EventArgs) Handles btnDeleteAllRCRD_X10.Click
        DeleteAllRCRD_X10()
    End Sub

    Private Sub DeleteAllRCRD_X10()
        ' &HA00 is that value with a record number of 0, the delete-all form, passed with the same
        ' model check, box, reread routine and flag as the single delete.
        Relay_Command(AddressOf check_model_X10, &HA00, ctrAutoUpdate_X10, AddressOf ReadStatus_X10, "Clear All Command Sent", DeleteAllRcrdRq)
    End Sub

    Private Sub ctrSynTime_X10_CheckedChanged(sender As Object, e As EventArgs) Handles ctrSynTime_X10.CheckedChanged
        ' The X10 and MK2200L boxes both write the same SynTime field, so the box changed last
        ' decides the saved value; IIf gives 1 or 0.
        SynTime = IIf(ctrSynTime_X10.Checked, 1, 0)
        Write_Window_settings()
    End Sub

    Private Sub ctrSynTime_MK2200L_CheckedChanged(sender As Object, e As EventArgs) Handles ctrSynTime_MK2200L.CheckedChanged
        SynTime = IIf(ctrSynTime_MK2200L.Checked, 1, 0)
        Write_Window_settings()
    End Sub

    Private Sub ctrDateFormat_X10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrDateFormat_X10.SelectedIndexChanged
        ' The selected index becomes the format code, and show_date_time redraws both read fields
        ' with it.
        DateFormat = ctrDateFormat_X10.SelectedIndex
        show_date_time(ctrReadDate_X10, ctrReadTime_X10)
    End Sub

    Private Sub ctrTimeFormat_X10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrTimeFormat_X10.SelectedIndexChanged
        TimeFormat = ctrTimeFormat_X10.SelectedIndex
        show_date_time(ctrReadDate_X10, ctrReadTime_X10)
    End Sub

    Private Sub ctrChangeGrp_X10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrSettingGrp_X10.SelectedIndexChanged, ctrChangeGrp_X10.SelectedIndexChanged
        ' As on the other models, the setting group can be chosen only when "Menu" changes it.
        ctrSettingGrp_X10.Enabled = (ctrChangeGrp_X10.SelectedItem = "Menu")
        ' Label82 follows the group box, so both are greyed out together.
        Label82.Enabled = ctrSettingGrp_X10.Enabled
    End Sub

    ''' <summary>
    ''' Shows the fields of the input type chosen, as Set_to_Input_X10 shows those of the type read:
    ''' the contacts that Trip Reset resets, the timer delay of AUX1.
    ''' </summary>
    Private Sub ctrIp1Type_X10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ctrIp1Type_X10.SelectedIndexChanged
        Dim trip_reset As Boolean = (ctrIp1Type_X10.SelectedIndex = 1)
        ctrIp1Trip_X10.Visible = trip_reset
        ctrIp1Alarm_X10.Visible = trip_reset
        ctrIp1OutputContact_X10.Visible = trip_reset
        ' Index 1 alone shows the trip-reset fields and index 6 alone the timer delay. An index of
        ' -1, when nothing is selected, hides both sets.
        lblTimerDelay_X10.Visible = (ctrIp1Type_X10.SelectedIndex = 6)
        ctrIp1TimerDelay_X10.Visible = lblTimerDelay_X10.Visible
    End Sub

    ''' <summary>
    ''' Steps the X10 delays as the input delays of the other models are stepped. Each box keeps its
    ''' value from before the change in its Tag, where those handlers keep it in a Static.
    ''' </summary>
    Private Sub nudTimeDelay_X10_ValueChanged(sender As Object, e As EventArgs) Handles nudTimeDelay_G1_P1_X10.ValueChanged, nudTimeDelay_G1_P2_X10.ValueChanged, _
            nudTimeDelay_G2_P1_X10.ValueChanged, nudTimeDelay_G2_P2_X10.ValueChanged, ctrIp1TCSDelay_X10.ValueChanged, ctrIp1TimerDelay_X10.ValueChanged
        Dim box As NumericUpDown = sender
        ' Tag is Nothing before the first change, and CSng turns that into 0, so the first step is
        ' taken from 0.
        VarStep(CSng(box.Tag), box.Value, box.Increment)
        ' The number of decimal places is recomputed from the new value on each change, as
        ' DecimalPoint returns it.
        box.DecimalPlaces = DecimalPoint(box.Value)
        box.Tag = box.Value
    End Sub

#End Region

End Class
