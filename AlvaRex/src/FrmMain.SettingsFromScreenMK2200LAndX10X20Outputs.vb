' Copies what the user has entered on the X10, X20 and MK2200L screens into the form's settings
' fields, one method per screen section, without sending or saving anything itself. Each check box
' sets or clears one bit of a flag word with Or and And Not, so bits that no box covers keep
' whatever value they already held. Lists are stored as their selected index, and number boxes are
' stored either as entered or multiplied by 100. The X20 and MK2200L output methods write the same
' Op1 and Op2 fields, so whichever runs last decides their value.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Others"

    'X10
    Private Sub Output_to_Set_X10()
        '//Relay1 - Control Relay Output
        If ctrRly1Func_X10.SelectedIndex = 1 Then
            ' Bit &H1 of RelayFunc1 follows the function list: only index 1 sets it, and any other
            ' index, including -1 for no selection, clears it. Starting from &H2 with index 1
            ' selected, RelayFunc1 becomes &H3.
            RelayFunc1 = RelayFunc1 Or &H1UL
        Else
            RelayFunc1 = RelayFunc1 And Not &H1UL
        End If
        ' Bit &H2 follows the logic list in the same way. Bits above &H2 are never touched here,
        ' so they keep their earlier value.
        If ctrRly1FuncLogic_X10.SelectedIndex = 1 Then
            RelayFunc1 = RelayFunc1 Or &H2UL
        Else
            RelayFunc1 = RelayFunc1 And Not &H2UL
        End If
        ' Each trip source box owns one bit of RelayTripElement1, from &H1 up to &H40. With all
        ' seven boxes checked, the low bits read &H7F, and higher bits stay as they were.
        If ctrOp1ZCTFault_X10.Checked Then
            RelayTripElement1 = RelayTripElement1 Or &H1UL
        Else
            RelayTripElement1 = RelayTripElement1 And Not &H1UL
        End If
        If ctrOp1Leakage1Trip_X10.Checked Then
            RelayTripElement1 = RelayTripElement1 Or &H2UL
        Else
            RelayTripElement1 = RelayTripElement1 And Not &H2UL
        End If
        If ctrOp1Leakage2Trip_X10.Checked Then
            RelayTripElement1 = RelayTripElement1 Or &H4UL
        Else
            RelayTripElement1 = RelayTripElement1 And Not &H4UL
        End If
        If ctrOp1PanelTestTrip_X10.Checked Then
            RelayTripElement1 = RelayTripElement1 Or &H8UL
        Else
            RelayTripElement1 = RelayTripElement1 And Not &H8UL
        End If
        If ctrOp1InputTestTrip_X10.Checked Then
            RelayTripElement1 = RelayTripElement1 Or &H10UL
        Else
            RelayTripElement1 = RelayTripElement1 And Not &H10UL
        End If
        If ctrOp1RemoteTestTrip_X10.Checked Then
            RelayTripElement1 = RelayTripElement1 Or &H20UL
        Else
            RelayTripElement1 = RelayTripElement1 And Not &H20UL
        End If
        If ctrOp1AuxTrip_X10.Checked Then
            RelayTripElement1 = RelayTripElement1 Or &H40UL
        Else
            RelayTripElement1 = RelayTripElement1 And Not &H40UL
        End If

        '//Relay2 - Control Relay Output
        If ctrRly2Func_X10.SelectedIndex = 1 Then
            ' Relay 2 uses the same two function bits as relay 1, but in RelayFunc2.
            RelayFunc2 = RelayFunc2 Or &H1UL
        Else
            RelayFunc2 = RelayFunc2 And Not &H1UL
        End If
        If ctrRly2FuncLogic_X10.SelectedIndex = 1 Then
            RelayFunc2 = RelayFunc2 Or &H2UL
        Else
            RelayFunc2 = RelayFunc2 And Not &H2UL
        End If
        ' Relay 2's trip bits go to RelayTripStatus2, using the same layout as relay 1's trip
        ' word: &H1 for the ZCT fault through &H40 for the aux trip.
        If ctrOp2ZCTFault_X10.Checked Then
            RelayTripStatus2 = RelayTripStatus2 Or &H1UL
        Else
            RelayTripStatus2 = RelayTripStatus2 And Not &H1UL
        End If
        If ctrOp2Leakage1Trip_X10.Checked Then
            RelayTripStatus2 = RelayTripStatus2 Or &H2UL
        Else
            RelayTripStatus2 = RelayTripStatus2 And Not &H2UL
        End If
        If ctrOp2Leakage2Trip_X10.Checked Then
            RelayTripStatus2 = RelayTripStatus2 Or &H4UL
        Else
            RelayTripStatus2 = RelayTripStatus2 And Not &H4UL
        End If
        If ctrOp2PanelTestTrip_X10.Checked Then
            RelayTripStatus2 = RelayTripStatus2 Or &H8UL
        Else
            RelayTripStatus2 = RelayTripStatus2 And Not &H8UL
        End If
        If ctrOp2InputTestTrip_X10.Checked Then
            RelayTripStatus2 = RelayTripStatus2 Or &H10UL
        Else
            RelayTripStatus2 = RelayTripStatus2 And Not &H10UL
        End If
        If ctrOp2RemoteTestTrip_X10.Checked Then
            RelayTripStatus2 = RelayTripStatus2 Or &H20UL
        Else
            RelayTripStatus2 = RelayTripStatus2 And Not &H20UL
        End If
        If ctrOp2AuxTrip_X10.Checked Then
            RelayTripStatus2 = RelayTripStatus2 Or &H40UL
        Else
            RelayTripStatus2 = RelayTripStatus2 And Not &H40UL
        End If

        ' The alarm boxes fill a separate word, RelayAlarmStatus2, with bits &H1 to &H8. Checking
        ' only the TCS and conflict boxes leaves &HC in its low four bits.
        If ctrOp2LeakageAlarm1_X10.Checked Then
            RelayAlarmStatus2 = RelayAlarmStatus2 Or &H1UL
        Else
            RelayAlarmStatus2 = RelayAlarmStatus2 And Not &H1UL
        End If
        If ctrOp2LeakageAlarm2_X10.Checked Then
            RelayAlarmStatus2 = RelayAlarmStatus2 Or &H2UL
        Else
            RelayAlarmStatus2 = RelayAlarmStatus2 And Not &H2UL
        End If
        If ctrOp2TCSAlarm_X10.Checked Then
            RelayAlarmStatus2 = RelayAlarmStatus2 Or &H4UL
        Else
            RelayAlarmStatus2 = RelayAlarmStatus2 And Not &H4UL
        End If
        If ctrOp2ConflictAlarm_X10.Checked Then
            RelayAlarmStatus2 = RelayAlarmStatus2 Or &H8UL
        Else
            RelayAlarmStatus2 = RelayAlarmStatus2 And Not &H8UL
        End If
    End Sub

    'X20
    Private Sub Output_to_Set_X20()
        ' The reset mode is stored as the list index. Op1Func is not written here, so it keeps its
        ' earlier value.
        Op1Rst = ctrOp1Rst_X20.SelectedIndex

        ' Only bits &H8, &H10, &H40 and &H400 of Op1Link change. These are the values
        ' Link_from_Output_MK2200L gives EFLow, EFHigh, Aux1 and Control; every other bit keeps
        ' its previous value.
        If ctrOp1EFLow_X20.Checked Then
            Op1Link = Op1Link Or &H8UL
        Else
            Op1Link = Op1Link And Not &H8UL
        End If
        If ctrOp1EFHigh_X20.Checked Then
            Op1Link = Op1Link Or &H10UL
        Else
            Op1Link = Op1Link And Not &H10UL
        End If
        If ctrOp1Aux1_X20.Checked Then
            Op1Link = Op1Link Or &H40UL
        Else
            Op1Link = Op1Link And Not &H40UL
        End If
        If ctrOp1Control_X20.Checked Then
            Op1Link = Op1Link Or &H400UL
        Else
            Op1Link = Op1Link And Not &H400UL
        End If

        ' Relay 2 also takes its function from a list. Besides relay 1's element bits, it has the
        ' TCS bit &H100.
        Op2Func = ctrOp2Func_X20.SelectedIndex
        Op2Rst = ctrOp2Rst_X20.SelectedIndex
        If ctrOp2EFLow_X20.Checked Then
            Op2Link = Op2Link Or &H8UL
        Else
            Op2Link = Op2Link And Not &H8UL
        End If
        If ctrOp2EFHigh_X20.Checked Then
            Op2Link = Op2Link Or &H10UL
        Else
            Op2Link = Op2Link And Not &H10UL
        End If
        If ctrOp2Aux1_X20.Checked Then
            Op2Link = Op2Link Or &H40UL
        Else
            Op2Link = Op2Link And Not &H40UL
        End If
        If ctrOp2TCS_X20.Checked Then
            Op2Link = Op2Link Or &H100UL
        Else
            Op2Link = Op2Link And Not &H100UL
        End If
        If ctrOp2Control_X20.Checked Then
            Op2Link = Op2Link Or &H400UL
        Else
            Op2Link = Op2Link And Not &H400UL
        End If
        ' The delay is held in hundredths, so 0.5 on screen becomes 50, the same scaling
        ' Output_to_Set_Op_MK2200L uses.
        Op2CBFP_Dly = ctrOp2CBFP_Dly_X20.Value * 100
        ' Include Aux is stored as a plain 0 or 1 value, not as a bit in a word.
        If ctrOp2CBFP_InclAux_X20.Checked Then
            Op2CBFP_InclAux = 1
        Else
            Op2CBFP_InclAux = 0
        End If
    End Sub
