' Handles the MK2200L and X30 relay screens: it broadcasts the PC clock, formats read dates and
' times in three layouts, adjusts up-down steps and decimal places for settings, reads X30 status
' and event records into a grid, and sends single-register commands such as resets, record deletes
' and remote trips. Every read or command opens the port, retries a model check up to six times,
' sends its frame up to six times, then rereads or reports status. ReEntry makes a command wait in
' a request flag while another exchange runs, and bypass_auto_update stays set during a command.
' key_pressed passes from KeyPress handlers to VarStep, and RCRD_Num_X30 maps grid rows back to
' record numbers.
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread
Imports System.Globalization

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Broadcasts the PC clock with Modbus function 0x10 to address 0, the broadcast address,
    ''' writing four registers from 0x0206. Each pass rebuilds the frame from a fresh clock reading,
    ''' and the frame is sent six times in a row. The loop stops early only when a send does not
    ''' return 1. Auto update is stopped before sending and is not restarted here.
    ''' </summary>
    Private Sub btnSynAllRelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_MK2200L.Click

        Dim stat_addrl As Byte
        Dim stat_addrh As Byte
        Dim rtn As Boolean
        Dim sendbuff() As Byte
        Dim now_time As Date

        Dim cnt As Integer = 0

        ' A port that fails to open goes straight to the error message, before the cursor is
        ' changed.
        If OpenSerialPort() = False Then GoTo err_label

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()
        For cnt = 0 To 5

            ' The frame has 17 bytes: address, function, start register 0x0206, register count 4,
            ' byte count 8, eight data bytes and two CRC bytes. Byte 7 is never set, so the first
            ' register carries 0 in its high byte and the year offset in its low byte.
            sendbuff = New Byte(16) {}
            sendbuff(0) = 0
            sendbuff(1) = &H10
            sendbuff(2) = &H2
            sendbuff(3) = &H6
            sendbuff(4) = 0
            sendbuff(5) = &H4
            sendbuff(6) = 8

            now_time = Now
            ' The year goes as an offset from 2000, and a clock set earlier than 2000 is sent as
            ' year 10.
            If now_time.Year < 2000 Then
                sendbuff(8) = 10
            Else
                sendbuff(8) = CType(now_time.Year - 2000, Byte)
            End If


            sendbuff(9) = now_time.Month
            sendbuff(10) = now_time.Day
            sendbuff(11) = now_time.Hour
            sendbuff(12) = now_time.Minute

            ' Seconds and milliseconds travel as one count of milliseconds into the minute, at
            ' most 59999, so the count fits the 16 bits of bytes 13 and 14: 12:34:56.789 gives
            ' 56789.
            Split_Int(CType(now_time.Second * 1000 + now_time.Millisecond, UInt32), stat_addrh, stat_addrl)
            sendbuff(13) = stat_addrh
            sendbuff(14) = stat_addrl


            'CRC
            sendbuff(15) = 0
            sendbuff(16) = 0

            rtn = True
            ' rtn is set to True on each pass, so after the loop it is False only if a send failed
            ' and ended the loop.
            If SendSerialData2(sendbuff) <> 1 Then
                rtn = False
                Exit For
            End If
        Next cnt
        Me.Cursor = Cursors.Default
        If rtn = False Then GoTo err_label
        Show_Status1("Synchronize date && time command sent", status_read_comm)
        Exit Sub
