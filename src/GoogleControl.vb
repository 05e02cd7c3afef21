''' <summary>
''' Runway store and preview of the Routes tab. RunwayDlg writes a runway's values here while it is
''' edited (arrays indexed by runway number - 1) and calls SetRunway to show it.
''' </summary>
Public Class GoogleControl
    Inherits Control

    Public runwayCourse(9) As Integer       ' degrees
    Public runwayDl(9) As Integer           ' length in meters
    Public runwayDw(9) As Integer           ' width in meters
    Public runwaySlope10(9) As Integer      ' glideslope in tenths of a degree
    Public runway As Integer = 0            ' number of the runway shown, 0 = none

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

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If runway < 1 OrElse runwayDl(runway - 1) <= 0 Then Exit Sub
        ' The runway seen from above, north up, 300 m across the shorter side of the control.
        Dim k As Single = Math.Min(Width, Height) / 300.0F
        Dim l As Single = runwayDl(runway - 1) * k, w As Single = runwayDw(runway - 1) * k
        e.Graphics.TranslateTransform(Width / 2.0F, Height / 2.0F)
        e.Graphics.RotateTransform(runwayCourse(runway - 1))
        e.Graphics.FillRectangle(Brushes.DimGray, -w / 2, -l / 2, w, l)
        e.Graphics.DrawString(runway.ToString() + "  " + (runwaySlope10(runway - 1) / 10).ToString("0.0") + "°", Font, Brushes.White, -w / 2, l / 2)
    End Sub
End Class
