Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.Outputs

Public Class OutputsTests

    <Fact>
    Public Sub Dump()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay, TestClub.RaceDay.AddDays(7), TestClub.RaceDay.AddDays(14))
        Dim races = TestClub.Races(series)
        club.Finish(races(0), "1001", TimeSpan.FromSeconds(3600))
        club.Finish(races(0), "1002", TimeSpan.FromSeconds(4400))
        club.Finish(races(0), "1003", TimeSpan.FromSeconds(3750))
        club.NotFinished(races(0), "1004", ResultStatus.DNF)
        club.Finish(races(1), "1001", TimeSpan.FromSeconds(3600))
        club.Finish(races(1), "1002", TimeSpan.FromSeconds(4600))
        club.Finish(races(1), "1003", TimeSpan.FromSeconds(3750))
        club.Finish(races(2), "1001", TimeSpan.FromSeconds(3600))
        club.Finish(races(2), "1002", TimeSpan.FromSeconds(4500))
        club.Finish(races(2), "1003", TimeSpan.FromSeconds(3800))
        Dim results = series.GetSeriesResults(Date.MaxValue, False, False)
        Dim doc = Documents.GetSeriesResultsDoc(results, "Test SC", Nothing, Nothing, False, False, False)
        Dim sb As New System.Text.StringBuilder
        For Each r In doc.DataHeaderLines : sb.AppendLine(String.Join(" | ", r.Select(Function(i) i.ToString))) : Next
        For Each g In doc.DataGroups : For Each r In g : sb.AppendLine(String.Join(" | ", r.Select(Function(i) i.ToString))) : Next : Next
        For Each l In doc.BottomLeftLines : sb.AppendLine("BL: " & l) : Next
        IO.Directory.CreateDirectory("/tmp/out6")
        IO.File.WriteAllText("/tmp/out6/dump.txt", sb.ToString)
        Call New OutputDocToExcel(doc, "2.0").Save("/tmp/out6/series.xlsx")
        IO.File.WriteAllText("/tmp/out6/series.htm", New OutputDocToWeb(doc, False, Nothing, Nothing, "2.0").ToString)
    End Sub

End Class
