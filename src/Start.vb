''' <summary>
''' The start: BQ1 [serial port] [controller model], e.g. BQ1.exe /dev/ttyUSB0 HAT553.
''' </summary>
Module Start

    Public Sub Main(ByVal Args() As String)
        Application.EnableVisualStyles()
        Communication.COM.PortName = IIf(Args.Length > 0, Args(0), "COM1")
        Application.Run(New Frm_MDI(New BQ1(IIf(Args.Length > 1, Args(1), "HAT553"))))
    End Sub

End Module
