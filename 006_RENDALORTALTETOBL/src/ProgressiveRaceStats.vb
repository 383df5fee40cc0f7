''' <summary>
''' Used for the processing of progressive handicaps. 
''' Stores statistics for a particular race.
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class ProgressiveRaceStats

    ''' <summary>
    ''' Only finishers count toward any figure. Non-finishers are skipped in both passes.
    ''' </summary>
    Public Sub New(ByVal theseResults As List(Of HRRDB.tblResultsRow))
        For Each r In theseResults
            If r.IsFinisher Then
                _NumberOfFinishers += 1
                _Mutc += r.CorrectedSeconds
                _SumH1 += r.tblHcapsRow.Handicap
                ' This sums the reciprocal of each finisher's TCF, not the TCF itself.
                _SumRecipTe += 1 / r.TCF(False)
            End If
        Next
        ' With one finisher, the sum already equals the mean and Sigmatc stays 0, so both
        ' thresholds fall on that one time. With none, everything stays 0.
        If _NumberOfFinishers > 1 Then
            _Mutc /= _NumberOfFinishers
            For Each r In theseResults
                If r.IsFinisher Then
                    ' only take account of those hcaps belonging to finishers
                    Dim hcappedTime As Double = r.CorrectedSeconds - Mutc
                    _Variance += hcappedTime * hcappedTime
                End If
            Next
            ' This is the population variance, divided by N rather than N-1. For example, 3000,
            ' 3200 and 3400 give a mean of 3200, a variance of 80000/3 ≈ 26667 and Sigmatc ≈
            ' 163.3.
            _Variance /= _NumberOfFinishers
            _Sigmatc = Math.Sqrt(_Variance)
        End If
    End Sub


    ''' <summary>
    ''' Av corrected seconds
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Mutc() As Double
        Get
            Return _Mutc
        End Get
    End Property

    ''' <summary>
    ''' Use for calculating new handicap fleet average.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SumRecipTe() As Double
        Get
            Return _SumRecipTe
        End Get
    End Property

    ''' <summary>
    ''' Standard deviation of corrected seconds
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Sigmatc() As Double
        Get
            Return _Sigmatc
        End Get
    End Property

    ''' <summary>
    ''' Sum of yachts' handicap factors
    ''' </summary>
    Public ReadOnly Property SumH1() As Double
        Get
            Return _SumH1
        End Get
    End Property

    ''' <summary>
    ''' Divide by finishers as you want the gets and not the gives
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly _Variance As Double = 0
    Private ReadOnly _NumberOfFinishers As Integer = 0
    Private _Mutc As Double = 0
    Private _SumRecipTe As Double = 0
    Private _Sigmatc As Double = 0
    Private _SumH1 As Double = 0


    ''' <summary>
    ''' yachts faster than this are deemed "Good Performers".
    ''' </summary>
    Public ReadOnly Property ThresholdExtremePerformerFast() As Double
        Get
            ' With the example above, this comes to about 3036.7.
            Return Mutc - Sigmatc
        End Get
    End Property

    ''' <summary>
    ''' yachts slower than this are deemed "Poor Performers".
    ''' </summary>
    Public ReadOnly Property ThresholdExtremePerformerSlow() As Double
        Get
            ' With the example above, this comes to about 3363.3.
            Return Mutc + Sigmatc
        End Get
    End Property

End Class
