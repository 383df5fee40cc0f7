Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase

''' <summary>
''' A small club built through BL the way the program builds one: a new data file (File > New
''' fills the default discards and selections, Setup the default scoring), classes, boats entered
''' with their handicaps, series with races, and results entered per boat as the race officer
''' does (GetOrMakeResultForBoat, finish time, laps, status).
''' Two classes: "Lasers" (level rated) and "Handicap" (RYA Portsmouth Yardstick) with four boats
''' each. Races of the day start at 14:00.
''' </summary>
Public Class TestClub

    Public Shared ReadOnly RaceDay As New Date(2024, 5, 4, 14, 0, 0)

    Public ReadOnly Data As HRRDB
    Public ReadOnly Lasers As tblClassesRow
    Public ReadOnly Handicap As tblClassesRow
    ''' <summary>Boats by sail number text.</summary>
    Public ReadOnly Boats As New Dictionary(Of String, tblBoatsRow)

    Public Sub New()
        Data = New HRRDB()
        ' File > New
        Data.Clear()
        Data.tblDefaultDiscards.FillDefault()
        Data.tblSelections.FillDefault()
        ' Setup: default scoring (RRS: non-finishers score boats in class + 1)
        Data.tblDefaultScoreBase.FillToRRSDefault()
        ' As after opening a file: the data set's own rules (score bases, discards, handicap
        ' re-pointing) run from here on.
        Data.AllowEventsToBeRaised = True

        Lasers = AddClass("Lasers", HcapTypes.Level)
        Handicap = AddClass("Handicap", HcapTypes.RYA_PY)

        For Each sail As String In {"201", "202", "203", "204"}
            AddBoat(sail, "Laser " & sail, "Laser", Lasers, 1.0)
        Next
        AddBoat("1001", "Fast Laser", "Laser", Handicap, PY(1100))
        AddBoat("1002", "Topsy", "Topper", Handicap, PY(1365))
        AddBoat("1003", "Gipsy", "GP14", Handicap, PY(1130))
        AddBoat("1004", "Sole", "Solo", Handicap, PY(1142))
    End Sub

    ''' <summary>TCF of a Portsmouth number, as the boat register parses what is typed.</summary>
    Public Shared Function PY(ByVal Number As Integer) As Double
        Return RENDALORBase.ParseHcapString(Number.ToString, HcapTypes.RYA_PY)
    End Function

    Public Function AddClass(ByVal Name As String, ByVal HcapType As HcapTypes) As tblClassesRow
        Dim rowClass As tblClassesRow = Data.tblClasses.AddNewClass()
        rowClass.Name = Name
        rowClass.HcapTypeKey = HcapType
        Return rowClass
    End Function

    Public Function AddBoat(ByVal Sail As String, ByVal Name As String, ByVal BoatType As String, ByVal rowClass As tblClassesRow, ByVal Hcap As Double) As tblBoatsRow
        Dim rowBoat As tblBoatsRow = Data.tblBoats.NewBoat()
        rowBoat.SailText = Sail
        rowBoat.SailNumber = CInt(Sail)
        rowBoat.Name = Name
        rowBoat.Type = BoatType
        rowBoat.AddToClass(rowClass, Hcap)
        Boats.Add(Sail, rowBoat)
        Return rowBoat
    End Function

    ''' <summary>A low-point series of the class with one race per start given.</summary>
    Public Function AddSeries(ByVal rowClass As tblClassesRow, ByVal Name As String, ByVal ParamArray Starts() As Date) As tblSeriesRow
        Dim rowSeries As tblSeriesRow = rowClass.GetNewSeries()
        rowSeries.Name = Name
        rowSeries.ScoringSystem_Typed = ScoringSystem.LP
        For Each StartTime As Date In Starts
            rowSeries.AddRace(StartTime, "5/4/1", "120/30")
        Next
        Return rowSeries
    End Function

    ''' <summary>The series' races in start order.</summary>
    Public Shared Function Races(ByVal rowSeries As tblSeriesRow) As List(Of tblRacesRow)
        Dim list As New List(Of tblRacesRow)(rowSeries.GettblRacesRows())
        list.Sort(Function(a, b) a.StartTimeDate.CompareTo(b.StartTimeDate))
        Return list
    End Function

    ''' <summary>The boat finished this long after the start (one lap).</summary>
    Public Function Finish(ByVal rowRace As tblRacesRow, ByVal Sail As String, ByVal Elapsed As TimeSpan) As tblResultsRow
        Dim rowResult As tblResultsRow = rowRace.GetOrMakeResultForBoat(Boats(Sail))
        rowResult.FinishTime = rowRace.StartTimeDate.Add(Elapsed)
        rowResult.NumberOfLaps = 1
        rowResult.Status64 = RENDALORBase.MakeStatus64(ResultStatus.OK, 0)
        Return rowResult
    End Function

    ''' <summary>The boat started but has a non-finishing status (DNF, RET...).</summary>
    Public Function NotFinished(ByVal rowRace As tblRacesRow, ByVal Sail As String, ByVal Status As ResultStatus) As tblResultsRow
        Dim rowResult As tblResultsRow = rowRace.GetOrMakeResultForBoat(Boats(Sail))
        rowResult.FinishTime = rowRace.StartTimeDate
        rowResult.NumberOfLaps = 1
        rowResult.Status64 = RENDALORBase.MakeStatus64(Status, 0)
        Return rowResult
    End Function

    ''' <summary>The result of a boat in a scored race.</summary>
    Public Shared Function ResultOf(ByVal Scored As ResultsOfRace, ByVal Sail As String) As tblResultsRow
        Return Scored.ResultsList.Single(Function(r) r.tblHcapsRow.tblBoatsRow.SailText = Sail)
    End Function

End Class
