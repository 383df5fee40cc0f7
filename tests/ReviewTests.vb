Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Xsl
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.UI

''' <summary>The review screens share the main window and run alone (WinForms and GDI+ are not used from two test threads at once).</summary>
<CollectionDefinition("Review UI", DisableParallelization:=True)>
Public Class ReviewUICollection
End Class

''' <summary>
''' Review by series and Review by date through the screens' own code: the series
''' list opens a series' results table, its Review button opens the race's results, whose Edit
''' button opens the result editor; the date list opens the day's races. The club is TestClub. The
''' screens' handlers are Private, so they are called by reflection, with the grid cell clicked.
''' </summary>
<Collection("Review UI")>
Public Class ReviewTests
    Inherits TempFolderTest

    Public Sub New()
        MyBase.New("review_")
    End Sub

    ''' <summary>
    ''' Review by series: the series' table agrees with each race's results, and a finish time
    ''' changed in the result editor re-scores the race and then the series. Three races, two
    ''' count: 1001 wins every race until its first finish is made the slowest.
    ''' </summary>
    <Fact>
    Public Sub ReviewBySeries_ChangedFinishRescoresRaceAndSeries()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7), TestClub.RaceDay.AddDays(14))
        For Each r In TestClub.Races(series)
            club.Finish(r, "1001", TimeSpan.FromSeconds(3600))
            club.Finish(r, "1002", TimeSpan.FromSeconds(4500))
            club.Finish(r, "1003", TimeSpan.FromSeconds(3800))
        Next
        Dim race1 = TestClub.Races(series)(0)
        Sailed(TestClub.Races(series).ToArray())
        UseClub(club)

        Using review As New AdminReviewBySeriesForm()
            review.Show()
            Dim seriesGrid = review.dgvSeries
            Assert.Equal(series.NameAndTandemStatus, seriesGrid.Rows(0).Cells("colSeries").Value)
            Assert.Equal("3", seriesGrid.Rows(0).Cells("colRacesSailed").Value)
            Click(review, "dgvSeries_CellClick", seriesGrid, "colReview", 0)

            Dim seriesForm = DirectCast(Member(review, "frmSeriesResults"), ResultsofSeriesForm)
            Dim table = seriesForm.dgvResults
            Assert.Equal({"1001", "1002", "1003"}, Column(table, "Sail No"))
            Assert.Equal({"2", "4", "6"}, Column(table, "Nt Pts"))

            Click(seriesForm, "dgvResults_CellClick", table, race1.Name, 0)
            Dim raceForm = DirectCast(Member(seriesForm, "frmRaceResults"), ResultsofRaceForm)
            Dim raceGrid = raceForm.dgvResults
            AssertSeriesColumnAgreesWithRace(table, race1.Name, raceGrid)

            ' Edit 1001's result: it finishes last (elapsed 80 minutes).
            Dim row1001 = Array.IndexOf(Column(raceGrid, "colSailNo", 0), "1001")
            Click(raceForm, "dgvResults_CellClick", raceGrid, "colEdit", row1001)
            Dim editor = DirectCast(Member(raceForm, "frmEditResult"), EditResultForm)
            editor.ResultControl1.FinishTime = race1.StartTimeDate.AddMinutes(80)
            Invoke(editor, "btnBaselineRight_Click", editor.btnBaselineRight, EventArgs.Empty)

            Assert.Equal({"1002", "1003", "1001"}, Column(raceGrid, "colSailNo", 0))
            Assert.Equal({"1", "2", "3"}, Column(raceGrid, "colPlace", 0))

            ' Closing the race's results re-scores the series.
            Invoke(raceForm, "btnBaselineRight_Click", raceForm.btnBaselineRight, EventArgs.Empty)
            Assert.Equal({"1001", "1002", "1003"}, Column(table, "Sail No"))
            Assert.Equal({"2", "3", "5"}, Column(table, "Nt Pts"))
            Assert.Equal("(3)", table.Rows(1).Cells(race1.Name).Value)
            Invoke(seriesForm, "btnBaselineRight_Click", seriesForm.btnBaselineRight, EventArgs.Empty)
        End Using
    End Sub

    ''' <summary>
    ''' Review by series, Setup series: a race added in the race schedule one day after the first
    ''' race renumbers the second (Race_2 becomes Race_3); when the schedule closes, the series'
    ''' table has its column under the new name, and the wait cursor is gone.
    ''' </summary>
    <Fact>
    Public Sub ReviewBySeries_RaceAddedInScheduleShowsWhenItCloses()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, Day3)
        For Each r In TestClub.Races(series)
            club.Finish(r, "1001", TimeSpan.FromSeconds(3600))
            club.Finish(r, "1002", TimeSpan.FromSeconds(4500))
        Next
        Dim race2 = TestClub.Races(series)(1)
        Sailed(TestClub.Races(series).ToArray())
        UseClub(club)

        Using review As New AdminReviewBySeriesForm()
            review.Show()
            Click(review, "dgvSeries_CellClick", review.dgvSeries, "colReview", 0)
            Dim seriesForm = DirectCast(Member(review, "frmSeriesResults"), ResultsofSeriesForm)
            Invoke(seriesForm, "btnBaselineMiddle_Click", seriesForm.btnBaselineMiddle, EventArgs.Empty)
            Dim schedule = DirectCast(Member(seriesForm, "frmAdminSchedule"), AdminScheduleForm)
            ' Load collapses the tree, which leaves the class node selected; the series is selected
            ' again as a click on its node selects it.
            SetMember(schedule, "rowSeries", series)
            Dim grid = DirectCast(Member(schedule, "dgvRaces"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("colStartTimeDate")
            Handler(schedule, "NewRace", Member(schedule, "cmsiRace_NewRace1Day"), EventArgs.Empty)
            Assert.Equal("Race_3", race2.Name)

            AnsweringDialogues(Nothing, Nothing, Sub() Invoke(schedule, "btnBaselineRight_Click", schedule.btnBaselineRight, EventArgs.Empty))

            Dim table = seriesForm.dgvResults
            Assert.Equal({"Race_1", "Race_3"}, table.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Name Like "Race*").Select(Function(c) c.Name).ToArray())
            Assert.Same(race2, table.Rows(0).Cells("Race_3").Tag)
            Assert.Equal(Cursors.Default, seriesForm.Cursor)
            Invoke(seriesForm, "btnBaselineRight_Click", seriesForm.btnBaselineRight, EventArgs.Empty)
        End Using
    End Sub

    ''' <summary>
    ''' The ISAF XRR export of a series, written as the series results screen writes it (with the
    ''' embedded ShowISAFResults.xslt beside it, the paths joined with "\"): the file validates
    ''' against BL's ISAFSchema.xsd, loads back through the ISAF import with the same places, and
    ''' the stylesheet shows it as a table, one row per boat in series order.
    ''' </summary>
    <Fact>
    Public Sub IsafXrrExport_ValidatesLoadsBackAndShowsAsTable()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7))
        club.Boats("1001").Helm = "Ann Archer"
        For Each r In TestClub.Races(series)
            club.Finish(r, "1001", TimeSpan.FromSeconds(3600))
            club.Finish(r, "1002", TimeSpan.FromSeconds(4500))
            club.NotFinished(r, "1003", ResultStatus.DNF)
        Next
        UseClub(club)

        Dim xmlFile As String = Path.Combine(m_Folder, "ISAFXML_Handicap_Summer.xml")
        Using results As ResultsOfSeries = series.GetSeriesResults(Date.MaxValue, False, False)
            Using xr As New XmlTextWriter(xmlFile, System.Text.Encoding.UTF8)
                xr.WriteStartDocument()
                results.Results_ISAF_XRR(State.IsDebug, "ShowISAFResults.xslt").WriteTo(xr)
            End Using
        End Using
        Using sr As New StreamReader(Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.ShowISAFResults.xslt"))
            File.WriteAllText(String.Format("{0}\ShowISAFResults.xslt", xmlFile.Substring(0, xmlFile.LastIndexOfAny({"\"c, "/"c}))), sr.ReadToEnd())
        End Using
        Dim stylesheet As String = Path.Combine(m_Folder, "ShowISAFResults.xslt")
        Assert.True(File.Exists(stylesheet))

        ' Schema
        Dim errors As New List(Of String)
        Dim settings As New XmlReaderSettings With {.ValidationType = ValidationType.Schema}
        Using xsd As Stream = GetType(ResultsOfSeries).Assembly.GetManifestResourceStream("RENDALOR.TALTETO.BL.ISAFSchema.xsd")
            settings.Schemas.Add(Nothing, XmlReader.Create(xsd))
        End Using
        AddHandler settings.ValidationEventHandler, Sub(s, e) errors.Add(e.Message)
        Using reader As XmlReader = XmlReader.Create(xmlFile, settings)
            While reader.Read()
            End While
        End Using
        Assert.Empty(errors)

        ' Back through the ISAF import
        Dim data As New HRRDB()
        data.Clear()
        data.tblDefaultDiscards.FillDefault()
        data.tblSelections.FillDefault()
        data.tblDefaultScoreBase.FillToRRSDefault()
        data.AllowEventsToBeRaised = True
        Using isaf As New ImportData.ISAF(data)
            isaf.Load_ISAFxml(File.ReadAllText(xmlFile))
        End Using
        Dim imported As tblSeriesRow = data.tblSeries.Single()
        Assert.Equal(2, imported.GettblRacesRows().Length)
        Assert.Equal("Ann Archer", data.tblBoats.Single(Function(b) b.SailText = "1001").Helm)
        Using scored As ResultsOfSeries = imported.GetSeriesResults(Date.MaxValue, False, False)
            For Each r In imported.GettblRacesRows()
                Dim race As ResultsOfRace = scored.ResultsOfARace(r)
                Assert.Equal(1, TestClub.ResultOf(race, "1001").Place)
                Assert.Equal(2, TestClub.ResultOf(race, "1002").Place)
                Assert.Equal(ResultStatus.DNF, TestClub.ResultOf(race, "1003").Status_Typed)
            Next
        End Using

        ' The stylesheet beside it
        Dim xslt As New XslCompiledTransform()
        xslt.Load(stylesheet)
        Dim html As New StringWriter()
        xslt.Transform(XmlReader.Create(xmlFile), Nothing, html)
        Dim rows = Regex.Matches(html.ToString(), "<tr>(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToList()
        Assert.Equal(4, rows.Count)
        Assert.Contains("1001", rows(1))
        Assert.Contains("Ann Archer", rows(1))
        Assert.Contains("1002", rows(2))
        Assert.Contains("DNF", rows(3))
    End Sub

    ''' <summary>
    ''' Review by date: the day's row counts both classes' races, Review shows them one at a
    ''' time, a status changed in the result editor (DNF) re-places the race, and the race status
    ''' control validates the race, after which its results can no longer be edited.
    ''' </summary>
    <Fact>
    Public Sub ReviewByDate_EditStatusThenValidateRace()
        Dim club As New TestClub()
        Dim handicapRace = TestClub.Races(club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay))(0)
        Dim laserRace = TestClub.Races(club.AddSeries(club.Lasers, "Laser summer", TestClub.RaceDay.AddMinutes(5)))(0)
        club.Finish(handicapRace, "1001", TimeSpan.FromSeconds(3600))
        club.Finish(handicapRace, "1002", TimeSpan.FromSeconds(4500))
        club.Finish(laserRace, "201", TimeSpan.FromSeconds(3000))
        Sailed(handicapRace, laserRace)
        UseClub(club)

        Using review As New AdminReviewByDateForm()
            review.Show()
            Dim days = review.dgvReviewBydate
            Assert.Equal(1, days.Rows.Count)
            Assert.Equal(2, CInt(days.Rows(0).Cells("colSailed").Value))
            Click(review, "dgvReviewBydate_CellClick", days, "colReview", 0)

            Dim raceForm = DirectCast(Member(review, "frmRaceResults"), ResultsofRaceForm)
            Assert.Equal(2, raceForm.bsRaces.Count)
            Assert.Same(handicapRace, raceForm.CurrentRace)
            Dim raceGrid = raceForm.dgvResults
            Assert.Equal({"1001", "1002"}, Column(raceGrid, "colSailNo", 0))
            Assert.True(raceGrid.Columns("colEdit").Visible)

            Click(raceForm, "dgvResults_CellClick", raceGrid, "colEdit", 0)
            Dim editor = DirectCast(Member(raceForm, "frmEditResult"), EditResultForm)
            editor.ResultControl1.Status64 = MakeStatus64(ResultStatus.DNF, 0)
            Invoke(editor, "btnBaselineRight_Click", editor.btnBaselineRight, EventArgs.Empty)
            Assert.Equal({"1002", "1001"}, Column(raceGrid, "colSailNo", 0))
            Assert.Equal("1", raceGrid.Rows(0).Cells("colPlace").Value)
            Assert.Contains("DNF", CStr(raceGrid.Rows(1).Cells("colPlace").Value))

            ' Validate with the race status control (an administrator is logged in).
            raceForm.RaceStatusControl1.Status = RaceStatus.Validated
            raceForm.RaceStatusControl1.DataBindings("Status").WriteValue()
            Assert.Equal(RaceStatus.Validated, handicapRace.Status_Typed)
            Assert.False(raceGrid.Columns("colEdit").Visible)

            ' The next race of the day.
            raceForm.bsRaces.MoveNext()
            Assert.Same(laserRace, raceForm.CurrentRace)
            Assert.Equal({"201"}, Column(raceGrid, "colSailNo", 0))
            Invoke(raceForm, "btnBaselineRight_Click", raceForm.btnBaselineRight, EventArgs.Empty)
        End Using
    End Sub
    ''' <summary>
    ''' Review by date with the days sorted newest first: Review on the top row shows that day's
    ''' race.
    ''' </summary>
    <Fact>
    Public Sub ReviewByDate_SortedGridReviewsTheClickedDay()
        Dim club As New TestClub()
        Dim races = TestClub.Races(club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, Day2))
        UseClub(club)

        Using review As New AdminReviewByDateForm()
            review.Show()
            Dim days = review.dgvReviewBydate
            days.Sort(days.Columns("colDate"), System.ComponentModel.ListSortDirection.Descending)
            Click(review, "dgvReviewBydate_CellClick", days, "colReview", 0)

            Dim raceForm = DirectCast(Member(review, "frmRaceResults"), ResultsofRaceForm)
            Assert.Same(races(1), raceForm.CurrentRace)
            Invoke(raceForm, "btnBaselineRight_Click", raceForm.btnBaselineRight, EventArgs.Empty)
        End Using
    End Sub

    ''' <summary>
    ''' A race with results is Provisional (the data set marks it so when a result of an
    ''' accepted race changes; TestClub's results are entered before any accept).
    ''' </summary>
    Private Shared Sub Sailed(ByVal ParamArray races() As tblRacesRow)
        For Each r In races
            r.Status_Typed = RaceStatus.Provisional
        Next
    End Sub

    ''' <summary>Each race's points in the series table are the points in the race's results.</summary>
    Private Shared Sub AssertSeriesColumnAgreesWithRace(ByVal table As DataGridView, ByVal raceColumn As String, ByVal raceGrid As DataGridView)
        Dim sails = Column(table, "Sail No")
        For Each row As DataGridViewRow In raceGrid.Rows
            Dim i = Array.IndexOf(sails, CStr(row.Cells("colSailNo").Value))
            Assert.Equal(row.Cells("colPoints").Value, table.Rows(i + 1).Cells(raceColumn).Value)
        Next
    End Sub

    ''' <summary>The values of a grid column, from the given first row (the series table's row 0 holds the Review buttons).</summary>
    Private Shared Function Column(ByVal grid As DataGridView, ByVal name As String, Optional ByVal firstRow As Integer = 1) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Skip(firstRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
    End Function

    ''' <summary>The main window's state holds the club, with an administrator logged in.</summary>
    Private Shared Sub UseClub(ByVal club As TestClub)
        Dim forms As Object = GetType(MDIform).Assembly.GetType("RENDALOR.TALTETO.UI.My.MyProject").GetProperty("Forms", Any).GetValue(Nothing)
        Dim mdi = DirectCast(forms.GetType().GetProperty("MDIform", Any).GetValue(forms), MDIform)
        Dim st As New State(mdi)
        st.MyHRRDB = club.Data
        st.MyTempTables.thisHRRDB = club.Data
        st.AdminLoggedIn = True
        mdi.MyState = st
        club.Data.AcceptChanges()
        ' The screens open their results as children of the main window, so it is shown, without
        ' its start-up (Load opens the last file, Shown asks for the club name on first use).
        If Not mdi.Visible Then
            Dim events = DirectCast(GetType(System.ComponentModel.Component).GetProperty("Events", Any).GetValue(mdi), System.ComponentModel.EventHandlerList)
            For Each key In GetType(Form).GetFields(Any).Where(Function(f) f.IsStatic AndAlso f.FieldType Is GetType(Object) AndAlso (f.Name.Contains("Load") OrElse f.Name.Contains("Shown") OrElse f.Name.Contains("LOAD") OrElse f.Name.Contains("SHOWN")))
                Dim k As Object = key.GetValue(Nothing)
                events.RemoveHandler(k, events(k))
            Next
            mdi.Show()
        End If
    End Sub

    Private Shared Sub Click(ByVal form As Object, ByVal handlerName As String, ByVal grid As DataGridView, ByVal columnName As String, ByVal rowIndex As Integer)
        Invoke(form, handlerName, grid, New DataGridViewCellEventArgs(grid.Columns(columnName).Index, rowIndex))
    End Sub

End Class
