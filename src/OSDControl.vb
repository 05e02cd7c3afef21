''' <summary>
''' One element of the OSD screen in the layout designer (Designer). It shows Outline, a sample of
''' what the OSD draws there ("/" starts a new line; a Vertical element stacks its characters),
''' and carries the element's flag words Aux1 and Aux2 (property checkboxes 0-5 and 6-11, captioned
''' by Attr0..Attr11), its two lists and their choices, and its centring masks. The designer keeps
''' every element disabled so that clicks reach its own hit test, so the element paints itself,
''' transparently, whatever Enabled is; the selected element is framed.
''' </summary>
Public Class OSDControl
    Inherits Control

    Public Property Attr0 As String
    Public Property Attr1 As String
    Public Property Attr2 As String
    Public Property Attr3 As String
    Public Property Attr4 As String
    Public Property Attr5 As String
    Public Property Attr6 As String
    Public Property Attr7 As String
    Public Property Attr8 As String
    Public Property Attr9 As String
    Public Property Attr10 As String
    Public Property Attr11 As String
    Public Property Aux1 As Integer
    Public Property Aux2 As Integer
    ' -1 always centred; else centred when the mask shares a bit with Aux2
    Public Property centerXmask As Integer
    Public Property centerYmask As Integer
    ' "A0;L0;1;text;2;text;..." (see Designer.FillList)
    Public Property List1 As String
    Public Property List2 As String
    Public Property List1Idx As Integer
    Public Property List2Idx As Integer
    Public Property TextAlign As ContentAlignment = ContentAlignment.TopLeft
    ' the point of the element the OSD positions (GetNext/StoreCtrl)
    Public Property xyAlign As ContentAlignment = ContentAlignment.TopLeft
    Public Property Vertical As Boolean
    Public Property WidthInChars As Integer
    Public Property WidthInPixels As Integer

    Private mOutline As String = ""
    Private mSelected As Boolean

    Public Property Outline As String
        Get
            Return mOutline
        End Get
        Set(value As String)
            mOutline = value
            Invalidate()
        End Set
    End Property

    Public Property Selected As Boolean
        Get
            Return mSelected
        End Get
        Set(value As Boolean)
            mSelected = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.Transparent
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim lines() As String = If(Vertical, (mOutline & "").Select(Function(c) CStr(c)).ToArray(), (mOutline & "").Split("/"c))
        Dim chars As Integer = Math.Max(1, lines.Max(Function(l) l.Length))
        ' the font fills the box: one line per line height, a monospaced character about 0.6 em
        Dim em As Single = Math.Min(Height / lines.Length, Width / (chars * 0.6F))
        If mOutline <> "" And em >= 1 Then
            Dim col As Integer = Math.Log(TextAlign, 2) Mod 4 ' Left 0, Center 1, Right 2
            Dim row As Integer = Math.Log(TextAlign, 2) \ 4   ' Top 0, Middle 1, Bottom 2
            Using f As New Font(Font.FontFamily, em, Font.Style, GraphicsUnit.Pixel), sf As New StringFormat(StringFormatFlags.NoWrap), br As New SolidBrush(ForeColor)
                sf.Alignment = col : sf.LineAlignment = row
                e.Graphics.DrawString(String.Join(vbLf, lines), f, br, ClientRectangle, sf)
            End Using
        End If
        If mSelected Then
            Using p As New Pen(Color.Red) With {.DashStyle = Drawing2D.DashStyle.Dash}
                e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
        End If
        MyBase.OnPaint(e)
    End Sub

End Class
