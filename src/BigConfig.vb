Imports NorleNix.Common
''' <summary>
''' Holds a block of consecutive device registers starting at Addr, one Config per register. Each
''' Config keeps three values: InitValue (the default), IndataValue (the value to write, or the last
''' value read) and ModValue (the value last read back from the device).
''' </summary>
Public Class BigConfig
    Private _Addr As UInteger
    Private _Name As String
    Private _ReadValue As Boolean
    Private _ConfigList As List(Of Config)
    Public Property Addr() As UInteger
        Get
            Return Me._Addr
        End Get
        Set(ByVal myValue As UInteger)
            Me._Addr = myValue
        End Set
    End Property
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal myValue As String)
            Me._Name = myValue
        End Set
    End Property
    Public Property IfRWValue() As Boolean
        Get
            Return Me._ReadValue
        End Get
        Set(ByVal myValue As Boolean)
            Me._ReadValue = myValue
        End Set
    End Property
    Public Property ConfigList() As List(Of Config)
        Get
            Return Me._ConfigList
        End Get
        Set(ByVal myValue As List(Of Config))
            Me._ConfigList = myValue
        End Set
    End Property

    ''' <summary>
    ''' Creates ConfigNum entries at addresses Addr, Addr+1, and so on, so Addr 100 with ConfigNum 3
    ''' gives 100, 101 and 102. A non-null InitValue must hold at least ConfigNum elements, and each
    ''' entry starts with all three values equal. With Nothing, the values keep the Config defaults.
    ''' </summary>
    Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Me._ConfigList = New List(Of Config)
        Me.Addr = BigConfigAddr
        Me.Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim nConfig As Config = New Config()
            If Not InitValue Is Nothing Then
                nConfig.InitValue = InitValue(i)
                nConfig.IndataValue = InitValue(i)
                nConfig.ModValue = InitValue(i)
            End If
            nConfig.Address = Me.Addr + i
            Me.ConfigList.Add(nConfig)
        Next
    End Sub

    Function ReadConfig() As Boolean
        Dim RWMessage As String = ""
        If Me.ConfigList Is Nothing Then
            Return False
        End If
        ' Reads ConfigList.Count registers from Addr in one request with function code 3. Only
        ' when that succeeds is InData copied into both IndataValue and ModValue, so a WriteConfig
        ' straight after finds nothing to write.
        If ReadWriteData(ModAddr, 3, Me.Addr, Me.ConfigList.Count, 0, -1, 100) Then  '读取未成功则退出
            For i As Integer = 0 To Me.ConfigList.Count - 1
                Me.ConfigList(i).IndataValue = InData(i)
                Me.ConfigList(i).ModValue = InData(i)
                ' Log lines flag a register whose device value differs from its default.
                RWMessage = IIf(Me.ConfigList(i).ModValue.Equals(Me.ConfigList(i).InitValue), "", vbTab + "我们不一样")
                debugPrint(Me.ConfigList(i).Address & vbTab & Me.ConfigList(i).InitValue & vbTab & Me.ConfigList(i).IndataValue & vbTab & RWMessage, False)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Updates only ModValue and leaves IndataValue as edited, so the log flags every register
    ''' where the device now disagrees with the pending value.
    ''' </summary>
    Function ReadModValue() As Boolean
        Dim RWMessage As String = ""
        If Me.ConfigList Is Nothing Then
            Return False
        End If
        If ReadWriteData(ModAddr, 3, Me.Addr, Me.ConfigList.Count, 0, -1, 100) Then  '读取未成功则退出
            For i As Integer = 0 To Me.ConfigList.Count - 1
                Me.ConfigList(i).ModValue = InData(i)
                RWMessage = IIf(Me.ConfigList(i).ModValue.Equals(Me.ConfigList(i).IndataValue), "", vbTab + "我们不一样")
                debugPrint(Me.ConfigList(i).Address & vbTab & Me.ConfigList(i).IndataValue & vbTab & Me.ConfigList(i).ModValue & RWMessage, False)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes only the registers whose IndataValue differs from ModValue, one function-code-6
    ''' request each. CancelFlag is checked only for registers that need a write.
    ''' </summary>
    Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' Progress share per register: with AvgBar 20 and 4 registers this is 5, so index 2
        ' reports BarValue + 10.
        Dim AvgValueForEveryPa As Double = AvgBar / (Me.ConfigList.Count)
        Dim i As Short
        For i = 0 To Me.ConfigList.Count - 1
            If Me.ConfigList(i).IndataValue <> Me.ConfigList(i).ModValue Then
                debugPrint("写入参数地址" & Me.ConfigList(i).Address & vbTab & "新值是" & Me.ConfigList(i).IndataValue & vbTab & "旧值是" & Me.ConfigList(i).ModValue, False)
                If Not CancelFlag Then
                    If Not ReadWriteData(0, 6, Me.ConfigList(i).Address, Me.ConfigList(i).IndataValue, 0, -1, 100) Then
                        If MsgBox(Info(ParaSet_BQ1.info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            ' Stepping i back makes the following Next retry the same register.
                            ' Cancel in the dialog aborts the whole write and returns False.
                            i = i - 1
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            End If
            Call WorkMain_BQ1.SetProgressBarValue(BarValue + CInt(i * AvgValueForEveryPa))
        Next
        Return True
    End Function

    ''' <summary>
    ''' Resets each pending value to its default, so the next WriteConfig writes only the registers
    ''' whose device value differs from the default.
    ''' </summary>
    Sub InitValue()
        For Each cfg As Config In Me.ConfigList
            cfg.IndataValue = cfg.InitValue
        Next
    End Sub

End Class
