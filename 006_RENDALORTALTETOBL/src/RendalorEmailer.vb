Option Strict Off
Option Explicit On

Namespace RENDALORWebsiteEmailer

    ''' <summary>
    ''' Client proxy of the e-mail service (SOAP 1.1, document/literal), with the operations RENDALORWebsiteEmailerIF
    ''' calls. The reply is "OK" when the mail was taken, else the reason it was not. The address comes from the BL
    ''' setting RendalorEmailer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RendalorEmailerSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class RendalorEmailer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each new proxy takes its address from the RendalorEmailer setting when it is built.
        ''' Setting Url later changes it for that instance only.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.RENDALOR.TALTETO.BL.My.MySettings.Default.RendalorEmailer
        End Sub

        ''' <summary>
        ''' The SOAP action and namespaces must match the service's contract. With the Wrapped
        ''' style, the six arguments travel as child elements of a single SendEmail element, in the
        ''' order of the array below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendEmail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEmail(ByVal ServiceKey As String, ByVal ToAddress As String, ByVal FromAddress As String, ByVal Subject As String, ByVal Body As String, ByVal IsHtml As Boolean) As String
            ' Invoke sends the request and blocks until the reply arrives. A SOAP fault or a
            ' network failure surfaces as an exception, not as a reply string, so callers must
            ' handle both.
            Dim results() As Object = Me.Invoke("SendEmail", New Object() {ServiceKey, ToAddress, FromAddress, Subject, Body, IsHtml})
            ' results(0) holds the operation's single return value. Under Option Strict Off, CType
            ' turns the boxed reply into a String.
            Return CType(results(0),String)
        End Function

        ''' <summary>
        ''' SendEmails differs from SendEmail only in taking an array of recipients. One call
        ''' therefore returns one reply string for the whole batch.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendEmails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendEmails(ByVal ServiceKey As String, ByVal ToAddresses() As String, ByVal FromAddress As String, ByVal Subject As String, ByVal Body As String, ByVal IsHtml As Boolean) As String
            Dim results() As Object = Me.Invoke("SendEmails", New Object() {ServiceKey, ToAddresses, FromAddress, Subject, Body, IsHtml})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
