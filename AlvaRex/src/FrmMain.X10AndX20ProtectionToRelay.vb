' Form code that writes protection group settings to two relay variants, X10 and X20, over the
' serial port, and keeps the X20 group 2 and input/output controls consistent with what the user
' picks. A write button asks for confirmation, opens the port, disables the X20 buttons, runs a
' Protection_G*_to_Relay_* routine and then re-enables the buttons. Each routine refreshes the
' shared setting fields through its _to_Set_ call and checks the connected model up to six times.
' It then sends two fixed-layout frames built from those fields, retrying each send up to eleven
' times, and reports the outcome through Show_Status1. Numeric controls share a pattern:
' ValueChanged keeps the previous value in a Static for VarStep, and KeyPress sets key_pressed.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the shared key_pressed flag to 1 whenever a key is typed into the group 1 high-set
    ''' delay control; every KeyPress handler below does the same for its own control.
    ''' </summary>
    Private Sub ctrEFHighDly_G1_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G1_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Nothing is sent unless the user answers OK and OpenSerialPort returns True. The buttons stay
    ''' disabled for the whole synchronous write and are re-enabled whatever happens, and the
    ''' routine's True/False result is discarded.
    ''' </summary>
    Private Sub btnWriteProGrp1Set_X20_Click(sender As System.Object, e As System.EventArgs) Handles btnWriteProGrp1Set_X20.Click
        If Confirm_write_setting("Protection Group 1") = Microsoft.VisualBasic.MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_X20()
                Protection_G1_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes group 1 of the X10 model as two 7-word blocks, one from the _G1_P1 fields and one
    ''' from the _G1_P2 fields. Returns True only after both sends succeed, otherwise False; no
    ''' return type is declared, so the result is an Object.
    ''' </summary>
    Private Function Protection_G1_to_Relay_X10()
        Dim TheByte As Byte
        Dim HighByte As Byte
        Dim onRelay = 0
        Dim i As Integer
        Dim status As Integer

        ' Runs before anything is packed; the frames below read the shared _G1_P1 and _G1_P2
        ' fields, so whatever this call leaves in them is what gets sent.
        Protection_G1_to_Set_X10()

        Me.Cursor = Cursors.WaitCursor
        ' Auto update is halted before this sequence starts using the port.
        StopAutoUpdate()

        Dim ret As Boolean = False
        i = 0
        ' Up to six model checks (i = 0 to 5). Status 1 sets ret and the write goes ahead. Status
        ' 2 sets onRelay and stops with ret still False, which gives "Wrong target relay". Any
        ' other status retries, and six failures fall through with onRelay 0 to "Write Error".
        Do While i <= 5
            status = check_model_X10()
            If status = 1 Then
                ret = True
                onRelay = 0
                Exit Do
            ElseIf status = 2 Then
                onRelay = 1
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Writing to Relay...", status_read_comm)

        ' Frame layout: address, function byte, start register (&H03,&H00), word count (0,7), then
        ' a byte count of twice the word count, 7 × 2 = 14 (&HE). Data fills indices 7–20 and two
        ' trailing bytes sit at 21–22, so 7 + 14 + 2 = 23 elements, hence upper bound 22.
        Dim bytes(22) As Byte
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H3
        bytes(3) = &H0
        bytes(4) = &H0
        bytes(5) = &H7
        bytes(6) = &HE               'byte count

        ' Single-byte settings go in the second byte of a two-byte slot (8 of 7–8, 10 of 9–10, and
        ' likewise 16, 18, 20). The first byte keeps its zero default, and each value must fit in
        ' 0–255 to be stored in a Byte.
        bytes(8) = LeakageYesNo_G1_P1
        bytes(10) = InTripReset_G1_P1
        ' A 16-bit value fills one whole slot, in the order Split_Int hands back its bytes:
        ' TheByte first, then HighByte, here at 11–12 and at 13–14.
        Split_Int(Sensitivity_G1_P1, TheByte, HighByte)
        bytes(11) = TheByte
        bytes(12) = HighByte
        Split_Int(TimeDelay_G1_P1, TheByte, HighByte)
        bytes(13) = TheByte
        bytes(14) = HighByte
        bytes(16) = Alarm_G1_P1
        bytes(18) = AlarmReset_G1_P1
        bytes(20) = AlarmThreshold_G1_P1
        ' Both trailing bytes go to SendSerialData as zero; this routine does not compute them.
        bytes(21) = &H0
        bytes(22) = &H0              'CRC1
        ret = False
        i = 0
        ' Up to eleven sends (i = 0 to 10), stopping at the first that returns 1; if all fail, the
        ' second frame is never sent.
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        ' ReDim without Preserve yields a fresh all-zero array, so the padding bytes 7, 9, 15, 17
        ' and 19 are zero again before the second frame is packed.
        ReDim bytes(22)
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H3
        ' Same layout as the first frame, with the start register moved from &H0300 to &H0308
        ' (eight words on) for the _P2 values.
        bytes(3) = &H8
        bytes(4) = &H0
        bytes(5) = &H7
        bytes(6) = &HE               'byte count

        bytes(8) = LeakageYesNo_G1_P2
        bytes(10) = InTripReset_G1_P2
        Split_Int(Sensitivity_G1_P2, TheByte, HighByte)
        bytes(11) = TheByte
        bytes(12) = HighByte
        Split_Int(TimeDelay_G1_P2, TheByte, HighByte)
        bytes(13) = TheByte
        bytes(14) = HighByte
        bytes(16) = Alarm_G1_P2
        bytes(18) = AlarmReset_G1_P2
        bytes(20) = AlarmThreshold_G1_P2
        bytes(21) = &H0
        bytes(22) = &H0              'CRC1
        ret = False
        i = 0
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        ' If this send fails, the first frame has already gone out, so the relay may hold new P1
        ' values alongside old P2 ones.
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default

        Return True

