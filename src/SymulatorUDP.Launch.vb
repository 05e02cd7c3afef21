' Runs the launch panel of the simulator control. It opens the vehicle designer, loads and saves
' launch parameters as XML .laf files, picks a launch point from the embedded map page and plots
' nearby ADS-B traffic on it. ADSBRequest starts an asynchronous download, and
' ADSBCompletedHandler parses the reply and pushes each aircraft to the page through InvokeScript.
' Loadlaunch and SaveLaunch read and write the same element names, and Loadlaunch ends by calling
' SetlanuchGPSpos to move the map base. BtnFromMap_Click and Map_Click use the cross cursor as a
' shared flag: the first sets it, and the second acts only while it is set.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports System.Web
Imports System.Xml
Imports System.Math
Imports System.Security.Permissions
Imports System.Net
Imports System.Globalization

Partial Public Class SymulatorUDP
    Inherits System.Windows.Forms.UserControl

    Enum GoogleMapType
        None
        RoadMap
        Terrain
        Hybrid
        Satellite
    End Enum

#Region "Airplane Design"

    'open airplane design screen
    Private Sub DesignAirplane_Click(sender As Object, e As EventArgs) Handles DesignAirplane.Click
        ' Keeps a single PartDesigner window. A form that was closed is disposed, so it is dropped
        ' and a new one is built.
        Dim created As Boolean = False
        If designer IsNot Nothing Then
            If designer.IsDisposed Then
                designer = Nothing
            End If
        End If
        If designer Is Nothing Then
            designer = New PartDesigner
            created = True
        End If
        designer.Show()
        designer.BringToFront()
        ' The vehicle script is loaded only into a newly created designer, so bringing back an
        ' open window keeps its current state.
        If created Then
            designer.OpenVehicle(scriptFilename)
        End If
    End Sub

    Private Sub BtnOpen_Click(sender As Object, e As EventArgs) Handles BtnOpen.Click
        OpenScriptDialog()
    End Sub


    ''' <summary>
    ''' Splits the reply on '[' and never parses it as JSON. Piece 0 holds the header, and the text
    ''' after its first ':' is the server timestamp. Piece 1 is skipped, and each piece from index 2
    ''' on is one aircraft's comma-separated fields.
    ''' </summary>
    Public Sub ADSBCompletedHandler(sender As Object, e As System.Net.DownloadStringCompletedEventArgs)
        ' A cancelled or failed download leaves the map unchanged.
        If (e.Cancelled Or e.Error IsNot Nothing) Then
            Return
        End If
        Dim result As String = e.Result
        Dim lines() As String = result.Split(New [Char]() {"["c})
        Dim hdr() As String = lines(0).Split(New [Char]() {":"c})
        ' Val reads only the leading number, so "1000,..." gives 1000.
        Dim tmst As Double = Val(hdr(1))
        Dim dt As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        Dim unix_ts As TimeSpan = (System.DateTime.UtcNow - dt)
        ' Seconds between the current Unix time and the server timestamp. For example, 1005.4 -
        ' 1000 is 5.4, which is stored as 5 in the Integer.
        Dim latency As Integer = unix_ts.TotalSeconds - tmst
        ' Fewer than three pieces means there are no aircraft entries. Returning here skips both
        ' the count increment and RemoveAirliners.
        If lines.Length < 3 Then Return
        ' The batch number is passed with every UpdateAirliner call and then to RemoveAirliners.
        updCnt += 1
        For ind As Integer = 2 To lines.Length - 1
            result = lines(ind)
            ' Each entry must have at least 14 fields, because tab(13) is indexed. Fields used: 0
            ' icao, 1 callsign, 5 longitude, 6 latitude, 7 altitude, 9 speed, 10 heading, 11
            ' vertical rate, 13 on-ground.
            Dim tab() As String = result.Split(New [Char]() {","c})
            Dim icao As String
            Dim callsign As String
            ' -99999 marks a field that was empty in the reply.
            Dim lng As Double = -99999
            Dim lat As Double = -99999
            Dim alt As Double = -99999
            Dim onground As Double = -99999
            Dim speed As Double = -99999
            Dim vrate As Double = -99999
            Dim heading As Double = -99999
            icao = tab(0)
            callsign = tab(1)
            If tab(5).Length > 0 Then
                lng = Val(tab(5))
            End If
            If tab(6).Length > 0 Then
                lat = Val(tab(6))
            End If
            If tab(7).Length > 0 Then
                alt = Val(tab(7))
            End If
            If tab(9).Length > 0 Then
                speed = Val(tab(9))
            End If
            If tab(10).Length > 0 Then
                heading = Val(tab(10))
            End If
            If tab(11).Length > 0 Then
                vrate = Val(tab(11))
            End If
            If tab(13).Length > 0 Then
                onground = Val(tab(13))
            End If
            ' Only aircraft that report both coordinates are sent to the page.
            If (lng > -99999 And lat > -99999) Then
                If (speed > -99999 And heading > -99999) Then
                    Dim deltaMtr As Double
                    AirplaneData.SetLonScale(lat)
                    deltaMtr = speed * latency
                    Dim deltaLong As Double = (deltaMtr * Sin(heading * PI / 180))
                    Dim deltaLat As Double = (deltaMtr * Cos(heading * PI / 180))
                End If
                WebBrowser1.Document.InvokeScript("UpdateAirliner", args:=New Object() {icao, lng, lat, heading, updCnt})
            End If
        Next
        WebBrowser1.Document.InvokeScript("RemoveAirliners", args:=New Object() {updCnt})
    End Sub

    ''' <summary>
    ''' Builds a box that reaches deltaMtr metres on each side of the point. With deltaMtr 50000,
    ''' the box is 100 km across in each direction, converted to degrees by the AirplaneData
    ''' helpers.
    ''' </summary>
    Private Sub ADSBRequest(londeg As Double, latdeg As Double, deltaMtr As Integer)
        Dim lomin As Double = londeg - AirplaneData.LonMtrToDeg(deltaMtr)
        Dim lomax As Double = londeg + AirplaneData.LonMtrToDeg(deltaMtr)
        Dim lamin As Double = latdeg - AirplaneData.LatMtrToDeg(deltaMtr)
        Dim lamax As Double = latdeg + AirplaneData.LatMtrToDeg(deltaMtr)
        Dim client As New WebClient
        ' The handler is attached before the download starts, and it runs when the string arrives.
        AddHandler client.DownloadStringCompleted, AddressOf ADSBCompletedHandler
        ' Bounds are written with four decimals through GetDotCulture, the same culture used for
        ' the launch coordinates.
        Dim adsbcommand As String = "https://opensky-network.org/api/states/all?lamin=" & lamin.ToString("F4", forcesAndMomentums.GetDotCulture) & "&lomin=" & lomin.ToString("F4", forcesAndMomentums.GetDotCulture) & "&lamax=" & lamax.ToString("F4", forcesAndMomentums.GetDotCulture) & "&lomax=" & lomax.ToString("F4", forcesAndMomentums.GetDotCulture)
        client.DownloadStringAsync(New Uri(adsbcommand))
    End Sub

    'save launch paramaters
    Private Sub BtnSaveLaunch_Click(sender As Object, e As EventArgs) Handles BtnSaveLaunch.Click
        Dim sd As New SaveFileDialog
        sd.Filter = "Launch files|*.laf"
        sd.InitialDirectory = utils.GetInitialPath("pathLaunch")

        ' If the dialog is cancelled, nothing is written and the remembered folder stays as it
        ' was.
        If sd.ShowDialog <> DialogResult.OK Then
            Return
        End If
        Dim doc As New XmlDocument()
        SaveLaunch(sd.FileName)
        utils.SetInitialPath("pathLaunch", sd.FileName)
    End Sub

    'load launch parameters
    Private Sub BtnLoadLaunch_Click(sender As Object, e As EventArgs) Handles BtnLoadLaunch.Click
        Dim sd As New OpenFileDialog
        sd.Filter = "Launch files|*.laf"
        sd.InitialDirectory = utils.GetInitialPath("pathLaunch")

        If sd.ShowDialog <> DialogResult.OK Then
            Return
        End If
        Loadlaunch(sd.FileName)
        utils.SetInitialPath("pathLaunch", sd.FileName)
    End Sub

    ''' <summary>
    ''' Parses with GetDotCulture and clamps the result to the control's range, so an out-of-range
    ''' file value is used and does not fail. For example, "1.5" with Maximum 1 sets 1. A malformed
    ''' string throws to the caller.
    ''' </summary>
    Public Sub NumSetStrValue(ByRef num As NumericUpDown, ByVal val As String)
        Dim fval As Double = Double.Parse(val, forcesAndMomentums.GetDotCulture)
        If fval < num.Minimum Then
            fval = num.Minimum
        End If
        If fval > num.Maximum Then
            fval = num.Maximum
        End If
        num.Value = fval
    End Sub

    ''' <summary>
    ''' Reads the first Launch element into the launch and weather controls. If the file cannot be
    ''' loaded, the label shows "---" and no control changes.
    ''' </summary>
    Sub Loadlaunch(ByVal filename As String)

        Dim doc As XmlDocument = New XmlDocument()
        Dim LaunchNodesList As XmlNodeList
        Dim root As XmlElement
        Dim node As XmlElement
        Try
            doc.Load(filename)
        Catch ex As Exception
            LaunchFile.Text = "---"
            Return
        End Try

        LaunchNodesList = doc.GetElementsByTagName("Launch")
        ' The indexer gives Nothing when the document has no Launch element.
        root = CType(LaunchNodesList(0), XmlElement)
        If root Is Nothing Then
            Return
        End If

        ' Launch fields are reset first, so an element missing from the file does not keep the
        ' previous value. Friction defaults to 0.2. Wind and thermal controls are not reset.
        LaunchAltitude.Value = 0
        LaunchSpeed.Value = 0
        LaunchPitch.Value = 0
        launchRoll.Value = 0
        LaunchHeading.Value = 0
        LaunchDistance.Value = 0
        LaunchAzimuth.Value = 0
        LaunchFriction.Value = 0.2
        LaunchLonDeg.Value = 0
        LaunchLatDeg.Value = 0

        Dim styles As NumberStyles = NumberStyles.Float
        For Each node In root.ChildNodes

            Dim attr As XmlAttribute = CType(node.Attributes.GetNamedItem("value"), XmlAttribute)
            ' Elements without a value attribute, such as Creator, are skipped.
            If attr Is Nothing Then
                Continue For
            End If
            ' A bad value shows its exception, and loading goes on with the next element.
            Try

                Dim value As String = attr.Value
                Select Case node.Name
                    ' Most fields assign the string straight to Value through implicit conversion.
                    ' Friction and the coordinates go through NumSetStrValue for dot-culture
                    ' parsing and clamping.
                    Case "Altitude"
                        LaunchAltitude.Value = value
                    Case "Speed"
                        LaunchSpeed.Value = value
                    Case "Pitch"
                        LaunchPitch.Value = value
                    Case "Roll"
                        launchRoll.Value = value
                    Case "Heading"
                        LaunchHeading.Value = value
                    Case "Distance"
                        LaunchDistance.Value = value
                    Case "Azimuth"
                        LaunchAzimuth.Value = value
                    Case "Friction"
                        NumSetStrValue(LaunchFriction, value)
                    Case "Longitude"
                        NumSetStrValue(LaunchLonDeg, value)
                    Case "Latitude"
                        NumSetStrValue(LaunchLatDeg, value)
                    Case "WindSpeed"
                        numWindSpeed.Value = value
                    Case "WindFrom"
                        numWindFrom.Value = value
                    Case "WindGust"
                        numWindGust.Value = value
                    Case "ThermMax"
                        numThermMax.Value = value
                    Case "ThermDiam"
                        numThermDiam.Value = value
                    Case Else

                End Select
            Catch exc As Exception
                MessageBox.Show(exc.ToString)
            End Try


        Next
        LaunchFile.Text = Path.GetFileName(filename)
        ' The loaded file is remembered and the settings are saved at once.
        My.Settings.LaunchFile = filename
        My.Settings.Save()
        SetlanuchGPSpos()
    End Sub
    ''' <summary>
    ''' Acts only when both coordinates are non-zero. The map is redrawn only once the page is ready
    ''' and no initialised dataManager is present.
    ''' </summary>
    Public Sub SetlanuchGPSpos()
        If LaunchLonDeg.Value <> 0 And LaunchLatDeg.Value <> 0 Then
            InitialLongitude = LaunchLonDeg.Value
            InitialLatitude = LaunchLatDeg.Value
            If ready Then
                If dataManager IsNot Nothing Then
                    If dataManager.Initialised Then
                        Return
                    End If
                End If

                ' AddBase takes longitude first, while AddToPath below takes latitude first.
                WebBrowser1.Document.InvokeScript("AddBase", args:=New Object() {LaunchLonDeg.Value, LaunchLatDeg.Value, False})
                WebBrowser1.Document.InvokeScript("ClearPath")
                WebBrowser1.Document.InvokeScript("AddToPath", args:=New Object() {LaunchLatDeg.Value, LaunchLonDeg.Value, 0})
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each parameter becomes an element named after it with a value attribute, the shape
    ''' Loadlaunch reads back.
    ''' </summary>
    Public Sub AddLaunchToXML(ByVal Doc As XmlDocument, ByVal root As XmlElement, ByVal param As String, ByVal value As String)
        Dim prmEl As XmlElement = Doc.CreateElement(param)
        root.AppendChild(prmEl)
        Dim attr As XmlAttribute = Doc.CreateAttribute("value")
        attr.Value = value
        prmEl.Attributes.Append(attr)
    End Sub


    ''' <summary>
    ''' Writes a declaration, a Launch root with a Creator note, and one element per control.
    ''' </summary>
    Public Sub SaveLaunch(ByVal filename As String)
        Dim doc As XmlDocument = New XmlDocument()
        Dim decl As XmlDeclaration
        Dim root As XmlElement
        Dim rootInfo As XmlElement
        Dim rootInfoText As XmlText


        decl = doc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
        doc.AppendChild(decl)


        root = doc.CreateElement("Launch")
        doc.AppendChild(root)
        rootInfo = doc.CreateElement("Creator")
        root.AppendChild(rootInfo)
        rootInfoText = doc.CreateTextNode("FPV_manager (C)2020 Valrolio")
        rootInfo.AppendChild(rootInfoText)

        AddLaunchToXML(doc, root, "Altitude", LaunchAltitude.Value)
        AddLaunchToXML(doc, root, "Speed", LaunchSpeed.Value.ToString)
        AddLaunchToXML(doc, root, "Pitch", LaunchPitch.Value.ToString)
        AddLaunchToXML(doc, root, "Roll", launchRoll.Value.ToString)

        AddLaunchToXML(doc, root, "Heading", LaunchHeading.Value.ToString)
        AddLaunchToXML(doc, root, "Distance", LaunchDistance.Value.ToString)
        AddLaunchToXML(doc, root, "Azimuth", LaunchAzimuth.Value.ToString)
        ' Friction uses two decimals, and the coordinates use six with GetDotCulture, so
        ' 12.3456789 is written as "12.345679". The other fields use the default ToString.
        AddLaunchToXML(doc, root, "Friction", LaunchFriction.Value.ToString("F2", forcesAndMomentums.GetDotCulture))
        AddLaunchToXML(doc, root, "Longitude", LaunchLonDeg.Value.ToString("F6", forcesAndMomentums.GetDotCulture))
        AddLaunchToXML(doc, root, "Latitude", LaunchLatDeg.Value.ToString("F6", forcesAndMomentums.GetDotCulture))

        AddLaunchToXML(doc, root, "WindSpeed", numWindSpeed.Value.ToString)
        AddLaunchToXML(doc, root, "WindFrom", numWindFrom.Value.ToString)
        AddLaunchToXML(doc, root, "WindGust", numWindGust.Value.ToString)
        AddLaunchToXML(doc, root, "ThermMax", numThermMax.Value.ToString)
        AddLaunchToXML(doc, root, "ThermDiam", numThermDiam.Value.ToString)

        ' Replaces any existing file. Settings are updated but, unlike in Loadlaunch, not saved
        ' here.
        doc.Save(filename)
        My.Settings.LaunchFile = filename
        LaunchFile.Text = Path.GetFileName(filename)
    End Sub


#End Region

    Private Sub InfoScript_Click(sender As Object, e As EventArgs)
        OpenScriptDialog()
    End Sub

    ''' <summary>
    ''' Acts only in pick mode, which is shown by the cross cursor. It leaves pick mode, fills the
    ''' coordinate controls and moves the base marker.
    ''' </summary>
    Public Sub Map_Click(lat As Double, lng As Double)
        If (Me.Cursor = Cursors.Cross) Then
            Me.Cursor = Cursors.Arrow
            If ready Then WebBrowser1.Document.InvokeScript("SetCursor", args:=New Object() {"default"})
            LaunchLatDeg.Value = lat
            LaunchLonDeg.Value = lng
            If ready Then WebBrowser1.Document.InvokeScript("AddBase", args:=New Object() {lng, lat, False})
        End If
    End Sub

    ''' <summary>
    ''' Enters pick mode. The next Map_Click takes the clicked point as the launch position.
    ''' </summary>
    Private Sub BtnFromMap_Click(sender As Object, e As EventArgs) Handles BtnFromMap.Click
        Me.Cursor = Cursors.Cross
        If ready Then WebBrowser1.Document.InvokeScript("SetCursor", args:=New Object() {"crosshair"})
    End Sub
End Class
