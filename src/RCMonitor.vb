''' <summary>
''' Closes the dialog with a distinct result per button (OK, Cancel or Abort), so whoever showed it
''' can tell from DialogResult which button was pressed.
''' </summary>
Public Class RCMonitor

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemov.Click
        ' Abort marks the remove button, keeping it distinct from OK and Cancel in the returned
        ' result.
        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub RCMonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
