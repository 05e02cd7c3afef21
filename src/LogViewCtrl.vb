' Shows a flight log as a path on a map page hosted in a WebBrowser, with a slider that steps
' through the records and a panel of text fields for the selected record. The page is loaded from
' an embedded resource the first time the control becomes visible. Its first DocumentCompleted
' initializes the map, sets `ready` and draws the path. Every call into page script checks `ready`
' first. Init or Position supplies the log, PushPath draws the records, and moving the slider
' moves the plane marker and refreshes the panel through fillProp.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' COM visibility lets the WebBrowser hand this instance to page script as ObjectForScripting, so
''' the page can call its public members such as Map_MouseMove.
''' </summary>
<ComVisibleAttribute(True)>
Public Class LogViewCtrl
    ''' <summary>
    ''' Set once the HTML resource load is attempted, so later visibility changes don't reload the
    ''' page, even if that attempt failed.
    ''' </summary>
    Dim loaded As Boolean = False
    ''' <summary>
    ''' True once the page has run Initialize; before that, methods that call page script return
    ''' early.
    ''' </summary>
    Public ready As Boolean = False
    Private log As loglist
    Enum GoogleMapType
        None = 0
        RoadMap = 1
        Terrain = 2
        Hybrid = 3
        Satellite = 4
    End Enum
    Public InitialZoom As Integer
    Public InitialLatitude As Double
    Public InitialLongitude As Double
    Dim InitialMapType As GoogleMapType
    ''' <summary>
    ''' Number of leading records skipped as undrawn, set by PushPath and reset by Init and
    ''' Position.
    ''' </summary>
    Dim firstLL As Integer
    Public metric As Boolean

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Any initialization after the InitializeComponent() call.
        WebBrowser1.ObjectForScripting = Me
        LoadSettings()
    End Sub

    Public Sub Init(lg As Object)
        log = TryCast(lg, loglist)

        TrackBar1.Minimum = 0
        ' Maximum equals Size, so the slider can sit one past the last record; TrackBar1_Scroll
        ' and CbMetric_CheckedChanged guard against that position.
        TrackBar1.Maximum = log.Size
        TrackBar1.Value = 0
        firstLL = 0
        PushPath()
        If log.Size Then fillProp(log.logs(0))
        Invalidate(True)
    End Sub
    Public Sub Base(lon As Integer, lat As Integer)
        ' Raw values become degrees by ×10/6/1,000,000, e.g. 30,000,000 gives 50.0. AddBase takes
        ' longitude first.
        Dim Lo As Double = ((lon * 10) / 6) / 1000000
        Dim La As Double = ((lat * 10) / 6) / 1000000
        If Not ready Then Return
        WebBrowser1.Document.InvokeScript("AddBase", New Object() {Lo, La})
        Return
    End Sub


    Public Sub Position(lg As Object)
        If Not ready Then Return

        ' Replaces the log without redrawing the path; it only moves the plane to the first
        ' record.
        log = TryCast(lg, loglist)

        TrackBar1.Minimum = 0
        TrackBar1.Maximum = log.Size
        TrackBar1.Value = 0
        firstLL = 0
        If log.Size Then
            fillProp(log.logs(0))

            Dim Lo As Double = ((log.logs(0).fields(0).value * 10) / 6) / 1000000
            Dim La As Double = ((log.logs(0).fields(1).value * 10) / 6) / 1000000
            Dim Al As Integer = log.logs(0).fields(2).value
            ' SetPlane takes latitude before longitude, unlike AddBase and AddLocation.
            WebBrowser1.Document.InvokeScript("SetPlane", New Object() {La, Lo, Al})
        End If
    End Sub

    Public Sub LoadSettings()
        InitialZoom = My.Settings("WpZoom")
        InitialLatitude = My.Settings("WpLatitude")
        InitialLongitude = My.Settings("WpLongitude")
        InitialMapType = GoogleMapType.Hybrid
        ' A stored zoom of 0 falls back to 6. The map type is always Hybrid.
        If Me.InitialZoom = 0 Then Me.InitialZoom = 6
    End Sub
    Public Sub PushPath()
        ' Clearing comes before the null check, so a missing log still empties the map. Before the
        ' page is ready there is no map: DocumentCompleted draws the path then.
        If Not ready Then Return
        WebBrowser1.Document.InvokeScript("Clear")
        If log Is Nothing Then Return
        Dim entry As logInfo
        Dim length As Integer = log.Size - 1
        firstLL = 0
        ' A record that throws is skipped by the empty Catch, so one bad entry doesn't stop the
        ' path.
        For pos As Integer = 0 To length
            Try
                entry = Me.log.logs(pos)
                ' Records with a zero coordinate are not drawn. firstLL counts those before the
                ' first drawn one; the slider's map index counts the drawn records.
                If entry.fields(0).value <> 0 And entry.fields(1).value <> 0 Then
                    Dim Lat = ((entry.fields(1).value * 10) / 6)
                    Dim Lon = ((entry.fields(0).value * 10) / 6)
                    WebBrowser1.Document.InvokeScript("AddLocation", New Object() {Lon / 1000000, Lat / 1000000})
                ElseIf pos = firstLL Then
                    firstLL += 1
                End If
            Catch

            End Try
        Next
        WebBrowser1.Document.InvokeScript("DrawPath")
        ' The log's base: the last record that holds one.
        Dim withBase As logInfo = log.logs.LastOrDefault(Function(r) r IsNot Nothing AndAlso r.fields(FIELD_IDX.base_lon).value <> 0 And r.fields(FIELD_IDX.base_lat).value <> 0)
        ' Base receives raw values and does the degree conversion itself.
        If withBase IsNot Nothing Then Base(withBase.fields(FIELD_IDX.base_lon).value, withBase.fields(FIELD_IDX.base_lat).value)
    End Sub

    Public Function TxVideo(v As Integer, m As Integer) As String
        Dim pText As String = "Manual "
        ' Only m = 2 gives "Auto"; v = 0 gives input "A", any other v gives "B", e.g. (1, 2)
        ' yields "Auto B".
        If m = 2 Then pText = "Auto "
        If v = 0 Then
            pText = pText + "A"
        Else
            pText = pText + "B"
        End If
        TxVideo = pText
    End Function
    Public Sub fillProp(info As Object)
        Dim entry As logInfo = TryCast(info, logInfo)

        ' Input that isn't a logInfo is replaced by a new logInfo, so the panel shows that
        ' object's field values.
        If entry Is Nothing Then entry = New logInfo
        TxNaviMode.Text = log.Direction(entry.fields(50).value, entry.fields(25).value)
        TxDistance.Text = Dist2str(entry.fields(3).value)
        TxAltitude.Text = Alt2str(entry.fields(2).value)
        TxVario.Text = Vario2str(entry.fields(17).value)
        TxSpeed.Text = Speed2str(entry.fields(4).value)
        TxCourse.Text = entry.fields(5).value.ToString()
        TxLongitude.Text = log.ll2tx(entry.fields(0).value, 1)
        TxLatitude.Text = log.ll2tx(entry.fields(1).value, 0)
        TxFixSat.Text = entry.fields(16).value.ToString()

        TxOsdVolt.Text = log.Num01(entry.fields(8).value)
        TxPwrVolt.Text = log.Num01(entry.fields(9).value)
        TxPwrAmp.Text = log.Num01(entry.fields(10).value)
        TxPwrMah.Text = entry.fields(11).value.ToString()
        TxPitch.Text = entry.fields(12).value.ToString()
        TxRoll.Text = entry.fields(13).value.ToString()

        TxApState.Text = log.ApState(entry.fields(15).value)

        TxRssi.Text = entry.fields(18).value.ToString()
        TxAirspeed.Text = Speed2str(entry.fields(19).value)
        TxTemperature.Text = entry.fields(20).value.ToString()

        TxTimeLapse.Text = log.sec2hms(entry.sec)
        TxGSVolt.Text = log.Num01(entry.fields(29).value)
        TxGSmAh.Text = entry.fields(31).value.ToString()

        TxVideoIn.Text = TxVideo(entry.fields(32).value, entry.fields(33).value)
        TxPath.Text = Dist2str(entry.fields(36).value)
        Dim hd As Double = entry.fields(39).value
        ' The raw value is tenths, e.g. 15 displays as "1.5".
        TxHDOP.Text = String.Format("{0:0.0}", hd / 10)

        ' If any of the low four bits of field 32 are set, the noise shown comes from field 35;
        ' otherwise it comes from field 34.
        If entry.fields(32).value And 15 Then
            TxVideoNoise.Text = entry.fields(35).value.ToString()
        Else
            TxVideoNoise.Text = entry.fields(34).value.ToString()
        End If
        ' Date and time are written only when the decoded year is after 2010; otherwise the
        ' previous text stays.
        If log.tmYear(entry.fields(37).value) > 2010 Then
            TxDate.Text = String.Format("{0:0000}-{1:00}-{2:00}", log.tmYear(entry.fields(37).value), log.tmMonth(entry.fields(37).value), log.tmDay(entry.fields(37).value))
            TxTime.Text = String.Format("{0:00}:{1:00}:{2:00}", log.tmHour(entry.fields(38).value), log.tmMin(entry.fields(38).value), log.tmSec(entry.fields(38).value))
        End If
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        If Not ready Then
            ' Script errors are suppressed unless MainForm.Registered is true.
            WebBrowser1.ScriptErrorsSuppressed = Not MainForm.Registered
            WebBrowser1.Document.InvokeScript("Initialize", New Object() {InitialZoom, InitialLatitude, InitialLongitude, CInt(InitialMapType)})
            WebBrowser1.Document.InvokeScript("DefinePlane", New Object() {ImageBase64("ic_extra330.png"), 0.7})
            ready = True
            ' `ready` must be set before PushPath, or PushPath would return without drawing.
            PushPath()
        End If
        ready = True
    End Sub

    Public Sub Map_MouseMove(lat As Double, lng As Double)
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        If log Is Nothing Then Return
        ' Values equal to Size, the slider's maximum, have no record and are ignored.
        If Not TrackBar1.Value < log.Size Then Return
        ' Below firstLL no record has been drawn yet, so the plane stays put, but the panel still
        ' updates.
        If ready And TrackBar1.Value >= firstLL Then
            ' The plane goes to the last drawn record up to the slider's, as a gap has no point.
            Dim drawn As Integer = log.logs.Take(TrackBar1.Value + 1).Count(Function(r) r IsNot Nothing AndAlso r.fields(0).value <> 0 And r.fields(1).value <> 0)
            WebBrowser1.Document.InvokeScript("MovePlane", New Object() {drawn - 1, 0})
        End If
        fillProp(log.logs(TrackBar1.Value))
    End Sub

    Private Sub LogViewCtrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

