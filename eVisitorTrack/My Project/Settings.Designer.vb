Namespace My

    ''' <summary>The program's settings: the licence web service's address, on this machine.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/WebService.asmx")>
        Public ReadOnly Property eVisitorTrack_torraNiaWebLicense_WebService() As String
            Get
                Return CType(Me("eVisitorTrack_torraNiaWebLicense_WebService"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.eVisitorTrack.My.MySettings
            Get
                Return Global.eVisitorTrack.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
