' Stand-in for the three-output analog module, which cannot be had here: a Modbus RTU slave
' holding a table of 16-bit holding registers. It reads request frames on standard input and
' answers on standard output, so that socat puts it behind a pseudo serial port:
'   socat pty,raw,echo=0,link=/dev/ttyUSB0 EXEC:'mono DeviceStandIn.exe [ADDRESS] [NUMBER=VALUE ...]'
' ADDRESS is its Modbus address (1 when left out); NUMBER=VALUE presets a register.
Module DeviceStandIn

    Private ReadOnly registers(99) As Integer
    Private address As Integer = 1

    Sub Main(ByVal args() As String)
        For Each a As String In args.Where(Function(x) Not x.Contains("="))
            address = CInt(a)
        Next
        ' What the program reads from a freshly powered module.
        registers(0) = 15 * 256                 ' identity
        registers(1) = 5 * 256 + address        ' baud index (19200) and address
        registers(2) = 50                       ' communication timeout, tenths of a second
        registers(3) = 0                        ' no options; bit &H1000 clear: just reset
        registers(9) = &H200                    ' output 2 voltage, outputs 1 and 3 current
        registers(10) = 800                     ' firmware
        For i As Integer = 0 To 2
            registers(11 + 2 * i) = 0           ' voltage scale 0 - 10 V, thousandths
            registers(12 + 2 * i) = 10000
            registers(17 + 2 * i) = 4000        ' current scale 4 - 20 mA, thousandths
            registers(18 + 2 * i) = 20000
        Next
        registers(68) = 400                     ' safe values, hundredths: 4 mA, 0 V, 4 mA
        registers(69) = 0
        registers(70) = 400
        For Each a As String In args.Where(Function(x) x.Contains("="))
            registers(CInt(a.Split("="c)(0))) = CInt(a.Split("="c)(1))
        Next

        Dim input As IO.Stream = Console.OpenStandardInput()
        Dim output As IO.Stream = Console.OpenStandardOutput()
        Dim buf(511) As Byte
        Dim n As Integer = 0
        Do
            Dim r As Integer = input.Read(buf, n, buf.Length - n)
            If r = 0 Then Exit Do
            n += r
            Dim length As Integer = FrameLength(buf, n)
            While length > 0 AndAlso n >= length
                Dim reply() As Byte = Answer(buf, length)
                If reply IsNot Nothing Then
                    output.Write(reply, 0, reply.Length)
                    output.Flush()
                End If
                Array.Copy(buf, length, buf, 0, n - length)
                n -= length
                length = FrameLength(buf, n)
            End While
            ' A function code it does not know leaves no way to find the frame's end: dropped.
            If length < 0 Then n = 0
        Loop
    End Sub

    ''' <summary>
    ''' The length of the request that starts the buffer, 0 while too little has arrived to
    ''' tell, -1 for a function code it does not answer.
    ''' </summary>
    Private Function FrameLength(ByVal buf() As Byte, ByVal n As Integer) As Integer
        If n < 2 Then Return 0
        Select Case buf(1)
            Case 3, 6
                Return 8
            Case 16
                Return If(n < 7, 0, 9 + buf(6))
            Case Else
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' The reply to a request, or Nothing for a bad CRC or another address.
    ''' </summary>
    Private Function Answer(ByVal frame() As Byte, ByVal length As Integer) As Byte()
        If Not CrcOk(frame, length) OrElse frame(0) <> address Then Return Nothing
        Dim fc As Byte = frame(1)
        Dim first As Integer = frame(2) * 256 + frame(3)
        Dim count As Integer = If(fc = 6, 1, frame(4) * 256 + frame(5))
        If count < 1 OrElse first + count > registers.Length Then
            Return WithCrc(New Byte() {CByte(address), CByte(fc Or &H80), 2})
        End If
        Select Case fc
            Case 3
                Dim reply As New List(Of Byte) From {CByte(address), 3, CByte(2 * count)}
                For i As Integer = first To first + count - 1
                    reply.Add(CByte(registers(i) >> 8))
                    reply.Add(CByte(registers(i) And &HFF))
                Next
                Return WithCrc(reply.ToArray())
            Case 6
                registers(first) = frame(4) * 256 + frame(5)
            Case Else
                For i As Integer = 0 To count - 1
                    registers(first + i) = frame(7 + 2 * i) * 256 + frame(8 + 2 * i)
                Next
        End Select
        Return WithCrc(frame.Take(6).ToArray())
    End Function

End Module
