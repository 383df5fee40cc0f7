' Lets the user choose racing series, runs a handicap analysis over them and shows a summary grid
' with one row per handicap type. When the form is first shown, a dialogue asks for the series,
' and cancelling it closes the form. DoAnalysisAndStoreResults disposes any earlier analysis,
' builds a new one from the shared database, the reference tables and the State settings, and
' binds its summary table to the grid. Clicking a Review cell opens a review form that is handed
' the same analysis object. The filter menu reruns the analysis with a newly chosen series list.
Imports RENDALOR.TALTETO.BL

Public Class AnalyseHandicapsSummaryForm
    Inherits MDIChildBaseForm
    ''' <summary>
    ''' Series from the last dialogue closed with OK. It stays Nothing until then, and it is passed
    ''' both to the analysis and back into the filter dialogue.
    ''' </summary>
    Private SeriesList As List(Of HRRDB.tblSeriesRow)
    Private Const m_HelpKeyword As String = "Analyse Handicaps"
    ''' <summary>
    ''' The current analysis. It is Nothing until the first OK, and it is disposed and replaced on
    ''' each rerun.
    ''' </summary>
    Private oAnalysis As AnalyseHcaps.HcapAnalysis

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dgvSummary.AutoGenerateColumns = False

    End Sub

    Private Sub AnalyseHandicapsSummaryForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The guard matters because cancelling the first dialogue closes the form before any
        ' analysis exists.
        If oAnalysis IsNot Nothing Then oAnalysis.Dispose()
    End Sub

    Private Sub AnalyseHandicapsSummaryForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '===============================================================================================
        Try
            '---- load user message
            rtbInstructions.LoadFile(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.AnalyseHandicapsInstructions.rtf"), RichTextBoxStreamType.RichText)
            ' Commits pending edits in the shared database, so every row state becomes Unchanged.
            MyState.MyHRRDB.AcceptChanges()

            '---- help file
            MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
        Catch ex As Exception
            ErrorMessage("AnalyseForm - AnalyseForm_Load", ex)
        End Try
    End Sub

    Private Sub AnalyseHandicapsSummaryForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        '===============================================================================================
        '----  Run the analysis
        Try
            ' Offers every series in the database, with tandem series included or left out by the
            ' stored setting. OK keeps the selection and runs the analysis, and any other result
            ' closes the form.
            Using dlg As New SelectSeriesDialogue(State.AnalyseHcaps_IncludeTandem,
                                 False, "Select series to analyse", MyState.MyHRRDB.tblSeries.GetAllSeries(False, State.AnalyseHcaps_IncludeTandem), False, False, False)
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SeriesList = dlg.SelectedSeries
                    DoAnalysisAndStoreResults()
                Else
                    Close()
                End If
            End Using
        Catch e1 As Exception
            ErrorMessage("AnalyseHandicapsSummaryForm_Shown", e1)
        End Try
    End Sub

    Protected Overrides Sub btnBaselineRight_Click(sender As Object, e As EventArgs)
        ' Disposes the analysis before closing, and only then hands over to the base button
        ' handler.
        If oAnalysis IsNot Nothing Then oAnalysis.Dispose()
        Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Private Sub dgvSummary_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvSummary.CellClick
        Dim OldCursor = Cursor
        Try
            ' Acts only on cells in the Review column. Header clicks give negative indexes and are
            ' ignored.
            If e.ColumnIndex >= 0 AndAlso
                e.RowIndex >= 0 AndAlso
                String.Compare(dgvSummary.Columns(e.ColumnIndex).Name, "colReview", False) = 0 Then
                Cursor = Cursors.WaitCursor
                ' The grid is bound through a BindingSource to a DataTable, so each bound item is
                ' a DataRowView whose Row is the typed summary row.
                Dim row As AnalyseHcaps.HcapDB.tblSummaryRow = DirectCast(DirectCast(dgvSummary.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, AnalyseHcaps.HcapDB.tblSummaryRow)
                If row IsNot Nothing Then
                    ' A handicap type with no sailed races gets a message naming the type from its
                    ' key, and no review form opens.
                    If row.Races_Sailed <= 0 Then
                        MessageBox.Show(
                            String.Format("There are no analysable races for handicap type {0}",
                                [Enum].GetName(GetType(RENDALORBase.HcapTypes), row.HcapTypeKey)),
                                State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Question)
                    Else
                        ' The review form is an MDI child and shares this form's analysis instance
                        ' rather than building its own.
                        Dim AnalysisReviewForm As New AnalyseHcapsReviewForm(CType(row.HcapTypeKey, RENDALORBase.HcapTypes), oAnalysis)
                        AnalysisReviewForm.MdiParent = MyState.MyMDIForm
                        AnalysisReviewForm.Tag = Me ' allow relevant menus to be attached later.
                        AnalysisReviewForm.Show()
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AnalyseHandicapsResultsForm - dgvSummary_CellClick", ex)
        Finally
            Cursor = OldCursor
        End Try
    End Sub

    Private Sub DoAnalysisAndStoreResults()
        ' The cursor is restored in Finally. Exceptions are not caught here but reach the handlers
        ' in the Shown and filter click methods.
        Dim OldCursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            If oAnalysis IsNot Nothing Then oAnalysis.Dispose()
            oAnalysis = New AnalyseHcaps.HcapAnalysis(MyState.MyHRRDB,
                                                SeriesList,
                                                MyState.MyRefTables,
                                                State.AnalyseHcaps_PoorPerfThreshold,
                                                State.AnalyseHcaps_UseTopThirds,
                                                State.AnalyseHcaps_MinGoodPerformers,
                                                State.AnalyseHcaps_IncludeTandem)
            ' The summary table has to be built before binding, because the grid shows tblSummary
            ' from HandicapDB.
            oAnalysis.MakeSummaryTable()
            '---- assign the results to the appropriate Data Table Views
            '---- 1. HcapTypes
            bsHcapTypes.DataSource = MyState.MyRefTables

            '---- 2. Analysis summary
            bsAnalyseHcaps_Summary.DataSource = oAnalysis.HandicapDB
            ' The sort by type is set here, on the real table: Mono's BindingSource cannot sort the
            ' designer's placeholder list, and its grid maps the columns only when handed its
            ' DataSource again.
            bsAnalyseHcaps_Summary.DataMember = "tblSummary"
            bsAnalyseHcaps_Summary.Sort = "HcapTypeKey"
            ' Clearing the DataSource and setting it again makes the grid map its columns to the
            ' newly bound table.
            dgvSummary.DataSource = Nothing
            dgvSummary.DataSource = bsAnalyseHcaps_Summary

        Finally
            Cursor.Current = OldCursor
        End Try
    End Sub

    Private Sub miClose_Click(sender As Object, e As EventArgs) Handles miClose.Click
        Try
            btnBaselineRight.PerformClick()
        Catch ex As Exception
            ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    Private Sub miFilter_DropDownOpening(sender As Object, e As EventArgs) Handles miFilter.DropDownOpening
        ' The caption is chosen each time the menu opens, from the item's current Checked state.
        If msiFilterBySeries.Checked Then
            msiFilterBySeries.Text = "Analyse all series"
        Else
            msiFilterBySeries.Text = "Analyse selected series only"
        End If
    End Sub

    Public Shared ReadOnly Property HelpKeyword As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Private Sub msiFilterBySeries_Click(sender As Object, e As EventArgs) Handles msiFilterBySeries.Click
        Try
            ' Unlike the first dialogue, this one starts from the current selection. Cancelling
            ' leaves the existing analysis and grid as they are.
            Using dlg As New SelectSeriesDialogue(State.AnalyseHcaps_IncludeTandem, False, "Select series to analyse", SeriesList, False, False, False)
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SeriesList = dlg.SelectedSeries
                    '---- now, repeat the analysis
                    DoAnalysisAndStoreResults()
                End If
            End Using
        Catch ex As Exception
            ErrorMessage("msiFilterBySeries_CheckStateChanged", ex)
        End Try
    End Sub

End Class
