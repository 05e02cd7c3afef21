''' <summary>
''' One HID report as the devices read and write it: byte 0 the report id (0), byte 1 the command,
''' bytes 2-5 the address or API id (32-bit little-endian), the payload from byte 6; 49 bytes.
''' The appenders fill the payload in sequence, little-endian. SetCmd and SetAddr start the next
''' sequence at byte 6 again but keep the bytes there, so a payload added before them is still
''' sent; Clear erases it. The readers read the payload of a reply.
''' </summary>
Public Class ReportBuf
    Public Const REPORT_LEN As Integer = 49
    Private Const PAYLOAD As Integer = 6

    Public buffer As Byte() = New Byte(REPORT_LEN - 1) {}
    Private pos As Integer = PAYLOAD

    Public Sub SetCmd(cmd As Byte)
        buffer(1) = cmd
        pos = PAYLOAD
    End Sub

    Public Sub SetAddr(addr As UInt32)
        buffer(2) = CByte(addr And &HFFUI)
        buffer(3) = CByte((addr >> 8) And &HFFUI)
        buffer(4) = CByte((addr >> 16) And &HFFUI)
        buffer(5) = CByte(addr >> 24)
        pos = PAYLOAD
    End Sub

    Public Function GetAddr() As UInt32
        Return BitConverter.ToUInt32(buffer, 2)
    End Function

    Public Sub Clear()
        Array.Clear(buffer, 0, buffer.Length)
        pos = PAYLOAD
    End Sub

    Public Sub AddByte(b As Byte)
        buffer(pos) = b
        pos += 1
    End Sub

    Public Sub AddU8(b As Byte)
        AddByte(b)
    End Sub

    Public Sub AddUShort(v As UInt16)
        AddByte(CByte(v And &HFFUS))
        AddByte(CByte(v >> 8))
    End Sub

    Public Sub AddU16(v As UInt16)
        AddUShort(v)
    End Sub

    Public Sub AddI16(v As Int16)
        AddUShort(CUShort(v And &HFFFF))
    End Sub

    Public Sub AddUlong(v As UInt32)
        AddUShort(CUShort(v And &HFFFFUI))
        AddUShort(CUShort(v >> 16))
    End Sub

    Public Sub Addlong(v As Int32)
        AddUlong(CUInt(v And &HFFFFFFFFL))
    End Sub

    Public Sub AddI32(v As Int32)
        Addlong(v)
    End Sub

    Public Function GetByte(i As Integer) As Byte
        Return buffer(PAYLOAD + i)
    End Function

    Public Function GetU16(offset As Integer) As UInt16
        Return BitConverter.ToUInt16(buffer, PAYLOAD + offset)
    End Function

    Public Function GetI16(offset As Integer) As Int16
        Return BitConverter.ToInt16(buffer, PAYLOAD + offset)
    End Function

    Public Function GetI32(offset As Integer) As Int32
        Return BitConverter.ToInt32(buffer, PAYLOAD + offset)
    End Function

    Public Function GetNLong(index As Integer) As Int32
        Return GetI32(index * 4)
    End Function

    Public Function GetNULong(index As Integer) As UInt32
        Return BitConverter.ToUInt32(buffer, PAYLOAD + index * 4)
    End Function

    ''' <summary>
    ''' ASCII text from the payload offset up to the first NUL or the end of the report.
    ''' </summary>
    Public Function GetText(offset As Integer) As String
        Dim s As New System.Text.StringBuilder
        For i As Integer = PAYLOAD + offset To buffer.Length - 1
            If buffer(i) = 0 Then Exit For
            s.Append(Chr(buffer(i)))
        Next
        Return s.ToString()
    End Function
End Class
