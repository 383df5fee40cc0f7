' Builds and sends one HTML mail message to every address in lbTo, using
' RENDALORWebsiteEmailerIF.SendGeneralEmail. The constructor wraps the given address strings, the
' Load handler puts them in lbTo with the stored from address, and the check box adds or removes
' the addresses in State.EmailCopyAddresses. LoadComplete keeps the check box handler idle until
' Load has run. The OK handler reads lbTo at click time, so the message goes to whatever the list
' holds then.
Imports RENDALOR.TALTETO.BL
Imports System.Net.Mail

Public Class SendEmailsDialogue

    ''' <summary>
    ''' Pairs an address with a flag that marks entries added by the copy check box, so unchecking
    ''' it removes only those entries.
    ''' </summary>
    Private Class RENDALOREmailAddress

        Public Property Address As String
        Public Property IsCopyAddress As Boolean

        Public Sub New(ByVal EmailAddress As String, ByVal ThisIsACopyAddress As Boolean)
            Address = EmailAddress
            IsCopyAddress = ThisIsACopyAddress
        End Sub

        ''' <summary>
        ''' lbTo displays items through this text, and btnOK_Click uses the same trimmed text as the
        ''' recipient address.
        ''' </summary>
        Public Overrides Function toString() As String
            Return Trim(Address)
        End Function

    End Class

    Private Const m_HelpKeyword As String = "Send Emails"

    Private ReadOnly ToList As List(Of RENDALOREmailAddress)
    Private ReadOnly Subject As String
    Private LoadComplete As Boolean

    Sub New(ByVal ToAddressList As List(Of String), ByVal thisSubject As String)
        MyBase.New()
        InitializeComponent()
        ToList = New List(Of RENDALOREmailAddress)
        For Each ThisAddress In ToAddressList
            ToList.Add(New RENDALOREmailAddress(ThisAddress, False))
        Next
        Subject = thisSubject
        btnOK.Text = "Send"
        ' With no accept button, pressing Enter does not trigger the send.
        AcceptButton = Nothing
    End Sub

    Protected Overrides Sub btnOK_Click(sender As Object, e As EventArgs)
        Dim c As Cursor = Cursor
        Try
            Cursor = Cursors.WaitCursor
            ' The count is taken before the message is built and is only used in the success
            ' message.
            Dim NumberOfEmailsToSend As Integer = lbTo.Items.Count
            If NumberOfEmailsToSend > 0 Then

                Dim m As New MailMessage()
                m.From = New System.Net.Mail.MailAddress(Trim(txtFrom.Text))
                m.Subject = Trim(txtSubject.Text)
                m.Body = RENDALORBase.ToHTML(Trim(rtbBody.Text))
                m.IsBodyHtml = True

                ' The message is disposed once the send and its report finish, and also if either
                ' throws.
                Using m
                    For Each ThisEmailAddress In lbTo.Items
                        m.To.Add(CType(ThisEmailAddress, RENDALOREmailAddress).ToString())
                    Next
                    Dim Results As String = Trim(RENDALORWebsiteEmailerIF.SendGeneralEmail(m, State.IsDebug))
                    ' Only a result of exactly "OK" shows "N emails sent." with an information
                    ' icon and the assembly's product name. Any other text is shown as it is, with
                    ' a warning icon and Application.ProductName. This includes "OK" followed by
                    ' more text. For example, three list items and "OK" give "3 emails sent.".
                    MessageBox.Show(If(Results.StartsWith("OK"), If(Results.Length = 2, String.Format("{0} emails sent.", NumberOfEmailsToSend), Results), Results), If(Results.StartsWith("OK"), If(Results.Length = 2, State.MyAssemblyInfo.ProductName, Application.ProductName), Application.ProductName), MessageBoxButtons.OK, If(Results.StartsWith("OK"), If(Results.Length = 2, MessageBoxIcon.Information, MessageBoxIcon.Warning), MessageBoxIcon.Warning))
                End Using
            Else
                MessageBox.Show("No emails sent.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The base handler runs whether or not anything was sent, but not after an exception.
            MyBase.btnOK_Click(sender, e)
        Catch ex As Exception
            Misc.ErrorMessage("SendEmailsDialogue - btnOK_Click", ex)
        Finally
            Cursor = c
        End Try
    End Sub

    Private Sub SendEmailsDialogue_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Trim(State.EmailFromAddress) = String.Empty Then
                MessageBox.Show("You need to go to the Setup screen and set a from address before you can send emails.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' With no from address the dialogue closes with Abort. The help keyword and
                ' LoadComplete are still set afterwards.
                DialogResult = Windows.Forms.DialogResult.Abort
                Close()
            Else
                txtFrom.Text = State.EmailFromAddress
                txtSubject.Text = Subject
                For Each ThisEmailAddress In ToList
                    lbTo.Items.Add(ThisEmailAddress)
                Next
                ' The check box can only be used when there are copy addresses to add.
                chkCopyEmailToOfficials.Enabled = (State.EmailCopyAddresses.Count > 0)
            End If
            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
            LoadComplete = True
        Catch ex As Exception
            Misc.ErrorMessage("SendEmailsDialogue - SendEmailsDialogue_Load", ex)
        End Try
    End Sub

    Friend Shared ReadOnly Property HelpKeyword As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Private Sub chkCopyEmailToOfficials_CheckedChanged(sender As Object, e As EventArgs) Handles chkCopyEmailToOfficials.CheckedChanged
        Try
            ' Keeps changes to the check box from touching lbTo before Load has filled it.
            If LoadComplete Then
                If chkCopyEmailToOfficials.Checked Then
                    For Each ThisUserEmailAddress In State.EmailCopyAddresses
                        lbTo.Items.Add(New RENDALOREmailAddress(ThisUserEmailAddress, True))
                    Next
                Else
                    ' Walks backwards so each removal does not shift the indices still to be
                    ' visited.
                    For i = lbTo.Items.Count - 1 To 0 Step -1
                        If CType(lbTo.Items(i), RENDALOREmailAddress).IsCopyAddress Then
                            lbTo.Items.RemoveAt(i)
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("chkCopyEmailToOfficials_CheckedChanged", ex)
        End Try
    End Sub

    Private Sub cmsiPaste_Click(sender As Object, e As EventArgs) Handles cmsiPaste.Click
        Try
            rtbBody.Paste()
        Catch ex As Exception
            Misc.ErrorMessage("cmsiPaste_Click", ex)
        End Try
    End Sub

End Class
