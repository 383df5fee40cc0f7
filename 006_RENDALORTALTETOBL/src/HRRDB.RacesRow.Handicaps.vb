' Scores individual race results and recalculates each boat's time correction factor (TCF) after a
' race, as part of the race row in the HRRDB typed dataset. ScoreResult sends finishers to
' ScoreFinisher and non-finishers to ScoreNonFinisher, which maps each result status to a score
' (RDG through ScoreRDG), and then scales the score by the race weight.
' CalculateProgressiveHandicaps chooses a handicap scheme from the class handicap type and the
' series NHC flags, writes CorrectedTCF on every result in the supplied RaceStats, and for NHC
' 2014 or 2015 with enough finishers then rescales finishers towards their base TCFs. The NHC
' finisher formulas read ExtremePerformer, so the marking routines must run before them. NHC
' regatta stings keep per-boat state in ResultsOfSeries.NHCValues from one race to the next.
' AddRaceAsHeat links a real race into a tandem race and then resets the tandem start time.
Option Strict On
Imports System.Data.SqlClient
' Imports RENDALOR.Web.Uls (unused; no such namespace)

Partial Public Class HRRDB
  Inherits System.Data.DataSet
  Partial Public Class tblRacesRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Returns a non-finisher's score, in the same thousandths-of-a-point units as
    ''' ScoreSingleFinisher (1000 per place under LP). Finishing statuses throw, because they belong
    ''' to ScoreFinisher. Most penalty statuses go to ScoreNF. A status that matches no Case leaves
    ''' Score at 0.
    ''' </summary>
    Private Shared Function ScoreNonFinisher(ByVal rowResult As tblResultsRow, ByVal BaseNumbers As RacePointsBaseNumbers) As Integer
      Try

        Dim Score As Integer = 0
        ' Built once before the Select so that every finisher-status branch can throw the same
        ' message. The catch below wraps it again, so callers see its text inside the
        ' 'ScoreNonFinisher' wrapper.
        Dim ex As New RendalorException($"Result status of {rowResult.Status_Typed} not recognised as a non-finisher")

        Select Case rowResult.Status_Typed
          Case RENDALORBase.ResultStatus.OK
            Throw ex
          Case RENDALORBase.ResultStatus.ZFP
            Throw ex
          Case RENDALORBase.ResultStatus.SCP
            Throw ex
          Case RENDALORBase.ResultStatus.XPA
            Throw ex
          Case RENDALORBase.ResultStatus.PTP
            Throw ex
          Case RENDALORBase.ResultStatus.PTA
            Throw ex
          Case RENDALORBase.ResultStatus.DPI
            Throw ex
          Case RENDALORBase.ResultStatus.DNS
            Score = ScoreNF(rowResult, BaseNumbers)
          Case RENDALORBase.ResultStatus.OCS
            Score = ScoreNF(rowResult, BaseNumbers)
          Case RENDALORBase.ResultStatus.BFD
            Score = ScoreNF(rowResult, BaseNumbers)
          Case RENDALORBase.ResultStatus.UFD
            Score = ScoreNF(rowResult, BaseNumbers)
          Case RENDALORBase.ResultStatus.DNF
            Score = ScoreNF(rowResult, BaseNumbers)
          Case RENDALORBase.ResultStatus.RET
            Score = ScoreNF(rowResult, BaseNumbers)
          Case RENDALORBase.ResultStatus.DSQ
            Score = ScoreNF(rowResult, BaseNumbers)
          Case RENDALORBase.ResultStatus.DNE
            Score = ScoreNF(rowResult, BaseNumbers)
          ' FNE bypasses ScoreNF and uses the millipoint value already stored on the result row.
          Case RENDALORBase.ResultStatus.FNE
            Score = rowResult.FNEMilliPoints
          Case RENDALORBase.ResultStatus.DGM
            Score = ScoreNF(rowResult, BaseNumbers)
          ' RDA is refused outright, and that refusal also reaches the caller through the catch
          ' wrapper. RDG is the only redress status that can be scored.
          Case RENDALORBase.ResultStatus.RDA
            Throw New RendalorException("Result status RDA is no longer supported")
          Case RENDALORBase.ResultStatus.RDG
            Score = ScoreRDG(rowResult)
          Case RENDALORBase.ResultStatus.DNC
            Score = ScoreNF(rowResult, BaseNumbers)
        End Select

        Return Score
      Catch ex As Exception
        ' Callers see one RendalorException whose text carries the original exception's type and
        ' message.
        Throw New RendalorException($"Exception of type {ex.GetType()} thrown in routine 'ScoreNonFinisher' - {ex.Message}")
      End Try
    End Function

    ''' <summary>
    ''' Works out redress points for an RDG result from its RDGType. Every non-RDG status, and any
    ''' RDG type not listed here, returns 0. Averages come from this boat's results in the series,
    ''' as returned by GetResultRows for the race's series. Any error surfaces as a wrapped
    ''' RendalorException.
    ''' </summary>
    Friend Shared Function ScoreRDG(ByVal rowResult As tblResultsRow) As Integer
      Try
        Dim Score As Integer = 0

        Select Case rowResult.Status_Typed
          Case RENDALORBase.ResultStatus.RDG
            Select Case rowResult.RDGType
              ' Averages every one of the boat's results in the series except redress results.
              Case RDG.RDGTypeList.AvAll
                Dim lstResultRows As List(Of tblResultsRow) = rowResult.tblHcapsRow.tblBoatsRow.GetResultRows(rowResult.tblRacesRow.tblSeriesRow, True)
                Dim iTotalMillipoints As Integer = 0
                Dim iTotalRaces As Integer = 0
                For Each Result As tblResultsRow In lstResultRows
                  Select Case Result.Status_Typed
                    ' RDG and RDA rows are skipped so that redress scores never feed other redress
                    ' averages. Because the row being scored is itself RDG, it is excluded here as
                    ' well.
                    Case RENDALORBase.ResultStatus.RDG, RENDALORBase.ResultStatus.RDA
                    Case Else
                      iTotalMillipoints += Result.MilliPoints
                      iTotalRaces += 1
                  End Select
                Next
                ' If no race qualifies there is nothing to average, so Score stays 0 and division
                ' by zero is avoided.
                If iTotalRaces >= 1 Then
                  ' The / operator divides as Double, and CType then rounds half to even. For
                  ' example, 3000 + 5700 + 4000 = 12700 over 3 races gives 4233.33, which becomes
                  ' 4233 before RoundToNearestTenthOfPoint is applied.
                  Score = RoundToNearestTenthOfPoint(CType(iTotalMillipoints / iTotalRaces, Integer))
                End If
              ' Works like AvAll but drops some DNC results, up to the number of races the series
              ' discards.
              Case RDG.RDGTypeList.AvAllLessDNC
                Dim lstResultRows As List(Of tblResultsRow) = rowResult.tblHcapsRow.tblBoatsRow.GetResultRows(rowResult.tblRacesRow.tblSeriesRow, True)
                Dim iTotalMillipoints As Integer = 0
                Dim iTotalRaces As Integer = 0
                Dim iThisDNC As Integer = 0
                ' Only provisional and validated races count as processed, so races still in other
                ' states do not raise the DNC allowance.
                Dim iNumRacesAlreadyProcessed As Integer = rowResult.tblRacesRow.tblSeriesRow.CountRaces(RENDALORBase.RaceStatus.Provisional) + rowResult.tblRacesRow.tblSeriesRow.CountRaces(RENDALORBase.RaceStatus.Validated)
                Dim iNumRacesToCount = rowResult.tblRacesRow.tblSeriesRow.RacesToCount
                ' This is the number of discards so far. For example, 6 processed races with
                ' RacesToCount 4 gives 2, so the boat's first two DNCs in list order are left out
                ' of the average and a third one is counted. If the value is 0 or negative, every
                ' DNC is counted.
                Dim iMaxNumRacesAllowedToIncludeDNCScore As Integer = iNumRacesAlreadyProcessed - iNumRacesToCount
                For Each Result As tblResultsRow In lstResultRows
                  ' Skips the row being scored, matching on both race and handicap keys.
                  If Result.RaceKey <> rowResult.RaceKey OrElse Result.HcapKey <> rowResult.HcapKey Then
                    Select Case Result.Status_Typed
                      Case RENDALORBase.ResultStatus.RDG, RENDALORBase.ResultStatus.RDA
                        'Don't bother processing an RDG result
                      Case RENDALORBase.ResultStatus.DNC
                        ' iThisDNC counts the DNCs skipped so far. Once it reaches the allowance,
                        ' any further DNCs are averaged like normal results.
                        If iThisDNC >= iMaxNumRacesAllowedToIncludeDNCScore Then
                          iTotalMillipoints += Result.MilliPoints
                          iTotalRaces += 1
                        Else
                          iThisDNC += 1
                        End If
                      Case Else
                        iTotalMillipoints += Result.MilliPoints
                        iTotalRaces += 1
                    End Select
                  End If
                Next
                If iTotalRaces >= 1 Then
                  Score = RoundToNearestTenthOfPoint(CType(iTotalMillipoints / iTotalRaces, Integer))
                End If
              ' Averages only results from races that started strictly before this race. Later
              ' races and races with an equal start time are ignored.
              Case RDG.RDGTypeList.AvPrevious
                Dim lstResultRows As List(Of tblResultsRow) = rowResult.tblHcapsRow.tblBoatsRow.GetResultRows(rowResult.tblRacesRow.tblSeriesRow, True)
                Dim iTotalMillipoints As Integer = 0
                Dim iTotalRaces As Integer = 0
                For Each Result As tblResultsRow In lstResultRows
                  If Result.RaceKey <> rowResult.RaceKey OrElse Result.HcapKey <> rowResult.HcapKey Then
                    Select Case Result.Status_Typed
                      Case RENDALORBase.ResultStatus.RDG, RENDALORBase.ResultStatus.RDA
                      Case Else
                        'Only bother processing races that finish before the current race
                        If Result.tblRacesRow.StartTimeDate < rowResult.tblRacesRow.StartTimeDate Then
                          iTotalMillipoints += Result.MilliPoints
                          iTotalRaces += 1
                        End If
                    End Select
                  End If
                Next
                ' For the boat's first race in the series no earlier result exists, so the score
                ' stays 0.
                If iTotalRaces >= 1 Then
                  Score = RoundToNearestTenthOfPoint(CType(iTotalMillipoints / iTotalRaces, Integer))
                End If
              Case RDG.RDGTypeList.PlaceAtTimeOfIncident
                'Boat was accruing points from being ahead of this boat up to the time of their incident and then sinks to the
                ' bottom of the sequence. This is to be treated as a Place in the Result State with the 'place' determined by the
                ' StatusSupplement field
                Score = ScoreSingleFinisher(rowResult.StatusSupplement >> 8, rowResult.tblRacesRow.tblSeriesRow.ScoringSystem_Typed, rowResult.tblRacesRow.BoatsThatStarted.Count)
              Case RDG.RDGTypeList.GivenPoints
                ' The shifted StatusSupplement is returned as the score directly, with no
                ' place-to-points conversion or rounding.
                Score = rowResult.StatusSupplement >> 8
              Case Else
            End Select
          Case Else

        End Select

        Return Score

      Catch ex As Exception
        Throw New RendalorException($"Exception of type {ex.GetType()} thrown in routine 'ScoreRDG' - {ex.Message}")
      End Try
    End Function

    ''' <summary>
    ''' Scores a single result with the finisher or non-finisher routine and then applies this
    ''' race's Weight as a percentage.
    ''' </summary>
    Private Function ScoreResult(ByVal rowResult As tblResultsRow, ByVal BaseNumbers As RacePointsBaseNumbers) As Integer
      Try
        Dim Score As Integer

        If rowResult.IsFinisher Then
          Score = ScoreFinisher(rowResult, BaseNumbers)
        Else
          Score = ScoreNonFinisher(rowResult, BaseNumbers)
        End If
        ' Weight 100 leaves the score unchanged, and Weight 150 turns 5000 into 7500. CInt rounds
        ' half to even, so 4701 at Weight 50 becomes 2350.
        Return CInt(Score * (Me.Weight / 100.0))

      Catch ex As Exception
        Throw New RendalorException($"Exception of type {ex.GetType()} thrown in routine 'ScoreResult' - {ex.Message}")
      End Try
    End Function

    ''' <summary>
    ''' Converts a finishing place into a score in thousandths of a point. A place below 1, or a
    ''' scoring system not listed here, returns 0. Only RORC uses Starters.
    ''' </summary>
    Public Shared Function ScoreSingleFinisher(ByVal Place As Integer, ByVal ScoringSystem As RENDALORBase.ScoringSystem, ByVal Starters As Integer) As Integer
      Try
        Dim iPoints As Integer = 0

        If Place >= 1 Then
          Select Case ScoringSystem
            Case RENDALORBase.ScoringSystem.LP
              ' Low point: place 4 gives 4000.
              iPoints = Place * 1000
            ' Bonus point table for the first seven places. From 8th place onward each place adds
            ' 1000 to (Place + 6) * 1000, so 8th gives 14000, which continues above 7th's 13000.
            Case RENDALORBase.ScoringSystem.BP
              Select Case Place
                Case 1
                  iPoints = 0
                Case 2
                  iPoints = 3000
                Case 3
                  iPoints = 5700
                Case 4
                  iPoints = 8000
                Case 5
                  iPoints = 10000
                Case 6
                  iPoints = 11700
                Case 7
                  iPoints = 13000
                Case Else
                  If Place > 7 Then
                    iPoints = (Place + 6) * 1000
                  Else
                    iPoints = 0
                  End If
              End Select
            ' Like low point, except the winner gets 750 instead of 1000. 2nd gives 2000.
            Case RENDALORBase.ScoringSystem.P75
              Select Case Place
                Case 1
                  iPoints = 750
                Case Else
                  If Place > 1 Then
                    iPoints = Place * 1000
                  Else
                    iPoints = 0
                  End If
              End Select
            Case RENDALORBase.ScoringSystem.RORC
              ' The RORC high-point score depends on the place and on how many boats started.
              iPoints = HighPoint.HighPointScoreMillipoints(Place, Starters)
          End Select
        End If

        Return iPoints

      Catch ex As Exception
        Throw New RendalorException($"Exception of type {ex.GetType()} thrown in routine 'ScoreSingleFinisher' - {ex.Message}")
      End Try
    End Function

    ''' <summary>
    ''' Links a real race into this tandem race as a heat, then moves this race's start time. The
    ''' series must be tandem, and the two start times must be within
    ''' MaxMinutesDifferenceInStartTimes of each other in either direction.
    ''' </summary>
    Public Sub AddRaceAsHeat(ByVal RealRaceToAddAsHeat As tblRacesRow, ByVal MaxMinutesDifferenceInStartTimes As Integer)

      If tblSeriesRow.IsTandem = False Then Throw New RendalorException("Cannot add a tandem race to a non-tandem series")
      ' A positive difference means the real race starts before this one. For example, with a
      ' 5-minute limit, a heat starting 10 minutes earlier gives +10 and is rejected as too early.
      Dim TimeDifference As TimeSpan = StartTimeDate - RealRaceToAddAsHeat.StartTimeDate
      If TimeDifference.TotalMinutes > MaxMinutesDifferenceInStartTimes Then Throw New RendalorException("Cannot add this race as a heat because the start time is too early.")
      If TimeDifference.TotalMinutes < -MaxMinutesDifferenceInStartTimes Then Throw New RendalorException("Cannot add this race as a heat because the start time is too late.")

      ' The link row is created through the owning dataset's table so that it shares the dataset
      ' with this row.
      Dim ds As HRRDB = DirectCast(Table.DataSet, HRRDB)
      Dim NewTandemRaceLink As tblTandemRaceLinksRow = ds.tblTandemRaceLinks.NewtblTandemRaceLinksRow
      NewTandemRaceLink.TandemRaceKey = RaceKey
      NewTandemRaceLink.RealRaceKey = RealRaceToAddAsHeat.RaceKey
      ' The link is added before the start time is recomputed, so GetTandemStartTime is called
      ' with a dataset that already holds the new heat.
      ds.tblTandemRaceLinks.Rows.Add(NewTandemRaceLink)

      ' This must run after the link is added. Adding heats can therefore change this race's
      ' StartTimeDate.
      StartTimeDate = GetTandemStartTime(ds)
    End Sub

    ''' <summary>
    ''' Writes CorrectedTCF, the next TCF, onto every result in oRaceStats.ResultsList. The first
    ''' matching branch wins. An NHC 2014 or 2015 race with too few finishers keeps each boat's
    ''' handicap. A qualifying NHC 2015 series whose first race starts after the cutoff uses the
    ''' progressive formulas. All other cases use per-scheme routines.
    ''' </summary>
    Private Sub CalculateProgressiveHandicaps(ByVal thisResultsOfSeries As ResultsOfSeries, ByVal oRaceStats As RaceStats)
      Dim bIsNHC As Boolean = (Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.NHC AndAlso Me.tblSeriesRow.UseNHC2014)
      ' Finisher counts are compared with scheme-specific minimums. The per-scheme routines below
      ' also check these flags, so that too few finishers falls back to the non-finisher rule.
      Dim bGotEnoughFinishersNHC As Boolean = (GetFinishersInOrder.Count >= RENDALORBase.NHC_2014_MinFinishersRequired)
      Dim bIsNHC2015 As Boolean = (Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.NHC AndAlso Me.tblSeriesRow.UseNHC2015)
      Dim bGotEnoughFinishersNHC2015 As Boolean = (GetFinishersInOrder.Count >= RENDALORBase.NHC_2015_MinFinishersRequired)

      Dim bIsECHO As Boolean = (Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.ECHO)
      Dim bGotEnoughFinishersECHO As Boolean = (GetFinishersInOrder.Count >= RENDALORBase.ECHO_MinFinishersRequired)

      ' If too few finishers take part, the race leaves each boat's TCF unchanged.
      If bIsNHC AndAlso bGotEnoughFinishersNHC = False Then
        For i As Integer = 0 To oRaceStats.ResultsList.Count - 1
          Dim rowResult As tblResultsRow = oRaceStats.ResultsList.Item(i)
          rowResult.CorrectedTCF = rowResult.tblHcapsRow.Handicap
        Next

      ElseIf bIsNHC2015 AndAlso bGotEnoughFinishersNHC2015 = False Then
        For ii As Integer = 0 To oRaceStats.ResultsList.Count - 1
          Dim rowResult As tblResultsRow = oRaceStats.ResultsList.Item(ii)
          rowResult.CorrectedTCF = rowResult.tblHcapsRow.Handicap
        Next

      ElseIf bIsNHC2015 AndAlso bGotEnoughFinishersNHC2015 AndAlso thisResultsOfSeries.Series.FirstRaceStart(False) > #1/1/2019# Then
        'NHC 2019
        Dim oProgRaceStats As New ProgressiveRaceStats(oRaceStats.ResultsList)

        ' Progressive branch: each finisher is classified against the ProgressiveRaceStats
        ' thresholds on corrected seconds, and its new TCF is blended 70% current handicap and 30%
        ' measured performance.
        For Each oResult As tblResultsRow In oRaceStats.ResultsList
          If oResult.IsFinisher Then

            ' A corrected time above the slow threshold marks the boat as a slow extreme performer
            ' (-1). Its performance is then measured from a capped time instead of its own.
            If oResult.CorrectedSeconds > oProgRaceStats.ThresholdExtremePerformerSlow Then
              'Extreme Performer Slow

              oResult.ExtremePerformer = -1

              ' Mean plus one sigma of corrected time, divided by the handicap, stands in for the
              ' boat's time. This limits how far a very slow race can lower its TCF.
              Dim di_adjustedCorrectedTime = (oProgRaceStats.Mutc + oProgRaceStats.Sigmatc) / oResult.tblHcapsRow.Handicap
              Dim di_performance_real = oProgRaceStats.sumH1 / (di_adjustedCorrectedTime * oProgRaceStats.sumRecipTe)
              ' For example, handicap 1.000 and measured performance 0.950 give 0.7 + 0.285 =
              ' 0.985.
              Dim realPerformance As Double = 0.7 * oResult.tblHcapsRow.Handicap + 0.3 * di_performance_real
              oResult.CorrectedTCF = realPerformance

            ElseIf oResult.CorrectedSeconds < oProgRaceStats.ThresholdExtremePerformerFast Then
              'Extreme Performer Fast
              oResult.ExtremePerformer = 1

              ' A fast extreme uses mean minus one sigma, which limits how far a very fast race
              ' can raise its TCF.
              Dim di_adjustedCorrectedTime = (oProgRaceStats.Mutc - oProgRaceStats.Sigmatc) / oResult.tblHcapsRow.Handicap
              Dim di_performance_real = oProgRaceStats.sumH1 / (di_adjustedCorrectedTime * oProgRaceStats.sumRecipTe)
              Dim realPerformance As Double = 0.7 * oResult.tblHcapsRow.Handicap + 0.3 * di_performance_real
              oResult.CorrectedTCF = realPerformance

            Else
              'Not an extreme performer
              oResult.ExtremePerformer = 0

              ' For a non-extreme finisher, performance uses the boat's own value from the row
              ' indexer in place of the capped time. The 70/30 blend below is the same on both
              ' sides of the comparison.
              Dim di_performance_real = oProgRaceStats.sumH1 / (oResult(False) * oProgRaceStats.sumRecipTe)

              If di_performance_real > oResult.tblHcapsRow.Handicap Then
                'Di is worse. use Di
                Dim realPerformance As Double = 0.7 * oResult.tblHcapsRow.Handicap + 0.3 * di_performance_real
                oResult.CorrectedTCF = realPerformance

              Else
                'Di is sufficient
                Dim realPerformance As Double = 0.7 * oResult.tblHcapsRow.Handicap + 0.3 * di_performance_real
                oResult.CorrectedTCF = realPerformance

              End If

            End If

          Else
            'DNF Processing
            oResult.ExtremePerformer = 0
            ' Progressive non-finishers are not extreme performers and keep their current
            ' handicap.
            oResult.CorrectedTCF = oResult.tblHcapsRow.Handicap

          End If
        Next

      Else

        ' Extreme flags must be set before the loop, because the NHC 2014 and 2015 finisher
        ' routines branch on ExtremePerformer.
        If bIsNHC Then NHC2014_MarkExtremePerformers(oRaceStats)
        If bIsNHC2015 Then NHC2015_MarkExtremePerformers(oRaceStats)

        For i As Integer = 0 To oRaceStats.ResultsList.Count - 1
          Dim rowResult As tblResultsRow = oRaceStats.ResultsList.Item(i)
          ' A class handicap type that matches none of the branches below leaves every boat's
          ' CorrectedTCF at exactly 1.0.
          Dim dNextTCF As Double = 1.0

          If Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.NHC_Reg Then
            ' The sting flag is reset on every regatta row, so a stale sting from an earlier
            ' calculation cannot survive. The finisher routine sets it again when it applies.
            rowResult.StingType_Typed = tblResultsRow.Enum_StingType.None
            If rowResult.IsFinisher Then
              dNextTCF = GetNextTCF_NHCReg_Finisher(thisResultsOfSeries, rowResult, oRaceStats)
            Else
              dNextTCF = GetNextTCF_NHCReg_NonFinisher(thisResultsOfSeries, rowResult, oRaceStats)
            End If
          ElseIf Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.NHC AndAlso Me.tblSeriesRow.UseNHC2014 = False AndAlso Me.tblSeriesRow.UseNHC2015 = False Then
            ' This is the club NHC scheme, used when neither the 2014 nor the 2015 flag is set on
            ' the series.
            If rowResult.IsFinisher Then
              dNextTCF = GetNextTCF_NHCClub_Finisher(thisResultsOfSeries, rowResult, oRaceStats)
            Else
              dNextTCF = GetNextTCF_NHCClub_NonFinisher(rowResult)
            End If
          ElseIf Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.NHC AndAlso Me.tblSeriesRow.UseNHC2014 AndAlso Me.tblSeriesRow.UseNHC2015 = False Then
            ' Under NHC 2014 and NHC 2015, a finisher in a race with too few finishers is treated
            ' like a non-finisher and keeps its handicap.
            If rowResult.IsFinisher AndAlso bGotEnoughFinishersNHC Then
              dNextTCF = GetNextTCF_NHC2014_Finisher(rowResult, oRaceStats)
            Else
              dNextTCF = GetNextTCF_NHC2014_NonFinisher(rowResult)
            End If
          ElseIf Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.NHC AndAlso Me.tblSeriesRow.UseNHC2015 Then
            If rowResult.IsFinisher AndAlso bGotEnoughFinishersNHC2015 Then
              dNextTCF = GetNextTCF_NHC2015_Finisher(rowResult, oRaceStats)
            Else
              dNextTCF = GetNextTCF_NHC2015_NonFinisher(rowResult)
            End If
          ElseIf Me.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.ECHO Then
            ' Under ECHO, a race with too few finishers leaves every boat's handicap unchanged.
            If rowResult.IsFinisher AndAlso bGotEnoughFinishersECHO Then
              dNextTCF = GetNextTCF_ECHO_Finisher(rowResult, oRaceStats)
            Else
              dNextTCF = GetNextTCF_ECHO_NonFinisher(rowResult)
            End If
          End If

          ' CorrectedTCF holds the TCF this boat carries into the next race.
          rowResult.CorrectedTCF = dNextTCF
        Next

      End If

      'Now put back into make-up class
      If bIsNHC Then
        ' Realignment runs only when the 2014 scheme actually moved TCFs. It rescales finishers so
        ' that their TCFs stay consistent with the base TCFs.
        If bGotEnoughFinishersNHC Then
          NHC2014_RealignToBaseNumberTCFs(thisResultsOfSeries)
        End If
      End If

      If bIsNHC2015 Then
        If bGotEnoughFinishersNHC2015 Then
          ' This also runs after the progressive branch, because that branch requires bIsNHC2015
          ' and enough finishers.
          NHC2015_RealignToBaseNumberTCFs(thisResultsOfSeries)
        End If
      End If

    End Sub
    ''' <summary>
    ''' ECHO finisher: the TCF the race implies is blended into the current handicap by the series
    ''' EchoBlend fraction.
    ''' </summary>
    Private Function GetNextTCF_ECHO_Finisher(ByVal rowResult As tblResultsRow, ByVal oRaceStats As RaceStats) As Double
      ' The race-implied TCF is 6000 times the all-finishers adjustment ratio, divided by elapsed
      ' seconds over the maximum laps. A faster boat therefore gets a higher TCF.
      Dim DesiredTCF = 6000 * oRaceStats.AdjustmentRatioAllFinishers / rowResult.ElapsedSecondsForMaxLaps(True)
      Dim EchoBlend = GetEchoBlend()
      ' For example, EchoBlend 0.25, desired 1.040 and handicap 1.000 give 0.26 + 0.75 = 1.010.
      Dim dTCF = EchoBlend * DesiredTCF + (1 - EchoBlend) * rowResult.tblHcapsRow.Handicap
      Return dTCF
    End Function
    ''' <summary>
    ''' A missing EchoBlend yields 0, so ECHO finishers keep their handicap. The DBNull check runs
    ''' first because reading a null typed column through the typed property throws.
    ''' </summary>
    Private Function GetEchoBlend() As Double
      Dim dResult As Double = 0
      If IsDBNull(Me.tblSeriesRow.Item("EchoBlend")) = False Then dResult = Me.tblSeriesRow.EchoBlend
      Return dResult
    End Function
    ''' <summary>
    ''' ECHO non-finishers keep their current handicap.
    ''' </summary>
    Private Shared Function GetNextTCF_ECHO_NonFinisher(ByVal rowResult As tblResultsRow) As Double
      Return rowResult.tblHcapsRow.Handicap
    End Function
    ''' <summary>
    ''' Club NHC finisher: the gap between the race-implied TCF and the current TCF is damped, using
    ''' different factors for improvement and decline. The result is then clamped to a roof or floor
    ''' set relative to the boat's TCF at the start of the series, and TCFLimitType records which
    ''' limit applied.
    ''' </summary>
    Private Shared Function GetNextTCF_NHCClub_Finisher(ByVal thisResultsOfSeries As ResultsOfSeries, ByVal rowResult As tblResultsRow, ByVal oRaceStats As RaceStats) As Double

      Dim BoatKey As Integer = rowResult.tblHcapsRow.BoatKey
      Dim CurrentTCF = rowResult.tblHcapsRow.Handicap
      Dim DesiredTCF = 6000 * oRaceStats.AdjustmentRatioAllFinishers / rowResult.ElapsedSecondsForMaxLaps(True)
      ' NHCValues must already hold an entry for this boat. The clamps are relative to the
      ' series-start TCF, not the current one, so repeated good races cannot push the TCF past the
      ' roof.
      Dim BornTCF = thisResultsOfSeries.NHCValues(BoatKey).SeriesStartTCF

      Dim dDelta_UP As Double = DesiredTCF - CurrentTCF
      If dDelta_UP >= 0 Then
        'Performance equal to or better than expectation

        'How fast can our boat improve?
        Dim dAfterRaceTCF_UP As Double = CurrentTCF + (dDelta_UP * RENDALORBase.NHC_Club_DampingUp)

        'How close is the boat to its original tcf?
        Dim dRoof As Double = (BornTCF * RENDALORBase.NHC_Club_ClampingRoof)

        ' Only the damped value is compared with the roof. Whenever the roof is hit, the roof
        ' value itself is returned.
        If dAfterRaceTCF_UP > dRoof Then
          'Boat is close to its roof
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.Roof
          Return dRoof
        Else
          'Boat has sufficient progress left on the clock
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.None
          Return dAfterRaceTCF_UP
        End If
      Else
        'Performance worse than expectation

        'How fast can our boat degrade?
        Dim dAfterRaceTCF_DOWN As Double = CurrentTCF + (dDelta_UP * RENDALORBase.NHC_Club_DampingDown)

        'How close is the boat to its real tcf?
        Dim dFloor As Double = (BornTCF * RENDALORBase.NHC_Club_ClampingFloor)

        ' Whenever the damped decline falls below the floor, the floor value is returned.
        If dAfterRaceTCF_DOWN < dFloor Then
          'Boat is close to its floor
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.Floor
          Return dFloor
        Else
          'Boat has sufficient up-tick to rest of fleet.
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.None
          Return dAfterRaceTCF_DOWN
        End If
      End If

    End Function
    Private Shared Function GetNextTCF_NHCClub_NonFinisher(ByVal rowResult As tblResultsRow) As Double
      Return rowResult.tblHcapsRow.Handicap
    End Function
    ''' <summary>
    ''' NHC 2014 finisher: the damped move toward the race-implied TCF. Non-extreme boats use the
    ''' non-extreme adjustment ratio and normal damping. Extreme boats use the all-finishers ratio
    ''' and their own damping factors.
    ''' </summary>
    Private Shared Function GetNextTCF_NHC2014_Finisher(ByVal rowResult As tblResultsRow, ByVal oRaceStats As RaceStats) As Double
      Dim CurrentTCF = rowResult.tblHcapsRow.Handicap
      Dim NextTCF = CurrentTCF
      ' ExtremePerformer is whatever NHC2014_MarkExtremePerformers set for this race.
      If rowResult.ExtremePerformer = 0 Then
        'ScoredTCF = { (6000 x Adjustment Ratio Non Extreme Finishers) / TCorr } - TCF
        ' way - this applies to non-extreme finishers '

        Dim Delta = 6000 * oRaceStats.AdjustmentRatioNonExtremeFinishers / rowResult.ElapsedSecondsForMaxLaps(True) - CurrentTCF
        If Delta >= 0 Then
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_2014_DampingUp)
        Else
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_2014_DampingDown)
        End If
      Else
        'ScoredTCF = {(6000 x Adjustment Ratio All Finishers) / TCorr } - TCF
        ' way: this applies to extreme finishers'

        Dim Delta = 6000 * oRaceStats.AdjustmentRatioAllFinishers / rowResult.ElapsedSecondsForMaxLaps(True) - CurrentTCF
        ' Extreme performers use the separate Ex damping factors, so their outlier races move the
        ' TCF at a different rate.
        If Delta >= 0 Then
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_2014_DampingUpEx)
        Else
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_2014_DampingDownEx)
        End If
      End If
      Return NextTCF
    End Function

    ''' <summary>
    ''' NHC 2015 finisher: the new TCF is 30% of an adjusted corrected value plus 70% of the current
    ''' handicap. For extreme performers the adjusted value is rebuilt from the fleet mean corrected
    ''' time offset by one standard deviation, instead of the boat's own time.
    ''' </summary>
    Private Shared Function GetNextTCF_NHC2015_Finisher(ByVal rowResult As tblResultsRow, ByVal oRaceStats As RaceStats) As Double
      Dim AdjustedCorrected As Double
      Dim NewCorrected As Double
      If rowResult.ExtremePerformer = 0 Then
        '  • ExtremePerformer = 0 (not an extreme performer)
        AdjustedCorrected = 6000 * oRaceStats.AdjustmentRatioNonExtremeFinishers / rowResult.ElapsedSecondsForMaxLaps(True)
        Dim PlaceForAvCorrected = AdjustedCorrected
        Dim CurrentTCF = rowResult.tblHcapsRow.Handicap
        'Calculated TCF = { (0.3 x PlaceForAvCorrected) + (0.7 x CurrentTCF) }
        NewCorrected = (AdjustedCorrected * 0.3) + (rowResult.tblHcapsRow.Handicap * 0.7)
      Else
        ' • ExtremePerformer ≠ 0 (extreme performer)
        AdjustedCorrected = 6000 * oRaceStats.AdjustmentRatioAllFinishers / rowResult.ElapsedSecondsForMaxLaps(True)
        ' If the implied TCF is above the handicap, the boat raced faster than expected. The mean
        ' minus one standard deviation then stands in for its time.
        If AdjustedCorrected > rowResult.tblHcapsRow.Handicap Then
          'If AdjustedCorrected > CurrentTCF
          Dim AvCorrected = (oRaceStats.AvCorrectedSecondsAllFinishers - oRaceStats.StandardDevOfCorrectedSeconds) / rowResult.tblHcapsRow.Handicap
          ' Dividing by the handicap turns the fleet corrected time into a notional elapsed time,
          ' so this mirrors the formula for the boat's own elapsed time.
          AdjustedCorrected = 6000 * oRaceStats.AdjustmentRatioAllFinishers / AvCorrected
          'Calculated TCF = { (0.3 x AdjustedCorrected) + (0.7 x CurrentTCF) }
          NewCorrected = (AdjustedCorrected * 0.3) + (rowResult.tblHcapsRow.Handicap * 0.7)
        Else
          ' A slower-than-expected extreme boat uses the mean plus one standard deviation, which
          ' caps how far its TCF can fall in one race.
          Dim AvCorrected = (oRaceStats.AvCorrectedSecondsAllFinishers + oRaceStats.StandardDevOfCorrectedSeconds) / rowResult.tblHcapsRow.Handicap
          AdjustedCorrected = 6000 * oRaceStats.AdjustmentRatioAllFinishers / AvCorrected
          'Calculated TCF = { (0.3 x AdjustedCorrected) + (0.7 x CurrentTCF) }
          NewCorrected = (AdjustedCorrected * 0.3) + (rowResult.tblHcapsRow.Handicap * 0.7)
        End If
      End If
      Return NewCorrected
    End Function

    ''' <summary>
    ''' In NHC 2014 and NHC 2015, non-finishers, and finishers in a race with too few finishers,
    ''' carry their handicap forward unchanged.
    ''' </summary>
    Private Shared Function GetNextTCF_NHC2014_NonFinisher(ByVal rowResult As tblResultsRow) As Double
      Return rowResult.tblHcapsRow.Handicap
    End Function

    Private Shared Function GetNextTCF_NHC2015_NonFinisher(ByVal rowResult As tblResultsRow) As Double
      Return rowResult.tblHcapsRow.Handicap
    End Function

    ''' <summary>
    ''' Regatta NHC finisher: the move toward the race-implied TCF is damped more strongly or weakly
    ''' depending on whether this is the first race. From the second race on, stings can apply. The
    ''' result is clamped to a ratio of the boat's regatta BaseTCF.
    ''' </summary>
    Private Function GetNextTCF_NHCReg_Finisher(ByVal thisResultsOfSeries As ResultsOfSeries, ByVal rowResult As tblResultsRow, ByVal oRaceStats As RaceStats) As Double
      Dim BoatKey As Integer = rowResult.tblHcapsRow.BoatKey
      Dim DesiredTCF = 6000 * oRaceStats.AdjustmentRatioAllFinishers / rowResult.ElapsedSecondsForMaxLaps(True)
      Dim CurrentTCF = rowResult.tblHcapsRow.Handicap
      Dim Delta = DesiredTCF - CurrentTCF
      Dim NextTCF As Double
      ' A RaceNumber of 0 or 1 is treated as the first race.
      If Me.RaceNumber <= 1 Then

        If Delta >= 0 Then
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingUp1stRace)
        Else
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingDown1stRace)
        End If

      Else

        If Delta >= 0 Then
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingUp2ndAndSubsequentRaces)
        Else
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingDown2ndAndSubsequentRaces)
        End If

        ' An up sting replaces the normal damping when the implied TCF is more than the sting
        ' factor times the current TCF. It records this race number so that later down moves can
        ' detect a recent sting.
        If DesiredTCF / CurrentTCF > RENDALORBase.NHC_Regatta_StingUpFactor Then
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_StingUpPenalty)
          rowResult.StingType_Typed = tblResultsRow.Enum_StingType.Up
          thisResultsOfSeries.NHCValues(BoatKey).RaceNumberLastSting = rowResult.tblRacesRow.RaceNumber

        ElseIf Delta < 0 Then
          ' MaxValue means this boat has never been stung, so no down sting applies.
          Dim iRacesSinceLastSting As Integer = Int32.MaxValue
          If thisResultsOfSeries.NHCValues(BoatKey).RaceNumberLastSting > 0 Then
            iRacesSinceLastSting = rowResult.tblRacesRow.RaceNumber - thisResultsOfSeries.NHCValues(BoatKey).RaceNumberLastSting
          End If

          ' A down sting applies within two races of an up sting. For example, an up sting in race
          ' 4 followed by a poor race 6 gives a difference of 2, so the sting applies. In race 7
          ' the difference is 3, so it does not.
          If iRacesSinceLastSting < 3 Then
            rowResult.StingType_Typed = tblResultsRow.Enum_StingType.Down
            NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_StingDown)
          End If
        End If
      End If

      ' Both the roof and floor are ratios of BaseTCF. NHCValues must already hold this boat's
      ' BaseTCF, which must not be zero.
      Dim RatioCurrentToBase As Double = NextTCF / thisResultsOfSeries.NHCValues(BoatKey).BaseTCF

      ' With the constant set to True the clamp always runs. It also overwrites TCFLimitType on
      ' every call, so the flag reflects only the latest race.
      Const SwitchControl As Boolean = True

      If SwitchControl Then

        If RatioCurrentToBase > RENDALORBase.NHC_Regatta_Roof Then
          NextTCF = thisResultsOfSeries.NHCValues(BoatKey).BaseTCF * RENDALORBase.NHC_Regatta_Roof
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.Roof
        ElseIf RatioCurrentToBase < RENDALORBase.NHC_Regatta_Floor Then
          NextTCF = thisResultsOfSeries.NHCValues(BoatKey).BaseTCF * RENDALORBase.NHC_Regatta_Floor
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.Floor
        Else
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.None
        End If

      End If

      Return NextTCF
    End Function

    ''' <summary>
    ''' Regatta NHC non-finisher: its implied TCF comes from a fleet-level corrected time. DNC and
    ''' DNS use one such time, and other non-finishing statuses use the other. The same damping and
    ''' roof/floor clamp as for finishers are then applied, but without stings.
    ''' </summary>
    Private Function GetNextTCF_NHCReg_NonFinisher(ByVal thisResultsOfSeries As ResultsOfSeries, ByVal rowResult As tblResultsRow, ByVal oRaceStats As RaceStats) As Double
      Dim CurrentTCF = rowResult.tblHcapsRow.Handicap
      Dim BoatKey As Integer = rowResult.tblHcapsRow.BoatKey
      Dim Delta As Double
      If rowResult.Status_Typed = RENDALORBase.ResultStatus.DNC OrElse rowResult.Status_Typed = RENDALORBase.ResultStatus.DNS Then
        ' Dividing the fleet corrected time by the current TCF gives a notional elapsed time, so
        ' the finisher formula can be reused.
        Dim DesiredTCF = 6000 * oRaceStats.AdjustmentRatioAllFinishers / (oRaceStats.CorrectedSecondsNHCRegattaDNC / CurrentTCF)
        Delta = DesiredTCF - CurrentTCF
      Else
        Dim DesiredTCF = 6000 * oRaceStats.AdjustmentRatioAllFinishers / (oRaceStats.CorrectedSecondsNHCRegattaDNF / CurrentTCF)
        Delta = DesiredTCF - CurrentTCF
      End If

      Dim NextTCF As Double

      'Part B: Treat DNC slightly differently (has no effect in scoring system anyway)

      If Me.RaceNumber <= 1 Then
        ' The first race uses its own damping factors, exactly as for finishers.
        If Delta >= 0 Then
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingUp1stRace)
        Else
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingDown1stRace)
        End If

      Else

        If Delta >= 0 Then
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingUp2ndAndSubsequentRaces)
        Else
          NextTCF = CurrentTCF + (Delta * RENDALORBase.NHC_Regatta_DampingDown2ndAndSubsequentRaces)
        End If

      End If

      ' The same BaseTCF-relative roof and floor as for finishers keep non-finishing races from
      ' moving a boat beyond those limits.
      Dim RatioCurrentToBase As Double = NextTCF / thisResultsOfSeries.NHCValues(BoatKey).BaseTCF

      Const SwitchControl As Boolean = True

      If SwitchControl Then

        If RatioCurrentToBase > RENDALORBase.NHC_Regatta_Roof Then
          NextTCF = thisResultsOfSeries.NHCValues(BoatKey).BaseTCF * RENDALORBase.NHC_Regatta_Roof
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.Roof
        ElseIf RatioCurrentToBase < RENDALORBase.NHC_Regatta_Floor Then
          NextTCF = thisResultsOfSeries.NHCValues(BoatKey).BaseTCF * RENDALORBase.NHC_Regatta_Floor
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.Floor
        Else
          rowResult.TCFLimitType_Typed = tblResultsRow.Enum_TCFLimitType.None
        End If

      End If

      Return NextTCF
    End Function
    ''' <summary>
    ''' NHC 2014 extreme marking: each finisher's performance is its implied TCF divided by its
    ''' handicap, so 1.0 means it sailed exactly to its handicap. A boat is slow (-1) below 1 - 1.0σ
    ''' and fast (+1) at or above 1 + 1.5σ.
    ''' </summary>
    Private Shared Sub NHC2014_MarkExtremePerformers(ByVal oRaceStats As RaceStats)
      Const SigmaMultiplierLow As Double = 1.0
      Const SigmaMultiplierHigh As Double = 1.5
      ' The band is lopsided around 1.0. For example, σ 0.05 gives a low threshold of 0.95 and a
      ' high threshold of 1.075.
      Dim HighThreshold As Double = 1.0 + (SigmaMultiplierHigh * oRaceStats.StandardDevOfPerformance)
      Dim LowThreshold As Double = 1.0 - (SigmaMultiplierLow * oRaceStats.StandardDevOfPerformance)

      'Mark each boat as +1, 0 or -1 (extreme performer)
      For i As Integer = 0 To oRaceStats.ResultsList.Count - 1
        Dim rowResult As tblResultsRow = oRaceStats.ResultsList.Item(i)
        Dim di_ratio_start As Double = oRaceStats.AdjustmentRatioAllFinishers

        If rowResult.IsFinisher Then
          Dim di_Performance As Double = 6000 * di_ratio_start / rowResult.ElapsedSecondsForMaxLaps(True) / rowResult.tblHcapsRow.Handicap

          ' The strict < on the low side and >= on the high side mean a value exactly at 0.95 is
          ' not extreme, while a value exactly at 1.075 is fast.
          If di_Performance < LowThreshold Then
            'Extreme performer - slow
            rowResult.ExtremePerformer = -1
          ElseIf di_Performance >= HighThreshold Then
            'Extreme performer - fast
            rowResult.ExtremePerformer = 1
          Else
            'Not an extreme performer
            rowResult.ExtremePerformer = 0
          End If
        Else
          'DNF processing
          rowResult.ExtremePerformer = 0
        End If
      Next
    End Sub
    ''' <summary>
    ''' NHC 2015 extreme marking: this differs from 2014 in centring the band on this race's mean
    ''' finisher performance rather than 1.0, and in using ±1σ on both sides. The first pass
    ''' computes the mean and the second pass marks each result.
    ''' </summary>
    Private Shared Sub NHC2015_MarkExtremePerformers(ByVal oRaceStats As RaceStats)

      Const SigmaMultiplierLow As Double = 1.0
      Const SigmaMultiplierHigh As Double = 1.0
      Dim di_ratio_start As Double
      Dim di_Performance As Double
      Dim di_avg_performance As Double = 0.0
      Dim iNumberOfAvPerformances As Integer = 0
      ' The first pass sums the performance of finishers only, so non-finishers do not drag the
      ' mean.
      For i As Integer = 0 To oRaceStats.ResultsList.Count - 1
        Dim rowResult As tblResultsRow = oRaceStats.ResultsList.Item(i)
        di_ratio_start = oRaceStats.AdjustmentRatioAllFinishers

        If rowResult.IsFinisher Then
          di_Performance = 6000 * di_ratio_start / rowResult.ElapsedSecondsForMaxLaps(True) / rowResult.tblHcapsRow.Handicap
          di_avg_performance += di_Performance
          iNumberOfAvPerformances += 1
        End If
      Next

      ' If no boat finished, the centre falls back to 1.0, which avoids dividing by zero.
      Dim di_av As Double = 1.0

      If iNumberOfAvPerformances > 0 Then
        di_av = di_avg_performance / iNumberOfAvPerformances
      End If

      ' For example, a mean of 1.02 with σ 0.04 gives a fast threshold at 1.06 and a slow
      ' threshold below 0.98.
      Dim HighThreshold As Double = di_av + (SigmaMultiplierHigh * oRaceStats.StandardDevOfPerformance)
      Dim LowThreshold As Double = di_av - (SigmaMultiplierLow * oRaceStats.StandardDevOfPerformance)

      'Mark each boat as +1, 0 or -1 (extreme performer)
      For i As Integer = 0 To oRaceStats.ResultsList.Count - 1
        Dim rowResult As tblResultsRow = oRaceStats.ResultsList.Item(i)
        di_ratio_start = oRaceStats.AdjustmentRatioAllFinishers

        If rowResult.IsFinisher Then
          di_Performance = 6000 * di_ratio_start / rowResult.ElapsedSecondsForMaxLaps(True) / rowResult.tblHcapsRow.Handicap

          If di_Performance < LowThreshold Then
            'Extreme performer - slow
            rowResult.ExtremePerformer = -1
          ElseIf di_Performance >= HighThreshold Then
            'Extreme performer - fast
            rowResult.ExtremePerformer = 1
          Else
            'Not an extreme performer
            rowResult.ExtremePerformer = 0
          End If
        Else
          'DNF processing
          rowResult.ExtremePerformer = 0
        End If
      Next
    End Sub
    ''' <summary>
    ''' Scales every finisher's CorrectedTCF by one common factor, so that their sum equals the sum
    ''' of their base TCFs. This removes any fleet-wide drift from the race while keeping the boats'
    ''' relative order.
    ''' </summary>
    Private Sub NHC2014_RealignToBaseNumberTCFs(ByVal thisResultsOfSeries As ResultsOfSeries)

      'Calculate average tcf offset for all finishers
      Dim BaseTCFs As Double = 0
      Dim CorrectedTCFs As Double = 0
      ' This uses the race's own result rows, not oRaceStats. Each finisher must have an entry in
      ' NHCValues.
      Dim rowsResults As tblResultsRow() = GettblResultsRows()
      For Each rowResult As tblResultsRow In rowsResults
        If rowResult.IsFinisher Then
          CorrectedTCFs += rowResult.CorrectedTCF
          BaseTCFs += thisResultsOfSeries.NHCValues(rowResult.tblHcapsRow.BoatKey).BaseTCF
        End If
      Next

      Dim AvTCFOffset As Double = 1.0
      ' The offset is computed only when the corrected sum is positive, to avoid dividing by zero.
      ' Otherwise the factor stays 1.0 and nothing changes.
      If CorrectedTCFs > 1.0E-15 Then
        AvTCFOffset = BaseTCFs / CorrectedTCFs
      End If

      'Adjust all handicaps to be consistent with year base handicaps
      For Each rowResult As tblResultsRow In rowsResults
        If rowResult.IsFinisher Then
          ' For example, base TCFs summing to 3.0 and corrected TCFs summing to 3.3 give a factor
          ' of 0.909, bringing the corrected sum back to 3.0. Non-finishers are left untouched.
          rowResult.CorrectedTCF = rowResult.CorrectedTCF * AvTCFOffset
        End If
      Next

    End Sub

  End Class

End Class
