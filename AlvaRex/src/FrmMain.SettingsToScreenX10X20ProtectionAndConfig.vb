' Copies protection and configuration settings held in the form's fields onto the X10 and X20
' screen controls, with one method per group and model, and clamps the X10 configuration and
' sensitivity fields into range. Each Set_to_ method reads fields and writes controls, converting
' stored integers as it goes. On/off flags pick one of a pair of check controls, list positions go
' to SelectedIndex, and scaled integers are divided by 1000 or 100 before display.
' check_setting_limits_X10 changes the fields themselves, so its limits reach the screen only if
' it runs before they are shown.
Imports Janus.Windows.GridEX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '=========
    Public Const TOTAL_ALARM_RCRD As UInt32 = 30
    Public Const TOTAL_FAULT_RCRD As UInt32 = 50
    ''' <summary>
    ''' Single-bit masks for bits 13, 14 and 15, worth 8192, 16384 and 32768.
    ''' </summary>
    Public Const MASK_BIT13 As UInt32 = &H2000
    Public Const MASK_BIT14 As UInt32 = &H4000
    Public Const MASK_BIT15 As UInt32 = &H8000

    '=========
    Private key_pressed As Integer 'Event Happend it self.

#Region " Protection "
#End Region

    ''' <summary>
    ''' Fills both X10 ports of group 2 in the same pattern. Each Yes/No or Manual/Auto pair is
    ''' written from a 0/1 field, and both controls are set so exactly one is checked. Any other
    ''' stored value leaves both controls as they were.
    ''' </summary>
    Private Sub Set_to_Protection_G2_X10()
        'GROUP-2 Port-1
        If LeakageYesNo_G2_P1 = 0 Then
            ctrLeakageNo_G2_P1_X10.Checked = True
            ctrLeakageYes_G2_P1_X10.Checked = False
        ElseIf LeakageYesNo_G2_P1 = 1 Then
            ctrLeakageNo_G2_P1_X10.Checked = False
            ctrLeakageYes_G2_P1_X10.Checked = True
        End If

        If InTripReset_G2_P1 = 0 Then
            ctrInTripResetManual_G2_P1_X10.Checked = True
            ctrInTripResetAuto_G2_P1_X10.Checked = False
        ElseIf InTripReset_G2_P1 = 1 Then
            ctrInTripResetManual_G2_P1_X10.Checked = False
            ctrInTripResetAuto_G2_P1_X10.Checked = True
        End If
        key_pressed = 1
        ' Sensitivity is held in thousandths and written as the list's text, so 30 shows as 0.03 and
        ' 1500 as 1.50. The number is formatted with the current culture's decimal separator.
        cboSensitivity_G2_P1_X10.Text = Format(Sensitivity_G2_P1 / 1000, TwoDecimal)
        key_pressed = 1
        ' TimeDelay is held in thousandths, and the quotient becomes the text with no fixed
        ' decimals, so 2500 shows as 2.5 and 3000 as 3.
        nudTimeDelay_G2_P1_X10.Text = TimeDelay_G2_P1 / 1000
        If Alarm_G2_P1 = 0 Then
            ctrAlarmNo_G2_P1_X10.Checked = True
            ctrAlarmYes_G2_P1_X10.Checked = False
        ElseIf Alarm_G2_P1 = 1 Then
            ctrAlarmNo_G2_P1_X10.Checked = False
            ctrAlarmYes_G2_P1_X10.Checked = True
        End If
        If AlarmReset_G2_P1 = 0 Then
            ctrAlarmResetNo_G2_P1_X10.Checked = True
            ctrAlarmResetYes_G2_P1_X10.Checked = False
        ElseIf AlarmReset_G2_P1 = 1 Then
            ctrAlarmResetNo_G2_P1_X10.Checked = False
            ctrAlarmResetYes_G2_P1_X10.Checked = True
        End If
        key_pressed = 1
        ' The alarm threshold goes into the list's text as stored, with no scaling.
        cboThreshold_G2_P1_X10.Text = AlarmThreshold_G2_P1
        ' The flag is cleared between the two ports, and each port raises it again before its own
        ' writes.
        key_pressed = 0

        'GROUP-2 Port-2
        If LeakageYesNo_G2_P2 = 0 Then
            ctrLeakageNo_G2_P2_X10.Checked = True
            ctrLeakageYes_G2_P2_X10.Checked = False
        ElseIf LeakageYesNo_G2_P2 = 1 Then
            ctrLeakageNo_G2_P2_X10.Checked = False
            ctrLeakageYes_G2_P2_X10.Checked = True
        End If

        If InTripReset_G2_P2 = 0 Then
            ctrInTripResetManual_G2_P2_X10.Checked = True
            ctrInTripResetAuto_G2_P2_X10.Checked = False
        ElseIf InTripReset_G2_P2 = 1 Then
            ctrInTripResetManual_G2_P2_X10.Checked = False
            ctrInTripResetAuto_G2_P2_X10.Checked = True
        End If
        key_pressed = 1
        cboSensitivity_G2_P2_X10.Text = Format(Sensitivity_G2_P2 / 1000, TwoDecimal)
        key_pressed = 1
        nudTimeDelay_G2_P2_X10.Text = TimeDelay_G2_P2 / 1000
        If Alarm_G2_P2 = 0 Then
            ctrAlarmNo_G2_P2_X10.Checked = True
            ctrAlarmYes_G2_P2_X10.Checked = False
        ElseIf Alarm_G2_P2 = 1 Then
            ctrAlarmNo_G2_P2_X10.Checked = False
            ctrAlarmYes_G2_P2_X10.Checked = True
        End If
        If AlarmReset_G2_P2 = 0 Then
            ctrAlarmResetNo_G2_P2_X10.Checked = True
            ctrAlarmResetYes_G2_P2_X10.Checked = False
        ElseIf AlarmReset_G2_P2 = 1 Then
            ctrAlarmResetNo_G2_P2_X10.Checked = False
            ctrAlarmResetYes_G2_P2_X10.Checked = True
        End If
        key_pressed = 1
        cboThreshold_G2_P2_X10.Text = AlarmThreshold_G2_P2

        key_pressed = 0
    End Sub
    ''' <summary>
    ''' Unlike the X10 pairs, the EF low and high switches here treat any nonzero value as Yes, so
    ''' only 0 selects No.
    ''' </summary>
    Private Sub Set_to_Protection_G2_X20()
        'GROUP-2 EFLowYesNo
        If EFLowYesNo_G2 = 0 Then
            ctrEFLowNo_G2_X20.Checked = True
            ctrEFLowYes_G2_X20.Checked = False
        Else
            ctrEFLowNo_G2_X20.Checked = False
            ctrEFLowYes_G2_X20.Checked = True
        End If
        'GROUP-2 EFLowThreshold
        key_pressed = 1
        ' X20 thresholds, time multipliers and delays are held in hundredths: 150 becomes 1.5 on
        ' the control.
        ctrEFLowThreshold_G2_X20.Value = EFLowThreshold_G2 / 100
        'GROUP-2 EFLowDlyType
        ctrEFLowDlyType_G2_X20.SelectedIndex = EFLowDlyType_G2
        ' The IDMT curve, like the delay type above it, is a stored list position written straight
        ' to SelectedIndex, and nothing in this file clamps either one.
        ctrEFLowIDMTCurve_G2_X20.SelectedIndex = EFLowIDMTCurve_G2

        key_pressed = 1
        ctrEFLowTms_G2_X20.Value = EFLowTms_G2 / 100

        key_pressed = 1
        ctrEFLowDly_G2_X20.Value = EFLowDly_G2 / 100

        'GROUP-2 EFHighDly_G2_X20
        If EFHighYesNo_G2 = 0 Then
            ctrEFHighNo_G2_X20.Checked = True
            ctrEFHighYes_G2_X20.Checked = False
        Else
            ctrEFHighNo_G2_X20.Checked = False
            ctrEFHighYes_G2_X20.Checked = True
        End If

        key_pressed = 1
        ctrEFHighThreshold_G2_X20.Value = EFHighThreshold_G2 / 100

        key_pressed = 1
        ctrEFHighDly_G2_X20.Value = EFHighDly_G2 / 100

        key_pressed = 0
    End Sub
    ''' <summary>
    ''' Does the same job as the group 2 method for group 1's two X10 ports, with the same 0/1 pair
    ''' handling, the same division by 1000 and the same flag clearing between ports.
    ''' </summary>
    Private Sub Set_to_Protection_G1_X10()
        'GROUP-1 Port-1
        If LeakageYesNo_G1_P1 = 0 Then
            ctrLeakageNo_G1_P1_X10.Checked = True
            ctrLeakageYes_G1_P1_X10.Checked = False
        ElseIf LeakageYesNo_G1_P1 = 1 Then
            ctrLeakageNo_G1_P1_X10.Checked = False
            ctrLeakageYes_G1_P1_X10.Checked = True
        End If
        If InTripReset_G1_P1 = 0 Then
            ctrInTripResetManual_G1_P1_X10.Checked = True
            ctrInTripResetAuto_G1_P1_X10.Checked = False
        ElseIf InTripReset_G1_P1 = 1 Then
            ctrInTripResetManual_G1_P1_X10.Checked = False
            ctrInTripResetAuto_G1_P1_X10.Checked = True
        End If
        key_pressed = 1
        cboSensitivity_G1_P1_X10.Text = Format(Sensitivity_G1_P1 / 1000, TwoDecimal)
        key_pressed = 1
        nudTimeDelay_G1_P1_X10.Text = TimeDelay_G1_P1 / 1000
        If Alarm_G1_P1 = 0 Then
            ctrAlarmNo_G1_P1_X10.Checked = True
            ctrAlarmYes_G1_P1_X10.Checked = False
        ElseIf Alarm_G1_P1 = 1 Then
            ctrAlarmNo_G1_P1_X10.Checked = False
            ctrAlarmYes_G1_P1_X10.Checked = True
        End If
        If AlarmReset_G1_P1 = 0 Then
            ctrAlarmResetNo_G1_P1_X10.Checked = True
            ctrAlarmResetYes_G1_P1_X10.Checked = False
        ElseIf AlarmReset_G1_P1 = 1 Then
            ctrAlarmResetNo_G1_P1_X10.Checked = False
            ctrAlarmResetYes_G1_P1_X10.Checked = True
        End If
        key_pressed = 1
        cboThreshold_G1_P1_X10.Text = AlarmThreshold_G1_P1

        key_pressed = 0

        'GROUP-1 Port-2
        If LeakageYesNo_G1_P2 = 0 Then
            ctrLeakageNo_G1_P2_X10.Checked = True
            ctrLeakageYes_G1_P2_X10.Checked = False
        ElseIf LeakageYesNo_G1_P2 = 1 Then
            ctrLeakageNo_G1_P2_X10.Checked = False
            ctrLeakageYes_G1_P2_X10.Checked = True
        End If
        If InTripReset_G1_P2 = 0 Then
            ctrInTripResetManual_G1_P2_X10.Checked = True
            ctrInTripResetAuto_G1_P2_X10.Checked = False
        ElseIf InTripReset_G1_P2 = 1 Then
            ctrInTripResetManual_G1_P2_X10.Checked = False
            ctrInTripResetAuto_G1_P2_X10.Checked = True
        End If
        key_pressed = 1
        cboSensitivity_G1_P2_X10.Text = Format(Sensitivity_G1_P2 / 1000, TwoDecimal)
        key_pressed = 1
        nudTimeDelay_G1_P2_X10.Text = TimeDelay_G1_P2 / 1000
        If Alarm_G1_P2 = 0 Then
            ctrAlarmNo_G1_P2_X10.Checked = True
            ctrAlarmYes_G1_P2_X10.Checked = False
        ElseIf Alarm_G1_P2 = 1 Then
            ctrAlarmNo_G1_P2_X10.Checked = False
            ctrAlarmYes_G1_P2_X10.Checked = True
        End If
        If AlarmReset_G1_P2 = 0 Then
            ctrAlarmResetNo_G1_P2_X10.Checked = True
            ctrAlarmResetYes_G1_P2_X10.Checked = False
        ElseIf AlarmReset_G1_P2 = 1 Then
            ctrAlarmResetNo_G1_P2_X10.Checked = False
            ctrAlarmResetYes_G1_P2_X10.Checked = True
        End If
        key_pressed = 1
        cboThreshold_G1_P2_X10.Text = AlarmThreshold_G1_P2

        key_pressed = 0
    End Sub
    ''' <summary>
    ''' Does the same job as the group 2 X20 method for group 1: any nonzero switch value means Yes,
    ''' and values in hundredths are divided by 100.
    ''' </summary>
    Private Sub Set_to_Protection_G1_X20()
        'GROUP-1 EFLowYesNo
        If EFLowYesNo_G1 = 0 Then
            ctrEFLowNo_G1_X20.Checked = True
            ctrEFLowYes_G1_X20.Checked = False
        Else
            ctrEFLowNo_G1_X20.Checked = False
            ctrEFLowYes_G1_X20.Checked = True
        End If
        'GROUP-1 EFLowThreshold
        key_pressed = 1
        ctrEFLowThreshold_G1_X20.Value = EFLowThreshold_G1 / 100
        'GROUP-1 EFLowDlyType
        ctrEFLowDlyType_G1_X20.SelectedIndex = EFLowDlyType_G1
        ctrEFLowIDMTCurve_G1_X20.SelectedIndex = EFLowIDMTCurve_G1

        key_pressed = 1
        ctrEFLowTMS_G1_X20.Value = EFLowTms_G1 / 100

        key_pressed = 1
        ctrEFLowDly_G1_X20.Value = EFLowDly_G1 / 100

        'GROUP-1 EFHighDly_G1_X20
        If EFHighYesNo_G1 = 0 Then
            ctrEFHighNo_G1_X20.Checked = True
            ctrEFHighYes_G1_X20.Checked = False
        Else
            ctrEFHighNo_G1_X20.Checked = False
            ctrEFHighYes_G1_X20.Checked = True
        End If

        key_pressed = 1
        ctrEFHighThreshold_G1_X20.Value = EFHighThreshold_G1 / 100

        key_pressed = 1
        ctrEFHighDly_G1_X20.Value = EFHighDly_G1 / 100

        key_pressed = 0
    End Sub


    ''' <summary>
    ''' The configuration fields are shared with the X20 method. Here each list position is written
    ''' directly, so it must already be below the list's item count, which is what
    ''' check_setting_limits_X10 enforces.
    ''' </summary>
    Private Sub Set_to_Configuration_X10()
        ctrFreq_X10.SelectedIndex = Freq
        ctrCurr_X10.SelectedIndex = Current

        key_pressed = 1
        ' Only a SynTime of exactly 1 ticks the box; 0 or any other value clears it.
        If SynTime = 1 Then ctrSynTime_X10.Checked = True Else ctrSynTime_X10.Checked = False

        ctrDateFormat_X10.SelectedIndex = DateFormat
        ctrTimeFormat_X10.SelectedIndex = TimeFormat
        ctrChangeGrp_X10.SelectedIndex = ChangeGrp
        ctrSettingGrp_X10.SelectedIndex = SettingGrp
        ctrLCDOnTime_X10.Value = LCDOnTime
        ctrLCDBrightness_X10.SelectedIndex = LCDBrightness
        ctrRstScroll_X10.SelectedIndex = RstScroll

    End Sub
    ''' <summary>
    ''' Reuses the shared frequency, date, time, group, LCD and scroll fields for the X20 screen. It
    ''' adds the time window, ECT primary and cold-load pickup values, none of which are clamped in
    ''' this file.
    ''' </summary>
    Private Sub Set_to_Configuration_X20()
        ctrFreq_X20.SelectedIndex = Freq
        ctrTimeWindow_X20.Value = TimeWindow

        key_pressed = 1
        ctrECTPri_X20.Value = ECTPri

        If SynTime = 1 Then ctrSynTime_X20.Checked = True Else ctrSynTime_X20.Checked = False

        ctrDateFormat_X20.SelectedIndex = DateFormat
        ctrTimeFormat_X20.SelectedIndex = TimeFormat
        ctrChangeGrp_X20.SelectedIndex = ChangeGrp
        ctrSettingGrp_X20.SelectedIndex = SettingGrp
        ctrLCDOnTime_X20.Value = LCDOnTime
        ctrLCDBrightness_X20.SelectedIndex = LCDBrightness
        ctrRstScroll_X20.SelectedIndex = RstScroll
        '=============================================
        'CLPU
        key_pressed = 0
        ' CLPULevel is written unscaled, while the delay below is held in hundredths.
        ctrCLPULevel_X20.Value = CLPULevel

        key_pressed = 1
        ' With CLPUDelay = 250, the control receives 2.5.
        ctrCLPUDelay_X20.Value = CLPUDelay / 100.0

        key_pressed = 0
        '4	Ie_F low	0	Ie_F low element
        If CLPUElement And 2 ^ 3 Then
            ' CLPUElement is treated as a bit field. And with 2 ^ 3 keeps the bit worth 8, and And
            ' with 2 ^ 4 keeps the bit worth 16, and any nonzero result counts as True. With
            ' CLPUElement = 24 both boxes are ticked; with 8, only the low one is.
            ctrCLPU_IEFLow_X20.Checked = True
        Else
            ctrCLPU_IEFLow_X20.Checked = False
        End If
        '5	Ie_F high	0	Ie_F high element
        If CLPUElement And 2 ^ 4 Then
            ctrCLPU_IEFHigh_X20.Checked = True
        Else
            ctrCLPU_IEFHigh_X20.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Clamps the shared configuration fields and the four X10 sensitivities in place, changing the
    ''' stored values rather than the controls. List positions are checked only against the upper
    ''' end, so a negative index passes through unchanged.
    ''' </summary>
    Private Sub check_setting_limits_X10()
        ' For a list with 3 items, any Freq of 3 or more becomes 2, the last valid SelectedIndex.
        If Freq >= ctrFreq_X10.Items.Count Then Freq = ctrFreq_X10.Items.Count - 1
        ' Current is capped at 1 by a fixed number rather than by its list's item count.
        If Current > 1 Then Current = 1
        '=============================================
        If DateFormat >= ctrDateFormat_X10.Items.Count Then DateFormat = ctrDateFormat_X10.Items.Count - 1
        If TimeFormat >= ctrTimeFormat_X10.Items.Count Then TimeFormat = ctrTimeFormat_X10.Items.Count - 1
        If ChangeGrp >= ctrChangeGrp_X10.Items.Count Then ChangeGrp = ctrChangeGrp_X10.Items.Count - 1
        If SettingGrp >= ctrSettingGrp_X10.Items.Count Then SettingGrp = ctrSettingGrp_X10.Items.Count - 1
        ' LCDOnTime is the one field held between both the control's Minimum and its Maximum.
        If LCDOnTime < ctrLCDOnTime_X10.Minimum Then LCDOnTime = ctrLCDOnTime_X10.Minimum
        If LCDOnTime > ctrLCDOnTime_X10.Maximum Then LCDOnTime = ctrLCDOnTime_X10.Maximum
        If LCDBrightness >= ctrLCDBrightness_X10.Items.Count Then LCDBrightness = ctrLCDBrightness_X10.Items.Count - 1
        If RstScroll >= ctrRstScroll_X10.Items.Count Then RstScroll = ctrRstScroll_X10.Items.Count - 1
        '=============================================


        '=============================================
        'Check the PROTECTION here.
        If Sensitivity_G1_P1 < TOTAL_ALARM_RCRD Then Sensitivity_G1_P1 = TOTAL_ALARM_RCRD
        ' Together with the P1 line above, any group 1 or group 2 sensitivity below
        ' TOTAL_ALARM_RCRD (30) is raised to 30, which the sensitivity list shows as 0.03.
        If Sensitivity_G1_P2 < TOTAL_ALARM_RCRD Then Sensitivity_G1_P2 = TOTAL_ALARM_RCRD

        If Sensitivity_G2_P1 < TOTAL_ALARM_RCRD Then Sensitivity_G2_P1 = TOTAL_ALARM_RCRD
        If Sensitivity_G2_P2 < TOTAL_ALARM_RCRD Then Sensitivity_G2_P2 = TOTAL_ALARM_RCRD
        '=============================================
    End Sub
End Class
