' Copies what the settings screen's controls show into the setting fields, so that a later save
' works from those fields and not from the controls. Check boxes become 0/1 flags or single bits
' in mask fields, and combo boxes give their selected index. Numeric entries are scaled to
' integers: by 100 in most places and by 1000 for the X10 group sensitivities and delays. Only
' save_X20 chains the steps. It fills the configuration, both protection groups, the inputs and
' the outputs, and only then calls save_file, so every X20 field is current before the file is
' written.
Imports Dorlaria.Common.Util
Imports System.IO
Imports System.IO.Ports
Imports AlvaRex.Global_Module

Partial Public Class FrmMain

#Region "Set X12"

    ''' <summary>
    ''' Each output keeps a link mask in which every check box owns one bit. The bit is ORed in when
    ''' the box is checked and ANDed out with the complementary mask when it is not, so bits with no
    ''' check box here keep their earlier value. Bits run from &amp;H1 (ILow) to &amp;H80 (Aux2),
    ''' then &amp;H100 TCS, &amp;H200 Dmd and &amp;H400 Control.
    ''' </summary>
    Private Sub Output_to_Set_X30()
        'Output // Set (X3.0)
        '''''''''''''''''''''''''''''''''''''
        Op1Rst = ctrOp1Rst_X30.SelectedIndex

        If ctrOp1ILow_X30.Checked = True Then
            Op1Link = Op1Link Or &H1
        Else
            ' The AND mask has every bit set except bit 0, so only the ILow bit is cleared; each
            ' mask below clears just its own bit in the same way.
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFFE
        End If

        If ctrOp1IHigh_X30.Checked = True Then
            Op1Link = Op1Link Or &H2
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFFD
        End If

        If ctrOp1IxHigh_X30.Checked = True Then
            Op1Link = Op1Link Or &H4
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFFB
        End If

        If ctrOp1EFLow_X30.Checked = True Then
            Op1Link = Op1Link Or &H8
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFF7
        End If

        If ctrOp1EFHigh_X30.Checked = True Then
            Op1Link = Op1Link Or &H10
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFEF
        End If

        If ctrOp1Thml_X30.Checked = True Then
            Op1Link = Op1Link Or &H20
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFDF
        End If

        If ctrOp1Aux1_X30.Checked = True Then
            Op1Link = Op1Link Or &H40
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFFBF
        End If

        If ctrOp1Aux2_X30.Checked = True Then
            Op1Link = Op1Link Or &H80
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFF7F
        End If

        ' Output 1 has no TCS or Dmd check box, so bits &H100 and &H200 of Op1Link stay as they
        ' were.
        If ctrOp1Control_X30.Checked = True Then
            Op1Link = Op1Link Or &H400
        Else
            Op1Link = Op1Link And &HFFFFFFFFFFFFFBFF
        End If

        Op2Func = ctrOp2Func_X30.SelectedIndex
        Op2Rst = ctrOp2Rst_X30.SelectedIndex

        If ctrOp2ILow_X30.Checked = True Then
            Op2Link = Op2Link Or &H1
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFFE
        End If

        If ctrOp2IHigh_X30.Checked = True Then
            Op2Link = Op2Link Or &H2
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFFD
        End If

        If ctrOp2IxHigh_X30.Checked = True Then
            Op2Link = Op2Link Or &H4
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFFB
        End If

        If ctrOp2EFLow_X30.Checked = True Then
            Op2Link = Op2Link Or &H8
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFF7
        End If

        If ctrOp2EFHigh_X30.Checked = True Then
            Op2Link = Op2Link Or &H10
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFEF
        End If

        If ctrOp2Thml_X30.Checked = True Then
            Op2Link = Op2Link Or &H20
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFDF
        End If

        If ctrOp2Aux1_X30.Checked = True Then
            Op2Link = Op2Link Or &H40
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFFBF
        End If

        If ctrOp2Aux2_X30.Checked = True Then
            Op2Link = Op2Link Or &H80
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFF7F
        End If

        If ctrOp2TCS_X30.Checked = True Then
            Op2Link = Op2Link Or &H100
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFEFF
        End If

        If ctrOp2Dmd_X30.Checked = True Then
            Op2Link = Op2Link Or &H200
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFDFF
        End If

        If ctrOp2Control_X30.Checked = True Then
            Op2Link = Op2Link Or &H400
        Else
            Op2Link = Op2Link And &HFFFFFFFFFFFFFBFF
        End If

        ' The delay is scaled by 100 to an integer, so a control value of 0.35 is stored as 35.
        Op2CBFP_Dly = ctrOp2CBFP_Dly_X30.Value * 100

        ' Stored as a separate 1 or 0 field, not as a bit in the link mask.
        If ctrOp2CBFP_InclAux_X30.Checked = True Then
            Op2CBFP_InclAux = 1
        Else
            Op2CBFP_InclAux = 0
        End If

        Op3Func = ctrOp3Func_X30.SelectedIndex
        Op3Rst = ctrOp3Rst_X30.SelectedIndex

        ' Output 3 has no ILow, IHigh, IxHigh, Thml or Dmd boxes, so bits &H1, &H2, &H4, &H20 and
        ' &H200 of Op3Link are left untouched.
        If ctrOp3EFLow_X30.Checked = True Then
            Op3Link = Op3Link Or &H8
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFF7
        End If

        If ctrOp3EFHigh_X30.Checked = True Then
            Op3Link = Op3Link Or &H10
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFEF
        End If

        If ctrOp3Aux1_X30.Checked = True Then
            Op3Link = Op3Link Or &H40
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFFBF
        End If

        If ctrOp3Aux2_X30.Checked = True Then
            Op3Link = Op3Link Or &H80
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFF7F
        End If

        If ctrOp3TCS_X30.Checked = True Then
            Op3Link = Op3Link Or &H100
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFEFF
        End If

        If ctrOp3Control_X30.Checked = True Then
            Op3Link = Op3Link Or &H400
        Else
            Op3Link = Op3Link And &HFFFFFFFFFFFFFBFF
        End If

        ' Same scaling by 100 as the output 2 delay.
        Op3CBFP_Dly = ctrOp3CBFP_Dly_X30.Value * 100

        If ctrOp3CBFP_InclAux_X30.Checked = True Then
            Op3CBFP_InclAux = 1
        Else
            Op3CBFP_InclAux = 0
        End If

        Op4Func = ctrOp4Func_X30.SelectedIndex
        Op4Rst = ctrOp4Rst_X30.SelectedIndex

        ' Output 4 uses the same six bits as output 3; its other bits are kept.
        If ctrOp4EFLow_X30.Checked = True Then
            Op4Link = Op4Link Or &H8
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFF7
        End If

        If ctrOp4EFHigh_X30.Checked = True Then
            Op4Link = Op4Link Or &H10
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFEF
        End If

        If ctrOp4Aux1_X30.Checked = True Then
            Op4Link = Op4Link Or &H40
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFFBF
        End If

        If ctrOp4Aux2_X30.Checked = True Then
            Op4Link = Op4Link Or &H80
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFF7F
        End If

        If ctrOp4TCS_X30.Checked = True Then
            Op4Link = Op4Link Or &H100
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFEFF
        End If

        If ctrOp4Control_X30.Checked = True Then
            Op4Link = Op4Link Or &H400
        Else
            Op4Link = Op4Link And &HFFFFFFFFFFFFFBFF
        End If

        Op4CBFP_Dly = ctrOp4CBFP_Dly_X30.Value * 100

        If ctrOp4CBFP_InclAux_X30.Checked = True Then
            Op4CBFP_InclAux = 1
        Else
            Op4CBFP_InclAux = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills every X20 setting field from the screen, then writes the file and reports the result
    ''' in the status area. The fill steps must all run before save_file so that it sees the current
    ''' values.
    ''' </summary>
    Private Sub save_X20()
        ' Configuration
        Configuration_to_Set_X20()

        ' Group 1 and 2 setting
        Protection_G1_to_Set_X20()
        Protection_G2_to_Set_X20()

        ' Input 1-8
        Input_to_Set_X20()

        ' Output
        Output_to_Set_X20()

        ' A return of 1 means the save succeeded and 0 means it failed; any other value shows no
        ' status message.
        Select Case save_file()
            Case 1
                Show_Status1("File Saving OK", status_read_comm)
            Case 0
                Show_Status1("File Saving Error", status_read_comm_fault)
        End Select
    End Sub

#End Region

#Region "Set"

    ''' <summary>
    ''' Frequency, current, formats, group choice and display options are stored as combo box
    ''' indexes, so the order of each list's items defines the stored code. The sync check box
    ''' becomes 1 or 0.
    ''' </summary>
    Private Sub Configuration_to_Set_X10()
        ' Configuration
        Freq = ctrFreq_X10.SelectedIndex
        Current = ctrCurr_X10.SelectedIndex
        If ctrSynTime_X10.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If

        DateFormat = ctrDateFormat_X10.SelectedIndex
        TimeFormat = ctrTimeFormat_X10.SelectedIndex
        ChangeGrp = ctrChangeGrp_X10.SelectedIndex
        SettingGrp = ctrSettingGrp_X10.SelectedIndex
        LCDOnTime = ctrLCDOnTime_X10.Value
        LCDBrightness = ctrLCDBrightness_X10.SelectedIndex
        RstScroll = ctrRstScroll_X10.SelectedIndex
    End Sub

    ''' <summary>
    ''' Same as the X10 configuration, plus TimeWindow, ECTPri and the CLPU level, delay and element
    ''' mask.
    ''' </summary>
    Private Sub Configuration_to_Set_X20()
        ' Configuration
        Freq = ctrFreq_X20.SelectedIndex
        TimeWindow = ctrTimeWindow_X20.Value
        ECTPri = ctrECTPri_X20.Value
        If ctrSynTime_X20.Checked = True Then
            SynTime = 1
        Else
            SynTime = 0
        End If

        DateFormat = ctrDateFormat_X20.SelectedIndex
        TimeFormat = ctrTimeFormat_X20.SelectedIndex
        ChangeGrp = ctrChangeGrp_X20.SelectedIndex
        SettingGrp = ctrSettingGrp_X20.SelectedIndex
        LCDOnTime = ctrLCDOnTime_X20.Value
        LCDBrightness = ctrLCDBrightness_X20.SelectedIndex
        RstScroll = ctrRstScroll_X20.SelectedIndex
        CLPULevel = ctrCLPULevel_X20.Value
        ' The delay is scaled by 100, so a control value of 2.5 gives 250.
        CLPUDelay = ctrCLPUDelay_X20.Value * 100

        ' CLPUElement uses &H8 and &H10, the same positions as the EFLow and EFHigh bits in the
        ' output link masks; its other bits are kept.
        If ctrCLPU_IEFLow_X20.Checked = True Then
            CLPUElement = CLPUElement Or &H8
        Else
            CLPUElement = CLPUElement And &HFFFFFFFFFFFFFFF7
        End If

        If ctrCLPU_IEFHigh_X20.Checked = True Then
            CLPUElement = CLPUElement Or &H10
        Else
            CLPUElement = CLPUElement And &HFFFFFFFFFFFFFFEF
        End If
    End Sub

    ''' <summary>
    ''' For both phases of group 1, the "No" and "Manual" controls map inversely: checked gives 0
    ''' and unchecked gives 1.
    ''' </summary>
    Private Sub Protection_G1_to_Set_X10()
        ' Status
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Phase 1 and 2
        If ctrLeakageNo_G1_P1_X10.Checked = True Then
            LeakageYesNo_G1_P1 = 0
        Else
            LeakageYesNo_G1_P1 = 1
        End If

        If ctrInTripResetManual_G1_P1_X10.Checked = True Then
            InTripReset_G1_P1 = 0
        Else
            InTripReset_G1_P1 = 1
        End If

        ' The text goes through CDbl and is multiplied by 1000, so "0.03" becomes 30. Empty or
        ' non-numeric text makes CDbl throw an InvalidCastException, and the fields after it in
        ' this routine are then not assigned.
        Sensitivity_G1_P1 = CDbl(cboSensitivity_G1_P1_X10.Text) * 1000
        TimeDelay_G1_P1 = CDbl(nudTimeDelay_G1_P1_X10.Text) * 1000

        If ctrAlarmNo_G1_P1_X10.Checked = True Then
            Alarm_G1_P1 = 0
        Else
            Alarm_G1_P1 = 1
        End If

        If ctrAlarmResetNo_G1_P1_X10.Checked = True Then
            AlarmReset_G1_P1 = 0
        Else
            AlarmReset_G1_P1 = 1
        End If

        ' Empty threshold text is stored as 0. Otherwise Convert.ToUInt32 parses the text, and a
        ' negative or non-numeric entry throws an OverflowException or a FormatException.
        If cboThreshold_G1_P1_X10.Text = String.Empty Then
            AlarmThreshold_G1_P1 = 0
        Else
            AlarmThreshold_G1_P1 = Convert.ToUInt32(cboThreshold_G1_P1_X10.Text)
        End If

        If ctrLeakageNo_G1_P2_X10.Checked = True Then
            LeakageYesNo_G1_P2 = 0
        Else
            LeakageYesNo_G1_P2 = 1
        End If

        If ctrInTripResetManual_G1_P2_X10.Checked = True Then
            InTripReset_G1_P2 = 0
        Else
            InTripReset_G1_P2 = 1
        End If

        ' Phase 2 gets the same x1000 scaling, with the same failure on empty or non-numeric text.
        Sensitivity_G1_P2 = CDbl(cboSensitivity_G1_P2_X10.Text) * 1000
        TimeDelay_G1_P2 = CDbl(nudTimeDelay_G1_P2_X10.Text) * 1000

        If ctrAlarmNo_G1_P2_X10.Checked = True Then
            Alarm_G1_P2 = 0
        Else
            Alarm_G1_P2 = 1
        End If

        If ctrAlarmResetNo_G1_P2_X10.Checked = True Then
            AlarmReset_G1_P2 = 0
        Else
            AlarmReset_G1_P2 = 1
        End If

        If cboThreshold_G1_P2_X10.Text = String.Empty Then
            AlarmThreshold_G1_P2 = 0
        Else
            AlarmThreshold_G1_P2 = Convert.ToUInt32(cboThreshold_G1_P2_X10.Text)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same inverse flag mapping, x1000 scaling and empty-threshold rule as group 1,
    ''' using the group 2 controls and fields.
    ''' </summary>
    Private Sub Protection_G2_to_Set_X10()
        ' Status
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Phase 1 and 2

        If ctrLeakageNo_G2_P1_X10.Checked = True Then
            LeakageYesNo_G2_P1 = 0
        Else
            LeakageYesNo_G2_P1 = 1
        End If

        If ctrInTripResetManual_G2_P1_X10.Checked = True Then
            InTripReset_G2_P1 = 0
        Else
            InTripReset_G2_P1 = 1
        End If

        Sensitivity_G2_P1 = CDbl(cboSensitivity_G2_P1_X10.Text) * 1000
        TimeDelay_G2_P1 = CDbl(nudTimeDelay_G2_P1_X10.Text) * 1000

        If ctrAlarmNo_G2_P1_X10.Checked = True Then
            Alarm_G2_P1 = 0
        Else
            Alarm_G2_P1 = 1
        End If

        If ctrAlarmResetNo_G2_P1_X10.Checked = True Then
            AlarmReset_G2_P1 = 0
        Else
            AlarmReset_G2_P1 = 1
        End If

        If cboThreshold_G2_P1_X10.Text = String.Empty Then
            AlarmThreshold_G2_P1 = 0
        Else
            AlarmThreshold_G2_P1 = Convert.ToUInt32(cboThreshold_G2_P1_X10.Text)
        End If

        If ctrLeakageNo_G2_P2_X10.Checked = True Then
            LeakageYesNo_G2_P2 = 0
        Else
            LeakageYesNo_G2_P2 = 1
        End If

        If ctrInTripResetManual_G2_P2_X10.Checked = True Then
            InTripReset_G2_P2 = 0
        Else
            InTripReset_G2_P2 = 1
        End If

        Sensitivity_G2_P2 = CDbl(cboSensitivity_G2_P2_X10.Text) * 1000
        TimeDelay_G2_P2 = CDbl(nudTimeDelay_G2_P2_X10.Text) * 1000

        If ctrAlarmNo_G2_P2_X10.Checked = True Then
            Alarm_G2_P2 = 0
        Else
            Alarm_G2_P2 = 1
        End If

        If ctrAlarmResetNo_G2_P2_X10.Checked = True Then
            AlarmReset_G2_P2 = 0
        Else
            AlarmReset_G2_P2 = 1
        End If

        If cboThreshold_G2_P2_X10.Text = String.Empty Then
            AlarmThreshold_G2_P2 = 0
        Else
            AlarmThreshold_G2_P2 = Convert.ToUInt32(cboThreshold_G2_P2_X10.Text)
        End If
    End Sub

    ''' <summary>
    ''' Earth fault low and high for group 1. A checked "No" gives 0 and otherwise 1. Thresholds,
    ''' TMS and delays are scaled by 100, so a threshold of 0.2 becomes 20. Delay type and IDMT
    ''' curve are list indexes.
    ''' </summary>
    Private Sub Protection_G1_to_Set_X20()
        ' Earth Fault Low

        If ctrEFLowNo_G1_X20.Checked = True Then
            EFLowYesNo_G1 = 0
        Else
            EFLowYesNo_G1 = 1
        End If

        EFLowThreshold_G1 = ctrEFLowThreshold_G1_X20.Value * 100

        EFLowDlyType_G1 = ctrEFLowDlyType_G1_X20.SelectedIndex
        EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_X20.SelectedIndex
        EFLowTms_G1 = ctrEFLowTMS_G1_X20.Value * 100
        EFLowDly_G1 = ctrEFLowDly_G1_X20.Value * 100

        ' Earth Fault High

        If ctrEFHighNo_G1_X20.Checked = True Then
            EFHighYesNo_G1 = 0
        Else
            EFHighYesNo_G1 = 1
        End If

        EFHighThreshold_G1 = ctrEFHighThreshold_G1_X20.Value * 100
        EFHighDly_G1 = ctrEFHighDly_G1_X20.Value * 100
    End Sub

    ''' <summary>
    ''' Mirrors the group 1 routine, using the group 2 controls and fields.
    ''' </summary>
    Private Sub Protection_G2_to_Set_X20()
        ' Earth Fault Low

        If ctrEFLowNo_G2_X20.Checked = True Then
            EFLowYesNo_G2 = 0
        Else
            EFLowYesNo_G2 = 1
        End If

        EFLowThreshold_G2 = ctrEFLowThreshold_G2_X20.Value * 100

        EFLowDlyType_G2 = ctrEFLowDlyType_G2_X20.SelectedIndex
        EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_X20.SelectedIndex
        EFLowTms_G2 = ctrEFLowTms_G2_X20.Value * 100
        EFLowDly_G2 = ctrEFLowDly_G2_X20.Value * 100

        ' Earth Fault High

        If ctrEFHighNo_G2_X20.Checked = True Then
            EFHighYesNo_G2 = 0
        Else
            EFHighYesNo_G2 = 1
        End If

        EFHighThreshold_G2 = ctrEFHighThreshold_G2_X20.Value * 100
        EFHighDly_G2 = ctrEFHighDly_G2_X20.Value * 100
    End Sub

    ''' <summary>
    ''' Ip1Func and Ip1Type first take the raw list indexes. Ip1Func then has bit 0 set only when
    ''' the first entry is chosen and cleared otherwise, so index 0 yields 1 and index 2 stays 2.
    ''' </summary>
    Private Sub Input_to_Set_X10()
        ' Ip1
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        Ip1Func = ctrIp1Func_X10.SelectedIndex
        Ip1Type = ctrIp1Type_X10.SelectedIndex

        ' Bit operation for Ip1Func
        If ctrIp1Func_X10.SelectedIndex = 0 Then
            Ip1Func = Ip1Func Or &H1
        Else
            Ip1Func = Ip1Func And &HFFFFFFFFFFFFFFFE
        End If

        ' Bit operation for Ip1Type
        Dim tmpIp1Type As UInt32 = 0
        If ctrIp1Type_X10.SelectedIndex = 0 Then
            tmpIp1Type = tmpIp1Type Or &H1
        Else
            tmpIp1Type = tmpIp1Type And &HFFFFFFFFFFFFFFFE
        End If
        If ctrIp1Type_X10.SelectedIndex = 1 Then
            tmpIp1Type = tmpIp1Type Or &H2
        Else
            tmpIp1Type = tmpIp1Type And &HFFFFFFFFFFFFFFFD
        End If
        If ctrIp1Type_X10.SelectedIndex = 2 Then
            tmpIp1Type = tmpIp1Type Or &H4
        Else
            tmpIp1Type = tmpIp1Type And &HFFFFFFFFFFFFFFFB
        End If
        If ctrIp1Type_X10.SelectedIndex = 3 Then
            tmpIp1Type = tmpIp1Type Or &H8
        Else
            tmpIp1Type = tmpIp1Type And &HFFFFFFFFFFFFFFF7
        End If
        If ctrIp1Type_X10.SelectedIndex = 4 Then
            tmpIp1Type = tmpIp1Type Or &H10
        Else
            tmpIp1Type = tmpIp1Type And &HFFFFFFFFFFFFFFEF
        End If
        If ctrIp1Type_X10.SelectedIndex = 5 Then
            tmpIp1Type = tmpIp1Type Or &H20
        Else
            tmpIp1Type = tmpIp1Type And &HFFFFFFFFFFFFFFDF
        End If
        If ctrIp1Type_X10.SelectedIndex = 6 Then
            tmpIp1Type = tmpIp1Type Or &H40
        Else
            tmpIp1Type = tmpIp1Type And &HFFFFFFFFFFFFFFBF
        End If

        ' if selected Input type is ReloadAlarm
        If (tmpIp1Type And &H2) <> &H0 Then
            If ctrIp1Alarm_X10.Checked = True Then
                Ip1Rst = Ip1Rst Or &H1
            Else
                Ip1Rst = Ip1Rst And &HFFFFFFFFFFFFFFFE
            End If

            If ctrIp1Trip_X10.Checked = True Then
                Ip1Rst = Ip1Rst Or &H2
            Else
                Ip1Rst = Ip1Rst And &HFFFFFFFFFFFFFFFD
            End If

            If ctrIp1OutputContact_X10.Checked = True Then
                Ip1Rst = Ip1Rst Or &H4
            Else
                Ip1Rst = Ip1Rst And &HFFFFFFFFFFFFFFFB
            End If
            ' if selected Input type is Fault
        ElseIf (tmpIp1Type And &H4) <> &H0 Then
            Exit Sub
        Else
            ' Only type index 6 reads the timer, scaled by 100 so 1.5 gives 150; every other type
            ' leaves Ip1AuxTimer unchanged.
            If (tmpIp1Type And &H40) <> &H0 Then
                Ip1AuxTimer = ctrIp1TimerDelay_X10.Value * 100
            End If
        End If
    End Sub

    ''' <summary>
    ''' The function code skips the value 2: indexes 0 and 1 are kept, and index 2 and above are
    ''' raised by one, so index 2 gives 3 and index 4 gives 5.
    ''' </summary>
    Private Sub Input_to_Set_X20()
        ' Ip1
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim tmp As Integer = ctrIp1Func_X20.SelectedIndex
        ' IEF Low
        If tmp >= 2 Then tmp += 1

        ' Ip1Func is assigned afresh here, so for indexes below 127 the &H80 bit from an earlier
        ' call is clear unless it is set again just below.
        Ip1Func = tmp

        ' Any type other than the first adds &H80 on top of the function code; for example,
        ' function index 2 with type index 1 gives 3 Or &H80 = &H83.
        If ctrIp1Type_X20.SelectedIndex <> 0 Then
            Ip1Func = Ip1Func Or &H80
        End If

        ' Both timers are scaled by 100 and written whatever the function or type.
        Ip1AuxTimer = ctrIp1AuxTimer_X20.Value * 100
        Ip1TCSDly = ctrIp1TCSDly_X20.Value * 100

        ' Ip1Blk uses the same &H8 and &H10 positions as the EFLow and EFHigh link bits; its other
        ' bits are kept.
        If ctrIp1BlkEFLow_X20.Checked = True Then
            Ip1Blk = Ip1Blk Or &H8
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFF7
        End If

        If ctrIp1BlkEFHigh_X20.Checked = True Then
            Ip1Blk = Ip1Blk Or &H10
        Else
            Ip1Blk = Ip1Blk And &HFFFFFFFFFFFFFFEF
        End If
    End Sub

#End Region

End Class