#End Region

#Region "MK2200L"
    'MK2200L Configuration
    Private Sub Configuration_to_Set_MK2200L()
        '//Measurement Setting
        Freq = ctrFreq_MK2200L.SelectedIndex
        ' The time window and both CT primaries are stored exactly as entered, unlike the values
        ' scaled by 100 further down.
        TimeWindow = ctrTimeWindow_MK2200L.Value
        LCTPri = ctrLCTPri_MK2200L.Value
        ECTPri = ctrECTPri_MK2200L.Value

        '// Set Time, Date Setting
        If ctrSynTime_MK2200L.Checked Then
            SynTime = 1
        Else
            SynTime = 0
        End If
        ' Both formats are stored as list indexes, so their meaning depends on the order of the
        ' entries in each list.
        DateFormat = ctrDateFormat_MK2200L.SelectedIndex
        TimeFormat = ctrTimeFormat_MK2200L.SelectedIndex

        '//Setting Grp
        ChangeGrp = ctrChangeGrp_MK2200L.SelectedIndex
        SettingGrp = ctrSettingGrp_MK2200L.SelectedIndex

        '//HMI Setting
        LCDOnTime = ctrLCDOnTime_MK2200L.Value
        ' The screen-on time is kept as entered. Brightness and the scroll reset are stored as
        ' list indexes.
        LCDBrightness = ctrLCDBrightness_MK2200L.SelectedIndex
        RstScroll = ctrRstScroll_MK2200L.SelectedIndex

        '// Demand Setting
        If ctrDmdNo_MK2200L.Checked Then
            ' The box means No, so checked stores 0 and unchecked stores 1. Every YesNo flag below
            ' follows the same inverted pattern.
            DmdYesNo = 0
        Else
            DmdYesNo = 1
        End If
        ' The threshold and delay are stored in hundredths: a threshold of 1.25 becomes 125, and a
        ' delay of 3 becomes 300.
        IdmdThreshold = ctrIdmdThreshold_MK2200L.Value * 100
        tIdmdDly = ctrtIdmdDly_MK2200L.Value * 100

        '//Cold Load Pick up
        CLPULevel = ctrCLPULevel_MK2200L.Value
        ' CLPULevel is stored unscaled, while the delay is multiplied by 100, so a delay of 10
        ' becomes 1000.
        CLPUDelay = ctrCLPUDelay_MK2200L.Value * 100
        ' Each element box sets one bit of CLPUElement, from &H1 for ILow to &H20 for Thermal.
        ' This matches the first six bits of the link word. All six checked gives &H3F, and bits
        ' above &H20 are left alone.
        If ctrCLPU_ILow_MK2200L.Checked Then
            CLPUElement = CLPUElement Or &H1UL
        Else
            CLPUElement = CLPUElement And Not &H1UL
        End If
        If ctrCLPU_IHigh_MK2200L.Checked Then
            CLPUElement = CLPUElement Or &H2UL
        Else
            CLPUElement = CLPUElement And Not &H2UL
        End If
        If ctrCLPU_IxHigh_MK2200L.Checked Then
            CLPUElement = CLPUElement Or &H4UL
        Else
            CLPUElement = CLPUElement And Not &H4UL
        End If
        If ctrCLPU_IEFLow_MK2200L.Checked Then
            CLPUElement = CLPUElement Or &H8UL
        Else
            CLPUElement = CLPUElement And Not &H8UL
        End If
        If ctrCLPU_IEFHigh_MK2200L.Checked Then
            CLPUElement = CLPUElement Or &H10UL
        Else
            CLPUElement = CLPUElement And Not &H10UL
        End If
        If ctrCLPU_Thermal_MK2200L.Checked Then
            CLPUElement = CLPUElement Or &H20UL
        Else
            CLPUElement = CLPUElement And Not &H20UL
        End If

    End Sub

    'MK2200L Protection
    Private Sub Protection_G1_to_Set_MK2200L()
        '//Low Set Overcurrent
        If ctrILowNo_G1_MK2200L.Checked Then
            ILowYesNo_G1 = 0
        Else
            ILowYesNo_G1 = 1
        End If
        ' A threshold of 1.1 becomes 110 and a TMS of 0.05 becomes 5. The delay type and IDMT
        ' curve are list indexes, so they follow the list order.
        ILowThreshold_G1 = ctrILowThreshold_G1_MK2200L.Value * 100
        ILowDlyType_G1 = ctrILowDlyType_G1_MK2200L.SelectedIndex
        ILowIDMTCurve_G1 = ctrILowIDMTCurve_G1_MK2200L.SelectedIndex
        ILowTms_G1 = ctrILowTms_G1_MK2200L.Value * 100
        ILowDly_G1 = ctrILowDly_G1_MK2200L.Value * 100

        '//High Set Overcurrent
        If ctrIHighNo_G1_MK2200L.Checked Then
            IHighYesNo_G1 = 0
        Else
            IHighYesNo_G1 = 1
        End If
        IHighThreshold_G1 = ctrIHighThreshold_G1_MK2200L.Value * 100
        IHighDly_G1 = ctrIHighDly_G1_MK2200L.Value * 100

        '//Instantaneous High Set Overcurrent
        If ctrIxHighNo_G1_MK2200L.Checked Then
            IxHighYesNo_G1 = 0
        Else
            IxHighYesNo_G1 = 1
        End If
        ' The sample choice is a list index, unlike the threshold and delay, which are scaled by
        ' 100.
        IxHighSample_G1 = ctrIxHighSample_G1_MK2200L.SelectedIndex
        IxHighThreshold_G1 = ctrIxHighThreshold_G1_MK2200L.Value * 100
        IxHighDly_G1 = ctrIxHighDly_G1_MK2200L.Value * 100

        '//Low Set Earth Fault Protection
        If ctrEFLowNo_G1_MK2200L.Checked Then
            EFLowYesNo_G1 = 0
        Else
            EFLowYesNo_G1 = 1
        End If
        ' The earth fault low set uses the same scaling as the overcurrent low set: threshold, TMS
        ' and delay in hundredths, delay type and curve as indexes.
        EFLowThreshold_G1 = ctrEFLowThreshold_G1_MK2200L.Value * 100
        EFLowDlyType_G1 = ctrEFLowDlyType_G1_MK2200L.SelectedIndex
        EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_MK2200L.SelectedIndex
        EFLowTms_G1 = ctrEFLowTMS_G1_MK2200L.Value * 100
        EFLowDly_G1 = ctrEFLowDly_G1_MK2200L.Value * 100

        '//High Set Earth Fault Protection
        If ctrEFHighNo_G1_MK2200L.Checked Then
            EFHighYesNo_G1 = 0
        Else
            EFHighYesNo_G1 = 1
        End If
        EFHighThreshold_G1 = ctrEFHighThreshold_G1_MK2200L.Value * 100
        EFHighDly_G1 = ctrEFHighDly_G1_MK2200L.Value * 100

        '//Thermal OL Protection
        If ctrThmlNo_G1_MK2200L.Checked Then
            ThmlYesNo_G1 = 0
        Else
            ThmlYesNo_G1 = 1
        End If
        ' Only the threshold and k are scaled by 100, so a k of 1.05 becomes 105. The time
        ' constant and the trip and alarm levels are stored as entered.
        ThmlThreshold_G1 = ctrThmlThreshold_G1_MK2200L.Value * 100
        Thml_T_G1 = ctrThml_T_G1_MK2200L.Value
        Thml_k_G1 = ctrThml_k_G1_MK2200L.Value * 100
        Thml_Trip_G1 = ctrThml_Trip_G1_MK2200L.Value
        Thml_Alrm_G1 = ctrThml_Alrm_G1_MK2200L.Value

    End Sub
    ''' <summary>
    ''' Follows Protection_G1_to_Set_MK2200L step for step, reading the _G2 controls into the _G2
    ''' fields. Keep the two methods in step when a setting is added or rescaled.
    ''' </summary>
    Private Sub Protection_G2_to_Set_MK2200L()
        '//Low Set Overcurrent
        If ctrILowNo_G2_MK2200L.Checked Then
            ILowYesNo_G2 = 0
        Else
            ILowYesNo_G2 = 1
        End If
        ILowThreshold_G2 = ctrILowThreshold_G2_MK2200L.Value * 100
        ILowDlyType_G2 = ctrILowDlyType_G2_MK2200L.SelectedIndex
        ILowIDMTCurve_G2 = ctrILowIDMTCurve_G2_MK2200L.SelectedIndex
        ILowTms_G2 = ctrILowTms_G2_MK2200L.Value * 100
        ILowDly_G2 = ctrILowDly_G2_MK2200L.Value * 100

        '//High Set Overcurrent
        If ctrIHighNo_G2_MK2200L.Checked Then
            IHighYesNo_G2 = 0
        Else
            IHighYesNo_G2 = 1
        End If
        IHighThreshold_G2 = ctrIHighThreshold_G2_MK2200L.Value * 100
        IHighDly_G2 = ctrIHighDly_G2_MK2200L.Value * 100

        '//Instantaneous High Set Overcurrent
        If ctrIxHighNo_G2_MK2200L.Checked Then
            IxHighYesNo_G2 = 0
        Else
            IxHighYesNo_G2 = 1
        End If
        IxHighSample_G2 = ctrIxHighSample_G2_MK2200L.SelectedIndex
        IxHighThreshold_G2 = ctrIxHighThreshold_G2_MK2200L.Value * 100
        IxHighDly_G2 = ctrIxHighDly_G2_MK2200L.Value * 100

        '//Low Set Earth Fault Protection
        If ctrEFLowNo_G2_MK2200L.Checked Then
            EFLowYesNo_G2 = 0
        Else
            EFLowYesNo_G2 = 1
        End If
        EFLowThreshold_G2 = ctrEFLowThreshold_G2_MK2200L.Value * 100
        EFLowDlyType_G2 = ctrEFLowDlyType_G2_MK2200L.SelectedIndex
        EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_MK2200L.SelectedIndex
        EFLowTms_G2 = ctrEFLowTms_G2_MK2200L.Value * 100
        EFLowDly_G2 = ctrEFLowDly_G2_MK2200L.Value * 100

        '//High Set Earth Fault Protection
        If ctrEFHighNo_G2_MK2200L.Checked Then
            EFHighYesNo_G2 = 0
        Else
            EFHighYesNo_G2 = 1
        End If
        EFHighThreshold_G2 = ctrEFHighThreshold_G2_MK2200L.Value * 100
        EFHighDly_G2 = ctrEFHighDly_G2_MK2200L.Value * 100

        '//Thermal OL Protection
        If ctrThmlNo_G2_MK2200L.Checked Then
            ThmlYesNo_G2 = 0
        Else
            ThmlYesNo_G2 = 1
        End If
        ' Group 2 scales exactly like group 1: threshold and k times 100, with the time constant
        ' and the trip and alarm levels stored as entered.
        ThmlThreshold_G2 = ctrThmlThreshold_G2_MK2200L.Value * 100
        Thml_T_G2 = ctrThml_T_G2_MK2200L.Value
        Thml_k_G2 = ctrThml_k_G2_MK2200L.Value * 100
        Thml_Trip_G2 = ctrThml_Trip_G2_MK2200L.Value
        Thml_Alrm_G2 = ctrThml_Alrm_G2_MK2200L.Value

    End Sub

    'MK2200L Input
    Private Sub Input_to_Set_MK2200L()
        ' The function index is written fresh, which clears any &H80 left over from an earlier
        ' call before the type check runs.
        Ip1Func = ctrIp1Func_MK2200L.SelectedIndex
        ' Any input type other than the first entry adds &H80. For example, function index 3 with
        ' type index 1 stores &H83. This stays unambiguous only while the function index is below
        ' &H80.
        If ctrIp1Type_MK2200L.SelectedIndex <> 0 Then
            Ip1Func = Ip1Func Or &H80UL
        End If
        ' The aux timer and the TCS delay are stored in hundredths, so 0.2 becomes 20.
        Ip1AuxTimer = ctrIp1AuxTimer_MK2200L.Value * 100
        Ip1TCSDly = ctrIp1TCSDly_MK2200L.Value * 100
        ' Ip1Rst holds two reset bits: &H1 for trip and &H2 for thermal. Its other bits keep their
        ' earlier value.
        If ctrIp1RstTrip_MK2200L.Checked Then
            Ip1Rst = Ip1Rst Or &H1UL
        Else
            Ip1Rst = Ip1Rst And Not &H1UL
        End If
        If ctrIp1RstThml_MK2200L.Checked Then
            Ip1Rst = Ip1Rst Or &H2UL
        Else
            Ip1Rst = Ip1Rst And Not &H2UL
        End If
        ' The block bits use the same order as CLPUElement, from &H1 for ILow to &H20 for Thml.
        ' Blocking only EFLow and EFHigh gives &H18.
        If ctrIp1BlkILow_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H1UL
        Else
            Ip1Blk = Ip1Blk And Not &H1UL
        End If
        If ctrIp1BlkIHigh_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H2UL
        Else
            Ip1Blk = Ip1Blk And Not &H2UL
        End If
        If ctrIp1BlkIxHigh_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H4UL
        Else
            Ip1Blk = Ip1Blk And Not &H4UL
        End If
        If ctrIp1BlkEFLow_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H8UL
        Else
            Ip1Blk = Ip1Blk And Not &H8UL
        End If
        If ctrIp1BlkEFHigh_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H10UL
        Else
            Ip1Blk = Ip1Blk And Not &H10UL
        End If
        If ctrIp1BlkThml_MK2200L.Checked Then
            Ip1Blk = Ip1Blk Or &H20UL
        Else
            Ip1Blk = Ip1Blk And Not &H20UL
        End If


        ' Input 2 repeats input 1 on the Ip2 fields, with the same &H80 type bit and the same
        ' reset and block layouts.
        Ip2Func = ctrIp2Func_MK2200L.SelectedIndex
        If ctrIp2Type_MK2200L.SelectedIndex <> 0 Then
            Ip2Func = Ip2Func Or &H80UL
        End If
        Ip2AuxTimer = ctrIp2AuxTimer_MK2200L.Value * 100
        Ip2TCSDly = ctrIp2TCSDly_MK2200L.Value * 100
        If ctrIp2RstTrip_MK2200L.Checked Then
            Ip2Rst = Ip2Rst Or &H1UL
        Else
            Ip2Rst = Ip2Rst And Not &H1UL
        End If
        If ctrIp2RstThml_MK2200L.Checked Then
            Ip2Rst = Ip2Rst Or &H2UL
        Else
            Ip2Rst = Ip2Rst And Not &H2UL
        End If
        If ctrIp2BlkILow_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H1UL
        Else
            Ip2Blk = Ip2Blk And Not &H1UL
        End If
        If ctrIp2BlkIHigh_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H2UL
        Else
            Ip2Blk = Ip2Blk And Not &H2UL
        End If
        If ctrIp2BlkIxHigh_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H4UL
        Else
            Ip2Blk = Ip2Blk And Not &H4UL
        End If
        If ctrIp2BlkEFLow_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H8UL
        Else
            Ip2Blk = Ip2Blk And Not &H8UL
        End If
        If ctrIp2BlkEFHigh_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H10UL
        Else
            Ip2Blk = Ip2Blk And Not &H10UL
        End If
        If ctrIp2BlkThml_MK2200L.Checked Then
            Ip2Blk = Ip2Blk Or &H20UL
        Else
            Ip2Blk = Ip2Blk And Not &H20UL
        End If

    End Sub

    'MK2200L Output
    ''' <summary>
    ''' The inverse of Set_to_Output_MK2200L: what it shows from IRFYesNo and the Op1 to Op4
    ''' settings is read back into them, so Output_to_Relay_MK2200L and save_file send what the
    ''' screen shows.
    ''' </summary>
    Private Sub Output_to_Set_MK2200L()
        '//IRF
        If ctrIRFNo.Checked Then
            ' This box is inverted like the other No boxes: checked stores 0.
            IRFYesNo = 0
        Else
            IRFYesNo = 1
        End If

        '//Relay1 - Func and CBFP are constants for relay 1, so only the reset and the elements are
        ' read. It has no TCS or Dmd box, so &H100 and &H200 keep their value.
        Op1Rst = ctrOp1Rst_MK2200L.SelectedIndex
        ' Position alone picks each bit, so the boxes must stay in this order and count. The two
        ' Nothing entries take the ninth and tenth places, which puts Control on &H400.
        Op1Link = Link_from_Output_MK2200L(Op1Link, ctrOp1ILow_MK2200L, ctrOp1IHigh_MK2200L, ctrOp1IxHigh_MK2200L, ctrOp1EFLow_MK2200L, _
            ctrOp1EFHigh_MK2200L, ctrOp1Thml_MK2200L, ctrOp1Aux1_MK2200L, ctrOp1Aux2_MK2200L, Nothing, Nothing, ctrOp1Control_MK2200L)

        '//Relay2 to Relay4
        Output_to_Set_Op_MK2200L(Op2Func, Op2Rst, Op2Link, Op2CBFP_Dly, Op2CBFP_InclAux, _
            ctrOp2Func_MK2200L, ctrOp2Rst_MK2200L, ctrOp2CBFP_Dly_MK2200L, ctrOp2CBFP_InclAux_MK2200L, _
            ctrOp2ILow_MK2200L, ctrOp2IHigh_MK2200L, ctrOp2IxHigh_MK2200L, ctrOp2EFLow_MK2200L, ctrOp2EFHigh_MK2200L, ctrOp2Thml_MK2200L, _
            ctrOp2Aux1_MK2200L, ctrOp2Aux2_MK2200L, ctrOp2TCS_MK2200L, ctrOp2Dmd_MK2200L, ctrOp2Control_MK2200L)
        ' Relay 3 works like relay 2 with its own controls. Its eleven element boxes are listed in
        ' bit order, with TCS ninth and Dmd tenth.
        Output_to_Set_Op_MK2200L(Op3Func, Op3Rst, Op3Link, Op3CBFP_Dly, Op3CBFP_InclAux, _
            ctrOp3Func_MK2200L, ctrOp3Rst_MK2200L, ctrOp3CBFP_Dly_MK2200L, ctrOp3CBFP_InclAux_MK2200L, _
            ctrOp3ILow_MK2200L, ctrOp3IHigh_MK2200L, ctrOp3IxHigh_MK2200L, ctrOp3EFLow_MK2200L, ctrOp3EFHigh_MK2200L, ctrOp3Thml_MK2200L, _
            ctrOp3Aux1_MK2200L, ctrOp3Aux2_MK2200L, ctrOp3TCS_MK2200L, ctrOp3Dmd_MK2200L, ctrOp3Control_MK2200L)
        ' Relay 4 is handled the same way. Its fields are passed ByRef, so the helper's
        ' assignments are written into them.
        Output_to_Set_Op_MK2200L(Op4Func, Op4Rst, Op4Link, Op4CBFP_Dly, Op4CBFP_InclAux, _
            ctrOp4Func_MK2200L, ctrOp4Rst_MK2200L, ctrOp4CBFP_Dly_MK2200L, ctrOp4CBFP_InclAux_MK2200L, _
            ctrOp4ILow_MK2200L, ctrOp4IHigh_MK2200L, ctrOp4IxHigh_MK2200L, ctrOp4EFLow_MK2200L, ctrOp4EFHigh_MK2200L, ctrOp4Thml_MK2200L, _
            ctrOp4Aux1_MK2200L, ctrOp4Aux2_MK2200L, ctrOp4TCS_MK2200L, ctrOp4Dmd_MK2200L, ctrOp4Control_MK2200L)
    End Sub

    ''' <summary>
    ''' One of relays 2 to 4. Function and reset are the list indexes, the CBFP delay is stored in
    ''' hundredths (2.5 becomes 250) and Include Aux as 1 or 0.
    ''' </summary>
    Private Sub Output_to_Set_Op_MK2200L(ByRef Func As UInteger, ByRef Rst As UInteger, ByRef Link As UInteger, _
        ByRef CBFP_Dly As UInteger, ByRef CBFP_InclAux As UInteger, _
        ByVal ctrFunc As ComboBox, ByVal ctrRst As ComboBox, ByVal ctrCBFP_Dly As NumericUpDown, ByVal ctrCBFP_InclAux As CheckBox, _
        ByVal ParamArray Elements() As CheckBox)
        ' Func and Rst are overwritten entirely with the list index; they are not merged as bits.
        Func = ctrFunc.SelectedIndex
        Rst = ctrRst.SelectedIndex
        ' Passing the current Link lets bits with no box in Elements keep their value. Elements is
        ' forwarded as one array, so its order still decides each bit.
        Link = Link_from_Output_MK2200L(Link, Elements)
        CBFP_Dly = ctrCBFP_Dly.Value * 100
        If ctrCBFP_InclAux.Checked Then
            CBFP_InclAux = 1
        Else
            CBFP_InclAux = 0
        End If
    End Sub

    ''' <summary>
    ''' Each box sets or clears its own bit of the link word, in the order Set_to_Output_MK2200L
    ''' reads them: &amp;H1 ILow, &amp;H2 IHigh, &amp;H4 IxHigh, &amp;H8 EFLow, &amp;H10 EFHigh,
    ''' &amp;H20 Thml, &amp;H40 Aux1, &amp;H80 Aux2, &amp;H100 TCS, &amp;H200 Dmd, &amp;H400 Control. A
    ''' box given as Nothing leaves its bit as it was, and so do all bits above &amp;H400.
    ''' </summary>
    Private Function Link_from_Output_MK2200L(ByVal Link As UInteger, ByVal ParamArray Elements() As CheckBox) As UInteger
        ' Bit walks through &H1, &H2, &H4 and so on, one step per array entry, Nothing included.
        Dim Bit As UInteger = &H1UL
        For Each Element As CheckBox In Elements
            ' For example, take Link &H5 with boxes ILow checked, IHigh unchecked, Nothing, EFLow
            ' checked. The loop sets &H1, clears &H2, keeps &H4 and sets &H8, giving &HD.
            If Element Is Nothing Then
                ' No box for this bit on this relay.
            ElseIf Element.Checked Then
                Link = Link Or Bit
            Else
                Link = Link And Not Bit
            End If
            ' The shift runs for every entry, which is why a Nothing still uses up its bit
            ' position.
            Bit = Bit << 1
        Next
        ' An empty Elements array returns Link unchanged.
        Return Link
    End Function

#End Region

End Class
