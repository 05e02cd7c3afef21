''' <summary>
''' Rotates 3D vectors between an earth frame and a vehicle frame, either directly by pitch, roll
''' and yaw angles applied in a letter-coded order or through Matrix3x3, whose columns are the
''' images of the x, y and z unit vectors. OrderRotate is the core: P turns x–z about y, R turns y–z
''' about x and Y turns x–y about z. Matrix3x3.RotateOY, RotateOX and RotateOZ left-multiply the
''' matrix by those same turns, so the two paths stay in step. Inverses are formed by negating the
''' angles and reversing the letter order, or by transposing the matrix. Vectors are CoordinatesDef
''' objects whose fields are rewritten in place through ByRef arguments.
''' </summary>
Public Module AxisTransforms
    Public Function Deg2Rad(deg As Double) As Double
        ' Multiplies by 2π/360, so 180 gives π and 90 gives π/2.
        Return deg * 2 * Math.PI / 360
    End Function

    Public Function Rad2Deg(rad As Double) As Double
        ' Inverse of Deg2Rad: π gives 180.
        Return 360 * rad / 2 / Math.PI
    End Function

    ''' <summary>
    ''' Reverses only the first three letters of a rotation sequence and drops anything after them:
    ''' "RPY" gives "YPR", "RP" gives "PR", and an empty string gives an empty string.
    ''' </summary>
    Public Function ReverseRotation(rot As String) As String
        Dim ret As String
        Dim i As Integer

        ret = ""
        For i = 1 To 3
            If Len(rot) < i Then
                Exit For
            Else
                ' Putting each letter in front of the ones already taken builds the reversed
                ' order.
                ret = Mid(rot, i, 1) + ret
            End If
        Next

        ReverseRotation = ret
    End Function

    ''' <summary>
    ''' Applies up to three single-axis turns to (x, y, z), in the order that the letters of order
    ''' name them, read case-insensitively, and rewrites the caller's variables. It stops at the end
    ''' of the string, so "RP" applies two turns. Letters other than P, R and Y take a slot but do
    ''' nothing, and a repeated letter applies its angle again.
    ''' </summary>
    Public Sub OrderRotate(ByRef x As Double, ByRef y As Double, ByRef z As Double,
                           pitch As Double, roll As Double, yaw As Double, order As String)
        Dim i As Integer
        Dim tmp, tmp2 As Double
        Dim s, c As Double

        For i = 1 To 3
            If Len(order) < i Then Exit Sub

            Select Case UCase(Mid(order, i, 1))
                Case "P"
                    ' The old x is saved because x is overwritten before z needs it; y and x are
                    ' saved in the other cases for the same reason. P turns the x–z plane about y:
                    ' pitch π/2 takes (1, 0, 0) to (0, 0, -1).
                    tmp = x
                    s = Math.Sin(pitch)
                    c = Math.Cos(pitch)
                    x = x * c + z * s
                    z = z * c - tmp * s
                Case "R"
                    ' R turns the y–z plane about x: roll π/2 takes (0, 1, 0) to (0, 0, 1).
                    tmp = y
                    s = Math.Sin(roll)
                    c = Math.Cos(roll)
                    y = y * c - z * s
                    z = z * c + tmp * s
                Case "Y"
                    ' Y turns the x–y plane about z: yaw π/2 takes (1, 0, 0) to (0, 1, 0).
                    tmp = x
                    s = Math.Sin(yaw)
                    c = Math.Cos(yaw)
                    x = x * c - y * s
                    y = y * c + tmp * s
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Same letter-driven loop as OrderRotate, but on the three momentum components: P turns the
    ''' pair (Mr, My), R turns (My, Mp) and Y turns (Mp, Mr). In each case the old value is saved
    ''' before it is overwritten.
    ''' </summary>
    Public Sub OrderRotateMomentum(ByRef Mp As Double, ByRef Mr As Double, ByRef My As Double,
                           pitch As Double, roll As Double, yaw As Double, order As String)
        Dim i As Integer
        Dim tmp, tmp3, tmp2 As Double
        Dim s, c As Double

        For i = 1 To 3
            If Len(order) < i Then Exit Sub

            Select Case UCase(Mid(order, i, 1))
                Case "P"
                    tmp = Mr
                    s = Math.Sin(pitch)
                    c = Math.Cos(pitch)
                    Mr = Mr * c + My * s
                    My = My * c - tmp * s
                Case "R"
                    tmp3 = My
                    s = Math.Sin(roll)
                    c = Math.Cos(roll)
                    My = My * c + Mp * s
                    Mp = Mp * c - tmp3 * s
                Case "Y"
                    tmp2 = Mp
                    s = Math.Sin(yaw)
                    c = Math.Cos(yaw)
                    Mp = Mp * c + Mr * s
                    Mr = Mr * c - tmp2 * s
            End Select
        Next
    End Sub

    Public Sub RotateCoordinates(coordinates As AirplaneData.CoordinatesDef, deltaAngle As AirplaneData.AngleDef)
        ' Because CoordinatesDef is a class, passing its fields ByRef changes the caller's object
        ' in place.
        OrderRotate(coordinates.x, coordinates.y, coordinates.z, deltaAngle.pitch, deltaAngle.roll, deltaAngle.yaw, deltaAngle.sequence)
    End Sub

    ''' <summary>
    ''' Undoes RotateCoordinates for the same deltaAngle, because the inverse of a chain of turns is
    ''' each inverse turn taken in the opposite order.
    ''' </summary>
    Public Sub ReverseRotateCoordinates(coordinates As AirplaneData.CoordinatesDef, deltaAngle As AirplaneData.AngleDef)
        ' The angles are negated and the letter order is reversed.
        OrderRotate(coordinates.x, coordinates.y, coordinates.z, -deltaAngle.pitch, -deltaAngle.roll, -deltaAngle.yaw, AxisTransforms.ReverseRotation(deltaAngle.sequence))
    End Sub

    Public Sub RotateVect(vector As AirplaneData.VectorDef, deltaAngle As AirplaneData.AngleDef)
        ' Both the anchor point and the length vector get the same angles, so the whole vector is
        ' turned about the origin, not only its direction.
        RotateCoordinates(vector.point, deltaAngle)
        RotateCoordinates(vector.length, deltaAngle)
    End Sub


    ''' <summary>
    ''' Fixed-order form of OrderRotate with "RPY": roll about x first, then pitch about y, then yaw
    ''' about z, with the same sign conventions.
    ''' </summary>
    Public Sub RotateXYZByAngles(ByRef x As Double, ByRef y As Double, ByRef z As Double,
                                 pitch As Double, roll As Double, yaw As Double)
        Dim tmp, s, c As Double
        tmp = y
        s = Math.Sin(roll)
        c = Math.Cos(roll)
        y = y * c - z * s
        z = z * c + tmp * s
        tmp = x
        s = Math.Sin(pitch)
        c = Math.Cos(pitch)
        x = x * c + z * s
        z = z * c - tmp * s

        tmp = x
        s = Math.Sin(yaw)
        c = Math.Cos(yaw)
        x = x * c - y * s
        y = y * c + tmp * s
    End Sub

    ' gravity - always z - down
    ' north - direction of northern pole
    ' pitch - heading for this azimuth need to apply
    ' roll  - bank for this azimuth need to apply
    ' head  - of nothern pole
    Public Sub GetEarthPRH_FromVehicle(ByRef ePitch As Double, ByRef eRoll As Double, ByRef eHead As Double,
                               gravity As AirplaneData.CoordinatesDef, north As AirplaneData.CoordinatesDef)
        Dim tmpN As AirplaneData.CoordinatesDef

        ' SafeAtan2 hands its arguments to Math.Atan2 swapped, so this is Atan2(gravity.y,
        ' gravity.z). That is the bank whose R turn brings gravity into the x–z plane; gravity
        ' straight down, (0, 0, 1), gives roll 0.
        eRoll = SafeAtan2(gravity.z, gravity.y)
        ' This is Atan2(-gravity.x, √(y²+z²)), the pitch whose P turn, after the roll, lines
        ' gravity up with +z. For example, gravity (-1, 0, 1)/√2 gives π/4.
        ePitch = SafeAtan2(Math.Sqrt(gravity.y * gravity.y + gravity.z * gravity.z), -gravity.x)

        ' north is copied first so that the levelling turns leave the caller's vector unchanged.
        tmpN = New AirplaneData.CoordinatesDef("")
        tmpN.CopyFrom(north)
        ' Roll and then pitch level the north vector the same way gravity was levelled. The yaw
        ' argument has no effect because the letters contain no Y.
        OrderRotate(tmpN.x, tmpN.y, tmpN.z, ePitch, eRoll, 0, "RP")
        ' Heading is Atan2(-tmpN.y, tmpN.x) of the levelled north: north along +x gives 0, and
        ' north along -y gives π/2.
        eHead = SafeAtan2(tmpN.x, -tmpN.y)
    End Sub

    ''' <summary>
    ''' Holds a linear map as three columns c1, c2 and c3, the images of the x, y and z unit
    ''' vectors. A persp of 1 or more adds a perspective scale in Transform.
    ''' </summary>
    Public Class Matrix3x3
        Public c1, c2, c3 As AirplaneData.CoordinatesDef
        Public persp As Integer

        Public Sub Init()
            ' Sets the identity. An instance made with New(False) has no columns until Init runs
            ' or they are assigned, and any rotation or Transform on it throws until then.
            c1 = New AirplaneData.CoordinatesDef(1, 0, 0)
            c2 = New AirplaneData.CoordinatesDef(0, 1, 0)
            c3 = New AirplaneData.CoordinatesDef(0, 0, 1)
        End Sub

        Public Sub New(Optional init1 As Boolean = False)
            persp = 0
            If init1 Then
                Init()
            End If
        End Sub

        Public Sub RotateAll(pitchA As Double, rollA As Double, yawA As Double)

        End Sub

        'roll
        Public Sub RotateOX(roll As Double)
            ' Left-multiplies by a turn about x, giving every column the same y–z turn as
            ' OrderRotate's R. Since Transform applies the matrix to points, this turn acts after
            ' everything the matrix already holds.
            Dim sinR, cosR As Double
            Dim _c1, _c2, _c3 As AirplaneData.CoordinatesDef

            sinR = Math.Sin(roll)
            cosR = Math.Cos(roll)
            _c1 = New AirplaneData.CoordinatesDef(1 * c1.x,
                                                 cosR * c1.y - sinR * c1.z,
                                                 sinR * c1.y + cosR * c1.z)
            _c2 = New AirplaneData.CoordinatesDef(1 * c2.x,
                                                 cosR * c2.y - sinR * c2.z,
                                                 sinR * c2.y + cosR * c2.z)
            _c3 = New AirplaneData.CoordinatesDef(1 * c3.x,
                                                 cosR * c3.y - sinR * c3.z,
                                                 sinR * c3.y + cosR * c3.z)
            c1 = _c1
            c2 = _c2
            c3 = _c3

        End Sub

        'pitch
        Public Sub RotateOY(pitch As Double)
            ' Left-multiplies by a turn about y, matching OrderRotate's P on each column.
            Dim sinP, cosP As Double
            Dim _c1, _c2, _c3 As AirplaneData.CoordinatesDef

            sinP = Math.Sin(pitch)
            cosP = Math.Cos(pitch)
            _c1 = New AirplaneData.CoordinatesDef(cosP * c1.x + sinP * c1.z,
                                                 1 * c1.y,
                                                 -sinP * c1.x + cosP * c1.z)
            _c2 = New AirplaneData.CoordinatesDef(cosP * c2.x + sinP * c2.z,
                                                 1 * c2.y,
                                                 -sinP * c2.x + cosP * c2.z)
            _c3 = New AirplaneData.CoordinatesDef(cosP * c3.x + sinP * c3.z,
                                                 1 * c3.y,
                                                 -sinP * c3.x + cosP * c3.z)
            c1 = _c1
            c2 = _c2
            c3 = _c3


        End Sub

        'yaw
        Public Sub RotateOZ(yaw As Double)
            ' Left-multiplies by a turn about z, matching OrderRotate's Y on each column. So
            ' RotateOX(a), then RotateOY(b), then RotateOZ(c) acts on points like OrderRotate with
            ' "RPY" and those angles.
            Dim sinY, cosY As Double
            Dim _c1, _c2, _c3 As AirplaneData.CoordinatesDef

            sinY = Math.Sin(yaw)
            cosY = Math.Cos(yaw)
            _c1 = New AirplaneData.CoordinatesDef(cosY * c1.x - sinY * c1.y,
                                                 sinY * c1.x + cosY * c1.y,
                                                 1 * c1.z)
            _c2 = New AirplaneData.CoordinatesDef(cosY * c2.x - sinY * c2.y,
                                                 sinY * c2.x + cosY * c2.y,
                                                 1 * c2.z)
            _c3 = New AirplaneData.CoordinatesDef(cosY * c3.x - sinY * c3.y,
                                                 sinY * c3.x + cosY * c3.y,
                                                 1 * c3.z)
            c1 = _c1
            c2 = _c2
            c3 = _c3

        End Sub

        ''' <summary>
        ''' Computes c1·pt.x + c2·pt.y + c3·pt.z into a new object and leaves pt unchanged.
        ''' </summary>
        Public Function Transform(pt As AirplaneData.CoordinatesDef) As AirplaneData.CoordinatesDef
            Dim ret As AirplaneData.CoordinatesDef

            ret = New AirplaneData.CoordinatesDef(
                c1.x * pt.x + c2.x * pt.y + c3.x * pt.z,
                c1.y * pt.x + c2.y * pt.y + c3.y * pt.z,
                c1.z * pt.x + c2.z * pt.y + c3.z * pt.z)

            ' With persp of 1 or more, z is kept while x and y shrink for positive z and grow
            ' otherwise. With persp 10, z = 10 halves x and y, and z = -10 doubles them.
            If persp >= 1 Then
                If ret.z > 0 Then
                    ret.x = ret.x / (1 + ret.z / persp)
                    ret.y = ret.y / (1 + ret.z / persp)
                Else
                    ret.x = ret.x * (1 - ret.z / persp)
                    ret.y = ret.y * (1 - ret.z / persp)
                End If

            End If
            Return ret
        End Function

        ''' <summary>
        ''' Maps each point through the single-point Transform into a new list in the same order; an
        ''' empty list gives an empty list.
        ''' </summary>
        Public Function Transform(ptList As List(Of AirplaneData.CoordinatesDef)) As List(Of AirplaneData.CoordinatesDef)
            Dim ret As List(Of AirplaneData.CoordinatesDef)

            ret = New List(Of AirplaneData.CoordinatesDef)

            For Each pt In ptList
                ret.Add(Transform(pt))
            Next

            Return ret
        End Function


        ''' <summary>
        ''' Returns m × Me: each result column is m applied to this matrix's column, so transforming
        ''' with the result equals this matrix followed by m. The result has persp 0.
        ''' </summary>
        Public Function Multiply_MxMe(m As AxisTransforms.Matrix3x3) As AxisTransforms.Matrix3x3
            Dim r1, r2, r3 As AirplaneData.CoordinatesDef
            Dim ret As AxisTransforms.Matrix3x3

            r1 = New AirplaneData.CoordinatesDef(
            m.c1.x * c1.x + m.c2.x * c1.y + m.c3.x * c1.z,
            m.c1.y * c1.x + m.c2.y * c1.y + m.c3.y * c1.z,
            m.c1.z * c1.x + m.c2.z * c1.y + m.c3.z * c1.z)

            r2 = New AirplaneData.CoordinatesDef(
            m.c1.x * c2.x + m.c2.x * c2.y + m.c3.x * c2.z,
            m.c1.y * c2.x + m.c2.y * c2.y + m.c3.y * c2.z,
            m.c1.z * c2.x + m.c2.z * c2.y + m.c3.z * c2.z)

            r3 = New AirplaneData.CoordinatesDef(
                m.c1.x * c3.x + m.c2.x * c3.y + m.c3.x * c3.z,
                m.c1.y * c3.x + m.c2.y * c3.y + m.c3.y * c3.z,
                m.c1.z * c3.x + m.c2.z * c3.y + m.c3.z * c3.z)

            ret = New AxisTransforms.Matrix3x3(False)
            ret.c1 = r1
            ret.c2 = r2
            ret.c3 = r3

            Return ret
        End Function

        ''' <summary>
        ''' Returns the transpose, with persp 0. For a matrix built only from the turns above, the
        ''' transpose is its inverse.
        ''' </summary>
        Public Function Reversed() As AxisTransforms.Matrix3x3
            Dim ret As AxisTransforms.Matrix3x3
            Dim x, y, z As AirplaneData.CoordinatesDef

            ret = New AxisTransforms.Matrix3x3(False)
            x = New AirplaneData.CoordinatesDef(c1.x, c2.x, c3.x)
            y = New AirplaneData.CoordinatesDef(c1.y, c2.y, c3.y)
            z = New AirplaneData.CoordinatesDef(c1.z, c2.z, c3.z)
            ret.c1 = x
            ret.c2 = y
            ret.c3 = z
            Return ret
        End Function

    End Class

    ''' <summary>
    ''' Writes m·earth into vehicle, with the perspective scale applied when m.persp is set, and
    ''' leaves earth as it was.
    ''' </summary>
    Public Sub EarthToVehicle(earth As AirplaneData.CoordinatesDef, vehicle As AirplaneData.CoordinatesDef, m As AxisTransforms.Matrix3x3)
        Dim tmp As AirplaneData.CoordinatesDef

        tmp = m.Transform(earth)
        vehicle.CopyFrom(tmp)
    End Sub

    Public Sub EarthFromVehicle(earth As AirplaneData.CoordinatesDef, vehicle As AirplaneData.CoordinatesDef, m As AxisTransforms.Matrix3x3)
        Dim tmp As AirplaneData.CoordinatesDef

        ' Only the local m is replaced; the caller's matrix keeps its columns.
        m = m.Reversed()
        tmp = m.Transform(vehicle)
        earth.CopyFrom(tmp)
    End Sub


    Public Sub EarthToVehicle(earth As AirplaneData.CoordinatesDef, vehicle As AirplaneData.CoordinatesDef,
                              ePitch As Double, eRoll As Double, eHead As Double)
        vehicle.CopyFrom(earth)
        ' Negated angles in Y, P, R order undo the R, P, Y turns that EarthFromVehicle applies, so
        ' for the same angles the two calls are inverses.
        OrderRotate(vehicle.x, vehicle.y, vehicle.z, -ePitch, -eRoll, -eHead, "YPR")
    End Sub

    Public Sub EarthFromVehicle(earth As AirplaneData.CoordinatesDef, vehicle As AirplaneData.CoordinatesDef,
                              ePitch As Double, eRoll As Double, eHead As Double)
        earth.CopyFrom(vehicle)
        OrderRotate(earth.x, earth.y, earth.z, ePitch, eRoll, eHead, "RPY")
    End Sub

    ''' <summary>
    ''' The designer's name for the view matrix: Matrix3x3 under another name.
    ''' </summary>
    Public Class Matrix4x4
        Inherits Matrix3x3
    End Class

    ''' <summary>
    ''' Coordinates with a fourth (w) component.
    ''' </summary>
    Public Class Coordinates4Def
        Inherits AirplaneData.CoordinatesDef
        ''' <summary>
        ''' Matrix3x3.Transform builds a plain CoordinatesDef from x, y and z, so w is not carried
        ''' into its result.
        ''' </summary>
        Public w As Double
        Public Sub New(cx As Double, cy As Double, cz As Double, cw As Double)
            MyBase.New(cx, cy, cz)
            w = cw
        End Sub
    End Class

End Module
