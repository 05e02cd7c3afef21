' Stand-in for the USB device and its Windows driver: the kernel32 CreateFile that opens a HID
' device by its path. Here it opens the simulated device of that path (SimDevice.vb); a path of no
' plugged-in device gives an invalid handle, as on Windows.

Public Class FileIO
    Public Const FILE_SHARE_READ As Int32 = 1
    Public Const FILE_SHARE_WRITE As Int32 = 2
    Public Const GENERIC_READ As Int32 = &H80000000
    Public Const GENERIC_WRITE As Int32 = &H40000000
    Public Const OPEN_EXISTING As Int32 = 3

    Public Shared Function CreateFile(lpFileName As String, dwDesiredAccess As Int32, dwShareMode As Int32, lpSecurityAttributes As IntPtr, dwCreationDisposition As Int32, dwFlagsAndAttributes As Int32, hTemplateFile As Int32) As Microsoft.Win32.SafeHandles.SafeFileHandle
        Return SimDevice.Open(lpFileName)
    End Function
End Class
