''' <summary>
''' A form that gives outside callers access to its ViewCtrl view control.
''' </summary>
Public Class FlightSymulatorForm

    ''' <summary>
    ''' The handler is empty, so loading the form runs no setup of its own.
    ''' </summary>
    Private Sub FlightSymulatorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Function GetViewCtrl() As FlightSymulatorViewCtrl
        Return ViewCtrl
    End Function
End Class
