' Reads the full set of settings from a connected relay over the serial port, for two relay
' models, and turns the reply bytes into the form's setting fields. Each read routine first checks
' the relay's device code. It then sends a series of Modbus read-holding-registers frames
' (function 3), one per settings block, and tries each frame up to six times. After each good
' reply the matching Comm_to_Set_ parser copies values out of the shared rx_data buffer, so it
' runs before the next request is sent. The Set_to_ routines run only after every block has been
' read; any failure jumps to one error path that shows a status message and re-enables the
' buttons.
Imports System.IO.Ports
Imports NotificationWindow

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Eight characters taken from the device-code reply by check_device_code. It keeps its
    ''' previous value when that read fails. ReadSettingFromRelay_MK2200L compares it against two
    ''' literal codes.
    ''' </summary>
    Private Device_code As String
    ''' <summary>
    ''' Set by check_model from registers 4 to 7. It is compared as a string, which follows numeric
    ''' order only for digit strings of equal length.
    ''' </summary>
    Private Version_code As String
    ''' <summary>
    ''' Date and time parts filled by the configuration parsers just before they call show_date_time
    ''' with the target labels.
    ''' </summary>
    Private read_month As Integer
    Private read_day As Integer
    Private read_hour As Integer
    Private read_minute As Integer
    Private read_sec As Integer

    Private Sub ReadSettingFromRelay_X30L()

        ' Stays 0 when the relay is the right model or does not answer. It is 1 only when a relay
        ' answered with another code, and only the error message reads it.
        Dim targer_relay As Integer = 0
        '----- open serial port -----;
        If Not OpenSerialPort() Then
            GoTo OpenError
        End If

        FailCount = 0

        Me.Cursor = Cursors.WaitCursor

        Disble_buttons_X30()
        StopAutoUpdate()

        Dim b As Boolean
        Dim iRet As Integer = 0

        '----- find connected relay automatically -----;
        b = False
        ' Up to six tries, but only a result of 0 (no good reply) leads to another try. A result
        ' of 1 sets b. A result of 2 exits with b still False, so the read ends with the
        ' wrong-relay message.
        For i As Integer = 0 To 5
            iRet = check_model_X30()
            If iRet = 1 Then
                b = True
                targer_relay = 0
                Exit For
            ElseIf iRet = 2 Then
                targer_relay = 1
                Exit For
            End If
        Next i

        If Not b Then
            GoTo OpenError
        End If

        Show_Status1("Reading from Relay...", status_read_comm)

        '----- read configuration 1 -----;
        b = False
        For i As Integer = 0 To 5
            ' Frame: address, function 3, start register 0x0200 high and low, count 16 high and
            ' low, then two zero bytes in the checksum position of a Modbus frame. 16 registers
            ' return 32 data bytes, rx_data(3) to rx_data(34), which is exactly the range
            ' Comm_to_Set_Configuration1 reads.
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H0, &H0, &H10, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                ' Parsing and the limit check happen here, before another request is sent, because
                ' the parser reads the shared rx_data.
                Comm_to_Set_Configuration1(ctrReadDate_X30, ctrReadTime_X30)
                check_setting_limits_X30()

                Exit For
            End If
        Next i
        ' A block that fails six times ends the whole read, and none of the Set_to_ routines run.
        If Not b Then
            GoTo OpenError
        End If

        '----- read configuration 3 -----;
        b = False
        For i As Integer = 0 To 5
            ' 3 registers from 0x0230 give data bytes rx_data(3) to rx_data(8), the range
            ' Comm_to_Set_Configuration3 reads.
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H30, &H0, &H3, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_Configuration3()
                check_setting_limits_X30()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read protection group 1-----;
        b = False
        For i As Integer = 0 To 5
            ' 67 registers (0x43) from 0x0300 return 134 data bytes, rx_data(3) to rx_data(136);
            ' 136 is the last index the group 1 parser reads.
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H3, &H0, &H0, &H43, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_ProtectionG1_X30()
                check_setting_limits_X30()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read protection group 2-----;
        b = False
        For i As Integer = 0 To 5
            ' Same size and layout as group 1, starting at 0x0400.
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H4, &H0, &H0, &H43, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_ProtectionG2_X30()
                check_setting_limits_X30()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read input configuration-----;
        b = False
        For i As Integer = 0 To 5
            ' 10 registers from 0x0240.
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H40, &H0, &HA, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True
                Comm_to_Set_Input()
                check_setting_limits_X30()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read output configuration-----;
        b = False
        For i As Integer = 0 To 5
            ' 20 registers from 0x0270. The MK2200L read starts one register earlier and reads one
            ' more.
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H70, &H0, &H14, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True
                Comm_to_Set_Output()
                check_setting_limits_X30()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If


        ' Reached only when all six blocks succeeded.
        Set_to_Configuration_X30()
        Set_to_Protection_G1_X30()
        Set_to_Protection_G2_X30()
        Set_to_Input_X30()
        Set_to_Output_X30()


        Show_Status1("Read OK", status_read_comm)
        Me.Cursor = Cursors.Default

        Enable_buttons_X30()

        Exit Sub

' Also reached when the port fails to open, before the buttons were disabled or auto update
' stopped. The buttons are enabled and the cursor reset on every path into this label.
OpenError:
        ' Any failure after a matching device code shows Read Error, because targer_relay is still
        ' 0 then.
        If targer_relay = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Read Error", status_read_comm_fault)
        End If

        Me.Cursor = Cursors.Default

        Enable_buttons_X30()
    End Sub
    '  --------------------------------------------------------------------//
    Private Sub Comm_to_Set_ProtectionG1_X30()

        ' Register k starts at rx_data(3 + 2k), so single-byte settings take the second byte, at 4
        ' + 2k. For example, rx_data(4) belongs to register 0 and rx_data(36) to register 16. Word
        ' values pass both bytes of one register to Combine_byte.
        ThmlYesNo_G1 = rx_data(4)
        ThmlThreshold_G1 = Combine_byte(rx_data(5), rx_data(6))
        Thml_T_G1 = rx_data(8)

        Thml_k_G1 = rx_data(10)
        Thml_Trip_G1 = rx_data(12)
        Thml_Alrm_G1 = rx_data(14)

        ILowYesNo_G1 = rx_data(36)
        ILowThreshold_G1 = Combine_byte(rx_data(37), rx_data(38))
        ILowDlyType_G1 = rx_data(40)
        ILowIDMTCurve_G1 = rx_data(44)
        ILowTms_G1 = rx_data(46)
        ' The delay word is register 19 (bytes 41 and 42), while the curve and multiplier are the
        ' second bytes of registers 20 and 21.
        ILowDly_G1 = Combine_byte(rx_data(41), rx_data(42))

        IHighYesNo_G1 = rx_data(68)
        IHighThreshold_G1 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G1 = Combine_byte(rx_data(71), rx_data(72))

        IxHighYesNo_G1 = rx_data(88)
        IxHighSample_G1 = rx_data(90)
        IxHighThreshold_G1 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G1 = Combine_byte(rx_data(93), rx_data(94))

        EFLowYesNo_G1 = rx_data(100)
        EFLowThreshold_G1 = Combine_byte(rx_data(101), rx_data(102))
        EFLowDlyType_G1 = rx_data(104)
        EFLowIDMTCurve_G1 = rx_data(108)
        ' ILowTms_G1 keeps only one byte, but this multiplier takes the whole of register 53.
        EFLowTms_G1 = Combine_byte(rx_data(109), rx_data(110))
        EFLowDly_G1 = Combine_byte(rx_data(105), rx_data(106))

        EFHighYesNo_G1 = rx_data(132)
        EFHighThreshold_G1 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G1 = Combine_byte(rx_data(135), rx_data(136))

    End Sub
    '  --------------------------------------------------------------------//
    Private Sub Comm_to_Set_ProtectionG2_X30()

        ' Same byte offsets as the group 1 parser; only the destination _G2 fields differ.
        ThmlYesNo_G2 = rx_data(4)
        ThmlThreshold_G2 = Combine_byte(rx_data(5), rx_data(6))
        Thml_T_G2 = rx_data(8)

        Thml_k_G2 = rx_data(10)
        Thml_Trip_G2 = rx_data(12)
        Thml_Alrm_G2 = rx_data(14)

        ILowYesNo_G2 = rx_data(36)
        ILowThreshold_G2 = Combine_byte(rx_data(37), rx_data(38))
        ILowDlyType_G2 = rx_data(40)
        ILowIDMTCurve_G2 = rx_data(44)
        ILowTms_G2 = rx_data(46)
        ILowDly_G2 = Combine_byte(rx_data(41), rx_data(42))

        IHighYesNo_G2 = rx_data(68)
        IHighThreshold_G2 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G2 = Combine_byte(rx_data(71), rx_data(72))

        IxHighYesNo_G2 = rx_data(88)
        IxHighSample_G2 = rx_data(90)
        IxHighThreshold_G2 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G2 = Combine_byte(rx_data(93), rx_data(94))

        EFLowYesNo_G2 = rx_data(100)
        EFLowThreshold_G2 = Combine_byte(rx_data(101), rx_data(102))
        EFLowDlyType_G2 = rx_data(104)
        EFLowIDMTCurve_G2 = rx_data(108)
        EFLowTms_G2 = Combine_byte(rx_data(109), rx_data(110))
        EFLowDly_G2 = Combine_byte(rx_data(105), rx_data(106))

        EFHighYesNo_G2 = rx_data(132)
        EFHighThreshold_G2 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G2 = Combine_byte(rx_data(135), rx_data(136))

    End Sub
    '  --------------------------------------------------------------------//
    Private Sub check_model()


        Dim s As String
        ' Reads 4 registers from 0x0004; their eight data bytes become Version_code. If the reply
        ' fails, Version_code keeps its previous value.
        Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H0, &H4, &H0, &H4, &H0, &H0}

        '----- read device code -----;
        If SendSerialData(tx_mess) = 1 Then

            '----- connected to relay -----;
            s = Chr(rx_data(3)) & Chr(rx_data(4)) & Chr(rx_data(5)) & Chr(rx_data(6)) & Chr(rx_data(7)) & _
                Chr(rx_data(8)) & Chr(rx_data(9)) & Chr(rx_data(10))
            Version_code = s


        End If
    End Sub

    ''' <summary>
    ''' Reads the device code from registers 0 to 3 (eight characters) into Device_code and compares
    ''' it with the codes of the expected model. Returns 1 when the connected relay is that model, 2
    ''' when another relay answered, and 0 when no good reply came.
    ''' </summary>
    Private Function check_device_code(ByVal ParamArray codes() As String) As Integer
        ' Registers 0 to 3 hold eight characters, one per byte, from rx_data(3) to rx_data(10).
        Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H0, &H0, &H0, &H4, &H0, &H0}

        ' Returns before Device_code is cleared, so a failed read leaves the previous code in
        ' place.
        If SendSerialData(tx_mess) <> 1 Then Return 0
        Device_code = ""
        For i As Integer = 0 To 7
            Device_code = Device_code & Chr(rx_data(3 + i))
        Next
        ' Exact, case-sensitive match against any of the given codes. If no codes are passed, a
        ' good reply always gives 2.
        If Array.IndexOf(codes, Device_code) >= 0 Then Return 1
        Return 2
    End Function

    ''' <summary>
    ''' Either of the two codes counts as a match.
    ''' </summary>
    Private Function check_model_1_Iraq_Dorlaria() As Integer
        Return check_device_code(OC_EF_RLY_code_Dorlaria, OC_EF_RLY_code_Iran)
    End Function

    ''' <summary>
    ''' Each wrapper below passes the code or codes its model accepts.
    ''' </summary>
    Private Function check_model_X30() As Integer
        Return check_device_code(OC_EF_RLY_96_code)
    End Function

    Private Function check_model_X20() As Integer
        Return check_device_code(EF_RLY_96_code)
    End Function

    Private Function check_model_X10() As Integer
        Return check_device_code(EF_RLY_X10_code)
    End Function

    Private Function check_model_MerCsELR() As Integer
        Return check_device_code(ELR_LanreBex_code)
    End Function

    Private Sub ReadSettingFromRelay_MK2200L()

        Dim targer_relay As Integer = 0
        '----- open serial port -----;
        If Not OpenSerialPort() Then
            GoTo OpenError
        End If

        ' Auto update stops here before the buttons are disabled, the reverse of the order in the
        ' X30 read.
        StopAutoUpdate()

        FailCount = 0

        Me.Cursor = Cursors.WaitCursor

        Disble_buttons_MK2200L()


        Dim b As Boolean
        Dim iRet As Integer = 0

        '----- find connected relay automatically -----;
        b = False
        ' On a match, check_model also reads Version_code, once and without retry.
        For i As Integer = 0 To 5
            iRet = check_model_1_Iraq_Dorlaria()
            If iRet = 1 Then
                b = True
                targer_relay = 0
                check_model()
                Exit For
            ElseIf iRet = 2 Then
                targer_relay = 1
                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        ' Only these two codes change the date format list; any other matching code leaves it as
        ' it is. The Contains checks keep the entry from being added twice or removed when it is
        ' absent.
        If Device_code = "00020110" Then
            If Not ctrDateFormat_MK2200L.Items.Contains("Persian YYYY/MM/DD") Then
                ctrDateFormat_MK2200L.Items.Add("Persian YYYY/MM/DD")
            End If
        ElseIf Device_code = "00020100" Then
            If ctrDateFormat_MK2200L.Items.Contains("Persian YYYY/MM/DD") Then
                ctrDateFormat_MK2200L.Items.Remove("Persian YYYY/MM/DD")
            End If
        End If

        ' Compared character by character: "00010300" shows the group and "00010199" hides it.
        If Version_code >= "00010200" Then
            GrpRelayIRF_MK2200L.Visible = True
        Else
            GrpRelayIRF_MK2200L.Visible = False
        End If

        Show_Status1("Reading from Relay...", status_read_comm)

        '----- read configuration 1 -----;
        b = False
        For i As Integer = 0 To 5
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H0, &H0, &H10, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_Configuration1(ctrReadDate_MK2200L, ctrReadTime_MK2200L)
                check_setting_limits_MK2200L()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read configuration 2 -----;
        b = False
        For i As Integer = 0 To 5
            ' 3 registers from 0x0220 give data bytes rx_data(3) to rx_data(8).
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H20, &H0, &H3, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_Configuration2_MK2200L()
                check_setting_limits_MK2200L()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read configuration 3 -----;
        b = False
        For i As Integer = 0 To 5
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H30, &H0, &H3, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_Configuration3()
                check_setting_limits_MK2200L()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read protection group 1-----;
        b = False
        For i As Integer = 0 To 5
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H3, &H0, &H0, &H43, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_ProtectionG1_MK2200L()
                check_setting_limits_MK2200L()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read protection group 2-----;
        b = False
        For i As Integer = 0 To 5
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H4, &H0, &H0, &H43, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True

                Comm_to_Set_ProtectionG2_MK2200L()
                check_setting_limits_MK2200L()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read input configuration-----;
        b = False
        For i As Integer = 0 To 5
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H40, &H0, &HA, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True
                Comm_to_Set_Input()
                check_setting_limits_MK2200L()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If

        '----- read output configuration-----;
        b = False
        For i As Integer = 0 To 5
            ' 21 registers from 0x026F, one register before the start of the X30 output block.
            Dim tx_mess() As Byte = New Byte() {RelayAddress, &H3, &H2, &H6F, &H0, &H15, &H0, &H0}
            If SendSerialData(tx_mess) = 1 Then
                b = True
                Comm_to_Set_Output_MK2200L()
                check_setting_limits_MK2200L()

                Exit For
            End If
        Next i
        If Not b Then
            GoTo OpenError
        End If


        Set_to_Configuration_MK2200L()
        Set_to_Protection_G1_MK2200L()
        Set_to_Protection_G2_MK2200L()
        Set_to_Input_MK2200L()
        Set_to_Output_MK2200L()


        Show_Status1("Read OK", status_read_comm)
        Me.Cursor = Cursors.Default

        Enable_buttons_MK2200L()

        Exit Sub

