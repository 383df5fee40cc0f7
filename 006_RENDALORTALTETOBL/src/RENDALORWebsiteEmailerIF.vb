Public Class RENDALORWebsiteEmailerIF
  ''' <summary>
  ''' Makes one service call per To address; Cc and Bcc are not read. Returns "OK" followed by every
  ''' reply that isn't "OK", e.g. replies "OK" and "Failed" give "OKFailed", so success means
  ''' exactly "OK". In debug nothing is sent and the result is "OK".
  ''' </summary>
  Public Shared Function SendGeneralEmail(msg As Net.Mail.MailMessage, IsDebug As Boolean) As String
    Dim sReturn As String = String.Empty

    If Not IsDebug Then
      Using oEmailer As New RENDALORWebsiteEmailer.RendalorEmailer
        Dim sep As String = String.Empty
        For Each t As Net.Mail.MailAddress In msg.To
          sReturn &= sep & oEmailer.SendEmail("YOUR_SERVICE_KEY", t.Address, msg.From.Address, msg.Subject, msg.Body, msg.IsBodyHtml)
          sep = "|"
        Next
      End Using
    End If

    'Sometimes we get an array with only "OK" in the first few elements and ""
    'in the last element.   hence we end up always returning 'Email report from web-service failed.'
    'even though the emails have been sent successfully.   This should solve that problem.
    Dim rets() As String = sReturn.Split("|")
    Dim ret As String = "OK"
    For Each r As String In rets
      If r <> "OK" Then ret &= r
    Next

    Return ret
  End Function

  ''' <summary>
  ''' Makes one call for all To addresses and returns the service reply unchanged, or empty text in
  ''' debug, unlike SendGeneralEmail.
  ''' </summary>
  Public Shared Function SendGeneralEmails(msg As Net.Mail.MailMessage, IsDebug As Boolean) As String
    Dim sReturn As String = String.Empty

    Dim toAddresses(msg.To.Count - 1) As String
    For ind As Integer = 0 To toAddresses.Length - 1
      toAddresses(ind) = msg.To(ind).Address
    Next

    If Not IsDebug Then
      Using oEmailer As New RENDALORWebsiteEmailer.RendalorEmailer
        sReturn = oEmailer.SendEmails("YOUR_SERVICE_KEY", toAddresses, msg.From.Address, msg.Subject, msg.Body, msg.IsBodyHtml)
      End Using
    End If

    Return sReturn
  End Function
End Class
