Imports System.Reflection

' The OSD layout designer as MainForm puts it on its OSD Layout tab: New Designer on a shown form.
Public Class DesignerTests
    Implements IDisposable

    ''' <summary>
    ''' Holds every form that Shown makes, including the second designer one test builds, so Dispose
    ''' can close them all.
    ''' </summary>
    Private ReadOnly hosts As New List(Of Form)
    ''' <summary>
    ''' Built as the test class is constructed, and xUnit constructs the class once per test, so
    ''' each test starts from a newly made designer with its defaults.
    ''' </summary>
    Private ReadOnly d As Designer = Shown()

    ' Element visibility reads through the parents, so the designer stands on a shown form.
    Private Function Shown() As Designer
        Dim host As New Form With {.ClientSize = New Size(840, 500)}
        Dim des As New Designer
        host.Controls.Add(des)
        ' Show followed by DoEvents lets the form create its handles and finish layout before any
        ' test reads Visible or draws.
        host.Show()
        Application.DoEvents()
        hosts.Add(host)
        Return des
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        hosts.ForEach(Sub(h) h.Dispose())
    End Sub

    ' The mouse stands at the designer's point x, y; the event carries it as Mono delivers a click on
    ' a disabled element: inside the element (Altitude, the one the test clicks).
    Private Sub Mouse(what As String, b As MouseButtons, x As Integer, y As Integer)
        ' The screen cursor goes to the same point the event carries, so the designer finds one
        ' position whether it reads the event or the cursor.
        Cursor.Position = d.PointToScreen(New Point(x, y))
        ' Event coordinates are relative to XYALT's corner: a press at 210, 110 with Altitude at
        ' 200, 100 arrives as 10, 10.
        Dim inside As New MouseEventArgs(b, 1, x - d.XYALT.Left, y - d.XYALT.Top, 0)
        ' The handler is looked up on Control, but Invoke dispatches to the designer's override,
        ' so its own mouse handling runs as for a real event.
        GetType(Control).GetMethod("On" & what, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, New Object() {inside})
    End Sub

    Private Sub Key(k As Keys)
        ' &H100 is WM_KEYDOWN, sent to the designer's window; both parameters stay zero because
        ' the key itself goes as the second argument.
        Dim msg As Message = Message.Create(d.Handle, &H100, IntPtr.Zero, IntPtr.Zero)
        ' Looked up on the runtime type so the designer's own ProcessCmdKey handles the arrow
        ' keys.
        d.GetType().GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d, New Object() {msg, k})
    End Sub

    Private Shared Sub Template(des As Designer, file As String)
        Dim doc As New XmlDocument
        ' Reads a template embedded in the program's assembly, named by the assembly prefix
        ' followed by the file name.
        doc.Load(GetType(Designer).Assembly.GetManifestResourceStream("FPV_manager." & file))
        des.ParseXML(doc)
    End Sub

    Private Function Picture() As Bitmap
        Dim b As New Bitmap(d.Width, d.Height)
        ' Draws the whole designer and its children into a bitmap of its own size; the grid test
        ' reads pixels from it.
        d.DrawToBitmap(b, New Rectangle(0, 0, d.Width, d.Height))
        Return b
    End Function

    ' Job 1: click selects, dragging and arrow keys move, ticking a box selects.
    <Fact>
    Public Sub ClickDragAndArrowsMoveTheSelectedElement()
        Dim alt As OSDControl = d.XYALT
        alt.Left = 200 : alt.Top = 100
        ' Presses ten pixels right of and below Altitude's corner, which selects it.
        Mouse("MouseDown", MouseButtons.Left, 210, 110)
        Assert.True(alt.Selected)
        Assert.Equal("Altitude  properties", d.GroupProp.Text)
        Dim b As New Bitmap(alt.Width, alt.Height)                ' disabled, it paints its sample and frame
        alt.DrawToBitmap(b, New Rectangle(0, 0, alt.Width, alt.Height))
        ' One red pixel somewhere in the left column and one black pixel on the middle row show
        ' that the frame and the sample are drawn.
        Assert.Contains(Enumerable.Range(0, alt.Height), Function(y) b.GetPixel(0, y).ToArgb() = Color.Red.ToArgb())
        Assert.Contains(Enumerable.Range(0, alt.Width), Function(x) b.GetPixel(x, alt.Height \ 2).ToArgb() = Color.Black.ToArgb())
        ' The drag follows the mouse from the press point: 40 right and 20 down takes Altitude
        ' from 200, 100 to 240, 120.
        Mouse("MouseMove", MouseButtons.Left, 250, 130)
        Assert.Equal(New Point(240, 120), alt.Location)
        ' At x 2000 the element would pass the edge, so its left is held at 576 minus its width
        ' and its right edge sits on the 576-pixel border.
        Mouse("MouseMove", MouseButtons.Left, 2000, 130)      ' kept inside the screen
        Assert.Equal(576 - alt.Width, alt.Left)
        Mouse("MouseUp", MouseButtons.Left, 2000, 130)
        Mouse("MouseMove", MouseButtons.Left, 100, 300)       ' no drag after MouseUp
        Assert.Equal(576 - alt.Width, alt.Left)
        ' From 200, 120 each arrow moves two pixels: Right then Down gives 202, 122.
        alt.Left = 200
        Key(Keys.Right) : Key(Keys.Down)
        Assert.Equal(New Point(202, 122), alt.Location)
        ' Unticked first so that ticking raises a change even if the box was already ticked; that
        ' change selects Speed and clears Altitude's selection.
        d.CBSPEED.Checked = False
        d.CBSPEED.Checked = True
        Assert.True(d.XYSPEED.Selected)
        Assert.False(alt.Selected)
    End Sub

    ' Job 2: show and hide, flags, lists; the property box follows the selection.
    <Fact>
    Public Sub TheBoxesShowHideAndEditTheSelectedElement()
        d.CBALT.Checked = False
        Assert.False(d.XYALT.Visible)
        ' The untick and tick pair selects Center, so the flag boxes below take its names.
        d.CBCENTER.Checked = False
        d.CBCENTER.Checked = True
        Assert.True(d.XYCENTER.Visible)
        ' The flag boxes are relabelled for the selected element, and a slot the element leaves
        ' unused reads "--".
        Assert.Equal("Horizon", d.CheckBox0.Text)
        Assert.Equal("Wind speed", d.CheckBox11.Text)
        Assert.Equal("--", d.CheckBox10.Text)
        ' CheckBox2 sets bit 4 of Aux1 and CheckBox11 sets bit 32 of Aux2; each check masks only
        ' that bit, so other flags may already be set.
        d.CheckBox2.Checked = True
        d.CheckBox11.Checked = True
        Assert.Equal(4, d.XYCENTER.Aux1 And 4)
        Assert.Equal(32, d.XYCENTER.Aux2 And 32)
        ' Center's first list names place L0, so its drop-down shows while CheckBox0, which stands
        ' in that place, hides.
        Assert.True(d.CBList1.Visible)
        Assert.False(d.CheckBox0.Visible)                    ' list 1 stands at L0
        ' "Airplane (Russian)" is entry 3 of list 1. Its number goes to List1Idx and, because the
        ' list's word is A0, into the three low bits of listA.
        d.CBList1.SelectedItem = "Airplane (Russian)"
        Assert.Equal(3, d.XYCENTER.List1Idx)
        Assert.Equal(3UI, d.listA And 7UI)
        ' Selecting Timer rebuilds the panel: the flag is clear and there is no list at L0, so
        ' CheckBox0 shows again.
        d.CBTIMER.Checked = False
        d.CBTIMER.Checked = True
        Assert.Equal("Timer  properties", d.GroupProp.Text)
        Assert.False(d.CheckBox2.Checked)
        Assert.False(d.CBList1.Visible)
        Assert.True(d.CheckBox0.Visible)
    End Sub

    ' Job 3: the RC-monitor slots through RCMonitor: OK sets, Remove clears.
    <Fact>
    Public Sub MonitorButtonsSetAndClearSlotsThroughTheDialog()
        d.CBMONIT.Checked = True
        Assert.True(d.MonPanel.Visible)
        ' Declared before the handler so the tick closes over the variable; reassigning it later
        ' changes what the second dialog receives.
        Dim answer As Action(Of RCMonitor) = Nothing
        ' A Windows Forms timer ticks on this thread inside the modal dialog's message loop, so it
        ' can fill in and close the dialog while PerformClick waits.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As RCMonitor = Application.OpenForms.OfType(Of RCMonitor)().FirstOrDefault()
                               ' The timer stops before it answers, so each Start answers one
                               ' dialog only.
                               If dlg IsNot Nothing AndAlso dlg.Visible Then t.Stop() : answer(dlg)
                           End Sub
        answer = Sub(dlg)
                     dlg.MnName.Text = "GEAR"
                     dlg.MnAction.SelectedIndex = 3
                     dlg.CBChannel.SelectedIndex = 5
                     dlg.ChkReverse.Checked = True
                     ' OK hands the values back: action 3, channel 5, and the reverse tick, which
                     ' the slot's flags carry as 32.
                     dlg.OK_Button.PerformClick()
                 End Sub
        t.Start()
        ' Opens the dialog for slot 3 and returns only after the timer has closed it.
        d.Monitor3.PerformClick()
        Assert.Equal("GEAR", d.MnName(3))
        Assert.Equal(3, d.MnAction(3))
        Assert.Equal(5, d.MnChanRC(3))
        Assert.Equal(32, d.MnFlag(3))
        Assert.Equal("GEAR", d.CheckBox3.Text)
        ' With the monitor selected, ticking CheckBox3 shows slot 3 on the element, and its
        ' outline begins with the slot's name.
        d.CheckBox3.Checked = True                           ' shows slot 3 on the element
        Assert.Equal("GEAR ^", d.XYMONIT.Outline)
        Dim seen As String = Nothing
        ' The dialog opens with the slot's stored name, which is captured before Remove clears the
        ' slot.
        answer = Sub(dlg)
                     seen = dlg.MnName.Text
                     dlg.BtnRemov.PerformClick()
                 End Sub
        t.Start()
        d.Monitor3.PerformClick()
        Assert.Equal("GEAR", seen)
        Assert.Equal("", d.MnName(3))
        ' A cleared slot goes back to value 1500, and its box reads "---".
        Assert.Equal(1500, d.MnValue(3))
        Assert.Equal("---", d.CheckBox3.Text)
        t.Dispose()
    End Sub

    ' Job 4: save and open again; every element comes back.
    <Fact>
    Public Sub SavedLayoutOpensAgainWithEveryElement()
        ' Starts from a template, then changes one thing of each kind: a hidden element, a flag, a
        ' list choice, a monitor slot, a position and the name.
        Template(d, "F16.xml")
        d.CBTIMER.Checked = False
        d.CBCENTER.Checked = False
        d.CBCENTER.Checked = True
        ' With Center selected, CheckBox4 sets bit 16 of its Aux1, and this list choice sets
        ' List2Idx to 4.
        d.CheckBox4.Checked = True
        d.CBList2.SelectedItem = "Center mark: o"
        ' Ticking the monitor selects it, so CheckBox1 then sets its Aux1 to 2, which shows slot
        ' 1.
        d.CBMONIT.Checked = True
        d.CheckBox1.Checked = True
        d.MnName(1) = "FLAP" : d.MnValue(1) = 1200
        d.XYALT.Left = 300 : d.XYALT.Top = 60
        d.layoutName = "mine"
        ' GetTempFileName creates both files empty, and SaveFile writes over them.
        Dim first As String = Path.GetTempFileName(), second As String = Path.GetTempFileName()
        d.SaveFile(first)
        ' A second designer on its own form, so nothing that is read back can come from the first
        ' one's state.
        Dim other As Designer = Shown()
        other.OpenFile(first)
        Assert.False(other.XYTIMER.Visible)
        Assert.True(other.XYMONIT.Visible)
        Assert.Equal(16, other.XYCENTER.Aux1 And 16)
        Assert.Equal(4, other.XYCENTER.List2Idx)
        Assert.Equal(2, other.XYMONIT.Aux1)
        Assert.Equal("FLAP", other.MnName(1))
        Assert.Equal("FLAP 1750", other.XYMONIT.Outline)
        Assert.Equal(New Point(300, 60), other.XYALT.Location)
        Assert.Equal("mine", other.layoutName)
        other.SaveFile(second)
        ' The reopened layout must save to the same text, so loading keeps every value the file
        ' holds.
        Assert.Equal(File.ReadAllText(first), File.ReadAllText(second))
        File.Delete(first) : File.Delete(second)
    End Sub

    ' Job 5: each template the Template menu names, as FromAssembly finds it: "<entry assembly
    ' name>.<file>" with the program (FPV_manager) as the entry assembly, handed to ParseXML.
    <Theory>
    <InlineData("F16.xml", "F16", "CENTER SPEEDH ALTH SCALEL SCALER COMPASS")>
    <InlineData("F16Small.xml", "F16 small", "CENTER SPEEDH ALTH SCALEL SCALER COMPASS")>
    <InlineData("M644.xml", "M644", "ALT SPEED GPSLAT GPSLON VPWR")>
    <InlineData("Invert.xml", "Invert", "CENTER SPEEDH ALTH COMPASS")>
    <InlineData("Compass.xml", "Compass", "CENTER COMPASS BACK")>
    <InlineData("ILS.xml", "ILS", "CENTER COMPASS SPEEDH ALTH VARIOG")>
    <InlineData("Empty.xml", "Empty", "")>
    Public Sub EachTemplateLoads(file As String, name As String, shown As String)
        Template(d, file)
        Assert.Equal(name, d.layoutName)
        ' Names of the visible elements without their two-letter prefix, so XYCENTER counts as
        ' CENTER.
        Dim visible = d.Controls.OfType(Of OSDControl)().Where(Function(o) o.Visible).Select(Function(o) Mid(o.Name, 3)).ToList()
        ' Each listed element must be visible, and others may be too, except where the checks
        ' below say otherwise.
        For Each n In shown.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Contains(n, visible)
        Next
        If shown = "" Then Assert.Empty(visible)
        If name = "M644" Then Assert.DoesNotContain("CENTER", visible)
        ' Flag bits that particular templates set.
        If name = "F16 small" Then Assert.Equal(8, d.XYSPEEDH.Aux2 And 8)
        If name = "Invert" Then Assert.Equal(3, d.XYCOMPASS.Aux2 And 3)
        If name = "Compass" Then Assert.Equal(4, d.XYCENTER.Aux1 And 4)
        If name = "ILS" Then Assert.Equal(16, d.XYCENTER.Aux1 And 16)
    End Sub

    ' Job 6: the grid toggle draws the grid (a line every 20 pixels).
    <Fact>
    Public Sub GridToggleDrawsTheGrid()
        ' Counts LightCyan pixels down column 300, a multiple of 20 and so on a vertical grid
        ' line, over the designer's 500 rows.
        Dim cyan As Func(Of Integer) = Function()
                                           Dim b As Bitmap = Picture()
                                           Return Enumerable.Range(0, 500).Count(Function(y) b.GetPixel(300, y).ToArgb() = Color.LightCyan.ToArgb())
                                       End Function
        Assert.Equal(0, cyan())
        d.grid = True
        ' More than 400 rather than all 500, which leaves room for elements drawn over the line.
        Assert.True(cyan() > 400)
    End Sub

    ' Rules: GetNext gives display units (399 x 250 for 576 x 500 pixels) from the anchor xyAlign
    ' names, a hidden element's x raised by 500; StoreCtrl takes such an element back.
    <Fact>
    Public Sub GetNextAndStoreCtrlScaleAndFlagHidden()
        d.XYCENTER.Left = 128 : d.XYCENTER.Top = 90         ' 320 x 319, anchored at its centre
        d.CBCENTER.Checked = False
        ' Restart returns the element walk to its start. Each GetNext then fills xy_name, xy_id,
        ' xy_x and xy_y for one element and returns False after the last.
        d.Restart()
        Do While d.GetNext() AndAlso d.xy_name <> "XYCENTER"
        Loop
        Assert.Equal(48, d.xy_id)
        Assert.Equal(200 + 500, d.xy_x)                      ' (128 + 160) * 399 / 576 = 199.5
        Assert.Equal(125, d.xy_y)                            ' (90 + 159.5) * 250 / 500
        ' An x under 500 marks the element as shown, so StoreCtrl makes it visible and ticks its
        ' box.
        d.xy_x = 250 : d.xy_y = 150
        d.StoreCtrl()
        Assert.True(d.XYCENTER.Visible)
        Assert.True(d.CBCENTER.Checked)
        Assert.Equal(New Point(361 - 160, 140), d.XYCENTER.Location)   ' 250 * 576 / 399 = 360.9, 300 - 159.5
        ' xy_osd picks the element directly; x 899 is 399 plus 500, so Altitude is hidden. 399 *
        ' 576 / 399 = 576 and 250 * 500 / 250 = 500, and because Location equals these, Altitude
        ' is anchored at its corner.
        d.xy_osd = d.XYALT : d.xy_x = 399 + 500 : d.xy_y = 250 : d.xy_aux1 = 1 : d.xy_aux2 = 6
        d.StoreCtrl()
        Assert.False(d.XYALT.Visible)
        Assert.False(d.CBALT.Checked)
        Assert.Equal(New Point(576, 500), d.XYALT.Location)
        Assert.Equal(6, d.XYALT.Aux2)
    End Sub

    ' Rules: list strings "A0;L0;1;text;2;text;" (word, field, place, then numbered entries).
    <Fact>
    Public Sub ListStringsParse()
        Dim l As String = d.XYCENTER.List1
        Assert.Equal("Airplane (Russian)", d.ListText(l, 3))
        ' An entry number that is absent from the string gives empty text.
        Assert.Equal("", d.ListText(l, 4))
        Assert.Equal("", d.ListText("A0;L0;12;x;", 1))       ' two-digit number: parsing stops
        ' ListNr is the reverse lookup from text to number, and gives 0 when no entry matches.
        Assert.Equal(2, d.ListNr(l, "Horizon (Western)"))
        Assert.Equal(0, d.ListNr(l, "nothing"))
        ' listB holds 5 in bits 3 to 5, the field that word B1 reads; listA starts empty.
        d.listA = 0 : d.listB = 5UI << 3
        d.CBList2.Items.Clear() : d.CBList2.Items.Add("Center mark: -w-") : d.CBList2.SelectedIndex = 0
        ' "-w-" is entry 3 of Center's second list, whose word is A1; the number is returned and
        ' stored in listA's bits 3 to 5 as 3 << 3 = 24.
        Assert.Equal(3, d.StoreListSel(d.CBList2, d.XYCENTER.List2))  ' A1: bits 3-5 of listA
        Assert.Equal(3UI << 3, d.listA)
        Assert.Equal(3, CInt(d.GetIdxFromList(d.XYCENTER.List2)))
        Assert.Equal(5, CInt(d.GetIdxFromList("B1;R0;1;ab;")))
        Assert.Equal(0, CInt(d.GetIdxFromList("")))
        ' FillList adds the texts in order and selects the entry whose number matches listB's bits
        ' 3 to 5, here 5 and so "fifty". It puts the drop-down at R3, CheckBox9's place, and hides
        ' that box.
        d.FillList(d.CBList2, "B1;R3;3;thirty;5;fifty;")
        Assert.Equal(New Object() {"thirty", "fifty"}, d.CBList2.Items.Cast(Of Object)().ToArray())
        Assert.Equal("fifty", d.CBList2.SelectedItem)
        Assert.Equal(d.CheckBox9.Left, d.CBList2.Left)
        Assert.False(d.CheckBox9.Visible)
    End Sub

    ' Rules: a centring mask of -1 always centres; another centres while it shares a bit with Aux2.
    <Fact>
    Public Sub CentringMasksHoldElementsOnTheCentre()
        ' Center sits centred on the 576 x 500 screen, whose middle is 288, 250.
        Assert.Equal(New Point(288 - 160, 250 - 160), d.XYCENTER.Location)
        Assert.Equal(250 - 14, d.XYSPEEDH.Top)               ' mask 2, Aux2 2
        d.CBSPEEDH.Checked = False
        d.CBSPEEDH.Checked = True
        ' Down leaves Speed where it is while its mask shares a bit with Aux2.
        Key(Keys.Down)
        Assert.Equal(250 - 14, d.XYSPEEDH.Top)
        ' Clearing that flag removes the shared bit, so the next Down moves Speed two pixels.
        d.CheckBox7.Checked = False                          ' "Center vertically" off
        Key(Keys.Down)
        Assert.Equal(250 - 14 + 2, d.XYSPEEDH.Top)
        d.CBCENTER.Checked = False
        d.CBCENTER.Checked = True
        ' Center's mask is -1, so Left leaves it at 128, 90.
        Key(Keys.Left)
        Assert.Equal(New Point(128, 90), d.XYCENTER.Location)
    End Sub
