''' <summary>
''' Defines two parts built on PartBase. Each exposes editable properties with defaults and ranges,
''' and each constructor sets partType to name its kind. The container carries only a name and three
''' offsets; its Recalc leaves mass untouched and just runs the unit adjustment on whatever
''' massAndInertia already holds. The sleeve segment describes width, height and arc counts placed
''' by offsets, plus a point list it never fills itself.
''' </summary>
Public Class Part_container : Inherits PartBase
    Public Property name As New PropString("Container", "", 40)
    Public Property label0 As New PropLabel("Container  -------------")
    Public Property offsetx As New PropInteger("Offset_X", 0, -2000, +1000)
    Public Property offsety As New PropInteger("Offset_Y", 0, -1000, +1000)
    Public Property offsetz As New PropInteger("Offset_Z", 0, -1000, +1000)

    Sub New()
        MyBase.New()
        partType = "Container"
    End Sub

    Public Overrides Sub Recalc()   'does not change internal data (in constraints)
        With massAndInertia
            ' No mass is computed for a container, so this warning prints on every Recalc.
            Console.WriteLine("Warning! " & partType & ".Mass not calculated yet")
            AdjustUnitsForMasAndInertia()
        End With
    End Sub

End Class

Public Class SleeveSegment : Inherits PartBase
    Public Property label0 As New PropLabel("Segment")
    Public Property offsetx As New PropInteger("Offset_X", -100, -1000, -10, "mm")
    Public Property offsetz As New PropInteger("Offset_Z", 0, -500, +500, "mm")
    Public Property width As New PropInteger("Width", 100, 2, 500, "mm")
    Public Property height As New PropInteger("Height", 120, 2, 500, "mm")
    Public Property arcTop As New PropInteger("ArcTop", 2, 0, 8, "")
    Public Property arcBot As New PropInteger("ArcBottom", 2, 0, 8, "")
    Public pt As List(Of AirplaneData.CoordinatesDef)
    Sub New()
        MyBase.New()
        partType = "SleeveSeg"
    End Sub
End Class
