' Lets a race officer pick a boat by typing or clicking in a filtered grid, then enter or edit
' that boat's result for its race. Typing in txtInput runs UpdateSelection, which filters
' bsChooseBoat. A single match, a grid click or Enter leads to ConfirmChoice: it gets or makes the
' result row, asks for confirmation in a second dialogue, and loads the row into ResultControl1
' through bsResults. ProgressMade (NotStarted, InProgress, Complete) drives the layout in
' SetupForm and decides whether OK, Cancel and Close accept or reject pending database changes.
' InputReaction stops txtInput_TextChanged from reacting to text the code writes itself.
#Region "Imports statements"

Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.BL.HRRDB
Imports System.ComponentModel
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.UserControls

#End Region

Public Class ROEnterResultsDialogue

   ''' <summary>
   ''' Raised after the RO adds a boat and confirms it in btnAddBoat_Click; the argument carries the
   ''' new handicap row, and sender is Nothing.
   ''' </summary>
   Public Event BoatAddedByRO(ByVal sender As Object, ByVal e As BoatAddedEventArg)


#Region "Class BoatAddedEventArg"
   ''' <summary>
   ''' EventArg to hold a tblHcapRow when a boat is added by RO.
   ''' </summary>
   ''' <remarks></remarks>
   Public Class BoatAddedEventArg
      Inherits EventArgs

      ''' <summary>
      ''' The tblHcap added by the RO.
      ''' </summary>
      ''' <remarks></remarks>
      Public Property Hcap() As tblHcapsRow

      Public Sub New(ByVal thisHcap As tblHcapsRow)
         Hcap = thisHcap
      End Sub
   End Class
#End Region

#Region "Private variables and constants"

   ''' <summary>
   ''' The ChooseBoats row picked by txtInput_TextChanged or dgvChooseBoat_Click; ConfirmChoice and
   ''' btnOK_Click set its HasResult flag, and it is cleared when a choice is cancelled.
   ''' </summary>
   Private BoatChosen As TempTables.ChooseBoatsRow

   ''' <summary>
   ''' A single routine determines the sort order of the ChooseBoat table,
   ''' so so don't attempt to use CompareTo as we need one thing to sort on.
   ''' </summary>
   ''' <remarks></remarks>
   Private Enum ChoiceState
      ''' <summary>
      ''' No boat picked yet: input and grid are enabled and only Close is shown.
      ''' </summary>
      NotStarted
      ''' <summary>
      ''' The typed text matches more than one boat; Cancel replaces Close.
      ''' </summary>
      InProgress
      ''' <summary>
      ''' Exactly one boat is chosen and its result is loaded for editing; the choosing controls are
      ''' disabled.
      ''' </summary>
      Complete
   End Enum
   ''' <summary>
   ''' Ignore is the starting value, so TextChanged does nothing until a key is pressed;
   ''' ReactAsKeyInput is set by txtInput_KeyDown; ReactAsProgramInput is set while
   ''' txtInput_TextChanged rewrites the text, so the nested TextChanged it fires is skipped.
   ''' </summary>
   Private Enum InputReactionRequired
      Ignore
      ReactAsKeyInput
      ReactAsProgramInput
   End Enum
   Private InputReaction As InputReactionRequired = InputReactionRequired.Ignore
   Const m_HelpKeyword As String = "Enter Results"

   ''' <summary>
   ''' Shared application state from the MDI form, holding the results database (MyHRRDB) and the
   ''' temp tables (MyTempTables).
   ''' </summary>
   Friend WithEvents MyState As State = MDIform.MyState
   Private ProgressMade As ChoiceState = ChoiceState.NotStarted

   ''' <summary>
   ''' Finish time of the result as ShowResult loaded it; btnOK_Click passes it to
   ''' AllowForTiedPlaces together with the edited row.
   ''' </summary>
   Private InitialFinishTime As Date = Date.MinValue
   ''' <summary>
   ''' Result row being edited; set by ShowResult and read by btnOK_Click and
   ''' ResultControl1_DateChanged.
   ''' </summary>
   Private thisResult As tblResultsRow
#End Region

#Region "Public and Friend properties etc."

   Friend Shared ReadOnly Property HelpKeyword() As String
      Get
         Return m_HelpKeyword
      End Get
   End Property

#End Region

