' A vertical property editor that builds one labelled input per row of a bound DataTable and
' writes user edits back into that row. Bind clears the old controls and reads each row's kind. It
' then calls AddNumeric, AddText or AddCombo, which all pass through AddControl for layout. Each
' input's Name holds its row position, so the shared MultiHandler can find the row to update and
' then raise ValueChanged.
Imports System.ComponentModel

Public Class PropertyList

    ''' <summary>
    ''' Height of every row and width of both the label and the input; rows are stacked dy + 2 = 22
    ''' pixels apart.
    ''' </summary>
    Const dy As Integer = 20
    Const dw As Integer = 90

    ''' <summary>
    ''' Top of the next row to be laid out. AddControl advances it by 22, and Bind resets it to 2
    ''' before rebuilding.
    ''' </summary>
    Public yo As Integer = 2

    ''' <summary>
    ''' Each row must supply label (0), value (1), kind (2), min (3), max (4) and '|'-separated
    ''' options (5). Column 1 is overwritten on every edit.
    ''' </summary>
    Public data As DataTable

    Public Event ValueChanged As EventHandler

    ''' <summary>
    ''' index is the row position parsed from the control's Name, and row is Nothing when that index
    ''' is outside the table.
    ''' </summary>
    Public Class PropEventArgs
        Inherits EventArgs
        Public Property index As Integer
        Public Property row As DataRow

    End Class
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Shared by all inputs. The control's Name gives the row index, the value is copied into
    ''' column 1 according to the control type, and ValueChanged is then raised with the sender
    ''' passed through.
    ''' </summary>
    Private Sub MultiHandler(Sender As Object, e As System.EventArgs)
        Dim prop As Integer = Val(Sender.name)
        Dim Row As DataRow = Nothing
        If prop >= 0 And prop < data.Rows.Count Then
            Row = data.Rows(prop)
            Select Case Sender.GetType.Name
                Case "NumericUpDown"
                    Row(1) = DirectCast(Sender, NumericUpDown).Value
                Case "TextBox"
                    Row(1) = DirectCast(Sender, TextBox).Text
                Case "ComboBox"
                    Row(1) = DirectCast(Sender, ComboBox).Text
            End Select
        End If
        ' The event is raised even when the index was out of range, with row left as Nothing.
        Dim a As New PropEventArgs
        a.row = Row
        a.index = prop
        RaiseEvent ValueChanged(Sender, a)

    End Sub
    ''' <summary>
    ''' Places a right-aligned label at x = 10 and the input at x = 100 on the current row. The
    ''' input's Name is set to idx so MultiHandler can map it back to its row.
    ''' </summary>
    Private Sub AddControl(idx As Integer, label As String, ctrl As Object)
        Dim lbl As New Label
        With lbl
            .Left = 10
            .Top = yo
            .Width = dw
            .Height = dy
            .Text = label
            .TextAlign = ContentAlignment.MiddleRight
            Me.Controls.Add(lbl)
            If ctrl IsNot Nothing Then
                ctrl.Left = 100
                ctrl.Top = yo
                ctrl.Width = dw
                ctrl.Height = dy
                ctrl.name = idx.ToString
                Me.Controls.Add(ctrl)
            Else
                ' With no input, the label becomes a 190-pixel, left-aligned heading spanning both
                ' columns.
                .Width += 100
                .TextAlign = ContentAlignment.MiddleLeft
            End If
        End With


        yo += dy + 2
    End Sub

    ''' <summary>
    ''' Clamps val into [min, max]; for example, Constrain(12000, -9999, 9999) returns 9999.
    ''' </summary>
    Public Function Constrain(val As Double, min As Double, max As Double)
        If val < min Then Return min
        If val > max Then Return max
        Return val
    End Function

    Public Sub AddNumeric(idx As Integer, label As String, value As Double, Optional dec As Integer = 0, Optional min As Double = -9999, Optional max As Double = 9999)
        Dim num As New NumericUpDown
        With num
            .Minimum = min
            .Maximum = max
            ' NumericUpDown rejects a Value outside Minimum..Maximum, so the initial value is
            ' clamped first.
            .Value = Constrain(value, min, max)
            .DecimalPlaces = dec
            AddControl(idx, label, num)
            ' The handler is attached after the initial value is set, so building the control does
            ' not write back or raise ValueChanged.
            AddHandler .ValueChanged, AddressOf MultiHandler
        End With
    End Sub

    Public Sub AddText(idx As Integer, label As String, value As String, Optional max As Integer = 30)
        Dim txt As New TextBox
        With txt
            .MaxLength = max
            .Text = value
            AddControl(idx, label, txt)
            AddHandler .TextChanged, AddressOf MultiHandler
        End With
    End Sub

    Public Sub AddCombo(idx As Integer, label As String, value As String, values As String())
        Dim cmb As New ComboBox
        With cmb
            .DropDownStyle = ComboBoxStyle.DropDownList
            .Items.AddRange(values)
            .Text = value
            AddControl(idx, label, cmb)
            ' Attached after Text is set, so the initial selection does not count as an edit.
            AddHandler .SelectedIndexChanged, AddressOf MultiHandler
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the whole editor from tbl. Passing Nothing leaves it empty.
    ''' </summary>
    Public Sub Bind(tbl As DataTable)
        yo = 2
        data = tbl
        ' The controls are copied out before Clear so they can be disposed without changing the
        ' collection being iterated.
        Dim old(Me.Controls.Count - 1) As Control
        Me.Controls.CopyTo(old, 0)
        Me.Controls.Clear()
        For Each c As Control In old
            c.Dispose()
        Next
        If data Is Nothing Then Exit Sub
        Dim prop As Integer = 0
        For Each row As DataRow In data.Rows
            Dim Label As String = row(0).ToString
            Dim value As Object = row(1)
            Dim ctrl As String = row(2)
            Dim mn As Integer = row(3)
            Dim mx As Integer = row(4)
            Dim str As String = row(5)
            ' Recognised kinds are Integer, String, Combo and Label. A row of any other kind gets
            ' no control.
            Select Case ctrl
                Case "Integer"
                    AddNumeric(prop, Label, value, 0, mn, mx)
                Case "String"
                    ' For text inputs the max column is used as the maximum length.
                    AddText(prop, Label, value, mx)
                Case "Combo"
                    AddCombo(prop, Label, value, str.Split("|"))
                Case "Label"
                    ' Label rows get index -1 and no input, so they never reach MultiHandler.
                    AddControl(-1, Label, Nothing)
            End Select
            ' Incremented for every row, including labels and unknown kinds, so each control's
            ' index always equals its row position.
            prop += 1
        Next

    End Sub

End Class
