Imports FENNEZO = RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.FileInOut
Imports RENDALOR.TALTETO.Outputs
Imports RENDALOR.UserControls.RendalorDateTimePicker
Imports i18n = RENDALOR.TALTETO.Outputs.Internationalisation

''' <summary>
''' MDI child that shows one series' results. Row 0 of the grid holds a Review button for each race
''' column, and the result rows follow it. The form owns oResultsOfSeries, disposes it on close, and
''' disposes it before replacing it on recalculation.
''' </summary>
Public Class ResultsofSeriesForm

#Region " Fields "
    'NOTE on Resources: All displayed (English) Strings are in the Strings table.
    'NOTE on Resources: All frequently used Strings are in the Resources table.

    Private Const ColumnsBeforeGoToSmallerFont As Int32 = 10
    ''' <summary>
    ''' WithEvents fields are rebound on each open, so schedule-closing and race-result events are
    ''' handled only for the most recently opened child form.
    ''' </summary>
    Private WithEvents frmAdminSchedule As AdminScheduleForm
    ''' <summary>
    ''' Reassigned on every Review click, so RaceResultChanged is heard only from the latest race
    ''' window.
    ''' </summary>
    Private WithEvents frmRaceResults As ResultsofRaceForm
    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    Private Const m_HelpKeyword As String = "Result of Series"

    ''' <summary>
    ''' Raised with a Nothing sender after the schedule form closes and after a race's results
    ''' change.
    ''' </summary>
    Public Event SeriesUpdated(ByVal sender As Object, ByVal e As EventArgs) 'Raised after the user calls up the window to add results to the race.
    Private oResultsOfSeries As ResultsOfSeries
    Private ReadOnly rowSeries As FENNEZO.tblSeriesRow
    Private ReadOnly SmallFont As Font
#End Region

#Region " Constructor "
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="thisSeries">The series to edit</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal thisSeries As FENNEZO.tblSeriesRow)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SmallFont = New Font(Font.FontFamily, 8)
        rowSeries = thisSeries
        ' Date.MaxValue as the cut-off takes every race in the series. The summary output builds
        ' its own copy with the second flag True.
        oResultsOfSeries = rowSeries.GetSeriesResults(Date.MaxValue, False, False)

    End Sub
#End Region

#Region " Protected Methods "
    ''' <summary>
    ''' Handles click for middle button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Protected Overrides Sub btnBaselineMiddle_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            'Start editing a new race sechedule.

            frmAdminSchedule = New AdminScheduleForm(rowSeries) With {.MdiParent = MDIform}
            frmAdminSchedule.Show()
        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - btnBaselineCancel_Click", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Handles click for right button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As EventArgs)
        'Commit
        MyState.MyHRRDB.RENDALORAcceptChanges()
        'Done
        Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub
#End Region

#Region " Event Handlers "
    Private Sub dgvResults_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvResults.CellClick
        'Opens the Race Result window on cick of a Race Result button.
        Try
            ' Only row 0 holds buttons, because PopulateDataGrid adds it before the result rows.
            ' Header clicks give RowIndex -1 and skip this branch.
            If e.RowIndex = 0 AndAlso e.ColumnIndex >= 0 Then
                Using thisCell = dgvResults.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    ' Tag is the race whose name equals the column name. A "Race*" column with no
                    ' matching race leaves Tag Nothing.
                    If TypeOf (thisCell) Is DataGridViewButtonCell Then
                        'Buuton was clicked
                        frmRaceResults = New ResultsofRaceForm(DirectCast(thisCell.Tag, FENNEZO.tblRacesRow), oResultsOfSeries) With {.MdiParent = MyState.MyMDIForm}
                        ' The cursor is saved and restored around Show, because building and
                        ' showing the race window can be slow.
                        Dim crs = Cursor
                        Cursor = Cursors.WaitCursor
                        frmRaceResults.Show()
                        Cursor = crs
                    End If
                End Using
            ElseIf e.ColumnIndex >= 0 Then
                'Column Header was clicked 
            Else
                'whole grid was clicked
            End If

        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - dgvResults_CellClick", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on load and again after schedule edits or result changes. SetupDataGrid clears and
    ''' rebuilds the columns each time.
    ''' </summary>
    Private Sub DisplayResultsOnScreen()
        'Enableds the form to re-display the results if the user comes back into the form..
        labClass.Text = rowSeries.tblClassesRow.Name
        labSeriesName.Text = rowSeries.NameAndTandemStatus
        ' Tandem series are shown in red, and only they get the source-series tooltip (see
        ' ttTandemSeriesSource_Popup).
        If rowSeries.IsTandem Then
            labSeriesName.ForeColor = Color.Red
        Else
            labSeriesName.ForeColor = SystemColors.ControlText
        End If

        If oResultsOfSeries.ResultsTable.Rows.Count > 0 Then
            'Put the Series comments in the footer
            txtFooter.Text = String.Empty
            For Each footnote As String In oResultsOfSeries.NotesRO
                txtFooter.Text &= footnote & vbCrLf
            Next
            'Now the results...
            Dim lst As List(Of FENNEZO.tblRacesRow) = Nothing
            'Fill in the Header label
            If oResultsOfSeries.ResultsTable.Rows.Count <= 0 Then
                labMessage.Text = "No results"
            Else
                If oResultsOfSeries.Series.IsProvisional Then
                    labMessage.Text = "Provisional"
                Else
                    labMessage.Text = "Validated"
                End If
                ' Races sorted by start time. Every race here must have a grid column named
                ' exactly race.Name, or the header lookup in SetupDataGrid fails.
                lst = rowSeries.GetRacesByStartTimeDate(True)
                SetupDataGrid(oResultsOfSeries.ResultsTable, lst)
                PopulateDataGrid(oResultsOfSeries.ResultsTable, lst)
            End If
            ' Only ever shrinks the font; a later redisplay with fewer columns keeps it small.
            SetFontSize()
        End If
    End Sub

    Private Sub msiAddRealignedhandicaps_Click(sender As Object, e As EventArgs) Handles msiAddRealignedhandicaps.Click
        Try
            'To realign the handicaps that are carried forward to the next 
            'series, set up a new boat register for the next series (the first day of which gets the visitor results and the
            'last day of which gets the resident results, and then add a new realignment for each boat  with, for each
            'boat, the hcap differential  effective on that day. All previous records and all realignment data in  the Race_Results_Discarded table
            'for that Series are deleted.

            'Find the relignment date effective for the next boat register.
            'we set the realign date to the day after the last day of racing
            'as the series may go up to 31Dec09 and it is silly to ask the 
            'sailor to start racing on New Years Eve.
            If oResultsOfSeries.RaceResults.Count <= 0 Then
                MessageBox.Show("There are no results in this series from which to derive realigned handicaps", Application.ProductName, _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else

                ' The last entry is taken as the latest race, so RaceResults is expected in
                ' start-time order.
                Dim LastRaceDate As DateTime = oResultsOfSeries.RaceResults(oResultsOfSeries.RaceResults.Count - 1).Race.StartTimeDate
                ' Proposes the day after the last race, with the time dropped. For example, a last
                ' race at 18:30 on 14 Sep proposes 15 Sep.
                Dim ds As New GetDateTimeDialogue(LastRaceDate.AddDays(1).Date, "New handicap valid from", Part.Calendar)
                If ds.ShowDialog = DialogResult.OK Then
                    oResultsOfSeries.AddRealignedHandicaps(ds.DateTime)
                    MessageBox.Show(String.Format("Realigned handicaps added for class '{0}'.{1}Go to the Boat Register if you want to see them.", oResultsOfSeries.Series.tblClassesRow.Name, vbCrLf), Application.ProductName, _
                                                  MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ds = Nothing
            End If
            
        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - msiAddRealignedhandicaps_Click", ex)
        End Try
    End Sub

    Private Sub frmAdminSchedule_AdminRaceScheduleFormClosing() Handles frmAdminSchedule.AdminRaceScheduleFormClosing
        'Update the form after a user has edited the Admin Schedule
        Dim crs = Cursor
        Try
            Cursor = Cursors.WaitCursor
            'Recalculate and redisplay the form
            If oResultsOfSeries IsNot Nothing Then oResultsOfSeries.Dispose()
            oResultsOfSeries = rowSeries.GetSeriesResults(Date.MaxValue, False, False)
            DisplayResultsOnScreen()

            'raise an event for the calling form
            RaiseEvent SeriesUpdated(Nothing, New EventArgs)

        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - frmAdminSchedule_AdminRaceScheduleFormClosing", ex)
        Finally
            Cursor = crs
        End Try

    End Sub

    Private Sub frmRaceResults_RaceResultChanged(ByVal sender As Object, ByVal e As ResultsofRaceForm.RaceResultChangedEventArgs) Handles frmRaceResults.RaceResultChanged
        'Updates the Series form and re-sets the results displayed.
        Try
            ' Only Result changes trigger a recalculation; other change kinds are ignored here.
            If e.Change = ResultsofRaceForm.RaceResultChangedEventArgs.WhatHasChanged.Result Then
                'There's lots going on here.
                '1. We need to re-calculate the series results.
                'We could assume that this code needed to be 
                'executed whenever the Results or entries for races change
                'But, for the sake of simplicity, we'll just do it when
                'we come back from the race results window.

                'We don't need to re-calculate the race results - 
                'That was done in the Race Results window.
                If oResultsOfSeries IsNot Nothing Then oResultsOfSeries.Dispose()
                ' The old results were disposed just above; this form keeps a single live
                ' instance.
                oResultsOfSeries = rowSeries.GetSeriesResults(Date.MaxValue, False, False)

                '5. If the additions or deletions affected any other open
                'windows on this series results, those results are re-calculated
                'and re-displayed using this routine
                DisplayResultsOnScreen()

                RaiseEvent SeriesUpdated(Nothing, New EventArgs)
            End If
        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - frmRaceResults_RaceResultChanged", ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves results and summary items. The sender decides both the document kind and
    ''' the destination. A click on the parent Results item, or Ctrl+P, prints the full results.
    ''' </summary>
    Private Sub msiOutputSeriesResults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
                    msiResults.Click, mssiExcelResults.Click, mssiPrintResults.Click, mssiWebResults.Click, _
                    msiResultsSummary.Click, mssiExcelSummary.Click, mssiPrintSummary.Click, mssiWebSummary.Click, _
                    mssiXMLResults.Click

        'Prints the Series results
        Dim crs = Cursor
        Try
            Cursor = Cursors.WaitCursor
            Dim doc As OutputDocument = Nothing
            ' These four senders build the full results document from the form's current results.
            If (sender Is msiResults OrElse _
                sender Is mssiExcelResults OrElse _
                sender Is mssiPrintResults OrElse _
                sender Is mssiWebResults) Then
                doc = Documents.GetSeriesResultsDoc(oResultsOfSeries, State.ClubName, _
                                                                State.TopLeftPrintImage, _
                                                                State.TopRightPrintImage, rowSeries.MarkProvisional, False, False)

            Else
                'make the summary document
                Using oResultsOfSeriesProcessed As ResultsOfSeries = rowSeries.GetSeriesResults(Date.MaxValue, True, False)
                    ' The processed results are disposed when the Using ends, after the summary
                    ' document has been built from them.
                    doc = Documents.GetSeriesResultsSummaryDoc(oResultsOfSeriesProcessed, State.ClubName, _
                                                           State.TopLeftPrintImage, _
                                                           State.TopRightPrintImage, _
                                                           rowSeries.MarkProvisional)
                End Using
            End If

            ' The parent menu items print, the same as their Print sub-items.
            If sender Is msiResults _
                OrElse sender Is mssiPrintResults _
                OrElse sender Is msiResultsSummary _
                OrElse sender Is mssiPrintSummary Then
                Misc.PrintPage(doc, MyState, True, Enum_DocType.SeriesResults, Me)

            ElseIf sender Is mssiWebResults _
                OrElse sender Is mssiWebSummary Then
                Misc.WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)

            ElseIf sender Is mssiExcelResults _
                OrElse sender Is mssiExcelSummary Then
                Misc.ExcelPage(doc, Me, SharedFileOps.GetSeriesFileName(rowSeries))
            ElseIf sender Is mssiXMLResults Then
                'Writing out the ISAF file of results
                sfdPathToISAFXMLFile.InitialDirectory = State.PathToISAFXMLFile.Substring(0, State.PathToISAFXMLFile.LastIndexOfAny({"\"c, "/"c}))
                sfdPathToISAFXMLFile.FileName = String.Format("ISAFXML_{0}_{1}", rowSeries.tblClassesRow.Name, rowSeries.Name)
                If sfdPathToISAFXMLFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    'the file save box has been opened
                    Using xr As New System.Xml.XmlTextWriter(sfdPathToISAFXMLFile.FileName, System.Text.Encoding.UTF8)
                        ' The xml file is already created by the writer before the stylesheet
                        ' question is asked.
                        xr.WriteStartDocument()
                        If MessageBox.Show("Do you want to include an xsl stylesheet?", _
                                           State.MyAssemblyInfo.ProductName, _
                                           MessageBoxButtons.YesNo, _
                                           MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                            ' The stylesheet name placed in the xml must match the file name
                            ' written beside it below.
                            oResultsOfSeries.Results_ISAF_XRR(State.IsDebug, "ShowISAFResults.xslt").WriteTo(xr)
                            ' The name must match the embedded resource's full name in this
                            ' assembly.
                            Using sr As New System.IO.StreamReader(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.ShowISAFResults.xslt"))
                                'This writes the xslt beside the ISAF xml results, where it can be edited.
                                Dim stylesheet As String = String.Format("{0}\ShowISAFResults.xslt", sfdPathToISAFXMLFile.FileName.Substring(0, sfdPathToISAFXMLFile.FileName.LastIndexOfAny({"\"c, "/"c})))
                                ' Overwrites any stylesheet of the same name in the target folder,
                                ' because append is False.
                                MyState.myComputer.FileSystem.WriteAllText(stylesheet, _
                                                                         sr.ReadToEnd(), False, System.Text.Encoding.UTF8)
                            End Using

                        Else

                            oResultsOfSeries.Results_ISAF_XRR(State.IsDebug, String.Empty).WriteTo(xr)
                        End If
                    End Using
                    ' Remembered so the next export starts in the same folder.
                    State.PathToISAFXMLFile = sfdPathToISAFXMLFile.FileName
                    MessageBox.Show(String.Format("ISAF XML file of the results written to: '{0}'", sfdPathToISAFXMLFile.FileName), _
                                    String.Empty, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - msiOutputSeriesResults_Click", ex)
        Finally
            ' Finally restores the cursor even when output fails.
            Cursor = crs
        End Try
    End Sub
    Private Sub msiResults_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles _
                msiResults.DropDownOpening
        ' The discards and scoring exports are offered only in debug mode.
        mssiXML_Discards.Visible = State.IsDebug
        mssiXML_Scoring.Visible = State.IsDebug
    End Sub

    Private Sub mssiSailRacer_Click(sender As System.Object, e As System.EventArgs) Handles mssiSailRacer.Click
        'Exports a series file to Sail Racer
        Dim crs = Cursor
        Try
            Cursor = Cursors.WaitCursor
            ' Uploads from the series row, not from the results computed by this form.
            SailRacerIF.UploadSeries(rowSeries, State.ClubName, State.EmailFromAddress, State.SailRacerEvent)
        Catch ex As Exception
            Misc.ErrorMessage("ResultsOfSeriesForm - mssiSailRacer_Click", ex)
        Finally
            Cursor = crs
        End Try
    End Sub

    ''' <summary>
    ''' Handles the debug-only discards and scoring exports, using the same save dialog as the ISAF
    ''' results.
    ''' </summary>
    Private Sub mssiXML_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
                        mssiXML_Discards.Click, mssiXML_Scoring.Click
        'Writing out the ISAF file of  scoring or discards
        If sfdPathToISAFXMLFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            'the file save box has been opened
            Using xr As New System.Xml.XmlTextWriter(sfdPathToISAFXMLFile.FileName, System.Text.Encoding.UTF8)
                xr.WriteStartDocument()
                If sender Is mssiXML_Discards Then
                    oResultsOfSeries.Results_ISAF_Discards.WriteTo(xr)
                ElseIf sender Is mssiXML_Scoring Then
                    oResultsOfSeries.Results_ISAF_Scoring.WriteTo(xr)
                End If
                MessageBox.Show(String.Format("ISAF XML file written to: '{0}'", sfdPathToISAFXMLFile.FileName), _
                                String.Empty, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Must run after SetupDataGrid. Each row carries one cell per ResultsTable column, in the same
    ''' order as the grid columns.
    ''' </summary>
    Private Sub PopulateDataGrid(ByVal ResultsTable As DataTable, ByVal RaceList As List(Of FENNEZO.tblRacesRow))
        Using dgr As New DataGridViewRow
            For cntCol As Int32 = 0 To ResultsTable.Columns.Count - 1
                Using dgc As DataColumn = ResultsTable.Columns(cntCol)
                    ' Columns whose names begin with "Race" get a Review button; all other cells
                    ' in row 0 stay empty.
                    If dgc.ColumnName Like "Race*" Then
                        Using cll As New DataGridViewButtonCell() With {.Value = "Review"}
                            For Each race As FENNEZO.tblRacesRow In RaceList
                                ' Case-sensitive match. If several races share a name, the last
                                ' one in the list wins.
                                If String.Compare(race.Name, dgc.ColumnName, False) = 0 Then
                                    cll.Tag = race
                                End If
                            Next
                            dgr.Cells.Add(cll)
                        End Using
                    Else
                        Using cll As New DataGridViewTextBoxCell() With {.Value = String.Empty}
                            dgr.Cells.Add(cll)
                        End Using
                    End If
                End Using
            Next
            dgvResults.Rows.Add(dgr)
        End Using

        For cntRow As Int32 = 0 To ResultsTable.Rows.Count - 1
            ' One string per column; DBNull values become empty strings via ToString.
            Dim row(ResultsTable.Columns.Count - 1) As String
            For cntCol As Integer = 0 To ResultsTable.Columns.Count - 1
                row(cntCol) = ResultsTable.Rows(cntRow)(cntCol).ToString
            Next
            dgvResults.Rows.Add(row)
        Next
    End Sub

    Private Sub ResultsofSeriesForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If oResultsOfSeries IsNot Nothing Then oResultsOfSeries.Dispose()
    End Sub

    Private Sub SeriesResultsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            SetupForm()
            DisplayResultsOnScreen()
            ' Points the MDI parent's help at this form's topic.
            MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
            Dim sb As New Text.StringBuilder
            Dim first As Boolean = True
            ' Misc.ToolTipNewLine goes between entries only. Three source series give two
            ' separators.
            For Each SeriesS As String In rowSeries.TandemSourceSeriesStringList
                If Not first Then sb.Append(Misc.ToolTipNewLine)
                first = False
                sb.Append(SeriesS)
            Next
            ' Replaces the designer's placeholder tooltip text.
            ttTandemSeriesSource.SetToolTip(labSeriesName, sb.ToString)


        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - SeriesResultsForm_Load", ex)
        End Try
    End Sub
#End Region

#Region " Private Methods "
    ''' <summary>
    ''' With the threshold of 10, a grid of 11 or more columns switches to the 8-point font.
    ''' </summary>
    Private Sub SetFontSize()
        'Makes the font smaller when there are many columns
        If dgvResults.Columns.Count > ColumnsBeforeGoToSmallerFont Then
            dgvResults.Font = SmallFont
        End If
    End Sub

    Private Sub SetupForm()
        btnBaselineMiddle.Visible = True
        btnBaselineMiddle.Text = "Setup series"
        ' Tools is shown only for progressive-handicap classes. miTools_DropDownOpening rechecks
        ' each item when the menu opens.
        miTools.Visible = rowSeries.tblClassesRow.IsProgressiveHcap 'Tools menu

    End Sub

    Private Sub SetupDataGrid(ByVal ResultsTable As DataTable, ByVal RaceList As List(Of FENNEZO.tblRacesRow))
        dgvResults.Columns.Clear()
        For Each dc As DataColumn In ResultsTable.Columns
            Using dgc As New DataGridViewTextBoxColumn
                dgc.Name = dc.ColumnName
                ' Race, Hcap and Nt Pts columns are centred at a fixed width of 60. Hcap and Nt
                ' Pts are matched case-insensitively.
                Dim CenteredField As Boolean = (dgc.Name Like "Race*") OrElse (String.Compare(dgc.Name, "Hcap", True) = 0) _
                    OrElse (String.Compare(dgc.Name, "Nt Pts", True) = 0)
                ' Sorting is disabled so row 0, the button row, stays on top.
                dgc.SortMode = DataGridViewColumnSortMode.NotSortable
                dgc.MinimumWidth = 55
                If CenteredField Then   'Race Fields, Hcap and Nt Pts
                    dgc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    dgc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    dgc.Width = 60
                Else
                    dgc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    dgc.Resizable = DataGridViewTriState.True
                    If String.Compare(dgc.Name, "Name", True) = 0 Then
                        ' Name takes the leftover width; other text columns size to their content.
                        dgc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    Else
                        dgc.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                    End If
                End If
                dgvResults.Columns.Add(dgc)
            End Using
        Next
        'Fix the Header text for each race column
        For Each race As FENNEZO.tblRacesRow In RaceList
            ' For example, "Race 3" starting 5 Jul gets the header "Race 3", a line break, then
            ' "5Jul". The month name follows the current culture.
            dgvResults.Columns(race.Name).HeaderText = race.Name & vbCrLf & race.StartTimeDate.ToString("dMMM")
            'Deal with race weightings
            If race.Weight <> 100 Then dgvResults.Columns(race.Name).HeaderText &= String.Format("{0}{1}%", vbCrLf, race.Weight)
            'Deal with non-exludable races
            If race.IsNonExcludable Then dgvResults.Columns(race.Name).HeaderText &= String.Format("{0}Non-Ex", vbCrLf)
            'Deal with validated races
            If race.Status_Typed = RaceStatus.Validated Then dgvResults.Columns(race.Name).HeaderText &= String.Format("{0}Validated", vbCrLf)

        Next

    End Sub

