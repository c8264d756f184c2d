''' <summary>
''' Modbus RTU CRC-16 (polynomial &amp;HA001, start &amp;HFFFF), sent low byte first.
''' </summary>
Friend Module Crc16
    Friend Function Crc(ByVal data() As Byte, ByVal length As Integer) As Integer
        Dim c As Integer = &HFFFF
        For i As Integer = 0 To length - 1
            c = c Xor data(i)
            For b As Integer = 1 To 8
                If (c And 1) <> 0 Then c = (c >> 1) Xor &HA001 Else c = c >> 1
            Next
        Next
        Return c
    End Function

    ''' <summary>
    ''' The frame with its CRC appended.
    ''' </summary>
    Friend Function WithCrc(ByVal data() As Byte) As Byte()
        Dim frame(data.Length + 1) As Byte
        Array.Copy(data, frame, data.Length)
        Dim c As Integer = Crc(data, data.Length)
        frame(data.Length) = CByte(c And &HFF)
        frame(data.Length + 1) = CByte(c >> 8)
        Return frame
    End Function

    ''' <summary>
    ''' True when the last two of length bytes are the CRC of those before.
    ''' </summary>
    Friend Function CrcOk(ByVal frame() As Byte, ByVal length As Integer) As Boolean
        If length < 4 Then Return False
        Dim c As Integer = Crc(frame, length - 2)
        Return frame(length - 2) = (c And &HFF) AndAlso frame(length - 1) = (c >> 8)
    End Function
End Module
