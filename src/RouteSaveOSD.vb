''' <summary>
''' Dialog that reports the user's choice through DialogResult: OK saves to the selected list
''' position, Abort removes the selected route, and Cancel leaves without either. OK and Abort both
''' need a list selection first, and double-clicking the list follows the OK path.
''' </summary>
Public Class RouteSaveOSD

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' SelectedIndex is -1 when nothing is selected, so the dialog stays open and no result is
        ' set.
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Select position on list to save route!")
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDoubleClick
        OK_Button_Click(sender, e)
    End Sub

    Private Sub Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove.Click
        If ListBox1.SelectedIndex < 0 Then
            MessageBox.Show("Select route on list to remove!")
            Exit Sub
        End If
        ' Abort serves as the remove signal, kept distinct from OK and Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub

    Private Sub RouteSaveOSD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
