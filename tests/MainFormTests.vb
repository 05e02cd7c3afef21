''' <summary>
''' Checks the forms without a user. The main window is shown, and each tab, along with each tab of
''' the first inner TabControl a page holds, is selected in turn; its controls are then walked
''' recursively for text, names and layout. A subclass of MyTabControl exposes the protected
''' OnDrawItem so that one tab can be painted into a bitmap and its pixels inspected.
''' </summary>
Public Class MainFormTests
    <Fact>
    Public Sub MainWindowOpensEveryTabWithItsControlsLaidOut()
        Using form As MainForm = FPV_manager.My.MyProject.Forms.MainForm
            form.Show()
            Assert.Equal("FPV manager", form.Text)
            For Each page As TabPage In form.TabControlMain.TabPages
                form.TabControlMain.SelectedTab = page
                Dim inner As TabControl = page.Controls.OfType(Of TabControl)().FirstOrDefault()
                For Each shown As TabPage In If(inner Is Nothing, {page}, inner.TabPages.Cast(Of TabPage)().ToArray())
                    If inner IsNot Nothing Then inner.SelectedTab = shown
                    ' DoEvents lets the selection's layout and visibility changes be processed
                    ' before they are checked.
                    Application.DoEvents()
                    Assert.True(shown.Visible, shown.Name)
                    Assert.NotEqual("", shown.Text)
                    CheckLaidOut(shown)
                Next
            Next
        End Using
    End Sub

    ' Every child has a text where it shows one (a name where it is an input), lies inside its parent and overlaps no sibling.
    Private Shared Sub CheckLaidOut(parent As Control)
        ' Docked children are left out, since docking sizes them against the parent and their
        ' siblings.
        Dim kids As Control() = parent.Controls.Cast(Of Control)().Where(Function(c) c.Dock = DockStyle.None).ToArray()
        For i As Integer = 0 To kids.Length - 1
            Dim c As Control = kids(i)
            If TypeOf c Is Label OrElse TypeOf c Is ButtonBase OrElse TypeOf c Is GroupBox Then Assert.True(c.Text <> "", c.Name & " has no text")
            If TypeOf c Is TextBoxBase OrElse TypeOf c Is UpDownBase OrElse TypeOf c Is ComboBox OrElse TypeOf c Is Level Then Assert.True(c.AccessibleName <> "", c.Name & " has no name")
            ' Bounds are in the parent's client coordinates, so they must fit inside its
            ' ClientRectangle.
            Assert.True(parent.ClientRectangle.Contains(c.Bounds), c.Name & " lies outside " & parent.Name)
            ' Starting at i + 1 checks each pair once.
            For j As Integer = i + 1 To kids.Length - 1
                Assert.False(c.Bounds.IntersectsWith(kids(j).Bounds), c.Name & " overlaps " & kids(j).Name)
            Next
            ' Only group boxes and panels are descended into.
            If TypeOf c Is GroupBox OrElse TypeOf c Is Panel Then CheckLaidOut(c)
        Next
    End Sub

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
            ' One page finds the icon by key and the other by index; both must paint it.
            tabs.TabPages.Add(New TabPage("Firmware") With {.ImageKey = "red.png"})
            tabs.TabPages.Add(New TabPage("Radio") With {.ImageIndex = 0})
            For i As Integer = 0 To 1
                Using g As Graphics = Graphics.FromImage(canvas)
                    g.Clear(Color.White)
                    tabs.PaintTab(New DrawItemEventArgs(g, tabs.Font, New Rectangle(0, 0, 120, 24), i, DrawItemState.None))
                End Using
                ' Pixel (10, 12) lies in the icon area at the tab's left.
                Assert.Equal(Color.Red.ToArgb(), canvas.GetPixel(10, 12).ToArgb())
                Dim dark As Integer = 0
                ' Columns from 22 on are right of the icon, so dark pixels there count as text.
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
