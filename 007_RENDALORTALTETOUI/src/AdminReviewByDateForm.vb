' Lists race dates in a grid and lets an administrator act on a chosen date: open that day's races
' in a results form, validate sailed races, cancel unsailed races, or print each race's results.
' FillDataGrid refills the shared RacesBydate temp table and rebinds the grid. It runs on load,
' when the tandem option changes, after a validate or cancel, and when any opened results form
' reports a result change. The tandem menu item is restored from State on load and saved back on
' close. Both the grid fill and the per-date race lookups read that setting. The race schedule can
' also be output as a print, web or Excel document.
Imports Microsoft.VisualBasic.ControlChars
Imports RENDALOR.TALTETO.BL

Public Class AdminReviewByDateForm
    Inherits MDIChildBaseForm

    ''' <summary>
    ''' Holds the results form opened last; RaceResultChanged of every opened form is hooked up
    ''' when it is opened, so changes in any of them refresh this grid.
    ''' </summary>
    Private WithEvents frmRaceResults As ResultsofRaceForm
#Region " Variables "
    ''' <summary>
    ''' Exposed through the shared HelpKeyword property and handed to the MDI form's help provider
    ''' on load.
    ''' </summary>
    Const m_HelpKeyword As String = "Review by date"
#End Region

#Region " Properties  "
#End Region

