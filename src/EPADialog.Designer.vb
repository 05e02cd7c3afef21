<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EPADialog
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnDefault = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PPMLevel5 = New FPV_manager.Level()
        Me.PPMLevel4 = New FPV_manager.Level()
        Me.PPMLevel3 = New FPV_manager.Level()
        Me.PPMLevel2 = New FPV_manager.Level()
        Me.PPMLevel1 = New FPV_manager.Level()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxPPMCh5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxPPMCh4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxPPMCh3 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxPPMCh2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxPPMCh1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.BtnDefault, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SaveButton, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(216, 274)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(196, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnDefault
        '
        Me.BtnDefault.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnDefault.Location = New System.Drawing.Point(70, 3)
        Me.BtnDefault.Name = "BtnDefault"
        Me.BtnDefault.Size = New System.Drawing.Size(57, 23)
        Me.BtnDefault.TabIndex = 2
        Me.BtnDefault.Text = "Default"
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SaveButton.Location = New System.Drawing.Point(4, 3)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(57, 23)
        Me.SaveButton.TabIndex = 0
        Me.SaveButton.Text = "Save EPA"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(135, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(57, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.PPMLevel5)
        Me.GroupBox3.Controls.Add(Me.PPMLevel4)
        Me.GroupBox3.Controls.Add(Me.PPMLevel3)
        Me.GroupBox3.Controls.Add(Me.PPMLevel2)
        Me.GroupBox3.Controls.Add(Me.PPMLevel1)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh5)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh4)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh3)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh2)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh1)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(390, 256)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PPM input"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "to move servos to its travel limits"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(359, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Move all sticks to its extreme positions (left, right, up, down and diagonally) "
        '
        'PPMLevel5
        '
        Me.PPMLevel5.AutoEpa = True
        Me.PPMLevel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PPMLevel5.Location = New System.Drawing.Point(119, 141)
        Me.PPMLevel5.maxEpa = 800
        Me.PPMLevel5.maximum = 2300
        Me.PPMLevel5.MaximumSize = New System.Drawing.Size(350, 23)
        Me.PPMLevel5.minEpa = 2300
        Me.PPMLevel5.minimum = 800
        Me.PPMLevel5.MinimumSize = New System.Drawing.Size(116, 20)
        Me.PPMLevel5.Name = "PPMLevel5"
        Me.PPMLevel5.Size = New System.Drawing.Size(176, 20)
        Me.PPMLevel5.TabIndex = 32
        Me.PPMLevel5.value = 1500
        '
        'PPMLevel4
        '
        Me.PPMLevel4.AutoEpa = True
        Me.PPMLevel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PPMLevel4.Location = New System.Drawing.Point(119, 112)
        Me.PPMLevel4.maxEpa = 800
        Me.PPMLevel4.maximum = 2300
        Me.PPMLevel4.MaximumSize = New System.Drawing.Size(350, 23)
        Me.PPMLevel4.minEpa = 2300
        Me.PPMLevel4.minimum = 800
        Me.PPMLevel4.MinimumSize = New System.Drawing.Size(116, 20)
        Me.PPMLevel4.Name = "PPMLevel4"
        Me.PPMLevel4.Size = New System.Drawing.Size(176, 20)
        Me.PPMLevel4.TabIndex = 31
        Me.PPMLevel4.value = 1500
        '
        'PPMLevel3
        '
        Me.PPMLevel3.AutoEpa = True
        Me.PPMLevel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PPMLevel3.Location = New System.Drawing.Point(119, 83)
        Me.PPMLevel3.maxEpa = 800
        Me.PPMLevel3.maximum = 2300
        Me.PPMLevel3.MaximumSize = New System.Drawing.Size(350, 23)
        Me.PPMLevel3.minEpa = 2300
        Me.PPMLevel3.minimum = 800
        Me.PPMLevel3.MinimumSize = New System.Drawing.Size(116, 20)
        Me.PPMLevel3.Name = "PPMLevel3"
        Me.PPMLevel3.Size = New System.Drawing.Size(176, 20)
        Me.PPMLevel3.TabIndex = 30
        Me.PPMLevel3.value = 1500
        '
        'PPMLevel2
        '
        Me.PPMLevel2.AutoEpa = True
        Me.PPMLevel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PPMLevel2.Location = New System.Drawing.Point(119, 53)
        Me.PPMLevel2.maxEpa = 800
        Me.PPMLevel2.maximum = 2300
        Me.PPMLevel2.MaximumSize = New System.Drawing.Size(350, 23)
        Me.PPMLevel2.minEpa = 2300
        Me.PPMLevel2.minimum = 800
        Me.PPMLevel2.MinimumSize = New System.Drawing.Size(116, 20)
        Me.PPMLevel2.Name = "PPMLevel2"
        Me.PPMLevel2.Size = New System.Drawing.Size(176, 20)
        Me.PPMLevel2.TabIndex = 29
        Me.PPMLevel2.value = 1500
        '
        'PPMLevel1
        '
        Me.PPMLevel1.AutoEpa = True
        Me.PPMLevel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PPMLevel1.Location = New System.Drawing.Point(119, 25)
        Me.PPMLevel1.maxEpa = 800
        Me.PPMLevel1.maximum = 2300
        Me.PPMLevel1.MaximumSize = New System.Drawing.Size(350, 23)
        Me.PPMLevel1.minEpa = 2300
        Me.PPMLevel1.minimum = 800
        Me.PPMLevel1.MinimumSize = New System.Drawing.Size(116, 20)
        Me.PPMLevel1.Name = "PPMLevel1"
        Me.PPMLevel1.Size = New System.Drawing.Size(176, 20)
        Me.PPMLevel1.TabIndex = 28
        Me.PPMLevel1.value = 1500
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(346, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "us"
        '
        'TxPPMCh5
        '
        Me.TxPPMCh5.Enabled = False
        Me.TxPPMCh5.Location = New System.Drawing.Point(299, 141)
        Me.TxPPMCh5.Name = "TxPPMCh5"
        Me.TxPPMCh5.Size = New System.Drawing.Size(41, 20)
        Me.TxPPMCh5.TabIndex = 18
        Me.TxPPMCh5.Text = "1000"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 144)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "(In5) Aileron2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(346, 115)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "us"
        '
        'TxPPMCh4
        '
        Me.TxPPMCh4.Enabled = False
        Me.TxPPMCh4.Location = New System.Drawing.Point(299, 112)
        Me.TxPPMCh4.Name = "TxPPMCh4"
        Me.TxPPMCh4.Size = New System.Drawing.Size(41, 20)
        Me.TxPPMCh4.TabIndex = 14
        Me.TxPPMCh4.Text = "1000"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "(In4) Throttle"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(346, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "us"
        '
        'TxPPMCh3
        '
        Me.TxPPMCh3.Enabled = False
        Me.TxPPMCh3.Location = New System.Drawing.Point(299, 83)
        Me.TxPPMCh3.Name = "TxPPMCh3"
        Me.TxPPMCh3.Size = New System.Drawing.Size(41, 20)
        Me.TxPPMCh3.TabIndex = 10
        Me.TxPPMCh3.Text = "1000"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "(In3) Rudder"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(346, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "us"
        '
        'TxPPMCh2
        '
        Me.TxPPMCh2.Enabled = False
        Me.TxPPMCh2.Location = New System.Drawing.Point(299, 54)
        Me.TxPPMCh2.Name = "TxPPMCh2"
        Me.TxPPMCh2.Size = New System.Drawing.Size(41, 20)
        Me.TxPPMCh2.TabIndex = 6
        Me.TxPPMCh2.Text = "1000"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "(In2) Elevator"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(346, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "us"
        '
        'TxPPMCh1
        '
        Me.TxPPMCh1.Enabled = False
        Me.TxPPMCh1.Location = New System.Drawing.Point(299, 25)
        Me.TxPPMCh1.Name = "TxPPMCh1"
        Me.TxPPMCh1.Size = New System.Drawing.Size(41, 20)
        Me.TxPPMCh1.TabIndex = 2
        Me.TxPPMCh1.Text = "1000"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "(In1) Aileron1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'EPADialog
        '
        Me.AcceptButton = Me.SaveButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 315)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EPADialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Servos End Point Assingnment "
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents SaveButton As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents PPMLevel5 As Level
    Friend WithEvents PPMLevel4 As Level
    Friend WithEvents PPMLevel3 As Level
    Friend WithEvents PPMLevel2 As Level
    Friend WithEvents PPMLevel1 As Level
    Friend WithEvents Label16 As Label
    Friend WithEvents TxPPMCh5 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TxPPMCh4 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TxPPMCh3 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TxPPMCh2 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TxPPMCh1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents BtnDefault As Button
End Class
