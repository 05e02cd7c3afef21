' Describes each aircraft part as an editable table of named properties, and saves or restores a
' whole vehicle as XML. PropTable rows carry a name, a text value, a kind (Integer, String, Combo
' or Label), limits and a choice list, and one factory function per part kind fills a table with
' defaults. PartsToXML writes each table under a Vehicle root, keeping only names and values.
' PartsFromXML picks a factory from each element's name and then overwrites its defaults, so
' kinds, limits and lists always come from the factories and never from the file.
Imports Microsoft.VisualBasic
Imports System.Xml
Imports System.Windows.Forms


Module Properties
' all parts properties
Public Class PropTable
    Inherits DataTable
    ''' <summary>
    ''' Caption for the part: the table name plus the value of row 0, which the constructor makes
    ''' the "Name" row, so a wing named Main gives "Wings Main". With fewer than two rows, only the
    ''' table name is returned.
    ''' </summary>
    Public ReadOnly Property NameOnList() As String
        Get
            If Rows.Count < 2 Then
                Return TableName
            End If
            Return TableName + " " + Rows(0)(1)
        End Get
    End Property
    ''' <summary>
    ''' Builds the six-column schema, then adds the "Name" string row first and a heading label
    ''' second, so every table starts with the name at index 0.
    ''' </summary>
    Sub New(name As String)
        TableName = name
        ' Invariant culture keeps string comparison and sorting in the table independent of the
        ' machine's regional settings.
        Locale = System.Globalization.CultureInfo.InvariantCulture
        ' Column order matters: the accessors below read by index, with 0 as Name, 1 as Value and
        ' 2 as type.
        Dim column As DataColumn = Columns.Add()
        column.ColumnName = "Name"
        column.DataType = System.Type.GetType("System.String")
        column = Columns.Add()
        column.ColumnName = "Value"
        column.DataType = System.Type.GetType("System.String")
        column = Columns.Add()
        column.ColumnName = "type"
        column.DataType = System.Type.GetType("System.String")
        column = Columns.Add()
        column.ColumnName = "min"
        column.DataType = System.Type.GetType("System.Int32")
        column = Columns.Add()
        column.ColumnName = "max"
        column.DataType = System.Type.GetType("System.Int32")
        column = Columns.Add()
        column.ColumnName = "list"
        column.DataType = System.Type.GetType("System.String")
        AddProperty("Name", "", 30)
        Addlabel(TableName & "---------------------")
    End Sub
    ''' <summary>
    ''' The value is stored as text, with min and max kept beside it, e.g. Dihedral 3 with range
    ''' -10..20.
    ''' </summary>
    Sub AddProperty(name As String, value As Integer, min As Integer, max As Integer)
        Rows.Add({name, value.ToString(), "Integer", min, max, ""})
    End Sub
    ''' <summary>
    ''' A string third argument selects the Combo overload instead, while an integer one lands here,
    ''' as with the Name row's 30.
    ''' </summary>
    Sub AddProperty(name As String, value As String, Optional max As Integer = 30)
        Rows.Add({name, value, "String", 0, max, ""})
    End Sub
    ''' <summary>
    ''' list holds the choices separated by '|', as in the Profile rows below.
    ''' </summary>
    Sub AddProperty(name As String, value As String, list As String)
        Rows.Add({name, value, "Combo", 0, 0, list})
    End Sub
    ''' <summary>
    ''' Label rows have an empty value and are skipped by ToXML.
    ''' </summary>
    Sub Addlabel(name As String)
        Rows.Add({name, "", "Label", 0, 0, ""})
    End Sub
    ''' <summary>
    ''' Returns the first matching row's raw value, compared with =, unlike SetProperty's
    ''' case-insensitive match; a missing name returns the Integer 0 rather than text.
    ''' </summary>
    Public Function GetProperty(name As String) As Object
        For Each row As DataRow In Rows
            If row(0) = name Then
                Return row(1)
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' CInt turns "450" into 450, rounds a fractional value to the nearest integer with ties to
    ''' even, and throws on non-numeric text; a missing name gives 0.
    ''' </summary>
    Public Function GetInteger(name As String) As Integer
        For Each row As DataRow In Rows
            If row(0) = name Then
                Return CInt(row(1))
            End If
        Next
        Return 0
    End Function
    ''' <summary>
    ''' A missing name gives an empty string.
    ''' </summary>
    Public Function GetString(name As String) As String
        For Each row As DataRow In Rows
            If row(0) = name Then
                Return CStr(row(1))
            End If
        Next
        Return ""
    End Function
    ''' <summary>
    ''' StrComp in text mode ignores case. Only the first match changes, and an unknown name is
    ''' ignored silently. The Double is stored into the String Value column.
    ''' </summary>
    Public Sub SetProperty(name As String, value As Double)
        For Each row As DataRow In Rows
            If StrComp(CStr(row(0)), name, CompareMethod.Text) = 0 Then
                row(1) = value
                Return
            End If
        Next
    End Sub
    ''' <summary>
    ''' Text overload used by FromXML, with the same matching rules.
    ''' </summary>
    Public Sub SetProperty(name As String, value As String)
        For Each row As DataRow In Rows
            If StrComp(CStr(row(0)), name, CompareMethod.Text) = 0 Then
                row(1) = value
                Return
            End If
        Next
    End Sub
    ' store into xml
    Public Sub ToXML(doc As XmlDocument, root As XmlElement)
        ' Each part becomes one element named after the table, so TableName must be a valid XML
        ' name and must match a Case in PartsFromXML to be read back.
        Dim partxml As XmlElement = doc.CreateElement(TableName)
        root.AppendChild(partxml)
        For Each row As DataRow In Rows
            ' Label rows are skipped in any letter case. Each other row becomes a Property element
            ' holding only the value, with the name as an attribute.
            If UCase(row(2)) <> UCase("Label") Then
                Dim partel As XmlElement = doc.CreateElement("Property")
                partel.AppendChild(doc.CreateTextNode(row(1)))
                partxml.AppendChild(partel)
                Dim partattr As XmlAttribute = doc.CreateAttribute("Name")
                partattr.Value = row(0)
                partel.Attributes.Append(partattr)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Expects the element written by ToXML, with only element children. The table must already
    ''' hold a factory's rows, because SetProperty only updates names that exist.
    ''' </summary>
    Sub FromXML(root As XmlElement)
        For Each propel As XmlElement In root.ChildNodes
            Dim attrib As XmlAttribute = propel.Attributes.GetNamedItem("Name")
            If attrib IsNot Nothing Then
                Dim propname As String = attrib.Value
                ' An empty value is written as an empty text node, which can load back with no
                ' children, so that case restores the empty string.
                If propel.ChildNodes.Count > 0 Then
                    Call SetProperty(propname, propel.ChildNodes(0).Value)
                Else
                    Call SetProperty(propname, "")
                End If
            End If

        Next

    End Sub
End Class

''' <summary>
''' The name "Wings" is the key PartsFromXML matches, so the two strings must change together.
''' </summary>
Public Function WingProperties() As PropTable
    Dim WingProp = New PropTable("Wings")
    WingProp.AddProperty("Offset_X", 0, -1000, 1000)
    WingProp.AddProperty("Offset_Y", 40, 0, 500)
    WingProp.AddProperty("Offset_Z", 0, -500, 500)
    WingProp.AddProperty("Length", 750, 0, 4000)
    WingProp.AddProperty("ChordRoot", 250, 0, 1000)
    WingProp.AddProperty("ChordTip", 150, 0, 1000)
    WingProp.AddProperty("Swept", 100, 0, 1000)
    WingProp.AddProperty("Dihedral", 3, -10, 20)
    WingProp.AddProperty("Weight", 450, 0, 3000)
    ' Profile is a Combo whose default, CLARK_Y, is one of its listed choices.
    WingProp.AddProperty("Profile", "CLARK_Y", "FLAT|CLARK_Y|NACA2408|NACA2410|NACA0015")
    WingProp.Addlabel("aileron -----------------")
    WingProp.AddProperty("AileronLen", 350, 0, 4000)
    WingProp.AddProperty("AilChordRoot", 50, 0, 300)
    WingProp.AddProperty("AilChordTip", 40, 0, 300)
    WingProp.AddProperty("AilOffsetTip", 100, 0, 3000)
    Return WingProp
