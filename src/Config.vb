''' <summary>
''' One configuration entry: name, 16-bit address and three 16-bit values.
''' </summary>
Public Class Config
    Public Property Name As String
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
