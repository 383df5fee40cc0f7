Partial Public Class AdminScheduleForm
    Inherits RENDALOR.TALTETO.UI.MDIChildBaseForm

    ''' <summary>
    ''' Colours given as RGB, for example (0, 0, 127) is half-intensity blue.
    ''' </summary>
    Private ClassColour As Color = Color.FromArgb(0, 0, 127)
    Private SeriesColour As Color = Color.FromArgb(0, 127, 0)
    Private TandemRaceColour As Color = Color.FromArgb(255, 127, 127)
    Private TandemSeriesColour As Color = Color.FromArgb(127, 0, 0)

    Public Delegate Sub AdminRaceScheduleFormClosingEventHandler()

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dgvRaces.AutoGenerateColumns = False
    End Sub

    ''' <summary>
    ''' Opens the form fixed on one series. The restriction is applied in Load.
    ''' </summary>
    Public Sub New(ByVal thisSeries As BL.HRRDB.tblSeriesRow)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dgvRaces.AutoGenerateColumns = False
        LimitedToThisSeries = thisSeries
    End Sub

#Region " Private members "
    ''' <summary>
    ''' Find the tvByClass node that points to the supplied series
    ''' </summary>
    ''' <returns>A tvByClass node or NOTHING if not found</returns>
    ''' <remarks></remarks>
    Private Function FindSeriesNode(ByVal thisSeries As BL.HRRDB.tblSeriesRow) As TreeNode

        Dim nodeFound As TreeNode = Nothing
        If thisSeries IsNot Nothing Then
            For Each nodeClass As TreeNode In tvByClass.Nodes
                For Each nodeSeries As TreeNode In nodeClass.Nodes
                    ' Matching is by reference to the same row object, and the loop does not stop
                    ' on a match, so if a series appears under more than one class the last node
                    ' found is returned. Only class nodes and their direct children are searched.
                    If CType(nodeSeries.Tag, BL.HRRDB.tblSeriesRow) Is thisSeries Then
                        nodeFound = nodeSeries
                    End If
                Next
            Next

        End If
        Return nodeFound

    End Function
    Private Function GetClassRow() As BL.HRRDB.tblClassesRow
        Dim classRow As BL.HRRDB.tblClassesRow = Nothing
        ' A selected series takes precedence. Otherwise a class is returned only when a top-level
        ' node is selected, since class nodes have no parent.
        If rowSeries Is Nothing Then
            If tvByClass.SelectedNode IsNot Nothing Then
                'No Series selected
                'A Class may be selected. A class has no parent. When this node is selected, we probably
                'want to select scratches for the class (ie no selected series)
                If tvByClass.SelectedNode.Parent Is Nothing Then
                    classRow = CType(tvByClass.SelectedNode.Tag, BL.HRRDB.tblClassesRow)
                End If
            End If
        Else
            classRow = rowSeries.tblClassesRow
        End If
        Return classRow
    End Function

    Private Function GetFirstClass() As BL.HRRDB.tblClassesRow
        Dim classRow As BL.HRRDB.tblClassesRow = Nothing

        ' find the first series that has races;
        ' else find the first series in the class list

        Dim firstSeries As BL.HRRDB.tblSeriesRow = GetFirstSeries()
        If firstSeries Is Nothing Then
            'No Series - add scratched race to first tblClass if any
            Dim cl As List(Of BL.HRRDB.tblClassesRow) = MyState.MyHRRDB.tblClasses.GetClasses(False)
            ' With no classes at all, Nothing is returned.
            If cl.Count > 0 Then
                classRow = cl(0)
            End If
        Else
            classRow = firstSeries.tblClassesRow
        End If
        Return classRow

    End Function

    Private Function GetFirstSeries() As BL.HRRDB.tblSeriesRow
        Dim firstSeries As BL.HRRDB.tblSeriesRow = Nothing

        ' The first race in the list returned by GetRaces(False) decides the series. Only when
        ' there are no races does the first series in the series list apply.
        Dim allRaces As List(Of BL.HRRDB.tblRacesRow) = MyState.MyHRRDB.tblRaces.GetRaces(False)
        If allRaces.Count > 0 Then
            firstSeries = allRaces(0).tblSeriesRow
        Else
            Dim ser As List(Of BL.HRRDB.tblSeriesRow) = MyState.MyHRRDB.tblSeries.GetAllSeries(False, True)
            If ser.Count > 0 Then
                firstSeries = ser(0)
            End If
        End If
        Return firstSeries

    End Function

#End Region

#Region " Base Class override methods "

    ''' <summary>
    ''' Notify listeners that the form is closing
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AdminScheduleForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Raised on every close, whether started by the user or by the baseline button.
        RaiseEvent AdminRaceScheduleFormClosing()
    End Sub
    ''' <summary>
    ''' Allow the user to tab to the next series but stay within this UI / Form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AdminScheduleForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' Page Down or Right moves to the next series, and Page Up or Left to the previous
            ' one. e.Handled stops the key being processed further.
            If e.KeyCode = Windows.Forms.Keys.Next OrElse e.KeyCode = Windows.Forms.Keys.Right Then 'Tab Right
                bsSeries.MoveNext()
                e.Handled = True
            ElseIf e.KeyCode = Windows.Forms.Keys.Prior OrElse e.KeyCode = Windows.Forms.Keys.Left Then 'Tab Left
                bsSeries.MovePrevious()
                e.Handled = True
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - AdminScheduleForm_KeyDown", ex)
        End Try
    End Sub

    Private Sub AdminScheduleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Accepts any pending changes in the shared dataset before the form binds to it.
            MyState.MyHRRDB.AcceptChanges()
            ' Series are ordered by start time before the data sources and tree are built from
            ' them.
            MyState.MyHRRDB.tblSeries.SetOrder(BL.RENDALORBase.SeriesOrder.FirstRace)
            SetDataSources()
            LoadTreeViewControl()
            If LimitedToThisSeries IsNot Nothing Then
                'Enhancement 567
                'Initially select a particular series - this will disable nav buttons and tvByClass selection
                rowSeries = LimitedToThisSeries
                ' Limited to one series: series navigation and tree selection are disabled, and
                ' the race status column is hidden.
                bnSeries.Enabled = False
                tvByClass.ForeColor = Color.Gray
                Dim thisSeriesNode As TreeNode = FindSeriesNode(rowSeries)
                ' The tree is only collapsed when the series node is found under a class.
                If thisSeriesNode IsNot Nothing AndAlso thisSeriesNode.Parent IsNot Nothing Then
                    'Collapse tree so we can ignore it (in terms of its width on the display)
                    tvByClass.CollapseAll()
                    thisSeriesNode.Parent.Expand()
                End If
                tvByClass.Enabled = False
                dgvRaces.Columns("colRaceStatus").Visible = False
            End If
            ' Called directly so the series-dependent columns and controls are set once after
            ' load. It does nothing unless rowSeries is already set.
            Call bsSeries_CurrentChanged(Nothing, Nothing)

            MDIform.HelpProvider1.SetHelpKeyword(MDIform, Me.HelpKeyword)

        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - AdminScheduleForm_Load", ex)
        End Try

    End Sub

#End Region

#Region " Control event handelers "

    Private Sub bsSeries_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bsSeries.CurrentChanged
        Try
            ' rowSeries is only replaced here once it is already set. It is then taken from the
            ' binding source's current row.
            If rowSeries IsNot Nothing Then
                rowSeries = CType(CType(bsSeries.Current, DataRowView).Row, BL.HRRDB.tblSeriesRow)

                ' Make Echo blend box visible only if classtype is Echo
                Dim b As Boolean = (rowSeries.tblClassesRow.HcapType_Typed = BL.RENDALORBase.HcapTypes.Echo)
                labEchoBlend.Visible = b
                numEchoBlend.Visible = b

                'Task 659 disallow Average Lap Times for NHC classes
                SeriesSwitchesControl21.HcapMustVary = rowSeries.tblClassesRow.IsNHC
                SeriesSwitchesControl21.HcapMustNotVary = rowSeries.tblClassesRow.IsLevel

                ' Average lap times are denied when the class is level either by its flag or by
                ' its handicap type.
                SeriesSwitchesControl21.DenyAverageLap = (rowSeries.tblClassesRow.IsLevel OrElse rowSeries.tblClassesRow.HcapType_Typed = BL.RENDALORBase.HcapTypes.Level)

                'Enh166 - Only allow number of combination races => 2 or more
                Dim numRacesInSeries As Integer = rowSeries.GettblRacesRows.Length
                ' Weight and non-discardable settings only apply across combined races, so they
                ' are hidden for a series with fewer than two races.
                dgvRaces.Columns("colWeight").Visible = numRacesInSeries >= 2
                dgvRaces.Columns("colNonDiscardable").Visible = numRacesInSeries >= 2

                ' Tandems cannot run Pursuits
                dgvRaces.Columns("colPursuit").Visible = Not rowSeries.IsTandem

            End If

        Catch nre As NullReferenceException
            ' transient effect - recovers after event handler or Form_Load completes
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - bsSeries_CurrentChanged", ex)
        End Try
    End Sub
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Validate first so a pending grid or field edit is pushed into the data before the
        ' changes are accepted.
        Me.Validate()
        MyState.MyHRRDB.RENDALORAcceptChanges()
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Private Sub numEchoBlend_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles numEchoBlend.Validating
        ' Before the binding takes Value into the series: Mono can lose a one-digit edit.
        RENDALOR.TALTETO.BL.TakeTypedNumbers(numEchoBlend)
    End Sub

    Private Sub cmbScoring_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbScoring.Validated
        ' Handles entry in Series NEW state
        ShowThisSeries()
    End Sub

    Private Sub cmsiPrintPursuitStartTimes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsiPrintPursuitStartTimes.Click
        Try
            If rowSeries IsNot Nothing Then
                ' iRace is a grid row index set when the race menu opens, with -1 meaning no
                ' pursuit race was under the selection. The race bound to that grid row is
                ' looked up among the series' races, so the grid's sort order does not matter.
                If iRace >= 0 AndAlso iRace < dgvRaces.Rows.Count Then
                    Dim races As List(Of BL.HRRDB.tblRacesRow) = rowSeries.GetRacesByStartTimeDate(False)
                    Dim iSorted As Integer = races.IndexOf(TryCast(dgvRaces.Rows(iRace).DataBoundItem, BL.HRRDB.tblRacesRow))
                    ' The race must still be in the series, because the races may have changed since the menu opened.
                    If iSorted >= 0 Then
                        Using dia As PursuitStartTimesDialogue = New PursuitStartTimesDialogue(races(iSorted))
                            If dia.ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' The dialogue's start time and pursuit details are written to the
                                ' race before the document is built, so the output reflects them.
                                ' Cancelling the dialogue leaves the race unchanged.
                                races(iSorted).StartTimeDate = dia.ScratchStartTime
                                races(iSorted).PursuitDetails = dia.PursuitDetails

                                Dim doc As Outputs.OutputDocument = Outputs.Documents.GetPursuitStartTimesDoc(races(iSorted), dia.PursuitOutputType, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage)

                                Select Case dia.OutputType
                                    Case Outputs.Enum_OutputType.Printout
                                        Call Misc.PrintPage(doc, MyState, True, Outputs.Enum_DocType.PursuitStartTimes, Me)

                                    Case Outputs.Enum_OutputType.WebPage
                                        Call Misc.WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)

                                    Case Outputs.Enum_OutputType.ExcelSpreadsheet
                                        Misc.ExcelPage(doc, Me, "PursuitStartTimes")

                                End Select
                            End If

                        End Using

                    End If
                End If
            End If


        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - cmsiPrintPursuitStartTimes_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Outputs races on display for the selected Class or Series, in chronological order 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmsiSeries_OutputRaces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsiSeries_OutputRaces.Click, cmssiSeries_PrintRaces.Click, cmssiSeries_WebRaces.Click, cmssiSeries_ExcelRaces.Click
        'The sender (user option) can be
        '   cmsiSeries_OutputRaces:         display preview or print races
        '   cmssiSeries_ExcelRaces:         export to excel
        '   cmssiSeries_PrintRaces:         send directly to printer
        '   cmssiSeries_WebRaces:           output to browser (as HTML)
        Try
            'Place the races to be output in a List(of tblRacesRow)
            Dim lr As New List(Of BL.HRRDB.tblRacesRow) 'List of Races
            ' A top-level node is a class and its Tag is a class row. A child node's Tag is a
            ' series row.
            If tvByClass.SelectedNode.Parent Is Nothing Then
                'A Class is selected - output all races in the series
                Dim sers As BL.HRRDB.tblSeriesRow() = CType(tvByClass.SelectedNode.Tag, BL.HRRDB.tblClassesRow).GettblSeriesRows
                For Each series As BL.HRRDB.tblSeriesRow In sers
                    Array.ForEach(series.GettblRacesRows(), AddressOf lr.Add)
                Next
            Else
                'A Series defines the races to be output
                Array.ForEach(CType(tvByClass.SelectedNode.Tag, BL.HRRDB.tblSeriesRow).GettblRacesRows(), AddressOf lr.Add)
            End If
            ' An empty list produces a message instead of an empty document.
            If lr.Count > 0 Then
                'Sort races into time order
                lr.Sort(New BL.CompareRaceStarts)
                Dim doc As Outputs.OutputDocument = Outputs.Documents.GetRacesListDoc(State.ClubName, lr, MyState.MyHRRDB, State.TopLeftPrintImage, State.TopRightPrintImage)

                If sender Is cmssiSeries_WebRaces Then
                    Call Misc.WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)

                ElseIf sender Is cmsiSeries_OutputRaces OrElse sender Is cmssiSeries_PrintRaces Then
                    Call Misc.PrintPage(doc, MyState, True, Outputs.Enum_DocType.AllRaces, Me)

                ElseIf sender Is cmssiSeries_ExcelRaces Then
                    Misc.ExcelPage(doc, Me, "Races")

                End If
            Else
                MessageBox.Show("There are no races to output.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            Misc.ErrorMessage("cmsiSeries_OutputRaces_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Make the option for adding races invisible if we have clicked on a class name
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmsRaces_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsRaces.Opening
        Try
            ' Tandem series get no race menu at all.
            If rowSeries IsNot Nothing AndAlso rowSeries.IsTandem Then
                e.Cancel = True
            Else
                Dim b As Boolean = rowSeries IsNot Nothing
                Dim c As Boolean = False
                If b Then
                    If rowSeries.GettblRacesRows().Length > 0 Then
                        c = True
                    End If
                End If
                cmsiRace_NewRace.Visible = b
                ' The copy options for a new race one day, one week or some hours later are only
                ' offered when the series already has a race.
                cmsiRace_NewRace1Day.Visible = If(b = False, False, c)
                cmsiRace_NewRace1Week.Visible = If(b = False, False, c)
                cmsiRace_NewRaceXHours.Visible = If(b = False, False, c)

                cmsiPrintPursuitStartTimes.Visible = False
                ' Reset on every opening so a row index from an earlier click is never reused by
                ' the pursuit print option.
                iRace = -1
                If dgvRaces.SelectedCells.Count >= 1 Then
                    ' Only the row of the first selected cell is considered, whatever else is
                    ' selected.
                    Using c0 As DataGridViewCell = dgvRaces.Rows(dgvRaces.SelectedCells(0).RowIndex).Cells("colPursuit")
                        ' The check box's formatted value is used, so the option follows what the
                        ' grid shows for that row.
                        If TypeOf c0 Is DataGridViewCheckBoxCell AndAlso CBool(CType(c0, DataGridViewCheckBoxCell).FormattedValue) Then
                            cmsiPrintPursuitStartTimes.Visible = True
                            iRace = dgvRaces.SelectedCells(0).RowIndex
                        End If
                    End Using
                End If


            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - cmsRaces_Opening", ex)
        End Try
    End Sub

#End Region


End Class
