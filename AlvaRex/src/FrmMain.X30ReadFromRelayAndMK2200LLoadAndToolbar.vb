' Reads X30-family relay settings over the serial port in seven block requests, fills the option
' lists of the MK2200L settings page, and switches toolbar and write buttons between a status view
' and a configuration view. A relay read checks the model first, then requests each block in turn,
' retrying each up to six times, and updates the form controls only after every block has
' succeeded. Loading the MK2200L page restores the auto-update preference from the registry,
' refills the option lists, applies access restrictions and then reads from the relay. An
' access_level of 1 disables the write buttons of whichever relay page is visible.
Imports Janus.Windows.GridEX.EditControls
Imports Microsoft.Win32
Imports System.xml.Serialization
Imports System.IO.Ports
Imports Microsoft
Imports System.Net.Mail
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Sub to read parameters from the X30 relay
    Private Sub ReadSettingFromRelay_X30()
        ' Set from check_model_X30: 1 means the expected relay, 2 means a different relay, and any
        ' other value is retried.
        Dim relayModel As Integer
        ' Despite its name, 1 here marks a wrong relay model; it selects the error text shown at
        ' SendOK0.
        Dim relayModelOK As Integer = 0
        Dim loopcount As Integer
        Dim cmdArray() As Byte
        Dim ret As Boolean
        Dim reply As Integer

        ' If the port does not open, control jumps straight to SendOK0, which still resets the
        ' cursor and calls Enable_buttons_X30 even though the buttons were never disabled.
        ret = OpenSerialPort()
        If ret = False Then GoTo SendOK0

        ' Cleared before any request is sent, so each read starts its failure count from zero.
        FailCount = 0

        ' The wait cursor and the disabled buttons stay in place until one of the two exits below
        ' restores them.
        Me.Cursor = Cursors.WaitCursor
        'This sub used for X30/X31
        Disble_buttons_X30()
        StopAutoUpdate()
        'First check the Relay Model
        'Eliminates chances of mixing up different relay type settings
        ret = False
        ' Up to six model checks (0 to 5). A result of 2 stops at once with relayModelOK = 1. If
        ' all six return something other than 1 or 2, ret stays False and the generic "Read Error"
        ' is shown.
        For loopcount = 0 To 5
            relayModel = check_model_X30()
            If relayModel = 1 Then
                ret = True
                relayModelOK = 0
                Exit For
            ElseIf relayModel = 2 Then
                relayModelOK = 1
                Exit For 'wrong relay model
            End If
        Next loopcount
        If ret = False Then GoTo SendOK0


        ' The model check has passed, so the status line now reports the read in progress.
        Show_Status1("Reading from Relay...", status_read_comm)

        ret = False
        ' Every block below follows the same pattern: build an eight-byte request, send it up to
        ' six times, and treat a reply of 1 as success. The first successful reply is passed to
        ' that block's Comm_to_Set_ routine and then checked by check_setting_limits_X30.
        For loopcount = 0 To 5
            ' A new array is built on every attempt, so each retry sends the same request bytes.
            ' Byte 0 is the relay address, byte 1 is 3 in all seven requests, and the last two
            ' bytes are left zero here.
            cmdArray = New Byte(7) {}
            cmdArray(0) = RelayAddress
            cmdArray(1) = 3
            cmdArray(2) = 2
            cmdArray(3) = 0
            cmdArray(4) = 0
            cmdArray(5) = 16
            cmdArray(6) = 0
            cmdArray(7) = 0

            reply = SendSerialData(cmdArray)
            If reply = 1 Then
                ret = True
                ' Only the first block passes the date and time controls, so it handles the relay
                ' clock fields together with the first part of the configuration.
                Comm_to_Set_Configuration1(ctrReadDate_X30, ctrReadTime_X30)
                check_setting_limits_X30()
                Exit For
            End If
        Next
        ' If a block fails after earlier ones succeeded, the earlier Comm_to_Set_ calls have
        ' already run and are not undone, but the Set_to_ calls at the end are skipped.
        If ret = False Then GoTo SendOK0

        'Second Read
        ret = False
        For loopcount = 0 To 5
            ' Same layout as the first request, with byte 3 changed to 32 and byte 5 to 3.
            cmdArray = New Byte(7) {}
            cmdArray(0) = RelayAddress
            cmdArray(1) = 3
            cmdArray(2) = 2
            cmdArray(3) = 32
            cmdArray(4) = 0
            cmdArray(5) = 3
            cmdArray(6) = 0
            cmdArray(7) = 0
            reply = SendSerialData(cmdArray)
            If reply = 1 Then
                ret = True
                ' The second configuration block is handed to the MK2200L routine, so the X30 and
                ' MK2200L pages share this step.
                Comm_to_Set_Configuration2_MK2200L()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If ret = False Then GoTo SendOK0

        'Third Read
        ret = False
        For loopcount = 0 To 5
            cmdArray = New Byte(7) {}
            cmdArray(0) = RelayAddress
            cmdArray(1) = 3
            cmdArray(2) = 2
            cmdArray(3) = 48
            cmdArray(4) = 0
            cmdArray(5) = 3
            cmdArray(6) = 0
            cmdArray(7) = 0
            reply = SendSerialData(cmdArray)
            If reply = 1 Then
                ret = True
                Comm_to_Set_Configuration3()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If ret = False Then GoTo SendOK0

        'Fourth Read
        ret = False
        For loopcount = 0 To 5
            ' The two protection group requests differ from the configuration ones in byte 2 (3
            ' and then 4) and both use 67 in byte 5.
            cmdArray = New Byte(7) {}
            cmdArray(0) = RelayAddress
            cmdArray(1) = 3
            cmdArray(2) = 3
            cmdArray(3) = 0
            cmdArray(4) = 0
            cmdArray(5) = 67
            cmdArray(6) = 0
            cmdArray(7) = 0
            reply = SendSerialData(cmdArray)
            If reply = 1 Then
                ret = True
                Comm_to_Set_ProtectionG1_X30()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If ret = False Then GoTo SendOK0

        'Fifth
        ret = False
        For loopcount = 0 To 5
            cmdArray = New Byte(7) {}
            cmdArray(0) = RelayAddress
            cmdArray(1) = 3
            cmdArray(2) = 4
            cmdArray(3) = 0
            cmdArray(4) = 0
            cmdArray(5) = 67
            cmdArray(6) = 0
            cmdArray(7) = 0
            reply = SendSerialData(cmdArray)
            If reply = 1 Then
                ret = True
                Comm_to_Set_ProtectionG2_X30()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If ret = False Then GoTo SendOK0

        'Sixth
        ret = False
        For loopcount = 0 To 5
            ' The input block uses byte 3 = 64 and byte 5 = 10. The output block that follows uses
            ' byte 3 = 112 and byte 5 = 20.
            cmdArray = New Byte(7) {}
            cmdArray(0) = RelayAddress
            cmdArray(1) = 3
            cmdArray(2) = 2
            cmdArray(3) = 64
            cmdArray(4) = 0
            cmdArray(5) = 10
            cmdArray(6) = 0
            cmdArray(7) = 0
            reply = SendSerialData(cmdArray)
            If reply = 1 Then
                ret = True
                Comm_to_Set_Input()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If ret = False Then GoTo SendOK0

        'Seventh
        ret = False
        For loopcount = 0 To 5
            cmdArray = New Byte(7) {}
            cmdArray(0) = RelayAddress
            cmdArray(1) = 3
            cmdArray(2) = 2
            cmdArray(3) = 112
            cmdArray(4) = 0
            cmdArray(5) = 20
            cmdArray(6) = 0
            cmdArray(7) = 0
            reply = SendSerialData(cmdArray)
            If reply = 1 Then
                ret = True
                Comm_to_Set_Output()
                check_setting_limits_X30()
                Exit For
            End If
        Next
        If ret = False Then GoTo SendOK0

        ' Reached only when all seven blocks have succeeded. Every page section is then refreshed
        ' together, so the controls never show a partly read relay.
        Set_to_Configuration_X30()
        Set_to_Protection_G1_X30()
        Set_to_Protection_G2_X30()
        Set_to_Input_X30()
        Set_to_Output_X30()
        Show_Status1("Read OK", status_read_comm)

        Me.Cursor = Cursors.Default
        Enable_buttons_X30()
        ' Exit Sub keeps the success path from falling into the error handler below.
        Exit Sub

