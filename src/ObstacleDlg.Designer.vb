<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ObstacleDlg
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.DelButton = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AltNum = New System.Windows.Forms.NumericUpDown()
        Me.RadNum = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TypeCb = New System.Windows.Forms.ComboBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.TxName = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.AltNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DelButton, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(100, 140)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(189, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(58, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'DelButton
        '
        Me.DelButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DelButton.DialogResult = System.Windows.Forms.DialogResult.No
        Me.DelButton.Location = New System.Drawing.Point(67, 3)
        Me.DelButton.Name = "DelButton"
        Me.DelButton.Size = New System.Drawing.Size(57, 23)
        Me.DelButton.TabIndex = 2
        Me.DelButton.Text = "Delete"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(131, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(55, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Show on radar at distance below (m)"
        '
        'AltNum
        '
        Me.AltNum.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.AltNum.Location = New System.Drawing.Point(231, 11)
        Me.AltNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.AltNum.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.AltNum.Name = "AltNum"
        Me.AltNum.Size = New System.Drawing.Size(58, 20)
        Me.AltNum.TabIndex = 2
        Me.AltNum.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'RadNum
        '
        Me.RadNum.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RadNum.Location = New System.Drawing.Point(231, 37)
        Me.RadNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.RadNum.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RadNum.Name = "RadNum"
        Me.RadNum.Size = New System.Drawing.Size(58, 20)
        Me.RadNum.TabIndex = 4
        Me.RadNum.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Show on radar at altitude below (m)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Object type"
        '
        'TypeCb
        '
        Me.TypeCb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCb.FormattingEnabled = True
        Me.TypeCb.Items.AddRange(New Object() {"0 - (General)", "1 - Tree", "2 - Mast ", "3 - Mountain", "4 - Building", "5 - Line (Route)"})
        Me.TypeCb.Location = New System.Drawing.Point(187, 65)
        Me.TypeCb.Name = "TypeCb"
        Me.TypeCb.Size = New System.Drawing.Size(102, 21)
        Me.TypeCb.TabIndex = 6
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(20, 98)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(65, 13)
        Me.NameLabel.TabIndex = 7
        Me.NameLabel.Text = "Route name"
        '
        'TxName
        '
        Me.TxName.Location = New System.Drawing.Point(187, 95)
        Me.TxName.MaxLength = 13
        Me.TxName.Name = "TxName"
        Me.TxName.Size = New System.Drawing.Size(101, 20)
        Me.TxName.TabIndex = 8
        '
        'ObstacleDlg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(301, 181)
        Me.Controls.Add(Me.TxName)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.TypeCb)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RadNum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AltNum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ObstacleDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Define type and visibility of objects on radar"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.AltNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents AltNum As NumericUpDown
    Friend WithEvents RadNum As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TypeCb As ComboBox
    Friend WithEvents DelButton As Button
    Friend WithEvents NameLabel As Label
    Friend WithEvents TxName As TextBox
End Class
