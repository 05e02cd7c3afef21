<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RCMonitor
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
        Me.BtnRemov = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MnName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MnAction = New System.Windows.Forms.ComboBox()
        Me.MnCondition = New System.Windows.Forms.ComboBox()
        Me.MnValue = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBChannel = New System.Windows.Forms.ComboBox()
        Me.ChkReverse = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.MnValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnRemov, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(198, 141)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(207, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnRemov
        '
        Me.BtnRemov.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnRemov.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnRemov.Location = New System.Drawing.Point(72, 3)
        Me.BtnRemov.Name = "BtnRemov"
        Me.BtnRemov.Size = New System.Drawing.Size(62, 23)
        Me.BtnRemov.TabIndex = 15
        Me.BtnRemov.Text = "Remove"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(62, 23)
        Me.OK_Button.TabIndex = 13
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(141, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(63, 23)
        Me.Cancel_Button.TabIndex = 17
        Me.Cancel_Button.Text = "Cancel"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Name"
        '
        'MnName
        '
        Me.MnName.Location = New System.Drawing.Point(106, 22)
        Me.MnName.MaxLength = 3
        Me.MnName.Name = "MnName"
        Me.MnName.Size = New System.Drawing.Size(44, 20)
        Me.MnName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Visualization"
        '
        'MnAction
        '
        Me.MnAction.BackColor = System.Drawing.SystemColors.Window
        Me.MnAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MnAction.FormattingEnabled = True
        Me.MnAction.Items.AddRange(New Object() {"1. Value (us)", "2. Percent (0..100)", "3. Arrow down", "4. Arrow up", "5. Auto up/down ", "6. Reversed up/down", "7. Show name", "8. White background ", "9. Center bar", "10. Bar", "11. Percent (+/-100)  ", "12. Crossfire LQ (0..300)"})
        Me.MnAction.Location = New System.Drawing.Point(106, 48)
        Me.MnAction.Name = "MnAction"
        Me.MnAction.Size = New System.Drawing.Size(157, 21)
        Me.MnAction.TabIndex = 5
        '
        'MnCondition
        '
        Me.MnCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MnCondition.FormattingEnabled = True
        Me.MnCondition.Items.AddRange(New Object() {"1. Always", "2. If less than ", "3. If more than ", "4. If not close to", "5. If close to"})
        Me.MnCondition.Location = New System.Drawing.Point(106, 103)
        Me.MnCondition.Name = "MnCondition"
        Me.MnCondition.Size = New System.Drawing.Size(132, 21)
        Me.MnCondition.TabIndex = 9
        '
        'MnValue
        '
        Me.MnValue.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.MnValue.Location = New System.Drawing.Point(262, 103)
        Me.MnValue.Maximum = New Decimal(New Integer() {2200, 0, 0, 0})
        Me.MnValue.Minimum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.MnValue.Name = "MnValue"
        Me.MnValue.Size = New System.Drawing.Size(68, 20)
        Me.MnValue.TabIndex = 11
        Me.MnValue.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(168, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(236, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = " Up to 3 letters e.g. ""Thr"", ""Fl"",  ""Ch9"" or  ""Go!"" "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Condition"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(336, 106)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "microsec."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "RC channel"
        '
        'CBChannel
        '
        Me.CBChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBChannel.FormattingEnabled = True
        Me.CBChannel.Items.AddRange(New Object() {"Ailerons/Roll", "Elevator/Pitch ", "Rudder/Yaw ", "Throttle", "Aux2", "Aux3", "Aux4", "Aux5", "Channel 1", "Channel 2", "Channel 3", "Channel 4", "Channel 5", "Channel 6", "Channel 7", "Channel 8", "Channel 9", "Channel 10", "Channel 11", "Channel 12", "Channel 13", "Channel 14", "Channel 15", "Channel 16", "Channel 17", "Channel 18"})
        Me.CBChannel.Location = New System.Drawing.Point(106, 76)
        Me.CBChannel.Name = "CBChannel"
        Me.CBChannel.Size = New System.Drawing.Size(132, 21)
        Me.CBChannel.TabIndex = 7
        '
        'ChkReverse
        '
        Me.ChkReverse.AutoSize = True
        Me.ChkReverse.Location = New System.Drawing.Point(262, 79)
        Me.ChkReverse.Name = "ChkReverse"
        Me.ChkReverse.Size = New System.Drawing.Size(72, 17)
        Me.ChkReverse.TabIndex = 13
        Me.ChkReverse.Text = "Reversed"
        Me.ChkReverse.UseVisualStyleBackColor = True
        '
        'RCMonitor
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(417, 182)
        Me.Controls.Add(Me.ChkReverse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CBChannel)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MnValue)
        Me.Controls.Add(Me.MnCondition)
        Me.Controls.Add(Me.MnAction)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MnName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RCMonitor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RC channel monitor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.MnValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents MnName As TextBox
    Friend WithEvents BtnRemov As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents MnAction As ComboBox
    Friend WithEvents MnCondition As ComboBox
    Friend WithEvents Label4 As Label
    Public WithEvents MnValue As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CBChannel As ComboBox
    Friend WithEvents ChkReverse As CheckBox
End Class
