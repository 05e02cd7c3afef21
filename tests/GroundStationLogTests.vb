Imports System.Reflection

Public Class GroundStationLogTests
    ' One .gsl packet: '$', type, sec (UInt16 LE), n, then n times field index and Int32 LE value.
    Friend Shared Function Pack(type As Byte, sec As Integer, ParamArray fieldValue As Integer()) As Byte()
        ' Arguments come as index/value pairs. The header is 5 bytes and each pair adds 5 more, so
        ' Pack(0, 0, FIELD_IDX.alt, 50) is 10 bytes and SampleLog's first packet, with three
        ' pairs, is 20.
        Dim b As New List(Of Byte) From {&H24, type}
        ' CUShort throws OverflowException for a second outside 0 to 65535; on a little-endian
        ' machine second 1 is written as 01 00.
        b.AddRange(BitConverter.GetBytes(CUShort(sec)))
        ' The pair count must fit in a byte. An odd argument count makes the loop read one element
        ' past the end at its last value.
        b.Add(CByte(fieldValue.Length \ 2))
        For i As Integer = 0 To fieldValue.Length - 1 Step 2
            b.Add(CByte(fieldValue(i)))
            b.AddRange(BitConverter.GetBytes(fieldValue(i + 1)))
        Next
        Return b.ToArray()
    End Function

    ' Three records: the first without a position, then two at 52.2N 21E and a bit north-east.
    Friend Shared Function SampleLog() As Byte()
        ' Coordinates are in 1/600000 degree: 31320000 / 600000 = 52.2 and 12606000 / 600000 =
        ' 21.01. The records group as second 0 (type 0), second 1 (types 1 and 0) and second 2
        ' (type 1).
        Return Pack(0, 0, FIELD_IDX.alt, 100, FIELD_IDX.gps_date, 150714, FIELD_IDX.gps_time, 123456) _
            .Concat(Pack(1, 1, FIELD_IDX.gps_lon, 12600000, FIELD_IDX.gps_lat, 31320000, FIELD_IDX.dist, 16090)) _
            .Concat(Pack(0, 1, FIELD_IDX.alt, 120)) _
            .Concat(Pack(1, 2, FIELD_IDX.gps_lon, 12606000, FIELD_IDX.gps_lat, 31326000)).ToArray()
    End Function

    Private Shared Function TempFile(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "i6_" & Guid.NewGuid().ToString("N") & ext)
    End Function

    ' KLM_save ends with MessageBox.Show: close it from a timer in the modal loop.
    Private Shared Sub WithMessageBoxesClosed(action As Action)
        ' A WinForms timer ticks on the UI thread, the same thread action blocks, so its ticks
        ' only arrive through the message loop of the box being shown.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' ToArray copies the open forms first, because closing one changes
                               ' Application.OpenForms during the loop.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' Disposing stops the timer, so it cannot close forms of later code once action
            ' returns or throws.
            t.Dispose()
        End Try
    End Sub

    Private Shared Function Tx(view As Control, name As String) As String
        Return view.Controls.Find(name, True)(0).Text
    End Function

    <Fact>
    Public Sub OpenedLogFillsPanelSliderMovesAndMetricBoxSwitchesUnits()
        Dim fname = TempFile(".gsl")
        File.WriteAllBytes(fname, SampleLog())
        Dim log As New loglist
        log.LoadFile(fname)
        ' The file is gone before the view is filled, so the panel works only from what LoadFile
        ' read.
        File.Delete(fname)
        Using view As New LogViewCtrl
            view.CreateControl()
            view.Init(log)
            Assert.Equal(3, view.TrackBar1.Maximum)
            ' Position 0 shows the first record: gps_date 150714 reads as day 15, month 07, year
            ' 14, and gps_time 123456 reads as 12:34:56.
            Assert.Equal("100 m", Tx(view, "TxAltitude"))
            Assert.Equal("2014-07-15", Tx(view, "TxDate"))
            Assert.Equal("12:34:56", Tx(view, "TxTime"))
            view.TrackBar1.Value = 1
            ' Setting Value does not raise Scroll, so the protected OnScroll is invoked by
            ' reflection to act as a user drag.
            GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view.TrackBar1, {EventArgs.Empty})
            Assert.Equal(log.ll2tx(31320000, 0), Tx(view, "TxLatitude"))
            Assert.Equal("16 090 m", Tx(view, "TxDistance"))
            ' The slider's end is one past the last record: the metric box shows the last one.
            view.TrackBar1.Value = view.TrackBar1.Maximum
            view.CbMetric.Checked = False
            ' The last record's altitude is the 120 m carried from second 1; 120 × 3.28084 ≈
            ' 393.7, shown as 394 ft.
            Assert.Equal("394 ft", Tx(view, "TxAltitude"))
            Assert.Equal((16090 / 1609).ToString("0.0") & " mi", Tx(view, "TxDistance"))
        End Using
    End Sub

    <Fact>
    Public Sub LogSavesAsCsvAndAsKmlPathSkippingZeroCoordinates()
        Dim log As New loglist
        log.Add(SampleLog())
        Dim csv = TempFile(".csv"), kml = TempFile(".kml")
        log.SaveCSV(csv)
        Dim rows = File.ReadAllLines(csv)
        File.Delete(csv)
        Assert.Equal(4, rows.Length)
        Dim head = rows(0).Split(","c)
        Assert.Equal("sec", head(0))
        Assert.Equal(57, head.Length)
        Dim latCol = Array.IndexOf(head, "gps_lat"), altCol = Array.IndexOf(head, "alt")
        ' A field the record never got is an empty cell, not 0, and received values stay raw
        ' integers.
        Assert.Equal("", rows(1).Split(","c)(latCol))
        Assert.Equal("100", rows(1).Split(","c)(altCol))
        Assert.Equal("31326000", rows(3).Split(","c)(latCol))

        WithMessageBoxesClosed(Sub() KLM_save(kml, log))
        Dim doc As New XmlDocument
        doc.Load(kml)
        File.Delete(kml)
        ' KML: tuples lon,lat,alt separated by white space.
        Dim tuples = doc.GetElementsByTagName("coordinates")(0).InnerText.Split({" "c, ControlChars.Lf, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
        ' The first record has no position, so its zero coordinates are left out and two of the
        ' three records remain.
        Assert.Equal(2, tuples.Length)
        Assert.Equal({"21", "52.2", "120"}, tuples(0).Split(","c))
        Assert.Equal({"21.01", "52.21", "120"}, tuples(1).Split(","c))
    End Sub

    <Fact>
    Public Sub DecoderJoinsPacketsCarriesFieldsForwardAndWaitsForACutPacket()
        Dim log As New loglist
        Dim bytes = {CByte(7), CByte(1)}.Concat(SampleLog()).ToArray()
        ' A cut packet at the end: left out until the rest arrives.
        Dim last = Pack(1, 2, FIELD_IDX.rssi, 77, 200, 5)
        ' Take(6) stops after the 5-byte header and the first field index.
        log.Add(bytes.Concat(last.Take(6)).ToArray())
        Assert.Equal(3, log.Size)
        Dim r1 = log.logs(1)
        Assert.Equal(1, r1.sec)
        Assert.NotEqual(0UI, r1.IsPackReceived(0))
        Assert.NotEqual(0UI, r1.IsPackReceived(1))
        Assert.Equal(1US, r1.fields(FIELD_IDX.alt).IsReceived())
        Assert.Equal(1US, r1.fields(FIELD_IDX.gps_date).IsCopied())
        Assert.Equal(150714, r1.fields(FIELD_IDX.gps_date).value)
        Dim r2 = log.logs(2)
        ' Record 2 got only a type 1 packet; its altitude 120 is carried from record 1.
        Assert.Equal(0UI, r2.IsPackReceived(0))
        Assert.Equal(1US, r2.fields(FIELD_IDX.alt).IsCopied())
        Assert.Equal(120, r2.fields(FIELD_IDX.alt).value)
        ' A packet type already in the record starts a new one, even in the same second; a field
        ' index past the fields is skipped.
        log.Add(last.Skip(6).ToArray())
        Assert.Equal(4, log.Size)
        Assert.Equal(2, log.logs(3).sec)
        Assert.Equal(77, log.logs(3).fields(FIELD_IDX.rssi).value)
        Assert.Equal(1US, log.logs(3).fields(FIELD_IDX.gps_lat).IsCopied())
    End Sub

    <Fact>
    Public Sub FormattingFollowsTheStatedUnits()
        Dim log As New loglist
        ' 31272000 / 600000 = 52.12°, which is 52° and 0.12 × 60 = 7.2'. A second argument of 0
        ' gives N/S and 1 gives E/W.
        Assert.Equal("N 52" & ChrW(176) & (7.2).ToString("00.0000") & "'", log.ll2tx(31272000, 0))
        Assert.Equal("W 0" & ChrW(176) & (0.5).ToString("00.0000") & "'", log.ll2tx(-5000, 1))
        Assert.Equal((12.6).ToString("0.0"), log.Num01(126))
        Assert.Equal("1:01:05", log.sec2hms(3665))
        Assert.Equal({2014, 7, 15, 12, 34, 56}, {log.tmYear(150714), log.tmMonth(150714), log.tmDay(150714), log.tmHour(123456), log.tmMin(123456), log.tmSec(123456)})
        Assert.Equal("WAYP 3", log.Direction(10, 3))
        Assert.Equal("LAND", log.Direction(7, 3))
        Assert.Equal("---", log.Direction(12, 0))
        Assert.Equal("STAB", log.ApState(2))
        Assert.Equal("----", log.ApState(9))
    End Sub

    <Fact>
    Public Sub RecordingAppendsWhatArrivesToTheLogFile()
        Dim fname = TempFile(".gsl")
        Dim before = Pack(0, 0, FIELD_IDX.alt, 50)
        File.WriteAllBytes(fname, before)
        Dim rec As New GslRecorder
        rec.Open(fname, Nothing)
        Dim data = SampleLog()
        ' The split falls at byte 10, inside the 20-byte first packet.
        rec.Received(data.Take(10).ToArray())
        rec.Received(data.Skip(10).ToArray())
        rec.Stop()
        rec.Received({CByte(1)})
        Assert.False(rec.Recording)
        Assert.Equal(before.Concat(data).ToArray(), File.ReadAllBytes(fname))
        ' The old alt-50 packet makes a record at second 0. SampleLog's first packet is type 0
        ' again, so it starts a new record: 1 + 3 = 4, so the log also holds what the file had
        ' before.
        Assert.Equal(4, rec.log.Size)
        File.Delete(fname)
    End Sub

    <Fact>
    Public Sub PortDialogShowsAndSavesTheStoredPort()
        FPV_manager.My.MySettings.Default.COMPort = 3
        Using dlg As New COMDialog
            dlg.COMPorts.Items.Add("COM3")
            dlg.Show()
            Assert.Equal("COM3", dlg.COMPorts.Text)
            dlg.BtnOK.PerformClick()
        End Using
        Assert.Equal(3, FPV_manager.My.MySettings.Default.COMPort)
        ' The test never sets the baud rate, so OK stores the dialog's own value, kept as a
        ' string.
        Assert.Equal("38400", FPV_manager.My.MySettings.Default.COMBaudRate)
    End Sub
End Class
