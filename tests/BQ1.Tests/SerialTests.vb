''' <summary>
''' The communication cycle against the stand-in for the controller: each test runs
''' one step of BQ1.Main_Cycle (the step after WorkNum) with the main window's timer stopped.
''' </summary>
Public Class SerialTests
    Implements IDisposable

    ''' <summary>
    ''' Seeds the controller with "register start values..." and "coil start bits..." lines.
    ''' Configuration sits at 1000-1008, monitor data at 0, 41 and 58, and calibration at 9000-9023
    ''' with the values 1000-1023; the coils are the ones the monitor step packs into words.
    ''' </summary>
    Private Shared ReadOnly Seed As String = String.Join(vbLf,
        "register 0 380 381 379 0 0 0 220 221 219",
        "register 41 23 24 3 5",
        "register 58 7",
        "register 1000 20 15 40 2 8 1 5 1 7",
        "register 9000 " & String.Join(" ", Enumerable.Range(1000, 24)),
        "coil 9 1 0 0 0 1 0 0 1",
        "coil 79 1",
        "coil 100 0 0 1")

    Private ReadOnly Main As Frm_MDI
    Private ReadOnly Controller As ControllerStandIn

    Public Sub New()
        Main = StartProgram(Cycle:=False)
        Controller = New ControllerStandIn(Seed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Controller.Dispose()
        ResetState()
    End Sub

    Private Sub RunStep(ByVal Number As Integer)
        ' The cycle serves the step after WorkNum, so RunStep(3) sets WorkNum to 2 and step 3
        ' runs.
        Common.WorkNum = Number - 1
        Main.Module_.Main_Cycle()
    End Sub

    ''' <summary>Registers as the controller holds them, read without the cycle.</summary>
    Private Function Registers(ByVal Start As Integer, ByVal Count As Integer) As UShort()
        ' Function 3 from unit 1 reads the holding registers directly, and the Assert makes a
        ' failed exchange fail the test here rather than later as a wrong value.
        Assert.True(Communication.ReadWriteData(1, 3, Start, Count))
        Return Communication.InData
    End Function

    <Fact>
    Public Sub ReadConfigurationFillsTheScreen()
        Common.ComCmd.RConfig = True
        Assert.Equal({Info(info_Text.读取配置完成)}, MessageBoxes(Sub() RunStep(3)))
        Assert.Equal(New UShort() {20, 15, 40, 2, 8, 1, 5, 1, 7}, BigConfig_1000.ConfigList.Select(Function(c) c.IndataValue))
        Dim Delay As Frm_Delay = Common.fr
        Assert.Equal(20L, Delay.EditConfig_1.CValue)
        ' ComboBox3 shows entry 3 minus one (value 2 gives index 1), ComboBox1 shows entry 5
        ' unchanged, and CheckBox1 follows entry 7 = 1.
        Assert.Equal(1, Delay.ComboBox3.SelectedIndex)
        Assert.Equal(1, Delay.ComboBox1.SelectedIndex)
        Assert.True(Delay.CheckBox1.Checked)
    End Sub

    <Fact>
    Public Sub WriteConfigurationBroadcastsOnlyChangedEntries()
        Dim Delay As Frm_Delay = Common.fr
        Dim Controllers() As UShort = {20, 15, 40, 2, 8, 1, 5, 1, 7}
        For i As Integer = 0 To 8
            BigConfig_1000.ConfigList(i).IndataValue = Controllers(i)
        Next
        Common.ReadValueFlag = True
        Common.FromRefresh()
        Delay.EditConfig_2.CValue = 25
        Delay.ComboBox3.SelectedIndex = 0
        ' Entry 8 is changed in ConfigList alone; the asserts show it reaches neither register
        ' 1008 nor a request.
        BigConfig_1000.ConfigList(8).IndataValue = 3

        Common.ComCmd.WConfig = True
        Assert.Equal({Info(info_Text.模块配置写入完成)}, MessageBoxes(Sub() RunStep(4)))
        Assert.False(Common.ComCmd.WConfig)
        ' ComboBox3 index 0 is written as 1 and EditConfig_2 as 25. Both go out as address 0,
        ' function 6 writes, and no other write is sent.
        Assert.Equal(New UShort() {20, 25, 40, 1, 8, 1, 5, 1, 7}, Registers(1000, 9))
        Assert.Equal({"addr 0 func 6 start 1001 value 25", "addr 0 func 6 start 1003 value 1"},
                     Controller.Requests().Where(Function(r) r.Contains("func 6")))
    End Sub

    <Fact>
    Public Sub MonitorPollingReadsCoilsAndMonitorRegisters()
        Array.Clear(RealTimeByteData, 0, RealTimeByteData.Length)
        Array.Clear(RealTimeData, 0, RealTimeData.Length)
        ' Without RMonitorConfig, step 2 reads only the coils. Coil n lands in word n \ 16 at bit
        ' n Mod 16, so coils 9 and 13 give &H2200, coil 16 gives word 1 = 1 and coil 79 gives word
        ' 4 = &H8000.
        RunStep(2)
        Assert.Equal(New UShort() {&H2200, 1, 0, 0, &H8000}, RealTimeByteData)
        Assert.Equal(0US, RealTimeData(0))

        Common.ComCmd.RMonitorConfig = True
        ' With the flag set, the same step also fills RealTimeData and the version strings from
        ' the registers.
        RunStep(2)
        Assert.Equal(New UShort() {380, 381, 379, 0, 0, 0, 220, 221, 219}, RealTimeData.Take(9))
        Assert.Equal(7US, RealTimeData(58))
        Assert.Equal("V2.3", Common.ContrMonitorHardVersion)
        Assert.Equal("2024-03-05", Common.ContrMonitorSofVersionDate)
        Assert.False(Common.Com_Err)
    End Sub

    <Fact>
    Public Sub RemoteCommandsSwitchTheirCoil()
        Common.RemoteContorlFlag = 0
        Common.ComCmd.RemoteControl = 3
        RunStep(9)
        Common.RemoteContorlFlag = 1
        Common.ComCmd.RemoteControl = 2
        RunStep(9)
        Assert.Equal(0, Common.ComCmd.RemoteControl)
        ' Function 1 packs the ten coils low bit first, so {2} means that, of the ten read from
        ' Addr_Fun_05, only the second is on.
        Assert.True(Communication.ReadWriteData(1, 1, Addr_Fun_05, 10))
        Assert.Equal(New UShort() {2}, Communication.InData)
    End Sub

    <Fact>
    Public Sub CalibrationReadsTheCoefficients()
        Array.Clear(JZCSData, 0, JZCSData.Length)
        Common.ComCmd.ReadJZData = True
        RunStep(5)
        ' Step 5 with ReadJZData copies registers 9000-9023 into JZCSData and sets JZCSFlag.
        Assert.Equal(Enumerable.Range(1000, 24).Select(Function(v) CUShort(v)), JZCSData)
        Assert.True(Common.JZCSFlag)
    End Sub

    <Fact>
    Public Sub CalibrationWriteSkipsUnsetEntries()
        JZDataBuf = New UShort() {1100, 65535, 1102}
        ' Called without RunStep, the cycle still serves the pending calibration write and clears
        ' its address to 0.
        Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 12
        Main.Module_.Main_Cycle()
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
        ' The 65535 entry is skipped, so register 9013 keeps its seeded 1013 while 9012 and 9014
        ' take 1100 and 1102.
        Assert.Equal(New UShort() {1100, 1013, 1102}, Registers(9012, 3))

        ' A write that fails on the line takes its all-ones enable with it.
        Common.Cmd.JZFFFFEnable = True
        Controller.Stop()
        Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 12
        Main.Module_.Main_Cycle()
        Controller.Start()
        Controller.Requests()
        JZDataBuf = New UShort() {1200, 65535}
        Common.ComCmd.WriteJZData = Addr_Adjust_9000 + 12
        Main.Module_.Main_Cycle()
        Assert.Equal(New UShort() {1200, 1013}, Registers(9012, 2))
    End Sub

    <Fact>
    Public Sub WithoutControllerTheCycleStartsOverAndRecovers()
        Controller.Stop()
        ' A step with no answer sets Com_Err and sends the cycle back to WorkNum 0.
        RunStep(2)
        Assert.True(Common.Com_Err)
        Assert.Equal(0, Common.WorkNum)
        Common.ComCmd.RConfig = True
        ' From 0 the cycle moves to 1 and drops the pending RConfig instead of keeping it for
        ' later.
        Main.Module_.Main_Cycle()
        Assert.Equal(1, Common.WorkNum)
        Assert.False(Common.ComCmd.RConfig)

        ' The request sent while it was stopped waits on the line: let it be answered first.
        Controller.Start()
        Controller.Requests()
        Main.Module_.Main_Cycle()
        Assert.False(Common.Com_Err)
        Assert.Equal(2, Common.WorkNum)
    End Sub

    ''' <summary>The controller's end of the line, held by the test instead of the stand-in.</summary>
    Private Function ControllerEnd() As FileStream
        ' The controller stops so that only the test answers the line. A buffer size of 1 turns
        ' off FileStream buffering, so each read returns bytes as they land.
        Controller.Stop()
        Communication.COM.Open()
        Return New FileStream(Path.Combine(Controller.Folder, "controller"), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
    End Function

    <Fact>
    Public Sub AnswerWithBadCRCIsRefused()
        Using Line As FileStream = ControllerEnd()
            Dim Answerer As Threading.Tasks.Task = Threading.Tasks.Task.Run(
                Sub()
                    ' The request, a function 3 read of one register, is 8 bytes long: address,
                    ' function, start, count and CRC.
                    Line.Read(New Byte(7) {}, 0, 8)
                    ' The answer is address 1, function 3, two data bytes holding 42, then the
                    ' CRC; flipping a bit of Answer(6), the last CRC byte, spoils only the check.
                    Dim Answer() As Byte = Communication.AddCRC(New Byte() {1, 3, 2, 0, 42})
                    Answer(6) = Answer(6) Xor 1
                    Line.Write(Answer, 0, Answer.Length)
                    Line.Flush()
                End Sub)
            Communication.InData = {7}
            Assert.False(Communication.ReadWriteData(1, 3, 1000, 1))
            Assert.True(Answerer.Wait(1000))
            ' A bad CRC counts as a data error rather than a line error, and the primed InData is
            ' left untouched.
            Assert.True(Common.ComData_Err)
            Assert.False(Common.Com_Err)
            Assert.Equal({7US}, Communication.InData)
        End Using
    End Sub

    <Fact>
    Public Sub BroadcastsAreSeparatedBySilence()
        Using Line As FileStream = ControllerEnd()
            ' Bytes received so far, and when.
            Dim Arrivals As New List(Of Tuple(Of Integer, Double))
            Dim Clock As Stopwatch = Stopwatch.StartNew
            Dim Reader As Threading.Tasks.Task = Threading.Tasks.Task.Run(
                Sub()
                    Dim Got As Integer = 0
                    ' Two 8-byte function 6 frames make 16 bytes, and each read records the
                    ' running total and when it arrived.
                    Do While Got < 16
                        Got += Line.Read(New Byte(15) {}, 0, 16 - Got)
                        Arrivals.Add(Tuple.Create(Got, Clock.Elapsed.TotalMilliseconds))
                    Loop
                End Sub)
            Communication.ReadWriteData(0, 6, 1000, 1)
            Communication.ReadWriteData(0, 6, 1001, 2)
            Assert.True(Reader.Wait(1000))
            ' The first time the total reaches 8 it must be exactly 8, so the first frame arrived
            ' alone and the gap before the next byte can be measured.
            Dim FirstEnds = Arrivals.First(Function(a) a.Item1 >= 8)
            Assert.Equal(8, FirstEnds.Item1)
            ' 3.5 characters of 11 bits at 9600 baud: 4 ms.
            Assert.InRange(Arrivals.First(Function(a) a.Item1 > 8).Item2 - FirstEnds.Item2, 4, 1000)
        End Using
    End Sub

End Class
