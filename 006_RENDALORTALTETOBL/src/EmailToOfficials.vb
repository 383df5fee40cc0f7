''' <summary>
''' Builds an HTML email listing the updated series. The constructor stores the key, series rows,
''' sender and club name. GetMailMessage loads the RaceOfficialEmail.htm template through
''' RENDALORBase.GetBLManifestResource and adds every given address as a recipient. It then fills
''' three placeholders: [message] with an HTML-encoded list of class and series names, [params] with
''' "DSKey=" plus the key, and [club] with the encoded club name. Replace substitutes every
''' occurrence, and a placeholder missing from the template is simply skipped.
''' </summary>
Public Class EmailToOfficials
  Private ReadOnly DSKey As Integer
  Private ReadOnly SeriesList As Generic.List(Of HRRDB.tblSeriesRow)
  Private ReadOnly FromAddress As String
  Private ReadOnly ClubName As String

  Public Sub New(thisDSkey As Integer, theseSeries As Generic.List(Of HRRDB.tblSeriesRow), thisFromAddress As String, thisClubName As String)
    Me.DSKey = thisDSkey
    Me.SeriesList = theseSeries
    Me.FromAddress = thisFromAddress
    Me.ClubName = thisClubName
  End Sub

  Public Function GetMailMessage(toAddresses As Generic.List(Of String)) As Net.Mail.MailMessage
    Dim oRet As New Net.Mail.MailMessage With {
            .From = New Net.Mail.MailAddress(Me.FromAddress),
            .Subject = "Sailing results from " & Me.ClubName,
            .Body = RENDALORBase.GetBLManifestResource("RaceOfficialEmail.htm"),
            .IsBodyHtml = True}

    For Each t As String In toAddresses
      oRet.To.Add(t)
    Next

    Dim message As New Text.StringBuilder
    message.AppendLine("RENDALOR has updated the following series:<ul>")
    For Each s As HRRDB.tblSeriesRow In Me.SeriesList
      message.AppendLine(String.Format("<li>Class '{0}' series '{1}'.</li>",
                                        System.Web.HttpUtility.HtmlEncode(s.tblClassesRow.Name),
                                        System.Web.HttpUtility.HtmlEncode(s.Name)))
    Next
    message.AppendLine("</ul>")

    oRet.Body = oRet.Body.Replace("[message]", message.ToString)
    oRet.Body = oRet.Body.Replace("[params]", "DSKey=" & Me.DSKey.ToString)
    oRet.Body = oRet.Body.Replace("[club]", System.Web.HttpUtility.HtmlEncode(ClubName))

    Return oRet
  End Function
End Class
