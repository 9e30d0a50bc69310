' Moves relay settings between module-wide variables and .dat files, and reads and writes the
' registry values for serial settings and passwords. A settings file holds two header lines, then
' one number per line, then a 16-bit checksum line. Each loader reads the file twice. The first
' pass parses every value into buffer1 and checks the sum. The second pass assigns the variables
' only when the sum matches, so a damaged file changes nothing. Stored passwords are PBKDF2
' strings made by HashPassword and checked by PasswordMatches, which still accepts a password
' saved as its own text.
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports System

Partial Module Global_Module

    ''' <summary>
    ''' Writes 102 values, one per line, in exactly the order load_file reads them back, with the
    ''' checksum after them. Returns 1 when saved, 0 after showing an error message, and 2 when no
    ''' file name was chosen.
    ''' </summary>
    Function save_file() As Integer
        Dim output As System.IO.StreamWriter = Nothing

        Dim savefilefile As New SaveFileDialog()
        savefilefile.Filter = "Setting Files (*.dat)|*.dat"
        savefilefile.RestoreDirectory = True
        savefilefile.Title = "Save Setting File"

        ' A cancelled dialog is recognized by the empty FileName tested next, not by the dialog
        ' result.
        savefilefile.ShowDialog()

        If savefilefile.FileName <> "" Then
            ' The writer below is opened with append set to False, so an existing file is replaced
            ' rather than extended.
            Try
                'Write Header
                output = My.Computer.FileSystem.OpenTextFileWriter(savefilefile.FileName, False)

                ' Both loaders discard these two lines without reading their text. The wording can
                ' change, but there must stay exactly two lines.
                output.WriteLine("AlvaRex V1.0 Setting File")
                output.WriteLine("Please do not modify this file!")

                ' Values are matched to variables by position only. Adding, removing or reordering
                ' a line here without the same change in load_file shifts every later setting and
                ' breaks the checksum.
                output.WriteLine(Freq)
                output.WriteLine(TimeWindow)
                output.WriteLine(LCTPri)
                output.WriteLine(ECTPri)
                output.WriteLine(SynTime)
                output.WriteLine(DateFormat)
                output.WriteLine(TimeFormat)
                output.WriteLine(ChangeGrp)
                output.WriteLine(SettingGrp)
                output.WriteLine(LCDOnTime)
                output.WriteLine(LCDBrightness)
                output.WriteLine(RstScroll)

                output.WriteLine(DmdYesNo)
                output.WriteLine(IdmdThreshold)
                output.WriteLine(tIdmdDly)
                output.WriteLine(CLPULevel)
                output.WriteLine(CLPUDelay)
                output.WriteLine(CLPUElement)

                output.WriteLine(ILowYesNo_G1)
                output.WriteLine(ILowThreshold_G1)
                output.WriteLine(ILowDlyType_G1)
                output.WriteLine(ILowIDMTCurve_G1)
                output.WriteLine(ILowTms_G1)
                output.WriteLine(ILowDly_G1)
                output.WriteLine(IHighYesNo_G1)
                output.WriteLine(IHighThreshold_G1)
                output.WriteLine(IHighDly_G1)
                output.WriteLine(IxHighYesNo_G1)
                output.WriteLine(IxHighSample_G1)
                output.WriteLine(IxHighThreshold_G1)
                output.WriteLine(IxHighDly_G1)
                output.WriteLine(EFLowYesNo_G1)
                output.WriteLine(EFLowThreshold_G1)
                output.WriteLine(EFLowDlyType_G1)
                output.WriteLine(EFLowIDMTCurve_G1)
                output.WriteLine(EFLowTms_G1)
                output.WriteLine(EFLowDly_G1)
                output.WriteLine(EFHighYesNo_G1)
                output.WriteLine(EFHighThreshold_G1)
                output.WriteLine(EFHighDly_G1)
                output.WriteLine(ThmlYesNo_G1)
                output.WriteLine(ThmlThreshold_G1)
                output.WriteLine(Thml_T_G1)
                output.WriteLine(Thml_k_G1)
                output.WriteLine(Thml_Trip_G1)
                output.WriteLine(Thml_Alrm_G1)

                output.WriteLine(ILowYesNo_G2)
                output.WriteLine(ILowThreshold_G2)
                output.WriteLine(ILowDlyType_G2)
                output.WriteLine(ILowIDMTCurve_G2)
                output.WriteLine(ILowTms_G2)
                output.WriteLine(ILowDly_G2)
                output.WriteLine(IHighYesNo_G2)
                output.WriteLine(IHighThreshold_G2)
                output.WriteLine(IHighDly_G2)
                output.WriteLine(IxHighYesNo_G2)
                output.WriteLine(IxHighSample_G2)
                output.WriteLine(IxHighThreshold_G2)
                output.WriteLine(IxHighDly_G2)
                output.WriteLine(EFLowYesNo_G2)
                output.WriteLine(EFLowThreshold_G2)
                output.WriteLine(EFLowDlyType_G2)
                output.WriteLine(EFLowIDMTCurve_G2)
                output.WriteLine(EFLowTms_G2)
                output.WriteLine(EFLowDly_G2)
                output.WriteLine(EFHighYesNo_G2)
                output.WriteLine(EFHighThreshold_G2)
                output.WriteLine(EFHighDly_G2)
                output.WriteLine(ThmlYesNo_G2)
                output.WriteLine(ThmlThreshold_G2)
                output.WriteLine(Thml_T_G2)
                output.WriteLine(Thml_k_G2)
                output.WriteLine(Thml_Trip_G2)
                output.WriteLine(Thml_Alrm_G2)

                output.WriteLine(Ip1Func) 'GPI1
                output.WriteLine(Ip1AuxTimer)
                output.WriteLine(Ip1TCSDly)
                output.WriteLine(Ip1Rst)
                output.WriteLine(Ip1Blk)

                output.WriteLine(Ip2Func)  'GPI2
                output.WriteLine(Ip2AuxTimer)
                output.WriteLine(Ip2TCSDly)
                output.WriteLine(Ip2Rst)
                output.WriteLine(Ip2Blk)

                output.WriteLine(IRFYesNo)
                output.WriteLine(Op1Rst)
                output.WriteLine(Op1Link)

                output.WriteLine(Op2Func)  'GPO2
                output.WriteLine(Op2Rst)
                output.WriteLine(Op2Link)

                output.WriteLine(Op2CBFP_Dly)
                output.WriteLine(Op2CBFP_InclAux)

                output.WriteLine(Op3Func)  'GPO3
                output.WriteLine(Op3Rst)
                output.WriteLine(Op3Link)

                output.WriteLine(Op3CBFP_Dly)
                output.WriteLine(Op3CBFP_InclAux)

                output.WriteLine(Op4Func)  'GPO4
                output.WriteLine(Op4Rst)
                output.WriteLine(Op4Link)

                output.WriteLine(Op4CBFP_Dly)
                output.WriteLine(Op4CBFP_InclAux)

                ' load_file accepts the file only when this number equals the low 16 bits of the
                ' bitwise NOT of the sum of the 102 values above. calculate_checksum must
                ' therefore give that same figure.
                output.WriteLine(CInt(calculate_checksum()))

                ' Close flushes the text to disk, and 1 is returned only after it succeeds, so a
                ' write failure still lands in the Catch.
                output.Close()

                Return 1

            Catch ex As Exception
                ' Chr(13) puts the exception text on its own line in the message box.
                MsgBox("File cannot be saved!" & Chr(13) & ex.Message, MsgBoxStyle.Exclamation)
                ' output is Nothing when opening the file failed. An error while closing is
                ' swallowed so that the message and the 0 result stand.
                If output IsNot Nothing Then
                    Try
                        output.Close()
                    Catch
                    End Try
                End If
                Return 0
            End Try
        Else
            Return 2 'cancel
        End If
    End Function

    ''' <summary>
    ''' Reads the layout written by save_file_X10: 46 values, checked the same way as load_file.
    ''' Returns 1 when loaded, 0 on a bad checksum or read error (a message is shown), and 2 when
    ''' cancelled.
    ''' </summary>
    Function load_file_X10() As Integer

        ' Declared outside the Try so that the Finally block can release it whichever step fails.
        Dim fileReader As System.IO.StreamReader = Nothing

        Dim openfilefile As New OpenFileDialog()
        Dim checksum_recover As UInteger
        Dim checksum_calculate As UInteger
        openfilefile.Filter = "Setting Files (*.dat)|*.dat"
        openfilefile.RestoreDirectory = True
        openfilefile.Title = "Load Setting File"

        openfilefile.ShowDialog()

        If openfilefile.FileName <> "" Then
            'read file
            Try
                fileReader = My.Computer.FileSystem.OpenTextFileReader(openfilefile.FileName)
                ' The two header lines are skipped unread.
                fileReader.ReadLine()
                fileReader.ReadLine()
                ' save_file_X10 writes 46 values before its checksum, so buffer1 needs at least 46
                ' slots here.
                For i As Integer = 0 To 45
                    ' This pass only parses and buffers, and no setting is touched yet. A line
                    ' that is not a non-negative whole number makes CUInt throw, which leads to
                    ' "Cannot read file".
                    buffer1(i) = CUInt(fileReader.ReadLine)
                Next
                ' The checksum is taken from the line right after the 46th value. A file with a
                ' longer layout, such as the one save_file writes, has one of its setting values
                ' read here in the checksum's place.
                checksum_recover = CUInt(fileReader.ReadLine)

                ' The file is closed before checking, and the second pass reopens it from the
                ' start.
                fileReader.Close()
                'calculate checksum
                checksum_calculate = 0
                ' Sums all 46 buffered values in a UInteger.
                For i As Integer = 0 To 45
                    checksum_calculate = checksum_calculate + buffer1(i)
                Next

                ' Worked example: if the values sum to 300 (&H12C), Not gives &HFFFFFED3, and the
                ' mask below leaves &HFED3, which is 65235.
                checksum_calculate = Not (checksum_calculate)
                checksum_calculate = checksum_calculate And &HFFFF


                ' Only a match lets the settings be overwritten. Otherwise every module variable
                ' keeps its earlier value.
                If checksum_recover = checksum_calculate Then
                    'jika checksum ok, write to variable
                    fileReader = My.Computer.FileSystem.OpenTextFileReader(openfilefile.FileName)
                    ' The second pass starts at the top again, so the same two header lines are
                    ' skipped before the values are assigned.
                    fileReader.ReadLine()
                    fileReader.ReadLine()

                    ' These are the same module variables that load_file fills. In this layout
                    ' Current follows Freq, where load_file's layout has TimeWindow, LCTPri and
                    ' ECTPri.
                    Freq = CUInt(fileReader.ReadLine)
                    Current = CUInt(fileReader.ReadLine)
                    SynTime = CUInt(fileReader.ReadLine)
                    DateFormat = CUInt(fileReader.ReadLine)
                    TimeFormat = CUInt(fileReader.ReadLine)
                    ChangeGrp = CUInt(fileReader.ReadLine)
                    SettingGrp = CUInt(fileReader.ReadLine)
                    LCDOnTime = CUInt(fileReader.ReadLine)
                    LCDBrightness = CUInt(fileReader.ReadLine)
                    RstScroll = CUInt(fileReader.ReadLine)

                    LeakageYesNo_G1_P1 = CUInt(fileReader.ReadLine)
                    InTripReset_G1_P1 = CUInt(fileReader.ReadLine)
                    Sensitivity_G1_P1 = CUInt(fileReader.ReadLine)
                    TimeDelay_G1_P1 = CUInt(fileReader.ReadLine)
                    Alarm_G1_P1 = CUInt(fileReader.ReadLine)
                    AlarmReset_G1_P1 = CUInt(fileReader.ReadLine)
                    AlarmThreshold_G1_P1 = CUInt(fileReader.ReadLine)

                    LeakageYesNo_G1_P2 = CUInt(fileReader.ReadLine)
                    InTripReset_G1_P2 = CUInt(fileReader.ReadLine)
                    Sensitivity_G1_P2 = CUInt(fileReader.ReadLine)
                    TimeDelay_G1_P2 = CUInt(fileReader.ReadLine)
                    Alarm_G1_P2 = CUInt(fileReader.ReadLine)
                    AlarmReset_G1_P2 = CUInt(fileReader.ReadLine)
                    AlarmThreshold_G1_P2 = CUInt(fileReader.ReadLine)

                    LeakageYesNo_G2_P1 = CUInt(fileReader.ReadLine)
                    InTripReset_G2_P1 = CUInt(fileReader.ReadLine)
                    Sensitivity_G2_P1 = CUInt(fileReader.ReadLine)
                    TimeDelay_G2_P1 = CUInt(fileReader.ReadLine)
                    Alarm_G2_P1 = CUInt(fileReader.ReadLine)
                    AlarmReset_G2_P1 = CUInt(fileReader.ReadLine)
                    AlarmThreshold_G2_P1 = CUInt(fileReader.ReadLine)

                    LeakageYesNo_G2_P2 = CUInt(fileReader.ReadLine)
                    InTripReset_G2_P2 = CUInt(fileReader.ReadLine)
                    Sensitivity_G2_P2 = CUInt(fileReader.ReadLine)
                    TimeDelay_G2_P2 = CUInt(fileReader.ReadLine)
                    Alarm_G2_P2 = CUInt(fileReader.ReadLine)
                    AlarmReset_G2_P2 = CUInt(fileReader.ReadLine)
                    AlarmThreshold_G2_P2 = CUInt(fileReader.ReadLine)

                    ' Here Ip1Rst comes before Ip1AuxTimer, the reverse of load_file's order for
                    ' these shared variables.
                    Ip1Func = CUInt(fileReader.ReadLine)
                    Ip1Rst = CUInt(fileReader.ReadLine)
                    Ip1AuxTimer = CUInt(fileReader.ReadLine)

                    RelayFunc1 = CUInt(fileReader.ReadLine)
                    RelayTripElement1 = CUInt(fileReader.ReadLine)
                    RelayFunc2 = CUInt(fileReader.ReadLine)
                    RelayTripStatus2 = CUInt(fileReader.ReadLine)
                    RelayAlarmStatus2 = CUInt(fileReader.ReadLine)

                    fileReader.Close()

                    Return 1
                Else
                    ' A separate message from the Catch lets the user tell a file whose numbers
                    ' don't add up from one that could not be opened or parsed.
                    MsgBox("File Error", MsgBoxStyle.Exclamation)
                    Return 0
                End If

            Catch ex As Exception
                MsgBox("Cannot read file", MsgBoxStyle.Exclamation)
                Return 0
            Finally
                ' Runs after each Return above as well, so the reader is released on every path
                ' out of the Try.
                If fileReader IsNot Nothing Then fileReader.Close()

            End Try

        Else
            Return 2 'cancel
        End If
    End Function

    ''' <summary>
    ''' Loads the 102-value layout that save_file writes, with the same two-pass checksum check as
    ''' load_file_X10, and returns 1, 0 or 2 in the same way. buffer1 must have at least 102 slots.
    ''' </summary>
    Function load_file() As Integer

        Dim fileReader As System.IO.StreamReader = Nothing

        Dim openfilefile As New OpenFileDialog()
        Dim checksum_recover As UInteger
        Dim checksum_calculate As UInteger
        openfilefile.Filter = "Setting Files (*.dat)|*.dat"
        openfilefile.RestoreDirectory = True
        openfilefile.Title = "Load Setting File"

        openfilefile.ShowDialog()

        If openfilefile.FileName <> "" Then
            'read file
            Try
                fileReader = My.Computer.FileSystem.OpenTextFileReader(openfilefile.FileName)
                fileReader.ReadLine()
                fileReader.ReadLine()
                ' Reads 102 values, indexes 0 through 101, which is exactly the number of values
                ' save_file writes before its checksum.
                For i As Integer = 0 To 101
                    buffer1(i) = CUInt(fileReader.ReadLine)
                Next
                ' The line after the 102nd value is the checksum that save_file writes last.
                checksum_recover = CUInt(fileReader.ReadLine)

                fileReader.Close()
                'calculate checksum
                checksum_calculate = 0
                ' Same rule as in load_file_X10: sum, bitwise NOT, then keep the low 16 bits.
                For i As Integer = 0 To 101
                    checksum_calculate = checksum_calculate + buffer1(i)
                Next

                checksum_calculate = Not (checksum_calculate)
                checksum_calculate = checksum_calculate And &HFFFF


                ' The settings are assigned only on a match, so a file edited by hand without
                ' updating its last line is refused whole.
                If checksum_recover = checksum_calculate Then
                    'jika checksum ok, write to variable
                    fileReader = My.Computer.FileSystem.OpenTextFileReader(openfilefile.FileName)
                    ' The file is reopened from the start, so the header lines must be skipped
                    ' again before the first value.
                    fileReader.ReadLine()
                    fileReader.ReadLine()
                    ' The order from here to Op4CBFP_InclAux mirrors save_file line for line. Both
                    ' must change together.
                    Freq = CUInt(fileReader.ReadLine)
                    TimeWindow = CUInt(fileReader.ReadLine)
                    LCTPri = CUInt(fileReader.ReadLine)
                    ECTPri = CUInt(fileReader.ReadLine)
                    SynTime = CUInt(fileReader.ReadLine)
                    DateFormat = CUInt(fileReader.ReadLine)
                    TimeFormat = CUInt(fileReader.ReadLine)
                    ChangeGrp = CUInt(fileReader.ReadLine)
                    SettingGrp = CUInt(fileReader.ReadLine)
                    LCDOnTime = CUInt(fileReader.ReadLine)
                    LCDBrightness = CUInt(fileReader.ReadLine)
                    RstScroll = CUInt(fileReader.ReadLine)
                    DmdYesNo = CUInt(fileReader.ReadLine)
                    IdmdThreshold = CUInt(fileReader.ReadLine)
                    tIdmdDly = CUInt(fileReader.ReadLine)
                    CLPULevel = CUInt(fileReader.ReadLine)
                    CLPUDelay = CUInt(fileReader.ReadLine)
                    CLPUElement = CUInt(fileReader.ReadLine)

                    ILowYesNo_G1 = CUInt(fileReader.ReadLine)
                    ILowThreshold_G1 = CUInt(fileReader.ReadLine)
                    ILowDlyType_G1 = CUInt(fileReader.ReadLine)
                    ILowIDMTCurve_G1 = CUInt(fileReader.ReadLine)
                    ILowTms_G1 = CUInt(fileReader.ReadLine)
                    ILowDly_G1 = CUInt(fileReader.ReadLine)
                    IHighYesNo_G1 = CUInt(fileReader.ReadLine)
                    IHighThreshold_G1 = CUInt(fileReader.ReadLine)
                    IHighDly_G1 = CUInt(fileReader.ReadLine)
                    IxHighYesNo_G1 = CUInt(fileReader.ReadLine)
                    IxHighSample_G1 = CUInt(fileReader.ReadLine)
                    IxHighThreshold_G1 = CUInt(fileReader.ReadLine)
                    IxHighDly_G1 = CUInt(fileReader.ReadLine)
                    EFLowYesNo_G1 = CUInt(fileReader.ReadLine)
                    EFLowThreshold_G1 = CUInt(fileReader.ReadLine)
                    EFLowDlyType_G1 = CUInt(fileReader.ReadLine)
                    EFLowIDMTCurve_G1 = CUInt(fileReader.ReadLine)
                    EFLowTms_G1 = CUInt(fileReader.ReadLine)
                    EFLowDly_G1 = CUInt(fileReader.ReadLine)
                    EFHighYesNo_G1 = CUInt(fileReader.ReadLine)
                    EFHighThreshold_G1 = CUInt(fileReader.ReadLine)
                    EFHighDly_G1 = CUInt(fileReader.ReadLine)
                    ThmlYesNo_G1 = CUInt(fileReader.ReadLine)
                    ThmlThreshold_G1 = CUInt(fileReader.ReadLine)
                    Thml_T_G1 = CUInt(fileReader.ReadLine)
                    Thml_k_G1 = CUInt(fileReader.ReadLine)
                    Thml_Trip_G1 = CUInt(fileReader.ReadLine)
                    Thml_Alrm_G1 = CUInt(fileReader.ReadLine)

                    ILowYesNo_G2 = CUInt(fileReader.ReadLine)
                    ILowThreshold_G2 = CUInt(fileReader.ReadLine)
                    ILowDlyType_G2 = CUInt(fileReader.ReadLine)
                    ILowIDMTCurve_G2 = CUInt(fileReader.ReadLine)
                    ILowTms_G2 = CUInt(fileReader.ReadLine)
                    ILowDly_G2 = CUInt(fileReader.ReadLine)
                    IHighYesNo_G2 = CUInt(fileReader.ReadLine)
                    IHighThreshold_G2 = CUInt(fileReader.ReadLine)
                    IHighDly_G2 = CUInt(fileReader.ReadLine)
                    IxHighYesNo_G2 = CUInt(fileReader.ReadLine)
                    IxHighSample_G2 = CUInt(fileReader.ReadLine)
                    IxHighThreshold_G2 = CUInt(fileReader.ReadLine)
                    IxHighDly_G2 = CUInt(fileReader.ReadLine)
                    EFLowYesNo_G2 = CUInt(fileReader.ReadLine)
                    EFLowThreshold_G2 = CUInt(fileReader.ReadLine)
                    EFLowDlyType_G2 = CUInt(fileReader.ReadLine)
                    EFLowIDMTCurve_G2 = CUInt(fileReader.ReadLine)
                    EFLowTms_G2 = CUInt(fileReader.ReadLine)
                    EFLowDly_G2 = CUInt(fileReader.ReadLine)
                    EFHighYesNo_G2 = CUInt(fileReader.ReadLine)
                    EFHighThreshold_G2 = CUInt(fileReader.ReadLine)
                    EFHighDly_G2 = CUInt(fileReader.ReadLine)
                    ThmlYesNo_G2 = CUInt(fileReader.ReadLine)
                    ThmlThreshold_G2 = CUInt(fileReader.ReadLine)
                    Thml_T_G2 = CUInt(fileReader.ReadLine)
                    Thml_k_G2 = CUInt(fileReader.ReadLine)
                    Thml_Trip_G2 = CUInt(fileReader.ReadLine)
                    Thml_Alrm_G2 = CUInt(fileReader.ReadLine)

                    ' The input blocks follow the same order as save_file: Func, AuxTimer, TCSDly,
                    ' Rst, Blk.
                    Ip1Func = CUInt(fileReader.ReadLine)
                    Ip1AuxTimer = CUInt(fileReader.ReadLine)
                    Ip1TCSDly = CUInt(fileReader.ReadLine)
                    Ip1Rst = CUInt(fileReader.ReadLine)
                    Ip1Blk = CUInt(fileReader.ReadLine)

                    Ip2Func = CUInt(fileReader.ReadLine)
                    Ip2AuxTimer = CUInt(fileReader.ReadLine)
                    Ip2TCSDly = CUInt(fileReader.ReadLine)
                    Ip2Rst = CUInt(fileReader.ReadLine)
                    Ip2Blk = CUInt(fileReader.ReadLine)

                    IRFYesNo = CInt(fileReader.ReadLine)
                    Op1Rst = CUInt(fileReader.ReadLine)
                    Op1Link = CUInt(fileReader.ReadLine)

                    Op2Func = CUInt(fileReader.ReadLine)
                    Op2Rst = CUInt(fileReader.ReadLine)
                    Op2Link = CUInt(fileReader.ReadLine)

                    Op2CBFP_Dly = CUInt(fileReader.ReadLine)
                    Op2CBFP_InclAux = CUInt(fileReader.ReadLine)

                    Op3Func = CUInt(fileReader.ReadLine)
                    Op3Rst = CUInt(fileReader.ReadLine)
                    Op3Link = CUInt(fileReader.ReadLine)

                    Op3CBFP_Dly = CUInt(fileReader.ReadLine)
                    Op3CBFP_InclAux = CUInt(fileReader.ReadLine)

                    Op4Func = CUInt(fileReader.ReadLine)
                    Op4Rst = CUInt(fileReader.ReadLine)
                    Op4Link = CUInt(fileReader.ReadLine)

                    Op4CBFP_Dly = CUInt(fileReader.ReadLine)
                    Op4CBFP_InclAux = CUInt(fileReader.ReadLine)


                    ' The Finally block also calls Close on this reader after the Return.
                    fileReader.Close()

                    Return 1
                Else
                    MsgBox("File Error", MsgBoxStyle.Exclamation)
                    Return 0
                End If

            Catch ex As Exception
                ' Any parse or I/O failure, including a file with fewer lines than expected, ends
                ' here with 0.
                MsgBox("Cannot read file", MsgBoxStyle.Exclamation)
                Return 0
            Finally
                If fileReader IsNot Nothing Then fileReader.Close()

            End Try

        Else
            Return 2 'cancel
        End If
    End Function


    ''' <summary>
    ''' Sets one value under a subkey of the given hive and creates the subkey if it is missing.
    ''' Returns True on success and False on any exception, without showing a message.
    ''' </summary>
    Public Function WriteToRegistry(ByVal ParentKeyHive As RegistryHive, _
    ByVal SubKeyName As String, _
    ByVal ValueName As String, _
    ByVal Value As Object) As Boolean

        Dim objRegParentKey As RegistryKey
        Dim objRegSubKey As RegistryKey = Nothing

        Try
            ' A hive value not listed here leaves objRegParentKey unset, so the OpenSubKey call
            ' below throws and the function returns False.
            Select Case ParentKeyHive
                Case RegistryHive.ClassesRoot
                    objRegParentKey = Registry.ClassesRoot
                Case RegistryHive.CurrentConfig
                    objRegParentKey = Registry.CurrentConfig
                Case RegistryHive.CurrentUser
                    objRegParentKey = Registry.CurrentUser
                Case RegistryHive.DynData
                    objRegParentKey = Registry.DynData
                Case RegistryHive.LocalMachine
                    objRegParentKey = Registry.LocalMachine
                Case RegistryHive.PerformanceData
                    objRegParentKey = Registry.PerformanceData
                Case RegistryHive.Users
                    objRegParentKey = Registry.Users
            End Select

            ' The key is opened writable (True) because SetValue fails on a key opened read-only.
            objRegSubKey = objRegParentKey.OpenSubKey(SubKeyName, True)

            ' CreateSubKey builds any missing keys along the path and returns the last one
            ' writable.
            If objRegSubKey Is Nothing Then
                objRegSubKey = objRegParentKey.CreateSubKey(SubKeyName)
            End If

            ' The registry value kind follows the .NET type of Value: an Integer is stored as a
            ' DWORD, a String as a string and a Byte() as binary.
            objRegSubKey.SetValue(ValueName, Value)
            WriteToRegistry = True
        Catch ex As Exception
            ' The failure is only reported through the False result. The caller decides whether to
            ' warn the user.
            WriteToRegistry = False
        Finally
            ' Only the subkey is closed. The root keys come from Registry's shared fields.
            If objRegSubKey IsNot Nothing Then objRegSubKey.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads the serial settings that Frm_comm_setting saves under HKCU RegistryPath. A value that
    ''' is missing keeps its default: the first port found (or COM1), 9600 baud, no parity, one stop
    ''' bit and relay address 1.
    ''' </summary>
    Public Sub Read_Comm_setting()
        Dim ports() As String = System.IO.Ports.SerialPort.GetPortNames()
        Dim sk1 As RegistryKey

        If ports.Length > 0 Then
            CommPort = ports(0)
        Else
            CommPort = "COM1"
        End If
        ' BaudRate holds a position in BRATE, not a rate. Array.IndexOf gives -1 if BRATE holds no
        ' 9600.
        BaudRate = Array.IndexOf(BRATE, 9600)
        ' All defaults are set before the registry is read, so a missing key or a missing value
        ' leaves them in place.
        Parity = 0
        StopBit = 0
        RelayAddress = 1

        ' Opened read-only. The call returns Nothing when the key does not exist, and the whole If
        ' is then skipped.
        sk1 = Registry.CurrentUser.OpenSubKey(RegistryPath, False)
        If Not (sk1 Is Nothing) Then
            ' GetValue returns its second argument when the name is absent, so each setting falls
            ' back to its default on its own.
            CommPort = sk1.GetValue("CommPort", CommPort)
            BaudRate = sk1.GetValue("BaudRate", BaudRate)
            Parity = sk1.GetValue("Parity", Parity)
            StopBit = sk1.GetValue("StopBit", StopBit)
            RelayAddress = sk1.GetValue("RelayAddress", RelayAddress)
            sk1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns the admin password as PswdChange saves it, or "" when there is none: FrmMain_Load
    ''' then asks for no password.
    ''' </summary>
    Public Function read_password() As String
        ' A missing value gives the default "", and a Byte() value comes back as text through
        ' read_password_value.
        Return read_password_value("Build")
    End Function

    ''' <summary>
    ''' Loads User_Pswd_option and allow_remote_trip as PswdOption saves them, and returns the user
    ''' password as FrmPswdChangeUser saves it, or the text that turns user login off when
    ''' User_Pswd_option is 0.
    ''' </summary>
    Public Function read_user_password() As String
        ' The default here is 0 rather than "", so missing options read as a number. Both options
        ' are loaded before the early return below, so they are set even when user login is off.
        User_Pswd_option = read_password_value("Policy", 0)
        allow_remote_trip = read_password_value("Format", 0)
        ' With no saved option, User_Pswd_option is 0 and this branch is taken.
        If User_Pswd_option = 0 Then
            Return "User_Password_Is_Being_Disabled_:)"
        End If
        ' Reached only when the user password option is not 0.
        Return read_password_value("version")
    End Function

    ''' <summary>
    ''' Reads one value of the key where the passwords and their options are kept. A password is
    ''' kept as bytes, a character a byte, and comes back as text; a missing value gives DefaultValue.
    ''' </summary>
    Private Function read_password_value(ByVal ValueName As String, Optional ByVal DefaultValue As Object = "") As Object
        Dim sk1 As RegistryKey = Nothing
        Dim value As Object = DefaultValue
        Dim text As String = ""

        Try
            ' Every password value and option is read from this one fixed key under HKCU, opened
            ' read-only. When the key is absent, value keeps DefaultValue.
            sk1 = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\.NETFramework\Security", False)
            If Not (sk1 Is Nothing) Then
                ' A missing name yields DefaultValue, so an absent value and an absent key give
                ' the same result.
                value = sk1.GetValue(ValueName, DefaultValue)
                sk1.Close()
            End If
        Catch ex As Exception
            ' Any failure while opening or reading, such as denied access, falls back to the
            ' default instead of reaching the caller.
            value = DefaultValue
        End Try

        ' A binary registry value arrives as Byte(). Each byte becomes one character, so bytes 65
        ' and 66 give "AB". Strings and numbers are returned unchanged.
        If TypeOf value Is Byte() Then
            For Each b As Byte In value
                text = text & Chr(b)
            Next
            Return text
        End If
        Return value
    End Function

    ''' <summary>
    ''' The form a password is saved in: a salted PBKDF2 (SHA-256) hash, written as
    ''' "PBKDF2$salt$hash" in Base64, so the registry holds no password text. A new salt is made
    ''' when none is given. Nothing, from a prompt closed unanswered, hashes as "", as it compared.
    ''' </summary>
    Public Function HashPassword(ByVal text As String, Optional ByVal salt() As Byte = Nothing) As String
        ' No salt means a new password is being saved. A given salt means a keyed password is
        ' being checked against a stored hash.
        If salt Is Nothing Then
            salt = New Byte(15) {}
            ' Sixteen bytes from a cryptographic generator, so saving the same password twice
            ' gives two different strings.
            Using random As New RNGCryptoServiceProvider()
                random.GetBytes(salt)
            End Using
        End If
        ' Runs 10000 iterations of PBKDF2 with SHA-256. The same text and salt always give the
        ' same 32 bytes.
        Using kdf As New Rfc2898DeriveBytes(text & "", salt, 10000, HashAlgorithmName.SHA256)
            ' Base64 of the 16-byte salt is 24 characters and of the 32-byte hash 44 characters,
            ' and neither contains "$". The result is 76 characters and splits into exactly three
            ' parts, which PasswordMatches relies on.
            Return "PBKDF2$" & Convert.ToBase64String(salt) & "$" & Convert.ToBase64String(kdf.GetBytes(32))
        End Using
    End Function

    ''' <summary>
    ''' Whether the keyed text is the password saved as stored. A password saved as its own text,
    ''' before passwords were hashed, still compares as text.
    ''' </summary>
    Public Function PasswordMatches(ByVal keyed As String, ByVal stored As String) As Boolean
        ' Appending "" turns a Nothing stored value into "", so Split has a string to work on.
        Dim parts() As String = (stored & "").Split("$"c)
        ' Anything other than three "$"-separated parts headed PBKDF2 is treated as a plain-text
        ' password. For example, "abc" splits into one part and is compared with the keyed text
        ' directly.
        If parts.Length <> 3 OrElse parts(0) <> "PBKDF2" Then Return keyed = stored
        ' Hashing the keyed text with the salt taken from the stored string repeats the same
        ' derivation, so equal strings mean the same password. A second part that is not valid
        ' Base64 makes FromBase64String throw, and this function does not catch it.
        Return HashPassword(keyed, Convert.FromBase64String(parts(1))) = stored
    End Function


End Module
