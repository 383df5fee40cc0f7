' Builds an in-memory handicap analysis dataset (HcapDB) from the races of the given series,
' comparing the handicap each finisher sailed on with the handicap its time achieved. The
' constructor runs DoAnalysis, which fills raceList, raceStatsList, tblHcapRaces and tblraceStats,
' and then MakeSummaryTable, which reads raceStatsList, so that order must be kept. Boat and type
' statistics are built only when UpdateBoatAndTypeStats is called, and boat rows must exist before
' type rows because type rows are aggregated from them. The UploadedToRYAPY flag held in
' tblHcapRaces is copied back to the HRRDB race rows when NumberOfEligibleRacesNotYetUploaded is
' read and on Dispose, which also disposes the HRRDB and RefTables passed to the constructor.
Option Explicit On
Option Strict On

Imports System.Math

''' <summary>
''' Disposable because it owns the HcapDB it creates and also takes ownership of the HRRDB and
''' RefTables handed to it.
''' </summary>
Public Class HcapAnalysis
    Implements IDisposable

    ''' <summary>
    ''' Output dataset, created in the constructor, exposed through HandicapDB and disposed by
    ''' Dispose.
    ''' </summary>
    Private ReadOnly m_HandicapDB As HcapDB

    ''' <summary>
    ''' A race feeds boat statistics and counts as valid or eligible only when its good-performer
    ''' count is at least this value.
    ''' </summary>
    Private ReadOnly minGoodPerformers As Integer

    ''' <summary>
    ''' Source database, used to look races up by key at call time; disposed together with this
    ''' object, so callers must not keep using it afterwards.
    ''' </summary>
    Private ReadOnly oHRRDB As BL.HRRDB
    Private ReadOnly oRefTables As BL.RefTables
    ''' <summary>
    ''' Passed to each RaceStats as a Double to set the poor-performance cut-off.
    ''' </summary>
    Private ReadOnly poorPerformancePercentageThreshold As Integer

    '' not quite the same as raceStatsList in the RunAllHcapScoresDB class
    ''  - this one excludes races in levels and Pursuits prior to DoAnalysis being called
    ''    - also,  populating raceList and raceStatsList is combined into one step
    ''      in DoAnalysis rather than done separately for tblHcapRaces and tblRacestats
    Private raceList As Generic.List(Of BL.HRRDB.tblRacesRow)

    ''' <summary>
    ''' Holds the RaceStats of each analysed race, in the same order as raceList; MakeSummaryTable
    ''' reads it.
    ''' </summary>
    Private raceStatsList As Generic.List(Of BL.RaceStats)
    ''' <summary>
    ''' Selects which threshold decides PoorPerformer and which average goes into tblHcapRaces.
    ''' </summary>
    Private ReadOnly useTop2ThirdsOnly As Boolean
    Private ReadOnly seriesList As Generic.List(Of BL.HRRDB.tblSeriesRow)
    ''' <summary>
    ''' When False, DoAnalysis skips tandem series.
    ''' </summary>
    Private ReadOnly _includeTandem As Boolean = False

    ''' <summary>
    ''' Fields must be assigned before DoAnalysis runs, because it reads all of them; tblBoatStats
    ''' and tblTypeStats stay empty until UpdateBoatAndTypeStats is called.
    ''' </summary>
    Public Sub New(thisHRRDB As BL.HRRDB, theseSeries As Generic.List(Of BL.HRRDB.tblSeriesRow),
                   theseRefTables As BL.RefTables, thisPoorPerformancePercentageThreshold As Integer,
                   thisUseTop2ThirdsOnly As Boolean, thisMinGoodPerformers As Integer, IncludeTandem As Boolean)

        oHRRDB = thisHRRDB

        seriesList = theseSeries
        oRefTables = theseRefTables

        poorPerformancePercentageThreshold = thisPoorPerformancePercentageThreshold
        useTop2ThirdsOnly = thisUseTop2ThirdsOnly
        minGoodPerformers = thisMinGoodPerformers
        _includeTandem = IncludeTandem
        m_HandicapDB = New HcapDB
        DoAnalysis()
        MakeSummaryTable()
    End Sub

    ''' <summary>
    ''' Returns the fractional gap between the average achieved TCC over good performances and the
    ''' handicap sailed on. It is computed only when every handicap used lies within 0.0005 of each
    ''' other and there is at least one good performance, otherwise 0. Example: TCC used 1.000, good
    ''' average 1.050 gives (1.050-1.000)/1.000 = 0.05.
    ''' </summary>
    Private Shared Function GetBoatDelta(rowBoatStat As HcapDB.tblBoatStatsRow) As Double
        Dim delta As Double = 0

        If (rowBoatStat.MaxTCCUsed - rowBoatStat.MinTCCUsed < 0.0005) AndAlso (rowBoatStat.NumberGoodPerformances >= 1) Then
            Dim aHcap As Double = (rowBoatStat.MinTCCUsed + rowBoatStat.MaxTCCUsed)/2
            delta = (rowBoatStat.AvTCCGoodPerformances - aHcap)/aHcap
        End If

        Return delta
    End Function

    ''' <summary>
    ''' Same condition as GetBoatDelta, giving "n/a" when it fails. CInt rounds to the nearest whole
    ''' percent with banker's rounding: 0.05 gives 5, shown as "5% fast". -0.034 gives -3, shown as
    ''' "3% slow". Any gap under half a percent shows "0".
    ''' </summary>
    Private Shared Function GetBoatDeltaString(rowBoatStat As HcapDB.tblBoatStatsRow) As String
        Dim delta As String = "n/a"

        If (rowBoatStat.MaxTCCUsed - rowBoatStat.MinTCCUsed < 0.0005) AndAlso (rowBoatStat.NumberGoodPerformances >= 1) Then
            Dim value As Integer = CInt(100*GetBoatDelta(rowBoatStat))
            If value < 0 Then
                delta = $"{-value}% slow" ' notice inverted because it's a hcap not time
            ElseIf value = 0 Then
                delta = "0"
            Else
                delta = $"{value}% fast"
            End If
        End If

        Return delta
    End Function

    ''' <summary>
    ''' Same formula as GetBoatDelta on a type row. A type that pools boats sailed on handicaps more
    ''' than 0.0005 apart fails the range test and stays at 0.
    ''' </summary>
    Private Shared Function GetTypeDelta(rowTypeStat As HcapDB.tblTypeStatsRow) As Double
        Dim delta As Double = 0

        If (rowTypeStat.MaxTCCUsed - rowTypeStat.MinTCCUsed < 0.0005) AndAlso (rowTypeStat.NumberGoodPerformances >= 1) Then
            Dim aHcap As Double = (rowTypeStat.MinTCCUsed + rowTypeStat.MaxTCCUsed)/2
            delta = (rowTypeStat.AvTCCGoodPerformances - aHcap)/aHcap
        End If

        Return delta
    End Function

    ''' <summary>
    ''' Percentage text for a type row, following the same rounding and sign rules as
    ''' GetBoatDeltaString.
    ''' </summary>
    Private Shared Function GetTypeDeltaString(rowTypeStat As HcapDB.tblTypeStatsRow) As String
        Dim delta As String = "n/a"

        If (rowTypeStat.MaxTCCUsed - rowTypeStat.MinTCCUsed < 0.0005) AndAlso (rowTypeStat.NumberGoodPerformances >= 1) Then
            Dim value As Integer = CInt(100*GetTypeDelta(rowTypeStat))
            If value < 0 Then
                delta = $"{-value}% slow" ' notice inverted because it's a hcap not time
            ElseIf value = 0 Then
                delta = "0"
            Else
                delta = $"{value}% fast"
            End If
        End If

        Return delta
    End Function

    ''' <summary>
    ''' Adds one tblHcapRaces row per analysed race, copying race, series and class details from the
    ''' HRRDB. MakeBoatStatsTable later walks these rows and their tblraceStats rows.
    ''' </summary>
    Private Sub AddTotblHcapRaces(theseRaceStats As BL.RaceStats, UseTopTwoThirds As Boolean)

        Dim oRow As HcapDB.tblHcapRacesRow = _
            HandicapDB.tblHcapRaces.NewtblHcapRacesRow

        With oRow
            .RaceKey = theseRaceStats.Race.RaceKey
            .StartTimeDate = theseRaceStats.Race.StartTimeDate
            .ClassName = theseRaceStats.Race.tblSeriesRow.tblClassesRow.Name
            .SeriesName = theseRaceStats.Race.tblSeriesRow.Name
            .HcapTypeKey = theseRaceStats.Race.tblSeriesRow.tblClassesRow.HcapTypeKey
            ' The same flag picks both the threshold and the average, so the two figures always
            ' come from the same set of finishers.
            If UseTopTwoThirds Then
                .PoorPerformerCorrectedSecondsThreshold = theseRaceStats.PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly
            Else
                .PoorPerformerCorrectedSecondsThreshold = theseRaceStats.PoorPerformanceCorrectedSecondsThresholdAllFinishers
            End If
            .RaceName = theseRaceStats.Race.Name
            .NumberGoodPerformances = theseRaceStats.NumberGoodPerformers
            .NumberPoorPerformances = theseRaceStats.NumberPoorPerformers
            If UseTopTwoThirds Then
                ' The average is rounded to whole seconds.
                .AvCorrectedSeconds = CInt(theseRaceStats.AvCorrectedSecondsTop2ThirdsOnly)
            Else
                .AvCorrectedSeconds = CInt(theseRaceStats.AvCorrectedSecondsAllFinishers)
            End If

            .StandardCorrectedSeconds = theseRaceStats.StandardCorrectedSeconds

            .SeriesKey = theseRaceStats.Race.SeriesKey
            .ClassKey = theseRaceStats.Race.tblSeriesRow.ClassKey
            ' Only a copy; MakeBoatStatsTable reads ExcludeFromStats again from the live race row.
            .UserExcludedFromStats = theseRaceStats.Race.ExcludeFromStats
            .Wind = theseRaceStats.Race.Wind

            .UploadedToRYAPY = theseRaceStats.Race.UploadedToRYAPY
        End With

        HandicapDB.tblHcapRaces.Rows.Add(oRow)

    End Sub

    ''' <summary>
    ''' Adds one tblraceStats row per finisher, in ResultsList order, and works out the TCC the boat
    ''' would have needed for its time to match the race's standard corrected seconds.
    ''' </summary>
    Private Sub AddTotblRaceStats(oRaceStats As BL.RaceStats, oResultsOfRace As BL.ResultsOfRace)

        Dim lineNumber As Integer = 0

        ' For average-lap racing, achieved TCC is scaled by laps sailed against the most laps any
        ' boat sailed. Otherwise maxLaps stays 1 and is not used.
        Dim bLapRacing As Boolean = oRaceStats.Race.tblSeriesRow.AvLapRacing
        Dim maxLaps As Integer = 1

        If bLapRacing Then
            maxLaps = oRaceStats.Race.MaxLapsSailed
        End If

        For Each oResultRow As BL.HRRDB.tblResultsRow In oResultsOfRace.ResultsList

            ' Non-finishers get no row and do not advance LineNumber, so line numbers run 1, 2, 3
            ' over finishers only.
            If Not oResultRow.IsFinisher Then
                Continue For
            End If

            lineNumber += 1

            Dim rowraceStat As HcapDB.tblraceStatsRow = HandicapDB.tblraceStats.NewtblraceStatsRow

            With rowraceStat
                .RaceKey = oResultRow.RaceKey
                .LineNumber = lineNumber

                '' actually this figure computed in MakeBoatStatsTable solely on CorrectedSeconds compared to threshold
                If useTop2ThirdsOnly Then
                    ' The comparison is strict: a corrected time exactly at the threshold counts
                    ' as a good performance.
                    .PoorPerformer = oResultRow.CorrectedSeconds > oRaceStats.PoorPerformanceCorrectedSecondsThresholdTop2ThirdsOnly
                Else
                    .PoorPerformer = oResultRow.CorrectedSeconds > oRaceStats.PoorPerformanceCorrectedSecondsThresholdAllFinishers
                End If

                Dim oBoatRow As RENDALOR.TALTETO.BL.HRRDB.tblBoatsRow = oResultRow.tblHcapsRow.tblBoatsRow

                .SailText = oBoatRow.SailText
                .SailNo = oBoatRow.SailNumber
                .BoatName = oBoatRow.Name
                .BoatType = oBoatRow.Type

                '' note that this is oBoatRow.ConfigMinimal NOT oBoatRow.Config
                .Config = oBoatRow.ConfigMinimal

                ' Stores the handicap row's display text; the numeric value goes into TCCUsed
                ' below.
                .HcapUsed = oResultRow.tblHcapsRow.ToString
                .ElapsedSeconds = oResultRow.ElapsedSeconds(True)
                .CorrectedSeconds = oResultRow.CorrectedSeconds

                Dim dTCCHcap As Double = oResultRow.tblHcapsRow.Handicap
                .TCCUsed = dTCCHcap

                Dim dTCCAchieved As Double

                '' this test added to avoid DivideByZeroException - happened for a race
                '' (the first race of a series) which finished something like
                ''   32 seconds from the gun. Boats were DNS and returned without crossing the line (or vice-versa)
                If oResultRow.ElapsedSeconds(True) < 1 Then
                    ' An elapsed time under one second would make the divisions below blow up or
                    ' be meaningless, so achieved TCC is pinned at 1.
                    dTCCAchieved = 1
                ElseIf bLapRacing Then
                    ''test for race 2 which was AvLapRacing 2 laps, 1 lap, 3 laps
                    ''need something like the number of laps expected
                    dTCCAchieved = (oRaceStats.StandardCorrectedSeconds*oResultRow.NumberOfLaps)/(oResultRow.ElapsedSeconds(True)*maxLaps)
                Else
                    ' Example: standard 3600 s, elapsed 3000 s gives 1.2, a faster handicap than
                    ' 1.0 would have matched its time.
                    dTCCAchieved = oRaceStats.StandardCorrectedSeconds/oResultRow.ElapsedSeconds(True)
                End If

                .TCCAchieved = dTCCAchieved

                ' The display string depends on the handicap type of the boat's class.
                Dim iHcapTypeCode As RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes = oResultRow.tblHcapsRow.tblClassesRow.HcapType_Typed
                .HcapAchieved = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(dTCCAchieved, iHcapTypeCode)

                ' A positive value means the achieved TCC is below the handicap, so the boat was
                ' slow. Example: handicap 1.0 and achieved 1.2 give (1-1.2)*100 = -20, shown as
                ' "20% fast". This is the same direction as GetBoatDeltaString, which has the sign
                ' the other way round.
                Dim iDeltaPercent As Integer = CInt((1 - (dTCCAchieved/dTCCHcap))*100)
                If iDeltaPercent < 0 Then
                    .DeltaPercent = $"{-iDeltaPercent}% fast"
                ElseIf iDeltaPercent > 0 Then
                    .DeltaPercent = $"{iDeltaPercent}% slow"
                Else
                    .DeltaPercent = "0%"
                End If

                .BoatKey = oBoatRow.BoatKey
                .HcapTypeKey = oResultRow.tblHcapsRow.tblClassesRow.HcapTypeKey
            End With

            HandicapDB.tblraceStats.Rows.Add(rowraceStat)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds tblBoatStats from scratch, keeping one row per BoatKey and HcapTypeKey pair, with
    ''' running averages over every qualifying race.
    ''' </summary>
    Private Sub MakeBoatStatsTable()
        HandicapDB.tblBoatStats.Rows.Clear()

        For Each rowRaceDB As HcapDB.tblHcapRacesRow In HandicapDB.tblHcapRaces.Rows
            ' Races with too few good performers are left out of every boat's figures.
            If rowRaceDB.NumberGoodPerformances < minGoodPerformers Then
                Continue For
            End If

            ' The exclusion flag is read from the HRRDB at call time rather than from the copy in
            ' tblHcapRaces, so changes made after the analysis still apply; races no longer in the
            ' HRRDB are skipped.
            Dim rowActualRace As BL.HRRDB.tblRacesRow = oHRRDB.tblRaces.FindByRaceKey(rowRaceDB.RaceKey)
            If rowActualRace Is Nothing OrElse rowActualRace.ExcludeFromStats Then
                Continue For
            End If

            For Each rowRaceStatsDB As HcapDB.tblraceStatsRow In rowRaceDB.GettblRaceStatsRows
                Dim rowBoatDB As HcapDB.tblBoatStatsRow = HandicapDB.tblBoatStats.FindByBoatKeyHcapTypeKey(rowRaceStatsDB.BoatKey, rowRaceStatsDB.HcapTypeKey)

                ' First appearance of this boat under this handicap type: the row is seeded from a
                ' single performance.
                If rowBoatDB Is Nothing Then
                    Dim oRow As HcapDB.tblBoatStatsRow = HandicapDB.tblBoatStats.NewtblBoatStatsRow

                    oRow.BoatKey = rowRaceStatsDB.BoatKey
                    oRow.HcapTypeKey = rowRaceStatsDB.HcapTypeKey
                    oRow.SailText = rowRaceStatsDB.SailText
                    oRow.SailNo = rowRaceStatsDB.SailNo
                    oRow.BoatName = rowRaceStatsDB.BoatName
                    oRow.BoatType = rowRaceStatsDB.BoatType

                    '' don't need this one - tblRaceStats is genuinely based purely on rowRaceStats, or rowResults - not duped from boats
                    oRow.Config = rowRaceStatsDB.Config

                    ' AvTCCAchieved covers every performance, good or poor; AvTCCGoodPerformances
                    ' is set only when this first performance is good.
                    oRow.AvTCCAchieved = rowRaceStatsDB.TCCAchieved

                    If rowRaceStatsDB.PoorPerformer Then
                        oRow.NumberPoorPerformances = 1
                        oRow.NumberGoodPerformances = 0
                    Else
                        oRow.NumberPoorPerformances = 0
                        oRow.NumberGoodPerformances = 1
                        oRow.AvTCCGoodPerformances = rowRaceStatsDB.TCCAchieved
                    End If

                    ' Min and max start equal, so the delta range test passes until a different
                    ' handicap turns up.
                    oRow.MinTCCUsed = rowRaceStatsDB.TCCUsed
                    oRow.MaxTCCUsed = rowRaceStatsDB.TCCUsed

                    ' The handicap type key is cast to HcapTypes to choose the display format.
                    oRow.AvHcapAll = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.AvTCCAchieved, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                    oRow.AvHcapGoodPerformances = If((oRow.NumberGoodPerformances >= 1), RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.AvTCCGoodPerformances, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes)), "-")
                    oRow.SlowestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.MinTCCUsed, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                    oRow.FastestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.MaxTCCUsed, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))

                    oRow.Delta = GetBoatDelta(oRow)
                    oRow.DeltaPercent = GetBoatDeltaString(oRow)

                    HandicapDB.tblBoatStats.Rows.Add(oRow)

                Else
                    ' DoAnalysis guarantees that elements in the tblRaceStats table are unique to a boat so
                    '  now I update each detail one by one

                    Dim iTotalNumberOfEntries As Integer = rowBoatDB.NumberGoodPerformances + _
                                                           rowBoatDB.NumberPoorPerformances
                    ' Running mean from the previous entry count. Example: 2 entries averaging
                    ' 1.10 plus a new 1.25 gives (2*1.10+1.25)/3 = 1.15.
                    Dim dNewAvTCCAchieved As Double = _
                        ((iTotalNumberOfEntries*rowBoatDB.AvTCCAchieved) + _
                         rowRaceStatsDB.TCCAchieved)/ _
                        (iTotalNumberOfEntries + 1)

                    rowBoatDB.AvTCCAchieved = dNewAvTCCAchieved

                    If rowRaceStatsDB.PoorPerformer Then
                        rowBoatDB.NumberPoorPerformances += 1
                    Else
                        ' Uses the good count before it is incremented on the next line; swapping
                        ' the two lines would weight the old average wrongly.
                        rowBoatDB.AvTCCGoodPerformances = ((rowBoatDB.NumberGoodPerformances*rowBoatDB.AvTCCGoodPerformances) + rowRaceStatsDB.TCCAchieved)/(rowBoatDB.NumberGoodPerformances + 1)
                        rowBoatDB.NumberGoodPerformances += 1
                    End If

                    ' Widening the min/max range past 0.0005 makes Delta 0 and DeltaPercent "n/a"
                    ' from then on.
                    If rowBoatDB.MinTCCUsed > rowRaceStatsDB.TCCUsed Then
                        rowBoatDB.MinTCCUsed = rowRaceStatsDB.TCCUsed
                    End If

                    If rowBoatDB.MaxTCCUsed < rowRaceStatsDB.TCCUsed Then
                        rowBoatDB.MaxTCCUsed = rowRaceStatsDB.TCCUsed
                    End If

                    ' Display strings are refreshed after every update so they match the numbers.
                    rowBoatDB.AvHcapAll = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(dNewAvTCCAchieved, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                    rowBoatDB.AvHcapGoodPerformances = If((rowBoatDB.NumberGoodPerformances >= 1), RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(rowBoatDB.AvTCCGoodPerformances, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes)), "-")
                    rowBoatDB.SlowestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(rowBoatDB.MinTCCUsed, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                    rowBoatDB.FastestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(rowBoatDB.MaxTCCUsed, CType(rowRaceStatsDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))

                    rowBoatDB.Delta = GetBoatDelta(rowBoatDB)
                    rowBoatDB.DeltaPercent = GetBoatDeltaString(rowBoatDB)
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Clears tblHcapRaces and replaces raceList and raceStatsList. It then analyses every race of
    ''' each series, skipping level classes, tandem series unless included, and level or pursuit
    ''' races.
    ''' </summary>
    Private Sub DoAnalysis()
        ' Ultimately would like to contain all info about races here
        '  - Really could do with the complete table structure here as a in memory image of the intended DB

        HandicapDB.tblHcapRaces.Rows.Clear()

        raceStatsList = New Generic.List(Of BL.RaceStats)
        raceList = New Generic.List(Of BL.HRRDB.tblRacesRow)

        For Each oSeries As BL.HRRDB.tblSeriesRow In seriesList

            ' Level classes have no handicap to compare against.
            If oSeries.tblClassesRow.IsLevel Then
                Continue For
            End If

            If Not _includeTandem AndAlso oSeries.IsTandem Then
                Continue For
            End If

            ' we pass in MaxValue as active to date so we get *ALL* results
            Using oResultsOfSeries As BL.ResultsOfSeries = oSeries.GetSeriesResults(DateTime.MaxValue, False, False)

                For Each oResultsOfRace As BL.ResultsOfRace In oResultsOfSeries.RaceResults

                    ' These races are left out of raceList and raceStatsList too, so the summary
                    ' and eligibility counts never see them.
                    If oResultsOfRace.Race.IsLevelOrPursuit Then
                        ' can't compare handicap to achieved - with multiconstant classes - ignore for the moment
                        Continue For
                    Else
                        '' don't really need to store both these, can get one from the other but
                        ' for the time being this will do
                        raceList.Add(oResultsOfRace.Race)

                        ' raceList and raceStatsList stay in step because each race is added to
                        ' both together.
                        Using oRaceStats As BL.RaceStats = _
                            New BL.RaceStats(oResultsOfRace.ResultsList, CDbl(poorPerformancePercentageThreshold), useTop2ThirdsOnly)

                            raceStatsList.Add(oRaceStats)

                            ' Race row first, then per-finisher rows; both come from the same
                            ' RaceStats and the same top-two-thirds choice.
                            AddTotblHcapRaces(oRaceStats, useTop2ThirdsOnly)
                            AddTotblRaceStats(oRaceStats, oResultsOfRace)
                        End Using


                    End If

                Next oResultsOfRace
            End Using

        Next oSeries

    End Sub

    ''' <summary>
    ''' Rebuilds tblSummary with one row per non-Level handicap type that has at least one analysed
    ''' race. The row counts distinct classes and series, all analysed races, and races that are
    ''' neither excluded nor short of good performers. It relies on raceStatsList, so it must run
    ''' after DoAnalysis.
    ''' </summary>
    Public Sub MakeSummaryTable()

        HandicapDB.tblSummary.Rows.Clear()

        For Each rowHcapTypesDB As BL.RefTables.refHcapTypesRow In oRefTables.refHcapTypes.Rows

            ' handicap type code has to be valid (not Level); 10 and 11 are now NHC_Reg and NHC, which are analysed
            If (rowHcapTypesDB.HcapType_Typed = RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes.Level) Then
                Continue For
            End If

            Dim rowSummary As HcapDB.tblSummaryRow = HandicapDB.tblSummary.NewtblSummaryRow

            rowSummary.HcapTypeKey = rowHcapTypesDB.HcapTypeKey
            rowSummary.HcapTypeName = rowHcapTypesDB.HcapTypeDescription

            Dim lsClassList As New Generic.List(Of BL.HRRDB.tblClassesRow)
            Dim lsSeriesList As New Generic.List(Of BL.HRRDB.tblSeriesRow)
            Dim lsRacesList As New Generic.List(Of BL.HRRDB.tblRacesRow)
            Dim lsRacesListWithGoodPerformers As New Generic.List(Of BL.HRRDB.tblRacesRow)

            For Each oRaceStats As BL.RaceStats In raceStatsList

                If oRaceStats.Race.tblSeriesRow.tblClassesRow.HcapTypeKey <> rowHcapTypesDB.HcapTypeKey Then
                    Continue For
                End If

                ' Contains compares the row objects themselves, so each class or series row is
                ' counted once however many races it has.
                If Not lsClassList.Contains(oRaceStats.Race.tblSeriesRow.tblClassesRow) Then
                    lsClassList.Add(oRaceStats.Race.tblSeriesRow.tblClassesRow)
                End If

                If Not lsSeriesList.Contains(oRaceStats.Race.tblSeriesRow) Then
                    lsSeriesList.Add(oRaceStats.Race.tblSeriesRow)
                End If

                ' Races_Sailed includes excluded races and races with few good performers.
                lsRacesList.Add(oRaceStats.Race)

                ' needs eventually to be more likely based on whether "extra details" exist for the race - eg wind, laps etc
                If (Not oRaceStats.Race.ExcludeFromStats) AndAlso (oRaceStats.NumberGoodPerformers >= minGoodPerformers) Then
                    lsRacesListWithGoodPerformers.Add(oRaceStats.Race)
                End If

            Next oRaceStats

            rowSummary.Classes = lsClassList.Count
            rowSummary.Series = lsSeriesList.Count
            rowSummary.Races_Sailed = lsRacesList.Count
            rowSummary.Races_Valid = lsRacesListWithGoodPerformers.Count

            ' Handicap types with no analysed races are left out of the summary entirely.
            If lsClassList.Count > 0 Then
                HandicapDB.tblSummary.Rows.Add(rowSummary)
            End If

        Next rowHcapTypesDB

    End Sub

    ''' <summary>
    ''' Rebuilds tblTypeStats by merging boat rows that share handicap type, Config and BoatType.
    ''' tblBoatStats must already be current, which UpdateBoatAndTypeStats ensures.
    ''' </summary>
    Private Sub MakeTypeStatsTable()

        HandicapDB.tblTypeStats.Rows.Clear()

        For Each rowBoatDB As HcapDB.tblBoatStatsRow In HandicapDB.tblBoatStats.Rows

            Dim rowTypeDB As HcapDB.tblTypeStatsRow = HandicapDB.tblTypeStats.FindByHcapTypeKeyConfigBoatType(rowBoatDB.HcapTypeKey, rowBoatDB.Config, rowBoatDB.BoatType)

            If rowTypeDB Is Nothing Then
                Dim oRow As HcapDB.tblTypeStatsRow = HandicapDB.tblTypeStats.NewtblTypeStatsRow

                oRow.BoatType = rowBoatDB.BoatType
                oRow.HcapTypeKey = rowBoatDB.HcapTypeKey

                oRow.AvTCCAchieved = rowBoatDB.AvTCCAchieved
                ' NumberOfBoats counts boat rows merged, not performances.
                oRow.NumberOfBoats = 1
                oRow.MinTCCUsed = rowBoatDB.MinTCCUsed
                oRow.MaxTCCUsed = rowBoatDB.MaxTCCUsed
                oRow.NumberGoodPerformances = rowBoatDB.NumberGoodPerformances
                oRow.NumberPoorPerformances = rowBoatDB.NumberPoorPerformances
                oRow.AvTCCGoodPerformances = rowBoatDB.AvTCCGoodPerformances
                oRow.AvHcapAll = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.AvTCCAchieved, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                oRow.AvHcapGoodPerformances = If((oRow.NumberGoodPerformances >= 1), RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.AvTCCGoodPerformances, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes)), "-")
                oRow.SlowestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.MinTCCUsed, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                oRow.FastestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(oRow.MaxTCCUsed, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))

                oRow.Delta = GetTypeDelta(oRow)
                oRow.DeltaPercent = GetTypeDeltaString(oRow)
                oRow.Config = rowBoatDB.Config

                HandicapDB.tblTypeStats.Rows.Add(oRow)

            Else
                ' DoAnalysis guarantees that elements in the tblBoatStats table are unique to a type so
                '  now I update each detail one by one

                Dim iTotalNumberOfEntries1 As Integer = rowTypeDB.NumberGoodPerformances + _
                                                        rowTypeDB.NumberPoorPerformances

                Dim iTotalNumberOfEntries2 As Integer = rowBoatDB.NumberGoodPerformances + _
                                                        rowBoatDB.NumberPoorPerformances

                ' Weighted by performance count. Example: a type with 4 entries averaging 1.00
                ' plus a boat with 2 entries averaging 1.30 gives (4.00+2.60)/6 = 1.10. Every boat
                ' row holds at least one entry, so the divisor is never zero.
                rowTypeDB.AvTCCAchieved = ((rowTypeDB.AvTCCAchieved*iTotalNumberOfEntries1) + _
                                           (rowBoatDB.AvTCCAchieved*iTotalNumberOfEntries2))/ _
                                          (iTotalNumberOfEntries1 + iTotalNumberOfEntries2)

                rowTypeDB.NumberOfBoats += 1
                ' Skips the good-average update when neither side has a good performance, which
                ' would divide by zero.
                If (rowTypeDB.NumberGoodPerformances + rowBoatDB.NumberGoodPerformances) > 0 Then
                    rowTypeDB.AvTCCGoodPerformances = ((rowTypeDB.AvTCCGoodPerformances*rowTypeDB.NumberGoodPerformances) + _
                                                       (rowBoatDB.AvTCCGoodPerformances*rowBoatDB.NumberGoodPerformances))/ _
                                                      (rowTypeDB.NumberGoodPerformances + rowBoatDB.NumberGoodPerformances)
                End If
                ' Counts are added only after both averages have used the old counts.
                rowTypeDB.NumberGoodPerformances += rowBoatDB.NumberGoodPerformances
                rowTypeDB.NumberPoorPerformances += rowBoatDB.NumberPoorPerformances
                ' The range covers every boat merged, so mixed handicaps turn Delta to 0.
                rowTypeDB.MinTCCUsed = Min(rowTypeDB.MinTCCUsed, rowBoatDB.MinTCCUsed)
                rowTypeDB.MaxTCCUsed = Max(rowTypeDB.MaxTCCUsed, rowBoatDB.MaxTCCUsed)

                rowTypeDB.AvHcapAll = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(rowTypeDB.AvTCCAchieved, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                rowTypeDB.AvHcapGoodPerformances = If((rowTypeDB.NumberGoodPerformances >= 1), RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(rowTypeDB.AvTCCGoodPerformances, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes)), "-")
                rowTypeDB.SlowestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(rowTypeDB.MinTCCUsed, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))
                rowTypeDB.FastestHcapUsed = RENDALOR.TALTETO.BL.RENDALORBase.DisplayHcapString(rowTypeDB.MaxTCCUsed, CType(rowBoatDB.HcapTypeKey, RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes))

                rowTypeDB.Delta = GetTypeDelta(rowTypeDB)
                rowTypeDB.DeltaPercent = GetTypeDeltaString(rowTypeDB)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Boat stats must be rebuilt before type stats, because type rows are aggregated from the
    ''' current boat rows.
    ''' </summary>
    Public Sub UpdateBoatAndTypeStats()
        MakeBoatStatsTable()
        MakeTypeStatsTable()
    End Sub

    ''' <summary>
    ''' Writes the UploadedToRYAPY flag, which may have been edited in tblHcapRaces, back to the
    ''' matching HRRDB race; races no longer in the HRRDB are skipped.
    ''' </summary>
    Private Sub CopyUploadedToRYAPYFieldFromHandicapDBToHRRDB()
        For Each oHcapDBRaceRow As HcapDB.tblHcapRacesRow In HandicapDB.tblHcapRaces.Rows
            Dim oActualRaceRow = oHRRDB.tblRaces.FindByRaceKey(oHcapDBRaceRow.RaceKey)
            If oActualRaceRow IsNot Nothing Then
                oActualRaceRow.UploadedToRYAPY = oHcapDBRaceRow.UploadedToRYAPY
            End If
        Next
    End Sub

    Public ReadOnly Property HandicapDB As HcapDB
        Get
            Return m_HandicapDB
        End Get
    End Property

    ''' <summary>
    ''' Counts analysed races whose own GoodPerformers reaches the minimum. Unlike Races_Valid, it
    ''' does not look at ExcludeFromStats.
    ''' </summary>
    Public ReadOnly Property NumberOfEligibleRaces As Integer
        Get
            Dim eligibleCount As Integer = 0
            For Each rowRaceDB As BL.HRRDB.tblRacesRow In raceList
                If rowRaceDB.GoodPerformers >= minGoodPerformers Then
                    eligibleCount += 1
                End If
            Next
            Return eligibleCount

        End Get
    End Property

    Public ReadOnly Property NumberOfEligibleRacesNotYetUploaded As Integer
        Get
            Dim eligibleCount As Integer = 0

            ' Flags edited in tblHcapRaces are copied first, so the count below reflects them.
            CopyUploadedToRYAPYFieldFromHandicapDBToHRRDB()

            For Each rowRaceDB As BL.HRRDB.tblRacesRow In raceList
                If (rowRaceDB.GoodPerformers >= minGoodPerformers) AndAlso (Not rowRaceDB.UploadedToRYAPY) Then
                    eligibleCount += 1
                End If
            Next

            Return eligibleCount

        End Get
    End Property

#Region "IDisposable Support"

    '' hidden in derived classes to make overriding from the base class compulsory
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.
        ' Put cleanup code in Dispose(ByVal disposing As Boolean) below.
        Dispose(True)
        ' Stops finalization, since Dispose(True) has already done the cleanup.
        GC.SuppressFinalize(Me)

    End Sub

    '' hidden in derived classes to make overriding from the base class compulsory
    Protected Overridable Sub Dispose(disposing As Boolean)

        ' disposes all of the managed class objects contained in the items
        If disposing Then

            ' Upload flags are pushed into the HRRDB before the HcapDB is disposed, while the
            ' HRRDB is still alive.
            If Me.m_HandicapDB IsNot Nothing Then
                CopyUploadedToRYAPYFieldFromHandicapDBToHRRDB()
                Me.m_HandicapDB.Dispose()
            End If

            ' The HRRDB came from the caller but is disposed here, so it must not be used after
            ' this object is disposed.
            If oHRRDB IsNot Nothing Then
                oHRRDB.Dispose()
            End If

            If oRefTables IsNot Nothing Then
                oRefTables.Dispose()
            End If

        End If

    End Sub

#End Region

End Class
