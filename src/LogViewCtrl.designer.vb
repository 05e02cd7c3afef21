<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogViewCtrl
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
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TxCourse = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxDistance = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxAltitude = New System.Windows.Forms.TextBox()
        Me.TxSpeed = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxLongitude = New System.Windows.Forms.TextBox()
        Me.TxLatitude = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxOsdVolt = New System.Windows.Forms.TextBox()
        Me.TxPwrVolt = New System.Windows.Forms.TextBox()
        Me.TxPwrAmp = New System.Windows.Forms.TextBox()
        Me.TxPwrMah = New System.Windows.Forms.TextBox()
        Me.TxPitch = New System.Windows.Forms.TextBox()
        Me.TxRoll = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxFixSat = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxNaviMode = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxRssi = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxTemperature = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxAirspeed = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxVario = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxGSVolt = New System.Windows.Forms.TextBox()
        Me.TxGSmAh = New System.Windows.Forms.TextBox()
        Me.TxVideoIn = New System.Windows.Forms.TextBox()
        Me.TxVideoNoise = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxTime = New System.Windows.Forms.TextBox()
        Me.TxTimeLapse = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxPath = New System.Windows.Forms.TextBox()
        Me.TxHDOP = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxDate = New System.Windows.Forms.TextBox()
        Me.CbMetric = New System.Windows.Forms.CheckBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TxApState = New System.Windows.Forms.TextBox()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.Location = New System.Drawing.Point(0, 488)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TrackBar1.Maximum = 0
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(510, 45)
        Me.TrackBar1.TabIndex = 3
        '
        'TxCourse
        '
        Me.TxCourse.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxCourse.Enabled = False
        Me.TxCourse.Location = New System.Drawing.Point(70, 102)
        Me.TxCourse.Margin = New System.Windows.Forms.Padding(0)
        Me.TxCourse.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxCourse.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxCourse.Name = "TxCourse"
        Me.TxCourse.Size = New System.Drawing.Size(87, 17)
        Me.TxCourse.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1, 104)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Course deg."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1, 70)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Speed"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 53)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Altitude"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxDistance
        '
        Me.TxDistance.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxDistance.Enabled = False
        Me.TxDistance.Location = New System.Drawing.Point(70, 34)
        Me.TxDistance.Margin = New System.Windows.Forms.Padding(0)
        Me.TxDistance.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxDistance.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxDistance.Name = "TxDistance"
        Me.TxDistance.Size = New System.Drawing.Size(87, 17)
        Me.TxDistance.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1, 36)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Distance"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxAltitude
        '
        Me.TxAltitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxAltitude.Enabled = False
        Me.TxAltitude.Location = New System.Drawing.Point(70, 51)
        Me.TxAltitude.Margin = New System.Windows.Forms.Padding(0)
        Me.TxAltitude.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxAltitude.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxAltitude.Name = "TxAltitude"
        Me.TxAltitude.Size = New System.Drawing.Size(87, 17)
        Me.TxAltitude.TabIndex = 2
        '
        'TxSpeed
        '
        Me.TxSpeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxSpeed.Enabled = False
        Me.TxSpeed.Location = New System.Drawing.Point(70, 68)
        Me.TxSpeed.Margin = New System.Windows.Forms.Padding(0)
        Me.TxSpeed.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxSpeed.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxSpeed.Name = "TxSpeed"
        Me.TxSpeed.Size = New System.Drawing.Size(87, 17)
        Me.TxSpeed.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1, 121)
        Me.Label5.Margin = New System.Windows.Forms.Padding(1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Longitude"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1, 138)
        Me.Label6.Margin = New System.Windows.Forms.Padding(1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "latitude"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxLongitude
        '
        Me.TxLongitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxLongitude.Enabled = False
        Me.TxLongitude.Location = New System.Drawing.Point(70, 119)
        Me.TxLongitude.Margin = New System.Windows.Forms.Padding(0)
        Me.TxLongitude.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxLongitude.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxLongitude.Name = "TxLongitude"
        Me.TxLongitude.Size = New System.Drawing.Size(87, 17)
        Me.TxLongitude.TabIndex = 10
        '
        'TxLatitude
        '
        Me.TxLatitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxLatitude.Enabled = False
        Me.TxLatitude.Location = New System.Drawing.Point(70, 136)
        Me.TxLatitude.Margin = New System.Windows.Forms.Padding(0)
        Me.TxLatitude.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxLatitude.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxLatitude.Name = "TxLatitude"
        Me.TxLatitude.Size = New System.Drawing.Size(87, 17)
        Me.TxLatitude.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1, 172)
        Me.Label7.Margin = New System.Windows.Forms.Padding(1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "OSD Volt"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1, 189)
        Me.Label8.Margin = New System.Windows.Forms.Padding(1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "PWR Volt"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(1, 206)
        Me.Label9.Margin = New System.Windows.Forms.Padding(1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "PWR Amp"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1, 223)
        Me.Label10.Margin = New System.Windows.Forms.Padding(1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "PWR mAh"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(1, 240)
        Me.Label11.Margin = New System.Windows.Forms.Padding(1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Pitch deg."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(1, 257)
        Me.Label12.Margin = New System.Windows.Forms.Padding(1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Roll deg."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxOsdVolt
        '
        Me.TxOsdVolt.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxOsdVolt.Enabled = False
        Me.TxOsdVolt.Location = New System.Drawing.Point(70, 170)
        Me.TxOsdVolt.Margin = New System.Windows.Forms.Padding(0)
        Me.TxOsdVolt.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxOsdVolt.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxOsdVolt.Name = "TxOsdVolt"
        Me.TxOsdVolt.Size = New System.Drawing.Size(87, 17)
        Me.TxOsdVolt.TabIndex = 18
        '
        'TxPwrVolt
        '
        Me.TxPwrVolt.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxPwrVolt.Enabled = False
        Me.TxPwrVolt.Location = New System.Drawing.Point(70, 187)
        Me.TxPwrVolt.Margin = New System.Windows.Forms.Padding(0)
        Me.TxPwrVolt.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxPwrVolt.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxPwrVolt.Name = "TxPwrVolt"
        Me.TxPwrVolt.Size = New System.Drawing.Size(87, 17)
        Me.TxPwrVolt.TabIndex = 19
        '
        'TxPwrAmp
        '
        Me.TxPwrAmp.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxPwrAmp.Enabled = False
        Me.TxPwrAmp.Location = New System.Drawing.Point(70, 204)
        Me.TxPwrAmp.Margin = New System.Windows.Forms.Padding(0)
        Me.TxPwrAmp.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxPwrAmp.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxPwrAmp.Name = "TxPwrAmp"
        Me.TxPwrAmp.Size = New System.Drawing.Size(87, 17)
        Me.TxPwrAmp.TabIndex = 20
        '
        'TxPwrMah
        '
        Me.TxPwrMah.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxPwrMah.Enabled = False
        Me.TxPwrMah.Location = New System.Drawing.Point(70, 221)
        Me.TxPwrMah.Margin = New System.Windows.Forms.Padding(0)
        Me.TxPwrMah.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxPwrMah.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxPwrMah.Name = "TxPwrMah"
        Me.TxPwrMah.Size = New System.Drawing.Size(87, 17)
        Me.TxPwrMah.TabIndex = 21
        '
        'TxPitch
        '
        Me.TxPitch.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxPitch.Enabled = False
        Me.TxPitch.Location = New System.Drawing.Point(70, 238)
        Me.TxPitch.Margin = New System.Windows.Forms.Padding(0)
        Me.TxPitch.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxPitch.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxPitch.Name = "TxPitch"
        Me.TxPitch.Size = New System.Drawing.Size(87, 17)
        Me.TxPitch.TabIndex = 22
        '
        'TxRoll
        '
        Me.TxRoll.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxRoll.Enabled = False
        Me.TxRoll.Location = New System.Drawing.Point(70, 255)
        Me.TxRoll.Margin = New System.Windows.Forms.Padding(0)
        Me.TxRoll.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxRoll.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxRoll.Name = "TxRoll"
        Me.TxRoll.Size = New System.Drawing.Size(87, 17)
        Me.TxRoll.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1, 19)
        Me.Label13.Margin = New System.Windows.Forms.Padding(1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "AP state"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(1, 155)
        Me.Label14.Margin = New System.Windows.Forms.Padding(1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Fix/Sat"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxFixSat
        '
        Me.TxFixSat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxFixSat.Enabled = False
        Me.TxFixSat.Location = New System.Drawing.Point(70, 153)
        Me.TxFixSat.Margin = New System.Windows.Forms.Padding(0)
        Me.TxFixSat.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxFixSat.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxFixSat.Name = "TxFixSat"
        Me.TxFixSat.Size = New System.Drawing.Size(87, 17)
        Me.TxFixSat.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(1, 2)
        Me.Label16.Margin = New System.Windows.Forms.Padding(1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Navigation"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxNaviMode
        '
        Me.TxNaviMode.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxNaviMode.Enabled = False
        Me.TxNaviMode.Location = New System.Drawing.Point(70, 0)
        Me.TxNaviMode.Margin = New System.Windows.Forms.Padding(0)
        Me.TxNaviMode.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxNaviMode.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxNaviMode.Name = "TxNaviMode"
        Me.TxNaviMode.Size = New System.Drawing.Size(87, 17)
        Me.TxNaviMode.TabIndex = 31
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1, 274)
        Me.Label17.Margin = New System.Windows.Forms.Padding(1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "RSSI"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxRssi
        '
        Me.TxRssi.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxRssi.Enabled = False
        Me.TxRssi.Location = New System.Drawing.Point(70, 272)
        Me.TxRssi.Margin = New System.Windows.Forms.Padding(0)
        Me.TxRssi.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxRssi.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxRssi.Name = "TxRssi"
        Me.TxRssi.Size = New System.Drawing.Size(87, 17)
        Me.TxRssi.TabIndex = 33
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1, 291)
        Me.Label18.Margin = New System.Windows.Forms.Padding(1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 13)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Temper."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxTemperature
        '
        Me.TxTemperature.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxTemperature.Enabled = False
        Me.TxTemperature.Location = New System.Drawing.Point(70, 289)
        Me.TxTemperature.Margin = New System.Windows.Forms.Padding(0)
        Me.TxTemperature.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxTemperature.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxTemperature.Name = "TxTemperature"
        Me.TxTemperature.Size = New System.Drawing.Size(87, 17)
        Me.TxTemperature.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1, 308)
        Me.Label19.Margin = New System.Windows.Forms.Padding(1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Airspeed"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxAirspeed
        '
        Me.TxAirspeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxAirspeed.Enabled = False
        Me.TxAirspeed.Location = New System.Drawing.Point(70, 306)
        Me.TxAirspeed.Margin = New System.Windows.Forms.Padding(0)
        Me.TxAirspeed.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxAirspeed.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxAirspeed.Name = "TxAirspeed"
        Me.TxAirspeed.Size = New System.Drawing.Size(87, 17)
        Me.TxAirspeed.TabIndex = 37
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(1, 87)
        Me.Label20.Margin = New System.Windows.Forms.Padding(1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Vario"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxVario
        '
        Me.TxVario.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxVario.Enabled = False
        Me.TxVario.Location = New System.Drawing.Point(70, 85)
        Me.TxVario.Margin = New System.Windows.Forms.Padding(0)
        Me.TxVario.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxVario.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxVario.Name = "TxVario"
        Me.TxVario.Size = New System.Drawing.Size(87, 17)
        Me.TxVario.TabIndex = 39
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1, 444)
        Me.Label15.Margin = New System.Windows.Forms.Padding(1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Time"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(1, 325)
        Me.Label21.Margin = New System.Windows.Forms.Padding(1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "GS Volt"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(1, 342)
        Me.Label22.Margin = New System.Windows.Forms.Padding(1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 13)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "GS mAh"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(1, 359)
        Me.Label23.Margin = New System.Windows.Forms.Padding(1)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(68, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Video in"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(1, 427)
        Me.Label24.Margin = New System.Windows.Forms.Padding(1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(68, 13)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "Vid. noise"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'TxGSVolt
        '
        Me.TxGSVolt.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxGSVolt.Enabled = False
        Me.TxGSVolt.Location = New System.Drawing.Point(70, 323)
        Me.TxGSVolt.Margin = New System.Windows.Forms.Padding(0)
        Me.TxGSVolt.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxGSVolt.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxGSVolt.Name = "TxGSVolt"
        Me.TxGSVolt.Size = New System.Drawing.Size(87, 17)
        Me.TxGSVolt.TabIndex = 44
        '
        'TxGSmAh
        '
        Me.TxGSmAh.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxGSmAh.Enabled = False
        Me.TxGSmAh.Location = New System.Drawing.Point(70, 340)
        Me.TxGSmAh.Margin = New System.Windows.Forms.Padding(0)
        Me.TxGSmAh.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxGSmAh.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxGSmAh.Name = "TxGSmAh"
        Me.TxGSmAh.Size = New System.Drawing.Size(87, 17)
        Me.TxGSmAh.TabIndex = 45
        '
        'TxVideoIn
        '
        Me.TxVideoIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxVideoIn.Enabled = False
        Me.TxVideoIn.Location = New System.Drawing.Point(70, 357)
        Me.TxVideoIn.Margin = New System.Windows.Forms.Padding(0)
        Me.TxVideoIn.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxVideoIn.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxVideoIn.Name = "TxVideoIn"
        Me.TxVideoIn.Size = New System.Drawing.Size(87, 17)
        Me.TxVideoIn.TabIndex = 46
        '
        'TxVideoNoise
        '
        Me.TxVideoNoise.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxVideoNoise.Enabled = False
        Me.TxVideoNoise.Location = New System.Drawing.Point(70, 425)
        Me.TxVideoNoise.Margin = New System.Windows.Forms.Padding(0)
        Me.TxVideoNoise.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxVideoNoise.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxVideoNoise.Name = "TxVideoNoise"
        Me.TxVideoNoise.Size = New System.Drawing.Size(87, 17)
        Me.TxVideoNoise.TabIndex = 47
        Me.TxVideoNoise.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.58599!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.41401!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxTime, 0, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.TxCourse, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxDistance, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxAltitude, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxSpeed, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TxLongitude, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TxLatitude, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TxOsdVolt, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.TxPwrVolt, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.TxPwrAmp, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.TxPwrMah, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TxPitch, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TxRoll, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TxFixSat, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxNaviMode, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TxRssi, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TxTemperature, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.TxAirspeed, 1, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TxVario, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 0, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.TxGSVolt, 1, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.TxGSmAh, 1, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.TxVideoIn, 1, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 0, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.TxTimeLapse, 1, 26)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 0, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.TxVideoNoise, 1, 25)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 21)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TxPath, 1, 22)
        Me.TableLayoutPanel1.Controls.Add(Me.TxHDOP, 1, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 23)
        Me.TableLayoutPanel1.Controls.Add(Me.TxDate, 0, 27)
        Me.TableLayoutPanel1.Controls.Add(Me.TxApState, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(516, 3)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 28
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(157, 478)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'TxTime
        '
        Me.TxTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxTime.Enabled = False
        Me.TxTime.Location = New System.Drawing.Point(0, 459)
        Me.TxTime.Margin = New System.Windows.Forms.Padding(0)
        Me.TxTime.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxTime.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxTime.Name = "TxTime"
        Me.TxTime.Size = New System.Drawing.Size(70, 17)
        Me.TxTime.TabIndex = 54
        '
        'TxTimeLapse
        '
        Me.TxTimeLapse.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxTimeLapse.Enabled = False
        Me.TxTimeLapse.Location = New System.Drawing.Point(70, 442)
        Me.TxTimeLapse.Margin = New System.Windows.Forms.Padding(0)
        Me.TxTimeLapse.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxTimeLapse.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxTimeLapse.Name = "TxTimeLapse"
        Me.TxTimeLapse.Size = New System.Drawing.Size(87, 17)
        Me.TxTimeLapse.TabIndex = 29
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(1, 376)
        Me.Label25.Margin = New System.Windows.Forms.Padding(1)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 13)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "Path"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxPath
        '
        Me.TxPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxPath.Enabled = False
        Me.TxPath.Location = New System.Drawing.Point(70, 374)
        Me.TxPath.Margin = New System.Windows.Forms.Padding(0)
        Me.TxPath.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxPath.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxPath.Name = "TxPath"
        Me.TxPath.Size = New System.Drawing.Size(87, 17)
        Me.TxPath.TabIndex = 49
        '
        'TxHDOP
        '
        Me.TxHDOP.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxHDOP.Enabled = False
        Me.TxHDOP.Location = New System.Drawing.Point(70, 391)
        Me.TxHDOP.Margin = New System.Windows.Forms.Padding(0)
        Me.TxHDOP.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxHDOP.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxHDOP.Name = "TxHDOP"
        Me.TxHDOP.Size = New System.Drawing.Size(87, 17)
        Me.TxHDOP.TabIndex = 50
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(1, 393)
        Me.Label26.Margin = New System.Windows.Forms.Padding(1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 13)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "HDOP"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxDate
        '
        Me.TxDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxDate.Enabled = False
        Me.TxDate.Location = New System.Drawing.Point(70, 459)
        Me.TxDate.Margin = New System.Windows.Forms.Padding(0)
        Me.TxDate.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxDate.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxDate.Name = "TxDate"
        Me.TxDate.Size = New System.Drawing.Size(87, 17)
        Me.TxDate.TabIndex = 53
        '
        'CbMetric
        '
        Me.CbMetric.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbMetric.AutoSize = True
        Me.CbMetric.Checked = True
        Me.CbMetric.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbMetric.Location = New System.Drawing.Point(586, 498)
        Me.CbMetric.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CbMetric.Name = "CbMetric"
        Me.CbMetric.Size = New System.Drawing.Size(55, 17)
        Me.CbMetric.TabIndex = 9
        Me.CbMetric.Text = "Metric"
        Me.CbMetric.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(510, 482)
        Me.WebBrowser1.TabIndex = 8
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'TxApState
        '
        Me.TxApState.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxApState.Enabled = False
        Me.TxApState.Location = New System.Drawing.Point(70, 17)
        Me.TxApState.Margin = New System.Windows.Forms.Padding(0)
        Me.TxApState.MaximumSize = New System.Drawing.Size(120, 17)
        Me.TxApState.MinimumSize = New System.Drawing.Size(60, 17)
        Me.TxApState.Name = "TxApState"
        Me.TxApState.Size = New System.Drawing.Size(87, 17)
        Me.TxApState.TabIndex = 25
        '
        'LogViewCtrl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.CbMetric)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(238, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "LogViewCtrl"
        Me.Size = New System.Drawing.Size(679, 536)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Private WithEvents TxCourse As TextBox
    Private WithEvents TxDistance As TextBox
    Private WithEvents TxAltitude As TextBox
    Private WithEvents TxSpeed As TextBox
    Private WithEvents TxLongitude As TextBox
    Private WithEvents TxLatitude As TextBox
    Private WithEvents TxOsdVolt As TextBox
    Private WithEvents TxPwrVolt As TextBox
    Private WithEvents TxPwrAmp As TextBox
    Private WithEvents TxPwrMah As TextBox
    Private WithEvents TxPitch As TextBox
    Private WithEvents TxRoll As TextBox
    Private WithEvents TxFixSat As TextBox
    Private WithEvents TxNaviMode As TextBox
    Private WithEvents TxRssi As TextBox
    Private WithEvents TxTemperature As TextBox
    Private WithEvents TxAirspeed As TextBox
    Private WithEvents TxVario As TextBox
    Private WithEvents TxGSVolt As TextBox
    Private WithEvents TxGSmAh As TextBox
    Private WithEvents TxVideoIn As TextBox
    Private WithEvents TxVideoNoise As TextBox
    Friend WithEvents Label25 As Label
    Private WithEvents TxPath As TextBox
    Friend WithEvents CbMetric As CheckBox
    Private WithEvents TxHDOP As TextBox
    Friend WithEvents Label26 As Label
    Private WithEvents TxDate As TextBox
    Private WithEvents TxTime As TextBox
    Private WithEvents TxTimeLapse As TextBox
    Private WithEvents TxApState As TextBox
End Class
