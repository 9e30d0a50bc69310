Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports Janus.Windows.UI.Tab

''' <summary>
''' The relay settings jobs of the configuration tabs (read, write, save, load, export) and the
''' records export, run from the program's start against the relay stand-in, as a user runs them.
''' </summary>
Public Class SettingsTests

    Public Shared ReadOnly Models As New TheoryData(Of String) From {"MK2200L", "X30", "X20", "X10"}

    ''' <summary>
    ''' Runs body on the UI thread with the model's sample on the line, once the program has started
    ''' at this access level and opened the model's configuration tab, which reads the relay.
    ''' </summary>
    Private Shared Sub OnTab(ByVal model As String, ByVal body As Action(Of RelayLink, FrmMain), Optional ByVal level As Integer = 0)
        UiThread.Run(Sub()
                         Using link As New RelayLink(model), f As FrmMain = StartTests.StartProgram()
                             Try
                                 access_level = level
                                 Answer(DialogResult.OK)
                                 StartTests.ClickItem(f, "Grp" & model, model & "_Config")
                                 body(link, f)
                             Finally
                                 access_level = 0
                             End Try
                         End Using
                     End Sub)
    End Sub

    Private Shared Function Member(ByVal f As FrmMain, ByVal name As String) As Object
        Return GetType(FrmMain).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>The model's write buttons: configuration, protection groups 1 and 2, input, output.</summary>
    Private Shared Function WriteButtons(ByVal f As FrmMain, ByVal model As String) As Button()
        Return {"Conf", "ProGrp1", "ProGrp2", "Input", "Output"}.Select(Function(part) CType(Member(f, "btnWrite" & part & "Set_" & model), Button)).ToArray()
    End Function

    ''' <summary>The pages of the configuration tab, each the page of its write button.</summary>
    Private Shared Function Pages(ByVal f As FrmMain, ByVal model As String) As UITabPage()
        Return WriteButtons(f, model).Select(Function(b) CType(b.Parent.Parent, UITabPage)).ToArray()
    End Function

    ''' <summary>
    ''' The settings fields the pages show, as name=value. The X30 group 2 page also shows phase
    ''' overcurrent fields that no routine reads or writes (the code keeps only earth fault in that
    ''' group): they are left out. A number box counts by its text, as the X10 code sets and reads its
    ''' delays by their text.
    ''' </summary>
    Private Shared Function Fields(ByVal ParamArray shown() As UITabPage) As List(Of String)
        Dim found As New List(Of String)
        For Each page As UITabPage In shown
            page.Selected = True
            Collect(page, found)
        Next
        Return found
    End Function

    Private Shared Sub Collect(ByVal parent As Control, ByVal found As List(Of String))
        For Each field As Control In parent.Controls
            If field.Visible AndAlso Not (field.Name Like "*_G2_X30" AndAlso Not field.Name Like "*EF*") Then
                If TypeOf field Is NumericUpDown Then found.Add(field.Name & "=" & Val(field.Text))
                If TypeOf field Is ComboBox Then found.Add(field.Name & "=" & field.Text)
                If TypeOf field Is CheckBox Then found.Add(field.Name & "=" & CType(field, CheckBox).Checked)
                If TypeOf field Is RadioButton Then found.Add(field.Name & "=" & CType(field, RadioButton).Checked)
                Collect(field, found)
            End If
        Next
    End Sub

    ''' <summary>Sets every field the pages show to another value it allows, as a user would.</summary>
    Private Shared Sub Turn(ByVal ParamArray shown() As UITabPage)
        For Each page As UITabPage In shown
            page.Selected = True
            TurnFields(page, New HashSet(Of Control))
        Next
    End Sub

    Private Shared Sub TurnFields(ByVal parent As Control, ByVal flipped As HashSet(Of Control))
        For Each field As Control In parent.Controls.Cast(Of Control)().ToList()
            If Not field.Visible Then Continue For
            If TypeOf field Is NumericUpDown Then
                Dim box As NumericUpDown = CType(field, NumericUpDown)
                box.Value = If(box.Value + box.Increment <= box.Maximum, box.Value + box.Increment, box.Value - box.Increment)
            ElseIf TypeOf field Is ComboBox AndAlso CType(field, ComboBox).Items.Count > 1 Then
                Dim list As ComboBox = CType(field, ComboBox)
                list.SelectedIndex = (list.SelectedIndex + 1) Mod list.Items.Count
            ElseIf TypeOf field Is CheckBox Then
                CType(field, CheckBox).Checked = Not CType(field, CheckBox).Checked
            ElseIf TypeOf field Is RadioButton AndAlso Not CType(field, RadioButton).Checked AndAlso flipped.Add(parent) Then
                CType(field, RadioButton).Checked = True
            End If
            TurnFields(field, flipped)
        Next
    End Sub

    ''' <summary>The newest workbook the Excel stand-in has written for this process.</summary>
    Private Shared Function Workbook() As String
        Dim books = New DirectoryInfo(Path.GetTempPath()).GetFiles("Book*-" & Process.GetCurrentProcess().Id & ".csv")
        Return File.ReadAllText(books.OrderBy(Function(b) b.LastWriteTimeUtc).Last().FullName)
    End Function

    Private Shared Function TempFile(ByVal name As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "alvarex-test-" & name)
        IO.File.Delete(file)
        Return file
    End Function

    <Theory>
    <InlineData("MK2200L", "ctrLCTPri_MK2200L=400", "ctrILowThreshold_G2_MK2200L=1.2", "ctrOp4CBFP_Dly_MK2200L=0.5")>
    <InlineData("X30", "ctrLCTPri_X30=200", "ctrIdmdThreshold_X30=0.9", "ctrEFLowThreshold_G2_X30=0.3")>
    <InlineData("X20", "ctrECTPri_X20=50", "ctrCLPUDelay_X20=10", "ctrEFLowThreshold_G2_X20=0.4")>
    <InlineData("X10", "cboSensitivity_G1_P1_X10=0.30", "nudTimeDelay_G2_P2_X10=1", "cboThreshold_G2_P1_X10=70")>
    Public Sub Read_from_relay_shows_its_registers(ByVal model As String, ByVal ParamArray registers() As String)
        OnTab(model, Sub(link, f)
                         Turn(Pages(f, model))
                         f.btnReadFrmRelay.PerformClick()
                         Assert.Equal("Read OK", f.StatusLabel1.Text)
                         Dim shown As List(Of String) = Fields(Pages(f, model))
                         For Each register As String In registers
                             Assert.Contains(register, shown)
                         Next
                     End Sub)
    End Sub

    ''' <summary>
    ''' Each write button, then Write All: every field turned and written comes back from the
    ''' stand-in's memory when the relay is read again.
    ''' </summary>
    <Theory>
    <MemberData(NameOf(Models))>
    Public Sub Write_then_read_gives_the_same_values(ByVal model As String)
        OnTab(model, Sub(link, f)
                         For Each button As Button In WriteButtons(f, model).Concat({f.btnWriteAllSet})
                             Dim written As UITabPage() = If(button Is f.btnWriteAllSet, Pages(f, model), {CType(button.Parent.Parent, UITabPage)})
                             Turn(written)
                             Dim turned As List(Of String) = Fields(written)
                             button.PerformClick()
                             Assert.Equal("Write OK", f.StatusLabel1.Text)
                             f.btnReadFrmRelay.PerformClick()
                             Assert.Equal(turned, Fields(written))
                         Next
                     End Sub)
    End Sub

    <Theory>
    <MemberData(NameOf(Models))>
    Public Sub Save_then_load_gives_the_same_values_and_a_wrong_checksum_is_refused(ByVal model As String)
        OnTab(model, Sub(link, f)
                         Dim file As String = TempFile(model & ".dat")
                         Dim saved As List(Of String) = Fields(Pages(f, model))
                         AnswerFile(file)
                         f.tsbSave.PerformClick()
                         Assert.Equal("File Saving OK", f.StatusLabel1.Text)
                         Turn(Pages(f, model))
                         f.tsbLoad.PerformClick()
                         Assert.Equal(saved, Fields(Pages(f, model)))

                         Dim lines() As String = IO.File.ReadAllLines(file)
                         lines(lines.Length - 1) = CStr((CInt(lines.Last()) + 1) Mod 65536)
                         IO.File.WriteAllLines(file, lines)
                         Turn(Pages(f, model))
                         Dim turned As List(Of String) = Fields(Pages(f, model))
                         Answer(DialogResult.OK)
                         f.tsbLoad.PerformClick()
                         Assert.Equal({"File Error"}, Messages)
                         Assert.Equal(turned, Fields(Pages(f, model)))
                     End Sub)
    End Sub

    ''' <summary>
    ''' A loaded file's values are held to their limits, as the relay's are on a read: line 4 is the
    ''' line CT, 7 the date format and 23 the group 1 curve, one past the last of the five curves.
    ''' </summary>
    <Theory>
    <InlineData("MK2200L", 10000)>
    <InlineData("X30", 3000)>
    Public Sub Loaded_values_out_of_their_limits_are_held_to_them(ByVal model As String, ByVal heldLineCT As Integer)
        OnTab(model, Sub(link, f)
                         Dim file As String = TempFile("limits.dat")
                         AnswerFile(file)
                         f.tsbSave.PerformClick()
                         Dim lines() As String = IO.File.ReadAllLines(file)
                         lines(4) = "20000"
                         lines(7) = "7"
                         lines(23) = "5"
                         lines(lines.Length - 1) = CStr(Not lines.Skip(2).Take(lines.Length - 3).Sum(Function(line) CInt(line)) And &HFFFF)
                         IO.File.WriteAllLines(file, lines)
                         f.tsbLoad.PerformClick()
                         Assert.Equal(CDec(heldLineCT), CType(Member(f, "ctrLCTPri_" & model), NumericUpDown).Value)
                         For Each list As ComboBox In {Member(f, "ctrDateFormat_" & model), Member(f, "ctrILowIDMTCurve_G1_" & model)}
                             Assert.Equal(list.Items.Count - 1, list.SelectedIndex)
                         Next
                     End Sub)
    End Sub

    ''' <summary>The workbook holds the tab's settings as the fields show them, not as last read.</summary>
    <Theory>
    <InlineData("MK2200L", "ctrLCTPri_MK2200L", "Line CT,{0} A")>
    <InlineData("X30", "ctrLCTPri_X30", "Line CT,{0} A")>
    <InlineData("X20", "ctrECTPri_X20", "Earth/Ground,{0} A")>
    <InlineData("X10", "cboSensitivity_G1_P1_X10", "Leakage 1 Sensitivity,{0} A")>
    Public Sub Export_to_Excel_writes_the_tab_settings(ByVal model As String, ByVal field As String, ByVal row As String)
        OnTab(model, Sub(link, f)
                         Turn(Pages(f, model)(0))
                         f.tsbExportToExcel.PerformClick()
                         Assert.Contains(String.Format(row, CType(Member(f, field), Control).Text), Workbook())
                     End Sub)
    End Sub

    ''' <summary>
    ''' The records shown go to the file chosen, the X10's through its own writers; a records tab
    ''' also exports its grid to Excel.
    ''' </summary>
    <Theory>
    <InlineData("MK2200L", "GrpAnalyse", "EventRecords", "BtnUpdateRecord_EventRecords", "ExportRecordsToolStripMenuItem", "Remote Reset")>
    <InlineData("X10", "GrpAnalyse", "EventRecords", "BtnUpdateRecord_EventRecords", "ExportRecordsToolStripMenuItem", "Leakage 2 Trip")>
    <InlineData("X10", "GrpX10", "X10_Status", "BtnUpdateStatus_X10", "tsbExportRecords", "Synchronise Clock")>
    Public Sub Export_records_writes_the_records_shown(ByVal model As String, ByVal group As String, ByVal item As String, ByVal update As String, ByVal export As String, ByVal record As String)
        UiThread.Run(Sub()
                         Dim file As String = TempFile("records.txt")
                         Using link As New RelayLink(model), f As FrmMain = StartTests.StartProgram()
                             Answer(DialogResult.OK)
                             StartTests.ClickItem(f, group, item)
                             CType(Member(f, update), Button).PerformClick()
                             AnswerFile(file)
                             CType(Member(f, export), ToolStripItem).PerformClick()
                             Assert.Contains(record, IO.File.ReadAllText(file))
                             If f.tsbExportToExcel.Visible Then
                                 f.tsbExportToExcel.PerformClick()
                                 Assert.Contains(record, Workbook())
                             End If
                         End Using
                     End Sub)
    End Sub

    ''' <summary>The X10 fault export's RTF table heads the eight fields its record rows hold.</summary>
    <Fact>
    Public Sub X10_fault_export_heads_the_fields_its_rows_hold()
        UiThread.Run(Sub()
                         Dim file As String = TempFile("faults.rtf")
                         Using link As New RelayLink("X10"), f As FrmMain = StartTests.StartProgram()
                             ' As a user reaches it: the event records read enables the grids' menu item.
                             StartTests.ClickItem(f, "GrpAnalyse", "EventRecords")
                             f.BtnUpdateRecord_EventRecords.PerformClick()
                             StartTests.ClickItem(f, "GrpAnalyse", "FaultRecords")
                             f.BtnUpdateRecord_FaultRecords.PerformClick()
                             AnswerFile(file)
                             f.ExportRecordsToolStripMenuItem.PerformClick()
                             Dim text As String = IO.File.ReadAllText(file)
                             Assert.Contains("Sensitivity\cell" & Environment.NewLine & "Trip Current\cell\row", text)
                             Assert.DoesNotContain("\cellx10871", text)
                         End Using
                     End Sub)
    End Sub

    ''' <summary>
    ''' Fields follow their Yes/No choice and the input type chosen, the setting group can be chosen
    ''' only from the menu, and the delays and CT primaries step onto their grids; another page can
    ''' be chosen while a field has the focus.
    ''' </summary>
    <Fact>
    Public Sub Settings_events_enable_fields_and_step_values()
        OnTab("X30", Sub(link, f)
                         Pages(f, "X30")(1).Selected = True
                         f.ctrILowNo_G1_X30.Checked = True
                         Assert.False(f.ctrILowThreshold_G1_X30.Enabled)
                         f.ctrILowYes_G1_X30.Checked = True
                         f.ctrILowDlyType_G1_X30.SelectedIndex = 1
                         Assert.True(f.ctrILowTms_G1_X30.Enabled)
                         Assert.False(f.ctrILowDly_G1_X30.Enabled)
                         f.ctrThmlNo_G1_X30.Checked = True
                         Assert.False(f.ctrThml_Alrm_G1_X30.Enabled)
                         f.ctrDmdNo_X30.Checked = True
                         Assert.False(f.ctrtIdmdDly_X30.Enabled)

                         f.ctrLCTPri_X30.Focus()
                         StartTests.ClickItem(f, "GrpX10", "X10_Config")
                         f.ctrChangeGrp_X10.SelectedIndex = 1
                         Assert.False(f.ctrSettingGrp_X10.Enabled)
                         Pages(f, "X10")(3).Selected = True
                         f.ctrIp1Type_X10.SelectedIndex = 6
                         Assert.True(f.ctrIp1TimerDelay_X10.Visible)
                         Assert.False(f.ctrIp1Trip_X10.Visible)
                         For Each delay As Decimal In {0.5D, 1D, 0.9D}
                             f.nudTimeDelay_G1_P1_X10.Value = delay
                         Next
                         Assert.Equal(0.99D, f.nudTimeDelay_G1_P1_X10.Value)

                         StartTests.ClickItem(f, "GrpMK2200L", "MK2200L_Config")
                         For Each primary As Decimal In {999D, 1000D, 1005D}
                             f.ctrECTPri_MK2200L.Value = primary
                         Next
                         Assert.Equal(1050D, f.ctrECTPri_MK2200L.Value)
                     End Sub)
    End Sub

    <Theory>
    <MemberData(NameOf(Models))>
    Public Sub Cancelled_confirmation_writes_nothing(ByVal model As String)
        OnTab(model, Sub(link, f)
                         Answer(DialogResult.Cancel)
                         For Each button As Button In WriteButtons(f, model)
                             CType(button.Parent.Parent, UITabPage).Selected = True
                             button.PerformClick()
                         Next
                         f.btnWriteAllSet.PerformClick()
                         Assert.Equal(6, Messages.Count)
                         Assert.Empty(link.Written())
                     End Sub)
    End Sub

    ''' <summary>A user login reads the settings, but the code keeps the writes and Save disabled.</summary>
    <Theory>
    <MemberData(NameOf(Models))>
    Public Sub A_user_login_reads_but_may_not_write_or_save(ByVal model As String)
        OnTab(model, Sub(link, f)
                         f.btnReadFrmRelay.PerformClick()
                         Assert.Equal("Read OK", f.StatusLabel1.Text)
                         Assert.True(f.tsbLoad.Enabled)
                         Assert.False(f.tsbSave.Enabled)
                         Assert.All(WriteButtons(f, model).Concat({f.btnWriteAllSet}), Sub(button) Assert.False(button.Enabled, button.Name))
                     End Sub, 1)
    End Sub
End Class
