' Writes relay settings over the serial port and runs the periodic status refresh for the MK2200L,
' X30, X20 and X10 pages of the main form. A write-all request goes to the selected page's
' WriteSettingToRelay routine. That routine confirms with the user, opens the port and disables
' the page's buttons. It then runs the configuration, protection group 1, protection group 2,
' input and output writers in that order, stopping at the first that returns False. The writers
' here call their *_to_Set routine, stop auto update and check the relay model, then build
' fixed-layout frames and resend each until SendSerialData returns 1. Timer1, Timer2 and Timer3
' serve pending requests before reading status, Timer5 draws the clock and Timer4 shows the port
' state.
Imports System.IO.Ports

Imports Janus.Windows.GridEX
Imports AlvaRex.VariableClass

Partial Public Class FrmMain

    ''' <summary>
    ''' Unpacks ten 12-byte records from rx_data, starting at byte 4, into slots 240 to 249 of the
    ''' RCRD arrays. Record i uses bytes 4+12i to 15+12i: five single-byte date and time fields,
    ''' then three byte pairs merged by Combine_byte. For i = 2 the year is rx_data(28), the value
    ''' comes from rx_data(37) and rx_data(38), and all of it lands at index 242. The highest byte
    ''' read is rx_data(122), so rx_data must hold at least 123 bytes.
    ''' </summary>
    Private Sub Comm_to_RCRD_last() 'Get rx_data() from buffer1 to Arrary RCRD()
        Dim i As Integer
        For i = 0 To 9
            RCRD_Year(i + 240) = rx_data(4 + i * 12)
            RCRD_Month(i + 240) = rx_data(5 + i * 12)
            RCRD_Day(i + 240) = rx_data(6 + i * 12)
            RCRD_Hour(i + 240) = rx_data(7 + i * 12)
            RCRD_Minute(i + 240) = rx_data(8 + i * 12)
            RCRD_mSecond(i + 240) = Combine_byte(rx_data(9 + i * 12), rx_data(10 + i * 12))
            RCRD_code(i + 240) = Combine_byte(rx_data(11 + i * 12), rx_data(12 + i * 12))
            RCRD_value(i + 240) = Combine_byte(rx_data(13 + i * 12), rx_data(14 + i * 12))

        Next
    End Sub

    Private Sub ctrEFLowYes_G1_X20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrEFLowYes_G1_X20.CheckedChanged
        If ctrEFLowYes_G1_X20.Checked = True Then
            lblThreshold1Grp1_X20.Enabled = True
            ctrEFLowThreshold_G1_X20.Enabled = True
            lbl_xln1Grp1_X20.Enabled = True
            lblDelayType1Grp1_X20.Enabled = True
            ctrEFLowDlyType_G1_X20.Enabled = True

            ' Only the threshold and delay-type controls are enabled directly, and
            ' ShowHideEFLow_G1_X20 is then called. The Else branch disables the curve, TMS and
            ' delay controls itself, so unchecking greys out the whole group.
            ShowHideEFLow_G1_X20()
        Else
            lblThreshold1Grp1_X20.Enabled = False
            ctrEFLowThreshold_G1_X20.Enabled = False
            lbl_xln1Grp1_X20.Enabled = False
            lblDelayType1Grp1_X20.Enabled = False
            ctrEFLowDlyType_G1_X20.Enabled = False

            lbl_xln1Grp1_X20.Enabled = False
            ctrEFLowIDMTCurve_G1_X20.Enabled = False
            lbl_IDMTCurve1Grp1_X20.Enabled = False
            ctrEFLowTMS_G1_X20.Enabled = False
            lbl_ktlo1Grp1_X20.Enabled = False
            ctrEFLowDly_G1_X20.Enabled = False
            lbl_tlo1Grp1_X20.Enabled = False
            lbl_sec1Grp1_X20.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Writes every setting for the relay whose configuration tab is selected; when none of the
    ''' four tabs is selected, nothing happens.
    ''' </summary>
    Private Sub btnWriteAllSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteAllSet.Click


        If UiTab1.TabPages("MK2200L_Config").Selected = True Then

            WriteSettingToRelay_MK2200L()

        ElseIf UiTab1.TabPages("X30_Config").Selected = True Then

            WriteSettingToRelay_X30L()

        ElseIf UiTab1.TabPages("X20_Config").Selected = True Then

            WriteSettingToRelay_X20L()

        ElseIf UiTab1.TabPages("X10_Config").Selected = True Then

            WriteSettingToRelay_X10()

        End If


    End Sub

    ''' <summary>
    ''' The first writer that returns False skips the rest, so a failure leaves the later parts
    ''' unwritten. FailCount is reset before each full write.
    ''' </summary>
    Private Sub WriteSettingToRelay_MK2200L()
        FailCount = 0

        If Confirm_write_setting("ALL") = Microsoft.VisualBasic.MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Me.Cursor = Cursors.WaitCursor
                Disble_buttons_MK2200L()

                If Configuration_to_Relay_MK2200L() = False Then GoTo A000 '=============================Save DataSetting to Relay=========================================
                If Protection_G1_to_Relay_MK2200L() = False Then GoTo A000
                If Protection_G2_to_Relay_MK2200L() = False Then GoTo A000
                If Input_to_Relay_MK2200L() = False Then GoTo A000
                If Output_to_Relay_MK2200L() = False Then GoTo A000
            End If
        End If

' This label is reached on success, on a failed step, and also when the user cancels or the port
' fails to open. Because of that, the cursor reset and Enable_buttons_MK2200L run even if the
' buttons were never disabled.
A000:
        Me.Cursor = Cursors.Default
        Enable_buttons_MK2200L()
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the MK2200L write, using the X30 writers and button routines.
    ''' </summary>
    Private Sub WriteSettingToRelay_X30L()
        FailCount = 0

        If Confirm_write_setting("ALL") = Microsoft.VisualBasic.MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Me.Cursor = Cursors.WaitCursor
                Disble_buttons_X30()

                If Configuration_to_Relay_X30() = False Then GoTo A000 '=============================Save DataSetting to Relay=========================================
                If Protection_G1_to_Relay_X30() = False Then GoTo A000
                If Protection_G2_to_Relay_X30() = False Then GoTo A000
                If Input_to_Relay_X30() = False Then GoTo A000
                If Output_to_Relay_X30() = False Then GoTo A000
            End If
        End If