err_label:
        Show_Status1("Write Error", status_read_comm_fault)


    End Sub

    Private Sub ctrDateFormat_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrDateFormat_MK2200L.SelectedIndexChanged

        ' DateFormat chooses the layout in show_date_time: index 0 is day/month/year, 1 is
        ' month/day/year, and any other index uses the Persian calendar. The labels are redrawn
        ' from the last values read.
        DateFormat = CType(ctrDateFormat_MK2200L.SelectedIndex, UInt32)
        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
    End Sub

    Private Function getPersianDateYYYY_MM_DD(ByVal JulianDate As Date) As String
        Return getPersianDateYYYY_MM_DD(JulianDate.Year, JulianDate.Month, JulianDate.Day)
    End Function


    ''' <summary>
    ''' Treats the three parts as a Gregorian date and converts it with PersianCalendar. The month
    ''' number is parsed into a pMonth value, so String.Format prints that member's name, giving
    ''' year, month name and day separated by spaces. Parts that make no valid date throw from the
    ''' Date constructor.
    ''' </summary>
    Private Function getPersianDateYYYY_MM_DD(ByVal read_year As Object, ByVal read_month As Object, ByVal read_day As Object) As String
        Dim JulianDate As Date = New Date(read_year, read_month, read_day)
        Dim c As PersianCalendar = New PersianCalendar

        Return String.Format("{0} {1} {2}", c.GetYear(JulianDate), [Enum].Parse(GetType(Global_Module.pMonth), c.GetMonth(JulianDate)), c.GetDayOfMonth(JulianDate))

    End Function

    ''' <summary>
    ''' Formats the form-level read_year to read_sec values into the two labels according to
    ''' DateFormat and TimeFormat. When read_year is 0 both strings stay empty, so the labels are
    ''' cleared instead of keeping an earlier reading.
    ''' </summary>
    Private Sub show_date_time(ByVal dateControl As Label, ByVal timeControl As Label)

        Dim read_time12 As Integer

        Dim read_date_f As String = ""
        Dim read_time_f As String = ""

        Dim read_time_a As String = ""

        If read_year <> 0 Then ' read_year = 0 means no date time information

            If DateFormat = 0 Then
                ' "0#" pads each part to at least two digits: day 5, month 3, year 24 gives
                ' 05/03/24.
                read_date_f = Format(read_day, "0#") & "/" & Format(read_month, "0#") & "/" & Format(read_year, "0#")
            ElseIf DateFormat = 1 Then
                read_date_f = Format(read_month, "0#") & "/" & Format(read_day, "0#") & "/" & Format(read_year, "0#")
            Else

                ' This is the same Persian conversion as getPersianDateYYYY_MM_DD, done inline.
                Dim JulianDate As Date = New Date(read_year, read_month, read_day)
                Dim calendar As PersianCalendar = New PersianCalendar

                read_date_f = String.Format("{0} {1} {2}", calendar.GetYear(JulianDate), [Enum].Parse(GetType(Global_Module.pMonth), calendar.GetMonth(JulianDate)), calendar.GetDayOfMonth(JulianDate))

            End If


            read_time12 = read_hour
            ' TimeFormat 0 is 12-hour: hour 13 becomes 1 PM, 12 stays 12 PM and 0 becomes 12 AM.
            ' Any other TimeFormat keeps the 24-hour hour with no suffix.
            If TimeFormat = 0 Then
                If read_time12 >= 12 Then ' PM or P
                    If read_time12 > 12 Then read_time12 -= 12
                    read_time_a = " PM" ' or P

                Else
                    If read_time12 = 0 Then read_time12 = 12
                    read_time_a = " AM" ' or A

                End If
            End If

            read_time_f = Format(read_time12, "0#") & ":" & Format(read_minute, "0#") & ":" & Format(read_sec, "0#") & read_time_a


        End If

        dateControl.Text = read_date_f
        timeControl.Text = read_time_f


    End Sub

    Private Sub ctrTimeFormat_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrTimeFormat_MK2200L.SelectedIndexChanged

        TimeFormat = CType(ctrTimeFormat_MK2200L.SelectedIndex, UInt32)
        show_date_time(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
    End Sub

    ''' <summary>
    ''' Both combo boxes are wired here. The setting-group picker and its label can be used only
    ''' while the change-group selection is "Menu".
    ''' </summary>
    Private Sub ctrChangeGrp_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrSettingGrp_MK2200L.SelectedIndexChanged, ctrChangeGrp_MK2200L.SelectedIndexChanged


        If ctrChangeGrp_MK2200L.SelectedItem = "Menu" Then
            ctrSettingGrp_MK2200L.Enabled = True
            lblSettingGroup.Enabled = True
        Else
            ctrSettingGrp_MK2200L.Enabled = False
            lblSettingGroup.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The Static value lasts between events, so VarStep can see which way the value moved. Value
    ''' and Increment are properties passed ByRef, so VB writes VarStep's adjusted value and step
    ''' back into the control when the call returns.
    ''' </summary>
    Private Sub ctrCLPUDelay_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrCLPUDelay_MK2200L.ValueChanged
        Static prev_CLPUDelay_MK2200L As Single
        Call VarStep(prev_CLPUDelay_MK2200L, ctrCLPUDelay_MK2200L.Value, ctrCLPUDelay_MK2200L.Increment)
        ctrCLPUDelay_MK2200L.DecimalPlaces = DecimalPoint(CType(ctrCLPUDelay_MK2200L.Value, Single))
        prev_CLPUDelay_MK2200L = CType(ctrCLPUDelay_MK2200L.Value, Single)
    End Sub

    ''' <summary>
    ''' Returns the decimal places to show for a value: two below 1, one from 1 to under 20, and
    ''' none from 20 to under 1000. Values of 1000 and up assign nothing and return the Integer
    ''' default, which is also 0.
    ''' </summary>
    Public Function DecimalPoint(ByVal value As Single) As Integer
        If value < 1 Then
            DecimalPoint = 2
        ElseIf value < 20 Then
            DecimalPoint = 1
        ElseIf value < 1000 Then
            DecimalPoint = 0
        Else
            'No Action
        End If
    End Function

    ''' <summary>
    ''' Gives an up-down control a step that grows with the value: 0.01 below 1, 0.1 from 1 to 20,
    ''' and 1 above 20. At exactly 1 or 20 the step depends on direction, so rising from 20 steps by
    ''' 1 and falling steps by 0.1. An unchanged value counts as falling.
    ''' </summary>
    Private Sub VarStep(ByVal old_value As Single, ByRef new_value As Single, ByRef step_size As Single)

        Dim direction As Integer
        If new_value > old_value Then
            direction = 1
        Else
            direction = 0
        End If


        ' This applies only when the change did not come from typing: leaving 1 or 20 by an arrow
        ' step lands on the grid of the side it moves to. Stepping down from 20 with step 1 gives
        ' 19, corrected to 19.9. Stepping down from 1 with step 0.1 gives 0.9, corrected to 0.99.
        If key_pressed = 0 Then
            If old_value = 1 Then
                If new_value < 1 Then
                    new_value = 0.99
                Else
                    new_value = 1.1
                End If
            ElseIf old_value = 20 Then
                If new_value < 20 Then
                    new_value = 19.9
                Else
                    new_value = 21
                End If
            End If

        Else
            ' A typed value keeps what was typed, and the flag set by a KeyPress handler is used
            ' up by this one change.
            key_pressed = 0
        End If

        ' The step is chosen from the value after any correction above, so 0.99 gets 0.01 and 21
        ' gets 1.
        If new_value > 20 Then
            step_size = 1
        ElseIf new_value = 20 Then
            If direction = 1 Then
                step_size = 1
            Else
                step_size = 0.1
            End If
        ElseIf new_value > 1 Then
            step_size = 0.1
        ElseIf new_value = 1 Then
            If direction = 1 Then
                step_size = 0.1
            Else
                step_size = 0.01
            End If
        Else
            step_size = 0.01
        End If

    End Sub

    ''' <summary>
    ''' VarStep for a CT primary (whole amperes, 1 to 10000): the step is 1 below 100, 5 from 100
    ''' to 1000 and 50 above 1000, so ratings such as 125, 750 and 1250 stay reachable. At exactly
    ''' 100 or 1000 the step depends on direction, so the next step goes to the right grid, and
    ''' when the change came from arrow stepping (no key typed), leaving 100 or 1000 lands on the
    ''' grid of the side it moves to: 100 stepped down gives 99, not 95, and 1000 stepped up gives
    ''' 1050. An unchanged value counts as downward.
    ''' </summary>
    Private Sub CTStep(ByVal old_value As Integer, ByRef new_value As Integer, ByRef step_size As Integer)

        ' The lower grid's step is read at old_value - 1, so 100 stepped down uses CTGrid(99) = 1
        ' and 1000 stepped down uses CTGrid(999) = 5, giving 995. A typed change skips this and
        ' clears the key flag instead.
        If key_pressed = 0 Then
            If (old_value = 100 Or old_value = 1000) And new_value <> old_value Then
                If new_value < old_value Then
                    new_value = old_value - CTGrid(old_value - 1)
                Else
                    new_value = old_value + CTGrid(old_value)
                End If
            End If
        Else
            key_pressed = 0
        End If

        ' Rising takes the grid at the new value, and falling takes the grid just below it. At 995
        ' rising the step is 5, which reaches 1000. From there the next rising step is 50 and a
        ' falling one is 5.
        If new_value > old_value Then
            step_size = CTGrid(new_value)
        Else
            step_size = CTGrid(new_value - 1)
        End If

    End Sub

    ''' <summary>
    ''' Puts a CT primary on the step grid CTStep uses at that value, rounding half up: a typed 1234
    ''' becomes 1250 and 152 becomes 150.
    ''' </summary>
    Private Sub StepRound(ByRef value As Integer)
        ' The grid is read from the unrounded value, so 998 uses step 5 and rounds to 1000.
        ' Integer division truncates, which acts as a floor for these positive values.
        Dim step_size As Integer = CTGrid(value)
        value = ((value + step_size \ 2) \ step_size) * step_size
    End Sub

    ''' <summary>
    ''' The CT primary step at a value: 1 below 100, 5 below 1000, 50 from 1000 up.
    ''' </summary>
    Private Function CTGrid(ByVal value As Integer) As Integer
        If value < 100 Then Return 1
        If value < 1000 Then Return 5
        Return 50
    End Function

    Private Sub ctrDmdYes_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrDmdYes_MK2200L.CheckedChanged

        ' The demand threshold and delay, with their labels, can be edited only while the demand
        ' option is Yes.
        If ctrDmdYes_MK2200L.Checked = True Then
            lbl_ldemand.Enabled = True
            ctrIdmdThreshold_MK2200L.Enabled = True
            lbl_xln.Enabled = True
            lbl_tldemand.Enabled = True
            ctrtIdmdDly_MK2200L.Enabled = True
            lbl_sec.Enabled = True
        Else
            lbl_ldemand.Enabled = False
            ctrIdmdThreshold_MK2200L.Enabled = False
            lbl_xln.Enabled = False
            lbl_tldemand.Enabled = False
            ctrtIdmdDly_MK2200L.Enabled = False
            lbl_sec.Enabled = False

        End If

    End Sub

    Private Sub ctrIdmdThreshold_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIdmdThreshold_MK2200L.ValueChanged
        Static prev_IdmdThreshold_MK2200L As Single
        ' This uses the same stepping and precision handling as the CLPU delay control, with its
        ' own Static previous value.
        Call VarStep(prev_IdmdThreshold_MK2200L, ctrIdmdThreshold_MK2200L.Value, ctrIdmdThreshold_MK2200L.Increment)
        ctrIdmdThreshold_MK2200L.DecimalPlaces = DecimalPoint(CType(ctrIdmdThreshold_MK2200L.Value, Single))
        prev_IdmdThreshold_MK2200L = CType(ctrIdmdThreshold_MK2200L.Value, Single)
    End Sub

    Private Sub ctrtIdmdDly_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrtIdmdDly_MK2200L.ValueChanged
        Static prev_tIdmdDly_MK2200L As Single
        ' This uses the same stepping and precision handling as the CLPU delay control, with its
        ' own Static previous value.
        Call VarStep(prev_tIdmdDly_MK2200L, ctrtIdmdDly_MK2200L.Value, ctrtIdmdDly_MK2200L.Increment)
        ctrtIdmdDly_MK2200L.DecimalPlaces = DecimalPoint(CType(ctrtIdmdDly_MK2200L.Value, Single))
        prev_tIdmdDly_MK2200L = CType(ctrtIdmdDly_MK2200L.Value, Single)
    End Sub

    Private Sub setDateFormat()
        Dim relaytype As Integer = 0
        Dim reltn1 As Integer
        Dim rtn As Boolean = False
        Dim cnt As Integer

        ' Tries the model check up to six times. A reply of 1 is a match and runs check_model, 2
        ' is a different relay and stops at once, and any other reply retries.
        For cnt = 0 To 5
            reltn1 = checkModel()
            If reltn1 = 1 Then
                rtn = True
                relaytype = 0
                check_model()
                Exit For
            ElseIf reltn1 = 2 Then
                relaytype = 1
                Exit For
            End If
        Next

        If rtn = False Then
            If relaytype = 1 Then
                Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Else
                Show_Status1("Read Error", status_read_comm_fault)
            End If
        End If

        ' This runs even after a failed check, on whatever Device_code is held, and it selects the
        ' Persian layout for that one code.
        If Device_code = "00020110" Then
            DateFormat = 2
        End If

    End Sub

    Private Sub BtnUpdateStatus_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateStatus_MK2200L.Click
        ' Ignored while ReEntry is nonzero, so a click cannot start a read during another
        ' exchange.
        If ReEntry = 0 Then
            ReadStatus_MK2200L()
        End If
    End Sub
    Private Sub btnRstMaxAvg_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRstMaxAvg_MK2200L.Click
        RstMaxAvg_MK2200L()

    End Sub

    Private Sub ctrAutoUpdate_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_X30.CheckedChanged

        ' Checking starts Timer2 at the interval in seconds converted to milliseconds, disables
        ' the manual button and reads once straight away. Unchecking stops the timer.
        ' ReadStatus_X30 unchecks this box itself after failures, which runs this handler and
        ' stops the timer. Either way the choice is saved.
        If ctrAutoUpdate_X30.Checked = True Then
            Timer2.Interval = ctrAutoUpdateInterval_X30.Value * 1000
            Timer2.Enabled = True
            BtnUpdateStatus_X30.Enabled = False
            ReadStatus_X30()
            AutoUpdate = 1
        Else
            Timer2.Enabled = False
            BtnUpdateStatus_X30.Enabled = True
            AutoUpdate = 0
        End If


        to_Write_Window_settings("AutoUpdate")
    End Sub
    Private Sub BtnUpdateStatus_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateStatus_X30.Click
        If ReEntry = 0 Then
            ReadStatus_X30()
        End If
    End Sub

    ''' <summary>
    ''' Reads the X30 in a fixed order: model check, status block, event records, then display.
    ''' fail_cnt is Static, so failures in a row are counted across calls, including timer calls. It
    ''' resets only after a full successful read.
    ''' </summary>
    Private Sub ReadStatus_X30()


        Static fail_cnt As Integer = 0

        Dim read_index As Integer
        Dim Model As Integer
        Dim relaytype As Integer = 0
        Dim rtn As Boolean

        Dim sendbuff() As Byte
        Dim cnt As Integer

        If OpenSerialPort() = False Then GoTo esc_label
        FailCount = 0
        Show_Status1("Reading from Relay...", status_read_comm)

        rtn = False
        ' 1 is the expected model. 2 is another relay type: it ends the retries at once and takes
        ' the path that also turns auto update off.
        For cnt = 0 To 5
            Model = check_model_X30()
            If Model = 1 Then  'MULTILIN_MODE 
                rtn = True
                relaytype = 0 'MULTILIN
                Exit For

            ElseIf Model = 2 Then
                relaytype = 1 'esclar
                Exit For
            End If
        Next cnt
        If rtn = False Then
            If relaytype = 1 Then 'esclar
                GoTo esc_label
            Else
                GoTo err_label
            End If
        End If

        rtn = False
        For cnt = 0 To 5

            ' Modbus function 3 reads 0x1F (31) registers from 0x0010, with the CRC bytes left as
            ' zeros in the buffer. On a reply the status is decoded and checked before any record
            ' is read.
            sendbuff = New Byte(7) {}
            sendbuff(0) = CType(RelayAddress, Byte)
            sendbuff(1) = 3
            sendbuff(2) = &H0
            sendbuff(3) = &H10
            sendbuff(4) = &H0
            sendbuff(5) = &H1F
            'crc 
            sendbuff(6) = &H0
            sendbuff(7) = &H0
            If SendSerialData(sendbuff) = 1 Then
                rtn = True
                Comm_to_Status()
                Check_status_Limits()
                Exit For
            End If

        Next
        If rtn = False Then


            GoTo err_label

        End If

        ' Records are forced to be read when status bit 0x4000 is set, or when 0x2000 and 0x8000
        ' are both set. Bit 0x2000 without 0x8000 leaves the flag 0 even if 0x4000 is set.
        Force_read_rcrd = 0
        If (RlyStatus And &H2000) <> 0 Then
            If (RlyStatus And &H8000) <> 0 Then
                Force_read_rcrd = 1
            End If

        ElseIf (RlyStatus And &H4000) <> 0 Then
            Force_read_rcrd = 1

        End If

        ' Step 15 makes exactly two reads, at index 0 and 15, and either one failing aborts the
        ' whole read as an error.
        For read_index = 0 To 15 Step 15

            rtn = Read_EventRecord(read_index)
            If rtn = False Then
                GoTo err_label
            End If

        Next

        Check_RCRD_Limits()
        RCRD_to_Display_X30()

        ' A forced stop still reports Read OK, but it skips the status display and leaves fail_cnt
        ' as it was.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If

        Status_to_Display_X30()

        Show_Status1("Read OK", status_read_comm)

        fail_cnt = 0
        Exit Sub

