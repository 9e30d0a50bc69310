' Writes the Protection Group 1 settings to the relay over the serial link, and drives the
' Protection Group 2 editing controls and write button. The Group 1 writer first checks the relay
' model. It then sends five Modbus function 0x10 (write multiple registers) frames to the register
' blocks 0x0300, 0x0310, 0x0320, 0x0330 and 0x0340, and each frame is sent only after the one
' before it is accepted. The Group 2 ValueChanged handlers pass the old and new value to VarStep
' and then refresh the shown decimal places. The KeyPress handlers raise the shared key_pressed
' flag. The CheckedChanged and SelectedIndexChanged handlers enable only the controls that apply
' to the stage's current state.
Imports System.IO.Ports
Imports Janus.Windows.GridEX
Imports System.Data.OleDb
Imports Dorlaria.Common
Imports System.Math

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Function for Send command to Relay"

    ''' <summary>
    ''' Returns True only after all five frames are accepted. A failed model check or a failed frame
    ''' ends with a fault status, the default cursor and False. Frames sent before a failure stay
    ''' written on the relay, because nothing here undoes them. The setting fields read below are
    ''' taken after Protection_G1_to_Set_MK2200L has run.
    ''' </summary>
    Private Function Protection_G1_to_Relay_MK2200L()

        ' k and n receive the two bytes that Split_Int produces for each two-byte setting. k is
        ' always placed at the lower index, so it goes on the wire first, in the high-byte slot of
        ' the register.
        Dim k, n As Byte

        ' Set to True only when SendSerialData returns 1 for the current frame. It decides whether
        ' the next frame is built at all.
        Dim Err_Write As Boolean

        ' Sized 0 to 20 for a six-register frame: 7 header bytes, 12 data bytes at indices 7 to
        ' 18, and a trailing pair at 19 and 20. A new Byte array is zero-filled, so every data
        ' byte left unassigned is sent as zero.
        Dim objWriteCommand(20) As Byte

        ' Sized 0 to 36 for the 14-register block at 0x0320. The 7 header bytes and 28 data bytes
        ' fill indices 0 to 34, which leaves 35 and 36 as the trailing pair.
        Dim objWriteCommand_21_36(36) As Byte

        ' Sized 0 to 14 for the 3-register block at 0x0340. The 7 header bytes and 6 data bytes
        ' fill indices 0 to 12, which leaves 13 and 14.
        Dim objWriteCommand_21_26(14) As Byte

        Dim iRetry, iErr As Integer

        Dim writetimeout As Boolean = False

        ' Becomes 1 only when the model check returns code 2. That case selects the wrong-relay
        ' message at the end instead of the generic write error.
        Dim devicetype As Integer = 0

        Protection_G1_to_Set_MK2200L()

        ' The wait cursor set here is put back to the default on both the success return and the
        ' failure return.
        Me.Cursor = Cursors.WaitCursor

        StopAutoUpdate()

        ' Runs up to six model checks. Code 1 lets the write go ahead and code 2 stops at once as
        ' a wrong target. Any other code is retried, and if all six tries pass with neither,
        ' writetimeout stays False and the function ends with Write Error.
        For iRetry = 0 To 5

            iErr = check_model_1_Iraq_Dorlaria()

            If iErr = 1 Then
                writetimeout = True
                devicetype = 0
                Exit For
            ElseIf iErr = 2 Then
                devicetype = 1
                Exit For
            End If

        Next iRetry

        If writetimeout = True Then

            Show_Status1("Writing to Relay...", status_read_comm)

            ' Modbus header: slave address, function 0x10, start register 0x0300 as high then low
            ' byte, register count 6, and byte count 12 (6 registers × 2 bytes). The byte count
            ' must equal twice the register count and must match the data bytes that follow.
            objWriteCommand(0) = CByte(RelayAddress) ' Slave Address

            objWriteCommand(1) = &H10 'Function

            objWriteCommand(2) = &H3 'He Starting Address

            objWriteCommand(3) = &H0 'Lo Starting Address

            objWriteCommand(4) = &H0 'He Quantity of registers

            objWriteCommand(5) = &H6 'Lo Quantity of registers

            objWriteCommand(6) = &HC 'Byte Count

            ' Each register takes two bytes, high byte first. Register 0x0300 is bytes 7 and 8, so
            ' a one-byte setting goes in byte 8 and byte 7 stays zero. The layout is: 0x0300
            ' enable, 0x0301 threshold (bytes 9–10), 0x0302 T (byte 12), 0x0303 k (byte 14),
            ' 0x0304 trip (byte 16) and 0x0305 alarm (byte 18). Each single-byte setting must fit
            ' in 0–255 to be stored in a Byte.
            objWriteCommand(8) = ThmlYesNo_G1

            ' The two bytes from Split_Int go into bytes 9 and 10, which form register 0x0301.
            Split_Int((ThmlThreshold_G1), k, n)

            objWriteCommand(9) = k

            objWriteCommand(10) = n

            objWriteCommand(12) = Thml_T_G1

            objWriteCommand(14) = Thml_k_G1

            objWriteCommand(16) = Thml_Trip_G1

            objWriteCommand(18) = Thml_Alrm_G1

            ' Bytes 19 and 20 sit where a Modbus RTU frame carries its two CRC bytes. They are
            ' zeroed here, and the whole array is then passed to SendSerialData.
            objWriteCommand(19) = &H0

            objWriteCommand(20) = &H0

            Err_Write = False

            ' Makes up to 11 attempts (0 To 10). A return of 1 from SendSerialData counts as
            ' success and ends the loop. If every attempt fails, Err_Write stays False and no
            ' later frame is sent.
            For iRetry = 0 To 10

                If SendSerialData(objWriteCommand) = 1 Then
                    Err_Write = True
                    Exit For
                End If

            Next iRetry

            ' Each frame is nested inside the success of the one before it. A failure anywhere
            ' therefore skips all later frames and falls through to the error messages.
            If Err_Write = True Then

                '*************** Second Byte

                ReDim objWriteCommand(20)

                ' The ReDim without Preserve gives a fresh zero-filled array. Any byte this frame
                ' leaves unset therefore goes out as zero instead of keeping the previous frame's
                ' value. This frame targets block 0x0310, again 6 registers and 12 bytes.
                objWriteCommand(0) = CByte(RelayAddress) ' Slave Address

                objWriteCommand(1) = &H10 'Function

                objWriteCommand(2) = &H3 'He Starting Address

                objWriteCommand(3) = &H10 'Lo Starting Address

                objWriteCommand(4) = &H0 'He Quantity of registers

                objWriteCommand(5) = &H6 'Lo Quantity of registers

                objWriteCommand(6) = &HC 'Byte Count

                ' Layout: 0x0310 enable (byte 8), 0x0311 threshold (bytes 9–10), 0x0312 delay type
                ' (byte 12), 0x0313 delay (bytes 13–14), 0x0314 IDMT curve (byte 16) and 0x0315
                ' Tms (byte 18). All six registers are written whatever the delay type, so both
                ' the fixed delay and the curve settings reach the relay.
                objWriteCommand(8) = ILowYesNo_G1


                Split_Int((ILowThreshold_G1), k, n)

                objWriteCommand(9) = k

                objWriteCommand(10) = n


                objWriteCommand(12) = ILowDlyType_G1

                objWriteCommand(16) = ILowIDMTCurve_G1

                objWriteCommand(18) = ILowTms_G1


                ' The delay is split into bytes 13 and 14, which form register 0x0313, between the
                ' delay type and IDMT curve registers.
                Split_Int((ILowDly_G1), k, n)
                objWriteCommand(13) = k

                objWriteCommand(14) = n

                objWriteCommand(19) = &H0
                objWriteCommand(20) = &H0

                Err_Write = False

                For iRetry = 0 To 10

                    If SendSerialData(objWriteCommand) = 1 Then
                        Err_Write = True
                        Exit For
                    End If

                Next iRetry

                If Err_Write = True Then

                    '*********************************** Third Byte
                    objWriteCommand_21_36(0) = CByte(RelayAddress) ' Slave Address
                    ' Block 0x0320 has 14 registers (0x0E) and 28 bytes (0x1C), since 28 = 14 × 2.
                    ' This array is filled only once, so it is still zero from its declaration.
                    objWriteCommand_21_36(1) = &H10 'Function
                    objWriteCommand_21_36(2) = &H3 'He Starting Address
                    objWriteCommand_21_36(3) = &H20 'Lo Starting Address
                    objWriteCommand_21_36(4) = &H0 'He Quantity of registers
                    objWriteCommand_21_36(5) = &HE 'Lo Quantity of registers
                    objWriteCommand_21_36(6) = &H1C 'Byte Count


                    ' The layout is 0x0320 enable (byte 8), 0x0321 threshold (bytes 9–10) and
                    ' 0x0322 delay (bytes 11–12). Bytes 13 to 27 are never set, so registers
                    ' 0x0323 to 0x0329 and the high byte of 0x032A are written as zero.
                    objWriteCommand_21_36(8) = IHighYesNo_G1

                    Split_Int(IHighThreshold_G1, k, n)

                    objWriteCommand_21_36(9) = k

                    objWriteCommand_21_36(10) = n

                    Split_Int(IHighDly_G1, k, n)


                    objWriteCommand_21_36(11) = k

                    objWriteCommand_21_36(12) = n


                    ' A low byte at index b belongs to register 0x0320 + (b − 8) / 2. For byte 28,
                    ' (28 − 8) / 2 = 10 gives register 0x032A for the enable, and byte 30 gives
                    ' 0x032B for the sample setting. Bytes 31–32 are 0x032C (threshold) and bytes
                    ' 33–34 are 0x032D (delay), the last of the 14 registers.
                    objWriteCommand_21_36(28) = IxHighYesNo_G1

                    objWriteCommand_21_36(30) = IxHighSample_G1

                    Split_Int(IxHighThreshold_G1, k, n)

                    objWriteCommand_21_36(31) = k

                    objWriteCommand_21_36(32) = n

                    Split_Int(IxHighDly_G1, k, n)

                    objWriteCommand_21_36(33) = k

                    objWriteCommand_21_36(34) = n


                    ' Indices 35 and 36 follow the 35 bytes of header and data, and are zeroed
                    ' like the trailing pair of the other frames.
                    objWriteCommand_21_36(35) = &H0

                    objWriteCommand_21_36(36) = &H0

                    Err_Write = False

                    For iRetry = 0 To 10

                        If SendSerialData(objWriteCommand_21_36) = 1 Then
                            Err_Write = True
                            Exit For
                        End If

                    Next iRetry

                    If Err_Write = True Then

                        ' A fresh zero-filled array again, this time for block 0x0330. It uses the
                        ' same six-register layout as the 0x0310 frame, with the EFLow fields in
                        ' place of the ILow fields.
                        ReDim objWriteCommand(20)

                        objWriteCommand(0) = CByte(RelayAddress) ' Slave Address

                        objWriteCommand(1) = &H10 'Function

                        objWriteCommand(2) = &H3 'He Starting Address

                        objWriteCommand(3) = &H30 'Lo Starting Address

                        objWriteCommand(4) = &H0 'He Quantity of registers

                        objWriteCommand(5) = &H6 'Lo Quantity of registers

                        objWriteCommand(6) = &HC 'Byte Count


                        objWriteCommand(8) = EFLowYesNo_G1

                        Split_Int((EFLowThreshold_G1), k, n)

                        objWriteCommand(9) = k

                        objWriteCommand(10) = n

                        objWriteCommand(12) = EFLowDlyType_G1

                        objWriteCommand(16) = EFLowIDMTCurve_G1


                        objWriteCommand(18) = EFLowTms_G1


                        ' Delay bytes 13 and 14 again form register 0x0333, matching the position
                        ' of 0x0313 in the ILow frame.
                        Split_Int((EFLowDly_G1), k, n)
                        objWriteCommand(13) = k

                        objWriteCommand(14) = n

                        objWriteCommand(19) = &H0
                        objWriteCommand(20) = &H0

                        Err_Write = False

                        For iRetry = 0 To 10

                            If SendSerialData(objWriteCommand) = 1 Then
                                Err_Write = True
                                Exit For
                            End If

                        Next iRetry

                        If Err_Write = True Then

                            '***************************** Four Byte************************
                            objWriteCommand_21_26(0) = CByte(RelayAddress) ' Slave Address
                            ' Block 0x0340 has 3 registers and 6 bytes: 0x0340 enable (byte 8),
                            ' 0x0341 threshold (bytes 9–10) and 0x0342 delay (bytes 11–12).
                            objWriteCommand_21_26(1) = &H10 'Function
                            objWriteCommand_21_26(2) = &H3 'He Starting Address
                            objWriteCommand_21_26(3) = &H40 'Lo Starting Address
                            objWriteCommand_21_26(4) = &H0 'He Quantity of registers
                            objWriteCommand_21_26(5) = &H3 'Lo Quantity of registers
                            objWriteCommand_21_26(6) = &H6 'Byte Count

                            objWriteCommand_21_26(8) = EFHighYesNo_G1
                            Split_Int((EFHighThreshold_G1), k, n)
                            objWriteCommand_21_26(9) = k

                            objWriteCommand_21_26(10) = n
                            Split_Int((EFHighDly_G1), k, n)

                            objWriteCommand_21_26(11) = k
                            objWriteCommand_21_26(12) = n

                            objWriteCommand_21_26(13) = &H0
                            objWriteCommand_21_26(14) = &H0

                            Err_Write = False

                            For iRetry = 0 To 10

                                If SendSerialData(objWriteCommand_21_26) = 1 Then
                                    Err_Write = True
                                    Exit For
                                End If

                            Next iRetry

                            If Err_Write = True Then

                                ' Reached only when all five frames were accepted, in order.
                                Show_Status1("Write OK", status_read_comm)
                                Me.Cursor = Cursors.Default
                                Return True
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Reached on any failure: a wrong-relay answer from the model check, a check that never
        ' returned 1 or 2, or a frame that failed all its attempts. Only the first of these sets
        ' devicetype to 1.
        If devicetype = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If

        Me.Cursor = Cursors.Default

        Return False

    End Function

