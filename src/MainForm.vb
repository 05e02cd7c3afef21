Imports System.ComponentModel
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' ================== EVENTS ==============================================================================================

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
