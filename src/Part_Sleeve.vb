' Models a sleeve as a base cross-section followed by up to seven child segments, each a
' cross-section placed further along x. Recalc must run first: it builds the base slice and each
' active segment's slice, and accumulates mass, center and inertia pair by pair into
' massAndInertia. AddPolygons draws bands between those stored slices. Build recalculates, then
' adds the mass point and a bounding ellipsoid to the vehicle.
Option Explicit On
Option Infer Off

Imports System.Xml
Imports System.Drawing

Partial Public Class Part_Sleeve
    Inherits Parts.PartBase

    ''' <summary>
    ''' Number of segment children always created; also the upper bound for ActiveSegments and for
    ''' Ids read from XML.
    ''' </summary>
    Const maxseg = 7

    Public Property name As New Parts.PropString("Name", "", 40)
    Public Property label0 As New Parts.PropLabel("Sleeve  -------------")
    Public Property offsetx As New Parts.PropInteger("Offset_X", 0, -2000, 1000, "mm")
    Public Property offsety As New Parts.PropInteger("Offset_Y", 0, -1000, 1000, "mm")
    Public Property offsetz As New Parts.PropInteger("Offset_Z", 0, -1000, 1000, "mm")
    Public Property width As New Parts.PropInteger("Width", 100, 0, 1000, "mm")
    Public Property height As New Parts.PropInteger("Height", 120, 0, 1000, "mm")
    Public Property weight As New Parts.PropInteger("Weight", 80, 0, 10000, "g")
    Public Property color As New Parts.PropColor("Color", Parts.DefColor)
    Public Property arcTop As New Parts.PropInteger("ArcTop", 2, 0, 8, "")
    Public Property arcBot As New Parts.PropInteger("ArcBottom", 2, 0, 8, "")
    Public Property segNum As New Parts.PropInteger("ActiveSegments", 1, 1, maxseg, "")

    Dim N As Integer = 12

    Dim pt As List(Of AirplaneData.CoordinatesDef)


    ''' <summary>
    ''' All maxseg segments are created here with Ids "1" to "7", so an XML Id n always maps to
    ''' items(n - 1); inactive segments stay in the list but later loops skip them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        partType = "Sleeve"

        Dim i As Object
        For i = 1 To maxseg
            Dim p1 As New SleeveSegment

            items.Add(p1)
            p1.id = i.ToString
            p1.label0.name = "------------ Segment " & items.Count.ToString & "  ------------"
        Next
    End Sub


    Public Overrides Sub Recalc()

        massAndInertia = New AirplaneData.MassPointDef("")

        Dim x, y, z As Integer

        x = CInt(offsetx.value)
        y = CInt(offsety.value)
        z = CInt(offsetz.value)


        pt = Parts.CreateSleeveSlice(x, y, z, CInt(width.value), CInt(height.value), CInt(arcTop.value), CInt(arcBot.value))

        ' A stored ActiveSegments of 9 is clamped to 7, so the loops never index past the segments
        ' created in New.
        If segNum.value < 1 Then segNum.value = 1
        If segNum.value > maxseg Then segNum.value = maxseg

        Dim i As Integer

        ' xx is the x position relative to the part offset, while x is absolute. Segment x offsets
        ' add up, e.g. offsets 100 and 150 put slices at 100 and 250 and leave xx at 250. Z
        ' offsets do not add up: padZ keeps only the previous segment's own z offset, starting
        ' from 0.
        Dim xx As Integer = 0
        Dim curSlice As Integer = 0
        Dim padZ As Integer = 0    'current z padding
        Dim w As Object = width.value
        Dim h As Object = height.value
        Dim curSliceV As Object = Math.Max(w, h)
        For i = 0 To segNum.value - 1

            Dim s As SleeveSegment
            s = DirectCast(items(i), SleeveSegment)

            x += s.offsetx.value
            s.pt = Parts.CreateSleeveSlice(x, y, s.offsetz.value + z, s.width.value, s.height.value, CInt(s.arcTop.value), CInt(s.arcBot.value))

            'accumulate mass and inertia
            'first set volume and offset
            Parts.CalcCGAndInertiaForSlice(xx, w, h, padZ, xx + s.offsetx.value, s.width.value, s.height.value, s.offsetz.value, True, Me.massAndInertia)
            xx += s.offsetx.value
            padZ = s.offsetz.value

            'for h take the max w or h. This will correct the inertia for the height of the slice
            w = s.width.value
            h = s.height.value
            ' curSliceV ends as the largest width or height over the base and all active slices.
            If curSliceV < Math.Max(w, h) Then
                curSliceV = Math.Max(w, h)
            End If

        Next

        'store total volume
        Dim V As Double = Me.massAndInertia.mass

        'adjust units for mass and ineria (m3 to g and kgmm and kgmm2) from m, and assign mass
        With massAndInertia
            ' Mass becomes the configured weight, so inertia is rescaled by weight over the
            ' accumulated volume V.
            .mass = weight.value

            .inertia.pitch *= weight.value / V
            .inertia.roll *= weight.value / V
            .inertia.yaw *= weight.value / V

            'substract the cetner of gravity address due to individual slices
            .inertia.pitch -= weight.value * (.center.x ^ 2 + .center.z ^ 2)
            ' Like the pitch line, this subtracts weight times squared center distances to move
            ' inertia onto the center; it must come before the part offsets are added to the
            ' center, which would change those distances.
            .inertia.roll -= weight.value * .center.z ^ 2
            .inertia.yaw -= weight.value * .center.x ^ 2

            'add the extra roll due to the slices only
            Ci.roll = .mass * (curSliceV ^ 2) / .inertia.roll
            Ci.pitch = .mass * (xx ^ 2) / .inertia.pitch
            Ci.yaw = .mass * (xx ^ 2) / .inertia.yaw

            'apply the offset to the CG
            .center.x += offsetx.value
            .center.y += offsety.value
            .center.z += offsetz.value

            'adjust the unit conversion
            AdjustUnitsForMasAndInertia()
        End With

    End Sub

    Public Overrides Sub ChildFromXML(node As XmlNode)
        Dim i As Integer
        Dim sn, s1, s4 As String
        Dim p1 As Parts.PartBase

        sn = "SleeveSeg" 'node name 


        ' Nodes not named SleeveSeg (compared ignoring case) are ignored, as are nodes without an
        ' Id or with an Id outside 1 to maxseg; a non-numeric Id reads as 0 through Val and is
        ' dropped.
        If StrComp(node.Name, sn, CompareMethod.Text) <> 0 Then Exit Sub
        s1 = "Id" 'attribute name
        s4 = "SleeveSeg" 'attribute

        Dim lid As XmlAttribute = node.Attributes.GetNamedItem(s1)
        If lid Is Nothing Then Exit Sub
        i = CInt(Val(lid.Value))
        If i < 1 Or i > maxseg Then Exit Sub
        p1 = items(i - 1)
        p1.FromXML(DirectCast(node, XmlElement))

    End Sub

    Public Overrides Sub AddPolygons(p As Parts.PaintInfo, list As System.Collections.Generic.List(Of Parts.PolygonZ))
        Dim i, N As Integer
        Dim ptNew, ptPrev As List(Of AirplaneData.CoordinatesDef)

        ' Needs pt and each segment's pt from Recalc. The first band joins the base slice to
        ' segment 1; with one active segment the loop below does not run.
        ptNew = p.transform3D(pt)
        ptPrev = p.transform3D(DirectCast(items(0), SleeveSegment).pt)

        Parts.AddPolygonZ(Me.color.value, ptNew, ptPrev, list)

        N = segNum.value - 1
        For i = 1 To N
            ptNew = p.transform3D(DirectCast(items(i), SleeveSegment).pt)
            Parts.AddPolygonZ(Me.color.value, ptPrev, ptNew, list)
            ptPrev = ptNew
        Next
    End Sub


    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)

        'this buils one volume
        Recalc()

        v.mass.Add(Me.massAndInertia)

        Dim i As Object
        ' Width and height start from the base slice and grow to the largest active segment; xmax
        ' subtracts each converted segment x offset, so negative offsets yield a positive length.
        Dim wmax As Double = Parts.GetMeters(width)
        Dim hmax As Double = Parts.GetMeters(height)
        Dim xmax As Double = 0

        For i = 0 To segNum.value - 1
            Dim s As SleeveSegment
            s = DirectCast(items(i), SleeveSegment)

            xmax -= Parts.GetMeters(s.offsetx)
            Dim w, h As Double
            w = Parts.GetMeters(s.width)
            h = Parts.GetMeters(s.height)

            If w > wmax Then wmax = w
            If h > hmax Then hmax = h
        Next

        Dim shp As New Shape.ShapeEllipsoidDef(xmax, wmax, hmax, name.value)
        v.airShapes.Add(shp)

    End Sub

End Class
