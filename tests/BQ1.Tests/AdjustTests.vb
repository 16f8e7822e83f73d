''' <summary>
''' The calibration screen, opened from the main window's calibration node. The main
''' window's cycle is stopped; each test leaves the coefficients, readings and error flags as the
''' cycle would, and ticks the screen's timer by pumping messages.
''' </summary>
Public Class AdjustTests
    Implements IDisposable

    Private ReadOnly Main As Frm_MDI
    Private Adjust As frm_Adjust

    Public Sub New()
        Main = StartProgram("HAT553LT", Cycle:=False)
        Common.OperatePower = 1
        Main.ReloadTree()
        Adjust = OpenAdjust()
        ' As the cycle leaves them: every coefficient 1000, line voltages 400, phase and feedback 200.
        For i As Integer = 0 To 23
            JZCSData(i) = 1000
        Next
        Common.JZCSFlag = True
        For i As Integer = 0 To 11
            RealTimeData(i) = If(i < 6, 400US, 200US)
        Next
        RealTimeData(28) = 200
        RealTimeData(29) = 200
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The restore button and the close put the remembered reference values back to 220/380.
        If Not Adjust.IsDisposed Then Adjust.Button50.PerformClick()
        ResetState()
    End Sub

    Private Function OpenAdjust() As frm_Adjust
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes("模块校准")
        Pump(50)
        Return DirectCast(Common.fr, frm_Adjust)
    End Function

    Private Function Readings() As String()
        With Adjust
            Return { .LabelUAB1.Text, .LabelUBC1.Text, .LabelUCA1.Text, .LabelUAB2.Text, .LabelUBC2.Text, .LabelUCA2.Text,
                     .LabelUA1.Text, .LabelUB1.Text, .LabelUC1.Text, .LabelUA2.Text, .LabelUB2.Text, .LabelUC2.Text,
                     .LabelFB1.Text, .LabelFB2.Text}
        End With
    End Function

    Private Function WriteButtons() As Button()
        With Adjust
            Return { .ButtonA1, .ButtonB1, .ButtonC1, .ButtonAB1, .ButtonBC1, .ButtonCA1, .ButtonAll1, .ButtonDefault1,
                     .ButtonA2, .ButtonB2, .ButtonC2, .ButtonAB2, .ButtonBC2, .ButtonCA2, .ButtonAll2, .ButtonDefault2,
                     .ButtonFB1, .ButtonFB2, .ButtonFBAll, .ButtonFBDefault, .Btn_21}
        End With
    End Function

    ''' <summary>Marks the queued write as done, as the cycle does after sending it.</summary>
    Private Sub WriteDone()
        Common.ComCmd.WriteJZData = 0
    End Sub

    <Fact>
    Public Sub EachTickShowsTheReadingsOrDashes()
        For i As Integer = 0 To 11
            RealTimeData(i) = 300 + i
        Next
        RealTimeData(28) = 212
        RealTimeData(29) = 213
        Pump(600)
        Assert.Equal({"300", "301", "302", "303", "304", "305", "306", "307", "308", "309", "310", "311", "212", "213"}, Readings())
        Assert.True(WriteButtons().All(Function(b) b.Enabled))
        Assert.True(Adjust.GroupBox4.Visible)

        Common.Com_Err = True
        Pump(600)
        Assert.True(Readings().All(Function(t) t = "---"))
        Assert.True(WriteButtons().All(Function(b) Not b.Enabled))

        ' Back to health, but the controller on the line is another model.
        Common.Com_Err = False
        Common.ContrMonitorName = "HAT552"
        Pump(600)
        Assert.True(Readings().All(Function(t) t = "---"))
        Assert.False(Adjust.ButtonA1.Enabled)

        ' A module of another model opens the screen without the battery and temperature group.
        Common.InitValue(0) = "HAT552"
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0)
        Adjust = OpenAdjust()
        Pump(600)
        Assert.False(Adjust.GroupBox4.Visible)
        Assert.Equal("306", Adjust.LabelUA1.Text)
    End Sub

    <Fact>
    Public Sub SetWritesOneFactorOrRefuses()
        ' 220 x 1000 / 200 on source 1 phase A, register 9000 + 6.
        Dim Texts As List(Of String) = MessageBoxes(Sub() Adjust.ButtonA1.PerformClick())
        Assert.Empty(Texts)
        Assert.Equal(9006UI, Common.ComCmd.WriteJZData)
        Assert.Equal({1100US}, JZDataBuf)
        WriteDone()

        ' 390 x 1000 / 400 on source 2 line AB, register 9000 + 3.
        Adjust.NumericUpDownUAB2.Value = 390
        Adjust.ButtonAB2.PerformClick()
        Assert.Equal(9003UI, Common.ComCmd.WriteJZData)
        Assert.Equal({975US}, JZDataBuf)
        WriteDone()

        ' The source 2 feedback reading is at 29, its coefficient and register at 13.
        JZCSData(13) = 900
        Adjust.NumericUpDownFB2.Value = 240
        Adjust.ButtonFB2.PerformClick()
        Assert.Equal(9013UI, Common.ComCmd.WriteJZData)
        Assert.Equal({1080US}, JZDataBuf)
        WriteDone()

        ' 100 x 1000 / 200 = 500 is under 700: a message, and nothing queued.
        Adjust.NumericUpDownUB1.Value = 100
        Texts = MessageBoxes(Sub() Adjust.ButtonB1.PerformClick())
        Assert.Equal({Info(info_Text.误差太大_不能写入)}, Texts)
        Assert.Equal(0UI, Common.ComCmd.WriteJZData)
    End Sub

    <Fact>
    Public Sub SetAllQueuesGoodSlotsAndMarksBadOnes()
        Dim TooFar As String = Info(info_Text.误差太大_不能写入)
        ' Source 1: phase B gives 500, line BC reads 0; both become the 65535 filler.
        Adjust.NumericUpDownUB1.Value = 100
        RealTimeData(1) = 0
        Assert.Empty(MessageBoxes(Sub() Adjust.ButtonAll1.PerformClick()))
        Assert.Equal(9000UI, Common.ComCmd.WriteJZData)
        Assert.Equal(New UShort() {950, 65535, 950, 65535, 65535, 65535, 1100, 65535, 1100}, JZDataBuf)
        Assert.Equal(TooFar, Adjust.Err.GetError(Adjust.NumericUpDownUB1))
        Assert.Equal("", Adjust.Err.GetError(Adjust.NumericUpDownUA1))
        Assert.Equal("", Adjust.Err.GetError(Adjust.NumericUpDownUBC1))
        WriteDone()

        ' Source 2, from register 9003: line CA gives 1500.
        Adjust.NumericUpDownUCA2.Value = 600
        Adjust.ButtonAll2.PerformClick()
        ' A single set clicked while the batch is still queued leaves the batch as it is.
        Adjust.ButtonAB2.PerformClick()
        Assert.Equal(9003UI, Common.ComCmd.WriteJZData)
        Assert.Equal(New UShort() {950, 950, 65535, 65535, 65535, 65535, 1100, 1100, 1100}, JZDataBuf)
        Assert.Equal(TooFar, Adjust.Err.GetError(Adjust.NumericUpDownUCA2))
        WriteDone()

        ' The feedback pair, from register 9012.
        Adjust.NumericUpDownFB1.Value = 100
        Adjust.ButtonFBAll.PerformClick()
        Assert.Equal(9012UI, Common.ComCmd.WriteJZData)
        Assert.Equal(New UShort() {65535, 1100}, JZDataBuf)
        Assert.Equal(TooFar, Adjust.Err.GetError(Adjust.NumericUpDownFB1))
        Assert.Equal("", Adjust.Err.GetError(Adjust.NumericUpDownFB2))
    End Sub

    <Fact>
    Public Sub DefaultsQueueThousandsAndRestorePutsBackTheReferences()
        Adjust.ButtonDefault1.PerformClick()
        Assert.Equal(9000UI, Common.ComCmd.WriteJZData)
        Assert.Equal(New UShort() {1000, 1000, 1000, 65535, 65535, 65535, 1000, 1000, 1000}, JZDataBuf)
        WriteDone()

        Adjust.ButtonDefault2.PerformClick()
        Assert.Equal(9003UI, Common.ComCmd.WriteJZData)
        Assert.Equal(New UShort() {1000, 1000, 1000, 65535, 65535, 65535, 1000, 1000, 1000}, JZDataBuf)
        WriteDone()

        ' A mark left by Set All goes with the defaults.
        Adjust.NumericUpDownFB1.Value = 100
        Adjust.ButtonFBAll.PerformClick()
        WriteDone()
        Adjust.ButtonFBDefault.PerformClick()
        Assert.Equal(9012UI, Common.ComCmd.WriteJZData)
        Assert.Equal(New UShort() {1000, 1000}, JZDataBuf)
        Assert.Equal("", Adjust.Err.GetError(Adjust.NumericUpDownFB1))

        Adjust.NumericUpDownUA1.Value = 230
        Adjust.NumericUpDownUCA2.Value = 400
        Adjust.Button50.PerformClick()
        Assert.Equal({220D, 220D, 220D, 380D, 380D, 380D, 220D, 220D, 220D, 380D, 380D, 380D}, References())
    End Sub

    <Fact>
    Public Sub TypedReferencesAreKeptOnReopen()
        Adjust.NumericUpDownUA1.Value = 231
        Adjust.NumericUpDownUCA2.Value = 399
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0)
        Assert.True(Adjust.IsDisposed)
        Adjust = OpenAdjust()
        Assert.Equal({231D, 220D, 220D, 380D, 380D, 380D, 220D, 220D, 220D, 380D, 380D, 399D}, References())
    End Sub

    Private Function References() As Decimal()
        With Adjust
            Return { .NumericUpDownUA1.Value, .NumericUpDownUB1.Value, .NumericUpDownUC1.Value,
                     .NumericUpDownUAB1.Value, .NumericUpDownUBC1.Value, .NumericUpDownUCA1.Value,
                     .NumericUpDownUA2.Value, .NumericUpDownUB2.Value, .NumericUpDownUC2.Value,
                     .NumericUpDownUAB2.Value, .NumericUpDownUBC2.Value, .NumericUpDownUCA2.Value}
        End With
    End Function

End Class
