''' <summary>
''' Lets the user choose a serial port and baud rate from the ports found on the machine; OK saves
''' both to the application settings and closes with DialogResult.OK, while Cancel closes without
''' saving.
''' </summary>
Public Class COMDialog
    Private Sub COM_dialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ports = IO.Ports.SerialPort.GetPortNames

        COMPorts.Items.AddRange(ports)
        ' Settings keep only the port number, so "COM" is added back; the text is set even when
        ' that port is not in the list.
        COMPorts.Text = "COM" & My.Settings.COMPort()
        ' Always starts at 38400, whatever baud rate was saved before.
        BaudRate.Text = "38400"
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' Validation stops at the first empty field and leaves the dialog open.
        If COMPorts.Text = "" Then
            MsgBox("Select COM port")
            COMPorts.Focus()
            Exit Sub
        End If
        If BaudRate.Text = "" Then
            MsgBox("Select Baud rate")
            BaudRate.Focus()
            Exit Sub
        End If
        ' Only the number after "COM" is stored. "COM12" gives Mid = "12", so Val returns 12.
        My.Settings.COMPort = Val(Mid(COMPorts.Text, 4))
        My.Settings.COMBaudRate = BaudRate.Text
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub COMFile_DropDown(sender As Object, e As EventArgs) Handles COMFile.DropDown
        Dim dialog As New SaveFileDialog

        If dialog.ShowDialog() = DialogResult.OK Then COMFile.Text = dialog.FileName
        ' The list closes after the file dialog does; if that dialog is canceled, the previous
        ' text is kept.
        COMFile.DroppedDown = False
    End Sub
End Class
