''' <summary>
''' Map, runway store and preview of the Routes tab. RunwayDlg writes a runway's values here while it
''' is edited (arrays indexed by runway number - 1) and calls SetRunway to show it; otherwise the map
''' shows the mission's routes on a plain background (no tiles), centred on My.Settings WpLatitude,
''' WpLongitude at zoom WpZoom in the Web Mercator scale of the map pages (256-pixel tiles).
''' </summary>
Public Class GoogleControl
    Inherits Control

    Public runwayCourse(9) As Integer       ' degrees
    Public runwayDl(9) As Integer           ' length in meters
    Public runwayDw(9) As Integer           ' width in meters
    Public runwaySlope10(9) As Integer      ' glideslope in tenths of a degree
    Public runway As Integer = 0            ' number of the runway shown, 0 = none
    Public routes As New List(Of MissionRoute)
    Public selected As MissionRoute         ' drawn in red with its vertices

    Public Sub New()
        DoubleBuffered = True
        BackColor = Color.DarkSeaGreen
    End Sub

    Public Sub SetRunway(nr As Integer)
        runway = nr
        Invalidate()
    End Sub

    ' Ground elevation comes from the map service, which can't be had here: -999 is "not known".
    Public Function GetElevation() As Integer
        Return -999
    End Function

    ' World pixel of a longitude and latitude in degrees.
    Private Shared Function World(lon As Double, lat As Double) As Double()
        Dim s As Double = 256 * 2 ^ My.Settings.WpZoom, r As Double = Math.Sin(lat * Math.PI / 180)
        Return {(lon + 180) / 360 * s, (0.5 - Math.Log((1 + r) / (1 - r)) / (4 * Math.PI)) * s}
    End Function

    ' A point in MissionRoute.points' units (1/10000 arc-minute) on the control, and back.
    Public Function ToScreen(p As Point) As PointF
        Dim c() As Double = World(My.Settings.WpLongitude, My.Settings.WpLatitude), w() As Double = World(p.X / 600000, p.Y / 600000)
        Return New PointF(w(0) - c(0) + Width / 2, w(1) - c(1) + Height / 2)
    End Function

    Public Function ToPoint(x As Integer, y As Integer) As Point
        Dim s As Double = 256 * 2 ^ My.Settings.WpZoom, c() As Double = World(My.Settings.WpLongitude, My.Settings.WpLatitude)
        Dim n As Double = Math.PI * (1 - 2 * (y - Height / 2 + c(1)) / s)
        Return New Point(CInt(((x - Width / 2 + c(0)) / s * 360 - 180) * 600000), CInt(Math.Atan(Math.Sinh(n)) * 180 / Math.PI * 600000))
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If runway < 1 OrElse runwayDl(runway - 1) <= 0 Then
            For Each r As MissionRoute In routes
                Dim pts() As PointF = r.points.Select(AddressOf ToScreen).ToArray()
                If pts.Length > 1 Then e.Graphics.DrawLines(If(r Is selected, Pens.Red, Pens.Black), pts)
                If r Is selected Then Array.ForEach(pts, Sub(p) e.Graphics.FillEllipse(Brushes.Red, p.X - 2, p.Y - 2, 5, 5))
            Next
            Exit Sub
        End If
        ' The runway seen from above, north up, 300 m across the shorter side of the control.
        Dim k As Single = Math.Min(Width, Height) / 300.0F
        Dim l As Single = runwayDl(runway - 1) * k, w As Single = runwayDw(runway - 1) * k
        e.Graphics.TranslateTransform(Width / 2.0F, Height / 2.0F)
        e.Graphics.RotateTransform(runwayCourse(runway - 1))
        e.Graphics.FillRectangle(Brushes.DimGray, -w / 2, -l / 2, w, l)
        e.Graphics.DrawString(runway.ToString() + "  " + (runwaySlope10(runway - 1) / 10).ToString("0.0") + "°", Font, Brushes.White, -w / 2, l / 2)
    End Sub
End Class
