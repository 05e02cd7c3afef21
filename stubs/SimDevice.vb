' Stand-in for the USB devices and their Windows driver: one simulated device per name (OSD, AP,
' GS) that answers the program's HID report protocol from state it keeps in memory.
'
' A handle from FileIO.CreateFile is a real file handle of a temporary file, so HID_connector's own
' FileStream writes its output reports there; the device reads and answers them, in order, before
' each input report is fetched (Hid.GetInputReportViaControlTransfer) and whenever a caller asks
' for the device (SimDevice.Device). Reports: byte 1 command, bytes 2-5 address or API id
' (little-endian), payload from byte 6, 49 bytes.
'
' The API store (Words) holds for each API id the payload last written to it, by the program
' (command 77) or by the world around the device (SetWords / SetBytes: sensor readings, radio
' channels, graph blocks), and an API read (command 9) returns it. A few ids act instead of being
' stored (Read / Write below); more ids are added there.
Public Class SimDevice
    Public Const REPORT_LEN As Integer = 49
    Public Shared ReadOnly HidGuid As New Guid("4d1e55b2-f16f-11cf-88cb-001111000030")

    ''' <summary>
    ''' The names of the devices plugged in; tests may change it (all three by default).
    ''' </summary>
    Public Shared ReadOnly Connected As New List(Of String) From {"OSD", "AP", "GS"}

    Private Shared ReadOnly gate As New Object
    Private Shared ReadOnly devices As New Dictionary(Of String, SimDevice)
    Private Shared ReadOnly openHandles As New List(Of OpenHandle)

    ''' <summary>One open handle: the program's end and the device's reading end of its file.</summary>
    Private Class OpenHandle
        Public dev As SimDevice
        Public host As IO.FileStream
        Public reader As IO.FileStream
    End Class

    Public Const SERIAL_ADDR As UInt32 = &H8007800UI
    Public Const UID_ADDR As UInt32 = &H1FFFF7E8UI
    Public Const FLASH_START As UInt32 = &H8000000UI
    Public Const FLASH_END As UInt32 = &H8080000UI
    Public Const SETTINGS As Integer = 768

    Public ReadOnly Name As String
    Public ReadOnly VendorID As Integer = HID_connector.VENDOR_ID
    Public ReadOnly ProductID As Integer
    Public ReadOnly BootVersion As Byte() = {1, 2}
    Public HWVersion As Byte
    ''' <summary>Flash and system memory by address; a byte never written reads &HFF.</summary>
    Public ReadOnly Memory As New Dictionary(Of UInt32, Byte)
    Public ReadOnly Words As New Dictionary(Of UInt32, Byte())
    Public ReadOnly SettingValue(SETTINGS - 1) As UInt32
    Public ReadOnly SettingUsed(SETTINGS - 1) As Boolean
    ''' <summary>Strings written through API 61, at their offsets: id, length, text.</summary>
    Public ReadOnly StringArea(1023) As Byte
    ''' <summary>The OSD's ten route slots as Mission writes them (Mission.ROUTE_API); Nothing is empty.</summary>
    Public ReadOnly Routes(9) As MissionRoute
    Public Programming As Boolean
    ''' <summary>The GS's logs, name and bytes (.gsl layout), reached through GsLogImport's API ids.</summary>
    Public ReadOnly Logs As New List(Of KeyValuePair(Of String, Byte()))
    Private logSel, logPos As Integer
    Public Restarts As Integer
    Private checksum As ULong
    Private ReadOnly reply(REPORT_LEN - 1) As Byte

    Private Sub New(name As String, product As Integer, firmware As String, hw As Byte, serial As UInt32)
        Me.Name = name
        ProductID = product
        HWVersion = hw
        Words(1) = System.Text.Encoding.ASCII.GetBytes(firmware & Chr(0))
        PutWord(SERIAL_ADDR, serial)
        For i As UInt32 = 0 To 2
            PutWord(UID_ADDR + i * 4UI, CUInt(product) * &H10001UI Xor (&H3F2A0000UI >> CInt(i * 3)))
        Next
    End Sub

    Private Shared Function Create(name As String) As SimDevice
        Select Case name
            Case "OSD" : Return New SimDevice(name, HID_connector.PRODUCT_ID_OSD, "2.33", 3, 10021)
            Case "AP"
                Dim ap As New SimDevice(name, HID_connector.PRODUCT_ID_AP, "2.40", 4, 10022)
                ap.SetWords(2, 2)           ' model A
                Return ap
            Case "GS"
                Dim gs As New SimDevice(name, HID_connector.PRODUCT_ID_GS, "2.40", 2, 10023)
                For n As Integer = 1 To 3       ' a few logs: n * 20 s flown east from 52.2N 21E
                    gs.Logs.Add(New KeyValuePair(Of String, Byte())("LOG0" & n, Enumerable.Range(0, n * 20).SelectMany(Function(t) GslPacket(t, 12600000 + t * 100, 31320000, 100 + t)).ToArray()))
                Next
                Return gs
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The device of that name, with every report written to it so far answered.
    ''' </summary>
    Public Shared Function Device(name As String) As SimDevice
        SyncLock gate
            Dim dev As SimDevice = Nothing
            If Not devices.TryGetValue(name, dev) Then
                dev = Create(name)
                If dev Is Nothing Then Return Nothing
                devices(name) = dev
            End If
            Answer(dev)
            Return dev
        End SyncLock
    End Function

    ''' <summary>Forgets the state of every device: the next use finds them as new.</summary>
    Public Shared Sub Reset()
        SyncLock gate
            devices.Clear()
        End SyncLock
    End Sub

    Public Shared Function PathOf(name As String) As String
        Dim dev As SimDevice = Device(name)
        Return String.Format("\\?\hid#vid_{0:x4}&pid_{1:x4}#{2}#{{{3}}}", dev.VendorID, dev.ProductID, name.ToLower(), HidGuid)
    End Function

    Public Shared Function AttachedPaths() As List(Of String)
        Dim paths As New List(Of String)
        SyncLock gate
            For Each n As String In Connected
                paths.Add(PathOf(n))
            Next
        End SyncLock
        Return paths
    End Function

    ''' <summary>
    ''' Opens the plugged-in device of the path: a handle of a new temporary file, which is unlinked
    ''' at once and stays open at both ends. Any other path gives an invalid handle.
    ''' </summary>
    Public Shared Function Open(path As String) As Microsoft.Win32.SafeHandles.SafeFileHandle
        SyncLock gate
            For Each n As String In Connected
                If String.Compare(PathOf(n), path, True) = 0 Then
                    Dim tmp As String = IO.Path.GetTempFileName()
                    Dim h As New OpenHandle With {.dev = Device(n)}
                    h.host = New IO.FileStream(tmp, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                    h.reader = New IO.FileStream(tmp, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, 8)
                    IO.File.Delete(tmp)
                    Purge()
                    openHandles.Add(h)
                    Return h.host.SafeFileHandle
                End If
            Next
        End SyncLock
        Return New Microsoft.Win32.SafeHandles.SafeFileHandle(New IntPtr(-1), True)
    End Function

    ''' <summary>The plugged-in device behind an open handle, or Nothing.</summary>
    Public Shared Function Behind(handle As Microsoft.Win32.SafeHandles.SafeFileHandle) As SimDevice
        If handle Is Nothing OrElse handle.IsInvalid OrElse handle.IsClosed Then Return Nothing
        SyncLock gate
            For Each h As OpenHandle In openHandles
                If h.host.SafeFileHandle Is handle Then
                    If Not Connected.Contains(h.dev.Name) Then Return Nothing
                    Answer(h.dev)
                    Return h.dev
                End If
            Next
        End SyncLock
        Return Nothing
    End Function

    Public Shared Function GetReply(handle As Microsoft.Win32.SafeHandles.SafeFileHandle, ByRef buf As Byte()) As Boolean
        SyncLock gate
            Dim dev As SimDevice = Behind(handle)
            If dev Is Nothing Then Return False
            Array.Copy(dev.reply, buf, Math.Min(buf.Length, REPORT_LEN))
            Return True
        End SyncLock
    End Function

    ''' <summary>Answers, in order, the reports written to the device's openHandles.</summary>
    Private Shared Sub Answer(dev As SimDevice)
        Dim r(REPORT_LEN - 1) As Byte
        For Each h As OpenHandle In openHandles
            If h.dev IsNot dev Then Continue For
            Do While h.reader.Length - h.reader.Position >= REPORT_LEN
                h.reader.Read(r, 0, REPORT_LEN)
                dev.Process(r)
            Loop
        Next
    End Sub

    ''' <summary>Drops the openHandles the program has closed, once their reports are answered.</summary>
    Private Shared Sub Purge()
        For Each h As OpenHandle In openHandles.ToArray()
            If h.host.SafeFileHandle.IsClosed Then
                Answer(h.dev)
                h.reader.Dispose()
                Try
                    h.host.Dispose()
                Catch
                End Try
                GC.SuppressFinalize(h.host)
                openHandles.Remove(h)
            End If
        Next
    End Sub

    '------------------------------------------------------------------------------------------
    ' The device's side of the protocol
    '------------------------------------------------------------------------------------------

    Private Sub Process(r As Byte())
        Dim addr As UInt32 = BitConverter.ToUInt32(r, 2)
        Dim payload(REPORT_LEN - 7) As Byte
        Array.Copy(r, 6, payload, 0, payload.Length)
        Array.Clear(reply, 0, REPORT_LEN)
        reply(1) = r(1)
        Array.Copy(r, 2, reply, 2, 4)
        Select Case r(1)
            Case 2      ' read a 32-bit word
                PutReply(0, GetWord(addr))
            Case 6      ' enter programming
                Programming = True
                checksum = 0
                reply(6) = &H21
            Case 8      ' old settings read: value, then the valid marker
                If addr < SETTINGS Then
                    PutReply(0, SettingValue(addr))
                    If SettingUsed(addr) Then PutReply(1, &H5A5A5A5AUI)
                    PutName(addr)
                End If
            Case 9      ' API read
                Dim v As Byte() = Read(addr)
                Array.Copy(v, 0, reply, 6, Math.Min(v.Length, REPORT_LEN - 6))
            Case 11     ' boot version
                reply(6) = BootVersion(0)
                reply(7) = BootVersion(1)
            Case 12     ' hardware version
                reply(6) = HWVersion
            Case 70     ' run
                Programming = False
            Case 71     ' finish programming: the status report
                Status()
            Case 73     ' write flash: address, length, 0, data; the status sums what was written
                For i As Integer = 0 To r(6) - 1
                    If addr + i < FLASH_START Or addr + i >= FLASH_END Then Continue For
                    Memory(addr + CUInt(i)) = r(8 + i)
                    If (i And 1) = 0 Then checksum += r(8 + i) Else checksum += CUInt(r(8 + i)) * 256UI
                Next
                Status()
            Case 75     ' prepare (erase) the language area up to the end of flash
                For Each a As UInt32 In Memory.Keys.ToArray()
                    If a >= addr And a < FLASH_END Then Memory.Remove(a)
                Next
            Case 77     ' API write
                Write(addr, payload)
            Case 79     ' write the serial number
                PutWord(addr, BitConverter.ToUInt32(r, 6))
        End Select
    End Sub

    Private Sub Status()
        BitConverter.GetBytes(CUInt(checksum And &HFFFFFFFFUL)).CopyTo(reply, 2)
        reply(6) = 0
    End Sub

    Private Function Read(id As UInt32) As Byte()
        If Name = "AP" And id = UDPDevice.REQUEST.LONGs1 Then Return Autopilot()
        ' Settings by API (6000 probe, 6000+i) come with firmware above 2.37, as BackupSet tells.
        If id >= 6000 And id < 6000 + SETTINGS And Val(System.Text.Encoding.ASCII.GetString(Words(1))) > 2.37 Then
            Dim i As UInt32 = id - 6000UI
            Dim v(REPORT_LEN - 7) As Byte
            If i = 0 Then       ' the probe
                BitConverter.GetBytes(3UI).CopyTo(v, 4)
                BitConverter.GetBytes(&H1234ABCDUI).CopyTo(v, 8)
            Else                ' echo of i, used flag, value, name
                BitConverter.GetBytes(i).CopyTo(v, 0)
                BitConverter.GetBytes(If(SettingUsed(i), 1UI, 0UI)).CopyTo(v, 4)
                BitConverter.GetBytes(SettingValue(i)).CopyTo(v, 8)
                System.Text.Encoding.ASCII.GetBytes(SettingName(i)).CopyTo(v, 12)
            End If
            Return v
        End If
        If id = API_LOG_INFO Then Return BitConverter.GetBytes(Logs.Count).Concat(BitConverter.GetBytes(If(logSel < Logs.Count, Logs(logSel).Value.Length, 0))).ToArray()
        If id = API_LOG_NAME Then Return System.Text.Encoding.ASCII.GetBytes(Logs(logSel).Key & Chr(0))
        If id = API_LOG_DATA Then
            logPos += 40
            Return Logs(logSel).Value.Skip(logPos - 40).Take(40).ToArray()
        End If
        Dim w As Byte() = Nothing
        If Words.TryGetValue(id, w) Then Return w
        Return New Byte() {}
    End Function

    Private Sub Write(id As UInt32, payload As Byte())
        Dim w0 As UInt32 = BitConverter.ToUInt32(payload, 0)
        Dim w1 As UInt32 = BitConverter.ToUInt32(payload, 4)
        Select Case id
            Case 61     ' string: offset, then id, length and text stored at the offset
                Dim offset As Integer = BitConverter.ToUInt16(payload, 0)
                Dim n As Integer = Math.Min(payload(3) + 2, payload.Length - 2)
                Array.Copy(payload, 2, StringArea, offset, Math.Min(n, StringArea.Length - offset))
            Case 900    ' set one setting
                If w0 < SETTINGS Then
                    SettingValue(w0) = w1
                    SettingUsed(w0) = True
                End If
            Case 998    ' clear all settings
                If w0 = &H55AAAA55UI Then
                    Array.Clear(SettingValue, 0, SETTINGS)
                    Array.Clear(SettingUsed, 0, SETTINGS)
                End If
            Case API_LOG_SELECT
                logSel = CInt(w0)
                logPos = CInt(w1)
            Case API_LOG_DELETE
                Logs.RemoveAt(CInt(w0))
            Case 999    ' restart
                If w0 = &H5555AAAAUI Then
                    Restarts += 1
                    Programming = False
                End If
            Case Mission.ROUTE_API  ' slot w0, part w1: 0 the header (vertex count, altitude, name), else 4 vertices
                Dim n As Integer = BitConverter.ToInt32(payload, 8)     ' the header's vertex count
                If w1 = 0 Then
                    Routes(w0) = If(n = 0, Nothing, New MissionRoute With {.alt = BitConverter.ToInt32(payload, 12), .name = System.Text.Encoding.ASCII.GetString(payload, 16, 27).Split(Chr(0))(0), .points = New List(Of Point)(New Point(n - 1) {})})
                Else
                    For k As Integer = 0 To 3
                        If (w1 - 1) * 4 + k < Routes(w0).points.Count Then Routes(w0).points((w1 - 1) * 4 + k) = New Point(BitConverter.ToInt32(payload, 8 + k * 8), BitConverter.ToInt32(payload, 12 + k * 8))
                    Next
                End If
            Case Else
                Words(id) = CType(payload.Clone(), Byte())
                ' The simulator's flight state (SymulatorUDP.SendToAutopilot): status bit 2 stores
                ' the base, at the position it carries.
                If id = UDPDevice.REQUEST.LONGs0 AndAlso (payload(37) And 2) <> 0 Then Base = {BitConverter.ToInt32(payload, 18), BitConverter.ToInt32(payload, 22)}
        End Select
    End Sub

    ''' <summary>The AP's base (longitude, latitude in 1e-7 degrees) once the simulator stored it.</summary>
    Public Base As Int32()

    ''' <summary>
    ''' The AP's answer to the simulator (UDPDevice.REQUEST.LONGs1), from the flight state last
    ''' written (LONGs0): it levels the wings and the nose (mode STAB) or, once a base is stored,
    ''' banks towards it (mode AUTO, navigation BASE), at half throttle. Words: mode, aileron pair,
    ''' elevator, rudder, four throttle pairs (us), course difference to the base (degrees).
    ''' </summary>
    Private Function Autopilot() As Byte()
        Dim s As Byte() = Nothing
        If Not Words.TryGetValue(UDPDevice.REQUEST.LONGs0, s) Then s = New Byte(REPORT_LEN - 7) {}
        Dim diff As Integer = 0
        If Base IsNot Nothing Then
            Dim north As Double = Base(1) - BitConverter.ToInt32(s, 22)
            Dim east As Double = (Base(0) - BitConverter.ToInt32(s, 18)) * Math.Cos(Base(1) / 10000000.0 * Math.PI / 180)
            diff = CInt((Math.Atan2(east, north) * 180 / Math.PI - BitConverter.ToUInt16(s, 26) / 100.0 + 540) Mod 360) - 180
        End If
        ' 10 us a degree off the target attitude: bank up to 30 degrees towards the base.
        Dim ail As Integer = CInt(Math.Max(1000, Math.Min(2000, 1500 + 10 * (Math.Max(-30, Math.Min(30, diff)) - BitConverter.ToInt16(s, 14) / 100.0))))
        Dim elev As Integer = CInt(Math.Max(1000, Math.Min(2000, 1500 - 10 * BitConverter.ToInt16(s, 12) / 100.0)))
        Dim thr As Integer = 1500 Or (1500 << 16)
        Dim v(REPORT_LEN - 7) As Byte
        Dim w As Int32() = {If(Base Is Nothing, 2, 3 Or (5 << 16)), ail Or (ail << 16), elev, 1500, thr, thr, thr, thr, diff And &HFFFF}
        For i As Integer = 0 To w.Length - 1
            BitConverter.GetBytes(w(i)).CopyTo(v, i * 4)
        Next
        Return v
    End Function

    ''' <summary>One .gsl packet (type 1) with position and altitude.</summary>
    Private Shared Function GslPacket(sec As Integer, lon As Integer, lat As Integer, alt As Integer) As Byte()
        Return {CByte(&H24), CByte(1)}.Concat(BitConverter.GetBytes(CUShort(sec))).Concat({CByte(3), CByte(0)}).Concat(BitConverter.GetBytes(lon)).Concat({CByte(1)}).Concat(BitConverter.GetBytes(lat)).Concat({CByte(2)}).Concat(BitConverter.GetBytes(alt)).ToArray()
    End Function

    Public Shared Function SettingName(i As UInt32) As String
        Return "SET" & i.ToString("000")
    End Function

    Private Sub PutName(i As UInt32)
        System.Text.Encoding.ASCII.GetBytes(SettingName(i)).CopyTo(reply, 6 + 12)
    End Sub

    Private Sub PutReply(index As Integer, v As UInt32)
        BitConverter.GetBytes(v).CopyTo(reply, 6 + index * 4)
    End Sub

    Public Function GetWord(addr As UInt32) As UInt32
        Dim v As UInt32 = 0
        For i As Integer = 3 To 0 Step -1
            Dim b As Byte
            If Not Memory.TryGetValue(addr + CUInt(i), b) Then b = &HFF
            v = (v << 8) Or b
        Next
        Return v
    End Function

    Private Sub PutWord(addr As UInt32, v As UInt32)
        For i As Integer = 0 To 3
            Memory(addr + CUInt(i)) = CByte((v >> (i * 8)) And &HFFUI)
        Next
    End Sub

    ''' <summary>
    ''' The world around the device: sets what an API id reads (sensor readings, radio channels,
    ''' graph blocks), as bytes or as 32-bit words.
    ''' </summary>
    Public Sub SetBytes(id As UInt32, ParamArray b As Byte())
        Dim v(REPORT_LEN - 7) As Byte
        b.CopyTo(v, 0)
        SyncLock gate
            Answer(Me)
            Words(id) = v
        End SyncLock
    End Sub

    Public Sub SetWords(id As UInt32, ParamArray w As Int32())
        Dim v(w.Length * 4 - 1) As Byte
        For i As Integer = 0 To w.Length - 1
            BitConverter.GetBytes(w(i)).CopyTo(v, i * 4)
        Next
        SetBytes(id, v)
    End Sub
End Class
