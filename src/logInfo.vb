''' <summary>
''' Groups DtaInfo log fields with a seconds count and a bitmask of the packets that arrived. The
''' constructor creates the field objects that Clear and CopyFrom then reuse in place; CopyFrom
''' marks the source values as copied and empties the packet mask.
''' </summary>
Public Class logInfo
    Private Const gps_jdn_ns As Double = 0.185185185
    Public fields(65) As DtaInfo        'log data fields
    Public packReceived As UInteger        'which values arrived in previous packet?
    Public Function Bitmask(pack As UInteger) As UInteger
        Static values As UInteger() = {1, 2, 4, 8, 16, 32, 64, 128, 256, 512, 1024, 2048, 4096, 8192, 16384, 32768, 65536, 131072, 262144, 524288, 1048576, 2097152, 4194304, 8388608, 16777216, 33554432, 67108864, 134217728, 268435456, 536870912, 1073741824, 0}
        ' Pack 3 gives 8; anything past 30, including 31, clamps to 30 and gives 1073741824.
        If pack > 30 Then pack = 30
        Return values(pack)
    End Function
    Public Function IsPackReceived(pack As UInteger) As UInteger
        ' Nonzero only when that packet's bit is set, e.g. mask 10 with pack 1 gives 2.
        Return Me.packReceived And (Bitmask(pack))
    End Function

    Public sec As Integer               'sek

    Public Sub Clear()
        Me.packReceived = 0
        Me.sec = 0
        For i As Integer = 0 To 64
            fields(i).Invalidate()
        Next
    End Sub

    Public Sub CopyFrom(src As logInfo)
        Me.packReceived = 0                 'nothing is received
        Me.sec = src.sec
        For i As Integer = 0 To 64
            fields(i).From(src.fields(i))   'previously invalid or received is copied as copied
        Next
    End Sub

    Public Sub New()
        packReceived = 0
        sec = 0
        For i As Integer = 0 To 64
            Me.fields(i) = New DtaInfo
        Next
    End Sub
End Class
