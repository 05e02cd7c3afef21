' The Routes tab as MainForm creates it; each dialog is opened by Mission with ShowDialog and
' answered here through its own fields and buttons.
<Collection("Devices")>
Public Class MissionTests
    ''' <summary>
    ''' Holds an exception an answer threw on the timer, so Check can rethrow it on the test's own
    ''' path after ShowDialog returns. The field is never reset; xUnit's new instance for each test
    ''' keeps it from carrying over between tests.
    ''' </summary>
    Private failure As Exception

    ' Runs act on the open form of type T (and of the given type name) once it shows.
    Private Sub Answer(Of T As Form)(act As Action(Of T), Optional typeName As String = Nothing)
        ' Must be started before the ShowDialog call. ShowDialog blocks in a modal message loop,
        ' and this Windows Forms timer ticks inside that loop every 10 ms until the form appears.
        Dim tm As New Timer With {.Interval = 10}
        AddHandler tm.Tick, Sub()
                                ' typeName narrows the match by runtime type name, for forms such
                                ' as MessageBoxForm that are matched only as Form.
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) typeName Is Nothing OrElse x.GetType().Name = typeName)
                                If f Is Nothing Then Exit Sub
                                ' Stopped on the first match, so each Answer acts on one form
                                ' only.
                                tm.Stop()
                                Try
                                    act(f)
                                Catch ex As Exception
                                    ' An exception thrown here would be lost in the timer. So it
                                    ' is stored, and the form is closed to return the blocked
                                    ' ShowDialog rather than leave the test waiting.
                                    failure = ex
                                    f.Close()
                                End Try
                            End Sub
        tm.Start()
    End Sub

    Private Sub Check()
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Function Routes(host As Form) As Mission
        ' The Mission control is placed on a host form that is shown, so its window handles exist
        ' before any dialog opens.
        Dim m As New FPV_manager.Mission()
        m.Name = "Routes"
        host.Controls.Add(m)
        host.Show()
        Return m
    End Function

    <Fact>
    Public Sub RouteIsAddedEditedAndDeletedThroughRouteDlg()
        Using host As New Form
            Dim m = Routes(host)
            Answer(Of RouteDlg)(Sub(d)
                                    d.TxName.Text = "Alpha"
                                    d.AltNum.Value = 300
                                    d.OK_Button.PerformClick()
                                End Sub)
            ' Editing a new route opens RouteDlg. OK adds the route to both items and the list
            ' box.
            m.Edit(New MissionRoute)
            Check()
            Dim r As MissionRoute = Assert.Single(m.items)
            Assert.Equal(1, m.ListBox1.Items.Count)
            Dim shown As String = ""
            ' Editing an existing route opens the dialog with its current values; shown captures
            ' the name it displays.
            Answer(Of RouteDlg)(Sub(d)
                                    shown = d.TxName.Text
                                    d.AltNum.Value = 500
                                    d.OK_Button.PerformClick()
                                End Sub)
            m.Edit(r)
            Check()
            Assert.Equal("Alpha", shown)
            Assert.Equal(500, r.alt)
            ' Cancel discards the typed name, so r keeps Alpha.
            Answer(Of RouteDlg)(Sub(d)
                                    d.TxName.Text = "Beta"
                                    d.Cancel_Button.PerformClick()
                                End Sub)
            m.Edit(r)
            Check()
            Assert.Equal("Alpha", r.name)
            ' The delete button removes the route from both items and the list.
            Answer(Of RouteDlg)(Sub(d) d.DelButton.PerformClick())
            m.Edit(r)
            Check()
            Assert.Empty(m.items)
            Assert.Equal(0, m.ListBox1.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RunwayIsStoredInTheDialogsUnitsPreviewedAndRestoredOnCancel()
        Using host As New Form
            Dim m = Routes(host)
            Dim preview As Integer = 0
            Answer(Of RunwayDlg)(Sub(d)
                                     d.TxName.Text = "A1B"
                                     d.NumCourse.Value = 90
                                     ' Read while the dialog is still open: the map shows the
                                     ' course before OK is clicked.
                                     preview = m.Map.runwayCourse(0)
                                     d.NumGlideslope.Value = 2.5D
                                     d.OK_Button.PerformClick()
                                 End Sub)
            m.BtRunway.PerformClick()
            Check()
            Dim r As MissionRunway = Assert.Single(m.items)
            ' The first runway gets nr 1, and the typed A1B is stored as AB.
            Assert.Equal(1, r.nr)
            Assert.Equal("AB", r.name)
            Assert.Equal(90, preview)
            ' The glideslope is kept in tenths, so 2.5 becomes 25. The 50 is the length the dialog
            ' started with.
            Assert.Equal({90, 50, 8, 25}, {m.Map.runwayCourse(0), m.Map.runwayDl(0), m.Map.runwayDw(0), m.Map.runwaySlope10(0)})
            Dim slope As Decimal = 0
            Answer(Of RunwayDlg)(Sub(d)
                                     slope = d.NumGlideslope.Value
                                     d.NumLength.Value = 200
                                     ' Changing the length previews at once: runwayDl reads 200
                                     ' while the dialog is open.
                                     preview = m.Map.runwayDl(0)
                                     d.Cancel_Button.PerformClick()
                                 End Sub)
            m.Edit(r)
            Check()
            Assert.Equal(2.5D, slope)
            Assert.Equal(200, preview)
            ' Cancel restores the map to the stored length of 50.
            Assert.Equal(50, m.Map.runwayDl(0))
            ' Clear removes the runway and zeroes its entry on the map.
            Answer(Of RunwayDlg)(Sub(d) d.Clear.PerformClick())
            m.Edit(r)
            Check()
            Assert.Empty(m.items)
            Assert.Equal(0, m.Map.runwayDl(0))
        End Using
    End Sub

    <Fact>
    Public Sub ObstacleIsAddedEditedAndDeletedThroughObstacleDlg()
        Using host As New Form
            Dim m = Routes(host)
            Answer(Of ObstacleDlg)(Sub(d)
                                       d.TypeCb.SelectedIndex = 5
                                       d.TxName.Text = "Wire"
                                       d.RadNum.Value = 100
                                       d.OK_Button.PerformClick()
                                   End Sub)
            m.BtObstacle.PerformClick()
            Check()
            Dim o As MissionObstacle = Assert.Single(m.items)
            ' Type 5 keeps both its typed name and its radius.
            Assert.Equal({5, 100}, {o.type, o.radius})
            Assert.Equal("Wire", o.name)
            Dim shown As String = ""
            Answer(Of ObstacleDlg)(Sub(d)
                                       shown = d.TxName.Text
                                       d.TypeCb.SelectedIndex = 1
                                       d.OK_Button.PerformClick()
                                   End Sub)
            m.Edit(o)
            Check()
            Assert.Equal("Wire", shown)
            Assert.Equal(1, o.type)
            ' After the change to type 1 the name comes back empty. The next test shows the name
            ' box is enabled only at type 5.
            Assert.Equal("", o.name)
            Answer(Of ObstacleDlg)(Sub(d) d.DelButton.PerformClick())
            m.Edit(o)
            Check()
            Assert.Empty(m.items)
        End Using
    End Sub

    <Fact>
    Public Sub ObstacleNameIsEditableOnlyForALine()
        Using d As New ObstacleDlg
            ' The name box starts disabled and follows the type list, enabled at index 5 only.
            d.SetParams(50, 100, 1)
            Assert.False(d.TxName.Enabled)
            d.TypeCb.SelectedIndex = 5
            Assert.True(d.TxName.Enabled)
            d.TypeCb.SelectedIndex = 2
            Assert.False(d.TxName.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WaypointIsAddedEditedThroughWpDialogAndDeleted()
        Using host As New Form
            Dim m = Routes(host)
            Answer(Of WpDialog)(Sub(d)
                                    d.Altitude.SelectedIndex = 2
                                    d.OK_Button.PerformClick()
                                End Sub)
            m.BtWaypoint.PerformClick()
            Check()
            Dim w As MissionWaypoint = Assert.Single(m.items)
            ' A new waypoint takes order 0. alt holds the altitude list's index, 2, not metres.
            Assert.Equal({0, 2}, {w.order, w.alt})
            Answer(Of WpDialog)(Sub(d)
                                    d.OrderNr.SelectedIndex = 3
                                    d.OK_Button.PerformClick()
                                End Sub)
            ' BtEdit and BtDelete act on the list selection, so index 0 is selected before each of
            ' them.
            m.ListBox1.SelectedIndex = 0
            m.BtEdit.PerformClick()
            Check()
            Assert.Equal({3, 2}, {w.order, w.alt})
            ' Order 3 is shown as the letter D (0 is A), and altitude index 2 as 100 m / 330 ft.
            Assert.Equal("Waypoint D, altitude 100 m / 330 ft", m.ListBox1.Items(0).ToString())
            m.ListBox1.SelectedIndex = 0
            ' Deleting asks no question: no dialog is answered here.
            m.BtDelete.PerformClick()
            Assert.Empty(m.items)
        End Using
    End Sub

    <Fact>
    Public Sub RouteSlotMustBeSelectedToWriteOrRemove()
        Using host As New Form
            host.Show()
            Dim openAfterOK As Boolean
            ' This first answer is started before ShowDialog and closes the box that OK raises
            ' when no slot is selected.
            Answer(Of Form)(Sub(f) f.Close(), "MessageBoxForm")
            Answer(Of RouteSaveOSD)(Sub(d)
                                        d.OK_Button.PerformClick()
                                        ' With no slot selected, OK leaves the dialog open, so its
                                        ' DialogResult is still None.
                                        openAfterOK = d.DialogResult = DialogResult.None
                                        ' A second answer handles the Remove click's box. It is
                                        ' started before that click blocks in the box's own loop.
                                        Answer(Of Form)(Sub(f) f.Close(), "MessageBoxForm")
                                        d.Remove.PerformClick()
                                    End Sub)
            Dim result = New RouteSaveOSD().ShowDialog(host)
            Check()
            Assert.True(openAfterOK)
            ' With nothing written or removed, the dialog ends with Cancel.
            Assert.Equal(DialogResult.Cancel, result)
        End Using
    End Sub

    <Fact>
    Public Sub RouteIsWrittenToAnOSDSlotAndRemoved()
        Using host As New Form
            Dim m = Routes(host)
            ' An OSD connector from DeviceLayerTests.Connect, closed at the end of the test.
            m.osd = DeviceLayerTests.Connect("OSD", HID_connector.PRODUCT_ID_OSD)
            Dim r As New MissionRoute
            Answer(Of RouteDlg)(Sub(d)
                                    d.TxName.Text = "Alpha"
                                    d.AltNum.Value = 300
                                    d.OK_Button.PerformClick()
                                End Sub)
            m.Edit(r)
            ' Map clicks add vertices to the route selected in the list.
            m.ListBox1.SelectedIndex = 0
            ' Clicks on the map at its centre, 40 pixels east, then 40 south (23.4 m a pixel at zoom 12, 52.2 N).
            Dim c As New Point(m.Map.Width \ 2, m.Map.Height \ 2)
            ' Three clicks make three vertices. The path runs 40 px east and then 40 px south,
            ' about 80 × 23.4 = 1872 m, inside the 1850–1900 range checked below.
            For Each p As Point In {c, c + New Size(40, 0), c + New Size(40, 40)}
                GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m.Map, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
            Next
            Assert.Equal("Route Alpha, 300 m, 3 vertices", m.ListBox1.Items(0).ToString())
            ' Positions are stored as degrees times 600000, so the centre is 12,600,000 east and
            ' 31,320,000 north. 210 units of longitude and 130 of latitude cover about the same
            ' distance, since at 52.2 N a degree of longitude is about 0.61 of one of latitude.
            Assert.InRange(r.points(0).X, 21 * 600000 - 210, 21 * 600000 + 210)
            Assert.InRange(r.points(0).Y, 52.2 * 600000 - 130, 52.2 * 600000 + 130)
            Dim shown() As Decimal = Nothing
            Answer(Of RouteDlg)(Sub(d)
                                    shown = {d.VertNum.Value, d.RouteLen.Value}
                                    d.Cancel_Button.PerformClick()
                                End Sub)
            m.Edit(r)
            Check()
            Assert.Equal(3D, shown(0))
            Assert.InRange(shown(1), 1850D, 1900D)
            ' List index 3 is written, so the OSD's Routes(3) then holds the route's name,
            ' altitude and points.
            Answer(Of RouteSaveOSD)(Sub(d)
                                        d.ListBox1.SelectedIndex = 3
                                        d.OK_Button.PerformClick()
                                    End Sub)
            m.BtOSD.PerformClick()
            Check()
            Dim slot As MissionRoute = SimDevice.Device("OSD").Routes(3)
            Assert.Equal("Alpha", slot.name)
            Assert.Equal(300, slot.alt)
            Assert.Equal(r.points, slot.points)
            ' Remove on the same slot leaves it empty.
            Answer(Of RouteSaveOSD)(Sub(d)
                                        d.ListBox1.SelectedIndex = 3
                                        d.Remove.PerformClick()
                                    End Sub)
            m.BtOSD.PerformClick()
            Check()
            Assert.Null(SimDevice.Device("OSD").Routes(3))
            m.osd.CloseCommunications()
        End Using
    End Sub
End Class
