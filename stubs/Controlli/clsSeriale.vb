' Stand-in for the serial class of the maker's library "Controlli", which cannot be had here:
' only the members that the wizard calls. Mono's SerialPort cannot open a pseudo terminal, so
' the line is set with stty and the port is opened as a file stream, which works on a real
' port as well.

Public Class clsSeriale
    Private mStream As FileStream
    Private mPort As String
    Private mSettings As String

    Public Function Get_Serial() As String()
        Return SerialPort.GetPortNames()
    End Function

    ''' <summary>
    ''' Opens the port, reopening it when it is already open. A read returns nothing after
    ''' timeout milliseconds (tenths of a second at least) of silence on the line. Handshake is
    ''' left off.
    ''' </summary>
    Public Sub Serial_Open(ByVal port As String, ByVal baud As Integer, ByVal parity As Parity, ByVal dataBits As Integer, ByVal stopBits As StopBits, ByVal timeout As Integer, ByVal handshake As Handshake)
        Dim par As String = "-parenb"
        If parity = Parity.Even Then par = "parenb -parodd"
        If parity = Parity.Odd Then par = "parenb parodd"
        Dim stp As String = If(stopBits = StopBits.Two, "cstopb", "-cstopb")
        mPort = port
        mSettings = String.Format("{0} cs{1} {2} {3} raw -echo min 0 time {4}", baud, dataBits, par, stp, Math.Max(1, timeout \ 100))
        Reopen()
    End Sub

    Public Function Serial_isOpen() As Boolean
        Return mStream IsNot Nothing
    End Function

    Public Sub Serial_Close()
        If mStream IsNot Nothing Then mStream.Close()
        mStream = Nothing
    End Sub

    ''' <summary>
    ''' Opens the port with the settings of the last Serial_Open. A pseudo terminal refuses
    ''' parity, which it has no use for, and takes the other settings.
    ''' </summary>
    Friend Sub Reopen()
        Serial_Close()
        Process.Start(New ProcessStartInfo("stty", "-F " & mPort & " " & mSettings) With {.UseShellExecute = False, .RedirectStandardError = True}).WaitForExit()
        mStream = New FileStream(mPort, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
    End Sub

    Friend Sub Write(ByVal data() As Byte)
        If mStream Is Nothing Then Reopen()
        mStream.Write(data, 0, data.Length)
        mStream.Flush()
    End Sub

    ''' <summary>
    ''' Returns the bytes that arrived, none after the line has been silent for the timeout.
    ''' </summary>
    Friend Function Read(ByVal buffer() As Byte, ByVal offset As Integer) As Integer
        Return mStream.Read(buffer, offset, buffer.Length - offset)
    End Function
End Class
