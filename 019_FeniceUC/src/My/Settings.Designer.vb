' My.Settings of FeniceUC: the default connection of the typed DataSets' TableAdapters (callers
' replace it with their own) and the address of the revisions/licence web service. A program's
' .config can set both (applicationSettings, section FeniceUC.My.MySettings).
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
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=alapagwin")>
        Public ReadOnly Property APWConnectionString() As String
            Get
                Return CType(Me("APWConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8085/WSRevisioni/Service.asmx")>
        Public ReadOnly Property FeniceUC_WSRevisioni1_Service() As String
            Get
                Return CType(Me("FeniceUC_WSRevisioni1_Service"), String)
            End Get
        End Property
    End Class
End Namespace
