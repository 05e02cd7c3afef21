<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class COMDialog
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
        Me.COMPorts = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BaudRate = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.COMFile = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'COMPorts
        '
        Me.COMPorts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.COMPorts.FormattingEnabled = True
        Me.COMPorts.Location = New System.Drawing.Point(67, 12)
        Me.COMPorts.Name = "COMPorts"
        Me.COMPorts.Size = New System.Drawing.Size(91, 21)
        Me.COMPorts.Sorted = True
        Me.COMPorts.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "COM port"
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(197, 140)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "&Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(104, 140)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 23)
        Me.BtnOK.TabIndex = 3
        Me.BtnOK.Text = "&OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Baud"
        '
        'BaudRate
        '
        Me.BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BaudRate.FormattingEnabled = True
        Me.BaudRate.Items.AddRange(New Object() {"150", "300", "600", "1200", "1800", "2400", "4800", "7200", "9600", "14400", "19200", "38400", "57600", "115200", "128000"})
        Me.BaudRate.Location = New System.Drawing.Point(67, 39)
        Me.BaudRate.Name = "BaudRate"
        Me.BaudRate.Size = New System.Drawing.Size(91, 21)
        Me.BaudRate.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "File"
        '
        'COMFile
        '
        Me.COMFile.FormattingEnabled = True
        Me.COMFile.Location = New System.Drawing.Point(67, 70)
        Me.COMFile.Name = "COMFile"
        Me.COMFile.Size = New System.Drawing.Size(205, 21)
        Me.COMFile.TabIndex = 8
        '
        'COMDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 185)
        Me.Controls.Add(Me.COMFile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BaudRate)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.COMPorts)
        Me.Name = "COMDialog"
        Me.Text = "COM configuration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents COMPorts As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOK As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents BaudRate As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents COMFile As ComboBox
End Class
