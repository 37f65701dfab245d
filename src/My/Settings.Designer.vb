Option Strict On
Option Explicit On

''' <summary>
''' アプリケーションの設定（My.Settings）。設定項目はまだない。
''' </summary>
<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
Partial Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings()), Settings)

    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property
End Class
