' Wraps a remote SOAP service in a client object that offers login, door controller lookup, punch
' log submission, device status logs, device connectivity reporting and mail settings retrieval.
' Each operation has a blocking method that calls Invoke and unpacks the returned object array.
' Each also has a pair of Async overloads that call InvokeAsync with a callback delegate created
' on first use. When the call finishes, that callback wraps the InvokeCompletedEventArgs in a
' typed EventArgs class and raises the matching Completed event. The constructor reads the
' endpoint from settings, and the Url and UseDefaultCredentials properties share a flag that
' decides whether default credentials are switched off when the endpoint moves away from a local
' address.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace eTimeTrackWeb

    ''' <summary>
    ''' Binds to the SOAP binding named WebServiceSoap and takes HTTP transport, XML serialization
    ''' and asynchronous call tracking from SoapHttpClientProtocol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Stays Nothing until the first UserLoginAsync call assigns it, and is then reused for
        ''' every later call so no new delegate is built each time; the other OperationCompleted
        ''' fields below follow the same rule for their own operations.
        ''' </summary>
        Private UserLoginOperationCompleted As System.Threading.SendOrPostCallback

        Private GetDoorControllerDetailsOperationCompleted As System.Threading.SendOrPostCallback

        Private AppenedLogsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetDeviceStatusLogsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' AddDeviceConnectivityStatus has no return value, so the callback stored here raises its
        ''' event with the plain AsyncCompletedEventArgs rather than a typed subclass.
        ''' </summary>
        Private AddDeviceConnectivityStatusOperationCompleted As System.Threading.SendOrPostCallback

        Private GetMailDetailsOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the constructor found a
        ''' non-local endpoint; while it is False the Url setter may clear default credentials when
        ''' the endpoint leaves localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Goes through the shadowing Url setter below, so its local-to-remote check runs
            ' against the base URL as it stands before this assignment.
            Me.Url = My.MySettings.Default.alraFen_eTimeTrackWeb_WebService
            ' A localhost endpoint on port 1024 or above gets default credentials switched on and
            ' is marked as automatic; any other endpoint is marked explicit, which stops the Url
            ' setter from ever changing credentials later.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the assignment above, because the UseDefaultCredentials setter
                ' sets this flag to True; resetting it here records the value as automatic so a
                ' later switch to a remote URL can undo it.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can also adjust credentials; code
        ''' that holds the object as the base type calls the base property and skips this check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are cleared only when all three hold: the current URL is local,
                ' credentials were never set explicitly, and the new URL is not local. Example:
                ' moving from host localhost port 8080 to a remote host clears them; moving from
                ' localhost port 8080 to localhost port 9090 leaves them. The check has to run
                ' before the base URL is replaced.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase rather than Me so the explicit flag stays False and the
                    ' setting is still treated as automatic.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment from outside, even of the current value, marks the choice as explicit,
        ''' after which the Url setter no longer alters it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised when a UserLoginAsync call completes; each Completed event below pairs in the
        ''' same way with its Async method and carries that operation's own EventArgs type.
        ''' </summary>
        Public Event UserLoginCompleted As UserLoginCompletedEventHandler

        Public Event GetDoorControllerDetailsCompleted As GetDoorControllerDetailsCompletedEventHandler

        Public Event AppenedLogsCompleted As AppenedLogsCompletedEventHandler

        Public Event GetDeviceStatusLogsCompleted As GetDeviceStatusLogsCompletedEventHandler

        Public Event AddDeviceConnectivityStatusCompleted As AddDeviceConnectivityStatusCompletedEventHandler

        Public Event GetMailDetailsCompleted As GetMailDetailsCompletedEventHandler

        ''' <summary>
        ''' Document/literal wrapped style: the two arguments become child elements of a UserLogin
        ''' request element, and the response is unwrapped the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UserLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UserLogin(ByVal LoginName As String, ByVal Password As String) As Integer
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error; index 0 of the returned array holds the method's return value.
            Dim results() As Object = Me.Invoke("UserLogin", New Object() {LoginName, Password})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub UserLoginAsync(ByVal LoginName As String, ByVal Password As String)
            Me.UserLoginAsync(LoginName, Password, Nothing)
        End Sub

        Public Overloads Sub UserLoginAsync(ByVal LoginName As String, ByVal Password As String, ByVal userState As Object)
            If (Me.UserLoginOperationCompleted Is Nothing) Then
                Me.UserLoginOperationCompleted = AddressOf Me.OnUserLoginOperationCompleted
            End If
            ' Returns at once; the callback runs when the response arrives, posted through the
            ' synchronization context captured at the time of the call, so a UI caller receives
            ' the event on its own thread.
            Me.InvokeAsync("UserLogin", New Object() {LoginName, Password}, Me.UserLoginOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Turns the untyped callback argument into the typed event; when no handler is attached
        ''' nothing is raised, so the outcome of the call, including any error, is not seen by
        ''' anyone.
        ''' </summary>
        Private Sub OnUserLoginOperationCompleted(ByVal arg As Object)
            ' UserLoginCompletedEvent is the delegate field Visual Basic creates behind the
            ' UserLoginCompleted event; testing it avoids building EventArgs that no handler would
            ' read.
            If (Not (Me.UserLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole results array is handed over and read lazily by the EventArgs, so an
                ' error in invokeArgs.Error surfaces only when the handler reads Result.
                RaiseEvent UserLoginCompleted(Me, New UserLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The four ByRef parameters are in-out: their current values are sent with the request and
        ''' replaced by the values in the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDoorControllerDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDoorControllerDetails(ByVal UserName As String, ByVal Password As String, ByVal CompanyId As Integer, ByVal DoorControllerName As String, ByRef ConnectionType As String, ByRef DeviceNo As String, ByRef BaudRate As String, ByRef IPAddress As String) As Integer
            Dim results() As Object = Me.Invoke("GetDoorControllerDetails", New Object() {UserName, Password, CompanyId, DoorControllerName, ConnectionType, DeviceNo, BaudRate, IPAddress})
            ' Response layout is results(0) for the return value and results(1) to results(4) for
            ' the ByRef values in parameter order; assigning them after Invoke is what makes them
            ' outputs.
            ConnectionType = CType(results(1),String)
            DeviceNo = CType(results(2),String)
            BaudRate = CType(results(3),String)
            IPAddress = CType(results(4),String)
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' Async overloads take the ByRef values ByVal because nothing can be written back after
        ''' the method returns; the returned values are read from
        ''' GetDoorControllerDetailsCompletedEventArgs instead.
        ''' </summary>
        Public Overloads Sub GetDoorControllerDetailsAsync(ByVal UserName As String, ByVal Password As String, ByVal CompanyId As Integer, ByVal DoorControllerName As String, ByVal ConnectionType As String, ByVal DeviceNo As String, ByVal BaudRate As String, ByVal IPAddress As String)
            Me.GetDoorControllerDetailsAsync(UserName, Password, CompanyId, DoorControllerName, ConnectionType, DeviceNo, BaudRate, IPAddress, Nothing)
        End Sub

        Public Overloads Sub GetDoorControllerDetailsAsync(ByVal UserName As String, ByVal Password As String, ByVal CompanyId As Integer, ByVal DoorControllerName As String, ByVal ConnectionType As String, ByVal DeviceNo As String, ByVal BaudRate As String, ByVal IPAddress As String, ByVal userState As Object)
            If (Me.GetDoorControllerDetailsOperationCompleted Is Nothing) Then
                Me.GetDoorControllerDetailsOperationCompleted = AddressOf Me.OnGetDoorControllerDetailsOperationCompleted
            End If
            Me.InvokeAsync("GetDoorControllerDetails", New Object() {UserName, Password, CompanyId, DoorControllerName, ConnectionType, DeviceNo, BaudRate, IPAddress}, Me.GetDoorControllerDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetDoorControllerDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDoorControllerDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDoorControllerDetailsCompleted(Me, New GetDoorControllerDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Sends one punch record together with login details; the server returns an integer and
        ''' fills employee code, name and department, which are unpacked from results(1) to
        ''' results(3).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AppenedLogs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function AppenedLogs(ByVal LoginName As String, ByVal Password As String, ByVal EmpCodeInDevice As String, ByVal LogDate As String, ByVal PunchDirection As String, ByVal WorkCode As String, ByVal DeviceName As String, ByRef EmployeeCode As String, ByRef EmployeeName As String, ByRef Department As String) As Integer
            ' EmployeeCode, EmployeeName and Department are sent as input as well, so whatever the
            ' caller holds in them travels with the request.
            Dim results() As Object = Me.Invoke("AppenedLogs", New Object() {LoginName, Password, EmpCodeInDevice, LogDate, PunchDirection, WorkCode, DeviceName, EmployeeCode, EmployeeName, Department})
            EmployeeCode = CType(results(1),String)
            EmployeeName = CType(results(2),String)
            Department = CType(results(3),String)
            Return CType(results(0),Integer)
        End Function

        ''' <summary>
        ''' As with the other async methods, the output values are taken ByVal here and read later
        ''' from AppenedLogsCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub AppenedLogsAsync(ByVal LoginName As String, ByVal Password As String, ByVal EmpCodeInDevice As String, ByVal LogDate As String, ByVal PunchDirection As String, ByVal WorkCode As String, ByVal DeviceName As String, ByVal EmployeeCode As String, ByVal EmployeeName As String, ByVal Department As String)
            Me.AppenedLogsAsync(LoginName, Password, EmpCodeInDevice, LogDate, PunchDirection, WorkCode, DeviceName, EmployeeCode, EmployeeName, Department, Nothing)
        End Sub

        Public Overloads Sub AppenedLogsAsync(ByVal LoginName As String, ByVal Password As String, ByVal EmpCodeInDevice As String, ByVal LogDate As String, ByVal PunchDirection As String, ByVal WorkCode As String, ByVal DeviceName As String, ByVal EmployeeCode As String, ByVal EmployeeName As String, ByVal Department As String, ByVal userState As Object)
            If (Me.AppenedLogsOperationCompleted Is Nothing) Then
                Me.AppenedLogsOperationCompleted = AddressOf Me.OnAppenedLogsOperationCompleted
            End If
            Me.InvokeAsync("AppenedLogs", New Object() {LoginName, Password, EmpCodeInDevice, LogDate, PunchDirection, WorkCode, DeviceName, EmployeeCode, EmployeeName, Department}, Me.AppenedLogsOperationCompleted, userState)
        End Sub

        Private Sub OnAppenedLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.AppenedLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AppenedLogsCompleted(Me, New AppenedLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The filter string is passed through unchanged and not checked here; the response is
        ''' deserialized into a DataTable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDeviceStatusLogs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetDeviceStatusLogs(ByVal FilterExpression As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("GetDeviceStatusLogs", New Object() {FilterExpression})
            ' A Nothing result passes through as Nothing, while a value of another type makes
            ' CType throw InvalidCastException.
            Return CType(results(0),System.Data.DataTable)
        End Function

        Public Overloads Sub GetDeviceStatusLogsAsync(ByVal FilterExpression As String)
            Me.GetDeviceStatusLogsAsync(FilterExpression, Nothing)
        End Sub

        Public Overloads Sub GetDeviceStatusLogsAsync(ByVal FilterExpression As String, ByVal userState As Object)
            If (Me.GetDeviceStatusLogsOperationCompleted Is Nothing) Then
                Me.GetDeviceStatusLogsOperationCompleted = AddressOf Me.OnGetDeviceStatusLogsOperationCompleted
            End If
            Me.InvokeAsync("GetDeviceStatusLogs", New Object() {FilterExpression}, Me.GetDeviceStatusLogsOperationCompleted, userState)
        End Sub

        Private Sub OnGetDeviceStatusLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDeviceStatusLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDeviceStatusLogsCompleted(Me, New GetDeviceStatusLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns no value, but Invoke still waits for the response, so a fault from the server is
        ''' thrown here to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddDeviceConnectivityStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub AddDeviceConnectivityStatus(ByVal DeviceSName As String, ByVal DeviceStatus As String)
            Me.Invoke("AddDeviceConnectivityStatus", New Object() {DeviceSName, DeviceStatus})
        End Sub

        Public Overloads Sub AddDeviceConnectivityStatusAsync(ByVal DeviceSName As String, ByVal DeviceStatus As String)
            Me.AddDeviceConnectivityStatusAsync(DeviceSName, DeviceStatus, Nothing)
        End Sub

        Public Overloads Sub AddDeviceConnectivityStatusAsync(ByVal DeviceSName As String, ByVal DeviceStatus As String, ByVal userState As Object)
            If (Me.AddDeviceConnectivityStatusOperationCompleted Is Nothing) Then
                Me.AddDeviceConnectivityStatusOperationCompleted = AddressOf Me.OnAddDeviceConnectivityStatusOperationCompleted
            End If
            Me.InvokeAsync("AddDeviceConnectivityStatus", New Object() {DeviceSName, DeviceStatus}, Me.AddDeviceConnectivityStatusOperationCompleted, userState)
        End Sub

        Private Sub OnAddDeviceConnectivityStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddDeviceConnectivityStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to expose, only the error, cancellation flag and user state are
                ' passed on.
                RaiseEvent AddDeviceConnectivityStatusCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Every parameter is ByRef and there is no return value, so results(0) to results(5) map
        ''' straight onto the parameters, unlike the methods above where index 0 is the return
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMailDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Sub GetMailDetails(ByRef email As String, ByRef EnableSSL As Boolean, ByRef Port As Integer, ByRef SMTPHost As String, ByRef SMTPPassword As String, ByRef SMTPUserName As String)
            ' The current values of all six parameters are sent as input with the request.
            Dim results() As Object = Me.Invoke("GetMailDetails", New Object() {email, EnableSSL, Port, SMTPHost, SMTPPassword, SMTPUserName})
            email = CType(results(0),String)
            ' If a slot holds Nothing, CType gives False for EnableSSL and 0 for Port rather than
            ' throwing.
            EnableSSL = CType(results(1),Boolean)
            Port = CType(results(2),Integer)
            SMTPHost = CType(results(3),String)
            SMTPPassword = CType(results(4),String)
            SMTPUserName = CType(results(5),String)
        End Sub

        ''' <summary>
        ''' Takes the six values ByVal; the returned mail settings are read from
        ''' GetMailDetailsCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub GetMailDetailsAsync(ByVal email As String, ByVal EnableSSL As Boolean, ByVal Port As Integer, ByVal SMTPHost As String, ByVal SMTPPassword As String, ByVal SMTPUserName As String)
            Me.GetMailDetailsAsync(email, EnableSSL, Port, SMTPHost, SMTPPassword, SMTPUserName, Nothing)
        End Sub

        Public Overloads Sub GetMailDetailsAsync(ByVal email As String, ByVal EnableSSL As Boolean, ByVal Port As Integer, ByVal SMTPHost As String, ByVal SMTPPassword As String, ByVal SMTPUserName As String, ByVal userState As Object)
            If (Me.GetMailDetailsOperationCompleted Is Nothing) Then
                Me.GetMailDetailsOperationCompleted = AddressOf Me.OnGetMailDetailsOperationCompleted
            End If
            Me.InvokeAsync("GetMailDetails", New Object() {email, EnableSSL, Port, SMTPHost, SMTPPassword, SMTPUserName}, Me.GetMailDetailsOperationCompleted, userState)
        End Sub

        Private Sub OnGetMailDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMailDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMailDetailsCompleted(Me, New GetMailDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Exposes the base class's protected CancelAsync on this type; it cancels the pending call
        ''' started with the same userState object, whose Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null or empty argument gives False without building a Uri.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, and that
            ' exception reaches the caller of the constructor or of the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Keeps the raw results array from an asynchronous UserLogin call and exposes its return value
    ''' through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UserLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion callback, builds
        ''' these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                ' Throws if the call failed or was cancelled, wrapping a stored error in
                ' TargetInvocationException or raising InvalidOperationException on cancel, so the
                ' handler never reads a value from a failed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Property indexes mirror the blocking GetDoorControllerDetails call: 0 is the return value, 1
    ''' to 4 are the values that method returns through ByRef parameters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetDoorControllerDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property

        ''' <summary>
        ''' Each property repeats the error check, so reading any one of them after a failed call
        ''' throws.
        ''' </summary>
        Public ReadOnly Property ConnectionType() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property

        Public ReadOnly Property DeviceNo() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property

        Public ReadOnly Property BaudRate() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),String)
            End Get
        End Property

        Public ReadOnly Property IPAddress() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Indexes match the blocking AppenedLogs call: 0 is the integer result, 1 to 3 are employee
    ''' code, name and department.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class AppenedLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property

        Public ReadOnly Property EmployeeCode() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property

        Public ReadOnly Property EmployeeName() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),String)
            End Get
        End Property

        Public ReadOnly Property Department() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Result is the DataTable from an asynchronous GetDeviceStatusLogs call, subject to the same
    ''' error check as the other EventArgs classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetDeviceStatusLogsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Indexes 0 to 5 follow the parameter order of GetMailDetails because that operation has no
    ''' return value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetMailDetailsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Lower-case name kept to match the parameter and response element it reads.
        ''' </summary>
        Public ReadOnly Property email() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property

        Public ReadOnly Property EnableSSL() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Boolean)
            End Get
        End Property

        Public ReadOnly Property Port() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(2),Integer)
            End Get
        End Property

        Public ReadOnly Property SMTPHost() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(3),String)
            End Get
        End Property

        Public ReadOnly Property SMTPPassword() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(4),String)
            End Get
        End Property

        Public ReadOnly Property SMTPUserName() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(5),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for UserLoginCompleted; each delegate below pairs one Completed event with
    ''' its typed EventArgs and receives the proxy as sender.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub UserLoginCompletedEventHandler(ByVal sender As Object, ByVal e As UserLoginCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub GetDoorControllerDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDoorControllerDetailsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub AppenedLogsCompletedEventHandler(ByVal sender As Object, ByVal e As AppenedLogsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub GetDeviceStatusLogsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDeviceStatusLogsCompletedEventArgs)

    ''' <summary>
    ''' Uses the base AsyncCompletedEventArgs because AddDeviceConnectivityStatus has no result to
    ''' carry.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub AddDeviceConnectivityStatusCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub GetMailDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMailDetailsCompletedEventArgs)
End Namespace
