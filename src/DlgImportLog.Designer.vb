<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgImportLog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LogList = New System.Windows.Forms.CheckedListBox()
        Me.BtnImport = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.ChkRemove = New System.Windows.Forms.CheckBox()
        Me.LogPathTx = New System.Windows.Forms.TextBox()
        Me.LogPathBtn = New System.Windows.Forms.Button()
        Me.LogFolderBrowse = New System.Windows.Forms.FolderBrowserDialog()
        Me.BtnSelUnsel = New System.Windows.Forms.Button()
        Me.ChkAddDate = New System.Windows.Forms.CheckBox()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LogList
        '
        Me.LogList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogList.CheckOnClick = True
        Me.LogList.FormattingEnabled = True
        Me.LogList.Location = New System.Drawing.Point(12, 12)
        Me.LogList.Name = "LogList"
        Me.LogList.Size = New System.Drawing.Size(410, 289)
        Me.LogList.Sorted = True
        Me.LogList.TabIndex = 0
        '
        'BtnImport
        '
        Me.BtnImport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnImport.Location = New System.Drawing.Point(187, 390)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(75, 23)
        Me.BtnImport.TabIndex = 1
        Me.BtnImport.Text = "Import sel."
        Me.BtnImport.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnCancel.Location = New System.Drawing.Point(347, 390)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'ChkRemove
        '
        Me.ChkRemove.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ChkRemove.AutoSize = True
        Me.ChkRemove.Checked = True
        Me.ChkRemove.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRemove.Location = New System.Drawing.Point(15, 343)
        Me.ChkRemove.Name = "ChkRemove"
        Me.ChkRemove.Size = New System.Drawing.Size(215, 17)
        Me.ChkRemove.TabIndex = 3
        Me.ChkRemove.Text = "Remove from GroundStation after import"
        Me.ChkRemove.UseVisualStyleBackColor = True
        '
        'LogPathTx
        '
        Me.LogPathTx.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LogPathTx.Location = New System.Drawing.Point(93, 316)
        Me.LogPathTx.Name = "LogPathTx"
        Me.LogPathTx.Size = New System.Drawing.Size(329, 20)
        Me.LogPathTx.TabIndex = 4
        '
        'LogPathBtn
        '
        Me.LogPathBtn.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LogPathBtn.Location = New System.Drawing.Point(12, 314)
        Me.LogPathBtn.Name = "LogPathBtn"
        Me.LogPathBtn.Size = New System.Drawing.Size(75, 23)
        Me.LogPathBtn.TabIndex = 5
        Me.LogPathBtn.Text = "To folder:"
        Me.LogPathBtn.UseVisualStyleBackColor = True
        '
        'LogFolderBrowse
        '
        Me.LogFolderBrowse.Description = "Select path to store logs imported from GroundStation."
        '
        'BtnSelUnsel
        '
        Me.BtnSelUnsel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnSelUnsel.Location = New System.Drawing.Point(106, 390)
        Me.BtnSelUnsel.Name = "BtnSelUnsel"
        Me.BtnSelUnsel.Size = New System.Drawing.Size(75, 23)
        Me.BtnSelUnsel.TabIndex = 7
        Me.BtnSelUnsel.Text = "Sel/Unsel all"
        Me.BtnSelUnsel.UseVisualStyleBackColor = True
        '
        'ChkAddDate
        '
        Me.ChkAddDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ChkAddDate.AutoSize = True
        Me.ChkAddDate.Checked = True
        Me.ChkAddDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAddDate.Location = New System.Drawing.Point(15, 366)
        Me.ChkAddDate.Name = "ChkAddDate"
        Me.ChkAddDate.Size = New System.Drawing.Size(140, 17)
        Me.ChkAddDate.TabIndex = 8
        Me.ChkAddDate.Text = "Add date to log filename"
        Me.ChkAddDate.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnDelete.Location = New System.Drawing.Point(266, 390)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(75, 23)
        Me.BtnDelete.TabIndex = 9
        Me.BtnDelete.Text = "Delete sel."
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'DlgImportLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 425)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.ChkAddDate)
        Me.Controls.Add(Me.BtnSelUnsel)
        Me.Controls.Add(Me.LogPathBtn)
        Me.Controls.Add(Me.LogPathTx)
        Me.Controls.Add(Me.ChkRemove)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnImport)
        Me.Controls.Add(Me.LogList)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(450, 300)
        Me.Name = "DlgImportLog"
        Me.ShowInTaskbar = False
        Me.Text = "Import selected logs from  GroundStation's SD card:"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LogList As CheckedListBox
    Friend WithEvents BtnImport As Button
    Friend WithEvents BtnCancel As Button
    Friend WithEvents ChkRemove As CheckBox
    Friend WithEvents LogPathTx As TextBox
    Friend WithEvents LogPathBtn As Button
    Friend WithEvents LogFolderBrowse As FolderBrowserDialog
    Friend WithEvents BtnSelUnsel As Button
    Friend WithEvents ChkAddDate As CheckBox
    Friend WithEvents BtnDelete As Button
End Class
