' Computes and exports the standings of one sailing series from the strongly typed HRRDB dataset
' that owns the series row. Create calls the private constructor, which sets the NHC rule flags,
' fills tandem results and runs Recalculate. Recalculate resets the caches and calls Calculate,
' which scores each race up to the cutoff date through ResultsOfRace, writes progressive handicap
' rows into tblHcaps between races, applies discards per boat, sorts the boats and renders them
' into a DataTable. The cached race list, per-boat results and results table then feed the export
' members, which build a CRSDB dataset, comma-separated text and XRR XML documents. Dispose calls
' RemoveProgressiveHandicaps on the series and commits the shared dataset.
Imports System.Xml.Schema
Imports RENDALOR.TALTETO.BL.HRRDB

Public Class ResultsOfSeries
    Implements IDisposable
#Region " IDisposable Support "

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Progressive handicaps are removed and committed with AcceptChanges before the dataset is
    ''' disposed, so tblHcaps is left without the progressive rows the series holds. oHRRDB is the
    ''' dataset that holds the series row itself, reached by a cast and not copied, so disposing it
    ''' here disposes the dataset every other holder of the series row is using.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' If disposing equals true, dispose all managed and unmanaged resources.
        If disposing Then
            Series.RemoveProgressiveHandicaps()
            oHRRDB.AcceptChanges()
            If m_ResultsTable IsNot Nothing Then m_ResultsTable.Dispose()
            If oHRRDB IsNot Nothing Then oHRRDB.Dispose()
        End If
    End Sub
#End Region

#Region " Constructors and recalculate routines "
    ''' <summary>
    ''' The order of steps matters. m_CalculationNotes and _SelectionFlags must exist before
    ''' Recalculate, because Recalculate clears the notes and Calculate adds flags.
    ''' FillTandemResults is called before Recalculate, so the tandem results it fills up to the
    ''' cutoff are in place when the races are scored.
    ''' </summary>
    Private Sub New(thisSeries As tblSeriesRow, CutoffDate As Date, IncludeTurnouts As Boolean, showTimeToWin As Boolean)
        _Series = thisSeries
        m_CalculationNotes = New List(Of String)()
        _CutoffDate = CutoffDate
        booShowTimeToWin = showTimeToWin
        booIncludeTurnouts = IncludeTurnouts
        ' The dataset is taken from the series row's own table, so handicap rows added later land
        ' in the same dataset the caller holds.
        oHRRDB = CType(thisSeries.Table.DataSet, HRRDB)
        _SelectionFlags = New List(Of Char)()

        ' For NHC classes the handicap may vary, and the rule flags depend on the first race's
        ' start. Before 1 Jan 2014 neither flag is set. From 1 Jan 2014 through 23:59:59 on 31 Dec
        ' 2014, UseNHC2014 is set. From 1 Jan 2015 onward, UseNHC2015 is set. For example, a first
        ' race on 10 Mar 2014 sets only UseNHC2014. These flags also choose the realignment ratio
        ' in AddRealignedHandicaps.
        If Series.tblClassesRow.IsNHC Then
            Series.HcapCanVary = True
            Dim dateStartOfFirstRace = Series.FirstRaceStart(False)
            If dateStartOfFirstRace < #1/1/2014# Then
                Series.UseNHC2014 = False
                Series.UseNHC2015 = False
            ElseIf dateStartOfFirstRace >= #1/1/2014# AndAlso dateStartOfFirstRace <= #1/1/2015#.AddSeconds(-1) Then
                Series.UseNHC2014 = True
                Series.UseNHC2015 = False
            Else
                Series.UseNHC2014 = False
                Series.UseNHC2015 = True
            End If
        End If

        Series.FillTandemResults(CutoffDate)
        Recalculate()
    End Sub

    ''' <summary>
    ''' Runs only from Recalculate, which supplies empty result and note lists. When no race starts
    ''' before the cutoff, every step except building the results table is skipped, and the table
    ''' gets its columns but no rows.
    ''' </summary>
    Private Sub Calculate()
        'Realigned handicaps can affect progressive series
        listRaces = GetRaceList()
        If listRaces.Count > 0 Then
            ' For progressive classes, the progressive rows already in the series are removed and
            ' fresh starting handicaps are added for the first race. These are committed with
            ' AcceptChanges before any race is scored.
            If Series.tblClassesRow.IsProgressiveHcap Then
                'Remove any progressive handicaps there are from previous recalculation 
                'and add the new ones for the first race.

                Series.RemoveProgressiveHandicaps()
                AddProgressiveHandicapsForFirstRace(listRaces(0))
                oHRRDB.AcceptChanges()
            End If
            'Get results for each race
            For intRaceCount As Integer = 0 To listRaces.Count - 1
                Dim rowRace = listRaces(intRaceCount)
                m_RaceResults.Add(New ResultsOfRace(rowRace, booShowTimeToWin, Me))
                AddNewHandicaps(rowRace)
            Next
            ' RDG points are assigned in a second pass, after every race in the list has been
            ' scored and all progressive handicap rows have been added.
            For Each rowRace In listRaces
                For Each rowResult In rowRace.GettblResultsRows()
                    If rowResult.Status_Typed = ResultStatus.RDG Then
                        rowResult.MilliPoints = tblRacesRow.ScoreRDG(rowResult)
                    End If
                Next
            Next
            'Find out how many discards for the series.
            Dim rowDiscard As tblDiscardsBySeriesRow = oHRRDB.tblDiscardsBySeries.FindBySeriesKeyRacesSailed(Series.SeriesKey, listRaces.Count)
            ' A tblDiscardsBySeries row must exist for this series and the number of races
            ' counted. RacesSailed minus RacesToCount is the number of results each boat may
            ' discard, whatever the variable name suggests. For example, 6 races sailed with 4 to
            ' count gives 2 discards.
            Dim intRacesToCount = rowDiscard.RacesSailed - rowDiscard.RacesToCount
            'Reduce it if there are races marked as non-excludable.
            Dim intNoExclusions = 0
            ' Only races not marked non-excludable can be discarded, so the discard count is
            ' capped at their number. With 6 races of which 5 are non-excludable, 2 discards fall
            ' to 1 and a calculation note is recorded.
            For Each race In listRaces
                If Not race.IsNonExcludable Then
                    intNoExclusions += 1
                End If
            Next
            If intNoExclusions < intRacesToCount Then
                intRacesToCount = intNoExclusions
                m_CalculationNotes.Add("Number of discards has been reduced because too many races are marked as non-excludable.")
            End If
            'Do the calculation for each boat
            For Each rowBoat In Series.GetBoatsInSeries()
                m_ResultsByBoat.Add(New ResultsForOneBoatInOneSeries(rowBoat, listRaces.AsReadOnly(), intRacesToCount))
                If Not String.IsNullOrEmpty(rowBoat.SelectionFlags) Then
                    For Each ch As Char In rowBoat.SelectionFlags.ToUpper.ToCharArray
                        If Char.IsLetterOrDigit(ch) And Not SelectionFlags.Contains(ch) Then
                            SelectionFlags.Add(ch)
                        End If
                    Next
                End If
                'Sort the selection flags
                SelectionFlags.Sort()
            Next
            'Sort overall results
            If Series.HighPointsIsBetter Then
                m_ResultsByBoat.Sort(New CompareSeriesResultsHigherPoints())
            Else
                m_ResultsByBoat.Sort(New CompareSeriesResultsLowerPoints())
            End If
            'Now get series' notes.
            Series.GetSeriesNotes(Not booIncludeTurnouts).ForEach(AddressOf m_Notes.Add)
            m_Notes.AddRange(CalculationNotes)
            For Each SeriesResult In m_ResultsByBoat
                SeriesResult.Notes.ForEach(AddressOf m_Notes.Add)
            Next
        End If
        'Calculate the results table last
        m_ResultsTable = GetSeriesResultsTable()
    End Sub

    ''' <summary>
    ''' Writes one new tblHcaps row for each result whose NeedsTCFChange is set. The row is valid
    ''' from one minute after the race start, so it takes effect after this race's start, and it is
    ''' tied to this series through ProgressiveSeriesKey. The three handicap types handled differ
    ''' only in their notes and in whether the rounded TCF is written back. Any other type adds
    ''' nothing.
    ''' </summary>
    Private Sub AddNewHandicaps(rowRace As tblRacesRow)
        ' NHC_Reg rounds the corrected TCF and writes the rounded value back to the result, so the
        ' result and the new handicap agree. Notes are built from the sting and limit types, for
        ' example "PH after race 3 in Spring sting up roof".
        If Series.tblClassesRow.HcapType_Typed = HcapTypes.NHC_Reg Then
            For Each rowResult In rowRace.GettblResultsRows()
                If rowResult.NeedsTCFChange Then
                    Dim rowHcap As tblHcapsRow = oHRRDB.tblHcaps.NewtblHcapsRow
                    rowHcap.Handicap = RoundHandicapTCF(rowResult.CorrectedTCF, rowRace.tblSeriesRow.tblClassesRow.HcapType_Typed)
                    rowResult.CorrectedTCF = rowHcap.Handicap
                    rowHcap.ValidDateTime = rowRace.StartTimeDate.AddMinutes(1)
                    rowHcap.BoatKey = rowResult.tblHcapsRow.BoatKey
                    rowHcap.ClassKey = rowResult.tblHcapsRow.ClassKey
                    rowHcap.ProgressiveSeriesKey = Series.SeriesKey
                    Dim strBuildNotes As String = String.Format("PH after race {0} in {1}", rowRace.RaceNumber, Series.Name)
                    'Add Name to progressive handicap when sting hits limit.
                    Select Case rowResult.StingType_Typed
                        Case tblResultsRow.Enum_StingType.Down
                            strBuildNotes &= " sting down"
                        Case tblResultsRow.Enum_StingType.Up
                            strBuildNotes &= " sting up"
                    End Select
                    Select Case rowResult.TCFLimitType_Typed
                        Case tblResultsRow.Enum_TCFLimitType.Roof
                            strBuildNotes &= " roof"
                        Case tblResultsRow.Enum_TCFLimitType.Floor
                            strBuildNotes &= " floor"
                    End Select
                    rowHcap.Notes = strBuildNotes
                    rowHcap.IsRealignment = False
                    ' HcapID is read through the untyped indexer first because the typed property
                    ' throws on DBNull. A missing id is stored as 0.
                    If IsDBNull(rowResult.tblHcapsRow("HcapID")) Then
                        rowHcap.HcapID = 0
                    Else
                        rowHcap.HcapID = rowResult.tblHcapsRow.HcapID
                    End If
                    oHRRDB.tblHcaps.Rows.Add(rowHcap)
                End If
            Next
        ElseIf Series.tblClassesRow.HcapType_Typed = HcapTypes.NHC Then
            For Each rowResult In rowRace.GettblResultsRows()
                If rowResult.NeedsTCFChange Then
                    Dim rowHcap As tblHcapsRow = oHRRDB.tblHcaps.NewtblHcapsRow
                    rowHcap.Handicap = RoundHandicapTCF(rowResult.CorrectedTCF, Series.tblClassesRow.HcapType_Typed)
                    rowHcap.ValidDateTime = rowRace.StartTimeDate.AddMinutes(1)
                    rowHcap.BoatKey = rowResult.tblHcapsRow.BoatKey
                    rowHcap.ClassKey = rowResult.tblHcapsRow.ClassKey
                    rowHcap.ProgressiveSeriesKey = Series.SeriesKey
                    Dim BaseNote As String = String.Format("PH after race {0} in {1}", rowRace.RaceNumber, Series.Name)
                    Select Case rowResult.TCFLimitType_Typed
                        Case tblResultsRow.Enum_TCFLimitType.Floor
                            BaseNote &= " hit floor"
                        Case tblResultsRow.Enum_TCFLimitType.Roof
                            BaseNote &= " hit roof"
                    End Select
                    rowHcap.Notes = BaseNote
                    rowHcap.IsRealignment = False
                    If IsDBNull(rowResult.tblHcapsRow("HcapID")) Then
                        rowHcap.HcapID = 0
                    Else
                        rowHcap.HcapID = rowResult.tblHcapsRow.HcapID
                    End If
                    oHRRDB.tblHcaps.Rows.Add(rowHcap)
                End If
            Next

            'This doesn't need changing.
        ElseIf Series.tblClassesRow.HcapType_Typed = HcapTypes.ECHO Then
            For Each rowResult In rowRace.GettblResultsRows()
                If rowResult.NeedsTCFChange Then
                    Dim rowHcap As tblHcapsRow = oHRRDB.tblHcaps.NewtblHcapsRow
                    rowHcap.Handicap = RoundHandicapTCF(rowResult.CorrectedTCF, Series.tblClassesRow.HcapType_Typed)
                    rowHcap.ValidDateTime = rowRace.StartTimeDate.AddMinutes(1)
                    rowHcap.BoatKey = rowResult.tblHcapsRow.BoatKey
                    rowHcap.ClassKey = rowResult.tblHcapsRow.ClassKey
                    rowHcap.ProgressiveSeriesKey = Series.SeriesKey
                    rowHcap.Notes = String.Empty
                    rowHcap.IsRealignment = False
                    If IsDBNull(rowResult.tblHcapsRow("HcapID")) Then
                        rowHcap.HcapID = 0
                    Else
                        rowHcap.HcapID = rowResult.tblHcapsRow.HcapID
                    End If
                    oHRRDB.tblHcaps.Rows.Add(rowHcap)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one row per boat, holding that boat's class handicap at the first race's start.
    ''' ValidDateTime is one second before that start, so the row already applies when the first
    ''' race is scored. Passing None to BoatsInSeries keeps the cached list in its current order.
    ''' </summary>
    Private Sub AddProgressiveHandicapsForFirstRace(thisRace As tblRacesRow)
        'Creates the progressive handicaps for the first race in the series: happens once only.
        'thisRace is available so that any time override handicap can be taken into account.
        For Each rowBoat In Me.BoatsInSeries(tblBoatsDataTable.Enum_SortBoatsBy.None)

            Dim rowHcap As tblHcapsRow = oHRRDB.tblHcaps.NewtblHcapsRow
            rowHcap.ProgressiveSeriesKey = Series.SeriesKey
            rowHcap.BoatKey = rowBoat.BoatKey
            rowHcap.ClassKey = Series.ClassKey
            rowHcap.Handicap = rowBoat.GetHcapInClass(Series.tblClassesRow, thisRace.StartTimeDate, Nothing).Handicap
            rowHcap.ValidDateTime = thisRace.StartTimeDate.AddSeconds(-1)
            oHRRDB.tblHcaps.AddtblHcapsRow(rowHcap)
        Next
    End Sub

    ''' <summary>
    ''' Requires a progressive class; otherwise a DataException is thrown. It also requires at least
    ''' one scored race, because the last entry of RaceResults is read. Realigned rows from an
    ''' earlier call are removed and the series recalculated first, so totals come from results
    ''' without them. Every result of the last race then gets a realigned row valid from startingAt.
    ''' </summary>
    Public Sub AddRealignedHandicaps(startingAt As Date)
        If Series.tblClassesRow.IsProgressiveHcap Then
            Series.RemoveRealignedHandicaps()
            Recalculate()
            Dim lastRaceResults As tblRacesRow = RaceResults(RaceResults.Count - 1).Race
            Dim dblTotBaseTCF As Double = 0
            Dim dblTotStartTCF As Double = 0
            Dim dblTotCorrectedTCF As Double = 0
            ' Sums over all results of the last race: corrected TCFs as scored, and each boat's
            ' series start TCF and base TCF, looked up in NHCValues by boat key.
            For Each rowResult In lastRaceResults.GettblResultsRows()
                dblTotCorrectedTCF += rowResult.CorrectedTCF
                dblTotStartTCF += Me.NHCValues(rowResult.tblHcapsRow.BoatKey).SeriesStartTCF
                dblTotBaseTCF += Me.NHCValues(rowResult.tblHcapsRow.BoatKey).BaseTCF
            Next

            'Calculate ratio of TCF values to use for the realignment
            If Series.tblClassesRow.HcapType_Typed = HcapTypes.NHC AndAlso dblTotCorrectedTCF > 1.0E-15 Then
                If Series.UseNHC2014 Then
                    m_realignmentRatio = dblTotBaseTCF / dblTotCorrectedTCF
                Else
                    m_realignmentRatio = dblTotStartTCF / dblTotCorrectedTCF
                End If
            Else
                m_realignmentRatio = 1
            End If

            For Each rowResult In lastRaceResults.GettblResultsRows()
                Dim rowHcap As tblHcapsRow = oHRRDB.tblHcaps.NewtblHcapsRow
                ' The ratio stays in m_realignmentRatio after this call and can be read through
                ' realignmentRatio.
                rowHcap.Handicap = RoundHandicapTCF(rowResult.CorrectedTCF * realignmentRatio, Series.tblClassesRow.HcapType_Typed)
                rowHcap.ValidDateTime = startingAt
                rowHcap.BoatKey = rowResult.tblHcapsRow.BoatKey
                rowHcap.ClassKey = rowResult.tblHcapsRow.ClassKey
                rowHcap.ProgressiveSeriesKey = Series.SeriesKey
                rowHcap.Notes = String.Format("Realigned after {0}", Series.Name)
                rowHcap.IsRealignment = True
                If IsDBNull(rowResult.tblHcapsRow("HcapID")) Then
                    rowHcap.HcapID = 0
                Else
                    rowHcap.HcapID = rowResult.tblHcapsRow.HcapID
                End If
                oHRRDB.tblHcaps.Rows.Add(rowHcap)
            Next
        Else
            Throw New Data.DataException("You can only realign handicaps for progressive series.")
        End If
    End Sub

    ''' <summary>
    ''' The only way to build an instance. Construction runs the full calculation before returning.
    ''' </summary>
    Friend Shared Function Create(thisSeries As tblSeriesRow, CutoffDate As Date, IncludeTurnouts As Boolean, showTimeToWin As Boolean) As ResultsOfSeries
        Return New ResultsOfSeries(thisSeries, CutoffDate, IncludeTurnouts, showTimeToWin)
    End Function

    ''' <summary>
    ''' Searches the boats in order, then that boat's results. Returns Nothing when the boat or race
    ''' is not in the calculated results, including races after the cutoff.
    ''' </summary>
    Friend Function FindResult(RaceKey As Integer, BoatKey As Integer) As tblResultsRow
        Dim rowResultToFind As tblResultsRow = Nothing
        For Each ResultsInSeries As ResultsForOneBoatInOneSeries In Me.ResultsByBoat
            If ResultsInSeries.rowBoat.BoatKey = BoatKey Then
                For Each rowResult As tblResultsRow In ResultsInSeries.ResultsList
                    If rowResult.tblRacesRow.RaceKey = RaceKey Then
                        rowResultToFind = rowResult
                        Exit For
                    End If
                Next
            End If
            If rowResultToFind IsNot Nothing Then
                Exit For
            End If
        Next
        Return rowResultToFind
    End Function

    Private Sub Recalculate()
        ' These caches are cleared so that boats, NHC values and results are rebuilt from the
        ' current data. m_CalculationNotes is emptied as well, so each note appears once.
        m_CalculationNotes.Clear()
        m_BoatsInSeries = Nothing
        dictNHCValues = Nothing
        m_RaceResults = New List(Of ResultsOfRace)()
        m_Notes = New List(Of String)()
        m_ResultsByBoat = New List(Of ResultsForOneBoatInOneSeries)()
        Calculate()
    End Sub

    ''' <summary>
    ''' Columns come in a fixed order. First Rank and Sail No, then the optional boat and people
    ''' columns chosen by the series' Show flags. Hcap follows unless the class is level, then Races
    ''' Sailed when turnouts are included, then one column per race named by its race name, and
    ''' finally Nt Pts. All races of the series are listed here, including those after the cutoff,
    ''' whose cells GetSeriesResultsTable leaves empty. Race names become column names, so they must
    ''' differ within a series or adding the column fails.
    ''' </summary>
    Private Function GetColList(thisSeries As tblSeriesRow) As List(Of DataColumn)
        Dim listRaces As List(Of tblRacesRow) = thisSeries.GetRacesByStartTimeDate(True)
        Dim listColumns As New List(Of DataColumn)
        With listColumns
            .Add(GetColumnWithAlignment("Rank", Enum_Alignment.Left, -1))
            .Add(GetColumnWithAlignment("Sail No", Enum_Alignment.Left, -1))
            If thisSeries.ShowBowNumber Then .Add(GetColumnWithAlignment("Bow", Enum_Alignment.Left, -1))
            If thisSeries.ShowSelFlags Then .Add(GetColumnWithAlignment("Flags", Enum_Alignment.Left, -1))
            If thisSeries.ShowBoatName Then .Add(GetColumnWithAlignment("Name", Enum_Alignment.Left, -1))
            If thisSeries.ShowBoatType Then .Add(GetColumnWithAlignment("Type", Enum_Alignment.Left, -1))
            If thisSeries.ShowOwnerName Then .Add(GetColumnWithAlignment("Owner", Enum_Alignment.Left, -1))
            If thisSeries.ShowHelmName Then .Add(GetColumnWithAlignment("Helm", Enum_Alignment.Left, -1))
            If thisSeries.ShowCrewName Then .Add(GetColumnWithAlignment("Crew", Enum_Alignment.Left, -1))
            If thisSeries.ShowClubName Then .Add(GetColumnWithAlignment("Club", Enum_Alignment.Left, -1))
            ' The Hcap column's decimal places follow the class's handicap type.
            If Not (thisSeries.tblClassesRow.IsLevel) Then .Add(GetColumnWithAlignment("Hcap", Enum_Alignment.Center, HcapDecimalPlaces(thisSeries.tblClassesRow.HcapType_Typed)))
            If Me.booIncludeTurnouts Then .Add(GetColumnWithAlignment("Races Sailed", Enum_Alignment.Center, 0))
            For Each rowRace In listRaces
                .Add(GetColumnWithAlignment(rowRace.Name, Enum_Alignment.Center, -1))
            Next
            .Add(GetColumnWithAlignment("Nt Pts", Enum_Alignment.Center, -1))
        End With
        Return listColumns
    End Function

    ''' <summary>
    ''' Starts from all races in start order and drops those starting after CutoffDate; a race
    ''' exactly at the cutoff is kept. Walking backwards keeps the remaining indexes valid while
    ''' items are removed. If anything was dropped, AcceptChanges commits every pending change in
    ''' the dataset, not only changes to races.
    ''' </summary>
    Private Function GetRaceList() As List(Of tblRacesRow)
        Dim list As List(Of tblRacesRow) = Series.GetRacesByStartTimeDate(True)
        Dim blnDeletedAnything As Boolean = False
        For count As Integer = list.Count - 1 To 0 Step -1
            Dim race As tblRacesRow = list(count)
            If race.StartTimeDate > Me.CutoffDate Then
                list.Remove(race)
                blnDeletedAnything = True
            End If
        Next
        If blnDeletedAnything Then
            Me.oHRRDB.AcceptChanges()
        End If
        Return list
    End Function

    ''' <summary>
    ''' Builds one row per boat, in ResultsByBoat order. Each boat's ResultsList is read by the same
    ''' index as listRaces, so its entries must follow race start order and cover every race in
    ''' listRaces.
    ''' </summary>
    Private Function GetSeriesResultsTable() As DataTable
        Dim dtResults As New DataTable("SeriesResults")
        Dim cols As List(Of DataColumn) = GetColList(Series)
        cols.ForEach(AddressOf dtResults.Columns.Add)
        Dim lngPlace As Integer = 0
        Dim blnTies As Boolean = False
        Dim lngStartOfTies As Integer = Integer.MinValue
        For intBoat As Integer = 0 To ResultsByBoat.Count - 1
            Dim dtRow As DataRow = dtResults.NewRow
            Dim ResultsRow As ResultsForOneBoatInOneSeries = ResultsByBoat(intBoat)
            ' Tied boats share the place of the first boat in the tie, marked with "=". With net
            ' points 5, 7, 7, 9 and the middle two tied, ranks are 1, 2=, 2=, 4. The third boat
            ' keeps place 2 because it is tied on the same points as the start of the tie. The
            ' fourth resumes at its index plus one.
            If blnTies Then
                If Not ResultsRow.IsTied OrElse ResultsRow.NetMilliPoints <> lngStartOfTies Then
                    blnTies = False
                End If
            End If
            If Not blnTies Then
                lngPlace = intBoat + 1
            End If
            Dim strPlaceDisplay = lngPlace.ToString
            If ResultsRow.IsTied Then
                strPlaceDisplay &= "="
                blnTies = True
                lngStartOfTies = ResultsRow.NetMilliPoints
            End If
            dtRow("Rank") = strPlaceDisplay
            dtRow("Sail No") = ResultsRow.rowBoat.SailText
            If Series.ShowBowNumber Then dtRow("Bow") = ResultsRow.rowBoat.BowNumber
            If Series.ShowSelFlags Then dtRow("Flags") = ResultsRow.rowBoat.SelectionFlags
            If Series.ShowBoatType Then dtRow("Type") = ResultsRow.rowBoat.Type
            If Not (Series.tblClassesRow.IsLevel) Then
                ' A boat with exactly one handicap in the series shows it. None or several show
                ' "varies".
                Dim list As List(Of tblHcapsRow) = Series.GetHcapsForBoat(ResultsRow.rowBoat)
                dtRow("Hcap") = If(list.Count = 1, list(0).ToString, "varies")
            End If
            If Series.ShowBoatName Then dtRow("Name") = ResultsRow.rowBoat.Name
            If Series.ShowOwnerName Then dtRow("Owner") = ResultsRow.rowBoat.Owner
            If Series.ShowHelmName Then dtRow("Helm") = ResultsRow.HelmForOverallSeries
            If Series.ShowCrewName Then dtRow("Crew") = ResultsRow.CrewForOverallSeries
            If Series.ShowClubName Then dtRow("Club") = ResultsRow.rowBoat.Club
            If Me.booIncludeTurnouts Then dtRow("Races Sailed") = ResultsRow.RacesSailed
            ' Race cells are keyed by race name, matching the columns from GetColList.
            For RaceCount = 0 To listRaces.Count - 1
                Dim ResultRow As tblResultsRow = ResultsRow.ResultsList(RaceCount)
                dtRow(listRaces(RaceCount).Name) = ResultRow.PointsString(True)
            Next
            dtRow("Nt Pts") = ResultsRow.NetPointsString
            dtResults.Rows.Add(dtRow)
        Next
        Return dtResults
    End Function

    ''' <summary>
    ''' Rebuilds the CRSDB races table from every race of the series, not only those before the
    ''' cutoff. Text fields are cut to fixed widths, such as 7 characters for the race name and 8
    ''' for the start time. For DH classes the notes start with the race length to two decimals, for
    ''' example "Race length 12.50nm", followed by a line break and the race notes.
    ''' </summary>
    Private Sub FillCRStblRaces(DSKey As Integer, tblRacesCRS As CRSDB.tblRacesDataTable)
        tblRacesCRS.Clear()
        For Each rowRace As tblRacesRow In Series.GetRacesByStartTimeDate(True)
            Dim rowRacesCRS As CRSDB.tblRacesRow = tblRacesCRS.NewtblRacesRow
            rowRacesCRS.DSKey = DSKey
            rowRacesCRS.RaceKey = rowRace.RaceKey
            rowRacesCRS.SeriesKey = rowRace.tblSeriesRow.SeriesKey
            rowRacesCRS.StartTimeDate = rowRace.StartTimeDate
            rowRacesCRS.ROName = TruncateString(rowRace.ROName, 50)
            If rowRace.tblSeriesRow.tblClassesRow.HcapType_Typed = HcapTypes.DH Then
                rowRacesCRS.RaceNotes = String.Format("Race length {0:0.00}nm{1}{2}", rowRace.Miles, vbCrLf, rowRace.Notes)
            Else
                rowRacesCRS.RaceNotes = rowRace.Notes
            End If
            rowRacesCRS.RaceName = TruncateString(rowRace.Name, 7)
            rowRacesCRS.RaceSwitches = rowRace.RaceSwitches
            rowRacesCRS.StartTimeText = TruncateString(rowRace.StartTimeDate.ToShortTimeString, 8)
            rowRacesCRS.StartDateText = TruncateString(rowRace.StartTimeDate.ToShortDateString, 12)
            rowRacesCRS.RaceStatus = rowRace.Status_Typed
            rowRacesCRS.PursuitRaceYN = rowRace.IsPursuit
            rowRacesCRS.Wind = TruncateString(rowRace.Wind, 12)
            ' Tandem sources are joined with an HTML line break: sources A and B give "A<br>B",
            ' and a single source has no separator.
            If Series.IsTandem Then
                Dim sb As New Text.StringBuilder
                Dim blnFirst As Boolean = True
                For Each strString As String In rowRace.TandemRaceSourcesStringList()
                    If Not blnFirst Then
                        sb.Append("<br>")
                    End If
                    blnFirst = False
                    sb.Append(strString)
                Next
                rowRacesCRS.TandemSource = sb.ToString
            Else
                rowRacesCRS.TandemSource = String.Empty
            End If
            tblRacesCRS.Rows.Add(rowRacesCRS)

        Next

    End Sub

    ''' <summary>
    ''' Each race is scored afresh with time-to-win turned on, and the ResultsOfRace is disposed
    ''' once its rows are copied. LineNumber restarts at 1 for each race.
    ''' </summary>
    Private Sub FillCRStblResults(DSKey As Integer, tblResultsCRS As CRSDB.tblResultsDataTable)
        tblResultsCRS.Clear()
        For Each rowRace As tblRacesRow In Series.GetRacesByStartTimeDate(True)
            Using results As New ResultsOfRace(rowRace, True, Me)
                Dim lngLineNumber As Integer = 0
                For Each rowResult As tblResultsRow In results.ResultsList
                    Dim rowResultCRS As CRSDB.tblResultsRow = tblResultsCRS.NewtblResultsRow
                    With rowResultCRS
                        lngLineNumber += 1
                        .DSKey = DSKey
                        ' ResultsKey puts the race key above the low 16 bits and adds the handicap
                        ' key. For example, race 3 with handicap key 25 gives 3 * 65536 + 25 =
                        ' 196633. Keys stay distinct only while handicap keys are below 65536.
                        .ResultsKey = (rowResult.RaceKey << 16) + rowResult.tblHcapsRow.HcapKey
                        .RaceKey = rowRace.RaceKey
                        .LineNumber = lngLineNumber
                        .ZFPpercent = TruncateString(String.Format("{0}%", rowResult.ZFPPercent), 10)
                        .Points = TruncateString(rowResult.PointsString(False), 10)
                        .Status = TruncateString(rowResult.StatusString, 10)
                        .Place = TruncateString(rowResult.PlaceAndStatusString.ToString, 10)
                        ' Only results whose status value is below 100 get laps and times. The
                        ' others get HTML non-breaking spaces in those four fields.
                        If CType(rowResult.Status_Typed, Integer) < 100 Then
                            .NumberOfLaps = TruncateString(String.Format("{0}", rowResult.NumberOfLaps), 10)
                            .FinishTime = TruncateString(rowResult.FinishTimeString, 20)
                            .Elapsed = TruncateString(ToHMS(rowResult.ElapsedWithIRC(False)), 10)
                            .Corrected = TruncateString(ToHMS(rowResult.CorrectedSeconds), 10)
                        Else
                            .NumberOfLaps = "&nbsp;"
                            .FinishTime = "&nbsp;"
                            .Elapsed = "&nbsp;"
                            .Corrected = "&nbsp;"
                        End If
                        .ResultNotes = Trim(rowResult.Notes & rowResult.NHCNotes)
                        .Hcap = TruncateString(rowResult.tblHcapsRow.ToString, 10)
                        .CorrectedTCF = TruncateString(rowResult.CorrectedTCFString, 10)
                        .DeltaFromBase = TruncateString(rowResult.DeltaFromBase, 50)
                        Dim rowBoat As tblBoatsRow = rowResult.tblHcapsRow.tblBoatsRow
                        .Sail_Number = TruncateString(rowBoat.SailText, 50)
                        .Sail_No = TruncateString(String.Format("{0}", rowBoat.SailNumber), 50)
                        .Name = TruncateString(rowBoat.Name, 50)
                        .Owner = TruncateString(rowBoat.Owner, 50)
                        .Helm = TruncateString(rowResult.Helm, 50)
                        .Crew = TruncateString(rowResult.Crew, 50)
                        .Club = TruncateString(rowBoat.Club, 50)
                        .Type = TruncateString(rowBoat.Type, 50)
                        .Hull_No = TruncateString(rowBoat.BowNumber, 50)
                        .Flags = TruncateString(rowBoat.SelectionFlags, 50)
                        .ElapsedToWin = rowResult.SecondsToWin
                    End With
                    tblResultsCRS.Rows.Add(rowResultCRS)
                Next
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Writes exactly one series row. The report footer comes from the series note lines, while
    ''' SeriesNotes is stored at full length.
    ''' </summary>
    Private Sub FillCRStblSeries(DSKey As Integer, ByRef tblSeriesCRS As CRSDB.tblSeriesDataTable)
        tblSeriesCRS.Clear()
        Dim rowSeriesCRS As CRSDB.tblSeriesRow = tblSeriesCRS.NewtblSeriesRow
        rowSeriesCRS.DSKey = DSKey
        rowSeriesCRS.SeriesKey = Series.SeriesKey
        rowSeriesCRS.SeriesName = TruncateString(Series.Name, 50)
        rowSeriesCRS.ClassKey = Series.tblClassesRow.ClassKey
        rowSeriesCRS.ScoringSystem = TruncateString(Series.ScoringSystem_TypeString, 2)
        rowSeriesCRS.TrophyName = TruncateString(Series.TrophyName, 50)
        rowSeriesCRS.TrophyWinner = String.Empty
        rowSeriesCRS.SeriesNotes = Series.Notes 'Not truncating notes text - should be stored anyway.
        rowSeriesCRS.FirstRace = Series.FirstRaceStart(False)
        rowSeriesCRS.SeriesSwitches = Series.SeriesSwitches
        rowSeriesCRS.LastUpdated = Series.LastUpdated
        rowSeriesCRS.ReportHeader = Series.Name
        rowSeriesCRS.ReportFooter = Series.SeriesNoteLines(True)
        rowSeriesCRS.AvLapRacingYN = Series.AvLapRacing
        rowSeriesCRS.Hidden = False
        If Series.IsTandem Then
            Dim sb As New Text.StringBuilder
            Dim blnFirst As Boolean = True
            For Each strString As String In Series.TandemSourceSeriesStringList()
                If Not blnFirst Then
                    sb.Append("<br>")
                End If
                blnFirst = False
                sb.Append(strString)
            Next
            rowSeriesCRS.TandemSource = sb.ToString
        Else
            rowSeriesCRS.TandemSource = String.Empty
        End If
        tblSeriesCRS.Rows.Add(rowSeriesCRS)
    End Sub

    ''' <summary>
    ''' Row 0 is a header whose "Race n" cells hold each race's start date as day and short month,
    ''' for example "5 Jun". Boat rows follow, in ResultsByBoat order, with LineNumber starting at
    ''' 1. Race columns are named by position in listRaces, so the CRSDB table must have a "Race n"
    ''' column for each race counted.
    ''' </summary>
    Private Sub FillCRStblSeriesResults(DSKey As Integer, tblSeriesResults As CRSDB.tblSeriesResultsDataTable)
        'First line should not be lined
        tblSeriesResults.Clear()

        Dim rowSeriesResults As CRSDB.tblSeriesResultsRow = tblSeriesResults.NewtblSeriesResultsRow
        'First put in the header row
        rowSeriesResults.DSKey = DSKey
        rowSeriesResults.SeriesKey = Series.SeriesKey
        rowSeriesResults.LineNumber = 0
        For count = 0 To listRaces.Count - 1
            Dim strName As String = String.Format("Race {0}", count + 1)
            rowSeriesResults(strName) = String.Format("{0:d MMM}", listRaces(count).StartTimeDate)
        Next
        tblSeriesResults.Rows.Add(rowSeriesResults)
        Dim lngLineNumber As Integer = 0
        For Each rowResultsInSeries In ResultsByBoat
            lngLineNumber += 1
            rowSeriesResults = tblSeriesResults.NewtblSeriesResultsRow
            With rowSeriesResults
                .DSKey = DSKey
                .SeriesKey = Series.SeriesKey
                ' Place is copied from the results table row with the same index, since both
                ' follow ResultsByBoat order, and this keeps the "=" tie marks. Here helm and crew
                ' are read from the boat row, whereas GetSeriesResultsTable uses the per-series
                ' helm and crew.
                If lngLineNumber <= ResultsTable.Rows.Count Then
                    .Place = TruncateString(CStr(ResultsTable.Rows(lngLineNumber - 1)("Rank")), 6)
                Else
                    .Place = String.Empty
                End If
                Dim rowBoat As tblBoatsRow = rowResultsInSeries.rowBoat
                .Sail_Number = TruncateString(rowBoat.SailText, 50)
                .Sail_No = TruncateString(String.Format("{0}", rowBoat.SailNumber), 12)
                .Hull_No = TruncateString(rowBoat.BowNumber, 10)
                .Flags = TruncateString(rowBoat.SelectionFlags, 50)
                .Name = TruncateString(rowBoat.Name, 50)
                .Type = TruncateString(rowBoat.Type, 50)
                .Owner = TruncateString(rowBoat.Owner, 50)
                .Helm = TruncateString(rowBoat.Helm, 50)
                .Crew = TruncateString(rowBoat.Crew, 50)
                .Club = TruncateString(rowBoat.Club, 50)
                ' Level classes show "level". Otherwise a single handicap is shown, cut to 6
                ' characters, or "varies" is shown.
                If Series.tblClassesRow.IsLevel Then
                    .Hcap = "level"
                Else
                    Dim list As List(Of tblHcapsRow) = rowResultsInSeries.rowSeries.GetHcapsForBoat(rowResultsInSeries.rowBoat)
                    .Hcap = If(list.Count = 1, TruncateString(list(0).ToString, 6), "varies")
                End If
                .Gr_Pts = "-"
                .Nt_Pts = TruncateString(rowResultsInSeries.NetPointsString.ToString, 8)
                .LineNumber = lngLineNumber
                For RaceCount = 0 To listRaces.Count - 1
                    Dim ResultRow As tblResultsRow = rowResultsInSeries.ResultsList(RaceCount)
                    Dim strName As String = String.Format("Race {0}", RaceCount + 1)
                    .Item(strName) = TruncateString(ResultRow.PointsString(True), 15)
                Next
                .HcapHistory = rowResultsInSeries.HcapHistory
            End With
            tblSeriesResults.Rows.Add(rowSeriesResults)
        Next
    End Sub

