Module SharedFun

    ''' <summary>Fills Combo with the choices of the current language.</summary>
    Public Sub AddComboItem(ByVal Combo As ComboBox, ByVal C() As String, ByVal TW() As String, ByVal E() As String)
        Combo.Items.Clear()
        Combo.Items.AddRange(LanguageTable(C, TW, E))
    End Sub

End Module
