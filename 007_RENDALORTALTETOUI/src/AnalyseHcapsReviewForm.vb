' Shows the results of a handicap analysis for one handicap type on three tabs: race by race, boat
' statistics and type statistics. On these tabs the user can exclude races from the statistics,
' print or export each view, and upload races to the RYA PY database. The race list is a
' BindingSource over the analysis dataset, filtered to the handicap type. Its CurrentChanged event
' drives SetupForm, which updates the tree highlight, the race labels and the two checkboxes and
' records RaceKey for the upload and menu code. Boat and type statistics are recomputed when their
' tab is entered, and header clicks swap in freshly sorted lists whose column and direction are
' kept in fields so the output documents match the grids. Closing asks the analysis to rebuild its
' summary table.
Imports RENDALOR.TALTETO.AnalyseHcaps.HcapDB
Imports System.Text

''' <summary>
''' An MDI child form whose baseline right button closes it, through the override below.
''' </summary>
Public Class AnalyseHcapsReviewForm
    Inherits MDIChildBaseForm

    ''' <summary>
    ''' Handicap type under review, fixed for the form's life. It filters the races, tree nodes and
    ''' both statistics lists, and decides whether the RYA PY controls appear.
    ''' </summary>
    Private ReadOnly HcapType As RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes
    ''' <summary>
    ''' Analysis whose HandicapDB dataset feeds every grid. This form edits its rows in place and
    ''' calls it to recompute the boat and type statistics and the summary table.
    ''' </summary>
    Private ReadOnly oAnalysis As RENDALOR.TALTETO.AnalyseHcaps.HcapAnalysis

    ''' <summary>
    ''' Key of the race that is current in bsRaces, set by SetupForm, or -1 when there is none. The
    ''' single upload and the output menu look the race up in MyState.MyHRRDB by this key.
    ''' </summary>
    Private RaceKey As Integer

    ''' <summary>
    ''' Raised around code changes to chkUploadedToRYAPY so that its Click handler skips its
    ''' confirmation prompts and the EndEdit that follows them.
    ''' </summary>
    Private suppressCheckboxClickEventforUploadToRYAPY As Boolean

    ''' <summary>
    ''' Column and direction of the list now shown in the boat grid. The header click handler uses
    ''' them to decide whether to reverse, and the boat output documents are built from the same
    ''' pair so the printed order matches the screen.
    ''' </summary>
    Private BoatStatsSortOrder As tblBoatStatsDataTable.Enum_BoatStatsSortOrder
    Private BoatStatsSortReverse As Boolean

    ''' <summary>
    ''' Same role as the boat pair, for the type grid and the type output documents.
    ''' </summary>
    Private TypeStatsSortOrder As tblTypeStatsDataTable.Enum_TypeStatsSortOrder
    Private TypeStatsSortReverse As Boolean

    ''' <summary>
    ''' Both arguments are kept for the form's life, and the analysis is first read in the Load
    ''' handler.
    ''' </summary>
    Public Sub New(ByVal thisHcapType As RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes, _
                   ByVal thisAnalysis As RENDALOR.TALTETO.AnalyseHcaps.HcapAnalysis)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Turned off so that each grid shows only the designer's columns and not one column per
        ' property of the bound rows or lists.
        dgvBoatStats.AutoGenerateColumns = False
        dgvRaceStats.AutoGenerateColumns = False
        dgvTypeStats.AutoGenerateColumns = False

        HcapType = thisHcapType
        oAnalysis = thisAnalysis

    End Sub

    ''' <summary>
    ''' Running SetupForm again whenever the form is reactivated refreshes the race labels and
    ''' checkboxes from MyState.MyHRRDB, which other forms may have changed while this one was in
    ''' the background.
    ''' </summary>
    Private Sub AnalyseHcapsReviewForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        SetupForm()
    End Sub

    ''' <summary>
    ''' PageUp or Left steps to the previous race, and PageDown or Right to the next. Moving bsRaces
    ''' raises CurrentChanged, so SetupForm refreshes the form for the new race. Marking the key
    ''' handled stops the focused control from acting on it as well.
    ''' </summary>
    Private Sub AnalyseHcapsReviewForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If (e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.Left) Then
            bsRaces.MovePrevious()
            e.Handled = True
        ElseIf (e.KeyCode = Keys.PageDown OrElse e.KeyCode = Keys.Right) Then
            bsRaces.MoveNext()
            e.Handled = True
        End If

    End Sub

    Private Sub AnalyseHcapsReviewForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The MDI parent's help provider is given the keyword for the selected tab, so help
            ' opened from there matches this view.
            My.Forms.MDIform.HelpProvider1.SetHelpKeyword(My.Forms.MDIform, Me.HelpKeyword)

            txtHeader.Text = String.Format("Performance analysis for handicap type: {0}", HcapType)

            ' The tree is built before the binding is set up, because MoveFirst below runs
            ' SetupForm, and its PositionTreeNode looks for the current race among the tree nodes.
            PopulateTreeViewControl()

            ' The designer binds to the HcapDB type for the schema only. At run time this swaps in
            ' the analysis' dataset instance, then filters it to this handicap type.
            ' The table itself is given, and the race order and the races' finishers relation are
            ' named here: Mono drops the designer's DataMembers and cannot sort its placeholder
            ' list, and its grid maps the columns only when handed its DataSource again.
            bsRaces.DataSource = oAnalysis.HandicapDB.tblHcapRaces
            ' HcapType is turned into its integer value because the filter expression compares it
            ' with the integer HcapTypeKey column.
            bsRaces.Filter = String.Format("HcapTypeKey={0}", CInt(HcapType))
            bsRaces.Sort = "StartTimeDate"
            FKtblHcapRacestblRaceStatsBindingSource.DataMember = "FK_tblHcapRaces_tblRaceStats"
            dgvRaceStats.DataSource = Nothing
            dgvRaceStats.DataSource = bsRaceStats
            ' Moving to the first race raises CurrentChanged, which runs SetupForm for that race.
            ' If no race matches the filter, Current stays Nothing and SetupForm sets RaceKey to
            ' -1.
            bsRaces.MoveFirst()

        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - AnalyseHcapsReviewForm_Load", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Every change of the current race passes through here to refresh the race display, whether it
    ''' comes from the keyboard, the tree view or the upload-all loop.
    ''' </summary>
    Private Sub bsRaces_CurrentChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles bsRaces.CurrentChanged

        Try

            SetupForm()

        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - bsRaces_CurrentChanged", ex)
        End Try

    End Sub

    ''' <summary>
    ''' The summary table is rebuilt from the analysis before the form closes, so exclusions made
    ''' here are reflected in it. The base click runs afterwards.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        oAnalysis.MakeSummaryTable()
        Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Runs for both user and code changes, including the assignment in SetupForm, so the grid
    ''' colour and the upload checkbox always follow the exclusion state. A race that is excluded
    ''' cannot be marked as uploaded.
    ''' </summary>
    Private Sub chkExclude_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExclude.CheckedChanged
        Try
            SetColours()
            chkUploadedToRYAPY.Enabled = Not chkExclude.Checked
        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - chkExclude_CheckedChanged", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Click is raised by the user, so this is where the exclusion choice is written back to the
    ''' race in MyState.MyHRRDB. The assignments of Checked made in SetupForm raise CheckedChanged,
    ''' not Click.
    ''' </summary>
    Private Sub chkExclude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExclude.Click
        'This is possibly flawed because it only works if the chkExclude control is checked after the form is setup.
        'If the Checked event is raised as part of the SetupForm procedure then the changes to tblRaces are not pushed back
        'to tblHcapRaces and hence it does not show them as changed.
        Try
            Dim rowHcapRace As tblHcapRacesRow

            ' bsRaces.Current is a DataRowView over the filtered race table, so its Row is cast
            ' back to the typed race row.
            rowHcapRace = CType(CType(bsRaces.Current, DataRowView).Row, tblHcapRacesRow)

            If Not rowHcapRace Is Nothing Then
                ' FindByRaceKey returns Nothing when the race is not in MyState.MyHRRDB, and in
                ' that case nothing is written.
                Dim rowRace As RENDALOR.TALTETO.BL.HRRDB.tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(rowHcapRace.RaceKey)
                If Not rowRace Is Nothing Then
                    ' The flag is written only when the race has enough good performers. Below the
                    ' minimum, SetupForm has already forced the box checked and disabled it.
                    If rowHcapRace.NumberGoodPerformances >= State.AnalyseHcaps_MinGoodPerformers Then
                        rowRace.ExcludeFromStats = chkExclude.Checked
                    End If
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - chkExclude_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' With AutoCheck on, Checked already holds the new value when Click runs. The user must
    ''' confirm the change. On Cancel the box is set back, with the suppress flag raised around that
    ''' assignment.
    ''' </summary>
    Private Sub chkUploadedToRYAPY_Click(sender As Object, e As EventArgs) Handles chkUploadedToRYAPY.Click
        If Not suppressCheckboxClickEventforUploadToRYAPY Then
            If chkUploadedToRYAPY.Checked Then
                Dim str As New StringBuilder
                str.AppendLine("You should only check this box if you have already uploaded this race to the RYA PY database.")
                str.AppendLine("To upload a race go to the Output/Print menu.")
                str.AppendLine("If you have not uploaded it, click Cancel.")
                ' Button2 makes Cancel the default button, so pressing Enter keeps the previous
                ' state.
                If MessageBox.Show(str.ToString, Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) _
                    <> DialogResult.OK Then
                    suppressCheckboxClickEventforUploadToRYAPY = True
                    chkUploadedToRYAPY.Checked = False
                    suppressCheckboxClickEventforUploadToRYAPY = False
                End If
            Else
                Dim str As New StringBuilder
                str.AppendLine("You have uploaded this race. Only uncheck this box if you have deleted it from the RYA database by going to their web site.")
                str.Append("If you have not deleted the race, click Cancel.")
                If MessageBox.Show(str.ToString, Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) _
                    <> DialogResult.OK Then
                    suppressCheckboxClickEventforUploadToRYAPY = True
                    chkUploadedToRYAPY.Checked = True
                    suppressCheckboxClickEventforUploadToRYAPY = False
                End If
            End If
            ' Ends any pending edit on the current row of bsRaces, committing the state settled
            ' above before another race is shown.
            bsRaces.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Only header clicks sort, because e.RowIndex is -1 on the header. Each click fetches a
    ''' freshly sorted list. A second click on the same column reverses it, and a third returns to
    ''' ascending. For example: Name, then Name, then Name gives ascending, reversed, ascending,
    ''' with BoatStatsSortReverse going False, True, False. Switching to another column always
    ''' starts non-reversed. Mono raises CellClick for data cells only, so the three grids'
    ''' sorts run on the header's own click event.
    ''' </summary>
    Private Sub dgvBoatStats_CellClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvBoatStats.ColumnHeaderMouseClick

        Try
            'Only want to sort if a column has been clicked.
            If e.RowIndex < 0 Then

                'Reuse the standard approach to obtaining sorted data from oAnalysis and then substitute it as the DataSource
                'for the bsBoatStats binding source. That way we get all the unsaved changes but with the correct sort order.
                Dim SortedBoatStats As List(Of tblBoatStatsRow) = Nothing

                Select Case dgvBoatStats.Columns(e.ColumnIndex).Name
                    Case "colSailText"
                        ' Each click fetches a new list of boat rows for HcapType, so reversing it
                        ' never affects the list shown before.
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo

                    Case "colBoatName"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatName, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatName _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatName

                    Case "colBoatType"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatType, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatType _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatType

                    ' SortedBoatStats stays Nothing here, so the grid keeps its list and the
                    ' stored order and direction are unchanged.
                    Case "colConfig"
                        'not sortable

                    Case "colNumberGoodPerformances"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberGoodPerformances, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberGoodPerformances _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberGoodPerformances

                    Case "colNumberPoorPerformances"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberPoorPerformances, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberPoorPerformances _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberPoorPerformances

                    Case "colAvHcapAll"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapAll, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapAll _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapAll

                    Case "colAvHcapGoodPerformances"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapGoodPerformances, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapGoodPerformances _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapGoodPerformances

                    Case "colFastestHcapUsed"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.FastestHcapUsed, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.FastestHcapUsed _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.FastestHcapUsed

                    Case "colSlowestHcapUsed"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SlowestHcapUsed, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SlowestHcapUsed _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SlowestHcapUsed

                    Case "colDelta"
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.Delta, HcapType)
                        If BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.Delta _
                        AndAlso Not BoatStatsSortReverse Then
                            'reverse it
                            SortedBoatStats.Reverse()
                            BoatStatsSortReverse = True
                        Else
                            BoatStatsSortReverse = False
                        End If
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.Delta

                    ' Any column not listed falls back to sail number order.
                    Case Else 'clicked in the wrong place
                        SortedBoatStats = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo, HcapType)
                        BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo
                End Select

                ' Only a list that is not Nothing replaces the data source. The unsortable config
                ' column leaves it Nothing and so changes nothing.
                If SortedBoatStats IsNot Nothing Then
                    bsBoatStats.DataSource = SortedBoatStats
                End If
            End If

        Catch ex As Exception
            Misc.ErrorMessage("dgvBoatStats_CellClick", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Race statistics are sorted by bsRaceStats itself and not by fetching a list. Each column
    ''' gives one fixed order: sail number ascending, or delta descending so the largest deltas come
    ''' first. Repeat clicks do not reverse it, and other columns leave the sort unchanged. The name
    ''' comparison ignores case.
    ''' </summary>
    Private Sub dgvRaceStats_CellClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvRaceStats.ColumnHeaderMouseClick

        Try
            'Only want to sort if a column has been clicked.
            If e.RowIndex < 0 Then

                'Apply the sort to bsRaceStats.
                If String.Compare(dgvRaceStats.Columns(e.ColumnIndex).Name, "colSailText1", True) = 0 Then
                    'clicked sail no so sort by sail no
                    bsRaceStats.Sort = "SailNo"
                ElseIf String.Compare(dgvRaceStats.Columns(e.ColumnIndex).Name, "colDelta2", True) = 0 Then
                    'clicked delta so sort by reverse delta.
                    bsRaceStats.Sort = "Delta DESC"
                End If
            End If

        Catch ex As Exception
            Misc.ErrorMessage("dgvRaceStats_CellClick", ex)
        End Try

    End Sub

    Private Sub dgvRaceStats_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvRaceStats.DataError
        'Ignore data errors. E.g. box closes for a race with no good performances.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Works like the boat grid's header handler, but over tblTypeStats. coltypeConfig is not
    ''' sortable, and any column not listed falls back to ascending type order with the reverse flag
    ''' cleared.
    ''' </summary>
    Private Sub dgvTypeStats_CellClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvTypeStats.ColumnHeaderMouseClick

        Try

            'Only want to sort if a column has been clicked.
            If e.RowIndex < 0 Then

                'Reuse the standard approach to obtaining sorted data from oAnalysis and then substitute it as the DataSource
                'for the bsTypeStats binding source. That way we get all the unsaved changes but with the correct sort order.
                Dim SortedTypeStats As List(Of tblTypeStatsRow) = Nothing

                Dim col As DataGridViewColumn = dgvTypeStats.Columns(e.ColumnIndex)

                    Select Case col.Name
                        Case "coltypeBoatType"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Type, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Type _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Type

                        Case "coltypeConfig"
                            'not sortable

                        Case "coltypeNumberOfBoats"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberOfBoats, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberOfBoats _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberOfBoats

                        Case "coltypeNumberGoodPerformances"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberGoodPerformances, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberGoodPerformances _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberGoodPerformances

                        Case "coltypeNumberPoorPerformances"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberPoorPerformances, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberPoorPerformances _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.NumberPoorPerformances

                        Case "coltypeAvHcapGoodPerformances"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.AvHcapGoodPerformances, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.AvHcapGoodPerformances _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.AvHcapGoodPerformances

                        Case "coltypeFastestHcapUsed"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.FastestHcapUsed, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.FastestHcapUsed _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.FastestHcapUsed

                        Case "coltypeSlowestHcapUsed"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.SlowestHcapUsed, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.SlowestHcapUsed _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.SlowestHcapUsed

                        Case "coltypeDelta"
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Delta, HcapType)
                            If TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Delta _
                            AndAlso Not TypeStatsSortReverse Then
                                'reverse it
                                SortedTypeStats.Reverse()
                                TypeStatsSortReverse = True
                            Else
                                TypeStatsSortReverse = False
                            End If
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Delta

                        Case Else 'clicked in the wrong place
                            SortedTypeStats = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Type, HcapType)
                            TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Type
                            TypeStatsSortReverse = False
                    End Select

                If SortedTypeStats IsNot Nothing Then
                    bsTypeStats.DataSource = SortedTypeStats
                End If
            End If

        Catch ex As Exception
            Misc.ErrorMessage("dgvTypeStats_CellClick", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Help topic for the selected tab, given to the MDI parent's help provider on load and on
    ''' every tab change. When no listed tab is selected, it is an empty string.
    ''' </summary>
    Public ReadOnly Property HelpKeyword As String
        Get
            Dim ReturnValue As String = String.Empty

            If tcAnalyseHcaps.SelectedTab Is tpRaceByRace Then
                ReturnValue = "Handicap statistics by race"
            ElseIf tcAnalyseHcaps.SelectedTab Is tpBoatStats Then
                ReturnValue = "Handicap statistics by boat"
            ElseIf tcAnalyseHcaps.SelectedTab Is tpTypeStats Then
                ReturnValue = "Handicap statistics by type of boat"
            End If

            Return ReturnValue
        End Get
    End Property

    ''' <summary>
    ''' Routed through the baseline button so that closing from the menu takes the same path,
    ''' including rebuilding the summary table.
    ''' </summary>
    Private Sub miClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClose.Click
        Try
            btnBaselineRight.PerformClick()
        Catch ex As Exception
            Misc.ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The visibility and enabled state of the output items are worked out each time the menu
    ''' opens, so they follow the current tab and race.
    ''' </summary>
    Private Sub miOutput_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miOutput.DropDownOpening
        Try
            SetupOutputMenuItems()
        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - miOutput_DropDownOpening", ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve output items. The sender first picks the statistics set (race,
    ''' boat or type) and then the target: the top-level item and its Print item print, Web builds a
    ''' web page, and Excel builds a sheet with the given name.
    ''' </summary>
    Private Sub msiOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiRaceStats.Click, msiBoatStats.Click, msiTypeStats.Click, mssiPrintRaceStats.Click, mssiWebRaceStats.Click, mssiExcelRaceStats.Click, mssiPrintBoatStats.Click, mssiWebBoatStats.Click, mssiExcelBoatStats.Click, mssiPrintTypeStats.Click, mssiWebTypeStats.Click, mssiExcelTypeStats.Click
        Try
            Dim OutputPaper As RENDALOR.TALTETO.Outputs.OutputDocument

            If sender Is msiRaceStats _
            OrElse sender Is mssiPrintRaceStats _
            OrElse sender Is mssiWebRaceStats _
            OrElse sender Is mssiExcelRaceStats Then

                Dim RaceRow As tblHcapRacesRow = CType(CType(bsRaces.Current, DataRowView).Row, tblHcapRacesRow)

                ' The race document uses the current race row of bsRaces and the threshold text
                ' that SetupForm put in tslExplanation, so it shows the same threshold as the
                ' screen.
                OutputPaper = RENDALOR.TALTETO.Outputs.Documents.GetHcapAnalysisOfARaceDoc(State.ClubName, RaceRow, tslExplanation.Text, State.TopLeftPrintImage, State.TopRightPrintImage)

                If sender Is msiRaceStats OrElse sender Is mssiPrintRaceStats Then
                    Misc.PrintPage(OutputPaper, MyState, True, RENDALOR.TALTETO.Outputs.Enum_DocType.HcapAnalysisOfRace, Me)
                ElseIf sender Is mssiWebRaceStats Then
                    Misc.WebPage(OutputPaper, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelRaceStats Then
                    Misc.ExcelPage(OutputPaper, Me, "RaceStatistics")
                End If

            ElseIf sender Is msiBoatStats _
            OrElse sender Is mssiPrintBoatStats _
            OrElse sender Is mssiWebBoatStats _
            OrElse sender Is mssiExcelBoatStats Then

                ' The current sort column and direction are passed so the document lists boats in
                ' the order the grid shows them.
                OutputPaper = RENDALOR.TALTETO.Outputs.Documents.GetHcapAnalysisBoatbyBoatDoc(State.ClubName, oAnalysis.HandicapDB, HcapType, State.TopLeftPrintImage, State.TopRightPrintImage, BoatStatsSortOrder, BoatStatsSortReverse)

                If sender Is msiBoatStats OrElse sender Is mssiPrintBoatStats Then
                    Misc.PrintPage(OutputPaper, MyState, True, RENDALOR.TALTETO.Outputs.Enum_DocType.HcapAnalysisByBoat, Me)
                ElseIf sender Is mssiWebBoatStats Then
                    Misc.WebPage(OutputPaper, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelBoatStats Then
                    Misc.ExcelPage(OutputPaper, Me, "BoatStatistics")
                End If


            ElseIf sender Is msiTypeStats _
            OrElse sender Is mssiPrintTypeStats _
            OrElse sender Is mssiWebTypeStats _
            OrElse sender Is mssiExcelTypeStats Then

                ' As for boats, the type document follows the type grid's current order and
                ' direction.
                OutputPaper = RENDALOR.TALTETO.Outputs.Documents.GetHcapAnalysisTypebyTypeDoc(State.ClubName, oAnalysis.HandicapDB, HcapType, State.TopLeftPrintImage, State.TopRightPrintImage, TypeStatsSortOrder, TypeStatsSortReverse)

                If sender Is msiTypeStats OrElse sender Is mssiPrintTypeStats Then
                    Misc.PrintPage(OutputPaper, MyState, True, RENDALOR.TALTETO.Outputs.Enum_DocType.HcapAnalysisByType, Me)
                ElseIf sender Is mssiWebTypeStats Then
                    Misc.WebPage(OutputPaper, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelTypeStats Then
                    Misc.ExcelPage(OutputPaper, Me, "TypeStatistics")
                End If

            End If

        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - msiOutput_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the race whose key is RaceKey. A Nothing sender means the call comes from the
    ''' upload-all loop: the race is uploaded with no dialogue and marked as uploaded. A menu click
    ''' first shows the dialogue for the race and boat identifiers, and marks the race only when the
    ''' upload returns a non-empty result.
    ''' </summary>
    Private Sub mssiRYAPY_Single_Click(sender As Object, e As EventArgs) Handles mssiRYAPY_Single.Click
        'null sender means upload from code.
        Try
            ' The club ID counts as missing when it is Nothing or only whitespace, and the
            ' password when it is Nothing or empty. In either case only the warning is shown and
            ' nothing is uploaded.
            If State.RYAPY_ClubID Is Nothing OrElse Trim(State.RYAPY_ClubID).Length < 1 OrElse State.RYAPY_ClubPassword Is Nothing OrElse State.RYAPY_ClubPassword.Length < 1 Then
                'No club number set in the Setup / On-line Services screen.
                MessageBox.Show(
                    "You have not set a valid RYA PY login number and password on the Setup / On-line services screen." _
                    + ControlChars.NewLine + "The login is provided by the Royal Yachting Association and is a number with up to 10 digits.",
                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' RaceKey was set by SetupForm for the race that is current in bsRaces.
                Dim RaceRow As RENDALOR.TALTETO.BL.HRRDB.tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(RaceKey)
                Dim UploadResults As String
                If sender Is Nothing Then
                    Using rya As New RENDALOR.TALTETO.BL.RYAPYdatabaseIF(State.ClubName, State.RYAPY_ClubID, State.RYAPY_ClubPassword)
                        rya.UploadRaceToRyaPySite(RaceRow, "RENDALOR")
                    End Using

                    ' On this path the race is marked as uploaded straight after the call. The
                    ' upload-all loop counts a race by reading the checkbox set here.
                    suppressCheckboxClickEventforUploadToRYAPY = True
                    chkUploadedToRYAPY.Checked = True
                    suppressCheckboxClickEventforUploadToRYAPY = False
                    RaceRow.UploadedToRYAPY = True
                    ' Both the race in MyState.MyHRRDB and the analysis row are flagged, so both
                    ' datasets record the upload.
                    CType(CType(bsRaces.Current, DataRowView).Row, tblHcapRacesRow).UploadedToRYAPY = True
                Else
                    'Popup a box asking for the race and boat identifiers.
                    Using Popup As New RYAPYUploadDialogue(RaceRow)
                        If Popup.ShowDialog = DialogResult.OK Then
                            Using rya As New RENDALOR.TALTETO.BL.RYAPYdatabaseIF(State.ClubName, State.RYAPY_ClubID, State.RYAPY_ClubPassword)
                                UploadResults = rya.UploadRaceToRyaPySite(RaceRow, "RENDALOR")
                                ' A non-empty result is taken as success. It is the file name
                                ' shown in the success message below.
                                If String.Compare(UploadResults, String.Empty, False) <> 0 Then
                                    suppressCheckboxClickEventforUploadToRYAPY = True
                                    chkUploadedToRYAPY.Checked = True
                                    suppressCheckboxClickEventforUploadToRYAPY = False
                                    RaceRow.UploadedToRYAPY = True
                                    CType(CType(bsRaces.Current, DataRowView).Row, tblHcapRacesRow).UploadedToRYAPY = True
                                End If
                                If sender IsNot Nothing Then
                                    ' When the dialogue asked for a browser, the RYA PY site is
                                    ' opened in place of the result message.
                                    If Popup.OpenBrowser Then
                                        Process.Start(State.RYAPY_WebSiteURL2015)
                                    ElseIf String.Compare(UploadResults, String.Empty, False) <> 0 Then
                                        MessageBox.Show(String.Format("Data about class '{0}', series '{1}', '{2}'", _
                                                                      RaceRow.tblSeriesRow.tblClassesRow.Name, _
                                                                      RaceRow.tblSeriesRow.Name, _
                                                                      RaceRow.Name) _
                                                        + String.Format("{1}Run on {0:d} at {0:t}{1}Successfully uploaded to the RYA Portsmouth Yardstick database.{1}{1}", _
                                                                        RaceRow.StartTimeDate, ControlChars.NewLine) _
                                                        + "You will find it in a file called " + UploadResults,
                                                        Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.None)
                                    Else
                                        MessageBox.Show("Unable to upload to the RYA PY database. Please try again later.",
                                                        Application.ProductName,
                                                        MessageBoxButtons.OK)
                                    End If
                                End If
                            End Using
                        End If
                    End Using
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - mssiRYAPY_Single_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads every race in the list that is neither excluded nor already marked as uploaded. It
    ''' first runs the same credential check and then asks for confirmation, showing the analysis'
    ''' eligibility counts.
    ''' </summary>
    Private Sub mssiRYAPY_All_Click(sender As Object, e As EventArgs) Handles mssiRYAPY_All.Click
        Try
            If State.RYAPY_ClubID Is Nothing OrElse Trim(State.RYAPY_ClubID).Length < 1 OrElse State.RYAPY_ClubPassword Is Nothing OrElse State.RYAPY_ClubPassword.Length < 1 Then
                'No club number set in the Setup / On-line Services screen.
                MessageBox.Show(
                    "You have not set a valid RYA PY login number and password on the Setup / On-line services screen." _
                    + ControlChars.NewLine + "The login is provided by the Royal Yachting Association and is a number with up to 10 digits.",
                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim NumberOfEligibleRaces As Integer = oAnalysis.NumberOfEligibleRaces
                Dim EligibleRacesNotYetUploaded As Integer = oAnalysis.NumberOfEligibleRacesNotYetUploaded

                ' When nothing is left to upload, the user is only told how many eligible races
                ' there are.
                If EligibleRacesNotYetUploaded <= 0 Then
                    Dim Prompt As New StringBuilder
                    Prompt.AppendLine(String.Format("There are {0} races that meet the eligibility criteria for uploading.", NumberOfEligibleRaces))
                    Prompt.AppendLine("They have all been uploaded already.")
                    MessageBox.Show(Prompt.ToString,
                                    Application.ProductName,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                Else
                    Dim Prompt As New StringBuilder
                    Prompt.AppendLine("You are about to upload all races to the RYA database that have not been uploaded already.")
                    Prompt.AppendLine(String.Format("There are {0} races that meet the eligibility criteria for uploading.", NumberOfEligibleRaces))
                    Prompt.AppendLine(String.Format("Of which {0} have not been uploaded yet and will be if you click OK.", EligibleRacesNotYetUploaded))
                    ' Button2 keeps Cancel as the default button.
                    If MessageBox.Show(Prompt.ToString,
                                    Application.ProductName,
                                    MessageBoxButtons.OKCancel,
                                    MessageBoxIcon.Warning,
                                    MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                        ' The selected tab is saved so it can be restored after the loop. The
                        ' race-by-race tab is shown while the loop runs.
                        Dim TabNumber As Integer = tcAnalyseHcaps.SelectedIndex
                        tcAnalyseHcaps.TabPages.Item("tpRaceByRace").Show()

                        Dim uploadCount As Integer
                        ' Each move raises CurrentChanged, so SetupForm refreshes RaceKey and the
                        ' two checkboxes for that race before ReadyToUploadToRYAPY reads them.
                        bsRaces.MoveFirst()
                        Do
                            ' DoEvents lets the form repaint and handle messages between uploads.
                            Application.DoEvents()
                            If ReadyToUploadToRYAPY Then
                                mssiRYAPY_Single_Click(Nothing, Nothing)
                                ' The single upload with a Nothing sender ticks the box, so a
                                ' ticked box here counts the race as uploaded.
                                If chkUploadedToRYAPY.Checked Then uploadCount += 1
                            End If
                            ' The loop stops after handling the last race. For example, with 5
                            ' races, positions 0 to 4 are visited and the loop exits at position
                            ' 4.
                            If bsRaces.Position <> bsRaces.Count - 1 Then
                                bsRaces.MoveNext()
                            Else
                                Exit Do
                            End If
                        Loop

                        ' Restores the tab that was saved before the loop.
                        tcAnalyseHcaps.TabPages.Item(TabNumber).Select()

                        If MessageBox.Show(
                            String.Format("{0} races were uploaded.{1}Do you want to open a browser to see them?", uploadCount, ControlChars.NewLine),
                            Application.ProductName,
                            MessageBoxButtons.YesNo,
                            MessageBoxIcon.Information) = DialogResult.Yes Then
                            Process.Start(State.RYAPY_WebSiteURL2015)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - mssiRYAPY_All_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a three-level tree of class, series and race for the races of HcapType. Class and
    ''' series nodes are tagged with their integer keys and found by a linear search of their
    ''' siblings, so each is added the first time one of its races is met. Race nodes appear in
    ''' table row order. For example, races A and B in class 1 series 10 and race C in class 1
    ''' series 11 give one class node holding two series nodes, one with A and B and one with C.
    ''' </summary>
    Private Sub PopulateTreeViewControl()
        tvRaces.Nodes.Clear()

        For Each rowRace As tblHcapRacesRow In oAnalysis.HandicapDB.tblHcapRaces.Rows
            ' Compares the row's key with HcapType, so only races of this form's handicap type
            ' enter the tree.
            If rowRace.HcapTypeKey = HcapType Then

                Dim ClassNode As TreeNode = Nothing

                For Each tn As TreeNode In tvRaces.Nodes
                    If CInt(tn.Tag) = rowRace.ClassKey Then
                        ClassNode = tn 'got it
                        Exit For
                    End If
                Next

                If ClassNode Is Nothing Then
                    'Need to add a new class for this race.
                    ClassNode = New TreeNode(rowRace.ClassName) With {.Tag = rowRace.ClassKey}
                    tvRaces.Nodes.Add(ClassNode)
                End If

                Dim SeriesNode As TreeNode = Nothing

                For Each tn As TreeNode In ClassNode.Nodes
                    If CInt(tn.Tag) = rowRace.SeriesKey Then
                        SeriesNode = tn 'got it
                        Exit For
                    End If
                Next

                If SeriesNode Is Nothing Then
                    'Need to add a new series for this race.
                    SeriesNode = New TreeNode(rowRace.SeriesName) With {.Tag = rowRace.SeriesKey}
                    ClassNode.Nodes.Add(SeriesNode)
                End If

                'Now add the race.
                Dim RaceNode As New TreeNode(rowRace.RaceName) With {.Tag = rowRace}
                SeriesNode.Nodes.Add(RaceNode)

            End If
        Next


    End Sub

    ''' <summary>
    ''' Walks every race node. The node whose tag is this row object is selected, its class and
    ''' series nodes are expanded, and its background is made deep pink. Every other race node's
    ''' background is reset. Class and series nodes that were expanded earlier stay expanded.
    ''' </summary>
    Private Sub PositionTreeNode(ByVal rowHcapRace As tblHcapRacesRow)

        For Each ClassNode As TreeNode In tvRaces.Nodes
            For Each SeriesNode As TreeNode In ClassNode.Nodes
                For Each RaceNode As TreeNode In SeriesNode.Nodes
                    ' Is compares references, so the tag must be the same row object that bsRaces
                    ' returned, not an equal copy.
                    If CType(RaceNode.Tag, tblHcapRacesRow) Is rowHcapRace Then
                        ClassNode.Expand()
                        SeriesNode.Expand()
                        tvRaces.SelectedNode = RaceNode
                        tvRaces.SelectedNode.BackColor = Color.DeepPink
                    Else
                        RaceNode.BackColor = Color.Transparent
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' True only when the current race is neither excluded nor already marked as uploaded. Both
    ''' facts are read from the checkboxes that SetupForm sets for that race.
    ''' </summary>
    Private ReadOnly Property ReadyToUploadToRYAPY As Boolean
        Get
            Dim ReturnValue As Boolean = True
            If chkExclude.Checked Then ReturnValue = False
            If chkUploadedToRYAPY.Checked Then ReturnValue = False
            Return ReturnValue
        End Get
    End Property

    ''' <summary>
    ''' Red text in the race statistics marks a race excluded from the boat and type statistics,
    ''' whether by the user or for having too few good performers.
    ''' </summary>
    Private Sub SetColours()
        If chkExclude.Checked Then
            dgvRaceStats.ForeColor = Color.Red
        Else
            dgvRaceStats.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the form for the race that is current in bsRaces: tree highlight, RaceKey,
    ''' description labels, threshold text and the two checkboxes. With no current race, only
    ''' RaceKey changes, to -1.
    ''' </summary>
    Private Sub SetupForm()

        Dim rowHcapRace As tblHcapRacesRow = If(bsRaces.Current Is Nothing, Nothing, CType(CType(bsRaces.Current, DataRowView).Row, tblHcapRacesRow))

        If Not rowHcapRace Is Nothing Then

            PositionTreeNode(rowHcapRace)

            RaceKey = rowHcapRace.RaceKey

            ' The description comes from MyState.MyHRRDB and not from the analysis row, so a race
            ' missing there leaves the labels unchanged.
            Dim rowRace As RENDALOR.TALTETO.BL.HRRDB.tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(RaceKey)

            If Not rowRace Is Nothing Then
                labRaceDescription.Text = String.Format("Class {0}, series {1}, {2} on {3:dd MMM yy HH:mm}.", rowRace.tblSeriesRow.tblClassesRow.Name, rowRace.tblSeriesRow.Name, rowRace.Name, rowRace.StartTimeDate)

                ' The race length is shown only when the race's class uses the DH handicap type.
                If rowRace.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes.DH Then
                    labMiles.Text = String.Format("Race length {0:0.00} nm", rowRace.Miles)
                    labMiles.Visible = True
                Else
                    labMiles.Visible = False
                End If
            End If


            ' For example, an average of 3600 corrected seconds with a threshold setting of 10
            ' gives 3600 × 1.10 = 3960 s, and the text reads 110% of average. CInt rounds the
            ' product to the nearest whole second.
            Dim PoorPerfThreshold As Integer = CInt(rowHcapRace.AvCorrectedSeconds * _
                                                          (1 + (State.AnalyseHcaps_PoorPerfThreshold / 100)))

            tslExplanation.Text = String.Format("Poor performer threshold ={0}s ({1}% of average corrected seconds)", PoorPerfThreshold, 100 + State.AnalyseHcaps_PoorPerfThreshold)


            ' A race with at least the minimum number of good performers can be excluded by the
            ' user, starting from its stored choice. A race with fewer is shown as excluded and
            ' locked. Setting Checked here raises CheckedChanged but not Click, so MyState.MyHRRDB
            ' is not written.
            If rowHcapRace.NumberGoodPerformances >= State.AnalyseHcaps_MinGoodPerformers Then
                chkExclude.Text = "Exclude from the boat and type statistics"
                chkExclude.Checked = rowHcapRace.UserExcludedFromStats
                chkExclude.Enabled = True
                ' A race that is excluded cannot be marked as uploaded.
                chkUploadedToRYAPY.Enabled = Not chkExclude.Checked
            Else
                chkExclude.Text = "Excluded because there are not enough good performers"
                chkExclude.Checked = True
                chkExclude.Enabled = False
                chkUploadedToRYAPY.Enabled = False
            End If
            ' The upload checkbox appears only for the RYA PY handicap type.
            chkUploadedToRYAPY.Visible = (HcapType = RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes.RYA_PY)
        Else
            RaceKey = -1
        End If


    End Sub

    ''' <summary>
    ''' Each tab index shows its own top-level output item: 0 race statistics, 1 boat statistics, 2
    ''' type statistics. The RYA PY menu and its separator appear only on tab 0 and only for the RYA
    ''' PY handicap type.
    ''' </summary>
    Private Sub SetupOutputMenuItems()
        If tcAnalyseHcaps.SelectedIndex = 0 Then
            msiRaceStats.Visible = True
            msiBoatStats.Visible = False
            msiTypeStats.Visible = False
        ElseIf tcAnalyseHcaps.SelectedIndex = 1 Then
            msiRaceStats.Visible = False
            msiBoatStats.Visible = True
            msiTypeStats.Visible = False
        ElseIf tcAnalyseHcaps.SelectedIndex = 2 Then
            msiRaceStats.Visible = False
            msiBoatStats.Visible = False
            msiTypeStats.Visible = True
        End If

        If tcAnalyseHcaps.SelectedIndex = 0 AndAlso HcapType = RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes.RYA_PY Then
            msiRYAPY.Visible = True
            Dim rowRace As RENDALOR.TALTETO.BL.HRRDB.tblRacesRow = MyState.MyHRRDB.tblRaces.FindByRaceKey(RaceKey)
            ' Single upload is enabled only when the current race exists in MyState.MyHRRDB and is
            ' neither uploaded nor excluded. A RaceKey of -1 finds no race and so disables it.
            mssiRYAPY_Single.Enabled = (rowRace IsNot Nothing) AndAlso chkUploadedToRYAPY.CheckState = CheckState.Unchecked AndAlso chkExclude.CheckState = CheckState.Unchecked
        Else
            msiRYAPY.Visible = False
        End If
        sepRYAPY.Visible = msiRYAPY.Visible
    End Sub

    Private Sub tcAnalyseHcaps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcAnalyseHcaps.SelectedIndexChanged
        ' The cursor in use is saved and set back in Finally, so it is restored even when a step
        ' fails.
        Dim CurrentCursor As Cursor = Me.Cursor
        Try
            Me.Cursor = Cursors.WaitCursor

            My.Forms.MDIform.HelpProvider1.SetHelpKeyword(My.Forms.MDIform, Me.HelpKeyword)
            ' Entering the boat or type tab recomputes both sets of statistics from the analysis,
            ' so exclusions changed on the race tab show up. The grid is then reloaded in its
            ' default ascending order, and the stored sort state is reset to match.
            If tcAnalyseHcaps.SelectedIndex = 1 Then
                oAnalysis.UpdateBoatAndTypeStats()
                bsBoatStats.DataSource = oAnalysis.HandicapDB.tblBoatStats.GetSortedBoatStatsList(tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo, HcapType)
                ' Clearing and then setting the grid's DataSource again makes it map its columns,
                ' as in the load handler.
                dgvBoatStats.DataSource = Nothing
                dgvBoatStats.DataSource = bsBoatStats
                BoatStatsSortOrder = tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo
                BoatStatsSortReverse = False
            ElseIf tcAnalyseHcaps.SelectedIndex = 2 Then
                oAnalysis.UpdateBoatAndTypeStats()
                bsTypeStats.DataSource = oAnalysis.HandicapDB.tblTypeStats.GetSortedTypeStatsList(tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Type, HcapType)
                dgvTypeStats.DataSource = Nothing
                dgvTypeStats.DataSource = bsTypeStats
                TypeStatsSortOrder = tblTypeStatsDataTable.Enum_TypeStatsSortOrder.Type
                TypeStatsSortReverse = False
            End If


        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - tcAnalyseHcaps_SelectedIndexChanged", ex)
        Finally
            Me.Cursor = CurrentCursor
        End Try
    End Sub

    Private Sub tvRaces_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvRaces.NodeMouseClick
        Try
            'Just ensure this isn't just the Class or Series node
            If e.Node.Parent IsNot Nothing AndAlso e.Node.Parent.Parent IsNot Nothing Then
                Dim InitialRowHcapRace As tblHcapRacesRow
                InitialRowHcapRace = CType(e.Node.Tag, tblHcapRacesRow)
                ' Moving bsRaces to the race's position raises CurrentChanged, which runs
                ' SetupForm and highlights this node again.
                bsRaces.Position = bsRaces.Find("RaceKey", InitialRowHcapRace.RaceKey)
            End If

        Catch ex As Exception
            Misc.ErrorMessage("AnalyseHcapsReviewForm - tvRaces_NodeMouseClick", ex)
        End Try
    End Sub
End Class
