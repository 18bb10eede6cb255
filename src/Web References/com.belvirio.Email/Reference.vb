Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.belvirio.Email

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="EmailServiceSoap", [Namespace]:="http://tempuri.org/")> _
    Partial Public Class EmailService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        '''<remarks/>
        Public Sub New()
            MyBase.New()
            ' The endpoint comes from the application settings. Moving the email service to
            ' another address needs only a settings change, not a change to this class.
            Me.Url = Global.SystemFibonacci.My.MySettings.Default.System_Fibonacci_com_belvirio_www_EmailService
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendEmail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SendEmail(ByVal anEmail As EmailInfo) As Boolean
            ' Invoke sends the wrapped SOAP request and blocks until the reply comes. A fault or
            ' network failure is thrown to the caller: BeginTransmission catches it, reports it,
            ' and closes the form either way.
            Dim results() As Object = Me.Invoke("SendEmail", New Object() {anEmail})
            ' The first reply element is SendEmail's Boolean result, which BeginTransmission does
            ' not read.
            Return CType(results(0), Boolean)
        End Function
    End Class

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")> _
    Partial Public Class EmailInfo
        ''' <summary>
        ''' XmlSerializer writes these public fields as elements in declaration order, so reordering
        ''' them changes the request body. A field left Nothing is omitted from it.
        ''' </summary>
        Public Subject As String
        Public Sender As String
        Public ReplyTo As String
        Public Recipient As String
        Public Body As String
    End Class
End Namespace
