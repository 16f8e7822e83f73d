Imports NorleNix.Common

Module Public_Sub

    Public Sub debugPrint(ByVal Text As String, ByVal Flag As Boolean)
        Debug.WriteLine(Text)
    End Sub

    ''' <summary>True when bit Bit of Word is set.</summary>
    Public Function BitState(ByVal Word As Long, ByVal Bit As Integer) As Boolean
        Return ((Word >> Bit) And 1) = 1
    End Function

    ''' <summary>The one of the three tables that is in the current language.</summary>
    Public Function LanguageTable(ByVal C() As String, ByVal TW() As String, ByVal E() As String) As String()
        If Language = _Language.Chinese Then Return C
        If Language = _Language.TW Then Return TW
        Return E
    End Function

    ''' <summary>Entry Index of the table of the current language; "******" when that table lacks it.</summary>
    Public Function GetDisplayStr(ByVal C() As String, ByVal TW() As String, ByVal E() As String, ByVal Index As Long) As String
        Dim Table() As String = LanguageTable(C, TW, E)
        If Index < 0 OrElse Index > UBound(Table) Then Return "******"
        Return Table(Index)
    End Function

    Public Function DisplayTime_sec(ByVal Value As Long) As String
        Return Value & "s"
    End Function

    Public Function DisplayTime_min(ByVal Value As Long) As String
        Return Value & "min"
    End Function

    ''' <summary>Lights Led when bit Bit of status word Word is set (clear, when Invert).</summary>
    Public Sub SetLed(ByVal Word As Integer, ByVal Bit As Integer, ByVal Led As PictureBox, ByVal Invert As Boolean)
        If BitState(Define_BQ1.RealTimeByteData(Word), Bit) Xor Invert Then
            Led.Image = My.Resources.LED亮
        Else
            Led.Image = My.Resources.Gray_ULight
        End If
    End Sub

End Module
