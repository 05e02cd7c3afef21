<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartDesigner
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
        Me.PartListBox = New System.Windows.Forms.ListBox()
        Me.PartsMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsOpenXML = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartBox = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartCamera = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartCone = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartEllipsoid = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartFuselage = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartHorizontalStabilizer = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartPropulsion = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartSleeve = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartTube = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartWing = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartVerticalStabilizer = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPartVtail = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsFileName = New System.Windows.Forms.ToolStripTextBox()
        Me.MnuTopView = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFrontView = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRightView = New System.Windows.Forms.ToolStripMenuItem()
        Me.View = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewOrto = New System.Windows.Forms.ToolStripMenuItem()
        Me.Transparent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewAxis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewCOG = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewEdges = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RollToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PitchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.YawToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YawToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertyPage = New System.Windows.Forms.Panel()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.LabelMass = New System.Windows.Forms.Label()
        Me.LabelCGz = New System.Windows.Forms.Label()
        Me.LabelCGy = New System.Windows.Forms.Label()
        Me.LabelCGx = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PartView = New FPV_manager.PartView3D()
        Me.LbWingLoad = New System.Windows.Forms.Label()
        Me.PartsMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'PartListBox
        '
        Me.PartListBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PartListBox.FormattingEnabled = True
        Me.PartListBox.IntegralHeight = False
        Me.PartListBox.Location = New System.Drawing.Point(672, 30)
        Me.PartListBox.Name = "PartListBox"
        Me.PartListBox.Size = New System.Drawing.Size(118, 507)
        Me.PartListBox.TabIndex = 14
        '
        'PartsMenu
        '
        Me.PartsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.AddPartToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.PartsFileName, Me.MnuTopView, Me.MnuFrontView, Me.MnuRightView, Me.View, Me.RotToolStripMenuItem})
        Me.PartsMenu.Location = New System.Drawing.Point(0, 0)
        Me.PartsMenu.Name = "PartsMenu"
        Me.PartsMenu.Size = New System.Drawing.Size(1062, 27)
        Me.PartsMenu.TabIndex = 17
        Me.PartsMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PartsNew, Me.PartsOpenXML, Me.PartsSave, Me.PartsSaveAs})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 23)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'PartsNew
        '
        Me.PartsNew.Name = "PartsNew"
        Me.PartsNew.Size = New System.Drawing.Size(121, 22)
        Me.PartsNew.Text = "New"
        '
        'PartsOpenXML
        '
        Me.PartsOpenXML.Name = "PartsOpenXML"
        Me.PartsOpenXML.Size = New System.Drawing.Size(121, 22)
        Me.PartsOpenXML.Text = "Open..."
        '
        'PartsSave
        '
        Me.PartsSave.Name = "PartsSave"
        Me.PartsSave.Size = New System.Drawing.Size(121, 22)
        Me.PartsSave.Text = "Save"
        '
        'PartsSaveAs
        '
        Me.PartsSaveAs.Name = "PartsSaveAs"
        Me.PartsSaveAs.Size = New System.Drawing.Size(121, 22)
        Me.PartsSaveAs.Text = "Save as..."
        '
        'AddPartToolStripMenuItem
        '
        Me.AddPartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddPartBox, Me.AddPartCamera, Me.AddPartCone, Me.AddPartEllipsoid, Me.AddPartFuselage, Me.AddPartHorizontalStabilizer, Me.AddPartPropulsion, Me.AddPartSleeve, Me.AddPartTube, Me.AddPartWing, Me.AddPartVerticalStabilizer, Me.AddPartVtail})
        Me.AddPartToolStripMenuItem.Name = "AddPartToolStripMenuItem"
        Me.AddPartToolStripMenuItem.Size = New System.Drawing.Size(41, 23)
        Me.AddPartToolStripMenuItem.Text = "Add"
        '
        'AddPartBox
        '
        Me.AddPartBox.Name = "AddPartBox"
        Me.AddPartBox.Size = New System.Drawing.Size(178, 22)
        Me.AddPartBox.Text = "Box"
        '
        'AddPartCamera
        '
        Me.AddPartCamera.Name = "AddPartCamera"
        Me.AddPartCamera.Size = New System.Drawing.Size(178, 22)
        Me.AddPartCamera.Text = "Camera"
        '
        'AddPartCone
        '
        Me.AddPartCone.Name = "AddPartCone"
        Me.AddPartCone.Size = New System.Drawing.Size(178, 22)
        Me.AddPartCone.Text = "Cone"
        '
        'AddPartEllipsoid
        '
        Me.AddPartEllipsoid.Name = "AddPartEllipsoid"
        Me.AddPartEllipsoid.Size = New System.Drawing.Size(178, 22)
        Me.AddPartEllipsoid.Text = "Ellipsoid"
        '
        'AddPartFuselage
        '
        Me.AddPartFuselage.Name = "AddPartFuselage"
        Me.AddPartFuselage.Size = New System.Drawing.Size(178, 22)
        Me.AddPartFuselage.Text = "Fuselage"
        '
        'AddPartHorizontalStabilizer
        '
        Me.AddPartHorizontalStabilizer.Name = "AddPartHorizontalStabilizer"
        Me.AddPartHorizontalStabilizer.Size = New System.Drawing.Size(178, 22)
        Me.AddPartHorizontalStabilizer.Text = "Horizontal stabilizer"
        '
        'AddPartPropulsion
        '
        Me.AddPartPropulsion.Name = "AddPartPropulsion"
        Me.AddPartPropulsion.Size = New System.Drawing.Size(178, 22)
        Me.AddPartPropulsion.Text = "Propulsion"
        '
        'AddPartSleeve
        '
        Me.AddPartSleeve.Name = "AddPartSleeve"
        Me.AddPartSleeve.Size = New System.Drawing.Size(178, 22)
        Me.AddPartSleeve.Text = "Sleeve"
        '
        'AddPartTube
        '
        Me.AddPartTube.Name = "AddPartTube"
        Me.AddPartTube.Size = New System.Drawing.Size(178, 22)
        Me.AddPartTube.Text = "Tube"
        '
        'AddPartWing
        '
        Me.AddPartWing.Name = "AddPartWing"
        Me.AddPartWing.Size = New System.Drawing.Size(178, 22)
        Me.AddPartWing.Text = "Wings"
        '
        'AddPartVerticalStabilizer
        '
        Me.AddPartVerticalStabilizer.Name = "AddPartVerticalStabilizer"
        Me.AddPartVerticalStabilizer.Size = New System.Drawing.Size(178, 22)
        Me.AddPartVerticalStabilizer.Text = "Vertical Stabilizer"
        '
        'AddPartVtail
        '
        Me.AddPartVtail.Name = "AddPartVtail"
        Me.AddPartVtail.Size = New System.Drawing.Size(178, 22)
        Me.AddPartVtail.Text = "V-tail"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(52, 23)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'PartsFileName
        '
        Me.PartsFileName.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.PartsFileName.Enabled = False
        Me.PartsFileName.Name = "PartsFileName"
        Me.PartsFileName.Size = New System.Drawing.Size(450, 23)
        '
        'MnuTopView
        '
        Me.MnuTopView.Name = "MnuTopView"
        Me.MnuTopView.Size = New System.Drawing.Size(38, 23)
        Me.MnuTopView.Text = "Top"
        '
        'MnuFrontView
        '
        Me.MnuFrontView.Name = "MnuFrontView"
        Me.MnuFrontView.Size = New System.Drawing.Size(47, 23)
        Me.MnuFrontView.Text = "Front"
        '
        'MnuRightView
        '
        Me.MnuRightView.Name = "MnuRightView"
        Me.MnuRightView.Size = New System.Drawing.Size(47, 23)
        Me.MnuRightView.Text = "Right"
        '
        'View
        '
        Me.View.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewOrto, Me.Transparent, Me.ZoomIn, Me.ZoomOut, Me.ViewAxis, Me.ViewCOG, Me.ViewEdges})
        Me.View.Name = "View"
        Me.View.Size = New System.Drawing.Size(44, 23)
        Me.View.Text = "View"
        '
        'ViewOrto
        '
        Me.ViewOrto.Name = "ViewOrto"
        Me.ViewOrto.Size = New System.Drawing.Size(162, 22)
        Me.ViewOrto.Text = "Ortogonal"
        '
        'Transparent
        '
        Me.Transparent.Checked = True
        Me.Transparent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Transparent.Name = "Transparent"
        Me.Transparent.Size = New System.Drawing.Size(162, 22)
        Me.Transparent.Text = "Transparent"
        '
        'ZoomIn
        '
        Me.ZoomIn.Name = "ZoomIn"
        Me.ZoomIn.Size = New System.Drawing.Size(162, 22)
        Me.ZoomIn.Text = "ZoomIn"
        '
        'ZoomOut
        '
        Me.ZoomOut.Name = "ZoomOut"
        Me.ZoomOut.Size = New System.Drawing.Size(162, 22)
        Me.ZoomOut.Text = "ZoomOut"
        '
        'ViewAxis
        '
        Me.ViewAxis.Checked = True
        Me.ViewAxis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ViewAxis.Name = "ViewAxis"
        Me.ViewAxis.Size = New System.Drawing.Size(162, 22)
        Me.ViewAxis.Text = "Axis"
        '
        'ViewCOG
        '
        Me.ViewCOG.Checked = True
        Me.ViewCOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ViewCOG.Name = "ViewCOG"
        Me.ViewCOG.Size = New System.Drawing.Size(162, 22)
        Me.ViewCOG.Text = "Center of gravity"
        '
        'ViewEdges
        '
        Me.ViewEdges.Checked = True
        Me.ViewEdges.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ViewEdges.Name = "ViewEdges"
        Me.ViewEdges.Size = New System.Drawing.Size(162, 22)
        Me.ViewEdges.Text = "Edges"
        '
        'RotToolStripMenuItem
        '
        Me.RotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RollToolStripMenuItem, Me.RollToolStripMenuItem1, Me.PitchToolStripMenuItem, Me.PitchToolStripMenuItem1, Me.YawToolStripMenuItem, Me.YawToolStripMenuItem1})
        Me.RotToolStripMenuItem.Name = "RotToolStripMenuItem"
        Me.RotToolStripMenuItem.Size = New System.Drawing.Size(34, 23)
        Me.RotToolStripMenuItem.Text = "rot"
        '
        'RollToolStripMenuItem
        '
        Me.RollToolStripMenuItem.Name = "RollToolStripMenuItem"
        Me.RollToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.RollToolStripMenuItem.Text = "roll plus"
        '
        'RollToolStripMenuItem1
        '
        Me.RollToolStripMenuItem1.Name = "RollToolStripMenuItem1"
        Me.RollToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
        Me.RollToolStripMenuItem1.Text = "roll minus"
        '
        'PitchToolStripMenuItem
        '
        Me.PitchToolStripMenuItem.Name = "PitchToolStripMenuItem"
        Me.PitchToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.PitchToolStripMenuItem.Text = "+pitch"
        '
        'PitchToolStripMenuItem1
        '
        Me.PitchToolStripMenuItem1.Name = "PitchToolStripMenuItem1"
        Me.PitchToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
        Me.PitchToolStripMenuItem1.Text = "-pitch"
        '
        'YawToolStripMenuItem
        '
        Me.YawToolStripMenuItem.Name = "YawToolStripMenuItem"
        Me.YawToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.YawToolStripMenuItem.Text = "+yaw"
        '
        'YawToolStripMenuItem1
        '
        Me.YawToolStripMenuItem1.Name = "YawToolStripMenuItem1"
        Me.YawToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
        Me.YawToolStripMenuItem1.Text = "-yaw"
        '
        'PropertyPage
        '
        Me.PropertyPage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertyPage.AutoScroll = True
        Me.PropertyPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PropertyPage.Location = New System.Drawing.Point(796, 30)
        Me.PropertyPage.Name = "PropertyPage"
        Me.PropertyPage.Size = New System.Drawing.Size(260, 572)
        Me.PropertyPage.TabIndex = 18
        '
        'LabelMass
        '
        Me.LabelMass.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelMass.AutoSize = True
        Me.LabelMass.Location = New System.Drawing.Point(13, 592)
        Me.LabelMass.Name = "LabelMass"
        Me.LabelMass.Size = New System.Drawing.Size(35, 13)
        Me.LabelMass.TabIndex = 20
        Me.LabelMass.Text = "Mass:"
        '
        'LabelCGz
        '
        Me.LabelCGz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCGz.AutoSize = True
        Me.LabelCGz.Location = New System.Drawing.Point(13, 575)
        Me.LabelCGz.Name = "LabelCGz"
        Me.LabelCGz.Size = New System.Drawing.Size(41, 13)
        Me.LabelCGz.TabIndex = 26
        Me.LabelCGz.Text = "C.G. Y:"
        '
        'LabelCGy
        '
        Me.LabelCGy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCGy.AutoSize = True
        Me.LabelCGy.Location = New System.Drawing.Point(13, 559)
        Me.LabelCGy.Name = "LabelCGy"
        Me.LabelCGy.Size = New System.Drawing.Size(41, 13)
        Me.LabelCGy.TabIndex = 25
        Me.LabelCGy.Text = "C.G. Y:"
        '
        'LabelCGx
        '
        Me.LabelCGx.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCGx.AutoSize = True
        Me.LabelCGx.Location = New System.Drawing.Point(13, 543)
        Me.LabelCGx.Name = "LabelCGx"
        Me.LabelCGx.Size = New System.Drawing.Size(44, 13)
        Me.LabelCGx.TabIndex = 24
        Me.LabelCGx.Text = "C.G. X: "
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(243, 543)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Positive X:  forward"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(243, 559)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Positive Y:  toward right wing"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(243, 575)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Positive Z:  down"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(425, 575)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Positive Yaw:  turn clockwise"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(425, 559)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Positive Roll:  right wing down"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(425, 543)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Positive Pitch:  nose down"
        '
        'PartView
        '
        Me.PartView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PartView.BackColor = System.Drawing.Color.White
        Me.PartView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PartView.Location = New System.Drawing.Point(12, 30)
        Me.PartView.Name = "PartView"
        Me.PartView.Size = New System.Drawing.Size(656, 507)
        Me.PartView.TabIndex = 19
        '
        'LbWingLoad
        '
        Me.LbWingLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LbWingLoad.AutoSize = True
        Me.LbWingLoad.Location = New System.Drawing.Point(115, 592)
        Me.LbWingLoad.Name = "LbWingLoad"
        Me.LbWingLoad.Size = New System.Drawing.Size(58, 13)
        Me.LbWingLoad.TabIndex = 34
        Me.LbWingLoad.Text = "Wing load:"
        '
        'PartDesigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1062, 609)
        Me.Controls.Add(Me.LbWingLoad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelCGz)
        Me.Controls.Add(Me.LabelCGy)
        Me.Controls.Add(Me.LabelCGx)
        Me.Controls.Add(Me.LabelMass)
        Me.Controls.Add(Me.PartView)
        Me.Controls.Add(Me.PropertyPage)
        Me.Controls.Add(Me.PartListBox)
        Me.Controls.Add(Me.PartsMenu)
        Me.DoubleBuffered = True
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "PartDesigner"
        Me.Text = "PartDesigner"
        Me.PartsMenu.ResumeLayout(False)
        Me.PartsMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PartListBox As ListBox
    Friend WithEvents PartsMenu As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PartsNew As ToolStripMenuItem
    Friend WithEvents PartsOpenXML As ToolStripMenuItem
    Friend WithEvents PartsSave As ToolStripMenuItem
    Friend WithEvents PartsSaveAs As ToolStripMenuItem
    Friend WithEvents AddPartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddPartWing As ToolStripMenuItem
    Friend WithEvents AddPartFuselage As ToolStripMenuItem
    Friend WithEvents AddPartHorizontalStabilizer As ToolStripMenuItem
    Friend WithEvents AddPartVerticalStabilizer As ToolStripMenuItem
    Friend WithEvents AddPartVtail As ToolStripMenuItem
    Friend WithEvents AddPartSleeve As ToolStripMenuItem
    Friend WithEvents AddPartPropulsion As ToolStripMenuItem
    Friend WithEvents AddPartBox As ToolStripMenuItem
    Friend WithEvents AddPartEllipsoid As ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MnuTopView As ToolStripMenuItem
    Friend WithEvents PartsFileName As ToolStripTextBox
    Friend WithEvents PropertyPage As Panel
    Friend WithEvents PartView As PartView3D
    Friend WithEvents MnuFrontView As ToolStripMenuItem
    Friend WithEvents MnuRightView As ToolStripMenuItem
    Friend WithEvents View As ToolStripMenuItem
    Friend WithEvents ViewOrto As ToolStripMenuItem
    Friend WithEvents ZoomIn As ToolStripMenuItem
    Friend WithEvents ZoomOut As ToolStripMenuItem
    Friend WithEvents Transparent As ToolStripMenuItem
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents AddPartCone As ToolStripMenuItem
    Friend WithEvents ViewAxis As ToolStripMenuItem
    Friend WithEvents ViewCOG As ToolStripMenuItem
    Friend WithEvents LabelMass As Label
    Friend WithEvents RotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RollToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RollToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents PitchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PitchToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents YawToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents YawToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AddPartTube As ToolStripMenuItem
    Friend WithEvents LabelCGz As Label
    Friend WithEvents LabelCGy As Label
    Friend WithEvents LabelCGx As Label
    Friend WithEvents AddPartCamera As ToolStripMenuItem
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ViewEdges As ToolStripMenuItem
    Friend WithEvents LbWingLoad As Label
End Class
