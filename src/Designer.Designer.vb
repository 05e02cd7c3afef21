Partial Class Designer
    Inherits System.Windows.Forms.UserControl

    'NOTA: il codice che segue Ŕ richiesto da Progettazione Windows Form
    'Pu˛ essere modificato in Progettazione Windows Form.
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Designer))
        Me.GroupCheck = New System.Windows.Forms.GroupBox()
        Me.CBBUDDY = New System.Windows.Forms.CheckBox()
        Me.CBMONIT = New System.Windows.Forms.CheckBox()
        Me.CBUSERA2 = New System.Windows.Forms.CheckBox()
        Me.CBTEMP = New System.Windows.Forms.CheckBox()
        Me.CBVARIOT = New System.Windows.Forms.CheckBox()
        Me.CBVARIOG = New System.Windows.Forms.CheckBox()
        Me.CBCENTER = New System.Windows.Forms.CheckBox()
        Me.GroupProp = New System.Windows.Forms.GroupBox()
        Me.CBList2 = New System.Windows.Forms.ComboBox()
        Me.CBList1 = New System.Windows.Forms.ComboBox()
        Me.MonPanel = New System.Windows.Forms.Panel()
        Me.Monitor5 = New System.Windows.Forms.Button()
        Me.Monitor4 = New System.Windows.Forms.Button()
        Me.Monitor3 = New System.Windows.Forms.Button()
        Me.monitor2 = New System.Windows.Forms.Button()
        Me.Monitor1 = New System.Windows.Forms.Button()
        Me.Monitor0 = New System.Windows.Forms.Button()
        Me.CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CBSCALER = New System.Windows.Forms.CheckBox()
        Me.CBSCALEL = New System.Windows.Forms.CheckBox()
        Me.CBAUX2 = New System.Windows.Forms.CheckBox()
        Me.CBAUX1 = New System.Windows.Forms.CheckBox()
        Me.CBROLL = New System.Windows.Forms.CheckBox()
        Me.CBPITCH = New System.Windows.Forms.CheckBox()
        Me.CBDATETIME = New System.Windows.Forms.CheckBox()
        Me.CBGPSLAT = New System.Windows.Forms.CheckBox()
        Me.CBGPSLON = New System.Windows.Forms.CheckBox()
        Me.CBRSSI = New System.Windows.Forms.CheckBox()
        Me.CBSAT = New System.Windows.Forms.CheckBox()
        Me.CBAUTOPILOT = New System.Windows.Forms.CheckBox()
        Me.CBTIMER = New System.Windows.Forms.CheckBox()
        Me.CBPWRSTATE = New System.Windows.Forms.CheckBox()
        Me.CBSPEED = New System.Windows.Forms.CheckBox()
        Me.CBSPEEDH = New System.Windows.Forms.CheckBox()
        Me.CBWAYP = New System.Windows.Forms.CheckBox()
        Me.CBPWRAMP = New System.Windows.Forms.CheckBox()
        Me.CBPWRMAH = New System.Windows.Forms.CheckBox()
        Me.CBVOSD = New System.Windows.Forms.CheckBox()
        Me.CBVPWR = New System.Windows.Forms.CheckBox()
        Me.CBCOMPASS = New System.Windows.Forms.CheckBox()
        Me.CBBACK = New System.Windows.Forms.CheckBox()
        Me.CBALT = New System.Windows.Forms.CheckBox()
        Me.CBALTH = New System.Windows.Forms.CheckBox()
        Me.CBDIST = New System.Windows.Forms.CheckBox()
        Me.XYBUDDY = New FPV_manager.OSDControl()
        Me.XYMONIT = New FPV_manager.OSDControl()
        Me.XYUSERA2 = New FPV_manager.OSDControl()
        Me.XYTEMP = New FPV_manager.OSDControl()
        Me.XYWAYP = New FPV_manager.OSDControl()
        Me.XYVARIOG = New FPV_manager.OSDControl()
        Me.XYPWRSTATE = New FPV_manager.OSDControl()
        Me.XYROLL = New FPV_manager.OSDControl()
        Me.XYDIST = New FPV_manager.OSDControl()
        Me.XYDATETIME = New FPV_manager.OSDControl()
        Me.XYAUX1 = New FPV_manager.OSDControl()
        Me.XYAUX2 = New FPV_manager.OSDControl()
        Me.XYSPEEDH = New FPV_manager.OSDControl()
        Me.XYALTH = New FPV_manager.OSDControl()
        Me.XYPITCH = New FPV_manager.OSDControl()
        Me.XYRSSI = New FPV_manager.OSDControl()
        Me.XYSAT = New FPV_manager.OSDControl()
        Me.XYGPSLAT = New FPV_manager.OSDControl()
        Me.XYGPSLON = New FPV_manager.OSDControl()
        Me.XYAUTOPILOT = New FPV_manager.OSDControl()
        Me.XYPWRMAH = New FPV_manager.OSDControl()
        Me.XYBACK = New FPV_manager.OSDControl()
        Me.XYCOMPASS = New FPV_manager.OSDControl()
        Me.XYVARIOT = New FPV_manager.OSDControl()
        Me.XYVOSD = New FPV_manager.OSDControl()
        Me.XYTIMER = New FPV_manager.OSDControl()
        Me.XYVPWR = New FPV_manager.OSDControl()
        Me.XYPWRAMP = New FPV_manager.OSDControl()
        Me.XYALT = New FPV_manager.OSDControl()
        Me.XYSPEED = New FPV_manager.OSDControl()
        Me.XYSCALEL = New FPV_manager.OSDControl()
        Me.XYSCALER = New FPV_manager.OSDControl()
        Me.XYCENTER = New FPV_manager.OSDControl()
        Me.GroupCheck.SuspendLayout()
        Me.GroupProp.SuspendLayout()
        Me.MonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupCheck
        '
        Me.GroupCheck.BackColor = System.Drawing.Color.Azure
        Me.GroupCheck.Controls.Add(Me.CBBUDDY)
        Me.GroupCheck.Controls.Add(Me.CBMONIT)
        Me.GroupCheck.Controls.Add(Me.CBUSERA2)
        Me.GroupCheck.Controls.Add(Me.CBTEMP)
        Me.GroupCheck.Controls.Add(Me.CBVARIOT)
        Me.GroupCheck.Controls.Add(Me.CBVARIOG)
        Me.GroupCheck.Controls.Add(Me.CBCENTER)
        Me.GroupCheck.Controls.Add(Me.GroupProp)
        Me.GroupCheck.Controls.Add(Me.CBSCALER)
        Me.GroupCheck.Controls.Add(Me.CBSCALEL)
        Me.GroupCheck.Controls.Add(Me.CBAUX2)
        Me.GroupCheck.Controls.Add(Me.CBAUX1)
        Me.GroupCheck.Controls.Add(Me.CBROLL)
        Me.GroupCheck.Controls.Add(Me.CBPITCH)
        Me.GroupCheck.Controls.Add(Me.CBDATETIME)
        Me.GroupCheck.Controls.Add(Me.CBGPSLAT)
        Me.GroupCheck.Controls.Add(Me.CBGPSLON)
        Me.GroupCheck.Controls.Add(Me.CBRSSI)
        Me.GroupCheck.Controls.Add(Me.CBSAT)
        Me.GroupCheck.Controls.Add(Me.CBAUTOPILOT)
        Me.GroupCheck.Controls.Add(Me.CBTIMER)
        Me.GroupCheck.Controls.Add(Me.CBPWRSTATE)
        Me.GroupCheck.Controls.Add(Me.CBSPEED)
        Me.GroupCheck.Controls.Add(Me.CBSPEEDH)
        Me.GroupCheck.Controls.Add(Me.CBWAYP)
        Me.GroupCheck.Controls.Add(Me.CBPWRAMP)
        Me.GroupCheck.Controls.Add(Me.CBPWRMAH)
        Me.GroupCheck.Controls.Add(Me.CBVOSD)
        Me.GroupCheck.Controls.Add(Me.CBVPWR)
        Me.GroupCheck.Controls.Add(Me.CBCOMPASS)
        Me.GroupCheck.Controls.Add(Me.CBBACK)
        Me.GroupCheck.Controls.Add(Me.CBALT)
        Me.GroupCheck.Controls.Add(Me.CBALTH)
        Me.GroupCheck.Controls.Add(Me.CBDIST)
        Me.GroupCheck.Location = New System.Drawing.Point(MaxX, -1)
        Me.GroupCheck.Name = "GroupCheck"
        Me.GroupCheck.Size = New System.Drawing.Size(259, 498)
        Me.GroupCheck.TabIndex = 57
        Me.GroupCheck.TabStop = False
        '
        'CBBUDDY
        '
        Me.CBBUDDY.AutoSize = True
        Me.CBBUDDY.Location = New System.Drawing.Point(6, 78)
        Me.CBBUDDY.Margin = New System.Windows.Forms.Padding(1)
        Me.CBBUDDY.Name = "CBBUDDY"
        Me.CBBUDDY.Size = New System.Drawing.Size(91, 17)
        Me.CBBUDDY.TabIndex = 4
        Me.CBBUDDY.Text = "Buddy dist/alt"
        Me.CBBUDDY.UseVisualStyleBackColor = True
        '
        'CBMONIT
        '
        Me.CBMONIT.AutoSize = True
        Me.CBMONIT.Location = New System.Drawing.Point(131, 44)
        Me.CBMONIT.Margin = New System.Windows.Forms.Padding(1)
        Me.CBMONIT.Name = "CBMONIT"
        Me.CBMONIT.Size = New System.Drawing.Size(78, 17)
        Me.CBMONIT.TabIndex = 19
        Me.CBMONIT.Text = "RC monitor"
        Me.CBMONIT.UseVisualStyleBackColor = True
        '
        'CBUSERA2
        '
        Me.CBUSERA2.AutoSize = True
        Me.CBUSERA2.Checked = True
        Me.CBUSERA2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBUSERA2.Location = New System.Drawing.Point(131, 217)
        Me.CBUSERA2.Margin = New System.Windows.Forms.Padding(1)
        Me.CBUSERA2.Name = "CBUSERA2"
        Me.CBUSERA2.Size = New System.Drawing.Size(72, 17)
        Me.CBUSERA2.TabIndex = 29
        Me.CBUSERA2.Text = "USER A2"
        Me.CBUSERA2.UseVisualStyleBackColor = True
        '
        'CBTEMP
        '
        Me.CBTEMP.AutoSize = True
        Me.CBTEMP.Checked = True
        Me.CBTEMP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTEMP.Location = New System.Drawing.Point(131, 182)
        Me.CBTEMP.Margin = New System.Windows.Forms.Padding(1)
        Me.CBTEMP.Name = "CBTEMP"
        Me.CBTEMP.Size = New System.Drawing.Size(86, 17)
        Me.CBTEMP.TabIndex = 27
        Me.CBTEMP.Text = "Temperature"
        Me.CBTEMP.UseVisualStyleBackColor = True
        '
        'CBVARIOT
        '
        Me.CBVARIOT.AutoSize = True
        Me.CBVARIOT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CBVARIOT.Checked = True
        Me.CBVARIOT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBVARIOT.Location = New System.Drawing.Point(131, 252)
        Me.CBVARIOT.Margin = New System.Windows.Forms.Padding(1)
        Me.CBVARIOT.Name = "CBVARIOT"
        Me.CBVARIOT.Size = New System.Drawing.Size(96, 17)
        Me.CBVARIOT.TabIndex = 31
        Me.CBVARIOT.Text = "Vario (numeric)"
        Me.CBVARIOT.UseVisualStyleBackColor = True
        '
        'CBVARIOG
        '
        Me.CBVARIOG.AutoSize = True
        Me.CBVARIOG.Checked = True
        Me.CBVARIOG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBVARIOG.Location = New System.Drawing.Point(131, 234)
        Me.CBVARIOG.Margin = New System.Windows.Forms.Padding(1)
        Me.CBVARIOG.Name = "CBVARIOG"
        Me.CBVARIOG.Size = New System.Drawing.Size(93, 17)
        Me.CBVARIOG.TabIndex = 30
        Me.CBVARIOG.Text = "Vario (vertical)"
        Me.CBVARIOG.UseVisualStyleBackColor = True
        '
        'CBCENTER
        '
        Me.CBCENTER.AutoSize = True
        Me.CBCENTER.Checked = True
        Me.CBCENTER.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBCENTER.Location = New System.Drawing.Point(6, 218)
        Me.CBCENTER.Margin = New System.Windows.Forms.Padding(1)
        Me.CBCENTER.Name = "CBCENTER"
        Me.CBCENTER.Size = New System.Drawing.Size(101, 17)
        Me.CBCENTER.TabIndex = 12
        Me.CBCENTER.Text = "Horizon (center)"
        Me.CBCENTER.UseVisualStyleBackColor = True
        '
        'GroupProp
        '
        Me.GroupProp.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupProp.Controls.Add(Me.CBList2)
        Me.GroupProp.Controls.Add(Me.CBList1)
        Me.GroupProp.Controls.Add(Me.MonPanel)
        Me.GroupProp.Controls.Add(Me.CheckBox0)
        Me.GroupProp.Controls.Add(Me.CheckBox11)
        Me.GroupProp.Controls.Add(Me.CheckBox10)
        Me.GroupProp.Controls.Add(Me.CheckBox9)
        Me.GroupProp.Controls.Add(Me.CheckBox8)
        Me.GroupProp.Controls.Add(Me.CheckBox7)
        Me.GroupProp.Controls.Add(Me.CheckBox6)
        Me.GroupProp.Controls.Add(Me.CheckBox5)
        Me.GroupProp.Controls.Add(Me.CheckBox4)
        Me.GroupProp.Controls.Add(Me.CheckBox3)
        Me.GroupProp.Controls.Add(Me.CheckBox2)
        Me.GroupProp.Controls.Add(Me.CheckBox1)
        Me.GroupProp.Location = New System.Drawing.Point(7, 313)
        Me.GroupProp.Name = "GroupProp"
        Me.GroupProp.Size = New System.Drawing.Size(246, 178)
        Me.GroupProp.TabIndex = 40
        Me.GroupProp.TabStop = False
        Me.GroupProp.Text = "OSD control property"
        '
        'CBList2
        '
        Me.CBList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBList2.FormattingEnabled = True
        Me.CBList2.ItemHeight = 13
        Me.CBList2.Location = New System.Drawing.Point(126, 151)
        Me.CBList2.Name = "CBList2"
        Me.CBList2.Size = New System.Drawing.Size(110, 21)
        Me.CBList2.TabIndex = 13
        '
        'CBList1
        '
        Me.CBList1.BackColor = System.Drawing.SystemColors.Window
        Me.CBList1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBList1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CBList1.FormattingEnabled = True
        Me.CBList1.Location = New System.Drawing.Point(9, 151)
        Me.CBList1.Name = "CBList1"
        Me.CBList1.Size = New System.Drawing.Size(110, 21)
        Me.CBList1.TabIndex = 6
        '
        'MonPanel
        '
        Me.MonPanel.Controls.Add(Me.Monitor5)
        Me.MonPanel.Controls.Add(Me.Monitor4)
        Me.MonPanel.Controls.Add(Me.Monitor3)
        Me.MonPanel.Controls.Add(Me.monitor2)
        Me.MonPanel.Controls.Add(Me.Monitor1)
        Me.MonPanel.Controls.Add(Me.Monitor0)
        Me.MonPanel.Location = New System.Drawing.Point(64, 13)
        Me.MonPanel.Name = "MonPanel"
        Me.MonPanel.Size = New System.Drawing.Size(55, 145)
        Me.MonPanel.TabIndex = 12
        Me.MonPanel.Visible = False
        '
        'Monitor5
        '
        Me.Monitor5.Location = New System.Drawing.Point(4, 112)
        Me.Monitor5.Name = "Monitor5"
        Me.Monitor5.Size = New System.Drawing.Size(43, 20)
        Me.Monitor5.TabIndex = 11
        Me.Monitor5.Text = "Set..."
        Me.Monitor5.UseVisualStyleBackColor = True
        '
        'Monitor4
        '
        Me.Monitor4.Location = New System.Drawing.Point(4, 90)
        Me.Monitor4.Name = "Monitor4"
        Me.Monitor4.Size = New System.Drawing.Size(43, 20)
        Me.Monitor4.TabIndex = CharWidthW
        Me.Monitor4.Text = "Set..."
        Me.Monitor4.UseVisualStyleBackColor = True
        '
        'Monitor3
        '
        Me.Monitor3.Location = New System.Drawing.Point(4, 69)
        Me.Monitor3.Name = "Monitor3"
        Me.Monitor3.Size = New System.Drawing.Size(43, 20)
        Me.Monitor3.TabIndex = 9
        Me.Monitor3.Text = "Set..."
        Me.Monitor3.UseVisualStyleBackColor = True
        '
        'monitor2
        '
        Me.monitor2.Location = New System.Drawing.Point(4, 49)
        Me.monitor2.Name = "monitor2"
        Me.monitor2.Size = New System.Drawing.Size(43, 20)
        Me.monitor2.TabIndex = 8
        Me.monitor2.Text = "Set..."
        Me.monitor2.UseVisualStyleBackColor = True
        '
        'Monitor1
        '
        Me.Monitor1.Location = New System.Drawing.Point(4, 29)
        Me.Monitor1.Name = "Monitor1"
        Me.Monitor1.Size = New System.Drawing.Size(43, 20)
        Me.Monitor1.TabIndex = 7
        Me.Monitor1.Text = "Set..."
        Me.Monitor1.UseVisualStyleBackColor = True
        '
        'Monitor0
        '
        Me.Monitor0.Location = New System.Drawing.Point(4, 9)
        Me.Monitor0.Name = "Monitor0"
        Me.Monitor0.Size = New System.Drawing.Size(43, 20)
        Me.Monitor0.TabIndex = 6
        Me.Monitor0.Text = "Set..."
        Me.Monitor0.UseVisualStyleBackColor = True
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Location = New System.Drawing.Point(9, 25)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox0.TabIndex = 0
        Me.CheckBox0.Text = "Check0"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(126, 127)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox11.TabIndex = 12
        Me.CheckBox11.Text = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(126, 107)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(87, 17)
        Me.CheckBox10.TabIndex = 11
        Me.CheckBox10.Text = "CheckBox10"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(126, 87)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox9.TabIndex = CharWidthW
        Me.CheckBox9.Text = "CheckBox9"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(126, 66)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox8.TabIndex = 9
        Me.CheckBox8.Text = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(126, 45)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox7.TabIndex = 8
        Me.CheckBox7.Text = "CheckBox7"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(126, 23)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox6.TabIndex = 7
        Me.CheckBox6.Text = "CheckBox6"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(9, 127)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox5.TabIndex = 5
        Me.CheckBox5.Text = "Check5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(9, 107)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Text = "Check4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(9, 86)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "Check3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(9, 66)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Check2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(9, 46)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Check1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CBSCALER
        '
        Me.CBSCALER.AutoSize = True
        Me.CBSCALER.Checked = True
        Me.CBSCALER.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSCALER.Location = New System.Drawing.Point(131, 131)
        Me.CBSCALER.Margin = New System.Windows.Forms.Padding(1)
        Me.CBSCALER.Name = "CBSCALER"
        Me.CBSCALER.Size = New System.Drawing.Size(76, 17)
        Me.CBSCALER.TabIndex = 24
        Me.CBSCALER.Text = "Scale right"
        Me.CBSCALER.UseVisualStyleBackColor = True
        '
        'CBSCALEL
        '
        Me.CBSCALEL.AutoSize = True
        Me.CBSCALEL.Checked = True
        Me.CBSCALEL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSCALEL.Location = New System.Drawing.Point(131, 113)
        Me.CBSCALEL.Margin = New System.Windows.Forms.Padding(1)
        Me.CBSCALEL.Name = "CBSCALEL"
        Me.CBSCALEL.Size = New System.Drawing.Size(74, 17)
        Me.CBSCALEL.TabIndex = 23
        Me.CBSCALEL.Text = "Scale Left"
        Me.CBSCALEL.UseVisualStyleBackColor = True
        '
        'CBAUX2
        '
        Me.CBAUX2.AutoSize = True
        Me.CBAUX2.Checked = True
        Me.CBAUX2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAUX2.Location = New System.Drawing.Point(6, 166)
        Me.CBAUX2.Margin = New System.Windows.Forms.Padding(1)
        Me.CBAUX2.Name = "CBAUX2"
        Me.CBAUX2.Size = New System.Drawing.Size(94, 17)
        Me.CBAUX2.TabIndex = 9
        Me.CBAUX2.Text = "Flight statistics"
        Me.CBAUX2.UseVisualStyleBackColor = True
        '
        'CBAUX1
        '
        Me.CBAUX1.AutoSize = True
        Me.CBAUX1.Checked = True
        Me.CBAUX1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAUX1.Location = New System.Drawing.Point(6, 96)
        Me.CBAUX1.Margin = New System.Windows.Forms.Padding(1)
        Me.CBAUX1.Name = "CBAUX1"
        Me.CBAUX1.Size = New System.Drawing.Size(62, 17)
        Me.CBAUX1.TabIndex = 5
        Me.CBAUX1.Text = "Callsign"
        Me.CBAUX1.UseVisualStyleBackColor = True
        '
        'CBROLL
        '
        Me.CBROLL.AutoSize = True
        Me.CBROLL.Checked = True
        Me.CBROLL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBROLL.Location = New System.Drawing.Point(131, 61)
        Me.CBROLL.Margin = New System.Windows.Forms.Padding(1)
        Me.CBROLL.Name = "CBROLL"
        Me.CBROLL.Size = New System.Drawing.Size(44, 17)
        Me.CBROLL.TabIndex = 20
        Me.CBROLL.Text = "Roll"
        Me.CBROLL.UseVisualStyleBackColor = True
        '
        'CBPITCH
        '
        Me.CBPITCH.AutoSize = True
        Me.CBPITCH.Checked = True
        Me.CBPITCH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBPITCH.Location = New System.Drawing.Point(131, 27)
        Me.CBPITCH.Margin = New System.Windows.Forms.Padding(1)
        Me.CBPITCH.Name = "CBPITCH"
        Me.CBPITCH.Size = New System.Drawing.Size(50, 17)
        Me.CBPITCH.TabIndex = 18
        Me.CBPITCH.Text = "Pitch"
        Me.CBPITCH.UseVisualStyleBackColor = True
        '
        'CBDATETIME
        '
        Me.CBDATETIME.AutoSize = True
        Me.CBDATETIME.Checked = True
        Me.CBDATETIME.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDATETIME.Location = New System.Drawing.Point(6, 132)
        Me.CBDATETIME.Margin = New System.Windows.Forms.Padding(1)
        Me.CBDATETIME.Name = "CBDATETIME"
        Me.CBDATETIME.Size = New System.Drawing.Size(80, 17)
        Me.CBDATETIME.TabIndex = 7
        Me.CBDATETIME.Text = "Date && time"
        Me.CBDATETIME.UseVisualStyleBackColor = True
        '
        'CBGPSLAT
        '
        Me.CBGPSLAT.AutoSize = True
        Me.CBGPSLAT.Checked = True
        Me.CBGPSLAT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBGPSLAT.Location = New System.Drawing.Point(6, 183)
        Me.CBGPSLAT.Margin = New System.Windows.Forms.Padding(1)
        Me.CBGPSLAT.Name = "CBGPSLAT"
        Me.CBGPSLAT.Size = New System.Drawing.Size(85, 17)
        Me.CBGPSLAT.TabIndex = CharWidthW
        Me.CBGPSLAT.Text = "GPS latitude"
        Me.CBGPSLAT.UseVisualStyleBackColor = True
        '
        'CBGPSLON
        '
        Me.CBGPSLON.AutoSize = True
        Me.CBGPSLON.Checked = True
        Me.CBGPSLON.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBGPSLON.Location = New System.Drawing.Point(6, 200)
        Me.CBGPSLON.Margin = New System.Windows.Forms.Padding(1)
        Me.CBGPSLON.Name = "CBGPSLON"
        Me.CBGPSLON.Size = New System.Drawing.Size(94, 17)
        Me.CBGPSLON.TabIndex = 11
        Me.CBGPSLON.Text = "GPS longitude"
        Me.CBGPSLON.UseVisualStyleBackColor = True
        '
        'CBRSSI
        '
        Me.CBRSSI.AutoSize = True
        Me.CBRSSI.Checked = True
        Me.CBRSSI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBRSSI.Location = New System.Drawing.Point(131, 78)
        Me.CBRSSI.Margin = New System.Windows.Forms.Padding(1)
        Me.CBRSSI.Name = "CBRSSI"
        Me.CBRSSI.Size = New System.Drawing.Size(51, 17)
        Me.CBRSSI.TabIndex = 21
        Me.CBRSSI.Text = "RSSI"
        Me.CBRSSI.UseVisualStyleBackColor = True
        '
        'CBSAT
        '
        Me.CBSAT.AutoSize = True
        Me.CBSAT.Checked = True
        Me.CBSAT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSAT.Location = New System.Drawing.Point(131, 95)
        Me.CBSAT.Margin = New System.Windows.Forms.Padding(1)
        Me.CBSAT.Name = "CBSAT"
        Me.CBSAT.Size = New System.Drawing.Size(68, 17)
        Me.CBSAT.TabIndex = 22
        Me.CBSAT.Text = "Satellites"
        Me.CBSAT.UseVisualStyleBackColor = True
        '
        'CBAUTOPILOT
        '
        Me.CBAUTOPILOT.AutoSize = True
        Me.CBAUTOPILOT.Checked = True
        Me.CBAUTOPILOT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBAUTOPILOT.Location = New System.Drawing.Point(6, 44)
        Me.CBAUTOPILOT.Margin = New System.Windows.Forms.Padding(1)
        Me.CBAUTOPILOT.Name = "CBAUTOPILOT"
        Me.CBAUTOPILOT.Size = New System.Drawing.Size(87, 17)
        Me.CBAUTOPILOT.TabIndex = 2
        Me.CBAUTOPILOT.Text = "Autopilot info"
        Me.CBAUTOPILOT.UseVisualStyleBackColor = True
        '
        'CBTIMER
        '
        Me.CBTIMER.AutoSize = True
        Me.CBTIMER.Checked = True
        Me.CBTIMER.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTIMER.Location = New System.Drawing.Point(131, 199)
        Me.CBTIMER.Margin = New System.Windows.Forms.Padding(1)
        Me.CBTIMER.Name = "CBTIMER"
        Me.CBTIMER.Size = New System.Drawing.Size(52, 17)
        Me.CBTIMER.TabIndex = 28
        Me.CBTIMER.Text = "Timer"
        Me.CBTIMER.UseVisualStyleBackColor = True
        '
        'CBPWRSTATE
        '
        Me.CBPWRSTATE.AutoSize = True
        Me.CBPWRSTATE.Checked = True
        Me.CBPWRSTATE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBPWRSTATE.Location = New System.Drawing.Point(6, 253)
        Me.CBPWRSTATE.Margin = New System.Windows.Forms.Padding(1)
        Me.CBPWRSTATE.Name = "CBPWRSTATE"
        Me.CBPWRSTATE.Size = New System.Drawing.Size(100, 17)
        Me.CBPWRSTATE.TabIndex = 14
        Me.CBPWRSTATE.Text = "Motor bat. state"
        Me.CBPWRSTATE.UseVisualStyleBackColor = True
        '
        'CBSPEED
        '
        Me.CBSPEED.AutoSize = True
        Me.CBSPEED.Checked = True
        Me.CBSPEED.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSPEED.Location = New System.Drawing.Point(131, 165)
        Me.CBSPEED.Margin = New System.Windows.Forms.Padding(1)
        Me.CBSPEED.Name = "CBSPEED"
        Me.CBSPEED.Size = New System.Drawing.Size(88, 17)
        Me.CBSPEED.TabIndex = 26
        Me.CBSPEED.Text = "Speed (GPS)"
        Me.CBSPEED.UseVisualStyleBackColor = True
        '
        'CBSPEEDH
        '
        Me.CBSPEEDH.AutoSize = True
        Me.CBSPEEDH.Checked = True
        Me.CBSPEEDH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBSPEEDH.Location = New System.Drawing.Point(131, 148)
        Me.CBSPEEDH.Margin = New System.Windows.Forms.Padding(1)
        Me.CBSPEEDH.Name = "CBSPEEDH"
        Me.CBSPEEDH.Size = New System.Drawing.Size(101, 17)
        Me.CBSPEEDH.TabIndex = 25
        Me.CBSPEEDH.Text = "Speed (Framed)"
        Me.CBSPEEDH.UseVisualStyleBackColor = True
        '
        'CBWAYP
        '
        Me.CBWAYP.AutoSize = True
        Me.CBWAYP.Checked = True
        Me.CBWAYP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBWAYP.Location = New System.Drawing.Point(131, 269)
        Me.CBWAYP.Margin = New System.Windows.Forms.Padding(1)
        Me.CBWAYP.Name = "CBWAYP"
        Me.CBWAYP.Size = New System.Drawing.Size(106, 17)
        Me.CBWAYP.TabIndex = 32
        Me.CBWAYP.Text = "Navigation mode"
        Me.CBWAYP.UseVisualStyleBackColor = True
        '
        'CBPWRAMP
        '
        Me.CBPWRAMP.AutoSize = True
        Me.CBPWRAMP.Checked = True
        Me.CBPWRAMP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBPWRAMP.Location = New System.Drawing.Point(6, 235)
        Me.CBPWRAMP.Margin = New System.Windows.Forms.Padding(1)
        Me.CBPWRAMP.Name = "CBPWRAMP"
        Me.CBPWRAMP.Size = New System.Drawing.Size(112, 17)
        Me.CBPWRAMP.TabIndex = 13
        Me.CBPWRAMP.Text = "Motor Amp/Power"
        Me.CBPWRAMP.UseVisualStyleBackColor = True
        '
        'CBPWRMAH
        '
        Me.CBPWRMAH.AutoSize = True
        Me.CBPWRMAH.Checked = True
        Me.CBPWRMAH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBPWRMAH.Location = New System.Drawing.Point(6, 270)
        Me.CBPWRMAH.Margin = New System.Windows.Forms.Padding(1)
        Me.CBPWRMAH.Name = "CBPWRMAH"
        Me.CBPWRMAH.Size = New System.Drawing.Size(77, 17)
        Me.CBPWRMAH.TabIndex = 15
        Me.CBPWRMAH.Text = "Motor mAh"
        Me.CBPWRMAH.UseVisualStyleBackColor = True
        '
        'CBVOSD
        '
        Me.CBVOSD.AutoSize = True
        Me.CBVOSD.Checked = True
        Me.CBVOSD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBVOSD.Location = New System.Drawing.Point(131, CharWidthW)
        Me.CBVOSD.Margin = New System.Windows.Forms.Padding(1)
        Me.CBVOSD.Name = "CBVOSD"
        Me.CBVOSD.Size = New System.Drawing.Size(70, 17)
        Me.CBVOSD.TabIndex = 17
        Me.CBVOSD.Text = "OSD Volt"
        Me.CBVOSD.UseVisualStyleBackColor = True
        '
        'CBVPWR
        '
        Me.CBVPWR.AutoSize = True
        Me.CBVPWR.Checked = True
        Me.CBVPWR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBVPWR.Location = New System.Drawing.Point(6, 287)
        Me.CBVPWR.Margin = New System.Windows.Forms.Padding(1)
        Me.CBVPWR.Name = "CBVPWR"
        Me.CBVPWR.Size = New System.Drawing.Size(74, 17)
        Me.CBVPWR.TabIndex = 16
        Me.CBVPWR.Text = "Motor Volt"
        Me.CBVPWR.UseVisualStyleBackColor = True
        '
        'CBCOMPASS
        '
        Me.CBCOMPASS.AutoSize = True
        Me.CBCOMPASS.Checked = True
        Me.CBCOMPASS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBCOMPASS.Location = New System.Drawing.Point(6, 114)
        Me.CBCOMPASS.Margin = New System.Windows.Forms.Padding(1)
        Me.CBCOMPASS.Name = "CBCOMPASS"
        Me.CBCOMPASS.Size = New System.Drawing.Size(69, 17)
        Me.CBCOMPASS.TabIndex = 6
        Me.CBCOMPASS.Text = "Compass"
        Me.CBCOMPASS.UseVisualStyleBackColor = True
        '
        'CBBACK
        '
        Me.CBBACK.AutoSize = True
        Me.CBBACK.Checked = True
        Me.CBBACK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBBACK.Location = New System.Drawing.Point(6, 61)
        Me.CBBACK.Margin = New System.Windows.Forms.Padding(1)
        Me.CBBACK.Name = "CBBACK"
        Me.CBBACK.Size = New System.Drawing.Size(92, 17)
        Me.CBBACK.TabIndex = 3
        Me.CBBACK.Text = "Back to home"
        Me.CBBACK.UseVisualStyleBackColor = True
        '
        'CBALT
        '
        Me.CBALT.AutoSize = True
        Me.CBALT.Checked = True
        Me.CBALT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALT.Location = New System.Drawing.Point(6, CharWidthW)
        Me.CBALT.Margin = New System.Windows.Forms.Padding(1)
        Me.CBALT.Name = "CBALT"
        Me.CBALT.Size = New System.Drawing.Size(107, 17)
        Me.CBALT.TabIndex = 0
        Me.CBALT.Text = "Altitude (numeric)"
        Me.CBALT.UseVisualStyleBackColor = True
        '
        'CBALTH
        '
        Me.CBALTH.AutoSize = True
        Me.CBALTH.Checked = True
        Me.CBALTH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBALTH.Location = New System.Drawing.Point(6, 27)
        Me.CBALTH.Margin = New System.Windows.Forms.Padding(1)
        Me.CBALTH.Name = "CBALTH"
        Me.CBALTH.Size = New System.Drawing.Size(105, 17)
        Me.CBALTH.TabIndex = 1
        Me.CBALTH.Text = "Altitude (Framed)"
        Me.CBALTH.UseVisualStyleBackColor = True
        '
        'CBDIST
        '
        Me.CBDIST.AutoSize = True
        Me.CBDIST.Checked = True
        Me.CBDIST.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDIST.Location = New System.Drawing.Point(6, 149)
        Me.CBDIST.Margin = New System.Windows.Forms.Padding(1)
        Me.CBDIST.Name = "CBDIST"
        Me.CBDIST.Size = New System.Drawing.Size(68, 17)
        Me.CBDIST.TabIndex = 8
        Me.CBDIST.Text = "Distance"
        Me.CBDIST.UseVisualStyleBackColor = True
        '
        'XYBUDDY
        '
        Me.XYBUDDY.Attr0 = "Move on radar"
        Me.XYBUDDY.Attr1 = ""
        Me.XYBUDDY.Attr10 = Nothing
        Me.XYBUDDY.Attr11 = Nothing
        Me.XYBUDDY.Attr2 = ""
        Me.XYBUDDY.Attr3 = ""
        Me.XYBUDDY.Attr4 = ""
        Me.XYBUDDY.Attr5 = Nothing
        Me.XYBUDDY.Attr6 = Nothing
        Me.XYBUDDY.Attr7 = Nothing
        Me.XYBUDDY.Attr8 = "Hide min"
        Me.XYBUDDY.Attr9 = Nothing
        Me.XYBUDDY.AutoSize = True
        Me.XYBUDDY.Aux1 = 0
        Me.XYBUDDY.Aux2 = 0
        Me.XYBUDDY.BackColor = System.Drawing.Color.Transparent
        Me.XYBUDDY.centerXmask = 0
        Me.XYBUDDY.centerYmask = 0
        Me.XYBUDDY.Enabled = False
        Me.XYBUDDY.Font = New System.Drawing.Font("Courier New", 18.75!, System.Drawing.FontStyle.Bold)
        Me.XYBUDDY.List1 = Nothing
        Me.XYBUDDY.List1Idx = 0
        Me.XYBUDDY.List2 = Nothing
        Me.XYBUDDY.List2Idx = 0
        Me.XYBUDDY.Location = New System.Drawing.Point(96, 71)
        Me.XYBUDDY.Margin = New System.Windows.Forms.Padding(11, 9, 11, 9)
        Me.XYBUDDY.MaximumSize = New System.Drawing.Size(60, 40)
        Me.XYBUDDY.MinimumSize = New System.Drawing.Size(60, 40)
        Me.XYBUDDY.Name = "XYBUDDY"
        Me.XYBUDDY.Outline = "B+115/1500"
        Me.XYBUDDY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XYBUDDY.Selected = False
        Me.XYBUDDY.Size = New System.Drawing.Size(60, 40)
        Me.XYBUDDY.TabIndex = 63
        Me.XYBUDDY.Tag = "50"
        Me.XYBUDDY.Text = "Closest buddy dist/alt"
        Me.XYBUDDY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.XYBUDDY.Vertical = False
        Me.XYBUDDY.Visible = False
        Me.XYBUDDY.WidthInChars = 0
        Me.XYBUDDY.WidthInPixels = 0
        Me.XYBUDDY.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYMONIT
        '
        Me.XYMONIT.Attr0 = "Throt"
        Me.XYMONIT.Attr1 = "Aux2"
        Me.XYMONIT.Attr10 = Nothing
        Me.XYMONIT.Attr11 = Nothing
        Me.XYMONIT.Attr2 = "Aux3"
        Me.XYMONIT.Attr3 = "Aux4"
        Me.XYMONIT.Attr4 = "Aux5"
        Me.XYMONIT.Attr5 = Nothing
        Me.XYMONIT.Attr6 = Nothing
        Me.XYMONIT.Attr7 = Nothing
        Me.XYMONIT.Attr8 = "Hide min"
        Me.XYMONIT.Attr9 = Nothing
        Me.XYMONIT.AutoSize = True
        Me.XYMONIT.Aux1 = 0
        Me.XYMONIT.Aux2 = 0
        Me.XYMONIT.BackColor = System.Drawing.Color.Transparent
        Me.XYMONIT.centerXmask = 0
        Me.XYMONIT.centerYmask = 0
        Me.XYMONIT.Enabled = False
        Me.XYMONIT.Font = New System.Drawing.Font("Courier New", 18.75!, System.Drawing.FontStyle.Bold)
        Me.XYMONIT.List1 = Nothing
        Me.XYMONIT.List1Idx = 0
        Me.XYMONIT.List2 = Nothing
        Me.XYMONIT.List2Idx = 0
        Me.XYMONIT.Location = New System.Drawing.Point(479, 394)
        Me.XYMONIT.Margin = New System.Windows.Forms.Padding(11, 9, 11, 9)
        Me.XYMONIT.MaximumSize = New System.Drawing.Size(90, 120)
        Me.XYMONIT.MinimumSize = New System.Drawing.Size(90, 20)
        Me.XYMONIT.Name = "XYMONIT"
        Me.XYMONIT.Outline = "THR ^/FLA 1500/BR ^/LG ^/AX1 ----/CH1 ----"
        Me.XYMONIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XYMONIT.Selected = False
        Me.XYMONIT.Size = New System.Drawing.Size(90, 100)
        Me.XYMONIT.TabIndex = 62
        Me.XYMONIT.Tag = "66"
        Me.XYMONIT.Text = "RC monitor"
        Me.XYMONIT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.XYMONIT.Vertical = False
        Me.XYMONIT.Visible = False
        Me.XYMONIT.WidthInChars = 0
        Me.XYMONIT.WidthInPixels = 0
        Me.XYMONIT.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYUSERA2
        '
        Me.XYUSERA2.Attr0 = ""
        Me.XYUSERA2.Attr1 = ""
        Me.XYUSERA2.Attr10 = Nothing
        Me.XYUSERA2.Attr11 = Nothing
        Me.XYUSERA2.Attr2 = Nothing
        Me.XYUSERA2.Attr3 = Nothing
        Me.XYUSERA2.Attr4 = Nothing
        Me.XYUSERA2.Attr5 = Nothing
        Me.XYUSERA2.Attr6 = "Black background"
        Me.XYUSERA2.Attr7 = "Inverted"
        Me.XYUSERA2.Attr8 = "Hide min"
        Me.XYUSERA2.Attr9 = "Small font"
        Me.XYUSERA2.AutoSize = True
        Me.XYUSERA2.Aux1 = 0
        Me.XYUSERA2.Aux2 = 2
        Me.XYUSERA2.BackColor = System.Drawing.Color.Transparent
        Me.XYUSERA2.centerXmask = 0
        Me.XYUSERA2.centerYmask = 0
        Me.XYUSERA2.Enabled = False
        Me.XYUSERA2.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYUSERA2.List1 = Nothing
        Me.XYUSERA2.List1Idx = 0
        Me.XYUSERA2.List2 = Nothing
        Me.XYUSERA2.List2Idx = 0
        Me.XYUSERA2.Location = New System.Drawing.Point(1, 377)
        Me.XYUSERA2.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYUSERA2.MaximumSize = New System.Drawing.Size(120, 28)
        Me.XYUSERA2.MinimumSize = New System.Drawing.Size(96, 20)
        Me.XYUSERA2.Name = "XYUSERA2"
        Me.XYUSERA2.Outline = "14500abc"
        Me.XYUSERA2.Selected = False
        Me.XYUSERA2.Size = New System.Drawing.Size(120, 28)
        Me.XYUSERA2.TabIndex = 61
        Me.XYUSERA2.Tag = "64"
        Me.XYUSERA2.Text = "User AI 2 input"
        Me.XYUSERA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYUSERA2.Vertical = False
        Me.XYUSERA2.WidthInChars = 0
        Me.XYUSERA2.WidthInPixels = 0
        Me.XYUSERA2.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYTEMP
        '
        Me.XYTEMP.Attr0 = "External"
        Me.XYTEMP.Attr1 = "Always Celsius"
        Me.XYTEMP.Attr10 = Nothing
        Me.XYTEMP.Attr11 = Nothing
        Me.XYTEMP.Attr2 = Nothing
        Me.XYTEMP.Attr3 = Nothing
        Me.XYTEMP.Attr4 = Nothing
        Me.XYTEMP.Attr5 = Nothing
        Me.XYTEMP.Attr6 = "Black background"
        Me.XYTEMP.Attr7 = "Inverted"
        Me.XYTEMP.Attr8 = "Hide min"
        Me.XYTEMP.Attr9 = "Small font"
        Me.XYTEMP.AutoSize = True
        Me.XYTEMP.Aux1 = 0
        Me.XYTEMP.Aux2 = 2
        Me.XYTEMP.BackColor = System.Drawing.Color.Transparent
        Me.XYTEMP.centerXmask = 0
        Me.XYTEMP.centerYmask = 0
        Me.XYTEMP.Enabled = False
        Me.XYTEMP.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYTEMP.List1 = Nothing
        Me.XYTEMP.List1Idx = 0
        Me.XYTEMP.List2 = Nothing
        Me.XYTEMP.List2Idx = 0
        Me.XYTEMP.Location = New System.Drawing.Point(-1, 347)
        Me.XYTEMP.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYTEMP.MaximumSize = New System.Drawing.Size(60, 28)
        Me.XYTEMP.MinimumSize = New System.Drawing.Size(48, 20)
        Me.XYTEMP.Name = "XYTEMP"
        Me.XYTEMP.Outline = "21°C"
        Me.XYTEMP.Selected = False
        Me.XYTEMP.Size = New System.Drawing.Size(60, 28)
        Me.XYTEMP.TabIndex = 60
        Me.XYTEMP.Tag = "62"
        Me.XYTEMP.Text = "Temp"
        Me.XYTEMP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYTEMP.Vertical = False
        Me.XYTEMP.WidthInChars = 0
        Me.XYTEMP.WidthInPixels = 0
        Me.XYTEMP.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYWAYP
        '
        Me.XYWAYP.Attr0 = Nothing
        Me.XYWAYP.Attr1 = Nothing
        Me.XYWAYP.Attr10 = Nothing
        Me.XYWAYP.Attr11 = Nothing
        Me.XYWAYP.Attr2 = Nothing
        Me.XYWAYP.Attr3 = Nothing
        Me.XYWAYP.Attr4 = Nothing
        Me.XYWAYP.Attr5 = Nothing
        Me.XYWAYP.Attr6 = "Black background"
        Me.XYWAYP.Attr7 = "Inverted"
        Me.XYWAYP.Attr8 = "Hide min"
        Me.XYWAYP.Attr9 = "Small font"
        Me.XYWAYP.AutoSize = True
        Me.XYWAYP.Aux1 = 0
        Me.XYWAYP.Aux2 = 2
        Me.XYWAYP.BackColor = System.Drawing.Color.Transparent
        Me.XYWAYP.centerXmask = 0
        Me.XYWAYP.centerYmask = 0
        Me.XYWAYP.Enabled = False
        Me.XYWAYP.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYWAYP.List1 = Nothing
        Me.XYWAYP.List1Idx = 0
        Me.XYWAYP.List2 = Nothing
        Me.XYWAYP.List2Idx = 0
        Me.XYWAYP.Location = New System.Drawing.Point(0, 56)
        Me.XYWAYP.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYWAYP.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYWAYP.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYWAYP.Name = "XYWAYP"
        Me.XYWAYP.Outline = "^WP 9"
        Me.XYWAYP.Selected = False
        Me.XYWAYP.Size = New System.Drawing.Size(86, 28)
        Me.XYWAYP.TabIndex = 41
        Me.XYWAYP.Tag = "32"
        Me.XYWAYP.Text = "Navigation mode"
        Me.XYWAYP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYWAYP.Vertical = False
        Me.XYWAYP.WidthInChars = 6
        Me.XYWAYP.WidthInPixels = 0
        Me.XYWAYP.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYVARIOG
        '
        Me.XYVARIOG.Attr0 = ""
        Me.XYVARIOG.Attr1 = ""
        Me.XYVARIOG.Attr10 = Nothing
        Me.XYVARIOG.Attr11 = Nothing
        Me.XYVARIOG.Attr2 = Nothing
        Me.XYVARIOG.Attr3 = Nothing
        Me.XYVARIOG.Attr4 = Nothing
        Me.XYVARIOG.Attr5 = Nothing
        Me.XYVARIOG.Attr6 = Nothing
        Me.XYVARIOG.Attr7 = "Center vertically"
        Me.XYVARIOG.Attr8 = "Hide min"
        Me.XYVARIOG.Attr9 = ""
        Me.XYVARIOG.AutoSize = True
        Me.XYVARIOG.Aux1 = 0
        Me.XYVARIOG.Aux2 = 2
        Me.XYVARIOG.BackColor = System.Drawing.Color.Transparent
        Me.XYVARIOG.centerXmask = 0
        Me.XYVARIOG.centerYmask = 2
        Me.XYVARIOG.Enabled = False
        Me.XYVARIOG.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYVARIOG.List1 = Nothing
        Me.XYVARIOG.List1Idx = 0
        Me.XYVARIOG.List2 = Nothing
        Me.XYVARIOG.List2Idx = 0
        Me.XYVARIOG.Location = New System.Drawing.Point(465, 155)
        Me.XYVARIOG.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYVARIOG.MaximumSize = New System.Drawing.Size(16, 215)
        Me.XYVARIOG.MinimumSize = New System.Drawing.Size(16, 215)
        Me.XYVARIOG.Name = "XYVARIOG"
        Me.XYVARIOG.Outline = "   >"
        Me.XYVARIOG.Selected = False
        Me.XYVARIOG.Size = New System.Drawing.Size(16, 215)
        Me.XYVARIOG.TabIndex = 59
        Me.XYVARIOG.Tag = "52"
        Me.XYVARIOG.Text = "Vario"
        Me.XYVARIOG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYVARIOG.Vertical = True
        Me.XYVARIOG.WidthInChars = 0
        Me.XYVARIOG.WidthInPixels = 0
        Me.XYVARIOG.xyAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XYPWRSTATE
        '
        Me.XYPWRSTATE.Attr0 = "Only empty"
        Me.XYPWRSTATE.Attr1 = "Capacity"
        Me.XYPWRSTATE.Attr10 = Nothing
        Me.XYPWRSTATE.Attr11 = Nothing
        Me.XYPWRSTATE.Attr2 = Nothing
        Me.XYPWRSTATE.Attr3 = Nothing
        Me.XYPWRSTATE.Attr4 = Nothing
        Me.XYPWRSTATE.Attr5 = Nothing
        Me.XYPWRSTATE.Attr6 = Nothing
        Me.XYPWRSTATE.Attr7 = Nothing
        Me.XYPWRSTATE.Attr8 = "Hide min"
        Me.XYPWRSTATE.Attr9 = ""
        Me.XYPWRSTATE.AutoSize = True
        Me.XYPWRSTATE.Aux1 = 0
        Me.XYPWRSTATE.Aux2 = 2
        Me.XYPWRSTATE.BackColor = System.Drawing.Color.Transparent
        Me.XYPWRSTATE.centerXmask = 0
        Me.XYPWRSTATE.centerYmask = 0
        Me.XYPWRSTATE.Enabled = False
        Me.XYPWRSTATE.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYPWRSTATE.List1 = Nothing
        Me.XYPWRSTATE.List1Idx = 0
        Me.XYPWRSTATE.List2 = Nothing
        Me.XYPWRSTATE.List2Idx = 0
        Me.XYPWRSTATE.Location = New System.Drawing.Point(532, 83)
        Me.XYPWRSTATE.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYPWRSTATE.MaximumSize = New System.Drawing.Size(46, 28)
        Me.XYPWRSTATE.MinimumSize = New System.Drawing.Size(46, 28)
        Me.XYPWRSTATE.Name = "XYPWRSTATE"
        Me.XYPWRSTATE.Outline = "[x]"
        Me.XYPWRSTATE.Selected = False
        Me.XYPWRSTATE.Size = New System.Drawing.Size(46, 28)
        Me.XYPWRSTATE.TabIndex = 58
        Me.XYPWRSTATE.Tag = "54"
        Me.XYPWRSTATE.Text = "PWR bat. state"
        Me.XYPWRSTATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYPWRSTATE.Vertical = False
        Me.XYPWRSTATE.WidthInChars = 0
        Me.XYPWRSTATE.WidthInPixels = 0
        Me.XYPWRSTATE.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYROLL
        '
        Me.XYROLL.Attr0 = ""
        Me.XYROLL.Attr1 = Nothing
        Me.XYROLL.Attr10 = Nothing
        Me.XYROLL.Attr11 = Nothing
        Me.XYROLL.Attr2 = Nothing
        Me.XYROLL.Attr3 = Nothing
        Me.XYROLL.Attr4 = Nothing
        Me.XYROLL.Attr5 = Nothing
        Me.XYROLL.Attr6 = "Black background"
        Me.XYROLL.Attr7 = "Inverted"
        Me.XYROLL.Attr8 = "Hide min"
        Me.XYROLL.Attr9 = "Small font"
        Me.XYROLL.AutoSize = True
        Me.XYROLL.Aux1 = 0
        Me.XYROLL.Aux2 = 2
        Me.XYROLL.BackColor = System.Drawing.Color.Transparent
        Me.XYROLL.centerXmask = 0
        Me.XYROLL.centerYmask = 0
        Me.XYROLL.Enabled = False
        Me.XYROLL.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYROLL.List1 = Nothing
        Me.XYROLL.List1Idx = 0
        Me.XYROLL.List2 = Nothing
        Me.XYROLL.List2Idx = 0
        Me.XYROLL.Location = New System.Drawing.Point(16, 135)
        Me.XYROLL.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYROLL.MaximumSize = New System.Drawing.Size(70, 28)
        Me.XYROLL.MinimumSize = New System.Drawing.Size(56, 20)
        Me.XYROLL.Name = "XYROLL"
        Me.XYROLL.Outline = "-12R"
        Me.XYROLL.Selected = False
        Me.XYROLL.Size = New System.Drawing.Size(70, 28)
        Me.XYROLL.TabIndex = 56
        Me.XYROLL.Tag = "34"
        Me.XYROLL.Text = "Roll"
        Me.XYROLL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYROLL.Vertical = False
        Me.XYROLL.WidthInChars = 0
        Me.XYROLL.WidthInPixels = 0
        Me.XYROLL.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYDIST
        '
        Me.XYDIST.Attr0 = "LOS (2s/6s)"
        Me.XYDIST.Attr1 = Nothing
        Me.XYDIST.Attr10 = Nothing
        Me.XYDIST.Attr11 = Nothing
        Me.XYDIST.Attr2 = Nothing
        Me.XYDIST.Attr3 = Nothing
        Me.XYDIST.Attr4 = Nothing
        Me.XYDIST.Attr5 = Nothing
        Me.XYDIST.Attr6 = "Black background"
        Me.XYDIST.Attr7 = "Inverted"
        Me.XYDIST.Attr8 = "Hide min"
        Me.XYDIST.Attr9 = "Small font"
        Me.XYDIST.Aux1 = 0
        Me.XYDIST.Aux2 = 2
        Me.XYDIST.BackColor = System.Drawing.Color.Transparent
        Me.XYDIST.centerXmask = 0
        Me.XYDIST.centerYmask = 0
        Me.XYDIST.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.XYDIST.Enabled = False
        Me.XYDIST.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYDIST.List1 = Nothing
        Me.XYDIST.List1Idx = 0
        Me.XYDIST.List2 = Nothing
        Me.XYDIST.List2Idx = 0
        Me.XYDIST.Location = New System.Drawing.Point(0, -1)
        Me.XYDIST.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYDIST.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYDIST.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYDIST.Name = "XYDIST"
        Me.XYDIST.Outline = "¶1500m"
        Me.XYDIST.Selected = False
        Me.XYDIST.Size = New System.Drawing.Size(86, 28)
        Me.XYDIST.TabIndex = 40
        Me.XYDIST.Tag = "8"
        Me.XYDIST.Text = "Distance"
        Me.XYDIST.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYDIST.Vertical = False
        Me.XYDIST.WidthInChars = 6
        Me.XYDIST.WidthInPixels = 0
        Me.XYDIST.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYDATETIME
        '
        Me.XYDATETIME.Attr0 = "Hide on air"
        Me.XYDATETIME.Attr1 = Nothing
        Me.XYDATETIME.Attr10 = Nothing
        Me.XYDATETIME.Attr11 = Nothing
        Me.XYDATETIME.Attr2 = Nothing
        Me.XYDATETIME.Attr3 = Nothing
        Me.XYDATETIME.Attr4 = Nothing
        Me.XYDATETIME.Attr5 = Nothing
        Me.XYDATETIME.Attr6 = "Black background"
        Me.XYDATETIME.Attr7 = "Inverted"
        Me.XYDATETIME.Attr8 = "Hide min"
        Me.XYDATETIME.Attr9 = "Small font"
        Me.XYDATETIME.AutoSize = True
        Me.XYDATETIME.Aux1 = 0
        Me.XYDATETIME.Aux2 = 2
        Me.XYDATETIME.BackColor = System.Drawing.Color.Transparent
        Me.XYDATETIME.centerXmask = 0
        Me.XYDATETIME.centerYmask = 0
        Me.XYDATETIME.Enabled = False
        Me.XYDATETIME.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYDATETIME.List1 = Nothing
        Me.XYDATETIME.List1Idx = 0
        Me.XYDATETIME.List2 = Nothing
        Me.XYDATETIME.List2Idx = 0
        Me.XYDATETIME.Location = New System.Drawing.Point(0, 415)
        Me.XYDATETIME.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYDATETIME.MaximumSize = New System.Drawing.Size(112, 28)
        Me.XYDATETIME.MinimumSize = New System.Drawing.Size(91, 20)
        Me.XYDATETIME.Name = "XYDATETIME"
        Me.XYDATETIME.Outline = "12:25:59"
        Me.XYDATETIME.Selected = False
        Me.XYDATETIME.Size = New System.Drawing.Size(112, 28)
        Me.XYDATETIME.TabIndex = 55
        Me.XYDATETIME.Tag = "28"
        Me.XYDATETIME.Text = "Date and time"
        Me.XYDATETIME.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYDATETIME.Vertical = False
        Me.XYDATETIME.WidthInChars = 8
        Me.XYDATETIME.WidthInPixels = 0
        Me.XYDATETIME.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYAUX1
        '
        Me.XYAUX1.Attr0 = "Once a minute"
        Me.XYAUX1.Attr1 = Nothing
        Me.XYAUX1.Attr10 = Nothing
        Me.XYAUX1.Attr11 = Nothing
        Me.XYAUX1.Attr2 = Nothing
        Me.XYAUX1.Attr3 = Nothing
        Me.XYAUX1.Attr4 = Nothing
        Me.XYAUX1.Attr5 = Nothing
        Me.XYAUX1.Attr6 = Nothing
        Me.XYAUX1.Attr7 = "Inverted"
        Me.XYAUX1.Attr8 = "Hide min"
        Me.XYAUX1.Attr9 = "Small font"
        Me.XYAUX1.AutoSize = True
        Me.XYAUX1.Aux1 = 0
        Me.XYAUX1.Aux2 = 2
        Me.XYAUX1.BackColor = System.Drawing.Color.Transparent
        Me.XYAUX1.centerXmask = 0
        Me.XYAUX1.centerYmask = 0
        Me.XYAUX1.Enabled = False
        Me.XYAUX1.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYAUX1.List1 = Nothing
        Me.XYAUX1.List1Idx = 0
        Me.XYAUX1.List2 = Nothing
        Me.XYAUX1.List2Idx = 0
        Me.XYAUX1.Location = New System.Drawing.Point(189, 56)
        Me.XYAUX1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYAUX1.MaximumSize = New System.Drawing.Size(280, 28)
        Me.XYAUX1.MinimumSize = New System.Drawing.Size(222, 20)
        Me.XYAUX1.Name = "XYAUX1"
        Me.XYAUX1.Outline = "GARBEMEX       2g!"
        Me.XYAUX1.Selected = False
        Me.XYAUX1.Size = New System.Drawing.Size(280, 28)
        Me.XYAUX1.TabIndex = 54
        Me.XYAUX1.Tag = "58"
        Me.XYAUX1.Text = "Callsign & Aux info"
        Me.XYAUX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYAUX1.Vertical = False
        Me.XYAUX1.WidthInChars = 20
        Me.XYAUX1.WidthInPixels = 0
        Me.XYAUX1.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYAUX2
        '
        Me.XYAUX2.Attr0 = "Track stat."
        Me.XYAUX2.Attr1 = "mAh/km stat."
        Me.XYAUX2.Attr10 = Nothing
        Me.XYAUX2.Attr11 = Nothing
        Me.XYAUX2.Attr2 = Nothing
        Me.XYAUX2.Attr3 = Nothing
        Me.XYAUX2.Attr4 = Nothing
        Me.XYAUX2.Attr5 = Nothing
        Me.XYAUX2.Attr6 = "Black background"
        Me.XYAUX2.Attr7 = "Inverted"
        Me.XYAUX2.Attr8 = "Hide min"
        Me.XYAUX2.Attr9 = "Small font"
        Me.XYAUX2.AutoSize = True
        Me.XYAUX2.Aux1 = 0
        Me.XYAUX2.Aux2 = 2
        Me.XYAUX2.BackColor = System.Drawing.Color.Transparent
        Me.XYAUX2.centerXmask = 0
        Me.XYAUX2.centerYmask = 0
        Me.XYAUX2.Enabled = False
        Me.XYAUX2.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYAUX2.List1 = ""
        Me.XYAUX2.List1Idx = 0
        Me.XYAUX2.List2 = "A2;L1;1;No efficiency;2;mAh/km;3;Wh/km;"
        Me.XYAUX2.List2Idx = 0
        Me.XYAUX2.Location = New System.Drawing.Point(-1, 442)
        Me.XYAUX2.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYAUX2.MaximumSize = New System.Drawing.Size(400, 28)
        Me.XYAUX2.MinimumSize = New System.Drawing.Size(340, 20)
        Me.XYAUX2.Name = "XYAUX2"
        Me.XYAUX2.Outline = "12.5\25km  128\215mAh\km"
        Me.XYAUX2.Selected = False
        Me.XYAUX2.Size = New System.Drawing.Size(400, 28)
        Me.XYAUX2.TabIndex = 53
        Me.XYAUX2.Tag = "60"
        Me.XYAUX2.Text = "Flight stat (Aux2)"
        Me.XYAUX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYAUX2.Vertical = False
        Me.XYAUX2.WidthInChars = 35
        Me.XYAUX2.WidthInPixels = 0
        Me.XYAUX2.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYSPEEDH
        '
        Me.XYSPEEDH.Attr0 = "Airspeed"
        Me.XYSPEEDH.Attr1 = Nothing
        Me.XYSPEEDH.Attr10 = Nothing
        Me.XYSPEEDH.Attr11 = Nothing
        Me.XYSPEEDH.Attr2 = Nothing
        Me.XYSPEEDH.Attr3 = Nothing
        Me.XYSPEEDH.Attr4 = Nothing
        Me.XYSPEEDH.Attr5 = Nothing
        Me.XYSPEEDH.Attr6 = Nothing
        Me.XYSPEEDH.Attr7 = "Center vertically"
        Me.XYSPEEDH.Attr8 = "Hide min"
        Me.XYSPEEDH.Attr9 = "Small font"
        Me.XYSPEEDH.AutoSize = True
        Me.XYSPEEDH.Aux1 = 0
        Me.XYSPEEDH.Aux2 = 2
        Me.XYSPEEDH.BackColor = System.Drawing.Color.Transparent
        Me.XYSPEEDH.centerXmask = 0
        Me.XYSPEEDH.centerYmask = 2
        Me.XYSPEEDH.Enabled = False
        Me.XYSPEEDH.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYSPEEDH.List1 = Nothing
        Me.XYSPEEDH.List1Idx = 0
        Me.XYSPEEDH.List2 = Nothing
        Me.XYSPEEDH.List2Idx = 0
        Me.XYSPEEDH.Location = New System.Drawing.Point(0, 248)
        Me.XYSPEEDH.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYSPEEDH.MaximumSize = New System.Drawing.Size(72, 28)
        Me.XYSPEEDH.MinimumSize = New System.Drawing.Size(71, 20)
        Me.XYSPEEDH.Name = "XYSPEEDH"
        Me.XYSPEEDH.Outline = "[  35>"
        Me.XYSPEEDH.Selected = False
        Me.XYSPEEDH.Size = New System.Drawing.Size(72, 28)
        Me.XYSPEEDH.TabIndex = 52
        Me.XYSPEEDH.Tag = "2"
        Me.XYSPEEDH.Text = "Speed"
        Me.XYSPEEDH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYSPEEDH.Vertical = False
        Me.XYSPEEDH.WidthInChars = 0
        Me.XYSPEEDH.WidthInPixels = 0
        Me.XYSPEEDH.xyAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XYALTH
        '
        Me.XYALTH.Attr0 = ""
        Me.XYALTH.Attr1 = Nothing
        Me.XYALTH.Attr10 = Nothing
        Me.XYALTH.Attr11 = Nothing
        Me.XYALTH.Attr2 = Nothing
        Me.XYALTH.Attr3 = Nothing
        Me.XYALTH.Attr4 = Nothing
        Me.XYALTH.Attr5 = Nothing
        Me.XYALTH.Attr6 = Nothing
        Me.XYALTH.Attr7 = "Center vertically"
        Me.XYALTH.Attr8 = "Hide min"
        Me.XYALTH.Attr9 = "Small font"
        Me.XYALTH.AutoSize = True
        Me.XYALTH.Aux1 = 0
        Me.XYALTH.Aux2 = 2
        Me.XYALTH.BackColor = System.Drawing.Color.Transparent
        Me.XYALTH.centerXmask = 0
        Me.XYALTH.centerYmask = 2
        Me.XYALTH.Enabled = False
        Me.XYALTH.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYALTH.List1 = Nothing
        Me.XYALTH.List1Idx = 0
        Me.XYALTH.List2 = Nothing
        Me.XYALTH.List2Idx = 0
        Me.XYALTH.Location = New System.Drawing.Point(503, 273)
        Me.XYALTH.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYALTH.MaximumSize = New System.Drawing.Size(72, 28)
        Me.XYALTH.MinimumSize = New System.Drawing.Size(71, 20)
        Me.XYALTH.Name = "XYALTH"
        Me.XYALTH.Outline = "< 815]"
        Me.XYALTH.Selected = False
        Me.XYALTH.Size = New System.Drawing.Size(71, 28)
        Me.XYALTH.TabIndex = 51
        Me.XYALTH.Tag = "4"
        Me.XYALTH.Text = "Altitude"
        Me.XYALTH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYALTH.Vertical = False
        Me.XYALTH.WidthInChars = 0
        Me.XYALTH.WidthInPixels = 0
        Me.XYALTH.xyAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XYPITCH
        '
        Me.XYPITCH.Attr0 = ""
        Me.XYPITCH.Attr1 = Nothing
        Me.XYPITCH.Attr10 = Nothing
        Me.XYPITCH.Attr11 = Nothing
        Me.XYPITCH.Attr2 = Nothing
        Me.XYPITCH.Attr3 = Nothing
        Me.XYPITCH.Attr4 = Nothing
        Me.XYPITCH.Attr5 = Nothing
        Me.XYPITCH.Attr6 = "Black background"
        Me.XYPITCH.Attr7 = "Inverted"
        Me.XYPITCH.Attr8 = "Hide min"
        Me.XYPITCH.Attr9 = "Small font"
        Me.XYPITCH.AutoSize = True
        Me.XYPITCH.Aux1 = 0
        Me.XYPITCH.Aux2 = 2
        Me.XYPITCH.BackColor = System.Drawing.Color.Transparent
        Me.XYPITCH.centerXmask = 0
        Me.XYPITCH.centerYmask = 0
        Me.XYPITCH.Enabled = False
        Me.XYPITCH.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYPITCH.List1 = Nothing
        Me.XYPITCH.List1Idx = 0
        Me.XYPITCH.List2 = Nothing
        Me.XYPITCH.List2Idx = 0
        Me.XYPITCH.Location = New System.Drawing.Point(483, 135)
        Me.XYPITCH.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYPITCH.MaximumSize = New System.Drawing.Size(70, 28)
        Me.XYPITCH.MinimumSize = New System.Drawing.Size(56, 20)
        Me.XYPITCH.Name = "XYPITCH"
        Me.XYPITCH.Outline = "+10P"
        Me.XYPITCH.Selected = False
        Me.XYPITCH.Size = New System.Drawing.Size(70, 28)
        Me.XYPITCH.TabIndex = 50
        Me.XYPITCH.Tag = "36"
        Me.XYPITCH.Text = "Pitch"
        Me.XYPITCH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYPITCH.Vertical = False
        Me.XYPITCH.WidthInChars = 0
        Me.XYPITCH.WidthInPixels = 0
        Me.XYPITCH.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYRSSI
        '
        Me.XYRSSI.Attr0 = "Antenna"
        Me.XYRSSI.Attr1 = "Numeric"
        Me.XYRSSI.Attr10 = Nothing
        Me.XYRSSI.Attr11 = Nothing
        Me.XYRSSI.Attr2 = "Diversity input"
        Me.XYRSSI.Attr3 = ""
        Me.XYRSSI.Attr4 = Nothing
        Me.XYRSSI.Attr5 = Nothing
        Me.XYRSSI.Attr6 = "Black background"
        Me.XYRSSI.Attr7 = "Inverted"
        Me.XYRSSI.Attr8 = "Hide min"
        Me.XYRSSI.Attr9 = "Small font"
        Me.XYRSSI.AutoSize = True
        Me.XYRSSI.Aux1 = 0
        Me.XYRSSI.Aux2 = 2
        Me.XYRSSI.BackColor = System.Drawing.Color.Transparent
        Me.XYRSSI.centerXmask = 0
        Me.XYRSSI.centerYmask = 0
        Me.XYRSSI.Enabled = False
        Me.XYRSSI.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYRSSI.List1 = Nothing
        Me.XYRSSI.List1Idx = 0
        Me.XYRSSI.List2 = Nothing
        Me.XYRSSI.List2Idx = 0
        Me.XYRSSI.Location = New System.Drawing.Point(0, 97)
        Me.XYRSSI.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYRSSI.MaximumSize = New System.Drawing.Size(70, 28)
        Me.XYRSSI.MinimumSize = New System.Drawing.Size(70, 28)
        Me.XYRSSI.Name = "XYRSSI"
        Me.XYRSSI.Outline = "Y 99"
        Me.XYRSSI.Selected = False
        Me.XYRSSI.Size = New System.Drawing.Size(70, 28)
        Me.XYRSSI.TabIndex = 48
        Me.XYRSSI.Tag = "56"
        Me.XYRSSI.Text = "RSSI"
        Me.XYRSSI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYRSSI.Vertical = False
        Me.XYRSSI.WidthInChars = 0
        Me.XYRSSI.WidthInPixels = 0
        Me.XYRSSI.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYSAT
        '
        Me.XYSAT.Attr0 = "HDOP"
        Me.XYSAT.Attr1 = Nothing
        Me.XYSAT.Attr10 = Nothing
        Me.XYSAT.Attr11 = Nothing
        Me.XYSAT.Attr2 = Nothing
        Me.XYSAT.Attr3 = Nothing
        Me.XYSAT.Attr4 = Nothing
        Me.XYSAT.Attr5 = Nothing
        Me.XYSAT.Attr6 = "Black background"
        Me.XYSAT.Attr7 = "Inverted"
        Me.XYSAT.Attr8 = "Hide min"
        Me.XYSAT.Attr9 = "Small font"
        Me.XYSAT.AutoSize = True
        Me.XYSAT.Aux1 = 0
        Me.XYSAT.Aux2 = 2
        Me.XYSAT.BackColor = System.Drawing.Color.Transparent
        Me.XYSAT.centerXmask = 0
        Me.XYSAT.centerYmask = 0
        Me.XYSAT.Enabled = False
        Me.XYSAT.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYSAT.List1 = Nothing
        Me.XYSAT.List1Idx = 0
        Me.XYSAT.List2 = Nothing
        Me.XYSAT.List2Idx = 0
        Me.XYSAT.Location = New System.Drawing.Point(-1, 471)
        Me.XYSAT.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYSAT.MaximumSize = New System.Drawing.Size(70, 28)
        Me.XYSAT.MinimumSize = New System.Drawing.Size(56, 20)
        Me.XYSAT.Name = "XYSAT"
        Me.XYSAT.Outline = "Q12"
        Me.XYSAT.Selected = False
        Me.XYSAT.Size = New System.Drawing.Size(70, 28)
        Me.XYSAT.TabIndex = 47
        Me.XYSAT.Tag = "26"
        Me.XYSAT.Text = "Satellite"
        Me.XYSAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYSAT.Vertical = False
        Me.XYSAT.WidthInChars = 3
        Me.XYSAT.WidthInPixels = 0
        Me.XYSAT.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYGPSLAT
        '
        Me.XYGPSLAT.Attr0 = Nothing
        Me.XYGPSLAT.Attr1 = Nothing
        Me.XYGPSLAT.Attr10 = Nothing
        Me.XYGPSLAT.Attr11 = Nothing
        Me.XYGPSLAT.Attr2 = Nothing
        Me.XYGPSLAT.Attr3 = Nothing
        Me.XYGPSLAT.Attr4 = Nothing
        Me.XYGPSLAT.Attr5 = Nothing
        Me.XYGPSLAT.Attr6 = "Black background"
        Me.XYGPSLAT.Attr7 = "Inverted"
        Me.XYGPSLAT.Attr8 = "Hide min"
        Me.XYGPSLAT.Attr9 = "Small font"
        Me.XYGPSLAT.AutoSize = True
        Me.XYGPSLAT.Aux1 = 0
        Me.XYGPSLAT.Aux2 = 2
        Me.XYGPSLAT.BackColor = System.Drawing.Color.Transparent
        Me.XYGPSLAT.centerXmask = 0
        Me.XYGPSLAT.centerYmask = 0
        Me.XYGPSLAT.Enabled = False
        Me.XYGPSLAT.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYGPSLAT.List1 = Nothing
        Me.XYGPSLAT.List1Idx = 0
        Me.XYGPSLAT.List2 = Nothing
        Me.XYGPSLAT.List2Idx = 0
        Me.XYGPSLAT.Location = New System.Drawing.Point(72, 471)
        Me.XYGPSLAT.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYGPSLAT.MaximumSize = New System.Drawing.Size(195, 28)
        Me.XYGPSLAT.MinimumSize = New System.Drawing.Size(155, 20)
        Me.XYGPSLAT.Name = "XYGPSLAT"
        Me.XYGPSLAT.Outline = "N57°18'23.22"""
        Me.XYGPSLAT.Selected = False
        Me.XYGPSLAT.Size = New System.Drawing.Size(195, 28)
        Me.XYGPSLAT.TabIndex = 46
        Me.XYGPSLAT.Tag = "42"
        Me.XYGPSLAT.Text = "GPS latitude"
        Me.XYGPSLAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYGPSLAT.Vertical = False
        Me.XYGPSLAT.WidthInChars = 13
        Me.XYGPSLAT.WidthInPixels = 0
        Me.XYGPSLAT.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYGPSLON
        '
        Me.XYGPSLON.Attr0 = Nothing
        Me.XYGPSLON.Attr1 = Nothing
        Me.XYGPSLON.Attr10 = Nothing
        Me.XYGPSLON.Attr11 = Nothing
        Me.XYGPSLON.Attr2 = Nothing
        Me.XYGPSLON.Attr3 = Nothing
        Me.XYGPSLON.Attr4 = Nothing
        Me.XYGPSLON.Attr5 = Nothing
        Me.XYGPSLON.Attr6 = "Black background"
        Me.XYGPSLON.Attr7 = "Inverted"
        Me.XYGPSLON.Attr8 = "Hide min"
        Me.XYGPSLON.Attr9 = "Small font"
        Me.XYGPSLON.AutoSize = True
        Me.XYGPSLON.Aux1 = 0
        Me.XYGPSLON.Aux2 = 2
        Me.XYGPSLON.BackColor = System.Drawing.Color.Transparent
        Me.XYGPSLON.centerXmask = 0
        Me.XYGPSLON.centerYmask = 0
        Me.XYGPSLON.Enabled = False
        Me.XYGPSLON.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYGPSLON.List1 = Nothing
        Me.XYGPSLON.List1Idx = 0
        Me.XYGPSLON.List2 = Nothing
        Me.XYGPSLON.List2Idx = 0
        Me.XYGPSLON.Location = New System.Drawing.Point(274, 471)
        Me.XYGPSLON.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYGPSLON.MaximumSize = New System.Drawing.Size(195, 28)
        Me.XYGPSLON.MinimumSize = New System.Drawing.Size(155, 20)
        Me.XYGPSLON.Name = "XYGPSLON"
        Me.XYGPSLON.Outline = "E21°56'34.45"""
        Me.XYGPSLON.Selected = False
        Me.XYGPSLON.Size = New System.Drawing.Size(195, 28)
        Me.XYGPSLON.TabIndex = 45
        Me.XYGPSLON.Tag = "40"
        Me.XYGPSLON.Text = "GPS longitude"
        Me.XYGPSLON.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYGPSLON.Vertical = False
        Me.XYGPSLON.WidthInChars = 14
        Me.XYGPSLON.WidthInPixels = 0
        Me.XYGPSLON.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYAUTOPILOT
        '
        Me.XYAUTOPILOT.Attr0 = Nothing
        Me.XYAUTOPILOT.Attr1 = Nothing
        Me.XYAUTOPILOT.Attr10 = Nothing
        Me.XYAUTOPILOT.Attr11 = Nothing
        Me.XYAUTOPILOT.Attr2 = Nothing
        Me.XYAUTOPILOT.Attr3 = Nothing
        Me.XYAUTOPILOT.Attr4 = Nothing
        Me.XYAUTOPILOT.Attr5 = Nothing
        Me.XYAUTOPILOT.Attr6 = "Black background"
        Me.XYAUTOPILOT.Attr7 = "Inverted"
        Me.XYAUTOPILOT.Attr8 = "Hide min"
        Me.XYAUTOPILOT.Attr9 = "Small font"
        Me.XYAUTOPILOT.AutoSize = True
        Me.XYAUTOPILOT.Aux1 = 0
        Me.XYAUTOPILOT.Aux2 = 2
        Me.XYAUTOPILOT.BackColor = System.Drawing.Color.Transparent
        Me.XYAUTOPILOT.centerXmask = 0
        Me.XYAUTOPILOT.centerYmask = 0
        Me.XYAUTOPILOT.Enabled = False
        Me.XYAUTOPILOT.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYAUTOPILOT.List1 = Nothing
        Me.XYAUTOPILOT.List1Idx = 0
        Me.XYAUTOPILOT.List2 = Nothing
        Me.XYAUTOPILOT.List2Idx = 0
        Me.XYAUTOPILOT.Location = New System.Drawing.Point(96, 31)
        Me.XYAUTOPILOT.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYAUTOPILOT.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYAUTOPILOT.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYAUTOPILOT.Name = "XYAUTOPILOT"
        Me.XYAUTOPILOT.Outline = "¤AUTO"
        Me.XYAUTOPILOT.Selected = False
        Me.XYAUTOPILOT.Size = New System.Drawing.Size(86, 28)
        Me.XYAUTOPILOT.TabIndex = 42
        Me.XYAUTOPILOT.Tag = "38"
        Me.XYAUTOPILOT.Text = "Autopilot"
        Me.XYAUTOPILOT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYAUTOPILOT.Vertical = False
        Me.XYAUTOPILOT.WidthInChars = 6
        Me.XYAUTOPILOT.WidthInPixels = 0
        Me.XYAUTOPILOT.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYPWRMAH
        '
        Me.XYPWRMAH.Attr0 = ""
        Me.XYPWRMAH.Attr1 = ""
        Me.XYPWRMAH.Attr10 = ""
        Me.XYPWRMAH.Attr11 = Nothing
        Me.XYPWRMAH.Attr2 = Nothing
        Me.XYPWRMAH.Attr3 = Nothing
        Me.XYPWRMAH.Attr4 = Nothing
        Me.XYPWRMAH.Attr5 = Nothing
        Me.XYPWRMAH.Attr6 = "Black background"
        Me.XYPWRMAH.Attr7 = "Inverted"
        Me.XYPWRMAH.Attr8 = "Hide min"
        Me.XYPWRMAH.Attr9 = "Small font"
        Me.XYPWRMAH.AutoSize = True
        Me.XYPWRMAH.Aux1 = 0
        Me.XYPWRMAH.Aux2 = 2
        Me.XYPWRMAH.BackColor = System.Drawing.Color.Transparent
        Me.XYPWRMAH.centerXmask = 0
        Me.XYPWRMAH.centerYmask = 0
        Me.XYPWRMAH.Enabled = False
        Me.XYPWRMAH.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYPWRMAH.List1 = "A4;L0;1;Consumed mAh;2;Remaining mAh;3;Consumed Wh;"
        Me.XYPWRMAH.List1Idx = 0
        Me.XYPWRMAH.List2 = Nothing
        Me.XYPWRMAH.List2Idx = 0
        Me.XYPWRMAH.Location = New System.Drawing.Point(494, 27)
        Me.XYPWRMAH.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYPWRMAH.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYPWRMAH.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYPWRMAH.Name = "XYPWRMAH"
        Me.XYPWRMAH.Outline = "12.5"
        Me.XYPWRMAH.Selected = False
        Me.XYPWRMAH.Size = New System.Drawing.Size(86, 28)
        Me.XYPWRMAH.TabIndex = 40
        Me.XYPWRMAH.Tag = "24"
        Me.XYPWRMAH.Text = "PWR mAh"
        Me.XYPWRMAH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYPWRMAH.Vertical = False
        Me.XYPWRMAH.WidthInChars = 6
        Me.XYPWRMAH.WidthInPixels = 0
        Me.XYPWRMAH.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYBACK
        '
        Me.XYBACK.Attr0 = "Airplane location"
        Me.XYBACK.Attr1 = Nothing
        Me.XYBACK.Attr10 = Nothing
        Me.XYBACK.Attr11 = Nothing
        Me.XYBACK.Attr2 = Nothing
        Me.XYBACK.Attr3 = Nothing
        Me.XYBACK.Attr4 = Nothing
        Me.XYBACK.Attr5 = Nothing
        Me.XYBACK.Attr6 = "Black background"
        Me.XYBACK.Attr7 = "Inverted"
        Me.XYBACK.Attr8 = "Hide min"
        Me.XYBACK.Attr9 = ""
        Me.XYBACK.AutoSize = True
        Me.XYBACK.Aux1 = 0
        Me.XYBACK.Aux2 = 2
        Me.XYBACK.BackColor = System.Drawing.Color.Transparent
        Me.XYBACK.centerXmask = 0
        Me.XYBACK.centerYmask = 0
        Me.XYBACK.Enabled = False
        Me.XYBACK.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYBACK.List1 = Nothing
        Me.XYBACK.List1Idx = 0
        Me.XYBACK.List2 = Nothing
        Me.XYBACK.List2Idx = 0
        Me.XYBACK.Location = New System.Drawing.Point(189, -1)
        Me.XYBACK.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYBACK.MaximumSize = New System.Drawing.Size(61, 56)
        Me.XYBACK.MinimumSize = New System.Drawing.Size(61, 56)
        Me.XYBACK.Name = "XYBACK"
        Me.XYBACK.Outline = "/RTH "
        Me.XYBACK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XYBACK.Selected = False
        Me.XYBACK.Size = New System.Drawing.Size(61, 56)
        Me.XYBACK.TabIndex = 39
        Me.XYBACK.Tag = "14"
        Me.XYBACK.Text = "Back to home"
        Me.XYBACK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYBACK.Vertical = False
        Me.XYBACK.WidthInChars = 4
        Me.XYBACK.WidthInPixels = 0
        Me.XYBACK.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYCOMPASS
        '
        Me.XYCOMPASS.Attr0 = "Show digits"
        Me.XYCOMPASS.Attr1 = "Show source"
        Me.XYCOMPASS.Attr10 = Nothing
        Me.XYCOMPASS.Attr11 = "Airplane (ILS)"
        Me.XYCOMPASS.Attr2 = Nothing
        Me.XYCOMPASS.Attr3 = "Circular"
        Me.XYCOMPASS.Attr4 = "Simple"
        Me.XYCOMPASS.Attr5 = "ILS"
        Me.XYCOMPASS.Attr6 = "Black background"
        Me.XYCOMPASS.Attr7 = "Inverted"
        Me.XYCOMPASS.Attr8 = "Hide min"
        Me.XYCOMPASS.Attr9 = "Small font"
        Me.XYCOMPASS.AutoSize = True
        Me.XYCOMPASS.Aux1 = 0
        Me.XYCOMPASS.Aux2 = 2
        Me.XYCOMPASS.BackColor = System.Drawing.Color.Transparent
        Me.XYCOMPASS.centerXmask = 0
        Me.XYCOMPASS.centerYmask = 0
        Me.XYCOMPASS.Enabled = False
        Me.XYCOMPASS.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYCOMPASS.List1 = Nothing
        Me.XYCOMPASS.List1Idx = 0
        Me.XYCOMPASS.List2 = Nothing
        Me.XYCOMPASS.List2Idx = 0
        Me.XYCOMPASS.Location = New System.Drawing.Point(259, -1)
        Me.XYCOMPASS.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYCOMPASS.MaximumSize = New System.Drawing.Size(200, 200)
        Me.XYCOMPASS.MinimumSize = New System.Drawing.Size(50, 25)
        Me.XYCOMPASS.Name = "XYCOMPASS"
        Me.XYCOMPASS.Outline = "N...E...W...S/g   ^ 210°"
        Me.XYCOMPASS.Selected = False
        Me.XYCOMPASS.Size = New System.Drawing.Size(133, 56)
        Me.XYCOMPASS.TabIndex = 38
        Me.XYCOMPASS.Tag = "16"
        Me.XYCOMPASS.Text = "Compass/Course"
        Me.XYCOMPASS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYCOMPASS.Vertical = False
        Me.XYCOMPASS.WidthInChars = 9
        Me.XYCOMPASS.WidthInPixels = 0
        Me.XYCOMPASS.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYVARIOT
        '
        Me.XYVARIOT.Attr0 = "Graph"
        Me.XYVARIOT.Attr1 = "Elevation"
        Me.XYVARIOT.Attr10 = ""
        Me.XYVARIOT.Attr11 = Nothing
        Me.XYVARIOT.Attr2 = "Mute vario sound"
        Me.XYVARIOT.Attr3 = Nothing
        Me.XYVARIOT.Attr4 = Nothing
        Me.XYVARIOT.Attr5 = Nothing
        Me.XYVARIOT.Attr6 = "Black background"
        Me.XYVARIOT.Attr7 = "Inverted"
        Me.XYVARIOT.Attr8 = "Hide min"
        Me.XYVARIOT.Attr9 = "Small font"
        Me.XYVARIOT.AutoSize = True
        Me.XYVARIOT.Aux1 = 0
        Me.XYVARIOT.Aux2 = 2
        Me.XYVARIOT.BackColor = System.Drawing.Color.Transparent
        Me.XYVARIOT.centerXmask = 0
        Me.XYVARIOT.centerYmask = 0
        Me.XYVARIOT.Enabled = False
        Me.XYVARIOT.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYVARIOT.List1 = Nothing
        Me.XYVARIOT.List1Idx = 0
        Me.XYVARIOT.List2 = Nothing
        Me.XYVARIOT.List2Idx = 0
        Me.XYVARIOT.Location = New System.Drawing.Point(395, 337)
        Me.XYVARIOT.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYVARIOT.MaximumSize = New System.Drawing.Size(86, 70)
        Me.XYVARIOT.MinimumSize = New System.Drawing.Size(86, 28)
        Me.XYVARIOT.Name = "XYVARIOT"
        Me.XYVARIOT.Outline = "+2.4ms"
        Me.XYVARIOT.Selected = False
        Me.XYVARIOT.Size = New System.Drawing.Size(86, 28)
        Me.XYVARIOT.TabIndex = 37
        Me.XYVARIOT.Tag = "12"
        Me.XYVARIOT.Text = "Vario"
        Me.XYVARIOT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYVARIOT.Vertical = False
        Me.XYVARIOT.WidthInChars = 6
        Me.XYVARIOT.WidthInPixels = 0
        Me.XYVARIOT.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYVOSD
        '
        Me.XYVOSD.Attr0 = "Show state"
        Me.XYVOSD.Attr1 = "Voice alarm"
        Me.XYVOSD.Attr10 = Nothing
        Me.XYVOSD.Attr11 = Nothing
        Me.XYVOSD.Attr2 = Nothing
        Me.XYVOSD.Attr3 = Nothing
        Me.XYVOSD.Attr4 = Nothing
        Me.XYVOSD.Attr5 = Nothing
        Me.XYVOSD.Attr6 = "Black background"
        Me.XYVOSD.Attr7 = "Inverted"
        Me.XYVOSD.Attr8 = "Hide min"
        Me.XYVOSD.Attr9 = "Small font"
        Me.XYVOSD.AutoSize = True
        Me.XYVOSD.Aux1 = 0
        Me.XYVOSD.Aux2 = 2
        Me.XYVOSD.BackColor = System.Drawing.Color.Transparent
        Me.XYVOSD.centerXmask = 0
        Me.XYVOSD.centerYmask = 0
        Me.XYVOSD.Enabled = False
        Me.XYVOSD.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYVOSD.List1 = Nothing
        Me.XYVOSD.List1Idx = 0
        Me.XYVOSD.List2 = Nothing
        Me.XYVOSD.List2Idx = 0
        Me.XYVOSD.Location = New System.Drawing.Point(404, 0)
        Me.XYVOSD.Margin = New System.Windows.Forms.Padding(0)
        Me.XYVOSD.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYVOSD.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYVOSD.Name = "XYVOSD"
        Me.XYVOSD.Outline = "#11.5V"
        Me.XYVOSD.Selected = False
        Me.XYVOSD.Size = New System.Drawing.Size(86, 28)
        Me.XYVOSD.TabIndex = 36
        Me.XYVOSD.Tag = "18"
        Me.XYVOSD.Text = "OSD volt"
        Me.XYVOSD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYVOSD.Vertical = False
        Me.XYVOSD.WidthInChars = 6
        Me.XYVOSD.WidthInPixels = 0
        Me.XYVOSD.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYTIMER
        '
        Me.XYTIMER.Attr0 = Nothing
        Me.XYTIMER.Attr1 = Nothing
        Me.XYTIMER.Attr10 = Nothing
        Me.XYTIMER.Attr11 = Nothing
        Me.XYTIMER.Attr2 = Nothing
        Me.XYTIMER.Attr3 = Nothing
        Me.XYTIMER.Attr4 = Nothing
        Me.XYTIMER.Attr5 = Nothing
        Me.XYTIMER.Attr6 = "Black background"
        Me.XYTIMER.Attr7 = "Inverted"
        Me.XYTIMER.Attr8 = "Hide min"
        Me.XYTIMER.Attr9 = "Small font"
        Me.XYTIMER.AutoSize = True
        Me.XYTIMER.Aux1 = 0
        Me.XYTIMER.Aux2 = 2
        Me.XYTIMER.BackColor = System.Drawing.Color.Transparent
        Me.XYTIMER.centerXmask = 0
        Me.XYTIMER.centerYmask = 0
        Me.XYTIMER.Enabled = False
        Me.XYTIMER.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYTIMER.List1 = Nothing
        Me.XYTIMER.List1Idx = 0
        Me.XYTIMER.List2 = Nothing
        Me.XYTIMER.List2Idx = 0
        Me.XYTIMER.Location = New System.Drawing.Point(404, 27)
        Me.XYTIMER.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYTIMER.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYTIMER.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYTIMER.Name = "XYTIMER"
        Me.XYTIMER.Outline = " 24:55"
        Me.XYTIMER.Selected = False
        Me.XYTIMER.Size = New System.Drawing.Size(86, 28)
        Me.XYTIMER.TabIndex = 35
        Me.XYTIMER.Tag = "30"
        Me.XYTIMER.Text = "Timer"
        Me.XYTIMER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYTIMER.Vertical = False
        Me.XYTIMER.WidthInChars = 6
        Me.XYTIMER.WidthInPixels = 0
        Me.XYTIMER.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYVPWR
        '
        Me.XYVPWR.Attr0 = "Show state"
        Me.XYVPWR.Attr1 = "Voice alarm"
        Me.XYVPWR.Attr10 = Nothing
        Me.XYVPWR.Attr11 = Nothing
        Me.XYVPWR.Attr2 = Nothing
        Me.XYVPWR.Attr3 = Nothing
        Me.XYVPWR.Attr4 = Nothing
        Me.XYVPWR.Attr5 = Nothing
        Me.XYVPWR.Attr6 = "Black background"
        Me.XYVPWR.Attr7 = "Inverted"
        Me.XYVPWR.Attr8 = "Hide min"
        Me.XYVPWR.Attr9 = "Small font"
        Me.XYVPWR.AutoSize = True
        Me.XYVPWR.Aux1 = 0
        Me.XYVPWR.Aux2 = 2
        Me.XYVPWR.BackColor = System.Drawing.Color.Transparent
        Me.XYVPWR.centerXmask = 0
        Me.XYVPWR.centerYmask = 0
        Me.XYVPWR.Enabled = False
        Me.XYVPWR.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYVPWR.List1 = Nothing
        Me.XYVPWR.List1Idx = 0
        Me.XYVPWR.List2 = Nothing
        Me.XYVPWR.List2Idx = 0
        Me.XYVPWR.Location = New System.Drawing.Point(491, 0)
        Me.XYVPWR.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYVPWR.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYVPWR.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYVPWR.Name = "XYVPWR"
        Me.XYVPWR.Outline = "#12.5V"
        Me.XYVPWR.Selected = False
        Me.XYVPWR.Size = New System.Drawing.Size(86, 28)
        Me.XYVPWR.TabIndex = 34
        Me.XYVPWR.Tag = "20"
        Me.XYVPWR.Text = "PWR volt"
        Me.XYVPWR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYVPWR.Vertical = False
        Me.XYVPWR.WidthInChars = 6
        Me.XYVPWR.WidthInPixels = 0
        Me.XYVPWR.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYPWRAMP
        '
        Me.XYPWRAMP.Attr0 = Nothing
        Me.XYPWRAMP.Attr1 = "Power (2sec)"
        Me.XYPWRAMP.Attr10 = Nothing
        Me.XYPWRAMP.Attr11 = Nothing
        Me.XYPWRAMP.Attr2 = Nothing
        Me.XYPWRAMP.Attr3 = Nothing
        Me.XYPWRAMP.Attr4 = Nothing
        Me.XYPWRAMP.Attr5 = Nothing
        Me.XYPWRAMP.Attr6 = "Black background"
        Me.XYPWRAMP.Attr7 = "Inverted"
        Me.XYPWRAMP.Attr8 = "Hide min"
        Me.XYPWRAMP.Attr9 = "Small font"
        Me.XYPWRAMP.AutoSize = True
        Me.XYPWRAMP.Aux1 = 0
        Me.XYPWRAMP.Aux2 = 2
        Me.XYPWRAMP.BackColor = System.Drawing.Color.Transparent
        Me.XYPWRAMP.centerXmask = 0
        Me.XYPWRAMP.centerYmask = 0
        Me.XYPWRAMP.Enabled = False
        Me.XYPWRAMP.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYPWRAMP.List1 = Nothing
        Me.XYPWRAMP.List1Idx = 0
        Me.XYPWRAMP.List2 = Nothing
        Me.XYPWRAMP.List2Idx = 0
        Me.XYPWRAMP.Location = New System.Drawing.Point(494, 54)
        Me.XYPWRAMP.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYPWRAMP.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYPWRAMP.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYPWRAMP.Name = "XYPWRAMP"
        Me.XYPWRAMP.Outline = " 12.5A"
        Me.XYPWRAMP.Selected = False
        Me.XYPWRAMP.Size = New System.Drawing.Size(86, 28)
        Me.XYPWRAMP.TabIndex = 33
        Me.XYPWRAMP.Tag = "22"
        Me.XYPWRAMP.Text = "PWR Amp"
        Me.XYPWRAMP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYPWRAMP.Vertical = False
        Me.XYPWRAMP.WidthInChars = 6
        Me.XYPWRAMP.WidthInPixels = 0
        Me.XYPWRAMP.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYALT
        '
        Me.XYALT.Attr0 = "AMSL (GPS)"
        Me.XYALT.Attr1 = Nothing
        Me.XYALT.Attr10 = Nothing
        Me.XYALT.Attr11 = Nothing
        Me.XYALT.Attr2 = Nothing
        Me.XYALT.Attr3 = Nothing
        Me.XYALT.Attr4 = Nothing
        Me.XYALT.Attr5 = Nothing
        Me.XYALT.Attr6 = "Black background"
        Me.XYALT.Attr7 = "Inverted"
        Me.XYALT.Attr8 = "Hide min"
        Me.XYALT.Attr9 = "Small font"
        Me.XYALT.AutoSize = True
        Me.XYALT.Aux1 = 0
        Me.XYALT.Aux2 = 2
        Me.XYALT.BackColor = System.Drawing.Color.Transparent
        Me.XYALT.centerXmask = 0
        Me.XYALT.centerYmask = 0
        Me.XYALT.Enabled = False
        Me.XYALT.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYALT.List1 = Nothing
        Me.XYALT.List1Idx = 0
        Me.XYALT.List2 = Nothing
        Me.XYALT.List2Idx = 0
        Me.XYALT.Location = New System.Drawing.Point(96, -1)
        Me.XYALT.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYALT.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYALT.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYALT.Name = "XYALT"
        Me.XYALT.Outline = "^214m"
        Me.XYALT.Selected = False
        Me.XYALT.Size = New System.Drawing.Size(86, 28)
        Me.XYALT.TabIndex = 32
        Me.XYALT.Tag = "10"
        Me.XYALT.Text = "Altitude"
        Me.XYALT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYALT.Vertical = False
        Me.XYALT.WidthInChars = 6
        Me.XYALT.WidthInPixels = 0
        Me.XYALT.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYSPEED
        '
        Me.XYSPEED.Attr0 = Nothing
        Me.XYSPEED.Attr1 = ""
        Me.XYSPEED.Attr10 = Nothing
        Me.XYSPEED.Attr11 = "Wind speed"
        Me.XYSPEED.Attr2 = Nothing
        Me.XYSPEED.Attr3 = Nothing
        Me.XYSPEED.Attr4 = Nothing
        Me.XYSPEED.Attr5 = Nothing
        Me.XYSPEED.Attr6 = "Black background"
        Me.XYSPEED.Attr7 = "Inverted"
        Me.XYSPEED.Attr8 = "Hide min"
        Me.XYSPEED.Attr9 = "Small font"
        Me.XYSPEED.AutoSize = True
        Me.XYSPEED.Aux1 = 0
        Me.XYSPEED.Aux2 = 2
        Me.XYSPEED.BackColor = System.Drawing.Color.Transparent
        Me.XYSPEED.centerXmask = 0
        Me.XYSPEED.centerYmask = 0
        Me.XYSPEED.Enabled = False
        Me.XYSPEED.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYSPEED.List1 = Nothing
        Me.XYSPEED.List1Idx = 0
        Me.XYSPEED.List2 = Nothing
        Me.XYSPEED.List2Idx = 0
        Me.XYSPEED.Location = New System.Drawing.Point(0, 31)
        Me.XYSPEED.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYSPEED.MaximumSize = New System.Drawing.Size(86, 28)
        Me.XYSPEED.MinimumSize = New System.Drawing.Size(70, 20)
        Me.XYSPEED.Name = "XYSPEED"
        Me.XYSPEED.Outline = "> 35kh"
        Me.XYSPEED.Selected = False
        Me.XYSPEED.Size = New System.Drawing.Size(86, 28)
        Me.XYSPEED.TabIndex = 31
        Me.XYSPEED.Tag = "6"
        Me.XYSPEED.Text = "Speed"
        Me.XYSPEED.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYSPEED.Vertical = False
        Me.XYSPEED.WidthInChars = 6
        Me.XYSPEED.WidthInPixels = 0
        Me.XYSPEED.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYSCALEL
        '
        Me.XYSCALEL.Attr0 = Nothing
        Me.XYSCALEL.Attr1 = "Fixed"
        Me.XYSCALEL.Attr10 = Nothing
        Me.XYSCALEL.Attr11 = Nothing
        Me.XYSCALEL.Attr2 = Nothing
        Me.XYSCALEL.Attr3 = Nothing
        Me.XYSCALEL.Attr4 = Nothing
        Me.XYSCALEL.Attr5 = Nothing
        Me.XYSCALEL.Attr6 = Nothing
        Me.XYSCALEL.Attr7 = Nothing
        Me.XYSCALEL.Attr8 = "Hide min"
        Me.XYSCALEL.Attr9 = "Small font"
        Me.XYSCALEL.AutoSize = True
        Me.XYSCALEL.Aux1 = 0
        Me.XYSCALEL.Aux2 = 2
        Me.XYSCALEL.BackColor = System.Drawing.Color.Transparent
        Me.XYSCALEL.centerXmask = 0
        Me.XYSCALEL.centerYmask = -1
        Me.XYSCALEL.Enabled = False
        Me.XYSCALEL.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYSCALEL.List1 = Nothing
        Me.XYSCALEL.List1Idx = 0
        Me.XYSCALEL.List2 = Nothing
        Me.XYSCALEL.List2Idx = 0
        Me.XYSCALEL.Location = New System.Drawing.Point(20, 161)
        Me.XYSCALEL.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYSCALEL.MaximumSize = New System.Drawing.Size(64, 184)
        Me.XYSCALEL.MinimumSize = New System.Drawing.Size(64, 184)
        Me.XYSCALEL.Name = "XYSCALEL"
        Me.XYSCALEL.Outline = "----------"
        Me.XYSCALEL.Selected = False
        Me.XYSCALEL.Size = New System.Drawing.Size(64, 184)
        Me.XYSCALEL.TabIndex = 43
        Me.XYSCALEL.Tag = "44"
        Me.XYSCALEL.Text = "Scale left (speed)"
        Me.XYSCALEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.XYSCALEL.Vertical = True
        Me.XYSCALEL.WidthInChars = 0
        Me.XYSCALEL.WidthInPixels = 0
        Me.XYSCALEL.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYSCALER
        '
        Me.XYSCALER.Attr0 = Nothing
        Me.XYSCALER.Attr1 = "Fixed"
        Me.XYSCALER.Attr10 = Nothing
        Me.XYSCALER.Attr11 = Nothing
        Me.XYSCALER.Attr2 = Nothing
        Me.XYSCALER.Attr3 = Nothing
        Me.XYSCALER.Attr4 = Nothing
        Me.XYSCALER.Attr5 = Nothing
        Me.XYSCALER.Attr6 = Nothing
        Me.XYSCALER.Attr7 = Nothing
        Me.XYSCALER.Attr8 = "Hide min"
        Me.XYSCALER.Attr9 = "Small font"
        Me.XYSCALER.AutoSize = True
        Me.XYSCALER.Aux1 = 0
        Me.XYSCALER.Aux2 = 2
        Me.XYSCALER.BackColor = System.Drawing.Color.Transparent
        Me.XYSCALER.centerXmask = 0
        Me.XYSCALER.centerYmask = -1
        Me.XYSCALER.Enabled = False
        Me.XYSCALER.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYSCALER.List1 = Nothing
        Me.XYSCALER.List1Idx = 0
        Me.XYSCALER.List2 = Nothing
        Me.XYSCALER.List2Idx = 0
        Me.XYSCALER.Location = New System.Drawing.Point(483, 169)
        Me.XYSCALER.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYSCALER.MaximumSize = New System.Drawing.Size(64, 184)
        Me.XYSCALER.MinimumSize = New System.Drawing.Size(64, 184)
        Me.XYSCALER.Name = "XYSCALER"
        Me.XYSCALER.Outline = "---------    "
        Me.XYSCALER.Selected = False
        Me.XYSCALER.Size = New System.Drawing.Size(64, 184)
        Me.XYSCALER.TabIndex = 44
        Me.XYSCALER.Tag = "46"
        Me.XYSCALER.Text = "Scale right (altitude)"
        Me.XYSCALER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYSCALER.Vertical = True
        Me.XYSCALER.WidthInChars = 0
        Me.XYSCALER.WidthInPixels = 0
        Me.XYSCALER.xyAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'XYCENTER
        '
        Me.XYCENTER.AccessibleDescription = "15"
        Me.XYCENTER.Attr0 = "Horizon"
        Me.XYCENTER.Attr1 = "Base direction"
        Me.XYCENTER.Attr10 = Nothing
        Me.XYCENTER.Attr11 = "Wind speed"
        Me.XYCENTER.Attr2 = "Compass"
        Me.XYCENTER.Attr3 = "Waypoints"
        Me.XYCENTER.Attr4 = "Runway"
        Me.XYCENTER.Attr5 = "Pitch scale"
        Me.XYCENTER.Attr6 = Nothing
        Me.XYCENTER.Attr7 = "Center marker  -w-"
        Me.XYCENTER.Attr8 = "Hide min"
        Me.XYCENTER.Attr9 = "Small font"
        Me.XYCENTER.AutoSize = True
        Me.XYCENTER.Aux1 = 0
        Me.XYCENTER.Aux2 = 2
        Me.XYCENTER.BackColor = System.Drawing.Color.Transparent
        Me.XYCENTER.centerXmask = -1
        Me.XYCENTER.centerYmask = -1
        Me.XYCENTER.Enabled = False
        Me.XYCENTER.Font = New System.Drawing.Font("Courier New", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.XYCENTER.ForeColor = System.Drawing.Color.Black
        Me.XYCENTER.List1 = "A0;L0;1;No horizon;2;Horizon (Western);3;Airplane (Russian);"
        Me.XYCENTER.List1Idx = 0
        Me.XYCENTER.List2 = "A1;R1;1;Center mark: none;2;Center mark: _|_;3;Center mark: -w-;4;Center mark: o;"
        Me.XYCENTER.List2Idx = 0
        Me.XYCENTER.Location = New System.Drawing.Point(133, 97)
        Me.XYCENTER.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.XYCENTER.MinimumSize = New System.Drawing.Size(320, 319)
        Me.XYCENTER.Name = "XYCENTER"
        Me.XYCENTER.Outline = ""
        Me.XYCENTER.Selected = False
        Me.XYCENTER.Size = New System.Drawing.Size(320, 319)
        Me.XYCENTER.TabIndex = 1
        Me.XYCENTER.Tag = "48"
        Me.XYCENTER.Text = "Horizon and compass (center)"
        Me.XYCENTER.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XYCENTER.Vertical = False
        Me.XYCENTER.WidthInChars = 0
        Me.XYCENTER.WidthInPixels = 0
        Me.XYCENTER.xyAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Designer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.XYBUDDY)
        Me.Controls.Add(Me.XYMONIT)
        Me.Controls.Add(Me.XYUSERA2)
        Me.Controls.Add(Me.XYTEMP)
        Me.Controls.Add(Me.XYWAYP)
        Me.Controls.Add(Me.XYVARIOG)
        Me.Controls.Add(Me.XYPWRSTATE)
        Me.Controls.Add(Me.XYROLL)
        Me.Controls.Add(Me.XYDIST)
        Me.Controls.Add(Me.GroupCheck)
        Me.Controls.Add(Me.XYDATETIME)
        Me.Controls.Add(Me.XYAUX1)
        Me.Controls.Add(Me.XYAUX2)
        Me.Controls.Add(Me.XYSPEEDH)
        Me.Controls.Add(Me.XYALTH)
        Me.Controls.Add(Me.XYPITCH)
        Me.Controls.Add(Me.XYRSSI)
        Me.Controls.Add(Me.XYSAT)
        Me.Controls.Add(Me.XYGPSLAT)
        Me.Controls.Add(Me.XYGPSLON)
        Me.Controls.Add(Me.XYAUTOPILOT)
        Me.Controls.Add(Me.XYPWRMAH)
        Me.Controls.Add(Me.XYBACK)
        Me.Controls.Add(Me.XYCOMPASS)
        Me.Controls.Add(Me.XYVARIOT)
        Me.Controls.Add(Me.XYVOSD)
        Me.Controls.Add(Me.XYTIMER)
        Me.Controls.Add(Me.XYVPWR)
        Me.Controls.Add(Me.XYPWRAMP)
        Me.Controls.Add(Me.XYALT)
        Me.Controls.Add(Me.XYSPEED)
        Me.Controls.Add(Me.XYSCALEL)
        Me.Controls.Add(Me.XYSCALER)
        Me.Controls.Add(Me.XYCENTER)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MaximumSize = New System.Drawing.Size(840, MaxY)
        Me.MinimumSize = New System.Drawing.Size(840, MaxY)
        Me.Name = "Designer"
        Me.Size = New System.Drawing.Size(838, 498)
        Me.GroupCheck.ResumeLayout(False)
        Me.GroupCheck.PerformLayout()
        Me.GroupProp.ResumeLayout(False)
        Me.GroupProp.PerformLayout()
        Me.MonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
