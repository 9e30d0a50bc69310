' Sends X30 relay settings from the form over the serial link, and keeps the group 1 and group 2
' EF Low and EF High entry controls enabled or disabled consistently. Each write routine first
' runs its matching _to_Set_X30 step, stops auto update and probes the relay with check_model_X30.
' It then sends a fixed series of register frames through SendSerialData, retrying each frame and
' abandoning the rest at the first one that never succeeds. The frames read form-level fields such
' as RelayAddress and the _G1 values, so those must hold the intended values when a write starts.
' The checkbox and delay-type handlers switch dependent controls, and the numeric handlers share
' VarStep, DecimalPoint and the key_pressed flag.
Imports System
Imports System.IO.Ports
Imports Janus.Windows.UI.Docking
Imports Dorlaria.Common
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX
Imports Microsoft.Win32


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Model X30"

    ''' <summary>
    ''' Writes the general configuration block (register high byte 2) as four frames plus an
    ''' optional clock frame. It returns True only when SendSerialData returned 1 for every frame
    ''' sent. Any failure shows a status message, restores the cursor and returns False. Frames
    ''' already accepted before the failure stay written, because nothing is rolled back.
    ''' </summary>
    Private Function Configuration_to_Relay_X30()
        ' Runs before the probe and before any field below is read, so anything it assigns to
        ' those fields is what the frames carry.
        Configuration_to_Set_X30()

        ' The wait cursor set here is reset to Default on every return path below.
        Me.Cursor = Cursors.WaitCursor : Call StopAutoUpdate()

        Dim FoundRelay As Boolean = False
        ' m becomes 1 only when the probe reports result 2, and it selects the "Wrong target
        ' relay" message over the generic write error.
        Dim m As Integer = 0
        Dim SendData() As Byte
        Dim addr_rendah_lama As Byte, addr_tinggi_lama As Byte
        ' Up to six probes are made. A result of 1 accepts the relay, 2 stops at once as the wrong
        ' target, and any other value retries. Six non-matching results leave FoundRelay False and
        ' m 0, which gives "Write Error".
        For i As Integer = 0 To 5
            Dim GetModel As Integer = check_model_X30()
            If GetModel = 1 Then
                FoundRelay = True
                m = 0 : Exit For
            ElseIf GetModel = 2 Then
                m = 1 : Exit For
            End If
        Next

        If FoundRelay = False Then
            If m = 1 Then
                Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Else
                Show_Status1("Write Error", status_read_comm_fault)
            End If
            Me.Cursor = Cursors.Default
            Return False
        End If

        ''---for sending data----
        Show_Status1("Writing to Relay...", status_read_comm)
        ' The frame matches a Modbus write-multiple-registers request. Byte 0 is the slave
        ' address, 1 is function 16, 2-3 are the start register (0x0200), 4-5 the register count
        ' (6) and 6 the byte count (12, two per register). The data follows, then two trailing
        ' bytes left 0. The array bound must be 8 plus the byte count, here 8 + 12 = 20, so count,
        ' byte count and ReDim must change together.
        ReDim SendData(20)
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 2
        SendData(3) = 0 : SendData(4) = 0 : SendData(5) = 6
        SendData(6) = 12 'byte, bukan bit

        ' Data bytes 7 + 2k and 8 + 2k form register k, and the two bytes Split_Int returns fill
        ' one register, first output at the lower index. LCTPri therefore fills register 0 and
        ' ECTPri register 2, while bytes 9-10 stay 0 from ReDim.
        Split_Int(LCTPri, addr_tinggi_lama, addr_rendah_lama)
        SendData(7) = CByte(addr_tinggi_lama)
        SendData(8) = CByte(addr_rendah_lama)

        Split_Int(ECTPri, addr_tinggi_lama, addr_rendah_lama)
        SendData(11) = CByte(addr_tinggi_lama)
        SendData(12) = CByte(addr_rendah_lama)

        ' One-byte settings go in the second byte of a register, with the first byte left 0. Freq
        ' lands in register 4 (bytes 15-16) and TimeWindow in register 5 (bytes 17-18). CByte
        ' throws OverflowException for values outside 0 to 255.
        SendData(16) = CByte(Freq) 'frequency
        SendData(18) = CByte(TimeWindow)
        SendData(19) = 0
        SendData(20) = 0
        Dim success As Boolean = False
        ' Up to 11 attempts are made, and only a return of exactly 1 counts as success. Every
        ' frame below repeats this pattern, and a frame whose attempts all fail jumps to
        ' kirimsalah, skipping all later frames.
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah

        ' The second frame starts at 0x020A for 6 registers, covering 0x020A-0x020F. The clock
        ' frame uses 0x0206-0x0209, so the block spans 0x0200-0x020F without gaps.
        ReDim SendData(20)
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 2
        SendData(3) = 10 : SendData(4) = 0 : SendData(5) = 6
        SendData(6) = 12 'byte, bukan bit

        ' DateFormat and TimeFormat share register 0, DateFormat in its first byte and TimeFormat
        ' in its second. The remaining five settings each sit in the second byte of registers 1 to
        ' 5.
        SendData(7) = DateFormat
        SendData(8) = TimeFormat

        SendData(10) = ChangeGrp

        SendData(12) = SettingGrp

        SendData(14) = LCDOnTime

        SendData(16) = LCDBrightness

        SendData(18) = RstScroll

        SendData(19) = 0
        SendData(20) = 0
        success = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah

        ' Third frame: 3 registers at 0x0220, with 6 data bytes in 7-12 and bound 8 + 6 = 14. Byte
        ' 7 stays 0, so DmdYesNo is the second byte of register 0, and IdmdThreshold and tIdmdDly
        ' fill registers 1 and 2.
        ReDim SendData(14)
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 2
        SendData(3) = 32 : SendData(4) = 0 : SendData(5) = 3
        SendData(6) = 6 'byte, bukan bit

        SendData(8) = DmdYesNo

        Split_Int(IdmdThreshold, addr_tinggi_lama, addr_rendah_lama)
        SendData(9) = CByte(addr_tinggi_lama)
        SendData(10) = CByte(addr_rendah_lama)

        Split_Int(tIdmdDly, addr_tinggi_lama, addr_rendah_lama)
        SendData(11) = CByte(addr_tinggi_lama)
        SendData(12) = CByte(addr_rendah_lama)

        SendData(13) = 0
        SendData(14) = 0
        success = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah

        ' Fourth frame: 3 registers at 0x0230, each holding one Split_Int pair, in the order
        ' CLPULevel, CLPUDelay, CLPUElement.
        ReDim SendData(14)
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 2
        SendData(3) = 48 : SendData(4) = 0 : SendData(5) = 3
        SendData(6) = 6 'byte, bukan bit

        Split_Int(CLPULevel, addr_tinggi_lama, addr_rendah_lama)
        SendData(7) = CByte(addr_tinggi_lama)
        SendData(8) = CByte(addr_rendah_lama)

        Split_Int(CLPUDelay, addr_tinggi_lama, addr_rendah_lama)
        SendData(9) = CByte(addr_tinggi_lama)
        SendData(10) = CByte(addr_rendah_lama)

        Split_Int(CLPUElement, addr_tinggi_lama, addr_rendah_lama)
        SendData(11) = CByte(addr_tinggi_lama)
        SendData(12) = CByte(addr_rendah_lama)

        SendData(13) = 0
        SendData(14) = 0
        success = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah

        ' The clock frame is sent only when the sync checkbox is ticked, and it goes last. A
        ' failure here therefore comes after all four configuration frames were already accepted.
        If ctrSynTime_X30.Checked = True Then
            ' Clock frame: 4 registers at 0x0206, 8 data bytes, bound 8 + 8 = 16. Byte 7 stays 0
            ' and byte 8 holds the year offset. Bytes 9-12 hold month, day, hour and minute, and
            ' register 3 (bytes 13-14) holds seconds and milliseconds together.
            ReDim SendData(16)
            SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 2
            SendData(3) = 6 : SendData(4) = 0 : SendData(5) = 4
            SendData(6) = 8 'byte, bukan bit

            ' Now is read once, so every field comes from the same instant.
            Dim SyncNow As Date = Now
            ' Before 2000 the subtraction would be negative and CByte would throw, so the fixed
            ' value 10 is sent instead. From 2000 on, the byte is the offset, e.g. a year 24 past
            ' 2000 sends 24.
            If SyncNow.Year < 2000 Then
                SendData(8) = 10
            Else
                SendData(8) = CByte(SyncNow.Year - 2000) 'year
            End If
            SendData(9) = CByte(SyncNow.Month)
            SendData(10) = CByte(SyncNow.Day)
            SendData(11) = CByte(SyncNow.Hour)
            SendData(12) = CByte(SyncNow.Minute)
            Dim nilaimili As UInt32
            ' Seconds and milliseconds combine into one count that fits a 16-bit register. 12 s
            ' 345 ms gives 12 * 1000 + 345 = 12345, and the largest normal value, 59 s 999 ms,
            ' gives 59999, still below 65535.
            nilaimili = SyncNow.Second * 1000 + SyncNow.Millisecond
            Split_Int(nilaimili, addr_tinggi_lama, addr_rendah_lama)
            SendData(13) = CByte(addr_tinggi_lama)
            SendData(14) = CByte(addr_rendah_lama)

            SendData(15) = 0
            SendData(16) = 0
            success = False
            For i As Integer = 0 To 10
                Dim hasil = SendSerialData(SendData)
                If hasil = 1 Then
                    success = True
                    Exit For
                End If
            Next
            If success = False Then GoTo kirimsalah
        End If

        ' Reached only after every frame sent, including the optional clock frame, returned 1.
        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Return True

