''' <summary>
''' Models an ellipsoid-shaped airplane part whose size, offset, weight and colour are editable
''' properties. Recalc builds seven elliptical rings in the YZ plane, running from the offset point
''' back along negative X over the full length, and fills in mass, center and box-style moments of
''' inertia. AddPolygons joins consecutive rings into a surface, so Recalc must fill e0 to e6 first.
''' Build reruns Recalc, then adds the mass data and, when drag is enabled, an ellipsoid drag shape
''' to the vehicle.
''' </summary>
Class Part_Ellipsoid
    Inherits PartBase
    Property name As New PropString("Name", "", 40)
    Property label0 As New PropLabel("Ellipsoid  -------------")
    Property offsetx As New PropInteger("Offset_X", 0, -2000, 1000, "mm")
    Property offsety As New PropInteger("Offset_Y", 0, -1000, 1000, "mm")
    Property offsetz As New PropInteger("Offset_Z", 0, -1000, 1000, "mm")
    Property length As New PropInteger("Length", 400, 0, 3000, "mm")
    Property width As New PropInteger("Width", 100, 0, 1000, "mm")
    Property height As New PropInteger("Height", 200, 0, 1000, "mm")
    Property drag As New PropCheckbox("ProducesDrag", True)
    Property weight As New PropInteger("Weight", 100, 0, 10000, "g")
    Property color As New PropColor("Color", DefColor)

    ''' <summary>
    ''' Rings run from the front tip (e0) through the widest middle ring (e3) to the rear tip (e6).
    ''' They stay Nothing until Recalc runs.
    ''' </summary>
    Public e0 As List(Of AirplaneData.CoordinatesDef)
    Public e1 As List(Of AirplaneData.CoordinatesDef)
    Public e2 As List(Of AirplaneData.CoordinatesDef)
    Public e3 As List(Of AirplaneData.CoordinatesDef)
    Public e4 As List(Of AirplaneData.CoordinatesDef)
    Public e5 As List(Of AirplaneData.CoordinatesDef)
    Public e6 As List(Of AirplaneData.CoordinatesDef)

    Sub New()
        partType = "Ellipsoid"
    End Sub

    Public Overrides Sub Recalc()
        Dim side As Integer = 9
        Dim scaleTip As Double = 0.1
        ' Ring sizes are about 0.383 of full size at the 22-degree rings, 0.707 at the 45-degree
        ' rings and 1 at the middle. The tips use 0.1, so each tip is a small ring rather than a
        ' point.
        Dim scale22 As Double = Math.Sin(Math.PI / 8)
        Dim scale45 As Double = Math.Sin(Math.PI / 4)
        Dim scaleMid As Integer = 1
        Dim dx0 As Integer = 0
        Dim halfLength = length.value / 2
        ' Ring positions follow a cosine profile, so rings bunch toward the tips. With length 400:
        ' dx1 ≈ -14.6, dx2 ≈ -58.6, dx3 = -200, dx4 ≈ -341.4, dx5 ≈ -385.4, dx6 = -400.
        Dim dx1 = -halfLength * (1 - Math.Cos(Deg2Rad(22)))
        Dim dx2 = -halfLength * (1 - Math.Cos(Deg2Rad(45)))
        Dim dx3 = -halfLength
        Dim dx4 = -halfLength * (1 + Math.Cos(Deg2Rad(45)))
        Dim dx5 = -halfLength * (1 + Math.Cos(Deg2Rad(22)))
        Dim dx6 = -length.value
        e0 = CreateEllipseYZ(offsetx.value + dx0, offsety.value, offsetz.value, width.value * scaleTip, height.value * scaleTip, side)
        e1 = CreateEllipseYZ(offsetx.value + dx1, offsety.value, offsetz.value, width.value * scale22, height.value * scale22, side)
        e2 = CreateEllipseYZ(offsetx.value + dx2, offsety.value, offsetz.value, width.value * scale45, height.value * scale45, side)
        e3 = CreateEllipseYZ(offsetx.value + dx3, offsety.value, offsetz.value, width.value * scaleMid, height.value * scaleMid, side)
        e4 = CreateEllipseYZ(offsetx.value + dx4, offsety.value, offsetz.value, width.value * scale45, height.value * scale45, side)
        e5 = CreateEllipseYZ(offsetx.value + dx5, offsety.value, offsetz.value, width.value * scale22, height.value * scale22, side)
        e6 = CreateEllipseYZ(offsetx.value + dx6, offsety.value, offsetz.value, width.value * scaleTip, height.value * scaleTip, side)

        '=========== MassAndInertia ================
        With massAndInertia
            .mass = weight.value
            .center.x = offsetx.value - length.value / 2
            .center.y = offsety.value
            .center.z = offsetz.value

            Dim r2 = ((width.value / 2) + (height.value / 2)) ^ 2
            Dim correccion As Boolean = True 'para hacer coincidir el peso del avion con el CRRCIMP, mientras lo corrijo
            ' Each moment uses the solid box formula m(a²+b²)/12 over the two dimensions across
            ' that axis. With the defaults, pitch = 100·(400²+200²)/12 ≈ 1,666,667.
            .inertia.pitch = .mass * (length.value ^ 2 + height.value ^ 2) / 12
            .inertia.roll = .mass * (width.value ^ 2 + height.value ^ 2) / 12
            .inertia.yaw = .mass * (width.value ^ 2 + length.value ^ 2) / 12

            ' Each ratio is mass times the larger dimension squared, divided by the matching
            ' moment. For the default pitch this gives 100·400²/1,666,667 ≈ 9.6. A zero weight or
            ' two zero dimensions make this 0/0, which gives NaN.
            Ci.roll = .mass * Math.Max(width.value, height.value) ^ 2 / .inertia.roll
            Ci.pitch = .mass * Math.Max(height.value, length.value) ^ 2 / .inertia.pitch
            Ci.yaw = .mass * Math.Max(width.value, length.value) ^ 2 / .inertia.yaw
        End With
        AdjustUnitsForMasAndInertia()
    End Sub

    Public Overrides Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))
        Dim t0 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e0)
        Dim t1 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e1)
        Dim t2 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e2)
        Dim t3 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e3)
        Dim t4 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e4)
        Dim t5 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e5)
        Dim t6 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e6)
        ' Six bands, each joining one ring to the next, cover the body from tip to tip in the one
        ' part colour.
        AddPolygonZ(color.value, t0, t1, list)
        AddPolygonZ(color.value, t1, t2, list)
        AddPolygonZ(color.value, t2, t3, list)
        AddPolygonZ(color.value, t3, t4, list)
        AddPolygonZ(color.value, t4, t5, list)
        AddPolygonZ(color.value, t5, t6, list)
    End Sub
    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        Recalc()
        v.mass.Add(massAndInertia)
        If drag.value = True Then
            ' The drag shape uses the full dimensions converted to meters, not the scaled ring
            ' sizes.
            Dim sd As New Shape.ShapeEllipsoidDef(GetMeters(length), GetMeters(width), GetMeters(height), name.value)
            v.airShapes.Add(sd)
        End If
    End Sub
End Class
