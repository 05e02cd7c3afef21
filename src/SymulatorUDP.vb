' A Windows Forms control that shows a map page in WebBrowser1 and runs a simulation timer against
' an HID device. The constructor loads the saved map position, zoom and vehicle file. The first
' DocumentCompleted event then sets up the map through script calls and reads the map centre back.
' That centre becomes the current and thermal position, and SetUnits derives the east-west GPS
' scale from its latitude. SetDevice has to succeed before TimerSim is enabled, and the ready and
' simActive flags keep map calls and device binding from running too early or twice. The unit
' helpers return Double values boxed as Object.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading


Partial Public Class SymulatorUDP
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Label36 As Label
    Friend WithEvents LaunchDistance As NumericUpDown
    Friend WithEvents Label37 As Label
    Friend WithEvents LaunchFriction As NumericUpDown
    Friend WithEvents Label38 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents LaunchLatDeg As NumericUpDown
    Friend WithEvents LaunchLonDeg As NumericUpDown
    Public WithEvents TimerSim As System.Windows.Forms.Timer
    Friend WithEvents BtnFromMap As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TabDebug As TabPage
    Friend WithEvents SimLoopMs As NumericUpDown
    Friend WithEvents SimExecMs As NumericUpDown
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents numThermDiam As NumericUpDown
    Friend WithEvents numThermMax As NumericUpDown
    Friend WithEvents numWindGust As NumericUpDown
    Friend WithEvents numWindFrom As NumericUpDown
    Friend WithEvents numWindSpeed As NumericUpDown
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents CBPWMOutput As CheckBox
    Friend WithEvents InfoScript As Label
    Friend WithEvents InfoLonLat As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label23 As Label
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents TxGust As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents TxWind As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents TxTherm As TextBox
    Friend WithEvents Label42 As Label

    Public isRegistered As Boolean = False
    ''' <summary>
    ''' Set only by a successful SetDevice; while true, later SetDevice calls are ignored, so the
    ''' first connector stays bound.
    ''' </summary>
    Dim simActive As Boolean = False
    Dim dataManager As New UDPDataManager()
    Dim scriptFilename As String
    Dim started As Integer = 0
    Dim loaded As Boolean = False
    ''' <summary>
    ''' Becomes true on the first DocumentCompleted; Center exits early until then, because it needs
    ''' the loaded document's script functions.
    ''' </summary>
    Dim ready As Boolean = False
    Public device As HID_connector
    Public InitialZoom As Integer
    Public InitialLatitude As Double
    Public InitialLongitude As Double
    Dim InitialMapType As GoogleMapType
    Dim curlon As Double
    Dim curlat As Double
    Dim speed As Double = 0.0
    Dim alt As Double = 0.0
    Dim course As Double = 0.0
    Dim gpsCourse As Double = 0.0
    Dim vario As Double = 0.0
    Dim thermDiam As Integer
    Dim thermLon As Double
    Dim thermlat As Double

    Dim ppmAil As Integer = 0
    Dim ppmElev As Integer = 0
    Dim ppmRudd As Integer = 0
    Dim ppmThr As Integer = 0

    '360 000 000 1E-7 deg -> to 10*1000 000 m
    '18000000 deg dla 10000 km
    '10000000m->1800000=18e5/1e7=0.18 deg->m
    '10 000 000m->1 800 000 000=18e8->* 2 0.185185185 m -> dekametry<5E-8
    '               1800 000 000->1.042e-9 zc North
    Private Const gps_jdn_ns As Double = 0.185185185
    ''' <summary>
    ''' Derived in SetUnits as gps_jdn_ns times the cosine of latitude, e.g. at 60° it is
    ''' 0.185185185 × 0.5 = 0.0925925925.
    ''' </summary>
    Dim gps_jdn_ew As Double
    Dim designer As Object = Nothing
    Public strNaviMode As String = "---"
    Public strApMode As String = "---"

    Public locY As Double = 0.0
    Public locZ As Double = 0.0
    Dim prev As Long = 0
    Dim msAdsb As Double = 0.0
    Dim IE11 As Object = Nothing
    Dim updCnt As Integer = 0

    ' Autopilot state and servo pulses (us) read by ExchangeData.
    Dim apMode, naviMode, naviStep As Integer
    Dim ail1PPM, ail2PPM, elevPPM, ruddPPM As Integer
    Dim thr0PPM, thr1PPM, thr2PPM, thr3PPM, thr4PPM, thr5PPM, thr6PPM, thr7PPM As Integer
    Dim naviCourseDiff As Integer
    Dim dataUpdateTime As Double        ' s
    Dim ms_t0, ms_t2 As Double          ' ms
    Dim buddyLon, buddyLat As Double
    Dim buddyAlt, buddyTim As Integer
    ' Metres and degrees: latitude as AirplaneData's scale, longitude set for the launch latitude.
    Private Const lat_m2deg As Double = 0.000009
    ''' <summary>
    ''' About 111111.1 metres per degree of latitude, the exact inverse of lat_m2deg.
    ''' </summary>
    Private Const lat_deg2m As Double = 1 / lat_m2deg
    Dim lon_deg2m, lon_m2deg As Double

    ''' <summary>
    ''' Each converter multiplies or divides by a fixed factor, e.g. kts_to_kph(10) = 18.52; the
    ''' Object return means callers get a boxed Double.
    ''' </summary>
    Public Function kts_to_kph(ByVal mval As Double) As Object
        Return mval * 1.852
    End Function
    Public Function kph_to_kts(ByVal mval As Double) As Object
        Return mval / 1.852
    End Function
    ''' <summary>
    ''' Knots to km/h, then divided by 3.6: 10 kts gives 18.52 / 3.6 ≈ 5.144 m/s.
    ''' </summary>
    Public Function kts_to_mps(ByVal mval As Double) As Object
        Return mval * 1.852 / 3.6
    End Function
    Public Function mps_to_kts(ByVal mval As Double) As Object
        Return mval / 1.852 * 3.6
    End Function
    Public Function fps_to_mps(ByVal mval As Double) As Object
        Return mval * 0.3048
    End Function
    Public Function mps_to_fps(ByVal mval As Double) As Object
        Return mval / 0.3048
    End Function
    Public Function fps_to_cmps(ByVal mval As Double) As Object
        Return mval * 30.48
    End Function
    Public Function cmps_to_fps(ByVal mval As Double) As Object
        Return mval / 30.48
    End Function
    Public Function ft_to_mtr(ByVal mval As Double) As Object
        Return mval * 0.3048
    End Function
    Public Function mtr_to_ft(ByVal mval As Double) As Object
        Return mval / 0.3048
    End Function
    Public Function ft_to_cm(ByVal mval As Double) As Object
        Return mval * 30.48
    End Function
    Public Function cm_to_ft(ByVal mval As Double) As Object
        Return mval / 30.48
    End Function
    ''' <summary>
    ''' 1.09728 is 0.3048 m/ft × 3.6, so 100 ft/s gives 109.728 km/h.
    ''' </summary>
    Public Function fps_to_kph(ByVal mval As Double) As Object
        Return mval * 1.09728
    End Function
    Public Function kph_to_fps(ByVal mval As Double) As Object
        Return mval / 1.09728
    End Function

    ''' <summary>
    ''' InitializeComponent must run first because LoadSettings writes InfoScript. Setting
    ''' ObjectForScripting lets the map page call this control's public members.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        WebBrowser1.ObjectForScripting = Me
        ' Add any initialization after the InitializeComponent() call.
        LoadSettings()

        ' The three graph tabs are removed by key every time the control is built; RemoveByKey
        ' does nothing for a key that is not present.
        TabSimData.TabPages.RemoveByKey("GraphAlt")
        TabSimData.TabPages.RemoveByKey("GraphSpeed")
        TabSimData.TabPages.RemoveByKey("GraphIMU")
    End Sub
    ''' <summary>
    ''' Passing False removes the debug tab; a later call with True does not add it back.
    ''' </summary>
    Public Sub Register(registered As Boolean)
        isRegistered = registered
        If Not registered Then
            TabSimData.TabPages.RemoveByKey("TabDebug")
        End If
    End Sub


    ''' <summary>
    ''' The thermal starts at the saved map position until Center moves it. The map type is always
    ''' Hybrid, and a saved zoom of 0 falls back to 6.
    ''' </summary>
    Public Sub LoadSettings()
        InitialZoom = My.Settings("syZoom")
        InitialLatitude = My.Settings.syLatitude
        InitialLongitude = My.Settings.syLongitude
        thermLon = InitialLongitude
        thermlat = InitialLatitude
        scriptFilename = My.Settings.vehicleFile
        InfoScript.Text = Path.GetFileName(scriptFilename)
        InitialMapType = SymulatorUDP.GoogleMapType.Hybrid
        If InitialZoom = 0 Then
            InitialZoom = 6
        End If
        Loadlaunch(My.Settings.LaunchFile)
    End Sub

    ''' <summary>
    ''' The argument is latitude in degrees times 600000, so dividing by 600000 gives degrees. For
    ''' example, Center passes 60° as 36,000,000, cos(60°) = 0.5, and the east-west scale becomes
    ''' half the north-south one.
    ''' </summary>
    Public Sub SetUnits(ByVal latm10k As Double)
        gps_jdn_ew = Math.Cos(latm10k / 600000 * Math.PI / 180) * gps_jdn_ns
    End Sub


    ''' <summary>
    ''' DocumentCompleted can fire more than once, so map setup runs only the first time. ready is
    ''' set before ClearPath because ClearPath calls Center, which would otherwise exit without
    ''' reading the map centre.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If Not ready Then
            ready = True
            ' Script error dialogs are suppressed unless MainForm reports the program as
            ' registered.
            WebBrowser1.ScriptErrorsSuppressed = Not MainForm.Registered()
            WebBrowser1.Document.InvokeScript("Initialize", New Object() {InitialZoom, InitialLatitude, InitialLongitude, CInt(InitialMapType)})
            ClearPath()
            WebBrowser1.Document.InvokeScript("CreatePlane", New Object() {InitialLongitude, InitialLatitude, ImageBase64("ic_extra330.png"), 0.7})
        End If
        ready = True
    End Sub
    Private Sub ClearPath()
        WebBrowser1.Document.InvokeScript("ClearPath")
        Center()
    End Sub

    ''' <summary>
    ''' Reads the map centre through script and moves the thermal there, with its diameter taken
    ''' from numThermDiam. It then recomputes the east-west scale for the new latitude.
    ''' </summary>
    Public Sub Center()
        If Not ready Then Exit Sub
        curlon = CDbl(WebBrowser1.Document.InvokeScript("CenterLon"))
        curlat = CDbl(WebBrowser1.Document.InvokeScript("CenterLat"))
        thermLon = curlon
        thermlat = curlat
        thermDiam = CInt(numThermDiam.Value)
        WebBrowser1.Document.InvokeScript("SetThermal", New Object() {thermDiam, thermlat, thermLon, False})
        SetUnits(curlat * 600000)

    End Sub

    ''' <summary>
    ''' Sends command 8 with the address id and a value of 1, waits 2 ms, then rebuilds the same
    ''' command with 0 and reads the reply into the same buffer. The first long of the reply is the
    ''' value and the second is a header. The value is returned only when the header matches the
    ''' fixed marker, otherwise dflt is returned. A value above Integer.MaxValue throws
    ''' OverflowException in the final CType.
    ''' </summary>
    Public Function GetEERAM(ByVal device As HID_connector, id As Integer, dflt As Integer) As Integer
        Dim buf As New ReportBuf()

        Dim value As UInteger
        Dim hdr As UInteger
        buf.SetCmd(8)
        buf.SetAddr(CType(id, UInteger))
        buf.Addlong(1)
        device.WriteHID(buf.buffer)
        System.Threading.Thread.Sleep(2)
        buf.SetCmd(8)
        buf.SetAddr(CType(id, UInteger))
        buf.Addlong(0)
        device.ReadHID(buf.buffer)
        value = CType(buf.GetNULong(0), UInteger)
        hdr = CType(buf.GetNULong(1), UInteger)
        If (hdr = 1515870810UI) Then
            Return CType(value, Integer)
        End If

        Return dflt

    End Function
    ''' <summary>
    ''' If the connector has no device yet, one FindTheHid(0) attempt is made, and Serial() is
    ''' called only after that attempt succeeds. On failure it returns with simActive still false,
    ''' so a later call can retry.
    ''' </summary>
    Public Sub SetDevice(ByVal hdev As HID_connector)

        If Not simActive Then
            device = hdev
            If Not device.myDeviceDetected Then
                device.FindTheHid(0)
                If Not device.myDeviceDetected Then
                    Return
                End If
                device.Serial()
            End If
            simActive = True
            TimerSim.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Formats a pulse width for display, e.g. 1500 becomes "1500 us".
    ''' </summary>
    Private Function PPM_us(ppm As Integer) As String
        Return ppm.ToString + " us"
    End Function

End Class
