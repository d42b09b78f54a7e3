Namespace DeviceActivationReference
    ''' <summary>
    ''' Client of the device-activation web service, as the forms' designers place it. The
    ''' programs' settings point its Url at this machine (stub server, which refuses).
    ''' </summary>
    <System.ComponentModel.DesignerCategory("code"),
     System.Web.Services.WebServiceBinding(Name:="DeviceActivationCodeWebServiceSoap", [Namespace]:="http://tempuri.org/")>
    Public Class DeviceActivationCodeWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            Me.Url = "http://127.0.0.1:8731/DeviceActivationCodeWebService.asmx"
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethod("http://tempuri.org/CheckForDeviceActivationCode", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function CheckForDeviceActivationCode(ByVal dtSource As System.Data.DataTable, ByRef ActivationCode As String) As String
            Dim results() As Object = Me.Invoke("CheckForDeviceActivationCode", New Object() {dtSource, ActivationCode})
            ActivationCode = CType(results(1), String)
            Return CType(results(0), String)
        End Function
    End Class
End Namespace
