' Stand-in servers (stubs/Servers): stand-in for the info service (RendalorInfo.asmx), written from the calls the
' program's RENDALORInfoWebService.RendalorInfo proxy makes; not the real service. Everything it answers comes from its
' data file <data>/info/info.xml: the latest version and download address of each program, the RYA PY login handed to
' callers with an accepted service key, and the standard boat-types file (its date is the file's CutoffDate).
Imports System.Xml.Linq

Public Class InfoService
    Inherits SoapService

    Private ReadOnly _folder As String
    Private ReadOnly _infoFile As String

    Public Sub New(dataFolder As String)
        _folder = Path.Combine(dataFolder, "info")
        _infoFile = Path.Combine(_folder, "info.xml")
    End Sub

    Public Overrides ReadOnly Property ServiceNamespace As String = "http://tempuri.org/"
    Public Overrides ReadOnly Property Name As String = "info"

    Public Overrides Function Invoke(operation As String, args As SoapArgs) As Object
        Dim info As XElement = XDocument.Load(_infoFile).Root
        Select Case operation
            Case "MajorVersion" : Return VersionPart(FindProgram(info, args.Text("program")), 0)
            Case "MinorVersion" : Return VersionPart(FindProgram(info, args.Text("program")), 1)
            Case "DownloadURL"
                Dim p As XElement = FindProgram(info, args.Text("program"))
                Return If(p Is Nothing, String.Empty, ClubResultsService.Attr(p, "download"))
            Case "GetRYAPYLogin" : Return RyaPyLogin(info, args.Text("ServiceKey"))
            Case "DateOfStandardBoatTypeFile" : Return BoatTypesDate(info)
            Case "StandardBoatTypes" : Return File.ReadAllText(BoatTypesFile(info))
            Case Else : Throw New SoapFaultException("The service has no operation " & operation, "soap:Client")
        End Select
    End Function

    ''' <summary>The program's entry, by the name the caller sends (an enum member's name); Nothing if none.</summary>
    Private Shared Function FindProgram(info As XElement, name As String) As XElement
        Return info.Elements("program").FirstOrDefault(Function(p) String.Equals(ClubResultsService.Attr(p, "name"), If(name, String.Empty).Trim, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>Part of the latest version ("7.12" → 7 and 12); 0 for a program the file doesn't list.</summary>
    Private Shared Function VersionPart(p As XElement, index As Integer) As Integer
        If p Is Nothing Then Return 0
        Dim parts As String() = ClubResultsService.Attr(p, "version").Split("."c)
        Dim value As Integer
        If index < parts.Length AndAlso Integer.TryParse(parts(index), Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, value) Then Return value
        Return 0
    End Function

    ''' <summary>"ftp address|login|password" for an accepted service key; empty text for any other key.</summary>
    Private Shared Function RyaPyLogin(info As XElement, serviceKey As String) As String
        If Not info.Elements("servicekey").Any(Function(k) String.Equals(k.Value.Trim, serviceKey, StringComparison.Ordinal)) Then Return String.Empty
        Dim r As XElement = info.Element("ryapy")
        If r Is Nothing Then Return String.Empty
        Return String.Join("|", ClubResultsService.Attr(r, "ftp"), ClubResultsService.Attr(r, "login"), ClubResultsService.Attr(r, "password"))
    End Function

    Private Function BoatTypesFile(info As XElement) As String
        Dim bt As XElement = info.Element("standardboattypes")
        If bt Is Nothing Then Throw New SoapFaultException("No standard boat-types file is published.")
        Return Path.Combine(_folder, ClubResultsService.Attr(bt, "file"))
    End Function

    ''' <summary>The boat-types file's /BoatTypes/CutoffDate (a Windows file time), else the time the file was written.</summary>
    Private Function BoatTypesDate(info As XElement) As Date
        Dim file As String = BoatTypesFile(info)
        Dim cutoff As XElement = XDocument.Load(file).Root.Element("CutoffDate")
        Dim fileTime As Long
        If cutoff IsNot Nothing AndAlso Long.TryParse(cutoff.Value.Trim, fileTime) AndAlso fileTime > 0 Then Return Date.FromFileTimeUtc(fileTime)
        Return IO.File.GetLastWriteTimeUtc(file)
    End Function

End Class
