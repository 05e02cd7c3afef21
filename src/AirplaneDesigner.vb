''' <summary>
''' Form whose Load and Paint handlers, and its classic paint routine that no event is attached to,
''' perform no drawing.
''' </summary>
Public Class AirplaneDesigner
    Private Sub PaintType_classic(sender As Object, e As PaintEventArgs)
        Dim g As Graphics = e.Graphics

        g = Nothing
    End Sub

    Private Sub AirplaneDesigner_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub AirplaneDesigner_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


End Class
