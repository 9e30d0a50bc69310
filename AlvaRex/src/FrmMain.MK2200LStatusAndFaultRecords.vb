' Reads live status and event records from an MK2200L relay over the serial link and shows them on
' the main form. ReadStatus_MK2200L drives the sequence: it opens the port, confirms the model,
' requests the status block and decodes it through Comm_to_Status and Check_status_Limits, reads
' two batches of records, validates them with Check_RCRD_Limits and then fills the record grid and
' the status panel. Each decoder copies fields out of the shared rx_data reply buffer into
' form-wide variables or into RCRD_ arrays indexed by record slot. So each decoder must run right
' after the SendSerialData call whose reply it expects. Display helpers turn raw hundredths into
' short strings and colour the labels for on, off and fault states.
Imports System.Threading.Thread
Imports System.Math
Imports System.IO.Ports
Imports Dorlaria_Util
Imports Dorlaria_mdl
Imports AlvaRex.Global_Module
Imports AlvaRex.RegistryUtil

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes Ip1Func and Ip1Type from the two bytes of the first register at rx_data(3) and
    ''' rx_data(4), and Ip1Rst from the low byte of the second. Ip1AuxTimer and Ip1TCSDly come from
    ''' the third and fourth registers, high byte first.
    ''' </summary>
    Private Sub Comm_to_Set_Input_X10()

        Ip1Func = rx_data(3)
        Ip1Type = rx_data(4)
        Ip1Rst = rx_data(6)
        Ip1AuxTimer = Combine_byte(rx_data(7), rx_data(8))
        Ip1TCSDly = Combine_byte(rx_data(9), rx_data(10))

    End Sub
    ''' <summary>
    ''' Decodes two input blocks of five registers each from a reply whose data starts at
    ''' rx_data(3). Single-byte fields take a register's low byte (offsets 4, 6 and 8), and word
    ''' fields combine two bytes, high byte first. Input 2 repeats the layout ten bytes later; for
    ''' example, Ip2Blk sits at 8 + 10 = 18.
    ''' </summary>
    Private Sub Comm_to_Set_Input()

        Ip1Func = rx_data(4)
        Ip1Rst = rx_data(6)
        Ip1Blk = rx_data(8)
        Ip1AuxTimer = Combine_byte(rx_data(9), rx_data(10))
        Ip1TCSDly = Combine_byte(rx_data(11), rx_data(12))

        Ip2Func = rx_data(14)
        Ip2Rst = rx_data(16)
        Ip2Blk = rx_data(18)
        Ip2AuxTimer = Combine_byte(rx_data(19), rx_data(20))
        Ip2TCSDly = Combine_byte(rx_data(21), rx_data(22))

    End Sub

    ''' <summary>
    ''' Register 0's low byte gives IRFYesNo, and output 1 uses registers 2 and 3. Outputs 2 to 4
    ''' use five-register blocks starting at registers 6, 11 and 16, so each field sits ten bytes
    ''' after the previous output's; for example, Op3Func is at 16 + 10 = 26.
    ''' </summary>
    Private Sub Comm_to_Set_Output_MK2200L()

        IRFYesNo = rx_data(4)

        Op1Rst = rx_data(8)
        Op1Link = Combine_byte(rx_data(9), rx_data(10))

        Op2Func = rx_data(16)
        Op2Rst = rx_data(18)
        Op2Link = Combine_byte(rx_data(19), rx_data(20))
        Op2CBFP_InclAux = rx_data(22)
        Op2CBFP_Dly = Combine_byte(rx_data(23), rx_data(24))

        Op3Func = rx_data(26)
        Op3Rst = rx_data(28)
        Op3Link = Combine_byte(rx_data(29), rx_data(30))
        Op3CBFP_InclAux = rx_data(32)
        Op3CBFP_Dly = Combine_byte(rx_data(33), rx_data(34))
        Op4Func = rx_data(36)
        Op4Rst = rx_data(38)
        Op4Link = Combine_byte(rx_data(39), rx_data(40))
        Op4CBFP_InclAux = rx_data(42)
        Op4CBFP_Dly = Combine_byte(rx_data(43), rx_data(44))

    End Sub
    ''' <summary>
    ''' Relay 1 function and trip element come from registers 0 and 1. Relay 2 function, trip status
    ''' and alarm status come from the low bytes of registers 5, 6 and 7.
    ''' </summary>
    Private Sub Comm_to_Set_Output_X10()
        RelayFunc1 = rx_data(4)
        RelayTripElement1 = Combine_byte(rx_data(5), rx_data(6))

        RelayFunc2 = rx_data(14)
        RelayTripStatus2 = rx_data(16)
        RelayAlarmStatus2 = rx_data(18)

    End Sub
    ''' <summary>
    ''' Uses the same output layout as Comm_to_Set_Output_MK2200L but one register earlier, without
    ''' reading IRFYesNo. Output 1 reset and link come from registers 1 and 2, and outputs 2 to 4
    ''' start at registers 5, 10 and 15.
    ''' </summary>
    Private Sub Comm_to_Set_Output()

        Op1Rst = rx_data(6)
        Op1Link = Combine_byte(rx_data(7), rx_data(8))

        Op2Func = rx_data(14)
        Op2Rst = rx_data(16)
        Op2Link = Combine_byte(rx_data(17), rx_data(18))
        Op2CBFP_InclAux = rx_data(20)
        Op2CBFP_Dly = Combine_byte(rx_data(21), rx_data(22))

        Op3Func = rx_data(24)
        Op3Rst = rx_data(26)
        Op3Link = Combine_byte(rx_data(27), rx_data(28))
        Op3CBFP_InclAux = rx_data(30)
        Op3CBFP_Dly = Combine_byte(rx_data(31), rx_data(32))

        Op4Func = rx_data(34)
        Op4Rst = rx_data(36)
        Op4Link = Combine_byte(rx_data(37), rx_data(38))
        Op4CBFP_InclAux = rx_data(40)
        Op4CBFP_Dly = Combine_byte(rx_data(41), rx_data(42))

    End Sub

    ''' <summary>
    ''' Runs one full read cycle and reports it in the status bar. Failed reads branch to L0, which
    ''' counts consecutive errors. L1 is taken when the port will not open or the relay answers as a
    ''' different model, and it turns auto update off at once.
    ''' </summary>
    Private Sub ReadStatus_MK2200L()
        Dim is_model_OK As Integer = 0
        Dim loop_index, model_no As Integer
        Dim read_ok As Boolean
        Dim tx_data() As Byte
        Dim status_timer_index As Integer
        ' Static, so the count survives between calls and tracks consecutive failed cycles; it is
        ' reset only after a complete successful read.
        Static status_failure As Integer = 0
        ' Clears record codes in slots 0 to 250, so slots not refilled in this cycle are skipped
        ' by Check_RCRD_Limits and RCRD_to_Display_MK2200L.
        For status_timer_index = 0 To 250
            RCRD_code(status_timer_index) = 0
        Next

        If Not OpenSerialPort() Then
            GoTo L1
        End If

        FailCount = 0
        Show_Status1("Reading from Relay...", frmMain.status_read_comm)

        read_ok = False
        ' Tries the model check up to six times. Result 1 is the expected relay, and result 2 is a
        ' wrong relay that stops the cycle at once. Any other result retries, and six such results
        ' end as a plain read error at L0.
        For loop_index = 0 To 5
            model_no = check_model_1_Iraq_Dorlaria()
            If model_no = 1 Then
                read_ok = True
                is_model_OK = 0
                Exit For
            ElseIf model_no = 2 Then
                is_model_OK = 1
                Exit For
            End If
        Next
        If Not read_ok Then
            If is_model_OK = 1 Then GoTo L1
            GoTo L0
        End If

        ' This device code makes RCRD_to_Display_MK2200L print record dates through
        ' getPersianDateYYYY_MM_DD instead of dd/MM/yy.
        If Device_code = "00020110" Then
            DateFormat = 2
        End If

        ' read_status
        read_ok = False
        For loop_index = 0 To 5
            ' Sends a function 3 read request for 31 registers starting at register 16.
            ' Comm_to_Status decodes the first 22 of them from rx_data.
            tx_data = New Byte() {CType(RelayAddress, Byte), 3, 0, 16, 0, 31, 0, 0}
            If SendSerialData(tx_data) = 1 Then
                read_ok = True
                Comm_to_Status()
                Check_status_Limits()
                Exit For
            End If
        Next
        If Not read_ok Then GoTo L0
        ' read records

        Force_read_rcrd = 0
        ' Force_read_rcrd becomes 1 when bits 0x2000 and 0x8000 are both set, or when 0x2000 is
        ' clear and 0x4000 is set. For example, RlyStatus = 0x6000 gives 0 because 0x8000 is
        ' missing.
        If (RlyStatus And 8192) Then
            If (RlyStatus And 32768) Then Force_read_rcrd = 1
        ElseIf (RlyStatus And 16384) Then
            Force_read_rcrd = 1
        End If

        ' Makes two passes with start slots 0 and 15. Either Read_EventRecord call failing ends
        ' the cycle as a read error.
        For status_timer_index = 0 To 15 Step 15
            read_ok = Read_EventRecord(status_timer_index)
            If Not read_ok Then GoTo L0
        Next status_timer_index

        ' Validation runs before display, so records with out-of-range timestamps have their code
        ' zeroed and are never listed.
        Check_RCRD_Limits()
        RCRD_to_Display_MK2200L()

        ' After a requested stop, the records are shown but the status panel is not refreshed, and
        ' the flag is cleared for the next cycle.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", frmMain.status_read_comm)
            Exit Sub
        End If

        Status_to_Display_MK2200L()
        Show_Status1("Read OK", frmMain.status_read_comm)
        status_failure = 0
        Exit Sub
