Partial Public Class HRRDB

    Partial Public Class tblResultsRow

        ''' <summary>
        ''' Elapsed seconds of this result, as <see cref="ElapsedSeconds"/>: True ignores time
        ''' penalties. Overloads DataRow's Item, so the column accessors still work.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal IgnoreTimePenalties As Boolean) As Integer
            Get
                Return ElapsedSeconds(IgnoreTimePenalties)
            End Get
        End Property

        ''' <summary>
        ''' Time from the start to crossing the finish line in seconds, without time penalties:
        ''' the order in which boats crossed the line.
        ''' </summary>
        Public ReadOnly Property ElapsedTime() As Integer
            Get
                Return ElapsedSeconds(True)
            End Get
        End Property

        ''' <summary>
        ''' Te, the boat's elapsed seconds as the NHC fleet figures use it (Di = SumH1 / (Te * Sum(1/Te))).
        ''' True ignores time penalties.
        ''' </summary>
        Public ReadOnly Property TCF(ByVal IgnoreTimePenalties As Boolean) As Double
            Get
                Return ElapsedSeconds(IgnoreTimePenalties)
            End Get
        End Property

        ''' <summary>
        ''' Elapsed seconds shown with the result (the Elapsed column); False includes time penalties.
        ''' </summary>
        Public ReadOnly Property ElapsedWithIRC(ByVal IgnoreTimePenalties As Boolean) As Integer
            Get
                Return ElapsedSeconds(IgnoreTimePenalties)
            End Get
        End Property

    End Class

End Class
