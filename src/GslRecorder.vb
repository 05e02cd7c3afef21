Imports System.IO
Imports System.IO.Ports

''' <summary>
''' The serial recording (menu SerialRecord, port and rate from COMDialog): appends what the
''' ground station sends over its serial line unchanged to a .gsl file until stopped, and shows
''' the log as it grows in a log view (TrackView.Position).
''' </summary>
Public Class GslRecorder
    Private port As SerialPort
    Private file As FileStream
    Private view As LogViewCtrl
    Public log As loglist

    Public ReadOnly Property Recording As Boolean
        Get
            Return file IsNot Nothing
        End Get
    End Property

    Public Sub Start(portName As String, baudRate As Integer, fname As String, view As LogViewCtrl)
        port = New SerialPort(portName, baudRate)
        port.Open()
        Open(fname, view)
        AddHandler port.DataReceived, AddressOf Port_DataReceived
    End Sub

    ''' <summary>
    ''' Opens the file for appending; a log already in it is shown with what follows.
    ''' </summary>
    Friend Sub Open(fname As String, view As LogViewCtrl)
        log = New loglist
        If IO.File.Exists(fname) Then log.LoadFile(fname)
        file = New FileStream(fname, FileMode.Append, FileAccess.Write, FileShare.Read)
        Me.view = view
    End Sub

    Private Sub Port_DataReceived(sender As Object, e As SerialDataReceivedEventArgs)
        Dim sp As SerialPort = sender
        Dim data(sp.BytesToRead - 1) As Byte
        Received(data.Take(sp.Read(data, 0, data.Length)).ToArray())
    End Sub

    Friend Sub Received(data As Byte())
        SyncLock Me
            If file Is Nothing Then Return
            file.Write(data, 0, data.Length)
            file.Flush()
            SyncLock log
                log.Add(data)
            End SyncLock
        End SyncLock
        ' The view's controls belong to the window's thread; the port calls from its own.
        If view IsNot Nothing AndAlso view.IsHandleCreated Then
            view.BeginInvoke(Sub()
                                 SyncLock log
                                     view.Position(log)
                                 End SyncLock
                             End Sub)
        End If
    End Sub

    Public Sub [Stop]()
        If port IsNot Nothing Then port.Close()
        port = Nothing
        SyncLock Me
            If file IsNot Nothing Then file.Close()
            file = Nothing
        End SyncLock
    End Sub
End Class
