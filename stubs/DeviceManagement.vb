' Stand-in for the USB device and its Windows driver: the setupapi / user32 device management
' (finding HID device paths by interface GUID, device-change notifications). Here the attached
' devices are the simulated ones plugged in (SimDevice.Connected).

Public Class DeviceManagement
    Public Const DBT_DEVICEARRIVAL As Int32 = &H8000
    Public Const DBT_DEVICEREMOVECOMPLETE As Int32 = &H8004
    Private Const DBT_DEVTYP_DEVICEINTERFACE As Int32 = 5

    Private Shared ReadOnly registrations As New Dictionary(Of IntPtr, IntPtr)
    Private Shared lastNotification As Integer = 0

    ''' <summary>
    ''' Fills devicePathName with the paths of the attached devices of the interface class and
    ''' tells whether there is any.
    ''' </summary>
    Public Function FindDeviceFromGuid(myGuid As Guid, ByRef devicePathName As String()) As Boolean
        If myGuid <> SimDevice.HidGuid Then Return False
        Dim paths As List(Of String) = SimDevice.AttachedPaths()
        If paths.Count = 0 Then Return False
        ReDim Preserve devicePathName(paths.Count - 1)
        For i As Integer = 0 To paths.Count - 1
            devicePathName(i) = paths(i)
        Next
        Return True
    End Function

    Public Function RegisterForDeviceNotifications(devicePathName As String, formHandle As IntPtr, classGuid As Guid, ByRef deviceNotificationHandle As IntPtr) As Boolean
        SyncLock registrations
            lastNotification += 1
            deviceNotificationHandle = New IntPtr(lastNotification)
            registrations(deviceNotificationHandle) = formHandle
        End SyncLock
        Return True
    End Function

    Public Sub StopReceivingDeviceNotifications(deviceNotificationHandle As IntPtr)
        SyncLock registrations
            registrations.Remove(deviceNotificationHandle)
        End SyncLock
    End Sub

    ''' <summary>
    ''' WM_DEVICECHANGE carries a DEV_BROADCAST_DEVICEINTERFACE in LParam: size, device type,
    ''' reserved, class GUID, then the device path as UTF-16 text from byte 28.
    ''' </summary>
    Public Function DeviceNameMatch(m As Message, mydevicePathName As String) As Boolean
        If m.LParam = IntPtr.Zero OrElse mydevicePathName Is Nothing Then Return False
        If Runtime.InteropServices.Marshal.ReadInt32(m.LParam, 4) <> DBT_DEVTYP_DEVICEINTERFACE Then Return False
        Dim name As String = Runtime.InteropServices.Marshal.PtrToStringUni(m.LParam + 28)
        Return String.Compare(name, mydevicePathName, True) = 0
    End Function
End Class
