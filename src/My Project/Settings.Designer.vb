Namespace My

    ' The program's settings. The registrations are added at run time by DynamicSettings; the one
    ' setting declared here makes ApplicationSettingsBase register the LocalFileSettingsProvider
    ' that Empieza.AddProperty hands to them.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ClaveB() As String
            Get
                Return CType(Me("ClaveB"), String)
            End Get
            Set(ByVal value As String)
                Me("ClaveB") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.VialesBC3.My.MySettings
            Get
                Return Global.VialesBC3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
