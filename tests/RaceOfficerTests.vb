Imports System.Reflection
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.UI

''' <summary>
''' The race officer's results entry. The race officer has chosen the Handicap class's race
''' of the day (as the choose-races screen leaves it: the ChooseRaces row ticked, the race in the
''' state's selection); the tests then drive the results dialogue and the add-boat dialogue through
''' their own handlers, as a click or a keystroke would.
''' </summary>
Public Class RaceOfficerTests

    ''' <summary>
    ''' The race officer's login: a minimum and a maximum wind speed typed into their boxes (one
    ''' digit each) and confirmed with OK are the wind taken, both of them.
    ''' </summary>
    <Fact>
    Public Sub Login_TypedWindSpeed_IsTaken()
        UseClub(New TestClub())
        Using dlg As New LoginRODialogue(), typing As New Timer With {.Interval = 50}
            dlg.Wind = "0/0/45"
            AddHandler typing.Tick, Sub()
                                        typing.Stop()
                                        Ctl(Of NumericUpDown)(dlg.WindControl1, "nudMin").Text = "5"
                                        Ctl(Of NumericUpDown)(dlg.WindControl1, "nudMax").Text = "9"
                                        dlg.btnOK.PerformClick()
                                    End Sub
            typing.Start()
            Assert.Equal(DialogResult.OK, dlg.ShowDialog())
            Assert.Equal("5/9/45", dlg.Wind)
        End Using
    End Sub

    <Fact>
    Public Sub FinishEntered_BecomesTheBoatsResult_WithItsElapsedTime_AndIsScored()
        Dim club As New TestClub()
        Dim race = ChooseRaceOfTheDay(club)

        Using dlg = OpenResultsDialogue()
            EnterResult(dlg, "1001", Sub(rc) rc.FinishTime = TestClub.RaceDay.Add(New TimeSpan(0, 50, 30)))
            EnterResult(dlg, "1002", Sub(rc) rc.FinishTime = TestClub.RaceDay.Add(New TimeSpan(0, 55, 10)))
        End Using

        Dim laser = ResultOfBoat(race, "1001")
        Assert.Equal(TestClub.RaceDay.Add(New TimeSpan(0, 50, 30)), laser.FinishTime)
        Assert.Equal(3030, laser.ElapsedSeconds)
        Assert.Equal(ResultStatus.OK, laser.Status_Typed)
        ' Each boat's result is committed when the officer moves on to the next boat.
        Assert.Equal(DataRowState.Unchanged, laser.RowState)
        ' PY 1100: 3030 * 1000 / 1100 = 2755; PY 1365: 3310 * 1000 / 1365 = 2425, so the Topper wins.
        Dim scored = race.tblSeriesRow.GetSeriesResults(Date.MaxValue, False, False).ResultsOfARace(race)
        Assert.Equal({1, 2}, {TestClub.ResultOf(scored, "1002").Place, TestClub.ResultOf(scored, "1001").Place})
    End Sub

    ''' <summary>
    ''' A status is kept with the other values the control writes back: a DNF keeps its status and
    ''' the start as its finish; a boat marked as not having sailed (DNC) is left without a result.
    ''' </summary>
    <Fact>
    Public Sub NonFinisherStatusIsKept_AndDidNotSailLeavesNoResult()
        Dim club As New TestClub()
        Dim race = ChooseRaceOfTheDay(club)

        Using dlg = OpenResultsDialogue()
            EnterResult(dlg, "1004", Sub(rc) rc.Status64 = MakeStatus64(ResultStatus.DNF, 0))
            EnterResult(dlg, "1003", Sub(rc) rc.Status64 = MakeStatus64(ResultStatus.DNC, 0))

            Dim choices = CurrentState().MyTempTables.ChooseBoats
            Assert.False(choices.Single(Function(b) b.SailText = "1003").HasResult)
            Assert.True(choices.Single(Function(b) b.SailText = "1004").HasResult)
        End Using

        Dim solo = ResultOfBoat(race, "1004")
        Assert.Equal(ResultStatus.DNF, solo.Status_Typed)
        Assert.Equal(race.StartTimeDate, solo.FinishTime)
        Assert.Null(ResultOfBoat(race, "1003"))
    End Sub

    <Fact>
    Public Sub BoatAddedByRaceOfficer_HasAProvisionalHandicap_TheAdministratorFindsLater()
        Dim club As New TestClub()
        ChooseRaceOfTheDay(club)

        Dim added As tblHcapsRow
        Using dlg As New ROAddBoatDialogue(club.Handicap)
            dlg.Show()
            dlg.txtSailText.Text = "1005"
            dlg.txtBoatName.Text = "Newbie"
            dlg.txtHelm.Text = "Sam Sailor"
            dlg.txtHandicap.Text = "1390"
            dlg.btnOK.PerformClick()
            Assert.True(dlg.BoatWasAdded)
            added = dlg.rowHcap
        End Using

        Assert.True(added.IsProvisional)
        Assert.Equal(TestClub.PY(1390), added.Handicap, 6)
        Assert.True(club.Handicap.IsBoatInClass(added.tblBoatsRow))

        ' Saved with the club's file and opened again: the administrator's boat register finds
        ' the boat among those with provisional handicaps.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "RaceOfficerTests_" & Guid.NewGuid().ToString("N") & ".hrrx")
        Try
            club.Data.AcceptChanges()
            Dim err = New RENDALOR.TALTETO.FileInOut.FENNEZOMk2XMLFile(club.Data).SaveAs(New IO.FileStream(path, IO.FileMode.CreateNew), "7.12", "Test club")
            Assert.Equal(String.Empty, err)
            Dim later As New HRRDB()
            Assert.NotNull(RENDALOR.TALTETO.FileInOut.SharedFileOps.OpenFile(path, later))
            Assert.True(later.tblHcaps.ContainsProvisionals)
            later.tblBoats.SelectBoatsWithProvisionalHandicaps()
            Assert.Equal({"1005"}, later.tblBoats.Where(Function(b) b.Selected).Select(Function(b) b.SailText).ToArray())
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    ' ------------------------------------------------------------------ helpers

    ''' <summary>
    ''' The club's state in the main window, with the Handicap race of the day chosen as the
    ''' choose-races screen leaves it.
    ''' </summary>
    Private Shared Function ChooseRaceOfTheDay(ByVal club As TestClub) As tblRacesRow
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim race = TestClub.Races(series)(0)
        club.Data.AcceptChanges()

        Dim forms As Object = GetType(MDIform).Assembly.GetType("RENDALOR.TALTETO.UI.My.MyProject").GetProperty("Forms", Any).GetValue(Nothing)
        Dim mdi = DirectCast(forms.GetType().GetProperty("MDIform", Any).GetValue(forms), MDIform)
        Dim st As New State(mdi)
        st.MyHRRDB = club.Data
        st.MyTempTables.thisHRRDB = club.Data
        mdi.MyState = st

        st.MyTempTables.ChooseRaces.ChooseRacesBetween(TestClub.RaceDay.Date, TestClub.RaceDay.Date.AddDays(1).AddSeconds(-1))
        st.MyTempTables.ChooseRaces.FindByRaceKey(race.RaceKey).Selected = True
        st.ClearRacesSelected()
        st.AddToRacesSelected(New List(Of tblRacesRow) From {race})
        Return race
    End Function

    Private Shared Function CurrentState() As State
        Dim forms As Object = GetType(MDIform).Assembly.GetType("RENDALOR.TALTETO.UI.My.MyProject").GetProperty("Forms", Any).GetValue(Nothing)
        Return DirectCast(forms.GetType().GetProperty("MDIform", Any).GetValue(forms), MDIform).MyState
    End Function

    ''' <summary>Input Results: the dialogue is opened and loaded (the boats of the chosen race listed).</summary>
    Private Shared Function OpenResultsDialogue() As ROEnterResultsDialogue
        Dim dlg As New ROEnterResultsDialogue()
        dlg.Show()
        Return dlg
    End Function

    ''' <summary>
    ''' The officer picks the boat from the list, confirms it in the "Boat found" box, sets the
    ''' result control and clicks "OK - Input next boat".
    ''' </summary>
    Private Shared Sub EnterResult(ByVal dlg As ROEnterResultsDialogue, ByVal sail As String, ByVal setResult As Action(Of RENDALOR.UserControls.ResultControl))
        Dim choice = CurrentState().MyTempTables.ChooseBoats.Single(Function(b) b.SailText = sail)
        SetMember(dlg, "BoatChosen", choice)
        ' The "Boat found" box is modal; it is answered OK as soon as it shows.
        Using answer As New Timer With {.Interval = 50}
            AddHandler answer.Tick, Sub()
                                        For Each found In Application.OpenForms.OfType(Of ROChosenBoatDialogue)().ToList()
                                            found.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            answer.Start()
            Call0(dlg, "ConfirmChoice")
        End Using
        setResult(dlg.ResultControl1)
        ' Leaving the result control writes its values back to the result row.
        dlg.ValidateChildren()
        dlg.btnOK.PerformClick()
    End Sub

    Private Shared Function ResultOfBoat(ByVal race As tblRacesRow, ByVal sail As String) As tblResultsRow
        Return race.GettblResultsRows().SingleOrDefault(Function(r) r.tblHcapsRow.tblBoatsRow.SailText = sail)
    End Function

    Private Shared Sub Call0(ByVal obj As Object, ByVal name As String)
        Try
            obj.GetType().GetMethod(name, Any).Invoke(obj, Nothing)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

End Class