#Region "Form constructors, destructors, Load, Resize, Close etc. events"

   Public Sub New()

      ' This call is required by the Windows Form Designer.
      InitializeComponent()

      'if you don't do this here, the Location property of the individual
      'cells comes as AutoGenerateColumns is true.
      dgvChooseBoat.AutoGenerateColumns = False

      ' Opens at the main window's size and cannot be made smaller than the main window's minimum.
      Me.Size = MDIform.Size
      Me.MinimumSize = MDIform.MinimumSize

      ' Add any initialization after the InitializeComponent() call.

   End Sub

   ''' <summary>
   ''' Handles all five choose-by radio buttons and is also called from SetupForm_Initial once the
   ''' grid is bound. It clears the input, resets the filter and state, then sets the sort column,
   ''' prompt and visible columns for the chosen mode.
   ''' </summary>
   Private Sub ChooseByChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSailAndHelm.CheckedChanged, rbSailAndName.CheckedChanged, rbBow.CheckedChanged, rbBoat.CheckedChanged, rbHelm.CheckedChanged
      Try

         ' CheckedChanged can fire while InitializeComponent is still setting Checked. Nothing
         ' runs until the grid has a named first column and the list can be sorted (on Mono the
         ' designer's placeholder list cannot, until Load binds the live table).
         If dgvChooseBoat Is Nothing OrElse _
            dgvChooseBoat.Columns.Count <= 0 OrElse _
            String.Compare(dgvChooseBoat.Columns(0).Name, String.Empty, False) = 0 OrElse _
            Not bsChooseBoat.SupportsSorting Then _
            Exit Sub

         ' Clearing the text fires txtInput_TextChanged, which acts only if InputReaction is
         ' ReactAsKeyInput.
         txtInput.Text = String.Empty

         ' With the text now empty, this removes the filter and sets ProgressMade to NotStarted,
         ' so a partial match is never carried into the new mode.
         UpdateSelection()

         ' Each mode sorts on the field it filters on; the two sail modes differ only in showing
         ' helm or boat name beside the sail number.
         If rbSailAndHelm.Checked Then
            bsChooseBoat.Sort = "SailNumber"
            labChooseBy.Text = "Type a sail number"
            dgvChooseBoat.Columns("colSail").Visible = True
            dgvChooseBoat.Columns("colBow").Visible = False
            dgvChooseBoat.Columns("colBoat").Visible = False
            dgvChooseBoat.Columns("colHelm").Visible = True
         ElseIf rbSailAndName.Checked Then
            bsChooseBoat.Sort = "SailNumber"
            labChooseBy.Text = "Type a sail number"
            dgvChooseBoat.Columns("colSail").Visible = True
            dgvChooseBoat.Columns("colBow").Visible = False
            dgvChooseBoat.Columns("colBoat").Visible = True
            dgvChooseBoat.Columns("colHelm").Visible = False
         ElseIf rbBow.Checked Then
            bsChooseBoat.Sort = "BowNumber"
            labChooseBy.Text = "Type a bow number"
            dgvChooseBoat.Columns("colSail").Visible = False
            dgvChooseBoat.Columns("colBow").Visible = True
            dgvChooseBoat.Columns("colBoat").Visible = False
            dgvChooseBoat.Columns("colHelm").Visible = False
         ElseIf rbBoat.Checked Then
            bsChooseBoat.Sort = "Name"
            labChooseBy.Text = "Type a boat name"
            dgvChooseBoat.Columns("colSail").Visible = False
            dgvChooseBoat.Columns("colBow").Visible = False
            dgvChooseBoat.Columns("colBoat").Visible = True
            dgvChooseBoat.Columns("colHelm").Visible = False
         ElseIf rbHelm.Checked Then
            bsChooseBoat.Sort = "Helm"
            labChooseBy.Text = "Type a helm name"
            dgvChooseBoat.Columns("colSail").Visible = False
            dgvChooseBoat.Columns("colBow").Visible = False
            dgvChooseBoat.Columns("colBoat").Visible = False
            dgvChooseBoat.Columns("colHelm").Visible = True
         Else
            bsChooseBoat.Sort = "SailNumber"
            labChooseBy.Text = "Type a sail number"
            dgvChooseBoat.Columns("colSail").Visible = True
            dgvChooseBoat.Columns("colBow").Visible = False
            dgvChooseBoat.Columns("colBoat").Visible = False
            dgvChooseBoat.Columns("colHelm").Visible = False
         End If

      Catch ex As Exception
         ErrorMessage("Choose by sail number, bow number error", ex)
      End Try

   End Sub

   Private Sub ROEnterResultForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
      Try

         ' Accepts anything pending first, so a later RejectChanges from Cancel or Close undoes
         ' only edits made in this dialogue.
         MyState.MyHRRDB.AcceptChanges()

         btnClose.Text = "Close input and go to review/print"
         ' The instructions panel is filled from an RTF file embedded in the assembly.
         Using InstructionsStream As IO.Stream = Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.ROEnterResultInstructions.rtf")
            rtbInstructions.LoadFile(InstructionsStream, RichTextBoxStreamType.RichText)
         End Using

         HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
         HelpProvider1.HelpNamespace = State.RENDALORHelpFile

         ' Refills the ChooseBoats temp table, then accepts it so its rows start unmodified.
         MyState.MyTempTables.ChooseBoats.FillChooseBoatsTable()
         MyState.MyTempTables.AcceptChanges()

         btnAddBoat.Visible = State.AllowROToAddBoats

         ' With an empty choice list there is nothing to enter, so the dialogue warns and closes.
         If MyState.MyTempTables.ChooseBoats.Count <= 0 Then

            'if there are no boats no point carrying on

            MessageBox.Show(String.Format("There are no boats available.{0}", vbCrLf) & _
            "Either you have no boats in the Boat Register, or none of them are in the relevant class(es).", _
            State.MyAssemblyInfo.ProductName, _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()

         Else

            ' DataMember selects the ChooseBoats table from the whole temp-table set.
            bsChooseBoat.DataSource = MyState.MyTempTables
            ' Mono clears DataMember when DataSource is set, so the table is named again, and its
            ' grid binds its columns only when given a data source, so it is given it again.
            bsChooseBoat.DataMember = "ChooseBoats"
            dgvChooseBoat.DataSource = Nothing
            dgvChooseBoat.DataSource = bsChooseBoat
            ' Bound to the whole results table here; ShowResult later filters it down to the one
            ' row being edited.
            bsResults.DataSource = MyState.MyHRRDB.tblResults

            ' ChooseByChanged exits early while InitializeComponent runs, so it is run here once
            ' the grid has its bound columns; SetupForm(Nothing) then lays out the blank choosing
            ' state.
            SetupForm_Initial()

            SetupForm(Nothing)

            ProgressMade = ChoiceState.NotStarted

            HelpProvider1.SetHelpNavigator(Me, HelpNavigator.KeywordIndex)
            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

         End If

         ' Whether the result control uses a stopwatch comes from application settings.
         ResultControl1.UseStopWatch = State.UseStopWatch

      Catch ex As Exception
         ErrorMessage("ROEnterResultsDialogue - ROEnterResultForm_Load", ex)
      End Try
   End Sub

   Private Sub ROEnterResultsDialogue_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
      ' Focus goes to the input box so the RO can start typing straight away.
      txtInput.Focus()
   End Sub

   ''' <summary>
   ''' While focus is in the choosing area, Up and Down move the current row of bsChooseBoat without
   ''' leaving the text box, and Enter picks a boat as a grid click would.
   ''' </summary>
   Private Sub ROEnterResultsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      Try
         If gbChooseBy.Focused OrElse txtInput.Focused OrElse dgvChooseBoat.Focused Then
            If e.KeyCode = Keys.Down Then
               bsChooseBoat.MoveNext()
               e.SuppressKeyPress = True
            ElseIf e.KeyCode = Keys.Up Then
               bsChooseBoat.MovePrevious()
               e.SuppressKeyPress = True
            ElseIf e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
               ' dgvChooseBoat_Click acts only when exactly one grid row is selected; suppressing
               ' the key keeps Enter from reaching the focused control.
               dgvChooseBoat_Click(Nothing, Nothing)
               e.SuppressKeyPress = True
            Else
               e.SuppressKeyPress = False
            End If
         End If
      Catch ex As Exception
         ErrorMessage("ROEnterResultsForm - ROEnterResultsForm_KeyDown", ex)
      End Try
   End Sub
#End Region

#Region "Private methods and functions"

#Region "SetupForm etc"

   ''' <summary>
   ''' Lays out buttons and enabled controls for the current ProgressMade; rowResult is used only in
   ''' the Complete state, to set up the result control for that row's race.
   ''' </summary>
   Private Sub SetupForm(ByVal rowResult As tblResultsRow)

      Select Case ProgressMade
         Case ChoiceState.NotStarted
            Me.ResultControl1.Visible = False
            Me.btnClose.Visible = True
            Me.btnCancel.Visible = False
            Me.btnOK.Visible = False
            Me.AcceptButton = Nothing

            txtInput.Enabled = True
            dgvChooseBoat.Enabled = True
            gbChooseBy.Enabled = True

            Me.tlpGuests.Visible = False

            ' Clearing the grid selection means Enter and clicks pick nothing until a row is
            ' selected again, because dgvChooseBoat_Click needs exactly one selected row.
            For Each dgvRow As DataGridViewRow In dgvChooseBoat.Rows
               dgvRow.Selected = False
            Next

         Case ChoiceState.InProgress
            Me.ResultControl1.Visible = False
            Me.btnClose.Visible = False
            Me.btnCancel.Visible = True
            Me.btnOK.Visible = False
            Me.AcceptButton = Nothing

            txtInput.Enabled = True
            dgvChooseBoat.Enabled = True
            gbChooseBy.Enabled = True

            Me.tlpGuests.Visible = False


         ' Level and pursuit races take no time penalties; OK becomes the AcceptButton, so Enter
         ' saves the result and moves to the next boat.
         Case ChoiceState.Complete
            If rowResult IsNot Nothing Then
               Me.ResultControl1.Visible = True
               If rowResult.tblRacesRow.IsLevelOrPursuit Then
                  Me.ResultControl1.AllowTimePenalties = False
               Else
                  Me.ResultControl1.AllowTimePenalties = True
                  Me.ResultControl1.FocusOn(If(rowResult IsNot Nothing AndAlso Math.Abs(rowResult.ElapsedSeconds) > 1, _
                     ResultControl.Enum_ResultControlPart.Hour, _
                     ResultControl.Enum_ResultControlPart.Hour))
               End If

            End If
            Me.btnClose.Visible = True
            Me.btnCancel.Visible = True
            Me.btnOK.Visible = True
            Me.AcceptButton = Me.btnOK

            txtInput.Enabled = False
            dgvChooseBoat.Enabled = False
            gbChooseBy.Enabled = False

            tlpGuests.Visible = True
      End Select
   End Sub

   ''' <summary>
   ''' Runs ChooseByChanged once binding is in place and sets the button captions. With CancelButton
   ''' set to Nothing, Esc is not tied to any button.
   ''' </summary>
   Private Sub SetupForm_Initial()
      ChooseByChanged(Nothing, Nothing)
      btnOK.Text = "OK - Input next boat"
      btnCancel.Text = "Cancel input for this boat"
      Me.CancelButton = Nothing
   End Sub

#End Region

#Region "Button click handlers"

   ''' <summary>
   ''' Rolls back every unaccepted change in MyHRRDB, which undoes the result made or edited since
   ''' the last OK or Load, then refills the choice list and returns to the blank choosing state.
   ''' </summary>
   Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
      Try

         MyState.MyHRRDB.RejectChanges()
         MyState.MyTempTables.ChooseBoats.FillChooseBoatsTable()

         Select Case ProgressMade
            Case ChoiceState.InProgress

               ProgressMade = ChoiceState.NotStarted
               Me.bsChooseBoat.Filter = String.Empty
               ' Ignore covers the clearing of the text so the TextChanged it fires does not rerun
               ' the selection; ReactAsKeyInput then re-arms the box for the next typing.
               InputReaction = InputReactionRequired.Ignore
               txtInput.Text = String.Empty
               InputReaction = InputReactionRequired.ReactAsKeyInput
               SetupForm(Nothing)

               txtInput.Focus()

            Case ChoiceState.Complete

               ProgressMade = ChoiceState.NotStarted
               Me.bsChooseBoat.Filter = String.Empty
               InputReaction = InputReactionRequired.Ignore
               txtInput.Text = String.Empty
               InputReaction = InputReactionRequired.ReactAsKeyInput
               SetupForm(Nothing)

               txtInput.Focus()

            Case ChoiceState.NotStarted
               'nothing to do

         End Select

      Catch ex As Exception
         ErrorMessage("ROEnterResultsDialogue - btnCancel_Click", ex)
      End Try
   End Sub

   ''' <summary>
   ''' NotStarted and Complete accept pending changes before closing, and InProgress rejects them.
   ''' In Complete the edited result is kept as it stands, without the tie and DNC steps that
   ''' btnOK_Click adds.
   ''' </summary>
   Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
      Try

         Select Case ProgressMade
            Case ChoiceState.NotStarted

               ' no changes necessarily applicable
               MyState.MyHRRDB.AcceptChanges()
               Close()

            Case ChoiceState.InProgress

               ' changes in progress to be cancelled
               MyState.MyHRRDB.RejectChanges()
               Close()

            Case ChoiceState.Complete

               ' last changes complete
               MyState.MyHRRDB.AcceptChanges()
               Close()

         End Select


      Catch ex As Exception
         ErrorMessage("ROEnterResultsDialogue - btnClose_Click", ex)
      End Try
   End Sub

   ''' <summary>
   ''' Acts only in the Complete state. It adjusts tied places for finishers in level or pursuit
   ''' races, drops a DNC result entirely, commits both datasets and goes back to choosing.
   ''' </summary>
   Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
      Try
         Select Case ProgressMade
            Case ChoiceState.Complete

               If thisResult.IsFinisher AndAlso _
                  thisResult.tblRacesRow.IsLevelOrPursuit Then AllowForTiedPlaces(thisResult, InitialFinishTime)

               ' A DNC status means no result is kept: the row is removed and the boat loses its
               ' pink marking; any other status marks the boat as having a result.
               If thisResult.Status_Typed = RENDALORBase.ResultStatus.DNC Then
                  BoatChosen.HasResult = False
                  MyState.MyHRRDB.tblResults.RemovetblResultsRow(thisResult)
               Else
                  BoatChosen.HasResult = True
               End If

               ' Committing here means a later Cancel or Close while another boat is being entered
               ' cannot roll back this boat's result.
               MyState.MyHRRDB.AcceptChanges()
               MyState.MyTempTables.AcceptChanges()

               ProgressMade = ChoiceState.NotStarted

               txtInput.Text = String.Empty
               SetupForm(Nothing)
               txtInput.Focus()

            Case ChoiceState.NotStarted
               ' nothing to do

            Case ChoiceState.InProgress
               ' nothing to do

         End Select


      Catch ex As Exception
         ErrorMessage("ROEnterResultsDialogue - btnOK_Click", ex)
      End Try
   End Sub

   ''' <summary>
   ''' Gathers the distinct classes of the selected races. With none it throws, and the error is
   ''' shown by the Catch below. With one it uses that class. With several it asks through
   ''' SelectClassDialogue and takes the first class picked.
   ''' </summary>
   Private Sub btnAddBoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddBoat.Click
      Try

         Dim lstClasses As List(Of tblClassesRow) = New List(Of tblClassesRow)
         Dim SelectedClass As tblClassesRow = Nothing

         For Each rowRace As tblRacesRow In MyState.RacesSelected
            Dim thisC As tblClassesRow = rowRace.tblSeriesRow.tblClassesRow
            If Not lstClasses.Contains(thisC) Then lstClasses.Add(thisC)
         Next
         If lstClasses.Count < 1 Then
            Throw New RendalorException("RO cannot add a boat as there are no classes selected.")
         ElseIf lstClasses.Count = 1 Then
            SelectedClass = lstClasses(0)
         Else
            Dim scd As SelectClassDialogue = New SelectClassDialogue(lstClasses, False, False, "Select the class for the new boat")
            If scd.ShowDialog() = Windows.Forms.DialogResult.OK Then
               If scd.ClassesSelected.Count < 1 Then
                  MessageBox.Show("If you want to add a new boat, you need to  pick a class to put it in.")
               Else
                  SelectedClass = scd.ClassesSelected(0)
               End If
            End If
            scd.Dispose()
         End If

         If SelectedClass IsNot Nothing Then

            ' If the RO then cancels the confirmation, the new handicap row is removed. Its boat
            ' is removed as well, but only when that handicap was its last one.
            Dim frm As ROAddBoatDialogue = New ROAddBoatDialogue(SelectedClass)
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso _
               frm.BoatWasAdded Then

               If MessageBox.Show(String.Format("You have added a boat to class {0}.", SelectedClass.Name), State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                  ' Confirmed: subscribers receive the new handicap row, and the choice list is
                  ' rebuilt so the new boat can be picked.
                  RaiseEvent BoatAddedByRO(Nothing, New BoatAddedEventArg(frm.rowHcap))
                  MyState.MyTempTables.ChooseBoats.FillChooseBoatsTable()
                  MyState.MyTempTables.AcceptChanges()
               Else
                  Dim thisBoat As tblBoatsRow = frm.rowHcap.tblBoatsRow
                  MyState.MyHRRDB.tblHcaps.RemovetblHcapsRow(frm.rowHcap)
                  If thisBoat.GettblHcapsRows.Length <= 0 Then MyState.MyHRRDB.tblBoats.RemovetblBoatsRow(thisBoat)
               End If

            End If
            frm.Dispose()
         End If

      Catch ex As Exception
         ErrorMessage("ROEnterResultsDialogue - btnAddBoat_Click", ex)
      End Try

   End Sub

#End Region

#Region "Choose boat radiobutton event handler and function"

   ''' <summary>
   ''' Paints rows whose boat already has a result pink and shows an explanation under the list.
   ''' </summary>
   Private Sub dgvChooseBoat_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgvChooseBoat.RowPrePaint
      labBaselineBottom.Visible = False
      ' Maps the grid row index to the bound row through bsChooseBoat, so it relies on the grid
      ' rows being in the binding source's order.
      Dim thisChoice As TempTables.ChooseBoatsRow = CType(CType(bsChooseBoat(e.RowIndex), DataRowView).Row, TempTables.ChooseBoatsRow)
      If thisChoice.HasResult Then
         dgvChooseBoat.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Pink
         labBaselineBottom.Visible = True
         labBaselineBottom.Text = "Boats in pink already have a result entered.  You can change it if you wish."
         labBaselineBottom.BackColor = Color.Pink

      End If
   End Sub
