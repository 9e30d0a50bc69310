Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports Janus.Windows.UI.Tab
Imports Microsoft.Win32

''' <summary>
''' The program's start: the main window, its navigation, the password gate, the serial settings
''' and the serial exchange.
''' </summary>
Public Class StartTests
    ''' <summary>
    ''' Registry path under HKEY_CURRENT_USER that the password test uses. It writes a text password
    ''' into the "Build" value, and at the end it deletes "Build", "version", "Policy" and "Format",
    ''' so no stored password is left for later tests.
    ''' </summary>
    Private Const SecurityKey As String = "SOFTWARE\Microsoft\.NETFramework\Security"

    ''' <summary>Makes a main window as the program does at its start, with no admin password stored.</summary>
    Friend Shared Function StartProgram() As FrmMain
        ' The admin group shows when access_level is 0 and hides when it is 1, as the password
        ' test checks, so it is set to 0 before the form is built.
        access_level = 0
        Dim f As New FrmMain()
        f.Show()
        ' Pump(100) lets queued UI work run before the form is handed back, so callers inspect a
        ' loaded and laid-out window.
        Pump(100)
        Return f
    End Function

    Friend Shared Sub ClickItem(ByVal f As FrmMain, ByVal group As String, ByVal item As String)
        Dim target = f.explorerBarHome.Groups(group).Items(item)
        ' The explorer bar item's Label is not public, so it is fetched by reflection. This fails
        ' if the item type has no such non-public instance property, because GetProperty then
        ' returns Nothing.
        Dim label = CType(target.GetType().GetProperty("Label", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target), Control)
        ' Invoking the protected Control.OnClick runs the label's click handlers as a mouse click
        ' would, without needing screen coordinates.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(label, {EventArgs.Empty})
        Pump(100)
    End Sub

    Friend Shared Sub DeleteValues(ByVal key As String, ByVal ParamArray names() As String)
        ' The subkey opens writable. If it does not exist, k is Nothing and every name is skipped,
        ' and DeleteValue with False ignores names that are already absent, so cleanup never
        ' throws on a clean registry.
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(key, True)
            For Each name As String In names
                If k IsNot Nothing Then k.DeleteValue(name, False)
            Next
        End Using
    End Sub

    Private Shared Function VisibleTabs(ByVal f As FrmMain) As String()
        ' Returns the keys of the pages whose TabVisible is set, in tab collection order. The
        ' navigation tests use it to check that exactly one page shows.
        Return f.UiTab1.TabPages.Cast(Of UITabPage)().Where(Function(p) p.TabVisible).Select(Function(p) p.Key).ToArray()
    End Function

    <Fact>
    Public Sub Main_window_opens_with_the_X60_layout()
        UiThread.Run(Sub()
                         Using f As FrmMain = StartProgram()
                             ' The first group's key is GrpMK2200L, but its caption is "X60".
                             Assert.Equal("X60", f.explorerBarHome.Groups("GrpMK2200L").Text)
                             Assert.False(f.explorerBarHome.Groups("GrpMerCsELR").Visible)
                             For Each shown In {"GrpX30", "GrpX20", "GrpX10", "GrpAdmin"}
                                 Assert.True(f.explorerBarHome.Groups(shown).Visible, shown)
                             Next
                             ' No page is visible until an explorer bar item is chosen.
                             Assert.Empty(VisibleTabs(f))
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub Explorer_bar_item_shows_only_its_tab()
        UiThread.Run(Sub()
                         Using f As FrmMain = StartProgram()
                             ClickItem(f, "GrpX30", "X30_Status")
                             Assert.Equal({"X30_Status"}, VisibleTabs(f))
                             Assert.True(f.UiTab1.TabPages("X30_Status").Selected)
                             ' A second item shows its own page and hides the first one, so the
                             ' result holds a single key again.
                             ClickItem(f, "GrpAnalyse", "EventRecords")
                             Assert.Equal({"EventRecords"}, VisibleTabs(f))
                         End Using
                     End Sub)
    End Sub

    ''' <summary>
    ''' Sets the passwords through the program's own dialogs, then starts the program with each
    ''' answer at the password prompt.
    ''' </summary>
    <Fact>
    Public Sub Password_gate_admits_admin_and_user_and_refuses_others()
        UiThread.Run(Sub()
                         ' Try/Finally restores the registry values and access_level even when an
                         ' assertion fails partway.
                         Try
                             SetPassword(New PswdChange(), "boss")
                             Dim options As New PswdOption()
                             options.Show()
                             ' The boxes are changed while the dialog is shown, and it is closed
                             ' without clicking OK. The check after reopening therefore depends on
                             ' the dialog storing them when they change or when it closes.
                             options.CtrEnableUser.Checked = True
                             options.ctrAllowTrip.Checked = True
                             options.Close()
                             ' Reopened after the program reads them back, the dialog keeps both boxes as saved.
                             read_user_password()
                             options = New PswdOption()
                             options.Show()
                             Assert.True(options.CtrEnableUser.Checked)
                             Assert.True(options.ctrAllowTrip.Checked)
                             options.Close()
                             ' The user password is set only after the user box has been enabled
                             ' and read back.
                             SetPassword(New FrmPswdChangeUser(), "clerk")
                             ' The registry holds the passwords hashed, not as their text.
                             Assert.DoesNotContain("boss", read_password())
                             Assert.DoesNotContain("clerk", read_user_password())

                             ' A wrong answer raises a message containing "Wrong Password" and
                             ' leaves the main window hidden.
                             Dim wrong As FrmMain = StartWith("guess")
                             Assert.Contains("Wrong Password", Messages)
                             Assert.False(wrong.Visible)

                             Using admin As FrmMain = StartWith("boss")
                                 ' The admin password gives access_level 0, which shows the admin
                                 ' group. The user password below gives 1, which hides it.
                                 Assert.Equal(0, access_level)
                                 Assert.True(admin.explorerBarHome.Groups("GrpAdmin").Visible)
                             End Using

                             Using user As FrmMain = StartWith("clerk")
                                 Assert.Equal(1, access_level)
                                 Assert.False(user.explorerBarHome.Groups("GrpAdmin").Visible)
                             End Using

                             ' A password saved as its text before hashing still admits.
                             WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, SecurityKey, "Build", Text.Encoding.ASCII.GetBytes("old"))
                             ' "Build" now holds plain ASCII bytes rather than a hash, and the
                             ' prompt still grants admin level for them.
                             Using admin As FrmMain = StartWith("old")
                                 Assert.Equal(0, access_level)
                             End Using
                         Finally
                             DeleteValues(SecurityKey, "Build", "version", "Policy", "Format")
                             ' The prompt changed access_level, so it is reset for the tests that
                             ' follow.
                             access_level = 0
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' Pages shown after the form has scaled hold their bottom buttons: a status page, and a
    ''' settings page chosen in its own tabs.
    ''' </summary>
    <Fact>
    Public Sub Pages_shown_after_the_form_scaled_hold_their_bottom_buttons()
        UiThread.Run(Sub()
                         ' A Using with two resources disposes them in reverse order, so the form
                         ' is disposed before the link.
                         Using link As New RelayLink("X30"), f As FrmMain = StartProgram()
                             ClickItem(f, "GrpMK2200L", "MK2200L_Status")
                             AssertInPages(f.btnDeleteAllRCRD_MK2200L)
                             ClickItem(f, "GrpX30", "X30_Config")
                             ' The X30 write button sits on an inner tab page two parents above
                             ' it. That inner page is selected and pumped so it is laid out before
                             ' the bounds check.
                             CType(f.btnWriteProGrp1Set_X30.Parent.Parent, UITabPage).Selected = True
                             Pump(100)
                             AssertInPages(f.btnWriteProGrp1Set_X30)
                         End Using
                     End Sub)
    End Sub

    ''' <summary>
    ''' Walks every ancestor of c. For each UITabPage it maps c's client rectangle through screen
    ''' coordinates into that page's client coordinates and requires the page's client area to
    ''' contain all of it. For example, a button at y 480 with height 30 on a page 500 high ends at
    ''' 510 and fails.
    ''' </summary>
    Private Shared Sub AssertInPages(ByVal c As Control)
        Dim page As Control = c.Parent
        Do Until page Is Nothing
            If TypeOf page Is UITabPage Then
                Dim bounds = page.RectangleToClient(c.RectangleToScreen(c.ClientRectangle))
                Assert.True(page.ClientRectangle.Contains(bounds), c.Name & " at " & bounds.ToString() & " in " & page.ClientRectangle.ToString())
            End If
            page = page.Parent
        Loop
    End Sub

    Private Shared Sub SetPassword(ByVal dialog As Form, ByVal password As String)
        ' OK is set as the answer before the dialog opens, so a message box raised by the OK click
        ' does not block the test.
        Answer(DialogResult.OK)
        dialog.Show()
        ' Find searches nested controls by name, and indexing (0) throws if no control has that
        ' name.
        CType(dialog.Controls.Find("txtNewPwd", True)(0), TextBox).Text = password
        CType(dialog.Controls.Find("txtConfirmNewPwd", True)(0), TextBox).Text = password
        CType(dialog.Controls.Find("ctrBtnOK", True)(0), Button).PerformClick()
        Pump(100)
    End Sub

    Private Shared Function StartWith(ByVal password As String) As FrmMain
        Answer(DialogResult.OK)
        ' The handler is registered before the main form is created, so it is already in place
        ' when the PswdEnter prompt opens during start. It types the password and presses Enter to
        ' submit it.
        WhenShown("PswdEnter", Sub(prompt)
                                   Dim box As TextBox = CType(prompt, PswdEnter).TextBox1
                                   box.Text = password
                                   PressKey(box, Keys.Enter)
                               End Sub)
        Dim f As New FrmMain()
        f.Show()
        Pump(100)
        Return f
    End Function

    <Fact>
    Public Sub Comm_settings_dialog_saves_what_Read_Comm_setting_reads()
        UiThread.Run(Sub()
                         Try
                             Using f As FrmMain = StartProgram()
                                 ClickItem(f, "GrpX30", "X30_Config")
                                 ' Each address is typed in the box, as a user does.
                                 For Each typed In {"7", "3"}
                                     ' The handler is registered before the toolbar click that
                                     ' opens the dialog, and it closes the dialog with OK.
                                     WhenShown("Frm_comm_setting", Sub(d)
                                                                       Dim dialog = CType(d, Frm_comm_setting)
                                                                       dialog.ctrPort.Text = "/tmp/ttyRelay"
                                                                       dialog.ctrBaudRate.SelectedIndex = 3
                                                                       dialog.ctrParity.SelectedIndex = 1
                                                                       dialog.ctrRelayAddress.Text = typed
                                                                       dialog.ctrBtnOK.PerformClick()
                                                                   End Sub)
                                     f.tsbCommSetting.PerformClick()
                                     Pump(100)
                                     ' The globals are cleared before Read_Comm_setting, so the
                                     ' assertions prove the values came back from the registry and
                                     ' not from what the dialog left in memory.
                                     CommPort = ""
                                     RelayAddress = 0
                                     Read_Comm_setting()
                                     Assert.Equal("/tmp/ttyRelay", CommPort)
                                     ' Index 3 of the baud list maps to 19200 through BRATE, and
                                     ' parity index 1 shows as "Even" through PRITY_SHOW.
                                     Assert.Equal(19200, BRATE(BaudRate))
                                     Assert.Equal("Even", PRITY_SHOW(Parity))
                                     Assert.Equal(CUInt(typed), RelayAddress)
                                 Next
                                 ' After saving, the status bar shows the port.
                                 Assert.Contains("/tmp/ttyRelay", f.StatusLabel2.Text)
                             End Using
                         Finally
                             DeleteValues(RegistryPath, "CommPort", "BaudRate", "Parity", "StopBit", "RelayAddress")
                         End Try
                     End Sub)
    End Sub

    ''' <summary>
    ''' The frame goes out with its Modbus CRC (01 03 00 00 00 04 carries 44 09); with nothing
    ''' answering the exchange ends when Timer1 runs out; a reply with a bad CRC is refused and the
    ''' same reply with its CRC (39 9B) is taken, its data in rx_data.
    ''' </summary>
    <Fact>
    Public Sub SendSerialData_adds_the_CRC_times_out_and_checks_the_reply()
        UiThread.Run(Sub()
                         Using link As New RelayLink(), f As FrmMain = StartProgram()
                             Assert.True(f.OpenSerialPort())
                             ' A buffer size of 1 turns off FileStream buffering, so each byte
                             ' written on this end reaches the program straight away and is not
                             ' held back.
                             Using device As New FileStream(RelayLink.DevicePort, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
                                 Dim clock = Stopwatch.StartNew()
                                 ' The last two bytes are zero placeholders for the CRC. Nothing
                                 ' answers, so the call returns 0 once the reply wait runs out.
                                 Assert.Equal(0, SendSerialData(New Byte() {1, 3, 0, 0, 0, 4, 0, 0}))
                                 ' The elapsed time must be at least REPLY_TIMEOUT less 50 ms and
                                 ' at most four times REPLY_TIMEOUT.
                                 Assert.InRange(clock.ElapsedMilliseconds, REPLY_TIMEOUT - 50, REPLY_TIMEOUT * 4)
                                 ' The frame sent during the timed-out exchange is still waiting
                                 ' on the device end and is read here with its CRC filled in.
                                 Assert.Equal(New Byte() {1, 3, 0, 0, 0, 4, &H44, &H9}, Receive(device))

                                 For Each reply In {New Byte() {1, 3, 2, 0, &H2A, &H39, &H9C}, New Byte() {1, 3, 2, 0, &H2A, &H39, &H9B}}
                                     ' The task first consumes the 8-byte request and only then
                                     ' writes the reply, so the reply arrives after the program
                                     ' has sent its frame.
                                     Dim answer = Threading.Tasks.Task.Run(Sub()
                                                                              Receive(device)
                                                                              device.Write(reply, 0, reply.Length)
                                                                              device.Flush()
                                                                          End Sub)
                                     Dim result As Integer = SendSerialData(New Byte() {1, 3, 0, 0, 0, 1, 0, 0})
                                     answer.Wait()
                                     ' The reply ending in 9C returns 0 and the one ending in 9B
                                     ' returns 1. The replies differ only in that last CRC byte.
                                     Assert.Equal(If(reply(6) = &H9B, 1, 0), result)
                                 Next
                                 ' The accepted reply's data byte 0x2A is what ends up at
                                 ' CMD_START.
                                 Assert.Equal(&H2A, rx_data(CMD_START))
                             End Using
                         End Using
                     End Sub)
    End Sub

    Private Shared Function Receive(ByVal device As FileStream) As Byte()
        Dim frame(7) As Byte
        Dim count As Integer = 0
        ' Read may return fewer bytes than asked for, so reading repeats until all 8 bytes of a
        ' request frame have arrived.
        Do While count < 8
            count += device.Read(frame, count, 8 - count)
        Loop
        Return frame
    End Function
End Class
