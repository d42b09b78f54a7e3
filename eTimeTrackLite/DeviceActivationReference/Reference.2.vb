' Declares the callback signatures for the completion events of the SOAP client classes. Each
' handler receives the client that raised the event and an event-args object that carries the
' results, the error, the cancellation flag and the user state.
Namespace DeviceActivationReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub CheckForDeviceActivationCodeCompletedEventHandler(ByVal sender As Object, ByVal e As CheckForDeviceActivationCodeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0")>  _
    Public Delegate Sub GetEncryptedMD5PasswordCompletedEventHandler(ByVal sender As Object, ByVal e As GetEncryptedMD5PasswordCompletedEventArgs)
End Namespace

Namespace torraNiaWebLicense
    
    ''' <summary>
    ''' CheckLicenseCompleted is raised through this signature once a call started by
    ''' CheckLicenseAsync finishes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub CheckLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLicenseCompletedEventArgs)
End Namespace
