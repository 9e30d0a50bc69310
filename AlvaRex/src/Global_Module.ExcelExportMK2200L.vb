' Builds a two-column text table of the relay's current settings and hands it to an Excel
' exporter, reading every value from module-level variables held elsewhere in Global_Module.
' Control runs straight down one function, with no loops: a header, the basic system settings,
' protection groups 1 and 2, the two inputs, then the four outputs. Integer fields stored as
' hundredths are scaled by 100 into a shared Double before formatting. Bit-packed fields are
' tested flag by flag, each producing its own Yes/No row. Row order is the only structure, since
' many labels repeat across sections.
Imports System.IO
Imports System.Math

Partial Module Global_Module

#Region "8. Save Settings to File"

    ' --------------------------------------------------------------------------------
    ' PORTABLE FILES
    ' --------------------------------------------------------------------------------


    Public Function saveToExcel_MK2200L() As Integer

        Dim objWriter As StreamWriter
        Dim objSave As New SaveFileDialog
        ' The table is the only output of the function. Nothing is written to disk here; the
        ' finished table is passed whole to the exporter at the end.
        Dim objDataTable As New DataTable
        ' doTemp is scratch for every scaled value. Each stored integer is divided by 100 into it
        ' just before its Rows.Add, so its content only matters between one division and the next
        ' row. VB's "/" always yields a Double, so no integer truncation occurs.
        Dim doTemp As Double

        ' The table is new, so both clears leave it as constructed. What matters is that the
        ' columns are then defined in this order.
        objDataTable.Columns.Clear()

        ' Every Rows.Add below passes (description, value) positionally, so Description must stay
        ' the first column and Value the second. Both columns are String, so numbers are formatted
        ' to text before insertion.
        objDataTable.Columns.Add("Description", GetType(String))
        objDataTable.Columns.Add("Value", GetType(String))
        objDataTable.Clear()

        ' --------------------------------------------------------------------------------
        ' Header 
        ' --------------------------------------------------------------------------------
        objDataTable.Rows.Add("Description", "Value")
        ' The column names are repeated as an ordinary first data row, followed by a dashed
        ' underline row. They therefore appear in the exported content as the first two lines,
        ' ahead of all settings.
        objDataTable.Rows.Add("-----------", "-----")

        ' --------------------------------------------------------------------------------
        ' Basic System Setting
        ' --------------------------------------------------------------------------------

        ' Frequency
        If Freq = 0 Then
            ' Only a stored 0 maps to 50 Hz; any other value, not just 1, is shown as 60.
            objDataTable.Rows.Add("Frequency", "50")
        Else
            objDataTable.Rows.Add("Frequency", "60")
        End If

        ' Time Window 
        If TimeWindow = 1 Then
            ' Only exactly 1 is recognised; 0 or any other code prints "Not Set" rather than a
            ' window length.
            objDataTable.Rows.Add("TimeWindow", "1 minutes")
        Else
            objDataTable.Rows.Add("TimeWindow", "Not Set")
        End If

        ' Line CT primary
        objDataTable.Rows.Add("Line CT", LCTPri.ToString + " A")

        ' Earth CT Primary
        objDataTable.Rows.Add("Earth/Ground", ECTPri.ToString + " A")

        ' Synchronize with PC
        If SynTime = 1 Then
            ' Only exactly 1 counts as Yes; every other value, including 2 or negative numbers, is
            ' shown as No.
            objDataTable.Rows.Add("Synchronize with PC Time", "Yes")
        Else
            objDataTable.Rows.Add("Synchronize with PC Time", "No")
        End If

        ' Date Format
        If DateFormat = 0 Then
            ' 0 selects day-first; any non-zero code is shown as month-first.
            objDataTable.Rows.Add("Date Format", "DD/MM/YYYY")
        Else
            objDataTable.Rows.Add("Date Format", "MM/DD/YYYY")
        End If

        ' Time Format
        If TimeFormat = 0 Then
            ' 0 is shown as 12-hour; any non-zero code as 24-hour.
            objDataTable.Rows.Add("TimeFormat", "12-Hour")
        Else
            objDataTable.Rows.Add("TimeFormat", "24-Hour")
        End If

        ' Change Group 
        If ChangeGrp = 0 Then
            ' Group switching source: 0 is the menu, any other value the input.
            objDataTable.Rows.Add("Change Group", "Menu")
        Else
            objDataTable.Rows.Add("Change Group", "Input")
        End If

        ' Setting Group 
        If SettingGrp = 0 Then
            ' The stored group is zero-based. A raw 0 is shown as group "1", and any non-zero
            ' value as group "2".
            objDataTable.Rows.Add("Setting Group", "1")
        Else
            objDataTable.Rows.Add("Setting Group", "2")
        End If

        ' LCD on time
        objDataTable.Rows.Add("LCD on time", LCDOnTime.ToString + " min")

        ' LCD Brightness
        If LCDBrightness = 0 Then
            ' Three-way mapping where the last branch is a catch-all: 0 is Low, 1 is Medium, and 2
            ' or any larger or negative value shows High.
            objDataTable.Rows.Add("LCD Brightness", "Low")
        ElseIf LCDBrightness = 1 Then
            objDataTable.Rows.Add("LCD Brightness", "Medium")
        Else
            objDataTable.Rows.Add("LCD Brightness", "High")
        End If

        ' Reset key to scroll
        If RstScroll = 0 Then
            ' 0 is No and any non-zero value is Yes, the reverse order of the SynTime test above.
            objDataTable.Rows.Add("Reset Key Scroll", "No")
        Else
            objDataTable.Rows.Add("Reset Key Scroll", "Yes")
        End If

        ' Cold Load PickUp (CPU) Burden Level
        objDataTable.Rows.Add("CPU Level", CLPULevel.ToString + " %")

        ' Cold Load PickUp (CPU) Burden Delay duration
        doTemp = CLPUDelay / 100
        ' Delay is stored in hundredths of a second. For example, a stored 250 becomes 2.5 in
        ' doTemp, and that is then formatted with TwoDecimal and suffixed " sec".
        objDataTable.Rows.Add("CPU Duration", doTemp.ToString(TwoDecimal) + " sec")

        ' Cold Load Pick Up Element
        ' tI>
        If (CLPUElement And 1) <> 0 Then
            ' CLPUElement is a bit set with one bit per element: &H1 tI>, &H2 tI>>, &H4 tI>>>, &H8
            ' tIo>, &H10 tIo>>, &H20 thermal. For example, a stored 5 (binary 101) gives Yes for
            ' tI> and tI>>> and No for the other four.
            objDataTable.Rows.Add("tI>", "Yes")
        Else
            objDataTable.Rows.Add("tI>", "No")
        End If

        ' tI>>
        If (CLPUElement And 2) <> 0 Then
            objDataTable.Rows.Add("tI>>", "Yes")
        Else
            objDataTable.Rows.Add("tI>>", "No")
        End If

        ' tI>>>
        If (CLPUElement And 4) <> 0 Then
            objDataTable.Rows.Add("tI>>>", "Yes")
        Else
            objDataTable.Rows.Add("tI>>>", "No")
        End If

        ' tIo>
        If (CLPUElement And 8) <> 0 Then
            objDataTable.Rows.Add("tIo>", "Yes")
        Else
            objDataTable.Rows.Add("tIo>", "No")
        End If

        ' tIo>>
        If (CLPUElement And 16) <> 0 Then
            objDataTable.Rows.Add("tIo>>", "Yes")
        Else
            objDataTable.Rows.Add("tIo>>", "No")
        End If

        ' Thermal overload
        If (CLPUElement And 32) <> 0 Then
            ' All six element rows are always written, whatever the level and duration, so this
            ' block always adds exactly six rows.
            objDataTable.Rows.Add("Thermal overload", "Yes")
        Else
            objDataTable.Rows.Add("Thermal overload", "No")
        End If

        ' Demand Alarm
        If DmdYesNo = 0 Then
            ' When the demand alarm is off, its threshold and delay rows are still written with
            ' "None". This keeps three demand rows in both branches.
            objDataTable.Rows.Add("Demand Alarm", "No")
            objDataTable.Rows.Add("Demand Threshold", "None")
            objDataTable.Rows.Add("Demand Delay", "None")
        Else
            objDataTable.Rows.Add("Demand Alarm", "Yes")
            ' Threshold is stored in hundredths of nominal current. A stored 120 becomes 1.2 and
            ' is written as a multiple of In.
            doTemp = IdmdThreshold / 100
            objDataTable.Rows.Add("Demand Threshold", doTemp.ToString(TwoDecimal) + " x ln")
            doTemp = tIdmdDly / 100
            objDataTable.Rows.Add("Demand Delay", doTemp.ToString(TwoDecimal) + " sec")
        End If

        ' --------------------------------------------------------------------------------
        ' Protection Group 1
        ' --------------------------------------------------------------------------------
        objDataTable.Rows.Add(String.Empty, String.Empty)
        ' A blank row followed by a title row marks the section. The title's value cell is empty,
        ' so the title reads as a heading in the exported sheet.
        objDataTable.Rows.Add("Protection Group 1", String.Empty)

        ' Low-Set Overcurrent I>
        If ILowYesNo_G1 = 0 Then
            ' A disabled stage writes all six of its rows with "None". An enabled stage writes
            ' only four, so the row count below this point depends on the stage's settings.
            objDataTable.Rows.Add("Phase Overcurrent I>", "No")
            objDataTable.Rows.Add("I> Threshold", "None")
            objDataTable.Rows.Add("I> Delay Type", "None")
            objDataTable.Rows.Add("I> IDMT Curve", "None")
            objDataTable.Rows.Add("ktI>", "None")
            objDataTable.Rows.Add("tI>", "None")
        Else
            objDataTable.Rows.Add("Phase Overcurrent I>", "Yes")
            ' Same hundredths-of-In scaling as the demand threshold, e.g. 150 gives 1.5.
            doTemp = ILowThreshold_G1 / 100
            objDataTable.Rows.Add("I> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            If ILowDlyType_G1 = 0 Then
                ' Definite-time branch: only the fixed delay row is added. Neither the curve row
                ' nor the ktI> multiplier row appears.
                objDataTable.Rows.Add("I> Delay Type", "Definite Time")
                doTemp = ILowDly_G1 / 100
                objDataTable.Rows.Add("tI>", doTemp.ToString(TwoDecimal) + " sec")
            Else

                ' IDMT branch: curve and time multiplier rows are added, but no tI> delay row,
                ' because the trip time then follows the curve.
                objDataTable.Rows.Add("I> Delay Type", "IDMT")
                ' Curve codes 0 to 4 each have a name. A code outside that range adds no curve row
                ' at all, leaving only the Delay Type and ktI> rows.
                If ILowIDMTCurve_G1 = 0 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Normal Inverse")
                ElseIf ILowIDMTCurve_G1 = 1 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Very Inverse")
                ElseIf ILowIDMTCurve_G1 = 2 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Extremely Inverse")
                ElseIf ILowIDMTCurve_G1 = 3 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Long-Time Inverse")
                ElseIf ILowIDMTCurve_G1 = 4 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                ' Time multiplier is stored in hundredths with no unit. A stored 10 becomes 0.1,
                ' written without a suffix.
                doTemp = ILowTms_G1 / 100
                objDataTable.Rows.Add("ktI>", doTemp.ToString(TwoDecimal))
            End If
        End If

        ' High-Set Overcurrent I>>
        If IHighYesNo_G1 = 0 Then
            ' Disabled high-set stage: three placeholder rows, matching the three rows of the
            ' enabled branch.
            objDataTable.Rows.Add("Phase Overcurrent I>>", "No")
            objDataTable.Rows.Add("I>> Threshold", "None")
            objDataTable.Rows.Add("tI>>", "None")
        Else
            objDataTable.Rows.Add("Phase Overcurrent I>>", "Yes")
            doTemp = IHighThreshold_G1 / 100
            objDataTable.Rows.Add("I>> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            ' High-set delay is in hundredths of a second, so 5 becomes 0.05 sec.
            doTemp = IHighDly_G1 / 100
            objDataTable.Rows.Add("tI>>", doTemp.ToString(TwoDecimal) + " sec")
        End If

        ' Highest-Set Overcurrent I>>>
        If IxHighYesNo_G1 = 0 Then
            objDataTable.Rows.Add("Phase Overcurrent I>>>", "No")
            objDataTable.Rows.Add("I>>> Sample", "None")
            objDataTable.Rows.Add("I>>> Threshold", "None")
            objDataTable.Rows.Add("tI>>>", "None")
        Else
            objDataTable.Rows.Add("Phase Overcurrent I>>>", "Yes")
            ' Any non-zero sample flag reads Yes. The Sample row appears before the threshold only
            ' when the stage is enabled; when disabled it is the "None" placeholder in the same
            ' position.
            If IxHighSample_G1 = 0 Then
                objDataTable.Rows.Add("I>>> Sample", "No")
            Else
                objDataTable.Rows.Add("I>>> Sample", "Yes")
            End If
            ' Highest-set threshold and delay use the same hundredths scaling as the other stages.
            doTemp = IxHighThreshold_G1 / 100
            objDataTable.Rows.Add("I>>> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            doTemp = IxHighDly_G1 / 100
            objDataTable.Rows.Add("tI>>>", doTemp.ToString(TwoDecimal) + " sec")
        End If

        ' Low-Set Earthfault Io>
        If EFLowYesNo_G1 = 0 Then
            ' The low-set earth-fault stage mirrors the phase I> block row for row, reading the
            ' EFLow fields instead. Its disabled branch likewise writes six placeholders.
            objDataTable.Rows.Add("Earth Fault Io>", "No")
            objDataTable.Rows.Add("Io> Threshold", "None")
            objDataTable.Rows.Add("Io> Delay Type", "None")
            objDataTable.Rows.Add("Io> IDMT Curve", "None")
            objDataTable.Rows.Add("ktIo>", "None")
            objDataTable.Rows.Add("tIo>", "None")
        Else
            objDataTable.Rows.Add("Earth Fault Io>", "Yes")
            ' The threshold is scaled by 100 and labelled "x ln" exactly like the phase
            ' thresholds.
            doTemp = EFLowThreshold_G1 / 100
            objDataTable.Rows.Add("Io> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            If EFLowDlyType_G1 = 0 Then
                ' Definite time adds only tIo>; the curve and ktIo> rows are absent in this
                ' branch.
                objDataTable.Rows.Add("Io> Delay Type", "Definite Time")
                doTemp = EFLowDly_G1 / 100
                objDataTable.Rows.Add("tIo>", doTemp.ToString(TwoDecimal) + " sec")
            Else

                objDataTable.Rows.Add("Io> Delay Type", "IDMT")
                ' Same 0 to 4 curve code table as the phase stage; unknown codes add no row.
                If EFLowIDMTCurve_G1 = 0 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                ElseIf EFLowIDMTCurve_G1 = 1 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Very Inverse")
                ElseIf EFLowIDMTCurve_G1 = 2 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                ElseIf EFLowIDMTCurve_G1 = 3 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                ElseIf EFLowIDMTCurve_G1 = 4 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                ' The earth-fault time multiplier in hundredths is written without a unit.
                doTemp = EFLowTms_G1 / 100
                objDataTable.Rows.Add("ktIo>", doTemp.ToString(TwoDecimal))
            End If
        End If


        ' High-Set Earthfault Io>>
        If EFHighYesNo_G1 = 0 Then
            ' The disabled high-set earth-fault stage keeps three rows, like the enabled branch.
            objDataTable.Rows.Add("Earth Fault Io>> ", "No")
            objDataTable.Rows.Add("Io>> Threshold", "None")
            objDataTable.Rows.Add("tIo>>", "None")
        Else
            objDataTable.Rows.Add("Earth Fault Io>> ", "Yes")
            doTemp = EFHighThreshold_G1 / 100
            objDataTable.Rows.Add("Io>> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            ' The delay is stored in hundredths of a second.
            doTemp = EFHighDly_G1 / 100
            objDataTable.Rows.Add("tIo>>", doTemp.ToString(TwoDecimal) + " sec")
        End If

        ' Thermal Overload
        If ThmlYesNo_G1 = 0 Then
            ' The disabled thermal stage writes five placeholder rows to match the five rows of
            ' the enabled branch.
            objDataTable.Rows.Add("Thermal Overload", "No")
            objDataTable.Rows.Add("Iq> Threshold", "None")
            objDataTable.Rows.Add("Tq", "None")
            objDataTable.Rows.Add("k>", "None")
            objDataTable.Rows.Add("Trip", "None")
            objDataTable.Rows.Add("Alarm", "None")
        Else
            objDataTable.Rows.Add("Thermal Overload", "Yes")
            ' Only the thermal threshold is scaled by 100. The time constant, k factor, trip and
            ' alarm percentages below are written as stored, unscaled.
            doTemp = ThmlThreshold_G1 / 100
            objDataTable.Rows.Add("Iq> Threshold", doTemp.ToString(TwoDecimal) + " x ln")
            ' The time constant is written raw in minutes; a stored 10 prints as "10 min".
            objDataTable.Rows.Add("Tq", Thml_T_G1.ToString + " min")
            objDataTable.Rows.Add("k>", Thml_k_G1.ToString)
            ' Trip and alarm levels are raw percentages, e.g. a stored 110 prints "110 %".
            objDataTable.Rows.Add("Trip", Thml_Trip_G1.ToString + " %")
            objDataTable.Rows.Add("Alarm", Thml_Alrm_G1.ToString + " %")
        End If

        ' --------------------------------------------------------------------------------
        ' Protection Group 2
        ' -------------------------------------------------------------------------------
        objDataTable.Rows.Add(String.Empty, String.Empty)
        ' Group 2 repeats the group 1 layout exactly, with the same labels, reading the _G2
        ' fields. Rows for the two groups can only be told apart by their position after the
        ' respective title row.
        objDataTable.Rows.Add("Protection Group 2", String.Empty)

        ' Low-Set Overcurrent I>
        If ILowYesNo_G2 = 0 Then
            ' Disabled group 2 I> stage: six placeholder rows, as in group 1.
            objDataTable.Rows.Add("Phase Overcurrent I>", "No")
            objDataTable.Rows.Add("I> Threshold", "None")
            objDataTable.Rows.Add("I> Delay Type", "None")
            objDataTable.Rows.Add("I> IDMT Curve", "None")
            objDataTable.Rows.Add("ktI>", "None")
            objDataTable.Rows.Add("tI>", "None")
        Else
            objDataTable.Rows.Add("Phase Overcurrent I>", "Yes")
            doTemp = ILowThreshold_G2 / 100
            objDataTable.Rows.Add("I> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            ' Definite-time versus IDMT again decides whether tI> or the curve and ktI> rows
            ' appear.
            If ILowDlyType_G2 = 0 Then
                objDataTable.Rows.Add("I> Delay Type", "Definite Time")
                doTemp = ILowDly_G2 / 100
                objDataTable.Rows.Add("tI>", doTemp.ToString(TwoDecimal) + " sec")
            Else

                objDataTable.Rows.Add("I> Delay Type", "IDMT")
                ' Curve codes 0 to 4 are named; others add no curve row.
                If ILowIDMTCurve_G2 = 0 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Normal Inverse")
                ElseIf ILowIDMTCurve_G2 = 1 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Very Inverse")
                ElseIf ILowIDMTCurve_G2 = 2 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Extremely Inverse")
                ElseIf ILowIDMTCurve_G2 = 3 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Long-Time Inverse")
                ElseIf ILowIDMTCurve_G2 = 4 Then
                    objDataTable.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                doTemp = ILowTms_G2 / 100
                objDataTable.Rows.Add("ktI>", doTemp.ToString(TwoDecimal))
            End If
        End If

        ' High-Set Overcurrent I>>
        If IHighYesNo_G2 = 0 Then
            objDataTable.Rows.Add("Phase Overcurrent I>>", "No")
            objDataTable.Rows.Add("I>> Threshold", "None")
            objDataTable.Rows.Add("tI>>", "None")
        Else
            objDataTable.Rows.Add("Phase Overcurrent I>>", "Yes")
            doTemp = IHighThreshold_G2 / 100
            objDataTable.Rows.Add("I>> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            doTemp = IHighDly_G2 / 100
            objDataTable.Rows.Add("tI>>", doTemp.ToString(TwoDecimal) + " sec")
        End If

        ' Highest-Set Overcurrent I>>>
        If IxHighYesNo_G2 = 0 Then
            ' Disabled highest-set stage: four placeholder rows, including Sample.
            objDataTable.Rows.Add("Phase Overcurrent I>>>", "No")
            objDataTable.Rows.Add("I>>> Sample", "None")
            objDataTable.Rows.Add("I>>> Threshold", "None")
            objDataTable.Rows.Add("tI>>>", "None")
        Else
            objDataTable.Rows.Add("Phase Overcurrent I>>>", "Yes")
            ' Any non-zero sample flag shows Yes.
            If IxHighSample_G2 = 0 Then
                objDataTable.Rows.Add("I>>> Sample", "No")
            Else
                objDataTable.Rows.Add("I>>> Sample", "Yes")
            End If

            doTemp = IxHighThreshold_G2 / 100
            objDataTable.Rows.Add("I>>> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            doTemp = IxHighDly_G2 / 100
            objDataTable.Rows.Add("tI>>>", doTemp.ToString(TwoDecimal) + " sec")
        End If

        ' Low-Set Earthfault Io>
        If EFLowYesNo_G2 = 0 Then
            ' Group 2 low-set earth fault mirrors its group 1 counterpart.
            objDataTable.Rows.Add("Earth Fault Io>", "No")
            objDataTable.Rows.Add("Io> Threshold", "None")
            objDataTable.Rows.Add("Io> Delay Type", "None")
            objDataTable.Rows.Add("Io> IDMT Curve", "None")
            objDataTable.Rows.Add("ktIo>", "None")
            objDataTable.Rows.Add("tIo>", "None")
        Else
            objDataTable.Rows.Add("Earth Fault Io>", "Yes")
            doTemp = EFLowThreshold_G2 / 100
            objDataTable.Rows.Add("Io> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            ' Delay type 0 is definite time; any other value takes the IDMT branch.
            If EFLowDlyType_G2 = 0 Then
                objDataTable.Rows.Add("Io> Delay Type", "Definite Time")
                doTemp = EFLowDly_G2 / 100
                objDataTable.Rows.Add("tIo>", doTemp.ToString(TwoDecimal) + " sec")
            Else

                objDataTable.Rows.Add("Io> Delay Type", "IDMT")
                If EFLowIDMTCurve_G2 = 0 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                ElseIf EFLowIDMTCurve_G2 = 1 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Very Inverse")
                ElseIf EFLowIDMTCurve_G2 = 2 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                ElseIf EFLowIDMTCurve_G2 = 3 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                ElseIf EFLowIDMTCurve_G2 = 4 Then
                    objDataTable.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
                End If
                doTemp = EFLowTms_G2 / 100
                objDataTable.Rows.Add("ktIo>", doTemp.ToString(TwoDecimal))
            End If
        End If

        ' High-Set Earthfault Io>>
        If EFHighYesNo_G2 = 0 Then
            ' Group 2 high-set earth fault, three rows in either branch.
            objDataTable.Rows.Add("Earth Fault Io>> ", "No")
            objDataTable.Rows.Add("Io>> Threshold", "None")
            objDataTable.Rows.Add("tIo>>", "None")
        Else
            objDataTable.Rows.Add("Earth Fault Io>> ", "Yes")
            doTemp = EFHighThreshold_G2 / 100
            objDataTable.Rows.Add("Io>> Threshold", doTemp.ToString(TwoDecimal) + " x ln")

            doTemp = EFHighDly_G2 / 100
            objDataTable.Rows.Add("tIo>>", doTemp.ToString(TwoDecimal) + " sec")
        End If

        ' Thermal Overload
        If ThmlYesNo_G2 = 0 Then
            ' Group 2 thermal stage, five rows in either branch.
            objDataTable.Rows.Add("Thermal Overload", "No")
            objDataTable.Rows.Add("Iq> Threshold", "None")
            objDataTable.Rows.Add("Tq", "None")
            objDataTable.Rows.Add("k>", "None")
            objDataTable.Rows.Add("Trip", "None")
            objDataTable.Rows.Add("Alarm", "None")
        Else
            objDataTable.Rows.Add("Thermal Overload", "Yes")
            ' Only the threshold is scaled; the other four thermal values are written as stored.
            doTemp = ThmlThreshold_G2 / 100
            objDataTable.Rows.Add("Iq> Threshold", doTemp.ToString(TwoDecimal) + " x ln")
            objDataTable.Rows.Add("Tq", Thml_T_G2.ToString + " min")
            objDataTable.Rows.Add("k>", Thml_k_G2.ToString)
            objDataTable.Rows.Add("Trip", Thml_Trip_G2.ToString + " %")
            objDataTable.Rows.Add("Alarm", Thml_Alrm_G2.ToString + " %")
        End If

        ' ---------------------------------
        ' Input
        ' ---------------------------------
        objDataTable.Rows.Add(String.Empty, String.Empty)
        ' Inputs section. Each input contributes its function row, any function-specific rows, and
        ' one polarity row.
        objDataTable.Rows.Add("Input", String.Empty)

        'Input 1
        ' Input Function Selection
        If (Ip1Func And &H7F) = 0 Then
            ' The low seven bits (&H7F) of Ip1Func hold the function code and bit &H80 holds
            ' polarity. For example, Ip1Func = &H84 (132) masks to 4, the blocking function, and
            ' its high bit marks it active high.
            objDataTable.Rows.Add("Input Function 1", "None")
        ElseIf (Ip1Func And &H7F) = 1 Then
            objDataTable.Rows.Add("Input Function 1", "Aux 1")
            doTemp = Ip1AuxTimer / 100
            ' Both aux choices scale the same Ip1AuxTimer field by 100. Only the row label follows
            ' the selected aux number, and no unit suffix is added.
            objDataTable.Rows.Add("Aux Timer 1", doTemp.ToString(TwoDecimal))
        ElseIf (Ip1Func And &H7F) = 2 Then
            objDataTable.Rows.Add("Input Function 1", "Aux 2")
            doTemp = Ip1AuxTimer / 100
            objDataTable.Rows.Add("Aux Timer 2", doTemp.ToString(TwoDecimal))
        ElseIf (Ip1Func And &H7F) = 3 Then
            objDataTable.Rows.Add("Input Function 1", "Reset")

            ' Ip1Rst is a two-bit set: &H1 resets trip/alarm and &H2 resets thermal. A stored 3
            ' gives Yes for both.
            If (Ip1Rst And &H1) <> 0 Then
                objDataTable.Rows.Add("Reset Trip / Alarm", "Yes")
            Else
                objDataTable.Rows.Add("Reset Trip / Alarm", "No")
            End If

            If (Ip1Rst And &H2) <> 0 Then
                objDataTable.Rows.Add("Reset Termal %", "Yes")
            Else
                objDataTable.Rows.Add("Reset Termal %", "No")
            End If
        ElseIf (Ip1Func And &H7F) = 4 Then
            objDataTable.Rows.Add("Input Function 1", "Blocking")

            ' Ip1Blk uses the same bit order as CLPUElement: &H1 I>, &H2 I>>, &H4 I>>>, &H8 Io>,
            ' &H10 Io>>, &H20 thermal. Each bit yields one row.
            If (Ip1Blk And &H1) <> 0 Then
                objDataTable.Rows.Add("Block I>", "Yes")
            Else
                objDataTable.Rows.Add("Block I>", "No")
            End If

            If (Ip1Blk And &H2) <> 0 Then
                objDataTable.Rows.Add("Block I>>", "Yes")
            Else
                objDataTable.Rows.Add("Block I>>", "No")
            End If

            If (Ip1Blk And &H4) <> 0 Then
                objDataTable.Rows.Add("Block I>>>", "Yes")
            Else
                objDataTable.Rows.Add("Block I>>>", "No")
            End If

            If (Ip1Blk And &H8) <> 0 Then
                objDataTable.Rows.Add("Block Io>", "Yes")
            Else
                objDataTable.Rows.Add("Block Io>", "No")
            End If

            If (Ip1Blk And &H10) <> 0 Then
                objDataTable.Rows.Add("Block Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Block Io>>", "No")
            End If

            If (Ip1Blk And &H20) <> 0 Then
                objDataTable.Rows.Add("Block Termal Overload", "Yes")
            Else
                objDataTable.Rows.Add("Block Termal Overload", "No")
            End If
        ElseIf (Ip1Func And &H7F) = 5 Then
            objDataTable.Rows.Add("Input Function 1", "TCS")

            ' Trip circuit supervision delay in hundredths, written without a unit.
            doTemp = Ip1TCSDly / 100
            objDataTable.Rows.Add("TCS Delay", doTemp.ToString(TwoDecimal))

        ElseIf (Ip1Func And &H7F) = 6 Then
            ' Codes 6, 7 and 8 carry no extra settings, so only the function row is added. A
            ' masked code of 9 or above adds no function row at all.
            objDataTable.Rows.Add("Input Function 1", "Selected Group")

        ElseIf (Ip1Func And &H7F) = 7 Then
            objDataTable.Rows.Add("Input Function 1", "Cold Load Pick-up")
        ElseIf (Ip1Func And &H7F) = 8 Then
            objDataTable.Rows.Add("Input Function 1", "Synchronize Clock")
        End If

        ' Input Type
        If (Ip1Func And &H80) <> 0 Then
            ' Polarity is tested independently of the function code. This row is therefore written
            ' even when the function is None or an unrecognised code.
            objDataTable.Rows.Add("Function Type", "Active High")
        Else
            objDataTable.Rows.Add("Function Type", "Active Low")
        End If

        'Input 2
        ' Input Function Selection
        If (Ip2Func And &H7F) = 0 Then
            ' Input 2 repeats the input 1 layout using the Ip2 fields, with the same &H7F function
            ' mask and &H80 polarity bit.
            objDataTable.Rows.Add("Input Function 2", "None")
        ElseIf (Ip2Func And &H7F) = 1 Then
            objDataTable.Rows.Add("Input Function 2", "Aux 1")
            ' The aux timer shares one field for both aux choices, scaled by 100.
            doTemp = Ip2AuxTimer / 100
            objDataTable.Rows.Add("Aux Timer 1", doTemp.ToString(TwoDecimal))
        ElseIf (Ip2Func And &H7F) = 2 Then
            objDataTable.Rows.Add("Input Function 2", "Aux 2")
            doTemp = Ip2AuxTimer / 100
            objDataTable.Rows.Add("Aux Timer 2", doTemp.ToString(TwoDecimal))
        ElseIf (Ip2Func And &H7F) = 3 Then
            objDataTable.Rows.Add("Input Function 2", "Reset")

            ' Same two reset bits as input 1.
            If (Ip2Rst And &H1) <> 0 Then
                objDataTable.Rows.Add("Reset Trip / Alarm", "Yes")
            Else
                objDataTable.Rows.Add("Reset Trip / Alarm", "No")
            End If

            If (Ip2Rst And &H2) <> 0 Then
                objDataTable.Rows.Add("Reset Termal %", "Yes")
            Else
                objDataTable.Rows.Add("Reset Termal %", "No")
            End If
        ElseIf (Ip2Func And &H7F) = 4 Then
            objDataTable.Rows.Add("Input Function 2", "Blocking")

            ' Same six block bits as input 1.
            If (Ip2Blk And &H1) <> 0 Then
                objDataTable.Rows.Add("Block I>", "Yes")
            Else
                objDataTable.Rows.Add("Block I>", "No")
            End If

            If (Ip2Blk And &H2) <> 0 Then
                objDataTable.Rows.Add("Block I>>", "Yes")
            Else
                objDataTable.Rows.Add("Block I>>", "No")
            End If

            If (Ip2Blk And &H4) <> 0 Then
                objDataTable.Rows.Add("Block I>>>", "Yes")
            Else
                objDataTable.Rows.Add("Block I>>>", "No")
            End If

            If (Ip2Blk And &H8) <> 0 Then
                objDataTable.Rows.Add("Block Io>", "Yes")
            Else
                objDataTable.Rows.Add("Block Io>", "No")
            End If

            If (Ip2Blk And &H10) <> 0 Then
                objDataTable.Rows.Add("Block Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Block Io>>", "No")
            End If

            If (Ip2Blk And &H20) <> 0 Then
                objDataTable.Rows.Add("Block Termal Overload", "Yes")
            Else
                objDataTable.Rows.Add("Block Termal Overload", "No")
            End If
        ElseIf (Ip2Func And &H7F) = 5 Then
            objDataTable.Rows.Add("Input Function 2", "TCS")

            ' The TCS delay is scaled by 100 with no unit.
            doTemp = Ip2TCSDly / 100
            objDataTable.Rows.Add("TCS Delay", doTemp.ToString(TwoDecimal))

        ElseIf (Ip2Func And &H7F) = 6 Then
            objDataTable.Rows.Add("Input Function 2", "Selected Group")

        ElseIf (Ip2Func And &H7F) = 7 Then
            objDataTable.Rows.Add("Input Function 2", "Cold Load Pick-up")
        ElseIf (Ip2Func And &H7F) = 8 Then
            objDataTable.Rows.Add("Input Function 2", "Synchronize Clock")
        End If

        ' Input Type
        If (Ip2Func And &H80) <> 0 Then
            ' The polarity row is always added for input 2 as well.
            objDataTable.Rows.Add("Function Type", "Active High")
        Else
            objDataTable.Rows.Add("Function Type", "Active Low")
        End If

        ' ---------------------------------------------------------------------
        'Output
        ' --------------------------------------------------------------------- 
        objDataTable.Rows.Add(String.Empty, String.Empty)
        ' Outputs section. Output 1 has a fixed trip function, while outputs 2 to 4 choose theirs
        ' from a code.
        objDataTable.Rows.Add("Output", String.Empty)

        'Output 1
        objDataTable.Rows.Add("Function 1", "Trip")

        ' Op1Link is a bit set of the sources driving output 1. Bits &H1 to &H80 are I>, I>>,
        ' I>>>, Io>, Io>>, thermal, Aux1 and Aux2.
        If (Op1Link And &H1) <> 0 Then
            objDataTable.Rows.Add("I>", "Yes")
        Else
            objDataTable.Rows.Add("I>", "No")
        End If

        If (Op1Link And &H2) <> 0 Then
            objDataTable.Rows.Add("I>>", "Yes")
        Else
            objDataTable.Rows.Add("I>>", "No")
        End If

        If (Op1Link And &H4) <> 0 Then
            objDataTable.Rows.Add("I>>>", "Yes")
        Else
            objDataTable.Rows.Add("I>>>", "No")
        End If

        If (Op1Link And &H8) <> 0 Then
            objDataTable.Rows.Add("Io>", "Yes")
        Else
            objDataTable.Rows.Add("Io>", "No")
        End If

        If (Op1Link And &H10) <> 0 Then
            objDataTable.Rows.Add("Io>>", "Yes")
        Else
            objDataTable.Rows.Add("Io>>", "No")
        End If

        If (Op1Link And &H20) <> 0 Then
            objDataTable.Rows.Add("Termal OL", "Yes")
        Else
            objDataTable.Rows.Add("Termal OL", "No")
        End If

        If (Op1Link And &H40) <> 0 Then
            objDataTable.Rows.Add("Aux1", "Yes")
        Else
            objDataTable.Rows.Add("Aux1", "No")
        End If

        If (Op1Link And &H80) <> 0 Then
            objDataTable.Rows.Add("Aux2", "Yes")
        Else
            objDataTable.Rows.Add("Aux2", "No")
        End If

        ' For output 1, Remote is read from bit &H400. Bits &H100 and &H200 are not read for this
        ' output.
        If (Op1Link And &H400) <> 0 Then
            objDataTable.Rows.Add("Remote", "Yes")
        Else
            objDataTable.Rows.Add("Remote", "No")
        End If

        ' 0 is manual reset; any other value is automatic.
        If Op1Rst = 0 Then
            objDataTable.Rows.Add("Reset", "Manual")
        Else
            objDataTable.Rows.Add("Reset", "Auto")
        End If

        ' The IRF row is written only for output 1; outputs 2 to 4 have no equivalent row.
        If IRFYesNo = 0 Then
            objDataTable.Rows.Add("IRF", "No")
        Else
            objDataTable.Rows.Add("IRF", "Yes")
        End If

        ' Output 2
        If Op2Func = 0 Then
            ' Function codes: 0 None, 1 Start, 2 Trip, 3 CBFP. Any other code adds no function
            ' row, but the Reset row after the block is still written.
            objDataTable.Rows.Add("Function 2", "None")
        ElseIf Op2Func = 1 Then
            objDataTable.Rows.Add("Function 2", "Start")

            ' Start mode reads ten bits. Bits &H1 to &H80 are as for output 1, with the thermal
            ' and aux sources labelled as alarms; &H200 is TCS and &H400 is Demand. Bit &H100 is
            ' not read in this mode.
            If (Op2Link And &H1) <> 0 Then
                objDataTable.Rows.Add("I>", "Yes")
            Else
                objDataTable.Rows.Add("I>", "No")
            End If

            If (Op2Link And &H2) <> 0 Then
                objDataTable.Rows.Add("I>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>", "No")
            End If

            If (Op2Link And &H4) <> 0 Then
                objDataTable.Rows.Add("I>>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>>", "No")
            End If

            If (Op2Link And &H8) <> 0 Then
                objDataTable.Rows.Add("Io>", "Yes")
            Else
                objDataTable.Rows.Add("Io>", "No")
            End If

            If (Op2Link And &H10) <> 0 Then
                objDataTable.Rows.Add("Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Io>>", "No")
            End If

            If (Op2Link And &H20) <> 0 Then
                objDataTable.Rows.Add("Thermal OL (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Thermal OL (Alarm)", "No")
            End If

            If (Op2Link And &H40) <> 0 Then
                objDataTable.Rows.Add("Aux 1 (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Aux 1 (Alarm)", "No")
            End If

            If (Op2Link And &H80) <> 0 Then
                objDataTable.Rows.Add("Aux 2 (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Aux 2 (Alarm)", "No")
            End If

            If (Op2Link And &H200) <> 0 Then
                objDataTable.Rows.Add("TCS (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("TCS (Alarm)", "No")
            End If

            If (Op2Link And &H400) <> 0 Then
                objDataTable.Rows.Add("Demand (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Demand (Alarm)", "No")
            End If
        ElseIf Op2Func = 2 Then
            objDataTable.Rows.Add("Function 2", "Trip")

            ' Trip mode reads bits &H1 to &H80 as in Start, then Remote from &H100. Bits &H200 and
            ' &H400 are not read in this mode.
            If (Op2Link And &H1) <> 0 Then
                objDataTable.Rows.Add("I>", "Yes")
            Else
                objDataTable.Rows.Add("I>", "No")
            End If

            If (Op2Link And &H2) <> 0 Then
                objDataTable.Rows.Add("I>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>", "No")
            End If

            If (Op2Link And &H4) <> 0 Then
                objDataTable.Rows.Add("I>>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>>", "No")
            End If

            If (Op2Link And &H8) <> 0 Then
                objDataTable.Rows.Add("Io>", "Yes")
            Else
                objDataTable.Rows.Add("Io>", "No")
            End If

            If (Op2Link And &H10) <> 0 Then
                objDataTable.Rows.Add("Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Io>>", "No")
            End If

            If (Op2Link And &H20) <> 0 Then
                objDataTable.Rows.Add("Thermal OL", "Yes")
            Else
                objDataTable.Rows.Add("Thermal OL", "No")
            End If

            If (Op2Link And &H40) <> 0 Then
                objDataTable.Rows.Add("Aux 1", "Yes")
            Else
                objDataTable.Rows.Add("Aux 1", "No")
            End If

            If (Op2Link And &H80) <> 0 Then
                objDataTable.Rows.Add("Aux 2", "Yes")
            Else
                objDataTable.Rows.Add("Aux 2", "No")
            End If

            If (Op2Link And &H100) <> 0 Then
                objDataTable.Rows.Add("Remote", "Yes")
            Else
                objDataTable.Rows.Add("Remote", "No")
            End If
        ElseIf Op2Func = 3 Then
            objDataTable.Rows.Add("Function 2", "CBFP")

            ' The breaker-failure delay is stored in hundredths of a second, so 20 becomes 0.2
            ' sec.
            doTemp = Op2CBFP_Dly / 100
            objDataTable.Rows.Add("Delay", doTemp.ToString(TwoDecimal) + " sec")

            ' Only exactly 1 shows Yes; 0 or any other value shows No.
            If Op2CBFP_InclAux = 1 Then
                objDataTable.Rows.Add("Include Aux", "Yes")
            Else
                objDataTable.Rows.Add("Include Aux", "No")
            End If
        End If

        ' The Reset row follows whichever function branch ran, including None and unknown codes.
        If Op2Rst = 0 Then
            objDataTable.Rows.Add("Reset", "Manual")
        Else
            objDataTable.Rows.Add("Reset", "Auto")
        End If

        ' Output 3
        If Op3Func = 0 Then
            ' Output 3 repeats output 2's four-way layout and bit assignments, using the Op3
            ' fields.
            objDataTable.Rows.Add("Function 3", "None")
        ElseIf Op3Func = 1 Then
            objDataTable.Rows.Add("Function 3", "Start")

            ' Start mode: ten source rows, with TCS from &H200 and Demand from &H400.
            If (Op3Link And &H1) <> 0 Then
                objDataTable.Rows.Add("I>", "Yes")
            Else
                objDataTable.Rows.Add("I>", "No")
            End If

            If (Op3Link And &H2) <> 0 Then
                objDataTable.Rows.Add("I>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>", "No")
            End If

            If (Op3Link And &H4) <> 0 Then
                objDataTable.Rows.Add("I>>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>>", "No")
            End If

            If (Op3Link And &H8) <> 0 Then
                objDataTable.Rows.Add("Io>", "Yes")
            Else
                objDataTable.Rows.Add("Io>", "No")
            End If

            If (Op3Link And &H10) <> 0 Then
                objDataTable.Rows.Add("Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Io>>", "No")
            End If

            If (Op3Link And &H20) <> 0 Then
                objDataTable.Rows.Add("Thermal OL (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Thermal OL (Alarm)", "No")
            End If

            If (Op3Link And &H40) <> 0 Then
                objDataTable.Rows.Add("Aux 1 (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Aux 1 (Alarm)", "No")
            End If

            If (Op3Link And &H80) <> 0 Then
                objDataTable.Rows.Add("Aux 2 (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Aux 2 (Alarm)", "No")
            End If

            If (Op3Link And &H200) <> 0 Then
                objDataTable.Rows.Add("TCS (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("TCS (Alarm)", "No")
            End If

            If (Op3Link And &H400) <> 0 Then
                objDataTable.Rows.Add("Demand (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Demand (Alarm)", "No")
            End If
        ElseIf Op3Func = 2 Then
            objDataTable.Rows.Add("Function 3", "Trip")

            ' Trip mode: nine source rows, ending with Remote from &H100.
            If (Op3Link And &H1) <> 0 Then
                objDataTable.Rows.Add("I>", "Yes")
            Else
                objDataTable.Rows.Add("I>", "No")
            End If

            If (Op3Link And &H2) <> 0 Then
                objDataTable.Rows.Add("I>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>", "No")
            End If

            If (Op3Link And &H4) <> 0 Then
                objDataTable.Rows.Add("I>>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>>", "No")
            End If

            If (Op3Link And &H8) <> 0 Then
                objDataTable.Rows.Add("Io>", "Yes")
            Else
                objDataTable.Rows.Add("Io>", "No")
            End If

            If (Op3Link And &H10) <> 0 Then
                objDataTable.Rows.Add("Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Io>>", "No")
            End If

            If (Op3Link And &H20) <> 0 Then
                objDataTable.Rows.Add("Thermal OL", "Yes")
            Else
                objDataTable.Rows.Add("Thermal OL", "No")
            End If

            If (Op3Link And &H40) <> 0 Then
                objDataTable.Rows.Add("Aux 1", "Yes")
            Else
                objDataTable.Rows.Add("Aux 1", "No")
            End If

            If (Op3Link And &H80) <> 0 Then
                objDataTable.Rows.Add("Aux 2", "Yes")
            Else
                objDataTable.Rows.Add("Aux 2", "No")
            End If

            If (Op3Link And &H100) <> 0 Then
                objDataTable.Rows.Add("Remote", "Yes")
            Else
                objDataTable.Rows.Add("Remote", "No")
            End If
        ElseIf Op3Func = 3 Then
            objDataTable.Rows.Add("Function 3", "CBFP")

            ' The CBFP delay uses hundredths scaling.
            doTemp = Op3CBFP_Dly / 100
            objDataTable.Rows.Add("Delay", doTemp.ToString(TwoDecimal) + " sec")

            If Op3CBFP_InclAux = 1 Then
                objDataTable.Rows.Add("Include Aux", "Yes")
            Else
                objDataTable.Rows.Add("Include Aux", "No")
            End If
        End If

        ' The Reset row is always written for output 3.
        If Op3Rst = 0 Then
            objDataTable.Rows.Add("Reset", "Manual")
        Else
            objDataTable.Rows.Add("Reset", "Auto")
        End If

        ' Output 4
        If Op4Func = 0 Then
            ' Output 4 repeats the same layout with the Op4 fields.
            objDataTable.Rows.Add("Function 4", "None")
        ElseIf Op4Func = 1 Then
            objDataTable.Rows.Add("Function 4", "Start")

            ' Start mode bit assignments are identical to outputs 2 and 3.
            If (Op4Link And &H1) <> 0 Then
                objDataTable.Rows.Add("I>", "Yes")
            Else
                objDataTable.Rows.Add("I>", "No")
            End If

            If (Op4Link And &H2) <> 0 Then
                objDataTable.Rows.Add("I>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>", "No")
            End If

            If (Op4Link And &H4) <> 0 Then
                objDataTable.Rows.Add("I>>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>>", "No")
            End If

            If (Op4Link And &H8) <> 0 Then
                objDataTable.Rows.Add("Io>", "Yes")
            Else
                objDataTable.Rows.Add("Io>", "No")
            End If

            If (Op4Link And &H10) <> 0 Then
                objDataTable.Rows.Add("Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Io>>", "No")
            End If

            If (Op4Link And &H20) <> 0 Then
                objDataTable.Rows.Add("Thermal OL (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Thermal OL (Alarm)", "No")
            End If

            If (Op4Link And &H40) <> 0 Then
                objDataTable.Rows.Add("Aux 1 (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Aux 1 (Alarm)", "No")
            End If

            If (Op4Link And &H80) <> 0 Then
                objDataTable.Rows.Add("Aux 2 (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Aux 2 (Alarm)", "No")
            End If

            If (Op4Link And &H200) <> 0 Then
                objDataTable.Rows.Add("TCS (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("TCS (Alarm)", "No")
            End If

            If (Op4Link And &H400) <> 0 Then
                objDataTable.Rows.Add("Demand (Alarm)", "Yes")
            Else
                objDataTable.Rows.Add("Demand (Alarm)", "No")
            End If
        ElseIf Op4Func = 2 Then
            objDataTable.Rows.Add("Function 4", "Trip")

            ' Trip mode bit assignments are identical to outputs 2 and 3.
            If (Op4Link And &H1) <> 0 Then
                objDataTable.Rows.Add("I>", "Yes")
            Else
                objDataTable.Rows.Add("I>", "No")
            End If

            If (Op4Link And &H2) <> 0 Then
                objDataTable.Rows.Add("I>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>", "No")
            End If

            If (Op4Link And &H4) <> 0 Then
                objDataTable.Rows.Add("I>>>", "Yes")
            Else
                objDataTable.Rows.Add("I>>>", "No")
            End If

            If (Op4Link And &H8) <> 0 Then
                objDataTable.Rows.Add("Io>", "Yes")
            Else
                objDataTable.Rows.Add("Io>", "No")
            End If

            If (Op4Link And &H10) <> 0 Then
                objDataTable.Rows.Add("Io>>", "Yes")
            Else
                objDataTable.Rows.Add("Io>>", "No")
            End If

            If (Op4Link And &H20) <> 0 Then
                objDataTable.Rows.Add("Thermal OL", "Yes")
            Else
                objDataTable.Rows.Add("Thermal OL", "No")
            End If

            If (Op4Link And &H40) <> 0 Then
                objDataTable.Rows.Add("Aux 1", "Yes")
            Else
                objDataTable.Rows.Add("Aux 1", "No")
            End If

            If (Op4Link And &H80) <> 0 Then
                objDataTable.Rows.Add("Aux 2", "Yes")
            Else
                objDataTable.Rows.Add("Aux 2", "No")
            End If

            If (Op4Link And &H100) <> 0 Then
                objDataTable.Rows.Add("Remote", "Yes")
            Else
                objDataTable.Rows.Add("Remote", "No")
            End If
        ElseIf Op4Func = 3 Then
            objDataTable.Rows.Add("Function 4", "CBFP")

            ' The CBFP delay in hundredths of a second.
            doTemp = Op4CBFP_Dly / 100
            objDataTable.Rows.Add("Delay", doTemp.ToString(TwoDecimal) + " sec")

            If Op4CBFP_InclAux = 1 Then
                objDataTable.Rows.Add("Include Aux", "Yes")
            Else
                objDataTable.Rows.Add("Include Aux", "No")
            End If
        End If

        ' Final row of the table; nothing is appended after output 4's reset mode.
        If Op4Rst = 0 Then
            objDataTable.Rows.Add("Reset", "Manual")
        Else
            objDataTable.Rows.Add("Reset", "Auto")
        End If
        ' The ExcelExporter receives the finished table. Everything above only builds rows, so all
        ' formatting and labels must be settled before this point.
        Dim objExport As New Dorlaria.Common.Util.ExcelExporter
        ' The whole table, including the header and dashed rows added at the start, is passed in
        ' one call.
        objExport.ExportToExcel(objDataTable)
        ' The function returns 1 whenever it reaches this line. No handler surrounds the export,
        ' so any exception it raises reaches the caller instead of a return value.
        Return 1
    End Function


#End Region

End Module
