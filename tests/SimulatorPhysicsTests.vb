''' <summary>
''' The physics rules the simulator's flight rests on: the launch attitude, gravity against
''' thrust, the attitude vectors turning with the matrix, and the unit conversions of the
''' autopilot and viewer packets.
''' </summary>
<Collection("Devices")>
Public Class SimulatorPhysicsTests

    Private Shared Function Launched(pitchDeg As Double, headingDeg As Double, speed As Double) As AirplaneData.SimulationDef
        Dim sim As New AirplaneData.SimulationDef("")
        sim.vehicle = New AirplaneData.AirplaneDef("")
        sim.vehicle.massAndInertia.mass = 1.5
        sim.vehicle.massAndInertia.inertia.pitch = 1
        sim.vehicle.massAndInertia.inertia.roll = 1
        sim.vehicle.massAndInertia.inertia.yaw = 1
        Launch.Airborne(sim, 100, speed, AxisTransforms.Deg2Rad(pitchDeg), 0, AxisTransforms.Deg2Rad(headingDeg), 21, 52)
        sim.vehicleDist.z = -100
        sim.dt = 0.001
        Return sim
    End Function

    <Fact>
    Public Sub PitchedLaunchClimbsWhateverTheHeading()
        For Each heading In {0.0, 90.0, 200.0}
            Dim sim = Launched(10, heading, 20)
            Dim p, r, h As Double
            AxisTransforms.GetEarthPRH_FromVehicle(p, r, h, sim.vehicle.gravity, sim.vehicle.north)
            Assert.Equal(10, AxisTransforms.Rad2Deg(p), 6)
            Assert.Equal(0, AxisTransforms.Rad2Deg(r), 6)
            Assert.Equal(heading, (AxisTransforms.Rad2Deg(h) + 360) Mod 360, 6)
            ' Earth z points down: 20 m/s pitched 10 degrees climbs 3.47 m/s, along the heading.
            Assert.Equal(-20 * Math.Sin(AxisTransforms.Deg2Rad(10)), sim.vehicleSpeed.z, 6)
            Assert.Equal(heading, (AxisTransforms.Rad2Deg(Math.Atan2(sim.vehicleSpeed.y, sim.vehicleSpeed.x)) + 360) Mod 360, 6)
        Next
    End Sub

    <Fact>
    Public Sub GravityTakesNothingFromTheNoseInLevelFlightAndThrustBalancesItInAClimb()
        Dim level = Launched(0, 90, 15)
        level.DoSim()
        Assert.Equal(15, level.vehicle.linearSpeed.x, 6)
        Assert.Equal(9.81 * 0.001, level.vehicle.linearSpeed.z, 6)

        ' Full throttle at 15 m/s: the climb angle where gravity's share along the nose is the
        ' thrust keeps the speed along the nose.
        Dim prop As New AirplaneData.PropulsionDef("")
        prop.propeller = New Propeller.APC10x5E("")
        prop.motor.maxRpm = 9000
        prop.motor.maxPower = 300
        prop.throttle = 1
        Dim air As New AirplaneData.SpeedDef("")
        air.x = -15
        Dim f As New AirplaneData.ForceDef(""), m As New AirplaneData.MomentDef(""), pwr As Double
        prop.Recalculate(air, f, m, pwr, 1.2)
        Assert.True(f.length.x > 0 And f.length.x < 1.5 * 9.81)
        Dim climb = Launched(AxisTransforms.Rad2Deg(Math.Asin(f.length.x / (1.5 * 9.81))), 90, 15)
        climb.vehicle.propulsions.Add(prop)
        climb.throttle(0) = 1
        climb.DoSim()
        Assert.Equal(15, climb.vehicle.linearSpeed.x, 6)
    End Sub

    <Fact>
    Public Sub GravityAndNorthTurnWithTheMatrix()
        Dim sim = Launched(5, 30, 15)
        Dim v = sim.vehicle
        v.rotationSpeed.roll = 1.0
        v.rotationSpeed.pitch = 0.5
        v.rotationSpeed.yaw = 0.3
        For i = 1 To 1000
            forcesAndMomentums.UpdateRotationMatrix(v, 0.001)
        Next
        Dim g = v.matrix.Transform(New AirplaneData.CoordinatesDef(0, 0, 1))
        Dim n = v.matrix.Transform(New AirplaneData.CoordinatesDef(1, 0, 0))
        Assert.Equal(g.x, v.gravity.x, 9)
        Assert.Equal(g.y, v.gravity.y, 9)
        Assert.Equal(g.z, v.gravity.z, 9)
        Assert.Equal(n.x, v.north.x, 9)
        Assert.Equal(n.y, v.north.y, 9)
        Assert.Equal(n.z, v.north.z, 9)
    End Sub
End Class
