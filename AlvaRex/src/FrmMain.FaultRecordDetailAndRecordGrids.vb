' Handles several jobs of the main form: resetting the thermal state of an X20 relay over the
' serial link, showing the detail of a selected fault record, enabling delete and export actions
' for the record grids, blinking the alarm label and exporting X10 event records to RTF or text.
' Record data comes from parallel RCRD_* arrays indexed by a zero-based slot. The detail views
' read the slot number from GridEX1's selected row and rebind GridEX2 to a freshly built
' one-column DataTable. The serial reset raises bypass_auto_update during the exchange and clears
' it, along with ResetThmlRq, on every exit that follows. All grids share ContextMenuStrip1, and
' each right-click sets its items up before showing it.
Imports Janus.Windows
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing.Printing

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the X20 thermal state in three steps: check the relay model, send a
    ''' write-single-register frame, then read the status back. Each step is retried up to six
    ''' times. Any failure jumps to LABEL_STOP, which picks the error message.
    ''' </summary>
    Private Sub RstThml_X20()
        Dim trial_cnt As Integer = 0
        Dim i, rx As Integer
        Dim success As Boolean
        Dim Data() As Byte

        ' A nonzero ReEntry means another serial exchange is in progress, so nothing is sent. With
        ' auto update on, the request is only recorded in ResetThmlRq. Both exit paths below clear
        ' that flag.
        If ReEntry <> 0 Then
            If ctrAutoUpdate_X20.Checked = True Then
                ResetThmlRq = 1
            End If
            Exit Sub
        End If

        If OpenSerialPort() = False Then
            GoTo LABEL_STOP
        End If

        ' Raised before the first frame and lowered again on the success path and at LABEL_STOP.
        ' Any new early exit placed after this line must also reset it.
        bypass_auto_update = 1
        FailCount = 0

        'check model
        success = False
        For i = 0 To 5
            ' A return of 1 accepts the model. A return of 2 means the relay answered with a
            ' different address, so retrying is pointless and the loop stops at once. Any other
            ' value tries again, up to six times (i = 0 to 5).
            rx = check_model_X20()
            If rx = 1 Then
                success = True
                trial_cnt = 0
                Exit For
            ElseIf rx = 2 Then 'wrong relay address
                ' Set to 1 only for the wrong-address case, so LABEL_STOP can show "Wrong target
                ' relay" instead of the generic write error.
                trial_cnt = 1
                Exit For
            End If

        Next
        If success = False Then
            GoTo LABEL_STOP
        End If

        'write
        success = False
        For i = 0 To 5
            ' The frame is rebuilt on every attempt. Byte 0 is the slave address, byte 1 the
            ' function code, bytes 2-3 the register address 0x0100 and bytes 4-5 the value 0x0400,
            ' each high byte first as Modbus lays them out. The last two bytes are sent as zero.
            ReDim Data(7)
            Data(0) = RelayAddress
            Data(1) = &H6 'write single holding register
            Data(2) = &H1
            Data(3) = &H0
            Data(4) = &H4
            Data(5) = &H0
            Data(6) = 0
            Data(7) = 0

            ' SendSerialData returns 1 on success. Any other result retries the same frame.
            If SendSerialData(Data) = 1 Then
                success = True
                Exit For
            End If

        Next
        If success = False Then
            GoTo LABEL_STOP
        End If

        ' The status is read back before "Reset Thermal OK" is shown, so the status display
        ' reflects the relay after the write.
        ReadStatus_X20()
        Show_Status1("Reset Thermal OK", status_read_comm)
        bypass_auto_update = 0
        ResetThmlRq = 0
        Exit Sub

LABEL_STOP:
        ' trial_cnt is still 0 when the port failed to open or the write never succeeded, so those
        ' cases report "Write Error".
        If trial_cnt = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        bypass_auto_update = 0
        ResetThmlRq = 0
    End Sub

#Region "Fault Records"
    ''' <summary>
    ''' Detail view for the MerCs ELR record format: a date line without milliseconds and a
    ''' magnitude in mA. It shares GridEX2 and the row-number parsing with showDetailFaultRecord.
    ''' </summary>
    Private Sub showDetailFaultRecordMerCsELR()
        Dim current_row As Integer
        Dim txt_temp As String
        Dim posMark As Integer
        Dim temp As String
        Dim dt As New DataTable
        Dim tempDateTime As Date
        Dim milliSecondPart As Integer


        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(String))

        ' With no records, binding the empty table still clears GridEX2 so an earlier record's
        ' detail is not left showing.
        If GridEX1.RecordCount <= 0 Then
            GridEX2.SetDataBinding(dt, "")
            Exit Sub
        End If

        ' The "Records" cell must start with the 1-based slot number followed by a dot. For
        ' example, "12. 03/04/21 ..." gives "12" and therefore slot 11.
        txt_temp = GridEX1.CurrentRow.Cells("Records").Value.ToString()
        posMark = txt_temp.IndexOf(".")
        temp = txt_temp.Substring(0, posMark)
        current_row = Convert.ToInt32(temp) - 1

        If current_row >= 0 Then
            btnDeleteSelectedRCRD_FaultRecords.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = False

            ' The year is stored as an offset from 2000. Here RCRD_mSecond is passed straight in
            ' as the seconds argument.
            tempDateTime = New Date(RCRD_Year(current_row) + 2000, RCRD_Month(current_row), RCRD_Day(current_row), RCRD_Hour(current_row), RCRD_Minute(current_row), RCRD_mSecond(current_row))
            txt_temp = "Date & Time: " & tempDateTime.ToString("dd/MM/yy HH:mm:ss") & vbCrLf
            dt.Rows.Add(txt_temp)

            txt_temp = "Magnitude: " & Display_Format_MerCsELR(RCRD_value(current_row)) & " mA" & vbCrLf
            dt.Rows.Add(txt_temp)

        End If

        GridEX2.SetDataBinding(dt, "")
    End Sub
    ''' <summary>
    ''' Rebuilds GridEX2 with the detail lines of the fault record selected in GridEX1. The lines
    ''' differ by relay model, as reported by check_model_X10, and by the record's threshold code.
    ''' </summary>
    Private Sub showDetailFaultRecord()
        Dim current_row As Integer
        Dim txt_temp As String
        Dim posMark As Integer
        Dim temp As String
        Dim dt As New DataTable
        Dim tempDateTime As Date
        Dim milliSecondPart As Integer
        Dim rx As Integer
        Dim Line As String()

        dt.Clear()
        dt.Columns.Clear()
        dt.Columns.Add("Records", GetType(String))

        If GridEX1.RecordCount <= 0 Then
            GridEX2.SetDataBinding(dt, "")
            Exit Sub
        End If

        txt_temp = GridEX1.CurrentRow.Cells("Records").Value.ToString()
        posMark = txt_temp.IndexOf(".")
        temp = txt_temp.Substring(0, posMark)
        current_row = Convert.ToInt32(temp) - 1

        ' Selecting a record enables the Delete Selected button and hides the context menu's Clear
        ' Selected item.
        If current_row >= 0 Then
            btnDeleteSelectedRCRD_FaultRecords.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = False

            ' RCRD_mSecond holds milliseconds within the minute. Subtracting 499.5 before the
            ' implicit Integer conversion turns rounding into truncation. For example, 12345 gives
            ' 11.8455, which rounds to 12 s, leaving 345 ms. 12999 gives 12.4995, which rounds to
            ' 12 s with 999 ms. A tie at .5 cannot occur for whole millisecond counts.
            milliSecondPart = (RCRD_mSecond(current_row) - 499.5) / 1000
            tempDateTime = New Date(RCRD_Year(current_row) + 2000, RCRD_Month(current_row), RCRD_Day(current_row), RCRD_Hour(current_row), RCRD_Minute(current_row), milliSecondPart, RCRD_mSecond(current_row) - (milliSecondPart * 1000))
            txt_temp = "Date & Time: "
            ' DateFormat 2 shows the date in the Persian calendar through
            ' getPersianDateYYYY_MM_DD, followed by the time with milliseconds and a trailing ",
            ' ". Any other value uses dd/MM/yy.
            If DateFormat = 2 Then
                Line = New String() {txt_temp, getPersianDateYYYY_MM_DD(tempDateTime), " ", tempDateTime.ToString("HH:mm:ss.fff"), ", "}
                txt_temp = String.Concat(Line)
            Else
                txt_temp = txt_temp & tempDateTime.ToString("dd/MM/yy HH:mm:ss.fff") & vbCrLf
            End If

            dt.Rows.Add(txt_temp)

            ' A result of 1 selects the group, frequency, current, sensitivity and trip current
            ' layout. Any other result, including a failed check, falls through to the threshold
            ' layout.
            rx = check_model_X10()
            If rx = 1 Then
                ' NJOY
                txt_temp = "Group: " & Get_Group(current_row)
                dt.Rows.Add(txt_temp)
                txt_temp = "Frequency: " & Get_Freq(current_row) & "Hz"
                dt.Rows.Add(txt_temp)
                txt_temp = "Current: " & Get_Curr(current_row)
                dt.Rows.Add(txt_temp)


                ' Values are in mA. Below 500 they are shown as mA, otherwise divided by 1000 with
                ' floating division. For example, 300 shows "300mA" and 1500 shows "1.5A".
                If RCRD_Sensitivity(current_row) < 500 Then
                    txt_temp = "Sensitivity: " & RCRD_Sensitivity(current_row) & "mA"
                    dt.Rows.Add(txt_temp)
                Else
                    txt_temp = "Sensitivity: " & RCRD_Sensitivity(current_row) / 1000 & "A"
                    dt.Rows.Add(txt_temp)
                End If

                ' A trip current of 0xFFFF (65535) or more is shown as Overflow instead of a
                ' number.
                If RCRD_TripCurr(current_row) >= &HFFFF Then
                    txt_temp = "Trip Current: Overflow"
                Else
                    If RCRD_TripCurr(current_row) < 500 Then
                        txt_temp = "Trip Current: " & RCRD_TripCurr(current_row) & "mA"
                    Else
                        txt_temp = "Trip Current: " & RCRD_TripCurr(current_row) / 1000 & "A"
                    End If
                End If

                dt.Rows.Add(txt_temp)

            Else
                Dim isTracking As Boolean = False
                ''TEMPORARY DISABLE TRACKING INFORMATION
                If isTracking = True Then
                    ' MK2200L
                    txt_temp = "Magnitude: " & Display_Format(RCRD_value(current_row) / 100) & "A" & vbCrLf
                    dt.Rows.Add(txt_temp)
                Else
                    ' NJOY200H
                    txt_temp = "Threshold: " & Get_threshold(current_row)
                    ' Threshold codes below 5 show a magnitude in hundredths of an ampere (1234
                    ' shows as 12.34 A) and the setting group. The threshold row with its source
                    ' is added only for codes other than 3 and 4.
                    If RCRD_Threshold(current_row) < 5 Then
                        If RCRD_Threshold(current_row) <> 3 And RCRD_Threshold(current_row) <> 4 Then
                            txt_temp = txt_temp + ", Source:" + Get_source(current_row)
                            dt.Rows.Add(txt_temp)
                        End If

                        txt_temp = "Magnitude: " & Display_Format(RCRD_value(current_row) / 100) & "A" & vbCrLf
                        dt.Rows.Add(txt_temp)

                        ' + binds tighter than &, so the zero-based group is incremented before
                        ' concatenation. A stored 0 shows as "Active Setting Group: 1".
                        txt_temp = "Active Setting Group: " & RCRD_Set_Grp(current_row) + 1 & vbCrLf
                        dt.Rows.Add(txt_temp)

                    ElseIf RCRD_Threshold(current_row) = 5 Then
                        ' Code 5 stores its magnitude in tenths of a percent, so 875 shows as
                        ' 87.5%.
                        txt_temp = "Magnitude: " & Display_Format(RCRD_value(current_row) / 10) & "%" & vbCrLf
                        dt.Rows.Add(txt_temp)
                        txt_temp = "Active Setting Group: " & RCRD_Set_Grp(current_row) + 1 & vbCrLf
                        dt.Rows.Add(txt_temp)
                    Else
                        ' Codes above 5 get only the threshold line, with no magnitude or group.
                        dt.Rows.Add(txt_temp)
                    End If

                    ' The three phase currents and Io follow for every code in this layout, each
                    ' scaled from hundredths of an ampere like the magnitude above.
                    txt_temp = "IL1 Magnitude: " & Display_Format(RCRD_IL1_Value(current_row) / 100) & "A" & vbCrLf
                    dt.Rows.Add(txt_temp)
                    txt_temp = "IL2 Magnitude: " & Display_Format(RCRD_IL2_Value(current_row) / 100) & "A" & vbCrLf
                    dt.Rows.Add(txt_temp)
                    txt_temp = "IL3 Magnitude: " & Display_Format(RCRD_IL3_Value(current_row) / 100) & "A" & vbCrLf
                    dt.Rows.Add(txt_temp)
                    txt_temp = "Io Magnitude: " & Display_Format(RCRD_I0_Value(current_row) / 100) & "A" & vbCrLf
                    dt.Rows.Add(txt_temp)
                End If

            End If

        End If

        GridEX2.SetDataBinding(dt, "")
    End Sub
    ''' <summary>
    ''' Left-clicking a fault record refreshes the detail grid for the record now current in
    ''' GridEX1.
    ''' </summary>
    Private Sub GridEX1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX1.MouseClick

        If False Then
            showDetailFaultRecordMerCsELR()
            Exit Sub
        End If
        showDetailFaultRecord()

    End Sub
    ''' <summary>
    ''' Enables the MK2200L Delete Selected button once a row is current. It exits quietly when the
    ''' grid has no current row and never disables the button here.
    ''' </summary>
    Private Sub enabledAlarmButton_MK2200L()
        Dim index As Integer
        If GridEX_AlarmRecMK2200L.CurrentRow Is Nothing Then
            Exit Sub
        End If
        index = GridEX_AlarmRecMK2200L.CurrentRow.RowIndex
        If index >= 0 Then
            btnDeleteSelectedRCRD_MK2200L.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the MK2200L version, applied to the X30 alarm grid and its delete button.
    ''' </summary>
    Private Sub enabledAlarmButton_X30()
        Dim index As Integer
        If GridEX_AlarmRecX30.CurrentRow Is Nothing Then
            Exit Sub
        End If
        index = GridEX_AlarmRecX30.CurrentRow.RowIndex
        If index >= 0 Then
            btnDeleteSelectedRCRD_X30.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the MK2200L version, applied to the X20 alarm grid and its delete button.
    ''' </summary>
    Private Sub enabledAlarmButton_X20()
        Dim index As Integer
        If GridEX_AlarmRecX20.CurrentRow Is Nothing Then
            Exit Sub
        End If
        index = GridEX_AlarmRecX20.CurrentRow.RowIndex
        If index >= 0 Then
            btnDeleteSelectedRCRD_X20.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Click and SelectionChanged both route to the same helper, so the button state follows both
    ''' mouse and keyboard selection.
    ''' </summary>
    Private Sub GridEX_AlarmRecMK2200L_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecMK2200L.MouseClick
        enabledAlarmButton_MK2200L()
    End Sub
    Private Sub GridEX_AlarmRecX30_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecX30.MouseClick
        enabledAlarmButton_X30()
    End Sub

    Private Sub GridEX_AlarmRecX20_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridEX_AlarmRecX20.MouseClick
        enabledAlarmButton_X20()
    End Sub

    ''' <summary>
    ''' Keeps the delete button in step when the selection moves without a mouse click.
    ''' </summary>
    Private Sub GridEX_AlarmRecMK2200L_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX_AlarmRecMK2200L.SelectionChanged
        enabledAlarmButton_MK2200L()
    End Sub

    Private Sub GridEX_AlarmRecX30_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX_AlarmRecX30.SelectionChanged
        enabledAlarmButton_X30()
    End Sub

    Private Sub GridEX_AlarmRecX20_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridEX_AlarmRecX20.SelectionChanged
        enabledAlarmButton_X20()
    End Sub
    ''' <summary>
    ''' Updates only the alarm label of the first visible status tab, checked in this order. When
    ''' none of these tabs is visible, nothing changes.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        If UiTab1.TabPages.Item("MK2200L_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_MK2200L)
        ElseIf UiTab1.TabPages.Item("X30_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_X30)
        ElseIf UiTab1.TabPages.Item("X20_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_X20)
        ElseIf UiTab1.TabPages.Item("X10_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_X10)
        ElseIf UiTab1.TabPages.Item("MerCs_ELR_Status").TabVisible Then
            setAlarmLED(lbl_AlrmLED_MerCsELR)

        End If
    End Sub

    ''' <summary>
    ''' alarm_LED 1 holds the label steady on yellow "ALARM/START". Value 2 flips between yellow and
    ''' blank WhiteSmoke on each call, so Timer6 makes it blink at the timer's interval. Any other
    ''' value leaves the label as it is.
    ''' </summary>
    Private Sub setAlarmLED(ByRef label As System.Windows.Forms.Label)

        If alarm_LED = 1 Then
            label.Text = "ALARM/START"
            label.BackColor = Color.Yellow
        ElseIf alarm_LED = 2 Then
            ' The current back colour serves as the blink state, so no separate toggle field is
            ' kept.
            If label.BackColor = Color.Yellow Then
                label.Text = ""
                label.BackColor = Color.WhiteSmoke
            Else
                label.Text = "ALARM/START"
                label.BackColor = Color.Yellow
            End If
        End If

    End Sub
    ''' <summary>
    ''' A right-click shows the shared context menu with Export visible and Clear Selected hidden.
    ''' Export is enabled only when the grid has records and is otherwise left in whatever state it
    ''' already had.
    ''' </summary>
    Private Sub GridEX1_MouseUp(sender As Object, e As MouseEventArgs) Handles GridEX1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX1.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            'the context menu strip can spread outside of the size of the grid due to large size of the menu
            ContextMenuStrip1.Show(GridEX1, New Point(e.X, e.Y))

        End If
    End Sub

    ''' <summary>
    ''' Same right-click setup as GridEX1, keyed to the detail grid's own record count.
    ''' </summary>
    Private Sub GridEX2_MouseUp(sender As Object, e As MouseEventArgs) Handles GridEX2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX2.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            'the context menu strip can spread outside of the size of the grid due to large size of the menu
            ContextMenuStrip1.Show(GridEX2, New Point(e.X, e.Y))

        End If
    End Sub

    ''' <summary>
    ''' Same right-click setup, applied to GridEX3.
    ''' </summary>
    Private Sub GridEX3_MouseUp(sender As Object, e As MouseEventArgs) Handles GridEX3.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX3.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            'the context menu strip can spread outside of the size of the grid due to large size of the menu
            ContextMenuStrip1.Show(GridEX3, New Point(e.X, e.Y))

        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected record of the records grid on the tab shown, as that grid's Delete
    ''' Selected button does.
    ''' </summary>
    Private Sub ClearSelectedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSelectedToolStripMenuItem.Click
        ' Tab keys not listed here leave the click with no effect. The grid-specific buttons
        ' receive the menu's sender and event arguments unchanged.
        Select Case UiTab1.SelectedTab.Key
            Case "FaultRecords"
                DeleteSelectedRCRD_FaultRecords()
            Case "EventRecords"
                DeleteSelectedRCRD_EventRecords()
            Case "MK2200L_Status"
                btnDeleteSelectedRCRD_MK2200L_Click(sender, e)
            Case "X30_Status"
                btnDeleteSelectedRCRD_X30_Click(sender, e)
            Case "X20_Status"
                btnDeleteSelectedRCRD_X20_Click(sender, e)
            Case "X10_Status"
                btnDeleteSelectedRCRD_X10_Click(sender, e)
            Case "MerCs_ELR_Status"
                btnDeleteSelectedRCRD_MerCsELR_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Same right-click setup as the fault grids, for the MK2200L alarm records.
    ''' </summary>
    Private Sub GridEX_AlarmRecMK2200L_MouseUp(sender As Object, e As MouseEventArgs) Handles GridEX_AlarmRecMK2200L.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX_AlarmRecMK2200L.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            'the context menu strip can spread outside of the size of the grid due to large size of the menu
            ContextMenuStrip1.Show(GridEX_AlarmRecMK2200L, New Point(e.X, e.Y))

        End If
    End Sub

    ''' <summary>
    ''' Same right-click setup, for the X30 alarm records.
    ''' </summary>
    Private Sub GridEX_AlarmRecX30_MouseUp(sender As Object, e As MouseEventArgs) Handles GridEX_AlarmRecX30.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX_AlarmRecX30.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            'the context menu strip can spread outside of the size of the grid due to large size of the menu
            ContextMenuStrip1.Show(GridEX_AlarmRecX30, New Point(e.X, e.Y))

        End If
    End Sub
    ''' <summary>
    ''' Same right-click setup, for the X20 alarm records.
    ''' </summary>
    Private Sub GridEX_AlarmRecX20_MouseUp(sender As Object, e As MouseEventArgs) Handles GridEX_AlarmRecX20.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ClearSelectedToolStripMenuItem.Visible = False
            ExportRecordsToolStripMenuItem.Visible = True

            If GridEX_AlarmRecX20.RecordCount > 0 Then
                ExportRecordsToolStripMenuItem.Enabled = True
            End If

            'the context menu strip can spread outside of the size of the grid due to large size of the menu
            ContextMenuStrip1.Show(GridEX_AlarmRecX20, New Point(e.X, e.Y))

        End If

    End Sub
    ''' <summary>
    ''' Exports X10 event records to a file chosen by the user. The format is decided by the name's
    ''' last three characters: exactly "rtf" gives an ASCII RTF table, and anything else gives
    ''' Unicode plain text. The result code is 1 for saved, 0 for failed and 2 for cancelled, and
    ''' drives the status message at the end.
    ''' </summary>
    Private Sub writeToFile_EventRecords_X10()
        Dim tempDateTime As Date
        Dim objWriter As StreamWriter = Nothing
        Dim fileSetting As New SaveFileDialog
        Dim temp_sec As Integer
        Dim temp_date As String
        Dim temp_time As String
        Dim temp_event_type As String
        Dim temp_DI_status As String
        Dim no_rd As Integer
        Dim results As Integer


        ' defining file output setting
        fileSetting.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        fileSetting.RestoreDirectory = True
        fileSetting.Title = "Export Event Records"
        fileSetting.ShowDialog()

        ' A cancelled dialog leaves FileName empty, so results becomes 2 and no status message is
        ' shown.
        If fileSetting.FileName <> "" Then
            Try
                If Microsoft.VisualBasic.Right(fileSetting.FileName, 3) = "rtf" Then
                    ' The export timestamp is the current time truncated to whole seconds.
                    tempDateTime = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    objWriter = My.Computer.FileSystem.OpenTextFileWriter(fileSetting.FileName, False, System.Text.Encoding.ASCII)
                    objWriter.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    objWriter.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    objWriter.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
                    objWriter.WriteLine("{\*\generator AlvaRex;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Event Records\par")
                    objWriter.WriteLine("\b0\fs20 " & tempDateTime.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
                    objWriter.WriteLine("\cf0\fs24\par")
                    objWriter.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")

                    ' Scans slots 0 to 250 and skips empty slots (code 0). Row numbers are slot +
                    ' 1, so gaps in the slots show as gaps in the numbering.
                    For no_rd = 0 To 250
                        If RCRD_code(no_rd) <> 0 Then
                            ' The per-row Try drops a record whose stored date cannot form a valid
                            ' Date, without stopping the rest of the export.
                            Try
                                temp_sec = (RCRD_mSecond(no_rd) - 499.5) / 1000
                                ' Seconds and milliseconds are split exactly as in
                                ' showDetailFaultRecord.
                                tempDateTime = New Date(RCRD_Year(no_rd) + 2000, RCRD_Month(no_rd), RCRD_Day(no_rd), RCRD_Hour(no_rd), RCRD_Minute(no_rd), temp_sec, RCRD_mSecond(no_rd) - (temp_sec * 1000))
                                temp_date = tempDateTime.ToString("dd/MM/yy")
                                temp_time = tempDateTime.ToString("HH:mm:ss.fff")

                                temp_event_type = RECORD_CODE_X10(RCRD_code(no_rd))
                                ' The RTF branch passes 1 to Show_RCRD_value_X10, while the text
                                ' branch passes 0.
                                temp_DI_status = Show_RCRD_value_X10(no_rd, 1)

                                ' The last used slot marks the last row, which gets the bottom
                                ' border and closes the table. Otherwise the row ends by opening
                                ' the next one.
                                If NoLaterCode(no_rd) Then
                                    objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & (no_rd + 1) & "\cell " & temp_date & "\cell " & temp_time & "\cell " & temp_event_type & temp_DI_status & "\cell\row\pard\nowidctlpar\cf0\f0\fs24\par")
                                Else
                                    objWriter.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & (no_rd + 1) & "\cell " & temp_date & "\cell " & temp_time & "\cell " & temp_event_type & temp_DI_status & "\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If

                            Catch eR As Exception

                            End Try
                        End If
                    Next no_rd

                    ' Closes the RTF group opened by the header's first line.
                    objWriter.WriteLine("}")
                    objWriter.Close()
                    results = 1
                Else
                    ' Each line reads "n. dd/MM/yy HH:mm:ss.fff, " followed by the event text and
                    ' value text.
                    objWriter = My.Computer.FileSystem.OpenTextFileWriter(fileSetting.FileName, False, System.Text.Encoding.Unicode)
                    tempDateTime = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    objWriter.WriteLine("Event Records")
                    objWriter.WriteLine(tempDateTime.ToString("dd/MM/yy HH:mm:ss"))
                    objWriter.WriteLine("")

                    For no_rd = 0 To 250
                        If RCRD_code(no_rd) <> 0 Then

                            Try
                                temp_date = no_rd + 1 & ". "
                                temp_sec = (RCRD_mSecond(no_rd) - 499.5) / 1000
                                tempDateTime = New Date(RCRD_Year(no_rd) + 2000, RCRD_Month(no_rd), RCRD_Day(no_rd), RCRD_Hour(no_rd), RCRD_Minute(no_rd), temp_sec, RCRD_mSecond(no_rd) - (temp_sec * 1000))
                                temp_date = temp_date & tempDateTime.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                temp_date += RECORD_CODE_X10(RCRD_code(no_rd))
                                temp_date += Show_RCRD_value_X10(no_rd, 0)

                                objWriter.WriteLine(temp_date)
                            Catch eR As Exception

                            End Try

                        End If
                    Next no_rd

                    objWriter.Close()
                    results = 1
                End If


            Catch ex As Exception
                ' Any failure to open or write the file reports here and sets results to 0. The
                ' nested Try keeps a failing Close, including on a writer that was never opened,
                ' from escaping the handler.
                MsgBox("File cannot be saved!" & vbCr & ex.Message, MsgBoxStyle.Exclamation)
                Try
                    objWriter.Close()
                Catch e As Exception

                End Try
                results = 0

            End Try
        Else
            'ignore
            results = 2
        End If


        ' Only results 1 and 0 report a status, so a cancelled dialog stays silent.
        If results = 1 Then
            Call Show_Status1("Export OK", status_read_comm)
        ElseIf results = 0 Then
            Call Show_Status1("Export Error", status_read_comm_fault)
        End If

    End Sub
#End Region


End Class
