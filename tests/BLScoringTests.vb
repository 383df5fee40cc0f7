Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase

''' <summary>
''' Scoring through BL as the program uses it: a series' results (tblSeriesRow.GetSeriesResults)
''' score each race, then the series with its discards. The club is TestClub.
''' </summary>
Public Class BLScoringTests

    ''' <summary>Handicap race: places and points by corrected time, a DNF scores boats in class + 1.</summary>
    <Fact>
    Public Sub HandicapRace_IsScoredOnCorrectedTime()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        club.Finish(race, "1001", TimeSpan.FromSeconds(3600))   ' PY 1100: 3600 * 1000 / 1100 = 3273
        club.Finish(race, "1002", TimeSpan.FromSeconds(4400))   ' PY 1365: 4400 * 1000 / 1365 = 3223
        club.Finish(race, "1003", TimeSpan.FromSeconds(3750))   ' PY 1130: 3750 * 1000 / 1130 = 3319
        club.NotFinished(race, "1004", ResultStatus.DNF)

        Dim scored = series.GetSeriesResults(Date.MaxValue, False, False).ResultsOfARace(race)

        Dim topper = TestClub.ResultOf(scored, "1002")
        Dim laser = TestClub.ResultOf(scored, "1001")
        Dim gp14 = TestClub.ResultOf(scored, "1003")
        Dim solo = TestClub.ResultOf(scored, "1004")
        Assert.Equal({3223, 3273, 3319}, {topper.CorrectedSeconds, laser.CorrectedSeconds, gp14.CorrectedSeconds})
        Assert.Equal({1, 2, 3, 4}, {topper.Place, laser.Place, gp14.Place, solo.Place})
        Assert.Equal({1000, 2000, 3000, 5000}, {topper.MilliPoints, laser.MilliPoints, gp14.MilliPoints, solo.MilliPoints})
        ' The race table the program shows: best corrected time first, the DNF last.
        Dim first As DataRow = scored.ResultsTable.Rows(0)
        Assert.Equal("1002", CStr(first("Sail No")))
        Assert.Equal("0:53:43", CStr(first("Corrected")))
        Assert.Equal("1", CStr(first("Points")))
        Assert.Equal("5", CStr(scored.ResultsTable.Rows(3)("Points")))
    End Sub

    ''' <summary>Level-rated race: finish order decides, a DNF scores boats in class + 1.</summary>
    <Fact>
    Public Sub LevelRace_IsScoredInFinishOrder()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Lasers, "Summer", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        club.Finish(race, "201", New TimeSpan(0, 45, 10))
        club.Finish(race, "202", New TimeSpan(0, 44, 5))
        club.Finish(race, "203", New TimeSpan(0, 46, 30))
        club.NotFinished(race, "204", ResultStatus.DNF)

        Dim scored = series.GetSeriesResults(Date.MaxValue, False, False).ResultsOfARace(race)

        Assert.Equal({"202", "201", "203", "204"}, scored.ResultsList.OrderBy(Function(r) r.Place).Select(Function(r) r.tblHcapsRow.tblBoatsRow.SailText).ToArray())
        Assert.Equal({1000, 2000, 3000, 5000}, scored.ResultsList.OrderBy(Function(r) r.Place).Select(Function(r) r.MilliPoints).ToArray())
        Assert.Equal("5/DNF", TestClub.ResultOf(scored, "204").PointsString(True))
    End Sub

    ''' <summary>Level-rated race: two boats on the same finish time share the place, also when scored again.</summary>
    <Fact>
    Public Sub LevelRace_SameFinishTimeSharesThePlace()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Lasers, "Summer", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        club.Finish(race, "201", New TimeSpan(0, 44, 5))
        club.Finish(race, "202", New TimeSpan(0, 44, 5))
        club.Finish(race, "203", New TimeSpan(0, 46, 30))
        series.GetSeriesResults(Date.MaxValue, False, False).Dispose()

        Dim scored = series.GetSeriesResults(Date.MaxValue, False, False).ResultsOfARace(race)

        Assert.Equal({1, 1, 3}, {"201", "202", "203"}.Select(Function(s) TestClub.ResultOf(scored, s).Place).ToArray())
    End Sub

    ''' <summary>Three races, two count: each boat's worst race is discarded; DNC is padded in.</summary>
    <Fact>
    Public Sub Series_DiscardsWorstRace()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7), TestClub.RaceDay.AddDays(14))
        Dim races = TestClub.Races(series)
        ' Race 1: Topper, Laser, GP14, Solo DNF
        club.Finish(races(0), "1001", TimeSpan.FromSeconds(3600))
        club.Finish(races(0), "1002", TimeSpan.FromSeconds(4400))
        club.Finish(races(0), "1003", TimeSpan.FromSeconds(3750))
        club.NotFinished(races(0), "1004", ResultStatus.DNF)
        ' Race 2: Laser, GP14, Topper (Solo not there: DNC)
        club.Finish(races(1), "1001", TimeSpan.FromSeconds(3600))
        club.Finish(races(1), "1002", TimeSpan.FromSeconds(4600))
        club.Finish(races(1), "1003", TimeSpan.FromSeconds(3750))
        ' Race 3: Laser, Topper, GP14
        club.Finish(races(2), "1001", TimeSpan.FromSeconds(3600))
        club.Finish(races(2), "1002", TimeSpan.FromSeconds(4500))
        club.Finish(races(2), "1003", TimeSpan.FromSeconds(3800))

        Dim results = series.GetSeriesResults(Date.MaxValue, False, False)

        Dim order = results.ResultsByBoat.Select(Function(b) b.rowBoat.SailText).ToArray()
        Assert.Equal({"1001", "1002", "1003", "1004"}, order)
        ' Laser 2,1,1 -> 2; Topper 1,3,2 -> 3; GP14 3,2,3 -> 5; Solo DNF 5, DNC 5, DNC 5 -> 10
        Assert.Equal({"2", "3", "5", "10"}, results.ResultsByBoat.Select(Function(b) b.NetPointsString).ToArray())
        Dim laser = results.ResultsByBoat(0)
        Assert.Equal({"(2)", "1", "1"}, laser.ResultsList.Select(Function(r) r.PointsString(False)).ToArray())
        Assert.Equal(ResultStatus.DNC, results.ResultsByBoat(3).ResultsList(1).Status_Typed)
    End Sub

    ''' <summary>The standard boat types load from BL's embedded file and give a type's handicap.</summary>
    <Fact>
    Public Sub StandardBoatTypes_LoadAndGiveHandicap()
        Dim types As New BoatTypeDictionary()

        Dim laserKey = types.Keys.Single(Function(k) k.StartsWith("Laser ("))
        Dim laser As BoatType = types.GetBoatType(laserKey)
        Assert.Equal("1100", laser.HandicapString(HcapTypes.RYA_PY))
        Assert.Equal(1000.0 / 1100.0, laser(HcapTypes.RYA_PY), 6)
        Assert.Equal(2, types.GetBoatTypeList("Laser").Count)   ' Laser and Laser Radial
        Assert.Equal(New Date(2024, 1, 1), types.CutoffDateStandardTypes)
    End Sub

    ''' <summary>
    ''' Moving a handicap's valid date re-points the boat's results at the newest handicap valid
    ''' before each race (not at the boat's first handicap).
    ''' </summary>
    <Fact>
    Public Sub HandicapDateChange_RepointsResultsAtNewestValidHandicap()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        Dim result = club.Finish(race, "1001", TimeSpan.FromSeconds(3600))
        Dim boat = club.Boats("1001")
        Dim newer = boat.NewHcapInClass(club.Handicap, TestClub.PY(1090), TestClub.RaceDay.AddDays(-30), "new PY")
        Dim later = boat.NewHcapInClass(club.Handicap, TestClub.PY(1080), TestClub.RaceDay.AddDays(30), "next year")

        newer.ValidDateTime = TestClub.RaceDay.AddDays(-20)

        Assert.Equal(newer.HcapKey, result.HcapKey)
    End Sub

    ''' <summary>
    ''' NHC series: after each race the fleet gets progressive handicaps, realigned so that the
    ''' finishers' new TCFs add up to their base TCFs, and the next race is sailed on them.
    ''' </summary>
    <Fact>
    Public Sub NHCSeries_AddsProgressiveHandicapsRealignedToBase()
        Dim club As New TestClub()
        Dim cruisers = club.AddClass("Cruisers", HcapTypes.NHC)
        club.AddBoat("3001", "Ariel", "Cruiser", cruisers, 0.95)
        club.AddBoat("3002", "Bonito", "Cruiser", cruisers, 1.0)
        club.AddBoat("3003", "Corsair", "Cruiser", cruisers, 1.05)
        club.AddBoat("3004", "Dunlin", "Cruiser", cruisers, 0.9)
        Dim series = club.AddSeries(cruisers, "Evening", TestClub.RaceDay, TestClub.RaceDay.AddDays(7))
        Dim races = TestClub.Races(series)
        For Each r In races
            club.Finish(r, "3001", TimeSpan.FromSeconds(3800))
            club.Finish(r, "3002", TimeSpan.FromSeconds(3500))
            club.Finish(r, "3003", TimeSpan.FromSeconds(3400))
            club.Finish(r, "3004", TimeSpan.FromSeconds(4000))
        Next

        Dim results = series.GetSeriesResults(Date.MaxValue, False, False)

        Dim first = results.ResultsOfARace(races(0)).ResultsList
        Assert.Equal(0.95 + 1.0 + 1.05 + 0.9, first.Sum(Function(r) r.CorrectedTCF), 9)
        Assert.Contains(first, Function(r) Math.Abs(r.CorrectedTCF - r.tblHcapsRow.Handicap) > 0.0005)
        For Each r In results.ResultsOfARace(races(1)).ResultsList
            Dim before = first.Single(Function(f) f.tblHcapsRow.BoatKey = r.tblHcapsRow.BoatKey)
            Assert.Equal(series.SeriesKey, r.tblHcapsRow.ProgressiveSeriesKey)
            Assert.Equal(Math.Round(before.CorrectedTCF, 3), r.tblHcapsRow.Handicap, 3)
        Next
    End Sub

    ''' <summary>
    ''' The SailRacer (SailWave) text carries each race's points even when an earlier race of the
    ''' series has no results (race columns are by position among the races with results).
    ''' </summary>
    <Fact>
    Public Sub SailWaveText_HasPointsWhenAnEarlierRaceHasNoResults()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay.AddDays(-7), TestClub.RaceDay)
        Dim race = TestClub.Races(series)(1)
        club.Finish(race, "1001", TimeSpan.FromSeconds(3600))
        club.Finish(race, "1002", TimeSpan.FromSeconds(4400))

        Dim text = series.GetSeriesResults(Date.MaxValue, False, False).GetSailWaveTextArea()

        Dim lines = text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.StartsWith("1,1002,", lines(1))
        Assert.EndsWith(",1,1", lines(1))
    End Sub

    ''' <summary>A boat's result e-mail is BL's embedded template with every marker filled.</summary>
    <Fact>
    Public Sub ResultEmail_FillsTemplate()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        club.Boats("1002").Email = "topsy@example.org"
        club.Finish(race, "1001", TimeSpan.FromSeconds(3600))
        club.Finish(race, "1002", TimeSpan.FromSeconds(4400))

        Dim topsy = series.GetSeriesResults(Date.MaxValue, False, False).ResultsByBoat.Single(Function(b) b.rowBoat.SailText = "1002")
        Dim mail = topsy.GetResultEmailMessage("Riverside SC", 7, "results@example.org")

        Assert.Equal("topsy@example.org", mail.To(0).Address)
        Assert.True(mail.IsBodyHtml)
        Assert.Contains("1002, Topsy", mail.Body)
        Assert.Contains("Riverside SC", mail.Body)
        Assert.Contains("DSKey=7&SeriesKey=" & series.SeriesKey, mail.Body)
        Assert.DoesNotContain("[", mail.Body)
    End Sub

End Class
