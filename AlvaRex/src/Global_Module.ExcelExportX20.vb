' Turns the relay settings held in Global_Module's shared variables into a two-column table of
' text description/value pairs and hands it to ExcelExporter for export. saveToExcel_X20 reads
' each setting, turns numeric codes and bit flags into labels, and scales values stored in
' hundredths. It appends rows in a fixed order: general settings, protection groups 1 and 2, input
' 1, then output relays 1 and 2. The shared variables must be loaded before the call, since the
' function only reads them. How many rows come out depends on the settings, because enabled
' elements and chosen functions add different rows.
Imports System.Math

Imports AlvaRex.ClsMiCOM
Imports AlvaRex.CRC16
Imports Dorlaria.Common.Util

Partial Module Global_Module

    ''' <summary>
    ''' Returns 1 in every case once ExportToExcel has returned. Exceptions raised while building
    ''' the table or exporting are not caught here and reach the caller.
    ''' </summary>
    Public Function saveToExcel_X20() As Integer

        ' Created only after the table is complete, so the exporter receives the finished set of
        ' rows in one call.
        Dim ExcelExp As ExcelExporter
        Dim ofdTarget As New SaveFileDialog
        Dim TableResult As New DataTable
        TableResult.Columns.Clear()

        ' Both columns are String, so every value, including numbers and their units, is formatted
        ' as text before it is added.
        TableResult.Columns.Add("Description", GetType(String))
        TableResult.Columns.Add("Value", GetType(String))

        TableResult.Clear()
        ' The header and the dashed separator are ordinary data rows, so they appear as the first
        ' two rows of the exported data rather than as column metadata.
        TableResult.Rows.Add("Description", "Value")
        TableResult.Rows.Add("-----------", "-----")
        ' Only 0 means 50 Hz, and any other value is shown as 60.
        If Freq = 0 Then
            TableResult.Rows.Add("Frequency", "50")
        Else
            TableResult.Rows.Add("Frequency", "60")
        End If

        ' Only the exact value 1 gives a label, and every other value, 0 included, is reported as
        ' "Not Set".
        If TimeWindow = 1 Then
            TableResult.Rows.Add("TimeWindow", "1 minutes")
        Else
            TableResult.Rows.Add("TimeWindow", "Not Set")
        End If

        TableResult.Rows.Add("Line CT", LCTPri.ToString & " A")
        TableResult.Rows.Add("Earth/Ground", ECTPri.ToString & " A")

        If SynTime = 1 Then
            TableResult.Rows.Add("Synchronize with PC Time", "Yes")
        Else
            TableResult.Rows.Add("Synchronize with PC Time", "No")

        End If

        If DateFormat = 0 Then
            TableResult.Rows.Add("Date Format", "DD/MM/YYYY")
        Else
            TableResult.Rows.Add("Date Format", "MM/DD/YYYY")
        End If

        If TimeFormat = 0 Then
            TableResult.Rows.Add("TimeFormat", "12-Hour")
        Else
            TableResult.Rows.Add("TimeFormat", "24-Hour")
        End If

        If ChangeGrp = 0 Then
            TableResult.Rows.Add("Change Group", "Menu")
        Else
            TableResult.Rows.Add("Change Group", "Input")
        End If

        If SettingGrp = 0 Then
            TableResult.Rows.Add("Setting Group", "1")
        Else
            TableResult.Rows.Add("Setting Group", "2")
        End If

        TableResult.Rows.Add("LCD on time", LCDOnTime.ToString & " min")

        ' This is a three-way choice where 0 is Low and 1 is Medium. Every other value, including
        ' out-of-range ones such as 7, falls through to High.
        If LCDBrightness = 0 Then
            TableResult.Rows.Add("LCD Brightness", "Low")
        Else
            If LCDBrightness = 1 Then
                TableResult.Rows.Add("LCD Brightness", "Medium")
            Else
                TableResult.Rows.Add("LCD Brightness", "High")
            End If
        End If

        If RstScroll = 0 Then
            TableResult.Rows.Add("Reset Key Scroll", "No")
        Else
            TableResult.Rows.Add("Reset Key Scroll", "Yes")
        End If

        TableResult.Rows.Add("CPU Level", CLPULevel.ToString & " %")
        ' CLPUDelay is kept in hundredths of a second. The VB / operator divides as floating
        ' point, so 250 becomes 2.5 rather than being truncated before the TwoDecimal format is
        ' applied.
        TableResult.Rows.Add("CPU Duration", (CLPUDelay / 100).ToString(TwoDecimal) & " sec")


        ' CLPUElement is a bit mask in which 8 marks the low earth-fault stage and 16 the high
        ' stage. The same two bit values are used in Ip1Blk, Op1Link and Op2Link. For example, 24
        ' gives Yes on both rows, and 16 gives No then Yes.
        If (CLPUElement And 8) <> 0 Then
            TableResult.Rows.Add("tIo>", "Yes")
        Else
            TableResult.Rows.Add("tIo>", "No")
        End If


        If (CLPUElement And 16) <> 0 Then
            TableResult.Rows.Add("tIo>>", "Yes")
        Else
            TableResult.Rows.Add("tIo>>", "No")
        End If

        ' An empty pair acts as a blank spacer line between sections of the export.
        TableResult.Rows.Add(String.Empty, String.Empty)
        TableResult.Rows.Add("Protection Group 1", String.Empty)

        ' When the stage is disabled, six placeholder rows are written. When it is enabled, only
        ' the rows that fit the delay type appear: Definite Time adds tIo> without curve or ktIo>
        ' rows, and IDMT adds curve and ktIo> rows without tIo>.
        If EFLowYesNo_G1 = 0 Then

            TableResult.Rows.Add("Earth Fault Io>", "No")
            TableResult.Rows.Add("Io> Threshold", "None")
            TableResult.Rows.Add("Io> Delay Type", "None")
            TableResult.Rows.Add("Io> IDMT Curve", "None")
            TableResult.Rows.Add("ktIo>", "None")
            TableResult.Rows.Add("tIo>", "None")
        Else
            TableResult.Rows.Add("Earth Fault Io>", "Yes")
            ' Thresholds are stored in hundredths. For example, a stored 125 is shown as 1.25
            ' times the nominal current.
            TableResult.Rows.Add("Io> Threshold", (EFLowThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")

            If EFLowDlyType_G1 = 0 Then
                TableResult.Rows.Add("Io> Delay Type", "Definite Time")
                TableResult.Rows.Add("tIo>", (EFLowDly_G1 / 100).ToString(TwoDecimal) & " sec")

            Else
                TableResult.Rows.Add("Io> Delay Type", "IDMT")
                ' Curve codes 0 to 4 each map to a name. Any other code adds no curve row at all,
                ' so the ktIo> row follows the delay type row directly.
                If EFLowIDMTCurve_G1 = 0 Then
                    TableResult.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                Else
                    If EFLowIDMTCurve_G1 = 1 Then
                        TableResult.Rows.Add("Io> IDMT Curve", "Very Inverse")
                    Else
                        If EFLowIDMTCurve_G1 = 2 Then
                            TableResult.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                        Else
                            If EFLowIDMTCurve_G1 = 3 Then
                                TableResult.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                            Else
                                If EFLowIDMTCurve_G1 = 4 Then
                                    TableResult.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")

                                End If
                            End If
                        End If
                    End If
                End If
                ' The time multiplier is shown without a unit, unlike the threshold and the delay.
                TableResult.Rows.Add("ktIo>", (EFLowTms_G1 / 100).ToString(TwoDecimal))
            End If
        End If

        ' The high stage has no delay-type choice. When it is enabled, the threshold and the
        ' definite delay are always listed, both scaled from hundredths.
        If EFHighYesNo_G1 = 0 Then
            TableResult.Rows.Add("Earth Fault Io>> ", "No")
            TableResult.Rows.Add("Io>> Threshold", "None")
            TableResult.Rows.Add("tIo>>", "None")
        Else
            TableResult.Rows.Add("Earth Fault Io>> ", "Yes")
            TableResult.Rows.Add("Io>> Threshold", (EFHighThreshold_G1 / 100).ToString(TwoDecimal) & " x ln")
            TableResult.Rows.Add("tIo>>", (EFHighDly_G1 / 100).ToString(TwoDecimal) & " sec")
        End If

        ' Group 2 uses exactly the same labels and no heading row of its own. Its rows can only be
        ' told apart from group 1 by their position after the group 1 block.
        If EFLowYesNo_G2 = 0 Then
            TableResult.Rows.Add("Earth Fault Io>", "No")
            TableResult.Rows.Add("Io> Threshold", "None")
            TableResult.Rows.Add("Io> Delay Type", "None")
            TableResult.Rows.Add("Io> IDMT Curve", "None")
            TableResult.Rows.Add("ktIo>", "None")
            TableResult.Rows.Add("tIo>", "None")
        Else
            TableResult.Rows.Add("Earth Fault Io>", "Yes")
            TableResult.Rows.Add("Io> Threshold", (EFLowThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            If EFLowDlyType_G2 = 0 Then
                TableResult.Rows.Add("Io> Delay Type", "Definite Time")
                TableResult.Rows.Add("tIo>", (EFLowDly_G2 / 100).ToString(TwoDecimal) & " sec")

            Else
                TableResult.Rows.Add("Io> Delay Type", "IDMT")
                If EFLowIDMTCurve_G2 = 0 Then
                    TableResult.Rows.Add("Io> IDMT Curve", "Normal Inverse")
                Else
                    If EFLowIDMTCurve_G2 = 1 Then
                        TableResult.Rows.Add("Io> IDMT Curve", "Very Inverse")
                    Else
                        If EFLowIDMTCurve_G2 = 2 Then
                            TableResult.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
                        Else
                            If EFLowIDMTCurve_G2 = 3 Then
                                TableResult.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
                            Else
                                If EFLowIDMTCurve_G2 = 4 Then
                                    TableResult.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")

                                End If
                            End If
                        End If
                    End If
                End If
                TableResult.Rows.Add("ktIo>", (EFLowTms_G2 / 100).ToString(TwoDecimal))
            End If

        End If

        ' Same layout as the group 1 high stage, reading the _G2 variables instead.
        If EFHighYesNo_G2 = 0 Then
            TableResult.Rows.Add("Earth Fault Io>> ", "No")
            TableResult.Rows.Add("Io>> Threshold", "None")
            TableResult.Rows.Add("tIo>>", "None")
        Else
            TableResult.Rows.Add("Earth Fault Io>> ", "Yes")
            TableResult.Rows.Add("Io>> Threshold", (EFHighThreshold_G2 / 100).ToString(TwoDecimal) & " x ln")
            TableResult.Rows.Add("tIo>>", (EFHighDly_G2 / 100).ToString(TwoDecimal) & " sec")
        End If

        TableResult.Rows.Add(String.Empty, String.Empty)
        TableResult.Rows.Add("Input", String.Empty)

        ' The low seven bits of Ip1Func select the input function, and bit 128 holds the polarity,
        ' which is reported separately below. For example, 131 gives 131 And 127 = 3, which means
        ' Reset, and 131 And 128 = 128, which means Active High. Codes above 8 add no function
        ' row.
        If (Ip1Func And 127) = 0 Then
            TableResult.Rows.Add("Input Function 1", "None")
        Else
            If (Ip1Func And 127) = 1 Then
                TableResult.Rows.Add("Input Function 1", "Aux 1")
                ' The Aux 1 and Aux 2 branches both read Ip1AuxTimer and only the label changes.
                ' The value is printed in hundredths-derived units with no unit text.
                TableResult.Rows.Add("Aux Timer 1", (Ip1AuxTimer / 100).ToString(TwoDecimal))
            Else
                If (Ip1Func And 127) = 2 Then
                    TableResult.Rows.Add("Input Function 1", "Aux 2")
                    TableResult.Rows.Add("Aux Timer 2", (Ip1AuxTimer / 100).ToString(TwoDecimal))
                Else
                    If (Ip1Func And 127) = 3 Then
                        TableResult.Rows.Add("Input Function 1", "Reset")
                        ' Input Reset.

                        If (Ip1Rst And 1) <> 0 Then
                            TableResult.Rows.Add("Reset Trip / Alarm", "Yes")
                        Else
                            TableResult.Rows.Add("Reset Trip / Alarm", "No")

                        End If

                        If (Ip1Rst And 2) <> 0 Then
                            TableResult.Rows.Add("Reset Termal %", "Yes")
                        Else
                            TableResult.Rows.Add("Reset Termal %", "No")

                        End If

                    Else
                        If (Ip1Func And 127) = 4 Then
                            TableResult.Rows.Add("Input Function 1", "Blocking")

                            ' Blocking uses the same bit values 8 and 16 as the other element
                            ' masks to pick the low and high earth-fault stages.
                            If (Ip1Blk And 8) <> 0 Then
                                TableResult.Rows.Add("Block Io>", "Yes")
                            Else
                                TableResult.Rows.Add("Block Io>", "No")

                            End If

                            If (Ip1Blk And 16) <> 0 Then
                                TableResult.Rows.Add("Block Io>>", "Yes")
                            Else
                                TableResult.Rows.Add("Block Io>>", "No")

                            End If
                        Else
                            If (Ip1Func And 127) = 5 Then
                                TableResult.Rows.Add("Input Function 1", "TCS")
                                ' The TCS delay is also stored in hundredths, for example 50
                                ' becomes 0.50, and it is printed without a unit.
                                TableResult.Rows.Add("TCS Delay", (Ip1TCSDly / 100).ToString(TwoDecimal))
                            Else
                                If (Ip1Func And 127) = 6 Then
                                    TableResult.Rows.Add("Input Function 1", "Selected Group")
                                Else
                                    If (Ip1Func And 127) = 7 Then
                                        TableResult.Rows.Add("Input Function 1", "Cold Load Pick-up")
                                    Else
                                        If (Ip1Func And 127) = 8 Then
                                            TableResult.Rows.Add("Input Function 1", "Synchronize Clock")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Polarity is reported for every input function, including None, because this test sits
        ' outside the function selection chain.
        If (Ip1Func And 128) <> 0 Then
            ' Active High
            TableResult.Rows.Add("Function Type", "Active High")
        Else
            ' Active Low
            TableResult.Rows.Add("Function Type", "Active Low")
        End If

        TableResult.Rows.Add(String.Empty, String.Empty)
        TableResult.Rows.Add("Output", String.Empty)
        ' Output 1 has no function code of its own and is always listed as Trip, followed by its
        ' link bits.
        TableResult.Rows.Add("Function 1", "Trip")

        If (Op1Link And 8) <> 0 Then
            ' Io>
            TableResult.Rows.Add("Io>", "Yes")
        Else
            ' Io>
            TableResult.Rows.Add("Io>", "No")
        End If

        If (Op1Link And 16) <> 0 Then
            ' Io>>
            TableResult.Rows.Add("Io>>", "Yes")
        Else
            ' Io>>
            TableResult.Rows.Add("Io>>", "No")
        End If

        ' In Op1Link, bit 64 links Aux1 and bit 1024 links Remote. For output 2 the Remote link is
        ' read from bit 256 of Op2Link instead.
        If (Op1Link And 64) <> 0 Then
            ' Aux1
            TableResult.Rows.Add("Aux1", "Yes")
        Else
            ' Aux1
            TableResult.Rows.Add("Aux1", "No")

        End If

        If (Op1Link And 1024) <> 0 Then
            ' Remote
            TableResult.Rows.Add("Remote", "Yes")
        Else
            ' Remote
            TableResult.Rows.Add("Remote", "No")
        End If

        ' Only 0 is Manual, and any nonzero reset code is reported as Auto.
        If Op1Rst = 0 Then
            TableResult.Rows.Add("Reset", "Manual")
        Else
            TableResult.Rows.Add("Reset", "Auto")
        End If

        ' The IRF row belongs to output 1 and uses only the zero/nonzero test.
        If IRFYesNo = 0 Then
            TableResult.Rows.Add("IRF", "No")
        Else
            TableResult.Rows.Add("IRF", "Yes")
        End If

        ' Output Relay 2.
        If Op2Func = 0 Then
            ' None
            TableResult.Rows.Add("Function 2", "None")
        Else
            ' Op2Func chooses which link rows follow. Start lists Io>, Io>>, Aux 1, Aux 2 and TCS
            ' as alarms using bits 8, 16, 64, 128 and 512. Trip lists Io>, Io>>, Aux 1 and Remote
            ' using bits 8, 16, 64 and 256. Codes above 3 add no Function 2 row.
            If Op2Func = 1 Then
                ' Start
                TableResult.Rows.Add("Function 2", "Start")

                If (Op2Link And 8) <> 0 Then
                    '  Io>
                    TableResult.Rows.Add("Io>", "Yes")
                Else
                    '  Io>
                    TableResult.Rows.Add("Io>", "No")
                End If

                If (Op2Link And 16) <> 0 Then
                    '  Io>>
                    TableResult.Rows.Add("Io>>", "Yes")
                Else
                    '  Io>>
                    TableResult.Rows.Add("Io>>", "No")
                End If

                If (Op2Link And 64) <> 0 Then
                    '  Aux 1
                    TableResult.Rows.Add("Aux 1 (Alarm)", "Yes")
                Else
                    '  Aux 1
                    TableResult.Rows.Add("Aux 1 (Alarm)", "No")

                End If

                If (Op2Link And 128) <> 0 Then
                    '  Aux 2
                    TableResult.Rows.Add("Aux 2 (Alarm)", "Yes")
                Else
                    '  Aux 2
                    TableResult.Rows.Add("Aux 2 (Alarm)", "No")
                End If

                If (Op2Link And 512) <> 0 Then
                    '  TCS Alarm
                    TableResult.Rows.Add("TCS (Alarm)", "Yes")
                Else
                    '  TCS Alarm
                    TableResult.Rows.Add("TCS (Alarm)", "No")
                End If
            Else
                If Op2Func = 2 Then
                    ' Trip
                    TableResult.Rows.Add("Function 2", "Trip")

                    If (Op2Link And 8) <> 0 Then
                        '  Io>
                        TableResult.Rows.Add("Io>", "Yes")
                    Else
                        '  Io>
                        TableResult.Rows.Add("Io>", "No")
                    End If

                    If (Op2Link And 16) <> 0 Then
                        '  Io>>
                        TableResult.Rows.Add("Io>>", "Yes")
                    Else
                        '  Io>>
                        TableResult.Rows.Add("Io>>", "No")
                    End If

                    If (Op2Link And 64) <> 0 Then
                        '  Aux 1
                        TableResult.Rows.Add("Aux 1", "Yes")
                    Else
                        '  Aux 1
                        TableResult.Rows.Add("Aux 1", "No")

                    End If

                    If (Op2Link And 256) <> 0 Then
                        '  Remote
                        TableResult.Rows.Add("Remote", "Yes")
                    Else
                        '  Remote
                        TableResult.Rows.Add("Remote", "No")
                    End If

                Else
                    If Op2Func = 3 Then
                        ' CBFP
                        TableResult.Rows.Add("Function 2", "CBFP")

                        ' The breaker-fail delay is stored in hundredths of a second, for example
                        ' 20 becomes 0.20 sec.
                        TableResult.Rows.Add("Delay", (Op2CBFP_Dly / 100).ToString(TwoDecimal) & " sec")

                        ' Only the exact value 1 counts as Yes here, unlike the zero/nonzero tests
                        ' used for most other flags.
                        If Op2CBFP_InclAux = 1 Then
                            TableResult.Rows.Add("Include Aux", "Yes")
                        Else
                            TableResult.Rows.Add("Include Aux", "No")
                        End If
                    End If

                End If
            End If

        End If

        ' The output 2 reset row is added whatever Op2Func is, even when the function is None or
        ' an unknown code.
        If Op2Rst = 0 Then
            TableResult.Rows.Add("Reset", "Manual")
        Else
            TableResult.Rows.Add("Reset", "Auto")
        End If

        ExcelExp = New ExcelExporter
        ' The completed table is passed in a single call, and any choice of output file is left to
        ' ExcelExporter.
        ExcelExp.ExportToExcel(TableResult)


        ' This value is fixed and does not reflect whether the export succeeded.
        Return 1

    End Function
End Module
