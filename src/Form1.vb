''' <summary>
''' Layout lives in the designer file; this half adds no behavior.
''' </summary>
Public Class Form1

End Class
