Imports System.Reflection

''' <summary>
''' The monitor screens: frmWatch and the electricity display, opened from the
''' tree, with the data the communication cycle leaves in RealTimeByteData and RealTimeData.
''' </summary>
Public Class MonitorTests
    Implements IDisposable

    Private ReadOnly Main As Frm_MDI
    ''' <summary>
    ''' Lamps are compared with Assert.Same, so a lamp passes only when it holds this very image
    ''' object.
    ''' </summary>
    Private ReadOnly Lit As Drawing.Image = Global.BQ1.My.Resources.LED亮
    Private ReadOnly Grey As Drawing.Image = Global.BQ1.My.Resources.Gray_ULight

    Public Sub New()
        ' No controller is attached here: the main window's cycle would set Com_Err on every step.
        Main = StartProgram(Cycle:=False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ResetState()
    End Sub

    ''' <summary>
    ''' No pump follows the selection, because the tests rely on the new screen being in Common.fr
    ''' as soon as SelectedNode is set.
    ''' </summary>
    Private Function Open(ByVal Key As String) As Form
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find(Key, True)(0)
        Return Common.fr
    End Function

    ''' <summary>Raises a control's event as the mouse would, through its protected On... method.</summary>
    Private Sub Raise(ByVal Target As Control, ByVal Name As String)
        ' GetMethod looks the name up among Control's non-public instance methods and returns
        ' Nothing for an unknown name, so a misspelt Name fails with a NullReferenceException.
        ' OnClick and OnMouseEnter each take one EventArgs.
        GetType(Control).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub PowerDisplayShowsTheVoltagesOrDashes()
        Dim Power As Frm_Power_1 = Open("电力监控1")
        ' Opening the power screen raises RMonitorConfig, which makes the cycle also read the
        ' monitor registers; closing the screen clears the flag again.
        Assert.True(Common.ComCmd.RMonitorConfig)
        Dim Values() As Label = {Power.LabelUAB1, Power.LabelUBC1, Power.LabelUCA1, Power.LabelUAB2, Power.LabelUBC2, Power.LabelUCA2,
                                 Power.LabelUA1, Power.LabelUB1, Power.LabelUC1, Power.LabelUA2, Power.LabelUB2, Power.LabelUC2}
        ' Index i feeds Values(i), so 370 goes to LabelUAB1 and 381 to LabelUC2, each shown with a
        ' " V" suffix.
        For i As Integer = 0 To 11
            RealTimeData(i) = 370 + i
        Next
        ' Pumping lets the screen refresh from the new data before the labels are read.
        Pump(600)
        Assert.Equal(Enumerable.Range(370, 12).Select(Function(v) v & " V"), Values.Select(Function(l) l.Text))

        ' A communication error blanks every value to dashes, and clearing it brings the numbers
        ' back.
        Common.Com_Err = True
        Pump(600)
        Assert.All(Values, Sub(l) Assert.Equal("---", l.Text))

        Common.Com_Err = False
        Pump(600)
        Assert.Equal("370 V", Values(0).Text)
        ' Setting ContrMonitorName to another model blanks the values just as an error does.
        Common.ContrMonitorName = "OTHER"
        Pump(600)
        Assert.All(Values, Sub(l) Assert.Equal("---", l.Text))

        Power.Close()
        Assert.False(Common.ComCmd.RMonitorConfig)
    End Sub

    <Fact>
    Public Sub WatchTickDrawsTheLiveData()
        Dim Watch As frmWatch = Open("实时监控")
        Assert.True(Common.ComCmd.RMonitorConfig)
        ' Word 0: priority A (bit 13), switch on auto (bit 12), faults on bits 3 and 1.
        RealTimeByteData(0) = (1 << 13) Or (1 << 12) Or (1 << 3) Or (1 << 1)
        RealTimeByteData(1) = 1 << 9                              ' S1 over voltage
        RealTimeByteData(3) = (1 << 11) Or (1 << 10)              ' auto return; fire input
        RealTimeByteData(4) = (1 << 10) Or (1 << 9)               ' reverse closing output; lamp 8
        ' Each timer is a pair of words: the first picks the status text and the second holds the
        ' time, with bit 15 meaning minutes. So 5 shows as " 5s", 32768 + 3 as " 3min", and a time
        ' of 0 adds nothing to Status_Gen_C(1).
        RealTimeData(33) = 1 : RealTimeData(34) = 5               ' seconds
        RealTimeData(35) = 0 : RealTimeData(36) = 32768 + 3       ' minutes (bit 15)
        RealTimeData(37) = 1 : RealTimeData(38) = 0               ' no timer
        RealTimeData(39) = 3 : RealTimeData(40) = 7
        Common.ContrMonitorHardVersion = "V2.3"
        Common.ContrMonitorSofVersion = "V1.0"
        Common.ContrMonitorSofVersionDate = "2024-03-05"
        Pump(600)

        Assert.Equal(ACMainUse_C(0), Watch.Label24.Text)
        Assert.Equal("自投自复", Watch.Label89.Text)
        Assert.Same(Grey, Watch.PictureBox57.Image)
        Assert.Same(Lit, Watch.PictureBox61.Image)
        Assert.Same(Lit, Watch.PictureBox1.Image)
        Assert.Same(Grey, Watch.PictureBox2.Image)
        Assert.Same(Lit, Watch.PictureBox8.Image)
        Assert.Same(Grey, Watch.PictureBox10.Image)

        Assert.Equal(Status_S1_C(1) & " 5s", Watch.lbl_Status_S1.Text)
        Assert.Equal(Status_S2_C(0) & " 3min", Watch.lbl_Status_S2.Text)
        Assert.Equal(Status_Gen_C(1), Watch.lbl_Status_Gen.Text)
        Assert.Equal(Status_ATS_C(3) & " 7s", Watch.lbl_Status_ATS.Text)

        ' No warning text shows, so Label57 counts 0, while the fault list holds these three texts
        ' in this order and Label10 counts them.
        Assert.Empty(Watch.ListBox1.Items)
        Assert.Equal("警告报警(0)", Watch.Label57.Text)
        Assert.Equal({"A电源合闸失败", "开关脱扣报警", "消防输入"}, Watch.ListBox2.Items.Cast(Of String))
        Assert.Equal("故障报警(3)", Watch.Label10.Text)

        Assert.Equal(HXSCFX_C(1), Watch.Label21.Text)

        Assert.Equal({Common.ContrMonitorName, "V2.3", "V1.0", "2024-03-05"},
                     {Watch.Label75.Text, Watch.Label8.Text, Watch.Label66.Text, Watch.Label59.Text})
    End Sub

    <Fact>
    Public Sub WatchTickBlanksOnErrorOrOtherModel()
        Dim Watch As frmWatch = Open("实时监控")
        ' Bit 13 alone lights PictureBox57, so the grey image asserted after the error shows that
        ' the error cleared it.
        RealTimeByteData(0) = 1 << 13
        Pump(600)
        Assert.Same(Lit, Watch.PictureBox57.Image)

        Common.Com_Err = True
        Pump(600)
        ' On error Label24 empties, the text labels show dashes, both lamps go grey and PicLed1
        ' takes the c1 image.
        Assert.Equal("", Watch.Label24.Text)
        Assert.All({Watch.Label21, Watch.Label75, Watch.Label8, Watch.Label66, Watch.Label59}, Sub(l) Assert.Equal("---", l.Text))
        Assert.Same(Grey, Watch.PictureBox57.Image)
        Assert.Same(Grey, Watch.PictureBox61.Image)
        Assert.Same(Global.BQ1.My.Resources.c1, Watch.PicLed1.Image)

        Common.Com_Err = False
        Pump(600)
        Assert.Equal(Common.ContrMonitorName, Watch.Label75.Text)
        Common.ContrMonitorName = "OTHER"
        Pump(600)
        Assert.Equal("---", Watch.Label75.Text)
    End Sub

    <Fact>
    Public Sub WatchButtonsQueueTheirRemoteCommand()
        Dim Watch As frmWatch = Open("实时监控")
        ' Each entry pairs a control with the RemoteControl code and RemoteContorlFlag its click
        ' must queue. PictureBox68 and PictureBox69 share code 5 with flags 0 and 1, and Label19
        ' and Button1 share code 9 the same way.
        Dim Commands As (Target As Control, Code As Integer, Flag As Integer)() = {
                        (Watch.Label12, 1, 1), (Watch.Label17, 2, 1), (Watch.Label18, 3, 1),
                        (Watch.PictureBox68, 5, 0), (Watch.PictureBox69, 5, 1),
                        (Watch.Label87, 6, 1), (Watch.Label88, 7, 1), (Watch.PictureBox70, 8, 1),
                        (Watch.Label19, 9, 1), (Watch.Button1, 9, 0), (Watch.Label23, 10, 1)}
        For Each C In Commands
            ' These values are reset before every click, so nothing left by the previous control
            ' can pass; no entry expects a flag of -1.
            Common.ComCmd.RemoteControl = 0
            Common.RemoteContorlFlag = -1
            Common.WorkNum = 0
            ' A WorkNum of 8 after the click makes the cycle serve step 9 next, the step
            ' SerialTests runs for remote commands.
            Raise(C.Target, "OnClick")
            ' The name rides in both tuples, so a failure shows which control was wrong.
            Assert.Equal((C.Target.Name, C.Code, C.Flag, 8),
                         (C.Target.Name, Common.ComCmd.RemoteControl, Common.RemoteContorlFlag, Common.WorkNum))
        Next
    End Sub

    <Fact>
    Public Sub VoltageLampsShowTheirTips()
        Dim Watch As frmWatch = Open("实时监控")
        ' Both lamps are entered before the check, so each tip is read after its own MouseEnter.
        Raise(Watch.PicLed1, "OnMouseEnter")
        Raise(Watch.PicLed2, "OnMouseEnter")
        Assert.Equal("A电源电压状态", Watch.ToolTip1.GetToolTip(Watch.PicLed1))
        Assert.Equal("B电源电压状态", Watch.ToolTip1.GetToolTip(Watch.PicLed2))
    End Sub

End Class
