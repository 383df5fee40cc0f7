' Lists the races on a day picked in the calendar, in a grid bound to the temporary ChooseRaces
' table, and lets a race officer tick a group of races to work on together. The ticked set is kept
' in MyState.RacesSelected and is rebuilt from the grid after every mouse-up. When MyState raises
' RacesChosen, the handler here enables the result, print and menu actions and shows or hides the
' pursuit and miles columns. Clicks and key presses on grid cells go through
' dgvRaces_CellMouseClick to edit start times, pursuit starts or distances, or to open a review
' form, and CellBeginEdit vets each new tick before it lands. Load must run first: it binds the
' grid, fills it for the calendar's selection and clears the selection, and only then sets
' LoadComplete so the tick checks start running.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.UserControls
Imports RENDALOR.TALTETO.BL.TempTables
Imports RENDALOR.TALTETO.Outputs

''' <summary>
''' One form instance keeps its own tick state and its own RO-name question flag. Each calendar date
''' change resets both.
''' </summary>
Public Class ROChooseRacesForm
    ''' <summary>
    ''' Holds the left button's back colour as Load first finds it, so MyState_RacesChosen can put
    ''' it back after turning the button green.
    ''' </summary>
    Private ButtonBGColour As Color
    ''' <summary>
    ''' Shared so the help topic name can be read without an instance. Load registers it with the
    ''' MDI form's help provider.
    ''' </summary>
    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    Private Const m_HelpKeyword As String = "Choose Races"

    ''' <summary>
    ''' The calendar gets only the date part of DefaultDate. Columns are not generated because the
    ''' handlers find columns by their designer names, such as colMiles and colStart_chooseraces,
    ''' and generated columns would not carry those names.
    ''' </summary>
    Public Sub New(ByVal DefaultDate As Date)
        InitializeComponent ()

        Me.MonthCalendar1.SetDate(DefaultDate.Date)
        Me.dgvRaces.AutoGenerateColumns = False

    End Sub 'New
    ''' <summary>
    ''' Runs for the right-hand button, which Load also makes the CancelButton, so Escape ends up
    ''' here too. The database's RENDALORAcceptChanges is called before the form closes, and the
    ''' base handler runs last, after Close.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Cancel can result in the Results forms being deleted, so just close it
        Me.MyState.MyHRRDB.RENDALORAcceptChanges()
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Clears every highlighted cell so no row looks picked. It is called on Enter and after each
    ''' edit, and dgvRaces_KeyDown treats an empty selection as "press Input Results on Enter".
    ''' </summary>
    Private Sub DeselectCells()

        If dgvRaces.SelectedCells.Count > 0 Then
            For Each cell As DataGridViewCell In dgvRaces.SelectedCells
                cell.Selected = False
            Next
        End If
    End Sub 'DeselectCells
    ''' <summary>
    ''' NumberChosen above zero turns on Input Results (green) and Print all results and makes Input
    ''' Results the AcceptButton, so Enter on the form presses it. Zero disables both, restores the
    ''' saved colour and removes the AcceptButton.
    ''' </summary>
    Private Sub MyState_RacesChosen(ByVal NumberChosen As Integer) Handles MyState.RacesChosen
        Try
            If NumberChosen > 0 Then
                Me.btnBaselineLeft.Enabled = True
                Me.btnBaselineLeft.BackColor = Color.LightGreen
                Me.btnBaselineMiddle.Enabled = True
                Me.AcceptButton = Me.btnBaselineLeft
            Else
                Me.btnBaselineLeft.Enabled = False
                Me.btnBaselineLeft.BackColor = Me.ButtonBGColour
                Me.btnBaselineMiddle.Enabled = False
                Me.AcceptButton = Nothing
            End If
            'show pursuit start button only if there is at least one pursuit race
            If Not Me.dgvRaces.Columns("colPursuitStarts") Is Nothing Then
                ' The column is hidden first and the loop only ever sets it visible. For example,
                ' with two selected races where one is a pursuit, the column ends visible; after
                ' unticking that race, the next call hides it again.
                Me.dgvRaces.Columns("colPursuitStarts").Visible = False
                If NumberChosen > 0 Then
                    For Each RaceS As tblRacesRow In MyState.RacesSelected
                        If RaceS.IsPursuit Then Me.dgvRaces.Columns("colPursuitStarts").Visible = True
                    Next
                End If
            End If
            ' The miles column is shown only while at least one selected race belongs to a class
            ' with a Level handicap, because only those races take a length in
            ' dgvRaces_CellMouseClick.
            If Not Me.dgvRaces.Columns("colMiles") Is Nothing Then
                Me.dgvRaces.Columns("colMiles").Visible = False
                If NumberChosen > 0 Then
                    For Each RaceS As tblRacesRow In MyState.RacesSelected
                        If RaceS.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.Level Then Me.dgvRaces.Columns("colMiles").Visible = True
                    Next
                End If
            End If
        Catch ex As Exception
            ErrorMessage("ROChooseRacesForm - MyState_RacesChosen", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The bottom label is prepared as a hidden pink key. dgvRaces_CellFormatting shows it again as
    ''' soon as it paints a row that has results.
    ''' </summary>
    Private Sub ROChooseRacesForm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Try
            Me.DeselectCells()
            Me.labBaselineBottom.Text = "Races in pink already have some results"
            Me.labBaselineBottom.Visible = False
            Me.labBaselineBottom.BackColor = Color.Pink
        Catch ex As Exception
            ErrorMessage("ROChooseRacesForm - ROChooseRacesForm_Enter", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Once the form has closed, the main MDI form is asked to set itself up again. An exception
    ''' there is reported rather than thrown.
    ''' </summary>
    Private Sub ROChooseRacesForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            MyState.MyMDIForm.SetupMDIForm()
        Catch ex As Exception
            ErrorMessage("ROChooseRacesForm - ROChooseRacesForm_FormClosed", ex)
        End Try
    End Sub

    Private Sub ROChooseRacesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'This witches up any changes made on prevuous screens so the datatables
            'are in sync
            Me.MyState.MyHRRDB.AcceptChanges()
            ' Read before anything turns the button green, so this is the colour to restore when
            ' no race is ticked.
            Me.ButtonBGColour = Me.btnBaselineLeft.BackColor

            ' Both action buttons start disabled. Only MyState_RacesChosen enables them, once
            ' races are ticked.
            Me.btnBaselineLeft.Text = "Input Results"
            Me.btnBaselineLeft.Visible = True
            Me.btnBaselineLeft.Enabled = False
            Me.btnBaselineMiddle.Text = "Print all results"
            Me.btnBaselineMiddle.Enabled = False
            Me.btnBaselineMiddle.Visible = True
            ' Escape presses the right-hand button. No AcceptButton is set until races are chosen.
            Me.CancelButton = Me.btnBaselineRight
            Me.AcceptButton = Nothing
            ' The instructions come from an RTF resource embedded in the assembly. The Using block
            ' disposes the stream after RichTextBox.LoadFile has read it.
            Using InstructionsStream As System.IO.Stream = Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.ROSelectRacesInstructions.rtf")
                Me.rtbInstructions.LoadFile(InstructionsStream, RichTextBoxStreamType.RichText)
            End Using
            'If we have changed screens to this one from choose series,then 
            'Change the menu, etc
            If Me.IsMdiChild AndAlso Me.MdiParent Is Me.MyState.MyMDIForm Then Me.MyState.MyMDIForm.MDIform_Resize(Nothing, Nothing)

            Me.bsRaces.DataSource = Me.MyState.MyTempTables
            ' Mono clears DataMember when DataSource is set, so the table is named again, and its
            ' grid binds its columns only when given a data source, so it is given it again.
            Me.bsRaces.DataMember = "ChooseRaces"
            Me.dgvRaces.DataSource = Nothing
            Me.dgvRaces.DataSource = Me.bsRaces
            ' Covers the whole of the last selected day. For a selection of 5 June, the range is 5
            ' June 00:00:00 to 5 June 23:59:59. The grid's current cell is dropped first: Mono's
            ' grid fails to leave a cell whose row the refill has already removed.
            Me.dgvRaces.CurrentCell = Nothing
            Me.MyState.MyTempTables.ChooseRaces.ChooseRacesBetween(Me.MonthCalendar1.SelectionRange.Start, Me.MonthCalendar1.SelectionRange.End.AddDays(1).AddSeconds(-1))
            ' After the refill, the shared selection is emptied so it cannot hold races from a day
            ' that is no longer listed.
            Me.MyState.ClearRacesSelected()
            ' Bolds the calendar dates that have races and fills the statistics text.
            Me.SetBoldDates()

            ' Registers this form's help topic on the MDI form.
            MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
            Me.EnlargeLeftBottomButton = True
            ' Set last, because dgvRaces_CellBeginEdit ignores edits until this flag is True. If
            ' any earlier step throws, the flag stays False and the tick checks never run on this
            ' form.
            Me.LoadComplete = True
        Catch ex As Exception
            ErrorMessage("ROChooseRacesForm - ROChooseRacesForm_Load", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any attempt to move the form snaps it back to the top-left corner of its container.
    ''' </summary>
    Private Sub ROChooseRacesForm_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Me.Top = 0
        Me.Left = 0
    End Sub

    Private Sub ROChooseRacesForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The first layout column tracks the calendar width plus a 10 pixel margin. For example, a
        ' 180 pixel calendar gives a 190 pixel column.
        Me.tlpMain.ColumnStyles(0).Width = Me.MonthCalendar1.Width + 10
    End Sub
    ''' <summary>
    ''' Holds the latest review form so its RaceResultChanged event is handled here. Each Review
    ''' click replaces it, so only the newest review form's events arrive.
    ''' </summary>
    Private WithEvents frmRaceResults As UI.ResultsofRaceForm
    ''' <summary>
    ''' When the race officer changes in the review form, the trimmed text is copied to the
    ''' ChooseRaces row with the same RaceKey so the grid shows it. If the race is not among the
    ''' listed rows, nothing is changed.
    ''' </summary>
    Private Sub frmReview_RaceResultChanged(ByVal sender As Object, ByVal e As ResultsofRaceForm.RaceResultChangedEventArgs) Handles frmRaceResults.RaceResultChanged
        If e.Change = ResultsofRaceForm.RaceResultChangedEventArgs.WhatHasChanged.RaceOfficer AndAlso frmRaceResults IsNot Nothing Then
            Dim Race As tblRacesRow = frmRaceResults.CurrentRace
            If Not Race Is Nothing Then
                Dim CRRow As ChooseRacesRow = Me.MyState.MyTempTables.ChooseRaces.FindByRaceKey(Race.RaceKey)
                If Not CRRow Is Nothing Then CRRow.ROName = Trim(frmRaceResults.txtRO.Text)
            End If
        End If
    End Sub
    Private WithEvents dlgROEnterResults As UI.ROEnterResultsDialogue
    Protected Overrides Sub btnBaselineLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The results dialog runs modally. The field is cleared once ShowDialog returns.
            Me.dlgROEnterResults = New ROEnterResultsDialogue
            Me.dlgROEnterResults.ShowDialog()
            Me.dlgROEnterResults = Nothing
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - btnBaselineLeft_Click", ex)
        End Try
    End Sub
    Protected Overrides Sub btnBaselineMiddle_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Does nothing unless at least one race is ticked. The user must also confirm with OK
            ' before any preview starts.
            If MyState.RacesSelected.Count >= 1 Then
                If MessageBox.Show("This will show you previews of the printouts of all the races." & vbCrLf & _
                                   "You can print them using the Print menu at the top left of each screen." & vbCrLf & vbCrLf & _
                                   "Or you can review and print them one at a time by clicking Review and Print in the list above.", _
                                   State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    ' Counts only selected races that have results. Races without results are
                    ' skipped and reported as "the rest".
                    Dim ResultsPrinted As Integer = 0
                    ' Tandem races derived from all the selected races are gathered here. Contains
                    ' keeps each one once: if races A and B both yield tandem race T, T is
                    ' previewed once.
                    Dim tandemRacesToPrint As New List(Of tblRacesRow)
                    For Each Race As tblRacesRow In MyState.RacesSelected
                        If Race.HasResults Then
                            Misc.PrintPage(Outputs.Documents.GetRaceResultsDoc(Race, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage, _
                                                                               Race.tblSeriesRow.MarkProvisional, State.IncludeSeriesPointsInSingleResults, _
                                                                               False, (State.UseStopWatch OrElse Race.HasHeats), False), Me.MyState, True, Enum_DocType.RaceResults, Me)
                            ResultsPrinted += 1
                            For Each r As tblRacesRow In Race.GetTandemRacesForRealRace
                                If Not tandemRacesToPrint.Contains(r) Then tandemRacesToPrint.Add(r)
                            Next

                        End If
                    Next
                    ' Tandem races get their own confirmation. Cancel empties the list so the
                    ' summary does not count them.
                    If tandemRacesToPrint.Count > 0 Then
                        If MessageBox.Show(String.Format("Now previewing {0} tandem races derived from these races.", tandemRacesToPrint.Count), State.MyAssemblyInfo.ProductName, _
                                           MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                            For Each Race As tblRacesRow In tandemRacesToPrint
                                Misc.PrintPage(Outputs.Documents.GetRaceResultsDoc(Race, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage, _
                                   Race.tblSeriesRow.MarkProvisional, State.IncludeSeriesPointsInSingleResults, _
                                    False, (State.UseStopWatch OrElse Race.HasHeats), False), Me.MyState, True, Enum_DocType.RaceResults, Me)

                            Next
                        Else : tandemRacesToPrint.Clear()
                        End If
                    End If
                    ' For example, with 3 races selected, 2 with results and 1 tandem race, the
                    ' message reads "2 races printed", then "1 tandem races were also printed",
                    ' then "The rest have no results yet".
                    If ResultsPrinted > 0 Then
                        Dim sMessage As String = String.Format("{0} races printed.", ResultsPrinted)
                        If tandemRacesToPrint.Count > 0 Then sMessage += String.Format("{0}{1} tandem races were also printed.", vbCrLf, tandemRacesToPrint.Count)
                        If ResultsPrinted < MyState.RacesSelected.Count Then sMessage += String.Format("{0}The rest have no results yet", vbCrLf)
                        MessageBox.Show(sMessage, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("There are no races with results to print.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - btnBaselineMiddle_Click", ex)
        End Try
    End Sub
    ''' <summary>
    ''' True when any other ticked race shares this race's class row. The class rows are compared by
    ''' reference, and thisRace itself is skipped by reference. The loop does not stop at the first
    ''' match, but the result is the same.
    ''' </summary>
    Private Function AnotherRaceThisClass(ByVal thisRace As tblRacesRow) As Boolean
        Dim Another As Boolean = False
        For Each r As tblRacesRow In MyState.RacesSelected
            If Not r Is thisRace AndAlso r.tblSeriesRow.tblClassesRow Is thisRace.tblSeriesRow.tblClassesRow Then
                Another = True
            End If
        Next

        Return Another
    End Function
    ''' <summary>
    ''' Builds the ticked list from the grid rather than the bound table. EditedFormattedValue on
    ''' column 0 counts a tick that is still being edited and not yet committed. Each row's
    ''' ChooseRaces RaceKey is mapped back to its tblRaces row, and the list follows grid row order.
    ''' </summary>
    Private Function GetRacesSelectedList() As List(Of tblRacesRow)
        Dim sl As New List(Of tblRacesRow)

        For Each dr As DataGridViewRow In Me.dgvRaces.Rows
            If CType(dr.Cells(0).EditedFormattedValue, Boolean) Then
                Dim r As tblRacesRow = Me.MyState.MyHRRDB.tblRaces.FindByRaceKey(CType(CType(dr.DataBoundItem, DataRowView).Row, ChooseRacesRow).RaceKey)
                sl.Add(r)
            End If
        Next
        Return sl
    End Function
    ''' <summary>
    ''' Vets a tick before it lands. The checks run only after load, only in checkbox columns, and
    ''' only when the cell is currently unticked, so unticking is always allowed. Setting e.Cancel
    ''' refuses the tick and leaves the cell unticked.
    ''' </summary>
    Private Sub dgvRaces_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvRaces.CellBeginEdit
        Try
            If Not e.RowIndex < 0 AndAlso Not e.ColumnIndex < 0 AndAlso Me.LoadComplete Then
                ' The cursor is saved and restored in Finally, so the wait cursor is removed even
                ' when a message box is shown or an exception is thrown.
                Dim saveCursor As Cursor = Cursor.Current
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim dg As DataGridViewColumn = Me.dgvRaces.Columns(e.ColumnIndex)
                        If TypeOf dg Is DataGridViewCheckBoxColumn Then
                            Dim ck As DataGridViewCheckBoxCell = CType(Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell)
                                ' The race is taken from the binding source's current item, so
                                ' this depends on the grid having made the edited row current.
                                Dim icr As ChooseRacesRow = CType(CType(Me.bsRaces.Current, DataRowView).Row, ChooseRacesRow)
                                Dim Race As tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(icr.RaceKey)
                                'If it is a new value to be set checked here but not done until the mouse button is let go
                                If Not CType(ck.EditingCellFormattedValue, Boolean) Then
                                    ' For example, if a race in class X is already ticked, ticking
                                    ' a second class X race is refused. Each group of races input
                                    ' together must be from different classes.
                                    If AnotherRaceThisClass(Race) Then
                                        e.Cancel = True
                                        MessageBox.Show("You have already selected a race in this class.  " & _
                                                        "You can only input races for a group of races from different classes at one time." & _
                                                        String.Format("{0}Input results from other races first, then do this one.", vbCrLf), _
                                                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ElseIf Race.Status_Typed = RENDALORBase.RaceStatus.validated Then
                                        e.Cancel = True
                                        MessageBox.Show("This race has been validated.  You cannot select if unless you make its status Provisional in the Race Schedule", _
                                                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ElseIf Race.Status_Typed = RENDALORBase.RaceStatus.Cancelled Then
                                        e.Cancel = True
                                        MessageBox.Show("This race has been cancelled.  You cannot select if unless you make its status Provisional in the Race Schedule", _
                                                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ElseIf Race.Status_Typed = RENDALORBase.RaceStatus.Abandoned Then
                                        e.Cancel = True
                                        MessageBox.Show("This race has been validated.  You cannot select if unless you make its status Provisional in the Race Schedule", _
                                                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                                    Else
                                        ' Fills in a missing race officer with MyState.ROname. "",
                                        ' "  -  " (trimmed to "-") and "race officer" all count as
                                        ' missing; the last comparison ignores case. A cell that
                                        ' already holds a name is left alone.
                                        Dim ro As String = Trim(CStr(Me.dgvRaces.Rows(e.RowIndex).Cells("colROName_chooseraces").Value))
                                        If String.IsNullOrEmpty(ro) OrElse _
                                        String.Compare(ro, "-", False) = 0 OrElse _
                                        String.Compare(ro, "Race Officer", True) = 0 Then Me.dgvRaces.Rows(e.RowIndex).Cells("colROName_chooseraces").Value = Me.MyState.ROname
                                        ' A wind value containing "unk" in any case, such as
                                        ' "Unknown", is replaced with MyState.Wind.
                                        If LCase(Race.Wind).Contains("unk") Then Race.Wind = Me.MyState.Wind
                                    End If
                                End If
                        End If
                Finally
                    Cursor.Current = saveCursor
                End Try
            End If
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - dgvRaces_CellBeginEdit", ex)
        End Try
    End Sub
    Private Sub dgvRaces_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRaces.CellEndEdit
        Try
            ' After any edit, the highlight is removed and the pink key is hidden. Repainting
            ' shows the key again if any row with results is still visible.
            Me.DeselectCells()
            Me.labBaselineBottom.Visible = False
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - dgvRaces_CellEndEdit", ex)
        End Try
    End Sub
    Private Sub dgvRaces_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvRaces.CellFormatting
        'We need to change the colour of the cell and grey out the times because
        'the entire row contains formatting
        If Not e.RowIndex < 0 Then
            ' The tick cell of a race with results turns pink. The row index is used directly as a
            ' position in the ChooseRaces table, so this matches the right race only while the
            ' grid shows the table rows in table order.
            If e.ColumnIndex = 0 Then
                If CBool(Me.MyState.MyTempTables.ChooseRaces.Rows(e.RowIndex).Item("HasResults")) Then
                    e.CellStyle.BackColor = Color.Pink
                    Me.labBaselineBottom.Visible = True
                End If
            ElseIf String.Compare(Me.dgvRaces.Columns(e.ColumnIndex).Name, "colMiles", False) = 0 Then
                ' Only visible miles cells are restyled. For races whose class is not Level, the
                ' button font is cut to 0.5 point strikeout so the button looks blank.
                ' dgvRaces_CellMouseClick checks the handicap type again before acting.
                If Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex).Visible Then
                    Dim ChooseRacesRow As ChooseRacesRow = CType(CType(Me.dgvRaces.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, ChooseRacesRow)
                    If MyState.MyHRRDB.tblRaces.FindByRaceKey(ChooseRacesRow.RaceKey).tblSeriesRow.tblClassesRow.HcapType_Typed <> RENDALORBase.HcapTypes.Level Then
                        Dim c As DataGridViewButtonCell = CType(Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewButtonCell)
                        ' The cell's own style is cloned, given the new font, and applied back, so
                        ' its other style settings stay.
                        Dim ds As DataGridViewCellStyle = c.Style.Clone
                        ds.Font = New Font(Me.dgvRaces.Font.FontFamily, 0.5, FontStyle.Strikeout)
                        c.Style.ApplyStyle(ds)
                    End If
                End If

            ElseIf String.Compare(Me.dgvRaces.Columns(e.ColumnIndex).Name, "colPursuitStarts", False) = 0 Then
                'grey out the start button if it is not  a pursuit race
                Dim ChooseRacesRow As ChooseRacesRow = CType(CType(Me.dgvRaces.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, ChooseRacesRow)
                ' A non-pursuit race gets the same 0.5 point strikeout on its pursuit start
                ' button, so only pursuit races show a usable button.
                If Not MyState.MyHRRDB.tblRaces.FindByRaceKey(ChooseRacesRow.RaceKey).IsPursuit Then
                    Dim c As DataGridViewButtonCell = CType(Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewButtonCell)
                    Dim ds As DataGridViewCellStyle = c.Style.Clone
                    ds.Font = New Font(Me.dgvRaces.Font.FontFamily, 0.5, FontStyle.Strikeout)
                    c.Style.ApplyStyle(ds)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends a left click to an action chosen by column name: start time, pursuit starts, review,
    ''' or miles. dgvRaces_KeyDown also calls this with a Nothing sender and made-up click
    ''' arguments, so nothing here may rely on sender.
    ''' </summary>
    Private Sub dgvRaces_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvRaces.CellMouseClick
        Try
            If Not e.RowIndex < 0 AndAlso Not e.ColumnIndex < 0 AndAlso e.Button = MouseButtons.Left Then
                Dim dg As DataGridViewColumn = Me.dgvRaces.Columns(e.ColumnIndex)
                    If String.Compare(dg.Name, "colStart_chooseraces", False) = 0 Then
                        Dim ChooseRacesRow As ChooseRacesRow = CType(CType(Me.dgvRaces.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, ChooseRacesRow)
                        Dim Race As tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(ChooseRacesRow.RaceKey)
                        ' Date.MaxValue stands for "no next race", so the later-than-next-race
                        ' warning can never fire when the race has no following race.
                        Dim NextRaceStart As Date = Date.MaxValue
                        If Not Race.NextRace(False) Is Nothing Then NextRaceStart = Race.NextRace(False).StartTimeDate

                        'Ask two questions if the start time is already entered and resilt entered is not level
                        Dim sm As String = String.Format("This race has some results already.{0}" & _
                                                "Altering the start time will change the elapsed and corrected times{0}" & _
                                                "and potentially the resulting places.{0}{0}" & _
                                                "Do you still want to go ahead?", vbCrLf)
                        ' For a race that is neither level nor pursuit and already has results,
                        ' changing the start needs a Yes. No is the default button, and answering
                        ' No leaves the click without effect.
                        If Not Race.IsLevelOrPursuit AndAlso Race.HasResults _
                        AndAlso Not Race.IsLevelOrPursuit AndAlso Race.HasResults AndAlso _
                        MessageBox.Show(sm, Application.ProductName, MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No _
                        Then Exit Sub
                        ' The dialog opens on the cell's current start time, converted with CDate,
                        ' and edits its hours part.
                        Using dlg As New GetDateTimeDialogue(CDate(Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex).Value), _
                                                             "Start time", UserControls.RendalorDateTimePicker.Part.Hours)
                            If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                                ' A new time later than the next race's start will swap the two
                                ' races' order, so it needs an extra OK. Cancel discards the new
                                ' time. For example, this race at 14:00, the next at 14:30, a new
                                ' time of 14:45 gives the warning.
                                If dlg.DateTime > NextRaceStart Then
                                    If MessageBox.Show(String.Format("There is another race in this series that starts before {0}. " & _
                                                                     "The order of these races will be switched if you continue.", dlg.DateTime), _
                                                                     Application.ProductName, MessageBoxButtons.OKCancel, _
                                                       MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                                        'Set start time
                                        Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dlg.DateTime
                                    End If
                                Else 'set start
                                    ' Written into the bound grid cell, so the value goes into the
                                    ' ChooseRaces row behind it.
                                    Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dlg.DateTime
                                End If
                                'Set races bold
                                Me.SetBoldDates()
                            End If
                        End Using
                    ElseIf String.Compare(dg.Name, "colPursuitStarts", False) = 0 Then
                        If e.RowIndex >= 0 Then
                            Dim ChooseRacesRow As ChooseRacesRow = CType(CType(Me.dgvRaces.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, ChooseRacesRow)
                            Dim Race As tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(ChooseRacesRow.RaceKey)
                            ' On OK, the scratch start and pursuit details are written to the
                            ' race. A start times document is then built and sent to a printout, a
                            ' web page or an Excel sheet, as chosen in the dialog.
                            If Race.IsPursuit Then
                                Using dlg As New PursuitStartTimesDialogue(Race)
                                    If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                                        Race.StartTimeDate = dlg.ScratchStartTime
                                        Race.PursuitDetails = dlg.PursuitDetails
                                        Dim doc As Outputs.OutputDocument = Outputs.Documents.GetPursuitStartTimesDoc(Race, dlg.PursuitOutputType, State.ClubName, _
                                                                                                                      State.TopLeftPrintImage, State.TopRightPrintImage)
                                        Select Case dlg.OutputType
                                            Case Enum_OutputType.Printout
                                                PrintPage(doc, MyState, True, Enum_DocType.PursuitStartTimes, Me)
                                            Case Enum_OutputType.WebPage
                                                WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                                            Case Enum_OutputType.ExcelSpreadsheet
                                                ExcelPage(doc, Me, "PursuitStartTimes")
                                        End Select
                                    End If
                                End Using
                            Else
                                MessageBox.Show(String.Format("This race is not a pursuit race.{0}", vbCrLf) & _
                                                              "Please click another race.", _
                                                              State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If

                    ElseIf String.Compare(dg.Name, "colReview", False) = 0 Then
                        ' Validate commits the grid's pending edit before the review form reads
                        ' the race.
                        Me.Validate()

                        Dim ChooseRacesRow As ChooseRacesRow = CType(CType(Me.dgvRaces.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, ChooseRacesRow)
                        Dim Race As tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(ChooseRacesRow.RaceKey)
                        Dim tnrTargetRaces As New List(Of tblRacesRow) : tnrTargetRaces.Add(Race)
                        ' The review form opens for this one race as an MDI child. It is kept in
                        ' frmRaceResults so race officer changes made there come back to this
                        ' grid.
                        frmRaceResults = New ResultsofRaceForm(tnrTargetRaces)
                        frmRaceResults.MdiParent = MDIform
                        frmRaceResults.Show()
                    ElseIf String.Compare(dg.Name, "colMiles", False) = 0 Then
                        Dim Race As tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(CType(CType(Me.dgvRaces.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, ChooseRacesRow).RaceKey)
                        ' Only races in Level handicap classes take a length. Clicks on other
                        ' races' miles cells do nothing.
                        If Race.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.Level Then
                            Dim msg As String = String.Format("Enter the length of {0} in series {1} class {2} in nautical miles", Race.Name, Race.tblSeriesRow.Name, Race.tblSeriesRow.tblClassesRow.Name)
                            Using dlg As New GetDecimalNumberDialogue( _
                            "Miles", msg, True, Race.Miles, 2)
                                If (dlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                                    ' After Race.Miles is saved, the grid is refilled for the
                                    ' calendar's start date. The ticked rows are gathered first so
                                    ' the refill can tick them again.
                                    Race.Miles = dlg.Value
                                    Dim Races As New List(Of tblRacesRow)
                                    For i As Integer = 0 To Me.dgvRaces.Rows.Count - 1
                                        Dim CRR As ChooseRacesRow = CType(CType(Me.dgvRaces.Rows(i).DataBoundItem, DataRowView).Row, ChooseRacesRow)
                                        If CRR.Selected Then Races.Add(MyState.MyHRRDB.tblRaces.FindByRaceKey(CRR.RaceKey))
                                    Next
                                    Me.GetRacesForThisDate(Me.MonthCalendar1.SelectionRange.Start(), Races)
                                End If
                            End Using
                        End If
                    End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - dgvRaces_CellMouseClick", ex)
        End Try
    End Sub
    Private Sub dgvRaces_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvRaces.CellMouseUp
        Try
            ' The shared selection is rebuilt from scratch after every mouse-up, from the grid's
            ' edited values, so a tick counts immediately. Changes made by CellBeginEdit are
            ' picked up on the same release.
            Me.MyState.ClearRacesSelected()
            Me.MyState.AddToRacesSelected(Me.GetRacesSelectedList)
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - dgvRaces_CellMouseUp", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure the question "race officer for all races?" is asked only once per listed day.
    ''' GetRacesForThisDate resets it when the day changes without carrying ticks over.
    ''' </summary>
    Private RONameUpdated As Boolean
    Private Sub dgvRaces_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRaces.CellValidated

        Try
            If Not e.RowIndex < 0 AndAlso Not e.ColumnIndex < 0 Then
                If Not Me.RONameUpdated Then
                    Dim dg As DataGridViewColumn = Me.dgvRaces.Columns(e.ColumnIndex)
                        ' The question is asked only when the grid shows more than one row and the
                        ' new name is not empty. Yes copies the name to every ChooseRaces row. The
                        ' flag is set whatever the answer, so the question is not asked again for
                        ' that day.
                        If String.Compare(dg.Name, "colROName_chooseraces", False) = 0 AndAlso
                        Me.dgvRaces.Rows.Count > 1 Then
                            Dim ROName As DataGridViewTextBoxCell = CType(Me.dgvRaces.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewTextBoxCell)
                            If String.Compare(ROName.Value.ToString, String.Empty, False) <> 0 Then
                                If MessageBox.Show("Is '..' the race officer for all races shown?".Replace("..", ROName.Value.ToString), _
                                                   State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.None) = Windows.Forms.DialogResult.Yes Then
                                    For Each C As ChooseRacesRow In MyState.MyTempTables.ChooseRaces
                                        C.ROName = ROName.Value.ToString
                                    Next
                                End If
                                Me.RONameUpdated = True
                            End If
                        End If
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - DataGridView1_CellValidated", ex)
        End Try
    End Sub
    Private Sub dgvRaces_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvRaces.DataError
        ' Cancelling stops the grid from throwing the data error further or showing its own error
        ' message for a bad cell value.
        e.Cancel = True
    End Sub
    'Set the selected row
    Private Sub dgvRaces_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvRaces.KeyDown
        ' Works from the first selected cell's position. Enter on a single start time cell opens
        ' the start time dialog through a made-up left click. Otherwise Enter presses Input
        ' Results when it is visible and enabled.
        Try
            If Not Me.dgvRaces.SelectedCells Is Nothing AndAlso Me.dgvRaces.SelectedCells.Count > 0 Then
                Dim c As Integer = Me.dgvRaces.SelectedCells(0).ColumnIndex
                Dim r As Integer = Me.dgvRaces.SelectedCells(0).RowIndex
                If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
                    If Me.dgvRaces.SelectedCells.Count = 1 AndAlso _
                    String.Compare(Me.dgvRaces.Columns(c).Name, "colStart_chooseraces", False) = 0 Then
                        'Set start
                        dgvRaces_CellMouseClick(Nothing, New DataGridViewCellMouseEventArgs(c, r, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                    ElseIf Me.btnBaselineLeft.Visible AndAlso Me.btnBaselineLeft.Enabled Then
                        Me.btnBaselineLeft.PerformClick()
                    End If
                    ' Enter is suppressed in both cases, so the grid does not also move to the
                    ' next row.
                    e.SuppressKeyPress = True
                ElseIf e.KeyCode = Keys.Space Then
                    ' Space is acted on only for a single selected tick cell. The key is then
                    ' suppressed after a made-up click and a repaint.
                    If Me.dgvRaces.SelectedCells.Count = 1 AndAlso _
                    String.Compare(Me.dgvRaces.Columns(c).Name, "colSelected_chooseraces", False) = 0 Then
                        'toggle selected/unselected
                        dgvRaces_CellMouseClick(Nothing, New DataGridViewCellMouseEventArgs(c, r, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                        Me.dgvRaces.Refresh()
                        e.SuppressKeyPress = True
                    End If
                End If
            Else
                ' With no cell selected, Enter still presses Input Results when that button is
                ' usable.
                If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
                    If Me.btnBaselineLeft.Visible AndAlso Me.btnBaselineLeft.Enabled Then Me.btnBaselineLeft.PerformClick()
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - dgvRaces_KeyDown", ex)
        End Try
    End Sub
    ''' <summary>
    ''' False until ROChooseRacesForm_Load completes. dgvRaces_CellBeginEdit checks nothing while it
    ''' is False.
    ''' </summary>
    Private LoadComplete As Boolean
    Private Sub miImport_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miImport.DropDownOpening
        ' The Excel import item has three states. The administrator setting overrides everything,
        ' then it needs at least one ticked race, and the item text says which reason applies.
        If State.AllowExcelInput Then
            If MyState.RacesSelected.Count > 0 Then
                Me.msiImportFromExcel.Enabled = True
                Me.msiImportFromExcel.Text = "Import results from Excel spreadsheet"
            Else
                Me.msiImportFromExcel.Enabled = False
                Me.msiImportFromExcel.Text = "Import results from Excel is disabled until you select some races"
            End If
        Else
            Me.msiImportFromExcel.Enabled = False
            Me.msiImportFromExcel.Text = "Import results from Excel is disabled by your administrator"
        End If
    End Sub
    Private Sub miOutput_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOutput.DropDownOpening
        Try
            For Each o As Object In Me.miOutput.DropDownItems
                If TypeOf (o) Is ToolStripMenuItem Then
                    ' Every menu item directly under Output is enabled only while at least one
                    ' race is ticked. Separators and other non-menu items are skipped by the type
                    ' test.
                    DirectCast(o, ToolStripMenuItem).Enabled = (MyState.RacesSelected.Count >= 1)
                End If

            Next
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - miOutput_DropDownOpening", ex)
        End Try
    End Sub
    Private Sub msiImportFromExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiImportFromExcel.Click
        Try
            ' Pushes grid edits into the bound table before the import reads the selected races.
            ' On Mono validating the form leaves a tick still being edited in the grid cell.
            Me.Validate()
            Me.dgvRaces.EndEdit()
            Me.bsRaces.EndEdit()
            ' Needs ticked races and a chosen file. The import is given the file and the date of
            ' the first ticked race.
            If MyState.RacesSelected.Count > 0 AndAlso Me.ofdImportExcel.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim rie As New ImportData.ImportResultsFromExcel(Me.ofdImportExcel.FileName, MyState.RacesSelected(0).StartTimeDate.Date)
                ' When the spreadsheet yields no results, only a warning is shown. Otherwise the
                ' user must confirm before anything is written.
                If rie.NumberOfResults > 0 Then
                    If MessageBox.Show("There are " & rie.NumberOfResults & " results to import." & vbCrLf & vbCrLf & "Go ahead?", _
                                       State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        ' The results are written into both the database and the temporary tables.
                        ' The message gives the count imported and lists any errors found.
                        Dim NumberOfResults As Integer = rie.ImportResults(MyState.MyHRRDB, MyState.MyTempTables)
                        Dim sMsg As String = String.Format("{0} results imported.{1}{1}", NumberOfResults, vbCrLf)
                        If rie.NumberOfErrorsFound > 0 Then sMsg += "The following errors were found while importing results:" & vbCrLf & rie.ErrorsFound
                        MessageBox.Show(sMsg, "Errors", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End If
                Else : MessageBox.Show("Cannot find any results on the spreadsheet", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

        Catch ex As Exception
            ErrorMessage("msiImportFromExcel_Click", ex)
        End Try
    End Sub
    Private Sub msiPrintFinishLineCrossings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiPrintFinishLineCrossings.Click
        Try
            ' One finish line crossings document covers every ticked race. Nothing happens when
            ' none are ticked.
            If MyState.RacesSelected.Count > 0 Then Misc.PrintPage(Outputs.Documents.GetBoatsInFinishLineOrderDoc(MyState.RacesSelected, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage), MyState, True, Enum_DocType.FinishLineCrossings, Me)
        Catch ex As Exception
            ErrorMessage("msiPrintFinishLineCrossings_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Six menu items share this handler, and the sender picks how rows are listed. The top-level
    ''' item and the sail number item both list by sail number.
    ''' </summary>
    Private Sub msiRoundSheets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiExcelRoundSheets.Click, mssiRoundSheetBySailNo.Click, mssiRoundSheetByBoatName.Click, mssiRoundSheetByBowNo.Click, mssiRoundSheetByHelm.Click, mssiRoundSheetByOwner.Click
        Dim SaveCursor As Cursor = Me.Cursor
        Try
            If MyState.RacesSelected.Count > 0 Then
                If Me.sfdRoundSheet.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor
                    Dim ers As Outputs.ExcelRoundSheet = Nothing
                    If sender Is msiExcelRoundSheets OrElse sender Is mssiRoundSheetBySailNo Then
                        ers = New Outputs.ExcelRoundSheet(State.ClubName, MyState.RacesSelected, Outputs.ExcelRoundSheet.Enum_ShowBy.SailNo)
                    ElseIf sender Is mssiRoundSheetByBoatName Then
                        ers = New Outputs.ExcelRoundSheet(State.ClubName, MyState.RacesSelected, Outputs.ExcelRoundSheet.Enum_ShowBy.BoatName)
                    ElseIf sender Is mssiRoundSheetByBowNo Then
                        ers = New Outputs.ExcelRoundSheet(State.ClubName, MyState.RacesSelected, Outputs.ExcelRoundSheet.Enum_ShowBy.BowNo)
                    ElseIf sender Is mssiRoundSheetByHelm Then
                        ers = New Outputs.ExcelRoundSheet(State.ClubName, MyState.RacesSelected, Outputs.ExcelRoundSheet.Enum_ShowBy.Helm)
                    ElseIf sender Is mssiRoundSheetByOwner Then
                        ers = New Outputs.ExcelRoundSheet(State.ClubName, MyState.RacesSelected, Outputs.ExcelRoundSheet.Enum_ShowBy.Owner)
                    End If
                    ' The sheet is saved to the chosen file, then a process is started on that
                    ' file name. The cursor is restored in Finally even if saving or starting
                    ' fails.
                    ers.Save(Me.sfdRoundSheet.FileName)
                    Using p As New Process()
                        p.StartInfo.FileName = Me.sfdRoundSheet.FileName
                        p.Start()
                    End Using
                End If
            End If

        Catch ex As Exception
            ErrorMessage("ROChooseRacesForm - msiRoundSheets_Click", ex)
        Finally
            Me.Cursor = SaveCursor
        End Try
    End Sub
    Private Sub msiStartingSequence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiPrintStartSequence.Click
        Try
            If MyState.RacesSelected.Count > 0 Then
                ' One start sequence document covers every ticked race.
                Misc.PrintPage(Outputs.Documents.GetStartSequenceDoc(State.ClubName, MyState.RacesSelected, State.TopLeftPrintImage, State.TopRightPrintImage), MyState, _
                               False, Enum_DocType.StartSequence, Me)
            End If
        Catch ex As Exception
            ErrorMessage("ROChooseRacesForm - msiStartingSequence_Click", ex)
        End Try
    End Sub
    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        Try
            ' Only the first day of the calendar's range is listed, and no ticks are carried over,
            ' so the selection and the RO name question are reset. Load, by contrast, covers the
            ' whole range: 3 to 5 June at load lists 3 June 00:00 to 5 June 23:59:59, while a
            ' later change lists one day only.
            GetRacesForThisDate(Me.MonthCalendar1.SelectionRange.Start(), Nothing)
        Catch ex As Exception
            ErrorMessage("ROChooseRacesForm - MonthCalendar1_DateChanged", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the grid for the whole of thisDate, from 00:00:00 to 23:59:59. The current cell is
    ''' dropped first, as in Load, and the currency manager is refreshed so the grid shows the new
    ''' rows. With a non-empty list, matching rows are ticked again by RaceKey and MyState's
    ''' selection is left as it was. Otherwise the selection and the RO flag are cleared.
    ''' </summary>
    Private Sub GetRacesForThisDate(ByVal thisDate As Date, ByVal selectedRaces As List(Of tblRacesRow))
        Me.dgvRaces.CurrentCell = Nothing
        Me.MyState.MyTempTables.ChooseRaces.ChooseRacesBetween(thisDate.Date, thisDate.Date.AddDays(1).AddSeconds(-1))
        Me.bsRaces.CurrencyManager.Refresh()
        If Not selectedRaces Is Nothing AndAlso TypeOf selectedRaces Is List(Of tblRacesRow) AndAlso selectedRaces.Count > 0 Then
            For Each row As ChooseRacesRow In Me.MyState.MyTempTables.ChooseRaces.Rows
                For Each r As tblRacesRow In selectedRaces
                    ' The inner loop stops at the first matching race, since each row has one
                    ' RaceKey.
                    If r.RaceKey = row.RaceKey Then
                        row.Selected = True
                        Exit For
                    End If
                Next
            Next
        Else : Me.MyState.ClearRacesSelected()
            Me.RONameUpdated = False
        End If
    End Sub
    ''' <summary>
    ''' Bolds each distinct start date of the races from GetRaces(False) and writes a summary. For
    ''' example, races on 5, 5 and 12 June give bold dates 5 and 12 June and a count of 3 races.
    ''' </summary>
    Private Sub SetBoldDates()
        Try
            'Set the dates with races bold
            Dim Race As List(Of tblRacesRow) = Me.MyState.MyHRRDB.tblRaces.GetRaces(False)
            ' With no races, neither the bolding nor the statistics text is changed.
            If Race.Count > 0 Then
                Dim BoldDates As New List(Of Date)
                For Each r As tblRacesRow In Race
                    If Not BoldDates.Contains(r.StartTimeDate.Date) Then BoldDates.Add(r.StartTimeDate.Date)
                Next
                Me.MonthCalendar1.BoldedDates = BoldDates.ToArray
                Me.txtStatistics.Text = String.Format("There are {0} races in the database.{1}", Race.Count, vbCrLf)
                ' The first and last dates are taken in the order GetRaces returns the races. They
                ' are the earliest and latest days only when that order is by start time.
                Me.txtStatistics.Text += String.Format("They start on {0:D}.{1}", BoldDates(0), vbCrLf)
                Me.txtStatistics.Text += String.Format("They end on {0:D}.{1}", BoldDates(BoldDates.Count - 1), vbCrLf)
                Me.txtStatistics.Text += "Dates with races are in bold type."
            End If
        Catch ex As Exception
            Misc.ErrorMessage("ROChooseRacesForm - SetBoldDates", ex)
        End Try
    End Sub

End Class
