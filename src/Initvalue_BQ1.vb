Imports NorleNix.Common

Module Initvalue_BQ1

    ''' <summary>
    ''' Factory values of the module configuration: available delay, unavailable delay, genset stop
    ''' delay (s), priority (1-based), open delay (0.1 s), AC system (0-based), module address,
    ''' phase sequence check, and entry 8, which a write always takes from the controller.
    ''' </summary>
    Private ReadOnly Default_1000() As UShort = {10, 10, 30, 1, 5, 0, 1, 0, 0}

    ''' <summary>Model name, caption language and the module configuration (registers 1000-1008).</summary>
    Public Sub SetInitvalue()
        InitValue(0) = ContrMonitorName
        InitValue(1) = IIf(Language = _Language.English, 1, 0)
        BigConfig_1000 = New BigConfig(Default_1000, 1000, Default_1000.Length, "BigConfig_1000")
    End Sub

End Module