A000:
        Me.Cursor = Cursors.Default
        Enable_buttons_X30()

    End Sub

    ''' <summary>
    ''' Follows the MK2200L sequence plus a gotWriteAccess check after the port opens. If access is
    ''' refused, Write Error is shown and none of the five parts is sent; the buttons are still
    ''' re-enabled at A000.
    ''' </summary>
    Private Sub WriteSettingToRelay_X10()
        FailCount = 0

        If Confirm_write_setting("ALL") = Microsoft.VisualBasic.MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                If gotWriteAccess() Then
                    Me.Cursor = Cursors.WaitCursor
                    Disble_buttons_X10()

                    If Configuration_to_Relay_X10() = False Then GoTo A000 '=============================Save DataSetting to Relay=========================================
                    If Protection_G1_to_Relay_X10() = False Then GoTo A000
                    If Protection_G2_to_Relay_X10() = False Then GoTo A000
                    If Input_to_Relay_X10() = False Then GoTo A000
                    If Output_to_Relay_X10() = False Then GoTo A000
                Else
                    Show_Status1("Write Error", status_read_comm_fault)
                End If
            End If
        End If

A000:
        Me.Cursor = Cursors.Default
        Enable_buttons_X10()
    End Sub

    ''' <summary>
    ''' Writes one part of the X10 settings, the part of the button clicked, on the terms
    ''' WriteSettingToRelay_X10 writes them all: confirmed, on an open port and with write access.
    ''' </summary>
    Private Sub btnWriteSet_X10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteConfSet_X10.Click, btnWriteProGrp1Set_X10.Click, btnWriteProGrp2Set_X10.Click, btnWriteInputSet_X10.Click, btnWriteOutputSet_X10.Click
        Dim SetName As String
        Dim Write_to_Relay As Func(Of Object)

        ' The clicked button selects both the name shown in the confirmation and the writer to
        ' call. Any sender not matched here falls through to the Output writer.
        If sender Is btnWriteConfSet_X10 Then
            SetName = "Configuration" : Write_to_Relay = AddressOf Configuration_to_Relay_X10
        ElseIf sender Is btnWriteProGrp1Set_X10 Then
            SetName = "Protection Group 1" : Write_to_Relay = AddressOf Protection_G1_to_Relay_X10
        ElseIf sender Is btnWriteProGrp2Set_X10 Then
            SetName = "Protection Group 2" : Write_to_Relay = AddressOf Protection_G2_to_Relay_X10
        ElseIf sender Is btnWriteInputSet_X10 Then
            SetName = "Input" : Write_to_Relay = AddressOf Input_to_Relay_X10
        Else
            SetName = "Output" : Write_to_Relay = AddressOf Output_to_Relay_X10
        End If

        If Confirm_write_setting(SetName) = Microsoft.VisualBasic.MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                If gotWriteAccess() Then
                    Disble_buttons_X10()
                    ' The writer's result is discarded. The writers in this file report success or
                    ' failure through the status bar themselves.
                    Write_to_Relay()
                    Enable_buttons_X10()
                Else
                    Show_Status1("Write Error", status_read_comm_fault)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same sequence as the MK2200L write, using the X20 writers and button routines.
    ''' </summary>
    Private Sub WriteSettingToRelay_X20L()
        FailCount = 0

        If Confirm_write_setting("ALL") = Microsoft.VisualBasic.MsgBoxResult.Ok Then
            If OpenSerialPort() Then
                Me.Cursor = Cursors.WaitCursor
                Disble_buttons_X20()

                If Configuration_to_Relay_X20() = False Then GoTo A000 '=============================Save DataSetting to Relay=========================================
                If Protection_G1_to_Relay_X20() = False Then GoTo A000
                If Protection_G2_to_Relay_X20() = False Then GoTo A000
                If Input_to_Relay_X20() = False Then GoTo A000
                If Output_to_Relay_X20() = False Then GoTo A000
            End If
        End If

