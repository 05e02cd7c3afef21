<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RT_Graph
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
        Me.components = New System.ComponentModel.Container()
        Me.TimeBase = New System.Windows.Forms.Timer(Me.components)
        Me.Graph = New System.Windows.Forms.PictureBox()
        Me.RadioAcc = New System.Windows.Forms.RadioButton()
        Me.RadioGyro = New System.Windows.Forms.RadioButton()
        Me.RadioImu = New System.Windows.Forms.RadioButton()
        Me.LZoom = New System.Windows.Forms.Label()
        Me.VOffset = New System.Windows.Forms.VScrollBar()
        Me.Zoom = New System.Windows.Forms.TrackBar()
        Me.RadioAlt = New System.Windows.Forms.RadioButton()
        Me.ChkGo = New System.Windows.Forms.CheckBox()
        Me.CBRed = New System.Windows.Forms.CheckBox()
        Me.CBGreen = New System.Windows.Forms.CheckBox()
        Me.CBBlue = New System.Windows.Forms.CheckBox()
        Me.CBYellow = New System.Windows.Forms.CheckBox()
        Me.CBCyan = New System.Windows.Forms.CheckBox()
        Me.CBPurple = New System.Windows.Forms.CheckBox()
        Me.RadioDebug = New System.Windows.Forms.RadioButton()
        Me.RadioCtrl = New System.Windows.Forms.RadioButton()
        CType(Me.Graph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Zoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimeBase
        '
        Me.TimeBase.Interval = 20
        '
        'Graph
        '
        Me.Graph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Graph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Graph.Location = New System.Drawing.Point(12, 0)
        Me.Graph.Name = "Graph"
        Me.Graph.Size = New System.Drawing.Size(624, 190)
        Me.Graph.TabIndex = 0
        Me.Graph.TabStop = False
        '
        'RadioAcc
        '
        Me.RadioAcc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioAcc.AutoSize = True
        Me.RadioAcc.Checked = True
        Me.RadioAcc.Location = New System.Drawing.Point(26, 196)
        Me.RadioAcc.Name = "RadioAcc"
        Me.RadioAcc.Size = New System.Drawing.Size(93, 17)
        Me.RadioAcc.TabIndex = 1
        Me.RadioAcc.TabStop = True
        Me.RadioAcc.Text = "Accelerometer"
        Me.RadioAcc.UseVisualStyleBackColor = True
        '
        'RadioGyro
        '
        Me.RadioGyro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioGyro.AutoSize = True
        Me.RadioGyro.Location = New System.Drawing.Point(26, 222)
        Me.RadioGyro.Name = "RadioGyro"
        Me.RadioGyro.Size = New System.Drawing.Size(76, 17)
        Me.RadioGyro.TabIndex = 2
        Me.RadioGyro.Text = "Gyroscope"
        Me.RadioGyro.UseVisualStyleBackColor = True
        '
        'RadioImu
        '
        Me.RadioImu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioImu.AutoSize = True
        Me.RadioImu.Location = New System.Drawing.Point(142, 196)
        Me.RadioImu.Name = "RadioImu"
        Me.RadioImu.Size = New System.Drawing.Size(45, 17)
        Me.RadioImu.TabIndex = 3
        Me.RadioImu.Text = "IMU"
        Me.RadioImu.UseVisualStyleBackColor = True
        '
        'LZoom
        '
        Me.LZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LZoom.AutoSize = True
        Me.LZoom.Location = New System.Drawing.Point(420, 248)
        Me.LZoom.Name = "LZoom"
        Me.LZoom.Size = New System.Drawing.Size(51, 13)
        Me.LZoom.TabIndex = 5
        Me.LZoom.Text = "Zoom: x1"
        '
        'VOffset
        '
        Me.VOffset.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VOffset.Location = New System.Drawing.Point(639, 0)
        Me.VOffset.Maximum = 1000
        Me.VOffset.Minimum = -1000
        Me.VOffset.Name = "VOffset"
        Me.VOffset.Size = New System.Drawing.Size(22, 190)
        Me.VOffset.TabIndex = 6
        '
        'Zoom
        '
        Me.Zoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zoom.Location = New System.Drawing.Point(412, 200)
        Me.Zoom.Maximum = 100
        Me.Zoom.Minimum = 1
        Me.Zoom.Name = "Zoom"
        Me.Zoom.Size = New System.Drawing.Size(224, 45)
        Me.Zoom.TabIndex = 7
        Me.Zoom.Value = 1
        '
        'RadioAlt
        '
        Me.RadioAlt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioAlt.AutoSize = True
        Me.RadioAlt.Location = New System.Drawing.Point(142, 222)
        Me.RadioAlt.Name = "RadioAlt"
        Me.RadioAlt.Size = New System.Drawing.Size(60, 17)
        Me.RadioAlt.TabIndex = 8
        Me.RadioAlt.Text = "Altitude"
        Me.RadioAlt.UseVisualStyleBackColor = True
        '
        'ChkGo
        '
        Me.ChkGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkGo.AutoSize = True
        Me.ChkGo.Checked = True
        Me.ChkGo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkGo.Location = New System.Drawing.Point(583, 236)
        Me.ChkGo.Name = "ChkGo"
        Me.ChkGo.Size = New System.Drawing.Size(40, 17)
        Me.ChkGo.TabIndex = 15
        Me.ChkGo.Text = "Go"
        Me.ChkGo.UseVisualStyleBackColor = True
        '
        'CBRed
        '
        Me.CBRed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBRed.AutoSize = True
        Me.CBRed.ForeColor = System.Drawing.Color.Red
        Me.CBRed.Location = New System.Drawing.Point(242, 200)
        Me.CBRed.Name = "CBRed"
        Me.CBRed.Size = New System.Drawing.Size(65, 17)
        Me.CBRed.TabIndex = 16
        Me.CBRed.Text = "Red line"
        Me.CBRed.UseVisualStyleBackColor = True
        '
        'CBGreen
        '
        Me.CBGreen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBGreen.AutoSize = True
        Me.CBGreen.ForeColor = System.Drawing.Color.Green
        Me.CBGreen.Location = New System.Drawing.Point(242, 219)
        Me.CBGreen.Name = "CBGreen"
        Me.CBGreen.Size = New System.Drawing.Size(74, 17)
        Me.CBGreen.TabIndex = 17
        Me.CBGreen.Text = "Green line"
        Me.CBGreen.UseVisualStyleBackColor = True
        '
        'CBBlue
        '
        Me.CBBlue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBBlue.AutoSize = True
        Me.CBBlue.ForeColor = System.Drawing.Color.Blue
        Me.CBBlue.Location = New System.Drawing.Point(242, 238)
        Me.CBBlue.Name = "CBBlue"
        Me.CBBlue.Size = New System.Drawing.Size(66, 17)
        Me.CBBlue.TabIndex = 18
        Me.CBBlue.Text = "Blue line"
        Me.CBBlue.UseVisualStyleBackColor = True
        '
        'CBYellow
        '
        Me.CBYellow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBYellow.AutoSize = True
        Me.CBYellow.ForeColor = System.Drawing.Color.Goldenrod
        Me.CBYellow.Location = New System.Drawing.Point(329, 200)
        Me.CBYellow.Name = "CBYellow"
        Me.CBYellow.Size = New System.Drawing.Size(76, 17)
        Me.CBYellow.TabIndex = 19
        Me.CBYellow.Text = "Yellow line"
        Me.CBYellow.UseVisualStyleBackColor = True
        '
        'CBCyan
        '
        Me.CBCyan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBCyan.AutoSize = True
        Me.CBCyan.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.CBCyan.Location = New System.Drawing.Point(329, 219)
        Me.CBCyan.Name = "CBCyan"
        Me.CBCyan.Size = New System.Drawing.Size(69, 17)
        Me.CBCyan.TabIndex = 20
        Me.CBCyan.Text = "Cyan line"
        Me.CBCyan.UseVisualStyleBackColor = True
        '
        'CBPurple
        '
        Me.CBPurple.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CBPurple.AutoSize = True
        Me.CBPurple.ForeColor = System.Drawing.Color.Purple
        Me.CBPurple.Location = New System.Drawing.Point(329, 237)
        Me.CBPurple.Name = "CBPurple"
        Me.CBPurple.Size = New System.Drawing.Size(75, 17)
        Me.CBPurple.TabIndex = 21
        Me.CBPurple.Text = "Purple line"
        Me.CBPurple.UseVisualStyleBackColor = True
        '
        'RadioDebug
        '
        Me.RadioDebug.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioDebug.AutoSize = True
        Me.RadioDebug.Location = New System.Drawing.Point(26, 245)
        Me.RadioDebug.Name = "RadioDebug"
        Me.RadioDebug.Size = New System.Drawing.Size(58, 17)
        Me.RadioDebug.TabIndex = 22
        Me.RadioDebug.Text = "Gyro flt"
        Me.RadioDebug.UseVisualStyleBackColor = True
        '
        'RadioCtrl
        '
        Me.RadioCtrl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioCtrl.AutoSize = True
        Me.RadioCtrl.Location = New System.Drawing.Point(142, 244)
        Me.RadioCtrl.Name = "RadioCtrl"
        Me.RadioCtrl.Size = New System.Drawing.Size(63, 17)
        Me.RadioCtrl.TabIndex = 23
        Me.RadioCtrl.Text = "Controls"
        Me.RadioCtrl.UseVisualStyleBackColor = True
        '
        'RT_Graph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RadioCtrl)
        Me.Controls.Add(Me.RadioDebug)
        Me.Controls.Add(Me.CBPurple)
        Me.Controls.Add(Me.CBCyan)
        Me.Controls.Add(Me.CBYellow)
        Me.Controls.Add(Me.CBBlue)
        Me.Controls.Add(Me.CBGreen)
        Me.Controls.Add(Me.CBRed)
        Me.Controls.Add(Me.ChkGo)
        Me.Controls.Add(Me.RadioAlt)
        Me.Controls.Add(Me.Zoom)
        Me.Controls.Add(Me.VOffset)
        Me.Controls.Add(Me.LZoom)
        Me.Controls.Add(Me.RadioImu)
        Me.Controls.Add(Me.RadioGyro)
        Me.Controls.Add(Me.RadioAcc)
        Me.Controls.Add(Me.Graph)
        Me.Name = "RT_Graph"
        Me.Size = New System.Drawing.Size(661, 269)
        CType(Me.Graph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Zoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Graph As PictureBox
    Friend WithEvents TimeBase As Timer
    Private WithEvents RadioAcc As RadioButton
    Friend WithEvents RadioGyro As RadioButton
    Friend WithEvents RadioImu As RadioButton
    Friend WithEvents LZoom As Label
    Friend WithEvents VOffset As VScrollBar
    Friend WithEvents Zoom As TrackBar
    Friend WithEvents RadioAlt As RadioButton
    Friend WithEvents ChkGo As CheckBox
    Friend WithEvents CBRed As CheckBox
    Private WithEvents CBGreen As CheckBox
    Private WithEvents CBBlue As CheckBox
    Friend WithEvents CBYellow As CheckBox
    Friend WithEvents CBCyan As CheckBox
    Friend WithEvents CBPurple As CheckBox
    Friend WithEvents RadioDebug As RadioButton
    Friend WithEvents RadioCtrl As RadioButton
End Class
