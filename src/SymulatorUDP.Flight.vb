' Runs the simulator's side of a hardware-in-the-loop flight. On each TimerSim tick the elapsed
' time is measured, ExchangeData reads the autopilot's mode and servo-pulse words from the UDP
' device, turns them into normalised commands plus wind, gust and thermal for the data manager,
' and SendToAutopilot packs the simulated sensor state into a fixed-order report sent back.
' BtnStart_Click must run first: it creates and initialises the data manager, places the aircraft
' relative to a base point and announces that base through SendBase. Stop, Pause and Terminate
' then drive the same manager through its pause and terminate fields, while the rest keeps the
' embedded map page, charts, buttons and the external viewer in step.
#Region " Imports "

Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Net.Sockets


#End Region

Partial Public Class SymulatorUDP
    Inherits UserControl

#Region " Flight data exchange "

    ''' <summary>
    ''' Receives dt in seconds from the timer. Nothing happens unless the device is named "AP", its
    ''' read reports no error, and the first word is nonzero, so a zero mode word skips the whole
    ''' exchange, including the reply to the autopilot.
    ''' </summary>
    Private Sub ExchangeData(ByVal dt As Double)
        If device.myName = "AP" Then

            device.ReadAPI1_Long(UDPDevice.REQUEST.LONGs1)
            If device.api1_err <> "" Then Exit Sub
            If device.api1_l0 <> 0 Then

                ' The first word packs three fields: bits 0-15 are the autopilot mode, bits 16-23
                ' the navigation mode and bits 24-31 the navigation step. For example &H02030003
                ' gives apMode 3, naviMode 3 and naviStep 2.
                apMode = CInt(device.api1_l0 And &HFFFF)
                naviMode = CInt((device.api1_l0 >> 16) And &HFF)
                naviStep = CInt((device.api1_l0 >> 24) And &HFF)

                ' Each following word carries 16-bit pulse widths, low half first and high half
                ' second; only the low half of the elevator and rudder words is read.
                ail1PPM = CInt(device.api1_l1 And &HFFFF)
                ail2PPM = CInt(device.api1_l1 >> 16)
                elevPPM = CInt(device.api1_l2 And &HFFFF)
                ruddPPM = CInt(device.api1_l3 And &HFFFF)
                thr0PPM = CInt(device.api1_l4 And &HFFFF)
                thr1PPM = CInt(device.api1_l4 >> 16)
                thr2PPM = CInt(device.api1_l5 And &HFFFF)
                thr3PPM = CInt(device.api1_l5 >> 16)
                thr4PPM = CInt(device.api1_l6 And &HFFFF)
                thr5PPM = CInt(device.api1_l6 >> 16)
                thr6PPM = CInt(device.api1_l7 And &HFFFF)
                thr7PPM = CInt(device.api1_l7 >> 16)

                naviCourseDiff = utils.GetSigned16(CInt(device.api1_l8 And &HFFFF))

                ' Only the first four throttles reach levers and labels; thr4PPM to thr7PPM are
                ' decoded but only kept in their fields.
                LevAil1.value = ail1PPM
                LevAil2.value = ail2PPM
                LevRudd.value = ruddPPM
                LevElev.value = elevPPM
                LevThr0.value = thr0PPM
                LevThr1.value = thr1PPM
                LevThr2.value = thr2PPM
                LevThr3.value = thr3PPM

                Pulse_Aileron1.Text = PPM_us(ail1PPM)
                Pulse_Aileron2.Text = PPM_us(ail2PPM)
                Pulse_Rudder.Text = PPM_us(ruddPPM)
                Pulse_Elevator.Text = PPM_us(elevPPM)
                Pulse_Throttle0.Text = PPM_us(thr0PPM)
                Pulse_Throttle1.Text = PPM_us(thr1PPM)
                Pulse_Throttle2.Text = PPM_us(thr2PPM)
                Pulse_Throttle3.Text = PPM_us(thr3PPM)

                dataManager.navimode = naviMode
                dataManager.navistep = naviStep
                dataManager.naviCourseDiff = naviCourseDiff


                ' Codes outside 1 to 11 leave strNaviMode as it was on the previous call. Some
                ' codes share a label: 5 and 8 show "BASE", 3 and 10 "WAYP", 4 and 11 "ROUTE".
                Select Case naviMode
                    Case 1
                        strNaviMode = "CIRC"

                    Case 2
                        strNaviMode = "HOLD"

                    Case 3
                        strNaviMode = "WAYP"

                    Case 4
                        strNaviMode = "ROUTE"

                    Case 5
                        strNaviMode = "BASE"

                    Case 6
                        strNaviMode = "RUNW"

                    Case 7
                        strNaviMode = "LAND"

                    Case 8
                        strNaviMode = "BASE"

                    Case 9
                        strNaviMode = "ILS"

                    Case 10
                        strNaviMode = "WAYP"

                    Case 11
                        strNaviMode = "ROUTE"


                End Select
                dataManager.strNaviMode = strNaviMode

                ' Codes 0 and 1 both show "OFF"; any code above 4 shows "----".
                Select Case apMode
                    Case 0, 1 : strApMode = "OFF"
                    Case 2 : strApMode = "STAB"
                    Case 3 : strApMode = "AUTO"
                    Case 4 : strApMode = "Acro"
                    Case Else : strApMode = "----"
                End Select
                dataManager.strApMode = strApMode

                ' Horizontal distance from the base point, since vehicleDist is measured from it;
                ' x = 300 and y = 400 give 500.
                dataManager.distance = System.Math.Sqrt((System.Math.Pow(AirplaneData.sim.vehicleDist.x, 2)) + (System.Math.Pow(AirplaneData.sim.vehicleDist.y, 2)))

                If dataManager Is Nothing OrElse Not dataManager.Initialised() Then Exit Sub
                dataManager.connected = True

                ' Stick pulses are centred on 1500 with a 500 span, so 1000 to 2000 maps to -1 to
                ' +1 (1750 gives 0.5). Throttle pulses map 1000 to 2000 onto 0 to 1 (1500 gives
                ' 0.5).
                dataManager.rudder_cmd_norm = (ruddPPM - 1500) / 500.0
                dataManager.aileron_cmd_norm = (ail1PPM - 1500) / 500.0
                dataManager.elevator_cmd_norm = (elevPPM - 1500) / 500.0

                dataManager.throttle_cmd_norm0 = (thr0PPM - 1000) / 1000.0
                dataManager.throttle_cmd_norm1 = (thr1PPM - 1000) / 1000.0

                dataManager.delta_T = dt

                ' numWindFrom is the direction the wind comes from in degrees. The minus signs
                ' point the vector the way the air moves, and dividing by 3.6 turns km/h into m/s,
                ' so 36 km/h from 0° gives wind.x = -10 and wind.y = 0.
                Dim wHDnR = CType(Me.numWindFrom.Value, Double) * Math.PI / 180.0

                dataManager.wind.x = -CType(numWindSpeed.Value / 3.6 * Math.Cos(wHDnR), Double)
                dataManager.wind.y = -CType(numWindSpeed.Value / 3.6 * Math.Sin(wHDnR), Double)

                ' The gust value persists between calls and changes only once more than 0.1 s has
                ' accumulated. Each change keeps 99.5% of the old value and adds a random step of
                ' up to ±10% of the gust setting in m/s, because Rnd() lies in [0, 1). It is then
                ' added along the wind axis.
                Static gust As Double = 0.0
                Static gustTim As Double = 0.0
                gustTim = gustTim + dt
                If gustTim > 0.1 Then
                    gust = 0.995 * gust + (Rnd() - 0.5) / 5.0 * (CType(numWindGust.Value, Double) / 3.6)
                    gustTim = 0.0
                End If
                dataManager.wind.x += (gust * Math.Cos(wHDnR))
                dataManager.wind.y += (gust * Math.Sin(wHDnR))

                Dim therm As Double = 0.0
                dataManager.wind.z = 0.0
                ' Both thermal settings must be positive, otherwise wind.z stays 0. Position is
                ' scaled so one thermal diameter from the base point gives r = 3. At the centre
                ' therm is about 0.94 × numThermMax. At one diameter out it is about -0.13 ×
                ' numThermMax, so lift turns to sink further out.
                If numThermMax.Value > 0 And numThermDiam.Value > 0 Then
                    Dim th As Decimal = 2 * numThermMax.Value

                    Dim t1 As Double = -0.3
                    Dim t2 As Double = 0.2
                    Dim t3 As Double = 1.5

                    Dim x As Double = AirplaneData.sim.vehicleDist.x / CType(numThermDiam.Value, Double) * 3.0
                    Dim y As Double = AirplaneData.sim.vehicleDist.y / CType(numThermDiam.Value, Double) * 3.0
                    Dim rr As Double = x ^ 2 + y ^ 2
                    Dim r As Double = Math.Sqrt(rr)

                    therm = th * (Math.Cos(r) + t1 * Math.Cos(t2 + 3.0 * r)) / (t3 + rr)
                    ' z grows downward here (vehicleDist.z is minus the altitude), so a positive
                    ' therm becomes an upward wind.
                    dataManager.wind.z = -therm
                End If


                ' Gust is converted back to km/h so the label matches the wind setting's unit.
                TxWind.Text = (CType(numWindSpeed.Value, Double) + gust * 3.6).ToString("N0")
                TxGust.Text = (gust * 3.6).ToString("N1")
                TxTherm.Text = therm.ToString("N1")

                ' Simulation data is sent only while unpaused. SendToAutopilot below runs either
                ' way, so the autopilot keeps receiving reports with the pause bit set.
                If dataManager.pause = 0 Then
                    dataManager.SendData()

                    ' Debug values are logged once more than 0.5 s of dt has accumulated. Wing
                    ' rows are logged only when both wings exist.
                    dataUpdateTime += dt
                    If dataUpdateTime > 0.5 Then
                        dataUpdateTime = 0.0
                        forcesAndMomentums.SetDataLog("Speed X", AirplaneData.sim.vehicleSpeed.x, False)
                        forcesAndMomentums.SetDataLog("Speed Y", AirplaneData.sim.vehicleSpeed.y, False)
                        forcesAndMomentums.SetDataLog("Speed z", AirplaneData.sim.vehicleSpeed.z, False)
                        forcesAndMomentums.SetDataLog("heading", dataManager.GPS_course_deg(), False)
                        If AirplaneData.sim.vehicle.leftWing IsNot Nothing And AirplaneData.sim.vehicle.rightWing IsNot Nothing Then
                            forcesAndMomentums.SetDataLog2("Wing air X", AirplaneData.sim.vehicle.leftWing.mAir.x, AirplaneData.sim.vehicle.rightWing.mAir.x)
                            forcesAndMomentums.SetDataLog2("Wing air y", AirplaneData.sim.vehicle.leftWing.mAir.y, AirplaneData.sim.vehicle.rightWing.mAir.y)
                            forcesAndMomentums.SetDataLog2("Wing air z", AirplaneData.sim.vehicle.leftWing.mAir.z, AirplaneData.sim.vehicle.rightWing.mAir.z)
                            forcesAndMomentums.SetDataLog2("Wing Clx", AirplaneData.sim.vehicle.leftWing.clnx, AirplaneData.sim.vehicle.rightWing.clnx)
                            forcesAndMomentums.SetDataLog2("Wing Cdx", AirplaneData.sim.vehicle.leftWing.cdnx, AirplaneData.sim.vehicle.rightWing.cdnx)
                            forcesAndMomentums.SetDataLog2("Wing force X", AirplaneData.sim.vehicle.leftWing.mForce.length.x, AirplaneData.sim.vehicle.rightWing.mForce.length.x)
                            forcesAndMomentums.SetDataLog2("Wing force y", AirplaneData.sim.vehicle.leftWing.mForce.length.y, AirplaneData.sim.vehicle.rightWing.mForce.length.y)
                            forcesAndMomentums.SetDataLog2("Wing force z", AirplaneData.sim.vehicle.leftWing.mForce.length.z, AirplaneData.sim.vehicle.rightWing.mForce.length.z)
                            forcesAndMomentums.SetDataLog2("Wing AoA", AxisTransforms.Rad2Deg(AirplaneData.sim.vehicle.leftWing.angleOfAttack), AxisTransforms.Rad2Deg(AirplaneData.sim.vehicle.rightWing.angleOfAttack))
                        End If
                    End If

                    Dim fW As AirplaneData.ForceDef = AirplaneData.sim.vehicle.forces.Last
                End If

                SendToAutopilot(dt)

            End If    '  ap1->l0

        Else
            'sim

        End If
    End Sub


    ''' <summary>
    ''' The autopilot reads this report by position, so the order, field sizes and scaling of every
    ''' Add call must stay exactly in step with it.
    ''' </summary>
    Public Sub SendToAutopilot(ByVal dt As Double)


        Dim send As ReportBuf = New ReportBuf
        Dim stat As Integer = 0
        ' Status bits: 1 means paused, 2 means a base is being stored, 4 means PWM output is
        ' enabled.
        If dataManager.pause Then stat = stat Or &H1
        stat = stat Or PWMEnableFlag()

        ' Body rates and load factors go as value × 1000 in signed 16 bits, the load factors with
        ' their sign flipped. Pitch and roll go as degrees × 100; heading goes unsigned.
        send.AddI16(dataManager.roll_p_aero_rad_sec.valx1000())
        send.AddI16(dataManager.pitch_q_aero_rad_sec.valx1000())
        send.AddI16(dataManager.yaw_r_aero_rad_sec.valx1000())
        send.AddI16(Math.Round(-dataManager.n_pilot_x_norm.valx1000))
        send.AddI16(Math.Round(-dataManager.n_pilot_y_norm.valx1000))
        send.AddI16(Math.Round(-dataManager.n_pilot_z_norm.valx1000))
        send.AddI16(dataManager.pitch_theta_deg.valx100)
        send.AddI16(dataManager.roll_phi_deg.valx100)
        send.AddU16(dataManager.head_psi_deg.valx100)

        ' Longitude, then latitude, as degrees × 10^7 in signed 32 bits. 19.5° becomes 195000000,
        ' and ±180° still fits below 2^31.
        send.AddI32(dataManager.long_gc_deg.Value * 10000000.0)
        send.AddI32(dataManager.lat_gc_deg.Value * 10000000.0)

        ' Course is degrees × 100. Speeds are converted from ft/s to cm/s, and height above ground
        ' from feet to centimetres in 32 bits.
        send.AddU16(dataManager.GPS_course_deg() * 100.0)
        send.AddU16(dataManager.vg_fps.fps_to_cmps())
        send.AddI16(dataManager.h_dot_fps.fps_to_cmps())
        send.AddI32(dataManager.h_agl_ft.ft_to_cm())

        ' Each report flags the base while storeBase counts down. The map marker is added only at
        ' count 1, the last flagged report, and only once the page is ready. The decrement comes
        ' after sending, so storeBase = 4 flags four reports.
        If dataManager.connected And dataManager.storeBase > 0 Then
            If dataManager.storeBase = 1 And ready Then WebBrowser1.Document.InvokeScript("AddBase", New [Object]() {dataManager.long_gc_deg.Value, dataManager.lat_gc_deg.Value, False})
            stat = stat Or &H2
        End If
        ' dt goes as whole milliseconds in one byte, so 0.02 s becomes 20. The constant 8 follows
        ' the status byte, and true airspeed in cm/s comes last.
        send.AddU8(dt * 1000.0)
        send.AddU8(stat) ' status
        send.AddU8(8)
        send.AddU16(dataManager.vtrue_fps.fps_to_cmps())


        device.WriteAPI1_buf(UDPDevice.REQUEST.LONGs0, send)

        If dataManager.storeBase > 0 Then dataManager.storeBase -= 1

    End Sub
#End Region

#Region " Menu & Gui "

    ''' <summary>
    ''' Nothing is saved until the map page has been loaded. Map centre and zoom are stored only
    ''' when the page is ready and all three values are nonzero, so an unpositioned map does not
    ''' overwrite the saved view. The vehicle file is saved regardless.
    ''' </summary>
    Public Sub Save()
        If Not loaded Or Me.WebBrowser1 Is Nothing Then Exit Sub

        If ready Then
        ClearPath()

        Dim syLon As Double = CType(WebBrowser1.Document.InvokeScript("CenterLon"), Double)
        Dim SyLat As Double = CType(WebBrowser1.Document.InvokeScript("CenterLat"), Double)
        Dim SyZoom As Integer = CType(WebBrowser1.Document.InvokeScript("Zoom"), Integer)

        If SyZoom <> 0 And syLon <> 0.0 And SyLat <> 0.0 Then
            My.Settings.syZoom = SyZoom
            My.Settings.syLatitude = SyLat
            My.Settings.syLongitude = syLon
        End If
        End If
        My.Settings.vehicleFile = scriptFilename
        My.Settings.Save()
    End Sub

    Private Sub MnuClearGraph_Click(sender As Object, e As EventArgs)
        ClearCharts()
    End Sub

    ''' <summary>
    ''' The next four reports carry the base flag. The base position is whatever position those
    ''' reports contain, here the current simulated one.
    ''' </summary>
    Private Sub MnuStoreBase_click(sender As Object, e As EventArgs)
        dataManager.storeBase = 4
    End Sub

