Imports Janus.Windows.GridEX

''' <summary>
''' The status tabs against the relay stand-in: what Update Status shows, computed by the program
''' from the sample file's registers, and what the commands write to the relay's command register
''' 0x0100.
''' </summary>
Public Class StatusTests
    Private Const CommandRegister As Integer = &H100

    Friend Shared Function Rows(ByVal grid As GridEX) As String()
        Return Enumerable.Range(0, grid.RowCount).Select(Function(i) CStr(grid.GetRow(i).Cells("Records").Value)).ToArray()
    End Function

    ''' <summary>Starts the program with the stand-in of one model and opens a page.</summary>
    Private Shared Sub OnPage(ByVal sample As String, ByVal group As String, ByVal item As String, ByVal body As Action(Of FrmMain, RelayLink))
        UiThread.Run(Sub()
                         Using link As New RelayLink(sample), f As FrmMain = StartTests.StartProgram()
                             StartTests.ClickItem(f, group, item)
                             body(f, link)
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub MK2200L_update_status_shows_currents_LEDs_and_alarm_records()
        OnPage("MK2200L", "GrpMK2200L", "MK2200L_Status",
               Sub(f, link)
                   f.BtnUpdateStatus_MK2200L.PerformClick()
                   Assert.Equal("Read OK", f.StatusLabel1.Text)
                   Assert.Equal({"398", "452", "380", "2.15", "50.02", "42", "NORMAL", "ON", "ON", "1"},
                                {f.lbl_IL1_MK2200L.Text, f.lbl_IL1_Max_MK2200L.Text, f.lbl_IL1_Avg_MK2200L.Text, f.lbl_I0_MK2200L.Text, f.lbl_Freq_MK2200L.Text,
                                 f.lbl_Thermal_MK2200L.Text, f.lbl_TripLED_MK2200L.Text, f.lbl_Input1_MK2200L.Text, f.lbl_Rly2_MK2200L.Text, f.lbl_ActiveGrp_MK2200L.Text})
                   Dim records() As String = Rows(f.GridEX_AlarmRecMK2200L)
                   Assert.Equal(17, records.Length)
                   Assert.Equal(" 2. 18/06/24 09:12:07.250, tI> Trip, L1", records(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub X30_and_X20_update_status_show_their_relays()
        OnPage("X30", "GrpX30", "X30_Status",
               Sub(f, link)
                   f.BtnUpdateStatus_X30.PerformClick()
                   Assert.Equal({"Read OK", "199", "452", "NORMAL"}, {f.StatusLabel1.Text, f.lbl_IL1_X30.Text, f.lbl_IL1_Max_X30.Text, f.lbl_TripLED_X30.Text})
                   Assert.NotEmpty(Rows(f.GridEX_AlarmRecX30))
               End Sub)
        OnPage("X20", "GrpX20", "X20_Status",
               Sub(f, link)
                   f.BtnUpdateStatus_X20.PerformClick()
                   Assert.Equal({"Read OK", "3.85", "2"}, {f.StatusLabel1.Text, f.lbl_I0_X20.Text, f.lbl_ActiveGrp_X20.Text})
                   Assert.NotEmpty(Rows(f.GridEX_AlarmRecX20))
               End Sub)
    End Sub

    <Fact>
    Public Sub X10_update_status_shows_leakage_alarms_and_records()
        OnPage("X10", "GrpX10", "X10_Status",
               Sub(f, link)
                   f.BtnUpdateStatus_X10.PerformClick()
                   Assert.Equal({"Read OK", "0.125", "ON", "OFF", "ON"}, {f.StatusLabel1.Text, f.lbl_I0_X10.Text, f.lblLeakage1Alarm.Text, f.lblLeakage2Alarm.Text, f.lbl_Rly3_X10.Text})
                   Assert.NotEmpty(Rows(f.GridEX_AlarmRecX10))
               End Sub)
    End Sub

    <Fact>
    Public Sub MerCs_ELR_update_status_shows_its_settings_and_leakage()
        OnPage("MerCsELR", "GrpMK2200L", "MK2200L_Status",
               Sub(f, link)
                   ' The ELR group shows only in an ELR build; its status page is the program's own.
                   f.UiTab1.TabPages("MerCs_ELR_Status").TabVisible = True
                   f.UiTab1.TabPages("MerCs_ELR_Status").Selected = True
                   f.BtnUpdateStatus_MerCs_ELR.PerformClick()
                   Assert.Equal({"Read OK", "Low Start", "100mA", "100ms", "64", "Fail Safe", "DFT"},
                                {f.StatusLabel1.Text, f.lbl_TripLED_MerCsELR.Text, f.lbl_I0_Setting_MerCs.Text, f.lbl_TL0_Setting_MerCsELR.Text,
                                 f.lbl_CurrLeakage_MerCsELR.Text, f.lblContactMode_MerCsELR.Text, f.lblCurrDetectionMode_MerCsELR.Text})
                   Assert.NotEmpty(Rows(f.GridEX_AlarmRecMerCsELR))
               End Sub)
    End Sub

    ''' <summary>A relay of another model on the line turns the MerCs ELR page's Auto Update off.</summary>
    <Fact>
    Public Sub MerCs_ELR_auto_update_stops_on_a_relay_of_another_model()
        OnPage("X30", "GrpMK2200L", "MK2200L_Status",
               Sub(f, link)
                   f.UiTab1.TabPages("MerCs_ELR_Status").TabVisible = True
                   f.UiTab1.TabPages("MerCs_ELR_Status").Selected = True
                   f.ctrAutoUpdate_MerCsELR.Checked = True
                   Assert.Equal("Error! Wrong target relay!", f.StatusLabel1.Text)
                   Assert.False(f.ctrAutoUpdate_MerCsELR.Checked)
                   Assert.False(f.Timer7.Enabled)
               End Sub)
    End Sub

    ''' <summary>Auto Update reads at once and again at each interval, until it is unchecked.</summary>
    <Fact>
    Public Sub Auto_update_repeats_the_read_at_the_interval()
        OnPage("X30", "GrpX30", "X30_Status",
               Sub(f, link)
                   f.ctrAutoUpdateInterval_X30.Value = f.ctrAutoUpdateInterval_X30.Minimum
                   f.ctrAutoUpdate_X30.Checked = True
                   Assert.Equal("199", f.lbl_IL1_X30.Text)
                   Assert.False(f.BtnUpdateStatus_X30.Enabled)
                   f.lbl_IL1_X30.Text = ""
                   Pump(CInt(f.ctrAutoUpdateInterval_X30.Value * 1000) + 1500)
                   Assert.Equal("199", f.lbl_IL1_X30.Text)
                   f.ctrAutoUpdate_X30.Checked = False
                   Assert.True(f.BtnUpdateStatus_X30.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' Reset Max/Avg, Reset Thermal, Delete Selected (the third row) and Delete All each write
    ''' their command to the relay.
    ''' </summary>
    <Fact>
    Public Sub Status_commands_write_the_command_register()
        OnPage("MK2200L", "GrpMK2200L", "MK2200L_Status",
               Sub(f, link)
                   f.BtnUpdateStatus_MK2200L.PerformClick()
                   For Each cmd In {New KeyValuePair(Of Button, Integer)(f.btnRstMaxAvg_MK2200L, &H500),
                                        New KeyValuePair(Of Button, Integer)(f.bthRstThml_MK2200L, &H400),
                                        New KeyValuePair(Of Button, Integer)(f.btnDeleteSelectedRCRD_MK2200L, &HA03),
                                        New KeyValuePair(Of Button, Integer)(f.btnDeleteAllRCRD_MK2200L, &HA00)}
                       f.GridEX_AlarmRecMK2200L.Row = 2
                       cmd.Key.Enabled = True
                       cmd.Key.PerformClick()
                       Assert.Equal(cmd.Value, link.Written()(CommandRegister))
                   Next
                   Assert.Equal("Clear All Command Sent", f.StatusLabel1.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The X10 deletes reach the relay through their own buttons. The selected row sends its
    ''' record number: the last row is record 8, as record 7 is empty.
    ''' </summary>
    <Fact>
    Public Sub X10_delete_buttons_write_their_commands()
        OnPage("X10", "GrpX10", "X10_Status",
               Sub(f, link)
                   f.BtnUpdateStatus_X10.PerformClick()
                   f.GridEX_AlarmRecX10.Row = 6
                   f.btnDeleteSelectedRCRD_X10.Enabled = True
                   f.btnDeleteSelectedRCRD_X10.PerformClick()
                   Assert.Equal(&HA08, link.Written()(CommandRegister))
                   f.btnDeleteAllRCRD_X10.Enabled = True
                   f.btnDeleteAllRCRD_X10.PerformClick()
                   Assert.Equal(&HA00, link.Written()(CommandRegister))
               End Sub)
    End Sub

    ''' <summary>The X10 date and time formats redraw the clock read from the relay at once.</summary>
    <Fact>
    Public Sub X10_date_and_time_formats_redraw_the_relay_clock()
        OnPage("X10", "GrpX10", "X10_Config",
               Sub(f, link)
                   f.btnReadFrmRelay.PerformClick()
                   Assert.Equal({"09/08/2024", "04:15:40 PM"}, {f.ctrReadDate_X10.Text, f.ctrReadTime_X10.Text})
                   f.ctrDateFormat_X10.SelectedIndex = 1
                   f.ctrTimeFormat_X10.SelectedIndex = 1
                   Assert.Equal({"08/09/2024", "16:15:40"}, {f.ctrReadDate_X10.Text, f.ctrReadTime_X10.Text})
               End Sub)
    End Sub

    ''' <summary>Sync sends the PC's clock to every relay (address 0), and the relay keeps it.</summary>
    <Fact>
    Public Sub Sync_time_broadcasts_the_clock()
        OnPage("X10", "GrpX10", "X10_Config",
               Sub(f, link)
                   f.btnSynAllRelay_X10.PerformClick()
                   Assert.Equal("Synchronize date && time command sent", f.StatusLabel1.Text)
                   Dim clock = link.Written()
                   Assert.Equal(Now.Year - 2000, clock(&H206))
                   Assert.Equal(Now.Month * 256 + Now.Day, clock(&H207))
               End Sub)
    End Sub

    ''' <summary>Remote trip asks first; Cancel writes nothing, OK trips the relay of the tab shown.</summary>
    <Theory>
    <InlineData("X20")>
    <InlineData("X10")>
    Public Sub Remote_trip_asks_then_trips(ByVal model As String)
        OnPage(model, "Grp" & model, model & "_Status",
               Sub(f, link)
                   Answer(DialogResult.Cancel)
                   f.tsbRemoteTrip.PerformClick()
                   Assert.False(link.Written().ContainsKey(CommandRegister))
                   Answer(DialogResult.OK)
                   f.tsbRemoteTrip.PerformClick()
                   Assert.Equal(&H100, link.Written()(CommandRegister))
                   Assert.Equal("Remote Trip Command Sent", f.StatusLabel1.Text)
               End Sub)
    End Sub

    ''' <summary>After a message box on a page, another page can be chosen (Mono failed there).</summary>
    <Fact>
    Public Sub Another_page_can_be_chosen_after_a_message_box()
        OnPage("MK2200L", "GrpMK2200L", "MK2200L_Status",
               Sub(f, link)
                   f.BtnUpdateStatus_MK2200L.Focus()
                   f.BtnUpdateStatus_MK2200L.PerformClick()
                   Answer(DialogResult.Cancel)
                   f.tsbRemoteTrip.PerformClick()
                   StartTests.ClickItem(f, "GrpX30", "X30_Status")
                   Assert.True(f.UiTab1.TabPages("X30_Status").Selected)
               End Sub)
    End Sub

    ''' <summary>The relay password reset goes to the expected relay only.</summary>
    <Fact>
    Public Sub Reset_relay_password_refuses_a_relay_of_another_model()
        OnPage("X30", "GrpMK2200L", "MK2200L_Status",
               Sub(f, link)
                   Answer(DialogResult.OK)
                   f.tsbResetRelayPwd.PerformClick()
                   Assert.Equal("Error! Wrong target relay!", f.StatusLabel1.Text)
                   Assert.False(link.Written().ContainsKey(CommandRegister))
               End Sub)
        OnPage("MK2200L", "GrpMK2200L", "MK2200L_Status",
               Sub(f, link)
                   Answer(DialogResult.OK)
                   f.tsbResetRelayPwd.PerformClick()
                   Assert.Equal(&H700, link.Written()(CommandRegister))
               End Sub)
    End Sub
End Class
