''' <summary>
''' The import from the GS (GsLogImport) against the stand-in GS (stubs/SimDevice), which keeps
''' three logs LOG01-LOG03 of 20, 40 and 60 records.
''' </summary>
<Collection("Devices")>
Public Class GsLogImportTests
    ' Runs the import; once its dialog shows, act on it. Message boxes it opens are answered Yes.
    Private Shared Function RunImport(gs As HID_connector, act As Action(Of DlgImportLog)) As DialogResult
        ' A WinForms timer ticks on the UI thread, so it keeps running inside the modal loops that
        ' ImportGSLogs opens.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                   Dim dlg = TryCast(f, DlgImportLog)
                                   ' Tag marks a dialog once it is handled, so act runs once per
                                   ' dialog while the timer keeps ticking.
                                   If dlg IsNot Nothing AndAlso dlg.Tag Is Nothing Then
                                       dlg.Tag = "seen"
                                       act(dlg)
                                   ElseIf dlg Is Nothing Then
                                       ' Any other open form counts as a question: its button
                                       ' reading Yes, with the '&' mnemonic removed, is clicked.
                                       For Each b In f.Controls.OfType(Of Button)().Where(Function(x) x.Text.Replace("&", "") = "Yes")
                                           b.PerformClick()
                                       Next
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            Return ImportGSLogs(gs)
        Finally
            ' Disposing stops the timer so it cannot answer forms after the import returns.
            t.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub ImportsTickedLogsIntoAFolderAndDeletesThemOnTheGS()
        ' Reset puts back LOG01 to LOG03.
        SimDevice.Reset()
        Dim gs = DeviceLayerTests.Connect("GS", HID_connector.PRODUCT_ID_GS)
        Dim dir = Path.Combine(Path.GetTempPath(), "i6imp_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim shown As String = ""
        Dim result = RunImport(gs, Sub(dlg)
                                       shown = String.Join(" ", dlg.LogList.Items.Cast(Of String)())
                                       ' Select/unselect ticks every log here, and unticking item
                                       ' 0 leaves LOG02 and LOG03.
                                       dlg.BtnSelUnsel.PerformClick()
                                       dlg.LogList.SetItemChecked(0, False)
                                       dlg.LogPathTx.Text = dir
                                       ' With AddDate the file names get an underscore and today's
                                       ' yyyy-MM-dd; with Remove the imported logs are deleted on
                                       ' the GS, leaving only LOG01.
                                       dlg.ChkAddDate.Checked = True
                                       dlg.ChkRemove.Checked = True
                                       dlg.BtnImport.PerformClick()
                                   End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal("LOG01 LOG02 LOG03", shown)
        Dim day = Now.ToString("yyyy-MM-dd")
        Assert.Equal({"LOG02_" & day & ".gsl", "LOG03_" & day & ".gsl"}, Directory.GetFiles(dir).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Dim log As New loglist
        log.LoadFile(Path.Combine(dir, "LOG03_" & day & ".gsl"))
        Assert.Equal(60, log.Size)
        Assert.Equal(159, log.logs(59).fields(FIELD_IDX.alt).value)
        Assert.Equal({"LOG01"}, SimDevice.Device("GS").Logs.Select(Function(l) l.Key))

        result = RunImport(gs, Sub(dlg)
                                   dlg.LogList.SetItemChecked(0, True)
                                   ' After this tick, so that the timer answers the question.
                                   dlg.BeginInvoke(Sub() dlg.BtnDelete.PerformClick())
                               End Sub)
        ' Delete removes the ticked LOG01 on the GS without importing it: the result is Abort and
        ' the folder keeps its two files.
        Assert.Equal(DialogResult.Abort, result)
        Assert.Empty(SimDevice.Device("GS").Logs)
        Assert.Equal(2, Directory.GetFiles(dir).Length)
        gs.CloseCommunications()
        Directory.Delete(dir, True)
    End Sub
End Class
