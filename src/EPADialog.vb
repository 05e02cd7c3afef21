''' <summary>
''' Lets the user set minimum and maximum endpoints for five PPM channels while watching their live
''' values. Load starts a timer, and each tick reads block 50 from apdevice into the text boxes and
''' level controls. Save stops the timer and writes the packed endpoints with commands 55 and 56.
''' apdevice must be set before the form loads, because the first tick uses it.
''' </summary>
Public Class EPADialog
    Public apdevice As HID_connector

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim EndPoint As Long
        ' Polling stops first so that a tick cannot read from the device during the endpoint
        ' writes.
        Timer1.Enabled = False

        '?Writes PPM Channel EndPoints
        EndPoint = PPMLevel1.minEpa + PPMLevel1.maxEpa * 65536
        ' Each channel packs min into the low 16 bits and max times 65536 above them, so 1000 and
        ' 2000 give 131073000.
        Dim EndPoint_CH2 As Long = PPMLevel2.minEpa + PPMLevel2.maxEpa * 65536
        Dim EndPoint_CH3 As Long = PPMLevel3.minEpa + PPMLevel3.maxEpa * 65536
        Dim EndPoint_CH4 As Long = PPMLevel4.minEpa + PPMLevel4.maxEpa * 65536
        apdevice.WriteAPI1_Long(55, EndPoint, EndPoint_CH2, EndPoint_CH3, EndPoint_CH4)
        Threading.Thread.Sleep(200)
        ' A channel 5 span under 100, such as min equal to max, is treated as unset, and channel
        ' 1's endpoints are used instead.
        If PPMLevel5.maxEpa - PPMLevel5.minEpa < 100 Then
            PPMLevel5.minEpa = PPMLevel1.minEpa
            PPMLevel5.maxEpa = PPMLevel1.maxEpa
        End If
        EndPoint = PPMLevel5.minEpa + PPMLevel5.maxEpa * 65536
        ' The other two slots of block 56 always get a fixed range of 1000 to 2000.
        EndPoint_CH2 = 2000 * 65536 + 1000
        EndPoint_CH3 = 2000 * 65536 + 1000
        apdevice.WriteAPI1_Long(56, EndPoint, EndPoint_CH2, EndPoint_CH3, 0)
        Threading.Thread.Sleep(200)

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

        Timer1.Enabled = False
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Fills api1_l0 through api1_l4, which are then shown as text and as each level control's
        ' live value.
        apdevice.ReadAPI1_Long(50)

        TxPPMCh1.Text = apdevice.api1_l0.ToString
        TxPPMCh2.Text = apdevice.api1_l1.ToString
        TxPPMCh3.Text = apdevice.api1_l2.ToString
        TxPPMCh4.Text = apdevice.api1_l3.ToString
        TxPPMCh5.Text = apdevice.api1_l4.ToString

        PPMLevel1.value = apdevice.api1_l0
        PPMLevel2.value = apdevice.api1_l1
        PPMLevel3.value = apdevice.api1_l2
        PPMLevel4.value = apdevice.api1_l3
        PPMLevel5.value = apdevice.api1_l4

    End Sub

    Private Sub EPADialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub BtnDefault_Click(sender As Object, e As EventArgs) Handles BtnDefault.Click
        ' Only the controls change here, and nothing reaches the device until Save.
        PPMLevel1.minEpa = 1000 : PPMLevel1.maxEpa = 2000
        PPMLevel2.minEpa = 1000 : PPMLevel2.maxEpa = 2000
        PPMLevel3.minEpa = 1000 : PPMLevel3.maxEpa = 2000
        PPMLevel4.minEpa = 1000 : PPMLevel4.maxEpa = 2000
        PPMLevel5.minEpa = 1000 : PPMLevel5.maxEpa = 2000
    End Sub

End Class
