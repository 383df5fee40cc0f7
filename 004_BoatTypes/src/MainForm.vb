Option Strict On
Imports RENDALOR.TALTETO.BL
Imports System.Text
Imports System.ComponentModel
Imports FlexCel.Core
Imports FlexCel.XlsAdapter

Public Class MainForm

#Region "Member vars"
    Private myBoatTypesDictionary As BoatTypeDictionary
    ' The dictionary that holds all the boat types and their handicaps

    Private Const NoData As String = "-"

    Private dropdownOpening As Boolean
    ' A member variable to avoid problems by responding to events when these events are being deliberately fired

    Private formLoaded As Boolean
    ' A member variable to prevent certain things happening before the form is fully loaded

    Private indexFirstHcapColumn As Integer, indexLastHcapColumn As Integer
    ' The indexes of the definitely known first and last hcap columns, whether visible or not

    Private lastRightClickedCell As DataGridViewCell
    ' The cell hosting the last right-clicked cell, primarily so that we know which BoaTypeHandicap is to be edited,
    '  deleted or added to (i.e. its indexes)

    Private ReadOnly localDataCellColour As Color = Color.LightPink
    ' The cell background colour to be used for local data cells

    Private mouseRightButton As Boolean
    ' Set when the Types menu is right-clicked

    Private SaveOnExit As Boolean = True
    ' To save types on exit, or not, i.e. whether to silently ignore changes

    Private ReadOnly standardDataCellColour As Color = Color.LightGray
    ' The cell background colour to be used for data cells with standard handicaps only

    Private strikeoutFont As Font
    ' A Font object used to set and unset deleted rows

#If DEBUG Then
    Private Const isDebug As Boolean = True
#Else
    Private Const isDebug As Boolean = False
#End If

#End Region

#Region "Constructor"
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The designer columns carry DataPropertyName values. With auto-generation off, a data
        ' source could not add columns of its own. The grid is filled by hand in
        ' FillGridFromDictionary.
        dgvBoatTypes.AutoGenerateColumns = False
        ' Mono shows only the grid's own ContextMenuStrip, not the handicap columns' one; cmsMain_Opening
        ' closes it outside the handicap columns, as before.
        dgvBoatTypes.ContextMenuStrip = cmsMain
    End Sub
#End Region

