' Stand-in servers (stubs/Servers): stand-in for RYA PY's XML upload (pys_xml_interface.php), written from the post the
' program's RYAPYdatabaseIF makes (form fields xmlString and fileName); not the RYA's site. It stores each race XML it
' is sent as <data>/ryapy/uploads/<fileName> and answers with an empty body, which the program takes as success; any
' other answer is a line saying why the upload was refused (the program shows it).
Imports System.Xml.Linq

Public Class RyaPyService

    Public ReadOnly Property UploadFolder As String

    Public Sub New(dataFolder As String)
        UploadFolder = Path.Combine(dataFolder, "ryapy", "uploads")
    End Sub

    Public Sub Handle(ctx As HttpListenerContext)
        If ctx.Request.HttpMethod <> "POST" Then
            StandInServers.WriteText(ctx.Response, 405, "Post the race XML here (fields xmlString and fileName).")
            Return
        End If
        Dim form As Specialized.NameValueCollection
        Using reader As New StreamReader(ctx.Request.InputStream, Text.Encoding.UTF8)
            form = Web.HttpUtility.ParseQueryString(reader.ReadToEnd, Text.Encoding.UTF8)
        End Using
        Dim refusal As String = Store(form("xmlString"), form("fileName"))
        StandInServers.WriteText(ctx.Response, 200, refusal)
    End Sub

    ''' <summary>"" when stored, else why not.</summary>
    Private Function Store(xml As String, fileName As String) As String
        If String.IsNullOrEmpty(fileName) Then Return "No fileName was sent."
        If fileName.IndexOfAny(Path.GetInvalidFileNameChars) >= 0 OrElse fileName.Contains("..") OrElse
           Not fileName.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then
            Return "fileName must be a plain .xml file name."
        End If
        If String.IsNullOrEmpty(xml) Then Return "No xmlString was sent."
        Dim doc As XDocument
        Try
            doc = XDocument.Parse(xml)
        Catch ex As Xml.XmlException
            Return "xmlString is not XML: " & ex.Message
        End Try
        If doc.Root.Name.LocalName <> "RYAPY" Then Return "The document element must be RYAPY."
        Dim ev As XElement = doc.Root.Element("event")
        If ev Is Nothing OrElse String.IsNullOrWhiteSpace(CStr(ev.Element("clubid"))) Then Return "The event has no clubid."
        If Not doc.Root.Elements("races").Elements("race").Any Then Return "The file holds no race."
        Directory.CreateDirectory(UploadFolder)
        doc.Save(Path.Combine(UploadFolder, fileName))
        Return String.Empty
    End Function

End Class
