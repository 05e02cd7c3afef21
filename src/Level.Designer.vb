<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Level
    Inherits System.Windows.Forms.UserControl

    'UserControl remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MinBar = New System.Windows.Forms.Panel()
        Me.MaxBar = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaGreen
        Me.Panel1.Location = New System.Drawing.Point(-1, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(85, 19)
        Me.Panel1.TabIndex = 0
        '
        'MinBar
        '
        Me.MinBar.BackColor = System.Drawing.Color.LimeGreen
        Me.MinBar.Location = New System.Drawing.Point(99, 0)
        Me.MinBar.Margin = New System.Windows.Forms.Padding(0)
        Me.MinBar.Name = "MinBar"
        Me.MinBar.Size = New System.Drawing.Size(2, 18)
        Me.MinBar.TabIndex = 1
        '
        'MaxBar
        '
        Me.MaxBar.BackColor = System.Drawing.Color.DarkGray
        Me.MaxBar.Location = New System.Drawing.Point(118, 0)
        Me.MaxBar.Margin = New System.Windows.Forms.Padding(0)
        Me.MaxBar.Name = "MaxBar"
        Me.MaxBar.Size = New System.Drawing.Size(2, 18)
        Me.MaxBar.TabIndex = 2
        '
        'Level
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.MaxBar)
        Me.Controls.Add(Me.MinBar)
        Me.Controls.Add(Me.Panel1)
        Me.MaximumSize = New System.Drawing.Size(300, 20)
        Me.MinimumSize = New System.Drawing.Size(100, 20)
        Me.Name = "Level"
        Me.Size = New System.Drawing.Size(150, 18)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents MinBar As Panel
    Friend WithEvents MaxBar As Panel
End Class
