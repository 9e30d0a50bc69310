' Loads the main window and fills relay settings controls from values read over the serial link.
' FrmMain_Load hides every toolbar item and tab, allows only one running instance through a named
' mutex, picks which explorer-bar groups and tab captions to show from the model flags, then gates
' access through a password dialog that sets access_level. btnReadFrmRelay_Click starts a read
' with the routine that matches the selected configuration tab. ReadSettingFromRelay_X20L runs six
' request stages, each retried up to six times, and only after all succeed copies the results onto
' the form through the Set_to_ routines. Those routines decode bit flags held in shared form-level
' fields into checkboxes, combo indices and numeric controls.
Imports Microsoft.Win32
Imports System.Threading
Imports Janus.Windows.GridEX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Everything starts hidden, and later steps re-show only the groups and items that apply to
    ''' the selected model and access level. A new toolbar item or tab therefore stays invisible
    ''' unless something else makes it visible.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        For Each ToolItem As System.Windows.Forms.ToolStripItem In ToolStrip1.Items
            ToolItem.Visible = False
        Next


        For Each TabPage As Janus.Windows.UI.Tab.UITabPage In UiTab1.TabPages
            TabPage.TabVisible = False
        Next

        ' Help is the only toolbar item brought back here, so it is available before login; the
        ' status labels and the read and write buttons remain hidden.
        tsbHelp.Visible = True
        tsbHelp.Enabled = True
        StatusLabel1.Visible = False
        StatusLabel2.Visible = False
        StatusLabel3.Visible = False
        btnReadFrmRelay.Visible = False
        btnWriteAllSet.Visible = False
        'To see if another instance of this software is already running. If yes, just leave immediately!
        objMutex = New System.Threading.Mutex(False, MyName)
        ' WaitOne with a zero timeout returns at once. False means another process already owns
        ' the mutex with this name, so the duplicate shows a message and End terminates the whole
        ' application before any model setup or password check runs. The mutex is kept in objMutex
        ' so ownership lasts while this instance runs.
        If objMutex.WaitOne(0, False) = False Then
            objMutex.Close()
            objMutex = Nothing
            MsgBox(MyName & " already running")
            End
        End If
        ' The flags are tested in a fixed order, so the first one that is True decides the layout.
        ' With Mk2200L and ELR both True, for example, only the Mk2200L branch runs. When none is
        ' True the final branch applies.
        If Mk2200L = True Then
            explorerBarHome.Groups("GrpMK2200L").Text = "MK2200L"
            explorerBarHome.Groups("GrpMerCsELR").Visible = False
            explorerBarHome.Groups("GrpX30").Visible = False
            explorerBarHome.Groups("GrpX20").Visible = False
            explorerBarHome.Groups("GrpX10").Visible = False

            UiTab1.TabPages("MK2200L_Status").Text = "Status Information"
            UiTab1.TabPages("MK2200L_Config").Text = "Configuration"

        ElseIf X30 = True Then
            explorerBarHome.Groups("GrpMK2200L").Visible = False
            explorerBarHome.Groups("GrpX30").Visible = True
            explorerBarHome.Groups("GrpX30").Text = "MK1000L"
            explorerBarHome.Groups("GrpMerCsELR").Visible = False
            explorerBarHome.Groups("GrpX20").Visible = False
            explorerBarHome.Groups("GrpX10").Visible = False

            UiTab1.TabPages("X30_Status").Text = "Status Information"
            UiTab1.TabPages("X30_Config").Text = "Configuration"

        ElseIf HSA_Module = True Then
            ' This branch reuses the MK2200L group and tab pages and only changes the group
            ' caption.
            explorerBarHome.Groups("GrpMK2200L").Visible = True
            explorerBarHome.Groups("GrpMK2200L").Text = "MerCs"
            explorerBarHome.Groups("GrpMerCsELR").Visible = False
            explorerBarHome.Groups("GrpX30").Visible = False
            explorerBarHome.Groups("GrpX20").Visible = False
            explorerBarHome.Groups("GrpX10").Visible = False

            UiTab1.TabPages("MK2200L_Status").Text = "Status Information"
            UiTab1.TabPages("MK2200L_Config").Text = "Configuration"
        ElseIf ELR = True Then
            explorerBarHome.Groups("GrpMerCsELR").Visible = True
            explorerBarHome.Groups("GrpMerCsELR").Text = "Contoso ELR"
            explorerBarHome.Groups("GrpMK2200L").Visible = False
            explorerBarHome.Groups("GrpX30").Visible = False
            explorerBarHome.Groups("GrpX20").Visible = False
            explorerBarHome.Groups("GrpX10").Visible = False

            UiTab1.TabPages("MerCs_ELR_Status").Text = "Status Information"
        ElseIf X10 = True Then

            explorerBarHome.Groups("GrpMerCsELR").Visible = False
            explorerBarHome.Groups("GrpX10").Text = "X10"
            explorerBarHome.Groups("GrpMK2200L").Visible = False
            explorerBarHome.Groups("GrpX30").Visible = False
            explorerBarHome.Groups("GrpX20").Visible = False
            explorerBarHome.Groups("GrpX10").Visible = True

            UiTab1.TabPages("MerCs_ELR_Status").Text = "Status Information"
        Else
            'X60
            explorerBarHome.Groups("GrpMK2200L").Text = "X60"
            explorerBarHome.Groups("GrpMerCsELR").Visible = False
            explorerBarHome.Groups("GrpX30").Visible = True
            explorerBarHome.Groups("GrpX20").Visible = True
            explorerBarHome.Groups("GrpX10").Visible = True


            UiTab1.TabPages("MK2200L_Status").Text = "Status Information"
            UiTab1.TabPages("MK2200L_Config").Text = "Configuration"
        End If


        ' Tooltips are set on every group whichever branch ran above, so hidden groups still carry
        ' them if later made visible.
        explorerBarHome.Groups("GrpMK2200L").Items("MK2200L_Status").ToolTipText = "View Status of MK2200L - Combined Overcurrent and Earth Fault Relay"
        explorerBarHome.Groups("GrpMK2200L").Items("MK2200L_Config").ToolTipText = "View and Change Settings of MK2200L - Combined Overcurrent and Earth Fault Relay"
        explorerBarHome.Groups("GrpX30").Items("X30_Status").ToolTipText = "View Status of X30 Combined Overcurrent and Earth Fault Relay"
        explorerBarHome.Groups("GrpX30").Items("X30_Config").ToolTipText = "View and Change Settings of X30 Combined Overcurrent and Earth Fault Relay"
        explorerBarHome.Groups("GrpX20").Items("X20_Status").ToolTipText = "View Status of X20 Earth Fault Relay"
        explorerBarHome.Groups("GrpX20").Items("X20_Config").ToolTipText = "View and Change Settings of X20 Earth Fault Relay"
        explorerBarHome.Groups("GrpMerCsELR").Items("MerCs_ELR_Status").ToolTipText = "View and Change Settings of MK2200L Earth Leakage Relay"
        explorerBarHome.Groups("GrpAnalyse").Items("FaultRecords").ToolTipText = "View Fault Records"
        explorerBarHome.Groups("GrpAnalyse").Items("EventRecords").ToolTipText = "View Event Records"
        explorerBarHome.Groups("GrpAdmin").Items("Password").ToolTipText = "Set/Change Password"


        ' Only the ELR and HSA_Module branches assign MyName; the other branches leave it as it
        ' was, and the caption set below shows whichever value results.
        If ELR = True Then

            MyName = "ME-ELR"

        ElseIf HSA_Module = True Then

            MyName = "ME-OCEF-DF"
            Dim IconPath As String = System.Environment.CurrentDirectory & "\icons\MerCs.ico"

        ElseIf Mk2200L = True Then

            Dim useHsaName As Boolean = False
            If useHsaName = True Then
                MyName = "MK2200"
                Dim IconPath As String = System.Environment.CurrentDirectory & "\icons\HSA.ico"
            Else
                Dim IconPath As String = System.Environment.CurrentDirectory & "\icons\MK2200L.ico"

            End If
        ElseIf X30 = True Then
            Dim IconPath As String = System.Environment.CurrentDirectory & "\icons\MK1000L.ico"
        Else
            Dim IconPath As String = System.Environment.CurrentDirectory & "\icons\MKTool.ico"
        End If

        Dim useElrName As Boolean = False
        If useElrName = True Then

            MyName = "Earth Leakage Relay"

        End If

        ' The window caption takes the final MyName value after the model-specific assignments
        ' above.
        Me.Text = MyName
        '<-Check Password
        Password = read_password()
        ' A blank admin password skips the whole dialog, leaving access_level at whatever value it
        ' already holds for the visibility check at the end.
        Password_user = read_user_password()
        If Password <> "" Then

            ' The form is hidden while the modal PswdEnter dialog collects the entry into
            ' keyed_in_password.
            Me.Hide()
            PswdEnter.ShowDialog()

            ' A fixed marker string in keyed_in_password signals that the entry was cancelled; the
            ' form is closed and loading stops.
            If keyed_in_password = "The password entering has been canceled hahaha" Then
                Me.Close()
                Exit Sub
            End If

            ' The entry is checked against the admin password first, and a match gives
            ' access_level 0. Otherwise it is compared with the user password unless that holds
            ' the disabled marker, and a user match gives access_level 1.
            If Not PasswordMatches(keyed_in_password, Password) Then

                If Password_user <> "User_Password_Is_Being_Disabled_:)" Then

                    If Not PasswordMatches(keyed_in_password, Password_user) Then
                        MsgBox("Wrong Password", MsgBoxStyle.Exclamation)
                        Me.Close()
                    Else
                        access_level = 1
                        Me.Show()
                    End If

                Else

                    MsgBox("Wrong Password", MsgBoxStyle.Exclamation)
                    Me.Close()
                End If

            Else
                access_level = 0
                Me.Show()
            End If
        End If

        ' Only level 0 sees and expands the administration group containing the password item; any
        ' other level hides it.
        If access_level = 0 Then
            explorerBarHome.Groups("GrpAdmin").Visible = True
            explorerBarHome.Groups("GrpAdmin").Expanded = True
        Else
            explorerBarHome.Groups("GrpAdmin").Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Checks the configuration tabs in the order MK2200L, X30, X20, X10 and runs the read routine
    ''' for the first one that is selected. If none of those tabs is selected the click does
    ''' nothing.
    ''' </summary>
    Private Sub btnReadFrmRelay_Click(sender As System.Object, e As System.EventArgs) Handles btnReadFrmRelay.Click

        If UiTab1.TabPages("MK2200L_Config").Selected = True Then

            ReadSettingFromRelay_MK2200L()
        ElseIf UiTab1.TabPages("X30_Config").Selected = True Then

            ReadSettingFromRelay_X30()
        ElseIf UiTab1.TabPages("X20_Config").Selected = True Then

            ReadSettingFromRelay_X20()
        ElseIf UiTab1.TabPages("X10_Config").Selected = True Then

            ReadSettingFromRelay_X10()
        End If


    End Sub
    ''' <summary>
    ''' Reads the whole configuration from the relay in stages: a model check, then the module,
    ''' configuration, two protection groups, input and output blocks. Any stage that uses up its
    ''' retries jumps to Read_Config_Error.
    ''' </summary>
    Private Sub ReadSettingFromRelay_X20L()

        Dim iRetryID As Integer = 0
        If Not OpenSerialPort() Then GoTo Read_Config_Error
        ' FailCount is reset before the exchanges begin.
        FailCount = 0

        Me.Cursor = Cursors.WaitCursor
        'Day een on di ne stop AutoUpdate to let the display function of Status_Display2 runs repeatly
        Disble_buttons_X20()
        ' Buttons are disabled and automatic status updating is stopped so nothing else uses the
        ' serial link while the stages run.
        StopAutoUpdate()
        Dim ComStop As Boolean
        Dim try_counter As Integer

        'First, read user current setting from relay
        '------Combined OC and EF from MK-------
        ComStop = False
        ' check_model_X20 is tried up to six times (0 To 5). A result of 1 accepts the relay. A
        ' result of 2 stops retrying at once and sets iRetryID so the error path reports a wrong
        ' target. Any other result retries, and if all six attempts end that way ComStop stays
        ' False and the generic read error is shown.
        For try_counter = 0 To 5
            Dim check_model As Integer = check_model_X20()
            If check_model = 1 Then
                ComStop = True
                iRetryID = 0
                Exit For
            ElseIf check_model = 2 Then
                iRetryID = 1
                Exit For
            End If
        Next

        If ComStop = False Then GoTo Read_Config_Error

        Show_Status1("Reading from Relay...", status_read_comm)

        'Module Setting
        ComStop = False
        ' Each stage builds a fresh eight-byte request headed by RelayAddress and sends it up to
        ' six times. The first send that returns 1 hands the reply to the matching Comm_to_Set
        ' routine and runs check_setting_limits_X20 before the next stage. The later stages differ
        ' only in the request bytes and the routine that consumes the reply.
        For try_counter = 0 To 5

            Dim bytes_to_MK(7) As Byte
            bytes_to_MK(0) = RelayAddress
            bytes_to_MK(1) = &H3
            bytes_to_MK(2) = &H2
            bytes_to_MK(3) = &H0
            bytes_to_MK(4) = &H0
            bytes_to_MK(5) = &H10
            bytes_to_MK(6) = &H0
            bytes_to_MK(7) = &H0

            'Send serial data and check if it is successful
            If SendSerialData(bytes_to_MK) = 1 Then
                ComStop = True
                ' This stage's reply routine also receives the date and time controls.
                Comm_to_Set_Configuration1(ctrReadDate_X20, ctrReadTime_X20)
                check_setting_limits_X20()
                Exit For
            End If
        Next

        ' ComStop was reset before the loop, so reaching here with False means all six sends
        ' failed.
        If ComStop = False Then GoTo Read_Config_Error

        'Configuration1 and Configuration2
        ComStop = False
        For try_counter = 0 To 5

            Dim bytes_to_MK(7) As Byte
            bytes_to_MK(0) = RelayAddress
            bytes_to_MK(1) = &H3
            bytes_to_MK(2) = &H2
            bytes_to_MK(3) = &H30
            bytes_to_MK(4) = &H0
            bytes_to_MK(5) = &H3
            bytes_to_MK(6) = &H0
            bytes_to_MK(7) = &H0

            'Send serial data and check if it is successful
            If SendSerialData(bytes_to_MK) = 1 Then
                ComStop = True
                Comm_to_Set_Configuration3()
                check_setting_limits_X20()
                Exit For
            End If
        Next

        If ComStop = False Then GoTo Read_Config_Error

        'ProtectionG1
        ComStop = False
        For try_counter = 0 To 5

            Dim bytes_to_MK(7) As Byte
            bytes_to_MK(0) = RelayAddress
            bytes_to_MK(1) = &H3
            bytes_to_MK(2) = &H3
            bytes_to_MK(3) = &H30
            bytes_to_MK(4) = &H0
            bytes_to_MK(5) = &H13
            bytes_to_MK(6) = &H0
            bytes_to_MK(7) = &H0

            'Send serial data and check if it is successful
            If SendSerialData(bytes_to_MK) = 1 Then
                ComStop = True
                Comm_to_Set_ProtectionG1_X20()
                check_setting_limits_X20()
                Exit For
            End If
        Next

        If ComStop = False Then GoTo Read_Config_Error

        'ProtectionG2
        ComStop = False
        For try_counter = 0 To 5

            Dim bytes_to_MK(7) As Byte
            bytes_to_MK(0) = RelayAddress
            bytes_to_MK(1) = &H3
            bytes_to_MK(2) = &H4
            bytes_to_MK(3) = &H30
            bytes_to_MK(4) = &H0
            bytes_to_MK(5) = &H13
            bytes_to_MK(6) = &H0
            bytes_to_MK(7) = &H0

            'Send serial data and check if it is successful
            If SendSerialData(bytes_to_MK) = 1 Then
                ComStop = True
                Comm_to_Set_ProtectionG2_X20()
                check_setting_limits_X20()
                Exit For
            End If
        Next

        If ComStop = False Then GoTo Read_Config_Error

        'Input
        ComStop = False
        For try_counter = 0 To 5

            Dim bytes_to_MK(7) As Byte
            bytes_to_MK(0) = RelayAddress
            bytes_to_MK(1) = &H3
            bytes_to_MK(2) = &H2
            bytes_to_MK(3) = &H40
            bytes_to_MK(4) = &H0
            bytes_to_MK(5) = &HA
            bytes_to_MK(6) = &H0
            bytes_to_MK(7) = &H0

            'Send serial data and check if it is successful
            If SendSerialData(bytes_to_MK) = 1 Then
                ComStop = True
                Comm_to_Set_Input()
                check_setting_limits_X20()
                Exit For
            End If
        Next

        If ComStop = False Then GoTo Read_Config_Error

        'Output
        ComStop = False
        For try_counter = 0 To 5

            Dim bytes_to_MK(7) As Byte
            bytes_to_MK(0) = RelayAddress
            bytes_to_MK(1) = &H3
            bytes_to_MK(2) = &H2
            bytes_to_MK(3) = &H70
            bytes_to_MK(4) = &H0
            bytes_to_MK(5) = &H14
            bytes_to_MK(6) = &H0
            bytes_to_MK(7) = &H0

            'Send serial data and check if it is successful
            If SendSerialData(bytes_to_MK) = 1 Then
                ComStop = True
                Comm_to_Set_Output()
                check_setting_limits_X20()
                Exit For
            End If
        Next

        If ComStop = False Then GoTo Read_Config_Error

        'Set to Configuration
        Set_to_Configuration_X20()
        Set_to_Protection_G1_X20()
        Set_to_Protection_G2_X20()
        Set_to_Input_X20()
        Set_to_Output_X20()


        Show_Status1("Read OK", status_read_comm)
        Me.Cursor = Cursors.Default
        Enable_buttons_X20()
        Exit Sub

