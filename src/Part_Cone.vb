''' <summary>
''' Models a cone-shaped part whose base and end cross-sections are ellipses of independent size.
''' The end is placed length behind the base along x and shifted along z by OffsetEnd. Recalc turns
''' the properties into two point rings and a corrected mass point. AddPolygons draws from those
''' rings, so it needs Recalc to have run first. Build calls Recalc itself before adding the mass
''' and, when drag is on, an ellipsoid to the vehicle.
''' </summary>
Public Class Part_Cone
    Inherits PartBase

    Public Sub New()
        partType = "Cone"
    End Sub

    Public Property name As New PropString("Name", "", 40)
    Public Property label0 As New PropLabel("Cone  -------------")
    Public Property offsetx As New PropInteger("Offset_X", 0, -2000, 1000, "mm")
    Public Property offsety As New PropInteger("Offset_Y", 0, -1000, 1000, "mm")
    Public Property offsetz As New PropInteger("Offset_Z", 0, -1000, 1000, "mm")
    Public Property length As New PropInteger("Length", 200, 0, 3000, "mm")
    Public Property width As New PropInteger("Width", 100, 0, 1000, "mm")
    Public Property height As New PropInteger("Height", 100, 0, 1000, "mm")
    Public Property widthEnd As New PropInteger("WidthEnd", 200, 0, 1000, "mm")
    Public Property heightEnd As New PropInteger("HeightEnd", 200, 0, 1000, "mm")
    Public Property offsetEnd As New PropInteger("OffsetEnd", 0, -500, 500, "mm")
    Public Property drag As New PropCheckbox("ProducesDrag", True)
    Public Property weight As New PropInteger("Weight", 100, 0, 500, "g")
    Public Property color As New PropColor("Color", DefColor)

    ''' <summary>
    ''' Number of points in each ring; both rings are built with this same count.
    ''' </summary>
    Dim N As Integer = 8
    Dim e0 As List(Of AirplaneData.CoordinatesDef) 'los circulos base y final
    Dim e1 As List(Of AirplaneData.CoordinatesDef)
    Public Overrides Sub Recalc()
        e0 = CreateEllipseYZ(offsetx.value, offsety.value, offsetz.value, width.value, height.value, N)
        ' The end ring sits length behind the base, so with offset 0 and the default length of 200
        ' it is centred at x = -200.
        e1 = CreateEllipseYZ(offsetx.value - length.value, offsety.value, offsetz.value + offsetEnd.value, widthEnd.value, heightEnd.value, N)

        massAndInertia = New AirplaneData.MassPointDef("")
        ' Geometric mass and inertia of the slice from x 0 to -length, computed without the part
        ' offsets.
        CalcCGAndInertiaForSlice(0, width.value, height.value, 0, -length.value, widthEnd.value, heightEnd.value, offsetEnd.value, True, massAndInertia)
        'corregir la masa e inercia
        With massAndInertia
            Dim m0 = .mass
            .mass = weight.value
            ' Inertia is scaled by the ratio of the real weight to the geometric mass m0; for
            ' example, m0 = 50 and weight 100 doubles each term.
            .inertia.pitch *= weight.value / m0
            .inertia.roll *= weight.value / m0
            .inertia.yaw *= weight.value / m0
            ' Subtracting weight times the squared center distance moves pitch and roll to the
            ' part's own center. This uses the center before the offsets are added below.
            .inertia.pitch -= weight.value * (.center.x ^ 2)
            .inertia.roll -= weight.value * (.center.z ^ 2)
            ' Yaw is set equal to pitch, which overwrites the scaled yaw.
            .inertia.yaw = .inertia.pitch
            ' Largest cross-section size; the defaults of 100, 200, 100 and 200 give d = 200.
            Dim d As Double = Math.Max(Math.Max(width.value, widthEnd.value), Math.Max(height.value, heightEnd.value))
            ' Each Ci is mass times a squared reference size divided by the corrected inertia.
            Ci.roll = .mass * d ^ 2 / .inertia.roll
            Ci.pitch = (.mass * length.value ^ 2) / .inertia.pitch
            Ci.yaw = Ci.pitch

            .center.x += offsetx.value
            .center.y += offsety.value
            .center.z += offsetz.value

        End With

        ' Ci is computed above this call, so it uses the values before AdjustUnitsForMasAndInertia
        ' runs.
        AdjustUnitsForMasAndInertia()
    End Sub
    Public Overrides Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))
        Dim circulo = p.transform3D(e0)
        Dim circuloF = p.transform3D(e1)

        ' Draws the side surface between the two rings, then one cap for each ring with opposite
        ' flags.
        AddPolygonZ(color.value, circulo, circuloF, list)
        AddPolygonZ(color.value, circulo, False, list)
        AddPolygonZ(color.value, circuloF, True, list)
    End Sub
    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        Recalc()
        v.mass.Add(massAndInertia)
        If drag.value = True Then
            ' The drag shape uses only the base width and height, not the end sizes.
            Dim o = New Shape.ShapeEllipsoidDef(GetMeters(length), GetMeters(width), GetMeters(height), name.value)
            v.airShapes.Add(o)
        End If
    End Sub
End Class
