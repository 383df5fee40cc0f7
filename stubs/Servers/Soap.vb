' Stand-in servers (stubs/Servers): SOAP 1.1 plumbing shared by the three web-service stand-ins (Club Results Service,
' info service, e-mailer). It reads a document/literal wrapped request, hands the operation and its arguments to the
' service and writes the answer, or a SOAP fault. A DataSet travels as its XML schema followed by a diffgram, the way
' a .NET web service and its client proxy exchange one.
Imports System.Xml.Linq

''' <summary>
''' An error the service reports to the caller as a SOAP fault (the client proxy throws it as a SoapException).
''' </summary>
Public Class SoapFaultException
    Inherits Exception

    Public ReadOnly Property FaultCode As String

    Public Sub New(message As String, Optional code As String = "soap:Server")
        MyBase.New(message)
        FaultCode = code
    End Sub
End Class

''' <summary>
''' The arguments of one call: the children of the operation element, by local name.
''' </summary>
Public Class SoapArgs
    Private Shared ReadOnly xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
    Private Shared ReadOnly xs As XNamespace = "http://www.w3.org/2001/XMLSchema"
    Private Shared ReadOnly diffgr As XNamespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
    Private ReadOnly _operation As XElement

    Public Sub New(operation As XElement)
        _operation = operation
    End Sub

    Private Function Arg(name As String) As XElement
        Dim el As XElement = _operation.Elements().FirstOrDefault(Function(e) e.Name.LocalName = name)
        If el Is Nothing Then Throw New SoapFaultException(String.Format("Argument {0} is missing.", name), "soap:Client")
        Return el
    End Function

    Private Shared Function IsNil(el As XElement) As Boolean
        Dim nil As XAttribute = el.Attribute(xsi + "nil")
        Return nil IsNot Nothing AndAlso XmlConvert.ToBoolean(nil.Value)
    End Function

    Public Function Text(name As String) As String
        Dim el As XElement = Arg(name)
        If IsNil(el) Then Return Nothing
        Return el.Value
    End Function

    Public Function Int(name As String) As Integer
        Try
            Return XmlConvert.ToInt32(Arg(name).Value.Trim)
        Catch ex As FormatException
            Throw New SoapFaultException(String.Format("Argument {0} is not a whole number.", name), "soap:Client")
        End Try
    End Function

    Public Function Bool(name As String) As Boolean
        Try
            Return XmlConvert.ToBoolean(Arg(name).Value.Trim)
        Catch ex As FormatException
            Throw New SoapFaultException(String.Format("Argument {0} is not true or false.", name), "soap:Client")
        End Try
    End Function

    ''' <summary>An array of strings, sent as one child element per item.</summary>
    Public Function TextList(name As String) As List(Of String)
        Dim el As XElement = Arg(name)
        Dim items As New List(Of String)
        If Not IsNil(el) Then
            For Each item As XElement In el.Elements()
                items.Add(If(IsNil(item), Nothing, item.Value))
            Next
        End If
        Return items
    End Function

    ''' <summary>A DataSet: its schema is read first, then its diffgram (rows as sent, with their row states).</summary>
    Public Function DataSetArg(name As String) As DataSet
        Dim el As XElement = Arg(name)
        If IsNil(el) Then Return Nothing
        Dim ds As New DataSet
        Dim schema As XElement = el.Element(xs + "schema")
        If schema IsNot Nothing Then
            Using r As XmlReader = schema.CreateReader()
                ds.ReadXmlSchema(r)
            End Using
        End If
        Dim diffgram As XElement = el.Element(diffgr + "diffgram")
        If diffgram IsNot Nothing Then
            Using r As XmlReader = diffgram.CreateReader()
                ds.ReadXml(r, XmlReadMode.DiffGram)
            End Using
        End If
        Return ds
    End Function
End Class

