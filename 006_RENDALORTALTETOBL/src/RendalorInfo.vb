Option Strict Off
Option Explicit On

Namespace RENDALORInfoWebService

    ''' <summary>
    ''' Client proxy of the info service (SOAP 1.1, document/literal), with the operations RENDALORInfoIF calls: the
    ''' latest version and download address of a program, the RYA PY login and the standard boat types. The address
    ''' comes from the BL setting RendalorInfo. A program is sent by its Enum_RENDALORPrograms name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RendalorInfoSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class RendalorInfo
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The address comes from the RendalorInfo setting at construction, as with the e-mail
        ''' proxy. Setting Url afterwards overrides it for this instance only.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.RENDALOR.TALTETO.BL.My.MySettings.Default.RendalorInfo
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DownloadURL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DownloadURL(ByVal program As Global.RENDALOR.TALTETO.BL.RENDALORInfoIF.Enum_RENDALORPrograms) As String
            ' The call is synchronous and blocks the calling thread until the service answers.
            ' Faults and network errors come back as exceptions.
            Dim results() As Object = Me.Invoke("DownloadURL", New Object() {program})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetRYAPYLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRYAPYLogin(ByVal ServiceKey As String) As String
            ' ServiceKey is passed through unchanged. Whatever string the service sends back is
            ' returned without being checked or parsed here.
            Dim results() As Object = Me.Invoke("GetRYAPYLogin", New Object() {ServiceKey})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MajorVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MajorVersion(ByVal program As Global.RENDALOR.TALTETO.BL.RENDALORInfoIF.Enum_RENDALORPrograms) As Integer
            ' MajorVersion and MinorVersion are separate round trips. A caller that needs both
            ' parts makes two calls, and each answer reflects the service at the moment of its own
            ' call.
            Dim results() As Object = Me.Invoke("MajorVersion", New Object() {program})
            ' The reply element is read back as an integer, and CType unboxes it to Integer.
            Return CType(results(0),Integer)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MinorVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MinorVersion(ByVal program As Global.RENDALOR.TALTETO.BL.RENDALORInfoIF.Enum_RENDALORPrograms) As Integer
            Dim results() As Object = Me.Invoke("MinorVersion", New Object() {program})
            Return CType(results(0),Integer)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DateOfStandardBoatTypeFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DateOfStandardBoatTypeFile() As Date
            ' New Object(-1) {} is a zero-length array, since its upper bound is -1. This is how
            ' an operation with no parameters is invoked.
            Dim results() As Object = Me.Invoke("DateOfStandardBoatTypeFile", New Object(-1) {})
            ' The date arrives as the service serialized it, and CType unboxes it to Date with no
            ' time-zone handling here.
            Return CType(results(0),Date)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/StandardBoatTypes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StandardBoatTypes() As String
            ' The whole boat-types content comes back as one string in a single reply. Nothing is
            ' parsed or stored here, so the caller decides what to do with it.
            Dim results() As Object = Me.Invoke("StandardBoatTypes", New Object(-1) {})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