' Shared failure exit for any frame whose retries ran out. It reports the error and restores the
' cursor before returning False.
kirimsalah:
        If m = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False

    End Function

    '''''''' -------------------------------------------------Code for Relay Setting X30----------------------------------------------------------- ''''''''
#Region "Relay Setting of X30 Code"

    ''' <summary>
    ''' Ticking EF Low enables its threshold and delay-type controls, then lets ShowHideEFLow_G1_X30
    ''' choose between the curve/TMS controls and the fixed delay. Unticking disables every EF Low
    ''' control, whatever the delay type.
    ''' </summary>
    Private Sub ctrEFLowYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G1_X30.CheckedChanged

        If ctrEFLowYes_G1_X30.Checked = True Then
            lblThreshold1Grp1_X30.Enabled = True : ctrEFLowThreshold_G1_X30.Enabled = True : lbl_xln1Grp1_X30.Enabled = True
            lblDelayType1Grp1_X30.Enabled = True : ctrEFLowDlyType_G1_X30.Enabled = True
            ShowHideEFLow_G1_X30()
        Else
            lblThreshold1Grp1_X30.Enabled = False : ctrEFLowThreshold_G1_X30.Enabled = False : lbl_xln1Grp1_X30.Enabled = False
            lblDelayType1Grp1_X30.Enabled = False : ctrEFLowDlyType_G1_X30.Enabled = False

            ctrEFLowIDMTCurve_G1_X30.Enabled = False : lbl_IDMTCurve1Grp1_X30.Enabled = False : ctrEFLowTMS_G1_X30.Enabled = False
            lbl_ktlo1Grp1_X30.Enabled = False : ctrEFLowDly_G1_X30.Enabled = False : lbl_tlo1Grp1_X30.Enabled = False
            lbl_sec1Grp1_X30.Enabled = False

        End If

    End Sub

    Private Sub ctrEFLowThreshold_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G1_X30.ValueChanged
        ' Static, so the previous value survives between events for this control only; it starts
        ' at 0 before the first change.
        Static EFLowThreshold_G1_X30_OLD As Single

        ' VarStep receives the value from before this change together with the new value and the
        ' increment. The stored old value is replaced only afterwards, so that assignment must
        ' stay after this call. Every numeric handler below repeats this sequence.
        VarStep(EFLowThreshold_G1_X30_OLD, ctrEFLowThreshold_G1_X30.Value, ctrEFLowThreshold_G1_X30.Increment)
        ' DecimalPlaces is recomputed from the new value on each change, so the displayed
        ' precision follows the value.
        ctrEFLowThreshold_G1_X30.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G1_X30.Value)
        EFLowThreshold_G1_X30_OLD = ctrEFLowThreshold_G1_X30.Value

    End Sub

    Private Sub ctrEFLowThreshold_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G1_X30.KeyPress
        ' Any keystroke in this control sets the form-wide key_pressed flag to 1, and nothing in
        ' this file clears it. The other KeyPress handlers here do the same for their controls.
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' A delay-type change only re-evaluates the dependent controls, and the call has no effect
    ''' while EF Low is unticked.
    ''' </summary>
    Private Sub ctrEFLowDlyType_G1_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G1_X30.SelectedIndexChanged

        ShowHideEFLow_G1_X30()

    End Sub

    ''' <summary>
    ''' Index 1 of the delay-type list enables the curve and TMS controls and disables the fixed
    ''' delay. Any other index, including -1 with nothing selected, does the reverse. The early exit
    ''' leaves everything as the checkbox handler disabled it while EF Low is unticked.
    ''' </summary>
    Private Sub ShowHideEFLow_G1_X30()
        If ctrEFLowYes_G1_X30.Checked = False Then Exit Sub

        If ctrEFLowDlyType_G1_X30.SelectedIndex = 1 Then
            lbl_IDMTCurve1Grp1_X30.Enabled = True : ctrEFLowIDMTCurve_G1_X30.Enabled = True : lbl_ktlo1Grp1_X30.Enabled = True
            ctrEFLowTMS_G1_X30.Enabled = True : lbl_tlo1Grp1_X30.Enabled = False : ctrEFLowDly_G1_X30.Enabled = False : lbl_sec1Grp1_X30.Enabled = False
        Else
            lbl_IDMTCurve1Grp1_X30.Enabled = False : ctrEFLowIDMTCurve_G1_X30.Enabled = False : lbl_ktlo1Grp1_X30.Enabled = False
            ctrEFLowTMS_G1_X30.Enabled = False : lbl_tlo1Grp1_X30.Enabled = True : ctrEFLowDly_G1_X30.Enabled = True : lbl_sec1Grp1_X30.Enabled = True
        End If
    End Sub

    Private Sub ctrEFLowTMS_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTMS_G1_X30.ValueChanged
        Static EFLowTms_G1_X30_OLD As Single

        VarStep(EFLowTms_G1_X30_OLD, ctrEFLowTMS_G1_X30.Value, ctrEFLowTMS_G1_X30.Increment)
        ctrEFLowTMS_G1_X30.DecimalPlaces = DecimalPoint(ctrEFLowTMS_G1_X30.Value)
        EFLowTms_G1_X30_OLD = ctrEFLowTMS_G1_X30.Value

    End Sub

    Private Sub ctrEFLowTMS_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTMS_G1_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G1_X30.ValueChanged
        Static EFLowDly_G1_X30_OLD As Single

        VarStep(EFLowDly_G1_X30_OLD, ctrEFLowDly_G1_X30.Value, ctrEFLowDly_G1_X30.Increment)
        ctrEFLowDly_G1_X30.DecimalPlaces = DecimalPoint(ctrEFLowDly_G1_X30.Value)
        EFLowDly_G1_X30_OLD = ctrEFLowDly_G1_X30.Value

    End Sub

    Private Sub ctrEFLowDly_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G1_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' EF High has no delay-type choice, so the checkbox alone enables or disables its threshold
    ''' and delay controls with their labels.
    ''' </summary>
    Private Sub ctrEFHighYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G1_X30.CheckedChanged

        If ctrEFHighYes_G1_X30.Checked = True Then
            lblThreshold2Grp1_X30.Enabled = True : ctrEFHighThreshold_G1_X30.Enabled = True : lbl_xln2Grp1_X30.Enabled = True : lbl_tlo2Grp1_X30.Enabled = True
            ctrEFHighDly_G1_X30.Enabled = True : lbl_sec2Grp1_X30.Enabled = True
        Else
            lblThreshold2Grp1_X30.Enabled = False : ctrEFHighThreshold_G1_X30.Enabled = False : lbl_xln2Grp1_X30.Enabled = False : lbl_tlo2Grp1_X30.Enabled = False
            ctrEFHighDly_G1_X30.Enabled = False : lbl_sec2Grp1_X30.Enabled = False
        End If

    End Sub

    Private Sub ctrEFHighThreshold_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G1_X30.ValueChanged
        Static EFHighThreshold_G1_X30_OLD As Single

        VarStep(EFHighThreshold_G1_X30_OLD, ctrEFHighThreshold_G1_X30.Value, ctrEFHighThreshold_G1_X30.Increment)
        ctrEFHighThreshold_G1_X30.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G1_X30.Value)
        EFHighThreshold_G1_X30_OLD = ctrEFHighThreshold_G1_X30.Value

    End Sub

    Private Sub ctrEFHighThreshold_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G1_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFHighDly_G1_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G1_X30.ValueChanged
        Static EFHighDly_G1_X30_OLD As Single

        VarStep(EFHighDly_G1_X30_OLD, ctrEFHighDly_G1_X30.Value, ctrEFHighDly_G1_X30.Increment)
        ctrEFHighDly_G1_X30.DecimalPlaces = DecimalPoint(ctrEFHighDly_G1_X30.Value)
        EFHighDly_G1_X30_OLD = ctrEFHighDly_G1_X30.Value

    End Sub

    Private Sub ctrEFHighDly_G1_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighDly_G1_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The write runs only after the confirmation returns Ok and the port opens; if OpenSerialPort
    ''' fails, the handler exits before any button is disabled. Buttons are re-enabled whatever the
    ''' outcome, since the returned value is not checked here. Success or failure shows only through
    ''' the status line set inside the write.
    ''' </summary>
    Private Sub btnWriteProGrp1Set_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteProGrp1Set_X30.Click
        If Confirm_write_setting("Protection Group 1") = MsgBoxResult.Ok Then
            If OpenSerialPort() Then Disble_buttons_X30() Else Exit Sub
            ''write here
            Protection_G1_to_Relay_X30()

            Enable_buttons_X30()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Writes protection group 1 (register high byte 3) as five frames: Thml at 0x0300, ILow at
    ''' 0x0310, IHigh and IxHigh at 0x0320, EFLow at 0x0330 and EFHigh at 0x0340. Probing, retries
    ''' and the failure exit work as in Configuration_to_Relay_X30, and a failed frame stops the
    ''' rest.
    ''' </summary>
    Private Function Protection_G1_to_Relay_X30()

        ' Runs before the probe; the _G1 fields are read only after it returns.
        Protection_G1_to_Set_X30()

        Me.Cursor = Cursors.WaitCursor : Call StopAutoUpdate()

        Dim FoundRelay As Boolean = False
        Dim m As Integer = 0
        Dim SendData() As Byte
        Dim addr_rendah_lama As Byte, addr_tinggi_lama As Byte
        ' Same six-try model probe as the configuration write; only result 1 lets the write go
        ' ahead.
        For i As Integer = 0 To 5
            Dim GetModel As Integer = check_model_X30()
            If GetModel = 1 Then
                FoundRelay = True
                m = 0 : Exit For
            ElseIf GetModel = 2 Then
                m = 1 : Exit For
            End If
        Next

        If FoundRelay = False Then
            If m = 1 Then
                Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Else
                Show_Status1("Write Error", status_read_comm_fault)
            End If
            Me.Cursor = Cursors.Default
            Return False
        End If

        ''---for sending data----

        ReDim SendData(20)
        ' First frame: 6 registers at 0x0300, 12 data bytes, bound 20. ThmlYesNo_G1 is the second
        ' byte of register 0 and ThmlThreshold_G1 takes register 1. The four one-byte Thml values
        ' sit in the second byte of registers 2 to 5.
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 3
        SendData(3) = 0 : SendData(4) = 0 : SendData(5) = 6
        SendData(6) = 12 'byte, bukan bit

        SendData(8) = CByte(ThmlYesNo_G1)

        Split_Int(ThmlThreshold_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(9) = CByte(addr_tinggi_lama)
        SendData(10) = CByte(addr_rendah_lama)

        SendData(12) = CByte(Thml_T_G1)

        SendData(14) = CByte(Thml_k_G1)

        SendData(16) = CByte(Thml_Trip_G1)

        SendData(18) = CByte(Thml_Alrm_G1)

        SendData(19) = 0
        SendData(20) = 0
        Dim success As Boolean = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah

        ReDim SendData(20)
        ' ILow frame at 0x0310: YesNo in register 0, threshold in register 1, delay type in
        ' register 2, the two-byte delay in register 3, curve in register 4 and TMS in register 5.
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 3
        SendData(3) = 16 : SendData(4) = 0 : SendData(5) = 6
        SendData(6) = 12 'byte, bukan bit

        SendData(8) = ILowYesNo_G1

        Split_Int(ILowThreshold_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(9) = CByte(addr_tinggi_lama)
        SendData(10) = CByte(addr_rendah_lama)

        SendData(12) = ILowDlyType_G1

        SendData(16) = CByte(ILowIDMTCurve_G1)

        SendData(18) = CByte(ILowTms_G1)

        ' Assigned after bytes 16 and 18 but still placed in bytes 13-14 (register 3); statement
        ' order does not change the frame.
        Split_Int(ILowDly_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(13) = CByte(addr_tinggi_lama)
        SendData(14) = CByte(addr_rendah_lama)

        SendData(19) = 0
        SendData(20) = 0
        success = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah

        ' Largest frame: 14 registers at 0x0320, 28 data bytes in 7-34, bound 8 + 28 = 36. Bytes
        ' 13-27 are never assigned, so registers 0x0323 to 0x0329 and the first byte of 0x032A are
        ' sent as 0 on each write.
        ReDim SendData(36)
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 3
        SendData(3) = 32 : SendData(4) = 0 : SendData(5) = 14
        SendData(6) = 28 'byte, bukan bit

        SendData(8) = CByte(IHighYesNo_G1)

        Split_Int(IHighThreshold_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(9) = CByte(addr_tinggi_lama)
        SendData(10) = CByte(addr_rendah_lama)

        Split_Int(IHighDly_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(11) = CByte(addr_tinggi_lama)
        SendData(12) = CByte(addr_rendah_lama)

        ' IxHighYesNo_G1 is the second byte of register 10 (0x032A), the first register after the
        ' zero-filled gap.
        SendData(28) = CByte(IxHighYesNo_G1)

        ' IxHighSample_G1 is one byte in register 11, and the IxHigh threshold and delay follow as
        ' two-byte values in registers 12 and 13.
        SendData(30) = CByte(IxHighSample_G1)

        Split_Int(IxHighThreshold_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(31) = CByte(addr_tinggi_lama)
        SendData(32) = CByte(addr_rendah_lama)

        Split_Int(IxHighDly_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(33) = CByte(addr_tinggi_lama)
        SendData(34) = CByte(addr_rendah_lama)


        SendData(35) = 0
        SendData(36) = 0
        success = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah


        ' This status appears only here, after the Thml, ILow and IHigh frames have already been
        ' sent.
        Show_Status1("Writing to Relay...", status_read_comm)
        ReDim SendData(20)
        ' EFLow frame at 0x0330, with the same byte positions as the ILow frame: YesNo byte 8,
        ' threshold 9-10, delay type 12, delay 13-14, curve 16, TMS 18.
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 3
        SendData(3) = 48 : SendData(4) = 0 : SendData(5) = 6
        SendData(6) = 12 'byte, bukan bit

        SendData(8) = CByte(EFLowYesNo_G1)

        Split_Int(EFLowThreshold_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(9) = CByte(addr_tinggi_lama)
        SendData(10) = CByte(addr_rendah_lama)

        SendData(12) = EFLowDlyType_G1

        SendData(16) = CByte(EFLowIDMTCurve_G1)

        SendData(18) = CByte(EFLowTms_G1)

        Split_Int(EFLowDly_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(13) = CByte(addr_tinggi_lama)
        SendData(14) = CByte(addr_rendah_lama)

        SendData(19) = 0
        SendData(20) = 0
        success = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah


        ReDim SendData(14)
        ' EFHigh frame: 3 registers at 0x0340. YesNo is the second byte of register 0, and
        ' threshold and delay are two-byte values in registers 1 and 2.
        SendData(0) = RelayAddress : SendData(1) = 16 : SendData(2) = 3
        SendData(3) = 64 : SendData(4) = 0 : SendData(5) = 3
        SendData(6) = 6 'byte, bukan bit

        SendData(8) = CByte(EFHighYesNo_G1)

        Split_Int(EFHighThreshold_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(9) = CByte(addr_tinggi_lama)
        SendData(10) = CByte(addr_rendah_lama)

        Split_Int(EFHighDly_G1, addr_tinggi_lama, addr_rendah_lama)
        SendData(11) = CByte(addr_tinggi_lama)
        SendData(12) = CByte(addr_rendah_lama)

        SendData(13) = 0
        SendData(14) = 0
        success = False
        For i As Integer = 0 To 10
            Dim hasil = SendSerialData(SendData)
            If hasil = 1 Then
                success = True
                Exit For
            End If
        Next
        If success = False Then GoTo kirimsalah

        ' Reached only when all five frames returned 1.
        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Return True

kirimsalah:
        If m = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Return False

    End Function
    ' --------------------------------------------------------------------------------------------------------------------------------------------
    ' --------------------------------------------------------------------------------------------------------------------------------------------
#Region "Common function X30"

    ''' <summary>
    ''' Group 2 counterpart of the group 1 EF Low checkbox handler. Unticking disables all nine
    ''' dependent controls, and ticking enables threshold and delay type, then defers to
    ''' ShowHideEFLow_G2_X30.
    ''' </summary>
    Private Sub ctrEFLowYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G2_X30.CheckedChanged

        If ctrEFLowYes_G2_X30.Checked = True Then
            lblThreshold1Grp2_X30.Enabled = True : ctrEFLowThreshold_G2_X30.Enabled = True : lbl_xln1Grp2_X30.Enabled = True
            lblDelayType1Grp2_X30.Enabled = True : ctrEFLowDlyType_G2_X30.Enabled = True
            ShowHideEFLow_G2_X30()
        Else
            lblThreshold1Grp2_X30.Enabled = False : ctrEFLowThreshold_G2_X30.Enabled = False : lbl_xln1Grp2_X30.Enabled = False
            lblDelayType1Grp2_X30.Enabled = False : ctrEFLowDlyType_G2_X30.Enabled = False
            lbl_IDMTCurve1Grp2_X30.Enabled = False : ctrEFLowIDMTCurve_G2_X30.Enabled = False : lbl_ktlo1Grp2_X30.Enabled = False
            ctrEFLowTms_G2_X30.Enabled = False : lbl_tlo1Grp2_X30.Enabled = False : ctrEFLowDly_G2_X30.Enabled = False : lbl_sec1Grp2_X30.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same rule as group 1: delay-type index 1 enables curve and TMS, any other index enables the
    ''' fixed delay, and nothing changes while EF Low is unticked.
    ''' </summary>
    Private Sub ShowHideEFLow_G2_X30()
        If ctrEFLowYes_G2_X30.Checked = False Then Exit Sub

        If ctrEFLowDlyType_G2_X30.SelectedIndex = 1 Then
            lbl_IDMTCurve1Grp2_X30.Enabled = True : ctrEFLowIDMTCurve_G2_X30.Enabled = True : lbl_ktlo1Grp2_X30.Enabled = True
            ctrEFLowTms_G2_X30.Enabled = True : lbl_tlo1Grp2_X30.Enabled = False : ctrEFLowDly_G2_X30.Enabled = False : lbl_sec1Grp2_X30.Enabled = False
        Else
            lbl_IDMTCurve1Grp2_X30.Enabled = False : ctrEFLowIDMTCurve_G2_X30.Enabled = False : lbl_ktlo1Grp2_X30.Enabled = False
            ctrEFLowTms_G2_X30.Enabled = False : lbl_tlo1Grp2_X30.Enabled = True : ctrEFLowDly_G2_X30.Enabled = True : lbl_sec1Grp2_X30.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each group 2 numeric handler keeps its own static previous value, passed to VarStep before
    ''' being replaced.
    ''' </summary>
    Private Sub ctrEFLowThreshold_G2_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowThreshold_G2_X30.ValueChanged
        Static EFLowThreshold_G2_X30_OLD As Single

        VarStep(EFLowThreshold_G2_X30_OLD, ctrEFLowThreshold_G2_X30.Value, ctrEFLowThreshold_G2_X30.Increment)
        ctrEFLowThreshold_G2_X30.DecimalPlaces = DecimalPoint(ctrEFLowThreshold_G2_X30.Value)
        EFLowThreshold_G2_X30_OLD = ctrEFLowThreshold_G2_X30.Value

    End Sub

    Private Sub ctrEFLowThreshold_G2_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowThreshold_G2_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' Re-evaluates the group 2 dependent controls whenever the delay type changes.
    ''' </summary>
    Private Sub ctrEFLowDlyType_G2_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDlyType_G2_X30.SelectedIndexChanged

        ShowHideEFLow_G2_X30()

    End Sub

    Private Sub ctrEFLowTms_G2_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowTms_G2_X30.ValueChanged
        Static EFLowTms_G2_X30_OLD As Single

        VarStep(EFLowTms_G2_X30_OLD, ctrEFLowTms_G2_X30.Value, ctrEFLowTms_G2_X30.Increment)
        ctrEFLowTms_G2_X30.DecimalPlaces = DecimalPoint(ctrEFLowTms_G2_X30.Value)
        EFLowTms_G2_X30_OLD = ctrEFLowTms_G2_X30.Value

    End Sub

    Private Sub ctrEFLowTms_G2_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowTms_G2_X30.KeyPress
        key_pressed = 1
    End Sub

    Private Sub ctrEFLowDly_G2_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowDly_G2_X30.ValueChanged
        Static EFLowDly_G2_X30_OLD As Single

        VarStep(EFLowDly_G2_X30_OLD, ctrEFLowDly_G2_X30.Value, ctrEFLowDly_G2_X30.Increment)
        ctrEFLowDly_G2_X30.DecimalPlaces = DecimalPoint(ctrEFLowDly_G2_X30.Value)
        EFLowDly_G2_X30_OLD = ctrEFLowDly_G2_X30.Value

    End Sub

    Private Sub ctrEFLowDly_G2_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFLowDly_G2_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The group 2 EF High checkbox enables or disables its threshold and delay controls with their
    ''' labels as one set.
    ''' </summary>
    Private Sub ctrEFHighYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighYes_G2_X30.CheckedChanged

        If ctrEFHighYes_G2_X30.Checked = True Then
            lblThreshold2Grp2_X30.Enabled = True : ctrEFHighThreshold_G2_X30.Enabled = True : lbl_xln2Grp2_X30.Enabled = True : lbl_tlo2Grp2_X30.Enabled = True
            ctrEFHighDly_G2_X30.Enabled = True : lbl_sec2Grp2_X30.Enabled = True
        Else
            lblThreshold2Grp2_X30.Enabled = False : ctrEFHighThreshold_G2_X30.Enabled = False : lbl_xln2Grp2_X30.Enabled = False : lbl_tlo2Grp2_X30.Enabled = False
            ctrEFHighDly_G2_X30.Enabled = False : lbl_sec2Grp2_X30.Enabled = False
        End If

    End Sub

    Private Sub ctrEFHighThreshold_G2_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighThreshold_G2_X30.ValueChanged
        Static EFHighThreshold_G2_X30_OLD As Single

        VarStep(EFHighThreshold_G2_X30_OLD, ctrEFHighThreshold_G2_X30.Value, ctrEFHighThreshold_G2_X30.Increment)
        ctrEFHighThreshold_G2_X30.DecimalPlaces = DecimalPoint(ctrEFHighThreshold_G2_X30.Value)
        EFHighThreshold_G2_X30_OLD = ctrEFHighThreshold_G2_X30.Value

    End Sub

    Private Sub ctrEFHighThreshold_G2_X30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ctrEFHighThreshold_G2_X30.KeyPress
        key_pressed = 1
    End Sub

    ''' <summary>
    ''' The static value belongs to this control alone, so group 1 and group 2 delay changes never
    ''' influence each other's VarStep input.
    ''' </summary>
    Private Sub ctrEFHighDly_G2_X30_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFHighDly_G2_X30.ValueChanged
        Static EFHighDly_G2_X30_OLD As Single

        VarStep(EFHighDly_G2_X30_OLD, ctrEFHighDly_G2_X30.Value, ctrEFHighDly_G2_X30.Increment)
        ctrEFHighDly_G2_X30.DecimalPlaces = DecimalPoint(ctrEFHighDly_G2_X30.Value)
        EFHighDly_G2_X30_OLD = ctrEFHighDly_G2_X30.Value

    End Sub

#End Region

#End Region

End Class
