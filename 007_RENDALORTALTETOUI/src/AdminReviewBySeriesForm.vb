' Shows every series in a grid (or only those in selected classes) so an administrator can tick
' series, open one series' results, produce status or winners reports, and email the boats in the
' ticked series. Each grid row's Tag holds its tblSeriesRow, and the checkbox in column 0 marks it
' as ticked; the actions on ticked series collect them from those two places. Load fills the grid
' from the filter setting kept in MyState, Shown copies that setting onto the filter menu, and
' FormClosing writes the menu state back. A results form opened from the grid raises
' SeriesUpdated, which rebuilds the grid.
Imports RENDALOR.TALTETO.BL

Public Class AdminReviewBySeriesForm
    Inherits MDIChildBaseForm

    ''' <summary>
    ''' Set at the end of Load; until then the filter menu's CheckStateChanged handler does nothing.
    ''' </summary>
    Private FormLoaded As Boolean
    ''' <summary>
    ''' Shared so the keyword can be read without an instance; Load registers it with the MDI form's
    ''' help provider.
    ''' </summary>
    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    Private Const m_HelpKeyword As String = "Review by Series"

    ' Whenever we get a list of series (To avoid recalculating it), we put into this
    ' variable, closely coupled to the datagrid, so if other forms need it, they can read it
    ' without getting a new version.
    ' This should be cleared every time we fill the screen
    Private SeriesList As List(Of HRRDB.tblSeriesRow)

    ''' <summary>
    ''' Uses EditedFormattedValue, so a checkbox the user has just clicked counts even if its edit
    ''' has not yet been committed to the cell's Value. Rows whose first cell is not a checkbox cell
    ''' are skipped.
    ''' </summary>
    Private Function GetAllSelectedSeries() As List(Of HRRDB.tblSeriesRow)
        Dim result As New List(Of HRRDB.tblSeriesRow)
        For Each dgvr As DataGridViewRow In dgvSeries.Rows
            Using cell As DataGridViewCheckBoxCell = TryCast(dgvr.Cells(0), System.Windows.Forms.DataGridViewCheckBoxCell)
                If cell IsNot Nothing Then
                    If CBool(cell.EditedFormattedValue) Then
                        result.Add(DirectCast(dgvr.Tag, HRRDB.tblSeriesRow))
                    End If
                End If
            End Using
        Next
        Return result
    End Function


    Private Sub AdminReviewBySeriesForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Stores the filter choice so the next opening of this form starts with the same
            ' filter.
            MyState.AdminReviewSeriesForm_ShowOnlySelectedClasses = (msiFilterByClass.CheckState = CheckState.Checked)

        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - AdminReviewBySeriesForm_FormClosing", ex)
        End Try
    End Sub

    Private Sub AdminReviewBySeriesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' There is no need to save the CheckState, so reset the "ischanged" flags
            MyState.MyHRRDB.AcceptChanges()
            ' The grid is filled here, before Shown sets the menu check, so the initial fill uses
            ' the stored setting directly.
            FillDataGrid(MyState.AdminReviewSeriesForm_ShowOnlySelectedClasses)
            MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
            FormLoaded = True
        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - AdminReviewBySeriesForm_Load", ex)
        End Try
    End Sub
    Private Sub AdminReviewBySeriesForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' After we have loaded the screen, make sure the menu is to show only selected classes or not
        Try
            ' FormLoaded is already true here, so if this changes the menu's state,
            ' CheckStateChanged runs; a change to Checked opens the class selection dialog.
            msiFilterByClass.CheckState = If(MyState.AdminReviewSeriesForm_ShowOnlySelectedClasses, CheckState.Checked, CheckState.Unchecked)
        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - AdminReviewBySeriesForm_Shown", ex)
        End Try
    End Sub
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Commits the data set changes made while this form was open before closing.
        MyState.MyHRRDB.RENDALORAcceptChanges()
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Protected Overridable Sub dgvSeries_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSeries.CellClick
        Try
            ' A header click on the checkbox column toggles all rows: if any row is unticked every
            ' row becomes ticked, otherwise every row becomes unticked. With three rows of which
            ' one is unticked, NewValue becomes False and all three are set to True.
            If e.RowIndex < 0 Then ' Column header
                ' If there is a column header click on coliu
                If String.Compare(dgvSeries.Columns(e.ColumnIndex).Name, "colSelected", True) = 0 Then
                    ' default to on
                    Dim NewValue As Boolean = True
                    If dgvSeries.Rows.Count > 0 AndAlso dgvSeries.ColumnCount > 1 Then
                        dgvSeries.ClearSelection()
                        ' Moves the current cell off the checkbox column to end any checkbox edit
                        ' in progress, so it cannot overwrite the values set below; this is why at
                        ' least two columns are required.
                        dgvSeries.CurrentCell = dgvSeries.Rows(0).Cells(1)
                        For Each myRow As DataGridViewRow In dgvSeries.Rows
                            Dim cell As DataGridViewCheckBoxCell = DirectCast(myRow.Cells(0), System.Windows.Forms.DataGridViewCheckBoxCell)
                                If Not CBool(cell.FormattedValue) Then
                                    ' if the current value of any one cell is false, turn them all on
                                    NewValue = False
                                    Exit For
                                End If
                        Next
                        For Each myRow As DataGridViewRow In dgvSeries.Rows
                            Dim cell As DataGridViewCheckBoxCell = DirectCast(myRow.Cells(0), System.Windows.Forms.DataGridViewCheckBoxCell)
                                cell.Value = Not NewValue
                        Next
                    End If
                End If
            ElseIf e.ColumnIndex >= 0 AndAlso String.Compare(dgvSeries.Columns(e.ColumnIndex).Name, "colReview", True) = 0 Then
                ' RowIndex is zero or more in this branch, so the row's Tag holds the series that
                ' was filled into it.
                Dim hrrdb As RENDALOR.TALTETO.BL.HRRDB.tblSeriesRow = DirectCast(dgvSeries.Rows(e.RowIndex).Tag, RENDALOR.TALTETO.BL.HRRDB.tblSeriesRow)
                ' Kept in a WithEvents field so that the results form's SeriesUpdated event
                ' reaches this form and refreshes the grid.
                frmSeriesResults = New ResultsofSeriesForm(hrrdb) With {.Tag = Me, .MdiParent = MyState.MyMDIForm}
                Dim save As System.Windows.Forms.Cursor = Me.Cursor
                Me.Cursor = Cursors.WaitCursor   'set the cursor to that of Windows default
                frmSeriesResults.Show()
                Me.Cursor = save
            End If
        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - dgvSeries_CellClick", ex)
        End Try
    End Sub

    Private Sub dgvSeries_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles dgvSeries.SortCompare
        ' Because multiple races per day is supported, sort the strings by actual date. The rest of the strings can be alpha sorted
        Try
            ' Only the two start columns are compared as dates; every other column keeps the
            ' grid's default comparison. The names are matched case-sensitively here.
            If String.Compare(e.Column.Name, "colFirstStart", False) = 0 OrElse String.Compare(e.Column.Name, "colLastStart", False) = 0 Then
                ' The start cells are filled with strings by FillDataGrid, including String.Empty
                ' for a series with no races.
                Dim str1 As String = DirectCast(e.CellValue1, String)
                Dim str2 As String = DirectCast(e.CellValue2, String)
                Dim date1 As Date = Date.MinValue
                Dim Date2 As Date = Date.MaxValue

                ' A value that does not parse stays at its default, which differs by side: an
                ' empty first value counts as MinValue and an empty second value as MaxValue.
                ' Comparing two empty cells therefore returns MinValue against MaxValue, or -1.
                Date.TryParse(str1, date1)
                Date.TryParse(str2, Date2)

                e.SortResult = DateTime.Compare(date1, Date2)
                e.Handled = True
            End If
        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - dgvSeries_SortCompare", ex)
        End Try
    End Sub

    Private Sub FillDataGrid(ByVal OnlyIfClassSelected As Boolean)
        ' The rows are rebuilt from scratch and SeriesList is replaced, so the status reports
        ' always match the rows now shown.
        dgvSeries.Rows.Clear()
        SeriesList = MyState.MyHRRDB.tblSeries.GetAllSeries(OnlyIfClassSelected, True)
        If SeriesList.Count > 0 Then
            ' All rows are added in one call and then filled by index; idx runs alongside the For
            ' Each so row idx belongs to SeriesList(idx).
            dgvSeries.Rows.Add(SeriesList.Count)
            Dim idx As Integer = 0
            For Each series As HRRDB.tblSeriesRow In SeriesList
                dgvSeries.Rows(idx).Tag = series
                dgvSeries.Rows(idx).Cells(0).Value = SeriesList(idx).Selected
                dgvSeries.Rows(idx).Cells(1).Value = SeriesList(idx).tblClassesRow.Name
                Dim strName As String = SeriesList(idx).NameAndTandemStatus
                dgvSeries.Rows(idx).Cells(2).Value = strName
                Dim races As List(Of HRRDB.tblRacesRow) = series.GetRacesByStartTimeDate(False)
                ' The first entry of the race list fills the first-start column and the last entry
                ' fills the last-start column; with only one race the last-start column stays
                ' empty.
                If races.Count >= 1 Then
                    dgvSeries.Rows(idx).Cells(3).Value = races(0).StartTimeDate.ToString
                    dgvSeries.Rows(idx).Cells(4).Value = If(races.Count > 1, races(races.Count - 1).StartTimeDate.ToString, String.Empty)
                    ' The first three entries of the statistics array fill columns 5 to 7 in that
                    ' order.
                    Dim myStats() As Integer = series.GetRaceStatusStatistics
                    dgvSeries.Rows(idx).Cells(5).Value = myStats(0).ToString
                    dgvSeries.Rows(idx).Cells(6).Value = myStats(1).ToString
                    dgvSeries.Rows(idx).Cells(7).Value = myStats(2).ToString
                Else
                    ' A series with no races gets empty strings in all the date and count columns
                    ' rather than leaving them null.
                    dgvSeries.Rows(idx).Cells(3).Value = String.Empty
                    dgvSeries.Rows(idx).Cells(4).Value = String.Empty
                    dgvSeries.Rows(idx).Cells(5).Value = String.Empty
                    dgvSeries.Rows(idx).Cells(6).Value = String.Empty
                    dgvSeries.Rows(idx).Cells(7).Value = String.Empty
                End If
                idx += 1
            Next
        End If
    End Sub

    Private Sub miClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClose.Click
        Try
            ' Goes through the same button handler so closing from the menu also commits changes
            ' first.
            btnBaselineRight.PerformClick()
        Catch ex As Exception
            ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    Private Sub miOutput_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOutput.DropDownOpening
        Try
            ' the Send email is only visible if there are any series selected
            msiSendEmail.Visible = GetAllSelectedSeries.Count > 0
        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - miOutput_DropDownOpening", ex)
        End Try
    End Sub

    Private Sub msiOnlySelectedClasses_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiFilterByClass.CheckStateChanged
        ' Ignores check changes made before Load has finished.
        If FormLoaded Then
            Try
                If msiFilterByClass.CheckState = CheckState.Checked Then
                    Using dlg As New SelectClassDialogue(MyState.MyHRRDB.tblClasses.GetClasses(False), False, True, "Select class(es) to review")
                        ' The grid is refilled with the filter only when the dialog returns OK; on
                        ' cancel the menu stays checked and the grid keeps its current rows.
                        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                            FillDataGrid(True)
                        End If
                    End Using
                Else
                    FillDataGrid(False)
                End If
            Catch ex As Exception
                ErrorMessage("AdminReviewBySeriesForm - msiFilterByClass_CheckStateChanged", ex)
            End Try
        End If
    End Sub
    Private Sub msiSeriesStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mssiWebSeriesStatus.Click, msiSeriesStatus.Click, mssiPrintSeriesStatus.Click, mssiExcelSeriesStatus.Click
        Try
            ' Built from SeriesList, which holds every series currently in the grid, not only the
            ' ticked ones.
            Dim doc As Outputs.OutputDocument = Outputs.Documents.GetSeriesListDoc(State.ClubName, SeriesList, State.TopLeftPrintImage, State.TopRightPrintImage)
            ' Two menu items print; the web and Excel items each produce the document in their own
            ' format.
            If sender Is msiSeriesStatus OrElse sender Is mssiPrintSeriesStatus Then
                PrintPage(doc, MyState, True, Outputs.Enum_DocType.SeriesList, Me)
            ElseIf sender Is mssiWebSeriesStatus Then
                WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelSeriesStatus Then
                ExcelPage(doc, Me, "SeriesList")
            End If
        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - msiSeriesStatus_Click", ex)
        End Try
    End Sub

    Private Sub msiSeriesWinners_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mssiPrintSeriesWinners.Click, mssiWebSeriesWinners.Click, mssiExcelSeriesWinners.Click, msiSeriesWinners.Click
        ' Series Winners List (for the print page)
        Dim saveCursor As Cursor = Me.Cursor
        Try
            Me.Cursor = Cursors.WaitCursor   'set the cursor to that of Windows default
            ' Unlike the status report, the winners report covers only the ticked series, and it
            ' needs at least one.
            Dim SelectedSeries As List(Of TALTETO.BL.HRRDB.tblSeriesRow) = GetAllSelectedSeries()
            If SelectedSeries.Count <= 0 Then
                MessageBox.Show("You must select one or more series.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim doc As RENDALOR.TALTETO.Outputs.OutputDocument = RENDALOR.TALTETO.Outputs.Documents.GetSeriesWinnersDoc(SelectedSeries, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage)
                If sender Is msiSeriesWinners OrElse sender Is mssiPrintSeriesWinners Then
                    PrintPage(doc, MyState, True, Outputs.Enum_DocType.SeriesWinners, Me)
                ElseIf sender Is mssiWebSeriesWinners Then
                    WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelSeriesWinners Then
                    ExcelPage(doc, Me, "SeriesWinners")
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminReviewBySeriesForm - msiSeriesWinners_Click", ex)
        Finally
            ' Restores the cursor in Finally so it is reset even when the report fails or nothing
            ' is ticked.
            Me.Cursor = saveCursor
        End Try
    End Sub

    Private WithEvents frmSeriesResults As ResultsofSeriesForm

    Private Sub frmSeriesResults_SeriesUpdated() Handles frmSeriesResults.SeriesUpdated
        Try
            'There was a change to the results of a race
            FillDataGrid(msiFilterByClass.CheckState = CheckState.Checked)
        Catch ex As Exception
            ErrorMessage("frmSeriesResults_SeriesUpdated", ex)
        End Try
    End Sub

    Private Sub msiSendEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiSendEmail.Click
        Try
            Dim SelectedSeries As List(Of HRRDB.tblSeriesRow) = GetAllSelectedSeries()
            ' The dropdown hides this item when nothing is ticked, but the handler checks again
            ' and does nothing with an empty selection.
            If SelectedSeries.Count > 0 Then
                ' First get the list of boats in all selected series
                ' These are the people who need to be mailed
                ' Keep a list of boats to prevent repeats
                Dim tblBoatList As New List(Of HRRDB.tblBoatsRow)
                ' The "using" statement will dispose of the series result object when we are done with it
                For Each mySeries As HRRDB.tblSeriesRow In SelectedSeries
                    ' The results object is disposed as each series is finished, after its boats
                    ' have been copied into tblBoatList.
                    Using r As BL.ResultsOfSeries = mySeries.GetSeriesResults(Date.MaxValue, False, False)
                        For Each boat In r.BoatsInSeries(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None)
                            ' A boat entered in several ticked series is added once, so it is
                            ' mailed only once.
                            If Not tblBoatList.Contains(boat) Then
                                tblBoatList.Add(boat)
                            End If
                        Next
                    End Using
                Next
                If tblBoatList.Count <= 0 Then
                    ' The message wording depends only on how many series were ticked.
                    If SelectedSeries.Count = 1 Then
                        MessageBox.Show("There are no boats in this series", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        MessageBox.Show("There are no boats in these series", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    'Now make a list of all the addresses of those boats
                    Dim AllEmailAddresses As New List(Of String)
                    For Each boat As HRRDB.tblBoatsRow In tblBoatList
                        For Each emailAddress As String In boat.EmailList
                            ' Addresses are deduplicated by exact string equality across all
                            ' boats, so two boats sharing an address produce one entry.
                            If Not AllEmailAddresses.Contains(emailAddress) Then
                                AllEmailAddresses.Add(emailAddress)
                            End If
                        Next
                    Next
                    'Now send emails to those addresses
                    If AllEmailAddresses.Count <= 0 Then
                        MessageBox.Show("There are no email addresses for these boats", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        ' The dialog receives the deduplicated address list and String.Empty as
                        ' its second argument.
                        Using dlg As New SendEmailsDialogue(AllEmailAddresses, String.Empty)
                            dlg.ShowDialog()
                        End Using
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorMessage("frmSeriesResults_msiSendEmail_Click", ex)
        End Try
    End Sub
End Class