End Class

' Job 7: the layout goes to an OSD slot and comes back from the stand-in OSD.
<Collection("Devices")>
Public Class DesignerSlotTests
    <Fact>
    Public Sub LayoutWrittenToASlotReadsBack()
        ' Clears the device state that DeviceLayerTests also uses; the shared Devices collection
        ' keeps xUnit from running the two classes at once.
        SimDevice.Reset()
        ' The shared Connect does not record the device, so it is closed at the end of this test.
        Dim osd As HID_connector = DeviceLayerTests.Connect("OSD", HID_connector.PRODUCT_ID_OSD)
        Using host As New Form With {.ClientSize = New Size(840, 500)}
            Dim d As New Designer
            host.Controls.Add(d) : host.Show() : Application.DoEvents()
            d.XYALT.Left = 300 : d.XYALT.Top = 60 : d.XYALT.Aux1 = 1
            d.CBTIMER.Checked = False
            ' Slot 2 gets the layout with Altitude at 300, 60, Aux1 1 and Timer hidden.
            Assert.True(d.WriteSlot(osd, 2))
            ' These values change after the write, so only reading slot 2 back can restore them.
            d.XYALT.Left = 10 : d.XYALT.Aux1 = 0
            d.CBTIMER.Checked = True
            Assert.True(d.ReadSlot(osd, 3))                  ' an empty slot changes nothing
            Assert.Equal(10, d.XYALT.Left)
            Assert.True(d.ReadSlot(osd, 2))
            Assert.Equal(New Point(300, 60), d.XYALT.Location)
            Assert.Equal(1, d.XYALT.Aux1)
            Assert.False(d.XYTIMER.Visible)
            Assert.False(d.CBTIMER.Checked)
        End Using
        osd.CloseCommunications()
    End Sub
End Class
