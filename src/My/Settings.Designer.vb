Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("12")> _
        Public Property WpZoom() As Integer
            Get
                Return CType(Me("WpZoom"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WpZoom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("52.2")> _
        Public Property WpLatitude() As Double
            Get
                Return CType(Me("WpLatitude"), Double)
            End Get
            Set(ByVal value As Double)
                Me("WpLatitude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("21")> _
        Public Property WpLongitude() As Double
            Get
                Return CType(Me("WpLongitude"), Double)
            End Get
            Set(ByVal value As Double)
                Me("WpLongitude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property logPath() As String
            Get
                Return CType(Me("logPath"), String)
            End Get
            Set(ByVal value As String)
                Me("logPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property COMPort() As Integer
            Get
                Return CType(Me("COMPort"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("COMPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("57600")> _
        Public Property COMBaudRate() As String
            Get
                Return CType(Me("COMBaudRate"), String)
            End Get
            Set(ByVal value As String)
                Me("COMBaudRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Path0() As String
            Get
                Return CType(Me("Path0"), String)
            End Get
            Set(ByVal value As String)
                Me("Path0") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Path1() As String
            Get
                Return CType(Me("Path1"), String)
            End Get
            Set(ByVal value As String)
                Me("Path1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Path2() As String
            Get
                Return CType(Me("Path2"), String)
            End Get
            Set(ByVal value As String)
                Me("Path2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Path3() As String
            Get
                Return CType(Me("Path3"), String)
            End Get
            Set(ByVal value As String)
                Me("Path3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Path4() As String
            Get
                Return CType(Me("Path4"), String)
            End Get
            Set(ByVal value As String)
                Me("Path4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("15")> _
        Public Property syZoom() As Integer
            Get
                Return CType(Me("syZoom"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("syZoom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("52.2")> _
        Public Property syLatitude() As Double
            Get
                Return CType(Me("syLatitude"), Double)
            End Get
            Set(ByVal value As Double)
                Me("syLatitude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("21")> _
        Public Property syLongitude() As Double
            Get
                Return CType(Me("syLongitude"), Double)
            End Get
            Set(ByVal value As Double)
                Me("syLongitude") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property vehicleFile() As String
            Get
                Return CType(Me("vehicleFile"), String)
            End Get
            Set(ByVal value As String)
                Me("vehicleFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property dbgViewerPath() As String
            Get
                Return CType(Me("dbgViewerPath"), String)
            End Get
            Set(ByVal value As String)
                Me("dbgViewerPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LaunchFile() As String
            Get
                Return CType(Me("LaunchFile"), String)
            End Get
            Set(ByVal value As String)
                Me("LaunchFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property pathVehicle() As String
            Get
                Return CType(Me("pathVehicle"), String)
            End Get
            Set(ByVal value As String)
                Me("pathVehicle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property pathLaunch() As String
            Get
                Return CType(Me("pathLaunch"), String)
            End Get
            Set(ByVal value As String)
                Me("pathLaunch") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
        Public Property viewerAddress() As String
            Get
                Return CType(Me("viewerAddress"), String)
            End Get
            Set(ByVal value As String)
                Me("viewerAddress") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.FPV_manager.My.MySettings
            Get
                Return Global.FPV_manager.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
