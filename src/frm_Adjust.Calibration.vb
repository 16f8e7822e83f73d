' Turns operator-entered target values into calibration factors and queues them for writing. Each
' handler computes target times the current factor in Define_BQ1.JZCSData, divided by the live
' reading in Define_BQ1.RealTimeData. It accepts only results from 700 to 1300, stores them in the
' shared Define_BQ1.JZDataBuf, and then sets Common.ComCmd.WriteJZData to a base entry number plus
' Addr_Adjust_9000. Buffer slot k always pairs with entry base+k. Every handler shares that buffer
' and request field, so each one does nothing while WriteJZData is nonzero or Common.JZCSFlag is
' False. Linguister sets captions for the chosen language, and LoadXSValue fills the numeric
' inputs from the S1_ and S2_ values.
Imports System.Windows.Forms
Imports System.Drawing
Imports NorleNix


Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form


#Region "数据校准Groupbox"

    ''' <summary>
    ''' Recalibrates entry 0 from RealTimeData(0). Example: target 380, current factor 1000 and
    ''' reading 400 give 380*1000/400 = 950, which lies inside 700..1300, so the write is queued. A
    ''' reading of 200 would give 1900 and be refused with a message box.
    ''' </summary>
    Private Sub ButtonAB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAB1.Click
        ' A nonzero request means an earlier write has not been consumed yet, and running on would
        ' overwrite the buffer that write depends on.
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        ' Rejecting a zero reading here keeps the division below from dividing by zero. Both exits
        ' are silent, with no message to the operator.
        If Define_BQ1.RealTimeData(0) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ' ReDim without Preserve discards whatever another handler left in the buffer and leaves
        ' exactly one slot, slot 0.
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUAB1.Value * Define_BQ1.JZCSData(0) / Define_BQ1.RealTimeData(0)
        ' 700..1300 is 1000 plus or minus 300, and 1000 is the value the Default buttons write.
        ' The factor can therefore move at most 30 percent from that value.
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            ' The request is set only after the buffer is filled, so a nonzero WriteJZData always
            ' refers to a complete buffer.
            Common.ComCmd.WriteJZData = 0 + Addr_Adjust_9000
            ' Removes any warning icon a Set All pass may have left on this input.
            Err.SetError(NumericUpDownUAB1, "")
        Else
            ' On rejection WriteJZData stays zero, so nothing is sent, and the input's error icon
            ' is left as it was.
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same procedure as ButtonAB1_Click for entry 1, using RealTimeData(1) and JZCSData(1).
    ''' </summary>
    Private Sub ButtonBC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBC1.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(1) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUBC1.Value * Define_BQ1.JZCSData(1) / Define_BQ1.RealTimeData(1)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 1 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUBC1, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same procedure for entry 2, using RealTimeData(2) and JZCSData(2).
    ''' </summary>
    Private Sub ButtonCA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCA1.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(2) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUCA1.Value * Define_BQ1.JZCSData(2) / Define_BQ1.RealTimeData(2)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 2 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUCA1, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Second-group phase channel: entry 9, with the reading index equal to the calibration index,
    ''' unlike the feedback handlers further down.
    ''' </summary>
    Private Sub ButtonA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonA2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(9) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUA2.Value * Define_BQ1.JZCSData(9) / Define_BQ1.RealTimeData(9)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 9 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUA2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same procedure for entry 10.
    ''' </summary>
    Private Sub ButtonB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonB2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(10) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUB2.Value * Define_BQ1.JZCSData(10) / Define_BQ1.RealTimeData(10)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 10 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUB2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same procedure for entry 11.
    ''' </summary>
    Private Sub ButtonC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonC2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(11) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUC2.Value * Define_BQ1.JZCSData(11) / Define_BQ1.RealTimeData(11)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 11 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUC2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Second-group line channel: entry 3, from NumericUpDownUAB2 and RealTimeData(3).
    ''' </summary>
    Private Sub ButtonAB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAB2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(3) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUAB2.Value * Define_BQ1.JZCSData(3) / Define_BQ1.RealTimeData(3)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 3 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUAB2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same procedure for entry 4.
    ''' </summary>
    Private Sub ButtonBC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBC2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(4) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUBC2.Value * Define_BQ1.JZCSData(4) / Define_BQ1.RealTimeData(4)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 4 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUBC2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same procedure for entry 5.
    ''' </summary>
    Private Sub ButtonCA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCA2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(5) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUCA2.Value * Define_BQ1.JZCSData(5) / Define_BQ1.RealTimeData(5)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 5 + Addr_Adjust_9000
            Err.SetError(NumericUpDownUCA2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Computes all six second-group factors in one request with base entry 3. Slots 0..2 therefore
    ''' carry entries 3..5, slots 6..8 carry entries 9..11, and slots 3..5 carry entries 6..8. A bad
    ''' channel is replaced by 65535 instead of aborting, so the valid channels are still sent.
    ''' </summary>
    Private Sub ButtonAll2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAll2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Common.JZCSFlag = False Then Exit Sub
        ' Nine slots, indices 0..8, all cleared by the ReDim.
        ReDim Define_BQ1.JZDataBuf(8)
        If Define_BQ1.RealTimeData(9) = 0 Then
            ' A zero reading would divide by zero, so the slot is filled with 65535 instead.
            Define_BQ1.JZDataBuf(6) = 65535
        Else
            Define_BQ1.JZDataBuf(6) = Me.NumericUpDownUA2.Value * Define_BQ1.JZCSData(9) / Define_BQ1.RealTimeData(9)
            If Define_BQ1.JZDataBuf(6) >= 700 And Define_BQ1.JZDataBuf(6) <= 1300 Then
                Err.SetError(NumericUpDownUA2, "")
            Else
                ' Unlike the single-channel buttons, a rejection here shows an error icon beside
                ' the input rather than a message box.
                Err.SetError(NumericUpDownUA2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUA2, ErrorIconAlignment.MiddleLeft)
                ' The out-of-range factor is overwritten with 65535 so it is never sent.
                Define_BQ1.JZDataBuf(6) = 65535
            End If
        End If
        If Define_BQ1.RealTimeData(10) = 0 Then
            Define_BQ1.JZDataBuf(7) = 65535
        Else
            Define_BQ1.JZDataBuf(7) = Me.NumericUpDownUB2.Value * Define_BQ1.JZCSData(10) / Define_BQ1.RealTimeData(10)
            If Define_BQ1.JZDataBuf(7) >= 700 And Define_BQ1.JZDataBuf(7) <= 1300 Then
                Err.SetError(NumericUpDownUB2, "")
            Else
                Err.SetError(NumericUpDownUB2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUB2, ErrorIconAlignment.MiddleLeft)
                Define_BQ1.JZDataBuf(7) = 65535
            End If
        End If
        If Define_BQ1.RealTimeData(11) = 0 Then
            Define_BQ1.JZDataBuf(8) = 65535
        Else
            Define_BQ1.JZDataBuf(8) = Me.NumericUpDownUC2.Value * Define_BQ1.JZCSData(11) / Define_BQ1.RealTimeData(11)
            If Define_BQ1.JZDataBuf(8) >= 700 And Define_BQ1.JZDataBuf(8) <= 1300 Then
                Err.SetError(NumericUpDownUC2, "")
            Else
                Err.SetError(NumericUpDownUC2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUC2, ErrorIconAlignment.MiddleLeft)
                Define_BQ1.JZDataBuf(8) = 65535
            End If
        End If
        ' Under base 3 these slots are entries 6..8, which this button always sends as 65535.
        Define_BQ1.JZDataBuf(3) = 65535
        Define_BQ1.JZDataBuf(4) = 65535
        Define_BQ1.JZDataBuf(5) = 65535
        If Define_BQ1.RealTimeData(3) = 0 Then
            Define_BQ1.JZDataBuf(0) = 65535
        Else
            Define_BQ1.JZDataBuf(0) = Me.NumericUpDownUAB2.Value * Define_BQ1.JZCSData(3) / Define_BQ1.RealTimeData(3)
            If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDownUAB2, "")
            Else
                Err.SetError(NumericUpDownUAB2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUAB2, ErrorIconAlignment.MiddleLeft)
                Define_BQ1.JZDataBuf(0) = 65535
            End If
        End If
        If Define_BQ1.RealTimeData(4) = 0 Then
            Define_BQ1.JZDataBuf(1) = 65535
        Else
            Define_BQ1.JZDataBuf(1) = Me.NumericUpDownUBC2.Value * Define_BQ1.JZCSData(4) / Define_BQ1.RealTimeData(4)
            If Define_BQ1.JZDataBuf(1) >= 700 And Define_BQ1.JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDownUBC2, "")
            Else
                Err.SetError(NumericUpDownUBC2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUBC2, ErrorIconAlignment.MiddleLeft)
                Define_BQ1.JZDataBuf(1) = 65535
            End If
        End If
        If Define_BQ1.RealTimeData(5) = 0 Then
            Define_BQ1.JZDataBuf(2) = 65535
        Else
            Define_BQ1.JZDataBuf(2) = Me.NumericUpDownUCA2.Value * Define_BQ1.JZCSData(5) / Define_BQ1.RealTimeData(5)
            If Define_BQ1.JZDataBuf(2) >= 700 And Define_BQ1.JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDownUCA2, "")
            Else
                Err.SetError(NumericUpDownUCA2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownUCA2, ErrorIconAlignment.MiddleLeft)
                Define_BQ1.JZDataBuf(2) = 65535
            End If
        End If
        ' Queued even when every slot ended up as 65535.
        Common.ComCmd.WriteJZData = 3 + Addr_Adjust_9000 '自动写入0-8
    End Sub

#End Region


#Region "电源合闸反馈"

    ''' <summary>
    ''' Feedback channel 1 takes its reading from RealTimeData(28) but its factor from JZCSData(12)
    ''' and writes entry 12. Example: target 220, factor 1000 and reading 210 give about 1047.6,
    ''' which is accepted.
    ''' </summary>
    Private Sub ButtonFB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFB1.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(28) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownFB1.Value * Define_BQ1.JZCSData(12) / Define_BQ1.RealTimeData(28)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 12 + Addr_Adjust_9000
            Err.SetError(NumericUpDownFB1, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Feedback channel 2 pairs RealTimeData(29) with JZCSData(13) and entry 13.
    ''' </summary>
    Private Sub ButtonFB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFB2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Define_BQ1.RealTimeData(29) = 0 Or Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(0)
        Define_BQ1.JZDataBuf(0) = Me.NumericUpDownFB2.Value * Define_BQ1.JZCSData(13) / Define_BQ1.RealTimeData(29)
        If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 13 + Addr_Adjust_9000
            Err.SetError(NumericUpDownFB2, "")
        Else
            MsgBox(Info(info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Resets both feedback entries in one request with base 12, so slots 0 and 1 are entries 12
    ''' and 13. No reading is checked, so this works while readings are zero.
    ''' </summary>
    Private Sub ButtonFBDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFBDefault.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(1)
        Define_BQ1.JZDataBuf(0) = 1000
        Define_BQ1.JZDataBuf(1) = 1000
        Common.ComCmd.WriteJZData = 12 + Addr_Adjust_9000

        ' Clears every error icon on the form, including those on the data calibration inputs.
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Two-slot counterpart of ButtonAll2_Click for entries 12 and 13, with the same 65535
    ''' substitution and error icons.
    ''' </summary>
    Private Sub ButtonFBAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFBAll.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(1)
        If Define_BQ1.RealTimeData(28) = 0 Then
            Define_BQ1.JZDataBuf(0) = 65535
        Else
            Define_BQ1.JZDataBuf(0) = Me.NumericUpDownFB1.Value * Define_BQ1.JZCSData(12) / Define_BQ1.RealTimeData(28)
            If Define_BQ1.JZDataBuf(0) >= 700 And Define_BQ1.JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDownFB1, "")
            Else
                Err.SetError(NumericUpDownFB1, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownFB1, ErrorIconAlignment.MiddleLeft)
                Define_BQ1.JZDataBuf(0) = 65535
            End If
        End If

        If Define_BQ1.RealTimeData(29) = 0 Then
            Define_BQ1.JZDataBuf(1) = 65535
        Else
            Define_BQ1.JZDataBuf(1) = Me.NumericUpDownFB2.Value * Define_BQ1.JZCSData(13) / Define_BQ1.RealTimeData(29)
            If Define_BQ1.JZDataBuf(1) >= 700 And Define_BQ1.JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDownFB2, "")
            Else
                Err.SetError(NumericUpDownFB2, Info(info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDownFB2, ErrorIconAlignment.MiddleLeft)
                Define_BQ1.JZDataBuf(1) = 65535
            End If
        End If
        ' Sent even when both slots were substituted.
        Common.ComCmd.WriteJZData = 12 + Addr_Adjust_9000
    End Sub

#End Region


    ''' <summary>
    ''' Picks captions by Common.Language: CH and TW each get their own texts, and any other value
    ''' falls back to English. It only assigns Text properties, so calling it again after a language
    ''' change is harmless.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.CH Then
            Me.GroupBox1.Text = "数据校准"
            Me.ButtonA1.Text = "设置"
            Me.ButtonB1.Text = "设置"
            Me.ButtonC1.Text = "设置"
            Me.ButtonAB1.Text = "设置"
            Me.ButtonBC1.Text = "设置"
            Me.ButtonCA1.Text = "设置"
            Me.ButtonAll1.Text = "一键设置"
            Me.ButtonDefault1.Text = "恢复默认"

            Me.ButtonA2.Text = "设置"
            Me.ButtonB2.Text = "设置"
            Me.ButtonC2.Text = "设置"
            Me.ButtonAB2.Text = "设置"
            Me.ButtonBC2.Text = "设置"
            Me.ButtonCA2.Text = "设置"
            Me.ButtonAll2.Text = "一键设置"
            Me.ButtonDefault2.Text = "恢复默认"

            Me.GroupBox5.Text = "电源合闸反馈电压"
            Me.ButtonFB1.Text = "设置"
            Me.ButtonFB2.Text = "设置"
            Me.ButtonFBDefault.Text = "恢复默认"
            Me.ButtonFBAll.Text = "一键设置"

            Me.Button50.Text = "恢复默认校准值"

            Me.LblC_21.Text = "电池电压"
            Me.Label36.Text = "单片机温度"
            Me.Label39.Text = "液晶温度"
            Me.Label41.Text = "继电器状态"
        ElseIf Common.Language = Common._Language.TW Then
            Me.GroupBox1.Text = "數據校準"
            Me.ButtonA1.Text = "設置"
            Me.ButtonB1.Text = "設置"
            Me.ButtonC1.Text = "設置"
            Me.ButtonAB1.Text = "設置"
            Me.ButtonBC1.Text = "設置"
            Me.ButtonCA1.Text = "設置"
            Me.ButtonAll1.Text = "一鍵設置"
            Me.ButtonDefault1.Text = "恢復默認"

            Me.ButtonA2.Text = "設置"
            Me.ButtonB2.Text = "設置"
            Me.ButtonC2.Text = "設置"
            Me.ButtonAB2.Text = "設置"
            Me.ButtonBC2.Text = "設置"
            Me.ButtonCA2.Text = "設置"
            Me.ButtonAll2.Text = "一鍵設置"
            Me.ButtonDefault2.Text = "恢復默認"

            Me.GroupBox5.Text = "電源合閘回饋電壓"
            Me.ButtonFB1.Text = "設置"
            Me.ButtonFB2.Text = "設置"
            Me.ButtonFBDefault.Text = "恢復默認"
            Me.ButtonFBAll.Text = "一鍵設置"

            Me.Button50.Text = "恢復默認校準值"

            Me.LblC_21.Text = "电池电压"
            Me.Label36.Text = "單片機溫度"
            Me.Label39.Text = "液晶溫度"
            Me.Label41.Text = "繼電器狀態"
        Else
            Me.GroupBox1.Text = "Data Adjust"
            Me.ButtonA1.Text = "Set"
            Me.ButtonB1.Text = "Set"
            Me.ButtonC1.Text = "Set"
            Me.ButtonAB1.Text = "Set"
            Me.ButtonBC1.Text = "Set"
            Me.ButtonCA1.Text = "Set"
            Me.ButtonAll1.Text = "Set All"
            Me.ButtonDefault1.Text = "Default"

            Me.ButtonA2.Text = "Set"
            Me.ButtonB2.Text = "Set"
            Me.ButtonC2.Text = "Set"
            Me.ButtonAB2.Text = "Set"
            Me.ButtonBC2.Text = "Set"
            Me.ButtonCA2.Text = "Set"
            Me.ButtonAll2.Text = "Set All"
            Me.ButtonDefault2.Text = "Default"

            Me.GroupBox5.Text = "Closing FeedBack"
            Me.ButtonFB1.Text = "Set"
            Me.ButtonFB2.Text = "Set"
            Me.ButtonFBDefault.Text = "Default"
            Me.ButtonFBAll.Text = "Set All"

            Me.Button50.Text = "Restore default calibration"

            Me.LblC_21.Text = "Bat Volt"
            Me.Label36.Text = "MCU Temp"
            Me.Label39.Text = "LCD Temp"
            Me.Label41.Text = "Relay"
        End If

    End Sub

    ''' <summary>
    ''' Uses the same nine-slot, base-3 layout as ButtonAll2_Click. It sets entries 3..5 and 9..11
    ''' to 1000 and sends slots 3..5 as 65535 again, so entries 6..8 get the same value Set All
    ''' gives them. No reading is consulted.
    ''' </summary>
    Private Sub ButtonDefault2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDefault2.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If Common.JZCSFlag = False Then Exit Sub
        ReDim Define_BQ1.JZDataBuf(8)
        Define_BQ1.JZDataBuf(0) = 1000
        Define_BQ1.JZDataBuf(1) = 1000
        Define_BQ1.JZDataBuf(2) = 1000
        Define_BQ1.JZDataBuf(3) = 65535
        Define_BQ1.JZDataBuf(4) = 65535
        Define_BQ1.JZDataBuf(5) = 65535
        Define_BQ1.JZDataBuf(6) = 1000
        Define_BQ1.JZDataBuf(7) = 1000
        Define_BQ1.JZDataBuf(8) = 1000
        Common.ComCmd.WriteJZData = 3 + Addr_Adjust_9000 '自动写入0-8
        ' Clears all error icons, since every second-group slot was just set to a fixed value.
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Copies the S1_ values into the first group's inputs and the S2_ values into the second
    ''' group's inputs; these are the targets the Set buttons read. Assigning a Value outside a
    ''' NumericUpDown's Minimum..Maximum throws ArgumentOutOfRangeException, so each S value must
    ''' fit its control's range.
    ''' </summary>
    Private Sub LoadXSValue()
        Me.NumericUpDownUAB1.Value = S1_U12
        Me.NumericUpDownUBC1.Value = S1_U23
        Me.NumericUpDownUCA1.Value = S1_U31
        Me.NumericUpDownUA1.Value = S1_U1
        Me.NumericUpDownUB1.Value = S1_U2
        Me.NumericUpDownUC1.Value = S1_U3

        Me.NumericUpDownUAB2.Value = S2_U12
        Me.NumericUpDownUBC2.Value = S2_U23
        Me.NumericUpDownUCA2.Value = S2_U31
        Me.NumericUpDownUA2.Value = S2_U1
        Me.NumericUpDownUB2.Value = S2_U2
        Me.NumericUpDownUC2.Value = S2_U3
    End Sub

End Class
