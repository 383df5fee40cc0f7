''' <summary>
''' Shows and edits the results of one race at a time, chosen from the list of races the form was
''' opened with, as an MDI child window. When the current race changes or a result is edited,
''' control passes to UpdateResults. UpdateResults recomputes the series and race results and
''' refills the grid through FillDataGridView. FillDataGridView then calls SetupForm, which sets
''' which controls and columns are enabled or visible from the race status, the handicap type and
''' whether the series is tandem. Each grid row keeps its results row in the Tag of its first cell,
''' and the click, selection and context menu handlers read it back from there. Other windows learn
''' of edits through the RaceResultChanged event, which is raised on edits, on validation and, if
''' anything changed, when the form closes.
''' </summary>
Public Class ResultsofRaceForm
    Inherits MDIChildBaseForm
    'True when results have been changed during this form's use.
    Private ResultsChanged As Boolean
    ''' <summary>
    ''' Set only at the end of a successful Load, so that status-change events raised while the form
    ''' is still loading do not run SetupForm before rowRace is set.
    ''' </summary>
    Private FormLoaded As Boolean
    ''' <summary>
    ''' Declared WithEvents so that a save in the edit window reaches frmEditResult_ResultModified;
    ''' each click on an Edit cell replaces it with a new window.
    ''' </summary>
    Private WithEvents frmEditResult As EditResultForm

#Region "Class level fields and constants"

    ''' <summary>
    ''' Returned by the shared HelpKeyword property and given to the MDI parent's help provider when
    ''' the form loads.
    ''' </summary>
    Private Const m_HelpKeyword As String = "Result of Race"

    ''' <summary>
    ''' Raised with Result after a tie, a status validation or a closing with changes, and with
    ''' RaceOfficer after the race officer box is validated.
    ''' </summary>
    Public Event RaceResultChanged(ByVal sender As Object, _
                ByVal e As RaceResultChangedEventArgs)
    ''' <summary>
    ''' Results of the race on show, taken from oResultsOfSeries in UpdateResults; its ResultsList
    ''' order is the grid row order, so a grid row index is also an index into this list.
    ''' </summary>
    Private oResultsOfRace As BL.ResultsOfRace
    ''' <summary>
    ''' Race on show; set from bsRaces.Current and compared by reference there to skip rebuilding
    ''' when the same race is selected again.
    ''' </summary>
    Private rowRace As BL.HRRDB.tblRacesRow
    ''' <summary>
    ''' Races the user can step through; set once by a constructor, with a single race when a race
    ''' and series are given, and bound to bsRaces on Load.
    ''' </summary>
    Private ReadOnly rowsRaces As List(Of BL.HRRDB.tblRacesRow)
    ''' <summary>
    ''' Result under the last mouse press in the grid, or Nothing when the press was off a data
    ''' cell; the context menu reads it to decide whether it may open.
    ''' </summary>
    Private thisResult As BL.HRRDB.tblResultsRow
    ''' <summary>
    ''' Text for the move-up cell: the word Up followed by one character built from a code point.
    ''' </summary>
    Private ReadOnly UpArrow As String = String.Format("Up {0}", Char.ConvertFromUtf32(8593))
    Private ReadOnly DownArrow As String = String.Format("Down {0}", Char.ConvertFromUtf32(8595))
#End Region

#Region "Construction"
    ''' <summary>
    ''' Opens the form over several races; the series results are left to be computed when the first
    ''' race becomes current.
    ''' </summary>
    Public Sub New(ByVal theseRaces As List(Of BL.HRRDB.tblRacesRow))
        InitializeComponent()
        rowsRaces = theseRaces
        InitialSetup()
    End Sub
    ''' <summary>
    ''' Opens the form on a single race; a given series result set is reused only if it belongs to
    ''' the race's own series, otherwise this throws.
    ''' </summary>
    Public Sub New(ByVal thisRace As BL.HRRDB.tblRacesRow, ByVal thisResultsOfSeries As BL.ResultsOfSeries)
        MyBase.New()
        InitializeComponent()
        If thisRace Is Nothing Then Throw New DataException("No race specified.")
        If thisResultsOfSeries Is Nothing Then
            ' With no series results given, they are built from the race's own series with
            ' Date.MaxValue as the cut-off date.
            oResultsOfSeries = thisRace.tblSeriesRow.GetSeriesResults(Date.MaxValue, False, False)
        Else
            If thisRace.SeriesKey <> thisResultsOfSeries.Series.SeriesKey Then
                Throw New DataException("Race is not part of the series.")
            Else
                oResultsOfSeries = thisResultsOfSeries
            End If
        End If
        rowsRaces = New List(Of BL.HRRDB.tblRacesRow)
        rowsRaces.Add(thisRace)

        InitialSetup()
    End Sub
    ''' <summary>
    ''' Shows the navigator and the Previous and Next buttons only when there is more than one race
    ''' to move between, and gives those buttons their text.
    ''' </summary>
    Private Sub InitialSetup()


        bnRaces.Visible = (rowsRaces.Count > 1)

        btnBaselineMiddle.Text = "Next race"
        btnBaselineMiddle.Visible = (rowsRaces.Count > 1)

        btnBaselineLeft.Text = "Previous race"
        btnBaselineLeft.Visible = (rowsRaces.Count > 1)
    End Sub

#End Region

