''' <summary>
''' Talks to the web service at My.Settings.SailRacerURL. GetEvents fetches and parses the
''' organisation's upcoming events as XML, and UploadSeries builds an HTML upload form for one
''' series and opens it in the default browser. An event with ID 0 links the two: GetEvents returns
''' a single such placeholder on any failure, and UploadSeries treats ID 0 as no known event. In
''' that case it picks the form where club, e-mail and dates are entered, instead of the form with
''' the class list of a known event.
''' </summary>
Public Class SailRacerIF
    Public Shared Function GetEvents(ByVal login As String, ByVal password As String) As List(Of BL.SailRacerEvent)
        ' Find out if there are any events coming up and list them for the user to
        ' choose from when downloading the Sailwave results
        Dim Events As New List(Of BL.SailRacerEvent)
        Try


            Dim doc As New Xml.XmlDocument
            ' GetResponse sends the request built below; network errors, HTTP errors and malformed
            ' XML all end in the Catch.
            Dim res As Net.WebResponse = GetRequestForEventsXML(login, password).GetResponse
            doc.Load(res.GetResponseStream)

            Dim rootNode As Xml.XmlNode = doc.DocumentElement
            ' The root element name is compared without regard to case.
            If String.Compare(rootNode.Name, "events", True) = 0 Then
                For Each ev As Xml.XmlNode In rootNode.ChildNodes
                    Dim EventID As Integer = -1
                    Dim EventName As String = String.Empty
                    Dim EventDate As Date = Date.MinValue
                    ' A child without an eventid, eventname or eventdate element makes
                    ' SelectSingleNode return Nothing, and the resulting exception discards every
                    ' event already read.
                    Integer.TryParse(ev.SelectSingleNode("eventid").InnerText, EventID)
                    ' Events with a negative ID are skipped, and the login used for the request is
                    ' stored with each event.
                    If EventID >= 0 Then
                        EventName = ev.SelectSingleNode("eventname").InnerText
                        ' An unreadable date leaves Date.MinValue.
                        Date.TryParse(ev.SelectSingleNode("eventdate").InnerText, EventDate)
                        Dim ThisEvent As New BL.SailRacerEvent(EventID, EventName, EventDate, login)
                        For Each c As Xml.XmlNode In ev.SelectNodes("classes/class")
                            ThisEvent.AddClass(c.InnerText)
                        Next
                        Events.Add(ThisEvent)
                    End If
                Next
            Else : Throw New DataException("Document element in xml file not called 'events'.")
            End If
        Catch ex As Exception
            ' On any failure the list holds exactly one "No events" entry with ID 0, so
            ' UploadSeries falls back to the unknown-event form.
            Events.Clear()
            Events.Add(New BL.SailRacerEvent(0, "No events", Now, String.Empty))
        End Try
        Return Events
    End Function

    Private Shared Function GetRequestForEventsXML(ByVal SRlogin As String, ByVal SRpassword As String) As Net.WebRequest
        ' Adds TLS 1.2 to the process-wide protocol flags and keeps any protocols already enabled.
        Net.ServicePointManager.SecurityProtocol = Net.ServicePointManager.SecurityProtocol Or Net.SecurityProtocolType.Tls12
        ' Login and password are escaped so that characters such as "&" or spaces cannot break the
        ' query string.
        Dim strRequest As String = String.Format("{0}?func=listEvents&org={1}&pw={2}", My.Settings.SailRacerURL, Uri.EscapeDataString(SRlogin), Uri.EscapeDataString(SRpassword))
        ' Only builds the request; nothing is sent until GetResponse.
        Return Net.WebRequest.Create(strRequest)
    End Function
    Private Shared Function GetClassOptionTags(ByVal thisSREvent As BL.SailRacerEvent, ByVal RENDALORClass As String) As String
        Dim Lines As New Text.StringBuilder
        For Each thisClass In thisSREvent.Classes
            ' The event class that matches the series' class name, ignoring case, is marked
            ' selected; if none matches, no option is marked.
            If String.Compare(thisClass, RENDALORClass, True) = 0 Then
                Lines.AppendLine(String.Format("<option selected='selected'>{0}</option>", thisClass))
            Else
                Lines.AppendLine(String.Format("<option>{0}</option>", thisClass))
            End If
        Next
        Return Lines.ToString
    End Function
    Public Shared Sub UploadSeries(ByVal rowSeries As HRRDB.tblSeriesRow, ByVal ClubName As String, ByVal emailAddress As String, ByVal thisSREvent As BL.SailRacerEvent)

        Dim strBuffer As String = String.Empty

        If thisSREvent.EventID = 0 Then ' If there are no upcoming events...
            strBuffer = RENDALORBase.GetBLManifestResource("SailRacerUploadForm.htm")

            ' Substitute series and class and club name
            strBuffer = strBuffer.Replace("[class]", rowSeries.tblClassesRow.Name)
            strBuffer = strBuffer.Replace("[series]", rowSeries.Name)
            strBuffer = strBuffer.Replace("[club]", ClubName)
            strBuffer = strBuffer.Replace("[email]", emailAddress)

            ' GetDateSelect takes the day, month and year names in that order, so here the day
            ' list is named datestart2, the month datestart1 and the year datestart3.
            strBuffer = strBuffer.Replace("[StartDate]", BL.SailRacerIF.GetDateSelect(rowSeries.FirstRaceStart(False), "datestart2", "datestart1", "datestart3"))
            strBuffer = strBuffer.Replace("[EndDate]", BL.SailRacerIF.GetDateSelect(rowSeries.LastRaceStart(False), "dateend2", "dateend", "dateend3"))
        Else
            strBuffer = RENDALORBase.GetBLManifestResource("SailRacerUploadForm_KnownEvent.htm")

            ' Substitute series and class and club name
            strBuffer = strBuffer.Replace("[class]", rowSeries.tblClassesRow.Name)
            strBuffer = strBuffer.Replace("[series]", rowSeries.Name)
            strBuffer = strBuffer.Replace("[EventID]", thisSREvent.EventID.ToString)
            strBuffer = strBuffer.Replace("<!-- Classes -->", BL.SailRacerIF.GetClassOptionTags(thisSREvent, rowSeries.tblClassesRow.Name))
        End If
        strBuffer = strBuffer.Replace("[SailRacerURL]", My.Settings.SailRacerURL) ' the form posts to the SailRacer address of the settings

        ' Now get data for result section....
        Dim SRoutput = rowSeries.GetSeriesResults(Date.MaxValue, False, False).GetSailWaveTextArea()

        ' An empty results text aborts with an exception before any file is written.
        If String.Compare(SRoutput, String.Empty) = 0 Then
            Throw New IO.IOException(String.Format("Failed to load the results for class {0}, series {1}.", rowSeries.tblClassesRow.Name, rowSeries.Name))
        Else : strBuffer = strBuffer.Replace("[Results]", SRoutput)
        End If

        ' Now save the file and pass it off to the browser
        Dim strFileName As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\SRUpload.htm"
        My.Computer.FileSystem.WriteAllText(strFileName, strBuffer.ToString(), False)
        Process.Start(strFileName)
    End Sub
    Private Shared Function GetDateSelect(ByVal thisDate As Date, ByVal selectNameDay As String, ByVal selectNameMonth As String, ByVal selectNameYear As String) As String
        Dim months(11) As String
        months(0) = "Jan"
        months(1) = "Feb"
        months(2) = "Mar"
        months(3) = "Apr"
        months(4) = "May"
        months(5) = "Jun"
        months(6) = "Jul"
        months(7) = "Aug"
        months(8) = "Sep"
        months(9) = "Oct"
        months(10) = "Nov"
        months(11) = "Dec"

        Dim buffer As New System.Text.StringBuilder

        ' Write out the days
        buffer.AppendLine(String.Format("<select id='{0}' name='{0}'>", selectNameDay))
        ' All 31 days are offered whatever the month, and only the date's own day is marked
        ' selected.
        For d As Integer = 1 To 31
            If d = thisDate.Day Then
                buffer.AppendLine(String.Format("<option selected='selected'>{0}</option>", d))
            Else
                buffer.AppendLine(String.Format("<option>{0}</option>", d))
            End If
        Next
        buffer.AppendLine("</select>")

        ' Write out the month
        buffer.AppendLine(String.Format("<select id='{0}' name='{0}'>", selectNameMonth))
        For m As Integer = 1 To 12
            If m = thisDate.Month Then
                ' Month options post their number from 1 to 12 while showing the short name; for
                ' example, March shows "Mar" with value 3.
                buffer.AppendLine(String.Format("<option value='{1}' selected='selected'>{0}</option>", months(m - 1), m))
            Else
                buffer.AppendLine(String.Format("<option value='{1}'>{0}</option>", months(m - 1), m))
            End If
        Next
        buffer.AppendLine("</select>")

        ' Write out the year
        buffer.AppendLine(String.Format("<select id='{0}' name='{0}'>", selectNameYear))
        ' Years run from 2012 to the later of the current year and the date's year. A date in 2024
        ' viewed in 2025 gives 2012 to 2025 with 2024 selected, while a date before 2012 leaves no
        ' year marked.
        For y As Integer = 2012 To Math.Max(Today.Year, thisDate.Year) ' was 2012 To 2020: later years could not be chosen
            If y = thisDate.Year Then
                buffer.AppendLine(String.Format("<option selected='selected'>{0}</option>", y))
            Else
                buffer.AppendLine(String.Format("<option>{0}</option>", y))
            End If
        Next
        buffer.AppendLine("</select>")

        Return buffer.ToString
    End Function

End Class
