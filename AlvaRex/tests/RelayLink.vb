Imports System.Diagnostics
Imports System.IO

''' <summary>
''' The serial line of a test: a socat pty pair whose program end the program opens as its port,
''' and, when a sample file is given, the relay stand-in (stubs/Relay) on the device end, with its
''' memory dumped after each write. Dispose stops them and closes the program's port.
''' </summary>
Friend Class RelayLink
    Implements IDisposable

    ' Named for this process, so that test runs side by side do not share a line.
    Public Shared ReadOnly Port As String = "/tmp/ttyAlvaRexTest" & Process.GetCurrentProcess().Id
    Public Shared ReadOnly DevicePort As String = Port & "Dev"
    Public ReadOnly DumpFile As String = Port & ".relay.txt"
    Private ReadOnly socat As Process
    Private ReadOnly relay As Process

    Public Shared ReadOnly Root As String = FindRoot()

    Public Sub New(Optional ByVal sample As String = Nothing)
        File.Delete(Port)
        File.Delete(DevicePort)
        File.Delete(DumpFile)
        socat = Process.Start(New ProcessStartInfo("socat", "pty,link=" & Port & ",raw,echo=0 pty,link=" & DevicePort & ",raw,echo=0") With {.UseShellExecute = False})
        Wait(Function() File.Exists(DevicePort))
        If sample IsNot Nothing Then
            relay = Process.Start(New ProcessStartInfo("mono", String.Join(" ", {
                Path.Combine(Root, "stubs/Relay/bin/Debug/net48/Relay.exe"),
                Path.Combine(Root, "stubs/Relay/samples/" & sample & ".txt"),
                "--port", DevicePort, "--dump", DumpFile})) With {.UseShellExecute = False})
            Threading.Thread.Sleep(700)
        End If
        ' Saved as the serial settings dialog saves them, since each page the program opens reads them.
        For Each setting In {New KeyValuePair(Of String, Object)("CommPort", Port), New KeyValuePair(Of String, Object)("BaudRate", 2),
                             New KeyValuePair(Of String, Object)("Parity", 0), New KeyValuePair(Of String, Object)("StopBit", 0),
                             New KeyValuePair(Of String, Object)("RelayAddress", 1)}
            WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, RegistryPath, setting.Key, setting.Value)
        Next
        Read_Comm_setting()
    End Sub

    ''' <summary>The registers the program has written, as the stand-in dumped them.</summary>
    Public Function Written() As Dictionary(Of Integer, Integer)
        Dim memory As New Dictionary(Of Integer, Integer)
        If File.Exists(DumpFile) Then
            For Each line As String In File.ReadAllLines(DumpFile)
                Dim parts() As String = line.Split("#"c)(0).Split("="c)
                If parts.Length = 2 AndAlso Not parts(0).Contains(":") Then
                    Dim reg As Integer = Convert.ToInt32(parts(0).Trim(), 16)
                    Dim values() As String = parts(1).Trim().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                    For i As Integer = 0 To values.Length - 1
                        memory(reg + i) = Convert.ToInt32(values(i), If(values(i).StartsWith("0x"), 16, 10))
                    Next
                End If
            Next
        End If
        Return memory
    End Function

    Public Shared Sub Wait(ByVal condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > until
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Function FindRoot() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "AlvaRex.sln"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return dir
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If SerialPort1.IsOpen Then SerialPort1.Close()
        StartTests.DeleteValues(RegistryPath, "CommPort", "BaudRate", "Parity", "StopBit", "RelayAddress")
        For Each p As Process In {relay, socat}
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill()
            If p IsNot Nothing Then p.WaitForExit()
        Next
    End Sub
End Class