''' <summary>
''' Reads SOAP 1.1 requests and writes responses and faults.
''' </summary>
Public Module Soap
    Public ReadOnly SoapEnvelope As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    ''' <summary>Finds the operation element, the first child of the Body.</summary>
    Public Function ReadOperation(body As Stream) As XElement
        Dim doc As XDocument
        Try
            doc = XDocument.Load(body)
        Catch ex As XmlException
            Throw New SoapFaultException("The request is not XML: " & ex.Message, "soap:Client")
        End Try
        Dim soapBody As XElement = Nothing
        If doc.Root IsNot Nothing AndAlso doc.Root.Name = SoapEnvelope + "Envelope" Then soapBody = doc.Root.Element(SoapEnvelope + "Body")
        If soapBody Is Nothing OrElse soapBody.Elements().FirstOrDefault() Is Nothing Then
            Throw New SoapFaultException("The request is not a SOAP 1.1 envelope with a body.", "soap:Client")
        End If
        Return soapBody.Elements().First()
    End Function

    ''' <summary>
    ''' Writes &lt;{operation}Response&gt;&lt;{operation}Result&gt;value&lt;/...&gt; in the service's namespace. A value of Nothing
    ''' writes an empty response (a Sub).
    ''' </summary>
    Public Sub WriteResponse(output As Stream, serviceNamespace As String, operation As String, value As Object)
        Dim settings As New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)}
        Using w As XmlWriter = XmlWriter.Create(output, settings)
            w.WriteStartDocument()
            w.WriteStartElement("soap", "Envelope", SoapEnvelope.NamespaceName)
            w.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            w.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
            w.WriteStartElement("Body", SoapEnvelope.NamespaceName)
            w.WriteStartElement(operation & "Response", serviceNamespace)
            If value IsNot Nothing Then
                w.WriteStartElement(operation & "Result", serviceNamespace)
                WriteValue(w, value)
                w.WriteEndElement()
            End If
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndDocument()
        End Using
    End Sub

    Private Sub WriteValue(w As XmlWriter, value As Object)
        Select Case True
            Case TypeOf value Is DataSet
                Dim ds As DataSet = CType(value, DataSet)
                ds.WriteXmlSchema(w)
                ds.WriteXml(w, XmlWriteMode.DiffGram)
            Case TypeOf value Is String
                w.WriteString(CStr(value))
            Case TypeOf value Is Integer
                w.WriteString(XmlConvert.ToString(CInt(value)))
            Case TypeOf value Is Boolean
                w.WriteString(XmlConvert.ToString(CBool(value)))
            Case TypeOf value Is Date
                w.WriteString(XmlConvert.ToString(CDate(value), XmlDateTimeSerializationMode.RoundtripKind))
            Case Else
                Throw New InvalidOperationException("No SOAP form for " & value.GetType.Name)
        End Select
    End Sub

    Public Sub WriteFault(output As Stream, code As String, message As String)
        Dim doc As New XDocument(
            New XElement(SoapEnvelope + "Envelope",
                New XAttribute(XNamespace.Xmlns + "soap", SoapEnvelope.NamespaceName),
                New XElement(SoapEnvelope + "Body",
                    New XElement(SoapEnvelope + "Fault",
                        New XElement("faultcode", code),
                        New XElement("faultstring", message)))))
        Dim settings As New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)}
        Using w As XmlWriter = XmlWriter.Create(output, settings)
            doc.WriteTo(w)
        End Using
    End Sub
End Module

''' <summary>
''' A web service stand-in: answers the operations the program calls, by name.
''' </summary>
Public MustInherit Class SoapService
    ''' <summary>The XML namespace of the service's messages (the proxies' RequestNamespace).</summary>
    Public MustOverride ReadOnly Property ServiceNamespace As String

    ''' <summary>Short name used in the log.</summary>
    Public MustOverride ReadOnly Property Name As String

    ''' <summary>Carries out one operation and returns its result (String, Integer, Boolean, Date or DataSet).</summary>
    Public MustOverride Function Invoke(operation As String, args As SoapArgs) As Object
End Class
