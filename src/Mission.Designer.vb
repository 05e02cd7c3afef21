<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mission
    Inherits System.Windows.Forms.UserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Buttons = New System.Windows.Forms.FlowLayoutPanel()
        Me.BtRoute = New System.Windows.Forms.Button()
        Me.BtRunway = New System.Windows.Forms.Button()
        Me.BtObstacle = New System.Windows.Forms.Button()
        Me.BtWaypoint = New System.Windows.Forms.Button()
        Me.BtEdit = New System.Windows.Forms.Button()
        Me.BtDelete = New System.Windows.Forms.Button()
        Me.BtOSD = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Map = New FPV_manager.GoogleControl()
        Me.Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Buttons
        '
        Me.Buttons.Controls.Add(Me.BtRoute)
        Me.Buttons.Controls.Add(Me.BtRunway)
        Me.Buttons.Controls.Add(Me.BtObstacle)
        Me.Buttons.Controls.Add(Me.BtWaypoint)
        Me.Buttons.Controls.Add(Me.BtEdit)
        Me.Buttons.Controls.Add(Me.BtDelete)
        Me.Buttons.Controls.Add(Me.BtOSD)
        Me.Buttons.Dock = System.Windows.Forms.DockStyle.Top
        Me.Buttons.Name = "Buttons"
        Me.Buttons.Size = New System.Drawing.Size(640, 31)
        Me.BtRoute.AutoSize = True
        Me.BtRoute.Name = "BtRoute"
        Me.BtRoute.Text = "Add route"
        Me.BtRunway.AutoSize = True
        Me.BtRunway.Name = "BtRunway"
        Me.BtRunway.Text = "Add runway"
        Me.BtObstacle.AutoSize = True
        Me.BtObstacle.Name = "BtObstacle"
        Me.BtObstacle.Text = "Add obstacle"
        Me.BtWaypoint.AutoSize = True
        Me.BtWaypoint.Name = "BtWaypoint"
        Me.BtWaypoint.Text = "Add waypoint"
        Me.BtEdit.AutoSize = True
        Me.BtEdit.Name = "BtEdit"
        Me.BtEdit.Text = "Edit"
        Me.BtDelete.AutoSize = True
        Me.BtDelete.Name = "BtDelete"
        Me.BtDelete.Text = "Delete"
        Me.BtOSD.AutoSize = True
        Me.BtOSD.Name = "BtOSD"
        Me.BtOSD.Text = "Write route to OSD"
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.IntegralHeight = False
        Me.ListBox1.Name = "ListBox1"
        '
        'Map
        '
        Me.Map.Dock = System.Windows.Forms.DockStyle.Right
        Me.Map.Name = "Map"
        Me.Map.Size = New System.Drawing.Size(240, 300)
        '
        'Mission
        '
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Map)
        Me.Controls.Add(Me.Buttons)
        Me.Name = "Mission"
        Me.Size = New System.Drawing.Size(640, 331)
        Me.Buttons.ResumeLayout(False)
        Me.Buttons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Buttons As FlowLayoutPanel
    Friend WithEvents BtRoute As Button
    Friend WithEvents BtRunway As Button
    Friend WithEvents BtObstacle As Button
    Friend WithEvents BtWaypoint As Button
    Friend WithEvents BtEdit As Button
    Friend WithEvents BtDelete As Button
    Friend WithEvents BtOSD As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Map As GoogleControl
End Class
