''' <summary>
''' Holds one integer log value flagged as invalid, freshly received or copied from another
''' instance. Receive stores new data, From copies, Invalidate clears, and the queries answer 1 or
''' VAL_INVALID.
''' </summary>
Public Class DtaInfo
    Public Const VAL_INVALID As UInt16 = 0
    Public Const VAL_RECEIVED As UInt16 = 1
    Public Const VAL_COPIED As UInt16 = 2
    Public valid As Short
    Public value As Integer

    Public Sub From(src As DtaInfo)
        ' Any nonzero source state counts, so copying a copied value keeps it copied.
        If src.valid Then
            Me.valid = VAL_COPIED
            Me.value = src.value
        Else
            Me.valid = VAL_INVALID
            Me.value = 0
        End If
    End Sub

    Public Sub Invalidate()
        valid = VAL_INVALID
        value = 0
    End Sub

    Public Function IsValid() As UInt16
        ' Received and copied states both answer VAL_RECEIVED here.
        If valid <> 0 Then
            Return VAL_RECEIVED
        Else
            Return VAL_INVALID
        End If
    End Function
    Public Sub Receive(v As Integer)
        value = v
        valid = VAL_RECEIVED
    End Sub
    Public Function IsReceived() As UInt16
        If valid = VAL_RECEIVED Then Return VAL_RECEIVED Else Return VAL_INVALID
    End Function
    Public Function IsCopied() As UInt16
        If valid = VAL_COPIED Then Return 1 Else Return VAL_INVALID
    End Function
End Class
