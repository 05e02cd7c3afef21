''' <summary>
''' User control drawn with the transparent extended window style. Its hit test returns -1 so mouse
''' input passes to windows beneath it, and its paint handler draws one black diagonal line from
''' (1,1) to (100,100).
''' </summary>
Public Class TranspDrawCtrl
    Inherits UserControl

    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_NCHITTEST As Integer = 132

        If m.Msg = WM_NCHITTEST Then
            m.Result = CType(-1, IntPtr)
            Exit Sub
        End If

        MyBase.WndProc(m)
    End Sub

    Private Sub TranspDrawCtrl_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        e.Graphics.DrawLine(Pens.Black, 1, 1, 100, 100)
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Const WS_EX_TRANSPARENT As Integer = 32

            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or WS_EX_TRANSPARENT
            Return cp
        End Get
    End Property
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
