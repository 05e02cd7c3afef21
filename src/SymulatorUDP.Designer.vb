Partial Class SymulatorUDP
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SymulatorUDP))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ChartSpeed = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartAlt = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ChartAngle = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TimerSim = New System.Windows.Forms.Timer(Me.components)
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.BtnPause = New System.Windows.Forms.Button()
        Me.TabSimData = New System.Windows.Forms.TabControl()
        Me.TabLaunch = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LaunchAltitude = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LaunchHeading = New System.Windows.Forms.NumericUpDown()
        Me.LaunchSpeed = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LaunchPitch = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.launchRoll = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LaunchAzimuth = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.BtnFromMap = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LaunchDistance = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LaunchLatDeg = New System.Windows.Forms.NumericUpDown()
        Me.LaunchFriction = New System.Windows.Forms.NumericUpDown()
        Me.LaunchLonDeg = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.numWindSpeed = New System.Windows.Forms.NumericUpDown()
        Me.numThermDiam = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numThermMax = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numWindGust = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numWindFrom = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LaunchFile = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.BtnLoadLaunch = New System.Windows.Forms.Button()
        Me.BtnSaveLaunch = New System.Windows.Forms.Button()
        Me.Data = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Pulse_Throttle3 = New System.Windows.Forms.Label()
        Me.Pulse_Throttle2 = New System.Windows.Forms.Label()
        Me.Pulse_Throttle1 = New System.Windows.Forms.Label()
        Me.Pulse_Throttle0 = New System.Windows.Forms.Label()
        Me.Pulse_Rudder = New System.Windows.Forms.Label()
        Me.Pulse_Elevator = New System.Windows.Forms.Label()
        Me.Pulse_Aileron2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pulse_Aileron1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxAltitude = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxCourse = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxSpeed = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxVario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GraphAlt = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GraphSpeed = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GraphIMU = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabDebug = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CBPWMOutput = New System.Windows.Forms.CheckBox()
        Me.SimLoopMs = New System.Windows.Forms.NumericUpDown()
        Me.SimExecMs = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DataLog = New System.Windows.Forms.DataGridView()
        Me.Nazwa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTipSim = New System.Windows.Forms.ToolTip(Me.components)
        Me.DesignAirplane = New System.Windows.Forms.Button()
        Me.BtnOpen = New System.Windows.Forms.Button()
        Me.InfoScript = New System.Windows.Forms.Label()
        Me.InfoLonLat = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxWind = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxGust = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LevElev = New FPV_manager.Level()
        Me.LevAil1 = New FPV_manager.Level()
        Me.LevRudd = New FPV_manager.Level()
        Me.LevThr0 = New FPV_manager.Level()
        Me.LevAil2 = New FPV_manager.Level()
        Me.LevThr1 = New FPV_manager.Level()
        Me.LevThr2 = New FPV_manager.Level()
        Me.LevThr3 = New FPV_manager.Level()
        Me.TxTherm = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        CType(Me.ChartSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSimData.SuspendLayout()
        Me.TabLaunch.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.LaunchAltitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchHeading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.launchRoll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.LaunchAzimuth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchLatDeg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchFriction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaunchLonDeg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numWindSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numThermDiam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numThermMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWindGust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWindFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Data.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GraphAlt.SuspendLayout()
        Me.GraphSpeed.SuspendLayout()
        Me.GraphIMU.SuspendLayout()
        Me.TabDebug.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimLoopMs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimExecMs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(503, 25)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(535, 550)
        Me.WebBrowser1.TabIndex = 0
        '
        'ChartSpeed
        '
        Me.ChartSpeed.BorderlineColor = System.Drawing.Color.Black
        ChartArea6.Name = "ChartArea1"
        Me.ChartSpeed.ChartAreas.Add(ChartArea6)
        Me.ChartSpeed.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChartSpeed.Location = New System.Drawing.Point(3, 3)
        Me.ChartSpeed.Name = "ChartSpeed"
        Me.ChartSpeed.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series6.Name = "Airspd"
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series8.Name = "GPS"
        Me.ChartSpeed.Series.Add(Series6)
        Me.ChartSpeed.Series.Add(Series8)
        Me.ChartSpeed.Size = New System.Drawing.Size(442, 544)
        Me.ChartSpeed.TabIndex = 34
        Me.ChartSpeed.Text = "Chart1"
        '
        'ChartAlt
        '
        ChartArea7.Name = "ChartArea1"
        Me.ChartAlt.ChartAreas.Add(ChartArea7)
        Me.ChartAlt.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChartAlt.Location = New System.Drawing.Point(3, 3)
        Me.ChartAlt.Name = "ChartAlt"
        Me.ChartAlt.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series7.Name = "AMSL"
        Series7.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Series7.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series9.Name = "Vario"
        Series9.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.ChartAlt.Series.Add(Series7)
        Me.ChartAlt.Series.Add(Series9)
        Me.ChartAlt.Size = New System.Drawing.Size(458, 544)
        Me.ChartAlt.TabIndex = 35
        Me.ChartAlt.Text = "Chart1"
        '
        'ChartAngle
        '
        ChartArea4.Name = "ChartArea1"
        ChartArea5.Name = "ChartArea2"
        Me.ChartAngle.ChartAreas.Add(ChartArea4)
        Me.ChartAngle.ChartAreas.Add(ChartArea5)
        Me.ChartAngle.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChartAngle.Location = New System.Drawing.Point(3, 3)
        Me.ChartAngle.Name = "ChartAngle"
        Me.ChartAngle.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.SeaGreen
        Series1.Name = "Pitch"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Blue
        Series2.Name = "Roll"
        Series3.ChartArea = "ChartArea2"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.Red
        Series3.Name = "GyroPitch"
        Series4.ChartArea = "ChartArea2"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4.Color = System.Drawing.Color.SteelBlue
        Series4.Name = "GyroRoll"
        Me.ChartAngle.Series.Add(Series1)
        Me.ChartAngle.Series.Add(Series2)
        Me.ChartAngle.Series.Add(Series3)
        Me.ChartAngle.Series.Add(Series4)
        Me.ChartAngle.Size = New System.Drawing.Size(442, 544)
        Me.ChartAngle.TabIndex = 37
        Me.ChartAngle.Text = "Chart1"
        '
        'TimerSim
        '
        Me.TimerSim.Interval = 20
        '
        'BtnStop
        '
        Me.BtnStop.BackColor = System.Drawing.Color.LightCoral
        Me.BtnStop.Location = New System.Drawing.Point(443, 120)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(54, 40)
        Me.BtnStop.TabIndex = 39
        Me.BtnStop.Text = "Stop"
        Me.ToolTipSim.SetToolTip(Me.BtnStop, "Stop  simulator and release autopilot")
        Me.BtnStop.UseVisualStyleBackColor = False
        '
        'BtnStart
        '
        Me.BtnStart.BackColor = System.Drawing.Color.Transparent
        Me.BtnStart.Location = New System.Drawing.Point(443, 24)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(54, 40)
        Me.BtnStart.TabIndex = 40
        Me.BtnStart.Text = "Start"
        Me.ToolTipSim.SetToolTip(Me.BtnStart, "Start or un-pause simulator")
        Me.BtnStart.UseVisualStyleBackColor = False
        '
        'BtnPause
        '
        Me.BtnPause.BackColor = System.Drawing.Color.Transparent
        Me.BtnPause.Location = New System.Drawing.Point(443, 72)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(54, 40)
        Me.BtnPause.TabIndex = 41
        Me.BtnPause.Text = "Pause"
        Me.ToolTipSim.SetToolTip(Me.BtnPause, "Pause or un-pause simulator")
        Me.BtnPause.UseVisualStyleBackColor = False
        '
        'TabSimData
        '
        Me.TabSimData.Controls.Add(Me.TabLaunch)
        Me.TabSimData.Controls.Add(Me.Data)
        Me.TabSimData.Controls.Add(Me.GraphAlt)
        Me.TabSimData.Controls.Add(Me.GraphSpeed)
        Me.TabSimData.Controls.Add(Me.GraphIMU)
        Me.TabSimData.Controls.Add(Me.TabDebug)
        Me.TabSimData.Location = New System.Drawing.Point(3, 3)
        Me.TabSimData.Multiline = True
        Me.TabSimData.Name = "TabSimData"
        Me.TabSimData.SelectedIndex = 0
        Me.TabSimData.Size = New System.Drawing.Size(434, 576)
        Me.TabSimData.TabIndex = 56
        '
        'TabLaunch
        '
        Me.TabLaunch.BackColor = System.Drawing.Color.White
        Me.TabLaunch.Controls.Add(Me.RichTextBox1)
        Me.TabLaunch.Controls.Add(Me.GroupBox3)
        Me.TabLaunch.Controls.Add(Me.GroupBox2)
        Me.TabLaunch.Controls.Add(Me.GroupBox1)
        Me.TabLaunch.Controls.Add(Me.LaunchFile)
        Me.TabLaunch.Controls.Add(Me.Label33)
        Me.TabLaunch.Controls.Add(Me.BtnLoadLaunch)
        Me.TabLaunch.Controls.Add(Me.BtnSaveLaunch)
        Me.TabLaunch.Location = New System.Drawing.Point(4, 22)
        Me.TabLaunch.Name = "TabLaunch"
        Me.TabLaunch.Size = New System.Drawing.Size(426, 550)
        Me.TabLaunch.TabIndex = 5
        Me.TabLaunch.Text = "Launch"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(252, 365)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(5, 5, 3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(171, 158)
        Me.RichTextBox1.TabIndex = 90
        Me.RichTextBox1.Tag = ""
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.LaunchAltitude)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.LaunchHeading)
        Me.GroupBox3.Controls.Add(Me.LaunchSpeed)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.LaunchPitch)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.launchRoll)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 33)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(223, 155)
        Me.GroupBox3.TabIndex = 89
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Airplane"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(28, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Altitude m"
        '
        'LaunchAltitude
        '
        Me.LaunchAltitude.Location = New System.Drawing.Point(123, 17)
        Me.LaunchAltitude.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.LaunchAltitude.Name = "LaunchAltitude"
        Me.LaunchAltitude.Size = New System.Drawing.Size(59, 20)
        Me.LaunchAltitude.TabIndex = 1
        Me.ToolTipSim.SetToolTip(Me.LaunchAltitude, "Altitude above base level")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(28, 45)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Speed km/h"
        '
        'LaunchHeading
        '
        Me.LaunchHeading.Location = New System.Drawing.Point(123, 120)
        Me.LaunchHeading.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.LaunchHeading.Name = "LaunchHeading"
        Me.LaunchHeading.Size = New System.Drawing.Size(59, 20)
        Me.LaunchHeading.TabIndex = 17
        Me.ToolTipSim.SetToolTip(Me.LaunchHeading, "Zero at north, positive angle -clockwise")
        '
        'LaunchSpeed
        '
        Me.LaunchSpeed.Location = New System.Drawing.Point(123, 43)
        Me.LaunchSpeed.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.LaunchSpeed.Name = "LaunchSpeed"
        Me.LaunchSpeed.Size = New System.Drawing.Size(59, 20)
        Me.LaunchSpeed.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(29, 122)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 13)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Heading deg"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(30, 71)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Pitch deg"
        '
        'LaunchPitch
        '
        Me.LaunchPitch.Location = New System.Drawing.Point(123, 69)
        Me.LaunchPitch.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.LaunchPitch.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.LaunchPitch.Name = "LaunchPitch"
        Me.LaunchPitch.Size = New System.Drawing.Size(59, 20)
        Me.LaunchPitch.TabIndex = 5
        Me.ToolTipSim.SetToolTip(Me.LaunchPitch, "Positive angle - nose up")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(29, 97)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(46, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Roll deg"
        '
        'launchRoll
        '
        Me.launchRoll.Location = New System.Drawing.Point(123, 95)
        Me.launchRoll.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.launchRoll.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.launchRoll.Name = "launchRoll"
        Me.launchRoll.Size = New System.Drawing.Size(59, 20)
        Me.launchRoll.TabIndex = 7
        Me.ToolTipSim.SetToolTip(Me.launchRoll, "Positive angle - right wing down")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.LaunchAzimuth)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.BtnFromMap)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.LaunchDistance)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.LaunchLatDeg)
        Me.GroupBox2.Controls.Add(Me.LaunchFriction)
        Me.GroupBox2.Controls.Add(Me.LaunchLonDeg)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 196)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(223, 148)
        Me.GroupBox2.TabIndex = 88
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Base"
        '
        'LaunchAzimuth
        '
        Me.LaunchAzimuth.Location = New System.Drawing.Point(123, 41)
        Me.LaunchAzimuth.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.LaunchAzimuth.Name = "LaunchAzimuth"
        Me.LaunchAzimuth.Size = New System.Drawing.Size(61, 20)
        Me.LaunchAzimuth.TabIndex = 21
        Me.ToolTipSim.SetToolTip(Me.LaunchAzimuth, "Zero at north, positive angle -clockwise")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(25, 122)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 13)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "Runway friction"
        '
        'BtnFromMap
        '
        Me.BtnFromMap.Location = New System.Drawing.Point(21, 68)
        Me.BtnFromMap.Name = "BtnFromMap"
        Me.BtnFromMap.Size = New System.Drawing.Size(45, 45)
        Me.BtnFromMap.TabIndex = 27
        Me.BtnFromMap.Text = "From" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "map"
        Me.ToolTipSim.SetToolTip(Me.BtnFromMap, "Ckick button and then click on map to set base position")
        Me.BtnFromMap.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(24, 20)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(99, 13)
        Me.Label37.TabIndex = 18
        Me.Label37.Text = "Airplane distance m"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(70, 96)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 26
        Me.Label38.Text = "Base lat"
        '
        'LaunchDistance
        '
        Me.LaunchDistance.Location = New System.Drawing.Point(123, 16)
        Me.LaunchDistance.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.LaunchDistance.Name = "LaunchDistance"
        Me.LaunchDistance.Size = New System.Drawing.Size(60, 20)
        Me.LaunchDistance.TabIndex = 19
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(70, 70)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 13)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "Base lon"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(25, 43)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(84, 13)
        Me.Label36.TabIndex = 20
        Me.Label36.Text = "Airplane azimuth"
        '
        'LaunchLatDeg
        '
        Me.LaunchLatDeg.DecimalPlaces = 6
        Me.LaunchLatDeg.Location = New System.Drawing.Point(122, 93)
        Me.LaunchLatDeg.Maximum = New Decimal(New Integer() {89, 0, 0, 0})
        Me.LaunchLatDeg.Minimum = New Decimal(New Integer() {89, 0, 0, -2147483648})
        Me.LaunchLatDeg.Name = "LaunchLatDeg"
        Me.LaunchLatDeg.Size = New System.Drawing.Size(71, 20)
        Me.LaunchLatDeg.TabIndex = 24
        Me.ToolTipSim.SetToolTip(Me.LaunchLatDeg, "GPS latitude in degrees")
        '
        'LaunchFriction
        '
        Me.LaunchFriction.DecimalPlaces = 2
        Me.LaunchFriction.Increment = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.LaunchFriction.Location = New System.Drawing.Point(122, 120)
        Me.LaunchFriction.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.LaunchFriction.Name = "LaunchFriction"
        Me.LaunchFriction.Size = New System.Drawing.Size(58, 20)
        Me.LaunchFriction.TabIndex = 22
        Me.ToolTipSim.SetToolTip(Me.LaunchFriction, "Air=0; Wheel=0.05 to 0,2;       ")
        Me.LaunchFriction.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'LaunchLonDeg
        '
        Me.LaunchLonDeg.DecimalPlaces = 6
        Me.LaunchLonDeg.Location = New System.Drawing.Point(122, 68)
        Me.LaunchLonDeg.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.LaunchLonDeg.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.LaunchLonDeg.Name = "LaunchLonDeg"
        Me.LaunchLonDeg.Size = New System.Drawing.Size(72, 20)
        Me.LaunchLonDeg.TabIndex = 23
        Me.ToolTipSim.SetToolTip(Me.LaunchLonDeg, "GPS longitude in degrees")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.numWindSpeed)
        Me.GroupBox1.Controls.Add(Me.numThermDiam)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.numThermMax)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.numWindGust)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.numWindFrom)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 354)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(223, 157)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Weather"
        '
        'numWindSpeed
        '
        Me.numWindSpeed.Location = New System.Drawing.Point(123, 21)
        Me.numWindSpeed.Name = "numWindSpeed"
        Me.numWindSpeed.Size = New System.Drawing.Size(59, 20)
        Me.numWindSpeed.TabIndex = 82
        '
        'numThermDiam
        '
        Me.numThermDiam.Location = New System.Drawing.Point(123, 125)
        Me.numThermDiam.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.numThermDiam.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numThermDiam.Name = "numThermDiam"
        Me.numThermDiam.Size = New System.Drawing.Size(59, 20)
        Me.numThermDiam.TabIndex = 86
        Me.numThermDiam.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 13)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "Wind speed km/h"
        '
        'numThermMax
        '
        Me.numThermMax.Location = New System.Drawing.Point(123, 99)
        Me.numThermMax.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numThermMax.Name = "numThermMax"
        Me.numThermMax.Size = New System.Drawing.Size(59, 20)
        Me.numThermMax.TabIndex = 85
        Me.ToolTipSim.SetToolTip(Me.numThermMax, "Maximum thermal speed")
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 13)
        Me.Label7.TabIndex = 71
        Me.Label7.Text = "Thermal speed m/s"
        '
        'numWindGust
        '
        Me.numWindGust.Location = New System.Drawing.Point(123, 73)
        Me.numWindGust.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numWindGust.Name = "numWindGust"
        Me.numWindGust.Size = New System.Drawing.Size(59, 20)
        Me.numWindGust.TabIndex = 84
        Me.ToolTipSim.SetToolTip(Me.numWindGust, "Maximum wing gust")
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Wind from deg."
        '
        'numWindFrom
        '
        Me.numWindFrom.Location = New System.Drawing.Point(123, 47)
        Me.numWindFrom.Maximum = New Decimal(New Integer() {359, 0, 0, 0})
        Me.numWindFrom.Name = "numWindFrom"
        Me.numWindFrom.Size = New System.Drawing.Size(59, 20)
        Me.numWindFrom.TabIndex = 83
        Me.ToolTipSim.SetToolTip(Me.numWindFrom, "Zero at north, positive angle -clockwise")
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(20, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 73
        Me.Label9.Text = "Thermal diam.  m"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "Wind gust km/h"
        '
        'LaunchFile
        '
        Me.LaunchFile.AutoSize = True
        Me.LaunchFile.Location = New System.Drawing.Point(97, 11)
        Me.LaunchFile.Name = "LaunchFile"
        Me.LaunchFile.Size = New System.Drawing.Size(16, 13)
        Me.LaunchFile.TabIndex = 14
        Me.LaunchFile.Text = "---"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(14, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(77, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Launch profile:"
        '
        'BtnLoadLaunch
        '
        Me.BtnLoadLaunch.Location = New System.Drawing.Point(255, 78)
        Me.BtnLoadLaunch.Name = "BtnLoadLaunch"
        Me.BtnLoadLaunch.Size = New System.Drawing.Size(74, 24)
        Me.BtnLoadLaunch.TabIndex = 12
        Me.BtnLoadLaunch.Text = "Load"
        Me.BtnLoadLaunch.UseVisualStyleBackColor = True
        '
        'BtnSaveLaunch
        '
        Me.BtnSaveLaunch.Location = New System.Drawing.Point(255, 41)
        Me.BtnSaveLaunch.Name = "BtnSaveLaunch"
        Me.BtnSaveLaunch.Size = New System.Drawing.Size(74, 24)
        Me.BtnSaveLaunch.TabIndex = 11
        Me.BtnSaveLaunch.Text = "Save"
        Me.BtnSaveLaunch.UseVisualStyleBackColor = True
        '
        'Data
        '
        Me.Data.BackColor = System.Drawing.Color.White
        Me.Data.Controls.Add(Me.TxTherm)
        Me.Data.Controls.Add(Me.Label42)
        Me.Data.Controls.Add(Me.TxGust)
        Me.Data.Controls.Add(Me.Label41)
        Me.Data.Controls.Add(Me.TxWind)
        Me.Data.Controls.Add(Me.Label24)
        Me.Data.Controls.Add(Me.GroupBox4)
        Me.Data.Controls.Add(Me.TxAltitude)
        Me.Data.Controls.Add(Me.Label3)
        Me.Data.Controls.Add(Me.TxCourse)
        Me.Data.Controls.Add(Me.Label2)
        Me.Data.Controls.Add(Me.TxSpeed)
        Me.Data.Controls.Add(Me.Label1)
        Me.Data.Controls.Add(Me.TxVario)
        Me.Data.Controls.Add(Me.Label4)
        Me.Data.Location = New System.Drawing.Point(4, 22)
        Me.Data.Name = "Data"
        Me.Data.Padding = New System.Windows.Forms.Padding(3)
        Me.Data.Size = New System.Drawing.Size(426, 550)
        Me.Data.TabIndex = 2
        Me.Data.Text = "Data"
        Me.ToolTipSim.SetToolTip(Me.Data, "Trim control values for simulator")
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.LevElev)
        Me.GroupBox4.Controls.Add(Me.LevAil1)
        Me.GroupBox4.Controls.Add(Me.Pulse_Throttle3)
        Me.GroupBox4.Controls.Add(Me.LevRudd)
        Me.GroupBox4.Controls.Add(Me.Pulse_Throttle2)
        Me.GroupBox4.Controls.Add(Me.LevThr0)
        Me.GroupBox4.Controls.Add(Me.Pulse_Throttle1)
        Me.GroupBox4.Controls.Add(Me.LevAil2)
        Me.GroupBox4.Controls.Add(Me.Pulse_Throttle0)
        Me.GroupBox4.Controls.Add(Me.LevThr1)
        Me.GroupBox4.Controls.Add(Me.Pulse_Rudder)
        Me.GroupBox4.Controls.Add(Me.LevThr2)
        Me.GroupBox4.Controls.Add(Me.Pulse_Elevator)
        Me.GroupBox4.Controls.Add(Me.LevThr3)
        Me.GroupBox4.Controls.Add(Me.Pulse_Aileron2)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Pulse_Aileron1)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(230, 232)
        Me.GroupBox4.TabIndex = 79
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Output control signals"
        '
        'Pulse_Throttle3
        '
        Me.Pulse_Throttle3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle3.AutoSize = True
        Me.Pulse_Throttle3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle3.Location = New System.Drawing.Point(162, 185)
        Me.Pulse_Throttle3.Name = "Pulse_Throttle3"
        Me.Pulse_Throttle3.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle3.TabIndex = 77
        Me.Pulse_Throttle3.Text = "1500 us"
        '
        'Pulse_Throttle2
        '
        Me.Pulse_Throttle2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle2.AutoSize = True
        Me.Pulse_Throttle2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle2.Location = New System.Drawing.Point(162, 163)
        Me.Pulse_Throttle2.Name = "Pulse_Throttle2"
        Me.Pulse_Throttle2.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle2.TabIndex = 76
        Me.Pulse_Throttle2.Text = "1500 us"
        '
        'Pulse_Throttle1
        '
        Me.Pulse_Throttle1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle1.AutoSize = True
        Me.Pulse_Throttle1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle1.Location = New System.Drawing.Point(162, 141)
        Me.Pulse_Throttle1.Name = "Pulse_Throttle1"
        Me.Pulse_Throttle1.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle1.TabIndex = 75
        Me.Pulse_Throttle1.Text = "1500 us"
        '
        'Pulse_Throttle0
        '
        Me.Pulse_Throttle0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Throttle0.AutoSize = True
        Me.Pulse_Throttle0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Throttle0.Location = New System.Drawing.Point(162, 119)
        Me.Pulse_Throttle0.Name = "Pulse_Throttle0"
        Me.Pulse_Throttle0.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Throttle0.TabIndex = 74
        Me.Pulse_Throttle0.Text = "1500 us"
        '
        'Pulse_Rudder
        '
        Me.Pulse_Rudder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Rudder.AutoSize = True
        Me.Pulse_Rudder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Rudder.Location = New System.Drawing.Point(162, 97)
        Me.Pulse_Rudder.Name = "Pulse_Rudder"
        Me.Pulse_Rudder.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Rudder.TabIndex = 73
        Me.Pulse_Rudder.Text = "1500 us"
        '
        'Pulse_Elevator
        '
        Me.Pulse_Elevator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Elevator.AutoSize = True
        Me.Pulse_Elevator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Elevator.Location = New System.Drawing.Point(162, 74)
        Me.Pulse_Elevator.Name = "Pulse_Elevator"
        Me.Pulse_Elevator.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Elevator.TabIndex = 72
        Me.Pulse_Elevator.Text = "1500 us"
        '
        'Pulse_Aileron2
        '
        Me.Pulse_Aileron2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Aileron2.AutoSize = True
        Me.Pulse_Aileron2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Aileron2.Location = New System.Drawing.Point(162, 52)
        Me.Pulse_Aileron2.Name = "Pulse_Aileron2"
        Me.Pulse_Aileron2.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Aileron2.TabIndex = 71
        Me.Pulse_Aileron2.Text = "1500 us"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Aileron"
        '
        'Pulse_Aileron1
        '
        Me.Pulse_Aileron1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pulse_Aileron1.AutoSize = True
        Me.Pulse_Aileron1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pulse_Aileron1.Location = New System.Drawing.Point(162, 29)
        Me.Pulse_Aileron1.Name = "Pulse_Aileron1"
        Me.Pulse_Aileron1.Size = New System.Drawing.Size(47, 15)
        Me.Pulse_Aileron1.TabIndex = 70
        Me.Pulse_Aileron1.Text = "1500 us"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 57
        Me.Label11.Text = "Elevator"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 186)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 69
        Me.Label26.Text = "Throttle 3"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 98)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Rudder"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 164)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 13)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "Throttle 2"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Throttle 0"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 142)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 13)
        Me.Label25.TabIndex = 65
        Me.Label25.Text = "Throttle 1"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "Aileron 2"
        '
        'TxAltitude
        '
        Me.TxAltitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxAltitude.Enabled = False
        Me.TxAltitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxAltitude.Location = New System.Drawing.Point(114, 414)
        Me.TxAltitude.Name = "TxAltitude"
        Me.TxAltitude.Size = New System.Drawing.Size(60, 22)
        Me.TxAltitude.TabIndex = 13
        Me.TxAltitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 421)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "GPS Altitude m"
        '
        'TxCourse
        '
        Me.TxCourse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxCourse.Enabled = False
        Me.TxCourse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxCourse.Location = New System.Drawing.Point(114, 387)
        Me.TxCourse.Name = "TxCourse"
        Me.TxCourse.Size = New System.Drawing.Size(60, 22)
        Me.TxCourse.TabIndex = 11
        Me.TxCourse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 390)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "GPS Course deg."
        '
        'TxSpeed
        '
        Me.TxSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxSpeed.Enabled = False
        Me.TxSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxSpeed.Location = New System.Drawing.Point(114, 360)
        Me.TxSpeed.Name = "TxSpeed"
        Me.TxSpeed.Size = New System.Drawing.Size(60, 22)
        Me.TxSpeed.TabIndex = 9
        Me.TxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 363)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "GPS Speed km/h"
        '
        'TxVario
        '
        Me.TxVario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxVario.Enabled = False
        Me.TxVario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxVario.Location = New System.Drawing.Point(114, 441)
        Me.TxVario.Name = "TxVario"
        Me.TxVario.Size = New System.Drawing.Size(60, 22)
        Me.TxVario.TabIndex = 9
        Me.TxVario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(46, 444)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Vario  m/s"
        '
        'GraphAlt
        '
        Me.GraphAlt.BackColor = System.Drawing.Color.White
        Me.GraphAlt.Controls.Add(Me.Label16)
        Me.GraphAlt.Controls.Add(Me.Label15)
        Me.GraphAlt.Controls.Add(Me.ChartAlt)
        Me.GraphAlt.Location = New System.Drawing.Point(4, 22)
        Me.GraphAlt.Name = "GraphAlt"
        Me.GraphAlt.Padding = New System.Windows.Forms.Padding(3)
        Me.GraphAlt.Size = New System.Drawing.Size(426, 550)
        Me.GraphAlt.TabIndex = 0
        Me.GraphAlt.Text = "Altitude"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(467, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 26)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Vario " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "m/s"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label15.Location = New System.Drawing.Point(467, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 26)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Altitude" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "meters"
        '
        'GraphSpeed
        '
        Me.GraphSpeed.BackColor = System.Drawing.Color.White
        Me.GraphSpeed.Controls.Add(Me.Label17)
        Me.GraphSpeed.Controls.Add(Me.Label18)
        Me.GraphSpeed.Controls.Add(Me.ChartSpeed)
        Me.GraphSpeed.Location = New System.Drawing.Point(4, 22)
        Me.GraphSpeed.Name = "GraphSpeed"
        Me.GraphSpeed.Padding = New System.Windows.Forms.Padding(3)
        Me.GraphSpeed.Size = New System.Drawing.Size(426, 550)
        Me.GraphSpeed.TabIndex = 1
        Me.GraphSpeed.Text = "Speed"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(451, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 26)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "GPS speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "km/h"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label18.Location = New System.Drawing.Point(451, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 26)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Airspeed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "km/h"
        '
        'GraphIMU
        '
        Me.GraphIMU.Controls.Add(Me.Label21)
        Me.GraphIMU.Controls.Add(Me.Label22)
        Me.GraphIMU.Controls.Add(Me.Label19)
        Me.GraphIMU.Controls.Add(Me.Label20)
        Me.GraphIMU.Controls.Add(Me.ChartAngle)
        Me.GraphIMU.Location = New System.Drawing.Point(4, 22)
        Me.GraphIMU.Name = "GraphIMU"
        Me.GraphIMU.Padding = New System.Windows.Forms.Padding(3)
        Me.GraphIMU.Size = New System.Drawing.Size(426, 550)
        Me.GraphIMU.TabIndex = 4
        Me.GraphIMU.Text = "IMU"
        Me.GraphIMU.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label21.Location = New System.Drawing.Point(451, 528)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 26)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "Gyro roll" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "deg/s"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(451, 493)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 26)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Gyro Pitch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "deg/s"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(451, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 26)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Roll angle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "degree"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label20.Location = New System.Drawing.Point(451, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 26)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Pitch angle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "degree"
        '
        'TabDebug
        '
        Me.TabDebug.BackColor = System.Drawing.Color.White
        Me.TabDebug.Controls.Add(Me.PictureBox1)
        Me.TabDebug.Controls.Add(Me.CBPWMOutput)
        Me.TabDebug.Controls.Add(Me.SimLoopMs)
        Me.TabDebug.Controls.Add(Me.SimExecMs)
        Me.TabDebug.Controls.Add(Me.Label39)
        Me.TabDebug.Controls.Add(Me.Label40)
        Me.TabDebug.Controls.Add(Me.DataLog)
        Me.TabDebug.Location = New System.Drawing.Point(4, 22)
        Me.TabDebug.Name = "TabDebug"
        Me.TabDebug.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDebug.Size = New System.Drawing.Size(426, 550)
        Me.TabDebug.TabIndex = 6
        Me.TabDebug.Text = "Debug"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.FPV_manager.My.Resources.Resources.exclamation
        Me.PictureBox1.Location = New System.Drawing.Point(262, 512)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 85
        Me.PictureBox1.TabStop = False
        '
        'CBPWMOutput
        '
        Me.CBPWMOutput.AutoSize = True
        Me.CBPWMOutput.Location = New System.Drawing.Point(296, 527)
        Me.CBPWMOutput.Name = "CBPWMOutput"
        Me.CBPWMOutput.Size = New System.Drawing.Size(127, 17)
        Me.CBPWMOutput.TabIndex = 84
        Me.CBPWMOutput.Text = "Enable PWM outputs"
        Me.ToolTipSim.SetToolTip(Me.CBPWMOutput, "Enable PWM outputs during simulation. May start engine! ")
        Me.CBPWMOutput.UseVisualStyleBackColor = True
        '
        'SimLoopMs
        '
        Me.SimLoopMs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SimLoopMs.Location = New System.Drawing.Point(347, 38)
        Me.SimLoopMs.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.SimLoopMs.Name = "SimLoopMs"
        Me.SimLoopMs.Size = New System.Drawing.Size(74, 22)
        Me.SimLoopMs.TabIndex = 83
        '
        'SimExecMs
        '
        Me.SimExecMs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SimExecMs.Location = New System.Drawing.Point(347, 7)
        Me.SimExecMs.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.SimExecMs.Name = "SimExecMs"
        Me.SimExecMs.Size = New System.Drawing.Size(74, 22)
        Me.SimExecMs.TabIndex = 82
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(268, 40)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(72, 13)
        Me.Label39.TabIndex = 81
        Me.Label39.Text = "Sim period ms"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(266, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(66, 13)
        Me.Label40.TabIndex = 80
        Me.Label40.Text = "Sim exec ms"
        '
        'DataLog
        '
        Me.DataLog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataLog.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataLog.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nazwa, Me.LValue, Me.RValue})
        Me.DataLog.Location = New System.Drawing.Point(6, 6)
        Me.DataLog.Name = "DataLog"
        Me.DataLog.RowHeadersVisible = False
        Me.DataLog.Size = New System.Drawing.Size(250, 541)
        Me.DataLog.TabIndex = 59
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
        'DesignAirplane
        '
        Me.DesignAirplane.BackColor = System.Drawing.Color.Transparent
        Me.DesignAirplane.Location = New System.Drawing.Point(443, 261)
        Me.DesignAirplane.Name = "DesignAirplane"
        Me.DesignAirplane.Size = New System.Drawing.Size(54, 40)
        Me.DesignAirplane.TabIndex = 60
        Me.DesignAirplane.Text = "Design"
        Me.ToolTipSim.SetToolTip(Me.DesignAirplane, "Start airplane designer")
        Me.DesignAirplane.UseVisualStyleBackColor = False
        '
        'BtnOpen
        '
        Me.BtnOpen.BackColor = System.Drawing.Color.Transparent
        Me.BtnOpen.Location = New System.Drawing.Point(443, 219)
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(54, 35)
        Me.BtnOpen.TabIndex = 65
        Me.BtnOpen.Text = "Open"
        Me.ToolTipSim.SetToolTip(Me.BtnOpen, "Open airplane definition file")
        Me.BtnOpen.UseVisualStyleBackColor = False
        '
        'InfoScript
        '
        Me.InfoScript.AutoSize = True
        Me.InfoScript.Location = New System.Drawing.Point(520, 6)
        Me.InfoScript.Name = "InfoScript"
        Me.InfoScript.Size = New System.Drawing.Size(48, 13)
        Me.InfoScript.TabIndex = 66
        Me.InfoScript.Text = "Airplane:"
        '
        'InfoLonLat
        '
        Me.InfoLonLat.AutoSize = True
        Me.InfoLonLat.Location = New System.Drawing.Point(746, 6)
        Me.InfoLonLat.Name = "InfoLonLat"
        Me.InfoLonLat.Size = New System.Drawing.Size(46, 13)
        Me.InfoLonLat.TabIndex = 67
        Me.InfoLonLat.Text = "Lat, Lon"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(443, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 13)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "Airplane:"
        '
        'TxWind
        '
        Me.TxWind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxWind.Enabled = False
        Me.TxWind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxWind.Location = New System.Drawing.Point(114, 277)
        Me.TxWind.Name = "TxWind"
        Me.TxWind.Size = New System.Drawing.Size(60, 22)
        Me.TxWind.TabIndex = 81
        Me.TxWind.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 280)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 13)
        Me.Label24.TabIndex = 80
        Me.Label24.Text = "Wind speed km/h"
        '
        'TxGust
        '
        Me.TxGust.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxGust.Enabled = False
        Me.TxGust.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxGust.Location = New System.Drawing.Point(114, 305)
        Me.TxGust.Name = "TxGust"
        Me.TxGust.Size = New System.Drawing.Size(60, 22)
        Me.TxGust.TabIndex = 83
        Me.TxGust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(17, 308)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(83, 13)
        Me.Label41.TabIndex = 82
        Me.Label41.Text = "Wind gust km/h"
        '
        'LevElev
        '
        Me.LevElev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevElev.AutoEpa = False
        Me.LevElev.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevElev.Location = New System.Drawing.Point(65, 73)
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
        'LevAil1
        '
        Me.LevAil1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevAil1.AutoEpa = False
        Me.LevAil1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevAil1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevAil1.Location = New System.Drawing.Point(65, 28)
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
        'LevRudd
        '
        Me.LevRudd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevRudd.AutoEpa = False
        Me.LevRudd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevRudd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevRudd.Location = New System.Drawing.Point(65, 96)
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
        'LevThr0
        '
        Me.LevThr0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevThr0.AutoEpa = False
        Me.LevThr0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevThr0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevThr0.Location = New System.Drawing.Point(65, 118)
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
        'LevAil2
        '
        Me.LevAil2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevAil2.AutoEpa = False
        Me.LevAil2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevAil2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevAil2.Location = New System.Drawing.Point(65, 51)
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
        'LevThr1
        '
        Me.LevThr1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevThr1.AutoEpa = False
        Me.LevThr1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevThr1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevThr1.Location = New System.Drawing.Point(65, 140)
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
        Me.LevThr2.Location = New System.Drawing.Point(65, 162)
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
        'LevThr3
        '
        Me.LevThr3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LevThr3.AutoEpa = False
        Me.LevThr3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LevThr3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LevThr3.Location = New System.Drawing.Point(65, 184)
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
        'TxTherm
        '
        Me.TxTherm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxTherm.Enabled = False
        Me.TxTherm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxTherm.Location = New System.Drawing.Point(114, 332)
        Me.TxTherm.Name = "TxTherm"
        Me.TxTherm.Size = New System.Drawing.Size(60, 22)
        Me.TxTherm.TabIndex = 85
        Me.TxTherm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(17, 335)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(66, 13)
        Me.Label42.TabIndex = 84
        Me.Label42.Text = "Thermal m/s"
        '
        'SymulatorUDP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.InfoLonLat)
        Me.Controls.Add(Me.InfoScript)
        Me.Controls.Add(Me.BtnOpen)
        Me.Controls.Add(Me.DesignAirplane)
        Me.Controls.Add(Me.TabSimData)
        Me.Controls.Add(Me.BtnPause)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.BtnStop)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Name = "SymulatorUDP"
        Me.Size = New System.Drawing.Size(1041, 582)
        CType(Me.ChartSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSimData.ResumeLayout(False)
        Me.TabLaunch.ResumeLayout(False)
        Me.TabLaunch.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.LaunchAltitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchHeading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.launchRoll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.LaunchAzimuth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchDistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchLatDeg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchFriction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaunchLonDeg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numWindSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numThermDiam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numThermMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWindGust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWindFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Data.ResumeLayout(False)
        Me.Data.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GraphAlt.ResumeLayout(False)
        Me.GraphAlt.PerformLayout()
        Me.GraphSpeed.ResumeLayout(False)
        Me.GraphSpeed.PerformLayout()
        Me.GraphIMU.ResumeLayout(False)
        Me.GraphIMU.PerformLayout()
        Me.TabDebug.ResumeLayout(False)
        Me.TabDebug.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimLoopMs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimExecMs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
