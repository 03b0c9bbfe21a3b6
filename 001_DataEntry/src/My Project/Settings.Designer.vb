Namespace My

    ''' <summary>
    ''' The user's settings: the data folder and whether the entry screen copies dates.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DataFolder() As String
            Get
                Return CType(Me("DataFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("DataFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property CopyDates() As Boolean
            Get
                Return CType(Me("CopyDates"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CopyDates") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.DataEntry.My.MySettings
            Get
                Return Global.DataEntry.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
