Imports System.IO

''' <summary>
''' A ground-station log (.gsl): what the GS sends over its serial line, decoded into records.
''' The bytes are a run of packets, each:
'''   '$' (0x24), packet type (0-30), sec (UInt16 little-endian, seconds since the log began),
'''   n (byte), then n times: field index (FIELD_IDX, byte), value (Int32 little-endian).
''' A packet joins the last record while its sec is the same and its type has not arrived in that
''' record yet; otherwise it starts a new record that carries the last one's fields forward as
''' copied (logInfo.CopyFrom). Bytes before a '$' are skipped; a packet cut short at the end
''' waits for the rest (Add) and is left out of the records until it arrives.
''' gps_date is ddmmyy and gps_time hhmmss, as a GPS receiver sends them.
''' </summary>
Public Class loglist
    Public Const PACK_SYNC As Byte = &H24
    Public logs As New List(Of logInfo)
    Private pending As Byte() = {}

    Public ReadOnly Property Size As Integer
        Get
            Return logs.Count
        End Get
    End Property

    Public Sub LoadFile(fname As String)
        logs.Clear()
        pending = New Byte() {}
        Add(File.ReadAllBytes(fname))
    End Sub

    ''' <summary>
    ''' Decodes the bytes that follow those added before.
    ''' </summary>
    Public Sub Add(data As Byte())
        Dim buf As Byte() = pending.Concat(data).ToArray()
        Dim p As Integer = 0
        Do
            While p < buf.Length AndAlso buf(p) <> PACK_SYNC
                p += 1
            End While
            If p + 5 > buf.Length OrElse p + 5 + buf(p + 4) * 5 > buf.Length Then Exit Do
            Dim pack As Byte = buf(p + 1)
            Dim sec As Integer = BitConverter.ToUInt16(buf, p + 2)
            Dim rec As logInfo = If(Size > 0, logs(Size - 1), Nothing)
            If rec Is Nothing OrElse rec.sec <> sec OrElse rec.IsPackReceived(pack) <> 0 Then
                rec = New logInfo
                If Size > 0 Then rec.CopyFrom(logs(Size - 1))
                rec.sec = sec
                logs.Add(rec)
            End If
            rec.packReceived = rec.packReceived Or rec.Bitmask(pack)
            For i As Integer = 0 To buf(p + 4) - 1
                Dim q As Integer = p + 5 + i * 5
                If buf(q) < FIELD_IDX.FIELD_COUNT Then rec.fields(buf(q)).Receive(BitConverter.ToInt32(buf, q + 1))
            Next
            p += 5 + buf(p + 4) * 5
        Loop
        pending = buf.Skip(p).ToArray()
    End Sub

    ''' <summary>
    ''' One row a record: sec, then every named field; a field not yet received is left empty.
    ''' </summary>
    Public Sub SaveCSV(fname As String)
        Dim cols = [Enum].GetValues(GetType(FIELD_IDX)).Cast(Of FIELD_IDX)().Where(Function(f) f <> FIELD_IDX.FIELD_COUNT).ToArray()
        Using w As New StreamWriter(fname)
            w.WriteLine("sec," & String.Join(",", cols))
            For Each r As logInfo In logs
                w.WriteLine(r.sec & "," & String.Join(",", cols.Select(Function(f) If(r.fields(f).IsValid(), r.fields(f).value.ToString(), ""))))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Navigation mode as the autopilot names it, with the waypoint number where it flies to one.
    ''' </summary>
    Public Function Direction(naviMode As Integer, wpnr As Integer) As String
        Dim names As String() = {"---", "CIRC", "HOLD", "WAYP", "ROUTE", "BASE", "RUNW", "LAND", "BASE", "ILS", "WAYP", "ROUTE"}
        If naviMode < 0 Or naviMode >= names.Length Then Return "---"
        If names(naviMode) = "WAYP" Or names(naviMode) = "ROUTE" Then Return names(naviMode) & " " & wpnr
        Return names(naviMode)
    End Function

    Public Function ApState(code As Integer) As String
        Select Case code
            Case 0, 1 : Return "OFF"
            Case 2 : Return "STAB"
            Case 3 : Return "AUTO"
            Case 4 : Return "Acro"
            Case Else : Return "----"
        End Select
    End Function

    ''' <summary>
    ''' Raw 1/10000 arc-minute as hemisphere, degrees and minutes: 31272000 gives N 52°07.2000'.
    ''' </summary>
    Public Function ll2tx(raw As Integer, isLon As Integer) As String
        Dim hemi As String = If(isLon, If(raw < 0, "W", "E"), If(raw < 0, "S", "N"))
        Dim a As Long = Math.Abs(CLng(raw))
        Return String.Format("{0} {1}{2}{3:00.0000}'", hemi, a \ 600000, ChrW(176), (a Mod 600000) / 10000)
    End Function

    ''' <summary>
    ''' A value in tenths: 126 gives "12.6".
    ''' </summary>
    Public Function Num01(raw As Integer) As String
        Return (raw / 10).ToString("0.0")
    End Function

    Public Function sec2hms(sec As Integer) As String
        Return String.Format("{0}:{1:00}:{2:00}", sec \ 3600, (sec \ 60) Mod 60, sec Mod 60)
    End Function

    Public Function tmYear(d As Integer) As Integer
        Return 2000 + d Mod 100
    End Function
    Public Function tmMonth(d As Integer) As Integer
        Return (d \ 100) Mod 100
    End Function
    Public Function tmDay(d As Integer) As Integer
        Return d \ 10000
    End Function
    Public Function tmHour(t As Integer) As Integer
        Return t \ 10000
    End Function
    Public Function tmMin(t As Integer) As Integer
        Return (t \ 100) Mod 100
    End Function
    Public Function tmSec(t As Integer) As Integer
        Return t Mod 100
    End Function
End Class
