''' <summary>
''' The airplane designer's jobs, driven through its menus, editors and view as a user would.
''' Message boxes and file dialogs are answered by DialogAnswer.
''' </summary>
Public Class PartDesignerTests

    ''' <summary>
    ''' Answers the next modal dialog that opens (a message box or a file dialog) with result.
    ''' </summary>
    Private Class DialogAnswer
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, including inside a dialog's modal loop.
        ''' That is how it reaches a dialog the test is blocked on.
        ''' </summary>
        Private WithEvents timer As New Timer With {.Interval = 50}
        Private ReadOnly result As DialogResult
        Private ReadOnly owner As Form
        ''' <summary>
        ''' Set once a dialog has been answered. The tests assert it to show that the expected
        ''' dialog opened.
        ''' </summary>
        Public answered As Boolean

        Public Sub New(owner As Form, result As DialogResult)
            Me.owner = owner
            Me.result = result
            ' Started at construction, so a DialogAnswer must be created before the click that
            ' opens its dialog.
            timer.Start()
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
            For Each f As Form In Application.OpenForms
                ' Takes the first modal form other than owner. The owner check keeps the designer
                ' out whatever its state.
                If f.Modal AndAlso f IsNot owner Then
                    ' Stopped at once, so each DialogAnswer answers only one dialog.
                    timer.Stop()
                    answered = True
                    ' Setting DialogResult on a modal form closes it and makes ShowDialog return
                    ' that result.
                    f.DialogResult = result
                    Return
                End If
            Next
        End Sub
    End Class

    Private Shared Function TempFile() As String
        ' A unique .vef name; the file exists only if a test saves to it.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".vef")
    End Function

    Private Shared Function NewDesigner() As PartDesigner
        Dim d As New PartDesigner
        d.Show()
        ' DoEvents lets the shown designer finish starting before a test acts on it.
        Application.DoEvents()
        Return d
    End Function

    Private Shared Sub Discard(d As PartDesigner)
        ' The flag is cleared first so Close does not ask about unsaved changes, a question nobody
        ' would answer.
        d.changed = False
        d.Close()
        d.Dispose()
    End Sub

    ''' <summary>
    ''' The editor of the property row whose caption starts with caption.
    ''' </summary>
    Private Shared Function Editor(d As PartDesigner, caption As String) As Control
        Dim cs = d.PropertyPage.Controls
        ' Rows are a label followed by its editor, so i stops at Count - 2 and i + 1 is always
        ' valid. The first label that starts with caption wins; Nothing means there is no such
        ' row.
        For i As Integer = 0 To cs.Count - 2
            If TypeOf cs(i) Is Label AndAlso cs(i).Text.StartsWith(caption) Then Return cs(i + 1)
        Next
        Return Nothing
    End Function

    Private Shared Function Snapshot(view As PartView3D) As Bitmap
        Dim bmp As New Bitmap(view.Width, view.Height)
        ' DrawToBitmap renders the view as it paints, so the pixel counts follow the current view
        ' settings.
        view.DrawToBitmap(bmp, New Rectangle(0, 0, view.Width, view.Height))
        Return bmp
    End Function

    Private Shared Function CountPixels(bmp As Bitmap, test As Func(Of Color, Boolean)) As Integer
        Dim n As Integer = 0
        ' Samples every second pixel both ways, about a quarter of all pixels. A 600 × 400 view,
        ' for example, gives 300 × 200 = 60,000 samples.
        For x As Integer = 0 To bmp.Width - 1 Step 2
            For y As Integer = 0 To bmp.Height - 1 Step 2
                If test(bmp.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub SaveAndOpenGiveBackThePartsAndTheirProperties()
        Dim file = TempFile()
        Dim d = NewDesigner()
        Dim d2 = NewDesigner()
        Try
            ' Wing, sleeve and box are added in that order, so their list indexes are 0, 1 and 2.
            d.AddPartWing.PerformClick()
            d.AddPartSleeve.PerformClick()
            Dim wing = CType(d.PartListBox.Items(0), Part_Wing)
            wing.name.value = "Main"
            wing.span.value = 1400
            wing.profile.value = "NACA2410"
            wing.wingColor.value = Color.FromArgb(10, 20, 30)
            Dim sleeve = CType(d.PartListBox.Items(1), Part_Sleeve)
            sleeve.segNum.value = 3
            ' The sleeve's third segment, which exists once the segment count is 3.
            CType(sleeve.items(2), SleeveSegment).width.value = 77
            d.AddPartBox.PerformClick()
            CType(d.PartListBox.Items(2), Part_Box).drag.value = False
            d.PartsFileName.Text = file
            d.PartsSave.PerformClick()
            ' Saving to the typed file name clears the changed flag.
            Assert.False(d.changed)

            d2.AddPartBox.PerformClick()
            ' d2 starts with a box of its own and is marked unchanged.
            d2.changed = False
            d2.OpenVehicle(file)
            ' The box of the earlier design is gone from the list and from the weighing.
            Assert.Equal(3, d2.PartListBox.Items.Count)
            Assert.Equal(d.LabelMass.Text, d2.LabelMass.Text)
            Dim w2 = CType(d2.PartListBox.Items(0), Part_Wing)
            Assert.Equal("Main", w2.name.value)
            Assert.Equal(1400, w2.span.value)
            Assert.Equal("NACA2410", w2.profile.value)
            ' Compared as ARGB values, because Color equality also considers whether a colour is a
            ' named one.
            Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), w2.wingColor.value.ToArgb())
            Assert.False(CType(d2.PartListBox.Items(2), Part_Box).drag.value)
            Dim s2 = CType(d2.PartListBox.Items(1), Part_Sleeve)
            Assert.Equal(3, s2.segNum.value)
            Assert.Equal(77, CType(s2.items(2), SleeveSegment).width.value)
            ' The list shows the part type followed by the part's name.
            Assert.Equal("Wings Main", d2.PartListBox.GetItemText(d2.PartListBox.Items(0)))
            Assert.False(d2.changed)

            ' A file that does not load is reported and leaves the design and its name alone.
            Dim bad = TempFile()
            IO.File.WriteAllText(bad, "not xml")
            ' The error message box must be answered before OpenVehicle returns.
            Dim answer As New DialogAnswer(d2, DialogResult.OK)
            d2.OpenVehicle(bad)
            IO.File.Delete(bad)
            Assert.True(answer.answered)
            Assert.Equal(3, d2.PartListBox.Items.Count)
            ' The file name stays the one that was loaded before the bad file.
            Assert.Equal(file, d2.PartsFileName.Text)

            ' New empties the parts, the mass and the file name.
            d2.PartsNew.PerformClick()
            Assert.Equal(0, d2.PartListBox.Items.Count)
            Assert.Equal("Mass: 0", d2.LabelMass.Text)
            Assert.Equal("", d2.PartsFileName.Text)
        Finally
            Discard(d)
            Discard(d2)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub SaveWithoutAFileNameAsksForOneAndACancelKeepsTheDesignUnsaved()
        Dim d = NewDesigner()
        Try
            d.AddPartBox.PerformClick()
            ' With no file name, saving opens a file dialog. Cancel there leaves changed True.
            Dim answer As New DialogAnswer(d, DialogResult.Cancel)
            d.PartsSave.PerformClick()
            Assert.True(answer.answered)
            Assert.True(d.changed)
        Finally
            Discard(d)
        End Try
    End Sub

    <Fact>
    Public Sub EveryPartTypeCanBeAddedWeighedAndDrawn()
        Dim d = NewDesigner()
        Try
            ' menus and types pair by index, so each click's part is checked against its own
            ' expected partType.
            Dim menus = {d.AddPartBox, d.AddPartCamera, d.AddPartCone, d.AddPartEllipsoid, d.AddPartFuselage,
                         d.AddPartHorizontalStabilizer, d.AddPartPropulsion, d.AddPartSleeve, d.AddPartTube,
                         d.AddPartWing, d.AddPartVerticalStabilizer, d.AddPartVtail}
            Dim types = {"Box", "Camera", "Cone", "Ellipsoid", "Fuselage", "HorizontalStab", "Propulsion",
                         "Sleeve", "Tube", "Wings", "VerticalStab", "V_tail"}
            Dim mass As Double = 0
            For i As Integer = 0 To menus.Length - 1
                menus(i).PerformClick()
                ' Each new part is appended at index i and becomes the selected part in both the
                ' list and the view.
                Dim part = CType(d.PartListBox.Items(i), Parts.PartBase)
                Assert.Equal(types(i), part.partType)
                Assert.Equal(i, d.PartListBox.SelectedIndex)
                Assert.Same(part, d.PartView.selectedPart)
                ' The property page receives the part's rows, more than 4 controls.
                Assert.True(d.PropertyPage.Controls.Count > 4)
                ' weight is read by reflection from the part's own type as a PropInteger. The
                ' running sum, formatted N0, must match the mass label.
                mass += CType(part.GetType().GetProperty("weight").GetValue(part), Parts.PropInteger).value
                Assert.Equal("Mass: " & mass.ToString("N0"), d.LabelMass.Text)
                Dim faces As New List(Of Parts.PolygonZ)
                ' Each part is turned into polygons with a fresh PaintInfo. Every part must give
                ' some faces, each with a numeric depth z.
                Dim p As New Parts.PaintInfo With {.matrix = New AxisTransforms.Matrix3x3(True)}
                part.AddPolygons(p, faces)
                Assert.NotEmpty(faces)
                Assert.All(faces, Sub(f) Assert.False(Double.IsNaN(f.z)))
            Next
            Assert.True(d.changed)
            Dim bmp = Snapshot(d.PartView)
            ' The selected part (the V-tail) shows in the highlight colour.
            Assert.True(CountPixels(bmp, Function(c) c.R > 150 AndAlso c.G < 60 AndAlso c.B > 150) > 0)
        Finally
            Discard(d)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedPartAfterConfirmation()
        Dim d = NewDesigner()
        Try
            d.AddPartBox.PerformClick()
            d.AddPartTube.PerformClick()
            d.AddPartCone.PerformClick()
            ' The tube at index 1 is selected, and the flag is cleared so the No case can show
            ' that nothing changed.
            d.PartListBox.SelectedIndex = 1
            Dim tube = d.PartListBox.Items(1)
            d.changed = False

            ' Answering No to the confirmation keeps all three parts and the flag.
            Dim no As New DialogAnswer(d, DialogResult.No)
            d.DeleteToolStripMenuItem.PerformClick()
            Assert.True(no.answered)
            Assert.Equal(3, d.PartListBox.Items.Count)
            Assert.False(d.changed)

            Dim yes As New DialogAnswer(d, DialogResult.Yes)
            d.DeleteToolStripMenuItem.PerformClick()
            Assert.True(yes.answered)
            Assert.Equal(2, d.PartListBox.Items.Count)
            Assert.DoesNotContain(tube, d.PartListBox.Items.Cast(Of Object))
            ' The selection stays at index 1, which is now the cone. Box and cone together weigh
            ' 200.
            Assert.Equal(1, d.PartListBox.SelectedIndex)
            Assert.Equal("Mass: 200", d.LabelMass.Text)
            Assert.True(d.changed)
        Finally
            Discard(d)
        End Try
    End Sub

    <Fact>
    Public Sub EditorsWriteEditsBackAndRecalculate()
        Dim d = NewDesigner()
        Try
            d.AddPartBox.PerformClick()
            Dim box = CType(d.PartListBox.Items(0), Part_Box)
            d.changed = False
            ' The box starts 400 mm long, and its C.G. X is minus half its length: 400 gives -200,
            ' and 600 gives -300.
            Assert.Equal("C.G. X: -200", d.LabelCGx.Text)

            ' Setting an editor's value writes it to the part at once and recalculates the
            ' readouts and the flag.
            CType(Editor(d, "Length"), NumericUpDown).Value = 600
            Assert.Equal(600, box.length.value)
            Assert.Equal("C.G. X: -300", d.LabelCGx.Text)
            Assert.True(d.changed)

            CType(Editor(d, "Weight"), NumericUpDown).Value = 250
            Assert.Equal("Mass: 250", d.LabelMass.Text)

            CType(Editor(d, "ProducesDrag"), CheckBox).Checked = False
            Assert.False(box.drag.value)

            CType(Editor(d, "Name"), TextBox).Text = "Battery"
            Assert.Equal("Battery", box.name.value)
            Assert.Equal("Box Battery", d.PartListBox.GetItemText(d.PartListBox.Items(0)))

            ' The colour button opens a colour dialog; a cancel changes nothing.
            d.changed = False
            Dim colorButton = CType(Editor(d, "Color"), Button)
            Dim cancel As New DialogAnswer(d, DialogResult.Cancel)
            colorButton.PerformClick()
            Assert.True(cancel.answered)
            Assert.False(d.changed)
            Dim ok As New DialogAnswer(d, DialogResult.OK)
            colorButton.PerformClick()
            Assert.True(ok.answered)
            Assert.True(d.changed)
            ' After OK, the button shows the part's new colour.
            Assert.Equal(box.color.value.ToArgb(), colorButton.BackColor.ToArgb())

            d.AddPartWing.PerformClick()
            CType(Editor(d, "Profile"), ComboBox).SelectedItem = "NACA0015"
            Assert.Equal("NACA0015", CType(d.PartListBox.Items(1), Part_Wing).profile.value)
            ' A sleeve lists the editors of its segments after its own.
            d.AddPartSleeve.PerformClick()
            ' A sleeve's rows are followed by headers for its segments; a new sleeve shows a
            ' seventh segment header.
            Assert.NotNull(Editor(d, "------------ Segment 7"))
        Finally
            Discard(d)
        End Try
    End Sub

    <Fact>
    Public Sub ReadoutsGiveMassCentreAndWingLoad()
        Dim d = NewDesigner()
        Try
            d.AddPartWing.PerformClick()
            Dim wing = CType(d.PartListBox.Items(0), Part_Wing)
            wing.span.value = 1200
            wing.weight.value = 600
            d.AddPartBox.PerformClick()
            Dim box = CType(d.PartListBox.Items(1), Part_Box)
            box.offsetx.value = 300
            box.offsetz.value = 20
            box.weight.value = 200
            ' RecalcCG is called because the values above were set on the parts directly, not
            ' through editors.
            d.RecalcCG()
            Dim cg = Parts.CalcCG({wing, box})
            Assert.Equal("Mass: 800", d.LabelMass.Text)
            ' The label shows CalcCG's centre X in N0 format.
            Assert.Equal("C.G. X: " & cg.center.x.ToString("N0"), d.LabelCGx.Text)
            ' A weighted mean in metres, shown in mm. The box at offset 300 mm and 400 mm long has
            ' its centre at 300 − 200 = 100 mm, or 0.1 m. So X = (600 × wing X + 200 × 0.1) / 800
            ' × 1000.
            Assert.Equal((600 * wing.massAndInertia.center.x + 200 * 0.1) / 800 * 1000, cg.center.x, 6)
            Assert.Equal("C.G. Y: 0", d.LabelCGy.Text)
            ' 800 g over 24.0 dm² gives 33.3, shown as 33 g/dm².
            Assert.Equal("Wings area: 24.0dm2   load: 33g/dm2", d.LbWingLoad.Text)
        Finally
            Discard(d)
        End Try
    End Sub

    <Fact>
    Public Sub TheViewDrawsPartsAndItsMenusTurnAndZoomWhatItDraws()
        Dim d = NewDesigner()
        Try
            d.AddPartBox.PerformClick()
            ' With no part selected, nothing is drawn in the highlight colour.
            d.PartListBox.SelectedIndex = -1
            Dim view = d.PartView
            ' isRed finds the C.G. marker, and isPart finds the bluish part faces.
            Dim isRed = Function(c As Color) c.R > 200 AndAlso c.G < 60 AndAlso c.B < 60
            Dim isPart = Function(c As Color) c.B > c.R + 5
            d.ViewAxis.PerformClick()
            Assert.False(view.viewAxis)
            Dim bmp = Snapshot(view)
            Assert.True(CountPixels(bmp, isPart) > 100)
            Assert.True(CountPixels(bmp, isRed) > 0)
            Dim area = CountPixels(bmp, isPart)

            ' Turning ViewCOG off removes the C.G. marker: no red pixels remain.
            d.ViewCOG.PerformClick()
            Assert.Equal(0, CountPixels(Snapshot(view), isRed))

            ' Zoom goes from 0.3 to 0.42 and back again. The drawn area grows with the square of
            ' the zoom, (0.42 / 0.3)² = 1.96, which is above the 1.5 checked.
            d.ZoomIn.PerformClick()
            Assert.Equal(0.42, view.zoom, 6)
            Assert.True(CountPixels(Snapshot(view), isPart) > area * 1.5)
            d.ZoomOut.PerformClick()
            Assert.Equal(0.3, view.zoom, 6)

            ' From the top the box shows 400 x 100 mm, from the front 100 x 200 mm.
            d.MnuFrontView.PerformClick()
            ' From the front the box covers 100 × 200 = 20,000 mm², against 400 × 100 = 40,000
            ' from the top. That is about half, so the range is 0.3 to 0.7 of the top area.
            Dim front = CountPixels(Snapshot(view), isPart)
            Assert.InRange(front, area * 0.3, area * 0.7)
            d.MnuTopView.PerformClick()
            ' The top view's matrix has c1.x = 1.
            Assert.Equal(1.0, view.matrix.c1.x, 6)
            d.RollToolStripMenuItem.PerformClick()
            ' Roll turns the view 10 degrees, so c2.y becomes cos 10°.
            Assert.Equal(Math.Cos(AxisTransforms.Deg2Rad(10)), view.matrix.c2.y, 6)
            d.YawToolStripMenuItem1.PerformClick()
            d.PitchToolStripMenuItem.PerformClick()
            ' After yaw and pitch, the view is no longer square to the axes.
            Assert.NotEqual(1.0, view.matrix.c1.x)

            d.MnuTopView.PerformClick()
            Dim isDark = Function(c As Color) c.R < 80 AndAlso c.G < 80 AndAlso c.B < 80
            ' Dark pixels are counted from the top view. Turning the edges off must remove more
            ' than half of them.
            Dim edges = CountPixels(Snapshot(view), isDark)
            d.ViewEdges.PerformClick()
            Assert.True(CountPixels(Snapshot(view), isDark) < edges / 2)
            ' Without perspective the near top face no longer grows.
            d.ViewOrto.PerformClick()
            Assert.True(CountPixels(Snapshot(view), isPart) < area)
            d.Transparent.PerformClick()
            ' Transparent sets alpha to 255, and the part still draws.
            Assert.Equal(255, CInt(view.alpha))
            Assert.True(CountPixels(Snapshot(view), isPart) > 100)
        Finally
            Discard(d)
        End Try
    End Sub

    Private Shared Sub Mouse(view As Control, name As String, button As MouseButtons, x As Integer, y As Integer, Optional delta As Integer = 0)
        ' The protected mouse handlers are called by reflection on the view's runtime type, with a
        ' click count of 0.
        view.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(view, {New MouseEventArgs(button, 0, x, y, delta)})
    End Sub

    <Fact>
    Public Sub DraggingPansAndTurnsTheViewAndTheWheelZooms()
        Dim d = NewDesigner()
        Try
            Dim view = d.PartView
            Mouse(view, "OnMouseDown", MouseButtons.Left, 300, 200)
            Mouse(view, "OnMouseMove", MouseButtons.Left, 340, 190)
            Mouse(view, "OnMouseUp", MouseButtons.Left, 340, 190)
            ' A left drag of +40, -10 px scrolls the view by the same amounts.
            Assert.Equal(40, view.scrollx)
            Assert.Equal(-10, view.scrolly)

            Mouse(view, "OnMouseDown", MouseButtons.Right, 300, 250)
            Mouse(view, "OnMouseMove", MouseButtons.Right, 330, 250)
            Mouse(view, "OnMouseUp", MouseButtons.Right, 330, 250)
            ' 30 px to the right turns 30 degrees about the y axis.
            Assert.Equal(Math.Cos(AxisTransforms.Deg2Rad(30)), view.matrix.c1.x, 6)

            ' One wheel notch toward the user (-120) moves the zoom from its default 0.3 to 0.33.
            Mouse(view, "OnMouseWheel", MouseButtons.None, 300, 250, -120)
            Assert.Equal(0.33, view.zoom, 6)
        Finally
            Discard(d)
        End Try
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedChangesAsksFirst()
        Dim file = TempFile()
        Dim d = NewDesigner()
        Try
            d.AddPartTube.PerformClick()
            ' Cancel to the unsaved-changes question keeps the designer open.
            Dim cancel As New DialogAnswer(d, DialogResult.Cancel)
            d.Close()
            Assert.True(cancel.answered)
            Assert.True(d.Visible)

            d.PartsFileName.Text = file
            ' Yes saves to the file name first and then closes. The saved file holds a Tube
            ' element.
            Dim yes As New DialogAnswer(d, DialogResult.Yes)
            d.Close()
            Assert.True(yes.answered)
            Assert.False(d.Visible)
            Assert.Contains("<Tube>", IO.File.ReadAllText(file))
        Finally
            Discard(d)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub LoadVehicleFileBuildsTheAirplaneFromTheParts()
        Dim file = TempFile()
        Dim d = NewDesigner()
        Try
            d.AddPartWing.PerformClick()
            d.AddPartHorizontalStabilizer.PerformClick()
            d.AddPartVerticalStabilizer.PerformClick()
            d.AddPartPropulsion.PerformClick()
            d.AddPartFuselage.PerformClick()
            d.PartsFileName.Text = file
            d.PartsSave.PerformClick()

            Dim parts As New List(Of Parts.PartBase)
            ' LoadVehicleFile fills parts and returns the airplane built from them.
            Dim plane = Airplanes.LoadVehicleFile(file, parts)
            Assert.Equal(5, parts.Count)
            Assert.Equal(5, plane.mass.Count)
            ' The mass is in kg: the five parts' default weights add up to 0.81.
            Assert.Equal(0.45 + 0.1 + 0.06 + 0.12 + 0.08, plane.massAndInertia.mass, 6)
            Assert.IsType(Of airfoils.CLARK_Y)(plane.rightWing.profile)
            ' The wings are mirrored about the centre line, so left y is minus right y.
            Assert.Equal(-plane.rightWing.center.y, plane.leftWing.center.y)
            Assert.NotNull(plane.elevator)
            Assert.Equal(1, plane.rudders.Count)
            ' A new propulsion part carries the APC8x4E propeller, and a new wing the CLARK_Y
            ' profile.
            Assert.IsType(Of Propeller.APC8x4E)(plane.propulsions(0).propeller)
            ' Wings and ailerons, stabilizer and elevator, fin and rudder, motor body, fuselage.
            Assert.Equal(10, plane.airShapes.Count)
            ' With mass spread across the span, the roll inertia must be positive.
            Assert.True(plane.massAndInertia.inertia.roll > 0)
        Finally
            Discard(d)
            IO.File.Delete(file)
        End Try
    End Sub

End Class
