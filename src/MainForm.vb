Imports System.ComponentModel
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' ================== EVENTS ==============================================================================================

    ' Devices

    ' The API ids the files give no value for: the GS's LED, the AP's gyroscope zero and RC input
    ' mode, the OSD's user analog input A2 and telemetry id.
    Public Const API_LED As UInt32 = 20
    Public Const API_GYRO_ZERO As UInt32 = 38
    Public Const API_RC_INPUT As UInt32 = 51
    Public Const API_USER_A2 As UInt32 = 62
    Public Const API_TELEMETRY_ID As UInt32 = 63
    ' The one setting the self-test may overwrite: a compare skips ids of 767 and above.
    Const SETTINGS_TEST_ID As Integer = 767
    Const WM_DEVICECHANGE As Integer = &H219

    Dim osd As New HID_connector
    Dim ap As New HID_connector
    Dim gs As New HID_connector
    ' Never opened here, so programming skips the registration.
    Dim register As New DeviceRegister

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        osd.Initialise("OSD", Me, HID_connector.VENDOR_ID, HID_connector.PRODUCT_ID_OSD)
        ap.Initialise("AP", Me, HID_connector.VENDOR_ID, HID_connector.PRODUCT_ID_AP)
        gs.Initialise("GS", Me, HID_connector.VENDOR_ID, HID_connector.PRODUCT_ID_GS)
        BtnOSDStatRefresh_Click(sender, e)
        BtnAPStatRefresh_Click(sender, e)
        ShowDevice(gs, TextGSFirmware, TextGSserial, TextGSHwID, TextGSHwVersion, TextGSBootVersion, TextGSstatus)
        Routes.osd = osd
        DedalusSet.Init(ap)
        RTGraph.device = ap
        SimUDP.SetDevice(ap)
        SimUDP.Register(Registered())
        Symulator.SetDevice(ap)
        Symulator.Register(Registered())
    End Sub

    ' Arrivals and removals of devices (WM_DEVICECHANGE, registered for by FindTheHid) reach each
    ' connector.
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_DEVICECHANGE Then
            osd.OnDeviceChange(m)
            ap.OnDeviceChange(m)
            gs.OnDeviceChange(m)
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SimUDP.Terminate()
        Symulator.Terminate()
        osd.CloseCommunications()
        ap.CloseCommunications()
        gs.CloseCommunications()
    End Sub

    ''' <summary>
    ''' Searches for a device not connected yet, then shows what it tells of itself; an absent one
    ''' shows its status "not found" and Unknown.
    ''' </summary>
    Private Sub ShowDevice(dev As HID_connector, firmware As TextBox, serial As TextBox, hwId As TextBox, hwVersion As TextBox, boot As TextBox, status As TextBox)
        If Not dev.myDeviceDetected Then dev.FindTheHid(0)
        If dev.myDeviceDetected Then
            dev.Firmware()
            dev.Serial()
        End If
        firmware.Text = dev.firmVer
        serial.Text = dev.SerialNumber
        hwId.Text = dev.HardwareID
        hwVersion.Text = dev.HWVersion
        boot.Text = dev.strBoot
        status.Text = dev.status
    End Sub

    Private Sub BtnOSDStatRefresh_Click(sender As Object, e As EventArgs) Handles BtnOSDStatRefresh.Click
        ShowDevice(osd, TextOSDFirmware, TextOSDSerial, TextOSDHwID, TextOSDHwVersion, TextOSDBootVersion, TextOSDStatus)
    End Sub

    Private Sub BtnAPStatRefresh_Click(sender As Object, e As EventArgs) Handles BtnAPStatRefresh.Click
        ShowDevice(ap, TextApFirmware, TextApSerial, TextApHwID, TextApHwVersion, TextApBootVersion, TextApStatus)
    End Sub

    ' Firmware and language files: the kind FileHParser knows (0 language, 1 OSD, 2 AP, 3 GS).

    Private Sub BtnConOSDFirmware_Click(sender As Object, e As EventArgs) Handles BtnConOSDFirmware.Click
        osd.ProgramFromFile(ProgressBar, 1, register)
    End Sub

    Private Sub BtnConApFirmware_Click(sender As Object, e As EventArgs) Handles BtnConApFirmware.Click
        ap.ProgramFromFile(ProgressBar, 2, register)
    End Sub

    Private Sub BtnConAntFirmware_Click(sender As Object, e As EventArgs) Handles BtnConAntFirmware.Click
        gs.ProgramFromFile(ProgressBar, 3, register)
    End Sub

    Private Sub BtnConOSDLanguage_Click(sender As Object, e As EventArgs) Handles BtnConOSDLanguage.Click
        osd.ProgramFromFile(ProgressBar, 0, register)
    End Sub

    Private Sub BtnConAntLanguage_Click(sender As Object, e As EventArgs) Handles BtnConAntLanguage.Click
        gs.ProgramFromFile(ProgressBar, 0, register)
    End Sub

    ' Settings

    Private Sub Backup(dev As HID_connector)
        If BackupSet.DetectDevice(dev) = 0 Then Exit Sub
        If SaveFileSettings.ShowDialog() <> DialogResult.OK Then Exit Sub
        BackupSet.SettingsBackup(dev, SaveFileSettings.FileName, 1, ProgressBar)
    End Sub

    ''' <summary>
    ''' wr 1 restores the file's settings, 0 compares them; a difference or an error is shown by
    ''' SettingsRestoreOrCompare.
    ''' </summary>
    Private Sub RestoreOrCompare(dev As HID_connector, wr As Integer)
        If BackupSet.DetectDevice(dev) = 0 Then Exit Sub
        If OpenFileSettings.ShowDialog() <> DialogResult.OK Then Exit Sub
        If BackupSet.SettingsRestoreOrCompare(dev, wr, OpenFileSettings.FileName, ProgressBar) = 1 Then MsgBox("Done.")
    End Sub

    ' The settings as they were are kept in the temporary folder (device name.set).
    Private Sub SelfTest(dev As HID_connector)
        If BackupSet.DetectDevice(dev) = 0 Then Exit Sub
        If BackupSet.SettingsTest(dev, SETTINGS_TEST_ID, IO.Path.Combine(IO.Path.GetTempPath(), dev.myName & ".set"), ProgressBar) = 1 Then MsgBox("Done.")
    End Sub

    Private Sub BtnBackupOSD_Click(sender As Object, e As EventArgs) Handles BtnBackupOSD.Click
        Backup(osd)
    End Sub

    Private Sub BtnBackupAP_Click(sender As Object, e As EventArgs) Handles BtnBackupAP.Click
        Backup(ap)
    End Sub

    Private Sub BtnBackupGS_Click(sender As Object, e As EventArgs) Handles BtnBackupGS.Click
        Backup(gs)
    End Sub

    Private Sub BtnRestoreOSD_Click(sender As Object, e As EventArgs) Handles BtnRestoreOSD.Click
        RestoreOrCompare(osd, 1)
    End Sub

    Private Sub BtnRestoreAP_Click(sender As Object, e As EventArgs) Handles BtnRestoreAP.Click
        RestoreOrCompare(ap, 1)
    End Sub

    Private Sub BtnRestoreGS_Click(sender As Object, e As EventArgs) Handles BtnRestoreGS.Click
        RestoreOrCompare(gs, 1)
    End Sub

    Private Sub BtnCompareOSD_Click(sender As Object, e As EventArgs) Handles BtnCompareOSD.Click
        RestoreOrCompare(osd, 0)
    End Sub

    Private Sub BtnCompareAP_Click(sender As Object, e As EventArgs) Handles BtnCompareAP.Click
        RestoreOrCompare(ap, 0)
    End Sub

    Private Sub BtnCompareGS_Click(sender As Object, e As EventArgs) Handles BtnCompareGS.Click
        RestoreOrCompare(gs, 0)
    End Sub

    Private Sub BtnTestOSD_Click(sender As Object, e As EventArgs) Handles BtnTestOSD.Click
        SelfTest(osd)
    End Sub

    Private Sub BtnApWriteTest_Click(sender As Object, e As EventArgs) Handles BtnApWriteTest.Click
        SelfTest(ap)
    End Sub

    Private Sub BtnEERAMTestGS_Click(sender As Object, e As EventArgs) Handles BtnEERAMTestGS.Click
        SelfTest(gs)
    End Sub

    ' SettingsClearAll asks first.
    Private Sub BtnOSDClearEERAM_Click(sender As Object, e As EventArgs) Handles BtnOSDClearEERAM.Click
        BackupSet.SettingsClearAll(osd)
    End Sub

    Private Sub BtnApClearEERAM_Click(sender As Object, e As EventArgs) Handles BtnApClearEERAM.Click
        BackupSet.SettingsClearAll(ap)
    End Sub

    Private Sub BtnRestartTest_Click(sender As Object, e As EventArgs) Handles BtnRestartTest.Click
        BackupSet.RestartDevice(osd)
    End Sub

    ' AP sensors

    Private Sub BtnAccCalibration_Click(sender As Object, e As EventArgs) Handles BtnAccCalibration.Click
        Using dlg As New AccCalibrationDlg
            dlg.Calibrate(ap)
        End Using
    End Sub

    Private Sub BtnEPA_Click(sender As Object, e As EventArgs) Handles BtnEPA.Click
        Using dlg As New EPADialog With {.apdevice = ap}
            dlg.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' An axis' calibration id (32 x, 33 y, 34 z) holds its zero and its scale: the zero is
    ''' written with the scale the AP holds.
    ''' </summary>
    Private Sub AccWriteZero(id As UInt32, zero As NumericUpDown)
        ap.ReadAPI1_Long(id)
        ap.WriteAPI1_Long(id, CInt(zero.Value), CInt(ap.api1_l1), 0, 0)
    End Sub

    Private Sub BtnAccWriteZeroX_Click(sender As Object, e As EventArgs) Handles BtnAccWriteZeroX.Click
        AccWriteZero(32, TextAccZeroX)
    End Sub

    Private Sub BtnAccWriteZeroY_Click(sender As Object, e As EventArgs) Handles BtnAccWriteZeroY.Click
        AccWriteZero(33, TextAccZeroY)
    End Sub

    Private Sub BtnAccWriteZeroZ_Click(sender As Object, e As EventArgs) Handles BtnAccWriteZeroZ.Click
        AccWriteZero(34, TextAccZeroZ)
    End Sub

    ' The AP clears its gyroscope zero (0) or takes it from its lowest (1), middle (2) or highest
    ' (3) readings.
    Private Sub BtnGZero_Click(sender As Object, e As EventArgs) Handles BtnGClear.Click, BtnGZeroMin.Click, BtnGZeroMid.Click, BtnGZeroMax.Click
        ap.WriteAPI1_Long(API_GYRO_ZERO, Array.IndexOf({BtnGClear, BtnGZeroMin, BtnGZeroMid, BtnGZeroMax}, sender), 0, 0, 0)
    End Sub

    ' RC input mode: 0-2 PPM 0-2, 3 SBUS.
    Private Sub RadioPPM_CheckedChanged(sender As Object, e As EventArgs) Handles RadioPPM0.CheckedChanged, RadioPPM1.CheckedChanged, RadioPPM2.CheckedChanged, RadioSBUS.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        ap.WriteAPI1_Long(API_RC_INPUT, Array.IndexOf({RadioPPM0, RadioPPM1, RadioPPM2, RadioSBUS}, sender), 0, 0, 0)
    End Sub

    ' OSD and GS settings

    ' The callsign is the pilot's string (string type 2), the only one written, at offset 0.
    Private Sub CallsignSave_Click(sender As Object, e As EventArgs) Handles CallsignSave.Click
        osd.WriteAPI1_String(0, 2, CallsignTxt.Text)
    End Sub

    ''' <summary>
    ''' Scale in 1/10000, offset, units (list index), mode (0 linear, 1 square root, 2 frequency,
    ''' 3 duty cycle, 4 period, 5 pulse high, 6 pulse low, 7 count) and tick.
    ''' </summary>
    Private Sub OsdUserA2Save_Click(sender As Object, e As EventArgs) Handles OsdUserA2Save.Click
        Dim mode As Integer = Array.FindIndex({UserA2_Lin, UserA2_Sqrt, UserA2_Freq, UserA2_Duty, UserA2_Period, UserA2_PulseH, UserA2_PulseL, UserA2_Count}, Function(r) r.Checked)
        osd.WriteAPI1_Long8(API_USER_A2, CInt(OsdUserA2Scale.Value * 10000), CInt(OsdUserA2Offset.Value), OsdUserA2Units.SelectedIndex, mode, CInt(OsdUserA2Tick.Value), 0, 0, 0)
    End Sub

    Private Sub TmIdBtn_Click(sender As Object, e As EventArgs) Handles TmIdBtn.Click
        osd.WriteAPI1_Long(API_TELEMETRY_ID, CInt(TmIdEdit.Value), 0, 0, 0)
    End Sub

    ' Each click turns the GS's LED on or off; the button shows which.
    Private Sub GSLedBlink_Click(sender As Object, e As EventArgs) Handles GSLedBlink.Click
        gs.led = 1 - gs.led
        gs.WriteAPI1_Long(API_LED, gs.led, 0, 0, 0)
        GSLedBlink.Image = If(gs.led = 1, My.Resources.led, My.Resources.ledoff)
    End Sub

    ' Maps

    Private Sub MapArcGISSatellite_Click(sender As Object, e As EventArgs) Handles MapArcGISSatellite.Click
        ' The number is interpreted by the page's SetMap script, not by this form. Each map
        ' handler passes its own value, so these values must stay in step with that script. The
        ' page must be loaded first.
        If Not LogView.ready Then Return
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {4})
    End Sub

    Private Sub MapOpenStreet_Click(sender As Object, e As EventArgs) Handles MapOpenStreet.Click
        If Not LogView.ready Then Return
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {0})
    End Sub

    Private Sub MapGooRoad_Click(sender As Object, e As EventArgs) Handles MapGooRoad.Click
        If Not LogView.ready Then Return
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {5})
    End Sub

    Private Sub MapGooHybrid_Click(sender As Object, e As EventArgs) Handles MapGooHybrid.Click
        If Not LogView.ready Then Return
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {6})
    End Sub

    ' Logs

    Friend log As loglist
    Friend recorder As New GslRecorder

    Private Sub OpenGSLog_Click(sender As Object, e As EventArgs) Handles OpenGSLog.Click
        If OpenGSLogFile.ShowDialog() <> DialogResult.OK Then Return
        log = New loglist
        log.LoadFile(OpenGSLogFile.FileName)
        LogView.Init(log)
    End Sub

    Private Sub LogSaveCSV_Click(sender As Object, e As EventArgs) Handles LogSaveCSV.Click
        If log Is Nothing Then MsgBox("No log loaded") : Return
        If SaveCSVLogFile.ShowDialog() = DialogResult.OK Then log.SaveCSV(SaveCSVLogFile.FileName)
    End Sub

    Private Sub KLMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KLMToolStripMenuItem.Click
        If log Is Nothing Then MsgBox("No log loaded") : Return
        Using dialog As New SaveFileDialog With {.DefaultExt = "kml", .Filter = "KML files (*.kml)|*.kml|All files (*.*)|*.*"}
            If dialog.ShowDialog() = DialogResult.OK Then KLM_save(dialog.FileName, log)
        End Using
    End Sub

    Private Sub ImportGSlog_Click(sender As Object, e As EventArgs) Handles ImportGSlog.Click
        If BackupSet.DetectDevice(gs) = 0 Then Exit Sub
        ImportGSLogs(gs)
    End Sub

    ' The port and rate are the settings COMDialog saves; its File box edits MnuLogName, the file
    ' the recording goes to.
    Private Sub SerialRecord_Click(sender As Object, e As EventArgs) Handles SerialRecord.Click
        If recorder.Recording Then
            recorder.Stop()
        Else
            Using dlg As New COMDialog
                dlg.COMFile.Text = MnuLogName.Text
                If dlg.ShowDialog() <> DialogResult.OK Then Return
                MnuLogName.Text = dlg.COMFile.Text
            End Using
            Try
                recorder.Start("COM" & My.Settings.COMPort, My.Settings.COMBaudRate, MnuLogName.Text, TrackView)
            Catch ex As Exception
                recorder.Stop()
                MsgBox(ex.Message)
            End Try
        End If
        SerialRecord.Checked = recorder.Recording
    End Sub

    ' OSD layout

    ' Each template is the embedded file its item names: F16Template loads "F16.xml". The layout's
    ' name (in the file) shows in TxLayoutName.
    Private Sub Template_Click(sender As Object, e As EventArgs) Handles F16Template.Click, F16SmallTemplate.Click, M644Template.Click, InvertTemplate.Click, CompassTemplate.Click, ILSTemplate.Click, EmptyTemplate.Click
        LayoutDesigner.FromAssembly(Replace(sender.Name, "Template", ".xml"))
        TxLayoutName.Text = LayoutDesigner.layoutName
    End Sub

    Private Sub LayOpenFromFile_Click(sender As Object, e As EventArgs) Handles LayOpenFromFile.Click
        If OpenFileLayout.ShowDialog() <> DialogResult.OK Then Return
        LayoutDesigner.OpenFile(OpenFileLayout.FileName)
        TxLayoutName.Text = LayoutDesigner.layoutName
    End Sub

    Private Sub LaySaveToFile_Click(sender As Object, e As EventArgs) Handles LaySaveToFile.Click
        If SaveFileLayout.ShowDialog() <> DialogResult.OK Then Return
        LayoutDesigner.layoutName = TxLayoutName.Text
        LayoutDesigner.SaveFile(SaveFileLayout.FileName)
    End Sub

    ' The slot is the item's place in its menu: Current layout 0, User 1 to 4.
    Private Sub LayRead_Click(sender As Object, e As EventArgs) Handles LayReadCurrent.Click, LayReadUser1.Click, LayReadUser2.Click, LayReadUser3.Click, LayReadUser4.Click
        If BackupSet.DetectDevice(osd) = 0 Then Exit Sub
        If Not LayoutDesigner.ReadSlot(osd, LayReadFromOSD.DropDownItems.IndexOf(sender)) Then MsgBox(osd.api1_err)
    End Sub

    Private Sub LayWrite_Click(sender As Object, e As EventArgs) Handles LayWriteCurrent.Click, LayWriteUser1.Click, LayWriteUser2.Click, LayWriteUser3.Click, LayWriteUser4.Click
        If BackupSet.DetectDevice(osd) = 0 Then Exit Sub
        If Not LayoutDesigner.WriteSlot(osd, LayWriteToOSD.DropDownItems.IndexOf(sender)) Then MsgBox(osd.api1_err)
    End Sub

    Private Sub GridToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridToolStripMenuItem.Click
        LayoutDesigner.grid = GridToolStripMenuItem.Checked
        LayoutDesigner.Invalidate(True)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This is in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
