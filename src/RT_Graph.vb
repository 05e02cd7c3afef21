' A form that draws a live strip chart of values read from an HID device, scrolling one pixel
' column per timer tick. Each tick, ScrollInit locks the picture box bitmap and shifts the pixel
' buffer left. It then paints the new right-hand column with a background, gridlines and a zero
' line. The Line* calls plot up to six coloured series into that column, and ScrollFinalize writes
' the buffer back and repaints. The radio buttons choose which device reading and scale are used,
' and the checkboxes both label each series and switch it on or off.
Imports System.Runtime.InteropServices

Public Class RT_Graph

    ''' <summary>
    ''' Counts columns drawn so far; multiplied by the timer interval it places the once-per-second
    ''' marks on the zero line.
    ''' </summary>
    Dim tick As Integer
    Dim bmp As Bitmap = Nothing
    Dim bpp As Integer = 4
    ''' <summary>
    ''' One ARGB Integer per pixel in row-major order, so row r starts at index r * bmp.Width.
    ''' </summary>
    Dim rgbValues As Integer()
    Dim pixels As Integer
    Dim bmpData As System.Drawing.Imaging.BitmapData
    ''' <summary>
    ''' The value that GetH maps to half the graph height at zoom 1; each view sets its own.
    ''' </summary>
    Dim fullscale As Double = 10000
    Dim units As String = ""

    Private Sub Graph_Resize(sender As Object, e As EventArgs) Handles Graph.Resize
        ' Clearing bmp makes the next ScrollInit build a new bitmap and buffer at the new size, so
        ' the existing trace is discarded.
        bmp = Nothing
    End Sub

    Sub ScrollInit(px As Integer)
        If (bmp Is Nothing) Then
            Graph.Image = New Bitmap(Graph.Width, Graph.Height, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
            bmp = Graph.Image
            pixels = bmp.Width * bmp.Height

            rgbValues = New Integer(pixels - 0) {}
        End If

        'Lock the bitmap's bits
        Dim bmpRectangle = New Rectangle(0, 0, bmp.Width, bmp.Height)
        ' The bits stay locked until ScrollFinalize, so every ScrollInit must be followed by
        ' exactly one ScrollFinalize.
        bmpData = bmp.LockBits(bmpRectangle, System.Drawing.Imaging.ImageLockMode.ReadWrite, bmp.PixelFormat)
        Dim ptr As IntPtr = bmpData.Scan0

        'Copy the RGB values into the array.
        Dim k As Integer

        Dim w As Integer = bmp.Width
        ' At 32bpp each pixel is 4 bytes and rows are packed, so starting px pixels into Scan0
        ' moves every pixel px places left. The rightmost px columns of each row then hold the
        ' start of the next row until the loops below overwrite them.
        Marshal.Copy(ptr + px * 4, rgbValues, 0, pixels - px)

        Dim h0 As Integer = GetH(0)
        Dim x As Integer

        ' With i negative, k * w + i lands just before row k starts, on the rightmost columns of
        ' row k - 1; this is why k begins at 1.
        For i As Integer = -px To -1
            For k = 1 To bmp.Height - 1
                rgbValues(k * w + i) = Color.LightGray.ToArgb()
            Next
            tick = tick + 1

            ' Gridlines are drawn every tenth of fullscale out to twice fullscale. With fullscale
            ' 1000 that gives 41 lines, and any that fall off screen are clamped by GetH onto rows
            ' 3 or Height - 3.
            For x = -2 * fullscale To 2 * fullscale Step fullscale / 10
                rgbValues(GetH(x) * w + i) = Color.WhiteSmoke.ToArgb()
            Next

            rgbValues(h0 * w + i) = Color.Black.ToArgb()

            ' With a 20 ms interval this is true on every 50th column, giving a 5-pixel tick
            ' across the zero line once per second.
            If (tick * TimeBase.Interval) Mod 1000 = 0 Then
                rgbValues((h0 + 2) * w + i) = Color.Black.ToArgb()
                rgbValues((h0 + 1) * w + i) = Color.Black.ToArgb()
                rgbValues((h0 - 1) * w + i) = Color.Black.ToArgb()
                rgbValues((h0 - 2) * w + i) = Color.Black.ToArgb()
            End If

        Next

    End Sub

    ''' <summary>
    ''' Copies the whole buffer back through the pointer from the last lock and then unlocks, so it
    ''' is only valid right after ScrollInit.
    ''' </summary>
    Sub ScrollFinalize()
        'Copy the RGB values back to the bitmap
        Marshal.Copy(rgbValues, 0, bmpData.Scan0, pixels)
        'Unlock the bits.
        bmp.UnlockBits(bmpData)

        Graph.Refresh()

    End Sub

    Function GetH(v As Double) As Integer
        ' Zoom multiplies the value, and VOffset shifts it by thousandths of fullscale; both are
        ' read on every call, so changes only affect columns drawn afterwards.
        v = v * Zoom.Value - fullscale * VOffset.Value / 1000
        Dim h As Integer = Graph.Height / 2
        ' Positive values plot above the middle. For example, with Height 200, fullscale 1000,
        ' zoom 1 and offset 0, v = 500 gives 100 - 500 * 100 / 1000 = row 50.
        h = h - v * h / fullscale
        ' The clamp keeps every row between 3 and Height - 3, so the ±2 second marks around the
        ' zero row stay inside the buffer.
        If (h > Graph.Height - 3) Then h = Graph.Height - 3
        If (h < 3) Then h = 3
        Return h
    End Function

    Sub SetPixel(v As Double, xo As Integer, c As Color)
        rgbValues(bmp.Width * GetH(v) + xo) = c.ToArgb()
    End Sub

    ''' <summary>
    ''' The last plotted row of each colour, kept between ticks so Line can join the new point to
    ''' the previous one.
    ''' </summary>
    Dim pr As Integer = 1
    Dim pg As Integer = 1
    Dim pb As Integer = 1
    Dim py As Integer = 1
    Dim pc As Integer = 1
    Dim pp As Integer = 1

    Sub LineRed(v As Double, name As String)
        ' The checkbox text always shows the series name, but the series is drawn only while the
        ' box is checked.
        CBRed.Text = name
        If CBRed.Checked Then Line(v, pr, Color.Red)
    End Sub

    Sub LineGreen(v As Double, name As String)
        CBGreen.Text = name
        If CBGreen.Checked Then Line(v, pg, Color.Green)
    End Sub

    Sub LineBlue(v As Double, name As String)
        CBBlue.Text = name
        If CBBlue.Checked Then Line(v, pb, Color.Blue)
    End Sub

    Sub LineYellow(v As Double, name As String)
        CBYellow.Text = name
        If CBYellow.Checked Then Line(v, py, Color.Goldenrod)
    End Sub

    Sub LineCyan(v As Double, name As String)
        CBCyan.Text = name
        If CBCyan.Checked Then Line(v, pc, Color.DarkTurquoise)
    End Sub

    Sub LinePurple(v As Double, name As String)
        CBPurple.Text = name
        If CBPurple.Checked Then Line(v, pp, Color.Purple)
    End Sub

    ''' <summary>
    ''' pr is passed ByRef, so it updates the caller's per-colour field. When the jump exceeds one
    ''' row, the first half of the segment goes in the second-to-last column and the rest in the
    ''' last one, which draws a step.
    ''' </summary>
    Sub Line(v As Double, ByRef pr As Integer, c As Color)
        Dim h As Integer = GetH(v)
        Dim d As Integer = h - pr
        ' Integer conversion rounds to even. With pr 10 and h 15, d is 5 and h2 is 2, so rows
        ' 10–11 use the inner column and rows 12–15 the outer one.
        Dim h2 As Integer = d / 2

        Dim i As Integer

        If d > 1 Then
            For i = pr To h
                If i < pr + h2 Then
                    rgbValues(bmp.Width * i - 2) = c.ToArgb()
                Else
                    rgbValues(bmp.Width * i - 1) = c.ToArgb()
                End If
            Next
            pr = h
        Else
            If d < -1 Then
                For i = pr To h Step -1
                    If i > pr + h2 Then
                        rgbValues(bmp.Width * i - 2) = c.ToArgb()
                    Else
                        rgbValues(bmp.Width * i - 1) = c.ToArgb()
                    End If
                Next
                pr = h
            Else
                ' A change of at most one row draws a single pixel in the outer column.
                rgbValues(bmp.Width * h - 1) = c.ToArgb()
                pr = h
            End If

        End If

    End Sub

    Sub HideLineCBs()
        ' Resets every label so that series the new view does not use show "---" until a Line call
        ' names them.
        Dim n As String = "---"
        CBRed.Text = n
        CBGreen.Text = n
        CBBlue.Text = n
        CBYellow.Text = n
        CBPurple.Text = n
        CBCyan.Text = n

    End Sub

    ''' <summary>
    ''' Assigned from outside the form; ticks do nothing until it is set and reports a detected
    ''' device.
    ''' </summary>
    Public device As HID_connector

    Private Sub TimeBase_Tick(sender As Object, e As EventArgs) Handles TimeBase.Tick
        Dim debugflag As Integer = 2

        If (Not ChkGo.Checked) Then Return
        If device Is Nothing Then Return
        If Not device.myDeviceDetected Then Return
        If Not Graph.Visible Then Return

        ' Scrolls by exactly one column per tick; each branch below ends with ScrollFinalize to
        ' release the lock.
        ScrollInit(1)

        If 0 And RadioAlt.Checked Then
            device.ReadAPI1_Long(71)

            Dim k0 As Double = 0.02
            Dim k1 As Double = 0.001
            Dim k2 As Double = 0.005

            Dim k2a = 0.005

            Dim AltNew As Integer = device.api1buf.GetI32(0)
            Dim VarioTmp As Integer = device.api1buf.GetI16(4)
            Dim VarioSW As Integer = device.api1buf.GetI16(6)
            Dim RawAlt As Integer = device.api1buf.GetI16(8)
            Dim CompAlt As Integer = device.api1buf.GetI16(10) * 10
            Dim az500 As Integer = device.api1buf.GetI16(12)
            Dim az250 As Double = device.api1buf.GetI16(14) / 10.0
            Dim azave As Double = device.api1buf.GetI16(16) / 10.0

            az_ave += (az250 - az_ave) / 1000
            az_var += (az250 - az_ave) * k0
            az_var *= (1 - k1)

            If (altr = -12345) Then altr = CompAlt

            Dim tmp = (CompAlt - altr - altprev) / 0.02
            bar_var += (tmp - bar_var) * k2
            varcom = (varcom + (az250 - az_ave) * k0) * (1.0 - k2a) + tmp * k2a
            altcom = (altcom + varcom * k0) * (1.0 - k2a) + (CompAlt - altr) * k2a

            fullscale = 1000
            LineRed(CompAlt - altr, "altnew")
            LineBlue(AltNew, "alt")
            LineCyan(VarioTmp, "vario")

            LinePurple(az_var, "az var")

            altprev = CompAlt - altr

            ScrollFinalize()

        Else
            If RadioDebug.Checked Then
                device.ReadAPI1_Long(72)

                ' fullscale is set after ScrollInit has already drawn this column's grid, so the
                ' grid follows the value set on the previous tick.
                fullscale = 1000
                LineGreen(device.api1buf.GetI16(2), "Flt4")
                LineYellow(device.api1buf.GetI16(4), "flt8")
                LineBlue(device.api1buf.GetI16(6), "Flt16")
                LineCyan(device.api1buf.GetI16(8), "Flt32")
                LineRed(device.api1buf.GetI16(10), "2xFlt8")
                LinePurple(device.api1buf.GetI16(12), "2xFlt16")
                ScrollFinalize()
            Else
                ' Each view reads its own block from the device; successive values sit 2 offsets
                ' apart in api1buf.
                If RadioCtrl.Checked Then
                    device.ReadAPI1_Long(73)

                    fullscale = 2500
                    LineRed(device.api1buf.GetI16(0), "Pitch")
                    LineGreen(device.api1buf.GetI16(2), "Roll")
                    LineBlue(device.api1buf.GetI16(4), "Yaw")
                    LineYellow(device.api1buf.GetI16(6), "Alt")
                    ScrollFinalize()
                Else
                    ' This view reads one block and lets the Acc, Gyro, Imu or Alt radio decide
                    ' which values are plotted.
                    device.ReadAPI1_Long(70)
                    Dim rawacc_x As Integer = device.api1buf.GetI16(0)
                    Dim rawacc_y As Integer = device.api1buf.GetI16(2)
                    Dim rawacc_z As Integer = device.api1buf.GetI16(4)
                    Dim rawgyro_x As Integer = device.api1buf.GetI16(6)
                    Dim rawgyro_y As Integer = device.api1buf.GetI16(8)
                    Dim rawgyro_z As Integer = device.api1buf.GetI16(10)
                    Dim pitch As Integer = device.api1buf.GetI16(12)
                    Dim roll As Integer = device.api1buf.GetI16(14)
                    Dim yaw As Integer = device.api1buf.GetI16(16)
                    Dim lat As Integer = device.api1buf.GetI16(18)
                    Dim lon As Integer = device.api1buf.GetI16(20)
                    Dim alt As Integer = device.api1buf.GetI16(22)

                    ' The altitude view plots the words at offsets 18 and 20.
                    Dim _alt As Integer = device.api1buf.GetI16(18)
                    Dim _vrt As Integer = device.api1buf.GetI16(20)

                    If RadioAcc.Checked Then
                        fullscale = 4096
                        LineRed(rawacc_x, "Acc X")
                        LineGreen(rawacc_y, "Acc Y")
                        LineBlue(rawacc_z, "Acc Z")
                    End If

                    If RadioGyro.Checked Then
                        fullscale = 1000
                        LineRed(rawgyro_x, "Gyro X")
                        LineGreen(rawgyro_y, "Gyro Y")
                        LineBlue(rawgyro_z, "Gyro Z")
                    End If

                    If RadioImu.Checked Then
                        fullscale = 1000
                        LineRed(pitch, "Pitch")
                        LineGreen(roll, "Roll")
                        LineBlue(yaw, "Yaw")
                    End If

                    If RadioAlt.Checked Then
                        fullscale = 1000
                        LineRed(_alt, "Altitude")
                        LineGreen(_vrt, "Vario")
                    End If

                    ' Called even when no radio here is checked, which keeps the lock taken in
                    ' ScrollInit paired with an unlock.
                    ScrollFinalize()
                End If
            End If

        End If

    End Sub

    Private Sub RT_Graph_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
    End Sub

    Private Sub Graph_Click(sender As Object, e As EventArgs) Handles Graph.Click
    End Sub

    Private Sub Graph_VisibleChanged(sender As Object, e As EventArgs) Handles Graph.VisibleChanged
        ' The timer follows the form's visibility, not the picture box's, so ticks stop while the
        ' form is hidden.
        TimeBase.Enabled = Me.Visible
    End Sub

    Private Sub VOffset_Scroll(sender As Object, e As ScrollEventArgs) Handles VOffset.Scroll
    End Sub

    Private Sub RT_Graph_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HideLineCBs()
    End Sub

    Private Sub Zoom_Scroll(sender As Object, e As EventArgs) Handles Zoom.Scroll
        LZoom.Text = "Zoom: x" & Zoom.Value
    End Sub

    Private Sub RadioAcc_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAcc.CheckedChanged
        HideLineCBs()
    End Sub

    Private Sub RadioGyro_CheckedChanged(sender As Object, e As EventArgs) Handles RadioGyro.CheckedChanged
        HideLineCBs()
    End Sub

    Private Sub RadioImu_CheckedChanged(sender As Object, e As EventArgs) Handles RadioImu.CheckedChanged
        HideLineCBs()
    End Sub

    ''' <summary>
    ''' Altitude filter state, kept between ticks and reset whenever the Alt view is selected.
    ''' </summary>
    Dim altr As Integer
    Dim az_ave As Double = 0
    Dim az_var As Double = 0
    Dim bar_var As Double = 0
    Dim altprev As Integer = 0
    Dim varcom As Double = 0
    Dim altcom As Double = 0

    Private Sub RadioAlt_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAlt.CheckedChanged
        HideLineCBs()
        ' -12345 marks that no reference altitude has been captured yet, so the next altitude
        ' reading becomes the reference.
        altr = -12345
        az_var = 0
        altcom = 0
        varcom = 0
    End Sub

    Private Sub RadioCtrl_CheckedChanged(sender As Object, e As EventArgs) Handles RadioCtrl.CheckedChanged
        HideLineCBs()
    End Sub

    Private Sub RadioDebug_CheckedChanged(sender As Object, e As EventArgs) Handles RadioDebug.CheckedChanged
        HideLineCBs()
    End Sub
End Class
