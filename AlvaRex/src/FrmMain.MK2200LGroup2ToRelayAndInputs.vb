' Sends the group 2 protection settings and the two digital-input settings to a relay as
' fixed-layout serial frames, and shows or hides the input and output option controls to match
' each chosen function. Each write first calls a set-up routine that runs before any setting field
' is read. It then confirms the connected relay with a model check. Next it builds one frame per
' settings block and resends each frame up to 11 times until SendSerialData returns 1. Any failed
' step jumps to a shared error exit, which picks the status message from the wrong-relay flag. The
' selection handlers share one pattern: hide every optional control, show the ones the choice
' needs, then set the group box height to the last shown control's Y plus 40.
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


#Region "MK2200L"

    ''' <summary>
    ''' Returns True only after the model check passes and all five frames are accepted; every
    ''' failure returns False from the Err label. It is declared without a return type, so callers
    ''' receive the Boolean as an Object.
    ''' </summary>
    Private Function Protection_G2_to_Relay_MK2200L()
        Dim arr() As Byte
        Dim ThrHighHex, ThrLowHex As Byte
        Dim New_model As Integer
        ' wrong becomes 1 only when the model check returns 2; the Err block uses it to choose
        ' between the wrong-relay message and the generic write error.
        Dim wrong As Integer = 0
        Dim i As Integer
        Dim Complete As Boolean = False

        ' Runs before any _G2 field is read below, so the frames carry whatever values this call
        ' leaves in those fields.
        Protection_G2_to_Set_MK2200L()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()


        ' Up to six model checks. A result of 1 accepts the relay and a result of 2 stops at once
        ' as the wrong relay; any other result tries again. If six tries give neither, Complete
        ' stays False and wrong stays 0, so Write Error is shown.
        For i = 0 To 5
            New_model = check_model_1_Iraq_Dorlaria()
            If New_model = 1 Then
                Complete = True
                wrong = 0
                Exit For
            ElseIf New_model = 2 Then
                wrong = 1
                Exit For
            End If
        Next

        ' No frame is sent unless the relay was accepted.
        If Not Complete Then GoTo Err

        Show_Status1("Writing to Relay...", status_read_comm)

        'Send Thml 
        '-------------------
        ReDim arr(20)

        ' The freshly re-dimensioned array is all zeros, so every byte not set below goes out as
        ' 0. Its 21 bytes are 7 header bytes, 12 data bytes (6 two-byte registers, high byte
        ' first) and 2 trailing bytes.
        arr(0) = RelayAddress
        ' &H10 is the function byte. Bytes 2-3 give start register &H0400, bytes 4-5 the register
        ' count 6, and byte 6 the data byte count 12, which is twice the register count in every
        ' frame here.
        arr(1) = &H10
        arr(2) = &H4
        arr(3) = &H0
        arr(4) = &H0
        arr(5) = &H6
        arr(6) = &HC
        ' One-byte settings sit in the low byte of their register, with the high byte left 0. Data
        ' runs arr(7) to arr(18): enable, threshold, T, k, trip, alarm.
        arr(8) = ThmlYesNo_G2

        ' Split_Int returns two bytes through ThrHighHex and ThrLowHex; they are stored high
        ' first, so the threshold fills register 2 at arr(9)-arr(10).
        Split_Int(ThmlThreshold_G2, ThrHighHex, ThrLowHex)
        arr(9) = ThrHighHex
        arr(10) = ThrLowHex

        arr(12) = Thml_T_G2

        arr(14) = Thml_k_G2

        arr(16) = Thml_Trip_G2

        arr(18) = Thml_Alrm_G2
        ' These two bytes lie past the data area and are sent as 0 by this method.
        arr(19) = 0
        arr(20) = 0

        Complete = False
        ' Up to 11 attempts per frame, and success means a return value of exactly 1. A frame that
        ' never succeeds ends the whole write, and frames sent before it stay sent.
        For i = 0 To 10
            If SendSerialData(arr) = 1 Then
                Complete = True
                Exit For
            End If
        Next

        If Not Complete Then GoTo Err

        ' Send I Low
        '-------------------
        ReDim arr(20)

        arr(0) = RelayAddress
        arr(1) = &H10
        arr(2) = &H4
        ' Start register &H0410, with the same 6-register, 12-byte size as the thermal block.
        arr(3) = &H10
        arr(4) = &H0
        arr(5) = &H6
        arr(6) = &HC
        arr(8) = ILowYesNo_G2

        Split_Int(ILowThreshold_G2, ThrHighHex, ThrLowHex)
        arr(9) = ThrHighHex
        arr(10) = ThrLowHex

        ' Register 3 (arr(11)-arr(12)) holds the delay type in its low byte.
        arr(12) = ILowDlyType_G2

        arr(16) = ILowIDMTCurve_G2

        arr(18) = ILowTms_G2

        ' The delay is assigned last but lands in register 4 (arr(13)-arr(14)), between delay type
        ' and curve; only the indices fix the layout, not the order of assignment.
        Split_Int(ILowDly_G2, ThrHighHex, ThrLowHex)
        arr(13) = ThrHighHex
        arr(14) = ThrLowHex
        arr(19) = 0
        arr(20) = 0

        Complete = False
        For i = 0 To 10
            If SendSerialData(arr) = 1 Then
                Complete = True
                Exit For
            End If
        Next

        If Not Complete Then GoTo Err


        ' Send I High
        '-------------------
        ReDim arr(36)

        arr(0) = RelayAddress
        arr(1) = &H10
        arr(2) = &H4
        ' Start register &H0420, 14 registers (&HE) and 28 data bytes (&H1C); the array size of 37
        ' is 7 + 28 + 2.
        arr(3) = &H20
        arr(4) = &H0
        arr(5) = &HE
        arr(6) = &H1C
        arr(8) = IHighYesNo_G2

        Split_Int(IHighThreshold_G2, ThrHighHex, ThrLowHex)
        arr(9) = ThrHighHex
        arr(10) = ThrLowHex

        Split_Int(IHighDly_G2, ThrHighHex, ThrLowHex)
        arr(11) = ThrHighHex
        arr(12) = ThrLowHex

        ' arr(13) to arr(26), registers 4 to 10, are never set and go out as zeros. They separate
        ' the I High block (registers 1-3) from the Ix High block (registers 11-14, starting at
        ' arr(27)).
        arr(28) = IxHighYesNo_G2
        arr(30) = IxHighSample_G2

        Split_Int(IxHighThreshold_G2, ThrHighHex, ThrLowHex)
        arr(31) = ThrHighHex
        arr(32) = ThrLowHex

        Split_Int(IxHighDly_G2, ThrHighHex, ThrLowHex)
        arr(33) = ThrHighHex
        arr(34) = ThrLowHex

        arr(35) = 0
        arr(36) = 0

        Complete = False
        For i = 0 To 10
            If SendSerialData(arr) = 1 Then
                Complete = True
                Exit For
            End If
        Next

        If Not Complete Then GoTo Err

        ' Send EF Low
        '-------------------
        ReDim arr(20)

        arr(0) = RelayAddress
        arr(1) = &H10
        arr(2) = &H4
        ' EF Low at &H0430 uses the same register layout as I Low: enable, threshold, delay type,
        ' delay, curve, Tms.
        arr(3) = &H30
        arr(4) = &H0
        arr(5) = &H6
        arr(6) = &HC
        arr(8) = EFLowYesNo_G2

        Split_Int(EFLowThreshold_G2, ThrHighHex, ThrLowHex)
        arr(9) = ThrHighHex
        arr(10) = ThrLowHex

        arr(12) = EFLowDlyType_G2


        arr(16) = EFLowIDMTCurve_G2

        arr(18) = EFLowTms_G2

        Split_Int(EFLowDly_G2, ThrHighHex, ThrLowHex)
        arr(13) = ThrHighHex
        arr(14) = ThrLowHex
        arr(19) = 0
        arr(20) = 0

        Complete = False
        For i = 0 To 10
            If SendSerialData(arr) = 1 Then
                Complete = True
                Exit For
            End If
        Next

        If Not Complete Then GoTo Err

        ' Send EF High
        '-------------------
        ReDim arr(14)

        arr(0) = RelayAddress
        arr(1) = &H10
        arr(2) = &H4
        ' EF High at &H0440 has only 3 registers (enable, threshold, delay), so the frame is 7 + 6
        ' + 2 = 15 bytes.
        arr(3) = &H40
        arr(4) = &H0
        arr(5) = &H3
        arr(6) = &H6
        arr(8) = EFHighYesNo_G2

        Split_Int(EFHighThreshold_G2, ThrHighHex, ThrLowHex)
        arr(9) = ThrHighHex
        arr(10) = ThrLowHex

        Split_Int(EFHighDly_G2, ThrHighHex, ThrLowHex)
        arr(11) = ThrHighHex
        arr(12) = ThrLowHex

        arr(13) = 0
        arr(14) = 0


        Complete = False
        For i = 0 To 10
            If SendSerialData(arr) = 1 Then
                Complete = True
                Exit For
            End If
        Next

        If Not Complete Then GoTo Err

        ' Reached only after all five frames succeed.
        Show_Status1("Write OK", status_read_comm)

        Me.Cursor = Cursors.Default
        Return (True)
' Shared failure exit for the model check and for every frame. Both exits restore the default
' cursor.
Err:
        If wrong = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return (False)
    End Function


#Region " Input "

    ''' <summary>
    ''' Index 0 and indices 6-8 need no extra fields. Index 1-2 shows the aux timer, 3 shows the two
    ''' reset options, 4 shows the six block options and 5 shows the TCS delay. Any other index,
    ''' such as -1 with nothing selected, matches no case and leaves the layout unchanged.
    ''' </summary>
    Private Sub ctrIp1Func_MK2200L_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp1Func_MK2200L.SelectedIndexChanged
        Select Case ctrIp1Func_MK2200L.SelectedIndex
            Case 0, 6 To 8
                'None
                'Spare
                'by FO Trip
                'by FO Alarm
                ctrIp1_Invisible_all_MK2200L()

                ' Each case sets the height to the Y of its last visible control plus 40; here the
                ' box shrinks to the function row.
                GrpBoxInput1.Height = lblTypeInp1.Location.Y + 40

            Case 1, 2
                'Trip
                'Alarm 
                ctrIp1_Invisible_all_MK2200L()
                ' These three controls keep their designer positions; only cases 3 to 5 move
                ' controls.
                lblAuxTimer1Inp.Visible = True
                ctrIp1AuxTimer_MK2200L.Visible = True
                lbl_sec1_1Inpt1.Visible = True

                GrpBoxInput1.Height = lbl_sec1_1Inpt1.Location.Y + 40


            Case 3
                ctrIp1_Invisible_all_MK2200L()

                ctrIp1RstTrip_MK2200L.Visible = True
                ctrIp1RstTrip_MK2200L.Location = New Point(27, 120)

                ctrIp1RstThml_MK2200L.Visible = True
                ctrIp1RstThml_MK2200L.Location = New Point(27, 139)

                ' Height is 139 + 40 = 179.
                GrpBoxInput1.Height = ctrIp1RstThml_MK2200L.Location.Y + 40

            Case 4
                ctrIp1_Invisible_all_MK2200L()

                ' Six rows 19 pixels apart start at Y 120; the last row is at 215, so the box
                ' height becomes 255.
                ctrIp1BlkILow_MK2200L.Visible = True
                ctrIp1BlkILow_MK2200L.Location = New Point(27, 120)

                ctrIp1BlkIHigh_MK2200L.Visible = True
                ctrIp1BlkIHigh_MK2200L.Location = New Point(27, 139)

                ctrIp1BlkIxHigh_MK2200L.Visible = True
                ctrIp1BlkIxHigh_MK2200L.Location = New Point(27, 158)

                ctrIp1BlkEFLow_MK2200L.Visible = True
                ctrIp1BlkEFLow_MK2200L.Location = New Point(27, 177)

                ctrIp1BlkEFHigh_MK2200L.Visible = True
                ctrIp1BlkEFHigh_MK2200L.Location = New Point(27, 196)

                ctrIp1BlkThml_MK2200L.Visible = True
                ctrIp1BlkThml_MK2200L.Location = New Point(27, 215)

                GrpBoxInput1.Height = ctrIp1BlkThml_MK2200L.Location.Y + 40

            Case 5
                ctrIp1_Invisible_all_MK2200L()
                lblTCSDelay1Inp.Visible = True
                ' Label and seconds text sit at Y 120, while the numeric box sits 3 pixels higher
                ' at 117 so the rows line up.
                lblTCSDelay1Inp.Location = New Point(27, 120)
                ctrIp1TCSDly_MK2200L.Visible = True
                ctrIp1TCSDly_MK2200L.Location = New Point(111, 117)
                lbl_sec1_2Inp1.Visible = True
                lbl_sec1_2Inp1.Location = New Point(193, 120)

                GrpBoxInput1.Height = lbl_sec1_2Inp1.Location.Y + 40

        End Select
    End Sub

    ''' <summary>
    ''' Hides every optional input-1 control, so each case starts from a blank area and controls
    ''' from a previous choice do not linger.
    ''' </summary>
    Private Sub ctrIp1_Invisible_all_MK2200L()
        lblAuxTimer1Inp.Visible = False
        ctrIp1AuxTimer_MK2200L.Visible = False
        lbl_sec1_1Inpt1.Visible = False
        lblTCSDelay1Inp.Visible = False
        ctrIp1TCSDly_MK2200L.Visible = False
        lbl_sec1_2Inp1.Visible = False

        ctrIp1RstTrip_MK2200L.Visible = False
        ctrIp1RstThml_MK2200L.Visible = False

        ctrIp1BlkILow_MK2200L.Visible = False
        ctrIp1BlkIHigh_MK2200L.Visible = False
        ctrIp1BlkIxHigh_MK2200L.Visible = False
        ctrIp1BlkEFLow_MK2200L.Visible = False
        ctrIp1BlkEFHigh_MK2200L.Visible = False
        ctrIp1BlkThml_MK2200L.Visible = False
    End Sub

    ''' <summary>
    ''' The static previous value starts at 0 on the first event and then keeps the last value
    ''' between events of this control only.
    ''' </summary>
    Private Sub ctrIp1AuxTimer_MK2200L_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp1AuxTimer_MK2200L.ValueChanged
        Static prev_Ip1AuxTimer_MK2200L As Single
        ' VarStep runs while prev_Ip1AuxTimer_MK2200L still holds the previous value; it takes the
        ' new value only afterwards.
        VarStep(prev_Ip1AuxTimer_MK2200L, ctrIp1AuxTimer_MK2200L.Value, ctrIp1AuxTimer_MK2200L.Increment)
        ' Display precision follows the new value through DecimalPoint.
        ctrIp1AuxTimer_MK2200L.DecimalPlaces = DecimalPoint(ctrIp1AuxTimer_MK2200L.Value)
        prev_Ip1AuxTimer_MK2200L = ctrIp1AuxTimer_MK2200L.Value
    End Sub

    Private Sub ctrIp1AuxTimer_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1AuxTimer_MK2200L.KeyPress
        ' Sets the form-wide key_pressed flag to 1; this file only sets it and never reads or
        ' clears it.
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same step-then-precision pattern as the aux timer handler, with its own static previous
    ''' value.
    ''' </summary>
    Private Sub ctrIp1TCSDly_MK2200L_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp1TCSDly_MK2200L.ValueChanged
        Static prev_Ip1TCSDly_MK2200L As Single
        VarStep(prev_Ip1TCSDly_MK2200L, ctrIp1TCSDly_MK2200L.Value, ctrIp1TCSDly_MK2200L.Increment)
        ctrIp1TCSDly_MK2200L.DecimalPlaces = DecimalPoint(ctrIp1TCSDly_MK2200L.Value)
        prev_Ip1TCSDly_MK2200L = ctrIp1TCSDly_MK2200L.Value
    End Sub

    Private Sub ctrIp1TCSDly_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1TCSDly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Input 2 counterpart of the input 1 handler, using its own controls and group box with the
    ''' same positions and heights.
    ''' </summary>
    Private Sub ctrIp2Func_MK2200L_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp2Func_MK2200L.SelectedIndexChanged
        Select Case ctrIp2Func_MK2200L.SelectedIndex
            Case 0, 6 To 8
                'None
                'Spare
                'by FO Trip
                'by FO Alarm
                ctrIp2_invisible_all_MK2200L()

                GrpBoxInput2.Height = lblTypeInp2.Location.Y + 40

            Case 1, 2
                'Trip
                'Alarm 
                ctrIp2_invisible_all_MK2200L()
                lblAuxTimer2Inp_MK2200L.Visible = True
                ctrIp2AuxTimer_MK2200L.Visible = True
                lbl_sec1_1Inpt2_MK2200L.Visible = True

                GrpBoxInput2.Height = lbl_sec1_1Inpt2_MK2200L.Location.Y + 40

            Case 3
                ctrIp2_invisible_all_MK2200L()

                ctrIp2RstTrip_MK2200L.Visible = True
                ctrIp2RstTrip_MK2200L.Location = New Point(27, 120)

                ctrIp2RstThml_MK2200L.Visible = True
                ctrIp2RstThml_MK2200L.Location = New Point(27, 139)

                GrpBoxInput2.Height = ctrIp2RstThml_MK2200L.Location.Y + 40

            Case 4
                ctrIp2_invisible_all_MK2200L()

                ctrIp2BlkILow_MK2200L.Visible = True
                ctrIp2BlkILow_MK2200L.Location = New Point(27, 120)

                ctrIp2BlkIHigh_MK2200L.Visible = True
                ctrIp2BlkIHigh_MK2200L.Location = New Point(27, 139)

                ctrIp2BlkIxHigh_MK2200L.Visible = True
                ctrIp2BlkIxHigh_MK2200L.Location = New Point(27, 158)

                ctrIp2BlkEFLow_MK2200L.Visible = True
                ctrIp2BlkEFLow_MK2200L.Location = New Point(27, 177)

                ctrIp2BlkEFHigh_MK2200L.Visible = True
                ctrIp2BlkEFHigh_MK2200L.Location = New Point(27, 196)

                ctrIp2BlkThml_MK2200L.Visible = True
                ctrIp2BlkThml_MK2200L.Location = New Point(27, 215)

                GrpBoxInput2.Height = ctrIp2BlkThml_MK2200L.Location.Y + 40

            Case 5

                ctrIp2_invisible_all_MK2200L()
                lblTCSDelay2Inp_MK2200L.Visible = True
                lblTCSDelay2Inp_MK2200L.Location = New Point(27, 120)
                ctrIp2TCSDly_MK2200L.Visible = True
                ctrIp2TCSDly_MK2200L.Location = New Point(111, 117)
                lbl_sec1_2Inpt2_MK2200L.Visible = True
                lbl_sec1_2Inpt2_MK2200L.Location = New Point(193, 120)

                GrpBoxInput2.Height = lbl_sec1_2Inpt2_MK2200L.Location.Y + 40

        End Select
    End Sub


    ''' <summary>
    ''' Input 2 counterpart of the hide-all helper, called first in every case above.
    ''' </summary>
    Private Sub ctrIp2_invisible_all_MK2200L()
        lblAuxTimer2Inp_MK2200L.Visible = False
        ctrIp2AuxTimer_MK2200L.Visible = False
        lbl_sec1_1Inpt2_MK2200L.Visible = False
        lblTCSDelay2Inp_MK2200L.Visible = False
        ctrIp2TCSDly_MK2200L.Visible = False
        lbl_sec1_2Inpt2_MK2200L.Visible = False

        ctrIp2RstTrip_MK2200L.Visible = False
        ctrIp2RstThml_MK2200L.Visible = False
        ctrIp2BlkILow_MK2200L.Visible = False
        ctrIp2BlkIHigh_MK2200L.Visible = False
        ctrIp2BlkIxHigh_MK2200L.Visible = False
        ctrIp2BlkEFLow_MK2200L.Visible = False
        ctrIp2BlkEFHigh_MK2200L.Visible = False
        ctrIp2BlkThml_MK2200L.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern as the input 1 aux timer, with a separate static previous value.
    ''' </summary>
    Private Sub ctrIp2AuxTimer_MK2200L_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp2AuxTimer_MK2200L.ValueChanged
        Static prev_Ip2AuxTimer_MK2200L As Single
        VarStep(prev_Ip2AuxTimer_MK2200L, ctrIp2AuxTimer_MK2200L.Value, ctrIp2AuxTimer_MK2200L.Increment)
        ctrIp2AuxTimer_MK2200L.DecimalPlaces = DecimalPoint(ctrIp2AuxTimer_MK2200L.Value)
        prev_Ip2AuxTimer_MK2200L = ctrIp2AuxTimer_MK2200L.Value
    End Sub

    Private Sub ctrIp2AuxTimer_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp2AuxTimer_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same pattern as the input 1 TCS delay, with a separate static previous value.
    ''' </summary>
    Private Sub ctrIp2TCSDly_MK2200L_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrIp2TCSDly_MK2200L.ValueChanged
        Static prev_Ip2TCSDly_MK2200L As Single
        VarStep(prev_Ip2TCSDly_MK2200L, ctrIp2TCSDly_MK2200L.Value, ctrIp2TCSDly_MK2200L.Increment)
        ctrIp2TCSDly_MK2200L.DecimalPlaces = DecimalPoint(ctrIp2TCSDly_MK2200L.Value)
        prev_Ip2TCSDly_MK2200L = ctrIp2TCSDly_MK2200L.Value
    End Sub

    Private Sub ctrIp2TCSDly_MK2200L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp2TCSDly_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Writes only after the user answers OK and the serial port opens. Buttons are disabled for
    ''' the write and re-enabled after it returns, whether it reports success or failure; the result
    ''' is ignored because the status line carries the outcome.
    ''' </summary>
    Private Sub btnWriteInputSet_MK2200L_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWriteInputSet_MK2200L.Click

        If Confirm_write_setting("Input") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Disble_buttons_MK2200L()
                Input_to_Relay_MK2200L()
                Enable_buttons_MK2200L()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same model check, retry and error exit as the protection write, but one frame carries both
    ''' inputs.
    ''' </summary>
    Private Function Input_to_Relay_MK2200L()
        Dim arr() As Byte
        Dim ThrHighHex, ThrLowHex As Byte
        Dim New_model As Integer
        Dim wrong As Integer = 0
        Dim i As Integer
        Dim Complete As Boolean = False

        ' Called before the Ip1 and Ip2 fields are read below.
        Input_to_Set_MK2200L()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        For i = 0 To 5
            New_model = check_model_1_Iraq_Dorlaria()
            If New_model = 1 Then
                Complete = True
                wrong = 0
                Exit For
            ElseIf New_model = 2 Then
                wrong = 1
                Exit For
            End If
        Next

        If Not Complete Then GoTo Err

        Show_Status1("Writing to Relay...", status_read_comm)

        'Send 
        '-------------------
        ReDim arr(28)

        arr(0) = RelayAddress
        arr(1) = &H10
        arr(2) = &H2
        ' Start register &H0240, 10 registers and 20 data bytes. Input 1 fills registers 1-5 and
        ' input 2 fills registers 6-10 in the same order: function, reset, block, aux timer, TCS
        ' delay.
        arr(3) = &H40
        arr(4) = &H0
        arr(5) = &HA
        arr(6) = &H14
        arr(8) = Ip1Func

        arr(10) = Ip1Rst
        arr(12) = Ip1Blk

        ' Each timer takes a whole register, high byte first; input 1's aux timer is register 4 at
        ' arr(13)-arr(14).
        Split_Int(Ip1AuxTimer, ThrHighHex, ThrLowHex)
        arr(13) = ThrHighHex
        arr(14) = ThrLowHex

        Split_Int(Ip1TCSDly, ThrHighHex, ThrLowHex)
        arr(15) = ThrHighHex
        arr(16) = ThrLowHex

        arr(18) = Ip2Func

        arr(20) = Ip2Rst
        arr(22) = Ip2Blk

        Split_Int(Ip2AuxTimer, ThrHighHex, ThrLowHex)
        arr(23) = ThrHighHex
        arr(24) = ThrLowHex

        Split_Int(Ip2TCSDly, ThrHighHex, ThrLowHex)
        arr(25) = ThrHighHex
        arr(26) = ThrLowHex

        arr(27) = 0
        arr(28) = 0

        Complete = False
        For i = 0 To 10
            If SendSerialData(arr) = 1 Then
                Complete = True
                Exit For
            End If
        Next

        If Not Complete Then GoTo Err


        Show_Status1("Write OK", status_read_comm)

        Me.Cursor = Cursors.Default
        Return (True)
