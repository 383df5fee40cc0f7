' Handlers for the admin setup form's online-service and default-scoring controls. The CRS login
' checks the connection, tests the service, logs in for a club key and then checks the account's
' expiry. It reports each outcome in the login button's own text and colour, and enables the other
' CRS controls only when logged in. Credentials, event and result-set choices are copied into
' State as they are made. The scoring grid stores points to add in thousandths and shows them as
' decimals, and it maps combo cells between key and display text; CellValidating and DataError
' finish edits through the same parsing path.
Imports RENDALOR.TALTETO.BL.RENDALORBase

Imports RENDALOR.TALTETO.BL

Imports RENDALOR.TALTETO.Outputs
Imports FileInOut.Output

Partial Public Class AdminSetupForm
    Inherits MDIChildBaseForm

#Region "Tabs"

    ''' <summary>
    ''' Members after none take 1 to 5 in declared order (BasicPage 1, OnlineServicesPage 5), so
    ''' inserting a member renumbers those after it wherever the numbers are stored or compared.
    ''' </summary>
    Public Enum enum_SetupTab
        none = 0
        BasicPage
        DefaultScoringPage
        SelectionFlagpage
        HcapAnalysispage
        OnlineServicesPage
    End Enum

#End Region ' Tabs

#Region "Internet Access"

#End Region ' Internet Access

