''' <summary>
''' Airfoil profiles for Shape.ShapeAirfoilDef. Angles of attack are in radians over the whole
''' -pi..pi range. Attached flow follows thin-airfoil theory (lift slope 2*pi from the zero-lift
''' angle, constant quarter-chord moment) up to the stall, where the lift reaches clMax. Past the
''' stall the profile acts as a flat plate whose normal force coefficient is 2*sin(aoa).
''' </summary>
Public Module airfoils

    Private Function Wrap(aoa As Double) As Double
        Return Math.IEEERemainder(aoa, 2 * Math.PI)
    End Function

    ''' <summary>
    ''' Separated flat plate: normal force 2*sin(aoa), split into lift and drag.
    ''' </summary>
    Private Function NormalFlat(aoa As Double) As Double
        Return 2 * Math.Sin(aoa)
    End Function

    ''' <summary>
    ''' Quarter-chord moment of the separated flat plate. The centre of pressure moves from the
    ''' quarter chord at 0 to mid chord at pi/2 and to three quarters at pi (flow from the trailing
    ''' edge).
    ''' </summary>
    Public Function CM_Flat(aoa As Double) As Double
        Dim a As Double = Wrap(aoa)
        Return -NormalFlat(a) * 0.5 * Math.Abs(a) / Math.PI
    End Function

    ''' <summary>
    ''' The flat plate (base class). Derived profiles change only the constants.
    ''' </summary>
    Public Class ProfileDef
        Inherits AirplaneData.ObjectDef
        Public thickness As Double      'relative to the chord
        Protected alpha0 As Double      'zero-lift angle of attack (rad)
        Protected clMax As Double       'lift coefficient at the stall
        Protected cd0 As Double         'profile drag in attached flow
        Protected cm0 As Double         'quarter-chord moment in attached flow

        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            thickness = 0.02
            alpha0 = 0
            clMax = 0.8
            cd0 = 0.02
            cm0 = 0
        End Sub

        Public Overrides Function ClassName() As String
            Return "FLAT"
        End Function

        Protected Function Attached(a As Double) As Boolean
            Return Math.Abs(a - alpha0) * 2 * Math.PI <= clMax
        End Function

        ''' <summary>
        ''' Lift coefficient for flow along the chord.
        ''' </summary>
        Public Overridable Function CLx(aoa As Double) As Double
            Dim a As Double = Wrap(aoa)
            If Attached(a) Then Return 2 * Math.PI * (a - alpha0)
            Return NormalFlat(a) * Math.Cos(a)
        End Function

        Public Overridable Function CDx(aoa As Double) As Double
            Dim a As Double = Wrap(aoa)
            If Attached(a) Then Return cd0
            Return cd0 + NormalFlat(a) * Math.Sin(a)
        End Function

        Public Overridable Function CMx(aoa As Double) As Double
            Dim a As Double = Wrap(aoa)
            If Attached(a) Then Return cm0
            Return CM_Flat(a)
        End Function

        ''' <summary>
        ''' Flow along the span sees no camber: flat-plate values for every profile.
        ''' </summary>
        Public Overridable Function CLy(aoa As Double) As Double
            Dim a As Double = Wrap(aoa)
            If Math.Abs(a) * 2 * Math.PI <= 0.8 Then Return 2 * Math.PI * a
            Return NormalFlat(a) * Math.Cos(a)
        End Function

        Public Overridable Function CDy(aoa As Double) As Double
            Dim a As Double = Wrap(aoa)
            If Math.Abs(a) * 2 * Math.PI <= 0.8 Then Return 0.02
            Return 0.02 + NormalFlat(a) * Math.Sin(a)
        End Function
    End Class

    ''' <summary>
    ''' NACA 24xx mean line (2 % camber at 40 % chord): thin-airfoil zero-lift angle -2.08 deg and
    ''' quarter-chord moment -0.053.
    ''' </summary>
    Public Class NACA2408
        Inherits ProfileDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            thickness = 0.08
            alpha0 = AxisTransforms.Deg2Rad(-2.08)
            clMax = 1.2
            cd0 = 0.01
            cm0 = -0.053
        End Sub
        Public Overrides Function ClassName() As String
            Return "NACA2408"
        End Function
    End Class

    Public Class NACA2410
        Inherits ProfileDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            thickness = 0.1
            alpha0 = AxisTransforms.Deg2Rad(-2.08)
            clMax = 1.3
            cd0 = 0.01
            cm0 = -0.053
        End Sub
        Public Overrides Function ClassName() As String
            Return "NACA2410"
        End Function
    End Class

    ''' <summary>
    ''' Symmetric: no zero-lift angle and no moment in attached flow.
    ''' </summary>
    Public Class NACA0015
        Inherits ProfileDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            thickness = 0.15
            alpha0 = 0
            clMax = 1.2
            cd0 = 0.01
            cm0 = 0
        End Sub
        Public Overrides Function ClassName() As String
            Return "NACA0015"
        End Function
    End Class

    ''' <summary>
    ''' 11.7 % thick with a flat lower surface and about 3.5 % camber.
    ''' </summary>
    Public Class CLARK_Y
        Inherits ProfileDef
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            thickness = 0.117
            alpha0 = AxisTransforms.Deg2Rad(-3.5)
            clMax = 1.4
            cd0 = 0.01
            cm0 = -0.08
        End Sub
        Public Overrides Function ClassName() As String
            Return "CLARK_Y"
        End Function
    End Class

End Module
