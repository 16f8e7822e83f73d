Imports NorleNix.Common

''' <summary>
''' The electricity display (tree node 电力监控1): the line and phase voltages of source 1 and
''' source 2, redrawn on every Timer1 tick (500 ms) as frmWatch redraws its screen.
''' </summary>
Public Class Frm_Power_1

    ''' <summary>
    ''' The registers are read while RMonitorConfig is set, so it stays set while this form is open.
    ''' </summary>
    Private Sub Frm_Power_1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
        ComCmd.RMonitorConfig = True
        Call Linguister()
    End Sub

    Private Sub Frm_Power_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Label n shows RealTimeData(n): the line voltages in 0 to 2 (source 1) and 3 to 5 (source 2),
    ''' the phase voltages in 6 to 8 and 9 to 11. On a link or model problem every value is "---".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Values() As Label = {LabelUAB1, LabelUBC1, LabelUCA1, LabelUAB2, LabelUBC2, LabelUCA2, _
                                 LabelUA1, LabelUB1, LabelUC1, LabelUA2, LabelUB2, LabelUC2}
        Dim Blank As Boolean = ComData_Err Or Com_Err Or ContrMonitorName <> InitValue(0)
        For i As Integer = 0 To 11
            If Blank Then
                Values(i).Text = "---"
            Else
                Values(i).Text = RealTimeData(i) & " V"
            End If
        Next
    End Sub

    '
    '多语言处理
    '
    Private Sub Linguister()
        ' Any language other than Chinese or TW falls back to English.
        If Language = _Language.Chinese Then
            GroupBox1.Text = "A电源电压"
            GroupBox2.Text = "B电源电压"
        ElseIf Language = _Language.TW Then
            GroupBox1.Text = "A電源電壓"
            GroupBox2.Text = "B電源電壓"
        Else
            GroupBox1.Text = "S1 Voltage"
            GroupBox2.Text = "S2 Voltage"
        End If
    End Sub

End Class
