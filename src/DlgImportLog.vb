''' <summary>
''' Dialog that lets the user pick a log folder and reports the choice through DialogResult: OK for
''' import, Cancel, or Abort for delete after a Yes confirmation. The folder box starts from the
''' saved logPath setting, and only the import button writes it back, so the path is kept only
''' through an import. A toggle button checks or clears every entry in LogList.
''' </summary>
Public Class DlgImportLog
    Private Sub LogPathBtn_Click(sender As Object, e As EventArgs) Handles LogPathBtn.Click
        ' Seeds the browser with the typed path so it opens there; the box changes only on OK.
        LogFolderBrowse.SelectedPath = LogPathTx.Text
        If LogFolderBrowse.ShowDialog = DialogResult.OK Then
            LogPathTx.Text = LogFolderBrowse.SelectedPath
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Dim logPath As String
        logPath = My.Settings.logPath
        ' Len gives 0 for an unset setting, so empty or very short values such as "C:" (length 2)
        ' fall back to My Documents.
        If Len(logPath) < 3 Then
            logPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) ' Default 

        End If
        LogPathTx.Text = logPath
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub DlgImportLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnImport_Click(sender As Object, e As EventArgs) Handles BtnImport.Click
        Me.DialogResult = DialogResult.OK

        My.Settings.logPath = LogPathTx.Text
        Me.Close()

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the state the next click applies. It starts Checked, so the first click ticks all and
    ''' the next one clears every tick.
    ''' </summary>
    Dim cs As CheckState = CheckState.Checked
    Private Sub BtnSelUnsel_Click(sender As Object, e As EventArgs) Handles BtnSelUnsel.Click

        If cs = CheckState.Checked Then
            For i = 0 To LogList.Items.Count - 1
                LogList.SetItemCheckState(i, CheckState.Checked)
            Next
            cs = CheckState.Unchecked
        Else
            For i = 0 To LogList.Items.Count - 1
                LogList.SetItemCheckState(i, CheckState.Unchecked)
            Next
            cs = CheckState.Checked
        End If
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        If MsgBox("Delete selected log(s)?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The dialog itself deletes nothing; it only returns Abort after a Yes.
            Me.DialogResult = DialogResult.Abort
            Me.Close()
        End If
    End Sub

End Class
