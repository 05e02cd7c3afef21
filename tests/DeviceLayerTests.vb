''' <summary>
''' Answers the modal dialogs the code under test opens (message boxes: noted and confirmed; file
''' dialogs: given FileName), from a timer on the test's thread. OnForm may take a form first.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable
    ''' <summary>
    ''' The text of each message box answered, in order, for tests to compare whole.
    ''' </summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>
    ''' Typed into each file dialog before it is confirmed, so the test sets it before the call that
    ''' opens the dialog.
    ''' </summary>
    Public FileName As String
    ''' <summary>
    ''' Offered each modal form first; returning True means the test has handled it and Answer
    ''' leaves it alone.
    ''' </summary>
    Public OnForm As Func(Of Form, Boolean)
    ''' <summary>
    ''' A Windows Forms timer, so Tick runs on the creating thread while a modal dialog's message
    ''' loop runs.
    ''' </summary>
    Private ReadOnly timer As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Forms already answered, so that one still closing is not answered again on the next tick.
    ''' </summary>
    Private ReadOnly done As New HashSet(Of Form)
    Private Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    Sub New()
        ' Starts at construction and ticks until Dispose.
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        ' A file dialog shown again (the same component) brings back its hidden form.
        done.RemoveWhere(Function(f) Not f.Visible)
        ' Works on a copy of OpenForms, because answering closes forms and would change the
        ' collection during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            ' Only modal forms are dialogs waiting for an answer.
            If Not f.Modal OrElse done.Contains(f) Then Continue For
            If OnForm IsNot Nothing AndAlso OnForm(f) Then Continue For
            ' Tells the framework's message-box and file-dialog forms apart by their private
            ' fields: msgbox_text on the first, an owner holding a FileDialog on the second.
            Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Hidden)
            Dim owner As Reflection.FieldInfo = f.GetType().GetField("owner", Hidden)
            If text IsNot Nothing Then
                done.Add(f)
                Seen.Add(CStr(text.GetValue(f)))
                ' Setting DialogResult on a modal form ends its loop, as pressing OK would.
                f.DialogResult = DialogResult.OK
            ElseIf owner IsNot Nothing AndAlso TypeOf owner.GetValue(f) Is FileDialog Then
                done.Add(f)
                ' The file dialog's name box, read by reflection; the accept button takes the name
                ' typed there.
                Dim box = CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(owner.GetValue(f)), ComboBox)
                box.Text = FileName
                CType(f.AcceptButton, Button).PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub

    ''' <summary>Runs the message loop for ms milliseconds.</summary>
    Public Shared Sub Pump(ms As Integer)
        ' Uses a wall-clock deadline. DoEvents lets timers and painting run, and the short sleep
        ' keeps the loop from spinning.
        Dim t As DateTime = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
    End Sub
End Class

''' <summary>
''' The device layer against the stand-in devices (stubs/): HID_connector as the program creates
''' it, Initialise, then FindTheHid.
''' </summary>
<Collection("Devices")>
Public Class DeviceLayerTests
    Implements IDisposable

    ''' <summary>
    ''' Devices made through the instance Connect, which Dispose closes.
    ''' </summary>
    Private ReadOnly opened As New List(Of HID_connector)
    ''' <summary>
    ''' One per test, since xUnit builds the class for each test, so Seen starts empty every time.
    ''' </summary>
    Private ReadOnly answers As New DialogAnswers
    ''' <summary>
    ''' GetTempFileName makes an empty file that backups write over, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly temp As String = Path.GetTempFileName()

    Public Sub New()
        ' Resets the shared device state before each test.
        SimDevice.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each d In opened
            d.CloseCommunications()
        Next
        answers.Dispose()
        File.Delete(temp)
    End Sub

    Private Function Connect(name As String) As HID_connector
        ' OSD and AP map to their own product ids, and any other name, GS among them, gets the GS
        ' id.
        Dim product As Integer = HID_connector.PRODUCT_ID_GS
        If name = "OSD" Then product = HID_connector.PRODUCT_ID_OSD
        If name = "AP" Then product = HID_connector.PRODUCT_ID_AP
        Dim dev = Connect(name, product)
        opened.Add(dev)
        Return dev
    End Function

    ' Finds a stand-in device as the program does: Initialise with its ids, then FindTheHid.
    Friend Shared Function Connect(name As String, product As Integer) As HID_connector
        Dim dev As New HID_connector
        ' Each device gets a new Form in Initialise; FindTheHid(0) must find the device or the
        ' test stops here.
        dev.Initialise(name, New Form, HID_connector.VENDOR_ID, product)
        Assert.True(dev.FindTheHid(0))
        Return dev
    End Function

    <Fact>
    Public Sub FindsAndIdentifiesADevice()
        Dim ap = Connect("AP")
        Assert.Equal("AP detected", ap.status)
        Assert.Equal("2.40", ap.Firmware())
        Assert.Equal("S/N=10022, HWID=687B5751-50B41751-57ADFF51", ap.Serial())
        Assert.Equal("1.2", ap.strBoot)
        Assert.Equal("4 A", ap.HWVersion)
        Assert.Equal("10022", ap.SerialNumber)
        ' No message box came up while the device was found and identified.
        Assert.Empty(answers.Seen)
    End Sub

    <Fact>
    Public Sub ReportBufLaysOutHeaderAndLittleEndianPayload()
        Dim b As New ReportBuf
        b.AddUlong(&H11223344UI)        ' a payload added before SetCmd/SetAddr, as WriteAPI1_buf gets it
        b.SetCmd(77)
        b.SetAddr(&H8079000UI)
        ' The buffer is 49 bytes. Byte 0 stays 0, byte 1 is the command, bytes 2 to 5 the address
        ' little-endian, and the payload starts at 6: &H8079000 becomes 00 90 07 08 and &H11223344
        ' becomes 44 33 22 11.
        Assert.Equal(49, b.buffer.Length)
        Assert.Equal(New Byte() {0, 77, 0, &H90, 7, 8, &H44, &H33, &H22, &H11}, b.buffer.Take(10).ToArray())
        ' after SetCmd/SetAddr the next payload starts at byte 6 again
        b.Addlong(-3)
        b.AddUlong(&HFFFFFFFEUI)
        b.AddI16(-2)
        b.AddUShort(&HABCDUS)
        b.AddByte(65)
        b.AddByte(66)
        ' -3 becomes FD FF FF FF, &HFFFFFFFE becomes FE FF FF FF, -2 becomes FE FF, &HABCD becomes
        ' CD AB, then 65 and 66; the zero after them ends the text.
        Assert.Equal(New Byte() {&HFD, &HFF, &HFF, &HFF, &HFE, &HFF, &HFF, &HFF, &HFE, &HFF, &HCD, &HAB, 65, 66, 0},
                     b.buffer.Skip(6).Take(15).ToArray())
        Assert.Equal(&H8079000UI, b.GetAddr())
        ' GetNLong and GetNULong take an index in 4-byte units counted from byte 6, while GetI16,
        ' GetU16, GetByte and GetText take a payload byte offset, so offset 8 is byte 14.
        Assert.Equal(-3, b.GetNLong(0))
        Assert.Equal(&HFFFFFFFEUI, b.GetNULong(1))
        Assert.Equal(-2S, b.GetI16(8))
        Assert.Equal(&HABCDUS, b.GetU16(10))
        Assert.Equal(65, b.GetByte(12))
        ' GetText reads from offset 12 up to the first zero byte.
        Assert.Equal("AB", b.GetText(12))
        ' Clear zeroes the header too, so the command byte reads 0 and the next AddByte lands at
        ' byte 6.
        b.Clear()
        b.AddByte(9)
        Assert.Equal(New Byte() {0, 0, 0, 0, 0, 0, 9, 0}, b.buffer.Take(8).ToArray())
    End Sub

    <Fact>
    Public Sub ADeviceThatIsAbsentIsNotFoundAndAnUnpluggedOneFailsToAnswer()
        ' AP is found while it is still connected; GS never is.
        Dim ap = Connect("AP")
        SimDevice.Connected.Remove("GS")
        SimDevice.Connected.Remove("AP")
        ' Finally puts both back so that later tests see them connected.
        Try
            Dim gs As New HID_connector
            gs.Initialise("GS", New Form, HID_connector.VENDOR_ID, HID_connector.PRODUCT_ID_GS)
            Assert.False(gs.FindTheHid(0))
            Assert.Equal("GS not found", gs.status)
            ' A read from a device that was never found returns 0 and copies its status to
            ' api1_err.
            Assert.Equal(0, gs.ReadAPI1_Long(1))
            Assert.Equal("GS not found", gs.api1_err)
            ' A device found and then removed also reads 0, but reports a read error.
            Assert.Equal(0, ap.ReadAPI1_Long(1))
            Assert.Equal("Error reading API", ap.api1_err)
        Finally
            SimDevice.Connected.Add("GS")
            SimDevice.Connected.Add("AP")
        End Try
    End Sub

    Private Shared Function Load(fname As String) As XmlElement
        Dim doc As New XmlDocument
        doc.Load(fname)
        Return doc.DocumentElement
    End Function

    ''' <summary>The EERAM entries of a backup: all their attributes, or only id and value.</summary>
    Private Shared Function Entries(root As XmlElement, all As Boolean) As String()
        ' With all, every attribute is given as name=value; otherwise only id and value are kept.
        Return root.GetElementsByTagName("EERAM").Cast(Of XmlElement).Select(
            Function(x) If(all, String.Join(" ", x.Attributes.Cast(Of XmlAttribute).Select(Function(t) t.Name & "=" & t.Value)),
                           "id=" & x.GetAttribute("id") & " value=" & x.GetAttribute("value"))).ToArray()
    End Function

    <Fact>
    Public Sub BackupRestoreAndCompareSettings()
        Dim ap = Connect("AP")
        ' The root's Serial and Firmware attributes checked below carry the values these calls
        ' return.
        ap.Firmware()
        ap.Serial()
        SetEERAM(ap, 5, 1234)
        SetEERAM(ap, 700, &HDEADBEEFUI)
        ' A return of 1 means success; the file holds one EERAM element for each setting stored.
        Assert.Equal(1, SettingsBackup(ap, temp, 0, Nothing))
        Dim root = Load(temp)
        Assert.Equal("GarrolioAP", root.Name)
        Assert.Equal("10022", root.GetAttribute("Serial"))
        Assert.Equal("2.40", root.GetAttribute("Firmware"))
        ' the registered-only hex and name attributes stay out
        Assert.Equal({"id=5 value=1234", "id=700 value=3735928559"}, Entries(root, True))

        ' After id 5 changes, a compare (mode 0) returns 0 and shows one message naming that id.
        SetEERAM(ap, 5, 99)
        Assert.Equal(0, SettingsRestoreOrCompare(ap, 0, temp, New ToolStripProgressBar))
        Assert.Equal({"Unequal! id=5"}, answers.Seen)
        ' Mode 1 restores the file's values, after which a compare returns 1.
        Assert.Equal(1, SettingsRestoreOrCompare(ap, 1, temp, Nothing))
        Assert.Equal(1234UL, GetEERAM(ap, 5))
        Assert.Equal(1, SettingsRestoreOrCompare(ap, 0, temp, Nothing))
    End Sub

    <Fact>
    Public Sub BackupOfAnOlderFirmwareReadsEachSettingByTheOldCommand()
        Dim osd = Connect("OSD")
        SetEERAM(osd, 0, 7)
        SetEERAM(osd, 300, 8)
        Assert.Equal(1, SettingsBackup(osd, temp, 0, Nothing))
        ' Both settings are listed with their values, read one by one.
        Assert.Equal({"id=0 value=7", "id=300 value=8"}, Entries(Load(temp), False))
    End Sub

    <Fact>
    Public Sub SettingsSelfTestPassesAndLeavesTheSettingsAsTheyWere()
        Dim osd = Connect("OSD")
        SetEERAM(osd, 3, 55)
        SetEERAM(osd, 10, 9)
        ' SettingsTest returns 1 and shows no message, and the settings read afterwards equal
        ' those set before.
        Assert.Equal(1, SettingsTest(osd, 10, temp, New ToolStripProgressBar))
        Assert.Empty(answers.Seen)
        Assert.Equal(9UL, GetEERAM(osd, 10))
        Assert.Equal(55UL, GetEERAM(osd, 3))
    End Sub

    <Fact>
    Public Sub ClearAllClearsTheSettingsAndRestartsTheDevice()
        Dim ap = Connect("AP")
        SetEERAM(ap, 5, 1)
        SettingsClearAll(ap)
        ' One warning before clearing and one notice after, both confirmed by DialogAnswers; the
        ' device counts one restart.
        Assert.Equal({"Warning: Will clear all settings and calibrations!", "Done. AP will restart to reflect changes"}, answers.Seen)
        Assert.Equal(1, SimDevice.Device("AP").Restarts)
        Assert.Equal(1, SettingsBackup(ap, temp, 0, Nothing))
        ' A backup taken after clearing holds no EERAM entries.
        Assert.Empty(Entries(Load(temp), False))
    End Sub

    '--------------------------------------------------------------------------------------------
    ' Firmware and language files
    '--------------------------------------------------------------------------------------------

    Friend Shared Function HexRecord(type As Integer, addr As Integer, ParamArray data As Byte()) As String
        ' Builds an Intel HEX record without its colon: byte count, address high and low, type,
        ' data, then a checksum that makes all bytes sum to 0 mod 256. HexRecord(1, 0) gives
        ' 00000001FF.
        Dim bytes As New List(Of Byte) From {CByte(data.Length), CByte(addr >> 8), CByte(addr And 255), CByte(type)}
        bytes.AddRange(data)
        bytes.Add(CByte((256 - bytes.Sum(Function(b) CInt(b)) Mod 256) Mod 256))
        Return String.Concat(bytes.Select(Function(b) b.ToString("X2")))
    End Function

    ''' <summary>
    ''' A firmware file as FileHParser reads it in decode mode: a header line of mixer digits (the
    ''' second one "A"), then per record ":", a mix character and each hex digit shifted by the mix
    ''' and the mixer entry from index 2 on.
    ''' </summary>
    Friend Shared Sub WriteFirmware(fname As String, records As String())
        ' Two characters, then the mixer digits used from index 2 on; record digit k is shifted by
        ' header character k + 2.
        Dim header As String = "0A" & "314159265358979323846264338327950288419716939"
        Dim mix As Byte = 35
        Dim f As New List(Of Byte)(System.Text.Encoding.ASCII.GetBytes(header & vbCrLf))
        For Each r In records
            f.Add(Asc(":"))
            f.Add(mix)
            For k As Integer = 0 To r.Length - 1
                ' Each hex digit becomes one byte: the digit's value, plus the mixer digit's
                ' value, plus mix.
                f.Add(CByte(Convert.ToInt32(r(k).ToString(), 16) + (Asc(header(k + 2)) - 48) + mix))
            Next
            f.AddRange({13, 10})
        Next
        File.WriteAllBytes(fname, f.ToArray())
    End Sub

    ''' <summary>
    ''' Sixteen bytes 15, 30 and so on up to 240; the first four read back little-endian as
    ''' &amp;H3C2D1E0F.
    ''' </summary>
    Friend Shared ReadOnly Block As Byte() = Enumerable.Range(1, 16).Select(Function(i) CByte(i * 15)).ToArray()

    <Fact>
    Public Sub FirmwareUpdateWritesTheFileAndEndsWithAMatchingChecksum()
        Dim ap = Connect("AP")
        Dim fw = Path.ChangeExtension(temp, ".ap")
        ' The type 4 record sets the upper address to &H0800, so the block at &H4000 lands at
        ' &H08004000 with the 8-byte record right after it; the type 1 record ends the file.
        WriteFirmware(fw, {HexRecord(4, 0, 8, 0), HexRecord(0, &H4000, Block), HexRecord(0, &H4010, 1, 2, 3, 4, 5, 6, 7, 8), HexRecord(1, 0)})
        Dim register As New DeviceRegister
        Assert.Equal(1, register.OpenDB(fw))     ' no Jet/Excel driver here: the register stays closed
        ' The path the file dialog gets when ProgramFromFile asks for a file.
        answers.FileName = fw
        ap.ProgramFromFile(New ToolStripProgressBar, 2, register)
        File.Delete(fw)
        Assert.Equal({"Done."}, answers.Seen)
        Dim sim = SimDevice.Device("AP")
        Assert.Equal(&H3C2D1E0FUI, sim.GetWord(&H8004000UI))
        ' Offset 4 in the second record holds bytes 5 to 8, read as &H08070605.
        Assert.Equal(&H8070605UI, sim.GetWord(&H8004014UI))
    End Sub

    <Fact>
    Public Sub LanguageUploadWritesTheLanguageArea()
        Dim osd = Connect("OSD")
        Dim txt = Path.ChangeExtension(temp, ".txt")
        ' A language file holds plain records, each after a colon. Without an extended address
        ' record the data lands from &H8079000 on.
        File.WriteAllLines(txt, {":" & HexRecord(0, 0, Block), ":" & HexRecord(0, &H10, 9, 8, 7, 6), ":" & HexRecord(1, 0)})
        answers.FileName = txt
        osd.ProgramFromFile(New ToolStripProgressBar, 0, New DeviceRegister)
        File.Delete(txt)
        Assert.Equal({"Done."}, answers.Seen)
        Dim sim = SimDevice.Device("OSD")
        Assert.Equal(&H3C2D1E0FUI, sim.GetWord(&H8079000UI))
        ' The record at &H10 with bytes 9, 8, 7, 6 reads back as &H06070809.
        Assert.Equal(&H6070809UI, sim.GetWord(&H8079010UI))
    End Sub

    <Fact>
    Public Sub ARecordWithABadChecksumStopsTheUploadWithItsError()
        Dim osd = Connect("OSD")
        Dim txt = Path.ChangeExtension(temp, ".txt")
        Dim bad = HexRecord(0, &H10, 9, 8, 7, 6)
        ' The second record's checksum is replaced by 00, so the upload stops with error 2 shown.
        File.WriteAllLines(txt, {":" & HexRecord(0, 0, Block), ":" & bad.Substring(0, bad.Length - 2) & "00", ":" & HexRecord(1, 0)})
        answers.FileName = txt
        osd.ProgramFromFile(New ToolStripProgressBar, 0, New DeviceRegister)
        File.Delete(txt)
        Assert.Equal({"Error: 2" & vbCrLf & "Please try again."}, answers.Seen)
    End Sub

    <Fact>
    Public Sub DataTheDeviceDidNotWriteShowsAChecksumError()
        Dim gs = Connect("GS")
        Dim fw = Path.ChangeExtension(temp, ".gs")
        ' no extended address record: the data lies outside the device's flash
        WriteFirmware(fw, {HexRecord(0, &H4000, Block), HexRecord(1, 0)})
        answers.FileName = fw
        gs.ProgramFromFile(New ToolStripProgressBar, 3, New DeviceRegister)
        File.Delete(fw)
        ' The check after writing shows a CRC message, and then Done.
        Assert.Equal({"Programming error (CRC)." & vbCrLf & "Please try again.", "Done."}, answers.Seen)
    End Sub

    '--------------------------------------------------------------------------------------------
    ' Dedalus page, live graph, calibration dialogs
    '--------------------------------------------------------------------------------------------

    <Fact>
    Public Sub DedalusPageLoadsTheDeviceBytesAndSavesThemBack()
        Dim ap = Connect("AP")
        Dim sim = SimDevice.Device("AP")
        ' Sixteen bytes at id 100 and short groups at ids 101 to 103, which Init reads into the
        ' page's controls.
        Dim conf As Byte() = {3, 4, 5, 6, 2, 9, 1, 7, 8, 9, 11, 12, 100, 0, 3, 4}
        sim.SetBytes(100, conf)
        sim.SetBytes(101, 2, 1)
        sim.SetBytes(102, 5)
        sim.SetBytes(103, 1, &H2C, 1, &H68, 1)
        Dim page As New DedalusSetCtrl
        Using f As New Form
            f.Controls.Add(page)
            f.Show()
            page.Init(ap)
            Assert.Equal("10 deg", page.CBRollLimit.Text)
            Assert.Equal("60 %", page.CBThrottle.Text)
            Assert.Equal("70 %", page.CBBackForce.Text)
            Assert.Equal("On 2 channels, aligned", page.CBAileronServos.Text)
            Assert.Equal(300D, page.NumAcroPitchSpeed.Value)
            ' Save writes the controls back; the bytes read afterwards must equal those set here,
            ' so loading and saving agree.
            page.BtnSave.PerformClick()
        End Using
        sim = SimDevice.Device("AP")
        Assert.Equal(conf, sim.Words(100).Take(16).ToArray())
        Assert.Equal(New Byte() {2, 1}, sim.Words(101).Take(2).ToArray())
        Assert.Equal(5, sim.Words(102)(0))
        Assert.Equal(New Byte() {1, &H2C, 1, &H68, 1}, sim.Words(103).Take(5).ToArray())
    End Sub

    <Fact>
    Public Sub LiveGraphPlotsTheBlockTheDeviceReturns()
        Dim ap = Connect("AP")
        ' Id 70 holds two little-endian Int16 values, 2048 then -1024.
        SimDevice.Device("AP").SetBytes(70, BitConverter.GetBytes(2048S).Concat(BitConverter.GetBytes(-1024S)).ToArray())
        Dim g As New RT_Graph With {.device = ap}
        Using f As New Form
            f.Controls.Add(g)
            f.Show()
            g.CBRed.Checked = True
            ' The pump gives the graph 400 ms to read the device and plot before ChkGo is
            ' unticked.
            DialogAnswers.Pump(400)
            g.ChkGo.Checked = False
            Dim bmp = CType(g.Graph.Image, Bitmap)
            Assert.Equal("Acc X", g.CBRed.Text)
            ' the newest column; Line draws one row above the row GetH gives
            Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(bmp.Width - 1, g.GetH(2048) - 1).ToArgb())
            ' The red trace plots only the first value, so the row for -1024 has no red.
            Assert.NotEqual(Color.Red.ToArgb(), bmp.GetPixel(bmp.Width - 1, g.GetH(-1024) - 1).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub AccelerometerCalibrationWritesOffsetsAndScales()
        Dim ap = Connect("AP")
        Dim sim = SimDevice.Device("AP")
        ' readings x, y, z: level, upside down, right side, left side, pins down, pins up
        Dim positions = {({10, -20, 1030}), ({12, -18, -990}), ({8, 1010, 5}), ({9, -1000, 6}), ({1020, 3, 4}), ({-1000, 2, 1})}
        Dim stp As Integer = 0
        Dim dlg As New AccCalibrationDlg
        ' Claims only the calibration dialog. When OK is enabled it clicks OK; otherwise it puts
        ' the next position's readings into words 35 to 37 and clicks Next, six times in all.
        answers.OnForm = Function(f As Form) As Boolean
                             If f IsNot dlg Then Return False
                             If dlg.BtnOK.Enabled Then
                                 dlg.BtnOK.PerformClick()
                             ElseIf stp < 6 Then
                                 sim.SetWords(35, positions(stp)(0))
                                 sim.SetWords(36, positions(stp)(1))
                                 sim.SetWords(37, positions(stp)(2))
                                 stp += 1
                                 dlg.BtnNext.PerformClick()
                             End If
                             ' Returns True even when nothing was clicked, so DialogAnswers never
                             ' answers this dialog itself.
                             Return True
                         End Function
        ' Calibrate shows the dialog modally, and the timer ticks drive it through to OK.
        dlg.Calibrate(ap)
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        ap.ReadAPI1_Long(32)
        ' Each id holds an offset, then a scale. Scale is half the spread between an axis's
        ' opposite positions: z (1030 + 990) / 2 = 1010, with offset (1030 - 990) / 2 = 20; the x
        ' and y offsets equal the level readings 10 and -20.
        Assert.Equal({10L, 1010L}, {ap.api1_l0, ap.api1_l1})
        ap.ReadAPI1_Long(33)
        Assert.Equal({-20L, 1005L}, {ap.api1_l0, ap.api1_l1})
        ap.ReadAPI1_Long(34)
        Assert.Equal({20L, 1010L}, {ap.api1_l0, ap.api1_l1})
    End Sub

    <Fact>
    Public Sub EndPointCaptureWritesTheStickLimits()
        Dim ap = Connect("AP")
        Dim sim = SimDevice.Device("AP")
        ' Shown without a modal loop, so the pumps are what let the dialog read the device.
        Dim dlg As New EPADialog With {.apdevice = ap}
        ' Words from 50 on hold five inputs at their low ends; after the first pump they move to
        ' their high ends.
        sim.SetWords(50, 1100, 1050, 1500, 1500, 1500)
        dlg.Show()
        DialogAnswers.Pump(500)
        sim.SetWords(50, 1900, 1950, 1500, 1500, 1520)
        DialogAnswers.Pump(500)
        Assert.Equal("1900", dlg.TxPPMCh1.Text)
        dlg.SaveButton.PerformClick()
        ap.ReadAPI1_Long(55)
        ' Each long packs a channel's low limit in its low 16 bits and its high limit above them,
        ' for example 1100 + 1900 * 65536.
        Assert.Equal({1100L + 1900L * 65536, 1050L + 1950L * 65536, 1500L + 1500L * 65536}, {ap.api1_l0, ap.api1_l1, ap.api1_l2})
        ' input 5 moved less than 100 us: it takes channel 1's limits
        ap.ReadAPI1_Long(56)
        ' The second long of id 56 holds 1000 and 2000.
        Assert.Equal({1100L + 1900L * 65536, 1000L + 2000L * 65536}, {ap.api1_l0, ap.api1_l1})
    End Sub
End Class
