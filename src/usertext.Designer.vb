<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usertext
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UserText = New System.Windows.Forms.DataGridView()
        Me.UTG_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UTG_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UTG_TEXT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.UserText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UserText
        '
        Me.UserText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserText.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.UserText.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UTG_ID, Me.UTG_NAME, Me.UTG_TEXT})
        Me.UserText.Location = New System.Drawing.Point(3, 3)
        Me.UserText.Name = "UserText"
        Me.UserText.Size = New System.Drawing.Size(485, 213)
        Me.UserText.TabIndex = 0
        '
        'UTG_ID
        '
        Me.UTG_ID.Frozen = True
        Me.UTG_ID.HeaderText = "NR"
        Me.UTG_ID.Name = "NR"
        Me.UTG_ID.ReadOnly = True
        Me.UTG_ID.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'UTG_NAME
        '
        Me.UTG_NAME.Frozen = True
        Me.UTG_NAME.HeaderText = "USE"
        Me.UTG_NAME.Name = "USE"
        Me.UTG_NAME.ReadOnly = True
        Me.UTG_NAME.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'UTG_TEXT
        '
        Me.UTG_TEXT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.UTG_TEXT.HeaderText = "Text"
        Me.UTG_TEXT.MaxInputLength = 64
        Me.UTG_TEXT.Name = "Text"
        '
        'usertext
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(490, 267)
        CType(Me.UserText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UserText As DataGridView
    Friend WithEvents UTG_ID As DataGridViewTextBoxColumn
    Friend WithEvents UTG_NAME As DataGridViewTextBoxColumn
    Friend WithEvents UTG_TEXT As DataGridViewTextBoxColumn
End Class
