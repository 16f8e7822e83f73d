' Stand-in for the controller: a Modbus RTU slave on one end of a pseudo-terminal pair, so that
' BQ1 can be run and tested without the device. It answers functions 1, 3, 5 and 6 from a register
' and coil store seeded from a text file. On its output it writes one line once it has opened the
' device, then one log line per request, e.g. "addr 1 func 3 start 1000 count 9".
'
' Usage: Controller <device path> <seed file> [slave address, default 1]
'
' Seed file: "register <start> <v1> <v2> ..." and "coil <start> <0|1> ...", # starts a comment.
' Addresses that the file does not set read 0.
Module Controller

    Private ReadOnly Registers As New Dictionary(Of Integer, UShort)
    Private ReadOnly Coils As New Dictionary(Of Integer, Boolean)
    Private SlaveAddr As Byte = 1

    Function Main(ByVal Args() As String) As Integer
        If Args.Length < 2 Then
            Console.Error.WriteLine("usage: Controller <device path> <seed file> [slave address]")
            Return 2
        End If
        If Args.Length > 2 Then SlaveAddr = CByte(Args(2))
        LoadSeed(Args(1))

        ' Every request that BQ1 sends is 8 bytes long, so frames are cut by length, not by timing.
        Using Line As New FileStream(Args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Console.WriteLine("controller {0} on {1}", SlaveAddr, Args(0))
            Console.Out.Flush()
            Dim Pending As New List(Of Byte)
            Dim Buf(255) As Byte
            Do
                Dim n As Integer = Line.Read(Buf, 0, Buf.Length)
                If n <= 0 Then Return 0
                Pending.AddRange(Buf.Take(n))
                Do While Pending.Count >= 8
                    Dim Frame() As Byte = Pending.Take(8).ToArray
                    If Not WithCRC(Frame.Take(6).ToArray).SequenceEqual(Frame) Then
                        ' A bad frame is ignored: drop one byte and look for a frame after it.
                        Pending.RemoveAt(0)
                        Continue Do
                    End If
                    Pending.RemoveRange(0, 8)
                    Dim Answer() As Byte = Handle(Frame)
                    If Answer IsNot Nothing Then
                        Line.Write(Answer, 0, Answer.Length)
                        Line.Flush()
                    End If
                Loop
            Loop
        End Using
    End Function

    Private Sub LoadSeed(ByVal FileName As String)
        For Each Text As String In File.ReadAllLines(FileName)
            Dim Words() As String = Text.Split("#"c)(0).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If Words.Length < 2 Then Continue For
            Dim Start As Integer = CInt(Words(1))
            For i As Integer = 2 To Words.Length - 1
                Select Case Words(0)
                    Case "register"
                        Registers(Start + i - 2) = CUShort(Words(i))
                    Case "coil"
                        Coils(Start + i - 2) = Words(i) <> "0"
                    Case Else
                        Throw New FormatException("seed file: " & Text)
                End Select
            Next
        Next
    End Sub

    ''' <summary>Carries out one request; returns the answer, or Nothing when none is due.</summary>
    Private Function Handle(ByVal Frame() As Byte) As Byte()
        Dim Addr As Byte = Frame(0), Func As Byte = Frame(1)
        Dim Start As Integer = CInt(Frame(2)) << 8 Or Frame(3)
        Dim Value As Integer = CInt(Frame(4)) << 8 Or Frame(5)
        Console.WriteLine("addr {0} func {1} start {2} {3} {4}", Addr, Func, Start, IIf(Func = 1 Or Func = 3, "count", "value"), Value)
        Console.Out.Flush()
        If Addr <> SlaveAddr AndAlso Addr <> 0 Then Return Nothing

        Dim Body As New List(Of Byte) From {Addr, Func}
        Select Case Func
            Case 1
                Body.Add(CByte((Value + 7) \ 8))
                For b As Integer = 0 To (Value + 7) \ 8 - 1
                    Dim Bits As Integer = 0
                    For i As Integer = 0 To Math.Min(8, Value - 8 * b) - 1
                        If Coils.ContainsKey(Start + 8 * b + i) AndAlso Coils(Start + 8 * b + i) Then Bits = Bits Or (1 << i)
                    Next
                    Body.Add(CByte(Bits))
                Next
            Case 3
                Body.Add(CByte(2 * Value))
                For i As Integer = Start To Start + Value - 1
                    Dim Reg As UShort = If(Registers.ContainsKey(i), Registers(i), 0US)
                    Body.Add(CByte(Reg >> 8))
                    Body.Add(CByte(Reg And &HFF))
                Next
            Case 5
                Coils(Start) = Value = &HFF00
                Body = Frame.Take(6).ToList
            Case 6
                Registers(Start) = CUShort(Value)
                Body = Frame.Take(6).ToList
            Case Else
                Return Fault(Addr, Func, 1)
        End Select
        ' A broadcast is carried out but never answered (a read by broadcast does nothing).
        If Addr = 0 Then Return Nothing
        Return WithCRC(Body.ToArray)
    End Function

    ''' <summary>Exception answer: the function with its high bit set and the exception code.</summary>
    Private Function Fault(ByVal Addr As Byte, ByVal Func As Byte, ByVal Code As Byte) As Byte()
        If Addr = 0 Then Return Nothing
        Return WithCRC(New Byte() {Addr, CByte(Func Or &H80), Code})
    End Function

    ''' <summary>The frame with its CRC16 (polynomial A001, low byte first) appended.</summary>
    Private Function WithCRC(ByVal Frame() As Byte) As Byte()
        Dim CRC As Integer = &HFFFF
        For Each b As Byte In Frame
            CRC = CRC Xor b
            For i As Integer = 1 To 8
                CRC = If((CRC And 1) = 1, (CRC >> 1) Xor &HA001, CRC >> 1)
            Next
        Next
        Return Frame.Concat(New Byte() {CByte(CRC And &HFF), CByte(CRC >> 8)}).ToArray
    End Function

End Module