A000:
        Me.Cursor = Cursors.Default
        Enable_buttons_X20()
    End Sub

    Private Sub btnWriteOutputSet_X30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteOutputSet_X30.Click
        ' The chain evaluates as (result = Ok) = True, so it holds only when the user confirmed.
        If Confirm_write_setting("Output") = Microsoft.VisualBasic.MsgBoxResult.Ok = True Then
            If OpenSerialPort() Then
                Disble_buttons_X30()
                Call Output_to_Relay_X30()
                Enable_buttons_X30()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the four X30 output groups as four frames, in order. Returns True when every frame is
    ''' accepted and False at the first frame that is not. Because no return type is declared, the
    ''' Boolean comes back as Object.
    ''' </summary>
    Private Function Output_to_Relay_X30()
        Dim tmv As Byte, tlv As Byte
        ' Set to 1 only when check_model_X30 returns 2; at A000 it selects the wrong-relay message
        ' over the generic write error.
        Dim datavarify As Integer = 0
        Call Output_to_Set_X30()
        Cursor = Cursors.WaitCursor

        Call StopAutoUpdate()

        Dim i As Integer
        Dim write_ok As Boolean

        write_ok = False

        ' Tries up to six model checks. A result of 1 accepts the relay, 2 gives up at once as the
        ' wrong target, and any other value tries again. If all six give other values, write_ok
        ' stays False and the write ends with Write Error.
        For i = 0 To 5
            Select Case check_model_X30()
                Case 1
                    write_ok = True
                    datavarify = 0
                    GoTo A010
                Case 2
                    datavarify = 1
                    GoTo A010
                Case Else

            End Select
        Next
A010:

        If write_ok = False Then GoTo A000

        Show_Status1("Writing to Relay...", status_read_comm)

        ' Frame layout: byte 0 is the relay address, byte 1 is &H10, and bytes 2-3 hold start
        ' register &H026F. Bytes 4-5 hold the register count of 4, byte 6 the data byte count of 8
        ' (two per register), bytes 7-14 the data, and two trailing bytes stay zero. That gives 7
        ' + 8 + 2 = 17 bytes, hence upper index 16.
        Dim tx_data1(16) As Byte

        tx_data1(0) = RelayAddress
        tx_data1(1) = &H10
        tx_data1(2) = &H2
        tx_data1(3) = &H6F
        tx_data1(4) = &H0
        tx_data1(5) = &H4
        tx_data1(6) = &H8

        ' Each register is two bytes, high byte first. Single-byte settings go in the low byte
        ' (indices 8 and 12), and the high bytes left unset stay zero from array creation. The
        ' second register, bytes 9-10, is sent as zero.
        tx_data1(8) = IRFYesNo
        tx_data1(10) = &H0
        tx_data1(12) = Op1Rst
        ' Split_Int returns Op1Link as the byte pair tmv and tlv, which fill the fourth register.
        Split_Int(Op1Link, tmv, tlv)
        tx_data1(13) = tmv
        tx_data1(14) = tlv

        tx_data1(15) = &H0
        tx_data1(16) = &H0

        write_ok = False

        ' Makes up to eleven attempts; SendSerialData returning 1 counts as accepted. A frame that
        ' fails every attempt ends the write, so later outputs are not sent.
        For i = 0 To 10
            If SendSerialData(tx_data1) = 1 Then
                write_ok = True
                Exit For
            End If
        Next
        If write_ok = False Then GoTo A000

        ' Outputs 2 to 4 share one five-register layout: 10 data bytes, 19 bytes in all. Function
        ' sits at byte 8, reset at 10, link at 11-12, the CBFP_InclAux flag at 14 and the CBFP
        ' delay at 15-16. Start registers &H0275, &H027A and &H027F step by the five registers
        ' each frame covers.
        Dim tx_data5(18) As Byte

        tx_data5(0) = RelayAddress
        tx_data5(1) = &H10
        tx_data5(2) = &H2
        tx_data5(3) = &H75
        tx_data5(4) = &H0
        tx_data5(5) = &H5
        tx_data5(6) = &HA

        tx_data5(8) = Op2Func
        tx_data5(10) = Op2Rst
        Split_Int(Op2Link, tmv, tlv)
        tx_data5(11) = tmv
        tx_data5(12) = tlv

        tx_data5(14) = Op2CBFP_InclAux
        Split_Int(Op2CBFP_Dly, tmv, tlv)
        tx_data5(15) = tmv
        tx_data5(16) = tlv

        tx_data5(17) = &H0
        tx_data5(18) = &H0

        write_ok = False

        For i = 0 To 10
            If SendSerialData(tx_data5) = 1 Then
                write_ok = True
                Exit For
            End If
        Next
        If write_ok = False Then GoTo A000

        Dim tx_data6(18) As Byte

        tx_data6(0) = RelayAddress
        tx_data6(1) = &H10
        tx_data6(2) = &H2
        tx_data6(3) = &H7A
        tx_data6(4) = &H0
        tx_data6(5) = &H5
        tx_data6(6) = &HA

        tx_data6(8) = Op3Func
        tx_data6(10) = Op3Rst
        Split_Int(Op3Link, tmv, tlv)
        tx_data6(11) = tmv
        tx_data6(12) = tlv

        tx_data6(14) = Op3CBFP_InclAux
        Split_Int(Op3CBFP_Dly, tmv, tlv)
        tx_data6(15) = tmv
        tx_data6(16) = tlv

        tx_data6(17) = &H0
        tx_data6(18) = &H0

        write_ok = False

        For i = 0 To 10
            If SendSerialData(tx_data6) = 1 Then
                write_ok = True
                Exit For
            End If
        Next
        If write_ok = False Then GoTo A000

        Dim tx_data7(18) As Byte

        tx_data7(0) = RelayAddress
        tx_data7(1) = &H10
        tx_data7(2) = &H2
        tx_data7(3) = &H7F
        tx_data7(4) = &H0
        tx_data7(5) = &H5
        tx_data7(6) = &HA

        tx_data7(8) = Op4Func
        tx_data7(10) = Op4Rst
        Split_Int(Op4Link, tmv, tlv)
        tx_data7(11) = tmv
        tx_data7(12) = tlv

        tx_data7(14) = Op4CBFP_InclAux
        Split_Int(Op4CBFP_Dly, tmv, tlv)
        tx_data7(15) = tmv
        tx_data7(16) = tlv

        tx_data7(17) = &H0
        tx_data7(18) = &H0

        write_ok = False

        For i = 0 To 10
            If SendSerialData(tx_data7) = 1 Then
                write_ok = True
                Exit For
            End If
        Next
        If write_ok = False Then GoTo A000

        Show_Status1("Write OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Return True

' Both the failed model check and a failed send land here, and datavarify chooses which of the two
' messages is shown.
A000:
        If datavarify = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If

        Me.Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' Checking the box starts Timer3 at the chosen interval in seconds (3 gives 3000 ms). It also
    ''' reads status once right away rather than waiting a full interval, and disables the manual
    ''' update button. Unchecking reverses this, and StopAutoUpdate triggers that branch by clearing
    ''' the box. Either way, the choice is saved through to_Write_Window_settings.
    ''' </summary>
    Private Sub ctrAutoUpdate_X20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_X20.CheckedChanged
        If ctrAutoUpdate_X20.Checked = True Then
            Timer3.Interval = ctrAutoUpdateInterval_X20.Value * 1000
            Timer3.Enabled = True
            BtnUpdateStatus_X20.Enabled = False
            Call ReadStatus_X20() 'read immediatelly
            AutoUpdate = 1
        Else
            Timer3.Enabled = False
            BtnUpdateStatus_X20.Enabled = True
            AutoUpdate = 0
        End If
        Call to_Write_Window_settings("AutoUpdate")
    End Sub

    ''' <summary>
    ''' Writes only the X20 input settings, after confirmation, with the page's buttons disabled
    ''' during the exchange.
    ''' </summary>
    Private Sub btnWriteInputSet_X20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteInputSet_X20.Click
        If Confirm_write_setting("Input") = Microsoft.VisualBasic.MsgBoxResult.Ok = True Then
            If OpenSerialPort() Then
                Disble_buttons_X20()
                Call Input_to_Relay_X20()
                Enable_buttons_X20()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the single X10 input as one 17-byte frame of four registers. The reset value goes at
    ''' byte 10, Ip1AuxTimer at bytes 11-12 and Ip1TCSDly at bytes 13-14. Model check, retries and
    ''' error reporting match Output_to_Relay_X30.
    ''' </summary>
    Private Function Input_to_Relay_X10()
        Dim tmv As Byte, tlv As Byte
        Dim datavarify As Integer = 0

        Call Input_to_Set_X10()

        Cursor = Cursors.WaitCursor
        Call StopAutoUpdate()

        Dim i As Integer
        Dim write_ok As Boolean

        write_ok = False

        For i = 0 To 5
            Select Case check_model_X10()
                Case 1
                    write_ok = True
                    datavarify = 0
                    GoTo A010
                Case 2
                    datavarify = 1
                    GoTo A010
                Case Else
            End Select
        Next

