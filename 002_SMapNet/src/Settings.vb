Namespace My
    ''' <summary>
    ''' The program's settings: the language of the forms and the update check.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' The single shared instance, wrapped by ApplicationSettingsBase.Synchronized so that
        ''' access from several threads is serialized. Both Default and My.Settings hand out this
        ''' same object, so a value set through one is seen through the other.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' User-scoped, so it can be changed and saved for each user while the program runs. With
        ''' nothing saved it reads "pt-BR".
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("pt-BR")>
        Public Property Lang() As String
            Get
                ' Reads through the settings indexer by key. The key must match the property name,
                ' or the lookup fails.
                Return CType(Me("Lang"), String)
            End Get
            Set(ByVal value As String)
                Me("Lang") = value
            End Set
        End Property

        ''' <summary>
        ''' Application-scoped, so it is read-only at run time. It comes from the application's
        ''' configuration and falls back to this default.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/SMapNet/manifest.xml")>
        Public ReadOnly Property RemoteManifest() As String
            Get
                Return CType(Me("RemoteManifest"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public ReadOnly Property AutoCheckForUpdate() As Boolean
            Get
                Return CType(Me("AutoCheckForUpdate"), Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets code write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.SMap.Net.My.MySettings
            Get
                Return Global.SMap.Net.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