' Both exit paths restore the default cursor and re-enable the buttons. iRetryID is 1 only when
' check_model_X20 returned 2.
Read_Config_Error:
        'Failed to read the data
        If iRetryID = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
        Else
            Show_Status1("Read Error", status_read_comm_fault)
        End If
        Me.Cursor = Cursors.Default
        Enable_buttons_X20()
    End Sub
    ''' <summary>
    ''' Maps bit flags onto the X10 output page. Bit 0 of RelayFunc1 selects the function index and
    ''' bit 1 the logic index, while the trip checkboxes take bits 0 to 6 of RelayTripElement1. For
    ''' example, RelayTripElement1 = &amp;H0A sets Leakage1Trip (&amp;H2) and PanelTestTrip
    ''' (&amp;H8) and clears the other five. Every control is written in both branches, so values
    ''' left from an earlier read never survive.
    ''' </summary>
    Private Sub Set_to_Output_X10()
        If RelayFunc1 And &H1 Then
            ctrRly1Func_X10.SelectedIndex = 1
        Else
            ctrRly1Func_X10.SelectedIndex = 0
        End If
        If RelayFunc1 And &H2 Then
            ctrRly1FuncLogic_X10.SelectedIndex = 1
        Else
            ctrRly1FuncLogic_X10.SelectedIndex = 0
        End If
        If RelayTripElement1 And &H1 Then
            ctrOp1ZCTFault_X10.Checked = True
        Else
            ctrOp1ZCTFault_X10.Checked = False
        End If
        If RelayTripElement1 And &H2 Then
            ctrOp1Leakage1Trip_X10.Checked = True
        Else
            ctrOp1Leakage1Trip_X10.Checked = False
        End If
        If RelayTripElement1 And &H4 Then
            ctrOp1Leakage2Trip_X10.Checked = True
        Else
            ctrOp1Leakage2Trip_X10.Checked = False
        End If
        If RelayTripElement1 And &H8 Then
            ctrOp1PanelTestTrip_X10.Checked = True
        Else
            ctrOp1PanelTestTrip_X10.Checked = False
        End If
        If RelayTripElement1 And &H10 Then
            ctrOp1InputTestTrip_X10.Checked = True
        Else
            ctrOp1InputTestTrip_X10.Checked = False
        End If
        If RelayTripElement1 And &H20 Then
            ctrOp1RemoteTestTrip_X10.Checked = True
        Else
            ctrOp1RemoteTestTrip_X10.Checked = False
        End If
        If RelayTripElement1 And &H40 Then
            ctrOp1AuxTrip_X10.Checked = True
        Else
            ctrOp1AuxTrip_X10.Checked = False
        End If
        ' Output 2 uses RelayFunc2 the same way. Its trip checkboxes come from RelayTripStatus2,
        ' and four alarm checkboxes come from bits 0 to 3 of RelayAlarmStatus2.
        If RelayFunc2 And &H1 Then
            ctrRly2Func_X10.SelectedIndex = 1
        Else
            ctrRly2Func_X10.SelectedIndex = 0
        End If
        If RelayFunc2 And &H2 Then
            ctrRly2FuncLogic_X10.SelectedIndex = 1
        Else
            ctrRly2FuncLogic_X10.SelectedIndex = 0
        End If
        If RelayTripStatus2 And &H1 Then
            ctrOp2ZCTFault_X10.Checked = True
        Else
            ctrOp2ZCTFault_X10.Checked = False
        End If
        If RelayTripStatus2 And &H2 Then
            ctrOp2Leakage1Trip_X10.Checked = True
        Else
            ctrOp2Leakage1Trip_X10.Checked = False
        End If
        If RelayTripStatus2 And &H4 Then
            ctrOp2Leakage2Trip_X10.Checked = True
        Else
            ctrOp2Leakage2Trip_X10.Checked = False
        End If
        If RelayTripStatus2 And &H8 Then
            ctrOp2PanelTestTrip_X10.Checked = True
        Else
            ctrOp2PanelTestTrip_X10.Checked = False
        End If
        If RelayTripStatus2 And &H10 Then
            ctrOp2InputTestTrip_X10.Checked = True
        Else
            ctrOp2InputTestTrip_X10.Checked = False
        End If
        If RelayTripStatus2 And &H20 Then
            ctrOp2RemoteTestTrip_X10.Checked = True
        Else
            ctrOp2RemoteTestTrip_X10.Checked = False
        End If
        If RelayTripStatus2 And &H40 Then
            ctrOp2AuxTrip_X10.Checked = True
        Else
            ctrOp2AuxTrip_X10.Checked = False
        End If
        If RelayAlarmStatus2 And &H1 Then
            ctrOp2LeakageAlarm1_X10.Checked = True
        Else
            ctrOp2LeakageAlarm1_X10.Checked = False
        End If
        If RelayAlarmStatus2 And &H2 Then
            ctrOp2LeakageAlarm2_X10.Checked = True
        Else
            ctrOp2LeakageAlarm2_X10.Checked = False
        End If
        If RelayAlarmStatus2 And &H4 Then
            ctrOp2TCSAlarm_X10.Checked = True
        Else
            ctrOp2TCSAlarm_X10.Checked = False
        End If
        If RelayAlarmStatus2 And &H8 Then
            ctrOp2ConflictAlarm_X10.Checked = True
        Else
            ctrOp2ConflictAlarm_X10.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Copies output fields onto the X20 output page. Reset and function values go straight into
    ''' SelectedIndex, so they must be valid item indices for those combos. Op1Link and Op2Link are
    ''' bit masks: &amp;H8 EF low, &amp;H10 EF high, &amp;H40 aux 1 and &amp;H400 control, plus
    ''' &amp;H100 TCS for output 2 only. For example, Op2Link = &amp;H118 checks EF low, EF high and
    ''' TCS.
    ''' </summary>
    Private Sub Set_to_Output_X20()
        'Output 1
        ctrOp1Rst_X20.SelectedIndex = Op1Rst
        If Op1Link And &H8 Then
            ctrOp1EFLow_X20.Checked = True
        Else
            ctrOp1EFLow_X20.Checked = False
        End If
        If Op1Link And &H10 Then
            ctrOp1EFHigh_X20.Checked = True
        Else
            ctrOp1EFHigh_X20.Checked = False
        End If
        If Op1Link And &H40 Then
            ctrOp1Aux1_X20.Checked = True
        Else
            ctrOp1Aux1_X20.Checked = False
        End If
        If Op1Link And &H400 Then
            ctrOp1Control_X20.Checked = True
        Else
            ctrOp1Control_X20.Checked = False
        End If

        'Output 2
        ctrOp2Func_X20.SelectedIndex = Op2Func
        ctrOp2Rst_X20.SelectedIndex = Op2Rst
        If Op2Link And &H8 Then
            ctrOp2EFLow_X20.Checked = True
        Else
            ctrOp2EFLow_X20.Checked = False
        End If
        If Op2Link And &H10 Then
            ctrOp2EFHigh_X20.Checked = True
        Else
            ctrOp2EFHigh_X20.Checked = False
        End If
        If Op2Link And &H40 Then
            ctrOp2Aux1_X20.Checked = True
        Else
            ctrOp2Aux1_X20.Checked = False
        End If
        If Op2Link And &H100 Then
            ctrOp2TCS_X20.Checked = True
        Else
            ctrOp2TCS_X20.Checked = False
        End If
        If Op2Link And &H400 Then
            ctrOp2Control_X20.Checked = True
        Else
            ctrOp2Control_X20.Checked = False
        End If

        'CB fail protection setting
        key_pressed = 1 'avoid user input until data processing is done
        ' The stored delay is divided by 100 for display, so a stored 500 shows as 5 and 2000 as
        ' 20.
        ctrOp2CBFP_Dly_X20.Value = Op2CBFP_Dly / 100 '500ms-20s
        If Op2CBFP_InclAux = 1 Then
            ctrOp2CBFP_InclAux_X20.Checked = True
        Else
            ctrOp2CBFP_InclAux_X20.Checked = False
        End If
        key_pressed = 0 'enable user input after data processing is done
    End Sub
    ''' <summary>
    ''' Fills the X10 input page. The type-dependent controls and labels are hidden and cleared
    ''' first, then only those for the decoded Ip1Type are shown. Type 1 shows the trip, alarm and
    ''' output-contact checkboxes, type 6 shows the timer delay, and type 2 or any other value
    ''' leaves them all hidden.
    ''' </summary>
    Private Sub Set_to_Input_X10()

        'Initialize
        ctrIp1TimerDelay_X10.Visible = False
        ctrIp1Trip_X10.Visible = False
        ctrIp1Alarm_X10.Visible = False
        ctrIp1OutputContact_X10.Visible = False
        ctrIp1TCSDelay_X10.Visible = False

        'Input 1 Function
        If Ip1Func And &H1 Then
            ctrIp1Func_X10.SelectedIndex = 0
        Else
            ctrIp1Func_X10.SelectedIndex = 1
        End If

        'Input 1 Type
        ctrIp1Type_X10.SelectedIndex = Ip1Type

        'Input 1 Contact
        ctrIp1Trip_X10.Checked = False
        ctrIp1Alarm_X10.Checked = False
        ctrIp1OutputContact_X10.Checked = False
        lblTCSDelay_X10.Visible = False
        ctrIp1TCSDelay_X10.Visible = False

        lblCBFDelay_X10.Visible = False
        lblTimerDelay_X10.Visible = False
        ctrIp1TimerDelay_X10.Visible = False
        If Ip1Type = &H1 Then
            'Opto input
            ctrIp1Trip_X10.Visible = True
            ctrIp1Alarm_X10.Visible = True
            ctrIp1OutputContact_X10.Visible = True

            'Alarm?
            If Ip1Rst And &H1 Then
                ctrIp1Alarm_X10.Checked = True
            Else
                ctrIp1Alarm_X10.Checked = False
            End If

            'Trip?
            If Ip1Rst And &H2 Then
                ctrIp1Trip_X10.Checked = True
            Else
                ctrIp1Trip_X10.Checked = False
            End If

            'output contact?
            If Ip1Rst And &H4 Then
                ctrIp1OutputContact_X10.Checked = True
            Else
                ctrIp1OutputContact_X10.Checked = False
            End If
        ElseIf Ip1Type = &H2 Then

        ElseIf Ip1Type = &H6 Then

            lblTimerDelay_X10.Visible = True
            ctrIp1TimerDelay_X10.Visible = True

            key_pressed = 1 'avoid user input until data processing is done
            ' Same scaling as the other delays: a stored 1500 shows as 15.
            ctrIp1TimerDelay_X10.Value = Ip1AuxTimer / 100 '100ms-20s
            key_pressed = 0 'enable user input after data processing is done

        End If
    End Sub
    ''' <summary>
    ''' Fills the X20 input page from Ip1Func, the aux timer and TCS delay fields, and the blocking
    ''' mask Ip1Blk.
    ''' </summary>
    Private Sub Set_to_Input_X20()

        'Input 1 Function
        Dim iIpFunc As Integer = Ip1Func And &H7F 'Because the 1st bit indicates if it is normally close or open
        ' Bit &H80 carries the contact type and is masked off, and function codes from 2 upward
        ' are shifted down by one to form the index. For example, Ip1Func = &H83 gives 3 and then
        ' index 2, with the type combo at index 1 because &H80 is set.
        If iIpFunc >= &H2 Then
            iIpFunc -= 1
        End If
        ctrIp1Func_X20.SelectedIndex = iIpFunc

        If Ip1Func And &H80 Then
            ctrIp1Type_X20.SelectedIndex = 1
        Else
            ctrIp1Type_X20.SelectedIndex = 0
        End If

        key_pressed = 1

        'aux timer
        ctrIp1AuxTimer_X20.Value = Ip1AuxTimer / 100

        key_pressed = 1
        ' Both delays are divided by 100 for display, so a stored 300 shows as 3.
        ctrIp1TCSDly_X20.Value = Ip1TCSDly / 100

        'Blocking EF high and EF Low
        If Ip1Blk And &H8 Then
            ctrIp1BlkEFLow_X20.Checked = True
        Else
            ctrIp1BlkEFLow_X20.Checked = False
        End If
        If Ip1Blk And &H10 Then
            ctrIp1BlkEFHigh_X20.Checked = True
        Else
            ctrIp1BlkEFHigh_X20.Checked = False
        End If
        key_pressed = 0
    End Sub

End Class
