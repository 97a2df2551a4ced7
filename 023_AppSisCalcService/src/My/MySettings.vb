' The project's settings: the design-time connection strings the TableAdapters start from. The program
' overwrites each adapter's connection string at run time with the server of its command line.
Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' The one shared instance is wrapped by ApplicationSettingsBase.Synchronized, so threads
        ''' that read settings through Default go through a synchronized wrapper.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Application-scoped settings are read-only at run time, and the default value applies
        ''' only when the configuration file supplies no value for this name.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(local);Initial Catalog=APWGEN")>
        Public ReadOnly Property APWGENConnectionString() As String
            Get
                ' The indexer key must match the setting's property name exactly, or the lookup
                ' fails instead of returning this value.
                Return CType(Me("APWGENConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(local);Initial Catalog=APWCORRENTE")>
        Public ReadOnly Property APWCORRENTEConnectionString() As String
            Get
                Return CType(Me("APWCORRENTEConnectionString"), String)
            End Get
        End Property

        ''' <summary>
        ''' This has the same default catalog as APWCORRENTEConnectionString but its own key, so the
        ''' configuration file can point the two at different servers.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(local);Initial Catalog=APWCORRENTE")>
        Public ReadOnly Property APWCORRENTEConnectionString3() As String
            Get
                ' The key carries the "3" suffix, so it reads a value separate from
                ' APWCORRENTEConnectionString.
                Return CType(Me("APWCORRENTEConnectionString3"), String)
            End Get
        End Property
    End Class
End Namespace
