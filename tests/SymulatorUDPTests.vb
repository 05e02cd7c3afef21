Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The flight simulator's jobs, through SymulatorUDP on a shown form as the main window holds it,
''' with the stand-in AP (stubs/SimDevice) given to it through SetDevice.
''' </summary>
<Collection("Devices")>
Public Class SymulatorUDPTests

    ''' <summary>An airplane of the designer's default parts, saved as a vehicle file.</summary>
    Private Shared Function VehicleFile() As String
        ' The name is a fresh GUID in the temp folder, so repeated runs never share a file. Close
        ' deletes it after each test.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".vef")
        Dim doc As New Xml.XmlDocument
        ' Five default parts are saved: fuselage, wing, both stabilisers and propulsion. The
        ' designer test counts these five in its part list.
        Parts.SavePartsToXML(doc, New List(Of PartBase) From {New Part_Fuselage, New Part_Wing, New Part_HStab, New Part_VStab, New Part_propulsion})
        doc.Save(file)
        Return file
    End Function

    Private Shared Function NewSim(vehicle As String) As SymulatorUDP
        ' The settings are shared by every test, so each simulator is given its own vehicle file
        ' and an empty launch file before the control is created.
        FPV_manager.My.MySettings.Default.vehicleFile = vehicle
        FPV_manager.My.MySettings.Default.LaunchFile = ""
        Dim f As New Form With {.Width = 1000, .Height = 800}
        Dim sim As New SymulatorUDP With {.Dock = DockStyle.Fill}
        f.Controls.Add(sim)
        ' Showing the form raises its load events, and DoEvents runs the queued messages, so the
        ' controls are ready before the test reads them.
        f.Show()
        Application.DoEvents()
        Return sim
    End Function

    Private Shared Sub Close(sim As SymulatorUDP, vehicle As String)
        ' The simulator is terminated before its form closes. InitDataLog(Nothing) then hands the
        ' shared log Nothing before the temp vehicle file is removed.
        sim.Terminate()
        sim.FindForm().Close()
        forcesAndMomentums.InitDataLog(Nothing)
        IO.File.Delete(vehicle)
    End Sub

    ''' <summary>Runs the message loop, so the simulation timer ticks.</summary>
    Private Shared Sub Pump(seconds As Double)
        ' Wall-clock time is used so the real timer keeps firing. Each DoEvents lets its ticks
        ' run, and the 2 ms sleep keeps the loop from spinning a core.
        Dim until = Now.AddSeconds(seconds)
        While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(2)
        End While
    End Sub

    ''' <summary>Connects the stand-in AP, places the launch and presses Start.</summary>
    Private Shared Function Start(sim As SymulatorUDP, Optional distance As Integer = 0) As SimDevice
        ' The stub's recorded state is cleared first, so words and base values from an earlier
        ' test cannot satisfy this one's asserts.
        SimDevice.Reset()
        sim.SetDevice(DeviceLayerTests.Connect("AP", HID_connector.PRODUCT_ID_AP))
        ' The launch is at 21 E, 52.2 N, 100 m up, 54 km/h, heading east. Azimuth 90 with a
        ' non-zero distance puts the airplane east of the base.
        sim.LaunchLonDeg.Value = 21D
        sim.LaunchLatDeg.Value = 52.2D
        sim.LaunchAltitude.Value = 100
        sim.LaunchSpeed.Value = 54
        sim.LaunchHeading.Value = 90
        sim.LaunchDistance.Value = distance
        sim.LaunchAzimuth.Value = 90
        sim.BtnStart.PerformClick()
        ' The stub is returned so the test can read what the simulator sent to it.
        Return SimDevice.Device("AP")
    End Function

    <Fact>
    Public Sub DesignOpensTheDesignerOnTheChosenAirplane()
        Dim vehicle = VehicleFile()
        Dim sim = NewSim(vehicle)
        Try
            ' The info label shows only the file name, not the full temp path.
            Assert.Equal(Path.GetFileName(vehicle), sim.InfoScript.Text)
            sim.DesignAirplane.PerformClick()
            ' Single fails if no designer, or more than one, has this exact file open.
            Dim d = Application.OpenForms.OfType(Of PartDesigner)().Single(Function(x) x.PartsFileName.Text = vehicle)
            Assert.Equal(5, d.PartListBox.Items.Count)
            d.Close()
        Finally
            Close(sim, vehicle)
        End Try
    End Sub

    <Fact>
    Public Sub LaunchProfileSavesAndLoadsWithItsWeather()
        Dim vehicle = VehicleFile()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".laf")
        Dim sim = NewSim(vehicle)
        Try
            ' These fifteen controls and the values below are paired by position. Changing one
            ' list without the other breaks the pairing.
            Dim nums = {sim.LaunchAltitude, sim.LaunchSpeed, sim.LaunchPitch, sim.launchRoll, sim.LaunchHeading, sim.LaunchDistance, sim.LaunchAzimuth, sim.LaunchFriction, sim.LaunchLonDeg, sim.LaunchLatDeg, sim.numWindSpeed, sim.numWindFrom, sim.numWindGust, sim.numThermMax, sim.numThermDiam}
            Dim values = {120D, 60D, 5D, -3D, 270D, 150D, 45D, 0.35D, 21.123456D, 52.654321D, 18D, 225D, 4D, 3D, 250D}
            For i = 0 To nums.Length - 1
                nums(i).Value = values(i)
            Next
            sim.SaveLaunch(file)
            For Each n In nums
                ' Each control is reset so that only the load can bring the values back. Max keeps
                ' the value at or above Minimum, which a NumericUpDown requires. For example, a
                ' control with a negative minimum goes to 0.
                n.Value = Math.Max(n.Minimum, 0)
            Next
            sim.Loadlaunch(file)
            For i = 0 To nums.Length - 1
                Assert.Equal(values(i), nums(i).Value)
            Next
            ' Loading records the file both in the label and in the shared settings.
            Assert.Equal(Path.GetFileName(file), sim.LaunchFile.Text)
            Assert.Equal(file, FPV_manager.My.MySettings.Default.LaunchFile)
        Finally
            Close(sim, vehicle)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub SimulationStartsPausesAndStopsFlyingOnTheAutopilotsServos()
        Dim vehicle = VehicleFile()
        Dim sim = NewSim(vehicle)
        Try
            ' No autopilot: a message, and nothing starts.
            Dim said As String = Nothing
            ' PerformClick blocks while the modal message box is open. This timer's ticks still
            ' run inside the box's message loop, find the box and close it.
            Dim closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        ' ToArray takes a snapshot, because closing a form changes
                                        ' OpenForms while it is being enumerated.
                                        For Each f As Form In Application.OpenForms.OfType(Of Form)().ToArray()
                                            said = FormText(f)
                                            If said IsNot Nothing Then f.Close()
                                        Next
                                    End Sub
            closer.Start()
            sim.BtnStart.PerformClick()
            closer.Stop()
            Assert.Equal("Autopilot not connected!", said)
            Assert.Equal("Start", sim.BtnStart.Text)

            Dim ap = Start(sim)
            Assert.Equal("Started", sim.BtnStart.Text)
            Pump(1.0)
            ' The readouts follow the flight: launched at 100 m and 54 km/h, a second ago.
            Assert.InRange(CDbl(sim.TxAltitude.Text), 80, 120)
            Assert.InRange(CDbl(sim.TxSpeed.Text), 1, 150)
            Assert.StartsWith("Lat: 52.2", sim.InfoLonLat.Text)
            ' The autopilot's pulses reach the airplane and the screen.
            Assert.Equal(1500, sim.LevThr0.value)
            Assert.Equal(0.5, AirplaneData.sim.throttle(0))
            Assert.Equal(sim.LevElev.value, CInt(1500 + 500 * AirplaneData.sim.elevator))
            Assert.Equal(sim.LevAil1.value & " us", sim.Pulse_Aileron1.Text)
            ' The flight state reaches the autopilot: latitude (1e-7 degrees) and altitude (cm).
            Dim state = ap.Words(UDPDevice.REQUEST.LONGs0)
            Assert.Equal(AirplaneData.sim.vehicleGPS.latitude, BitConverter.ToInt32(state, 22) / 10000000.0, 3)
            Assert.InRange(BitConverter.ToInt32(state, 32) / 100.0 - AirplaneData.sim.vehicleGPS.amsl, -2, 2)
            ' The debug tab's log is fed.
            Assert.True(sim.DataLog.Rows.Count > 5)
            ' Each frame is simulated to its end, so the flight's time keeps up with the frames'.
            Dim frames = CType(GetType(SymulatorUDP).GetField("dataManager", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(sim), UDPDataManager)
            Assert.Equal(frames.recTime.Value, AirplaneData.sim.time, 6)

            ' While paused, the simulation time must not move. A second click resumes it and the
            ' time advances again.
            sim.BtnPause.PerformClick()
            Assert.Equal("Paused", sim.BtnPause.Text)
            Dim t = AirplaneData.sim.time
            Pump(0.3)
            Assert.Equal(t, AirplaneData.sim.time)
            sim.BtnPause.PerformClick()
            Pump(0.3)
            Assert.True(AirplaneData.sim.time > t)
            ' A thermal lifts the airplane; set to zero, the lift goes with it.
            sim.numThermMax.Value = 5
            Pump(0.3)
            Assert.True(AirplaneData.sim.wind.z < 0)
            sim.numThermMax.Value = 0
            Pump(0.3)
            Assert.Equal(0.0, AirplaneData.sim.wind.z)

            sim.BtnStop.PerformClick()
            ' Stop clears the shared simulation, which is Nothing afterwards.
            Assert.Equal("Start", sim.BtnStart.Text)
            Assert.Null(AirplaneData.sim)
        Finally
            Close(sim, vehicle)
        End Try
    End Sub

    ''' <summary>The text a message box shows: Mono's message box keeps it in a String field.</summary>
    Private Shared Function FormText(f As Form) As String
        ' Only a private String field equal to the expected message is returned. Any other form
        ' yields Nothing.
        For Each fi In f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) AndAlso CStr(fi.GetValue(f)) = "Autopilot not connected!" Then Return CStr(fi.GetValue(f))
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ViewerReceivesTheFlightOnThisMachine()
        Dim vehicle = VehicleFile()
        Dim sim = NewSim(vehicle)
        ' The test stands in for the viewer on loopback port 6102. The 5 s timeout makes a missing
        ' packet throw instead of hanging.
        Using viewer As New UdpClient(New IPEndPoint(IPAddress.Loopback, 6102))
            Try
                viewer.Client.ReceiveTimeout = 5000
                ' The shipped value, whatever an earlier run on this machine saved.
                FPV_manager.My.MySettings.Default.viewerAddress = "127.0.0.1"
                Start(sim)
                Pump(0.5)
                Dim from As New IPEndPoint(IPAddress.Any, 0)
                ' The packet is ASCII, split on '#'. The first field is pack:<n> and the rest are
                ' name:value. Cutting at the first colon keeps any later colons in the value.
                Dim packet = Text.Encoding.ASCII.GetString(viewer.Receive(from)).Split("#"c)
                Assert.Matches("^pack:\d+$", packet(0))
                Dim fields = packet.Skip(1).ToDictionary(Function(p) p.Split(":"c)(0), Function(p) p.Substring(p.IndexOf(":"c) + 1))
                Assert.Equal(52.2, CDbl(fields("lat")), 2)
                Assert.Equal(21.0, CDbl(fields("lon")), 2)
                Assert.InRange(CDbl(fields("alt")), 80, 120)
                ' The names are compared in the order they were inserted, so both the set and the
                ' sequence of fields are checked.
                Assert.Equal({"roll", "pitch", "yaw", "lat", "lon", "alt", "cmg", "speed", "vario", "apmode", "navimode", "dist", "baselat", "baselon", "watt", "courseDiff", "airspeed"}, fields.Keys.ToArray())
            Finally
                Close(sim, vehicle)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub StartSendsTheBaseToTheAutopilot()
        Dim vehicle = VehicleFile()
        Dim sim = NewSim(vehicle)
        Try
            ' The airplane starts 100 m east of the base.
            Dim ap = Start(sim, 100)
            ' The main window holds a second simulator on the same AP: not started, it stays idle.
            Dim idle As New SymulatorUDP
            sim.FindForm().Controls.Add(idle)
            idle.SetDevice(sim.device)
            ' The base coordinates are sent in 1e-7 degrees: index 1 holds latitude and index 0
            ' holds longitude.
            Assert.Equal(52.2, ap.Base(1) / 10000000.0, 6)
            ' 100 m is taken as 0.0009 degrees, widened by 1/cos(52.2°) ≈ 1.63 to about 0.00147
            ' degrees of longitude. That gives a base near 20.99853.
            Assert.Equal(21.0 - 100 * 0.000009 / Math.Cos(52.2 * Math.PI / 180), ap.Base(0) / 10000000.0, 6)
            Pump(0.3)
            ' With a base the autopilot flies home, and says so.
            Assert.Equal("AUTO", sim.strApMode)
            Assert.Equal("BASE", sim.strNaviMode)
        Finally
            Close(sim, vehicle)
        End Try
    End Sub

    <Fact>
    Public Sub BaseIsPickedOnTheMap()
        Dim vehicle = VehicleFile()
        Dim sim = NewSim(vehicle)
        Try
            Dim lat = sim.LaunchLatDeg.Value
            ' A click before BtnFromMap arms picking must leave the launch point alone.
            sim.Map_Click(50.1, 19.9)
            Assert.Equal(lat, sim.LaunchLatDeg.Value)
            sim.BtnFromMap.PerformClick()
            ' Arming shows the cross cursor. The next click takes the point and restores the
            ' arrow.
            Assert.Equal(Cursors.Cross, sim.Cursor)
            sim.Map_Click(50.1, 19.9)
            Assert.Equal(50.1D, sim.LaunchLatDeg.Value)
            Assert.Equal(19.9D, sim.LaunchLonDeg.Value)
            Assert.Equal(Cursors.Arrow, sim.Cursor)
        Finally
            Close(sim, vehicle)
        End Try
    End Sub

    <Fact>
    Public Sub UnitConversions()
        Dim vehicle = VehicleFile()
        Dim sim = NewSim(vehicle)
        Try
            ' 1 kn is 1852 m per hour, so 10 m/s is 36000 / 1852 ≈ 19.438 kn.
            Assert.Equal(19.438, CDbl(sim.mps_to_kts(10)), 3)
            Assert.Equal(10.0, CDbl(sim.kts_to_mps(CDbl(sim.mps_to_kts(10)))), 9)
            Assert.Equal(1.852, CDbl(sim.kts_to_kph(1)), 9)
            Assert.Equal(1.0, CDbl(sim.kph_to_kts(1.852)), 9)
            Assert.Equal(3.048, CDbl(sim.fps_to_mps(10)), 9)
            Assert.Equal(10.0, CDbl(sim.mps_to_fps(3.048)), 9)
            Assert.Equal(304.8, CDbl(sim.ft_to_cm(10)), 9)
            ' 1 ft/s is 0.3048 * 3.6 = 1.09728 km/h.
            Assert.Equal(1.09728, CDbl(sim.fps_to_kph(1)), 9)
            Assert.Equal(100.0, CDbl(sim.ft_to_mtr(sim.mtr_to_ft(100))), 9)
            ' The packets carry the same scales, clamped to 32 bits.
            Dim v As New UDPDataManager.dblval(10)
            Assert.Equal(304.8, v.fps_to_cmps(), 9)
            Assert.Equal(3.048, v.ft_to_mtr(), 9)
            ' 1e20 * 100 is beyond Int32, so the packet value is clamped to Int32.MaxValue.
            Assert.Equal(CDbl(Int32.MaxValue), New UDPDataManager.dblval(1.0E+20).valx100())
        Finally
            Close(sim, vehicle)
        End Try
    End Sub
End Class
