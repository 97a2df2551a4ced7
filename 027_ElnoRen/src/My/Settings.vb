' My.Settings of ElnoRen: the default connections of the typed DataSets' TableAdapters (the controls
' replace them with the host's) and the launcher paths of cntZenlario (APPeDotto and APPGalrira under
' the host's PathAPP, APPMonitor at its own path). A host's .config can set them (applicationSettings,
' section ElnoRen.My.MySettings).
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' The one shared instance is wrapped by ApplicationSettingsBase.Synchronized, so every
        ''' reader, whether it goes through Default or My.Settings, gets the same
        ''' thread-synchronized object.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The setting is application-scoped, so it is read-only at run time. Its value comes from
        ''' the host's .config when that file sets it, and from DefaultSettingValue otherwise.
        ''' TableAdapterBase builds its Connection from this setting.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=alapagwin")>
        Public ReadOnly Property APWCORRENTEConnectionString() As String
            Get
                ' Me(...) looks the setting up by key, so the string must match the property name
                ' exactly. A mismatch fails only at run time, not when the code is built.
                Return CType(Me("APWCORRENTEConnectionString"), String)
            End Get
        End Property

        ''' <summary>
        ''' This setting has the same default as APWCORRENTEConnectionString, but its key is
        ''' separate. A .config can therefore point it at another database without changing the
        ''' other two.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=alapagwin")>
        Public ReadOnly Property APWCORRENTEConnectionString1() As String
            Get
                ' This lookup key must also stay identical to the property name.
                Return CType(Me("APWCORRENTEConnectionString1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=alapagwin")>
        Public ReadOnly Property APWCORRENTEConnectionString2() As String
            Get
                Return CType(Me("APWCORRENTEConnectionString2"), String)
            End Get
        End Property

        ''' <summary>
        ''' This setting differs from the APWCORRENTE ones only in the catalog of its default.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCUD;User ID=alapagwin")>
        Public ReadOnly Property APWCUDConnectionString() As String
            Get
                Return CType(Me("APWCUDConnectionString"), String)
            End Get
        End Property

        ''' <summary>
        ''' This setting defaults to the same catalog as APWCORRENTEConnectionString but is
        ''' configured on its own.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=APWCORRENTE;User ID=alapagwin")>
        Public ReadOnly Property PercConnectionString() As String
            Get
                Return CType(Me("PercConnectionString"), String)
            End Get
        End Property

        ''' <summary>
        ''' The default starts with a backslash and has no drive letter, unlike the default of
        ''' PathAPPMonitor.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("\APPEstensioni\APPeDotto\APPeDotto.exe")>
        Public ReadOnly Property PathAPPeDotto() As String
            Get
                Return CType(Me("PathAPPeDotto"), String)
            End Get
        End Property

        ''' <summary>
        ''' The default has the same drive-less form as PathAPPeDotto.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("\APPEstensioni\APPGalrira\APPGalrira.exe")>
        Public ReadOnly Property PathAPPGalrira() As String
            Get
                Return CType(Me("PathAPPGalrira"), String)
            End Get
        End Property

        ''' <summary>
        ''' This is the only path default that includes a drive.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("C:\AlapagWin\Alapag\APPEstensioni\APPMonitor\APPMonitor.exe")>
        Public ReadOnly Property PathAPPMonitor() As String
            Get
                Return CType(Me("PathAPPMonitor"), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings instead of naming MySettingsProperty.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ElnoRen.My.MySettings
            Get
                ' This returns the same synchronized instance as MySettings.Default.
                Return Global.ElnoRen.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
