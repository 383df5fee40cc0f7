Imports System.Security.Authentication
Imports System.Net
Imports System.Net.Security
Imports System.Text

Public Class RYAPYdatabaseIF
    Implements IDisposable

    Private ReadOnly ClubName As String
    Private ReadOnly RYA_ClubID As String
    Private ReadOnly RYA_ClubPassword As String
    Private Const _Tls12 As SslProtocols = SslProtocols.Tls12
    Private Const Tls12 As SecurityProtocolType = SecurityProtocolType.Tls12

    Public Sub New(ByVal thisClubName As String, ByVal thisRYA_ClubID As String, ByVal thisRYA_ClubPassword As String)
        Me.RYA_ClubID = thisRYA_ClubID
        Me.RYA_ClubPassword = thisRYA_ClubPassword
        Me.ClubName = thisClubName
        ServicePointManager.SecurityProtocol = Tls12
    End Sub
#Region " Upload of data to web sites (but not yet to the database or back again) "
    Private Shared Sub UploadToSOAPsite(ByVal XmlString As String, ByVal FileName As String)
        ' We will grab the HTTP response into a byte array
        ' We use a WebClient object to do the uploading, and to grab the resonse
        Using SoapClient As Net.WebClient = New Net.WebClient()

            ' Create and fill in a ValueCollection with the parameters we will pass
            Dim parameters As New System.Collections.Specialized.NameValueCollection
            parameters.Add("xmlString", XmlString)
            parameters.Add("fileName", FileName)

            ' Before posting to the SOAP client, check it is there
            Dim responseArray As Byte()
            responseArray = SoapClient.UploadValues(My.Settings.RYAPYURL, "POST", parameters)

            ' Decode and display the response.
            Dim TextResponse As String = Encoding.ASCII.GetString(responseArray)
            If String.Compare(TextResponse, String.Empty) <> 0 Then
                Throw New Exception("HTTP POST response was " & TextResponse)
            End If
        End Using

    End Sub
    Private Shared Function RemoveBadCharacters(ByVal sIn As String) As String
        ' Make a StringBuilder from the filename
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In sIn.ToCharArray
            ' Only append sensible characters, i.e. letters, and numbers...
            If Char.IsLetterOrDigit(ch) Then
                sb.Append(ch)
            ElseIf ch.ToString = "_"c.ToString Then
                sb.Append(ch)
            ElseIf ch.ToString = "-"c.ToString Then
                sb.Append(ch)
            End If
        Next
        Return sb.ToString
    End Function
    Public Function UploadRaceToRyaPySite(ByVal rowRace As HRRDB.tblRacesRow, ByVal applicationName As String) As String
        ' Returns the name of the file uploaded

        ' Returns empty string if upload fails
        If rowRace Is Nothing Then Return String.Empty

        Dim DataSet = rowRace.GetRyaXmlDom(Me.RYA_ClubID, Me.RYA_ClubPassword, Me.ClubName)
        Dim SafeFileName As String = RemoveBadCharacters(String.Format("{0}-{1}-{2}", rowRace.tblSeriesRow.tblClassesRow.Name, rowRace.tblSeriesRow.Name, rowRace.Name))
        ' Form the file name
        Dim FileName = String.Format("{0}_{1}_{2:yyMMddHHmmss}_{3}.xml", applicationName, Me.RYA_ClubID, Now(), SafeFileName)
        UploadToSOAPsite(DataSet.OuterXml, FileName)
        Return FileName
    End Function

#End Region ' Upload of data to web sites (but not yet to the database or back again)

#Region " IDisposable Support "
    Private disposedValue As Boolean ' To detect redundant calls
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
