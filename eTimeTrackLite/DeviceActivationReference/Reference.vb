' Holds SOAP-over-HTTP client proxies. One proxy exposes CheckForDeviceActivationCode and
' GetEncryptedMD5Password; the other exposes CheckLicense. Each constructor reads its endpoint URL
' from application settings. Synchronous calls go through Invoke, which returns an object array:
' the return value comes first, then the new values of the ByRef parameters. Asynchronous calls go
' through InvokeAsync with a cached callback, which wraps the outcome in an event-args class and
' raises the matching Completed event. The shadowing Url and UseDefaultCredentials properties
' share a flag. If default credentials were switched on automatically for a localhost endpoint,
' the flag lets the Url setter switch them off again when the URL moves elsewhere.
Namespace DeviceActivationReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DeviceActivationCodeWebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class DeviceActivationCodeWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first CheckForDeviceActivationCodeAsync call and reused afterwards.
        ''' InvokeAsync calls it when the request completes.
        ''' </summary>
        Private CheckForDeviceActivationCodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEncryptedMD5PasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor enabled default credentials by itself for a localhost
        ''' URL. Any write through UseDefaultCredentials sets it to true, and from then on the Url
        ''' setter leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowing Url setter below.
            Me.Url = My.MySettings.Default.eTimeTrackLite_DeviceActivationReference_DeviceActivationCodeWebService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the line above, because the shadowing UseDefaultCredentials
                ' setter has just set the flag to true. Resetting it marks the credentials as
                ' automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other URL, later Url changes never touch the credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check needs the old URL.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' An explicit choice by the caller now outranks the automatic switch in the Url
                ' setter.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckForDeviceActivationCodeCompleted As CheckForDeviceActivationCodeCompletedEventHandler
        
        '''<remarks/>
        Public Event GetEncryptedMD5PasswordCompleted As GetEncryptedMD5PasswordCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckForDeviceActivationCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description  _
                    .SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckForDeviceActivationCode(ByVal dtSource As System.Data.DataTable, ByRef ActivationCode As String) As String
            ' The current ActivationCode is sent as well. In the returned array, index 0 holds the
            ' return value and index 1 holds the new ActivationCode.
            Dim results() As Object = Me.Invoke("CheckForDeviceActivationCode", New Object() {dtSource, ActivationCode})
            ' Copies the returned value back into the caller's ByRef variable.
            ActivationCode = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckForDeviceActivationCodeAsync(ByVal dtSource As System.Data.DataTable, ByVal ActivationCode As String)
            Me.CheckForDeviceActivationCodeAsync(dtSource, ActivationCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckForDeviceActivationCodeAsync(ByVal dtSource As System.Data.DataTable, ByVal ActivationCode As String, ByVal userState As Object)
            If (Me.CheckForDeviceActivationCodeOperationCompleted Is Nothing) Then
                ' The delegate is built once and reused by every later asynchronous call.
                Me.CheckForDeviceActivationCodeOperationCompleted = AddressOf Me.OnCheckForDeviceActivationCodeOperationCompleted
            End If
            ' ActivationCode is passed ByVal here, so the value the service returns can only be
            ' read from the event args' ActivationCode property.
            Me.InvokeAsync("CheckForDeviceActivationCode", New Object() {dtSource, ActivationCode}, Me.CheckForDeviceActivationCodeOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckForDeviceActivationCodeOperationCompleted(ByVal arg As Object)
            ' CheckForDeviceActivationCodeCompletedEvent is the event's hidden backing field. With
            ' no subscribers, the outcome of the call is dropped.
            If (Not (Me.CheckForDeviceActivationCodeCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync hands to the callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckForDeviceActivationCodeCompleted(Me, New CheckForDeviceActivationCodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEncryptedMD5Password", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description  _
                    .SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEncryptedMD5Password(ByVal UserPassword As String, ByRef strError As String) As String
            ' Same layout as CheckForDeviceActivationCode: index 0 is the return value and index 1
            ' is the new strError.
            Dim results() As Object = Me.Invoke("GetEncryptedMD5Password", New Object() {UserPassword, strError})
            strError = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEncryptedMD5PasswordAsync(ByVal UserPassword As String, ByVal strError As String)
            Me.GetEncryptedMD5PasswordAsync(UserPassword, strError, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEncryptedMD5PasswordAsync(ByVal UserPassword As String, ByVal strError As String, ByVal userState As Object)
            If (Me.GetEncryptedMD5PasswordOperationCompleted Is Nothing) Then
                Me.GetEncryptedMD5PasswordOperationCompleted = AddressOf Me.OnGetEncryptedMD5PasswordOperationCompleted
            End If
            ' strError is sent ByVal, so any error text the service returns is available only
            ' through the event args' strError property.
            Me.InvokeAsync("GetEncryptedMD5Password", New Object() {UserPassword, strError}, Me.GetEncryptedMD5PasswordOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEncryptedMD5PasswordOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.GetEncryptedMD5PasswordCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEncryptedMD5PasswordCompleted(Me, New GetEncryptedMD5PasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call that was started with the same userState. Its completion
            ' event then reports Cancelled as True.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CheckForDeviceActivationCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the returned string and index 1 holds ActivationCode, in the order Invoke
        ''' produced them.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws the call's exception, or InvalidOperationException if the call was
                ' cancelled, before the results are read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property ActivationCode() As String
            Get
                ' Throws in the same way as Result before reading index 1.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3761.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEncryptedMD5PasswordCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the returned string and index 1 holds strError.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws the stored error, or throws on cancellation, before the results are read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property strError() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reads the error text the service returned, not the exception of the call itself.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
