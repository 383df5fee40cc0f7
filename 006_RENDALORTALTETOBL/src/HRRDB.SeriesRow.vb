' Adds queries and operations to the typed series row of the HRRDB dataset: listing and sorting
' its races, counting them by status, building note lines and producing scored results. It also
' creates tandem series, which copy another class's races and are linked to them by
' tblTandemRaceLinks rows. Those tandem series are later refilled by copying results across from
' the linked races. It also computes realigned progressive handicaps from a running mean of
' corrected TCFs. Most members reach sibling tables by casting Table.DataSet to HRRDB, so the row
' must belong to a table in that dataset. Many Boolean options are single bits packed into the
' SeriesSwitches integer.
Imports System.Text

#Region "Partial Class HRRDB"

Partial Public Class HRRDB
  Inherits Global.System.Data.DataSet
  ' ReSharper disable MemberCanBePrivate.Global
  ' ReSharper disable UnusedMember.Global

  Partial Public Class tblSeriesRow
    Inherits Global.System.Data.DataRow
#Region "Methods (19)"

    ''' <summary>
    ''' Copies this series' discard rows into a new list and sorts it with CompareByRacesSailed; the
    ''' child rows themselves are not reordered.
    ''' </summary>
    Public Function GetDiscardsForSeriesSorted() As List(Of tblDiscardsBySeriesRow)
      ' ReSharper disable once SuggestVarOrType_Elsewhere
      Dim result As New List(Of tblDiscardsBySeriesRow)

      ' GettblDiscardsBySeriesRows returns an array, so each element is appended through the
      ' list's Add method.
      Array.ForEach(Of tblDiscardsBySeriesRow)(GettblDiscardsBySeriesRows(), AddressOf result.Add)
      result.Sort(New tblDiscardsBySeriesRow.CompareByRacesSailed)
      Return result
    End Function

    ''' <summary>
    '''   Returns a list of those handicaps for a boat that cover the whole series
    ''' </summary>
    ''' <remarks>Only returns handicaps for boats if races are the series have been sailed.
    '''   If the series has a handicap that doesn't vary for a boat, only the one valid handicap will be returned
    '''   If the series has varying handicaps then handicaps will be returned that cover the whole series.
    '''   Note: does NOT check if the boat is included in the series.
    ''' </remarks>
    Public Function GetHcapsForBoat(thisBoat As tblBoatsRow) As List(Of tblHcapsRow)
      ' An empty list is returned when no race is Provisional or Validated.
      Dim result As New List(Of tblHcapsRow)
      ' Only sailed races (Provisional or Validated) make the series worth a handicap lookup; at
      ' least one race row therefore exists when the inner branches run.
      If CountRaces(RaceStatus.Provisional) + CountRaces(RaceStatus.Validated) > 0 Then
        If HcapCanVary Then
          ' Races are visited in GettblRacesRows order, and each distinct handicap row is kept
          ' once in the order it is first met. For example, handicaps A, A, B, A over four races
          ' give the list A, B.
          For Each race As tblRacesRow In GettblRacesRows()
            Dim thisHcap As tblHcapsRow = thisBoat.GetHcapForRace(race)
            If Not result.Contains(thisHcap) Then result.Add(thisHcap)
          Next
        Else
          ' With fixed handicaps the first race row stands for the whole series, so only one
          ' lookup is made.
          result.Add(thisBoat.GetHcapForRace(GettblRacesRows()(0)))
        End If
      End If

      Return result
    End Function

    ''' <summary>
    ''' Takes the last element of the full race list as ordered by CompareRaceStarts.
    ''' </summary>
    Public Function GetLastStartDateTime() As Date
      With GetRacesByStartTimeDate(False)
        If .Count > 0 Then
          GetLastStartDateTime = .Item(.Count - 1).StartTimeDate
        Else
          ' Assigning Nothing to a Date gives Date.MinValue, which callers get when the series has
          ' no races.
          GetLastStartDateTime = Nothing
        End If
      End With
    End Function

    ''' <summary>
    ''' With OnlyThoseWithResults False every race is included; with True only races whose
    ''' HasResults is set are kept. The list is then ordered by CompareRaceStarts.
    ''' </summary>
    Public Function GetRacesByStartTimeDate(ByVal OnlyThoseWithResults As Boolean) As List(Of tblRacesRow)
      Dim RacesByStartTimeDate As New List(Of tblRacesRow)

      For Each r As tblRacesRow In Me.GettblRacesRows
        If OnlyThoseWithResults Then
          If r.HasResults Then RacesByStartTimeDate.Add(r)
        Else
          RacesByStartTimeDate.Add(r)
        End If
      Next r

      Dim Comparer As New CompareRaceStarts()
      RacesByStartTimeDate.Sort(Comparer)
      Return RacesByStartTimeDate
    End Function

    ''' <summary>
    '''   Counts the races in this series by status.
    ''' </summary>
    ''' <returns>An array of ints:
    '''   <code>(NumberProvisionalOrValidated, NumberAbandonedOrCancelled, NumberNoResultsYet)</code>.
    ''' </returns>
    Public Function GetRaceStatusStatistics() As Integer()
      Dim Ras As List(Of tblRacesRow) = Me.GetRacesByStartTimeDate(False)
      ' Three counters, indexed 0 to 2, are filled as documented above; statuses not listed in the
      ' Select Case are not counted anywhere.
      Dim R() As Integer = New Integer(2) {}

      ' For example, races Validated, Abandoned, NoResultsYet and Provisional give (2, 1, 1).
      For Each RA As tblRacesRow In Ras
        Select Case RA.Status_Typed
          Case RaceStatus.Abandoned : R(1) += 1
          Case RaceStatus.Cancelled : R(1) += 1
          Case RaceStatus.NoResultsYet : R(2) += 1
          Case RaceStatus.Provisional : R(0) += 1
          Case RaceStatus.Validated : R(0) += 1
        End Select
      Next RA
      Return R
    End Function

    ''' <summary>
    '''   Gets the series results.
    ''' </summary>
    ''' <param name="CutOffdate"> The cut off date. </param>
    ''' <param name="IncludeTurnouts"> if set to <c>true</c> includes the turnouts. </param>
    ''' <returns> ResultsOfSeries </returns>
    Public Function GetSeriesResults(CutOffdate As Date, IncludeTurnouts As Boolean, showTimeToWin As Boolean) As ResultsOfSeries
      ' Score bases and discard rows are brought up to date before ResultsOfSeries.Create reads
      ' them, so results reflect the current races.
      CType(Table.DataSet, HRRDB).tblScoreBasis.CheckScoreBasisForASeries(Me)
      tblRacesDataTable.UpdateDiscardsBySeries(Me)
      Return ResultsOfSeries.Create(Me, CutOffdate, IncludeTurnouts, showTimeToWin)
    End Function

    ''' <summary>
    ''' Returns the score basis rows ordered by StatusKey. An array with one element is returned as
    ''' is, and Nothing passes straight through.
    ''' </summary>
    Public Function GetScoreBasesForSeriesSorted() As tblScoreBasisRow()
      ' ReSharper disable once SuggestVarOrType_Elsewhere
      Dim R() As tblScoreBasisRow = GettblScoreBasisRows()

      If R Is Nothing Then Return Nothing
      If R.GetUpperBound(0) = 0 Then Return R
      ' The key array has the same bounds as R; for an empty array the bound is -1, giving an
      ' empty key array that sorts without error.
      Dim StatusKeys(R.GetUpperBound(0)) As Integer
      For Ndx As Integer = 0 To StatusKeys.GetUpperBound(0)
        StatusKeys(Ndx) = R(Ndx).StatusKey
      Next
      ' Array.Sort with a key array reorders R in step with the sorted StatusKeys, so R ends up
      ' ordered by StatusKey.
      Array.Sort(StatusKeys, R)
      Return R
    End Function

    ''' <summary>
    '''   Returns a list of the lines of series notes not including any from races within the series
    ''' </summary>
    ''' <param name="IncludeDiscardNote"></param>
    ''' <returns></returns>
    Friend Function GetSeriesNotes(IncludeDiscardNote As Boolean) As List(Of String)
      ' Line order is the series Notes (if any), the optional discard note, then counts of
      ' scheduled, sailed and counted races, then per-race lines in start order.
      Dim result As New List(Of String)
      If Not String.IsNullOrEmpty(Notes) Then result.Add(Notes)
      ' The discard note appears only when more races were sailed than count. For example, 6
      ' sailed with RacesToCount 4 adds it, while 4 sailed with 4 counted does not.
      If IncludeDiscardNote AndAlso CountRaces(RaceStatus.Provisional) + CountRaces(RaceStatus.Validated) > RacesToCount Then
        result.Add("Races in brackets () are discards.")
      End If
      result.Add(String.Format("There are {0} races scheduled in this series.", GettblRacesRows.Length))
      With Me
        result.Add(String.Format("{0} races have been sailed.", .CountRaces(RaceStatus.Provisional) + .CountRaces(RaceStatus.Validated)))
        result.Add(String.Format("{0} races have been counted.", .RacesToCount))
      End With

      ' Provisional and Validated races get no status line here, but any race's own note is still
      ' added after its status line.
      For Each race As tblRacesRow In Me.GetRacesByStartTimeDate(False)
        Dim s = String.Format("{0} on {1}", race.Name, race.StartTimeDate.Date.ToLongDateString)
        If (race.Status_Typed = RaceStatus.NoResultsYet) Then
          s &= " has no results yet."
          result.Add(s)
        ElseIf (race.Status_Typed = RaceStatus.Abandoned) Then
          s &= " was abandoned."
          result.Add(s)
        ElseIf (race.Status_Typed = RaceStatus.Cancelled) Then
          s &= " was cancelled."
          result.Add(s)
        End If
        If Not String.IsNullOrEmpty(race.Notes) Then result.Add(String.Format("{0} note: {1}", race.Name, race.Notes))
      Next

      Return result
    End Function

