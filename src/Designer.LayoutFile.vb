' Loads and saves OSD layout XML for the Designer control, and keeps the property panel in step
' with the selected OSD element. ParseXML places each named OSDControl from its SETXY record and
' fills the six monitor slots from MONIT records. It then fills unset list fields through
' SetListDefaults and refreshes every control's list indices. listA and listB are packed values
' with one 3-bit choice per list field (field i at bits 3*i to 3*i+2), read and written through
' the list descriptor string each control carries. PropFromControl loads the checkboxes from a
' control's Aux1/Aux2 bits, and unselect writes them back through PropToControl. SaveFile calls
' unselect first and then writes the layout by walking Restart and GetNext.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml

Partial Public Class Designer
    Inherits System.Windows.Forms.UserControl

    'Menu

    Public Sub ParseXML(ByVal xmld As XmlDocument)
        Dim node As XmlElement
        Dim attr As XmlAttribute
        Dim xyNodes As XmlNodeList
        Dim ctl As Control
        Dim osd As FPV_manager.OSDControl
        Dim px, py As Integer
        ' Both packed list values start at zero, so any field the file leaves out stays 0 and is
        ' filled later by SetListDefaults.
        listA = 0
        listB = 0
        selLocked = True
        ' A layout without an XYMONIT record leaves these off. With one, the SETXY loop sets
        ' XYMONIT.Visible and ticks CBMONIT through the buddy-name rule below.
        CBMONIT.Checked = False
        XYMONIT.Visible = False
        CBBUDDY.Checked = False
        XYBUDDY.Visible = False
        Try
            ClearRCmonit()
            Try
                ' A missing Layout element or name attribute throws inside this inner Try and
                ' gives an empty layoutName instead of aborting the load.
                xyNodes = xmld.GetElementsByTagName("Layout")
                node = xyNodes.Item(0)
                layoutName = node.Attributes.GetNamedItem("name").Value
            Catch ex As Exception
                layoutName = ""
            End Try
            xyNodes = xmld.GetElementsByTagName("SETXY")
            For Each node In xyNodes
                attr = node.Attributes.GetNamedItem("name")
                ' The two list records carry the packed listA/listB value in their x attribute; if
                ' it fails to parse, the value stays 0.
                If attr.Value = "XY_LISTA" Then
                    Try
                        listA = CUInt(node.Attributes.GetNamedItem("x").Value)
                    Catch ex As Exception
                    End Try
                End If
                If attr.Value = "XY_LISTB" Then
                    Try
                        listB = CUInt(node.Attributes.GetNamedItem("x").Value)
                    Catch ex As Exception
                    End Try
                End If
                ' Every control is tried against the record. Casting a non-OSD control throws and
                ' is swallowed, so only OSDControl instances whose Name equals the record name are
                ' positioned.
                For Each ctl In Me.Controls
                    Try
                        osd = ctl
                        If attr IsNot Nothing Then
                            If osd.Name = attr.Value Then
                                Dim buddy As CheckBox
                                px = CInt(node.Attributes.GetNamedItem("x").Value)
                                ' An x at or above MaxY marks a hidden element: the offset is
                                ' removed and the control hidden. For example, if MaxY were 250, x
                                ' 300 means hidden at x 50.
                                If px >= MaxY Then
                                    px -= MaxY
                                    osd.Visible = False
                                Else
                                    osd.Visible = True
                                End If
                                py = CInt(node.Attributes.GetNamedItem("y").Value)
                                ' File coordinates lie on a 399 by 250 grid and are scaled to MaxX
                                ' by MaxY, so x 399 lands on MaxX and y 125 on half of MaxY. The
                                ' division is floating point and is rounded back into the Integer.
                                px = px * MaxX / 399
                                py = py * MaxY / 250
                                ' The Aux flags are set before RecalcWidthBW, and the alignment
                                ' step comes after that call, so the offsets use osd.Width and
                                ' osd.Height as they stand once it has run.
                                osd.Aux1 = CInt(node.Attributes.GetNamedItem("aux1").Value)
                                osd.Aux2 = CInt(node.Attributes.GetNamedItem("aux2").Value)
                                RecalcWidthBW(osd)
                                ' Stored coordinates name the alignment anchor. Centre alignments
                                ' subtract half the width and middle alignments half the height,
                                ' which turns the anchor into the top-left corner. A 40-pixel-wide
                                ' MiddleCenter control anchored at x 100 gets Left 80.
                                If osd.xyAlign = ContentAlignment.MiddleCenter Then px -= osd.Width / 2
                                If osd.xyAlign = ContentAlignment.TopCenter Then px -= osd.Width / 2
                                If osd.xyAlign = ContentAlignment.MiddleCenter Then py -= osd.Height / 2
                                If osd.xyAlign = ContentAlignment.MiddleLeft Then py -= osd.Height / 2
                                osd.Left = px
                                osd.Top = py
                                Try
                                    ' The buddy checkbox name replaces the first two characters of
                                    ' the control name with "CB", so XYCENTER pairs with CBCENTER.
                                    ' The buddy is ticked to match the control's visibility.
                                    Dim buddName As String = "CB" + Mid(osd.Name, 3)
                                    For Each cb As Control In GroupCheck.Controls
                                        If cb.Name = buddName Then
                                            buddy = TryCast(cb, CheckBox)
                                            If buddy IsNot Nothing Then
                                                buddy.Checked = osd.Visible
                                                Exit For
                                            End If
                                        End If
                                    Next
                                Catch ex As Exception
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                Next
            Next
            ' GetElementsByTagName searches the whole document, so MONIT elements are found
            ' however deeply nested; SaveFile writes them inside the XYMONIT record.
            xyNodes = xmld.GetElementsByTagName("MONIT")
            ClearMonit()
            For Each node In xyNodes
                Try
                    Dim nr As Integer = CInt(node.Attributes.GetNamedItem("nr").Value)
                    ' Only slot numbers 0 to 5 are stored. A record with a bad or missing
                    ' attribute stops at the failing field, so that slot keeps the fields already
                    ' assigned.
                    If nr >= 0 And nr <= 5 Then
                        MnName(nr) = node.Attributes.GetNamedItem("name").Value
                        MnAction(nr) = CInt(node.Attributes.GetNamedItem("action").Value)
                        MnCond(nr) = CInt(node.Attributes.GetNamedItem("condition").Value)
                        MnValue(nr) = CInt(node.Attributes.GetNamedItem("value").Value)
                        ' chanRC keeps only its low five bits, 0 to 31; for example, 37 And 31
                        ' gives 5.
                        MnChanRC(nr) = CLng(node.Attributes.GetNamedItem("chanRC").Value) And 31
                        MnFlag(nr) = CInt(node.Attributes.GetNamedItem("flag").Value)
                    End If
                Catch ex As Exception
                End Try
            Next
            UpdatemonitorOutline()
        Catch exml As XmlException
            ' Only XmlException is caught here. Any other exception thrown outside the inner Try
            ' blocks leaves the method before SetListDefaults and selLocked = False.
            MsgBox(exml.Message)
        End Try
        ' Defaults run after the SETXY loop because they read the just-loaded Aux flags of
        ' XYCENTER, XYAUX2 and XYPWRMAH. Each control's List1Idx/List2Idx is then read back from
        ' the completed listA/listB.
        SetListDefaults()
        For Each ctl In Me.Controls
            Try
                osd = ctl
                osd.List1Idx = GetIdxFromList(osd.List1)
                osd.List2Idx = GetIdxFromList(osd.List2)
            Catch ex As Exception
            End Try
        Next
        selLocked = False
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Fills each listed 3-bit field of listA that is still 0 with a choice derived from Aux flags,
    ''' and keeps fields the file already set. Field 3 (bits 9 to 11) and listB are never touched.
    ''' </summary>
    Public Sub SetListDefaults()
        ' Field 0 becomes 2 when XYCENTER.Aux1 bit 0 is set, else 1. listA 0 with that bit set
        ' becomes 2.
        If ((listA >> 0) And 7) = 0 Then
            If (XYCENTER.Aux1 And 1) <> 0 Then
                listA = listA Or (2 << 0)
            Else
                listA = listA Or (1 << 0)
            End If
        End If
        ' Field 1 (bits 3 to 5) becomes 3, i.e. Or 24, when XYCENTER.Aux2 bit 1 is set, else 2,
        ' i.e. Or 16.
        If ((listA >> 3) And 7) = 0 Then
            If (XYCENTER.Aux2 And 2) <> 0 Then
                listA = listA Or (3 << 3)
            Else
                listA = listA Or (2 << 3)
            End If
        End If
        ' Field 2 (bits 6 to 8) becomes 2 when XYAUX2.Aux1 bit 1 is set, else 1.
        If ((listA >> 6) And 7) = 0 Then
            If (XYAUX2.Aux1 And 2) <> 0 Then
                listA = listA Or (2 << 6)
            Else
                listA = listA Or (1 << 6)
            End If
        End If
        ' Field 4 (bits 12 to 14): bit 0 is tested last, so it wins. Aux1 5 gives 2 (Or 8192),
        ' Aux1 4 gives 3, and neither bit gives 1.
        If ((listA >> 12) And 7) = 0 Then
            Dim lidx As Integer = 1
            If (XYPWRMAH.Aux1 And 4) <> 0 Then
                lidx = 3
            End If
            If (XYPWRMAH.Aux1 And 1) <> 0 Then
                lidx = 2
            End If
            listA = listA Or (lidx << 12)
        End If
    End Sub


    Public Sub unselect()
        GroupProp.Enabled = False
        GroupProp.Text = "Properties"
        CheckBox0.Text = "--"
        CheckBox1.Text = "--"
        CheckBox2.Text = "--"
        CheckBox3.Text = "--"
        CheckBox4.Text = "--"
        CheckBox5.Text = "--"
        CheckBox6.Text = "--"
        CheckBox7.Text = "--"
        CheckBox8.Text = "--"
        CheckBox9.Text = "--"
        CheckBox10.Text = "--"
        CheckBox11.Text = "--"
        ResetPropVisibility()
        ' Only the captions were reset above. The Checked states still hold the selected control's
        ' values, so PropToControl stores any edits into it before the selection is dropped.
        Me.PropToControl()
        ' With no selection PropToControl returned at once, and only the panel reset applies.
        If selCtrl Is Nothing Then Exit Sub
        selCtrl.BackColor = Color.Transparent
        InvalidateSel()
        Try
            ' Every buddy checkbox gets its background reset to Azure, removing any highlight.
            For Each ctl As Control In GroupCheck.Controls
                Dim buddy As CheckBox = TryCast(ctl, CheckBox)
                If buddy IsNot Nothing Then
                    buddy.BackColor = Color.Azure
                End If
            Next
        Catch ex As Exception

        End Try
        selCtrl.Selected = False
        selCtrl = Nothing
    End Sub

    ''' <summary>
    ''' Reverses PropFromControl's mapping: CheckBox0-5 become Aux1 bits 0-5 and CheckBox6-11 become
    ''' Aux2 bits 0-5. Ticking CheckBox0, CheckBox2 and CheckBox7 gives Aux1 5 and Aux2 2.
    ''' xy_aux1/xy_aux2 are shared fields that SaveFile also reads.
    ''' </summary>
    Public Sub PropToControl()
        If selCtrl Is Nothing Then Exit Sub
        xy_aux1 = 0
        xy_aux2 = 0
        If CheckBox0.Checked Then xy_aux1 = xy_aux1 Or 1
        If CheckBox1.Checked Then xy_aux1 = xy_aux1 Or 2
        If CheckBox2.Checked Then xy_aux1 = xy_aux1 Or 4
        If CheckBox3.Checked Then xy_aux1 = xy_aux1 Or 8
        If CheckBox4.Checked Then xy_aux1 = xy_aux1 Or 16
        If CheckBox5.Checked Then xy_aux1 = xy_aux1 Or 32
        If CheckBox6.Checked Then xy_aux2 = xy_aux2 Or 1
        If CheckBox7.Checked Then xy_aux2 = xy_aux2 Or 2
        If CheckBox8.Checked Then xy_aux2 = xy_aux2 Or 4
        If CheckBox9.Checked Then xy_aux2 = xy_aux2 Or 8
        If CheckBox10.Checked Then xy_aux2 = xy_aux2 Or 16
        If CheckBox11.Checked Then xy_aux2 = xy_aux2 Or 32
        selCtrl.Aux1 = xy_aux1
        selCtrl.Aux2 = xy_aux2
        ' The combo choices are written into listA/listB, and the code numbers are kept on the
        ' control.
        selCtrl.List1Idx = StoreListSel(CBList1, selCtrl.List1)
        selCtrl.List2Idx = StoreListSel(CBList2, selCtrl.List2)
    End Sub

    ''' <summary>
    ''' Descriptor layout as these methods read it: char 1 picks listA ("A") or listB (anything
    ''' else), char 2 is the field digit, chars 4-5 the panel position code, and from char 7 come
    ''' entries shaped digit;text;. Returns the code of the combo's current text after writing it
    ''' into that 3-bit field.
    ''' </summary>
    Public Function StoreListSel(ByVal cblist As ComboBox, ByVal listTx As String) As Integer
        Dim nr As Integer
        Dim t As String
        Dim idx As Integer
        If listTx Is Nothing Then Return 0
        ' Descriptors six characters or shorter, or starting with ";", return 0 and leave
        ' listA/listB unchanged.
        If listTx.Length <= 6 Then Return 0
        If Mid(listTx, 1, 1) = ";" Then Return 0
        ' A text that matches no entry yields code 0 from ListNr.
        nr = ListNr(listTx, cblist.Text)
        t = Mid(listTx, 1, 1)
        idx = Val(Mid(listTx, 2, 1))
        'Clear
        If t = "A" Then
            ' Clears, then sets, the field. For idx 1 and nr 3, bits 3-5 are cleared (mask Not 56)
            ' and 24 is ORed in.
            listA = listA And Not (7 << (3 * idx))
            listA = listA Or (nr << (3 * idx))
        Else
            listB = listB And Not (7 << (3 * idx))
            listB = listB Or (nr << (3 * idx))
        End If
        Return nr
    End Function

    ''' <summary>
    ''' Shows all twelve checkboxes and hides both combos. FillList then hides only the checkbox
    ''' that a combo replaces.
    ''' </summary>
    Public Sub ResetPropVisibility()
        CheckBox0.Visible = True
        CheckBox1.Visible = True
        CheckBox2.Visible = True
        CheckBox3.Visible = True
        CheckBox4.Visible = True
        CheckBox5.Visible = True
        CheckBox6.Visible = True
        CheckBox7.Visible = True
        CheckBox8.Visible = True
        CheckBox9.Visible = True
        CheckBox10.Visible = True
        CheckBox11.Visible = True
        CBList1.Visible = False
        CBList2.Visible = False
    End Sub
    'loads property page
    Private Sub PropFromControl(ByVal ctrl As FPV_manager.OSDControl)
        ' An empty Attr text leaves the caption as it was, such as the "--" set by unselect.
        If ctrl.Attr0 <> "" Then CheckBox0.Text = ctrl.Attr0
        If ctrl.Attr1 <> "" Then CheckBox1.Text = ctrl.Attr1
        If ctrl.Attr2 <> "" Then CheckBox2.Text = ctrl.Attr2
        If ctrl.Attr3 <> "" Then CheckBox3.Text = ctrl.Attr3
        If ctrl.Attr4 <> "" Then CheckBox4.Text = ctrl.Attr4
        If ctrl.Attr5 <> "" Then CheckBox5.Text = ctrl.Attr5
        If ctrl.Attr6 <> "" Then CheckBox6.Text = ctrl.Attr6
        If ctrl.Attr7 <> "" Then CheckBox7.Text = ctrl.Attr7
        If ctrl.Attr8 <> "" Then CheckBox8.Text = ctrl.Attr8
        If ctrl.Attr9 <> "" Then CheckBox9.Text = ctrl.Attr9
        If ctrl.Attr10 <> "" Then CheckBox10.Text = ctrl.Attr10
        If ctrl.Attr11 <> "" Then CheckBox11.Text = ctrl.Attr11
        ' Uses the same bit mapping as PropToControl, so loading and storing round-trip.
        CheckBox0.Checked = (ctrl.Aux1 And 1) <> 0
        CheckBox1.Checked = (ctrl.Aux1 And 2) <> 0
        CheckBox2.Checked = (ctrl.Aux1 And 4) <> 0
        CheckBox3.Checked = (ctrl.Aux1 And 8) <> 0
        CheckBox4.Checked = (ctrl.Aux1 And 16) <> 0
        CheckBox5.Checked = (ctrl.Aux1 And 32) <> 0
        CheckBox6.Checked = (ctrl.Aux2 And 1) <> 0
        CheckBox7.Checked = (ctrl.Aux2 And 2) <> 0
        CheckBox8.Checked = (ctrl.Aux2 And 4) <> 0
        CheckBox9.Checked = (ctrl.Aux2 And 8) <> 0
        CheckBox10.Checked = (ctrl.Aux2 And 16) <> 0
        CheckBox11.Checked = (ctrl.Aux2 And 32) <> 0
        ResetPropVisibility()
        ' This must follow ResetPropVisibility. FillList hides the checkbox the combo covers, and
        ' the opposite order would show it again.
        FillList(CBList1, ctrl.List1)
        FillList(CBList2, ctrl.List2)
        If ctrl.Name = "XYMONIT" Then
            MonPanel.Visible = True
            UpdateMonBtn()
        Else
            MonPanel.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from a descriptor. Nothing, fewer than 6 characters, or a leading ";"
    ''' leaves it empty and hidden.
    ''' </summary>
    Public Sub FillList(ByVal cblist As ComboBox, ByVal listTx As String)
        Dim d As String
        Dim i As Integer
        cblist.Items.Clear()
        cblist.Visible = False
        If listTx Is Nothing Then Exit Sub
        If listTx.Length < 6 Then Exit Sub
        If Mid(listTx, 1, 1) = ";" Then Exit Sub
        cblist.Visible = True
        d = Mid(listTx, 4, 2)
        Dim t As Integer = 0
        Dim l As Integer = 0
        Dim idx As Integer = 0
        Dim checkbox As CheckBox = Nothing
        ' L0-L5 and R0-R5 place the combo over CheckBox0-5 or CheckBox6-11 and hide that checkbox.
        ' L6 and R6 place it 4 pixels below CheckBox5 or CheckBox11 with tab index 7 or 13. Any
        ' other code gives left, top and tab index 0.
        Select Case d
            Case "L0"
                checkbox = CheckBox0
            Case "L1"
                checkbox = CheckBox1
            Case "L2"
                checkbox = CheckBox2
            Case "L3"
                checkbox = CheckBox3
            Case "L4"
                checkbox = CheckBox4
            Case "L5"
                checkbox = CheckBox5
            Case "L6"
                l = CheckBox5.Left
                t = CheckBox5.Bottom + 4
                idx = 7
            Case "R0"
                checkbox = CheckBox6
            Case "R1"
                checkbox = CheckBox7
            Case "R2"
                checkbox = CheckBox8
            Case "R3"
                checkbox = CheckBox9
            Case "R4"
                checkbox = CheckBox10
            Case "R5"
                checkbox = CheckBox11
            Case "R6"
                l = CheckBox11.Left
                t = CheckBox11.Bottom + 4
                idx = 13
        End Select
        If checkbox Is Nothing Then
            cblist.Left = l
            cblist.Top = t
            cblist.TabIndex = idx
        Else
            cblist.Left = checkbox.Left
            cblist.Top = checkbox.Top - 4
            cblist.TabIndex = checkbox.TabIndex
            checkbox.Visible = False
        End If
        Dim o As Integer = 0
        d = Mid(listTx, 1, 1)
        i = Val(Mid(listTx, 2, 1))
        If d = "A" Then
            ' o is the code currently held in the descriptor's 3-bit field.
            o = (listA >> (3 * i)) And 7
        Else
            o = (listB >> (3 * i)) And 7
        End If
        ' Only codes 0-7 with non-empty text become items, so item index can differ from code.
        ' With entries for codes 0 and 2 and o = 2, the second item (index 1) is selected. If no
        ' entry has code o, nothing is selected.
        For idx = 0 To 7
            Dim s As String = ListText(listTx, idx)
            If s <> "" Then
                cblist.Items.Add(s)
                If idx = o Then
                    cblist.SelectedIndex = cblist.Items.Count - 1
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the text for code nr from the entries after char 6, or "" if none. Trace
    ''' "0;Off;1;On;" with nr 1: "0;" is dropped, "Off" is skipped, "1;" is dropped, semi is 2 and
    ''' "On" is returned.
    ''' </summary>
    Public Function ListText(ByVal listTx As String, ByVal nr As Integer) As String
        Dim s As String
        s = Mid(listTx, 7)
        ' Parsing stops once three or fewer characters remain.
        While s.Length > 3
            Dim semi As Integer = s.IndexOf(";")
            ' Each entry must be a single digit followed by ";"; anything else ends the search
            ' with "".
            If semi <> 1 Then Return ""
            Dim c As Integer = Val(Mid(s, 1, 1))
            s = Mid(s, 3)
            semi = s.IndexOf(";")
            ' A one-character text is never returned, because semi must exceed 1.
            If semi > 1 Then
                If c = nr Then
                    Return Mid(s, 1, semi)
                End If
            End If
            ' Skips past the entry's text and its closing ";".
            s = Mid(s, semi + 2)
        End While
        Return ""
    End Function

    ''' <summary>
    ''' Reverse of ListText: gives the code for a text. A text that is not found returns 0, the same
    ''' as code 0.
    ''' </summary>
    Public Function ListNr(ByVal listTx As String, ByVal item As String) As Integer
        Dim s As String
        s = Mid(listTx, 7)
        While s.Length > 3
            Dim semi As Integer = s.IndexOf(";")
            If semi <> 1 Then Return 0
            Dim c As Integer = Val(Mid(s, 1, 1))
            s = Mid(s, 3)
            semi = s.IndexOf(";")
            If semi > 1 Then
                If item = Mid(s, 1, semi) Then
                    Return c
                End If
            End If
            s = Mid(s, semi + 2)
        End While
        Return 0
    End Function

    ''' <summary>
    ''' Reads the current code from the descriptor's field. Unlike FillList and StoreListSel, a
    ''' leading ";" is not rejected. A descriptor starting "B2" returns bits 6-8 of listB.
    ''' </summary>
    Public Function GetIdxFromList(ByVal listTx As String)
        Dim d As String
        Dim i As Integer
        If listTx Is Nothing Then Return 0
        If listTx.Length < 6 Then Return 0
        d = Mid(listTx, 1, 1)
        i = Val(Mid(listTx, 2, 1))
        If d = "A" Then
            Return (listA >> (3 * i)) And 7
        Else
            Return (listB >> (3 * i)) And 7
        End If
    End Function

    Public Sub SaveFile(ByVal fname As String)
        Dim doc As XmlDocument
        Dim root As XmlElement
        Dim node As XmlElement
        Dim docNode As XmlNode
        Dim attr As XmlAttribute
        ' unselect commits the selected control's checkbox edits and list choices to it and to
        ' listA/listB before anything is written.
        unselect()
        ' Restart comes before the GetNext loop. Each pass writes whatever xy_name, xy_id, xy_x,
        ' xy_y, xy_aux1, xy_aux2 and xy_text hold after GetNext returns True.
        Restart()
        doc = New XmlDocument()
        docNode = doc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
        doc.AppendChild(docNode)
        root = doc.CreateElement("GarrolioOSD")
        doc.AppendChild(root)
        node = doc.CreateElement("Layout")
        root.AppendChild(node)
        attr = doc.CreateAttribute("name")
        attr.Value = layoutName
        node.Attributes.Append(attr)
        docNode = doc.CreateElement("Description")
        node.AppendChild(docNode)
        docNode.AppendChild(doc.CreateTextNode("Generated by FPV_manager (C)2016 Sample Author"))
        ' The two list records come first and carry only name and x, which is all ParseXML reads
        ' from them.
        Dim xy As XmlElement = doc.CreateElement("SETXY")
        node.AppendChild(xy)
        attr = doc.CreateAttribute("name")
        attr.Value = "XY_LISTA"
        xy.Attributes.Append(attr)
        attr = doc.CreateAttribute("x")
        attr.Value = listA
        xy.Attributes.Append(attr)
        xy = doc.CreateElement("SETXY")
        node.AppendChild(xy)
        attr = doc.CreateAttribute("name")
        attr.Value = "XY_LISTB"
        xy.Attributes.Append(attr)
        attr = doc.CreateAttribute("x")
        attr.Value = listB
        xy.Attributes.Append(attr)
        While GetNext()
            xy = doc.CreateElement("SETXY")
            node.AppendChild(xy)
            attr = doc.CreateAttribute("name")
            attr.Value = xy_name
            xy.Attributes.Append(attr)
            attr = doc.CreateAttribute("id")
            attr.Value = xy_id
            xy.Attributes.Append(attr)
            attr = doc.CreateAttribute("x")
            attr.Value = xy_x
            xy.Attributes.Append(attr)
            attr = doc.CreateAttribute("y")
            attr.Value = xy_y
            xy.Attributes.Append(attr)
            attr = doc.CreateAttribute("aux1")
            attr.Value = xy_aux1
            xy.Attributes.Append(attr)
            attr = doc.CreateAttribute("aux2")
            attr.Value = xy_aux2
            xy.Attributes.Append(attr)
            ' The XYMONIT record gets six MONIT children, for slots 0-5, instead of a text node.
            If xy_name <> "XYMONIT" Then
                xy.AppendChild(doc.CreateTextNode(xy_text))
            Else
                For i As Integer = 0 To 5
                    Dim mon As XmlElement = doc.CreateElement("MONIT")
                    xy.AppendChild(mon)
                    attr = doc.CreateAttribute("nr")
                    attr.Value = i
                    mon.Attributes.Append(attr)
                    attr = doc.CreateAttribute("name")
                    attr.Value = IIf(MnName(i) <> "", MnName(i), "")
                    mon.Attributes.Append(attr)
                    attr = doc.CreateAttribute("action")
                    attr.Value = MnAction(i)
                    mon.Attributes.Append(attr)
                    attr = doc.CreateAttribute("condition")
                    attr.Value = MnCond(i)
                    mon.Attributes.Append(attr)
                    attr = doc.CreateAttribute("value")
                    attr.Value = MnValue(i)
                    mon.Attributes.Append(attr)
                    attr = doc.CreateAttribute("chanRC")
                    attr.Value = MnChanRC(i)
                    mon.Attributes.Append(attr)
                    attr = doc.CreateAttribute("flag")
                    attr.Value = MnFlag(i)
                    mon.Attributes.Append(attr)
                Next
            End If
        End While
        ' XmlDocument.Save creates the file or overwrites an existing one.
        doc.Save(fname)
    End Sub

End Class
