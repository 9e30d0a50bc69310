Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tests' form code on one thread, as the program runs its forms. FrmMain_Load takes the
''' program's named mutex on the thread that loads it and keeps it, so every FrmMain of a test run
''' is made on this same thread. Dialogs the code opens (MsgBox, PswdEnter, file dialogs) are
''' answered by handlers registered with WhenShown, polled by a timer on this thread.
''' </summary>
Friend Module UiThread
    Private ReadOnly queue As New BlockingCollection(Of Action)()
    Private worker As Thread
    Private poll As Windows.Forms.Timer
    Private ReadOnly handlers As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly answered As New HashSet(Of Form)

    ''' <summary>The text of each message box answered since the last Answer call.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public Sub Run(ByVal body As Action)
        If worker Is Nothing Then
            worker = New Thread(Sub()
                                    ' Mono's file dialogs open in the folder the last one closed in, kept in
                                    ' ~/.mono/mwf_config, or else in ~/Desktop, and cannot save from a folder
                                    ' that is gone: they start in the tests' own folder.
                                    GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue").Invoke(Nothing, New Object() {"FileDialog", "LastFolder", Environment.CurrentDirectory})
                                    For Each work As Action In queue.GetConsumingEnumerable()
                                        work()
                                    Next
                                End Sub)
            worker.IsBackground = True
            worker.SetApartmentState(ApartmentState.STA)
            worker.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        queue.Add(Sub()
                      Try
                          answered.Clear()
                          ' A message box no test expects is answered OK, so that it cannot hold the thread.
                          Answer(DialogResult.OK)
                          If poll Is Nothing Then
                              poll = New Windows.Forms.Timer With {.Interval = 50}
                              AddHandler poll.Tick, AddressOf AnswerDialogs
                              poll.Start()
                          End If
                          body()
                      Catch ex As Exception
                          failure = ex
                      Finally
                          handlers.Clear()
                      End Try
                      done.Set()
                  End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the form code did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>Lets the forms handle their messages and timers for a while.</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Runs handler, in place of any earlier one, on each form of this type name that opens from now on.</summary>
    Public Sub WhenShown(ByVal typeName As String, ByVal handler As Action(Of Form))
        handlers.RemoveAll(Function(h) h.Key = typeName)
        handlers.Add(New KeyValuePair(Of String, Action(Of Form))(typeName, handler))
    End Sub

    ''' <summary>Answers every message box from now on with the given button, keeping its text.</summary>
    Public Sub Answer(ByVal result As DialogResult)
        Messages.Clear()
        WhenShown("MessageBoxForm", Sub(box)
                                        Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                        box.DialogResult = result
                                    End Sub)
    End Sub

    ''' <summary>
    ''' Answers every file dialog from now on as a user would: Mono's SaveFileDialog and
    ''' OpenFileDialog show a DialogForm; the file name goes in its name box and its Save or Open
    ''' button is pressed.
    ''' </summary>
    Public Sub AnswerFile(ByVal fileName As String)
        WhenShown("DialogForm", Sub(form)
                                    Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
                                    Dim dialog As Object = form.GetType().GetField("owner", flags).GetValue(form)
                                    CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = fileName
                                    CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                                End Sub)
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' A modal dialog is hidden, not disposed, when it closes, and may be shown again.
        answered.RemoveWhere(Function(x) Not x.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Visible AndAlso Not answered.Contains(f) Then
                For Each h In handlers.ToList()
                    If f.GetType().Name = h.Key Then
                        answered.Add(f)
                        h.Value.Invoke(f)
                        Exit For
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>Raises a control's key event as a key press would.</summary>
    Public Sub PressKey(ByVal c As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {New KeyEventArgs(key)})
    End Sub
End Module
