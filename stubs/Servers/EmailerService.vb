' Stand-in servers (stubs/Servers): stand-in for the e-mailer (RendalorEmailer.asmx), written from the calls the
' program's RENDALORWebsiteEmailer.RendalorEmailer proxy makes; not the real service. It sends nothing: each mail is
' written as a file (<data>/mail/outbox/*.eml, one per recipient) and the reply is "OK", which the program reads as
' sent; any other reply says why the mail was not taken. Accepted service keys are listed in <data>/mail/emailer.xml.
Imports System.Xml.Linq

Public Class EmailerService
    Inherits SoapService

    Private ReadOnly _folder As String
    Private ReadOnly _lock As New Object
    Private _count As Integer

    Public Sub New(dataFolder As String)
        _folder = Path.Combine(dataFolder, "mail")
        OutboxFolder = Path.Combine(_folder, "outbox")
    End Sub

    Public Overrides ReadOnly Property ServiceNamespace As String = "http://tempuri.org/"
    Public Overrides ReadOnly Property Name As String = "mail"

    ''' <summary>Where the mails are written.</summary>
    Public ReadOnly Property OutboxFolder As String

    Public Overrides Function Invoke(operation As String, args As SoapArgs) As Object
        SyncLock _lock
            Select Case operation
                Case "SendEmail"
                    Return Send(args.Text("ServiceKey"), New List(Of String) From {args.Text("ToAddress")}, args.Text("FromAddress"),
                                args.Text("Subject"), args.Text("Body"), args.Bool("IsHtml"))
                Case "SendEmails"
                    Return Send(args.Text("ServiceKey"), args.TextList("ToAddresses"), args.Text("FromAddress"),
                                args.Text("Subject"), args.Text("Body"), args.Bool("IsHtml"))
                Case Else : Throw New SoapFaultException("The service has no operation " & operation, "soap:Client")
            End Select
        End SyncLock
    End Function

    Private Function Send(serviceKey As String, toAddresses As List(Of String), fromAddress As String, subject As String, body As String, isHtml As Boolean) As String
        Dim keys As XElement = XDocument.Load(Path.Combine(_folder, "emailer.xml")).Root
        If Not keys.Elements("servicekey").Any(Function(k) String.Equals(k.Value.Trim, serviceKey, StringComparison.Ordinal)) Then
            Return "Service key not accepted."
        End If
        Dim sender As Net.Mail.MailAddress
        Try
            sender = New Net.Mail.MailAddress(If(fromAddress, String.Empty))
        Catch ex As FormatException
            Return "Not a valid From address: " & fromAddress
        Catch ex As ArgumentException
            Return "No From address."
        End Try
        If toAddresses.Count = 0 Then Return "No recipient."
        Dim recipients As New List(Of Net.Mail.MailAddress)
        For Each address As String In toAddresses
            Try
                recipients.Add(New Net.Mail.MailAddress(If(address, String.Empty)))
            Catch ex As Exception
                Return "Not a valid To address: " & address
            End Try
        Next

        Directory.CreateDirectory(OutboxFolder)
        For Each recipient As Net.Mail.MailAddress In recipients
            _count += 1
            Dim fileName As String = String.Format("{0:yyyyMMdd-HHmmss-fff}-{1:0000}.eml", Date.Now, _count)
            Dim mail As New Text.StringBuilder
            mail.Append("Date: ").Append(Date.Now.ToString("r", Globalization.CultureInfo.InvariantCulture)).Append(vbCrLf)
            mail.Append("From: ").Append(sender.Address).Append(vbCrLf)
            mail.Append("To: ").Append(recipient.Address).Append(vbCrLf)
            mail.Append("Subject: ").Append(If(subject, String.Empty).Replace(vbCr, " ").Replace(vbLf, " ")).Append(vbCrLf)
            mail.Append("MIME-Version: 1.0").Append(vbCrLf)
            mail.Append("Content-Type: ").Append(If(isHtml, "text/html", "text/plain")).Append("; charset=utf-8").Append(vbCrLf)
            mail.Append(vbCrLf)
            mail.Append(If(body, String.Empty))
            File.WriteAllText(Path.Combine(OutboxFolder, fileName), mail.ToString, New Text.UTF8Encoding(False))
        Next
        Return "OK"
    End Function

End Class