#End Region


#Region "GUI Map OSM"

    ''' <summary>
    ''' The map page is loaded the first time the control becomes visible. loaded is set before the
    ''' attempt, so a missing resource or any error leaves the browser empty and is never retried.
    ''' The resource name is the entry assembly's name followed by ".symulator_osm.html".
    ''' </summary>
    Private Sub SymulatorCtrl_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not loaded And Me.Visible Then
            loaded = True
            Try
                Dim executingAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
                Dim strAppName As String = executingAssembly.GetName().Name.ToString()
                Dim oStream As System.IO.Stream = executingAssembly.GetManifestResourceStream(strAppName & ".symulator_osm.html")
                If Not (oStream Is Nothing) Then
                    Using sr As New System.IO.StreamReader(oStream)
                        WebBrowser1.DocumentText = sr.ReadToEnd()
                    End Using
                End If
            Catch

            End Try
        End If
    End Sub

    Public Sub Map_MouseMove(lat As Double, lng As Double)
        buddyLon = lng
        buddyLat = lat
        ' The altitude is a value derived from the position. Lat 50.1234 and lng 19.5678 give
        ' 69691.2 Mod 100 = 91.2, which becomes 91.
        buddyAlt = CInt((lng + lat) * 1000 Mod 100)
        buddyTim = 0
    End Sub

    Public Sub AddToPath(lon As Double, lat As Double, head As Integer)
        ' The script receives latitude before longitude, the reverse of this method's parameter
        ' order.
        If ready Then Me.WebBrowser1.Document.InvokeScript("AddToPath", New [Object]() {lat, lon, head})
    End Sub

#End Region

    ''' <summary>
    ''' Settings are saved first. An initialised manager gets terminate = 1 sent before it is
    ''' closed, and the reference is dropped in either case.
    ''' </summary>
    Public Sub Terminate()
        Save()
        If dataManager IsNot Nothing Then
            If dataManager.Initialised() Then
                dataManager.terminate = 1
                dataManager.SendData()
                dataManager.Close()
            End If
            dataManager = Nothing
        End If
    End Sub

    Private Sub AddChartPoint(p As System.Windows.Forms.DataVisualization.Charting.DataPointCollection, val As Double)
        p.AddY(val)
    End Sub

#Region "GUI Course chart"
    Private Sub PaintCourse(sender As Object, e As PaintEventArgs)
        Dim newGfx As Graphics = e.Graphics
        newGfx = Nothing
    End Sub

#End Region

#Region " Timers "

    Private Sub TimerSim_Tick(sender As Object, e As EventArgs) Handles TimerSim.Tick
        If dataManager Is Nothing Then Exit Sub
        If Not dataManager.Initialised() Then Exit Sub

        ' Ticks are 100 ns, so dividing by 10000 gives milliseconds.
        Dim msNow As Int64 = CType(Now.Ticks / 10000.0, Int64)

        Dim dt As Double = TimerSim.Interval

        ' The measured loop time replaces the nominal interval, except on the first tick or when
        ' it is under 5 ms or over ten intervals. With a 20 ms interval, a 300 ms stall still
        ' yields dt = 20.
        If prev > 0 Then
            Dim msLoop As Long = (msNow - prev)
            SimLoopMs.Value = msLoop
            dt = CType(msLoop, Double)
            If dt < 5 Or dt > 10 * TimerSim.Interval Then dt = TimerSim.Interval
        End If
        prev = msNow

        ExchangeData(dt / 1000.0)


        ' Both timings are measured from the start of this tick: ms_t0 covers the data exchange,
        ' and ms_t2 the whole tick.
        ms_t0 = (Now.Ticks / 10000.0) - prev

        Static i As Integer

        i = i + 1
        ' Readouts refresh on every second tick.
        If i = 2 Then
            i = 0
            TxVario.Text = dataManager.h_dot_fps.fps_to_mps().ToString("N1")
            TxAltitude.Text = CInt(dataManager.h_agl_ft.ft_to_mtr) & ""
            TxCourse.Text = CInt(dataManager.GPS_course_deg) & ""
            TxSpeed.Text = CInt(dataManager.vg_fps.fps_to_kph) & ""

        End If

        If dataManager.pause = 0 Then
            ' j starts at 100, so the first unpaused tick updates position and path at once. After
            ' that they update on every 11th unpaused tick.
            Static j As Short = 100
            j = CShort(j + 1)
            If j > 10 Then

                InfoLonLat.Text = "Lat: " & Math.Round(dataManager.lat_gc_deg.Value, 5) & " Lon: " & Math.Round(dataManager.long_gc_deg.Value, 5)

                AddToPath(dataManager.long_gc_deg.Value, dataManager.lat_gc_deg.Value, CInt(dataManager.head_psi_deg.Value))
                j = 0
            End If
        End If
        ms_t2 = (Now.Ticks / 10000.0) - prev
        ' Any exception from showing the execution time is ignored, so the tick always completes.
        Try
            SimExecMs.Value = ms_t2
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "GUI Charts"

    ''' <summary>
    ''' Empties the three charts' series by name; the names are looked up on each chart at run time.
    ''' </summary>
    Public Sub ClearCharts()
        ChartSpeed.Series("GPS").Points.Clear()
        ChartSpeed.Series("Airspd").Points.Clear()
        ChartAlt.Series("Vario").Points.Clear()
        ChartAlt.Series("AMSL").Points.Clear()

        ChartAngle.Series("Pitch").Points.Clear()
        ChartAngle.Series("Roll").Points.Clear()
        ChartAngle.Series("GyroPitch").Points.Clear()
        ChartAngle.Series("GyroRoll").Points.Clear()
    End Sub