#End Region

#Region "GetRowResult and ValidChoice"

   ''' <summary>
   ''' Returns the Result row where there is a choice of boat and of race.
   ''' </summary>
   ''' <param name="thisBoatChosen"></param>
   ''' <returns></returns>
   ''' <remarks></remarks>
   Private Function GetRowResult(ByVal thisBoatChosen As TempTables.ChooseBoatsRow) As tblResultsRow

      'this should return the row, without the user seeing anything,
      'having been chosen in UpdateSelection

      Dim rowBoat As tblBoatsRow = MyState.MyHRRDB.tblBoats.FindByBoatKey(thisBoatChosen.BoatKey)

      ' Finds the boat and race by the keys in the chosen row, then asks the race for that boat's
      ' result through GetOrMakeResultForBoat. ConfirmChoice removes the row again if the choice
      ' is cancelled and the boat had no result before.
      Return MyState.MyHRRDB.tblRaces.FindByRaceKey(thisBoatChosen.RaceKey). _
                              GetOrMakeResultForBoat(rowBoat)

   End Function

#End Region

#Region "ResultControl event handlers"

   ''' <summary>
   ''' If the RO cancels the date change, the finish time keeps its time of day but returns to the
   ''' race start day; for example, 15:42:10 is put back onto the start date.
   ''' </summary>
   Private Sub ResultControl1_DateChanged() Handles ResultControl1.DateChanged
      If MessageBox.Show("You have changed the date. Cancel if you did not mean to.", _
                         State.MyAssemblyInfo.ProductName, _
                         MessageBoxButtons.OKCancel, _
                         MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Cancel Then
         Dim tsTime As TimeSpan = ResultControl1.FinishTime.TimeOfDay
         ResultControl1.FinishTime = thisResult.tblRacesRow.StartTimeDate.Date.Add(tsTime)
      End If
   End Sub
#End Region

#Region "ShowResult, UpdateSelection"

   ''' <summary>
   ''' Sets up ResultControl1 from the result's race, narrows bsResults to this one row so the
   ''' control edits it, and records the row and its starting finish time for btnOK_Click.
   ''' </summary>
   Private Sub ShowResult(ByVal rowResult As tblResultsRow)

      If rowResult IsNot Nothing Then
         ResultControl1.ShowLaps = rowResult.tblRacesRow.tblSeriesRow.AvLapRacing

         'Don't swap these two lines. FinishTime must not be changed
         '(without changing Status64) after ShowFinishTime is set false.
         ResultControl1.ShowFinishTime = Not rowResult.tblRacesRow.IsLevelOrPursuit
         ResultControl1.StartTime = rowResult.tblRacesRow.StartTimeDate
         ResultControl1.LatestFinishTime = rowResult.tblRacesRow.LatestFinishTime
         ResultControl1.AllowTimePenalties = Not rowResult.tblRacesRow.IsLevelOrPursuit
         ' The highest place that can be entered equals the number of finishers the race currently
         ' has in order.
         ResultControl1.MaxPlaceAllowed = rowResult.tblRacesRow.GetFinishersInOrder.Count
         ResultControl1.TimeLimit = rowResult.tblRacesRow.TimeLimitCombined
         bsResults.RaiseListChangedEvents = True
         ' For example, RaceKey=12 AND HcapKey=7 leaves only this boat's result in this race.
         bsResults.Filter = String.Format("RaceKey={0} AND HcapKey={1}", rowResult.RaceKey, rowResult.HcapKey)
         ' The control reads the row once; then the row's changes are not passed on while it is
         ' edited: Mono's DataView reports each value written back, and re-reading the row then
         ' would undo a status chosen before the remaining values are saved.
         bsResults.ResetBindings(False)
         bsResults.RaiseListChangedEvents = False
         ' Marks the race as updated in the results database.
         MyState.MyHRRDB.SetLastUpdatedDate(rowResult.tblRacesRow)
         InitialFinishTime = rowResult.FinishTime
         thisResult = rowResult


      End If

   End Sub

   ''' <summary>
   ''' Filters the choice list from the typed text and returns the matching row only when exactly
   ''' one boat matches; otherwise it returns Nothing. ProgressMade is set from the number of
   ''' matches: none typed or none found gives NotStarted, several give InProgress, one gives
   ''' Complete.
   ''' </summary>
   Private Function UpdateSelection() As TempTables.ChooseBoatsRow

      Try
         Dim chosenBoat As TempTables.ChooseBoatsRow = Nothing

         Dim sTrimmedInput As String = Trim(txtInput.Text)
         Dim sUntrimmedInput As String = txtInput.Text

         ' In the sail modes the trimmed text is passed through ExtractDigits before filtering.
         If rbSailAndHelm.Checked OrElse rbSailAndName.Checked Then sTrimmedInput = ExtractDigits(sTrimmedInput)

         SetFilterOnBindingSource(sTrimmedInput, sUntrimmedInput)
         If sTrimmedInput.Length = 0 Then
            ProgressMade = ChoiceState.NotStarted
         Else

            Select Case Me.bsChooseBoat.Count
               Case Is > 1
                  ProgressMade = ChoiceState.InProgress
               Case 1
                  ProgressMade = ChoiceState.Complete
                  chosenBoat = CType(CType(bsChooseBoat(0), DataRowView).Row, TempTables.ChooseBoatsRow)
               Case Else
                  Dim sMsg As String = "No such boat"
                  If State.AllowROToAddBoats Then
                     sMsg &= String.Format(".{0}Click the bar below the list to add a new boat if the one you want is not there.", Environment.NewLine)
                  End If
                  ' No match: a pink message shows for 5000 ms.
                  Dim frm As FlashMessage = New FlashMessage(sMsg, 5000, Color.FromArgb(255, 150, 150))
                  frm.ShowDialog()
                  frm.Dispose()
                  ProgressMade = ChoiceState.NotStarted
                  ' Re-arming before clearing the text makes the TextChanged fired by the clear
                  ' run UpdateSelection again with empty text, which removes the filter. When
                  ' called from txtInput_TextChanged, this also overrides its ReactAsProgramInput
                  ' guard.
                  InputReaction = InputReactionRequired.ReactAsKeyInput
                  txtInput.Text = String.Empty
            End Select


         End If

         Return chosenBoat

      Catch ex As Exception
         ErrorMessage("ROEnterResultsForm - UpdateSelection", ex)
         Return Nothing
      End Try

   End Function

   ''' <summary>
   ''' Builds a DataView filter on the column for the current mode. A letter or digit as the last
   ''' raw character gives a prefix match, and anything else gives an exact match. For example, "12"
   ''' gives SailNumberTextOnly like '12*', matching 12 and 123, while "12 " gives = '12', matching
   ''' 12 only.
   ''' </summary>
   Private Sub SetFilterOnBindingSource(ByVal sTrimmedInput As String, ByVal sUntrimmedInput As String)

      If String.Compare(sTrimmedInput, String.Empty, False) = 0 Then
         bsChooseBoat.Filter = String.Empty
         Exit Sub
      End If

      'Decide whether to look for like or match

      Dim acArray As Char() = sUntrimmedInput.ToCharArray
      ' sTrimmedInput is non-empty here, so the raw text has at least one character to inspect.
      Dim cLast As Char = acArray(acArray.Length - 1)

      Dim sComparitor As String = "="
      Dim sQualifiers As String = String.Empty
      If Char.IsLetterOrDigit(cLast) Then
         sComparitor = "like"
         sQualifiers = "*"
      End If

      'Escape quotes, and wildcards for a like comparison, so the input is taken literally
      Dim sbEscaped As New System.Text.StringBuilder()
      ' Quotes are doubled for the string literal, and in like mode the characters *, %, [ and ]
      ' are wrapped in brackets so they match literally; for example, O'Brien becomes like
      ' 'O''Brien*'.
      For Each c As Char In sTrimmedInput
         If c = "'"c Then
            sbEscaped.Append("''")
         ElseIf sComparitor = "like" AndAlso "*%[]".IndexOf(c) >= 0 Then
            sbEscaped.Append("[").Append(c).Append("]")
         Else
            sbEscaped.Append(c)
         End If
      Next
      sTrimmedInput = sbEscaped.ToString()

      ' Both sail modes, and the fallback when no button is checked, filter on SailNumberTextOnly.
      If rbSailAndHelm.Checked OrElse rbSailAndName.Checked Then

         bsChooseBoat.Filter = String.Format("SailNumberTextOnly {0} '{1}{2}'", sComparitor, sTrimmedInput, sQualifiers)

      ElseIf rbBow.Checked Then

         bsChooseBoat.Filter = String.Format("BowNumberTextOnly {0} '{1}{2}'", sComparitor, sTrimmedInput, sQualifiers)

      ElseIf rbHelm.Checked Then

         bsChooseBoat.Filter = String.Format("Helm {0} '{1}{2}'", sComparitor, sTrimmedInput, sQualifiers)

      ElseIf rbBoat.Checked Then

         bsChooseBoat.Filter = String.Format("Name {0} '{1}{2}'", sComparitor, sTrimmedInput, sQualifiers)

      Else

         bsChooseBoat.Filter = String.Format("SailNumberTextOnly {0} '{1}{2}'", sComparitor, sTrimmedInput, sQualifiers)

      End If

   End Sub

#End Region

#Region "txt, dgv and btn choose boat events"

   ''' <summary>
   ''' Need to check for pressing of ENTER here as a spike checking the 
   ''' KeyPress event shows that Return is never passed to txtInput_TextChanged
   ''' </summary>
   ''' <param name="sender"></param>
   ''' <param name="e"></param>
   ''' <remarks></remarks>
   Private Sub txtInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput.KeyDown

      ' Any key pressed in the box arms txtInput_TextChanged, so only text changes that follow a
      ' key press trigger a selection.
      InputReaction = InputReactionRequired.ReactAsKeyInput
   End Sub

   ''' <summary>
   ''' When armed, runs the selection. With no single match it lays out the form for the current
   ''' state. With one match it writes the boat's full value into the box and moves on to
   ''' ConfirmChoice. It re-arms at the end.
   ''' </summary>
   Private Sub txtInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.TextChanged
      Try
         If InputReaction = InputReactionRequired.ReactAsKeyInput Then

            ' Writing txtInput.Text below fires TextChanged again; this value makes that nested
            ' call do nothing.
            InputReaction = InputReactionRequired.ReactAsProgramInput

            BoatChosen = UpdateSelection()

            If BoatChosen Is Nothing Then
               SetupForm(Nothing)
            Else

               If rbSailAndHelm.Checked OrElse rbSailAndName.Checked Then
                  ' Replaces the partial text with the chosen boat's full value in the current
                  ' mode's field.
                  txtInput.Text = BoatChosen.SailText
               ElseIf rbBow.Checked Then
                  txtInput.Text = BoatChosen.BowNumberTextOnly
               ElseIf rbHelm.Checked Then
                  txtInput.Text = BoatChosen.Helm
               ElseIf rbBoat.Checked Then
                  txtInput.Text = BoatChosen.Name
               End If

               ' make the selection and pass control to create/modify a result
               ' for the chosen boat in the chosen race.
               ConfirmChoice()

            End If
            ' Re-arms for the next key press; this runs after ConfirmChoice returns.
            InputReaction = InputReactionRequired.ReactAsKeyInput

         End If

      Catch ex As Exception
         ErrorMessage("ROChooseBoatForm - txtInput_TextChanged", ex)
      End Try
   End Sub

   ''' <summary>
   ''' Takes the current row of bsChooseBoat as the choice, but only when exactly one grid row is
   ''' selected.
   ''' </summary>
   Private Sub dgvChooseBoat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvChooseBoat.Click
      Try
         If dgvChooseBoat.SelectedRows.Count = 1 Then

            BoatChosen = CType(CType(bsChooseBoat.Current, DataRowView).Row, TempTables.ChooseBoatsRow)

            ' make the selection and pass control to create/modify a result
            ' for the chosen boat in the chosen race.
            ConfirmChoice()

         End If
      Catch ex As Exception
         ErrorMessage("dgvChooseBoat_Click", ex)

      End Try
   End Sub

   ''' <summary>
   ''' Gets or makes the boat's result row and asks for confirmation in ROChosenBoatDialogue. OK
   ''' loads the row for editing and moves to Complete. Cancel returns to a blank choosing state.
   ''' </summary>
   Private Sub ConfirmChoice()
      ' Read before GetRowResult, which may add a new result row, so a cancelled choice removes
      ' only a row made just now.
      Dim thisHasResult As Boolean = BoatChosen.HasResult
      Dim rowResult As tblResultsRow = GetRowResult(BoatChosen)
      Dim frm As ROChosenBoatDialogue = New ROChosenBoatDialogue(rowResult)

      If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

         ShowResult(rowResult)

         ProgressMade = ChoiceState.Complete
      Else

         'Choice cancelled: remove any result made just now for this boat,
         'so that the RO just sees the blank form.

         If Not thisHasResult Then
            MyState.MyHRRDB.tblResults.RemovetblResultsRow(rowResult)
            BoatChosen.HasResult = False
         End If

         rowResult = Nothing
         BoatChosen = Nothing

         ' Clearing the text and rerunning UpdateSelection removes the filter and sets
         ' ProgressMade to NotStarted.
         txtInput.Text = String.Empty
         UpdateSelection()

      End If
      frm.Dispose()
      ' After a cancel, rowResult is Nothing and the state is NotStarted, so the blank choosing
      ' layout is shown.
      SetupForm(rowResult)
   End Sub

#End Region

#End Region

End Class
