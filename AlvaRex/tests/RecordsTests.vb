''' <summary>
''' The Fault Records and Event Records tabs against the relay stand-in, and the serial line's
''' error paths the status and settings pages rest on.
''' </summary>
Public Class RecordsTests
    ''' <summary>
    ''' Written() keeps only the last value dumped for each register, so this entry shows the newest
    ''' command, not a history of them.
    ''' </summary>
    Private Const CommandRegister As Integer = &H100

    Private Shared Sub OnRecordsPage(ByVal item As String, ByVal body As Action(Of FrmMain, RelayLink))
        UiThread.Run(Sub()
                         Using link As New RelayLink("MK2200L"), f As FrmMain = StartTests.StartProgram()
                             StartTests.ClickItem(f, "GrpAnalyse", item)
                             body(f, link)
                         End Using
                     End Sub)
    End Sub

    ''' <summary>
    ''' The grid lists the records with their detail; the context menu's Clear Selected deletes the
    ''' selected one (fault record 2 is 0x0802).
    ''' </summary>
    <Fact>
    Public Sub Fault_records_show_with_the_detail_and_the_context_menu_deletes_one()
        OnRecordsPage("FaultRecords",
                      Sub(f, link)
                          f.BtnUpdateRecord_FaultRecords.PerformClick()
                          ' The expected count and row texts are those the program formats from
                          ' the MK2200L sample's fault records.
                          Assert.Equal("6", f.txtTotFaultRecords.Text)
                          Assert.Equal(" 1. 18/06/24 09:12:07.250, tI> Trip,  L1, 523A", StatusTests.Rows(f.GridEX1)(0))
                          Assert.Contains("IL2 Magnitude: 401A" & vbCrLf, StatusTests.Rows(f.GridEX2))

                          ' Row 1 is the second row, fault record 2, hence 0x0802 below; the menu
                          ' is shown over the grid as a user would open it.
                          f.GridEX1.Row = 1
                          f.ContextMenuStrip1.Show(f.GridEX1, New Drawing.Point(5, 5))
                          f.ClearSelectedToolStripMenuItem.PerformClick()
                          f.ContextMenuStrip1.Close()
                          Assert.Equal(&H802, link.Written()(CommandRegister))
                      End Sub)
    End Sub

    ''' <summary>
    ''' Delete Selected and Delete All, whose buttons the designer keeps hidden on this tab, write
    ''' 0x09nn and 0x0900; Delete All asks first, and No writes nothing.
    ''' </summary>
    <Fact>
    Public Sub Event_records_show_and_delete()
        OnRecordsPage("EventRecords",
                      Sub(f, link)
                          f.BtnUpdateRecord_EventRecords.PerformClick()
                          Dim rows() As String = StatusTests.Rows(f.GridEX3)
                          Assert.Equal(17, rows.Length)
                          Assert.Equal("  1. 18/06/24 09:12:07.100, I> Start, L1", rows(0))

                          ' Row 3 is the fourth record, so Delete Selected writes 0x0904.
                          f.GridEX3.Row = 3
                          ' Button.PerformClick does nothing on a hidden or disabled button, so
                          ' both are set first.
                          f.btnDeleteSelectedRCRD_EventRecords.Visible = True
                          f.btnDeleteSelectedRCRD_EventRecords.Enabled = True
                          f.btnDeleteSelectedRCRD_EventRecords.PerformClick()
                          Assert.Equal(&H904, link.Written()(CommandRegister))
                          ' No is queued for Delete All's confirmation; the register still holding
                          ' 0x0904 shows nothing was written.
                          Answer(DialogResult.No)
                          f.btnDeleteAllRCRD_EventRecords.Visible = True
                          f.btnDeleteAllRCRD_EventRecords.Enabled = True
                          f.btnDeleteAllRCRD_EventRecords.PerformClick()
                          Assert.Equal(&H904, link.Written()(CommandRegister))
                          ' With Yes, the delete-all command replaces it.
                          Answer(DialogResult.Yes)
                          f.btnDeleteAllRCRD_EventRecords.PerformClick()
                          Assert.Equal(&H900, link.Written()(CommandRegister))
                      End Sub)
    End Sub

    <Fact>
    Public Sub Port_that_will_not_open_and_relay_that_does_not_answer()
        UiThread.Run(Sub()
                         ' With no sample, the pty pair exists but nothing answers on the device
                         ' end, so the read fails yet the write button stays enabled.
                         Using link As New RelayLink(), f As FrmMain = StartTests.StartProgram()
                             StartTests.ClickItem(f, "GrpX30", "X30_Config")
                             f.btnReadFrmRelay.PerformClick()
                             Assert.Equal("Read Error", f.StatusLabel1.Text)
                             Assert.True(f.btnWriteConfSet_X30.Enabled)

                             StartTests.ClickItem(f, "GrpX30", "X30_Status")
                             ' The settings dialog is pointed at a port path that does not exist
                             ' and confirmed, so the next open of the port fails.
                             WhenShown("Frm_comm_setting", Sub(d)
                                                               CType(d, Frm_comm_setting).ctrPort.Text = "/tmp/noSuchPort"
                                                               CType(d, Frm_comm_setting).ctrBtnOK.PerformClick()
                                                           End Sub)
                             f.tsbCommSetting.PerformClick()
                             Answer(DialogResult.OK)
                             ' Checking auto update tries that port; a message is recorded and the
                             ' box ends unchecked again.
                             f.ctrAutoUpdate_X30.Checked = True
                             Assert.NotEmpty(Messages)
                             Assert.False(f.ctrAutoUpdate_X30.Checked)
                         End Using
                     End Sub)
    End Sub
End Class
