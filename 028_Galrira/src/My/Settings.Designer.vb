' My.Settings of Galrira: the default connections of the typed DataSets' TableAdapters (the program replaces them
' at run time with the connection strings it builds from the registry server and A_Utenti.DBLavoro).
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
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=dbuser")>
        Public ReadOnly Property AppEroConnectionS() As String
            Get
                Return CType(Me("AppEroConnectionS"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWGEN;User ID=dbuser")>
        Public ReadOnly Property AppGenConnectionS() As String
            Get
                Return CType(Me("AppGenConnectionS"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=dbuser")>
        Public ReadOnly Property APWCORRENTEConnectionString() As String
            Get
                Return CType(Me("APWCORRENTEConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
