<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DedalusSetCtrl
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
        Me.Label97 = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBMixThEle = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBMixSK = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.CBAltitude = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.CBGpsSpeed = New System.Windows.Forms.ComboBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.CBThrottle = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.CBSideWind = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.CBSlowDown = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.CBBackForce = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.CBRollLimit = New System.Windows.Forms.ComboBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NumAcroRollSpeed = New System.Windows.Forms.NumericUpDown()
        Me.NumAcroPitchSpeed = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CBSpeedComp = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CBPitchStab = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CBRollStab = New System.Windows.Forms.ComboBox()
        Me.CKRudderReverse = New System.Windows.Forms.CheckBox()
        Me.CKElevatorReverse = New System.Windows.Forms.CheckBox()
        Me.CKAileronReverse = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RBVTailOpposite = New System.Windows.Forms.RadioButton()
        Me.RBDeltaOpposite = New System.Windows.Forms.RadioButton()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.CBAileronServos = New System.Windows.Forms.ComboBox()
        Me.RBDeltaAlign = New System.Windows.Forms.RadioButton()
        Me.RBVTailAlign = New System.Windows.Forms.RadioButton()
        Me.RBclassicTail = New System.Windows.Forms.RadioButton()
        Me.ToolTipDe = New System.Windows.Forms.ToolTip(Me.components)
        Me.CbAltType = New System.Windows.Forms.ComboBox()
        Me.CbGPSType = New System.Windows.Forms.ComboBox()
        Me.CBModeSwitch = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.NumAcroRollSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumAcroPitchSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(402, 421)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(240, 13)
        Me.Label97.TabIndex = 14
        Me.Label97.Text = "NOTE: Click [Save] to store settings into autopilot"
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(560, 442)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(75, 23)
        Me.BtnSave.TabIndex = 13
        Me.BtnSave.Text = "Save"
        Me.ToolTipDe.SetToolTip(Me.BtnSave, "Save all changes into autopilot. ")
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox17.Controls.Add(Me.Label6)
        Me.GroupBox17.Controls.Add(Me.CBMixThEle)
        Me.GroupBox17.Controls.Add(Me.Label1)
        Me.GroupBox17.Controls.Add(Me.CBMixSK)
        Me.GroupBox17.Controls.Add(Me.Label107)
        Me.GroupBox17.Controls.Add(Me.CBAltitude)
        Me.GroupBox17.Controls.Add(Me.Label105)
        Me.GroupBox17.Controls.Add(Me.CBGpsSpeed)
        Me.GroupBox17.Controls.Add(Me.Label104)
        Me.GroupBox17.Controls.Add(Me.CBThrottle)
        Me.GroupBox17.Controls.Add(Me.Label103)
        Me.GroupBox17.Controls.Add(Me.CBSideWind)
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Controls.Add(Me.CBSlowDown)
        Me.GroupBox17.Controls.Add(Me.Label79)
        Me.GroupBox17.Controls.Add(Me.CBBackForce)
        Me.GroupBox17.Controls.Add(Me.Label65)
        Me.GroupBox17.Controls.Add(Me.CBRollLimit)
        Me.GroupBox17.Location = New System.Drawing.Point(355, 10)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(317, 268)
        Me.GroupBox17.TabIndex = 12
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Autonomous (RTH)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 241)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Mix Throttle->Elevator"
        '
        'CBMixThEle
        '
        Me.CBMixThEle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMixThEle.FormattingEnabled = True
        Me.CBMixThEle.Items.AddRange(New Object() {"10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100%"})
        Me.CBMixThEle.Location = New System.Drawing.Point(163, 238)
        Me.CBMixThEle.Name = "CBMixThEle"
        Me.CBMixThEle.Size = New System.Drawing.Size(130, 21)
        Me.CBMixThEle.TabIndex = 35
        Me.ToolTipDe.SetToolTip(Me.CBMixThEle, "Accelerate climbing by moving elevator up proportionally to throttle.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 215)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Mix Aileron->Rudder"
        '
        'CBMixSK
        '
        Me.CBMixSK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMixSK.FormattingEnabled = True
        Me.CBMixSK.Items.AddRange(New Object() {"10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100%"})
        Me.CBMixSK.Location = New System.Drawing.Point(163, 212)
        Me.CBMixSK.Name = "CBMixSK"
        Me.CBMixSK.Size = New System.Drawing.Size(130, 21)
        Me.CBMixSK.TabIndex = 33
        Me.ToolTipDe.SetToolTip(Me.CBMixSK, "Accelerate turns by using rudder along with ailerons.")
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(28, 189)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(42, 13)
        Me.Label107.TabIndex = 32
        Me.Label107.Text = "Altitude"
        '
        'CBAltitude
        '
        Me.CBAltitude.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBAltitude.FormattingEnabled = True
        Me.CBAltitude.Items.AddRange(New Object() {"40 m", "60 m", "80 m", "100 m", "120 m", "140 m", "160 m", "180 m", "200 m"})
        Me.CBAltitude.Location = New System.Drawing.Point(163, 185)
        Me.CBAltitude.Name = "CBAltitude"
        Me.CBAltitude.Size = New System.Drawing.Size(130, 21)
        Me.CBAltitude.TabIndex = 31
        Me.ToolTipDe.SetToolTip(Me.CBAltitude, "Set desired altitude for RTH to fly above obstacles near airfiled (trees etc)")
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(28, 161)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(105, 13)
        Me.Label105.TabIndex = 30
        Me.Label105.Text = "Minimum GPS speed"
        '
        'CBGpsSpeed
        '
        Me.CBGpsSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBGpsSpeed.FormattingEnabled = True
        Me.CBGpsSpeed.Items.AddRange(New Object() {"5  km/h", "10 km/h", "15 km/h", "20 km/h", "25 km/h", "30 km/h", "35 km/h", "40 km/h", "45 km/h", "50 km/h"})
        Me.CBGpsSpeed.Location = New System.Drawing.Point(163, 158)
        Me.CBGpsSpeed.Name = "CBGpsSpeed"
        Me.CBGpsSpeed.Size = New System.Drawing.Size(130, 21)
        Me.CBGpsSpeed.TabIndex = 29
        Me.ToolTipDe.SetToolTip(Me.CBGpsSpeed, "Keep minimal speed over ground, to fight strong wind and akeep proper GPS course.")
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(28, 134)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(63, 13)
        Me.Label104.TabIndex = 28
        Me.Label104.Text = "Throttle limit"
        '
        'CBThrottle
        '
        Me.CBThrottle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBThrottle.FormattingEnabled = True
        Me.CBThrottle.Items.AddRange(New Object() {"10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100%"})
        Me.CBThrottle.Location = New System.Drawing.Point(163, 131)
        Me.CBThrottle.Name = "CBThrottle"
        Me.CBThrottle.Size = New System.Drawing.Size(130, 21)
        Me.CBThrottle.TabIndex = 27
        Me.ToolTipDe.SetToolTip(Me.CBThrottle, "Limit maximum amount of throttle used in autonomous flight")
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(28, 107)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(122, 13)
        Me.Label103.TabIndex = 26
        Me.Label103.Text = "Side wind compensation"
        '
        'CBSideWind
        '
        Me.CBSideWind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBSideWind.FormattingEnabled = True
        Me.CBSideWind.Items.AddRange(New Object() {"0 %", "10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100 %", "110 %", "120 %", "130 %", "140 %", "150 %"})
        Me.CBSideWind.Location = New System.Drawing.Point(163, 104)
        Me.CBSideWind.Name = "CBSideWind"
        Me.CBSideWind.Size = New System.Drawing.Size(130, 21)
        Me.CBSideWind.TabIndex = 25
        Me.ToolTipDe.SetToolTip(Me.CBSideWind, "Compensates course difference caused by strong side wind")
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(28, 80)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(79, 13)
        Me.Label94.TabIndex = 24
        Me.Label94.Text = "Turn slowdown"
        '
        'CBSlowDown
        '
        Me.CBSlowDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBSlowDown.FormattingEnabled = True
        Me.CBSlowDown.Items.AddRange(New Object() {"0 %", "10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100 %", "110 %", "120 %", "130 %", "140 %", "150 %"})
        Me.CBSlowDown.Location = New System.Drawing.Point(163, 77)
        Me.CBSlowDown.Name = "CBSlowDown"
        Me.CBSlowDown.Size = New System.Drawing.Size(130, 21)
        Me.CBSlowDown.TabIndex = 23
        Me.ToolTipDe.SetToolTip(Me.CBSlowDown, "Reduces turn speed to avoid (minimise) GPS course error")
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(28, 53)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(106, 13)
        Me.Label79.TabIndex = 22
        Me.Label79.Text = "Back to course force"
        '
        'CBBackForce
        '
        Me.CBBackForce.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBBackForce.FormattingEnabled = True
        Me.CBBackForce.Items.AddRange(New Object() {"10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100%", "110 %", "120%", "130%", "140%", "150%"})
        Me.CBBackForce.Location = New System.Drawing.Point(163, 50)
        Me.CBBackForce.Name = "CBBackForce"
        Me.CBBackForce.Size = New System.Drawing.Size(130, 21)
        Me.CBBackForce.TabIndex = 21
        Me.ToolTipDe.SetToolTip(Me.CBBackForce, "Determine how strong AP will react to course change. ")
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(28, 26)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(45, 13)
        Me.Label65.TabIndex = 20
        Me.Label65.Text = "Roll limit"
        '
        'CBRollLimit
        '
        Me.CBRollLimit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBRollLimit.FormattingEnabled = True
        Me.CBRollLimit.Items.AddRange(New Object() {"2 deg", "4 deg", "6 deg", "8 deg", "10 deg", "12 deg", "14 deg", "16 deg", "18 deg", "20 deg", "22 deg", "24 deg", "26 deg"})
        Me.CBRollLimit.Location = New System.Drawing.Point(163, 23)
        Me.CBRollLimit.Name = "CBRollLimit"
        Me.CBRollLimit.Size = New System.Drawing.Size(130, 21)
        Me.CBRollLimit.TabIndex = 19
        Me.ToolTipDe.SetToolTip(Me.CBRollLimit, "Limit roll angle (bank) to avoid lost of control. ")
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox16.Controls.Add(Me.Label9)
        Me.GroupBox16.Controls.Add(Me.Label10)
        Me.GroupBox16.Controls.Add(Me.NumAcroRollSpeed)
        Me.GroupBox16.Controls.Add(Me.NumAcroPitchSpeed)
        Me.GroupBox16.Controls.Add(Me.Label7)
        Me.GroupBox16.Controls.Add(Me.Label5)
        Me.GroupBox16.Controls.Add(Me.Label4)
        Me.GroupBox16.Controls.Add(Me.CBSpeedComp)
        Me.GroupBox16.Controls.Add(Me.Label25)
        Me.GroupBox16.Controls.Add(Me.CBPitchStab)
        Me.GroupBox16.Controls.Add(Me.Label21)
        Me.GroupBox16.Controls.Add(Me.CBRollStab)
        Me.GroupBox16.Location = New System.Drawing.Point(11, 290)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(317, 172)
        Me.GroupBox16.TabIndex = 40
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Stabilisation / Acro"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(202, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "deg/s"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(201, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "deg/s"
        '
        'NumAcroRollSpeed
        '
        Me.NumAcroRollSpeed.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumAcroRollSpeed.Location = New System.Drawing.Point(132, 136)
        Me.NumAcroRollSpeed.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.NumAcroRollSpeed.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumAcroRollSpeed.Name = "NumAcroRollSpeed"
        Me.NumAcroRollSpeed.Size = New System.Drawing.Size(66, 20)
        Me.NumAcroRollSpeed.TabIndex = 47
        Me.NumAcroRollSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipDe.SetToolTip(Me.NumAcroRollSpeed, "Airplane roll speed at full ailerons deflection")
        Me.NumAcroRollSpeed.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'NumAcroPitchSpeed
        '
        Me.NumAcroPitchSpeed.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumAcroPitchSpeed.Location = New System.Drawing.Point(132, 108)
        Me.NumAcroPitchSpeed.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.NumAcroPitchSpeed.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumAcroPitchSpeed.Name = "NumAcroPitchSpeed"
        Me.NumAcroPitchSpeed.Size = New System.Drawing.Size(66, 20)
        Me.NumAcroPitchSpeed.TabIndex = 46
        Me.NumAcroPitchSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTipDe.SetToolTip(Me.NumAcroPitchSpeed, "Airplane pitch speed  with full elevator deflection")
        Me.NumAcroPitchSpeed.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Acro roll speed"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Acro pitch speed"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Speed compensation"
        '
        'CBSpeedComp
        '
        Me.CBSpeedComp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBSpeedComp.FormattingEnabled = True
        Me.CBSpeedComp.Items.AddRange(New Object() {"10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100%", "110%", "120%"})
        Me.CBSpeedComp.Location = New System.Drawing.Point(132, 81)
        Me.CBSpeedComp.Name = "CBSpeedComp"
        Me.CBSpeedComp.Size = New System.Drawing.Size(107, 21)
        Me.CBSpeedComp.TabIndex = 43
        Me.ToolTipDe.SetToolTip(Me.CBSpeedComp, "Reduces stabilisation at hight speed due to higher steering surfaces effectivenes"& _
        "s")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 13)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "Pitch"
        '
        'CBPitchStab
        '
        Me.CBPitchStab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBPitchStab.FormattingEnabled = True
        Me.CBPitchStab.Items.AddRange(New Object() {"10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100%", "110%", "120%", "130%", "140%", "150%"})
        Me.CBPitchStab.Location = New System.Drawing.Point(132, 53)
        Me.CBPitchStab.Name = "CBPitchStab"
        Me.CBPitchStab.Size = New System.Drawing.Size(107, 21)
        Me.CBPitchStab.TabIndex = 42
        Me.ToolTipDe.SetToolTip(Me.CBPitchStab, "Stabilisation force on pitch axis. High values may reduce climbing speed and caus"& _
        "e moving nose up and down at high speeds")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(28, 13)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Roll "
        '
        'CBRollStab
        '
        Me.CBRollStab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBRollStab.FormattingEnabled = True
        Me.CBRollStab.Items.AddRange(New Object() {"10 %", "20 %", "30 %", "40 %", "50 %", "60 %", "70 %", "80 %", "90 %", "100%", "110%", "120 %", "130%", "140%", "150%"})
        Me.CBRollStab.Location = New System.Drawing.Point(132, 24)
        Me.CBRollStab.Name = "CBRollStab"
        Me.CBRollStab.Size = New System.Drawing.Size(107, 21)
        Me.CBRollStab.TabIndex = 41
        Me.ToolTipDe.SetToolTip(Me.CBRollStab, "Stabilisation force in roll axis. ")
        '
        'CKRudderReverse
        '
        Me.CKRudderReverse.AutoSize = True
        Me.CKRudderReverse.Location = New System.Drawing.Point(27, 233)
        Me.CKRudderReverse.Name = "CKRudderReverse"
        Me.CKRudderReverse.Size = New System.Drawing.Size(102, 17)
        Me.CKRudderReverse.TabIndex = 14
        Me.CKRudderReverse.Text = "Rudder reverse "
        Me.ToolTipDe.SetToolTip(Me.CKRudderReverse, "After [save] rudder should move to the right for 0.5 sec ")
        Me.CKRudderReverse.UseVisualStyleBackColor = True
        '
        'CKElevatorReverse
        '
        Me.CKElevatorReverse.AutoSize = True
        Me.CKElevatorReverse.Location = New System.Drawing.Point(27, 211)
        Me.CKElevatorReverse.Name = "CKElevatorReverse"
        Me.CKElevatorReverse.Size = New System.Drawing.Size(106, 17)
        Me.CKElevatorReverse.TabIndex = 13
        Me.CKElevatorReverse.Text = "Elevator reverse "
        Me.ToolTipDe.SetToolTip(Me.CKElevatorReverse, "Change reverse if in STAB mode steering surfaces reacts to pitch change in wrong "& _
        "direction")
        Me.CKElevatorReverse.UseVisualStyleBackColor = True
        '
        'CKAileronReverse
        '
        Me.CKAileronReverse.AutoSize = True
        Me.CKAileronReverse.Location = New System.Drawing.Point(27, 189)
        Me.CKAileronReverse.Name = "CKAileronReverse"
        Me.CKAileronReverse.Size = New System.Drawing.Size(96, 17)
        Me.CKAileronReverse.TabIndex = 12
        Me.CKAileronReverse.Text = "Aileron reverse"
        Me.ToolTipDe.SetToolTip(Me.CKAileronReverse, "Change reverse if in STAB mode both ailerons reacts to roll in wrong direction")
        Me.CKAileronReverse.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.CKRudderReverse)
        Me.GroupBox7.Controls.Add(Me.RBVTailOpposite)
        Me.GroupBox7.Controls.Add(Me.RBDeltaOpposite)
        Me.GroupBox7.Controls.Add(Me.Label92)
        Me.GroupBox7.Controls.Add(Me.CKElevatorReverse)
        Me.GroupBox7.Controls.Add(Me.CBAileronServos)
        Me.GroupBox7.Controls.Add(Me.CKAileronReverse)
        Me.GroupBox7.Controls.Add(Me.RBDeltaAlign)
        Me.GroupBox7.Controls.Add(Me.RBVTailAlign)
        Me.GroupBox7.Controls.Add(Me.RBclassicTail)
        Me.GroupBox7.Location = New System.Drawing.Point(11, 10)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(317, 268)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Airplane configuration"
        '
        'RBVTailOpposite
        '
        Me.RBVTailOpposite.AutoSize = True
        Me.RBVTailOpposite.Location = New System.Drawing.Point(27, 76)
        Me.RBVTailOpposite.Name = "RBVTailOpposite"
        Me.RBVTailOpposite.Size = New System.Drawing.Size(161, 17)
        Me.RBVTailOpposite.TabIndex = 12
        Me.RBVTailOpposite.TabStop = True
        Me.RBVTailOpposite.Text = """V"" type tail, servos opposite"
        Me.ToolTipDe.SetToolTip(Me.RBVTailOpposite, "V-type or inverted V-type tail. Change aligned/opposite when one of servos in STA"& _
        "B mode reacts to pitch change in wrong direction")
        Me.RBVTailOpposite.UseVisualStyleBackColor = True
        '
        'RBDeltaOpposite
        '
        Me.RBDeltaOpposite.AutoSize = True
        Me.RBDeltaOpposite.Location = New System.Drawing.Point(27, 152)
        Me.RBDeltaOpposite.Name = "RBDeltaOpposite"
        Me.RBDeltaOpposite.Size = New System.Drawing.Size(188, 17)
        Me.RBDeltaOpposite.TabIndex = 11
        Me.RBDeltaOpposite.TabStop = True
        Me.RBDeltaOpposite.Text = "Delta (flying wing), servos opposite"
        Me.ToolTipDe.SetToolTip(Me.RBDeltaOpposite, "Airplane without tail. Change aligned/opposite when only one aileron in STAB mode "& _
        "reacts to roll in wrong direction")
        Me.RBDeltaOpposite.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(51, 103)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(44, 13)
        Me.Label92.TabIndex = 8
        Me.Label92.Text = "Ailerons"
        '
        'CBAileronServos
        '
        Me.CBAileronServos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBAileronServos.FormattingEnabled = True
        Me.CBAileronServos.Items.AddRange(New Object() {"On 1 channel (act as Y splitter)", "On 2 channels, aligned", "On 2 channels, opposite"})
        Me.CBAileronServos.Location = New System.Drawing.Point(104, 100)
        Me.CBAileronServos.Name = "CBAileronServos"
        Me.CBAileronServos.Size = New System.Drawing.Size(184, 21)
        Me.CBAileronServos.TabIndex = 7
        Me.ToolTipDe.SetToolTip(Me.CBAileronServos, "Change aligned/opposite when only one aileron in STAB mode reacts to roll in wrong"& _
        " direction")
        '
        'RBDeltaAlign
        '
        Me.RBDeltaAlign.AutoSize = True
        Me.RBDeltaAlign.Location = New System.Drawing.Point(27, 129)
        Me.RBDeltaAlign.Name = "RBDeltaAlign"
        Me.RBDeltaAlign.Size = New System.Drawing.Size(182, 17)
        Me.RBDeltaAlign.TabIndex = 2
        Me.RBDeltaAlign.TabStop = True
        Me.RBDeltaAlign.Text = "Delta (flying wing), servos aligned"
        Me.ToolTipDe.SetToolTip(Me.RBDeltaAlign, "Airplane without tail. Change aligned/opposite when only one aileron in STAB mode "& _
        "reacts to roll in wrong direction")
        Me.RBDeltaAlign.UseVisualStyleBackColor = True
        '
        'RBVTailAlign
        '
        Me.RBVTailAlign.AutoSize = True
        Me.RBVTailAlign.Location = New System.Drawing.Point(27, 53)
        Me.RBVTailAlign.Name = "RBVTailAlign"
        Me.RBVTailAlign.Size = New System.Drawing.Size(155, 17)
        Me.RBVTailAlign.TabIndex = 1
        Me.RBVTailAlign.TabStop = True
        Me.RBVTailAlign.Text = """V"" type tail, servos aligned"
        Me.ToolTipDe.SetToolTip(Me.RBVTailAlign, "V-type or inverted V-type tail. Change aligned/opposite when one of servos in STA"& _
        "B mode reacts to pitch change in wrong direction")
        Me.RBVTailAlign.UseVisualStyleBackColor = True
        '
        'RBclassicTail
        '
        Me.RBclassicTail.AutoSize = True
        Me.RBclassicTail.Location = New System.Drawing.Point(27, 27)
        Me.RBclassicTail.Name = "RBclassicTail"
        Me.RBclassicTail.Size = New System.Drawing.Size(94, 17)
        Me.RBclassicTail.TabIndex = 0
        Me.RBclassicTail.TabStop = True
        Me.RBclassicTail.Text = "Classic ""T"" tail"
        Me.ToolTipDe.SetToolTip(Me.RBclassicTail, "Classic tail with separate servos for rudder and elevator")
        Me.RBclassicTail.UseVisualStyleBackColor = True
        '
        'CbAltType
        '
        Me.CbAltType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbAltType.FormattingEnabled = True
        Me.CbAltType.Items.AddRange(New Object() {"Barometric", "GPS"})
        Me.CbAltType.Location = New System.Drawing.Point(132, 48)
        Me.CbAltType.Name = "CbAltType"
        Me.CbAltType.Size = New System.Drawing.Size(130, 21)
        Me.CbAltType.TabIndex = 52
        Me.ToolTipDe.SetToolTip(Me.CbAltType, "Select source for altitude. barometer is usually more accurate")
        '
        'CbGPSType
        '
        Me.CbGPSType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbGPSType.FormattingEnabled = True
        Me.CbGPSType.Items.AddRange(New Object() {"Garrolio GPS/GLONASS", "Generic 1Hz 9600", "MTK 5Hz 9600", "MTK 5Hz 19200", "MTK 5Hz 38400", "uBlox 19600", "uBlox 38400"})
        Me.CbGPSType.Location = New System.Drawing.Point(132, 21)
        Me.CbGPSType.Name = "CbGPSType"
        Me.CbGPSType.Size = New System.Drawing.Size(130, 21)
        Me.CbGPSType.TabIndex = 51
        Me.ToolTipDe.SetToolTip(Me.CbGPSType, "Select GPS type and transmission speed")
        '
        'CBModeSwitch
        '
        Me.CBModeSwitch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBModeSwitch.FormattingEnabled = True
        Me.CBModeSwitch.Items.AddRange(New Object() {"OFF/STAB/AUTO", "ACRO/STAB/AUTO", "OFF/ACRO/AUTO", "OFF/STAB/ACRO/AUTO"})
        Me.CBModeSwitch.Location = New System.Drawing.Point(132, 78)
        Me.CBModeSwitch.Name = "CBModeSwitch"
        Me.CBModeSwitch.Size = New System.Drawing.Size(130, 21)
        Me.CBModeSwitch.TabIndex = 54
        Me.ToolTipDe.SetToolTip(Me.CBModeSwitch, "Set autopilot modes selected by transmitter switch. ")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.CBModeSwitch)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CbAltType)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CbGPSType)
        Me.GroupBox1.Location = New System.Drawing.Point(355, 290)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 117)
        Me.GroupBox1.TabIndex = 50
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Other"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 81)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "Mode switch"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Altitude"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "GPS type"
        '
        'DedalusSetCtrl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.GroupBox17)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.GroupBox7)
        Me.MaximumSize = New System.Drawing.Size(700, 480)
        Me.MinimumSize = New System.Drawing.Size(700, 480)
        Me.Name = "DedalusSetCtrl"
        Me.Size = New System.Drawing.Size(700, 480)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.NumAcroRollSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumAcroPitchSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label97 As Label
    Friend WithEvents BtnSave As Button
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents Label107 As Label
    Friend WithEvents CBAltitude As ComboBox
    Friend WithEvents Label105 As Label
    Friend WithEvents CBGpsSpeed As ComboBox
    Friend WithEvents Label104 As Label
    Friend WithEvents CBThrottle As ComboBox
    Friend WithEvents Label103 As Label
    Friend WithEvents CBSideWind As ComboBox
    Friend WithEvents Label94 As Label
    Friend WithEvents CBSlowDown As ComboBox
    Friend WithEvents Label79 As Label
    Friend WithEvents CBBackForce As ComboBox
    Friend WithEvents Label65 As Label
    Friend WithEvents CBRollLimit As ComboBox
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents CKRudderReverse As CheckBox
    Friend WithEvents Label25 As Label
    Friend WithEvents CBPitchStab As ComboBox
    Friend WithEvents CKElevatorReverse As CheckBox
    Friend WithEvents CKAileronReverse As CheckBox
    Friend WithEvents Label21 As Label
    Friend WithEvents CBRollStab As ComboBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label92 As Label
    Friend WithEvents CBAileronServos As ComboBox
    Friend WithEvents RBDeltaAlign As RadioButton
    Friend WithEvents RBVTailAlign As RadioButton
    Friend WithEvents RBclassicTail As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents CBMixSK As ComboBox
    Friend WithEvents RBVTailOpposite As RadioButton
    Friend WithEvents RBDeltaOpposite As RadioButton
    Friend WithEvents ToolTipDe As ToolTip
    Friend WithEvents Label6 As Label
    Friend WithEvents CBMixThEle As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CbAltType As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CbGPSType As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents CBSpeedComp As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CBModeSwitch As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents NumAcroRollSpeed As NumericUpDown
    Friend WithEvents NumAcroPitchSpeed As NumericUpDown
End Class