#End Region 'Methods

#Region "Properties"

    ''' <summary>
    '''   Indicates if this series has any handicaps that have been realigned
    ''' </summary>
    ''' <value>
    ''' <c>true</c> if this series has realigned handicaps; otherwise, <c>false</c>.
    ''' </value>
    Public ReadOnly Property HasRealignedHandicaps As Boolean
      Get
        ' Scans the whole handicap table rather than child rows, matching on ProgressiveSeriesKey.
        Dim parentHrrdb = CType(Table.DataSet, HRRDB)
        ' ReSharper disable once PossibleNullReferenceException
        For Each h As tblHcapsRow In parentHrrdb.tblHcaps.Rows
          ' Deleted rows cannot be read without an error, and handicaps removed by
          ' RemoveRealignedHandicaps remain in this state until changes are accepted.
          If h.RowState = DataRowState.Deleted Then Continue For
          If h.ProgressiveSeriesKey = SeriesKey AndAlso h.IsRealignment Then Return True
        Next

        Return False
      End Get
    End Property

    ''' <summary>
    ''' Builds a new tandem series in the given class holding one race per race of this series, each
    ''' linked back to its source race. Returns Nothing when no class is given.
    ''' </summary>
    Public Function MakeTandemSeriesInAnotherClass(ByVal tandemClass As tblClassesRow) As tblSeriesRow
      If tandemClass Is Nothing Then Return Nothing

      Dim HRRDB = CType(Table.DataSet, HRRDB)
      Dim TandemSeries As HRRDB.tblSeriesRow = HRRDB.tblSeries.NewtblSeriesRow
      TandemSeries.ClassKey = tandemClass.ClassKey
      TandemSeries.Name = "New tandem series"
      ' All option bits are copied first, and IsTandem is then forced on in the new row.
      TandemSeries.SeriesSwitches = SeriesSwitches
      TandemSeries.IsTandem = True
      ' The series row is added to its table before any new race takes its SeriesKey.
      HRRDB.tblSeries.Rows.Add(TandemSeries)

      For Each oldRace As tblRacesRow In GettblRacesRows()
        Dim newRace As tblRacesRow = HRRDB.tblRaces.NewtblRacesRow
        newRace.SeriesKey = TandemSeries.SeriesKey
        newRace.StartTimeDate = oldRace.StartTimeDate
        newRace.AboutToFinishTime = oldRace.AboutToFinishTime
        newRace.RaceSwitches = oldRace.RaceSwitches
        newRace.Weight = oldRace.Weight
        newRace.TimeLimit = oldRace.TimeLimit
        newRace.StartSequence = oldRace.StartSequence
        newRace.PursuitDetails = oldRace.PursuitDetails
        ' The new race is added to tblRaces before its RaceKey is stored in the link row.
        HRRDB.tblRaces.Rows.Add(newRace)
        ' Each link pairs the new tandem race (TandemRaceKey) with the race it was copied from
        ' (RealRaceKey); FillTandemResults later follows these links.
        Dim TandemRaceLink As tblTandemRaceLinksRow = HRRDB.tblTandemRaceLinks.NewtblTandemRaceLinksRow()
        TandemRaceLink.TandemRaceKey = newRace.RaceKey
        TandemRaceLink.RealRaceKey = oldRace.RaceKey
        HRRDB.tblTandemRaceLinks.Rows.Add(TandemRaceLink)
      Next

      Return TandemSeries
    End Function

    ''' <summary>
    ''' For every race of RealSeries, looks for the one tandem race whose start differs by strictly
    ''' less than MaxMinutesDifferenceInStartTimes minutes, and adds the real race to it as a heat.
    ''' </summary>
    Public Sub AddSeriesToThisTandemSeriesAsHeats(ByVal RealSeries As HRRDB.tblSeriesRow, ByVal MaxMinutesDifferenceInStartTimes As Integer)
      ' Only tandem series can receive heats; any other series throws before anything changes.
      If Not IsTandem Then Throw New RendalorException("Cannot add a series to a non-tandem series")

      For Each RealRace As HRRDB.tblRacesRow In RealSeries.GettblRacesRows()
        Dim potentialMatchingRaces As New List(Of tblRacesRow)
        For Each tandemRace As HRRDB.tblRacesRow In GettblRacesRows()
          Dim ElapsedSinceStart As TimeSpan = tandemRace.StartTimeDate - RealRace.StartTimeDate
          ' For example, with a limit of 10, a tandem race at 14:00 matches a real race at
          ' 14:09:30 (9.5 minutes) but not one at 14:10. A limit of zero or less matches nothing.
          If Math.Abs(ElapsedSinceStart.TotalMinutes) < MaxMinutesDifferenceInStartTimes Then
            potentialMatchingRaces.Add(tandemRace)
          End If
        Next
        ' A real race with no tandem race in range is skipped silently.
        If potentialMatchingRaces.Count > 0 Then
          If potentialMatchingRaces.Count = 1 Then
            potentialMatchingRaces.Item(0).AddRaceAsHeat(RealRace, MaxMinutesDifferenceInStartTimes)
          Else
            ' More than one match throws, but heats added for earlier real races in this loop stay
            ' in place.
            Throw New RendalorException(String.Format(
              "There are {0} races that have start times within {1} minutes of this one.", potentialMatchingRaces.Count,
              MaxMinutesDifferenceInStartTimes))
          End If
        End If
      Next
    End Sub

    ''' <summary>
    ''' Copies the series settings into a new series of another class. Each race is copied with its
    ''' start moved by MinutesDelay minutes, and score basis and discard rows are copied too.
    ''' </summary>
    Public Function CopyToNewClass(ByVal ClassForNewSeries As tblClassesRow, ByVal MinutesDelay As Integer) As tblSeriesRow
      Dim newSeries As tblSeriesRow = ClassForNewSeries.GetNewSeries()
      ' BeginEdit/EndEdit group the field changes so the row sees a single edit.
      newSeries.BeginEdit()
      newSeries.Name = Name
      newSeries.ScoringSystem = ScoringSystem
      newSeries.TrophyName = TrophyName
      newSeries.Notes = Notes
      newSeries.SeriesSwitches = SeriesSwitches
      newSeries.EndEdit()

      For Each R As tblRacesRow In GettblRacesRows()
        Dim newRace As tblRacesRow = newSeries.AddRace(R.StartSequence, R.TimeLimit)
        newRace.BeginEdit()
        ' This copied status is overwritten a few lines below, so every copied race starts with
        ' NoResultsYet.
        newRace.Status_Typed = R.Status_Typed
        newRace.ROName = R.ROName
        newRace.Notes = R.Notes
        ' For example, a race starting at 18:30 with MinutesDelay 15 is copied to start at 18:45.
        newRace.StartTimeDate = R.StartTimeDate.AddMinutes(MinutesDelay)
        newRace.RaceSwitches = R.RaceSwitches
        newRace.Status_Typed = RaceStatus.NoResultsYet
        newRace.Weight = R.Weight
        newRace.PursuitDetails = R.PursuitDetails
        newRace.EndEdit()
      Next

      ' The score basis and discard rows are copied only after all the races exist.
      With CType(Table.DataSet, HRRDB)
        .tblScoreBasis.CopyFromOneSeriesToAnother(Me, newSeries)
        .tblDiscardsBySeries.CopyFromOneSeriesToAnother(Me, newSeries)
      End With

      Return newSeries
    End Function

    ''' <summary>
    '''   Copies the results from the race .
    ''' </summary>
    ''' <param name="rowTandemRace"> </param>
    ''' <param name="rowRealRace"> </param>
    ''' <remarks>
    '''   Does not check that the races are in sequence. Just checks that if the boat is in that series.
    ''' </remarks>
    Private Sub AddTandemResults(ByVal rowTandemRace As tblRacesRow, ByVal rowRealRace As tblRacesRow)
      ' Adds a result to the tandem race for each non-DNC result of the real race whose boat is in
      ' the tandem series' class and has a handicap for the tandem race.
      With CType(Table.DataSet, HRRDB)
        ' Class membership is decided from the tandem series' own class, so results of boats
        ' outside that class are ignored.
        Dim RacerBoats As List(Of tblBoatsRow) = rowTandemRace.tblSeriesRow.tblClassesRow.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None)

        For Each r As tblResultsRow In rowRealRace.GettblResultsRows()
          If r.Status_Typed = ResultStatus.DNC Then Continue For
          If RacerBoats.Contains(r.tblHcapsRow.tblBoatsRow) Then
            Dim resultRow As tblResultsRow = .tblResults.NewtblResultsRow
            ' The handicap is looked up for the tandem race rather than reused from the real
            ' result, because the tandem class may rate the boat differently; without one the
            ' result is skipped.
            Dim tandemHcap As tblHcapsRow = r.tblHcapsRow.tblBoatsRow.GetHcapForRace(rowTandemRace)
            If tandemHcap IsNot Nothing Then
              resultRow.HcapKey = tandemHcap.HcapKey
              resultRow.RaceKey = rowTandemRace.RaceKey
              resultRow.Status64 = r.Status64
              resultRow.NumberOfLaps = r.NumberOfLaps
              ' Guest names are copied only when present, because reading a DBNull column through
              ' the typed property would throw.
              If IsDBNull(r("GuestHelm")) = False Then resultRow.GuestHelm = r.GuestHelm
              If IsDBNull(r("GuestCrew")) = False Then resultRow.GuestCrew = r.GuestCrew
              ' copy the result note only if there is one
              If String.Compare(r.Notes, String.Empty, False) <> 0 Then
                ' The copied note is prefixed with the source class, series and race names, so it
                ' still shows where it came from once it is in another class.
                resultRow.Notes = String.Format("Note copied from class {0}", rowRealRace.tblSeriesRow.tblClassesRow.Name)
                resultRow.Notes += String.Format(", series {0}", rowRealRace.tblSeriesRow.Name)
                resultRow.Notes += String.Format(", race {0}", rowRealRace.Name)
                resultRow.Notes += String.Format(".  {0}", r.Notes)
              Else
                resultRow.Notes = String.Empty
              End If

              ' The finish time is the tandem race's own start plus a seconds value read from the
              ' source result.
              resultRow.FinishTime = rowTandemRace.StartTimeDate.AddSeconds(CType(r(True), Double))

              .tblResults.Rows.Add(resultRow)
            End If
          End If
        Next
      End With
    End Sub

    ''' <summary>
    '''   Fills the results for a series that is marked as "IsTandem"
    ''' </summary>
    ''' <param name="CutOffDate"></param>
    ''' <remarks>SeriesKey is the tandem series that is to be filled.
    '''   If the start time of any race in this series is after the {CutOffDate} the results will NOT be filled or deleted.
    ''' </remarks>
    Public Sub FillTandemResults(ByVal CutOffDate As Date)
      ' Does nothing for non-tandem series.
      If Not IsTandem Then Return
      Dim DB As HRRDB = CType(Table.DataSet, HRRDB)

      For Each TandemRow As tblRacesRow In GettblRacesRows()
        ' Only tandem races starting on or before CutOffDate are cleared and refilled; later races
        ' keep their existing results.
        If TandemRow.StartTimeDate <= CutOffDate Then
          ' Existing results are deleted first so that repeated calls do not duplicate copied
          ' results.
          For Each result As tblResultsRow In TandemRow.GettblResultsRows
            result.Delete()
          Next
          ' The whole link table is scanned, so a tandem race linked to several real races
          ' collects results from each, and its ROName ends up as that of the last linked race.
          For Each Link As tblTandemRaceLinksRow In DB.tblTandemRaceLinks.Rows
            If Link.TandemRaceKey = TandemRow.RaceKey Then
              Dim RealRace As tblRacesRow = DB.tblRaces.FindByRaceKey(Link.RealRaceKey)
              If RealRace IsNot Nothing Then
                AddTandemResults(TandemRow, RealRace)
                TandemRow.ROName = RealRace.ROName
              End If
            End If
          Next
        End If
        ' Runs for every tandem race, including those past the cut-off, writing the typed status
        ' back into the Status column.
        TandemRow.Status = TandemRow.Status_Typed
      Next
    End Sub

    ''' <summary>
    '''   Removes non realigned handicaps linked to this series
    ''' </summary>
    Public Sub RemoveProgressiveHandicaps()
      ' Deletes the non-realigned handicaps that carry this series' ProgressiveSeriesKey, clears
      ' ProgHcapNotes and then accepts all changes in the dataset.
      Dim parentFENNEZO = CType(Table.DataSet, HRRDB)

      ' ReSharper disable once PossibleNullReferenceException
      For Recno As Integer = parentFENNEZO.tblHcaps.Rows.Count - 1 To 0 Step -1
        Dim HCap As tblHcapsRow = CType(parentFENNEZO.tblHcaps.Rows(Recno), tblHcapsRow)
        If HCap.RowState <> DataRowState.Deleted Then
          If HCap.ProgressiveSeriesKey = SeriesKey AndAlso Not HCap.IsRealignment AndAlso
             HCap.RowState <> DataRowState.Deleted _
          Then
            HCap.Delete()
          End If
        End If
      Next
      ProgHcapNotes = String.Empty
      ' AcceptChanges applies to the whole dataset, so pending changes in other tables are
      ' committed as well.
      parentFENNEZO.AcceptChanges()
    End Sub

    ''' <summary>
    '''   Removes all realigned handicaps linked to this series
    ''' </summary>
    ''' <returns>The number of handicaps removed</returns>
    Public Function RemoveRealignedHandicaps() As Integer
      ' Unlike RemoveProgressiveHandicaps, this does not accept changes, so the deleted rows stay
      ' in the Deleted state until a later commit.
      Dim itemsDeleted As Integer = 0
      ' Rows are scanned from the end for the same reason as in RemoveProgressiveHandicaps.
      Dim parentFENNEZO = CType(Table.DataSet, HRRDB)
      ' ReSharper disable once PossibleNullReferenceException
      For Recno As Integer = parentFENNEZO.tblHcaps.Rows.Count - 1 To 0 Step -1
        Dim hcap As tblHcapsRow = CType(parentFENNEZO.tblHcaps.Rows(Recno), tblHcapsRow)
        If hcap.RowState <> DataRowState.Deleted Then
          If hcap.ProgressiveSeriesKey = SeriesKey AndAlso hcap.IsRealignment AndAlso
             hcap.RowState <> DataRowState.Deleted _
          Then
            hcap.Delete()
            itemsDeleted += 1
          End If
        End If
      Next
      ProgHcapNotes = String.Empty
      Return itemsDeleted
    End Function

    ''' <summary>
    '''   Adds realigned handicaps to this series using a running mean of corrected TCFs over the good races
    ''' </summary>
    ''' <param name="numberOfRacesToAverageOver"> </param>
    ''' <param name="MinPercentChange"> </param>
    ''' <param name="minGoodPerformers"> </param>
    ''' <returns> </returns>
    Public Function addRealignedHcaps(ByVal numberOfRacesToAverageOver As Integer, ByVal MinPercentChange As Decimal,
                                      ByVal minGoodPerformers As Integer) As ProgressiveHcapReturn
      ' The returned object always carries the three settings; when numberOfRacesToAverageOver is
      ' zero or less nothing else is done and the Mod below is never reached.
      Dim result As New ProgressiveHcapReturn With {.NumberOfRacesAveragedOver = numberOfRacesToAverageOver,
                                                    .MinPercentChange = MinPercentChange,
                                                    .MinGoodPerformers = minGoodPerformers}
      If numberOfRacesToAverageOver > 0 Then
        ' Progress is reported as 20 and 40 during setup, then from 40 towards 100 across the
        ' races.
        RaiseEvent ProgressiveHcapProgress(Nothing, New ProgressEventArgs(20))
        Dim parentFENNEZO = CType(Table.DataSet, HRRDB)
        ' Clears this series' non-realigned progressive handicaps and commits, so the results
        ' computed next start from the remaining handicap rows.
        RemoveProgressiveHandicaps()
        parentFENNEZO.AcceptChanges()
        RaiseEvent ProgressiveHcapProgress(Nothing, New ProgressEventArgs(40))

        ' Results are taken with no cut-off, without turnouts and without time-to-win.
        Dim seriesResults As ResultsOfSeries = GetSeriesResults(Date.MaxValue, False, False)
        Dim numberOfRaces As Integer = seriesResults.NumberOfRaces
        For raceNdx As Integer = 0 To numberOfRaces - 1
          ' For example, with 5 races, race index 2 reports CInt(60 * 2 / 5) + 40 = 64.
          RaiseEvent ProgressiveHcapProgress(Nothing, New ProgressEventArgs(Math.Min(CInt(60 * raceNdx / numberOfRaces) + 40, 100)))
          Dim isGoodRace As Boolean
          ' A race counts as good when its GoodPerformers meets minGoodPerformers; only good races
          ' feed the running mean.
          If seriesResults.RaceResults(raceNdx).Race.GoodPerformers >= minGoodPerformers Then
            isGoodRace = True
            result.AddGoodRace(seriesResults.RaceResults(raceNdx).Race)
          Else
            isGoodRace = False
            result.AddPoorRace(seriesResults.RaceResults(raceNdx).Race)
          End If

          ' New handicaps are computed after every Nth good race. With N = 3 this happens at the
          ' 3rd, 6th, 9th good race, and so on.
          If isGoodRace AndAlso result.GoodRaces.Count Mod numberOfRacesToAverageOver = 0 Then
            result.AddProgressiveHcapAfter(seriesResults.RaceResults(raceNdx).Race)
            For boatNdx As Integer = 0 To seriesResults.ResultsByBoat.Count - 1
              Dim currentHcap As Double = seriesResults.ResultsByBoat(boatNdx).ResultsList(raceNdx).tblHcapsRow.Handicap
              Dim race As tblRacesRow = seriesResults.ResultsByBoat(boatNdx).ResultsList(raceNdx).tblRacesRow
              Dim totalTCF As Double = 0
              ' Averages the boat's CorrectedTCF over the last N good races. For example, with N =
              ' 3 and TCFs 0.98, 1.00 and 1.02, the mean is 1.00 before rounding for the class
              ' handicap type.
              For goodNdx As Integer = result.GoodRaces.Count - numberOfRacesToAverageOver To result.GoodRaces.Count - 1
                totalTCF += seriesResults.FindResult(result.GoodRaces(goodNdx).RaceKey, seriesResults.ResultsByBoat(boatNdx).rowBoat.BoatKey).CorrectedTCF
              Next
              Dim newHcap As Double = RoundHandicapTCF(totalTCF / numberOfRacesToAverageOver, Me.tblClassesRow.HcapType_Typed)
              ' A new row is written only when the change beats the minimum percentage; otherwise
              ' the boat keeps its current handicap.
              If SignificantChange(currentHcap, newHcap, MinPercentChange) Then
                Dim newHcapRow As tblHcapsRow = parentFENNEZO.tblHcaps.NewtblHcapsRow()
                newHcapRow.BoatKey = seriesResults.ResultsByBoat(boatNdx).ResultsList(raceNdx).tblHcapsRow.tblBoatsRow.BoatKey
                newHcapRow.ClassKey = seriesResults.ResultsByBoat(boatNdx).ResultsList(raceNdx).tblRacesRow.tblSeriesRow.ClassKey
                newHcapRow.Handicap = newHcap
                newHcapRow.Notes = String.Format("PH: {0}, {1}", Name, race.Name)
                ' The new handicap is dated one minute after the triggering race's start, so its
                ' validity begins after that race started.
                newHcapRow.ValidDateTime = race.StartTimeDate.AddMinutes(1)
                newHcapRow.ProgressiveSeriesKey = SeriesKey
                newHcapRow.IsRealignment = True
                parentFENNEZO.tblHcaps.Rows.Add(newHcapRow)
              End If
            Next
            ' Results are rebuilt after new rows are added, so later iterations read results
            ' computed with them.
            seriesResults.Dispose()
            seriesResults = GetSeriesResults(Date.MaxValue, False, False)
          End If
        Next
        ' Disposes the last results object whether or not any rebuild happened.
        If seriesResults IsNot Nothing Then seriesResults.Dispose()

        ' Placeholders are numbered out of order: {2} is the series name and {1} the minimum
        ' change.
        ProgHcapNotes = String.Format("Progressive handicaps added using a running mean over {0} races in series '{2}'. The minumum change implemented was {1}%.",
                                      numberOfRacesToAverageOver, MinPercentChange, Name)
        ProgHcapNotes &= String.Format(" The threshold for poor performance by an individual boat was {0}% and the minimum number of good performers needed for a race to be included was {1}.",
                                       parentFENNEZO.thresholdPoorPerformer, result.MinGoodPerformers)
        ' Good race names are joined with commas after a single lead-in phrase; nothing is
        ' appended when there were no good races.
        Dim isFirst As Boolean = True
        Dim raceList As New StringBuilder()
        For Each goodRace As tblRacesRow In result.GoodRaces
          If isFirst Then
            isFirst = False
            raceList.Append(" The following races were used in the calculations: ")
          Else
            raceList.Append(", ")
          End If
          raceList.Append(goodRace.Name)
        Next
        If raceList.Length > 0 Then
          raceList.Append(".")
          ProgHcapNotes &= raceList.ToString()
        End If
      End If

      Return result
    End Function

    ''' <summary>
    '''   Decides is a proposed new handicap is different enough from the old one to justify the realignment
    ''' </summary>
    ''' <param name="currentHcap"> </param>
    ''' <param name="proposedHcap"> </param>
    ''' <param name="minPercentChange"> </param>
    ''' <returns> </returns>
    Private Function SignificantChange(ByVal currentHcap As Double, ByVal proposedHcap As Double, _
                                       ByVal minPercentChange As Decimal) As Boolean
      ' The threshold is a percentage of the current handicap. For example, current 1.000 with
      ' minPercentChange 1 gives a threshold of 0.010, so 1.015 is significant and 1.005 is not.
      Return Math.Abs(currentHcap - proposedHcap) > (currentHcap * Convert.ToDouble(minPercentChange)) / 100
    End Function

