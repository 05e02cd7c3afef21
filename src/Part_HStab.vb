''' <summary>
''' Models a horizontal stabilizer with an elevator as an editable aircraft part: the Prop fields
''' hold user-set sizes in millimetres, grams, degrees and milliseconds, each with a default and a
''' range. Recalc turns these into 16 vertices in pt and a mass, centre and inertia record.
''' AddPolygons draws from pt, so Recalc must run first. Build calls Recalc itself, adds the mass to
''' the vehicle, and registers a stabilizer airfoil and an elevator airfoil in metres.
''' </summary>
Public Class Part_HStab
    Inherits Parts.PartBase

    Public Property name As Parts.PropString = New Parts.PropString("Name", "", 40)
    Public Property label0 As Parts.PropLabel = New Parts.PropLabel("Horizontal stabilizer -------------")
    Public Property offsetx As Parts.PropInteger = New Parts.PropInteger("Offset_X", -600, -2000, 1000, "mm")
    Public Property offsetz As Parts.PropInteger = New Parts.PropInteger("Offset_Z", 0, -500, 500, "mm")
    Public Property length As Parts.PropInteger = New Parts.PropInteger("Length", 450, 0, 1000, "mm")
    Public Property chordRoot As Parts.PropInteger = New Parts.PropInteger("ChordRoot", 150, 0, 1000, "mm")
    Public Property chordTip As Parts.PropInteger = New Parts.PropInteger("ChordTip", 100, 0, 1000, "mm")
    Public Property weight As Parts.PropInteger = New Parts.PropInteger("Weight", 100, 0, 500, "g")
    Public Property profile As Parts.PropCombo = New Parts.PropCombo("Profile", "FLAT", "FLAT|NACA0015")
    Public Property stabColor As Parts.PropColor = New Parts.PropColor("Color", Parts.DefColor)
    Public Property label1 As Parts.PropLabel = New Parts.PropLabel("Elevator --------------------------")
    Public Property elevatorLen As Parts.PropInteger = New Parts.PropInteger("ElevatorLen", 350, 0, 1000, "mm")
    Public Property elevatorChord As Parts.PropInteger = New Parts.PropInteger("ElevatorChord", 50, 0, 300, "mm")
    Public Property elevatorDeflection As Parts.PropInteger = New Parts.PropInteger("Deflection", 30, 5, 35, "deg")
    Public Property travelTime As Parts.PropInteger = New Parts.PropInteger("Travel time", 200, 0, 1000, "ms")
    Public Property eleColor As Parts.PropColor = New Parts.PropColor("ElevatorColor", Parts.DefColor)

    Public Sub New()
        partType = "HorizontalStab"
    End Sub

    ''' <summary>
    ''' Vertices 0-4 are the planform outline at z=0, 5-9 are the same outline at z=5, 10-13 are the
    ''' elevator rectangle, and 14-15 are where the hinge line meets the centreline. Recalc writes
    ''' them all.
    ''' </summary>
    Private pt(15) As AirplaneData.CoordinatesDef

    Public Overrides Sub Recalc()
        Dim a As Integer
        ' The centreline apex pt(2) is the origin, the trailing edge lies straight along
        ' x=-chordRoot, and the leading edge sweeps back to the tips. With the defaults,
        ' pt(0)=(-150,225) and pt(1)=(-50,225), both in mm.
        pt(0) = New AirplaneData.CoordinatesDef(-chordRoot.value, length.value / 2, 0)
        pt(1) = New AirplaneData.CoordinatesDef(-chordRoot.value + chordTip.value, length.value / 2, 0)
        pt(2) = New AirplaneData.CoordinatesDef(0, 0, 0)
        pt(3) = New AirplaneData.CoordinatesDef(-chordRoot.value + chordTip.value, -length.value / 2, 0)
        pt(4) = New AirplaneData.CoordinatesDef(-chordRoot.value, -length.value / 2, 0)

        ' The variable a serves first as the 5 mm plate thickness and then as the loop counter
        ' below.
        a = 5
        pt(5) = New AirplaneData.CoordinatesDef(-chordRoot.value, length.value / 2, a)
        pt(6) = New AirplaneData.CoordinatesDef(-chordRoot.value + chordTip.value, length.value / 2, a)
        pt(7) = New AirplaneData.CoordinatesDef(0, 0, a)
        pt(8) = New AirplaneData.CoordinatesDef(-chordRoot.value + chordTip.value, -length.value / 2, a)
        pt(9) = New AirplaneData.CoordinatesDef(-chordRoot.value, -length.value / 2, a)

        ' The elevator runs along the trailing edge from x=-chordRoot to -chordRoot+elevatorChord.
        ' With the defaults that is -150 to -100, over y=±175.
        pt(10) = New AirplaneData.CoordinatesDef(-chordRoot.value, elevatorLen.value / 2, 0)
        pt(11) = New AirplaneData.CoordinatesDef(-chordRoot.value + elevatorChord.value, elevatorLen.value / 2, 0)
        pt(12) = New AirplaneData.CoordinatesDef(-chordRoot.value + elevatorChord.value, -elevatorLen.value / 2, 0)
        pt(13) = New AirplaneData.CoordinatesDef(-chordRoot.value, -elevatorLen.value / 2, 0)

        ' These hinge-line points let each half of the stabilizer face close around the elevator
        ' cutout.
        pt(14) = New AirplaneData.CoordinatesDef(-chordRoot.value + elevatorChord.value, 0, 0)
        pt(15) = New AirplaneData.CoordinatesDef(-chordRoot.value + elevatorChord.value, 0, a)

        ' Only x and z are shifted, so the part stays centred on y=0.
        For a = 0 To 15
            pt(a).x += offsetx.value
            pt(a).z += offsetz.value
        Next

        ' The call receives half the span, and the root-minus-tip chord difference as a separate
        ' argument.
        massAndInertia = Parts.CalcCGAndInertiaForWing(weight.value, chordRoot.value, chordRoot.value - chordTip.value, chordTip.value, length.value / 2)
        With massAndInertia
            .center.x += offsetx.value
            ' The z centre is assigned, not offset. With the defaults it is 0 - 0.03*150 = -4.5.
            .center.z = offsetz.value - 0.03 * chordRoot.value
            ' The parallel-axis term moves roll inertia from the half-wing centroid onto the
            ' centreline. Yaw copies roll, and y is then zeroed because both halves are mirrored.
            .inertia.roll += .mass * .center.y ^ 2
            .inertia.yaw = .inertia.roll
            .center.y = 0

            Try
                ' A zero inertia, for example from zero weight, and any other failure in this
                ' block leave all three Ci values at 0.
                If .inertia.roll = 0 OrElse .inertia.pitch = 0 Then Throw New DivideByZeroException()
                ' Ci is computed from the values as they stand before AdjustUnitsForMasAndInertia
                ' runs.
                Ci.roll = .mass * length.value ^ 2 / .inertia.roll
                Ci.pitch = .mass * chordRoot.value ^ 2 / .inertia.pitch
                Ci.yaw = Ci.roll
            Catch
                Ci.roll = 0
                Ci.pitch = 0
                Ci.yaw = 0
            End Try
        End With
        AdjustUnitsForMasAndInertia()
    End Sub

    Public Overrides Sub AddPolygons(p As Parts.PaintInfo, list As List(Of Parts.PolygonZ))
        ' All 16 points are transformed once, and pp keeps the same indexing as pt.
        Dim pp As List(Of AirplaneData.CoordinatesDef) = p.transform3D(pt.ToList())

        ' Four hexagons form the lower and upper faces, each half notched around the elevator. The
        ' upper faces list their vertices in reverse order.
        Parts.AddPolygonZ(list, stabColor.value, pp(2), pp(1), pp(0), pp(10), pp(11), pp(14))
        Parts.AddPolygonZ(list, stabColor.value, pp(4), pp(3), pp(2), pp(14), pp(12), pp(13))
        Parts.AddPolygonZ(list, stabColor.value, pp(5), pp(6), pp(7), pp(15), pp(11), pp(10))
        Parts.AddPolygonZ(list, stabColor.value, pp(7), pp(8), pp(9), pp(13), pp(12), pp(15))

        ' The elevator is emitted with both windings.
        Parts.AddPolygonZ(list, eleColor.value, pp(10), pp(11), pp(12), pp(13))
        Parts.AddPolygonZ(list, eleColor.value, pp(13), pp(12), pp(11), pp(10))

        ' These quads close the tip edges, the trailing edge and the two swept leading edges.
        Parts.AddPolygonZ(list, stabColor.value, pp(0), pp(1), pp(6), pp(5))
        Parts.AddPolygonZ(list, stabColor.value, pp(3), pp(4), pp(9), pp(8))
        Parts.AddPolygonZ(list, stabColor.value, pp(0), pp(5), pp(9), pp(4))
        Parts.AddPolygonZ(list, stabColor.value, pp(1), pp(2), pp(7), pp(6))
        Parts.AddPolygonZ(list, stabColor.value, pp(2), pp(3), pp(8), pp(7))
    End Sub

    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        Dim pl As AirplaneData.AirplaneDef
        Dim obj As Shape.ShapeAirfoilDef

        Recalc()
        v.mass.Add(massAndInertia)
        ' Build expects v to be an AirplaneDef, and this narrowing assignment throws
        ' InvalidCastException otherwise.
        pl = v

        obj = New Shape.ShapeAirfoilDef("HorizStab")
        With obj
            ' The centre sits at mid root chord. The chord is the mean chord minus the elevator
            ' chord, which with the defaults is 125 - 50 = 75 mm, converted to metres.
            .center.x = Parts.GetMeters(offsetx) - Parts.GetMeters(chordRoot) / 2
            .center.z = Parts.GetMeters(offsetz)
            .center.y = 0
            .length = Parts.GetMeters(length)
            .chord = (Parts.GetMeters(chordRoot) + Parts.GetMeters(chordTip)) / 2 - Parts.GetMeters(elevatorChord)
            .thickness = 0.005
        End With
        pl.airShapes.Add(obj)

        ' The elevator is stored on pl.elevator and is also added to airShapes. Its centre x is at
        ' the root trailing edge, offsetx - chordRoot.
        pl.elevator = New Shape.ShapeAirfoilDef("Elevator")
        With pl.elevator
            .center.x = Parts.GetMeters(offsetx) - Parts.GetMeters(chordRoot)
            .center.z = Parts.GetMeters(offsetz)
            .center.y = 0
            .length = Parts.GetMeters(elevatorLen)
            .chord = Parts.GetMeters(elevatorChord)
            .thickness = 0.005
        End With
        pl.airShapes.Add(pl.elevator)

    End Sub

End Class
