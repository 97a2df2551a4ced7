' My.MySettings of RenvoLin: the settings the table adapters read (the project's settings file was
' missing). Callers set the adapters' connection string before use; this is only its default.
Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCUD")>
        Public ReadOnly Property APWCUDConnectionString() As String
            Get
                Return CType(Me("APWCUDConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
