Imports NorleNix.Common

Module SharedFun

    ''' <summary>Fills Combo with the choices of the current language.</summary>
    Public Sub AddComboItem(ByVal Combo As ComboBox, ByVal C() As String, ByVal TW() As String, ByVal E() As String)
        Combo.Items.Clear()
        If Language = _Language.Chinese Then
            Combo.Items.AddRange(C)
        ElseIf Language = _Language.TW Then
            Combo.Items.AddRange(TW)
        Else
            Combo.Items.AddRange(E)
        End If
    End Sub

End Module
