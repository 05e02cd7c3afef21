<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FlightSymulatorForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ViewCtrl = New FPV_manager.FlightSymulatorViewCtrl()
        Me.SuspendLayout()
        '
        'ViewCtrl
        '
        Me.ViewCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ViewCtrl.BackColor = System.Drawing.SystemColors.Control
        Me.ViewCtrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ViewCtrl.Location = New System.Drawing.Point(2, 1)
        Me.ViewCtrl.Name = "ViewCtrl"
        Me.ViewCtrl.Size = New System.Drawing.Size(634, 398)
        Me.ViewCtrl.TabIndex = 0
        '
        'FlightSymulatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 400)
        Me.Controls.Add(Me.ViewCtrl)
        Me.Name = "FlightSymulatorForm"
        Me.Text = "FlightSymulatorForm"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ViewCtrl As FlightSymulatorViewCtrl
End Class
