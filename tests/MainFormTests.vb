Public Class MainFormTests
    ' Lets the test paint one tab the way the TabControl asks MyTabControl to.
    Private Class PaintedTabs
        Inherits MyTabControl
        Public Sub PaintTab(e As DrawItemEventArgs)
            OnDrawItem(e)
        End Sub
    End Class

    <Fact>
    Public Sub MyTabControlPaintsEachTabsIconAndText()
        Using tabs As New PaintedTabs, icons As New ImageList, red As New Bitmap(16, 16), canvas As New Bitmap(120, 24)
            Using g As Graphics = Graphics.FromImage(red)
                g.Clear(Color.Red)
            End Using
            icons.Images.Add("red.png", red)
            tabs.ImageList = icons
            tabs.TabPages.Add(New TabPage("Firmware") With {.ImageKey = "red.png"})
            tabs.TabPages.Add(New TabPage("Radio") With {.ImageIndex = 0})
            For i As Integer = 0 To 1
                Using g As Graphics = Graphics.FromImage(canvas)
                    g.Clear(Color.White)
                    tabs.PaintTab(New DrawItemEventArgs(g, tabs.Font, New Rectangle(0, 0, 120, 24), i, DrawItemState.None))
                End Using
                Assert.Equal(Color.Red.ToArgb(), canvas.GetPixel(10, 12).ToArgb())
                Dim dark As Integer = 0
                For x As Integer = 22 To 119
                    For y As Integer = 0 To 23
                        If canvas.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
                    Next
                Next
                Assert.True(dark > 10, "tab " & i & " shows no text")
            Next
        End Using
    End Sub
End Class