End Function

Public Function HorizStabProperties() As PropTable
    Dim StabProp = New PropTable("HorizontalStab")
    StabProp.AddProperty("Offset_X", -500, -3000, 500)
    StabProp.AddProperty("Offset_Z", 0, -400, 400)
    StabProp.AddProperty("Length", 350, 0, 1000)
    StabProp.AddProperty("ChordRoot", 120, 0, 1000)
    StabProp.AddProperty("ChordTip", 60, 0, 1000)
    StabProp.AddProperty("Weight", 70, 0, 500)
    StabProp.AddProperty("Profile", "FLAT", "FLAT|CLARK_Y|NACA2408|NACA2410|NACA0015")
    StabProp.Addlabel("Elevator -----------------")
    StabProp.AddProperty("ElevatorLen", 300, 0, 1000)
    StabProp.AddProperty("ElevatorChord", 40, 0, 300)
    Return StabProp
End Function
Public Function VertStabProperties() As PropTable
    Dim StabProp = New PropTable("VerticalStab")
    StabProp.AddProperty("Offset_X", -500, -2000, 1000)
    StabProp.AddProperty("Offset_Y", 0, -2000, 2000)
    StabProp.AddProperty("Offset_Z", -90, -500, 500)
    StabProp.AddProperty("Length", 180, 0, 1000)
    StabProp.AddProperty("ChordRoot", 120, 0, 1000)
    StabProp.AddProperty("ChordTip", 60, 0, 1000)
    StabProp.AddProperty("Weight", 50, 0, 500)
    StabProp.AddProperty("Profile", "FLAT", "FLAT|CLARK_Y|NACA2408|NACA2410|NACA0015")
    StabProp.Addlabel("Rudder -----------------")
    StabProp.AddProperty("RudderLen", 180, 0, 1000)
    StabProp.AddProperty("RudderChord", 40, 0, 300)
    Return StabProp