#Region "Events"
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Ensure that saving occurs
        If SaveOnExit Then BoatTypeDictionary.SaveLocalTypesToFile(ReadGridIntoLocalDom(False))
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' GOTCHA. Use Load event of the form NOT Shown event whose documented behaviour is to occur only once
        '  when the form is first shown. On some occasions (certain apps but not others), inadequately explained, the
        '  Shown handles repeats after a messagebox, such as in a CellEndEdit error handler, close leading to repeated
        '  addition of local handicaps and hence duplicates in the dictionary that messes up the saving in the end.

        Try
            ' Hidden at every start, whatever the designer setting.
            msiSaveAllTypes.Visible = False
            msiImportNHC.Visible = False
            ' Every column after colEngine, up to the last one, is treated as a handicap column.
            ' In the designer order colEngine is index 6, so the range is 7 to 16. A non-handicap
            ' column added after colEngine would be cast to BoatTypeHandicap and fail.
            indexFirstHcapColumn = dgvBoatTypes.Columns("colEngine").Index + 1
            indexLastHcapColumn = dgvBoatTypes.Columns.Count - 1
            ' Deleted rows are recognised everywhere by reference identity with this one Font
            ' instance (Is strikeoutFont), not by its style. Code that marks a row deleted must
            ' assign this same object. A new Font with Strikeout set would not count as deleted,
            ' and the row would still be saved.
            strikeoutFont = New Font(dgvBoatTypes.Font, FontStyle.Strikeout)
            ' Allow opportunity to set the listing tags up in Form_Design. Then call this instead.
            TagColumnsWithHandicapType()
            ' Initialise the dictionary
            myBoatTypesDictionary = New BoatTypeDictionary()
            If myBoatTypesDictionary Is Nothing Then _
                Throw New DataException("Could not initialise a new dictionary of standard boat types.")
            ' Display the dictionary contents
            FillGridFromDictionary()
            ' Some info text
            WriteInfo()

        Catch ex As Security.SecurityException
            MessageBox.Show("You do not have permission to access the registry. " & ex.Message, _
                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Cleared before Close so that FormClosing does not write the local types file from a
            ' grid that did not load.
            SaveOnExit = False
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Problem when loading the standard boat type information from file. " & ex.Message, _
                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SaveOnExit = False
            Me.Close()
        Finally
            ' Set in Finally, so that formatting and scheme toggling work even when loading failed
            ' and the form is closing.
            formLoaded = True
        End Try
    End Sub
#End Region

#Region "Context menu events"
#Region "cmsiDeleteHcap_Click"
    Private Sub cmsiDeleteHcap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsiDeleteHcap.Click
        Try
            ' Delete selected cell
            If lastRightClickedCell IsNot Nothing AndAlso _
            lastRightClickedCell.ColumnIndex >= indexFirstHcapColumn AndAlso _
            lastRightClickedCell.ColumnIndex <= indexLastHcapColumn Then
                ' Delete only those handicaps that are defined by the user, i.e. local, whether additions or overrides of standard ones
                Dim BTH As BoatTypeHandicap = CType(lastRightClickedCell.Value, BoatTypeHandicap)
                If BTH.Status = RENDALORBase.TypedHcapStatus.Local OrElse _
                BTH.Status = RENDALORBase.TypedHcapStatus.StandardPlusLocal Then
                    ' The handicap is changed in place and the cell Value is not reassigned, so
                    ' the cell must be invalidated for CellFormatting to recolour it. For an
                    ' overriding handicap, the menu shows this item as "Revert to standard
                    ' handicap".
                    BTH.DeleteLocalHandicap()
                    dgvBoatTypes.InvalidateCell(lastRightClickedCell)
                Else
                    MessageBox.Show("You cannot delete this particular" & _
                        " handicap because it is a standard one. You could alter it though.", Me.ProductName)
                End If
            End If

        Catch ex As Exception
            ErrorMessage("Error in cmsiDeleteHcap_Click", ex)
        End Try
    End Sub

#End Region

#Region "cmsiDeleteType_Click"
    Private Sub cmsiDeleteType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsiDeleteType.Click
        Try
            ' Undo the previous action. Actually both actions can be carried out in both cases but must maintain sanity.
            Dim rs As rowStatus = GetRowStatus(lastRightClickedCell.RowIndex)
            Dim isDeleted As Boolean = (dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(0).Style.Font Is strikeoutFont)

            ' allLocal is only cleared by a Standard_NA cell, so a row without any standard
            ' handicap can be struck out. Striking out only marks the row: it stays in the grid
            ' and is skipped when saving.
            If rs.allLocal Then
                ' All cells in the row are local, otherwise could not use the option to delete the type
                If isDeleted Then
                    For col As Integer = 0 To dgvBoatTypes.Columns.Count - 1
                        dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(col).Style.Font = _
                            dgvBoatTypes.Font
                    Next
                    ' The font is set on every cell in the row, but only column 0 is checked to
                    ' tell whether the row is deleted.
                    dgvBoatTypes.InvalidateRow(lastRightClickedCell.RowIndex)
                Else
                    ' Set the row to be struck through to indicate deleteion
                    For col As Integer = 0 To dgvBoatTypes.Columns.Count - 1
                        dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(col).Style.Font = _
                            strikeoutFont
                    Next
                    dgvBoatTypes.InvalidateRow(lastRightClickedCell.RowIndex)
                End If
            Else
                ' Some cells in the row are local. The alternative option to reduce the handicaps to zero is offered
                ' whether or not the row is struck out only so that we will be doubly or not at all struck out. (Not
                ' sure that there is a way of disabling the menuitem when the delete option is chosen ...)
                If rs.someLocal Then
                    If MessageBox.Show("You can only delete those handicaps that you have added yourself." & vbCrLf & _
                        "This will revert all handicaps to their standard values, or nothing if there is no standard value." _
                        , Me.ProductName, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
                        ' Value and Tag then refer to the same object. Later edits still leave the
                        ' Tag alone, because CellEndEdit clones it before changing anything.
                        For col As Integer = indexFirstHcapColumn To indexLastHcapColumn
                            dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(col).Value = _
                                dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(col).Tag
                        Next
                    End If
                Else
                    ' The row is all standard but the deleted cells and ensuing error message would be different
                    MessageBox.Show("You can only delete boat types that you have added yourself.", _
                        Me.ProductName, MessageBoxButtons.OK)
                End If
            End If

        Catch ex As Exception
            ErrorMessage("Error in cmsiDeleteType_Click", ex)
        End Try
    End Sub

#End Region

#Region "cmsiEditOrNewHandicap_Click"
    Private Sub cmsiEditOrNewHandicap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsiEditHandicap.Click, cmsiNewHandicap.Click
        Try
            ' Got to select the cell before invoking its edit
            dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(lastRightClickedCell.ColumnIndex).Selected = True
            dgvBoatTypes.BeginEdit(True)
        Catch ex As Exception
            ErrorMessage("Error in cmsiEditOrNewHandicap_Click", ex)
        End Try
    End Sub

#End Region

#Region "cmsMain_Opening"
    Private Sub cmsMain_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsMain.Opening
        ' Handled so that the options displayed depend on the cell or row status when right-clicked
        ' The following menu options are available
        ' Cell without handicap:        New Handicap
        ' Standard cell:                Edit Handicap
        ' Local cell:                   Edit Handicap
        '                               Revert to standard handicap (standard changed)
        '                               Delete Handicap (delete added local)

        If lastRightClickedCell Is Nothing OrElse _
        lastRightClickedCell.ColumnIndex < indexFirstHcapColumn OrElse _
        lastRightClickedCell.ColumnIndex > indexLastHcapColumn _
        Then
            ' Keeps the context menu off headers and off the name and configuration columns.
            e.Cancel = True
            Exit Sub
        End If

        Dim BTH As BoatTypeHandicap = CType(lastRightClickedCell.Value, BoatTypeHandicap)
        Dim BT As BoatType = CType(dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Tag, BoatType)
        Dim theHType As String = BTH.HcapType.ToString
        ' NHC and NHC_Reg both read "NHC" in the menu text, matching the single NHC
        ' column.
        If BTH.HcapType = RENDALORBase.HcapTypes.NHC_Reg OrElse BTH.HcapType = RENDALORBase.HcapTypes.NHC Then theHType = "NHC"
        cmsiNewHandicap.Text = _
            String.Format("New {0} handicap for {1}", theHType, BT.NameWithoutConfiguration)

        ' New handicap option
        If BTH.Status = RENDALORBase.TypedHcapStatus.Local OrElse _
        BTH.Status = RENDALORBase.TypedHcapStatus.StandardPlusLocal Then
            cmsiNewHandicap.Visible = False
            cmsiEditHandicap.Visible = True
            cmsiDeleteHcap.Visible = True
            ' Delete handicap text varies depending on status
            If BTH.Status = RENDALORBase.TypedHcapStatus.Local Then
                cmsiDeleteHcap.Text = "Delete this local handicap"
            Else
                cmsiDeleteHcap.Text = "Revert to standard handicap"
            End If
        Else
            ' An empty (None_NA) cell offers only New, and a standard cell offers only Edit.
            cmsiNewHandicap.Visible = BTH.Status = RENDALORBase.TypedHcapStatus.None
            cmsiEditHandicap.Visible = Not BTH.Status = RENDALORBase.TypedHcapStatus.None
            cmsiDeleteHcap.Visible = False
        End If

        ' Delete/revert boat type option and whole standard type option
        Dim rs As rowStatus = GetRowStatus(lastRightClickedCell.RowIndex)
        ' Whole-type delete is offered only for rows without a standard handicap. An overriding
        ' cell leaves allLocal set, as GetRowStatus shows.
        cmsiDeleteType.Visible = rs.allLocal
        ToolStripSeparator2.Visible = rs.allLocal
        If rs.allLocal Then
            If rs.deleted Then
                cmsiDeleteType.Text = "Undelete this type"
            Else
                cmsiDeleteType.Text = "Delete this type"
            End If
        End If

    End Sub

#End Region

#End Region

#Region "miFilter_DropDownOpening"
    Private Sub miFilter_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miFilter.DropDownOpening
        ' Adjust text according to internal state
        If msiShowOnlyLocal.CheckState = CheckState.Checked Then
            msiShowOnlyLocal.Text = "Show all types"
        Else
            msiShowOnlyLocal.Text = "Show only those types that have at least one local handicap"
        End If
        If msiShowOnlyCruisers.Checked Then
            msiShowOnlyCruisers.Text = "Show all"
        Else
            msiShowOnlyCruisers.Text = "Show only cruisers"
        End If
        If msiShowOnlyDinghies.Checked Then
            msiShowOnlyDinghies.Text = "Show all"
        Else
            msiShowOnlyDinghies.Text = "Show only dinghies"
        End If
        If msiShowOnlyKeelboats.Checked Then
            msiShowOnlyKeelboats.Text = "Show all"
        Else
            msiShowOnlyKeelboats.Text = "Show only keelboats"
        End If
        If msiShowOnlyMultihulls.Checked Then
            msiShowOnlyMultihulls.Text = "Show all"
        Else
            msiShowOnlyMultihulls.Text = "Show only multihulls"
        End If
    End Sub
#End Region

#Region "miSchemes_DropDownOpening"
    Private Sub miSchemes_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSchemes.DropDownOpening
        ' While this is True, msiSchemes_CheckStateChanged ignores the CheckState changes made
        ' below, so syncing the check marks does not show or hide columns.
        dropdownOpening = True

        ' Set filter menu item check state to reflect whether columns are visible or not
        For i As Integer = indexFirstHcapColumn To indexLastHcapColumn
            Using thisColumn As DataGridViewColumn = dgvBoatTypes.Columns(i)
                For Each thisItem As ToolStripMenuItem In miSchemes.DropDownItems
                    ' Menu items pair with columns by name, with "col" replaced by "msi": colRYAPY
                    ' matches msiRYAPY. A new scheme column needs a menu item named this way. The
                    ' comparison is case-sensitive.
                    If String.Compare(thisItem.Name, thisColumn.Name.Replace("col", "msi"), False) = 0 Then
                        If thisColumn.Visible Then
                            ' Code protexts against the event being triggered programmatically
                            thisItem.CheckState = CheckState.Checked
                            ' A shown scheme is checked and disabled, so the menu can show hidden
                            ' columns but cannot hide shown ones.
                            thisItem.Enabled = False
                        Else
                            ' Code protexts against the event being triggered programmatically
                            thisItem.CheckState = CheckState.Unchecked
                            thisItem.Enabled = True
                        End If
                    End If
                Next
            End Using
        Next

        dropdownOpening = False

    End Sub

    Private Sub miTypes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles miTypes.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then mouseRightButton = True
    End Sub

#End Region

#Region "msiAbout_Click"
    Private Sub msiAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiAbout.Click
        Try
            Dim sb As New StringBuilder
            sb.AppendLine("RENDALOR Standard Boat Type Editor")
            sb.AppendLine("Version " & Application.ProductVersion)
            MessageBox.Show(sb.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorMessage("Error in msiAbout_Click", ex)
        End Try
    End Sub
#End Region

#Region "msiExit_Click"
    Private Sub msiExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiExitAndSave.Click, msiExitNoSave.Click
        Try
            ' SaveOnExit decides whether FormClosing writes the local types file. Closing by other
            ' means keeps its last value, True by default.
            If sender Is msiExitAndSave Then
                SaveOnExit = True
            ElseIf sender Is msiExitNoSave Then
                SaveOnExit = False
            End If
            Me.Close()
        Catch ex As Exception
            ErrorMessage("Error in msiExit_Click", ex)
        End Try
    End Sub
#End Region

#Region "msiImportLocalTypes_Click"
    Private Sub msiImportLocalTypes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiImportLocalTypes.Click
        Try
            Dim DomLocal As System.Xml.XmlDocument
            If ofdImportTypes.ShowDialog = Windows.Forms.DialogResult.OK Then
                DomLocal = New System.Xml.XmlDocument
                ' With no resolver, external DTDs and entities referenced by the file are not
                ' fetched while loading.
                DomLocal.XmlResolver = Nothing
                DomLocal.Load(ofdImportTypes.FileName)
                ' The grid is cleared and refilled here, so struck-out rows and cell edits made
                ' before the import are not carried over.
                myBoatTypesDictionary.AddLocalTypesToDictionary(DomLocal)
                FillGridFromDictionary()
            End If
        Catch ex As Exception
            ErrorMessage("Error in msiImportLocalTypes_Click", ex)
        End Try
    End Sub

#End Region

#Region "msiImportNHC_Click"
    Private Sub msiImportNHC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiImportNHC.Click
        Dim newNHCBoatTypes As List(Of BoatType), iReturn As Integer
        Try
        If ofdNHC.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Assume we have a RENDALOR NHC data file based on an extract of the NHC website listing, i.e.
            '  with Make/Model/Year merged into a design name attached to type
            ' We can import the Excel file (.xlsx rather than .xls or .xml) using FlexCel editing activesheet
            '  as a regular worksheet, this bit of code looks at the second column for the design name and
            '  will add a new type to the list if it does not exist
            ' It also checks the NHC number and changes it back to the standard if it differs by more than
            '  half of whatever the discrimination parameter - in this case 0.0005 - is set to.

            Dim newNHCFile As XlsFile = New XlsFile(ofdNHC.FileName, False)
            ' FlexCel sheet, row and column numbers are 1-based. Column 2 holds the design name
            ' and column 3 the NHC value.
            newNHCFile.ActiveSheet = 1
            Dim isStartOfData As Boolean = False
            Dim isEndData As Boolean = False
            Dim iRow As Integer = 0
            newNHCBoatTypes = New List(Of BoatType)
            iReturn = 0
            Do
                iRow += 1
                ' NB iRow is 1-based, not zero like everything else!
                Dim value2 As String = String.Empty
                If Not newNHCFile.GetCellValue(iRow, 2) Is Nothing Then value2 = Trim(newNHCFile.GetCellValue(iRow, 2).ToString)
                ' Rows before a column-2 cell reading "Design" (trimmed, any case) are skipped.
                ' After it, the first empty column-2 cell ends the scan.
                If Not isStartOfData AndAlso String.Compare(value2, "Design", True) = 0 Then
                    isStartOfData = True
                ElseIf isStartOfData Then
                    If Not String.IsNullOrEmpty(value2) Then
                        Dim thisNHC As Decimal = CType(newNHCFile.GetCellValue(iRow, 3), Decimal)

                        ' Got a design name and an NHC. Find the handicap in my dictionary,
                        '  and compare it or add it if it doesn't exists!
                        Dim typeExists As Boolean = False
                        For Each row As DataGridViewRow In dgvBoatTypes.Rows
                            ' Matching on the name is case-insensitive, and the first matching row
                            ' wins.
                            If String.Compare(row.Cells("colName").Value.ToString, value2, True) = 0 Then
                                ' Right, we have found the type
                                Dim ncell As DataGridViewTextBoxCell = CType(row.Cells("colNHC"), DataGridViewTextBoxCell)
                                Dim BTH As BoatTypeHandicap = CType(ncell.Tag, BoatTypeHandicap)
                                ' Worked example: a standard of 0.912 and a sheet value of 0.9126
                                ' differ by 0.0006, so the cell becomes an NHC_Progressive
                                ' handicap with local value "0.913", rounded to three places. A
                                ' sheet value of 0.9124 differs by 0.0004 and leaves the cell
                                ' alone. The comparison reads the Tag, so it is always against the
                                ' standard value, never a previous local edit.
                                If Math.Abs(Decimal.Subtract(CDec(BTH.StandardHandicap), thisNHC)) > 0.0005D Then
                                    Dim newBTH As New BoatTypeHandicap(RENDALORBase.HcapTypes.NHC, BTH.StandardHandicap.ToString, _
                                        thisNHC.ToString("0.000"))
                                    ncell.Value = newBTH
                                    ' Counts changed types only. New types are counted by
                                    ' newNHCBoatTypes.
                                    iReturn += 1
                                End If
                                typeExists = True
                                Exit For
                            End If
                        Next
                        ' Unmatched designs are only collected here and added after the scan, so a
                        ' design repeated in the sheet yields one new row per occurrence. New
                        ' types get category "Cruiser"; the rest of their configuration is
                        ' whatever a new BoatConfiguration holds.
                        If Not typeExists Then
                            Dim handicaps As New List(Of BoatTypeHandicap)
                            Dim newNHC As New BoatTypeHandicap(RENDALORBase.HcapTypes.NHC, NoData, thisNHC.ToString("0.000"))
                            handicaps.Add(newNHC)
                            Dim config As New BoatConfiguration
                            config.Category = "Cruiser"
                            Dim newType As New BoatType(value2, config, handicaps)
                            newNHCBoatTypes.Add(newType)
                        End If
                    Else
                        ' End of data reached
                        isEndData = True
                    End If
                End If
            Loop Until isEndData OrElse iRow >= newNHCFile.RowCount

            ' Add in any new types
            For Each BT As BoatType In newNHCBoatTypes
                ' Add a new row to the grid for these new things 
                Dim itemArray(dgvBoatTypes.Columns.Count - 1) As Object
                itemArray(0) = BT.NameWithoutConfiguration
                itemArray(1) = BT.Config.Category
                itemArray(2) = BT.Config.Rig
                itemArray(3) = BT.Config.Spinnaker
                itemArray(4) = BT.Config.Persons.ToString
                itemArray(5) = BT.Config.Keel
                itemArray(6) = BT.Config.Engine

                ' iRow is reused here as the zero-based grid row index returned by Rows.Add.
                iRow = dgvBoatTypes.Rows.Add(itemArray)
                ' Have to add tag btypeID to link to BTH
                dgvBoatTypes.Rows(iRow).Tag = BT
                ' Same rule as FillGridFromDictionary: every handicap cell gets a BoatTypeHandicap
                ' in Value and Tag. The imported NHC goes into colNHC and placeholders go
                ' elsewhere.
                For iCol As Integer = indexFirstHcapColumn To indexLastHcapColumn
                    If String.Compare(dgvBoatTypes.Columns(iCol).Name, "colNHC", False) = 0 Then
                        dgvBoatTypes.Rows(iRow).Cells(iCol).Value = BT.Handicaps(0)
                        dgvBoatTypes.Rows(iRow).Cells(iCol).Tag = BT.Handicaps(0)
                    Else
                        dgvBoatTypes.Rows(iRow).Cells(iCol).Value = _
                            New BoatTypeHandicap(DirectCast(dgvBoatTypes.Columns(iCol).Tag, RENDALORBase.HcapTypes), "-", "-")
                        dgvBoatTypes.Rows(iRow).Cells(iCol).Tag = _
                            New BoatTypeHandicap(DirectCast(dgvBoatTypes.Columns(iCol).Tag, RENDALORBase.HcapTypes), "-", "-")
                    End If
                Next
            Next
            WriteInfo()
            MessageBox.Show(String.Format("NHC handicap was changed for {0} types.{1}{2} new NHC types were added.", _
                iReturn, vbCrLf, newNHCBoatTypes.Count) & String.Format("{1}There are now {0} types in the list." _
                , dgvBoatTypes.Rows.Count, vbCrLf), _
                Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Catch ex As Exception
            ErrorMessage("Error in msiImportNHC_Click", ex)
        End Try
    End Sub

#End Region

#Region "msiNewType_Click"
    Private Sub msiNewType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiNewType.Click
        Dim addTypeForm As AddTypeDialogue
        Try
            ' Ask for the new type in a dialogue. On close, add a new row to the grid for this new type,
            '  with no handicaps, and scroll the grid to it. It is saved on exit with the other local types.

            addTypeForm = New AddTypeDialogue
            If addTypeForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Fudge for now, until Ive got a new engine type dialogue, ust add a handicapless engine boat to the dict.
                Dim row(dgvBoatTypes.Columns.Count - 1) As Object
                row(0) = addTypeForm.NewBoatType.NameWithoutConfiguration
                row(1) = addTypeForm.NewBoatType.Config.Category
                row(2) = addTypeForm.NewBoatType.Config.Rig
                row(3) = addTypeForm.NewBoatType.Config.Spinnaker
                row(4) = addTypeForm.NewBoatType.Config.Persons.ToString
                row(5) = addTypeForm.NewBoatType.Config.Keel
                row(6) = addTypeForm.NewBoatType.Config.Engine
                Dim rowIndex As Integer = dgvBoatTypes.Rows.Add(row)
                dgvBoatTypes.Rows(rowIndex).Tag = addTypeForm.NewBoatType
                For ci As Integer = indexFirstHcapColumn To indexLastHcapColumn
                    dgvBoatTypes.Rows(rowIndex).Cells(ci).Value = _
                        New BoatTypeHandicap(DirectCast(dgvBoatTypes.Columns(ci).Tag, RENDALORBase.HcapTypes), "-", "-")
                    dgvBoatTypes.Rows(rowIndex).Cells(ci).Tag = _
                        New BoatTypeHandicap(DirectCast(dgvBoatTypes.Columns(ci).Tag, RENDALORBase.HcapTypes), "-", "-")
                Next

                ' Surely better to filter newly added rows regardless of local/standard filters. No. If we add with
                '  filter activated then type is still visible thanks to the cmsiDeleteType responses so ordinary
                '  behaviour is the same. However, sensible alternative if we are only adding standard types is
                '  to reset local filter, maybe, but then unnecessary maintenance issues. And there are too many
                '  contexts in which new local-handicapped types can be added.

                dgvBoatTypes.FirstDisplayedCell = dgvBoatTypes.Rows(rowIndex).Cells(0)

                ' Update info

                WriteInfo()
            End If
            addTypeForm.Dispose()
            addTypeForm = Nothing

        Catch ex As Exception
            ErrorMessage("Error in msiNewType_Click", ex)
        End Try
    End Sub

#End Region

#Region "msiSaveAs_Click"
    Private Sub msiSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiSaveAllTypes.Click, _
        msiSaveLocalTypes.Click, msiRemovePYCruisersAndSave.Click
        Dim changedTypesDOM As System.Xml.XmlDocument = Nothing
        Try
            If sender Is msiSaveAllTypes Then
                changedTypesDOM = ReadGridIntoLocalDom(True)
                sfdSaveAs.Title = "File to store all boat types"
                sfdSaveAs.FileName = "BoatTypes.xml"
            ElseIf sender Is msiSaveLocalTypes Then
                changedTypesDOM = ReadGridIntoLocalDom(False)
                sfdSaveAs.Title = "File to store local boat types"
                sfdSaveAs.FileName = "LocalTypes.xml"
            ElseIf sender Is msiRemovePYCruisersAndSave Then
                changedTypesDOM = ReadGridIntoLocalDomRemovingCruiserPY()
                sfdSaveAs.Title = "File to store all boat types"
                sfdSaveAs.FileName = "BoatTypesSansPY.xml"
            End If

            Dim xwSettings As New Xml.XmlWriterSettings
            xwSettings.Encoding = Encoding.UTF8
            xwSettings.Indent = True

            ' The DOM is Nothing only if the sender matched none of the three items, and then no
            ' dialog is shown.
            If changedTypesDOM IsNot Nothing AndAlso _
            sfdSaveAs.ShowDialog = DialogResult.OK Then
                Using thisWriter As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(sfdSaveAs.FileName, xwSettings)
                    changedTypesDOM.WriteContentTo(thisWriter)
                    thisWriter.Flush()
                End Using
            End If

        Catch ex As Exception
            ErrorMessage("Error in msiSaveAs_Click", ex)
        End Try
    End Sub

#End Region

#Region "msiSchemes_CheckStateChanged"
    Private Sub msiSchemes_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    msiSCHRS.CheckStateChanged, _
    msiCYCA.CheckStateChanged, msiECHO.CheckStateChanged, msiSBR.CheckStateChanged, msiIHS.CheckStateChanged, _
    msiVYC.CheckStateChanged, msiIRC.CheckStateChanged, msiTCF.CheckStateChanged, msiNHC.CheckStateChanged, _
    msiRYAPY.CheckStateChanged
        Try
            ' formLoaded keeps this quiet during form setup. dropdownOpening keeps it quiet while
            ' miSchemes_DropDownOpening syncs the check marks.
            If formLoaded And Not dropdownOpening Then
                If sender Is msiRYAPY Then
                    dgvBoatTypes.Columns("colRYAPY").Visible = msiRYAPY.Checked
                ElseIf sender Is msiSCHRS Then
                    dgvBoatTypes.Columns("colSCHRS").Visible = msiSCHRS.Checked
                ElseIf sender Is msiCYCA Then
                    dgvBoatTypes.Columns("colCYCA").Visible = msiCYCA.Checked
                ElseIf sender Is msiECHO Then
                    dgvBoatTypes.Columns("colECHO").Visible = msiECHO.Checked
                ElseIf sender Is msiSBR Then
                    dgvBoatTypes.Columns("colSBR").Visible = msiSBR.Checked
                ElseIf sender Is msiIHS Then
                    dgvBoatTypes.Columns("colIHS").Visible = msiIHS.Checked
                ElseIf sender Is msiVYC Then
                    dgvBoatTypes.Columns("colVYC").Visible = msiVYC.Checked
                ElseIf sender Is msiIRC Then
                    dgvBoatTypes.Columns("colIRC").Visible = msiIRC.Checked
                ElseIf sender Is msiTCF Then
                    dgvBoatTypes.Columns("colTCF").Visible = msiTCF.Checked
                ElseIf sender Is msiNHC Then
                    dgvBoatTypes.Columns("colNHC").Visible = msiNHC.Checked
                End If
            End If
        Catch ex As Exception
            ErrorMessage("Error in msiSchemes_CheckStateChanged", ex)
        End Try
    End Sub

#End Region

#Region "msiShowOnlyLocal_Click"
    Private Sub msiShowOnlyLocal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiShowOnlyLocal.Click
        ' Checked state used to enable this option
        Try
            ' msiShowOnlyLocal has CheckOnClick, so CheckState is already toggled when Click runs.
            ' Unchecking makes every row visible, which also undoes any category filter.
            If msiShowOnlyLocal.CheckState = CheckState.Checked Then
                ' Hide all rows that have no local elements
                For i As Integer = dgvBoatTypes.Rows.Count - 1 To 0 Step -1
                    With GetRowStatus(i)
                        dgvBoatTypes.Rows(i).Visible = .someLocal
                    End With
                Next
            Else
                ' Set all to visible
                For i As Integer = dgvBoatTypes.Rows.Count - 1 To 0 Step -1
                    dgvBoatTypes.Rows(i).Visible = True
                Next
            End If
        Catch ex As Exception
            ErrorMessage("Error in msiShowOnlyLocal_Click", ex)
        End Try
    End Sub

#End Region

#Region "Private methods"
#Region "FillGridFromDictionary()"
    Private Sub FillGridFromDictionary()
        ' Most of the grid is initialised with empty cells. Fill it from the dictionary
        ' Clear the whole grid first. Make sure we are here for when a new type is added to an existing file, or after import
        For i As Integer = dgvBoatTypes.Rows.Count - 1 To 0 Step -1
            dgvBoatTypes.Rows.RemoveAt(i)
        Next
        For Each thisType As BoatType In myBoatTypesDictionary.GetTypesInOrder
            ' Find or add a new row in dgvBoatTypes
            Dim i As Integer = dgvBoatTypes.Rows.Add
            dgvBoatTypes.Rows(i).Tag = thisType

            Using thisRow As DataGridViewRow = dgvBoatTypes.Rows(i)
                thisRow.Cells(0).Value = thisType.NameWithoutConfiguration
                thisRow.Cells(1).Value = thisType.Config.Category
                thisRow.Cells(2).Value = thisType.Config.Rig
                thisRow.Cells(3).Value = thisType.Config.Spinnaker
                thisRow.Cells(4).Value = thisType.Config.Persons.ToString
                thisRow.Cells(5).Value = thisType.Config.Keel
                thisRow.Cells(6).Value = thisType.Config.Engine
                ' Every handicap cell first gets a placeholder BoatTypeHandicap in both Value and
                ' Tag. GetRowStatus, CellFormatting, cmsMain_Opening and the save methods cast
                ' each handicap cell Value and read Status without a null check. Any code that
                ' adds a row must fill every cell in this range the same way, as msiNewType_Click
                ' and the NHC import do.
                For iCell As Integer = indexFirstHcapColumn To indexLastHcapColumn
                    thisRow.Cells(iCell).Value = _
                        New BoatTypeHandicap(DirectCast(dgvBoatTypes.Columns(iCell).Tag, RENDALORBase.HcapTypes), "-", "-")
                    thisRow.Cells(iCell).Tag = _
                        New BoatTypeHandicap(DirectCast(dgvBoatTypes.Columns(iCell).Tag, RENDALORBase.HcapTypes), "-", "-")
                Next
                For Each handicap As BoatTypeHandicap In thisType.Handicaps

                    Dim col As DataGridViewColumn = Nothing
                    For iCell As Integer = indexFirstHcapColumn To indexLastHcapColumn
                        Dim thisColumn As DataGridViewColumn = dgvBoatTypes.Columns(iCell)
                        If thisColumn.Tag IsNot Nothing AndAlso _
                        DirectCast(thisColumn.Tag, RENDALORBase.HcapTypes) = handicap.HcapType Then
                            col = thisColumn
                            Exit For
                        End If
                    Next
                    ' A handicap whose type has no column, such as DH or PHRF, is not placed in
                    ' the grid. The save methods rebuild each type's list from cells only, so such
                    ' handicaps are not written out.
                    If col IsNot Nothing Then
                        If Not col.Visible Then col.Visible = True
                        thisRow.Cells(col.Index).Value = handicap.Clone
                        ' Value gets a clone, which is the one edited and saved. Tag keeps the
                        ' dictionary's handicap as the standard value. CellEndEdit builds each
                        ' edit from the Tag, and reverting a type copies the Tag back into the
                        ' Value.
                        thisRow.Cells(col.Index).Tag = handicap
                    End If
                Next
            End Using

        Next
    End Sub

#End Region

#Region "GetLocalSchemeElement()"
    ''' <summary>
    ''' HcapStatus is always "Local" and DateValid is the day of saving. Every save therefore
    ''' restamps every handicap it writes, standard ones included when all types are saved. A value
    ''' equal to NoData ("-") gives an empty Value element.
    ''' </summary>
    Private Shared Function GetLocalSchemeElement(ByVal thisValue As String, ByVal SchemeName As String, _
    ByVal thisDOM As System.Xml.XmlDocument) As System.Xml.XmlNode
        ' Used to add scheme elements to a boat type node in an XmlDocument
        ' Complete info of a lcoal handicap value for defined times = forever
        ' e.g. <Scheme Name="RYAPY"><HcapStatus>Local</HcapStatus><DateValid>2007-07-12</DateValid><Value>1.1</Value></Scheme>

        ' Set Scheme Name attribute
        Dim thisNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Scheme", String.Empty)
        Dim thisAttribute As Xml.XmlAttribute = thisDOM.CreateAttribute("Name")
        thisAttribute.Value = SchemeName
        thisNode.Attributes.Append(thisAttribute)

        ' Set HcapStatus
        Dim dateNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "HcapStatus", String.Empty)
        dateNode.InnerText = "Local"
        thisNode.AppendChild(dateNode)

        ' Set the valid date to now
        Dim dateNode2 As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "DateValid", String.Empty)
        dateNode2.InnerText = Now.ToString("yyyy-MM-dd")
        thisNode.AppendChild(dateNode2)

        ' Create a new XmlNode, left empty when there is no data
        Dim localHandicapNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Value", String.Empty)
        If String.Compare(thisValue, NoData, False) <> 0 Then
            localHandicapNode.InnerText = thisValue
        End If
        thisNode.AppendChild(localHandicapNode)
        Return thisNode
    End Function

#End Region

#Region "GetXmlNodeFromStandardBoatType()"
    ''' <summary>
    ''' Writes the name and config fields, then one Scheme element per handicap. Handicap types not
    ''' listed in the Select are dropped without notice. VYC is written under the name "ASY",
    ''' matching the column header. NHC and NHC_Reg are both written as "NHC", so the file
    ''' cannot tell them apart.
    ''' </summary>
    Private Shared Function GetXmlNodeFromStandardBoatType(ByVal thisType As BoatType, ByVal thisDOM As System.Xml.XmlDocument) As System.Xml.XmlNode
        ' Write it out in XML
        ' Create a node for the boattype and add it to XmlDocument
        Dim thisNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "BoatType", String.Empty)
        ' Create a new XmlNode
        Dim baseNameNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Name", String.Empty)
        baseNameNode.InnerText = thisType.NameWithoutConfiguration
        thisNode.AppendChild(baseNameNode)
        Dim categoryNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Category", String.Empty)
        categoryNode.InnerText = thisType.Config.Category
        thisNode.AppendChild(categoryNode)
        Dim rigNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Rig", String.Empty)
        rigNode.InnerText = thisType.Config.Rig
        thisNode.AppendChild(rigNode)
        Dim spinnakerNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Spinnaker", String.Empty)
        spinnakerNode.InnerText = thisType.Config.Spinnaker
        thisNode.AppendChild(spinnakerNode)
        Dim personsNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Persons", String.Empty)
        personsNode.InnerText = thisType.Config.Persons.ToString
        thisNode.AppendChild(personsNode)
        Dim keelNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Keel", String.Empty)
        keelNode.InnerText = thisType.Config.Keel
        thisNode.AppendChild(keelNode)
        Dim engineNode As System.Xml.XmlNode = thisDOM.CreateNode(Xml.XmlNodeType.Element, "Engine", String.Empty)
        engineNode.InnerText = thisType.Config.Engine
        thisNode.AppendChild(engineNode)
        For Each thisHandicap As BoatTypeHandicap In thisType.Handicaps
            Select Case thisHandicap.HcapType
                Case RENDALORBase.HcapTypes.CYCA
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "CYCA", thisDOM))
                Case RENDALORBase.HcapTypes.RYA_PY
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "RYAPY", thisDOM))
                Case RENDALORBase.HcapTypes.IRC
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "IRC", thisDOM))
                Case RENDALORBase.HcapTypes.SmallCat
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "SCHRS", thisDOM))
                Case RENDALORBase.HcapTypes.ECHO
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "ECHO", thisDOM))
                Case RENDALORBase.HcapTypes.SBR
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "SBR", thisDOM))
                Case RENDALORBase.HcapTypes.TCF
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "TCF", thisDOM))
                Case RENDALORBase.HcapTypes.IHS
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "IHS", thisDOM))
                Case RENDALORBase.HcapTypes.ASY
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "ASY", thisDOM))
                Case RENDALORBase.HcapTypes.NHC
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "NHC", thisDOM))
                Case RENDALORBase.HcapTypes.Level
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "Level", thisDOM))
                Case RENDALORBase.HcapTypes.NHC_Reg
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "NHC", thisDOM))
                Case RENDALORBase.HcapTypes.DH
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "DH", thisDOM))
                Case RENDALORBase.HcapTypes.PHRF
                    thisNode.AppendChild(GetLocalSchemeElement(RENDALORBase.DisplayHcapString(thisHandicap.LocalHandicap, thisHandicap.HcapType), "PHRF", thisDOM))
            End Select
        Next
        Return thisNode
    End Function

#End Region

#Region "ReadGridIntoLocalDom(bSaveAll As Boolean)"
    ''' <summary>
    ''' Struck-out rows are always left out. With includeStandardHandicaps False, only rows with
    ''' some local handicap are written, and only their local cells. With True, every row is written
    ''' with its local and standard cells. None_NA cells are never written. Values come from cell
    ''' Values, so edits made since the last save are included.
    ''' </summary>
    Private Function ReadGridIntoLocalDom(ByVal includeStandardHandicaps As Boolean) As System.Xml.XmlDocument
        ' Generates an XmlDocument from the current data in dgvBoatTypes that can be saved directly or used in the RENDALOR
        ' Write everything at once for ease, reading from the current grid as it includes the changes that are pertinent
        Dim thisDOM As System.Xml.XmlDocument = SharedMethods.GetEmptyBoatTypeDom
        Dim typeSet As Xml.XmlNode = thisDOM.DocumentElement

        ' Only save types that are not deleted and have local handicaps, unless standard handicaps are wanted too
        For Each Row As DataGridViewRow In dgvBoatTypes.Rows
            If Row.Cells(0).Style.Font IsNot strikeoutFont Then
                Dim rs As rowStatus = GetRowStatus(Row.Index)
                If includeStandardHandicaps OrElse _
                rs.someLocal Then
                    Dim thisBoatType As BoatType = CType(Row.Tag, BoatType)
                    Dim handicaps As List(Of BoatTypeHandicap) = New List(Of BoatTypeHandicap)
                    For col As Integer = indexFirstHcapColumn To indexLastHcapColumn
                        Dim thisHandicap As BoatTypeHandicap = CType(Row.Cells(col).Value, BoatTypeHandicap)
                        If thisHandicap.Status = RENDALORBase.TypedHcapStatus.Local OrElse _
                        thisHandicap.Status = RENDALORBase.TypedHcapStatus.StandardPlusLocal OrElse _
                        (includeStandardHandicaps AndAlso thisHandicap.Status = RENDALORBase.TypedHcapStatus.Standard) _
                        Then handicaps.Add(thisHandicap)
                    Next
                    typeSet.AppendChild(GetXmlNodeFromStandardBoatType( _
                        New BoatType(thisBoatType.NameWithoutConfiguration, thisBoatType.Config, handicaps), thisDOM))
                End If
            End If
        Next
        Return thisDOM
    End Function

    ''' <summary>
    ''' Same as ReadGridIntoLocalDom(True), except that RYA_PY handicaps are dropped from types
    ''' whose Category string is "Cruiser" in any case. Cruiser types are still written with their
    ''' other handicaps.
    ''' </summary>
    Private Function ReadGridIntoLocalDomRemovingCruiserPY() As System.Xml.XmlDocument
        ' Generates an XmlDocument from the current data in dgvBoatTypes that includes all standard and local
        '  handicaps of each type, but removes RYA_PY for "Cruisers".

        ' Write everything at once for ease, reading from the current grid as it includes the changes that are pertinent
        Dim thisDOM As System.Xml.XmlDocument = SharedMethods.GetEmptyBoatTypeDom
        Dim typeSet As Xml.XmlNode = thisDOM.DocumentElement

        ' Skip types that are struck out as deleted
        For Each Row As DataGridViewRow In dgvBoatTypes.Rows
            If Row.Cells(0).Style.Font IsNot strikeoutFont Then
                Dim thisBoatType As BoatType = CType(Row.Tag, BoatType)
                Dim handicaps As List(Of BoatTypeHandicap) = New List(Of BoatTypeHandicap)
                For col As Integer = indexFirstHcapColumn To indexLastHcapColumn
                    Dim thisHandicap As BoatTypeHandicap = CType(Row.Cells(col).Value, BoatTypeHandicap)
                    If thisHandicap.Status = RENDALORBase.TypedHcapStatus.Local OrElse _
                        thisHandicap.Status = RENDALORBase.TypedHcapStatus.StandardPlusLocal OrElse _
                        thisHandicap.Status = RENDALORBase.TypedHcapStatus.Standard Then
                        ' For example, a cruiser with RYA_PY and NHC is written with NHC only,
                        ' while a dinghy keeps its RYA_PY.
                        If String.Compare(thisBoatType.Config.Category, "Cruiser", True) <> 0 OrElse _
                        thisHandicap.HcapType <> RENDALORBase.HcapTypes.RYA_PY Then
                            handicaps.Add(thisHandicap)
                        End If
                    End If
                Next
                typeSet.AppendChild(GetXmlNodeFromStandardBoatType( _
                    New BoatType(thisBoatType.NameWithoutConfiguration, thisBoatType.Config, handicaps), thisDOM))
            End If
        Next
        Return thisDOM
    End Function

#End Region

#Region "GetRowStatus := enum rowStatus(allStandard, allLocal, someLocal, none)"
    ''' <summary>
    ''' Flags, starting allLocal, allStandard and nodata True and the some- flags False.
    ''' Local_NA_added clears allStandard. Standard_NA clears allLocal. Local_NA_overriding sets
    ''' someLocal and someStandard but clears neither all- flag. None_NA and any other status change
    ''' nothing, so a row with no handicaps reads allLocal, allStandard and nodata all True.
    ''' </summary>
    Private Function GetRowStatus(ByVal iRow As Integer) As rowStatus
        Dim result As New rowStatus()
        result.allLocal = True          ' All columns are set
        result.allStandard = True       ' All columns are standard or empty
        result.someLocal = False
        result.someStandard = False
        result.nodata = True            ' All columns are empty
        result.deleted = dgvBoatTypes.Rows(iRow).Cells(0).Style.Font Is strikeoutFont
        For c As Integer = indexFirstHcapColumn To indexLastHcapColumn
            Select Case CType(dgvBoatTypes.Rows(iRow).Cells(c).Value, BoatTypeHandicap).Status
                Case RENDALORBase.TypedHcapStatus.None
                    ' Not relevant
                Case RENDALORBase.TypedHcapStatus.Local
                    result.allStandard = False : result.someLocal = True : result.nodata = False
                Case RENDALORBase.TypedHcapStatus.Standard
                    result.allLocal = False : result.someStandard = True : result.nodata = False
                Case RENDALORBase.TypedHcapStatus.StandardPlusLocal
                    result.someLocal = True : result.someStandard = True : result.nodata = False
                Case Else
            End Select
        Next
        Return result
    End Function

    ''' <summary>
    ''' Built fresh by GetRowStatus on each call. Read the all- flags together with nodata, since
    ''' all three start True.
    ''' </summary>
    Private Structure rowStatus
        Public allLocal As Boolean
        Public allStandard As Boolean
        Public nodata As Boolean
        Public someLocal As Boolean
        Public someStandard As Boolean
        Public deleted As Boolean
    End Structure
#End Region

#Region "TagColumnsWithHandicapType()"
    Private Sub TagColumnsWithHandicapType()
        ' Should be expanded to include minimum display permissions for the scheme to be shown
        ' Start with the tag set to nothing.

        For i As Integer = indexFirstHcapColumn To indexLastHcapColumn
            Using thisColumn As DataGridViewColumn = dgvBoatTypes.Columns(i)
                thisColumn.Visible = False

                ' Set column back-colour
                thisColumn.DefaultCellStyle.BackColor = standardDataCellColour

                Select Case dgvBoatTypes.Columns(i).Name
                    Case "colRYAPY"
                        thisColumn.Tag = RENDALORBase.HcapTypes.RYA_PY
                    Case "colSCHRS"
                        thisColumn.Tag = RENDALORBase.HcapTypes.SmallCat
                    Case "colCYCA"
                        thisColumn.Tag = RENDALORBase.HcapTypes.CYCA
                    Case "colECHO"
                        thisColumn.Tag = RENDALORBase.HcapTypes.ECHO
                    Case "colSBR"
                        thisColumn.Tag = RENDALORBase.HcapTypes.SBR
                    Case "colIHS"
                        thisColumn.Tag = RENDALORBase.HcapTypes.IHS
                    Case "colVYC"
                        thisColumn.Tag = RENDALORBase.HcapTypes.ASY
                    Case "colIRC"
                        thisColumn.Tag = RENDALORBase.HcapTypes.IRC
                    Case "colTCF"
                        thisColumn.Tag = RENDALORBase.HcapTypes.TCF
                    Case "colNHC"
                        thisColumn.Tag = RENDALORBase.HcapTypes.NHC
                    Case Else
                        thisColumn.Tag = RENDALORBase.HcapTypes.Level
                End Select
            End Using
        Next
    End Sub

#End Region

#Region "WriteInfo()"
    Private Sub WriteInfo()
        Dim count As Integer = 0
        For Each Row As DataGridViewRow In dgvBoatTypes.Rows
            If Row.Visible Then count += 1
        Next
        ' Counts visible rows only, so the figure follows the current filters.
        labInfo.Text = String.Format("There are {0} types", count)
        If msiShowOnlyCruisers.Checked Then
            labInfo.Text &= " of cruisers"
        ElseIf msiShowOnlyDinghies.Checked Then
            labInfo.Text &= " of dinghies"
        ElseIf msiShowOnlyKeelboats.Checked Then
            labInfo.Text &= " of keelboats"
        ElseIf msiShowOnlyMultihulls.Checked Then
            labInfo.Text &= " of multihulls"
        End If
        labInfo.Text &= "."
    End Sub

#End Region

#Region "ErrorMessage(Msg As String, ex As Exception)"
    ''' <summary>
    ''' Shared by every handler's Catch. Shows the exception type and message under the given
    ''' context text.
    ''' </summary>
    Public Shared Sub ErrorMessage(ByVal msg As String, ByVal ex As Exception)
        MessageBox.Show(msg & vbCrLf & ex.GetType.ToString & vbCrLf & ex.Message, Application.ProductName, _
            MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

#End Region

#End Region

#Region "Internal function"
    ''' <summary>
    ''' Distinct base names from colName, for autocomplete. Duplicates are dropped by an exact match
    ''' in Contains.
    ''' </summary>
    Friend ReadOnly Property ExistingTypes() As AutoCompleteStringCollection
        ' Returns AutoCompleteStringCollection of all base names of types in the list.
        Get
            Dim strings As New AutoCompleteStringCollection()
            For Each Row As DataGridViewRow In dgvBoatTypes.Rows
                Dim Value As String = DirectCast(Row.Cells("colName").Value, String)
                If Not strings.Contains(Value) Then strings.Add(Value)
            Next
            Return strings
        End Get
    End Property
#End Region

#Region "Alternative Context Menu Handler to the one in the designer"
    ''' <summary>
    ''' Toggles strikeout whatever the row's handicaps are, unlike cmsiDeleteType_Click, which
    ''' requires a row without any standard handicap.
    ''' </summary>
    Private Sub cmsiDeleteTypeOverride_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmsiDeleteTypeOverride.Click
        Try
            ' Undo the previous action. Actually both actions can be carried out in both cases but must maintain sanity.
            If dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(0).Style.Font Is strikeoutFont Then
                For col As Integer = 0 To dgvBoatTypes.Columns.Count - 1
                    dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(col).Style.Font = _
                        dgvBoatTypes.Font
                Next
                dgvBoatTypes.InvalidateRow(lastRightClickedCell.RowIndex)
            Else
                ' Set the row to be struck through to indicate deleteion
                For col As Integer = 0 To dgvBoatTypes.Columns.Count - 1
                    dgvBoatTypes.Rows(lastRightClickedCell.RowIndex).Cells(col).Style.Font = _
                        strikeoutFont
                Next
                dgvBoatTypes.InvalidateRow(lastRightClickedCell.RowIndex)
            End If
        Catch ex As Exception
            ErrorMessage("Error in cmsiDeleteType_Click", ex)
        End Try
    End Sub
#End Region

#Region "mbiShowOnly..._Click"
    Private Sub msiShowOnly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        msiShowOnlyCruisers.Click, msiShowOnlyDinghies.Click, msiShowOnlyKeelboats.Click, msiShowOnlyMultihulls.Click
        ' Checked state used to enable this option
        ' This became convulated after I got the architecture wrong, and RENDALORBase.TypedHcapCategories now
        '  has a 1-to-1 relationship with those in the ListBoat.Type_Between with the addition of an
        '  "All" type that may well be the best default. The down-side is that there is no
        '  1-to-1 between checked menu items filtering the grid data and the code to match...

        ' Reset others
        If sender Is msiShowOnlyCruisers Then
            ' The category items lack CheckOnClick, so the clicked item is toggled here and the
            ' others cleared. At most one category filter is on at a time, and clicking the
            ' checked one turns it off.
            msiShowOnlyCruisers.Checked = Not msiShowOnlyCruisers.Checked
            msiShowOnlyDinghies.Checked = False
            msiShowOnlyKeelboats.Checked = False
            msiShowOnlyMultihulls.Checked = False
        ElseIf sender Is msiShowOnlyDinghies Then
            msiShowOnlyCruisers.Checked = False
            msiShowOnlyDinghies.Checked = Not msiShowOnlyDinghies.Checked
            msiShowOnlyKeelboats.Checked = False
            msiShowOnlyMultihulls.Checked = False
        ElseIf sender Is msiShowOnlyKeelboats Then
            msiShowOnlyCruisers.Checked = False
            msiShowOnlyDinghies.Checked = False
            msiShowOnlyKeelboats.Checked = Not msiShowOnlyKeelboats.Checked
            msiShowOnlyMultihulls.Checked = False
        ElseIf sender Is msiShowOnlyMultihulls Then
            msiShowOnlyCruisers.Checked = False
            msiShowOnlyDinghies.Checked = False
            msiShowOnlyKeelboats.Checked = False
            msiShowOnlyMultihulls.Checked = Not msiShowOnlyMultihulls.Checked
        End If

        ' Set all rows
        For Each Row As DataGridViewRow In dgvBoatTypes.Rows
            ' Filtering uses Category_Typed, whereas ReadGridIntoLocalDomRemovingCruiserPY matches
            ' the Category string against "Cruiser".
            Dim thisBoatType As BoatType = CType(dgvBoatTypes.Rows(Row.Index).Tag, BoatType)
            If sender Is msiShowOnlyCruisers Then
                ' Visibility is recomputed for every row from the clicked filter alone, which
                ' replaces the effect of msiShowOnlyLocal.
                Row.Visible = _
                    Not msiShowOnlyCruisers.Checked OrElse thisBoatType.Config.Category_Typed = RENDALORBase.BoatTypeCategory.Cruiser
            ElseIf sender Is msiShowOnlyDinghies Then
                Row.Visible = _
                    Not msiShowOnlyDinghies.Checked OrElse thisBoatType.Config.Category_Typed = RENDALORBase.BoatTypeCategory.Dinghy
            ElseIf sender Is msiShowOnlyKeelboats Then
                Row.Visible = _
                    Not msiShowOnlyKeelboats.Checked OrElse thisBoatType.Config.Category_Typed = RENDALORBase.BoatTypeCategory.Keelboat
            ElseIf sender Is msiShowOnlyMultihulls Then
                Row.Visible = _
                    Not msiShowOnlyMultihulls.Checked OrElse thisBoatType.Config.Category_Typed = RENDALORBase.BoatTypeCategory.Multihull
            End If
        Next
        WriteInfo()


    End Sub
#End Region

#Region "dgv... GridView event handlers"
#Region "dgvBoatTypes_CellEndEdit"
    Private Sub dgvBoatTypes_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBoatTypes.CellEndEdit
        Try
            If e.ColumnIndex >= indexFirstHcapColumn AndAlso _
            e.ColumnIndex <= indexLastHcapColumn Then
                ' A cell that requires validation in xxx.LocalHandicapString
                ' But we cannot destroy the handicap type it is tagged by to make a clone!
                ' To create a handicap, we need the hcaptype and the new value.
                ' The dgvCell.Tag holds the standard value of the type which we want to replace.
                ' It is of course possible for the new handicap value to be the same as the old one!
                ' What do we do then? Do we Save it as a new local?
                ' To keep things simple, we add it as a new local, and let ReadGridIntoLocalDom only write out REALLY new
                '  handicaps for each type
                Dim cell As DataGridViewTextBoxCell = CType(dgvBoatTypes.Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewTextBoxCell)
                ' The Tag is left untouched and the edit goes onto a clone, so the standard value
                ' stays available for revert. Any edit, even one that retypes the standard value,
                ' becomes a local handicap. After a change, the cell Value arrives as the typed text; this line
                ' replaces it with the handicap object the rest of the form casts to.
                If TypeOf cell.Value Is BoatTypeHandicap Then Exit Sub
                Dim newBTH As BoatTypeHandicap = CType(cell.Tag, BoatTypeHandicap).Clone
                newBTH.LocalHandicapString = CType(cell.Value, String)
                cell.Value = newBTH

                ' I don't think that we have to update the DOM as this is done on exit by a call to ReadGridIntoLocalDom
                '  again because EVERYTHING would have to be written again into a DOM.

            End If
        Catch ex As Exception
            ErrorMessage("Error when editing a grid cell", ex)
        End Try
    End Sub
#End Region

#Region "dgvBoatTypes_CellFormatting"
    Private Sub dgvBoatTypes_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvBoatTypes.CellFormatting
        ' Colour = local on standard handicap part cells, i.e. not name, category, rig, spinnaker, persons, keel, engine
        If formLoaded AndAlso e.RowIndex >= 0 AndAlso _
        e.ColumnIndex >= indexFirstHcapColumn AndAlso _
            e.ColumnIndex <= indexLastHcapColumn Then
            ' Colour depends only on Status: local added or overriding is pink, and everything
            ' else is grey. Code that changes a handicap in place must invalidate its cell to get
            ' the new colour.
            Using thisCell As DataGridViewCell = dgvBoatTypes.Rows(e.RowIndex).Cells(e.ColumnIndex)
                Select Case CType(thisCell.Value, BoatTypeHandicap).Status
                    Case RENDALORBase.TypedHcapStatus.Local, RENDALORBase.TypedHcapStatus.StandardPlusLocal
                        ' A local handicap
                        thisCell.Style.BackColor = localDataCellColour
                    Case Else
                        ' Standard or nodata
                        thisCell.Style.BackColor = standardDataCellColour
                End Select
            End Using
        End If
    End Sub
#End Region

#Region "dgvBoatTypes_CellMouseDown"
    Private Sub dgvBoatTypes_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBoatTypes.CellMouseDown
        ' Allow new context (right-click) menu to be contextual on the cell clicked on, 
        '  or the handicaptype (whether on standard cell or extra local cell) or the cell content (value)
        If sender Is dgvBoatTypes AndAlso _
        e.Button = Windows.Forms.MouseButtons.Right AndAlso _
        e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            ' Cleared on every other mouse-down, including left clicks and header clicks (index
            ' -1). cmsMain_Opening closes the menu when this is Nothing or outside the handicap
            ' columns, so the menu item handlers can use it without a null check.
            lastRightClickedCell = dgvBoatTypes.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Else
            lastRightClickedCell = Nothing
        End If
    End Sub
#End Region

#Region "dgvBoatTypes_SortCompare()"
    Private Sub dgvBoatTypes_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles dgvBoatTypes.SortCompare
        Dim thisType1 As BoatType = Nothing, thisType2 As BoatType = Nothing
        If e.RowIndex1 >= 0 Then
            thisType1 = CType(dgvBoatTypes.Rows(e.RowIndex1).Tag, BoatType)
        End If
        If e.RowIndex2 >= 0 Then
            thisType2 = CType(dgvBoatTypes.Rows(e.RowIndex2).Tag, BoatType)
        End If
        If thisType1 Is Nothing AndAlso thisType2 Is Nothing Then
            ' Are two headers, whatever.
            e.SortResult = 0
        ElseIf thisType1 Is Nothing Then
            ' Works for all handicap options as blank is treated as most favourable
            e.SortResult = -1   ' Type1 is less, i.e. "more favourable"
        ElseIf thisType2 Is Nothing Then
            e.SortResult = 1    ' Type2 is less, i.e. "more favourable"
        Else
            Dim dependsOn As Integer = e.Column.Index
            Select Case dependsOn
                Case 0
                    ' Column 0 sorts by NameWithConfiguration even though the cell shows
                    ' NameWithoutConfiguration. Ties on every config column fall back to
                    ' NameWithConfiguration.
                    If thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    Else
                        e.SortResult = 0    ' Names are the same, so go to next one down
                    End If

                Case 1
                    If thisType1.Config.Category < thisType2.Config.Category Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.Config.Category > thisType2.Config.Category Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    ElseIf thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    Else
                        ' identical, so go to next down
                        e.SortResult = 0
                    End If
                Case 2
                    If thisType1.Config.Rig < thisType2.Config.Rig Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.Config.Rig > thisType2.Config.Rig Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    ElseIf thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    Else
                        ' identical, so go to next down
                        e.SortResult = 0
                    End If
                Case 3
                    If thisType1.Config.Spinnaker < thisType2.Config.Spinnaker Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.Config.Spinnaker > thisType2.Config.Spinnaker Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    ElseIf thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    Else
                        ' identical, so go to next down
                        e.SortResult = 0
                    End If
                Case 4
                    If thisType1.Config.Persons < thisType2.Config.Persons Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.Config.Persons > thisType2.Config.Persons Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    ElseIf thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    Else
                        ' identical, so go to next down
                        e.SortResult = 0
                    End If
                Case 5
                    If thisType1.Config.Keel < thisType2.Config.Keel Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.Config.Keel > thisType2.Config.Keel Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    ElseIf thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    Else
                        ' identical, so go to next down
                        e.SortResult = 0
                    End If
                Case 6
                    If thisType1.Config.Engine < thisType2.Config.Engine Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.Config.Engine > thisType2.Config.Engine Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    ElseIf thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1   ' Is less, i.e. "more favourable"
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1    ' Is more, i.e. "less favourable"
                    Else
                        ' identical, so go to next down
                        e.SortResult = 0
                    End If
                Case indexFirstHcapColumn To indexLastHcapColumn
                    ' Sort hierarchy is as follows:
                    '  Type1 more favourable, set result = -1
                    '  Type2 more favourable, set result = 1
                    '  Both have identical handicap or both lack the handicap
                    '   alpahbetically less, set result = -1
                    '   alpahbetically more, set result = 1
                    '   alpahbetically identical, result = 0

                    ' We need to test whether only type 1 has the value or the value is more favourable
                    Dim htype As RENDALORBase.HcapTypes = DirectCast(dgvBoatTypes.Columns(dependsOn).Tag, RENDALORBase.HcapTypes)
                    ' A type without this scheme counts as -1, so it sorts before every type with
                    ' a non-negative handicap. If a type has two handicaps of this scheme, the
                    ' last one in its list is used. Values come from the row Tag's BoatType, not
                    ' from the cells, so cell edits do not change the order.
                    Dim handicap1 As Double = -1
                    Dim handicap2 As Double = -1
                    For Each handicap As BoatTypeHandicap In thisType1.Handicaps
                        If handicap.HcapType = htype Then
                            handicap1 = handicap.LocalHandicap
                        End If
                    Next
                    For Each handicap As BoatTypeHandicap In thisType2.Handicaps
                        If handicap.HcapType = htype Then
                            handicap2 = handicap.LocalHandicap
                        End If
                    Next
                    If handicap1 < handicap2 Then
                        e.SortResult = -1
                    ElseIf handicap1 > handicap2 Then
                        e.SortResult = 1
                    ElseIf thisType1.NameWithConfiguration < thisType2.NameWithConfiguration Then
                        e.SortResult = -1
                    ElseIf thisType1.NameWithConfiguration > thisType2.NameWithConfiguration Then
                        e.SortResult = 1
                    Else
                        ' identical, so go to next down
                        e.SortResult = 0
                    End If
            End Select

        End If
        ' Stop columns from being sorted in place (too difficult)
        e.Handled = True
    End Sub
#End Region
#End Region

End Class
