Imports System.Reflection

''' <summary>
''' The airplane designer's jobs, driven through its menus and editors as a user would.
''' </summary>
Public Class PartDesignerTests

    Private Shared Function TempFile() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".vef")
    End Function

    Private Shared Function NewDesigner() As PartDesigner
        Dim d As New PartDesigner
        d.Show()
        Application.DoEvents()
        Return d
    End Function

    <Fact>
    Public Sub SaveAndOpenGiveBackThePartsAndTheirProperties()
        Dim file = TempFile()
        Dim d = NewDesigner()
        Try
            d.AddPartWing.PerformClick()
            d.AddPartSleeve.PerformClick()
            Dim wing = CType(d.PartListBox.Items(0), Part_Wing)
            wing.name.value = "Main"
            wing.span.value = 1400
            wing.profile.value = "NACA2410"
            wing.wingColor.value = Color.FromArgb(10, 20, 30)
            Dim sleeve = CType(d.PartListBox.Items(1), Part_Sleeve)
            sleeve.segNum.value = 3
            CType(sleeve.items(2), SleeveSegment).width.value = 77
            d.PartsFileName.Text = file
            d.PartsSave.PerformClick()
            Assert.False(d.changed)

            Dim d2 = NewDesigner()
            d2.OpenVehicle(file)
            Assert.Equal(2, d2.PartListBox.Items.Count)
            Dim w2 = CType(d2.PartListBox.Items(0), Part_Wing)
            Assert.Equal("Main", w2.name.value)
            Assert.Equal(1400, w2.span.value)
            Assert.Equal("NACA2410", w2.profile.value)
            Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), w2.wingColor.value.ToArgb())
            Dim s2 = CType(d2.PartListBox.Items(1), Part_Sleeve)
            Assert.Equal(3, s2.segNum.value)
            Assert.Equal(77, CType(s2.items(2), SleeveSegment).width.value)
            Assert.Equal("Wings Main", d2.PartListBox.GetItemText(d2.PartListBox.Items(0)))
            d2.Close()
        Finally
            d.changed = False
            d.Close()
            IO.File.Delete(file)
        End Try
    End Sub

End Class
