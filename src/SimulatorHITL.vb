Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text.Encoding
Imports uint8_t = System.Byte
Imports int16_t = System.Int16
Imports uint16_t = System.UInt16
Imports uint32_t = System.UInt32

Public Class SimulatorHITL

#Region "Declarations"



#End Region


    ''' <summary>
    ''' Page scripts in WebBrowser1 reach this control's public members through window.external.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' inicjacja Webbrowser do wzywania procedury w strumieniu Java Script
        WebBrowser1.ObjectForScripting = Me

    End Sub

End Class
