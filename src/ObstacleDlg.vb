''' <summary>
''' Dialog for params of obstacles
''' </summary>
Public Class ObstacleDlg

    ''' <summary>
    ''' Setting DialogResult to OK lets the caller tell a confirmed dialog from a cancelled one
    ''' before reading AltNum, RadNum, TypeCb and TxName.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        '# Set result
        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        '# Set result
        Me.DialogResult = DialogResult.Cancel

        Me.Close()
    End Sub

    '''---------------------------------------------------------------------------
    ''' <summary>
    ''' Set params in form
    ''' </summary>
    '''---------------------------------------------------------------------------   
    Public Sub SetParams(alt As Integer, radius As Integer, type As Integer)
        '# Alt
        If alt < AltNum.Minimum Then
            ' A NumericUpDown throws when Value is set outside Minimum..Maximum, so alt is clamped
            ' first; with a Maximum of 1000, an alt of 1500 becomes 1000.
            alt = CInt(AltNum.Minimum)
        End If
        If alt > AltNum.Maximum Then
            alt = CInt(AltNum.Maximum)
        End If
        AltNum.Value = alt

        '# Radius
        If radius < RadNum.Minimum Then
            radius = CInt(RadNum.Minimum)
        End If
        If radius > RadNum.Maximum Then
            radius = CInt(RadNum.Maximum)
        End If
        RadNum.Value = radius

        '# Type
        If type >= TypeCb.Items.Count Then
            ' Only the upper bound is clamped: with six items, a type of 7 becomes 5, the last
            ' entry.
            type = TypeCb.Items.Count - 1
        End If
        ' A changed index raises SelectedIndexChanged, which sets the name field's visibility;
        ' LockName below still runs when the index stays the same.
        TypeCb.SelectedIndex = type

        '# Name
        LockName()
    End Sub

    Private Sub ObstacleDlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '# Init type
        If TypeCb.SelectedIndex < 0 Then
            ' With no SetParams call before showing, the first type is picked, and the change
            ' event hides the name field.
            TypeCb.SelectedIndex = 0
        End If
    End Sub

    '''---------------------------------------------------------------------------
    ''' <summary>
    ''' Lock name
    ''' </summary>
    '''---------------------------------------------------------------------------
    Public Sub LockName()
        ' Only index 5 enables name entry, the same index that makes the name field visible.
        If TypeCb.SelectedIndex = 5 Then
            TxName.Enabled = True
        Else
            TxName.Enabled = False
        End If
    End Sub

    '''---------------------------------------------------------------------------
    ''' <summary>
    ''' Change of type list
    ''' </summary>
    '''---------------------------------------------------------------------------
    Private Sub TypeCb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TypeCb.SelectedIndexChanged
        If TypeCb.SelectedIndex = 5 Then
            TxName.Visible = True
            NameLabel.Visible = True
        Else
            TxName.Visible = False
            NameLabel.Visible = False
        End If
        LockName()
    End Sub

End Class
