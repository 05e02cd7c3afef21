''' <summary>
''' Routes tab: the mission being planned (routes, runways, obstacles, waypoints), listed and edited
''' through their dialogs. Runway geometry lives in Map, the GoogleControl RunwayDlg drives.
''' </summary>
Public Class Mission

    ''' <summary>
    ''' Holds the routes, runways, obstacles and waypoints in the order they were kept; Keep adds an
    ''' item, Delete removes it, and ShowList mirrors it into ListBox1 and Map.routes.
    ''' </summary>
    Public items As New List(Of Object)
    ''' <summary>
    ''' BtOSD_Click reports the OSD as not connected while this is Nothing.
    ''' </summary>
    Public osd As HID_connector

    ' The OSD's ten route slots, one API id: slot, part; part 0 the header (vertex count, altitude,
    ' name), part k the vertices 4k-4 to 4k-1 (longitude, latitude). A header with no vertices
    ' removes the route in the slot.
    Public Const ROUTE_API As UInt32 = 80

    ' A dialog closed with OK keeps its values, No deletes the item, anything else changes nothing.
    Public Sub Edit(r As MissionRoute)
        Using dlg As New RouteDlg
            ' Only an item already in the list loads its values, so a new route starts from the
            ' dialog's defaults; the vertex count and the length are filled in for both.
            If items.Contains(r) Then dlg.SetParams(r.alt, r.radius, r.name)
            dlg.VertNum.Value = r.points.Count
            dlg.RouteLen.Value = r.Length()
            Select Case dlg.ShowDialog(Me)
                Case DialogResult.OK
                    r.alt = dlg.AltNum.Value
                    r.radius = dlg.RadNum.Value
                    r.name = dlg.TxName.Text
                    Keep(r)
                Case DialogResult.No
                    Delete(r)
            End Select
        End Using
    End Sub

    Public Sub Edit(r As MissionRunway)
        Dim i As Integer = r.nr - 1
        ' Saved before the dialog previews into Map, so that Case Else can put these values back.
        Dim old() As Integer = {Map.runwayCourse(i), Map.runwayDl(i), Map.runwayDw(i), Map.runwaySlope10(i)}
        Using dlg As New RunwayDlg
            dlg.TxNR.Text = r.nr.ToString()
            If items.Contains(r) Then
                dlg.TxName.Text = r.name
                dlg.alt = r.alt
                dlg.CbBaseLevel.Checked = r.baseLevel
                dlg.RCourse(old(0))
                dlg.RLenght(old(1))
                dlg.RWidth(old(2))
                dlg.RSlope(old(3))
            End If
            ' From here on the dialog previews its values in Map.
            dlg.ctrl = Map
            Map.SetRunway(r.nr)
            Select Case dlg.ShowDialog(Me)
                Case DialogResult.OK
                    ' The glideslope is stored times ten, so 2.5 in the dialog goes into
                    ' runwaySlope10 as 25.
                    SetRunway(r.nr, {dlg.NumCourse.Value, dlg.NumLength.Value, dlg.NumWidth.Value, dlg.NumGlideslope.Value * 10})
                    r.name = dlg.TxName.Text
                    r.alt = dlg.alt
                    r.baseLevel = dlg.CbBaseLevel.Checked
                    Keep(r)
                Case DialogResult.No
                    Delete(r)
                Case Else
                    ' Cancel undoes the preview by writing back the values saved before the dialog
                    ' opened.
                    SetRunway(r.nr, old)
            End Select
        End Using
        ' The preview ends with the dialog: the map shows the routes again.
        Map.SetRunway(0)
    End Sub

    Public Sub Edit(o As MissionObstacle)
        Using dlg As New ObstacleDlg
            If items.Contains(o) Then
                dlg.SetParams(o.alt, o.radius, o.type)
                dlg.TxName.Text = o.name
            End If
            Select Case dlg.ShowDialog(Me)
                Case DialogResult.OK
                    o.alt = dlg.AltNum.Value
                    o.radius = dlg.RadNum.Value
                    o.type = dlg.TypeCb.SelectedIndex
                    ' Only a line (route) has a name.
                    o.name = If(o.type = 5, dlg.TxName.Text, "")
                    Keep(o)
                Case DialogResult.No
                    Delete(o)
            End Select
        End Using
    End Sub

    Public Sub Edit(w As MissionWaypoint)
        Using dlg As New WpDialog
            ' Order and altitude are always loaded, because a new waypoint already gets its order
            ' from BtWaypoint_Click; this dialog has no delete branch, so deleting goes through
            ' BtDelete.
            dlg.OrderNr.SelectedIndex = w.order
            dlg.Altitude.SelectedIndex = w.alt
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                w.order = dlg.OrderNr.SelectedIndex
                w.alt = dlg.Altitude.SelectedIndex
                ' Kept for ToString, because alt is only an index into the dialog's list.
                w.altText = dlg.Altitude.Text
                Keep(w)
            End If
        End Using
    End Sub

    Public Sub Delete(item As Object)
        ' item is an Object, so nr is read late-bound; zeroing the four Map values removes the
        ' runway from the map.
        If TypeOf item Is MissionRunway Then SetRunway(item.nr, {0, 0, 0, 0})
        ' Removing an item that was never kept, such as a new item closed with No, changes
        ' nothing, but the list is still redrawn.
        items.Remove(item)
        ShowList()
    End Sub

    Private Sub Keep(item As Object)
        ' An edited item that is already in the list keeps its place instead of being added twice.
        If Not items.Contains(item) Then items.Add(item)
        ShowList()
    End Sub

    Private Sub SetRunway(nr As Integer, v() As Integer)
        ' The arrays are zero-based while runway numbers start at 1; the values go in as course,
        ' length, width and slope times ten.
        Map.runwayCourse(nr - 1) = v(0)
        Map.runwayDl(nr - 1) = v(1)
        Map.runwayDw(nr - 1) = v(2)
        Map.runwaySlope10(nr - 1) = v(3)
        Map.SetRunway(nr)
    End Sub

    Private Sub ShowList()
        ' Clearing drops the list's selection, so the ShowSelected call below leaves Map.selected
        ' as Nothing.
        ListBox1.Items.Clear()
        ListBox1.Items.AddRange(items.ToArray())
        Map.routes = items.OfType(Of MissionRoute).ToList()
        ShowSelected()
    End Sub

    Private Sub ShowSelected() Handles ListBox1.SelectedIndexChanged
        ' Selecting a runway, obstacle or waypoint gives Nothing, so the map highlights no route.
        Map.selected = TryCast(ListBox1.SelectedItem, MissionRoute)
        Map.Invalidate()
    End Sub

    ' A left click on the map gives the route selected in the list a vertex there, up to RouteDlg's
    ' limit of 127.
    Private Sub Map_MouseClick(sender As Object, e As MouseEventArgs) Handles Map.MouseClick
        Dim r As MissionRoute = TryCast(ListBox1.SelectedItem, MissionRoute)
        If e.Button <> MouseButtons.Left OrElse r Is Nothing OrElse r.points.Count >= 127 Then Exit Sub
        r.points.Add(Map.ToPoint(e.X, e.Y))
        ShowList()
        ' The route is selected again because ShowList cleared the selection.
        ListBox1.SelectedItem = r
    End Sub

    Private Sub BtRoute_Click(sender As Object, e As EventArgs) Handles BtRoute.Click
        ' The new route only reaches items if the dialog closes with OK.
        Edit(New MissionRoute)
    End Sub

    Private Sub BtRunway_Click(sender As Object, e As EventArgs) Handles BtRunway.Click
        ' The first free runway number.
        For nr As Integer = 1 To Map.runwayDl.Length
            ' AndAlso makes sure the late-bound nr is only read on a MissionRunway.
            If Not items.Exists(Function(x) TypeOf x Is MissionRunway AndAlso x.nr = nr) Then
                Edit(New MissionRunway With {.nr = nr})
                Exit Sub
            End If
        Next
    End Sub

    Private Sub BtObstacle_Click(sender As Object, e As EventArgs) Handles BtObstacle.Click
        Edit(New MissionObstacle)
    End Sub

    Private Sub BtWaypoint_Click(sender As Object, e As EventArgs) Handles BtWaypoint.Click
        ' With three waypoints (A to C), the new one gets order 3, which is D; from nine waypoints
        ' on, the order stays at 8.
        Edit(New MissionWaypoint With {.order = Math.Min(items.OfType(Of MissionWaypoint).Count, 8)})
    End Sub

    Private Sub BtEdit_Click(sender As Object, e As EventArgs) Handles BtEdit.Click, ListBox1.DoubleClick
        ' The Object argument is matched at run time to the Edit overload for the item's type.
        If ListBox1.SelectedItem IsNot Nothing Then Edit(ListBox1.SelectedItem)
    End Sub

    Private Sub BtDelete_Click(sender As Object, e As EventArgs) Handles BtDelete.Click
        If ListBox1.SelectedItem IsNot Nothing Then Delete(ListBox1.SelectedItem)
    End Sub

    Private Sub BtOSD_Click(sender As Object, e As EventArgs) Handles BtOSD.Click
        Dim r As MissionRoute = TryCast(ListBox1.SelectedItem, MissionRoute)
        If r Is Nothing Then Exit Sub
        ' FindTheHid(0) is only tried when no device has been detected yet.
        If osd Is Nothing OrElse Not (osd.myDeviceDetected OrElse osd.FindTheHid(0)) Then
            MsgBox("OSD not connected!")
            Exit Sub
        End If
        Using dlg As New RouteSaveOSD
            Select Case dlg.ShowDialog(Me)
                Case DialogResult.OK
                    WriteRoute(dlg.ListBox1.SelectedIndex, r)
                Case DialogResult.Abort
                    ' An empty route sends a header with zero vertices, which removes the route in
                    ' the chosen slot.
                    WriteRoute(dlg.ListBox1.SelectedIndex, New MissionRoute)
            End Select
        End Using
    End Sub

    Private Sub WriteRoute(slot As Integer, r As MissionRoute)
        Dim buf As New ReportBuf
        ' The header is part 0: slot, part, vertex count and altitude, followed by the name.
        For Each v As Int32 In {slot, 0, r.points.Count, r.alt}
            buf.Addlong(v)
        Next
        For Each ch As Char In Strings.Left(r.name, 26)
            buf.AddByte(Asc(ch))
        Next
        osd.WriteAPI1_buf(ROUTE_API, buf)
        ' Each part k carries four vertices: ten vertices go out as parts 1, 2 and 3, and the last
        ' one holds vertices 8 and 9 plus two zero points.
        For i As Integer = 0 To r.points.Count - 1 Step 4
            ' Appending four empty points makes sure p(0) to p(3) exist at the end of the list.
            Dim p() As Point = r.points.Skip(i).Concat(New Point(3) {}).ToArray()
            osd.WriteAPI1_Long10(ROUTE_API, slot, i \ 4 + 1, p(0).X, p(0).Y, p(1).X, p(1).Y, p(2).X, p(2).Y, p(3).X, p(3).Y)
        Next
    End Sub
End Class

Public Class MissionRoute
    Public name As String
    Public alt, radius As Integer
    Public points As New List(Of Point)     ' X longitude, Y latitude, in 1/10000 arc-minute

    ' Length along the vertices in meters.
    Public Function Length() As Integer
        Dim m As Double = 0
        For i As Integer = 1 To points.Count - 1
            ' 600000 units make one degree (60 minutes times 10000), and 111320 m is taken per
            ' degree; a dy of 6000 units is 0.01°, about 1113 m.
            Dim dy As Double = (points(i).Y - points(i - 1).Y) / 600000 * 111320
            ' Longitude is shortened by the cosine of the later point's latitude.
            Dim dx As Double = (points(i).X - points(i - 1).X) / 600000 * 111320 * Math.Cos(points(i).Y / 600000 * Math.PI / 180)
            m += Math.Sqrt(dx * dx + dy * dy)
        Next
        ' With fewer than two vertices the loop does not run and the length is 0; the Double is
        ' converted to whole meters on return.
        Return m
    End Function

    Public Overrides Function ToString() As String
        Return "Route " + name + ", " + alt.ToString() + " m, " + points.Count.ToString() + " vertices"
    End Function
End Class

Public Class MissionRunway
    Public nr As Integer
    Public name As String
    Public alt As Integer = -999            ' AMSL in meters, -999 not known
    Public baseLevel As Boolean

    Public Overrides Function ToString() As String
        Return "Runway " + nr.ToString() + " " + name
    End Function
End Class

Public Class MissionObstacle
    Public type, radius, alt As Integer
    Public name As String = ""

    Public Overrides Function ToString() As String
        Return "Obstacle type " + type.ToString() + " " + name + ", radius " + radius.ToString() + " m, altitude " + alt.ToString() + " m"
    End Function
End Class

Public Class MissionWaypoint
    Public order As Integer                 ' 0 = A
    Public alt As Integer                   ' index of WpDialog's altitude list, 0 = current
    Public altText As String

    Public Overrides Function ToString() As String
        ' Order 3 gives Chr(68), which is "D".
        Return "Waypoint " + Chr(65 + order) + ", altitude " + altText
    End Function
End Class
