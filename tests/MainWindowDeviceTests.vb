''' <summary>
''' The main window's device jobs against the stand-in devices (stubs/): the window as the start
''' creates it, its buttons clicked on their pages.
''' </summary>
<Collection("Devices")>
Public Class MainWindowDeviceTests
    Implements IDisposable

    ''' <summary>
    ''' DialogAnswers answers the window's dialogs. Before a click that opens a file dialog, the
    ''' tests set FileName. For other modal forms they set OnForm. Seen holds the messages shown so
    ''' far, in order, and the tests compare it as a whole.
    ''' </summary>
    Private ReadOnly answers As New DialogAnswers
    ''' <summary>
    ''' A fresh name for each test. The firmware test derives its .ap and .txt files from it with
    ''' ChangeExtension, and Dispose deletes the .set file itself.
    ''' </summary>
    Private ReadOnly temp As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".set")
    ''' <summary>
    ''' Only Start sets this field. Dispose reads it without a null check, so every test calls
    ''' Start.
    ''' </summary>
    Private form As MainForm

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test begins from SimDevice's reset
        ' state. Tests in the Devices collection do not run in parallel with one another.
        SimDevice.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The first test closes the window itself, so it is closed here only if it is still open.
        If Not form.IsDisposed Then form.Close()
        answers.Dispose()
        File.Delete(temp)
    End Sub

    Private Sub Start()
        ' The My.Forms default instance, taken as the program's start takes it. Once the previous
        ' test's window is disposed, reading the property builds a new one.
        form = FPV_manager.My.MyProject.Forms.MainForm
        form.Show()
    End Sub

    ' Brings the button's pages to the front, as a user would, and clicks it.
    Private Sub Click(b As Button)
        ' PerformClick does nothing for a button that can't be selected, and a button on a hidden
        ' tab page can't be. So every enclosing TabPage, nested ones included, is first made the
        ' selected tab of its TabControl.
        Dim c As Control = b
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        End While
        b.PerformClick()
    End Sub

    Private Shared Function Words(dev As String, id As UInt32, n As Integer) As Integer()
        Dim w As Byte() = SimDevice.Device(dev).Words(id)
        ' Reads n 4-byte integers at offsets 0, 4, 8 and so on, so the word needs at least 4 × n
        ' bytes. For example, n = 2 gives the values from bytes 0–3 and 4–7.
        Return Enumerable.Range(0, n).Select(Function(i) BitConverter.ToInt32(w, i * 4)).ToArray()
    End Function

    <Fact>
    Public Sub StartFindsAndShowsEachDeviceHandsOnTheAPAndClosingClosesThem()
        ' Set before Start, because the values checked below are read as the window starts.
        SimDevice.Device("AP").SetBytes(100, 3, 4, 5)
        Start()
        Assert.Equal({"2.33", "10021", "3", "1.2", "OSD detected"}, {form.TextOSDFirmware.Text, form.TextOSDSerial.Text, form.TextOSDHwVersion.Text, form.TextOSDBootVersion.Text, form.TextOSDStatus.Text})
        Assert.Equal({"2.40", "10022", "687B5751-50B41751-57ADFF51", "4 A", "AP detected"}, {form.TextApFirmware.Text, form.TextApSerial.Text, form.TextApHwID.Text, form.TextApHwVersion.Text, form.TextApStatus.Text})
        Assert.Equal({"2.40", "10023", "2", "1.2", "GS detected"}, {form.TextGSFirmware.Text, form.TextGSserial.Text, form.TextGSHwVersion.Text, form.TextGSBootVersion.Text, form.TextGSstatus.Text})
        Assert.Equal("10 deg", form.DedalusSet.CBRollLimit.Text)
        ' One AP connector is shared: the real-time graph, SimUDP and Symulator must all hold the
        ' same instance, not separate connections.
        Dim ap = form.RTGraph.device
        Assert.Equal("AP", ap.myName)
        Assert.Same(ap, form.SimUDP.device)
        Assert.Same(ap, form.Symulator.device)
        Dim osd = form.Routes.osd
        Assert.Equal("OSD", osd.myName)

        ' Changed after the start, so "5" can only appear if the refresh button reads the OSD
        ' again.
        SimDevice.Device("OSD").HWVersion = 5
        Click(form.BtnOSDStatRefresh)
        Assert.Equal("5", form.TextOSDHwVersion.Text)
        form.Close()
        ' Closing the window must release both connectors, leaving neither of them detected.
        Assert.False(osd.myDeviceDetected Or ap.myDeviceDetected)
        ' Nothing above raised a message box.
        Assert.Empty(answers.Seen)
    End Sub

    <Fact>
    Public Sub ADeviceAbsentAtStartIsReportedAndItsButtonsSaySo()
        ' Connected is shared state. The Finally puts the AP back, so a failing assertion does not
        ' leave it missing for later tests.
        SimDevice.Connected.Remove("AP")
        Try
            Start()
            Assert.Equal({"AP not found", "Unknown"}, {form.TextApStatus.Text, form.TextApFirmware.Text})
            Assert.Equal("OSD detected", form.TextOSDStatus.Text)
            Assert.Empty(answers.Seen)
            ' With no AP, the backup button reports the absence instead of opening a file dialog.
            Click(form.BtnBackupAP)
            Assert.Equal({"AP not found"}, answers.Seen)
        Finally
            SimDevice.Connected.Add("AP")
        End Try
    End Sub

    ' Tells the window that a device was removed, as Windows does: WM_DEVICECHANGE with its path.
    Private Sub Removed(name As String)
        Dim path As String = SimDevice.PathOf(name)
        ' The block is laid out as a DEV_BROADCAST_DEVICEINTERFACE. The device type 5 goes at
        ' offset 4. The name goes at offset 28 as zero-terminated UTF-16, after the size, reserved
        ' and class GUID fields. The extra 2 bytes hold the terminator.
        Dim info As IntPtr = Runtime.InteropServices.Marshal.AllocHGlobal(28 + path.Length * 2 + 2)
        Runtime.InteropServices.Marshal.WriteInt32(info, 4, 5)
        Runtime.InteropServices.Marshal.Copy((path & Chr(0)).ToCharArray(), 0, info + 28, path.Length + 1)
        ' Form.WndProc is protected, so it is reached by reflection. The call still dispatches to
        ' MainForm's override, with &H219 (WM_DEVICECHANGE) and DBT_DEVICEREMOVECOMPLETE as
        ' wParam.
        GetType(Form).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {Message.Create(form.Handle, &H219, New IntPtr(DeviceManagement.DBT_DEVICEREMOVECOMPLETE), info)})
        ' Freed only after WndProc returns, so the window must read the name during the call.
        Runtime.InteropServices.Marshal.FreeHGlobal(info)
    End Sub

    <Fact>
    Public Sub AnUnpluggedDeviceIsReportedAndSearchAgainFindsItPluggedBack()
        Start()
        ' Removed from Connected before the message is sent, so the refresh that follows cannot
        ' find the AP again.
        SimDevice.Connected.Remove("AP")
        Try
            Removed("AP")
            Click(form.BtnAPStatRefresh)
            Assert.Equal("AP not found", form.TextApStatus.Text)
        Finally
            SimDevice.Connected.Add("AP")
        End Try
        ' With the AP back, the same button searches again and finds it, serial included.
        Click(form.BtnAPStatRefresh)
        Assert.Equal({"AP detected", "10022"}, {form.TextApStatus.Text, form.TextApSerial.Text})
    End Sub

    <Fact>
    Public Sub FirmwareUpdateAndLanguageUploadReachTheirDevices()
        Start()
        Dim fw = Path.ChangeExtension(temp, ".ap")
        ' A firmware file built with the DeviceLayerTests helpers. answers.FileName makes the open
        ' dialog return it.
        DeviceLayerTests.WriteFirmware(fw, {DeviceLayerTests.HexRecord(4, 0, 8, 0), DeviceLayerTests.HexRecord(0, &H4000, DeviceLayerTests.Block), DeviceLayerTests.HexRecord(1, 0)})
        answers.FileName = fw
        Click(form.BtnConApFirmware)
        Dim txt = Path.ChangeExtension(temp, ".txt")
        ' The language upload reads a text file of the same kind of records, each line written
        ' with a leading colon.
        File.WriteAllLines(txt, {":" & DeviceLayerTests.HexRecord(0, 0, DeviceLayerTests.Block), ":" & DeviceLayerTests.HexRecord(1, 0)})
        answers.FileName = txt
        Click(form.BtnConOSDLanguage)
        ' Deleted before the assertions, so a failed assertion leaves no files behind.
        File.Delete(fw)
        File.Delete(txt)
        ' One "Done." for each upload.
        Assert.Equal({"Done.", "Done."}, answers.Seen)
        ' The same data block reaches both devices, each at the address its own upload uses.
        Assert.Equal(&H3C2D1E0FUI, SimDevice.Device("AP").GetWord(&H8004000UI))
        Assert.Equal(&H3C2D1E0FUI, SimDevice.Device("OSD").GetWord(&H8079000UI))
    End Sub

    <Fact>
    Public Sub SettingsBackupCompareRestoreSelfTestClearAndRestart()
        Start()
        Dim sim = SimDevice.Device("OSD")
        ' Setting 5 is given a value and marked used before the backup to temp.
        sim.SettingValue(5) = 1234
        sim.SettingUsed(5) = True
        answers.FileName = temp
        Click(form.BtnBackupOSD)
        ' Changed after the backup, so the first compare reports id 5 and the restore must put
        ' 1234 back.
        sim.SettingValue(5) = 99
        Click(form.BtnCompareOSD)
        Click(form.BtnRestoreOSD)
        Assert.Equal(1234UI, SimDevice.Device("OSD").SettingValue(5))
        Click(form.BtnCompareOSD)
        Click(form.BtnTestOSD)
        File.Delete(Path.Combine(Path.GetTempPath(), "OSD.set"))   ' the settings the self-test kept
        Click(form.BtnOSDClearEERAM)
        Assert.False(SimDevice.Device("OSD").SettingUsed(5))
        Click(form.BtnRestartTest)
        ' Two restarts: one after the clear and one from the restart button. Each leaves its own
        ' message in Seen.
        Assert.Equal(2, SimDevice.Device("OSD").Restarts)
        ' Seen is in click order: backup, the unequal compare, restore, the equal compare,
        ' self-test, the clear's warning and its done message, then the restart.
        Assert.Equal({"Done.", "Unequal! id=5", "Done.", "Done.", "Done.", "Warning: Will clear all settings and calibrations!",
                      "Done. OSD will restart to reflect changes", "Done. OSD will restart to reflect changes"}, answers.Seen)
    End Sub

    <Fact>
    Public Sub ACancelledFileDialogDoesNothing()
        Start()
        ' Every modal form is answered with Cancel, so each of the three clicks stops at its file
        ' dialog and shows no message.
        answers.OnForm = Function(f As Form) As Boolean
                             f.DialogResult = DialogResult.Cancel
                             Return True
                         End Function
        Click(form.BtnBackupOSD)
        Click(form.BtnRestoreOSD)
        Click(form.BtnConOSDFirmware)
        Assert.Empty(answers.Seen)
    End Sub

    <Fact>
    Public Sub AccelerometerZeroDialogsAndGyroscopeZeroReachTheAP()
        Start()
        Dim sim = SimDevice.Device("AP")
        ' Two words at id 32. Writing the X zero replaces only the first, so 10 becomes -25 and
        ' 1010 stays.
        sim.SetWords(32, 10, 1010)
        form.TextAccZeroX.Value = -25
        Click(form.BtnAccWriteZeroX)
        Assert.Equal({-25, 1010}, Words("AP", 32, 2))
        Click(form.BtnGZeroMax)
        ' GZeroMax and GClear each write the single word under API_GYRO_ZERO.
        Assert.Equal(3, Words("AP", MainForm.API_GYRO_ZERO, 1)(0))
        Click(form.BtnGClear)
        Assert.Equal(0, Words("AP", MainForm.API_GYRO_ZERO, 1)(0))

        ' the dialogs open with the AP: the end-point dialog shows its channel 1
        sim.SetWords(50, 1234)
        Dim calibrated As HID_connector = Nothing
        Dim channel As String = Nothing
        answers.OnForm = Function(f As Form) As Boolean
                             If TypeOf f Is AccCalibrationDlg Then
                                 ' ApDev is a private field of AccCalibrationDlg. It is read by
                                 ' reflection to see which connector the dialog was given.
                                 calibrated = CType(GetType(AccCalibrationDlg).GetField("ApDev", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), HID_connector)
                                 f.Close()
                             ElseIf TypeOf f Is EPADialog Then
                                 channel = CType(f, EPADialog).TxPPMCh1.Text
                                 ' The EPA dialog is closed once its channel-1 box shows 1234, the
                                 ' word set above at id 50.
                                 If channel = "1234" Then f.Close()
                             End If
                             Return True
                         End Function
        Click(form.BtnAccCalibration)
        Click(form.BtnEPA)
        ' The calibration dialog must receive the window's AP connector, the same one RTGraph
        ' holds.
        Assert.Same(form.RTGraph.device, calibrated)
        Assert.Equal("1234", channel)
    End Sub

    <Fact>
    Public Sub CallsignUserInputTelemetryIdRCInputAndLedReachTheirDevices()
        Start()
        form.CallsignTxt.Text = "SP-FPV"
        Click(form.CallsignSave)
        ' StringArea holds two leading bytes, then SP-FPV as ASCII (83 80 45 70 80 86), then a
        ' terminating zero.
        Assert.Equal(New Byte() {2, 8, 83, 80, 45, 70, 80, 86, 0}, SimDevice.Device("OSD").StringArea.Take(9).ToArray())
        form.OsdUserA2Scale.Value = 1.5D
        form.OsdUserA2Offset.Value = -100
        form.OsdUserA2Units.SelectedIndex = 1
        form.UserA2_Duty.Checked = True
        form.OsdUserA2Tick.Value = 5
        Click(form.OsdUserA2Save)
        ' Five words: the scale times 10000 (1.5 → 15000), the offset, the units index, the word
        ' written with Duty checked, and the tick.
        Assert.Equal({15000, -100, 1, 3, 5}, Words("OSD", MainForm.API_USER_A2, 5))
        form.TmIdEdit.Value = &H1A2B
        Click(form.TmIdBtn)
        Assert.Equal(&H1A2B, Words("OSD", MainForm.API_TELEMETRY_ID, 1)(0))

        ' Checking a radio writes the RC input at once, with no button click. SBUS gives 3, and
        ' PPM1 gives 1.
        form.RadioSBUS.Checked = True
        Assert.Equal(3, Words("AP", MainForm.API_RC_INPUT, 1)(0))
        form.RadioPPM1.Checked = True
        Assert.Equal(1, Words("AP", MainForm.API_RC_INPUT, 1)(0))

        ' The blink button toggles: the first click writes 1 and the second writes 0.
        Click(form.GSLedBlink)
        Assert.Equal(1, Words("GS", MainForm.API_LED, 1)(0))
        Click(form.GSLedBlink)
        Assert.Equal(0, Words("GS", MainForm.API_LED, 1)(0))
        Assert.Empty(answers.Seen)
    End Sub
End Class
