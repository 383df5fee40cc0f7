Imports RENDALOR.TALTETO.AnalyseHcaps
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase

''' <summary>
''' Admin > Analyse handicaps through 003's HcapAnalysis, on TestClub's series: how each boat and
''' boat type sailed against its handicap, and the summary per handicap type.
''' </summary>
Public Class AnalyseHcapsTests

    Private Shared Function NewRefTables() As RefTables
        Dim ref As New RefTables()
        ref.Populate()
        Return ref
    End Function

    ''' <summary>
    ''' A handicap series where the Laser (PY 1100) always wins by minutes, a level series and an
    ''' NHC series: the Laser shows as sailing faster than its handicap, and the summary has one
    ''' row per analysed handicap type, NHC included, none for the level class.
    ''' </summary>
    <Fact>
    Public Sub Analysis_ShowsTheAlwaysWinnerFast_AndSummarisesEachHandicapType()
        Dim club As New TestClub()

        Dim hcapSeries = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, Day2, Day3)
        For Each race In TestClub.Races(hcapSeries)
            club.Finish(race, "1001", TimeSpan.FromSeconds(2400))   ' 2400 * 1000 / 1100 = 2182 corrected
            club.Finish(race, "1002", TimeSpan.FromSeconds(4095))   ' about 3000 corrected each
            club.Finish(race, "1003", TimeSpan.FromSeconds(3390))
            club.Finish(race, "1004", TimeSpan.FromSeconds(3426))
        Next

        Dim levelSeries = club.AddSeries(club.Lasers, "Laser summer", TestClub.RaceDay)
        Dim levelRace = TestClub.Races(levelSeries)(0)
        For Each sail In {"201", "202", "203"}
            club.Finish(levelRace, sail, TimeSpan.FromSeconds(2700 + CInt(sail)))
        Next

        Dim nhc = club.AddClass("NHC fleet", HcapTypes.NHC)
        club.AddBoat("3001", "Nimble", "Sigma 33", nhc, 0.92)
        club.AddBoat("3002", "Steady", "Contessa 32", nhc, 0.88)
        club.AddBoat("3003", "Stately", "Westerly 33", nhc, 0.9)
        Dim nhcSeries = club.AddSeries(nhc, "Passage races", TestClub.RaceDay)
        Dim nhcRace = TestClub.Races(nhcSeries)(0)
        club.Finish(nhcRace, "3001", TimeSpan.FromSeconds(5000))
        club.Finish(nhcRace, "3002", TimeSpan.FromSeconds(5600))
        club.Finish(nhcRace, "3003", TimeSpan.FromSeconds(5500))

        Dim seriesList As New List(Of tblSeriesRow) From {hcapSeries, levelSeries, nhcSeries}
        Using analysis As New HcapAnalysis(club.Data, seriesList, NewRefTables(), 10, False, 1, False)
            analysis.UpdateBoatAndTypeStats()
            Dim db As HcapDB = analysis.HandicapDB

            Dim laser = club.Boats("1001")
            Dim laserRaces = db.tblraceStats.Where(Function(r) r.BoatKey = laser.BoatKey).ToList()
            Assert.Equal(3, laserRaces.Count)
            Assert.All(laserRaces, Sub(r) Assert.EndsWith("% fast", r.DeltaPercent))

            Dim laserStats = db.tblBoatStats.FindByBoatKeyHcapTypeKey(laser.BoatKey, HcapTypes.RYA_PY)
            Assert.Equal(3, laserStats.NumberGoodPerformances)
            Assert.True(laserStats.Delta > 0)
            Assert.EndsWith("% fast", laserStats.DeltaPercent)
            Assert.True(laserStats.AvTCCGoodPerformances > laserStats.MaxTCCUsed)

            ' Level classes are not analysed; both handicap types are, NHC among them.
            Dim summaryTypes = db.tblSummary.Select(Function(r) CType(r.HcapTypeKey, HcapTypes)).OrderBy(Function(t) t).ToArray()
            Assert.Equal({HcapTypes.RYA_PY, HcapTypes.NHC}, summaryTypes)
            Dim pySummary = db.tblSummary.FindByHcapTypeKey(HcapTypes.RYA_PY)
            Assert.Equal({1, 1, 3, 3}, {pySummary.Classes, pySummary.Series, pySummary.Races_Sailed, pySummary.Races_Valid})
            Assert.Equal("NHC", db.tblSummary.FindByHcapTypeKey(HcapTypes.NHC).HcapTypeName)
        End Using
    End Sub

    ''' <summary>
    ''' Two boats of one type sailing on different handicaps: the type's row spans both handicaps,
    ''' so no single delta is claimed for it.
    ''' </summary>
    <Fact>
    Public Sub TypeStats_SpanEveryHandicapTheTypeSailedOn()
        Dim club As New TestClub()
        club.AddBoat("1005", "Old Solo", "Solo", club.Handicap, TestClub.PY(1160))
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        club.Finish(race, "1001", TimeSpan.FromSeconds(3300))
        club.Finish(race, "1002", TimeSpan.FromSeconds(4100))
        club.Finish(race, "1003", TimeSpan.FromSeconds(3390))
        club.Finish(race, "1004", TimeSpan.FromSeconds(3430))
        club.Finish(race, "1005", TimeSpan.FromSeconds(3480))

        Using analysis As New HcapAnalysis(club.Data, New List(Of tblSeriesRow) From {series}, NewRefTables(), 10, False, 1, False)
            analysis.UpdateBoatAndTypeStats()

            Dim solo = analysis.HandicapDB.tblTypeStats.Single(Function(r) r.BoatType = "Solo")
            Assert.Equal(2, solo.NumberOfBoats)
            Assert.Equal(TestClub.PY(1160), solo.MinTCCUsed, 6)
            Assert.Equal(TestClub.PY(1142), solo.MaxTCCUsed, 6)
            Assert.NotEqual(solo.SlowestHcapUsed, solo.FastestHcapUsed)
            Assert.Equal("n/a", solo.DeltaPercent)
        End Using
    End Sub

    ''' <summary>
    ''' A type whose first two boats only ever sailed poorly, then a boat of the type that sailed
    ''' well: the type's good-performance average is that boat's.
    ''' </summary>
    <Fact>
    Public Sub TypeStats_GoodAverage_StartsFromTheFirstGoodPerformance()
        Dim club As New TestClub()
        club.AddBoat("1005", "Solo Two", "Solo", club.Handicap, TestClub.PY(1142))
        club.AddBoat("1006", "Solo Three", "Solo", club.Handicap, TestClub.PY(1142))
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, Day2)
        Dim races = TestClub.Races(series)
        For Each race In races
            club.Finish(race, "1001", TimeSpan.FromSeconds(3300))
            club.Finish(race, "1002", TimeSpan.FromSeconds(4095))
            club.Finish(race, "1003", TimeSpan.FromSeconds(3390))
        Next
        club.Finish(races(0), "1005", TimeSpan.FromSeconds(4500))   ' 3940 corrected: poor
        club.Finish(races(0), "1006", TimeSpan.FromSeconds(4500))
        club.Finish(races(1), "1004", TimeSpan.FromSeconds(3426))   ' 3000 corrected: good

        Using analysis As New HcapAnalysis(club.Data, New List(Of tblSeriesRow) From {series}, NewRefTables(), 10, False, 1, False)
            analysis.UpdateBoatAndTypeStats()

            Dim db As HcapDB = analysis.HandicapDB
            Dim good = db.tblBoatStats.FindByBoatKeyHcapTypeKey(club.Boats("1004").BoatKey, HcapTypes.RYA_PY)
            Dim solo = db.tblTypeStats.Single(Function(r) r.BoatType = "Solo")
            Assert.Equal({3, 1, 2}, {solo.NumberOfBoats, solo.NumberGoodPerformances, solo.NumberPoorPerformances})
            Assert.Equal(good.AvTCCGoodPerformances, solo.AvTCCGoodPerformances, 9)
            Assert.Equal(good.DeltaPercent, solo.DeltaPercent)
        End Using
    End Sub

    ''' <summary>
    ''' NHC regatta race with a DNF: the race's stats count the DNF at the finishers' median
    ''' corrected time, so the performances are not all zero.
    ''' </summary>
    <Fact>
    Public Sub RaceStats_NHCRegattaDNF_CountsAtTheMedianFinisher()
        Dim club As New TestClub()
        Dim regatta = club.AddClass("Regatta", HcapTypes.NHC_Reg)
        club.AddBoat("3001", "Nimble", "Sigma 33", regatta, 0.92)
        club.AddBoat("3002", "Steady", "Contessa 32", regatta, 0.88)
        club.AddBoat("3003", "Stately", "Westerly 33", regatta, 0.9)
        club.AddBoat("3004", "Slow", "Folkboat", regatta, 0.85)
        Dim series = club.AddSeries(regatta, "Regatta", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        club.Finish(race, "3001", TimeSpan.FromSeconds(5000))
        club.Finish(race, "3002", TimeSpan.FromSeconds(5600))
        club.Finish(race, "3003", TimeSpan.FromSeconds(5500))
        club.NotFinished(race, "3004", ResultStatus.DNF)
        Dim results = series.GetSeriesResults(Date.MaxValue, False, False).ResultsOfARace(race).ResultsList

        Using stats As New RaceStats(results, 10, False)
            Dim median = results.Where(Function(r) r.IsFinisher).Select(Function(r) r.CorrectedSeconds).OrderBy(Function(s) s).ElementAt(1)
            Assert.Equal(median, stats.CorrectedSecondsNHCRegattaDNF)
            Assert.True(stats.AvPerformance > 0)
        End Using
    End Sub
End Class
