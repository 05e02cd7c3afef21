' Hosts a web page that renders the flight view. On load it writes a per-process browser emulation
' registry value, then loads an HTML document from the entry assembly's embedded resources into
' Webb. When that document completes, the control marks itself ready, runs the page's Initialize
' and GetParams scripts, and keeps the returned script object. Callers set the public fields and
' then call SetParams, which copies them onto that object; until the page is ready those calls do
' nothing.
Imports Microsoft.Win32
Imports System.IO
Imports System.Reflection

Public Class FlightSymulatorViewCtrl

    Public latDeg As Double = 52.248391
    Public lonDeg As Double = 21.067877
    Public altMtr As Double = 0 ' absolute Mtr
    Public courseDeg As Double = 0
    Public speedKph As Double = 0
    Public pitchDeg As Double = 0
    Public rollDeg As Double = 0
    Public headingDeg As Double = 0
    Public viewType As Integer
    Public cameraPitch As Double = 0
    Public cameraYaw As Double = 0
    Public cameraFOV As Integer = 90
    Public tileZoom As Integer = 16 ' tile <16-20>
    Public varioMps As Double
    Public distanceMtr As Double
    Public sysMode As String = ""
    Public sysNavi As String = ""
    Public sysInfo1 As String = ""
    Public sysinfo2 As String = ""
    Public vpwr As Double = 12.2
    Public ipwr As Double = 0
    Public watt As Double = 0
    Public mah As Double = 0

    ''' <summary>
    ''' Set only in DocumentCompleted; it gates SetParams and the resize handler.
    ''' </summary>
    Public ready As Boolean = False
    ''' <summary>
    ''' Late-bound object returned by the page's GetParams script; SetParams assigns its members by
    ''' name at run time.
    ''' </summary>
    Dim params
    ''' <summary>
    ''' Becomes True after the first SetParams failure is shown, so later failures pass silently.
    ''' </summary>
    Dim suppress = False

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub Webb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles Webb.DocumentCompleted
        ready = True
        ' Initialize runs before GetParams so the page has set itself up before its parameter
        ' object is fetched; SetParams then pushes the current field values at once.
        Webb.Document.InvokeScript("Initialize", New Object() {})
        params = Webb.Document.InvokeScript("GetParams", New Object() {})
        SetParams()
    End Sub

    Private Sub Control_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowserFix()
        Try
            Dim a = Reflection.Assembly.GetEntryAssembly
            Dim NS = a.GetName.Name.ToString
            Dim stream As Stream = a.GetManifestResourceStream(NS & ".SkyBoxEarth.html")
            If stream IsNot Nothing Then
                Using reader As StreamReader = New StreamReader(stream)
                    Webb.DocumentText = reader.ReadToEnd()
                End Using
            End If
        Catch
        End Try

    End Sub

    Sub WebBrowserFix()
        Dim fixVersion
        Dim a As String
        Dim regKey As RegistryKey

        ' Picks the emulation value from the hosted browser's major version; version 7 and
        ' anything below 7 share one value.
        Select Case Webb.Version.Major
            Case > 10
                fixVersion = 11001
            Case = 10
                fixVersion = 10001
            Case = 9
                fixVersion = 9999
            Case = 8
                fixVersion = 8888
            Case = 7
                fixVersion = 7000
            Case Else
                fixVersion = 7000
        End Select
        a = "SOFTWARE\Microsoft\Internet Explorer\MAIN\FeatureControl\FEATURE_BROWSER_EMULATION"
        ' Written under the current user and keyed by this process's executable name.
        regKey = Registry.CurrentUser.CreateSubKey(a, RegistryKeyPermissionCheck.ReadWriteSubTree)
        regKey.SetValue(Process.GetCurrentProcess.ProcessName & ".exe", fixVersion, RegistryValueKind.DWord)
        regKey.Close()
    End Sub

    Public Sub SetParams()
        If Not ready Then Exit Sub

        Try
            params.lat = latDeg
            params.lon = lonDeg
            params.pitch = pitchDeg
            params.heading = headingDeg
            params.roll = rollDeg
            params.altitude = altMtr
            params.tileZoom = tileZoom
            params.cameraFov = cameraFOV
            params.cameraPitch = cameraPitch
            params.cameraYaw = cameraYaw
            params.vario = varioMps
            params.speed = speedKph
            params.course = courseDeg
            params.distance = distanceMtr

            params.mode = sysMode
            params.navi = sysNavi
            params.info1 = sysInfo1
            params.info2 = sysinfo2

            params.vpwr = vpwr
            params.ipwr = ipwr
            params.watt = watt
            params.mah = mah
        Catch ex As Exception
            ' Shows only the second dot-separated segment of the exception text, so
            ' "System.MissingMemberException: ..." is shown as "MissingMemberException: ..." up to
            ' the next dot.
            If Not suppress Then
                MessageBox.Show(ex.ToString.Split("."c)(1))
                suppress = True
            End If
        End Try
    End Sub

    Private Sub FlightSymulatorViewCtrl_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Not ready Then Exit Sub
        Webb.Document.InvokeScript("InitOSD", New Object() {})
    End Sub
End Class
