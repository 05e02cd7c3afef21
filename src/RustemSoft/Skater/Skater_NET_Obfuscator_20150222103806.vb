Imports FPV_manager
Namespace Global.RustemSoft.Skater
''' <summary>
''' Only assemblies and classes may carry this marker; putting it on a method will not compile.
''' </summary>
<AttributeUsage(AttributeTargets.Assembly Or AttributeTargets.Class)> _
Public Class Skater_NET_Obfuscator_20150222103806
    Inherits Attribute  ' Inherit from Attribute for making annotation

    Public ash As String

End Class

End Namespace
