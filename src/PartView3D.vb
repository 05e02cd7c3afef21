' Renders a list of parts as a flat-shaded 3D scene on a control, and lets the user pan, rotate
' and zoom it with the mouse. Paint builds a PaintInfo whose matrix combines vehicleMatrix with
' the view matrix and asks every part for its polygons. It sorts the polygons by z and fills them,
' then overlays reference axes, an orientation indicator and centre-of-gravity markers. The mouse
' handlers only change zoom, scrollx/scrolly and matrix and then call Invalidate, so all drawing
' happens in Paint. Nothing is drawn until partlist is assigned.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports System.Drawing

Public Class PartView3D
    ''' <summary>
    ''' Scale applied after centring; the mouse wheel keeps it between 0.1 and 3, and ResetTransform
    ''' restores 0.3.
    ''' </summary>
    Public zoom As Double = 0.3
    ''' <summary>
    ''' Pixel offset of the scene origin from the control centre, changed by left-button drags.
    ''' </summary>
    Public scrollx As Integer = 0
    Public scrolly As Integer = 0
    Public vAlt As Double
    Public vLon As Double
    Public vLat As Double

    Public mode As Integer


    Public useMouse As Boolean = True

    ''' <summary>
    ''' Holds the MouseButtons value pressed at MouseDown, or 0 while no button is down; MouseMove
    ''' compares it against Left and Right.
    ''' </summary>
    Private mouse_down As Integer = 0
    Private mouse_x As Integer
    Private mouse_y As Integer

    ''' <summary>
    ''' View rotation set by Init/SetRotations and by right-button drags; it alone places the grid
    ''' axes, vectors and centre of gravity, while parts are drawn with vehicleMatrix combined with
    ''' it.
    ''' </summary>
    Public matrix As New AxisTransforms.Matrix3x3(False)
    Public vehicleMatrix As New AxisTransforms.Matrix3x3(False)

    Public partlist As List(Of Parts.PartBase)
    Public selectedPart As Parts.PartBase = Nothing

    ''' <summary>
    ''' Points drawn as gray spokes from the origin, each ending in a radius-2 circle.
    ''' </summary>
    Public vectors As New List(Of AirplaneData.CoordinatesDef)
    Public centerOfGravity As New AirplaneData.CoordinatesDef("")

    Public viewCOG As Boolean = True
    Public viewAxis As Boolean = True
    Public viewOrto As Boolean = False
    Public viewEdges As Boolean = True
    ''' <summary>
    ''' Above 200 faces are drawn opaque and depth-shaded with darkened edges; below 200 they use a
    ''' fixed alpha of 64 with black edges.
    ''' </summary>
    Public alpha As Byte = 64

    Private Sub PartView3D_Load(sender As Object, e As EventArgs) Handles Me.Load
        Init(0, 0, 0)
        vehicleMatrix.Init()
    End Sub

    ''' <summary>
    ''' Resets the view rotation, then applies pitch about OY, roll about OX and yaw about OZ, all
    ''' in degrees; unlike SetRotations it does not repaint.
    ''' </summary>
    Public Sub Init(pitch As Double, roll As Double, yaw As Double)
        matrix.Init()
        matrix.RotateOY(AxisTransforms.Deg2Rad(pitch))
        matrix.RotateOX(AxisTransforms.Deg2Rad(roll))
        matrix.RotateOZ(AxisTransforms.Deg2Rad(yaw))

    End Sub

    Private Sub PartView3D_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        If partlist Is Nothing Then
            Exit Sub
        End If
        Dim xy As AirplaneData.CoordinatesDef
        Dim p As New Parts.PaintInfo
        p.graphics = e.Graphics
        p.orto = viewOrto
        p.pen = System.Drawing.Pens.SteelBlue
        p.brush = New SolidBrush(Color.FromArgb(64, 0, 255, 255))
        p.matrix = vehicleMatrix.Multiply_MxMe(matrix)
        p.matrix.persp = IIf(viewOrto, 0, 2000)


        ' The control centre plus the pan offset becomes the drawing origin, and ScaleTransform
        ' then multiplies every coordinate by zoom.
        Dim xcenter As Integer = scrollx + Me.Width / 2
        Dim ycenter As Integer = scrolly + Me.Height / 2

        e.Graphics.TranslateTransform(xcenter, ycenter)
        e.Graphics.ScaleTransform(zoom, zoom)


        Dim pp As List(Of AirplaneData.CoordinatesDef) = New List(Of AirplaneData.CoordinatesDef)
        ' Axis lines run ten times the larger control dimension each way, so even at zoom 0.1 they
        ' still reach max(Width, Height) pixels from the origin.
        Dim len As Integer = 10 * Math.Max(Me.Width, Me.Height)
        pp.Add(New AirplaneData.CoordinatesDef(-len, 0, 0))
        pp.Add(New AirplaneData.CoordinatesDef(len, 0, 0))
        pp.Add(New AirplaneData.CoordinatesDef(0, -len, 0))
        pp.Add(New AirplaneData.CoordinatesDef(0, len, 0))
        pp.Add(New AirplaneData.CoordinatesDef(0, 0, -len))
        pp.Add(New AirplaneData.CoordinatesDef(0, 0, len))
        ' pp is reused later by the axis indicator, scaled down.
        pp = matrix.Transform(pp)
        p.graphics.DrawLine(Pens.LightGray, New Point(pp(0).x, pp(0).y), New Point(pp(1).x, pp(1).y))
        p.graphics.DrawLine(Pens.LightGray, New Point(pp(2).x, pp(2).y), New Point(pp(3).x, pp(3).y))
        p.graphics.DrawLine(Pens.LightGray, New Point(pp(4).x, pp(4).y), New Point(pp(5).x, pp(5).y))

        Dim r As Double

        For Each v As AirplaneData.CoordinatesDef In vectors
            v = matrix.Transform(v)
            e.Graphics.DrawLine(Pens.Gray, New Point(0, 0), New Point(v.x, v.y))
            r = 2
            e.Graphics.DrawEllipse(Pens.Gray, New Rectangle(v.x - r, v.y - r, r + r, r + r))
        Next

        Dim lst As New List(Of Parts.PolygonZ)

        For Each pc As Parts.PartBase In partlist
            ' Remembers where this part's polygons start, so only they are recoloured magenta when
            ' it is the selected part.
            Dim p1 As Integer = lst.Count
            pc.AddPolygons(p, lst)
            If pc Is selectedPart Then
                For ii As Integer = p1 To lst.Count - 1
                    lst(ii).color = Color.Magenta
                Next
            End If
        Next

        ' Descending z: polygons with larger z are painted first, and those with smaller z are
        ' painted over them.
        lst.Sort(Function(a, b) b.z.CompareTo(a.z))

        If lst.Count <> 0 Then

        End If

        For Each pf As Parts.PolygonZ In lst

            ' Maps pf.br from -1..1 onto 0..1; for example, -1 gives 0 and 0.5 gives 0.75.
            Dim br As Double = (pf.br + 1) / 2


            If alpha < 200 Then
                p.brush = New SolidBrush(Color.FromArgb(64, pf.color.R, pf.color.G, pf.color.B))
            Else
                ' Depth factor: for z > 0 it falls as 0.9/(1+z/2000), so z = 2000 gives 0.45; for
                ' z <= 0 it rises from 0.9 and is capped at 1, reached at z = -200. It is then
                ' scaled by the brightness.
                Dim bt As Double
                If pf.z > 0 Then
                    bt = 0.9 / (1 + pf.z / 2000)
                Else
                    bt = 0.9 - pf.z / 2000
                    If bt > 1 Then
                        bt = 1
                    End If
                End If
                bt *= br
                p.brush = New SolidBrush(Color.FromArgb(alpha, pf.color.R * bt, pf.color.G * bt, pf.color.B * bt))
            End If
            ' In opaque mode the edge pen is 60% of the face colour.
            Dim mbr As Double = 0.6

            ' At alpha exactly 200 the shaded brush above is used but this branch is skipped, so
            ' edges come out black.
            If alpha > 200 Then

                p.graphics.FillPolygon(p.brush, pf.pf)
                If viewEdges Then
                    Dim pn As New Pen(Color.FromArgb(255, mbr * pf.color.R, mbr * pf.color.G, mbr * pf.color.B))
                    Dim nl As Integer = pf.nl
                    ' nl = -1 draws every side, including the closing one from the last vertex
                    ' back to the first; a smaller nl leaves the trailing sides, closing one
                    ' included, undrawn.
                    If nl = -1 Then
                        nl = pf.pf.Count
                    End If
                    For ii As Integer = 0 To nl - 1
                        Dim p2 = (ii + 1) Mod pf.pf.Count
                        p.graphics.DrawLine(pn, pf.pf(ii), pf.pf(p2))
                    Next
                    pn.Dispose()
                End If
            Else
                Dim pn As Pen = Pens.Black
                p.graphics.FillPolygon(p.brush, pf.pf)
                If viewEdges Then
                    Dim nl As Integer = pf.nl
                    If nl = -1 Then
                        nl = pf.pf.Count
                    End If
                    For ii As Integer = 0 To nl - 1
                        Dim p2 = (ii + 1) Mod pf.pf.Count
                        p.graphics.DrawLine(pn, pf.pf(ii), pf.pf(p2))
                    Next
                End If
            End If

            ' A new brush is created for every polygon, so it is disposed for every polygon.
            p.brush.Dispose()
        Next

        If viewAxis Then

            ' len*s*zoom = 200, so each indicator axis spans about 200 pixels either side of the
            ' origin at any zoom, before projection shortens it; vSiz likewise gives 3-pixel end
            ' markers.
            Dim s As Double = 200 / zoom / len
            Dim vSiz As Double = 3 / zoom

            p.graphics.DrawLine(Pens.Red, New Point(pp(0).x * s, pp(0).y * s), New Point(pp(1).x * s, pp(1).y * s))
            e.Graphics.DrawEllipse(Pens.Red, New Rectangle(pp(1).x * s - vSiz, pp(1).y * s - vSiz, vSiz + vSiz, vSiz + vSiz))
            p.graphics.DrawLine(Pens.Green, New Point(pp(2).x * s, pp(2).y * s), New Point(pp(3).x * s, pp(3).y * s))
            e.Graphics.DrawEllipse(Pens.Red, New Rectangle(pp(3).x * s - vSiz, pp(3).y * s - vSiz, vSiz + vSiz, vSiz + vSiz))
            p.graphics.DrawLine(Pens.Blue, New Point(pp(4).x * s, pp(4).y * s), New Point(pp(5).x * s, pp(5).y * s))
            e.Graphics.DrawEllipse(Pens.Red, New Rectangle(pp(5).x * s - vSiz, pp(5).y * s - vSiz, vSiz + vSiz, vSiz + vSiz))

        End If


        If viewCOG Then
            ' The radius is 5 + 4/zoom in scene units, which is 5*zoom + 4 pixels on screen, so
            ' the marker shrinks less than the model when zooming out.
            Dim vSiz As Double = 5 + 4 / zoom

            xy = matrix.Transform(centerOfGravity)
            e.Graphics.FillEllipse(Brushes.Red, New Rectangle(-vSiz + xy.x, -vSiz + xy.y, vSiz + vSiz, vSiz + vSiz))
            For Each pb As Parts.PartBase In partlist
                If pb Is selectedPart Then
                    p.pen = Pens.Red
                    p.brush = New SolidBrush(Color.FromArgb(64, 255, 200, 200))
                Else
                    p.pen = Pens.DeepSkyBlue
                    p.brush = New SolidBrush(Color.FromArgb(64, 0, 255, 255))
                End If
                ' Each part draws its own centre of gravity with the pen and brush set just above,
                ' in red for the selected part.
                pb.PaintCG(2 + 1 / zoom, p)
                p.brush.Dispose()
            Next

        End If


    End Sub

    Private Sub PartView_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If Not useMouse Then Exit Sub
        ' The recorded position is the reference for the first MouseMove delta.
        mouse_down = e.Button
        mouse_x = e.X
        mouse_y = e.Y
        If e.Button = MouseButtons.Left Then
        End If
        If e.Button = MouseButtons.Right Then
        End If

    End Sub

    ''' <summary>
    ''' Returns 1 when |v| exceeds 1/1.2 (about 0.83) and 0 otherwise, which acts as an on/off
    ''' switch for the outer band of the control.
    ''' </summary>
    Function abz(v As Double)

        v = Math.Abs(v * 1.2)
        If v > 1 Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Dead zone: values within ±0.2 give 0, and larger magnitudes are reduced by 0.2, so 0.9 gives
    ''' 0.7.
    ''' </summary>
    Function tsh(v As Double)
        If v > 0.2 Then
            Return v - 0.2
        ElseIf v < -0.2 Then
            Return v + 0.2
        Else
            Return 0
        End If

    End Function

    Private Sub PartView_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If Not useMouse Then Exit Sub
        If mouse_down = MouseButtons.Left Then

            ' A left drag pans by the pointer movement since the last event, in pixels, whatever
            ' the zoom.
            Dim dy As Integer = e.X - mouse_x
            Dim dz As Integer = e.Y - mouse_y
            mouse_x = e.X
            mouse_y = e.Y
            scrollx += dy
            scrolly += dz

            Invalidate()
        End If
        If mouse_down = MouseButtons.Right Then

            Dim dy As Integer = e.X - mouse_x
            Dim dz As Integer = e.Y - mouse_y
            mouse_x = e.X
            mouse_y = e.Y
            ' Pointer position normalized to -1..1 across the control, with 0 at the centre.
            Dim dpy As Double = (mouse_x - Width / 2) * 2 / Width
            Dim dpz As Double = (mouse_y - Height / 2) * 2 / Height

            ' Near the centre, horizontal drags turn the view about OY and vertical drags about
            ' OX, at one degree per pixel. In the outer band, where abz gives 1, that rotation is
            ' dropped and tsh turns drags into rotation about OZ instead. For example, at dpy =
            ' 0.9 a 10-pixel vertical drag gives no OX rotation and 7 degrees about OZ.
            Dim ry As Double = AxisTransforms.Deg2Rad(-dy * (1 - abz(dpz)))
            Dim rz As Double = AxisTransforms.Deg2Rad(dz * (1 - abz(dpy)))
            Dim rx As Double = AxisTransforms.Deg2Rad(dz * tsh(dpy) - dy * tsh(dpz))
            matrix.RotateOY(ry)
            matrix.RotateOX(rz)
            matrix.RotateOZ(rx)

            Invalidate()
        End If

    End Sub

    ''' <summary>
    ''' Releasing any button ends the drag, even while useMouse is off.
    ''' </summary>
    Private Sub PartView_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        mouse_down = 0
        mouse_x = 0
        mouse_y = 0

    End Sub

    Private Sub partView_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        ' A negative Delta zooms in by 10% per event up to 3; a positive one zooms out down to
        ' 0.1.
        If e.Delta < 0 Then
            zoom *= 1.1
            If zoom > 3 Then
                zoom = 3
            End If
        Else
            zoom /= 1.1
            If zoom < 0.1 Then
                zoom = 0.1
            End If
        End If
        Invalidate()
    End Sub

    ''' <summary>
    ''' Cosine of the angle between a and b, found as the dot product divided by both lengths; a
    ''' zero-length vector gives NaN, since Double division by zero does not throw.
    ''' </summary>
    Public Function VectorsCos(a As AirplaneData.CoordinatesDef, b As AirplaneData.CoordinatesDef) As Double

        Dim scalar = a.x * b.x + a.y * b.y + a.z * b.z
        Dim m1 = Math.Sqrt(a.x ^ 2 + a.y ^ 2 + a.z ^ 2)
        Dim m2 = Math.Sqrt(b.x ^ 2 + b.y ^ 2 + b.z ^ 2)
        Dim r = scalar / m1 / m2
        Return r
    End Function

    ''' <summary>
    ''' Restores the default zoom, pan and unrotated view; SetRotations then repaints.
    ''' </summary>
    Public Sub ResetTransform()
        zoom = 0.3
        scrollx = 0
        scrolly = 0
        SetRotations(0, 0, 0)
    End Sub

    ''' <summary>
    ''' Uses the same rotation order as Init, but also repaints.
    ''' </summary>
    Public Sub SetRotations(pitch As Double, roll As Double, yaw As Double)
        matrix.Init()
        matrix.RotateOY(AxisTransforms.Deg2Rad(pitch))
        matrix.RotateOX(AxisTransforms.Deg2Rad(roll))
        matrix.RotateOZ(AxisTransforms.Deg2Rad(yaw))
        Invalidate()
    End Sub

End Class
