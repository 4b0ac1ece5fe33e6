' Stand-in for the LED panel, a device that these machines lack (see shared DEVICE.md): it keeps
' registers 0 to 5999 in memory, reads Modbus RTU requests (device ID 1, functions 3 and 16) on
' standard input, answers on standard output from that memory and logs each request on standard
' error. socat joins it to a pseudo terminal that the program opens as a serial port.
'
' Usage: LedDevice.exe NAME SERIAL HW FW   (versions as major.minor, e.g. 1.2)
Module LedDevice

    Private ReadOnly Registers(5999) As Integer

    Sub Main(args As String())
        For i As Integer = 0 To Math.Min(args(0).Length, 32) - 1
            Registers(i \ 2) = Registers(i \ 2) Or (AscW(args(0)(i)) And &HFF) << If(i Mod 2 = 0, 8, 0)
        Next
        Dim serial As Long = Long.Parse(args(1))
        Registers(16) = CInt((serial >> 16) And &HFFFF)
        Registers(17) = CInt(serial And &HFFFF)
        Registers(18) = Version(args(2))
        Registers(19) = Version(args(3))
        Registers(20) = 1
        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Do
            Dim request As List(Of Byte) = ReadRequest(input)
            If request Is Nothing Then Return
            Dim answer As List(Of Byte) = AnswerTo(request)
            If answer Is Nothing Then Continue Do
            Dim crc As Integer = Crc16(answer)
            answer.Add(CByte(crc And &HFF))
            answer.Add(CByte(crc >> 8))
            output.Write(answer.ToArray, 0, answer.Count)
            output.Flush()
        Loop
    End Sub

    Private Function Version(text As String) As Integer
        Dim parts As String() = text.Split("."c)
        Return CInt(parts(0)) << 8 Or CInt(parts(1))
    End Function

    ''' <summary>
    ''' One request: 8 bytes, and for function 16 the byte count's data before the CRC; Nothing at the end of input.
    ''' </summary>
    Private Function ReadRequest(input As IO.Stream) As List(Of Byte)
        Dim request As New List(Of Byte)
        Dim length As Integer = 8
        Do While request.Count < length
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Return Nothing
            request.Add(CByte(b))
            If request.Count = 7 AndAlso request(1) = 16 Then length = 9 + request(6)
        Loop
        Return request
    End Function

    ''' <summary>
    ''' The answer without its CRC, or Nothing where the device stays silent (another ID, a bad CRC).
    ''' </summary>
    Private Function AnswerTo(request As List(Of Byte)) As List(Of Byte)
        Dim address As Integer = CInt(request(2)) << 8 Or request(3)
        Dim count As Integer = CInt(request(4)) << 8 Or request(5)
        Dim crc As Integer = Crc16(request.Take(request.Count - 2).ToList)
        Dim crcOk As Boolean = request(request.Count - 2) = (crc And &HFF) AndAlso request(request.Count - 1) = crc >> 8
        Console.Error.WriteLine("request: function {0}, address {1}, count {2}{3}", request(1), address, count, If(crcOk, "", ", bad CRC"))
        If Not crcOk OrElse request(0) <> 1 Then Return Nothing
        Dim fn As Byte = request(1)
        If (fn <> 3 AndAlso fn <> 16) OrElse Not InMap(address, count) Then
            Console.Error.WriteLine("  exception 2")
            Return New List(Of Byte) From {1, CByte(fn Or &H80), 2}
        End If
        If fn = 3 Then
            Dim data As New List(Of Byte) From {1, 3, CByte(2 * count)}
            For Each register As Integer In Registers.Skip(address).Take(count)
                data.Add(CByte(register >> 8))
                data.Add(CByte(register And &HFF))
            Next
            Return data
        End If
        For i As Integer = 0 To count - 1
            Registers(address + i) = CInt(request(7 + 2 * i)) << 8 Or request(8 + 2 * i)
        Next
        Return request.Take(6).ToList
    End Function

    ''' <summary>
    ''' Whether registers address to address + count - 1 all lie in one block of the register map.
    ''' </summary>
    Private Function InMap(address As Integer, count As Integer) As Boolean
        Dim blocks As New List(Of Integer()) From {New Integer() {0, 21}, New Integer() {100, 173}}
        For n As Integer = 1 To 4
            blocks.Add(New Integer() {n * 1000, n * 1000 + 10 + 5 * 72 - 1})
        Next
        Return count > 0 AndAlso blocks.Any(Function(b) address >= b(0) AndAlso address + count - 1 <= b(1))
    End Function

    Private Function Crc16(bytes As List(Of Byte)) As Integer
        Dim crc As Integer = &HFFFF
        For Each b As Byte In bytes
            crc = crc Xor b
            For bit As Integer = 1 To 8
                crc = If((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function

End Module
