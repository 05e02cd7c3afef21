''' <summary>
''' Checks that copying a record into a new one keeps its second and field values, marks each
''' carried field as copied rather than received, and clears its received-packet bits.
''' </summary>
Public Class LogRecordTests
    <Fact>
    Public Sub CopyFromCarriesFieldsForwardAsCopiedAndClearsPackets()
        Dim prev As New logInfo
        prev.sec = 12
        prev.packReceived = prev.Bitmask(3)
        prev.fields(FIELD_IDX.alt).Receive(150)
        Dim cur As New logInfo
        cur.CopyFrom(prev)
        Assert.Equal(12, cur.sec)
        Assert.Equal(0UI, cur.IsPackReceived(3))
        Assert.Equal(150, cur.fields(FIELD_IDX.alt).value)
        Assert.Equal(1US, cur.fields(FIELD_IDX.alt).IsCopied())
        Assert.Equal(DtaInfo.VAL_INVALID, cur.fields(FIELD_IDX.alt).IsReceived())
        Assert.Equal(DtaInfo.VAL_INVALID, cur.fields(0).IsValid())
    End Sub
End Class
