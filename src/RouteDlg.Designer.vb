<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RouteDlg
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxName = New System.Windows.Forms.TextBox()
        Me.NameLabel = New System.Windows.Forms.Label()
        Me.RadNum = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AltNum = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.DelButton = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.VertNum = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RouteLen = New System.Windows.Forms.NumericUpDown()
        CType(Me.RadNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AltNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.VertNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RouteLen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxName
        '
        Me.TxName.Location = New System.Drawing.Point(180, 12)
        Me.TxName.MaxLength = 13
        Me.TxName.Name = "TxName"
        Me.TxName.Size = New System.Drawing.Size(101, 20)
        Me.TxName.TabIndex = 0
        Me.TxName.Text = "MyName"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(13, 15)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(65, 13)
        Me.NameLabel.TabIndex = 16
        Me.NameLabel.Text = "Route name"
        '
        'RadNum
        '
        Me.RadNum.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RadNum.Location = New System.Drawing.Point(202, 67)
        Me.RadNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.RadNum.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RadNum.Name = "RadNum"
        Me.RadNum.Size = New System.Drawing.Size(79, 20)
        Me.RadNum.TabIndex = 3
        Me.RadNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RadNum.Value = New Decimal(New Integer() {400, 0, 0, 0})
        Me.RadNum.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Flight altitude (m)"
        '
        'AltNum
        '
        Me.AltNum.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.AltNum.Location = New System.Drawing.Point(202, 43)
        Me.AltNum.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.AltNum.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.AltNum.Name = "AltNum"
        Me.AltNum.Size = New System.Drawing.Size(79, 20)
        Me.AltNum.TabIndex = 2
        Me.AltNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AltNum.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Show on radar at distance below (m)"
        Me.Label1.Visible = False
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(99, 217)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(189, 29)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(58, 23)
        Me.OK_Button.TabIndex = 4
        Me.OK_Button.Text = "OK"
        '
        'DelButton
        '
        Me.DelButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DelButton.DialogResult = System.Windows.Forms.DialogResult.No
        Me.DelButton.Location = New System.Drawing.Point(67, 3)
        Me.DelButton.Name = "DelButton"
        Me.DelButton.Size = New System.Drawing.Size(57, 23)
        Me.DelButton.TabIndex = 5
        Me.DelButton.Text = "Delete"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(131, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(55, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(247, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Note:  Change position and verices directly on map"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Save route to file for further use"
        '
        'VertNum
        '
        Me.VertNum.Enabled = False
        Me.VertNum.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.VertNum.Location = New System.Drawing.Point(202, 93)
        Me.VertNum.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.VertNum.Name = "VertNum"
        Me.VertNum.Size = New System.Drawing.Size(79, 20)
        Me.VertNum.TabIndex = 20
        Me.VertNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Number of vertices (limit:127)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Route length (meters)"
        '
        'RouteLen
        '
        Me.RouteLen.Enabled = False
        Me.RouteLen.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RouteLen.Location = New System.Drawing.Point(202, 119)
        Me.RouteLen.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.RouteLen.Name = "RouteLen"
        Me.RouteLen.Size = New System.Drawing.Size(79, 20)
        Me.RouteLen.TabIndex = 22
        Me.RouteLen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RouteDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 258)
        Me.Controls.Add(Me.RouteLen)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.VertNum)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxName)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.RadNum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AltNum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RouteDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Flight Route"
        CType(Me.RadNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AltNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.VertNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RouteLen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxName As TextBox
    Friend WithEvents NameLabel As Label
    Friend WithEvents RadNum As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents AltNum As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents DelButton As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents VertNum As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents RouteLen As NumericUpDown
End Class
