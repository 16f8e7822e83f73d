Module Mod_SersorPoint

    ''' <summary>This controller has no sensor curves, so there are no points to set up.</summary>
    Public Sub Initial_CurvePoint()
    End Sub

End Module
