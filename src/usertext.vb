''' <summary>
''' A user control with handlers for its UserText grid's content click and its own load, both with
''' empty bodies.
''' </summary>
Public Class usertext

    Private Sub UserText_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles UserText.CellContentClick

    End Sub

    Private Sub usertext_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
