Imports System.Xml

''' <summary>
''' Building blocks of the airplane designer. Parts are drawn and weighed in millimetres and grams;
''' Recalc ends with AdjustUnitsForMasAndInertia, so massAndInertia then holds kilograms, metres and
''' kg*m2 for the flight model.
''' </summary>
Public Module Parts

    '============================== properties and their editors ==============================

    ''' <summary>
    ''' A named property of a part. AddControls lays out one row: a caption and an editor that
    ''' writes every edit back to value.
    ''' </summary>
    Public MustInherit Class PropBase
        Public name As String
        Public MustOverride Sub AddControls(controls As Control.ControlCollection, x As Integer, y As Integer, width As Integer)
        ''' <summary>
        ''' The value as stored in a vehicle file; Nothing for properties that are not stored.
        ''' </summary>
        Public MustOverride Function ToText() As String
        Public MustOverride Sub FromText(s As String)

        Protected Sub AddCaption(controls As Control.ControlCollection, text As String, x As Integer, y As Integer, width As Integer)
            Dim lb As New Label
            lb.Text = text
            lb.Location = New Point(x, y + 3)
            lb.Size = New Size(width, 18)
            controls.Add(lb)
        End Sub
    End Class

    Public Class PropInteger
        Inherits PropBase
        Public value As Integer
        Public mini, maxi As Integer
        Public units As String

        Public Sub New(name As String, value As Integer, mini As Integer, maxi As Integer, Optional units As String = "")
            Me.name = name
            Me.value = value
            Me.mini = mini
            Me.maxi = maxi
            Me.units = units
        End Sub

        Public Overrides Sub AddControls(controls As Control.ControlCollection, x As Integer, y As Integer, width As Integer)
            AddCaption(controls, IIf(units = "", name, name & " [" & units & "]"), x, y, width)
            Dim nu As New NumericUpDown
            nu.Location = New Point(x + width, y)
            nu.Size = New Size(width, 20)
            ' A value read from a file may lie outside the range; the range then widens to show it.
            nu.Minimum = Math.Min(mini, value)
            nu.Maximum = Math.Max(maxi, value)
            nu.Value = value
            AddHandler nu.ValueChanged, Sub(s, e) value = CInt(nu.Value)
            controls.Add(nu)
        End Sub

        Public Overrides Function ToText() As String
            Return value.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function
        Public Overrides Sub FromText(s As String)
            value = CInt(Val(s))
        End Sub
    End Class

    Public Class PropString
        Inherits PropBase
        Public value As String
        Public maxLen As Integer

        Public Sub New(name As String, value As String, maxLen As Integer)
            Me.name = name
            Me.value = value
            Me.maxLen = maxLen
        End Sub

        Public Overrides Sub AddControls(controls As Control.ControlCollection, x As Integer, y As Integer, width As Integer)
            AddCaption(controls, name, x, y, width)
            Dim tb As New TextBox
            tb.Location = New Point(x + width, y)
            tb.Size = New Size(width, 20)
            tb.MaxLength = maxLen
            tb.Text = value
            AddHandler tb.TextChanged, Sub(s, e) value = tb.Text
            controls.Add(tb)
        End Sub

        Public Overrides Function ToText() As String
            Return value
        End Function
        Public Overrides Sub FromText(s As String)
            value = s
        End Sub
    End Class

    ''' <summary>
    ''' A caption row only; nothing is stored.
    ''' </summary>
    Public Class PropLabel
        Inherits PropBase

        Public Sub New(text As String)
            name = text
        End Sub

        Public Overrides Sub AddControls(controls As Control.ControlCollection, x As Integer, y As Integer, width As Integer)
            AddCaption(controls, name, x, y, 2 * width)
        End Sub

        Public Overrides Function ToText() As String
            Return Nothing
        End Function
        Public Overrides Sub FromText(s As String)
        End Sub
    End Class

    Public Class PropCheckbox
        Inherits PropBase
        Public value As Boolean

        Public Sub New(name As String, value As Boolean)
            Me.name = name
            Me.value = value
        End Sub

        Public Overrides Sub AddControls(controls As Control.ControlCollection, x As Integer, y As Integer, width As Integer)
            AddCaption(controls, name, x, y, width)
            Dim cb As New CheckBox
            cb.Location = New Point(x + width, y)
            cb.Size = New Size(width, 20)
            cb.Checked = value
            AddHandler cb.CheckedChanged, Sub(s, e) value = cb.Checked
            controls.Add(cb)
        End Sub

        Public Overrides Function ToText() As String
            Return value.ToString()
        End Function
        Public Overrides Sub FromText(s As String)
            value = CBool(s)
        End Sub
    End Class

    ''' <summary>
    ''' The editor is a button painted in the colour. Its click reaches the part's OnClick, which
    ''' calls Pick.
    ''' </summary>
    Public Class PropColor
        Inherits PropBase
        Public value As Color
        Public button As Button

        Public Sub New(name As String, value As Color)
            Me.name = name
            Me.value = value
        End Sub

        Public Overrides Sub AddControls(controls As Control.ControlCollection, x As Integer, y As Integer, width As Integer)
            AddCaption(controls, name, x, y, width)
            button = New Button
            button.Location = New Point(x + width, y)
            button.Size = New Size(width, 20)
            button.BackColor = value
            controls.Add(button)
        End Sub

        ''' <summary>
        ''' Returns True when a new colour was chosen.
        ''' </summary>
        Public Function Pick() As Boolean
            Dim dialog As New ColorDialog
            dialog.Color = value
            If dialog.ShowDialog() <> DialogResult.OK Then Return False
            value = dialog.Color
            If button IsNot Nothing Then button.BackColor = value
            Return True
        End Function

        Public Overrides Function ToText() As String
            Return value.ToArgb().ToString(Globalization.CultureInfo.InvariantCulture)
        End Function
        Public Overrides Sub FromText(s As String)
            value = Color.FromArgb(CInt(Val(s)))
        End Sub
    End Class

    ''' <summary>
    ''' list holds the choices separated by "|".
    ''' </summary>
    Public Class PropCombo
        Inherits PropBase
        Public value As String
        Public list As String

        Public Sub New(name As String, value As String, list As String)
            Me.name = name
            Me.value = value
            Me.list = list
        End Sub

        Public Overrides Sub AddControls(controls As Control.ControlCollection, x As Integer, y As Integer, width As Integer)
            AddCaption(controls, name, x, y, width)
            Dim cb As New ComboBox
            cb.Location = New Point(x + width, y)
            cb.Size = New Size(width, 20)
            cb.DropDownStyle = ComboBoxStyle.DropDownList
            cb.Items.AddRange(list.Split("|"c))
            cb.SelectedItem = value
            AddHandler cb.SelectedIndexChanged, Sub(s, e) value = CStr(cb.SelectedItem)
            controls.Add(cb)
        End Sub

        Public Overrides Function ToText() As String
            Return value
        End Function
        Public Overrides Sub FromText(s As String)
            value = s
        End Sub
    End Class

    '============================== drawing ==============================

    ''' <summary>
    ''' What a paint pass hands to the parts: the view matrix (with its perspective) and the tools.
    ''' </summary>
    Public Class PaintInfo
        Public graphics As Graphics
        Public orto As Boolean
        Public pen As Pen
        Public brush As Brush
        Public matrix As AxisTransforms.Matrix3x3

        ''' <summary>
        ''' Projected copies of the points, in input order.
        ''' </summary>
        Public Function transform3D(points As List(Of AirplaneData.CoordinatesDef)) As List(Of AirplaneData.CoordinatesDef)
            Return matrix.Transform(points)
        End Function

        ''' <summary>
        ''' Copies of the points turned by the angles (degrees) about the origin, not projected.
        ''' </summary>
        Public Function Transform(points As AirplaneData.CoordinatesDef(), pitch As Double, roll As Double, yaw As Double) As List(Of AirplaneData.CoordinatesDef)
            Dim ret As New List(Of AirplaneData.CoordinatesDef)
            For Each pt In points
                Dim c As New AirplaneData.CoordinatesDef(pt.x, pt.y, pt.z)
                AxisTransforms.RotateXYZByAngles(c.x, c.y, c.z, AxisTransforms.Deg2Rad(pitch), AxisTransforms.Deg2Rad(roll), AxisTransforms.Deg2Rad(yaw))
                ret.Add(c)
            Next
            Return ret
        End Function
    End Class

    ''' <summary>
    ''' A projected face: pf the screen points, z its mean depth (larger is farther), br the cosine
    ''' between the face and the screen (1 facing the viewer, 0 edge-on) and nl the number of edges
    ''' to outline (-1 all).
    ''' </summary>
    Public Class PolygonZ
        Public color As Color
        Public z As Double
        Public br As Double
        Public pf As PointF()
        Public nl As Integer = -1
    End Class

    ''' <summary>
    ''' Adds one face through already projected points.
    ''' </summary>
    Public Sub AddPolygonZ(list As List(Of PolygonZ), color As Color, ParamArray points As AirplaneData.CoordinatesDef())
        Dim pz As New PolygonZ
        Dim nx, ny, nz As Double
        Dim n As Integer = points.Length
        pz.color = color
        ReDim pz.pf(n - 1)
        For i As Integer = 0 To n - 1
            Dim a = points(i)
            Dim b = points((i + 1) Mod n)
            pz.pf(i) = New PointF(CSng(a.x), CSng(a.y))
            pz.z += a.z / n
            ' Newell's normal, robust for repeated or collinear points.
            nx += (a.y - b.y) * (a.z + b.z)
            ny += (a.z - b.z) * (a.x + b.x)
            nz += (a.x - b.x) * (a.y + b.y)
        Next
        Dim len As Double = Math.Sqrt(nx * nx + ny * ny + nz * nz)
        If len > 0 Then pz.br = Math.Abs(nz) / len
        list.Add(pz)
    End Sub

    ''' <summary>
    ''' The band of quads between two rings of equal length.
    ''' </summary>
    Public Sub AddPolygonZ(color As Color, ringA As List(Of AirplaneData.CoordinatesDef), ringB As List(Of AirplaneData.CoordinatesDef), list As List(Of PolygonZ))
        Dim n As Integer = Math.Min(ringA.Count, ringB.Count)
        For i As Integer = 0 To n - 1
            Dim j As Integer = (i + 1) Mod n
            AddPolygonZ(list, color, ringA(i), ringB(i), ringB(j), ringA(j))
        Next
    End Sub

    ''' <summary>
    ''' A ring as one face (a cap); reverse lists its points backwards.
    ''' </summary>
    Public Sub AddPolygonZ(color As Color, ring As List(Of AirplaneData.CoordinatesDef), reverse As Boolean, list As List(Of PolygonZ))
        Dim pts As New List(Of AirplaneData.CoordinatesDef)(ring)
        If reverse Then pts.Reverse()
        AddPolygonZ(list, color, pts.ToArray())
    End Sub

    '============================== the part ==============================

    Public Class PartBase
        Public partType As String = ""
        Public massAndInertia As New AirplaneData.MassPointDef("")
        ''' <summary>
        ''' Ratios mass * size^2 / inertia per axis.
        ''' </summary>
        Public Ci As New AirplaneData.InertiaDef("Ci")
        Public items As New List(Of PartBase)
        Public id As String = ""

        Public Sub New()
        End Sub

        Public Overridable Sub Recalc()
        End Sub

        Public Overridable Sub AddPolygons(p As PaintInfo, list As List(Of PolygonZ))
        End Sub

        Public Overridable Sub Build(v As AirplaneData.AirVehicleDef)
        End Sub

        ''' <summary>
        ''' Reads a child element other than Property (Part_Sleeve: its segments).
        ''' </summary>
        Public Overridable Sub ChildFromXML(node As XmlNode)
        End Sub

        ''' <summary>
        ''' The part's properties, in declaration order.
        ''' </summary>
        Public Function Props() As List(Of PropBase)
            Dim ret As New List(Of PropBase)
            For Each p As System.Reflection.PropertyInfo In Me.GetType().GetProperties()
                Dim pb = TryCast(p.GetValue(Me), PropBase)
                If pb IsNot Nothing Then ret.Add(pb)
            Next
            Return ret
        End Function

        ''' <summary>
        ''' Sets each property named by a Property child; properties missing from the element keep
        ''' their values and unknown names are skipped.
        ''' </summary>
        Public Sub FromXML(element As XmlElement)
            For Each node As XmlNode In element.ChildNodes
                If node.NodeType <> XmlNodeType.Element Then Continue For
                If node.Name = "Property" Then
                    Dim attr As XmlAttribute = node.Attributes.GetNamedItem("Name")
                    If attr Is Nothing Then Continue For
                    For Each p In Props()
                        If p.name = attr.Value AndAlso p.ToText() IsNot Nothing Then
                            p.FromText(node.InnerText)
                            Exit For
                        End If
                    Next
                Else
                    ChildFromXML(node)
                End If
            Next
        End Sub

        ''' <summary>
        ''' g, mm and g*mm2 to kg, m and kg*m2.
        ''' </summary>
        Public Sub AdjustUnitsForMasAndInertia()
            With massAndInertia
                .mass /= 1000
                .center.x /= 1000
                .center.y /= 1000
                .center.z /= 1000
                .inertia.pitch /= 1000000000.0
                .inertia.roll /= 1000000000.0
                .inertia.yaw /= 1000000000.0
            End With
        End Sub

        ''' <summary>
        ''' A click on one of this part's editor buttons (its colours). True when the part changed.
        ''' </summary>
        Public Function OnClick(sender As Object) As Boolean
            For Each part In New PartBase() {Me}.Concat(items)
                For Each p In part.Props()
                    Dim pc = TryCast(p, PropColor)
                    If pc IsNot Nothing AndAlso pc.button IsNot Nothing AndAlso pc.button Is sender Then
                        Return pc.Pick()
                    End If
                Next
            Next
            Return False
        End Function

        ''' <summary>
        ''' Marks the part's centre of gravity (a circle of radius size) with the pen and brush of p.
        ''' </summary>
        Public Sub PaintCG(size As Double, p As PaintInfo)
            Dim c = massAndInertia.center
            Dim xy = p.matrix.Transform(New AirplaneData.CoordinatesDef(c.x * 1000, c.y * 1000, c.z * 1000))
            Dim r As New RectangleF(CSng(xy.x - size), CSng(xy.y - size), CSng(2 * size), CSng(2 * size))
            p.graphics.FillEllipse(p.brush, r)
            p.graphics.DrawEllipse(p.pen, r)
        End Sub

        ''' <summary>
        ''' Type and name (or segment id), as the part list shows it.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim p = Me.GetType().GetProperty("name")
            If p IsNot Nothing Then Return partType & " " & CType(p.GetValue(Me), PropString).value
            Return partType & " " & id
        End Function
    End Class

    '============================== helpers ==============================

    Public Function DefColor() As Color
        Return Color.LightSteelBlue
    End Function

    ''' <summary>
    ''' Millimetres to metres.
    ''' </summary>
    Public Function GetMeters(p As PropInteger) As Double
        Return p.value / 1000
    End Function

    ''' <summary>
    ''' Degrees to radians.
    ''' </summary>
    Public Function GetRadians(p As PropInteger) As Double
        Return AxisTransforms.Deg2Rad(p.value)
    End Function

    Public Function GetProfile(p As PropCombo) As airfoils.ProfileDef
        Select Case p.value
            Case "CLARK_Y" : Return New airfoils.CLARK_Y(p.value)
            Case "NACA2408" : Return New airfoils.NACA2408(p.value)
            Case "NACA2410" : Return New airfoils.NACA2410(p.value)
            Case "NACA0015" : Return New airfoils.NACA0015(p.value)
        End Select
        Return New airfoils.ProfileDef(p.value)
    End Function

    ''' <summary>
    ''' Eight corners of a box centred on y and z: 0-3 at x, 4-7 at x - l, each face going round
    ''' from (y + w/2, z - h/2).
    ''' </summary>
    Public Function CreateBox(x As Double, y As Double, z As Double, l As Double, w As Double, h As Double) As List(Of AirplaneData.CoordinatesDef)
        Dim ret As New List(Of AirplaneData.CoordinatesDef)
        For Each xx In {x, x - l}
            ret.Add(New AirplaneData.CoordinatesDef(xx, y + w / 2, z - h / 2))
            ret.Add(New AirplaneData.CoordinatesDef(xx, y - w / 2, z - h / 2))
            ret.Add(New AirplaneData.CoordinatesDef(xx, y - w / 2, z + h / 2))
            ret.Add(New AirplaneData.CoordinatesDef(xx, y + w / 2, z + h / 2))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' n points of an ellipse (width w along y, height h along z) in the plane at x, starting at
    ''' +y and turning towards +z.
    ''' </summary>
    Public Function CreateEllipseYZ(x As Double, y As Double, z As Double, w As Double, h As Double, n As Integer) As List(Of AirplaneData.CoordinatesDef)
        Dim ret As New List(Of AirplaneData.CoordinatesDef)
        For i As Integer = 0 To n - 1
            Dim a As Double = 2 * Math.PI * i / n
            ret.Add(New AirplaneData.CoordinatesDef(x, y + w / 2 * Math.Cos(a), z + h / 2 * Math.Sin(a)))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' A 12-point cross-section w x h at x, ordered like CreateEllipseYZ. The arcs (0..8) round the
    ''' top and bottom halves: 0 keeps square corners, 8 is half an ellipse.
    ''' </summary>
    Public Function CreateSleeveSlice(x As Double, y As Double, z As Double, w As Double, h As Double, arcTop As Integer, arcBot As Integer) As List(Of AirplaneData.CoordinatesDef)
        Dim ret As New List(Of AirplaneData.CoordinatesDef)
        Const n As Integer = 12
        For i As Integer = 0 To n - 1
            Dim a As Double = 2 * Math.PI * i / n
            Dim c As Double = Math.Cos(a)
            Dim s As Double = Math.Sin(a)
            ' z grows downwards, so the top half is where sin is negative.
            Dim e As Double = IIf(s < 0, arcTop, arcBot) / 8
            ret.Add(New AirplaneData.CoordinatesDef(x, y + w / 2 * Math.Sign(c) * Math.Abs(c) ^ e, z + h / 2 * Math.Sign(s) * Math.Abs(s) ^ e))
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Adds a solid slice whose cross-section (elliptic, else rectangular) changes linearly from
    ''' w0 x h0 centred at (x0, z0) to w1 x h1 at (x1, z1). Its volume (mm3) is added to mi.mass,
    ''' mi.center becomes the common centroid and the inertia about the origin is added to
    ''' mi.inertia.
    ''' </summary>
    Public Sub CalcCGAndInertiaForSlice(x0 As Double, w0 As Double, h0 As Double, z0 As Double,
                                        x1 As Double, w1 As Double, h1 As Double, z1 As Double,
                                        elliptic As Boolean, mi As AirplaneData.MassPointDef)
        Const n As Integer = 20
        Dim dx As Double = Math.Abs(x1 - x0) / n
        Dim v, sx, sz As Double
        For k As Integer = 0 To n - 1
            Dim t As Double = (k + 0.5) / n
            Dim x As Double = x0 + (x1 - x0) * t
            Dim w As Double = w0 + (w1 - w0) * t
            Dim h As Double = h0 + (h1 - h0) * t
            Dim z As Double = z0 + (z1 - z0) * t
            Dim dm, iw, ih As Double
            If elliptic Then
                dm = Math.PI * w * h / 4 * dx
                iw = w * w / 16
                ih = h * h / 16
            Else
                dm = w * h * dx
                iw = w * w / 12
                ih = h * h / 12
            End If
            v += dm
            sx += dm * x
            sz += dm * z
            mi.inertia.pitch += dm * (ih + dx * dx / 12 + x * x + z * z)
            mi.inertia.roll += dm * (iw + ih + z * z)
            mi.inertia.yaw += dm * (iw + dx * dx / 12 + x * x)
        Next
        If mi.mass + v <= 0 Then Return
        mi.center.x = (mi.center.x * mi.mass + sx) / (mi.mass + v)
        mi.center.z = (mi.center.z * mi.mass + sz) / (mi.mass + v)
        mi.mass += v
    End Sub

    ''' <summary>
    ''' One half of a wing as a flat trapezoid: root chord from x = 0 back along -x at y = 0, tip
    ''' chord starting sweep behind at y = span. Returns mass, the centroid and the inertia about
    ''' the centroid.
    ''' </summary>
    Public Function CalcCGAndInertiaForWing(mass As Double, chordRoot As Double, sweep As Double, chordTip As Double, span As Double) As AirplaneData.MassPointDef
        Dim ret As New AirplaneData.MassPointDef("")
        Const n As Integer = 100
        Dim dy As Double = span / n
        Dim a, sx, sy, sxx, syy As Double
        For k As Integer = 0 To n - 1
            Dim y As Double = (k + 0.5) * dy
            Dim c As Double = chordRoot + (chordTip - chordRoot) * y / span
            Dim x As Double = -sweep * y / span - c / 2
            Dim da As Double = c * dy
            a += da
            sx += da * x
            sy += da * y
            sxx += da * (x * x + c * c / 12)
            syy += da * (y * y + dy * dy / 12)
        Next
        ret.mass = mass
        If a <= 0 Then Return ret
        ret.center.x = sx / a
        ret.center.y = sy / a
        ret.inertia.pitch = mass * (sxx / a - ret.center.x ^ 2)
        ret.inertia.roll = mass * (syy / a - ret.center.y ^ 2)
        ret.inertia.yaw = ret.inertia.pitch + ret.inertia.roll
        Return ret
    End Function

    ''' <summary>
    ''' Recalculates every part and returns the whole: mass in g, centre in mm, inertia about that
    ''' centre in g*mm2.
    ''' </summary>
    Public Function CalcCG(partlist As PartBase()) As AirplaneData.MassPointDef
        Dim ret As New AirplaneData.MassPointDef("")
        Dim masses As New List(Of AirplaneData.MassPointDef)
        For Each p In partlist
            p.Recalc()
            Dim m As New AirplaneData.MassPointDef(p.partType)
            m.mass = p.massAndInertia.mass * 1000
            m.center.x = p.massAndInertia.center.x * 1000
            m.center.y = p.massAndInertia.center.y * 1000
            m.center.z = p.massAndInertia.center.z * 1000
            m.inertia.pitch = p.massAndInertia.inertia.pitch * 1000000000.0
            m.inertia.roll = p.massAndInertia.inertia.roll * 1000000000.0
            m.inertia.yaw = p.massAndInertia.inertia.yaw * 1000000000.0
            masses.Add(m)
            forcesAndMomentums.AddMassToCenterOfGravity(m, ret)
        Next
        For Each m In masses
            forcesAndMomentums.AddMassToInertia(m, ret)
        Next
        Return ret
    End Function

    '============================== vehicle files ==============================

    ''' <summary>
    ''' Appends the parts of the document's Vehicle element to partlist. Elements of unknown type
    ''' are skipped.
    ''' </summary>
    Public Sub LoadPartsFromXML(doc As XmlDocument, partlist As List(Of PartBase))
        Dim root As XmlElement = doc.GetElementsByTagName("Vehicle")(0)
        If root Is Nothing Then Return
        For Each node As XmlNode In root.ChildNodes
            Dim el = TryCast(node, XmlElement)
            If el Is Nothing Then Continue For
            Dim part As PartBase = Nothing
            Select Case el.Name
                Case "Box" : part = New Part_Box
                Case "Camera" : part = New Part_Camera
                Case "Cone" : part = New Part_Cone
                Case "Ellipsoid" : part = New Part_Ellipsoid
                Case "Fuselage" : part = New Part_Fuselage
                Case "HorizontalStab" : part = New Part_HStab
                Case "Propulsion" : part = New Part_propulsion
                Case "Sleeve" : part = New Part_Sleeve
                Case "Tube" : part = New Part_Tube
                Case "Wings" : part = New Part_Wing
                Case "VerticalStab" : part = New Part_VStab
                Case "V_tail" : part = New Part_V_Tail
            End Select
            If part IsNot Nothing Then
                part.FromXML(el)
                partlist.Add(part)
            End If
        Next
    End Sub

    ''' <summary>
    ''' doc must be empty. Root Vehicle, a Creator element, then one element per part named by its
    ''' type with a Property element per stored property and its items as child elements.
    ''' </summary>
    Public Sub SavePartsToXML(doc As XmlDocument, partlist As List(Of PartBase))
        doc.AppendChild(doc.CreateXmlDeclaration("1.0", "UTF-8", Nothing))
        Dim root As XmlElement = doc.CreateElement("Vehicle")
        doc.AppendChild(root)
        Dim creator As XmlElement = doc.CreateElement("Creator")
        root.AppendChild(creator)
        creator.AppendChild(doc.CreateTextNode("FPV_manager (C)2018 Valrolio"))
        For Each part In partlist
            PartToXML(doc, root, part)
        Next
    End Sub

    Private Sub PartToXML(doc As XmlDocument, parent As XmlElement, part As PartBase)
        Dim el As XmlElement = doc.CreateElement(part.partType)
        parent.AppendChild(el)
        If part.id <> "" Then el.SetAttribute("Id", part.id)
        For Each p In part.Props()
            Dim text As String = p.ToText()
            If text Is Nothing Then Continue For
            Dim pe As XmlElement = doc.CreateElement("Property")
            pe.SetAttribute("Name", p.name)
            pe.AppendChild(doc.CreateTextNode(text))
            el.AppendChild(pe)
        Next
        For Each item In part.items
            PartToXML(doc, el, item)
        Next
    End Sub

End Module
