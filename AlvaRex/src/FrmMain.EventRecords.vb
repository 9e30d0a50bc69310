' Reads the relay's event log over the serial link and shows it as one text row per event in
' GridEX3. ReadRecord_EventRecords drives the read. It sends fifteen block requests of 16 records
' and then one final request of 10 records. Each reply is unpacked from rx_data into the shared
' RCRD_* arrays at slots 0 to 249. A display routine is then chosen by model. It turns each slot
' with a nonzero code into a timestamped line, using a per-model code-to-text lookup and a
' per-model value decoder. The grid, the event count box and the delete and export controls are
' all refreshed from the table that routine builds.
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.IO.Ports
Imports Dorlaria.Common.Util
Imports Dorlaria.Common
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Event code that Show_RCRD_value_X10 reports as an input opening or closing; it is compared
    ''' only after codes 1 to 15 have failed to match.
    ''' </summary>
    Private InputStatus As UInt32

#Region "Button Click Events"

    ''' <summary>
    ''' Fills RCRD_* slots 0 to 249 from the relay and then displays them. The order matters: every
    ''' block read comes first, then the final partial read, then Check_RCRD_Limits, and only then a
    ''' display routine. Both the success path and the error path re-enable the update button,
    ''' restore the cursor and clear busy_reading.
    ''' </summary>
    Private Sub ReadRecord_EventRecords()

        Dim n As Integer
        Dim ack As Boolean
        Dim tmp_byte() As Byte

        ' A zero code marks an empty slot for every display routine, so the table starts with no
        ' events.
        For n = 0 To 250
            RCRD_code(n) = 0
        Next

        ' If the port cannot be opened, the error path runs before anything else is changed; it
        ' only resets the button, the cursor and the flag.
        Dim temp2 As Boolean = Not OpenSerialPort()
        If temp2 Then
            GoTo comm_error
        End If

        StopAutoUpdate()

        BtnUpdateRecord_EventRecords.Enabled = False
        Cursor = Cursors.WaitCursor
        busy_reading = True

        'Find out date fromat in PC
        setDateFormat()

        n = 0


        ' With n taking 0, 16, 32 … 224, this makes 15 requests of 16 records each, filling slots
        ' 0 to 239.
        Do While n <= 224
            If 1 = 0 Then
                ack = Read_EventRecord_MerCsELR(n)
            Else
                ack = Read_EventRecord(n)
            End If
            ' Any block that fails after all its retries abandons the whole read. Slots already
            ' filled keep the new data, but nothing is redisplayed.
            If Not ack Then GoTo comm_error

            n += 16
        Loop

        ack = False
        n = 0
        Do While n <= 5
            ' The final request differs from the block requests only in its start register and
            ' count. The start register is &H20F0, whose low byte 240 matches the first slot that
            ' Comm_to_EventRCRD_last writes. The count is &H3C, which is 60 registers, or 120
            ' bytes, or 10 records of 12 bytes each, covering slots 240 to 249.
            ReDim tmp_byte(7)
            tmp_byte(0) = RelayAddress
            tmp_byte(1) = &H3
            tmp_byte(2) = &H20
            tmp_byte(3) = &HF0
            tmp_byte(4) = &H0
            tmp_byte(5) = &H3C
            tmp_byte(6) = &H0
            tmp_byte(7) = &H0
            ' A return of 1 from SendSerialData counts as success, and the reply is then read from
            ' rx_data. The request is tried up to six times, with n running from 0 to 5.
            If SendSerialData(tmp_byte) = 1 Then
                ack = True
                If 1 = 0 Then
                    Comm_to_EventRCRD_last_MerCsELR()
                Else
                    Comm_to_EventRCRD_last()
                End If
                Exit Do
            End If
            n += 1
        Loop
        If Not ack Then GoTo comm_error

        ' Runs on the fully filled arrays, before any display routine reads them.
        Call Check_RCRD_Limits()

        ' The X10 check wins if both checks would match; otherwise the MerCsELR check runs, and
        ' any other model gets the default display.
        n = check_model_X10()
        If (n = 1) Then
            RCRD_to_Display_EventRecords_X10()
        Else

            n = check_model_MerCsELR()
            If (n = 1) Then
                'MerCsELR Model
                RCRD_to_Display_EventRecords_MerCsELR()
            Else

                RCRD_to_Display_EventRecords()
            End If
        End If

        Show_Status1("Read OK", status_read_comm)
        BtnUpdateRecord_EventRecords.Enabled = True
        Cursor = Cursors.Default
        busy_reading = False
        Exit Sub