End Function
''' <summary>
''' Adds Angle (default 110, range 0..1000) to the stabilizer set.
''' </summary>
Public Function VTailProperties() As PropTable
    Dim StabProp = New PropTable("V_tail")
    StabProp.AddProperty("Offset_X", 0, -2000, 1000)
    StabProp.AddProperty("Offset_Y", 0, -2000, 2000)
    StabProp.AddProperty("Offset_Z", 0, -500, 500)
    StabProp.AddProperty("Length", 180, 0, 1000)
    StabProp.AddProperty("ChordRoot", 120, 0, 1000)
    StabProp.AddProperty("ChordTip", 60, 0, 1000)
    StabProp.AddProperty("Angle", 110, 0, 1000)
    StabProp.AddProperty("Weight", 50, 0, 500)
    StabProp.AddProperty("Profile", "FLAT", "FLAT|CLARK_Y|NACA2408|NACA2410|NACA0015")
    StabProp.Addlabel("Rudders ----------------")
    StabProp.AddProperty("RudderLen", 180, 0, 1000)
    StabProp.AddProperty("RudderChord", 40, 0, 300)
    Return StabProp
End Function
Public Function EllipsoidProperties() As PropTable
    Dim EllipsoidProp = New PropTable("Ellipsoid")
    EllipsoidProp.AddProperty("Offset_X", 0, -2000, 1000)
    EllipsoidProp.AddProperty("Offset_Y", 0, -2000, 2000)
    EllipsoidProp.AddProperty("Offset_Z", 0, -500, 500)
    EllipsoidProp.AddProperty("Length", 300, 0, 2000)
    EllipsoidProp.AddProperty("Width", 80, 0, 2000)
    EllipsoidProp.AddProperty("Height", 120, 0, 2000)
    EllipsoidProp.AddProperty("Weight", 900, 0, 10000)
    Return EllipsoidProp
End Function
Public Function BomProperties() As PropTable
    Dim BomProp = New PropTable("Bom")
    BomProp.AddProperty("Offset_X", 0, -2000, 1000)
    BomProp.AddProperty("Offset_Y", 0, -2000, 2000)
    BomProp.AddProperty("Offset_Z", 0, -500, 500)
    BomProp.AddProperty("Length", 200, -500, 500)
    BomProp.AddProperty("Diameter", 16, -100, 100)
    BomProp.AddProperty("Weight", 70, 0, 500)
    Return BomProp
End Function
Public Function BoxProperties() As PropTable
    Dim BoxProp = New PropTable("Box")
    BoxProp.AddProperty("Offset_X", 0, -2000, 1000)
    BoxProp.AddProperty("Offset_Y", 0, -2000, 2000)
    BoxProp.AddProperty("Offset_Z", 0, -500, 500)
    BoxProp.AddProperty("Length", 200, -500, 500)
    BoxProp.AddProperty("Width", 200, -500, 500)
    BoxProp.AddProperty("Height", 200, -500, 500)
    BoxProp.AddProperty("Weight", 70, 0, 10000)
    Return BoxProp
End Function
Public Function FuselageProperties() As PropTable
    Dim BomProp = New PropTable("Fuselage")
    BomProp.AddProperty("Offset_X", 0, -2000, 1000)
    BomProp.AddProperty("Offset_Y", 0, -2000, 2000)
    BomProp.AddProperty("Offset_Z", 0, -500, 500)
    BomProp.AddProperty("Weight", 70, 0, 10000)
    Return BomProp
End Function
''' <summary>
''' Propulsion differs from Fuselage only in its key and its Weight maximum of 500.
''' </summary>
Public Function PropulsionProperties() As PropTable
    Dim BomProp = New PropTable("Propulsion")
    BomProp.AddProperty("Offset_X", 0, -2000, 1000)
    BomProp.AddProperty("Offset_Y", 0, -2000, 2000)
    BomProp.AddProperty("Offset_Z", 0, -500, 500)
    BomProp.AddProperty("Weight", 70, 0, 500)
    Return BomProp
