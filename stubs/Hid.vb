' Stand-in for the USB device and its Windows driver: the hid.dll calls of the HID host side
' (attributes, capabilities, input reports by control transfer). Here they reach the simulated
' device behind the handle (SimDevice.vb).

Public Class Hid
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential)>
    Public Structure HIDD_ATTRIBUTES
        Public Size As Int32
        Public VendorID As UInt16
        Public ProductID As UInt16
        Public VersionNumber As UInt16
    End Structure

    Public Structure HIDP_CAPS
        Public InputReportByteLength As Int16
        Public OutputReportByteLength As Int16
        Public FeatureReportByteLength As Int16
    End Structure

    Public DeviceAttributes As HIDD_ATTRIBUTES
    Public Capabilities As HIDP_CAPS

    Public Shared Sub HidD_GetHidGuid(ByRef HidGuid As Guid)
        HidGuid = SimDevice.HidGuid
    End Sub

    Public Shared Function HidD_GetAttributes(HidDeviceObject As Microsoft.Win32.SafeHandles.SafeFileHandle, ByRef Attributes As HIDD_ATTRIBUTES) As Boolean
        Dim dev As SimDevice = SimDevice.Behind(HidDeviceObject)
        If dev Is Nothing Then Return False
        Attributes.VendorID = CUShort(dev.VendorID)
        Attributes.ProductID = CUShort(dev.ProductID)
        Attributes.VersionNumber = dev.BootVersion(0) * 256 + dev.BootVersion(1)
        Return True
    End Function

    Public Function GetDeviceCapabilities(hidHandle As Microsoft.Win32.SafeHandles.SafeFileHandle) As HIDP_CAPS
        Dim caps As New HIDP_CAPS
        If SimDevice.Behind(hidHandle) IsNot Nothing Then
            caps.InputReportByteLength = SimDevice.REPORT_LEN
            caps.OutputReportByteLength = SimDevice.REPORT_LEN
        End If
        Return caps
    End Function

    ''' <summary>
    ''' Replies come by control transfer, not through an input queue, so there is nothing queued
    ''' to drop.
    ''' </summary>
    Public Function FlushQueue(hidHandle As Microsoft.Win32.SafeHandles.SafeFileHandle) As Boolean
        Return SimDevice.Behind(hidHandle) IsNot Nothing
    End Function

    Public Function GetNumberOfInputBuffers(hidDeviceObject As Microsoft.Win32.SafeHandles.SafeFileHandle, ByRef numberOfInputBuffers As Int32) As Boolean
        numberOfInputBuffers = 0
        Return SimDevice.Behind(hidDeviceObject) IsNot Nothing
    End Function

    ''' <summary>
    ''' Asks the device for its input report (its reply to what was last written).
    ''' </summary>
    Public Function GetInputReportViaControlTransfer(hidHandle As Microsoft.Win32.SafeHandles.SafeFileHandle, ByRef inputReportBuffer As Byte()) As Boolean
        Return SimDevice.GetReply(hidHandle, inputReportBuffer)
    End Function

    Public Shared Sub DisplayException(Name As String, e As Exception)
        MessageBox.Show(e.Message, Name)
    End Sub
End Class