End Namespace

Namespace torraNiaWebLicense
    
    ''' <summary>
    ''' Works like DeviceActivationCodeWebService, but with the single CheckLicense operation and
    ''' its own settings entry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first CheckLicenseAsync call and reused afterwards.
        ''' </summary>
        Private CheckLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Follows the same rule as the flag in DeviceActivationCodeWebService.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from settings and is assigned through the shadowing setter.
            Me.Url = My.MySettings.Default.eTimeTrackLite_torraNiaWebLicense_WebService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when moving from an automatic local setup
                ' to a non-local URL.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Marks the credentials as an explicit choice.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckLicenseCompleted As CheckLicenseCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLicense", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description  _
                    .SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CheckLicense(ByVal DsSet As System.Data.DataSet, ByRef ReturnDsSet As System.Data.DataSet)
            ' CheckLicense is a Sub, so the response has no return value and index 0 is the new
            ' ReturnDsSet. The current ReturnDsSet is sent in the request too.
            Dim results() As Object = Me.Invoke("CheckLicense", New Object() {DsSet, ReturnDsSet})
            ReturnDsSet = CType(results(0),System.Data.DataSet)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckLicenseAsync(ByVal DsSet As System.Data.DataSet, ByVal ReturnDsSet As System.Data.DataSet)
            Me.CheckLicenseAsync(DsSet, ReturnDsSet, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckLicenseAsync(ByVal DsSet As System.Data.DataSet, ByVal ReturnDsSet As System.Data.DataSet, ByVal userState As Object)
            If (Me.CheckLicenseOperationCompleted Is Nothing) Then
                Me.CheckLicenseOperationCompleted = AddressOf Me.OnCheckLicenseOperationCompleted
            End If
            ' ReturnDsSet is passed ByVal, so the data set the service returns is available only
            ' through the event args.
            Me.InvokeAsync("CheckLicense", New Object() {DsSet, ReturnDsSet}, Me.CheckLicenseOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckLicenseOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached.
            If (Not (Me.CheckLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckLicenseCompleted(Me, New CheckLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Uses the same localhost and port rule as the device activation client.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CheckLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds a single element, ReturnDsSet, because the operation has no return value.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property ReturnDsSet() As System.Data.DataSet
            Get
                ' Throws the call's exception, or throws on cancellation, before the data set is
                ' read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
End Namespace
