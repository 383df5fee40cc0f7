' Lets the user compare a result set's series held locally with those on the online results
' server, choose which to omit, and then push the changes to the server. Load fetches a combined
' local/server series table, adds a status image and an Omit flag to each row, and picks a default
' email policy from each row's status. The "Update server" click optionally wipes the server's
' series, refreshes classes, and starts a BackgroundWorker that deletes and re-uploads each
' changed series, reporting each stage back to the grid. When the worker finishes, the collected
' competitor emails and an optional officials summary are sent, the server's counters are updated,
' and the form closes.
Imports RENDALOR.TALTETO.BL
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Windows.Forms

Imports RENDALOR.TALTETO.BL.ResultsFileOut
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.CRSTempTables
Imports RENDALOR.TALTETO.BL.RENDALORBase

Public Class CRS_SeriesForm
    Inherits MDIChildBaseForm

    ''' <summary>
    ''' Returned by the shared HelpKeyword property and set as the MDI parent's help keyword in
    ''' Load.
    ''' </summary>
    Private Const m_HelpKeyword = "CRS"

    ''' <summary>
    ''' Key of the result set being uploaded; every server delete, upload and the preview link use
    ''' it.
    ''' </summary>
    Private ReadOnly DSKey As Integer

    ''' <summary>
    ''' Filled by the worker from each upload's reply and sent in RunWorkerCompleted. It is created
    ''' in Load only when the account has not expired.
    ''' </summary>
    Private EmailsToSend As List(Of MailMessage)
    Private TweetsToSend As List(Of String)
    ''' <summary>
    ''' Local series rows that were actually re-uploaded; SendResultEmailsToRaceOfficials builds the
    ''' officials' summary from it.
    ''' </summary>
    Private ReadOnly ListOfSeriesUpdated As List(Of HRRDB.tblSeriesRow)

    Private NumberOfRowsInGrid As Integer

    ''' <summary>
    ''' Table bound to the grid through bsSeries. Row order here is the order the worker uploads in
    ''' and the order the progress handler searches.
    ''' </summary>
    Private SeriesTable As tblCombinedSeriesDataTable

    ''' <summary>
    ''' Set in Load when the expiry date is before today; it makes the Update button click do
    ''' nothing.
    ''' </summary>
    Private accountExpired As Boolean = False

    Public Sub New(ByVal thisDSKey As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        DSKey = thisDSKey

        ' Add any initialization after the InitializeComponent() call.
        dgSeries.AutoGenerateColumns = False
        btnBaselineMiddle.Visible = True
        btnBaselineMiddle.Text = "Update server"
        btnBaselineRight.Text = "Cancel"
        ListOfSeriesUpdated = New List(Of HRRDB.tblSeriesRow)
    End Sub

    ''' <summary>
    ''' Immutable pair of series key and upload stage, passed as the worker's UserState so the UI
    ''' thread can recolour the matching row.
    ''' </summary>
    Private Class ProgressReport
        Enum ProgressMade
            UpdateStarting
            SeriesUpdated
            SeriesDeleted
        End Enum

        Private ReadOnly m_Progress As ProgressMade
        Private ReadOnly m_SeriesKey As Integer

        Public Sub New(ByVal thisSeriesKey As Integer, ByVal thisProgressMade As ProgressMade)
            m_SeriesKey = thisSeriesKey
            m_Progress = thisProgressMade
        End Sub

        Public ReadOnly Property Progress() As ProgressMade
            Get
                Return m_Progress
            End Get
        End Property

        Public ReadOnly Property SeriesKey() As Integer
            Get
                Return m_SeriesKey
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Builds a new 24x24 bitmap filled with one colour, pixel by pixel (576 SetPixel calls). It is
    ''' used as the row status swatch, and a fresh bitmap is made on every call.
    ''' </summary>
    Private Shared Function GetBitMapImage(ByVal Colour As Color) As Bitmap
        Const Imsize As Integer = 24
        GetBitMapImage = New Bitmap(Imsize, Imsize, Imaging.PixelFormat.Format24bppRgb)

        For i As Integer = 0 To GetBitMapImage.Width - 1
            For j As Integer = 0 To GetBitMapImage.Height - 1
                GetBitMapImage.SetPixel(i, j, Colour)
            Next
        Next

    End Function

    ''' <summary>
    ''' True when any row still has an email policy other than None. With no such row, the function
    ''' result keeps its default of False.
    ''' </summary>
    Private Function HasEmailsToSend() As Boolean
        For Each thisRow As tblCombinedSeriesRow In SeriesTable.Rows
            If thisRow.EmailKey <> CRSEmailsToSend.None Then
                HasEmailsToSend = True
            End If
        Next
    End Function

    ''' <summary>
    ''' True when any row is in a state other than OnServerAndUpToDate, including rows that exist
    ''' only on the server.
    ''' </summary>
    Private Function HasOutOfDateSeries() As Boolean
        HasOutOfDateSeries = False
        For Each thisRow As tblCombinedSeriesRow In SeriesTable.Rows
            If thisRow.SeriesStatus <> CRSSeriesStatus.OnServerAndUpToDate Then
                HasOutOfDateSeries = True
            End If
        Next
    End Function

    ''' <summary>
    ''' Runs on the UI thread, so DoEvents after each send lets the progress bar repaint. The result
    ''' is the total number of To recipients across all messages, not the message count. For
    ''' example, two messages with 3 and 1 recipients give 4.
    ''' </summary>
    Private Function SendResultEmailsToCompetitors(ByVal pb As ProgressBar) As Integer
        SendResultEmailsToCompetitors = 0
        pb.Minimum = 0
        pb.Maximum = EmailsToSend.Count

        For Each thisMail As MailMessage In EmailsToSend
            RENDALORWebsiteEmailerIF.SendGeneralEmail(thisMail, State.IsDebug)
            SendResultEmailsToCompetitors += thisMail.To.Count
            ' Clamped so the bar never goes past its maximum.
            pb.Value = Math.Min(pb.Maximum, pb.Value + 1)
            Application.DoEvents()
        Next
    End Function

    ''' <summary>
    ''' Sends one summary message about the series in ListOfSeriesUpdated and returns its To count.
    ''' The Using block disposes the message after sending.
    ''' </summary>
    Private Function SendResultEmailsToRaceOfficials() As Integer
        Using thisMail As MailMessage = New EmailToOfficials(DSKey, ListOfSeriesUpdated, State.EmailFromAddress, State.ClubName).GetMailMessage(State.EmailCopyAddresses)
            RENDALORWebsiteEmailerIF.SendGeneralEmail(thisMail, State.IsDebug)
            SendResultEmailsToRaceOfficials = thisMail.To.Count
        End Using
    End Function

    ''' <summary>
    ''' Runs the upload. It warns, but carries on, when emails are pending and no from address is
    ''' set. Any server-side deletes and the class update happen synchronously before the worker
    ''' starts. When nothing needs uploading and the force option is off, the click simply closes
    ''' the form.
    ''' </summary>
    Protected Overrides Sub btnBaselineMiddle_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        Dim cur As Cursor
        cur = Me.Cursor

        Try
            If Not accountExpired Then
                If HasEmailsToSend() AndAlso String.IsNullOrEmpty(State.EmailFromAddress) Then
                    MessageBox.Show("No 'from address' has been set for results emails." & vbNewLine & "No emails will be sent until you go to the Setup page and provide one.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                labBaselineBottom.Visible = True

                ' A forced complete update makes the worker process every row, even rows that are
                ' up to date.
                If (HasOutOfDateSeries() OrElse HasEmailsToSend() OrElse chkForceCompleteUpdate.Checked) AndAlso Not bgwUpdateServer.IsBusy Then
                    If chkForceCompleteUpdate.Checked Then
                        'Delete all the series on the server
                        labBaselineBottom.Text = "Deleting all the series on the server in this result set"
                        Application.DoEvents()

                        ' Under a forced update every series is deleted up front. The first failed
                        ' delete aborts the whole click through the outer Catch, and no upload
                        ' starts.
                        For Each thisRow As DataGridViewRow In dgSeries.Rows
                            Dim SeriesKey As Integer = DirectCast(CType(thisRow.DataBoundItem, DataRowView).Row.Item("SeriesKey"), Integer)
                            Dim err As String = MyState.MyCRS.DeleteSeries(DSKey, SeriesKey)
                            If String.Compare(err, String.Empty, False) <> 0 Then
                                Throw New RendalorException(String.Format("Cannot delete series {0}", SeriesKey))
                            End If
                        Next
                    End If

                    'Then update all the classes
                    labBaselineBottom.Text = "Updating the classes in this result set on the server."
                    Application.DoEvents()
                    ' Classes are refreshed before any series is uploaded, on the UI thread.
                    MyState.MyCRS.UpdateClasses(MyState.MyHRRDB, DSKey)

                    'Do this in the background thread.
                    labBaselineBottom.Text = "Uploading series to the server."
                    Application.DoEvents()
                    bgwUpdateServer.RunWorkerAsync()
                    ' Disabled so the worker cannot be started twice. The cursor is restored in
                    ' Finally straight away, because the worker runs asynchronously.
                    btnBaselineMiddle.Enabled = False
                Else
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ErrorMessage("UploadCRSSeriesForm - btnBaselineExit_Click", ex)
        Finally
            Me.Cursor = cur
        End Try
    End Sub

    ''' <summary>
    ''' While an upload is running this button only requests cancellation. The worker stops after
    ''' the current row, and RunWorkerCompleted still sends whatever emails were gathered up to that
    ''' point.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As EventArgs)
        If bgwUpdateServer.IsBusy Then
            bgwUpdateServer.CancelAsync()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' With SetToGrey, every row's status swatch is also reset to light grey.
    ''' </summary>
    Private Sub DeselectRows(ByVal SetToGrey As Boolean)
        For i As Integer = 0 To dgSeries.Rows.Count - 1
            dgSeries.Rows(i).Selected = False
            If SetToGrey Then dgSeries.Rows(i).Cells(0).Value = GetBitMapImage(Color.LightGray)
        Next
    End Sub

    ''' <summary>
    ''' Handling the event stops the grid from showing its default error dialog for binding or
    ''' formatting errors.
    ''' </summary>
    Private Sub dgSeries_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgSeries.DataError
        e.Cancel = True
    End Sub

    Private Sub miClose_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles miClose.Click
        Try
            ' Routed through the Cancel button, so the menu item also cancels a running upload
            ' instead of closing the form.
            btnBaselineRight.PerformClick()
        Catch ex As Exception
            ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only called with a positive count, so no server call is made when no email was sent.
    ''' </summary>
    Private Sub UpdateEmailCountOnServer(ByVal NumberOfEmailsSent As Integer)
        If NumberOfEmailsSent > 0 Then
            MyState.MyCRS.IncrementEmailCount(MyState.CRS_ClubKey, State.CRS_Password, State.CRS_DSKey, NumberOfEmailsSent)
        End If
    End Sub

    ''' <summary>
    ''' Worker body. For each row in table order it reports UpdateStarting, then decides whether the
    ''' row needs work. A row needs work when it is omitted, when a forced update is set, when it is
    ''' not up to date, or when it has an email policy. Such a row is deleted on the server and,
    ''' unless it is omitted or exists only on the server, uploaded again. A failure on one row
    ''' shows a message and moves on to the next row.
    ''' </summary>
    Private Sub UploadAllSeries(ByVal sender As System.Object, ByVal e As DoWorkEventArgs) Handles bgwUpdateServer.DoWork
        Try
            Dim LastOneUploaded As Boolean = False
            Dim Counter As Integer = 0

            EmailsToSend.Clear()
            TweetsToSend.Clear()

            Do
                ' Computed before processing. With 3 rows, Counter runs 0, 1, 2, and at Counter 2
                ' the test 2 >= 2 ends the loop after that row.
                LastOneUploaded = (Counter >= bsSeries.Count - 1)
                Dim CurrentRow As tblCombinedSeriesRow = CType(SeriesTable.Rows(Counter), tblCombinedSeriesRow)
                bgwUpdateServer.ReportProgress(0, New ProgressReport(CurrentRow.SeriesKey, ProgressReport.ProgressMade.UpdateStarting))

                Dim CRSStatus As CRSSeriesStatus = DirectCast(CurrentRow.Item("SeriesStatus"), CRSSeriesStatus)
                Dim Email As CRSEmailsToSend = DirectCast(CurrentRow.Item("EmailKey"), CRSEmailsToSend)
                Dim Omit As Boolean = CType(CurrentRow.Item("Omit"), Boolean)
                If Omit OrElse chkForceCompleteUpdate.Checked OrElse CRSStatus <> CRSSeriesStatus.OnServerAndUpToDate OrElse Email <> CRSEmailsToSend.None Then
                    'Only update if something has changed.
                    Try
                        Dim DeleteError As String = MyState.MyCRS.DeleteSeries(DSKey, CurrentRow.SeriesKey)
                        If String.Compare(DeleteError, String.Empty, False) <> 0 Then
                            Throw New RendalorException(String.Format("Cannot delete series {0}", CurrentRow.SeriesKey))
                        End If

                        ' Omitted rows and server-only rows stay deleted, so their swatch turns to
                        ' the not-on-server colour.
                        If Omit OrElse CRSStatus = CRSSeriesStatus.NotOnLocal Then
                            bgwUpdateServer.ReportProgress(0, New ProgressReport(CurrentRow.SeriesKey, ProgressReport.ProgressMade.SeriesDeleted))
                        Else
                            Dim ThisSeriesRow As HRRDB.tblSeriesRow = MyState.MyHRRDB.tblSeries.FindBySeriesKey(CurrentRow.SeriesKey)

                            ' If the local row cannot be found, the series is left deleted and no
                            ' further progress is reported, so its swatch stays grey.
                            If ThisSeriesRow IsNot Nothing Then
                                Using thisSeries As ResultsOfSeries = ThisSeriesRow.GetSeriesResults(Date.MaxValue, False, False)
                                    ' Series with more races than the configured limit are not
                                    ' uploaded. The row is reported as deleted, and the exception
                                    ' below is caught by the per-row handler, which shows the
                                    ' limit and the race count.
                                    If thisSeries.RaceResults.Count <= State.CRS_MaxRacesInSeries Then
                                        'Might return the out of memory exception
                                        Dim ReplyMessage As CRSIF.MessageList = MyState.MyCRS.UpdateSeries(thisSeries, DSKey, Email, State.ClubName, State.EmailFromAddress)

                                        ' Emails and tweets returned by the server are queued; the
                                        ' emails are sent in RunWorkerCompleted.
                                        EmailsToSend.AddRange(ReplyMessage.Emails)
                                        TweetsToSend.AddRange(ReplyMessage.Tweets)
                                        ListOfSeriesUpdated.Add(ThisSeriesRow)
                                        bgwUpdateServer.ReportProgress(0, New ProgressReport(CurrentRow.SeriesKey, ProgressReport.ProgressMade.SeriesUpdated))
                                    Else
                                        bgwUpdateServer.ReportProgress(0, New ProgressReport(ThisSeriesRow.SeriesKey, ProgressReport.ProgressMade.SeriesDeleted))
                                        Throw New RendalorException(String.Format("Series {0} in class {1} has {3} races. You cannot upload series with more than {2} races.", ThisSeriesRow.Name, ThisSeriesRow.tblClassesRow.Name, State.CRS_MaxRacesInSeries, thisSeries.RaceResults.Count))
                                    End If
                                End Using
                            End If
                        End If
                    Catch ex As Exception
                        MessageBox.Show(String.Format("Failed to upload a series.{0}{1}", vbNewLine, ex.Message), State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                Else
                    ' Rows that need nothing are still reported as updated, so their grey swatch
                    ' goes back to the up-to-date colour.
                    bgwUpdateServer.ReportProgress(0, New ProgressReport(CurrentRow.SeriesKey, ProgressReport.ProgressMade.SeriesUpdated))
                End If

                ' Cancellation is checked only between rows, so the current row always finishes.
                If bgwUpdateServer.CancellationPending Then
                    Exit Do
                Else
                    Counter += 1
                End If
            Loop Until LastOneUploaded
        Catch ex As Exception
            ErrorMessage("CRS_SeriesForm - UploadAllSeries", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears any selection the grid makes when the form is entered, without changing the swatches.
    ''' </summary>
    Private Sub UploadCRSSeriesForm_Enter(ByVal sender As System.Object, ByVal e As EventArgs) Handles Me.Enter
        Try
            DeselectRows(False)
        Catch ex As Exception
            ErrorMessage("CRS_SeriesForm - UploadCRSSeriesForm_Enter", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the account's expiry first. An expired account disables uploading and leaves
    ''' SeriesTable and the email lists unset. Otherwise it warns when fewer than 60 days remain,
    ''' then builds and binds the combined table.
    ''' </summary>
    Private Sub UploadCRSSeriesForm_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            panNotInLocal.BackColor = State.CRS_NotInLocalColour
            panNotOnServer.BackColor = State.CRS_NotOnServerColour
            panStatusOutOfDate.BackColor = State.CRS_OutOfDateColour
            panStatusUpToDate.BackColor = State.CRS_UpToDateColour

            bsEmailsRefTable.DataSource = MyState.MyRefTables.refCRSEmails
            Dim ExpiryDate As Date = MyState.MyCRS.GetExpiryDate(MyState.CRS_ClubKey)
            If ExpiryDate < Date.Now.Date Then
                accountExpired = True
                labHeader.Text = String.Format("Your account expired on {0}. You cannot upload new results until you extend your account.", ExpiryDate.ToLongDateString)
                btnBaselineMiddle.Enabled = False
            Else
                Dim TimeLeft As TimeSpan = ExpiryDate - Date.Now
                If TimeLeft < New TimeSpan(60, 0, 0, 0) Then
                    MessageBox.Show(String.Format("Your subscription to the Club Results Service will expire in {0} days.", TimeLeft.Days) & " Please go to Setup / Online Services and click the Administer your CRS account button to extend your subscription.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                accountExpired = False
                labHeader.Text = String.Format("Upload to club account '{0}' result set '{1}'", State.CRS_LoginName, MyState.MyCRS.DSName(State.CRS_DSKey))
                SeriesTable = MyState.MyCRS.GetCombinedSeriesTable(DSKey, MyState.MyHRRDB)

                ' Extra columns are added to the fetched table, so the grid can show a status
                ' swatch and an Omit tick for each row.
                SeriesTable.Columns.Add(New DataColumn("StatusImage", GetType(Bitmap)))
                SeriesTable.Columns.Add(New DataColumn("Omit", GetType(Boolean)))

                For Each thisRow As DataRow In SeriesTable.Rows
                    ' Rows that are up to date or exist only on the server default to no email.
                    ' Out-of-date and server-missing rows take the configured email policy.
                    Select Case DirectCast(thisRow("SeriesStatus"), CRSSeriesStatus)
                        Case CRSSeriesStatus.OnServerAndUpToDate
                            thisRow("StatusImage") = GetBitMapImage(State.CRS_UpToDateColour)
                            thisRow("EmailKey") = CRSEmailsToSend.None
                        Case CRSSeriesStatus.OnServerButOutOfDate
                            thisRow("StatusImage") = GetBitMapImage(State.CRS_OutOfDateColour)
                            thisRow("EmailKey") = State.CRS_EmailPolicy
                        Case CRSSeriesStatus.NotOnServer
                            thisRow("StatusImage") = GetBitMapImage(State.CRS_NotOnServerColour)
                            thisRow("EmailKey") = State.CRS_EmailPolicy
                        Case CRSSeriesStatus.NotOnLocal
                            thisRow("StatusImage") = GetBitMapImage(State.CRS_NotInLocalColour)
                            thisRow("EmailKey") = CRSEmailsToSend.None
                        Case Else
                            thisRow("StatusImage") = GetBitMapImage(State.CRS_UpToDateColour)
                            thisRow("EmailKey") = CRSEmailsToSend.None
                    End Select
                    thisRow("Omit") = False
                Next
                bsSeries.DataSource = SeriesTable

                NumberOfRowsInGrid = SeriesTable.Rows.Count

                EmailsToSend = New List(Of MailMessage)
                TweetsToSend = New List(Of String)
                ' Copying to officials is offered only when copy addresses are configured.
                chkCopyEmailsToOfficials.Enabled = State.EmailCopyAddresses.Count > 0
            End If
            MDIform.HelpProvider1.SetHelpKeyword(MDIform, Me.HelpKeyword)
        Catch ex As Exception
            ErrorMessage("UploadCRSSeriesForm - UploadCRSSeriesForm_Load", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the grid row whose SeriesKey matches the report and recolours its swatch: grey while
    ''' uploading, up-to-date colour when done, not-on-server colour when deleted. A key that is not
    ''' found falls back to row 0.
    ''' </summary>
    Private Sub UploadSeries_ProgressChanged(ByVal sender As System.Object, ByVal e As ProgressChangedEventArgs) Handles bgwUpdateServer.ProgressChanged
        Try
            Dim ThisRowNumber As Integer = 0
            Dim thisProgress As ProgressReport = CType(e.UserState, ProgressReport)

            For ThisRow As Integer = 0 To SeriesTable.Rows.Count - 1
                If DirectCast(SeriesTable.Rows(ThisRow).Item("SeriesKey"), Integer) = thisProgress.SeriesKey Then
                    ThisRowNumber = ThisRow
                    Exit For
                End If
            Next

            Select Case thisProgress.Progress
                Case ProgressReport.ProgressMade.UpdateStarting
                    dgSeries.Rows(ThisRowNumber).Cells(0).Value = GetBitMapImage(Color.Gray)
                Case ProgressReport.ProgressMade.SeriesUpdated
                    dgSeries.Rows(ThisRowNumber).Cells(0).Value = GetBitMapImage(State.CRS_UpToDateColour)
                Case ProgressReport.ProgressMade.SeriesDeleted
                    dgSeries.Rows(ThisRowNumber).Cells(0).Value = GetBitMapImage(State.CRS_NotOnServerColour)
            End Select

            ' Scrolling is only needed when some rows are off screen.
            If dgSeries.DisplayedRowCount(False) < bsSeries.Count Then
                'Try to keep the row being updated 4 away from the top of the screen (to give a couple before).
                Dim FirstDisplayedRow As Integer = ThisRowNumber - 3
                If FirstDisplayedRow < 0 Then
                    FirstDisplayedRow = 0
                ElseIf FirstDisplayedRow + dgSeries.DisplayedRowCount(False) + 1 > bsSeries.Count Then
                    'Not enough below display
                    FirstDisplayedRow = bsSeries.Count + 1 - dgSeries.DisplayedRowCount(False)
                End If
                dgSeries.FirstDisplayedCell = dgSeries.Rows(FirstDisplayedRow).Cells(0)
            End If

        Catch ex As Exception
            ErrorMessage("CRS_SeriesForm - UploadSeries_ProgressChanged", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Runs on the UI thread after the worker ends, whether it finished or was cancelled. It sends
    ''' competitor emails behind a temporary progress bar and optionally sends the officials' email.
    ''' It then records the update and the email count on the server, reports the totals, and offers
    ''' to open the results preview.
    ''' </summary>
    Private Sub UploadSeries_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUpdateServer.RunWorkerCompleted
        Try
            Const LabelWidth = 100
            Dim OldSeparateLabelsWidth As Integer = panSeparateLabels.Width
            ' The label panel is narrowed to 100 while the progress bar fills it, and its width is
            ' restored once sending is done.
            panSeparateLabels.Width = LabelWidth
            Dim pb As ProgressBar = New ProgressBar With {.Dock = DockStyle.Fill}
            panSeparateLabels.Controls.Add(pb)
            labBaselineBottom.Text = "Sending emails to competitors"
            Dim EmailsSentToCompetitors As Integer = SendResultEmailsToCompetitors(pb)
            panSeparateLabels.Controls.Remove(pb)
            panSeparateLabels.Width = OldSeparateLabelsWidth

            ' Stays 0 when copying to officials is unchecked, so the total passed on below counts
            ' only competitor emails.
            Dim EmailsSentToOfficials As Integer
            If chkCopyEmailsToOfficials.Checked Then
                labBaselineBottom.Text = "Sending emails to officials"
                Application.DoEvents()
                EmailsSentToOfficials = SendResultEmailsToRaceOfficials()
            End If

            ' Records the update on the server together with the program's version string.
            MyState.MyCRS.NoteUpdate(MyState.CRS_ClubKey, State.CRS_Password, State.CRS_DSKey, State.RENDALORVersion.ToString)
            UpdateEmailCountOnServer(EmailsSentToCompetitors + EmailsSentToOfficials)

            labBaselineBottom.Text = String.Empty
            Application.DoEvents()

            Dim ReplyMessage As String = String.Format("Your results have been updated on the server.{0}", vbNewLine)
            If EmailsSentToCompetitors = 1 Then
                ReplyMessage &= "One email was sent to a competitor."
            ElseIf EmailsSentToCompetitors > 1 Then
                ReplyMessage &= String.Format("{0} emails were sent to competitors.{1}", EmailsSentToCompetitors, vbNewLine)
            Else
                ReplyMessage &= String.Format("No emails were sent to competitors.{0}", vbNewLine)
            End If

            If EmailsSentToOfficials = 1 Then
                ReplyMessage &= String.Format("One email was sent to a race official.{0}", vbNewLine)
            ElseIf EmailsSentToOfficials > 1 Then
                ReplyMessage &= String.Format("{0} emails were sent to race officials.{1}", EmailsSentToOfficials, vbNewLine)
            End If

            ReplyMessage &= String.Format("{0}Would you like to see the results?", vbNewLine)
            ' The default button is No. Choosing Yes opens the preview page with this result set's
            ' key as the DSKey query value.
            If MessageBox.Show(ReplyMessage, State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start(State.CRS_PreviewURL & String.Format("?DSKey={0}", DSKey))
            End If

            Me.Close()
        Catch ex As Exception
            ErrorMessage("CRS_SeriesForm - UploadSeries_RunWorkerCompleted", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared so the help key can be read without an instance; Load uses it for the MDI parent's
    ''' help provider.
    ''' </summary>
    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
End Class
