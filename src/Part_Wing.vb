' Defines a wing part whose editable properties are spans, chords, offsets, angles, profile and
' colours, mostly bounded integers in mm, degrees or grams. Recalc turns them into a mass and
' inertia record for one symmetric wing pair. GetPoints builds a 12-point outline for one side,
' which AddPolygonsWing transforms and splits into filled polygons for drawing. Build calls Recalc
' first, adds the mass, then fills in right and left wing and aileron airfoil shapes on the
' airplane. The left shapes are copies of the right ones, mirrored across the centre line.
Imports AirplaneData

Public Class Part_Wing
    Inherits PartBase

    Public Property name As New PropString("Name", "", 40)
    Public Property label0 As New PropLabel("Wings -----------------")
    Public Property offsetx As New PropInteger("Offset_X", 0, -1000, 1000, "mm")
    Public Property offsety As New PropInteger("Offset_Y", 0, 0, 500, "mm")
    Public Property offsetz As New PropInteger("Offset_Z", 0, -500, 500, "mm")
    Public Property span As New PropInteger("Span", 1000, 0, 6000, "mm")
    Public Property chordRoot As New PropInteger("ChordRoot", 250, 0, 1000, "mm")
    Public Property chordTip As New PropInteger("ChordTip", 150, 0, 1000, "mm")
    Public Property sweptTip As New PropInteger("Swept", 100, 0, 1000, "mm")
    Public Property dihedral As New PropInteger("Dihedral", 3, -10, 20, "deg")
    Public Property pitch As New PropInteger("Pitch", 3, -5, 10, "deg")
    Public Property weight As New PropInteger("Weight", 450, 0, 3000, "g")
    Public Property profile As New PropCombo("Profile", "CLARK_Y", "FLAT|CLARK_Y|NACA2408|NACA2410|NACA0015")
    Public Property wingColor As New PropColor("Color", DefColor())

    Public Property label1 As New PropLabel("Aileron -----------------")
    Public Property aileronLen As New PropInteger("AileronLen", 350, 0, 4000, "mm")
    Public Property ailChordRoot As New PropInteger("AilChordRoot", 50, 0, 300, "mm")
    Public Property ailChordTip As New PropInteger("AilChordTip", 40, 0, 300, "mm")
    Public Property ailOffsetTip As New PropInteger("AilOffsetTip", 100, 0, 3000, "mm")
    Public Property ailDeflection As New PropInteger("Deflection", 30, 5, 35, "deg")
    Public Property ailTrim As New PropInteger("Trim", 0, -30, 30, "%")
    Public Property travelTime As New PropInteger("Travel time", 200, 0, 1000, "ms")
    Public Property ailColor As New PropColor("AilColor", DefColor())

    Public cy As Double

    Public Sub New()
        MyBase.New()
        partType = "Wings"
    End Sub

    ''' <summary>
    ''' Piecewise profile along x: it ramps from 0 to wl over [0, swept), stays at wl up to
    ''' swept+tip, then falls linearly to 0 at root. For example, swept=100, tip=150, root=300, wl=1
    ''' and x=275 gives 1-(25/50)=0.5. When swept+tip &gt;= root, as with the default values,
    ''' everything past the flat part is 0.
    ''' </summary>
    Public Function YA(x, swept, tip, root, wl) As Double 'during swept
        If x < swept Then Return (x / swept) * wl
        If x < (swept + tip) Then Return wl
        If (swept + tip) >= root Then Return 0
        If x > root Then Return 0
        Return wl * (1 - (x - swept - tip) / (root - swept - tip))
    End Function
    ''' <summary>
    ''' Nonzero only when root &lt; x &lt;= swept+tip, rising linearly from 0. For example,
    ''' root=200, swept+tip=250 and x=225 gives wl*25/50.
    ''' </summary>
    Public Function YB(x, swept, tip, root, wl) As Double 'main wing
        If x <= root Then Return 0
        If x > (tip + swept) Then Return 0
        Return wl * (x - root) / (swept + tip - root)
    End Function


    Public Overrides Sub Recalc()
        massAndInertia = CalcCGAndInertiaForWing(weight.value, chordRoot.value, sweptTip.value, chordTip.value, span.value / 2)
        massAndInertia.center.x += offsetx.value
        ' The centre is dropped by its spanwise distance times sin(dihedral), plus 3% of the root
        ' chord. This must read center.y before the next line clears it.
        massAndInertia.center.z = offsetz.value - massAndInertia.center.y * Math.Sin(Deg2Rad(dihedral.value)) - 0.03 * chordRoot.value

        ' The two mirrored halves cancel sideways, so the pair's centre lies on the centre line.
        massAndInertia.center.y = 0
        AdjustUnitsForMasAndInertia()

    End Sub

    ''' <summary>
    ''' Indices 0 and 1 both give the right side (c=1), and 2 and 3 give the left side.
    ''' </summary>
    Public Overrides Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))
        AddPolygonsWing(p, 0, list)
        AddPolygonsWing(p, 1, list)
        AddPolygonsWing(p, 2, list)
        AddPolygonsWing(p, 3, list)
    End Sub

    Public Sub AddPolygonsWing(p As PaintInfo, idx As Integer, list As List(Of PolygonZ))
        Dim pl() As CoordinatesDef = GetPoints(idx)
        Dim p2 As List(Of CoordinatesDef)
        p2 = p.transform3D(pl.ToList)
        Dim col As Color = IIf((idx = 0) Or (idx = 2), wingColor.value, ailColor.value)
        ' Planform outline: root leading edge, tip leading edge, tip trailing edge, then around
        ' the aileron cut-out and back to the root trailing edge.
        AddPolygonZ(list, wingColor.value, p2(0), p2(1), p2(2), p2(6), p2(5), p2(4), p2(7), p2(3))
        AddPolygonZ(list, ailColor.value, p2(4), p2(5), p2(6), p2(7))
        ' Points 8 and 9 sit at quarter chord, offset in z by a tenth of the chord. These polygons
        ' form a raised surface from the leading edge to the trailing edge. Repeating p2(1) closes
        ' the tip triangle.
        AddPolygonZ(list, wingColor.value, p2(1), p2(2), p2(9), p2(1))
        AddPolygonZ(list, wingColor.value, p2(0), p2(1), p2(9), p2(8))
        AddPolygonZ(list, wingColor.value, p2(8), p2(9), p2(2), p2(6), p2(5), p2(4), p2(7), p2(3))

    End Sub

    Public Function GetPoints(idx As Integer) As CoordinatesDef()
        ' Any index up to 4 is accepted. Index 4 falls into the c=-1 branch like 2 and 3.
        If idx > 4 Then Return Nothing
        Dim c As Integer = IIf(idx <= 1, 1, -1)

        Dim cord(11) As CoordinatesDef

        ' The trailing edge runs from x=-chordRoot at the root to -(swept+chordTip) at the tip. dy
        ' is that change, and it is used to interpolate the trailing edge at any y. With the
        ' defaults, 250-150-100=0, so the trailing edge is straight.
        Dim dy As Double = chordRoot.value - chordTip.value - sweptTip.value
        ' Assigning to Integer rounds the value. For example, span 1001 gives 500.5, which becomes
        ' 500.
        Dim yTip As Integer = span.value / 2 * c
        Dim yaile As Integer = (span.value / 2 - ailOffsetTip.value) * c 'koniec lotek
        Dim yM As Integer = yaile - aileronLen.value * c 'początek lotek
        ' Trailing-edge x at the outer end (xaile) and inner end (xail) of the aileron. With the
        ' defaults, yaile=400 and yM=50.
        Dim xaile = -chordRoot.value + (yaile * dy / yTip)
        Dim xail = -chordRoot.value + (yM * dy / yTip)

        cord(0) = New CoordinatesDef(0, 0, 0)
        cord(1) = New CoordinatesDef(-sweptTip.value, yTip, 0)
        cord(2) = New CoordinatesDef(-sweptTip.value - chordTip.value, yTip, 0)
        cord(3) = New CoordinatesDef(-chordRoot.value, 0, 0)

        ' Points 4 and 5 are the aileron's front edge, ailChord ahead of the trailing edge. They
        ' are raised 1 in z so they sit just off the wing plane.
        cord(4) = New CoordinatesDef(xail + ailChordRoot.value, yM, 1)
        cord(5) = New CoordinatesDef(xaile + ailChordTip.value, yaile, 1)
        cord(6) = New CoordinatesDef(xaile, yaile, 0)
        cord(7) = New CoordinatesDef(xail, yM, 0)

        cord(8) = New CoordinatesDef(-chordRoot.value / 4, 0, -chordRoot.value / 10)
        cord(9) = New CoordinatesDef(-chordTip.value / 4 - sweptTip.value, yTip, -chordTip.value / 10)
        cord(10) = New CoordinatesDef(xail + ailChordRoot.value, yM, 0)
        cord(11) = New CoordinatesDef(xaile + ailChordTip.value, yaile, 0)

        ' The offsets are applied before rotation, so the rotation below moves the offset points
        ' about the origin. The y offset is mirrored per side.
        For i As Integer = 0 To 11
            cord(i).x += offsetx.value
            cord(i).y += offsety.value * c
            cord(i).z += offsetz.value
        Next

        For Each x As CoordinatesDef In cord
            ' The dihedral angle changes sign with c, so both halves tilt symmetrically.
            RotateXYZByAngles(x.x, x.y, x.z, Deg2Rad(0), Deg2Rad(-dihedral.value * c), Deg2Rad(0))
        Next
        Return cord

    End Function

    ''' <summary>
    ''' Returns False for any index outside 0..3 and leaves R, G and B unchanged.
    ''' </summary>
    Public Function GetColor(idx As Integer, ByRef R As Integer, ByRef G As Integer, ByRef B As Integer) As Boolean
        Select Case idx
            Case 0, 2
                R = wingColor.value.R
                G = wingColor.value.G
                B = wingColor.value.B
                Return True
            Case 1, 3
                R = ailColor.value.R
                G = ailColor.value.G
                B = ailColor.value.B
                Return True
        End Select
        Return False
    End Function

    Public Overrides Sub Build(v As AirplaneData.AirVehicleDef)
        Recalc()
        v.mass.Add(massAndInertia)

        ' CType throws if v is not an AirplaneDef.
        Dim plane As AirplaneDef = CType(v, AirplaneDef)
        With plane

            '----------------------------------------------------------
            .rightWing = New Shape.ShapeAirfoilDef("rightWing")
            With .rightWing
                .profile = GetProfile(profile)
                .length = GetMeters(span) / 2
                .thickness = 0.03
                ' Spanwise centroid of a trapezoid: (b/2)/3*(root+2*tip)/(root+tip). With half
                ' span 0.5, tip 0.15 and root 0.25, this gives about 0.229.
                Dim cy As Double = GetMeters(span) / 2 * ((2 / 3) * GetMeters(chordTip) + (1 / 3) * GetMeters(chordRoot)) / (GetMeters(chordTip) + GetMeters(chordRoot))
                .center.y = cy
                .center.x = GetMeters(offsetx) - GetMeters(chordRoot) / 2
                .chord = (GetMeters(chordRoot) + GetMeters(chordTip)) / 2
                .orientation.roll = -GetRadians(dihedral)
                .center.z = GetMeters(offsetz) - .center.y * Math.Sin(GetRadians(dihedral))
                .orientation.pitch = GetRadians(pitch)
                ' Tilts the shape by the mid-chord sweep over the half span. With the defaults,
                ' (0.05+0.1)/0.5 gives Asin(0.3), about 0.305 rad. Math.Asin returns NaN if the
                ' ratio exceeds 1.
                .orientation.yaw = Math.Asin(((GetMeters(chordRoot) - GetMeters(chordTip)) / 2 + GetMeters(sweptTip)) / .length)
            End With
            .airShapes.Add(.rightWing) 'add right wing
            '------------
            .leftWing = New Shape.ShapeAirfoilDef("leftWing")
            With .leftWing
                ' Must follow the right wing setup. Pitch, x and z are kept, while y, roll and yaw
                ' are mirrored.
                .CopyFrom(plane.rightWing)
                .center.y = -.center.y
                .orientation.roll = -.orientation.roll
                .orientation.yaw = -.orientation.yaw
            End With
            .airShapes.Add(.leftWing) 'add left wing
            '----------------------------------------------------------
            .rightAileron = New Shape.ShapeAirfoilDef("rightAileron")
            With .rightAileron
                .length = GetMeters(aileronLen)
                .chord = (GetMeters(ailChordRoot) + GetMeters(ailChordTip)) / 2
                .thickness = 0.005
                .center.x = GetMeters(offsetx) - GetMeters(chordRoot)
                ' Midpoint of the aileron span. For example, 0.5-0.1-0.175 gives 0.225.
                .center.y = GetMeters(span) / 2 - GetMeters(ailOffsetTip) - GetMeters(aileronLen) / 2
                .center.z = GetMeters(offsetz) - .center.y * Math.Sin(GetRadians(dihedral))
                .orientation.pitch = GetRadians(pitch)
                .orientation.roll = -GetRadians(dihedral)
            End With
            .airShapes.Add(.rightAileron) 'add right Aileron
            '------------
            .leftAileron = New Shape.ShapeAirfoilDef("leftAileron")
            With .leftAileron
                ' Yaw is not set on the right aileron, so the copy carries whatever value the
                ' right one has.
                .CopyFrom(plane.rightAileron)
                .center.y = -.center.y
                .orientation.roll = -.orientation.roll
            End With
            .airShapes.Add(.leftAileron) 'add left Aileron
            '----------------------------------------------------------

        End With

    End Sub

End Class
