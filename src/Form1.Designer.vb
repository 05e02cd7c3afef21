<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGet = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCheckBash = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIconApp = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxMn = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMY = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBoxDEv = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 600000
        '
        'TimerGet
        '
        Me.TimerGet.Enabled = True
        Me.TimerGet.Interval = 60000
        '
        'TimerCheckBash
        '
        Me.TimerCheckBash.Enabled = True
        Me.TimerCheckBash.Interval = 60000
        '
        'NotifyIconApp
        '
        Me.NotifyIconApp.Text = "NotifyIconApp"
        Me.NotifyIconApp.Visible = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Приложение : "
        '
        'ComboBoxMn
        '
        Me.ComboBoxMn.FormattingEnabled = True
        Me.ComboBoxMn.Items.AddRange(New Object() {"ModelsManager", "FlyPadViewer"})
        Me.ComboBoxMn.Location = New System.Drawing.Point(126, 26)
        Me.ComboBoxMn.Name = "ComboBoxMn"
        Me.ComboBoxMn.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxMn.TabIndex = 1
        '
        'ComboBoxMY
        '
        Me.ComboBoxMY.FormattingEnabled = True
        Me.ComboBoxMY.Items.AddRange(New Object() {"2 версия", "3 версия", "6 версия"})
        Me.ComboBoxMY.Location = New System.Drawing.Point(126, 70)
        Me.ComboBoxMY.Name = "ComboBoxMY"
        Me.ComboBoxMY.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxMY.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Ммайфлавор"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(81, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "dev "
        '
        'ComboBoxDEv
        '
        Me.ComboBoxDEv.FormattingEnabled = True
        Me.ComboBoxDEv.Items.AddRange(New Object() {"dev", "free", "ИзумрудныйГород"})
        Me.ComboBoxDEv.Location = New System.Drawing.Point(126, 99)
        Me.ComboBoxDEv.Name = "ComboBoxDEv"
        Me.ComboBoxDEv.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxDEv.TabIndex = 5
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.ComboBoxDEv)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxMY)
        Me.Controls.Add(Me.ComboBoxMn)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form1"
        Me.Text = "FPV_manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TimerGet As System.Windows.Forms.Timer
    Friend WithEvents TimerCheckBash As System.Windows.Forms.Timer
    Friend WithEvents NotifyIconApp As System.Windows.Forms.NotifyIcon
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMn As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxMY As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDEv As System.Windows.Forms.ComboBox

End Class
