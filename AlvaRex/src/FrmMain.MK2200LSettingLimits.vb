' Clamps each MK2200L setting held in this form's fields into the range that its matching control
' accepts, and corrects out-of-range values in place instead of rejecting them. The limits are
' read live from the controls: list controls bound an index by their Items.Count, and numeric
' controls bound a value by their Minimum and Maximum. A few fields have fixed caps written into
' the code instead. Many fields store hundredths of the number the control shows, so their bounds
' are the control limits multiplied by 100. The controls must already hold their items and limits
' when the method runs, because every bound comes from their current state.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Check Setting Limits MK2200L"

    ''' <summary>
    ''' Works through the sections in order: globals, group 1, group 2, then inputs and outputs.
    ''' Each check reads and writes only its own field, so reordering the checks would not change
    ''' the result, and no check compares one setting with another. Values already in range are left
    ''' untouched, and the method reports nothing about which fields it changed.
    ''' </summary>
    Private Sub check_setting_limits_MK2200L()

        ''''''''''''''''''''''''''''''''''''''''''''''' G L O B A L S '''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If Freq >= ctrFreq_MK2200L.Items.Count Then Freq = ctrFreq_MK2200L.Items.Count - 1
        ' TimeWindow is compared unscaled, so its field uses the control's own units. The tests
        ' here are <= and >=, so an equal value is reassigned to itself, which gives the same
        ' outcome as the strict < and > used elsewhere.
        If TimeWindow <= ctrTimeWindow_MK2200L.Minimum Then TimeWindow = ctrTimeWindow_MK2200L.Minimum
        If TimeWindow >= ctrTimeWindow_MK2200L.Maximum Then TimeWindow = ctrTimeWindow_MK2200L.Maximum
        ' Unscaled numeric pair: a value below Minimum becomes Minimum, and a value above Maximum
        ' becomes Maximum. Values in between pass unchanged.
        If LCTPri < ctrLCTPri_MK2200L.Minimum Then LCTPri = ctrLCTPri_MK2200L.Minimum
        If LCTPri > ctrLCTPri_MK2200L.Maximum Then LCTPri = ctrLCTPri_MK2200L.Maximum
        If ECTPri < ctrECTPri_MK2200L.Minimum Then ECTPri = ctrECTPri_MK2200L.Minimum
        If ECTPri > ctrECTPri_MK2200L.Maximum Then ECTPri = ctrECTPri_MK2200L.Maximum
        ' Fixed cap rather than a control limit: any value above 1 becomes 1, which leaves 0 and 1
        ' as the only values that survive unchanged.
        If SynTime > 1 Then SynTime = 1
        ' List-index checks guard only the top end. With 3 items, an index of 5 becomes 2, while 0
        ' to 2 pass unchanged. Nothing in these checks raises an index that sits below zero.
        If DateFormat >= ctrDateFormat_MK2200L.Items.Count Then DateFormat = ctrDateFormat_MK2200L.Items.Count - 1
        If TimeFormat >= ctrTimeFormat_MK2200L.Items.Count Then TimeFormat = ctrTimeFormat_MK2200L.Items.Count - 1
        If ChangeGrp >= ctrChangeGrp_MK2200L.Items.Count Then ChangeGrp = ctrChangeGrp_MK2200L.Items.Count - 1
        If SettingGrp >= ctrSettingGrp_MK2200L.Items.Count Then SettingGrp = ctrSettingGrp_MK2200L.Items.Count - 1
        If LCDOnTime < ctrLCDOnTime_MK2200L.Minimum Then LCDOnTime = ctrLCDOnTime_MK2200L.Minimum
        If LCDOnTime > ctrLCDOnTime_MK2200L.Maximum Then LCDOnTime = ctrLCDOnTime_MK2200L.Maximum
        If LCDBrightness >= ctrLCDBrightness_MK2200L.Items.Count Then LCDBrightness = ctrLCDBrightness_MK2200L.Items.Count - 1
        If RstScroll >= ctrRstScroll_MK2200L.Items.Count Then RstScroll = ctrRstScroll_MK2200L.Items.Count - 1
        ' Scaled pair: the field holds hundredths of the control value. If the control's Maximum
        ' were 2.5, the upper bound would be 250, so a stored 300 becomes CUInt(250) = 250. CUInt
        ' turns the scaled limit back into the field's whole-number form.
        If IdmdThreshold < ctrIdmdThreshold_MK2200L.Minimum * 100 Then IdmdThreshold = CUInt(ctrIdmdThreshold_MK2200L.Minimum * 100)
        If IdmdThreshold > ctrIdmdThreshold_MK2200L.Maximum * 100 Then IdmdThreshold = CUInt(ctrIdmdThreshold_MK2200L.Maximum * 100)
        If tIdmdDly < ctrtIdmdDly_MK2200L.Minimum * 100 Then tIdmdDly = CUInt(ctrtIdmdDly_MK2200L.Minimum * 100)
        If tIdmdDly > ctrtIdmdDly_MK2200L.Maximum * 100 Then tIdmdDly = CUInt(ctrtIdmdDly_MK2200L.Maximum * 100)
        If CLPULevel < ctrCLPULevel_MK2200L.Minimum Then CLPULevel = ctrCLPULevel_MK2200L.Minimum
        If CLPULevel > ctrCLPULevel_MK2200L.Maximum Then CLPULevel = ctrCLPULevel_MK2200L.Maximum
        If CLPUDelay < ctrCLPUDelay_MK2200L.Minimum * 100 Then CLPUDelay = CUInt(ctrCLPUDelay_MK2200L.Minimum * 100)
        If CLPUDelay > ctrCLPUDelay_MK2200L.Maximum * 100 Then CLPUDelay = CUInt(ctrCLPUDelay_MK2200L.Maximum * 100)
        ' Fixed cap of 63, with no lower check and no control involved. The same cap is applied to
        ' the input block fields further down.
        If CLPUElement > 63 Then CLPUElement = 63

        ''''''''''''''''''''''''''''''''''''''''''''''' G R O U P   1 '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If ILowThreshold_G1 < ctrILowThreshold_G1_MK2200L.Minimum * 100 Then ILowThreshold_G1 = CUInt(ctrILowThreshold_G1_MK2200L.Minimum * 100)
        If ILowThreshold_G1 > ctrILowThreshold_G1_MK2200L.Maximum * 100 Then ILowThreshold_G1 = CUInt(ctrILowThreshold_G1_MK2200L.Maximum * 100)
        ' The delay-type and curve fields follow the same top-only index rule. The scaled
        ' threshold, TMS and delay checks around them do not depend on which type or curve is
        ' selected.
        If ILowDlyType_G1 >= ctrILowDlyType_G1_MK2200L.Items.Count Then ILowDlyType_G1 = ctrILowDlyType_G1_MK2200L.Items.Count - 1
        If ILowIDMTCurve_G1 >= ctrILowIDMTCurve_G1_MK2200L.Items.Count Then ILowIDMTCurve_G1 = ctrILowIDMTCurve_G1_MK2200L.Items.Count - 1
        ' TMS uses the same hundredths scaling as the thresholds. For example, a control Minimum
        ' of 0.05 gives a floor of 5 in the field.
        If ILowTms_G1 < ctrILowTms_G1_MK2200L.Minimum * 100 Then ILowTms_G1 = CUInt(ctrILowTms_G1_MK2200L.Minimum * 100)
        If ILowTms_G1 > ctrILowTms_G1_MK2200L.Maximum * 100 Then ILowTms_G1 = CUInt(ctrILowTms_G1_MK2200L.Maximum * 100)
        If ILowDly_G1 < ctrILowDly_G1_MK2200L.Minimum * 100 Then ILowDly_G1 = CUInt(ctrILowDly_G1_MK2200L.Minimum * 100)
        If ILowDly_G1 > ctrILowDly_G1_MK2200L.Maximum * 100 Then ILowDly_G1 = CUInt(ctrILowDly_G1_MK2200L.Maximum * 100)
        If IHighThreshold_G1 < ctrIHighThreshold_G1_MK2200L.Minimum * 100 Then IHighThreshold_G1 = CUInt(ctrIHighThreshold_G1_MK2200L.Minimum * 100)
        If IHighThreshold_G1 > ctrIHighThreshold_G1_MK2200L.Maximum * 100 Then IHighThreshold_G1 = CUInt(ctrIHighThreshold_G1_MK2200L.Maximum * 100)
        If IHighDly_G1 < ctrIHighDly_G1_MK2200L.Minimum * 100 Then IHighDly_G1 = CUInt(ctrIHighDly_G1_MK2200L.Minimum * 100)
        If IHighDly_G1 > ctrIHighDly_G1_MK2200L.Maximum * 100 Then IHighDly_G1 = CUInt(ctrIHighDly_G1_MK2200L.Maximum * 100)
        ' Sample selection is a list index, so it is bounded by the item count rather than by a
        ' numeric range.
        If IxHighSample_G1 >= ctrIxHighSample_G1_MK2200L.Items.Count Then IxHighSample_G1 = ctrIxHighSample_G1_MK2200L.Items.Count - 1
        If IxHighThreshold_G1 < ctrIxHighThreshold_G1_MK2200L.Minimum * 100 Then IxHighThreshold_G1 = CUInt(ctrIxHighThreshold_G1_MK2200L.Minimum * 100)
        If IxHighThreshold_G1 > ctrIxHighThreshold_G1_MK2200L.Maximum * 100 Then IxHighThreshold_G1 = CUInt(ctrIxHighThreshold_G1_MK2200L.Maximum * 100)
        If IxHighDly_G1 < ctrIxHighDly_G1_MK2200L.Minimum * 100 Then IxHighDly_G1 = CUInt(ctrIxHighDly_G1_MK2200L.Minimum * 100)
        If IxHighDly_G1 > ctrIxHighDly_G1_MK2200L.Maximum * 100 Then IxHighDly_G1 = CUInt(ctrIxHighDly_G1_MK2200L.Maximum * 100)
        If EFLowThreshold_G1 < ctrEFLowThreshold_G1_MK2200L.Minimum * 100 Then EFLowThreshold_G1 = CUInt(ctrEFLowThreshold_G1_MK2200L.Minimum * 100)
        If EFLowThreshold_G1 > ctrEFLowThreshold_G1_MK2200L.Maximum * 100 Then EFLowThreshold_G1 = CUInt(ctrEFLowThreshold_G1_MK2200L.Maximum * 100)
        If EFLowDlyType_G1 >= ctrEFLowDlyType_G1_MK2200L.Items.Count Then EFLowDlyType_G1 = ctrEFLowDlyType_G1_MK2200L.Items.Count - 1
        If EFLowIDMTCurve_G1 >= ctrEFLowIDMTCurve_G1_MK2200L.Items.Count Then EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_MK2200L.Items.Count - 1
        ' This pair names ctrEFLowTMS_G1 with upper-case TMS, while group 2 uses ctrEFLowTms_G2.
        ' Visual Basic identifiers ignore case, so the spelling difference has no effect.
        If EFLowTms_G1 < ctrEFLowTMS_G1_MK2200L.Minimum * 100 Then EFLowTms_G1 = CUInt(ctrEFLowTMS_G1_MK2200L.Minimum * 100)
        If EFLowTms_G1 > ctrEFLowTMS_G1_MK2200L.Maximum * 100 Then EFLowTms_G1 = CUInt(ctrEFLowTMS_G1_MK2200L.Maximum * 100)
        If EFLowDly_G1 < ctrEFLowDly_G1_MK2200L.Minimum * 100 Then EFLowDly_G1 = CUInt(ctrEFLowDly_G1_MK2200L.Minimum * 100)
        If EFLowDly_G1 > ctrEFLowDly_G1_MK2200L.Maximum * 100 Then EFLowDly_G1 = CUInt(ctrEFLowDly_G1_MK2200L.Maximum * 100)
        If EFHighThreshold_G1 < ctrEFHighThreshold_G1_MK2200L.Minimum * 100 Then EFHighThreshold_G1 = CUInt(ctrEFHighThreshold_G1_MK2200L.Minimum * 100)
        If EFHighThreshold_G1 > ctrEFHighThreshold_G1_MK2200L.Maximum * 100 Then EFHighThreshold_G1 = CUInt(ctrEFHighThreshold_G1_MK2200L.Maximum * 100)
        If EFHighDly_G1 < ctrEFHighDly_G1_MK2200L.Minimum * 100 Then EFHighDly_G1 = CUInt(ctrEFHighDly_G1_MK2200L.Minimum * 100)
        If EFHighDly_G1 > ctrEFHighDly_G1_MK2200L.Maximum * 100 Then EFHighDly_G1 = CUInt(ctrEFHighDly_G1_MK2200L.Maximum * 100)

        ' Thermal block: the threshold and k are scaled by 100. T, trip and alarm are compared
        ' unscaled, so those three fields share the control's units directly.
        If ThmlThreshold_G1 < ctrThmlThreshold_G1_MK2200L.Minimum * 100 Then ThmlThreshold_G1 = CUInt(ctrThmlThreshold_G1_MK2200L.Minimum * 100)
        If ThmlThreshold_G1 > ctrThmlThreshold_G1_MK2200L.Maximum * 100 Then ThmlThreshold_G1 = CUInt(ctrThmlThreshold_G1_MK2200L.Maximum * 100)
        If Thml_T_G1 < ctrThml_T_G1_MK2200L.Minimum Then Thml_T_G1 = ctrThml_T_G1_MK2200L.Minimum
        If Thml_T_G1 > ctrThml_T_G1_MK2200L.Maximum Then Thml_T_G1 = ctrThml_T_G1_MK2200L.Maximum
        If Thml_k_G1 < ctrThml_k_G1_MK2200L.Minimum * 100 Then Thml_k_G1 = CUInt(ctrThml_k_G1_MK2200L.Minimum * 100)
        If Thml_k_G1 > ctrThml_k_G1_MK2200L.Maximum * 100 Then Thml_k_G1 = CUInt(ctrThml_k_G1_MK2200L.Maximum * 100)
        ' Trip and alarm are each clamped to their own control's range, independently of each
        ' other. Nothing here keeps one level above or below the other.
        If Thml_Trip_G1 < ctrThml_Trip_G1_MK2200L.Minimum Then Thml_Trip_G1 = ctrThml_Trip_G1_MK2200L.Minimum
        If Thml_Trip_G1 > ctrThml_Trip_G1_MK2200L.Maximum Then Thml_Trip_G1 = ctrThml_Trip_G1_MK2200L.Maximum
        If Thml_Alrm_G1 < ctrThml_Alrm_G1_MK2200L.Minimum Then Thml_Alrm_G1 = ctrThml_Alrm_G1_MK2200L.Minimum
        If Thml_Alrm_G1 > ctrThml_Alrm_G1_MK2200L.Maximum Then Thml_Alrm_G1 = ctrThml_Alrm_G1_MK2200L.Maximum

        ''''''''''''''''''''''''''''''''''''''''''''''' G R O U P   2 '''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If ILowThreshold_G2 < ctrILowThreshold_G2_MK2200L.Minimum * 100 Then ILowThreshold_G2 = CUInt(ctrILowThreshold_G2_MK2200L.Minimum * 100)
        ' Group 2 repeats the group 1 checks one for one against its own _G2 controls. A range
        ' change on a group 1 control therefore does not affect group 2. Adding or removing a
        ' setting means editing both blocks.
        If ILowThreshold_G2 > ctrILowThreshold_G2_MK2200L.Maximum * 100 Then ILowThreshold_G2 = CUInt(ctrILowThreshold_G2_MK2200L.Maximum * 100)
        If ILowDlyType_G2 >= ctrILowDlyType_G2_MK2200L.Items.Count Then ILowDlyType_G2 = ctrILowDlyType_G2_MK2200L.Items.Count - 1
        If ILowIDMTCurve_G2 >= ctrILowIDMTCurve_G2_MK2200L.Items.Count Then ILowIDMTCurve_G2 = ctrILowIDMTCurve_G2_MK2200L.Items.Count - 1
        If ILowTms_G2 < ctrILowTms_G2_MK2200L.Minimum * 100 Then ILowTms_G2 = CUInt(ctrILowTms_G2_MK2200L.Minimum * 100)
        If ILowTms_G2 > ctrILowTms_G2_MK2200L.Maximum * 100 Then ILowTms_G2 = CUInt(ctrILowTms_G2_MK2200L.Maximum * 100)
        If ILowDly_G2 < ctrILowDly_G2_MK2200L.Minimum * 100 Then ILowDly_G2 = CUInt(ctrILowDly_G2_MK2200L.Minimum * 100)
        If ILowDly_G2 > ctrILowDly_G2_MK2200L.Maximum * 100 Then ILowDly_G2 = CUInt(ctrILowDly_G2_MK2200L.Maximum * 100)
        If IHighThreshold_G2 < ctrIHighThreshold_G2_MK2200L.Minimum * 100 Then IHighThreshold_G2 = CUInt(ctrIHighThreshold_G2_MK2200L.Minimum * 100)
        If IHighThreshold_G2 > ctrIHighThreshold_G2_MK2200L.Maximum * 100 Then IHighThreshold_G2 = CUInt(ctrIHighThreshold_G2_MK2200L.Maximum * 100)
        If IHighDly_G2 < ctrIHighDly_G2_MK2200L.Minimum * 100 Then IHighDly_G2 = CUInt(ctrIHighDly_G2_MK2200L.Minimum * 100)
        If IHighDly_G2 > ctrIHighDly_G2_MK2200L.Maximum * 100 Then IHighDly_G2 = CUInt(ctrIHighDly_G2_MK2200L.Maximum * 100)
        If IxHighSample_G2 >= ctrIxHighSample_G2_MK2200L.Items.Count Then IxHighSample_G2 = ctrIxHighSample_G2_MK2200L.Items.Count - 1
        If IxHighThreshold_G2 < ctrIxHighThreshold_G2_MK2200L.Minimum * 100 Then IxHighThreshold_G2 = CUInt(ctrIxHighThreshold_G2_MK2200L.Minimum * 100)
        If IxHighThreshold_G2 > ctrIxHighThreshold_G2_MK2200L.Maximum * 100 Then IxHighThreshold_G2 = CUInt(ctrIxHighThreshold_G2_MK2200L.Maximum * 100)
        If IxHighDly_G2 < ctrIxHighDly_G2_MK2200L.Minimum * 100 Then IxHighDly_G2 = CUInt(ctrIxHighDly_G2_MK2200L.Minimum * 100)
        If IxHighDly_G2 > ctrIxHighDly_G2_MK2200L.Maximum * 100 Then IxHighDly_G2 = CUInt(ctrIxHighDly_G2_MK2200L.Maximum * 100)
        If EFLowThreshold_G2 < ctrEFLowThreshold_G2_MK2200L.Minimum * 100 Then EFLowThreshold_G2 = CUInt(ctrEFLowThreshold_G2_MK2200L.Minimum * 100)
        If EFLowThreshold_G2 > ctrEFLowThreshold_G2_MK2200L.Maximum * 100 Then EFLowThreshold_G2 = CUInt(ctrEFLowThreshold_G2_MK2200L.Maximum * 100)
        If EFLowDlyType_G2 >= ctrEFLowDlyType_G2_MK2200L.Items.Count Then EFLowDlyType_G2 = ctrEFLowDlyType_G2_MK2200L.Items.Count - 1
        If EFLowIDMTCurve_G2 >= ctrEFLowIDMTCurve_G2_MK2200L.Items.Count Then EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_MK2200L.Items.Count - 1
        If EFLowTms_G2 < ctrEFLowTms_G2_MK2200L.Minimum * 100 Then EFLowTms_G2 = CUInt(ctrEFLowTms_G2_MK2200L.Minimum * 100)
        If EFLowTms_G2 > ctrEFLowTms_G2_MK2200L.Maximum * 100 Then EFLowTms_G2 = CUInt(ctrEFLowTms_G2_MK2200L.Maximum * 100)
        If EFLowDly_G2 < ctrEFLowDly_G2_MK2200L.Minimum * 100 Then EFLowDly_G2 = CUInt(ctrEFLowDly_G2_MK2200L.Minimum * 100)
        If EFLowDly_G2 > ctrEFLowDly_G2_MK2200L.Maximum * 100 Then EFLowDly_G2 = CUInt(ctrEFLowDly_G2_MK2200L.Maximum * 100)
        If EFHighThreshold_G2 < ctrEFHighThreshold_G2_MK2200L.Minimum * 100 Then EFHighThreshold_G2 = CUInt(ctrEFHighThreshold_G2_MK2200L.Minimum * 100)
        If EFHighThreshold_G2 > ctrEFHighThreshold_G2_MK2200L.Maximum * 100 Then EFHighThreshold_G2 = CUInt(ctrEFHighThreshold_G2_MK2200L.Maximum * 100)
        If EFHighDly_G2 < ctrEFHighDly_G2_MK2200L.Minimum * 100 Then EFHighDly_G2 = CUInt(ctrEFHighDly_G2_MK2200L.Minimum * 100)
        If EFHighDly_G2 > ctrEFHighDly_G2_MK2200L.Maximum * 100 Then EFHighDly_G2 = CUInt(ctrEFHighDly_G2_MK2200L.Maximum * 100)

        ' The group 2 thermal checks use the same scaling split as group 1: threshold and k are in
        ' hundredths, and T, trip and alarm are unscaled.
        If ThmlThreshold_G2 < ctrThmlThreshold_G2_MK2200L.Minimum * 100 Then ThmlThreshold_G2 = CUInt(ctrThmlThreshold_G2_MK2200L.Minimum * 100)
        If ThmlThreshold_G2 > ctrThmlThreshold_G2_MK2200L.Maximum * 100 Then ThmlThreshold_G2 = CUInt(ctrThmlThreshold_G2_MK2200L.Maximum * 100)
        If Thml_T_G2 < ctrThml_T_G2_MK2200L.Minimum Then Thml_T_G2 = ctrThml_T_G2_MK2200L.Minimum
        If Thml_T_G2 > ctrThml_T_G2_MK2200L.Maximum Then Thml_T_G2 = ctrThml_T_G2_MK2200L.Maximum
        If Thml_k_G2 < ctrThml_k_G2_MK2200L.Minimum * 100 Then Thml_k_G2 = CUInt(ctrThml_k_G2_MK2200L.Minimum * 100)
        If Thml_k_G2 > ctrThml_k_G2_MK2200L.Maximum * 100 Then Thml_k_G2 = CUInt(ctrThml_k_G2_MK2200L.Maximum * 100)
        If Thml_Trip_G2 < ctrThml_Trip_G2_MK2200L.Minimum Then Thml_Trip_G2 = ctrThml_Trip_G2_MK2200L.Minimum
        If Thml_Trip_G2 > ctrThml_Trip_G2_MK2200L.Maximum Then Thml_Trip_G2 = ctrThml_Trip_G2_MK2200L.Maximum
        If Thml_Alrm_G2 < ctrThml_Alrm_G2_MK2200L.Minimum Then Thml_Alrm_G2 = ctrThml_Alrm_G2_MK2200L.Minimum
        If Thml_Alrm_G2 > ctrThml_Alrm_G2_MK2200L.Maximum Then Thml_Alrm_G2 = ctrThml_Alrm_G2_MK2200L.Maximum

        ''''''''''''''''''''''''''''''''''''''''''''' I N P U T S   &   O U T P U T S ''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If (Ip1Func And &H7F) >= ctrIp1Func_MK2200L.Items.Count Then Ip1Func = Ip1Func And &H80 : Ip1Func = Ip1Func Or (ctrIp1Func_MK2200L.Items.Count - 1)
        ' The aux timer and TCS delay are held in hundredths, like the protection delays. A
        ' control Maximum of 10 would give a ceiling of 1000.
        If Ip1AuxTimer < ctrIp1AuxTimer_MK2200L.Minimum * 100 Then Ip1AuxTimer = CUInt(ctrIp1AuxTimer_MK2200L.Minimum * 100)
        If Ip1AuxTimer > ctrIp1AuxTimer_MK2200L.Maximum * 100 Then Ip1AuxTimer = CUInt(ctrIp1AuxTimer_MK2200L.Maximum * 100)
        If Ip1TCSDly < ctrIp1TCSDly_MK2200L.Minimum * 100 Then Ip1TCSDly = CUInt(ctrIp1TCSDly_MK2200L.Minimum * 100)
        If Ip1TCSDly > ctrIp1TCSDly_MK2200L.Maximum * 100 Then Ip1TCSDly = CUInt(ctrIp1TCSDly_MK2200L.Maximum * 100)
        ' The reset field is capped at 3 with no control involved, so values 0 to 3 pass
        ' unchanged.
        If Ip1Rst > 3 Then Ip1Rst = 3
        If Ip1Blk > 63 Then Ip1Blk = 63
        ' Input 2 uses the same masked correction as input 1. Its top bit survives, and only the
        ' low seven bits are pulled down to the last item index.
        If (Ip2Func And &H7F) >= ctrIp2Func_MK2200L.Items.Count Then Ip2Func = Ip2Func And &H80 : Ip2Func = Ip2Func Or (ctrIp2Func_MK2200L.Items.Count - 1)
        If Ip2AuxTimer < ctrIp2AuxTimer_MK2200L.Minimum * 100 Then Ip2AuxTimer = CUInt(ctrIp2AuxTimer_MK2200L.Minimum * 100)
        If Ip2AuxTimer > ctrIp2AuxTimer_MK2200L.Maximum * 100 Then Ip2AuxTimer = CUInt(ctrIp2AuxTimer_MK2200L.Maximum * 100)
        If Ip2TCSDly < ctrIp2TCSDly_MK2200L.Minimum * 100 Then Ip2TCSDly = CUInt(ctrIp2TCSDly_MK2200L.Minimum * 100)
        If Ip2TCSDly > ctrIp2TCSDly_MK2200L.Maximum * 100 Then Ip2TCSDly = CUInt(ctrIp2TCSDly_MK2200L.Maximum * 100)
        If Ip2Rst > 3 Then Ip2Rst = 3
        If Ip2Blk > 63 Then Ip2Blk = 63
        ' Output 1 gets no function or CBFP checks here, unlike outputs 2 to 4. Only its reset
        ' index and link value are bounded.
        If Op1Rst >= ctrOp1Rst_MK2200L.Items.Count Then Op1Rst = ctrOp1Rst_MK2200L.Items.Count - 1
        ' The link value is capped at 2047, the largest value that fits in 11 bits. This limit is
        ' fixed in the code rather than read from a control.
        If Op1Link > 2047 Then Op1Link = 2047
        ' From output 2 onward, the function index is bounded by its list control in the same
        ' top-only way as the other indexes.
        If Op2Func >= ctrOp2Func_MK2200L.Items.Count Then Op2Func = ctrOp2Func_MK2200L.Items.Count - 1
        If Op2Rst >= ctrOp2Rst_MK2200L.Items.Count Then Op2Rst = ctrOp2Rst_MK2200L.Items.Count - 1
        If Op2Link > 2047 Then Op2Link = 2047
        ' The CBFP delay is scaled like the other delays. A control Minimum of 0.1 gives a floor
        ' of 10 hundredths.
        If Op2CBFP_Dly < ctrOp2CBFP_Dly_MK2200L.Minimum * 100 Then Op2CBFP_Dly = CUInt(ctrOp2CBFP_Dly_MK2200L.Minimum * 100)
        If Op2CBFP_Dly > ctrOp2CBFP_Dly_MK2200L.Maximum * 100 Then Op2CBFP_Dly = CUInt(ctrOp2CBFP_Dly_MK2200L.Maximum * 100)
        ' Treated as a 0/1 switch: anything above 1 becomes 1.
        If Op2CBFP_InclAux > 1 Then Op2CBFP_InclAux = 1
        If Op3Func >= ctrOp3Func_MK2200L.Items.Count Then Op3Func = ctrOp3Func_MK2200L.Items.Count - 1
        If Op3Rst >= ctrOp3Rst_MK2200L.Items.Count Then Op3Rst = ctrOp3Rst_MK2200L.Items.Count - 1
        If Op3Link > 2047 Then Op3Link = 2047
        If Op3CBFP_Dly < ctrOp3CBFP_Dly_MK2200L.Minimum * 100 Then Op3CBFP_Dly = CUInt(ctrOp3CBFP_Dly_MK2200L.Minimum * 100)
        If Op3CBFP_Dly > ctrOp3CBFP_Dly_MK2200L.Maximum * 100 Then Op3CBFP_Dly = CUInt(ctrOp3CBFP_Dly_MK2200L.Maximum * 100)
        If Op3CBFP_InclAux > 1 Then Op3CBFP_InclAux = 1
        ' Output 4 repeats the six checks used for outputs 2 and 3, with only the field and
        ' control names changed.
        If Op4Func >= ctrOp4Func_MK2200L.Items.Count Then Op4Func = ctrOp4Func_MK2200L.Items.Count - 1
        If Op4Rst >= ctrOp4Rst_MK2200L.Items.Count Then Op4Rst = ctrOp4Rst_MK2200L.Items.Count - 1
        If Op4Link > 2047 Then Op4Link = 2047
        If Op4CBFP_Dly < ctrOp4CBFP_Dly_MK2200L.Minimum * 100 Then Op4CBFP_Dly = CUInt(ctrOp4CBFP_Dly_MK2200L.Minimum * 100)
        If Op4CBFP_Dly > ctrOp4CBFP_Dly_MK2200L.Maximum * 100 Then Op4CBFP_Dly = CUInt(ctrOp4CBFP_Dly_MK2200L.Maximum * 100)
        ' Last check of the method. After it returns, every field it touches lies inside its
        ' control's current range or its fixed cap, except for any index values below zero, which
        ' these checks do not raise.
        If Op4CBFP_InclAux > 1 Then Op4CBFP_InclAux = 1

    End Sub

#End Region

End Class
