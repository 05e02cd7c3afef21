<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RunwayDlg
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Clear = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumCourse = New System.Windows.Forms.NumericUpDown()
        Me.NumWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumLength = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxNR = New System.Windows.Forms.TextBox()
        Me.label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NumGlideslope = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LbAMSL = New System.Windows.Forms.Label()
        Me.CbBaseLevel = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NumCourse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumGlideslope, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.57534!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.42466!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Clear, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 239)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(247, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(7, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(60, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(169, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Clear
        '
        Me.Clear.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Clear.Location = New System.Drawing.Point(84, 3)
        Me.Clear.Name = "Clear"
        Me.Clear.Size = New System.Drawing.Size(64, 23)
        Me.Clear.TabIndex = 2
        Me.Clear.Text = "Remove"
        Me.Clear.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Course (degree)"
        '
        'NumCourse
        '
        Me.NumCourse.Location = New System.Drawing.Point(111, 66)
        Me.NumCourse.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.NumCourse.Name = "NumCourse"
        Me.NumCourse.Size = New System.Drawing.Size(51, 20)
        Me.NumCourse.TabIndex = 2
        '
        'NumWidth
        '
        Me.NumWidth.Location = New System.Drawing.Point(111, 119)
        Me.NumWidth.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumWidth.Name = "NumWidth"
        Me.NumWidth.Size = New System.Drawing.Size(51, 20)
        Me.NumWidth.TabIndex = 4
        Me.NumWidth.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Width (meters)"
        '
        'NumLength
        '
        Me.NumLength.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumLength.Location = New System.Drawing.Point(111, 145)
        Me.NumLength.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumLength.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumLength.Name = "NumLength"
        Me.NumLength.Size = New System.Drawing.Size(51, 20)
        Me.NumLength.TabIndex = 6
        Me.NumLength.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 147)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Length (meters)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Name (3 letters)"
        '
        'TxName
        '
        Me.TxName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxName.Location = New System.Drawing.Point(111, 40)
        Me.TxName.MaxLength = 3
        Me.TxName.Name = "TxName"
        Me.TxName.Size = New System.Drawing.Size(51, 20)
        Me.TxName.TabIndex = 8
        Me.TxName.Text = "RW"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 197)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(172, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "NOTE:  Press OK and drag runway"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(50, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = " to proper location on map"
        '
        'TxNR
        '
        Me.TxNR.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxNR.Location = New System.Drawing.Point(111, 14)
        Me.TxNR.Name = "TxNR"
        Me.TxNR.ReadOnly = True
        Me.TxNR.Size = New System.Drawing.Size(51, 20)
        Me.TxNR.TabIndex = 12
        Me.TxNR.Text = "1"
        '
        'label11
        '
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(27, 17)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(44, 13)
        Me.label11.TabIndex = 11
        Me.label11.Text = "Number"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(168, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "(A-Z only)"
        '
        'NumGlideslope
        '
        Me.NumGlideslope.DecimalPlaces = 1
        Me.NumGlideslope.Location = New System.Drawing.Point(111, 93)
        Me.NumGlideslope.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.NumGlideslope.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumGlideslope.Name = "NumGlideslope"
        Me.NumGlideslope.Size = New System.Drawing.Size(51, 20)
        Me.NumGlideslope.TabIndex = 15
        Me.NumGlideslope.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(26, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Glideslope (deg)"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'LbAMSL
        '
        Me.LbAMSL.AutoSize = True
        Me.LbAMSL.Location = New System.Drawing.Point(29, 171)
        Me.LbAMSL.Name = "LbAMSL"
        Me.LbAMSL.Size = New System.Drawing.Size(36, 13)
        Me.LbAMSL.TabIndex = 16
        Me.LbAMSL.Text = "AMSL"
        '
        'CbBaseLevel
        '
        Me.CbBaseLevel.AutoSize = True
        Me.CbBaseLevel.Checked = True
        Me.CbBaseLevel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbBaseLevel.Location = New System.Drawing.Point(111, 170)
        Me.CbBaseLevel.Name = "CbBaseLevel"
        Me.CbBaseLevel.Size = New System.Drawing.Size(96, 17)
        Me.CbBaseLevel.TabIndex = 17
        Me.CbBaseLevel.Text = "Use base level"
        Me.CbBaseLevel.UseVisualStyleBackColor = True
        '
        'RunwayDlg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(266, 280)
        Me.Controls.Add(Me.CbBaseLevel)
        Me.Controls.Add(Me.LbAMSL)
        Me.Controls.Add(Me.NumGlideslope)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxNR)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NumLength)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NumWidth)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumCourse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RunwayDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Runway properties"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NumCourse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumGlideslope, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Clear As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents NumCourse As NumericUpDown
    Friend WithEvents NumWidth As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents NumLength As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TxName As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TxNR As TextBox
    Friend WithEvents label11 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Public WithEvents NumGlideslope As NumericUpDown
    Friend WithEvents Timer1 As Timer
    Friend WithEvents LbAMSL As Label
    Friend WithEvents CbBaseLevel As CheckBox
End Class