OpenError:
        If targer_relay = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Read Error", status_read_comm_fault)
        End If

        Me.Cursor = Cursors.Default

        Enable_buttons_MK2200L()
    End Sub

    '  --------------------------------------------------------------------//
    Private Sub Comm_to_Set_Configuration_X10()


        ' Uses a different layout from Comm_to_Set_Configuration1: the year byte is at rx_data(8),
        ' the seconds word at rx_data(13) and rx_data(14), and no CT words are read.
        Freq = rx_data(4)
        Current = rx_data(6)

        DateFormat = rx_data(15)
        TimeFormat = rx_data(16)
        ChangeGrp = rx_data(18)
        SettingGrp = rx_data(20)
        LCDOnTime = rx_data(22)
        LCDBrightness = rx_data(24)
        RstScroll = rx_data(26)

        ' Year bytes 0 to 199 map to 2000 to 2199; any value of 200 or more stores 0.
        If rx_data(8) < 200 Then
            read_year = rx_data(8) + 2000
        Else
            read_year = 0
        End If
        read_month = rx_data(9)
        read_day = rx_data(10)
        read_hour = rx_data(11)
        read_minute = rx_data(12)
        ' Subtracting 499.5 before CInt rounds drops the fraction for any whole-number word, and
        ' no value lands exactly on a half. A word of 12999 gives 12.4995, stored as 12, and 13000
        ' gives 12.5005, stored as 13.
        read_sec = CInt((Combine_byte(rx_data(13), rx_data(14)) - 499.5) / 1000)

        show_date_time(ctrReadDate_X10, ctrReadTime_X10)

    End Sub

    ''' <summary>
    ''' Used by both the X30 and the MK2200L reads; the two labels decide where show_date_time
    ''' writes the date and time.
    ''' </summary>
    Private Sub Comm_to_Set_Configuration1(dateControl As Label, timeControl As Label)


        ' Register 0 and register 2 are taken as full words; the single-byte settings that follow
        ' are second bytes of registers 4 onward.
        LCTPri = Combine_byte(rx_data(3), rx_data(4))
        ECTPri = Combine_byte(rx_data(7), rx_data(8))
        Freq = rx_data(12)
        TimeWindow = rx_data(14)

        DateFormat = rx_data(23)
        TimeFormat = rx_data(24)
        ChangeGrp = rx_data(26)
        SettingGrp = rx_data(28)
        LCDOnTime = rx_data(30)
        LCDBrightness = rx_data(32)
        RstScroll = rx_data(34)

        ' Same year rule as the X10 parser, with the year byte at rx_data(16).
        If rx_data(16) < 200 Then
            read_year = rx_data(16) + 2000
        Else
            read_year = 0
        End If
        read_month = rx_data(17)
        read_day = rx_data(18)
        read_hour = rx_data(19)
        read_minute = rx_data(20)
        ' Same rounding to whole seconds as the X10 parser, using the word at rx_data(21) and
        ' rx_data(22).
        read_sec = CInt((Combine_byte(rx_data(21), rx_data(22)) - 499.5) / 1000)

        show_date_time(dateControl, timeControl)

    End Sub

    Private Sub Comm_to_Set_Configuration2_MK2200L()

        ' The second byte of register 0, then registers 1 and 2 as words.
        DmdYesNo = rx_data(4)
        IdmdThreshold = Combine_byte(rx_data(5), rx_data(6))
        tIdmdDly = Combine_byte(rx_data(7), rx_data(8))

    End Sub

    Private Sub Comm_to_Set_Configuration3()

        ' Each of the three registers read from 0x0230 is taken as a full word.
        CLPULevel = Combine_byte(rx_data(3), rx_data(4))
        CLPUDelay = Combine_byte(rx_data(5), rx_data(6))
        CLPUElement = Combine_byte(rx_data(7), rx_data(8))

    End Sub

    Private Sub Comm_to_Set_ProtectionG1_MK2200L()

        ' Same byte offsets as Comm_to_Set_ProtectionG1_X30, filling the same _G1 fields.
        ThmlYesNo_G1 = rx_data(4)
        ThmlThreshold_G1 = Combine_byte(rx_data(5), rx_data(6))
        Thml_T_G1 = rx_data(8)

        Thml_k_G1 = rx_data(10)
        Thml_Trip_G1 = rx_data(12)
        Thml_Alrm_G1 = rx_data(14)

        ILowYesNo_G1 = rx_data(36)
        ILowThreshold_G1 = Combine_byte(rx_data(37), rx_data(38))
        ILowDlyType_G1 = rx_data(40)
        ILowIDMTCurve_G1 = rx_data(44)
        ILowTms_G1 = rx_data(46)
        ILowDly_G1 = Combine_byte(rx_data(41), rx_data(42))

        IHighYesNo_G1 = rx_data(68)
        IHighThreshold_G1 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G1 = Combine_byte(rx_data(71), rx_data(72))

        IxHighYesNo_G1 = rx_data(88)
        IxHighSample_G1 = rx_data(90)
        IxHighThreshold_G1 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G1 = Combine_byte(rx_data(93), rx_data(94))

        EFLowYesNo_G1 = rx_data(100)
        EFLowThreshold_G1 = Combine_byte(rx_data(101), rx_data(102))
        EFLowDlyType_G1 = rx_data(104)
        EFLowIDMTCurve_G1 = rx_data(108)
        EFLowTms_G1 = Combine_byte(rx_data(109), rx_data(110))
        EFLowDly_G1 = Combine_byte(rx_data(105), rx_data(106))

        EFHighYesNo_G1 = rx_data(132)
        EFHighThreshold_G1 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G1 = Combine_byte(rx_data(135), rx_data(136))

    End Sub
    '  --------------------------------------------------------------------//
    Private Sub Comm_to_Set_ProtectionG2_MK2200L()

        ' Same offsets as the MK2200L group 1 parser, writing the _G2 fields instead.
        ThmlYesNo_G2 = rx_data(4)
        ThmlThreshold_G2 = Combine_byte(rx_data(5), rx_data(6))
        Thml_T_G2 = rx_data(8)

        Thml_k_G2 = rx_data(10)
        Thml_Trip_G2 = rx_data(12)
        Thml_Alrm_G2 = rx_data(14)

        ILowYesNo_G2 = rx_data(36)
        ILowThreshold_G2 = Combine_byte(rx_data(37), rx_data(38))
        ILowDlyType_G2 = rx_data(40)
        ILowIDMTCurve_G2 = rx_data(44)
        ILowTms_G2 = rx_data(46)
        ILowDly_G2 = Combine_byte(rx_data(41), rx_data(42))

        IHighYesNo_G2 = rx_data(68)
        IHighThreshold_G2 = Combine_byte(rx_data(69), rx_data(70))
        IHighDly_G2 = Combine_byte(rx_data(71), rx_data(72))

        IxHighYesNo_G2 = rx_data(88)
        IxHighSample_G2 = rx_data(90)
        IxHighThreshold_G2 = Combine_byte(rx_data(91), rx_data(92))
        IxHighDly_G2 = Combine_byte(rx_data(93), rx_data(94))

        EFLowYesNo_G2 = rx_data(100)
        EFLowThreshold_G2 = Combine_byte(rx_data(101), rx_data(102))
        EFLowDlyType_G2 = rx_data(104)
        EFLowIDMTCurve_G2 = rx_data(108)
        EFLowTms_G2 = Combine_byte(rx_data(109), rx_data(110))
        EFLowDly_G2 = Combine_byte(rx_data(105), rx_data(106))

        EFHighYesNo_G2 = rx_data(132)
        EFHighThreshold_G2 = Combine_byte(rx_data(133), rx_data(134))
        EFHighDly_G2 = Combine_byte(rx_data(135), rx_data(136))

    End Sub
End Class
