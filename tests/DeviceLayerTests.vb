''' <summary>
''' The device layer against the stand-in devices (stubs/): HID_connector as the program creates
''' it, Initialise, then FindTheHid.
''' </summary>
<Collection("Devices")>
Public Class DeviceLayerTests
    Friend Shared Function Connect(name As String, product As Integer) As HID_connector
        Dim dev As New HID_connector
        dev.Initialise(name, New Form, HID_connector.VENDOR_ID, product)
        Assert.True(dev.FindTheHid(0))
        Return dev
    End Function

    <Fact>
    Public Sub FindsAndIdentifiesADevice()
        Dim ap = Connect("AP", HID_connector.PRODUCT_ID_AP)
        Assert.Equal("AP detected", ap.status)
        Assert.Equal("2.40", ap.Firmware())
        Assert.Equal("S/N=10022, HWID=687B5751-50B41751-57ADFF51", ap.Serial())
        Assert.Equal("1.2", ap.strBoot)
        Assert.Equal("4 A", ap.HWVersion)
        Assert.Equal("10022", ap.SerialNumber)
        ap.CloseCommunications()
    End Sub
End Class
