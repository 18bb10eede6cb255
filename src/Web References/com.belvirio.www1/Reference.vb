Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.belvirio.www1

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="FBSoap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class FB
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        '''<remarks/>
        Public Sub New()
            MyBase.New()
            ' The endpoint is read from the application settings rather than fixed in this class.
            Me.Url = Global.SystemFibonacci.My.MySettings.Default.System_Fibonacci_com_belvirio_www1_FB
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UsageLeft", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function UsageLeft(ByVal PID As String) As Integer
            ' This blocking SOAP call passes only the PID. Any fault or network error reaches
            ' RefreshUsage, which then records zero days and keeps the exception message as the
            ' server answer.
            Dim results() As Object = Me.Invoke("UsageLeft", New Object() {PID})
            ' The reply's first element is the day count. RefreshUsage treats zero or less as
            ' expired.
            Return CType(results(0), Integer)
        End Function
    End Class
End Namespace