A010:

        If write_ok = False Then
            GoTo A000
        End If

        Show_Status1("Writing to Relay...", status_read_comm)

        Dim tx_data1(16) As Byte

        tx_data1(0) = RelayAddress
        tx_data1(1) = &H10
        tx_data1(2) = &H2
        ' This uses the same start register as the X20 input frame, but only four registers for
        ' one input. Ip1Func and Ip1Type share the first register as its high and low byte.
        tx_data1(3) = &H40
        tx_data1(4) = &H0
        tx_data1(5) = &H4
        tx_data1(6) = &H8

        tx_data1(7) = Ip1Func
        tx_data1(8) = Ip1Type

        tx_data1(10) = Ip1Rst
        Split_Int(Ip1AuxTimer, tmv, tlv)
        tx_data1(11) = tmv
        tx_data1(12) = tlv
        Split_Int(Ip1TCSDly, tmv, tlv)
        tx_data1(13) = tmv
        tx_data1(14) = tlv

        tx_data1(15) = &H0
        tx_data1(16) = &H0

        write_ok = False

        For i = 0 To 10
            If SendSerialData(tx_data1) = 1 Then
                write_ok = True
                Exit For
            End If
        Next

        If write_ok = False Then GoTo A000
        Show_Status1("Write OK", status_read_comm)
        Cursor = Cursors.Default
        Return True

