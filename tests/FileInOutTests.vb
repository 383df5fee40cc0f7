Imports System.IO
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.FileInOut

''' <summary>
''' 002 FileInOut: a club saved and opened again, as a Mk.2 file (.hrrx) and as a Mk.1 archive
''' (.fennezo), and a damaged file opened through its reversion copy.
''' </summary>
Public Class FileInOutTests
    Inherits TempFolderTest

    ''' <summary>
    ''' The "fileio_" prefix is handed to TempFolderTest, which provides the m_Folder every test
    ''' below writes its files into.
    ''' </summary>
    Public Sub New()
        MyBase.New("fileio_")
    End Sub

    <Fact>
    Public Sub SavedHrrxOpensWithTheSameClassesBoatsHandicapsRacesAndResults()
        Dim club As HRRDB = MakeClub()
        Dim filePath As String = Path.Combine(m_Folder, "club.hrrx")
        SaveMk2(club, filePath)

        ' Opening into a fresh HRRDB means every row compared below came from the file and not
        ' from the saved club; OpenFile gives Nothing when a file cannot be opened (as the
        ' damaged-file test shows), so NotNull is the check that it opened.
        Dim opened As New HRRDB
        Assert.NotNull(SharedFileOps.OpenFile(filePath, opened))

        ' Snapshot with no column list compares every column, so any value the file drops or
        ' alters fails the test here.
        Assert.Equal(Snapshot(club.tblClasses), Snapshot(opened.tblClasses))
        Assert.Equal(Snapshot(club.tblBoats), Snapshot(opened.tblBoats))
        Assert.Equal(Snapshot(club.tblHcaps), Snapshot(opened.tblHcaps))
        ' Series are compared only on these six columns, so columns of tblSeries not listed may
        ' differ after opening without failing.
        Assert.Equal(Snapshot(club.tblSeries, "SeriesKey", "Name", "ClassKey", "ScoringSystem", "TrophyName", "SeriesSwitches"),
                     Snapshot(opened.tblSeries, "SeriesKey", "Name", "ClassKey", "ScoringSystem", "TrophyName", "SeriesSwitches"))
        Assert.Equal(Snapshot(club.tblRaces), Snapshot(opened.tblRaces))
        Assert.Equal(Snapshot(club.tblResults), Snapshot(opened.tblResults))
        ' The migration gives every series a UFD score basis.
        Assert.NotNull(opened.tblScoreBasis.FindByStatusKeySeriesKey(RENDALORBase.ResultStatus.UFD, opened.tblSeries(0).SeriesKey))
    End Sub

    <Fact>
    Public Sub Mk1ArchiveOpensWithTheSameBoatsAndResults()
        Dim club As HRRDB = MakeClub()
        Dim filePath As String = Path.Combine(m_Folder, "club.fennezo")
        ' MakeMk1Archive returns the whole archive as one string, which is written out as ASCII on
        ' the next line.
        Dim archive As String = New FENNEZOMk1Archive(club).MakeMk1Archive()
        ' Written as MDIform writes it.
        File.WriteAllText(filePath, archive, System.Text.Encoding.ASCII)
        ' The archive's first line must begin with this version header before the file is opened.
        Assert.StartsWith("RENDALOR's Race Results Version 8.11", File.ReadAllLines(filePath)(0))

        Dim opened As New HRRDB
        Assert.NotNull(SharedFileOps.OpenFile(filePath, opened))

        ' Unlike the Mk.2 test, only the listed columns are compared for the Mk.1 archive; any
        ' other column may differ after the round trip.
        Dim boatColumns() As String = {"BoatKey", "SailText", "Name", "Owner", "Helm", "Crew", "Club", "Type", "SailNumber", "BowNumber", "BowNumberSort", "Email", "Config"}
        Assert.Equal(Snapshot(club.tblBoats, boatColumns), Snapshot(opened.tblBoats, boatColumns))
        Dim hcapColumns() As String = {"HcapKey", "BoatKey", "ClassKey", "Handicap", "ValidDateTime", "Notes"}
        Assert.Equal(Snapshot(club.tblHcaps, hcapColumns), Snapshot(opened.tblHcaps, hcapColumns))
        Dim resultColumns() As String = {"RaceKey", "HcapKey", "FinishTime", "NumberOfLaps", "MilliPoints", "Status64", "Notes"}
        Assert.Equal(Snapshot(club.tblResults, resultColumns), Snapshot(opened.tblResults, resultColumns))
        Dim raceColumns() As String = {"RaceKey", "SeriesKey", "StartTimeDate", "Status", "RaceSwitches", "StartSequence"}
        Assert.Equal(Snapshot(club.tblRaces, raceColumns), Snapshot(opened.tblRaces, raceColumns))
    End Sub

    <Fact>
    Public Sub DamagedHrrxFailsToOpenAndItsReversionCopyOpens()
        Dim club As HRRDB = MakeClub()
        Dim filePath As String = Path.Combine(m_Folder, "club.hrrx")
        SaveMk2(club, filePath)
        ' As MDIform does after a successful open.
        SharedFileOps.MakeReversionFile(filePath)
        ' The reversion copy must exist before the original is damaged, or there would be nothing
        ' to revert to.
        Assert.NotNull(SharedFileOps.GetReversionFileInfo(filePath))

        Dim text As String = File.ReadAllText(filePath)
        ' Keeping only the first half of the text (integer division, so 1001 characters keep 500)
        ' leaves a truncated document that OpenFile must reject with Nothing.
        File.WriteAllText(filePath, text.Substring(0, text.Length \ 2))
        Assert.Null(SharedFileOps.OpenFile(filePath, New HRRDB))

        ' RevertFile puts the reversion copy back in place of the damaged file; the next line
        ' checks that the restored file is not left read-only.
        Assert.NotNull(SharedFileOps.RevertFile(filePath))
        Assert.False(New FileInfo(filePath).IsReadOnly)
        Dim opened As New HRRDB
        Assert.NotNull(SharedFileOps.OpenFile(filePath, opened))
        Assert.Equal(Snapshot(club.tblBoats), Snapshot(opened.tblBoats))
        Assert.Equal(Snapshot(club.tblResults), Snapshot(opened.tblResults))
    End Sub

    Private Shared Sub SaveMk2(ByVal club As HRRDB, ByVal filePath As String)
        ' FileMode.CreateNew throws if the file already exists, so each test must save to a path
        ' not yet in its folder.
        Using fs As New FileStream(filePath, FileMode.CreateNew)
            ' SaveAs reports problems as a message string; an empty string is the sign of a
            ' successful save.
            Assert.Equal(String.Empty, New FENNEZOMk2XMLFile(club).SaveAs(fs, "2.0", "Test club"))
        End Using
    End Sub

    ''' <summary>One text line per row (the given columns, or all), sorted.</summary>
    Private Shared Function Snapshot(ByVal table As DataTable, ParamArray columns() As String) As List(Of String)
        ' With no columns given, every column of the table is used, in the table's own column
        ' order.
        If columns.Length = 0 Then columns = table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray
        ' Each row becomes its values joined by "|", converted with the invariant culture so dates
        ' and numbers read alike on any machine; ordinal sorting removes row order from the
        ' comparison, so rows "2|b" and "1|a" give ["1|a", "2|b"] either way.
        Return table.Rows.Cast(Of DataRow).
            Select(Function(r) String.Join("|", columns.Select(Function(c) Convert.ToString(r(c), Globalization.CultureInfo.InvariantCulture)))).
            OrderBy(Function(s) s, StringComparer.Ordinal).ToList
    End Function

    ''' <summary>
    ''' One handicap class, three boats, a series of two races with finishers, a 20% ZFP, a DNF
    ''' and a redress.
    ''' </summary>
    Private Shared Function MakeClub() As HRRDB
        Dim db As New HRRDB
        ' Events are off while the rows are built and switched on again at the end, before
        ' AcceptChanges.
        db.AllowEventsToBeRaised = False

        Dim cls As HRRDB.tblClassesRow = db.tblClasses.NewtblClassesRow
        cls.Name = "Handicap"
        cls.Flag = "H"
        cls.HcapTypeKey = RENDALORBase.HcapTypes.RYA_PY
        cls.Notes = "Club handicap fleet"
        db.tblClasses.Rows.Add(cls)

        ' The boats differ in sail text form ("GBR 101" against plain digits), bow number ("7a"
        ' has a letter), a non-ASCII name and config strings, and these feed ExtractIntegerNumber
        ' and GenerateBowNumberSort below.
        Dim boatData = {New With {.Sail = "GBR 101", .Name = "Swift", .Helm = "Ann Lee", .Bow = "12", .Config = "Fin/None/Sloop/Conventional/2/Unknown", .Hcap = 1100.0},
                        New With {.Sail = "2042", .Name = "Zoë", .Helm = "Bob Ray", .Bow = "7a", .Config = "-/-/-/-/0", .Hcap = 1052.5},
                        New With {.Sail = "77", .Name = "Kite", .Helm = "Cy Dee", .Bow = "3", .Config = "Drop/OB/Una/Asymmetric/1/Unknown", .Hcap = 1200.0}}
        ' The handicap rows are kept in boat order, so the results loop can tie each result to a
        ' boat by index i.
        Dim hcaps As New List(Of HRRDB.tblHcapsRow)
        For Each b In boatData
            Dim boat As HRRDB.tblBoatsRow = db.tblBoats.NewtblBoatsRow
            boat.SailText = b.Sail
            boat.Name = b.Name
            boat.Helm = b.Helm
            boat.Crew = "Crew of " & b.Name
            boat.Owner = b.Helm
            boat.Club = "Test SC"
            boat.Type = "Mixed"
            boat.SailNumber = RENDALORBase.ExtractIntegerNumber(b.Sail)
            boat.BowNumber = b.Bow
            boat.BowNumberSort = RENDALORBase.GenerateBowNumberSort(b.Bow)
            boat.Email = b.Helm.Replace(" ", ".") & "@example.org"
            boat.Config = b.Config
            db.tblBoats.Rows.Add(boat)

            Dim hcap As HRRDB.tblHcapsRow = db.tblHcaps.NewtblHcapsRow
            ' The handicap row takes its keys from the boat and class rows once they are in their
            ' tables.
            hcap.BoatKey = boat.BoatKey
            hcap.ClassKey = cls.ClassKey
            hcap.Handicap = b.Hcap
            hcap.ValidDateTime = New Date(2024, 1, 1)
            hcap.Notes = "PY " & b.Hcap
            db.tblHcaps.Rows.Add(hcap)
            hcaps.Add(hcap)
        Next

        Dim series As HRRDB.tblSeriesRow = db.tblSeries.NewtblSeriesRow
        series.Name = "Spring"
        series.ClassKey = cls.ClassKey
        series.ScoringSystem = RENDALORBase.ScoringSystem.LP
        series.TrophyName = "Spring Cup"
        series.SeriesSwitches = RENDALORBase.SeriesSwitches.ShowBoatName Or RENDALORBase.SeriesSwitches.ShowHelmName
        db.tblSeries.Rows.Add(series)

        ' Two races a week apart, each starting at 14:00 with AboutToFinishTime 45 minutes after
        ' the start.
        For raceNumber As Integer = 0 To 1
            Dim race As HRRDB.tblRacesRow = db.tblRaces.NewtblRacesRow
            race.SeriesKey = series.SeriesKey
            race.StartTimeDate = New Date(2024, 4, 6, 14, 0, 0).AddDays(7 * raceNumber)
            race.AboutToFinishTime = race.StartTimeDate.AddMinutes(45)
            race.Status = RENDALORBase.RaceStatus.Validated
            race.ROName = "R. Officer"
            race.Notes = "Race " & (raceNumber + 1)
            db.tblRaces.Rows.Add(race)

            ' statuses(i) belongs to hcaps(i): the first race has OK, ZFP with 20 and DNF; the
            ' second has OK, an RDG whose second argument is 641 (2 << 8 = 512, Or 128 Or 1) and
            ' OK.
            Dim statuses() As Long = If(raceNumber = 0,
                {RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.OK, 0), RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.ZFP, 20), RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.DNF, 0)},
                {RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.OK, 0), RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.RDG, (2 << 8) Or 128 Or 1), RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.OK, 0)})
            For i As Integer = 0 To hcaps.Count - 1
                Dim result As HRRDB.tblResultsRow = db.tblResults.NewtblResultsRow
                result.RaceKey = race.RaceKey
                result.HcapKey = hcaps(i).HcapKey
                ' Finish is the start plus 50 + 3*i minutes and 7*i seconds, so the third boat (i
                ' = 2) finishes 56 min 14 s after its start.
                result.FinishTime = race.StartTimeDate.AddMinutes(50 + 3 * i).AddSeconds(7 * i)
                result.NumberOfLaps = 2
                result.Status64 = statuses(i)
                ' MilliPoints = 1000*(i+1) + 500*raceNumber, e.g. 3500 for the third boat in the
                ' second race.
                result.MilliPoints = 1000 * (i + 1) + 500 * raceNumber
                result.Notes = If(i = 1, "protest heard", String.Empty)
                db.tblResults.Rows.Add(result)
            Next
        Next

        db.AllowEventsToBeRaised = True
        ' AcceptChanges marks every row unchanged, so the club is handed over as if freshly
        ' loaded.
        db.AcceptChanges()
        Return db
    End Function

End Class
