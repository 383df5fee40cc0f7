Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.BL.TempTables.TurnoutsDataTable

''' <summary>
''' Admin > Analyse turnouts: the turnout screen fills BL's TempTables.Turnouts from the chosen
''' series (FillTurnoutTable) and shows GetTurnouts in the order of the clicked column.
''' </summary>
Public Class AnalysisTests

    Private Shared Function Row(ByVal Turnouts As List(Of TempTables.TurnoutsRow), ByVal Sail As String) As TempTables.TurnoutsRow
        Return Turnouts.Single(Function(r) r.SailNumber = Sail)
    End Function

    ''' <summary>
    ''' A handicap series of three races and a Laser series of two: each boat of the chosen
    ''' series' classes gets one row with the races of its class available and the races it
    ''' started (a DNF is a start, a DNC is not).
    ''' </summary>
    <Fact>
    Public Sub Turnouts_CountRacesAvailableAndSailedPerBoat()
        Dim club As New TestClub()
        Dim summer = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, Day2, Day3)
        Dim races = TestClub.Races(summer)
        For Each race In races
            club.Finish(race, "1001", TimeSpan.FromMinutes(40))
        Next
        club.Finish(races(0), "1002", TimeSpan.FromMinutes(45))
        club.NotFinished(races(1), "1002", ResultStatus.DNF)
        club.NotFinished(races(0), "1003", ResultStatus.DNC)
        club.Finish(races(2), "1003", TimeSpan.FromMinutes(44))

        Dim lasers = club.AddSeries(club.Lasers, "Laser summer", TestClub.RaceDay, Day2)
        For Each race In TestClub.Races(lasers)
            club.Finish(race, "201", TimeSpan.FromMinutes(50))
        Next
        club.Finish(TestClub.Races(lasers)(1), "202", TimeSpan.FromMinutes(52))

        Dim temp As New TempTables()
        temp.Turnouts.FillTurnoutTable(New List(Of tblSeriesRow) From {summer, lasers})
        Dim turnouts = temp.Turnouts.GetTurnouts(Enum_OrderBy.SailNo)

        Assert.Equal({"201", "202", "203", "204", "1001", "1002", "1003", "1004"}, turnouts.Select(Function(r) r.SailNumber).ToArray())
        Dim expected As New Dictionary(Of String, Object()) From {
            {"1001", {3, 3, "100%"}}, {"1002", {3, 2, "67%"}}, {"1003", {3, 1, "33%"}}, {"1004", {3, 0, "0%"}},
            {"201", {2, 2, "100%"}}, {"202", {2, 1, "50%"}}, {"203", {2, 0, "0%"}}}
        For Each pair In expected
            Dim r = Row(turnouts, pair.Key)
            Assert.Equal(pair.Value, New Object() {r.RacesAvailable, r.Starts, r.PercentTurnout})
        Next

        ' The races sailed column: fewest starts first, the screen reverses it on the same click.
        Dim bySailed = temp.Turnouts.GetTurnouts(Enum_OrderBy.RacesSailed)
        Assert.Equal(bySailed.Select(Function(r) r.Starts).OrderBy(Function(s) s), bySailed.Select(Function(r) r.Starts))
        Dim byTurnout = temp.Turnouts.GetTurnouts(Enum_OrderBy.Turnout)
        Assert.Equal(byTurnout.Select(Function(r) r.Turnout).OrderBy(Function(t) t), byTurnout.Select(Function(r) r.Turnout))
        Assert.Equal("100%", byTurnout.Last().PercentTurnout)
    End Sub

    ''' <summary>
    ''' Two series of the same class chosen together: each boat is listed once, with the races of
    ''' both series that have results available (a race not yet sailed is not counted).
    ''' </summary>
    <Fact>
    Public Sub Turnouts_TwoSeriesOfOneClass_ListEachBoatOnce()
        Dim club As New TestClub()
        Dim spring = club.AddSeries(club.Handicap, "Spring", TestClub.RaceDay, Day2)
        Dim summer = club.AddSeries(club.Handicap, "Summer", Day3, Day3.AddDays(7))
        club.Finish(TestClub.Races(spring)(0), "1001", TimeSpan.FromMinutes(40))
        club.Finish(TestClub.Races(spring)(1), "1002", TimeSpan.FromMinutes(45))
        club.Finish(TestClub.Races(summer)(0), "1001", TimeSpan.FromMinutes(40))

        Dim temp As New TempTables()
        temp.Turnouts.FillTurnoutTable(New List(Of tblSeriesRow) From {spring, summer})
        Dim turnouts = temp.Turnouts.GetTurnouts(Enum_OrderBy.BoatName)

        Assert.Equal(4, turnouts.Count)
        Dim fast = Row(turnouts, "1001")
        Assert.Equal({3, 2}, {fast.RacesAvailable, fast.Starts})
        Assert.Equal("67%", fast.PercentTurnout)
        Assert.Equal({"Fast Laser", "Gipsy", "Sole", "Topsy"}, turnouts.Select(Function(r) r.Name).ToArray())
    End Sub

    ''' <summary>
    ''' Turnout by race for an NHC series: the progressive handicaps worked out while counting
    ''' are taken out again, so the club's handicaps are as they were.
    ''' </summary>
    <Fact>
    Public Sub TurnoutByRace_NHCSeries_LeavesNoProgressiveHandicaps()
        Dim club As New TestClub()
        Dim cruisers = club.AddClass("Cruisers", HcapTypes.NHC)
        club.AddBoat("3001", "Ariel", "Cruiser", cruisers, 0.95)
        club.AddBoat("3002", "Bonito", "Cruiser", cruisers, 1.0)
        Dim series = club.AddSeries(cruisers, "Evening", TestClub.RaceDay, Day2)
        For Each race In TestClub.Races(series)
            club.Finish(race, "3001", TimeSpan.FromSeconds(3800))
            club.Finish(race, "3002", TimeSpan.FromSeconds(3500))
        Next
        Dim hcaps As Integer = club.Data.tblHcaps.Count

        RENDALOR.TALTETO.Outputs.Documents.GetTurnoutByRaceDoc("Test SC", New List(Of tblSeriesRow) From {series}, Nothing, Nothing)

        Assert.Equal(hcaps, club.Data.tblHcaps.Count)
    End Sub

End Class
