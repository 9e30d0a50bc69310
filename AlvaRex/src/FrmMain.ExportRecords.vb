' Exports relay records from the shared RCRD_ arrays to a file the user picks, as either an RTF
' table or plain text lines. The click handler chooses a writer from the selected tab and the
' relay model. Each writer shows a save dialog, walks slots 0 to 250 and skips empty slots. For
' RTF output it calls NoLaterCode or NoLaterDay to find the last row, so that row can close the
' table. A bad row is dropped without notice, while a failure to open or write the file shows a
' message box, and Show_Status1 reports the result in the status bar.
Imports AlvaRex.Global_Module
Imports AlvaRex.ConnectionModule
Imports AlvaRex.GlobalSetting.My
Imports AlvaRex.ShowUserMessage
Imports AlvaRex.CommonConstant
Imports Janus.Windows.ExplorerBar
Imports Janus.Windows.GridEX
Imports System.IO
Imports System.IO.Ports


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private IL1 As UInt32
    Private IL2 As UInt32
    Private IL3 As UInt32
    Private I0 As UInt32
    Private IL1_Max As UInt32
    Private IL2_Max As UInt32
    Private IL3_Max As UInt32
    Private I0_Max As UInt32
    Private IL1_Avg As UInt32
    Private IL2_Avg As UInt32
    Private IL3_Avg As UInt32
    Private I0_Avg As UInt32
    Private Line_Freq As UInt32
    Private ThermalState As UInt32
    Private ActiveGroup As UInt32
    Private RlyStatus As UInt32
    Private RlyLEDStatus As UInt32
    Private OutputStatus As UInt32
    Private AlarmStatus As UInt32
    Private TripStatus As UInt32
    Private LeakageCurr As UInt32
    Private DIPSW_Setting As UInt32
    Private tlo As UInt32
    Private alarm_LED As Integer

    ''' <summary>
    ''' Writes the records shown to a file. X10 records go through the X10 writers, told apart as
    ''' the record readers tell them, by asking the relay's model; the X10 status tab shows only X10
    ''' records. There is a fault writer for the X10 only.
    ''' </summary>
    Private Sub tsbExportRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportRecords.Click, ExportRecordsToolStripMenuItem.Click
        ' On the fault tab, nothing is written unless check_model_X10 returns 1. No file dialog
        ' appears and the status bar stays unchanged.
        If UiTab1.TabPages("FaultRecords").Selected Then
            ' Because of AndAlso in the ElseIf, the model is queried again for the event tab only.
            ' For the X10 status tab, the X10 event writer is chosen without asking.
            If check_model_X10() = 1 Then writeToFile_FaultRecords_X10()
        ElseIf UiTab1.TabPages("X10_Status").Selected OrElse (UiTab1.TabPages("EventRecords").Selected AndAlso check_model_X10() = 1) Then
            writeToFile_EventRecords_X10()
        Else
            ' Handles every other case, including the event tab for a relay that is not an X10,
            ' and any tab not named above.
            writeToFile_EventRecords()
        End If
    End Sub

    ''' <summary>
    ''' Writes the event slots either as a four-column RTF table (No, Date, Time, Event) or as one
    ''' text line per slot. The format is chosen from the end of the file name, not from the
    ''' dialog's filter.
    ''' </summary>
    Private Sub writeToFile_EventRecords()
        Dim dt As Date
        Dim FileStream As IO.StreamWriter
        Dim openFile As New System.Windows.Forms.SaveFileDialog
        ' Local outcome flag, not the dialog property of the same name: 1 means written, 0 means
        ' failed, 2 means cancelled. The status bar update at the end reads it.
        Dim FilterIndex As Integer

        openFile.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        openFile.RestoreDirectory = True
        openFile.Title = "Export Event Records"
        ' The dialog result is ignored. A cancelled dialog leaves FileName empty, and the check
        ' below treats that as a cancel.
        openFile.ShowDialog()
        Dim mSecond As Integer
        Dim s1, s2, s3, s4 As String
        Dim i As Integer
        If openFile.FileName <> "" Then
            Try
                ' Any name whose last three characters are "rtf" gets RTF. Every other name,
                ' whatever its extension, gets plain text.
                If Microsoft.VisualBasic.Right(openFile.FileName, 3) = "rtf" Then
                    ' Current time with the sub-second part dropped, printed as the export stamp
                    ' under the title.
                    dt = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    ' Uses ASCII encoding, so any non-ASCII character coming from the record text
                    ' or value helpers is written as '?'.
                    FileStream = My.Computer.FileSystem.OpenTextFileWriter(openFile.FileName, False, System.Text.Encoding.ASCII)
                    FileStream.WriteLine("{\rtf1\ansi\ansicpg1252\deff0\deflang1033\deflangfe2052{\fonttbl" _
                                         & "{\f0\fswiss\fprq2\fcharset0 Arial;}{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    FileStream.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    ' Page size and margins are in twips: 11907 by 16840 is A4 portrait, and
                    ' 1797/1440 gives the side margins in inches.
                    FileStream.WriteLine("\paperw11907\paperh16840\margl1797\margr1797\margt1440\margb1440\gutter0 ")
                    FileStream.WriteLine("{\*\generator AlvaRex;}\viewkind4\uc1\pard\nowidctlpar\cf1\b\f0\fs28 Event Records\par")
                    ' In a .NET custom format, "/" is the current culture's date separator, so the
                    ' stamp can differ between machines.
                    FileStream.WriteLine("\b0\fs20 " & dt.ToString("dd/MM/yy HH:mm:ss") & "\f1\par")
                    FileStream.WriteLine("\cf0\fs24\par")
                    ' The header row's definition. The long line that follows sets cell right
                    ' edges at 567, 1843, 3261 and 6521 twips, writes the bold titles, and opens
                    ' the first data row with \trowd.
                    FileStream.WriteLine("\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    FileStream.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrt\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar\cf1\b\fs20 \b No\cell Date\cell Time\cell Event\b0\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    ' The loop and the check on later slots read indexes up to 250, so each RCRD_
                    ' array needs at least 251 entries for the last row to be written.
                    For i = 0 To 250
                        ' A code of 0 marks an empty slot. Numbering uses the slot index plus one,
                        ' so skipped slots leave gaps in the No column.
                        If RCRD_code(i) <> 0 Then
                            Try
                                ' The stored value is milliseconds within the minute. Subtracting
                                ' 499.5 before dividing makes the Integer conversion act as a
                                ' floor, and no tie can occur. For example, 12345 gives 11.8455,
                                ' which becomes 12 seconds with 345 ms left over; 12999 gives
                                ' 12.4995, which becomes 12 seconds with 999 ms left over.
                                mSecond = ((RCRD_mSecond(i) - 499.5) / 1000) ' lam tron den ms => lam tron den giay
                                ' The year is stored as an offset from 2000. Any field out of
                                ' range, such as 60000 ms or more, or a zero month or day, makes
                                ' the constructor throw. The inner Catch then drops the row
                                ' without a message.
                                dt = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), mSecond, RCRD_mSecond(i) - mSecond * 1000)
                                s1 = dt.ToString("dd/MM/yy")
                                s2 = dt.ToString("HH:mm:ss.fff")
                                s3 = RECORD_CODE(RCRD_code(i))
                                ' The RTF writer passes 1 as the second argument, while the text
                                ' writer passes 0.
                                s4 = Show_RCRD_value(i, 1)
                                ' The last used slot marks the last row. That row gets bottom
                                ' borders and ends the table with \pard...\par. Every other row
                                ' ends by opening the next row definition with \trowd, so the two
                                ' branches must stay paired.
                                If NoLaterCode(i) Then
                                    FileStream.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs\clbrdrb\brdrw5\brdrs\brdrcf1 \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & s1 & "\cell " & s2 & "\cell " & s3 & s4 & "\cell" & "\row" & "\pard\nowidctlpar\cf0\f0\fs24\par")
                                Else
                                    ' Middle rows draw only side borders, so the columns look
                                    ' continuous. The last row adds the bottom edge.
                                    FileStream.WriteLine("\clbrdrl\brdrw5\brdrs\brdrcf1\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx567\clbrdrr\brdrw5\brdrs\brdrcf1 \cellx1843\clbrdrr\brdrw10\brdrs \cellx3261\clbrdrl\brdrw10\brdrs\clbrdrr\brdrw10\brdrs \cellx6521\pard\intbl\nowidctlpar " & i + 1 & "\cell " & s1 & "\cell " & s2 & "\cell " & s3 & s4 & "\cell" & "\row" & "\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next i
                    ' Closes the outermost group opened by {\rtf1 in the header. Without it,
                    ' readers may reject the file.
                    FileStream.WriteLine("}")
                    FileStream.Close()
                    FilterIndex = 1
                Else
                    ' The text branch writes Unicode (UTF-16), unlike the RTF branch and the fault
                    ' text export, which both use ASCII.
                    FileStream = My.Computer.FileSystem.OpenTextFileWriter(openFile.FileName, False, System.Text.Encoding.Unicode)
                    dt = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    FileStream.WriteLine("Event Records")
                    FileStream.WriteLine(dt.ToString("dd/MM/yy HH:mm:ss"))
                    FileStream.WriteLine("")
                    For i = 0 To 250
                        If RCRD_code(i) <> 0 Then
                            Try
                                ' Each line reads "N. dd/MM/yy HH:mm:ss.fff, " followed by the
                                ' event text and the value text, with no separator between those
                                ' last two.
                                s1 = i + 1 & ". "
                                mSecond = ((RCRD_mSecond(i) - 499.5) / 1000) ' lam tron den ms => lam tron den giay
                                dt = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), mSecond, RCRD_mSecond(i) - mSecond * 1000)
                                s1 &= dt.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                s1 &= RECORD_CODE(RCRD_code(i))
                                s1 &= Show_RCRD_value(i, 0)
                                FileStream.WriteLine(s1)
                            Catch ex As Exception
                            End Try
                        End If
                    Next i
                    FileStream.Close()
                    FilterIndex = 1
                End If
            Catch ex As Exception
                ' Only errors from opening or writing the file reach here, because each row's own
                ' failures are caught inside the loop.
                MsgBox("File cannot be saved!" & ControlChars.Cr & ex.Message, MsgBoxStyle.Exclamation)
                Try
                    ' FileStream is still Nothing if opening failed. The resulting
                    ' NullReferenceException is swallowed by the empty Catch.
                    FileStream.Close()
                Catch
                End Try
                FilterIndex = 0
            End Try
        Else
            FilterIndex = 2 ' = cancel
        End If
        ' On a cancel, the flag is 2 and the status bar is left as it was.
        If FilterIndex = 1 Then
            Show_Status1("Export OK", status_read_comm)
        ElseIf FilterIndex = 0 Then
            Show_Status1("Export Error", status_read_comm_fault)
        End If
    End Sub

    ''' <summary>
    ''' Writes fault slots either as an eight-column landscape RTF table or as text lines. A slot
    ''' counts as used when its day field is nonzero, not its code.
    ''' </summary>
    Private Sub writeToFile_FaultRecords_X10()
        Dim dt As Date, s1, s2, s3, s4, s5, s6, s7, s8, s9 As String
        Dim mSecond As Integer
        Dim FileStream As IO.StreamWriter
        Dim openFile As New System.Windows.Forms.SaveFileDialog
        Dim FilterIndex As Integer

        openFile.Filter = "Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
        openFile.RestoreDirectory = True
        openFile.Title = "Export Event Records"
        openFile.ShowDialog()
        Dim i As Integer
        If openFile.FileName <> "" Then
            Try
                ' As in the event writer, the format follows only the file name's last three
                ' characters.
                If Microsoft.VisualBasic.Right(openFile.FileName, 3) = "rtf" Then
                    dt = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    FileStream = My.Computer.FileSystem.OpenTextFileWriter(openFile.FileName, False, System.Text.Encoding.ASCII)
                    ' This header declares code page 936, while the event export declares 1252.
                    ' Both files are still written as ASCII.
                    FileStream.WriteLine("{\rtf1\ansi\ansicpg936\deff0{\fonttbl{\f0\fswiss\fprq2\fcharset0 Arial;}" _
                                         & "{\f1\froman\fprq2\fcharset0 Times New Roman;}}")
                    FileStream.WriteLine("{\colortbl ;\red0\green0\blue0;}")
                    ' Page size is A4 landscape in twips: 16840 wide by 11907 high.
                    FileStream.WriteLine("\landscape\paperw16840\paperh11907\margl1797\margr1797\margt1440\margb1440\gutter0")
                    FileStream.WriteLine("{\*\generator AlvaRex;}\viewkind4\uc1\pard\cf1\lang1033\b\f0\fs28 Fault Records\par")
                    FileStream.WriteLine("\b0\fs20 " & dt.ToString("dd/MM/yy HH:mm:ss") & "\par")
                    FileStream.WriteLine("\cf0\fs24\par")
                    ' The cell right edges that follow run from 381 to 9689 twips. The header text
                    ' is bold in font f1, and the header row ends by opening the first data row.
                    FileStream.WriteLine("\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    FileStream.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx381" _
                                         & "\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx1782" _
                                         & "\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx3183" _
                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx4960" _
                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx6142" _
                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx7324" _
                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx8507" _
                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9689" _
                                         & "\pard\intbl\cf1\b\f1\fs20 No\cell Date\cell Time\cell Group\cell Frequency\cell Current\cell Sensitivity\cell")
                    ' The header has eight cells, as each record row below, to match the eight
                    ' \cellx edges.
                    FileStream.WriteLine("Trip Current\cell\row" _
                                         & "\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                    For i = 0 To 250
                        ' Slots whose day is 0 are skipped. A day of 0 would also make the Date
                        ' constructor throw. NoLaterDay uses this same test, so last-row detection
                        ' matches which rows are written.
                        If RCRD_Day(i) <> 0 Then
                            Try
                                mSecond = ((RCRD_mSecond(i) - 499.5) / 1000) ' lam tron den ms => lam tron den giay
                                dt = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), mSecond, RCRD_mSecond(i) - mSecond * 1000)
                                s1 = dt.ToString("dd/MM/yy")
                                s2 = dt.ToString("HH:mm:ss.fff")
                                ' Group, frequency and current come from the Get_ helpers and get
                                ' a leading space. "Hz" and "A" are added here, not by the
                                ' helpers.
                                s3 = " " & Get_Group(i)
                                s4 = " " & Get_Freq(i) & "Hz"
                                s5 = " " & Get_Curr(i)
                                s6 = RCRD_Sensitivity(i) & "A"
                                s7 = RCRD_TripCurr(i) & "A"
                                If NoLaterDay(i) Then
                                    ' For the last used slot, this adds bottom borders and leaves
                                    ' the table with \pard...\par. The rows above it instead end
                                    ' by opening the next row with \trowd.
                                    FileStream.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx381" _
                                                         & "\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx1782" _
                                                         & "\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx3183" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx4960" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx6142" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx7324" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx8507" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9689" _
                                                         & "\pard\intbl " & i + 1 & "\cell " & s1 & "\cell " & s2 & "\cell " & s3 & "\cell " & s4 & "\cell " & s5 & "\cell " & s6 & "\cell " & s7 & "\cell" & "\row" _
                                                         & "\pard\cf0\f0\fs24\par")
                                Else
                                    ' \b0 ends the bold set by the header row, since character
                                    ' formatting carries across rows. This branch applies to every
                                    ' row except the last.
                                    FileStream.WriteLine("\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx381" _
                                                         & "\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx1782" _
                                                         & "\clbrdrr\brdrw1\brdrs\brdrcf1\cellx3183" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx4960" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx6142" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx7324" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx8507" _
                                                         & "\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1 \cellx9689" _
                                                         & "\pard\intbl\b0 " & i + 1 & "\cell " & s1 & "\cell " & s2 & "\cell " & s3 & "\cell " & s4 & "\cell " & s5 & "\cell " & s6 & "\cell " & s7 & "\cell" & "\row" _
                                                         & "\trowd\trgaph10\trleft-30\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3")
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next i
                    FileStream.WriteLine("}")
                    FileStream.Close()
                    FilterIndex = 1
                Else
                    ' Fault text is written as ASCII, unlike event text, which is written as
                    ' Unicode.
                    FileStream = My.Computer.FileSystem.OpenTextFileWriter(openFile.FileName, False, System.Text.Encoding.ASCII)
                    dt = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
                    FileStream.WriteLine("Fault Records")
                    ' Writing the Date directly uses its default culture-dependent text, not the
                    ' fixed dd/MM/yy format used elsewhere.
                    FileStream.WriteLine(dt)
                    FileStream.WriteLine("")
                    For i = 0 To 250
                        If RCRD_Day(i) <> 0 Then
                            Try
                                ' Fields are appended in table column order. Sensitivity and trip
                                ' current follow the current text without a separating space.
                                s1 = i + 1 & ". "
                                mSecond = ((RCRD_mSecond(i) - 499.5) / 1000) ' lam tron den ms => lam tron den giay
                                dt = New Date(RCRD_Year(i) + 2000, RCRD_Month(i), RCRD_Day(i), RCRD_Hour(i), RCRD_Minute(i), mSecond, RCRD_mSecond(i) - mSecond * 1000)
                                s1 &= dt.ToString("dd/MM/yy HH:mm:ss.fff") & ", "
                                s1 &= " " & Get_Group(i)
                                s1 &= " " & Get_Freq(i) & "Hz"
                                s1 &= " " & Get_Curr(i)
                                s1 &= RCRD_Sensitivity(i) & "A"
                                s1 &= RCRD_TripCurr(i) & "A"
                                FileStream.WriteLine(s1)
                            Catch ex As Exception
                            End Try
                        End If
                    Next i
                    FileStream.Close()
                    FilterIndex = 1
                End If
            Catch ex As Exception
                MsgBox("File cannot be saved!" & ControlChars.Cr & ex.Message, MsgBoxStyle.Exclamation)
                Try
                    FileStream.Close()
                Catch
                End Try
                FilterIndex = 0
            End Try
        Else
            FilterIndex = 2 ' = cancel
        End If
        If FilterIndex = 1 Then
            Show_Status1("Export OK", status_read_comm)
        ElseIf FilterIndex = 0 Then
            Show_Status1("Export Error", status_read_comm_fault)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when no slot after i, up to 250, has a nonzero code. For i = 250 the loop never
    ''' runs, so it returns True. Each call scans forward, so a full export reads at most about
    ''' 31,000 slots.
    ''' </summary>
    Private Function NoLaterCode(ByVal i As Integer) As Boolean
        For j As Integer = i + 1 To 250
            If RCRD_code(j) <> 0 Then Return False
        Next j
        Return True
    End Function

    ''' <summary>
    ''' Same as NoLaterCode, but tests RCRD_Day to match the fault writer's rule for a used slot.
    ''' </summary>
    Private Function NoLaterDay(ByVal i As Integer) As Boolean
        For j As Integer = i + 1 To 250
            If RCRD_Day(j) <> 0 Then Return False
        Next j
        Return True
    End Function


End Class
