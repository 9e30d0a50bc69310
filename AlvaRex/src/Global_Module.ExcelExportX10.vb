' Turns the current device settings, held in module-level values, into a two-column table of label
' and text pairs, then hands the table to an ExcelExporter. The function reads each setting once.
' It maps each numeric code or bit flag to a readable word, and scales raw counts into units. It
' adds rows strictly in sequence: device configuration, protection groups 1 and 2, input, then
' output. Nothing is written back to the settings, so calling it has no effect on device state
' beyond the export itself.
Imports Dorlaria.Common.Util

Partial Module Global_Module

    ''' <summary>
    ''' Builds the whole table locally on each call, so repeated exports never carry rows over from
    ''' an earlier one.
    ''' </summary>
    Public Function saveToExcel_X10() As Integer
        Dim dlg As New SaveFileDialog()
        Dim dataTable As New DataTable
        Dim sTemp As Double


        dataTable.Columns.Clear()

        ' Both columns are typed String, so every value ends up as text in the table, including
        ' the numeric alarm thresholds added further down.
        dataTable.Columns.Add("Description", GetType(String))
        dataTable.Columns.Add("Value", GetType(String))

        dataTable.Clear()
        ' The header text and a dashed underline go in as ordinary data rows, so they sit in the
        ' table ahead of the settings as plain content.
        dataTable.Rows.Add("Description", "Value")
        dataTable.Rows.Add("-----------", "-----")

        'Device Configuration

        If Freq = 0 Then
            ' Any nonzero Freq code is reported as 60, so only an exact 0 gives 50.
            dataTable.Rows.Add("Frequency", "50")
        Else
            dataTable.Rows.Add("Frequency", "60")
        End If

        If TimeWindow = 1 Then
            ' Only the code 1 is recognised here; 0 or any other value reads as Not Set.
            dataTable.Rows.Add("TimeWindow", "1 minutes")
        Else
            dataTable.Rows.Add("TimeWindow", "Not Set")
        End If

        If SynTime = 1 Then
            dataTable.Rows.Add("Synchronize with PC Time", "Yes")
        Else
            dataTable.Rows.Add("Synchronize with PC Time", "No")
        End If

        If DateFormat = 0 Then
            dataTable.Rows.Add("Date Format", "DD/MM/YYYY")
        Else
            dataTable.Rows.Add("Date Format", "MM/DD/YYYY")
        End If

        If TimeFormat = 0 Then
            dataTable.Rows.Add("TimeFormat", "12-Hour")
        Else
            dataTable.Rows.Add("TimeFormat", "24-Hour")
        End If

        If ChangeGrp = 0 Then
            dataTable.Rows.Add("Change Group", "Menu")
        Else
            dataTable.Rows.Add("Change Group", "Input")
        End If

        If SettingGrp = 0 Then
            dataTable.Rows.Add("Setting Group", "1")
        Else
            dataTable.Rows.Add("Setting Group", "2")
        End If

        ' This is a three-way mapping where 0 is Low and 1 is Medium. Every other value, including
        ' out-of-range codes such as 5, falls through to High.
        If LCDBrightness = 0 Then
            dataTable.Rows.Add("LCD Brightness", "Low")
        ElseIf LCDBrightness = 1 Then
            dataTable.Rows.Add("LCD Brightness", "Medium")
        Else
            dataTable.Rows.Add("LCD Brightness", "High")
        End If

        If RstScroll = 0 Then
            dataTable.Rows.Add("Reset Key Scroll", "No")
        Else
            dataTable.Rows.Add("Reset Key Scroll", "Yes")
        End If


        'Group 1
        dataTable.Rows.Add(String.Empty, String.Empty)
        ' A blank row followed by a title row with an empty value marks the start of each section.
        ' The same two-row pattern is repeated for group 2, input and output.
        dataTable.Rows.Add("Protection Group 1", String.Empty)

        ' Each leakage element follows the same block of rows: enable, trip reset mode,
        ' sensitivity, time delay, alarm, alarm auto reset and threshold. Groups 1 and 2 repeat
        ' that block with their own _G1 and _G2 values.
        If LeakageYesNo_G1_P1 = 0 Then
            dataTable.Rows.Add("Leakage 1 (In1)", "Disable")
        Else
            dataTable.Rows.Add("Leakage 1 (In1)", "Enable")
        End If

        If InTripReset_G1_P1 = 0 Then
            dataTable.Rows.Add("Trip Reset", "Manual")
        Else
            dataTable.Rows.Add("Trip Reset", "Auto")
        End If

        ' VB's / always yields a floating result, so integer inputs are not truncated. For
        ' example, a stored 30 becomes 0.03 before it is formatted with TwoDecimal and given an "
        ' A" suffix.
        dataTable.Rows.Add("Leakage 1 Sensitivity", (Sensitivity_G1_P1 / 1000).ToString(TwoDecimal) + " A")
        ' The delay is divided by 1000 the same way, so a stored 1500 becomes 1.5, formatted with
        ' OneDecimal and given an " s" suffix.
        dataTable.Rows.Add("Leakage 1 Time Delay", (TimeDelay_G1_P1 / 1000).ToString(OneDecimal) + " s")

        If Alarm_G1_P1 = 0 Then
            dataTable.Rows.Add("Leakage 1 Alarm", "No")
        Else
            dataTable.Rows.Add("Leakage 1 Alarm", "Yes")
        End If

        If AlarmReset_G1_P1 = 0 Then
            dataTable.Rows.Add("Leakage 1 Alarm Auto Reset", "No")
        Else
            dataTable.Rows.Add("Leakage 1 Alarm Auto Reset", "Yes")
        End If

        ' The threshold is passed through unscaled and without a unit, unlike sensitivity and
        ' delay. The String column stores its text form.
        dataTable.Rows.Add("Leakage 1 Alarm Threshold", AlarmThreshold_G1_P1)

        ' The labels Leakage 1/2 and Trip Reset repeat across groups, so only the preceding
        ' section title row tells the groups apart.
        If LeakageYesNo_G1_P2 = 0 Then
            dataTable.Rows.Add("Leakage 2 (In2)", "Disable")
        Else
            dataTable.Rows.Add("Leakage 2 (In2)", "Enable")
        End If

        If InTripReset_G1_P2 = 0 Then
            dataTable.Rows.Add("Trip Reset", "Manual")
        Else
            dataTable.Rows.Add("Trip Reset", "Auto")
        End If

        dataTable.Rows.Add("Leakage 2 Sensitivity", (Sensitivity_G1_P2 / 1000).ToString(TwoDecimal) + " A")
        dataTable.Rows.Add("Leakage 2 Time Delay", (TimeDelay_G1_P2 / 1000).ToString(OneDecimal) + " s")

        If Alarm_G1_P2 = 0 Then
            dataTable.Rows.Add("Leakage 2 Alarm", "No")
        Else
            dataTable.Rows.Add("Leakage 2 Alarm", "Yes")
        End If

        If AlarmReset_G1_P2 = 0 Then
            dataTable.Rows.Add("Leakage 2 Alarm Auto Reset", "No")
        Else
            dataTable.Rows.Add("Leakage 2 Alarm Auto Reset", "Yes")
        End If

        dataTable.Rows.Add("Leakage 2 Alarm Threshold", AlarmThreshold_G1_P2)

        'Group 2
        dataTable.Rows.Add(String.Empty, String.Empty)
        dataTable.Rows.Add("Protection Group 2", String.Empty)

        If LeakageYesNo_G2_P1 = 0 Then
            dataTable.Rows.Add("Leakage 1 (In1)", "Disable")
        Else
            dataTable.Rows.Add("Leakage 1 (In1)", "Enable")
        End If

        If InTripReset_G2_P1 = 0 Then
            dataTable.Rows.Add("Trip Reset", "Manual")
        Else
            dataTable.Rows.Add("Trip Reset", "Auto")
        End If

        dataTable.Rows.Add("Leakage 1 Sensitivity", (Sensitivity_G2_P1 / 1000).ToString(TwoDecimal) + " A")
        dataTable.Rows.Add("Leakage 1 Time Delay", (TimeDelay_G2_P1 / 1000).ToString(OneDecimal) + " s")

        If Alarm_G2_P1 = 0 Then
            dataTable.Rows.Add("Leakage 1 Alarm", "No")
        Else
            dataTable.Rows.Add("Leakage 1 Alarm", "Yes")
        End If

        If AlarmReset_G2_P1 = 0 Then
            dataTable.Rows.Add("Leakage 1 Alarm Auto Reset", "No")
        Else
            dataTable.Rows.Add("Leakage 1 Alarm Auto Reset", "Yes")
        End If

        dataTable.Rows.Add("Leakage 1 Alarm Threshold", AlarmThreshold_G2_P1)

        If LeakageYesNo_G2_P2 = 0 Then
            dataTable.Rows.Add("Leakage 2 (In2)", "Disable")
        Else
            dataTable.Rows.Add("Leakage 2 (In2)", "Enable")
        End If

        If InTripReset_G2_P2 = 0 Then
            dataTable.Rows.Add("Trip Reset", "Manual")
        Else
            dataTable.Rows.Add("Trip Reset", "Auto")
        End If

        dataTable.Rows.Add("Leakage 2 Sensitivity", (Sensitivity_G2_P2 / 1000).ToString(TwoDecimal) + " A")
        dataTable.Rows.Add("Leakage 2 Time Delay", (TimeDelay_G2_P2 / 1000).ToString(OneDecimal) + " s")

        If Alarm_G2_P2 = 0 Then
            dataTable.Rows.Add("Leakage 2 Alarm", "No")
        Else
            dataTable.Rows.Add("Leakage 2 Alarm", "Yes")
        End If

        If AlarmReset_G2_P2 = 0 Then
            dataTable.Rows.Add("Leakage 2 Alarm Auto Reset", "No")
        Else
            dataTable.Rows.Add("Leakage 2 Alarm Auto Reset", "Yes")
        End If

        dataTable.Rows.Add("Leakage 2 Alarm Threshold", AlarmThreshold_G2_P2)

        'Input
        dataTable.Rows.Add(String.Empty, String.Empty)

        dataTable.Rows.Add("Input", String.Empty)
        ' Only bit 0 of Ip1Func is tested. A value of 3 therefore reads as Active High, and 2
        ' reads as Active Low.
        If (Ip1Func And &H1) <> 0 Then
            dataTable.Rows.Add("Input Function", "Active High")
        Else
            dataTable.Rows.Add("Input Function", "Active Low")
        End If

        ' Only Ip1Type values 0 to 6 produce an Input Type row. Any other value leaves the Input
        ' section with just its function row.
        If Ip1Type = 0 Then
            dataTable.Rows.Add("Input Type", "None")
        ElseIf Ip1Type = 1 Then
            dataTable.Rows.Add("Input Type", "Trip Reset")

            ' Ip1Rst is read only for the Trip Reset type, as three independent bits. For example,
            ' a value of 5 gives Reset Trip Yes, Reset Alarm No and Reset Output Contact Yes.
            If (Ip1Rst And &H1) <> 0 Then
                dataTable.Rows.Add("Reset Trip", "Yes")
            Else
                dataTable.Rows.Add("Reset Trip", "No")
            End If

            If (Ip1Rst And &H2) <> 0 Then
                dataTable.Rows.Add("Reset Alarm", "Yes")
            Else
                dataTable.Rows.Add("Reset Alarm", "No")
            End If

            If (Ip1Rst And &H4) <> 0 Then
                dataTable.Rows.Add("Reset Output Contact", "Yes")
            Else
                dataTable.Rows.Add("Reset Output Contact", "No")
            End If
        ElseIf Ip1Type = 2 Then
            dataTable.Rows.Add("Input Type", "Blocking Logic")
        ElseIf Ip1Type = 3 Then
            dataTable.Rows.Add("Input Type", "Group Select")
        ElseIf Ip1Type = 4 Then
            dataTable.Rows.Add("Input Type", "Synchronize Clock")
        ElseIf Ip1Type = 5 Then
            dataTable.Rows.Add("Input Type", "Remote Test")
        ElseIf Ip1Type = 6 Then
            dataTable.Rows.Add("Input Type", "Aux 1")
            ' The aux timer is divided by 100, not 1000. For example, a stored 250 becomes 2.5
            ' before it is formatted with TwoDecimal, and no unit is appended.
            dataTable.Rows.Add("Aux Timer 1", (Ip1AuxTimer / 100).ToString(TwoDecimal))
        End If

        'Output
        dataTable.Rows.Add(String.Empty, String.Empty)
        dataTable.Rows.Add("Output", String.Empty)

        ' RelayFunc1 is compared as a whole code. Values other than 0 or 1 add no Relay 1 Function
        ' row at all, whereas RelayFunc2 below is read as bit flags.
        If RelayFunc1 = 0 Then
            dataTable.Rows.Add("Relay 1 Function", "Manual")
        ElseIf RelayFunc1 = 1 Then
            dataTable.Rows.Add("Relay 1 Function", "Auto")
        End If

        ' Each of the six low bits of RelayTripElement1 becomes its own Yes/No row. For example,
        ' &H6 marks Leakage 1 and Leakage 2 Trip as Yes and the other four as No.
        If (RelayTripElement1 And &H1) <> 0 Then
            dataTable.Rows.Add("Relay 1 ZCT Fault", "Yes")
        Else
            dataTable.Rows.Add("Relay 1 ZCT Fault", "No")
        End If

        If (RelayTripElement1 And &H2) <> 0 Then
            dataTable.Rows.Add("Relay 1 Leakage 1 Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 1 Leakage 1 Trip", "No")
        End If

        If (RelayTripElement1 And &H4) <> 0 Then
            dataTable.Rows.Add("Relay 1 Leakage 2 Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 1 Leakage 2 Trip", "No")
        End If

        If (RelayTripElement1 And &H8) <> 0 Then
            dataTable.Rows.Add("Relay 1 Panel Test Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 1 Panel Test Trip", "No")
        End If

        If (RelayTripElement1 And &H10) <> 0 Then
            dataTable.Rows.Add("Relay 1 Remote Test Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 1 Remote Test Trip", "No")
        End If

        If (RelayTripElement1 And &H20) <> 0 Then
            dataTable.Rows.Add("Relay 1 Aux1 Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 1 Aux1 Trip", "No")
        End If

        ' Bit 0 of RelayFunc2 selects Auto or Manual, and bit 1 separately selects the logic. For
        ' example, a value of 3 reads as Auto with Inverse logic.
        If (RelayFunc2 And &H1) <> 0 Then
            dataTable.Rows.Add("Relay 2 Function", "Auto")
        Else
            dataTable.Rows.Add("Relay 2 Function", "Manual")
        End If

        If (RelayFunc2 And &H2) <> 0 Then
            dataTable.Rows.Add("Logic", "Inverse")
        Else
            dataTable.Rows.Add("Logic", "Normal")
        End If

        ' Relay 2 trip flags come from RelayTripStatus2, using the same bit-to-row order as
        ' RelayTripElement1 for relay 1. This keeps the two relays' rows aligned.
        If (RelayTripStatus2 And &H1) <> 0 Then
            dataTable.Rows.Add("Relay 2 ZCT Fault", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 ZCT Fault", "No")
        End If

        If (RelayTripStatus2 And &H2) <> 0 Then
            dataTable.Rows.Add("Relay 2 Leakage 1 Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Leakage 1 Trip", "No")
        End If

        If (RelayTripStatus2 And &H4) <> 0 Then
            dataTable.Rows.Add("Relay 2 Leakage 2 Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Leakage 2 Trip", "No")
        End If

        If (RelayTripStatus2 And &H8) <> 0 Then
            dataTable.Rows.Add("Relay 2 Panel Test Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Panel Test Trip", "No")
        End If

        If (RelayTripStatus2 And &H10) <> 0 Then
            dataTable.Rows.Add("Relay 2 Remote Test Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Remote Test Trip", "No")
        End If

        If (RelayTripStatus2 And &H20) <> 0 Then
            dataTable.Rows.Add("Relay 2 Aux1 Trip", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Aux1 Trip", "No")
        End If

        ' The five low bits of RelayAlarmStatus2 each add one alarm row for relay 2. Higher bits
        ' are ignored.
        If (RelayAlarmStatus2 And &H1) <> 0 Then
            dataTable.Rows.Add("Relay 2 Leakage Alarm 1", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Leakage Alarm 1", "No")
        End If

        If (RelayAlarmStatus2 And &H2) <> 0 Then
            dataTable.Rows.Add("Relay 2 Leakage Alarm 2", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Leakage Alarm 2", "No")
        End If

        If (RelayAlarmStatus2 And &H4) <> 0 Then
            dataTable.Rows.Add("Relay 2 TCS Alarm", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 TCS Alarm", "No")
        End If

        If (RelayAlarmStatus2 And &H8) <> 0 Then
            dataTable.Rows.Add("Relay 2 CBF Alarm", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 CBF Alarm", "No")
        End If

        If (RelayAlarmStatus2 And &H10) <> 0 Then
            dataTable.Rows.Add("Relay 2 Conflict Alarm", "Yes")
        Else
            dataTable.Rows.Add("Relay 2 Conflict Alarm", "No")
        End If

        ' The filled table is exported only after every row has been added, so the export sees the
        ' complete, ordered list. Any exception thrown by the exporter propagates to the caller.
        Dim exporter = New ExcelExporter()
        exporter.ExportToExcel(dataTable)

        ' The result is 1 whenever the export call returns normally. It does not reflect anything
        ' reported by the exporter.
        Return 1
    End Function

End Module
