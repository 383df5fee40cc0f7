Imports RENDALOR.TALTETO.Outputs, RENDALOR.TALTETO.BL.HRRDB, RENDALOR.TALTETO.BL, RENDALOR.TALTETO.BL.TempTables, RENDALOR.TALTETO.BL.TempTables.TurnoutsDataTable

Public Class AnalyseTurnoutForm
    Private SeriesList As List(Of tblSeriesRow)
    Private FormLoaded As Boolean
    Private Const m_HelpKeyword As String = "Turnouts"
    ''' <summary>
    ''' This starts as ByBoatClass to match the order SetupFormAndFillTable first loads. A first
    ''' click on the sail number heading therefore reverses the table straight away.
    ''' </summary>
    Private SortBy As Enum_OrderBy = Enum_OrderBy.SailNo
    Private ReverseOrder As Boolean

    Public Sub New()
        InitializeComponent()

        dgvturnouts.AutoGenerateColumns = False
    End Sub

    Private Sub AnalyseTurnoutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This list of all series is only used until a selection is made in Shown.
        SeriesList = MyState.MyHRRDB.tblSeries.GetAllSeries(False, False)
        MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
    End Sub

    Private Sub AnalyseTurnoutForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try

        ' The tandem setting goes both to the dialogue and to the query that builds its series
        ' list, so the two agree.
        Using selectseriesform As New SelectSeriesDialogue(State.AnalyseHcaps_IncludeTandem, True, "Select series to analyse", MyState.MyHRRDB.tblSeries.GetAllSeries(False, State.AnalyseHcaps_IncludeTandem), False, True, True)
                If selectseriesform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SeriesList = selectseriesform.SelectedSeries
                    SetupFormAndFillTable()
                    FormLoaded = True
                Else
                    ' Cancelling the first series choice closes the form without filling the
                    ' table.
                    Me.Close()
                End If
            End Using

        Catch ex As Exception
            ErrorMessage("AnalyseTurnoutForm_Shown", ex)
        End Try

    End Sub


    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    ' Mono raises CellClick for data cells only, so the header's own click event drives the sort.
    Private Sub dgvturnouts_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvturnouts.ColumnHeaderMouseClick
        'This routine detects when the column headers are the cell clicked and sorts the table appropriately
        Try
            ' Header clicks arrive with RowIndex -1, so any click on a data row leaves the table
            ' as it is.
            If e.RowIndex >= 0 Then Return

            Dim TurnoutTable As List(Of TurnoutsRow)
            Select Case dgvturnouts.Columns(e.ColumnIndex).Name
                ' Each click fetches a freshly sorted list, so reversing it never stacks on an
                ' earlier reversal. A first click on a new column gives the normal order, a second
                ' click on the same column reverses it, and a third goes back to the normal order
                ' because ReverseOrder is then True.
                Case "colName" 'Try looking at a new SortBy ( to add a different sort by) & perform the sort. If the SortBy is the same and the user wants to reverse it, then physically reverse the sort.
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.BoatName)
                    If SortBy = Enum_OrderBy.BoatName And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                    SortBy = Enum_OrderBy.BoatName
                Case "colOwner" 'Try looking at a new SortBy ( to add a different sort by) & perform the sort. If the SortBy is the same and the user wants to reverse it, then physically reverse the sort.
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.Owner)
                    If SortBy = Enum_OrderBy.Owner And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                    SortBy = Enum_OrderBy.Owner
                Case "colHelm" 'Try looking at a new SortBy ( to add a different sort by) & perform the sort. If the SortBy is the same and the user wants to reverse it, then physically reverse the sort.
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.Helm)
                    If SortBy = Enum_OrderBy.Helm And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                    SortBy = Enum_OrderBy.Helm
                Case "colCrew" 'Try looking at a new SortBy ( to add a different sort by) & perform the sort. If the SortBy is the same and the user wants to reverse it, then physically reverse the sort.
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.Crew)
                    If SortBy = Enum_OrderBy.Crew And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                    SortBy = Enum_OrderBy.Crew
                Case "colRacesAvailable" 'Try looking at a new SortBy ( to add a different sort by) & perform the sort. If the SortBy is the same and the user wants to reverse it, then physically reverse the sort.
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.RacesAvailable)
                    If SortBy = Enum_OrderBy.RacesAvailable And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                    SortBy = Enum_OrderBy.RacesAvailable
                Case "colRacesSailed" 'Try looking at a new SortBy ( to add a different sort by) & perform the sort. If the SortBy is the same and the user wants to reverse it, then physically reverse the sort.
                    SortBy = Enum_OrderBy.RacesSailed
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.RacesSailed)
                    If SortBy = Enum_OrderBy.RacesSailed And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                Case "colTurnout" 'Try looking at a new SortBy ( to add a different sort by) & perform the sort. If the SortBy is the same and the user wants to reverse it, then physically reverse the sort.
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.Turnout)
                    If SortBy = Enum_OrderBy.Turnout And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                    SortBy = Enum_OrderBy.Turnout
                ' Sail number and any column not named above all sort by boat class.
                Case Else
                    TurnoutTable = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.SailNo)
                    If SortBy = Enum_OrderBy.SailNo And Not ReverseOrder Then
                        Turnouttable.Reverse()
                        ReverseOrder = True
                    Else
                        ReverseOrder = False
                    End If
                    SortBy = Enum_OrderBy.SailNo
            End Select

            ' The grid is rebound to the new list instead of sorting the BindingSource, because
            ' the columns use Programmatic sort mode or no binding sort at all.
            bsTurnouts.DataSource = TurnoutTable

        Catch ex As Exception
            ErrorMessage("dgvturnouts_CellClick", ex)
        End Try
    End Sub

    Private Sub miClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miClose.Click
        Try
            ' The menu close goes through the baseline button, so it runs the same close path as
            ' clicking the button.
            btnBaselineRight.PerformClick()
        Catch ex As Exception
            ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    Private Sub msiFilterBySeries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiFilterBySeries.Click
        ' FormLoaded is only set once a series has been chosen in Shown, so this menu does nothing
        ' while that first dialogue is open or after it was cancelled.
        If FormLoaded Then
            ' The dialogue is given the current selection here, not the full series list fetched
            ' in Shown.
            Using selectseriesform As New SelectSeriesDialogue(State.AnalyseHcaps_IncludeTandem, True, "Select series to analyse", SeriesList, False, True, True)
                If selectseriesform.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    SeriesList = selectseriesform.SelectedSeries
                    SetupFormAndFillTable()
                End If
            End Using
        End If
    End Sub

    Private Sub msiTurnoutByRace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiTurnoutByRace.Click, mssiWebTurnoutsBySeries.Click, mssiPrintTurnoutsByRace.Click, mssiExcelTurnloutsBySeries.Click
        Try
            Dim TurnoutoutputDoc As OutputDocument = Documents.GetTurnoutByRaceDoc(State.ClubName, SeriesList, State.TopLeftPrintImage, State.TopRightPrintImage)
            TurnoutoutputDoc.Title = "Turnout by Race"

            ' Clicking the "by race" heading itself prints, the same as the print item under it.
            If sender Is msiTurnoutByRace OrElse sender Is mssiPrintTurnoutsByRace Then
                PrintPage(TurnoutoutputDoc, MyState, True, Enum_DocType.TurnoutsBySeries, Me)
            ElseIf sender Is mssiWebTurnoutsBySeries Then
                WebPage(TurnoutoutputDoc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelTurnloutsBySeries Then
                ExcelPage(TurnoutoutputDoc, Me, "TurnoutsByRace")
            End If

        Catch ex As Exception
            ErrorMessage("msiTurnoutByRace", ex)
        End Try

    End Sub

    Private Sub msiTurnoutsByBoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiTurnoutsByBoat.Click, mssiPrintTurnoutsByBoat.Click, mssiWebTurnoutsByBoat.Click, mssiExcelTurnoutsByBoat.Click
        Try
            ' The current sort column and direction are passed on, so the by-boat output is told
            ' the order the grid is showing.
            Dim TurnoutoutputDoc As OutputDocument = Documents.GetTurnoutByBoatDoc(State.ClubName, MyState.MyTempTables, SeriesList, State.TopLeftPrintImage, State.TopRightPrintImage, SortBy, ReverseOrder)
            TurnoutoutputDoc.Title = "Turnout by Boat"

            ' Clicking the "by boat" heading itself prints, the same as the print item under it.
            If sender Is msiTurnoutsByBoat OrElse sender Is mssiPrintTurnoutsByBoat Then
                PrintPage(TurnoutoutputDoc, MyState, True, Enum_DocType.TurnoutsByBoat, Me)
            ElseIf sender Is mssiWebTurnoutsByBoat Then
                WebPage(TurnoutoutputDoc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
            ElseIf sender Is mssiExcelTurnoutsByBoat Then
                ExcelPage(TurnoutoutputDoc, Me, "TurnoutsByBoat")
            End If

        Catch ex As Exception
            ErrorMessage("msiTurnoutsByBoat", ex)
        End Try

    End Sub

    Private Sub SetupFormAndFillTable()
        Dim tempcursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor
            labBaselineBottom.Visible = True
            If msiFilterBySeries.Checked Then
                labBaselineBottom.Text = "Only boats in selected series shown"
            Else
                labBaselineBottom.Text = "All boats shown"
            End If
            ' This lets the status label repaint before the table fill, which can take some time.
            Application.DoEvents()
            ' The table has to be filled before GetTurnouts is called, otherwise the grid shows
            ' the rows from the previous selection.
            MyState.MyTempTables.Turnouts.FillTurnoutTable(SeriesList)

            Dim turnouttable As List(Of TurnoutsRow) = MyState.MyTempTables.Turnouts.GetTurnouts(Enum_OrderBy.SailNo)
            bsTurnouts.DataSource = turnouttable
            ' Mono's grid maps its columns to the list's properties only when handed its DataSource.
            dgvturnouts.DataSource = Nothing
            dgvturnouts.DataSource = bsTurnouts

        Finally
            ' The cursor that was showing before is put back even if the fill throws.
            Cursor.Current = tempcursor
        End Try
    End Sub

    ''' <summary>
    ''' This is shared so the keyword can be read without an instance, and Load hands it to the MDI
    ''' help provider.
    ''' </summary>
    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

End Class