#Region "Units"
    Public Function Dist2str(mtr As Integer) As String
        If metric Then
            If mtr > 999 Then
                ' Values above 999 get a space before the last three digits, e.g. 12345 shows "12
                ' 345 m".
                Return mtr.ToString("0 000") + " m"
            Else
                Return mtr.ToString + " m"
            End If
        Else
            If mtr > 9999 Then
                ' Past 9999 m the distance switches to miles, e.g. 12000 / 1609 shows "7.5 mi".
                Return (mtr / 1609).ToString("0.0") + " mi"
            Else
                ' Assigning to Integer rounds, e.g. 500 m × 3.2808399 = 1640.4 gives 1640, shown
                ' as "1 640 ft".
                Dim ft As Integer = (mtr * 3.2808399)
                If ft > 999 Then
                    Return ft.ToString("0 000") + " ft"
                Else
                    Return ft.ToString("") + " ft"
                End If
            End If
        End If
    End Function

    Public Function Alt2str(mtr As Integer) As String
        If metric Then
            If mtr > 999 Then
                Return mtr.ToString("# ##0") + " m"
            Else
                Return mtr.ToString + " m"
            End If
        Else
            Dim ft As Integer = (mtr * 3.2808399)
            If ft > 999 Then
                Return ft.ToString("0 000") + " ft"
            Else
                Return ft.ToString("") + " ft"
            End If
        End If
    End Function

    Public Function Speed2str(kmh As Integer) As String
        If metric Then
            Return kmh.ToString + " km/h"
        Else
            ' CInt rounds, e.g. 100 km/h gives 62 mph.
            Return CInt(kmh * 0.621371192).ToString + " mph"
        End If
    End Function

    Public Function Vario2str(ms10 As Integer) As String
        If metric Then
            ' The input is tenths of m/s: 10 shows "1.0 m/s" in metric, or 10 × 20 = "200 ft/m"
            ' otherwise.
            Return (ms10 / 10).ToString("0.0") + " m/s"
        Else
            Return (ms10 * 20).ToString + " ft/m"
        End If
    End Function
#End Region

    Private Sub CbMetric_CheckedChanged(sender As Object, e As EventArgs) Handles CbMetric.CheckedChanged
        metric = CbMetric.Checked
        If log Is Nothing Then Return
        If log.Size Then
            ' Clamped to the last record because the slider can rest at Size.
            fillProp(log.logs(Math.Min(TrackBar1.Value, log.Size - 1)))
        End If
    End Sub

    Private Sub LogViewCtrl_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If loaded Or Not Me.Visible Then Return
        loaded = True
        Try
            Dim assembly As Assembly = Assembly.GetEntryAssembly()
            Dim startLocation As String = assembly.GetName.Name.ToString()
            ' The resource name is the entry assembly's name plus ".logmap_osm.html"; setting
            ' DocumentText triggers DocumentCompleted, which finishes the map setup.
            Dim rs As Stream = assembly.GetManifestResourceStream(startLocation & ".logmap_osm.html")
            If Not rs Is Nothing Then
                Using read As StreamReader = New StreamReader(rs)
                    WebBrowser1.DocumentText = read.ReadToEnd
                End Using
            End If
        Catch
            ' Any failure leaves the browser blank, and since `loaded` is already set there is no
            ' retry.
            Return
        End Try
    End Sub
End Class