#End Region

#Region " Properties "
    ''' <summary>
    ''' Holds the notes produced by Calculate itself. The list is created once in the constructor
    ''' and cleared on each Recalculate, so callers holding it through CalculationNotes keep the
    ''' same object.
    ''' </summary>
    Private ReadOnly m_CalculationNotes As List(Of String)
    Private m_Notes As List(Of String)
    Private listRaces As List(Of tblRacesRow)
    ''' <summary>
    ''' Cache of the series' boats, filled on first use and reset by Recalculate.
    ''' </summary>
    Private m_BoatsInSeries As List(Of tblBoatsRow)
    ''' <summary>
    ''' Default property. The cached list is sorted in place and returned itself, so each call with
    ''' a sort order reorders the list every other caller holds. None, like any value outside the
    ''' eight handled orders, keeps whatever order the last sort left.
    ''' </summary>
    Default ReadOnly Property BoatsInSeries(sortBy As tblBoatsDataTable.Enum_SortBoatsBy) As List(Of tblBoatsRow)
        Get
            If m_BoatsInSeries Is Nothing Then
                m_BoatsInSeries = Series.GetBoatsInSeries
            End If
            Select Case sortBy
                Case tblBoatsDataTable.Enum_SortBoatsBy.SailNo
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareBySailNumber)
                Case tblBoatsDataTable.Enum_SortBoatsBy.BowNo
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareByBowNumber)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Name
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareByName)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Owner
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareByOwner)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Helm
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareByHelm)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Club
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareByClub)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Type
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareByType)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Email
                    m_BoatsInSeries.Sort(New tblBoatsRow.CompareByEmail)
            End Select
            Return m_BoatsInSeries
        End Get
    End Property
    Private dictNHCValues As NHCDictionary
    ''' <summary>
    ''' Built lazily from the series and its boats and reset by Recalculate. AddRealignedHandicaps
    ''' therefore reads values built after its own recalculation.
    ''' </summary>
    Friend ReadOnly Property NHCValues As NHCDictionary
        Get
            If dictNHCValues Is Nothing Then
                dictNHCValues = New NHCDictionary(Series, Me.BoatsInSeries(tblBoatsDataTable.Enum_SortBoatsBy.None))
            End If
            Return dictNHCValues
        End Get
    End Property
    Private ReadOnly Property CutoffDate As Date
        Get
            Return _CutoffDate
        End Get
    End Property
    Private ReadOnly _CutoffDate As Date
    ''' <summary>
    ''' Returns the live list, not a copy, and Recalculate clears it.
    ''' </summary>
    Public ReadOnly Property CalculationNotes As List(Of String)
        Get
            Return m_CalculationNotes
        End Get
    End Property
    Public ReadOnly Property NotesRO As ObjectModel.ReadOnlyCollection(Of String)
        Get
            Return m_Notes.AsReadOnly()
        End Get
    End Property

    Friend ReadOnly Property NumberOfRaces As Integer
        Get
            Return m_RaceResults.Count()
        End Get
    End Property
    Public ReadOnly Property RaceResults As ObjectModel.ReadOnlyCollection(Of ResultsOfRace)
        Get
            Return m_RaceResults.AsReadOnly
        End Get
    End Property

    ''' <summary>
    ''' Stays at 1 until AddRealignedHandicaps runs for a progressive series.
    ''' </summary>
    Public ReadOnly Property realignmentRatio As Double
        Get
            Return m_realignmentRatio
        End Get
    End Property
    Private m_realignmentRatio As Double = 1.0
    Public ReadOnly Property ResultsByBoat As ObjectModel.ReadOnlyCollection(Of ResultsForOneBoatInOneSeries)
        Get
            Return m_ResultsByBoat.AsReadOnly
        End Get
    End Property
    ''' <summary>
    ''' Searches the scored races by RaceKey. Returns Nothing for a race after the cutoff or not in
    ''' the series.
    ''' </summary>
    Public ReadOnly Property ResultsOfARace(thisRace As tblRacesRow) As ResultsOfRace
        Get
            For Each rcd In Me.RaceResults
                If rcd.Race.RaceKey = thisRace.RaceKey Then
                    Return rcd
                End If
            Next
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property ResultsTable As DataTable
        Get
            Return m_ResultsTable
        End Get
    End Property
    Private m_RaceResults As List(Of ResultsOfRace)
    Private m_ResultsByBoat As List(Of ResultsForOneBoatInOneSeries)
    Private m_ResultsTable As DataTable
#End Region

#Region " Private Declarations "
    Private ReadOnly booIncludeTurnouts As Boolean
    Private ReadOnly booShowTimeToWin As Boolean
    Private ReadOnly oHRRDB As HRRDB
    Private _SelectionFlags As List(Of Char)
#End Region

#Region " Public properties and methods. "
    Public ReadOnly Property SelectionFlags As List(Of Char)
        Get
            Return _SelectionFlags
        End Get
    End Property

    ''' <summary>
    ''' Set once in the constructor. Every calculation and export reads from this row.
    ''' </summary>
    Public ReadOnly Property Series As tblSeriesRow
