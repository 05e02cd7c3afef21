' A Windows Forms editor for a vehicle built from parts, saved as XML vehicle files. The form owns
' the part list, hands the same list object to PartView for drawing, and mirrors it item for item
' in PartListBox. Selecting a part fills the property page by reflection. Any edit sets `changed`,
' recomputes the centre of gravity and wing load, and redraws. Open, New and Close first go
' through AskSaveChanges. Mouse drags pan or rotate this form's own offsets, axes and matrix,
' while the menu views and the zoom buttons act on PartView.
Imports System.Xml
Public Class PartDesigner
    ''' <summary>
    ''' The mouse wheel multiplies or divides this by 1.1 and keeps it between 0.1 and 3.
    ''' </summary>
    Dim zoom = 0.3
    Dim offsx = 0
    Dim offsy = 0
    ''' <summary>
    ''' Holds the MouseButtons value pressed on PartView, or 0 when no button is down; MouseMove
    ''' compares it with Left and Right to choose between panning and rotating.
    ''' </summary>
    Dim mouse_down = 0
    Dim mouse_x As Integer
    Dim mouse_y As Integer
    ''' <summary>
    ''' SetRotations rebuilds the matrix and the axis vectors from angles, and a right-button drag
    ''' then rotates all of them further by the same increments, so they describe one orientation.
    ''' </summary>
    Dim matrix As New Matrix4x4
    Dim x_axis As Coordinates4Def
    Dim y_axis As Coordinates4Def
    Dim z_axis As Coordinates4Def
    Dim w_axis As Coordinates4Def
    ''' <summary>
    ''' Set by edits, adds and deletes, and cleared by open, save and new; AskSaveChanges reads it
    ''' before the design may be dropped.
    ''' </summary>
    Public changed As Boolean = False
    ''' <summary>
    ''' PartView receives this same instance in New, and it is only ever cleared or changed in
    ''' place, never replaced, so the view always sees the current parts. Its order matches the
    ''' PartListBox items.
    ''' </summary>
    Dim partlist As New List(Of PartBase)
    ''' <summary>
    ''' Replaced on each RecalcCG; RecalcWingLoad reads its mass.
    ''' </summary>
    Dim massCenter As New AirplaneData.MassPointDef("")
    ''' <summary>
    ''' The part whose controls are on the property page; BindControls compares against it so that
    ''' re-selecting the same part does not rebuild the page.
    ''' </summary>
    Dim currentPart As PartBase = Nothing
    Private Const alphaTrans = 128
    ''' <summary>
    ''' 128 while Transparent is checked and 255 when it is not; the value is copied to
    ''' PartView.alpha.
    ''' </summary>
    Dim alpha As Byte = alphaTrans

    Sub ResetTransform()
        ' Resets only this form's zoom, pan and rotation; PartView keeps its own settings.
        zoom = 0.3
        offsx = 0
        offsy = 0
        SetRotations(0, 0, 0)
    End Sub

    Private Sub PartDesigner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ViewAxis.Checked = True
        ViewCOG.Checked = True
    End Sub

    Public Sub New()
        InitializeComponent()
        ResetTransform()
        ' PartView draws from the form's list object itself, so parts added or removed later need
        ' only an Invalidate to show up.
        PartView.partlist = partlist
    End Sub

    Sub SetRotations(pitch As Double, roll As Double, yaw As Double)
        ' The matrix is rotated pitch about Y first, then roll about X, then yaw about Z. The axis
        ' vectors below start again as unit vectors and are turned by the same three angles, so
        ' calling this replaces the orientation rather than adding to it.
        matrix.Init()
        matrix.RotateOY(AxisTransforms.Deg2Rad(pitch))
        matrix.RotateOX(AxisTransforms.Deg2Rad(roll))
        matrix.RotateOZ(AxisTransforms.Deg2Rad(yaw))
        x_axis = New Coordinates4Def(1, 0, 0, 0)
        y_axis = New Coordinates4Def(0, 1, 0, 0)
        z_axis = New Coordinates4Def(0, 0, 1, 0)
        w_axis = New Coordinates4Def(0, 0, 0, 1)
        AxisTransforms.RotateXYZByAngles(x_axis.x, x_axis.y, x_axis.z, AxisTransforms.Deg2Rad(pitch), AxisTransforms.Deg2Rad(roll), AxisTransforms.Deg2Rad(yaw))
        AxisTransforms.RotateXYZByAngles(y_axis.x, y_axis.y, y_axis.z, AxisTransforms.Deg2Rad(pitch), AxisTransforms.Deg2Rad(roll), AxisTransforms.Deg2Rad(yaw))
        AxisTransforms.RotateXYZByAngles(z_axis.x, z_axis.y, z_axis.z, AxisTransforms.Deg2Rad(pitch), AxisTransforms.Deg2Rad(roll), AxisTransforms.Deg2Rad(yaw))
    End Sub

    Private Sub TextChangedHandler(Sender As Object, e As EventArgs)
        ' Setting DisplayMember to a value and back makes the list box redraw its item texts, so a
        ' renamed part shows its new name at once. The selection is saved first and put back
        ' afterwards so the same part stays selected.
        Dim t As Object = PartListBox.SelectedItem
        PartListBox.DisplayMember = "Name"
        PartListBox.DisplayMember = ""
        PartListBox.SelectedItem = t
        changed = True
    End Sub

    Private Sub ValueChangedHandler(Sender As Object, e As EventArgs)
        ' The centre of gravity is recomputed on every value change because any number, choice or
        ' check box may alter mass or position. Text edits in TextChangedHandler do not do this.
        RecalcCG()
        Dim thispart As PartBase = CType(PartListBox.SelectedItem, PartBase)
        If thispart.partType = "Wings" Then
        End If
        PartView.Invalidate()
        changed = True
    End Sub

    Private Sub ButtonClickHandler(Sender As Object, e As EventArgs)
        Dim thispart As PartBase = CType(PartListBox.SelectedItem, PartBase)
        ' The part's OnClick decides whether the button actually changed anything; the design is
        ' marked and redrawn only when it returns True.
        If thispart.OnClick(Sender) Then
            changed = True
            PartView.Invalidate()
        End If
    End Sub

    Private Sub BindControls(Part As PartBase)
        If Part Is currentPart Then
            Return
        End If
        currentPart = Part
        PartView.selectedPart = Part
        ' The page is cleared even when Part is Nothing, so deselecting leaves it empty.
        PropertyPage.Controls.Clear()
        If Part Is Nothing Then
            Return
        End If
        ' Rows start 12 pixels from the top and are 22 pixels apart, for example 12, 34, 56, in
        ' the order reflection returns the properties.
        Dim startY As Integer = 12
        ' add all properties
        For Each p As System.Reflection.PropertyInfo In Part.GetType().GetProperties()
            If p.CanRead Then
                Dim obj As Object = p.GetValue(Part)
                If Not obj Is Nothing Then
                    ' This call is late bound: every readable property of a part that has a
                    ' non-null value must provide AddControls with this signature, or the call
                    ' fails at run time. Properties that hold Nothing get no row.
                    obj.AddControls(PropertyPage.Controls, 10, startY, 105)
                    startY = startY + 22
                End If
            End If
        Next
        ' add items (gear box)
        For Each i As PartBase In Part.items
            For Each p As System.Reflection.PropertyInfo In i.GetType().GetProperties()
                If p.CanRead Then
                    Dim obj As Object = p.GetValue(i)
                    If Not obj Is Nothing Then
                        obj.AddControls(PropertyPage.Controls, 10, startY, 105)
                        startY = startY + 22
                    End If
                End If
            Next
        Next
        ' connect handlers
        For Each obj As Object In PropertyPage.Controls
            ' Handlers are attached only after every control exists, so filling the controls does
            ' not fire them. Matching uses the exact runtime type name, so a control of a derived
            ' type gets no handler, and only top-level controls of the page are scanned.
            Select Case obj.GetType().Name
                Case "TextBox"
                    AddHandler CType(obj, TextBox).TextChanged, AddressOf TextChangedHandler
                Case "ComboBox"
                    AddHandler CType(obj, ComboBox).SelectedIndexChanged, AddressOf ValueChangedHandler
                Case "CheckBox"
                    AddHandler CType(obj, CheckBox).CheckedChanged, AddressOf ValueChangedHandler
                Case "NumericUpDown"
                    AddHandler CType(obj, NumericUpDown).ValueChanged, AddressOf ValueChangedHandler
                Case "Button"
                    AddHandler CType(obj, Button).Click, AddressOf ButtonClickHandler
                Case Else
            End Select
        Next
    End Sub

    Private Sub ZoomIn_Click(sender As Object, e As EventArgs) Handles ZoomIn.Click
        ' Each click changes PartView's zoom by a factor of 1.4, for example 0.3 to 0.42 to 0.588,
        ' and it is kept between 0.1 and 3.
        PartView.zoom *= 1.4
        If PartView.zoom > 3 Then PartView.zoom = 3
        PartView.Invalidate()
    End Sub

    Private Sub ZoomOut_Click(sender As Object, e As EventArgs) Handles ZoomOut.Click
        PartView.zoom /= 1.4
        If PartView.zoom < 0.1 Then PartView.zoom = 0.1
        PartView.Invalidate()
    End Sub

    Private Sub AddPart(part As PartBase)
        ' The part is appended to both partlist and the list box, which keeps their indices
        ' matched. Setting SelectedIndex already raises SelectedIndexChanged; the explicit
        ' SelectPart call that follows then finds the part already bound and returns.
        partlist.Add(part)
        RecalcCG()
        Dim idx = PartListBox.Items.Add(part)
        PartListBox.SelectedIndex = idx
        SelectPart(idx)
        PartView.Invalidate()
        changed = True
    End Sub

    Public Sub SelectPart(idx As Integer)
        ' A negative index means "use whatever the list box has selected"; if that is also
        ' negative, the property page is emptied.
        If idx < 0 Then
            idx = PartListBox.SelectedIndex
        End If
        If idx < 0 Then
            BindControls(Nothing)
            Return
        End If
        Dim o = PartListBox.Items(idx)
        ' TryCast gives Nothing for an item that is not a PartBase, which also empties the page.
        Dim part = TryCast(o, PartBase)
        BindControls(part)
    End Sub

    Private Sub PartView_Paint(sender As Object, e As PaintEventArgs) Handles PartView.Paint

    End Sub

    Private Sub AddPartCamera_Click(sender As Object, e As EventArgs) Handles AddPartCamera.Click
        AddPart(New Part_Camera)
    End Sub

    Private Sub AddPartTube_Click(sender As Object, e As EventArgs) Handles AddPartTube.Click
        AddPart(New Part_Tube)
    End Sub
    Private Sub AddPartCone_Click(sender As Object, e As EventArgs) Handles AddPartCone.Click
        AddPart(New Part_Cone)
    End Sub

    Private Sub AddPartWing_Click(sender As Object, e As EventArgs) Handles AddPartWing.Click
        AddPart(New Part_Wing)
    End Sub

    Private Sub AddPartHorizontalStabilizer_Click(sender As Object, e As EventArgs) Handles AddPartHorizontalStabilizer.Click
        AddPart(New Part_HStab)
    End Sub
    Private Sub AddPartVerticalStabilizer_Click(sender As Object, e As EventArgs) Handles AddPartVerticalStabilizer.Click
        AddPart(New Part_VStab)
    End Sub

    Private Sub AddPartVtail_Click(sender As Object, e As EventArgs) Handles AddPartVtail.Click
        AddPart(New Part_V_Tail)
    End Sub

    Private Sub AddPartFuselage_Click(sender As Object, e As EventArgs) Handles AddPartFuselage.Click
        AddPart(New Part_Fuselage)
    End Sub

    Private Sub AddPartSleeve_Click(sender As Object, e As EventArgs) Handles AddPartSleeve.Click
        AddPart(New Part_Sleeve)
    End Sub
    Private Sub AddPartPropulsion_Click(sender As Object, e As EventArgs) Handles AddPartPropulsion.Click
        AddPart(New Part_propulsion)
    End Sub
    Private Sub AddPartBox_Click(sender As Object, e As EventArgs) Handles AddPartBox.Click
        AddPart(New Part_Box)
    End Sub
    Private Sub AddPartEllipsoid_Click(sender As Object, e As EventArgs) Handles AddPartEllipsoid.Click
        AddPart(New Part_Ellipsoid)
    End Sub

    Private Sub PartListBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PartListBox.SelectedIndexChanged
        SelectPart(-1)
        PartView.Invalidate()
    End Sub
    Public Function AskSaveChanges() As Boolean
        ' Returns False only for Cancel, which tells the caller to stop; No discards the changes,
        ' and Yes saves through the normal Save path, which may ask for a file name.
        If changed Then
            Dim response = MessageBox.Show("Save design?", "Design not saved!", MessageBoxButtons.YesNoCancel)
            If response = DialogResult.Cancel Then
                Return False
            End If
            If response = DialogResult.Yes Then
                PartsSave_Click(Nothing, Nothing)
                Return True
            End If

        End If
        Return True
    End Function

    Private Sub PartsOpenXML_Click(sender As Object, e As EventArgs) Handles PartsOpenXML.Click
        If Not AskSaveChanges() Then
            Return
        End If
        Dim dialog As New OpenFileDialog
        dialog.Filter = "Vehicle files|*.vef"
        If dialog.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        OpenVehicle(dialog.FileName)
    End Sub

    Public Sub OpenVehicle(filename As String)
        ' A file that does not load leaves the design and its file name as they were.
        Dim doc As New XmlDocument()
        Try
            doc.Load(filename)
        Catch ex As Exception
            ' The simulator opens a designer with no vehicle file yet: that is no error.
            If filename <> "" Then MessageBox.Show(ex.Message, "Open vehicle")
            Return
        End Try
        ' The view and the lists are reset only after the XML has loaded, so a failed load keeps
        ' the current design.
        PartView.ResetTransform()
        PartsFileName.Text = filename
        PartListBox.Items.Clear()
        partlist.Clear()
        ' The loaded parts go into the same list object that PartView holds; the list box is then
        ' filled in the same order.
        Parts.LoadPartsFromXML(doc, partlist)
        RecalcCG()
        For Each part In partlist
            PartListBox.Items.Add(part)
        Next
        If PartListBox.Items.Count > 0 Then
            PartListBox.SelectedIndex = 0
            SelectPart(0)
        End If
        PartView.Invalidate()
        ' Cleared last, so the freshly opened design counts as saved even if a handler above
        ' marked it changed.
        changed = False
    End Sub

    Private Sub PartsSave_Click(sender As Object, e As EventArgs) Handles PartsSave.Click
        If PartsFileName.Text <> "" Then
            ' save changes
            Dim box = TryCast(Me.ActiveControl, NumericUpDown)
            If box IsNot Nothing Then
                ' Reading Value on a NumericUpDown commits text the user has typed but not yet
                ' confirmed. Writing it back makes any pending edit reach the part before the
                ' design is written.
                box.Value = box.Value
            End If
            Dim doc As New XmlDocument()
            Parts.SavePartsToXML(doc, partlist)
            ' The file is written under the name shown in PartsFileName.
            doc.Save(PartsFileName.Text)
            changed = False
        Else
            ' ask for filename
            PartsSaveAs_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub PartsSaveAs_Click(sender As Object, e As EventArgs) Handles PartsSaveAs.Click
        Dim dialog As New SaveFileDialog
        dialog.Filter = "Vehicle files|*.vef"
        If dialog.ShowDialog() <> DialogResult.OK Then
            Return
        End If
        Dim doc As New XmlDocument()
        Parts.SavePartsToXML(doc, partlist)
        doc.Save(dialog.FileName)
        ' The shown file name changes only after doc.Save has succeeded, because a failing Save
        ' throws before this line.
        PartsFileName.Text = dialog.FileName
        changed = False
    End Sub

    Private Sub PartDelete_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        ' Held as Object, so the arithmetic and comparison below are late bound.
        Dim idx As Object = PartListBox.SelectedIndex
        Dim obj As Object = PartListBox.SelectedItem
        If obj Is Nothing Then
            Return
        End If
        Dim part As PartBase = DirectCast(obj, PartBase)
        Dim answer = MessageBox.Show("Delete " + part.ToString + " ?", "Delete part", MessageBoxButtons.YesNo)
        If answer <> DialogResult.Yes Then
            Return
        End If
        ' The part is removed from partlist and from the list box together so their indices stay
        ' matched.
        partlist.Remove(part)
        RecalcCG()
        PartListBox.Items.Remove(part)
        ' When the last item was deleted, the selection moves back one. With three items, deleting
        ' index 2 leaves a count of 2, so idx becomes 1. Deleting the only item gives -1, which
        ' clears the selection and lets SelectPart empty the property page.
        If idx >= PartListBox.Items.Count Then
            idx -= 1
        End If
        PartListBox.SelectedIndex = idx
        SelectPart(idx)
        PartView.Invalidate()
        changed = True
    End Sub

    Private Sub PartNew_Click(sender As Object, e As EventArgs) Handles PartsNew.Click
        If Not AskSaveChanges() Then
            Return
        End If
        PartsFileName.Text = ""
        ' RecalcCG recomputes this again from the now empty list.
        massCenter = New AirplaneData.MassPointDef("")
        partlist.Clear()
        RecalcCG()
        PartListBox.Items.Clear()
        ' The list box is empty by now, so this finds no selection and unbinds the property page.
        SelectPart(-1)
        PartView.ResetTransform()
        PartView.Invalidate()
        changed = False
    End Sub

    Private Sub partView_MouseWheel(sender As Object, e As MouseEventArgs) Handles PartView.MouseWheel
        ' Any positive wheel delta zooms in by 1.1, and zero or negative zooms out, whatever the
        ' size of the delta.
        If e.Delta > 0 Then
            zoom *= 1.1
            If zoom > 3 Then zoom = 3
        Else
            zoom /= 1.1
            If zoom < 0.1 Then zoom = 0.1
        End If
        PartView.Invalidate()
    End Sub

    Private Sub PartView_Resize(sender As Object, e As EventArgs) Handles PartView.Resize
        PartView.Invalidate()
    End Sub

    Private Sub PartView_MouseDown(sender As Object, e As MouseEventArgs) Handles PartView.MouseDown
        ' Only the pressed button and the starting point are recorded here; MouseMove does the
        ' work.
        mouse_down = e.Button
        mouse_x = e.X
        mouse_y = e.Y
        If e.Button = MouseButtons.Left Then
        End If
        If e.Button = MouseButtons.Right Then
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 when |v| × 1.2 exceeds 1, that is |v| above about 0.83, and 0 otherwise. MouseMove
    ''' uses it to detect the outer band of the view.
    ''' </summary>
    Function abz(v As Double)
        v = Math.Abs(v * 1.2)
        If v > 1 Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' A dead zone of ±0.2 around zero; values outside it are moved 0.2 toward zero, so 0.5 gives
    ''' 0.3 and -0.9 gives -0.7.
    ''' </summary>
    Function tsh(v As Double)
        If v > 0.2 Then
            Return v - 0.2
        ElseIf v < -0.2 Then
            Return v + 0.2
        Else
            Return 0
        End If
    End Function

    Private Sub PartView_MouseMove(sender As Object, e As MouseEventArgs) Handles PartView.MouseMove
        If mouse_down = MouseButtons.Left Then
            Dim dx As Integer = e.X - mouse_x
            Dim dy As Integer = e.Y - mouse_y
            mouse_x = e.X
            mouse_y = e.Y
            ' With the left button, the pan offsets follow the pixel movement since the previous
            ' event.
            offsx += dx
            offsy += dy
            PartView.Invalidate()
        End If
        If mouse_down = MouseButtons.Right Then
            Dim dx As Integer = e.X - mouse_x
            Dim dy As Integer = e.Y - mouse_y
            mouse_x = e.X
            mouse_y = e.Y
            ' modx and mody place the pointer on a scale from -1 at the left or top edge to +1 at
            ' the right or bottom edge, measured at the new position.
            Dim modx = (mouse_x - PartView.Width / 2) * 2 / PartView.Width
            Dim mody = (mouse_y - PartView.Height / 2) * 2 / PartView.Height
            ' Each pixel of movement gives one degree. Horizontal motion pitches and vertical
            ' motion rolls, except in the outer bands where abz cuts them off. Near the edges,
            ' motion across the edge turns into yaw instead. For example, with a width of 400 and
            ' x = 380, modx is 0.9, so roll drops to 0 and a 10-pixel vertical drag yields
            ' tsh(0.9) × 10 = 7 degrees of yaw.
            Dim dPitch As Double = AxisTransforms.Deg2Rad(-dx * (1 - abz(mody)))
            Dim dRoll As Double = AxisTransforms.Deg2Rad(dy * (1 - abz(modx)))
            Dim dYaw As Double = AxisTransforms.Deg2Rad(dy * tsh(modx) - dx * tsh(mody))
            ' The same increments are applied to the three axes and to the matrix, so they keep
            ' the same orientation.
            AxisTransforms.RotateXYZByAngles(x_axis.x, x_axis.y, x_axis.z, dPitch, dRoll, dYaw)
            AxisTransforms.RotateXYZByAngles(y_axis.x, y_axis.y, y_axis.z, dPitch, dRoll, dYaw)
            AxisTransforms.RotateXYZByAngles(z_axis.x, z_axis.y, z_axis.z, dPitch, dRoll, dYaw)
            matrix.RotateOY(dPitch)
            matrix.RotateOX(dRoll)
            matrix.RotateOZ(dYaw)
            PartView.Invalidate()
        End If
    End Sub

    Private Sub PartView_MouseUp(sender As Object, e As MouseEventArgs) Handles PartView.MouseUp
        ' Clearing the button ends any pan or rotation until the next MouseDown.
        mouse_down = 0
        mouse_x = 0
        mouse_y = 0
    End Sub

    Private Sub MnuReset_Click(sender As Object, e As EventArgs) Handles MnuTopView.Click
        ' Top view: both PartView and this form return to zero rotation, and the pan is cleared;
        ' PartView's zoom is kept.
        PartView.SetRotations(0, 0, 0)
        SetRotations(0, 0, 0)
        offsx = 0
        offsy = 0
        PartView.Invalidate()
    End Sub

    Private Sub MnuFrontView_Click(sender As Object, e As EventArgs) Handles MnuFrontView.Click
        ' PartView and the form receive different angle sets for this view.
        PartView.SetRotations(90, 0, 90)
        SetRotations(90, -90, 0)
        offsx = 0
        offsy = 0
        PartView.Invalidate()
    End Sub

    Private Sub MnuRightView_Click(sender As Object, e As EventArgs) Handles MnuRightView.Click
        PartView.SetRotations(0, -90, 0)
        SetRotations(0, -90, 0)
        offsx = 0
        offsy = 0
        PartView.Invalidate()
    End Sub

    Private Sub PartDesigner_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the save question keeps the form open; Yes or No lets it close.
        If Not AskSaveChanges() Then
            e.Cancel = True
            Return
        End If
    End Sub

    Private Sub ViewOrto_Click(sender As Object, e As EventArgs) Handles ViewOrto.Click
        ViewOrto.Checked = Not ViewOrto.Checked
        PartView.viewOrto = ViewOrto.Checked
        PartView.Invalidate()
    End Sub

    Private Sub Transparent_Click(sender As Object, e As EventArgs) Handles Transparent.Click
        Transparent.Checked = Not Transparent.Checked
        ' IIf returns Object, so the result is converted back to Byte here.
        alpha = IIf(Transparent.Checked, alphaTrans, 255)
        PartView.alpha = alpha
        PartView.Invalidate()
    End Sub

    Private Sub ColorMnu_Click(sender As Object, e As EventArgs)
        ColorDialog1.ShowDialog()
    End Sub

    Private Sub ViewAxis_Click(sender As Object, e As EventArgs) Handles ViewAxis.Click
        ViewAxis.Checked = Not ViewAxis.Checked
        PartView.viewAxis = ViewAxis.Checked
        PartView.Invalidate()
    End Sub

    Private Sub ViewCOG_Click(sender As Object, e As EventArgs) Handles ViewCOG.Click
        ViewCOG.Checked = Not ViewCOG.Checked
        PartView.viewCOG = ViewCOG.Checked
        PartView.Invalidate()
    End Sub

    Private Sub ViewEdges_Click(sender As Object, e As EventArgs) Handles ViewEdges.Click
        ViewEdges.Checked = Not ViewEdges.Checked
        PartView.viewEdges = ViewEdges.Checked
        PartView.Invalidate()
    End Sub

    Private Sub RollToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RollToolStripMenuItem.Click
        ' The menu steps turn PartView's matrix by 10 degrees on top of its current orientation;
        ' this form's own axes and matrix are not changed.
        PartView.matrix.RotateOX(AxisTransforms.Deg2Rad(10))
        PartView.Invalidate()
    End Sub

    Private Sub RollToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RollToolStripMenuItem1.Click
        PartView.matrix.RotateOX(AxisTransforms.Deg2Rad(-10))
        PartView.Invalidate()
    End Sub

    Private Sub PitchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PitchToolStripMenuItem.Click
        PartView.matrix.RotateOY(AxisTransforms.Deg2Rad(10))
        PartView.Invalidate()
    End Sub

    Private Sub PitchToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PitchToolStripMenuItem1.Click
        PartView.matrix.RotateOY(AxisTransforms.Deg2Rad(-10))
        PartView.Invalidate()
    End Sub

    Private Sub YawToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YawToolStripMenuItem.Click
        PartView.matrix.RotateOZ(AxisTransforms.Deg2Rad(10))
        PartView.Invalidate()
    End Sub

    Private Sub YawToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles YawToolStripMenuItem1.Click
        PartView.matrix.RotateOZ(AxisTransforms.Deg2Rad(-10))
        PartView.Invalidate()
    End Sub

    Public Sub RecalcWingLoad()
        Dim topView As Double = 0
        ' The wing area of each part whose partType is "Wings" is its trapezoid area, span × (root
        ' chord + tip chord) / 2, using the values returned by GetMeters.
        For Each part In partlist.ToArray
            If part.partType = "Wings" Then
                Dim wing = CType(part, Part_Wing)
                Dim span = GetMeters(wing.span)
                Dim rc = GetMeters(wing.chordRoot)
                Dim ro = GetMeters(wing.chordTip)
                topView += span * (rc + ro) / 2
            End If
        Next
        ' When there is no wing area the label is emptied, which also avoids dividing by zero. For
        ' example, a span of 1.5 with chords of 0.3 and 0.2 gives 0.375, shown as "37.5dm2". A
        ' mass of 1500 then gives 0.01 × 1500 / 0.375 = 40, shown as "40g/dm2".
        If topView > 0 Then
            LbWingLoad.Text = "Wings area: " + (100 * topView).ToString("N1") + "dm2"
            LbWingLoad.Text = LbWingLoad.Text + "   load: "
            LbWingLoad.Text = LbWingLoad.Text + (0.01 * massCenter.mass / topView).ToString("N0") + "g/dm2"
        Else
            LbWingLoad.Text = ""
        End If
    End Sub

    Public Sub RecalcCG()
        ' CalcCG works on an array copy of the list. The centre is copied into PartView's existing
        ' centerOfGravity object rather than replacing it.
        massCenter = Parts.CalcCG(partlist.ToArray())
        PartView.centerOfGravity.CopyFrom(massCenter.center)
        LabelCGx.Text = "C.G. X: " + massCenter.center.x.ToString("N0")
        LabelCGy.Text = "C.G. Y: " + massCenter.center.y.ToString("N0")
        LabelCGz.Text = "C.G. Z: " + massCenter.center.z.ToString("N0")
        LabelMass.Text = "Mass: " + massCenter.mass.ToString("N0")
        ' Must run after massCenter has been replaced, because the wing load reads the new mass.
        RecalcWingLoad()
    End Sub

    Private Sub PartDesigner_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub
End Class
