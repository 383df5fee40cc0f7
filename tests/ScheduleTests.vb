Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.Outputs
Imports System.Reflection
Imports RENDALOR.TALTETO.UI

''' <summary>
''' The Race schedule and Tandem series screens, through the code they call as
''' they call it: AdminScheduleForm (new series, new races, start sequence, pursuit start times,
''' copy to another class, spring clean, race list) and AdminTandemForm (tandem series made by
''' dragging series and races of other classes). The club is TestClub. The UI's dialogues and
''' members are Friend, so they are reached by reflection.
''' </summary>
Public Class ScheduleTests


    ''' <summary>
    ''' Races > "New race 1 day after this one" on the first race, then "New race one week after
    ''' last one", on the schedule screen: each new race takes its place in the numbering by date.
    ''' </summary>
    <Fact>
    Public Sub ScheduleScreen_NewRacesAreNumberedInDateOrder()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(14))
        ' A new series has a scoring row for every result status (the score basis grid).
        Assert.Equal([Enum].GetValues(GetType(ResultStatus)).Length, series.GettblScoreBasisRows().Length)
        UseClub(club)

        Using form As New AdminScheduleForm()
            form.Show()
            SetMember(form, "rowSeries", series)
            Dim grid = DirectCast(Member(form, "dgvRaces"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("colStartTimeDate")
            Handler(form, "NewRace", Member(form, "cmsiRace_NewRace1Day"), EventArgs.Empty)
            Handler(form, "NewRace", Member(form, "msiNewRaceOneWeek"), EventArgs.Empty)
            Assert.Equal(4, grid.Rows.Count)
        End Using

        Dim races = TestClub.Races(series)
        Assert.Equal({TestClub.RaceDay, TestClub.RaceDay.AddDays(1), TestClub.RaceDay.AddDays(14), TestClub.RaceDay.AddDays(21)}, races.Select(Function(r) r.StartTimeDate).ToArray())
        Assert.Equal({"Race_1", "Race_2", "Race_3", "Race_4"}, races.Select(Function(r) r.Name).ToArray())
        ' New races take the default start sequence.
        Assert.Equal("5/4/1", races(1).StartSequence)
    End Sub

    ''' <summary>
    ''' Race schedule on a file whose series scores BP: the scoring box shows BP, and leaving the
    ''' box untouched keeps it.
    ''' </summary>
    <Fact>
    Public Sub ScheduleScreen_ScoringBoxShowsAndKeepsTheSeriesScoring()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        series.ScoringSystem_Typed = ScoringSystem.BP
        UseClub(club)

        Using form As New AdminScheduleForm()
            form.Show()
            SetMember(form, "rowSeries", series)
            Dim box = Ctl(Of ComboBox)(form, "cmbScoring")
            Assert.Equal("BP", box.Text)
            box.Focus()
            Ctl(Of Control)(form, "dgvRaces").Focus()
        End Using
        Assert.Equal(ScoringSystem.BP, series.ScoringSystem_Typed)
    End Sub

    ''' <summary>
    ''' The start sequence dialogue keeps warning &gt;= raise &gt;= lower: "2/4/1" is put in order as
    ''' 4/4/1, and hiding "apply to all races" also unticks it.
    ''' </summary>
    <Fact>
    Public Sub StartSequenceDialogue_PutsTheSignalsInOrder()
        Dim t As Type = UIAssembly.GetType("RENDALOR.TALTETO.UI.EditStartSequenceDialogue")
        Using dia As Form = DirectCast(Activator.CreateInstance(t, Any, Nothing, {"Start sequence", "2/4/1"}, Nothing), Form)
            Assert.Equal("4/4/1", Member(dia, "Value"))
            SetMember(dia, "ApplyToAllRacesInSeries", True)
            SetMember(dia, "ShowApplyToAllRacesInSeries", False)
            Assert.False(CBool(Member(dia, "ApplyToAllRacesInSeries")))
        End Using
    End Sub

    ''' <summary>
    ''' The start sequence dialogue: 12 typed as the warning and committed (as Tab does), then
    ''' corrected to 9 by one keystroke: the 9 the box shows is returned, though Mono's spinner keeps
    ''' 12 as its Value.
    ''' </summary>
    <Fact>
    Public Sub StartSequenceDialogue_TakesATypedCorrection()
        Using dia As New EditStartSequenceDialogue("Start sequence", "5/4/1")
            Ctl(Of NumericUpDown)(dia, "nudWarning").Text = "12"
            Ctl(Of NumericUpDown)(dia, "nudWarning").Text = "9"
            Assert.Equal("9/4/1", Member(dia, "Value"))
        End Using
    End Sub

    ''' <summary>
    ''' The pursuit start times dialogue for a 100 minute race, a start every minute: the slowest
    ''' boat (Topper, PY 1365) starts first, 136 minutes before the finish at 15:40, and the
    ''' fastest (Laser, PY 1100) last, 110 minutes before it.
    ''' </summary>
    <Fact>
    Public Sub PursuitDialogue_SlowestBoatStartsFirstFastestLast()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Pursuit", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        race.IsPursuit = True
        race.PursuitDetails = "100/60"

        Using dia As New PursuitStartTimesDialogue(race)
            dia.Show()
            Assert.Equal("15:40", DirectCast(Member(dia, "txtFinish"), TextBox).Text)
            Assert.Equal("13:24", DirectCast(Member(dia, "txtFirst"), TextBox).Text)
            Assert.Equal("13:50", DirectCast(Member(dia, "txtLast"), TextBox).Text)
            Assert.Equal("100/60", Member(dia, "PursuitDetails"))
            Assert.Equal(TestClub.RaceDay, CDate(Member(dia, "ScratchStartTime")))
        End Using
    End Sub

    ''' <summary>
    ''' The pursuit start times dialogue for a race in a class with no boats yet still opens on the
    ''' race's start, length and start interval, with no handicaps to show.
    ''' </summary>
    <Fact>
    Public Sub PursuitDialogue_ClassWithNoBoats_OpensOnTheRace()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.AddClass("Pursuit fleet", HcapTypes.RYA_PY), "Pursuit", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        race.IsPursuit = True
        race.PursuitDetails = "90/30"

        Using dia As New PursuitStartTimesDialogue(race), closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList().ForEach(Sub(f) f.Close())
            closer.Start()
            dia.Show()
            Assert.Equal("90/30", Member(dia, "PursuitDetails"))
            Assert.Equal(TestClub.RaceDay, CDate(Member(dia, "ScratchStartTime")))
            Assert.Equal(String.Empty, DirectCast(Member(dia, "txtSlowestHcap"), TextBox).Text)
        End Using
    End Sub

    ''' <summary>
    ''' Print pursuit start times (handicap ranges) for a race in a class with no boats yet: the
    ''' sheet is made, with no starts on it.
    ''' </summary>
    <Fact>
    Public Sub PursuitStartTimes_ClassWithNoBoats_PrintsNoStarts()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.AddClass("Pursuit fleet", HcapTypes.RYA_PY), "Pursuit", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        race.IsPursuit = True
        race.PursuitDetails = "90/30"

        Dim doc = Documents.GetPursuitStartTimesDoc(race, Enum_PursuitStartTimeOutputType.BoatsInEachHandicapRange, "Club", Nothing, Nothing)
        Assert.Empty(doc.DataGroups)
    End Sub

    ''' <summary>
    ''' Series > Scoring defaults: RRS long series (appendix A9) scores a boat that did not finish
    ''' on the boats that came to the start, where RRS scores it on the boats in the class.
    ''' </summary>
    <Fact>
    Public Sub ScoringDefaults_RRSLongSeriesScoresDNFOnCompetitors()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim dnf = club.Data.tblScoreBasis.FindByStatusKeySeriesKey(ResultStatus.DNF, series.SeriesKey)

        club.Data.tblScoreBasis.ResetScoreBasis(series, tblScoreBasisDataTable.StandardScoreBases.RRS)
        Dim rrs = CType(dnf.ScoreBase, ScoreBase)
        club.Data.tblScoreBasis.ResetScoreBasis(series, tblScoreBasisDataTable.StandardScoreBases.RRSA9)

        Assert.Equal(ScoreBase.InClass, rrs)
        Assert.Equal(ScoreBase.Competitors, CType(dnf.ScoreBase, ScoreBase))
    End Sub

    ''' <summary>
    ''' Start sequence and time limit, applied to all races of the series ("10/5/1" minutes,
    ''' "90/20" minutes): the printed start sequence gives the signals at those times, and the
    ''' race closes 90 minutes after the start or 20 minutes after the first finisher.
    ''' </summary>
    <Fact>
    Public Sub StartSequenceAndTimeLimit_SetTheSignalsAndTheClose()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7))
        For Each r In series.GettblRacesRows()
            r.StartSequence = "10/5/1"
            r.TimeLimit = "90/20"
        Next
        Dim race = TestClub.Races(series)(0)

        Dim signals = race.GetStartSequence().Select(Function(ev) ev.EventTime).ToArray()
        Assert.Equal({TestClub.RaceDay.AddMinutes(-10), TestClub.RaceDay.AddMinutes(-5), TestClub.RaceDay.AddMinutes(-1), TestClub.RaceDay}, signals)
        Dim doc = Documents.GetStartSequenceDoc("Club", New List(Of tblRacesRow) From {race}, Nothing, Nothing)
        Assert.Equal(4, doc.DataGroups.Count)

        Assert.Equal(TestClub.RaceDay.AddMinutes(90), race.TimeLimitCombined)
        club.Finish(race, "1001", New TimeSpan(1, 20, 0))
        Assert.Equal(TestClub.RaceDay.AddMinutes(100), race.TimeLimitCombined)
    End Sub

    ''' <summary>
    ''' Print pursuit start times: the slowest boat starts first, the fastest last, and every boat
    ''' starts at the minute nearest its exact start for finishing at the end of the planned race,
    ''' as the dialogue rounds (Topper's is 13:26:25, Laser's 13:50:48).
    ''' </summary>
    <Fact>
    Public Sub PursuitStartTimes_SlowBoatsStartFirstAndAllFinishTogether()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Pursuit", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        race.IsPursuit = True
        ' What the pursuit start times dialogue writes back: 92 minute race, a start every minute.
        race.PursuitDetails = "92/60"

        Dim starts = race.GetPursuitStartsByBoat()
        Dim finishDue = TestClub.RaceDay.AddMinutes(92)

        Dim bySail = starts.ToDictionary(Function(s) s.RowHcap.tblBoatsRow.SailText)
        Assert.Equal(4, bySail.Count)
        ' Topper (PY 1365) is slowest, Laser (PY 1100) fastest.
        Assert.True(bySail("1002").PursuitStartObject.StartTime < bySail("1004").PursuitStartObject.StartTime)
        Assert.True(bySail("1003").PursuitStartObject.StartTime < bySail("1001").PursuitStartObject.StartTime)
        Assert.Equal(1, bySail("1002").StartNumber)
        For Each s In starts
            Assert.Equal(finishDue.AddMinutes(-Math.Round(92 / s.RowHcap.Handicap)).ToShortTimeString, s.PursuitStartObject.StartTime.ToShortTimeString)
        Next

        ' The printed sheet (start time for each boat) lists every boat once.
        Dim doc = Documents.GetPursuitStartTimesDoc(race, Enum_PursuitStartTimeOutputType.StartTimeForEachBoat, "Club", Nothing, Nothing)
        Assert.Equal(4, doc.DataGroups.Count)
    End Sub
    ''' <summary>
    ''' Races > Print pursuit start times on the first row, after that race's start was moved past
    ''' the second's (the grid keeps its rows until it is rebuilt): the dialogue is for the race of
    ''' that row.
    ''' </summary>
    <Fact>
    Public Sub PursuitStartTimes_AreForTheRaceOfTheClickedRow()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Pursuit", TestClub.RaceDay, Day2)
        Dim first = TestClub.Races(series)(0)
        first.IsPursuit = True
        UseClub(club)

        Dim shownFor As Object = Nothing
        Using form As New AdminScheduleForm(), answer As New Timer With {.Interval = 50}
            form.Show()
            SetMember(form, "rowSeries", series)
            first.StartTimeDate = Day3
            SetMember(form, "iRace", 0)
            AddHandler answer.Tick, Sub()
                                        For Each dia In Application.OpenForms.OfType(Of PursuitStartTimesDialogue)().ToList()
                                            shownFor = Member(dia, "rowRace")
                                            dia.DialogResult = DialogResult.Cancel
                                        Next
                                    End Sub
            answer.Start()
            Handler(form, "cmsiPrintPursuitStartTimes_Click", EventArgs.Empty)
        End Using
        Assert.Same(first, shownFor)
    End Sub

    ''' <summary>
    ''' Series > Copy series to another class, with a 5 minute delay: the races start 5 minutes
    ''' later, keep their signals and start as not yet sailed.
    ''' </summary>
    <Fact>
    Public Sub CopySeriesToAnotherClass_DelaysTheStarts()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Lasers, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7))
        Dim race = TestClub.Races(series)(0)
        club.Finish(race, "201", New TimeSpan(0, 40, 0))
        race.Status_Typed = RaceStatus.Provisional

        Dim copy = series.CopyToNewClass(club.Handicap, 5)

        Assert.Same(club.Handicap, copy.tblClassesRow)
        Assert.Equal("Summer", copy.Name)
        Dim copied = TestClub.Races(copy)
        Assert.Equal({TestClub.RaceDay.AddMinutes(5), TestClub.RaceDay.AddDays(7).AddMinutes(5)}, copied.Select(Function(r) r.StartTimeDate).ToArray())
        Assert.All(copied, Sub(r) Assert.Equal("5/4/1", r.StartSequence))
        Assert.All(copied, Sub(r) Assert.Equal(RaceStatus.NoResultsYet, r.Status_Typed))
        Assert.False(copy.HasResults)
    End Sub

    ''' <summary>
    ''' Tools > Spring clean: series whose last race is before the date lose their races (or are
    ''' deleted); later series stay as they are.
    ''' </summary>
    <Fact>
    Public Sub SpringClean_RemovesOnlySeriesBeforeTheDate()
        Dim club As New TestClub()
        Dim oldSeries = club.AddSeries(club.Lasers, "Last year", TestClub.RaceDay.AddYears(-1), TestClub.RaceDay.AddYears(-1).AddDays(7))
        Dim newSeries = club.AddSeries(club.Lasers, "This year", TestClub.RaceDay)
        Dim cutOff = TestClub.RaceDay.AddMonths(-1)

        ' "Races and results, leave the series"
        club.Data.tblSeries.SpringClean(cutOff, False)
        Assert.Equal(0, oldSeries.GettblRacesRows().Length)
        Assert.Equal(1, newSeries.GettblRacesRows().Length)

        ' "Series, races and results"
        club.Data.tblSeries.SpringClean(cutOff, True)
        Assert.Equal({"This year"}, club.Lasers.GettblSeriesRows().Select(Function(s) s.Name).ToArray())
    End Sub

    ''' <summary>
    ''' Tandem series: a series dragged onto another class becomes a tandem series there, a second
    ''' class's series dropped on it adds its races; each tandem race is linked to its real race,
    ''' and deleting a tandem race removes its link.
    ''' </summary>
    <Fact>
    Public Sub TandemSeries_LinksEachTandemRaceToItsRealRace()
        Dim club As New TestClub()
        Dim combined = club.AddClass("Combined", HcapTypes.RYA_PY)
        Dim lasers = club.AddSeries(club.Lasers, "Lasers summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7))
        Dim handicap = club.AddSeries(club.Handicap, "Handicap summer", TestClub.RaceDay.AddMinutes(5))

        ' Drag the Lasers series onto the class "Combined".
        Dim tandem = lasers.MakeTandemSeriesInAnotherClass(combined)
        ' Drag the Handicap series onto the new tandem series.
        Dim added = tandem.AddSeriesToThisTandemSeries(handicap)

        Assert.True(tandem.IsTandem)
        Assert.Equal(3, tandem.GettblRacesRows().Length)
        Dim realOf As Func(Of tblRacesRow, tblRacesRow) =
            Function(t) club.Data.tblRaces.FindByRaceKey(club.Data.tblTandemRaceLinks.Cast(Of tblTandemRaceLinksRow)().Single(Function(l) l.TandemRaceKey = t.RaceKey).RealRaceKey)
        Dim tandemRaces = TestClub.Races(tandem)
        Assert.Equal({TestClub.Races(lasers)(0), TestClub.Races(handicap)(0), TestClub.Races(lasers)(1)}, tandemRaces.Select(realOf).ToArray())
        Assert.Equal(TestClub.RaceDay.AddMinutes(5), added(0).StartTimeDate)

        ' Remove a tandem race (right-click > Delete this tandem race).
        added(0).Delete()
        club.Data.AcceptChanges()
        Assert.Equal(2, club.Data.tblTandemRaceLinks.Rows.Count)
        ' A real series cannot take tandem races.
        Assert.Throws(Of RendalorException)(Function() handicap.AddSeriesToThisTandemSeries(lasers))
    End Sub

    ' ---- Helpers ---------------------------------------------------------------------------

End Class
