''' <summary>
''' A camera part is modeled as a box plus a short lens made of two circles. Recalc derives the box
''' corners, both circles and the mass and inertia from the property values. AddPolygons draws from
''' the lists that Recalc fills, so Recalc has to run first. Build calls Recalc, adds the mass to
''' the vehicle and, if drag is checked, adds a box shape sized in meters.
''' </summary>
Public Class Part_Camera
	Inherits Parts.PartBase

	Public Property name As New Parts.PropString("Name", "", 40)
	Public Property label0 As New Parts.PropLabel("Camera  -------------")
	Public Property offsetx As New Parts.PropInteger("Offset_X", 0, -2000, 1000, "mm")
	Public Property offsety As New Parts.PropInteger("Offset_Y", 0, -1000, 1000, "mm")
	Public Property offsetz As New Parts.PropInteger("Offset_Z", 0, -1000, 1000, "mm")
	Public Property drag As New Parts.PropCheckbox("ProducesDrag", True)
	Public Property length As New Parts.PropInteger("Length", 20, 10, 70, "mm")
	Public Property height As New Parts.PropInteger("Height", 50, 10, 150, "mm")
	Public Property width As New Parts.PropInteger("Width", 50, 10, 150, "mm")
	Public Property weight As New Parts.PropInteger("Weight", 80, 0, 600, "g")
	Public Property bodyColor As New Parts.PropColor("Color", Parts.DefColor())

	Private pt As List(Of AirplaneData.CoordinatesDef)
	Private N As Integer = 9
	Private e0, e1 As List(Of AirplaneData.CoordinatesDef)

	Sub New()
		partType = "Camera"
	End Sub
	Public Overrides Sub Recalc()
		Dim size1 As Object = 0.7
		' The lens diameter is 0.7 times the smaller of width and height, with a floor of 10 mm.
		' For example, 50×50 gives 35, while width 10 gives 7, which is raised to 10.
		Dim size2 As Object = size1 * Math.Min(width.value, height.value)
		If size2 < 10 Then size2 = 10
		' The first circle sits size2/2 further along x than the second one, so the lens is half
		' its diameter deep.
		e0 = Parts.CreateEllipseYZ(offsetx.value + size2 / 2, offsety.value, offsetz.value, size2, size2, N)
		e1 = Parts.CreateEllipseYZ(offsetx.value, offsety.value, offsetz.value, size2, size2, N)
		pt = Parts.CreateBox(offsetx.value, offsety.value, offsetz.value, length.value, width.value, height.value)
		With massAndInertia
			.mass = weight.value
			' With the defaults this gives 0 − 20/2 + 35/4 = −1.25.
			.center.x = offsetx.value - length.value / 2 + size2 / 4
			.center.y = offsety.value
			.center.z = offsetz.value
			' Each axis uses the solid-box formula m(a²+b²)/12 over the two dimensions across that
			' axis.
			.inertia.pitch = .mass * (height.value ^ 2 + length.value ^ 2) / 12
			.inertia.roll = .mass * (width.value ^ 2 + height.value ^ 2) / 12
			.inertia.yaw = .mass * (length.value ^ 2 + width.value ^ 2) / 12
			Ci.roll = 12
			Ci.pitch = 12
			Ci.yaw = 12
			AdjustUnitsForMasAndInertia()
		End With
	End Sub
	Public Overrides Sub AddPolygons(p As Parts.PaintInfo, list As List(Of Parts.PolygonZ))
		Dim e As List(Of AirplaneData.CoordinatesDef) = p.transform3D(pt)
		Parts.AddPolygonZ(list, bodyColor.value, e(3), e(2), e(1), e(0))
		Parts.AddPolygonZ(list, bodyColor.value, e(4), e(5), e(6), e(7))
		Parts.AddPolygonZ(list, bodyColor.value, e(0), e(1), e(5), e(4))
		Parts.AddPolygonZ(list, bodyColor.value, e(2), e(3), e(7), e(6))
		Parts.AddPolygonZ(list, bodyColor.value, e(0), e(4), e(7), e(3))
		Parts.AddPolygonZ(list, bodyColor.value, e(1), e(2), e(6), e(5))

		Dim ee0 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e0)
		Dim ee1 As List(Of AirplaneData.CoordinatesDef) = p.transform3D(e1)

		' Both lists come from Recalc's circles, so they have matching point counts.
		Parts.AddPolygonZ(Color.LightGray, ee0, False, list)
		Parts.AddPolygonZ(Color.Black, ee0, ee1, list)
	End Sub
	Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
		' Recalc runs first so that the mass added below reflects the current property values.
		Recalc()
		v.mass.Add(massAndInertia)
		If drag.value = True Then
			Dim box As Shape.ShapeBoxDef = New Shape.ShapeBoxDef(Parts.GetMeters(length), Parts.GetMeters(width), Parts.GetMeters(height), name.value)
			v.airShapes.Add(box)
		End If
	End Sub
End Class
