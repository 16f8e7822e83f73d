' This form calibrates measured voltages. On load it sets flags on ComCmd, and a timer copies
' RealTimeData into labels, enabling the buttons only while communication is error-free and
' ContrMonitorName matches InitValue(0). Each button works out correction factors into the shared
' JZDataBuf and requests a write by setting ComCmd.WriteJZData to a register offset plus
' Addr_Adjust_9000. Only one request can be pending, because every write handler returns while
' WriteJZData is non-zero. Closing clears ReadJZData and calls SaveXSValue, which mirrors the
' LoadXSValue call made at load.
Imports NorleNix.Common

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are Shared, so their values outlive any one form instance. The single-index U
    ''' fields and both FB fields start at 220, and the paired-index U fields (12, 23, 31) start at
    ''' 380.
    ''' </summary>
    Private Shared S1_FB As UShort = 220
    Private Shared S2_FB As UShort = 220
    Private Shared S1_U1 As UShort = 220
    Private Shared S1_U2 As UShort = 220
    Private Shared S1_U3 As UShort = 220
    Private Shared S1_U12 As UShort = 380
    Private Shared S1_U23 As UShort = 380
    Private Shared S1_U31 As UShort = 380
    Private Shared S2_U1 As UShort = 220
    Private Shared S2_U2 As UShort = 220
    Private Shared S2_U3 As UShort = 220
    Private Shared S2_U12 As UShort = 380
    Private Shared S2_U23 As UShort = 380
    Private Shared S2_U31 As UShort = 380
    Private Shared S3_U1 As UShort = 220
    Private Shared S3_U2 As UShort = 220
    Private Shared S3_U3 As UShort = 220

    Private Shared S3_U12 As UShort = 380
    Private Shared S3_U23 As UShort = 380
    Private Shared S3_U31 As UShort = 380
    ''' <summary>
    ''' The Load fields start at 500, the Sensor fields at 300 and the Voltage fields at 27.6, all
    ''' as Double rather than UShort.
    ''' </summary>
    Private Shared Load_I1 As Double = 500
    Private Shared Load_I2 As Double = 500
    Private Shared Load_I3 As Double = 500
    Private Shared Load_IN As Double = 500
    Private Shared Sensor_Temp As Double = 300
    Private Shared Sensor_Pressure As Double = 300
    Private Shared Sensor_Level As Double = 300
    Private Shared Sensor_Flexible1 As Double = 300
    Private Shared Sensor_Flexible2 As Double = 300
    Private Shared Voltage_B As Double = 27.6
    Private Shared Voltage_D As Double = 27.6

    Private Shared Version_No As Double = 1


    ''' <summary>
    ''' Load reads the saved values first and applies the language texts. It then puts ComCmd into
    ''' calibration-reading mode and resets its counter before the timer shows any data.
    ''' </summary>
    Private Sub frmAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadXSValue()
        Call Linguister()
        ' WorkNum is left at 5 if it already holds 5; any other value becomes 4.
        If WorkNum <> 5 Then WorkNum = 4
        ComCmd.ReadJZData = True
        ComCmd.RMonitorConfig = True
        ComCmd.OnCommunicationSet = False
        ComCmd.times = 0
        debugPrint("" & FlowLayoutPanel1.Height, False)

        ' GroupBox4 is shown only when InitValue(0) equals this exact model string, and is hidden
        ' for any other value.
        If InitValue(0) = "HAT553LT" Then
            GroupBox4.Visible = True
        Else
            GroupBox4.Visible = False
        End If


    End Sub


    ''' <summary>
    ''' On a data error, a port error or a controller mismatch, every reading shows "---" and every
    ''' write button is disabled, so no factor can be built from stale or foreign readings.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err Or Com_Err Or ContrMonitorName <> InitValue(0) Then
            LabelUA1.Text = "---"
            LabelUB1.Text = "---"
            LabelUC1.Text = "---"
            LabelUAB1.Text = "---"
            LabelUBC1.Text = "---"
            LabelUCA1.Text = "---"
            LabelUA2.Text = "---"
            LabelUB2.Text = "---"
            LabelUC2.Text = "---"
            LabelUAB2.Text = "---"
            LabelUBC2.Text = "---"
            LabelUCA2.Text = "---"
            LblV_21.Text = "---"
            Label38.Text = "---"
            Label40.Text = "---"
            Label42.Text = "---"

            LabelFB1.Text = "---"
            LabelFB2.Text = "---"

            ButtonA1.Enabled = False
            ButtonB1.Enabled = False
            ButtonC1.Enabled = False
            ButtonAB1.Enabled = False
            ButtonBC1.Enabled = False
            ButtonCA1.Enabled = False
            ButtonAll1.Enabled = False
            ButtonDefault1.Enabled = False
            ButtonA2.Enabled = False
            ButtonB2.Enabled = False
            ButtonC2.Enabled = False
            ButtonAB2.Enabled = False
            ButtonBC2.Enabled = False
            ButtonCA2.Enabled = False
            ButtonAll2.Enabled = False
            ButtonDefault2.Enabled = False
            ButtonFB1.Enabled = False
            ButtonFB2.Enabled = False
            ButtonFBDefault.Enabled = False
            ButtonFBAll.Enabled = False

            Btn_21.Enabled = False

        Else
            ButtonA1.Enabled = True
            ButtonB1.Enabled = True
            ButtonC1.Enabled = True
            ButtonAB1.Enabled = True
            ButtonBC1.Enabled = True
            ButtonCA1.Enabled = True
            ButtonAll2.Enabled = True
            ButtonDefault1.Enabled = True
            ButtonDefault2.Enabled = True
            ButtonCA2.Enabled = True
            ButtonAll1.Enabled = True
            ButtonBC2.Enabled = True
            ButtonAB2.Enabled = True
            ButtonC2.Enabled = True
            ButtonB2.Enabled = True
            ButtonA2.Enabled = True
            Btn_21.Enabled = True
            ButtonFB1.Enabled = True
            ButtonFB2.Enabled = True
            ButtonFBDefault.Enabled = True
            ButtonFBAll.Enabled = True

            ' RealTimeData indices map as follows: 6–8 are the set-1 phases, 0–2 the set-1 pairs,
            ' 9–11 the set-2 phases, 3–5 the set-2 pairs, and 28–29 the two FB values.
            LabelUA1.Text = RealTimeData(6)
            LabelUB1.Text = RealTimeData(7)
            LabelUC1.Text = RealTimeData(8)
            LabelUAB1.Text = RealTimeData(0)
            LabelUBC1.Text = RealTimeData(1)
            LabelUCA1.Text = RealTimeData(2)

            LabelUA2.Text = RealTimeData(9)
            LabelUB2.Text = RealTimeData(10)
            LabelUC2.Text = RealTimeData(11)

            LabelUAB2.Text = RealTimeData(3)
            LabelUBC2.Text = RealTimeData(4)
            LabelUCA2.Text = RealTimeData(5)

            LabelFB1.Text = RealTimeData(28)
            LabelFB2.Text = RealTimeData(29)

        End If

    End Sub

    ''' <summary>
    ''' The factor is target × current coefficient ÷ measured reading. For example, a target of 230,
    ''' JZCSData(6) = 1000 and a reading of 220 give about 1045, which is within range and is
    ''' written at offset 6.
    ''' </summary>
    Private Sub ButtonA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA1.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If

        ' A zero reading would divide by zero. Without JZCSFlag the JZCSData coefficients cannot
        ' be used, so the handler stops quietly in both cases.
        If RealTimeData(6) = 0 Or JZCSFlag = False Then Exit Sub
        ' A single-element buffer makes the pending write cover only the one register named by the
        ' offset below.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDownUA1.Value * JZCSData(6) / RealTimeData(6)
        ' Only factors from 700 to 1300 are accepted. For example, a target of 200 against a
        ' reading of 300 with a coefficient of 1000 gives about 667, which is refused with a
        ' message and nothing is written.
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 6 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUA1, "")
        Else
            MsgBox(Info(ParaSet_BQ1.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_BQ1.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Clearing ReadJZData here stops the calibration reads that the Load handler started, and the
    ''' edited values are then saved.
    ''' </summary>
    Private Sub frmAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComCmd.ReadJZData = False
        SaveXSValue()
    End Sub

    ''' <summary>
    ''' This works like ButtonA1 but uses RealTimeData(7), JZCSData(7) and register offset 7.
    ''' </summary>
    Private Sub ButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonB1.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If

        If RealTimeData(7) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDownUB1.Value * JZCSData(7) / RealTimeData(7)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 7 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUB1, "")

        Else
            MsgBox(Info(ParaSet_BQ1.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_BQ1.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' This works like ButtonA1 but uses RealTimeData(8), JZCSData(8) and register offset 8.
    ''' </summary>
    Private Sub ButtonC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonC1.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If

        If RealTimeData(8) = 0 Or JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDownUC1.Value * JZCSData(8) / RealTimeData(8)
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            ComCmd.WriteJZData = 8 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUC1, "")

        Else
            MsgBox(Info(ParaSet_BQ1.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_BQ1.info_Text.提示))
        End If

    End Sub


    ''' <summary>
    ''' This writes nine registers starting at offset 0. Offsets 0–2 and 6–8 are reset to 1000, and
    ''' offsets 3–5 get 65535, the same marker ButtonAll1 uses for entries it leaves out. No reading
    ''' is needed, so only JZCSFlag is checked.
    ''' </summary>
    Private Sub ButtonDefault1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDefault1.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If

        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        JZDataBuf(6) = 1000
        JZDataBuf(7) = 1000
        JZDataBuf(8) = 1000

        ComCmd.WriteJZData = 0 + Addr_Adjust_9000
        ' Every error icon is removed, because all set-1 entries are reset together.
        Err.Clear()

    End Sub

    ''' <summary>
    ''' This builds all nine entries for one block write from offset 0. Each set-1 entry is either a
    ''' valid factor or 65535 when its reading is zero or its factor falls outside 700–1300. A bad
    ''' entry gets an error icon at its left instead of a message box, so the good entries are still
    ''' written.
    ''' </summary>
    Private Sub ButtonAll1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAll1.Click
        If ComCmd.WriteJZData <> 0 Then
            Exit Sub
        End If

        If JZCSFlag = False Then Exit Sub
        ReDim JZDataBuf(8)
        ' Phase entries 6–8 are handled first. The order does not matter because every entry is
        ' sent together by the single request at the end.
        If RealTimeData(6) = 0 Then
            JZDataBuf(6) = 65535
        Else
            JZDataBuf(6) = NumericUpDownUA1.Value * JZCSData(6) / RealTimeData(6)
            If JZDataBuf(6) >= 700 And JZDataBuf(6) <= 1300 Then
                Err.SetError(NumericUpDownUA1, "")
            Else
                Err.SetError(NumericUpDownUA1, Info(ParaSet_BQ1.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUA1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(6) = 65535
            End If
        End If
        If RealTimeData(7) = 0 Then
            JZDataBuf(7) = 65535
        Else
            JZDataBuf(7) = NumericUpDownUB1.Value * JZCSData(7) / RealTimeData(7)
            If JZDataBuf(7) >= 700 And JZDataBuf(7) <= 1300 Then
                Err.SetError(NumericUpDownUB1, "")
            Else
                Err.SetError(NumericUpDownUB1, Info(ParaSet_BQ1.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUB1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(7) = 65535
            End If

        End If
        If RealTimeData(8) = 0 Then
            JZDataBuf(8) = 65535
        Else
            JZDataBuf(8) = NumericUpDownUC1.Value * JZCSData(8) / RealTimeData(8)
            If JZDataBuf(8) >= 700 And JZDataBuf(8) <= 1300 Then
                Err.SetError(NumericUpDownUC1, "")
            Else
                Err.SetError(NumericUpDownUC1, Info(ParaSet_BQ1.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUC1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(8) = 65535
            End If
        End If
        ' Entries 3–5 are always set to 65535, because this button handles only the set-1
        ' controls.
        JZDataBuf(3) = 65535
        JZDataBuf(4) = 65535
        JZDataBuf(5) = 65535
        ' For example, with NumericUpDownUAB1 at 400, JZCSData(0) = 1000 and a reading of 380, the
        ' factor is about 1053 and is kept. A reading of 600 would give about 667, so entry 0
        ' would become 65535 and get an icon.
        If RealTimeData(0) = 0 Then
            JZDataBuf(0) = 65535
        Else
            JZDataBuf(0) = NumericUpDownUAB1.Value * JZCSData(0) / RealTimeData(0)
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDownUAB1, "")
            Else
                Err.SetError(NumericUpDownUAB1, Info(ParaSet_BQ1.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUAB1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = 65535
            End If
        End If
        If RealTimeData(1) = 0 Then
            JZDataBuf(1) = 65535
        Else
            JZDataBuf(1) = NumericUpDownUBC1.Value * JZCSData(1) / RealTimeData(1)
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDownUBC1, "")
            Else
                Err.SetError(NumericUpDownUBC1, Info(ParaSet_BQ1.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUBC1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = 65535
            End If
        End If
        If RealTimeData(2) = 0 Then
            JZDataBuf(2) = 65535
        Else
            JZDataBuf(2) = NumericUpDownUCA1.Value * JZCSData(2) / RealTimeData(2)
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDownUCA1, "")
            Else
                Err.SetError(NumericUpDownUCA1, Info(ParaSet_BQ1.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUCA1, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = 65535
            End If
        End If

        ' The write is requested even when every entry ended up as 65535.
        ComCmd.WriteJZData = 0 + Addr_Adjust_9000
    End Sub

End Class
