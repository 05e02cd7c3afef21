' Defines a rectangular box part whose offset, size, weight, colour and drag flag are editable
' properties. Recalc turns these into eight corner points and solid-cuboid mass properties, and
' AddPolygons projects the corners into six faces for the 3D view. Build recalculates, then adds
' the mass to the vehicle and, when drag is enabled, a box shape sized in metres.
Imports System.Drawing
Public Class Part_Box
    Inherits Parts.PartBase

    Public Property name As New Parts.PropString("Name", "", 40)
    Public Property label0 As New Parts.PropLabel("Box  -------------")
    Public Property offsetx As New Parts.PropInteger("Offset_X", 0, -3000, 1000, "mm")
    Public Property offsety As New Parts.PropInteger("Offset_Y", 0, -3000, 3000, "mm")
    Public Property offsetz As New Parts.PropInteger("Offset_Z", 0, -1000, 1000, "mm")
    Public Property length As New Parts.PropInteger("Length", 400, 0, 1000, "mm")
    Public Property width As New Parts.PropInteger("Width", 100, 0, 1000, "mm")
    Public Property height As New Parts.PropInteger("Height", 200, 0, 1000, "mm")
    Public Property drag As New Parts.PropCheckbox("ProducesDrag", True)
    Public Property weight As New Parts.PropInteger("Weight", 100, 0, 10000, "g")
    Public Property color As New Parts.PropColor("Color", Parts.DefColor)

    Private pt As List(Of AirplaneData.CoordinatesDef)

    Public Sub New()

        partType = "Box"
    End Sub

    Public Overrides Sub Recalc()

        ' pt holds the corners that AddPolygons reads, so Recalc must run before the box is drawn.
        pt = Parts.CreateBox(offsetx.value, offsety.value, offsetz.value, length.value, width.value, height.value)
        Dim mi = massAndInertia

        mi.mass = weight.value
        ' The mass centre sits half a length toward negative x from offsetx, at the given y and z.
        mi.center.x = offsetx.value - length.value / 2
        mi.center.y = offsety.value
        mi.center.z = offsetz.value

        ' Solid-cuboid moments m(a²+b²)/12 in grams and millimetres; the defaults (100 g, length
        ' 400, height 200) give pitch = 100*200000/12, about 1,666,667.
        mi.inertia.pitch = mi.mass * (height.value ^ 2 + length.value ^ 2) / 12
        mi.inertia.roll = mi.mass * (width.value ^ 2 + height.value ^ 2) / 12
        mi.inertia.yaw = mi.mass * (length.value ^ 2 + width.value ^ 2) / 12


        Ci.roll = 12
        Ci.pitch = 12
        Ci.yaw = 12

        ' Called only after every raw gram and millimetre value has been set.
        AdjustUnitsForMasAndInertia()
    End Sub

    Public Overrides Sub AddPolygons(p As Parts.PaintInfo, list As List(Of Parts.PolygonZ))
        Dim pt2 = p.transform3D(pt)
        ' Corners 0-3 and 4-7 form opposite faces, and the other four quads join the matching
        ' corners of the two.
        Parts.AddPolygonZ(list, color.value, pt2(3), pt2(2), pt2(1), pt2(0))
        Parts.AddPolygonZ(list, color.value, pt2(4), pt2(5), pt2(6), pt2(7))
        Parts.AddPolygonZ(list, color.value, pt2(0), pt2(1), pt2(5), pt2(4))
        Parts.AddPolygonZ(list, color.value, pt2(2), pt2(3), pt2(7), pt2(6))
        Parts.AddPolygonZ(list, color.value, pt2(0), pt2(4), pt2(7), pt2(3))
        Parts.AddPolygonZ(list, color.value, pt2(1), pt2(2), pt2(6), pt2(5))

    End Sub

    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        ' Recalc runs first so the mass added is current even if the part was never drawn.
        Recalc()
        v.mass.Add(massAndInertia)
        If drag.value = True Then
            Dim sh As New Shape.ShapeBoxDef(Parts.GetMeters(length), Parts.GetMeters(width), Parts.GetMeters(height), name.value)
            v.airShapes.Add(sh)
        End If

    End Sub

End Class
