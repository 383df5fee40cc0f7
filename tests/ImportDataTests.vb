Imports System.IO
Imports FlexCel.XlsAdapter
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase

''' <summary>
''' 001 ImportData: boats and handicaps from a spreadsheet (boat register, race results screen),
''' a race officer's results sheet, and an ISAF results XML.
''' </summary>
Public Class ImportDataTests
    Inherits TempFolderTest

    ''' <summary>
    ''' The "importdata_" prefix is handed to TempFolderTest, which provides m_Folder for the
    ''' workbooks made by MakeSheet.
    ''' </summary>
    Public Sub New()
        MyBase.New("importdata_")
    End Sub

    ''' <summary>A one-sheet workbook of the given rows (the first is the heading row).</summary>
    Private Function MakeSheet(ByVal FileName As String, ByVal ParamArray Rows()() As Object) As String
        Dim xls As New XlsFile(True)
        xls.NewFile(1)
        ' SetCellValue is 1-based, so Rows(0)(0) goes to A1; a Nothing entry writes no value and
        ' leaves that cell empty.
        For r As Integer = 0 To Rows.Length - 1
            For c As Integer = 0 To Rows(r).Length - 1
                If Rows(r)(c) IsNot Nothing Then xls.SetCellValue(r + 1, c + 1, Rows(r)(c))
            Next
        Next
        Dim filePath As String = Path.Combine(m_Folder, FileName)
        xls.Save(filePath)
        Return filePath
    End Function

    <Fact>
    Public Sub BoatRegisterImportWithClassColumnAddsAndUpdatesBoatsAndHandicaps()
        ' Boat 1002 is already in TestClub with an earlier handicap, which the check on the day
        ' before dateValid relies on.
        Dim club As New TestClub()
        ' The notes heading stands before the handicap heading.
        Dim sheet As String = MakeSheet("boats.xlsx",
            {"Sail No", "Boat name", "Type", "Class", "Handicap notes", "Handicap"},
            {"1002", "Topsy", "Topper", "Handicap", "New sails", 1350},
            {2001, "Newbie", "Laser", "Handicap", Nothing, 1100},
            {Nothing, "(no sail number)", Nothing, Nothing, Nothing, Nothing})
        Dim dateValid As New Date(2024, 6, 1)

        Using bo As New ImportData.ImportBoatsfromExcel(sheet)
            Assert.True(bo.HasClassInformation)
            ' The third data row has no sail number and is left out; sail numbers come back as
            ' text whether the cell held a string ("1002") or a number (2001).
            Assert.Equal({"1002", "2001"}, bo.BoatsToImport.Select(Function(b) b.SailText).ToArray)
            ' The handicap is read as text even from a numeric cell, and the notes column is found
            ' by its heading although it stands before the handicap column.
            Assert.Equal("1350", bo.BoatsToImport(0).Handicap)
            Assert.Equal("New sails", bo.BoatsToImport(0).HandicapNotes)
            ' ImportEverythingAndUpdateExistingBoats both adds the new boat 2001 and gives the
            ' existing 1002 a handicap from dateValid.
            club.Data.tblBoats.ImportBoats(bo.BoatsToImport, ImportBoats.ImportEverythingAndUpdateExistingBoats, dateValid, Nothing)
        End Using

        Dim topsy As tblHcapsRow = club.Boats("1002").GetHcapInClass(club.Handicap, dateValid, Nothing)
        ' The last argument of Assert.Equal is the number of decimal places compared.
        Assert.Equal(TestClub.PY(1350), topsy.Handicap, 6)
        Assert.StartsWith("New sails", topsy.Notes)
        ' The day before dateValid the earlier handicap (1365) still applies, so the import adds a
        ' dated handicap instead of overwriting the old one.
        Assert.Equal(TestClub.PY(1365), club.Boats("1002").GetHcapInClass(club.Handicap, dateValid.AddDays(-1), Nothing).Handicap, 6)

        ' Single fails if the import created boat 2001 twice or not at all.
        Dim newbie As tblBoatsRow = club.Data.tblBoats.GetBoatsWithParticularSailNumber("2001", tblBoatsDataTable.Enum_SortBoatsBy.None).Single
        Assert.Equal("Newbie", newbie.Name)
        Assert.Equal("Laser", newbie.Type)
        Assert.Equal(TestClub.PY(1100), newbie.GetHcapInClass(club.Handicap, dateValid, Nothing).Handicap, 6)
    End Sub

    <Fact>
    Public Sub BoatImportReadsXlsxWhoseFillHasNoPatternType()
        Dim sheet As String = MakeSheet("other-tool.xlsx", {"Sail No", "Boat name"}, {"401", "Kestrel"})
        ' As other tools write it: <patternFill/>, no pattern type, which means none.
        Using zip As ZipArchive = ZipFile.Open(sheet, ZipArchiveMode.Update)
            Dim xml As String
            ' The whole styles part is read into a string before its entry is deleted and a new
            ' entry of the same name is written with the attribute removed.
            Using r As New StreamReader(zip.GetEntry("xl/styles.xml").Open) : xml = r.ReadToEnd : End Using
            zip.GetEntry("xl/styles.xml").Delete()
            Using w As New StreamWriter(zip.CreateEntry("xl/styles.xml").Open) : w.Write(xml.Replace("patternType=""none""", "")) : End Using
        End Using

        Using bo As New ImportData.ImportBoatsfromExcel(sheet)
            ' Single requires exactly one boat to be read from the altered workbook.
            Assert.Equal("Kestrel", bo.BoatsToImport.Single.Name)
        End Using
    End Sub

    <Fact>
    Public Sub RaceHandicapImportWithoutClassColumnGivesHandicapsInTheRaceClass()
        Dim club As New TestClub()
        ' The first race of a new Handicap-class series on TestClub.RaceDay.
        Dim rowRace As tblRacesRow = TestClub.Races(club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay))(0)
        Dim sheet As String = MakeSheet("handicaps.xls",
            {"Sail number", "Helm", "Hcap"},
            {"1003", "Ann Lee", 1150})

        Using bo As New ImportData.ImportBoatsfromExcel(sheet)
            ' There is no "Class" heading, so HasClassInformation is False and each boat's
            ' RacingClass is empty; the handicap is expected to land in the race's class, as
            ' GetHcapForRace shows below.
            Assert.False(bo.HasClassInformation)
            Assert.Equal("", bo.BoatsToImport.Single.RacingClass)
            Assert.Equal("Ann Lee", bo.BoatsToImport.Single.Helm)
            ' As the race results screen imports handicaps for its race.
            club.Data.tblHcaps.RemoveRaceKeyImports(rowRace.RaceKey)
            ' Handicaps only, valid from one minute before the race starts, so the new handicap is
            ' already in force for that race.
            club.Data.tblBoats.ImportBoats(bo.BoatsToImport, ImportBoats.ImportHandicapsOnly, rowRace.StartTimeDate.AddMinutes(-1), rowRace)
        End Using

        Dim rowHcap As tblHcapsRow = club.Boats("1003").GetHcapForRace(rowRace)
        Assert.Equal(TestClub.PY(1150), rowHcap.Handicap, 6)
        ' The handicap row is tagged with the key of the race it was imported for.
        Assert.Equal(rowRace.RaceKey, rowHcap.RaceKeyImport)
    End Sub

    <Fact>
    Public Sub ResultsSheetForChosenRaceGivesResultsAndReportsUnknownBoat()
        Dim club As New TestClub()
        Dim rowRace As tblRacesRow = TestClub.Races(club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay))(0)
        ' Another class races the same day but is not chosen.
        club.AddSeries(club.Lasers, "Laser summer", TestClub.RaceDay.AddMinutes(5))
        Dim temp As New TempTables()
        temp.thisHRRDB = club.Data
        ' The range covers the whole of RaceDay, midnight to one second before the next midnight,
        ' so both series' races are listed; only the Handicap race is marked Selected.
        temp.ChooseRaces.ChooseRacesBetween(TestClub.RaceDay.Date, TestClub.RaceDay.Date.AddDays(1).AddSeconds(-1))
        temp.ChooseRaces.FindByRaceKey(rowRace.RaceKey).Selected = True

        ' Five rows: 1001 with a clock finish time and laps, 1002 with an elapsed time only, 1003
        ' with a DNF status, and 9999 and 201, which end up as errors.
        Dim sheet As String = MakeSheet("results.xlsx",
            {"Sail No", "Finish time", "Elapsed", "Laps", "Status"},
            {"1001", New TimeSpan(15, 5, 10), Nothing, 2, Nothing},
            {"1002", Nothing, "1:10:00", Nothing, Nothing},
            {"1003", Nothing, Nothing, Nothing, "DNF"},
            {"9999", New TimeSpan(15, 20, 0), Nothing, Nothing, Nothing},
            {"201", New TimeSpan(15, 21, 0), Nothing, Nothing, Nothing})

        ' The date given here is joined to time-of-day cells, so 15:05:10 becomes RaceDay.Date
        ' plus 15:05:10.
        Dim rie As New ImportData.ImportResultsFromExcel(sheet, TestClub.RaceDay.Date)
        Assert.Equal(5, rie.NumberOfResults)
        ' NumberOfResults counts all five rows, ImportResults returns the 3 placed in the chosen
        ' race, and the 2 rows it could not place are counted and named in ErrorsFound.
        Assert.Equal(3, rie.ImportResults(club.Data, temp))
        Assert.Equal(2, rie.NumberOfErrorsFound)
        Assert.Contains("9999", rie.ErrorsFound)
        Assert.Contains("201", rie.ErrorsFound)

        Dim r1001 As tblResultsRow = club.Boats("1001").GetResultRows(rowRace, True).Single
        Assert.Equal(TestClub.RaceDay.Date.Add(New TimeSpan(15, 5, 10)), r1001.FinishTime)
        Assert.Equal(2, r1001.NumberOfLaps)
        Assert.Equal(ResultStatus.OK, r1001.Status_Typed)
        ' An elapsed time of 1:10:00 is counted from the race start, so 1002 finishes 70 minutes
        ' after RaceDay.
        Assert.Equal(TestClub.RaceDay.AddMinutes(70), club.Boats("1002").GetResultRows(rowRace, True).Single.FinishTime)
        Dim r1003 As tblResultsRow = club.Boats("1003").GetResultRows(rowRace, True).Single
        Assert.Equal(ResultStatus.DNF, r1003.Status_Typed)
        ' The DNF row is stored as a result but does not count as a finisher.
        Assert.False(r1003.IsFinisher)
        ' 1004 is not on the sheet, so it gets no result row for the race at all.
        Assert.Empty(club.Boats("1004").GetResultRows(rowRace, True))
        ' GetResultRows without a race looks across all races, so 201 got no result in either
        ' series.
        Assert.Empty(club.Boats("201").GetResultRows(True))
    End Sub

    <Fact>
    Public Sub IsafXmlLoadsWithDnfAndRetStatuses()
        ' DNF and RET both carry RaceRank 3, so their statuses must come from ScoreCode; the
        ' asserts expect a class "Lasers" and a series "Open" from the Event and Division.
        Dim xml As String =
            "<SailingXRR Type=""SailingXRR"" Version=""1.3"">" &
            "<Person PersonID=""H1"" GivenName=""Ann"" FamilyName=""Lee""/>" &
            "<Boat BoatID=""1"" BoatName=""Alpha"" SailNumber=""GBR 1""/><Team TeamID=""1"" BoatID=""1""><Crew PersonID=""H1"" Position=""Skipper""/></Team>" &
            "<Boat BoatID=""2"" BoatName=""Bravo"" SailNumber=""GBR 2""/><Team TeamID=""2"" BoatID=""2""/>" &
            "<Boat BoatID=""3"" BoatName=""Charlie"" SailNumber=""GBR 3""/><Team TeamID=""3"" BoatID=""3""/>" &
            "<Event EventID=""1"" Title=""Lasers - Open"">" &
            "<Race RaceID=""1"" RaceNumber=""1"" RaceStartDate=""20240504"" RaceStartTime=""140000"" RaceStatus=""Validated""/>" &
            "<Division DivisionID=""1"" Title=""Open"">" &
            "<RaceResult TeamID=""1"" RaceID=""1"" RaceRank=""1"" ScoreCode=""OK""/>" &
            "<RaceResult TeamID=""2"" RaceID=""1"" RaceRank=""3"" ScoreCode=""DNF""/>" &
            "<RaceResult TeamID=""3"" RaceID=""1"" RaceRank=""3"" ScoreCode=""RET""/>" &
            "</Division></Event></SailingXRR>"
        Dim data As New HRRDB()
        ' The empty database gets its default discards, selections and RRS score base, and has
        ' events switched on, before the loader runs.
        data.Clear()
        data.tblDefaultDiscards.FillDefault()
        data.tblSelections.FillDefault()
        data.tblDefaultScoreBase.FillToRRSDefault()
        data.AllowEventsToBeRaised = True

        Dim isaf As New ImportData.ISAF(data)
        isaf.Load_ISAFxml(xml)

        Dim rowClass As tblClassesRow = data.tblClasses.Single(Function(c) c.Name = "Lasers")
        Dim rowRace As tblRacesRow = data.tblRaces.Single
        Assert.Equal(RaceStatus.Validated, rowRace.Status_Typed)
        Assert.Equal("Open", rowRace.tblSeriesRow.Name)
        Assert.Equal(rowClass.ClassKey, rowRace.tblSeriesRow.ClassKey)
        ' Each result is mapped from its boat's sail text, through the handicap row, to its
        ' status; ToDictionary throws on a repeated sail text, so each boat must have exactly one
        ' result.
        Dim statusBySail As Dictionary(Of String, ResultStatus) =
            rowRace.GettblResultsRows.ToDictionary(Function(r) r.tblHcapsRow.tblBoatsRow.SailText, Function(r) r.Status_Typed)
        Assert.Equal(ResultStatus.OK, statusBySail("GBR 1"))
        Assert.Equal(ResultStatus.DNF, statusBySail("GBR 2"))
        Assert.Equal(ResultStatus.RET, statusBySail("GBR 3"))
        ' The helm comes from the Skipper crew entry, given and family names joined by a space;
        ' the other two teams have no crew.
        Assert.Equal("Ann Lee", data.tblBoats.Single(Function(b) b.SailText = "GBR 1").Helm)
    End Sub

End Class