#Region "CRS"

    ''' <summary>
    ''' Each failing check sets LoggedIn to False and puts its reason in the button's text in red,
    ''' so the button also serves as the status display.
    ''' </summary>
    Private Sub btnCRSLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnCRSLogin.Click

        ' Set only when the login worked but the account has run out, so the Finally block can
        ' still enable the admin button.
        Dim IsExpired As Boolean = False
        Try
            ' Reset to 12 point bold on every click; the size is cut back below once the final
            ' message is known.
            btnCRSLogin.Font = New Font(btnCRSLogin.Font.FontFamily.Name, 12, FontStyle.Bold)

            ' Trimmed in place so stray spaces neither pass the emptiness checks nor get stored as
            ' credentials.
            txtCRSLogin.Text = Trim(txtCRSLogin.Text)
            txtCRSPwd.Text = Trim(txtCRSPwd.Text)

            If MyState.IsConnectedToInternet Then
                If Not txtCRSLogin.Text = String.Empty Then
                    If Not txtCRSPwd.Text = String.Empty Then
                        ' A reachability test runs before any credentials are sent; anything but
                        ' "OK" (compared case-insensitively) is shown as-is on the button.
                        Dim TestResult As String = MyState.MyCRS.TestConnection

                        If String.Compare(TestResult, "OK", True) = 0 Then
                            MyState.CRS_ClubKey = MyState.MyCRS.LoginClub(txtCRSLogin.Text, txtCRSPwd.Text)
                            ' The key decides the outcome: below zero is treated as a lost
                            ' connection and clears IsConnectedToInternet, zero means the
                            ' credentials were refused, and a positive key is a club whose expiry
                            ' must still be checked.
                            Select Case MyState.CRS_ClubKey
                                Case Is < 0
                                    LoggedIn = False
                                    btnCRSLogin.Text = "Offline"
                                    btnCRSLogin.ForeColor = Color.Red
                                    txtCRSLogin.Text = String.Empty
                                    txtCRSPwd.Text = String.Empty
                                    MyState.IsConnectedToInternet = False
                                Case Is = 0
                                    LoggedIn = False
                                    btnCRSLogin.Text = String.Format("Cannot log in.{0}Please reset details and click here again.", vbCrLf)
                                    btnCRSLogin.ForeColor = Color.Red
                                    txtCRSLogin.Text = String.Empty
                                    txtCRSPwd.Text = String.Empty
                                Case Else
                                    ' Credentials reach State only on this path, after a positive
                                    ' key and an expiry later than Now; every failure clears the
                                    ' text boxes instead.
                                    Dim Expiry As Date = MyState.MyCRS.GetExpiryDate(MyState.CRS_ClubKey)

                                    If Expiry > Now Then
                                        LoggedIn = True
                                        State.CRS_LoginName = txtCRSLogin.Text
                                        State.CRS_Password = txtCRSPwd.Text
                                        btnCRSLogin.Text = "Login OK"
                                        btnCRSLogin.ForeColor = Color.Green
                                    Else
                                        LoggedIn = False
                                        IsExpired = True
                                        btnCRSLogin.Text = String.Format("Account expired.{0}Click below to administer your account.", vbCrLf)
                                        btnCRSLogin.ForeColor = Color.Red
                                        txtCRSLogin.Text = String.Empty
                                        txtCRSPwd.Text = String.Empty
                                        ' The admin button turns green because the Finally block
                                        ' enables it while IsExpired is True.
                                        btnCRSAdmin.ForeColor = Color.Green
                                    End If
                            End Select
                        Else
                            LoggedIn = False

                            btnCRSLogin.ForeColor = Color.Red
                            btnCRSLogin.Text = TestResult
                        End If
                    Else
                        LoggedIn = False
                        btnCRSLogin.Text = "You must enter a password."
                        btnCRSLogin.ForeColor = Color.Red
                        txtCRSPwd.Focus()
                    End If
                Else
                    LoggedIn = False
                    btnCRSLogin.Text = "You have not set a login name"
                    btnCRSLogin.ForeColor = Color.Red
                    txtCRSLogin.Focus()
                End If
            Else
                LoggedIn = False
                MessageBox.Show(
                    String.Format("You do not seem to be connected to the Internet.{0}", vbCrLf) &
                    String.Format("You cannot set up RENDALOR's Club Results Service without a connection.{0}{0}", vbCrLf) &
                    "Please check your connection and try again.",
                    State.MyAssemblyInfo.ProductName,
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Exclamation)
                MDIform.CheckInternetConnectionAndLatestVersion()
            End If

            ' Long messages such as the two-line refusal text drop to 8 point regular; "Login OK"
            ' (8 characters) and "Offline" (7) stay at 12 point bold.
            If btnCRSLogin.Text.Length > 10 Then
                btnCRSLogin.Font = New Font(btnCRSLogin.Font.FontFamily.Name, 8, FontStyle.Regular)
            End If

        Catch ex As System.Net.WebException
            ' A WebException from the test or the login is reported as no connection rather than
            ' through ErrorMessage; unlike the offline branch, it leaves IsConnectedToInternet
            ' unchanged.
            LoggedIn = False
            MessageBox.Show(
                String.Format("You do not seem to be connected to the Internet.{0}", vbCrLf) &
                String.Format("You cannot set up RENDALOR's Club Results Service without a connection.{0}{0}", vbCrLf) &
                "Please check your connection and try again.",
                State.MyAssemblyInfo.ProductName,
                MessageBoxButtons.OK,
                MessageBoxIcon.Exclamation)
        Catch ex As Exception
            LoggedIn = False
            ErrorMessage("UploadLoginCRSDialogue - btnLogin_Click", ex)
        Finally
            ' Runs after success, failure or exception, so the dependent controls always match the
            ' final LoggedIn value.
            btnCRSView.Enabled = LoggedIn
            btnCRSAdmin.Enabled = If(LoggedIn, True, IsExpired)
            ' Called on every attempt, logged in or not, and its result replaces
            ' NumberOfResultSets.
            NumberOfResultSets = SetupCRSResultSets(-1)
            cmbCRSResultSets.Enabled = LoggedIn
            cmbCRSEmailPolicy.Enabled = LoggedIn
        End Try
    End Sub

    ''' <summary>
    ''' Immutable item for cmbCRSResultSets; only DSKey, DSName and DSNotes are exposed as
    ''' properties.
    ''' </summary>
    Private Class ResultSetDetails
        Private ReadOnly m_ClubKey As Integer
        Private ReadOnly m_DSKey As Integer
        Private ReadOnly m_DSName As String
        Private ReadOnly m_DSNotes As String
        Private ReadOnly m_LastTimeUsed As Date

        Public Sub New(ByVal thisDSKey As Integer,
                       ByVal thisClubKey As Integer,
                       ByVal thisDSname As String,
                       ByVal thisDSNotes As String,
                       ByVal thisLastTimeUsed As Date)
            m_DSKey = thisDSKey
            m_ClubKey = thisClubKey
            m_DSName = thisDSname
            m_DSNotes = thisDSNotes
            m_LastTimeUsed = thisLastTimeUsed
        End Sub

        ''' <summary>
        ''' The combo box shows items through ToString, so a set named "Summer" with notes "Fleet A"
        ''' appears as "Summer - Fleet A".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("{0} - {1}", DSName, DSNotes)
        End Function

        Public ReadOnly Property DSKey As Integer
            Get
                Return m_DSKey
            End Get
        End Property

        Public ReadOnly Property DSName As String
            Get
                Return m_DSName
            End Get
        End Property

        Public ReadOnly Property DSNotes As String
            Get
                Return m_DSNotes
            End Get
        End Property

    End Class

    ''' <summary>
    ''' With a set selected, its DSKey is appended as a query string to State.CRS_PreviewURL (key 42
    ''' gives "?DSKey=42"), and Process.Start passes the address to the system's default handler.
    ''' </summary>
    Private Sub btnCRSView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCRSView.Click
        Try
            If GetSelectedResultSet() Is Nothing Then
                MessageBox.Show("You need to make a result set before you can see any results.",
                                State.MyAssemblyInfo.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Process.Start(State.CRS_PreviewURL &
                              String.Format("?DSKey={0}", GetSelectedResultSet().DSKey))
            End If
        Catch ex As Exception
            ErrorMessage("btnCRSView_Click", ex)
        End Try
    End Sub

#End Region ' CRS

#Region "SailRacer"

    ''' <summary>
    ''' The event combo and its label are cleared and hidden first, so a failed or empty fetch
    ''' leaves them hidden.
    ''' </summary>
    Private Sub btnSREvents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSREvents.Click
        Try
            cmbSREvent.Items.Clear()
            cmbSREvent.Visible = False
            labSRChooseEvent.Visible = False

            Dim login As String = Trim(txtSRLogin.Text)
            Dim pwd As String = Trim(txtSRPassword.Text)

            If login.Length < 1 Then
                MessageBox.Show("You must specify a valid SailRacer login")
                txtSRLogin.Focus()
            ElseIf pwd.Length < 1 Then
                MessageBox.Show("You must specify a valid SailRacer password")
                txtSRPassword.Focus()
            Else
                ' Credentials are saved to State before the fetch, so they are kept even if the
                ' fetch throws.
                State.SailRacerLogin = login
                State.SailRacerPassword = pwd

                Dim p As New SailRacerIF
                Dim ev As List(Of SailRacerEvent) = SailRacerIF.GetEvents(State.SailRacerLogin, State.SailRacerPassword)

                For Each r As SailRacerEvent In ev
                    cmbSREvent.Items.Add(r)
                Next

                If cmbSREvent.Items.Count >= 1 Then
                    labSRChooseEvent.Visible = True
                    cmbSREvent.Visible = True

                    ' The stored event is found again by EventID because the fetched objects are
                    ' new instances; State then takes the instance from the new list.
                    For Each r As SailRacerEvent In ev
                        If r.EventID = State.SailRacerEvent.EventID Then
                            cmbSREvent.SelectedItem = r
                            State.SailRacerEvent = CType(cmbSREvent.SelectedItem, SailRacerEvent)
                            Exit For
                        End If
                    Next
                Else
                    labSRChooseEvent.Visible = False
                    cmbSREvent.Visible = False
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("btnSREvents_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both events so State.CRS_DSKey follows the selection however it changes; an empty
    ''' selection stores 0.
    ''' </summary>
    Private Sub cmbCRSResultSets_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cmbCRSResultSets.SelectedIndexChanged, cmbCRSResultSets.SelectedValueChanged
        If cmbCRSResultSets.SelectedItem Is Nothing Then
            State.CRS_DSKey = 0
        Else
            State.CRS_DSKey = CType(cmbCRSResultSets.SelectedItem, ResultSetDetails).DSKey
        End If
    End Sub

    Private Sub cmbSREvent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cmbSREvent.SelectedIndexChanged
        ' Each selection change is copied straight into State, including the one made in code when
        ' the stored event is reselected after a fetch.
        State.SailRacerEvent = CType(cmbSREvent.SelectedItem, SailRacerEvent)
    End Sub

#End Region ' SailRacer

#Region "RYAPY"

    ''' <summary>
    ''' Empty is accepted; otherwise the ID must be at most 10 characters and pass
    ''' IsPositiveInteger. Either failure cancels validation, which keeps focus in the box, and
    ''' clears the text, so "12345678901" (11 digits) or "12A4" is rejected and wiped.
    ''' </summary>
    Private Sub txtRYAPY_ClubID_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles txtRYAPY_ClubID.Validating
        txtRYAPY_ClubID.Text = Trim(txtRYAPY_ClubID.Text)

        If Not txtRYAPY_ClubID.Text = String.Empty Then
            ' The length test comes first, so an over-long value gets the length message even if
            ' it also holds non-digits.
            If txtRYAPY_ClubID.Text.Length > 10 Then
                e.Cancel = True
                MessageBox.Show("The RYA PY club ID is a pure number of 10 digits or less.",
                                My.Application.Info.Title,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                txtRYAPY_ClubID.Text = String.Empty
            ElseIf Not IsPositiveInteger(txtRYAPY_ClubID.Text) Then
                e.Cancel = True
                MessageBox.Show("The RYA PY club ID is a number with no non-digit characters.",
                                My.Application.Info.Title,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)
                txtRYAPY_ClubID.Text = String.Empty
            End If
        End If
    End Sub

    ''' <summary>
    ''' Warns only: e.Cancel is never set, so an empty password is accepted and focus may leave the
    ''' box.
    ''' </summary>
    Private Sub txtRYAPYClubPassword_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles txtRYAPYClubPassword.Validating
        txtRYAPYClubPassword.Text = Trim(txtRYAPYClubPassword.Text)
        If txtRYAPYClubPassword.Text Is Nothing OrElse
            txtRYAPYClubPassword.Text.Length < 1 Then
            MessageBox.Show("If you do not set a password you will not be able to upload results to the RYA PY web site.",
                            My.Application.Info.Title,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        End If
    End Sub

#End Region ' RYAPY

#Region "Default Scoring"

    Private Sub btnStartSequence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStartSequence.Click
        Try
            ' The dialog starts from the button's current text, so btnStartSequence.Text is both
            ' the display and the starting value; Cancel leaves State and the button unchanged.
            Using dlg As New EditStartSequenceDialogue("Default start sequence for new races", btnStartSequence.Text) With {.ShowApplyToAllRacesInSeries = False}
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    State.DefaultStartSequence = dlg.Value
                    btnStartSequence.Text = dlg.Value
                End If
            End Using
        Catch ex As Exception
            ErrorMessage("AdminSetupForm - btnStartSequence_Click", ex)
        End Try
    End Sub

    Private Sub btnTimeLimit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTimeLimit.Click
        Try
            ' Unlike the start sequence, this dialog starts from State.DefaultTimeLimit rather
            ' than from the button text.
            Using dlg As New EditTimeLimitDialogue("Default time limit for new races", State.DefaultTimeLimit) With {.ShowApplyToAllRacesInSeries = False}
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    State.DefaultTimeLimit = dlg.Value
                    btnTimeLimit.Text = dlg.Value
                End If
            End Using
        Catch ex As Exception
            ErrorMessage("AdminSetupForm - btnTimeLimit_Click", ex)
        End Try
    End Sub

    Private Sub dgvScoring_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) _
    Handles dgvScoring.CellFormatting
        Try
            ' Points to add are stored as thousandths and shown with as few decimals as the value
            ' needs: 2000 shows "2", 1500 shows "1.5", 1250 shows "1.25" and 1234 shows "1.234".
            If dgvScoring.Columns(e.ColumnIndex).Name = "colMilliPointsToAdd" Then
                If Not e.Value Is Nothing Then
                    Dim v As String = CType(e.Value, String)
                    If Not v = String.Empty Then
                        ' Integer.Parse throws on non-numeric text; the Catch below reports that
                        ' through ErrorMessage.
                        Dim n As Integer = Integer.Parse(v)
                        If 0 = (n Mod 1000) Then
                            e.Value = (n \ 1000).ToString("0")
                        ElseIf 0 = (n Mod 100) Then
                            e.Value = (CDec(n) / 1000D).ToString("0.0")
                        ElseIf 0 = (n Mod 10) Then
                            e.Value = (CDec(n) / 1000D).ToString("0.00")
                        Else
                            e.Value = (CDec(n) / 1000D).ToString("0.000")
                        End If
                        e.FormattingApplied = True
                    End If
                End If
            ElseIf TypeOf dgvScoring.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn AndAlso e.Value IsNot Nothing Then
                ' Mono shows a combo cell's key: show the text the column's list gives that key.
                Dim drv As DataRowView = ComboListRow(dgvScoring.Columns(e.ColumnIndex), e.Value, True)
                If drv IsNot Nothing Then
                    ' drv is the list row whose ValueMember equals the stored key; its
                    ' DisplayMember column supplies the shown text.
                    e.Value = drv(CType(dgvScoring.Columns(e.ColumnIndex), DataGridViewComboBoxColumn).DisplayMember)
                    e.FormattingApplied = True
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminSetupForm - dgvScoring_CellFormatting", ex)
        End Try
    End Sub

    Private Sub dgvScoring_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles dgvScoring.CellParsing
        Try
            If dgvScoring.Columns(e.ColumnIndex).Name = "colMilliPointsToAdd" Then
                Dim v As String = CType(e.Value, String)
                Dim n As Double = 1.0#
                ' Double.TryParse writes 0 to n when the text does not parse, so the 1.0 start
                ' value is replaced and unreadable input is stored as 0.
                Double.TryParse(v, n)
                ' Converts back to thousandths, so "1.5" becomes 1500 and "0.25" becomes 250; CInt
                ' rounds to the nearest whole thousandth.
                e.Value = CInt(n * 1000.0#)
                e.ParsingApplied = True
            ElseIf TypeOf dgvScoring.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                ' The chosen text back to its key.
                Dim drv As DataRowView = ComboListRow(dgvScoring.Columns(e.ColumnIndex), e.Value, False)
                If drv IsNot Nothing Then
                    ' The chosen text is replaced by the matching row's ValueMember key, which is
                    ' what the bound column holds; text with no match leaves ParsingApplied False.
                    e.Value = drv(CType(dgvScoring.Columns(e.ColumnIndex), DataGridViewComboBoxColumn).ValueMember)
                    e.ParsingApplied = True
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminSetupForm - dgvScoring_CellParsing", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The row of a combo column's list whose key (ByKey) or text equals Value; Nothing if none.
    ''' </summary>
    Private Shared Function ComboListRow(ByVal Column As DataGridViewColumn, ByVal Value As Object, ByVal ByKey As Boolean) As DataRowView
        ' The column's DataSource must be a BindingSource whose items are DataRowViews; any other
        ' source makes these casts throw, and the calling handlers catch that.
        With CType(Column, DataGridViewComboBoxColumn)
            For Each drv As DataRowView In CType(.DataSource, BindingSource)
                ' Equals compares type as well as value, so a key held as Integer does not match
                ' the same number held as a Long or a string; the first matching row wins.
                If drv(If(ByKey, .ValueMember, .DisplayMember)).Equals(Value) Then Return drv
            Next
        End With
        Return Nothing
    End Function

    ''' <summary>
    ''' Mono never raises CellParsing, parses a combo cell's text rather than its key, and opens a
    ''' combo cell on the first item of its list. So the editing combo is set to the cell's key, and
    ''' when an edit ends (CellValidating if Mono could parse the text, DataError if not) the text is
    ''' parsed by dgvScoring_CellParsing, written to the row, and the edit is closed.
    ''' </summary>
    Private Sub dgvScoring_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) _
    Handles dgvScoring.EditingControlShowing
        If TypeOf e.Control Is ComboBox Then CType(e.Control, ComboBox).SelectedValue = dgvScoring.CurrentCell.Value
    End Sub

    Private Sub dgvScoring_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles dgvScoring.CellValidating
        ' Once ParsedByThisForm has written the value and closed the edit, cancelling stops the
        ' grid from validating and committing the editor's text itself; when the form did not
        ' parse the text, validation goes ahead as normal.
        If ParsedByThisForm(e.RowIndex, e.ColumnIndex) Then e.Cancel = True
    End Sub

    Private Sub dgvScoring_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvScoring.DataError
        ' The Boolean result is not needed here; the call writes the parsed value and closes the
        ' edit when it can.
        ParsedByThisForm(e.RowIndex, e.ColumnIndex)
    End Sub

    ''' <summary>
    ''' Returns True only when a cell was in edit mode, dgvScoring_CellParsing accepted the editor's
    ''' text and the value was written; otherwise the grid keeps its own handling.
    ''' </summary>
    Private Function ParsedByThisForm(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Boolean
        If Not dgvScoring.IsCurrentCellInEditMode OrElse dgvScoring.EditingControl Is Nothing Then Return False
        Dim col As DataGridViewColumn = dgvScoring.Columns(ColumnIndex)
        ' Builds the same arguments the grid would pass to CellParsing, from the editor's text and
        ' the column's ValueType, so one parser serves both paths.
        Dim pe As New DataGridViewCellParsingEventArgs(RowIndex, ColumnIndex, dgvScoring.EditingControl.Text, col.ValueType, dgvScoring.CurrentCell.InheritedStyle)
        dgvScoring_CellParsing(dgvScoring, pe)
        If Not pe.ParsingApplied Then Return False
        ' The value goes straight into the bound DataRowView under the column's DataPropertyName,
        ' bypassing the cell, so the grid's rows must be bound to DataRowViews.
        CType(dgvScoring.Rows(RowIndex).DataBoundItem, DataRowView)(col.DataPropertyName) = pe.Value
        ' Discards the editor so its text cannot overwrite the value just written to the row.
        dgvScoring.CancelEdit()
        Return True
    End Function

#End Region ' Default Scoring

#Region "Selection Flag Visibility"

    Private Sub SeriesSwitchesControl_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles SeriesSwitchesControl1.Validated
        ' Copied to State only on Validated, after focus leaves the control and validation passes,
        ' so State lags the control until then.
        State.DefaultSeriesSwitches = CType(SeriesSwitchesControl1.Switches, SeriesSwitches)
    End Sub

    Private Sub msiPrintSelFlags_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles msiSelFlags.Click, mssiPrintSelFlags.Click, mssiWebSelFlags.Click, mssiExcelSelFlags.Click
        Try
            ' A new document is built on every click and then routed by sender: the web item to
            ' WebPage, msiSelFlags and mssiPrintSelFlags to PrintPage, and the Excel item to
            ' ExcelPage.
            Dim SelFlagsDoc As OutputDocument = Documents.GetSelFlagsDoc(State.ClubName, MyState.MyHRRDB, State.TopLeftPrintImage, State.TopRightPrintImage)

            If sender Is mssiWebSelFlags Then
                WebPage(SelFlagsDoc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)

            ElseIf sender Is msiSelFlags OrElse sender Is mssiPrintSelFlags Then
                PrintPage(SelFlagsDoc, MyState, True, Enum_DocType.SelFlags, Me)

            ElseIf sender Is mssiExcelSelFlags Then
                ExcelPage(SelFlagsDoc, Me, "SelectionFlags")

            End If
        Catch ex As Exception
            ErrorMessage("AdminSetupForm - msiPrintSelFlags_Click", ex)
        End Try
    End Sub

#End Region ' Selection Flag Visibility

End Class
