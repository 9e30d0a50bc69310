' Copies device settings from the shared Global_Module fields onto the form's controls for the
' MK2200L and X30 screens, so each page shows the values currently held in memory. Each routine
' only reads Global_Module and only writes control properties; none of them writes anything back.
' Many values are held as integers scaled by 100 and are divided by 100.0 on the way to the
' control. Several are bit masks that are split into separate check boxes. The shared key_pressed
' flag is raised to 1 before many numeric assignments and is left at 0 when each routine finishes.
' The X30 and MK2200L group 1 routines read the same _G1 fields, so both pages show identical
' group 1 values.
Imports Dorlaria.Common.Device
Imports Dorlaria.Common.Pub
Imports Dorlaria.Common.Comm
Imports Janus.Windows.GridEX
Imports System.IO.Ports
Imports System.Math
Imports Dorlaria.Common.Util
Imports Dorlaria.Common.Global

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "MK2200L"

    ''' <summary>
    ''' Fills the MK2200L configuration page: general values first, then the demand settings, then
    ''' the cold-load settings. Frequency, date, time, group, brightness and scroll values are used
    ''' directly as list indices, so each stored value has to fall inside the item range of its
    ''' list.
    ''' </summary>
    Private Sub Set_to_Configuration_MK2200L()
        ctrFreq_MK2200L.SelectedIndex = Global_Module.Freq
        ctrTimeWindow_MK2200L.Value = Global_Module.TimeWindow
        ' key_pressed is set to 1 here and again before the next assignment. It then stays at 1
        ' through the list and check box updates that follow, and only returns to 0 after the
        ' demand delay below.
        key_pressed = 1
        ctrLCTPri_MK2200L.Value = Global_Module.LCTPri
        key_pressed = 1
        ctrECTPri_MK2200L.Value = Global_Module.ECTPri
        ' Only the exact value 1 checks the sync box; 0, 2 or any other value leaves it unchecked.
        If Global_Module.SynTime = 1 Then
            ctrSynTime_MK2200L.Checked = True
        Else
            ctrSynTime_MK2200L.Checked = False
        End If
        ctrDateFormat_MK2200L.SelectedIndex = Global_Module.DateFormat
        ctrTimeFormat_MK2200L.SelectedIndex = Global_Module.TimeFormat
        ctrChangeGrp_MK2200L.SelectedIndex = Global_Module.ChangeGrp
        ctrSettingGrp_MK2200L.SelectedIndex = Global_Module.SettingGrp
        ctrLCDOnTime_MK2200L.Value = Global_Module.LCDOnTime
        ctrLCDBrightness_MK2200L.SelectedIndex = Global_Module.LCDBrightness
        ctrRstScroll_MK2200L.SelectedIndex = Global_Module.RstScroll
        ' Both buttons of the No/Yes pair are set explicitly, so neither keeps a state left over
        ' from an earlier load. Only 0 selects No, and any nonzero value selects Yes.
        If Global_Module.DmdYesNo = 0 Then
            ctrDmdNo_MK2200L.Checked = True
            ctrDmdYes_MK2200L.Checked = False
        Else
            ctrDmdNo_MK2200L.Checked = False
            ctrDmdYes_MK2200L.Checked = True
        End If
        key_pressed = 1
        ' Thresholds and delays are stored as hundredths. For example, a stored 150 shows as 1.5
        ' and a stored 5 shows as 0.05. In VB, / always gives a floating result, so the fraction
        ' is kept rather than truncated.
        ctrIdmdThreshold_MK2200L.Value = Global_Module.IdmdThreshold / 100.0
        key_pressed = 1
        ctrtIdmdDly_MK2200L.Value = Global_Module.tIdmdDly / 100.0
        ' Cleared before the cold-load level, which in this block is written without the flag and
        ' without scaling.
        key_pressed = 0

        ctrCLPULevel_MK2200L.Value = Global_Module.CLPULevel
        key_pressed = 1
        ctrCLPUDelay_MK2200L.Value = Global_Module.CLPUDelay / 100.0
        key_pressed = 0

        ' CLPUElement is a bit mask with one bit per element: 1 ILow, 2 IHigh, 4 IxHigh, 8 IEFLow,
        ' 16 IEFHigh, 32 Thermal. For example, a stored 5 (1 + 4) checks only ILow and IxHigh and
        ' clears the other four. Bits above 32 are never read.
        If (Global_Module.CLPUElement And 1) <> 0 Then
            ctrCLPU_ILow_MK2200L.Checked = True
        Else
            ctrCLPU_ILow_MK2200L.Checked = False
        End If

        If (Global_Module.CLPUElement And 2) <> 0 Then
            ctrCLPU_IHigh_MK2200L.Checked = True
        Else
            ctrCLPU_IHigh_MK2200L.Checked = False
        End If

        If (Global_Module.CLPUElement And 4) <> 0 Then
            ctrCLPU_IxHigh_MK2200L.Checked = True
        Else
            ctrCLPU_IxHigh_MK2200L.Checked = False
        End If

        If (Global_Module.CLPUElement And 8) <> 0 Then
            ctrCLPU_IEFLow_MK2200L.Checked = True
        Else
            ctrCLPU_IEFLow_MK2200L.Checked = False
        End If

        If (Global_Module.CLPUElement And 16) <> 0 Then
            ctrCLPU_IEFHigh_MK2200L.Checked = True
        Else
            ctrCLPU_IEFHigh_MK2200L.Checked = False
        End If

        If (Global_Module.CLPUElement And 32) <> 0 Then
            ctrCLPU_Thermal_MK2200L.Checked = True
        Else
            ctrCLPU_Thermal_MK2200L.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Fills the X30 group 1 protection page from the _G1 fields, one element at a time in the
    ''' order ILow, IHigh, IxHigh, EFLow, EFHigh, Thml. Each element gets a No/Yes pair (0 is No,
    ''' anything else is Yes), followed by its threshold and delay in hundredths. The body matches
    ''' Set_to_Protection_G1_MK2200L line for line, so keeping the two pages in step means changing
    ''' both.
    ''' </summary>
    Private Sub Set_to_Protection_G1_X30()
        If Global_Module.ILowYesNo_G1 = 0 Then
            ctrILowNo_G1_X30.Checked = True
            ctrILowYes_G1_X30.Checked = False
        Else
            ctrILowNo_G1_X30.Checked = False
            ctrILowYes_G1_X30.Checked = True
        End If
        key_pressed = 1
        ctrILowThreshold_G1_X30.Value = Global_Module.ILowThreshold_G1 / 100.0
        ' Delay type and IDMT curve are plain list indices. They are written without raising the
        ' flag again, between the threshold and the time multiplier.
        ctrILowDlyType_G1_X30.SelectedIndex = Global_Module.ILowDlyType_G1
        ctrILowIDMTCurve_G1_X30.SelectedIndex = Global_Module.ILowIDMTCurve_G1

        ' The flag is set to 1 again before each scaled value rather than once for the whole run.
        ' Deleting any one of these lines would leave that assignment with whatever value
        ' key_pressed had after the previous step.
        key_pressed = 1
        ctrILowTms_G1_X30.Value = Global_Module.ILowTms_G1 / 100.0
        key_pressed = 1
        ctrILowDly_G1_X30.Value = Global_Module.ILowDly_G1 / 100.0
        If Global_Module.IHighYesNo_G1 = 0 Then
            ctrIHighNo_G1_X30.Checked = True
            ctrIHighYes_G1_X30.Checked = False
        Else
            ctrIHighNo_G1_X30.Checked = False
            ctrIHighYes_G1_X30.Checked = True
        End If
        key_pressed = 1
        ctrIHighThreshold_G1_X30.Value = Global_Module.IHighThreshold_G1 / 100.0
        key_pressed = 1
        ctrIHighDly_G1_X30.Value = Global_Module.IHighDly_G1 / 100.0


        If Global_Module.IxHighYesNo_G1 = 0 Then
            ctrIxHighNo_G1_X30.Checked = True
            ctrIxHighYes_G1_X30.Checked = False
        Else
            ctrIxHighNo_G1_X30.Checked = False
            ctrIxHighYes_G1_X30.Checked = True
        End If

        ' The IxHigh sample setting is a list index, written before the flag is raised for the
        ' IxHigh threshold.
        ctrIxHighSample_G1_X30.SelectedIndex = Global_Module.IxHighSample_G1

        key_pressed = 1
        ctrIxHighThreshold_G1_X30.Value = Global_Module.IxHighThreshold_G1 / 100.0
        key_pressed = 1
        ctrIxHighDly_G1_X30.Value = Global_Module.IxHighDly_G1 / 100.0
        If Global_Module.EFLowYesNo_G1 = 0 Then
            ctrEFLowNo_G1_X30.Checked = True
            ctrEFLowYes_G1_X30.Checked = False
        Else
            ctrEFLowNo_G1_X30.Checked = False
            ctrEFLowYes_G1_X30.Checked = True
        End If
        key_pressed = 1
        ' Same pattern as ILow: a scaled threshold, then delay type and curve as list indices,
        ' then the scaled multiplier and delay.
        ctrEFLowThreshold_G1_X30.Value = Global_Module.EFLowThreshold_G1 / 100.0
        ctrEFLowDlyType_G1_X30.SelectedIndex = Global_Module.EFLowDlyType_G1
        ctrEFLowIDMTCurve_G1_X30.SelectedIndex = Global_Module.EFLowIDMTCurve_G1

        key_pressed = 1
        ctrEFLowTMS_G1_X30.Value = Global_Module.EFLowTms_G1 / 100.0
        key_pressed = 1
        ctrEFLowDly_G1_X30.Value = Global_Module.EFLowDly_G1 / 100.0
        If Global_Module.EFHighYesNo_G1 = 0 Then
            ctrEFHighNo_G1_X30.Checked = True
            ctrEFHighYes_G1_X30.Checked = False
        Else
            ctrEFHighNo_G1_X30.Checked = False
            ctrEFHighYes_G1_X30.Checked = True
        End If
        key_pressed = 1
        ctrEFHighThreshold_G1_X30.Value = Global_Module.EFHighThreshold_G1 / 100.0
        key_pressed = 1
        ctrEFHighDly_G1_X30.Value = Global_Module.EFHighDly_G1 / 100.0
        If Global_Module.ThmlYesNo_G1 = 0 Then
            ctrThmlNo_G1_X30.Checked = True
            ctrThmlYes_G1_X30.Checked = False
        Else
            ctrThmlNo_G1_X30.Checked = False
            ctrThmlYes_G1_X30.Checked = True
        End If
        key_pressed = 1
        ' Only the thermal threshold and k are in hundredths. T, trip and alarm are written
        ' unscaled, so a stored 90 for trip shows as 90, not 0.9.
        ctrThmlThreshold_G1_X30.Value = Global_Module.ThmlThreshold_G1 / 100.0
        ctrThml_T_G1_X30.Value = Global_Module.Thml_T_G1
        key_pressed = 1
        ctrThml_k_G1_X30.Value = Global_Module.Thml_k_G1 / 100.0
        ctrThml_Trip_G1_X30.Value = Global_Module.Thml_Trip_G1
        ctrThml_Alrm_G1_X30.Value = Global_Module.Thml_Alrm_G1
        ' Leaves the flag at 0 once the last thermal value is on screen.
        key_pressed = 0

    End Sub

    ''' <summary>
    ''' Same mapping as the X30 group 1 routine, but written to the MK2200L group 1 controls. Both
    ''' read the same _G1 fields, so loading one page after the other shows the same numbers on
    ''' each.
    ''' </summary>
    Private Sub Set_to_Protection_G1_MK2200L()
        If Global_Module.ILowYesNo_G1 = 0 Then
            ctrILowNo_G1_MK2200L.Checked = True
            ctrILowYes_G1_MK2200L.Checked = False
        Else
            ctrILowNo_G1_MK2200L.Checked = False
            ctrILowYes_G1_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrILowThreshold_G1_MK2200L.Value = Global_Module.ILowThreshold_G1 / 100.0
        ctrILowDlyType_G1_MK2200L.SelectedIndex = Global_Module.ILowDlyType_G1
        ctrILowIDMTCurve_G1_MK2200L.SelectedIndex = Global_Module.ILowIDMTCurve_G1

        key_pressed = 1
        ctrILowTms_G1_MK2200L.Value = Global_Module.ILowTms_G1 / 100.0
        key_pressed = 1
        ctrILowDly_G1_MK2200L.Value = Global_Module.ILowDly_G1 / 100.0
        If Global_Module.IHighYesNo_G1 = 0 Then
            ctrIHighNo_G1_MK2200L.Checked = True
            ctrIHighYes_G1_MK2200L.Checked = False
        Else
            ctrIHighNo_G1_MK2200L.Checked = False
            ctrIHighYes_G1_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrIHighThreshold_G1_MK2200L.Value = Global_Module.IHighThreshold_G1 / 100.0
        key_pressed = 1
        ctrIHighDly_G1_MK2200L.Value = Global_Module.IHighDly_G1 / 100.0


        If Global_Module.IxHighYesNo_G1 = 0 Then
            ctrIxHighNo_G1_MK2200L.Checked = True
            ctrIxHighYes_G1_MK2200L.Checked = False
        Else
            ctrIxHighNo_G1_MK2200L.Checked = False
            ctrIxHighYes_G1_MK2200L.Checked = True
        End If

        ctrIxHighSample_G1_MK2200L.SelectedIndex = Global_Module.IxHighSample_G1

        key_pressed = 1
        ctrIxHighThreshold_G1_MK2200L.Value = Global_Module.IxHighThreshold_G1 / 100.0
        key_pressed = 1
        ctrIxHighDly_G1_MK2200L.Value = Global_Module.IxHighDly_G1 / 100.0
        If Global_Module.EFLowYesNo_G1 = 0 Then
            ctrEFLowNo_G1_MK2200L.Checked = True
            ctrEFLowYes_G1_MK2200L.Checked = False
        Else
            ctrEFLowNo_G1_MK2200L.Checked = False
            ctrEFLowYes_G1_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrEFLowThreshold_G1_MK2200L.Value = Global_Module.EFLowThreshold_G1 / 100.0
        ctrEFLowDlyType_G1_MK2200L.SelectedIndex = Global_Module.EFLowDlyType_G1
        ctrEFLowIDMTCurve_G1_MK2200L.SelectedIndex = Global_Module.EFLowIDMTCurve_G1

        key_pressed = 1
        ctrEFLowTMS_G1_MK2200L.Value = Global_Module.EFLowTms_G1 / 100.0
        key_pressed = 1
        ctrEFLowDly_G1_MK2200L.Value = Global_Module.EFLowDly_G1 / 100.0
        If Global_Module.EFHighYesNo_G1 = 0 Then
            ctrEFHighNo_G1_MK2200L.Checked = True
            ctrEFHighYes_G1_MK2200L.Checked = False
        Else
            ctrEFHighNo_G1_MK2200L.Checked = False
            ctrEFHighYes_G1_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrEFHighThreshold_G1_MK2200L.Value = Global_Module.EFHighThreshold_G1 / 100.0
        key_pressed = 1
        ctrEFHighDly_G1_MK2200L.Value = Global_Module.EFHighDly_G1 / 100.0
        If Global_Module.ThmlYesNo_G1 = 0 Then
            ctrThmlNo_G1_MK2200L.Checked = True
            ctrThmlYes_G1_MK2200L.Checked = False
        Else
            ctrThmlNo_G1_MK2200L.Checked = False
            ctrThmlYes_G1_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrThmlThreshold_G1_MK2200L.Value = Global_Module.ThmlThreshold_G1 / 100.0
        ' T is unscaled, while k on the next lines is divided by 100; a stored 125 for k shows as
        ' 1.25.
        ctrThml_T_G1_MK2200L.Value = Global_Module.Thml_T_G1
        key_pressed = 1
        ctrThml_k_G1_MK2200L.Value = Global_Module.Thml_k_G1 / 100.0
        ctrThml_Trip_G1_MK2200L.Value = Global_Module.Thml_Trip_G1
        ctrThml_Alrm_G1_MK2200L.Value = Global_Module.Thml_Alrm_G1
        key_pressed = 0

    End Sub

    ''' <summary>
    ''' Group 2 counterpart of the MK2200L group 1 routine. It uses the same sequence of controls,
    ''' scaling and No/Yes rules, but takes its data from the _G2 fields, so the two groups are
    ''' stored separately in Global_Module.
    ''' </summary>
    Private Sub Set_to_Protection_G2_MK2200L()
        If Global_Module.ILowYesNo_G2 = 0 Then
            ctrILowNo_G2_MK2200L.Checked = True
            ctrILowYes_G2_MK2200L.Checked = False
        Else
            ctrILowNo_G2_MK2200L.Checked = False
            ctrILowYes_G2_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrILowThreshold_G2_MK2200L.Value = Global_Module.ILowThreshold_G2 / 100.0
        ctrILowDlyType_G2_MK2200L.SelectedIndex = Global_Module.ILowDlyType_G2
        ctrILowIDMTCurve_G2_MK2200L.SelectedIndex = Global_Module.ILowIDMTCurve_G2

        key_pressed = 1
        ctrILowTms_G2_MK2200L.Value = Global_Module.ILowTms_G2 / 100.0
        key_pressed = 1
        ctrILowDly_G2_MK2200L.Value = Global_Module.ILowDly_G2 / 100.0
        If Global_Module.IHighYesNo_G2 = 0 Then
            ctrIHighNo_G2_MK2200L.Checked = True
            ctrIHighYes_G2_MK2200L.Checked = False
        Else
            ctrIHighNo_G2_MK2200L.Checked = False
            ctrIHighYes_G2_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrIHighThreshold_G2_MK2200L.Value = Global_Module.IHighThreshold_G2 / 100.0
        key_pressed = 1
        ctrIHighDly_G2_MK2200L.Value = Global_Module.IHighDly_G2 / 100.0


        If Global_Module.IxHighYesNo_G2 = 0 Then
            ctrIxHighNo_G2_MK2200L.Checked = True
            ctrIxHighYes_G2_MK2200L.Checked = False
        Else
            ctrIxHighNo_G2_MK2200L.Checked = False
            ctrIxHighYes_G2_MK2200L.Checked = True
        End If

        ' The sample setting is a list index and is taken as stored, with no scaling.
        ctrIxHighSample_G2_MK2200L.SelectedIndex = Global_Module.IxHighSample_G2

        key_pressed = 1
        ctrIxHighThreshold_G2_MK2200L.Value = Global_Module.IxHighThreshold_G2 / 100.0
        key_pressed = 1
        ctrIxHighDly_G2_MK2200L.Value = Global_Module.IxHighDly_G2 / 100.0

        If Global_Module.EFLowYesNo_G2 = 0 Then
            ctrEFLowNo_G2_MK2200L.Checked = True
            ctrEFLowYes_G2_MK2200L.Checked = False
        Else
            ctrEFLowNo_G2_MK2200L.Checked = False
            ctrEFLowYes_G2_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrEFLowThreshold_G2_MK2200L.Value = Global_Module.EFLowThreshold_G2 / 100.0
        ctrEFLowDlyType_G2_MK2200L.SelectedIndex = Global_Module.EFLowDlyType_G2
        ctrEFLowIDMTCurve_G2_MK2200L.SelectedIndex = Global_Module.EFLowIDMTCurve_G2

        key_pressed = 1
        ctrEFLowTms_G2_MK2200L.Value = Global_Module.EFLowTms_G2 / 100.0
        key_pressed = 1
        ctrEFLowDly_G2_MK2200L.Value = Global_Module.EFLowDly_G2 / 100.0

        If Global_Module.EFHighYesNo_G2 = 0 Then
            ctrEFHighNo_G2_MK2200L.Checked = True
            ctrEFHighYes_G2_MK2200L.Checked = False
        Else
            ctrEFHighNo_G2_MK2200L.Checked = False
            ctrEFHighYes_G2_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrEFHighThreshold_G2_MK2200L.Value = Global_Module.EFHighThreshold_G2 / 100.0
        key_pressed = 1
        ctrEFHighDly_G2_MK2200L.Value = Global_Module.EFHighDly_G2 / 100.0
        If Global_Module.ThmlYesNo_G2 = 0 Then
            ctrThmlNo_G2_MK2200L.Checked = True
            ctrThmlYes_G2_MK2200L.Checked = False
        Else
            ctrThmlNo_G2_MK2200L.Checked = False
            ctrThmlYes_G2_MK2200L.Checked = True
        End If
        key_pressed = 1
        ctrThmlThreshold_G2_MK2200L.Value = Global_Module.ThmlThreshold_G2 / 100.0
        ' As in group 1, T, trip and alarm are written unscaled; only the threshold and k are
        ' divided by 100.
        ctrThml_T_G2_MK2200L.Value = Global_Module.Thml_T_G2
        key_pressed = 1
        ctrThml_k_G2_MK2200L.Value = Global_Module.Thml_k_G2 / 100.0
        ctrThml_Trip_G2_MK2200L.Value = Global_Module.Thml_Trip_G2
        ctrThml_Alrm_G2_MK2200L.Value = Global_Module.Thml_Alrm_G2
        key_pressed = 0

    End Sub

    ''' <summary>
    ''' Fills the MK2200L input page for inputs 1 and 2 by unpacking stored integers. Each Func
    ''' value holds the function index in its low seven bits and the input type in bit 7. Each Rst
    ''' and Blk value is a mask that drives a row of check boxes.
    ''' </summary>
    Private Sub Set_to_Input_MK2200L()
        ' Masking with 127 strips the type bit before the rest is used as a list index. For
        ' example, a stored 130 (128 + 2) selects function index 2 and type index 1 below; a
        ' stored 2 selects the same function with type index 0.
        ctrIp1Func_MK2200L.SelectedIndex = Global_Module.Ip1Func And 127

        ' Any value with bit 7 set gives type 1, and anything else gives type 0; only two type
        ' entries are ever selected.
        If (Global_Module.Ip1Func And 128) <> 0 Then
            ctrIp1Type_MK2200L.SelectedIndex = 1
        Else
            ctrIp1Type_MK2200L.SelectedIndex = 0
        End If
        key_pressed = 1
        ' Auxiliary timer and TCS delay are in hundredths, like the protection delays. A stored
        ' 250 shows as 2.5.
        ctrIp1AuxTimer_MK2200L.Value = Global_Module.Ip1AuxTimer / 100.0
        key_pressed = 1
        ctrIp1TCSDly_MK2200L.Value = Global_Module.Ip1TCSDly / 100.0


        ' Ip1Rst uses bit 1 for trip reset and bit 2 for thermal reset; higher bits are not read.
        If (Global_Module.Ip1Rst And 1) <> 0 Then
            ctrIp1RstTrip_MK2200L.Checked = True
        Else
            ctrIp1RstTrip_MK2200L.Checked = False
        End If
        If (Global_Module.Ip1Rst And 2) <> 0 Then
            ctrIp1RstThml_MK2200L.Checked = True
        Else
            ctrIp1RstThml_MK2200L.Checked = False
        End If
        ' Ip1Blk uses the same bit order as CLPUElement: 1 ILow, 2 IHigh, 4 IxHigh, 8 EFLow, 16
        ' EFHigh, 32 Thml. For example, a stored 40 (32 + 8) checks only EFLow and Thml blocking
        ' and clears the rest.
        If (Global_Module.Ip1Blk And 1) <> 0 Then
            ctrIp1BlkILow_MK2200L.Checked = True
        Else
            ctrIp1BlkILow_MK2200L.Checked = False
        End If

        If (Global_Module.Ip1Blk And 2) <> 0 Then
            ctrIp1BlkIHigh_MK2200L.Checked = True
        Else
            ctrIp1BlkIHigh_MK2200L.Checked = False
        End If

        If (Global_Module.Ip1Blk And 4) <> 0 Then
            ctrIp1BlkIxHigh_MK2200L.Checked = True
        Else
            ctrIp1BlkIxHigh_MK2200L.Checked = False
        End If

        If (Global_Module.Ip1Blk And 8) <> 0 Then
            ctrIp1BlkEFLow_MK2200L.Checked = True
        Else
            ctrIp1BlkEFLow_MK2200L.Checked = False
        End If

        If (Global_Module.Ip1Blk And 16) <> 0 Then
            ctrIp1BlkEFHigh_MK2200L.Checked = True
        Else
            ctrIp1BlkEFHigh_MK2200L.Checked = False
        End If

        If (Global_Module.Ip1Blk And 32) <> 0 Then
            ctrIp1BlkThml_MK2200L.Checked = True
        Else
            ctrIp1BlkThml_MK2200L.Checked = False
        End If

        ' Input 2 repeats the decoding used for input 1 exactly, reading the Ip2 fields into the
        ' Ip2 controls. The flag is still 1 from the input 1 delays at this point.
        ctrIp2Func_MK2200L.SelectedIndex = Global_Module.Ip2Func And 127

        If (Global_Module.Ip2Func And 128) <> 0 Then
            ctrIp2Type_MK2200L.SelectedIndex = 1
        Else
            ctrIp2Type_MK2200L.SelectedIndex = 0
        End If
        key_pressed = 1
        ctrIp2AuxTimer_MK2200L.Value = Global_Module.Ip2AuxTimer / 100.0
        key_pressed = 1
        ctrIp2TCSDly_MK2200L.Value = Global_Module.Ip2TCSDly / 100.0
        ' Same reset bits as input 1: 1 for trip, 2 for thermal.
        If (Global_Module.Ip2Rst And 1) <> 0 Then
            ctrIp2RstTrip_MK2200L.Checked = True
        Else
            ctrIp2RstTrip_MK2200L.Checked = False
        End If

        If (Global_Module.Ip2Rst And 2) <> 0 Then
            ctrIp2RstThml_MK2200L.Checked = True
        Else
            ctrIp2RstThml_MK2200L.Checked = False
        End If
        ' Same blocking bits as input 1. A stored 0 clears all six boxes.
        If (Global_Module.Ip2Blk And 1) <> 0 Then
            ctrIp2BlkILow_MK2200L.Checked = True
        Else
            ctrIp2BlkILow_MK2200L.Checked = False
        End If

        If (Global_Module.Ip2Blk And 2) <> 0 Then
            ctrIp2BlkIHigh_MK2200L.Checked = True
        Else
            ctrIp2BlkIHigh_MK2200L.Checked = False
        End If

        If (Global_Module.Ip2Blk And 4) <> 0 Then
            ctrIp2BlkIxHigh_MK2200L.Checked = True
        Else
            ctrIp2BlkIxHigh_MK2200L.Checked = False
        End If

        If (Global_Module.Ip2Blk And 8) <> 0 Then
            ctrIp2BlkEFLow_MK2200L.Checked = True
        Else
            ctrIp2BlkEFLow_MK2200L.Checked = False
        End If

        If (Global_Module.Ip2Blk And 16) <> 0 Then
            ctrIp2BlkEFHigh_MK2200L.Checked = True
        Else
            ctrIp2BlkEFHigh_MK2200L.Checked = False
        End If

        If (Global_Module.Ip2Blk And 32) <> 0 Then
            ctrIp2BlkThml_MK2200L.Checked = True
        Else
            ctrIp2BlkThml_MK2200L.Checked = False
        End If

        ' The flag stays at 1 from the input 2 delays through all the check box updates and only
        ' returns to 0 here.
        key_pressed = 0

    End Sub

#End Region

End Class
