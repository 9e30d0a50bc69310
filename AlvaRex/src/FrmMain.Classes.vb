' Clamps every relay setting held in FrmMain's fields into a legal range, so the stored values
' always sit inside what the matching controls and the device allow. A single method walks through
' the setting groups in turn: curve and time settings, local display, the demand element,
' cold-load pickup, two copies of the overcurrent, earth-fault and thermal groups, then the inputs
' and outputs. Bounds come from three sources: fixed numbers in the code, a control's Minimum and
' Maximum, or a list control's item count. The method only reads and writes shared form fields, so
' it may run at any point after the fields are loaded.
Imports Dorlaria.Common.Util
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.CommandBars
Imports McTool.ProgressBarEx
Imports System.Security.AccessControl


Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Each field is compared only against its own limits, so the order of the checks does not
    ''' matter. For a list-backed field, only the upper end is checked: an index at or past
    ''' Items.Count is moved to the last item. If such a list were empty, Count - 1 would make the
    ''' field -1.
    ''' </summary>
    Private Sub check_setting_limits_X30()

        ' === IMPORTANT Curve Settings ===

        If Freq >= ctrFreq_X30.Items.Count Then Freq = ctrFreq_X30.Items.Count - 1

        ' Both bounds are inclusive. A value equal to Minimum or Maximum is written back
        ' unchanged, so using <= and >= here gives the same result as < and >.
        If TimeWindow <= ctrTimeWindow_X30.Minimum Then TimeWindow = ctrTimeWindow_X30.Minimum
        If TimeWindow >= ctrTimeWindow_X30.Maximum Then TimeWindow = ctrTimeWindow_X30.Maximum

        ' These limits are fixed numbers, not taken from a control, so a change to the control's
        ' range does not reach this field.
        If LCTPri < 5 Then LCTPri = 5
        If LCTPri > 3000 Then LCTPri = 3000

        If ECTPri < ctrECTPri_X30.Minimum Then ECTPri = ctrECTPri_X30.Minimum
        If ECTPri > ctrECTPri_X30.Maximum Then ECTPri = ctrECTPri_X30.Maximum

        ' Only an upper cap is applied, which folds any value above 1 down to 1.
        If SynTime > 1 Then SynTime = 1

        ' Date and time formats are indexes into their list controls. Adding or removing list
        ' items changes the largest value that is kept.
        If DateFormat >= ctrDateFormat_X30.Items.Count Then DateFormat = ctrDateFormat_X30.Items.Count - 1
        If TimeFormat >= ctrTimeFormat_X30.Items.Count Then TimeFormat = ctrTimeFormat_X30.Items.Count - 1

        If ChangeGrp >= ctrChangeGrp_X30.Items.Count Then ChangeGrp = ctrChangeGrp_X30.Items.Count - 1
        If SettingGrp >= ctrSettingGrp_X30.Items.Count Then SettingGrp = ctrSettingGrp_X30.Items.Count - 1

        ' === LOCAL HMI Settings ===
        If LCDOnTime < ctrLCDOnTime_X30.Minimum Then LCDOnTime = ctrLCDOnTime_X30.Minimum
        ' The on-time uses the numeric control's range as is, with no scaling, unlike the delay
        ' fields further down.
        If LCDOnTime > ctrLCDOnTime_X30.Maximum Then LCDOnTime = ctrLCDOnTime_X30.Maximum
        ' A brightness index beyond the list becomes the last entry, the highest position in the
        ' list.
        If LCDBrightness >= ctrLCDBrightness_X30.Items.Count Then LCDBrightness = ctrLCDBrightness_X30.Items.Count - 1
        If RstScroll >= ctrRstScroll_X30.Items.Count Then RstScroll = ctrRstScroll_X30.Items.Count - 1

        ' === IDMT Setting Limits ===
        If IdmdThreshold < 10 Then IdmdThreshold = 10
        ' The demand threshold stays in 10..2000 whatever control later shows it.
        If IdmdThreshold > 2000 Then IdmdThreshold = 2000

        If tIdmdDly < 3 Then tIdmdDly = 3
        ' The demand delay is kept in 3..10000.
        If tIdmdDly > 10000 Then tIdmdDly = 10000

        ' === CLPU Settings ===
        If CLPULevel < ctrCLPULevel_X30.Minimum Then CLPULevel = ctrCLPULevel_X30.Minimum
        ' The level is compared with the control's limits directly, so it is stored in the same
        ' units the control shows.
        If CLPULevel > ctrCLPULevel_X30.Maximum Then CLPULevel = ctrCLPULevel_X30.Maximum

        ' The field is stored at 100 times the control's scale. For example, a control range of
        ' 1..10 allows 100..1000 here. Comparing against the unscaled Minimum would let values 100
        ' times too small through.
        If CLPUDelay < ctrCLPUDelay_X30.Minimum * 100 Then CLPUDelay = ctrCLPUDelay_X30.Minimum * 100
        If CLPUDelay > ctrCLPUDelay_X30.Maximum * 100 Then CLPUDelay = ctrCLPUDelay_X30.Maximum * 100

        ' 63 is the largest value that fits in six bits. Any wider value is replaced by 63 itself,
        ' not masked.
        If CLPUElement > 63 Then CLPUElement = 63

        ' ==========================================================
        ' ============ INVERSE TIME OVERCURRENT LOW 1 ==============
        ' ==========================================================

        If ILowThreshold_G1 < 10 Then ILowThreshold_G1 = 10
        ' The group 1 inverse-time threshold is kept in 10..2500.
        If ILowThreshold_G1 > 2500 Then ILowThreshold_G1 = 2500

        ' The delay type is one of two choices, 0 or 1.
        If ILowDlyType_G1 > 1 Then ILowDlyType_G1 = 1

        ' The curve index is capped at the fixed value 4, unlike the earth-fault curve, which
        ' follows its list's item count.
        If ILowIDMTCurve_G1 > 4 Then ILowIDMTCurve_G1 = 4

        If ILowTms_G1 < 1 Then ILowTms_G1 = 1
        ' The time multiplier is kept in 1..100.
        If ILowTms_G1 > 100 Then ILowTms_G1 = 100

        If ILowDly_G1 < 0 Then ILowDly_G1 = 0
        ' A delay may be 0. The upper limit is 10000, the same as the other overcurrent delays.
        If ILowDly_G1 > 10000 Then ILowDly_G1 = 10000

        ' =========================================================
        ' ============ DEFINITE TIME OVERCURRENT LOW 1 ============
        ' =========================================================
        If IHighThreshold_G1 < 50 Then IHighThreshold_G1 = 50
        ' The definite-time threshold allows 50..4000, a higher ceiling than the inverse-time
        ' 2500.
        If IHighThreshold_G1 > 4000 Then IHighThreshold_G1 = 4000

        If IHighDly_G1 < 0 Then IHighDly_G1 = 0
        ' The definite-time delay is kept in 0..10000.
        If IHighDly_G1 > 10000 Then IHighDly_G1 = 10000

        ' ===============================================================
        ' ============ INSTANTANEOUS OVERCURRENT LOW 1 ================
        ' ===============================================================
        If IxHighSample_G1 > 1 Then IxHighSample_G1 = 1

        ' The instantaneous stage shares the 50..4000 threshold window with the definite-time
        ' stage.
        If IxHighThreshold_G1 < 50 Then IxHighThreshold_G1 = 50
        If IxHighThreshold_G1 > 4000 Then IxHighThreshold_G1 = 4000

        ' Like the other overcurrent delays, this is kept in 0..10000.
        If IxHighDly_G1 < 0 Then IxHighDly_G1 = 0
        If IxHighDly_G1 > 10000 Then IxHighDly_G1 = 10000

        ' ==========================================================
        ' ======= EARTH FAULT INVERSE TIME OVERCURRENT LOW 1 =======
        ' ==========================================================
        If EFLowThreshold_G1 < ctrEFLowThreshold_G1_X30.Minimum * 100 Then EFLowThreshold_G1 = ctrEFLowThreshold_G1_X30.Minimum * 100
        ' Earth-fault values all follow the x100 control scaling. A control maximum of 25, for
        ' example, caps this field at 2500.
        If EFLowThreshold_G1 > ctrEFLowThreshold_G1_X30.Maximum * 100 Then EFLowThreshold_G1 = ctrEFLowThreshold_G1_X30.Maximum * 100

        ' The delay type here is bounded by the list size, not by a fixed 1.
        If EFLowDlyType_G1 >= ctrEFLowDlyType_G1_X30.Items.Count Then EFLowDlyType_G1 = ctrEFLowDlyType_G1_X30.Items.Count - 1

        If EFLowIDMTCurve_G1 >= ctrEFLowIDMTCurve_G1_X30.Items.Count Then EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_X30.Items.Count - 1

        ' The control is named with TMS in capitals. Visual Basic names are not case-sensitive, so
        ' this refers to the same kind of control as ctrEFLowTms_G2_X30 in group 2.
        If EFLowTms_G1 < ctrEFLowTMS_G1_X30.Minimum * 100 Then EFLowTms_G1 = ctrEFLowTMS_G1_X30.Minimum * 100
        If EFLowTms_G1 > ctrEFLowTMS_G1_X30.Maximum * 100 Then EFLowTms_G1 = ctrEFLowTMS_G1_X30.Maximum * 100

        If EFLowDly_G1 < ctrEFLowDly_G1_X30.Minimum * 100 Then EFLowDly_G1 = ctrEFLowDly_G1_X30.Minimum * 100
        ' The earth-fault inverse-time delay uses the same x100 scaling as its threshold.
        If EFLowDly_G1 > ctrEFLowDly_G1_X30.Maximum * 100 Then EFLowDly_G1 = ctrEFLowDly_G1_X30.Maximum * 100

        ' =========================================================================
        ' ============ EARTH FAULT DEFINITE TIME OVERCURRENT LOW 1 ============
        ' =========================================================================
        If EFHighThreshold_G1 < ctrEFHighThreshold_G1_X30.Minimum * 100 Then EFHighThreshold_G1 = ctrEFHighThreshold_G1_X30.Minimum * 100
        ' The definite-time earth-fault threshold has its own control and range, separate from the
        ' inverse-time stage.
        If EFHighThreshold_G1 > ctrEFHighThreshold_G1_X30.Maximum * 100 Then EFHighThreshold_G1 = ctrEFHighThreshold_G1_X30.Maximum * 100

        If EFHighDly_G1 < ctrEFHighDly_G1_X30.Minimum * 100 Then EFHighDly_G1 = ctrEFHighDly_G1_X30.Minimum * 100
        ' The delay is bounded by its control's range times 100.
        If EFHighDly_G1 > ctrEFHighDly_G1_X30.Maximum * 100 Then EFHighDly_G1 = ctrEFHighDly_G1_X30.Maximum * 100

        ' ==========================================
        ' ============ THERMAL OVERLOAD 1 ===========
        ' ==========================================
        If ThmlThreshold_G1 < 10 Then ThmlThreshold_G1 = 10
        ' The thermal threshold is kept in 10..300.
        If ThmlThreshold_G1 > 300 Then ThmlThreshold_G1 = 300

        If Thml_T_G1 < 1 Then Thml_T_G1 = 1
        ' Thml_T is kept in 1..200.
        If Thml_T_G1 > 200 Then Thml_T_G1 = 200

        If Thml_k_G1 < 100 Then Thml_k_G1 = 100
        ' Thml_k is limited to the narrow band 100..150.
        If Thml_k_G1 > 150 Then Thml_k_G1 = 150

        If Thml_Trip_G1 < 50 Then Thml_Trip_G1 = 50
        ' The trip and alarm levels share the range 50..200 but are clamped independently. Nothing
        ' here orders one against the other.
        If Thml_Trip_G1 > 200 Then Thml_Trip_G1 = 200

        If Thml_Alrm_G1 < 50 Then Thml_Alrm_G1 = 50
        ' The alarm level gets the same 50..200 range as the trip level.
        If Thml_Alrm_G1 > 200 Then Thml_Alrm_G1 = 200

        ' ==========================================================
        ' ============ INVERSE TIME OVERCURRENT LOW 2 ==============
        ' ==========================================================
        If ILowThreshold_G2 < 10 Then ILowThreshold_G2 = 10
        ' Group 2 repeats group 1's fixed bounds in separate lines. A limit change must be made in
        ' both blocks to keep the groups alike.
        If ILowThreshold_G2 > 2500 Then ILowThreshold_G2 = 2500

        ' As in group 1, the delay type is 0 or 1.
        If ILowDlyType_G2 > 1 Then ILowDlyType_G2 = 1

        ' The curve index cap is 4, as in group 1.
        If ILowIDMTCurve_G2 > 4 Then ILowIDMTCurve_G2 = 4

        If ILowTms_G2 < 1 Then ILowTms_G2 = 1
        ' The time multiplier is kept in 1..100.
        If ILowTms_G2 > 100 Then ILowTms_G2 = 100

        If ILowDly_G2 < 0 Then ILowDly_G2 = 0
        ' The delay is kept in 0..10000.
        If ILowDly_G2 > 10000 Then ILowDly_G2 = 10000

        ' =========================================================
        ' ============ DEFINITE TIME OVERCURRENT LOW 2 ============
        ' =========================================================
        If IHighThreshold_G2 < 50 Then IHighThreshold_G2 = 50
        ' The threshold is kept in 50..4000, matching group 1.
        If IHighThreshold_G2 > 4000 Then IHighThreshold_G2 = 4000

        If IHighDly_G2 < 0 Then IHighDly_G2 = 0
        ' The definite-time delay is kept in 0..10000.
        If IHighDly_G2 > 10000 Then IHighDly_G2 = 10000

        ' ===============================================================
        ' ============ INSTANTANEOUS OVERCURRENT LOW 2 ================
        ' ===============================================================
        If IxHighSample_G2 > 1 Then IxHighSample_G2 = 1

        If IxHighThreshold_G2 < 50 Then IxHighThreshold_G2 = 50
        ' The instantaneous threshold is kept in 50..4000.
        If IxHighThreshold_G2 > 4000 Then IxHighThreshold_G2 = 4000

        If IxHighDly_G2 < 0 Then IxHighDly_G2 = 0
        ' The instantaneous delay is kept in 0..10000.
        If IxHighDly_G2 > 10000 Then IxHighDly_G2 = 10000

        ' ==========================================================
        ' ======= EARTH FAULT INVERSE TIME OVERCURRENT LOW 2 =======
        ' ==========================================================
        If EFLowThreshold_G2 < ctrEFLowThreshold_G2_X30.Minimum * 100 Then EFLowThreshold_G2 = ctrEFLowThreshold_G2_X30.Minimum * 100
        ' Group 2 reads its own _G2 controls, so the two groups may have different ranges if those
        ' controls differ.
        If EFLowThreshold_G2 > ctrEFLowThreshold_G2_X30.Maximum * 100 Then EFLowThreshold_G2 = ctrEFLowThreshold_G2_X30.Maximum * 100

        ' This index is capped by the group 2 list's item count.
        If EFLowDlyType_G2 >= ctrEFLowDlyType_G2_X30.Items.Count Then EFLowDlyType_G2 = ctrEFLowDlyType_G2_X30.Items.Count - 1

        ' The curve index is bounded by its list.
        If EFLowIDMTCurve_G2 >= ctrEFLowIDMTCurve_G2_X30.Items.Count Then EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_X30.Items.Count - 1

        If EFLowTms_G2 < ctrEFLowTms_G2_X30.Minimum * 100 Then EFLowTms_G2 = ctrEFLowTms_G2_X30.Minimum * 100
        ' The time multiplier is bounded by the control range times 100.
        If EFLowTms_G2 > ctrEFLowTms_G2_X30.Maximum * 100 Then EFLowTms_G2 = ctrEFLowTms_G2_X30.Maximum * 100

        If EFLowDly_G2 < ctrEFLowDly_G2_X30.Minimum * 100 Then EFLowDly_G2 = ctrEFLowDly_G2_X30.Minimum * 100
        ' The delay is bounded by the control range times 100.
        If EFLowDly_G2 > ctrEFLowDly_G2_X30.Maximum * 100 Then EFLowDly_G2 = ctrEFLowDly_G2_X30.Maximum * 100

        ' =========================================================================
        ' ============ EARTH FAULT DEFINITE TIME OVERCURRENT LOW 2 ============
        ' =========================================================================
        If EFHighThreshold_G2 < ctrEFHighThreshold_G2_X30.Minimum * 100 Then EFHighThreshold_G2 = ctrEFHighThreshold_G2_X30.Minimum * 100
        ' The definite-time earth-fault threshold is kept within its control range times 100.
        If EFHighThreshold_G2 > ctrEFHighThreshold_G2_X30.Maximum * 100 Then EFHighThreshold_G2 = ctrEFHighThreshold_G2_X30.Maximum * 100

        If EFHighDly_G2 < ctrEFHighDly_G2_X30.Minimum * 100 Then EFHighDly_G2 = ctrEFHighDly_G2_X30.Minimum * 100
        ' The delay is kept within its control range times 100.
        If EFHighDly_G2 > ctrEFHighDly_G2_X30.Maximum * 100 Then EFHighDly_G2 = ctrEFHighDly_G2_X30.Maximum * 100

        ' ==========================================
        ' ============ THERMAL OVERLOAD 2 ===========
        ' ==========================================
        If ThmlThreshold_G2 < 10 Then ThmlThreshold_G2 = 10
        ' The thermal bounds match group 1.
        If ThmlThreshold_G2 > 300 Then ThmlThreshold_G2 = 300

        If Thml_T_G2 < 1 Then Thml_T_G2 = 1
        ' Thml_T is kept in 1..200.
        If Thml_T_G2 > 200 Then Thml_T_G2 = 200

        If Thml_k_G2 < 100 Then Thml_k_G2 = 100
        ' Thml_k is kept in 100..150.
        If Thml_k_G2 > 150 Then Thml_k_G2 = 150

        If Thml_Trip_G2 < 50 Then Thml_Trip_G2 = 50
        ' The trip level is kept in 50..200.
        If Thml_Trip_G2 > 200 Then Thml_Trip_G2 = 200

        If Thml_Alrm_G2 < 50 Then Thml_Alrm_G2 = 50
        ' The alarm level is kept in 50..200.
        If Thml_Alrm_G2 > 200 Then Thml_Alrm_G2 = 200

        ' ==========================================================================================================================
        ' ============ GENERAL ============

        If (Ip1Func And 127) >= ctrIp1Func_X30.Items.Count Then
            ' The low seven bits hold a list index, and the value-128 bit is carried separately.
            ' An out-of-range index is cleared while that bit is kept, then the last index is ORed
            ' in. For example, 148 (128 + 20) with a 6-item list gives 20 >= 6, then 128, then 128
            ' Or 5 = 133. The minus binds tighter than Or, so Count - 1 is computed first.
            Ip1Func = Ip1Func And 128
            Ip1Func = Ip1Func Or ctrIp1Func_X30.Items.Count - 1
        End If
        ' The input timers follow the x100 control scaling.
        If Ip1AuxTimer < ctrIp1AuxTimer_X30.Minimum * 100 Then Ip1AuxTimer = ctrIp1AuxTimer_X30.Minimum * 100
        If Ip1AuxTimer > ctrIp1AuxTimer_X30.Maximum * 100 Then Ip1AuxTimer = ctrIp1AuxTimer_X30.Maximum * 100
        If Ip1TCSDly < ctrIp1TCSDly_X30.Minimum * 100 Then Ip1TCSDly = ctrIp1TCSDly_X30.Minimum * 100
        If Ip1TCSDly > ctrIp1TCSDly_X30.Maximum * 100 Then Ip1TCSDly = ctrIp1TCSDly_X30.Maximum * 100
        ' Two reset bits, 1 trip and alarm and 2 thermal, so 0 to 3 are kept.
        If Ip1Rst > 3 Then Ip1Rst = 3
        ' 63 is the largest six-bit value. Anything larger becomes 63, not a masked value.
        If Ip1Blk > 63 Then Ip1Blk = 63

        ' The same bit handling as input 1: bit 128 is kept and only the index part is replaced.
        If (Ip2Func And 127) >= ctrIp2Func_X30.Items.Count Then
            Ip2Func = Ip2Func And 128
            Ip2Func = Ip2Func Or ctrIp2Func_X30.Items.Count - 1
        End If
        ' The input 2 timer is bounded by its control range times 100.
        If Ip2AuxTimer < ctrIp2AuxTimer_X30.Minimum * 100 Then Ip2AuxTimer = ctrIp2AuxTimer_X30.Minimum * 100
        If Ip2AuxTimer > ctrIp2AuxTimer_X30.Maximum * 100 Then Ip2AuxTimer = ctrIp2AuxTimer_X30.Maximum * 100
        ' The input 2 TCS delay is bounded by its control range times 100.
        If Ip2TCSDly < ctrIp2TCSDly_X30.Minimum * 100 Then Ip2TCSDly = ctrIp2TCSDly_X30.Minimum * 100
        If Ip2TCSDly > ctrIp2TCSDly_X30.Maximum * 100 Then Ip2TCSDly = ctrIp2TCSDly_X30.Maximum * 100
        ' Input 2 has the same reset and block limits as input 1.
        If Ip2Rst > 3 Then Ip2Rst = 3
        If Ip2Blk > 63 Then Ip2Blk = 63

        ' Output 1 has its reset index and link mask clamped here but no Func or CBFP checks,
        ' unlike outputs 2 to 4.
        If Op1Rst >= ctrOp1Rst_X30.Items.Count Then Op1Rst = ctrOp1Rst_X30.Items.Count - 1
        ' 2047 is the largest eleven-bit value. Larger link values are replaced by 2047, which has
        ' all eleven bits set.
        If Op1Link > 2047 Then Op1Link = 2047
        If Op2Func >= ctrOp2Func_X30.Items.Count Then Op2Func = ctrOp2Func_X30.Items.Count - 1
        If Op2Rst >= ctrOp2Rst_X30.Items.Count Then Op2Rst = ctrOp2Rst_X30.Items.Count - 1
        If Op2Link > 2047 Then Op2Link = 2047
        ' The breaker-failure delay is bounded by its control range times 100.
        If Op2CBFP_Dly < ctrOp2CBFP_Dly_X30.Minimum * 100 Then Op2CBFP_Dly = ctrOp2CBFP_Dly_X30.Minimum * 100
        If Op2CBFP_Dly > ctrOp2CBFP_Dly_X30.Maximum * 100 Then Op2CBFP_Dly = ctrOp2CBFP_Dly_X30.Maximum * 100
        ' This is a 0-or-1 option.
        If Op2CBFP_InclAux > 1 Then Op2CBFP_InclAux = 1
        ' Outputs 3 and 4 repeat output 2's pattern with their own controls.
        If Op3Func >= ctrOp3Func_X30.Items.Count Then Op3Func = ctrOp3Func_X30.Items.Count - 1
        If Op3Rst >= ctrOp3Rst_X30.Items.Count Then Op3Rst = ctrOp3Rst_X30.Items.Count - 1
        ' The link mask is capped at 2047.
        If Op3Link > 2047 Then Op3Link = 2047
        ' The breaker-failure delay is bounded by its control range times 100.
        If Op3CBFP_Dly < ctrOp3CBFP_Dly_X30.Minimum * 100 Then Op3CBFP_Dly = ctrOp3CBFP_Dly_X30.Minimum * 100
        If Op3CBFP_Dly > ctrOp3CBFP_Dly_X30.Maximum * 100 Then Op3CBFP_Dly = ctrOp3CBFP_Dly_X30.Maximum * 100
        ' This is a 0-or-1 option.
        If Op3CBFP_InclAux > 1 Then Op3CBFP_InclAux = 1
        ' Output 4 repeats the same pattern with its own controls.
        If Op4Func >= ctrOp4Func_X30.Items.Count Then Op4Func = ctrOp4Func_X30.Items.Count - 1
        If Op4Rst >= ctrOp4Rst_X30.Items.Count Then Op4Rst = ctrOp4Rst_X30.Items.Count - 1
        ' The link mask is capped at 2047.
        If Op4Link > 2047 Then Op4Link = 2047
        If Op4CBFP_Dly < ctrOp4CBFP_Dly_X30.Minimum * 100 Then Op4CBFP_Dly = ctrOp4CBFP_Dly_X30.Minimum * 100
        ' The breaker-failure delay is bounded by its control range times 100.
        If Op4CBFP_Dly > ctrOp4CBFP_Dly_X30.Maximum * 100 Then Op4CBFP_Dly = ctrOp4CBFP_Dly_X30.Maximum * 100
        ' The last check, like the others, caps only the upper end, so values at or below 1 are
        ' left as they are.
        If Op4CBFP_InclAux > 1 Then Op4CBFP_InclAux = 1

    End Sub

End Class
