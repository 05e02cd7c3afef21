''' <summary>
''' The main window's menus (logs, OSD layout, map layers) through their handlers, on MainForm as
''' the start creates it, against the stand-in devices.
''' </summary>
<Collection("Devices")>
Public Class MainWindowMenuTests
    Implements IDisposable

    Private ReadOnly answers As New DialogAnswers
    ''' <summary>
    ''' Built per test in the constructor, which is why it can be ReadOnly. Dispose disposes it, so
    ''' each test starts with a window of its own.
    ''' </summary>
    Private ReadOnly form As MainForm
    Private ReadOnly temp As New List(Of String)

    Public Sub New()
        SimDevice.Reset()
        ' Because the previous test disposed its window, reading the My.Forms default instance
        ' here builds a new one.
        form = FPV_manager.My.MyProject.Forms.MainForm
        form.Show()
        ' DoEvents runs the messages queued while the window was shown, so it has finished
        ' starting before a test clicks anything.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopped first, so a recording a test left open ends before its form goes.
        form.recorder.Stop()
        ' Disposed rather than just closed, so the next constructor gets a fresh default instance.
        form.Dispose()
        answers.Dispose()
        temp.ForEach(Sub(f) File.Delete(f))
    End Sub

    Private Function TempFile(ext As String) As String
        ' This only makes a name; nothing creates the file here. The name is listed so Dispose
        ' deletes whatever a test wrote there.
        Dim f As String = Path.Combine(Path.GetTempPath(), "i11_" & Guid.NewGuid().ToString("N") & ext)
        temp.Add(f)
        Return f
    End Function

    ' Cancels the next modal form.
    Private Sub CancelNext()
        ' One-shot handler: OnForm clears itself first, so only the next modal form is cancelled
        ' and later ones are not touched by it.
        answers.OnForm = Function(f)
                             answers.OnForm = Nothing
                             ' Uses the form's CancelButton if it has one, otherwise a control
                             ' named BtnCancel. Controls(key) looks only among the form's direct
                             ' children.
                             CType(If(f.CancelButton, f.Controls("BtnCancel")), Button).PerformClick()
                             Return True
                         End Function
    End Sub

    <Fact>
    Public Sub LogOpensAndSavesAsCsvAndKml()
        Dim gsl = TempFile(".gsl"), csv = TempFile(".csv"), kml = TempFile(".kml")
        ' GroundStationLogTests.SampleLog supplies the log bytes. answers.FileName makes the open
        ' dialog return this file.
        File.WriteAllBytes(gsl, GroundStationLogTests.SampleLog())
        answers.FileName = gsl
        form.OpenGSLog.PerformClick()
        ' The track bar's range and the date field show the sample was loaded.
        Assert.Equal(3, form.LogView.TrackBar1.Maximum)
        Assert.Equal("2014-07-15", form.LogView.Controls.Find("TxDate", True)(0).Text)
        answers.FileName = csv
        form.LogSaveCSV.PerformClick()
        Assert.Equal(4, File.ReadAllLines(csv).Length)
        answers.FileName = kml
        form.KLMToolStripMenuItem.PerformClick()
        ' KML writes longitude, latitude and altitude, so this point is 21 E, 52.2 N, at 120.
        Assert.Contains("<coordinates>21,52.2,120 ", File.ReadAllText(kml))
        ' Only one of the three jobs shows a message.
        Assert.Equal({"Done."}, answers.Seen)
    End Sub

    <Fact>
    Public Sub WithNoLogLoadedSavingSaysSoAndACancelledOpenLoadsNone()
        ' The open dialog is cancelled, so no log is loaded and both saves then report that.
        CancelNext()
        form.OpenGSLog.PerformClick()
        Assert.Null(form.log)
        form.LogSaveCSV.PerformClick()
        form.KLMToolStripMenuItem.PerformClick()
        Assert.Equal({"No log loaded", "No log loaded"}, answers.Seen)
    End Sub

    <Fact>
    Public Sub LogsImportFromTheGroundStation()
        Dim dir = Path.Combine(Path.GetTempPath(), "i11_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' Only DlgImportLog is handled; any other form gets False. The handler checks the second
        ' log, points the import at the new folder and clicks Import.
        answers.OnForm = Function(f)
                             Dim dlg = TryCast(f, DlgImportLog)
                             If dlg Is Nothing Then Return False
                             dlg.LogList.SetItemChecked(1, True)
                             dlg.LogPathTx.Text = dir
                             dlg.BtnImport.PerformClick()
                             Return True
                         End Function
        form.ImportGSlog.PerformClick()
        Dim log As New loglist
        ' Single fails unless exactly one file was imported.
        log.LoadFile(Directory.GetFiles(dir).Single())     ' LOG02, dated
        Directory.Delete(dir, True)
        Assert.Equal(40, log.Size)
    End Sub

    ' The port can't open here: the start reports it and records nothing; a recording stops.
    <Fact>
    Public Sub SerialRecordingStartsFromThePortDialogAndStops()
        Dim gsl = TempFile(".gsl"), shown As String = Nothing
        form.MnuLogName.Text = "before.gsl"
        ' The first start is cancelled at the port dialog: no message is shown and nothing is
        ' recorded.
        CancelNext()
        form.SerialRecord.PerformClick()
        Assert.Empty(answers.Seen)
        answers.OnForm = Function(f)
                             Dim dlg = TryCast(f, COMDialog)
                             If dlg Is Nothing Then Return False
                             ' shown keeps the file name the dialog opened with, which comes from
                             ' MnuLogName.
                             shown = dlg.COMFile.Text
                             ' COM250 is added to the list so the dialog can take it as the chosen
                             ' port.
                             dlg.COMPorts.Items.Add("COM250")
                             dlg.COMPorts.Text = "COM250" : dlg.COMFile.Text = gsl
                             dlg.BtnOK.PerformClick()
                             Return True
                         End Function
        form.SerialRecord.PerformClick()
        Assert.Equal("before.gsl", shown)
        Assert.Equal(gsl, form.MnuLogName.Text)
        ' The chosen port's number is stored in the settings, so COM250 becomes 250.
        Assert.Equal(250, FPV_manager.My.MySettings.Default.COMPort)
        ' The single message is the report that the port could not open.
        Assert.Single(answers.Seen)
        Assert.False(form.recorder.Recording)
        Assert.False(form.SerialRecord.Checked)
        ' Opened directly, so the next click on the menu item meets a running recording and stops
        ' it.
        form.recorder.Open(gsl, form.TrackView)         ' as Start goes on once the port is open
        form.SerialRecord.PerformClick()
        Assert.False(form.recorder.Recording)
        Assert.False(form.SerialRecord.Checked)
    End Sub

    <Fact>
    Public Sub LayoutGoesToAFileAndToAnOsdSlotAndBack()
        Dim lay = TempFile(".lay")
        Dim alt As OSDControl = form.LayoutDesigner.XYALT
        alt.Location = New Point(300, 60)
        form.TxLayoutName.Text = "mine"
        answers.FileName = lay
        form.LaySaveToFile.PerformClick()
        ' Both moved and renamed, so the open must bring back each of them.
        alt.Left = 10 : form.TxLayoutName.Text = ""
        form.LayOpenFromFile.PerformClick()
        Assert.Equal(New Point(300, 60), alt.Location)
        Assert.Equal("mine", form.TxLayoutName.Text)
        ' User slot 3 receives the layout. Slot 2 is left empty, so reading it changes nothing.
        form.LayWriteUser3.PerformClick()
        alt.Left = 10
        form.LayReadUser2.PerformClick()              ' an empty slot changes nothing
        Assert.Equal(10, alt.Left)
        form.LayReadUser3.PerformClick()
        Assert.Equal(300, alt.Left)
        Assert.Empty(answers.Seen)
    End Sub

    <Fact>
    Public Sub GridMenuTogglesTheDesignersGrid()
        form.GridToolStripMenuItem.PerformClick()
        Assert.True(form.LayoutDesigner.grid)
        form.GridToolStripMenuItem.PerformClick()
        Assert.False(form.LayoutDesigner.grid)
    End Sub

    ' Mono's browser has no engine: the log page never gets ready and a layer change does nothing.
    <Fact>
    Public Sub MapLayersBeforeThePageIsReadyDoNothing()
        form.TabControlMain.SelectedTab = form.TabAntenna
        form.TabControlAnt.SelectedTab = form.AntLog
        ' Both nested tabs are selected and messages are run, so the log page would load if it
        ' could.
        Application.DoEvents()
        Assert.False(form.LogView.ready)
        ' Every map layer item is clicked; the test passes as long as none of them throws.
        For Each item As ToolStripItem In form.MapToolStripMenuItem.DropDownItems
            item.PerformClick()
        Next
    End Sub

    ' The templates are found through the entry assembly: the program runs as it starts, in its own
    ' domain, and each Template item loads its layout.
    <Fact>
    Public Sub TheRunningProgramLoadsEachTemplate()
        ' The new domain gets the same setup as the test domain, so the program's assembly and
        ' configuration load there too.
        Dim domain = AppDomain.CreateDomain("program", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            ' The result comes back through GetData as a string, which can cross domains. The
            ' Finally unloads the domain even if the check fails.
            domain.DoCallBack(AddressOf RunTemplates)
            Assert.Equal("F16,F16 small,M644,Invert,Compass,ILS,Empty", domain.GetData("loaded"))
        Finally
            AppDomain.Unload(domain)
        End Try
    End Sub

    Private Shared Sub RunTemplates()
        ' Created on the thread that then runs the program, so this timer ticks inside the
        ' program's own message loop.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim main = Application.OpenForms.OfType(Of MainForm)().FirstOrDefault()
                               ' Polls every 100 ms until the MainForm is shown.
                               If main Is Nothing OrElse Not main.Visible Then Return
                               ' Stopped before the clicks, so the menu items are walked only
                               ' once.
                               t.Stop()
                               Dim loaded As New List(Of String)
                               Try
                                   For Each item As ToolStripItem In main.LayTemplate.DropDownItems
                                       item.PerformClick()
                                       ' Each template sets the layout name. The joined names are
                                       ' compared with the expected seven, in menu order.
                                       loaded.Add(main.TxLayoutName.Text)
                                   Next
                               Finally
                                   ' Stored in the Finally, so the names loaded so far are
                                   ' reported even if a click throws. Closing the window lets the
                                   ' program's run end.
                                   AppDomain.CurrentDomain.SetData("loaded", String.Join(",", loaded))
                                   main.Close()
                               End Try
                           End Sub
        t.Start()
        ' Runs the program's entry point on this thread and returns when its run ends. The timer
        ' does the clicking in the meantime.
        AppDomain.CurrentDomain.ExecuteAssemblyByName(GetType(MainForm).Assembly.FullName)
    End Sub
End Class
