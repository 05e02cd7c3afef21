' Registers devices in an Excel workbook through the Jet OLE DB provider and gives each new entry
' a serial number. OpenDB has to succeed first: it sets the opened and exists flags and the
' connection that Register and CloseDB share. Register treats the device name as a sheet name. It
' reads the highest Serial on that sheet, derives the next serial and inserts a parameterised row.
' It returns the new serial, or an empty string on any failure.
Imports System.Data.OleDb

Public Class DeviceRegister
    Dim con As OleDbConnection

    Public opened As Boolean = False

    Public exists As Boolean = False

    ''' <summary>
    ''' Returns 2 when the file is missing, 1 when the connection cannot be made or opened, and 0 on
    ''' success; because exists is set before the open attempt, exists True with opened False means
    ''' the file is present but could not be opened.
    ''' </summary>
    Public Function OpenDB(ByVal pathname As String) As Integer
        If My.Computer.FileSystem.FileExists(pathname) = False Then
            exists = False
            Return 2
        End If

        exists = True

        Dim provstring As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        Dim sourcestring As String = "Data Source = " & pathname & ";Extended Properties=Excel 8.0;"

        Try
            ' Made here, so a system without the OLE DB provider also ends in the failure return.
            con = New OleDbConnection(provstring & sourcestring)
            con.Open()
            opened = True
        Catch ex As Exception
            Return 1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Closes the connection only when it was opened and clears the flag either way, so calling it
    ''' twice or before OpenDB does nothing harmful.
    ''' </summary>
    Public Sub CloseDB()
        If opened Then
            con.Close()
        End If
        opened = False
    End Sub

    Public Function Register(ByVal device As String, ByVal ArmID As String, ByVal HWid As Integer, ByVal person As String, ByVal info As String) As String
        Dim DTS As DataSet = New DataSet
        Dim DTA As OleDbDataAdapter
        Dim SQLQ As String
        Dim DT As DataTable
        Dim sn As Integer = 0
        Dim serial As String = ""
        ' The timestamp is taken once, at call start, in the current culture's short date and long
        ' time formats.
        Dim dt_now As String = Today.ToShortDateString & ", " & TimeOfDay.ToLongTimeString

        If opened = False Then
            Return ""
        End If

        Try
            ' Removing ] keeps the name from ending the bracketed sheet identifier early, and
            ' Nothing becomes "".
            Dim sheet As String = If(device, "").Replace("]", "")

            SQLQ = "SELECT TOP 1 * FROM [" & sheet & "$] ORDER BY Serial DESC"
            DTA = New OleDbDataAdapter(SQLQ, con)
            DTA.Fill(DTS, "device")
            DT = DTS.Tables("device")

            Dim builder As OleDbCommandBuilder = New OleDbCommandBuilder(DTA)

            If DT.Rows.Count > 0 Then
                Try
                    ' If Serial is empty or cannot convert to Integer, sn stays 0.
                    sn = DT.Rows(0)("Serial")
                Catch ex As Exception

                End Try
            End If

            ' Serials always start above 10000: an empty sheet gives sn 0, then 10000, then serial
            ' "10001"; a last serial of 500 gives "10501"; a last serial of 10005 gives "10006".
            If sn < 10000 Then
                sn = sn + 10000
            End If

            serial = (sn + 1).ToString

            ' The placeholders are positional, so the AddWithValue calls below must stay in column
            ' order; their names are not used for binding.
            SQLQ = "Insert into [" & sheet & "$] (Device, ArmID, Serial, HWID, Person, DateAndTime, Info) values(?, ?, ?, ?, ?, ?, ?)"

            Dim cmd As New OleDbCommand(SQLQ, con)
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@Device", If(device, ""))
            cmd.Parameters.AddWithValue("@ArmID", If(ArmID, ""))
            cmd.Parameters.AddWithValue("@Serial", serial)
            cmd.Parameters.AddWithValue("@HWID", HWid)
            cmd.Parameters.AddWithValue("@Person", If(person, ""))
            cmd.Parameters.AddWithValue("@DateAndTime", dt_now.ToString)
            cmd.Parameters.AddWithValue("@Info", If(info, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            serial = ""
        End Try

        Return serial
    End Function
End Class
