''' <summary>
''' Shows a value as a horizontal gauge. The value setter clamps the value into minimum..maximum,
''' and with AutoEpa on it widens the tracked low and high (epa) pair. It then scales Panel1's width
''' and the MinBar and MaxBar positions to the control's width. ClearEPA runs on Load and inverts
''' that pair, so the first value set with AutoEpa on becomes both marks.
''' </summary>
Public Class Level
    Private m_value As Integer = 1500
    Private epaMin, epaMax As Integer
    Private m_autoepa As Boolean
    Private m_min As Integer = 800
    Private m_max As Integer = 2300

    Public Property minEpa As Integer
        Get
            Return epaMin
        End Get
        Set(value As Integer)
            epaMin = value
        End Set
    End Property

    Public Property maxEpa As Integer
        Get
            Return epaMax
        End Get
        Set(value As Integer)
            epaMax = value
        End Set
    End Property

    Public Property AutoEpa As Boolean
        Get
            Return m_autoepa
        End Get
        Set(value As Boolean)
            m_autoepa = value
        End Set
    End Property

    Public Property value As Integer
        Get
            Return m_value
        End Get
        Set(Value As Integer)
            If Value < m_min Then Value = m_min
            If Value > m_max Then Value = m_max
            m_value = Value

            ' Tracking only ever widens the marks; call ClearEPA to restart them.
            If m_autoepa Then
                If Value < epaMin Then epaMin = Value
                If Value > epaMax Then epaMax = Value
            End If

            ' resize the inner gauge panel
            Dim w, range As Integer
            range = m_max - m_min + 1
            ' With the default 800..2300, range is 1501, so value 1550 on a 300-wide control gives
            ' 300*750/1501, which rounds to 150.
            w = CInt(Width * (m_value - m_min) / range)
            Panel1.Width = w
            MinBar.Left = CInt((Width * (epaMin - m_min) / range) - 1)
            MaxBar.Left = CInt((Width * (epaMax - m_min) / range) - 1)

        End Set
    End Property

    Public Property minimum As Integer
        Get
            Return m_min
        End Get
        Set(Value As Integer)
            ' Keeps minimum below maximum, so range is at least 2. m_value moves here without
            ' redrawing the bars.
            If Value >= m_max Then Value = m_max - 1
            If m_value < Value Then m_value = Value
            m_min = Value
        End Set
    End Property

    Public Property maximum As Integer
        Get
            Return m_max
        End Get
        Set(value As Integer)
            If value <= m_min Then value = m_min + 1
            If m_value > value Then m_value = value
            m_max = value
        End Set
    End Property

    Private Sub Level_Load(sender As Object, e As EventArgs) Handles Me.Load
        ClearEPA()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Sub ClearEPA()
        ' Swapped limits make any clamped value lower than epaMin and higher than epaMax.
        epaMin = m_max
        epaMax = m_min
    End Sub

End Class
