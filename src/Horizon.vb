''' <summary>
''' Draws an attitude indicator. The Picture box's background image is shifted by pitch and rotated
''' by roll, and its foreground image is then drawn over it at the control's size. Pitch is stored
''' in degrees clamped to -90..90 and roll to -180..180. The radian properties convert to and from
''' those degrees, and every setter triggers a repaint.
''' </summary>
Public Class Horizon

    Private mPitchDeg As Single
    Private mRollDeg As Single

    Public Property PitchDeg As Single
        Get
            Return mPitchDeg
        End Get
        Set(value As Single)
            If value > 90 Then value = 90
            If value < -90 Then value = -90
            mPitchDeg = value
            Me.Invalidate(True)
        End Set
    End Property

    Public Property PitchRad As Single
        Get
            Return CSng((mPitchDeg * 2 * Math.PI) / 360)
        End Get
        Set
            ' Converts radians to degrees before clamping, so 2 rad becomes about 114.6 and is
            ' stored as 90.
            value = CSng((value * 360) / 2 / Math.PI)
            If value > 90 Then value = 90
            If value < -90 Then value = -90
            mPitchDeg = value
            Picture.Refresh()
        End Set
    End Property


    Public Property RollDeg As Single
        Get
            Return mRollDeg
        End Get
        Set
            If value > 180 Then value = 180
            If value < -180 Then value = -180
            mRollDeg = value
            Picture.Refresh()
        End Set
    End Property

    Public Property RollRad As Single
        Get
            Return CSng((mRollDeg * 2 * Math.PI) / 360)
        End Get
        Set
            value = CSng((value * 360) / 2 / Math.PI)
            If value > 180 Then value = 180
            If value < -180 Then value = -180
            mRollDeg = value
            Me.Invalidate(True)
        End Set
    End Property


    Private Sub PaintHorizon(sender As Object, e As PaintEventArgs) Handles Picture.Paint

        Dim g As Graphics = e.Graphics

        Dim w As Integer = Picture.Image.Width
        Dim h As Integer = Picture.Image.Height

        ' Scale factors map the overlay image's pixel size to the control's size; the same scale
        ' also applies to the rotated background.
        Dim xs As Single = Me.Width / w
        Dim ys As Single = Me.Height / h

        Dim w1 As Integer = Picture.BackgroundImage.Width
        Dim h1 As Integer = Picture.BackgroundImage.Height
        ' Vertical pivot inside the background image: with h1 = 600, pitch 0 gives 300, pitch 90
        ' gives 100 and pitch -90 gives 500, so the image slides as pitch changes.
        Dim h2 As Integer = CInt((h1 / 2) * (1 - mPitchDeg / 135.0))  ' skalowanie promienia 
        g.ScaleTransform(xs, ys)  ' skaluj obraz
        g.TranslateTransform(w / 2, h / 2)  ' przesuń o połowę wymiaru w liniach poziomych i pionowych	
        g.RotateTransform(-mRollDeg)  ' obróć obraz o zadaną wartość i kierunek 		
        g.TranslateTransform(-w1 / 2, -h2) ' przesuń w osiach X i Y o żądaną wartość oraz o połowę wymiaru aby obrócić obraz z poprzedniego położenia
        g.DrawImage(Picture.BackgroundImage, 0, 0, w1, h1)  ' narysuj
        g.ResetTransform()
        g.DrawImage(Picture.Image, 0, 0, Me.Width, Me.Height)
        g = Nothing
    End Sub


    Private Sub Picture_Click(sender As Object, e As EventArgs) Handles Picture.Click
    End Sub
End Class
