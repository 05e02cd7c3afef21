' Implements the layout designer's editing: picking, dragging and nudging on-screen elements,
' showing them through their checkboxes, editing RC monitor items and sending the finished layout
' over a serial port. A mouse press or checkbox tick goes through SelectControl, which fills the
' property group and stores the element in selCtrl. Moves, property edits and repaints then act on
' that shared selCtrl. MoveSelObj is the single place where positions are clamped, made even and
' centred, for both mouse drags and arrow keys. Uploading runs on the xy_play background worker,
' which owns the serial port until its completion handler closes it and clears Usart_busy.
Imports System.ComponentModel
Imports System.Math
Imports System.Threading
Imports System.Runtime.InteropServices

Partial Public Class Designer
    Inherits System.Windows.Forms.UserControl

    'layout variables

    Public Sub SelectControl(ByVal sel As Control)
        Dim ctl As Control
        Dim ctn As String

        'draw new selected control
        sel.Invalidate()

        'update &display prop
        GroupProp.Enabled = True
        ' The property group's fields are loaded from the element before it becomes selCtrl.
        GroupProp.Text = sel.Text & "  properties"
        PropFromControl(CType(sel, OSDControl))

        Try
            ' The matching checkbox name is built from the element's name from its third character
            ' on, so XYDIST maps to CBDIST; that checkbox is tinted to show which element is
            ' selected.
            ctn = "CB" & Mid(sel.Name, 3)
            For Each ctl In GroupCheck.Controls
                If ctl.Name = ctn Then
                    Dim cb As CheckBox = TryCast(ctl, CheckBox)
                    If cb IsNot Nothing Then
                        cb.BackColor = Color.Gainsboro
                        Exit For
                    End If
                End If
            Next

            ' Any exception in the lookup or cast is swallowed, and selCtrl is then left as
            ' unselect set it.
            selCtrl = CType(sel, OSDControl)
            selCtrl.Selected = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hit-tests the designer's children at the pressed point and selects the first visible one
    ''' that contains it, in Controls order. It records the grab offset for dragging.
    ''' </summary>
    Private Sub Designer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim ctl As Control
        Dim c2 As OSDControl
        ' Mono hands a click on a disabled element the position inside it: the designer's own is read.
        e = InDesigner(e)

        ' The previous selection is always dropped first, so a click on empty space ends with
        ' nothing selected.
        unselect()

        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' The press point is kept in m_mouseDragX and m_mouseDragY.
            m_mouseDragX = e.X
            m_mouseDragY = e.Y

            For Each ctl In Me.Controls

                If ctl.Visible And ctl.Left <= e.X And ctl.Right >= e.X Then
                    If ctl.Top <= e.Y And ctl.Bottom >= e.Y Then
                        Try
                            ' A child that is not an OSDControl gives Nothing here, so c2.Left
                            ' throws; the empty Catch then moves on to the next child instead of
                            ' selecting it.
                            c2 = TryCast(ctl, OSDControl)
                            'store initial distance
                            dx = e.X - c2.Left
                            dy = e.Y - c2.Top
                            'capture mouse
                            m_mouseDrag = True
                            ' The semi-transparent tint marks the element while it is being
                            ' dragged; MouseUp sets it back to Transparent.
                            c2.BackColor = Color.FromArgb(50, 40, 30, 30)
                            SelectControl(c2)
                            Exit For
                        Catch
                        End Try
                    End If
                End If
            Next

        Else
            ' Any button other than left leaves nothing being dragged.
            m_mouseDrag = False
            'cancel drag operation

        End If

    End Sub

    Private Sub Designer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

        'remove transparency
        If Not selCtrl Is Nothing Then

            selCtrl.BackColor = Color.Transparent

        End If
        m_mouseDrag = False

        ' Repaints the element's area so the tint change and its final place show up.
        InvalidateSel()

    End Sub

    ''' <summary>
    ''' Replaces the event's coordinates with the cursor's current position in designer client
    ''' coordinates. Button, click count and wheel delta are kept.
    ''' </summary>
    Private Function InDesigner(e As MouseEventArgs) As MouseEventArgs
        Dim p As Point = PointToClient(MousePosition)
        Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
    End Function

    Private Sub Designer_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Dragging moves the element MouseDown picked as the arrow keys do (inside the screen,
        ' centring masks kept), keeping the grab point dx, dy under the mouse.
        e = InDesigner(e)
        If m_mouseDrag And e.Button = Windows.Forms.MouseButtons.Left And Not selCtrl Is Nothing Then
            ' The old rectangle is invalidated before moving and the new one after, so no trail is
            ' left behind.
            Me.Invalidate(New Rectangle(selCtrl.Location, selCtrl.Size))
            ' The delta passed is the target left/top (mouse minus grab offset) minus the current
            ' position. For example, with the mouse at 150, dx 10 and Left 130, the element moves
            ' by 10 to 140, subject to MoveSelObj's limits.
            MoveSelObj(e.X - dx - selCtrl.Left, e.Y - dy - selCtrl.Top)
            InvalidateSel()
        End If
    End Sub

    ''' <summary>
    ''' Parameters are late-bound Objects: xy must be an OSDControl and cb must expose Checked.
    ''' Ticking shows the element and selects it unless selLocked is set. Unticking hides it. If the
    ''' box is unticked, or ticked while selLocked is set, and this element is the current
    ''' selection, it is deselected.
    ''' </summary>
    Public Sub Check(ByVal xy As Object, ByVal cb As Object)

        'cb must be a checkbox
        If cb.checked Then
            'the cb is checked, make the control visible
            xy.visible = True

            'some controls change position when they're enabled
            CheckPosition(CType(xy, OSDControl))

        Else
            xy.visible = False
        End If

        'is cb checked and we can select?
        If cb.checked And Not selLocked Then
            unselect()
            SelectControl(CType(xy, Control))
        ElseIf xy Is selCtrl Then
            'if the control is selected, then deselect it
            unselect()
        End If

    End Sub

    Private Sub CBDIST_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBDIST.CheckedChanged
        ' Each checkbox handler below pairs a CB checkbox with the XY element of the same suffix
        ' and defers to Check.
        Check(XYDIST, sender)
    End Sub

    Private Sub CBSPEED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSPEED.CheckedChanged
        Check(XYSPEED, sender)
    End Sub

    Private Sub CBSPEEDH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSPEEDH.CheckedChanged
        Check(XYSPEEDH, sender)
    End Sub

    Private Sub CBWAYP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBWAYP.CheckedChanged
        Check(XYWAYP, sender)
    End Sub

    Private Sub CBALT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBALT.CheckedChanged
        Check(XYALT, sender)
    End Sub

    Private Sub CBALTH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBALTH.CheckedChanged
        Check(XYALTH, sender)
    End Sub

    Private Sub CBBACKHOME_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBBACK.CheckedChanged
        Check(XYBACK, sender)
    End Sub

    Private Sub CbCompass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBCOMPASS.CheckedChanged
        Check(XYCOMPASS, sender)
    End Sub

    Private Sub CbOSDVolt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBVOSD.CheckedChanged
        Check(XYVOSD, sender)
    End Sub

    Private Sub CbMotorVolt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBVPWR.CheckedChanged
        Check(XYVPWR, sender)
    End Sub

    Private Sub CbMotorAmp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBPWRAMP.CheckedChanged
        Check(XYPWRAMP, sender)
    End Sub

    Private Sub CbMotorMah_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBPWRMAH.CheckedChanged
        Check(XYPWRMAH, sender)
    End Sub

    Private Sub CbMotorState_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBPWRSTATE.CheckedChanged
        Check(XYPWRSTATE, sender)
    End Sub

    Private Sub CbTimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBTIMER.CheckedChanged
        Check(XYTIMER, sender)
    End Sub

    Private Sub CbAux2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBAUX2.CheckedChanged
        Check(XYAUX2, sender)
    End Sub

    Private Sub CbAux1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBAUX1.CheckedChanged
        Check(XYAUX1, sender)
    End Sub

    Private Sub CbRoll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBROLL.CheckedChanged
        Check(XYROLL, sender)
    End Sub

    Private Sub CbPitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBPITCH.CheckedChanged
        Check(XYPITCH, sender)
    End Sub

    Private Sub CbDateTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBDATETIME.CheckedChanged
        Check(XYDATETIME, sender)
    End Sub

    Private Sub CbLatitude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBGPSLAT.CheckedChanged
        Check(XYGPSLAT, sender)
    End Sub

    Private Sub CbLongitude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBGPSLON.CheckedChanged
        Check(XYGPSLON, sender)
    End Sub

    Private Sub CbRSSI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBRSSI.CheckedChanged
        Check(XYRSSI, sender)
    End Sub

    Private Sub CbSatellites_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSAT.CheckedChanged
        Check(XYSAT, sender)
    End Sub

    Private Sub CbAutopilot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBAUTOPILOT.CheckedChanged
        Check(XYAUTOPILOT, sender)
    End Sub

    Private Sub CBSCALEL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSCALEL.CheckedChanged
        Check(XYSCALEL, sender)
    End Sub

    Private Sub CBSCALER_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSCALER.CheckedChanged
        Check(XYSCALER, sender)
    End Sub

    Private Sub CBCENTER_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBCENTER.CheckedChanged
        Check(XYCENTER, sender)
    End Sub

    Private Sub CBVARIOT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBVARIOT.CheckedChanged
        Check(XYVARIOT, sender)
    End Sub

    Private Sub CBVARIOG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBVARIOG.CheckedChanged
        Check(XYVARIOG, sender)
    End Sub

    Private Sub CBTEMP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBTEMP.CheckedChanged
        Check(XYTEMP, sender)
    End Sub

    Private Sub CBUSERA2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBUSERA2.CheckedChanged
        Check(XYUSERA2, sender)
    End Sub

    Private Sub CBMONIT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBMONIT.CheckedChanged
        Check(XYMONIT, sender)
    End Sub

    Private Sub CBBUDDY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBBUDDY.CheckedChanged
        Check(XYBUDDY, sender)
    End Sub
    ''' <summary>
    ''' Draws the optional 20-pixel alignment grid. Do...Loop Until runs its body before testing, so
    ''' the line at 20 is always drawn. For example, with MaxX 100, vertical lines fall at 20, 40,
    ''' 60 and 80, and the loop stops when i reaches 100, which is greater than 94.
    ''' </summary>
    Private Sub Designer_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim i As Integer
        If grid Then
            i = 20
            Do
                e.Graphics.DrawLine(Pens.LightCyan, i, 0, i, MaxY)
                i += 20
            Loop Until i > (MaxX - 6)

            i = 20
            Do
                e.Graphics.DrawLine(Pens.LightCyan, 0, i, MaxX, i)
                i += 20
            Loop Until i > (MaxY - 5)
        End If
    End Sub

    Public Sub UploadLayoutToOSD(ByVal COMPort As String, ByVal COMPlayBaud As Integer)

        ' A transfer already running keeps the port, so the request is ignored.
        If Usart_busy Then
            Exit Sub
        End If
        Restart()
        SerialPort1.BaudRate = COMPlayBaud
        SerialPort1.PortName = COMPort

        Try
            SerialPort1.Open()
        Catch ex As Exception
            ' A failed open only shows a message; the worker still starts, finds the port closed
            ' and sends nothing, and its completion handler still clears Usart_busy.
            MsgBox("COM error: " & ex.Message)
        End Try

        xy_play.WorkerSupportsCancellation = True
        xy_play.WorkerReportsProgress = True
        ' OsdCount() is passed as the total used to turn the element count into a progress
        ' percentage.
        xy_play.RunWorkerAsync(OsdCount())
    End Sub

    ''' <summary>
    ''' Encodes one byte as two letters, one per nibble, each offset from 'A' (0 to A, 15 to P),
    ''' high nibble first. Negative values from -128 to -1 are first taken as their unsigned byte,
    ''' so -1 becomes 255 and gives "PP", and 0x3A gives "DK".
    ''' </summary>
    Public Function ToHAP2(ByVal v As Integer) As String

        If v < 0 Then
            v += 256
        End If
        Return Chr((v And &HF0) / &H10 + &H41) & Chr((v And &HF) + &H41)

    End Function


    ''' <summary>
    ''' Encodes the low 16 bits as four letters, high byte then low byte. For example, 300 = 0x012C
    ''' gives "AB" followed by "CM", so "ABCM".
    ''' </summary>
    Public Function ToHAP4(ByVal v As Integer) As String
        Return ToHAP2((v And &HFF00) / &H100) & ToHAP2(v And &HFF)
    End Function


    ''' <summary>
    ''' Runs off the UI thread and sends one line per element for each time GetNext returns True.
    ''' The line is built from the current xy_* values.
    ''' </summary>
    Private Sub xy_play_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles xy_play.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim amount As Integer = e.Argument
        Dim xyprog As Integer
        Dim out As String

        If SerialPort1.IsOpen Then
            While GetNext()
                xyprog += 1
                ' The percentage uses the count so far; with amount 40, the tenth element reports
                ' 25.
                worker.ReportProgress(100 * xyprog / amount)
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' Elements whose xy_id is zero are counted for progress but not sent.
                If xy_id Then
                    ' The frame is "E>", id (2 letters), x (4), y (4), aux1 (2), aux2 (2) and a
                    ' line feed, 17 characters in all.
                    out = "E>" + ToHAP2(xy_id) + ToHAP4(xy_x) + ToHAP4(xy_y) + ToHAP2(xy_aux1) + ToHAP2(xy_aux2) + Chr(&HA)
                    Try
                        ' A failed write is ignored, and the loop goes on to the next element.
                        SerialPort1.Write(out)
                    Catch ex As Exception
                    End Try
                End If

            End While
        End If

        e.Result = 1
    End Sub

    ''' <summary>
    ''' Runs on the UI thread whatever the outcome: it closes the port and clears Usart_busy, so
    ''' another upload can start.
    ''' </summary>
    Private Sub xy_play_PlayCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles xy_play.RunWorkerCompleted
        If e.Error IsNot Nothing Then

        ElseIf e.Cancelled Then

        Else

        End If

        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        Usart_busy = False

    End Sub

    Private Sub xy_play_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles xy_play.ProgressChanged

    End Sub

    Private Sub Designer_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
    End Sub

    ''' <summary>
    ''' Besides storing the properties, this option also reruns RecalcWidthBW and CheckPosition on
    ''' the selected element.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            InvalidateSel()
            RecalcWidthBW(selCtrl)
            CheckPosition(selCtrl)
        End If
    End Sub

    ''' <summary>
    ''' CheckBox0 to CheckBox5 carry the monitor item names set by UpdateMonBtn. When the monitor
    ''' element is selected, a change refreshes their labels and the monitor's outline text.
    ''' </summary>
    Private Sub CheckBox0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            If selCtrl Is XYMONIT Then
                UpdateMonBtn()
            End If
            InvalidateSel()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            If selCtrl Is XYMONIT Then
                UpdateMonBtn()
            End If
            InvalidateSel()
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            If selCtrl Is XYMONIT Then
                UpdateMonBtn()
            End If
            InvalidateSel()
        End If
    End Sub

    ''' <summary>
    ''' Invalidates both the designer area under the selected element and the element itself, so the
    ''' background and grid repaint along with it.
    ''' </summary>
    Public Sub InvalidateSel()
        If Not selCtrl Is Nothing Then
            Me.Invalidate(New Rectangle(selCtrl.Location, selCtrl.Size))
            selCtrl.Invalidate()
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            If selCtrl Is XYMONIT Then
                UpdateMonBtn()
            End If
            InvalidateSel()
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            If selCtrl Is XYMONIT Then
                UpdateMonBtn()
            End If
            InvalidateSel()
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            If selCtrl Is XYMONIT Then
                UpdateMonBtn()
            End If
            InvalidateSel()
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            InvalidateSel()
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            InvalidateSel()
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            InvalidateSel()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both CheckBox10 and CheckBox11.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged, CheckBox11.CheckedChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            InvalidateSel()
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Only key-down messages (WM_KEYDOWN and WM_SYSKEYDOWN) are handled; other keys, including
        ' Tab, go to the base class.
        If (msg.Msg = &H100) Or (msg.Msg = &H104) Then
            Select Case keyData

                Case Keys.Down
                    ' Arrow keys nudge by 2 pixels, which matches MoveSelObj keeping coordinates
                    ' even.
                    MoveSelObj(0, 2)
                    Return True

                Case Keys.Up
                    MoveSelObj(0, -2)
                    Return True

                Case Keys.Left
                    MoveSelObj(-2, 0)
                    Return True

                Case Keys.Right
                    MoveSelObj(2, 0)
                    Return True

                Case Keys.Tab
            End Select
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Moves selCtrl by dx, dy, keeping it inside the screen area and snapping coordinates to even
    ''' values. An element whose centring mask applies is pinned to a fixed centre instead.
    ''' </summary>
    Private Sub MoveSelObj(ByVal dx As Integer, ByVal dy As Integer)
        Dim x, y As Integer

        If selCtrl Is Nothing Then
            Exit Sub
        End If
        x = selCtrl.Left + dx
        y = selCtrl.Top + dy
        ' Negative values are raised to zero before masking; masking -1 with &HFFFE would give
        ' 65534.
        If x < 0 Then x = 0
        If y < 0 Then y = 0
        ' Clearing bit 0 keeps coordinates even, so 103 becomes 102.
        x = x And &HFFFE
        y = y And &HFFFE

        ' The far edge is clamped after the snap, so an element pushed against the edge sits at
        ' MaxX - Width, which may be odd.
        If Not (x + selCtrl.Width < MaxX) Then
            x = MaxX - selCtrl.Width
        End If

        If Not (y + selCtrl.Height < MaxY) Then
            y = MaxY - selCtrl.Height
        End If

        ' The current property fields are written to the element before it is placed, so the Aux2
        ' read below is up to date.
        PropToControl()
        ' A negative mask always centres the element; otherwise it is centred when the mask shares
        ' a bit with Aux2. Width 100 gives Left 238, centred on x 288.
        If (selCtrl.centerXmask < 0) Or (selCtrl.centerXmask And selCtrl.Aux2) Then
            selCtrl.Left = 288 - selCtrl.Width / 2
        Else
            selCtrl.Left = x
        End If
        If (selCtrl.centerYmask < 0) Or (selCtrl.centerYmask And selCtrl.Aux2) Then
            selCtrl.Top = 250 - selCtrl.Height / 2
        Else
            selCtrl.Top = y
        End If

    End Sub

    ''' <summary>
    ''' Opens the RC monitor dialog for item idx, preloaded if the item has a name. Out-of-range
    ''' stored indexes are left at the dialog's defaults.
    ''' </summary>
    Private Sub SetMonValue(ByVal btn As Button, ByVal idx As Integer)
        Dim re As New RCMonitor
        Dim rv As DialogResult

        If MnName(idx) <> "" Then
            re.MnName.Text = MnName(idx)
            If (MnAction(idx) >= 0) And (MnAction(idx) < re.MnAction.Items.Count) Then
                re.MnAction.SelectedIndex = MnAction(idx)
            End If
            If (MnCond(idx) >= 0) And (MnCond(idx) < re.MnCondition.Items.Count) Then
                re.MnCondition.SelectedIndex = MnCond(idx)
            End If
            ' A stored value outside the dialog's range is clamped, and the clamped value is
            ' written back to MnValue.
            If MnValue(idx) < re.MnValue.Minimum Then
                MnValue(idx) = re.MnValue.Minimum
            End If
            If MnValue(idx) > re.MnValue.Maximum Then
                MnValue(idx) = re.MnValue.Maximum
            End If
            re.MnValue.Value = MnValue(idx)
            If (MnChanRC(idx) >= 0) And (MnChanRC(idx) < re.CBChannel.Items.Count) Then
                re.CBChannel.SelectedIndex = MnChanRC(idx)
            End If
            If MnFlag(idx) And 32 Then
                re.ChkReverse.Checked = True
            End If
        End If

        rv = re.ShowDialog()
        ' Abort resets the item to its empty state with value 1500; any other result except OK
        ' leaves it unchanged.
        If rv = DialogResult.Abort Then
            'clear
            MnName(idx) = ""
            MnAction(idx) = 0
            MnCond(idx) = 0
            MnValue(idx) = 1500
            MnChanRC(idx) = 0
            MnFlag(idx) = 0
        End If

        If rv = DialogResult.OK Then
            MnName(idx) = re.MnName.Text
            MnAction(idx) = re.MnAction.SelectedIndex
            MnCond(idx) = re.MnCondition.SelectedIndex
            MnValue(idx) = re.MnValue.Value
            MnChanRC(idx) = re.CBChannel.SelectedIndex
            ' Only bit 32 (reverse) is stored, so any other bits in MnFlag are dropped on OK.
            MnFlag(idx) = IIf(re.ChkReverse.Checked, 32, 0)
        End If

    End Sub

    ''' <summary>
    ''' Each monitor button edits its own item index, then refreshes the labels and outline.
    ''' </summary>
    Private Sub Monitor0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Monitor0.Click
        SetMonValue(Monitor0, 0)
        UpdateMonBtn()
    End Sub

    Private Sub Monitor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Monitor1.Click
        SetMonValue(Monitor1, 1)
        UpdateMonBtn()
    End Sub

    Private Sub Monitor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monitor2.Click
        SetMonValue(monitor2, 2)
        UpdateMonBtn()
    End Sub

    Private Sub Monitor3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Monitor3.Click
        SetMonValue(Monitor3, 3)
        UpdateMonBtn()
    End Sub


    Private Sub Monitor4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Monitor4.Click
        SetMonValue(Monitor4, 4)
        UpdateMonBtn()
    End Sub

    Private Sub Monitor5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Monitor5.Click
        SetMonValue(Monitor5, 5)
        UpdateMonBtn()
    End Sub

    ''' <summary>
    ''' Appends item idx to the outline text only if bit idx of XYMONIT.Aux1 is set; items are
    ''' joined by "/". The suffix depends on the action index plus one. Actions 6 and 7, or values
    ''' outside 0 to 11, add only the name. For example, shown items "A" (action 0) and "B" (action
    ''' 8) give "A 1750/B -|-".
    ''' </summary>
    Public Sub UpdateMonitorItem(ByVal idx As Integer, ByRef outl As String)
        'is that item displayed?
        If (XYMONIT.Aux1 And (CInt(1) << idx)) = 0 Then
            Exit Sub
        End If

        If outl <> "" Then
            outl = outl & "/"
        End If
        outl = outl & MnName(idx)

        ' CInt converts MnAction(idx) before the 1-based case numbers are matched.
        Select Case CInt(MnAction(idx)) + 1
            Case 1
                outl = outl & " 1750"

            Case 2
                outl = outl & " 75"

            Case 3
                outl = outl & " v"

            Case 4
                outl = outl & " ^"

            Case 5
                outl = outl & " v"

            Case 6
                outl = outl & " ^"

            Case 7

            Case 8

            Case 9
                outl = outl & " -|-"

            Case 10
                outl = outl & " |--"

            Case 11
                outl = outl & " -75"

            Case 12
                outl = outl & " 250"

        End Select

    End Sub

    ''' <summary>
    ''' Builds the outline from items 0 to 5 in order, so the text order matches the indexes.
    ''' </summary>
    Public Sub UpdatemonitorOutline()
        Dim s As String

        s = ""
        UpdateMonitorItem(0, s)
        UpdateMonitorItem(1, s)
        UpdateMonitorItem(2, s)
        UpdateMonitorItem(3, s)
        UpdateMonitorItem(4, s)
        UpdateMonitorItem(5, s)

        If s = "" Then
            s = "Not set"
        End If

        XYMONIT.Outline = s
        Me.Invalidate(New Rectangle(XYMONIT.Location, XYMONIT.Size))
        ' Update() paints the invalidated designer area at once, before the element itself is
        ' invalidated.
        Update()
        XYMONIT.Invalidate()

    End Sub

    Public Sub UpdateMonBtn()
        ' Empty names show as "---".
        CheckBox0.Text = IIf(MnName(0) <> "", MnName(0), "---")
        CheckBox1.Text = IIf(MnName(1) <> "", MnName(1), "---")
        CheckBox2.Text = IIf(MnName(2) <> "", MnName(2), "---")
        CheckBox3.Text = IIf(MnName(3) <> "", MnName(3), "---")
        CheckBox4.Text = IIf(MnName(4) <> "", MnName(4), "---")
        CheckBox5.Text = IIf(MnName(5) <> "", MnName(5), "---")
        UpdatemonitorOutline()
    End Sub

    ''' <summary>
    ''' Only the names are cleared; action, condition, value, channel and flag keep their values
    ''' until SetMonValue resets them.
    ''' </summary>
    Public Sub ClearRCmonit()
        MnName(0) = ""
        MnName(1) = ""
        MnName(2) = ""
        MnName(3) = ""
        MnName(4) = ""
        MnName(5) = ""
        ' Unchecking fires each box's CheckedChanged handler, which writes the properties to the
        ' element if one is selected.
        CheckBox0.Checked = False
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
    End Sub

    ''' <summary>
    ''' A list change is written to the selected element and repainted; with nothing selected it has
    ''' no effect.
    ''' </summary>
    Private Sub CBList1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBList1.SelectedIndexChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            InvalidateSel()
        End If
    End Sub

    Private Sub CBList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBList2.SelectedIndexChanged
        If Not selCtrl Is Nothing Then
            PropToControl()
            InvalidateSel()
        End If
    End Sub

End Class
