Imports System.ComponentModel
Imports System.IO.Ports

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' ================== EVENTS ==============================================================================================

    ' Maps

    Private Sub MapArcGISSatellite_Click(sender As Object, e As EventArgs)
        ' The number is interpreted by the page's SetMap script, not by this form. Each map
        ' handler passes its own value, so these values must stay in step with that script. The
        ' page must be loaded first.
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {4})
    End Sub

    Private Sub MapOpenStreet_Click(sender As Object, e As EventArgs)
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {0})
    End Sub

    Private Sub MapGooRoad_Click(sender As Object, e As EventArgs)
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {5})
    End Sub

    Private Sub MapGooHybrid_Click(sender As Object, e As EventArgs)
        LogView.WebBrowser1.Document.InvokeScript("SetMap", New Object() {6})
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