' Reached by GoTo from any failed step; onRelay is 1 only when the model check returned 2.
ErrorHandler:
        If onRelay = 1 Then
            ' The wait cursor is restored on this path as well as on success.
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' Writes the X20 group 1 earth fault settings as a 6-word low-set block followed by a 3-word
    ''' high-set block. The result and error handling are the same as in the X10 routine.
    ''' </summary>
    Private Function Protection_G1_to_Relay_X20()
        Dim TheByte As Byte
        Dim HighByte As Byte
        Dim onRelay = 0
        Dim i As Integer
        Dim status As Integer

        ' Refreshes the EF*_G1 fields that the two frames below are built from.
        Protection_G1_to_Set_X20()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        Dim ret As Boolean = False
        i = 0
        Do While i <= 5
            status = check_model_X20()
            If status = 1 Then
                ret = True
                onRelay = 0
                Exit Do
            ElseIf status = 2 Then
                onRelay = 1
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Writing to Relay...", status_read_comm)

        ' Six words give a byte count of 12 (&HC), data at indices 7–18 and trailing bytes at
        ' 19–20, so upper bound 20; the start register is &H0330.
        Dim bytes(20) As Byte
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H3
        bytes(3) = &H30
        bytes(4) = &H0
        bytes(5) = &H6
        bytes(6) = &HC               'byte count

        bytes(8) = EFLowYesNo_G1
        Split_Int(EFLowThreshold_G1, TheByte, HighByte)
        bytes(9) = TheByte
        bytes(10) = HighByte
        ' Index 11 stays zero, so the delay type is the second byte of slot 11–12; the curve (16)
        ' and multiplier (18) sit in slots 15–16 and 17–18.
        bytes(12) = EFLowDlyType_G1
        bytes(16) = EFLowIDMTCurve_G1
        bytes(18) = EFLowTms_G1
        ' The delay bytes are assigned after 16 and 18 but go into 13–14, so the order of these
        ' assignments does not change the frame.
        Split_Int(EFLowDly_G1, TheByte, HighByte)
        bytes(13) = TheByte
        bytes(14) = HighByte
        bytes(19) = &H0
        bytes(20) = &H0              'CRC1

        ret = False
        i = 0
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        ' Three words give a byte count of 6, data at 7–12 and trailing bytes at 13–14, hence
        ' upper bound 14; the start register is &H0340. Index 7 is the only padding byte, and the
        ' threshold and delay fill 9–12 directly.
        ReDim bytes(14)
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H3
        bytes(3) = &H40
        bytes(4) = &H0
        bytes(5) = &H3
        bytes(6) = &H6               'byte count

        bytes(8) = EFHighYesNo_G1
        Split_Int(EFHighThreshold_G1, TheByte, HighByte)
        bytes(9) = TheByte
        bytes(10) = HighByte
        Split_Int(EFHighDly_G1, TheByte, HighByte)
        bytes(11) = TheByte
        bytes(12) = HighByte
        bytes(13) = &H0
        bytes(14) = &H0              'CRC1
        ret = False
        i = 0
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        ' As with X10, a failure here comes after the low-set frame was already delivered.
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default

        Return True