comm_error:
        Show_Status1("Read Error", status_read_comm_fault)
        BtnUpdateRecord_EventRecords.Enabled = True
        Cursor = Cursors.Default
        busy_reading = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Sends the same request as Read_EventRecord and differs only in the reply layout it hands off
    ''' to, Comm_to_EventRCRD_MerCsELR.
    ''' </summary>
    Private Function Read_EventRecord_MerCsELR(ByVal rec_no As Integer) As Boolean
        Dim n As Integer
        Dim ack As Boolean
        Dim tmp_byte() As Byte

        ack = False
        n = 0
        Do While n <= 5
            ' The frame is the relay address, function 3, a start register whose high byte is &H20
            ' and whose low byte is rec_no, and a count of &H0060 registers. That count is 96
            ' registers, or 192 bytes, which is exactly the 16 records of 12 bytes that the parser
            ' walks. For example, rec_no = 32 asks for register &H2020 and fills slots 32 to 47.
            ReDim tmp_byte(7)
            tmp_byte(0) = RelayAddress
            tmp_byte(1) = &H3
            tmp_byte(2) = &H20
            tmp_byte(3) = rec_no
            tmp_byte(4) = &H0
            tmp_byte(5) = &H60
            tmp_byte(6) = &H0
            tmp_byte(7) = &H0
            If SendSerialData(tmp_byte) = 1 Then
                ack = True
                Comm_to_EventRCRD_MerCsELR(rec_no)
                GoTo fine
            End If
            n += 1
        Loop

fine:
        Read_EventRecord_MerCsELR = ack

    End Function

    ''' <summary>
    ''' Asks for 16 records starting at rec_no, retrying up to six times, and parses a successful
    ''' reply with Comm_to_EventRCRD; it returns False only when all six attempts fail.
    ''' </summary>
    Private Function Read_EventRecord(ByVal rec_no As Integer) As Boolean
        Dim n As Integer
        Dim ack As Boolean
        Dim tmp_byte() As Byte

        ack = False
        n = 0
        Do While n <= 5
            ReDim tmp_byte(7)
            tmp_byte(0) = RelayAddress
            tmp_byte(1) = &H3
            tmp_byte(2) = &H20
            tmp_byte(3) = rec_no
            tmp_byte(4) = &H0
            tmp_byte(5) = &H60
            tmp_byte(6) = &H0
            tmp_byte(7) = &H0
            If SendSerialData(tmp_byte) = 1 Then
                ack = True
                Comm_to_EventRCRD(rec_no)
                GoTo fine
            End If
            n += 1
        Loop

