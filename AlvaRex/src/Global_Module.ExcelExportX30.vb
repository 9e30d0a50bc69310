' Builds a two-column table of device settings, one description/value row per setting, and hands
' it to ExcelExporter.ExportToExcel. Every value comes from module-level variables of
' Global_Module, read as they stand when the function is called. Most fields are coded as small
' integers, and the code turns them into words through If/ElseIf chains. Bit masks become one
' Yes/No row per bit, and values stored in hundredths are divided by 100. The rows run in a fixed
' order: general settings, protection group 1, protection group 2, input and output, with blank
' rows between sections.
Imports Dorlaria.Common.Device
Imports Dorlaria.Common.Util
Imports System.Math

Partial Module Global_Module

#Region "Save to Excel"

   ''' <summary>
   ''' Reads only shared module state, so the values it exports are whatever the module variables
   ''' hold at the moment of the call. It returns 1 on every path that reaches the end.
   ''' </summary>
   Public Function saveToExcel_X30() As Integer
      Dim dialog As Windows.Forms.SaveFileDialog
      dialog = New SaveFileDialog

      ' Each row holds two strings. Numbers are formatted to text before they are added, so the
      ' exported sheet receives finished labels, not raw values.
      Dim DeviceSettings As New DataTable
      DeviceSettings.Columns.Clear()
      DeviceSettings.Columns.Add("Description", GetType(String))
      DeviceSettings.Columns.Add("Value", GetType(String))
      DeviceSettings.Clear()
      ' The heading and the dashed underline are added as ordinary data rows, so they become the
      ' first two rows of the exported data alongside the column names.
      DeviceSettings.Rows.Add("Description", "Value")
      DeviceSettings.Rows.Add("-----------", "-----")

      ' Any value other than 0 is shown as 60, so an unexpected code such as 2 still prints "60".
      If Freq = 0 Then
         DeviceSettings.Rows.Add("Frequency", "50")
      Else
         DeviceSettings.Rows.Add("Frequency", "60")
      End If

      ' Only a stored value of exactly 1 is named. Every other value, including 0, prints "Not
      ' Set".
      If TimeWindow = 1 Then
         DeviceSettings.Rows.Add("TimeWindow", "1 minutes")
      Else
         DeviceSettings.Rows.Add("TimeWindow", "Not Set")
      End If

      ' The two CT primaries are written as they are stored, with an " A" suffix and no scaling,
      ' unlike the delay and threshold fields further down.
      DeviceSettings.Rows.Add("Line CT", LCTPri.ToString + " A")
      DeviceSettings.Rows.Add("Earth/Ground", ECTPri.ToString + " A")

      If SynTime = 1 Then
         DeviceSettings.Rows.Add("Synchronize with PC Time", "Yes")
      Else
         DeviceSettings.Rows.Add("Synchronize with PC Time", "No")
      End If

      ' Date, time, change-group and setting-group rows all follow the same two-way rule: 0 picks
      ' the first text and any other value picks the second.
      If DateFormat = 0 Then
         DeviceSettings.Rows.Add("Date Format", "DD/MM/YYYY")
      Else
         DeviceSettings.Rows.Add("Date Format", "MM/DD/YYYY")
      End If

      If TimeFormat = 0 Then
         DeviceSettings.Rows.Add("TimeFormat", "12-Hour")
      Else
         DeviceSettings.Rows.Add("TimeFormat", "24-Hour")
      End If

      If ChangeGrp = 0 Then
         DeviceSettings.Rows.Add("Change Group", "Menu")
      Else
         DeviceSettings.Rows.Add("Change Group", "Input")
      End If

      If SettingGrp = 0 Then
         DeviceSettings.Rows.Add("Setting Group", "1")
      Else
         DeviceSettings.Rows.Add("Setting Group", "2")
      End If
      ' The LCD on time is printed unscaled. For example, a stored 5 becomes "5 min".
      DeviceSettings.Rows.Add("LCD on time", LCDOnTime.ToString & " min")

      ' This is a three-way mapping: 0 is Low, 1 is Medium, and any other value, such as 7, falls
      ' through to High.
      If LCDBrightness = 0 Then
         DeviceSettings.Rows.Add("LCD Brightness", "Low")
      ElseIf LCDBrightness = 1 Then
         DeviceSettings.Rows.Add("LCD Brightness", "Medium")
      Else
         DeviceSettings.Rows.Add("LCD Brightness", "High")
      End If

      If RstScroll = 0 Then
         DeviceSettings.Rows.Add("Reset Key Scroll", "No")
      Else
         DeviceSettings.Rows.Add("Reset Key Scroll", "Yes")
      End If

      DeviceSettings.Rows.Add("CPU Level", CLPULevel.ToString & " %")
      ' The delay is stored in hundredths of a second. A stored 250 becomes 250 / 100 = 2.5 before
      ' it is formatted with TwoDecimal and given a " sec" suffix.
      DeviceSettings.Rows.Add("CPU Duration", (Convert.ToDouble(CLPUDelay) / 100).ToString(TwoDecimal) + " sec")

      ' CLPUElement is a bit mask with one row per bit: 1 is tI>, 2 is tI>>, 4 is tI>>>, 8 is
      ' tIo>, 16 is tIo>> and 32 is thermal overload. The nonzero result of And counts as True.
      ' For example, CLPUElement = 5 gives Yes for tI> and tI>>>, and No for the rest.
      If CLPUElement And 1 Then
         DeviceSettings.Rows.Add("tI>", "Yes")
      Else
         DeviceSettings.Rows.Add("tI>", "No")
      End If

      If CLPUElement And 2 Then
         DeviceSettings.Rows.Add("tI>>", "Yes")
      Else
         DeviceSettings.Rows.Add("tI>>", "No")
      End If

      If CLPUElement And 4 Then
         DeviceSettings.Rows.Add("tI>>>", "Yes")
      Else
         DeviceSettings.Rows.Add("tI>>>", "No")
      End If

      If CLPUElement And 8 Then
         DeviceSettings.Rows.Add("tIo>", "Yes")
      Else
         DeviceSettings.Rows.Add("tIo>", "No")
      End If

      If CLPUElement And 16 Then
         DeviceSettings.Rows.Add("tIo>>", "Yes")
      Else
         DeviceSettings.Rows.Add("tIo>>", "No")
      End If

      If CLPUElement And 32 Then
         DeviceSettings.Rows.Add("Thermal overload", "Yes")
      Else
         DeviceSettings.Rows.Add("Thermal overload", "No")
      End If

      ' When demand is off, the threshold and delay rows are still added with "None", so the row
      ' count of this section stays the same either way.
      If DmdYesNo = 0 Then
         DeviceSettings.Rows.Add("Demand Alarm", "No")
         DeviceSettings.Rows.Add("Demand Threshold", "None")
         DeviceSettings.Rows.Add("Demand Delay", "None")
      Else
         DeviceSettings.Rows.Add("Demand Alarm", "Yes")
         ' The threshold is stored in hundredths of In. A stored 120 becomes 1.2 and then gets the
         ' " x ln" suffix.
         DeviceSettings.Rows.Add("Demand Threshold", (Convert.ToDouble(IdmdThreshold) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("Demand Delay", (Convert.ToDouble(tIdmdDly) / 100).ToString(TwoDecimal) + " sec")
      End If
      ' An empty row separates each section in the exported table.
      DeviceSettings.Rows.Add(String.Empty, String.Empty)

      ' Protection Group 1
      DeviceSettings.Rows.Add("Protection Group 1", String.Empty)
      ' A disabled element writes all six labels with "None". An enabled one writes only the rows
      ' its delay type uses, so the number of rows in group 1 depends on these settings.
      If ILowYesNo_G1 = 0 Then
         DeviceSettings.Rows.Add("Phase Overcurrent I>", "No")
         DeviceSettings.Rows.Add("I> Threshold", "None")
         DeviceSettings.Rows.Add("I> Delay Type", "None")
         DeviceSettings.Rows.Add("I> IDMT Curve", "None")
         DeviceSettings.Rows.Add("ktI>", "None")
         DeviceSettings.Rows.Add("tI>", "None")
      Else
         DeviceSettings.Rows.Add("Phase Overcurrent I>", "Yes")
         ' Like the other thresholds, this is stored as an integer in hundredths. For example, 150
         ' / 100 = 1.5 x ln.
         DeviceSettings.Rows.Add("I> Threshold", (Convert.ToDouble(ILowThreshold_G1) / 100).ToString(TwoDecimal) + " x ln")
         ' Delay type 0 writes the definite-time delay tI> and skips the curve and ktI> rows. Any
         ' other value is treated as IDMT.
         If ILowDlyType_G1 = 0 Then
            DeviceSettings.Rows.Add("I> Delay Type", "Definite Time")
            DeviceSettings.Rows.Add("tI>", (Convert.ToDouble(ILowDly_G1) / 100).ToString(TwoDecimal) + " sec")
         Else
            DeviceSettings.Rows.Add("I> Delay Type", "IDMT")
            ' Curve codes 0 to 4 each have a name. Any other code adds no curve row, but the ktI>
            ' row below is still written.
            If ILowIDMTCurve_G1 = 0 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Normal Inverse")
            ElseIf ILowIDMTCurve_G1 = 1 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Very Inverse")
            ElseIf ILowIDMTCurve_G1 = 2 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Extremely Inverse")
            ElseIf ILowIDMTCurve_G1 = 3 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Long-Time Inverse")
            ElseIf ILowIDMTCurve_G1 = 4 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")
            End If
            ' The time multiplier also comes from hundredths but gets no unit suffix. For example,
            ' a stored 10 becomes 0.1.
            DeviceSettings.Rows.Add("ktI>", (Convert.ToDouble(ILowTms_G1) / 100).ToString(TwoDecimal))
         End If
      End If

      ' The I>> element has a fixed delay only, so enabling it always writes exactly its threshold
      ' and delay rows.
      If IHighYesNo_G1 = 0 Then
         DeviceSettings.Rows.Add("Phase Overcurrent I>>", "No")
         DeviceSettings.Rows.Add("I>> Threshold", "None")
         DeviceSettings.Rows.Add("tI>>", "None")
      Else
         DeviceSettings.Rows.Add("Phase Overcurrent I>>", "Yes")
         DeviceSettings.Rows.Add("I>> Threshold", (Convert.ToDouble(IHighThreshold_G1) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("tI>>", (Convert.ToDouble(IHighDly_G1) / 100).ToString(TwoDecimal) + " sec")
      End If

      ' The I>>> sample flag has its own row, shown when the element is enabled. Any nonzero
      ' IxHighSample_G1 prints "Yes".
      If IxHighYesNo_G1 = 0 Then
         DeviceSettings.Rows.Add("Phase Overcurrent I>>>", "No")
         DeviceSettings.Rows.Add("I>>> Sample", "None")
         DeviceSettings.Rows.Add("I>>> Threshold", "None")
         DeviceSettings.Rows.Add("tI>>>", "None")
      Else
         DeviceSettings.Rows.Add("Phase Overcurrent I>>>", "Yes")
         If IxHighSample_G1 = 0 Then
            DeviceSettings.Rows.Add("I>>> Sample", "No")
         Else
            DeviceSettings.Rows.Add("I>>> Sample", "Yes")
         End If
         DeviceSettings.Rows.Add("I>>> Threshold", (Convert.ToDouble(IxHighThreshold_G1) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("tI>>>", (Convert.ToDouble(IxHighDly_G1) / 100).ToString(TwoDecimal) + " sec")
      End If

      ' The earth-fault Io> block follows the same layout as phase I>, with its own variables:
      ' delay type 0 gives Definite Time, curve codes 0 to 4 are named, and the TMS is stored in
      ' hundredths.
      If EFLowYesNo_G1 = 0 Then
         DeviceSettings.Rows.Add("Earth Fault Io>", "No")
         DeviceSettings.Rows.Add("Io> Threshold", "None")
         DeviceSettings.Rows.Add("Io> Delay Type", "None")
         DeviceSettings.Rows.Add("Io> IDMT Curve", "None")
         DeviceSettings.Rows.Add("ktIo>", "None")
         DeviceSettings.Rows.Add("tIo>", "None")
      Else
         DeviceSettings.Rows.Add("Earth Fault Io>", "Yes")
         DeviceSettings.Rows.Add("Io> Threshold", (Convert.ToDouble(EFLowThreshold_G1) / 100).ToString(TwoDecimal) + " x ln")
         If EFLowDlyType_G1 = 0 Then
            DeviceSettings.Rows.Add("Io> Delay Type", "Definite Time")
            DeviceSettings.Rows.Add("tIo>", (Convert.ToDouble(EFLowDly_G1) / 100).ToString(TwoDecimal) + " sec")
         Else
            DeviceSettings.Rows.Add("Io> Delay Type", "IDMT")
            If EFLowIDMTCurve_G1 = 0 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Normal Inverse")
            ElseIf EFLowIDMTCurve_G1 = 1 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Very Inverse")
            ElseIf EFLowIDMTCurve_G1 = 2 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
            ElseIf EFLowIDMTCurve_G1 = 3 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
            ElseIf EFLowIDMTCurve_G1 = 4 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
            End If
            DeviceSettings.Rows.Add("ktIo>", (Convert.ToDouble(EFLowTms_G1) / 100).ToString(TwoDecimal))
         End If
      End If

      ' The Io>> element uses the same threshold and delay scaling as I>>: both values are divided
      ' by 100.
      If EFHighYesNo_G1 = 0 Then
         DeviceSettings.Rows.Add("Earth Fault Io>> ", "No")
         DeviceSettings.Rows.Add("Io>> Threshold", "None")
         DeviceSettings.Rows.Add("tIo>>", "None")
      Else
         DeviceSettings.Rows.Add("Earth Fault Io>> ", "Yes")
         DeviceSettings.Rows.Add("Io>> Threshold", (Convert.ToDouble(EFHighThreshold_G1) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("tIo>>", (Convert.ToDouble(EFHighDly_G1) / 100).ToString(TwoDecimal) + " sec")
      End If

      ' In the thermal block only the Iq> threshold is scaled by 100. Tq, k, trip and alarm are
      ' printed as stored, with their min or % suffixes.
      If ThmlYesNo_G1 = 0 Then
         DeviceSettings.Rows.Add("Thermal Overload", "No")
         DeviceSettings.Rows.Add("Iq> Threshold", "None")
         DeviceSettings.Rows.Add("Tq", "None")
         DeviceSettings.Rows.Add("k>", "None")
         DeviceSettings.Rows.Add("Trip", "None")
         DeviceSettings.Rows.Add("Alarm", "None")
      Else
         DeviceSettings.Rows.Add("Thermal Overload", "Yes")
         DeviceSettings.Rows.Add("Iq> Threshold", (Convert.ToDouble(ThmlThreshold_G1) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("Tq", Thml_T_G1.ToString & " min")
         DeviceSettings.Rows.Add("k>", Thml_k_G1.ToString)
         DeviceSettings.Rows.Add("Trip", Thml_Trip_G1.ToString & " %")
         DeviceSettings.Rows.Add("Alarm", Thml_Alrm_G1.ToString & " %")
      End If
      ' The group 2 heading row follows this separator, which splits the two protection groups in
      ' the sheet.
      DeviceSettings.Rows.Add(String.Empty, String.Empty)

      ' Protection Group 2
      DeviceSettings.Rows.Add("Protection Group 2", String.Empty)
      ' Group 2 repeats the group 1 logic row for row but reads the _G2 variables. The labels are
      ' identical, so the group heading above is the only thing in the output that tells the two
      ' groups apart.
      If ILowYesNo_G2 = 0 Then
         DeviceSettings.Rows.Add("Phase Overcurrent I>", "No")
         DeviceSettings.Rows.Add("I> Threshold", "None")
         DeviceSettings.Rows.Add("I> Delay Type", "None")
         DeviceSettings.Rows.Add("I> IDMT Curve", "None")
         DeviceSettings.Rows.Add("ktI>", "None")
         DeviceSettings.Rows.Add("tI>", "None")
      Else
         DeviceSettings.Rows.Add("Phase Overcurrent I>", "Yes")
         DeviceSettings.Rows.Add("I> Threshold", (Convert.ToDouble(ILowThreshold_G2) / 100).ToString(TwoDecimal) + " x ln")
         If ILowDlyType_G2 = 0 Then
            DeviceSettings.Rows.Add("I> Delay Type", "Definite Time")
            DeviceSettings.Rows.Add("tI>", (Convert.ToDouble(ILowDly_G2) / 100).ToString(TwoDecimal) + " sec")
         Else
            DeviceSettings.Rows.Add("I> Delay Type", "IDMT")
            If ILowIDMTCurve_G2 = 0 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Normal Inverse")
            ElseIf ILowIDMTCurve_G2 = 1 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Very Inverse")
            ElseIf ILowIDMTCurve_G2 = 2 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Extremely Inverse")
            ElseIf ILowIDMTCurve_G2 = 3 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Long-Time Inverse")
            ElseIf ILowIDMTCurve_G2 = 4 Then
               DeviceSettings.Rows.Add("I> IDMT Curve", "Normal Inverse 1.3/10")
            End If
            DeviceSettings.Rows.Add("ktI>", (Convert.ToDouble(ILowTms_G2) / 100).ToString(TwoDecimal))
         End If
      End If

      If IHighYesNo_G2 = 0 Then
         DeviceSettings.Rows.Add("Phase Overcurrent I>>", "No")
         DeviceSettings.Rows.Add("I>> Threshold", "None")
         DeviceSettings.Rows.Add("tI>>", "None")
      Else
         DeviceSettings.Rows.Add("Phase Overcurrent I>>", "Yes")
         DeviceSettings.Rows.Add("I>> Threshold", (Convert.ToDouble(IHighThreshold_G2) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("tI>>", (Convert.ToDouble(IHighDly_G2) / 100).ToString(TwoDecimal) + " sec")
      End If

      If IxHighYesNo_G2 = 0 Then
         DeviceSettings.Rows.Add("Phase Overcurrent I>>>", "No")
         DeviceSettings.Rows.Add("I>>> Sample", "None")
         DeviceSettings.Rows.Add("I>>> Threshold", "None")
         DeviceSettings.Rows.Add("tI>>>", "None")
      Else
         DeviceSettings.Rows.Add("Phase Overcurrent I>>>", "Yes")
         If IxHighSample_G2 = 0 Then
            DeviceSettings.Rows.Add("I>>> Sample", "No")
         Else
            DeviceSettings.Rows.Add("I>>> Sample", "Yes")
         End If
         DeviceSettings.Rows.Add("I>>> Threshold", (Convert.ToDouble(IxHighThreshold_G2) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("tI>>>", (Convert.ToDouble(IxHighDly_G2) / 100).ToString(TwoDecimal) + " sec")
      End If

      ' As in group 1, an IDMT curve code outside 0 to 4 leaves out the curve row but still writes
      ' ktIo>.
      If EFLowYesNo_G2 = 0 Then
         DeviceSettings.Rows.Add("Earth Fault Io>", "No")
         DeviceSettings.Rows.Add("Io> Threshold", "None")
         DeviceSettings.Rows.Add("Io> Delay Type", "None")
         DeviceSettings.Rows.Add("Io> IDMT Curve", "None")
         DeviceSettings.Rows.Add("ktIo>", "None")
         DeviceSettings.Rows.Add("tIo>", "None")
      Else
         DeviceSettings.Rows.Add("Earth Fault Io>", "Yes")
         DeviceSettings.Rows.Add("Io> Threshold", (Convert.ToDouble(EFLowThreshold_G2) / 100).ToString(TwoDecimal) + " x ln")
         If EFLowDlyType_G2 = 0 Then
            DeviceSettings.Rows.Add("Io> Delay Type", "Definite Time")
            DeviceSettings.Rows.Add("tIo>", (Convert.ToDouble(EFLowDly_G2) / 100).ToString(TwoDecimal) + " sec")
         Else
            DeviceSettings.Rows.Add("Io> Delay Type", "IDMT")
            If EFLowIDMTCurve_G2 = 0 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Normal Inverse")
            ElseIf EFLowIDMTCurve_G2 = 1 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Very Inverse")
            ElseIf EFLowIDMTCurve_G2 = 2 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Extremely Inverse")
            ElseIf EFLowIDMTCurve_G2 = 3 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Long-Time Inverse")
            ElseIf EFLowIDMTCurve_G2 = 4 Then
               DeviceSettings.Rows.Add("Io> IDMT Curve", "Normal Inverse 1.3/10")
            End If
            DeviceSettings.Rows.Add("ktIo>", (Convert.ToDouble(EFLowTms_G2) / 100).ToString(TwoDecimal))
         End If
      End If

      If EFHighYesNo_G2 = 0 Then
         DeviceSettings.Rows.Add("Earth Fault Io>> ", "No")
         DeviceSettings.Rows.Add("Io>> Threshold", "None")
         DeviceSettings.Rows.Add("tIo>>", "None")
      Else
         DeviceSettings.Rows.Add("Earth Fault Io>> ", "Yes")
         DeviceSettings.Rows.Add("Io>> Threshold", (Convert.ToDouble(EFHighThreshold_G2) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("tIo>>", (Convert.ToDouble(EFHighDly_G2) / 100).ToString(TwoDecimal) + " sec")
      End If

      ' The thermal values for group 2 are formatted the same way as group 1: the threshold is
      ' divided by 100 and the other four values are left unscaled.
      If ThmlYesNo_G2 = 0 Then
         DeviceSettings.Rows.Add("Thermal Overload", "No")
         DeviceSettings.Rows.Add("Iq> Threshold", "None")
         DeviceSettings.Rows.Add("Tq", "None")
         DeviceSettings.Rows.Add("k>", "None")
         DeviceSettings.Rows.Add("Trip", "None")
         DeviceSettings.Rows.Add("Alarm", "None")
      Else
         DeviceSettings.Rows.Add("Thermal Overload", "Yes")
         DeviceSettings.Rows.Add("Iq> Threshold", (Convert.ToDouble(ThmlThreshold_G2) / 100).ToString(TwoDecimal) + " x ln")
         DeviceSettings.Rows.Add("Tq", Thml_T_G2.ToString & " min")
         DeviceSettings.Rows.Add("k>", Thml_k_G2.ToString)
         DeviceSettings.Rows.Add("Trip", Thml_Trip_G2.ToString & " %")
         DeviceSettings.Rows.Add("Alarm", Thml_Alrm_G2.ToString & " %")
      End If
      DeviceSettings.Rows.Add(String.Empty, String.Empty)

      ' Input
      DeviceSettings.Rows.Add("Input", String.Empty)
      ' The low seven bits of Ip1Func (mask &H7F) select the input function, and bit &H80 holds
      ' the polarity, which is read separately below. For example, Ip1Func = &H84 gives function
      ' 4, Blocking, with Active High. Codes from 9 to 127 add no function row.
      If (Ip1Func And &H7FUS) = 0 Then
         DeviceSettings.Rows.Add("Input Function 1", "None")
      ElseIf (Ip1Func And &H7FUS) = 1 Then
         DeviceSettings.Rows.Add("Input Function 1", "Aux 1")
         ' The Aux 1 and Aux 2 cases both read the timer from Ip1AuxTimer, stored in hundredths,
         ' and add no unit suffix.
         DeviceSettings.Rows.Add("Aux Timer 1", (Convert.ToDouble(Ip1AuxTimer) / 100).ToString(TwoDecimal))
      ElseIf (Ip1Func And &H7FUS) = 2 Then
         DeviceSettings.Rows.Add("Input Function 1", "Aux 2")
         DeviceSettings.Rows.Add("Aux Timer 2", (Convert.ToDouble(Ip1AuxTimer) / 100).ToString(TwoDecimal))
      ElseIf (Ip1Func And &H7FUS) = 3 Then
         DeviceSettings.Rows.Add("Input Function 1", "Reset")
         ' In reset mode, Ip1Rst bit 1 controls the trip/alarm reset and bit 2 controls the
         ' thermal % reset. Each bit gets its own Yes/No row.
         If (Ip1Rst And &H1US) Then
            DeviceSettings.Rows.Add("Reset Trip / Alarm", "Yes")
         Else
            DeviceSettings.Rows.Add("Reset Trip / Alarm", "No")
         End If
         If (Ip1Rst And &H2US) Then
            DeviceSettings.Rows.Add("Reset Termal %", "Yes")
         Else
            DeviceSettings.Rows.Add("Reset Termal %", "No")
         End If
      ElseIf (Ip1Func And &H7FUS) = 4 Then
         DeviceSettings.Rows.Add("Input Function 1", "Blocking")
         ' In blocking mode, Ip1Blk uses the same bit order as the element mask: &H1 is I>, &H2 is
         ' I>>, &H4 is I>>>, &H8 is Io>, &H10 is Io>> and &H20 is thermal. For example, Ip1Blk =
         ' &H9 blocks I> and Io>.
         If (Ip1Blk And &H1US) Then
            DeviceSettings.Rows.Add("Block I>", "Yes")
         Else
            DeviceSettings.Rows.Add("Block I>", "No")
         End If
         If (Ip1Blk And &H2US) Then
            DeviceSettings.Rows.Add("Block I>>", "Yes")
         Else
            DeviceSettings.Rows.Add("Block I>>", "No")
         End If
         If (Ip1Blk And &H4US) Then
            DeviceSettings.Rows.Add("Block I>>>", "Yes")
         Else
            DeviceSettings.Rows.Add("Block I>>>", "No")
         End If
         If (Ip1Blk And &H8US) Then
            DeviceSettings.Rows.Add("Block Io>", "Yes")
         Else
            DeviceSettings.Rows.Add("Block Io>", "No")
         End If
         If (Ip1Blk And &H10US) Then
            DeviceSettings.Rows.Add("Block Io>>", "Yes")
         Else
            DeviceSettings.Rows.Add("Block Io>>", "No")
         End If
         If (Ip1Blk And &H20US) Then
            DeviceSettings.Rows.Add("Block Termal Overload", "Yes")
         Else
            DeviceSettings.Rows.Add("Block Termal Overload", "No")
         End If
      ElseIf (Ip1Func And &H7FUS) = 5 Then
         DeviceSettings.Rows.Add("Input Function 1", "TCS")
         ' The TCS delay is divided by 100 like the other delays but gets no unit suffix.
         DeviceSettings.Rows.Add("TCS Delay", (Convert.ToDouble(Ip1TCSDly) / 100).ToString(TwoDecimal))
      ElseIf (Ip1Func And &H7FUS) = 6 Then
         DeviceSettings.Rows.Add("Input Function 1", "Selected Group")
      ElseIf (Ip1Func And &H7FUS) = 7 Then
         DeviceSettings.Rows.Add("Input Function 1", "Cold Load Pick-up")
      ElseIf (Ip1Func And &H7FUS) = 8 Then
         DeviceSettings.Rows.Add("Input Function 1", "Synchronize Clock")
      End If

      ' The polarity row is written for every function code, including None and codes that have no
      ' function row.
      If (Ip1Func And &H80US) Then
         DeviceSettings.Rows.Add("Function Type", "Active High")
      Else
         DeviceSettings.Rows.Add("Function Type", "Active Low")
      End If

      DeviceSettings.Rows.Add(String.Empty, String.Empty)

      ' Output
      DeviceSettings.Rows.Add("Output", String.Empty)
      DeviceSettings.Rows.Add("Function 1", "Trip")
      ' Output 1 is always labelled Trip. Its link mask uses bits &H1 to &H80 for the elements and
      ' aux inputs, and &H400 for Remote. Bits &H100 and &H200 are not read here.
      If Op1Link And &H1US Then
         DeviceSettings.Rows.Add("I>", "Yes")
      Else
         DeviceSettings.Rows.Add("I>", "No")
      End If
      If Op1Link And &H2US Then
         DeviceSettings.Rows.Add("I>>", "Yes")
      Else
         DeviceSettings.Rows.Add("I>>", "No")
      End If
      If Op1Link And &H4US Then
         DeviceSettings.Rows.Add("I>>>", "Yes")
      Else
         DeviceSettings.Rows.Add("I>>>", "No")
      End If
      If Op1Link And &H8US Then
         DeviceSettings.Rows.Add("Io>", "Yes")
      Else
         DeviceSettings.Rows.Add("Io>", "No")
      End If
      If Op1Link And &H10US Then
         DeviceSettings.Rows.Add("Io>>", "Yes")
      Else
         DeviceSettings.Rows.Add("Io>>", "No")
      End If
      If Op1Link And &H20US Then
         DeviceSettings.Rows.Add("Termal OL", "Yes")
      Else
         DeviceSettings.Rows.Add("Termal OL", "No")
      End If
      If Op1Link And &H40US Then
         DeviceSettings.Rows.Add("Aux1", "Yes")
      Else
         DeviceSettings.Rows.Add("Aux1", "No")
      End If
      If Op1Link And &H80US Then
         DeviceSettings.Rows.Add("Aux2", "Yes")
      Else
         DeviceSettings.Rows.Add("Aux2", "No")
      End If
      ' Remote is bit &H400 for output 1. Output 2 in Trip mode reads Remote from bit &H100
      ' instead.
      If Op1Link And &H400US Then
         DeviceSettings.Rows.Add("Remote", "Yes")
      Else
         DeviceSettings.Rows.Add("Remote", "No")
      End If

      ' Reset type 0 is Manual and any other value is Auto, for both output 1 and output 2.
      If Op1Rst = 0 Then
         DeviceSettings.Rows.Add("Reset", "Manual")
      Else
         DeviceSettings.Rows.Add("Reset", "Auto")
      End If

      ' The IRF row is placed between output 1 and output 2, and any nonzero IRFYesNo counts as
      ' Yes.
      If IRFYesNo = 0 Then
         DeviceSettings.Rows.Add("IRF", "No")
      Else
         DeviceSettings.Rows.Add("IRF", "Yes")
      End If

      ' Op2Func selects which rows follow: 1 (Start) lists its alarm links, 2 (Trip) lists its
      ' trip links, and 3 (CBFP) writes a delay and an aux flag. Code 0 writes only "None", and
      ' codes above 3 add no function row, though the reset row below is still written.
      If Op2Func = 0 Then
         DeviceSettings.Rows.Add("Function 2", "None")
      ElseIf Op2Func = 1 Then
         DeviceSettings.Rows.Add("Function 2", "Start")
         If Op2Link And &H1US Then
            DeviceSettings.Rows.Add("I>", "Yes")
         Else
            DeviceSettings.Rows.Add("I>", "No")
         End If
         If Op2Link And &H2US Then
            DeviceSettings.Rows.Add("I>>", "Yes")
         Else
            DeviceSettings.Rows.Add("I>>", "No")
         End If
         If Op2Link And &H4US Then
            DeviceSettings.Rows.Add("I>>>", "Yes")
         Else
            DeviceSettings.Rows.Add("I>>>", "No")
         End If
         If Op2Link And &H8US Then
            DeviceSettings.Rows.Add("Io>", "Yes")
         Else
            DeviceSettings.Rows.Add("Io>", "No")
         End If
         If Op2Link And &H10US Then
            DeviceSettings.Rows.Add("Io>>", "Yes")
         Else
            DeviceSettings.Rows.Add("Io>>", "No")
         End If
         If Op2Link And &H20US Then
            DeviceSettings.Rows.Add("Thermal OL (Alarm)", "Yes")
         Else
            DeviceSettings.Rows.Add("Thermal OL (Alarm)", "No")
         End If
         If Op2Link And &H40US Then
            DeviceSettings.Rows.Add("Aux 1 (Alarm)", "Yes")
         Else
            DeviceSettings.Rows.Add("Aux 1 (Alarm)", "No")
         End If
         If Op2Link And &H80US Then
            DeviceSettings.Rows.Add("Aux 2 (Alarm)", "Yes")
         Else
            DeviceSettings.Rows.Add("Aux 2 (Alarm)", "No")
         End If
         ' In Start mode, bit &H200 is the TCS alarm and bit &H400 is the demand alarm. Bit &H100
         ' is not read in this branch.
         If Op2Link And &H200US Then
            DeviceSettings.Rows.Add("TCS (Alarm)", "Yes")
         Else
            DeviceSettings.Rows.Add("TCS (Alarm)", "No")
         End If
         If Op2Link And &H400US Then
            DeviceSettings.Rows.Add("Demand (Alarm)", "Yes")
         Else
            DeviceSettings.Rows.Add("Demand (Alarm)", "No")
         End If
      ElseIf Op2Func = 2 Then
         DeviceSettings.Rows.Add("Function 2", "Trip")
         If Op2Link And &H1US Then
            DeviceSettings.Rows.Add("I>", "Yes")
         Else
            DeviceSettings.Rows.Add("I>", "No")
         End If
         If Op2Link And &H2US Then
            DeviceSettings.Rows.Add("I>>", "Yes")
         Else
            DeviceSettings.Rows.Add("I>>", "No")
         End If
         If Op2Link And &H4US Then
            DeviceSettings.Rows.Add("I>>>", "Yes")
         Else
            DeviceSettings.Rows.Add("I>>>", "No")
         End If
         If Op2Link And &H8US Then
            DeviceSettings.Rows.Add("Io>", "Yes")
         Else
            DeviceSettings.Rows.Add("Io>", "No")
         End If
         If Op2Link And &H10US Then
            DeviceSettings.Rows.Add("Io>>", "Yes")
         Else
            DeviceSettings.Rows.Add("Io>>", "No")
         End If
         If Op2Link And &H20US Then
            DeviceSettings.Rows.Add("Thermal OL", "Yes")
         Else
            DeviceSettings.Rows.Add("Thermal OL", "No")
         End If
         If Op2Link And &H40US Then
            DeviceSettings.Rows.Add("Aux 1", "Yes")
         Else
            DeviceSettings.Rows.Add("Aux 1", "No")
         End If
         If Op2Link And &H80US Then
            DeviceSettings.Rows.Add("Aux 2", "Yes")
         Else
            DeviceSettings.Rows.Add("Aux 2", "No")
         End If
         ' In Trip mode, bit &H100 maps to Remote, and bits &H200 and &H400 are not read.
         If Op2Link And &H100US Then
            DeviceSettings.Rows.Add("Remote", "Yes")
         Else
            DeviceSettings.Rows.Add("Remote", "No")
         End If
      ElseIf Op2Func = 3 Then
         DeviceSettings.Rows.Add("Function 2", "CBFP")
         ' The breaker-failure delay is stored in hundredths of a second. For example, a stored 20
         ' becomes 0.2 before the " sec" suffix is added.
         DeviceSettings.Rows.Add("Delay", (Convert.ToDouble(Op2CBFP_Dly) / 100).ToString(TwoDecimal) + " sec")
         ' Only a value of exactly 1 prints "Yes". Any other value, such as 2, prints "No".
         If Op2CBFP_InclAux = 1 Then
            DeviceSettings.Rows.Add("Include Aux", "Yes")
         Else
            DeviceSettings.Rows.Add("Include Aux", "No")
         End If
      End If

      ' The output 2 reset row is added for every Op2Func value, so the sheet always ends with
      ' this row.
      If Op2Rst = 0 Then
         DeviceSettings.Rows.Add("Reset", "Manual")
      Else
         DeviceSettings.Rows.Add("Reset", "Auto")
      End If

      ' export to excel
      Dim exporter As New ExcelExporter()
      ' The whole table is handed over in one call, after every row has been added. Rows added
      ' after this line would not be part of the export.
      exporter.ExportToExcel(DeviceSettings)

      ' The return value does not depend on the export or on any setting, so callers always get 1.
      Return 1
   End Function

#End Region

End Module
