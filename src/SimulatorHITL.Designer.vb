<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SimulatorHITL
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SimulatorHITL))
        Me.SimImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnTest = New System.Windows.Forms.Button()
        Me.DesignAirplane = New System.Windows.Forms.Button()
        Me.BtnPause = New System.Windows.Forms.Button()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MyTabControl1 = New FPV_manager.MyTabControl()
        Me.TabSimLaunch = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CBPWMOutput = New System.Windows.Forms.CheckBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.BtnLoadLaunch = New System.Windows.Forms.Button()
        Me.BtnFromMap = New System.Windows.Forms.Button()
        Me.BtnSaveLaunch = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.LaunchAltitude = New System.Windows.Forms.NumericUpDown()
        Me.LaunchLatDeg = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LaunchLonDeg = New System.Windows.Forms.NumericUpDown()
        Me.LaunchSpeed = New System.Windows.Forms.NumericUpDown()
        Me.LaunchFriction = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LaunchAzimuth = New System.Windows.Forms.NumericUpDown()
        Me.LaunchPitch = New System.Windows.Forms.NumericUpDown()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LaunchDistance = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.launchRoll = New System.Windows.Forms.NumericUpDown()
        Me.LaunchFile = New System.Windows.Forms.Label()
        Me.LaunchHeading = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TabData = New System.Windows.Forms.TabPage()
        Me.DataLog = New System.Windows.Forms.DataGridView()
        Me.Nazwa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabDebug = New System.Windows.Forms.TabPage()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Pulse_Throttle3 = New System.Windows.Forms.Label()
        Me.LevAil1 = New FPV_manager.Level()
        Me.Pulse_Throttle2 = New System.Windows.Forms.Label()
        Me.LevElev = New FPV_manager.Level()
        Me.Pulse_Throttle1 = New System.Windows.Forms.Label()
        Me.LevRudd = New FPV_manager.Level()
        Me.Pulse_Throttle0 = New System.Windows.Forms.Label()
        Me.LevThr0 = New FPV_manager.Level()
        Me.Pulse_Rudder = New System.Windows.Forms.Label()
        Me.LevAil2 = New FPV_manager.Level()
        Me.Pulse_Elevator = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pulse_Aileron2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Pulse_Aileron1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LevThr3 = New FPV_manager.Level()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LevThr1 = New FPV_manager.Level()
        Me.LevThr2 = New FPV_manager.Level()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.MyTabControl1.SuspendLayout()
        Me.TabSimLaunch.SuspendLayout()
        CType(Me.LaunchAltitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchLatDeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchLonDeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchFriction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchAzimuth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.launchRoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchHeading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabData.SuspendLayout()
        CType(Me.DataLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDebug.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimImageList
        '
        Me.SimImageList.ImageStream = CType(resources.GetObject("SimImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SimImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.SimImageList.Images.SetKeyName(0, "cog.png")
        Me.SimImageList.Images.SetKeyName(1, "columnchart.png")
        Me.SimImageList.Images.SetKeyName(2, "butterfly.png")
        Me.SimImageList.Images.SetKeyName(3, "controller.png")
        Me.SimImageList.Images.SetKeyName(4, "data_grid.png")
        Me.SimImageList.Images.SetKeyName(5, "flag_green.png")
        Me.SimImageList.Images.SetKeyName(6, "paper_airplane.png")
        Me.SimImageList.Images.SetKeyName(7, "snow_rain.png")
        Me.SimImageList.Images.SetKeyName(8, "windy.png")
        Me.SimImageList.Images.SetKeyName(9, "paper_airplane_cyan.png")
        '
        'BtnTest
        '
        Me.BtnTest.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnTest.Location = New System.Drawing.Point(484, 184)
        Me.BtnTest.Name = "BtnTest"
        Me.BtnTest.Size = New System.Drawing.Size(52, 35)
        Me.BtnTest.TabIndex = 75
        Me.BtnTest.Text = "Test"
        Me.BtnTest.UseVisualStyleBackColor = False
        '
        'DesignAirplane
        '
        Me.DesignAirplane.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DesignAirplane.Location = New System.Drawing.Point(484, 138)
        Me.DesignAirplane.Name = "DesignAirplane"
        Me.DesignAirplane.Size = New System.Drawing.Size(52, 35)
        Me.DesignAirplane.TabIndex = 71
        Me.DesignAirplane.Text = "Design"
        Me.DesignAirplane.UseVisualStyleBackColor = False
        '
        'BtnPause
        '
        Me.BtnPause.BackColor = System.Drawing.Color.Silver
        Me.BtnPause.Location = New System.Drawing.Point(484, 44)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(52, 35)
        Me.BtnPause.TabIndex = 68
        Me.BtnPause.Text = "Pause"
        Me.BtnPause.UseVisualStyleBackColor = False
        '
        'BtnStart
        '
        Me.BtnStart.BackColor = System.Drawing.Color.Silver
        Me.BtnStart.Location = New System.Drawing.Point(484, 6)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(52, 35)
        Me.BtnStart.TabIndex = 67
        Me.BtnStart.Text = "Start"
        Me.BtnStart.UseVisualStyleBackColor = False
        '
        'BtnStop
        '
        Me.BtnStop.BackColor = System.Drawing.Color.LightCoral
        Me.BtnStop.Location = New System.Drawing.Point(484, 83)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(52, 35)
        Me.BtnStop.TabIndex = 66
        Me.BtnStop.Text = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(542, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(424, 607)
        Me.WebBrowser1.TabIndex = 76
        '
        'MyTabControl1
        '
        Me.MyTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.MyTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MyTabControl1.Controls.Add(Me.TabSimLaunch)
        Me.MyTabControl1.Controls.Add(Me.TabData)
        Me.MyTabControl1.Controls.Add(Me.TabDebug)
        Me.MyTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.MyTabControl1.ImageList = Me.SimImageList
        Me.MyTabControl1.ItemSize = New System.Drawing.Size(45, 90)
        Me.MyTabControl1.Location = New System.Drawing.Point(2, 2)
        Me.MyTabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.MyTabControl1.Multiline = True
        Me.MyTabControl1.Name = "MyTabControl1"
        Me.MyTabControl1.SelectedIndex = 0
        Me.MyTabControl1.Size = New System.Drawing.Size(477, 603)
        Me.MyTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MyTabControl1.TabIndex = 22
        '
        'TabSimLaunch
        '
        Me.TabSimLaunch.BackColor = System.Drawing.Color.Gainsboro
        Me.TabSimLaunch.Controls.Add(Me.Label1)
        Me.TabSimLaunch.Controls.Add(Me.Button1)
        Me.TabSimLaunch.Controls.Add(Me.TextBox1)
        Me.TabSimLaunch.Controls.Add(Me.TextBox2)
        Me.TabSimLaunch.Controls.Add(Me.CBPWMOutput)
        Me.TabSimLaunch.Controls.Add(Me.Label41)
        Me.TabSimLaunch.Controls.Add(Me.TextBox3)
        Me.TabSimLaunch.Controls.Add(Me.Label42)
        Me.TabSimLaunch.Controls.Add(Me.TextBox4)
        Me.TabSimLaunch.Controls.Add(Me.Label43)
        Me.TabSimLaunch.Controls.Add(Me.Label44)
        Me.TabSimLaunch.Controls.Add(Me.TextBox5)
        Me.TabSimLaunch.Controls.Add(Me.Label45)
        Me.TabSimLaunch.Controls.Add(Me.BtnLoadLaunch)
        Me.TabSimLaunch.Controls.Add(Me.BtnFromMap)
        Me.TabSimLaunch.Controls.Add(Me.BtnSaveLaunch)
        Me.TabSimLaunch.Controls.Add(Me.Label33)
        Me.TabSimLaunch.Controls.Add(Me.Label38)
        Me.TabSimLaunch.Controls.Add(Me.Label28)
        Me.TabSimLaunch.Controls.Add(Me.Label34)
        Me.TabSimLaunch.Controls.Add(Me.LaunchAltitude)
        Me.TabSimLaunch.Controls.Add(Me.LaunchLatDeg)
        Me.TabSimLaunch.Controls.Add(Me.Label29)
        Me.TabSimLaunch.Controls.Add(Me.LaunchLonDeg)
        Me.TabSimLaunch.Controls.Add(Me.LaunchSpeed)
        Me.TabSimLaunch.Controls.Add(Me.LaunchFriction)
        Me.TabSimLaunch.Controls.Add(Me.Label30)
        Me.TabSimLaunch.Controls.Add(Me.LaunchAzimuth)
        Me.TabSimLaunch.Controls.Add(Me.LaunchPitch)
        Me.TabSimLaunch.Controls.Add(Me.Label36)
        Me.TabSimLaunch.Controls.Add(Me.Label31)
        Me.TabSimLaunch.Controls.Add(Me.LaunchDistance)
        Me.TabSimLaunch.Controls.Add(Me.Label37)
        Me.TabSimLaunch.Controls.Add(Me.launchRoll)
        Me.TabSimLaunch.Controls.Add(Me.LaunchFile)
        Me.TabSimLaunch.Controls.Add(Me.LaunchHeading)
        Me.TabSimLaunch.Controls.Add(Me.Label32)
        Me.TabSimLaunch.Controls.Add(Me.Label35)
        Me.TabSimLaunch.ImageKey = "paper_airplane_cyan.png"
        Me.TabSimLaunch.Location = New System.Drawing.Point(94, 4)
        Me.TabSimLaunch.Margin = New System.Windows.Forms.Padding(2)
        Me.TabSimLaunch.Name = "TabSimLaunch"
        Me.TabSimLaunch.Size = New System.Drawing.Size(379, 595)
        Me.TabSimLaunch.TabIndex = 3
        Me.TabSimLaunch.Text = "Launch"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(107, 503)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "---"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(19, 497)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 24)
        Me.Button1.TabIndex = 81
        Me.Button1.Text = "Airplane"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(166, 402)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(36, 20)
        Me.TextBox1.TabIndex = 76
        Me.TextBox1.Text = "2"
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(164, 374)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(40, 22)
        Me.TextBox2.TabIndex = 80
        Me.TextBox2.Text = "315"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox2.Visible = False
        '
        'CBPWMOutput
        '
        Me.CBPWMOutput.AutoSize = True
        Me.CBPWMOutput.Location = New System.Drawing.Point(23, 567)
        Me.CBPWMOutput.Name = "CBPWMOutput"
        Me.CBPWMOutput.Size = New System.Drawing.Size(89, 17)
        Me.CBPWMOutput.TabIndex = 70
        Me.CBPWMOutput.Text = "Enable PWM"
        Me.CBPWMOutput.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(66, 405)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 13)
        Me.Label41.TabIndex = 75
        Me.Label41.Text = "Wind gust m/s"
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.Location = New System.Drawing.Point(166, 454)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(36, 20)
        Me.TextBox3.TabIndex = 74
        Me.TextBox3.Text = "50"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Location = New System.Drawing.Point(77, 454)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(83, 13)
        Me.Label42.TabIndex = 73
        Me.Label42.Text = "thermal diam.  m"
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.Location = New System.Drawing.Point(166, 427)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(36, 20)
        Me.TextBox4.TabIndex = 72
        Me.TextBox4.Text = "3"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(64, 377)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(91, 13)
        Me.Label43.TabIndex = 79
        Me.Label43.Text = "Wind course deg."
        Me.Label43.Visible = False
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(66, 430)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(94, 13)
        Me.Label44.TabIndex = 71
        Me.Label44.Text = "thermal speed m/s"
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(164, 348)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(40, 22)
        Me.TextBox5.TabIndex = 78
        Me.TextBox5.Text = "7"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBox5.Visible = False
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(66, 355)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(92, 13)
        Me.Label45.TabIndex = 77
        Me.Label45.Text = "Wind speed km/h"
        Me.Label45.Visible = False
        '
        'BtnLoadLaunch
        '
        Me.BtnLoadLaunch.Location = New System.Drawing.Point(247, 34)
        Me.BtnLoadLaunch.Name = "BtnLoadLaunch"
        Me.BtnLoadLaunch.Size = New System.Drawing.Size(74, 24)
        Me.BtnLoadLaunch.TabIndex = 12
        Me.BtnLoadLaunch.Text = "Load"
        Me.BtnLoadLaunch.UseVisualStyleBackColor = True
        '
        'BtnFromMap
        '
        Me.BtnFromMap.Location = New System.Drawing.Point(16, 272)
        Me.BtnFromMap.Name = "BtnFromMap"
        Me.BtnFromMap.Size = New System.Drawing.Size(40, 45)
        Me.BtnFromMap.TabIndex = 27
        Me.BtnFromMap.Text = "From" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "map"
        Me.BtnFromMap.UseVisualStyleBackColor = True
        '
        'BtnSaveLaunch
        '
        Me.BtnSaveLaunch.Location = New System.Drawing.Point(247, 63)
        Me.BtnSaveLaunch.Name = "BtnSaveLaunch"
        Me.BtnSaveLaunch.Size = New System.Drawing.Size(74, 24)
        Me.BtnSaveLaunch.TabIndex = 11
        Me.BtnSaveLaunch.Text = "Save"
        Me.BtnSaveLaunch.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(20, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(77, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Launch profile:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(58, 300)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 26
        Me.Label38.Text = "Base lat"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(53, 92)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Altitude m"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(58, 274)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 13)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "Base lon"
        '
        'LaunchAltitude
        '
        Me.LaunchAltitude.Location = New System.Drawing.Point(122, 90)
        Me.LaunchAltitude.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.LaunchAltitude.Name = "LaunchAltitude"
        Me.LaunchAltitude.Size = New System.Drawing.Size(59, 20)
        Me.LaunchAltitude.TabIndex = 1
        '
        'LaunchLatDeg
        '
        Me.LaunchLatDeg.DecimalPlaces = 6
        Me.LaunchLatDeg.Location = New System.Drawing.Point(110, 297)
        Me.LaunchLatDeg.Maximum = New Decimal(New Integer() {89, 0, 0, 0})
        Me.LaunchLatDeg.Minimum = New Decimal(New Integer() {89, 0, 0, -2147483648})
        Me.LaunchLatDeg.Name = "LaunchLatDeg"
        Me.LaunchLatDeg.Size = New System.Drawing.Size(71, 20)
        Me.LaunchLatDeg.TabIndex = 24
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(53, 118)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Speed km/h"
        '
        'LaunchLonDeg
        '
        Me.LaunchLonDeg.DecimalPlaces = 6
        Me.LaunchLonDeg.Location = New System.Drawing.Point(110, 272)
        Me.LaunchLonDeg.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.LaunchLonDeg.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.LaunchLonDeg.Name = "LaunchLonDeg"
        Me.LaunchLonDeg.Size = New System.Drawing.Size(72, 20)
        Me.LaunchLonDeg.TabIndex = 23
        '
        'LaunchSpeed
        '
        Me.LaunchSpeed.Location = New System.Drawing.Point(122, 116)
        Me.LaunchSpeed.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.LaunchSpeed.Name = "LaunchSpeed"
        Me.LaunchSpeed.Size = New System.Drawing.Size(59, 20)
        Me.LaunchSpeed.TabIndex = 3
        '
        'LaunchFriction
        '
        Me.LaunchFriction.DecimalPlaces = 2
        Me.LaunchFriction.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.LaunchFriction.Location = New System.Drawing.Point(124, 323)
        Me.LaunchFriction.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.LaunchFriction.Name = "LaunchFriction"
        Me.LaunchFriction.Size = New System.Drawing.Size(58, 20)
        Me.LaunchFriction.TabIndex = 22
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(55, 144)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Pitch deg"
        '
        'LaunchAzimuth
        '
        Me.LaunchAzimuth.Location = New System.Drawing.Point(121, 245)
        Me.LaunchAzimuth.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.LaunchAzimuth.Name = "LaunchAzimuth"
        Me.LaunchAzimuth.Size = New System.Drawing.Size(60, 20)
        Me.LaunchAzimuth.TabIndex = 21
        '
        'LaunchPitch
        '
        Me.LaunchPitch.Location = New System.Drawing.Point(122, 142)
        Me.LaunchPitch.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.LaunchPitch.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.LaunchPitch.Name = "LaunchPitch"
        Me.LaunchPitch.Size = New System.Drawing.Size(59, 20)
        Me.LaunchPitch.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(11, 247)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(81, 13)
        Me.Label36.TabIndex = 20
        Me.Label36.Text = "Vehicle azimuth"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(54, 170)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(46, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Roll deg"
        '
        'LaunchDistance
        '
        Me.LaunchDistance.Location = New System.Drawing.Point(122, 220)
        Me.LaunchDistance.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.LaunchDistance.Name = "LaunchDistance"
        Me.LaunchDistance.Size = New System.Drawing.Size(60, 20)
        Me.LaunchDistance.TabIndex = 19
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 224)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(85, 13)
        Me.Label37.TabIndex = 18
        Me.Label37.Text = "Vehicle distance"
        '
        'launchRoll
        '
        Me.launchRoll.Location = New System.Drawing.Point(122, 168)
        Me.launchRoll.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.launchRoll.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.launchRoll.Name = "launchRoll"
        Me.launchRoll.Size = New System.Drawing.Size(59, 20)
        Me.launchRoll.TabIndex = 7
        '
        'LaunchFile
        '
        Me.LaunchFile.AutoSize = True
        Me.LaunchFile.Location = New System.Drawing.Point(103, 11)
        Me.LaunchFile.Name = "LaunchFile"
        Me.LaunchFile.Size = New System.Drawing.Size(16, 13)
        Me.LaunchFile.TabIndex = 14
        Me.LaunchFile.Text = "---"
        '
        'LaunchHeading
        '
        Me.LaunchHeading.Location = New System.Drawing.Point(121, 193)
        Me.LaunchHeading.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.LaunchHeading.Name = "LaunchHeading"
        Me.LaunchHeading.Size = New System.Drawing.Size(59, 20)
        Me.LaunchHeading.TabIndex = 17
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 326)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 13)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "Runway friction"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(53, 195)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 13)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Heading deg"
        '
        'TabData
        '
        Me.TabData.BackColor = System.Drawing.Color.Gainsboro
        Me.TabData.Controls.Add(Me.DataLog)
        Me.TabData.ImageKey = "columnchart.png"
        Me.TabData.Location = New System.Drawing.Point(94, 4)
        Me.TabData.Margin = New System.Windows.Forms.Padding(2)
        Me.TabData.Name = "TabData"
        Me.TabData.Padding = New System.Windows.Forms.Padding(2)
        Me.TabData.Size = New System.Drawing.Size(379, 595)
        Me.TabData.TabIndex = 0
        Me.TabData.Text = "Data"
        '
        'DataLog
        '
        Me.DataLog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nazwa, Me.LValue, Me.RValue})
        Me.DataLog.Location = New System.Drawing.Point(5, 5)
        Me.DataLog.Name = "DataLog"
        Me.DataLog.RowHeadersVisible = False
        Me.DataLog.Size = New System.Drawing.Size(270, 556)
        Me.DataLog.TabIndex = 60
        '
        'Nazwa
        '
        Me.Nazwa.HeaderText = "Name"
        Me.Nazwa.Name = "Nazwa"
        Me.Nazwa.ReadOnly = True
        '
        'LValue
        '
        Me.LValue.HeaderText = "L.Value"
        Me.LValue.Name = "LValue"
        Me.LValue.Width = 75
        '
        'RValue
        '
        Me.RValue.HeaderText = "R.value"
        Me.RValue.Name = "RValue"
        Me.RValue.ReadOnly = True
        Me.RValue.Width = 85
        '
        'TabDebug
        '
        Me.TabDebug.BackColor = System.Drawing.Color.Gainsboro
        Me.TabDebug.Controls.Add(Me.NumericUpDown1)
        Me.TabDebug.Controls.Add(Me.NumericUpDown2)
        Me.TabDebug.Controls.Add(Me.Label46)
        Me.TabDebug.Controls.Add(Me.Label47)
        Me.TabDebug.Controls.Add(Me.Pulse_Throttle3)
        Me.TabDebug.Controls.Add(Me.LevAil1)
        Me.TabDebug.Controls.Add(Me.Pulse_Throttle2)
        Me.TabDebug.Controls.Add(Me.LevElev)
        Me.TabDebug.Controls.Add(Me.Pulse_Throttle1)
        Me.TabDebug.Controls.Add(Me.LevRudd)
        Me.TabDebug.Controls.Add(Me.Pulse_Throttle0)
        Me.TabDebug.Controls.Add(Me.LevThr0)
        Me.TabDebug.Controls.Add(Me.Pulse_Rudder)
        Me.TabDebug.Controls.Add(Me.LevAil2)
        Me.TabDebug.Controls.Add(Me.Pulse_Elevator)
        Me.TabDebug.Controls.Add(Me.Label10)
        Me.TabDebug.Controls.Add(Me.Pulse_Aileron2)
        Me.TabDebug.Controls.Add(Me.Label11)
        Me.TabDebug.Controls.Add(Me.Pulse_Aileron1)
        Me.TabDebug.Controls.Add(Me.Label12)
        Me.TabDebug.Controls.Add(Me.Label26)
        Me.TabDebug.Controls.Add(Me.Label13)
        Me.TabDebug.Controls.Add(Me.LevThr3)
        Me.TabDebug.Controls.Add(Me.Label14)
        Me.TabDebug.Controls.Add(Me.Label27)
        Me.TabDebug.Controls.Add(Me.LevThr1)
        Me.TabDebug.Controls.Add(Me.LevThr2)
        Me.TabDebug.Controls.Add(Me.Label25)
        Me.TabDebug.ImageKey = "data_grid.png"
        Me.TabDebug.Location = New System.Drawing.Point(94, 4)
        Me.TabDebug.Name = "TabDebug"
        Me.TabDebug.Size = New System.Drawing.Size(379, 595)
        Me.TabDebug.TabIndex = 4
        Me.TabDebug.Text = "Debug"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(224, 563)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(66, 22)
        Me.NumericUpDown1.TabIndex = 83
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown2.Location = New System.Drawing.Point(224, 532)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(66, 22)
        Me.NumericUpDown2.TabIndex = 82
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(170, 563)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 13)
        Me.Label46.TabIndex = 81
        Me.Label46.Text = "Sim period ms"
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(168, 537)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(66, 13)
        Me.Label47.TabIndex = 80
        Me.Label47.Text = "Sim exec ms"
        '
        'Pulse_Throttle3
        '
        Me.Pulse_Throttle3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle3.AutoSize = True
        Me.Pulse_Throttle3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle3.Location = New System.Drawing.Point(187, 174)
        Me.Pulse_Throttle3.Name = "Pulse_Throttle3"
        Me.Pulse_Throttle3.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle3.TabIndex = 77
        Me.Pulse_Throttle3.Text = "1500 us"
        '
        'LevAil1
        '
        Me.LevAil1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevAil1.AutoEpa = False
        Me.LevAil1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevAil1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevAil1.Location = New System.Drawing.Point(90, 17)
        Me.LevAil1.maxEpa = 800
        Me.LevAil1.maximum = 2300
        Me.LevAil1.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevAil1.minEpa = 2300
        Me.LevAil1.minimum = 800
        Me.LevAil1.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevAil1.Name = "LevAil1"
        Me.LevAil1.Size = New System.Drawing.Size(91, 18)
        Me.LevAil1.TabIndex = 51
        Me.LevAil1.value = 1500
        '
        'Pulse_Throttle2
        '
        Me.Pulse_Throttle2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle2.AutoSize = True
        Me.Pulse_Throttle2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle2.Location = New System.Drawing.Point(187, 152)
        Me.Pulse_Throttle2.Name = "Pulse_Throttle2"
        Me.Pulse_Throttle2.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle2.TabIndex = 76
        Me.Pulse_Throttle2.Text = "1500 us"
        '
        'LevElev
        '
        Me.LevElev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevElev.AutoEpa = False
        Me.LevElev.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevElev.Location = New System.Drawing.Point(90, 62)
        Me.LevElev.maxEpa = 800
        Me.LevElev.maximum = 2300
        Me.LevElev.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevElev.minEpa = 2300
        Me.LevElev.minimum = 800
        Me.LevElev.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevElev.Name = "LevElev"
        Me.LevElev.Size = New System.Drawing.Size(91, 18)
        Me.LevElev.TabIndex = 52
        Me.LevElev.value = 1500
        '
        'Pulse_Throttle1
        '
        Me.Pulse_Throttle1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle1.AutoSize = True
        Me.Pulse_Throttle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle1.Location = New System.Drawing.Point(187, 130)
        Me.Pulse_Throttle1.Name = "Pulse_Throttle1"
        Me.Pulse_Throttle1.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle1.TabIndex = 75
        Me.Pulse_Throttle1.Text = "1500 us"
        '
        'LevRudd
        '
        Me.LevRudd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevRudd.AutoEpa = False
        Me.LevRudd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevRudd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevRudd.Location = New System.Drawing.Point(90, 85)
        Me.LevRudd.maxEpa = 800
        Me.LevRudd.maximum = 2300
        Me.LevRudd.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevRudd.minEpa = 2300
        Me.LevRudd.minimum = 800
        Me.LevRudd.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevRudd.Name = "LevRudd"
        Me.LevRudd.Size = New System.Drawing.Size(91, 18)
        Me.LevRudd.TabIndex = 53
        Me.LevRudd.value = 1500
        '
        'Pulse_Throttle0
        '
        Me.Pulse_Throttle0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle0.AutoSize = True
        Me.Pulse_Throttle0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle0.Location = New System.Drawing.Point(187, 108)
        Me.Pulse_Throttle0.Name = "Pulse_Throttle0"
        Me.Pulse_Throttle0.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle0.TabIndex = 74
        Me.Pulse_Throttle0.Text = "1500 us"
        '
        'LevThr0
        '
        Me.LevThr0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevThr0.AutoEpa = False
        Me.LevThr0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevThr0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevThr0.Location = New System.Drawing.Point(90, 107)
        Me.LevThr0.maxEpa = 800
        Me.LevThr0.maximum = 2300
        Me.LevThr0.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevThr0.minEpa = 2300
        Me.LevThr0.minimum = 800
        Me.LevThr0.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevThr0.Name = "LevThr0"
        Me.LevThr0.Size = New System.Drawing.Size(91, 18)
        Me.LevThr0.TabIndex = 54
        Me.LevThr0.value = 1500
        '
        'Pulse_Rudder
        '
        Me.Pulse_Rudder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Rudder.AutoSize = True
        Me.Pulse_Rudder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Rudder.Location = New System.Drawing.Point(187, 86)
        Me.Pulse_Rudder.Name = "Pulse_Rudder"
        Me.Pulse_Rudder.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Rudder.TabIndex = 73
        Me.Pulse_Rudder.Text = "1500 us"
        '
        'LevAil2
        '
        Me.LevAil2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevAil2.AutoEpa = False
        Me.LevAil2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevAil2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevAil2.Location = New System.Drawing.Point(90, 40)
        Me.LevAil2.maxEpa = 800
        Me.LevAil2.maximum = 2300
        Me.LevAil2.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevAil2.minEpa = 2300
        Me.LevAil2.minimum = 800
        Me.LevAil2.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevAil2.Name = "LevAil2"
        Me.LevAil2.Size = New System.Drawing.Size(91, 18)
        Me.LevAil2.TabIndex = 55
        Me.LevAil2.value = 1500
        '
        'Pulse_Elevator
        '
        Me.Pulse_Elevator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Elevator.AutoSize = True
        Me.Pulse_Elevator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Elevator.Location = New System.Drawing.Point(187, 63)
        Me.Pulse_Elevator.Name = "Pulse_Elevator"
        Me.Pulse_Elevator.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Elevator.TabIndex = 72
        Me.Pulse_Elevator.Text = "1500 us"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(39, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Aileron"
        '
        'Pulse_Aileron2
        '
        Me.Pulse_Aileron2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Aileron2.AutoSize = True
        Me.Pulse_Aileron2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Aileron2.Location = New System.Drawing.Point(187, 41)
        Me.Pulse_Aileron2.Name = "Pulse_Aileron2"
        Me.Pulse_Aileron2.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Aileron2.TabIndex = 71
        Me.Pulse_Aileron2.Text = "1500 us"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(39, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Elevator"
        '
        'Pulse_Aileron1
        '
        Me.Pulse_Aileron1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Aileron1.AutoSize = True
        Me.Pulse_Aileron1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Aileron1.Location = New System.Drawing.Point(187, 18)
        Me.Pulse_Aileron1.Name = "Pulse_Aileron1"
        Me.Pulse_Aileron1.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Aileron1.TabIndex = 70
        Me.Pulse_Aileron1.Text = "1500 us"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(39, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Rudder"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(37, 175)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 69
        Me.Label26.Text = "Throttle 3"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(37, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Throttle 0"
        '
        'LevThr3
        '
        Me.LevThr3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevThr3.AutoEpa = False
        Me.LevThr3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevThr3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevThr3.Location = New System.Drawing.Point(90, 173)
        Me.LevThr3.maxEpa = 800
        Me.LevThr3.maximum = 2300
        Me.LevThr3.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevThr3.minEpa = 2300
        Me.LevThr3.minimum = 800
        Me.LevThr3.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevThr3.Name = "LevThr3"
        Me.LevThr3.Size = New System.Drawing.Size(91, 18)
        Me.LevThr3.TabIndex = 68
        Me.LevThr3.value = 1500
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(40, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "Aileron 2"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(37, 153)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 13)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "Throttle 2"
        '
        'LevThr1
        '
        Me.LevThr1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevThr1.AutoEpa = False
        Me.LevThr1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevThr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevThr1.Location = New System.Drawing.Point(90, 129)
        Me.LevThr1.maxEpa = 800
        Me.LevThr1.maximum = 2300
        Me.LevThr1.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevThr1.minEpa = 2300
        Me.LevThr1.minimum = 800
        Me.LevThr1.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevThr1.Name = "LevThr1"
        Me.LevThr1.Size = New System.Drawing.Size(91, 18)
        Me.LevThr1.TabIndex = 64
        Me.LevThr1.value = 1500
        '
        'LevThr2
        '
        Me.LevThr2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevThr2.AutoEpa = False
        Me.LevThr2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevThr2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevThr2.Location = New System.Drawing.Point(90, 151)
        Me.LevThr2.maxEpa = 800
        Me.LevThr2.maximum = 2300
        Me.LevThr2.MaximumSize = New System.Drawing.Size(300, 20)
        Me.LevThr2.minEpa = 2300
        Me.LevThr2.minimum = 800
        Me.LevThr2.MinimumSize = New System.Drawing.Size(90, 15)
        Me.LevThr2.Name = "LevThr2"
        Me.LevThr2.Size = New System.Drawing.Size(91, 18)
        Me.LevThr2.TabIndex = 66
        Me.LevThr2.value = 1500
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(37, 131)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 13)
        Me.Label25.TabIndex = 65
        Me.Label25.Text = "Throttle 1"
        '
        'SimulatorHITL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.BtnTest)
        Me.Controls.Add(Me.DesignAirplane)
        Me.Controls.Add(Me.BtnPause)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.BtnStop)
        Me.Controls.Add(Me.MyTabControl1)
        Me.Name = "SimulatorHITL"
        Me.Size = New System.Drawing.Size(969, 607)
        Me.MyTabControl1.ResumeLayout(False)
        Me.TabSimLaunch.ResumeLayout(False)
        Me.TabSimLaunch.PerformLayout()
        CType(Me.LaunchAltitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchLatDeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchLonDeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchFriction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchAzimuth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchDistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.launchRoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchHeading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabData.ResumeLayout(False)
        CType(Me.DataLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDebug.ResumeLayout(False)
        Me.TabDebug.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MyTabControl1 As MyTabControl
    Friend WithEvents TabSimLaunch As TabPage
    Friend WithEvents TabData As TabPage
    Friend WithEvents TabDebug As TabPage
    Friend WithEvents BtnTest As Button
    Friend WithEvents DesignAirplane As Button
    Friend WithEvents CBPWMOutput As CheckBox
    Friend WithEvents Pulse_Throttle3 As Label
    Friend WithEvents Pulse_Throttle2 As Label
    Friend WithEvents Pulse_Throttle1 As Label
    Friend WithEvents Pulse_Throttle0 As Label
    Friend WithEvents Pulse_Rudder As Label
    Friend WithEvents Pulse_Elevator As Label
    Friend WithEvents Pulse_Aileron2 As Label
    Friend WithEvents Pulse_Aileron1 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents LevThr3 As Level
    Friend WithEvents Label27 As Label
    Friend WithEvents LevThr2 As Level
    Friend WithEvents Label25 As Label
    Friend WithEvents LevThr1 As Level
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents LevAil2 As Level
    Friend WithEvents LevThr0 As Level
    Friend WithEvents LevRudd As Level
    Friend WithEvents LevElev As Level
    Friend WithEvents LevAil1 As Level
    Friend WithEvents BtnFromMap As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents LaunchLatDeg As NumericUpDown
    Friend WithEvents LaunchLonDeg As NumericUpDown
    Friend WithEvents LaunchFriction As NumericUpDown
    Friend WithEvents LaunchAzimuth As NumericUpDown
    Friend WithEvents Label36 As Label
    Friend WithEvents LaunchDistance As NumericUpDown
    Friend WithEvents Label37 As Label
    Friend WithEvents LaunchHeading As NumericUpDown
    Friend WithEvents Label35 As Label
    Friend WithEvents LaunchFile As Label
    Friend WithEvents Label33 As Label
    Private WithEvents BtnLoadLaunch As Button
    Private WithEvents BtnSaveLaunch As Button
    Friend WithEvents Label32 As Label
    Friend WithEvents launchRoll As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents LaunchPitch As NumericUpDown
    Friend WithEvents Label30 As Label
    Friend WithEvents LaunchSpeed As NumericUpDown
    Friend WithEvents Label29 As Label
    Friend WithEvents LaunchAltitude As NumericUpDown
    Friend WithEvents Label28 As Label
    Friend WithEvents BtnPause As Button
    Friend WithEvents BtnStart As Button
    Friend WithEvents BtnStop As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Label1 As Label
    Friend WithEvents SimImageList As ImageList
    Friend WithEvents DataLog As DataGridView
    Friend WithEvents Nazwa As DataGridViewTextBoxColumn
    Friend WithEvents LValue As DataGridViewTextBoxColumn
    Friend WithEvents RValue As DataGridViewTextBoxColumn
End Class
