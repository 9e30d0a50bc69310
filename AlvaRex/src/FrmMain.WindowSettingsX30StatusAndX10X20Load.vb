' Restores each model page's window settings from the current user's registry and saves them back
' when the user changes them. It also paints the X30 status page from status fields, prepares the
' X10 and X20 pages at start, and reads the X10 settings from the relay. On load, the
' Read_Window_setting_ routines set the shared AutoUpdate, AutoUpdateInterval and SynTime fields
' and the page controls. On change, Write_Window_settings_AutoUpdate and Write_Window_settings
' write a field or control back under a value name built from the model that Window_settings_model
' finds from the selected tab. Status_to_Display_X30 only reads fields filled elsewhere. The load
' routines fill the choice lists before the Set_to_ routines and finish with a read from the
' relay, which retries each request and always restores the cursor and buttons.
Option Explicit On

Imports Microsoft.Win32


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "X20 status"

    ''' <summary>
    ''' Restores the X20 status page's auto update state and interval; when the key cannot be opened
    ''' nothing changes and the page keeps its designer values.
    ''' </summary>
    Private Sub Read_Window_setting_X20_Status()

        ' The key is opened read-only (False), so this routine never creates or changes it; a
        ' missing key gives Nothing and the block below is skipped.
        Dim str As String = "SOFTWARE\Dorlaria\AlvaRex\"
        Dim sk1 As RegistryKey
        Try
            sk1 = Registry.CurrentUser.OpenSubKey(str, False)
        Catch ex As Exception
            ' After this message sk1 is still Nothing, so the settings block is skipped and the
            ' current control values stay.
            MsgBox("Cannot read from registry!" & vbCr & ex.Message & vbCr & "Using default settings.", MsgBoxStyle.Exclamation)
        End Try

        If Not (sk1 Is Nothing) Then

            ' GetValue returns 0 when the value name is absent. Any nonzero stored value turns
            ' auto update on and is normalised to 1, e.g. a stored 5 leaves AutoUpdate = 1,
            ' ctrAutoUpdate_X20 checked and Timer3 running. AutoUpdate is the same field the X30
            ' reader sets, so whichever reader runs last decides its value.
            AutoUpdate = sk1.GetValue("AutoUpdate_X20", 0)
            If (AutoUpdate <> 0) Then
                ctrAutoUpdate_X20.Checked = True
                Timer3.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_X20.Checked = False
                Timer3.Enabled = False
                AutoUpdate = 0
            End If

            ' The saved interval is applied only when it lies within the box's Minimum..Maximum,
            ' since assigning an out-of-range Value to a NumericUpDown throws. Outside that range
            ' the Then branch is empty and the box keeps its current value. This includes the 0
            ' returned for a missing value whenever 0 is outside the range.
            AutoUpdateInterval = sk1.GetValue("AutoUpdateInterval_X20", 0)
            If (AutoUpdateInterval < Convert.ToSingle(ctrAutoUpdateInterval_X20.Minimum) Or AutoUpdateInterval > Convert.ToSingle(ctrAutoUpdateInterval_X20.Maximum)) Then
            Else
                ctrAutoUpdateInterval_X20.Value = AutoUpdateInterval
            End If
            sk1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Restores the X30 configuration page's sync-time box from SynTime_X30, the name
    ''' Write_Window_settings saves it under; if the key cannot be opened the exception is swallowed
    ''' and the box stays as it is.
    ''' </summary>
    Private Sub Read_Window_setting_X30_Config()

        Dim str As String = "SOFTWARE\Dorlaria\AlvaRex\"
        Dim sk1 As RegistryKey
        Try
            sk1 = Registry.CurrentUser.OpenSubKey(str, False)
        Catch ex As Exception
        End Try

        If Not (sk1 Is Nothing) Then

            ' Nonzero means checked; unlike AutoUpdate, SynTime keeps the raw stored value rather
            ' than being normalised to 1.
            SynTime = sk1.GetValue("SynTime_X30", 0)
            If (SynTime <> 0) Then
                ctrSynTime_X30.Checked = True
            Else
                ctrSynTime_X30.Checked = False
            End If
            sk1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Paints the X30 status page from RlyStatus, RlyLEDStatus, InputStatus, OutputStatus, the
    ''' current readings and ActiveGroup, all filled elsewhere and only read here.
    ''' </summary>
    Private Sub Status_to_Display_X30()
        ' &H1B is exactly the four bits tested below (&H1, &H2, &H8, &H10), so entering this
        ' branch guarantees at least one message and a visible label. Bit &H4 is left out and
        ' handled as Clock Loss in the Else. Example: RlyStatus = &H12 shows "Calibration Error",
        ' a line break, then "ADC Error".
        If (RlyStatus And &H1B) <> 0 Then

            lbl_TripLED_X30.Text = "Error"
            lbl_TripLED_X30.BackColor = System.Drawing.Color.Red
            lbl_TripLED_X30.ForeColor = Color.WhiteSmoke

            ' While an error is shown the alarm indicator is reset to idle: alarm_LED 0, empty
            ' text and the (227, 238, 249) background used as its idle colour throughout this
            ' routine.
            alarm_LED = 0
            lbl_AlrmLED_X30.Text = ""
            lbl_AlrmLED_X30.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))

            lbl_Rlystatus_X30.BackColor = Color.Red
            lbl_Rlystatus_X30.ForeColor = Color.White
            ' Text is cleared first so each message below can tell whether it is the first one or
            ' must be appended after vbCr.
            lbl_Rlystatus_X30.Text = ""

            If (RlyStatus And &H1) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                lbl_Rlystatus_X30.Text = "Memory Error"
            End If

            If (RlyStatus And &H2) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                If lbl_Rlystatus_X30.Text = "" Then
                    lbl_Rlystatus_X30.Text = "Calibration Error"
                Else
                    lbl_Rlystatus_X30.Text = lbl_Rlystatus_X30.Text & vbCr & "Calibration Error"
                End If

            End If

            If (RlyStatus And &H8) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                If lbl_Rlystatus_X30.Text = "" Then
                    lbl_Rlystatus_X30.Text = "Clock Error"
                Else
                    lbl_Rlystatus_X30.Text = lbl_Rlystatus_X30.Text & vbCr & "Clock Error"
                End If
            End If

            If (RlyStatus And &H10) <> 0 Then
                lbl_Rlystatus_X30.Visible = True
                If lbl_Rlystatus_X30.Text = "" Then
                    lbl_Rlystatus_X30.Text = "ADC Error"
                Else
                    lbl_Rlystatus_X30.Text = lbl_Rlystatus_X30.Text & vbCr & "ADC Error"
                End If
            End If

        Else

            ' Without an error, Clock Loss is the only relay status shown, in black on yellow;
            ' otherwise the status label is hidden.
            If (RlyStatus And &H4) <> 0 Then

                lbl_Rlystatus_X30.Visible = True
                lbl_Rlystatus_X30.ForeColor = Color.Black
                lbl_Rlystatus_X30.BackColor = Color.Yellow
                lbl_Rlystatus_X30.Text = "Clock Loss"

            Else

                lbl_Rlystatus_X30.Visible = False

            End If

            ' &HFFFF& is a Long mask of 65535, so only the low 16 bits of RlyLEDStatus count. With
            ' all of them clear the trip label shows NORMAL in green and the alarm indicator goes
            ' idle.
            If (RlyLEDStatus And &HFFFF&) = 0 Then
                'No error

                lbl_TripLED_X30.Text = "NORMAL"
                lbl_TripLED_X30.BackColor = System.Drawing.Color.Green
                lbl_TripLED_X30.ForeColor = Color.WhiteSmoke

                alarm_LED = 0
                lbl_AlrmLED_X30.Text = ""
                lbl_AlrmLED_X30.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
            Else
                ' Bit &H1 selects the TRIP display; without it the trip label is blanked to
                ' WhiteSmoke with black text.
                If (RlyLEDStatus And &H1) <> 0 Then
                    lbl_TripLED_X30.Text = "TRIP"
                    lbl_TripLED_X30.BackColor = System.Drawing.Color.Red
                    lbl_TripLED_X30.ForeColor = Color.WhiteSmoke
                Else
                    lbl_TripLED_X30.Text = ""
                    lbl_TripLED_X30.BackColor = System.Drawing.Color.WhiteSmoke
                    lbl_TripLED_X30.ForeColor = Color.Black
                End If

                ' Bits &H4 and &H8 choose the alarm state: a masked value of 0 gives alarm_LED 0
                ' and the idle look, 4 gives 1, and 8 gives 2. When both bits are set the mask is
                ' &HC, no branch matches and alarm_LED keeps its previous value. For 1 and 2 only
                ' alarm_LED changes here; the alarm label is not touched in this routine.
                If (RlyLEDStatus And &HC) = 0 Then
                    alarm_LED = 0
                    lbl_AlrmLED_X30.Text = ""
                    lbl_AlrmLED_X30.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
                ElseIf (RlyLEDStatus And &HC) = 4 Then
                    alarm_LED = 1
                ElseIf (RlyLEDStatus And &HC) = 8 Then
                    alarm_LED = 2
                End If
            End If

        End If

        ' Input bits &H1 and &H2 and output bits &H1 to &H8 each drive one indicator through
        ' in_out_disp, on when the bit is set and off otherwise, whichever branch ran above.
        If (InputStatus And &H1) <> 0 Then
            in_out_disp(lbl_Input1_X30, True)
        Else
            in_out_disp(lbl_Input1_X30, False)
        End If

        If (InputStatus And &H2) <> 0 Then
            in_out_disp(lbl_Input2_X30, True)
        Else
            in_out_disp(lbl_Input2_X30, False)
        End If

        If (OutputStatus And &H1) <> 0 Then
            in_out_disp(lbl_Rly1_X30, True)
        Else
            in_out_disp(lbl_Rly1_X30, False)
        End If

        If (OutputStatus And &H2) <> 0 Then
            in_out_disp(lbl_Rly2_X30, True)
        Else
            in_out_disp(lbl_Rly2_X30, False)
        End If

        If (OutputStatus And &H4) <> 0 Then
            in_out_disp(lbl_Rly3_X30, True)
        Else
            in_out_disp(lbl_Rly3_X30, False)
        End If


        If (OutputStatus And &H8) <> 0 Then
            in_out_disp(lbl_Rly4_X30, True)
        Else
            in_out_disp(lbl_Rly4_X30, False)
        End If

        ' The readings are divided by 100 before formatting, so IL1 = 1234 is shown through
        ' Display_Format(12.34); maxima and averages are scaled the same way.
        lbl_IL1_X30.Text = Display_Format(IL1 / 100)
        lbl_IL2_X30.Text = Display_Format(IL2 / 100)
        lbl_IL3_X30.Text = Display_Format(IL3 / 100)
        lbl_I0_X30.Text = Display_Format(I0 / 100)
        lbl_IL1_Max_X30.Text = Display_Format(IL1_Max / 100)
        lbl_IL2_Max_X30.Text = Display_Format(IL2_Max / 100)
        lbl_IL3_Max_X30.Text = Display_Format(IL3_Max / 100)
        lbl_I0_Max_X30.Text = Display_Format(I0_Max / 100)
        lbl_IL1_Avg_X30.Text = Display_Format(IL1_Avg / 100)
        lbl_IL2_Avg_X30.Text = Display_Format(IL2_Avg / 100)
        lbl_IL3_Avg_X30.Text = Display_Format(IL3_Avg / 100)
        lbl_I0_Avg_X30.Text = Display_Format(I0_Avg / 100)

        ' ActiveGroup counts from zero while the page numbers groups from 1, so 0 displays "1".
        lbl_ActiveGrp_X30.Text = CStr(ActiveGroup + 1)

    End Sub

    ''' <summary>
    ''' Works like the X20 reader but for the X30 page: _X30 value names, ctrAutoUpdate_X30,
    ''' ctrAutoUpdateInterval_X30 and Timer2. It sets the same shared AutoUpdate and
    ''' AutoUpdateInterval fields.
    ''' </summary>
    Private Sub Read_Window_setting_X30_Status()

        Dim str As String = "SOFTWARE\Dorlaria\AlvaRex\"
        Dim sk1 As RegistryKey
        Try
            sk1 = Registry.CurrentUser.OpenSubKey(str, False)
        Catch ex As Exception
            MsgBox("Cannot read from registry!" & vbCr & ex.Message & vbCr & "Using default settings.", MsgBoxStyle.Exclamation)
        End Try

        If Not (sk1 Is Nothing) Then
            AutoUpdate = sk1.GetValue("AutoUpdate_X30", 0)
            If (AutoUpdate <> 0) Then
                ctrAutoUpdate_X30.Checked = True
                Timer2.Enabled = True
                AutoUpdate = 1
            Else
                ctrAutoUpdate_X30.Checked = False
                Timer2.Enabled = False
                AutoUpdate = 0
            End If
            AutoUpdateInterval = sk1.GetValue("AutoUpdateInterval_X30", 0)
            If (AutoUpdateInterval < Convert.ToSingle(ctrAutoUpdateInterval_X30.Minimum) Or AutoUpdateInterval > Convert.ToSingle(ctrAutoUpdateInterval_X30.Maximum)) Then
            Else
                ctrAutoUpdateInterval_X30.Value = AutoUpdateInterval
            End If
            sk1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves SynTime under the name the configuration page's reader restores it from: SynTime_X60
    ''' for MK2200L, SynTime_X30 or SynTime_X20. No reader restores an X10 value, so none is
    ''' written for it.
    ''' </summary>
    Private Sub Write_Window_settings()
        ' Any tab other than the model pages gives "", which fails the test below, so nothing is
        ' written.
        Dim model As String = Window_settings_model()

        If model = "X60" Or model = "X30" Or model = "X20" Then
            WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "SynTime_" & model, CInt(SynTime))
        End If
    End Sub

    ''' <summary>
    ''' The auto update check boxes and interval boxes call this on every change. The designer
    ''' already sets the interval boxes while it builds the window, so nothing is written before
    ''' the window is shown: the saved values are not overwritten by the designer's.
    ''' </summary>
    Private Sub to_Write_Window_settings(ByVal name As String)
        If Me.Visible Then
            Write_Window_settings_AutoUpdate(name)
        End If
    End Sub

    ''' <summary>
    ''' AUTO_UPDATE saves AutoUpdate (1 or 0, as the check box handlers and StopAutoUpdate leave
    ''' it) as AutoUpdate_ and the model; INTERVAL saves the page's interval box in seconds as
    ''' AutoUpdateInterval_ and the model. Read_Window_setting_*_Status restore both.
    ''' </summary>
    Private Sub Write_Window_settings_AutoUpdate(ByVal name As String)
        Dim model As String = Window_settings_model()
        Dim ctrInterval As NumericUpDown

        ' Picks the interval box of the shown model's page; the box is read only for INTERVAL, but
        ' this Select also decides which models may save anything at all.
        Select Case model
            Case "X60"
                ctrInterval = ctrAutoUpdateInterval_MK2200L
            Case "X30"
                ctrInterval = ctrAutoUpdateInterval_X30
            Case "X20"
                ctrInterval = ctrAutoUpdateInterval_X20
            Case "X10"
                ctrInterval = ctrAutoUpdateInterval_X10
            Case Else
                ' MerCs ELR and the record pages have no saved auto update.
                Exit Sub
        End Select

        ' A name other than AUTO_UPDATE or INTERVAL writes nothing. Example: with the X30 status
        ' tab shown and name = INTERVAL, the value AutoUpdateInterval_X30 receives
        ' CSng(ctrAutoUpdateInterval_X30.Value).
        If name = AUTO_UPDATE Then
            WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "AutoUpdate_" & model, AutoUpdate)
        ElseIf name = INTERVAL Then
            WriteToRegistry(RegistryHive.CurrentUser, RegistryPath, "AutoUpdateInterval_" & model, CSng(ctrInterval.Value))
        End If
    End Sub

    ''' <summary>
    ''' The model part of the value names, from the tab that is shown (its status or its
    ''' configuration page): "X60" for MK2200L, whose readers use the X60 names, then "X30", "X20"
    ''' or "X10". Any other tab gives "". A page the tab holds under no such key is never shown.
    ''' </summary>
    Private Function Window_settings_model() As String
        Dim page As Janus.Windows.UI.Tab.UITabPage

        ' Models are tried in this order, each status page before its configuration page, and the
        ' first selected page found decides the result.
        For Each model As String In New String() {"MK2200L", "X30", "X20", "X10"}
            For Each key As String In New String() {model & "_Status", model & "_Config"}
                ' The IsNot Nothing check lets a key with no page count as not selected instead of
                ' failing on .Selected.
                page = UiTab1.TabPages(key)
                If page IsNot Nothing AndAlso page.Selected Then
                    If model = "MK2200L" Then Return "X60"
                    Return model
                End If
            Next
        Next
        Return ""
    End Function

