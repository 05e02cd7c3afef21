''' <summary>
''' Models a fuselage as seven elliptical cross-sections in the YZ plane, placed from the nose at
''' Offset_X back to Offset_X minus Length and sized as fractions of Width and Height. Recalc fills
''' the shared section fields e0 to e6 and estimates the center of mass and inertia slice by slice
''' between neighbouring sections, then scales them to the set Weight. AddPolygons draws the skin
''' from those fields, so Recalc must run before it. Build calls Recalc, adds the mass to the
''' vehicle and, when ProducesDrag is checked, also adds an ellipsoid drag shape in meters.
''' </summary>
Public Class Part_Fuselage
    Inherits PartBase

    Public Property name As PropString = New PropString("Name", "", 40)
    Public Property label0 As PropLabel = New PropLabel("Fuselage  -------------")
    Public Property offsetx As PropInteger = New PropInteger("Offset_X", value:=0, mini:=-2000, maxi:=1000, units:="mm")
    Public Property offsety As PropInteger = New PropInteger("Offset_Y", value:=0, mini:=-1000, maxi:=1000, units:="mm")
    Public Property offsetz As PropInteger = New PropInteger("Offset_Z", value:=0, mini:=-1000, maxi:=1000, units:="mm")
    Public Property length As PropInteger = New PropInteger("Length", value:=1000, mini:=0, maxi:=3000, units:="mm")
    Public Property width As PropInteger = New PropInteger("Width", value:=100, mini:=0, maxi:=1000, units:="mm") 'for Ellipse (max width in middle)
    Public Property height As PropInteger = New PropInteger("Height", value:=120, mini:=0, maxi:=1000, units:="mm")
    Public Property drag As PropCheckbox = New PropCheckbox("ProducesDrag", value:=True)
    Public Property weight As PropInteger = New PropInteger("Weight", value:=80, mini:=0, maxi:=10000, units:="g")
    Public Property color As PropColor = New PropColor("Color", DefColor)

    ''' <summary>
    ''' Passed as the last argument to every CreateEllipseYZ call, so all seven sections are built
    ''' alike.
    ''' </summary>
    Dim N As Integer = 9
    Dim e0 As List(Of CoordinatesDef)
    Dim e1 As List(Of CoordinatesDef)
    Dim e2 As List(Of CoordinatesDef)
    Dim e3 As List(Of CoordinatesDef)
    Dim e4 As List(Of CoordinatesDef)
    Dim e5 As List(Of CoordinatesDef)
    Dim e6 As List(Of CoordinatesDef)

    Sub New()
        partType = "Fuselage"
    End Sub

    Overrides Sub Recalc()

        Dim lambd = length.value
        Dim offs0 = 0
        ' Stations are fractions of the length behind the nose; length 1000 gives x = 0, -30,
        ' -150, -220, -300, -430 and -1000 before Offset_X is added.
        Dim offs1 = -lambd * 0.03
        Dim offs2 = -lambd * 0.15
        Dim offs3 = -lambd * 0.22
        Dim offs4 = -lambd * 0.3
        Dim offs5 = -lambd * 0.43
        Dim offs6 = -lambd
        Dim omaxx = width.value
        ' Sections 3 and 4 take the full width and taper toward both ends; width 100 gives 10, 50,
        ' 90, 100, 100, 60 and 20.
        Dim offI0 = omaxx * 0.1
        Dim offI1 = omaxx * 0.5
        Dim offI2 = omaxx * 0.9
        Dim offI3 = omaxx * 1
        Dim offI4 = omaxx * 1
        Dim offI5 = omaxx * 0.6
        Dim offI6 = omaxx * 0.2
        Dim ZHeig = height.value
        Dim offZ0 = ZHeig * 0.1
        Dim offZ1 = ZHeig * 0.52
        Dim offZ2 = ZHeig * 0.7
        Dim offZ3 = ZHeig * 1
        Dim offZ4 = ZHeig * 1
        Dim offZ5 = ZHeig * 0.7
        Dim offZ6 = ZHeig * 0.2

        Dim sept0 = 0
        Dim sept1 = 0
        Dim sept2 = 0
        ' Only sections 3 and 4 are moved in z, down by 12% of the height; height 120 gives -14.4.
        Dim sept3 = -ZHeig * 0.12
        Dim sept4 = -ZHeig * 0.12
        Dim sept5 = 0
        Dim sept6 = 0

        e0 = CreateEllipseYZ(offsetx.value + offs0, offsety.value, offsetz.value + sept0, offI0, offZ0, N)
        e1 = CreateEllipseYZ(offsetx.value + offs1, offsety.value, offsetz.value + sept1, offI1, offZ1, N)
        e2 = CreateEllipseYZ(offsetx.value + offs2, offsety.value, offsetz.value + sept2, offI2, offZ2, N)
        e3 = CreateEllipseYZ(offsetx.value + offs3, offsety.value, offsetz.value + sept3, offI3, offZ3, N)
        e4 = CreateEllipseYZ(offsetx.value + offs4, offsety.value, offsetz.value + sept4, offI4, offZ4, N)
        e5 = CreateEllipseYZ(offsetx.value + offs5, offsety.value, offsetz.value + sept5, offI5, offZ5, N)
        e6 = CreateEllipseYZ(offsetx.value + offs6, offsety.value, offsetz.value + sept6, offI6, offZ6, N)

        ' Slices use the stations without the offsets, so the center comes out relative to the
        ' nose and the offsets are added at the end.
        massAndInertia = New MassPointDef("")
        CalcCGAndInertiaForSlice(offs0, offI0, offZ0, sept0, offs1, offI1, offZ1, sept1, True, massAndInertia)
        CalcCGAndInertiaForSlice(offs1, offI1, offZ1, sept1, offs2, offI2, offZ2, sept2, True, massAndInertia)
        CalcCGAndInertiaForSlice(offs2, offI2, offZ2, sept2, offs3, offI3, offZ3, sept3, True, massAndInertia)
        CalcCGAndInertiaForSlice(offs3, offI3, offZ3, sept3, offs4, offI4, offZ4, sept4, True, massAndInertia)
        CalcCGAndInertiaForSlice(offs4, offI4, offZ4, sept4, offs5, offI5, offZ5, sept5, True, massAndInertia)
        CalcCGAndInertiaForSlice(offs5, offI5, offZ5, sept5, offs6, offI6, offZ6, sept6, True, massAndInertia)

        ' set correct massbalence
        With massAndInertia
            ' mass0 is the mass the slices produced; each inertia is multiplied by Weight/mass0,
            ' so doubling Weight doubles them.
            Dim mass0 = .mass
            .mass = weight.value
            .inertia.pitch *= weight.value / mass0
            .inertia.roll *= weight.value / mass0
            .inertia.yaw *= weight.value / mass0
            ' Parallel-axis step: subtracting mass times squared distance moves the inertia to the
            ' center of mass. Pitch uses the x and z distances, roll only z and yaw only x. It
            ' runs before the offsets are added, so the distances are from the nose.
            .inertia.pitch -= weight.value * ((.center.x ^ 2) + (.center.z ^ 2))
            .inertia.roll -= weight.value * (.center.z ^ 2)
            .inertia.yaw -= weight.value * (.center.x ^ 2)
            ' Ratios of mass times a squared body size to the centered inertia, set before the
            ' center is moved.
            Ci.roll = (.mass * height.value ^ 2) / .inertia.roll
            Ci.pitch = (.mass * length.value ^ 2) / .inertia.pitch
            Ci.yaw = (.mass * length.value ^ 2) / .inertia.yaw
            .center.x += offsetx.value
            .center.y += offsety.value
            .center.z += offsetz.value
            ' Runs last, so the unit change sees the final offset center.
            AdjustUnitsForMasAndInertia()

        End With

    End Sub
    Overrides Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))
        ' Each section goes through the current view transform; e0 to e6 are Nothing until Recalc
        ' has run.
        Dim t0 = p.transform3D(e0)
        Dim t1 = p.transform3D(e1)
        Dim t2 = p.transform3D(e2)
        Dim t3 = p.transform3D(e3)
        Dim t4 = p.transform3D(e4)
        Dim t5 = p.transform3D(e5)
        Dim t6 = p.transform3D(e6)
        ' One band per pair of neighbouring sections gives six bands from nose to tail.
        AddPolygonZ(color.value, t0, t1, list)
        AddPolygonZ(color.value, t1, t2, list)
        AddPolygonZ(color.value, t2, t3, list)
        AddPolygonZ(color.value, t3, t4, list)
        AddPolygonZ(color.value, t4, t5, list)
        AddPolygonZ(color.value, t5, t6, list)
    End Sub

    Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        Recalc()
        v.mass.Add(massAndInertia)
        If drag.value = True Then
            ' The drag ellipsoid takes the full length, width and height, each converted with
            ' GetMeters.
            Dim ellipse = New Shape.ShapeEllipsoidDef(GetMeters(length), GetMeters(width), GetMeters(height), name.value)
            ' The center sits a third of the length behind Offset_X; length 1500 mm puts it 0.5 m
            ' back.
            ellipse.center.x = GetMeters(offsetx) - GetMeters(length) / 3
            ellipse.center.y = GetMeters(offsety)
            ellipse.center.z = GetMeters(offsetz)
            v.airShapes.Add(ellipse)
        End If
    End Sub
End Class
