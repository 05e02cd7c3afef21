''' <summary>
''' Geometric building blocks for an aircraft model, each able to report its mass, inertia and
''' aerodynamic force and moment. ShapeDef.GetAirForces is the shared pipeline. It removes the
''' rotational speed at the shape's center from the incoming air vector and rotates the result into
''' the shape's own frame. It then calls the overridable CalculateForceAndMoment and rotates force
''' and moment back. Cylinder, box, ellipsoid and airfoil subclasses supply the drag and lift
''' formulas, and Recalc fills inertia from mass and dimensions. TrapezoidCenter places the center
''' of one spanwise segment of a tapered, swept surface.
''' </summary>
Public Module Shape
    ''' <summary>
    ''' seg runs from 1 to segNum. Chord tapers linearly from chordRoot to chordTip, and y is the
    ''' trapezoid's centroid h(a + 2b) / (3(a + b)) plus the span of earlier segments. Example:
    ''' length 4, one segment, chords 2 and 1, no sweep gives y = 16/9 ≈ 1.78 and x = -1.
    ''' </summary>
    Function TrapezoidCenter(seg As Integer, segNum As Integer, length As Double, chordRoot As Double, chordTip As Double, swept As Double) As AirplaneData.CoordinatesDef
        Dim segLength As Double = length / segNum
        Dim chord1 As Double = chordRoot - (chordRoot - chordTip) * (seg - 1) / (segNum)
        Dim chord2 As Double = chordRoot - (chordRoot - chordTip) * (seg) / (segNum)
        Dim y1 As Double = segLength * (chord2 * 2 / 3 + chord1 * 1 / 3) / (chord2 + chord1)
        y1 += segLength * (seg - 1)
        ' The x offset is half the root chord plus swept for every segLength of span, and it is
        ' returned negated.
        Dim x1 As Double = chordRoot / 2 + (swept * y1) / segLength
        Return New AirplaneData.CoordinatesDef With {.x = -x1, .y = y1, .z = 0.0}
    End Function

    ''' <summary>
    ''' Base of all shapes. It holds pose, mass and center, and caches the last computed force,
    ''' moment and relative air in mForce, mMoment and mAir.
    ''' </summary>
    Class ShapeDef
        Inherits AirplaneData.ObjectDef
        Public orientation As New AirplaneData.AngleDef
        Public massAndInertia As New AirplaneData.MassPointDef
        Public center As New AirplaneData.CoordinatesDef
        Public mForce As New AirplaneData.ForceDef
        Public mMoment As New AirplaneData.MomentDef
        Public mAir As New AirplaneData.CoordinatesDef

        Sub New(Optional name As String = "")
            MyBase.New(name)
            massAndInertia.objectName = name

        End Sub
        ''' <summary>
        ''' Called at the start of every GetAirForces. Subclasses extend it to reset their own
        ''' per-call results.
        ''' </summary>
        Overridable Sub ClearCalcs()
            mMoment.Clear()
            mForce.length.Clear()
            mAir.Clear()
        End Sub
        ''' <summary>
        ''' Copies pose, mass and center only; the cached results are not copied. src must be a
        ''' ShapeDef.
        ''' </summary>
        Public Overrides Sub CopyFrom(src As AirplaneData.ObjectDef)
            MyBase.CopyFrom(src)
            With TryCast(src, ShapeDef)
                orientation.CopyFrom(.orientation)
                massAndInertia.CopyFrom(.massAndInertia)
                center.CopyFrom(.center)
            End With
        End Sub

        Public Overrides Function ClassName() As String
            Return "Shape"
        End Function

        Public Overridable Function GetPitch() As Double
            Return orientation.pitch
        End Function
        Public Overridable Function GetRoll() As Double
            Return orientation.roll
        End Function
        Public Overridable Function GetYaw() As Double
            Return orientation.yaw
        End Function

        ''' <summary>
        ''' Hook for subclasses, receiving air velocity already in the shape's frame. The base adds
        ''' no force or moment.
        ''' </summary>
        Protected Overridable Sub CalculateForceAndMoment(airspeed As AirplaneData.CoordinatesDef, Force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)

        End Sub

        ''' <summary>
        ''' force and moment are filled in place. Their name and application point are set before
        ''' the air check, so they are present even when no force is computed.
        ''' </summary>
        Public Overridable Sub GetAirForces(airVect As AirplaneData.CoordinatesDef, rotation As AirplaneData.RotationRateDef, force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)
            ClearCalcs()
            force.objectName = objectName
            moment.objectName = objectName
            force.point.CopyFrom(center)
            Dim vAir As New AirplaneData.SpeedDef
            vAir.CopyFrom(airVect)
            ' Rotation of the airplane moves the shape's center, so that point velocity is
            ' subtracted to get the air the shape actually meets.
            Dim rotSpeed = forcesAndMomentums.CalcSpeedFromRotation(center, rotation)
            vAir.x -= rotSpeed.x
            vAir.y -= rotSpeed.y
            vAir.z -= rotSpeed.z

            ' With zero relative air nothing more is computed. force and moment keep their
            ' incoming values apart from name and point, and the mForce, mMoment and mAir caches
            ' stay cleared.
            If vAir.Length2 = 0 Then Exit Sub
            Dim relSpeed = New AirplaneData.CoordinatesDef
            relSpeed.CopyFrom(vAir)
            ' Negated angles applied in RYP order take the air vector into the shape's frame.
            ' Subclass angle overrides, such as airfoil deflection, act here.
            AxisTransforms.OrderRotate(relSpeed.x, relSpeed.y, relSpeed.z, -GetPitch(), -GetRoll(), -GetYaw(), "RYP")

            CalculateForceAndMoment(relSpeed, force, moment, ro)
            ' Positive angles in the reversed PYR order take the result back to the frame airVect
            ' was given in.
            AxisTransforms.OrderRotate(force.length.x, force.length.y, force.length.z, Me.GetPitch, Me.GetRoll, Me.GetYaw, "PYR")
            AxisTransforms.OrderRotateMomentum(moment.pitch, moment.roll, moment.yaw, Me.GetPitch, Me.GetRoll, Me.GetYaw, "PYR")
            ' The final world-frame results are cached for later inspection.
            mForce.CopyFrom(force)
            mMoment.CopyFrom(moment)
            mAir.CopyFrom(vAir)
        End Sub
        Public Overridable Function GetMassAndInertia() As AirplaneData.MassPointDef
            Return massAndInertia
        End Function
        ''' <summary>
        ''' Subclasses recompute inertia here from mass and dimensions; the base leaves
        ''' massAndInertia unchanged.
        ''' </summary>
        Public Overridable Sub Recalc()

        End Sub
    End Class


    ''' <summary>
    ''' Cylinder along x with diameter D and length Lx.
    ''' </summary>
    Class ShapeCylinderDef
        Inherits ShapeDef

        Public D As Double
        Public Lx As Double
        Sub New(Optional name As String = "")
            MyBase.New(name)
            D = 0
            Lx = 0
        End Sub

        Sub New(l As Double, diam As Double, Optional name As String = "")
            MyBase.New(name)
            D = diam
            Lx = l
        End Sub
        Public Overrides Function ClassName() As String
            Return "Cylinder"
        End Function
        ''' <summary>
        ''' Pitch and yaw use the rod term m·Lx²/12, and roll uses the solid-cylinder term m·D²/8.
        ''' </summary>
        Public Overrides Sub Recalc()
            With massAndInertia
                .center.CopyFrom(center)
                .inertia.pitch = .mass * Lx * Lx / 12
                .inertia.roll = .mass * D * D / 8
                .inertia.yaw = .inertia.pitch
            End With
        End Sub
        Protected Overrides Sub CalculateForceAndMoment(airspeed As AirplaneData.CoordinatesDef, Force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)
            ' A dimension of zero or less means no force. velocity is nonzero when called through
            ' GetAirForces.
            If D <= 0 Or Lx <= 0 Then Exit Sub
            Dim vv As Double = airspeed.Length2
            Dim velocity As Double = airspeed.Length
            Dim vvr As Double = airspeed.y * airspeed.y + airspeed.z * airspeed.z
            Dim vvx As Double = airspeed.x * airspeed.x
            ' Example: D 1, Lx 2, ro 1.2 and air (10, 0, 0) give 1.2 · (0.785 · 100 · 0.82) ≈
            ' 77.3. The end area weights axial flow and the side area D·Lx weights crossflow.
            Dim bodyForce As Double = ro * (Math.PI * D * D / 4 * vvx * 0.82 + D * Lx * vvr * 1.17)

            ' The whole force points along the relative air vector.
            Force.length.x = bodyForce * airspeed.x / velocity
            Force.length.y = bodyForce * airspeed.y / velocity
            Force.length.z = bodyForce * airspeed.z / velocity


        End Sub
    End Class

    ''' <summary>
    ''' Box with length Lx along x, width Wy and height Hz. It overrides no Recalc, so inertia stays
    ''' as set elsewhere.
    ''' </summary>
    Class ShapeBoxDef
        Inherits ShapeDef
        Public Wy As Double
        Public Hz As Double
        Public Lx As Double

        Sub New(Optional name As String = "")
            MyBase.New(name)
            Lx = 0
            Wy = 0
            Hz = 0
        End Sub

        Sub New(l As Double, w As Double, h As Double, Optional name As String = "")
            MyBase.New(name)
            Lx = l
            Wy = w
            Hz = h
        End Sub
        Public Overrides Function ClassName() As String
            Return "Box"
        End Function

        Protected Overrides Sub CalculateForceAndMoment(airspeed As AirplaneData.CoordinatesDef, Force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)
            ' Only width and height are checked. With Lx of zero only the frontal term Wy·Hz
            ' remains.
            If Wy <= 0 Or Hz <= 0 Then Exit Sub
            Dim vv As Double = airspeed.Length2
            Dim velocity As Double = airspeed.Length
            Dim vvr As Double = airspeed.y * airspeed.y + airspeed.z * airspeed.z
            Dim vvx As Double = airspeed.x * airspeed.x
            ' Both crossflow components share the Hz·Lx side area.
            Dim bodyForce As Double = ro * (Wy * Hz * vvx * 1.17 + Hz * Lx * vvr * 1.17)
            Force.length.x = bodyForce * airspeed.x / velocity
            Force.length.y = bodyForce * airspeed.y / velocity
            Force.length.z = bodyForce * airspeed.z / velocity
        End Sub

    End Class

    ''' <summary>
    ''' Body of revolution about x with diameter D and length Lx. Shell selects hollow rather than
    ''' solid inertia factors.
    ''' </summary>
    Class ShapeEllipsoidDef
        Inherits ShapeDef
        Public D As Double
        Public Lx As Double
        Public Shell As Boolean
        Sub New(Optional name As String = "")
            MyBase.New(name)
            D = 0
            Lx = 0
            Shell = False
        End Sub

        ''' <summary>
        ''' Width and height are averaged into one diameter.
        ''' </summary>
        Sub New(l As Double, w As Double, h As Double, Optional name As String = "")
            MyBase.New(name)
            D = (w + h) / 2
            Lx = l
            Shell = False
        End Sub
        Public Overrides Function ClassName() As String
            Return "Ellipsoid"
        End Function

        Public Overrides Sub Recalc()

            With massAndInertia
                .center.CopyFrom(center)
                If Not Shell Then
                    ' Solid uses the factors /20 and /10, while shell uses /12 and /6. Yaw copies
                    ' pitch because the shape is symmetric about x.
                    .inertia.pitch = .mass * (Lx * Lx + D * D) / 20
                    .inertia.roll = .mass * (D * D) / 10
                Else
                    .inertia.pitch = .mass * (Lx * Lx + D * D) / 12
                    .inertia.roll = .mass * (D * D) / 6
                End If

                .inertia.yaw = .inertia.pitch
            End With
        End Sub

        Protected Overrides Sub CalculateForceAndMoment(airspeed As AirplaneData.CoordinatesDef, force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)
            If D <= 0 Or Lx <= 0 Then Exit Sub
            Dim vv As Double = airspeed.Length2
            Dim velocity As Double = airspeed.Length
            ' Slender shapes get a small axial coefficient and a large crossflow one, both clamped
            ' to [0.1, 1.5]. Example: D 1 and Lx 3 give kx 0.15 and ky 1.35, while Lx 4 would push
            ' ky to 1.8, clamped to 1.5.
            Dim kx As Double = 0.45 * D / Lx
            If kx > 1.5 Then kx = 1.5
            If kx < 0.1 Then kx = 0.1
            Dim ky As Double = 0.45 * Lx / D
            If ky > 1.5 Then ky = 1.5
            If ky < 0.1 Then ky = 0.1
            Dim vvr As Double = airspeed.y * airspeed.y + airspeed.z * airspeed.z
            Dim vvx As Double = airspeed.x * airspeed.x
            Dim sx As Double = Math.PI * D * D / 4
            Dim sy As Double = Math.PI * D * Lx / 4
            Dim bodyForce As Double = ro * kx * sx * vvx + ro * ky * sy * vvr

            force.length.x = bodyForce * airspeed.x / velocity
            force.length.y = bodyForce * airspeed.y / velocity
            force.length.z = bodyForce * airspeed.z / velocity
            force.point.CopyFrom(center)
        End Sub
    End Class
    ''' <summary>
    ''' Lifting surface with span length, chord and thickness. Lift and drag coefficients come from
    ''' profile, and the last computed coefficients are kept in public fields.
    ''' </summary>
    Class ShapeAirfoilDef
        Inherits ShapeDef
        Public length As Double
        Public chord As Double
        Public thickness As Double
        Public profile As New airfoils.ProfileDef
        Public deflection As New AirplaneData.AngleDef
        ''' <summary>
        ''' Control travel for SetSteerDeflection, ±30° in radians.
        ''' </summary>
        Public maxDeflection As Double = AxisTransforms.Deg2Rad(30)
        Public angleOfAttack As Double
        Public lift As Double
        Public drag As Double

        Public clnx As Double
        Public clny As Double
        Public cdnx As Double
        Public cdny As Double
        Public cdix As Double
        Public cdiy As Double

        ''' <summary>
        ''' ctrl scales the travel, so 0.5 gives about 0.262 rad, and only pitch is deflected.
        ''' </summary>
        Public Sub SetSteerDeflection(ctrl As Double)
            deflection.pitch = maxDeflection * ctrl
        End Sub
        ''' <summary>
        ''' Resets the per-call airfoil results so they stay zero when GetAirForces exits early.
        ''' </summary>
        Public Overrides Sub ClearCalcs()
            MyBase.ClearCalcs()
            angleOfAttack = 0
            lift = 0
            drag = 0
            clnx = 0
            clny = 0
            cdnx = 0
            cdny = 0
            cdix = 0
            cdiy = 0
        End Sub
        Sub New(Optional name As String = "")
            MyBase.New(name)
            length = 0
            chord = 0
            thickness = 0
        End Sub
        Public Overrides Function ClassName() As String
            Return "Airfoil:" & profile.ClassName
        End Function
        ''' <summary>
        ''' Deflection adds to the base orientation, so control-surface travel rotates the frame
        ''' used for the air forces.
        ''' </summary>
        Public Overrides Function GetPitch() As Double
            Return MyBase.GetPitch() + deflection.pitch
        End Function
        Public Overrides Function GetRoll() As Double
            Return MyBase.GetRoll() + deflection.roll
        End Function
        Public Overrides Function GetYaw() As Double
            Return MyBase.GetYaw() + deflection.yaw
        End Function

        Public Overrides Sub CopyFrom(src As AirplaneData.ObjectDef)
            MyBase.CopyFrom(src)
            With TryCast(src, ShapeAirfoilDef)
                length = .length
                chord = .chord
                thickness = .thickness
                profile = .profile
                deflection.CopyFrom(.deflection)
                maxDeflection = .maxDeflection

            End With
        End Sub
        ''' <summary>
        ''' Treats the surface as a solid block length × chord × thickness, taking m(a² + b²)/12
        ''' about each axis.
        ''' </summary>
        Public Overrides Sub Recalc()
            ' calc mass moments of inertia
            With massAndInertia
                .center.CopyFrom(center)
                .inertia.pitch = .mass * (thickness * thickness + chord * chord) / 12
                .inertia.roll = .mass * (thickness * thickness + length * length) / 12
                .inertia.yaw = .mass * (chord * chord + length * length) / 12
            End With
        End Sub

        Protected Sub orgCalculateForceAndMoment(airspeed As AirplaneData.CoordinatesDef, force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)
            Dim v1 As Double = airspeed.Length2
            Dim velocity As Double = airspeed.Length
            Me.angleOfAttack = forcesAndMomentums.SafeAtan2(Math.Sqrt(airspeed.x * airspeed.x + airspeed.y * airspeed.y), -airspeed.z)
            Dim v2 As Double = airspeed.y * airspeed.y + airspeed.z * airspeed.z
            Dim v2x As Double = airspeed.x * airspeed.x
            Dim s As Double = Me.chord * Me.length
            Me.clnx = profile.CLx(angleOfAttack)
            Me.clny = profile.CLy(angleOfAttack)
            Me.cdnx = profile.CDx(angleOfAttack)
            Me.cdny = profile.CDy(angleOfAttack)
            Me.lift = 0.5 * ro * s * (Me.clnx * v2x + Me.clny * v2)
            Dim a As Double = Me.length / Me.chord
            Me.cdix = clnx * clnx / Math.PI / a
            Me.cdiy = clny * clny / Math.PI * a

            Me.drag = 0.5 * ro * s * ((Me.cdnx + Me.cdix) * v2x + (Me.cdny + Me.cdiy) * v2)
            force.length.x = Me.drag * airspeed.x / velocity
            force.length.y = Me.drag * airspeed.y / velocity
            force.length.z = Me.drag * airspeed.z / velocity

            Dim vXy = Math.Sqrt(airspeed.x * airspeed.x + airspeed.y * airspeed.y)
            Dim vZ = airspeed.z
            Dim liftX, liftY As Double
            Dim liftZ = -vXy

            If vXy > 0.001 Then
                liftX = airspeed.x * vZ / vXy
                liftY = airspeed.y * vZ / vXy
                force.length.x += Me.lift * liftX / velocity
                force.length.y += Me.lift * liftY / velocity
                force.length.z += Me.lift * liftZ / velocity
            End If

            force.point.z = Me.center.z
            force.point.x = Me.center.x + Me.chord / 4
            moment.Clear()
            Dim cmx As Double = profile.CMx(angleOfAttack)
            moment.pitch = 0.5 * ro * s * Me.chord * cmx * (airspeed.x * airspeed.x + airspeed.z * airspeed.z)
            force.point.y = Me.center.y - Me.length / 5 * v2 / v1 * Math.Sign(airspeed.y)
            Dim lg As Boolean = False
            If objectName(0) = "V" Then lg = True
            If objectName = "Rudder" Or objectName = "VertStab" Then
                forcesAndMomentums.SetDataLog("R/V air X", airspeed.x, lg)
                forcesAndMomentums.SetDataLog("R/V air Y", airspeed.y, lg)
                forcesAndMomentums.SetDataLog("R/V air Z", airspeed.z, lg)
                forcesAndMomentums.SetDataLog("R/V Cl X", Me.clnx, lg)
                forcesAndMomentums.SetDataLog("R/V Cl Y", Me.clny, lg)
                forcesAndMomentums.SetDataLog("R/V AoAttack", Me.angleOfAttack, lg)
                forcesAndMomentums.SetDataLog("R/V vsin2", v2, lg)
                forcesAndMomentums.SetDataLog("R/V vcos2", v2x, lg)
                forcesAndMomentums.SetDataLog("R/V lift", Me.lift, lg)

            End If


        End Sub

        Protected Sub xxCalculateForceAndMoment(airspeed As AirplaneData.CoordinatesDef, force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)
            Dim v1 As Double = airspeed.Length2
            Dim velocity As Double = airspeed.Length
            Dim v2 As Double = Math.Sqrt(airspeed.x * airspeed.x + airspeed.y * airspeed.y)
            Me.angleOfAttack = forcesAndMomentums.SafeAtan2(v2, -airspeed.z)
            If airspeed.x > 0 Then
                If Me.angleOfAttack > 0 Then Me.angleOfAttack = 180 - Me.angleOfAttack
                If Me.angleOfAttack < 0 Then Me.angleOfAttack = -180 - Me.angleOfAttack

            End If
            Dim v2y As Double = airspeed.y * airspeed.y / (airspeed.y * airspeed.y + airspeed.x * airspeed.x)
            Dim v2x As Double = airspeed.x * airspeed.x / (airspeed.y * airspeed.y + airspeed.x * airspeed.x)
            Dim s As Double = Me.chord * Me.length
            Me.clnx = profile.CLx(angleOfAttack)
            Me.clny = profile.CLy(angleOfAttack)
            Dim cln As Double = v2x * Me.clnx + v2y * Me.clny
            Me.lift = 0.5 * ro * s * cln * v1
            Me.cdnx = profile.CDx(angleOfAttack)
            Me.cdny = profile.CDy(angleOfAttack)
            Dim cdn As Double = v2x * Me.cdnx + v2y * Me.cdny
            Me.drag = 0.5 * ro * s * cdn * v1
            force.length.x = Me.drag * airspeed.x / velocity
            force.length.y = Me.drag * airspeed.y / velocity
            force.length.z = Me.drag * airspeed.z / velocity

            Dim liftX = Me.lift * airspeed.z / velocity * airspeed.x / v2
            Dim liftY = Me.lift * airspeed.z / velocity * airspeed.y / v2
            Dim liftZ = -Me.lift * v2 / velocity

            force.length.x += liftX
            force.length.y += liftY
            force.length.z += liftZ

            force.point.z = Me.center.z
            force.point.x = Me.center.x + Me.chord / 4
            moment.Clear()
            Dim cmx As Double = profile.CMx(angleOfAttack)
            moment.pitch = 0.5 * ro * s * Me.chord * cmx * (airspeed.x * airspeed.x + airspeed.z * airspeed.z)
            force.point.y = Me.center.y - Me.length / 4 * v2y * Math.Sign(airspeed.y)

        End Sub
        ''' <summary>
        ''' In the shape frame, x runs chordwise, y spanwise and z is normal to the surface. The
        ''' coefficients are blended by how much of the in-plane flow is chordwise or spanwise.
        ''' </summary>
        Protected Overrides Sub CalculateForceAndMoment(airspeed As AirplaneData.CoordinatesDef, force As AirplaneData.ForceDef, moment As AirplaneData.MomentDef, ro As Double)
            ' Very small chords are skipped, which also keeps the aspect ratio below finite.
            If chord < 0.001 Then Exit Sub
            Dim v1 As Double = airspeed.Length2
            Dim velocity As Double = airspeed.Length

            Dim v2 As Double = airspeed.x * airspeed.x + airspeed.y * airspeed.y
            Dim v2y As Double = 0
            Dim v2x As Double = 1.0

            Dim v2Sqrt As Double = Math.Sqrt(v2)

            ' The angle is taken between the in-plane speed and -z, then mirrored about ±π when
            ' air comes from +x, so both flow directions map into the profile's angle range.
            Me.angleOfAttack = forcesAndMomentums.SafeAtan2(v2Sqrt, -airspeed.z)
            If airspeed.x > 0 Then
                If Me.angleOfAttack > 0 Then Me.angleOfAttack = Math.PI - Me.angleOfAttack
                If Me.angleOfAttack < 0 Then Me.angleOfAttack = -Math.PI - Me.angleOfAttack

            End If


            ' The weights v2x and v2y sum to 1. For example, air (-3, 4, z) gives v2 25, v2x 0.36
            ' and v2y 0.64. For nearly pure normal flow the defaults v2x 1 and v2y 0 are kept.
            If v2 > 0.0000001 Then
                v2y = airspeed.y * airspeed.y / v2
                v2x = airspeed.x * airspeed.x / v2
            End If


            Dim s As Double = Me.chord * Me.length
            Me.clnx = profile.CLx(angleOfAttack)
            Me.clny = profile.CLy(angleOfAttack)
            Dim cln As Double = v2x * Me.clnx + v2y * Me.clny
            Me.lift = 0.5 * ro * s * cln * v1
            Me.cdnx = profile.CDx(angleOfAttack)
            Me.cdny = profile.CDy(angleOfAttack)
            Dim cdn As Double = v2x * Me.cdnx + v2y * Me.cdny
            ' The aspect ratio a scales the induced drag: chordwise flow divides by π·a·0.9, and
            ' spanwise flow uses the inverse ratio chord/length.
            Dim a As Double = Me.length / Me.chord
            Me.cdix = clnx * clnx / (Math.PI * a * 0.9)
            Me.cdiy = clny * clny / (Math.PI / a * 1.0)
            cdn = (Me.cdnx + Me.cdix) * v2x + (Me.cdny + Me.cdiy) * v2y

            Me.drag = 0.5 * ro * s * cdn * v1
            ' Drag lies along the air vector and includes both profile and induced drag.
            force.length.x = Me.drag * airspeed.x / velocity
            force.length.y = Me.drag * airspeed.y / velocity
            force.length.z = Me.drag * airspeed.z / velocity

            ' The lift direction (x·z/h, y·z/h, -h)/|v|, with h the in-plane speed, is a unit
            ' vector perpendicular to the air. Its dot product with (x, y, z) is h·z − h·z = 0.
            If v2 > 0.0000001 Then
                ' only in case of airspeed.x and or airspeed.y different from 0 
                Dim liftX = Me.lift * airspeed.z / velocity * airspeed.x / v2Sqrt
                Dim liftY = Me.lift * airspeed.z / velocity * airspeed.y / v2Sqrt
                Dim liftZ = -Me.lift * v2Sqrt / velocity

                force.length.x += liftX
                force.length.y += liftY
                force.length.z += liftZ

            End If
            force.point.z = Me.center.z
            ' The point of action moves a quarter chord against chordwise flow and length/2.5
            ' against spanwise flow. Math.Sign returns 0 when a component is zero, so there is
            ' then no shift.
            force.point.x = Me.center.x - Me.chord / 4 * v2x * Math.Sign(airspeed.x)

            force.point.y = Me.center.y - Me.length / 2.5 * v2y * Math.Sign(airspeed.y)
            ' Pitch moment comes from the profile's CMx weighted by chordwise flow. Roll moment
            ' comes from the flat-plate coefficient weighted by spanwise flow, using length as the
            ' lever.
            moment.Clear()
            Dim cmx As Double = profile.CMx(angleOfAttack)
            moment.pitch = 0.5 * ro * s * Me.chord * v1 * cmx * v2x
            Dim cmy = airfoils.CM_Flat(Me.angleOfAttack)
            moment.roll = 0.5 * ro * s * Me.length * v1 * cmy * v2y
        End Sub
    End Class

End Module