#End Region


#Region "Start the program"

    ''' <summary>
    ''' Restores ctrSynTime_MK2200L from the value named SynTime_X60, the name Write_Window_settings
    ''' uses for this page; the key is opened read-only and a failure to open it leaves the box
    ''' unchanged.
    ''' </summary>
    Private Sub Read_Window_setting_MK2200L_Config()
        Dim str As String
        Dim sk1 As RegistryKey = Nothing

        str = "SOFTWARE\Dorlaria\AlvaRex\"

        Try
            sk1 = Registry.CurrentUser.OpenSubKey(str, False)
        Catch ex As Exception

        End Try

        If Not (sk1 Is Nothing) Then
            If (False) Then
                SynTime = sk1.GetValue("SynTime_MK2200", 0)
            Else
                SynTime = sk1.GetValue("SynTime_X60", 0)
            End If
            If (SynTime <> 0) Then
                ctrSynTime_MK2200L.Checked = True
            Else
                ctrSynTime_MK2200L.Checked = False
            End If
            sk1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Prepares the X10 pages in a fixed order. First the saved auto update state, then the choice
    ''' lists, then check_setting_limits_X10 and the Set_to_ routines, then the access check, and
    ''' finally ReadSettingFromRelay_X10. The lists are therefore filled before anything selects
    ''' from them.
    ''' </summary>
    Private Sub loadParameters_X10()
        Read_Window_setting_X10_Status()
        ToolTip1.SetToolTip(ctrSynTime_X10, "Check this to write PC date and time to the relay")

        StatusLabel1.Text = "Ready"

        ' The lists are filled only after clearAllItems_X10; each item's position in the Add order
        ' is its index in the list.
        clearAllItems_X10()

        ctrFreq_X10.Items.Add("50")
        ctrFreq_X10.Items.Add("60")

        ctrCurr_X10.Items.Add("RMS")
        ctrCurr_X10.Items.Add("Fundamental")

        ctrDateFormat_X10.Items.Add("DD/MM/YYYY")
        ctrDateFormat_X10.Items.Add("MM/DD/YYYY")

        ctrTimeFormat_X10.Items.Add("12-hour")
        ctrTimeFormat_X10.Items.Add("24-hour")

        ctrChangeGrp_X10.Items.Add("Menu")
        ctrChangeGrp_X10.Items.Add("Input")


        ctrSettingGrp_X10.Items.Add("1")
        ctrSettingGrp_X10.Items.Add("2")

        ctrLCDBrightness_X10.Items.Add("Low")
        ctrLCDBrightness_X10.Items.Add("Medium")
        ctrLCDBrightness_X10.Items.Add("High")

        ctrRstScroll_X10.Items.Add("No")
        ctrRstScroll_X10.Items.Add("Yes")

        ' Active High comes before Active Low here, the reverse of ctrIp1Type_X20 on the X20 page,
        ' so the same index means the opposite level on the two models.
        ctrIp1Func_X10.Items.Add("Active High")
        ctrIp1Func_X10.Items.Add("Active Low")

        ctrIp1Type_X10.Items.Add("None")
        ctrIp1Type_X10.Items.Add("Trip Reset")
        ctrIp1Type_X10.Items.Add("Blocking Logic")
        ctrIp1Type_X10.Items.Add("Group Select")
        ctrIp1Type_X10.Items.Add("Sync Clock")
        ctrIp1Type_X10.Items.Add("Remote Test")
        ctrIp1Type_X10.Items.Add("AUX1")

        ctrRly1Func_X10.Items.Add("Manual")
        ctrRly1Func_X10.Items.Add("Auto")

        ctrRly2Func_X10.Items.Add("Manual")
        ctrRly2Func_X10.Items.Add("Auto")

        ctrRly1FuncLogic_X10.Items.Add("No")
        ctrRly1FuncLogic_X10.Items.Add("Yes")

        ctrRly2FuncLogic_X10.Items.Add("No")
        ctrRly2FuncLogic_X10.Items.Add("Yes")

        check_setting_limits_X10()
        Set_to_Configuration_X10()
        Set_to_Protection_G1_X10()
        Set_to_Protection_G2_X10()
        Set_to_Input_X10()
        Set_to_Output_X10()

        ' Access level 1 disables the write buttons, including the shared btnWriteAllSet, while
        ' the read from the relay below still runs.
        If access_level = 1 Then

            btnWriteAllSet.Enabled = False
            btnWriteConfSet_X10.Enabled = False
            btnWriteInputSet_X10.Enabled = False
            btnWriteOutputSet_X10.Enabled = False
            btnWriteOutputSet_X10.Enabled = False
            btnWriteProGrp1Set_X10.Enabled = False
            btnWriteProGrp2Set_X10.Enabled = False
        End If

        ReadSettingFromRelay_X10()
    End Sub


    ''' <summary>
    ''' Prepares the X20 pages in the same order as loadParameters_X10: saved auto update state,
    ''' choice lists, limits and Set_to_ routines, access check, then ReadSettingFromRelay_X20. Its
    ''' lists differ from the X10 ones, adding the ctrEFLow lists for both groups.
    ''' </summary>
    Private Sub loadParameters_X20()


        Read_Window_setting_X20_Status()
        ToolTip1.SetToolTip(ctrSynTime_X20, "Check this to write PC date and time to the relay")

        StatusLabel1.Text = "Ready"

        clearAllItems_X20()

        ctrFreq_X20.Items.Add("50")
        ctrFreq_X20.Items.Add("60")

        ctrDateFormat_X20.Items.Add("DD/MM/YYYY")
        ctrDateFormat_X20.Items.Add("MM/DD/YYYY")

        ctrTimeFormat_X20.Items.Add("12-hour")
        ctrTimeFormat_X20.Items.Add("24-hour")

        ctrChangeGrp_X20.Items.Add("Menu")
        ctrChangeGrp_X20.Items.Add("Input")


        ctrSettingGrp_X20.Items.Add("1")
        ctrSettingGrp_X20.Items.Add("2")

        ctrLCDBrightness_X20.Items.Add("Low")
        ctrLCDBrightness_X20.Items.Add("Medium")
        ctrLCDBrightness_X20.Items.Add("High")

        ctrRstScroll_X20.Items.Add("No")
        ctrRstScroll_X20.Items.Add("Yes")

        ' The G1 and G2 lists receive the same items in the same order, so an index means the same
        ' choice in either group.
        ctrEFLowDlyType_G1_X20.Items.Add("Definite Time")
        ctrEFLowDlyType_G1_X20.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G1_X20.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G1_X20.Items.Add("Nrml Inverse 1.3/10")

        ctrEFLowDlyType_G2_X20.Items.Add("Definite Time")
        ctrEFLowDlyType_G2_X20.Items.Add("IDMT")

        ctrEFLowIDMTCurve_G2_X20.Items.Add("Normal Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Very Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Extremely Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Long-Time Inverse")
        ctrEFLowIDMTCurve_G2_X20.Items.Add("Nrml Inverse 1.3/10")

        ctrIp1Func_X20.Items.Add("None")
        ctrIp1Func_X20.Items.Add("Aux 1")
        ctrIp1Func_X20.Items.Add("Reset")
        ctrIp1Func_X20.Items.Add("Blocking")
        ctrIp1Func_X20.Items.Add("TCS")
        ctrIp1Func_X20.Items.Add("Select Group")
        ctrIp1Func_X20.Items.Add("Cold Load Pick-up")
        ctrIp1Func_X20.Items.Add("Synchronize clock")

        ' Active Low comes first here, at index 0, unlike the X10 page.
        ctrIp1Type_X20.Items.Add("Active Low")
        ctrIp1Type_X20.Items.Add("Active High")

        ctrOp2Func_X20.Items.Add("None")
        ctrOp2Func_X20.Items.Add("Start")
        ctrOp2Func_X20.Items.Add("Trip")
        ctrOp2Func_X20.Items.Add("CBFP")

        ctrOp1Rst_X20.Items.Add("Manual")
        ctrOp1Rst_X20.Items.Add("Auto")

        ctrOp2Rst_X20.Items.Add("Manual")
        ctrOp2Rst_X20.Items.Add("Auto")

        check_setting_limits_X20()
        Set_to_Configuration_X20()
        Set_to_Protection_G1_X20()
        Set_to_Protection_G2_X20()
        Set_to_Input_X20()
        Set_to_Output_X20()

        If access_level = 1 Then

            btnWriteAllSet.Enabled = False
            btnWriteConfSet_X20.Enabled = False
            btnWriteInputSet_X20.Enabled = False
            btnWriteOutputSet_X20.Enabled = False
            btnWriteOutputSet_X20.Enabled = False
            btnWriteProGrp1Set_X20.Enabled = False
            btnWriteProGrp2Set_X20.Enabled = False
        End If

        ReadSettingFromRelay_X20()
    End Sub
