''' <summary>
''' Dialog for editing one runway's course, length, width and glideslope. Course, length and width
''' changes are written straight into ctrl's per-runway arrays through UpdateRunway, and then
''' ctrl.SetRunway is called. The public R* setters load values into the controls, and a timer shows
''' the field elevation. OK, Cancel and Clear close the dialog with three different DialogResult
''' values.
''' </summary>
Public Class RunwayDlg
    Public ctrl As GoogleControl

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        ' Keeps only the uppercase A–Z characters, so "rw 09L" becomes "L". A one-character result
        ' is then padded to "L ", which gives two characters.
        Dim z As String = TxName.Text
        TxName.Text = ""
        For Each c In z
            If Asc(c) >= 65 And Asc(c) <= 90 Then
                TxName.Text = TxName.Text + CStr(c)
            End If
        Next
        If Len(TxName.Text) = 1 Then TxName.Text += " "
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Clear.Click
        ' Clear returns DialogResult.No, a third outcome separate from OK and Cancel.
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Public Sub RCourse(v As Integer)
        ' Clamping is needed because a NumericUpDown throws if Value is set outside
        ' Minimum..Maximum.
        If v < NumCourse.Minimum Then v = NumCourse.Minimum
        If v > NumCourse.Maximum Then v = NumCourse.Maximum
        NumCourse.Value = v
    End Sub
    Public Sub RSlope(v As Decimal)
        ' The slope arrives in tenths of a degree, matching runwaySlope10, and keeps them: 25 becomes
        ' 2.5.
        v /= 10
        If v < NumGlideslope.Minimum Then v = NumGlideslope.Minimum
        If v > NumGlideslope.Maximum Then v = NumGlideslope.Maximum
        NumGlideslope.Value = v
    End Sub
    Public Sub RWidth(v As Integer)
        If v < NumWidth.Minimum Then v = NumWidth.Minimum
        If v > NumWidth.Maximum Then v = NumWidth.Maximum
        NumWidth.Value = v
    End Sub
    Public Sub RLenght(v As Integer)
        If v < NumLength.Minimum Then v = NumLength.Minimum
        If v > NumLength.Maximum Then v = NumLength.Maximum
        NumLength.Value = v
    End Sub

    Private Sub NumCourse_ValueChanged(sender As Object, e As EventArgs) Handles NumCourse.ValueChanged
        UpdateRunway()

    End Sub

    Private Sub UpdateRunway()
        ' While ctrl is Nothing, value changes, including those from the R* setters, only update
        ' the controls.
        If ctrl Is Nothing Then Exit Sub
        Dim v As Integer = Val(TxNR.Text)
        ' TxNR holds a one-based runway number and the arrays are zero-based, so runway 1 writes
        ' index 0.
        ctrl.runwayCourse(v - 1) = NumCourse.Value
        ctrl.runwayDl(v - 1) = NumLength.Value
        ctrl.runwayDw(v - 1) = NumWidth.Value
        ' Stores the glideslope back in tenths, so 2.5 becomes 25.
        ctrl.runwaySlope10(v - 1) = NumGlideslope.Value * 10
        ctrl.SetRunway(v)


    End Sub

    Private Sub NumWidth_ValueChanged(sender As Object, e As EventArgs) Handles NumWidth.ValueChanged
        UpdateRunway()

    End Sub

    Private Sub NumLength_ValueChanged(sender As Object, e As EventArgs) Handles NumLength.ValueChanged
        UpdateRunway()
    End Sub

    Public alt As Integer = -999
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' -999 means the elevation has not been fetched yet. If ctrl is missing, the next tick
        ' retries. Once fetched, any value below -100 is never shown and is not fetched again.
        If alt = -999 Then
            If ctrl IsNot Nothing Then
                alt = ctrl.GetElevation()

            End If
            If alt < -100 Then Exit Sub
            LbAMSL.Text = "AMSL " + alt.ToString() + "m"
        End If

    End Sub

    Private Sub RunwayDlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
