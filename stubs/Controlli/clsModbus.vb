' Stand-in for the Modbus RTU master of the maker's library "Controlli", which cannot be had
' here: only the members that the wizard calls.

Public Class clsModbus
    Public Address As Integer = 1
    ''' <summary>
    ''' How many times a request is sent before it counts as unanswered.
    ''' </summary>
    Public nRetry As Integer = 1
    ''' <summary>
    ''' Milliseconds that each try waits for its reply.
    ''' </summary>
    Public Timeout As Integer = 1000
    Private mCom As clsSeriale

    Public Sub Modbus_setSerial(ByVal com As clsSeriale)
        mCom = com
    End Sub

    ''' <summary>
    ''' Function code 3: the values of count registers from start, or an empty array.
    ''' </summary>
    Public Function Read_Holding_Registers(ByVal start As Integer, ByVal count As Integer) As Integer()
        Dim reply() As Byte = Request(New Byte() {CByte(Address), 3, Hi(start), Lo(start), Hi(count), Lo(count)}, 5 + 2 * count)
        If reply.Length = 0 OrElse reply(2) <> 2 * count Then Return New Integer() {}
        Dim values(count - 1) As Integer
        For i As Integer = 0 To count - 1
            values(i) = reply(3 + 2 * i) * 256 + reply(4 + 2 * i)
        Next
        Return values
    End Function

    ''' <summary>
    ''' Function code 6: the reply frame, or an empty array.
    ''' </summary>
    Public Function Write_Single_Register(ByVal register As Integer, ByVal value As Integer) As Byte()
        Return Request(New Byte() {CByte(Address), 6, Hi(register), Lo(register), Hi(value), Lo(value)}, 8)
    End Function

    ''' <summary>
    ''' Function code 16: the reply frame, or an empty array.
    ''' </summary>
    Public Function Write_Multiple_Register(ByVal start As Integer, ByVal count As Integer, ByVal values() As Integer) As Byte()
        Dim pdu As New List(Of Byte) From {CByte(Address), 16, Hi(start), Lo(start), Hi(count), Lo(count), CByte(2 * count)}
        For i As Integer = 0 To count - 1
            pdu.Add(Hi(values(i)))
            pdu.Add(Lo(values(i)))
        Next
        Return Request(pdu.ToArray(), 8)
    End Function

    ''' <summary>
    ''' Sends the request up to nRetry times and returns the first valid reply: from Address, with
    ''' the request's function code and a good CRC. An exception reply, or none within Timeout,
    ''' gives an empty array. A closed port is opened again with its last settings.
    ''' </summary>
    Private Function Request(ByVal pdu() As Byte, ByVal replyLength As Integer) As Byte()
        Dim frame() As Byte = WithCrc(pdu)
        For attempt As Integer = 1 To Math.Max(1, nRetry)
            Try
                mCom.Write(frame)
                Dim buf(replyLength + 255) As Byte
                Dim n As Integer = 0
                Dim expected As Integer = replyLength
                Dim clock As Stopwatch = Stopwatch.StartNew()
                While n < expected AndAlso clock.ElapsedMilliseconds < Timeout
                    n += mCom.Read(buf, n)
                    If n >= 2 AndAlso buf(1) = (pdu(1) Or &H80) Then expected = 5
                End While
                If n >= expected AndAlso buf(0) = pdu(0) AndAlso CrcOk(buf, expected) Then
                    If buf(1) <> pdu(1) Then Return New Byte() {}
                    Dim reply(expected - 1) As Byte
                    Array.Copy(buf, reply, expected)
                    Return reply
                End If
            Catch ex As IOException
            End Try
        Next
        Return New Byte() {}
    End Function

    Private Shared Function Hi(ByVal v As Integer) As Byte
        Return CByte((v >> 8) And &HFF)
    End Function

    Private Shared Function Lo(ByVal v As Integer) As Byte
        Return CByte(v And &HFF)
    End Function
End Class
