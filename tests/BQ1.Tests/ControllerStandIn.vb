''' <summary>
''' The stand-in for the controller (stubs/Controller) on one end of a fresh socat pty pair, seeded
''' from Seed, with BQ1's serial port pointed at the other end. Its log lines (one per request)
''' are collected. BQ1's SerialPort needs stubs/bin/libptyfix.so preloaded (tests/run.sh does it).
''' </summary>
Public Class ControllerStandIn
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Socat As Process
    Private Device As Process
    Private ReadOnly Log As New List(Of String)

    Public Sub New(ByVal Seed As String)
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Path.Combine(Folder, "seed.txt"), Seed)
        Socat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0}/controller pty,raw,echo=0,link={0}/bq1", Folder)) With {.UseShellExecute = False})
        WaitFor(Function() File.Exists(Path.Combine(Folder, "controller")) AndAlso File.Exists(Path.Combine(Folder, "bq1")))
        Start()
        If Communication.COM.IsOpen Then Communication.COM.Close()
        Communication.COM.PortName = Path.Combine(Folder, "bq1")
    End Sub

    ''' <summary>Starts the stand-in and waits until it has opened its end.</summary>
    Public Sub Start()
        Dim Root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Root, "stubs"))
            Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim Exe As String = Path.Combine(Root, "stubs/Controller/bin/Debug/net48/Controller.exe")
        Device = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}/controller"" ""{1}/seed.txt""", Exe, Folder)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Ready As Boolean = False
        AddHandler Device.OutputDataReceived, Sub(s, e)
                                                  If e.Data Is Nothing Then Return
                                                  SyncLock Log
                                                      If e.Data.StartsWith("addr ") Then Log.Add(e.Data) Else Ready = True
                                                  End SyncLock
                                              End Sub
        Device.BeginOutputReadLine()
        WaitFor(Function() Ready)
    End Sub

    Public Sub [Stop]()
        Device.Kill()
        Device.WaitForExit()
    End Sub

    ''' <summary>The requests logged so far, once the log has been quiet for 200 ms.</summary>
    Public Function Requests() As List(Of String)
        Dim Count As Integer = -1
        Do
            SyncLock Log
                If Log.Count = Count Then Return Log.ToList
                Count = Log.Count
            End SyncLock
            Threading.Thread.Sleep(200)
        Loop
    End Function

    Private Shared Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Clock As Stopwatch = Stopwatch.StartNew
        Do Until Condition()
            If Clock.ElapsedMilliseconds > 10000 Then Throw New TimeoutException("stand-in for the controller did not start")
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Communication.COM.IsOpen Then Communication.COM.Close()
        If Not Device.HasExited Then [Stop]()
        Socat.Kill()
        Socat.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub

End Class
