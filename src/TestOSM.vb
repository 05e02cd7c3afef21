''' <summary>
''' Form that loads a local OpenStreetMap HTML page into its browser control when shown.
''' </summary>
Public Class TestOSM
    Inherits Form

    Private Sub TestOSM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate("C:\Users\Talvivik\VS2015\Projects\OpenStreetMap\OSMap2.html")
    End Sub

End Class