A000:
        If datavarify = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If

        Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' Writes both X20 inputs in one frame of ten registers (&amp;H0A): 20 data bytes, or 29 bytes
    ''' with header and trailer. Each input takes five registers. Function, reset and block go in
    ''' low bytes 8, 10 and 12 for input 1, and 18, 20 and 22 for input 2. The aux timer and TCS
    ''' delay follow as byte pairs.
    ''' </summary>
    Private Function Input_to_Relay_X20()
        Dim tmv As Byte, tlv As Byte
        Dim datavarify As Integer = 0

        Call Input_to_Set_X20()

        Cursor = Cursors.WaitCursor
        Call StopAutoUpdate()

        Dim i As Integer
        Dim write_ok As Boolean

        write_ok = False

        ' This Select has no Case Else, but any value other than 1 or 2 still just loops to the
        ' next check.
        For i = 0 To 5
            Select Case check_model_X20()
                Case 1
                    write_ok = True
                    datavarify = 0
                    GoTo A010
                Case 2
                    datavarify = 1
                    GoTo A010
            End Select
        Next

A010:

        If write_ok = False Then
            GoTo A000
        End If

        Show_Status1("Writing to Relay...", status_read_comm)

        Dim tx_data1(28) As Byte

        tx_data1(0) = RelayAddress
        tx_data1(1) = &H10
        tx_data1(2) = &H2
        tx_data1(3) = &H40
        tx_data1(4) = &H0
        tx_data1(5) = &HA
        tx_data1(6) = &H14

        tx_data1(8) = Ip1Func
        tx_data1(10) = Ip1Rst
        tx_data1(12) = Ip1Blk
        Split_Int(Ip1AuxTimer, tmv, tlv)
        tx_data1(13) = tmv
        tx_data1(14) = tlv
        Split_Int(Ip1TCSDly, tmv, tlv)
        tx_data1(15) = tmv
        tx_data1(16) = tlv

        tx_data1(18) = Ip2Func
        tx_data1(20) = Ip2Rst
        tx_data1(22) = Ip2Blk
        Split_Int(Ip2AuxTimer, tmv, tlv)
        tx_data1(23) = tmv
        tx_data1(24) = tlv
        Split_Int(Ip2TCSDly, tmv, tlv)
        tx_data1(25) = tmv
        tx_data1(26) = tlv
        tx_data1(27) = &H0
        tx_data1(28) = &H0

        write_ok = False

        For i = 0 To 10
            If SendSerialData(tx_data1) = 1 Then
                write_ok = True
                Exit For
            End If
        Next

        If write_ok = False Then GoTo A000
        Show_Status1("Write OK", status_read_comm)
        Cursor = Cursors.Default
        Return True