#End Region


#Region "Control 28 - Protection Group 2 "


    ''' <summary>
    ''' I2low still holds the value from before this change when VarStep runs, and is updated only
    ''' afterwards. Every ValueChanged handler below follows the same order with its own field.
    ''' Swapping the two lines would hand VarStep the new value as the old one.
    ''' </summary>
    Private Sub ctrILowThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowThreshold_G2_MK2200L.ValueChanged
        ' Static keeps the value between calls, separately for this handler. On the very first
        ' change it is still 0.
        Static I2low As Single

        VarStep(I2low, ctrILowThreshold_G2_MK2200L.Value, ctrILowThreshold_G2_MK2200L.Increment)

        ' DecimalPlaces is recomputed from the new Value through DecimalPoint on every change, so
        ' the number of digits shown follows the value.
        ctrILowThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrILowThreshold_G2_MK2200L.Value)
        I2low = ctrILowThreshold_G2_MK2200L.Value

    End Sub

    ''' <summary>
    ''' Any key press sets the shared key_pressed flag to 1. None of the handlers here clear it.
    ''' </summary>
    Private Sub ctrILowThreshold_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowThreshold_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    ''' <summary>
    ''' A change of delay type re-runs ShowHideILow_G2_MK2200L, so the enabled controls match the
    ''' new type.
    ''' </summary>
    Private Sub ctrILowDlyType_G2_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G2_MK2200L.SelectedIndexChanged


        ShowHideILow_G2_MK2200L()


    End Sub

    Private Sub ctrILowTms_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowTms_G2_MK2200L.ValueChanged
        ' Same old-then-new pattern as the threshold handler, with its own Static history value.
        Static I2lowTms As Single

        VarStep(I2lowTms, ctrILowTms_G2_MK2200L.Value, ctrILowTms_G2_MK2200L.Increment)

        ctrILowTms_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrILowTms_G2_MK2200L.Value)
        I2lowTms = ctrILowTms_G2_MK2200L.Value


    End Sub

    Private Sub ctrILowTms_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowTms_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    Private Sub ctrILowDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDly_G2_MK2200L.ValueChanged
        Static I2lowTl As Single

        VarStep(I2lowTl, ctrILowDly_G2_MK2200L.Value, ctrILowDly_G2_MK2200L.Increment)

        ctrILowDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrILowDly_G2_MK2200L.Value)
        I2lowTl = ctrILowDly_G2_MK2200L.Value

    End Sub

    Private Sub ctrILowDly_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrILowDly_G2_MK2200L.KeyPress

        key_pressed = 1

    End Sub

    ''' <summary>
    ''' The six IHigh labels and inputs are enabled or disabled together, following the checkbox.
    ''' </summary>
    Private Sub ctrIHighYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G2_MK2200L.CheckedChanged


        If ctrIHighYes_G2_MK2200L.Checked = True Then

            lblThreshold2Grp2.Enabled = True
            ctrIHighThreshold_G2_MK2200L.Enabled = True
            lbl_xln2Grp2.Enabled = True
            lbl_tl2Grp2.Enabled = True
            ctrIHighDly_G2_MK2200L.Enabled = True
            lbl_sec2Grp2.Enabled = True

        Else

            lblThreshold2Grp2.Enabled = False
            ctrIHighThreshold_G2_MK2200L.Enabled = False
            lbl_xln2Grp2.Enabled = False
            lbl_tl2Grp2.Enabled = False
            ctrIHighDly_G2_MK2200L.Enabled = False
            lbl_sec2Grp2.Enabled = False


        End If


    End Sub

    Private Sub ctrIHighThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighThreshold_G2_MK2200L.ValueChanged
        Static I2high As Single
        VarStep(I2high, ctrIHighThreshold_G2_MK2200L.Value, ctrIHighThreshold_G2_MK2200L.Increment)

        ctrIHighThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighThreshold_G2_MK2200L.Value)
        I2high = ctrIHighThreshold_G2_MK2200L.Value

    End Sub

    Private Sub ctrIHighThreshold_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIHighThreshold_G2_MK2200L.KeyPress

        key_pressed = 1

    End Sub

    Private Sub ctrIHighDly_G2_MK2200L_ValueChanged(sender As Object, e As EventArgs) Handles ctrIHighDly_G2_MK2200L.ValueChanged
        Static I2highTl As Single

        VarStep(I2highTl, ctrIHighDly_G2_MK2200L.Value, ctrIHighDly_G2_MK2200L.Increment)

        ctrIHighDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIHighDly_G2_MK2200L.Value)
        I2highTl = ctrIHighDly_G2_MK2200L.Value

    End Sub

    Private Sub ctrIHighDly_G2_MK2200L_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ctrIHighDly_G2_MK2200L.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same as the IHigh stage but with eight controls, including the sample input.
    ''' </summary>
    Private Sub ctrIxHighYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G2_MK2200L.CheckedChanged

        If ctrIxHighYes_G2_MK2200L.Checked = True Then

            lblSample3Grp2.Enabled = True
            ctrIxHighSample_G2_MK2200L.Enabled = True
            lblThreshold3Grp2.Enabled = True
            ctrIxHighThreshold_G2_MK2200L.Enabled = True
            lbl_xln3Grp2.Enabled = True
            lbl_tl3Grp2.Enabled = True
            ctrIxHighDly_G2_MK2200L.Enabled = True
            lbl_sec3Grp2.Enabled = True


        Else


            lblSample3Grp2.Enabled = False
            ctrIxHighSample_G2_MK2200L.Enabled = False
            lblThreshold3Grp2.Enabled = False
            ctrIxHighThreshold_G2_MK2200L.Enabled = False
            lbl_xln3Grp2.Enabled = False
            lbl_tl3Grp2.Enabled = False
            ctrIxHighDly_G2_MK2200L.Enabled = False
            lbl_sec3Grp2.Enabled = False


        End If

    End Sub

    Private Sub ctrIxHighThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighThreshold_G2_MK2200L.ValueChanged
        Static I2xHigh As Single

        VarStep(I2xHigh, ctrIxHighThreshold_G2_MK2200L.Value, ctrIxHighThreshold_G2_MK2200L.Increment)

        ctrIxHighThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighThreshold_G2_MK2200L.Value)
        I2xHigh = ctrIxHighThreshold_G2_MK2200L.Value

    End Sub

    Private Sub ctrIxHighThreshold_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighThreshold_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    Private Sub ctrIxHighDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighDly_G2_MK2200L.ValueChanged
        Static I2xHighTl As Single

        VarStep(I2xHighTl, ctrIxHighDly_G2_MK2200L.Value, ctrIxHighDly_G2_MK2200L.Increment)

        ctrIxHighDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrIxHighDly_G2_MK2200L.Value)
        I2xHighTl = ctrIxHighDly_G2_MK2200L.Value

    End Sub

    Private Sub ctrIxHighDly_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIxHighDly_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    ''' <summary>
    ''' When checked, only the threshold and delay type are enabled here, and
    ''' ShowHideEFLow_G2_MK2200L chooses between the curve/Tms controls and the fixed-delay
    ''' controls. When unchecked, all of them are disabled directly, because
    ''' ShowHideEFLow_G2_MK2200L makes no changes while the box is unchecked.
    ''' </summary>
    Private Sub ctrEFLowYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G2_MK2200L.CheckedChanged


        If ctrEFLowYes_G2_MK2200L.Checked = True Then

            lblThreshold4Grp2.Enabled = True
            ctrEFLowThreshold_G2_MK2200L.Enabled = True
            lblDelayType4Grp2.Enabled = True
            lbl_xln4Grp2.Enabled = True
            ctrEFLowDlyType_G2_MK2200L.Enabled = True
            ShowHideEFLow_G2_MK2200L()

        Else

            lblThreshold4Grp2.Enabled = False
            ctrEFLowThreshold_G2_MK2200L.Enabled = False
            lbl_xln4Grp2.Enabled = False
            lblDelayType4Grp2.Enabled = False
            ctrEFLowDlyType_G2_MK2200L.Enabled = False

            lbl_IDMTCurve4Grp2.Enabled = False
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = False
            lbl_ktlo4Grp2_MK2200L.Enabled = False
            ctrEFLowTms_G2_MK2200L.Enabled = False
            lbl_tlo4Grp2.Enabled = False
            ctrEFLowDly_G2_MK2200L.Enabled = False
            lbl_sec4Grp2.Enabled = False

        End If


        ' This block sets exactly the same states as the block above, so the final result is the
        ' same as after the first block.
        If ctrEFLowYes_G2_MK2200L.Checked = True Then

            lblThreshold4Grp2.Enabled = True
            ctrEFLowThreshold_G2_MK2200L.Enabled = True
            lbl_xln4Grp2.Enabled = True
            lblDelayType4Grp2.Enabled = True
            ctrEFLowDlyType_G2_MK2200L.Enabled = True
            ShowHideEFLow_G2_MK2200L()


        Else

            lblThreshold4Grp2.Enabled = False
            ctrEFLowThreshold_G2_MK2200L.Enabled = False
            lbl_xln4Grp2.Enabled = False
            lblDelayType4Grp2.Enabled = False
            ctrEFLowDlyType_G2_MK2200L.Enabled = False

            lbl_IDMTCurve4Grp2.Enabled = False
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = False
            lbl_ktlo4Grp2_MK2200L.Enabled = False
            ctrEFLowTms_G2_MK2200L.Enabled = False
            lbl_tlo4Grp2.Enabled = False
            ctrEFLowDly_G2_MK2200L.Enabled = False
            lbl_sec4Grp2.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Chooses between the two delay modes. Index 1 enables the IDMT curve and Tms and disables the
    ''' fixed delay, and any other index, including -1 when nothing is selected, does the opposite.
    ''' For example, index 0 enables lbl_tlo4Grp2, ctrEFLowDly_G2_MK2200L and lbl_sec4Grp2.
    ''' </summary>
    Private Sub ShowHideEFLow_G2_MK2200L()

        ' Exiting while the box is unchecked stops a delay-type change from re-enabling controls
        ' of a disabled stage.
        If ctrEFLowYes_G2_MK2200L.Checked = False Then
            Exit Sub
        End If

        If ctrEFLowDlyType_G2_MK2200L.SelectedIndex = 1 Then

            lbl_IDMTCurve4Grp2.Enabled = True
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = True
            lbl_ktlo4Grp2_MK2200L.Enabled = True
            ctrEFLowTms_G2_MK2200L.Enabled = True

            lbl_tlo4Grp2.Enabled = False
            ctrEFLowDly_G2_MK2200L.Enabled = False
            lbl_sec4Grp2.Enabled = False


        Else

            lbl_IDMTCurve4Grp2.Enabled = False
            ctrEFLowIDMTCurve_G2_MK2200L.Enabled = False
            lbl_ktlo4Grp2_MK2200L.Enabled = False
            ctrEFLowTms_G2_MK2200L.Enabled = False

            lbl_tlo4Grp2.Enabled = True
            ctrEFLowDly_G2_MK2200L.Enabled = True
            lbl_sec4Grp2.Enabled = True


        End If

    End Sub

    Private Sub ctrEFLowThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G2_MK2200L.ValueChanged
        Static EF2Low As Single

        VarStep(EF2Low, ctrEFLowThreshold_G2_MK2200L.Value, ctrEFLowThreshold_G2_MK2200L.Increment)

        ctrEFLowThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G2_MK2200L.Value)
        EF2Low = ctrEFLowThreshold_G2_MK2200L.Value


    End Sub

    Private Sub ctrEFLowThreshold_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    ''' <summary>
    ''' Called on every selection change, including while the stage is unchecked, when
    ''' ShowHideEFLow_G2_MK2200L does nothing.
    ''' </summary>
    Private Sub ctrEFLowDlyType_G2_MK2200L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G2_MK2200L.SelectedIndexChanged


        ShowHideEFLow_G2_MK2200L()


    End Sub

    Private Sub ctrEFLowTms_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTms_G2_MK2200L.ValueChanged
        Static EF2lowTms As Single


        VarStep(EF2lowTms, ctrEFLowTms_G2_MK2200L.Value, ctrEFLowTms_G2_MK2200L.Increment)

        ctrEFLowTms_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowTms_G2_MK2200L.Value)
        EF2lowTms = ctrEFLowTms_G2_MK2200L.Value


    End Sub

    Private Sub ctrEFLowTms_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTms_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    Private Sub ctrEFLowDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G2_MK2200L.ValueChanged
        Static EF2lowTl As Single


        VarStep(EF2lowTl, ctrEFLowDly_G2_MK2200L.Value, ctrEFLowDly_G2_MK2200L.Increment)

        ctrEFLowDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFLowDly_G2_MK2200L.Value)
        EF2lowTl = ctrEFLowDly_G2_MK2200L.Value


    End Sub

    Private Sub ctrEFLowDly_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    ''' <summary>
    ''' The six EFHigh controls follow the checkbox state together.
    ''' </summary>
    Private Sub ctrEFHighYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G2_MK2200L.CheckedChanged


        If ctrEFHighYes_G2_MK2200L.Checked = True Then

            lblThreshold5Grp2.Enabled = True
            ctrEFHighThreshold_G2_MK2200L.Enabled = True
            lbl_xln5Grp2.Enabled = True
            lbl_tlo5Grp2.Enabled = True
            ctrEFHighDly_G2_MK2200L.Enabled = True
            lbl_sec5Grp2.Enabled = True


        Else

            lblThreshold5Grp2.Enabled = False
            ctrEFHighThreshold_G2_MK2200L.Enabled = False
            lbl_xln5Grp2.Enabled = False
            lbl_tlo5Grp2.Enabled = False
            ctrEFHighDly_G2_MK2200L.Enabled = False
            lbl_sec5Grp2.Enabled = False

        End If


    End Sub

    Private Sub ctrEFHighThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G2_MK2200L.ValueChanged
        Static EF2high As Single

        VarStep(EF2high, ctrEFHighThreshold_G2_MK2200L.Value, ctrEFHighThreshold_G2_MK2200L.Increment)

        ctrEFHighThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G2_MK2200L.Value)
        EF2high = ctrEFHighThreshold_G2_MK2200L.Value

    End Sub

    Private Sub ctrEFHighThreshold_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    Private Sub ctrEFHighDly_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G2_MK2200L.ValueChanged
        Static EF2highTl As Single

        VarStep(EF2highTl, ctrEFHighDly_G2_MK2200L.Value, ctrEFHighDly_G2_MK2200L.Increment)

        ctrEFHighDly_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrEFHighDly_G2_MK2200L.Value)
        EF2highTl = ctrEFHighDly_G2_MK2200L.Value


    End Sub

    Private Sub ctrEFHighDly_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G2_MK2200L.KeyPress

        key_pressed = 1


    End Sub

    ''' <summary>
    ''' All 18 thermal labels and inputs follow the checkbox state together.
    ''' </summary>
    Private Sub ctrThmlYes_G2_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G2_MK2200L.CheckedChanged

        If ctrThmlYes_G2_MK2200L.Checked = True Then

            lblTheta6_1Grp2.Enabled = True
            lblThreshold6Grp2.Enabled = True
            ctrThmlThreshold_G2_MK2200L.Enabled = True
            lbl_xln6Grp2.Enabled = True
            lbl_T6Grp2.Enabled = True
            lblTheta6_2Grp2.Enabled = True
            ctrThml_T_G2_MK2200L.Enabled = True
            lblMin6Grp2.Enabled = True
            lbl_k6Grp2.Enabled = True
            ctrThml_k_G2_MK2200L.Enabled = True
            lblTheta6_3Grp2_MK2200L.Enabled = True
            lblTrip6Grp2.Enabled = True
            ctrThml_Trip_G2_MK2200L.Enabled = True
            lblPercentage6_1Grp2_MK2200L.Enabled = True
            lblTheta6_4Grp2_MK2200L.Enabled = True
            lblAlarm6Grp2.Enabled = True
            ctrThml_Alrm_G2_MK2200L.Enabled = True
            lblPersentage6_2Grp2_MK2200L.Enabled = True

        Else

            lblTheta6_1Grp2.Enabled = False
            lblThreshold6Grp2.Enabled = False
            ctrThmlThreshold_G2_MK2200L.Enabled = False
            lbl_xln6Grp2.Enabled = False
            lbl_T6Grp2.Enabled = False
            lblTheta6_2Grp2.Enabled = False
            ctrThml_T_G2_MK2200L.Enabled = False
            lblMin6Grp2.Enabled = False
            lbl_k6Grp2.Enabled = False
            ctrThml_k_G2_MK2200L.Enabled = False
            lblTheta6_3Grp2_MK2200L.Enabled = False
            lblTrip6Grp2.Enabled = False
            ctrThml_Trip_G2_MK2200L.Enabled = False
            lblPercentage6_1Grp2_MK2200L.Enabled = False
            lblTheta6_4Grp2_MK2200L.Enabled = False
            lblAlarm6Grp2.Enabled = False
            ctrThml_Alrm_G2_MK2200L.Enabled = False
            lblPersentage6_2Grp2_MK2200L.Enabled = False

        End If

    End Sub

    Private Sub ctrThmlThreshold_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlThreshold_G2_MK2200L.ValueChanged
        Static Theta2_Setting As Single

        VarStep(Theta2_Setting, ctrThmlThreshold_G2_MK2200L.Value, ctrThmlThreshold_G2_MK2200L.Increment)

        ctrThmlThreshold_G2_MK2200L.DecimalPlaces = DecimalPoint(ctrThmlThreshold_G2_MK2200L.Value)
        Theta2_Setting = ctrThmlThreshold_G2_MK2200L.Value


    End Sub

    Private Sub ctrThmlThreshold_G2_MK2200L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrThmlThreshold_G2_MK2200L.KeyPress

        key_pressed = 1

    End Sub

    ''' <summary>
    ''' After every value change, selects the first four characters of the shown text, so the next
    ''' typed characters replace that selection.
    ''' </summary>
    Private Sub ctrThml_Alrm_G2_MK2200L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThml_Alrm_G2_MK2200L.ValueChanged

        ctrThml_Alrm_G2_MK2200L.Select(0, 4)

    End Sub

    ''' <summary>
    ''' Writes only when the user answers Ok to the confirmation and OpenSerialPort returns True;
    ''' otherwise nothing is sent. The buttons are disabled during the write and re-enabled
    ''' afterwards whatever Protection_G2_to_Relay_MK2200L returns, since its result is not checked.
    ''' </summary>
    Private Sub btnWriteProGrp2Set_MK2200L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp2Set_MK2200L.Click

        Dim dr = Confirm_write_setting("Protection Group 2")
        If dr = MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_MK2200L()
                Protection_G2_to_Relay_MK2200L()
                Enable_buttons_MK2200L()

            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub

#End Region

End Class