fine:
        Read_EventRecord = ack

    End Function

    ''' <summary>
    ''' Unpacks 16 records of 12 bytes starting at rx_data(3). In each record, bytes 0–1 are the
    ''' code, 2–3 the value, byte 4 is skipped, and bytes 5–9 are year, month, day, hour and minute.
    ''' Bytes 10–11 go to RCRD_mSecond. Record i lands in slot rec_no + i.
    ''' </summary>
    Private Sub Comm_to_EventRCRD_MerCsELR(ByVal rec_no As Integer)
        Dim i As Integer

        'Record Code
        For i = 0 To 15
            RCRD_code(i + rec_no) = Combine_byte(rx_data(3 + i * 12), rx_data(4 + i * 12))
            RCRD_value(i + rec_no) = Combine_byte(rx_data(5 + i * 12), rx_data(6 + i * 12))
            RCRD_Year(i + rec_no) = rx_data(8 + i * 12)
            RCRD_Month(i + rec_no) = rx_data(9 + i * 12)
            RCRD_Day(i + rec_no) = rx_data(10 + i * 12)
            RCRD_Hour(i + rec_no) = rx_data(11 + i * 12)
            RCRD_Minute(i + rec_no) = rx_data(12 + i * 12)
            RCRD_mSecond(i + rec_no) = Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12))
        Next


    End Sub

    ''' <summary>
    ''' Unpacks 16 records of 12 bytes starting at rx_data(3). In each record, byte 0 is skipped and
    ''' bytes 1–5 are year, month, day, hour and minute. Bytes 6–7 are milliseconds, 8–9 the code
    ''' and 10–11 the value. Record i lands in slot rec_no + i.
    ''' </summary>
    Private Sub Comm_to_EventRCRD(ByVal rec_no As Integer)
        Dim i As Integer

        'Record Code
        For i = 0 To 15
            RCRD_Year(i + rec_no) = rx_data(4 + i * 12)
            RCRD_Month(i + rec_no) = rx_data(5 + i * 12)
            RCRD_Day(i + rec_no) = rx_data(6 + i * 12)
            RCRD_Hour(i + rec_no) = rx_data(7 + i * 12)
            RCRD_Minute(i + rec_no) = rx_data(8 + i * 12)
            RCRD_mSecond(i + rec_no) = Combine_byte(rx_data(9 + i * 12), rx_data(10 + i * 12))
            RCRD_code(i + rec_no) = Combine_byte(rx_data(11 + i * 12), rx_data(12 + i * 12))
            RCRD_value(i + rec_no) = Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12))
        Next

    End Sub

    ''' <summary>
    ''' Builds a one-column table of X10 event lines from the nonzero slots and binds it to GridEX3.
    ''' The row number shown is always the slot index plus one, so skipped slots leave gaps in the
    ''' numbering.
    ''' </summary>
    Private Sub RCRD_to_Display_EventRecords_X10()

        Dim tmp_str As String
        Dim tmp_int As Integer
        Dim EventCount As Integer
        Dim temp_date As Date


        Dim dt As New DataTable
        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(System.String))

        EventCount = 0
        For i = 0 To 249
            If RCRD_code(i) <> 0 Then
                ' The padding right-aligns numbers up to three digits: slot 4 gives "  5. ", slot
                ' 42 gives " 43. ", and slot 199 gives "200. ".
                If i < 9 Then
                    tmp_str = "  " & i + 1 & ". "
                ElseIf i < 99 Then
                    tmp_str = " " & i + 1 & ". "
                Else
                    tmp_str = "" & i + 1 & ". "
                End If

                ' An invalid date, such as month 0 or seconds above 59, makes the Date constructor
                ' throw. That slot is then left out of both the grid and EventCount.
                Try
                    ' Assigning to an Integer rounds, so subtracting 499.5 before dividing turns
                    ' the rounding into whole seconds rounded down. For example, 1501 gives
                    ' 1.0015, which becomes 1 second and 501 ms, and 999 gives 0.4995, which
                    ' becomes 0 seconds and 999 ms. A whole number of milliseconds can never land
                    ' on a .5 tie.
                    tmp_int = (RCRD_mSecond(i) - 499.5) / 1000
                    temp_date = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), tmp_int, RCRD_mSecond(i) - tmp_int * 1000)
                    ' In a .NET custom format, "/" and ":" are replaced by the current culture's
                    ' date and time separators.
                    tmp_str = tmp_str & temp_date.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                    tmp_str = tmp_str & RECORD_CODE_X10(RCRD_code(i))
                    tmp_str = tmp_str & Show_RCRD_value_X10(i, 0)

                    dt.Rows.Add(New Object() {tmp_str})
                    EventCount += 1

                Catch ex As Exception

                End Try

            End If
        Next

        ' The grid is rebound to a new table on every read, so any earlier rows and selection are
        ' discarded.
        GridEX3.SetDataBinding(dt, "")

        txtTotEventRecords.Text = CStr(EventCount)

        ' No row is selected after a rebind, so delete-selected is disabled. Delete-all and export
        ' are enabled only when at least one row was added.
        btnDeleteSelectedRCRD_EventRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If (dt.Rows.Count > 0) Then
            btnDeleteAllRCRD_EventRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_EventRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' Builds the MerCsELR event lines in the same way as the other display routines, but with no
    ''' milliseconds and with MerCsELR code and value text.
    ''' </summary>
    Private Sub RCRD_to_Display_EventRecords_MerCsELR()

        Dim tmp_str As String
        Dim EventCount As Integer
        Dim temp_date As Date

        EventCount = 0

        Dim dt As New DataTable
        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(System.String))

        For i = 0 To 249
            If RCRD_code(i) <> 0 Then
                If i < 9 Then
                    tmp_str = "  " & i + 1 & ". "
                ElseIf i < 99 Then
                    tmp_str = " " & i + 1 & ". "
                Else
                    tmp_str = "" & i + 1 & ". "
                End If
                ' The six-argument Date constructor receives RCRD_mSecond as its seconds argument.
                ' A stored value above 59 therefore throws, and that slot is silently dropped.
                Try

                    'While adjusting out timing settings for Measuring purpose such as TSET,TSET2 etc, it is observed that in debug mode, our relay is showing negative second 
                    'e.g DUT timing will be displayed like this:- "-01:-10:-07.-499" instead of "00:00:01:501".

                    'Unlike X10 model which has the same "Event Record" command as "Trip Record" command, in MerCs and 7SR11 and 7SR21 this issue is abscent

                    temp_date = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), RCRD_mSecond(i))
                    tmp_str = tmp_str & temp_date.ToString("dd/MM/yy HH:mm:ss") & ", "

                    tmp_str = tmp_str & RECORD_CODE_LanreBexELR(RCRD_code(i))
                    tmp_str = tmp_str & Show_RCRD_value_MerCsELR(i, 0)

                    dt.Rows.Add(New Object() {tmp_str})
                    EventCount += 1

                Catch ex As Exception

                End Try

            End If
        Next

        GridEX3.SetDataBinding(dt, "")
        txtTotEventRecords.Text = CStr(EventCount)

        btnDeleteSelectedRCRD_EventRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If (dt.Rows.Count > 0) Then
            btnDeleteAllRCRD_EventRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_EventRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Builds the default-model event lines. The time split is the same as in the X10 routine; in
    ''' addition, the date can be shown in the Persian calendar.
    ''' </summary>
    Private Sub RCRD_to_Display_EventRecords()

        Dim tmp_str As String
        Dim tmp_int As Integer
        Dim EventCount As Integer
        Dim temp_date As Date

        EventCount = 0

        Dim dt As New DataTable
        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(System.String))

        For i = 0 To 249
            If RCRD_code(i) <> 0 Then
                If i < 9 Then
                    tmp_str = "  " & i + 1 & ". "
                ElseIf i < 99 Then
                    tmp_str = " " & i + 1 & ". "
                Else
                    tmp_str = "" & i + 1 & ". "
                End If
                Try

                    'While adjusting out timing settings for Measuring purpose such as TSET,TSET2 etc, it is observed that in debug mode, our relay is showing negative second 
                    'e.g DUT timing will be displayed like this:- "-01:-10:-07.-499" instead of "00:00:01:501".

                    'This calculation fixes that issue.


                    tmp_int = (RCRD_mSecond(i) - 499.5) / 1000
                    ' Milliseconds are split into whole seconds and a remainder in the same way as
                    ' in the X10 routine; for example, 59999 gives 59 s and 999 ms.
                    temp_date = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), tmp_int, RCRD_mSecond(i) - tmp_int * 1000)
                    ' DateFormat is set by setDateFormat before the read. A value of 2 selects the
                    ' Persian date followed by the time, and any other value gives
                    ' day/month/two-digit year.
                    If DateFormat = 2 Then
                        tmp_str = tmp_str & getPersianDateYYYY_MM_DD(temp_date) & " " & temp_date.ToString("HH:mm:ss.fff") & ", "
                    Else
                        tmp_str = tmp_str & temp_date.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                    End If

                    ' The code's own text comes first, and then whatever Show_RCRD_value adds for
                    ' this slot's value.
                    tmp_str = tmp_str & RECORD_CODE(RCRD_code(i))
                    tmp_str = tmp_str & Show_RCRD_value(i, 0)

                    dt.Rows.Add(New Object() {tmp_str})
                    EventCount += 1

                Catch ex As Exception

                End Try
            End If
        Next

        GridEX3.SetDataBinding(dt, "")
        txtTotEventRecords.Text = CStr(EventCount)
        btnDeleteSelectedRCRD_EventRecords.Enabled = False
        ClearSelectedToolStripMenuItem.Visible = False
        If (dt.Rows.Count > 0) Then
            btnDeleteAllRCRD_EventRecords.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_EventRecords.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Returns X10 value text that starts with " - ". For most codes, value 0 and value 1 each give
    ''' a fixed phrase, and any other value gives an empty string. Codes 33 to 36 ignore the value,
    ''' and unlisted codes give an empty string.
    ''' </summary>
    Private Function Show_RCRD_value_X10(ByVal x As Integer, ByVal rtf As Integer) As String
        Dim tmp_str As String

        tmp_str = ""
        If RCRD_code(x) = 1 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Alarm Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Leakage Alarm 1 Pickup"
            End If
        ElseIf RCRD_code(x) = 2 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Alarm Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Leakage Alarm 2 Pickup"
            End If
        ElseIf RCRD_code(x) = 3 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - ZCT Fault Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - ZCT Fault"
            End If
        ElseIf RCRD_code(x) = 4 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Trip Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Leakage 1 Trip"
            End If

        ElseIf RCRD_code(x) = 5 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Trip Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Leakage 2 Trip"
            End If
        ElseIf RCRD_code(x) = 6 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Trip Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Test Trip"
            End If
        ElseIf RCRD_code(x) = 7 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Trip Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Test Trip"
            End If
        ElseIf RCRD_code(x) = 8 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Trip Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Test Trip"
            End If
        ElseIf RCRD_code(x) = 9 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Trip Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Aux 1 Trip"
            End If
        ElseIf RCRD_code(x) = 10 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Alarm Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - TCS Alarm Pickup"
            End If
        ElseIf RCRD_code(x) = 11 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Alarm Reset"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - CBF Alarm Pickup"
            End If
        ElseIf RCRD_code(x) = 12 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Relay Off"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Relay On"
            End If
        ElseIf RCRD_code(x) = 13 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Relay Unlatch"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Relay Latched"
            End If
        ElseIf RCRD_code(x) = 14 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Relay Off"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Relay On"
            End If
        ElseIf RCRD_code(x) = 15 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Relay Unlatch"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Relay Latched"
            End If
        ElseIf RCRD_code(x) = InputStatus Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Input Open"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Input Closed"
            End If
        ElseIf RCRD_code(x) = 29 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - Current Active Group 1"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - Current Active Group 2"
            End If
        ElseIf RCRD_code(x) = 30 Then
            If RCRD_value(x) = 0 Then
                tmp_str = tmp_str & " - 50Hz"
            ElseIf RCRD_value(x) = 1 Then
                tmp_str = tmp_str & " - 60Hz"
            End If
        ElseIf RCRD_code(x) = 31 Then
            ' X4 prints the value as four uppercase hex digits, so 300 is shown as "012C".
            tmp_str = tmp_str & " - Register Hex " & RCRD_value(x).ToString("X4")
        ElseIf RCRD_code(x) = 32 Then
            tmp_str = tmp_str & " - Register Hex " & RCRD_value(x).ToString("X4")
        ElseIf RCRD_code(x) = 33 Then
            tmp_str = tmp_str & " - Reset password to default value through push button"
        ElseIf RCRD_code(x) = 34 Then
            tmp_str = tmp_str & " - Reset password to default value through serial COM"
        ElseIf RCRD_code(x) = 35 Then
            tmp_str = tmp_str & " - Acknowledge alarm through front panel button"
        ElseIf RCRD_code(x) = 36 Then
            tmp_str = tmp_str & " - Acknowledge alarm through COM port"
        End If


        Return tmp_str

    End Function

    ''' <summary>
    ''' Returns MerCsELR value text. Codes 1 to 7 add nothing. Codes 8 and 9 go to their own
    ''' mappers, and code 10 decodes a packed configuration word.
    ''' </summary>
    Private Function Show_RCRD_value_MerCsELR(ByVal x As Integer, ByVal rtf As Integer) As String
        Dim tmp_str As String
        Dim total_out As UInt32

        tmp_str = ""
        If RCRD_code(x) = 1 Then
        ElseIf RCRD_code(x) = 2 Then
        ElseIf RCRD_code(x) = 3 Then
        ElseIf RCRD_code(x) = 4 Then
        ElseIf RCRD_code(x) = 5 Then
            ' nothing to display now. 
        ElseIf RCRD_code(x) = 6 Then
        ElseIf RCRD_code(x) = 7 Then
        ElseIf RCRD_code(x) = 8 Then
            tmp_str = tmp_str & " " & mapIo_MerCsELR(RCRD_value(x))
        ElseIf RCRD_code(x) = 9 Then
            tmp_str = tmp_str & " " & maptlo_MerCsELR(RCRD_value(x))
        ElseIf RCRD_code(x) = 10 Then
            ' Each flag is tested on its own bit. For example, &HA5 gives ", Fail Safe, 50Hz, DFT"
            ' followed by the address part ", Relay Address is 5".
            If (RCRD_value(x) And &H20) Then
                tmp_str = tmp_str & ", Fail Safe"
            Else
                tmp_str = tmp_str & ", Non Fail Safe"
            End If
            If (RCRD_value(x) And &H40) Then
                tmp_str = tmp_str & ", 60Hz"
            Else
                tmp_str = tmp_str & ", 50Hz"
            End If
            If (RCRD_value(x) And &H80) Then
                tmp_str = tmp_str & ", DFT"
            Else
                tmp_str = tmp_str & ", RMS"
            End If

            ' The low five bits are added up to form the relay address, which is the same as value
            ' And &H1F and so ranges from 0 to 31. A result of 0 is reported as OFF.
            total_out = 0
            If (RCRD_value(x) And &H1) Then total_out += 1
            If (RCRD_value(x) And &H2) Then total_out += 2
            If (RCRD_value(x) And &H4) Then total_out += 4
            If (RCRD_value(x) And &H8) Then total_out += 8
            If (RCRD_value(x) And &H10) Then total_out += 16

            If (total_out = 0) Then
                tmp_str = tmp_str & ", Relay Address is OFF"
            Else
                tmp_str = tmp_str & ", Relay Address is " & total_out
            End If
        End If

        Return tmp_str

    End Function

    ''' <summary>
    ''' Returns default-model value text, chosen by code group: a trip flag, phase bits, relay bits,
    ''' a group number, input bits or a setting name. Any code outside those groups returns an empty
    ''' string.
    ''' </summary>
    Private Function Show_RCRD_value(ByVal x As Integer, ByVal rtf As Integer) As String
        Dim tmp_str As String
        Dim index As Integer

        tmp_str = ""
        If (RCRD_code(x) = 21 Or RCRD_code(x) = 22) Then
            ' Only bit 15 is tested; the other bits of the value are ignored for codes 21 and 22.
            If (RCRD_value(x) And &H8000) Then
                tmp_str = tmp_str & " Trip"
            End If
        ElseIf RCRD_code(x) = 1 Or RCRD_code(x) = 2 Or RCRD_code(x) = 3 Or RCRD_code(x) = 4 Or RCRD_code(x) = 5 Or RCRD_code(x) = 6 Or RCRD_code(x) = 32 Then
            ' Each phase bit is tested on its own, so value 5 gives " L1 L3" and value 0 gives an
            ' empty string.
            If (RCRD_value(x) And &H1) Then
                tmp_str = tmp_str & " L1"
            End If
            If (RCRD_value(x) And &H2) Then
                tmp_str = tmp_str & " L2"
            End If
            If (RCRD_value(x) And &H4) Then
                tmp_str = tmp_str & " L3"
            End If
        ElseIf (RCRD_code(x) = 28 Or RCRD_code(x) = 29) Then
            If (RCRD_value(x) And &H1) Then
                tmp_str = tmp_str & " R1"
            End If
            If (RCRD_value(x) And &H2) Then
                tmp_str = tmp_str & " R2"
            End If
            If (RCRD_value(x) And &H4) Then
                tmp_str = tmp_str & " R3"
            End If
            If (RCRD_value(x) And &H8) Then
                tmp_str = tmp_str & " R4"
            End If
        ElseIf RCRD_code(x) = 20 Then
            ' In VB, + binds tighter than &, so the value is incremented before it is joined:
            ' value 0 prints " Group 1".
            tmp_str = tmp_str & " Group " & RCRD_value(x) + 1
        ElseIf (RCRD_code(x) = 30 Or RCRD_code(x) = 31) Then
            ' " Input" is always added, even when neither bit is set; value 3 gives " Input 1 2".
            tmp_str = tmp_str & " Input"
            If (RCRD_value(x) And &H1) Then
                tmp_str = tmp_str & " 1"
            End If
            If (RCRD_value(x) And &H2) Then
                tmp_str = tmp_str & " 2"
            End If
        ElseIf RCRD_code(x) = 14 Then
            ' The value is a setting address. It is looked up in SETTING_ADD, and the matching
            ' name is taken from either the plain list or the RTF list, depending on rtf. If the
            ' address is not found, nothing is added.
            index = map_setting_string(RCRD_value(x))
            If index <> -1 Then
                If rtf = 0 Then
                    tmp_str = tmp_str & " " & SETTING_STRING(index)
                Else
                    tmp_str = tmp_str & " " & SETTING_STRING_RTF(index)
                End If
            End If
        End If

        Return tmp_str

    End Function

    ''' <summary>
    ''' Searches SETTING_ADD from the start and returns the index of the first match, so with
    ''' duplicate addresses the earliest one wins. Returns -1 if the address is not found.
    ''' </summary>
    Private Function map_setting_string(ByVal set_add As Integer) As Integer
        Dim i As Integer

        For i = 0 To SETTING_ADD.Length - 1 Step 1
            If set_add = SETTING_ADD(i) Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' Unpacks the final 10 records into slots 240 to 249, using the same 12-byte MerCsELR layout
    ''' as Comm_to_EventRCRD_MerCsELR.
    ''' </summary>
    Private Sub Comm_to_EventRCRD_last_MerCsELR()
        Dim i, j As Integer

        i = 240
        For j = 0 To 9
            'Record Code
            RCRD_code(j + i) = Combine_byte(rx_data(3 + j * 12), rx_data(4 + j * 12))
            RCRD_value(j + i) = Combine_byte(rx_data(5 + j * 12), rx_data(6 + j * 12))
            RCRD_Year(j + i) = rx_data(8 + j * 12)
            RCRD_Month(j + i) = rx_data(9 + j * 12)
            RCRD_Day(j + i) = rx_data(10 + j * 12)
            RCRD_Hour(j + i) = rx_data(11 + j * 12)
            RCRD_Minute(j + i) = rx_data(12 + j * 12)
            RCRD_mSecond(j + i) = Combine_byte(rx_data(13 + j * 12), rx_data(14 + j * 12))
        Next


    End Sub

    ''' <summary>
    ''' Unpacks the final 10 records into slots 240 to 249, using the same 12-byte layout as
    ''' Comm_to_EventRCRD.
    ''' </summary>
    Private Sub Comm_to_EventRCRD_last()
        Dim i, j As Integer

        i = 240
        For j = 0 To 9
            'Record Code
            RCRD_Year(j + i) = rx_data(4 + j * 12)
            RCRD_Month(j + i) = rx_data(5 + j * 12)
            RCRD_Day(j + i) = rx_data(6 + j * 12)
            RCRD_Hour(j + i) = rx_data(7 + j * 12)
            RCRD_Minute(j + i) = rx_data(8 + j * 12)
            RCRD_mSecond(j + i) = Combine_byte(rx_data(9 + j * 12), rx_data(10 + j * 12))
            RCRD_code(j + i) = Combine_byte(rx_data(11 + j * 12), rx_data(12 + j * 12))
            RCRD_value(j + i) = Combine_byte(rx_data(13 + j * 12), rx_data(14 + j * 12))
        Next
    End Sub


#End Region

End Class