#Region "Event handlers"
    ''' <summary>
    ''' Rebuilds the display only when the selected race differs from rowRace or when e carries the
    ''' Result change kind, so repeated calls for the same race cost nothing unless forced.
    ''' </summary>
    Private Sub bsRaces_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsRaces.CurrentChanged
        Dim myCursor As Cursor = Me.Cursor
        Dim ForceFullUpdate As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Other handlers call this with RaceResultChangedEventArgs of kind Result to force a
            ' rebuild after data changes for the same race; a plain EventArgs or Nothing only
            ' rebuilds on a race change.
            If TypeOf e Is RaceResultChangedEventArgs AndAlso DirectCast(e, RaceResultChangedEventArgs).Change = RaceResultChangedEventArgs.WhatHasChanged.Result Then
                ForceFullUpdate = True
            End If
            Dim thisRace As BL.HRRDB.tblRacesRow = DirectCast(bsRaces.Current, BL.HRRDB.tblRacesRow)
            If rowRace IsNot thisRace OrElse ForceFullUpdate Then
                rowRace = DirectCast(bsRaces.Current, BL.HRRDB.tblRacesRow)
                'Update the race results if we've moved to a new race or forced by a result change
                If oResultsOfSeries Is Nothing OrElse rowRace.SeriesKey <> oResultsOfSeries.Series.SeriesKey Then
                    oResultsOfSeries = rowRace.tblSeriesRow.GetSeriesResults(Date.MaxValue, False, False)
                End If

                UpdateResults()
                ' SetupForm also runs inside UpdateResults through FillDataGridView when the race
                ' has results; this call covers a race with none, where FillDataGridView exits
                ' before reaching it.
                SetupForm()
            End If

        Catch ex As Exception
            ErrorMessage("RaceResultsForm - bsRaces_CurrentChanged", ex)
        Finally
            Me.Cursor = myCursor
        End Try
    End Sub

    ''' <summary>
    ''' The Previous and Next buttons act through the navigator's own items, so moving goes through
    ''' bsRaces and its CurrentChanged handler.
    ''' </summary>
    Protected Overrides Sub btnBaselineLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        bnRaces.MovePreviousItem.PerformClick()
    End Sub
    Protected Overrides Sub btnBaselineMiddle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Added try block due to an error on clicking X when the button is not shown
        'Works without the try block but button does not highlight in the UI
        Try
            bnRaces.MoveNextItem.PerformClick()
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - btnBaselineCancel_Click", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Accepts the pending dataset changes through the data layer before closing, so FormClosing
    ''' and the base handler run after they have been accepted.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyState.MyHRRDB.RENDALORAcceptChanges()
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The tie menu opens only for a provisional race, only when the right-clicked row's race is
    ''' level or pursuit, and it is enabled only when two or more finishers are selected.
    ''' </summary>
    Private Sub cmsEditResult_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsEditResult.Opening

        If RaceStatusControl1.Status <> BL.RENDALORBase.RaceStatus.Provisional Then
            e.Cancel = True
            Exit Sub
        End If

        'If we are not a race with results or levels or a pursuit race then we cannot set equal places
        If thisResult Is Nothing OrElse  _
            thisResult.tblRacesRow.IsLevelOrPursuit = False Then
            e.Cancel = True
            Exit Sub
        End If

        ' GetSelectedFinishers skips non-finishers, so selecting one finisher together with
        ' retired boats still counts as one.
        If GetSelectedFinishers.Count <= 1 Then
            'Not enough selected finishers
            cmsiMakeEqual.Text = "Select two or more finishing boats to tie for a place"
            cmsiMakeEqual.Enabled = False
            Exit Sub
        End If

        'We have more than one selected finisher and the race has results
        Dim LowestPlace As Integer = Integer.MaxValue
        ' The tie takes the best, that is numerically lowest, place among the selection; for
        ' selected places 4 and 3 the menu reads "Make these boats tie for place 3=".
        For Each thisRowResult As BL.HRRDB.tblResultsRow In GetSelectedFinishers()
            If thisRowResult.Place < LowestPlace Then LowestPlace = thisRowResult.Place
        Next

        ' Integer.MaxValue left in LowestPlace means no place was read, and a place below 1 is not
        ' a real finishing place; both keep the item disabled.
        If LowestPlace < Integer.MaxValue AndAlso LowestPlace >= 1 Then
            cmsiMakeEqual.Enabled = True
            cmsiMakeEqual.Text = String.Format("Make these boats tie for place {0}=", LowestPlace)
        Else
            'Something has gone wrong
            cmsiMakeEqual.Text = "Select two or more finishing boats to tie for a place"
            cmsiMakeEqual.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds a new list of the finishers among the selected grid rows, read back from the Tag of
    ''' each row's first cell; non-finishers are left out and an empty selection gives an empty
    ''' list.
    ''' </summary>
    Private Function GetSelectedFinishers() As List(Of BL.HRRDB.tblResultsRow)
        Dim retSelectedFinishers As New List(Of BL.HRRDB.tblResultsRow)
        For Each thisSelectedRow As DataGridViewRow In dgvResults.SelectedRows
            Dim thisResult As BL.HRRDB.tblResultsRow = _
                DirectCast(thisSelectedRow.Cells(0).Tag, BL.HRRDB.tblResultsRow)
            If thisResult.IsFinisher Then retSelectedFinishers.Add(thisResult)
        Next
        Return retSelectedFinishers
    End Function

    ''' <summary>
    ''' Ties the selected finishers by giving them all the earliest finish time among them, since
    ''' places follow finish time order; for finishers at 14:05:10 and 14:05:40 both become
    ''' 14:05:10.
    ''' </summary>
    Private Sub cmsiMakeEqual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsiMakeEqual.Click
        Dim myCursor As Cursor = Me.Cursor
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The selection is read again on click, so a change made after the menu opened is
            ' used, and fewer than two finishers does nothing.
            Dim theseResults As List(Of BL.HRRDB.tblResultsRow) = GetSelectedFinishers()
            'It is possible that the user has amended it since we opened the menu
            If theseResults.Count < 2 Then Exit Try
            'Finish time of the earliest finishing boat
            Dim finishEarliestTime As Date = Date.MaxValue
            For Each thisResult As BL.HRRDB.tblResultsRow In theseResults
                If thisResult.FinishTime < finishEarliestTime Then finishEarliestTime = thisResult.FinishTime
            Next
            'If R1.FinishTime < R2.FinishTime then R1 is placed higher than R2
            If finishEarliestTime < Date.MaxValue.AddSeconds(-1) Then
                ' Only FinishTime is written; places are recomputed by UpdateResults from the new
                ' times before other windows are told of the change.
                For Each thisResult As BL.HRRDB.tblResultsRow In theseResults
                    thisResult.FinishTime = finishEarliestTime
                Next
                UpdateResults()
                RaiseEvent RaceResultChanged(Me, New RaceResultChangedEventArgs(RaceResultChangedEventArgs.WhatHasChanged.Result))
            End If
        Catch ex As Exception
            ErrorMessage("cmsiMakeEqual_Click", ex)
        Finally
            Me.Cursor = myCursor
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the button columns by name: Delete removes the result, Edit opens an edit window,
    ''' and Up and Down shift a finisher's finish time by 1.5 minutes so that the recomputed places
    ''' change.
    ''' </summary>
    Private Sub dgvResults_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvResults.CellClick
        Dim myCursor As Cursor = Me.Cursor
        Try
            Me.Cursor = Cursors.WaitCursor
            'We've clicked on a button in the datagridview
            If e.RowIndex < 0 Then Exit Try
            
            If String.Compare(dgvResults.Columns(e.ColumnIndex).Name, "colDelete", True) = 0 Then
                'Delete this result
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Dim thisResult As BL.HRRDB.tblResultsRow = _
                    DirectCast(dgvResults.Rows(e.RowIndex).Cells(0).Tag, BL.HRRDB.tblResultsRow)

                ' Delete marks the row for deletion in the dataset; UpdateResults then recomputes
                ' places without it, and ResultsChanged makes the form report the change on close.
                thisResult.Delete()
                UpdateResults()
                ResultsChanged = True

            ElseIf String.Compare(dgvResults.Columns(e.ColumnIndex).Name, "colEdit", True) = 0 Then
                'Edit the status of this result
                frmEditResult = New EditResultForm(oResultsOfRace.ResultsList(e.RowIndex))
                frmEditResult.MdiParent = MyState.MyMDIForm
                frmEditResult.Show()

            ElseIf String.Compare(dgvResults.Columns(e.ColumnIndex).Name, "colUp", True) = 0 Then
                'Move the boat up the finishing list
                Dim thisResult As BL.HRRDB.tblResultsRow = _
                    DirectCast(dgvResults.Rows(e.RowIndex).Cells(0).Tag, BL.HRRDB.tblResultsRow)
                ' Only finishers placed 2nd or lower move up. Example: a boat at 14:10:00 becomes
                ' 14:08:30, so it passes a boat that finished at 14:09:00.
                If Not thisResult.IsFinisher Then Exit Try
                'We can only move up if we are not the first finisher
                If thisResult.Place <= 1 Then Exit Try
                'Move it up by one and a half minutes. This is a weird unit but it works.
                thisResult.FinishTime = thisResult.FinishTime.AddMinutes(-1.5)
                UpdateResults()
                ResultsChanged = True

            ElseIf String.Compare(dgvResults.Columns(e.ColumnIndex).Name, "colDown", True) = 0 Then
                'Move the boat down the finishing list
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Dim thisResult As BL.HRRDB.tblResultsRow = _
                    DirectCast(dgvResults.Rows(e.RowIndex).Cells(0).Tag, BL.HRRDB.tblResultsRow)
                'We can only move down if we are not the last finisher
                If Not thisResult.IsFinisher Then Exit Try
                ' A finisher within one second of the race's latest finish time is taken as last
                ' and is not moved. Example: with the latest finish at 15:00:00, a boat at
                ' 14:59:59.5 stays put, while one at 14:58:00 moves to 14:59:30.
                If thisResult.FinishTime >= thisResult.tblRacesRow.LatestFinishTime.AddSeconds(-1) Then Exit Try
                'Move it down by one and a half minutes. This is a weird unit but it works.
                thisResult.FinishTime = thisResult.FinishTime.AddMinutes(1.5)
                UpdateResults()
                ResultsChanged = True
            End If
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - dgvResults_CellClick", ex)
        Finally
            Me.Cursor = myCursor
        End Try
    End Sub
    ''' <summary>
    ''' Records which result the mouse was pressed on before a right-click opens the context menu,
    ''' because a right-click does not change the grid selection.
    ''' </summary>
    Private Sub dgvResults_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dgvResults.MouseDown
        Dim hti As DataGridView.HitTestInfo = dgvResults.HitTest(e.X, e.Y)
        If hti.RowIndex >= 0 AndAlso hti.ColumnIndex >= 0 Then
            thisResult = DirectCast(dgvResults.Rows(hti.RowIndex).Cells(0).Tag, BL.HRRDB.tblResultsRow)
        Else
            thisResult = Nothing
        End If
    End Sub



    ''' <summary>
    ''' Clears the grid and adds one row per result in ResultsList order, tagging each row's first
    ''' cell with its results row; with no race results it leaves the grid empty and skips
    ''' SetupForm.
    ''' </summary>
    Private Sub FillDataGridView()
        Try
            dgvResults.Rows.Clear()
            Dim numberOfResults As Integer = 0
            If oResultsOfRace IsNot Nothing Then numberOfResults = oResultsOfRace.ResultsList.Count
            If numberOfResults <= 0 Then Exit Try

            'Add the rows into the Datagridview by passing the number of rows to be added
            dgvResults.Rows.Add(numberOfResults)
            'Add the data
            For rowNum As Integer = 0 To numberOfResults - 1
                Dim thisResult As BL.HRRDB.tblResultsRow = oResultsOfRace.ResultsList(rowNum)
                dgvResults.Rows(rowNum).SetValues(GetRowValues(thisResult))
                dgvResults.Rows(rowNum).Cells(0).Tag = thisResult
            Next

            SetupForm()
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - FillDataGridView", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the edit window reports a change, marking the form as changed and forcing a full
    ''' rebuild of the current race.
    ''' </summary>
    Private Sub frmEditResult_ResultModified() Handles frmEditResult.ResultModified
        Try
            ResultsChanged = True
            bsRaces_CurrentChanged(Nothing, New RaceResultChangedEventArgs(RaceResultChangedEventArgs.WhatHasChanged.Result))
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - frmEditResult_ResultModified", ex)
        End Try
    End Sub

    Private Sub miOutput_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOutput.DropDownOpening
        ' Tandem output is offered only when the current race has tandem races built on it.
        msiTimeToWin.Visible = State.ShowTimeToWin
        msiTandemResults.Visible = (rowRace.GetTandemRacesForRealRace.Count > 0)
    End Sub
    Private Sub msiImportHandicaps_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiImportHandicaps.Click
        Try
            ' Level and NHC classes take no imported handicaps; other classes import only when the
            ' series lets handicaps vary or this is race 1.
            If rowRace.tblSeriesRow.tblClassesRow.IsLevel OrElse rowRace.tblSeriesRow.tblClassesRow.IsNHC Then
                MessageBox.Show("You cannot import new values for this type of handicap", System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            ElseIf rowRace.tblSeriesRow.HcapCanVary OrElse rowRace.RaceNumber = 1 Then
                With Me.ofdImportHandicaps
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Using bo As New ImportData.ImportBoatsfromExcel(.FileName)
                            If bo.BoatsToImport IsNot Nothing AndAlso bo.BoatsToImport.Count > 0 Then
                                ' Earlier imports for this race are removed first, so a second
                                ' import replaces the first instead of adding to it.
                                MyState.MyHRRDB.tblHcaps.RemoveRaceKeyImports(rowRace.RaceKey)
                                ' The imported handicaps take effect one minute before the race
                                ' start so that this race picks them up, and the forced rebuild
                                ' then recalculates the results with them.
                                MyState.MyHRRDB.tblBoats.ImportBoats(bo.BoatsToImport, _
                                                                     BL.RENDALORBase.ImportBoats.ImportHandicapsOnly, _
                                                                     rowRace.StartTimeDate.AddMinutes(-1), rowRace)
                                bsRaces_CurrentChanged(Nothing, _
                                                       New RaceResultChangedEventArgs(RaceResultChangedEventArgs.WhatHasChanged.Result))
                            End If
                        End Using
                    End If
                End With
            Else
                Dim sb As New Text.StringBuilder
                sb.AppendLine("You cannot import new handicaps for this race as it is part of a series with fixed handicaps.")
                sb.AppendLine()
                sb.AppendLine("To change this you must log in as administrator and set the 'handicap can vary' switch for this series in the Race Schedule.")
                MessageBox.Show(sb.ToString, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - msiImportHandicaps_Click", ex)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves every race results and time-to-win menu item: it builds the document once
    ''' and then sends it to print, web or Excel output by which item was clicked.
    ''' </summary>
    Private Sub msiOutputRaceResults_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles msiRaceResults.Click, mssiPrintRaceResults.Click, mssiWebRaceResults.Click, mssiExcelRaceResults.Click, msiTimeToWin.Click, mssiPrintTimeToWin.Click, mssiWebTimeToWin.Click, mssiExcelTimeToWin.Click
        Dim myCursor As Cursor = Me.Cursor
        Dim thisPage As TALTETO.Outputs.OutputDocument
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Validate first commits any pending edit in the focused control before the document
            ' is built from the race data.
            Me.Validate()

            ' The time-to-win variant is chosen when the sender is any of its four items; all
            ' other senders produce the plain race results.
            Dim ThisTimeToWin As Boolean = (sender Is msiTimeToWin Or sender Is mssiPrintTimeToWin Or sender Is mssiExcelTimeToWin Or sender Is mssiWebTimeToWin)
            ' Stopwatch-style times are asked for when the setting is on or when the race has
            ' heats.
            thisPage = TALTETO.Outputs.Documents.GetRaceResultsDoc(rowRace, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage, rowRace.tblSeriesRow.MarkProvisional, State.IncludeSeriesPointsInSingleResults, False, State.UseStopWatch OrElse rowRace.HasHeats, ThisTimeToWin)
            If sender Is msiRaceResults OrElse sender Is mssiPrintRaceResults OrElse _
                sender Is msiTimeToWin OrElse sender Is mssiPrintTimeToWin Then
                PrintPage(thisPage, MyState, True, TALTETO.Outputs.Enum_DocType.RaceResults, Me)
            ElseIf sender Is mssiWebRaceResults OrElse sender Is mssiWebTimeToWin Then
                WebPage(thisPage, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelRaceResults OrElse sender Is mssiExcelTimeToWin Then
                ExcelPage(thisPage, Me, FileInOut.SharedFileOps.GetRaceFileName(rowRace))
            End If
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - msiWebRaceResults_Click", ex)
        Finally
            Me.Cursor = myCursor
        End Try
    End Sub
    ''' <summary>
    ''' Builds fresh series results up to Date.MaxValue for the current race's series, then sends
    ''' them to print, web or Excel output by which menu item was clicked.
    ''' </summary>
    Private Sub msiSeriesResults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiSeriesResults.Click, mssiPrintSeriesResults.Click, mssiWebSeriesResults.Click, mssiExcelSeriesResults.Click
        Dim myCursor As Cursor = Me.Cursor
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim thisPage As TALTETO.Outputs.OutputDocument = TALTETO.Outputs.Documents.GetSeriesResultsDoc(rowRace.tblSeriesRow.GetSeriesResults(Date.MaxValue, False, False), _
                                                                State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage, _
                                                                rowRace.tblSeriesRow.MarkProvisional, False, False)
            If sender Is msiSeriesResults OrElse sender Is mssiPrintSeriesResults Then
                PrintPage(thisPage, MyState, True, TALTETO.Outputs.Enum_DocType.SeriesResults, Me)
            ElseIf sender Is mssiWebSeriesResults Then
                WebPage(thisPage, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelSeriesResults Then
                ExcelPage(thisPage, Me, FileInOut.SharedFileOps.GetSeriesFileName(rowRace.tblSeriesRow))
            End If
        Catch ex As Exception
            ErrorMessage("ResultsofRaceForm - msiSeriesResults_Click", ex)
        Finally
            Me.Cursor = myCursor
        End Try
    End Sub
    ''' <summary>
    ''' Produces one document, and so one printout, web page or Excel file, per tandem race built on
    ''' the current race, each with its own race file name for Excel.
    ''' </summary>
    Private Sub msiTandemResults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiTandemResults.Click, mssiPrintTandemResults.Click, mssiWebTandemResults.Click, mssiExcelTandemResults.Click
        Try
            For Each tandemRace As BL.HRRDB.tblRacesRow In rowRace.GetTandemRacesForRealRace
                Me.Validate()
                Dim thisPage As TALTETO.Outputs.OutputDocument = TALTETO.Outputs.Documents.GetRaceResultsDoc(tandemRace, _
                                                        State.ClubName, State.TopLeftPrintImage, _
                                                        State.TopRightPrintImage, tandemRace.tblSeriesRow.MarkProvisional, State.IncludeSeriesPointsInSingleResults, _
                                                        False, State.UseStopWatch OrElse rowRace.HasHeats, False)
                If sender Is msiTandemResults OrElse sender Is mssiPrintTandemResults Then
                    PrintPage(thisPage, MyState, True, TALTETO.Outputs.Enum_DocType.RaceResults, Me)
                ElseIf sender Is mssiWebTandemResults Then
                    WebPage(thisPage, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelTandemResults Then
                    ExcelPage(thisPage, Me, FileInOut.SharedFileOps.GetRaceFileName(tandemRace))
                End If

            Next
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - msiTandemResults_Click", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only when something was changed during this form's use does it stamp the race's last-updated
    ''' date and raise RaceResultChanged before closing.
    ''' </summary>
    Private Sub ResultsofRaceForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ResultsChanged Then
            Dim myCursor As Cursor = Me.Cursor
            Me.Cursor = Cursors.WaitCursor
            MyState.MyHRRDB.SetLastUpdatedDate(rowRace)
            RaiseEvent RaceResultChanged(Me, New RaceResultChangedEventArgs(RaceResultChangedEventArgs.WhatHasChanged.Result))
            Me.Cursor = myCursor
        End If
    End Sub

    Private Sub RaceResultsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            'Make sure that the underlying dataset  does not contain any changed data yet.
            'This is here because sometimes we amend data here, and then the user says Do Not Save
            'in the Race Schedule form, and thus rolls back to before it was opened.
            'But the changes in this form are auto-applied.
            MyState.MyHRRDB.AcceptChanges()

            ' Binding the list makes the first race current; the call below then rebuilds the
            ' display for rowRace even if binding has already done so.
            bsRaces.DataSource = rowsRaces
            bsResultStatus.DataSource = MyState.MyRefTables

            bsRaces_CurrentChanged(Nothing, Nothing)
            SetupForm()
            MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
            FormLoaded = True
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - RaceResultsForm_Load", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reapplies the enabled and visible rules whenever the race status changes, but only once
    ''' loading has finished and rowRace is set.
    ''' </summary>
    Private Sub RaceStatusControl1_StatusChanged() Handles RaceStatusControl1.RaceStatusChanged
        Try
            If FormLoaded Then SetupForm()
        Catch ex As Exception
            ErrorMessage("RaceResultsForm - RaceStatusControl1_StatusChanged", ex)
        End Try
    End Sub
    Private Sub RaceStatusControl1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles RaceStatusControl1.Validated
        RaiseEvent RaceResultChanged(Me, New RaceResultChangedEventArgs(RaceResultChangedEventArgs.WhatHasChanged.Result))
    End Sub

    ''' <summary>
    ''' Cancels the source tooltips for a series that is not tandem, so those tooltips appear only
    ''' while the series and race names are shown in red.
    ''' </summary>
    Private Sub ttTandemSource_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ttTandemRaceSource.Popup, ttTandemSeriesSource.Popup
        'Only show this tooltip is the series name
        'or the race name is red
        If Not rowRace.tblSeriesRow.IsTandem Then
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Methods etc"
    ''' <summary>
    ''' Builds the text for one grid row in column order: place and status, sail, name, type, helm,
    ''' handicap, laps, finish, elapsed, corrected, points, corrected factor, Up, Down, Edit and
    ''' Delete; the grid must have at least 16 columns.
    ''' </summary>
    Private Function GetRowValues(ByVal rowResult As BL.HRRDB.tblResultsRow) As String()
        Dim retRowValues As String() = New String(dgvResults.Columns.Count - 1) {}
        
        'If we update this, then don't forget to add it and its header text in the Excel output in Module1

        retRowValues(0) = rowResult.PlaceAndStatusString
        Dim rowBoat As BL.HRRDB.tblBoatsRow = rowResult.tblHcapsRow.tblBoatsRow
        retRowValues(1) = rowBoat.SailText
        retRowValues(2) = rowBoat.Name
        retRowValues(3) = rowBoat.Type

        ' A guest helm replaces the boat's usual helm; the name is cut at the first pipe after its
        ' first character, so "Name|Club" shows as "Name".
        If IsDBNull(rowResult.Item("GuestHelm")) OrElse String.IsNullOrEmpty(rowResult.GuestHelm) Then
            retRowValues(4) = rowBoat.Helm
        Else 'We have a guest helm name
            Dim GuestHelm As String = rowResult.GuestHelm
            Dim pos As Integer = GuestHelm.IndexOf("|", StringComparison.CurrentCulture)
            'The pipe symbol should only occur in a race schedule. We don't want
            'the club name, which comes as a suffix, to be displayed
            If pos > 0 Then
                GuestHelm = GuestHelm.Substring(0, pos)
            End If
            retRowValues(4) = GuestHelm
        End If

        retRowValues(5) = rowResult.tblHcapsRow.ToString()
        ' Non-finishers get empty laps, finish, elapsed and corrected cells, since those values
        ' exist only for finishers.
        If rowResult.IsFinisher Then
            retRowValues(6) = String.Format("{0}", rowResult.NumberOfLaps)

            retRowValues(7) = rowResult.FinishTimeString

            retRowValues(8) = BL.RENDALORBase.ToHMS(rowResult.ElapsedSeconds(False))

            retRowValues(9) = BL.RENDALORBase.ToHMS(rowResult.CorrectedSeconds)
        Else
            retRowValues(6) = String.Empty 'No of laps
            retRowValues(7) = String.Empty 'FinishTime
            retRowValues(8) = String.Empty 'Elapsed
            retRowValues(9) = String.Empty 'Corrected
        End If
        retRowValues(10) = rowResult.PointsString(False)

        retRowValues(11) = rowResult.CorrectedTCFString

        'Arrows to move the boats into finishing order
        If rowResult.IsFinisher Then
            If rowResult.Place = 1 Then
                retRowValues(12) = String.Empty
            Else
                retRowValues(12) = UpArrow
            End If
            If rowResult.IsLastFinisher Then
                retRowValues(13) = String.Empty
            Else
                retRowValues(13) = DownArrow
            End If
        Else
            retRowValues(12) = String.Empty
            retRowValues(13) = String.Empty
        End If

        'Edit button
        If rowRace.IsLevelOrPursuit Then
            retRowValues(14) = "Status"
        Else
            retRowValues(14) = "Edit"
        End If

        'Delete button
        retRowValues(15) = "Delete"

        Return retRowValues
    End Function

    ''' <summary>
    ''' Shows the start date of the first race in rowsRaces only, with no time; with no races the
    ''' date stays Date.MinValue and the label is hidden.
    ''' </summary>
    Private Sub SetToolstripLabel()
        'Find out if we are looking at a single date or multiple dates.
        'Especially for a standalone race, we only want the date, not the time to appear here.
        Dim StartDate As Date = Date.MinValue
        Dim FirstRow As Boolean = True
        For Each rowRaceIndex As BL.HRRDB.tblRacesRow In rowsRaces
            If FirstRow Then
                StartDate = rowRaceIndex.StartTimeDate.Date
                FirstRow = False
            End If
        Next
        If StartDate > Date.MinValue Then
            tslDate.Text = String.Format("held on {0}", StartDate.ToShortDateString)
            tslDate.Visible = True
        Else
            tslDate.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the enabled and visible rules for the current race: once a race leaves Provisional,
    ''' or when its series is tandem, its results and race details can no longer be changed here.
    ''' </summary>
    Private Sub SetupForm()

        RaceStatusControl1.Enabled = (rowRace.tblSeriesRow.IsTandem = False)
        RaceStatusControl1.CanValidate = MyState.AdminLoggedIn
        RaceStatusControl1.RaceHasResults = rowRace.HasResults
        txtRO.Enabled = ((RaceStatusControl1.Status = BL.RENDALORBase.RaceStatus.Provisional) AndAlso (rowRace.tblSeriesRow.IsTandem = False))
        WindControl1.Enabled = ((RaceStatusControl1.Status = BL.RENDALORBase.RaceStatus.Provisional) AndAlso (rowRace.tblSeriesRow.IsTandem = False))
        nudMiles.Enabled = ((RaceStatusControl1.Status = BL.RENDALORBase.RaceStatus.Provisional) AndAlso (rowRace.tblSeriesRow.IsTandem = False))

        ' Notes stay editable for any provisional race, and for an admin in every status but
        ' Cancelled.
        txtNotes.Enabled = ((MyState.AdminLoggedIn AndAlso RaceStatusControl1.Status <> BL.RENDALORBase.RaceStatus.Cancelled) _
                            OrElse RaceStatusControl1.Status = BL.RENDALORBase.RaceStatus.Provisional)


        labWeight.Text = String.Format("Race weight {0}%", rowRace.Weight)
        If rowRace.IsNonExcludable Then
            labNonExcludable.Text = "Non excludable"
        Else
            labNonExcludable.Text = "Excludable"
        End If

        'If this is a length handicap, then enable the length text box
        'to allow for entry to total course length in miles
        labMiles.Visible = rowRace.tblSeriesRow.tblClassesRow.HcapType_Typed = BL.RENDALORBase.HcapTypes.DH
        nudMiles.Visible = labMiles.Visible

        labHcapType.Text = String.Format("Handicap type is {0}", rowRace.tblSeriesRow.tblClassesRow.HcapType_Typed.ToString)

        miTools.Visible = State.AllowROToImportHandicaps AndAlso Not rowRace.tblSeriesRow.tblClassesRow.IsLevel AndAlso Not rowRace.tblSeriesRow.tblClassesRow.IsNHC

        With dgvResults
            'Set column visibility
            Dim leadColVisibility As Boolean = Not rowRace.IsLevelOrPursuit
            .Columns("colHcap").Visible = leadColVisibility
            .Columns("colLaps").Visible = rowRace.tblSeriesRow.AvLapRacing
            .Columns("colFinish").Visible = leadColVisibility
            .Columns("colElapsed").Visible = leadColVisibility
            .Columns("colCorrected").Visible = leadColVisibility
            ' Up and Down buttons show only for provisional, non-tandem level or pursuit races;
            ' every other button column shows for any provisional, non-tandem race.
            For Each thisColumn As DataGridViewColumn In .Columns
                If TypeOf thisColumn Is DataGridViewButtonColumn Then
                    If String.Compare(thisColumn.Name, "colUp", True) = 0 OrElse String.Compare(thisColumn.Name, "colDown", True) = 0 Then
                        thisColumn.Visible = rowRace.IsLevelOrPursuit AndAlso RaceStatusControl1.Status = BL.RENDALORBase.RaceStatus.Provisional AndAlso rowRace.tblSeriesRow.IsTandem = False
                    Else
                        thisColumn.Visible = (RaceStatusControl1.Status = BL.RENDALORBase.RaceStatus.Provisional) AndAlso (rowRace.tblSeriesRow.IsTandem = False)
                    End If
                End If
            Next
        End With

        SetToolstripLabel()

        ' The tie hint appears only while the Up column is shown, since ties are only allowed in
        ' level and pursuit races.
        If dgvResults.Columns("colUp").Visible Then
            labBaselineBottom.Text = "To set up a tie, select two adjacent finishers and right-click"
            labBaselineBottom.Visible = True
            Windows.Forms.Application.DoEvents()
        Else
            labBaselineBottom.Text = String.Empty
            labBaselineBottom.Visible = False
        End If

        'Series name
        If rowRace.tblSeriesRow.IsTandem Then
            labSeriesName.ForeColor = Color.Red
            labRaceName.ForeColor = Color.Red

            'Add the series and race source info to the respective tooltips
            Dim sb As New Text.StringBuilder
            Dim FirstRow As Boolean = True
            ' Tooltips for tandem races list each source race and source series on its own line,
            ' joined by the tooltip line separator.
            For Each BoatSchedule As String In rowRace.TandemRaceSourcesStringList
                If Not FirstRow Then sb.Append(Misc.ToolTipNewLine)
                FirstRow = False
                sb.Append(BoatSchedule)
            Next
            ttTandemRaceSource.SetToolTip(labRaceName, sb.ToString)

            sb = New Text.StringBuilder
            FirstRow = True
            For Each thisSeriesText As String In rowRace.tblSeriesRow.TandemSourceSeriesStringList
                If Not FirstRow Then sb.Append(Misc.ToolTipNewLine)
                FirstRow = False
                sb.Append(thisSeriesText)
            Next
            ttTandemSeriesSource.SetToolTip(labSeriesName, sb.ToString)
        Else
            labSeriesName.ForeColor = SystemColors.ControlText
            labRaceName.ForeColor = SystemColors.ControlText
            ttTandemRaceSource.SetToolTip(labRaceName, String.Format("This is a real race,{0}not tandem one.", Misc.ToolTipNewLine))
            ttTandemSeriesSource.SetToolTip(labRaceName, String.Format("This is a real series,{0}not tandem one.", Misc.ToolTipNewLine))
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the header labels and column visibility, rebuilds series and race results from the
    ''' current data, sets the status control from whether results exist, and refills the grid.
    ''' </summary>
    Private Sub UpdateResults()
        labClass.Text = String.Format("Class: {0}", rowRace.tblSeriesRow.tblClassesRow.Name)

        labSeriesName.Text = String.Format("Series: {0}", rowRace.tblSeriesRow.NameAndTandemStatus)

        labStart.Text = String.Format("{0} at {1:HH:mm:ss}", _
                    rowRace.StartTimeDate.ToShortDateString, _
                    rowRace.StartTimeDate)
        labRaceName.Text = rowRace.Name

        dgvResults.Columns("colName").Visible = rowRace.tblSeriesRow.ShowBoatName
        dgvResults.Columns("colHelm").Visible = rowRace.tblSeriesRow.ShowHelmName
        dgvResults.Columns("colType").Visible = rowRace.tblSeriesRow.ShowBoatType
        dgvResults.Columns("colNextHcap").Visible = rowRace.tblSeriesRow.tblClassesRow.IsProgressiveHcap
        If rowRace.tblSeriesRow.ShowBoatName OrElse rowRace.tblSeriesRow.ShowHelmName OrElse rowRace.tblSeriesRow.ShowBoatType Then
            dgvResults.Columns("colSailNo").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Else
            dgvResults.Columns("colSailNo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
        ' A weight of 100 leaves the label as it was; SetupForm, which runs later through
        ' FillDataGridView, sets the label text again.
        If rowRace.Weight <> 100 Then
            labWeight.Visible = True
            labWeight.Text = String.Format("Weight {0}%", rowRace.Weight)
        End If

        'Get the results for this race
        oResultsOfSeries = rowRace.tblSeriesRow.GetSeriesResults(Date.MaxValue, False, False)
        ' The race results come from fresh series results, so changes to finish times, deletions
        ' and imports show up in places and points.
        oResultsOfRace = oResultsOfSeries.ResultsOfARace(rowRace)
        Dim HasResults As Boolean = False
        If oResultsOfRace IsNot Nothing Then HasResults = (oResultsOfRace.ResultsList.Count > 0)
        RaceStatusControl1.RaceHasResults = HasResults

        ' A provisional or cancelled race with no results is shown as NoResultsYet, which stops it
        ' from being moved to another status.
        If rowRace.Status_Typed = BL.RENDALORBase.RaceStatus.Provisional OrElse _
            rowRace.Status_Typed = BL.RENDALORBase.RaceStatus.Cancelled Then
            'If this race does not have any results then we cannot set its status to something else
            If Not HasResults Then RaceStatusControl1.Status = BL.RENDALORBase.RaceStatus.NoResultsYet
        End If
        FillDataGridView()

    End Sub

    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    ''' <summary>
    ''' Gives callers the race on show, which changes as the user steps through the races.
    ''' </summary>
    Public ReadOnly Property CurrentRace() As BL.HRRDB.tblRacesRow
        Get
            Return Me.rowRace
        End Get
    End Property
#End Region

#Region "Inner classes"
    ''' <summary>
    ''' Passed both with RaceResultChanged and into bsRaces_CurrentChanged, where the Result kind
    ''' forces a rebuild for the same race.
    ''' </summary>
    Public Class RaceResultChangedEventArgs
        Inherits EventArgs
        Private ReadOnly m_Changed As WhatHasChanged
        Public Enum WhatHasChanged
            NotAThing
            RaceOfficer
            Result
        End Enum
        Public Sub New(ByVal ThisHasChanged As WhatHasChanged)
            m_Changed = ThisHasChanged
        End Sub
        Public ReadOnly Property Change() As WhatHasChanged
            Get
                Return m_Changed
            End Get
        End Property
    End Class
#End Region


    ''' <summary>
    ''' Results for the whole series of rowRace; rebuilt by UpdateResults every time, and used to
    ''' pick out the current race's results.
    ''' </summary>
    Private oResultsOfSeries As BL.ResultsOfSeries

    Private Sub txtRO_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRO.Validated
        RaiseEvent RaceResultChanged(Me, New RaceResultChangedEventArgs(RaceResultChangedEventArgs.WhatHasChanged.RaceOfficer))
    End Sub

    Private Sub nudMiles_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles nudMiles.Validating
        ' Before the binding takes Value: Mono can lose a one-digit edit. A change runs ValueChanged.
        RENDALOR.TALTETO.BL.TakeTypedNumbers(nudMiles)
    End Sub

    ''' <summary>
    ''' Stores the new course length on the race and forces a rebuild so results are recalculated
    ''' with it; ignored until a race has been selected.
    ''' </summary>
    Private Sub nudMiles_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudMiles.ValueChanged
        If rowRace IsNot Nothing Then
            rowRace.Miles = CDbl(nudMiles.Value)
            bsRaces_CurrentChanged(Nothing, _
                                   New RaceResultChangedEventArgs(RaceResultChangedEventArgs.WhatHasChanged.Result))
        End If
    End Sub
End Class
