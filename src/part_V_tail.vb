''' <summary>
''' Describes a V-tail stabiliser as editable properties and turns them into drawing geometry, mass
''' data and two aerodynamic surfaces. Recalc fills the shared pt array with one half's outline and
''' computes massAndInertia and the Ci ratios. AddPolygons relies on pt having been filled by
''' Recalc, and Build calls Recalc itself. The same outline is drawn twice, at plus and minus half
''' the included angle. Build adds the mass and creates a left airfoil shape, then mirrors it into
''' the right one.
''' </summary>
Public Class Part_V_Tail
    Inherits Parts.PartBase

    Public Property name As New Parts.PropString("Name", "", 40)
    Public Property label0 As New Parts.PropLabel("V-Tail stabilizer -------------")
    Public Property offsetx As New Parts.PropInteger("Offset_X", -600, -2000, 4000, "mm")
    Public Property offsetz As New Parts.PropInteger("Offset_Z", 0, -500, 500, "mm")
    Public Property length As New Parts.PropInteger("Length", 300, 0, 1000, "mm")
    Public Property chordRoot As New Parts.PropInteger("ChordRoot", 150, 0, 1000, "mm")
    Public Property chordTip As New Parts.PropInteger("ChordTip", 100, 0, 1000, "mm")
    Public Property weight As New Parts.PropInteger("Weight", 100, 0, 500, "g")
    Public Property profile As New Parts.PropCombo("Profile", "FLAT", "FLAT|NACA0015")
    Public Property stabColor As New Parts.PropColor("Color", Parts.DefColor())

    Public Property label1 As New Parts.PropLabel("Rudders -------------")
    Public Property rudderLen As New Parts.PropInteger("RudderLen", 250, 0, 1000, "mm")
    Public Property rudderChord As New Parts.PropInteger("RudderChord", 50, 0, 300, "mm")
    Public Property angle As New Parts.PropInteger("Angle", 110, 70, 140, "deg")
    Public Property rudderDeflection As New Parts.PropInteger("Deflection", 30, 5, 35, "deg")
    Public Property travelTime As New Parts.PropInteger("Travel time", 200, 0, 1000, "ms")
    Public Property reverse As New Parts.PropCheckbox("Reverse", False)
    Public Property ruddcolor As New Parts.PropColor("RudderColor", Parts.DefColor())

    ''' <summary>
    ''' Twelve outline points of one half in its own frame: 0 to 3 and 4 to 7 are the same trapezoid
    ''' on either side of y = 0, and 8 to 11 are the rudder rectangle on y = 0.
    ''' </summary>
    Dim pt(11) As AirplaneData.CoordinatesDef

    Public Sub New()
        partType = "V_tail" 'dont translate
    End Sub

    Public Overrides Sub Recalc()

        ' Half-thickness in mm of the drawn stabiliser, so the two skins sit at y = -2 and y = +2.
        Dim airfoilOffs As Integer = 2 'airfoil offset

        'Stepper deffinitions:
        pt(0) = New AirplaneData.CoordinatesDef(0, -airfoilOffs, 0)
        ' The edge at x = -chordRoot stays straight along the span, so the tip's other corner
        ' moves back by the chord difference; with 150 and 100 it sits at x = -50, z = -length.
        pt(1) = New AirplaneData.CoordinatesDef(-chordRoot.value + chordTip.value, -airfoilOffs, -length.value)
        pt(2) = New AirplaneData.CoordinatesDef(-chordRoot.value, -airfoilOffs, -length.value)
        pt(3) = New AirplaneData.CoordinatesDef(-chordRoot.value, -airfoilOffs, 0)
        pt(4) = New AirplaneData.CoordinatesDef(0, airfoilOffs, 0)
        pt(5) = New AirplaneData.CoordinatesDef(-chordRoot.value + chordTip.value, airfoilOffs, -length.value)
        pt(6) = New AirplaneData.CoordinatesDef(-chordRoot.value, airfoilOffs, -length.value)
        pt(7) = New AirplaneData.CoordinatesDef(-chordRoot.value, airfoilOffs, 0)

        ' Centres the rudder along the span: length 300 and rudder 250 give -25, so the rudder
        ' runs from z = -25 to -275. The Double result is rounded into an Integer, so -25.5
        ' becomes -26.
        Dim offsz% = (-(length.value - rudderLen.value)) / 2
        pt(8) = New AirplaneData.CoordinatesDef(-chordRoot.value, 0, offsz)
        pt(9) = New AirplaneData.CoordinatesDef(-chordRoot.value + rudderChord.value, 0, offsz)
        pt(10) = New AirplaneData.CoordinatesDef(-chordRoot.value + rudderChord.value, 0, offsz - rudderLen.value)
        pt(11) = New AirplaneData.CoordinatesDef(-chordRoot.value, 0, offsz - rudderLen.value)


        ' The second argument is the chord difference, the same offset used for pt(1).
        massAndInertia = CalcCGAndInertiaForWing(weight.value, chordRoot.value, chordRoot.value - chordTip.value, chordTip.value, length.value)

        'align with the angles of the V-Tail:
        RotateXYZByAngles(massAndInertia.center.x, massAndInertia.center.y, massAndInertia.center.z, 0, Deg2Rad(-90 + angle.value / 2), 0)
        ' The inertia triple gets the same rotation as the centre; at the default 110 degrees both
        ' turn by -35 degrees.
        RotateXYZByAngles(massAndInertia.inertia.roll, massAndInertia.inertia.pitch, massAndInertia.inertia.yaw, 0, Deg2Rad(-90 + angle.value / 2), 0)

        With massAndInertia
            .center.x += offsetx.value
            .center.z += offsetz.value
            ' y is set to zero because the two halves are mirror images, so their combined centre
            ' lies on the centre plane.
            .center.y = 0
            Try
                ' A zero inertia component jumps to the Catch, which sets all three ratios to zero
                ' instead of dividing; the Catch also takes any other exception raised here.
                If .inertia.roll = 0 OrElse .inertia.pitch = 0 OrElse .inertia.yaw = 0 Then Throw New DivideByZeroException()
                ' Each ratio is mass times a squared reference size over the matching inertia:
                ' span for roll and yaw, root chord for pitch.
                Ci.roll = (.mass * length.value ^ 2) / .inertia.roll
                Ci.pitch = (.mass * chordRoot.value ^ 2) / .inertia.pitch
                Ci.yaw = (.mass * length.value ^ 2) / .inertia.yaw
            Catch
                Ci.roll = 0
                Ci.pitch = 0
                Ci.yaw = 0
            End Try
        End With
        AdjustUnitsForMasAndInertia()
    End Sub

    Public Overrides Sub AddPolygons(p As Parts.PaintInfo, list As List(Of Parts.PolygonZ))
        Dim ang, offsy As Double
        ang = angle.value
        offsy = 0
        If reverse.value Then
            ' With Reverse, the halves are shifted by span times sin(half angle) in opposite
            ' directions; 300 mm at 110 degrees gives about -245.7 mm.
            offsy = -length.value * Math.Sin(Deg2Rad(ang / 2))
        End If

        AddVstab(p, list, ang / 2, offsy)
        AddVstab(p, list, -ang / 2, -offsy)
    End Sub

    Sub AddVstab(p As Parts.PaintInfo, list As List(Of Parts.PolygonZ), angle As Double, offsy As Double)
        ' The outline is rotated first and the part offsets are added afterwards, so the offsets
        ' themselves are not rotated.
        Dim v As List(Of AirplaneData.CoordinatesDef) = p.Transform(pt.ToArray(), 0, angle, 0)
        Dim p2 As List(Of AirplaneData.CoordinatesDef)

        For i% = 0 To 11
            With v(i)
                .x += offsetx.value
                .z += offsetz.value
                .y += offsy
            End With
        Next

        p2 = p.transform3D(v.ToList())

        ' Both skins include rudder corners 8 to 11 in their outlines, in opposite orders.
        AddPolygonZ(list, stabColor.value, p2(2), p2(1), p2(0), p2(3), p2(8), p2(9), p2(10), p2(11))
        AddPolygonZ(list, stabColor.value, p2(4), p2(5), p2(6), p2(11), p2(10), p2(9), p2(8), p2(7))
        ' The rudder is added twice with reversed vertex order, giving its two faces opposite
        ' winding.
        AddPolygonZ(list, ruddcolor.value, p2(8), p2(9), p2(10), p2(11))
        AddPolygonZ(list, ruddcolor.value, p2(11), p2(10), p2(9), p2(8))
        ' Edge faces join the skins: root, then leading edge, trailing edge at x = -chordRoot, and
        ' tip.
        AddPolygonZ(list, stabColor.value, p2(0), p2(4), p2(7), p2(3))
        AddPolygonZ(list, stabColor.value, p2(0), p2(1), p2(5), p2(4))
        AddPolygonZ(list, stabColor.value, p2(2), p2(3), p2(7), p2(6))
        AddPolygonZ(list, stabColor.value, p2(1), p2(2), p2(6), p2(5))
    End Sub

    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        ' Recalc runs first so the mass added below matches the current properties.
        Recalc()
        v.mass.Add(massAndInertia)

        ' CType throws if v is not an AirplaneDef, after the mass has already been added.
        Dim plane As AirplaneData.AirplaneDef = CType(v, AirplaneData.AirplaneDef)
        With plane
            .leftVTail = New Shape.ShapeAirfoilDef("leftVtail")
            With .leftVTail
                .center.x = GetMeters(offsetx) - GetMeters(chordRoot) / 2
                ' The centre is placed 35 percent of the span down and outward from the offset
                ' point.
                .center.z = GetMeters(offsetz) - GetMeters(length) * 0.35
                .center.y = -GetMeters(length) * 0.35
                .length = GetMeters(length)
                ' Mean of root and tip chords minus the rudder chord: 150, 100 and 50 mm give 75
                ' mm.
                .chord = (GetMeters(chordRoot) + GetMeters(chordTip)) / 2 - GetMeters(rudderChord)
                ' With angle 110 this is -(90-55) degrees, so -35 degrees.
                .orientation.roll = -(0.5 * Math.PI - GetRadians(angle) / 2)
                .thickness = 0.005
            End With
            .airShapes.Add(.leftVTail)

            .rightVTail = New Shape.ShapeAirfoilDef("rightVtail")
            With .rightVTail
                ' The right half copies the left shape with y and roll negated, so the left shape
                ' must be filled first.
                .center.x = plane.leftVTail.center.x
                .center.z = plane.leftVTail.center.z
                .center.y = -plane.leftVTail.center.y
                .length = plane.leftVTail.length
                .chord = plane.leftVTail.chord
                .orientation.roll = -plane.leftVTail.orientation.roll
                .thickness = 0.005
            End With
            .airShapes.Add(.rightVTail)
        End With
    End Sub

End Class
