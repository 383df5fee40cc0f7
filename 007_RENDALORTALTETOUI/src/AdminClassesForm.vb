''' <summary>
''' Edits the register of classes held in MyState.MyHRRDB.tblClasses through the binding source
''' bsClasses and the grid dgvClasses, and offers actions and outputs over whichever classes are
''' ticked. The ticked state lives in each row's Selected field: GetSelectedClasses reads it,
''' SetUpMenus enables or relabels menu items from the count whenever a top menu opens, and each
''' handler checks that count again before acting. Load binds the sources, restores the saved sort
''' by replaying a sort menu click, and registers the help keyword. Grid edits pass through
''' CellBeginEdit, CellEndEdit, the deferred CommitSortedClassRow and DataError, which together keep
''' a sorted row from moving while it is being edited. Output handlers build one document and send
''' it to print, web or ExcelPage according to which menu item raised the click.
''' </summary>
Public Class AdminClassesForm

    ''' <summary>
    ''' Exposed through the shared HelpKeyword property so it can be read without an instance; Load
    ''' hands it to the MDI parent's HelpProvider.
    ''' </summary>
    Private Const m_HelpKeyword As String = "Class Register"

    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    ''' <summary>
    ''' Returns every live row whose Selected flag is set, in table order rather than the grid's
    ''' sorted order, and an empty list when nothing is ticked; handlers rely on its Count to decide
    ''' between one-class, many-class and do-nothing paths.
    ''' </summary>
    Private Function GetSelectedClasses() As List(Of BL.HRRDB.tblClassesRow)
        Dim SelectedClasses As New List(Of BL.HRRDB.tblClassesRow)
        Dim oRow As BL.HRRDB.tblClassesRow
        ' The grid commits the cell to its row view first, then the binding source commits the row
        ' view into the DataRow, so a tick just clicked is seen before it loses focus.
        Me.dgvClasses.EndEdit()
        Me.bsClasses.EndEdit()
        For Each oRow In MyState.MyHRRDB.tblClasses.Rows
            ' Reading a field of a deleted row throws in ADO.NET, so such rows must be skipped
            ' before Selected is touched.
            If oRow.RowState = DataRowState.Deleted OrElse oRow.RowState = DataRowState.Detached Then Continue For
            If oRow.Selected Then SelectedClasses.Add(oRow)
        Next
        Return SelectedClasses
    End Function

    ''' <summary>
    ''' Shared by the four top menus so that item states always reflect the ticks as they are at the
    ''' moment a menu opens.
    ''' </summary>
    Private Sub mi_DropDownOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClasses.DropDownOpened, miSort.DropDownOpened, miTools.DropDownOpened, miOuptut.DropDownOpened
        Try
            SetUpMenus()
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - mi_DropDownOpened", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the boats of one ticked class into one or more other classes; with no class or more
    ''' than one class ticked it quietly does nothing, since there would be no single source.
    ''' </summary>
    Private Sub msiAddBoatsToClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiAddBoatsToClass.Click, csmiAddBoatsToClass.Click
        Try
            Me.Validate()
            Dim FromClasses As List(Of BL.HRRDB.tblClassesRow) = Me.GetSelectedClasses
            If FromClasses.Count <= 0 Then Exit Sub
            If FromClasses.Count > 1 Then Exit Sub
            Dim ToClasses As List(Of BL.HRRDB.tblClassesRow) = MyState.MyHRRDB.tblClasses.GetClasses(False)
            ' The source class is taken out of the offered targets so it cannot be chosen as its
            ' own destination.
            ToClasses.Remove(FromClasses(0))
            Using scd As New SelectClassDialogue(ToClasses, True, False, "Select the class to add boats to")
                If scd.ShowDialog = DialogResult.OK Then
                    ' A single target is copied at once; choosing several asks for confirmation
                    ' first, with No as the default button.
                    If scd.ClassesSelected.Count = 1 Then
                        scd.ClassesSelected(0).CopyBoatsFromAnotherClass(FromClasses(0))
                    Else
                        Dim oRes As DialogResult = MessageBox.Show("You have chosen to copy boats to more than one class.  Is that correct?", _
                                                            State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, _
                                                            MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
                        ' Only a Yes answer reaches the copy loop; every other result falls into
                        ' an empty case and nothing is copied.
                        Select Case oRes
                            Case DialogResult.None
                            Case DialogResult.OK
                            Case DialogResult.Cancel
                            Case DialogResult.Abort
                            Case DialogResult.Retry
                            Case DialogResult.Ignore
                            Case DialogResult.No
                            Case DialogResult.Yes
                                For Each oToClass As BL.HRRDB.tblClassesRow In scd.ClassesSelected
                                    oToClass.CopyBoatsFromAnotherClass(FromClasses(0))
                                Next
                        End Select
                    End If
                End If
            End Using
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiAddBoatsToClass_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the whole selection instead of adding to it: classes with no boats are ticked and
    ''' all others are unticked. For example, with A holding 3 boats and B and C none, B and C end
    ''' ticked, iRows is 2 and no message appears.
    ''' </summary>
    Private Sub msiClassesNoBoats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiClassesNoBoats.Click
        Try
            Me.Validate()
            Dim iRows As Integer = 0
            For Each oClass As BL.HRRDB.tblClassesRow In MyState.MyHRRDB.tblClasses.Rows
                If oClass.GetBoatsInClass(BL.HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.SailNo).Count <= 0 Then
                    oClass.Selected = True
                    iRows += 1
                Else
                    oClass.Selected = False
                End If
            Next
            If iRows <= 0 Then MessageBox.Show("All classes have at least one boat in them", _
                 State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiClassesNoBoats_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the no-boats search, but the test is whether the class has any series child rows;
    ''' the selection is likewise replaced, not extended.
    ''' </summary>
    Private Sub msiClassesNoSeries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiClassesNoSeries.Click
        Try
            Me.Validate()
            Dim iRows As Integer = 0
            For Each oClass As BL.HRRDB.tblClassesRow In MyState.MyHRRDB.tblClasses.Rows
                If oClass.GettblSeriesRows.Length <= 0 Then
                    oClass.Selected = True
                    iRows += 1
                Else
                    oClass.Selected = False
                End If
            Next
            If iRows <= 0 Then MessageBox.Show("All classes have at least one series in the schedule", _
                 State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiClassesNoSeries_Click", ex)
        End Try
    End Sub

    Private Sub msiCloseClassRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiCloseClassRegister.Click
        Try
            Me.Validate()
            ' Validate is called first so the value in the focused control is pushed to its row
            ' before the form closes.
            Me.Close()
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiCloseClassRegister_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only when exactly one class is ticked, asking once to confirm and a second time when
    ''' the class already has results; several ticked classes get a refusal instead.
    ''' </summary>
    Private Sub msiDeleteClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiDeleteClass.Click, csmiDeleteClass.Click
        Try
            Me.Validate()
            Dim Classes As List(Of BL.HRRDB.tblClassesRow) = Me.GetSelectedClasses
            If Classes.Count <= 0 Then Exit Sub
            If Classes.Count = 1 Then
                If MessageBox.Show(String.Format("Click OK to delete class {0}", Classes.Item(0).Name), State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, _
                             MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                    Dim oClass As BL.HRRDB.tblClassesRow = Classes.Item(0)
                    ' A class with results needs a second Yes (default No) before it is deleted; a
                    ' class without results is deleted on the first OK.
                    If oClass.HasResults(False) Then
                        If MessageBox.Show("There are some results for this class.  Are you quite sure you want to delete it and all its results too?", _
                            State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = _
                            DialogResult.Yes Then oClass.Delete()
                    Else : oClass.Delete()
                    End If
                End If
            Else
                MessageBox.Show("You cannot delete more than one class at once.  Please select just one class.", _
                  State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            ' Runs on every path, including cancel and refusal; on the DataSet this removes
            ' deleted rows for good and marks every other added or modified row as unchanged, not
            ' only the class just handled.
            MyState.MyHRRDB.AcceptChanges()
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiDeleteClass_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a class and makes it the grid's current cell. Find returns the new row's position in
    ''' the sorted view, which is also its grid row index because the grid is bound to bsClasses.
    ''' </summary>
    Private Sub msiNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiNew.Click, cmsiNewClass.Click
        Try
            Me.Validate()
            Dim NewClass As BL.HRRDB.tblClassesRow = MyState.MyHRRDB.tblClasses.AddNewClass
            Dim Index As Integer = Me.bsClasses.Find("ClassKey", NewClass.ClassKey)
            Me.bsClasses.Position = Index
            Me.dgvClasses.CurrentCell = Me.dgvClasses.Rows(Index).Cells(0)
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiNew_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only with exactly one class ticked: the new class takes that class's handicap type and
    ''' boats, and the binding position moves to it, but the grid's current cell is not set as it is
    ''' for a plain new class.
    ''' </summary>
    Private Sub msiNewCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiNewCopyBoats.Click, csmiNewCopyBoats.Click
        Try
            Me.Validate()
            Dim Classes As List(Of BL.HRRDB.tblClassesRow) = Me.GetSelectedClasses
            If Classes.Count = 1 Then
                Dim NewClass As BL.HRRDB.tblClassesRow = MyState.MyHRRDB.tblClasses.AddNewClass
                NewClass.HcapTypeKey = Classes(0).HcapTypeKey
                NewClass.CopyBoatsFromAnotherClass(Classes.Item(0))
                Me.bsClasses.Position = Me.bsClasses.Find("ClassKey", NewClass.ClassKey)
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiNewCopy_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers the distinct email addresses of the boats in all ticked classes and opens the send
    ''' dialogue with them.
    ''' </summary>
    Private Sub msiSendEmails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiSendEmails.Click
        Try
            Me.Validate()
            Dim SelectedClasses As List(Of BL.HRRDB.tblClassesRow) = Me.GetSelectedClasses
            Dim AllEmailAddresses As New List(Of String)
            For Each oClass As BL.HRRDB.tblClassesRow In SelectedClasses
                For Each sEmail As String In oClass.EmailList
                    ' Contains compares strings exactly, so two spellings of one address differing
                    ' only in case are both kept; an address found in classes a and b is listed
                    ' once.
                    If Not AllEmailAddresses.Contains(sEmail) Then
                        AllEmailAddresses.Add(sEmail)
                    End If
                Next
            Next
            If AllEmailAddresses.Count > 0 Then
                Using emd As New SendEmailsDialogue(AllEmailAddresses, String.Empty)
                    emd.ShowDialog()
                End Using
            Else
                Dim msg As String = "There are no email addresses registered for boats in this class"
                ' With zero classes ticked the singular wording is shown, since the count is not
                ' above one.
                If SelectedClasses.Count > 1 Then
                    msg = "There are no email addresses registered for boats in these classes"
                End If
                MessageBox.Show(msg, State.MyAssemblyInfo.ProductName, _
                                MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiSendEmails_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The three sort items share this handler and act like a radio group: the item that raised the
    ''' click becomes the only checked one, its column name becomes the binding source sort, and the
    ''' choice is saved in State.ClassSortOrder so Load can restore it.
    ''' </summary>
    Private Sub msiSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiSortByName.Click, msiSortByFlag.Click, msiSortByHcapType.Click
        Try
            Me.Validate()
            msiSortByName.Checked = (sender Is msiSortByName)
            msiSortByFlag.Checked = (sender Is msiSortByFlag)
            msiSortByHcapType.Checked = (sender Is msiSortByHcapType)
            If msiSortByName.Checked Then
                Me.bsClasses.Sort = "Name"
                State.ClassSortOrder = BL.HRRDB.tblClassesDataTable.Enum_ClassSortOrder.Name
            ElseIf msiSortByFlag.Checked Then
                Me.bsClasses.Sort = "Flag"
                State.ClassSortOrder = BL.HRRDB.tblClassesDataTable.Enum_ClassSortOrder.Flag
            ElseIf msiSortByHcapType.Checked Then
                Me.bsClasses.Sort = "HcapTypeKey"
                State.ClassSortOrder = BL.HRRDB.tblClassesDataTable.Enum_ClassSortOrder.HcapType
            Else
                Me.bsClasses.Sort = "Name"
                State.ClassSortOrder = BL.HRRDB.tblClassesDataTable.Enum_ClassSortOrder.Name
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiSort_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the boats-in-classes document for every ticked class, needing at least one; the
    ''' parent menu item itself counts as a print request.
    ''' </summary>
    Private Sub OutputBoatsInClasses(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles msiBoatsInClasses.Click, mssiExcelBoatsInClass.Click, mssiPrintBoatsInClass.Click, mssiWebBoatsInClass.Click
        Try
            Me.Validate()
            Dim SelectedClasses As List(Of BL.HRRDB.tblClassesRow) = Me.GetSelectedClasses
            If SelectedClasses.Count >= 1 Then
                Dim MyDocument As Outputs.OutputDocument = Outputs.Documents.GetBoatsInClassesDoc(State.ClubName, _
                        SelectedClasses, MyState.MyHRRDB, State.TopLeftPrintImage, State.TopRightPrintImage)
                If sender Is mssiPrintBoatsInClass OrElse sender Is msiBoatsInClasses Then
                    Misc.PrintPage(MyDocument, MyState, True, Outputs.Enum_DocType.BoatsInClasses, Me)
                ElseIf sender Is mssiWebBoatsInClass Then
                    Misc.WebPage(MyDocument, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelBoatsInClass Then
                    ' The file name is made from the selection: one class named "Blue Fleet" gives
                    ' "BoatsInClassBlueFleet" with spaces removed, while two or more give
                    ' "BoatsInMultipleClasses".
                    Dim sFilename As String = "Boats"
                    If SelectedClasses.Count = 1 Then
                        sFilename &= String.Format("InClass{0}", SelectedClasses.Item(0).Name.Replace(" ", String.Empty))
                    Else
                        sFilename &= "InMultipleClasses"
                    End If
                    Misc.ExcelPage(MyDocument, Me, sFilename)
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - msiWebBoatsInClasses_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every class regardless of ticks, so it needs no selection; clicking the parent item
    ''' prints, like the boats-in-classes output.
    ''' </summary>
    Private Sub OutputClassList(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles msiClassList.Click, mssiPrintClassList.Click, mssiWebClassList.Click, mssiExcelClassList.Click
        Try
            Me.Validate()
            Dim AllClasses As List(Of BL.HRRDB.tblClassesRow) = MyState.MyHRRDB.tblClasses.GetClasses(False)
            Dim MyDocument As Outputs.OutputDocument = Outputs.Documents.GetClassListDoc(State.ClubName, AllClasses, _
                                    State.TopLeftPrintImage, State.TopRightPrintImage)
            If sender Is mssiPrintClassList OrElse sender Is msiClassList Then
                Misc.PrintPage(MyDocument, MyState, True, Outputs.Enum_DocType.ClassList, Me)
            ElseIf sender Is mssiWebClassList Then
                Misc.WebPage(MyDocument, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelClassList Then
                Misc.ExcelPage(MyDocument, Me, "ClassList")
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - OutputClassList", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handicap history is produced for exactly one ticked class; any other count shows a request
    ''' to select one.
    ''' </summary>
    Private Sub OutputHcapHistory(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles msiHcapHistory.Click, mssiPrintHcapHistories.Click, mssiWebHcapHistories.Click, mssiExcelHcapHistories.Click
        Try
            Me.Validate()
            Dim Classes As List(Of BL.HRRDB.tblClassesRow) = Me.GetSelectedClasses
            If Classes.Count = 1 Then
                Dim DoIt As Boolean = True
                ' For a class whose IsNHC is True the user is warned first what this output leaves
                ' out, and Cancel stops the output.
                If Classes.Item(0).IsNHC Then
                    Dim sMsg As New Text.StringBuilder
                    sMsg.AppendLine(String.Format("{0} is a National Handicap for Cruisers class.", Classes.Item(0).Name))
                    sMsg.AppendLine("The handicaps are adjusted throughout each series,")
                    sMsg.AppendLine("  but only the permanent handicaps are shown here.")
                    sMsg.AppendLine("To see the handicaps used within each series, go to")
                    sMsg.AppendLine("  Review series / Review / Output / Handicap history.")
                    If MessageBox.Show(sMsg.ToString, Application.ProductName, _
                            MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) _
                            <> DialogResult.OK Then DoIt = False
                End If
                If DoIt Then
                    Dim MyDocument As Outputs.OutputDocument = Outputs.Documents.GetHcapHistoryDoc(Classes.Item(0), 0, State.ClubName, _
                                        State.TopLeftPrintImage, State.TopRightPrintImage)
                    If sender Is msiHcapHistory OrElse sender Is mssiPrintHcapHistories Then
                        Misc.PrintPage(MyDocument, MyState, True, Outputs.Enum_DocType.HcapHistory, Me)
                    ElseIf sender Is mssiWebHcapHistories Then
                        Misc.WebPage(MyDocument, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                    ElseIf sender Is mssiExcelHcapHistories Then
                        Misc.ExcelPage(MyDocument, Me, "HandicapHistory")
                    End If
                End If
            Else
                MessageBox.Show("Please select one class.", State.MyAssemblyInfo.ProductName, _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - OutputHcapHistory", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the top menu items from the number of ticked classes. Items that need one class are
    ''' enabled only for exactly one, and the labels switch between singular and plural. The context
    ''' menu items are not changed here, so their handlers check the count themselves.
    ''' </summary>
    Private Sub SetUpMenus()

        Dim Classes As List(Of BL.HRRDB.tblClassesRow) = Me.GetSelectedClasses
        Dim iCount As Integer = Classes.Count
        ' With nothing ticked the items are disabled but their labels keep whatever wording the
        ' last one- or many-class case gave them.
        If iCount <= 0 Then
            msiBoatsInClasses.Enabled = False
            msiHcapHistory.Enabled = False
            msiAddBoatsToClass.Enabled = False
            msiDeleteClass.Enabled = False
            msiNewCopyBoats.Enabled = False
            msiSendEmails.Enabled = False
        ElseIf iCount = 1 Then
            ' Handicap history is offered only for a single class whose IsLevel is False.
            Dim bIsLevel As Boolean = Classes(0).IsLevel
            msiBoatsInClasses.Enabled = True
            msiBoatsInClasses.Text = "Boats in this class"
            mssiExcelBoatsInClass.Text = "Excel boats in this class"
            mssiPrintBoatsInClass.Text = "Print boats in this class"
            mssiWebBoatsInClass.Text = "Web boats in this class"
            msiHcapHistory.Enabled = Not bIsLevel
            msiAddBoatsToClass.Enabled = True
            msiDeleteClass.Enabled = True
            msiNewCopyBoats.Enabled = True
            msiSendEmails.Enabled = True
            msiSendEmails.Text = "Send an email to boats in this class"
        Else
            msiBoatsInClasses.Enabled = True
            msiBoatsInClasses.Text = "Boats in these classes"
            mssiPrintBoatsInClass.Text = "Print boats in these classes"
            mssiExcelBoatsInClass.Text = "Excel boats in these classes"
            mssiWebBoatsInClass.Text = "Web boats in these classes"
            msiHcapHistory.Enabled = False
            msiAddBoatsToClass.Enabled = False
            msiDeleteClass.Enabled = False
            msiNewCopyBoats.Enabled = False
            msiSendEmails.Enabled = True
            msiSendEmails.Text = "Send an email to boats in these classes"
        End If

    End Sub

    ''' <summary>
    ''' The dataset's RENDALORAcceptChanges is called before the form closes, and the base handler
    ''' runs last.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyState.MyHRRDB.RENDALORAcceptChanges()
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Private Sub ClassesForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Starting from accepted changes means any later row states reflect only edits made in
            ' this form.
            MyState.MyHRRDB.AcceptChanges()
            Me.bsClasses.DataSource = MyState.MyHRRDB
            ' Mono drops the designer's DataMember when the design-time type is replaced, and sorts
            ' only a real list, so both are set here.
            Me.bsClasses.DataMember = "tblClasses"
            ' Name is set here so the grid is sorted even if the saved order below matches none of
            ' the cases.
            Me.bsClasses.Sort = "Name"
            Me.bsHcapTypes.DataSource = MyState.MyRefTables
            Me.bsHcapTypes.DataMember = "refHcapTypes"
            ' Mono's grid keeps the columns of the list it was first bound to, so it is bound again.
            Me.dgvClasses.DataSource = Nothing
            Me.dgvClasses.DataSource = Me.bsClasses
            Me.colHcapTypeKey_Classes.DataSource = Nothing
            Me.colHcapTypeKey_Classes.DataSource = Me.bsHcapTypes
            ' PerformClick runs msiSort_Click, so the saved order sets both the check mark and the
            ' sort just as a user click would. An order not listed leaves the sort by name set
            ' above with nothing checked.
            Select Case State.ClassSortOrder
                Case BL.HRRDB.tblClassesDataTable.Enum_ClassSortOrder.Name
                    Me.msiSortByName.PerformClick()
                Case BL.HRRDB.tblClassesDataTable.Enum_ClassSortOrder.Flag
                    Me.msiSortByFlag.PerformClick()
                Case BL.HRRDB.tblClassesDataTable.Enum_ClassSortOrder.HcapType
                    Me.msiSortByHcapType.PerformClick()
            End Select
            ' The keyword is set on the MDI parent, so help asked for there opens the class
            ' register topic while this form is loaded.
            My.Forms.MDIform.HelpProvider1.SetHelpKeyword(My.Forms.MDIform, HelpKeyword)
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - ClassesForm_Load", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Before an edit starts: a change of handicap type on a class with results must be confirmed,
    ''' and an edit of whichever column is the current sort key is opened on the row view.
    ''' </summary>
    Private Sub dgvClasses_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvClasses.CellBeginEdit
        Try
            ' The column name is compared case-sensitively; the current row comes from
            ' bsClasses.Current, which follows the grid's current row because the grid is bound to
            ' it.
            If String.Compare(Me.dgvClasses.Columns(e.ColumnIndex).Name, _
                        Me.colHcapTypeKey_Classes.Name, False) = 0 Then
                Dim oRow As BL.HRRDB.tblClassesRow = DirectCast(DirectCast(Me.bsClasses.Current, DataRowView).Row, BL.HRRDB.tblClassesRow)
                If oRow.HasResults(False) Then
                    If MessageBox.Show(String.Format("This class has some races with results already.{0}", vbCrLf) & _
                            "Go ahead and alter the type of handicap, or cancel?", _
                            State.MyAssemblyInfo.ProductName, _
                             MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
                        ' OK lets the edit go on; Cancel sets e.Cancel, so the cell never enters
                        ' edit mode and the handicap type is unchanged.
                        e.Cancel = False
                    Else : e.Cancel = True
                    End If
                Else : e.Cancel = False
                End If
            End If
            ' An edit of the sort column is held in the row until CellEndEdit commits it (see there).
            If Not e.Cancel AndAlso String.Compare(Me.dgvClasses.Columns(e.ColumnIndex).DataPropertyName, Me.bsClasses.Sort, True) = 0 Then
                ' The match works because this form only ever sets Sort to a single column name,
                ' so editing the Name cell while sorted by "Name" matches, while editing Flag does
                ' not.
                DirectCast(Me.bsClasses.Current, DataRowView).BeginEdit()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - dgvClasses_CellBeginEdit", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the header of the tick column toggles every class: if every grid row is ticked, all
    ''' are cleared; otherwise all are ticked. For example, with 2 of 3 ticked, AllTicked becomes
    ''' False and all three become ticked.
    ''' </summary>
    Private Sub dgvClasses_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClasses.CellClick
        Try
            If e.RowIndex < 0 AndAlso e.ColumnIndex = 0 Then
                'They have clicked in an empty column header cell
                Dim AllTicked As Boolean = True
                Dim i As Integer
                For i = 0 To dgvClasses.Rows.Count - 1
                    Dim oCheck As DataGridViewCheckBoxCell = DirectCast(Me.dgvClasses.Rows(i).Cells(0), DataGridViewCheckBoxCell)
                        If Not CBool(oCheck.FormattedValue) Then
                            AllTicked = False
                        End If
                Next
                ' The ticks are read from the grid but written to the table rows, so the bound
                ' checkbox cells follow the change.
                For Each oDrvClass As BL.HRRDB.tblClassesRow In MyState.MyHRRDB.tblClasses.Rows
                    oDrvClass.Selected = Not AllTicked
                Next
            End If
        Catch ex As Exception
            ' Errors here are shown as the raw exception text instead of through
            ' Misc.ErrorMessage.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After any cell other than the tick column is edited, a class that has results has its
    ''' last-updated date set, and an edit of the sort column has its commit deferred.
    ''' </summary>
    Private Sub dgvClasses_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClasses.CellEndEdit
        Try
            If e.ColumnIndex >= 0 AndAlso e.RowIndex >= 0 AndAlso _
                    String.Compare(dgvClasses.Columns(e.ColumnIndex).Name, Me.colSelected.Name, False) <> 0 Then
                Dim Row As BL.HRRDB.tblClassesRow = DirectCast(DirectCast(Me.bsClasses.Current, DataRowView).Row, BL.HRRDB.tblClassesRow)
                If Row.HasResults(True) Then
                    MyState.MyHRRDB.SetLastUpdatedDate(Row)
                End If
                ' Mono's grid fails when the sorted view moves the edited row while the current
                ' cell is moving on, so the row is committed and the grid redrawn afterwards.
                If String.Compare(dgvClasses.Columns(e.ColumnIndex).DataPropertyName, Me.bsClasses.Sort, True) = 0 Then
                    ' Change notices are switched off so the grid is not told about the row moving
                    ' until CommitSortedClassRow turns them back on.
                    Me.bsClasses.RaiseListChangedEvents = False
                    ' BeginInvoke queues the commit on the message loop, so it runs only after the
                    ' grid has finished ending the edit and moving its current cell.
                    Me.BeginInvoke(New MethodInvoker(AddressOf CommitSortedClassRow))
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - dgvClasses_CellEndEdit", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs later from the message queue, so the form may have closed in the meantime; that is why
    ''' IsDisposed is checked before any binding is touched.
    ''' </summary>
    Private Sub CommitSortedClassRow()
        Try
            If Me.IsDisposed Then Exit Sub
            ' Committing the held row lets the sorted view move it to its new place;
            ' ResetBindings(False) then makes the grid reread the values of the whole list once,
            ' without rebuilding its columns.
            Me.bsClasses.EndEdit()
            Me.bsClasses.RaiseListChangedEvents = True
            Me.bsClasses.ResetBindings(False)
        Catch ex As Exception
            Misc.ErrorMessage("AdminClassesForm - CommitSortedClassRow", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handling this event stops the grid from showing its own error dialog for any data error.
    ''' </summary>
    Private Sub dgvClasses_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvClasses.DataError
        ' Mono's combo cell cannot turn the chosen description back into its key, so the key is
        ' taken from the drop-down itself.
        If e.ColumnIndex = Me.colHcapTypeKey_Classes.Index AndAlso TypeOf Me.dgvClasses.EditingControl Is ComboBox Then
            ' SelectedValue is the handicap type key behind the chosen entry; when it is Nothing
            ' there is no key to recover and the error is only suppressed.
            Dim key As Object = DirectCast(Me.dgvClasses.EditingControl, ComboBox).SelectedValue
            If key IsNot Nothing Then
                ' The failed edit is dropped first, then the key is written straight into the cell
                ' value, which passes it through the binding to the row.
                Me.dgvClasses.CancelEdit()
                Me.dgvClasses.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = key
            End If
        End If
        e.Cancel = True
    End Sub
End Class