' A communication failure adds to fail_cnt, and the third in a row turns auto update off.
err_label:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If
        Show_Status1("Read Error", status_read_comm_fault)
        fail_cnt = fail_cnt + 1
        If fail_cnt > 2 Then
            ctrAutoUpdate_X30.Checked = False
        End If
        Exit Sub

' Reached when the port will not open or the relay is the wrong type. Unlike err_label, this path
' turns auto update off at once.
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

        ctrAutoUpdate_X30.Checked = False
        Exit Sub

    End Sub
    ''' <summary>
    ''' Holds the record number, 1 to 30, of each displayed row in row order. Empty slots and rows
    ''' whose timestamp could not be built are skipped, so a row index is not the slot index.
    ''' ClearSelected_X30 uses this list to turn the selected row into the number it sends.
    ''' </summary>
    Private RCRD_Num_X30 As New System.Collections.Generic.List(Of Byte)
    ''' <summary>
    ''' Rebuilds the alarm grid from the 30 record slots, skipping slots whose code is 0. It then
    ''' sets the delete and export controls from the grid's new state.
    ''' </summary>
    Private Sub RCRD_to_Display_X30()

        Dim record_as_second As Integer
        Dim mystr As String
        Dim cnt As Integer
        Dim table As New DataTable()
        Dim date_listvew As Date


        table.Clear()
        table.Columns.Clear()
        table.Columns.Add("Records", GetType(String))
        RCRD_Num_X30.Clear()

        For cnt = 0 To 29
            If RCRD_code(cnt) <> 0 Then
                ' Numbers 1 to 9 get a leading space so they line up with the two-digit numbers.
                If cnt < 9 Then mystr = " " & cnt + 1 & ". " Else mystr = cnt + 1 & ". "

                Try
                    ' RCRD_mSecond is milliseconds into the minute. Subtracting 499.5 before the
                    ' rounding Integer conversion turns it into a floor division: 56789 gives
                    ' 56.2895, so 56 s and 789 ms, and 56000 gives 55.5005, so 56 s and 0 ms. The
                    ' .5 offset means no value falls on a tie.
                    record_as_second = CType((RCRD_mSecond(cnt) - 499.5) / 1000, Integer)
                    ' An impossible date or time throws here, and the Catch drops that record from
                    ' the list without a message.
                    date_listvew = New Date(RCRD_Year(cnt) + 2000, RCRD_Month(cnt), RCRD_Day(cnt), RCRD_Hour(cnt), RCRD_Minute(cnt), record_as_second, RCRD_mSecond(cnt) - record_as_second * 1000)
                    mystr &= date_listvew.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                    mystr &= RECORD_CODE(RCRD_code(cnt))

                    ' Codes 21 and 22 flag a trip in bit 0x8000. Codes 1 to 6 and 32 name phases
                    ' from bits 0 to 2, and codes 28 and 29 name outputs R1 to R4 from bits 0 to
                    ' 3. A value of 0x0005 on code 3 adds " L1 L3".
                    If RCRD_code(cnt) = 21 Or RCRD_code(cnt) = 22 Then
                        If (RCRD_value(cnt) And &H8000) <> 0 Then
                            mystr &= " Trip"
                        End If

                    ElseIf RCRD_code(cnt) = 1 Or RCRD_code(cnt) = 2 Or RCRD_code(cnt) = 3 Or RCRD_code(cnt) = 4 Or RCRD_code(cnt) = 5 Or RCRD_code(cnt) = 6 Or RCRD_code(cnt) = 32 Then
                        If (RCRD_value(cnt) And &H1) <> 0 Then
                            mystr &= " L1"
                        End If

                        If (RCRD_value(cnt) And &H2) <> 0 Then
                            mystr &= " L2"
                        End If

                        If (RCRD_value(cnt) And &H4) <> 0 Then
                            mystr &= " L3"
                        End If
                    ElseIf RCRD_code(cnt) = 28 Or RCRD_code(cnt) = 29 Then

                        If (RCRD_value(cnt) And &H1) <> 0 Then
                            mystr &= " R1"
                        End If

                        If (RCRD_value(cnt) And &H2) <> 0 Then
                            mystr &= " R2"
                        End If

                        If (RCRD_value(cnt) And &H4) <> 0 Then
                            mystr &= " R3"
                        End If

                        If (RCRD_value(cnt) And &H8) <> 0 Then
                            mystr &= " R4"
                        End If
                    End If

                    ' Both lists grow together, and only once the text is complete, so
                    ' RCRD_Num_X30 stays in step with the table rows.
                    table.Rows.Add(mystr)
                    RCRD_Num_X30.Add(CByte(cnt + 1))

                Catch ex As Exception

                End Try

            End If
        Next

        GridEX_AlarmRecX30.SetDataBinding(table, "")

        GridEX_AlarmRecX30.MoveFirst()
        GridEX_AlarmRecX30.Focus()

        ' The delete-selected button and menu item need a current row that is also selected.
        ' Delete-all and export need at least one row.
        If GridEX_AlarmRecX30.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_X30.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecX30.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_X30.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_X30.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If

        If GridEX_AlarmRecX30.RecordCount > 0 Then
            btnDeleteAllRCRD_X30.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_X30.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub

    Private Sub ctrAutoUpdateInterval_X30_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrAutoUpdateInterval_X30.KeyPress
        ' Marks the next ValueChanged as typed, so VarStep keeps the entered value instead of
        ' snapping it off the 1 and 20 boundaries.
        key_pressed = 1
    End Sub

    Private Sub ctrAutoUpdateInterval_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdateInterval_X30.ValueChanged
        Static prev_AutoUpdateInterval_X30 As Single
        Call VarStep(prev_AutoUpdateInterval_X30, ctrAutoUpdateInterval_X30.Value, ctrAutoUpdateInterval_X30.Increment)
        ctrAutoUpdateInterval_X30.DecimalPlaces = DecimalPoint(CType(ctrAutoUpdateInterval_X30.Value, Single))
        prev_AutoUpdateInterval_X30 = CType(ctrAutoUpdateInterval_X30.Value, Single)
        ' The interval is in seconds and the timer in milliseconds, so 2.5 gives 2500. Timer2 gets
        ' the new interval whether or not auto update is on.
        Timer2.Interval = ctrAutoUpdateInterval_X30.Value * 1000
        to_Write_Window_settings("Interval")
    End Sub
    Private Sub ctrAutoUpdateInterval_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrAutoUpdateInterval_MK2200L.KeyPress
        ' Marks the next ValueChanged as typed, as for the X30 interval control.
        key_pressed = 1
    End Sub
    Private Sub ctrAutoUpdateInterval_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdateInterval_MK2200L.ValueChanged
        Static prev_AutoUpdateInterval_MK2200L As Single
        Call VarStep(prev_AutoUpdateInterval_MK2200L, ctrAutoUpdateInterval_MK2200L.Value, ctrAutoUpdateInterval_MK2200L.Increment)
        ctrAutoUpdateInterval_MK2200L.DecimalPlaces = DecimalPoint(CType(ctrAutoUpdateInterval_MK2200L.Value, Single))
        prev_AutoUpdateInterval_MK2200L = CType(ctrAutoUpdateInterval_MK2200L.Value, Single)
        ' This works like the X30 interval, but sets Timer1.
        Timer1.Interval = ctrAutoUpdateInterval_MK2200L.Value * 1000
        to_Write_Window_settings("Interval")

    End Sub

    Private Sub btnRstMaxAvg_X30_Click(sender As Object, e As EventArgs) Handles btnRstMaxAvg_X30.Click
        RstMaxAvg_X30()
    End Sub

    Private Sub RstMaxAvg_X30()

        Dim cnt As Integer
        Dim rtn As Boolean
        Dim sendbuff() As Byte
        Dim Model As Integer
        Dim relaytype As Integer = 0
        ' While ReEntry is nonzero the request is left in ResetMaxAvgRq only if auto update is on,
        ' and otherwise it is dropped.
        If ReEntry <> 0 Then
            If ctrAutoUpdate_X30.Checked Then
                ResetMaxAvgRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo err_label
        ' bypass_auto_update stays 1 from here until either exit clears it.
        bypass_auto_update = 1
        FailCount = 0

        rtn = False
        For cnt = 0 To 5
            Model = check_model_X30()
            If Model = 1 Then  'MULTILIN_MODE 
                rtn = True
                relaytype = 0 'MULTILIN
                Exit For

            ElseIf Model = 2 Then
                relaytype = 1 'esclar
                Exit For
            End If
        Next cnt

        ' Only model 1 goes on; relaytype only decides which message the error path shows.
        If rtn = False Then
            GoTo err_label
        End If


        rtn = False
        For cnt = 0 To 5
            sendbuff = New Byte(7) {}
            sendbuff(0) = CType(RelayAddress, Byte)
            ' Function 6 writes 0x0500 to register 0x0100.
            sendbuff(1) = 6 '06 write function
            sendbuff(2) = &H1
            sendbuff(3) = &H0
            sendbuff(4) = &H5 ' data upper
            sendbuff(5) = &H0 ' data low
            'crc 
            sendbuff(6) = &H0
            sendbuff(7) = &H0

            If SendSerialData(sendbuff) = 1 Then
                rtn = True
                Exit For
            End If
        Next
        If rtn = False Then
            GoTo err_label
        End If

        ' Unlike the single-record delete, this rereads the status even when auto update is on.
        ReadStatus_X30()

        Show_Status1("Reset Maximum && Average OK", status_read_comm)

        bypass_auto_update = 0
        ResetMaxAvgRq = 0
        Exit Sub

err_label:
        If relaytype = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If

        bypass_auto_update = 0
        ResetMaxAvgRq = 0
        Exit Sub

    End Sub

    Private Sub btnDeleteSelectedRCRD_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_X30.Click
        ' The button state is refreshed after the delete attempt, whatever its outcome.
        ClearSelected_X30()
        enabledAlarmButton_X30()
    End Sub

    ''' <summary>
    ''' Deletes the record shown in the grid's current row, so a current row must exist.
    ''' RCRD_to_Display_X30 enables the button only when the current row is selected.
    ''' </summary>
    Private Sub ClearSelected_X30()
        Dim relaytype As Integer = 0
        Dim rtn As Boolean
        Dim sendbuff() As Byte
        Dim cnt As Integer
        Dim Model As Integer
        If ReEntry <> 0 Then
            If ctrAutoUpdate_X30.Checked Then
                ClearSelectedRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort() = False Then GoTo err_label
        bypass_auto_update = 1
        FailCount = 0

        rtn = False
        For cnt = 0 To 5
            Model = check_model_X30()
            If Model = 1 Then  'MULTILIN_MODE 
                rtn = True
                relaytype = 0 'MULTILIN
                Exit For

            ElseIf Model = 2 Then
                relaytype = 1 'esclar
                Exit For
            End If
        Next cnt
        If rtn = False Then
            GoTo err_label
        End If

        rtn = False
        For cnt = 0 To 5

            sendbuff = New Byte(7) {}
            sendbuff(0) = CType(RelayAddress, Byte)
            sendbuff(1) = 6 '06 write function
            sendbuff(2) = &H1
            sendbuff(3) = &H0
            sendbuff(4) = &HA ' data upper
            ' The low byte carries the record number of the selected row, so record 3 sends 0x0A03.
            ' A low byte of 0 deletes all records.
            sendbuff(5) = RCRD_Num_X30(GridEX_AlarmRecX30.CurrentRow.RowIndex) ' data low
            'crc 
            sendbuff(6) = &H0
            sendbuff(7) = &H0

            ' Model is reused for the reply code. A reply of 80 counts as an answer, so the
            ' retries stop, but it is reported below as a failed delete.
            Model = SendSerialData(sendbuff)
            If Model = 1 Or Model = 80 Then
                rtn = True
                Exit For
            End If
        Next
        If rtn = False Then
            GoTo err_label
        End If

        ClearSelectedRq = 0
        bypass_auto_update = 0
        If Model = 80 Then
            Show_Status1("Delete Record Failed", status_read_comm_fault)
            Exit Sub
        Else

            ' On success the status is reread only when auto update is off, since the timer
            ' refreshes the list otherwise.
            If Not ctrAutoUpdate_X30.Checked Then
                ReadStatus_X30()
            End If
            Show_Status1("Delete 1 Record OK", status_read_comm)
            Exit Sub
        End If

err_label:
        If relaytype = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If

        bypass_auto_update = 0
        ClearSelectedRq = 0
        Exit Sub

    End Sub

    Private Sub btnDeleteAllRCRD_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_X30.Click
        DeleteAllRCRD_X30()
    End Sub

    ''' <summary>
    ''' Follows the same sequence as ClearSelected_X30 with record number 0. Here any reply other
    ''' than 1 is retried, and the status is always reread afterwards.
    ''' </summary>
    Private Sub DeleteAllRCRD_X30()
        Dim relaytype As Integer = 0
        Dim rtn As Boolean
        Dim sendbuff() As Byte
        Dim cnt As Integer
        Dim Model As Integer

        If ReEntry <> 0 Then
            If ctrAutoUpdate_X30.Checked Then
                DeleteAllRcrdRq = 1
            End If
            Exit Sub
        End If


        If OpenSerialPort() = False Then GoTo err_label
        bypass_auto_update = 1
        FailCount = 0

        rtn = False
        For cnt = 0 To 5
            Model = check_model_X30()
            If Model = 1 Then  'MULTILIN_MODE 
                rtn = True
                relaytype = 0 'MULTILIN
                Exit For

            ElseIf Model = 2 Then
                relaytype = 1 'esclar
                Exit For
            End If
        Next cnt
        If rtn = False Then
            GoTo err_label
        End If

        rtn = False
        For cnt = 0 To 5

            sendbuff = New Byte(7) {}
            sendbuff(0) = CType(RelayAddress, Byte)
            sendbuff(1) = 6 '06 write function
            sendbuff(2) = &H1
            sendbuff(3) = &H0
            sendbuff(4) = &HA ' data upper
            sendbuff(5) = &H0 ' data low
            'crc 
            sendbuff(6) = &H0
            sendbuff(7) = &H0
            If SendSerialData(sendbuff) = 1 Then
                rtn = True
                Exit For
            End If

        Next
        If rtn = False Then
            GoTo err_label
        End If

        ReadStatus_X30()
        Show_Status1("Clear All Command Sent", status_read_comm)

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
        Exit Sub

err_label:
        If relaytype = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If

        bypass_auto_update = 0
        DeleteAllRcrdRq = 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes one command to the relay's command register 0x0100 with function 6, as the X30 and
    ''' X20 routines above do: 0x04xx resets the thermal state, 0x05xx the maximum and average
    ''' values, 0x0Axx deletes the alarm record in the low byte (0 for all), and 0x01xx trips the
    ''' relay. While another exchange runs, the command waits in its request flag for the status
    ''' tab's timer when auto update is on. The model is checked first, and the status is read
    ''' again afterwards unless the timer is about to do it.
    ''' </summary>
    Private Sub Relay_Command(ByVal check_model As Func(Of Integer), ByVal command As UInteger, ByVal auto_update As CheckBox, _
                              ByVal read_status As Action, ByVal ok_text As String, ByRef request As Integer)
        Dim rtn As Boolean = False
        Dim relaytype As Integer = 0
        Dim reply As Integer = 0
        Dim cnt As Integer

        ' request is ByRef, so this sets the caller's own flag field. The clear below resets that
        ' field after every attempt, failed or not.
        If ReEntry <> 0 Then
            If auto_update.Checked Then
                request = 1
            End If
            Exit Sub
        End If

        ' If the port will not open, rtn stays False and relaytype stays 0, so the message is
        ' Write Error.
        If OpenSerialPort() Then
            bypass_auto_update = 1
            FailCount = 0
            For cnt = 0 To 5
                reply = check_model()
                If reply = 1 Then
                    rtn = True
                    Exit For
                ElseIf reply = 2 Then
                    relaytype = 1
                    Exit For
                End If
            Next cnt

            If rtn Then
                rtn = False
                For cnt = 0 To 5
                    ' The command word is split high byte first, so 0x0A03 sends 0x0A and then
                    ' 0x03. The last two bytes are CRC placeholders.
                    reply = SendSerialData(New Byte() {CType(RelayAddress, Byte), 6, &H1, &H0, CType(command >> 8, Byte), CType(command And &HFF, Byte), 0, 0})
                    ' A return of 80 is the relay refusing the command.
                    If reply = 1 Or reply = 80 Then
                        rtn = True
                        Exit For
                    End If
                Next
            End If
        End If

        bypass_auto_update = 0
        request = 0
        If rtn = False Then
            If relaytype = 1 Then
                Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Else
                Show_Status1("Write Error", status_read_comm_fault)
            End If
        ElseIf reply = 80 Then
            If (command >> 8) = &HA Then
                Show_Status1("Delete Record Failed", status_read_comm_fault)
            Else
                Show_Status1("Write Error", status_read_comm_fault)
            End If
        Else
            ' The status is reread only when auto update is off, matching ClearSelected_X30.
            If Not auto_update.Checked Then
                read_status()
            End If
            Show_Status1(ok_text, status_read_comm)
        End If
    End Sub

    Private Sub btnDeleteSelectedRCRD_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_MK2200L.Click
        ' The MK2200L button state is refreshed after the delete attempt, whatever its outcome.
        ClearSelected_MK2200L()
        enabledAlarmButton_MK2200L()
    End Sub

    Private Sub btnDeleteAllRCRD_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_MK2200L.Click
        DeleteAllRCRD_MK2200L()
    End Sub

    Private Sub RstMaxAvg_MK2200L()
        ' The wrappers below differ only in the model check, command word, auto-update box, status
        ' reader, message and request flag they pass. The X30 and MK2200L thermal resets share
        ' ResetThmlRq, and all four remote trips share ControlTripRq.
        Relay_Command(AddressOf check_model_1_Iraq_Dorlaria, &H500, ctrAutoUpdate_MK2200L, AddressOf ReadStatus_MK2200L, "Reset Maximum && Average OK", ResetMaxAvgRq)
    End Sub

    Private Sub RstThml_MK2200L()
        Relay_Command(AddressOf check_model_1_Iraq_Dorlaria, &H400, ctrAutoUpdate_MK2200L, AddressOf ReadStatus_MK2200L, "Reset Thermal OK", ResetThmlRq)
    End Sub

    Private Sub RstThml_X30()
        Relay_Command(AddressOf check_model_X30, &H400, ctrAutoUpdate_X30, AddressOf ReadStatus_X30, "Reset Thermal OK", ResetThmlRq)
    End Sub

    ''' <summary>
    ''' The low byte carries the selected row's record number, as in ClearSelected_X30.
    ''' </summary>
    Private Sub ClearSelected_MK2200L()
        ' This needs a current row in the MK2200L grid. The record number is added to a UInteger
        ' command, so the high byte stays 0x0A for any number up to 255.
        Relay_Command(AddressOf check_model_1_Iraq_Dorlaria, &HA00UI + RCRD_Num_MK2200L(GridEX_AlarmRecMK2200L.CurrentRow.RowIndex), ctrAutoUpdate_MK2200L, AddressOf ReadStatus_MK2200L, "Delete 1 Record OK", ClearSelectedRq)
    End Sub

    Private Sub DeleteAllRCRD_MK2200L()
        Relay_Command(AddressOf check_model_1_Iraq_Dorlaria, &HA00, ctrAutoUpdate_MK2200L, AddressOf ReadStatus_MK2200L, "Clear All Command Sent", DeleteAllRcrdRq)
    End Sub

    Private Sub ControlTrip_MK2200L()
        Relay_Command(AddressOf check_model_1_Iraq_Dorlaria, &H100, ctrAutoUpdate_MK2200L, AddressOf ReadStatus_MK2200L, "Remote Trip Command Sent", ControlTripRq)
    End Sub

    Private Sub ControlTrip_X30()
        Relay_Command(AddressOf check_model_X30, &H100, ctrAutoUpdate_X30, AddressOf ReadStatus_X30, "Remote Trip Command Sent", ControlTripRq)
    End Sub

    Private Sub ControlTrip_X20()
        Relay_Command(AddressOf check_model_X20, &H100, ctrAutoUpdate_X20, AddressOf ReadStatus_X20, "Remote Trip Command Sent", ControlTripRq)
    End Sub

    Private Sub ControlTrip_X10()
        Relay_Command(AddressOf check_model_X10, &H100, ctrAutoUpdate_X10, AddressOf ReadStatus_X10, "Remote Trip Command Sent", ControlTripRq)
    End Sub

End Class
