Imports System.IO.Ports
Imports NorleNix.Common

''' <summary>
''' The serial line to the controller: Modbus RTU requests with CRC16, one at a time.
''' </summary>
Module Communication

    Public COM As New SerialPort
    Public _BaudRate As Integer = 9600
    Public _Parity As Parity = Parity.None
    ''' <summary>The controller's slave address.</summary>
    Public ModAddr As Byte = 1
    ''' <summary>What the last read got: registers, or coils 16 a word (coil n is bit n Mod 16 of word n \ 16).</summary>
    Public InData() As UShort = {}

    ''' <summary>
    ''' One Modbus exchange. Func 1 reads Value coils and 3 reads Value registers into InData; 5
    ''' writes coil Register (Value &amp;HFF00 on, 0 off) and 6 writes register Register. Address 0
    ''' is a broadcast, which gets no answer. The request is sent again Retry times while it fails;
    ''' an answer is awaited until no byte has come for TimeOut ms. A missing answer sets Com_Err, a
    ''' bad one ComData_Err, a good one clears both.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal Func As Byte, ByVal Register As Long, ByVal Value As Long, _
                                  Optional ByVal Retry As Integer = 0, Optional ByVal Progress As Integer = -1, _
                                  Optional ByVal TimeOut As Integer = 100) As Boolean
        Dim Request() As Byte = AddCRC(New Byte() {Addr, Func, (Register >> 8) And &HFF, Register And &HFF, (Value >> 8) And &HFF, Value And &HFF})
        Dim Expected As Integer
        Select Case Func
            Case 1
                Expected = 5 + (Value + 7) \ 8
            Case 3
                Expected = 5 + Value * 2
            Case Else
                Expected = 8
        End Select
        If Progress >= 0 Then ProgressBarShow(Progress)

        For Try_ As Integer = 0 To Retry
            Dim Answer() As Byte
            Try
                COM.DiscardInBuffer()
                COM.Write(Request, 0, Request.Length)
                If Addr = 0 Then
                    ' Nothing answers a broadcast: the line stays silent while the frame goes out
                    ' and 3.5 characters (11 bits each) after it, so the next frame is not
                    ' taken as part of this one.
                    Threading.Thread.Sleep(CInt(Math.Ceiling((Request.Length + 3.5) * 11000 / COM.BaudRate)))
                    Com_Err = False
                    Return True
                End If
                Answer = Receive(Expected, TimeOut)
            Catch ex As Exception
                debugPrint(ex.Message, False)
                Answer = Nothing
            End Try
            If Answer Is Nothing OrElse Answer.Length = 0 Then
                Com_Err = True
            ElseIf Not AnswerFits(Answer, Request, Expected) Then
                Com_Err = False
                ComData_Err = True
            Else
                Com_Err = False
                ComData_Err = False
                Select Case Func
                    Case 1
                        ReDim InData((Value + 15) \ 16 - 1)
                        For i As Integer = 0 To Value - 1
                            If (Answer(3 + i \ 8) >> (i Mod 8) And 1) = 1 Then InData(i \ 16) = InData(i \ 16) Or (1 << (i Mod 16))
                        Next
                    Case 3
                        ReDim InData(Value - 1)
                        For i As Integer = 0 To Value - 1
                            InData(i) = CUShort(Answer(3 + 2 * i)) << 8 Or Answer(4 + 2 * i)
                        Next
                End Select
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Collects bytes until Count have come or none has come for TimeOut ms.</summary>
    Private Function Receive(ByVal Count As Integer, ByVal TimeOut As Integer) As Byte()
        Dim Got As New List(Of Byte)
        Dim Quiet As Stopwatch = Stopwatch.StartNew
        Do While Got.Count < Count AndAlso Quiet.ElapsedMilliseconds < TimeOut
            If COM.BytesToRead > 0 Then
                Dim Buf(COM.BytesToRead - 1) As Byte
                Got.AddRange(Buf.Take(COM.Read(Buf, 0, Buf.Length)))
                Quiet.Restart()
                ' An exception answer is five bytes long.
                If Got.Count >= 5 AndAlso (Got(1) And &H80) <> 0 Then Exit Do
            Else
                Threading.Thread.Sleep(2)
            End If
        Loop
        Return Got.ToArray
    End Function

    Private Function AnswerFits(ByVal Answer() As Byte, ByVal Request() As Byte, ByVal Expected As Integer) As Boolean
        If Answer.Length <> Expected Then Return False
        If Answer(0) <> Request(0) OrElse Answer(1) <> Request(1) Then Return False
        Dim Body() As Byte = Answer.Take(Answer.Length - 2).ToArray
        If Not AddCRC(Body).SequenceEqual(Answer) Then Return False
        If Request(1) = 1 OrElse Request(1) = 3 Then Return Answer(2) = Expected - 5
        Return Answer.Take(6).SequenceEqual(Request.Take(6))
    End Function

    ''' <summary>Frame with its Modbus CRC16 (polynomial &amp;HA001, low byte first) appended.</summary>
    Public Function AddCRC(ByVal Frame() As Byte) As Byte()
        Dim CRC As UShort = &HFFFF
        For Each b As Byte In Frame
            CRC = CRC Xor b
            For i As Integer = 1 To 8
                If (CRC And 1) = 1 Then CRC = (CRC >> 1) Xor &HA001US Else CRC = CRC >> 1
            Next
        Next
        Return Frame.Concat(New Byte() {CRC And &HFF, CRC >> 8}).ToArray
    End Function

    ''' <summary>
    ''' Uploads pictures to the controller; nothing sets ComCmd.WritePicture, so it is never reached.
    ''' </summary>
    Public Function WritePicture() As Boolean
        Return False
    End Function

End Module
