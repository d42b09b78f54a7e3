' Calls a remote SOAP license-check operation that sends one DataSet and returns another. The call
' can be made synchronously or through an event-based asynchronous pattern. WebService reads its
' endpoint URL from application settings when constructed, and tracks whether default credentials
' were chosen by the caller or turned on automatically for a localhost endpoint. The asynchronous
' path hands a cached callback to InvokeAsync, which wraps the framework's completion arguments in
' CheckLicenseCompletedEventArgs and raises CheckLicenseCompleted. Callers read the returned
' DataSet from that event argument, which throws if the call failed or was cancelled.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torraNiaWebLicense

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private CheckLicenseOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while default credentials were switched on automatically for a localhost URL.
        ''' The Url setter uses it to undo that automatic choice while leaving a caller's own choice
        ''' alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            Me.Url = Global.eVisitorTrack.My.MySettings.Default.eVisitorTrack_torraNiaWebLicense_WebService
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
                ' Any assignment, even of False, counts as explicit, so later Url changes no
                ' longer alter credentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event CheckLicenseCompleted As CheckLicenseCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLicense", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CheckLicense(ByVal DsSet As System.Data.DataSet, ByRef ReturnDsSet As System.Data.DataSet)
            ' ReturnDsSet is sent as well because it is ByRef. The first result element is the
            ' response that replaces it.
            Dim results() As Object = Me.Invoke("CheckLicense", New Object() {DsSet, ReturnDsSet})
            ReturnDsSet = CType(results(0),System.Data.DataSet)
        End Sub

        Public Overloads Sub CheckLicenseAsync(ByVal DsSet As System.Data.DataSet, ByVal ReturnDsSet As System.Data.DataSet)
            Me.CheckLicenseAsync(DsSet, ReturnDsSet, Nothing)
        End Sub

        Public Overloads Sub CheckLicenseAsync(ByVal DsSet As System.Data.DataSet, ByVal ReturnDsSet As System.Data.DataSet, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and reused for later
            ' ones.
            If (Me.CheckLicenseOperationCompleted Is Nothing) Then
                Me.CheckLicenseOperationCompleted = AddressOf Me.OnCheckLicenseOperationCompleted
            End If
            Me.InvokeAsync("CheckLicense", New Object() {DsSet, ReturnDsSet}, Me.CheckLicenseOperationCompleted, userState)
        End Sub

        Private Sub OnCheckLicenseOperationCompleted(ByVal arg As Object)
            ' With no subscribers, the completion is dropped and its results are discarded.
            If (Not (Me.CheckLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckLicenseCompleted(Me, New CheckLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A non-empty string that is not an absolute URI makes the Uri constructor throw here.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CheckLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the raw response array from the invoke; element 0 is the returned DataSet.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property ReturnDsSet() As System.Data.DataSet
            Get
                ' Throws instead of returning data when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Subscribers to CheckLicenseCompleted must match this signature; the sender is the WebService
    ''' instance that made the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub CheckLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLicenseCompletedEventArgs)
End Namespace
