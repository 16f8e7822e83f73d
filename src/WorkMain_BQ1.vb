' Runs a step-by-step polling cycle over the serial port. Each call to Main_BigCycle advances
' WorkNum and carries out one step: a monitoring read, a configuration read or write, a
' calibration read or write, or a remote-control write. Steps other than monitoring do their
' transfer only when their ComCmd request field is set. A pending calibration write sends control
' straight to step 6. Any failed ReadWriteData sets WorkNum to 0, so the next call runs step 1,
' which clears most pending requests. The functions at the end wrap BigConfig_1000 reads and
' writes with progress-bar updates.
Imports System.Threading
Imports NorleNix.Common

Module WorkMain_BQ1

#Region "主循环定义"
    Public Event ReadMoreOverEvent_Small()
    ''' <summary>
    ''' ComCmd.times counts from 0 up to this value and then wraps to 0, so the controller identity
    ''' is read once every interval+1 monitoring passes: 21 passes with the value 20.
    ''' </summary>
    Public interval As UShort = 20 '0.5-6Hz，0.5*20=10,通信间隔

    Public Sub Main_BigCycle()
        Dim i1000 As Integer
        Dim ConfigOpen As Boolean = False

        Try
            ' The increment picks the next step, but a positive WriteJZData overrides it, so a
            ' calibration write runs on the very next call, whatever step the cycle had reached.
            WorkNum += 1
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 6
            End If

            ' Port settings are compared and reapplied before every step, so a change to _BaudRate
            ' or _Parity takes effect before the next transfer.
            If COM.BaudRate <> _BaudRate Then
                COM.BaudRate = _BaudRate
                debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If
            If COM.Parity <> _Parity Then
                COM.Parity = _Parity
                debugPrint("切换了_Parity @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
            End If

            Select Case WorkNum
                Case 1

                    ' Step 1 only runs after WorkNum has been set to 0 by a failure, so this
                    ' clearing drops requests that may have been half-done; Com_Refresh is raised
                    ' only while no communication error is flagged.
                    ComCmd.RConfig = False
                    ComCmd.WConfig = False
                    ComCmd.WriteJZData = 0
                    ComCmd.RemoteControl = 0
                    '样本生成写
                    ComCmd.RData = 0
                    ProgressBarShow(-1)
                    ExitButtonShow(False)
                    If Com_Err = False Then
                        Com_Refresh = True
                    End If


                Case 2

                    ' The data returned in InData is copied out at once, because each later
                    ' ReadWriteData call refills InData.
                    If ReadWriteData(ModAddr, 1, Addr_JianKong, 80, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    InData.CopyTo(RealTimeByteData, 0)
                    '读取软件监控参数
                    If ComCmd.RMonitorConfig = True Then
                        If ReadWriteData(ModAddr, 3, Addr_Monitor, 59, 0, -1, 100) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        InData.CopyTo(RealTimeData, 0)

                        ' For example, a value of 12 gives "V1.2", and the values 12, 3 and 20 at
                        ' indexes 42 to 44 give "2012-03-20".
                        ContrMonitorHardVersion = "V" + Format(RealTimeData(41) / 10, "0.0")
                        ContrMonitorSofVersionDate = "20" + Format(RealTimeData(42), "00") + "-" + Format(RealTimeData(43), "00") + "-" + Format(RealTimeData(44), "00")

                        '仅在相应的模块连续通信若干次后读取一次控制器标识，其他模块仅第一次读取
                        If ComCmd.times <= 0 Then
                            ReadMonitorConfig()
                        End If
                        ' With interval 20 the sequence is 0 (read identity), 1, 2 … 20, then 0
                        ' again.
                        ComCmd.times = IIf(ComCmd.times = interval, 0, ComCmd.times + 1)
                    End If

                Case 3

                    '未点击读取配置按钮
                    If ComCmd.RConfig = False Then
                        ' Leaving without touching WorkNum lets the next call move on to step 4,
                        ' so an idle request simply passes this step.
                        Exit Sub
                    Else
                        ComCmd.RConfig = False
                        '读取配置参数
                        If ReadModConfig(False) Then
                            ' A name different from the one currently shown means another
                            ' configuration was loaded, which triggers Ev_ChangeTreeview after the
                            ' form refresh.
                            If InitValue(0) <> ContrMonitorName Then
                                ConfigOpen = True
                            End If
                            '设置标题文件名：
                            SetTittleName(InitValue(0))
                            ProgressBarShow(100)
                            ' The sleep blocks the calling thread for 450 ms while the progress
                            ' bar shows 100.
                            Thread.Sleep(450)
                            ReadValueFlag = True
                            FromRefresh()
                            ProgressBarShow(-1)
                            If ConfigOpen Then
                                RaiseEvent Ev_ChangeTreeview()
                            End If
                            ' InitValue(1) = 1 selects the English label; any other value selects
                            ' the Chinese one.
                            ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                            ToolStripLabel4.Visible = True
                            ToolStripTextBox4.Text = InitValue(0)
                            ToolStripTextBox4.Visible = True
                            MsgboxShow(Info(ParaSet_BQ1.info_Text.读取配置完成))
                        Else
                            WorkNum = 0
                        End If

                    End If

                Case 4

                    If Not ComCmd.WConfig Then
                        Exit Sub
                    End If

                    ReadValueFlag = False
                    fr.Enabled = False
                    fr.Enabled = True

                    '写入数据
                    If Not WriteConfig() Then
                        MsgboxShow(Info(ParaSet_BQ1.info_Text.写入数据失败))
                        WorkNum = 0
                        Exit Sub
                    End If
                    '上位机传到下位机,20120320
                    If ComCmd.WritePicture Then
                        ComCmd.WritePicture = False
                        If USB_Com = False Then
                            MsgBox(Info(ParaSet_BQ1.info_Text.只能通过USB连接后写入), MsgBoxStyle.Information, Info(ParaSet_BQ1.info_Text.提示))
                        Else
                            If WritePicture() = False Then
                                MsgboxShow(Info(ParaSet_BQ1.info_Text.写入数据失败))
                                WorkNum = 0
                                Exit Sub
                            End If
                        End If
                    End If

                    ProgressBarShow(-1)
                    ' Clearing WConfig keeps step 4 from writing again on the next cycle.
                    ComCmd.WConfig = False
                    MsgboxShow(Info(ParaSet_BQ1.info_Text.模块配置写入完成))
                    ProgressBarShow(-1)
                    ComCmd.WConfig = False


                Case 5

                    If ComCmd.ReadJZData = False Then
                        Exit Sub
                    End If

                    ' ReadJZData is not cleared here, so the 24 calibration values are re-read on
                    ' every pass while it stays set; JZCSFlag marks that JZCSData holds fresh
                    ' values.
                    If ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 24, 0, -1, 100) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    For i1000 = 0 To 23
                        JZCSData(i1000) = InData(i1000)
                    Next
                    JZCSFlag = True

                Case 6

                    If ComCmd.WriteJZData = 0 Then
                        Exit Sub
                    End If

                    ' WriteJZData holds the start register in its low 16 bits, and element i goes
                    ' to start + i. &HFFFF entries are skipped unless JZFFFFEnable is set, which
                    ' applies to one write only, whether it completes or fails.
                    For i1000 = 0 To UBound(JZDataBuf)
                        ' For example, WriteJZData = &H10020 gives start &H0020, so element 3 goes
                        ' to &H0023; a skipped &HFFFF element does not shift the addresses of
                        ' later elements.
                        If JZDataBuf(i1000) = &HFFFFUS And Not Cmd.JZFFFFEnable Then


                        ElseIf Not ReadWriteData(ModAddr, 6, CLng(ComCmd.WriteJZData And &HFFFFUL) + i1000, JZDataBuf(i1000), 0, -1, 100) Then
                            ' Both request fields are cleared on failure, so the remaining
                            ' elements of the batch are not retried.
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Cmd.JZFFFFEnable = False
                            Exit Sub
                        End If
                    Next i1000

                    Cmd.JZFFFFEnable = False
                    ComCmd.WriteJZData = 0

                Case 7

                Case 8

                Case 9

                    If ComCmd.RemoteControl = 0 Then
                        Exit Sub
                    End If

                    ' RemoteControl is 1-based: a value of 3 targets Addr_Fun_05 + 2 with function
                    ' 5, or register 2 with function 6 when RemoteContorlFlag is -1. Flag 0 sends
                    ' 0, -1 sends RemoteContorlValue, and any other value sends &HFF00.
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, 0, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    ElseIf RemoteContorlFlag = -1 Then
                        If Not ReadWriteData(ModAddr, 6, ComCmd.RemoteControl - 1, RemoteContorlValue, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    Else
                        If Not ReadWriteData(ModAddr, 5, Addr_Fun_05 + ComCmd.RemoteControl - 1, &HFF00, 0, -1, 100) Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    ' After a successful write the flag becomes 1, so a later request sends &HFF00
                    ' unless the caller sets RemoteContorlFlag again.
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0

                Case 10

                Case 11

                Case 12

                Case 13


                Case Else
                    ' Setting 1 here means the next call increments to 2, so after step 13 the
                    ' cycle returns to monitoring without passing through step 1.
                    WorkNum = 1
            End Select

        Catch ex As Exception
            ' Exceptions are only logged; WorkNum keeps its incremented value, so the next call
            ' goes on to the following step.
            debugPrint(ex.ToString, False)

        End Try
    End Sub

    Sub SetProgressBarValue(ByVal value As Integer)
        ProgressBarShow(value)
    End Sub

    Public Event Ev_Set_fr_From As De_Set_fr_From

    Public Event Ev_ChangeTreeview As De_ChangeTreeview


#End Region


#Region "主循环调用函数"

    '读取固定配置
    Public Function ReadModConfig(Optional ByVal WriteConfigNow As Boolean = False) As Boolean

        ' The exit button is shown only for WriteConfigNow; on failure both the progress bar and
        ' the exit button are hidden before returning False.
        ProgressBarShow(5)
        If WriteConfigNow Then
            ExitButtonShow(True)
        End If
        If BigConfig_1000.ReadConfig Then
            If WriteConfigNow Then
                '写入配置时
                ProgressBarShow(5)
            Else
                ProgressBarShow(20)
            End If

        Else
            ProgressBarShow(-1)
            ExitButtonShow(False)
            Return False
        End If

        '设置完成
        Return True
    End Function
    Public Function ReadMonitorConfig() As Boolean
        If Not BigConfig_1000.ReadModValue() Then
            Return False
        Else
            Return True
        End If
    End Function


    Public Function WriteConfig() As Boolean

        ' Current module values are read first, and entry 8's device value is copied into its
        ' outgoing value, so WriteConfig sends that entry back unchanged.
        If BigConfig_1000.ReadModValue() Then
            ProgressBarShow(5)
        Else
            Return False
        End If
        BigConfig_1000.ConfigList(8).IndataValue = BigConfig_1000.ConfigList(8).ModValue
        If Not BigConfig_1000.WriteConfig(50, 5) Then
            Return False
        End If

        Return True

    End Function
    Public Function ReadMoudleInfo() As Boolean

    End Function


#End Region

End Module
