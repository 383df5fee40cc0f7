Option Strict Off
Option Explicit On

Namespace CRS7

    ''' <summary>
    ''' Client proxy of the Club Results Service (SOAP 1.1, document/literal), with the operations CRSIF calls. The
    ''' address comes from the BL setting CRS7_crs7. DataSets travel as schema plus diffgram.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="crs7Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class crs7
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The endpoint comes from the CRS7_crs7 setting. A client that needs a different address
        ''' must set Url after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Url stores the setting's value once. A later change to the setting does not reach a
            ' client that already exists.
            Me.Url = Global.RENDALOR.TALTETO.BL.My.MySettings.Default.CRS7_crs7
        End Sub

        ''' <summary>
        ''' In wrapped literal style, the request element is named after the operation, and each
        ''' argument becomes a child element named after its VB parameter. Renaming a parameter
        ''' therefore changes the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestConnection", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestConnection() As String
            ' Invoke finds this method's SOAP attributes by the name passed, so the string must
            ' match the method name exactly. New Object(-1) {} is a zero-length array, because the
            ' operation takes no arguments. The call blocks until the reply arrives.
            Dim results() As Object = Me.Invoke("TestConnection", New Object(-1) {})
            ' The reply carries one return value, at index 0. CType converts it to the declared
            ' return type.
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoginClub", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoginClub(ByVal LoginName As String, ByVal Passwd As String) As Integer
            ' Invoke maps the array onto the request elements by position, so the order must match
            ' the parameter list.
            Dim results() As Object = Me.Invoke("LoginClub", New Object() {LoginName, Passwd})
            ' Option Strict Off allows this late-bound conversion. If results(0) were Nothing,
            ' CType would give 0 rather than throw.
            Return CType(results(0),Integer)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LoginNameExists", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LoginNameExists(ByVal LoginName As String) As Boolean
            ' The name is the only argument. No password is sent.
            Dim results() As Object = Me.Invoke("LoginNameExists", New Object() {LoginName})
            ' If results(0) were Nothing, the conversion would give False.
            Return CType(results(0),Boolean)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetClubData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClubData(ByVal ClubKey As Integer, ByVal Passwd As String) As System.Data.DataSet
            ' Reads a club's data with its key and password. The DataSet comes back as schema plus
            ' diffgram and is rebuilt on this side.
            Dim results() As Object = Me.Invoke("GetClubData", New Object() {ClubKey, Passwd})
            ' For a reference type, CType is only a cast. A Nothing reply stays Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetExpiryDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExpiryDate(ByVal ClubKey As Integer) As Date
            ' Only the club key is sent, with no password.
            Dim results() As Object = Me.Invoke("GetExpiryDate", New Object() {ClubKey})
            ' If results(0) were Nothing, the conversion would give the default Date value rather
            ' than throw.
            Return CType(results(0),Date)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSeriesSummary", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSeriesSummary(ByVal DSKey As Integer) As System.Data.DataSet
            ' Keyed by DSKey alone. No club key or password travels with this read.
            Dim results() As Object = Me.Invoke("GetSeriesSummary", New Object() {DSKey})
            Return CType(results(0),System.Data.DataSet)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSeriesDetails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSeriesDetails(ByVal DSKey As Integer) As System.Data.DataSet
            ' Same arguments as GetSeriesSummary, but a different operation name on the service.
            Dim results() As Object = Me.Invoke("GetSeriesDetails", New Object() {DSKey})
            Return CType(results(0),System.Data.DataSet)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSeriesResultsDataSet", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSeriesResultsDataSet(ByVal DSKey As Integer, ByVal SeriesKey As Integer) As RENDALORResults
            ' The method's declared return type decides how the reply is deserialized. The result
            ' is therefore read straight into RENDALORResults, not a plain DataSet.
            Dim results() As Object = Me.Invoke("GetSeriesResultsDataSet", New Object() {DSKey, SeriesKey})
            ' A cast only, since the reply was already built as RENDALORResults.
            Return CType(results(0),RENDALORResults)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteSeries", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSeries(ByVal ClubKey As Integer, ByVal Passwd As String, ByVal DSKey As Integer, ByVal SeriesKey As Integer) As String
            ' Every changing operation sends ClubKey and Passwd with its keys. The string returned
            ' is the service's own reply text.
            Dim results() As Object = Me.Invoke("DeleteSeries", New Object() {ClubKey, Passwd, DSKey, SeriesKey})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateClasses", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateClasses(ByVal ClubKey As Integer, ByVal Passwd As String, ByVal DSKey As Integer, ByVal ds As System.Data.DataSet) As String
            ' The DataSet is serialized into the request when Invoke runs. Edits made to ds after
            ' the call do not travel.
            Dim results() As Object = Me.Invoke("UpdateClasses", New Object() {ClubKey, Passwd, DSKey, ds})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSeries", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSeries(ByVal ClubKey As Integer, ByVal Passwd As String, ByVal DSKey As Integer, ByVal SeriesKey As Integer, ByVal ds As System.Data.DataSet) As String
            ' SeriesKey picks the series within DSKey, and ds carries its data in the same
            ' serialized form.
            Dim results() As Object = Me.Invoke("UpdateSeries", New Object() {ClubKey, Passwd, DSKey, SeriesKey, ds})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IncrementEmailCount", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IncrementEmailCount(ByVal ClubKey As Integer, ByVal Passwd As String, ByVal DSKey As Integer, ByVal NumberOfEmailsSent As Integer) As String
            ' NumberOfEmailsSent is sent as given. Any limits on it rest with the service.
            Dim results() As Object = Me.Invoke("IncrementEmailCount", New Object() {ClubKey, Passwd, DSKey, NumberOfEmailsSent})
            Return CType(results(0),String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/NoteUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NoteUpdate(ByVal ClubKey As Integer, ByVal Passwd As String, ByVal DSKey As Integer, ByVal FENNEZOVersion As String) As String
            ' The version string goes as a plain string element, after the same club, password and
            ' DSKey arguments as the other update calls.
            Dim results() As Object = Me.Invoke("NoteUpdate", New Object() {ClubKey, Passwd, DSKey, FENNEZOVersion})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