#Region " Methods "

    ''' <summary>
    ''' Automatic columns are turned off so the grid shows only the designer's columns, whose names
    ''' the click handler matches to pick an action.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.dgvReviewBydate.AutoGenerateColumns = False
    End Sub

    Private Sub AdminReviewByDateForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Commits pending changes in the shared data before the grid is built from it.
            MyState.MyHRRDB.AcceptChanges()

            ' If the stored value differs from the current one, CheckedChanged fires and fills the
            ' grid before the explicit fill below.
            msiIncludeTandem.Checked = State.IncludeTandemInReviewByDate

            FillDataGrid()

            MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)

        Catch ex As Exception
            ErrorMessage("AdminReviewByDateForm - AdminReviewByDateForm_Load", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The closing path saves the data and stores the tandem choice so the next load restores it;
    ''' miClose also ends up here.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyState.MyHRRDB.RENDALORAcceptChanges()

        State.IncludeTandemInReviewByDate = msiIncludeTandem.Checked

        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Private Sub dgvReviewBydate_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvReviewBydate.CellClick
        Try
            ' Header clicks have a row or column index of -1 and are ignored, as are clicks on
            ' non-button columns.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso _
                TypeOf (Me.dgvReviewBydate.Columns(e.ColumnIndex)) Is DataGridViewButtonColumn Then


                If String.Compare(Me.dgvReviewBydate.Columns(e.ColumnIndex).Name, "colReview", True) = 0 Then

                    ' The table row is taken from the grid row's bound item, so sorting the grid
                    ' does not change which date is used.
                    Dim racesBydate As TempTables.RacesBydateRow = CType(CType(Me.dgvReviewBydate.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, TempTables.RacesBydateRow)
                    ' The range covers the whole day: if thisDate is midnight at the start of a
                    ' day, the end is that day at 23:59:59.
                    Dim races As List(Of HRRDB.tblRacesRow) = MyState.MyHRRDB.tblRaces.GetRaces(racesBydate.thisDate, racesBydate.thisDate.AddDays(1).AddSeconds(-1), msiIncludeTandem.Checked)

                    ' The field keeps only the latest form, but each form's event is hooked here,
                    ' so every open results form can still trigger a refresh.
                    frmRaceResults = New ResultsofRaceForm(races) With {.MdiParent = MyState.MyMDIForm}
                    AddHandler frmRaceResults.RaceResultChanged, AddressOf frmRaceResults_RaceResultChanged
                    frmRaceResults.Show()

                ElseIf String.Compare(Me.dgvReviewBydate.Columns(e.ColumnIndex).Name, "colValidate", True) = 0 Then

                    ' Same end-of-day bound as Review; the validation uses this single instant,
                    ' not a start-to-end range.
                    Dim thisDateEnd As Date = CType(CType(Me.dgvReviewBydate.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, TempTables.RacesBydateRow).thisDate.AddDays(1).AddSeconds(-1)
                    Dim res As DialogResult = MessageBox.Show( _
                        String.Format("Validate all races with starts before midnight on {0} that have been sailed.{1}", thisDateEnd.ToLongDateString, NewLine) & _
                        "Race officers will no longer be able to alter results," & _
                        String.Format("{0}although administrators can do so after altering the race status back to Provisional.", NewLine), _
                        MyState.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.None)

                    ' Cancel leaves the data untouched; only OK changes race statuses.
                    Select Case res
                        Case Windows.Forms.DialogResult.Cancel
                        'do nothing
                        Case Windows.Forms.DialogResult.OK
                            ' The returned count is reported, then the grid is refilled so the
                            ' date rows show the new statuses.
                            Dim validatedRaceCount As Integer = MyState.MyHRRDB.tblRaces.Validate(thisDateEnd)
                            MessageBox.Show(String.Format("{0} races were validated.", validatedRaceCount), MyState.MyAssemblyInfo.ProductName, MessageBoxButtons.OK)
                            FillDataGrid()
                    End Select

                ElseIf String.Compare(Me.dgvReviewBydate.Columns(e.ColumnIndex).Name, "colCancel", True) = 0 Then

                    ' Cancelling uses the same end-of-day instant as validating.
                    Dim thisDateEnd As Date = CType(CType(Me.dgvReviewBydate.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, TempTables.RacesBydateRow).thisDate.AddDays(1).AddSeconds(-1)
                    Dim res As DialogResult = MessageBox.Show( _
                        String.Format("Cancel all races with starts before midnight on {0} that have not been sailed.", thisDateEnd.ToLongDateString) & NewLine & _
                        "Race officers will no longer be able to input any results for these races," & _
                        String.Format("{0}although administrators can do so after altering the race status back to Unsailed.", NewLine), _
                        MyState.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.None)

                    Select Case res
                        Case Windows.Forms.DialogResult.Cancel
                        'do nothing
                        Case Windows.Forms.DialogResult.OK
                            ' Returns how many races were cancelled; a refill follows, as it does
                            ' after validation.
                            Dim cancelledRaceCount As Integer = MyState.MyHRRDB.tblRaces.Cancel(thisDateEnd)
                            MessageBox.Show(String.Format("{0} races were cancelled.", cancelledRaceCount), MyState.MyAssemblyInfo.ProductName, MessageBoxButtons.OK)
                            FillDataGrid()
                    End Select

                ElseIf String.Compare(Me.dgvReviewBydate.Columns(e.ColumnIndex).Name, "colPrint", True) = 0 Then
                    Dim racesBydate As TempTables.RacesBydateRow = CType(CType(Me.dgvReviewBydate.Rows(e.RowIndex).DataBoundItem, System.Data.DataRowView).Row, TempTables.RacesBydateRow)
                    ' Uses the same date range and tandem choice as Review, so both buttons act on
                    ' the same set of races.
                    Dim races As List(Of HRRDB.tblRacesRow) = MyState.MyHRRDB.tblRaces.GetRaces(racesBydate.thisDate, racesBydate.thisDate.AddDays(1).AddSeconds(-1), msiIncludeTandem.Checked)
                    Dim racecount As Integer = 0
                    For Each race As HRRDB.tblRacesRow In races
                        ' Races without results are skipped. racecount counts only printed races,
                        ' so the warning also appears when the day has races but none has results.
                        If race.HasResults Then
                            ' Stopwatch-style output is requested when the club setting is on or
                            ' the race has heats. The provisional mark comes from the race's
                            ' series.
                            PrintPage(Outputs.Documents.GetRaceResultsDoc( _
                                race, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage, race.tblSeriesRow.MarkProvisional, _
                                State.IncludeSeriesPointsInSingleResults, False, State.UseStopWatch OrElse race.HasHeats, False), _
                                 MyState, False, Outputs.Enum_DocType.RaceResults, Me)
                            racecount += 1
                        End If
                    Next
                    If racecount <= 0 Then
                        MessageBox.Show("There are no races with results to print.", MyState.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminReviewByDateForm - dgvReviewBydate_CellClick", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The table lives in MyState.MyTempTables and is refilled in place, so every fill reflects the
    ''' current tandem choice.
    ''' </summary>
    Private Sub FillDataGrid()
        MyState.MyTempTables.RacesBydate.FillRacesByDate(msiIncludeTandem.Checked)
        dgvReviewBydate.DataSource = MyState.MyTempTables.RacesBydate
    End Sub

    'close the form
    Private Sub miClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClose.Click
        Try
            ' Closing from the menu goes through the baseline button, so it saves the data and the
            ' tandem setting just like the button.
            Me.btnBaselineRight.PerformClick()

        Catch ex As Exception
            ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    'add the tandem option to the option menu
    Private Sub miOptions_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOptions.DropDownOpening
        ' Checked on every menu opening. With no tandem series the item is disabled but its
        ' checked state is left as it was.
        If MyState.MyHRRDB.tblSeries.NumberOfTandemSeries <= 0 Then
            msiIncludeTandem.Enabled = False
            msiIncludeTandem.Text = "There are no tandem series to show"
        Else
            msiIncludeTandem.Enabled = True
            msiIncludeTandem.Text = "Include tandem series"
        End If
    End Sub

    'include the tandem races and reload the table
    Private Sub msiIncludeTandem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiIncludeTandem.CheckedChanged
        Try
            ' Any change to the tandem option refills the grid at once.
            FillDataGrid()

        Catch ex As Exception
            ErrorMessage("msiIncludeTandem_CheckedChanged", ex)
        End Try
    End Sub

    Private Sub msiOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiRaceSchedule.Click, mssiPrintRaceSchedule.Click, mssiWebRaceSchedule.Click, mssiExcelRaceSchedule.Click
        Try
            ' The schedule is built from the whole temp table set, the same object that holds the
            ' grid's table.
            Dim doc As Outputs.OutputDocument = Outputs.Documents.GetRaceStatusListDoc( _
                State.ClubName, MyState.MyTempTables, State.TopLeftPrintImage, State.TopRightPrintImage)

            ' The top-level menu item prints, just like its print sub-item.
            If sender Is msiRaceSchedule OrElse sender Is mssiPrintRaceSchedule Then
                PrintPage(doc, MyState, True, Outputs.Enum_DocType.RaceSchedule, Me)
            ElseIf sender Is mssiWebRaceSchedule Then
                WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelRaceSchedule Then
                ExcelPage(doc, Me, "RaceSchedule")
            End If

        Catch ex As Exception
            ErrorMessage("AdminReviewByDateForm - msiPrint_Click", ex)
        End Try
    End Sub

    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            ' Shared, so the keyword can be read without an instance of the form.
            Return AdminReviewByDateForm.m_HelpKeyword
        End Get
    End Property

    Private Sub frmRaceResults_RaceResultChanged(ByVal sender As System.Object, ByVal e As ResultsofRaceForm.RaceResultChangedEventArgs)
        Try
            ' Only result changes refresh the grid; other kinds of change reported by the results
            ' form are ignored.
            If e.Change = ResultsofRaceForm.RaceResultChangedEventArgs.WhatHasChanged.Result Then
                Me.FillDataGrid()
            End If
        Catch ex As Exception
            ErrorMessage("frmRaceResults_RaceResultChanged", ex)
        End Try
    End Sub
#End Region

End Class