#End Region


#Region "Read/write from/to the relay"

    Private Sub ReadSettingFromRelay_MerCs_ELR()
        Dim retcode As Boolean
        Dim len_Recv_disp As Integer
        Dim Scount As Integer
        Dim DataOut() As Byte
        Dim retry_num As Integer    'number of time we tried to get correct response from relay

    End Sub

    ''' <summary>
    ''' Reads all X10 settings from the relay into the page. It checks the model first, then reads
    ''' five blocks in turn, each with up to six attempts: configuration, protection group 1,
    ''' protection group 2, inputs and outputs. Any block that still fails stops the read. Every
    ''' path ends at PROC_ERR, which restores the cursor and buttons.
    ''' </summary>
    Private Sub ReadSettingFromRelay_X10()

        Dim retcode As Boolean
        Dim Scount As Integer
        ' It stays 0 when the port fails to open or when every model check gives some other
        ' result, and the message is then "Read Error".
        Dim Fail_Type As Integer        '1 is Wrong relay model, 0 others
        Dim Data_Out() As Byte
        Dim retry_num As Integer

        ' This jump comes before the wait cursor, button disabling and StopAutoUpdate. retcode is
        ' still False, so PROC_ERR shows "Read Error" and re-enables the buttons.
        If (OpenSerialPort() = False) Then
            GoTo PROC_ERR
        End If


        FailCount = 0
        Me.Cursor = Cursors.WaitCursor

        Disble_buttons_X10()

        'these are to make sure everything is OK before reading from relay
        StopAutoUpdate()


        retcode = False
        ' check_model_X10 is tried up to six times (0 To 5). A result of 1 means the expected
        ' model and ends the loop with retcode True. A result of 2 ends it at once with Fail_Type
        ' 1, and any other result tries again. Example: results 0, 0, 2 leave retcode False and
        ' Fail_Type 1, so "Error! Wrong target relay!" is shown.
        For retry_num = 0 To 5
            Scount = check_model_X10()
            If (Scount = 1) Then
                retcode = True
                Fail_Type = 0
                Exit For
            ElseIf Scount = 2 Then
                Fail_Type = 1
                Exit For
            End If
        Next retry_num
        If (retcode = False) Then    'after all retries, if can not talk to relay:
            GoTo PROC_ERR
        End If


        Show_Status1("Reading from Relay...", status_read_comm)


        'STEP 0: Read all of the following setting from the relay

        'STEP 1:   read configuration settings first
        retcode = False

        ' Each attempt builds a fresh eight-byte request with byte 0 = RelayAddress and byte 1 =
        ' &H3, as in every request of this routine. Bytes 4, 6 and 7 are left at zero.
        ' SendSerialData returning 1 counts as success, after which the answer is copied to the
        ' page and the limits are checked again.
        For retry_num = 0 To 5
            'read configuration settings 
            ReDim Data_Out(7)
            Data_Out(0) = RelayAddress
            Data_Out(1) = &H3
            Data_Out(2) = &H2
            Data_Out(3) = &H4
            Data_Out(4) = &H0
            Data_Out(5) = &HC
            Data_Out(6) = 0 'checksum
            Data_Out(7) = 0 'checksum
            Scount = SendSerialData(Data_Out)
            If (Scount = 1) Then
                retcode = True
                Comm_to_Set_Configuration_X10()           'copy to screen
                check_setting_limits_X10()
                Exit For
            End If
        Next retry_num

        ' retcode is still False only when all six attempts failed; Fail_Type is 0 then, so the
        ' message is "Read Error".
        If retcode = False Then
            GoTo PROC_ERR
        End If

        'STEP 2:   read protectionG1  settings 
        retcode = False
        For retry_num = 0 To 5

            'read protection G1 settings
            ReDim Data_Out(7)
            Data_Out(0) = RelayAddress
            Data_Out(1) = &H3
            Data_Out(2) = &H3
            Data_Out(3) = &H0
            Data_Out(4) = &H0
            Data_Out(5) = &H15
            Data_Out(6) = 0 'checksum
            Data_Out(7) = 0 'checksum
            Scount = SendSerialData(Data_Out)
            If (Scount = 1) Then
                retcode = True
                Comm_to_Set_ProtectionG1_X10()           'copy to screen
                check_setting_limits_X10()
                Exit For
            End If
        Next retry_num

        If retcode = False Then
            GoTo PROC_ERR
        End If

        'STEP 3:   read protection G2  settings 
        retcode = False
        ' The group 2 request matches the group 1 request in every byte except byte 2.
        For retry_num = 0 To 5

            'read protection G2 settings
            ReDim Data_Out(7)
            Data_Out(0) = RelayAddress
            Data_Out(1) = &H3
            Data_Out(2) = &H4
            Data_Out(3) = &H0
            Data_Out(4) = &H0
            Data_Out(5) = &H15
            Data_Out(6) = 0 'checksum
            Data_Out(7) = 0 'checksum
            Scount = SendSerialData(Data_Out)
            If (Scount = 1) Then
                retcode = True
                Comm_to_Set_ProtectionG2_X10()
                check_setting_limits_X10()
                Exit For
            End If
        Next retry_num

        If retcode = False Then
            GoTo PROC_ERR
        End If


        'STEP 4: Read input settings from the relay

        retcode = False
        ' The input request shares byte 2 with the configuration request and differs from it in
        ' bytes 3 and 5; the output request below does the same.
        For retry_num = 0 To 5
            'read Input settings 
            ReDim Data_Out(7)
            Data_Out(0) = RelayAddress
            Data_Out(1) = &H3
            Data_Out(2) = &H2
            Data_Out(3) = &H40
            Data_Out(4) = &H0
            Data_Out(5) = &H4
            Data_Out(6) = 0 'checksum
            Data_Out(7) = 0 'checksum
            Scount = SendSerialData(Data_Out)
            If (Scount = 1) Then
                retcode = True
                Comm_to_Set_Input_X10()           'copy to screen
                check_setting_limits_X10()
                Exit For
            End If
        Next retry_num

        If retcode = False Then
            GoTo PROC_ERR
        End If

        'STEP 5: Read output settings from the relay

        retcode = False
        For retry_num = 0 To 5
            'read Output settings 
            ReDim Data_Out(7)
            Data_Out(0) = RelayAddress
            Data_Out(1) = &H3
            Data_Out(2) = &H2
            Data_Out(3) = &H70
            Data_Out(4) = &H0
            Data_Out(5) = &H9
            Data_Out(6) = 0 'checksum
            Data_Out(7) = 0 'checksum
            Scount = SendSerialData(Data_Out)
            If (Scount = 1) Then
                retcode = True
                Comm_to_Set_Output_X10()           'copy to screen
                check_setting_limits_X10()
                Exit For
            End If
        Next retry_num

        If retcode = False Then
            GoTo PROC_ERR
        End If

        ' Once all five blocks have been read, the Set_to_ routines run again, in the same order
        ' loadParameters_X10 uses after filling its lists.
        Set_to_Configuration_X10()
        Set_to_Protection_G1_X10()
        Set_to_Protection_G2_X10()
        Set_to_Input_X10()
        Set_to_Output_X10()

        Show_Status1("Read OK", status_read_comm)

' Success also falls through to this label; retcode is True then, so no error text replaces "Read
' OK".
PROC_ERR:

        If retcode = False Then
            If (Fail_Type = 1) Then
                Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Else
                Show_Status1("Read Error", status_read_comm_fault)
            End If
        End If


        ' The cursor and buttons are restored on every path, including the early exit when the
        ' port did not open.
        Me.Cursor = Cursors.Default
        Enable_buttons_X10()


    End Sub

#End Region

End Class
