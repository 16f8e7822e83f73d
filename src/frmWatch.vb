' Live status form for an ATS controller with two sources, S1 and S2. On each tick, a timer reads
' shared real-time data and redraws the display: voltage LEDs, switch-position lamps, per-source
' status text with optional countdowns, alarm lists and version labels. If an error flag is set or
' the connected model name differs from InitValue(0), the tick blanks the display and returns.
' Loading the form starts the timer and sets ComCmd.RMonitorConfig, and closing clears it. Click
' handlers only write a command code into ComCmd.RemoteControl along with RemoteContorlFlag and
' WorkNum. Display text comes from Linguister and GetStr, which choose Simplified Chinese,
' Traditional Chinese or English from the shared Language value.
Imports NorleNix.Common

Public Class frmWatch
    ''' <summary>
    ''' Holds the ATS status text between its lookup and its use within a tick; the value is rebuilt
    ''' on every tick.
    ''' </summary>
    Dim tmpStr As String

    ''' <summary>
    ''' Runs on every Timer1 interval and redraws the whole form from RealTimeByteData (bit flags)
    ''' and RealTimeData (words). The redraw has two paths: a blanking path for bad communication or
    ''' a model mismatch, and a full update path.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' One list is reused for both alarm lists, so it is cleared before the fault alarms are
        ' collected.
        Dim TmpList As List(Of String)
        Dim ItemVal As String
        ' 
        '更新报警状态
        '
        If ComData_Err Or Com_Err Or ContrMonitorName <> InitValue(0) Then

            ' Label17 is hidden for the HAT552 model and shown for every other model.
            If InitValue(0) = "HAT552" Then
                Label17.Visible = False
            Else
                Label17.Visible = True
            End If

            ' Resets every live indicator to its idle look: grey LEDs, the first image of each
            ' lamp pair, and hidden panels and arrows.
            Label24.Text = ""
            PicLed1.Image = My.Resources.c1
            PicLed2.Image = My.Resources.c1
            PictureBox57.Image = My.Resources.Gray_ULight
            PictureBox61.Image = My.Resources.Gray_ULight
            PicL1.Visible = True
            PicL2.Visible = False
            PicL3.Visible = True
            PicL4.Visible = False
            Label89.Visible = False
            Panel3.Visible = False
            Panel4.Visible = False

            PictureBox8.Visible = False
            PictureBox10.Visible = False

            ' Version and output-direction labels show placeholder dashes until valid data
            ' arrives.
            Label21.Text = "---"
            Label75.Text = "---"
            Label8.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"

            ' Leaves early, so the alarm lists and their counter labels keep whatever they showed
            ' on the last good tick.
            Exit Sub

        Else

            ' At this point ContrMonitorName equals InitValue(0), because the outer test failed,
            ' so this applies the same HAT552 rule as the blanking path.
            If ContrMonitorName = "HAT552" Then
                Label17.Visible = False
            Else
                Label17.Visible = True
            End If
            Label89.Visible = True
            ' Bits 13 and 14 of byte word 0 pick the preferred source. Bit 13 alone gives index 0
            ' and bit 14 alone gives index 1; if both or neither are set, the label is left blank.
            If BitState(RealTimeByteData(0), 13) And (Not BitState(RealTimeByteData(0), 14)) Then      '主用优先
                Label24.Text = GetDisplayStr(ACMainUse_C, ACMainUse_TW, ACMainUse_E, 0)
            ElseIf (Not BitState(RealTimeByteData(0), 13)) And BitState(RealTimeByteData(0), 14) Then
                Label24.Text = GetDisplayStr(ACMainUse_C, ACMainUse_TW, ACMainUse_E, 1)
            Else
                Label24.Text = ""
            End If
            ' Bit 11 of byte word 3 selects which of the two transfer-mode captions Label89 shows.
            If BitState(RealTimeByteData(3), 11) Then                    '模式状态
                Label89.Text = GetStr(UseStr.自投自复)
            Else
                Label89.Text = GetStr(UseStr.自投不自复)
            End If
            '
            If BitState(RealTimeByteData(0), 9) Then                     '电压状态
                ' Bits 9 and 11 drive the two voltage LEDs (c2 or c1 image), and bits 8 and 10
                ' swap the two images of each closing-indicator pair so exactly one is visible.
                PicLed1.Image = My.Resources.c2
            Else
                PicLed1.Image = My.Resources.c1
            End If
            If BitState(RealTimeByteData(0), 8) Then
                PicL1.Visible = False
                PicL2.Visible = True
            Else
                PicL1.Visible = True
                PicL2.Visible = False
            End If
            If BitState(RealTimeByteData(0), 11) Then
                PicLed2.Image = My.Resources.c2
            Else
                PicLed2.Image = My.Resources.c1
            End If
            If BitState(RealTimeByteData(0), 10) Then
                PicL3.Visible = False
                PicL4.Visible = True
            Else
                PicL3.Visible = True
                PicL4.Visible = False
            End If
            ' Bit 12 lights exactly one of the two switch-position lamps: PictureBox61 when the
            ' bit is set, PictureBox57 when it is clear.
            If BitState(RealTimeByteData(0), 12) Then                    '开关状态
                PictureBox57.Image = My.Resources.Gray_ULight
                PictureBox61.Image = My.Resources.LED亮
            Else
                PictureBox57.Image = My.Resources.LED亮
                PictureBox61.Image = My.Resources.Gray_ULight
            End If

            ' Each status word has a timer word beside it (33/34, 35/36, 37/38). Zero means no
            ' timer is shown. Otherwise bit 15 chooses the unit and the low 15 bits hold the
            ' count. For example, 32773 has bit 15 set, and 32773 And 32767 = 5, so
            ' DisplayTime_min(5) is shown; a value of 30 has bit 15 clear and shows
            ' DisplayTime_sec(30).
            If RealTimeData(34) = 0 Then
                lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(33))
            Else
                If BitState(RealTimeData(34), 15) Then
                    ' Masking with 32767 removes the unit flag in bit 15 before the count is
                    ' formatted.
                    lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(33)) & " " & DisplayTime_min(RealTimeData(34) And 32767)
                Else
                    lbl_Status_S1.Text = GetDisplayStr(Status_S1_C, Status_S1_TW, Status_S1_E, RealTimeData(33)) & " " & DisplayTime_sec(RealTimeData(34))
                End If
            End If
            If RealTimeData(36) = 0 Then
                lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(35))
            Else
                If BitState(RealTimeData(36), 15) Then
                    lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(35)) & " " & DisplayTime_min(RealTimeData(36) And 32767)
                Else
                    lbl_Status_S2.Text = GetDisplayStr(Status_S2_C, Status_S2_TW, Status_S2_E, RealTimeData(35)) & " " & DisplayTime_sec(RealTimeData(36))
                End If
            End If
            If RealTimeData(38) = 0 Then
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(37))
            Else
                If BitState(RealTimeData(38), 15) Then
                    lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(37)) & " " & DisplayTime_min(RealTimeData(38) And 32767)
                Else
                    lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(37)) & " " & DisplayTime_sec(RealTimeData(38))
                End If
            End If
            ' The ATS text uses index RealTimeData(39). The "******" result from GetDisplayStr is
            ' treated as no text, which also stops a timer from being appended to it.
            tmpStr = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(39))
            If tmpStr.Equals("******") Then
                tmpStr = ""
            End If
            ' A timer is added only when word 40 is non-zero, there is status text, and bit 12 of
            ' byte word 0 is set; otherwise the plain status text is shown.
            If RealTimeData(40) = 0 Or tmpStr = "" Then
                lbl_Status_ATS.Text = tmpStr
            Else
                If BitState(RealTimeByteData(0), 12) = False Then             '开关状态
                    lbl_Status_ATS.Text = tmpStr
                ElseIf BitState(RealTimeData(40), 15) Then
                    lbl_Status_ATS.Text = tmpStr & " " & DisplayTime_min(RealTimeData(40) And 32767)
                Else
                    lbl_Status_ATS.Text = tmpStr & " " & DisplayTime_sec(RealTimeData(40))
                End If
            End If

            ' Both alarm-indicator panels are made visible again here, after being hidden on the
            ' blanking path.
            Panel3.Visible = True
            Panel4.Visible = True
            SetLed(1, 9, PictureBox1, False)
            SetLed(1, 10, PictureBox2, False)
            SetLed(1, 11, PictureBox3, False)
            SetLed(2, 11, PictureBox4, False)
            SetLed(1, 0, PictureBox5, False)
            SetLed(1, 1, PictureBox6, False)

            SetLed(1, 12, PictureBox28, False)
            SetLed(1, 13, PictureBox16, False)
            SetLed(1, 14, PictureBox15, False)
            SetLed(2, 12, PictureBox14, False)
            SetLed(1, 2, PictureBox13, False)
            SetLed(1, 3, PictureBox12, False)

            ' The two arrows are shown again before SetLed updates their images.
            PictureBox8.Visible = True
            PictureBox10.Visible = True
            SetLed(4, 9, PictureBox8, False)
            SetLed(4, 8, PictureBox10, False)

            ' IIf turns bit 10 of byte word 4 into index 1 or 0 for the output-direction captions.
            Label21.Text = GetDisplayStr(HXSCFX_C, HXSCFX_TW, HXSCFX_E, IIf(BitState(RealTimeByteData(4), 10), 1, 0))
            debugPrint("####################输出方向发生变化 1" & GetDisplayStr(HXSCFX_C, HXSCFX_TW, HXSCFX_E, IIf(BitState(RealTimeByteData(4), 10), 1, 0)), False)

            '报警
            TmpList = New List(Of String)                                   '警告
            ' Uses the same rebuild-only-on-change comparison as the fault list below.
            If ListBox1.Items.Count = TmpList.Count Then
                For Each ItemVal In TmpList
                    If Not ListBox1.Items.Contains(ItemVal) Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(TmpList.ToArray)
                        Exit For
                    End If
                Next
            Else
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(TmpList.ToArray)
            End If
            ' While any items are listed, the BackColor toggles between yellow and white on each
            ' tick, so the label blinks at the timer rate; the item count is shown in brackets.
            If ListBox1.Items.Count > 0 Then
                Label57.Text = GetStr(UseStr.警告报警) & "(" & CStr(ListBox1.Items.Count) & ")"
                If Label57.BackColor <> Color.Yellow Then
                    Label57.BackColor = Color.Yellow
                Else
                    Label57.BackColor = Color.White
                End If
            Else
                Label57.Text = GetStr(UseStr.警告报警) & "(0)"
            End If

            ' Collects the current fault alarms from four flag bits: bits 3, 4 and 1 of byte word
            ' 0, and bit 10 of byte word 3.
            TmpList.Clear()
            If BitState(RealTimeByteData(0), 3) Then TmpList.Add(GetStr(UseStr.S1合闸失败))
            If BitState(RealTimeByteData(0), 4) Then TmpList.Add(GetStr(UseStr.S2合闸失败))
            If BitState(RealTimeByteData(0), 1) Then TmpList.Add(GetStr(UseStr.开关脱扣报警))
            If BitState(RealTimeByteData(3), 10) Then TmpList.Add(GetStr(UseStr.消防输入))
            ' Rewrites the ListBox only when its contents differ, so an unchanged list is not
            ' cleared on every tick. For example, if the box shows [S1 fail, trip] and the same
            ' two items arrive, nothing is rewritten; if [S1 fail, fire input] arrives, "fire
            ' input" is missing from the box, so the box is rebuilt.
            If ListBox2.Items.Count = TmpList.Count Then
                For Each ItemVal In TmpList
                    If Not ListBox2.Items.Contains(ItemVal) Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(TmpList.ToArray)
                        Exit For
                    End If
                Next
            Else
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(TmpList.ToArray)
            End If
            ' Blinks red and white like the warning label, and shows the number of faults.
            If ListBox2.Items.Count > 0 Then
                Label10.Text = GetStr(UseStr.故障报警) & "(" & CStr(ListBox2.Items.Count) & ")"
                If Label10.BackColor <> Color.Red Then
                    Label10.BackColor = Color.Red
                Else
                    Label10.BackColor = Color.White
                End If
            Else
                Label10.Text = GetStr(UseStr.故障报警) & "(0)"
            End If

            ' The version labels are refreshed only on the valid-data path; the blanking path
            ' replaces them with dashes.
            Label75.Text = ContrMonitorName
            Label8.Text = ContrMonitorHardVersion
            Label66.Text = ContrMonitorSofVersion
            Label59.Text = ContrMonitorSofVersionDate
        End If
    End Sub

    ''' <summary>
    ''' Sets the tooltip text by comparing the sender's name, which is late-bound, against the two
    ''' LEDs; any other sender gets an empty tooltip.
    ''' </summary>
    Private Sub PicLed_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed1.MouseEnter, PicLed2.MouseEnter
        Dim Str As String = ""
        Select Case sender.name
            Case PicLed1.Name
                Str = GetStr(UseStr.一路电压正常)
            Case PicLed2.Name
                Str = GetStr(UseStr.二路电压正常)
        End Select
        ToolTip1.SetToolTip(sender, Str)
    End Sub
    ''' <summary>
    ''' Hides the tooltip as soon as the pointer leaves either LED.
    ''' </summary>
    Private Sub PicLed_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed1.MouseLeave, PicLed2.MouseLeave
        ToolTip1.Hide(sender)
    End Sub

    ''' <summary>
    ''' Clears the flag that Load set, so RMonitorConfig is True only while this form is open.
    ''' </summary>
    Private Sub frmWatch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.RMonitorConfig = False
    End Sub

    ''' <summary>
    ''' Starts the refresh timer and sets the shared monitor flag, then applies the language texts
    ''' before the first tick arrives.
    ''' </summary>
    Private Sub frmWatch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Timer1.Enabled = True
        ComCmd.RMonitorConfig = True

        Call Linguister()
        ' Both preferred-source labels start with Tag set to True.
        Label87.Tag = True
        Label88.Tag = True
    End Sub
    '
    '多语言处理
    '
    Private Sub Linguister()
        If Language = _Language.Chinese Then
            '
            Label1.Text = "电压过高"
            Label2.Text = "电压过低"
            Label3.Text = "缺相"
            Label4.Text = "逆相"
            Label5.Text = "过频"
            Label6.Text = "欠频"
            Label56.Text = "电压过高"
            Label55.Text = "电压过低"
            Label16.Text = "缺相"
            Label15.Text = "逆相"
            Label14.Text = "过频"
            Label13.Text = "欠频"

            GroupBox10.Text = "状态"

            ' Entry 2 of each status array is used as placeholder text until the first timer tick
            ' replaces it.
            lbl_Status_S1.Text = Status_S1_C(2)
            lbl_Status_S2.Text = Status_S2_C(2)
            lbl_Status_Gen.Text = Status_Gen_C(2)
            lbl_Status_ATS.Text = "开关状态"
            '
            lbl_Status_ATSA.Text = "ATS电源A路供电输出"
            lbl_Status_ATSB.Text = "ATS电源B路供电输出"
            '
            lbl_Status_HZSCFX.Text = "合闸输出方向"
            GroupBox9.Text = "版本信息"
            Label76.Text = "产品型号："
            Label7.Text = "硬件版本："
            Label77.Text = "软件版本："
            Label20.Text = "软件发布日期："

            GroupBox8.Text = "报警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)

            Label12.Text = "A电源合闸"
            Label17.Text = "分闸"
            Label18.Text = "B电源合闸"
            Label87.Text = "A主用"
            Label88.Text = "B主用"
            Label19.Text = "自投自复"
            Button1.Text = "自投不自复"
            Label23.Text = "机组停机"

        ElseIf Language = _Language.TW Then
            GroupBox2.Text = "第一路"
            Label1.Text = "電壓過高"
            Label2.Text = "電壓過低"
            Label3.Text = "缺相"
            Label4.Text = "逆相"
            Label5.Text = "過頻"
            Label6.Text = "欠頻"
            GroupBox1.Text = "第二路"
            Label56.Text = "電壓過高"
            Label55.Text = "電壓過低"
            Label16.Text = "缺相"
            Label15.Text = "逆相"
            Label14.Text = "過頻"
            Label13.Text = "欠頻"

            GroupBox10.Text = "狀態"
            lbl_Status_S1.Text = Status_S1_TW(2)
            lbl_Status_S2.Text = Status_S2_TW(2)
            lbl_Status_Gen.Text = Status_Gen_TW(2)
            lbl_Status_ATS.Text = "開關狀態"

            lbl_Status_ATSA.Text = "ATS電源A路供電輸出"
            lbl_Status_ATSB.Text = "ATS電源B路供電輸出"
            lbl_Status_HZSCFX.Text = "合閘輸出方向"
            GroupBox9.Text = "版本信息"
            Label76.Text = "産品型號："
            Label7.Text = "硬件版本："
            Label77.Text = "軟件版本："
            Label20.Text = "軟件發布日期："

            GroupBox8.Text = "報警"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)

            Label12.Text = "A電源合閘"
            Label17.Text = "分閘"
            Label18.Text = "B電源合閘"
            Label87.Text = "A主用"
            Label88.Text = "B主用"
            Label19.Text = "自投自復"
            Button1.Text = "自投不自復"
            Label23.Text = "機組停機"
        Else
            '
            GroupBox2.Text = "S1"
            Label1.Text = "Over Volt"
            Label2.Text = "Under Volt"
            Label3.Text = "Loss of Phase"
            Label4.Text = "Phase Sequence Wrong"
            Label5.Text = "Over Freq"
            Label6.Text = "Under Freq"

            GroupBox1.Text = "S2"
            Label56.Text = "Over Volt"
            Label55.Text = "Under Volt"
            Label16.Text = "Loss of Phase"
            Label15.Text = "Phase Sequence Wrong"
            Label14.Text = "Over Freq"
            Label13.Text = "Under Freq"
            '
            GroupBox10.Text = "Status"
            lbl_Status_S1.Text = Status_S1_E(2)
            lbl_Status_S2.Text = Status_S2_E(2)
            lbl_Status_Gen.Text = Status_Gen_E(2)
            lbl_Status_ATS.Text = "ATS Status"

            lbl_Status_ATSA.Text = "ATS Power Supply A-way"
            lbl_Status_ATSB.Text = "ATS Power Supply B-way"
            lbl_Status_HZSCFX.Text = "Power Supply Output"
            GroupBox9.Text = "Version Information"
            Label76.Text = "Module Name:"
            Label7.Text = "Hardware:"
            Label77.Text = "Software Version:"
            Label20.Text = "Software Issue Date:"

            GroupBox8.Text = "Alarms"
            Label57.Text = GetStr(UseStr.警告报警)
            Label10.Text = GetStr(UseStr.故障报警)

            Label12.Text = "A Close"
            Label17.Text = "Open"
            Label18.Text = "B Close"
            Label87.Text = "A Master"
            Label88.Text = "B Master"
            Label19.Text = "AutoTrans./Res."
            Button1.Text = "AutoTrans/NonRes"
            Label23.Text = "Genset Stop"
        End If
    End Sub

    ''' <summary>
    ''' Converts a UseStr value to text by using its numeric value as the index into the array for
    ''' the current language, with English as the fallback. For example, UseStr.自投自复 is 70, and
    ''' UseStr_E(70) is "AutoTrans./Res.".
    ''' </summary>
    Private Function GetStr(ByVal _UseStr As UseStr) As String
        If Language = _Language.Chinese Then
            Return UseStr_C(_UseStr)
        ElseIf Language = _Language.TW Then
            Return UseStr_TW(_UseStr)
        Else
            Return UseStr_E(_UseStr)
        End If
    End Function
    ''' <summary>
    ''' Each value is a position shared by UseStr_C, UseStr_TW and UseStr_E, which each hold 76
    ''' entries in the same order. Adding, removing or moving a value without doing the same in all
    ''' three arrays shows the wrong text or goes out of range.
    ''' </summary>
    Private Enum UseStr
        主用 = 0
        备用
        警告报警
        一路电压正常    '3
        一路合闸指示
        二路电压正常
        二路合闸指示
        市电 '7
        交流油机
        直流油机
        油机1运行异常 '10
        油机2运行异常
        开关转换失败
        开关量1严重故障输入
        开关量2严重故障输入
        开关量3严重故障输入
        一路电压不平衡
        一路电压异常
        二路电压不平衡
        二路电压异常
        油机1故障
        油机2故障
        油机1停机失败
        油机2停机失败
        开关量1告警输入
        开关量2告警输入
        开关量3告警输入
        可编程输入口1
        可编程输入口2
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        ''' <summary>
        ''' The numbered comments mark the implicit values: this entry is 33, because the enum
        ''' counts up from 主用 = 0.
        ''' </summary>
        QS1合闸控制输出 '33
        QS1分闸控制输出
        QS2合闸控制输出
        QS2分闸控制输出
        开关脱扣
        故障报警
        S1负载过流警告
        S2负载过流警告
        强制分断警告报警
        电池欠压警告
        电池过压警告
        同步失败警告
        S1合闸失败
        S1分闸失败
        S2合闸失败
        S2分闸失败
        S1负载过流跳闸
        S2负载过流跳闸
        强制分断故障
        S1发电机组故障
        S2发电机组故障
        开关脱扣报警
        同步失败故障
        QS1开关合闸状态
        QS2开关合闸状态
        手动
        自动
        S1合闸
        S1分闸
        S1主用
        报警复位
        发电机组开机
        发电机组停机
        S2合闸
        S2分闸
        S2主用
        强制分断
        自投自复
        自投不自复
        QS1开关脱扣故障
        分闸控制输出
        AB同时合闸故障
        消防输入
    End Enum

    ''' <summary>
    ''' The Simplified Chinese strings are listed four per row in enum order, so row n holds values
    ''' 4n to 4n+3.
    ''' </summary>
    Private UseStr_C() As String = {"主用", "备用", "警告报警", "A电源电压状态", _
                                    "A电源合闸指示", "B电源电压状态", "B电源合闸指示", "市电", _
                                    "交流油机", "直流油机", "1#油机运行异常", "2#油机运行异常", _
                                    "开关转换失败", "开关量1严重故障输入", "开关量2严重故障输入", "开关量3严重故障输入", _
                                    "一路电压不平衡", "一路电压异常", "二路电压不平衡", "二路电压异常", _
                                    "油机1故障", "油机2故障", "油机1停机失败", "油机2停机失败", _
                                    "开关量1告警输入", "开关量2告警输入", "开关量3告警输入", "可编程输入口1", _
                                    "可编程输入口2", "可编程输出口1", "可编程输出口2", "可编程输出口3", _
                                    "可编程输出口4", "A电源合闸控制输出", "A电源分闸控制输出", "B电源合闸控制输出", _
                                    "B电源分闸控制输出", "开关脱扣", "故障报警", "A电源负载过流警告", _
                                    "B电源负载过流警告", "强制分断警告报警", "电池欠压警告", "电池过压警告", _
                                    "同步失败警告", "A电源合闸失败", "A电源分闸失败", "B电源合闸失败", _
                                    "B电源分闸失败", "A电源负载过流跳闸", "B电源负载过流跳闸", "强制分断故障报警", _
                                    "发电机组A故障", "发电机组B故障", "开关脱扣报警", "同步失败故障", _
                                    "A电源开关合闸状态", "B电源开关合闸状态", "手动", "自动", _
                                    "A电源合闸", "A电源分闸", "A电源主用", "报警复位", _
                                    "发电机组开机", "发电机组停机", "B电源合闸", "B电源分闸", _
                                    "B电源主用", "强制分断", "自投自复", "自投不自复", _
                                    "A电源开关脱扣故障", "分闸控制输出", "AB同时合闸故障", "消防输入"}

    ''' <summary>
    ''' The Traditional Chinese strings must stay aligned entry-for-entry with UseStr_C and the
    ''' enum.
    ''' </summary>
    Private UseStr_TW() As String = {"主用", "備用", "警告報警", "A电源電壓狀態", _
                                    "A电源合閘指示", "B电源電壓狀態", "B电源合閘指示", "市電", _
                                    "交流油機", "直流油機", "1#油機運行异常", "2#油機運行异常", _
                                    "開關轉換失敗", "開關量1嚴重故障輸入", "開關量2嚴重故障輸入", "開關量3嚴重故障輸入", _
                                    "一路電壓不平衡", "一路電壓异常", "二路電壓不平衡", "二路電壓异常", _
                                    "油機1故障", "油機2故障", "油機1停機失敗", "油機2停機失敗", _
                                    "開關量1告警輸入", "開關量2告警輸入", "開關量3告警輸入", "可編程輸入口1", _
                                    "可編程輸入口2", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", _
                                    "可編程輸出口4", "A电源合閘控制輸出", "A电源分閘控制輸出", "B电源合閘控制輸出", _
                                    "B电源分閘控制輸出", "開關脫扣", "故障報警", "A电源負載過流警告", _
                                    "B电源負載過流警告", "强制分斷警告報警", "電池欠壓警告", "電池過壓警告", _
                                    "同步失敗警告", "A电源合閘失敗", "A电源分閘失敗", "B电源合閘失敗", _
                                    "B电源分閘失敗", "A电源負載過流跳閘", "B电源負載過流跳閘", "强制分斷故障", _
                                    "發電機組A故障", "發電機組B故障", "開關脫扣報警", "同步失敗故障", _
                                    "A电源開關合閘狀態", "B电源開關合閘狀態", "手動", "自動", _
                                    "A电源合閘", "A电源分閘", "A电源主用", "報警複位", _
                                    "發電機組開機", "發電機組停機", "B电源合閘", "B电源分閘", _
                                    "B电源主用", "強制分斷", "自投自復", "自投不自復", _
                                    "A电源開關脫扣故障", "分閘控制輸出", "AB同時合閘故障", "消防輸入"}

    ''' <summary>
    ''' The English strings also serve as the fallback for any unrecognised Language value, and
    ''' their order must match the enum.
    ''' </summary>
    Private UseStr_E() As String = {"Master", "Slave", "Warn Alarm", "A Voltage Status", _
                                    "A Close Indication", "B Voltage Status", "B Close Indication", "Mains", _
                                    "AC Gen", "DC Gen", "1# Gen Abnormal", "2# Gen Abnormal", _
                                    "ATS Transfer Fail", "Input 1 Critical Failure", "Input 2 Critical Failure", "Input 3 Critical Failure", _
                                    "1# Voltage Imbalance ", "1# Voltage Abnormal", "2# Voltage Imbalance ", "2# Voltage Abnormal", _
                                    "1# Gen Fault", "2# Gen Fault", "1# Gen Fail to Stop", "2# Gen Fail to Stop", _
                                    "Input 1 Warning", "Input 2 Warning", "Input 3 Warning", "Digital Input 1", _
                                    "Digital Input 2", "Relay Output 1", "Relay Output 2", "Relay Output 3", _
                                    "Relay Output 4", "A Close Control", "A Open Control", "B Close Control", _
                                    "B Open Control", "Trip", "Fault Alarm", "A Over Current Warn", _
                                    "B Over Current Warn", "Forced Open Warn", "Under Volt Alarm", "Over Volt Alarm", _
                                    "Sync Fail Warn", "A Failed to Closed ", "A Failed to Open ", "B Failed to Closed ", _
                                    "B Failed to Open ", "A Over Current Trip", "B Over Current Trip", "Forced Open Fault", _
                                    "Genset A Fault", "Genset B Fault", "Switch Trip Alarm", "Sync Fail Fault", _
                                    "A Close Status", "B Close Status", "Manual", "Auto", _
                                    "A Close", "A Open", "A Master", "Alarm Reset", _
                                    "Genset Start", "Genset Stop", "B Close", "B Open", _
                                    "B Master", "Forced Open", "AutoTrans./Res.", "AutoTrans/NonRes", _
                                    "A Trip Fault", "Voltage Abnormal", "Simult. Dual Close", "Fire Input"}

    ''' <summary>
    ''' Shows both buttons only when Index is 34; any other index hides them.
    ''' </summary>
    Private Sub RemoteOutput(ByVal Index As UShort, ByVal btn1 As Button, ByVal btn2 As Button)
        If Index = 34 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' PictureBox68 and PictureBox69 both write command 5 and differ only in RemoteContorlFlag (0
    ''' or 1). Like every click handler here, this only sets shared fields and sets WorkNum to 8; it
    ''' sends nothing itself.
    ''' </summary>
    Private Sub PictureBox68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox68.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub

    Private Sub PictureBox69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox69.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 5
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Writes command 8 with flag 1.
    ''' </summary>
    Private Sub PictureBox70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox70.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 8
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Gives the hovered picture box a faint purple tint (alpha 50 of 255) and marks it hovered in
    ''' Tag; the matching leave handler undoes both.
    ''' </summary>
    Private Sub PictureBox7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pb As PictureBox = sender
        pb.BackColor = Color.FromArgb(50, 172, 0, 247)
        pb.Tag = True

        Select Case pb.Name
            Case ""
        End Select

    End Sub
    Private Sub PictureBox7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim pb As PictureBox = sender
        pb.BackColor = Color.Transparent
        pb.Tag = False

        Select Case pb.Name
            Case ""
        End Select
    End Sub

    ''' <summary>
    ''' Shows the pressed image and a tooltip for the three mode/reset buttons while the mouse
    ''' button is held down.
    ''' </summary>
    Private Sub PictureBox68_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox68.MouseDown, PictureBox69.MouseDown, PictureBox70.MouseDown
        Dim pb As PictureBox = sender
        pb.Cursor = Cursors.Hand
        Select Case pb.Name
            Case PictureBox68.Name
                ToolTip1.SetToolTip(pb, "manual")
                pb.Image = My.Resources._man_click
            Case PictureBox69.Name
                ToolTip1.SetToolTip(pb, "Auto")
                pb.Image = My.Resources._auto_click
            Case PictureBox70.Name
                ToolTip1.SetToolTip(pb, "Reset")
                pb.Image = My.Resources._reset_click
        End Select
    End Sub

    ''' <summary>
    ''' Restores the normal images that MouseDown swapped out when the mouse button is released.
    ''' </summary>
    Private Sub PictureBox68_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox68.MouseUp, PictureBox69.MouseUp, PictureBox70.MouseUp
        Dim pb As PictureBox = sender
        pb.Cursor = Cursors.Hand
        Select Case pb.Name
            Case PictureBox68.Name
                pb.Image = My.Resources._man
            Case PictureBox69.Name
                pb.Image = My.Resources._auto
            Case PictureBox70.Name
                pb.Image = My.Resources._reset
        End Select
    End Sub

    ''' <summary>
    ''' Label87 writes command 6 and Label88 writes command 7, both with flag 1.
    ''' </summary>
    Private Sub Label87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label87.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 6
        WorkNum = 8
    End Sub

    Private Sub Label88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label88.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 7
        WorkNum = 8
    End Sub
 
    ''' <summary>
    ''' Moves focus to CheckBox1 each time visibility changes, whether the form is shown or hidden.
    ''' </summary>
    Private Sub frmWatch_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Label19 and Button1 both write command 9, with flag 1 and flag 0 respectively.
    ''' </summary>
    Private Sub Label19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 9
        WorkNum = 8
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RemoteContorlFlag = 0
        ComCmd.RemoteControl = 9
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Label23 writes command 10 with flag 1.
    ''' </summary>
    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 10
        WorkNum = 8
    End Sub

    ''' <summary>
    ''' Label12, Label17 and Label18 write commands 1, 2 and 3, each with flag 1.
    ''' </summary>
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 1
        WorkNum = 8
    End Sub
    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 2
        WorkNum = 8
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        RemoteContorlFlag = 1
        ComCmd.RemoteControl = 3
        WorkNum = 8
    End Sub

    Private Sub PictureBox29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
