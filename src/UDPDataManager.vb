Imports System.Net.Sockets
Imports System.Threading
Imports System.Text
Imports Parts


Public Class UDPDataManager

    ' Comments: All physical data are in standard units. If UDP data are not standard, they should be converted here
    Public sendtime As Double = 0
    Public received As Integer
    Public connected As Boolean
    Public aileron_cmd_norm As Double
    Public elevator_cmd_norm As Double
    Public rudder_cmd_norm As Double
    Public throttle_cmd_norm0 As Double
    Public throttle_cmd_norm1 As Double

    ''' <summary>
    ''' Wraps a Double whose reads are clamped: the raw value is stored unchanged and every read
    ''' through Value or a conversion passes through Limit32, so out-of-range inputs are kept but
    ''' never reported beyond ±Int32.MaxValue.
    ''' </summary>
    Class dblval
        Private mval As Double
        Public Property Value As Double
            Get
                Return Limit32(mval)
            End Get
            Set(value As Double)
                mval = value
            End Set
        End Property
        Public Sub New(val As Double)
            mval = val
        End Sub
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Knots to km/h uses 1.852, and kts_to_mps divides that by 3.6, so 10 kts gives 18.52 km/h
        ''' and about 5.144 m/s.
        ''' </summary>
        Public Function kts_to_kph() As Double
            Return Limit32(mval * 1.852)
        End Function
        Public Function kts_to_mps() As Double
            Return Limit32(mval * 1.852 / 3.6)
        End Function
        Public Function fps_to_mps() As Double
            Return Limit32(mval * 0.3048)
        End Function
        Function fps_to_cmps() As Double
            Return Limit32(mval * 30.48)
        End Function
        Public Function ft_to_mtr() As Double
            Return Limit32(mval * 0.3048)
        End Function
        Public Function ft_to_cm() As Double
            Return Limit32(mval * 30.48)
        End Function
        ''' <summary>
        ''' 1.09728 is 0.3048 × 3.6, so 100 ft/s reads as 109.728 km/h.
        ''' </summary>
        Public Function fps_to_kph() As Double
            Return Limit32(mval * 1.09728)
        End Function
        Public Function valx10() As Double
            Return Limit32(mval * 10.0)
        End Function
        Public Function valx100() As Double
            Return Limit32(mval * 100.0)
        End Function
        Public Function valx1000() As Double
            Return Limit32(mval * 1000.0)
        End Function

        ''' <summary>
        ''' Clamps symmetrically to ±2147483647; the lower bound is the negated maximum rather than
        ''' Int32.MinValue, so -3e9 returns -2147483647. NaN fails both comparisons and is returned
        ''' as is.
        ''' </summary>
        Public Function Limit32(val As Double) As Double
            If val > Int32.MaxValue Then
                Return Int32.MaxValue
            ElseIf val < -Int32.MaxValue Then
                Return -Int32.MaxValue
            Else
                Return val
            End If
        End Function

        ''' <summary>
        ''' Uses 3.1415 for π, so 1 rad reads as about 57.30 degrees.
        ''' </summary>
        Public Function Rad_to_deg()
            Return Limit32(mval * 360.0 / (2 * 3.1415))
        End Function

    End Class

    ''' <summary>
    ''' Only magnitudes strictly below 0.01 count as zero; exactly 0.01 does not.
    ''' </summary>
    Private Function ArgIsZero(val As Double) As Boolean
        If val < 0.01 And val > -0.01 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Ground-track course in degrees clockwise from north, taken from the north and east velocity
    ''' components. Atan2(east, north) yields -180..180, and negative results are shifted up by 360.
    ''' For example, north 0 and east -10 give -π/2, about -90.0 with the 6.283 divisor, so the
    ''' result is about 270. When both components are below 0.01 ft/s the track is undefined and 0
    ''' is returned.
    ''' </summary>
    Public Function GPS_course_deg() As Double
        If ArgIsZero(v_north_fps.Value) And ArgIsZero(v_east_fps.Value) Then
            Return 0
        End If
        Dim course As Double                                       'Used
        course = Math.Atan2(v_east_fps.Value, v_north_fps.Value) * 360.0 / 6.283
        If course < 0 Then
            course = course + 360.0
        End If
        Return course
    End Function


    ''''''''''
    ' Import from data exchange ASCII file
    '
    Public Function Initialize(simPath As String, simExe As String, script As String, lonDeg As Double, latDeg As Double) As Boolean

        ' The sender and a fresh simulation are set up before the vehicle loads. partList is
        ' cleared first so parts of a previous vehicle do not mix with those passed to
        ' LoadVehicleFile for this script.
        scriptFile = script
        InitializeSender()

        sim = New SimulationDef("")

        partList.Clear()
        sim.vehicle = LoadVehicleFile(script, partList)

        ' A failed load tears down through Close, which also drops the shared simulation and the
        ' sender, so after a False return Initialised reports False.
        If sim.vehicle Is Nothing Then
            Close()
            Return False
        End If

        Return True
    End Function

    Public wind As New CoordinatesDef("wind")
    Public delta_T As Double
    Public terminate As UInt32
    Public pause As UInt32
    Dim varCount As Integer
    Dim varNames(100) As String
    ''' <summary>
    ''' varNames and varValues each have 101 slots, indices 0 to 100.
    ''' </summary>
    Dim varValues(100) As dblval
    Public storeBase As Integer
    Public baseLat As Double
    Public baseLon As Double
    Public navimode As Integer
    Public strNaviMode As String
    Public strApMode As String
    Public navistep As Integer
    Public naviCourseDiff As Integer
    Public distance As Double
    ''' <summary>
    ''' Each telemetry value below is a dblval, so its reads are clamped. DataFromSIM_HITL fills
    ''' them in feet, ft/s, degrees and g, and SendData converts some back to metric.
    ''' </summary>
    Public recDummy As New dblval
    Public recTime As New dblval
    Public roll_p_aero_rad_sec As New dblval
    Public pitch_q_aero_rad_sec As New dblval
    Public yaw_r_aero_rad_sec As New dblval
    Public vg_fps As New dblval
    Public vtrue_fps As New dblval
    Public roll_phi_deg As New dblval
    Public pitch_theta_deg As New dblval
    Public head_psi_deg As New dblval
    Public lat_gc_deg As New dblval
    Public long_gc_deg As New dblval
    Public h_agl_ft As New dblval
    Public v_north_fps As New dblval
    Public v_east_fps As New dblval
    Public v_down_fps As New dblval
    Public h_dot_fps As New dblval
    Public n_pilot_x_norm As New dblval
    Public n_pilot_y_norm As New dblval
    Public n_pilot_z_norm As New dblval
    Public vc_kts As New dblval
    Public mach As New dblval
    Public beta_deg As New dblval
    Public alpha_deg As New dblval
    Public vtrue_kts As New dblval
    Public u_fps As New dblval
    Public v_fps As New dblval
    Public w_fps As New dblval
    Public lat_geod_deg As New dblval
    Public engine0_thrust_lbs As New dblval
    Public engine1_thrust_lbs As New dblval
    Public engine0_n1 As New dblval
    Public engine1_n1 As New dblval
    Public engine0_n2 As New dblval
    Public engine1_n2 As New dblval
    Public engine0_fuel_flow_rate_pps As New dblval
    Public engine1_fuel_flow_rate_pps As New dblval
    Public total_fuel_lbs As New dblval
    Public weight_lbs As New dblval
    Public empty_weight_lbs As New dblval
    Public gear_pos_norm As New dblval
    Public flap_pos_norm As New dblval
    Public speedbrake_pos_norm As New dblval
    Public right_aileron_pos_norm As New dblval
    Public elevator_pos_norm As New dblval
    Public rudder_pos_norm As New dblval
    Public pointmass_weight_lbs As New dblval
    Public pt_lbs_sqft As New dblval
    Public qbar_psf As New dblval
    Public tat_c As New dblval
    Public T_R As New dblval
    Public Re As New dblval
    Public load_factor As New dblval
    Public rho_slugs_ft3 As New dblval
    Public dt As New dblval
    Public geod_alt_ft As New dblval
    Public radius_to_vehicle_ft As New dblval
    Private scriptFile As String

    Public partList As New List(Of PartBase)

    Public h_sl_ft As New dblval

    '''''''''''''''''''''''''''''''''''''''''
    ' Environment housekeeping

    Const inputport = 6103
    Const outputport = 6102
    Dim receivingClient As UdpClient
    Dim sendingClient As UdpClient
    Dim receivingThread As Thread
    Dim closing As Boolean = False

    '''''''''''''''''''''''''''''''''''''''''
    ' Send data to SIM

    ' send UDP data to the simulator each frame
    ' both data frame time stamps should be identical

    Private Sub InitializeSender()
        Try
            ' Not connected: a connected socket fails its next send once nothing listens there.
            sendingClient = New UdpClient()
            ' Enabling broadcast lets viewerAddress be set to a broadcast address as well as a
            ' single host.
            sendingClient.EnableBroadcast = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each field is framed as "#name:value", the layout UDP_connector's Receiver splits on '#' and
    ''' then ':', so names and values must contain neither character. The dblval overload sends the
    ''' clamped Value.
    ''' </summary>
    Public Function UDPField(name As String, field As dblval) As String
        Dim res As String

        res = "#" + name + ":" + field.Value.ToString
        Return res
    End Function
    Public Function UDPField(name As String, field As String) As String
        Dim res As String

        res = "#" + name + ":" + field
        Return res
    End Function
    Public Function UDPField(name As String, field As Double) As String
        Dim res As String

        res = "#" + name + ":" + field.ToString
        Return res
    End Function

    Public Sub SendData()
        ' A Static local in an instance method keeps one counter per manager across calls, and the
        ' first packet is numbered 1.
        Static cnt As Integer = 0
        cnt = cnt + 1

        Dim str As String = "pack:" + cnt.ToString

        ' Angles and position go out as stored, while alt, speed and vario are divided by 3.281 to
        ' return from feet to metres. Because vg_fps was built with /0.3048, a ground speed of 10
        ' m/s goes out as 32.808/3.281 ≈ 9.9995.
        str = str + UDPField("roll", roll_phi_deg)
        str = str + UDPField("pitch", pitch_theta_deg)
        str = str + UDPField("yaw", head_psi_deg)
        str = str + UDPField("lat", lat_gc_deg)
        str = str + UDPField("lon", long_gc_deg)
        str = str + UDPField("alt", h_agl_ft.Value / 3.281)
        str = str + UDPField("cmg", Me.GPS_course_deg)
        str = str + UDPField("speed", vg_fps.Value / 3.281)
        str = str + UDPField("vario", h_dot_fps.Value / 3.281)

        str = str + UDPField("apmode", strApMode)
        str = str + UDPField("navimode", strNaviMode)
        str = str + UDPField("dist", distance)

        str = str + UDPField("baselat", baseLat)
        str = str + UDPField("baselon", baseLon)
        str = str + UDPField("watt", sim.vehicle.totalPower)
        str = str + UDPField("courseDiff", naviCourseDiff)
        ' airSpeed.x is negated as for vtrue_fps, but it is read straight from the vehicle, so it
        ' is neither clamped nor floored at zero.
        str = str + UDPField("airspeed", -sim.vehicle.airSpeed.x)

        Dim bytessend As Byte() = Encoding.ASCII.GetBytes(str)
        ' The viewer's address is a setting; its shipped value is this machine.
        sendingClient.Send(bytessend, bytessend.Length, My.Settings.viewerAddress, outputport)

        ' The packet is sent even while paused. A nonzero pause skips only stepping and readback,
        ' so the viewer keeps receiving the last state under a rising pack number.
        If pause Then
            Return
        End If

        ' Convert UDP parameters to simulation parameters
        sim.aileron = -aileron_cmd_norm
        sim.elevator = elevator_cmd_norm
        sim.rudder = -rudder_cmd_norm
        sim.throttle(0) = throttle_cmd_norm0
        sim.throttle(1) = throttle_cmd_norm1
        sim.wind = wind
        sim.dt = 0.001
        ' Half a step over the frame keeps the last step that summed steps overshoot.
        For dtime = sim.dt To delta_T + sim.dt / 2 Step sim.dt
            SetDataLog("Time", sim.time, False)
            sim.DoSim()
        Next

        ' Readback happens once per frame, after all steps, so the telemetry reflects only the
        ' state at the end of the frame.
        DataFromSIM_HITL()

    End Sub

    '''''''''''''''''''''''''''''''''''''''''
    '  Get data from SIM

    Public Sub DataFromSIM_HITL()

        ' recTime advances by the requested frame length, not by the summed steps actually taken.
        recTime.Value = recTime.Value + delta_T
        ' AHRS Sensor data (Navigation data)
        roll_p_aero_rad_sec.Value = sim.vehicle.rotationSpeed.roll
        pitch_q_aero_rad_sec.Value = sim.vehicle.rotationSpeed.pitch
        yaw_r_aero_rad_sec.Value = sim.vehicle.rotationSpeed.yaw
        ' Ground speed is the horizontal magnitude of the x and y components in m/s, converted to
        ' ft/s: components of 3 and 4 m/s give 5 m/s, about 16.40 ft/s.
        vg_fps.Value = Math.Sqrt(sim.vehicleSpeed.x * sim.vehicleSpeed.x + sim.vehicleSpeed.y * sim.vehicleSpeed.y) / 0.3048
        vtrue_fps.Value = -sim.vehicle.airSpeed.x / 0.3048
        ' Any negative result reads as 0.
        If vtrue_fps.Value < 0 Then vtrue_fps.Value = 0
        roll_phi_deg.Value = Rad2Deg(sim.vehicleAngle.roll)
        pitch_theta_deg.Value = Rad2Deg(sim.vehicleAngle.pitch)
        ' Negative yaw is wrapped by 2π before conversion, so the heading stays non-negative: -π/2
        ' becomes 3π/2, which is 270 degrees.
        If sim.vehicleAngle.yaw < 0 Then
            head_psi_deg.Value = Rad2Deg(sim.vehicleAngle.yaw + (2 * Math.PI))
        Else
            head_psi_deg.Value = Rad2Deg(sim.vehicleAngle.yaw)
        End If

        lat_gc_deg.Value = sim.vehicleGPS.latitude
        long_gc_deg.Value = sim.vehicleGPS.longitude
        ' Despite its name, h_agl_ft is filled from amsl converted to feet.
        h_agl_ft.Value = sim.vehicleGPS.amsl * 3.281
        ' x, y and z are taken as north, east and down. h_dot_fps is the negated down speed, so a
        ' climb reads as positive.
        v_north_fps.Value = sim.vehicleSpeed.x * 3.281
        v_east_fps.Value = sim.vehicleSpeed.y * 3.281
        v_down_fps.Value = sim.vehicleSpeed.z * 3.281
        h_dot_fps.Value = -sim.vehicleSpeed.z * 3.281
        ' Dividing the accelerations by 9.81 expresses them as multiples of g.
        n_pilot_x_norm.Value = sim.vehicle.linearAcceleration.x / 9.81
        n_pilot_y_norm.Value = sim.vehicle.linearAcceleration.y / 9.81
        n_pilot_z_norm.Value = sim.vehicle.linearAcceleration.z / 9.81
    End Sub

    Public Sub Close()
        ' sim is shared across managers, so Close clears it for all of them, and every Initialised
        ' returns False until some manager initialises again.
        sim = Nothing
        If sendingClient IsNot Nothing Then sendingClient.Close()
    End Sub

    Function Initialised() As Boolean
        ' sim is shared by every manager (AirplaneData.sim): one whose Initialize never ran has no sender.
        If sim Is Nothing Or sendingClient Is Nothing Then
            Return False
        End If
        ' This check is kept separate so that sim.vehicle is read only once sim is known to exist.
        If sim.vehicle Is Nothing Then
            Return False
        End If
        Return True
    End Function

End Class
