''' <summary>
''' Models a vertical stabilizer with a rudder as editable properties, and turns them into drawable
''' geometry, mass data and aerodynamic surfaces. Recalc fills the twelve corner points, the mass
''' centre and the inertia from the current values. AddPolygons reads those points, so Recalc must
''' run first. Build calls Recalc itself, then adds the mass and two airfoil shapes (fin and rudder)
''' to the airplane.
''' </summary>
Public Class Part_VStab
    Inherits PartBase

    Public Property name As New PropString("Name", "", 40)
    Public Property label0 As New PropLabel("Vertical stabilizer -------------")
    Public Property offsetx As New PropInteger("Offset_X", -600, -2000, 1000, "mm")   'offset from wing root
    Public Property offsety As New PropInteger("Offset_Y", 0, -500, 500, "mm")
    Public Property offsetz As New PropInteger("Offset_Z", 0, -500, 500, "mm")
    Public Property length As New PropInteger("Length", 180, 0, 1000, "mm")
    Public Property chordRoot As New PropInteger("ChordRoot", 150, 0, 1000, "mm")
    Public Property chordTip As New PropInteger("ChordTip", 100, 0, 1000, "mm")
    Public Property weight As New PropInteger("Weight", 60, 0, 500, "g")
    Public Property profile As New PropCombo("Profile", "FLAT", "FLAT|NACA0015")
    Public Property stabColor As New PropColor("Color", DefColor())

    Public Property label1 As New PropLabel("Rudder --------------------------")
    Public Property rudderLen As New PropInteger("RudderLen", 150, 0, 1000, "mm")
    Public Property rudderChord As New PropInteger("RudderChord", 50, 0, 300, "mm")
    Public Property rudderDeflection As New PropInteger("Deflection", 30, 5, 35, "deg")
    Public Property travelTime As New PropInteger("Travel time", 200, 0, 1000, "ms")
    Public Property rudColor As New PropColor("RudderColor", DefColor())

    ''' <summary>
    ''' Points 0-3 form the fin face at y=-thick, 4-7 the face at y=+thick, and 8-11 the rudder
    ''' rectangle on the mid-plane y=0.
    ''' </summary>
    Private pt(11) As CoordinatesDef

    Public Sub New()
        partType = "VerticalStab"
    End Sub

    Public Overrides Sub Recalc()

        Dim thick As Integer = 2

        pt(0) = New CoordinatesDef(0, -thick, 0)
        ' The trailing edge stays at x=-chordRoot while the tip starts chordTip ahead of it. With
        ' the defaults, the tip at z=-180 spans x from -50 to -150.
        pt(1) = New CoordinatesDef(-chordRoot.value + chordTip.value, -thick, -length.value)
        pt(2) = New CoordinatesDef(-chordRoot.value, -thick, -length.value)
        pt(3) = New CoordinatesDef(-chordRoot.value, -thick, 0)

        pt(4) = New CoordinatesDef(0, +thick, 0)
        pt(5) = New CoordinatesDef(-chordRoot.value + chordTip.value, +thick, -length.value)
        pt(6) = New CoordinatesDef(-chordRoot.value, +thick, -length.value)
        pt(7) = New CoordinatesDef(-chordRoot.value, +thick, 0)

        ' Centres the rudder along the span. With the defaults, -(180-150)/2 gives z3=-15, so the
        ' rudder runs from z=-15 to z=-165. A half value is rounded when assigned to Integer. If
        ' rudderLen exceeds length, z3 becomes positive.
        Dim z3 As Integer = -(length.value - rudderLen.value) / 2

        pt(8) = New CoordinatesDef(-chordRoot.value, 0, z3)
        ' The rudder extends forward from the trailing edge by rudderChord.
        pt(9) = New CoordinatesDef(-chordRoot.value + rudderChord.value, 0, z3)
        pt(10) = New CoordinatesDef(-chordRoot.value + rudderChord.value, 0, z3 - rudderLen.value)
        pt(11) = New CoordinatesDef(-chordRoot.value, 0, z3 - rudderLen.value)

        For k As Integer = 0 To 11
            pt(k).x += offsetx.value
            pt(k).y += offsety.value
            pt(k).z += offsetz.value
        Next

        ' The helper's result is remapped below. Its y becomes -z plus the offset, y is pinned to
        ' offsety, and pitch and yaw inertia are swapped to match the upright surface.
        massAndInertia = CalcCGAndInertiaForWing(weight.value, chordRoot.value, chordRoot.value - chordTip.value, chordTip.value, length.value)
        With massAndInertia
            .center.x += offsetx.value
            .center.z = -.center.y + offsetz.value
            .center.y = offsety.value
            Dim v As Double = .inertia.pitch
            .inertia.pitch = .inertia.yaw
            .inertia.yaw = v
            Try
                ' Any zero inertia jumps to the Catch block, which zeroes all three Ci values
                ' instead of dividing.
                If .inertia.roll = 0 OrElse .inertia.pitch = 0 OrElse .inertia.yaw = 0 Then Throw New DivideByZeroException()
                Ci.roll = .mass * length.value ^ 2 / .inertia.roll
                Ci.pitch = .mass * length.value ^ 2 / .inertia.pitch
                Ci.yaw = .mass * chordRoot.value ^ 2 / .inertia.yaw

            Catch
                Ci.roll = 0
                Ci.pitch = 0
                Ci.yaw = 0
            End Try
            AdjustUnitsForMasAndInertia()
        End With

    End Sub
    Public Overrides Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))

        Dim p3D As List(Of CoordinatesDef) = p.transform3D(pt.ToList)

        ' The outline of the -y face includes the rudder corners 8-11. The +y face uses the
        ' reverse vertex order.
        AddPolygonZ(list, stabColor.value, p3D(3), p3D(8), p3D(9), p3D(10), p3D(11), p3D(2), p3D(1), p3D(0))
        AddPolygonZ(list, stabColor.value, p3D(4), p3D(5), p3D(6), p3D(11), p3D(10), p3D(9), p3D(8), p3D(7))
        ' The same rudder quad is added in both vertex orders, once per side.
        AddPolygonZ(list, rudColor.value, p3D(8), p3D(9), p3D(10), p3D(11))
        AddPolygonZ(list, rudColor.value, p3D(11), p3D(10), p3D(9), p3D(8))
        ' The remaining four quads close the root, leading, trailing and tip edges between the two
        ' faces.
        AddPolygonZ(list, stabColor.value, p3D(4), p3D(7), p3D(3), p3D(0))
        AddPolygonZ(list, stabColor.value, p3D(0), p3D(1), p3D(5), p3D(4))
        AddPolygonZ(list, stabColor.value, p3D(2), p3D(3), p3D(7), p3D(6))
        AddPolygonZ(list, stabColor.value, p3D(1), p3D(2), p3D(6), p3D(5))

    End Sub

    Public Overrides Sub Build(v As AirVehicleDef)

        ' Build recalculates so the added mass matches the current property values.
        Recalc()

        v.mass.Add(massAndInertia)

        With CType(v, AirplaneDef)
            Dim vStab As New Shape.ShapeAirfoilDef("VertStab")
            Dim rudder As Shape.ShapeAirfoilDef
            With vStab
                .length = GetMeters(length)
                ' This is the mean chord minus the rudder chord. With the defaults: (150+100)/2-50
                ' = 75 mm, expressed in the units GetMeters returns.
                .chord = (GetMeters(chordRoot) + GetMeters(chordTip)) / 2 - GetMeters(rudderChord)
                .thickness = 0.005
                ' A roll of 90 degrees stands the airfoil upright; the rudder copies this
                ' orientation.
                .orientation.roll = Deg2Rad(90)
                .center.x = GetMeters(offsetx) - GetMeters(chordRoot) / 2
                ' This is the spanwise distance of the trapezoid's centroid below the root. With
                ' the defaults: 180*(200+150)/(3*250) = 84 mm. If both chords are zero, the Double
                ' division yields NaN.
                Dim x As Double = GetMeters(length) * (2 / 3 * GetMeters(chordTip) + 1 / 3 * GetMeters(chordRoot)) / (GetMeters(chordTip) + GetMeters(chordRoot))
                .center.z = GetMeters(offsetz) - x
                .center.y = GetMeters(offsety)
            End With
            .airShapes.Add(vStab)
            rudder = New Shape.ShapeAirfoilDef("Rudder")
            ' The rudder goes into both the rudders list and airShapes.
            .rudders.Add(rudder)
            With rudder
                .center.x = GetMeters(offsetx) - GetMeters(chordRoot)
                ' Mid-span placement matches the centred rudder built in Recalc.
                .center.z = GetMeters(offsetz) - GetMeters(length) / 2
                .center.y = GetMeters(offsety)
                .length = GetMeters(rudderLen)
                .chord = GetMeters(rudderChord)
                .thickness = 0.005
                .orientation.CopyFrom(vStab.orientation)
            End With
            .airShapes.Add(rudder)

        End With
    End Sub
End Class
