''' <summary>
''' Walks the user through six still poses of an autopilot board, averaging accelerometer samples
''' from the device at each pose, then turns the captured readings into per-axis offset and
''' half-span values and writes them back to the device. Calibrate stores the device connector and
''' opens the dialog modally, and Load starts the wizard at step 1 without sampling. Next samples
''' the pose just shown before advancing, while Prev only steps back and leaves earlier captures in
''' place until they are re-sampled. OK is enabled only at step 7, after all six poses have been
''' captured.
''' </summary>
Public Class AccCalibrationDlg
    ''' <summary>
    ''' Current wizard step: 0 before load, 1 to 6 for the poses, 7 once every pose has been
    ''' captured.
    ''' </summary>
    Dim stp As Integer = 0

    Dim ApDev As HID_connector
    Dim xp As Integer
    Dim xz As Integer
    Dim xm As Integer
    Dim yp As Integer
    Dim yz As Integer
    Dim ym As Integer
    Dim zp As Integer
    Dim zm As Integer
    Dim x As Integer
    Dim y As Integer
    Dim z As Integer

    Private Sub DoStep(dir As Integer)
        Dim i As Integer
        Dim c As Integer = 0

        If (dir = 1) And (stp > 0) Then
            TxDescr.Text = "Please wait..."
            TxDescr.Invalidate()
            TxDescr.Update()

            x = 0
            y = 0
            z = 0
            ' Each pass reads register 39 first, then sums one sample each from registers 35, 36
            ' and 37.
            For i = 1 To 50
                ApDev.ReadAPI1_Long(39)
                x = x + ApDev.ReadAPI1_Long(35)
                y = y + ApDev.ReadAPI1_Long(36)
                z = z + ApDev.ReadAPI1_Long(37)
                c = c + 1
            Next i

            ' Integer "/" yields a Double, so assigning it back rounds the average to the nearest
            ' integer.
            x = x / c
            y = y / c
            z = z / c

            ' stp still holds the pose just sampled here. Step 1 (level) also supplies the X and Y
            ' zero readings.
            Select Case stp
                Case 1
                    zp = z
                    xz = x
                    yz = y
                Case 2
                    zm = z
                Case 3
                    yp = y
                Case 4
                    ym = y
                Case 5
                    xp = x
                Case 6
                    xm = x
            End Select
        End If

        stp = stp + dir
        Select Case stp
            Case 1
                BtnPrev.Enabled = False
                BtnNext.Enabled = True
                BtnOK.Enabled = False
                TxDescr.Text = "Place Autopilot board level"
            Case 2
                BtnNext.Enabled = True
                BtnPrev.Enabled = True
                TxDescr.Text = "Place Autopilot board upside down"
            Case 3
                TxDescr.Text = "Place Autopilot board on right side (USB socket down)"
            Case 4
                TxDescr.Text = "Place Autopilot board on left side (USB socket up)"
            Case 5
                TxDescr.Text = "Place Autopilot board vertically with RC pinheads down"
            Case 6
                BtnOK.Enabled = False
                BtnNext.Enabled = True
                TxDescr.Text = "Place Autopilot board vertically with RC pinheads up"
            ' Returns early so the final message does not get the "Step n" wrapper.
            Case 7
                BtnOK.Enabled = True
                BtnNext.Enabled = False
                TxDescr.Text = "Calibration is done. " & Chr(10) & "Press button [OK] to store calibrations into Autopilot"
                Return
        End Select
        TxDescr.Text = "Step " & stp.ToString() & ":" & Chr(10) & Chr(10) & TxDescr.Text & " and keep still" & Chr(10) & "then press button [Next >>]"
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Dim a As Integer
        Dim b As Double
        Dim c As Integer
        Dim d As Double

        a = xz
        ' Half the span between the opposite-pose readings, for example xp=1000 and xm=-980 gives
        ' 990.
        b = CDbl(xp - xm) / 2.0
        c = yz
        d = CDbl(yp - ym) / 2.0
        ' Offset and half-span for Z, for example zp=1100 and zm=-900 give f=100 and g=1000.
        Dim f As Double = CDbl(zp + zm) / 2.0
        Dim g As Double = CDbl(zp - zm) / 2.0

        ' CInt rounds the Double values to the nearest integer, with halves going to the even
        ' neighbour.
        ApDev.WriteAPI1_Long(32, a, CInt(b), 0, 0)
        ApDev.WriteAPI1_Long(33, c, CInt(d), 0, 0)
        ApDev.WriteAPI1_Long(34, CInt(f), CInt(g), 0, 0)

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AccCalibrationDlg_Load(sender As Object, e As EventArgs) Handles Me.Load
        stp = 0
        DoStep(1)

    End Sub

    Public Sub Calibrate(AP_dev As HID_connector)
        ApDev = AP_dev
        Me.ShowDialog()
    End Sub

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles TxDescr.TextChanged

    End Sub

    Private Sub BtnPrev_Click(sender As Object, e As EventArgs) Handles BtnPrev.Click
        DoStep(-1)
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        DoStep(1)
    End Sub
End Class
