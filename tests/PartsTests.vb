Imports System.Xml

''' <summary>
''' The rules the designer rests on: mass, inertia and centre of gravity, units, the vehicle file
''' layout, what Build hands to the flight model and the airfoil coefficients.
''' </summary>
Public Class PartsTests

    <Fact>
    Public Sub BoxWeighsAsItsCommentSaysAndRecalcLeavesSIUnits()
        Dim box As New Part_Box
        Dim whole = Parts.CalcCG({box})
        Assert.Equal(100, whole.mass, 6)
        Assert.Equal(-200, whole.center.x, 6)
        Assert.Equal(1666667, whole.inertia.pitch, 0)
        Assert.Equal(416667, whole.inertia.roll, 0)
        Assert.Equal(1416667, whole.inertia.yaw, 0)
        ' What Build hands on: kg, m, kg*m2.
        Assert.Equal(0.1, box.massAndInertia.mass, 9)
        Assert.Equal(-0.2, box.massAndInertia.center.x, 9)
        Assert.Equal(0.001666667, box.massAndInertia.inertia.pitch, 9)
    End Sub

    <Fact>
    Public Sub WingAndSliceIntegralsMatchClosedForms()
        ' Rectangle 200 x 500 mm: centroid in the middle, m*a^2/12 about it.
        Dim r = Parts.CalcCGAndInertiaForWing(300, 200, 0, 200, 500)
        Assert.Equal(-100, r.center.x, 6)
        Assert.Equal(250, r.center.y, 6)
        Assert.Equal(300 * 200 ^ 2 / 12, r.inertia.pitch, 3)
        Assert.Equal(300 * 500 ^ 2 / 12, r.inertia.roll, 3)
        Assert.Equal(r.inertia.pitch + r.inertia.roll, r.inertia.yaw, 3)
        ' Trapezoid: spanwise centroid s*(cr + 2 ct) / (3 (cr + ct)).
        Dim t = Parts.CalcCGAndInertiaForWing(300, 250, 100, 150, 500)
        Assert.Equal(500 * (250 + 300) / (3 * 400.0), t.center.y, 1)

        ' Solid elliptic cylinder 100 x 60, 400 long from x = 0 back.
        Dim mi As New AirplaneData.MassPointDef("")
        Parts.CalcCGAndInertiaForSlice(0, 100, 60, 0, -400, 100, 60, 0, True, mi)
        Dim v = Math.PI * 50 * 30 * 400
        Assert.Equal(v, mi.mass, 3)
        Assert.Equal(-200, mi.center.x, 6)
        Assert.Equal(v * (50 ^ 2 + 30 ^ 2) / 4, mi.inertia.roll, 0)
        Assert.Equal(v * (400 ^ 2 / 3 + 30 ^ 2 / 4), mi.inertia.pitch, 0)
        ' A second slice adds up: the centre moves to the common centroid.
        Parts.CalcCGAndInertiaForSlice(-400, 100, 60, 0, -800, 100, 60, 0, True, mi)
        Assert.Equal(2 * v, mi.mass, 3)
        Assert.Equal(-400, mi.center.x, 6)
    End Sub

    <Fact>
    Public Sub ShapedPartsTakeTheirSetWeightAndACentreInsideThem()
        For Each p As Parts.PartBase In {New Part_Cone, New Part_Fuselage, New Part_Sleeve, New Part_Ellipsoid}
            Dim w = CType(p.GetType().GetProperty("weight").GetValue(p), Parts.PropInteger).value
            Dim whole = Parts.CalcCG({p})
            Assert.Equal(w, whole.mass, 6)
            Assert.InRange(whole.center.x, -1000, 0)
            Assert.True(whole.inertia.pitch > 0 AndAlso whole.inertia.roll > 0 AndAlso whole.inertia.yaw > 0, p.partType)
        Next
        ' A cone widening backwards has its centre in the rear half.
        Dim cone As New Part_Cone
        Assert.InRange(Parts.CalcCG({cone}).center.x, -200, -100)
        ' The longest, heaviest tube and motor the editors allow: products beyond Integer.
        Dim tube As New Part_Tube
        tube.length.value = 3000 : tube.weight.value = 500
        Assert.Equal(500 * 3000.0 ^ 2 / 12, Parts.CalcCG({tube}).inertia.pitch, 0)
        Dim motor As New Part_propulsion
        motor.length.value = 3000 : motor.diameter.value = 1000 : motor.weight.value = 3000
        Assert.Equal(3000 * 1000.0 ^ 2 / 8, Parts.CalcCG({motor}).inertia.roll, 0)
    End Sub

    <Fact>
    Public Sub VehicleFileLayoutIsReadByNameAndKeepsDefaults()
        Dim doc As New XmlDocument
        doc.LoadXml("<?xml version=""1.0""?><Vehicle><Creator>x</Creator>" &
                    "<Box><Property Name=""Length"">250</Property><Property Name=""Nope"">1</Property></Box>" &
                    "<Rocket/>" &
                    "<Sleeve><Property Name=""ActiveSegments"">2</Property>" &
                    "<SleeveSeg Id=""2""><Property Name=""Height"">33</Property></SleeveSeg></Sleeve></Vehicle>")
        Dim list As New List(Of Parts.PartBase) From {New Part_Tube}
        Parts.LoadPartsFromXML(doc, list)
        Assert.Equal(3, list.Count)
        Dim box = CType(list(1), Part_Box)
        Assert.Equal(250, box.length.value)
        Assert.Equal(100, box.width.value)
        Dim sleeve = CType(list(2), Part_Sleeve)
        Assert.Equal(2, sleeve.segNum.value)
        Assert.Equal(33, CType(sleeve.items(1), SleeveSegment).height.value)

        Dim saved As New XmlDocument
        Parts.SavePartsToXML(saved, list)
        Assert.Equal("Vehicle", saved.DocumentElement.Name)
        Assert.Equal("Creator", saved.DocumentElement.FirstChild.Name)
        Assert.Equal("250", saved.SelectSingleNode("/Vehicle/Box/Property[@Name='Length']").InnerText)
        Assert.Equal("33", saved.SelectSingleNode("/Vehicle/Sleeve/SleeveSeg[@Id='2']/Property[@Name='Height']").InnerText)
        ' Captions are not stored.
        Assert.Null(saved.SelectSingleNode("//Property[starts-with(@Name,'Box ')]"))
    End Sub

    <Fact>
    Public Sub BuildHandsSurfacesAndPropulsionToTheFlightModel()
        Dim plane As New AirplaneData.AirplaneDef("")
        Dim wing As New Part_Wing
        wing.profile.value = "NACA2408"
        wing.dihedral.value = 5
        wing.Build(plane)
        Assert.IsType(Of airfoils.NACA2408)(plane.rightWing.profile)
        Assert.Equal(0.5, plane.rightWing.length, 9)
        Assert.Equal(0.2, plane.rightWing.chord, 9)
        Assert.Equal(-plane.rightWing.orientation.roll, plane.leftWing.orientation.roll)
        Assert.Equal(AxisTransforms.Deg2Rad(-5), plane.rightWing.orientation.roll, 9)
        ' Swept by half the chords' difference and the tip's sweep, over the half span.
        Assert.Equal(Math.Asin((0.05 + 0.1) / 0.5), plane.rightWing.orientation.yaw, 9)
        Assert.Equal(-plane.rightAileron.center.y, plane.leftAileron.center.y)
        ' The aileron sits at the trailing edge, raised by the dihedral like the wing.
        Assert.Equal(-0.25, plane.rightAileron.center.x, 9)
        Assert.True(plane.rightAileron.center.z < 0)
        Assert.Equal(0.45, plane.mass(0).mass, 9)

        Dim tail As New Part_V_Tail
        tail.Build(plane)
        Assert.Equal(-plane.leftVTail.center.y, plane.rightVTail.center.y)
        ' Panels 110 degrees apart each lean 35 degrees from level, as Recalc turns their mass.
        Assert.Equal(AxisTransforms.Deg2Rad(-35), plane.leftVTail.orientation.roll, 9)

        For Each name In {"APC8x4E", "APC10x5E", "APC12x6E"}
            Dim motor As New Part_propulsion
            motor.propeller.value = name
            motor.rpm.value = 9000
            motor.Build(plane)
            Dim built = plane.propulsions.Last()
            Assert.Equal(name, built.propeller.GetType().Name)
            Assert.Equal(9000, built.motor.maxRpm)
        Next
        Assert.Equal(9, plane.airShapes.Count)
    End Sub

    <Fact>
    Public Sub ProfilesLiftWithTheRightSignAndStall()
        Dim deg = Function(d As Double) AxisTransforms.Deg2Rad(d)
        For Each p In {New airfoils.ProfileDef(""), New airfoils.NACA2408(""), New airfoils.NACA2410(""),
                       New airfoils.CLARK_Y(""), New airfoils.NACA0015("")}
            Assert.True(p.CLx(deg(5)) > 0, p.ClassName)
            Assert.True(p.CLx(deg(-8)) < 0, p.ClassName)
            ' Thin-airfoil slope before the stall.
            Assert.Equal(2 * Math.PI * deg(2), p.CLx(deg(4)) - p.CLx(deg(2)), 9)
            ' Past the stall the lift falls and the drag rises.
            Dim peak = Enumerable.Range(0, 16).OrderBy(Function(a) -p.CLx(deg(a))).First()
            Assert.True(p.CLx(deg(peak + 3)) < p.CLx(deg(peak)) * 0.9, p.ClassName)
            Assert.True(p.CDx(deg(30)) > 5 * p.CDx(deg(2)), p.ClassName)
            ' Over the whole circle drag never pulls forward and sideways flow sees no camber.
            For a As Integer = -180 To 180 Step 5
                Assert.True(p.CDx(deg(a)) > 0 AndAlso p.CDy(deg(a)) > 0)
                Assert.Equal(-p.CLy(deg(a)), p.CLy(deg(-a)), 9)
            Next
            Assert.Equal(p.CLx(deg(10)), p.CLx(deg(10) + 2 * Math.PI), 9)
        Next
        ' Camber lifts at zero and pitches nose down; a plate square to the flow has drag about 2.
        Assert.True(New airfoils.CLARK_Y("").CLx(0) > New airfoils.NACA2408("").CLx(0))
        Assert.True(New airfoils.NACA2408("").CLx(0) > 0)
        Assert.True(New airfoils.NACA2408("").CMx(0) < 0)
        Assert.Equal(0, New airfoils.NACA0015("").CLx(0), 9)
        Assert.Equal(2.0, New airfoils.ProfileDef("").CDx(deg(90)), 1)
        Assert.True(airfoils.CM_Flat(deg(40)) < 0 AndAlso airfoils.CM_Flat(deg(-40)) > 0)
    End Sub

End Class