ErrorHandler:
        If onRelay = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' When ticked, enables the low-set threshold and delay-type controls and leaves the choice
    ''' between curve/multiplier and definite delay to ShowHideEFLow_G2_X20. When unticked, disables
    ''' every low-set control, including both delay variants.
    ''' </summary>
    Private Sub ctrEFLowYes_G2_X20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowYes_G2_X20.CheckedChanged
        If ctrEFLowYes_G2_X20.Checked = True Then
            lblThreshold1Grp2_X20.Enabled = True
            ctrEFLowThreshold_G2_X20.Enabled = True
            lbl_xln1Grp2_X20.Enabled = True
            lblDelayType1Grp2_X20.Enabled = True
            ctrEFLowDlyType_G2_X20.Enabled = True

            ' Must come after the enables above, because ShowHideEFLow_G2_X20 exits early unless
            ' the box is checked.
            ShowHideEFLow_G2_X20()

        Else
            lblThreshold1Grp2_X20.Enabled = False
            ctrEFLowThreshold_G2_X20.Enabled = False
            lbl_xln1Grp2_X20.Enabled = False
            lblDelayType1Grp2_X20.Enabled = False
            ctrEFLowDlyType_G2_X20.Enabled = False

            lbl_IDMTCurve1Grp2_X20.Enabled = False
            ctrEFLowIDMTCurve_G2_X20.Enabled = False
            lbl_ktlo1Grp2_X20.Enabled = False
            ctrEFLowTms_G2_X20.Enabled = False
            lbl_tlo1Grp2_X20.Enabled = False
            ctrEFLowDly_G2_X20.Enabled = False
            lbl_sec1Grp2_X20.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' The Static keeps the last value between events for this control only, starting at 0 on the
    ''' first event. VarStep sees that previous value before the last line overwrites it, and
    ''' DecimalPlaces is then recomputed from the new value. Every ValueChanged handler below
    ''' repeats this pattern.
    ''' </summary>
    Private Sub ctrEFLowThreshold_G2_X20_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowThreshold_G2_X20.ValueChanged
        Static PrevValue_EFLowThreshold_G2_X20 As Single
        VarStep(PrevValue_EFLowThreshold_G2_X20, ctrEFLowThreshold_G2_X20.Value, ctrEFLowThreshold_G2_X20.Increment)
        ctrEFLowThreshold_G2_X20.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G2_X20.Value)
        PrevValue_EFLowThreshold_G2_X20 = ctrEFLowThreshold_G2_X20.Value
    End Sub

    Private Sub ctrEFLowThreshold_G2_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Re-applies the delay-type rules; while the low-set box is unchecked it changes nothing.
    ''' </summary>
    Private Sub ctrEFLowDlyType_G2_X20_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowDlyType_G2_X20.SelectedIndexChanged
        ShowHideEFLow_G2_X20()
    End Sub

    Private Sub ctrEFLowTms_G2_X20_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowTms_G2_X20.ValueChanged
        Static PrevValue_EFLowTms_G2_X20 As Single
        VarStep(PrevValue_EFLowTms_G2_X20, ctrEFLowTms_G2_X20.Value, ctrEFLowTms_G2_X20.Increment)
        ctrEFLowTms_G2_X20.DecimalPlaces = DecimalPoint(ctrEFLowTms_G2_X20.Value)
        PrevValue_EFLowTms_G2_X20 = ctrEFLowTms_G2_X20.Value
    End Sub

    Private Sub ctrEFLowTms_G2_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTms_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G2_X20_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFLowDly_G2_X20.ValueChanged
        Static PrevValue_EFLowDly_G2_X20 As Single
        VarStep(PrevValue_EFLowDly_G2_X20, ctrEFLowDly_G2_X20.Value, ctrEFLowDly_G2_X20.Increment)
        ctrEFLowDly_G2_X20.DecimalPlaces = DecimalPoint(ctrEFLowDly_G2_X20.Value)
        PrevValue_EFLowDly_G2_X20 = ctrEFLowDly_G2_X20.Value
    End Sub

    Private Sub ctrEFLowDly_G2_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The high set has a single delay, so all six of its controls simply follow the checkbox with
    ''' no further choice.
    ''' </summary>
    Private Sub ctrEFHighYes_G2_X20_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFHighYes_G2_X20.CheckedChanged
        If ctrEFHighYes_G2_X20.Checked = True Then
            lblThreshold2Grp2_X20.Enabled = True
            ctrEFHighThreshold_G2_X20.Enabled = True
            lbl_xln2Grp2_X20.Enabled = True
            lbl_tlo2Grp2_X20.Enabled = True
            ctrEFHighDly_G2_X20.Enabled = True
            lbl_sec2Grp2_X20.Enabled = True
        Else
            lblThreshold2Grp2_X20.Enabled = False
            ctrEFHighThreshold_G2_X20.Enabled = False
            lbl_xln2Grp2_X20.Enabled = False
            lbl_tlo2Grp2_X20.Enabled = False
            ctrEFHighDly_G2_X20.Enabled = False
            lbl_sec2Grp2_X20.Enabled = False
        End If
    End Sub

    Private Sub ctrEFHighThreshold_G2_X20_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFHighThreshold_G2_X20.ValueChanged
        Static PrevValue_EFHighThreshold_G2_X20 As Single
        VarStep(PrevValue_EFHighThreshold_G2_X20, ctrEFHighThreshold_G2_X20.Value, ctrEFHighThreshold_G2_X20.Increment)
        ctrEFHighThreshold_G2_X20.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G2_X20.Value)
        PrevValue_EFHighThreshold_G2_X20 = ctrEFHighThreshold_G2_X20.Value
    End Sub

    Private Sub ctrEFHighThreshold_G2_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighDly_G2_X20_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrEFHighDly_G2_X20.ValueChanged
        Static PrevValue_EFHighDly_G2_X20 As Single
        VarStep(PrevValue_EFHighDly_G2_X20, ctrEFHighDly_G2_X20.Value, ctrEFHighDly_G2_X20.Increment)
        ctrEFHighDly_G2_X20.DecimalPlaces = DecimalPoint(ctrEFHighDly_G2_X20.Value)
        PrevValue_EFHighDly_G2_X20 = ctrEFHighDly_G2_X20.Value
    End Sub

    Private Sub ctrEFHighDly_G2_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G2_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same flow as the group 1 write button, but for group 2.
    ''' </summary>
    Private Sub btnWriteProGrp2Set_X20_Click(sender As System.Object, e As System.EventArgs) Handles btnWriteProGrp2Set_X20.Click
        If Confirm_write_setting("Protection Group 2") = Microsoft.VisualBasic.MsgBoxResult.Ok Then
            If OpenSerialPort() = True Then
                Disble_buttons_X20()
                Protection_G2_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Identical to the group 1 X10 routine except that it sends the _G2_ fields and the start
    ''' registers use high byte &amp;H4 (&amp;H0400 and &amp;H0408).
    ''' </summary>
    Private Function Protection_G2_to_Relay_X10()
        Dim TheByte As Byte
        Dim HighByte As Byte
        Dim onRelay = 0
        Dim i As Integer
        Dim status As Integer

        Protection_G2_to_Set_X10()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        Dim ret As Boolean = False
        i = 0
        Do While i <= 5
            status = check_model_X10()
            If status = 1 Then
                ret = True
                onRelay = 0
                Exit Do
            ElseIf status = 2 Then
                onRelay = 1
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Writing to Relay...", status_read_comm)

        Dim bytes(22) As Byte
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H4
        bytes(3) = &H0
        bytes(4) = &H0
        bytes(5) = &H7
        bytes(6) = &HE               'byte count

        bytes(8) = LeakageYesNo_G2_P1
        bytes(10) = InTripReset_G2_P1
        Split_Int(Sensitivity_G2_P1, TheByte, HighByte)
        bytes(11) = TheByte
        bytes(12) = HighByte
        Split_Int(TimeDelay_G2_P1, TheByte, HighByte)
        bytes(13) = TheByte
        bytes(14) = HighByte
        bytes(16) = Alarm_G2_P1
        bytes(18) = AlarmReset_G2_P1
        bytes(20) = AlarmThreshold_G2_P1
        bytes(21) = &H0
        bytes(22) = &H0              'CRC1
        ret = False
        i = 0
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        ReDim bytes(22)
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H4
        bytes(3) = &H8
        bytes(4) = &H0
        bytes(5) = &H7
        bytes(6) = &HE               'byte count

        bytes(8) = LeakageYesNo_G2_P2
        bytes(10) = InTripReset_G2_P2
        Split_Int(Sensitivity_G2_P2, TheByte, HighByte)
        bytes(11) = TheByte
        bytes(12) = HighByte
        Split_Int(TimeDelay_G2_P2, TheByte, HighByte)
        bytes(13) = TheByte
        bytes(14) = HighByte
        bytes(16) = Alarm_G2_P2
        bytes(18) = AlarmReset_G2_P2
        bytes(20) = AlarmThreshold_G2_P2
        bytes(21) = &H0
        bytes(22) = &H0              'CRC1
        ret = False
        i = 0
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default

        Return True

ErrorHandler:
        If onRelay = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' Identical to the group 1 X20 routine except that it sends the _G2_ fields to start registers
    ''' &amp;H0430 and &amp;H0440.
    ''' </summary>
    Private Function Protection_G2_to_Relay_X20()
        Dim TheByte As Byte
        Dim HighByte As Byte
        Dim onRelay = 0
        Dim i As Integer
        Dim status As Integer

        Protection_G2_to_Set_X20()

        Me.Cursor = Cursors.WaitCursor
        StopAutoUpdate()

        Dim ret As Boolean = False
        i = 0
        Do While i <= 5
            status = check_model_X20()
            If status = 1 Then
                ret = True
                onRelay = 0
                Exit Do
            ElseIf status = 2 Then
                onRelay = 1
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Writing to Relay...", status_read_comm)

        Dim bytes(20) As Byte
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H4
        bytes(3) = &H30
        bytes(4) = &H0
        bytes(5) = &H6
        bytes(6) = &HC               'byte count

        bytes(8) = EFLowYesNo_G2
        Split_Int(EFLowThreshold_G2, TheByte, HighByte)
        bytes(9) = TheByte
        bytes(10) = HighByte
        bytes(12) = EFLowDlyType_G2
        bytes(16) = EFLowIDMTCurve_G2
        bytes(18) = EFLowTms_G2
        Split_Int(EFLowDly_G2, TheByte, HighByte)
        bytes(13) = TheByte
        bytes(14) = HighByte
        bytes(19) = &H0
        bytes(20) = &H0              'CRC1

        ret = False
        i = 0
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        ReDim bytes(14)
        bytes(0) = RelayAddress
        bytes(1) = &H10
        bytes(2) = &H4
        bytes(3) = &H40
        bytes(4) = &H0
        bytes(5) = &H3
        bytes(6) = &H6               'byte count

        bytes(8) = EFHighYesNo_G2
        Split_Int(EFHighThreshold_G2, TheByte, HighByte)
        bytes(9) = TheByte
        bytes(10) = HighByte
        Split_Int(EFHighDly_G2, TheByte, HighByte)
        bytes(11) = TheByte
        bytes(12) = HighByte
        bytes(13) = &H0
        bytes(14) = &H0              'CRC1
        ret = False
        i = 0
        Do While i <= 10
            If SendSerialData(bytes) = 1 Then
                ret = True
                Exit Do
            End If
            i += 1
        Loop
        If ret = False Then
            GoTo ErrorHandler
        End If

        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default

        Return True

ErrorHandler:
        If onRelay = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' Index 1 enables the curve and multiplier and disables the definite delay. Any other index,
    ''' including -1 when nothing is selected, does the reverse. With the low set off it returns at
    ''' once, so the all-disabled state set by the checkbox handler stays.
    ''' </summary>
    Private Sub ShowHideEFLow_G2_X20()
        If ctrEFLowYes_G2_X20.Checked = False Then
            Exit Sub
        End If

        If ctrEFLowDlyType_G2_X20.SelectedIndex = 1 Then
            lbl_IDMTCurve1Grp2_X20.Enabled = True
            ctrEFLowIDMTCurve_G2_X20.Enabled = True
            lbl_ktlo1Grp2_X20.Enabled = True
            ctrEFLowTms_G2_X20.Enabled = True

            lbl_tlo1Grp2_X20.Enabled = False
            ctrEFLowDly_G2_X20.Enabled = False
            lbl_sec1Grp2_X20.Enabled = False
        Else
            lbl_IDMTCurve1Grp2_X20.Enabled = False
            ctrEFLowIDMTCurve_G2_X20.Enabled = False
            lbl_ktlo1Grp2_X20.Enabled = False
            ctrEFLowTms_G2_X20.Enabled = False

            lbl_tlo1Grp2_X20.Enabled = True
            ctrEFLowDly_G2_X20.Enabled = True
            lbl_sec1Grp2_X20.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each case first hides every optional input control so nothing from the previous choice
    ''' lingers, then shows the new function's controls. It sizes the group box to 40 pixels below
    ''' the last placed control; an unlisted index such as -1 leaves the layout as it was.
    ''' </summary>
    Private Sub ctrIp1Func_X20_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrIp1Func_X20.SelectedIndexChanged
        Select Case ctrIp1Func_X20.SelectedIndex
            Case 0, 2, 5, 6, 7 '0 = Disabled
                ctrIp1_Invisible_all_X20()
                GrpBoxInp1_X20.Height = lblType1Inp1_X20.Location.Y + 40
            Case 1 '1 = Auxiliary Timer
                ctrIp1_Invisible_all_X20()
                lblAusTimer1Inp1_X20.Visible = True
                ctrIp1AuxTimer_X20.Visible = True
                lbl_Sec1Inp1_X20.Visible = True

                GrpBoxInp1_X20.Height = lbl_Sec1Inp1_X20.Location.Y + 40
            Case 3 '3 = Block EF
                ctrIp1_Invisible_all_X20()

                ctrIp1BlkEFLow_X20.Visible = True
                ' With the high block checkbox at Y = 148, the group height becomes 148 + 40 =
                ' 188.
                ctrIp1BlkEFLow_X20.Location = New Point(27, 120)

                ctrIp1BlkEFHigh_X20.Visible = True
                ctrIp1BlkEFHigh_X20.Location = New Point(27, 148)

                GrpBoxInp1_X20.Height = ctrIp1BlkEFHigh_X20.Location.Y + 40
            Case 4 '4 = TCS
                ctrIp1_Invisible_all_X20()

                lblTCSDelay1Inp1_X20.Visible = True
                lblTCSDelay1Inp1_X20.Location = New Point(27, 120)

                ctrIp1TCSDly_X20.Visible = True
                ctrIp1TCSDly_X20.Location = New Point(140, 120)

                ' This label is placed but kept hidden; its Y of 120 still sets the height to 120
                ' + 40 = 160.
                lbl_Sec2Inp1_X20.Visible = False
                lbl_Sec2Inp1_X20.Location = New Point(215, 120)

                GrpBoxInp1_X20.Height = lbl_Sec2Inp1_X20.Location.Y + 40

        End Select
    End Sub

    ''' <summary>
    ''' Hides every control that any input function case can show; each case above calls it first.
    ''' </summary>
    Private Sub ctrIp1_Invisible_all_X20()
        lblAusTimer1Inp1_X20.Visible = False
        ctrIp1AuxTimer_X20.Visible = False
        lbl_Sec1Inp1_X20.Visible = False
        lblTCSDelay1Inp1_X20.Visible = False
        ctrIp1TCSDly_X20.Visible = False
        lbl_Sec2Inp1_X20.Visible = False
        ctrIp1BlkEFLow_X20.Visible = False
        ctrIp1BlkEFHigh_X20.Visible = False
    End Sub

    Private Sub ctrIp1AuxTimer_X20_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrIp1AuxTimer_X20.ValueChanged
        Static PrevValue_Ip1AuxTimer_X20 As Single
        VarStep(PrevValue_Ip1AuxTimer_X20, ctrIp1AuxTimer_X20.Value, ctrIp1AuxTimer_X20.Increment)
        ctrIp1AuxTimer_X20.DecimalPlaces = DecimalPoint(ctrIp1AuxTimer_X20.Value)
        PrevValue_Ip1AuxTimer_X20 = ctrIp1AuxTimer_X20.Value
    End Sub

    Private Sub ctrIp1AuxTimer_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1AuxTimer_X20.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrIp1TCSDly_X20_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ctrIp1TCSDly_X20.ValueChanged
        Static PrevValue_Ip1TCSDly_X20 As Single
        VarStep(PrevValue_Ip1TCSDly_X20, ctrIp1TCSDly_X20.Value, ctrIp1TCSDly_X20.Increment)
        ctrIp1TCSDly_X20.DecimalPlaces = DecimalPoint(ctrIp1TCSDly_X20.Value)
        PrevValue_Ip1TCSDly_X20 = ctrIp1TCSDly_X20.Value
    End Sub

    Private Sub ctrIp1TCSDly_X20_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ctrIp1TCSDly_X20.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Same hide-then-show pattern for relay output 2; Disabled (0) and Supervisory (4) both leave
    ''' only the function selector, sized from lblFunc1Rly2_X20.
    ''' </summary>
    Private Sub ctrOp2Func_X20_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ctrOp2Func_X20.SelectedIndexChanged
        Select Case ctrOp2Func_X20.SelectedIndex
            Case 0 '0 = Disabled
                ctrOp2_Invisible_all_X20()
                GrpBoxRly2Out_X20.Height = lblFunc1Rly2_X20.Location.Y + 40
            Case 1 '1 = Alarm
                ctrOp2_Invisible_all_X20()
                ' Cases 1 and 2 each set the Aux 1 caption explicitly, so switching between them
                ' never keeps the other's text.
                ctrOp2Aux1_X20.Text = "Aux 1 (Alarm)"
                ctrOp2_Visible_some_X20()

                ctrOp2TCS_X20.Visible = True
                ctrOp2TCS_X20.Location = New Point(22, 177)

                ' With TCS at Y = 177, the group height becomes 217.
                GrpBoxRly2Out_X20.Height = ctrOp2TCS_X20.Location.Y + 40
            Case 2 '2 = Control
                ctrOp2_Invisible_all_X20()
                ctrOp2Aux1_X20.Text = "Aux 1"
                ctrOp2_Visible_some_X20()

                ctrOp2Control_X20.Visible = True

                ' Control keeps its designer position, so the height follows wherever that control
                ' sits.
                GrpBoxRly2Out_X20.Height = ctrOp2Control_X20.Location.Y + 40
            Case 3 '3 = CBFP
                ctrOp2_Invisible_all_X20()

                lblReset1Rly2_X20.Visible = True
                ctrOp2Rst_X20.Visible = True
                lblDelay1Rly2_X20.Visible = True
                lblDelay1Rly2_X20.Location = New Point(22, 119)

                ctrOp2CBFP_Dly_X20.Visible = True
                ctrOp2CBFP_Dly_X20.Location = New Point(85, 117)

                lbl_Sec1Rly2_X20.Visible = True
                lbl_Sec1Rly2_X20.Location = New Point(153, 119)

                ctrOp2CBFP_InclAux_X20.Visible = True
                ctrOp2CBFP_InclAux_X20.Location = New Point(22, 145)

                ' The include-auxiliary option at Y = 145 gives a height of 145 + 40 = 185.
                GrpBoxRly2Out_X20.Height = ctrOp2CBFP_InclAux_X20.Location.Y + 40
            Case 4 '4 = Supervisory
                ctrOp2_Invisible_all_X20()
                GrpBoxRly2Out_X20.Height = lblFunc1Rly2_X20.Location.Y + 40
        End Select
    End Sub

End Class
