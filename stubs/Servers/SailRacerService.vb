' Stand-in servers (stubs/Servers): stand-in for SailRacer's event list (GET ...?func=listEvents&org=<login>&pw=<password>),
' written from the request the program's SailRacerIF makes; not SailRacer. It answers the events of the organisation
' whose login and password match, from its data file <data>/sailracer/events.xml, as
' <events><event><eventid/><eventname/><eventdate/><classes><class/>...</classes></event>...</events>.
' A wrong login or password, or another function, gets HTTP 403 or 400 and a line of text.
Imports System.Xml.Linq

Public Class SailRacerService

    Private ReadOnly _eventsFile As String

    Public Sub New(dataFolder As String)
        _eventsFile = Path.Combine(dataFolder, "sailracer", "events.xml")
    End Sub

    Public Sub Handle(ctx As HttpListenerContext)
        Dim query As Specialized.NameValueCollection = ctx.Request.QueryString
        If ctx.Request.HttpMethod <> "GET" OrElse Not String.Equals(query("func"), "listEvents", StringComparison.Ordinal) Then
            StandInServers.WriteText(ctx.Response, 400, "Only func=listEvents is served here.")
            Return
        End If
        Dim org As XElement = XDocument.Load(_eventsFile).Root.Elements("organisation").FirstOrDefault(
            Function(o) String.Equals(ClubResultsService.Attr(o, "login"), query("org"), StringComparison.OrdinalIgnoreCase) AndAlso
                        String.Equals(ClubResultsService.Attr(o, "password"), query("pw"), StringComparison.Ordinal))
        If org Is Nothing Then
            StandInServers.WriteText(ctx.Response, 403, "Unknown organisation or wrong password.")
            Return
        End If
        Dim answer As New XElement("events",
            From ev In org.Elements("event")
            Order By ClubResultsService.AttrDate(ev, "date")
            Select New XElement("event",
                New XElement("eventid", ClubResultsService.Attr(ev, "id")),
                New XElement("eventname", ClubResultsService.Attr(ev, "name")),
                New XElement("eventdate", ClubResultsService.AttrDate(ev, "date").ToString("yyyy-MM-dd")),
                New XElement("classes", From c In ev.Elements("class") Select New XElement("class", c.Value.Trim))))
        StandInServers.WriteText(ctx.Response, 200, New XDocument(New XDeclaration("1.0", "utf-8", Nothing), answer).ToString, "text/xml; charset=utf-8")
    End Sub

End Class