' Shared exit for every failure: a port that does not open, a failed model check, or a block that
' gets no reply of 1 in six attempts.
SendOK0:
        ' A relay of the wrong model is reported separately, so the user can tell a model mismatch
        ' from a communication failure.
        If relayModelOK = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Read Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default

        Enable_buttons_X30()
    End Sub

    ''' <summary>
    ''' Empties the X10 option lists so that a later fill starts from nothing; adding items to a
    ''' list that is already filled would repeat each entry, for example "50", "60", "50", "60".
    ''' </summary>
    Private Sub clearAllItems_X10()
        ctrFreq_X10.Items.Clear()
        ctrCurr_X10.Items.Clear()
        ctrDateFormat_X10.Items.Clear()
        ctrTimeFormat_X10.Items.Clear()
        ctrChangeGrp_X10.Items.Clear()
        ctrSettingGrp_X10.Items.Clear()
        ctrLCDBrightness_X10.Items.Clear()
        ctrRstScroll_X10.Items.Clear()
        ctrIp1Func_X10.Items.Clear()
        ctrIp1Type_X10.Items.Clear()
        ctrRly1Func_X10.Items.Clear()
        ctrRly2Func_X10.Items.Clear()
        ctrRly1FuncLogic_X10.Items.Clear()
        ctrRly2FuncLogic_X10.Items.Clear()
    End Sub

    ''' <summary>
    ''' Same purpose for the X20 page, which clears its earth-fault curve lists for both groups and
    ''' the Op1 and Op2 reset lists.
    ''' </summary>
    Private Sub clearAllItems_X20()
        ctrFreq_X20.Items.Clear()
        ctrDateFormat_X20.Items.Clear()
        ctrTimeFormat_X20.Items.Clear()
        ctrChangeGrp_X20.Items.Clear()
        ctrSettingGrp_X20.Items.Clear()
        ctrLCDBrightness_X20.Items.Clear()
        ctrRstScroll_X20.Items.Clear()
        ctrEFLowDlyType_G1_X20.Items.Clear()
        ctrEFLowIDMTCurve_G1_X20.Items.Clear()
        ctrEFLowDlyType_G2_X20.Items.Clear()
        ctrEFLowIDMTCurve_G2_X20.Items.Clear()
        ctrIp1Func_X20.Items.Clear()
        ctrIp1Type_X20.Items.Clear()
        ctrOp2Func_X20.Items.Clear()
        ctrOp1Rst_X20.Items.Clear()
        ctrOp2Rst_X20.Items.Clear()

    End Sub

    ''' <summary>
    ''' X30 counterpart. Of the output reset lists, only ctrOp1Rst_X30 is cleared.
    ''' </summary>
    Private Sub clearAllItems_X30()
        'X30
        ctrFreq_X30.Items.Clear()
        ctrDateFormat_X30.Items.Clear()
        ctrTimeFormat_X30.Items.Clear()
        ctrChangeGrp_X30.Items.Clear()
        ctrSettingGrp_X30.Items.Clear()
        ctrLCDBrightness_X30.Items.Clear()
        ctrRstScroll_X30.Items.Clear()
        ctrEFLowDlyType_G1_X30.Items.Clear()
        ctrEFLowIDMTCurve_G1_X30.Items.Clear()
        ctrEFLowDlyType_G2_X30.Items.Clear()
        ctrEFLowIDMTCurve_G2_X30.Items.Clear()
        ctrIp1Func_X30.Items.Clear()
        ctrIp1Type_X30.Items.Clear()
        ctrIp2Func_X30.Items.Clear()
        ctrIp2Type_X30.Items.Clear()
        ctrOp2Func_X30.Items.Clear()
        ctrOp3Func_X30.Items.Clear()
        ctrOp4Func_X30.Items.Clear()
        ctrOp1Rst_X30.Items.Clear()

    End Sub

    ''' <summary>
    ''' Called by loadParameters_MK2200L before its Add calls, so that loading the page more than
    ''' once does not duplicate options.
    ''' </summary>
    Private Sub clearAllItems_MK2200L()
        'MK2200L
        ctrFreq_MK2200L.Items.Clear()
        ctrDateFormat_MK2200L.Items.Clear()
        ctrTimeFormat_MK2200L.Items.Clear()
        ctrChangeGrp_MK2200L.Items.Clear()
        ctrSettingGrp_MK2200L.Items.Clear()
        ctrLCDBrightness_MK2200L.Items.Clear()
        ctrRstScroll_MK2200L.Items.Clear()
        ctrILowDlyType_G1_MK2200L.Items.Clear()
        ctrILowIDMTCurve_G1_MK2200L.Items.Clear()
        ctrIxHighSample_G1_MK2200L.Items.Clear()
        ctrEFLowDlyType_G1_MK2200L.Items.Clear()
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Clear()

        ctrILowDlyType_G2_MK2200L.Items.Clear()
        ctrILowIDMTCurve_G2_MK2200L.Items.Clear()
        ctrIxHighSample_G2_MK2200L.Items.Clear()
        ctrEFLowDlyType_G2_MK2200L.Items.Clear()
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Clear()

        ctrIp1Func_MK2200L.Items.Clear()
        ctrIp1Type_MK2200L.Items.Clear()
        ctrIp2Func_MK2200L.Items.Clear()
        ctrIp2Type_MK2200L.Items.Clear()
        ctrOp2Func_MK2200L.Items.Clear()
        ctrOp3Func_MK2200L.Items.Clear()
        ctrOp4Func_MK2200L.Items.Clear()
        ctrOp1Rst_MK2200L.Items.Clear()
        ctrOp2Rst_MK2200L.Items.Clear()
        ctrOp3Rst_MK2200L.Items.Clear()
        ctrOp4Rst_MK2200L.Items.Clear()

    End Sub

    ''' <summary>
    ''' The auto-update preference is read first. The option lists are filled before the Set_to_
    ''' calls and before the relay read, so those later steps find populated lists.
    ''' </summary>
    Private Sub loadParameters_MK2200L()
        Read_Window_setting_MK2200L_Status()

        ToolTip1.SetToolTip(ctrSynTime_MK2200L, "Check this to write PC date and time to the relay")

        StatusLabel1.Text = "Ready"

        ' Without this, each reload would append a second copy of every option.
        clearAllItems_MK2200L()

        ' Each list's index follows the order of its Add calls, for example "50" is index 0 and
        ' "60" is index 1 in ctrFreq_MK2200L, so changing the order changes which index maps to
        ' which text.
        ctrFreq_MK2200L.Items.Add("50")
        ctrFreq_MK2200L.Items.Add("60")

        ctrDateFormat_MK2200L.Items.Add("DD/MM/YYYY")
        ctrDateFormat_MK2200L.Items.Add("MM/DD/YYYY")

        ctrTimeFormat_MK2200L.Items.Add("12-hour")
        ctrTimeFormat_MK2200L.Items.Add("24-hour")

        ctrChangeGrp_MK2200L.Items.Add("Menu")
        ctrChangeGrp_MK2200L.Items.Add("Input")

        ctrSettingGrp_MK2200L.Items.Add("1")
        ctrSettingGrp_MK2200L.Items.Add("2")

        ctrLCDBrightness_MK2200L.Items.Add("Low")
        ctrLCDBrightness_MK2200L.Items.Add("Medium")
        ctrLCDBrightness_MK2200L.Items.Add("High")

        ctrRstScroll_MK2200L.Items.Add("No")
        ctrRstScroll_MK2200L.Items.Add("Yes")

        ctrILowDlyType_G1_MK2200L.Items.Add("Definite Time")
        ctrILowDlyType_G1_MK2200L.Items.Add("IDMT")

        ' The five curve names are listed in the same order for both the overcurrent and
        ' earth-fault lists in both groups, so a given index means the same curve in each list.
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G1_MK2200L.Items.Add("Nrml Inverse 1.3/10")

        ctrIxHighSample_G1_MK2200L.Items.Add("No")
        ctrIxHighSample_G1_MK2200L.Items.Add("Yes")

        ctrEFLowDlyType_G1_MK2200L.Items.Add("Definite Time")
        ctrEFLowDlyType_G1_MK2200L.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G1_MK2200L.Items.Add("Nrml Inverse 1.3/10")

        ctrILowDlyType_G2_MK2200L.Items.Add("Definite Time")
        ctrILowDlyType_G2_MK2200L.Items.Add("IDMT")

        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Normal Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Very Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Extremely Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Long-Time Inverse")
        ctrILowIDMTCurve_G2_MK2200L.Items.Add("Nrml Inverse 1.3/10")

        ctrIxHighSample_G2_MK2200L.Items.Add("No")
        ctrIxHighSample_G2_MK2200L.Items.Add("Yes")

        ctrEFLowDlyType_G2_MK2200L.Items.Add("Definite Time")
        ctrEFLowDlyType_G2_MK2200L.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G2_MK2200L.Items.Add("Nrml Inverse 1.3/10")


        ' Both inputs offer the same nine functions in the same order, and outputs 2 to 4 share
        ' one four-entry list.
        ctrIp1Func_MK2200L.Items.Add("None")
        ctrIp1Func_MK2200L.Items.Add("Aux 1")
        ctrIp1Func_MK2200L.Items.Add("Aux 2")
        ctrIp1Func_MK2200L.Items.Add("Reset")
        ctrIp1Func_MK2200L.Items.Add("Blocking")
        ctrIp1Func_MK2200L.Items.Add("TCS")
        ctrIp1Func_MK2200L.Items.Add("Select Group")
        ctrIp1Func_MK2200L.Items.Add("Cold Load Pick-up")
        ctrIp1Func_MK2200L.Items.Add("Synchronize clock")

        ctrIp1Type_MK2200L.Items.Add("Active Low")
        ctrIp1Type_MK2200L.Items.Add("Active High")

        ctrIp2Func_MK2200L.Items.Add("None")
        ctrIp2Func_MK2200L.Items.Add("Aux 1")
        ctrIp2Func_MK2200L.Items.Add("Aux 2")
        ctrIp2Func_MK2200L.Items.Add("Reset")
        ctrIp2Func_MK2200L.Items.Add("Blocking")
        ctrIp2Func_MK2200L.Items.Add("TCS")
        ctrIp2Func_MK2200L.Items.Add("Select Group")
        ctrIp2Func_MK2200L.Items.Add("Cold Load Pick-up")
        ctrIp2Func_MK2200L.Items.Add("Synchronize clock")

        ctrIp2Type_MK2200L.Items.Add("Active Low")
        ctrIp2Type_MK2200L.Items.Add("Active High")

        ctrOp2Func_MK2200L.Items.Add("None")
        ctrOp2Func_MK2200L.Items.Add("Start")
        ctrOp2Func_MK2200L.Items.Add("Trip")
        ctrOp2Func_MK2200L.Items.Add("CBFP")

        ctrOp3Func_MK2200L.Items.Add("None")
        ctrOp3Func_MK2200L.Items.Add("Start")
        ctrOp3Func_MK2200L.Items.Add("Trip")
        ctrOp3Func_MK2200L.Items.Add("CBFP")

        ctrOp4Func_MK2200L.Items.Add("None")
        ctrOp4Func_MK2200L.Items.Add("Start")
        ctrOp4Func_MK2200L.Items.Add("Trip")
        ctrOp4Func_MK2200L.Items.Add("CBFP")

        ctrOp1Rst_MK2200L.Items.Add("Manual")
        ctrOp1Rst_MK2200L.Items.Add("Auto")

        ctrOp2Rst_MK2200L.Items.Add("Manual")
        ctrOp2Rst_MK2200L.Items.Add("Auto")

        ctrOp3Rst_MK2200L.Items.Add("Manual")
        ctrOp3Rst_MK2200L.Items.Add("Auto")

        ctrOp4Rst_MK2200L.Items.Add("Manual")
        ctrOp4Rst_MK2200L.Items.Add("Auto")

        ' Runs after the lists are filled and before the Set_to_ calls push the settings into the
        ' controls.
        check_setting_limits_MK2200L()

        Set_to_Configuration_MK2200L()
        Set_to_Protection_G1_MK2200L()
        Set_to_Protection_G2_MK2200L()
        Set_to_Input_MK2200L()
        Set_to_Output_MK2200L()

        ' Restricted access turns off all the MK2200L write buttons and the write-all button.
        ' Reading stays available.
        If access_level = 1 Then
            btnWriteAllSet.Enabled = False
            btnWriteConfSet_MK2200L.Enabled = False
            btnWriteInputSet_MK2200L.Enabled = False
            btnWriteOutputSet_MK2200L.Enabled = False
            btnWriteOutputSet_MK2200L.Enabled = False
            btnWriteProGrp1Set_MK2200L.Enabled = False
            btnWriteProGrp2Set_MK2200L.Enabled = False
        End If

        ' The relay read runs last, once the lists, controls and button states are ready.
        ReadSettingFromRelay_MK2200L()

    End Sub

    ''' <summary>
    ''' Restores the auto-update check box, Timer1 and the interval from the current user's registry
    ''' key. If the key cannot be opened, the controls keep their existing values.
    ''' </summary>
    Private Sub Read_Window_setting_MK2200L_Status()
        Dim bvalue As Boolean
        Dim key1 As String
        Dim myKey As RegistryKey = Nothing

        key1 = "SOFTWARE\Dorlaria\AlvaRex\"

        Try
            ' Opened read-only. When the key does not exist, OpenSubKey returns Nothing and the
            ' block below is skipped without a message. Only an exception produces the message
            ' box.
            myKey = Registry.CurrentUser.OpenSubKey(key1, False)
        Catch ex As Exception
            MsgBox("Cannot read from registry!" + Chr(13) + ex.Message + Chr(13) + "Using default settings.", MsgBoxStyle.Exclamation)
        End Try

        If Not myKey Is Nothing Then

            ' bvalue is set False just before the test, so the "_X60" value is the one read.
            ' GetValue returns 0 when the value is missing, which leaves auto-update off.
            bvalue = False
            If bvalue = True Then
                AutoUpdate = myKey.GetValue("AutoUpdate_MK2200", 0)
            Else
                AutoUpdate = myKey.GetValue("AutoUpdate_X60", 0)
            End If

            ' Any nonzero stored value turns auto-update on and is stored back as 1, so AutoUpdate
            ' only ever holds 0 or 1 after this point.
            bvalue = AutoUpdate <> 0
            If bvalue = True Then
                ctrAutoUpdate_MK2200L.Checked = True
                Timer1.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_MK2200L.Checked = False
                Timer1.Enabled = False
                AutoUpdate = 0
            End If

            ' As above, the interval is read from the "_X60" value name.
            bvalue = False
            If bvalue = True Then
                AutoUpdateInterval = myKey.GetValue("AutoUpdateInterval_MK2200", 0)
            Else
                AutoUpdateInterval = myKey.GetValue("AutoUpdateInterval_X60", 0)
            End If

            ' Assigning a value outside Minimum..Maximum to the interval control would throw. An
            ' out-of-range stored value, including a missing value read as 0 when 0 is below
            ' Minimum, is therefore ignored and the control keeps its current value.
            bvalue = AutoUpdateInterval < ctrAutoUpdateInterval_MK2200L.Minimum Or AutoUpdateInterval > ctrAutoUpdateInterval_MK2200L.Maximum
            If bvalue = True Then
                'Out of range: keep default value
            Else
                ctrAutoUpdateInterval_MK2200L.Value = AutoUpdateInterval
            End If

            ' The key is closed only when it was opened, because myKey is Nothing otherwise.
            myKey.Close()
        End If

    End Sub

    ''' <summary>
    ''' Sets the toolbar for the status view: export records and remote trip are shown, load and
    ''' save are hidden, and restricted users also lose write and export access.
    ''' </summary>
    Private Sub enabledStatusSetting()
        'this sub used for x10 compatible setting window

        'Toolbar

        tsbExportRecords.Visible = False
        ' The button is hidden and then shown again, so the net result is visible and enabled.
        tsbExportRecords.Enabled = False
        tsbExportRecords.Visible = True
        tsbExportRecords.Enabled = True

        tsbRemoteTrip.Visible = True
        tsbRemoteTrip.Enabled = True

        tsbLoad.Visible = False
        tsbLoad.Enabled = False

        tsbSave.Visible = False
        tsbSave.Enabled = False

        ' For restricted access, the write buttons are disabled only for the first visible page in
        ' the order MK2200L, X30, X20, X10, MerCs_ELR. Pages further down the chain are not
        ' touched.
        If access_level = 1 Then
            btnWriteAllSet.Enabled = False

            If UiTab1.TabPages("MK2200L_Status").TabVisible = True Then
                disbled_MK2200L_buttons()
            ElseIf UiTab1.TabPages("X30_Status").TabVisible = True Then
                disabled_X30_buttons()
            ElseIf UiTab1.TabPages("X20_Status").TabVisible = True Then
                disabled_X20_buttons()
            ElseIf UiTab1.TabPages("X10_Status").TabVisible = True Then
                disabled_X10_buttons()
            ElseIf UiTab1.TabPages("MerCs_ELR_Status()").TabVisible = True Then
                disabled_MerCs_ELR_buttons()
            End If

            tsbExportRecords.Enabled = False
            ' Remote trip stays available to restricted users only when allow_remote_trip is
            ' nonzero. At other access levels it stays enabled from the lines above.
            If allow_remote_trip <> 0 Then
                tsbRemoteTrip.Enabled = True
            Else
                tsbRemoteTrip.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Empty body: calling it leaves every MerCs_ELR button as it was.
    ''' </summary>
    Private Sub disabled_MerCs_ELR_buttons()
    End Sub

    ''' <summary>
    ''' Each of these handlers disables the configuration, input, output and both protection-group
    ''' write buttons of one relay page. Read buttons are left alone.
    ''' </summary>
    Private Sub disabled_X10_buttons()
        btnWriteConfSet_X10.Enabled = False
        btnWriteInputSet_X10.Enabled = False
        btnWriteOutputSet_X10.Enabled = False
        btnWriteOutputSet_X10.Enabled = False
        btnWriteProGrp1Set_X10.Enabled = False
        btnWriteProGrp2Set_X10.Enabled = False
    End Sub

    Private Sub disabled_X20_buttons()
        btnWriteConfSet_X20.Enabled = False
        btnWriteInputSet_X20.Enabled = False
        btnWriteOutputSet_X20.Enabled = False
        btnWriteOutputSet_X20.Enabled = False
        btnWriteProGrp1Set_X20.Enabled = False
        btnWriteProGrp2Set_X20.Enabled = False
    End Sub

    Private Sub disabled_X30_buttons()
        btnWriteConfSet_X30.Enabled = False
        btnWriteInputSet_X30.Enabled = False
        btnWriteOutputSet_X30.Enabled = False
        btnWriteOutputSet_X30.Enabled = False
        btnWriteProGrp1Set_X30.Enabled = False
        btnWriteProGrp2Set_X30.Enabled = False
    End Sub

    Private Sub disbled_MK2200L_buttons()
        btnWriteConfSet_MK2200L.Enabled = False
        btnWriteInputSet_MK2200L.Enabled = False
        btnWriteOutputSet_MK2200L.Enabled = False
        btnWriteOutputSet_MK2200L.Enabled = False
        btnWriteProGrp1Set_MK2200L.Enabled = False
        btnWriteProGrp2Set_MK2200L.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the toolbar for the configuration view: load, save, relay password reset, read,
    ''' write-all and Excel export are shown; export records and remote trip are hidden.
    ''' </summary>
    Private Sub enabledConfigSetting()
        'this sub used for X10 compatible setting window

        'Toolbar
        tsbLoad.Visible = True
        tsbLoad.Enabled = True
        tsbSave.Visible = True
        tsbSave.Enabled = True
        tsbExportRecords.Visible = False
        tsbExportRecords.Enabled = False

        tsbResetRelayPwd.Visible = True
        tsbResetRelayPwd.Enabled = True


        btnReadFrmRelay.Visible = True
        btnReadFrmRelay.Enabled = True
        btnWriteAllSet.Visible = True
        btnWriteAllSet.Enabled = True

        tsbRemoteTrip.Visible = False
        tsbRemoteTrip.Enabled = False

        tsbExportToExcel.Visible = True
        tsbExportToExcel.Enabled = True

        ' The same first-visible-page chain as in the status view, without the MerCs_ELR branch.
        ' Restricted users keep Load but lose Save and write-all.
        If access_level = 1 Then
            btnWriteAllSet.Enabled = False
            If UiTab1.TabPages("MK2200L_Status").TabVisible = True Then
                disbled_MK2200L_buttons()
            ElseIf UiTab1.TabPages("X30_Status").TabVisible = True Then
                disabled_X30_buttons()
            ElseIf UiTab1.TabPages("X20_Status").TabVisible = True Then
                disabled_X20_buttons()
            ElseIf UiTab1.TabPages("X10_Status").TabVisible = True Then
                disabled_X10_buttons()
            End If

            btnWriteAllSet.Enabled = False
            tsbSave.Enabled = False
        End If
    End Sub

End Class
