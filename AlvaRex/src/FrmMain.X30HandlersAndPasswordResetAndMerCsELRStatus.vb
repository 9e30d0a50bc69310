' Drives part of the main form: the X30 protection pages and a set of relay commands. On the X30
' pages, each stage's Yes checkbox enables or disables that stage's labels and inputs for two
' setting groups. The commands cover remote trip, password reset and clock sync. For the MerCs_ELR
' relay, ReadStatus_MerCs_ELR opens the port, checks the model and reads seven status registers
' into shared fields through Comm_to_Status_MerCsELR and the event records into the RCRD_ arrays.
' RCRD_to_Display_MerCs_ELR and Status_to_Display_MerCs_ELR then render them. While auto update is
' on, Timer7 first replays pending delete requests and then repeats that read, skipping it while
' ReEntry or bypass_auto_update is set. Option Strict Off lets mask results such as RlyStatus And
' &H1UL act directly as conditions.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Janus.Windows
Imports Janus.Windows.GridEX
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Inherited Methods"
    ''' <summary>
    ''' When checked, only the threshold and delay-type fields are enabled here, and
    ''' ShowHideILow_G2_X30 then settles which curve or fixed-delay fields apply to the chosen delay
    ''' type.
    ''' </summary>
    Private Sub ctrILowYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowYes_G2_X30.CheckedChanged
        If ctrILowYes_G2_X30.Checked = True Then
            lblThreshold1_Grp2_X30.Enabled = True
            ctrILowThreshold_G2_X30.Enabled = True
            lbl_xlnGrp2_X30.Enabled = True
            lblDelayTypeGrp2_X30.Enabled = True
            ctrILowDlyType_G2_X30.Enabled = True
            ShowHideILow_G2_X30()
        Else
            lblThreshold1_Grp2_X30.Enabled = False
            ctrILowThreshold_G2_X30.Enabled = False
            lbl_xlnGrp2_X30.Enabled = False
            lblDelayTypeGrp2_X30.Enabled = False
            ctrILowDlyType_G2_X30.Enabled = False

            ' Turned off, the curve and fixed-delay fields are disabled too, whatever
            ' ShowHideILow_G2_X30 last left them as, so nothing of the stage stays editable.
            lblIDMTCurveGrp2_X30.Enabled = False
            ctrILowIDMTCurve_G2_X30.Enabled = False
            lbl_ktlGrp2_X30.Enabled = False
            ctrILowTms_G2_X30.Enabled = False
            lbl_tlGrp2_X30.Enabled = False
            ctrILowDly_G2_X30.Enabled = False
            lbl_secGrp2_X30.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The high stage has no delay type, so its six fields simply follow the checkbox in both
    ''' branches.
    ''' </summary>
    Private Sub ctrIHighYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G2_X30.CheckedChanged
        If ctrIHighYes_G2_X30.Checked = True Then
            lblThreshold3Grp2_X30.Enabled = True
            ctrIHighThreshold_G2_X30.Enabled = True
            lbl_xln3Grp2_X30.Enabled = True
            lbl_tl3Grp2_X30.Enabled = True
            ctrIHighDly_G2_X30.Enabled = True
            lbl_sec3Grp2_X30.Enabled = True
        Else
            lblThreshold3Grp2_X30.Enabled = False
            ctrIHighThreshold_G2_X30.Enabled = False
            lbl_xln3Grp2_X30.Enabled = False
            lbl_tl3Grp2_X30.Enabled = False
            ctrIHighDly_G2_X30.Enabled = False
            lbl_sec3Grp2_X30.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the high stage, with the sample field added: eight fields follow the
    ''' checkbox.
    ''' </summary>
    Private Sub ctrIxHighYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G2_X30.CheckedChanged
        If ctrIxHighYes_G2_X30.Checked = True Then
            lblSampleGrp2_X30.Enabled = True
            ctrIxHighSample_G2_X30.Enabled = True
            lblThreshold4Grp2_X30.Enabled = True
            ctrIxHighThreshold_G2_X30.Enabled = True
            lbl_xln4Grp2_X30.Enabled = True
            lbl_tl4Grp2_X30.Enabled = True
            ctrIxHighDly_G2_X30.Enabled = True
            lbl_sec4Grp2_X30.Enabled = True

        Else
            lblSampleGrp2_X30.Enabled = False
            ctrIxHighSample_G2_X30.Enabled = False
            lblThreshold4Grp2_X30.Enabled = False
            ctrIxHighThreshold_G2_X30.Enabled = False
            lbl_xln4Grp2_X30.Enabled = False
            lbl_tl4Grp2_X30.Enabled = False
            ctrIxHighDly_G2_X30.Enabled = False
            lbl_sec4Grp2_X30.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' All eighteen thermal-stage labels and inputs follow the checkbox; both branches list the
    ''' same controls, since a control missing from one branch would keep whatever state it was last
    ''' given.
    ''' </summary>
    Private Sub ctrThmlYes_G2_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G2_X30.CheckedChanged
        If ctrThmlYes_G2_X30.Checked = True Then
            lbl_ThetaGrp2_X30.Enabled = True
            lblThreshold5Grp2_X30.Enabled = True
            ctrThmlThreshold_G2_X30.Enabled = True
            lbl_xln5Grp2_X30.Enabled = True

            lbl_TGrp2_X30.Enabled = True
            lbl_Theta1Grp2_X30.Enabled = True
            ctrThml_T_G2_X30.Enabled = True
            lblMinGrp2_X30.Enabled = True
            lbl_kGrp2_X30.Enabled = True
            ctrThml_k_G2_X30.Enabled = True
            lblTheta2Grp2_X30.Enabled = True
            lblTrpGrp2_X30.Enabled = True
            ctrThml_Trip_G2_X30.Enabled = True
            lblPercentageGrp2_X30.Enabled = True
            lblTheta3Grp2_X30.Enabled = True

            lblAlarmGrp2_X30.Enabled = True
            ctrThml_Alrm_G2_X30.Enabled = True
            lblPercentage1Grp2_X30.Enabled = True
        Else
            lbl_ThetaGrp2_X30.Enabled = False
            lblThreshold5Grp2_X30.Enabled = False
            ctrThmlThreshold_G2_X30.Enabled = False
            lbl_xln5Grp2_X30.Enabled = False

            lbl_TGrp2_X30.Enabled = False
            lbl_Theta1Grp2_X30.Enabled = False
            ctrThml_T_G2_X30.Enabled = False
            lblMinGrp2_X30.Enabled = False
            lbl_kGrp2_X30.Enabled = False
            ctrThml_k_G2_X30.Enabled = False
            lblTheta2Grp2_X30.Enabled = False
            lblTrpGrp2_X30.Enabled = False
            ctrThml_Trip_G2_X30.Enabled = False
            lblPercentageGrp2_X30.Enabled = False
            lblTheta3Grp2_X30.Enabled = False

            lblAlarmGrp2_X30.Enabled = False
            ctrThml_Alrm_G2_X30.Enabled = False
            lblPercentage1Grp2_X30.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Enables or disables, all at once, the fields that go with a Yes/No choice, as the group 2
    ''' handlers above do one by one.
    ''' </summary>
    Private Sub Enable_fields(ByVal on_off As Boolean, ByVal ParamArray fields() As Control)
        ' With an empty list the loop does nothing; every control passed gets the same value, so
        ' callers hand over the checkbox state directly.
        For Each field As Control In fields
            field.Enabled = on_off
        Next
    End Sub

    Private Sub ctrILowYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowYes_G1_X30.CheckedChanged
        ' Unlike the group 2 handler, all twelve low-stage fields, curve and fixed-delay ones
        ' included, first take the checkbox state before ShowHideILow_G1_X30 runs, and it runs in
        ' both states.
        Enable_fields(ctrILowYes_G1_X30.Checked, lblThreshold1_Grp1_X30, ctrILowThreshold_G1_X30, lbl_xlnGrp1_X30, lblDelayTypeGrp1_X30, ctrILowDlyType_G1_X30, _
                      lblIDMTCurveGrp1_X30, ctrILowIDMTCurve_G1_X30, lbl_ktlGrp1_X30, ctrILowTms_G1_X30, lbl_tlGrp1_X30, ctrILowDly_G1_X30, lbl_secGrp1_X30)
        ' With the stage on, the curve or the fixed delay follows the delay type.
        ShowHideILow_G1_X30()
    End Sub
    ''' <summary>
    ''' A new delay type re-runs the same show/hide step as the checkbox handler, so the curve or
    ''' fixed-delay fields match the selection.
    ''' </summary>
    Private Sub ctrILowDlyType_G1_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G1_X30.SelectedIndexChanged
        ShowHideILow_G1_X30()
    End Sub
    Private Sub ctrILowDlyType_G2_X30_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrILowDlyType_G2_X30.SelectedIndexChanged
        ShowHideILow_G2_X30()
    End Sub
    Private Sub ctrIHighYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIHighYes_G1_X30.CheckedChanged
        Enable_fields(ctrIHighYes_G1_X30.Checked, lblThreshold3Grp1_X30, ctrIHighThreshold_G1_X30, lbl_xln3Grp1_X30, lbl_tl3Grp1_X30, ctrIHighDly_G1_X30, lbl_sec3Grp1_X30)
    End Sub
    Private Sub ctrIxHighYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrIxHighYes_G1_X30.CheckedChanged
        Enable_fields(ctrIxHighYes_G1_X30.Checked, lblSampleGrp1_X30, ctrIxHighSample_G1_X30, lblThreshold4Grp1_X30, ctrIxHighThreshold_G1_X30, _
                      lbl_xln4Grp1_X30, lbl_tl4Grp1_X30, ctrIxHighDly_G1_X30, lbl_sec4Grp1_X30)
    End Sub
    Private Sub ctrThmlYes_G1_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrThmlYes_G1_X30.CheckedChanged
        Enable_fields(ctrThmlYes_G1_X30.Checked, lbl_ThetaGrp1_X30, lblThreshold5Grp1_X30, ctrThmlThreshold_G1_X30, lbl_xln5Grp1_X30, _
                      lbl_TGrp1_X30, lbl_Theta1Grp1_X30, ctrThml_T_G1_X30, lblMinGrp1_X30, lbl_kGrp1_X30, ctrThml_k_G1_X30, lblTheta2Grp1_X30, _
                      lblTrpGrp1_X30, ctrThml_Trip_G1_X30, lblPercentageGrp1_X30, lblTheta3Grp1_X30, lblAlarmGrp1_X30, ctrThml_Alrm_G1_X30, lblPercentage1Grp1_X30)
    End Sub
    ''' <summary>
    ''' The demand stage has no group suffix; its six fields follow ctrDmdYes_X30.
    ''' </summary>
    Private Sub ctrDmdYes_X30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrDmdYes_X30.CheckedChanged
        Enable_fields(ctrDmdYes_X30.Checked, lbl_ldemand_X30, ctrIdmdThreshold_X30, lbl_xln_X30, lbl_tldemand_X30, ctrtIdmdDly_X30, lbl_sec_X30)
    End Sub
    Private Sub UiTab1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTab1.SelectedTabChanged

    End Sub
    Private Sub GridEX1_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX1.FormattingRow
        ' Only record rows get a tooltip; it repeats the full Records text, which a narrow column
        ' can cut off.
        If e.Row.RowType = RowType.Record Then
            e.Row.Cells.Item("Records").ToolTipText = e.Row.Cells.Item("Records").Value.ToString()
        End If
    End Sub
    Private Sub ctrOp2CBFAlarm_X10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrOp2CBFAlarm_X10.CheckedChanged

    End Sub
    Private Sub GridEX1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridEX1.SelectionChanged

        ' Every selection change in GridEX1 refreshes the detail view through
        ' showDetailFaultRecord.
        showDetailFaultRecord()

    End Sub
    ''' <summary>
    ''' Trips the relay of the status tab shown, after a confirmation whose default is Cancel. While
    ''' another exchange runs, ControlTrip_ leaves the trip in ControlTripRq for the tab's timer.
    ''' </summary>
    Private Sub tsbRemoteTrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRemoteTrip.Click
        ' DefaultButton2 makes Cancel the default, so pressing Enter at the prompt does not trip
        ' the relay.
        If MsgBox("Trip the relay?", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "Confirm Remote Trip") <> MsgBoxResult.Ok Then
            Exit Sub
        End If
        ' The first selected tab in this order picks the ControlTrip_ routine; with none of the
        ' four status tabs selected, the confirmed click does nothing.
        If UiTab1.TabPages("MK2200L_Status").Selected = True Then
            ControlTrip_MK2200L()
        ElseIf UiTab1.TabPages("X30_Status").Selected = True Then
            ControlTrip_X30()
        ElseIf UiTab1.TabPages("X20_Status").Selected = True Then
            ControlTrip_X20()
        ElseIf UiTab1.TabPages("X10_Status").Selected = True Then
            ControlTrip_X10()
        End If
    End Sub

    Private Sub tsbResetRelayPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbResetRelayPwd.Click

        Dim target As Integer
        Dim ans As Integer
        Dim result As MsgBoxResult
        Dim style As Integer
        Dim title As String
        Dim writeOK As Boolean

        Dim WRITE_OK3 As Boolean
        Dim i As Integer
        Dim data2() As Byte

        style = MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2        ' the MsgBoxStyle represents buttons OK, Cancel and the second button as default.
        title = "Confirm Reset Password"    ' define the title in the box 
        result = MsgBox("Reset relay password to 0000?", style, title)   'display the $Cancel or $OK
        ' Anything but OK, closing the box included, leaves before the port is touched.
        If result <> MsgBoxResult.Ok Then
            Exit Sub
        End If

        ' If the port cannot open, target is still 0, so the error label reports Write Error
        ' rather than the wrong-target message.
        If OpenSerialPort() = False Then
            GoTo WRITE_GET_OUR
        End If
        FailCount = 0
        ' Auto update is stopped before the exchange and this method never restarts it.
        StopAutoUpdate()
        ' Check the relay type 1=Dorlaria 1 or Iraq Dorlaria 1
        writeOK = False
        ' Up to six model checks: an answer of 1 accepts the relay and sets writeOK, 2 means a
        ' relay of another type answered and ends the loop at once with target 1, and any other
        ' answer retries.
        For i = 0 To 5
            ans = check_model_1_Iraq_Dorlaria()

            If ans = 1 Then
                writeOK = True
                target = 0
                Exit For
            ElseIf ans = 2 Then
                target = 1
                Exit For
            End If
        Next

        ' A wrong-type answer and six unanswered checks both land here; target tells them apart at
        ' the error label.
        If writeOK = False Then GoTo WRITE_GET_OUR

        ' Get the relay
        WRITE_OK3 = False
        For i = 0 To 5
            ' Eight-byte frame starting with the relay address and function code 6, rebuilt on
            ' each try and sent up to six times until SendSerialData returns 1.
            ReDim data2(7)
            data2(0) = CByte(RelayAddress)
            data2(1) = 6
            data2(2) = 1
            data2(3) = 0
            data2(4) = 7
            data2(5) = 0
            data2(6) = 0
            data2(7) = 0
            If SendSerialData(data2) = 1 Then
                WRITE_OK3 = True
                Exit For
            End If

        Next
        If WRITE_OK3 = False Then GoTo WRITE_GET_OUR

        Show_Status1("Reset Password OK", status_read_comm)
        Exit Sub

WRITE_GET_OUR:
        ' target is 1 only when the model check answered 2, so the message names the wrong relay
        ' instead of a write error.
        If target = 1 Then
            Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Exit Sub
        End If
        Show_Status1("Write Error", status_read_comm_fault)

    End Sub
    Private Sub showHelpPage()
        ' file is a form-level field, rebuilt from the current working directory on each call.
        file = System.Environment.CurrentDirectory & "\HelpFile\HSA-MK2200.chm"

        ' Only the status tab must be both visible and selected; for the others visibility is
        ' enough, so the earliest matching test wins and introduction.htm appears only when none
        ' matches.
        If UiTab1.TabPages.Item("MK2200L_Status").TabVisible And UiTab1.TabPages.Item("MK2200L_Status").Selected Then
            Help.ShowHelp(Me, file, "statusinfo.htm")
        ElseIf UiTab1.TabPages.Item("MK2200L_Config").TabVisible Then
            Help.ShowHelp(Me, file, "relayconfig.htm")
        ElseIf UiTab1.TabPages.Item("FaultRecords").TabVisible Then
            Help.ShowHelp(Me, file, "faultrecord.htm")
        ElseIf UiTab1.TabPages.Item("EventRecords").TabVisible Then
            Help.ShowHelp(Me, file, "eventrecord.htm")
        Else
            Help.ShowHelp(Me, file, "introduction.htm")
        End If

    End Sub
    Private Sub tsbHelp_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelp.ButtonClick

    End Sub
    Private Sub tsmAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAbout.Click
        ' Shown modally, so the main form waits until the About box closes.
        AboutBox.ShowDialog()
    End Sub
    Private Sub FrmMain_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

    End Sub
    Private Sub BtnUpdateStatus_MerCs_ELR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdateStatus_MerCs_ELR.Click
        ' A non-zero ReEntry drops the manual read; the click is not queued.
        If ReEntry <> 0 Then Exit Sub
        ReadStatus_MerCs_ELR()
    End Sub
    ''' <summary>
    ''' One entry per grid row, holding that row's 1-based record number, so row n maps to
    ''' RCRD_Num_MerCsELR(n); rebuilt on every display.
    ''' </summary>
    Private RCRD_Num_MerCsELR As New System.Collections.Generic.List(Of Byte)
    Private Sub RCRD_to_Display_MerCs_ELR()
        Dim ret As Integer
        Dim data_table As New DataTable
        Dim cellItemData As String
        Dim d As System.DateTime

        ' A fresh table each call, bound to the grid at the end, so the grid shows only this
        ' read's records.
        data_table.Clear()
        data_table.Columns.Clear()

        data_table.Columns.Add("Records", GetType(String))
        ' Cleared together with the table so list entries and grid rows stay index-aligned.
        RCRD_Num_MerCsELR.Clear()

        ' Thirty slots, 0 to 29; a zero code marks an empty slot. Slots below 9 get a leading
        ' space so numbers line up, e.g. slot 4 becomes " 5. " beside "10. ".
        For ret = 0 To 30 - 1
            If RCRD_code(ret) <> 0 Then
                If ret < 9 Then
                    cellItemData = " " & CStr(ret + 1) & ". "
                Else
                    cellItemData = CStr(ret + 1) & ". "
                End If

                Try
                    ' The year is stored as an offset from 2000 and RCRD_mSecond fills the seconds
                    ' argument. Any exception in this block, such as the DateTime constructor
                    ' rejecting month 0, is swallowed before Rows.Add and the number list are
                    ' touched, so that record is dropped and both stay aligned.
                    d = New DateTime(RCRD_Year(ret) + 2000, RCRD_Month(ret), RCRD_Day(ret), RCRD_Hour(ret), RCRD_Minute(ret), RCRD_mSecond(ret))
                    cellItemData = cellItemData & d.ToString("dd/MM/yy HH:mm:ss") & ", "
                    cellItemData = cellItemData & RECORD_CODE_LanreBexELR(CInt(RCRD_code(ret)))
                    cellItemData = cellItemData + Show_RCRD_value_MerCsELR(ret, 0)

                    data_table.Rows.Add(cellItemData)
                    ' Added only after the row, so a record that fails formatting leaves no number
                    ' behind.
                    RCRD_Num_MerCsELR.Add(CByte(ret + 1))

                Catch ex As Exception

                End Try

            End If
        Next

        'end update cell value GridEX1 = alarm records
        GridEX_AlarmRecMerCsELR.SetDataBinding(data_table, "")
        ' MoveFirst makes row 0 current when there is one; the checks below read that row.
        GridEX_AlarmRecMerCsELR.MoveFirst()
        GridEX_AlarmRecMerCsELR.Focus()

        ' No current row means no records, so delete-selected is off; otherwise it follows whether
        ' the current row is selected.
        If GridEX_AlarmRecMerCsELR.CurrentRow Is Nothing Then
            btnDeleteSelectedRCRD_MerCsELR.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        ElseIf GridEX_AlarmRecMerCsELR.CurrentRow.Selected Then
            btnDeleteSelectedRCRD_MerCsELR.Enabled = True
            ClearSelectedToolStripMenuItem.Visible = True
        Else
            btnDeleteSelectedRCRD_MerCsELR.Enabled = False
            ClearSelectedToolStripMenuItem.Visible = False
        End If
        ' Delete-all and export need at least one displayed record.
        If GridEX_AlarmRecMerCsELR.RecordCount > 0 Then
            btnDeleteAllRCRD_MerCsELR.Enabled = True
            ExportRecordsToolStripMenuItem.Enabled = True
        Else
            btnDeleteAllRCRD_MerCsELR.Enabled = False
            ExportRecordsToolStripMenuItem.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Renders the fields Comm_to_Status_MerCsELR stored: a headline label, two output relays,
    ''' three error indicators, the Io and tlo settings, the leakage current and the DIP switch
    ''' fields.
    ''' </summary>
    Private Sub Status_to_Display_MerCs_ELR()

        'Updating Status MK2200-Dorlaria 1 01/03/2010
        '   Updating Trip Status
        lbl_TripLED_MerCsELR.Visible = True

        ' Only the first set bit in the order 0x1, 0x2, 0x4, 0x8, 0x20, 0x40 sets the headline;
        ' RlyStatus 0x24 shows ZCT TRIP because 0x4 is tested before 0x20. Bit 0x10 alone leaves
        ' the label blank on the light background.
        If RlyStatus And &H1UL Then    ' Low Start
            lbl_TripLED_MerCsELR.Text = "Low Start"
            lbl_TripLED_MerCsELR.BackColor = Color.Red
            lbl_TripLED_MerCsELR.ForeColor = Color.WhiteSmoke
        ElseIf (RlyStatus And &H2UL) Then    ' Low Trip
            lbl_TripLED_MerCsELR.Text = "Low Trip"
            lbl_TripLED_MerCsELR.BackColor = Color.Red
            lbl_TripLED_MerCsELR.ForeColor = Color.WhiteSmoke
        ElseIf (RlyStatus And &H4UL) Then    ' ZCT Trip
            lbl_TripLED_MerCsELR.Text = "ZCT TRIP"
            lbl_TripLED_MerCsELR.BackColor = Color.Red
            lbl_TripLED_MerCsELR.ForeColor = Color.WhiteSmoke
        ElseIf (RlyStatus And &H8UL) Then    ' Test Trip
            lbl_TripLED_MerCsELR.Text = "Test TRIP"
            lbl_TripLED_MerCsELR.BackColor = Color.Red
            lbl_TripLED_MerCsELR.ForeColor = Color.WhiteSmoke
        ElseIf (RlyStatus And &H20UL) Then    ' Error
            lbl_TripLED_MerCsELR.Text = "Error"
            lbl_TripLED_MerCsELR.BackColor = Color.Red
            lbl_TripLED_MerCsELR.ForeColor = Color.WhiteSmoke
        ElseIf RlyStatus And &H40UL Then    ' EEPROM
            lbl_TripLED_MerCsELR.Text = "EEPROM Failure"
            lbl_TripLED_MerCsELR.BackColor = Color.Red
            lbl_TripLED_MerCsELR.ForeColor = Color.WhiteSmoke
        Else
            lbl_TripLED_MerCsELR.Text = ""
            lbl_TripLED_MerCsELR.BackColor = Color.FromArgb(227, 238, 249)
            lbl_TripLED_MerCsELR.ForeColor = Color.Black
        End If

        '   Updating Relay 1
        If OutputStatus And &H1UL Then
            ' in_out_disp gets the bit state first; the Text below is then set from the same bits,
            ' bit 0 for relay 1 and bit 1 for relay 2.
            in_out_disp(lbl_Rly1_MerCsELR, True)
        Else
            in_out_disp(lbl_Rly1_MerCsELR, False)
        End If

        If OutputStatus And &H2UL Then
            in_out_disp(lbl_Rly2_MerCsELR, True)
        Else
            in_out_disp(lbl_Rly2_MerCsELR, False)
        End If

        '   updating relay 1
        If OutputStatus And &H1UL Then
            lbl_Rly1_MerCsELR.Text = _ON
        Else
            lbl_Rly1_MerCsELR.Text = _OFF
        End If

        '   updating relay 2
        If OutputStatus And &H2UL Then
            lbl_Rly2_MerCsELR.Text = _ON
        Else
            lbl_Rly2_MerCsELR.Text = _OFF
        End If

        ' updating ZCT Trip
        If (RlyStatus And &H4UL) Then
            ' These indicators reuse bits 0x4, 0x20 and 0x40 from the headline test but each shows
            ' its own state, so several can be red while the headline names only the first.
            lblZipTrip_MerCsELR.BackColor = Color.Red
            lblZipTrip_MerCsELR.ForeColor = Color.WhiteSmoke
            lblZipTrip_MerCsELR.Text = _ON
        Else
            lblZipTrip_MerCsELR.BackColor = Color.Green
            lblZipTrip_MerCsELR.ForeColor = Color.WhiteSmoke
            lblZipTrip_MerCsELR.Text = _OFF
        End If
        ' updating [RTC Error]
        If (RlyStatus And &H20UL) Then
            lblRTCError_MerCsELR.BackColor = Color.Red
            lblRTCError_MerCsELR.ForeColor = Color.WhiteSmoke
            lblRTCError_MerCsELR.Text = _ON
        Else
            lblRTCError_MerCsELR.BackColor = Color.Green
            lblRTCError_MerCsELR.ForeColor = Color.WhiteSmoke
            lblRTCError_MerCsELR.Text = _OFF
        End If
        ' updating [EEPROM Error]
        If RlyStatus And &H40UL Then
            lblEEPROM_MerCsELR.BackColor = Color.Red
            lblEEPROM_MerCsELR.ForeColor = Color.WhiteSmoke
            lblEEPROM_MerCsELR.Text = _ON
        Else
            lblEEPROM_MerCsELR.BackColor = Color.Green
            lblEEPROM_MerCsELR.ForeColor = Color.WhiteSmoke
            lblEEPROM_MerCsELR.Text = _OFF
        End If

        ' updating [IO Setting] or Alarm setpoint
        lbl_I0_Setting_MerCs.Text = mapIo_MerCsELR(I0)

        ' updating [TL0 Setting]
        lbl_TL0_Setting_MerCsELR.Text = maptlo_MerCsELR(tlo)

        ' updating [Current Setting]
        lbl_CurrLeakage_MerCsELR.Text = LeakageCurr

        ' Updating [DIPSW Setting]
        If DIPSW_Setting > 0 Then
            ' updating [Contact Mode]
            If DIPSW_Setting And &H20 Then
                ' These three fields update only when DIPSW_Setting is above zero; at zero they
                ' keep their previous text. Bit 0x20 picks contact mode, 0x40 frequency, 0x80
                ' detection; 0xA0 gives Fail Safe, 50 and DFT.
                lblContactMode_MerCsELR.Text = "Fail Safe"
            Else
                lblContactMode_MerCsELR.Text = "Non Fail Safe"
            End If
            ' updating [Operating Freq.]
            If DIPSW_Setting And &H40 Then
                lblOperatingFreq_MerCsELR.Text = "60"
            Else
                lblOperatingFreq_MerCsELR.Text = "50"
            End If
            ' updating [Current Detection Mode]
            If DIPSW_Setting And &H80 Then
                lblCurrDetectionMode_MerCsELR.Text = "DFT"
            Else
                lblCurrDetectionMode_MerCsELR.Text = "RMS"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Io is untyped, so the comparisons are late-bound. Codes 0 to 8 map to the listed currents,
    ''' e.g. 3 gives 150mA; any other value, negative or above 8, yields 0mA.
    ''' </summary>
    Private Function mapIo_MerCsELR(ByVal Io) As String

        If Io = 0 Then
            mapIo_MerCsELR = "30mA"
        ElseIf Io = 1 Then
            mapIo_MerCsELR = "50mA"
        ElseIf Io = 2 Then
            mapIo_MerCsELR = "100mA"
        ElseIf Io = 3 Then
            mapIo_MerCsELR = "150mA"
        ElseIf Io = 4 Then
            mapIo_MerCsELR = "200mA"
        ElseIf Io = 5 Then
            mapIo_MerCsELR = "250mA"
        ElseIf Io = 6 Then
            mapIo_MerCsELR = "300mA"
        ElseIf Io = 7 Then
            mapIo_MerCsELR = "400mA"
        ElseIf Io = 8 Then
            mapIo_MerCsELR = "500mA"
        Else
            mapIo_MerCsELR = "0mA"
        End If

    End Function
    ''' <summary>
    ''' Same scheme for the tlo code: 0 to 8 step through the listed times, e.g. 6 gives 350ms, and
    ''' anything else gives 0ms.
    ''' </summary>
    Private Function maptlo_MerCsELR(ByVal tlo) As String
        ' updating [TL0 Setting]
        If tlo = 0 Then
            maptlo_MerCsELR = "50ms"
        ElseIf tlo = 1 Then
            maptlo_MerCsELR = "100ms"
        ElseIf tlo = 2 Then
            maptlo_MerCsELR = "150ms"
        ElseIf tlo = 3 Then
            maptlo_MerCsELR = "200ms"
        ElseIf tlo = 4 Then
            maptlo_MerCsELR = "250ms"
        ElseIf tlo = 5 Then
            maptlo_MerCsELR = "300ms"
        ElseIf tlo = 6 Then
            maptlo_MerCsELR = "350ms"
        ElseIf tlo = 7 Then
            maptlo_MerCsELR = "400ms"
        ElseIf tlo = 8 Then
            maptlo_MerCsELR = "500ms"
        Else
            maptlo_MerCsELR = "0ms"

        End If
    End Function
    ''' <summary>
    ''' A port that will not open or a wrong relay goes to READ_STOP_OUT, which unchecks auto update
    ''' at once. A failed exchange goes to READ_GET_OUT, which does so only after three in a row.
    ''' </summary>
    Private Sub ReadStatus_MerCs_ELR()
        Dim target As Integer
        Dim i, ans As Integer
        Dim retValue As Boolean
        Dim data() As Byte
        ' Static, so the count survives between calls, timer-driven ones included; only a complete
        ' read without forcestop resets it.
        Static ComFail As Integer = 0

        ' Set the records buffer
        For i = 0 To 250
            ' Zeroing slots 0 to 250 first means records from an earlier read cannot carry into
            ' this one, since a zero code counts as empty.
            RCRD_code(i) = &H0I
        Next i

        ' open the serial port
        If OpenSerialPort() = False Then GoTo READ_STOP_OUT

        FailCount = 0

        Show_Status1("Reading from Relay...", status_read_comm)
        ' Check the relay type and connected port
        retValue = False
        ' Same retry rule as the password reset: 1 accepts the relay, 2 marks a wrong target and
        ' stops at once, anything else retries up to six times.
        For i = 0 To 5
            ans = check_model_MerCsELR()

            If ans = 1 Then
                ' Target relay is a connected relay
                retValue = True
                target = 0
                Exit For
            ElseIf ans = 2 Then
                target = 1
                Exit For
            End If
        Next

        ' A wrong target stops auto update immediately; no answer at all is treated as a
        ' communication failure instead.
        If (retValue = False And target = 1) Then    ' Wrong target relay
            GoTo READ_STOP_OUT
        ElseIf retValue = False Then    ' Read status failure (noise or communication error)
            GoTo READ_GET_OUT
        End If

        retValue = False
        For i = 0 To 5
            ' Eight-byte request: relay address, function 3, start address 0x0010 in bytes 2 and
            ' 3, count 7 in bytes 4 and 5, and two zero bytes at the end.
            ReDim data(7)
            data(0) = CByte(RelayAddress)
            data(1) = 3
            data(2) = 0
            data(3) = &H10    ' Starting address Lo
            data(4) = 0
            data(5) = 7    ' Only read status
            data(6) = 0
            data(7) = 0
            ' rx_data is parsed and limit-checked only on a return of 1; otherwise the frame is
            ' rebuilt and resent.
            If SendSerialData(data) = 1 Then
                retValue = True
                ' updating status
                Comm_to_Status_MerCsELR()
                ' Check the status value
                Check_status_Limits()

                Exit For
            End If

        Next

        If retValue = False Then GoTo READ_GET_OUT

        'get the recold
        For i = 0 To 15 Step 15

            ' With Step 15 the loop runs twice, for i = 0 and i = 15; either failing read goes to
            ' READ_GET_OUT.
            retValue = Read_EventRecord_MerCsELR(i)

            If retValue = False Then GoTo READ_GET_OUT

        Next
        Check_RCRD_Limits()

        RCRD_to_Display_MerCs_ELR()
        ' With forcestop at 1 the record grid is updated but the status labels are not, the flag
        ' is cleared, Read OK is reported and ComFail stays as it was.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If

        Status_to_Display_MerCs_ELR()
        Show_Status1("Read OK", status_read_comm)
        ComFail = 0


        Exit Sub