#End Region

    Private Sub ttTandemSeriesSource_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles ttTandemSeriesSource.Popup
        ' Suppresses the tooltip for non-tandem series, so only tandem series list their sources.
        If Not rowSeries.IsTandem Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Handicap history is offered only when the series' class is NHC.
    ''' </summary>
    Private Sub miSeriesResults_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles miSeriesResults.DropDownOpening
        'Control the visibility of the items on the Series Results menu
        'At this stage I can find no reason why the Handicap history
        'of one boat is useful - it only needs tbe done for the whole
        'series.
        'Apart from that, show handicap history for NHC banded series only.
        msiHandicapHistory.Visible = oResultsOfSeries.Series.tblClassesRow.IsNHC

    End Sub

    Private Sub msiHandicapHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
                        msiHandicapHistory.Click, mssiPrintHandicapHistory.Click, _
                        mssiExcelHandicapHistory.Click, mssiWebHandicapHistory.Click

        ' The same handicap history document is built for every destination.
        Try
            'This merely makes the doc, processing takes place in OutputDocument
            Dim doc As OutputDocument = Documents.GetHcapHistoryProgressiveDoc(oResultsOfSeries, _
                                                                            State.ClubName, _
                                                                            State.TopLeftPrintImage, _
                                                                            State.TopRightPrintImage)


            ' The parent menu item prints, the same as its Print sub-item.
            If sender Is msiHandicapHistory OrElse sender Is mssiPrintHandicapHistory Then
                Misc.PrintPage(doc, MyState, True, Enum_DocType.HcapHistory, Me)

            ElseIf sender Is mssiExcelHandicapHistory Then
                ' Excel output uses the fixed name "HandicapHistory", not a per-series name.
                Misc.ExcelPage(doc, Me, "HandicapHistory")

            ElseIf sender Is mssiWebHandicapHistory Then
                Misc.WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            End If

        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - msiHandicapHistory_Click", ex)
        End Try
    End Sub

    Private Sub msiRemoveRealignedHandicaps_Click(sender As Object, e As EventArgs) Handles msiRemoveRealignedHandicaps.Click
        Try
            Dim lst = rowSeries.GetRacesByStartTimeDate(True)
            Dim LastRace As FENNEZO.tblRacesRow = Nothing
            ' Only the existence of at least one race is checked here, not whether any results
            ' exist.
            If lst.Count >= 1 Then
                LastRace = lst(lst.Count - 1)
            End If
            If LastRace Is Nothing Then
                MessageBox.Show("There are no results in this series and no realigned handicaps", Application.ProductName, _
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                rowSeries.RemoveRealignedHandicaps()
            End If


        Catch ex As Exception
            Misc.ErrorMessage("SeriesResultsForm - msiRemoveRealignedHandicaps_Click", ex)
        End Try
    End Sub

    Private Sub miTools_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles miTools.DropDownOpening
        msiAddRealignedhandicaps.Visible = rowSeries.tblClassesRow.IsProgressiveHcap
        ' Remove is offered only when this series already has realigned handicaps.
        msiRemoveRealignedHandicaps.Visible = rowSeries.tblClassesRow.IsProgressiveHcap AndAlso rowSeries.HasRealignedHandicaps
    End Sub
End Class
