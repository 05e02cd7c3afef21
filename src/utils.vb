''' <summary>
''' Shared helpers: string keys that name saved folder settings, a get/set pair that reads and
''' stores those folders through My.Settings, and a 16-bit sign conversion.
''' </summary>
Module utils
    Public Const t_pathMap As String = "pathMap"
    Public Const t_pathLayout As String = "pathLayout"
    Public Const t_pathMission As String = "pathMission"
    Public Const t_pathBackup As String = "pathBackup"
    Public Const t_pathLog As String = "pathLog"
    Public Const t_pathFirmware As String = "pathFirmware"
    Public Const t_pathVehicle As String = "pathVehicle"
    Public Const t_pathLaunch As String = "pathLaunch"

    Public Function GetInitialPath(ByVal id As String) As String
        Dim s As String = ""

        Try
            s = CStr(My.Settings.Item(id))
        Catch ex As Exception
            Debug.Write("settings path: """ & id & """ not found")
        End Try

        ' A key that is missing or holds an empty string falls back to the executable's folder, so
        ' callers still get a folder.
        If s = "" Then
            s = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
        End If

        Return s
    End Function

    Public Sub SetInitialPath(ByVal id As String, ByVal pathname As String)
        Try
            ' Only the folder part of pathname is stored, so a selected file path saves the
            ' directory that contains it. An unknown key is only written to debug output.
            My.Settings.Item(id) = System.IO.Path.GetDirectoryName(pathname)
        Catch ex As Exception
            Debug.Write("settings path: """ & id & """ not found")
        End Try
    End Sub

#Region "Signed/Unsigned conversion"
    ''' <summary>
    ''' Reads a 0–65535 value as two's-complement 16-bit, so 65535 becomes -1 and 32768 becomes
    ''' -32768, while 0–32767 come back unchanged.
    ''' </summary>
    Public Function GetSigned16(ByVal uval As Integer) As Integer
        If uval > 32767 Then
            uval = uval - 65536
        End If
        Return uval
    End Function
#End Region

End Module
