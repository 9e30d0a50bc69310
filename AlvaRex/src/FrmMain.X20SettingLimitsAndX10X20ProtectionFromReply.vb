' Keeps the X20 settings model within what the device and the form's controls accept, and unpacks
' two kinds of reply frame into the G1 and G2 protection fields. Values read from the receive
' buffer rx_data go unchecked into shared form fields. check_setting_limits_X20 then clamps the
' X20 set in place by comparing each field against either a fixed range or a bound taken from its
' matching X20 control. The X10 readers fill two parallel records, P1 and P2, from one frame. The
' X20 readers fill one group's earth-fault fields, and the limit routine clamps those same fields.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clamps every X20 setting field in place and raises no error. A field outside its range is
    ''' forced to the nearest bound, so data from a device or file can never push a control past its
    ''' limits. List-backed fields use Items.Count minus 1 as their top, and numeric fields use the
    ''' control's Minimum and Maximum. Fields without a bound in the code stay unchecked at that
    ''' end, so index fields are only checked from above.
    ''' </summary>
    Private Sub check_setting_limits_X20()

        ' Index into the frequency list. If the list has 3 items and Freq is 7, Freq becomes 2.
        If Freq >= ctrFreq_X20.Items.Count Then
            Freq = ctrFreq_X20.Items.Count - 1
        End If

        ' The bounds come from the control itself. A later change to the control's Minimum or
        ' Maximum therefore moves this clamp with it.
        If TimeWindow <= ctrTimeWindow_X20.Minimum Then
            TimeWindow = ctrTimeWindow_X20.Minimum
        End If

        If TimeWindow >= ctrTimeWindow_X20.Maximum Then
            TimeWindow = ctrTimeWindow_X20.Maximum
        End If

        ' Fixed range 5 to 3000, not tied to any control. For example, 4000 becomes 3000 and 2
        ' becomes 5.
        If LCTPri < 5 Then
            LCTPri = 5
        End If
        If LCTPri > 3000 Then
            LCTPri = 3000
        End If

        If ECTPri < ctrECTPri_X20.Minimum Then
            ECTPri = ctrECTPri_X20.Minimum
        End If

        If ECTPri > ctrECTPri_X20.Maximum Then
            ECTPri = ctrECTPri_X20.Maximum
        End If

        ' Values above 1 fall to 1, so only 0 and 1 pass upward.
        If SynTime > 1 Then
            SynTime = 1
        End If

        ' The date format, time format, change group, setting group, brightness and scroll fields
        ' all follow the same top-index rule.
        If DateFormat >= ctrDateFormat_X20.Items.Count Then
            DateFormat = ctrDateFormat_X20.Items.Count - 1
        End If

        If TimeFormat >= ctrTimeFormat_X20.Items.Count Then
            TimeFormat = ctrTimeFormat_X20.Items.Count - 1
        End If

        If ChangeGrp >= ctrChangeGrp_X20.Items.Count Then
            ChangeGrp = ctrChangeGrp_X20.Items.Count - 1
        End If

        If SettingGrp >= ctrSettingGrp_X20.Items.Count Then
            SettingGrp = ctrSettingGrp_X20.Items.Count - 1
        End If

        If LCDOnTime < ctrLCDOnTime_X20.Minimum Then
            LCDOnTime = ctrLCDOnTime_X20.Minimum
        End If

        If LCDOnTime > ctrLCDOnTime_X20.Maximum Then
            LCDOnTime = ctrLCDOnTime_X20.Maximum
        End If

        If LCDBrightness >= ctrLCDBrightness_X20.Items.Count Then
            LCDBrightness = ctrLCDBrightness_X20.Items.Count - 1
        End If

        If RstScroll >= ctrRstScroll_X20.Items.Count Then
            RstScroll = ctrRstScroll_X20.Items.Count - 1
        End If

        ' Fixed range 10 to 2000. The delay just below uses 3 to 10000.
        If IdmdThreshold < 10 Then
            IdmdThreshold = 10
        End If

        If IdmdThreshold > 2000 Then
            IdmdThreshold = 2000
        End If

        If tIdmdDly < 3 Then
            tIdmdDly = 3
        End If

        If tIdmdDly > 10000 Then
            tIdmdDly = 10000
        End If

        If CLPULevel < ctrCLPULevel_X20.Minimum Then
            CLPULevel = ctrCLPULevel_X20.Minimum
        End If

        If CLPULevel > ctrCLPULevel_X20.Maximum Then
            CLPULevel = ctrCLPULevel_X20.Maximum
        End If

        ' The field is kept at 100 times the control's unit. If ctrCLPUDelay_X20.Maximum were 60,
        ' CLPUDelay would be capped at 6000. Every later bound of the form control.Minimum or
        ' Maximum times 100 uses the same scaling.
        If CLPUDelay < ctrCLPUDelay_X20.Minimum * 100 Then
            CLPUDelay = ctrCLPUDelay_X20.Minimum * 100
        End If

        If CLPUDelay > ctrCLPUDelay_X20.Maximum * 100 Then
            CLPUDelay = ctrCLPUDelay_X20.Maximum * 100
        End If

        ' Capped at 63, the largest value that fits in 6 bits.
        If CLPUElement > 63 Then
            CLPUElement = 63
        End If

        ' Group 1 phase limits. The low threshold uses 10 to 2500, the TMS 1 to 100, and the
        ' delays 0 to 10000. The high and high-x thresholds are capped at 4000.
        If ILowThreshold_G1 < 10 Then
            ILowThreshold_G1 = 10
        End If

        If ILowThreshold_G1 > 2500 Then
            ILowThreshold_G1 = 2500
        End If

        ' The delay type is held to 0 or 1 from above.
        If ILowDlyType_G1 > 1 Then
            ILowDlyType_G1 = 1
        End If

        If ILowIDMTCurve_G1 > 5 Then
            ILowIDMTCurve_G1 = 4
        End If

        If ILowTms_G1 < 1 Then
            ILowTms_G1 = 1
        End If

        If ILowTms_G1 > 100 Then
            ILowTms_G1 = 100
        End If

        If ILowDly_G1 < 0 Then
            ILowDly_G1 = 0
        End If

        If ILowDly_G1 > 10000 Then
            ILowDly_G1 = 10000
        End If

        If IHighThreshold_G1 < 50 Then
            IHighThreshold_G1 = TOTAL_FAULT_RCRD
        End If

        If IHighThreshold_G1 > 4000 Then
            IHighThreshold_G1 = 4000
        End If

        If IHighDly_G1 < 0 Then
            IHighDly_G1 = 0
        End If

        If IHighDly_G1 > 10000 Then
            IHighDly_G1 = 10000
        End If

        ' The sample selector is held to 0 or 1 from above.
        If IxHighSample_G1 > 1 Then
            IxHighSample_G1 = 1
        End If
        If IxHighThreshold_G1 < 50 Then
            IxHighThreshold_G1 = TOTAL_FAULT_RCRD
        End If

        If IxHighThreshold_G1 > 4000 Then
            IxHighThreshold_G1 = 4000
        End If

        If IxHighDly_G1 < 0 Then
            IxHighDly_G1 = 0
        End If

        If IxHighDly_G1 > 10000 Then
            IxHighDly_G1 = 10000
        End If

        ' The earth-fault low and high fields are bounded by their own group 1 controls, scaled by
        ' 100. These are the same fields that Comm_to_Set_ProtectionG1_X20 fills from the reply.
        If EFLowThreshold_G1 < ctrEFLowThreshold_G1_X20.Minimum * 100 Then
            EFLowThreshold_G1 = ctrEFLowThreshold_G1_X20.Minimum * 100
        End If

        If EFLowThreshold_G1 > ctrEFLowThreshold_G1_X20.Maximum * 100 Then
            EFLowThreshold_G1 = ctrEFLowThreshold_G1_X20.Maximum * 100
        End If

        ' The element and curve indices are bounded by their list sizes.
        If EFLowDlyType_G1 >= ctrEFLowDlyType_G1_X20.Items.Count Then
            EFLowDlyType_G1 = ctrEFLowDlyType_G1_X20.Items.Count - 1
        End If

        If EFLowIDMTCurve_G1 >= ctrEFLowIDMTCurve_G1_X20.Items.Count Then
            EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_X20.Items.Count - 1
        End If

        If EFLowTms_G1 < ctrEFLowTMS_G1_X20.Minimum * 100 Then
            EFLowTms_G1 = ctrEFLowTMS_G1_X20.Minimum * 100
        End If

        If EFLowTms_G1 > ctrEFLowTMS_G1_X20.Maximum * 100 Then
            EFLowTms_G1 = ctrEFLowTMS_G1_X20.Maximum * 100
        End If

        If EFLowDly_G1 < ctrEFLowDly_G1_X20.Minimum * 100 Then
            EFLowDly_G1 = ctrEFLowDly_G1_X20.Minimum * 100
        End If

        If EFLowDly_G1 > ctrEFLowDly_G1_X20.Maximum * 100 Then
            EFLowDly_G1 = ctrEFLowDly_G1_X20.Maximum * 100
        End If

        If EFHighThreshold_G1 < ctrEFHighThreshold_G1_X20.Minimum * 100 Then
            EFHighThreshold_G1 = ctrEFHighThreshold_G1_X20.Minimum * 100
        End If

        If EFHighThreshold_G1 > ctrEFHighThreshold_G1_X20.Maximum * 100 Then
            EFHighThreshold_G1 = ctrEFHighThreshold_G1_X20.Maximum * 100
        End If

        If EFHighDly_G1 < ctrEFHighDly_G1_X20.Minimum * 100 Then
            EFHighDly_G1 = ctrEFHighDly_G1_X20.Minimum * 100
        End If

        If EFHighDly_G1 > ctrEFHighDly_G1_X20.Maximum * 100 Then
            EFHighDly_G1 = ctrEFHighDly_G1_X20.Maximum * 100
        End If

        ' Thermal limits use fixed ranges: threshold 10 to 300, T 1 to 200, k 100 to 150, and trip
        ' and alarm capped at 200.
        If ThmlThreshold_G1 < 10 Then
            ThmlThreshold_G1 = 10
        End If

        If ThmlThreshold_G1 > 300 Then
            ThmlThreshold_G1 = 300
        End If

        If Thml_T_G1 < 1 Then
            Thml_T_G1 = 1
        End If

        If Thml_T_G1 > 200 Then
            Thml_T_G1 = 200
        End If

        If Thml_k_G1 < 100 Then
            Thml_k_G1 = 100
        End If

        If Thml_k_G1 > 150 Then
            Thml_k_G1 = 150
        End If

        If Thml_Trip_G1 < 50 Then
            Thml_Trip_G1 = TOTAL_FAULT_RCRD
        End If

        If Thml_Trip_G1 > 200 Then
            Thml_Trip_G1 = 200
        End If

        If Thml_Alrm_G1 < 50 Then
            Thml_Alrm_G1 = TOTAL_FAULT_RCRD
        End If

        If Thml_Alrm_G1 > 200 Then
            Thml_Alrm_G1 = 200
        End If

        ' Group 2 repeats the group 1 checks with the same fixed numbers. The earth-fault bounds
        ' come from the G2 controls.
        If ILowThreshold_G2 < 10 Then
            ILowThreshold_G2 = 10
        End If

        If ILowThreshold_G2 > 2500 Then
            ILowThreshold_G2 = 2500
        End If

        If ILowDlyType_G2 > 1 Then
            ILowDlyType_G2 = 1
        End If

        If ILowIDMTCurve_G2 > 5 Then
            ILowIDMTCurve_G2 = 4
        End If

        If ILowTms_G2 < 1 Then
            ILowTms_G2 = 1
        End If

        If ILowTms_G2 > 100 Then
            ILowTms_G2 = 100
        End If

        If ILowDly_G2 < 0 Then
            ILowDly_G2 = 0
        End If

        If ILowDly_G2 > 10000 Then
            ILowDly_G2 = 10000
        End If

        If IHighThreshold_G2 < 50 Then
            IHighThreshold_G2 = TOTAL_FAULT_RCRD
        End If

        If IHighThreshold_G2 > 4000 Then
            IHighThreshold_G2 = 4000
        End If

        If IHighDly_G2 < 0 Then
            IHighDly_G2 = 0
        End If

        If IHighDly_G2 > 10000 Then
            IHighDly_G2 = 10000
        End If

        If IxHighSample_G2 > 1 Then
            IxHighSample_G2 = 1
        End If
        If IxHighThreshold_G2 < 50 Then
            IxHighThreshold_G2 = TOTAL_FAULT_RCRD
        End If

        If IxHighThreshold_G2 > 4000 Then
            IxHighThreshold_G2 = 4000
        End If

        If IxHighDly_G2 < 0 Then
            IxHighDly_G2 = 0
        End If

        If IxHighDly_G2 > 10000 Then
            IxHighDly_G2 = 10000
        End If

        ' These group 2 fields are the ones Comm_to_Set_ProtectionG2_X20 writes.
        If EFLowThreshold_G2 < ctrEFLowThreshold_G2_X20.Minimum * 100 Then
            EFLowThreshold_G2 = ctrEFLowThreshold_G2_X20.Minimum * 100
        End If

        If EFLowThreshold_G2 > ctrEFLowThreshold_G2_X20.Maximum * 100 Then
            EFLowThreshold_G2 = ctrEFLowThreshold_G2_X20.Maximum * 100
        End If

        If EFLowDlyType_G2 >= ctrEFLowDlyType_G2_X20.Items.Count Then
            EFLowDlyType_G2 = ctrEFLowDlyType_G2_X20.Items.Count - 1
        End If

        If EFLowIDMTCurve_G2 >= ctrEFLowIDMTCurve_G2_X20.Items.Count Then
            EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_X20.Items.Count - 1
        End If

        If EFLowTms_G2 < ctrEFLowTms_G2_X20.Minimum * 100 Then
            EFLowTms_G2 = ctrEFLowTms_G2_X20.Minimum * 100
        End If

        If EFLowTms_G2 > ctrEFLowTms_G2_X20.Maximum * 100 Then
            EFLowTms_G2 = ctrEFLowTms_G2_X20.Maximum * 100
        End If

        If EFLowDly_G2 < ctrEFLowDly_G2_X20.Minimum * 100 Then
            EFLowDly_G2 = ctrEFLowDly_G2_X20.Minimum * 100
        End If

        If EFLowDly_G2 > ctrEFLowDly_G2_X20.Maximum * 100 Then
            EFLowDly_G2 = ctrEFLowDly_G2_X20.Maximum * 100
        End If

        If EFHighThreshold_G2 < ctrEFHighThreshold_G2_X20.Minimum * 100 Then
            EFHighThreshold_G2 = ctrEFHighThreshold_G2_X20.Minimum * 100
        End If

        If EFHighThreshold_G2 > ctrEFHighThreshold_G2_X20.Maximum * 100 Then
            EFHighThreshold_G2 = ctrEFHighThreshold_G2_X20.Maximum * 100
        End If

        If EFHighDly_G2 < ctrEFHighDly_G2_X20.Minimum * 100 Then
            EFHighDly_G2 = ctrEFHighDly_G2_X20.Minimum * 100
        End If

        If EFHighDly_G2 > ctrEFHighDly_G2_X20.Maximum * 100 Then
            EFHighDly_G2 = ctrEFHighDly_G2_X20.Maximum * 100
        End If

        ' The group 2 thermal ranges match group 1.
        If ThmlThreshold_G2 < 10 Then
            ThmlThreshold_G2 = 10
        End If

        If ThmlThreshold_G2 > 300 Then
            ThmlThreshold_G2 = 300
        End If

        If Thml_T_G2 < 1 Then
            Thml_T_G2 = 1
        End If

        If Thml_T_G2 > 200 Then
            Thml_T_G2 = 200
        End If

        If Thml_k_G2 < 100 Then
            Thml_k_G2 = 100
        End If

        If Thml_k_G2 > 150 Then
            Thml_k_G2 = 150
        End If

        If Thml_Trip_G2 < 50 Then
            Thml_Trip_G2 = TOTAL_FAULT_RCRD
        End If

        If Thml_Trip_G2 > 200 Then
            Thml_Trip_G2 = 200
        End If

        If Thml_Alrm_G2 < 50 Then
            Thml_Alrm_G2 = TOTAL_FAULT_RCRD
        End If

        If Thml_Alrm_G2 > 200 Then
            Thml_Alrm_G2 = 200
        End If


        ' Only the low 7 bits are compared. The bound is Items.Count plus 1, so the field can
        ' reach Count. If the list has 5 items and Ip1Func is &H87, the low part 7 is at least 6.
        ' The result keeps bit &H80 and sets the low part to 5, giving &H85.
        If (Ip1Func And &H7FUI) >= (ctrIp1Func_X20.Items.Count + 1) Then
            Ip1Func = Ip1Func And &H80UI
            Ip1Func = Ip1Func Or (ctrIp1Func_X20.Items.Count)
        End If

        ' The aux timer and TCS delay are stored at 100 times their control's unit.
        If Ip1AuxTimer < ctrIp1AuxTimer_X20.Minimum * 100 Then
            Ip1AuxTimer = ctrIp1AuxTimer_X20.Minimum * 100
        End If

        If Ip1AuxTimer > ctrIp1AuxTimer_X20.Maximum * 100 Then
            Ip1AuxTimer = ctrIp1AuxTimer_X20.Maximum * 100
        End If

        If Ip1TCSDly < ctrIp1TCSDly_X20.Minimum * 100 Then
            Ip1TCSDly = ctrIp1TCSDly_X20.Minimum * 100
        End If

        If Ip1TCSDly > ctrIp1TCSDly_X20.Maximum * 100 Then
            Ip1TCSDly = ctrIp1TCSDly_X20.Maximum * 100
        End If

        ' Ip1Rst holds two reset bits, 1 trip and alarm and 2 thermal, so 0 to 3 are kept.
        If Ip1Rst > 3 Then
            Ip1Rst = 3
        End If


        ' Capped at 63, the largest value that fits in 6 bits.
        If Ip1Blk > 63 Then
            Ip1Blk = 63
        End If

        If Op1Rst >= ctrOp1Rst_X20.Items.Count Then
            Op1Rst = ctrOp1Rst_X20.Items.Count - 1
        End If

        ' Capped at 2047, the largest value that fits in 11 bits. Op2Link below uses the same cap.
        If Op1Link > 2047 Then
            Op1Link = 2047
        End If

        ' Output 2's function and reset indices are bounded by their lists.
        If Op2Func >= ctrOp2Func_X20.Items.Count Then
            Op2Func = ctrOp2Func_X20.Items.Count - 1
        End If

        If Op2Rst >= ctrOp2Rst_X20.Items.Count Then
            Op2Rst = ctrOp2Rst_X20.Items.Count - 1
        End If

        If Op2Link > 2047 Then
            Op2Link = 2047
        End If

        ' The breaker-failure delay uses the same times-100 scaling against its control.
        If Op2CBFP_Dly < ctrOp2CBFP_Dly_X20.Minimum * 100 Then
            Op2CBFP_Dly = ctrOp2CBFP_Dly_X20.Minimum * 100
        End If

        If Op2CBFP_Dly > ctrOp2CBFP_Dly_X20.Maximum * 100 Then
            Op2CBFP_Dly = ctrOp2CBFP_Dly_X20.Maximum * 100
        End If

        ' The include-aux flag is held to 0 or 1 from above.
        If Op2CBFP_InclAux > 1 Then
            Op2CBFP_InclAux = 1
        End If

    End Sub

    ''' <summary>
    ''' Reads two X10 protection records for group 1 from one reply. P1 starts at CMD_START and P2
    ''' starts 16 bytes later, with the same offsets in each. The fields are not range-checked in
    ''' this class.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG1_X10()

        ' (1685) LEAKAGE Y/N?
        ' (1785) LEAKAGE Y/N?
        LeakageYesNo_G1_P1 = rx_data(CMD_START)
        ' Adding 16 reaches the P2 copy of each item, matching the step of 100 in the paired
        ' register numbers.
        LeakageYesNo_G1_P2 = rx_data(CMD_START + (1 * 16))

        ' (1687) IN TRIP-RESET
        ' (1787) IN TRIP-RESET
        InTripReset_G1_P1 = rx_data(CMD_START + (1 * 2))
        ' Offset 1 is skipped, so this single byte comes from offset 2.
        InTripReset_G1_P2 = rx_data(CMD_START + (1 * 2) + (1 * 16))

        ' (1688) SENSITIVITY (mA)
        ' (1788) SENSITIVITY (mA)
        Sensitivity_G1_P1 = Combine_byte(rx_data(CMD_START + (1 * 3)), rx_data(CMD_START + (1 * 4)))
        ' A two-byte value at offsets 3 and 4, joined by Combine_byte in that argument order.
        Sensitivity_G1_P2 = Combine_byte(rx_data(CMD_START + (1 * 3) + (1 * 16)), rx_data(CMD_START + (1 * 4) + (1 * 16)))

        ' (1690) TIME DELAY (s)
        ' (1790) TIME DELAY (s)
        TimeDelay_G1_P1 = Combine_byte(rx_data(CMD_START + (1 * 5)), rx_data(CMD_START + (1 * 6)))
        ' Two bytes at offsets 5 and 6. Offset 7 is not read.
        TimeDelay_G1_P2 = Combine_byte(rx_data(CMD_START + (1 * 5) + (1 * 16)), rx_data(CMD_START + (1 * 6) + (1 * 16)))

        ' (1692) ALARM
        ' (1792) ALARM
        Alarm_G1_P1 = rx_data(CMD_START + (1 * 8))
        ' A single byte at offset 8. Offset 9 is not read.
        Alarm_G1_P2 = rx_data(CMD_START + (1 * 8) + (1 * 16))

        ' (1694) ALARM RESET
        ' (1794) ALARM RESET
        AlarmReset_G1_P1 = rx_data(CMD_START + (1 * 10))
        ' A single byte at offset 10.
        AlarmReset_G1_P2 = rx_data(CMD_START + (1 * 10) + (1 * 16))

        ' (1696) ALARM THRST (%)
        ' (1796) ALARM THRST (%)
        AlarmThreshold_G1_P1 = rx_data(CMD_START + (1 * 12))
        ' A single byte at offset 12, the last one read from each 16-byte record.
        AlarmThreshold_G1_P2 = rx_data(CMD_START + (1 * 12) + (1 * 16))

    End Sub

    ''' <summary>
    ''' Same layout as the group 1 X10 reader: P1 at CMD_START and P2 16 bytes on. Only the target
    ''' fields differ.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG2_X10()

        ' (1905) LEAKAGE Y/N?
        ' (2005) LEAKAGE Y/N?
        LeakageYesNo_G2_P1 = rx_data(CMD_START)
        ' The P2 record is at the same offset plus 16.
        LeakageYesNo_G2_P2 = rx_data(CMD_START + (1 * 16))

        ' (1907) IN TRIP-RESET
        ' (2007) IN TRIP-RESET
        InTripReset_G2_P1 = rx_data(CMD_START + (1 * 2))
        InTripReset_G2_P2 = rx_data(CMD_START + (1 * 2) + (1 * 16))

        ' (1908) SENSITIVITY (mA)
        ' (2008) SENSITIVITY (mA)
        Sensitivity_G2_P1 = Combine_byte(rx_data(CMD_START + (1 * 3)), rx_data(CMD_START + (1 * 4)))
        ' Two bytes at offsets 3 and 4, and plus 16 for P2.
        Sensitivity_G2_P2 = Combine_byte(rx_data(CMD_START + (1 * 3) + (1 * 16)), rx_data(CMD_START + (1 * 4) + (1 * 16)))

        ' (1910) TIME DELAY (s)
        ' (2010) TIME DELAY (s)
        TimeDelay_G2_P1 = Combine_byte(rx_data(CMD_START + (1 * 5)), rx_data(CMD_START + (1 * 6)))
        ' Two bytes at offsets 5 and 6.
        TimeDelay_G2_P2 = Combine_byte(rx_data(CMD_START + (1 * 5) + (1 * 16)), rx_data(CMD_START + (1 * 6) + (1 * 16)))

        ' (1912) ALARM
        ' (2012) ALARM
        Alarm_G2_P1 = rx_data(CMD_START + (1 * 8))
        Alarm_G2_P2 = rx_data(CMD_START + (1 * 8) + (1 * 16))

        ' (1914) ALARM RESET
        ' (2014) ALARM RESET
        AlarmReset_G2_P1 = rx_data(CMD_START + (1 * 10))
        AlarmReset_G2_P2 = rx_data(CMD_START + (1 * 10) + (1 * 16))

        ' (1916) ALARM THRST (%)
        ' (2016) ALARM THRST (%)
        AlarmThreshold_G2_P1 = rx_data(CMD_START + (1 * 12))
        ' Offset 12 closes each record.
        AlarmThreshold_G2_P2 = rx_data(CMD_START + (1 * 12) + (1 * 16))

    End Sub

    ''' <summary>
    ''' Reads group 1 earth-fault settings from an X20 reply. The low-current block sits near
    ''' CMD_START: flag at 0, threshold at 1 and 2, element at 4, delay at 5 and 6, curve at 8, and
    ''' TMS at 9 and 10. The delay is read after the curve even though it sits earlier in the
    ''' buffer. The high-current block starts at offset 32: flag, then threshold at 33 and 34, and
    ''' delay at 35 and 36. The yes/no flags are not clamped by check_setting_limits_X20, but all
    ''' the other fields read here are.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG1_X20()

        ' (1685) EF LOW CURR ALM YES/NO?
        EFLowYesNo_G1 = rx_data(CMD_START)

        ' (1686) EF LOW CURR ALM THRSHLD
        EFLowThreshold_G1 = Combine_byte(rx_data(CMD_START + (1 * 1)), rx_data(CMD_START + (1 * 2)))

        ' (1688A) ELEMENT
        EFLowDlyType_G1 = rx_data(CMD_START + (1 * 4))

        ' (1688B) IDMT CURVE
        EFLowIDMTCurve_G1 = rx_data(CMD_START + (1 * 8))

        ' (1688B) TIME MULTIPLIER SET (s)
        EFLowTms_G1 = Combine_byte(rx_data(CMD_START + (1 * 9)), rx_data(CMD_START + (1 * 10)))

        ' (1688C) DELAY (s)
        EFLowDly_G1 = Combine_byte(rx_data(CMD_START + (1 * 5)), rx_data(CMD_START + (1 * 6)))

        ' (1691) EF HIGH CURR ALM YES/NO?
        EFHighYesNo_G1 = rx_data(CMD_START + (1 * 32))

        ' (1692) EF HIGH CURR ALM THRSHLD
        EFHighThreshold_G1 = Combine_byte(rx_data(CMD_START + (1 * 33)), rx_data(CMD_START + (1 * 34)))

        ' (1694) DELAY (s)
        EFHighDly_G1 = Combine_byte(rx_data(CMD_START + (1 * 35)), rx_data(CMD_START + (1 * 36)))

    End Sub

    ''' <summary>
    ''' Group 2 counterpart of the X20 reader, using the same offsets from CMD_START, so both frames
    ''' must share one layout. The group 2 fields it fills, except the two yes/no flags, are bounded
    ''' by the G2 controls in check_setting_limits_X20.
    ''' </summary>
    Private Sub Comm_to_Set_ProtectionG2_X20()

        ' (1905) EF LOW CURR ALM YES/NO?
        EFLowYesNo_G2 = rx_data(CMD_START)

        ' (1906) EF LOW CURR ALM THRSHLD
        EFLowThreshold_G2 = Combine_byte(rx_data(CMD_START + (1 * 1)), rx_data(CMD_START + (1 * 2)))

        ' (1908A) ELEMENT
        EFLowDlyType_G2 = rx_data(CMD_START + (1 * 4))

        ' (1908B) IDMT CURVE
        EFLowIDMTCurve_G2 = rx_data(CMD_START + (1 * 8))

        ' (1908B) TIME MULTIPLIER SET (s)
        EFLowTms_G2 = Combine_byte(rx_data(CMD_START + (1 * 9)), rx_data(CMD_START + (1 * 10)))

        ' (1908C) DELAY (s)
        EFLowDly_G2 = Combine_byte(rx_data(CMD_START + (1 * 5)), rx_data(CMD_START + (1 * 6)))

        ' (1911) EF HIGH CURR ALM YES/NO?
        EFHighYesNo_G2 = rx_data(CMD_START + (1 * 32))

        '(1912) EF HIGH CURR ALM THRSHLD
        EFHighThreshold_G2 = Combine_byte(rx_data(CMD_START + (1 * 33)), rx_data(CMD_START + (1 * 34)))

        ' (1914) DELAY (s)
        EFHighDly_G2 = Combine_byte(rx_data(CMD_START + (1 * 35)), rx_data(CMD_START + (1 * 36)))

    End Sub

End Class
