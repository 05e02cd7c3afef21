<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlightSymulatorViewCtrl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Webb = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'Webb
        '
        Me.Webb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Webb.Location = New System.Drawing.Point(0, 0)
        Me.Webb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Webb.Name = "Webb"
        Me.Webb.Size = New System.Drawing.Size(858, 598)
        Me.Webb.TabIndex = 0
        '
        'FlightSymulatorViewCtrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Webb)
        Me.Name = "FlightSymulatorViewCtrl"
        Me.Size = New System.Drawing.Size(858, 598)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Webb As WebBrowser
End Class
