''' <summary>
''' Computes one physics step for an air vehicle and shows selected values in a grid.
''' CalculateForcesAndMoments sums thrust, aerodynamic and gravity forces and their moments about
''' the centre of mass into the vehicle object. CalculateSpeedsFromForcesAndMoments reads those
''' totals, derives accelerations and integrates linear and rotation speeds over dt.
''' UpdateRotationMatrix turns the orientation matrix and the vehicle-frame vectors by that step's
''' rotation. Further helpers combine point masses into a centre of gravity and inertia, guard atan2
''' and acos, and write to one shared grid that InitDataLog sets.
''' </summary>
Module forcesAndMomentums
    ''' <summary>
    ''' Shared target of all logging. It is Nothing until InitDataLog runs, and while it is Nothing
    ''' both loggers return without writing.
    ''' </summary>
    Dim _dataLog As DataGridView = Nothing

    Public Sub SetDataLog(name As String, value As Double, Optional right As Boolean = False)
        Dim l As Integer
        Dim row As DataGridViewRow
        Dim i As Integer

        ' Writes only on steps that are multiples of 200, so the grid changes at most once every
        ' 200 simulation steps; SetDataLog2 has no such limit.
        If AirplaneData.simStep Mod 200 <> 0 Then Exit Sub

        ' Column 0 holds the name, column 1 the left value and column 2 the right value.
        l = 1
        If right Then
            l = 2
        End If
        If _dataLog Is Nothing Then
            Exit Sub
        End If

        ' Rows are keyed by the name in column 0: the first matching row is updated, otherwise a
        ' new row is appended, so each name appears once if only these loggers add rows.
        For Each row In _dataLog.Rows
            If row.Cells(0).Value = name Then
                ' N5 gives five decimals with the current culture's separators.
                row.Cells(l).Value = value.ToString("N5")
                Exit Sub
            End If
        Next

        i = _dataLog.Rows.Add
        row = _dataLog.Rows(i)
        row.Cells(0).Value = name
        row.Cells(l).Value = value.ToString("N5")
    End Sub

    ''' <summary>
    ''' Writes both value columns of one named row on every call.
    ''' </summary>
    Public Sub SetDataLog2(name As String, lvalue As Double, rvalue As Double)
        Dim l As Integer
        Dim row As DataGridViewRow
        Dim i As Integer

        l = 1
        If _dataLog Is Nothing Then
            Exit Sub
        End If

        For Each row In _dataLog.Rows
            If row.Cells(0).Value = name Then
                row.Cells(1).Value = lvalue.ToString("N5")
                row.Cells(2).Value = rvalue.ToString("N5")
                Exit Sub
            End If
        Next

        i = _dataLog.Rows.Add
        row = _dataLog.Rows(i)
        row.Cells(0).Value = name
        row.Cells(1).Value = lvalue.ToString("N5")
        row.Cells(2).Value = rvalue.ToString("N5")
    End Sub

    Public Sub InitDataLog(grid As DataGridView)
        _dataLog = grid
        If _dataLog Is Nothing Then Exit Sub
        ' Clearing the grid lets a new run rebuild its rows in the order they are first logged.
        _dataLog.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Returns the fixed value 1.2 whatever the pressure and temperature are.
    ''' </summary>
    Public Function GetAirDensity(pressure As Double, temperature As Double) As Double
        Return 1.2
    End Function

    ''' <summary>
    ''' On its first call, builds a copy of the current culture with "." as the decimal separator
    ''' and keeps it in a Static local. Later changes to the current culture do not reach the cached
    ''' object.
    ''' </summary>
    Public Function GetDotCulture() As Globalization.CultureInfo
        Static CultureDot As Globalization.CultureInfo = Nothing

        If CultureDot Is Nothing Then
            CultureDot = New Globalization.CultureInfo(Globalization.CultureInfo.CurrentCulture.Name)
            CultureDot.NumberFormat.NumberDecimalSeparator = "."
        End If

        Return CultureDot
    End Function

    Public Sub CalculateForcesAndMoments(vehicle As AirplaneData.AirVehicleDef, airVect As AirplaneData.SpeedDef, rotationSpeed As AirplaneData.RotationRateDef, ro As Double)
        Dim f As AirplaneData.ForceDef
        Dim m As AirplaneData.MomentDef
        Dim gf As AirplaneData.ForceDef
        Dim p As AirplaneData.PropulsionDef
        Dim s As Shape.ShapeDef
        Dim powerSum, power As Double
        Dim res As Integer
        Dim isRight As Boolean

        ' The totals are reset on every call, and the resultant's point is set to the centre of
        ' mass, so all moments below are taken about that centre.
        vehicle.forces.Clear()
        vehicle.resultingMoment.Clear()
        vehicle.resultingForce.length.Clear()
        vehicle.resultingForce.point.CopyFrom(vehicle.massAndInertia.center)
        vehicle.totalPower = 0

        ' thrust
        For Each p In vehicle.propulsions
            f = New AirplaneData.ForceDef("")
            m = New AirplaneData.MomentDef("")
            power = 0

            ' f, m and power start empty, so each unit's values come only from Recalculate.
            res = p.Recalculate(airVect, f, m, power, ro)

            vehicle.totalPower += power

            vehicle.forces.Add(f)
            vehicle.resultingMoment.Add(m)

            ' A propulsion whose name starts with "R" logs to the right column. Any other name,
            ' including an empty one, logs to the left, so "REngine" goes to column 2.
            isRight = False
            If p.objectName.Length > 0 Then
                If p.objectName(0) = "R" Then
                    isRight = True
                End If
            End If
            SetDataLog("Thrust", f.length.x, isRight)
            SetDataLog("Power", power, isRight)
        Next

        'friction
        For Each s In vehicle.airShapes
            f = New AirplaneData.ForceDef("")
            m = New AirplaneData.MomentDef("")

            s.GetAirForces(airVect, rotationSpeed, f, m, 1.2)

            vehicle.forces.Add(f)
            vehicle.resultingMoment.Add(m)
        Next

        ' Gravity acts at the centre of mass along the vehicle-frame gravity direction: mass 1000
        ' with gravity (0, 0, 1) gives (0, 0, 9810). Because its point equals the resultant's
        ' point, it adds no moment.
        gf = New AirplaneData.ForceDef("gravity")
        gf.point.CopyFrom(vehicle.massAndInertia.center)
        gf.length.x = vehicle.massAndInertia.mass * vehicle.gravity.x * 9.81
        gf.length.y = vehicle.massAndInertia.mass * vehicle.gravity.y * 9.81
        gf.length.z = vehicle.massAndInertia.mass * vehicle.gravity.z * 9.81
        vehicle.forces.Add(gf)

        For Each f In vehicle.forces
            Dim dx, dy, dz As Double

            ' Nothing entries are skipped rather than summed.
            If f Is Nothing Then Continue For
            vehicle.resultingForce.length.x += f.length.x
            vehicle.resultingForce.length.y += f.length.y
            vehicle.resultingForce.length.z += f.length.z
            ' moment = (R - Rv) x F,  where
            ' Rv = result force point
            ' R = point of action of the force 'F' 
            dx = f.point.x - vehicle.resultingForce.point.x
            dy = f.point.y - vehicle.resultingForce.point.y
            dz = f.point.z - vehicle.resultingForce.point.z

            If f.objectName = "Rudder" Then
                SetDataLog("Rudd/Vstab Y", f.length.y)
            End If
            If f.objectName = "VertStab" Then
                SetDataLog("Rudd/Vstab Y", f.length.y, True)
            End If
            If f.objectName = "Elevator" Then
                SetDataLog("Elevator Z", f.length.z)
            End If

            ' These are the y, x and z components of the cross product (R - Rv) × F, so pitch is
            ' about y, roll about x and yaw about z. For example, Fz = 10 at dx = 2 lowers pitch
            ' by 20.
            vehicle.resultingMoment.pitch += f.length.x * dz - f.length.z * dx
            vehicle.resultingMoment.roll += f.length.z * dy - f.length.y * dz
            vehicle.resultingMoment.yaw += f.length.y * dx - f.length.x * dy

        Next
    End Sub

    ' a = F/m, v=a*t 
    Public Sub CalculateSpeedsFromForcesAndMoments(airplane As AirplaneData.AirVehicleDef, dt As Double)
        Dim acc As New AirplaneData.AccelerationDef("")
        Dim p1, p2, p3 As Double
        Dim s As Double

        ' A mass of zero gives infinite or NaN results, because Double division does not throw.
        acc.x = airplane.resultingForce.length.x / airplane.massAndInertia.mass
        acc.y = airplane.resultingForce.length.y / airplane.massAndInertia.mass
        acc.z = airplane.resultingForce.length.z / airplane.massAndInertia.mass

        'M = j* (w^2-p^2)/2 + M*p* dp
        airplane.rotationAcceleration.pitch = airplane.resultingMoment.pitch / airplane.massAndInertia.inertia.pitch
        ' Each axis is divided by its own inertia alone; no cross terms couple the axes.
        airplane.rotationAcceleration.roll = airplane.resultingMoment.roll / airplane.massAndInertia.inertia.roll
        airplane.rotationAcceleration.yaw = airplane.resultingMoment.yaw / airplane.massAndInertia.inertia.yaw


        ' Explicit Euler step: speed grows by acceleration × dt, so acc.x 2 with dt 0.01 adds
        ' 0.02.
        airplane.linearSpeed.x += acc.x * dt
        airplane.linearSpeed.y += acc.y * dt
        airplane.linearSpeed.z += acc.z * dt

        ' c3 is the matrix image of the earth z unit vector, which is gravity's direction in the
        ' vehicle frame, so this is gravity minus the computed acceleration. With acc 0 and an
        ' identity matrix, the result is (0, 0, 9.81).
        airplane.linearAcceleration.x = airplane.matrix.c3.x * 9.81 - acc.x
        airplane.linearAcceleration.y = airplane.matrix.c3.y * 9.81 - acc.y
        airplane.linearAcceleration.z = airplane.matrix.c3.z * 9.81 - acc.z

        p1 = airplane.rotationSpeed.pitch

        airplane.rotationSpeed.pitch += airplane.rotationAcceleration.pitch * dt
        p2 = airplane.rotationSpeed.pitch
        p3 = airplane.massAndInertia.inertia.pitch * (p2 * p2 - p1 * p1) / 2
        s = airplane.resultingMoment.pitch * p1 * dt

        airplane.rotationSpeed.roll += airplane.rotationAcceleration.roll * dt
        airplane.rotationSpeed.yaw += airplane.rotationAcceleration.yaw * dt

        SetDataLog("Acc.X", airplane.linearAcceleration.x)
        SetDataLog("Acc.Y", airplane.linearAcceleration.y)
        SetDataLog("Acc.Z", airplane.linearAcceleration.z)

        ' The factor 57 approximates the conversion from radians to degrees.
        SetDataLog("Gyro.pitch d/s", airplane.rotationSpeed.pitch * 57)
        SetDataLog("Gyro.roll d/s", airplane.rotationSpeed.roll * 57)
        SetDataLog("Gyro.yaw d/s", airplane.rotationSpeed.yaw * 57)

        SetDataLog("Moment.pitch", airplane.resultingMoment.pitch)
        SetDataLog("Moment.roll", airplane.resultingMoment.roll)
        SetDataLog("moment.yaw", airplane.resultingMoment.yaw)
    End Sub

    Public Sub UpdateRotationMatrix(airplane As AirplaneData.AirVehicleDef, dt As Double)
        Dim deltaAngle As New AirplaneData.AngleDef("")

        ' Angles turned during this step are rate × dt: a yaw rate of 0.1 rad/s over 0.01 s gives
        ' 0.001.
        deltaAngle.pitch = airplane.rotationSpeed.pitch * dt
        deltaAngle.roll = airplane.rotationSpeed.roll * dt
        deltaAngle.yaw = airplane.rotationSpeed.yaw * dt
        ' The vectors turn in the matrix's order: roll, then pitch, then yaw.
        deltaAngle.sequence = "RPY"

        ' The matrix carries earth vectors into the vehicle frame, so when the vehicle turns by an
        ' angle those vectors turn by its negative. The turns act after what the matrix already
        ' holds.
        airplane.matrix.RotateOX(-deltaAngle.roll)
        airplane.matrix.RotateOY(-deltaAngle.pitch)
        airplane.matrix.RotateOZ(-deltaAngle.yaw)
        ' These are the same negated turns, in the same order, as the matrix gets, so a gravity
        ' vector that equalled column c3 before still equals it afterwards. north, speed and
        ' acceleration stay in the vehicle frame the same way.
        OrderRotate(airplane.gravity.x, airplane.gravity.y, airplane.gravity.z, -deltaAngle.pitch, -deltaAngle.roll, -deltaAngle.yaw, deltaAngle.sequence)
        OrderRotate(airplane.north.x, airplane.north.y, airplane.north.z, -deltaAngle.pitch, -deltaAngle.roll, -deltaAngle.yaw, deltaAngle.sequence)
        OrderRotate(airplane.linearSpeed.x, airplane.linearSpeed.y, airplane.linearSpeed.z, -deltaAngle.pitch, -deltaAngle.roll, -deltaAngle.yaw, deltaAngle.sequence)

        OrderRotate(airplane.linearAcceleration.x, airplane.linearAcceleration.y, airplane.linearAcceleration.z, -deltaAngle.pitch, -deltaAngle.roll, -deltaAngle.yaw, deltaAngle.sequence)

        SetDataLog("vehicle vX", airplane.linearSpeed.x)
        SetDataLog("vehicle vY", airplane.linearSpeed.y)
        SetDataLog("vehicle vZ", airplane.linearSpeed.z)
    End Sub

    ''' <summary>
    ''' Velocity of a point at arm caused by the body rotation, rotation × arm, with roll about x,
    ''' pitch about y and yaw about z. Arm (1, 0, 0) with yaw 2 gives (0, 2, 0).
    ''' </summary>
    Public Function CalcSpeedFromRotation(arm As AirplaneData.CoordinatesDef, rotation As AirplaneData.RotationRateDef) As AirplaneData.SpeedDef
        Dim ret As New AirplaneData.SpeedDef("")

        ret.x = arm.z * rotation.pitch - arm.y * rotation.yaw
        ret.y = arm.x * rotation.yaw - arm.z * rotation.roll
        ret.z = arm.y * rotation.roll - arm.x * rotation.pitch

        Return ret
    End Function

    Public Function NearZero(arg As Double) As Boolean
        Dim m0 As Double = 0.0000001

        ' True only strictly inside ±1e-7; exactly 1e-7 and NaN give False.
        If arg < m0 And arg > -m0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Argument order differs from Math.Atan2: the angle runs from the up axis toward the right
    ''' axis, so (1, 0) gives 0 and (0, 1) gives π/2. When both arguments are near zero, it returns
    ''' 0 instead of a sign-dependent angle.
    ''' </summary>
    Public Function SafeAtan2(up As Double, right As Double) As Double
        If NearZero(up) And NearZero(right) Then
            Return (0.0)
        Else
            Return Math.Atan2(right, up)
        End If
    End Function

    ''' <summary>
    ''' Clamps rounding overshoot: anything below -1 gives π and anything above 1 gives 0, where
    ''' Math.Acos would return NaN.
    ''' </summary>
    Public Function SafeAcos(w As Double) As Double
        If w < -1.0 Then Return (Math.PI)
        If w > 1.0 Then Return (0.0)
        Return Math.Acos(w)
    End Function

    Public Sub AddMassToCenterOfGravity(addMass As AirplaneData.MassPointDef, result As AirplaneData.MassPointDef)
        'add center of gravity
        If (addMass.mass + result.mass <= 0.0) Then Exit Sub

        ' The centre is the mass-weighted average and must be computed before result.mass grows: 2
        ' kg at x 0 plus 1 kg at x 3 gives x 1 and 3 kg.
        result.center.x = (addMass.mass * addMass.center.x + result.mass * result.center.x) / (addMass.mass + result.mass)
        result.center.y = (addMass.mass * addMass.center.y + result.mass * result.center.y) / (addMass.mass + result.mass)
        result.center.z = (addMass.mass * addMass.center.z + result.mass * result.center.z) / (addMass.mass + result.mass)
        result.mass += addMass.mass
    End Sub

    ' center first of all to result
    ' then add inertia
    Public Sub AddMassToInertia(mass As AirplaneData.MassPointDef, result As AirplaneData.MassPointDef)
        Dim dx, dy, dz As Double

        dx = mass.center.x - result.center.x
        dy = mass.center.y - result.center.y
        dz = mass.center.z - result.center.z


        ' Parallel-axis sum: each axis gets the mass's own inertia plus mass times its squared
        ' distance from that axis, so pitch uses dx and dz, roll uses dy and dz, and yaw uses dx
        ' and dy. The offsets are measured from result.center, so that centre must already be
        ' final; 1 kg at dx 2 adds 4 to pitch and to yaw.
        result.inertia.pitch += mass.inertia.pitch + mass.mass * (dx * dx + dz * dz)
        result.inertia.roll += mass.inertia.roll + mass.mass * (dy * dy + dz * dz)
        result.inertia.yaw += mass.inertia.yaw + mass.mass * (dx * dx + dy * dy)

    End Sub

End Module
