''' <summary>
''' Window class whose Load and Paint handlers are both empty, adding no behavior.
''' </summary>
Public Class PlaneDesigner

    Private Sub PlaneDesigner_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub PlaneDesigner_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub
End Class
