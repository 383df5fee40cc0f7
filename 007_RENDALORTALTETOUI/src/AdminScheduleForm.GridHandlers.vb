' Handles the grid, menu and context-menu events of the race schedule admin form, which edits
' classes, their series and their races in the shared MyState.MyHRRDB dataset. LoadTreeViewControl
' builds a class and series tree and sets the current rowSeries, which most handlers here read to
' decide which items show or are enabled, and admin edits stamp it with SetLastUpdatedDate.
' Moving, copying and deleting a series commit with AcceptChanges and then rebuild the tree, which
' picks a new current series. Several grid handlers convert enum combo cells between integer keys
' and names, and the score basis add column is stored as an integer in thousandths.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.UI.Enums
Imports RENDALOR.TALTETO.UI.Misc
Imports RENDALOR.UserControls

Partial Public Class AdminScheduleForm
  Inherits MDIChildBaseForm

#Region "Events"

  ''' <summary>
  ''' Sets which context-menu items show for the current selection: with no series only New series
  ''' shows, and a tandem series offers only Delete. The quick new-race items also need the series
  ''' to hold at least one race.
  ''' </summary>
  Private Sub cmsSeries_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsSeries.Opening
    Try
      ' rowSeries is Nothing when no series is current, and every later test puts SeriesSelected
      ' first so AndAlso never reads a member of Nothing.
      Dim SeriesSelected As Boolean = (Not rowSeries Is Nothing)
      Dim SeriesWithRacesSelected As Boolean = False
      ' The short-circuit matters here: GettblRacesRows is only called on a real series row.
      If SeriesSelected AndAlso rowSeries.GettblRacesRows.Length > 0 Then
        SeriesWithRacesSelected = True
      End If

      cmsiSeries_ChangeClassOfSeries.Visible = SeriesSelected AndAlso Not rowSeries.IsTandem
      cmsiSeries_ChangeSeriesName.Visible = SeriesSelected AndAlso Not rowSeries.IsTandem
      cmsiSeries_CopyToAnotherClass.Visible = SeriesSelected AndAlso SeriesWithRacesSelected AndAlso Not rowSeries.IsTandem
      cmsiSeries_DeleteSeries.Visible = SeriesSelected

      cmsiSeries_NewRace.Visible = SeriesSelected AndAlso Not rowSeries.IsTandem
      cmsiSeries_NewRace1Day.Visible = SeriesSelected AndAlso SeriesWithRacesSelected AndAlso Not rowSeries.IsTandem
      cmsiSeries_NewRace1Week.Visible = SeriesSelected AndAlso SeriesWithRacesSelected AndAlso Not rowSeries.IsTandem
      cmsiSeries_NewRaceXHours.Visible = SeriesSelected AndAlso SeriesWithRacesSelected AndAlso Not rowSeries.IsTandem

      cmsiSeries_NewSeries.Visible = Not SeriesSelected

      ' The same menu item outputs either the current series or the whole class, so only its
      ' caption changes.
      If SeriesSelected Then
        cmsiSeries_OutputRaces.Text = "Output races for this series"
      Else
        cmsiSeries_OutputRaces.Text = "Output races for this class"
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - cmsSeries_Opening", ex)
    End Try
  End Sub

  Private Sub dgvDiscards_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvDiscards.CellEndEdit
    Try
      ' Header cells have index -1 and are skipped; the column name match is case-sensitive, since
      ' False means case is not ignored.
      If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso String.Compare(dgvDiscards.Columns(e.ColumnIndex).Name, "colRacesSailed", False) <> 0 Then
        ' if it's the RacesSailed that's changed, then it's not an admin change
        MyState.MyHRRDB.SetLastUpdatedDate(rowSeries)
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvDiscards_CellEndEdit", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Any data error in the discards grid is dropped with no message; Cancel is set on the event and
  ''' nothing else is done.
  ''' </summary>
  Private Sub dgvDiscards_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvDiscards.DataError
    e.Cancel = True
  End Sub

  ''' <summary>
  ''' Several columns in the races grid act as buttons: a click opens a dialog or a check, picked by
  ''' column name, instead of editing in place.
  ''' </summary>
  Private Sub dgvRaces_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvRaces.CellClick
    Try
      If e.ColumnIndex >= 0 AndAlso e.RowIndex >= 0 Then
        If String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colStartTimeDate", False) = 0 Then
          ' The races grid is bound straight to race rows, so DataBoundItem is the tblRacesRow
          ' itself, unlike the score basis grid, which goes through a DataRowView.
          Dim Row As tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem
          If Row.tblSeriesRow.IsTandem Then
            MessageBox.Show("This is a tandem series. The start times are controlled by the real series it derives from." & _
                            String.Format("{0}You cannot alter the time here.{0}{0}", vbCrLf) & _
                            "If the time is definitely wrong, you will need to alter the start time of the underlying real race.", _
                            State.MyAssemblyInfo.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
          Else
            ' Only classes that are not level get this warning, and only when the race has
            ' results; the default button is Cancel, so pressing Enter leaves the time alone.
            If Not Row.tblSeriesRow.tblClassesRow.IsLevel AndAlso Row.HasResults Then
              If MessageBox.Show("This race already has results.  Changing the start time will alter them.", _
                                 State.MyAssemblyInfo.ProductName, _
                                 MessageBoxButtons.OKCancel, _
                                 MessageBoxIcon.Exclamation, _
                                 MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
                Exit Sub
              End If
            End If

            ' get a datetime from the user
            Using GetDateTimeDialogueForm As New GetDateTimeDialogue(Row.StartTimeDate, _
                                                                     "Start time", _
                                                                     RendalorDateTimePicker.Part.Calendar)
              ' A cancelled dialog leaves StartTimeDate unchanged.
              If GetDateTimeDialogueForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Row.StartTimeDate = GetDateTimeDialogueForm.DateTime
              End If
            End Using
            ' This runs whether or not the dialog was confirmed, so opening the picker marks the
            ' series updated.
            MyState.MyHRRDB.SetLastUpdatedDate(rowSeries)
          End If

        ElseIf String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colTimeLimit", False) = 0 Then
          Dim Row As tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem

          ' The title names class, series and race, e.g. class Club, series Summer and race R1
          ' give "Time limit: Club, series Summer, R1".
          Dim Title As String = String.Format("Time limit: {0}", Row.tblSeriesRow.tblClassesRow.Name)
          Title = Title & String.Format(", series {0}", Row.tblSeriesRow.Name)
          Title = Title & String.Format(", {0}", Row.Name)
          Using EditTimeLimit As New EditTimeLimitDialogue(Title, Row.TimeLimit)
            Dim SeriesRows() As tblRacesRow = Row.tblSeriesRow.GettblRacesRows
            ' The apply-to-all choice is only offered when the series holds more than one race,
            ' since with one race it changes nothing extra.
            EditTimeLimit.ShowApplyToAllRacesInSeries = SeriesRows.Length > 1

            If EditTimeLimit.ShowDialog = Windows.Forms.DialogResult.OK Then
              If EditTimeLimit.ApplyToAllRacesInSeries Then
                ' The loop covers every race in the series, including the one clicked; the grid is
                ' refreshed because the other rows were changed outside it.
                For Each RaceRow As tblRacesRow In SeriesRows
                  RaceRow.TimeLimit = EditTimeLimit.Value
                Next
                dgvRaces.Refresh()
              Else
                Row.TimeLimit = EditTimeLimit.Value
              End If
            End If
          End Using

        ElseIf String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colStartSequence", False) = 0 Then
          ' Same pattern as the time limit column: the dialog starts from the current value and
          ' can push the new value to every race in the series.
          Dim Row As tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem

          Dim Title As String = String.Format("Start sequence: {0}", Row.tblSeriesRow.tblClassesRow.Name)
          Title = Title & String.Format(", series {0}", Row.tblSeriesRow.Name)
          Title = Title & String.Format(", {0}", Row.Name)
          Using EditStartSequence As New EditStartSequenceDialogue(Title, Row.StartSequence)
            Dim SeriesRows() As tblRacesRow = Row.tblSeriesRow.GettblRacesRows
            EditStartSequence.ShowApplyToAllRacesInSeries = SeriesRows.Length > 1

            If EditStartSequence.ShowDialog = Windows.Forms.DialogResult.OK Then
              If EditStartSequence.ApplyToAllRacesInSeries Then
                For Each RaceRow As tblRacesRow In SeriesRows
                  RaceRow.StartSequence = EditStartSequence.Value
                Next
                dgvRaces.Refresh()
              Else
                Row.StartSequence = EditStartSequence.Value
              End If
            End If
          End Using

        ElseIf String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colDelete", False) = 0 Then
          ' Checks run in order: tandem races are refused, validated races are refused, races with
          ' results need confirmation, and any other race is deleted at once.
          Dim Row As tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem
          If Row.tblSeriesRow.IsTandem Then
            MessageBox.Show("You cannot delete a tandem race here. Go to the Tandem Series screen to do that.", _
                            State.MyAssemblyInfo.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
          ElseIf Row.Status_Typed = RaceStatus.Validated Then
            MessageBox.Show("This race has been validated. You need to change its status before you can delete it.", _
                            State.MyAssemblyInfo.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
          ElseIf Row.HasResults Then
            If MessageBox.Show("This race has been run and has results. Are you sure you want to delete it?", _
                               State.MyAssemblyInfo.ProductName, _
                               MessageBoxButtons.OKCancel, _
                               MessageBoxIcon.Exclamation) = DialogResult.OK Then
              ' ShowThisSeries reloads the grid after the delete, so the deleted row is no longer
              ' shown.
              Row.Delete()
              ShowThisSeries()
            End If
          Else
            Row.Delete()
            ShowThisSeries()
          End If

        ElseIf String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colPursuit", False) = 0 Then
          Dim Row As tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem
          ' For NHC and level handicaps the pursuit tick is forced back to False and the grid
          ' reloaded, so such a race can never be left marked as pursuit.
          If Row.tblSeriesRow.tblClassesRow.HcapType_Typed = HcapTypes.NHC Then
            MessageBox.Show("You cannot do pursuit races under the NHC handicap system.", _
                            Application.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
            Row.IsPursuit = False
            ShowThisSeries()
          ElseIf Row.tblSeriesRow.tblClassesRow.HcapType_Typed = HcapTypes.Level Then
            MessageBox.Show("You cannot do pursuit races for classes with level handicaps.", _
                            Application.ProductName, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
            Row.IsPursuit = False
            ShowThisSeries()
          End If

        End If
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvRaces_CellClick", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Every edit in the races grid stamps the series as updated, including status edits that the
  ''' checks below later undo.
  ''' </summary>
  Private Sub dgvRaces_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvRaces.CellEndEdit
    Try
      If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
        MyState.MyHRRDB.SetLastUpdatedDate(rowSeries)
        ' Weight and non-discardable names are compared ignoring case. Under low points scoring
        ' the two are kept linked: the grid first updates the cell, then the bound row is read.
        If String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colWeight", True) = 0 Then
          If Not rowSeries.HighPointsIsBetter Then
            ' low points scoring
            dgvRaces.UpdateCellValue(e.RowIndex, e.ColumnIndex)
            Dim rowRace As HRRDB.tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem
            ' Any weight other than 100, e.g. 50 or 200, forces the race to be non-excludable;
            ' setting the weight back to 100 leaves the flag as it is.
            If rowRace.Weight <> 100 Then
              rowRace.IsNonExcludable = True
            End If
            dgvRaces.Refresh()
          End If
        ElseIf String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colNonDiscardable", True) = 0 Then
          If Not rowSeries.HighPointsIsBetter Then
            ' low points scoring
            dgvRaces.UpdateCellValue(e.RowIndex, e.ColumnIndex)
            Dim rowRace As HRRDB.tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem
            ' Unticking non-discardable resets the weight to 100, so together with the weight rule
            ' a weight other than 100 is never left on an excludable race.
            If Not rowRace.IsNonExcludable Then
              rowRace.Weight = 100
            End If
            dgvRaces.Refresh()
          End If
        ElseIf String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colRaceStatus", False) = 0 Then
          Dim Row As tblRacesRow = dgvRaces.Rows(e.RowIndex).DataBoundItem
          If Row.HasResults Then
            ' This test depends on the numeric order of RaceStatus. Values at or below NoResultsYet are
            ' only allowed for races without results, and values above it only for races with
            ' results. A wrong choice is undone at once, to Provisional or to NoResultsYet.
            If Row.Status_Typed <= RaceStatus.NoResultsYet Then
              ' has results, but you want to set its status to <to be run> or <cancelled>
              MessageBox.Show("This race has some results already.  You cannot set its status to " & _
                              System.Enum.GetName(GetType(RaceStatus), Row.Status_Typed), _
                              State.MyAssemblyInfo.ProductName, _
                              MessageBoxButtons.OK, _
                              MessageBoxIcon.Exclamation)
              Row.Status_Typed = RaceStatus.Provisional
              dgvRaces.Refresh()
            End If
          Else
            If Row.Status_Typed > RaceStatus.NoResultsYet Then
              ' has no results yet, but you've set its status to beyond that for a race with no results
              MessageBox.Show("This race has no results yet.  You cannot set its status to " & _
                              System.Enum.GetName(GetType(RaceStatus), Row.Status_Typed), _
                              State.MyAssemblyInfo.ProductName, _
                              MessageBoxButtons.OK, _
                              MessageBoxIcon.Exclamation)
              Row.Status_Typed = RaceStatus.NoResultsYet
              dgvRaces.Refresh()
            End If
          End If
        End If
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvRaces_CellEndEdit", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Every cell of a tandem series is painted in TandemRaceColour, which marks its races as derived
  ''' and not editable like real ones.
  ''' </summary>
  Private Sub dgvRaces_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgvRaces.CellFormatting
    If Not rowSeries Is Nothing AndAlso rowSeries.IsTandem Then
      ' The style is written back to e.CellStyle after its colour is changed.
      Dim cs As DataGridViewCellStyle = e.CellStyle
      cs.BackColor = TandemRaceColour
      e.CellStyle = cs
    End If
    ' Mono shows a combo cell's key: the status name is shown, as the status list gives it.
    If e.ColumnIndex >= 0 AndAlso dgvRaces.Columns(e.ColumnIndex) Is colRaceStatus AndAlso TypeOf e.Value Is Integer Then
      e.Value = System.Enum.GetName(GetType(RaceStatus), e.Value)
      e.FormattingApplied = True
    End If
  End Sub

  ''' <summary>
  ''' Selects the cell under the pointer on any mouse button, including the right button, which does
  ''' not select a cell on its own.
  ''' </summary>
  Private Sub dgvRaces_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgvRaces.CellMouseDown
    Try
      If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
        dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvRaces_CellMouseDown", ex)
    End Try
  End Sub

  ''' <summary>
  ''' One handler serves the races and score basis grids, so the current cell is taken from the
  ''' sender grid, not from a fixed grid.
  ''' </summary>
  Private Sub dgvRaces_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgvRaces.EditingControlShowing, dgvScoreBase.EditingControlShowing
    ' Mono opens a combo cell on the first item of its list: it is set to the cell's own value.
    If TypeOf e.Control Is ComboBox Then CType(e.Control, ComboBox).SelectedValue = CType(sender, DataGridView).CurrentCell.Value
  End Sub

  Private Sub dgvRaces_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvRaces.DataError
    ' Mono's grid cannot turn the status name chosen back into its value and fails the commit:
    ' the name is turned into the status here, and the end-of-edit checks run as usual.
    If e.RowIndex >= 0 AndAlso (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 AndAlso _
       String.Compare(dgvRaces.Columns(e.ColumnIndex).Name, "colRaceStatus", False) = 0 Then
      Dim Chosen As String = CStr(dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue)
      ' IsDefined checks the text against the status names, case-sensitively; any other text
      ' leaves the edit uncommitted and is only silenced below.
      If [Enum].IsDefined(GetType(RaceStatus), Chosen) Then
        ' The failed edit is cancelled first so the grid drops it; the row is then set directly,
        ' and CellEndEdit is called by hand so the results and status checks still run.
        dgvRaces.CancelEdit()
        CType(dgvRaces.Rows(e.RowIndex).DataBoundItem, tblRacesRow).Status_Typed = CType([Enum].Parse(GetType(RaceStatus), Chosen), RaceStatus)
        dgvRaces_CellEndEdit(sender, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
        dgvRaces.Refresh()
      End If
    End If
    ' Cancel is set for every data error in this grid, so errors in other columns are also dropped
    ' with no message.
    e.Cancel = True
  End Sub

  Private Sub dgvScoreBase_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvScoreBase.CellEndEdit
    Try
      ' Result status edits do not stamp the series as updated; edits to every other column do.
      If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso String.Compare(dgvScoreBase.Columns(e.ColumnIndex).Name, "colResultStatus", False) <> 0 Then
        MyState.MyHRRDB.SetLastUpdatedDate(rowSeries)
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvScoreBase_CellEndEdit", ex)
    End Try
  End Sub

  Private Sub dgvScoreBase_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgvScoreBase.CellFormatting
    Try
      ' Both combo columns hold integer keys; the enum type is chosen by column, ResultStatus or
      ' ScoreBase.
      If (dgvScoreBase.Columns(e.ColumnIndex) Is colResultStatus OrElse dgvScoreBase.Columns(e.ColumnIndex) Is colScoreBase) AndAlso TypeOf e.Value Is Integer Then
        ' Mono shows a combo cell's key: the name is shown, as the status and basis lists give it.
        e.Value = System.Enum.GetName(If(dgvScoreBase.Columns(e.ColumnIndex) Is colResultStatus, GetType(ResultStatus), GetType(ScoreBase)), e.Value)
        e.FormattingApplied = True
      ElseIf String.Compare(dgvScoreBase.Columns(e.ColumnIndex).Name, "colAdd", False) = 0 AndAlso Not e.Value Is Nothing Then
        ' The add value is stored in thousandths and shown with the fewest decimals that keep it
        ' exact: 2000 shows "2", 1500 "1.5", 1250 "1.25" and 1234 "1.234".
        Dim sValue As String = e.Value
        If String.Compare(sValue, String.Empty, False) <> 0 Then
          ' Integer.Parse throws on text that is not a whole number; the Catch below reports it
          ' through ErrorMessage.
          Dim iValue As Integer = Integer.Parse(sValue)
          If iValue Mod 1000 = 0 Then
            e.Value = (iValue \ 1000).ToString("0")
          ElseIf iValue Mod 100 = 0 Then
            e.Value = (iValue / 1000D).ToString("0.0")
          ElseIf iValue Mod 10 = 0 Then
            e.Value = (iValue / 1000D).ToString("0.00")
          Else
            e.Value = (iValue / 1000D).ToString("0.000")
          End If
          e.FormattingApplied = True
        End If
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvScoreBase_CellFormatting", ex)
    End Try
  End Sub

  Private Sub dgvScoreBase_CellParsing(ByVal sender As Object, ByVal e As DataGridViewCellParsingEventArgs) Handles dgvScoreBase.CellParsing
    Try
      ' The inverse of the formatting above: typed text is read as a decimal and stored times
      ' 1000, e.g. "1.5" becomes 1500 and "2" becomes 2000.
      If String.Compare(dgvScoreBase.Columns(e.ColumnIndex).Name, "colAdd", False) = 0 Then
        Dim sValue As String = e.Value
        Dim dValue As Double = 1
        ' When parsing fails, including on empty text, TryParse sets dValue to 0, so 0 is stored;
        ' parsing follows the current culture.
        Double.TryParse(sValue, dValue)
        ' CInt rounds to the nearest whole number, with halves going to the even number.
        e.Value = CInt(dValue * 1000)
        e.ParsingApplied = True
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvScoreBase_CellParsing", ex)
    End Try
  End Sub

  Private Sub dgvScoreBase_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles dgvScoreBase.DataError
    ' As for the race status: Mono fails the commit of the basis name chosen, so it is stored here.
    If e.RowIndex >= 0 AndAlso (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 AndAlso dgvScoreBase.Columns(e.ColumnIndex) Is colScoreBase Then
      Dim Chosen As String = CStr(dgvScoreBase.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue)
      If [Enum].IsDefined(GetType(ScoreBase), Chosen) Then
        dgvScoreBase.CancelEdit()
        ' Score basis rows are bound through a DataRowView, so the typed row is reached via Row,
        ' and ScoreBase is stored as its integer value.
        CType(CType(dgvScoreBase.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, tblScoreBasisRow).ScoreBase = CInt([Enum].Parse(GetType(ScoreBase), Chosen))
        ' Calling the end-edit handler by hand stamps the series as updated, just as a normal
        ' commit would.
        dgvScoreBase_CellEndEdit(sender, New DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex))
      End If
    End If
    ' Cancel is set for every data error here, not just the handled basis column.
    e.Cancel = True
  End Sub

  Private Sub dgvScoreBase_RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs) Handles dgvScoreBase.RowPrePaint
    Try
      ' Rows with these three statuses are hidden rather than removed, so they stay in the data.
      ' Their points never come from the score basis (FNE keeps fixed points, RDA is retired, RDG
      ' is scored by redress).
      ' Handled stops the grid painting them.
      Dim rowResult As HRRDB.tblScoreBasisRow = CType(dgvScoreBase.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
      If rowResult.Status_Typed = ResultStatus.FNE Then
        dgvScoreBase.Rows(e.RowIndex).Visible = False
        e.Handled = True
      ElseIf rowResult.Status_Typed = ResultStatus.RDA Then
        dgvScoreBase.Rows(e.RowIndex).Visible = False
        e.Handled = True
      ElseIf rowResult.Status_Typed = ResultStatus.RDG Then
        dgvScoreBase.Rows(e.RowIndex).Visible = False
        e.Handled = True
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - dgvScoreBase_RowPrePaint", ex)
    End Try
  End Sub

#End Region

#Region "Methods"

  ''' <summary>
  ''' Rebuilds the whole tree from the dataset. Class nodes hold series nodes, and each node's Tag
  ''' holds its data row so that a selection can be mapped back to a class or series.
  ''' </summary>
  Private Sub LoadTreeViewControl()
    tvByClass.Nodes.Clear()

    For Each rowClass As HRRDB.tblClassesRow In MyState.MyHRRDB.tblClasses.GetClasses(False)
      ' need to add load of classes and then the load of their series
      Dim tvnClass As New TreeNode(rowClass.Name)
      tvnClass.Tag = rowClass
      tvnClass.ForeColor = ClassColour

      ' This loop variable hides the form's rowSeries member only inside the loop; Me.rowSeries
      ' below refers to the member.
      For Each rowSeries As HRRDB.tblSeriesRow In rowClass.GetSeriesList()
        Dim tvnSeries As New TreeNode(rowSeries.Name)
        tvnSeries.Tag = rowSeries
        ' Tandem series get their own colour so they can be told apart from real series in the
        ' tree.
        If rowSeries.IsTandem Then
          tvnSeries.ForeColor = TandemSeriesColour
        Else
          tvnSeries.ForeColor = SeriesColour
        End If
        tvnClass.Nodes.Add(tvnSeries)
      Next
      tvByClass.Nodes.Add(tvnClass)
    Next

    ' Only top-level class nodes are walked; ExpandAll opens each one with all its series.
    For Each tvn As TreeNode In tvByClass.Nodes
      tvn.ExpandAll()
    Next

    ' After a rebuild the first series becomes current; when no series exists anywhere, the first
    ' class is selected instead, and with no classes nothing is selected.
    Dim rowFirstSeries As HRRDB.tblSeriesRow = GetFirstSeries()
    If Not rowFirstSeries Is Nothing Then
      Me.rowSeries = rowFirstSeries
    Else
      Dim rowFirstClass As HRRDB.tblClassesRow = GetFirstClass()
      If Not rowFirstClass Is Nothing Then
        SelectClass(rowFirstClass)
      End If
    End If
  End Sub

#End Region

#Region "'Output' menu"

  Private Sub miOutput_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOutput.DropDownOpening
    ' The high-point scores output is offered only when State.IsDebug is set.
    msiHighPointScores.Visible = State.IsDebug
  End Sub

#Region "'Races' menu"

  Private Sub miRaces_DropDownOpened(ByVal sender As Object, ByVal e As EventArgs) Handles miRaces.DropDownOpened
    Try
      ' Follows the same rules as the context menu: a new race needs a non-tandem series, and the
      ' offset new-race items also need at least one existing race.
      msiNewRace.Enabled = (Not rowSeries Is Nothing AndAlso Not rowSeries.IsTandem)
      msiNewRaceXHours.Enabled = (Not rowSeries Is Nothing AndAlso rowSeries.GettblRacesRows.Length > 0 AndAlso Not rowSeries.IsTandem)
      msiNewRaceOneday.Enabled = (Not rowSeries Is Nothing AndAlso rowSeries.GettblRacesRows.Length > 0 AndAlso Not rowSeries.IsTandem)
      msiNewRaceOneWeek.Enabled = (Not rowSeries Is Nothing AndAlso rowSeries.GettblRacesRows.Length > 0 AndAlso Not rowSeries.IsTandem)

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - miRaces_DropDownOpened", ex)
    End Try
  End Sub

#End Region

#Region "'Series' menu"

  Private Sub miSeries_DropDownOpened(ByVal sender As Object, ByVal e As EventArgs) Handles miSeries.DropDownOpened
    Try
      ' New series only needs a class row from GetClassRow; the other items only need a series,
      ' with no tandem check here, unlike the context menu.
      msiNewSeries.Enabled = (Not GetClassRow() Is Nothing)
      msiChangeClassOfSeries.Enabled = (Not rowSeries Is Nothing)
      msiCopySeriesToAnotherClass.Enabled = (Not rowSeries Is Nothing)
      msiDeleteSeries.Enabled = (Not rowSeries Is Nothing)

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - miSeries_DropDownOpened", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Moving a series is done as a copy to the chosen class with zero delay followed by deleting the
  ''' original. A non-tandem series with results is refused.
  ''' </summary>
  Private Sub msiChangeClass_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiChangeClassOfSeries.Click, cmsiSeries_ChangeClassOfSeries.Click
    Try
      MyState.MyHRRDB.AcceptChanges()
      If Not rowSeries Is Nothing Then
        If Not rowSeries.IsTandem AndAlso rowSeries.HasResults Then
          MessageBox.Show("There are some results for this series already.  You cannot change the class for this series unless you first delete all its results.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
          Dim lClasses As List(Of HRRDB.tblClassesRow) = MyState.MyHRRDB.tblClasses.GetClasses(False)
          ' The series' own class is removed from the choices, so it cannot be moved onto itself.
          lClasses.Remove(rowSeries.tblClassesRow)

          Using GetClassDialogueForm As SelectClassDialogue = New SelectClassDialogue(lClasses, False, False, "Select the class to move this series to")
            If GetClassDialogueForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
              Dim lClassesSelected As List(Of HRRDB.tblClassesRow) = GetClassDialogueForm.ClassesSelected
              ' An empty selection does nothing; choosing more than one class only shows a message
              ' and moves nothing.
              If lClassesSelected.Count > 0 Then
                If lClassesSelected.Count = 1 Then
                  ' ok, got the class
                  rowSeries.CopyToNewClass(lClassesSelected(0), 0)
                  ' then tidy up
                  rowSeries.Delete()
                  MyState.MyHRRDB.AcceptChanges()
                  ' reload the treeview
                  LoadTreeViewControl()
                Else
                  MessageBox.Show("Please select just one class.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
              End If
            End If
          End Using
        End If
      End If
      ' Runs on every path, including cancel and refusal, so pending dataset changes are always
      ' committed when the handler ends without an error.
      MyState.MyHRRDB.AcceptChanges()

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - msiChangeClass_Click", ex)
    End Try
  End Sub

  Private Sub msiChangeSeriesName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmsiSeries_ChangeSeriesName.Click
    Try
      If Not rowSeries Is Nothing Then
        ' Renaming is done by putting the series' tree node into label edit; when FindSeriesNode
        ' finds no node, nothing happens.
        Dim tvnSeries As TreeNode = FindSeriesNode(rowSeries)
        If Not tvnSeries Is Nothing Then
          tvnSeries.BeginEdit()
        End If
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - msiChangeSeriesName_Click", ex)
    End Try
  End Sub

  Private Sub msiCloseRaceSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiCloseRaceSchedule.Click
    Try
      ' Changes are committed before Close so the form closes with nothing left pending.
      MyState.MyHRRDB.RENDALORAcceptChanges()
      Me.Close()

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - msiCloseRaceSchedule_Click", ex)
    End Try
  End Sub

  Private Sub msiCopyToAnotherClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiCopySeriesToAnotherClass.Click, cmsiSeries_CopyToAnotherClass.Click
    Try
      If Not rowSeries Is Nothing Then
        MyState.MyHRRDB.AcceptChanges()
        Dim lClasses As List(Of HRRDB.tblClassesRow) = MyState.MyHRRDB.tblClasses.GetClasses(False)
        ' As when moving, the series' own class is left out, so a copy always goes to a different
        ' class.
        lClasses.Remove(rowSeries.tblClassesRow)

        Using GetClassDialogueForm As SelectClassDialogue = New SelectClassDialogue(lClasses, False, False, "Select the class to copy this series to")
          If GetClassDialogueForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim lClassesSelected As List(Of HRRDB.tblClassesRow) = GetClassDialogueForm.ClassesSelected
            If lClassesSelected.Count > 1 Then
              MessageBox.Show("Please select just one class.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf lClassesSelected.Count = 1 Then
            Dim rowClassSelected As HRRDB.tblClassesRow = lClassesSelected(0)

            ' need start delay
            Dim Prompt As String = "Please give the number of minutes delay between the start of each race in the "
            Prompt &= String.Format("{0}series for class {1} and the start in the new series.", vbCrLf, rowSeries.tblClassesRow.Name)
            ' The number entered is passed to CopyToNewClass as the delay in minutes that the
            ' prompt describes.
            Using GetNumberDiagForm As New GetNumberDialogue("New series", Prompt, True, 5)
              If GetNumberDiagForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim iDelay As Integer = GetNumberDiagForm.Value

                ' get the new series row
                Dim rowNewSeries As HRRDB.tblSeriesRow = rowSeries.CopyToNewClass(rowClassSelected, iDelay)
                MyState.MyHRRDB.AcceptChanges()

                ' The tree rebuild makes the first series current, so the new series is set as
                ' current only after it.
                LoadTreeViewControl()

                ' and make it the current series
                Me.rowSeries = rowNewSeries
              End If
            End Using
            End If

          End If
        End Using
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - msiCopyToAnotherClass_Click", ex)
    End Try
  End Sub

  ''' <summary>
  ''' A non-tandem series with results needs confirmation, with No as the default; a tandem or
  ''' result-free series is deleted at once.
  ''' </summary>
  Private Sub msiDeleteSeries_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiDeleteSeries.Click, cmsiSeries_DeleteSeries.Click
    Try
      MyState.MyHRRDB.AcceptChanges()
      If Not rowSeries Is Nothing Then
        If Not rowSeries.IsTandem AndAlso rowSeries.HasResults Then
          If MessageBox.Show("There are some results for this series.  Are you sure you want to delete it?", State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            rowSeries.Delete()
            ' After the series row is deleted, DeleteUnusedTandemRaces runs on the series table
            ' before the commit.
            MyState.MyHRRDB.tblSeries.DeleteUnusedTandemRaces()
            MyState.MyHRRDB.AcceptChanges()

            ' The tree rebuild drops the deleted series and picks a new current series or class.
            LoadTreeViewControl()
          End If
        Else
          rowSeries.Delete()
          MyState.MyHRRDB.tblSeries.DeleteUnusedTandemRaces()
          MyState.MyHRRDB.AcceptChanges()

          LoadTreeViewControl()
        End If
      End If

    Catch ex As Exception
      ErrorMessage("AdminScheduleForm - msiDeleteSeries_Click", ex)
    End Try
  End Sub

#End Region

#End Region

End Class
