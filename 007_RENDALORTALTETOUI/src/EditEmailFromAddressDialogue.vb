Imports System.Net.Mail
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.RENDALORBase


''' <summary>
''' Dialog that confirms a sender email address by mailing the user a password generated from that
''' address and making them type it back.
''' </summary>
Public Class EditEmailFromAddressDialogue

    Private Sub btnGetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnGetPassword.Click
        Try
            ' The comparison is case-sensitive, so addresses that differ only in letter case count
            ' as a mismatch. Both boxes are then cleared so the user has to retype both.
            If String.Compare(txtEmailAddress1.Text, txtEmailAddress2.Text, False) <> 0 Then
                MessageBox.Show("The two email addresses are not the same.", State.MyAssemblyInfo.ProductName, _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtEmailAddress1.Text = String.Empty
                txtEmailAddress2.Text = String.Empty
            ElseIf String.Compare(txtEmailAddress1.Text, String.Empty, True) = 0 Then
                MessageBox.Show("You must set an email address.", State.MyAssemblyInfo.ProductName, _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' Generate the retrieval password.
                Dim Password As String = GeneratePassword(txtEmailAddress1.Text)

                ' Put the password in the email template.
                Dim s As String
                ' The message template is an embedded resource. Every "[password]" placeholder in
                ' it is replaced with the generated password before sending.
                Using sr As New IO.StreamReader(Misc.GetManifestResourceStream( _
                    "RENDALOR.TALTETO.UI.EmailAddressPasswordMessage.htm"))
                    s = sr.ReadToEnd()
                End Using
                Dim PasswordedTemplate As String = s.Replace("[password]", Password)

                ' Send the email to the address.
                Using em As New MailMessage("mail@clubtiming.example", Trim(txtEmailAddress1.Text)) With { _
                        .Subject = "RENDALOR Club Results Service Password", _
                        .Body = PasswordedTemplate, _
                        .IsBodyHtml = True}
                    ' An exception while reading the template or sending the mail goes to the
                    ' Catch block. In that case the confirmation message below is never shown.
                    RENDALORWebsiteEmailerIF.SendGeneralEmail(em, State.IsDebug)
                End Using

                MessageBox.Show(String.Format("An email is on its way to you at {0}.{1}{1}", _
                        txtEmailAddress1.Text, ControlChars.CrLf) & _
                        String.Format("Please go to your email client program to retrieve it.{0}" & _
                        "When you have it, type it into the box on this screen.", _
                              ControlChars.CrLf), _
                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Misc.ErrorMessage("EditEmailFromAddressDialogue - btnGetPassword_Click", ex)
        End Try
    End Sub

    Private Sub EditEmailFromAddressDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        Using rtfStream As IO.Stream = Misc.GetManifestResourceStream( _
            "RENDALOR.TALTETO.UI.EmailFromAddressInstructions.rtf")
            rtbInstructions.LoadFile(rtfStream, RichTextBoxStreamType.RichText)
        End Using

        ' Links this dialog to the shared "Setup" help keyword.
        HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
    End Sub

    ''' <summary>
    ''' One handler serves both address boxes. It trims the text first. An empty box passes
    ''' validation, so the user can still leave the field. A non-empty invalid address is cleared,
    ''' and setting Cancel keeps focus in that box.
    ''' </summary>
    Private Sub txtEmailAddress_Validating(ByVal sender As Object, _
    ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEmailAddress2.Validating, _
            txtEmailAddress1.Validating
        If TypeOf sender Is TextBox Then
            With CType(sender, TextBox)
                .Text = Trim(.Text)
                If String.Compare(.Text, String.Empty, False) <> 0 AndAlso Not IsValidEmailAddress(.Text) Then
                    MessageBox.Show(String.Format("'{0}' is not a valid email address.{1}{1}" & _
                            "Please input it again.", .Text, _
                            ControlChars.CrLf), _
                            State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    .Text = String.Empty
                    e.Cancel = True
                End If
            End With
        End If
    End Sub

#Region " Properties "

    Friend ReadOnly Property FromEmailAddress() As String
        Get
            Dim s As String = String.Empty

            ' Recomputes the password from the first address and compares it case-sensitively with
            ' the typed password after trimming and upper-casing it. The first box was already
            ' trimmed by validation. An empty result means the password did not match.
            If String.Compare(GeneratePassword(txtEmailAddress1.Text), _
            Trim(UCase(txtPassword.Text)), False) = 0 Then s = txtEmailAddress1.Text
            Return s
        End Get
    End Property

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    ''' <summary>
    ''' Shared by every instance; the Load handler passes it to HelpProvider1.
    ''' </summary>
    Private Const m_HelpKeyword As String = "Setup"
#End Region

End Class