End Function

' store into xml
Public Sub PartsToXML(ByVal doc As XmlDocument, ByVal partlist As List(Of PropTable))
    ' The declaration and Vehicle root are appended directly, so doc must start empty, because an
    ' XmlDocument accepts only one root element.
    Dim declaration As XmlDeclaration = doc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
    doc.AppendChild(declaration)
    Dim root As XmlElement = doc.CreateElement("Vehicle")
    doc.AppendChild(root)
    ' On load, Creator falls into PartsFromXML's Case Else, so it never becomes a part.
    Dim creator As XmlElement = doc.CreateElement("Creator")
    root.AppendChild(creator)
    creator.AppendChild(doc.CreateTextNode("FPV_manager (C)2018 Valrolio"))
    For Each part As PropTable In partlist
        part.ToXML(doc,root)
    Next
End Sub

Public Sub PartsFromXML(ByVal doc As XmlDocument, ByVal partlist As List(Of PropTable))
    ' Clearing first means that a document without a Vehicle element leaves the list empty, not
    ' unchanged.
    partlist.clear()
    Dim newpart As PropTable = Nothing
    Dim vehicleElements As XmlNodeList = doc.GetElementsByTagName("Vehicle")
    ' XmlNodeList returns Nothing for an out-of-range index, which is how a missing root is
    ' detected. Only the first Vehicle is read.
    Dim root As XmlElement = vehicleElements(0)
    If root Is Nothing Then
        Return
    End If
    Dim Node As XmlElement
    ' Parts are rebuilt in document order. Repeated element names give separate parts.
    For Each Node In root.ChildNodes
        Select Case Node.Name
            Case "Wings"
                newpart = WingProperties()
            Case "VerticalStab"
                newpart = VertStabProperties()
            Case "HorizontalStab"
                newpart = HorizStabProperties()
            Case "Bom"
                newpart = BomProperties()
            Case "Box"
                newpart = BoxProperties()
            Case "Fuselage"
                newpart = FuselageProperties()
            Case "Propulsion"
                newpart = PropulsionProperties()
            Case "V_tail"
                newpart = VTailProperties()
            Case "Ellipsoid"
                newpart = EllipsoidProperties()
            Case Else
                ' Resetting here stops the previous iteration's part from being added again.
                newpart = Nothing
        End Select
        If Not newpart Is Nothing Then
            newpart.FromXML(Node)
            partlist.Add(newpart)
        End If
    Next
End Sub

End Module
