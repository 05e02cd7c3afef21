#Region "Imports"
Imports System
Imports System.Threading
Imports System.ComponentModel
Imports System.Runtime.InteropServices
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Designer
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class is disposed even when disposing the
        ' components throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects such
            ' as the components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents XYTIMER As FPV_manager.OSDControl
    Friend WithEvents XYVOSD As FPV_manager.OSDControl
    Friend WithEvents XYVARIOT As FPV_manager.OSDControl
    Friend WithEvents XYBACK As FPV_manager.OSDControl
    Friend WithEvents XYPWRMAH As FPV_manager.OSDControl
    Friend WithEvents XYWAYP As FPV_manager.OSDControl
    Friend WithEvents XYAUTOPILOT As FPV_manager.OSDControl
    Friend WithEvents XYGPSLON As FPV_manager.OSDControl
    Friend WithEvents XYGPSLAT As FPV_manager.OSDControl
    Friend WithEvents XYSAT As FPV_manager.OSDControl
    Friend WithEvents XYRSSI As FPV_manager.OSDControl
    Friend WithEvents XYPITCH As FPV_manager.OSDControl
    Friend WithEvents XYALTH As FPV_manager.OSDControl
    Friend WithEvents XYSPEEDH As FPV_manager.OSDControl
    Friend WithEvents XYAUX2 As FPV_manager.OSDControl
    Friend WithEvents XYAUX1 As FPV_manager.OSDControl
    Friend WithEvents XYDATETIME As FPV_manager.OSDControl
    Friend WithEvents XYDIST As FPV_manager.OSDControl
    Friend WithEvents XYROLL As FPV_manager.OSDControl
    Friend WithEvents XYPWRSTATE As FPV_manager.OSDControl
    Friend WithEvents XYVARIOG As FPV_manager.OSDControl
    Friend WithEvents CBTEMP As CheckBox
    Friend WithEvents XYTEMP As OSDControl
    Friend WithEvents CBUSERA2 As CheckBox
    Friend WithEvents XYUSERA2 As OSDControl
    Friend WithEvents CBMONIT As CheckBox
    Friend WithEvents MonPanel As Panel
    Friend WithEvents Monitor3 As Button
    Friend WithEvents monitor2 As Button
    Friend WithEvents Monitor1 As Button
    Friend WithEvents Monitor0 As Button
    Friend WithEvents XYMONIT As OSDControl
    Friend WithEvents Monitor4 As Button
    Friend WithEvents CBList2 As ComboBox
    Friend WithEvents CBList1 As ComboBox
    Friend WithEvents CBBUDDY As CheckBox
    Friend WithEvents Monitor5 As Button

#Region "Declarations"
    ''' <summary>
    ''' This worker is created when the field is initialized, before InitializeComponent runs.
    ''' Declaring it WithEvents lets its events be handled with Handles clauses.
    ''' </summary>
    Private WithEvents xy_play As New System.ComponentModel.BackgroundWorker

    ' User can lock the current selected element to prevent changes in position
    Public selLocked As Boolean

    ''' <summary>
    ''' There is one set of drag fields for the whole designer, so only one element can be tracked
    ''' at a time.
    ''' </summary>
    Private m_mouseDrag As Boolean
    Private m_mouseDragX As Integer
    Private m_mouseDragY As Integer
    Private dx As Integer
    Private dy As Integer
    Private selCtrl As OSDControl

    Public xy_x As Integer
    Public xy_y As Integer
    Public xy_aux1 As Integer
    Public xy_aux2 As Integer
    Public xy_id As Integer
    Public xy_name As String
    Public xy_text As String
    Public xy_osd As OSDControl

    ' List A is composed of the most used items. User can change it's content, but I would like to suggest Roll, Pitch, Band, rssi and Sats
    Public listA As UInteger
    ' List B is groupping the other items. ATTENTION the maximum number of items are limited in the controller version!
    Public listB As UInteger

    ' Maximum Screen width, the OSD element placed outside will not be visible
    Private Const Osd_dx As Integer = 399
    Private Const Osd_dy As Integer = 250

    ' Maximum number of characters on the X coordinate. This value is used to send data to the telemetry Port
    ''' <summary>
    ''' 576 by 500 is the design area; centered positions use half of each, 288 and 250.
    ''' </summary>
    Private Const MaxX As Integer = 576
    Private Const MaxY As Integer = 500

    ' Standard character width. B stands for BOLD
    Private Const CharWidthW As Integer = 10
    Private Const CharWidthB As Integer = 9

    Private curIdx As Integer

    Private Usart_busy As Integer

#End Region

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent assigns them, so
    ''' nothing may touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Monitor"
    ' Monitor Panel options
    Public MnName(6) As String
    ''' <summary>
    ''' Each Mn array is declared with an upper bound of 6, so it holds seven entries, indexes 0 to
    ''' 6. Changing one bound without the others would leave the arrays with different lengths.
    ''' </summary>
    Public MnAction(6) As Integer
    Public MnCond(6) As Integer
    Public MnValue(6) As Integer
    Public MnChanRC(6) As Integer
    Public MnFlag(6) As Integer

    ' Load and save operations
    Public layoutName As String

    ' used for testing purpuses: show / hide grid
    Public grid As Boolean

#End Region

End Class
