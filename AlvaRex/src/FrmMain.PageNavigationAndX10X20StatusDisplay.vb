' Drives the main window's page navigation and turns relay status words into on-screen indicators
' for the X10 and X20 pages. A click on an explorer bar item first hides every tab page and
' toolbar item, stops the update timers and reloads the communication settings, then shows only
' the page whose key matches and runs that page's setup. The status display routines read shared
' fields (RlyStatus, RlyLEDStatus, InputStatus, OutputStatus, AlarmStatus, TripStatus and measured
' values) and map their bits onto label text and colours, mostly through in_out_disp. Per-page
' options saved under a fixed subkey of HKEY_CURRENT_USER are read back into checkboxes, the
' update interval control and the polling timer. On status pages the window settings are loaded
' before the first status draw, so the auto-update state is in place when values are shown.
Imports System.Runtime.InteropServices
Imports System.Threading.Thread
Imports Janus.Windows.GridEX
Imports System.Data.OleDb
Imports Janus.Windows.GridEX.EditControls

Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the window to a common baseline and then dispatches on e.Item.Key with case-sensitive
    ''' Equals; a key that matches no branch leaves every tab page hidden and only the help and
    ''' communication setting buttons on the toolbar.
    ''' </summary>
    Private Sub explorerBarHome_ItemClick(ByVal sender As Object, ByVal e As Janus.Windows.ExplorerBar.ItemEventArgs) Handles explorerBarHome.ItemClick

        'Enable all communication options.

        SplitContainer4.Panel1.Enabled = True
        SplitContainer3.Panel2.Enabled = True


        ToolTip1.SetToolTip(StatusLabel2, "Double click to change Communication Settings")        'Show Comm sttings
        ' Settings are read before Show_Comm_setting so the status bar shows the stored values
        ' rather than whatever was last in memory.
        Call Read_Comm_setting()                                                                                 'Read communication parameter for last time
        Call Show_Comm_setting()


        ' Every page is hidden first so that, after the branch below, at most one tab page is
        ' visible.
        For Each tp As Janus.Windows.UI.Tab.UITabPage In UiTab1.TabPages
            tp.TabVisible = False
        Next

        UiTab1.Enabled = True

        'Disable all menu ToolStrip
        For Each ct As ToolStripItem In ToolStrip1.Items
            ct.Visible = False
            ct.Enabled = False
        Next
        tsbHelp.Visible = True
        tsbHelp.Enabled = True

        StatusLabel1.Visible = True
        StatusLabel2.Visible = True
        StatusLabel3.Visible = True
        tsbCommSetting.Visible = True
        tsbCommSetting.Enabled = True
        btnReadFrmRelay.Visible = False
        btnReadFrmRelay.Enabled = False
        btnWriteAllSet.Visible = False
        btnWriteAllSet.Visible = False

        ' AutoUpdate is cleared and these three timers are stopped so polling started by the
        ' previously shown page does not carry over; a status page's registry reader can switch
        ' its own polling back on.
        AutoUpdate = 0
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False


        ' Each status branch shows, enables and selects its tab page, calls enabledStatusSetting,
        ' reads the saved window settings and only then draws the current status values.
        If (e.Item.Key.Equals("MK2200L_Status")) Then
            UiTab1.TabPages("MK2200L_Status").TabVisible = True
            UiTab1.TabPages("MK2200L_Status").Enabled = True
            UiTab1.TabPages("MK2200L_Status").Selected = True
            Call enabledStatusSetting()
            Call Read_Window_setting_MK2200L_Status()
            Call Status_to_Display_MK2200L()

        ElseIf (e.Item.Key.Equals("MK2200L_Config")) Then
            UiTab1.TabPages("MK2200L_Config").TabVisible = True
            UiTab1.TabPages("MK2200L_Config").Enabled = True
            UiTab1.TabPages("MK2200L_Config").Selected = True
            Call enabledConfigSetting()
            Call loadParameters_MK2200L()

        ElseIf (e.Item.Key.Equals("X30_Status")) Then
            UiTab1.TabPages("X30_Status").TabVisible = True
            UiTab1.TabPages("X30_Status").Enabled = True
            UiTab1.TabPages("X30_Status").Selected = True
            Call enabledStatusSetting()
            Call Read_Window_setting_X30_Status()
            Call Status_to_Display_X30()

        ElseIf (e.Item.Key.Equals("X30_Config")) Then
            UiTab1.TabPages("X30_Config").TabVisible = True
            UiTab1.TabPages("X30_Config").Enabled = True
            UiTab1.TabPages("X30_Config").Selected = True
            Call enabledConfigSetting()
            Call loadParameters_X30()

        ElseIf (e.Item.Key.Equals("X20_Status")) Then
            UiTab1.TabPages("X20_Status").TabVisible = True
            UiTab1.TabPages("X20_Status").Enabled = True
            UiTab1.TabPages("X20_Status").Selected = True
            Call enabledStatusSetting()
            Call Read_Window_setting_X20_Status()
            Call Status_to_Display_X20()

        ElseIf (e.Item.Key.Equals("X20_Config")) Then
            UiTab1.TabPages("X20_Config").TabVisible = True
            UiTab1.TabPages("X20_Config").Enabled = True
            UiTab1.TabPages("X20_Config").Selected = True
            Call enabledConfigSetting()
            Call loadParameters_X20()

        ElseIf (e.Item.Key.Equals("X10_Status")) Then
            UiTab1.TabPages("X10_Status").TabVisible = True
            UiTab1.TabPages("X10_Status").Enabled = True
            UiTab1.TabPages("X10_Status").Selected = True
            Call enabledStatusSetting()
            Call Read_Window_setting_X10_Status()
            Call Status_to_Display_X10()


        ElseIf (e.Item.Key.Equals("X10_Config")) Then
            UiTab1.TabPages("X10_Config").TabVisible = True
            UiTab1.TabPages("X10_Config").Enabled = True
            UiTab1.TabPages("X10_Config").Selected = True
            Call enabledConfigSetting()
            Call loadParameters_X10()

        ElseIf (e.Item.Key.Equals("MerCs_ELR_Status")) Then
            ' This status page loads no window settings and draws no status here; the remote trip
            ' lines come after enabledStatusSetting, so they fix that button's final state for
            ' this page whatever that call set.
            UiTab1.TabPages("MerCs_ELR_Status").TabVisible = True
            UiTab1.TabPages("MerCs_ELR_Status").Enabled = True
            UiTab1.TabPages("MerCs_ELR_Status").Selected = True
            Call enabledStatusSetting()
            tsbRemoteTrip.Visible = False
            tsbRemoteTrip.Enabled = False

        ElseIf (e.Item.Key.Equals("FaultRecords")) Then
            tsbExportToExcel.Visible = True
            tsbExportToExcel.Enabled = True
            UiTab1.TabPages("FaultRecords").TabVisible = True
            UiTab1.TabPages("FaultRecords").Enabled = True
            UiTab1.TabPages("FaultRecords").Selected = True
            Call InitFaultRecord()

        ElseIf (e.Item.Key.Equals("EventRecords")) Then
            tsbExportToExcel.Visible = True
            tsbExportToExcel.Enabled = True
            UiTab1.TabPages("EventRecords").TabVisible = True
            UiTab1.TabPages("EventRecords").Enabled = True
            UiTab1.TabPages("EventRecords").Selected = True
            Call InitEventRecord()

        ElseIf (e.Item.Key.Equals("Password")) Then
            tsbCommSetting.Visible = False
            tsbCommSetting.Enabled = False
            PswdOption.Dispose()
            PswdOption.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Clears the event record count to "0" and reloads the communication settings; when reached
    ''' through the navigation handler those settings are therefore read and shown a second time.
    ''' </summary>
    Private Sub InitEventRecord()
        ToolTip1.SetToolTip(StatusLabel2, "Double click to change Communication Settings")        'Show Comm sttings
        txtTotEventRecords.Text = "0"

        Call Read_Comm_setting()                                                                                 'Read communication parameter for last time
        Call Show_Comm_setting()

    End Sub

    ''' <summary>
    ''' Fault record counterpart of InitEventRecord: zeroes the displayed total and refreshes the
    ''' communication settings display.
    ''' </summary>
    Private Sub InitFaultRecord()
        ToolTip1.SetToolTip(StatusLabel2, "Double click to change Communication Settings")                        'Show Comm sttings
        txtTotFaultRecords.Text = "0"

        Call Read_Comm_setting()                                                                                 'Read communication parameter for last time
        Call Show_Comm_setting()


    End Sub


    ''' <summary>
    ''' Restores the X20 time synchronisation checkbox from the registry; the key is opened
    ''' read-only and any exception is swallowed, leaving hkcu_x20 as Nothing so nothing changes.
    ''' </summary>
    Private Sub Read_Window_setting_X20_Config()
        Dim Subkeyname As String = "SOFTWARE\Dorlaria\AlvaRex\"
        Dim hkcu_x20 As RegistryKey
        Try
            hkcu_x20 = Registry.CurrentUser.OpenSubKey(Subkeyname, False)
        Catch e As Exception
        End Try

        ' A missing key leaves SynTime and the checkbox as they were; a missing value reads as 0,
        ' and any nonzero value ticks the box.
        If hkcu_x20 IsNot Nothing Then                                          'Key exists
            'Read System Parameter
            SynTime = CUInt(hkcu_x20.GetValue("SynTime_X20", 0))
            If SynTime <> 0 Then                                                    'Synchonize Time 
                ctrSynTime_X20.Checked = True
            Else
                ctrSynTime_X20.Checked = False
            End If

            ' The key is closed only on the path where it was opened.
            hkcu_x20.Close()
        End If

    End Sub
    ''' <summary>
    ''' Decodes the shared status words for the X10 page; hard errors take precedence over the
    ''' normal trip and alarm LED view.
    ''' </summary>
    Private Sub Status_to_Display_X10()
        Dim Vcolor As Color
        'Read relay status,report to user when error founded
        If ((RlyStatus And &H1B) <> 0) Then
            lbl_TripLED_X10.Text = "Error"
            lbl_TripLED_X10.BackColor = Color.Red
            lbl_TripLED_X10.ForeColor = Color.WhiteSmoke
            alarm_LED = 0
            lbl_AlrmLED_X10.Text = ""
            lbl_AlrmLED_X10.BackColor = Color.FromArgb(227, 238, 249)
            ' The label is cleared before the error bits are checked so that each message after
            ' the first is joined with a carriage return; for example RlyStatus = &H0A gives
            ' "Calibration Error", CR, "Clock Error".
            lbl_Rlystatus_X10.BackColor = Color.Red
            lbl_Rlystatus_X10.ForeColor = Color.White
            lbl_Rlystatus_X10.Text = ""
            ' Memory Error is tested first and may assign the text directly, because the label was
            ' just emptied.
            If ((RlyStatus And 1) <> 0) Then
                lbl_Rlystatus_X10.Visible = True
                lbl_Rlystatus_X10.Text = "Memory Error"
            End If
            If ((RlyStatus And 2) <> 0) Then
                lbl_Rlystatus_X10.Visible = True
                If lbl_Rlystatus_X10.Text = "" Then
                    lbl_Rlystatus_X10.Text = "Calibration Error"
                Else
                    lbl_Rlystatus_X10.Text = lbl_Rlystatus_X10.Text + vbCr + "Calibration Error"
                End If
            End If
            If ((RlyStatus And &H8) <> 0) Then
                lbl_Rlystatus_X10.Visible = True
                If lbl_Rlystatus_X10.Text = "" Then
                    lbl_Rlystatus_X10.Text = "Clock Error"
                Else
                    lbl_Rlystatus_X10.Text = lbl_Rlystatus_X10.Text + vbCr + "Clock Error"
                End If
            End If
            If ((RlyStatus And &H10) <> 0) Then
                lbl_Rlystatus_X10.Visible = True
                If lbl_Rlystatus_X10.Text = "" Then
                    lbl_Rlystatus_X10.Text = "ADC Error"
                Else
                    lbl_Rlystatus_X10.Text = lbl_Rlystatus_X10.Text + vbCr + "ADC Error"
                End If
            End If
        Else
            ' Clock Loss is only reported when none of the hard error bits is set, in black on
            ' yellow to set it apart from the red error style.
            If ((RlyStatus And &H4) <> 0) Then
                lbl_Rlystatus_X10.Visible = True
                lbl_Rlystatus_X10.ForeColor = Color.Black
                lbl_Rlystatus_X10.BackColor = Color.Yellow
                lbl_Rlystatus_X10.Text = "Clock Loss"
            Else
                lbl_Rlystatus_X10.Visible = False
            End If

            ' Only the low 16 bits of RlyLEDStatus count; when all are zero the page shows NORMAL
            ' and clears the alarm indicator.
            If ((RlyLEDStatus And &HFFFF) = 0) Then
                lbl_TripLED_X10.Text = "NORMAL"
                lbl_TripLED_X10.BackColor = Color.Green
                lbl_TripLED_X10.ForeColor = Color.WhiteSmoke
                alarm_LED = 0
                lbl_AlrmLED_X10.Text = ""
                lbl_AlrmLED_X10.BackColor = Color.FromArgb(227, 238, 249)
            Else
                ' Bit 0 is the trip LED; without it the trip label is blanked rather than set to
                ' NORMAL, because some other LED bit is on.
                If ((RlyLEDStatus And 1) <> 0) Then
                    lbl_TripLED_X10.Text = "TRIP"
                    lbl_TripLED_X10.BackColor = Color.Red
                    lbl_TripLED_X10.ForeColor = Color.WhiteSmoke
                Else
                    lbl_TripLED_X10.Text = ""
                    lbl_TripLED_X10.BackColor = Color.WhiteSmoke
                    lbl_TripLED_X10.ForeColor = Color.Black
                End If

                ' Bits 2 and 3 (mask &HC) select the alarm state: 4 sets alarm_LED to 1 and 8 sets
                ' it to 2. For example RlyLEDStatus = &H5 shows TRIP and sets alarm_LED to 1.
                If ((RlyLEDStatus And &HC) = 0) Then
                    alarm_LED = 0
                    lbl_AlrmLED_X10.Text = ""
                    lbl_AlrmLED_X10.BackColor = Color.FromArgb(227, 238, 249)
                Else
                    ' When both bits are set (value 12) neither test matches, so alarm_LED keeps
                    ' its previous value; in this branch only alarm_LED changes and the alarm
                    ' label is left untouched.
                    If ((RlyLEDStatus And 12) = 4) Then
                        alarm_LED = 1
                    ElseIf ((RlyLEDStatus And 12) = &H8) Then
                        alarm_LED = 2
                    End If
                End If
            End If
        End If

        ' The X10 page shows one input (bit 0 of InputStatus) and three output relays (bits 0 to 2
        ' of OutputStatus), each passed to in_out_disp as 1 or 0.
        If ((InputStatus And 1) <> 0) Then
            in_out_disp(lbl_Input1_X10, 1)
        Else
            in_out_disp(lbl_Input1_X10, 0)
        End If

        If ((OutputStatus And 1) <> 0) Then
            in_out_disp(lbl_Rly1_X10, 1)
        Else
            in_out_disp(lbl_Rly1_X10, 0)
        End If
        If ((OutputStatus And 2) <> 0) Then
            in_out_disp(lbl_Rly2_X10, 1)
        Else
            in_out_disp(lbl_Rly2_X10, 0)
        End If
        If ((OutputStatus And 4) <> 0) Then
            in_out_disp(lbl_Rly3_X10, 1)
        Else
            in_out_disp(lbl_Rly3_X10, 0)
        End If


        ' ActiveGroup is zero-based and shown one-based, so 0 displays as "1".
        lbl_ActiveGrp_X10.Text = CStr(ActiveGroup + 1)

        ' LeakageCurr is divided by 1000 and shown with three decimals; for example 1234 displays
        ' as "1.234".
        lbl_I0_X10.Text = (LeakageCurr / 1000).ToString("0.000")

        ' Each alarm and trip label is first given the _OFF text and the pale default background,
        ' and is then passed to in_out_disp below together with its bit.
        lblLeakage1Alarm.Text = _OFF
        lblLeakage1Alarm.BackColor = Color.FromArgb(227, 238, 249)

        lblLeakage2Alarm.Text = _OFF
        lblLeakage2Alarm.BackColor = Color.FromArgb(227, 238, 249)

        lblTCSAlarm.Text = _OFF
        lblTCSAlarm.BackColor = Color.FromArgb(227, 238, 249)

        lblCBSAlarm.Text = _OFF
        lblCBSAlarm.BackColor = Color.FromArgb(227, 238, 249)

        lblSettingConflictAlarm.Text = _OFF
        lblSettingConflictAlarm.BackColor = Color.FromArgb(227, 238, 249)

        lblZCT_Fault.Text = _OFF
        lblZCT_Fault.BackColor = Color.FromArgb(227, 238, 249)

        lblLeakage1Trip.Text = _OFF
        lblLeakage1Trip.BackColor = Color.FromArgb(227, 238, 249)

        lblLeakage2Trip.Text = _OFF
        lblLeakage2Trip.BackColor = Color.FromArgb(227, 238, 249)

        lblPanelTestTrip.Text = _OFF
        lblPanelTestTrip.BackColor = Color.FromArgb(227, 238, 249)

        lblInputTestTrip.Text = _OFF
        lblInputTestTrip.BackColor = Color.FromArgb(227, 238, 249)

        lblRemoteTestTrip.Text = _OFF
        lblRemoteTestTrip.BackColor = Color.FromArgb(227, 238, 249)

        lblAux1Trip.Text = _OFF
        lblAux1Trip.BackColor = Color.FromArgb(227, 238, 249)

        ' AlarmStatus bits 0 to 4 map in order to leakage 1, leakage 2, TCS, CBS and setting
        ' conflict.
        If ((AlarmStatus And 1) <> 0) Then
            in_out_disp(lblLeakage1Alarm, 1)
        Else
            in_out_disp(lblLeakage1Alarm, 0)
        End If
        If ((AlarmStatus And 2) <> 0) Then
            in_out_disp(lblLeakage2Alarm, 1)
        Else
            in_out_disp(lblLeakage2Alarm, 0)
        End If
        If ((AlarmStatus And 4) <> 0) Then
            in_out_disp(lblTCSAlarm, 1)
        Else
            in_out_disp(lblTCSAlarm, 0)
        End If
        If ((AlarmStatus And &H8) <> 0) Then
            in_out_disp(lblCBSAlarm, 1)
        Else
            in_out_disp(lblCBSAlarm, 0)
        End If
        If ((AlarmStatus And &H10) <> 0) Then
            in_out_disp(lblSettingConflictAlarm, 1)
        Else
            in_out_disp(lblSettingConflictAlarm, 0)
        End If

        ' TripStatus bits 0 to 6 map in order to ZCT fault, leakage 1, leakage 2, panel test,
        ' input test, remote test and aux 1.
        If ((TripStatus And 1) <> 0) Then
            in_out_disp(lblZCT_Fault, 1)
        Else
            in_out_disp(lblZCT_Fault, 0)
        End If
        If ((TripStatus And 2) <> 0) Then
            in_out_disp(lblLeakage1Trip, 1)
        Else
            in_out_disp(lblLeakage1Trip, 0)
        End If
        If ((TripStatus And 4) <> 0) Then
            in_out_disp(lblLeakage2Trip, 1)
        Else
            in_out_disp(lblLeakage2Trip, 0)
        End If
        If ((TripStatus And 8) <> 0) Then
            in_out_disp(lblPanelTestTrip, 1)
        Else
            in_out_disp(lblPanelTestTrip, 0)
        End If
        If ((TripStatus And &H10) <> 0) Then
            in_out_disp(lblInputTestTrip, 1)
        Else
            in_out_disp(lblInputTestTrip, 0)
        End If
        If ((TripStatus And &H20) <> 0) Then
            in_out_disp(lblRemoteTestTrip, 1)
        Else
            in_out_disp(lblRemoteTestTrip, 0)
        End If
        If ((TripStatus And &H40) <> 0) Then
            in_out_disp(lblAux1Trip, 1)
        Else
            in_out_disp(lblAux1Trip, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same error, clock loss and LED decoding as the X10 routine, applied to the X20 labels; the
    ''' X20 page then shows one input, two output relays and three current values instead of the
    ''' alarm and trip lists.
    ''' </summary>
    Private Sub Status_to_Display_X20()
        Dim Vcolor As Color
        'Read relay status,report to user when error founded
        If ((RlyStatus And &H1B) <> 0) Then
            lbl_TripLED_X20.Text = "Error"
            lbl_TripLED_X20.BackColor = Color.Red
            lbl_TripLED_X20.ForeColor = Color.WhiteSmoke
            alarm_LED = 0
            lbl_AlrmLED_X20.Text = ""
            lbl_AlrmLED_X20.BackColor = Color.FromArgb(227, 238, 249)
            lbl_Rlystatus_X20.BackColor = Color.Red
            lbl_Rlystatus_X20.ForeColor = Color.White
            lbl_Rlystatus_X20.Text = ""
            If ((RlyStatus And 1) <> 0) Then
                lbl_Rlystatus_X20.Visible = True
                lbl_Rlystatus_X20.Text = "Memory Error"
            End If
            If ((RlyStatus And 2) <> 0) Then
                lbl_Rlystatus_X20.Visible = True
                If lbl_Rlystatus_X20.Text = "" Then
                    lbl_Rlystatus_X20.Text = "Calibration Error"
                Else
                    lbl_Rlystatus_X20.Text = lbl_Rlystatus_X20.Text + vbCr + "Calibration Error"
                End If
            End If
            If ((RlyStatus And &H8) <> 0) Then
                lbl_Rlystatus_X20.Visible = True
                If lbl_Rlystatus_X20.Text = "" Then
                    lbl_Rlystatus_X20.Text = "Clock Error"
                Else
                    lbl_Rlystatus_X20.Text = lbl_Rlystatus_X20.Text + vbCr + "Clock Error"
                End If
            End If
            If ((RlyStatus And &H10) <> 0) Then
                lbl_Rlystatus_X20.Visible = True
                If lbl_Rlystatus_X20.Text = "" Then
                    lbl_Rlystatus_X20.Text = "ADC Error"
                Else
                    lbl_Rlystatus_X20.Text = lbl_Rlystatus_X20.Text + vbCr + "ADC Error"
                End If
            End If
        Else
            If ((RlyStatus And &H4) <> 0) Then
                lbl_Rlystatus_X20.Visible = True
                lbl_Rlystatus_X20.ForeColor = Color.Black
                lbl_Rlystatus_X20.BackColor = Color.Yellow
                lbl_Rlystatus_X20.Text = "Clock Loss"
            Else
                lbl_Rlystatus_X20.Visible = False
            End If

            If ((RlyLEDStatus And &HFFFF) = 0) Then
                lbl_TripLED_X20.Text = "NORMAL"
                lbl_TripLED_X20.BackColor = Color.Green
                lbl_TripLED_X20.ForeColor = Color.WhiteSmoke
                alarm_LED = 0
                lbl_AlrmLED_X20.Text = ""
                lbl_AlrmLED_X20.BackColor = Color.FromArgb(227, 238, 249)
            Else
                If ((RlyLEDStatus And 1) <> 0) Then
                    lbl_TripLED_X20.Text = "TRIP"
                    lbl_TripLED_X20.BackColor = Color.Red
                    lbl_TripLED_X20.ForeColor = Color.WhiteSmoke
                Else
                    lbl_TripLED_X20.Text = ""
                    lbl_TripLED_X20.BackColor = Color.WhiteSmoke
                    lbl_TripLED_X20.ForeColor = Color.Black
                End If

                If ((RlyLEDStatus And &HC) = 0) Then
                    alarm_LED = 0
                    lbl_AlrmLED_X20.Text = ""
                    lbl_AlrmLED_X20.BackColor = Color.FromArgb(227, 238, 249)
                Else
                    If ((RlyLEDStatus And 12) = 4) Then
                        alarm_LED = 1
                    ElseIf ((RlyLEDStatus And 12) = &H8) Then
                        alarm_LED = 2
                    End If
                End If
            End If
        End If

        'Read input status

        If ((InputStatus And 1) <> 0) Then
            ' Bit 0 of InputStatus drives the single input indicator.
            in_out_disp(lbl_Input1_X20, 1)
        Else
            in_out_disp(lbl_Input1_X20, 0)
        End If

        ' Only bits 0 and 1 of OutputStatus are shown; the X20 page has no third relay label.
        If ((OutputStatus And 1) <> 0) Then
            in_out_disp(lbl_Rly1_X20, 1)
        Else
            in_out_disp(lbl_Rly1_X20, 0)
        End If
        If ((OutputStatus And 2) <> 0) Then
            in_out_disp(lbl_Rly2_X20, 1)
        Else
            in_out_disp(lbl_Rly2_X20, 0)
        End If

        lbl_ActiveGrp_X20.Text = CStr(ActiveGroup + 1)

        ' I0 and its maximum and average are scaled down by 100 before Display_Format; for example
        ' I0 = 250 passes 2.5.
        lbl_I0_X20.Text = Display_Format(I0 / 100)
        lbl_I0_Max_X20.Text = Display_Format(I0_Max / 100)
        lbl_I0_Avg_X20.Text = Display_Format(I0_Avg / 100)
    End Sub
    ''' <summary>
    ''' Restores the X10 auto-update option and interval from the registry; unlike the X20 config
    ''' reader, a failure to open the key is reported in a message box and the current settings
    ''' stay.
    ''' </summary>
    Private Sub Read_Window_setting_X10_Status()
        Dim Subkeyname As String = "SOFTWARE\Dorlaria\AlvaRex\"
        Dim hkcu_x10 As RegistryKey
        Try
            hkcu_x10 = Registry.CurrentUser.OpenSubKey(Subkeyname, False)
        Catch e As Exception
            MsgBox("Cannot read from registry!" + vbCr + e.Message + vbCr + "Using default settings.", vbExclamation)
        End Try

        If hkcu_x10 IsNot Nothing Then                                          'Key exists
            'Read System Parameter
            AutoUpdate = CInt(hkcu_x10.GetValue("AutoUpdate_X10", 0))
            ' Any nonzero stored value is normalised to AutoUpdate = 1 and starts TimerX10; zero
            ' or a missing value stops it. This sets the value again after the navigation handler
            ' has already cleared AutoUpdate.
            If AutoUpdate <> 0 Then                                                    'AUTO UPDATE
                ctrAutoUpdate_X10.Checked = True
                TimerX10.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_X10.Checked = False
                TimerX10.Enabled = False
                AutoUpdate = 0
            End If

            'Read Window Setting
            AutoUpdateInterval = CSng(hkcu_x10.GetValue("AutoUpdateInterval_X10", 0))                          'Auto update interval
            ' A stored interval is applied only when it lies within the control's Minimum to
            ' Maximum range; otherwise the empty Then branch keeps the control's current value.
            ' That includes the default 0 when the value is missing and the Minimum is above 0.
            If AutoUpdateInterval < Convert.ToSingle(ctrAutoUpdateInterval_X10.Minimum) Or AutoUpdateInterval > Convert.ToSingle(ctrAutoUpdateInterval_X10.Maximum) Then 'Setting < Min or Setting > Max
            Else
                ctrAutoUpdateInterval_X10.Value = AutoUpdateInterval
            End If

            ' The key is closed only if it was opened, after both values have been read.
            hkcu_x10.Close()
        End If

    End Sub
End Class
