Imports System.IO
Imports System.Drawing.Printing
Imports NPOI.SS.UserModel
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.Outputs

''' <summary>
''' 008 Outputs: a report document (Documents) sent to Excel (OutputDocToExcel, through the FlexCel
''' stand-in on NPOI), to a web page (OutputDocToWeb), to the printer's preview (OutputDocToPrint),
''' the race officer's round sheet (ExcelRoundSheet) and the static web site (WebSite).
''' The club is TestClub; the Handicap series is the one scored in BLScoringTests.
''' </summary>
Public Class OutputsTests

    ''' <summary>Net points by sail number: Laser 2, Topper 3, GP14 5, Solo 10 (see BLScoringTests).</summary>
    Private Shared ReadOnly NetPoints As New Dictionary(Of String, Integer) From {{"1001", 2}, {"1002", 3}, {"1003", 5}, {"1004", 10}}

    Private Shared Function ScoredSeries(ByVal club As TestClub) As tblSeriesRow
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
        ' Results entered: the races are provisional, as the results screen marks them.
        For Each race In races
            race.Status_Typed = RaceStatus.Provisional
        Next
        Return series
    End Function

    Private Shared Function SeriesDoc(ByVal series As tblSeriesRow) As OutputDocument
        Return Documents.GetSeriesResultsDoc(series.GetSeriesResults(Date.MaxValue, False, False), "Test SC", Nothing, Nothing, False, False, False)
    End Function

    Private Shared Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath, "outputs-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Shared Function CellText(ByVal cell As ICell) As String
        If cell Is Nothing Then Return String.Empty
        If cell.CellType = CellType.Numeric Then Return cell.NumericCellValue.ToString(Globalization.CultureInfo.InvariantCulture)
        Return cell.ToString
    End Function

    ''' <summary>Series results to Excel: one sheet with the header row and each boat's net points under "Nt Pts".</summary>
    <Fact>
    Public Sub SeriesResults_ToExcel_HoldsBoatsAndPoints()
        Dim club As New TestClub()
        Dim doc = SeriesDoc(ScoredSeries(club))
        Dim fileName As String = Path.Combine(NewFolder(), "series.xlsx")

        Call New OutputDocToExcel(doc, "2.0").Save(fileName)

        Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Dim sheet As ISheet = WorkbookFactory.Create(fs).GetSheetAt(0)
            Assert.Equal("Sailing Results from Test SC", sheet.SheetName)
            Dim rows = Enumerable.Range(0, sheet.LastRowNum + 1).Select(Function(r) sheet.GetRow(r)).Where(Function(r) r IsNot Nothing).ToList
            Dim header = rows.Single(Function(r) CellText(r.GetCell(1)) = "Sail No")
            Dim ptsCol As Integer = header.Cells.Single(Function(c) CellText(c) = "Nt Pts").ColumnIndex
            For Each kv In NetPoints
                Dim boatRow = rows.Single(Function(r) CellText(r.GetCell(1)) = kv.Key)
                Assert.Equal(CellType.Numeric, boatRow.GetCell(ptsCol).CellType)
                Assert.Equal(kv.Value, boatRow.GetCell(ptsCol).NumericCellValue)
            Next
            ' Discarded races stay text with their brackets.
            Assert.Equal("(2)", CellText(rows.Single(Function(r) CellText(r.GetCell(1)) = "1001").GetCell(3)))
        End Using
    End Sub

    ''' <summary>The same document as a single web page: the template filled, a table row per boat with its points.</summary>
    <Fact>
    Public Sub SeriesResults_ToWebPage_HoldsBoatsAndPoints()
        Dim club As New TestClub()
        Dim doc = SeriesDoc(ScoredSeries(club))

        Dim html As String = New OutputDocToWeb(doc, False, Nothing, Nothing, "2.0").ToString

        Assert.Contains("<title>Sailing Results from Test SC</title>", html)
        Assert.Contains("tr.even", html)                       ' stylesheet inlined
        Assert.DoesNotContain("[bodytext]", html)
        Assert.Contains("<th>Nt Pts</th>", html)
        For Each kv In NetPoints
            Dim row As String = Text.RegularExpressions.Regex.Match(html, "<tr class=""(odd|even)"">\s*<td[^>]*>\d+</td>\s*<td[^>]*>" & kv.Key & "</td>[\s\S]*?</tr>").Value
            Assert.NotEqual(String.Empty, row)
            Assert.EndsWith(String.Format("<td class=""seriesresult"">{0}</td>", kv.Value), row.Replace("</tr>", String.Empty).TrimEnd)
        Next
    End Sub

    ''' <summary>
    ''' The start sequence (flag pictures in its cells) printed to a preview, then printed again as
    ''' after the preview: one page both times, and the flag pictures are still there.
    ''' </summary>
    <Fact>
    Public Sub StartSequence_PrintPreviewThenPrint_SamePagesAndPictures()
        Dim club As New TestClub()
        club.Handicap.Flag = "H"
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim doc = Documents.GetStartSequenceDoc("Test SC", TestClub.Races(series), Nothing, Nothing)
        Dim flagCell As OutputItem = doc.DataGroups(0)(0)(2)   ' warning signal: class flag up
        Assert.NotNull(flagCell.Picture)

        Using pd As New PrintDocument
            ' The preview stands where the printer's controller would be (the document's own).
            Dim preview As New PreviewPrintController
            pd.PrintController = preview
            Using printer As New OutputDocToPrint(doc, pd, False, "2.0")
                pd.Print()
                Dim pages = preview.GetPreviewPageInfo
                Assert.Equal(1, pages.Length)
                Assert.Equal(1, printer.PageTotal)
                Using page As New Bitmap(pages(0).Image)
                    Dim inked As Integer = 0
                    For y As Integer = 0 To page.Height \ 4 Step 2
                        For x As Integer = 0 To page.Width - 1 Step 2
                            If page.GetPixel(x, y).GetBrightness < 0.5F Then inked += 1
                        Next
                    Next
                    Assert.True(inked > 200, String.Format("{0} dark pixels in the top quarter", inked))  ' banner and table text
                End Using

                pd.PrintController = New PreviewPrintController
                pd.Print()
                Assert.Equal(1, printer.PageTotal)
                Assert.Equal(24, flagCell.Picture.Width)        ' not disposed by the first run
                Assert.True(doc.DataGroups.All(Function(g) g.BeenPrinted))
                Assert.True(doc.BottomLeftandRightPrinted)
            End Using
        End Using
    End Sub

    ''' <summary>A long register prints over several pages; the preview's pages are the ones counted.</summary>
    <Fact>
    Public Sub BoatRegister_PrintPreview_CountsEveryPage()
        Dim club As New TestClub()
        For i As Integer = 1 To 120
            club.AddBoat(CStr(5000 + i), "Boat " & i, "Laser", club.Lasers, 1.0)
        Next
        Dim boats As List(Of tblBoatsRow) = club.Boats.Values.ToList
        Dim doc = Documents.AllBoats("Test SC", boats, Nothing, Nothing, SeriesSwitches.ShowSailNumber Or SeriesSwitches.ShowBoatName)

        Using pd As New PrintDocument
            Using printer As New OutputDocToPrint(doc, pd, True, "2.0")
                Dim preview As New PreviewPrintController
                pd.PrintController = preview
                pd.Print()
                Dim pages As Integer = preview.GetPreviewPageInfo.Length
                Assert.True(pages >= 2, String.Format("{0} pages", pages))
                Assert.Equal(pages, printer.PageTotal)
                Assert.True(doc.DataGroups.All(Function(g) g.BeenPrinted))
                Assert.True(doc.BottomLeftandRightPrinted)
            End Using
        End Using
    End Sub

    ''' <summary>A document of one table: a header row and a group for each list of rows.</summary>
    Private Shared Function TableDoc(ByVal header As OutputRow, ByVal ParamArray groups() As List(Of OutputRow)) As OutputDocument
        Dim doc As New OutputDocument(OutputItem.PrintFontSize.Normal, False)
        doc.AddBanner("Test SC")
        doc.DataHeaderLines.Add(header)
        For Each rows In groups
            Dim g As New OutputGroup
            g.AddRange(rows)
            doc.DataGroups.Add(g)
        Next
        Return doc
    End Function

    Private Shared Function Row(ByVal ParamArray cells() As OutputItem) As OutputRow
        Dim r As New OutputRow
        r.AddRange(cells)
        Return r
    End Function

    Private Shared Function Cell(ByVal text As String, ByVal noWrap As Boolean) As OutputItem
        Return New OutputItem(text, noWrap, OutputItem.PrintAlignment.left, Nothing, String.Empty)
    End Function

    ''' <summary>
    ''' Fit to one sheet wide, with no-wrap columns wider than the page: they are shrunk, and the
    ''' wrapping column gets the width that is left, so the table keeps inside the margins.
    ''' </summary>
    <Fact>
    Public Sub FitToOneSheet_ShrunkNoWrapColumns_TableKeepsInsideMargins()
        Dim day As String = "Saturday 14 September 2024, second start of the autumn pursuit race"
        Dim doc = TableDoc(Row(Cell("Date", True), Cell("Race", True), Cell("Start", True), Cell("Notes", False)),
            New List(Of OutputRow) From {Row(Cell(day, True), Cell(day, True), Cell(day, True), Cell("Light winds, the course was shortened at the second mark", False))})

        Using pd As New PrintDocument
            Using printer As New OutputDocToPrint(doc, pd, True, "2.0")
                pd.PrintController = New PreviewPrintController
                Dim pageWidth As Single = 0
                AddHandler pd.PrintPage, Sub(s, e) pageWidth = e.MarginBounds.Width
                pd.Print()
                Dim widths = DirectCast(Member(printer, "ColumnWidths"), Single())
                Assert.True(widths(0) < pageWidth / 3, String.Format("no-wrap column {0} wide", widths(0)))   ' shrunk
                Assert.True(widths.Sum <= pageWidth + 0.01F, String.Format("columns {0} wide on a {1} page", widths.Sum, pageWidth))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A group taller than a page (a long day's races, say) is drawn from the top of a later page,
    ''' and the printout ends with every group printed. The test stops the run after 20 pages.
    ''' </summary>
    <Fact>
    Public Sub GroupTallerThanAPage_IsPrintedAndPagesEnd()
        Dim longDay As New List(Of OutputRow)
        For i As Integer = 1 To 150
            longDay.Add(Row(Cell("Race " & i, True), Cell("10:00", True)))
        Next
        Dim doc = TableDoc(Row(Cell("Race", True), Cell("Start", True)),
            New List(Of OutputRow) From {Row(Cell("Race A", True), Cell("09:00", True))},
            longDay,
            New List(Of OutputRow) From {Row(Cell("Race B", True), Cell("18:00", True))})

        Using pd As New PrintDocument
            Using printer As New OutputDocToPrint(doc, pd, False, "2.0")
                pd.PrintController = New PreviewPrintController
                Dim pages As Integer = 0
                AddHandler pd.PrintPage, Sub(s, e)
                                             pages += 1
                                             If pages >= 20 Then e.HasMorePages = False
                                         End Sub
                pd.Print()
                Assert.True(pages < 20, String.Format("{0} pages", pages))
                Assert.True(doc.DataGroups.All(Function(g) g.BeenPrinted))
                Assert.Equal(pages, printer.PageTotal)
            End Using
        End Using
    End Sub

    ''' <summary>The race officer's round sheet for a race: both sheets of the template filled.</summary>
    <Fact>
    Public Sub RoundSheet_ListsTheClassBoats()
        Dim club As New TestClub()
        Dim series = club.AddSeries(club.Handicap, "Summer", TestClub.RaceDay)
        Dim fileName As String = Path.Combine(NewFolder(), "round.xls")

        Call New ExcelRoundSheet("Test SC", TestClub.Races(series), ExcelRoundSheet.Enum_ShowBy.BoatName).Save(fileName)

        Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Dim wb As IWorkbook = WorkbookFactory.Create(fs)
            Dim roundSheet As ISheet = wb.GetSheetAt(0)
            Dim columnA = Enumerable.Range(0, roundSheet.LastRowNum + 1).Select(Function(r) CellText(roundSheet.GetRow(r)?.GetCell(0))).ToList
            Assert.Equal("Test SC", columnA(0))
            Assert.Equal("Class:", columnA(1))
            Assert.Contains("Enter boat names and times", columnA)
            ' Sorted by boat name, column A shows the sail text.
            Dim firstBoat As Integer = columnA.IndexOf("1001")
            Assert.Equal({"1001", "1003", "1004", "1002"}, columnA.Skip(firstBoat).Take(4).ToArray)   ' Fast Laser, Gipsy, Sole, Topsy
            Assert.Equal(BorderStyle.Medium, roundSheet.GetRow(firstBoat).GetCell(5).CellStyle.BorderRight)

            Dim tickOff As ISheet = wb.GetSheetAt(1)
            Assert.Equal("Number of boats is 4", CellText(tickOff.GetRow(3).GetCell(1)))
            Dim grid = Enumerable.Range(0, tickOff.LastRowNum + 1).Select(Function(r) tickOff.GetRow(r)).Where(Function(r) r IsNot Nothing AndAlso CellText(r.GetCell(0)).Contains("(")).ToList
            Assert.Equal({"Fast Laser (1001)", "Gipsy (1003)", "Sole (1004)"}, grid(0).Cells.Take(3).Select(Function(c) CellText(c)).ToArray)
            Assert.Equal("Topsy (1002)", CellText(grid(1).GetCell(0)))
        End Using
    End Sub

End Class
