Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports System.Globalization
Imports VB = Microsoft.VisualBasic

Module UDP_connector

    ''' <summary>
    ''' InitializeSender connects to this address, and with EnableBroadcast each SendData packet
    ''' goes to every host on the local segment that listens on outputport.
    ''' </summary>
    Const broadcastAddress = "255.255.255.255"
    Private receivingClient As UdpClient
    Private sendingClient As UdpClient
    Private receivingThread As Thread

    ''' <summary>
    ''' These are keys into the shared fields dictionary, and each matches a name that
    ''' UDPDataManager.SendData writes.
    ''' </summary>
    Public Const f_alt = "alt"
    Public Const f_lat = "lat"
    Public Const f_lon = "lon"
    Public Const f_baseLat = "baselat"
    Public Const f_baseLon = "baselon"
    Public Const f_pitch = "pitch"
    Public Const f_roll = "roll"
    Public Const f_yaw = "yaw"
    Public Const f_cmg = "cmg"
    Public Const f_speed = "speed"
    Public Const f_vario = "vario"
    Public Const f_dist = "dist"
    Public Const f_apmode = "apmode"
    Public Const f_navimode = "navimode"


    ''' <summary>
    ''' Both ports default to 6102. InitializeReceiver and InitializeSender replace them only when
    ''' given a positive port.
    ''' </summary>
    Private inputport As Int32 = 6102
    Private outputport As Int32 = 6102

    Private closing As Boolean = False

    ''' <summary>
    ''' The dictionary is shared between the receiver thread and callers. Writers and SendData lock
    ''' it, because enumerating a Dictionary while another thread adds to it throws.
    ''' </summary>
    Public fields As New Dictionary(Of String, String)
    Public received As Integer = 0
    Public sent As Integer = 0

    Public Function SenderInitialised() As Boolean
        Return (Not sendingClient Is Nothing)
    End Function
    Public Function ReceiverInitialised() As Boolean
        Return (Not receivingClient Is Nothing)
    End Function

    Public Function FieldStr(key As String) As String
        If fields.ContainsKey(key) Then
            Return fields(key)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' A missing key gives 0. A present value that is not an invariant-culture number makes
    ''' Double.Parse throw.
    ''' </summary>
    Public Function FieldDbl(key As String) As Double
        If fields.ContainsKey(key) Then
            Return Double.Parse(fields(key), CultureInfo.InvariantCulture)
        Else
            Return 0
        End If
    End Function
    Public Function FieldInt(key As String) As Integer
        If fields.ContainsKey(key) Then
            ' The parsed Double is converted implicitly to Integer, rounding to nearest with
            ' halves to even: "2.5" gives 2 and "3.5" gives 4.
            Return Double.Parse(fields(key), CultureInfo.InvariantCulture)
        Else
            Return 0
        End If
    End Function

    Public Sub InitializeReceiver(port As Integer)
        Try
            If port > 0 Then inputport = port
            ' If binding fails the error is shown and receivingClient keeps its previous value, so
            ' no receiver thread starts.
            receivingClient = New UdpClient(inputport)

            Dim ts As New ThreadStart(AddressOf Receiver)
            receivingThread = New Thread(ts)
            ' A background thread does not keep the process alive after the foreground threads
            ' end.
            receivingThread.IsBackground = True
            receivingThread.Start()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub InitializeSender(port As Integer)
        Try
            If port > 0 Then outputport = port
            ' The host-and-port constructor connects the client, so SendData can call Send without
            ' an endpoint.
            sendingClient = New UdpClient(broadcastAddress, outputport)
            sendingClient.EnableBroadcast = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub Close()
        ' closing is set before the sockets close, so the exception raised when the socket closes
        ' under the receiver is swallowed by the When closing filter.
        closing = True

        If Not receivingClient Is Nothing Then receivingClient.Close()
        If Not sendingClient Is Nothing Then sendingClient.Close()
    End Sub

    '''''''''''''''''''''''''''''''''''''''''
    ' Get data from SIM

    Private Sub Receiver()

        Dim remoteEndPoint As IPEndPoint = New IPEndPoint(IPAddress.Any, inputport)
        Try
        While closing = False
            ' The loop spins without blocking until bytes are waiting, then reads one datagram.
            If receivingClient.Available = False Then Continue While
            Dim bytes As Byte() = receivingClient.Receive(remoteEndPoint)
            Dim str As String = Encoding.ASCII.GetString(bytes)

            ' A packet "pack:7#alt:120" splits into "pack:7" and "alt:120", so the counter is
            ' stored as field "pack" like any other. A part with extra colons such as "t:1:2"
            ' keeps only "1", and a part with no colon is skipped.
            Dim parts As String() = str.Split("#")
            For Each part In parts
                Dim keyValue As String() = part.Split(":")
                If keyValue.Length < 2 Then Continue For
                SyncLock fields
                Try
                    ' The indexer adds or replaces a key, so the latest packet wins for each key
                    ' and keys from earlier packets persist.
                    fields(keyValue(0)) = keyValue(1)
                Catch ex As Exception
                    fields.Add(keyValue(0), keyValue(1))
                End Try
                End SyncLock
            Next
            received = received + 1
        End While
        Catch ex As Exception When closing
        End Try
    End Sub

    ''' <summary>
    ''' Same overwrite-or-add rule under the same lock, so a local value can be replaced by the next
    ''' received packet for that key.
    ''' </summary>
    Public Sub SetField(name As String, value As String)
        SyncLock fields
        Try
            fields(name) = value
        Catch eex As Exception
            fields.Add(name, value)
        End Try
        End SyncLock
    End Sub

    Public Sub SendData()
        sent = sent + 1
        ' The packet starts with its own counter and then lists every stored field, including any
        ' "pack" key received earlier.
        Dim str As String = "pack:" + sent.ToString
        SyncLock fields
        For Each entry In fields
            str += "#" + entry.Key + ":" + entry.Value
        Next
        End SyncLock
        Dim bytessend As Byte() = Encoding.ASCII.GetBytes(str)
        sendingClient.Send(bytessend, bytessend.Length)
    End Sub

    Public Sub StartClient(path As String, name As String, args As String)
        Dim pStartInfo As New ProcessStartInfo()
        ' path is joined to name directly, so it must end with a directory separator. The process
        ' starts in path and is not waited for.
        pStartInfo.FileName = path + name
        pStartInfo.WorkingDirectory = path
        pStartInfo.Arguments = args
        Process.Start(pStartInfo)
    End Sub

End Module
