' My.Settings of Zalsanix: the default connections of the typed DataSets' TableAdapters (the program
' replaces them with GlobUtente.ConStr at run time), the company web site opened by the logo panel and the
' path of APPServiziCoreDesktop (020), which the import of album and tracks starts with FUNZ=26.
' Zalsanix.exe.config can set them (applicationSettings, section Zalsanix.My.MySettings).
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
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWZalsaNix;User ID=alapagwin")>
        Public ReadOnly Property APWZalsaNixConnectionString() As String
            Get
                Return CType(Me("APWZalsaNixConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWZalsaNix;User ID=alapagwin")>
        Public ReadOnly Property QUARETROZalsaNixConnectionString() As String
            Get
                Return CType(Me("QUARETROZalsaNixConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=alapagwin")>
        Public ReadOnly Property APWCORRENTEConnectionString() As String
            Get
                Return CType(Me("APWCORRENTEConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.vendor.example/")>
        Public ReadOnly Property WebSite() As String
            Get
                Return CType(Me("WebSite"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("C:\alapagwin\ralvilor\APPEstensioni\APPServiziCoreDesktop\APPServiziCoreDesktop.exe")>
        Public ReadOnly Property APPServiziCoreDesktop() As String
            Get
                Return CType(Me("APPServiziCoreDesktop"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Zalsanix.My.MySettings
            Get
                Return Global.Zalsanix.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
