''' <summary>
''' A test form with two actions. The oblicz button shows in wynik the sum of sk1 and sk2 as read by
''' Val, which uses leading numeric text only, so "abc" counts as 0. Button1 appends a row to
''' DataGridView1 that holds a right-aligned "Field" label and the row's index.
''' </summary>
Public Class testowa
    Private Sub oblicz_Click(sender As Object, e As EventArgs) Handles oblicz.Click
        wynik.Text = (Val(sk1.Text) + Val(sk2.Text)).ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DataGridView1.RowTemplate.Height = 15
        Dim row = DataGridView1.Rows.Add()
        Dim data_row = DataGridView1.Rows(row)

        data_row.Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleRight
        data_row.Cells(0).Value = "Field"
        data_row.Cells(1).Value = row

        data_row.Visible = True

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
