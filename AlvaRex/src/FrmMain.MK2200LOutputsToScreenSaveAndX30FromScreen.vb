' Moves relay settings between the screen controls and the form's shared setting variables. It
' also sends the toolbar's Save, Load and Export to Excel to whichever model tab is selected.
' Saving and exporting first run the *_to_Set_* methods to copy the fields into the variables,
' then write them out. Loading runs the same path backwards: the file fills the variables, their
' limits are checked, and the Set_to_* methods show them. Several variables are shared by more
' than one model, so what gets written depends on which model's methods ran just before. On/off
' boxes are packed as bits in integer masks, and times and thresholds are stored in hundredths of
' the shown value.
Imports System.IO
Imports Dorlaria.Common.Util
Imports System.Drawing.Image
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.StatusBar
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.Common

Imports Janus.Windows.UI.Tab
Imports Janus.Windows.GridEX



Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub Set_to_Output_MK2200L()

        ' IRFYesNo drives a pair of option buttons, so both are always set explicitly. Zero
        ' selects No and any other value selects Yes.
        If (IRFYesNo = &H0) Then
            ctrIRFNo.Checked = True
            ctrIRFYes.Checked = False
        Else
            ctrIRFNo.Checked = False
            ctrIRFYes.Checked = True
        End If


        ' The stored reset mode is used directly as the list index, so its value must fall within
        ' the list's item count.
        Me.ctrOp1Rst_MK2200L.SelectedIndex = Op1Rst

        ' Op1Link is a bit mask with one bit per linked element: 0x1 ILow, 0x2 IHigh, 0x4 IxHigh,
        ' 0x8 EFLow, 0x10 EFHigh, 0x20 thermal, 0x40 Aux1, 0x80 Aux2 and 0x400 control. For output
        ' 1 only these nine bits are read; 0x100 and 0x200 have no box here. For example, &H403
        ' ticks ILow, IHigh and Control and clears the rest.
        If (Op1Link And &H1) <> &H0 Then
            Me.ctrOp1ILow_MK2200L.Checked = True
        Else
            Me.ctrOp1ILow_MK2200L.Checked = False
        End If

        If (Op1Link And &H2) <> &H0 Then
            Me.ctrOp1IHigh_MK2200L.Checked = True
        Else
            Me.ctrOp1IHigh_MK2200L.Checked = False
        End If

        If (Op1Link And &H4) <> &H0 Then
            Me.ctrOp1IxHigh_MK2200L.Checked = True
        Else
            Me.ctrOp1IxHigh_MK2200L.Checked = False
        End If

        If (Op1Link And &H8) <> &H0 Then
            Me.ctrOp1EFLow_MK2200L.Checked = True
        Else
            Me.ctrOp1EFLow_MK2200L.Checked = False
        End If

        If (Op1Link And &H10) <> &H0 Then
            Me.ctrOp1EFHigh_MK2200L.Checked = True
        Else
            Me.ctrOp1EFHigh_MK2200L.Checked = False
        End If

        If (Op1Link And &H20) <> &H0 Then
            Me.ctrOp1Thml_MK2200L.Checked = True
        Else
            Me.ctrOp1Thml_MK2200L.Checked = False
        End If

        If (Op1Link And &H40) <> &H0 Then
            Me.ctrOp1Aux1_MK2200L.Checked = True
        Else
            Me.ctrOp1Aux1_MK2200L.Checked = False
        End If

        If (Op1Link And &H80) <> &H0 Then
            Me.ctrOp1Aux2_MK2200L.Checked = True
        Else
            Me.ctrOp1Aux2_MK2200L.Checked = False
        End If


        ' The Long zero gives the same test as the Integer zero used in the other lines.
        If (Op1Link And &H400) <> &H0L Then
            Me.ctrOp1Control_MK2200L.Checked = True
        Else
            Me.ctrOp1Control_MK2200L.Checked = False
        End If


        ' Outputs 2 to 4 also store a function index, which output 1 does not have.
        Me.ctrOp2Func_MK2200L.SelectedIndex = Op2Func
        Me.ctrOp2Rst_MK2200L.SelectedIndex = Op2Rst

        ' Op2Link uses the same bit layout as Op1Link, plus 0x100 for TCS and 0x200 for demand.
        ' For example, &H300 ticks only TCS and Dmd.
        If (Op2Link And &H1) <> &H0 Then
            Me.ctrOp2ILow_MK2200L.Checked = True
        Else
            Me.ctrOp2ILow_MK2200L.Checked = False
        End If

        If (Op2Link And &H2) <> &H0 Then
            Me.ctrOp2IHigh_MK2200L.Checked = True
        Else
            Me.ctrOp2IHigh_MK2200L.Checked = False
        End If

        If (Op2Link And &H4) <> &H0 Then
            Me.ctrOp2IxHigh_MK2200L.Checked = True
        Else
            Me.ctrOp2IxHigh_MK2200L.Checked = False
        End If

        If (Op2Link And &H8) <> &H0 Then
            Me.ctrOp2EFLow_MK2200L.Checked = True
        Else
            Me.ctrOp2EFLow_MK2200L.Checked = False
        End If

        If (Op2Link And &H10) <> &H0 Then
            Me.ctrOp2EFHigh_MK2200L.Checked = True
        Else
            Me.ctrOp2EFHigh_MK2200L.Checked = False
        End If

        If (Op2Link And &H20) <> &H0 Then
            Me.ctrOp2Thml_MK2200L.Checked = True
        Else
            Me.ctrOp2Thml_MK2200L.Checked = False
        End If

        If (Op2Link And &H40) <> &H0 Then
            Me.ctrOp2Aux1_MK2200L.Checked = True
        Else
            Me.ctrOp2Aux1_MK2200L.Checked = False
        End If

        If (Op2Link And &H80) <> &H0 Then
            Me.ctrOp2Aux2_MK2200L.Checked = True
        Else
            Me.ctrOp2Aux2_MK2200L.Checked = False
        End If

        If (Op2Link And &H100) <> &H0 Then
            Me.ctrOp2TCS_MK2200L.Checked = True
        Else
            Me.ctrOp2TCS_MK2200L.Checked = False
        End If

        If (Op2Link And &H200) <> &H0 Then
            Me.ctrOp2Dmd_MK2200L.Checked = True
        Else
            Me.ctrOp2Dmd_MK2200L.Checked = False
        End If

        If (Op2Link And &H400) <> &H0 Then
            Me.ctrOp2Control_MK2200L.Checked = True
        Else
            Me.ctrOp2Control_MK2200L.Checked = False
        End If

        ' key_pressed stays 1 from here until the last line of the method, so the CBFP delay and
        ' include-aux controls of outputs 2 to 4 are all set while it reads 1.
        key_pressed = 1
        ' The delay is stored in hundredths and shown in whole units. For example, a stored 250
        ' shows as 2.5. This reverses the multiply by 100 used when the screen is saved.
        Me.ctrOp2CBFP_Dly_MK2200L.Value = Op2CBFP_Dly / 100
        ' Only a stored 1 ticks the box; 0 or any other value leaves it clear.
        If (Op2CBFP_InclAux = 1) Then
            Me.ctrOp2CBFP_InclAux_MK2200L.Checked = True
        Else
            Me.ctrOp2CBFP_InclAux_MK2200L.Checked = False
        End If

        ' Output 3 repeats output 2's layout: function and reset indexes, the eleven-bit link
        ' mask, then the CBFP delay in hundredths.
        Me.ctrOp3Func_MK2200L.SelectedIndex = Op3Func
        Me.ctrOp3Rst_MK2200L.SelectedIndex = Op3Rst

        If (Op3Link And &H1) <> &H0 Then
            Me.ctrOp3ILow_MK2200L.Checked = True
        Else
            Me.ctrOp3ILow_MK2200L.Checked = False
        End If

        If (Op3Link And &H2) <> &H0 Then
            Me.ctrOp3IHigh_MK2200L.Checked = True
        Else
            Me.ctrOp3IHigh_MK2200L.Checked = False
        End If

        If (Op3Link And &H4) <> &H0 Then
            Me.ctrOp3IxHigh_MK2200L.Checked = True
        Else
            Me.ctrOp3IxHigh_MK2200L.Checked = False
        End If

        If (Op3Link And &H8) <> &H0 Then
            Me.ctrOp3EFLow_MK2200L.Checked = True
        Else
            Me.ctrOp3EFLow_MK2200L.Checked = False
        End If

        If (Op3Link And &H10) <> &H0 Then
            Me.ctrOp3EFHigh_MK2200L.Checked = True
        Else
            Me.ctrOp3EFHigh_MK2200L.Checked = False
        End If

        If (Op3Link And &H20) <> &H0 Then
            Me.ctrOp3Thml_MK2200L.Checked = True
        Else
            Me.ctrOp3Thml_MK2200L.Checked = False
        End If

        If (Op3Link And &H40) <> &H0 Then
            Me.ctrOp3Aux1_MK2200L.Checked = True
        Else
            Me.ctrOp3Aux1_MK2200L.Checked = False
        End If

        If (Op3Link And &H80) <> &H0 Then
            Me.ctrOp3Aux2_MK2200L.Checked = True
        Else
            Me.ctrOp3Aux2_MK2200L.Checked = False
        End If

        If (Op3Link And &H100) <> &H0 Then
            Me.ctrOp3TCS_MK2200L.Checked = True
        Else
            Me.ctrOp3TCS_MK2200L.Checked = False
        End If

        If (Op3Link And &H200) <> &H0 Then
            Me.ctrOp3Dmd_MK2200L.Checked = True
        Else
            Me.ctrOp3Dmd_MK2200L.Checked = False
        End If

        If (Op3Link And &H400) <> &H0 Then
            Me.ctrOp3Control_MK2200L.Checked = True
        Else
            Me.ctrOp3Control_MK2200L.Checked = False
        End If

        key_pressed = 1
        Me.ctrOp3CBFP_Dly_MK2200L.Value = Op3CBFP_Dly / 100
        If (Op3CBFP_InclAux = 1) Then
            Me.ctrOp3CBFP_InclAux_MK2200L.Checked = True
        Else
            Me.ctrOp3CBFP_InclAux_MK2200L.Checked = False
        End If

        ' Output 4 follows the same layout as outputs 2 and 3, with its own variables.
        Me.ctrOp4Func_MK2200L.SelectedIndex = Op4Func
        Me.ctrOp4Rst_MK2200L.SelectedIndex = Op4Rst

        If (Op4Link And &H1) <> &H0 Then
            Me.ctrOp4ILow_MK2200L.Checked = True
        Else
            Me.ctrOp4ILow_MK2200L.Checked = False
        End If

        If (Op4Link And &H2) <> &H0 Then
            Me.ctrOp4IHigh_MK2200L.Checked = True
        Else
            Me.ctrOp4IHigh_MK2200L.Checked = False
        End If

        If (Op4Link And &H4) <> &H0 Then
            Me.ctrOp4IxHigh_MK2200L.Checked = True
        Else
            Me.ctrOp4IxHigh_MK2200L.Checked = False
        End If

        If (Op4Link And &H8) <> &H0 Then
            Me.ctrOp4EFLow_MK2200L.Checked = True
        Else
            Me.ctrOp4EFLow_MK2200L.Checked = False
        End If

        If (Op4Link And &H10) <> &H0 Then
            Me.ctrOp4EFHigh_MK2200L.Checked = True
        Else
            Me.ctrOp4EFHigh_MK2200L.Checked = False
        End If

        If (Op4Link And &H20) <> &H0 Then
            Me.ctrOp4Thml_MK2200L.Checked = True
        Else
            Me.ctrOp4Thml_MK2200L.Checked = False
        End If

        If (Op4Link And &H40) <> &H0 Then
            Me.ctrOp4Aux1_MK2200L.Checked = True
        Else
            Me.ctrOp4Aux1_MK2200L.Checked = False
        End If

        If (Op4Link And &H80) <> &H0 Then
            Me.ctrOp4Aux2_MK2200L.Checked = True
        Else
            Me.ctrOp4Aux2_MK2200L.Checked = False
        End If

        If (Op4Link And &H100) <> &H0 Then
            Me.ctrOp4TCS_MK2200L.Checked = True
        Else
            Me.ctrOp4TCS_MK2200L.Checked = False
        End If

        If (Op4Link And &H200) <> &H0 Then
            Me.ctrOp4Dmd_MK2200L.Checked = True
        Else
            Me.ctrOp4Dmd_MK2200L.Checked = False
        End If

        If (Op4Link And &H400) <> &H0 Then
            Me.ctrOp4Control_MK2200L.Checked = True
        Else
            Me.ctrOp4Control_MK2200L.Checked = False
        End If

        key_pressed = 1
        Me.ctrOp4CBFP_Dly_MK2200L.Value = Op4CBFP_Dly / 100
        If (Op4CBFP_InclAux = 1) Then
            Me.ctrOp4CBFP_InclAux_MK2200L.Checked = True
        Else
            Me.ctrOp4CBFP_InclAux_MK2200L.Checked = False
        End If

        ' This clears key_pressed after the last control is set, so it reads 0 again once the
        ' output tab is filled.
        key_pressed = 0
    End Sub
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' The tabs are tested in order and the first selected one wins. If some other tab is
        ' selected, Save does nothing. MK2200L and X30 both go through save_file, while X10 has
        ' its own writer.
        If (UiTab1.TabPages.Item("MK2200L_Config").Selected) Then ' MK2200L
            save_MK2200L()
        ElseIf (UiTab1.TabPages.Item("X30_Config").Selected) Then
            save_X30()
        ElseIf (UiTab1.TabPages.Item("X20_Config").Selected) Then
            save_X20()
        ElseIf (UiTab1.TabPages.Item("X10_Config").Selected) Then ' X10
            save_X10()
        End If
    End Sub

    ''' <summary>
    ''' Loads a setting file into the model on the selected tab, the way tsbSave_Click saves it. The
    ''' values are held to their limits and shown as a read from the relay shows them; a refused or
    ''' cancelled file leaves the tab as it was.
    ''' </summary>
    Private Sub tsbLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLoad.Click
        ' The limits are checked before any Set_to_* call, so the controls only ever get values
        ' that have already been held to range. The five Set_to_* calls then refresh every page of
        ' the tab.
        If (UiTab1.TabPages.Item("MK2200L_Config").Selected) Then
            ' Only a return of 1 leads to checking and showing; any other return skips the whole
            ' refresh.
            If load_file() = 1 Then
                check_setting_limits_MK2200L()
                Set_to_Configuration_MK2200L()
                Set_to_Protection_G1_MK2200L()
                Set_to_Protection_G2_MK2200L()
                Set_to_Input_MK2200L()
                Set_to_Output_MK2200L()
            End If
        ElseIf (UiTab1.TabPages.Item("X30_Config").Selected) Then
            If load_file() = 1 Then
                check_setting_limits_X30()
                Set_to_Configuration_X30()
                Set_to_Protection_G1_X30()
                Set_to_Protection_G2_X30()
                Set_to_Input_X30()
                Set_to_Output_X30()
            End If
        ElseIf (UiTab1.TabPages.Item("X20_Config").Selected) Then
            If load_file() = 1 Then
                check_setting_limits_X20()
                Set_to_Configuration_X20()
                Set_to_Protection_G1_X20()
                Set_to_Protection_G2_X20()
                Set_to_Input_X20()
                Set_to_Output_X20()
            End If
        ElseIf (UiTab1.TabPages.Item("X10_Config").Selected) Then
            ' X10 uses its own file reader, matching save_file_X10 on the save side.
            If load_file_X10() = 1 Then
                check_setting_limits_X10()
                Set_to_Configuration_X10()
                Set_to_Protection_G1_X10()
                Set_to_Protection_G2_X10()
                Set_to_Input_X10()
                Set_to_Output_X10()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports to Excel what the selected tab shows: a configuration tab's settings, taken from its
    ''' fields as tsbSave_Click takes them, or the grid of records on a records tab.
    ''' </summary>
    Private Sub tsbExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToExcel.Click
        Try
            ' The settings are copied from the fields first, so the workbook shows what is on
            ' screen now, even if it was never saved or sent.
            If (UiTab1.TabPages.Item("MK2200L_Config").Selected) Then
                Configuration_to_Set_MK2200L()
                Protection_G1_to_Set_MK2200L()
                Protection_G2_to_Set_MK2200L()
                Input_to_Set_MK2200L()
                Output_to_Set_MK2200L()
                saveToExcel_MK2200L()
            ElseIf (UiTab1.TabPages.Item("X30_Config").Selected) Then
                Configuration_to_Set_X30()
                Protection_G1_to_Set_X30()
                Protection_G2_to_Set_X30()
                Input_to_Set_X30()
                Output_to_Set_X30()
                saveToExcel_X30()
            ElseIf (UiTab1.TabPages.Item("X20_Config").Selected) Then
                Configuration_to_Set_X20()
                Protection_G1_to_Set_X20()
                Protection_G2_to_Set_X20()
                Input_to_Set_X20()
                Output_to_Set_X20()
                saveToExcel_X20()
            ElseIf (UiTab1.TabPages.Item("X10_Config").Selected) Then
                Configuration_to_Set_X10()
                Protection_G1_to_Set_X10()
                Protection_G2_to_Set_X10()
                Input_to_Set_X10()
                Output_to_Set_X10()
                saveToExcel_X10()
            ElseIf (UiTab1.TabPages.Item("FaultRecords").Selected) Then
                ' Fault records come from GridEX1 and event records from GridEX3. Those grids are
                ' exported as they stand, with no setting variables involved.
                Call New ExcelExporter().ExportToExcel(GridEX1)
            ElseIf (UiTab1.TabPages.Item("EventRecords").Selected) Then
                Call New ExcelExporter().ExportToExcel(GridEX3)
            End If
        Catch ex As Exception
            ' ExcelExporter says in its message what failed: no Excel, or no record to export.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Copies every X10 page into the setting variables in the same order as the other models, then
    ''' writes them with the X10 file writer.
    ''' </summary>
    Private Sub save_X10()
        Configuration_to_Set_X10()
        Protection_G1_to_Set_X10()
        Protection_G2_to_Set_X10()
        Input_to_Set_X10()
        Output_to_Set_X10()

        Dim Status_Save As Integer
        ' save_file_X10 reads the variables filled just above, so those five copy calls must stay
        ' ahead of it.
        Status_Save = save_file_X10() ' proses menyimpanan data dari variabel ke File setting

        ' A return of 1 shows success and 0 shows an error. Any other return leaves the status bar
        ' as it was.
        If (Status_Save = 1) Then
            Show_Status1("File Saving OK", status_read_comm)
        ElseIf (Status_Save = 0) Then
            Show_Status1("File Saving Error", status_read_comm_fault)
        End If
    End Sub
    ''' <summary>
    ''' Copies the MK2200L pages into the setting variables and writes them with save_file,
    ''' reporting the result the same way save_X10 does.
    ''' </summary>
    Private Sub save_MK2200L()
        Configuration_to_Set_MK2200L()
        Protection_G1_to_Set_MK2200L()
        Protection_G2_to_Set_MK2200L()
        Input_to_Set_MK2200L()
        Output_to_Set_MK2200L()
        Dim Status_Save As Integer
        ' save_X30 uses this same writer, so the file holds whichever model's fields were copied
        ' into the shared variables just before.
        Status_Save = save_file() ' proses menyimpanan data dari variabel ke File setting

        If (Status_Save = 1) Then
            Show_Status1("File Saving OK", status_read_comm)
        ElseIf (Status_Save = 0) Then
            Show_Status1("File Saving Error", status_read_comm_fault)
        End If
    End Sub
    ''' <summary>
    ''' The same as save_MK2200L, but the variables are filled from the X30 fields.
    ''' </summary>
    Private Sub save_X30()
        Configuration_to_Set_X30()
        Protection_G1_to_Set_X30()
        Protection_G2_to_Set_X30()
        Input_to_Set_X30()
        Output_to_Set_X30()
        Dim Status_Save As Integer
        ' The writer is shared with MK2200L, so the X30 copy calls above decide what ends up in
        ' the file.
        Status_Save = save_file() ' proses menyimpanan data dari variabel ke File setting

        If (Status_Save = 1) Then
            Show_Status1("File Saving OK", status_read_comm)
        ElseIf (Status_Save = 0) Then
            Show_Status1("File Saving Error", status_read_comm_fault)
        End If
    End Sub
    ''' <summary>
    ''' Reads the X30 configuration page into the shared configuration variables. List boxes are
    ''' stored as their indexes, and time and threshold boxes are multiplied by 100 where the file
    ''' keeps hundredths.
    ''' </summary>
    Private Sub Configuration_to_Set_X30()
        Freq = ctrFreq_X30.SelectedIndex
        ' The time window and the two CT primaries are stored as shown, with no scaling.
        TimeWindow = ctrTimeWindow_X30.Value
        LCTPri = ctrLCTPri_X30.Value
        ECTPri = ctrECTPri_X30.Value

        ' A ticked time-sync box is stored as 1 and a clear one as 0.
        If (ctrSynTime_X30.Checked) Then
            SynTime = &H1
        Else
            SynTime = &H0
        End If

        DateFormat = ctrDateFormat_X30.SelectedIndex
        TimeFormat = ctrTimeFormat_X30.SelectedIndex
        ChangeGrp = ctrChangeGrp_X30.SelectedIndex
        SettingGrp = ctrSettingGrp_X30.SelectedIndex
        LCDOnTime = ctrLCDOnTime_X30.Value
        LCDBrightness = ctrLCDBrightness_X30.SelectedIndex
        RstScroll = ctrRstScroll_X30.SelectedIndex

        ' The demand alarm that Set_to_Configuration_X30 shows, stored as the MK2200L stores it.
        DmdYesNo = IIf(ctrDmdNo_X30.Checked, &H0, &H1)
        ' Stored in hundredths. For example, a threshold of 1.25 on screen becomes 125, and a
        ' delay of 0.5 becomes 50.
        IdmdThreshold = ctrIdmdThreshold_X30.Value * 100
        tIdmdDly = ctrtIdmdDly_X30.Value * 100

        CLPULevel = ctrCLPULevel_X30.Value
        ' The cold-load pickup level is kept unscaled, but its delay is stored in hundredths; for
        ' example, 2 on screen becomes 200.
        CLPUDelay = ctrCLPUDelay_X30.Value * 100

        ' CLPUElement is updated in place, one bit for each element box Set_to_Configuration_X30
        ' shows: 0x1 ILow, 0x2 IHigh, 0x4 IxHigh, 0x8 EFLow, 0x10 EFHigh, 0x20 thermal.
        CLPUElement = IIf(ctrCLPU_ILow_X30.Checked, CLPUElement Or &H1, CLPUElement And Not &H1)
        CLPUElement = IIf(ctrCLPU_IHigh_X30.Checked, CLPUElement Or &H2, CLPUElement And Not &H2)
        CLPUElement = IIf(ctrCLPU_IxHigh_X30.Checked, CLPUElement Or &H4, CLPUElement And Not &H4)
        CLPUElement = IIf(ctrCLPU_Thermal_X30.Checked, CLPUElement Or &H20, CLPUElement And Not &H20)
        ' These two bits use an If block instead of IIf, but the result is the same: only the
        ' chosen bit changes, and all other bits of CLPUElement are kept.
        If (ctrCLPU_IEFLow_X30.Checked = True) Then
            CLPUElement = CLPUElement Or (&H8)
        Else
            ' As a Long, this mask has every bit set except 0x8, so it clears only EFLow. The mask
            ' in the EFHigh branch clears only 0x10. For example, &H3F with EFLow unticked becomes
            ' &H37.
            CLPUElement = CLPUElement And (&HFFFFFFFFFFFFFFF7)
        End If

        If (ctrCLPU_IEFHigh_X30.Checked = True) Then
            CLPUElement = CLPUElement Or (&H10)
        Else
            CLPUElement = CLPUElement And (&HFFFFFFFFFFFFFFEF)
        End If

    End Sub
    ''' <summary>
    ''' Reads group 1 of the X30 protection page. Each element's enable is 0 when its No button is
    ''' ticked and 1 otherwise. Thresholds, TMS and delays are stored in hundredths, and curve and
    ''' delay type as list indexes.
    ''' </summary>
    Private Sub Protection_G1_to_Set_X30()
        ' write ILow Parameters G1
        If (ctrILowNo_G1_X30.Checked) Then
            ILowYesNo_G1 = &H0
        Else
            ILowYesNo_G1 = &H1
        End If
        ILowThreshold_G1 = ctrILowThreshold_G1_X30.Value * 100
        ILowDlyType_G1 = ctrILowDlyType_G1_X30.SelectedIndex
        ILowIDMTCurve_G1 = ctrILowIDMTCurve_G1_X30.SelectedIndex
        ' A TMS of 0.05 on screen is stored as 5.
        ILowTms_G1 = ctrILowTms_G1_X30.Value * 100
        ILowDly_G1 = ctrILowDly_G1_X30.Value * 100

        ' write IHigh Parameters G1
        If (ctrIHighNo_G1_X30.Checked) Then
            IHighYesNo_G1 = &H0
        Else
            IHighYesNo_G1 = &H1
        End If
        IHighThreshold_G1 = ctrIHighThreshold_G1_X30.Value * 100
        IHighDly_G1 = ctrIHighDly_G1_X30.Value * 100

        ' write IxHigh Parameters G1
        If (ctrIxHighNo_G1_X30.Checked) Then
            IxHighYesNo_G1 = &H0
        Else
            IxHighYesNo_G1 = &H1
        End If
        IxHighSample_G1 = ctrIxHighSample_G1_X30.SelectedIndex
        IxHighThreshold_G1 = ctrIxHighThreshold_G1_X30.Value * 100
        IxHighDly_G1 = ctrIxHighDly_G1_X30.Value * 100

        ' write EFLow Parameters G1
        If (ctrEFLowNo_G1_X30.Checked) Then
            EFLowYesNo_G1 = &H0
        Else
            EFLowYesNo_G1 = &H1
        End If
        EFLowThreshold_G1 = ctrEFLowThreshold_G1_X30.Value * 100
        EFLowDlyType_G1 = ctrEFLowDlyType_G1_X30.SelectedIndex
        EFLowIDMTCurve_G1 = ctrEFLowIDMTCurve_G1_X30.SelectedIndex
        EFLowTms_G1 = ctrEFLowTMS_G1_X30.Value * 100
        EFLowDly_G1 = ctrEFLowDly_G1_X30.Value * 100

        ' write EFHigh Parameters G1
        If (ctrEFHighNo_G1_X30.Checked) Then
            EFHighYesNo_G1 = &H0
        Else
            EFHighYesNo_G1 = &H1
        End If
        EFHighThreshold_G1 = ctrEFHighThreshold_G1_X30.Value * 100
        EFHighDly_G1 = ctrEFHighDly_G1_X30.Value * 100

        ' write Thml Parameters G1
        If (ctrThmlNo_G1_X30.Checked) Then
            ThmlYesNo_G1 = &H0
        Else
            ThmlYesNo_G1 = &H1
        End If
        ' In the thermal group only the threshold and k are multiplied by 100; the time constant,
        ' trip and alarm levels are stored as shown.
        ThmlThreshold_G1 = ctrThmlThreshold_G1_X30.Value * 100
        Thml_T_G1 = ctrThml_T_G1_X30.Value
        Thml_k_G1 = ctrThml_k_G1_X30.Value * 100
        Thml_Trip_G1 = ctrThml_Trip_G1_X30.Value
        Thml_Alrm_G1 = ctrThml_Alrm_G1_X30.Value


    End Sub
    ''' <summary>
    ''' Group 2 of the X30 only carries earth-fault settings, so only EFLow and EFHigh are copied
    ''' here; the other group 2 variables are left as they were.
    ''' </summary>
    Private Sub Protection_G2_to_Set_X30()
        ' write EFLow Parameters G2
        If (ctrEFLowNo_G2_X30.Checked) Then
            EFLowYesNo_G2 = &H0
        Else
            EFLowYesNo_G2 = &H1
        End If
        EFLowThreshold_G2 = ctrEFLowThreshold_G2_X30.Value * 100
        EFLowDlyType_G2 = ctrEFLowDlyType_G2_X30.SelectedIndex
        EFLowIDMTCurve_G2 = ctrEFLowIDMTCurve_G2_X30.SelectedIndex
        EFLowTms_G2 = ctrEFLowTms_G2_X30.Value * 100
        EFLowDly_G2 = ctrEFLowDly_G2_X30.Value * 100

        ' write EFHigh Parameters G2
        If (ctrEFHighNo_G2_X30.Checked) Then
            EFHighYesNo_G2 = &H0
        Else
            EFHighYesNo_G2 = &H1
        End If
        EFHighThreshold_G2 = ctrEFHighThreshold_G2_X30.Value * 100
        EFHighDly_G2 = ctrEFHighDly_G2_X30.Value * 100
    End Sub
    Private Sub Input_to_Set_X30()
        ' input 1
        Ip1Func = ctrIp1Func_X30.SelectedIndex
        ' Ip1Func is rebuilt from the function index on each call, and any nonzero type index adds
        ' bit 0x80. For example, function index 3 with type index 1 gives &H83, and type index 0
        ' leaves it at 3.
        If ctrIp1Type_X30.SelectedIndex Then
            Ip1Func = Ip1Func Or (&H80)
        End If
        ' The aux timer and TCS delay are stored in hundredths; for example, 1.5 becomes 150.
        Ip1AuxTimer = ctrIp1AuxTimer_X30.Value * 100
        Ip1TCSDly = ctrIp1TCSDly_X30.Value * 100

        ' Ip1Rst is changed in place: 0x1 follows the trip-reset box and 0x2 follows the
        ' thermal-reset box, and any other bits are kept.
        If ctrIp1RstTrip_X30.Checked Then
            Ip1Rst = Ip1Rst Or &H1
        Else
            Ip1Rst = Ip1Rst And (Not &H1)
        End If

        If ctrIp1RstThml_X30.Checked Then
            Ip1Rst = Ip1Rst Or &H2
        Else
            Ip1Rst = Ip1Rst And (Not &H2)
        End If


        ' Ip1 Blocking
        If ctrIp1BlkILow_X30.Checked Then
            ' Ip1Blk is also changed in place, one bit per blocked element in the same order as
            ' the CLPU mask: 0x1 ILow, 0x2 IHigh, 0x4 IxHigh, 0x8 EFLow, 0x10 EFHigh, 0x20
            ' thermal. For example, ticking only IHigh and thermal on a cleared mask gives &H22.
            Ip1Blk = Ip1Blk Or &H1
        Else
            Ip1Blk = Ip1Blk And (Not &H1)
        End If

        If ctrIp1BlkIHigh_X30.Checked Then
            Ip1Blk = Ip1Blk Or &H2
        Else
            Ip1Blk = Ip1Blk And (Not &H2)
        End If

        If ctrIp1BlkIxHigh_X30.Checked Then
            Ip1Blk = Ip1Blk Or &H4
        Else
            Ip1Blk = Ip1Blk And (Not &H4)
        End If

        If ctrIp1BlkEFLow_X30.Checked Then
            Ip1Blk = Ip1Blk Or &H8
        Else
            Ip1Blk = Ip1Blk And (Not &H8)
        End If

        If ctrIp1BlkEFHigh_X30.Checked Then
            Ip1Blk = Ip1Blk Or &H10
        Else
            Ip1Blk = Ip1Blk And (Not &H10)
        End If

        If ctrIp1BlkThml_X30.Checked Then
            Ip1Blk = Ip1Blk Or &H20
        Else
            Ip1Blk = Ip1Blk And (Not &H20)
        End If



    End Sub

End Class
