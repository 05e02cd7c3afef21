''' <summary>
''' GroupBox with opaque painting, no double buffering, and extended style bit &amp;H20, the value
''' TranspDrawCtrl names WS_EX_TRANSPARENT.
''' </summary>
Public Class TransparentBox
    Inherits GroupBox
    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.Opaque, True)
        SetStyle(ControlStyles.OptimizedDoubleBuffer, False)
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ExStyle = cp.ExStyle Or &H20
            Return cp
        End Get
    End Property

End Class
