' Declares the handler signature for CheckLicense completion events, receiving the sender and a
' CheckLicenseCompletedEventArgs.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace torraNiaWebLicense

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub CheckLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLicenseCompletedEventArgs)
End Namespace
