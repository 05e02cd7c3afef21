''' <summary>
''' Models a motor with propeller as a part. Recalc builds four 8-point ellipse rings in the YZ
''' plane: two end caps of the motor body and two flat ellipses in front of it, or behind it when
''' pusher is set. It then rotates the rings by pitch and yaw, shifts them by the offsets, and fills
''' massAndInertia. AddPolygons projects those rings and emits polygons, so Recalc must run first,
''' because e0 to e3 are Nothing until then. Build calls Recalc itself, then adds the mass, an
''' optional drag cylinder and a PropulsionDef with motor and propeller to the vehicle.
''' </summary>
Public Class Part_propulsion : Inherits PartBase
    Public Property name As New PropString("Name", "", 40)
    Public Property label0 As New PropLabel("Propulsion  -------------")
    Public Property offsetx As New PropInteger("Offset_X", 0, -2000, +1000, "mm")
    Public Property offsety As New PropInteger("Offset_Y", 0, -1000, +1000, "mm")
    Public Property offsetz As New PropInteger("Offset_Z", 0, -1000, +1000, "mm")

    Public Property pusher As New PropCheckbox("Pusher", False)
    Public Property drag As New PropCheckbox("ProducesDrag", True)
    Public Property weight As New PropInteger("Weight", 120, 0, 3000, "g")
    Public Property pitch As New PropInteger("Pitch", 0, -90, +90, "deg")   '5.5 prop in 3 blades: 9deg, 2 blades: 6deg
    Public Property yaw As New PropInteger("Yaw", 0, -90, +90, "deg")
    Public Property label1 As New PropLabel("Engine      -------------")
    Public Property length As New PropInteger("Length", 50, 0, 3000, "mm")
    Public Property diameter As New PropInteger("Diameter", 50, 0, 1000, "mm")
    Public Property rpm As New PropInteger("MaxRPM", 6000, 0, 100000, "rpm")
    Public Property power As New PropInteger("MaxPower", 500, 0, 20000, "W")
    Public Property throttleNr As New PropInteger("Throttle nr", 0, 0, 7, "")
    Public Property label2 As New PropLabel("Propeller    -------------")
    Public Property propeller As New PropCombo("Propeller", "APC8x4E", "APC8x4E|APC10x5E|APC12x6E")
    Public Property left As New PropCheckbox("LeftRotation", False)
    Public Property motorColor As New PropColor("Color", DefColor())

    Sub New()
        MyBase.New()
        partType = "Propulsion"
    End Sub

    ''' <summary>
    ''' Ring points that Recalc writes and AddPolygons reads; AddPolygons indexes 0 to 7, matching
    ''' the 8 points requested.
    ''' </summary>
    Dim e0 As List(Of AirplaneData.CoordinatesDef)
    Dim e1 As List(Of AirplaneData.CoordinatesDef)
    Dim e2 As List(Of AirplaneData.CoordinatesDef)
    Dim e3 As List(Of AirplaneData.CoordinatesDef)

    Public Overrides Sub Recalc()   'does not change internal data (in constraints)
        ' The Double result is rounded into an Integer. For a length of 50 this gives 45, placing
        ' the gray ellipses 20 mm beyond the front cap; the pusher case negates it so they sit
        ' past the rear cap.
        Dim l2 As Integer = length.value / 2 + 20
        If pusher.value Then l2 = -l2
        e0 = CreateEllipseYZ(length.value / 2, 0, 0, diameter.value, diameter.value, 8)
        e1 = CreateEllipseYZ(-length.value / 2, 0, 0, diameter.value, diameter.value, 8)
        e2 = CreateEllipseYZ(l2, -45, 0, 90, 18, 8)
        e3 = CreateEllipseYZ(l2, 45, 0, 90, 18, 8)
        'Propulsion is placed in YZ, then rotated and translated
        For Each e In e0
            ' Roll is fixed at 0. Rotation comes before translation, so the rings turn about the
            ' part's own origin rather than about the offset point.
            AxisTransforms.RotateXYZByAngles(e.x, e.y, e.z, AxisTransforms.Deg2Rad(pitch.value), AxisTransforms.Deg2Rad(0), AxisTransforms.Deg2Rad(yaw.value))
            e.x += offsetx.value
            e.y += offsety.value
            e.z += offsetz.value
        Next
        For Each e In e1
            AxisTransforms.RotateXYZByAngles(e.x, e.y, e.z, AxisTransforms.Deg2Rad(pitch.value), AxisTransforms.Deg2Rad(0), AxisTransforms.Deg2Rad(yaw.value))
            e.x += offsetx.value
            e.y += offsety.value
            e.z += offsetz.value
        Next
        For Each e In e2
            AxisTransforms.RotateXYZByAngles(e.x, e.y, e.z, AxisTransforms.Deg2Rad(pitch.value), AxisTransforms.Deg2Rad(0), AxisTransforms.Deg2Rad(yaw.value))
            e.x += offsetx.value
            e.y += offsety.value
            e.z += offsetz.value
        Next
        For Each e In e3
            AxisTransforms.RotateXYZByAngles(e.x, e.y, e.z, AxisTransforms.Deg2Rad(pitch.value), AxisTransforms.Deg2Rad(0), AxisTransforms.Deg2Rad(yaw.value))
            e.x += offsetx.value
            e.y += offsety.value
            e.z += offsetz.value
        Next

        With massAndInertia
            .mass = weight.value
            .center.x = offsetx.value
            .center.y = offsety.value
            .center.z = offsetz.value
            ' Pitch uses the thin-rod formula m·L²/12 and roll uses the solid-cylinder formula
            ' m·d²/8. For 120 g and 50 mm these give 25000 and 37500. CDbl keeps the product out
            ' of Integer arithmetic, where 3000·3000·3000 would overflow.
            .inertia.pitch = CDbl(weight.value) * length.value * length.value / 12
            .inertia.roll = CDbl(weight.value) * diameter.value * diameter.value / 8
            .inertia.yaw = .inertia.pitch
            Ci.roll = 12.0      'these are default values for polygon inertia that are 0
            Ci.pitch = 8.0      'center of inertia is not yet turned to the fuselage direction
            Ci.yaw = 12.0
            AdjustUnitsForMasAndInertia()
        End With
    End Sub
    Public Overrides Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))
        Dim t0 = p.transform3D(e0)
        Dim t1 = p.transform3D(e1)
        Dim t2 = p.transform3D(e2)
        Dim t3 = p.transform3D(e3)
        ' Joins the two cap rings into the side walls of the motor body.
        AddPolygonZ(motorColor.value, t0, t1, list)
        ' This cap lists its points in the reverse order of the t1 cap, so the two end faces get
        ' opposite winding.
        AddPolygonZ(list, motorColor.value, t0(7), t0(6), t0(5), t0(4), t0(3), t0(2), t0(1), t0(0))
        AddPolygonZ(list, motorColor.value, t1(0), t1(1), t1(2), t1(3), t1(4), t1(5), t1(6), t1(7))
        ' Each gray ellipse is added once in each point order, so the face exists with both
        ' windings.
        AddPolygonZ(list, Color.DarkGray, t2(0), t2(1), t2(2), t2(3), t2(4), t2(5), t2(6), t2(7))
        AddPolygonZ(list, Color.DarkGray, t2(7), t2(6), t2(5), t2(4), t2(3), t2(2), t2(1), t2(0))
        AddPolygonZ(list, Color.DarkGray, t3(0), t3(1), t3(2), t3(3), t3(4), t3(5), t3(6), t3(7))
        AddPolygonZ(list, Color.DarkGray, t3(7), t3(6), t3(5), t3(4), t3(3), t3(2), t3(1), t3(0))
    End Sub
    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        Recalc()
        v.mass.Add(massAndInertia)  'Mass and inertia are calculated in Recalc from part's properties
        ' The drag shape is a cylinder sized from length and diameter converted to meters; it is
        ' added only when the checkbox is set.
        If drag.value = True Then
            Dim sbody As New Shape.ShapeCylinderDef(GetMeters(length), GetMeters(diameter), name.value)
            v.airShapes.Add(sbody)
        End If

        Dim v1 As New AirplaneData.PropulsionDef(name.value)
        v1.center.x = GetMeters(offsetx)
        v1.center.y = GetMeters(offsety)
        v1.center.z = GetMeters(offsetz)
        v1.CW = left.value      'this controls direction of propeller and torqe for propulsion
        v1.angle.pitch = GetRadians(pitch)
        v1.angle.yaw = GetRadians(yaw)
        v1.throttleNr = throttleNr.value
        v1.motor = New AirplaneData.MotorDef(name.value)
        v1.motor.maxRpm = rpm.value
        v1.motor.maxPower = power.value
        ' An unrecognized name leaves the propeller as Nothing.
        v1.propeller = GetPropeller(propeller.value)
        v.propulsions.Add(v1)
    End Sub

    ''' <summary>
    ''' Maps the combo text to a propeller instance. The cases must match the item list of the
    ''' propeller property; any other name returns Nothing.
    ''' </summary>
    Function GetPropeller(name As String) As Propeller.PropellerDef
        Select Case name
            Case "APC8x4E"
                Return New Propeller.APC8x4E("")
            Case "APC10x5E"
                Return New Propeller.APC10x5E("")
            Case "APC12x6E"
                Return New Propeller.APC12x6E("")
        End Select
        Return Nothing
    End Function

End Class
