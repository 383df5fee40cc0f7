''' <summary>
''' Computes statistics for one race from its result rows. The constructor does nearly all the work,
''' and a few values are computed lazily and cached. The constructor takes the race from the first
''' result, then calls GetAdjustmentRatio. That call's poor-performance threshold is built from
''' Race.GetFinishersInOrder, not from the list passed in, so the lazy properties work before the
''' constructor has counted anything. Each finisher is then classed as a good or poor performer, and
''' means and standard deviations of performance, comparison values and corrected seconds are
''' stored. Every lazy value uses a negative field as its not-yet-computed marker.
''' </summary>
Public NotInheritable Class RaceStats
    Implements IDisposable

    Public Sub New( _
            ByVal theseResults As List(Of HRRDB.tblResultsRow), _
            ByVal PoorPerformancePercentageThreshold As Double, _
            ByVal UseTop2ThirdsOnly As Boolean)

        m_resultsList = theseResults
        m_PoorPerformancePercentageThreshold = PoorPerformancePercentageThreshold

        ' With an empty list the constructor returns here, so Race stays Nothing, the counts stay
        ' 0 and the fields initialised to -1 keep that value.
        If ResultsList.Count <= 0 Then
            Return
        End If
        ' Race must be set before GetAdjustmentRatio or any threshold property runs, because they
        ' read the race's class and ordered finishers through it.
        m_race = ResultsList(0).tblRacesRow

        ' Only good performers add to this sum, so StandardCorrectedSeconds ignores poor
        ' performers.
        Dim SumGoodCorrectedSeconds As Integer = 0
        m_NumberGoodPerformers = 0
        m_NumberPoorPerformers = 0
        ' Lowered below to the smallest corrected seconds among good performers; it stays at this
        ' starting value when there are none.
        m_WinningCorrectedSeconds = 214748364
        ' This ratio always includes extreme performers. It is computed here separately from the
        ' cached AdjustmentRatioAllFinishers, which calls the same function on its first read.
        Dim ratio As Double = GetAdjustmentRatio(False)
        Dim performance As New List(Of Double)
        Dim SumElapsedSeconds As Integer = 0
        Dim SumHcap As Double = 0
        For Each res In ResultsList
            If Not res.IsFinisher Then
                Continue For
                ' no result for non-finishers
            End If
            ' Each finisher's elapsed seconds are rounded with CInt before summing, so the average
            ' built from this sum is an average of rounded values.
            SumElapsedSeconds += CInt(res.ElapsedSecondsForMaxLaps(True))
            m_SumHcapUsedAllFinishers += res.tblHcapsRow.Handicap
            m_sumReciprocalOfElapsedTime += 1 / (res.ElapsedSecondsForMaxLaps(True))
            SumHcap += res.tblHcapsRow.Handicap
            Dim CorrectedSeconds As Integer = res.CorrectedSeconds

            ' The reciprocal of elapsed time is scaled by the adjustment ratio and then divided by
            ' the handicap. If every counted yacht's handicap is in the same proportion to its
            ' 6000/elapsed value, each performance is exactly 1. Example: handicaps 1.0 and 0.9
            ' with elapsed 3000 and 3300 s give a ratio of about 0.4976. That yields performances
            ' of 2 × 0.4976 / 1.0 ≈ 0.995 and 1.818 × 0.4976 / 0.9 ≈ 1.005.
            Dim CorrectedSecondsSallAFR As Double = 6000 * ratio / res.ElapsedSecondsForMaxLaps(True)

            ' Every finisher's performance is recorded, whether it is later classed as good or
            ' poor.
            performance.Add(CorrectedSecondsSallAFR / res.tblHcapsRow.Handicap)
            ' UseTop2ThirdsOnly only chooses which threshold splits good from poor. Both branches
            ' otherwise do the same tallying and the same tracking of the winning time.
            If UseTop2ThirdsOnly Then
                If CorrectedSeconds <= PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly Then
                    SumGoodCorrectedSeconds += CorrectedSeconds
                    m_NumberGoodPerformers += 1
                    If m_WinningCorrectedSeconds > CorrectedSeconds Then
                        m_WinningCorrectedSeconds = CorrectedSeconds
                    End If
                Else
                    m_NumberPoorPerformers += 1
                End If
            Else
                If CorrectedSeconds <= PoorPerformanceCorrectedSecondsThresholdAllFinishers Then
                    SumGoodCorrectedSeconds += CorrectedSeconds
                    m_NumberGoodPerformers += 1
                    If m_WinningCorrectedSeconds > CorrectedSeconds Then
                        m_WinningCorrectedSeconds = CorrectedSeconds
                    End If
                Else
                    m_NumberPoorPerformers += 1
                End If
            End If

        Next

        ' NumberOfFinishers is the good count plus the poor count, and only finishers reach
        ' either. This guard therefore stops a division by zero when nobody finished, and the
        ' averages then keep -1.
        If NumberOfFinishers > 0 Then
            m_AvElapsedSecondsAllFinihsers = SumElapsedSeconds / NumberOfFinishers
            m_AvHcapUsedAllFinihsers = SumHcap / NumberOfFinishers
        End If
        ' The mean and standard deviation of the performance values come from the RENDALORBase
        ' helpers.
        Dim multipleFinishers As Double() = performance.ToArray
        m_StandardDevOfPerformance = RENDALORBase.GetStandardDeviation(multipleFinishers)
        m_AvPerformance = RENDALORBase.GetMean(multipleFinishers)
        ' The mean of good performers' corrected seconds is rounded with CInt. It stays 0 when no
        ' yacht is within the threshold.
        If NumberGoodPerformers > 0 Then
            m_StandardCorrectedSeconds = CInt(SumGoodCorrectedSeconds / NumberGoodPerformers)
        End If

        If NumberOfFinishers > 0 Then
            Dim comparisonList As New List(Of Double)
            Dim SumCorrectedSeconds As New List(Of Double)
            For Each res In ResultsList
                If res.IsFinisher Then
                    ' Each comparison value scales the average handicap by how the average elapsed
                    ' time compares with this yacht's elapsed time. Example: average handicap
                    ' 0.95, average elapsed 3150 s and elapsed 3000 s give 0.95 × 3150 / 3000 =
                    ' 0.9975.
                    comparisonList.Add(AvHcapUsedAllFinishers * (AvElapsedSecondsAllFinishers) / res.ElapsedSecondsForMaxLaps(True))
                    SumCorrectedSeconds.Add(CDbl(res.CorrectedSeconds))
                End If
            Next
            Dim comp As Double() = comparisonList.ToArray
            m_avComparison = RENDALORBase.GetMean(comp)
            m_standevComparison = RENDALORBase.GetStandardDeviation(comp)
            ' Unlike StandardCorrectedSeconds, this spread covers every finisher, poor performers
            ' included.
            m_StandardDevOfCorrectedSeconds = RENDALORBase.GetStandardDeviation(SumCorrectedSeconds.ToArray)
        End If
    End Sub

    ''' <summary>
    ''' Returns the sum of handicaps divided by the sum of 6000/elapsed over the counted yachts.
    ''' Counted yachts are finishers within the all-finishers poor-performance threshold, optionally
    ''' minus flagged extreme performers, plus every non-finisher in an NHC_Reg class. Example:
    ''' handicaps 1.0 and 0.9 with elapsed 3000 and 3300 s give 1.9 / (2 + 1.818) ≈ 0.4976.
    ''' </summary>
    Private Function GetAdjustmentRatio(ByVal ExcluedExtremePerformers As Boolean) As Double
        ' used to bring the race results seconds in line with SallAFR seconds
        Dim ratio As Double = 1.0
        Dim sumHcapOfFinishers As Double = 0.0
        Dim sumReiprocalOfElapsedTimeForFinishers As Double = 0.0

        For Each res In ResultsList
            Dim finisher As Boolean = res.IsFinisher
            If finisher Then
                Dim CorrectedSeconds As Integer = res.CorrectedSeconds
                ' When ExcluedExtremePerformers is False every finisher passes this test; when it
                ' is True, only rows whose ExtremePerformer is 0 pass.
                Dim IsNotAnExtremePerformer As Boolean = Not ExcluedExtremePerformers OrElse res.ExtremePerformer = 0
                If CorrectedSeconds <= PoorPerformanceCorrectedSecondsThresholdAllFinishers AndAlso _
                    IsNotAnExtremePerformer Then
                    sumHcapOfFinishers += res.tblHcapsRow.Handicap
                    sumReiprocalOfElapsedTimeForFinishers += 6000 / (res.ElapsedSecondsForMaxLaps(True))
                End If
            Else
                ' is a non-finisher. Treat them appropriately based on the race type.
                If Race.tblSeriesRow.tblClassesRow.HcapType_Typed = RENDALORBase.HcapTypes.NHC_Reg Then
                    ' A non-finisher gets a notional elapsed time equal to a corrected-seconds
                    ' figure divided by its handicap, so its term is 6000 × handicap / figure. DNC
                    ' and DNS use the average of the first three finishers, and every other status
                    ' uses the median finisher.
                    sumHcapOfFinishers += res.tblHcapsRow.Handicap
                    If res.Status_Typed = RENDALORBase.ResultStatus.DNC OrElse _
                       res.Status_Typed = RENDALORBase.ResultStatus.DNS Then
                        sumReiprocalOfElapsedTimeForFinishers += 6000 / (CorrectedSecondsNHCRegattaDNC / res.tblHcapsRow.Handicap)
                    Else
                        sumReiprocalOfElapsedTimeForFinishers += 6000 / (CorrectedSecondsNHCRegattaDNF / res.tblHcapsRow.Handicap)
                    End If
                End If
            End If

        Next

        ' The tiny lower bound avoids a division by zero; with no counted yachts the ratio stays
        ' 1.0.
        If sumReiprocalOfElapsedTimeForFinishers > 0.000000000000001 Then
            ratio = sumHcapOfFinishers / sumReiprocalOfElapsedTimeForFinishers
        End If
        Return ratio
    End Function

    Public ReadOnly Property AdjustmentRatioAllFinishers() As Double
        Get
            ' -1 means not yet computed. The first read computes the value, and later reads return
            ' the cached one.
            If m_adjustmentRatioAllFinishers < 0 Then
                m_adjustmentRatioAllFinishers = GetAdjustmentRatio(False)
            End If
            Return m_adjustmentRatioAllFinishers
        End Get
    End Property
    Private m_adjustmentRatioAllFinishers As Double = -1

    ''' <summary>
    ''' Only this property calls GetAdjustmentRatio with True, which drops finishers flagged as
    ''' extreme performers from the ratio.
    ''' </summary>
    Public ReadOnly Property AdjustmentRatioNonExtremeFinishers() As Double
        Get
            If m_adjustmentRatioNonExtremeFinishers < 0 Then
                m_adjustmentRatioNonExtremeFinishers = GetAdjustmentRatio(True)
            End If
            Return m_adjustmentRatioNonExtremeFinishers
        End Get
    End Property
    Private m_adjustmentRatioNonExtremeFinishers As Double = -1
    Private ReadOnly m_avComparison As Double
    Private ReadOnly m_standevComparison As Double
    Private ReadOnly m_sumReciprocalOfElapsedTime As Double

    Public ReadOnly Property AvComparison() As Double
        Get
            Return m_avComparison
        End Get
    End Property

    ''' <summary>
    ''' Used only for AV and NHC_Regatta to establish the av corrected seconds of all race finishers.
    ''' For such races no TCFs are used, hence it is appropriate to use the raw elapsed seconds.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property AvCorrectedSecondsAllFinishers() As Double
        Get
            ' Averages the corrected seconds of the race's ordered finishers, not of the list
            ' passed to the constructor. The result is cached, and 0 is cached when there are no
            ' finishers.
            If m_AvCorrectedSecondsAllFinishers < -0.001 Then
                Dim finishers As List(Of HRRDB.tblResultsRow) = Race.GetFinishersInOrder
                If finishers.Count >= 1 Then
                    Dim sumRating As Double = 0
                    Dim number As Integer = 0
                    For Each res In finishers
                        sumRating += res.CorrectedSeconds
                        number += 1
                    Next
                    If number >= 1 Then
                        m_AvCorrectedSecondsAllFinishers = sumRating / number
                    Else
                        m_AvCorrectedSecondsAllFinishers = 0
                    End If
                Else
                    m_AvCorrectedSecondsAllFinishers = 0
                End If
            End If
            Return m_AvCorrectedSecondsAllFinishers
        End Get
    End Property
    Private m_AvCorrectedSecondsAllFinishers As Double = -1

    ''' <summary>
    ''' Used only for AV and NHC_Regatta to establish the av corrected seconds of yachts in the top 2/3 of race finishers.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property AvCorrectedSecondsTop2ThirdsOnly() As Double
        Get
            If m_AvCorrectedSecondsTop2ThirdsOnly < -0.001 Then
                Dim finishers As List(Of HRRDB.tblResultsRow) = Race.GetFinishersInOrder
                If finishers.Count >= 1 Then
                    ' The cut-off place is two-thirds of the finisher count rounded by CInt, but
                    ' never below 1. For example, 9 finishers give 6, 4 give 3 and 2 give 1.
                    Dim medianPlace As Integer = Math.Max(CInt(finishers.Count * 0.6666667), 1)

                    Dim sumRating As Double = 0
                    Dim number As Integer = 0
                    For Each res In finishers
                        ' Selection uses each row's Place value rather than its position in the
                        ' list, so every yacht sharing a place at or under the cut-off is
                        ' included.
                        If res.Place <= medianPlace Then
                            sumRating += res.CorrectedSeconds
                            number += 1
                        End If
                    Next
                    If number >= 1 Then
                        m_AvCorrectedSecondsTop2ThirdsOnly = sumRating / number
                    Else
                        m_AvCorrectedSecondsTop2ThirdsOnly = 0
                    End If
                Else
                    m_AvCorrectedSecondsTop2ThirdsOnly = 0
                End If
            End If
            Return m_AvCorrectedSecondsTop2ThirdsOnly
        End Get
    End Property
    Private m_AvCorrectedSecondsTop2ThirdsOnly As Double = -1
    Private ReadOnly m_AvElapsedSecondsAllFinihsers As Double = -1
    Private ReadOnly m_AvHcapUsedAllFinihsers As Double = -1
    Private ReadOnly m_SumHcapUsedAllFinishers As Double

    Public ReadOnly Property AvElapsedSecondsAllFinishers() As Double
        Get
            Return m_AvElapsedSecondsAllFinihsers
        End Get
    End Property
    Public ReadOnly Property AvHcapUsedAllFinishers() As Double
        Get
            Return m_AvHcapUsedAllFinihsers
        End Get
    End Property
    Private ReadOnly m_AvPerformance As Double = -1

    Public ReadOnly Property AvPerformance() As Double
        Get
            Return m_AvPerformance
        End Get
    End Property

    Public ReadOnly Property CorrectedSecondsNHCRegattaDNC() As Double
        Get
            ' Averages the first three finishers in order, or all of them when there are fewer
            ' than three. For example, 4000, 4100 and 4300 s give 4133.3.
            If m_CorrectedSecondsNHCRegattaDNC < 0 Then
                Dim r As List(Of HRRDB.tblResultsRow) = Race.GetFinishersInOrder
                If r.Count >= 1 Then
                    ' get the average of the first 3 corrected seconds
                    Dim number As Integer = 0
                    Dim sum As Double = 0
                    For Each res In r
                        number += 1
                        sum += res.CorrectedSeconds
                        If number >= 3 Then Exit For
                    Next
                    If number >= 1 Then
                        m_CorrectedSecondsNHCRegattaDNC = sum / number
                    Else
                        m_CorrectedSecondsNHCRegattaDNC = 0
                    End If
                End If
            End If
            Return m_CorrectedSecondsNHCRegattaDNC
        End Get
    End Property
    Private m_CorrectedSecondsNHCRegattaDNC As Double = -1

    ''' <summary>
    ''' Used only for NHC_Regatta to establish the appropriate corrected seconds DNF using the median corrected seconds.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ReadOnly Property CorrectedSecondsNHCRegattaDNF() As Double
        Get
            ' The count is taken from Race.GetFinishersInOrder, so it is known even while the
            ' constructor is still tallying finishers from ResultsList.
            If m_CorrectedSecondsNHCRegattaDNF < 0 Then
                Dim finishers As List(Of HRRDB.tblResultsRow) = Race.GetFinishersInOrder
                If finishers.Count > 0 Then
                    ' get the av corrected secs of the middle two if even # of finishers
                    If finishers.Count Mod 2 = 0 Then
                        ' Integer division gives the upper middle index. With 4 finishers loc is
                        ' 2, so list positions 1 and 2 (the second and third finishers) are
                        ' averaged. With 5 finishers loc is also 2, which picks the third
                        ' finisher.
                        Dim loc As Integer = finishers.Count \ 2
                        m_CorrectedSecondsNHCRegattaDNF = (finishers(loc - 1).CorrectedSeconds + _
                                                           finishers(loc).CorrectedSeconds) / 2
                    Else
                        ' get the median corrected secs if odd number of finishers
                        Dim loc As Integer = finishers.Count \ 2
                        m_CorrectedSecondsNHCRegattaDNF = finishers(loc).CorrectedSeconds
                    End If
                Else
                    m_CorrectedSecondsNHCRegattaDNF = 0
                End If
            End If
            Return m_CorrectedSecondsNHCRegattaDNF
        End Get
    End Property
    Private m_CorrectedSecondsNHCRegattaDNF As Double = -1


    ''' <summary>
    ''' This is built from the constructor's tallies, so it counts only finishers and is 0 for an
    ''' empty list.
    ''' </summary>
    Public ReadOnly Property NumberOfFinishers() As Integer
        Get
            Return NumberGoodPerformers + NumberPoorPerformers
        End Get
    End Property

    ''' <summary>
    ''' Used only for AV and NHC_Regatta to establish the number of yachts in the race with CorrectedSeconds within the poor performance threshold
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property NumberGoodPerformers() As Integer
        Get
            Return m_NumberGoodPerformers
        End Get
    End Property
    ''' <summary>
    ''' Used only for AV and NHC_Regatta to establish the number of yachts in the race with CorrectedSeconds beyond the poor performance threshold
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property NumberPoorPerformers() As Integer
        Get
            Return m_NumberPoorPerformers
        End Get
    End Property
    Private ReadOnly m_NumberGoodPerformers As Integer
    Private ReadOnly m_NumberPoorPerformers As Integer
    Private ReadOnly m_PoorPerformancePercentageThreshold As Double
    Private m_PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly As Integer = -1

    ''' <summary>
    ''' The threshold is the all-finishers average corrected seconds raised by the percentage given
    ''' to the constructor. An average of 3600 s with 10 gives CInt(3600 × 1.1) = 3960. A result of
    ''' 0 or less does not stick as cached and is recomputed on every read.
    ''' </summary>
    Public ReadOnly Property PoorPerformanceCorrectedSecondsThresholdAllFinishers() As Integer
        Get
            If m_PoorPerformanceCorrectedSecondsThresholdAllFinishers <= 0 Then
                m_PoorPerformanceCorrectedSecondsThresholdAllFinishers = CInt(AvCorrectedSecondsAllFinishers * (1 + m_PoorPerformancePercentageThreshold / 100))
            End If
            Return m_PoorPerformanceCorrectedSecondsThresholdAllFinishers
        End Get
    End Property
    Private m_PoorPerformanceCorrectedSecondsThresholdAllFinishers As Integer = -1
    ''' <summary>
    ''' This uses the same formula over the top-two-thirds average. Only the constructor's
    ''' UseTop2ThirdsOnly branch reads it.
    ''' </summary>
    Public ReadOnly Property PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly() As Integer
        Get
            If m_PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly <= 0 Then
                m_PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly = CInt(AvCorrectedSecondsTop2ThirdsOnly * (1 + m_PoorPerformancePercentageThreshold / 100))
            End If
            Return m_PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly
        End Get
    End Property
    Public ReadOnly Property ResultsList() As List(Of HRRDB.tblResultsRow)
        Get
            Return m_resultsList
        End Get
    End Property
    Private ReadOnly m_resultsList As List(Of HRRDB.tblResultsRow)
    ''' <summary>
    ''' This is the race of the first result; every result in the list is expected to belong to it.
    ''' </summary>
    Public ReadOnly Property Race() As HRRDB.tblRacesRow
        Get
            Return m_race
        End Get
    End Property
    Private ReadOnly m_race As HRRDB.tblRacesRow

    Public ReadOnly Property SumHcapsUsedAllFinishers() As Double
        Get
            Return m_SumHcapUsedAllFinishers
        End Get
    End Property
    Public ReadOnly Property sumReciprocalOfElapsedSeconds() As Double
        Get
            Return m_sumReciprocalOfElapsedTime
        End Get
    End Property
    Private ReadOnly m_StandardCorrectedSeconds As Integer

    Public ReadOnly Property StandardCorrectedSeconds() As Integer
        Get
            Return m_StandardCorrectedSeconds
        End Get
    End Property

    Public ReadOnly Property StandardDevOfComparison() As Double
        Get
            Return m_standevComparison
        End Get
    End Property
    Private ReadOnly m_StandardDevOfPerformance As Double

    Public ReadOnly Property StandardDevOfPerformance() As Double
        Get
            Return m_StandardDevOfPerformance
        End Get
    End Property
    Private ReadOnly m_WinningCorrectedSeconds As Integer

    Public ReadOnly Property WinningCorrectedSeconds() As Integer
        Get
            Return m_WinningCorrectedSeconds
        End Get
    End Property
    Public ReadOnly Property StandardDevOfCorrectedSeconds() As Double
        Get
            Return m_StandardDevOfCorrectedSeconds
        End Get
    End Property
    Private ReadOnly m_StandardDevOfCorrectedSeconds As Double


#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Private Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Dispose releases nothing. It only records that it ran and suppresses finalization.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
