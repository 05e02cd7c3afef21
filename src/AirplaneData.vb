''' <summary>
''' Holds the flight model's shared state and data types, and advances one simulation step. Small
''' value classes for coordinates, angles, mass shapes, surfaces and forces follow ObjectDef's
''' ClassName/Dump/CopyFrom pattern, and each Dump chains to its base to build a nested text trace.
''' SimulationDef.DoSim drives each step: it applies pilot inputs to control surfaces and
''' propulsions, computes the relative airflow, calls forcesAndMomentums for forces, adds ground
''' friction, integrates, then updates earth position and GPS. The module-level sim, simStep and
''' simTime fields are visible to all callers. The longitude scale must be set through SetLonScale
''' before any longitude conversion.
''' </summary>
Public Module AirplaneData
    Public sim As SimulationDef
    ''' <summary>
    ''' Counts DoSim calls; it is incremented at the start of each step and is never reset in this
    ''' module.
    ''' </summary>
    Public simStep As Long = 0
    Public simTime As Long = 0

    Private Const lat_mtrToDeg = 0.000009 'latitude: 1 degree== 111 km
    Private Const lat_mtrToRad = 0.000009 * (Math.PI / 180)
    ''' <summary>
    ''' Longitude factors depend on latitude and stay zero until SetLonScale runs; before that,
    ''' LonMtrToDeg returns 0 and LonDegToMtr divides by zero, giving an infinite or NaN Double.
    ''' </summary>
    Private lon_mtrToDeg As Double
    Private lon_mtrToRad As Double

    ''' <summary>
    ''' Fixed scale, independent of position: 100 m north-south gives 100 × 0.000009 = 0.0009
    ''' degrees.
    ''' </summary>
    Public Function LatMtrToDeg(latMtr As Double) As Double
        Return latMtr * lat_mtrToDeg
    End Function

    Public Function LonMtrToDeg(lonMtr As Double) As Double
        Return lonMtr * lon_mtrToDeg
    End Function


    ''' <summary>
    ''' Inverse of LatMtrToDeg, dividing by the same factor, so 0.0009 degrees gives back 100 m.
    ''' </summary>
    Public Function LatDegToMtr(latDeg As Double) As Double
        Return latDeg / lat_mtrToDeg
    End Function

    ''' <summary>
    ''' Uses the scale from the latest SetLonScale call, so the result holds only near that
    ''' latitude.
    ''' </summary>
    Public Function LonDegToMtr(lonDeg As Double) As Double
        Return lonDeg / lon_mtrToDeg
    End Function

    ''' <summary>
    ''' A degree of longitude shrinks by cos(latitude), so the metre-to-degree factor grows by
    ''' 1/cos. At 60 degrees, cos = 0.5 and lon_mtrToDeg = 0.000018, so 100 m east is 0.0018
    ''' degrees. The input is clamped to ±179 before use, and DoSim calls this every step with the
    ''' current latitude.
    ''' </summary>
    Public Sub SetLonScale(latDeg As Double)
        If latDeg > 179 Then latDeg = 179
        If latDeg < -179 Then latDeg = -179
        lon_mtrToDeg = lat_mtrToDeg / Math.Cos(latDeg * Math.PI / 180)
        lon_mtrToRad = lat_mtrToRad / Math.Cos(latDeg * Math.PI / 180)
    End Sub
    ''' <summary>
    ''' Base for every data class here. Each subclass's Dump appends its own fields to
    ''' MyBase.Dump(), giving strings such as Coordinates&lt;center&gt;(X:...). CopyFrom is empty at
    ''' this level, and none of the overrides in this module copies objectName, so names stay as
    ''' they were.
    ''' </summary>
    Public Class ObjectDef
        Public objectName As String
        Public Overridable Function ClassName() As String
            Return "Object"
        End Function
        Public Sub New(Optional name As String = "")
            objectName = name
        End Sub
        Public Overridable Function Dump() As String
            Dump = ClassName() & "<" & objectName & ">"
        End Function
        Public Overridable Sub CopyFrom(src As ObjectDef)
        End Sub
    End Class

    Public Class CoordinatesDef
        Inherits ObjectDef
        Public x, y, z As Double
        ''' <summary>
        ''' Zeroes all three components; the name constructor calls it so a new point starts at the
        ''' origin.
        ''' </summary>
        Public Sub Clear()
            x = 0
            y = 0
            z = 0
        End Sub
        Public Overrides Function ClassName() As String
            Return "Coordinates"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            Clear()
        End Sub
        ''' <summary>
        ''' Unnamed point built directly from components, for example New CoordinatesDef(3, 4, 0).
        ''' </summary>
        Public Sub New(cx As Double, cy As Double, cz As Double)
            MyBase.New("")
            x = cx
            y = cy
            z = cz
        End Sub
        ''' <summary>
        ''' src must be a CoordinatesDef or a subclass of it. Otherwise TryCast yields Nothing and
        ''' reading a.x throws NullReferenceException. The same rule holds for every CopyFrom
        ''' override below.
        ''' </summary>
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As CoordinatesDef = TryCast(src, CoordinatesDef)
            x = a.x
            y = a.y
            z = a.z
            a = Nothing
        End Sub

        ''' <summary>
        ''' Each component is printed with three decimals (N3) in the culture returned by
        ''' forcesAndMomentums.GetDotCulture, after the class name and object name.
        ''' </summary>
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "(X:" & x.ToString("N3", forcesAndMomentums.GetDotCulture) & " Y:" & y.ToString("N3", forcesAndMomentums.GetDotCulture) &
                " Z:" & z.ToString("N3", forcesAndMomentums.GetDotCulture) & ") "
        End Function

        ''' <summary>
        ''' Euclidean norm; for (3, 4, 0) it returns 5.
        ''' </summary>
        Public Function Length() As Double
            Return Math.Sqrt(x * x + y * y + z * z)
        End Function
        ''' <summary>
        ''' Squared norm without the square root, 25 for (3, 4, 0), which is enough when only
        ''' magnitudes are compared.
        ''' </summary>
        Public Function Length2() As Double
            Return (x * x + y * y + z * z)
        End Function
    End Class

    ''' <summary>
    ''' The acceleration, speed and size classes add nothing but a ClassName, so only their Dump
    ''' labels differ. Their storage and CopyFrom are those of CoordinatesDef.
    ''' </summary>
    Public Class AccelerationDef
        Inherits CoordinatesDef
        Public Overrides Function ClassName() As String
            Return "Accelerations"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
    End Class

    Public Class SpeedDef
        Inherits CoordinatesDef
        Public Overrides Function ClassName() As String
            Return "Speed"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
    End Class

    ''' <summary>
    ''' A mass at a point with its own inertia. The base RecalcInertia does nothing; subclasses
    ''' derive inertia from mass and shape, so it must be called after mass and size are set.
    ''' </summary>
    Public Class MassPointDef
        Inherits ObjectDef
        Public center As CoordinatesDef
        Public mass As Double
        Public inertia As InertiaDef
        Public Overrides Function ClassName() As String
            Return "MassPoint"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            center = New CoordinatesDef("center")
            inertia = New InertiaDef("inertia")
            mass = 0
        End Sub
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As MassPointDef = TryCast(src, MassPointDef)
            center.CopyFrom(a.center)
            mass = a.mass
            a = Nothing
        End Sub
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{" & center.Dump() & "(M:" & mass.ToString("N3", forcesAndMomentums.GetDotCulture) & inertia.Dump() & "} "
        End Function
        Public Overridable Sub RecalcInertia()
        End Sub
    End Class

    ''' <summary>
    ''' Solid box of uniform density whose edge lengths are held in size.
    ''' </summary>
    Public Class MassBoxDef
        Inherits MassPointDef
        Public size As SizeDef
        Public Overrides Function ClassName() As String
            Return "MassBox"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            size = New SizeDef("")
        End Sub
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As MassBoxDef = TryCast(src, MassBoxDef)
            size.CopyFrom(a.size)
            a = Nothing
        End Sub
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{" & size.Dump() & "}"
        End Function
        ''' <summary>
        ''' Box formula m(a²+b²)/12 for each axis, pairing the two edges perpendicular to it: pitch
        ''' uses z and x, roll uses y and z, and yaw uses x and y. Example with m=2 and size (1,
        ''' 0.5, 0.2): pitch = 2×1.04/12 ≈ 0.173, roll = 2×0.29/12 ≈ 0.048, yaw = 2×1.25/12 ≈ 0.208.
        ''' </summary>
        Public Overrides Sub RecalcInertia()
            inertia.pitch = (mass * ((size.z * size.z) + (size.x * size.x))) / 12
            inertia.roll = (mass * ((size.y * size.y) + (size.z * size.z))) / 12
            inertia.yaw = (mass * ((size.x * size.x) + (size.y * size.y))) / 12
        End Sub
    End Class

    ''' <summary>
    ''' Body of length Lx and diameter D. shell stays False unless set, since the constructor leaves
    ''' it at its default.
    ''' </summary>
    Public Class MassEllipsoidDef
        Inherits MassPointDef
        Public Lx, D As Double
        Public shell As Boolean
        Public Overrides Function ClassName() As String
            Return "MassEllipsoid"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            Lx = 0
            D = 0
        End Sub
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As MassEllipsoidDef = TryCast(src, MassEllipsoidDef)
            Lx = a.Lx
            D = a.D
            a = Nothing
        End Sub
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{Lx:" & Lx.ToString("N3", forcesAndMomentums.GetDotCulture) & " D:" & D.ToString("N3", forcesAndMomentums.GetDotCulture) & " S:" & shell.ToString & "}"
        End Function
        ''' <summary>
        ''' The body is symmetric about its long X axis, so yaw always equals pitch. Example with
        ''' no shell, m=1, Lx=1, D=0.2: pitch = (1+0.04)/20 = 0.052, roll = 0.04/10 = 0.004.
        ''' </summary>
        Public Overrides Sub RecalcInertia()
            If Not shell Then
                inertia.pitch = (mass * ((Lx * Lx) + (D * D))) / 20
                inertia.roll = (mass * (D * D)) / 10
            Else
                ' The shell branch divides by 12 and 6 instead of 20 and 10. With m=1, Lx=1 and
                ' D=0.2 this gives pitch = 1.04/12 ≈ 0.087 and roll = 0.04/6 ≈ 0.0067, about 1.67
                ' times the solid values.
                inertia.pitch = (mass * ((Lx * Lx) + (D * D))) / 12
                inertia.roll = (mass * (D * D)) / 6
            End If
            inertia.yaw = inertia.pitch
        End Sub
    End Class
    ''' <summary>
    ''' Three angles plus a sequence string naming the rotation order. It also serves as storage for
    ''' rates, moments and inertia, whose subclasses only rename it.
    ''' </summary>
    Public Class AngleDef
        Inherits ObjectDef
        Public pitch, roll, yaw As Double
        Public sequence As String
        Public Overrides Function ClassName() As String
            Return "Angle"
        End Function
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As AngleDef = TryCast(src, AngleDef)
            pitch = a.pitch
            roll = a.roll
            yaw = a.yaw
            sequence = a.sequence
            a = Nothing
        End Sub

        ''' <summary>
        ''' Resets to zero angles and the default order "PYR"; the constructor calls it so every
        ''' instance starts this way.
        ''' </summary>
        Public Sub Clear()
            pitch = 0
            roll = 0
            yaw = 0
            sequence = "PYR"
        End Sub
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            Clear()
        End Sub

        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "(S:" & sequence & " P:" & pitch.ToString("N3", forcesAndMomentums.GetDotCulture) & " R:" & roll.ToString("N3", forcesAndMomentums.GetDotCulture) &
                " Y:" & yaw.ToString("N3", forcesAndMomentums.GetDotCulture) & ") "
        End Function
    End Class

    Public Class RotationRateDef
        Inherits AngleDef
        Public Overrides Function ClassName() As String
            Return "RotationRate"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
    End Class

    ''' <summary>
    ''' Vector with an application point and components stored in length; ForceDef uses point for
    ''' where a force acts.
    ''' </summary>
    Public Class VectorDef
        Inherits ObjectDef
        Public point As CoordinatesDef
        Public length As CoordinatesDef
        Public Overrides Function ClassName() As String
            Return "Vector"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            point = New CoordinatesDef("")
            length = New CoordinatesDef("")
        End Sub
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As VectorDef = TryCast(src, VectorDef)
            point.CopyFrom(a.point)
            length.CopyFrom(a.length)
            a = Nothing
        End Sub
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{" & point.Dump() & length.Dump() & "} "
        End Function
    End Class

    Public Class ForceDef
        Inherits VectorDef
        Public Overrides Function ClassName() As String
            Return "Force"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            ' Renames only the component part, so Dump shows Coordinates<force>.
            length.objectName = "force"
        End Sub
    End Class

    Public Class SizeDef
        Inherits CoordinatesDef
        Public Overrides Function ClassName() As String
            Return "Size"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
    End Class

    Public Class SurfaceDef
        Inherits ObjectDef
        'Normal = Z axis (X x Y - see wiki ratation matrix), parallel to Z- control (Y), X- lift (thrust)
        Public center As CoordinatesDef 'rad to middle of a profile symmetry axis OR symmetry plane
        Public rotation As AngleDef     'beta = yaw will be ignored, in Rad <0, 2*Pi>
        Public size As SizeDef          'depending on side view profile type it will be area OR length, width, height
        Public profile As airfoils.ProfileDef
        Public deflection As Double     'additional pitch
        Public Overrides Function ClassName() As String
            Return "Surface"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            center = New CoordinatesDef("")
            rotation = New AngleDef("")
            size = New SizeDef("")
            profile = New airfoils.ProfileDef("")
            center.objectName = "center"
            rotation.objectName = "rotation"
            size.objectName = "size"
            profile.objectName = "flat"
        End Sub
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As SurfaceDef = TryCast(src, SurfaceDef)
            center.CopyFrom(a.center)
            rotation.CopyFrom(a.rotation)
            size.CopyFrom(a.size)
            profile = a.profile
            deflection = a.deflection
            a = Nothing
        End Sub
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{" & center.Dump() & rotation.Dump() & size.Dump() & " D:" & deflection.ToString("N3", forcesAndMomentums.GetDotCulture) & "} "
        End Function
    End Class

    Public Class RotationalAccelerationDef
        Inherits AngleDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
        Public Overrides Function ClassName() As String
            Return "RotationalAcceleration"
        End Function
    End Class

    Public Class MomentDef
        Inherits AngleDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
        Public Overrides Function ClassName() As String
            Return "Moment"
        End Function
        ''' <summary>
        ''' Component-wise sum into this moment, so several moments can be accumulated into one; the
        ''' argument is left unchanged.
        ''' </summary>
        Public Sub Add(moment As MomentDef)
            pitch += moment.pitch
            roll += moment.roll
            yaw += moment.yaw
        End Sub
    End Class

    Public Class InertiaDef
        Inherits AngleDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
        Public Overrides Function ClassName() As String
            Return "Inertia"
        End Function
    End Class

    ''' <summary>
    ''' Pairs a fixed surface with a movable one; CopyFrom and Dump delegate to both.
    ''' </summary>
    Public Class _StabilizerDef
        Inherits ObjectDef
        Public fixed As SurfaceDef
        Public steer As SurfaceDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            fixed = New SurfaceDef("fixed")
            steer = New SurfaceDef("steer")
        End Sub
        Public Overrides Function ClassName() As String
            Return "Stabilizer"
        End Function
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{" & fixed.Dump() & steer.Dump() & "} "
        End Function
        Public Overrides Sub CopyFrom(src As ObjectDef)
            MyBase.CopyFrom(src)
            Dim a As _StabilizerDef = TryCast(src, _StabilizerDef)
            fixed.CopyFrom(a.fixed)
            steer.CopyFrom(a.steer)
            a = Nothing
        End Sub
    End Class

    ''' <summary>
    ''' One motor and propeller unit mounted at center and tilted by angle. throttle is the 0..1
    ''' command that DoSim fills through ESC_throttle when throttleNr is 0 to 3, and CW chooses the
    ''' sign of the reaction torque.
    ''' </summary>
    Public Class PropulsionDef
        Inherits ObjectDef
        Public center As CoordinatesDef
        Public motor As MotorDef
        Public propeller As Propeller.PropellerDef
        Public angle As AngleDef
        Public CW As Boolean
        Public throttle As Double
        Public throttleNr As Integer
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            center = New CoordinatesDef("")
            motor = New MotorDef("")
            propeller = New Propeller.PropellerDef("")
            angle = New AngleDef("")
            CW = True
        End Sub
        Public Overrides Function ClassName() As String
            Return "Propulsion"
        End Function
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{" & motor.Dump() & propeller.Dump() & "} "
        End Function

        'returns power in %
        Public Function Recalculate(airspeed As SpeedDef, force As ForceDef, moment As MomentDef, ByRef pwr As Double, ro As Double) As Double
            ' Overwrites force and moment with this unit's thrust and reaction torque, and writes
            ' shaft power to pwr. It returns that power as a percentage of motor.maxPower, which
            ' must be nonzero for a finite result. ro scales both coefficients.
            Dim n, CQ, CT, J As Double
            'd.throttle from 0 to 1
            'd.motor.throttle is controlled 0 to 0.5, n to 1
            n = 0
            ' Below 0.05 throttle the speed n stays 0. Otherwise, maxRpm 6000 at throttle 0.5
            ' gives n = 6000 × 0.62 / 67.2 ≈ 55.4.
            If throttle >= 0.05 Then n = motor.maxRpm * (throttle + 0.12) / 67.2

            ' Advance ratio J = V/(nD). At n ≤ 1, J is held at 3.0 instead of dividing by a
            ' near-zero speed. Example: V = 20, n = 55.4 and D = 0.25 give J ≈ 1.44.
            J = 3.0
            If n > 1.0 Then J = airspeed.Length / n / propeller.D

            ' Torque from the power coefficient: P = CP·ro·n³·D⁵ and torque = P/(2πn), which
            ' leaves CP·ro·n²·D⁵/(2π).
            CQ = propeller.Get_CP(J) / 2 / Math.PI * ro * n ^ 2 * propeller.D ^ 5
            moment.pitch = 0
            moment.yaw = 0
            ' The reaction torque acts about the shaft (roll) axis, and a clockwise unit gets -CQ.
            ' The "PRY" rotation then turns it by the mount angle.
            moment.roll = IIf(CW, -CQ, CQ)
            AxisTransforms.OrderRotate(moment.pitch, moment.roll, moment.yaw, angle.pitch, angle.roll, angle.yaw, "PRY")

            ' Thrust T = CT·ro·n²·D⁴ lies along local x before rotation, and force.point receives
            ' the mount position.
            CT = propeller.Get_CT(J) * ro * n ^ 2 * propeller.D ^ 4
            force.objectName = "Propulsion"
            force.point.CopyFrom(center)
            force.length.x = CT
            force.length.y = 0
            force.length.z = 0
            AxisTransforms.OrderRotate(force.length.x, force.length.y, force.length.z, angle.pitch, angle.roll, angle.yaw, "PRY")

            ' Shaft power is 2π·torque·n, then divided by 0.8 before the percentage. If pwr ends
            ' at 400 and maxPower is 500, the return is 80.
            pwr = 2 * Math.PI * CQ * n
            pwr = pwr / 0.8
            Return pwr * 100 / motor.maxPower
        End Function

    End Class


    ''' <summary>
    ''' Position in degrees with height amsl; DoSim advances latitude and longitude from the
    ''' earth-frame speed.
    ''' </summary>
    Public Class GPSLocationDef
        Inherits ObjectDef
        Public longitude As Double
        Public latitude As Double
        Public amsl As Double
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            longitude = 0
            latitude = 0
            amsl = 0
        End Sub
        Public Overrides Function ClassName() As String
            Return "GPSLocation"
        End Function
        ''' <summary>
        ''' Longitude and latitude use six decimals and amsl uses one, all in the same dot culture.
        ''' </summary>
        Public Overrides Function Dump() As String
            Return MyBase.Dump() & "{Lon:" & longitude.ToString("N6", forcesAndMomentums.GetDotCulture) & ", Lat:" & latitude.ToString("N6", forcesAndMomentums.GetDotCulture) &
                "AMSL:" & amsl.ToString("N1", forcesAndMomentums.GetDotCulture) & "} "
        End Function
    End Class

    ''' <summary>
    ''' Environment, pilot inputs and the vehicle's earth-frame state for one run. dt and vehicle
    ''' must be set before DoSim, because DoSim divides by dt and dereferences vehicle.
    ''' </summary>
    Public Class SimulationDef
        Inherits ObjectDef
        'ENU earth system
        Public wind As CoordinatesDef       'in earth NEU coordinate system
        Public temperature As Double        '298.13K = 25grC
        Public pressure As Double           '101300Pa
        Public friction As Double           'between ground and vehicle
        Public runwayAMSL As Double         'in meters above sea level
        Public magnetic As CoordinatesDef   'must be normalized
        Public dt As Double                 'period in s
        Public time As Double
        Public aileron As Double
        Public elevator As Double
        Public rudder As Double
        ''' <summary>
        ''' Eight throttle channels, indices 0 to 7, read through ESC_throttle.
        ''' </summary>
        Public throttle(7) As Double
        Public vehicle As AirVehicleDef
        Public vehicleGPS As GPSLocationDef 'initial value of latitude and longitude and amsl must be set
        Public vehicleDist As CoordinatesDef 'distance between starting point and the current location [ENU system]
        Public vehicleSpeed As SpeedDef
        Public vehicleAngle As AngleDef 'PRY vector respective to the earth's system
        Public vehicleAngleSpeed As AngleDef 'PRY vector respective to the earth's system

        Public Overrides Function ClassName() As String
            Return "Simulation"
        End Function

        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            wind = New CoordinatesDef("wind")
            magnetic = New CoordinatesDef("")
            vehicleGPS = New GPSLocationDef("vehicleGPS")
            vehicleDist = New CoordinatesDef("VehicleDist")
            vehicleSpeed = New SpeedDef("vehicleSpeed")
            vehicleAngle = New AngleDef("vehicleAngle")
            vehicleAngleSpeed = New AngleDef("")

            ' Unit vector tilted 66 degrees from x toward z in the x–z plane. cos² + sin² = 1, so
            ' it meets the normalization required of magnetic.
            magnetic.x = Math.Cos(AxisTransforms.Deg2Rad(66))
            magnetic.z = Math.Sin(AxisTransforms.Deg2Rad(66))

            temperature = 298.13
            pressure = 101300
            runwayAMSL = 0
            vehicleGPS.amsl = 0
        End Sub


        ''' <summary>
        ''' Clamps the channel to 0..1 and returns its square root, so 0.25 becomes 0.5 and low
        ''' commands rise quickly. An nr outside 0..7 throws IndexOutOfRangeException.
        ''' </summary>
        Public Function ESC_throttle(nr As Integer) As Double
            Dim d As Double
            d = throttle(nr)
            If d < 0 Then d = 0
            If d > 1 Then d = 1
            d = Math.Sqrt(d)

            Return d
        End Function

        ''' <summary>
        ''' Advances the simulation by dt, and the order of steps matters. Controls reach surfaces
        ''' and propulsions before forces are computed. Ground friction joins resultingForce before
        ''' speeds are integrated. Earth angles are taken before and after the rotation matrix
        ''' update to form angle rates.
        ''' </summary>
        Public Sub DoSim()
            Dim rotationSpeed As RotationRateDef
            Dim friction_f As ForceDef
            Dim q1 As AngleDef
            Dim localVehicle As AirplaneDef
            Dim localFriction, localFrictionForce, v_groundSpeed, v_forces As Double


            simStep += 1

            ' vehicle must be an AirplaneDef; otherwise TryCast gives Nothing and the next access
            ' throws. The cast reference is dropped once controls are applied, and the later steps
            ' use AirVehicleDef members.
            localVehicle = TryCast(vehicle, AirplaneDef)

            If localVehicle.elevator IsNot Nothing Then
                localVehicle.elevator.SetSteerDeflection(-elevator)
            End If

            For Each s In localVehicle.rudders
                s.SetSteerDeflection(rudder)
                forcesAndMomentums.SetDataLog("Rudd deg", s.deflection.pitch * 57, False)
            Next

            ' V-tail mixing: with rudder 0.2 and elevator 0.4, the left surface gets -0.3 and the
            ' right gets 0.1. Only leftVTail is tested, so rightVTail must be set whenever
            ' leftVTail is.
            If localVehicle.leftVTail IsNot Nothing Then
                localVehicle.leftVTail.SetSteerDeflection(-(rudder + elevator) / 2)
                localVehicle.rightVTail.SetSteerDeflection(-(rudder - elevator) / 2)
            End If
            ' The ailerons receive opposite signs, so one side deflects up and the other down.
            If localVehicle.leftAileron IsNot Nothing Then localVehicle.leftAileron.SetSteerDeflection(-aileron)
            If localVehicle.rightAileron IsNot Nothing Then localVehicle.rightAileron.SetSteerDeflection(aileron)
            For Each p In localVehicle.propulsions
                With p
                    ' Only channels 0 to 3 are mapped; a unit with any other throttleNr keeps its
                    ' previous throttle.
                    Select Case .throttleNr
                        Case 0 : .throttle = ESC_throttle(0)
                        Case 1 : .throttle = ESC_throttle(1)
                        Case 2 : .throttle = ESC_throttle(2)
                        Case 3 : .throttle = ESC_throttle(3)
                    End Select
                End With
            Next
            localVehicle = Nothing

            'eq.49
            AxisTransforms.EarthToVehicle(wind, vehicle.airSpeed, vehicle.matrix)
            ' Wind has just been rotated into vehicle axes; subtracting the vehicle's own speed
            ' leaves the relative airflow in vehicle axes.
            vehicle.airSpeed.x -= vehicle.linearSpeed.x
            vehicle.airSpeed.y -= vehicle.linearSpeed.y
            vehicle.airSpeed.z -= vehicle.linearSpeed.z
            forcesAndMomentums.SetDataLog("Vehicle air X", vehicle.airSpeed.x, False)
            forcesAndMomentums.SetDataLog("Vehicle air Y", vehicle.airSpeed.y, False)
            forcesAndMomentums.SetDataLog("Vehicle air Z", vehicle.airSpeed.z, False)

            ' The rates are copied into a fresh object, so the forces call receives its own
            ' instance rather than vehicle.rotationSpeed.
            rotationSpeed = New RotationRateDef("")
            rotationSpeed.pitch = vehicle.rotationSpeed.pitch
            rotationSpeed.yaw = vehicle.rotationSpeed.yaw
            rotationSpeed.roll = vehicle.rotationSpeed.roll
            forcesAndMomentums.CalculateForcesAndMoments(vehicle, vehicle.airSpeed, rotationSpeed, 1.2)

            ' The friction force joins the list before its components are filled, and the list
            ' entry refers to this same object. It is also added by hand to resultingForce further
            ' down.
            friction_f = New ForceDef("friction")
            vehicle.forces.Add(friction_f)

            ' Ground contact. vehicleDist.z grows downward (amsl is set to -z below), so a
            ' positive value means the vehicle is below its starting height. Moments and rotation
            ' are cleared and replaced by the attitude-holding rates that follow.
            If vehicleDist.z > 0 Then
                vehicle.resultingMoment.Clear()
                vehicle.rotationSpeed.Clear()
                vehicle.rotationAcceleration.Clear()

                ' The rates pull pitch toward 1 degree and roll toward zero with gain 2: at 3
                ' degrees pitch the rate is -2 × 2° ≈ -0.070 rad/s. Yaw follows forward speed
                ' times rudder, so 20 m/s with rudder 0.5 gives 1.0.
                vehicle.rotationSpeed.pitch = -2 * (vehicleAngle.pitch - AxisTransforms.Deg2Rad(1))
                vehicle.rotationSpeed.roll = -2 * vehicleAngle.roll
                vehicle.rotationSpeed.yaw = vehicle.linearSpeed.x * rudder / 10

                ' The normal force grows with penetration: at 0.05 m it equals the weight m·9.81,
                ' and at 0.01 m it is one fifth of it. The added 0.001 keeps the friction
                ' threshold above zero when friction is 0.
                localFriction = vehicleDist.z / 0.05 * (vehicle.massAndInertia.mass * 9.81)
                localFrictionForce = friction * localFriction + 0.001
                ' The upward push is full while linearSpeed.z is positive. Otherwise it is scaled
                ' by 1 + vz/2, so vz = -1 halves it and vz = -2 removes it.
                If vehicle.linearSpeed.z > 0 Then
                    friction_f.length.z = -localFriction
                Else
                    friction_f.length.z = -localFriction * (1 + vehicle.linearSpeed.z / 2)
                End If

                ' Sideways motion is removed while on the ground.
                vehicle.linearSpeed.y = 0
                vehicle.linearAcceleration.y = 0

                v_groundSpeed = Math.Sqrt(vehicle.linearSpeed.x * vehicle.linearSpeed.x + vehicle.linearSpeed.y * vehicle.linearSpeed.y)
                v_forces = Math.Sqrt(vehicle.resultingForce.length.x * vehicle.resultingForce.length.x + vehicle.resultingForce.length.y * vehicle.resultingForce.length.y)
                'stop speeding
                If Math.Abs(v_groundSpeed) < 0.1 And Math.Abs(v_forces) < localFrictionForce Then
                    ' Below 0.1 m/s, with a horizontal force under the friction limit, the vehicle
                    ' is stopped outright.
                    vehicle.linearSpeed.x = 0
                    vehicle.linearSpeed.y = 0
                    v_groundSpeed = 0
                End If
                ' Sliding: friction of fixed size opposes the ground velocity. At rest: a force up
                ' to 1.25 times the limit is cancelled exactly; a larger one is opposed by
                ' friction of the limit size. With a 5 N limit, 6 N is cancelled fully and 10 N
                ' leaves 5 N net.
                If Math.Abs(v_groundSpeed) > 0 Then
                    friction_f.length.x = -localFrictionForce * vehicle.linearSpeed.x / v_groundSpeed
                    friction_f.length.y = -localFrictionForce * vehicle.linearSpeed.y / v_groundSpeed
                Else
                    If Math.Abs(v_forces) <= localFrictionForce * 1.25 Then
                        friction_f.length.x = -vehicle.resultingForce.length.x
                        friction_f.length.y = -vehicle.resultingForce.length.y
                    Else
                        friction_f.length.x = -localFrictionForce * vehicle.resultingForce.length.x / v_forces
                        friction_f.length.y = -localFrictionForce * vehicle.resultingForce.length.y / v_forces
                    End If
                End If
            End If

            ' Friction is added to the resultingForce already present for this step, before speeds
            ' are integrated from it.
            vehicle.resultingForce.length.x += friction_f.length.x
            vehicle.resultingForce.length.y += friction_f.length.y
            vehicle.resultingForce.length.z += friction_f.length.z

            forcesAndMomentums.CalculateSpeedsFromForcesAndMoments(vehicle, dt)

            ' q1 keeps the angles from before the matrix update, and the difference over dt gives
            ' the angle rates. A 0.01 rad pitch change with dt 0.01 gives 1 rad/s.
            q1 = New AngleDef("")
            q1.CopyFrom(vehicleAngle)
            forcesAndMomentums.UpdateRotationMatrix(vehicle, dt)
            AxisTransforms.GetEarthPRH_FromVehicle(vehicleAngle.pitch, vehicleAngle.roll, vehicleAngle.yaw, vehicle.gravity, vehicle.north)
            vehicleAngleSpeed.pitch = (vehicleAngle.pitch - q1.pitch) / dt
            vehicleAngleSpeed.roll = (vehicleAngle.roll - q1.roll) / dt
            vehicleAngleSpeed.yaw = (vehicleAngle.yaw - q1.yaw) / dt

            forcesAndMomentums.SetDataLog("Pitch", vehicleAngle.pitch * 180 / Math.PI, False)
            forcesAndMomentums.SetDataLog("Roll", vehicleAngle.roll * 180 / Math.PI, False)
            forcesAndMomentums.SetDataLog("Yaw", vehicleAngle.yaw * 180 / Math.PI, False)

            'because resulting force is in Y-Vehicle coordinates:
            'rotate Force in vehicle to Force in Earth
            'transform resulting, airspeed in vehicle to respective velocities in earth
            AxisTransforms.EarthFromVehicle(vehicleSpeed, vehicle.linearSpeed, vehicle.matrix)

            'recalculate simulation's data
            vehicleDist.x += vehicleSpeed.x * dt
            vehicleDist.y += vehicleSpeed.y * dt
            vehicleDist.z += vehicleSpeed.z * dt

            ' The longitude scale is refreshed at the current latitude before converting. x
            ' displacement feeds latitude and y feeds longitude: at 10 m/s and dt 0.1, latitude
            ' grows by 1 m × 0.000009 = 0.000009 degrees.
            AirplaneData.SetLonScale(vehicleGPS.latitude)
            vehicleGPS.latitude += AirplaneData.LatMtrToDeg(vehicleSpeed.x * dt)
            vehicleGPS.longitude += AirplaneData.LonMtrToDeg(vehicleSpeed.y * dt)
            ' amsl is overwritten each step from the downward distance, replacing any initial
            ' value.
            vehicleGPS.amsl = -vehicleDist.z

            ' time accumulates dt per step, while the module's simStep counts the steps.
            time += dt
        End Sub

    End Class

    ''' <summary>
    ''' Motor limits read by PropulsionDef.Recalculate: maxRpm sets the propeller speed, and
    ''' maxPower is the divisor of the returned percentage.
    ''' </summary>
    Public Class MotorDef
        Inherits ObjectDef
        Public mass As MassBoxDef
        Public maxPower As Double
        Public maxRpm As Double
        Public throttle As Double
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            mass = New MassBoxDef("")
            maxPower = 0
            maxRpm = 0
            throttle = 0
        End Sub
        Public Overrides Function ClassName() As String
            Return "Motor"
        End Function

    End Class

    ''' <summary>
    ''' Vehicle state shared with forcesAndMomentums: the attitude matrix, lists of masses, forces,
    ''' propulsions and shapes, the named control surfaces, and the running speeds and accelerations
    ''' that DoSim integrates.
    ''' </summary>
    Public Class AirVehicleDef
        Inherits ObjectDef
        Public matrix As AxisTransforms.Matrix3x3
        Public massAndInertia As MassPointDef
        Public north As CoordinatesDef          'in earth coordinate system, eg.:(1,0,0),(1,1,0),(0,0,-1)
        Public gravity As CoordinatesDef        'in earth coordinate system, eg.:(0,0,1),(0,0,-1),(-1,-1,-2)
        Public mass As List(Of MassPointDef)
        Public forces As List(Of ForceDef)
        Public resultingForce As ForceDef
        Public resultingMoment As MomentDef
        Public linearSpeed As SpeedDef
        Public rotationSpeed As RotationRateDef
        Public linearAcceleration As AccelerationDef
        Public rotationAcceleration As RotationalAccelerationDef
        Public airSpeed As SpeedDef
        Public propulsions As List(Of PropulsionDef)
        Public airShapes As List(Of Shape.ShapeDef)
        Public leftAileron As Shape.ShapeAirfoilDef
        Public rightAileron As Shape.ShapeAirfoilDef
        Public rightVTail As Shape.ShapeAirfoilDef
        Public leftVTail As Shape.ShapeAirfoilDef
        Public rudders As List(Of Shape.ShapeAirfoilDef)
        Public elevator As Shape.ShapeAirfoilDef
        Public rightWing As Shape.ShapeAirfoilDef
        Public leftWing As Shape.ShapeAirfoilDef
        Public ctrlAileron() As Double           'and rightWing
        Public ctrlRudder As Double            'control value (-1 .. 1)
        Public ctrlElevator As Double          'control value (-1 .. 1)
        Public ctrlThrottle() As Double          'propellers and engines
        Public totalPower As Double           'in percents

        Public Overrides Function ClassName() As String
            Return "AirVehicle"
        End Function

        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            matrix = New AxisTransforms.Matrix3x3(False)
            massAndInertia = New MassPointDef("")

            north = New CoordinatesDef("north")
            gravity = New CoordinatesDef("gravity")

            mass = New List(Of MassPointDef)
            forces = New List(Of ForceDef)
            resultingForce = New ForceDef("Force")
            resultingMoment = New MomentDef("Moment")
            linearSpeed = New SpeedDef("linearSpeed")
            rotationSpeed = New RotationRateDef("rotationSpeed")
            linearAcceleration = New AccelerationDef("LinearAcceleration")
            rotationAcceleration = New RotationalAccelerationDef("RotationAcceleration")
            airSpeed = New SpeedDef("airSpeed")
            propulsions = New List(Of PropulsionDef)
            airShapes = New List(Of Shape.ShapeDef)
            rudders = New List(Of Shape.ShapeAirfoilDef)

            ' ReDim takes the upper bound, so ctrlAileron has 3 elements and ctrlThrottle has 9.
            ReDim ctrlAileron(2)
            ReDim ctrlThrottle(8)
            matrix.Init()
            ' Initial reference directions: gravity along +z and north along +x.
            gravity.z = 1
            north.x = 1
        End Sub

    End Class

    ''' <summary>
    ''' The concrete vehicle type that DoSim requires, since it casts vehicle to AirplaneDef.
    ''' </summary>
    Public Class AirplaneDef
        Inherits AirVehicleDef
        Public Overrides Function ClassName() As String
            Return "Airplane"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
    End Class
End Module
