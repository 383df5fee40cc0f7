' Backs the boat register admin form: bsBoats shows the boats table sorted and filtered, and
' dgvClasses shows ClassInfoList, the per-class rows for the boat in rowBoat. Grid clicks and the
' Enter key either edit a class handicap or change the boat's membership of a class, then rebuild
' ClassInfoList. Filter menu items mark rows through the boats table's Select methods and then set
' bsBoats.Filter to "Selected". Only one such filter is active at a time. Load must bind the grid,
' apply the class filter and sort order, and call SetupForm before FormLoaded is set.
Option Strict On
Option Explicit On

Imports System.Linq
Imports System.Collections.Generic
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.Outputs

Partial Public Class AdminBoatsForm
    Inherits MDIChildBaseForm

#Region " Properties "

    ''' <summary>
    ''' Gathers each distinct Club value across every boat row, in table order, to feed a club
    ''' autocomplete. For example, clubs A, B, A give two entries.
    ''' </summary>
    Private Function GetClubsAutoCompleteSource() As AutoCompleteStringCollection
        Dim autocompleteSource As New AutoCompleteStringCollection
        For Each row As tblBoatsRow In MyState.MyHRRDB.tblBoats.Rows
            Dim thisClub As String = row.Club
            If Not autocompleteSource.Contains(thisClub) Then
                autocompleteSource.Add(thisClub)
            End If
        Next
        Return autocompleteSource
    End Function
    ''' <summary>
    ''' Gives one entry per standard boat type, without removing duplicates. It returns an empty
    ''' collection when the dictionary is Nothing, and whatever was added so far if enumeration
    ''' throws.
    ''' </summary>
    Private Function GetStandardBoatTypes() As AutoCompleteStringCollection
        Dim autocompleteSource As New AutoCompleteStringCollection
        Try
            If MyState.StandardBoatTypeDict Is Nothing Then Return autocompleteSource
            For Each StandardBoatType As BoatType In MyState.StandardBoatTypeDict.Values
                autocompleteSource.Add(StandardBoatType.NameWithConfiguration)
            Next
        Catch ex As Exception

        End Try
        Return autocompleteSource
    End Function
    ''' <summary>
    ''' Asks the user only when this boat has result rows in the class. It returns True when there
    ''' are no results or the user chose OK, and False on Cancel. Callers then skip RemoveFromClass.
    ''' </summary>
    Private Function OKToRemoveBoatFromClass(ByVal rowClass As tblClassesRow) As Boolean
        If rowBoat.GetResultRows(rowClass, False).Count > 0 Then
            If MessageBox.Show( _
                   "There are results for this boat in this class." & _
                   "  Go ahead and remove the boat from the class and lose the results, or cancel?", _
                   State.MyAssemblyInfo.ProductName, _
                   MessageBoxButtons.OKCancel, _
                   MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.OK Then
                Return False
            End If
        End If
        Return True
    End Function


    ''' <summary>
    ''' Select with a start past the end is clamped to the text length, so this puts the caret after
    ''' the existing sail number instead of selecting it.
    ''' </summary>
    Private Sub AdminBoatsForm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Try
            txtSailNumber.Focus()
            txtSailNumber.Select(99, 0)
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - AdminBoatsForm_GotFocus", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Page Down, Down and Right act as "next boat", and Page Up, Up and Left act as "previous
    ''' boat", through the navigator buttons. Suppressing the key stops the focused control from
    ''' also acting on it.
    ''' </summary>
    Private Sub AdminBoatsForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Next OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Right Then '34..
                bnBoats.MoveNextItem.PerformClick()
                e.SuppressKeyPress = True
            ElseIf e.KeyCode = Keys.Prior OrElse e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Left Then '33
                bnBoats.MovePreviousItem.PerformClick()
                e.SuppressKeyPress = True
            Else : e.SuppressKeyPress = False
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - AdminBoatsForm_KeyDown", ex)
        End Try
    End Sub
    Private Sub AdminBoatsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MyState.MyHRRDB.RENDALORAcceptChanges()
            bsBoats.DataSource = MyState.MyHRRDB.tblBoats
            ' Set here rather than in the designer: Mono sorts only a real list, not the design-time type.
            bsBoats.Sort = "SailNumber"
            ' With auto-generation off, the grid shows only its designed columns. Their
            ' DataPropertyName must match ClassInfo properties. ClassInfoList is rebuilt before
            ' being bound.
            dgvClasses.AutoGenerateColumns = False
            RemakeClassInfoList()
            dgvClasses.DataSource = ClassInfoList
            If GetStandardBoatTypes.Count > 0 Then
                txtType.AutoCompleteCustomSource = GetStandardBoatTypes()
            End If
            FindBoatList = New List(Of tblBoatsRow)
            ' The starting set of classes for the class filter comes from GetClasses(True).
            ' ApplyClassFilter then uses it only if that menu item is already checked.
            ClassesSelected = MyState.MyHRRDB.tblClasses.GetClasses(True)
            ApplyClassFilter()
            ' Clicking the matching sort menu item reapplies the saved sort order through that
            ' item's own click handler. Any unknown value falls back to sail number.
            Select Case State.BoatSortOrder
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.SailNo : msiSortBySailNumber.PerformClick()
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.BowNo : msiSortByBowNumber.PerformClick()
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.Name : msiSortByBoatName.PerformClick()
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.Owner : msiSortByOwner.PerformClick()
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.Helm : msiSortByHelm.PerformClick()
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.Club : msiSortByClub.PerformClick()
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.Type : msiSortByType.PerformClick()
                Case MyState.MyHRRDB.tblBoats.Enum_SortBoatsBy.Email : msiSortByEmail.PerformClick()
                Case Else : msiSortBySailNumber.PerformClick()
            End Select
            MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
            SetStandardBoatType()
            SetupForm()
            FormLoaded = True
            ' When provisional handicaps exist, the user may jump straight to them. The boats
            ' holding them are marked and the view is filtered to marked rows, as the other
            ' filters do.
            If MyState.MyHRRDB.tblHcaps.ContainsProvisionals Then
                Dim s As String = String.Format("There are provisional entries in the Boat Register put there without logging in as administrator.{0}{0}" _
                                                & "Would you like to review them now?", vbNewLine)
                If MessageBox.Show(s, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    msiFilterToBoatsAddedByROs.Checked = True
                    MyState.MyHRRDB.tblBoats.SelectBoatsWithProvisionalHandicaps()
                    bsBoats.Filter = "Selected"
                    SetupForm()
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - AdminBoatsForm_Load", ex)
        End Try
    End Sub

    ''' <summary>
    ''' EndEdit commits any edit in progress before the filter changes which rows are visible. An
    ''' empty class selection turns the filter off with a message instead of showing no boats.
    ''' </summary>
    Private Sub ApplyClassFilter()
        bsBoats.EndEdit()
        If msiShowOnlyBoatsInSelectedClasses.Checked Then
            If Not ClassesSelected.Count > 0 Then
                MessageBox.Show("No classes selected.  Showing all boats.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                msiShowOnlyBoatsInSelectedClasses.Checked = False
                bsBoats.Filter = String.Empty
            Else
                ' SelectBoatsByClass marks boats in the chosen classes, and the filter "Selected"
                ' then keeps only marked rows.
                MyState.MyHRRDB.tblBoats.SelectBoatsByClass(ClassesSelected)
                bsBoats.Filter = "Selected"
            End If
        Else
            bsBoats.Filter = String.Empty
        End If
    End Sub

#End Region

#Region " Button and Menu Actions "

    Private Sub bsBoats_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsBoats.CurrentChanged
        Try
            ' Mono raises CurrentChanged before the bound boxes show the new boat, and the standard
            ' type is looked up from them, so they are read from the new boat first.
            txtType.DataBindings("Text").ReadValue()
            ' The standard type is then looked up from the refreshed type and config values, and
            ' the form is set up for the new boat.
            BoatConfigControl1.DataBindings("Config").ReadValue()
            SetStandardBoatType()
            SetupForm()
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - bsBoats_CurrentChanged", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Changes are accepted before the form closes and before the base handler runs, so closing
    ''' through this button keeps the edits.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyState.MyHRRDB.RENDALORAcceptChanges() ' Save changes to the database...
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The flags are copied back only on OK. The text box refresh, EndEdit and last-updated stamp
    ''' run whether or not the dialogue was confirmed.
    ''' </summary>
    Private Sub btnSelFlagMeanings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelFlagMeanings.Click
        Try
            Using selFlagD As New SelectionFlagDialogue(rowBoat)
                If selFlagD.ShowDialog = Windows.Forms.DialogResult.OK Then
                    rowBoat.SelectionFlags = selFlagD.SelectionFlags
                End If
            End Using
            txtFlags.Refresh()
            bsBoats.EndEdit()
            MyState.MyHRRDB.SetLastUpdatedDate(rowBoat)
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - btnSelFlagMeanings_Click", ex)
        End Try
    End Sub

    Private Sub dgvClasses_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClasses.CellClick
        Try
            ' Header cells report an index of -1 and are ignored. Column names are compared
            ' without regard to case.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                If String.Compare(dgvClasses.Columns(e.ColumnIndex).Name, "colHcap", True) = 0 Then
                    Call EditHcap(dgvClasses.Rows(e.RowIndex))
                ElseIf String.Compare(dgvClasses.Columns(e.ColumnIndex).Name, "colMember", True) = 0 Then
                    Dim thisClassInfo As ClassInfo = DirectCast(dgvClasses.Rows(e.RowIndex).DataBoundItem, ClassInfo)
                    ' The member cell toggles membership. Removal needs confirmation only when
                    ' results would be lost.
                    If thisClassInfo.Member Then
                        If OKToRemoveBoatFromClass(thisClassInfo.ClassRow) Then
                            rowBoat.RemoveFromClass(thisClassInfo.ClassRow)
                        End If
                    Else
                        ' A new membership takes the standard type's handicap for the class's
                        ' handicap type when a standard type is known. Otherwise AddToClass gets
                        ' no handicap.
                        If thisStandardBoatType Is Nothing Then
                            rowBoat.AddToClass(thisClassInfo.ClassRow)
                        Else
                            rowBoat.AddToClass(thisClassInfo.ClassRow, thisStandardBoatType.Handicap(thisClassInfo.ClassRow.HcapType_Typed))
                        End If
                    End If
                    ' ClassInfo items are snapshots, so the list is rebuilt and the grid repainted
                    ' to show the new membership.
                    Call RemakeClassInfoList()
                    dgvClasses.Refresh()
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - dgvClasses_CellClick", ex)
        End Try
    End Sub
    Private Sub dgvClasses_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvClasses.CellFormatting
        Try
            ' Only the handicap button column is styled. Its colours and tooltip come from the
            ' bound ClassInfo.
            If String.Compare(dgvClasses.Columns(e.ColumnIndex).Name, "colHcap", True) = 0 Then
                Dim thisClassInfo As ClassInfo
                Dim cell As DataGridViewButtonCell
                Dim style As DataGridViewCellStyle
                thisClassInfo = DirectCast(dgvClasses.Rows(e.RowIndex).DataBoundItem, ClassInfo)
                cell = DirectCast(dgvClasses.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewButtonCell)
                style = cell.Style
                style.BackColor = thisClassInfo.HcapBGColour
                style.ForeColor = thisClassInfo.HcapFGColour
                cell.ToolTipText = thisClassInfo.ToolTipText
                ' More than one handicap entry for the class is shown in italics. The italic font
                ' is made once from the first such cell's font and reused. Other cells revert to
                ' the grid font.
                If thisClassInfo.numberHcapEntries > 1 Then
                    If italicHcapFont Is Nothing Then
                        italicHcapFont = New Font(e.CellStyle.Font, FontStyle.Italic)
                    End If
                    style.Font = italicHcapFont
                Else
                    style.Font = dgvClasses.Font
                End If
                cell.Style.ApplyStyle(style)
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - dgvClasses_CellFormatting", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Cached italic font shared by every handicap cell. It is created on demand in CellFormatting
    ''' and disposed when the form closes.
    ''' </summary>
    Private italicHcapFont As Font
    Private Sub ReleaseItalicHcapFont(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If italicHcapFont IsNot Nothing Then
            italicHcapFont.Dispose()
            italicHcapFont = Nothing
        End If
    End Sub
    Private Sub dgvClasses_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvClasses.KeyDown
        Try
            ' Enter opens the handicap editor for the current row. Suppressing it stops the grid
            ' from also moving to the next row.
            If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Return Then
                e.SuppressKeyPress = True
                Call EditHcap(dgvClasses.Rows(dgvClasses.CurrentCell.RowIndex))
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - dgvClasses_KeyDown", ex)
        End Try
    End Sub
    Private Sub EditHcap(ByVal thisGridRow As DataGridViewRow)
        Dim thisClassInfo As ClassInfo = DirectCast(thisGridRow.DataBoundItem, ClassInfo)
        ' Level classes have no handicap to edit, so member rows of a level class do nothing here.
        If thisClassInfo.Member Then
            If Not thisClassInfo.ClassRow.IsLevel Then
                ' Accepting first makes RejectChanges on Cancel roll back only what the dialogue
                ' changed, not earlier unsaved edits.
                MyState.MyHRRDB.AcceptChanges()
                ' Temporary measure to avoid corrupt DB until at least one new boat entry is done without
                ' having made an administrator change on a boat (which seems to work) before the crash... 
                Using editHD As New EditHcapDialogue(thisClassInfo.ClassRow, rowBoat, thisStandardBoatType)
                    If editHD.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                        MyState.MyHRRDB.RejectChanges()
                    End If
                End Using
                ' The form is set up again after the dialogue closes, whether it was confirmed or
                ' cancelled.
                SetupForm()
            End If
        ElseIf MessageBox.Show("Make this boat a member of this class?", _
                                State.MyAssemblyInfo.ProductName, _
                                MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If thisStandardBoatType Is Nothing Then
                rowBoat.AddToClass(thisClassInfo.ClassRow)
            Else
                rowBoat.AddToClass(thisClassInfo.ClassRow, thisStandardBoatType.Handicap(thisClassInfo.ClassRow.HcapType_Typed))
            End If
            Call RemakeClassInfoList()
            dgvClasses.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' FindBoatList works as a queue of matches. Each call moves to the first boat by BoatKey and
    ''' drops it, so repeated calls step through the matches once. With no matches left, nothing
    ''' happens.
    ''' </summary>
    Private Sub FindNext()
        If FindBoatList.Count > 0 Then
            bsBoats.Position = bsBoats.Find("BoatKey", FindBoatList(0).BoatKey)
            FindBoatList.Remove(FindBoatList(0))
        End If
    End Sub

    ''' <summary>
    ''' Makes CurrentChanged fire even when the current row would not change, by stepping away and
    ''' back. For example, at position 0 it moves to 1 and back; at position 3 it moves to 2 and
    ''' back. With one or no rows there is nowhere to step, so the handler is called directly.
    ''' </summary>
    Private Sub bsBoatsForceChange()
        If bsBoats.Count > 1 Then
            If bsBoats.Position <= 0 Then
                bsBoats.MoveNext()
                bsBoats.MovePrevious()
            Else
                bsBoats.MovePrevious()
                bsBoats.MoveNext()
            End If
        Else
            bsBoats_CurrentChanged(Nothing, New System.EventArgs)
        End If
    End Sub


#End Region

#Region " Menu Item events"

    Private Sub lbIndex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbIndex.KeyDown
        Try
            ' Only Page Up, Page Down, Up and Down reach the index list. Other keys are marked
            ' handled so typing does not jump the selection.
            If e.KeyCode <> Keys.Prior AndAlso _
                e.KeyCode <> Keys.Next AndAlso _
                e.KeyCode <> Keys.Up AndAlso _
                e.KeyCode <> Keys.Down Then e.Handled = True
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - lbIndex_KeyDown", ex)
        End Try
    End Sub


#Region " Boats Menu "

    Private Sub miBoats_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miBoats.DropDownOpening
        ' Only New Boat is available without a current boat. The copy and delete items need
        ' rowBoat.
        msiNewBoat.Enabled = True
        msiNewBoatInSameClasses.Enabled = (rowBoat IsNot Nothing)
        msiNewBoatOfSameType.Enabled = (rowBoat IsNot Nothing)
        msiNewBoatSameTypeSameClasses.Enabled = (rowBoat IsNot Nothing)
        msiDeleteBoat.Enabled = (rowBoat IsNot Nothing)
    End Sub

#End Region


#Region " Find Menu "

    Private Sub miFind_DropDownOpenedOrClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles miFind.DropDownOpened, miFind.DropDownClosed
        ' Runs on both open and close so Find Again reflects whether any queued matches remain.
        msiFindAgain.Enabled = (FindBoatList.Count > 0)
    End Sub

#End Region


#Region " Sort Menu "

    Private Sub miSort_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSort.DropDownOpening
        ' Each toggle's caption describes what clicking will do. Once checked, it offers to go
        ' back to all boats.
        If msiShowOnlyBoatsInSelectedClasses.Checked Then
            msiShowOnlyBoatsInSelectedClasses.Text = "Show boats in all classes"
        Else
            msiShowOnlyBoatsInSelectedClasses.Text = "Only show boats in selected classes"
        End If
        ' The provisional filter item appears only while provisional handicaps exist.
        msiFilterToBoatsAddedByROs.Visible = MyState.MyHRRDB.tblHcaps.ContainsProvisionals
        If msiShowOnlyBoatsNotInAClass.Checked Then
            msiShowOnlyBoatsNotInAClass.Text = "Show all boats, not just those not in a class"
        Else
            msiShowOnlyBoatsNotInAClass.Text = "Only show boats not in a class"
        End If
        If msiShowOnlyBoatsWithNoResults.Checked Then
            msiShowOnlyBoatsWithNoResults.Text = "Show all boats, not just those with no results"
        Else
            msiShowOnlyBoatsWithNoResults.Text = "Only show boats with no results"
        End If
        If msiShowOnlyBoatsOfUnknownType2.Checked Then
            msiShowOnlyBoatsOfUnknownType2.Text = "Show all boats, not just those of unknown type"
        Else
            msiShowOnlyBoatsOfUnknownType2.Text = "Only show boats of unknown type"
        End If
    End Sub

#End Region

#Region " Tools Menu "

    Private Sub miTools_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miTools.DropDownOpening
        msiApproveProvisionals.Visible = MyState.MyHRRDB.tblHcaps.ContainsProvisionals
        ' The bulk delete tools appear only while their matching filter is active, so they act on
        ' the boats being shown. Resetting handicaps needs a known standard type.
        msiDeleteBoatsNoInClass.Visible = msiShowOnlyBoatsNotInAClass.Checked
        msiDeleteBoatsWithNoResults.Visible = msiShowOnlyBoatsWithNoResults.Checked
        msiResetHandicapsToStandard.Enabled = (thisStandardBoatType IsNot Nothing)
    End Sub

    Private Sub msiApproveProvisionals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiApproveProvisionals.Click
        Try
            ' The count is reported only when something was approved. The provisional filter is
            ' turned off either way.
            Dim numApproved As Integer = MyState.MyHRRDB.tblHcaps.ApproveProvisionals()
            If numApproved > 0 Then
                MessageBox.Show(String.Format("{0} provisional entries were approved.", numApproved) _
                                , Application.ProductName _
                                , MessageBoxButtons.OK _
                                , MessageBoxIcon.Information)
            End If
            bsBoats.Filter = String.Empty
            msiFilterToBoatsAddedByROs.Checked = False
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiApproveProvisionals_Click", ex)
        End Try
    End Sub
    Private Sub msiShowOnlyBoatsInSelectedClasses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiShowOnlyBoatsInSelectedClasses.Click
        Try
            ' Validate pushes pending edits into the boat row before the selection marks and
            ' filter are cleared.
            Me.Validate()
            MyState.MyHRRDB.tblBoats.RemoveSelections()
            bsBoats.Filter = String.Empty
            ' The filters are mutually exclusive: turning this one on or off unchecks the others.
            msiShowOnlyBoatsNotInAClass.Checked = False
            msiShowOnlyBoatsWithNoResults.Checked = False
            msiShowOnlyBoatsOfUnknownType2.Checked = False
            ' The class dialogue appears only when the item is checked. ClassesSelected is re-read
            ' from GetClasses(True) only if it returns OK; otherwise the previous selection is
            ' reused.
            If msiShowOnlyBoatsInSelectedClasses.Checked Then
                Using selClassDlg As New SelectClassDialogue(MyState.MyHRRDB.tblClasses.GetClasses(False), True, True, "Select the classes to show boats in")
                    If selClassDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ClassesSelected = MyState.MyHRRDB.tblClasses.GetClasses(True)
                    End If
                End Using
            End If
            ApplyClassFilter()
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiShowOnlyBoatsInSelectedClasses_Click", ex)
        Finally
            ' Runs after success or error so the bound controls and setup match whichever rows are
            ' now visible.
            bsBoatsForceChange()
        End Try
    End Sub

    Private Sub msiShowOnlyBoatsNotInAClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiShowOnlyBoatsNotInAClass.Click
        Try
            Me.Validate()
            MyState.MyHRRDB.tblBoats.RemoveSelections()
            bsBoats.Filter = String.Empty
            msiShowOnlyBoatsInSelectedClasses.Checked = False
            msiShowOnlyBoatsWithNoResults.Checked = False
            msiShowOnlyBoatsOfUnknownType2.Checked = False
            If msiShowOnlyBoatsNotInAClass.Checked Then
                ' The Select method returns how many boats it marked. With none, the item is
                ' unchecked and all boats stay visible rather than an empty list.
                If MyState.MyHRRDB.tblBoats.SelectBoatsNotInAClass() > 0 Then
                    bsBoats.Filter = "Selected"
                    ' Unlike the other two filters, this one forces a refresh only when the filter
                    ' was applied, not on the message path or on error.
                    bsBoatsForceChange()
                Else
                    MessageBox.Show("Every boat is a member of at least one class" _
                                    , State.MyAssemblyInfo.ProductName _
                                    , MessageBoxButtons.OK _
                                    , MessageBoxIcon.Information)
                    msiShowOnlyBoatsNotInAClass.Checked = False
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiShowOnlyBoatsNotInAClass_Click", ex)
        End Try
    End Sub

    Private Sub msiShowOnlyBoatsWithNoResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiShowOnlyBoatsWithNoResults.Click
        Try
            Me.Validate()
            MyState.MyHRRDB.tblBoats.RemoveSelections()
            bsBoats.Filter = String.Empty
            msiShowOnlyBoatsInSelectedClasses.Checked = False
            msiShowOnlyBoatsNotInAClass.Checked = False
            msiShowOnlyBoatsOfUnknownType2.Checked = False
            If msiShowOnlyBoatsWithNoResults.Checked Then
                ' Same pattern as the not-in-a-class filter, but the refresh is in Finally, so it
                ' runs on every path.
                If MyState.MyHRRDB.tblBoats.SelectBoatsWithNoResults() > 0 Then
                    bsBoats.Filter = "Selected"
                    msiShowOnlyBoatsWithNoResults.Checked = True
                Else
                    MessageBox.Show("Every boat has at least one result" _
                                    , State.MyAssemblyInfo.ProductName _
                                    , MessageBoxButtons.OK _
                                    , MessageBoxIcon.Information)
                    msiShowOnlyBoatsWithNoResults.Checked = False
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiShowOnlyBoatsWithNoResults_Click", ex)
        Finally
            bsBoatsForceChange()
        End Try
    End Sub

    Private Sub msiCloseBoatRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiCloseBoatRegister.Click
        Try
            Me.Validate()
            ' Closing goes through the baseline button so the same accept-and-close steps run.
            btnBaselineRight.PerformClick()
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiCloseBoatRegister_Click", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Four menu items share this handler, and sender decides whether the cross-tab is printed,
    ''' sent to a web page or sent to Excel. If GetClasses(False) returns no classes, nothing is
    ''' produced.
    ''' </summary>
    Private Sub msiCrossTab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mssiPrintCrossTab.Click, msiCrossTab.Click, mssiWebCrossTab.Click, mssiExcelCrossTab.Click
        Try
            Me.Validate()
            Dim selectedClasses As List(Of tblClassesRow) = MyState.MyHRRDB.tblClasses.GetClasses(False) ' No systems...
            If selectedClasses.Count < 1 Then Return
            Dim CrosstabDoc As OutputDocument = Documents.GetBoatsInClassesDoc(State.ClubName, selectedClasses, MyState.MyHRRDB, State.TopLeftPrintImage, State.TopRightPrintImage)
            If (sender Is mssiPrintCrossTab OrElse sender Is msiCrossTab) Then
                PrintPage(CrosstabDoc, MyState, True, Enum_DocType.BoatsInClasses, Me)
            ElseIf sender Is mssiWebCrossTab Then
                WebPage(CrosstabDoc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelCrossTab Then
                ExcelPage(CrosstabDoc, Me, "Crosstab")
            End If
        Catch ex As Exception
            ErrorMessage("CrossTab_Click - txtType_TextChanged", ex)
        End Try
    End Sub
    Private Sub msiDeleteBoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiDeleteBoat.Click
        Try
            Me.Validate()
            ' A Nothing sender skips the confirmation, so code can delete without prompting.
            ' Cancel is the default button for the user prompt.
            If sender IsNot Nothing AndAlso MessageBox.Show("Click OK to confirm that you wish to delete this boat", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then Return
            ' The current boat is read from bsBoats, not rowBoat.
            Dim thisBoat As BL.HRRDB.tblBoatsRow = DirectCast(DirectCast(bsBoats.Current, DataRowView).Row, BL.HRRDB.tblBoatsRow)
            ' Before deleting, the view is filtered to exclude this boat so the binding source
            ' moves off it. The saved filter is restored afterwards. For example, "Selected"
            ' becomes "Selected AND BoatKey<>42", and an empty filter becomes "BoatKey<>42".
            Dim TempFilter As String = bsBoats.Filter
            If String.IsNullOrEmpty(TempFilter) Then
                bsBoats.Filter = String.Format("BoatKey<>{0}", thisBoat.BoatKey)
            Else
                bsBoats.Filter &= String.Format(" AND BoatKey<>{0}", thisBoat.BoatKey)
            End If
            thisBoat.DeleteBoat()
            ' Accepting commits the deletion so the row leaves the table before the original
            ' filter is put back.
            MyState.MyHRRDB.AcceptChanges()
            bsBoats.Filter = TempFilter
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiDeleteBoat_Click", ex)
        End Try
    End Sub

#End Region

#End Region

End Class
