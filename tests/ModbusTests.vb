''' <summary>
''' The rules of the Modbus master that every job rests on: the stand-in answers as a module does,
''' and a pseudo serial line whose far end the test plays gives the replies that it never sends.
''' </summary>
Public Class ModbusTests

    ''' <summary>
    ''' Opens the port at 19200 baud, no parity, 8 data bits, one stop bit, with a master at address
    ''' 1; the port is left open for the rest of the test.
    ''' </summary>
    Private Shared Function Master(ByVal port As String, ByVal retries As Integer) As clsModbus
        Dim com As New clsSeriale()
        com.Serial_Open(port, 19200, Parity.None, 8, StopBits.One, 100, Handshake.None)
        Dim rtu As New clsModbus() With {.Address = 1, .nRetry = retries, .Timeout = 300}
        rtu.Modbus_setSerial(com)
        Return rtu
    End Function

    ''' <summary>
    ''' Runs the test with a line whose master end is a and whose far end, b, it gets as a stream.
    ''' </summary>
    Private Shared Sub WithLine(ByVal test As Action(Of clsModbus, FileStream))
        ' Two fixed temp paths that socat turns into links to the two ends of one pseudo terminal
        ' pair.
        Dim a As String = Path.Combine(Path.GetTempPath(), "easyz3ao-a"), b As String = Path.Combine(Path.GetTempPath(), "easyz3ao-b")
        Using socat As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & a & " pty,raw,echo=0,link=" & b) With {.UseShellExecute = False})
            ' Waits for socat to create both links before either is opened.
            While Not (File.Exists(a) AndAlso File.Exists(b))
                Thread.Sleep(50)
            End While
            Try
                Dim rtu As clsModbus = Master(a, 1)
                ' With min 0 time 1 a read on the far end returns after 0.1 s without data, which
                ' ends the loop that drains what the master sent.
                Process.Start("stty", "-F " & b & " raw -echo min 0 time 1").WaitForExit()
                ' A buffer size of 1 so each reply the test writes reaches the line when flushed.
                Using far As New FileStream(b, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
                    test(rtu, far)
                End Using
            Finally
                ' socat is killed and awaited so the links are gone before the next test uses the
                ' same paths.
                Process.Start("kill", socat.Id.ToString()).WaitForExit()
                socat.WaitForExit()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AReplyWithABadCrcOrFromAnotherAddressIsRefused()
        WithLine(Sub(rtu, far)
                     ' Reply to reading one register: address 1, function 3, byte count 2, value
                     ' 0x0F00, followed by the CRC bytes.
                     Dim good() As Byte = WithCrc(New Byte() {1, 3, 2, &HF, 0})
                     Dim badCrc() As Byte = good.ToArray()
                     ' Flips the low bit of the last CRC byte.
                     badCrc(6) = badCrc(6) Xor CByte(1)
                     ' Each reply is queued before the request; with one try, the bad CRC and the
                     ' one from address 2 must give an empty result, and only the good one gives
                     ' 0x0F00.
                     For Each reply In {badCrc, WithCrc(New Byte() {2, 3, 2, &HF, 0}), good}
                         far.Write(reply, 0, reply.Length)
                         far.Flush()
                         Dim values() As Integer = rtu.Read_Holding_Registers(0, 1)
                         Assert.Equal(If(reply Is good, {&HF00}, New Integer() {}), values)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub NoReplyGivesAnEmptyResultAfterNRetryTries()
        WithLine(Sub(rtu, far)
                     rtu.nRetry = 3
                     Dim clock As Stopwatch = Stopwatch.StartNew()
                     ' Nothing is written on the far end, so every try times out.
                     Assert.Empty(rtu.Write_Single_Register(4, 100))
                     ' Three tries with a timeout of 300 take at least 900 ms.
                     Assert.InRange(clock.ElapsedMilliseconds, 900, 3000)
                     Dim sent(99) As Byte
                     Dim n As Integer = 0, r As Integer
                     Do
                         r = far.Read(sent, n, sent.Length - n)
                         n += r
                     Loop While r > 0
                     ' Each try sends an 8-byte request (address, function, register, value, CRC),
                     ' so three tries leave 24 bytes.
                     Assert.Equal(3 * 8, n)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AnExceptionReplyGivesAnEmptyResult()
        Using d As New Device("1")
            Dim rtu As clsModbus = Master(Device.Port, 1)
            Assert.Empty(rtu.Read_Holding_Registers(99, 2))
            Assert.Empty(rtu.Write_Multiple_Register(100, 1, {5}))
            ' A write within range returns the 8-byte reply: address, function, start, count, CRC.
            Assert.Equal(8, rtu.Write_Multiple_Register(98, 2, {5, 6}).Length)
            Assert.Equal({5, 6}, rtu.Read_Holding_Registers(98, 2))
        End Using
    End Sub

End Class