#End Region 'Methods

#Region "Public Properties"

    ''' <summary>
    ''' True when no race has NoResultsYet, including when the series has no races.
    ''' </summary>
    Public ReadOnly Property AllRacesComplete As Boolean
      Get
        Dim Result As Boolean = True
        For Each r As tblRacesRow In Me.GettblRacesRows
          If r.Status_Typed = RaceStatus.NoResultsYet Then
            Result = False
            Exit For
          End If
        Next
        Return Result
      End Get
    End Property

    ''' <summary>
    ''' Stored in bit 0 (&amp;H1) of SeriesSwitches.
    ''' </summary>
    Public Property AvLapRacing() As Boolean
      Get
        Return (SeriesSwitches And &H1) = &H1
      End Get
      Set(ByVal value As Boolean)
        ' Level classes and DH handicap classes always clear the bit, whatever value is assigned.
        If (Me.tblClassesRow.IsLevel) OrElse (Me.tblClassesRow.HcapType_Typed = HcapTypes.DH) Then
          SeriesSwitches = (SeriesSwitches And &HFFFFFFFE)
        ElseIf value Then
          SeriesSwitches = (SeriesSwitches Or &H1)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFFFE)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Stored in bit &amp;H8; each of these setters clears a bit with a mask that has every other
    ''' bit set.
    ''' </summary>
    Public Property CheckedOut() As Boolean
      Get
        Return (SeriesSwitches And &H8) = &H8
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or &H8)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFFF7)
        End If
      End Set
    End Property

    ''' <summary>
    '''   Returns the number of races in this Series of this Status
    ''' </summary>
    Public ReadOnly Property CountRaces(ByVal RaceStatus As RaceStatus) As Integer
      Get
        ' Counts races whose typed status equals the argument; the parameter name shadows the
        ' RaceStatus enum inside this property.
        Dim cnt As Integer = 0
        For Each r As tblRacesRow In GettblRacesRows()
          If r.Status_Typed = RaceStatus Then cnt += 1
        Next r
        Return cnt
      End Get
    End Property

    ''' <summary>
    ''' Returns Date.MaxValue when no race qualifies.
    ''' </summary>
    Public ReadOnly Property FirstRaceStart(ByVal OnlyThoseWithResults As Boolean) As Date
      Get
        Dim firstStart As Date = Date.MaxValue
        For Each R As tblRacesRow In Me.GettblRacesRows
          If OnlyThoseWithResults = False OrElse R.HasResults Then
            If R.StartTimeDate < firstStart Then firstStart = R.StartTimeDate
          End If
        Next
        Return firstStart
      End Get
    End Property

    ''' <summary>
    ''' With IncludeTandemResults on a tandem series, all tandem results are first rebuilt through
    ''' FillTandemResults with no cut-off, which deletes and re-adds result rows.
    ''' </summary>
    Public ReadOnly Property HasResults(Optional IncludeTandemResults As Boolean = False) As Boolean
      Get
        Dim anyResults As Boolean = False
        If Me IsNot Nothing Then
          If IsTandem AndAlso IncludeTandemResults Then FillTandemResults(Date.MaxValue)
          For Each R As tblRacesRow In GettblRacesRows()
            If R.HasResults() Then
              anyResults = True
              Exit For
            End If
          Next
        End If
        Return anyResults
      End Get
    End Property

    ''' <summary>
    ''' Stored in bit &amp;H2; GetHcapsForBoat uses it to choose between one handicap and one per
    ''' race.
    ''' </summary>
    Public Property HcapCanVary() As Boolean
      Get
        Return (SeriesSwitches And &H2) = &H2
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or &H2)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFFFD)
        End If
      End Set
    End Property

    ''' <summary>
    ''' BP, LP and P75 are low-points systems and RORC is high-points. Any other value falls through
    ''' and returns the Boolean default, False.
    ''' </summary>
    Public ReadOnly Property HighPointsIsBetter() As Boolean
      Get
        Select Case Me.ScoringSystem_Typed
          Case RENDALORBase.ScoringSystem.BP : Return False
          Case RENDALORBase.ScoringSystem.RORC : Return True
          Case RENDALORBase.ScoringSystem.LP : Return False
          Case RENDALORBase.ScoringSystem.P75 : Return False
        End Select
      End Get
    End Property

    ''' <summary>
    ''' Stored in bit &amp;H10.
    ''' </summary>
    Public Property IncludeDNCBoats() As Boolean
      Get
        Return (SeriesSwitches And &H10) = &H10
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or &H10)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFFEF)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Stored in bit &amp;H20, separate from IncludeDNCBoats.
    ''' </summary>
    Public Property IncludeDNCBoatsInSeries() As Boolean
      Get
        Return (SeriesSwitches And &H20) = &H20
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or &H20)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFFDF)
        End If
      End Set
    End Property

    ''' <summary>
    '''   Warning: returns true if any race is provisional
    ''' </summary>
    Public ReadOnly Property IsProvisional() As Boolean
      Get
        Dim anyProvisional As Boolean = False
        ' Only races with results are checked, and one provisional race is enough to make the
        ' series provisional.
        For Each r As tblRacesRow In GetRacesByStartTimeDate(True)
          If r.IsProvisional Then anyProvisional = True
        Next r
        Return anyProvisional
      End Get
    End Property

    ''' <summary>
    ''' Stored in bit &amp;H4; MakeTandemSeriesInAnotherClass sets it, and the tandem methods check
    ''' it first.
    ''' </summary>
    Public Property IsTandem() As Boolean
      Get
        Return (SeriesSwitches And &H4) = &H4
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or &H4)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFFFB)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Starts from Nothing, which is Date.MinValue, and returns that when no race qualifies.
    ''' </summary>
    Public ReadOnly Property LastRaceStart(ByVal OnlyThoseWithResults As Boolean) As Date
      Get
        Dim lastStart As Date = Nothing
        For Each R As tblRacesRow In Me.GettblRacesRows
          If OnlyThoseWithResults = False OrElse R.HasResults Then
            If R.StartTimeDate > lastStart Then lastStart = R.StartTimeDate
          End If
        Next
        Return lastStart
      End Get
    End Property

    ''' <summary>
    ''' Stored in bit 16 (65536, &amp;H10000).
    ''' </summary>
    Public Property MarkProvisional() As Boolean
      Get
        Return (SeriesSwitches And 65536) = 65536
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or 65536)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFEFFFF)
        End If
      End Set
    End Property

    Public ReadOnly Property NameAndTandemStatus() As String
      Get
        Dim Name As String = Me.Name
        If IsTandem Then Name += " (tandem)"
        Return Name
      End Get
    End Property

    ''' <summary>
    ''' Looks up the discard row matching this series and the number of sailed (Provisional plus
    ''' Validated) races. For example, 5 sailed races read the row for 5, and no sailed races give
    ''' 0.
    ''' </summary>
    Public ReadOnly Property RacesToCount() As Integer
      Get
        Dim NumProvValidated As Integer = CountRaces(RaceStatus.Provisional) + CountRaces(RaceStatus.Validated)
        If NumProvValidated > 0 Then
          Return CType(Table.DataSet, HRRDB).tblDiscardsBySeries.FindBySeriesKeyRacesSailed(SeriesKey, NumProvValidated).RacesToCount
        Else
          Return 0
        End If
      End Get
    End Property

    Public Property ScoringSystem_Typed() As RENDALORBase.ScoringSystem
      Get
        ' The stored value is cast to the enum without a range check.
        Return CType(ScoringSystem, RENDALORBase.ScoringSystem)
      End Get
      Set(ByVal value As RENDALORBase.ScoringSystem)
        ScoringSystem = value
      End Set
    End Property

    Public ReadOnly Property ScoringSystem_TypeString() As String
      Get
        ' Enum.GetName returns Nothing when the stored value is not a defined ScoringSystem
        ' member.
        Return [Enum].GetName(GetType(RENDALORBase.ScoringSystem), Me.ScoringSystem_Typed)
      End Get
    End Property

    ''' <summary>
    '''   Lines of series notes not including any from races within the series
    ''' </summary>
    ''' <param name="IncludeDiscardNote"></param>
    ''' <returns></returns>
    Public ReadOnly Property SeriesNoteLines(IncludeDiscardNote As Boolean) As String
      Get
        ' Joins the lines from GetSeriesNotes with CRLF between them and no trailing separator;
        ' with no lines the result is String.Empty.
        Dim Result As String = String.Empty
        Dim strings = GetSeriesNotes(IncludeDiscardNote)
        Dim fchar As Boolean = True
        For Each s As String In strings
          If fchar Then
            Result = String.Concat(Result, s)
            fchar = False
          Else
            Result = String.Concat(Result, vbCrLf, s)
          End If
        Next

        Return Result
      End Get
    End Property

    ''' <summary>
    ''' Stored in bit &amp;H200.
    ''' </summary>
    Public Property ShowBoatName() As Boolean
      Get
        Return (SeriesSwitches And &H200) = &H200
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or &H200)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFDFF)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Stored in bit &amp;H400.
    ''' </summary>
    Public Property ShowBoatType() As Boolean
      Get
        Return (SeriesSwitches And &H400) = &H400
      End Get
      Set(ByVal value As Boolean)
        If value Then
          SeriesSwitches = (SeriesSwitches Or &H400)
        Else
          SeriesSwitches = (SeriesSwitches And &HFFFFFBFF)
        End If
      End Set
    End Property

#End Region 'Public Properties
  End Class 'tblSeriesRow

  ' ReSharper restore UnusedMember.Global
  ' ReSharper restore MemberCanBePrivate.Global
End Class 'HRRDB

#End Region 'Partial Class HRRDB
