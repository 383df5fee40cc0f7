''' <summary>
''' The NHC figures of each boat in one series, indexed by BoatKey. ResultsOfSeries builds one
''' (NHCValues) and keeps it until it recalculates, so a sting recorded after one race is still
''' known when the next race is scored.
''' </summary>
''' <remarks>
''' BaseTCF is the boat's base NHC handicap in the class (GetBaseNHCHandicap); a boat without one
''' takes its handicap at the series start. SeriesStartTCF is the handicap in force at the first
''' start of the series with results (the first start of any race when none has results).
''' A boat that is not among the series' boats is added the first time it is asked for.
''' </remarks>
Public Class NHCDictionary

    Public Class NHCBoatValues
        Public Property BaseTCF As Double
        Public Property SeriesStartTCF As Double
        ''' <summary>RaceNumber of the boat's last sting; 0 or less means no sting yet.</summary>
        Public Property RaceNumberLastSting As Integer
    End Class

    Private ReadOnly m_Values As New Dictionary(Of Integer, NHCBoatValues)
    Private ReadOnly m_Series As HRRDB.tblSeriesRow

    Public Sub New(ByVal Series As HRRDB.tblSeriesRow, ByVal BoatsInSeries As List(Of HRRDB.tblBoatsRow))
        m_Series = Series
        For Each rowBoat As HRRDB.tblBoatsRow In BoatsInSeries
            If Not m_Values.ContainsKey(rowBoat.BoatKey) Then m_Values.Add(rowBoat.BoatKey, GetValues(rowBoat))
        Next
    End Sub

    Default Public ReadOnly Property Item(ByVal BoatKey As Integer) As NHCBoatValues
        Get
            Dim values As NHCBoatValues = Nothing
            If Not m_Values.TryGetValue(BoatKey, values) Then
                values = GetValues(CType(m_Series.Table.DataSet, HRRDB).tblBoats.FindByBoatKey(BoatKey))
                m_Values.Add(BoatKey, values)
            End If
            Return values
        End Get
    End Property

    Private Function GetValues(ByVal rowBoat As HRRDB.tblBoatsRow) As NHCBoatValues
        Dim rowClass As HRRDB.tblClassesRow = m_Series.tblClassesRow
        Dim SeriesStart As Date = m_Series.FirstRaceStart(True)
        If SeriesStart = Date.MaxValue Then SeriesStart = m_Series.FirstRaceStart(False)
        Dim values As New NHCBoatValues
        Dim rowStart As HRRDB.tblHcapsRow = rowBoat.GetHcapInClass(rowClass, SeriesStart, Nothing)
        If rowStart IsNot Nothing Then values.SeriesStartTCF = rowStart.Handicap Else values.SeriesStartTCF = 1.0
        Dim rowBase As HRRDB.tblHcapsRow = rowBoat.GetBaseNHCHandicap(rowClass)
        If rowBase IsNot Nothing Then values.BaseTCF = rowBase.Handicap Else values.BaseTCF = values.SeriesStartTCF
        values.RaceNumberLastSting = 0
        Return values
    End Function

End Class
