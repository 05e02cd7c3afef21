Imports System.IO

''' <summary>
''' The logs the ground station keeps (.gsl, README), reached through its API: the import from the
''' GS (menu ImportGSlog, DlgImportLog).
''' </summary>
Public Module GsLogImport
    Public Const API_LOG_INFO As UInt32 = 800     ' read: l0 number of logs, l1 bytes in the selected log
    Public Const API_LOG_SELECT As UInt32 = 801   ' write: log index, read position (bytes)
    Public Const API_LOG_NAME As UInt32 = 802     ' read text: name of the selected log
    Public Const API_LOG_DATA As UInt32 = 803     ' read: the next 40 bytes of the selected log
    Public Const API_LOG_DELETE As UInt32 = 804   ' write: log index

    ''' <summary>
    ''' Shows the GS's logs in DlgImportLog. OK copies the ticked ones into the chosen folder as
    ''' name.gsl (name_yyyy-MM-dd.gsl with ChkAddDate) and, with ChkRemove, deletes them on the GS;
    ''' Abort deletes them on the GS. Returns the dialog's result.
    ''' </summary>
    Public Function ImportGSLogs(gs As HID_connector) As DialogResult
        Dim index As New Dictionary(Of String, Integer)
        Dim count As Integer = gs.ReadAPI1_Long(API_LOG_INFO)
        For i As Integer = 0 To count - 1
            gs.WriteAPI1_Long(API_LOG_SELECT, i, 0, 0, 0)
            index(gs.ReadAPI1_Text(API_LOG_NAME)) = i
        Next
        Using dlg As New DlgImportLog
            dlg.LogList.Items.AddRange(index.Keys.ToArray())
            Dim result As DialogResult = dlg.ShowDialog()
            Dim ticked = dlg.LogList.CheckedItems.Cast(Of String)().ToArray()
            If result = DialogResult.OK Then
                For Each name As String In ticked
                    Dim fname As String = name
                    If dlg.ChkAddDate.Checked Then fname = name & "_" & Now.ToString("yyyy-MM-dd")
                    File.WriteAllBytes(Path.Combine(dlg.LogPathTx.Text, fname & ".gsl"), ReadLog(gs, index(name)))
                Next
            End If
            ' Later logs move down when one is deleted: delete from the last.
            If result = DialogResult.Abort Or (result = DialogResult.OK And dlg.ChkRemove.Checked) Then
                For Each i As Integer In ticked.Select(Function(n) index(n)).OrderByDescending(Function(k) k)
                    gs.WriteAPI1_Long(API_LOG_DELETE, i, 0, 0, 0)
                Next
            End If
            Return result
        End Using
    End Function

    Private Function ReadLog(gs As HID_connector, i As Integer) As Byte()
        gs.WriteAPI1_Long(API_LOG_SELECT, i, 0, 0, 0)
        gs.ReadAPI1_Long(API_LOG_INFO)
        Dim size As Integer = gs.api1_l1
        Dim data As New List(Of Byte)
        Do While data.Count < size
            gs.ReadAPI1_Long(API_LOG_DATA)
            For Each l As Long In {gs.api1_l0, gs.api1_l1, gs.api1_l2, gs.api1_l3, gs.api1_l4, gs.api1_l5, gs.api1_l6, gs.api1_l7, gs.api1_l8, gs.api1_l9}
                data.AddRange(BitConverter.GetBytes(CInt(l)))
            Next
        Loop
        Return data.Take(size).ToArray()
    End Function
End Module
