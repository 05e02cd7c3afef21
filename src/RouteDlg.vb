''' <summary>
''' Dialog for a route's name, altitude and radius. SetParams fills the controls with limits
''' applied; OK closes with DialogResult.OK only when the name box is non-empty.
''' </summary>
Public Class RouteDlg
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Leaving before DialogResult is set keeps the dialog open so a name can be entered.
        If TxName.Text = "" Then
            MessageBox.Show("Route name cannot be empty!")
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Public Sub SetParams(alt As Integer, radius As Integer, name As String)
        ' Clamping avoids the exception a NumericUpDown throws for a Value outside
        ' Minimum..Maximum; with Minimum 100, alt 50 becomes 100.
        If (alt < AltNum.Minimum) Then alt = CInt(AltNum.Minimum)
        If (alt > AltNum.Maximum) Then alt = CInt(AltNum.Maximum)
        AltNum.Value = alt
        If (radius < RadNum.Minimum) Then radius = CInt(RadNum.Minimum)
        If (radius > RadNum.Maximum) Then radius = CInt(RadNum.Maximum)
        RadNum.Value = radius
        TxName.Text = name
    End Sub
    Private Sub RouteDlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
