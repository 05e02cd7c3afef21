''' <summary>
''' Holds an integer clamped to a minimum..maximum range and draws it as Panel1's width, a share of
''' the control's width. The minimum and maximum setters keep minimum below maximum and pull the
''' value inside without resizing; the value setter clamps and resizes. On load, zero bounds get a
''' default range and the value is reassigned to draw.
''' </summary>
Public Class MinMax

    Private m_value As Integer
    Private m_min As Integer
    Private m_max As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property value As Integer
        Get
            Return m_value
        End Get
        Set(v As Integer)
            If (v < m_min) Then
                v = m_min
            End If
            If (v > m_max) Then
                v = m_max
            End If
            m_value = v

            Dim d As Integer = m_max - m_min
            ' Minimum 0, maximum 200, value 50 and width 400 give 400*50/200 = 100 pixels.
            Dim w As Integer = Me.Width * (m_value - m_min) / d
            Panel1.Width = w
        End Set
    End Property

    Public Property minimum As Integer
        Get
            Return m_min
        End Get
        Set(v As Integer)
            ' Keeps the range at least one wide.
            If v >= m_max Then
                v = m_max - 1
            End If
            If (m_value < v) Then
                m_value = v
            End If
            m_min = v
        End Set
    End Property

    Public Property maximum As Integer
        Get
            Return m_max
        End Get
        Set(v As Integer)
            If v <= m_min Then
                v = m_min + 1
            End If
            If (m_value > v) Then
                m_value = v
            End If
            m_max = v
        End Set
    End Property

    Private Sub MinMax_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Sets a default range when none was set before the control loads.
        If m_min = 0 AndAlso m_max = 0 Then
            m_min = 1500
            m_max = 1501
        End If
        Me.value = m_value
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
