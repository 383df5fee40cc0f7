' Lets the user view and edit the dated handicaps of one boat in one class. The grid is bound to
' the shared handicap table through bsHcaps, which is filtered to that boat and class and sorted
' by start time. Grid events drive each edit: clicks delete a row, add a handicap or pick a start
' time, and typed handicaps are parsed from text. Formatting colours each handicap against an
' optional standard boat type, and a context menu can copy the standard value in. Edits, the
' Confirm menu item and OK clear provisional flags, and closing the form unbinds the grid.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports System.Data

Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports System.ComponentModel

Public Class EditHcapDialogue
    Inherits BaseDialogue

    ''' <summary>
    ''' Exposed through HelpKeyword and attached to the form at Load.
    ''' </summary>
    Private Const m_HelpKeyword As String = "Edit Handicap"
    ''' <summary>
    ''' Background for a handicap that differs from the standard. cmsiSetToStandard_Click reads this
    ''' colour back from the cell style to decide whether to act, so both uses must keep the same
    ''' value.
    ''' </summary>
    Private ReadOnly NonStandardHcapColour As Color = Color.FromArgb(255, 127, 127)
    ''' <summary>
    ''' May be Nothing, in which case no handicap is coloured and the set-to-standard menu item is
    ''' hidden.
    ''' </summary>
    Private ReadOnly oStandardType As BoatType
    ''' <summary>
    ''' The boat and class keys form the binding filter at Load, so only their handicaps appear.
    ''' </summary>
    Private ReadOnly rowBoat As tblBoatsRow
    Private ReadOnly rowClass As tblClassesRow
    Private ReadOnly StandardHcapColour As Color = Color.FromArgb(127, 255, 127)
    ''' <summary>
    ''' Set on every mouse-down, including the right-click that opens the context menu; Nothing
    ''' after a click on a header.
    ''' </summary>
    Private dgvCellClicked As DataGridViewCell
    ''' <summary>
    ''' True only when the grid opened with exactly one handicap and it was provisional; decides
    ''' whether the Confirm menu item shows.
    ''' </summary>
    Private ContainsProvisionalHandicap As Boolean
    ''' <summary>
    ''' Mono's grid never raises CellParsing and stores the typed text as a plain number. What the
    ''' CellParsing handler makes of the typed handicap is kept here and put in the row at CellEndEdit.
    ''' </summary>
    Private ParsedHcap As Object

    Public Sub New(ByVal thisClass As tblClassesRow, ByVal thisBoat As tblBoatsRow, ByVal thisStandardType As BoatType)
        MyBase.New()

        InitializeComponent()
        ' Columns come only from the designer, so binding the whole table at Load adds none of its
        ' other fields.
        dgvHcaps.AutoGenerateColumns = False

        ' The rows are only stored here; the filter and binding are built at Load.
        rowClass = thisClass
        rowBoat = thisBoat
        oStandardType = thisStandardType

    End Sub

    Private Sub cmsiSetToStandard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmsiSetToStandard.Click
        Try
            ' The colour test limits the action to a handicap cell that CellFormatting marked as
            ' differing from the standard, not any other right-clicked cell.
            If dgvCellClicked IsNot Nothing AndAlso dgvCellClicked.Style.BackColor = NonStandardHcapColour Then

                ' Get the current value
                Dim oCurrentHcap As tblHcapsRow = CType(CType(bsHcaps.Item(dgvCellClicked.RowIndex), DataRowView).Row, tblHcapsRow)


                ' Only the bound table row changes; the grid redraws it through CellFormatting.
                oCurrentHcap.Handicap = oStandardType.Handicap(oCurrentHcap.tblClassesRow.HcapType_Typed)


            End If
        Catch ex As Exception
            ErrorMessage("cmsiSetToStandard_Click", ex)
        End Try
    End Sub

    Private Sub dgvHcaps_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgvHcaps.CellBeginEdit
        Try
            ' Negative indexes are header cells and are never edited.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                ' Only colHcap and colNotes are editable on every row. colDateValid is editable on
                ' every row but the first, and edits of all other columns are cancelled.
                If String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colDateValid", True) = 0 Then

                    ' Rows are sorted by ValidDateTime, so row 0 is the earliest handicap.
                    If e.RowIndex = 0 Then
                        MessageBox.Show("You cannot change the date of the first handicap, but you can add another one to start later.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        e.Cancel = True
                    End If
                ElseIf String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colHcap", True) <> 0 AndAlso _
                    String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colNotes", True) <> 0 Then

                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            ErrorMessage("EditHcapDialogue - dgvHcaps_CellBeginEdit", ex)
        End Try
    End Sub

    Private Sub dgvHcaps_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvHcaps.CellClick

        Try
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                If String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colDelete", True) = 0 Then

                    ' Delete this handicap.
                    ' Don't allow deletion of the only handicap for this boat in this class.
                    If e.RowIndex = 0 Then
                        ' Row 0 may be deleted only while a later handicap remains to take its
                        ' place.
                        If dgvHcaps.Rows.Count <= 1 Then
                            MessageBox.Show("You cannot delete the only handicap for this boat in this class.  If you want to remove the boat from this class, uncheck its member box.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            ' Just mark it for deletion from the database when we exit this form.
                            CType(CType(bsHcaps.Item(dgvHcaps.CurrentRow.Index), DataRowView).Row, tblHcapsRow).Delete()
                        End If
                    Else
                        ' Just mark it for deletion from the database when we exit this form.
                        CType(CType(bsHcaps.Item(dgvHcaps.CurrentRow.Index), DataRowView).Row, tblHcapsRow).Delete()
                    End If
                ElseIf String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colNewHcap", True) = 0 Then
                    ' The new row copies the boat, class, handicap and high and low limits of the
                    ' current row, so it passes the filter and appears in the grid at its sorted
                    ' place.
                    Dim oBaseHcap As tblHcapsRow = CType(CType(bsHcaps.Current, DataRowView).Row, tblHcapsRow)
                    Dim oNewHcap As tblHcapsRow

                    oNewHcap = MyState.MyHRRDB.tblHcaps.AddtblHcapsRow(oBaseHcap.tblBoatsRow, oBaseHcap.tblClassesRow, oBaseHcap.Handicap, _
                                                                       String.Empty, 1, Now, False, 0, False, 0, 0, oBaseHcap.HandicapHigh, oBaseHcap.HandicapLow)
                    ' With a standard type, the copied handicap is replaced by the standard value
                    ' for the class's handicap type.
                    If oStandardType IsNot Nothing Then
                        oNewHcap.Handicap = oStandardType.Handicap(oBaseHcap.tblClassesRow.HcapTypeKey)
                    End If

                ElseIf String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colValidDateTime", True) = 0 Then
                    If e.RowIndex = 0 Then
                        MessageBox.Show("You cannot alter the start time of the first handicap", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        ' Get a new date and time
                        Dim oHcap As tblHcapsRow = CType(CType(bsHcaps.Current, DataRowView).Row, tblHcapsRow)
                        ' The picker is seeded with the current start time, and the row changes
                        ' only if the picker returns OK.
                        Using MyDialogue As New GetDateTimeDialogue(oHcap.ValidDateTime, "Time handicap commences")

                            If MyDialogue.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                oHcap.ValidDateTime = MyDialogue.DateTime()
                            End If
                        End Using
                    End If


                End If
            End If
        Catch ex As Exception
            ErrorMessage("EditHcapDialogue - dgvHcaps_CellClick", ex)
        End Try
    End Sub

    Private Sub dgvHcaps_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvHcaps.CellEndEdit
        Try
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then


                ' Runs after an edit in any column, so editing notes also clears the provisional
                ' flag below.
                Dim oHcap As tblHcapsRow = CType(CType(bsHcaps.Current, DataRowView).Row, tblHcapsRow)
                ' CellValidating filled ParsedHcap just before this. It is cleared at once so a
                ' later edit of another column cannot write it again.
                If ParsedHcap IsNot Nothing Then oHcap.Handicap = CDbl(ParsedHcap)
                ParsedHcap = Nothing

                ' The class's last-updated date moves only when this handicap already has at least
                ' one results row.
                If oHcap.GettblResultsRows.Length > 0 Then
                    MyState.MyHRRDB.SetLastUpdatedDate(oHcap.tblClassesRow)
                End If

                ' User has edited this item, so even though it may have been a provisional handicap added by an RO, 
                ' it has now passed a HCap Committee review and can be marked as provisional = false

                oHcap.IsProvisional = False
            End If
        Catch ex As Exception
            ErrorMessage("EditHcapDialogue - dgvHcaps_CellEndEdit", ex)
        End Try
    End Sub

    Private Sub dgvHcaps_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles dgvHcaps.CellFormatting
        Try
            ' The cell shows the row's own ToString rather than the raw number. FormattingApplied
            ' stops the grid converting the value again.
            If String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colHcap", True) = 0 Then
                ' Column is to contain the hcap for this boat in this class
                Dim oHcap As tblHcapsRow = CType(CType(bsHcaps.Item(e.RowIndex), DataRowView).Row, tblHcapsRow)

                e.Value = oHcap.ToString

                Dim MyCell As DataGridViewCell = dgvHcaps.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    ' The style is copied from InheritedStyle and assigned to the cell, so the red
                    ' text belongs to this cell alone.
                    If oHcap.IsProvisional Then
                        Dim MyStyle As DataGridViewCellStyle = MyCell.InheritedStyle
                        MyStyle.ForeColor = Color.Red
                        MyCell.Style = MyStyle
                    End If

                    e.FormattingApplied = True

                    ' If we have a standard boat selected, see if this boat matches it
                    ' And if this is the standard handicap for the current class

                    If oStandardType Is Nothing Then
                        cmsiSetToStandard.Visible = False
                    ElseIf String.Compare(Trim(oStandardType.NameWithConfiguration), Trim(rowBoat.Type), True) = 0 Then
                        Dim MyStyle As DataGridViewCellStyle = MyCell.Style

                        ' The agreement result picks the background, the tooltip and whether Set
                        ' to standard is offered. Colour is given only when the boat's type,
                        ' trimmed and compared without case, names the standard type with its
                        ' configuration.
                        Select Case oStandardType.IsAgreedHcap(oHcap.Handicap, rowClass.HcapType_Typed)
                            Case BoatType.StandardHcapAgreement.NoStandardExists
                                MyCell.ToolTipText = "There is no standard for this type of boat"
                                cmsiSetToStandard.Visible = False

                            Case BoatType.StandardHcapAgreement.AgreesWithStandard
                                MyStyle.BackColor = StandardHcapColour
                                MyCell.Style = MyStyle
                                MyCell.ToolTipText = "This is the standard handicap for this type of boat"
                                cmsiSetToStandard.Visible = False

                            Case BoatType.StandardHcapAgreement.DisagreesWithStandard
                                MyStyle.BackColor = NonStandardHcapColour
                                MyCell.Style = MyStyle
                                MyCell.ToolTipText = "Right-click to set to standard handicap"
                                cmsiSetToStandard.Visible = True

                        End Select
                    Else
                        cmsiSetToStandard.Visible = False
                    End If


            ElseIf String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colValidDateTime", True) = 0 Then

                ' Dates before 1 February 1900 mean an open start. For example, Date.MinValue, 1
                ' January 0001, shows as Beginning.
                If CDate(e.Value) < #2/1/1900# Then
                    e.Value = "Beginning"
                    e.FormattingApplied = True

                End If

            End If
        Catch ex As Exception
            ErrorMessage("EditHcapDialogue - dgvHcaps_CellFormatting", ex)
        End Try
    End Sub

    Private Sub dgvHcaps_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgvHcaps.CellMouseDown
        ' Records the cell for any button, so a right-click leaves it ready for
        ' cmsiSetToStandard_Click.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            dgvCellClicked = dgvHcaps.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Else
            dgvCellClicked = Nothing
        End If

    End Sub

    Private Sub dgvHcaps_CellParsing(ByVal sender As Object, ByVal e As DataGridViewCellParsingEventArgs) Handles dgvHcaps.CellParsing
        Try
            ' The current row's GetHcapFromString turns the typed text into the stored value.
            ' ParsingApplied stops the grid from converting the text itself.
            If String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colHcap", True) = 0 Then
                ' Column is to contain the hcap for this boat in this class
                e.Value = CType(CType(bsHcaps.Current, DataRowView).Row, tblHcapsRow).GetHcapFromString(CStr(e.Value))
                e.ParsingApplied = True
            ElseIf _
                String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colValidDateTime", True) = 0 Then
                ' Column is to contain a dat/time

                If CStr(e.Value) Like "Begin*" Then
                    ' Replace with zero
                    e.Value = Date.MinValue
                    ' Text starting with Begin, as shown for early dates, becomes Date.MinValue
                    ' again. Any other text is left to the grid's own date parsing.
                    e.ParsingApplied = True
                End If
            End If
        Catch ex As Exception
            ErrorMessage("EditHcapDialogue - dgvHcaps_CellParsing", ex)
        End Try
    End Sub

    Private Sub dgvHcaps_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles dgvHcaps.CellValidating
        Try
            ' Cleared on every validation, so a value left from an earlier cell never reaches
            ' CellEndEdit.
            ParsedHcap = Nothing
            If dgvHcaps.IsCurrentCellInEditMode AndAlso String.Compare(dgvHcaps.Columns(e.ColumnIndex).Name, "colHcap", True) = 0 Then
                ' Builds the arguments the grid would pass, with Double as the target type, and
                ' runs the CellParsing handler directly. This captures the parsed value whether or
                ' not the runtime raises CellParsing itself.
                Dim parsing As New DataGridViewCellParsingEventArgs(e.RowIndex, e.ColumnIndex, e.FormattedValue, GetType(Double), dgvHcaps.Rows(e.RowIndex).Cells(e.ColumnIndex).InheritedStyle)
                dgvHcaps_CellParsing(sender, parsing)
                ' If GetHcapFromString throws, the handler reports it and ParsingApplied stays
                ' False. ParsedHcap then stays Nothing, and CellEndEdit keeps the grid's own
                ' value.
                If parsing.ParsingApplied Then ParsedHcap = parsing.Value
            End If
        Catch ex As Exception
            ErrorMessage("EditHcapDialogue - dgvHcaps_CellValidating", ex)
        End Try
    End Sub

    Private Sub dgvHcaps_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgvHcaps.KeyDown
        Try
            ' Enter and Escape on the grid close the dialogue just as the OK and Cancel buttons
            ' would.
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
                e.SuppressKeyPress = True 'disable beeping

                btnOK.PerformClick()
            ElseIf e.KeyCode = Keys.Escape Then
                e.SuppressKeyPress = True

                btnCancel.PerformClick()
            End If
        Catch ex As Exception
            ErrorMessage("HcapEditDialogue - dgvHcaps_KeyDown", ex)
        End Try
    End Sub

    Private Sub HcapEditDialogue_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' The filter is set before the data source, so the binding never shows the unfiltered
            ' table.
            bsHcaps.Filter = String.Format("BoatKey={0} and ClassKey={1}", rowBoat.BoatKey, rowClass.ClassKey)
            bsHcaps.DataSource = MyState.MyHRRDB.tblHcaps
            ' Set here rather than in the designer: Mono sorts only a real list, not the design-time type.
            bsHcaps.Sort = "ValidDateTime"

            labClass.Text = String.Format("Class: {0}", rowClass.Name)
            labBoat.Text = String.Format("Sail No. {0}, {1}", rowBoat.SailText, rowBoat.Name)

            dgvHcaps.DataSource = bsHcaps

            Me.HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

            ' With two or more rows the Confirm item stays hidden even if some are provisional.
            If dgvHcaps.Rows.Count = 1 AndAlso CType(CType(dgvHcaps.Rows(0).DataBoundItem, DataRowView).Row, tblHcapsRow).IsProvisional Then
                ContainsProvisionalHandicap = True
            End If
        Catch ex As Exception
            ErrorMessage("EditHcapDialogue - HcapEditDialogue_Load", ex)
        End Try
    End Sub

    Private Sub HcapEditDialogue_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Mono leaves a closed dialogue's binding listening to the handicap table. Its grid then fails
        ' on the next deletion, and the next dialogue's grid never hears of it, so it is unbound here.
        bsHcaps.DataSource = Nothing
    End Sub

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Protected Overrides Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' If exiting while provisional flag still set then we need to confirm all handicaps for this boat
        ' in this class

        Dim ListOfHcaps As List(Of tblHcapsRow) = rowBoat.GetHcapsForBoatInClass(rowClass, False)

        For Each HcapRow As tblHcapsRow In ListOfHcaps
            HcapRow.IsProvisional = False

        Next

        MyBase.btnOK_Click(sender, e)
    End Sub

    Private Sub cmsiConfirm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmsiConfirm.Click
        ' Confirms only the current row; OK confirms the rest anyway.
        CType(CType(bsHcaps.Current, DataRowView).Row, tblHcapsRow).IsProvisional = False
    End Sub

    Private Sub cmsHandicap_Opening(ByVal sender As Object, e As CancelEventArgs) Handles cmsHandicap.Opening
        ' Visibility is set again each time the menu opens, from the flag worked out at Load.
        cmsiConfirm.Visible = ContainsProvisionalHandicap
    End Sub
End Class
