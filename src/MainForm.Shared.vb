Partial Public Class MainForm

    ''' <summary>
    ''' The program's version, as backups name their creator.
    ''' </summary>
    Public Shared ReadOnly ver As String = My.Application.Info.Version.ToString(3)

    ''' <summary>
    ''' The registration check. Its source is not part of this program's files: it stays in force
    ''' and answers False, so the registered-only extras stay off.
    ''' </summary>
    Public Shared Function Registered() As Boolean
        Return False
    End Function
End Class