Err:
        If wrong = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return (False)
    End Function

#End Region

#Region " Output "

    ''' <summary>
    ''' Case 0 shows nothing extra. Trip and Alarm share the common set from
    ''' ctrOp2_Visible_some_MK2200L, and case 3 shows the CBFP reset, delay and include-aux fields;
    ''' other indices leave the layout as it is.
    ''' </summary>
    Private Sub ctrOp2Func_MK2200L_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctrOp2Func_MK2200L.SelectedIndexChanged
        Select Case ctrOp2Func_MK2200L.SelectedIndex
            Case 0 ' MCB FP 
                ctrOp2_Invisible_all_MK2200L()

                GrpBoxRelay2_MK2200L.Height = lblFunRly2_MK2200L.Location.Y + 40

            Case 1 ' Trip
                ctrOp2_Invisible_all_MK2200L()
                ' Trip adds an (Alarm) suffix to three option labels and Alarm sets the plain
                ' texts back, so switching between the two keeps labels correct.
                ctrOp2Aux1_MK2200L.Text = "Aux 1 (Alarm)"
                ctrOp2Aux2_MK2200L.Text = "Aux 2 (Alarm)"
                ctrOp2Thml_MK2200L.Text = "Thermal OL (Alarm)"
                ctrOp2_Visible_some_MK2200L()
                ctrOp2TCS_MK2200L.Visible = True
                ' TCS and demand rows sit at fixed points below the common set, 20 pixels apart,
                ' so the height is 291 + 40 = 331.
                ctrOp2TCS_MK2200L.Location = New Point(19, 271)
                ctrOp2Dmd_MK2200L.Visible = True
                ctrOp2Dmd_MK2200L.Location = New Point(19, 291)

                GrpBoxRelay2_MK2200L.Height = ctrOp2Dmd_MK2200L.Location.Y + 40

            Case 2 ' Alarm
                ctrOp2_Invisible_all_MK2200L()
                ctrOp2Aux1_MK2200L.Text = "Aux 1"
                ctrOp2Aux2_MK2200L.Text = "Aux 2"
                ctrOp2Thml_MK2200L.Text = "Thermal OL"
                ctrOp2_Visible_some_MK2200L()
                ' Control keeps its designer position, so the box height follows wherever the
                ' designer placed it.
                ctrOp2Control_MK2200L.Visible = True

                GrpBoxRelay2_MK2200L.Height = ctrOp2Control_MK2200L.Location.Y + 40

            Case 3 ' CBFP
                ctrOp2_Invisible_all_MK2200L()
                lblResetRly2_MK2200L.Visible = True
                ' The delay row sits at Y 119 and include-aux 31 pixels lower at 150, giving a
                ' height of 190.
                lblDelayRly2_MK2200L.Location = New Point(16, 119)
                ctrOp2Rst_MK2200L.Visible = True
                lblDelayRly2_MK2200L.Visible = True
                ctrOp2CBFP_Dly_MK2200L.Visible = True
                ctrOp2CBFP_Dly_MK2200L.Location = New Point(90, 119)
                lblSecRly2_MK2200L.Visible = True
                lblSecRly2_MK2200L.Location = New Point(158, 119)
                ctrOp2CBFP_InclAux_MK2200L.Visible = True
                ctrOp2CBFP_InclAux_MK2200L.Location = New Point(16, 150)

                GrpBoxRelay2_MK2200L.Height = ctrOp2CBFP_InclAux_MK2200L.Location.Y + 40

        End Select
    End Sub

    ''' <summary>
    ''' Hides all optional output-2 controls, including the Trip-only and Alarm-only ones, before
    ''' any case shows its own set.
    ''' </summary>
    Private Sub ctrOp2_Invisible_all_MK2200L()
        lblResetRly2_MK2200L.Visible = False

        ctrOp2Rst_MK2200L.Visible = False
        ctrOp2ILow_MK2200L.Visible = False
        ctrOp2IHigh_MK2200L.Visible = False
        ctrOp2IxHigh_MK2200L.Visible = False
        ctrOp2EFLow_MK2200L.Visible = False
        ctrOp2EFHigh_MK2200L.Visible = False
        ctrOp2Thml_MK2200L.Visible = False
        ctrOp2Aux1_MK2200L.Visible = False
        ctrOp2Aux2_MK2200L.Visible = False

        ctrOp2Control_MK2200L.Visible = False
        ctrOp2TCS_MK2200L.Visible = False
        ctrOp2Dmd_MK2200L.Visible = False

        lblDelayRly2_MK2200L.Visible = False
        ctrOp2CBFP_Dly_MK2200L.Visible = False
        lblSecRly2_MK2200L.Visible = False
        ctrOp2CBFP_InclAux_MK2200L.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the reset label and the option controls common to Trip and Alarm. It sets no text or
    ''' position, so labels the caller set just before are kept.
    ''' </summary>
    Private Sub ctrOp2_Visible_some_MK2200L()
        lblResetRly2_MK2200L.Visible = True
        ctrOp2Rst_MK2200L.Visible = True
        ctrOp2ILow_MK2200L.Visible = True
        ctrOp2IHigh_MK2200L.Visible = True
        ctrOp2IxHigh_MK2200L.Visible = True
        ctrOp2EFLow_MK2200L.Visible = True
        ctrOp2EFHigh_MK2200L.Visible = True
        ctrOp2Thml_MK2200L.Visible = True
        ctrOp2Aux1_MK2200L.Visible = True
        ctrOp2Aux2_MK2200L.Visible = True

    End Sub

#End Region

#End Region

End Class
