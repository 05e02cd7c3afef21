' The OSD's layout slots, as the main window's Read from OSD / Write to OSD menus use them: slot 0
' the current layout, 1 to 4 the user layouts. Each element goes to the OSD as GetNext yields it
' and comes back through StoreCtrl: its id, x, y (display units, x + 500 when hidden), aux1, aux2.

Partial Public Class Designer

    ' API id of an element in a slot: LAYOUT_SLOT_API + slot * LAYOUT_SLOT_IDS + element id
    Public Const LAYOUT_SLOT_API As UInt32 = 8000
    Public Const LAYOUT_SLOT_IDS As UInt32 = 100

    Public Function WriteSlot(ByVal dev As HID_connector, ByVal slot As Integer) As Boolean
        ' pending property edits go into the selected element first, as SaveFile does
        unselect()
        Restart()
        While GetNext()
            If xy_id Then
                If dev.WriteAPI1_Long8(LAYOUT_SLOT_API + slot * LAYOUT_SLOT_IDS + xy_id, xy_id, xy_x, xy_y, xy_aux1, xy_aux2, 0, 0, 0) = 0 Then Return False
            End If
        End While
        Return True
    End Function

    Public Function ReadSlot(ByVal dev As HID_connector, ByVal slot As Integer) As Boolean
        unselect()
        selLocked = True
        Restart()
        While GetNext()
            If xy_id Then
                dev.ReadAPI1_Long(LAYOUT_SLOT_API + slot * LAYOUT_SLOT_IDS + xy_id)
                If dev.api1_err <> "" Then selLocked = False : Return False
                ' the reply echoes the id; an element the slot doesn't hold keeps its place
                If dev.api1_l0 = xy_id Then
                    xy_x = dev.api1_l1 : xy_y = dev.api1_l2
                    xy_aux1 = dev.api1_l3 : xy_aux2 = dev.api1_l4
                    StoreCtrl()
                End If
            End If
        End While
        selLocked = False
        Me.Invalidate()
        Return True
    End Function

End Class
