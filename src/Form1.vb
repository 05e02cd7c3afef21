' Main form class; its Load handler runs no code when the form opens.
Imports RustemSoft.Skater

<Skater_NET_Obfuscator_20150222103806>
Public Class Form1


    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
