<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Horizon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Horizon))
        Me.Picture = New System.Windows.Forms.PictureBox()
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture
        '
        Me.Picture.BackgroundImage = CType(resources.GetObject("Picture.BackgroundImage"), System.Drawing.Image)
        Me.Picture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Picture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Picture.Image = CType(resources.GetObject("Picture.Image"), System.Drawing.Image)
        Me.Picture.Location = New System.Drawing.Point(0, 0)
        Me.Picture.MaximumSize = New System.Drawing.Size(240, 240)
        Me.Picture.MinimumSize = New System.Drawing.Size(120, 120)
        Me.Picture.Name = "Picture"
        Me.Picture.Size = New System.Drawing.Size(240, 240)
        Me.Picture.TabIndex = 0
        Me.Picture.TabStop = False
        '
        'Horizon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Picture)
        Me.MaximumSize = New System.Drawing.Size(240, 240)
        Me.MinimumSize = New System.Drawing.Size(240, 240)
        Me.Name = "Horizon"
        Me.Size = New System.Drawing.Size(240, 240)
        CType(Me.Picture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Picture As PictureBox
End Class
