''' <summary>
''' The device stand-in behind /dev/ttyUSB0, started as the README starts it, with its command
''' line (address, then NUMBER=VALUE presets).
''' </summary>
Friend Class Device
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB0"
    Private ReadOnly socat As Process
    Private ReadOnly address As Integer = 1

    Public Sub New(ParamArray args() As String)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe")
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " ""EXEC:'mono " & exe & " " & String.Join(" ", args) & "'""") With {.UseShellExecute = False})
        address = args.Where(Function(a) Not a.Contains("=")).Select(Function(a) CInt(a)).DefaultIfEmpty(1).First()
        Dim limit As Date = Now.AddSeconds(20)
        Do
            Thread.Sleep(100)
            Try
                If Registers(0, 1).Length = 1 Then Exit Do
            Catch ex As IOException
            End Try
            If Now > limit Then
                Dispose()
                Throw New TimeoutException("the device stand-in does not answer")
            End If
        Loop
    End Sub

    ''' <summary>
    ''' The values that the stand-in holds, read through the Modbus master.
    ''' </summary>
    Public Function Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
        Dim com As New Controlli.clsSeriale()
        Dim rtu As New Controlli.clsModbus() With {.Address = address, .nRetry = 2, .Timeout = 500}
        com.Serial_Open(Port, 19200, Parity.None, 8, StopBits.One, 100, Handshake.None)
        rtu.Modbus_setSerial(com)
        Try
            Return rtu.Read_Holding_Registers(start, count)
        Finally
            com.Serial_Close()
        End Try
    End Function

    ''' <summary>
    ''' The settings of the line as the program left them (stty -a).
    ''' </summary>
    Public Function LineSettings() As String
        Dim stty As Process = Process.Start(New ProcessStartInfo("stty", "-a -F " & Port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return stty.StandardOutput.ReadToEnd()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", socat.Id.ToString()).WaitForExit()
        socat.WaitForExit()
    End Sub
End Class
