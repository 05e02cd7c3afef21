''' <summary>
''' A TabControl whose tabs are drawn here (DrawMode OwnerDrawFixed): each tab shows its page's icon
''' from the ImageList and then its text, in one line, also when the tabs stand at the left side.
''' </summary>
Public Class MyTabControl
    Inherits TabControl

    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        Dim page As TabPage = TabPages(e.Index)
        Dim bounds As Rectangle = e.Bounds
        e.Graphics.FillRectangle(If(e.Index = SelectedIndex, SystemBrushes.Window, SystemBrushes.Control), bounds)
        Dim textLeft As Integer = bounds.Left + 3
        Dim icon As Image = PageIcon(page)
        If icon IsNot Nothing Then
            e.Graphics.DrawImage(icon, textLeft, bounds.Top + (bounds.Height - icon.Height) \ 2, icon.Width, icon.Height)
            textLeft += icon.Width + 3
        End If
        TextRenderer.DrawText(e.Graphics, page.Text, Font, New Rectangle(textLeft, bounds.Top, bounds.Right - textLeft, bounds.Height), ForeColor,
                              TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
        MyBase.OnDrawItem(e)
    End Sub

    ' The page's icon, by its ImageKey or its ImageIndex; Nothing when it has none.
    Private Function PageIcon(page As TabPage) As Image
        If ImageList Is Nothing Then Return Nothing
        If page.ImageKey <> "" AndAlso ImageList.Images.ContainsKey(page.ImageKey) Then Return ImageList.Images(page.ImageKey)
        If page.ImageIndex >= 0 AndAlso page.ImageIndex < ImageList.Images.Count Then Return ImageList.Images(page.ImageIndex)
        Return Nothing
    End Function
End Class