READ_GET_OUT:
        ' A set forcestop turns this failure into Read OK and clears the flag without counting a
        ' failure.
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
            Exit Sub
        End If

        Show_Status1("Read Error", status_read_comm_fault)
        ' After three failed reads in a row, auto update is turned off. Unchecking the box stops
        ' Timer7 through its handler, and Timer7 and AutoUpdate are also set directly, which
        ' covers a box that was already unchecked.
        ComFail = ComFail + 1
        'check if connection lost then stop Auto Update
        If (ComFail > 2) Then    ' Communication lost, force autoupdate off
            ctrAutoUpdate_MerCsELR.Checked = False
            Timer7.Enabled = False
            AutoUpdate = 0
        End If
        Exit Sub

READ_STOP_OUT:
        If forcestop = 1 Then
            forcestop = 0
            Show_Status1("Read OK", status_read_comm)
        Else
            ' target is 0 when the port failed to open, giving Read Error, and 1 only after the
            ' model check answered 2.
            If target = 1 Then
                Show_Status1("Error! Wrong target relay!", status_read_comm_fault)
            Else
                Show_Status1("Read Error", status_read_comm_fault)
            End If
            ctrAutoUpdate_MerCsELR.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The seven status registers from 0x0010, high byte first: relay status, outputs, the Io and
    ''' tlo setting codes, the leakage current and the DIP switch setting. The seventh is not read.
    ''' </summary>
    Private Sub Comm_to_Status_MerCsELR()
        ' Register data starts at rx_data index 3, each pair high byte then low, so bytes 0x00 and
        ' 0x24 give RlyStatus 0x24.
        RlyStatus = Combine_byte(rx_data(3), rx_data(4))
        OutputStatus = Combine_byte(rx_data(5), rx_data(6))
        I0 = Combine_byte(rx_data(7), rx_data(8))
        tlo = Combine_byte(rx_data(9), rx_data(10))
        LeakageCurr = Combine_byte(rx_data(11), rx_data(12))
        DIPSW_Setting = Combine_byte(rx_data(13), rx_data(14))
    End Sub

    Private Sub btnDeleteSelectedRCRD_MerCsELR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSelectedRCRD_MerCsELR.Click
        ClearSelected_MerCsELR()
    End Sub

    Private Sub btnDeleteAllRCRD_MerCsELR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteAllRCRD_MerCsELR.Click
        DeleteAllRCRD_MerCsELR()
    End Sub

    Private Sub ClearSelected_MerCsELR()
        ' The current row's record number is added to 0xA00: if row 0 holds record 3, the command
        ' is 0xA03. A current row must exist. Relay_Command also receives ClearSelectedRq, which
        ' Timer7_Tick replays while it is non-zero.
        Relay_Command(AddressOf check_model_MerCsELR, &HA00UI + RCRD_Num_MerCsELR(GridEX_AlarmRecMerCsELR.CurrentRow.RowIndex), ctrAutoUpdate_MerCsELR, AddressOf ReadStatus_MerCs_ELR, "Delete 1 Record OK", ClearSelectedRq)
    End Sub

    Private Sub DeleteAllRCRD_MerCsELR()
        ' 0xA00 with no record number added serves as the clear-all command; DeleteAllRcrdRq plays
        ' the part ClearSelectedRq does above.
        Relay_Command(AddressOf check_model_MerCsELR, &HA00, ctrAutoUpdate_MerCsELR, AddressOf ReadStatus_MerCs_ELR, "Clear All Command Sent", DeleteAllRcrdRq)
    End Sub

    Private Sub FrmMain_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

    End Sub

    Private Sub ctrAutoUpdate_MerCsELR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrAutoUpdate_MerCsELR.CheckedChanged
        If ctrAutoUpdate_MerCsELR.Checked = True Then
            ' The interval box holds seconds and Timer7 wants milliseconds, so 2 becomes 2000. One
            ' read runs at once rather than waiting for the first tick, and the manual button
            ' stays disabled while auto update is on.
            Timer7.Interval = CInt(ctrAutoUpdateInterval_MerCsELR.Value * 1000)
            Timer7.Enabled = True
            BtnUpdateStatus_MerCs_ELR.Enabled = False
            ReadStatus_MerCs_ELR()
            AutoUpdate = 1
        Else
            Timer7.Enabled = False
            AutoUpdate = 0
            BtnUpdateStatus_MerCs_ELR.Enabled = True
        End If
        ' write the setting to windows
        to_Write_Window_settings("AutoUpdate")
    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        ' Do the select delete
        If ClearSelectedRq <> 0 Then
            ' Pending delete requests run before the periodic read in the same tick.
            ClearSelected_MerCsELR()
        End If
        ' Do the delete all
        If DeleteAllRcrdRq <> 0 Then
            DeleteAllRCRD_MerCsELR()
        End If

        ' Get the status and record only if no setting request active
        If bypass_auto_update = 0 Then
            ' Get the status and record only if no reentry
            If ReEntry = 0 Then
                ' A blocked read is skipped, not deferred; the next tick tries again.
                ReadStatus_MerCs_ELR()
            End If
        End If
    End Sub

    Private Sub btnSynAllRelay_MerCsELR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynAllRelay_MerCsELR.Click
        Dim i As Integer
        Dim response As Integer
        Dim writeOK As Boolean
        Dim data() As Byte
        Dim b1, b2 As Byte

        'sync the relay date and time

        If OpenSerialPort() = False Then GoTo SYN_TIME_GET_OUT
        'set cursor
        Me.Cursor = Cursors.WaitCursor
        ' Auto update is stopped before the write and not restarted here.
        StopAutoUpdate()

        ' Seventeen bytes: address, function 0x10, the register address bytes, a count of 4, then
        ' 8 for the eight data bytes in positions 7 to 14, and zeros in 15 and 16.
        ReDim data(16)
        data(0) = CByte(RelayAddress)
        data(1) = &H10 ' command Function code
        data(2) = 0
        data(3) = &H17    ' 0x4017
        data(4) = 0
        data(5) = 4
        data(6) = 8
        data(7) = 0

        ' The data bytes form four high/low pairs: zero and year, month and day, hour and minute,
        ' zero and second. The year goes as an offset from 2000; a PC clock set before 2000 sends
        ' 10.
        Dim SyncNow As Date = Now
        If SyncNow.Year < 2000 Then
            data(8) = CByte(10)
        Else
            data(8) = CByte(SyncNow.Year - 2000)
        End If
        data(9) = CByte(SyncNow.Month)
        data(10) = CByte(SyncNow.Day)
        data(11) = CByte(SyncNow.Hour)
        data(12) = CByte(SyncNow.Minute)
        data(13) = 0
        data(14) = CByte(SyncNow.Second)
        data(15) = 0
        data(16) = 0

        writeOK = False
        For i = 0 To 5
            ' SendSerialData2 is used here rather than SendSerialData, with up to six tries until
            ' it returns 1.
            If SendSerialData2(data) = 1 Then
                writeOK = True
                Exit For
            End If
        Next

        ' The cursor is restored before the result check, on success and failure alike; if the
        ' port never opened, it was never changed.
        Me.Cursor = Cursors.Default
        If writeOK = False Then GoTo SYN_TIME_GET_OUT

        Show_Status1("Synchronize date && time OK", status_read_comm)
        Exit Sub

SYN_TIME_GET_OUT:

        Show_Status1("Synchronize date && time Fail", status_read_comm_fault)

    End Sub


#End Region

End Class
