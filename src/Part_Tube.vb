''' <summary>
''' Models a straight tube of one diameter, centred on its offset point and turned by pitch, roll
''' and yaw. Recalc builds a ring at each end, rotates the rings about the tube centre and shifts
''' them by the offsets. It then fills in mass and inertia with rod and cylinder formulas.
''' AddPolygons draws those rings. Build calls Recalc before adding the mass and, if drag is on, a
''' cylinder shape to the vehicle.
''' </summary>
Public Class Part_Tube
    Inherits PartBase

    Public Sub New()
        partType = "Tube"
    End Sub

    Public Property name As New PropString("Name", "", 40)
    Public Property label0 As New PropLabel("Tube  -------------")
    Public Property offsetx As New PropInteger("Offset_X", 0, -3000, 3000, "mm")
    Public Property offsety As New PropInteger("Offset_Y", 0, -3000, 3000, "mm")
    Public Property offsetz As New PropInteger("Offset_Z", 0, -3000, 3000, "mm")
    Public Property length As New PropInteger("Length", 400, 0, 3000, "mm")
    Public Property diameter As New PropInteger("Diameter", 20, 0, 1000, "mm")
    Public Property pitch As New PropInteger("Pitch", 0, -90, 90, "deg")
    Public Property roll As New PropInteger("Roll", 0, -90, 90, "deg")
    Public Property yaw As New PropInteger("Yaw", 0, -90, 90, "deg")
    Public Property drag As New PropCheckbox("ProducesDrag", True)
    Public Property weight As New PropInteger("Weight", 100, 0, 500, "g")
    Public Property color As New PropColor("Color", DefColor)

    Dim N As Integer = 8
    Dim e0 As List(Of AirplaneData.CoordinatesDef)
    Dim e1 As List(Of AirplaneData.CoordinatesDef)
    Public Overrides Sub Recalc()
        ' Rings start at plus and minus half the length around the origin; length 400 puts them at
        ' x = 200 and x = -200.
        e0 = CreateEllipseYZ(length.value / 2, 0, 0, diameter.value, diameter.value, N)
        e1 = CreateEllipseYZ(-length.value / 2, 0, 0, diameter.value, diameter.value, N)
        For Each pt In e0
            ' Rotation comes before the offset, so the tube turns about its own centre rather than
            ' about the vehicle origin.
            AxisTransforms.RotateXYZByAngles(pt.x, pt.y, pt.z, AxisTransforms.Deg2Rad(pitch.value), AxisTransforms.Deg2Rad(roll.value), AxisTransforms.Deg2Rad(yaw.value))
            pt.x += offsetx.value
            pt.y += offsety.value
            pt.z += offsetz.value
        Next
        For Each pt In e1
            AxisTransforms.RotateXYZByAngles(pt.x, pt.y, pt.z, AxisTransforms.Deg2Rad(pitch.value), AxisTransforms.Deg2Rad(roll.value), AxisTransforms.Deg2Rad(yaw.value))
            pt.x += offsetx.value
            pt.y += offsety.value
            pt.z += offsetz.value
        Next
        With massAndInertia
            .mass = weight.value
            .center.x = offsetx.value
            .center.y = offsety.value
            .center.z = offsetz.value
            ' Pitch uses m L^2/12 for a thin rod about its middle. CDbl keeps the product out of
            ' Integer arithmetic, since 500 * 3000 * 3000 = 4.5e9 is larger than Integer.MaxValue.
            .inertia.pitch = CDbl(weight.value) * length.value * length.value / 12
            ' Roll uses m d^2/8, which is m r^2/2 for a solid cylinder with r = d/2. The largest
            ' product here, 500 * 1000 * 1000, fits in an Integer.
            .inertia.roll = weight.value * diameter.value * diameter.value / 8
            .inertia.yaw = .inertia.pitch
        End With
        AdjustUnitsForMasAndInertia()
        ' These fixed Ci values match the divisors used above: 12 for pitch and yaw and 8 for
        ' roll.
        Ci.pitch = 12
        Ci.roll = 8
        Ci.yaw = 12

    End Sub
    Public Overrides Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))
        Dim circulo = p.transform3D(e0)
        Dim circuloF = p.transform3D(e1)

        ' Draws the side surface between the two rings, then a cap for each end with opposite
        ' flags.
        AddPolygonZ(color.value, circulo, circuloF, list)
        AddPolygonZ(color.value, circulo, False, list)
        AddPolygonZ(color.value, circuloF, True, list)
    End Sub
    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        Recalc()
        v.mass.Add(massAndInertia)
        If drag.value = True Then
            ' The cylinder shape takes the length and the diameter, each passed through GetMeters.
            Dim o = New Shape.ShapeCylinderDef(GetMeters(length), GetMeters(diameter), name.value)
            v.airShapes.Add(o)
        End If
    End Sub
End Class