#End Region

#Region " Private methods and properties "
    ''' <summary>
    ''' Builds a new CRSDB dataset on each read. Relations are removed before their tables because a
    ''' DataSet table still used by a relation cannot be removed. The four fill methods then write
    ''' the series, series results, races and results tables, each stamped with DSKey.
    ''' </summary>
    Public ReadOnly Property SeriesResultsForCRS(DSKey As Integer) As DataSet
        Get
            Dim dataSet As New CRSDB()
            dataSet.Relations.Remove(dataSet.Relations("FK_tblDataSets_tblClubs"))
            dataSet.Relations.Remove(dataSet.Relations("FK_tblClasses_tblDataSets"))
            dataSet.Relations.Remove(dataSet.Relations("FK_tblSeries_tblClasses"))
            dataSet.Tables.Remove(dataSet.tblClubs)
            dataSet.Tables.Remove(dataSet.tblDataSets)
            dataSet.Tables.Remove(dataSet.tblClasses)
            dataSet.Tables.Remove(dataSet.tblSetup)
            FillCRStblSeries(DSKey, dataSet.tblSeries)
            FillCRStblSeriesResults(DSKey, dataSet.tblSeriesResults)
            FillCRStblRaces(DSKey, dataSet.tblRaces)
            FillCRStblResults(DSKey, dataSet.tblResults)
            Return dataSet
        End Get
    End Property

    ''' <summary>
    ''' Unlike SelectionFlags, characters are kept as stored. There is no upper-casing and no
    ''' letter-or-digit filter, and the order is first-seen, so "a" and "A" both appear.
    ''' </summary>
    Public ReadOnly Property SelFlagList As List(Of Char)
        Get
            Dim listFlags As New List(Of Char)()
            For Each SeriesResult As ResultsForOneBoatInOneSeries In ResultsByBoat()
                For Each ch As Char In SeriesResult.rowBoat.SelectionFlags.ToCharArray
                    If Not listFlags.Contains(ch) Then
                        listFlags.Add(ch)
                    End If
                Next
            Next
            Return listFlags
        End Get
    End Property

    ''' <summary>
    ''' For each boat in ranked order, emits a comment, a Boat element and a Team element. BoatID
    ''' and TeamID both use the id from GetISAF_ID. Crew references carry H and C prefixes that
    ''' match the PersonID values from GetISAF_People.
    ''' </summary>
    Private Function GetISAF_BoatAndTeam(dom As Xml.XmlDocument) As List(Of Xml.XmlNode)
        Dim listBoats As New List(Of Xml.XmlNode)
        For Each SeriesResult As ResultsForOneBoatInOneSeries In ResultsByBoat
            Dim boatElement As Xml.XmlElement = dom.CreateElement("Boat")
            listBoats.Add(dom.CreateComment(String.Format("Sail number {0} **********************************************", SeriesResult.rowBoat.SailText)))
            Dim strIsafID As String = GetISAF_ID(SeriesResult.rowBoat)
            boatElement.SetAttribute("BoatID", String.Format("{0}", strIsafID))
            boatElement.SetAttribute("BoatName", SeriesResult.rowBoat.Name)
            boatElement.SetAttribute("SailNumber", SeriesResult.rowBoat.SailText)
            ' Handicap is written only for RYA_PY classes where the boat has at least one race. It
            ' is taken at the start of the boat's first race.
            If SeriesResult.rowSeries.tblClassesRow.HcapType_Typed = HcapTypes.RYA_PY AndAlso SeriesResult.RaceList.Count >= 1 Then
                Dim rowRace As tblRacesRow = SeriesResult.RaceList(0)
                Dim strHcap As String = SeriesResult.rowBoat.GetHcapInClass(SeriesResult.rowSeries.tblClassesRow, rowRace.StartTimeDate, Series).ToString
                boatElement.SetAttribute("Handicap", strHcap)
            End If
            listBoats.Add(boatElement)
            Dim teamElement As Xml.XmlElement = dom.CreateElement("Team")
            teamElement.SetAttribute("TeamID", strIsafID)
            teamElement.SetAttribute("BoatID", strIsafID)
            If Not String.IsNullOrEmpty(SeriesResult.rowBoat.Helm) Then
                Dim teamHelm As Xml.XmlElement = dom.CreateElement("Crew")
                teamHelm.SetAttribute("PersonID", String.Format("H{0}", strIsafID))
                teamHelm.SetAttribute("Position", "Skipper")
                teamElement.AppendChild(teamHelm)
            End If
            If Not String.IsNullOrEmpty(SeriesResult.rowBoat.Crew) Then
                Dim teamCrew As Xml.XmlElement = dom.CreateElement("Crew")
                teamCrew.SetAttribute("PersonID", String.Format("C{0}", strIsafID))
                teamCrew.SetAttribute("Position", "Crew")
                teamElement.AppendChild(teamCrew)
            End If
            listBoats.Add(teamElement)
        Next
        Return listBoats
    End Function

    ''' <summary>
    ''' Ids are chosen in this order: the ISAF team id, else the ISAF boat id, else the boat key as
    ''' text. Each column is checked for DBNull before its typed property is read, because that
    ''' property throws on DBNull. Empty strings fall through the same way.
    ''' </summary>
    Private Shared Function GetISAF_ID(rowBoat As tblBoatsRow) As String
        If IsDBNull(rowBoat("ISAF_TeamID")) OrElse String.IsNullOrEmpty(rowBoat.ISAF_TeamID) Then
            If IsDBNull(rowBoat("ISAF_BoatID")) OrElse String.IsNullOrEmpty(rowBoat.ISAF_BoatID) Then
                Return rowBoat.BoatKey.ToString
            Else
                Return rowBoat.ISAF_BoatID
            End If
        Else
            Return rowBoat.ISAF_TeamID
        End If
    End Function

    ''' <summary>
    ''' EventID and DivisionID are fixed at 1, and only one division is written. Races come from the
    ''' first boat's series, so the results must contain at least one boat. RaceID and RaceNumber
    ''' both hold the race number, which the RaceResult elements refer to. Any status other than
    ''' Provisional is written as Validated.
    ''' </summary>
    Private Function GetISAF_Event(dom As Xml.XmlDocument) As Xml.XmlElement
        Dim eventElement As Xml.XmlElement = dom.CreateElement("Event")
        eventElement.AppendChild(dom.CreateComment("************************ Races in the event ***********************************"))
        eventElement.SetAttribute("EventID", "1")
        eventElement.SetAttribute("Title", String.Format("{0} - {1}", Series.tblClassesRow.Name, Series.Name))

        Dim listRaces As List(Of tblRacesRow) = ResultsByBoat(0).rowSeries.GetRacesByStartTimeDate(True)

        For Each rowRace As tblRacesRow In listRaces
            Dim raceElement As Xml.XmlElement = dom.CreateElement("Race")
            raceElement.SetAttribute("RaceID", String.Format("{0}", rowRace.RaceNumber))
            raceElement.SetAttribute("RaceNumber", String.Format("{0}", rowRace.RaceNumber))
            raceElement.SetAttribute("RaceStartDate", rowRace.StartTimeDate.ToString("yyyyMMdd"))
            raceElement.SetAttribute("RaceStartTime", rowRace.StartTimeDate.ToString("HHmmss"))
            raceElement.SetAttribute("RaceStatus", If(rowRace.Status_Typed = RaceStatus.Provisional, "Provisional", "Validated"))
            eventElement.AppendChild(raceElement)
        Next

        eventElement.AppendChild(dom.CreateComment("*********************** Only one Division tag is supported by RENDALOR ***********************"))
        Dim thisDivision As Xml.XmlElement = dom.CreateElement("Division")
        thisDivision.SetAttribute("DivisionID", "1")
        thisDivision.SetAttribute("Title", Me.Series.Name)
        thisDivision.AppendChild(dom.CreateComment("****************** Results for each boat in each race. **********************************"))
        For Each node In GetISAF_ResultsNodeList(dom)
            thisDivision.AppendChild(node)
        Next
        eventElement.AppendChild(thisDivision)
        Return eventElement
    End Function

    ''' <summary>
    ''' Helm and crew names are split into family and given names by the shared name helpers. A boat
    ''' without a helm or crew gets no Person for that role.
    ''' </summary>
    Private Function GetISAF_People(dom As Xml.XmlDocument) As List(Of Xml.XmlElement)
        Dim listNodes As New List(Of Xml.XmlElement)
        For Each rowResultsInSeries As ResultsForOneBoatInOneSeries In ResultsByBoat
            Dim strID As String = GetISAF_ID(rowResultsInSeries.rowBoat)
            If Not String.IsNullOrEmpty(rowResultsInSeries.rowBoat.Helm) Then
                Dim xmlHelm As Xml.XmlElement = dom.CreateElement("Person")
                xmlHelm.SetAttribute("PersonID", String.Format("H{0}", strID))
                xmlHelm.SetAttribute("FamilyName", RENDALORBase.GetLastName(rowResultsInSeries.rowBoat.Helm))
                xmlHelm.SetAttribute("GivenName", RENDALORBase.GetFirstNames(rowResultsInSeries.rowBoat.Helm))
                xmlHelm.SetAttribute("IFPersonID", String.Format("H{0}", strID))
                listNodes.Add(xmlHelm)
            End If
            If Not String.IsNullOrEmpty(rowResultsInSeries.rowBoat.Crew) Then
                Dim xmlCrew As Xml.XmlElement = dom.CreateElement("Person")
                xmlCrew.SetAttribute("PersonID", String.Format("C{0}", strID))
                xmlCrew.SetAttribute("FamilyName", RENDALORBase.GetLastName(rowResultsInSeries.rowBoat.Crew))
                xmlCrew.SetAttribute("GivenName", RENDALORBase.GetFirstNames(rowResultsInSeries.rowBoat.Crew))
                xmlCrew.SetAttribute("IFPersonID", String.Format("C{0}", strID))
                listNodes.Add(xmlCrew)
            End If
        Next
        Return listNodes
    End Function

    ''' <summary>
    ''' Produces, for each boat, a comment and one RaceResult per result that is neither deleted nor
    ''' detached. It then adds one SeriesResult per boat carrying its rank.
    ''' </summary>
    Private Function GetISAF_ResultsNodeList(dom As Xml.XmlDocument) As List(Of Xml.XmlNode)
        Dim listNodes As New List(Of Xml.XmlNode)
        For Each rowResultsInSeries As ResultsForOneBoatInOneSeries In ResultsByBoat
            Dim strISAF_ID As String = GetISAF_ID(rowResultsInSeries.rowBoat)
            listNodes.Add(dom.CreateComment(String.Format("Sail number {0} ****************************************", rowResultsInSeries.rowBoat.SailText)))

            'Get result for each race for each boat.
            For Each ResultInRace As tblResultsRow In rowResultsInSeries.ResultsList
                If Not (ResultInRace.RowState = DataRowState.Deleted OrElse ResultInRace.RowState = DataRowState.Detached) Then
                    Dim resultElement As Xml.XmlElement = dom.CreateElement("RaceResult")
                    resultElement.SetAttribute("TeamID", strISAF_ID)
                    resultElement.SetAttribute("RaceID", String.Format("{0}", ResultInRace.tblRacesRow.RaceNumber))
                    resultElement.SetAttribute("Discard", LCase(String.Format("{0}", ResultInRace.Discarded)))
                    ' Points are stored in thousandths, so 2500 milli-points become 2.5. Booleans
                    ' are formatted and lower-cased to "true" or "false".
                    resultElement.SetAttribute("RacePoints", CDec(ResultInRace.MilliPoints / 1000).ToString)
                    resultElement.SetAttribute("RaceRank", String.Format("{0:0}", ResultInRace.Place))
                    'Gives compile error if ElapsedTime is specifically requested.
                    resultElement.SetAttribute("ElapsedSeconds", String.Format("{0}", ResultInRace(True)))
                    resultElement.SetAttribute("ScoreCode", ResultInRace.StatusString)
                    listNodes.Add(resultElement)
                End If
            Next
        Next

        'IMPORTANT TO GET THE NUMBERS RIGHT HERE
        '>> 'SeriesResults' element for each boat is the series totals.
        '>> Underlining the NetPoints indicates that the two boats concerned were tied: this must be calculated using RDGEDF/DNS rules.
        Dim CurrentPlace As Integer = 0
        Dim blnPreviousTied As Boolean = False
        For BoatCount As Integer = 0 To ResultsByBoat.Count - 1
            Dim rowSeriesResults As ResultsForOneBoatInOneSeries = ResultsByBoat(BoatCount)
            ' As in the results table, a place is carried forward only while the boat is tied
            ' and has the same net points as the boat before it.
            If blnPreviousTied AndAlso (Not rowSeriesResults.IsTied OrElse rowSeriesResults.NetMilliPoints <> ResultsByBoat(BoatCount - 1).NetMilliPoints) Then
                blnPreviousTied = False
            End If
            If Not blnPreviousTied Then
                CurrentPlace = BoatCount + 1
            End If
            If rowSeriesResults.IsTied Then
                blnPreviousTied = True
            End If
            Dim resultElement As Xml.XmlElement = dom.CreateElement("SeriesResult")
            resultElement.SetAttribute("TeamID", GetISAF_ID(rowSeriesResults.rowBoat))
            resultElement.SetAttribute("NetPoints", String.Format("{0}", rowSeriesResults.NetPointsString))
            resultElement.SetAttribute("Tied", LCase(String.Format("{0}", rowSeriesResults.IsTied)))
            resultElement.SetAttribute("Rank", String.Format("{0}", CurrentPlace))
            listNodes.Add(resultElement)
        Next
        Return listNodes
    End Function

    ''' <summary>
    ''' With no counted races an empty document is returned, though the validation and stylesheet
    ''' steps still run on it. Otherwise the root holds, in order, the Person elements, the Boat and
    ''' Team elements, and then the Event. The Date and Time attributes come from the first counted
    ''' race's start.
    ''' </summary>
    Public ReadOnly Property Results_ISAF_XRR(ValidateBeforeReturning As Boolean, StylesheetName As String) As Xml.XmlDocument
        Get
            Dim document As New Xml.XmlDocument()
            If listRaces.Count > 0 Then
                Dim rootElement As Xml.XmlElement = document.CreateElement("SailingXRR")
                With rootElement
                    .SetAttribute("Date", listRaces(0).StartTimeDate.ToString("yyyyMMdd"))
                    .SetAttribute("Time", listRaces(0).StartTimeDate.ToString("HHmmss"))
                    .SetAttribute("Type", "SailingXRR")
                    .SetAttribute("Version", "1.3")
                    .SetAttribute("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
                    .AppendChild(document.CreateComment("*************** Helm and crew for each of the boats in the series. *******************"))
                    For Each xmlNode As Xml.XmlElement In GetISAF_People(document)
                        .AppendChild(xmlNode)
                    Next
                    Dim strComment As New Text.StringBuilder
                    strComment.AppendLine("********************** Boats in the series. *********************************************")
                    strComment.AppendLine("NB: Boats are represented in two parts. Details of the boats themselves are in Boat tags.")
                    strComment.AppendLine("The helm and crew of the boat are in the Team tag, which refers to the Person elements.**")
                    .AppendChild(document.CreateComment(strComment.ToString))
                    For Each boatResults In GetISAF_BoatAndTeam(document)
                        .AppendChild(boatResults)
                    Next
                    .AppendChild(document.CreateComment("*********************** Results of the series are in the Event tag **********************"))
                    .AppendChild(GetISAF_Event(document))
                End With
                document.AppendChild(rootElement)
            End If
            ' The schema is read from an embedded resource. Messages that reach
            ' EventSchemaValidationCallback with both a sender and arguments raise an exception.
            If ValidateBeforeReturning Then
                Dim schema As XmlSchema
                Using reader As New IO.StreamReader(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("RENDALOR.TALTETO.BL.ISAFSchema.xsd"))
                    schema = XmlSchema.Read(reader, AddressOf EventSchemaValidationCallback)
                End Using
                document.Schemas.Add(schema)
                document.Validate(AddressOf EventSchemaValidationCallback)
            End If
            ' The stylesheet instruction is inserted before the root element, where xml-stylesheet
            ' processing instructions belong.
            If Not String.IsNullOrEmpty(StylesheetName) Then
                document.InsertBefore(document.CreateProcessingInstruction("xml-stylesheet", String.Format("href=""{0}"" type=""text/xsl""", StylesheetName)), document.DocumentElement)
            End If
            Return document
        End Get
    End Property

    ''' <summary>
    ''' Lists every discard rule of the series in sorted order. When the series has no races, an
    ''' empty Discards element is returned.
    ''' </summary>
    Public ReadOnly Property Results_ISAF_Discards As Xml.XmlDocument
        Get
            Dim doc As New Xml.XmlDocument()
            Dim discardsElement As Xml.XmlElement = doc.CreateElement("Discards")
            If Series.GettblRacesRows.Length > 0 Then
                For Each rowDiscard As tblDiscardsBySeriesRow In Series.GetDiscardsForSeriesSorted
                    Dim disElement As Xml.XmlElement = doc.CreateElement("Discard")
                    disElement.SetAttribute("RacesSailed", String.Format("{0}", rowDiscard.RacesSailed))
                    disElement.SetAttribute("RacesToCount", String.Format("{0}", rowDiscard.RacesToCount))
                    discardsElement.AppendChild(disElement)
                Next
            End If
            doc.AppendChild(discardsElement)
            Return doc
        End Get
    End Property

    ''' <summary>
    ''' Only score bases for statuses numbered 100 or higher are written. Points to add are stored
    ''' in thousandths, so 500 becomes 0.5.
    ''' </summary>
    Public ReadOnly Property Results_ISAF_Scoring As Xml.XmlDocument
        Get
            Dim document As New Xml.XmlDocument()
            Dim scoringElement As Xml.XmlElement = document.CreateElement("Scoring")
            If Series.GettblRacesRows.Length > 0 Then
                For Each rwScoreBase As tblScoreBasisRow In Series.GetScoreBasesForSeriesSorted
                    If rwScoreBase.StatusKey >= 100 Then
                        Dim scoreBaseElement As Xml.XmlElement = document.CreateElement("ScoreBase")
                        scoreBaseElement.SetAttribute("Status", String.Format("{0}", rwScoreBase.Status_Typed))
                        scoreBaseElement.SetAttribute("Base", String.Format("{0}", rwScoreBase.ScoreBase_Typed))
                        scoreBaseElement.SetAttribute("Add", String.Format("{0}", CDec(rwScoreBase.MilliPointsToAdd / 1000)))
                        scoringElement.AppendChild(scoreBaseElement)
                    End If
                Next
            End If
            document.AppendChild(scoringElement)
            Return document
        End Get
    End Property

    ''' <summary>
    ''' Raises an exception carrying the message and severity, which stops reading or validation at
    ''' the first reported issue. Calls with a null sender or null arguments are ignored.
    ''' </summary>
    Private Shared Sub EventSchemaValidationCallback(sender As Object, e As ValidationEventArgs)
        If sender IsNot Nothing AndAlso e IsNot Nothing Then
            Throw New RendalorException(String.Format("Error while reading the event data file. Does not accord with the schema{0}{1}{0}Severity: {2}", vbCrLf, e.Message, e.Severity))
        End If
    End Sub

    ''' <summary>
    ''' Builds comma-separated text from a fresh CRSDB export with DSKey 0. Headings come from
    ''' GetColList, each followed by a comma, except Nt Pts, which becomes "Nett" with none, so it
    ''' has to stay the last column. Row 0, the date header, is skipped. Any exception yields an
    ''' empty string.
    ''' </summary>
    Public Function GetSailWaveTextArea() As String
        Try
            Dim sb As New Text.StringBuilder()
            Using dtResults As CRSDB.tblSeriesResultsDataTable = CType(SeriesResultsForCRS(0).Tables("tblSeriesResults"), CRSDB.tblSeriesResultsDataTable)
                Dim cols As List(Of DataColumn) = GetColList(Series)
                Dim sbHeadings As New Text.StringBuilder
                For Each col As DataColumn In cols
                    sbHeadings.Append(If(String.Compare(col.ColumnName, "Nt Pts", True) = 0, "Nett", col.ColumnName & ","))
                Next
                sb.AppendLine(sbHeadings.ToString)
                Dim blnFirst As Boolean = True
                For Each row As CRSDB.tblSeriesResultsRow In dtResults.Rows
                    If blnFirst Then
                        blnFirst = False
                    Else
                        Dim sbRes As New Text.StringBuilder()
                        sbRes.Append(row("Place").ToString & ",")
                        sbRes.Append(row("Sail No").ToString & ",")
                        If Series.ShowBowNumber Then sbRes.Append(row("Hull No").ToString & ",")
                        If Series.ShowSelFlags Then sbRes.Append(row("Flags").ToString & ",")
                        If Series.ShowBoatName Then sbRes.Append(row("Name").ToString & ",")
                        If Series.ShowBoatType Then sbRes.Append(row("Type").ToString & ",")
                        If Series.ShowOwnerName Then sbRes.Append(row("Owner").ToString & ",")
                        If Series.ShowHelmName Then sbRes.Append(row("Helm").ToString & ",")
                        If Series.ShowCrewName Then sbRes.Append(row("Crew").ToString & ",")
                        If Series.ShowClubName Then sbRes.Append(row("Club").ToString & ",")
                        If Not Series.tblClassesRow.IsLevel Then sbRes.Append(row("Hcap").ToString & ",")
                        ' LineNumber starts at 1 for the first boat row, so LineNumber minus 1
                        ' indexes ResultsByBoat in the same ranked order.
                        If Me.booIncludeTurnouts Then sbRes.Append(ResultsByBoat(row.LineNumber - 1).RacesSailed.ToString & ",")
                        For Each race In listRaces
                            ' Race values are looked up as FillCRStblSeriesResults wrote them,
                            ' "Race n" by position in listRaces (not by RaceNumber, which also
                            ' counts races without results).
                            sbRes.Append(row(String.Format("Race {0}", listRaces.IndexOf(race) + 1)))
                            sbRes.Append(",")
                        Next
                        sbRes.Append(row("Nt Pts").ToString)
                        sb.AppendLine(sbRes.ToString)
                    End If
                Next
            End Using
            Return sb.ToString
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
#End Region

End Class