' A forced stop still reports success here. Otherwise the third consecutive failure
' (status_failure above 2) turns off the auto-update checkbox, Timer1 and AutoUpdate together.
L0:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", frmMain.status_read_comm)
            Exit Sub
        End If
        Show_Status1("Read Error", frmMain.status_read_comm_fault)
        status_failure = status_failure + 1
        If status_failure > 2 Then
            ctrAutoUpdate_MK2200L.Checked = False
            Timer1.Enabled = False
            AutoUpdate = 0
        End If
        Exit Sub
' L1 leaves status_failure unchanged and unchecks auto update on the first occurrence. It shows
' the wrong-relay message only when the model check returned 2.
L1:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", frmMain.status_read_comm)
        Else
            If is_model_OK = 1 Then
                Show_Status1("Error! Wrong target relay!", frmMain.status_read_comm_fault)
            Else
                Show_Status1("Read Error", frmMain.status_read_comm_fault)
            End If
            ctrAutoUpdate_MK2200L.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' An error bit inside mask 27 (0x1, 0x2, 0x8 or 0x10) overrides the LED display. Otherwise the
    ''' 0x4 clock loss warning and the LED word decide the trip and alarm indicators. Inputs,
    ''' outputs and measured values are refreshed in both cases.
    ''' </summary>
    Private Sub Status_to_Display_MK2200L()
        Dim light_col As Color
        If (RlyStatus And 27) Then         'Error
            lbl_TripLED_MK2200L.Text = "Error"
            lbl_TripLED_MK2200L.BackColor = Color.Red
            lbl_TripLED_MK2200L.ForeColor = Color.WhiteSmoke

            alarm_LED = 0
            lbl_AlrmLED_MK2200L.Text = ""
            lbl_AlrmLED_MK2200L.BackColor = Color.FromArgb(227, 238, 249)
            lbl_Rlystatus_MK2200L.BackColor = Color.Red
            lbl_Rlystatus_MK2200L.ForeColor = Color.White
            lbl_Rlystatus_MK2200L.Text = ""

            ' Each set error bit adds its own line, joined by vbCr. For example, RlyStatus = 0x9
            ' shows Memory Error and then Clock Error.
            If (RlyStatus And &H1) Then
                lbl_Rlystatus_MK2200L.Visible = True
                lbl_Rlystatus_MK2200L.Text = "Memory Error"
            End If
            If (RlyStatus And &H2) Then
                lbl_Rlystatus_MK2200L.Visible = True
                If lbl_Rlystatus_MK2200L.Text = "" Then
                    lbl_Rlystatus_MK2200L.Text = "Calibration Error"
                Else
                    lbl_Rlystatus_MK2200L.Text = lbl_Rlystatus_MK2200L.Text & vbCr & "Calibration Error"
                End If
            End If
            If (RlyStatus And &H8) Then
                lbl_Rlystatus_MK2200L.Visible = True
                If lbl_Rlystatus_MK2200L.Text = "" Then
                    lbl_Rlystatus_MK2200L.Text = "Clock Error"
                Else
                    lbl_Rlystatus_MK2200L.Text = lbl_Rlystatus_MK2200L.Text & vbCr & "Clock Error"
                End If
            End If
            If (RlyStatus And &H10) Then
                lbl_Rlystatus_MK2200L.Visible = True
                If lbl_Rlystatus_MK2200L.Text = "" Then
                     lbl_Rlystatus_MK2200L.Text = "ADC Error"
                Else
                    lbl_Rlystatus_MK2200L.Text = lbl_Rlystatus_MK2200L.Text & vbCr & "ADC Error"
                End If
            End If
        Else
            ' Bit 0x4 lies outside mask 27, so clock loss only shows as a yellow warning while the
            ' LED state is still displayed.
            If (RlyStatus And &H4) Then
                lbl_Rlystatus_MK2200L.Visible = True
                lbl_Rlystatus_MK2200L.ForeColor = Color.Black
                lbl_Rlystatus_MK2200L.BackColor = Color.Yellow
                lbl_Rlystatus_MK2200L.Text = "Clock Loss"
            Else
                lbl_Rlystatus_MK2200L.Visible = False
            End If

            ' All sixteen low LED bits clear means NORMAL. Otherwise bit 0x1 drives the TRIP
            ' label, and bits 0x4 and 0x8 choose the alarm level.
            If (RlyLEDStatus And 65535) = &H0 Then             'NORMAL
                lbl_TripLED_MK2200L.Text = "NORMAL"
                lbl_TripLED_MK2200L.BackColor = Color.Green
                lbl_TripLED_MK2200L.ForeColor = Color.WhiteSmoke
                alarm_LED = 0
                lbl_AlrmLED_MK2200L.Text = ""
                lbl_AlrmLED_MK2200L.BackColor = Color.FromArgb(227, 238, 249)
            Else
                If (RlyLEDStatus And &H1) Then         'TRIP LED
                    lbl_TripLED_MK2200L.Text = "TRIP"
                    lbl_TripLED_MK2200L.BackColor = Color.Red
                    lbl_TripLED_MK2200L.ForeColor = Color.WhiteSmoke
                Else
                    lbl_TripLED_MK2200L.Text = ""
                    lbl_TripLED_MK2200L.BackColor = Color.WhiteSmoke
                    lbl_TripLED_MK2200L.ForeColor = Color.Black
                End If
                ' Only alarm_LED changes for 0x4 and 0x8. With both bits set (0xC), no branch
                ' matches and alarm_LED keeps its previous value.
                If (RlyLEDStatus And &HC) = &H0 Then
                    alarm_LED = 0
                    lbl_AlrmLED_MK2200L.Text = ""
                    lbl_AlrmLED_MK2200L.BackColor = Color.FromArgb(227, 238, 249)
                ElseIf (RlyLEDStatus And &HC) = &H4 Then
                    alarm_LED = 1           ' YELLOW ALARM LED
                ElseIf (RlyLEDStatus And &HC) = &H8 Then
                    alarm_LED = 2              ' RED ALARM LED
                End If
            End If
        End If

        'Logic Inputs and Relays status
        If (InputStatus And &H1) Then
            in_out_disp(lbl_Input1_MK2200L, True)
        Else
            in_out_disp(lbl_Input1_MK2200L, False)

        End If

        If (InputStatus And &H2) Then
            in_out_disp(lbl_Input2_MK2200L, True)
        Else
            in_out_disp(lbl_Input2_MK2200L, False)

        End If

        ' Outputs 1 to 4 follow bits 0x1 to 0x8 of OutputStatus, just as inputs 1 and 2 follow
        ' bits 0x1 and 0x2 of InputStatus.
        If (OutputStatus And &H1) Then
            in_out_disp(lbl_Rly1_MK2200L, True)
        Else
            in_out_disp(lbl_Rly1_MK2200L, False)

        End If

        If (OutputStatus And &H2) Then
            in_out_disp(lbl_Rly2_MK2200L, True)
        Else
            in_out_disp(lbl_Rly2_MK2200L, False)


        End If

        If (OutputStatus And &H4) Then
            in_out_disp(lbl_Rly3_MK2200L, True)
        Else
            in_out_disp(lbl_Rly3_MK2200L, False)


        End If

        If (OutputStatus And &H8) Then
            in_out_disp(lbl_Rly4_MK2200L, True)
        Else
            in_out_disp(lbl_Rly4_MK2200L, False)

        End If

        ' ActiveGroup counts from 0, hence the + 1.
        lbl_ActiveGrp_MK2200L.Text = ActiveGroup + 1
        lbl_Thermal_MK2200L.Text = ThermalState
        ' Currents arrive in hundredths. For example, raw 34567 becomes 345.67, which
        ' Display_Format shows as 345.
        lbl_IL1_MK2200L.Text = Display_Format(IL1 / 100)
        lbl_IL2_MK2200L.Text = Display_Format(IL2 / 100)
        lbl_IL3_MK2200L.Text = Display_Format(IL3 / 100)
        lbl_I0_MK2200L.Text = Display_Format(I0 / 100)

        lbl_IL1_Max_MK2200L.Text = Display_Format(IL1_Max / 100)
        lbl_IL2_Max_MK2200L.Text = Display_Format(IL2_Max / 100)
        lbl_IL3_Max_MK2200L.Text = Display_Format(IL3_Max / 100)
        lbl_I0_Max_MK2200L.Text = Display_Format(I0_Max / 100)

        lbl_IL1_Avg_MK2200L.Text = Display_Format(IL1_Avg / 100)
        lbl_IL2_Avg_MK2200L.Text = Display_Format(IL2_Avg / 100)
        lbl_IL3_Avg_MK2200L.Text = Display_Format(IL3_Avg / 100)
        lbl_I0_Avg_MK2200L.Text = Display_Format(I0_Avg / 100)

        ' Frequency bypasses Display_Format and is rounded to two decimals, so 5002 shows as
        ' 50.02.
        lbl_Freq_MK2200L.Text = FormatNumber(Line_Freq / 100, 2) 'line_Freq

    End Sub


    ''' <summary>
    ''' Shows one input or output label as _ON on green or as _OFF on WhiteSmoke.
    ''' </summary>
    Private Sub in_out_disp(ByRef x As Control, ByVal y As Boolean)
        Dim light_col As Color
        If y Then
            x.Text = _ON
            x.BackColor = Color.Green
            x.ForeColor = Color.WhiteSmoke
        Else
            x.Text = _OFF
            x.BackColor = Color.WhiteSmoke
            x.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Formats with the pattern 0, giving a whole number.
    ''' </summary>
    Private Function Display_Format_MerCsELR(ByVal x As Double) As String
        Return Format(x, 0)
    End Function

    ''' <summary>
    ''' Picks the precision by magnitude and first subtracts half of the last shown digit, so the
    ''' rounding in FormatNumber and Format acts as truncation. For example, 3.456 gives 3.45, 45.67
    ''' gives 45.6, 1234.7 gives 1234, 12345 gives 12.3k and 123456 gives 123k.
    ''' </summary>
    Private Function Display_Format(ByVal x As Double) As String
        If x < 10 Then
            ' Values at or below 0.005 skip the subtraction, so small readings never turn negative
            ' and zero prints as 0.00.
            If x > 5 / 1000 Then x = x - 5 / 1000
            Return FormatNumber(x, 2)
        ElseIf x < 100 Then
            Return FormatNumber(x - 5 / 100, 1)
        ElseIf x < 10000 Then
            Return Format(x - 5 / 10, 0)
        ElseIf x < 100000 Then
            Return FormatNumber((x - 50) / 1000, 1) & "k"
        Else
            Return FormatNumber((x - 500) / 1000, 0) & "k"
        End If

    End Function

    ''' <summary>
    ''' Holds the 1-based slot numbers of the listed records in the same order as the grid rows, so
    ''' a row position maps back to its record slot.
    ''' </summary>
    Private RCRD_Num_MK2200L As New System.Collections.Generic.List(Of Byte)
    ''' <summary>
    ''' Rebuilds the grid from slots 0 to 29, with one text row for each slot whose code is
    ''' non-zero, then sets the delete, save and export controls to match.
    ''' </summary>
    Private Sub RCRD_to_Display_MK2200L()
        Dim record_no As Integer
        Dim Faultrecord As String
        Dim table As New DataTable
        Dim loop_index As Integer
        Dim date_reg As Date
        table.Clear()
        table.Columns.Clear()
        table.Columns.Add("Records", GetType(String))
        RCRD_Num_MK2200L.Clear()

        For loop_index = 0 To 29
            If Not RCRD_code(loop_index) = 0 Then
                ' Pads slot numbers below 10 with a leading space so the entries line up, as in "
                ' 3. " beside "12. ".
                If loop_index < 9 Then
                    Faultrecord = " " & loop_index + 1 & ". "
                Else
                    Faultrecord = loop_index + 1 & ". "
                End If
                Try
                    ' Assigning to Integer rounds, and the 499.5 offset turns that into rounding
                    ' down to whole seconds. For example, 12345 gives 11.8455, which rounds to 12
                    ' s and leaves 345 ms for the Date constructor.
                    record_no = (RCRD_mSecond(loop_index) - 499.5) / 1000
                    ' Dates the constructor rejects, such as day 0 or 31 April, throw, and the
                    ' empty Catch drops that record from the list. Check_RCRD_Limits does not test
                    ' for day 0.
                    date_reg = New Date(RCRD_Year(loop_index) + 2000, RCRD_Month(loop_index), RCRD_Day(loop_index), RCRD_Hour(loop_index), RCRD_Minute(loop_index), record_no, RCRD_mSecond(loop_index) - (record_no * 1000))
                    If DateFormat = 2 Then
                        Faultrecord = Faultrecord & getPersianDateYYYY_MM_DD(date_reg) & " " & date_reg.ToString("HH:mm:ss.fff") & ", "
                    Else
                        Faultrecord = Faultrecord & date_reg.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                    End If
                    Faultrecord = Faultrecord & RECORD_CODE(RCRD_code(loop_index))
                    ' Code 21 or 22 adds Trip when bit 0x8000 of the value is set. Codes 1 to 6
                    ' and 32 list phases L1 to L3 from bits 0x1 to 0x4, and codes 28 and 29 list
                    ' R1 to R4 from bits 0x1 to 0x8.
                    If RCRD_code(loop_index) = 21 Or RCRD_code(loop_index) = 22 Then
                        If RCRD_value(loop_index) And &H8000US Then Faultrecord = Faultrecord & " Trip"
                    ElseIf RCRD_code(loop_index) = 1 _
                        Or RCRD_code(loop_index) = 2 _
                        Or RCRD_code(loop_index) = 3 _
                        Or RCRD_code(loop_index) = 4 _
                        Or RCRD_code(loop_index) = 5 _
                        Or RCRD_code(loop_index) = 6 _
                        Or RCRD_code(loop_index) = 32 Then


                        If RCRD_value(loop_index) And &H1US Then Faultrecord = Faultrecord & " L1"
                        If RCRD_value(loop_index) And &H2US Then Faultrecord = Faultrecord & " L2"
                        If RCRD_value(loop_index) And &H4US Then Faultrecord = Faultrecord & " L3"

                    ElseIf RCRD_code(loop_index) = 28 Or RCRD_code(loop_index) = 29 Then
                        If RCRD_value(loop_index) And &H1US Then Faultrecord = Faultrecord & " R1"
                        If RCRD_value(loop_index) And &H2US Then Faultrecord = Faultrecord & " R2"
                        If RCRD_value(loop_index) And &H4US Then Faultrecord = Faultrecord & " R3"
                        If RCRD_value(loop_index) And &H8US Then Faultrecord = Faultrecord & " R4"

                    End If
                    ' The row and its slot number are added together, so RCRD_Num_MK2200L stays in
                    ' step with the table.
                    table.Rows.Add(New Object() {Faultrecord})
                    RCRD_Num_MK2200L.Add(CByte(loop_index + 1))

                Catch ex As Exception

                End Try
            End If
        Next

        ' Binding replaces the previous rows, and MoveFirst and Focus set the current row that the
        ' checks below read.
        GridEX_AlarmRecMK2200L.SetDataBinding(table, "")

        GridEX_AlarmRecMK2200L.MoveFirst()
        GridEX_AlarmRecMK2200L.Focus()
        ' Delete-selected is offered only when a current row exists and is selected. Delete-all,
        ' save and export need at least one record.
        If GridEX_AlarmRecMK2200L.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_MK2200L.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        Else
            If GridEX_AlarmRecMK2200L.CurrentRow.Selected Then
                btnDeleteSelectedRCRD_MK2200L.Enabled = True
                ClearSelectedToolStripMenuItem.Visible = True
            Else
                btnDeleteSelectedRCRD_MK2200L.Enabled = False
                ClearSelectedToolStripMenuItem.Visible = False
            End If

        End If
        If GridEX_AlarmRecMK2200L.RecordCount > 0 Then
            btnDeleteAllRCRD_MK2200L.Enabled = True
            tsbSave.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_MK2200L.Enabled = False
            tsbSave.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Zeroes the code of any record in slots 0 to 249 that has a field out of range, so the
    ''' display skips it. The year is stored as an offset from 2000, so 199 means 2199, and mSecond
    ''' holds seconds times 1000 plus milliseconds, hence the 59999 limit.
    ''' </summary>
    Private Sub Check_RCRD_Limits()
        Dim notok As Boolean
        Dim RCRD_index As Integer
        For RCRD_index = 0 To 249
            ' Slots with code 0 are empty and are not checked.
            If RCRD_code(RCRD_index) Then
                notok = False
                If RCRD_Year(RCRD_index) > 199 Then notok = True
                If RCRD_Month(RCRD_index) < 1 Then notok = True
                If RCRD_Month(RCRD_index) > 12 Then notok = True
                If RCRD_Day(RCRD_index) > 31 Then notok = True
                If RCRD_Hour(RCRD_index) > 23 Then notok = True
                If RCRD_Minute(RCRD_index) > 59 Then notok = True
                If RCRD_mSecond(RCRD_index) > 59999 Then notok = True
                If notok Then RCRD_code(RCRD_index) = 0
            End If
        Next RCRD_index

    End Sub

    ''' <summary>
    ''' The first two conditions are constant False and the third is constant True, so the result is
    ''' always that of check_model_1_Iraq_Dorlaria.
    ''' </summary>
    Private Function checkModel() As Integer

        Dim relayModel As Integer

        If False Then
            relayModel = check_model_MerCsELR()
        ElseIf False Then
            relayModel = check_model_X10()
        ElseIf True Then
            relayModel = check_model_1_Iraq_Dorlaria()
        Else
            relayModel = check_model_X20()
            If relayModel = 2 Then relayModel = check_model_X30()
        End If

        Return relayModel

    End Function

    ''' <summary>
    ''' Requests five records at register high byte 0x10 and low byte rec_no, retrying up to six
    ''' times. It returns True only after a reply has been decoded.
    ''' </summary>
    Private Function read_FaultRecord(ByVal rec_no As Integer) As Boolean
        Dim loop_index As Integer
        Dim read_ok As Boolean
        Dim model_no As Integer
        Dim tx_data() As Byte
        read_ok = False
        For loop_index = 0 To 5
            model_no = checkModel()
            ' False And means these two branches never run. Their register counts, 25 and 50,
            ' match five records of 10 and 20 bytes for the MerCs ELR and X10 decoders.
            If False And model_no = 1 Then
                tx_data = New Byte() {CType(RelayAddress, Byte), 3, &H10, CType(rec_no, Byte), 0, 25, 0, 0}
                If SendSerialData(tx_data) = 1 Then
                    read_ok = True
                    Comm_to_FaultRCRD_MerCsELR(rec_no)
                    Exit For
                End If
            ElseIf False And model_no = 1 Then
                tx_data = New Byte() {CType(RelayAddress, Byte), 3, &H10, CType(rec_no, Byte), 0, 50, 0, 0}
                If SendSerialData(tx_data) = 1 Then
                    read_ok = True
                    Comm_to_FaultRCRD_X10(rec_no)
                    Exit For
                End If
            ElseIf model_no = 1 Then
                ' 80 registers are 160 bytes, which is five 32-byte records. A rec_no above 255
                ' makes the CType to Byte throw OverflowException under default overflow checking.
                tx_data = New Byte() {CType(RelayAddress, Byte), 3, &H10, CType(rec_no, Byte), 0, 80, 0, 0}

                If SendSerialData(tx_data) = 1 Then
                    read_ok = True
                    Comm_to_FaultRCRD(rec_no)
                    Exit For
                End If
            End If
        Next
        Return read_ok
    End Function


    ''' <summary>
    ''' Fills slots rec_no to rec_no + 4 from 20-byte records starting at offset 4. For example,
    ''' record 3 has its year at 4 + 60 = 64 and its trip current at bytes 81 and 82.
    ''' </summary>
    Private Sub Comm_to_FaultRCRD_X10(ByVal rec_no As Integer)
        Dim rec_index As Integer
        For rec_index = 0 To 4
            RCRD_Year(rec_index + rec_no) = rx_data(4 + rec_index * 20)
            RCRD_Month(rec_index + rec_no) = rx_data(5 + rec_index * 20)
            RCRD_Day(rec_index + rec_no) = rx_data(6 + rec_index * 20)
            RCRD_Hour(rec_index + rec_no) = rx_data(7 + rec_index * 20)
            RCRD_Minute(rec_index + rec_no) = rx_data(8 + rec_index * 20)
            RCRD_mSecond(rec_index + rec_no) = Combine_byte(rx_data(9 + rec_index * 20), rx_data(10 + rec_index * 20))
            RCRD_RcdCode(rec_index + rec_no) = Combine_byte(rx_data(11 + rec_index * 20), rx_data(12 + rec_index * 20))
            RCRD_Group(rec_index + rec_no) = Combine_byte(rx_data(13 + rec_index * 20), rx_data(14 + rec_index * 20))
            RCRD_Freq(rec_index + rec_no) = Combine_byte(rx_data(15 + rec_index * 20), rx_data(16 + rec_index * 20))
            RCRD_Curr(rec_index + rec_no) = Combine_byte(rx_data(17 + rec_index * 20), rx_data(18 + rec_index * 20))
            RCRD_Sensitivity(rec_index + rec_no) = Combine_byte(rx_data(19 + rec_index * 20), rx_data(20 + rec_index * 20))
            RCRD_TripCurr(rec_index + rec_no) = Combine_byte(rx_data(21 + rec_index * 20), rx_data(22 + rec_index * 20))
        Next

    End Sub

    ''' <summary>
    ''' Five records of 32 bytes from offset 4, filling slots rec_no to rec_no + 4: year, month, day,
    ''' hour, minute and the two-byte millisecond field as in the other layouts, then threshold,
    ''' source, value, setting group and the IL1, IL2, IL3 and Io currents, two bytes each. The
    ''' last eight bytes of each record are not read.
    ''' </summary>
    Private Sub Comm_to_FaultRCRD(ByVal rec_no As Integer)
        Dim i As Integer
        Dim b As Integer
        ' Slot i is rec_no + rec_index, so a call with rec_no 15 fills slots 15 to 19. b steps 32
        ' bytes per record, so record 2 starts at 68.
        For rec_index As Integer = 0 To 4
            i = rec_index + rec_no
            b = 4 + rec_index * 32
            RCRD_Year(i) = rx_data(b)
            RCRD_Month(i) = rx_data(b + 1)
            RCRD_Day(i) = rx_data(b + 2)
            RCRD_Hour(i) = rx_data(b + 3)
            RCRD_Minute(i) = rx_data(b + 4)
            RCRD_mSecond(i) = Combine_byte(rx_data(b + 5), rx_data(b + 6))
            RCRD_Threshold(i) = Combine_byte(rx_data(b + 7), rx_data(b + 8))
            RCRD_Source(i) = Combine_byte(rx_data(b + 9), rx_data(b + 10))
            RCRD_value(i) = Combine_byte(rx_data(b + 11), rx_data(b + 12))
            RCRD_Set_Grp(i) = Combine_byte(rx_data(b + 13), rx_data(b + 14))
            RCRD_IL1_Value(i) = Combine_byte(rx_data(b + 15), rx_data(b + 16))
            RCRD_IL2_Value(i) = Combine_byte(rx_data(b + 17), rx_data(b + 18))
            RCRD_IL3_Value(i) = Combine_byte(rx_data(b + 19), rx_data(b + 20))
            RCRD_I0_Value(i) = Combine_byte(rx_data(b + 21), rx_data(b + 22))
        Next
    End Sub

    ''' <summary>
    ''' Five records of 10 bytes from offset 3: year (low byte), month, day, hour, minute, the whole
    ''' seconds, which the MerCs ELR views show without milliseconds, and the leakage magnitude in mA.
    ''' </summary>
    Private Sub Comm_to_FaultRCRD_MerCsELR(ByVal rec_no As Integer)
        Dim i As Integer
        Dim b As Integer
        ' Record 2 has b = 23, so its year comes from rx_data(24) and its value from bytes 31 and
        ' 32.
        For rec_index As Integer = 0 To 4
            i = rec_index + rec_no
            b = 3 + rec_index * 10
            RCRD_Year(i) = rx_data(b + 1)
            RCRD_Month(i) = rx_data(b + 2)
            RCRD_Day(i) = rx_data(b + 3)
            RCRD_Hour(i) = rx_data(b + 4)
            RCRD_Minute(i) = rx_data(b + 5)
            RCRD_mSecond(i) = Combine_byte(rx_data(b + 6), rx_data(b + 7))
            RCRD_value(i) = Combine_byte(rx_data(b + 8), rx_data(b + 9))
        Next
    End Sub

    ''' <summary>
    ''' The status block read from register 0x0010, one register per value, high byte first:
    ''' relay status, LED status, inputs, outputs, active group, thermal state, the IL1, IL2, IL3
    ''' and Io currents, their maximum and average values, the line frequency, then the leakage
    ''' current and the alarm and trip status that the X10 view shows.
    ''' </summary>
    Private Sub Comm_to_Status()
        Dim v(21) As UInt32
        ' Value k comes from bytes 3 + 2k and 4 + 2k, so the last one, TripStatus, uses bytes 45
        ' and 46.
        For k As Integer = 0 To 21
            v(k) = Combine_byte(rx_data(3 + 2 * k), rx_data(4 + 2 * k))
        Next
        RlyStatus = v(0)
        RlyLEDStatus = v(1)
        InputStatus = v(2)
        OutputStatus = v(3)
        ActiveGroup = v(4)
        ThermalState = v(5)
        IL1 = v(6)
        IL2 = v(7)
        IL3 = v(8)
        I0 = v(9)
        IL1_Max = v(10)
        IL2_Max = v(11)
        IL3_Max = v(12)
        I0_Max = v(13)
        IL1_Avg = v(14)
        IL2_Avg = v(15)
        IL3_Avg = v(16)
        I0_Avg = v(17)
        Line_Freq = v(18)
        LeakageCurr = v(19)
        AlarmStatus = v(20)
        TripStatus = v(21)
    End Sub

    ''' <summary>
    ''' The relay has two setting groups, so the group shown is kept to 1 or 2.
    ''' </summary>
    Private Sub Check_status_Limits()
        ' Only the upper bound is enforced: 0 and 1 pass unchanged, and any larger value becomes
        ' 1.
        If ActiveGroup > 1 Then ActiveGroup = 1
    End Sub

End Class
