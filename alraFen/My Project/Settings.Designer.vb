Namespace My
    ''' <summary>The web-service addresses of the logs web server, the licence and the device-activation clients (this machine's stub server).</summary>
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/eTimeTrackWeb/WebService.asmx")>
        Public ReadOnly Property alraFen_eTimeTrackWeb_WebService() As String
            Get
                Return CType(Me("alraFen_eTimeTrackWeb_WebService"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/DeviceActivationCodeWebService.asmx")>
        Public ReadOnly Property eTimeTrackLite_DeviceActivationReference_DeviceActivationCodeWebService() As String
            Get
                Return CType(Me("eTimeTrackLite_DeviceActivationReference_DeviceActivationCodeWebService"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8731/WebService.asmx")>
        Public ReadOnly Property eTimeTrackLite_torraNiaWebLicense_WebService() As String
            Get
                Return CType(Me("eTimeTrackLite_torraNiaWebLicense_WebService"), String)
            End Get
        End Property
    End Class
End Namespace
