<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabOSD = New System.Windows.Forms.TabPage()
        Me.TabControlOSD = New FPV_manager.MyTabControl()
        Me.TabOSDFirmware = New System.Windows.Forms.TabPage()
        Me.BtnOSDClearEERAM = New System.Windows.Forms.Button()
        Me.BtnRestartTest = New System.Windows.Forms.Button()
        Me.BtnTestOSD = New System.Windows.Forms.Button()
        Me.BtnCompareOSD = New System.Windows.Forms.Button()
        Me.BtnOSDLedBlink = New System.Windows.Forms.Button()
        Me.BtnOSDStatRefresh = New System.Windows.Forms.Button()
        Me.GroupOSD = New System.Windows.Forms.GroupBox()
        Me.BtnRestoreOSD = New System.Windows.Forms.Button()
        Me.BtnBackupOSD = New System.Windows.Forms.Button()
        Me.TextOSDBootVersion = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.BtnConOSDLanguage = New System.Windows.Forms.Button()
        Me.BtnConOSDFirmware = New System.Windows.Forms.Button()
        Me.TextOSDStatus = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextOSDHwVersion = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextOSDHwID = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextOSDSerial = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextOSDFirmware = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabOSDLayout = New System.Windows.Forms.TabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TxLayoutName = New System.Windows.Forms.TextBox()
        Me.MenuOSDLayout = New System.Windows.Forms.MenuStrip()
        Me.LayReadFromOSD = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayReadCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayReadUser1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayReadUser2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayReadUser3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayReadUser4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayWriteToOSD = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayWriteCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayWriteUser1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayWriteUser2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayWriteUser3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayWriteUser4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayOpenFromFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaySaveToFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.F16Template = New System.Windows.Forms.ToolStripMenuItem()
        Me.F16SmallTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.M644Template = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvertTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompassTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ILSTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmptyTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.curLayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LayoutDesigner = New FPV_manager.Designer()
        Me.TabOsdWaypoints = New System.Windows.Forms.TabPage()
        Me.TabOSDRoutes = New System.Windows.Forms.TabPage()
        Me.Routes = New FPV_manager.Mission()
        Me.TabOsdSettings = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.NumFlightMin = New System.Windows.Forms.NumericUpDown()
        Me.NumFlightHour = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.BtnClearOdo = New System.Windows.Forms.Button()
        Me.NumOdometer = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.MavLinkBPS = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.OSDMavLinkSpeedSave = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RCMenuTim = New System.Windows.Forms.NumericUpDown()
        Me.RCMenuFC = New System.Windows.Forms.RadioButton()
        Me.RCMenuAP = New System.Windows.Forms.RadioButton()
        Me.RCMenuCH = New System.Windows.Forms.NumericUpDown()
        Me.RCMenuBtn = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TmIdEdit = New System.Windows.Forms.NumericUpDown()
        Me.TmIdBtn = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.UserA2_Count = New System.Windows.Forms.RadioButton()
        Me.UserA2_Duty = New System.Windows.Forms.RadioButton()
        Me.UserA2_Freq = New System.Windows.Forms.RadioButton()
        Me.OsdUserA2Tick = New System.Windows.Forms.NumericUpDown()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.UserA2_Period = New System.Windows.Forms.RadioButton()
        Me.UserA2_PulseL = New System.Windows.Forms.RadioButton()
        Me.OsdUserA2Units = New System.Windows.Forms.ComboBox()
        Me.UserA2_PulseH = New System.Windows.Forms.RadioButton()
        Me.UserA2_Sqrt = New System.Windows.Forms.RadioButton()
        Me.UserA2_Lin = New System.Windows.Forms.RadioButton()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.OsdUserA2Offset = New System.Windows.Forms.NumericUpDown()
        Me.OsdUserA2Scale = New System.Windows.Forms.NumericUpDown()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.OsdUserA2Save = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.CallsignTxt = New System.Windows.Forms.TextBox()
        Me.CallsignSave = New System.Windows.Forms.Button()
        Me.GroupCurrentCal = New System.Windows.Forms.GroupBox()
        Me.OSDCurrent = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.OSDCalCurrent = New System.Windows.Forms.NumericUpDown()
        Me.OSDCalCurrentSave = New System.Windows.Forms.Button()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.OSDTemperature = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OSDCalTemp = New System.Windows.Forms.NumericUpDown()
        Me.OSDCalTempSave = New System.Windows.Forms.Button()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TabOSDSymulator = New System.Windows.Forms.TabPage()
        Me.Symulator = New FPV_manager.SymulatorUDP()
        Me.Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.TabAutopilot = New System.Windows.Forms.TabPage()
        Me.TabControlAp = New FPV_manager.MyTabControl()
        Me.TabApFirmware = New System.Windows.Forms.TabPage()
        Me.BtnGetDataLog = New System.Windows.Forms.Button()
        Me.BtnApClearEERAM = New System.Windows.Forms.Button()
        Me.BtnApWriteTest = New System.Windows.Forms.Button()
        Me.BtnCompareAP = New System.Windows.Forms.Button()
        Me.BtnAPStatRefresh = New System.Windows.Forms.Button()
        Me.GroupAP = New System.Windows.Forms.GroupBox()
        Me.BtnRestoreAP = New System.Windows.Forms.Button()
        Me.BtnBackupAP = New System.Windows.Forms.Button()
        Me.TextApBootVersion = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.BtnConApFirmware = New System.Windows.Forms.Button()
        Me.TextApStatus = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextApHwVersion = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextApHwID = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextApSerial = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextApFirmware = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.BtnAPLedBlink = New System.Windows.Forms.Button()
        Me.TabApRadio = New System.Windows.Forms.TabPage()
        Me.LbDIVIN = New System.Windows.Forms.Label()
        Me.SerCHPanel = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Aux5roll = New System.Windows.Forms.NumericUpDown()
        Me.Aux4pitch = New System.Windows.Forms.NumericUpDown()
        Me.Aux5slow = New System.Windows.Forms.NumericUpDown()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Aux4slow = New System.Windows.Forms.NumericUpDown()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Aux3slow = New System.Windows.Forms.NumericUpDown()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Aux2slow = New System.Windows.Forms.NumericUpDown()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.LabelMarkRSSI = New System.Windows.Forms.Label()
        Me.PPMLevelRSSI = New FPV_manager.Level()
        Me.PPMLevel11 = New FPV_manager.Level()
        Me.PPMLevel10 = New FPV_manager.Level()
        Me.PPMLevel9 = New FPV_manager.Level()
        Me.PPMLevel8 = New FPV_manager.Level()
        Me.TxPPMChRSSI = New System.Windows.Forms.TextBox()
        Me.TxPPMCh11 = New System.Windows.Forms.TextBox()
        Me.TxPPMCh10 = New System.Windows.Forms.TextBox()
        Me.TxPPMCh9 = New System.Windows.Forms.TextBox()
        Me.TxPPMCh8 = New System.Windows.Forms.TextBox()
        Me.ChkRSSI = New System.Windows.Forms.CheckBox()
        Me.MapRSSI = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM11 = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM10 = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM9 = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM8 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelPPM10 = New System.Windows.Forms.Label()
        Me.LabelPPM9 = New System.Windows.Forms.Label()
        Me.LabelPPM8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BtnEPA = New System.Windows.Forms.Button()
        Me.PPMLevelOut5 = New FPV_manager.Level()
        Me.PPMLevelOut4 = New FPV_manager.Level()
        Me.PPMLevelOut3 = New FPV_manager.Level()
        Me.PPMLevelOut2 = New FPV_manager.Level()
        Me.PPMLevelOut1 = New FPV_manager.Level()
        Me.TxPPMOutCh5 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TxPPMOutCh4 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TxPPMOutCh3 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TxPPMOutCh2 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TxPPMOutCh1 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioDivCPPM = New System.Windows.Forms.RadioButton()
        Me.RadioDivSBUS = New System.Windows.Forms.RadioButton()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.LabelMODE = New System.Windows.Forms.Label()
        Me.TxPPMZero5 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.BtnSaveSerial = New System.Windows.Forms.Button()
        Me.TxPPMZero4 = New System.Windows.Forms.TextBox()
        Me.RadioSBUS = New System.Windows.Forms.RadioButton()
        Me.RadioPPM2 = New System.Windows.Forms.RadioButton()
        Me.RadioPPM1 = New System.Windows.Forms.RadioButton()
        Me.TxPPMZero3 = New System.Windows.Forms.TextBox()
        Me.RadioPPM0 = New System.Windows.Forms.RadioButton()
        Me.MapPPM7 = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM6 = New System.Windows.Forms.NumericUpDown()
        Me.TxPPMZero2 = New System.Windows.Forms.TextBox()
        Me.MapPPM5 = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM4 = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM3 = New System.Windows.Forms.NumericUpDown()
        Me.TxPPMZero1 = New System.Windows.Forms.TextBox()
        Me.MapPPM2 = New System.Windows.Forms.NumericUpDown()
        Me.MapPPM1 = New System.Windows.Forms.NumericUpDown()
        Me.PPMLevel7 = New FPV_manager.Level()
        Me.PPMLevel6 = New FPV_manager.Level()
        Me.PPMLevel5 = New FPV_manager.Level()
        Me.PPMLevel4 = New FPV_manager.Level()
        Me.PPMLevel3 = New FPV_manager.Level()
        Me.PPMLevel2 = New FPV_manager.Level()
        Me.PPMLevel1 = New FPV_manager.Level()
        Me.TxPPMCh7 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TxPPMCh6 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TxPPMCh5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxPPMCh4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxPPMCh3 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxPPMCh2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxPPMCh1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabApCalibration = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxPitch = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TxRoll = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.ADE_edf = New System.Windows.Forms.NumericUpDown()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.PresError = New System.Windows.Forms.Label()
        Me.TextBaroTemp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBaroAlt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBaroPress = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnGClear = New System.Windows.Forms.Button()
        Me.TabImage = New System.Windows.Forms.ImageList(Me.components)
        Me.GyroError = New System.Windows.Forms.Label()
        Me.BtnGZeroMin = New System.Windows.Forms.Button()
        Me.BtnGZeroMid = New System.Windows.Forms.Button()
        Me.TextGTemp = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextGZeroZ = New System.Windows.Forms.NumericUpDown()
        Me.TextGZeroY = New System.Windows.Forms.NumericUpDown()
        Me.TextGZeroX = New System.Windows.Forms.NumericUpDown()
        Me.TextGAxisX = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextGAxisZ = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextGAxisY = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.BtnGZeroMax = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnAccCalibration = New System.Windows.Forms.Button()
        Me.AccError = New System.Windows.Forms.Label()
        Me.TextAccGforce = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.BtnAccZero = New System.Windows.Forms.Button()
        Me.BtnAccReadZero = New System.Windows.Forms.Button()
        Me.TextAccZeroZ = New System.Windows.Forms.NumericUpDown()
        Me.TextAccZeroY = New System.Windows.Forms.NumericUpDown()
        Me.TextAccZeroX = New System.Windows.Forms.NumericUpDown()
        Me.TextAccX = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextAccZ = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextAccY = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.BtnAccWriteZeroZ = New System.Windows.Forms.Button()
        Me.BtnAccWriteZeroY = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.BtnAccWriteZeroX = New System.Windows.Forms.Button()
        Me.GroupMagnetometer = New System.Windows.Forms.GroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.MagError = New System.Windows.Forms.Label()
        Me.TextMagTemp = New System.Windows.Forms.TextBox()
        Me.LabelTemp = New System.Windows.Forms.Label()
        Me.MagZero = New System.Windows.Forms.Button()
        Me.MagZeroRead = New System.Windows.Forms.Button()
        Me.TextMZeroZ = New System.Windows.Forms.NumericUpDown()
        Me.TextMZeroY = New System.Windows.Forms.NumericUpDown()
        Me.TextMZeroX = New System.Windows.Forms.NumericUpDown()
        Me.TextMagHead = New System.Windows.Forms.TextBox()
        Me.TextMagX = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextMagZ = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextMagY = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.MZeroZWrite = New System.Windows.Forms.Button()
        Me.MZeroYWrite = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.MZeroXWrite = New System.Windows.Forms.Button()
        Me.TabApSettings = New System.Windows.Forms.TabPage()
        Me.DedalusSet = New FPV_manager.DedalusSetCtrl()
        Me.TabAPGraph = New System.Windows.Forms.TabPage()
        Me.RTGraph = New FPV_manager.RT_Graph()
        Me.TabAntenna = New System.Windows.Forms.TabPage()
        Me.TabControlAnt = New FPV_manager.MyTabControl()
        Me.AntFirmware = New System.Windows.Forms.TabPage()
        Me.BtnEERAMTestGS = New System.Windows.Forms.Button()
        Me.BtnCompareGS = New System.Windows.Forms.Button()
        Me.GSLedBlink = New System.Windows.Forms.Button()
        Me.GroupAnt = New System.Windows.Forms.GroupBox()
        Me.BtnRestoreGS = New System.Windows.Forms.Button()
        Me.BtnBackupGS = New System.Windows.Forms.Button()
        Me.TextGSBootVersion = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnConAntLanguage = New System.Windows.Forms.Button()
        Me.BtnConAntFirmware = New System.Windows.Forms.Button()
        Me.TextGSstatus = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextGSHwVersion = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextGSHwID = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextGSserial = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextGSFirmware = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.AntLog = New System.Windows.Forms.TabPage()
        Me.LogView = New FPV_manager.LogViewCtrl()
        Me.MenuGSlog = New System.Windows.Forms.MenuStrip()
        Me.OpenGSLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveGSLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.KLMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogSaveCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportGSlog = New System.Windows.Forms.ToolStripMenuItem()
        Me.GSLTrack = New System.Windows.Forms.ToolStripMenuItem()
        Me.SerialRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLogName = New System.Windows.Forms.ToolStripTextBox()
        Me.MapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapGooRoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapGooHybrid = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapYandexStreet = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapYandexSatellite = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapArcGISTopography = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapArcGISSatellite = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapOpenStreet = New System.Windows.Forms.ToolStripMenuItem()
        Me.AntTrack = New System.Windows.Forms.TabPage()
        Me.TrackView = New FPV_manager.LogViewCtrl()
        Me.TabSimUDP = New System.Windows.Forms.TabPage()
        Me.SimUDP = New FPV_manager.SymulatorUDP()
        Me.TabAbout = New System.Windows.Forms.TabPage()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkPortal = New System.Windows.Forms.LinkLabel()
        Me.LinkRCFPV = New System.Windows.Forms.LinkLabel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LinkRCG = New System.Windows.Forms.LinkLabel()
        Me.GarrolioLinkPol = New System.Windows.Forms.LinkLabel()
        Me.GarrolioLinkEng = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ReadFromOSDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteToOSDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileLayout = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileLayout = New System.Windows.Forms.SaveFileDialog()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.ProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RegisterStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.APCalTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StatTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OpenGSLogFile = New System.Windows.Forms.OpenFileDialog()
        Me.SaveCSVLogFile = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileSettings = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileSettings = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.MagNotPresent = New System.Windows.Forms.Label()
        Me.TabControlMain.SuspendLayout()
        Me.TabOSD.SuspendLayout()
        Me.TabControlOSD.SuspendLayout()
        Me.TabOSDFirmware.SuspendLayout()
        Me.GroupOSD.SuspendLayout()
        Me.TabOSDLayout.SuspendLayout()
        Me.MenuOSDLayout.SuspendLayout()
        Me.TabOSDRoutes.SuspendLayout()
        Me.TabOsdSettings.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumFlightMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumFlightHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumOdometer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.RCMenuTim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RCMenuCH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox15.SuspendLayout()
        CType(Me.TmIdEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.OsdUserA2Tick, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OsdUserA2Offset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OsdUserA2Scale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.GroupCurrentCal.SuspendLayout()
        CType(Me.OSDCalCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.OSDCalTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOSDSymulator.SuspendLayout()
        Me.TabAutopilot.SuspendLayout()
        Me.TabControlAp.SuspendLayout()
        Me.TabApFirmware.SuspendLayout()
        Me.GroupAP.SuspendLayout()
        Me.TabApRadio.SuspendLayout()
        Me.SerCHPanel.SuspendLayout()
        CType(Me.Aux5roll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aux4pitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aux5slow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aux4slow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aux3slow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aux2slow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapRSSI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.MapPPM7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapPPM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabApCalibration.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.ADE_edf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TextGTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextGZeroZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextGZeroY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextGZeroX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TextAccZeroZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextAccZeroY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextAccZeroX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupMagnetometer.SuspendLayout()
        CType(Me.TextMZeroZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextMZeroY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextMZeroX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabApSettings.SuspendLayout()
        Me.TabAPGraph.SuspendLayout()
        Me.TabAntenna.SuspendLayout()
        Me.TabControlAnt.SuspendLayout()
        Me.AntFirmware.SuspendLayout()
        Me.GroupAnt.SuspendLayout()
        Me.AntLog.SuspendLayout()
        Me.MenuGSlog.SuspendLayout()
        Me.AntTrack.SuspendLayout()
        Me.TabSimUDP.SuspendLayout()
        Me.TabAbout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlMain
        '
        resources.ApplyResources(Me.TabControlMain, "TabControlMain")
        Me.TabControlMain.Controls.Add(Me.TabOSD)
        Me.TabControlMain.Controls.Add(Me.TabAutopilot)
        Me.TabControlMain.Controls.Add(Me.TabAntenna)
        Me.TabControlMain.Controls.Add(Me.TabSimUDP)
        Me.TabControlMain.Controls.Add(Me.TabAbout)
        Me.TabControlMain.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabControlMain.ImageList = Me.Icons
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedIndex = 0
        '
        'TabOSD
        '
        Me.TabOSD.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.TabOSD, "TabOSD")
        Me.TabOSD.Controls.Add(Me.TabControlOSD)
        Me.TabOSD.Name = "TabOSD"
        '
        'TabControlOSD
        '
        resources.ApplyResources(Me.TabControlOSD, "TabControlOSD")
        Me.TabControlOSD.Controls.Add(Me.TabOSDFirmware)
        Me.TabControlOSD.Controls.Add(Me.TabOSDLayout)
        Me.TabControlOSD.Controls.Add(Me.TabOsdWaypoints)
        Me.TabControlOSD.Controls.Add(Me.TabOSDRoutes)
        Me.TabControlOSD.Controls.Add(Me.TabOsdSettings)
        Me.TabControlOSD.Controls.Add(Me.TabOSDSymulator)
        Me.TabControlOSD.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControlOSD.ImageList = Me.Icons
        Me.TabControlOSD.Multiline = True
        Me.TabControlOSD.Name = "TabControlOSD"
        Me.TabControlOSD.SelectedIndex = 0
        Me.TabControlOSD.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'TabOSDFirmware
        '
        Me.TabOSDFirmware.BackColor = System.Drawing.Color.Gainsboro
        Me.TabOSDFirmware.Controls.Add(Me.BtnOSDClearEERAM)
        Me.TabOSDFirmware.Controls.Add(Me.BtnRestartTest)
        Me.TabOSDFirmware.Controls.Add(Me.BtnTestOSD)
        Me.TabOSDFirmware.Controls.Add(Me.BtnCompareOSD)
        Me.TabOSDFirmware.Controls.Add(Me.BtnOSDLedBlink)
        Me.TabOSDFirmware.Controls.Add(Me.BtnOSDStatRefresh)
        Me.TabOSDFirmware.Controls.Add(Me.GroupOSD)
        resources.ApplyResources(Me.TabOSDFirmware, "TabOSDFirmware")
        Me.TabOSDFirmware.Name = "TabOSDFirmware"
        '
        'BtnOSDClearEERAM
        '
        resources.ApplyResources(Me.BtnOSDClearEERAM, "BtnOSDClearEERAM")
        Me.BtnOSDClearEERAM.Name = "BtnOSDClearEERAM"
        Me.BtnOSDClearEERAM.UseVisualStyleBackColor = True
        '
        'BtnRestartTest
        '
        resources.ApplyResources(Me.BtnRestartTest, "BtnRestartTest")
        Me.BtnRestartTest.Name = "BtnRestartTest"
        Me.BtnRestartTest.UseVisualStyleBackColor = True
        '
        'BtnTestOSD
        '
        resources.ApplyResources(Me.BtnTestOSD, "BtnTestOSD")
        Me.BtnTestOSD.Name = "BtnTestOSD"
        Me.BtnTestOSD.UseVisualStyleBackColor = True
        '
        'BtnCompareOSD
        '
        resources.ApplyResources(Me.BtnCompareOSD, "BtnCompareOSD")
        Me.BtnCompareOSD.Name = "BtnCompareOSD"
        Me.BtnCompareOSD.UseVisualStyleBackColor = True
        '
        'BtnOSDLedBlink
        '
        Me.BtnOSDLedBlink.BackColor = System.Drawing.Color.Transparent
        Me.BtnOSDLedBlink.Image = My.Resources.Resources.ledoff
        resources.ApplyResources(Me.BtnOSDLedBlink, "BtnOSDLedBlink")
        Me.BtnOSDLedBlink.Name = "BtnOSDLedBlink"
        Me.BtnOSDLedBlink.UseVisualStyleBackColor = False
        '
        'BtnOSDStatRefresh
        '
        Me.BtnOSDStatRefresh.BackColor = System.Drawing.Color.Transparent
        Me.BtnOSDStatRefresh.Image = My.Resources.Resources.arrow_refresh
        resources.ApplyResources(Me.BtnOSDStatRefresh, "BtnOSDStatRefresh")
        Me.BtnOSDStatRefresh.Name = "BtnOSDStatRefresh"
        Me.BtnOSDStatRefresh.UseVisualStyleBackColor = False
        '
        'GroupOSD
        '
        Me.GroupOSD.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        resources.ApplyResources(Me.GroupOSD, "GroupOSD")
        Me.GroupOSD.Controls.Add(Me.BtnRestoreOSD)
        Me.GroupOSD.Controls.Add(Me.BtnBackupOSD)
        Me.GroupOSD.Controls.Add(Me.TextOSDBootVersion)
        Me.GroupOSD.Controls.Add(Me.Label100)
        Me.GroupOSD.Controls.Add(Me.BtnConOSDLanguage)
        Me.GroupOSD.Controls.Add(Me.BtnConOSDFirmware)
        Me.GroupOSD.Controls.Add(Me.TextOSDStatus)
        Me.GroupOSD.Controls.Add(Me.Label1)
        Me.GroupOSD.Controls.Add(Me.TextOSDHwVersion)
        Me.GroupOSD.Controls.Add(Me.Label7)
        Me.GroupOSD.Controls.Add(Me.TextOSDHwID)
        Me.GroupOSD.Controls.Add(Me.Label27)
        Me.GroupOSD.Controls.Add(Me.TextOSDSerial)
        Me.GroupOSD.Controls.Add(Me.Label30)
        Me.GroupOSD.Controls.Add(Me.TextOSDFirmware)
        Me.GroupOSD.Controls.Add(Me.Label31)
        Me.GroupOSD.Name = "GroupOSD"
        Me.GroupOSD.TabStop = False
        '
        'BtnRestoreOSD
        '
        Me.BtnRestoreOSD.BackColor = System.Drawing.Color.Transparent
        Me.BtnRestoreOSD.Image = My.Resources.Resources.server_go
        resources.ApplyResources(Me.BtnRestoreOSD, "BtnRestoreOSD")
        Me.BtnRestoreOSD.Name = "BtnRestoreOSD"
        Me.BtnRestoreOSD.UseVisualStyleBackColor = False
        '
        'BtnBackupOSD
        '
        Me.BtnBackupOSD.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackupOSD.Image = My.Resources.Resources.server_to
        resources.ApplyResources(Me.BtnBackupOSD, "BtnBackupOSD")
        Me.BtnBackupOSD.Name = "BtnBackupOSD"
        Me.BtnBackupOSD.UseVisualStyleBackColor = False
        '
        'TextOSDBootVersion
        '
        resources.ApplyResources(Me.TextOSDBootVersion, "TextOSDBootVersion")
        Me.TextOSDBootVersion.Name = "TextOSDBootVersion"
        Me.TextOSDBootVersion.ReadOnly = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Name = "Label100"
        '
        'BtnConOSDLanguage
        '
        Me.BtnConOSDLanguage.BackColor = System.Drawing.Color.Transparent
        Me.BtnConOSDLanguage.Image = My.Resources.Resources.world
        resources.ApplyResources(Me.BtnConOSDLanguage, "BtnConOSDLanguage")
        Me.BtnConOSDLanguage.Name = "BtnConOSDLanguage"
        Me.BtnConOSDLanguage.UseVisualStyleBackColor = False
        '
        'BtnConOSDFirmware
        '
        Me.BtnConOSDFirmware.BackColor = System.Drawing.Color.Transparent
        Me.BtnConOSDFirmware.Image = My.Resources.Resources.processor
        resources.ApplyResources(Me.BtnConOSDFirmware, "BtnConOSDFirmware")
        Me.BtnConOSDFirmware.Name = "BtnConOSDFirmware"
        Me.BtnConOSDFirmware.UseVisualStyleBackColor = False
        '
        'TextOSDStatus
        '
        resources.ApplyResources(Me.TextOSDStatus, "TextOSDStatus")
        Me.TextOSDStatus.Name = "TextOSDStatus"
        Me.TextOSDStatus.ReadOnly = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextOSDHwVersion
        '
        resources.ApplyResources(Me.TextOSDHwVersion, "TextOSDHwVersion")
        Me.TextOSDHwVersion.Name = "TextOSDHwVersion"
        Me.TextOSDHwVersion.ReadOnly = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TextOSDHwID
        '
        resources.ApplyResources(Me.TextOSDHwID, "TextOSDHwID")
        Me.TextOSDHwID.Name = "TextOSDHwID"
        Me.TextOSDHwID.ReadOnly = True
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'TextOSDSerial
        '
        resources.ApplyResources(Me.TextOSDSerial, "TextOSDSerial")
        Me.TextOSDSerial.Name = "TextOSDSerial"
        Me.TextOSDSerial.ReadOnly = True
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'TextOSDFirmware
        '
        resources.ApplyResources(Me.TextOSDFirmware, "TextOSDFirmware")
        Me.TextOSDFirmware.Name = "TextOSDFirmware"
        Me.TextOSDFirmware.ReadOnly = True
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'TabOSDLayout
        '
        Me.TabOSDLayout.BackColor = System.Drawing.Color.Gainsboro
        Me.TabOSDLayout.Controls.Add(Me.Label61)
        Me.TabOSDLayout.Controls.Add(Me.TxLayoutName)
        Me.TabOSDLayout.Controls.Add(Me.MenuOSDLayout)
        Me.TabOSDLayout.Controls.Add(Me.LayoutDesigner)
        resources.ApplyResources(Me.TabOSDLayout, "TabOSDLayout")
        Me.TabOSDLayout.Name = "TabOSDLayout"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'TxLayoutName
        '
        resources.ApplyResources(Me.TxLayoutName, "TxLayoutName")
        Me.TxLayoutName.Name = "TxLayoutName"
        '
        'MenuOSDLayout
        '
        resources.ApplyResources(Me.MenuOSDLayout, "MenuOSDLayout")
        Me.MenuOSDLayout.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LayReadFromOSD, Me.LayWriteToOSD, Me.LayOpenFromFile, Me.LaySaveToFile, Me.LayTemplate, Me.curLayout, Me.ViewToolStripMenuItem})
        Me.MenuOSDLayout.Name = "MenuOSDLayout"
        '
        'LayReadFromOSD
        '
        Me.LayReadFromOSD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LayReadCurrent, Me.LayReadUser1, Me.LayReadUser2, Me.LayReadUser3, Me.LayReadUser4})
        Me.LayReadFromOSD.Name = "LayReadFromOSD"
        resources.ApplyResources(Me.LayReadFromOSD, "LayReadFromOSD")
        '
        'LayReadCurrent
        '
        Me.LayReadCurrent.Name = "LayReadCurrent"
        resources.ApplyResources(Me.LayReadCurrent, "LayReadCurrent")
        '
        'LayReadUser1
        '
        Me.LayReadUser1.Name = "LayReadUser1"
        resources.ApplyResources(Me.LayReadUser1, "LayReadUser1")
        '
        'LayReadUser2
        '
        Me.LayReadUser2.Name = "LayReadUser2"
        resources.ApplyResources(Me.LayReadUser2, "LayReadUser2")
        '
        'LayReadUser3
        '
        Me.LayReadUser3.Name = "LayReadUser3"
        resources.ApplyResources(Me.LayReadUser3, "LayReadUser3")
        '
        'LayReadUser4
        '
        Me.LayReadUser4.Name = "LayReadUser4"
        resources.ApplyResources(Me.LayReadUser4, "LayReadUser4")
        '
        'LayWriteToOSD
        '
        Me.LayWriteToOSD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LayWriteCurrent, Me.LayWriteUser1, Me.LayWriteUser2, Me.LayWriteUser3, Me.LayWriteUser4})
        Me.LayWriteToOSD.Name = "LayWriteToOSD"
        resources.ApplyResources(Me.LayWriteToOSD, "LayWriteToOSD")
        '
        'LayWriteCurrent
        '
        Me.LayWriteCurrent.Name = "LayWriteCurrent"
        resources.ApplyResources(Me.LayWriteCurrent, "LayWriteCurrent")
        '
        'LayWriteUser1
        '
        Me.LayWriteUser1.Name = "LayWriteUser1"
        resources.ApplyResources(Me.LayWriteUser1, "LayWriteUser1")
        '
        'LayWriteUser2
        '
        Me.LayWriteUser2.Name = "LayWriteUser2"
        resources.ApplyResources(Me.LayWriteUser2, "LayWriteUser2")
        '
        'LayWriteUser3
        '
        Me.LayWriteUser3.Name = "LayWriteUser3"
        resources.ApplyResources(Me.LayWriteUser3, "LayWriteUser3")
        '
        'LayWriteUser4
        '
        Me.LayWriteUser4.Name = "LayWriteUser4"
        resources.ApplyResources(Me.LayWriteUser4, "LayWriteUser4")
        '
        'LayOpenFromFile
        '
        Me.LayOpenFromFile.Name = "LayOpenFromFile"
        resources.ApplyResources(Me.LayOpenFromFile, "LayOpenFromFile")
        '
        'LaySaveToFile
        '
        Me.LaySaveToFile.Name = "LaySaveToFile"
        resources.ApplyResources(Me.LaySaveToFile, "LaySaveToFile")
        '
        'LayTemplate
        '
        Me.LayTemplate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F16Template, Me.F16SmallTemplate, Me.M644Template, Me.InvertTemplate, Me.CompassTemplate, Me.ILSTemplate, Me.EmptyTemplate})
        Me.LayTemplate.Name = "LayTemplate"
        resources.ApplyResources(Me.LayTemplate, "LayTemplate")
        '
        'F16Template
        '
        Me.F16Template.Name = "F16Template"
        resources.ApplyResources(Me.F16Template, "F16Template")
        '
        'F16SmallTemplate
        '
        Me.F16SmallTemplate.Name = "F16SmallTemplate"
        resources.ApplyResources(Me.F16SmallTemplate, "F16SmallTemplate")
        '
        'M644Template
        '
        Me.M644Template.Name = "M644Template"
        resources.ApplyResources(Me.M644Template, "M644Template")
        '
        'InvertTemplate
        '
        Me.InvertTemplate.Name = "InvertTemplate"
        resources.ApplyResources(Me.InvertTemplate, "InvertTemplate")
        '
        'CompassTemplate
        '
        Me.CompassTemplate.Name = "CompassTemplate"
        resources.ApplyResources(Me.CompassTemplate, "CompassTemplate")
        '
        'ILSTemplate
        '
        Me.ILSTemplate.Name = "ILSTemplate"
        resources.ApplyResources(Me.ILSTemplate, "ILSTemplate")
        '
        'EmptyTemplate
        '
        Me.EmptyTemplate.Name = "EmptyTemplate"
        resources.ApplyResources(Me.EmptyTemplate, "EmptyTemplate")
        '
        'curLayout
        '
        Me.curLayout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.curLayout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.curLayout, "curLayout")
        Me.curLayout.Name = "curLayout"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GridToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        '
        'GridToolStripMenuItem
        '
        Me.GridToolStripMenuItem.CheckOnClick = True
        Me.GridToolStripMenuItem.Name = "GridToolStripMenuItem"
        resources.ApplyResources(Me.GridToolStripMenuItem, "GridToolStripMenuItem")
        '
        'LayoutDesigner
        '
        Me.LayoutDesigner.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.LayoutDesigner, "LayoutDesigner")
        Me.LayoutDesigner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LayoutDesigner.Name = "LayoutDesigner"
        '
        'TabOsdWaypoints
        '
        Me.TabOsdWaypoints.BackColor = System.Drawing.Color.Gainsboro
        resources.ApplyResources(Me.TabOsdWaypoints, "TabOsdWaypoints")
        Me.TabOsdWaypoints.Name = "TabOsdWaypoints"
        '
        'TabOSDRoutes
        '
        Me.TabOSDRoutes.BackColor = System.Drawing.Color.Gainsboro
        Me.TabOSDRoutes.Controls.Add(Me.Routes)
        resources.ApplyResources(Me.TabOSDRoutes, "TabOSDRoutes")
        Me.TabOSDRoutes.Name = "TabOSDRoutes"
        '
        'Routes
        '
        resources.ApplyResources(Me.Routes, "Routes")
        Me.Routes.Name = "Routes"
        '
        'TabOsdSettings
        '
        Me.TabOsdSettings.BackColor = System.Drawing.Color.Gainsboro
        Me.TabOsdSettings.Controls.Add(Me.GroupBox9)
        Me.TabOsdSettings.Controls.Add(Me.GroupBox8)
        Me.TabOsdSettings.Controls.Add(Me.GroupBox5)
        Me.TabOsdSettings.Controls.Add(Me.GroupBox15)
        Me.TabOsdSettings.Controls.Add(Me.GroupBox13)
        Me.TabOsdSettings.Controls.Add(Me.GroupBox12)
        Me.TabOsdSettings.Controls.Add(Me.GroupCurrentCal)
        Me.TabOsdSettings.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.TabOsdSettings, "TabOsdSettings")
        Me.TabOsdSettings.Name = "TabOsdSettings"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox9.Controls.Add(Me.Label69)
        Me.GroupBox9.Controls.Add(Me.Label68)
        Me.GroupBox9.Controls.Add(Me.NumFlightMin)
        Me.GroupBox9.Controls.Add(Me.NumFlightHour)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.BtnClearOdo)
        Me.GroupBox9.Controls.Add(Me.NumOdometer)
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        '
        'NumFlightMin
        '
        resources.ApplyResources(Me.NumFlightMin, "NumFlightMin")
        Me.NumFlightMin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumFlightMin.Name = "NumFlightMin"
        Me.ToolTipMain.SetToolTip(Me.NumFlightMin, resources.GetString("NumFlightMin.ToolTip"))
        '
        'NumFlightHour
        '
        resources.ApplyResources(Me.NumFlightHour, "NumFlightHour")
        Me.NumFlightHour.Maximum = New Decimal(New Integer() {900000, 0, 0, 0})
        Me.NumFlightHour.Name = "NumFlightHour"
        Me.ToolTipMain.SetToolTip(Me.NumFlightHour, resources.GetString("NumFlightHour.ToolTip"))
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'BtnClearOdo
        '
        resources.ApplyResources(Me.BtnClearOdo, "BtnClearOdo")
        Me.BtnClearOdo.Name = "BtnClearOdo"
        Me.BtnClearOdo.UseVisualStyleBackColor = True
        '
        'NumOdometer
        '
        resources.ApplyResources(Me.NumOdometer, "NumOdometer")
        Me.NumOdometer.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.NumOdometer.Name = "NumOdometer"
        Me.ToolTipMain.SetToolTip(Me.NumOdometer, resources.GetString("NumOdometer.ToolTip"))
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.Label73)
        Me.GroupBox8.Controls.Add(Me.MavLinkBPS)
        Me.GroupBox8.Controls.Add(Me.Label63)
        Me.GroupBox8.Controls.Add(Me.OSDMavLinkSpeedSave)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'MavLinkBPS
        '
        Me.MavLinkBPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MavLinkBPS.FormattingEnabled = True
        Me.MavLinkBPS.Items.AddRange(New Object() {resources.GetString("MavLinkBPS.Items"), resources.GetString("MavLinkBPS.Items1"), resources.GetString("MavLinkBPS.Items2")})
        resources.ApplyResources(Me.MavLinkBPS, "MavLinkBPS")
        Me.MavLinkBPS.Name = "MavLinkBPS"
        Me.ToolTipMain.SetToolTip(Me.MavLinkBPS, resources.GetString("MavLinkBPS.ToolTip"))
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        '
        'OSDMavLinkSpeedSave
        '
        resources.ApplyResources(Me.OSDMavLinkSpeedSave, "OSDMavLinkSpeedSave")
        Me.OSDMavLinkSpeedSave.Name = "OSDMavLinkSpeedSave"
        Me.OSDMavLinkSpeedSave.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.RCMenuTim)
        Me.GroupBox5.Controls.Add(Me.RCMenuFC)
        Me.GroupBox5.Controls.Add(Me.RCMenuAP)
        Me.GroupBox5.Controls.Add(Me.RCMenuCH)
        Me.GroupBox5.Controls.Add(Me.RCMenuBtn)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'RCMenuTim
        '
        resources.ApplyResources(Me.RCMenuTim, "RCMenuTim")
        Me.RCMenuTim.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.RCMenuTim.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.RCMenuTim.Name = "RCMenuTim"
        Me.ToolTipMain.SetToolTip(Me.RCMenuTim, resources.GetString("RCMenuTim.ToolTip"))
        Me.RCMenuTim.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'RCMenuFC
        '
        resources.ApplyResources(Me.RCMenuFC, "RCMenuFC")
        Me.RCMenuFC.Name = "RCMenuFC"
        Me.ToolTipMain.SetToolTip(Me.RCMenuFC, resources.GetString("RCMenuFC.ToolTip"))
        Me.RCMenuFC.UseVisualStyleBackColor = True
        '
        'RCMenuAP
        '
        resources.ApplyResources(Me.RCMenuAP, "RCMenuAP")
        Me.RCMenuAP.Checked = True
        Me.RCMenuAP.Name = "RCMenuAP"
        Me.RCMenuAP.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.RCMenuAP, resources.GetString("RCMenuAP.ToolTip"))
        Me.RCMenuAP.UseVisualStyleBackColor = True
        '
        'RCMenuCH
        '
        resources.ApplyResources(Me.RCMenuCH, "RCMenuCH")
        Me.RCMenuCH.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.RCMenuCH.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.RCMenuCH.Name = "RCMenuCH"
        Me.ToolTipMain.SetToolTip(Me.RCMenuCH, resources.GetString("RCMenuCH.ToolTip"))
        Me.RCMenuCH.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'RCMenuBtn
        '
        resources.ApplyResources(Me.RCMenuBtn, "RCMenuBtn")
        Me.RCMenuBtn.Name = "RCMenuBtn"
        Me.RCMenuBtn.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox15.Controls.Add(Me.Label14)
        Me.GroupBox15.Controls.Add(Me.TmIdEdit)
        Me.GroupBox15.Controls.Add(Me.TmIdBtn)
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'TmIdEdit
        '
        Me.TmIdEdit.Hexadecimal = True
        resources.ApplyResources(Me.TmIdEdit, "TmIdEdit")
        Me.TmIdEdit.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.TmIdEdit.Name = "TmIdEdit"
        Me.ToolTipMain.SetToolTip(Me.TmIdEdit, resources.GetString("TmIdEdit.ToolTip"))
        '
        'TmIdBtn
        '
        resources.ApplyResources(Me.TmIdBtn, "TmIdBtn")
        Me.TmIdBtn.Name = "TmIdBtn"
        Me.TmIdBtn.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox13.Controls.Add(Me.UserA2_Count)
        Me.GroupBox13.Controls.Add(Me.UserA2_Duty)
        Me.GroupBox13.Controls.Add(Me.UserA2_Freq)
        Me.GroupBox13.Controls.Add(Me.OsdUserA2Tick)
        Me.GroupBox13.Controls.Add(Me.Label71)
        Me.GroupBox13.Controls.Add(Me.UserA2_Period)
        Me.GroupBox13.Controls.Add(Me.UserA2_PulseL)
        Me.GroupBox13.Controls.Add(Me.OsdUserA2Units)
        Me.GroupBox13.Controls.Add(Me.UserA2_PulseH)
        Me.GroupBox13.Controls.Add(Me.UserA2_Sqrt)
        Me.GroupBox13.Controls.Add(Me.UserA2_Lin)
        Me.GroupBox13.Controls.Add(Me.Label101)
        Me.GroupBox13.Controls.Add(Me.OsdUserA2Offset)
        Me.GroupBox13.Controls.Add(Me.OsdUserA2Scale)
        Me.GroupBox13.Controls.Add(Me.Label98)
        Me.GroupBox13.Controls.Add(Me.OsdUserA2Save)
        Me.GroupBox13.Controls.Add(Me.Label99)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'UserA2_Count
        '
        resources.ApplyResources(Me.UserA2_Count, "UserA2_Count")
        Me.UserA2_Count.Name = "UserA2_Count"
        Me.UserA2_Count.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_Count, resources.GetString("UserA2_Count.ToolTip"))
        Me.UserA2_Count.UseVisualStyleBackColor = True
        '
        'UserA2_Duty
        '
        resources.ApplyResources(Me.UserA2_Duty, "UserA2_Duty")
        Me.UserA2_Duty.Name = "UserA2_Duty"
        Me.UserA2_Duty.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_Duty, resources.GetString("UserA2_Duty.ToolTip"))
        Me.UserA2_Duty.UseVisualStyleBackColor = True
        '
        'UserA2_Freq
        '
        resources.ApplyResources(Me.UserA2_Freq, "UserA2_Freq")
        Me.UserA2_Freq.Name = "UserA2_Freq"
        Me.UserA2_Freq.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_Freq, resources.GetString("UserA2_Freq.ToolTip"))
        Me.UserA2_Freq.UseVisualStyleBackColor = True
        '
        'OsdUserA2Tick
        '
        resources.ApplyResources(Me.OsdUserA2Tick, "OsdUserA2Tick")
        Me.OsdUserA2Tick.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.OsdUserA2Tick.Name = "OsdUserA2Tick"
        Me.ToolTipMain.SetToolTip(Me.OsdUserA2Tick, resources.GetString("OsdUserA2Tick.ToolTip"))
        Me.OsdUserA2Tick.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        '
        'UserA2_Period
        '
        resources.ApplyResources(Me.UserA2_Period, "UserA2_Period")
        Me.UserA2_Period.Name = "UserA2_Period"
        Me.UserA2_Period.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_Period, resources.GetString("UserA2_Period.ToolTip"))
        Me.UserA2_Period.UseVisualStyleBackColor = True
        '
        'UserA2_PulseL
        '
        resources.ApplyResources(Me.UserA2_PulseL, "UserA2_PulseL")
        Me.UserA2_PulseL.Name = "UserA2_PulseL"
        Me.UserA2_PulseL.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_PulseL, resources.GetString("UserA2_PulseL.ToolTip"))
        Me.UserA2_PulseL.UseVisualStyleBackColor = True
        '
        'OsdUserA2Units
        '
        Me.OsdUserA2Units.FormattingEnabled = True
        Me.OsdUserA2Units.Items.AddRange(New Object() {resources.GetString("OsdUserA2Units.Items"), resources.GetString("OsdUserA2Units.Items1")})
        resources.ApplyResources(Me.OsdUserA2Units, "OsdUserA2Units")
        Me.OsdUserA2Units.Name = "OsdUserA2Units"
        Me.ToolTipMain.SetToolTip(Me.OsdUserA2Units, resources.GetString("OsdUserA2Units.ToolTip"))
        '
        'UserA2_PulseH
        '
        resources.ApplyResources(Me.UserA2_PulseH, "UserA2_PulseH")
        Me.UserA2_PulseH.Name = "UserA2_PulseH"
        Me.UserA2_PulseH.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_PulseH, resources.GetString("UserA2_PulseH.ToolTip"))
        Me.UserA2_PulseH.UseVisualStyleBackColor = True
        '
        'UserA2_Sqrt
        '
        resources.ApplyResources(Me.UserA2_Sqrt, "UserA2_Sqrt")
        Me.UserA2_Sqrt.Name = "UserA2_Sqrt"
        Me.UserA2_Sqrt.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_Sqrt, resources.GetString("UserA2_Sqrt.ToolTip"))
        Me.UserA2_Sqrt.UseVisualStyleBackColor = True
        '
        'UserA2_Lin
        '
        resources.ApplyResources(Me.UserA2_Lin, "UserA2_Lin")
        Me.UserA2_Lin.Name = "UserA2_Lin"
        Me.UserA2_Lin.TabStop = True
        Me.ToolTipMain.SetToolTip(Me.UserA2_Lin, resources.GetString("UserA2_Lin.ToolTip"))
        Me.UserA2_Lin.UseVisualStyleBackColor = True
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'OsdUserA2Offset
        '
        resources.ApplyResources(Me.OsdUserA2Offset, "OsdUserA2Offset")
        Me.OsdUserA2Offset.Maximum = New Decimal(New Integer() {32700, 0, 0, 0})
        Me.OsdUserA2Offset.Minimum = New Decimal(New Integer() {32700, 0, 0, -2147483648})
        Me.OsdUserA2Offset.Name = "OsdUserA2Offset"
        Me.ToolTipMain.SetToolTip(Me.OsdUserA2Offset, resources.GetString("OsdUserA2Offset.ToolTip"))
        Me.OsdUserA2Offset.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'OsdUserA2Scale
        '
        Me.OsdUserA2Scale.DecimalPlaces = 4
        resources.ApplyResources(Me.OsdUserA2Scale, "OsdUserA2Scale")
        Me.OsdUserA2Scale.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.OsdUserA2Scale.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.OsdUserA2Scale.Name = "OsdUserA2Scale"
        Me.ToolTipMain.SetToolTip(Me.OsdUserA2Scale, resources.GetString("OsdUserA2Scale.ToolTip"))
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'OsdUserA2Save
        '
        resources.ApplyResources(Me.OsdUserA2Save, "OsdUserA2Save")
        Me.OsdUserA2Save.Name = "OsdUserA2Save"
        Me.OsdUserA2Save.UseVisualStyleBackColor = True
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox12.Controls.Add(Me.CallsignTxt)
        Me.GroupBox12.Controls.Add(Me.CallsignSave)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'CallsignTxt
        '
        resources.ApplyResources(Me.CallsignTxt, "CallsignTxt")
        Me.CallsignTxt.Name = "CallsignTxt"
        '
        'CallsignSave
        '
        resources.ApplyResources(Me.CallsignSave, "CallsignSave")
        Me.CallsignSave.Name = "CallsignSave"
        Me.CallsignSave.UseVisualStyleBackColor = True
        '
        'GroupCurrentCal
        '
        Me.GroupCurrentCal.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupCurrentCal.Controls.Add(Me.OSDCurrent)
        Me.GroupCurrentCal.Controls.Add(Me.Label28)
        Me.GroupCurrentCal.Controls.Add(Me.OSDCalCurrent)
        Me.GroupCurrentCal.Controls.Add(Me.OSDCalCurrentSave)
        Me.GroupCurrentCal.Controls.Add(Me.Label91)
        resources.ApplyResources(Me.GroupCurrentCal, "GroupCurrentCal")
        Me.GroupCurrentCal.Name = "GroupCurrentCal"
        Me.GroupCurrentCal.TabStop = False
        '
        'OSDCurrent
        '
        resources.ApplyResources(Me.OSDCurrent, "OSDCurrent")
        Me.OSDCurrent.Name = "OSDCurrent"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'OSDCalCurrent
        '
        resources.ApplyResources(Me.OSDCalCurrent, "OSDCalCurrent")
        Me.OSDCalCurrent.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.OSDCalCurrent.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.OSDCalCurrent.Name = "OSDCalCurrent"
        Me.OSDCalCurrent.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'OSDCalCurrentSave
        '
        resources.ApplyResources(Me.OSDCalCurrentSave, "OSDCalCurrentSave")
        Me.OSDCalCurrentSave.Name = "OSDCalCurrentSave"
        Me.OSDCalCurrentSave.UseVisualStyleBackColor = True
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox10.Controls.Add(Me.OSDTemperature)
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.OSDCalTemp)
        Me.GroupBox10.Controls.Add(Me.OSDCalTempSave)
        Me.GroupBox10.Controls.Add(Me.Label93)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'OSDTemperature
        '
        resources.ApplyResources(Me.OSDTemperature, "OSDTemperature")
        Me.OSDTemperature.Name = "OSDTemperature"
        Me.OSDTemperature.ReadOnly = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'OSDCalTemp
        '
        resources.ApplyResources(Me.OSDCalTemp, "OSDCalTemp")
        Me.OSDCalTemp.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.OSDCalTemp.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.OSDCalTemp.Name = "OSDCalTemp"
        Me.ToolTipMain.SetToolTip(Me.OSDCalTemp, resources.GetString("OSDCalTemp.ToolTip"))
        '
        'OSDCalTempSave
        '
        resources.ApplyResources(Me.OSDCalTempSave, "OSDCalTempSave")
        Me.OSDCalTempSave.Name = "OSDCalTempSave"
        Me.OSDCalTempSave.UseVisualStyleBackColor = True
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'TabOSDSymulator
        '
        Me.TabOSDSymulator.BackColor = System.Drawing.Color.Gainsboro
        Me.TabOSDSymulator.Controls.Add(Me.Symulator)
        resources.ApplyResources(Me.TabOSDSymulator, "TabOSDSymulator")
        Me.TabOSDSymulator.Name = "TabOSDSymulator"
        '
        'Symulator
        '
        Me.Symulator.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.Symulator, "Symulator")
        Me.Symulator.Name = "Symulator"
        '
        'Icons
        '
        Me.Icons.ImageStream = CType(resources.GetObject("Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.Icons.Images.SetKeyName(0, "television.png")
        Me.Icons.Images.SetKeyName(1, "disk.png")
        Me.Icons.Images.SetKeyName(2, "map.png")
        Me.Icons.Images.SetKeyName(3, "administrator.png")
        Me.Icons.Images.SetKeyName(4, "processor.png")
        Me.Icons.Images.SetKeyName(5, "workspace.png")
        Me.Icons.Images.SetKeyName(6, "flag_bahamas.png")
        Me.Icons.Images.SetKeyName(7, "setting_tools.png")
        Me.Icons.Images.SetKeyName(8, "home_page.png")
        Me.Icons.Images.SetKeyName(9, "port.png")
        Me.Icons.Images.SetKeyName(10, "help.png")
        Me.Icons.Images.SetKeyName(11, "link.png")
        Me.Icons.Images.SetKeyName(12, "firmware.png")
        Me.Icons.Images.SetKeyName(13, "satellite_dish.png")
        Me.Icons.Images.SetKeyName(14, "OSD.png")
        Me.Icons.Images.SetKeyName(15, "arrow_rotate_clockwise.png")
        Me.Icons.Images.SetKeyName(16, "usb_3.png")
        Me.Icons.Images.SetKeyName(17, "arrow_refresh.png")
        Me.Icons.Images.SetKeyName(18, "factory.png")
        Me.Icons.Images.SetKeyName(19, "premium_support.png")
        Me.Icons.Images.SetKeyName(20, "steering_wheel_3.png")
        Me.Icons.Images.SetKeyName(21, "reseller_programm.png")
        Me.Icons.Images.SetKeyName(22, "motherboard.png")
        Me.Icons.Images.SetKeyName(23, "group_gear.png")
        Me.Icons.Images.SetKeyName(24, "group_link.png")
        Me.Icons.Images.SetKeyName(25, "yoke.png")
        Me.Icons.Images.SetKeyName(26, "led red.png")
        Me.Icons.Images.SetKeyName(27, "hslider.png")
        Me.Icons.Images.SetKeyName(28, "chart_bar.png")
        Me.Icons.Images.SetKeyName(29, "scroller_bar.png")
        Me.Icons.Images.SetKeyName(30, "chart_curve.png")
        Me.Icons.Images.SetKeyName(31, "shape_square_edit.png")
        Me.Icons.Images.SetKeyName(32, "radiolocator.png")
        Me.Icons.Images.SetKeyName(33, "routing_turn_right.png")
        '
        'TabAutopilot
        '
        Me.TabAutopilot.Controls.Add(Me.TabControlAp)
        resources.ApplyResources(Me.TabAutopilot, "TabAutopilot")
        Me.TabAutopilot.Name = "TabAutopilot"
        Me.TabAutopilot.UseVisualStyleBackColor = True
        '
        'TabControlAp
        '
        resources.ApplyResources(Me.TabControlAp, "TabControlAp")
        Me.TabControlAp.Controls.Add(Me.TabApFirmware)
        Me.TabControlAp.Controls.Add(Me.TabApRadio)
        Me.TabControlAp.Controls.Add(Me.TabApCalibration)
        Me.TabControlAp.Controls.Add(Me.TabApSettings)
        Me.TabControlAp.Controls.Add(Me.TabAPGraph)
        Me.TabControlAp.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControlAp.ImageList = Me.Icons
        Me.TabControlAp.Multiline = True
        Me.TabControlAp.Name = "TabControlAp"
        Me.TabControlAp.SelectedIndex = 0
        Me.TabControlAp.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'TabApFirmware
        '
        Me.TabApFirmware.BackColor = System.Drawing.Color.Gainsboro
        Me.TabApFirmware.Controls.Add(Me.BtnGetDataLog)
        Me.TabApFirmware.Controls.Add(Me.BtnApClearEERAM)
        Me.TabApFirmware.Controls.Add(Me.BtnApWriteTest)
        Me.TabApFirmware.Controls.Add(Me.BtnCompareAP)
        Me.TabApFirmware.Controls.Add(Me.BtnAPStatRefresh)
        Me.TabApFirmware.Controls.Add(Me.GroupAP)
        Me.TabApFirmware.Controls.Add(Me.BtnAPLedBlink)
        resources.ApplyResources(Me.TabApFirmware, "TabApFirmware")
        Me.TabApFirmware.Name = "TabApFirmware"
        '
        'BtnGetDataLog
        '
        resources.ApplyResources(Me.BtnGetDataLog, "BtnGetDataLog")
        Me.BtnGetDataLog.Name = "BtnGetDataLog"
        Me.BtnGetDataLog.UseVisualStyleBackColor = True
        '
        'BtnApClearEERAM
        '
        resources.ApplyResources(Me.BtnApClearEERAM, "BtnApClearEERAM")
        Me.BtnApClearEERAM.Name = "BtnApClearEERAM"
        Me.BtnApClearEERAM.UseVisualStyleBackColor = True
        '
        'BtnApWriteTest
        '
        resources.ApplyResources(Me.BtnApWriteTest, "BtnApWriteTest")
        Me.BtnApWriteTest.Name = "BtnApWriteTest"
        Me.BtnApWriteTest.UseVisualStyleBackColor = True
        '
        'BtnCompareAP
        '
        resources.ApplyResources(Me.BtnCompareAP, "BtnCompareAP")
        Me.BtnCompareAP.Name = "BtnCompareAP"
        Me.BtnCompareAP.UseVisualStyleBackColor = True
        '
        'BtnAPStatRefresh
        '
        Me.BtnAPStatRefresh.BackColor = System.Drawing.Color.Transparent
        Me.BtnAPStatRefresh.Image = My.Resources.Resources.arrow_refresh
        resources.ApplyResources(Me.BtnAPStatRefresh, "BtnAPStatRefresh")
        Me.BtnAPStatRefresh.Name = "BtnAPStatRefresh"
        Me.BtnAPStatRefresh.UseVisualStyleBackColor = False
        '
        'GroupAP
        '
        Me.GroupAP.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.GroupAP.Controls.Add(Me.BtnRestoreAP)
        Me.GroupAP.Controls.Add(Me.BtnBackupAP)
        Me.GroupAP.Controls.Add(Me.TextApBootVersion)
        Me.GroupAP.Controls.Add(Me.Label102)
        Me.GroupAP.Controls.Add(Me.BtnConApFirmware)
        Me.GroupAP.Controls.Add(Me.TextApStatus)
        Me.GroupAP.Controls.Add(Me.Label32)
        Me.GroupAP.Controls.Add(Me.TextApHwVersion)
        Me.GroupAP.Controls.Add(Me.Label33)
        Me.GroupAP.Controls.Add(Me.TextApHwID)
        Me.GroupAP.Controls.Add(Me.Label34)
        Me.GroupAP.Controls.Add(Me.TextApSerial)
        Me.GroupAP.Controls.Add(Me.Label35)
        Me.GroupAP.Controls.Add(Me.TextApFirmware)
        Me.GroupAP.Controls.Add(Me.Label36)
        resources.ApplyResources(Me.GroupAP, "GroupAP")
        Me.GroupAP.Name = "GroupAP"
        Me.GroupAP.TabStop = False
        '
        'BtnRestoreAP
        '
        Me.BtnRestoreAP.BackColor = System.Drawing.Color.Transparent
        Me.BtnRestoreAP.Image = My.Resources.Resources.server_go
        resources.ApplyResources(Me.BtnRestoreAP, "BtnRestoreAP")
        Me.BtnRestoreAP.Name = "BtnRestoreAP"
        Me.BtnRestoreAP.UseVisualStyleBackColor = False
        '
        'BtnBackupAP
        '
        Me.BtnBackupAP.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackupAP.Image = My.Resources.Resources.server_to
        resources.ApplyResources(Me.BtnBackupAP, "BtnBackupAP")
        Me.BtnBackupAP.Name = "BtnBackupAP"
        Me.BtnBackupAP.UseVisualStyleBackColor = False
        '
        'TextApBootVersion
        '
        resources.ApplyResources(Me.TextApBootVersion, "TextApBootVersion")
        Me.TextApBootVersion.Name = "TextApBootVersion"
        Me.TextApBootVersion.ReadOnly = True
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'BtnConApFirmware
        '
        Me.BtnConApFirmware.BackColor = System.Drawing.Color.Transparent
        Me.BtnConApFirmware.Image = My.Resources.Resources.processor
        resources.ApplyResources(Me.BtnConApFirmware, "BtnConApFirmware")
        Me.BtnConApFirmware.Name = "BtnConApFirmware"
        Me.BtnConApFirmware.UseVisualStyleBackColor = False
        '
        'TextApStatus
        '
        resources.ApplyResources(Me.TextApStatus, "TextApStatus")
        Me.TextApStatus.Name = "TextApStatus"
        Me.TextApStatus.ReadOnly = True
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'TextApHwVersion
        '
        resources.ApplyResources(Me.TextApHwVersion, "TextApHwVersion")
        Me.TextApHwVersion.Name = "TextApHwVersion"
        Me.TextApHwVersion.ReadOnly = True
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'TextApHwID
        '
        resources.ApplyResources(Me.TextApHwID, "TextApHwID")
        Me.TextApHwID.Name = "TextApHwID"
        Me.TextApHwID.ReadOnly = True
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'TextApSerial
        '
        resources.ApplyResources(Me.TextApSerial, "TextApSerial")
        Me.TextApSerial.Name = "TextApSerial"
        Me.TextApSerial.ReadOnly = True
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'TextApFirmware
        '
        resources.ApplyResources(Me.TextApFirmware, "TextApFirmware")
        Me.TextApFirmware.Name = "TextApFirmware"
        Me.TextApFirmware.ReadOnly = True
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'BtnAPLedBlink
        '
        Me.BtnAPLedBlink.BackColor = System.Drawing.Color.Transparent
        Me.BtnAPLedBlink.Image = My.Resources.Resources.ledoff
        resources.ApplyResources(Me.BtnAPLedBlink, "BtnAPLedBlink")
        Me.BtnAPLedBlink.Name = "BtnAPLedBlink"
        Me.BtnAPLedBlink.UseVisualStyleBackColor = False
        '
        'TabApRadio
        '
        Me.TabApRadio.BackColor = System.Drawing.Color.Gainsboro
        Me.TabApRadio.Controls.Add(Me.LbDIVIN)
        Me.TabApRadio.Controls.Add(Me.SerCHPanel)
        Me.TabApRadio.Controls.Add(Me.GroupBox4)
        Me.TabApRadio.Controls.Add(Me.GroupBox3)
        resources.ApplyResources(Me.TabApRadio, "TabApRadio")
        Me.TabApRadio.Name = "TabApRadio"
        '
        'LbDIVIN
        '
        resources.ApplyResources(Me.LbDIVIN, "LbDIVIN")
        Me.LbDIVIN.Name = "LbDIVIN"
        '
        'SerCHPanel
        '
        Me.SerCHPanel.Controls.Add(Me.Label21)
        Me.SerCHPanel.Controls.Add(Me.Label89)
        Me.SerCHPanel.Controls.Add(Me.Label88)
        Me.SerCHPanel.Controls.Add(Me.Label87)
        Me.SerCHPanel.Controls.Add(Me.Label86)
        Me.SerCHPanel.Controls.Add(Me.Aux5roll)
        Me.SerCHPanel.Controls.Add(Me.Aux4pitch)
        Me.SerCHPanel.Controls.Add(Me.Aux5slow)
        Me.SerCHPanel.Controls.Add(Me.Label85)
        Me.SerCHPanel.Controls.Add(Me.Aux4slow)
        Me.SerCHPanel.Controls.Add(Me.Label84)
        Me.SerCHPanel.Controls.Add(Me.Aux3slow)
        Me.SerCHPanel.Controls.Add(Me.Label83)
        Me.SerCHPanel.Controls.Add(Me.Aux2slow)
        Me.SerCHPanel.Controls.Add(Me.Label82)
        Me.SerCHPanel.Controls.Add(Me.LabelMarkRSSI)
        Me.SerCHPanel.Controls.Add(Me.PPMLevelRSSI)
        Me.SerCHPanel.Controls.Add(Me.PPMLevel11)
        Me.SerCHPanel.Controls.Add(Me.PPMLevel10)
        Me.SerCHPanel.Controls.Add(Me.PPMLevel9)
        Me.SerCHPanel.Controls.Add(Me.PPMLevel8)
        Me.SerCHPanel.Controls.Add(Me.TxPPMChRSSI)
        Me.SerCHPanel.Controls.Add(Me.TxPPMCh11)
        Me.SerCHPanel.Controls.Add(Me.TxPPMCh10)
        Me.SerCHPanel.Controls.Add(Me.TxPPMCh9)
        Me.SerCHPanel.Controls.Add(Me.TxPPMCh8)
        Me.SerCHPanel.Controls.Add(Me.ChkRSSI)
        Me.SerCHPanel.Controls.Add(Me.MapRSSI)
        Me.SerCHPanel.Controls.Add(Me.MapPPM11)
        Me.SerCHPanel.Controls.Add(Me.MapPPM10)
        Me.SerCHPanel.Controls.Add(Me.MapPPM9)
        Me.SerCHPanel.Controls.Add(Me.MapPPM8)
        Me.SerCHPanel.Controls.Add(Me.Label2)
        Me.SerCHPanel.Controls.Add(Me.LabelPPM10)
        Me.SerCHPanel.Controls.Add(Me.LabelPPM9)
        Me.SerCHPanel.Controls.Add(Me.LabelPPM8)
        resources.ApplyResources(Me.SerCHPanel, "SerCHPanel")
        Me.SerCHPanel.Name = "SerCHPanel"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'Aux5roll
        '
        resources.ApplyResources(Me.Aux5roll, "Aux5roll")
        Me.Aux5roll.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.Aux5roll.Minimum = New Decimal(New Integer() {150, 0, 0, -2147483648})
        Me.Aux5roll.Name = "Aux5roll"
        Me.ToolTipMain.SetToolTip(Me.Aux5roll, resources.GetString("Aux5roll.ToolTip"))
        '
        'Aux4pitch
        '
        resources.ApplyResources(Me.Aux4pitch, "Aux4pitch")
        Me.Aux4pitch.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.Aux4pitch.Minimum = New Decimal(New Integer() {150, 0, 0, -2147483648})
        Me.Aux4pitch.Name = "Aux4pitch"
        Me.ToolTipMain.SetToolTip(Me.Aux4pitch, resources.GetString("Aux4pitch.ToolTip"))
        '
        'Aux5slow
        '
        resources.ApplyResources(Me.Aux5slow, "Aux5slow")
        Me.Aux5slow.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.Aux5slow.Name = "Aux5slow"
        Me.ToolTipMain.SetToolTip(Me.Aux5slow, resources.GetString("Aux5slow.ToolTip"))
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'Aux4slow
        '
        resources.ApplyResources(Me.Aux4slow, "Aux4slow")
        Me.Aux4slow.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.Aux4slow.Name = "Aux4slow"
        Me.ToolTipMain.SetToolTip(Me.Aux4slow, resources.GetString("Aux4slow.ToolTip"))
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'Aux3slow
        '
        resources.ApplyResources(Me.Aux3slow, "Aux3slow")
        Me.Aux3slow.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.Aux3slow.Name = "Aux3slow"
        Me.ToolTipMain.SetToolTip(Me.Aux3slow, resources.GetString("Aux3slow.ToolTip"))
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'Aux2slow
        '
        resources.ApplyResources(Me.Aux2slow, "Aux2slow")
        Me.Aux2slow.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.Aux2slow.Name = "Aux2slow"
        Me.ToolTipMain.SetToolTip(Me.Aux2slow, resources.GetString("Aux2slow.ToolTip"))
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'LabelMarkRSSI
        '
        resources.ApplyResources(Me.LabelMarkRSSI, "LabelMarkRSSI")
        Me.LabelMarkRSSI.Name = "LabelMarkRSSI"
        '
        'PPMLevelRSSI
        '
        Me.PPMLevelRSSI.AutoEpa = False
        Me.PPMLevelRSSI.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevelRSSI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevelRSSI, "PPMLevelRSSI")
        Me.PPMLevelRSSI.maxEpa = 800
        Me.PPMLevelRSSI.maximum = 2300
        Me.PPMLevelRSSI.minEpa = 2300
        Me.PPMLevelRSSI.minimum = 800
        Me.PPMLevelRSSI.Name = "PPMLevelRSSI"
        Me.PPMLevelRSSI.value = 1500
        '
        'PPMLevel11
        '
        Me.PPMLevel11.AutoEpa = False
        Me.PPMLevel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel11, "PPMLevel11")
        Me.PPMLevel11.maxEpa = 800
        Me.PPMLevel11.maximum = 2300
        Me.PPMLevel11.minEpa = 2300
        Me.PPMLevel11.minimum = 800
        Me.PPMLevel11.Name = "PPMLevel11"
        Me.PPMLevel11.value = 1500
        '
        'PPMLevel10
        '
        Me.PPMLevel10.AutoEpa = False
        Me.PPMLevel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel10, "PPMLevel10")
        Me.PPMLevel10.maxEpa = 800
        Me.PPMLevel10.maximum = 2300
        Me.PPMLevel10.minEpa = 2300
        Me.PPMLevel10.minimum = 800
        Me.PPMLevel10.Name = "PPMLevel10"
        Me.PPMLevel10.value = 1500
        '
        'PPMLevel9
        '
        Me.PPMLevel9.AutoEpa = False
        Me.PPMLevel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel9, "PPMLevel9")
        Me.PPMLevel9.maxEpa = 800
        Me.PPMLevel9.maximum = 2300
        Me.PPMLevel9.minEpa = 2300
        Me.PPMLevel9.minimum = 800
        Me.PPMLevel9.Name = "PPMLevel9"
        Me.PPMLevel9.value = 1500
        '
        'PPMLevel8
        '
        Me.PPMLevel8.AutoEpa = False
        Me.PPMLevel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel8, "PPMLevel8")
        Me.PPMLevel8.maxEpa = 800
        Me.PPMLevel8.maximum = 2300
        Me.PPMLevel8.minEpa = 2300
        Me.PPMLevel8.minimum = 800
        Me.PPMLevel8.Name = "PPMLevel8"
        Me.PPMLevel8.value = 1500
        '
        'TxPPMChRSSI
        '
        resources.ApplyResources(Me.TxPPMChRSSI, "TxPPMChRSSI")
        Me.TxPPMChRSSI.Name = "TxPPMChRSSI"
        '
        'TxPPMCh11
        '
        resources.ApplyResources(Me.TxPPMCh11, "TxPPMCh11")
        Me.TxPPMCh11.Name = "TxPPMCh11"
        '
        'TxPPMCh10
        '
        resources.ApplyResources(Me.TxPPMCh10, "TxPPMCh10")
        Me.TxPPMCh10.Name = "TxPPMCh10"
        '
        'TxPPMCh9
        '
        resources.ApplyResources(Me.TxPPMCh9, "TxPPMCh9")
        Me.TxPPMCh9.Name = "TxPPMCh9"
        '
        'TxPPMCh8
        '
        resources.ApplyResources(Me.TxPPMCh8, "TxPPMCh8")
        Me.TxPPMCh8.Name = "TxPPMCh8"
        '
        'ChkRSSI
        '
        resources.ApplyResources(Me.ChkRSSI, "ChkRSSI")
        Me.ChkRSSI.Name = "ChkRSSI"
        Me.ToolTipMain.SetToolTip(Me.ChkRSSI, resources.GetString("ChkRSSI.ToolTip"))
        Me.ChkRSSI.UseVisualStyleBackColor = True
        '
        'MapRSSI
        '
        resources.ApplyResources(Me.MapRSSI, "MapRSSI")
        Me.MapRSSI.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapRSSI.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapRSSI.Name = "MapRSSI"
        Me.ToolTipMain.SetToolTip(Me.MapRSSI, resources.GetString("MapRSSI.ToolTip"))
        Me.MapRSSI.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MapPPM11
        '
        resources.ApplyResources(Me.MapPPM11, "MapPPM11")
        Me.MapPPM11.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM11.Name = "MapPPM11"
        Me.ToolTipMain.SetToolTip(Me.MapPPM11, resources.GetString("MapPPM11.ToolTip"))
        Me.MapPPM11.Value = New Decimal(New Integer() {11, 0, 0, 0})
        '
        'MapPPM10
        '
        resources.ApplyResources(Me.MapPPM10, "MapPPM10")
        Me.MapPPM10.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM10.Name = "MapPPM10"
        Me.ToolTipMain.SetToolTip(Me.MapPPM10, resources.GetString("MapPPM10.ToolTip"))
        Me.MapPPM10.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'MapPPM9
        '
        resources.ApplyResources(Me.MapPPM9, "MapPPM9")
        Me.MapPPM9.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM9.Name = "MapPPM9"
        Me.ToolTipMain.SetToolTip(Me.MapPPM9, resources.GetString("MapPPM9.ToolTip"))
        Me.MapPPM9.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'MapPPM8
        '
        resources.ApplyResources(Me.MapPPM8, "MapPPM8")
        Me.MapPPM8.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM8.Name = "MapPPM8"
        Me.ToolTipMain.SetToolTip(Me.MapPPM8, resources.GetString("MapPPM8.ToolTip"))
        Me.MapPPM8.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'LabelPPM10
        '
        resources.ApplyResources(Me.LabelPPM10, "LabelPPM10")
        Me.LabelPPM10.Name = "LabelPPM10"
        '
        'LabelPPM9
        '
        resources.ApplyResources(Me.LabelPPM9, "LabelPPM9")
        Me.LabelPPM9.Name = "LabelPPM9"
        '
        'LabelPPM8
        '
        resources.ApplyResources(Me.LabelPPM8, "LabelPPM8")
        Me.LabelPPM8.Name = "LabelPPM8"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.BtnEPA)
        Me.GroupBox4.Controls.Add(Me.PPMLevelOut5)
        Me.GroupBox4.Controls.Add(Me.PPMLevelOut4)
        Me.GroupBox4.Controls.Add(Me.PPMLevelOut3)
        Me.GroupBox4.Controls.Add(Me.PPMLevelOut2)
        Me.GroupBox4.Controls.Add(Me.PPMLevelOut1)
        Me.GroupBox4.Controls.Add(Me.TxPPMOutCh5)
        Me.GroupBox4.Controls.Add(Me.Label70)
        Me.GroupBox4.Controls.Add(Me.TxPPMOutCh4)
        Me.GroupBox4.Controls.Add(Me.Label72)
        Me.GroupBox4.Controls.Add(Me.TxPPMOutCh3)
        Me.GroupBox4.Controls.Add(Me.Label74)
        Me.GroupBox4.Controls.Add(Me.TxPPMOutCh2)
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.Controls.Add(Me.TxPPMOutCh1)
        Me.GroupBox4.Controls.Add(Me.Label78)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'BtnEPA
        '
        resources.ApplyResources(Me.BtnEPA, "BtnEPA")
        Me.BtnEPA.Name = "BtnEPA"
        Me.BtnEPA.UseVisualStyleBackColor = True
        '
        'PPMLevelOut5
        '
        Me.PPMLevelOut5.AutoEpa = False
        Me.PPMLevelOut5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevelOut5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevelOut5, "PPMLevelOut5")
        Me.PPMLevelOut5.maxEpa = 800
        Me.PPMLevelOut5.maximum = 2300
        Me.PPMLevelOut5.minEpa = 2300
        Me.PPMLevelOut5.minimum = 800
        Me.PPMLevelOut5.Name = "PPMLevelOut5"
        Me.PPMLevelOut5.value = 1500
        '
        'PPMLevelOut4
        '
        Me.PPMLevelOut4.AutoEpa = False
        Me.PPMLevelOut4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevelOut4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevelOut4, "PPMLevelOut4")
        Me.PPMLevelOut4.maxEpa = 800
        Me.PPMLevelOut4.maximum = 2300
        Me.PPMLevelOut4.minEpa = 2300
        Me.PPMLevelOut4.minimum = 800
        Me.PPMLevelOut4.Name = "PPMLevelOut4"
        Me.PPMLevelOut4.value = 1500
        '
        'PPMLevelOut3
        '
        Me.PPMLevelOut3.AutoEpa = False
        Me.PPMLevelOut3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevelOut3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevelOut3, "PPMLevelOut3")
        Me.PPMLevelOut3.maxEpa = 800
        Me.PPMLevelOut3.maximum = 2300
        Me.PPMLevelOut3.minEpa = 2300
        Me.PPMLevelOut3.minimum = 800
        Me.PPMLevelOut3.Name = "PPMLevelOut3"
        Me.PPMLevelOut3.value = 1500
        '
        'PPMLevelOut2
        '
        Me.PPMLevelOut2.AutoEpa = False
        Me.PPMLevelOut2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevelOut2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevelOut2, "PPMLevelOut2")
        Me.PPMLevelOut2.maxEpa = 800
        Me.PPMLevelOut2.maximum = 2300
        Me.PPMLevelOut2.minEpa = 2300
        Me.PPMLevelOut2.minimum = 800
        Me.PPMLevelOut2.Name = "PPMLevelOut2"
        Me.PPMLevelOut2.value = 1500
        '
        'PPMLevelOut1
        '
        Me.PPMLevelOut1.AutoEpa = False
        Me.PPMLevelOut1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevelOut1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevelOut1, "PPMLevelOut1")
        Me.PPMLevelOut1.maxEpa = 800
        Me.PPMLevelOut1.maximum = 2300
        Me.PPMLevelOut1.minEpa = 2300
        Me.PPMLevelOut1.minimum = 800
        Me.PPMLevelOut1.Name = "PPMLevelOut1"
        Me.PPMLevelOut1.value = 1500
        '
        'TxPPMOutCh5
        '
        resources.ApplyResources(Me.TxPPMOutCh5, "TxPPMOutCh5")
        Me.TxPPMOutCh5.Name = "TxPPMOutCh5"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.Name = "Label70"
        '
        'TxPPMOutCh4
        '
        resources.ApplyResources(Me.TxPPMOutCh4, "TxPPMOutCh4")
        Me.TxPPMOutCh4.Name = "TxPPMOutCh4"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'TxPPMOutCh3
        '
        resources.ApplyResources(Me.TxPPMOutCh3, "TxPPMOutCh3")
        Me.TxPPMOutCh3.Name = "TxPPMOutCh3"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'TxPPMOutCh2
        '
        resources.ApplyResources(Me.TxPPMOutCh2, "TxPPMOutCh2")
        Me.TxPPMOutCh2.Name = "TxPPMOutCh2"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'TxPPMOutCh1
        '
        resources.ApplyResources(Me.TxPPMOutCh1, "TxPPMOutCh1")
        Me.TxPPMOutCh1.Name = "TxPPMOutCh1"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioDivCPPM)
        Me.GroupBox3.Controls.Add(Me.RadioDivSBUS)
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.LabelMODE)
        Me.GroupBox3.Controls.Add(Me.TxPPMZero5)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label106)
        Me.GroupBox3.Controls.Add(Me.BtnSaveSerial)
        Me.GroupBox3.Controls.Add(Me.TxPPMZero4)
        Me.GroupBox3.Controls.Add(Me.RadioSBUS)
        Me.GroupBox3.Controls.Add(Me.RadioPPM2)
        Me.GroupBox3.Controls.Add(Me.RadioPPM1)
        Me.GroupBox3.Controls.Add(Me.TxPPMZero3)
        Me.GroupBox3.Controls.Add(Me.RadioPPM0)
        Me.GroupBox3.Controls.Add(Me.MapPPM7)
        Me.GroupBox3.Controls.Add(Me.MapPPM6)
        Me.GroupBox3.Controls.Add(Me.TxPPMZero2)
        Me.GroupBox3.Controls.Add(Me.MapPPM5)
        Me.GroupBox3.Controls.Add(Me.MapPPM4)
        Me.GroupBox3.Controls.Add(Me.MapPPM3)
        Me.GroupBox3.Controls.Add(Me.TxPPMZero1)
        Me.GroupBox3.Controls.Add(Me.MapPPM2)
        Me.GroupBox3.Controls.Add(Me.MapPPM1)
        Me.GroupBox3.Controls.Add(Me.PPMLevel7)
        Me.GroupBox3.Controls.Add(Me.PPMLevel6)
        Me.GroupBox3.Controls.Add(Me.PPMLevel5)
        Me.GroupBox3.Controls.Add(Me.PPMLevel4)
        Me.GroupBox3.Controls.Add(Me.PPMLevel3)
        Me.GroupBox3.Controls.Add(Me.PPMLevel2)
        Me.GroupBox3.Controls.Add(Me.PPMLevel1)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh7)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh6)
        Me.GroupBox3.Controls.Add(Me.Label62)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh5)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh4)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh3)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh2)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.TxPPMCh1)
        Me.GroupBox3.Controls.Add(Me.Label8)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'RadioDivCPPM
        '
        resources.ApplyResources(Me.RadioDivCPPM, "RadioDivCPPM")
        Me.RadioDivCPPM.Name = "RadioDivCPPM"
        Me.RadioDivCPPM.UseVisualStyleBackColor = True
        '
        'RadioDivSBUS
        '
        resources.ApplyResources(Me.RadioDivSBUS, "RadioDivSBUS")
        Me.RadioDivSBUS.Name = "RadioDivSBUS"
        Me.RadioDivSBUS.UseVisualStyleBackColor = True
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        '
        'LabelMODE
        '
        resources.ApplyResources(Me.LabelMODE, "LabelMODE")
        Me.LabelMODE.Name = "LabelMODE"
        '
        'TxPPMZero5
        '
        resources.ApplyResources(Me.TxPPMZero5, "TxPPMZero5")
        Me.TxPPMZero5.Name = "TxPPMZero5"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'BtnSaveSerial
        '
        resources.ApplyResources(Me.BtnSaveSerial, "BtnSaveSerial")
        Me.BtnSaveSerial.Name = "BtnSaveSerial"
        Me.BtnSaveSerial.UseVisualStyleBackColor = True
        '
        'TxPPMZero4
        '
        resources.ApplyResources(Me.TxPPMZero4, "TxPPMZero4")
        Me.TxPPMZero4.Name = "TxPPMZero4"
        '
        'RadioSBUS
        '
        resources.ApplyResources(Me.RadioSBUS, "RadioSBUS")
        Me.RadioSBUS.Name = "RadioSBUS"
        Me.RadioSBUS.UseVisualStyleBackColor = True
        '
        'RadioPPM2
        '
        resources.ApplyResources(Me.RadioPPM2, "RadioPPM2")
        Me.RadioPPM2.Name = "RadioPPM2"
        Me.RadioPPM2.UseVisualStyleBackColor = True
        '
        'RadioPPM1
        '
        resources.ApplyResources(Me.RadioPPM1, "RadioPPM1")
        Me.RadioPPM1.Name = "RadioPPM1"
        Me.RadioPPM1.UseVisualStyleBackColor = True
        '
        'TxPPMZero3
        '
        resources.ApplyResources(Me.TxPPMZero3, "TxPPMZero3")
        Me.TxPPMZero3.Name = "TxPPMZero3"
        '
        'RadioPPM0
        '
        resources.ApplyResources(Me.RadioPPM0, "RadioPPM0")
        Me.RadioPPM0.Name = "RadioPPM0"
        Me.RadioPPM0.UseVisualStyleBackColor = True
        '
        'MapPPM7
        '
        resources.ApplyResources(Me.MapPPM7, "MapPPM7")
        Me.MapPPM7.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM7.Name = "MapPPM7"
        Me.ToolTipMain.SetToolTip(Me.MapPPM7, resources.GetString("MapPPM7.ToolTip"))
        Me.MapPPM7.Value = New Decimal(New Integer() {7, 0, 0, 0})
        '
        'MapPPM6
        '
        resources.ApplyResources(Me.MapPPM6, "MapPPM6")
        Me.MapPPM6.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM6.Name = "MapPPM6"
        Me.ToolTipMain.SetToolTip(Me.MapPPM6, resources.GetString("MapPPM6.ToolTip"))
        Me.MapPPM6.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'TxPPMZero2
        '
        resources.ApplyResources(Me.TxPPMZero2, "TxPPMZero2")
        Me.TxPPMZero2.Name = "TxPPMZero2"
        '
        'MapPPM5
        '
        resources.ApplyResources(Me.MapPPM5, "MapPPM5")
        Me.MapPPM5.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM5.Name = "MapPPM5"
        Me.ToolTipMain.SetToolTip(Me.MapPPM5, resources.GetString("MapPPM5.ToolTip"))
        Me.MapPPM5.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'MapPPM4
        '
        resources.ApplyResources(Me.MapPPM4, "MapPPM4")
        Me.MapPPM4.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM4.Name = "MapPPM4"
        Me.ToolTipMain.SetToolTip(Me.MapPPM4, resources.GetString("MapPPM4.ToolTip"))
        Me.MapPPM4.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'MapPPM3
        '
        resources.ApplyResources(Me.MapPPM3, "MapPPM3")
        Me.MapPPM3.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM3.Name = "MapPPM3"
        Me.ToolTipMain.SetToolTip(Me.MapPPM3, resources.GetString("MapPPM3.ToolTip"))
        Me.MapPPM3.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'TxPPMZero1
        '
        resources.ApplyResources(Me.TxPPMZero1, "TxPPMZero1")
        Me.TxPPMZero1.Name = "TxPPMZero1"
        '
        'MapPPM2
        '
        resources.ApplyResources(Me.MapPPM2, "MapPPM2")
        Me.MapPPM2.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM2.Name = "MapPPM2"
        Me.ToolTipMain.SetToolTip(Me.MapPPM2, resources.GetString("MapPPM2.ToolTip"))
        Me.MapPPM2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'MapPPM1
        '
        resources.ApplyResources(Me.MapPPM1, "MapPPM1")
        Me.MapPPM1.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.MapPPM1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MapPPM1.Name = "MapPPM1"
        Me.ToolTipMain.SetToolTip(Me.MapPPM1, resources.GetString("MapPPM1.ToolTip"))
        Me.MapPPM1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PPMLevel7
        '
        Me.PPMLevel7.AutoEpa = False
        Me.PPMLevel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel7, "PPMLevel7")
        Me.PPMLevel7.maxEpa = 800
        Me.PPMLevel7.maximum = 2300
        Me.PPMLevel7.minEpa = 2300
        Me.PPMLevel7.minimum = 800
        Me.PPMLevel7.Name = "PPMLevel7"
        Me.PPMLevel7.value = 1500
        '
        'PPMLevel6
        '
        Me.PPMLevel6.AutoEpa = False
        Me.PPMLevel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel6, "PPMLevel6")
        Me.PPMLevel6.maxEpa = 800
        Me.PPMLevel6.maximum = 2300
        Me.PPMLevel6.minEpa = 2300
        Me.PPMLevel6.minimum = 800
        Me.PPMLevel6.Name = "PPMLevel6"
        Me.PPMLevel6.value = 1500
        '
        'PPMLevel5
        '
        Me.PPMLevel5.AutoEpa = False
        Me.PPMLevel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel5, "PPMLevel5")
        Me.PPMLevel5.maxEpa = 800
        Me.PPMLevel5.maximum = 2300
        Me.PPMLevel5.minEpa = 2300
        Me.PPMLevel5.minimum = 800
        Me.PPMLevel5.Name = "PPMLevel5"
        Me.PPMLevel5.value = 1500
        '
        'PPMLevel4
        '
        Me.PPMLevel4.AutoEpa = False
        Me.PPMLevel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel4, "PPMLevel4")
        Me.PPMLevel4.maxEpa = 800
        Me.PPMLevel4.maximum = 2300
        Me.PPMLevel4.minEpa = 2300
        Me.PPMLevel4.minimum = 800
        Me.PPMLevel4.Name = "PPMLevel4"
        Me.PPMLevel4.value = 1500
        '
        'PPMLevel3
        '
        Me.PPMLevel3.AutoEpa = False
        Me.PPMLevel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel3, "PPMLevel3")
        Me.PPMLevel3.maxEpa = 800
        Me.PPMLevel3.maximum = 2300
        Me.PPMLevel3.minEpa = 2300
        Me.PPMLevel3.minimum = 800
        Me.PPMLevel3.Name = "PPMLevel3"
        Me.PPMLevel3.value = 1500
        '
        'PPMLevel2
        '
        Me.PPMLevel2.AutoEpa = False
        Me.PPMLevel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel2, "PPMLevel2")
        Me.PPMLevel2.maxEpa = 800
        Me.PPMLevel2.maximum = 2300
        Me.PPMLevel2.minEpa = 2300
        Me.PPMLevel2.minimum = 800
        Me.PPMLevel2.Name = "PPMLevel2"
        Me.PPMLevel2.value = 1500
        '
        'PPMLevel1
        '
        Me.PPMLevel1.AutoEpa = False
        Me.PPMLevel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PPMLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PPMLevel1, "PPMLevel1")
        Me.PPMLevel1.maxEpa = 800
        Me.PPMLevel1.maximum = 2300
        Me.PPMLevel1.minEpa = 2300
        Me.PPMLevel1.minimum = 800
        Me.PPMLevel1.Name = "PPMLevel1"
        Me.PPMLevel1.value = 1500
        '
        'TxPPMCh7
        '
        resources.ApplyResources(Me.TxPPMCh7, "TxPPMCh7")
        Me.TxPPMCh7.Name = "TxPPMCh7"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        '
        'TxPPMCh6
        '
        resources.ApplyResources(Me.TxPPMCh6, "TxPPMCh6")
        Me.TxPPMCh6.Name = "TxPPMCh6"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'TxPPMCh5
        '
        resources.ApplyResources(Me.TxPPMCh5, "TxPPMCh5")
        Me.TxPPMCh5.Name = "TxPPMCh5"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'TxPPMCh4
        '
        resources.ApplyResources(Me.TxPPMCh4, "TxPPMCh4")
        Me.TxPPMCh4.Name = "TxPPMCh4"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'TxPPMCh3
        '
        resources.ApplyResources(Me.TxPPMCh3, "TxPPMCh3")
        Me.TxPPMCh3.Name = "TxPPMCh3"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'TxPPMCh2
        '
        resources.ApplyResources(Me.TxPPMCh2, "TxPPMCh2")
        Me.TxPPMCh2.Name = "TxPPMCh2"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'TxPPMCh1
        '
        resources.ApplyResources(Me.TxPPMCh1, "TxPPMCh1")
        Me.TxPPMCh1.Name = "TxPPMCh1"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TabApCalibration
        '
        Me.TabApCalibration.BackColor = System.Drawing.Color.Gainsboro
        Me.TabApCalibration.Controls.Add(Me.GroupBox7)
        Me.TabApCalibration.Controls.Add(Me.GroupBox14)
        Me.TabApCalibration.Controls.Add(Me.GroupBox6)
        Me.TabApCalibration.Controls.Add(Me.GroupBox2)
        Me.TabApCalibration.Controls.Add(Me.GroupBox1)
        Me.TabApCalibration.Controls.Add(Me.GroupMagnetometer)
        resources.ApplyResources(Me.TabApCalibration, "TabApCalibration")
        Me.TabApCalibration.Name = "TabApCalibration"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.TxPitch)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.GroupBox7.Controls.Add(Me.TxRoll)
        Me.GroupBox7.Controls.Add(Me.Label79)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'TxPitch
        '
        resources.ApplyResources(Me.TxPitch, "TxPitch")
        Me.TxPitch.Name = "TxPitch"
        Me.TxPitch.ReadOnly = True
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        '
        'TxRoll
        '
        resources.ApplyResources(Me.TxRoll, "TxRoll")
        Me.TxRoll.Name = "TxRoll"
        Me.TxRoll.ReadOnly = True
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ADE_edf)
        Me.GroupBox14.Controls.Add(Me.Label95)
        resources.ApplyResources(Me.GroupBox14, "GroupBox14")
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.TabStop = False
        '
        'ADE_edf
        '
        Me.ADE_edf.DecimalPlaces = 2
        resources.ApplyResources(Me.ADE_edf, "ADE_edf")
        Me.ADE_edf.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ADE_edf.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.ADE_edf.Name = "ADE_edf"
        Me.ADE_edf.ReadOnly = True
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.PresError)
        Me.GroupBox6.Controls.Add(Me.TextBaroTemp)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.TextBaroAlt)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.TextBaroPress)
        Me.GroupBox6.Controls.Add(Me.Label20)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'PresError
        '
        resources.ApplyResources(Me.PresError, "PresError")
        Me.PresError.ForeColor = System.Drawing.Color.Red
        Me.PresError.Name = "PresError"
        '
        'TextBaroTemp
        '
        resources.ApplyResources(Me.TextBaroTemp, "TextBaroTemp")
        Me.TextBaroTemp.Name = "TextBaroTemp"
        Me.TextBaroTemp.ReadOnly = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TextBaroAlt
        '
        resources.ApplyResources(Me.TextBaroAlt, "TextBaroAlt")
        Me.TextBaroAlt.Name = "TextBaroAlt"
        Me.TextBaroAlt.ReadOnly = True
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'TextBaroPress
        '
        resources.ApplyResources(Me.TextBaroPress, "TextBaroPress")
        Me.TextBaroPress.Name = "TextBaroPress"
        Me.TextBaroPress.ReadOnly = True
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.BtnGClear)
        Me.GroupBox2.Controls.Add(Me.GyroError)
        Me.GroupBox2.Controls.Add(Me.BtnGZeroMin)
        Me.GroupBox2.Controls.Add(Me.BtnGZeroMid)
        Me.GroupBox2.Controls.Add(Me.TextGTemp)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.TextGZeroZ)
        Me.GroupBox2.Controls.Add(Me.TextGZeroY)
        Me.GroupBox2.Controls.Add(Me.TextGZeroX)
        Me.GroupBox2.Controls.Add(Me.TextGAxisX)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.TextGAxisZ)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.TextGAxisY)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.BtnGZeroMax)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label59)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'BtnGClear
        '
        Me.BtnGClear.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnGClear, "BtnGClear")
        Me.BtnGClear.ImageList = Me.TabImage
        Me.BtnGClear.Name = "BtnGClear"
        Me.BtnGClear.UseVisualStyleBackColor = False
        '
        'TabImage
        '
        Me.TabImage.ImageStream = CType(resources.GetObject("TabImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImage.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImage.Images.SetKeyName(0, "firmware.png")
        '
        'GyroError
        '
        resources.ApplyResources(Me.GyroError, "GyroError")
        Me.GyroError.ForeColor = System.Drawing.Color.Red
        Me.GyroError.Name = "GyroError"
        '
        'BtnGZeroMin
        '
        Me.BtnGZeroMin.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnGZeroMin, "BtnGZeroMin")
        Me.BtnGZeroMin.ImageList = Me.TabImage
        Me.BtnGZeroMin.Name = "BtnGZeroMin"
        Me.ToolTipMain.SetToolTip(Me.BtnGZeroMin, resources.GetString("BtnGZeroMin.ToolTip"))
        Me.BtnGZeroMin.UseMnemonic = False
        Me.BtnGZeroMin.UseVisualStyleBackColor = False
        '
        'BtnGZeroMid
        '
        Me.BtnGZeroMid.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnGZeroMid, "BtnGZeroMid")
        Me.BtnGZeroMid.ImageList = Me.TabImage
        Me.BtnGZeroMid.Name = "BtnGZeroMid"
        Me.ToolTipMain.SetToolTip(Me.BtnGZeroMid, resources.GetString("BtnGZeroMid.ToolTip"))
        Me.BtnGZeroMid.UseVisualStyleBackColor = False
        '
        'TextGTemp
        '
        resources.ApplyResources(Me.TextGTemp, "TextGTemp")
        Me.TextGTemp.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TextGTemp.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.TextGTemp.Name = "TextGTemp"
        Me.TextGTemp.ReadOnly = True
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'TextGZeroZ
        '
        resources.ApplyResources(Me.TextGZeroZ, "TextGZeroZ")
        Me.TextGZeroZ.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TextGZeroZ.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.TextGZeroZ.Name = "TextGZeroZ"
        Me.TextGZeroZ.ReadOnly = True
        '
        'TextGZeroY
        '
        resources.ApplyResources(Me.TextGZeroY, "TextGZeroY")
        Me.TextGZeroY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TextGZeroY.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.TextGZeroY.Name = "TextGZeroY"
        Me.TextGZeroY.ReadOnly = True
        '
        'TextGZeroX
        '
        resources.ApplyResources(Me.TextGZeroX, "TextGZeroX")
        Me.TextGZeroX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TextGZeroX.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.TextGZeroX.Name = "TextGZeroX"
        Me.TextGZeroX.ReadOnly = True
        '
        'TextGAxisX
        '
        resources.ApplyResources(Me.TextGAxisX, "TextGAxisX")
        Me.TextGAxisX.Name = "TextGAxisX"
        Me.TextGAxisX.ReadOnly = True
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'TextGAxisZ
        '
        resources.ApplyResources(Me.TextGAxisZ, "TextGAxisZ")
        Me.TextGAxisZ.Name = "TextGAxisZ"
        Me.TextGAxisZ.ReadOnly = True
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'TextGAxisY
        '
        resources.ApplyResources(Me.TextGAxisY, "TextGAxisY")
        Me.TextGAxisY.Name = "TextGAxisY"
        Me.TextGAxisY.ReadOnly = True
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'BtnGZeroMax
        '
        Me.BtnGZeroMax.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnGZeroMax, "BtnGZeroMax")
        Me.BtnGZeroMax.ImageList = Me.TabImage
        Me.BtnGZeroMax.Name = "BtnGZeroMax"
        Me.ToolTipMain.SetToolTip(Me.BtnGZeroMax, resources.GetString("BtnGZeroMax.ToolTip"))
        Me.BtnGZeroMax.UseVisualStyleBackColor = False
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.BtnAccCalibration)
        Me.GroupBox1.Controls.Add(Me.AccError)
        Me.GroupBox1.Controls.Add(Me.TextAccGforce)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.BtnAccZero)
        Me.GroupBox1.Controls.Add(Me.BtnAccReadZero)
        Me.GroupBox1.Controls.Add(Me.TextAccZeroZ)
        Me.GroupBox1.Controls.Add(Me.TextAccZeroY)
        Me.GroupBox1.Controls.Add(Me.TextAccZeroX)
        Me.GroupBox1.Controls.Add(Me.TextAccX)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.TextAccZ)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.TextAccY)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.BtnAccWriteZeroZ)
        Me.GroupBox1.Controls.Add(Me.BtnAccWriteZeroY)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.BtnAccWriteZeroX)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'BtnAccCalibration
        '
        Me.BtnAccCalibration.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnAccCalibration, "BtnAccCalibration")
        Me.BtnAccCalibration.ImageList = Me.TabImage
        Me.BtnAccCalibration.Name = "BtnAccCalibration"
        Me.BtnAccCalibration.UseVisualStyleBackColor = False
        '
        'AccError
        '
        resources.ApplyResources(Me.AccError, "AccError")
        Me.AccError.ForeColor = System.Drawing.Color.Red
        Me.AccError.Name = "AccError"
        '
        'TextAccGforce
        '
        resources.ApplyResources(Me.TextAccGforce, "TextAccGforce")
        Me.TextAccGforce.Name = "TextAccGforce"
        Me.TextAccGforce.ReadOnly = True
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'BtnAccZero
        '
        Me.BtnAccZero.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnAccZero, "BtnAccZero")
        Me.BtnAccZero.ImageList = Me.TabImage
        Me.BtnAccZero.Name = "BtnAccZero"
        Me.BtnAccZero.UseVisualStyleBackColor = False
        '
        'BtnAccReadZero
        '
        Me.BtnAccReadZero.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnAccReadZero, "BtnAccReadZero")
        Me.BtnAccReadZero.ImageList = Me.TabImage
        Me.BtnAccReadZero.Name = "BtnAccReadZero"
        Me.BtnAccReadZero.UseVisualStyleBackColor = False
        '
        'TextAccZeroZ
        '
        resources.ApplyResources(Me.TextAccZeroZ, "TextAccZeroZ")
        Me.TextAccZeroZ.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.TextAccZeroZ.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.TextAccZeroZ.Name = "TextAccZeroZ"
        '
        'TextAccZeroY
        '
        resources.ApplyResources(Me.TextAccZeroY, "TextAccZeroY")
        Me.TextAccZeroY.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.TextAccZeroY.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.TextAccZeroY.Name = "TextAccZeroY"
        '
        'TextAccZeroX
        '
        resources.ApplyResources(Me.TextAccZeroX, "TextAccZeroX")
        Me.TextAccZeroX.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.TextAccZeroX.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.TextAccZeroX.Name = "TextAccZeroX"
        '
        'TextAccX
        '
        resources.ApplyResources(Me.TextAccX, "TextAccX")
        Me.TextAccX.Name = "TextAccX"
        Me.TextAccX.ReadOnly = True
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'TextAccZ
        '
        resources.ApplyResources(Me.TextAccZ, "TextAccZ")
        Me.TextAccZ.Name = "TextAccZ"
        Me.TextAccZ.ReadOnly = True
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'TextAccY
        '
        resources.ApplyResources(Me.TextAccY, "TextAccY")
        Me.TextAccY.Name = "TextAccY"
        Me.TextAccY.ReadOnly = True
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'BtnAccWriteZeroZ
        '
        Me.BtnAccWriteZeroZ.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnAccWriteZeroZ, "BtnAccWriteZeroZ")
        Me.BtnAccWriteZeroZ.ImageList = Me.TabImage
        Me.BtnAccWriteZeroZ.Name = "BtnAccWriteZeroZ"
        Me.BtnAccWriteZeroZ.UseVisualStyleBackColor = False
        '
        'BtnAccWriteZeroY
        '
        Me.BtnAccWriteZeroY.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnAccWriteZeroY, "BtnAccWriteZeroY")
        Me.BtnAccWriteZeroY.ImageList = Me.TabImage
        Me.BtnAccWriteZeroY.Name = "BtnAccWriteZeroY"
        Me.BtnAccWriteZeroY.UseVisualStyleBackColor = False
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'BtnAccWriteZeroX
        '
        Me.BtnAccWriteZeroX.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.BtnAccWriteZeroX, "BtnAccWriteZeroX")
        Me.BtnAccWriteZeroX.ImageList = Me.TabImage
        Me.BtnAccWriteZeroX.Name = "BtnAccWriteZeroX"
        Me.BtnAccWriteZeroX.UseVisualStyleBackColor = False
        '
        'GroupMagnetometer
        '
        Me.GroupMagnetometer.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.GroupMagnetometer.Controls.Add(Me.MagNotPresent)
        Me.GroupMagnetometer.Controls.Add(Me.Label47)
        Me.GroupMagnetometer.Controls.Add(Me.MagError)
        Me.GroupMagnetometer.Controls.Add(Me.TextMagTemp)
        Me.GroupMagnetometer.Controls.Add(Me.LabelTemp)
        Me.GroupMagnetometer.Controls.Add(Me.MagZero)
        Me.GroupMagnetometer.Controls.Add(Me.MagZeroRead)
        Me.GroupMagnetometer.Controls.Add(Me.TextMZeroZ)
        Me.GroupMagnetometer.Controls.Add(Me.TextMZeroY)
        Me.GroupMagnetometer.Controls.Add(Me.TextMZeroX)
        Me.GroupMagnetometer.Controls.Add(Me.TextMagHead)
        Me.GroupMagnetometer.Controls.Add(Me.TextMagX)
        Me.GroupMagnetometer.Controls.Add(Me.Label42)
        Me.GroupMagnetometer.Controls.Add(Me.TextMagZ)
        Me.GroupMagnetometer.Controls.Add(Me.Label43)
        Me.GroupMagnetometer.Controls.Add(Me.TextMagY)
        Me.GroupMagnetometer.Controls.Add(Me.Label46)
        Me.GroupMagnetometer.Controls.Add(Me.MZeroZWrite)
        Me.GroupMagnetometer.Controls.Add(Me.MZeroYWrite)
        Me.GroupMagnetometer.Controls.Add(Me.Label3)
        Me.GroupMagnetometer.Controls.Add(Me.Label44)
        Me.GroupMagnetometer.Controls.Add(Me.Label45)
        Me.GroupMagnetometer.Controls.Add(Me.MZeroXWrite)
        resources.ApplyResources(Me.GroupMagnetometer, "GroupMagnetometer")
        Me.GroupMagnetometer.Name = "GroupMagnetometer"
        Me.GroupMagnetometer.TabStop = False
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'MagError
        '
        resources.ApplyResources(Me.MagError, "MagError")
        Me.MagError.ForeColor = System.Drawing.Color.Red
        Me.MagError.Name = "MagError"
        '
        'TextMagTemp
        '
        resources.ApplyResources(Me.TextMagTemp, "TextMagTemp")
        Me.TextMagTemp.Name = "TextMagTemp"
        Me.TextMagTemp.ReadOnly = True
        '
        'LabelTemp
        '
        resources.ApplyResources(Me.LabelTemp, "LabelTemp")
        Me.LabelTemp.Name = "LabelTemp"
        '
        'MagZero
        '
        Me.MagZero.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.MagZero, "MagZero")
        Me.MagZero.ImageList = Me.TabImage
        Me.MagZero.Name = "MagZero"
        Me.MagZero.UseVisualStyleBackColor = False
        '
        'MagZeroRead
        '
        Me.MagZeroRead.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.MagZeroRead, "MagZeroRead")
        Me.MagZeroRead.ImageList = Me.TabImage
        Me.MagZeroRead.Name = "MagZeroRead"
        Me.MagZeroRead.UseVisualStyleBackColor = False
        '
        'TextMZeroZ
        '
        Me.TextMZeroZ.DecimalPlaces = 1
        resources.ApplyResources(Me.TextMZeroZ, "TextMZeroZ")
        Me.TextMZeroZ.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.TextMZeroZ.Minimum = New Decimal(New Integer() {5000, 0, 0, -2147483648})
        Me.TextMZeroZ.Name = "TextMZeroZ"
        '
        'TextMZeroY
        '
        Me.TextMZeroY.DecimalPlaces = 1
        resources.ApplyResources(Me.TextMZeroY, "TextMZeroY")
        Me.TextMZeroY.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.TextMZeroY.Minimum = New Decimal(New Integer() {5000, 0, 0, -2147483648})
        Me.TextMZeroY.Name = "TextMZeroY"
        '
        'TextMZeroX
        '
        Me.TextMZeroX.DecimalPlaces = 1
        resources.ApplyResources(Me.TextMZeroX, "TextMZeroX")
        Me.TextMZeroX.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.TextMZeroX.Minimum = New Decimal(New Integer() {5000, 0, 0, -2147483648})
        Me.TextMZeroX.Name = "TextMZeroX"
        '
        'TextMagHead
        '
        resources.ApplyResources(Me.TextMagHead, "TextMagHead")
        Me.TextMagHead.Name = "TextMagHead"
        Me.TextMagHead.ReadOnly = True
        '
        'TextMagX
        '
        resources.ApplyResources(Me.TextMagX, "TextMagX")
        Me.TextMagX.Name = "TextMagX"
        Me.TextMagX.ReadOnly = True
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'TextMagZ
        '
        resources.ApplyResources(Me.TextMagZ, "TextMagZ")
        Me.TextMagZ.Name = "TextMagZ"
        Me.TextMagZ.ReadOnly = True
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'TextMagY
        '
        resources.ApplyResources(Me.TextMagY, "TextMagY")
        Me.TextMagY.Name = "TextMagY"
        Me.TextMagY.ReadOnly = True
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'MZeroZWrite
        '
        Me.MZeroZWrite.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.MZeroZWrite, "MZeroZWrite")
        Me.MZeroZWrite.ImageList = Me.TabImage
        Me.MZeroZWrite.Name = "MZeroZWrite"
        Me.MZeroZWrite.UseVisualStyleBackColor = False
        '
        'MZeroYWrite
        '
        Me.MZeroYWrite.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.MZeroYWrite, "MZeroYWrite")
        Me.MZeroYWrite.ImageList = Me.TabImage
        Me.MZeroYWrite.Name = "MZeroYWrite"
        Me.MZeroYWrite.UseVisualStyleBackColor = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'MZeroXWrite
        '
        Me.MZeroXWrite.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.MZeroXWrite, "MZeroXWrite")
        Me.MZeroXWrite.ImageList = Me.TabImage
        Me.MZeroXWrite.Name = "MZeroXWrite"
        Me.MZeroXWrite.UseVisualStyleBackColor = False
        '
        'TabApSettings
        '
        Me.TabApSettings.BackColor = System.Drawing.Color.Gainsboro
        Me.TabApSettings.Controls.Add(Me.DedalusSet)
        resources.ApplyResources(Me.TabApSettings, "TabApSettings")
        Me.TabApSettings.Name = "TabApSettings"
        '
        'DedalusSet
        '
        resources.ApplyResources(Me.DedalusSet, "DedalusSet")
        Me.DedalusSet.Name = "DedalusSet"
        '
        'TabAPGraph
        '
        Me.TabAPGraph.BackColor = System.Drawing.Color.Gainsboro
        Me.TabAPGraph.Controls.Add(Me.RTGraph)
        resources.ApplyResources(Me.TabAPGraph, "TabAPGraph")
        Me.TabAPGraph.Name = "TabAPGraph"
        '
        'RTGraph
        '
        resources.ApplyResources(Me.RTGraph, "RTGraph")
        Me.RTGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RTGraph.Name = "RTGraph"
        '
        'TabAntenna
        '
        Me.TabAntenna.Controls.Add(Me.TabControlAnt)
        resources.ApplyResources(Me.TabAntenna, "TabAntenna")
        Me.TabAntenna.Name = "TabAntenna"
        Me.TabAntenna.UseVisualStyleBackColor = True
        '
        'TabControlAnt
        '
        resources.ApplyResources(Me.TabControlAnt, "TabControlAnt")
        Me.TabControlAnt.Controls.Add(Me.AntFirmware)
        Me.TabControlAnt.Controls.Add(Me.AntLog)
        Me.TabControlAnt.Controls.Add(Me.AntTrack)
        Me.TabControlAnt.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControlAnt.ImageList = Me.Icons
        Me.TabControlAnt.Multiline = True
        Me.TabControlAnt.Name = "TabControlAnt"
        Me.TabControlAnt.SelectedIndex = 0
        Me.TabControlAnt.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'AntFirmware
        '
        Me.AntFirmware.BackColor = System.Drawing.Color.Gainsboro
        Me.AntFirmware.Controls.Add(Me.BtnEERAMTestGS)
        Me.AntFirmware.Controls.Add(Me.BtnCompareGS)
        Me.AntFirmware.Controls.Add(Me.GSLedBlink)
        Me.AntFirmware.Controls.Add(Me.GroupAnt)
        resources.ApplyResources(Me.AntFirmware, "AntFirmware")
        Me.AntFirmware.Name = "AntFirmware"
        '
        'BtnEERAMTestGS
        '
        resources.ApplyResources(Me.BtnEERAMTestGS, "BtnEERAMTestGS")
        Me.BtnEERAMTestGS.Name = "BtnEERAMTestGS"
        Me.BtnEERAMTestGS.UseVisualStyleBackColor = True
        '
        'BtnCompareGS
        '
        resources.ApplyResources(Me.BtnCompareGS, "BtnCompareGS")
        Me.BtnCompareGS.Name = "BtnCompareGS"
        Me.BtnCompareGS.UseVisualStyleBackColor = True
        '
        'GSLedBlink
        '
        Me.GSLedBlink.BackColor = System.Drawing.Color.Transparent
        Me.GSLedBlink.Image = My.Resources.Resources.ledoff
        resources.ApplyResources(Me.GSLedBlink, "GSLedBlink")
        Me.GSLedBlink.Name = "GSLedBlink"
        Me.GSLedBlink.UseVisualStyleBackColor = False
        '
        'GroupAnt
        '
        Me.GroupAnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.GroupAnt.Controls.Add(Me.BtnRestoreGS)
        Me.GroupAnt.Controls.Add(Me.BtnBackupGS)
        Me.GroupAnt.Controls.Add(Me.TextGSBootVersion)
        Me.GroupAnt.Controls.Add(Me.Label5)
        Me.GroupAnt.Controls.Add(Me.BtnConAntLanguage)
        Me.GroupAnt.Controls.Add(Me.BtnConAntFirmware)
        Me.GroupAnt.Controls.Add(Me.TextGSstatus)
        Me.GroupAnt.Controls.Add(Me.Label37)
        Me.GroupAnt.Controls.Add(Me.TextGSHwVersion)
        Me.GroupAnt.Controls.Add(Me.Label38)
        Me.GroupAnt.Controls.Add(Me.TextGSHwID)
        Me.GroupAnt.Controls.Add(Me.Label39)
        Me.GroupAnt.Controls.Add(Me.TextGSserial)
        Me.GroupAnt.Controls.Add(Me.Label40)
        Me.GroupAnt.Controls.Add(Me.TextGSFirmware)
        Me.GroupAnt.Controls.Add(Me.Label41)
        resources.ApplyResources(Me.GroupAnt, "GroupAnt")
        Me.GroupAnt.Name = "GroupAnt"
        Me.GroupAnt.TabStop = False
        '
        'BtnRestoreGS
        '
        Me.BtnRestoreGS.BackColor = System.Drawing.Color.Transparent
        Me.BtnRestoreGS.Image = My.Resources.Resources.server_go
        resources.ApplyResources(Me.BtnRestoreGS, "BtnRestoreGS")
        Me.BtnRestoreGS.Name = "BtnRestoreGS"
        Me.BtnRestoreGS.UseVisualStyleBackColor = False
        '
        'BtnBackupGS
        '
        Me.BtnBackupGS.BackColor = System.Drawing.Color.Transparent
        Me.BtnBackupGS.Image = My.Resources.Resources.server_to
        resources.ApplyResources(Me.BtnBackupGS, "BtnBackupGS")
        Me.BtnBackupGS.Name = "BtnBackupGS"
        Me.BtnBackupGS.UseVisualStyleBackColor = False
        '
        'TextGSBootVersion
        '
        resources.ApplyResources(Me.TextGSBootVersion, "TextGSBootVersion")
        Me.TextGSBootVersion.Name = "TextGSBootVersion"
        Me.TextGSBootVersion.ReadOnly = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'BtnConAntLanguage
        '
        Me.BtnConAntLanguage.BackColor = System.Drawing.Color.Transparent
        Me.BtnConAntLanguage.Image = My.Resources.Resources.world
        resources.ApplyResources(Me.BtnConAntLanguage, "BtnConAntLanguage")
        Me.BtnConAntLanguage.Name = "BtnConAntLanguage"
        Me.BtnConAntLanguage.UseVisualStyleBackColor = False
        '
        'BtnConAntFirmware
        '
        Me.BtnConAntFirmware.BackColor = System.Drawing.Color.Transparent
        Me.BtnConAntFirmware.Image = My.Resources.Resources.processor
        resources.ApplyResources(Me.BtnConAntFirmware, "BtnConAntFirmware")
        Me.BtnConAntFirmware.Name = "BtnConAntFirmware"
        Me.BtnConAntFirmware.UseVisualStyleBackColor = False
        '
        'TextGSstatus
        '
        resources.ApplyResources(Me.TextGSstatus, "TextGSstatus")
        Me.TextGSstatus.Name = "TextGSstatus"
        Me.TextGSstatus.ReadOnly = True
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'TextGSHwVersion
        '
        resources.ApplyResources(Me.TextGSHwVersion, "TextGSHwVersion")
        Me.TextGSHwVersion.Name = "TextGSHwVersion"
        Me.TextGSHwVersion.ReadOnly = True
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'TextGSHwID
        '
        resources.ApplyResources(Me.TextGSHwID, "TextGSHwID")
        Me.TextGSHwID.Name = "TextGSHwID"
        Me.TextGSHwID.ReadOnly = True
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'TextGSserial
        '
        resources.ApplyResources(Me.TextGSserial, "TextGSserial")
        Me.TextGSserial.Name = "TextGSserial"
        Me.TextGSserial.ReadOnly = True
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'TextGSFirmware
        '
        resources.ApplyResources(Me.TextGSFirmware, "TextGSFirmware")
        Me.TextGSFirmware.Name = "TextGSFirmware"
        Me.TextGSFirmware.ReadOnly = True
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'AntLog
        '
        Me.AntLog.BackColor = System.Drawing.Color.Gainsboro
        Me.AntLog.Controls.Add(Me.LogView)
        Me.AntLog.Controls.Add(Me.MenuGSlog)
        resources.ApplyResources(Me.AntLog, "AntLog")
        Me.AntLog.Name = "AntLog"
        '
        'LogView
        '
        resources.ApplyResources(Me.LogView, "LogView")
        Me.LogView.Name = "LogView"
        '
        'MenuGSlog
        '
        resources.ApplyResources(Me.MenuGSlog, "MenuGSlog")
        Me.MenuGSlog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenGSLog, Me.SaveGSLog, Me.ImportGSlog, Me.GSLTrack, Me.SerialRecord, Me.MnuLogName, Me.MapToolStripMenuItem})
        Me.MenuGSlog.Name = "MenuGSlog"
        '
        'OpenGSLog
        '
        Me.OpenGSLog.Name = "OpenGSLog"
        resources.ApplyResources(Me.OpenGSLog, "OpenGSLog")
        '
        'SaveGSLog
        '
        Me.SaveGSLog.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KLMToolStripMenuItem, Me.LogSaveCSV})
        Me.SaveGSLog.Name = "SaveGSLog"
        resources.ApplyResources(Me.SaveGSLog, "SaveGSLog")
        '
        'KLMToolStripMenuItem
        '
        Me.KLMToolStripMenuItem.Name = "KLMToolStripMenuItem"
        resources.ApplyResources(Me.KLMToolStripMenuItem, "KLMToolStripMenuItem")
        '
        'LogSaveCSV
        '
        Me.LogSaveCSV.Name = "LogSaveCSV"
        resources.ApplyResources(Me.LogSaveCSV, "LogSaveCSV")
        '
        'ImportGSlog
        '
        Me.ImportGSlog.Name = "ImportGSlog"
        resources.ApplyResources(Me.ImportGSlog, "ImportGSlog")
        '
        'GSLTrack
        '
        Me.GSLTrack.Checked = True
        Me.GSLTrack.CheckOnClick = True
        Me.GSLTrack.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GSLTrack.Name = "GSLTrack"
        resources.ApplyResources(Me.GSLTrack, "GSLTrack")
        '
        'SerialRecord
        '
        Me.SerialRecord.Name = "SerialRecord"
        resources.ApplyResources(Me.SerialRecord, "SerialRecord")
        '
        'MnuLogName
        '
        Me.MnuLogName.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MnuLogName.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.MnuLogName, "MnuLogName")
        Me.MnuLogName.Name = "MnuLogName"
        '
        'MapToolStripMenuItem
        '
        Me.MapToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MapGooRoad, Me.MapGooHybrid, Me.MapYandexStreet, Me.MapYandexSatellite, Me.MapArcGISTopography, Me.MapArcGISSatellite, Me.MapOpenStreet})
        Me.MapToolStripMenuItem.Name = "MapToolStripMenuItem"
        resources.ApplyResources(Me.MapToolStripMenuItem, "MapToolStripMenuItem")
        '
        'MapGooRoad
        '
        Me.MapGooRoad.Name = "MapGooRoad"
        resources.ApplyResources(Me.MapGooRoad, "MapGooRoad")
        '
        'MapGooHybrid
        '
        Me.MapGooHybrid.Name = "MapGooHybrid"
        resources.ApplyResources(Me.MapGooHybrid, "MapGooHybrid")
        '
        'MapYandexStreet
        '
        Me.MapYandexStreet.Name = "MapYandexStreet"
        resources.ApplyResources(Me.MapYandexStreet, "MapYandexStreet")
        '
        'MapYandexSatellite
        '
        Me.MapYandexSatellite.Name = "MapYandexSatellite"
        resources.ApplyResources(Me.MapYandexSatellite, "MapYandexSatellite")
        '
        'MapArcGISTopography
        '
        Me.MapArcGISTopography.Name = "MapArcGISTopography"
        resources.ApplyResources(Me.MapArcGISTopography, "MapArcGISTopography")
        '
        'MapArcGISSatellite
        '
        Me.MapArcGISSatellite.Name = "MapArcGISSatellite"
        resources.ApplyResources(Me.MapArcGISSatellite, "MapArcGISSatellite")
        '
        'MapOpenStreet
        '
        Me.MapOpenStreet.Name = "MapOpenStreet"
        resources.ApplyResources(Me.MapOpenStreet, "MapOpenStreet")
        '
        'AntTrack
        '
        Me.AntTrack.BackColor = System.Drawing.Color.Gainsboro
        Me.AntTrack.Controls.Add(Me.TrackView)
        resources.ApplyResources(Me.AntTrack, "AntTrack")
        Me.AntTrack.Name = "AntTrack"
        '
        'TrackView
        '
        resources.ApplyResources(Me.TrackView, "TrackView")
        Me.TrackView.BackColor = System.Drawing.Color.Gainsboro
        Me.TrackView.Name = "TrackView"
        '
        'TabSimUDP
        '
        Me.TabSimUDP.Controls.Add(Me.SimUDP)
        resources.ApplyResources(Me.TabSimUDP, "TabSimUDP")
        Me.TabSimUDP.Name = "TabSimUDP"
        Me.TabSimUDP.UseVisualStyleBackColor = True
        '
        'SimUDP
        '
        resources.ApplyResources(Me.SimUDP, "SimUDP")
        Me.SimUDP.BackColor = System.Drawing.Color.White
        Me.SimUDP.Name = "SimUDP"
        '
        'TabAbout
        '
        Me.TabAbout.Controls.Add(Me.LinkLabel1)
        Me.TabAbout.Controls.Add(Me.LinkPortal)
        Me.TabAbout.Controls.Add(Me.LinkRCFPV)
        Me.TabAbout.Controls.Add(Me.Label25)
        Me.TabAbout.Controls.Add(Me.LinkRCG)
        Me.TabAbout.Controls.Add(Me.GarrolioLinkPol)
        Me.TabAbout.Controls.Add(Me.GarrolioLinkEng)
        Me.TabAbout.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.TabAbout, "TabAbout")
        Me.TabAbout.Name = "TabAbout"
        Me.TabAbout.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'LinkPortal
        '
        resources.ApplyResources(Me.LinkPortal, "LinkPortal")
        Me.LinkPortal.Name = "LinkPortal"
        Me.LinkPortal.TabStop = True
        '
        'LinkRCFPV
        '
        resources.ApplyResources(Me.LinkRCFPV, "LinkRCFPV")
        Me.LinkRCFPV.Name = "LinkRCFPV"
        Me.LinkRCFPV.TabStop = True
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'LinkRCG
        '
        resources.ApplyResources(Me.LinkRCG, "LinkRCG")
        Me.LinkRCG.Name = "LinkRCG"
        Me.LinkRCG.TabStop = True
        '
        'GarrolioLinkPol
        '
        resources.ApplyResources(Me.GarrolioLinkPol, "GarrolioLinkPol")
        Me.GarrolioLinkPol.Name = "GarrolioLinkPol"
        Me.GarrolioLinkPol.TabStop = True
        '
        'GarrolioLinkEng
        '
        resources.ApplyResources(Me.GarrolioLinkEng, "GarrolioLinkEng")
        Me.GarrolioLinkEng.Name = "GarrolioLinkEng"
        Me.GarrolioLinkEng.TabStop = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.Image = My.Resources.Resources.logo356x196
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'ReadFromOSDToolStripMenuItem
        '
        Me.ReadFromOSDToolStripMenuItem.Name = "ReadFromOSDToolStripMenuItem"
        resources.ApplyResources(Me.ReadFromOSDToolStripMenuItem, "ReadFromOSDToolStripMenuItem")
        '
        'WriteToOSDToolStripMenuItem
        '
        Me.WriteToOSDToolStripMenuItem.Name = "WriteToOSDToolStripMenuItem"
        resources.ApplyResources(Me.WriteToOSDToolStripMenuItem, "WriteToOSDToolStripMenuItem")
        '
        'LoadFromFileToolStripMenuItem
        '
        Me.LoadFromFileToolStripMenuItem.Name = "LoadFromFileToolStripMenuItem"
        resources.ApplyResources(Me.LoadFromFileToolStripMenuItem, "LoadFromFileToolStripMenuItem")
        '
        'SaveToFileToolStripMenuItem
        '
        Me.SaveToFileToolStripMenuItem.Name = "SaveToFileToolStripMenuItem"
        resources.ApplyResources(Me.SaveToFileToolStripMenuItem, "SaveToFileToolStripMenuItem")
        '
        'OpenFileLayout
        '
        Me.OpenFileLayout.DefaultExt = "lay"
        Me.OpenFileLayout.FileName = "Layout.lay"
        resources.ApplyResources(Me.OpenFileLayout, "OpenFileLayout")
        '
        'SaveFileLayout
        '
        Me.SaveFileLayout.DefaultExt = "lay"
        resources.ApplyResources(Me.SaveFileLayout, "SaveFileLayout")
        '
        'StatusBar
        '
        resources.ApplyResources(Me.StatusBar, "StatusBar")
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar, Me.StatusInfo, Me.RegisterStatus})
        Me.StatusBar.Name = "StatusBar"
        '
        'ProgressBar
        '
        Me.ProgressBar.Name = "ProgressBar"
        resources.ApplyResources(Me.ProgressBar, "ProgressBar")
        '
        'StatusInfo
        '
        resources.ApplyResources(Me.StatusInfo, "StatusInfo")
        Me.StatusInfo.Name = "StatusInfo"
        '
        'RegisterStatus
        '
        Me.RegisterStatus.Name = "RegisterStatus"
        resources.ApplyResources(Me.RegisterStatus, "RegisterStatus")
        '
        'APCalTimer
        '
        Me.APCalTimer.Interval = 200
        '
        'StatTimer
        '
        Me.StatTimer.Interval = 2000
        '
        'OpenGSLogFile
        '
        Me.OpenGSLogFile.DefaultExt = "gsl"
        Me.OpenGSLogFile.FileName = "*.gsl"
        resources.ApplyResources(Me.OpenGSLogFile, "OpenGSLogFile")
        '
        'SaveCSVLogFile
        '
        Me.SaveCSVLogFile.DefaultExt = "csv"
        resources.ApplyResources(Me.SaveCSVLogFile, "SaveCSVLogFile")
        '
        'SaveFileSettings
        '
        Me.SaveFileSettings.DefaultExt = "lay"
        resources.ApplyResources(Me.SaveFileSettings, "SaveFileSettings")
        '
        'OpenFileSettings
        '
        Me.OpenFileSettings.DefaultExt = "lay"
        Me.OpenFileSettings.FileName = "OSD.set"
        resources.ApplyResources(Me.OpenFileSettings, "OpenFileSettings")
        '
        'MagNotPresent
        '
        resources.ApplyResources(Me.MagNotPresent, "MagNotPresent")
        Me.MagNotPresent.ForeColor = System.Drawing.Color.Black
        Me.MagNotPresent.Name = "MagNotPresent"
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.TabControlMain)
        Me.HelpButton = True
        Me.MainMenuStrip = Me.MenuOSDLayout
        Me.Name = "MainForm"
        Me.TabControlMain.ResumeLayout(False)
        Me.TabOSD.ResumeLayout(False)
        Me.TabControlOSD.ResumeLayout(False)
        Me.TabOSDFirmware.ResumeLayout(False)
        Me.GroupOSD.ResumeLayout(False)
        Me.GroupOSD.PerformLayout()
        Me.TabOSDLayout.ResumeLayout(False)
        Me.TabOSDLayout.PerformLayout()
        Me.MenuOSDLayout.ResumeLayout(False)
        Me.MenuOSDLayout.PerformLayout()
        Me.TabOSDRoutes.ResumeLayout(False)
        Me.TabOsdSettings.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NumFlightMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumFlightHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumOdometer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.RCMenuTim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RCMenuCH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.TmIdEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.OsdUserA2Tick, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OsdUserA2Offset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OsdUserA2Scale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupCurrentCal.ResumeLayout(False)
        Me.GroupCurrentCal.PerformLayout()
        CType(Me.OSDCalCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.OSDCalTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabOSDSymulator.ResumeLayout(False)
        Me.TabAutopilot.ResumeLayout(False)
        Me.TabControlAp.ResumeLayout(False)
        Me.TabApFirmware.ResumeLayout(False)
        Me.GroupAP.ResumeLayout(False)
        Me.GroupAP.PerformLayout()
        Me.TabApRadio.ResumeLayout(False)
        Me.TabApRadio.PerformLayout()
        Me.SerCHPanel.ResumeLayout(False)
        Me.SerCHPanel.PerformLayout()
        CType(Me.Aux5roll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aux4pitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aux5slow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aux4slow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aux3slow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aux2slow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapRSSI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.MapPPM7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapPPM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabApCalibration.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.ADE_edf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TextGTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextGZeroZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextGZeroY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextGZeroX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TextAccZeroZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextAccZeroY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextAccZeroX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupMagnetometer.ResumeLayout(False)
        Me.GroupMagnetometer.PerformLayout()
        CType(Me.TextMZeroZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextMZeroY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextMZeroX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabApSettings.ResumeLayout(False)
        Me.TabAPGraph.ResumeLayout(False)
        Me.TabAntenna.ResumeLayout(False)
        Me.TabControlAnt.ResumeLayout(False)
        Me.AntFirmware.ResumeLayout(False)
        Me.GroupAnt.ResumeLayout(False)
        Me.GroupAnt.PerformLayout()
        Me.AntLog.ResumeLayout(False)
        Me.AntLog.PerformLayout()
        Me.MenuGSlog.ResumeLayout(False)
        Me.MenuGSlog.PerformLayout()
        Me.AntTrack.ResumeLayout(False)
        Me.TabSimUDP.ResumeLayout(False)
        Me.TabAbout.ResumeLayout(False)
        Me.TabAbout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents TabOSD As System.Windows.Forms.TabPage
    Friend WithEvents TabControlOSD As FPV_manager.MyTabControl
    Friend WithEvents TabOSDFirmware As System.Windows.Forms.TabPage
    Friend WithEvents BtnOSDClearEERAM As System.Windows.Forms.Button
    Friend WithEvents BtnRestartTest As System.Windows.Forms.Button
    Friend WithEvents BtnTestOSD As System.Windows.Forms.Button
    Friend WithEvents BtnCompareOSD As System.Windows.Forms.Button
    Friend WithEvents BtnOSDLedBlink As System.Windows.Forms.Button
    Friend WithEvents BtnOSDStatRefresh As System.Windows.Forms.Button
    Friend WithEvents BtnBackupOSD As System.Windows.Forms.Button
    Friend WithEvents TabOSDLayout As System.Windows.Forms.TabPage
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TxLayoutName As System.Windows.Forms.TextBox
    Friend WithEvents MenuOSDLayout As System.Windows.Forms.MenuStrip
    Friend WithEvents LayReadFromOSD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayReadCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayReadUser1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayReadUser2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayWriteToOSD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayWriteCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayWriteUser1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayWriteUser2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayOpenFromFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaySaveToFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F16Template As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M644Template As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ILSTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptyTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents curLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LayoutDesigner As FPV_manager.Designer
    Friend WithEvents TabOsdWaypoints As System.Windows.Forms.TabPage
    Friend WithEvents TabOSDRoutes As System.Windows.Forms.TabPage
    Friend WithEvents Routes As FPV_manager.Mission
    Friend WithEvents TabOsdSettings As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents NumFlightMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFlightHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents BtnClearOdo As System.Windows.Forms.Button
    Friend WithEvents NumOdometer As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents MavLinkBPS As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents OSDMavLinkSpeedSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RCMenuTim As System.Windows.Forms.NumericUpDown
    Friend WithEvents RCMenuFC As System.Windows.Forms.RadioButton
    Friend WithEvents RCMenuAP As System.Windows.Forms.RadioButton
    Friend WithEvents RCMenuCH As System.Windows.Forms.NumericUpDown
    Friend WithEvents RCMenuBtn As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents UserA2_Count As System.Windows.Forms.RadioButton
    Friend WithEvents UserA2_Duty As System.Windows.Forms.RadioButton
    Friend WithEvents UserA2_Freq As System.Windows.Forms.RadioButton
    Friend WithEvents OsdUserA2Tick As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents UserA2_Period As System.Windows.Forms.RadioButton
    Friend WithEvents UserA2_PulseL As System.Windows.Forms.RadioButton
    Friend WithEvents OsdUserA2Units As System.Windows.Forms.ComboBox
    Friend WithEvents UserA2_PulseH As System.Windows.Forms.RadioButton
    Friend WithEvents GroupCurrentCal As System.Windows.Forms.GroupBox
    Friend WithEvents OSDCurrent As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents OSDCalCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents OSDCalCurrentSave As System.Windows.Forms.Button
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents OSDTemperature As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OSDCalTemp As System.Windows.Forms.NumericUpDown
    Friend WithEvents OSDCalTempSave As System.Windows.Forms.Button
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents TabOSDSymulator As System.Windows.Forms.TabPage
    Friend WithEvents Symulator As FPV_manager.SymulatorUDP
    Friend WithEvents Icons As System.Windows.Forms.ImageList
    Friend WithEvents TabAutopilot As System.Windows.Forms.TabPage
    Friend WithEvents TabControlAp As FPV_manager.MyTabControl
    Friend WithEvents TabApFirmware As System.Windows.Forms.TabPage
    Friend WithEvents BtnGetDataLog As System.Windows.Forms.Button
    Friend WithEvents BtnApClearEERAM As System.Windows.Forms.Button
    Friend WithEvents BtnApWriteTest As System.Windows.Forms.Button
    Friend WithEvents BtnCompareAP As System.Windows.Forms.Button
    Friend WithEvents BtnAPStatRefresh As System.Windows.Forms.Button
    Friend WithEvents BtnRestoreAP As System.Windows.Forms.Button
    Friend WithEvents BtnBackupAP As System.Windows.Forms.Button
    Friend WithEvents BtnAPLedBlink As System.Windows.Forms.Button
    Friend WithEvents TabApRadio As System.Windows.Forms.TabPage
    Friend WithEvents LbDIVIN As System.Windows.Forms.Label
    Friend WithEvents SerCHPanel As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Aux5roll As System.Windows.Forms.NumericUpDown
    Friend WithEvents Aux4pitch As System.Windows.Forms.NumericUpDown
    Friend WithEvents Aux5slow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Aux4slow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Aux3slow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Aux2slow As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents LabelMarkRSSI As System.Windows.Forms.Label
    Friend WithEvents PPMLevelRSSI As FPV_manager.Level
    Friend WithEvents PPMLevel11 As FPV_manager.Level
    Friend WithEvents PPMLevel10 As FPV_manager.Level
    Friend WithEvents PPMLevel9 As FPV_manager.Level
    Friend WithEvents PPMLevel8 As FPV_manager.Level
    Friend WithEvents TxPPMChRSSI As System.Windows.Forms.TextBox
    Friend WithEvents TxPPMCh11 As System.Windows.Forms.TextBox
    Friend WithEvents TxPPMCh10 As System.Windows.Forms.TextBox
    Friend WithEvents TxPPMCh9 As System.Windows.Forms.TextBox
    Friend WithEvents TxPPMCh8 As System.Windows.Forms.TextBox
    Friend WithEvents ChkRSSI As System.Windows.Forms.CheckBox
    Friend WithEvents MapRSSI As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelPPM10 As System.Windows.Forms.Label
    Friend WithEvents LabelPPM9 As System.Windows.Forms.Label
    Friend WithEvents LabelPPM8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PPMLevelOut5 As FPV_manager.Level
    Friend WithEvents PPMLevelOut4 As FPV_manager.Level
    Friend WithEvents PPMLevelOut3 As FPV_manager.Level
    Friend WithEvents PPMLevelOut2 As FPV_manager.Level
    Friend WithEvents PPMLevelOut1 As FPV_manager.Level
    Friend WithEvents TxPPMOutCh5 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TxPPMOutCh4 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TxPPMOutCh3 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents TxPPMOutCh2 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TxPPMOutCh1 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents RadioDivCPPM As System.Windows.Forms.RadioButton
    Friend WithEvents RadioDivSBUS As System.Windows.Forms.RadioButton
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents LabelMODE As System.Windows.Forms.Label
    Friend WithEvents TxPPMZero5 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents BtnSaveSerial As System.Windows.Forms.Button
    Friend WithEvents TxPPMZero4 As System.Windows.Forms.TextBox
    Friend WithEvents TxPPMZero3 As System.Windows.Forms.TextBox
    Friend WithEvents MapPPM7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TxPPMZero2 As System.Windows.Forms.TextBox
    Friend WithEvents MapPPM5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TxPPMZero1 As System.Windows.Forms.TextBox
    Friend WithEvents MapPPM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MapPPM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PPMLevel7 As FPV_manager.Level
    Friend WithEvents PPMLevel6 As FPV_manager.Level
    Friend WithEvents PPMLevel5 As FPV_manager.Level
    Friend WithEvents PPMLevel4 As FPV_manager.Level
    Friend WithEvents PPMLevel3 As FPV_manager.Level
    Friend WithEvents PPMLevel2 As FPV_manager.Level
    Friend WithEvents PPMLevel1 As FPV_manager.Level
    Friend WithEvents TxPPMCh7 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TxPPMCh6 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TxPPMCh5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxPPMCh4 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxPPMCh3 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxPPMCh2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxPPMCh1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabApCalibration As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents TxPitch As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TxRoll As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBaroTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBaroAlt As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBaroPress As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabImage As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAccCalibration As System.Windows.Forms.Button
    Friend WithEvents TextAccGforce As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents BtnAccZero As System.Windows.Forms.Button
    Friend WithEvents BtnAccReadZero As System.Windows.Forms.Button
    Friend WithEvents GroupMagnetometer As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextMagTemp As System.Windows.Forms.TextBox
    Friend WithEvents LabelTemp As System.Windows.Forms.Label
    Friend WithEvents MagZero As System.Windows.Forms.Button
    Friend WithEvents MagZeroRead As System.Windows.Forms.Button
    Friend WithEvents TextMZeroZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextMZeroY As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextMZeroX As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextMagHead As System.Windows.Forms.TextBox
    Friend WithEvents TextMagX As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextMagZ As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextMagY As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents MZeroZWrite As System.Windows.Forms.Button
    Friend WithEvents MZeroYWrite As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents MZeroXWrite As System.Windows.Forms.Button
    Friend WithEvents TabApSettings As System.Windows.Forms.TabPage
    Friend WithEvents DedalusSet As FPV_manager.DedalusSetCtrl
    Friend WithEvents TabAPGraph As System.Windows.Forms.TabPage
    Friend WithEvents RTGraph As FPV_manager.RT_Graph
    Friend WithEvents TabAntenna As System.Windows.Forms.TabPage
    Friend WithEvents TabControlAnt As FPV_manager.MyTabControl
    Friend WithEvents AntFirmware As System.Windows.Forms.TabPage
    Friend WithEvents BtnEERAMTestGS As System.Windows.Forms.Button
    Friend WithEvents BtnCompareGS As System.Windows.Forms.Button
    Friend WithEvents BtnRestoreGS As System.Windows.Forms.Button
    Friend WithEvents BtnBackupGS As System.Windows.Forms.Button
    Friend WithEvents AntLog As System.Windows.Forms.TabPage
    Friend WithEvents GSLTrack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapGooRoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapGooHybrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapYandexStreet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapYandexSatellite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapArcGISTopography As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapArcGISSatellite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapOpenStreet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AntTrack As System.Windows.Forms.TabPage
    Friend WithEvents TrackView As FPV_manager.LogViewCtrl
    Friend WithEvents TabSimUDP As System.Windows.Forms.TabPage
    Friend WithEvents SimUDP As FPV_manager.SymulatorUDP
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkPortal As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkRCFPV As System.Windows.Forms.LinkLabel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LinkRCG As System.Windows.Forms.LinkLabel
    Friend WithEvents ReadFromOSDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteToOSDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileLayout As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileLayout As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents ProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents RegisterStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents APCalTimer As System.Windows.Forms.Timer
    Friend WithEvents StatTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolTipMain As System.Windows.Forms.ToolTip
    Friend WithEvents MagNotPresent As System.Windows.Forms.Label
End Class
