' Computes propeller thrust, power and torque from dimensionless coefficients, and models
' propellers as coefficient tables indexed by advance ratio. Get_Cx interpolates any table in
' PropellerDef against J. Get_CT, Get_CP and Get_ETA wrap it, and the last two clamp negatives to
' zero. APC10x5E fills the tables, and APC8x4E and APC12x6E reuse them, replacing only diameter
' and pitch. The interpolated values fit the ct and cp arguments of the module-level formulas.
Imports Microsoft.VisualBasic

Public Module Propeller
    ''' <summary>
    ''' Uses the coefficient form T = ct·rho·n²·d⁴ with rho fixed at 1.2, e.g. ct 0.096, n 100, d
    ''' 0.254 gives about 4.8. The parameters are untyped, so the arithmetic is late-bound.
    ''' </summary>
    Public Function PropellerThrust(ByVal ct, ByVal n, ByVal d) As Double
        Dim rho As Double
        rho = 1.2
        Return ct * rho * n * n * d * d * d * d
    End Function
    ''' <summary>
    ''' Uses P = cp·rho·n³·d⁵ with the same rho.
    ''' </summary>
    Public Function PropellerPower(ByVal cp, ByVal n, ByVal d) As Double
        Dim rho As Double
        rho = 1.2
        Return cp * rho * n * n * n * d * d * d * d * d
    End Function
    ''' <summary>
    ''' Power divided by 2π·n, which leaves n² instead of n³.
    ''' </summary>
    Public Function PropellerMoment(ByVal cp, ByVal n, ByVal d) As Double
        Dim rho As Double
        rho = 1.2
        Return cp * rho * n * n * d * d * d * d * d / 2 / Math.PI
    End Function

    Public Class PropellerDef
        Inherits AirplaneData.ObjectDef
        Public D As Double ' propeller diameter (m)
        Public P As Double ' propeller pitch (m)
        Public J As Double()   ' advance ratio (J = V/(n*D))
        Public CT As Double() ' thrust coefficient Ct
        Public CP As Double() ' power coefficient Cp
        Public eta As Double() ' efficiency (eta)
        Public Overrides Function ClassName() As String
            Return "Propeller"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
        End Sub
        Public Overrides Function Dump() As String
            Return ClassName() & "<" & objectName & ">{" & D.ToString("N1") & "x" & P.ToString("N1") & "} "
        End Function

        ''' <summary>
        ''' Copies array references, so both objects then share the same J, CT, CP and eta arrays.
        ''' </summary>
        Public Overrides Sub CopyFrom(src As AirplaneData.ObjectDef)
            Dim po As PropellerDef = TryCast(src, PropellerDef)
            D = po.D
            P = po.P
            J = po.J
            CT = po.CT
            CP = po.CP
            eta = po.eta
            po = Nothing
        End Sub
        ''' <summary>
        ''' Linear interpolation: J must ascend, have at least two entries, and match Cx in length.
        ''' At or below J(0) it returns Cx(0). For example, CT at 0.1 uses J 0.087..0.113: 0.0960 −
        ''' 0.0048·(0.013/0.026) = 0.0936.
        ''' </summary>
        Public Overridable Function Get_Cx(Cx() As Double, advRatio As Double) As Double
            If advRatio <= J(0) Then
                Return Cx(0)
            Else
                Dim i As Integer
                Dim deltaJ, deltaCx As Double
                ' The first J(i) strictly above advRatio closes the segment, so an exact hit on
                ' J(i) gives Cx(i) with a zero fraction.
                For i = 1 To J.Count - 1
                    If J(i) > advRatio Then
                        deltaJ = J(i) - J(i - 1)
                        deltaCx = Cx(i) - Cx(i - 1)
                        Return Cx(i - 1) + deltaCx * (advRatio - J(i - 1)) / deltaJ
                    End If
                Next i
                ' Past the last J, the final segment is extended and clamped at 0. Inside the
                ' table, negative values pass through unclamped.
                i = J.Count - 1
                deltaJ = J(i) - J(i - 1)
                deltaCx = Cx(i) - Cx(i - 1)
                Dim helpnum As Double = Cx(i - 1) + deltaCx * (advRatio - J(i - 1)) / deltaJ
                If helpnum > 0 Then
                    Return helpnum
                Else
                    Return 0.0
                End If
            End If
        End Function ' Get_Cx(Cx() As Double, advRatio As Double) as double

        ''' <summary>
        ''' Not clamped, so it can be negative near the table's end.
        ''' </summary>
        Public Overridable Function Get_CT(advRatio As Double) As Double
            Return Get_Cx(CT, advRatio)
        End Function ' Get_CT(advRatio As Double) as double
        Public Overridable Function Get_CP(advRatio As Double) As Double
            Dim cpValue As Double
            cpValue = Get_Cx(CP, advRatio)
            If cpValue > 0 Then Return cpValue
            Return 0.0
        End Function ' Get_CP(advRatio As Double) as double
        Public Overridable Function Get_ETA(advRatio As Double) As Double
            Dim etaValue As Double
            etaValue = Get_Cx(eta, advRatio)
            If etaValue > 0 Then Return etaValue
            Return 0.0
        End Function ' Get_ETA(advRatio As Double) as double

    End Class ' PropellerDef

    ''' <summary>
    ''' The four arrays are parallel, with 23 entries each, and all subclasses below inherit them.
    ''' </summary>
    Public Class APC10x5E
        Inherits PropellerDef

        Public Overrides Function ClassName() As String
            Return "APC10x5E"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            D = 0.254
            P = 0.127
            J = {0.0, 0.087, 0.113, 0.145, 0.174, 0.2, 0.233, 0.26, 0.291, 0.316, 0.346, 0.375, 0.401, 0.432, 0.466, 0.493, 0.519, 0.548, 0.581, 0.61, 0.639, 0.667, 0.691}
            '           0                                      4                                       8                                       
            CT = {0.096, 0.0960, 0.0912, 0.089, 0.0864, 0.0834, 0.0786, 0.0734, 0.0662, 0.0612, 0.0543, 0.0489, 0.0451, 0.0401, 0.0345, 0.0297, 0.0254, 0.0204, 0.0145, 0.0094, 0.0043, -0.001, -0.0054}
            CP = {0.039, 0.0390, 0.0381, 0.0386, 0.0389, 0.0389, 0.0387, 0.0378, 0.036, 0.0347, 0.0323, 0.0305, 0.0291, 0.0272, 0.025, 0.0229, 0.021, 0.0188, 0.0162, 0.0137, 0.0111, 0.0082, 0.0058}
            eta = {0.0, 0.213, 0.271, 0.335, 0.387, 0.429, 0.474, 0.505, 0.536, 0.557, 0.58, 0.603, 0.62, 0.635, 0.644, 0.64, 0.63, 0.595, 0.52, 0.419, 0.248, -0.085, -0.643}
        End Sub
    End Class

    Public Class APC8x4E
        Inherits APC10x5E

        Public Overrides Function ClassName() As String
            Return "APC8x4E"
        End Function
        ''' <summary>
        ''' The APC10x5E constructor runs first, so only D and P are replaced.
        ''' </summary>
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            D = 0.2032
            P = 0.1016
        End Sub
    End Class

    Public Class APC12x6E
        Inherits APC10x5E

        Public Overrides Function ClassName() As String
            Return "APC12x6E"
        End Function
        Public Sub New(Optional name As String = "")
            MyBase.New(name)
            ' 0.12·2.54 = 0.3048 and 0.06·2.54 = 0.1524.
            D = 0.12 * 2.54
            P = 0.06 * 2.54
        End Sub
    End Class


End Module ' Propeller
