' Holds the setting fields of the shared module and does three jobs with them: filling one set
' with a fixed large value, folding a set into a 16-bit checksum, and writing the X10 set to a
' text file. calculate_checksum_X10 and save_file_X10 cover the same 46 fields in the same order,
' and the saved file ends with that checksum, so the two lists must change together.
' calculate_checksum covers a wider list of 102 fields, and set_test_limit assigns 101 of them,
' all but IRFYesNo. Every method reads or writes the module fields at call time, so a checksum
' reflects whatever values are set when it is called.
Partial Module Global_Module

    ''' <summary>
    ''' Assigns a fixed value to every field that calculate_checksum sums except IRFYesNo, which
    ''' keeps its current value; calling calculate_checksum afterwards therefore still depends on
    ''' IRFYesNo.
    ''' </summary>
    Public Sub set_test_limit()
        Freq = 99999
        TimeWindow = 99999
        LCTPri = 99999
        ECTPri = 99999
        SynTime = 99999
        DateFormat = 99999
        TimeFormat = 99999
        ChangeGrp = 99999
        SettingGrp = 99999
        LCDOnTime = 99999
        LCDBrightness = 99999
        RstScroll = 99999
        DmdYesNo = 99999
        IdmdThreshold = 99999
        tIdmdDly = 99999
        ' The three CLPU fields get 9999 rather than the 99999 used for every other field here.
        CLPULevel = 9999
        CLPUDelay = 9999
        CLPUElement = 9999
        ILowYesNo_G1 = 99999
        ILowThreshold_G1 = 99999
        ILowDlyType_G1 = 99999
        ILowIDMTCurve_G1 = 99999
        ILowTms_G1 = 99999
        ILowDly_G1 = 99999
        IHighYesNo_G1 = 99999
        IHighThreshold_G1 = 99999
        IHighDly_G1 = 99999
        IxHighYesNo_G1 = 99999
        IxHighSample_G1 = 99999
        IxHighThreshold_G1 = 99999
        IxHighDly_G1 = 99999
        EFLowYesNo_G1 = 99999
        EFLowThreshold_G1 = 99999
        EFLowDlyType_G1 = 99999
        EFLowIDMTCurve_G1 = 99999
        EFLowTms_G1 = 99999
        EFLowDly_G1 = 99999
        EFHighYesNo_G1 = 99999
        EFHighThreshold_G1 = 99999
        EFHighDly_G1 = 99999
        ThmlYesNo_G1 = 99999
        ThmlThreshold_G1 = 99999
        Thml_T_G1 = 99999
        Thml_k_G1 = 99999
        Thml_Trip_G1 = 99999
        Thml_Alrm_G1 = 99999
        ILowYesNo_G2 = 99999
        ILowThreshold_G2 = 99999
        ILowDlyType_G2 = 99999
        ILowIDMTCurve_G2 = 99999
        ILowTms_G2 = 99999
        ILowDly_G2 = 99999
        IHighYesNo_G2 = 99999
        IHighThreshold_G2 = 99999
        IHighDly_G2 = 99999
        IxHighYesNo_G2 = 99999
        IxHighSample_G2 = 99999
        IxHighThreshold_G2 = 99999
        IxHighDly_G2 = 99999
        EFLowYesNo_G2 = 99999
        EFLowThreshold_G2 = 99999
        EFLowDlyType_G2 = 99999
        EFLowIDMTCurve_G2 = 99999
        EFLowTms_G2 = 99999
        EFLowDly_G2 = 99999
        EFHighYesNo_G2 = 99999
        EFHighThreshold_G2 = 99999
        EFHighDly_G2 = 99999
        ThmlYesNo_G2 = 99999
        ThmlThreshold_G2 = 99999
        Thml_T_G2 = 99999
        Thml_k_G2 = 99999
        Thml_Trip_G2 = 99999
        Thml_Alrm_G2 = 99999
        Ip1Func = 99999
        Ip1AuxTimer = 99999
        Ip1TCSDly = 99999
        Ip1Rst = 99999
        Ip1Blk = 99999
        Ip2Func = 99999
        Ip2AuxTimer = 99999
        Ip2TCSDly = 99999
        Ip2Rst = 99999
        Ip2Blk = 99999
        Op1Rst = 99999
        Op1Link = 99999
        Op2Func = 99999
        Op2Rst = 99999
        Op2Link = 99999
        Op2CBFP_Dly = 99999
        Op2CBFP_InclAux = 99999
        Op3Func = 99999
        Op3Rst = 99999
        Op3Link = 99999
        Op3CBFP_Dly = 99999
        Op3CBFP_InclAux = 99999
        Op4Func = 99999
        Op4Rst = 99999
        Op4Link = 99999
        Op4CBFP_Dly = 99999
        Op4CBFP_InclAux = 99999
    End Sub

    ''' <summary>
    ''' Sums exactly the 46 fields that save_file_X10 writes, so the value it returns matches the
    ''' data lines of a file saved at the same moment.
    ''' </summary>
    Public Function calculate_checksum_X10() As UShort
        ' The sum is held in 32 bits; only its low 16 bits survive the final mask, so carries
        ' above bit 15 have no effect on the result.
        Dim cs As UInteger = 0

        cs += Freq
        cs += Current
        cs += SynTime
        cs += DateFormat
        cs += TimeFormat
        cs += ChangeGrp
        cs += SettingGrp
        cs += LCDOnTime
        cs += LCDBrightness
        cs += RstScroll

        cs += LeakageYesNo_G1_P1
        cs += InTripReset_G1_P1
        cs += Sensitivity_G1_P1
        cs += TimeDelay_G1_P1
        cs += Alarm_G1_P1
        cs += AlarmReset_G1_P1
        cs += AlarmThreshold_G1_P1
        cs += LeakageYesNo_G1_P2
        cs += InTripReset_G1_P2
        cs += Sensitivity_G1_P2
        cs += TimeDelay_G1_P2
        cs += Alarm_G1_P2
        cs += AlarmReset_G1_P2
        cs += AlarmThreshold_G1_P2

        cs += LeakageYesNo_G2_P1
        cs += InTripReset_G2_P1
        cs += Sensitivity_G2_P1
        cs += TimeDelay_G2_P1
        cs += Alarm_G2_P1
        cs += AlarmReset_G2_P1
        cs += AlarmThreshold_G2_P1
        cs += LeakageYesNo_G2_P2
        cs += InTripReset_G2_P2
        cs += Sensitivity_G2_P2
        cs += TimeDelay_G2_P2
        cs += Alarm_G2_P2
        cs += AlarmReset_G2_P2
        cs += AlarmThreshold_G2_P2

        cs += Ip1Func
        cs += Ip1Rst
        cs += Ip1AuxTimer
        cs += RelayFunc1
        cs += RelayTripElement1
        cs += RelayFunc2
        cs += RelayTripStatus2
        cs += RelayAlarmStatus2

        ' Ones' complement of the sum, cut to 16 bits, which equals 65535 minus (sum mod 65536);
        ' for example a sum of 70000 has low 16 bits 4464, giving 61071. The result always fits
        ' the UShort return type.
        cs = Not cs And 65535
        Return cs
    End Function

    ''' <summary>
    ''' Same fold as calculate_checksum_X10 but over the wider list of 102 fields, including the
    ''' timing, demand, CLPU, both protection groups, both inputs and the four outputs; addition
    ''' order does not change the result.
    ''' </summary>
    Public Function calculate_checksum() As UShort
        Dim cs As UInteger = 0

        cs += Freq
        cs += TimeWindow
        cs += LCTPri
        cs += ECTPri
        cs += SynTime
        cs += DateFormat
        cs += TimeFormat
        cs += ChangeGrp
        cs += SettingGrp
        cs += LCDOnTime
        cs += LCDBrightness
        cs += RstScroll
        cs += DmdYesNo
        cs += IdmdThreshold
        cs += tIdmdDly
        cs += CLPULevel
        cs += CLPUDelay
        cs += CLPUElement

        cs += ILowYesNo_G1
        cs += ILowThreshold_G1
        cs += ILowDlyType_G1
        cs += ILowIDMTCurve_G1
        cs += ILowTms_G1
        cs += ILowDly_G1
        cs += IHighYesNo_G1
        cs += IHighThreshold_G1
        cs += IHighDly_G1
        cs += IxHighYesNo_G1
        cs += IxHighSample_G1
        cs += IxHighThreshold_G1
        cs += IxHighDly_G1
        cs += EFLowYesNo_G1
        cs += EFLowThreshold_G1
        cs += EFLowDlyType_G1
        cs += EFLowIDMTCurve_G1
        cs += EFLowTms_G1
        cs += EFLowDly_G1
        cs += EFHighYesNo_G1
        cs += EFHighThreshold_G1
        cs += EFHighDly_G1
        cs += ThmlYesNo_G1
        cs += ThmlThreshold_G1
        cs += Thml_T_G1
        cs += Thml_k_G1
        cs += Thml_Trip_G1
        cs += Thml_Alrm_G1

        cs += ILowYesNo_G2
        cs += ILowThreshold_G2
        cs += ILowDlyType_G2
        cs += ILowIDMTCurve_G2
        cs += ILowTms_G2
        cs += ILowDly_G2
        cs += IHighYesNo_G2
        cs += IHighThreshold_G2
        cs += IHighDly_G2
        cs += IxHighYesNo_G2
        cs += IxHighSample_G2
        cs += IxHighThreshold_G2
        cs += IxHighDly_G2
        cs += EFLowYesNo_G2
        cs += EFLowThreshold_G2
        cs += EFLowDlyType_G2
        cs += EFLowIDMTCurve_G2
        cs += EFLowTms_G2
        cs += EFLowDly_G2
        cs += EFHighYesNo_G2
        cs += EFHighThreshold_G2
        cs += EFHighDly_G2
        cs += ThmlYesNo_G2
        cs += ThmlThreshold_G2
        cs += Thml_T_G2
        cs += Thml_k_G2
        cs += Thml_Trip_G2
        cs += Thml_Alrm_G2

        cs += Ip1Func
        cs += Ip1AuxTimer
        cs += Ip1TCSDly
        cs += Ip1Rst
        cs += Ip1Blk
        cs += Ip2Func
        cs += Ip2AuxTimer
        cs += Ip2TCSDly
        cs += Ip2Rst
        cs += Ip2Blk
        ' IRFYesNo is summed here but is the one field in this list that set_test_limit leaves
        ' untouched.
        cs += IRFYesNo

        cs += Op1Rst
        cs += Op1Link

        cs += Op2Func
        cs += Op2Rst
        cs += Op2Link
        cs += Op2CBFP_Dly
        cs += Op2CBFP_InclAux

        cs += Op3Func
        cs += Op3Rst
        cs += Op3Link
        cs += Op3CBFP_Dly
        cs += Op3CBFP_InclAux

        cs += Op4Func
        cs += Op4Rst
        cs += Op4Link
        cs += Op4CBFP_Dly
        cs += Op4CBFP_InclAux

        ' Same complement-and-mask step as in calculate_checksum_X10, so an all-zero field set
        ' returns 65535.
        cs = Not cs And 65535
        Return cs
    End Function


    ''' <summary>
    ''' Writes two header lines, the 46 X10 field values one per line in checksum order, then the
    ''' checksum, giving a 49-line text file.
    ''' </summary>
    Public Function save_file_X10() As Integer
        'return 1 saved sucesfully
        'return 2 canceled
        'return 0 failed

        Dim sw As System.IO.StreamWriter = Nothing
        ' A new dialog starts with an empty FileName, which is what the cancel check below relies
        ' on.
        Dim sfd As New SaveFileDialog

        sfd.Filter = "Setting Files (*.dat)|*.dat"
        sfd.RestoreDirectory = True
        sfd.Title = "Save Setting File"
        ' The dialog result is not read; cancelling leaves FileName empty, and that alone selects
        ' the return value 2.
        sfd.ShowDialog()
        If sfd.FileName <> "" Then
            Try
                ' Passing False opens the file for overwrite, so an existing file at that path is
                ' replaced rather than appended to.
                sw = My.Computer.FileSystem.OpenTextFileWriter(sfd.FileName, False)
                ' The two fixed header lines come before any value, so field values start on the
                ' third line.
                sw.WriteLine("AlvaRex V1.0 Setting File")
                sw.WriteLine("Please do not modify this file!")
                ' Each WriteLine writes the value's text form, one field per line; the order here
                ' must stay in step with calculate_checksum_X10 and with anything that reads the
                ' file back.
                sw.WriteLine(Freq)
                sw.WriteLine(Current)
                sw.WriteLine(SynTime)
                sw.WriteLine(DateFormat)
                sw.WriteLine(TimeFormat)
                sw.WriteLine(ChangeGrp)
                sw.WriteLine(SettingGrp)
                sw.WriteLine(LCDOnTime)
                sw.WriteLine(LCDBrightness)
                sw.WriteLine(RstScroll)
                sw.WriteLine(LeakageYesNo_G1_P1)
                sw.WriteLine(InTripReset_G1_P1)
                sw.WriteLine(Sensitivity_G1_P1)
                sw.WriteLine(TimeDelay_G1_P1)
                sw.WriteLine(Alarm_G1_P1)
                sw.WriteLine(AlarmReset_G1_P1)
                sw.WriteLine(AlarmThreshold_G1_P1)
                sw.WriteLine(LeakageYesNo_G1_P2)
                sw.WriteLine(InTripReset_G1_P2)
                sw.WriteLine(Sensitivity_G1_P2)
                sw.WriteLine(TimeDelay_G1_P2)
                sw.WriteLine(Alarm_G1_P2)
                sw.WriteLine(AlarmReset_G1_P2)
                sw.WriteLine(AlarmThreshold_G1_P2)

                sw.WriteLine(LeakageYesNo_G2_P1)
                sw.WriteLine(InTripReset_G2_P1)
                sw.WriteLine(Sensitivity_G2_P1)
                sw.WriteLine(TimeDelay_G2_P1)
                sw.WriteLine(Alarm_G2_P1)
                sw.WriteLine(AlarmReset_G2_P1)
                sw.WriteLine(AlarmThreshold_G2_P1)
                sw.WriteLine(LeakageYesNo_G2_P2)
                sw.WriteLine(InTripReset_G2_P2)
                sw.WriteLine(Sensitivity_G2_P2)
                sw.WriteLine(TimeDelay_G2_P2)
                sw.WriteLine(Alarm_G2_P2)
                sw.WriteLine(AlarmReset_G2_P2)
                sw.WriteLine(AlarmThreshold_G2_P2)

                sw.WriteLine(Ip1Func)
                sw.WriteLine(Ip1Rst)
                sw.WriteLine(Ip1AuxTimer)

                sw.WriteLine(RelayFunc1)
                sw.WriteLine(RelayTripElement1)

                sw.WriteLine(RelayFunc2)
                sw.WriteLine(RelayTripStatus2)
                sw.WriteLine(RelayAlarmStatus2)


                ' The checksum is computed from the fields as they are now, which are the same
                ' values just written above, and becomes the last line.
                sw.WriteLine(calculate_checksum_X10)
                ' Closing flushes the buffered lines to disk; reaching Return 1 means every write
                ' and the close completed without an exception.
                sw.Close()
                Return 1
            Catch ex As Exception
                ' Chr(13) puts the exception text on its own line in the message box.
                MsgBox("File cannot be saved!" & Chr(13) & ex.Message, MsgBoxStyle.Exclamation)
                ' sw stays Nothing when the file could not be opened, so Close is attempted only
                ' when a writer exists.
                If sw IsNot Nothing Then
                    Try
                        ' Any error from this second Close is swallowed so that the first failure,
                        ' already shown to the user, decides the outcome.
                        sw.Close()
                    Catch
                    End Try
                End If
                ' Lines already written before the failure are not removed from the file.
                Return 0
            End Try
        Else
            ' Reached only when no file name was chosen, with nothing written.
            Return 2
        End If
    End Function

End Module
