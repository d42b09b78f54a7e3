' Acts as a SOAP client proxy for a license web service that exposes one operation, CheckLicense,
' callable synchronously or through an event-based asynchronous pattern. The constructor reads the
' endpoint URL from application settings. The Url and UseDefaultCredentials properties work
' together to track whether credentials were chosen by the caller or switched on automatically for
' a localhost endpoint. Async calls go through InvokeAsync with a cached callback, which wraps the
' raw results in CheckLicenseCompletedEventArgs and raises CheckLicenseCompleted.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torraNiaWebLicense
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first async call and reused for every later one.
        ''' </summary>
        Private CheckLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True when the caller set UseDefaultCredentials; false when the constructor turned it on
        ''' only because the URL is local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = Global.alraFen.My.MySettings.Default.alraFen_torraNiaWebLicense_WebService
            ' A local development URL turns default credentials on but marks them as automatic, so
            ' a later Url change can undo this.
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
                ' Undoes only the automatic setting, and only when moving from a local URL to a
                ' non-local one. For example, localhost:8080 changed to a remote host turns
                ' credentials off, while a caller's explicit True is kept.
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
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, counts as explicit and stops the Url
                ' setter from resetting it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CheckLicenseCompleted As CheckLicenseCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLicense", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CheckLicense(ByVal DsSet As DataSet, ByRef ReturnDsSet As DataSet)
            ' ReturnDsSet is sent with the request, and on return the ByRef argument is replaced
            ' by the first element of the response.
            Dim results() As Object = Me.Invoke("CheckLicense", New Object() {DsSet, ReturnDsSet})
            ReturnDsSet = CType(results(0),DataSet)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckLicenseAsync(ByVal DsSet As DataSet, ByVal ReturnDsSet As DataSet)
            Me.CheckLicenseAsync(DsSet, ReturnDsSet, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckLicenseAsync(ByVal DsSet As DataSet, ByVal ReturnDsSet As DataSet, ByVal userState As Object)
            ' Lazy setup of the shared completion callback.
            If (Me.CheckLicenseOperationCompleted Is Nothing) Then
                Me.CheckLicenseOperationCompleted = AddressOf Me.OnCheckLicenseOperationCompleted
            End If
            Me.InvokeAsync("CheckLicense", New Object() {DsSet, ReturnDsSet}, Me.CheckLicenseOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckLicenseOperationCompleted(ByVal arg As Object)
            ' With no handlers attached, the completed result is discarded.
            If (Not (Me.CheckLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckLicenseCompleted(Me, New CheckLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Returns False for Nothing before the Uri constructor is reached; a relative URL
            ' string would make that constructor throw.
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the raw result array so it is read only when ReturnDsSet is requested.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property ReturnDsSet() As DataSet
            Get
                ' Throws the stored error, or signals cancellation, before indexing results, which
                ' may be missing in those cases.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),DataSet)
            End Get
        End Property
    End Class
End Namespace
