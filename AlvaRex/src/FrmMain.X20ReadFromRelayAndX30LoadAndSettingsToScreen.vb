' Fills the settings screen from relay data and holds the screen-building steps for two relay
' models. For the X20, a read runs in a fixed order: open the port, lock the buttons, confirm the
' model, then read six blocks one after another, retrying each up to six times. A read is drawn to
' the screen only after every block has arrived. For the X30, the load fills every drop-down list,
' sets the control limits, draws the stored values, applies the access level and then starts a
' read from the relay. The Set_to_*_X30 routines turn stored integer fields into control states,
' either by picking list indexes, testing bit masks or dividing by 100.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    'X20
    Private Sub ReadSettingFromRelay_X20()
        ' Starts at 0 and becomes 1 only when the model check reports a different relay, so the
        ' error path can tell "wrong target" apart from a plain read failure.
        Dim target As Integer = 0
        Dim i As Integer
        Dim ix As Integer
        ' Reused by every retry loop: it is cleared before each loop and set only on success, so
        ' after the loop False means all six attempts failed.
        Dim flag As Boolean
        Dim data() As Byte
        Dim data_to_read() As Byte
        ' With no open port nothing has been disabled yet, but the error path still resets the
        ' cursor and enables the buttons.
        If OpenSerialPort() = False Then
            GoTo label
        End If
        FailCount = 0
        Me.Cursor = Cursors.WaitCursor
        ' Buttons are locked and auto update is stopped before any traffic, so nothing else uses
        ' the port while the blocks are being read.
        Disble_buttons_X20()
        StopAutoUpdate()
        flag = False
        ' A result of 1 accepts the relay, 2 rejects it at once without more tries, and any other
        ' value is retried; six tries with no 1 end as "Read Error".
        For i = 0 To 5
            ix = check_model_X20()
            If ix = 1 Then
                flag = True
                target = 0
                Exit For
            ElseIf ix = 2 Then
                target = 1
                GoTo label
            End If
        Next
        If flag = False Then
            GoTo label
        End If
        Show_Status1("Reading from Relay...", status_read_comm)
        flag = False

        ' Each block gets up to six sends; the first accepted reply ends the loop, and six
        ' failures abort the whole read.
        For i = 0 To 5
            'data to set Configuration setting
            ReDim data_to_read(7)

            ' Every request is eight bytes with the same layout: the relay address, then a fixed
            ' 3, then the bytes that pick the block, then two trailing zero bytes. Only bytes 2, 3
            ' and 5 differ from block to block.
            data_to_read(0) = RelayAddress
            data_to_read(1) = &H3
            data_to_read(2) = &H2
            data_to_read(3) = &H0
            data_to_read(4) = &H0
            data_to_read(5) = &H10
            data_to_read(6) = &H0
            data_to_read(7) = &H0
            ' Arrays are reference types, so data and data_to_read are the same eight bytes; ReDim
            ' on the next try makes a new array and leaves this one alone.
            data = data_to_read

            ' A return of 1 counts as success. The matching Comm_to_Set_* handler then runs,
            ' followed by the limit check, before the loop exits.
            If SendSerialData(data) = 1 Then
                flag = True
                Comm_to_Set_Configuration1(ctrReadDate_X20, ctrReadTime_X20)
                check_setting_limits_X20()
                Exit For
            End If
        Next
        If flag = False Then
            GoTo label
        End If
        flag = False

        ' Same frame as the first block but with bytes 3 and 5 changed, and this reply goes to
        ' Comm_to_Set_Configuration3.
        For i = 0 To 5
            ReDim data_to_read(7)

            data_to_read(0) = RelayAddress
            data_to_read(1) = &H3
            data_to_read(2) = &H2
            data_to_read(3) = &H30
            data_to_read(4) = &H0
            data_to_read(5) = &H3
            data_to_read(6) = &H0
            data_to_read(7) = &H0
            data = data_to_read

            If SendSerialData(data) = 1 Then
                flag = True
                Comm_to_Set_Configuration3()
                check_setting_limits_X20()
                Exit For
            End If
        Next
        If flag = False Then
            GoTo label
        End If
        flag = False

        ' The two protection-group requests match byte for byte except byte 2 (3 here, 4 for group
        ' 2), and each reply goes to its own group handler.
        For i = 0 To 5
            ReDim data_to_read(7)

            data_to_read(0) = RelayAddress
            data_to_read(1) = &H3
            data_to_read(2) = &H3
            data_to_read(3) = &H30
            data_to_read(4) = &H0
            data_to_read(5) = &H13
            data_to_read(6) = &H0
            data_to_read(7) = &H0
            data = data_to_read

            If SendSerialData(data) = 1 Then
                flag = True
                Comm_to_Set_ProtectionG1_X20()
                check_setting_limits_X20()
                Exit For
            End If
        Next
        If flag = False Then
            GoTo label
        End If
        flag = False

        For i = 0 To 5
            ReDim data_to_read(7)

            data_to_read(0) = RelayAddress
            data_to_read(1) = &H3
            data_to_read(2) = &H4
            data_to_read(3) = &H30
            data_to_read(4) = &H0
            data_to_read(5) = &H13
            data_to_read(6) = &H0
            data_to_read(7) = &H0
            data = data_to_read

            If SendSerialData(data) = 1 Then
                flag = True
                Comm_to_Set_ProtectionG2_X20()
                check_setting_limits_X20()
                Exit For
            End If
        Next
        If flag = False Then
            GoTo label
        End If
        flag = False

        ' The input block sends its own byte 3 and byte 5 values, and its reply goes to
        ' Comm_to_Set_Input.
        For i = 0 To 5
            'data to set Input setting
            ReDim data_to_read(7)

            data_to_read(0) = RelayAddress
            data_to_read(1) = &H3
            data_to_read(2) = &H2
            data_to_read(3) = &H40
            data_to_read(4) = &H0
            data_to_read(5) = &HA
            data_to_read(6) = &H0
            data_to_read(7) = &H0
            data = data_to_read

            If SendSerialData(data) = 1 Then
                flag = True
                Comm_to_Set_Input()
                check_setting_limits_X20()
                Exit For
            End If
        Next
        If flag = False Then
            GoTo label
        End If
        flag = False

        ' The output block is the last of the six, so a success here is the only way to reach the
        ' screen refresh below.
        For i = 0 To 5
            'data to set Output setting
            ReDim data_to_read(7)

            data_to_read(0) = RelayAddress
            data_to_read(1) = &H3
            data_to_read(2) = &H2
            data_to_read(3) = &H70
            data_to_read(4) = &H0
            data_to_read(5) = &H14
            data_to_read(6) = &H0
            data_to_read(7) = &H0
            data = data_to_read

            If SendSerialData(data) = 1 Then
                flag = True
                Comm_to_Set_Output()
                check_setting_limits_X20()
                Exit For
            End If
        Next
        If flag = False Then
            GoTo label
        End If
        ' These calls run only after all six blocks succeeded. If a later block fails, the
        ' handlers of the earlier blocks have already run, but no Set_to_ call is made.
        Set_to_Configuration_X20()
        Set_to_Protection_G1_X20()
        Set_to_Protection_G2_X20()
        Set_to_Input_X20()
        Set_to_Output_X20()
        Show_Status1("Read OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Enable_buttons_X20()
        ' Return keeps the success path from falling into the error label below.
        Return
' Every failure jumps here: the port did not open, the model was wrong or unconfirmed, or a block
' failed six times.
label:
        ' target is 1 only from the model check's result of 2; every other failure shows the
        ' generic read error.
        If target = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Read Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Enable_buttons_X20()

    End Sub


    'X30
    Private Sub loadParameters_X30()
        ' The window status is read and the lists are cleared before any items are added.
        ' Items.Add appends, so leftover entries would shift every index the Set_to_ routines rely
        ' on.
        Read_Window_setting_X30_Status()
        ToolTip1.SetToolTip(ctrSynTime_X30, "Check this to write PC date and time to the relay")
        StatusLabel1.Text = "Ready"
        clearAllItems_X30()

        'Configuration window
        ctrFreq_X30.Items.Add("50")
        ' The order of Items.Add is the value mapping: Freq 0 shows "50" and Freq 1 shows "60".
        ' The same holds for every list below.
        ctrFreq_X30.Items.Add("60")

        ctrDateFormat_X30.Items.Add("DD/MM/YYYY")
        ctrDateFormat_X30.Items.Add("MM/DD/YYYY")

        ' TimeFormat 0 is "12-hour" and 1 is "24-hour"; DateFormat 0 is "DD/MM/YYYY".
        ctrTimeFormat_X30.Items.Add("12-hour")
        ctrTimeFormat_X30.Items.Add("24-hour")

        ctrChangeGrp_X30.Items.Add("Menu")
        ctrChangeGrp_X30.Items.Add("Input")

        ctrSettingGrp_X30.Items.Add("1")
        ctrSettingGrp_X30.Items.Add("2")

        ' LCDBrightness must be 0 to 2 to match these three entries.
        ctrLCDBrightness_X30.Items.Add("Low")
        ctrLCDBrightness_X30.Items.Add("Medium")
        ctrLCDBrightness_X30.Items.Add("High")

        ctrRstScroll_X30.Items.Add("No")
        ctrRstScroll_X30.Items.Add("Yes")

        'Protection Group 1 window
        ctrILowDlyType_G1_X30.Items.Add("Definite Time")
        ctrILowDlyType_G1_X30.Items.Add("IDMT")

        ' The curve index runs 0 to 4 in this order, for both groups and for the EF lists. For
        ' example, EFLowIDMTCurve_G2 = 2 shows "Extremely Inverse".
        ctrILowIDMTCurve_G1_X30.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G1_X30.Items.Add("Nrml Inverse 1.3/10")

        ctrIxHighSample_G1_X30.Items.Add("No")
        ctrIxHighSample_G1_X30.Items.Add("Yes")

        'Protection Group 2 window
        ctrILowDlyType_G2_X30.Items.Add("Definite Time")
        ctrILowDlyType_G2_X30.Items.Add("IDMT")

        ctrILowIDMTCurve_G2_X30.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G2_X30.Items.Add("Nrml Inverse 1.3/10")

        ctrIxHighSample_G2_X30.Items.Add("No")
        ctrIxHighSample_G2_X30.Items.Add("Yes")

        'EF SETTING G1
        ctrEFLowDlyType_G1_X30.Items.Add("Definite Time")
        ctrEFLowDlyType_G1_X30.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G1_X30.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G1_X30.Items.Add("Nrml Inverse 1.3/10")

        'EF SETTING G2
        ctrEFLowDlyType_G2_X30.Items.Add("Definite Time")
        ctrEFLowDlyType_G2_X30.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G2_X30.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G2_X30.Items.Add("Nrml Inverse 1.3/10")

        'Input window
        ctrIp1Func_X30.Items.Add("None")
        ' The input function index is 0 for "None" through 8 for "Synchronize clock".
        ' Set_to_Input_X30 takes it from the low seven bits of Ip1Func.
        ctrIp1Func_X30.Items.Add("Aux 1")
        ctrIp1Func_X30.Items.Add("Aux 2")
        ctrIp1Func_X30.Items.Add("Reset")
        ctrIp1Func_X30.Items.Add("Blocking")
        ctrIp1Func_X30.Items.Add("TCS")
        ctrIp1Func_X30.Items.Add("Select Group")
        ctrIp1Func_X30.Items.Add("Cold Load Pick-up")
        ctrIp1Func_X30.Items.Add("Synchronize clock")

        ctrIp1Type_X30.Items.Add("Active Low")
        ctrIp1Type_X30.Items.Add("Active High")

        ctrIp2Func_X30.Items.Add("None")
        ctrIp2Func_X30.Items.Add("Aux 1")
        ctrIp2Func_X30.Items.Add("Aux 2")
        ctrIp2Func_X30.Items.Add("Reset")
        ctrIp2Func_X30.Items.Add("Blocking")
        ctrIp2Func_X30.Items.Add("TCS")
        ctrIp2Func_X30.Items.Add("Select Group")
        ctrIp2Func_X30.Items.Add("Cold Load Pick-up")
        ctrIp2Func_X30.Items.Add("Synchronize clock")

        ctrIp2Type_X30.Items.Add("Active Low")
        ctrIp2Type_X30.Items.Add("Active High")

        'Output window
        ctrOp2Func_X30.Items.Add("None")
        ' Op2 has five functions including "IRF", while Op3 and Op4 have only four, so Op3Func and
        ' Op4Func must stay within 0 to 3.
        ctrOp2Func_X30.Items.Add("Start")
        ctrOp2Func_X30.Items.Add("Trip")
        ctrOp2Func_X30.Items.Add("CBFP")
        ctrOp2Func_X30.Items.Add("IRF")

        ctrOp3Func_X30.Items.Add("None")
        ctrOp3Func_X30.Items.Add("Start")
        ctrOp3Func_X30.Items.Add("Trip")
        ctrOp3Func_X30.Items.Add("CBFP")

        ctrOp4Func_X30.Items.Add("None")
        ctrOp4Func_X30.Items.Add("Start")
        ctrOp4Func_X30.Items.Add("Trip")
        ctrOp4Func_X30.Items.Add("CBFP")

        ctrOp1Rst_X30.Items.Add("Manual")
        ctrOp1Rst_X30.Items.Add("Auto")

        ctrOp2Rst_X30.Items.Add("Manual")
        ctrOp2Rst_X30.Items.Add("Auto")

        ctrOp3Rst_X30.Items.Add("Manual")
        ctrOp3Rst_X30.Items.Add("Auto")

        ctrOp4Rst_X30.Items.Add("Manual")
        ctrOp4Rst_X30.Items.Add("Auto")

        'to set range value for ctrls

        check_setting_limits_X30()

        ' This runs after check_setting_limits_X30, so the control ranges are already set when
        ' these routines write their Value properties.
        Set_to_Configuration_X30()
        Set_to_Protection_G1_X30()
        Set_to_Protection_G2_X30()
        Set_to_Input_X30()
        Set_to_Output_X30()
        ' Access level 1 disables only the write buttons; the lists and values are still filled
        ' and the relay is still read below.
        If access_level = 1 Then
            Me.btnWriteAllSet.Enabled = False
            Me.btnWriteConfSet_X30.Enabled = False
            Me.btnWriteInputSet_X30.Enabled = False
            Me.btnWriteOutputSet_X30.Enabled = False
            Me.btnWriteOutputSet_X30.Enabled = False
            Me.btnWriteProGrp1Set_X30.Enabled = False
            Me.btnWriteProGrp2Set_X30.Enabled = False
        End If
        ' The read from the relay is started only once every list is filled and the screen shows
        ' the stored values.
        ReadSettingFromRelay_X30()

    End Sub


    'X30
    Private Sub Set_to_Output_X30()

        '************************OUTPUT OP1******************
        ctrOp1Rst_X30.SelectedIndex = Op1Rst
        ' Each link bit checks or clears one box. For example, Op1Link = &H41 sets ILow (&H1) and
        ' Aux1 (&H40) and clears the rest. Bits &H100 and &H200 are ignored for Op1.
        If (Op1Link And &H1) <> 0 Then
            ctrOp1ILow_X30.Checked = True
        Else
            ctrOp1ILow_X30.Checked = False
        End If
        If (Op1Link And &H2) <> 0 Then
            ctrOp1IHigh_X30.Checked = True
        Else
            ctrOp1IHigh_X30.Checked = False
        End If

        If (Op1Link And &H4) <> 0 Then
            ctrOp1IxHigh_X30.Checked = True
        Else
            ctrOp1IxHigh_X30.Checked = False
        End If

        If (Op1Link And &H8) <> 0 Then
            ctrOp1EFLow_X30.Checked = True
        Else
            ctrOp1EFLow_X30.Checked = False
        End If

        If (Op1Link And &H10) <> 0 Then
            ctrOp1EFHigh_X30.Checked = True
        Else
            ctrOp1EFHigh_X30.Checked = False
        End If

        If (Op1Link And &H20) <> 0 Then
            ctrOp1Thml_X30.Checked = True
        Else
            ctrOp1Thml_X30.Checked = False
        End If

        If (Op1Link And &H40) <> 0 Then
            ctrOp1Aux1_X30.Checked = True
        Else
            ctrOp1Aux1_X30.Checked = False
        End If

        If (Op1Link And &H80) <> 0 Then
            ctrOp1Aux2_X30.Checked = True
        Else
            ctrOp1Aux2_X30.Checked = False
        End If

        ' Bit &H400 is the Control box on all four outputs, skipping &H100 and &H200, which only
        ' some outputs use.
        If (Op1Link And &H400) <> 0 Then
            ctrOp1Control_X30.Checked = True
        Else
            ctrOp1Control_X30.Checked = False
        End If

        '************************OUTPUT OP2******************
        ctrOp2Func_X30.SelectedIndex = Op2Func
        ' Op1 has no function list, so only its reset index is set; Op2 to Op4 set both a function
        ' index and a reset index.
        ctrOp2Rst_X30.SelectedIndex = Op2Rst

        If (Op2Link And &H1) <> 0 Then
            ctrOp2ILow_X30.Checked = True
        Else
            ctrOp2ILow_X30.Checked = False
        End If
        If (Op2Link And &H2) <> 0 Then
            ctrOp2IHigh_X30.Checked = True
        Else
            ctrOp2IHigh_X30.Checked = False
        End If

        If (Op2Link And &H4) <> 0 Then
            ctrOp2IxHigh_X30.Checked = True
        Else
            ctrOp2IxHigh_X30.Checked = False
        End If

        If (Op2Link And &H8) <> 0 Then
            ctrOp2EFLow_X30.Checked = True
        Else
            ctrOp2EFLow_X30.Checked = False
        End If

        If (Op2Link And &H10) <> 0 Then
            ctrOp2EFHigh_X30.Checked = True
        Else
            ctrOp2EFHigh_X30.Checked = False
        End If

        If (Op2Link And &H20) <> 0 Then
            ctrOp2Thml_X30.Checked = True
        Else
            ctrOp2Thml_X30.Checked = False
        End If

        If (Op2Link And &H40) <> 0 Then
            ctrOp2Aux1_X30.Checked = True
        Else
            ctrOp2Aux1_X30.Checked = False
        End If

        If (Op2Link And &H80) <> 0 Then
            ctrOp2Aux2_X30.Checked = True
        Else
            ctrOp2Aux2_X30.Checked = False
        End If

        ' Only Op2 reads both &H100 (TCS) and &H200 (Dmd); Op3 and Op4 read &H100 but not &H200.
        If (Op2Link And &H100) <> 0 Then
            ctrOp2TCS_X30.Checked = True
        Else
            ctrOp2TCS_X30.Checked = False
        End If

        If (Op2Link And &H200) <> 0 Then
            ctrOp2Dmd_X30.Checked = True
        Else
            ctrOp2Dmd_X30.Checked = False
        End If
        If (Op2Link And &H400) <> 0 Then
            ctrOp2Control_X30.Checked = True
        Else
            ctrOp2Control_X30.Checked = False
        End If
        ' key_pressed is set to 1 right before each scaled Value write and is set again before
        ' every later one, not carried over. It returns to 0 only at the end of the routine.
        key_pressed = 1
        ' Stored values are hundredths, and VB's / is floating-point division. For example,
        ' Op2CBFP_Dly = 150 gives 1.5, not 1.
        ctrOp2CBFP_Dly_X30.Value = Op2CBFP_Dly / 100
        ' Only the exact value 1 checks the box; any other value, including 2, clears it.
        If Op2CBFP_InclAux = 1 Then
            ctrOp2CBFP_InclAux_X30.Checked = True
        Else
            ctrOp2CBFP_InclAux_X30.Checked = False
        End If

        '************************OUTPUT OP3******************
        ctrOp3Func_X30.SelectedIndex = Op3Func
        ctrOp3Rst_X30.SelectedIndex = Op3Rst

        ' Op3 tests only bits &H8, &H10, &H40, &H80, &H100 and &H400; the current-element bits &H1
        ' to &H4, &H20 and &H200 are never shown for this output.
        If (Op3Link And &H8) <> 0 Then
            ctrOp3EFLow_X30.Checked = True
        Else
            ctrOp3EFLow_X30.Checked = False
        End If

        If (Op3Link And &H10) <> 0 Then
            ctrOp3EFHigh_X30.Checked = True
        Else
            ctrOp3EFHigh_X30.Checked = False
        End If

        If (Op3Link And &H40) <> 0 Then
            ctrOp3Aux1_X30.Checked = True
        Else
            ctrOp3Aux1_X30.Checked = False
        End If

        If (Op3Link And &H80) <> 0 Then
            ctrOp3Aux2_X30.Checked = True
        Else
            ctrOp3Aux2_X30.Checked = False
        End If

        If (Op3Link And &H100) <> 0 Then
            ctrOp3TCS_X30.Checked = True
        Else
            ctrOp3TCS_X30.Checked = False
        End If

        If (Op3Link And &H400) <> 0 Then
            ctrOp3Control_X30.Checked = True
        Else
            ctrOp3Control_X30.Checked = False
        End If
        key_pressed = 1
        ctrOp3CBFP_Dly_X30.Value = Op3CBFP_Dly / 100
        If Op3CBFP_InclAux = 1 Then
            ctrOp3CBFP_InclAux_X30.Checked = True
        Else
            ctrOp3CBFP_InclAux_X30.Checked = False
        End If

        '************************OUTPUT OP4******************
        ctrOp4Func_X30.SelectedIndex = Op4Func
        ctrOp4Rst_X30.SelectedIndex = Op4Rst

        ' Op4 uses the same bit subset as Op3.
        If (Op4Link And &H8) <> 0 Then
            ctrOp4EFLow_X30.Checked = True
        Else
            ctrOp4EFLow_X30.Checked = False
        End If

        If (Op4Link And &H10) <> 0 Then
            ctrOp4EFHigh_X30.Checked = True
        Else
            ctrOp4EFHigh_X30.Checked = False
        End If

        If (Op4Link And &H40) <> 0 Then
            ctrOp4Aux1_X30.Checked = True
        Else
            ctrOp4Aux1_X30.Checked = False
        End If

        If (Op4Link And &H80) <> 0 Then
            ctrOp4Aux2_X30.Checked = True
        Else
            ctrOp4Aux2_X30.Checked = False
        End If

        If (Op4Link And &H100) <> 0 Then
            ctrOp4TCS_X30.Checked = True
        Else
            ctrOp4TCS_X30.Checked = False
        End If

        If (Op4Link And &H400) <> 0 Then
            ctrOp4Control_X30.Checked = True
        Else
            ctrOp4Control_X30.Checked = False
        End If
        key_pressed = 1
        ctrOp4CBFP_Dly_X30.Value = Op4CBFP_Dly / 100
        If Op4CBFP_InclAux = 1 Then
            ctrOp4CBFP_InclAux_X30.Checked = True
        Else
            ctrOp4CBFP_InclAux_X30.Checked = False
        End If
        ' This is the only point where key_pressed goes back to 0, after every output has been
        ' drawn.
        key_pressed = 0
    End Sub


    'X30
    Private Sub Set_to_Input_X30()
        ' Ip1Func packs two settings: the low seven bits are the function index and bit &H80 is
        ' the input type. For example, &H83 selects "Reset" with "Active High".
        ctrIp1Func_X30.SelectedIndex = Ip1Func And &H7F
        If (Ip1Func And &H80) <> 0 Then
            ctrIp1Type_X30.SelectedIndex = 1
        Else
            ctrIp1Type_X30.SelectedIndex = 0
        End If

        ' Both timers are stored in hundredths. For example, Ip1AuxTimer = 250 shows 2.5.
        key_pressed = 1
        ctrIp1AuxTimer_X30.Value = Ip1AuxTimer / 100
        key_pressed = 1
        ctrIp1TCSDly_X30.Value = Ip1TCSDly / 100

        ' Ip1Rst uses bit &H1 for the trip reset and &H2 for the thermal reset; all other bits are
        ' ignored.
        If (Ip1Rst And &H1) <> 0 Then
            ctrIp1RstTrip_X30.Checked = True
        Else
            ctrIp1RstTrip_X30.Checked = False
        End If

        If (Ip1Rst And &H2) <> 0 Then
            ctrIp1RstThml_X30.Checked = True
        Else
            ctrIp1RstThml_X30.Checked = False
        End If

        ' Ip1Blk uses the same bit layout as the output links and CLPUElement: &H1 ILow, &H2
        ' IHigh, &H4 IxHigh, &H8 EFLow, &H10 EFHigh, &H20 thermal.
        If (Ip1Blk And &H1) <> 0 Then
            ctrIp1BlkILow_X30.Checked = True
        Else
            ctrIp1BlkILow_X30.Checked = False
        End If

        If (Ip1Blk And &H2) <> 0 Then
            ctrIp1BlkIHigh_X30.Checked = True
        Else
            ctrIp1BlkIHigh_X30.Checked = False
        End If

        If (Ip1Blk And &H4) <> 0 Then
            ctrIp1BlkIxHigh_X30.Checked = True
        Else
            ctrIp1BlkIxHigh_X30.Checked = False
        End If

        If (Ip1Blk And &H8) <> 0 Then
            ctrIp1BlkEFLow_X30.Checked = True
        Else
            ctrIp1BlkEFLow_X30.Checked = False
        End If

        If (Ip1Blk And &H10) <> 0 Then
            ctrIp1BlkEFHigh_X30.Checked = True
        Else
            ctrIp1BlkEFHigh_X30.Checked = False
        End If

        If (Ip1Blk And &H20) <> 0 Then
            ctrIp1BlkThml_X30.Checked = True
        Else
            ctrIp1BlkThml_X30.Checked = False
        End If
        ' Only input 1 is drawn here, though the load fills the lists for both inputs.
        key_pressed = 0
    End Sub


    'X30
    Private Sub Set_to_Protection_G2_X30()
        ' Each No/Yes pair is set together so exactly one is checked: 0 means No and any nonzero
        ' value means Yes.
        If EFLowYesNo_G2 = 0 Then
            ctrEFLowNo_G2_X30.Checked = True
            ctrEFLowYes_G2_X30.Checked = False
        Else
            ctrEFLowNo_G2_X30.Checked = False
            ctrEFLowYes_G2_X30.Checked = True
        End If

        key_pressed = 1
        ' The threshold, TMS and delay values are hundredths. For example, EFLowThreshold_G2 = 20
        ' shows 0.2.
        ctrEFLowThreshold_G2_X30.Value = EFLowThreshold_G2 / 100
        ' Delay type 0 is "Definite Time" and 1 is "IDMT". The curve index is set whichever type
        ' is chosen.
        ctrEFLowDlyType_G2_X30.SelectedIndex = EFLowDlyType_G2
        ctrEFLowIDMTCurve_G2_X30.SelectedIndex = EFLowIDMTCurve_G2
        key_pressed = 1
        ctrEFLowTms_G2_X30.Value = EFLowTms_G2 / 100
        key_pressed = 1
        ctrEFLowDly_G2_X30.Value = EFLowDly_G2 / 100
        If EFHighYesNo_G2 = 0 Then
            ctrEFHighNo_G2_X30.Checked = True
            ctrEFHighYes_G2_X30.Checked = False
        Else
            ctrEFHighNo_G2_X30.Checked = False
            ctrEFHighYes_G2_X30.Checked = True
        End If
        key_pressed = 1
        ctrEFHighThreshold_G2_X30.Value = EFHighThreshold_G2 / 100
        key_pressed = 1
        ctrEFHighDly_G2_X30.Value = EFHighDly_G2 / 100
        key_pressed = 0
    End Sub


    'X30
    Private Sub Set_to_Configuration_X30()
        ' TimeWindow is written unscaled with no key_pressed change, while LCTPri and ECTPri are
        ' also unscaled but do raise key_pressed first.
        ctrFreq_X30.SelectedIndex = Freq
        ctrTimeWindow_X30.Value = TimeWindow
        key_pressed = 1
        ctrLCTPri_X30.Value = LCTPri
        key_pressed = 1
        ctrECTPri_X30.Value = ECTPri

        ' As with the CBFP flags, only SynTime = 1 checks the box.
        If SynTime = 1 Then
            ctrSynTime_X30.Checked = True
        Else
            ctrSynTime_X30.Checked = False
        End If

        ctrDateFormat_X30.SelectedIndex = DateFormat
        ctrTimeFormat_X30.SelectedIndex = TimeFormat

        ctrChangeGrp_X30.SelectedIndex = ChangeGrp
        ctrSettingGrp_X30.SelectedIndex = SettingGrp
        ctrLCDOnTime_X30.Value = LCDOnTime

        ctrLCDBrightness_X30.SelectedIndex = LCDBrightness
        ctrRstScroll_X30.SelectedIndex = RstScroll

        ' DmdYesNo works like the EF Yes/No pairs: 0 selects No and any other value selects Yes.
        If DmdYesNo = 0 Then
            ctrDmdNo_X30.Checked = True
            ctrDmdYes_X30.Checked = False
        Else
            ctrDmdNo_X30.Checked = False
            ctrDmdYes_X30.Checked = True
        End If
        key_pressed = 1
        ' The demand threshold and delay are divided by 100. For example, tIdmdDly = 500 shows 5.
        ctrIdmdThreshold_X30.Value = IdmdThreshold / 100
        key_pressed = 1
        ctrtIdmdDly_X30.Value = tIdmdDly / 100
        ' key_pressed returns to 0 before CLPULevel, which is written unscaled, and is raised
        ' again only for the scaled CLPUDelay.
        key_pressed = 0

        ctrCLPULevel_X30.Value = CLPULevel
        key_pressed = 1
        ctrCLPUDelay_X30.Value = CLPUDelay / 100
        key_pressed = 0

        ' CLPUElement bits &H1 to &H20 choose the elements in the same order as Ip1Blk; bits above
        ' &H20 are not shown.
        If (CLPUElement And &H1) <> 0 Then
            ctrCLPU_ILow_X30.Checked = True
        Else
            ctrCLPU_ILow_X30.Checked = False
        End If
        If (CLPUElement And &H2) <> 0 Then
            ctrCLPU_IHigh_X30.Checked = True
        Else
            ctrCLPU_IHigh_X30.Checked = False
        End If
        If (CLPUElement And &H4) <> 0 Then
            ctrCLPU_IxHigh_X30.Checked = True
        Else
            ctrCLPU_IxHigh_X30.Checked = False
        End If
        If (CLPUElement And &H8) <> 0 Then
            ctrCLPU_IEFLow_X30.Checked = True
        Else
            ctrCLPU_IEFLow_X30.Checked = False
        End If
        If (CLPUElement And &H10) <> 0 Then
            ctrCLPU_IEFHigh_X30.Checked = True
        Else
            ctrCLPU_IEFHigh_X30.Checked = False
        End If
        If (CLPUElement And &H20) <> 0 Then
            ctrCLPU_Thermal_X30.Checked = True
        Else
            ctrCLPU_Thermal_X30.Checked = False
        End If
    End Sub

End Class