#End Region

    ''' <summary>
    ''' The button shows "Paused" only when an initialised manager has pause set. Every other state,
    ''' including no manager, shows "Pause".
    ''' </summary>
    Private Sub SetPauseButton()
        If Not dataManager Is Nothing Then
            If dataManager.Initialised() Then
                If dataManager.pause <> 0 Then
                    BtnPause.BackColor = Color.LightCoral
                    BtnPause.Text = "Paused"
                    Exit Sub
                End If
            End If
        End If
        BtnPause.BackColor = Color.Transparent
        BtnPause.Text = "Pause"
    End Sub

    ''' <summary>
    ''' Shows "Started" only for an initialised, unpaused manager.
    ''' </summary>
    Private Sub SetStartButton()
        If Not dataManager Is Nothing Then
            If dataManager.Initialised() Then
                If dataManager.pause = 0 Then
                    BtnStart.BackColor = Color.LightGreen
                    BtnStart.Text = "Started"
                    Exit Sub
                End If
            End If
        End If
        BtnStart.BackColor = Color.Transparent
        BtnStart.Text = "Start"
    End Sub

    <DllImport("user32.dll")>
    Private Shared Function ShowWindowAsync(hWnd As HandleRef, nCmdShow As Integer) As Boolean
    End Function
    <DllImport("user32.dll")>
    Private Shared Function SetForegroundWindow(hWnd As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' The first running process whose name contains "FlightSimViewer" and has a main window is
    ''' raised and brought to the front, and the method returns. Otherwise the viewer is started
    ''' from the executable's folder, then from the configured debug path. Both start failures are
    ''' ignored, and the working directory stays the executable's folder for the second try.
    ''' </summary>
    Public Sub ActivateViewer()
        Dim processes As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcesses()
        For Each p As System.Diagnostics.Process In processes
            ' A process that ends while the list is read has no name any more: it is skipped.
            Try
            If p.ProcessName.Contains("FlightSimViewer") And p.MainWindowHandle <> IntPtr.Zero Then
                ShowWindowAsync(New HandleRef(Nothing, p.MainWindowHandle), 9)
                SetForegroundWindow(p.MainWindowHandle)
                Exit Sub
            End If
            Catch ex As InvalidOperationException
            End Try
        Next

        Dim Path As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
        Dim info As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo()
        info.FileName = Path & "/FlightSimViewer.exe"
        info.WorkingDirectory = Path

        Try
            System.Diagnostics.Process.Start(info)
        Catch ex As Exception
            Try
                info.FileName = My.Settings.dbgViewerPath & "/FlightSimViewer.exe"
                System.Diagnostics.Process.Start(info)
            Catch e As Exception
            End Try
        End Try

    End Sub


    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        If device Is Nothing Then
            MessageBox.Show("Autopilot not connected!")
            Exit Sub
        End If
        ' With no vehicle chosen the file dialog opens; cancelling it ends the start.
        If InfoScript.Text = "" Then OpenScriptDialog()
        If InfoScript.Text = "" Then Exit Sub

        ActivateViewer()

        If dataManager Is Nothing Then dataManager = New UDPDataManager

        SetlanuchGPSpos()

        If ready Then WebBrowser1.Document.InvokeScript("ClearPath")

        ' Only a first start places the aircraft. A restart of an initialised manager just resumes
        ' it.
        If Not dataManager.Initialised() Then
            ' Before the map page is ready its centre is the one it will open on.
            Dim syLon As Double = If(ready, CType(WebBrowser1.Document.InvokeScript("CenterLon"), Double), InitialLongitude)
            Dim SyLat As Double = If(ready, CType(WebBrowser1.Document.InvokeScript("CenterLat"), Double), InitialLatitude)
            ' The launch coordinates override the map centre only when both are nonzero.
            If LaunchLonDeg.Value <> 0 And LaunchLatDeg.Value <> 0 Then
                syLon = CType(LaunchLonDeg.Value, Double)
                SyLat = CType(LaunchLatDeg.Value, Double)
            End If

            ' Latitude is limited to ±85° because lon_m2deg divides by its cosine. At 85° one
            ' degree of longitude is already about 11.5 times shorter than one of latitude.
            If SyLat > 85 Then SyLat = 85
            If SyLat < -85 Then SyLat = -85

            lon_deg2m = lat_deg2m * Math.Cos(AxisTransforms.Deg2Rad(SyLat))
            lon_m2deg = lat_m2deg / Math.Cos(AxisTransforms.Deg2Rad(SyLat))

            ' The base point lies LaunchDistance metres back from the chosen position along
            ' LaunchAzimuth, and vehicleDist puts the aircraft the same distance forward from the
            ' base. With 100 m at azimuth 0 the base is 100 m south in latitude, and vehicleDist
            ' is (100, 0).
            Dim longDeg As Double = syLon - CType(Me.LaunchDistance.Value, Double) * lon_m2deg * Math.Sin(AxisTransforms.Deg2Rad(CType(Me.LaunchAzimuth.Value, Double)))
            Dim latDeg As Double = SyLat - CType(Me.LaunchDistance.Value, Double) * lat_m2deg * Math.Cos(AxisTransforms.Deg2Rad(CType(Me.LaunchAzimuth.Value, Double)))
            ' If initialisation fails the manager is discarded, so the next click starts over.
            If Not dataManager.Initialize("", "", Me.scriptFilename, longDeg, latDeg) Then
                dataManager = Nothing
                Exit Sub
            End If
            ' The debug tab's grid shows what the physics logs from here on.
            forcesAndMomentums.InitDataLog(DataLog)


            AirplaneData.sim.friction = CType(Me.LaunchFriction.Value, Double)

            ' The aircraft is launched at the chosen position, not at the base.
            Launch.Airborne(AirplaneData.sim, CType(Me.LaunchAltitude.Value, Double), CType(Me.LaunchSpeed.Value, Double) / 3.6, AxisTransforms.Deg2Rad(CType(Me.LaunchPitch.Value, Double)), AxisTransforms.Deg2Rad(CType(Me.launchRoll.Value, Double)), AxisTransforms.Deg2Rad(CType(Me.LaunchHeading.Value, Double)), syLon, SyLat)
            AirplaneData.sim.vehicleDist.x = CType(Me.LaunchDistance.Value, Double) * Math.Cos(AxisTransforms.Deg2Rad(CType(Me.LaunchAzimuth.Value, Double)))
            AirplaneData.sim.vehicleDist.y = CType(Me.LaunchDistance.Value, Double) * Math.Sin(AxisTransforms.Deg2Rad(CType(Me.LaunchAzimuth.Value, Double)))
            AirplaneData.sim.vehicleDist.z = -CType(Me.LaunchAltitude.Value, Double)

            ' The base is announced at altitude 0.
            SendBase(longDeg, latDeg, 0)
        Else
            If dataManager.pause Then
                dataManager.pause = 0
                dataManager.SendData()
            End If
        End If

        BtnStart.BackColor = Color.Transparent
        BtnStop.BackColor = Color.Transparent

        ' Every path that reaches here ends unpaused, with the state sent to the simulation.
        dataManager.pause = 0
        dataManager.SendData()

        SetPauseButton()
        SetStartButton()

    End Sub

    ''' <summary>
    ''' Works only with the "AP" device and a read without error. The manager's position is
    ''' temporarily replaced by the base, five reports with dt 0 go out 100 ms apart, and the old
    ''' position is restored, which blocks the caller for about half a second.
    ''' </summary>
    Public Sub SendBase(lonDeg As Double, latDeg As Double, altMtr As Integer)
        If device.myName = "AP" Then
            device.ReadAPI1_Long(UDPDevice.REQUEST.LONGs1)
            If device.api1_err <> "" Then Exit Sub
            dataManager.connected = True
        Else
            Exit Sub
        End If


        ' This runs before the snapshot, so the values restored afterwards are those present after
        ' this call.
        dataManager.DataFromSIM_HITL()

        Dim oldLong As Double = dataManager.long_gc_deg.Value
        Dim oldlat As Double = dataManager.lat_gc_deg.Value
        Dim oldAlt As Double = dataManager.h_agl_ft.Value
        dataManager.long_gc_deg.Value = lonDeg
        dataManager.lat_gc_deg.Value = latDeg
        dataManager.h_agl_ft.Value = CDbl(mtr_to_ft(altMtr))
        dataManager.baseLat = latDeg
        dataManager.baseLon = lonDeg

        ' With five sends, the first four carry the base flag, the fourth also adds the map
        ' marker, and the fifth is unflagged.
        dataManager.storeBase = 4

        For i As Integer = 5 To 1 Step -1
            SendToAutopilot(0.0)
            System.Threading.Thread.Sleep(100)
        Next

        dataManager.long_gc_deg.Value = oldLong
        dataManager.lat_gc_deg.Value = oldlat
        dataManager.h_agl_ft.Value = oldAlt
    End Sub

    ''' <summary>
    ''' Only an initialised manager is stopped. It receives terminate = 1 before it is closed and
    ''' dropped, so the next Start initialises from scratch.
    ''' </summary>
    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles BtnStop.Click
        If dataManager Is Nothing Then Exit Sub
        If Not dataManager.Initialised() Then Exit Sub

        dataManager.terminate = 1
        dataManager.SendData()
        dataManager.Close()

        dataManager = Nothing

        SetPauseButton()
        SetStartButton()
        BtnStop.BackColor = Color.LightCoral
    End Sub

    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles BtnPause.Click
        If dataManager Is Nothing Then Exit Sub
        If Not dataManager.Initialised() Then Exit Sub

        ' Resuming also brings the viewer forward. Either change is sent to the simulation at
        ' once.
        If dataManager.pause Then
            dataManager.pause = 0
            ActivateViewer()
        Else
            dataManager.pause = 1
        End If
        dataManager.SendData()
        SetPauseButton()
        SetStartButton()
    End Sub


#Region " Scripts "

    ''' <summary>
    ''' Cancelling leaves scriptFilename and InfoScript unchanged. The chosen file's location is
    ''' remembered for the next dialog.
    ''' </summary>
    Private Sub OpenScriptDialog()
        Dim dlgOpen As OpenFileDialog = New OpenFileDialog()
        dlgOpen.DefaultExt = "vef"
        dlgOpen.Filter = "Vehicle file|*.vef"
        dlgOpen.InitialDirectory = utils.GetInitialPath("pathVehicle")
        If dlgOpen.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        utils.SetInitialPath("pathVehicle", dlgOpen.FileName)
        scriptFilename = dlgOpen.FileName
        InfoScript.Text = System.IO.Path.GetFileName(scriptFilename)
    End Sub

#End Region

    ''' <summary>
    ''' Supplies the value-4 bit of the status byte sent to the autopilot.
    ''' </summary>
    Private Function PWMEnableFlag() As Integer
        Return If(Me.CBPWMOutput.Checked, &H4, &H0)
    End Function

End Class
