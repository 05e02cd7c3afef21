' Stand-in for the chart control of System.Windows.Forms.DataVisualization, a Windows library:
' Mono ships that assembly with its chart left unimplemented (BeginInit, ChartAreas.Add and
' Series.Add throw), so the simulator (SymulatorUDP's speed, altitude and attitude charts) could
' not even be created. Only the members the program uses: chart areas stacked top to bottom,
' each series drawn as a line over its points, scaled to its own range.
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartColorPalette
        None
        Bright
    End Enum

    Public Enum SeriesChartType
        Line
    End Enum

    Public Enum ChartValueType
        Auto
        Int32
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Class ChartArea
        Public Property Name As String = ""
    End Class

    Public Class DataPointCollection
        Inherits List(Of Double)

        Public Function AddY(y As Double) As Integer
            Add(y)
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color = Color.Empty
        Public Property XValueType As ChartValueType
        Public Property YValueType As ChartValueType
        Public Property YAxisType As AxisType
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits List(Of Series)

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                ' A name that no series has gives Nothing in this stub, unlike the real
                ' SeriesCollection, which throws an ArgumentException.
                Return Find(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Series As New SeriesCollection
        Public Property Palette As ChartColorPalette
        Public Property BorderlineColor As Color = Color.Empty

        Private Shared ReadOnly bright As Color() = {Color.Green, Color.Blue, Color.Purple, Color.Lime, Color.Fuchsia, Color.Teal}

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If BorderlineColor <> Color.Empty Then
                Using p As New Pen(BorderlineColor)
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            Dim areas = Math.Max(ChartAreas.Count, 1)
            For i = 0 To Series.Count - 1
                Dim s = Series(i)
                If s.Points.Count < 2 Then Continue For
                Dim a = Math.Max(ChartAreas.FindIndex(Function(c) c.Name = s.ChartArea), 0)
                Dim top = a * Height / areas + 4, h = Height / areas - 8
                ' Each series is scaled to its own minimum and maximum, and YAxisType is ignored;
                ' in the real chart, series on the same axis share one scale.
                Dim lo = s.Points.Min(), hi = s.Points.Max()
                If hi = lo Then hi = lo + 1
                Dim pts(s.Points.Count - 1) As PointF
                For j = 0 To s.Points.Count - 1
                    pts(j) = New PointF(4 + j * (Width - 8) / (s.Points.Count - 1), CSng(top + h - (s.Points(j) - lo) / (hi - lo) * h))
                Next
                Using p As New Pen(If(s.Color = Color.Empty, bright(i Mod bright.Length), s.Color))
                    e.Graphics.DrawLines(p, pts)
                End Using
            Next
        End Sub
    End Class
End Namespace
