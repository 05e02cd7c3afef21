<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class testowa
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.oblicz = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sk1 = New System.Windows.Forms.TextBox()
        Me.sk2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.wynik = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(110, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'oblicz
        '
        Me.oblicz.Location = New System.Drawing.Point(191, 193)
        Me.oblicz.Name = "oblicz"
        Me.oblicz.Size = New System.Drawing.Size(75, 23)
        Me.oblicz.TabIndex = 1
        Me.oblicz.Text = "Sumuj..."
        Me.oblicz.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(461, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "="
        '
        'sk1
        '
        Me.sk1.Location = New System.Drawing.Point(182, 145)
        Me.sk1.Name = "sk1"
        Me.sk1.Size = New System.Drawing.Size(100, 20)
        Me.sk1.TabIndex = 3
        '
        'sk2
        '
        Me.sk2.Location = New System.Drawing.Point(332, 145)
        Me.sk2.Name = "sk2"
        Me.sk2.Size = New System.Drawing.Size(105, 20)
        Me.sk2.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(287, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "+"
        '
        'wynik
        '
        Me.wynik.Location = New System.Drawing.Point(491, 145)
        Me.wynik.Name = "wynik"
        Me.wynik.Size = New System.Drawing.Size(91, 20)
        Me.wynik.TabIndex = 6
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Data, Me.Value})
        Me.DataGridView1.Location = New System.Drawing.Point(608, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(240, 340)
        Me.DataGridView1.TabIndex = 7
        '
        'Data
        '
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        '
        'Value
        '
        Me.Value.HeaderText = "Value"
        Me.Value.Name = "Value"
        Me.Value.ReadOnly = True
        '
        'testowa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 388)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.wynik)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.sk2)
        Me.Controls.Add(Me.sk1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.oblicz)
        Me.Controls.Add(Me.Button1)
        Me.Name = "testowa"
        Me.Text = "testowa"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents oblicz As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents sk1 As TextBox
    Friend WithEvents sk2 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents wynik As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Data As DataGridViewTextBoxColumn
    Friend WithEvents Value As DataGridViewTextBoxColumn
End Class
