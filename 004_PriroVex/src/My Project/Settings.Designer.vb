Namespace My

    ''' <summary>
    ''' The login of the Cryptor server, set in the program's .config file (applicationSettings,
    ''' PriroVex.My.MySettings); the values below serve where the file does not set them.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Kiosk")>
        Public ReadOnly Property CryptorUser() As String
            Get
                Return CType(Me("CryptorUser"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<db-password>")>
        Public ReadOnly Property CryptorPassword() As String
            Get
                Return CType(Me("CryptorPassword"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.PriroVex.My.MySettings
            Get
                Return Global.PriroVex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