A000:
        If datavarify = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Write Error", status_read_comm_fault)
        End If
        Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' The dialog is modal, so the status bar picks up the serial settings only after it closes.
    ''' </summary>
    Private Sub StatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusLabel2.Click, tsbCommSetting.Click
        Frm_comm_setting.ShowDialog()
        Show_Comm_setting()
    End Sub

    ''' <summary>
    ''' Shows the serial settings in the status bar, e.g. "COM1, 9600, None, 1, Relay Address: 1".
    ''' </summary>
    Sub Show_Comm_setting()
        ' BaudRate, Parity and StopBit are passed through the same BRATE and SBIT lookups
        ' OpenSerialPort uses. PRITY_SHOW takes the place of PRITY for display.
        StatusLabel2.Text = CommPort & ", " & BRATE(BaudRate) & ", " & PRITY_SHOW(Parity) & ", " & SBIT(StopBit) & ", Relay Address: " & RelayAddress
    End Sub

    ''' <summary>
    ''' Shows the outcome of an exchange in the status bar; a failure (status_read_comm_fault) in red.
    ''' </summary>
    Public Sub Show_Status1(ByVal msg As String, Optional ByVal status As Integer = status_read_comm)
        StatusLabel1.Text = msg
        If status = status_read_comm_fault Then
            StatusLabel1.ForeColor = Color.Red
        Else
            StatusLabel1.ForeColor = Color.Black
        End If
        ' Refresh repaints the label at once. The serial exchanges that follow run inside the same
        ' UI event handler, so the text would otherwise stay stale until they finish.
        StatusLabel1.Refresh()
    End Sub

    ''' <summary>
    ''' Turns off auto update for the selected page only, before a write uses the port. Clearing the
    ''' checkbox also fires that page's CheckedChanged handler; for MK2200L and X20 that handler
    ''' disables the timer and saves the setting.
    ''' </summary>
    Sub StopAutoUpdate()
        Dim anyStopped As Integer = 0
        If UiTab1.TabPages("MK2200L_Config").Selected = True Then
            If ctrAutoUpdate_MK2200L.Checked = True Then
                ctrAutoUpdate_MK2200L.Checked = False
                Timer1.Enabled = False
                AutoUpdate = 0
                anyStopped = 1
            End If
        End If

        If UiTab1.TabPages("X30_Config").Selected = True Then
            If ctrAutoUpdate_X30.Checked = True Then
                ctrAutoUpdate_X30.Checked = False
                Timer2.Enabled = False
                AutoUpdate = 0
                anyStopped = 1
            End If
        End If

        If UiTab1.TabPages("X20_Config").Selected = True Then
            If ctrAutoUpdate_X20.Checked = True Then
                ctrAutoUpdate_X20.Checked = False
                Timer3.Enabled = False
                AutoUpdate = 0
                anyStopped = 1
            End If
        End If

        If UiTab1.TabPages("X10_Config").Selected = True Then
            If ctrAutoUpdate_X10.Checked = True Then
                ctrAutoUpdate_X10.Checked = False
                TimerX10.Enabled = False
                AutoUpdate = 0
                anyStopped = 1
            End If
        End If

        If UiTab1.TabPages("MerCs_ELR_Status").Selected = True Then
            If ctrAutoUpdate_MerCsELR.Checked = True Then
                ctrAutoUpdate_MerCsELR.Checked = False
                Timer7.Enabled = False
                AutoUpdate = 0
                anyStopped = 1
            End If
        End If

        ' anyStopped makes the notice appear only when a running auto update was actually stopped.
        If anyStopped = 1 Then
            forcestop = 1
            MsgBox("Auto Update of Status Window will be disabled")
        End If

        ' This save runs even when nothing was stopped.
        Call Write_Window_settings_AutoUpdate("AutoUpdate")
    End Sub

    ''' <summary>
    ''' Each tick first serves any pending MK2200L requests in a fixed order: max/avg reset, thermal
    ''' reset, clear selected, delete all records, control trip. It then reads status unless
    ''' bypass_auto_update or ReEntry is nonzero, in which case the read waits for a later tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ResetMaxAvgRq <> 0 Then RstMaxAvg_MK2200L()
        If ResetThmlRq <> 0 Then RstThml_MK2200L()
        If ClearSelectedRq <> 0 Then ClearSelected_MK2200L()
        If DeleteAllRcrdRq <> 0 Then DeleteAllRCRD_MK2200L()
        If ControlTripRq <> 0 Then ControlTrip_MK2200L()

        If bypass_auto_update = 0 Then
            If ReEntry = 0 Then Call ReadStatus_MK2200L()
        End If
    End Sub

    ''' <summary>
    ''' Works like the X20 auto-update handler, but with Timer1 and the MK2200L controls.
    ''' </summary>
    Private Sub ctrAutoUpdate_MK2200L_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_MK2200L.CheckedChanged
        If ctrAutoUpdate_MK2200L.Checked = True Then
            Timer1.Interval = ctrAutoUpdateInterval_MK2200L.Value * 1000
            Timer1.Enabled = True
            BtnUpdateStatus_MK2200L.Enabled = False
            Call ReadStatus_MK2200L() 'read immediatelly
            AutoUpdate = 1
        Else
            Timer1.Enabled = False
            AutoUpdate = 0
            BtnUpdateStatus_MK2200L.Enabled = True
        End If
        Call to_Write_Window_settings("AutoUpdate")
    End Sub

    ''' <summary>
    ''' Works like Timer1_Tick, using the X30 routines.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If ResetMaxAvgRq <> 0 Then RstMaxAvg_X30()
        If ResetThmlRq <> 0 Then RstThml_X30()
        If ClearSelectedRq <> 0 Then ClearSelected_X30()
        If DeleteAllRcrdRq <> 0 Then DeleteAllRCRD_X30()
        If ControlTripRq <> 0 Then ControlTrip_X30()

        If bypass_auto_update = 0 Then
            If ReEntry = 0 Then Call ReadStatus_X30()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the clock label of the selected page on each tick, from the PC time and the stored
    ''' DateFormat and TimeFormat.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Drops the milliseconds so the formatted seconds carry no fraction; tenths are added
        ' separately through subSec.
        Dim tmp_dt As Date = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
        Dim dateStr As String
        Dim timeStr As String
        Dim subSec As String

        ' DateFormat 0 puts the day first; any other value puts the month first. A value of 2 also
        ' switches the MK2200L page to getPersianDateYYYY_MM_DD.
        If DateFormat = 0 Then
            dateStr = "dd/MM/yyyy"
        Else
            dateStr = "MM/dd/yyyy"
        End If

        If TimeFormat = 1 Then
            timeStr = "HH:mm:ss"
            ' Subtracting 49 before rounding to a whole number approximates the truncated tenths
            ' digit. For example, 560 ms gives 5.11, shown as ".5".
            subSec = "." & ((Now.Millisecond - 49) / 100).ToString("0")
        Else
            timeStr = "hh:mm:ss"
            ' In 12-hour mode the AM/PM designator goes after the tenths, so the result reads like
            ' "03:15:42.5 PM".
            subSec = "." & ((Now.Millisecond - 49) / 100).ToString("0") & " " & tmp_dt.ToString("tt")
        End If

        If UiTab1.TabPages("MK2200L_Config").Selected = True Then
            If DateFormat = 2 Then
                lblDateTime_MK2200L.Text = getPersianDateYYYY_MM_DD(tmp_dt) + "   " + tmp_dt.ToString(timeStr) + subSec
            Else
                lblDateTime_MK2200L.Text = tmp_dt.ToString(dateStr + " " + timeStr) + subSec
            End If

            ' The blink label is black only while the tick falls in the first 100 ms of a second.
            If Now.Millisecond < 100 Then
                lblDateTimeBlink_MK2200L.BackColor = Color.Black
            Else
                lblDateTimeBlink_MK2200L.BackColor = Color.Transparent
            End If
        ElseIf UiTab1.TabPages("X30_Config").Selected = True Then
            lblDateTime_X30.Text = tmp_dt.ToString(dateStr + " " + timeStr) + subSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_X30.BackColor = Color.Black
            Else
                lblDateTimeBlink_X30.BackColor = Color.Transparent
            End If
        ElseIf UiTab1.TabPages("X20_Config").Selected = True Then
            lblDateTime_X20.Text = tmp_dt.ToString(dateStr + " " + timeStr) + subSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_X20.BackColor = Color.Black
            Else
                lblDateTimeBlink_X20.BackColor = Color.Transparent
            End If
        ElseIf UiTab1.TabPages("X10_Config").Selected = True Then
            lblDateTime_X10.Text = tmp_dt.ToString(dateStr + " " + timeStr) + subSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_X10.BackColor = Color.Black
            Else
                lblDateTimeBlink_X10.BackColor = Color.Transparent
            End If
        ElseIf UiTab1.TabPages("MerCs_ELR_Status").Selected = True Then
            lblDateTime_MerCsELR.Text = tmp_dt.ToString(dateStr + " " + timeStr) + subSec

            If Now.Millisecond < 100 Then
                lblDateTimeBlink_MerCsELR.BackColor = Color.Black
            Else
                lblDateTimeBlink_MerCsELR.BackColor = Color.Transparent
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the port state and serial settings on each tick, so changes made elsewhere show up
    ''' without any explicit call.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If SerialPort1.IsOpen = True Then
            StatusLabel3.Text = "Port: Open"
        Else
            StatusLabel3.Text = "Port: Close"
        End If

        Show_Comm_setting()
    End Sub

    ''' <summary>
    ''' Port settings are applied only while the port is closed. An already open port keeps its
    ''' current settings even after they change in the dialog.
    ''' </summary>
    Function OpenSerialPort() As Boolean
        Try
            If SerialPort1.IsOpen() = False Then
                SerialPort1.StopBits = SBIT(StopBit)
                SerialPort1.PortName = CommPort
                SerialPort1.BaudRate = BRATE(BaudRate)
                SerialPort1.Parity = PRITY(Parity)
                SerialPort1.Open()
            End If
        Catch ex As Exception
            ' On failure, clears the auto-update box of the selected status tab and shows the
            ' exception text. Callers then skip the write because the function returns False.
            If UiTab1.TabPages("MK2200L_Status").Selected = True Then
                ctrAutoUpdate_MK2200L.Checked = False
            ElseIf UiTab1.TabPages("X30_Status").Selected = True Then
                ctrAutoUpdate_X30.Checked = False
            ElseIf UiTab1.TabPages("X20_Status").Selected = True Then
                ctrAutoUpdate_X20.Checked = False
            ElseIf UiTab1.TabPages("X10_Status").Selected = True Then
                ctrAutoUpdate_X10.Checked = False
            End If

            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Works like Timer1_Tick, using the X20 routines.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If ResetMaxAvgRq <> 0 Then RstMaxAvg_X20()
        If ResetThmlRq <> 0 Then RstThml_X20()
        If ClearSelectedRq <> 0 Then ClearSelected_X20()
        If DeleteAllRcrdRq <> 0 Then DeleteAllRCRD_X20()
        If ControlTripRq <> 0 Then ControlTrip_X20()

        If bypass_auto_update = 0 Then
            If ReEntry = 0 Then Call ReadStatus_X20()
        End If
    End Sub

End Class
