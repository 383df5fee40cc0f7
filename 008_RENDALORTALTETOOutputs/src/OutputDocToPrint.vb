' Lays out an OutputDocument as a paged table on a PrintDocument: a banner, logos and top corner
' lines on the first page, then header rows, data groups and footer rows, followed by bottom
' corner lines and a page footer. The first PrintPage call does all the measuring. It picks column
' widths, splits the columns into sheets across, widens sheets to fill the margin width, and
' caches the cell sizes of headers, groups and footers. Later page calls reuse those cached sizes
' and the shared PageNumber counter, cycling through the sheets across so each lap of pages shows
' one run of groups in every column range. BeginPrint resets the printed flags and page count, and
' EndPrint records the page total.
Option Explicit On
Option Strict On

Imports RENDALOR.TALTETO.BL

''' <summary>
''' The Font fields are created in SetFonts and released in Dispose.
''' </summary>
Public Class OutputDocToPrint
    Implements IDisposable


    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below bind BeginPrint, PrintPage and EndPrint of
    ''' whichever PrintDocument the constructor assigns.
    ''' </summary>
    Private WithEvents thisPrintDocument As Printing.PrintDocument
    Private ReadOnly thisOutputDocument As OutputDocument


    ''' <summary>
    ''' One width per column in page units. It is set on the first page, then widened by
    ''' RedistributeColumnWidthsToFillPages, and it is the wrap width used for every later cell
    ''' measurement.
    ''' </summary>
    Private ColumnWidths() As Single
    Private NumberOfColumns As Integer
    Private CellSizes_HeaderCells As SizeF(,)
    Private CellSizes_FooterCells As SizeF(,)
    ''' <summary>
    ''' One SizeF(,) per data group, indexed by row and then by column. The heights in each row are
    ''' evened out to the row's tallest cell.
    ''' </summary>
    Private CellSizes_DataCells As List(Of SizeF(,))
    ''' <summary>
    ''' Indexed by a sheet's position within a lap, starting at 0. Its length is what SheetsAcross
    ''' reports.
    ''' </summary>
    Private IndexOfFirstColumnOnPage() As Integer
    Private IndexOfLastColumnOnPage() As Integer
    ''' <summary>
    ''' Counts every page rendered in this run, including pages drawn and then cleared because they
    ''' come before FromPage.
    ''' </summary>
    Private PageNumber As Integer
    Private m_PageTotal As Integer
    ''' <summary>
    ''' Set only when the last group has been drawn on the last sheet of a lap. After that, header
    ''' rows and groups stop being drawn.
    ''' </summary>
    Private AllDataGroupsPrinted As Boolean
    ''' <summary>
    ''' Page 1 sets this below the banner block. Pages after the first lap reset it to the top
    ''' margin.
    ''' </summary>
    Private yTopOfTable As Single
    Private ReadOnly AltBGColour As System.Drawing.Color
    Private ReadOnly TableHeaderBGColour As System.Drawing.Color
    Private BannerFontTopLineFont As Font
    Private BannerFontSubsequentLines As Font
    Private TopLeftandRightFont As Font
    Private BottomLeftandRightFont As Font
    Private DataHeaderFont As Font
    Private DataFont As Font
    Private DataFooterFont As Font
    Private PageFooterFont As Font
    Private ReadOnly m_RENDALORVersion As String

    ''' <summary>
    ''' Keeps references to the document and the PrintDocument and builds the fonts. It throws a
    ''' RendalorException when there is no non-empty group or no header row, so a constructed
    ''' instance always has at least one column.
    ''' </summary>
    Public Sub New(ByVal thisContents As OutputDocument, _
        ByVal oPrintDocument As Printing.PrintDocument, _
        ByVal booConstrainToOneSheetWide As Boolean, _
        ByVal RENDALORVersion As String)
        thisOutputDocument = thisContents
        thisPrintDocument = oPrintDocument
        ConstrainToOneSheetWide = booConstrainToOneSheetWide
        m_RENDALORVersion = RENDALORVersion

        ' SetFonts reads DataFontSize from thisOutputDocument, so it must run after that field is
        ' assigned above.
        SetFonts()
        NumberOfColumns = 0
        oPrintDocument.DocumentName = thisContents.Title
        ' Data must exist in some group, and then at least one header row is required.
        ' The column count is taken from the first header row, so every row must hold at least
        ' that many items.
        If thisOutputDocument.DataGroups.Count > 0 Then
            ' Groups can exist but all be empty. Then NumberOfColumns stays 0 and the check below
            ' throws "Nothing to print".
            If thisOutputDocument.DataGroups.Exists(Function(g) g.Count > 0) Then
                If thisOutputDocument.DataHeaderLines.Count <= 0 Then
                    Throw New RendalorException("No headings for the table")
                End If
                NumberOfColumns = thisOutputDocument.DataHeaderLines(0).Count
            End If
        End If
        If NumberOfColumns <= 0 Then
            Throw New RendalorException("Nothing to print")
        End If

        ' The same light grey serves as the background of alternate groups and of the header rows.
        AltBGColour = System.Drawing.Color.FromArgb(223, 223, 223)
        TableHeaderBGColour = System.Drawing.Color.FromArgb(223, 223, 223)
    End Sub
    ''' <summary>
    ''' Private so that no instance can be made without a document and a PrintDocument.
    ''' </summary>
    Private Sub New()
    End Sub

    Private Sub thisDoc_BeginPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles thisPrintDocument.BeginPrint
        PagesThroughBitmapsPrintController.Apply(thisPrintDocument)
        ' Starting at 0 means the first PrintPage call sees 1 and runs FirstPage, so every print
        ' run measures again.
        PageNumber = 0
        ' Clearing these flags lets the same OutputDocument go through a second print run, for
        ' example a preview followed by a real print, starting again from the first group.
        For Each g As OutputGroup In thisOutputDocument.DataGroups
            g.BeenPrinted = False
        Next
        thisOutputDocument.FooterCellsPrinted = False
        thisOutputDocument.BottomLeftandRightPrinted = False
    End Sub
    Private Sub thisDoc_EndPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles thisPrintDocument.EndPrint
        ' The total is PageNumber as reached, so it includes pages cleared for coming before
        ' FromPage.
        m_PageTotal = PageNumber
    End Sub
    Private Sub thisDoc_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles thisPrintDocument.PrintPage
        Try
            ' When a print range starts after page 1, several pages are rendered onto this one
            ' Graphics. Each page before FromPage is cleared to white and the loop goes round
            ' again. With FromPage 3, passes 1 and 2 are drawn and wiped, and pass 3 stays. With
            ' FromPage 0 or 1, each call renders one page.
            Do
                PageNumber += 1
                If PageNumber = 1 Then
                    ' All measuring happens here with the first page's Graphics.
                    ' e.MarginBounds.Top is a property, so VB passes a temporary copy ByRef, and
                    ' the result reaches later code only through yTopOfTable.
                    FirstPage(e, e.MarginBounds.Top)
                End If
                ' Pages in the first lap keep the table at the same height it has on page 1. From
                ' the second lap on, the table starts at the top margin.
                If PageNumber > SheetsAcross Then yTopOfTable = e.MarginBounds.Top

                ' The position of this page within its lap. With three sheets across, page 5 gives
                ' (5 - 1) Mod 3 = 1, the second sheet, which draws columns
                ' IndexOfFirstColumnOnPage(1) to IndexOfLastColumnOnPage(1).
                Dim PageThisLap As Integer = (PageNumber - 1) Mod SheetsAcross
                Dim yPos As Single = yTopOfTable
                Dim MorePagesToPrint As Boolean = False
                Dim drawAltBGColour As Boolean = False
                ' Header rows are repeated at the top of each page until every group is done, each
                ' time restricted to this sheet's columns.
                If AllDataGroupsPrinted = False Then
                    yPos += PrintDataGroup(New PointF(e.MarginBounds.Left, yPos), CellSizes_HeaderCells, thisOutputDocument.DataHeaderLines, e, DataHeaderFont, TableHeaderBGColour, _
                        IndexOfFirstColumnOnPage(PageThisLap), IndexOfLastColumnOnPage(PageThisLap), Enum_CellBorders.Top Or Enum_CellBorders.Bottom).Height
                End If
                ' Recording where groups start lets the fit test below tell whether a group is the
                ' first one on this page.
                Dim yTopOfGroups As Single = yPos
                For iGroup As Integer = 0 To (thisOutputDocument.DataGroups.Count - 1)
                    ' BeenPrinted is set only on the last sheet of a lap. So every sheet of a lap
                    ' starts again from the same group and, since the group heights do not depend
                    ' on the column range, fits the same run of groups with its own columns.
                    If thisOutputDocument.DataGroups(iGroup).BeenPrinted = False Then
                        ' Once one group fails to fit, no later group is tried on this page.
                        ' This keeps groups in order and never lets a smaller later group jump
                        ' ahead. A group taller than a page is drawn anyway, running past the
                        ' bottom, when it comes first on a page after the first lap, where the
                        ' table starts at the top margin and no later page has more room.
                        If MorePagesToPrint = False Then
                            ' A group fits if its total height ends at or above the page footer
                            ' line. For example, with the line at 984, a 90-high group at yPos 900
                            ' does not fit, which sets MorePagesToPrint and leaves the rest of the
                            ' groups for the next lap.
                            If WillFit(GetGroupDimensions(iGroup).Height, yPos, e) OrElse (yPos = yTopOfGroups AndAlso PageNumber > SheetsAcross) Then
                                Dim c As System.Drawing.Color = Color.White
                                ' The toggle flips for each group drawn on this page, so the first
                                ' group on a page is white and every second one grey, but only
                                ' when UseAltBG is on.
                                If thisOutputDocument.UseAltBG = True Then
                                    If drawAltBGColour = True Then c = AltBGColour
                                End If
                                drawAltBGColour = Not drawAltBGColour
                                yPos += PrintDataGroup(New PointF(e.MarginBounds.Left, yPos), _
                                    CellSizes_DataCells(iGroup), thisOutputDocument.DataGroups(iGroup), e, _
                                DataFont, c, IndexOfFirstColumnOnPage(PageThisLap), IndexOfLastColumnOnPage(PageThisLap), Enum_CellBorders.None).Height
                                ' Marking happens only on the last sheet, because earlier sheets
                                ' of the lap still have to draw this group's other columns.
                                If PageThisLap >= (SheetsAcross - 1) Then thisOutputDocument.DataGroups(iGroup).BeenPrinted = True
                                ' Set when the group just drawn is the last one and this is the
                                ' last sheet. A later group that fails to fit leaves it unchanged.
                                AllDataGroupsPrinted = (iGroup = (thisOutputDocument.DataGroups.Count - 1)) And (PageThisLap >= (SheetsAcross - 1))
                            Else
                                MorePagesToPrint = True
                            End If
                        End If
                    End If
                Next
                ' Another page is needed when a group was pushed to the next lap or when more
                ' sheets remain in this lap.
                e.HasMorePages = (MorePagesToPrint OrElse PageThisLap < (SheetsAcross - 1))
                If AllDataGroupsPrinted Then
                    ' Footer rows can only be reached once AllDataGroupsPrinted is set, which
                    ' happens on the last sheet of a lap, so they are drawn with that sheet's
                    ' columns and the flag below becomes true on the same page.
                    If thisOutputDocument.FooterCellsPrinted = False Then
                        yPos += PrintDataGroup(New PointF(e.MarginBounds.Left, yPos), CellSizes_FooterCells, thisOutputDocument.DataFooterLines, e, _
                            DataFooterFont, Color.White, IndexOfFirstColumnOnPage(PageThisLap), IndexOfLastColumnOnPage(PageThisLap), Enum_CellBorders.Top Or Enum_CellBorders.Bottom).Height
                        thisOutputDocument.FooterCellsPrinted = (PageThisLap = (SheetsAcross - 1))
                    End If
                    ' Whether any bottom corner lines exist. Without them the job ends on the page
                    ' where the groups finish.
                    Dim MorePage As Boolean = ((thisOutputDocument.BottomLeftLines.Count > 0) OrElse (thisOutputDocument.BottomRightLines.Count > 0))
                    If MorePage Then
                        ' Bottom corner lines are placed only on a page that is first in its lap.
                        ' On other sheets the job just continues until such a page comes round.
                        If PageThisLap = 0 Then
                            If thisOutputDocument.BottomLeftandRightPrinted = False Then
                                If MorePage Then
                                    ' The lines are drawn if they end above the page footer, or if
                                    ' yPos is within the top 20% of the margin bottom, even when
                                    ' they do not fit. With MarginBounds.Bottom at 1000, any yPos
                                    ' below 200 qualifies.
                                    If (yPos + GetBottomLeftandRightHeight(e) < (e.MarginBounds.Bottom - GetPageFooterDimensions(e).Height)) _
                                    OrElse (yPos < (e.MarginBounds.Bottom * 0.2)) Then
                                        'if there is room for the bottom left & right lines OR yPos is less than 20% down the page
                                        PrintBottomLeftAndRight(e, yPos)
                                        thisOutputDocument.BottomLeftandRightPrinted = True
                                    Else
                                        ' Later pages draw no header rows or groups because
                                        ' AllDataGroupsPrinted stays set. The lines are tried
                                        ' again on the next page whose PageThisLap is 0.
                                        e.HasMorePages = True
                                    End If
                                End If
                            End If
                        Else
                            If thisOutputDocument.BottomLeftandRightPrinted = False Then e.HasMorePages = True
                        End If
                    Else
                        ' AllDataGroupsPrinted is only set on the last sheet of a lap, so this
                        ' ends the job after that sheet.
                        e.HasMorePages = False
                    End If
                End If
                ' The page footer is drawn on every rendered page, including ones cleared below
                ' for coming before FromPage.
                PrintPageFooter(e)
                If (thisPrintDocument.PrinterSettings.PrintRange = Printing.PrintRange.SomePages) OrElse (thisPrintDocument.PrinterSettings.PrintRange = Printing.PrintRange.CurrentPage) Then
                    ' Rendering stops once ToPage is reached, even if content remains.
                    If PageNumber >= thisPrintDocument.PrinterSettings.ToPage Then
                        e.HasMorePages = False
                    End If
                End If
                If (thisPrintDocument.PrinterSettings.PrintRange = Printing.PrintRange.SomePages) OrElse (thisPrintDocument.PrinterSettings.PrintRange = Printing.PrintRange.CurrentPage) Then
                    If PageNumber < thisPrintDocument.PrinterSettings.FromPage Then
                        ' Wiping the page lets the next pass of the loop draw the following page
                        ' onto a blank surface.
                        e.Graphics.Clear(Color.White)
                    End If
                End If
            Loop Until (PageNumber >= thisPrintDocument.PrinterSettings.FromPage)
        Catch ipe As System.Drawing.Printing.InvalidPrinterException
            MessageBox.Show( _
                String.Format("You don't appear to have a valid default printer installed.{0}", ControlChars.NewLine) _
                & String.Format("{0} - {1}", ipe.[GetType](), ipe.Message), _
                Application.ProductName, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation)
        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds 6 units of horizontal padding to a measured size. For example, a text width of 94
    ''' becomes 100, and the height is left alone.
    ''' </summary>
    Private Shared Function AddMargin(ByVal sf As System.Drawing.SizeF) As System.Drawing.SizeF
        Return New System.Drawing.SizeF(sf.Width + 6.0F, sf.Height)
    End Function
    ''' <summary>
    ''' The bottom block is as tall as the taller of its two columns. Each line is measured against
    ''' the full margin width and the heights are added up.
    ''' </summary>
    Private Function GetBottomLeftandRightHeight(ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Single
        Dim leftHeight As Single = 0
        For i As Integer = 0 To thisOutputDocument.BottomLeftLines.Count - 1
            leftHeight += e.Graphics.MeasureString(thisOutputDocument.BottomLeftLines(i), BottomLeftandRightFont, e.MarginBounds.Width).Height
        Next

        Dim RightHeight As Single = 0
        For i As Integer = 0 To thisOutputDocument.BottomRightLines.Count - 1
            RightHeight += e.Graphics.MeasureString(thisOutputDocument.BottomRightLines(i), BottomLeftandRightFont, e.MarginBounds.Width).Height
        Next

        Return Math.Max(leftHeight, RightHeight)
    End Function
    ''' <summary>
    ''' Measures every header and data cell, then either squeezes the table into one sheet or keeps
    ''' natural widths that may spread across several sheets, depending on ConstrainToOneSheetWide.
    ''' </summary>
    Private Function GetColumnWidths(ByVal e As Printing.PrintPageEventArgs) As Single()
        Dim MaxWidth(0 To NumberOfColumns - 1) As Single
        Dim MeanWidth(0 To NumberOfColumns - 1) As Single
        Dim NoWrap(0 To NumberOfColumns - 1) As Boolean
        GetMaxAndMeanColWidths(MaxWidth, MeanWidth, NoWrap, e)

        If ConstrainToOneSheetWide Then
            Return GetConstrainedColWidths(MaxWidth, NoWrap, e)
        Else
            Return GetUnconstrainedColWidths(MaxWidth, MeanWidth, NoWrap, e)
        End If
    End Function
    ''' <summary>
    ''' Non-wrapping columns keep their widest content, scaled down in 5% steps until they leave
    ''' room. Wrapping columns share whatever is left. The factor used goes 1, 0.95, 0.9025 and so
    ''' on, and the loop stops after at most 14 passes, the last one using about 0.51.
    ''' </summary>
    Private Function GetConstrainedColWidths(ByVal MaxWidth() As Single, ByVal NoWrap() As Boolean, ByVal e As Printing.PrintPageEventArgs) As Single()
        Dim ColWidth(0 To NumberOfColumns - 1) As Single
        Dim RemainingWidth As Single
        Dim ShrinkFactor As Single = 1
        Dim TotalWidthToSplit As Single
        Do
            TotalWidthToSplit = 0
            RemainingWidth = e.MarginBounds.Width
            For iCol As Integer = 0 To NumberOfColumns - 1
                ' Only non-wrapping columns are scaled here. Wrapping columns just add up their
                ' unscaled widths for the split further down.
                If NoWrap(iCol) Then
                    ColWidth(iCol) = (MaxWidth(iCol) * ShrinkFactor)
                    RemainingWidth -= ColWidth(iCol)
                Else
                    TotalWidthToSplit += MaxWidth(iCol)
                End If
            Next
            ShrinkFactor = CSng(ShrinkFactor * 0.95)
        Loop Until (ShrinkFactor < 0.5) OrElse (RemainingWidth >= 0)

        ' Even 0.95 to the 13th power could not make the non-wrapping columns fit, so every column
        ' gets an equal share instead. For example, a margin width of 700 and 7 columns give just
        ' under 100 each, keeping the total slightly below the margin width.
        If RemainingWidth < 0 Then
            'table too wide to fit on page
            For iCol As Integer = 0 To NumberOfColumns - 1
                ColWidth(iCol) = CSng((e.MarginBounds.Width - 0.01) / NumberOfColumns)
            Next
        Else
            For iCol As Integer = 0 To (NumberOfColumns - 1)
                If NoWrap(iCol) = False Then
                    ' Wrapping columns split what is left in proportion to their widest
                    ' content. For example, 300 left and widths 200 and 400 give 100 and 200.
                    ' TotalWidthToSplit holds their unshrunk widths, so the shares add up to
                    ' exactly what is left.
                    ColWidth(iCol) = (RemainingWidth * MaxWidth(iCol)) / TotalWidthToSplit
                End If
            Next
        End If


        Return ColWidth
    End Function
    ''' <summary>
    ''' Builds one size table per group. Each cell is the column width wide and as tall as its
    ''' wrapped text plus any picture, and every cell in a row then takes the row's largest height.
    ''' </summary>
    Private Function GetDataCellSizes(ByVal e As Printing.PrintPageEventArgs) As List(Of SizeF(,))
        Dim Sizes As New List(Of SizeF(,))
        For iGroups As Integer = 0 To thisOutputDocument.DataGroups.Count - 1
            ' An empty group gives an array with no rows. GetGroupDimensions then reports a height
            ' of 0 for it, so it always passes the fit test.
            Dim AllSizes(0 To thisOutputDocument.DataGroups(iGroups).Count - 1, 0 To NumberOfColumns - 1) As SizeF
            For iRecords As Integer = 0 To thisOutputDocument.DataGroups(iGroups).Count - 1
                Dim largestHeight As Single = 0
                For iLine As Integer = 0 To (NumberOfColumns - 1)
                    Dim s As String = thisOutputDocument.DataGroups(iGroups)(iRecords)(iLine).ToString
                    Dim currSize As SizeF
                    ' The width is converted with CInt, so text wraps at the column width rounded
                    ' to a whole unit.
                    currSize = e.Graphics.MeasureString(s, DataHeaderFont, CInt(ColumnWidths(iLine)))
                    Dim currHeight As Single = currSize.Height + GetPictureSize(thisOutputDocument.DataGroups(iGroups)(iRecords)(iLine).Picture).Height
                    If currHeight > largestHeight Then largestHeight = currHeight
                    ' The stored width is the column width, not the text width, so the cells of a
                    ' row lie flush side by side.
                    AllSizes(iRecords, iLine) = New SizeF(ColumnWidths(iLine), currHeight)
                Next
                'now neaten up the heights
                For iLine As Integer = 0 To (NumberOfColumns - 1)
                    AllSizes(iRecords, iLine).Height = largestHeight
                Next
            Next
            Sizes.Add(AllSizes)
        Next
        Return Sizes
    End Function
    ''' <summary>
    ''' Same measuring as the header rows, but using DataFooterFont, the font the footer rows are
    ''' drawn with.
    ''' </summary>
    Private Function GetFooterCellSizes(ByVal e As Printing.PrintPageEventArgs) As SizeF(,)
        Dim Sizes(0 To thisOutputDocument.DataFooterLines.Count - 1, 0 To NumberOfColumns - 1) As SizeF
        For iFooter As Integer = 0 To thisOutputDocument.DataFooterLines.RowsInGroup - 1
            Dim largestHeight As Single = 0
            For iLine As Integer = 0 To (NumberOfColumns - 1)
                Dim s As String = thisOutputDocument.DataFooterLines(iFooter).Item(iLine).ToString
                Dim currSize As SizeF = e.Graphics.MeasureString(s, DataFooterFont, CInt(ColumnWidths(iLine)))
                Dim currHeight As Single = currSize.Height + GetPictureSize(thisOutputDocument.DataFooterLines(iFooter).Item(iLine).Picture).Height
                If currHeight > largestHeight Then largestHeight = currHeight
                Sizes(iFooter, iLine) = New SizeF(ColumnWidths(iLine), currHeight)
            Next
            'now neaten up the heights
            For iLine As Integer = 0 To (NumberOfColumns - 1)
                Sizes(iFooter, iLine).Height = largestHeight
            Next
        Next
        Return Sizes
    End Function
    ''' <summary>
    ''' A group's height is the sum of its row heights. Column 0 is read because every cell in a row
    ''' already shares that height. For example, rows of 20 and 35 give 55. The width is that of the
    ''' widest row.
    ''' </summary>
    Private Function GetGroupDimensions(ByVal iGroup As Integer) As SizeF
        Dim function_ReturnValue As SizeF = New SizeF(0, 0)
        For i As Integer = 0 To CellSizes_DataCells(iGroup).GetUpperBound(0)
            function_ReturnValue.Height += CellSizes_DataCells(iGroup)(i, 0).Height
            Dim currWidth As Single = 0
            For j As Integer = 0 To NumberOfColumns - 1
                currWidth += CellSizes_DataCells(iGroup)(i, j).Width
            Next
            If function_ReturnValue.Width < currWidth Then function_ReturnValue.Width = currWidth
        Next
        Return function_ReturnValue
    End Function
    ''' <summary>
    ''' Header rows are measured at the final ColumnWidths using DataHeaderFont, with each row's
    ''' cells evened out to its tallest one.
    ''' </summary>
    Private Function GetHeaderCellSizes(ByVal e As Printing.PrintPageEventArgs) As SizeF(,)
        Dim Sizes(0 To thisOutputDocument.DataHeaderLines.Count - 1, 0 To NumberOfColumns - 1) As SizeF
        For iheading As Integer = 0 To thisOutputDocument.DataHeaderLines.RowsInGroup - 1
            Dim largestHeight As Single = 0
            For iLine As Integer = 0 To (NumberOfColumns - 1)
                Dim s As String = thisOutputDocument.DataHeaderLines(iheading).Item(iLine).ToString
                Dim currSize As SizeF = e.Graphics.MeasureString(s, DataHeaderFont, CInt(ColumnWidths(iLine)))
                Dim currHeight As Single = currSize.Height + GetPictureSize(thisOutputDocument.DataHeaderLines(iheading).Item(iLine).Picture).Height
                If currHeight > largestHeight Then largestHeight = currHeight
                Sizes(iheading, iLine) = New SizeF(ColumnWidths(iLine), currHeight)
            Next
            'now neaten up the heights
            For iLine As Integer = 0 To (NumberOfColumns - 1)
                Sizes(iheading, iLine).Height = largestHeight
            Next
        Next
        Return Sizes
    End Function
    ''' <summary>
    ''' The page footer band is one line of PageFooterFont plus 2 units. The same height is used to
    ''' reserve space in WillFit and to place the footer in PrintPageFooter.
    ''' </summary>
    Private Function GetPageFooterDimensions(ByVal e As Printing.PrintPageEventArgs) As SizeF
        Dim testSize As SizeF = e.Graphics.MeasureString("ABC", PageFooterFont, e.MarginBounds.Width)
        Return New SizeF(e.MarginBounds.Width, (testSize.Height + 2))
    End Function
    ''' <summary>
    ''' A missing picture counts as zero size, so cells without one add nothing to the measured
    ''' height.
    ''' </summary>
    Private Shared Function GetPictureSize(ByVal Pic As System.Drawing.Image) As SizeF
        If Pic Is Nothing = False Then
            Return Pic.Size
        Else
            Return New SizeF(0, 0)
        End If
    End Function
    ''' <summary>
    ''' If the widest content of all columns fits the margin, those widths are used as they are.
    ''' Otherwise wrapping columns shrink to their mean plus 20% of the gap up to their maximum. For
    ''' example, a mean of 60 and a maximum of 160 give 80. Non-wrapping columns keep their maximum,
    ''' and SetPageBoundaryColumns may then spread the columns over several sheets.
    ''' </summary>
    Private Function GetUnconstrainedColWidths(ByVal MaxWidth() As Single, ByVal MeanWidths() As Single, ByVal NoWrap() As Boolean, ByVal e As Printing.PrintPageEventArgs) As Single()
        Dim totalMaxWidth As Single = 0
        For Each f As Single In MaxWidth
            totalMaxWidth += f
        Next
        If totalMaxWidth <= e.MarginBounds.Width Then
            Return MaxWidth
        Else
            Dim ColWidth(0 To NumberOfColumns - 1) As Single
            For iCol As Integer = 0 To MaxWidth.Length - 1
                If NoWrap(iCol) Then
                    ColWidth(iCol) = MaxWidth(iCol)
                Else
                    Dim testWidth As Single = MeanWidths(iCol) + (0.2F * (MaxWidth(iCol) - MeanWidths(iCol)))
                    If testWidth > MaxWidth(iCol) Then testWidth = MaxWidth(iCol)
                    ColWidth(iCol) = testWidth
                End If
            Next
            Return ColWidth
        End If
    End Function
    ''' <summary>
    ''' Draws the rows of g from TopLeft downward, restricted to absolute columns FromColumn to
    ''' ToColumn. It returns the width and height it covered, and callers use the height to advance
    ''' yPos.
    ''' </summary>
    Private Shared Function PrintDataGroup(ByVal TopLeft As PointF, ByVal CellSizes(,) As SizeF, ByVal g As OutputGroup, _
    ByVal e As Printing.PrintPageEventArgs, ByVal thisFont As System.Drawing.Font, ByVal thisBGColour As System.Drawing.Color, _
        ByVal FromColumn As Integer, ByVal ToColumn As Integer, ByVal theseBorders As Enum_CellBorders) As SizeF
        Dim currentYPos As Single = TopLeft.Y
        Dim rightHand As Single = 0
        For iRec As Integer = 0 To g.Count - 1
            Dim currentXPos As Single = TopLeft.X
            Dim largestYIncrement As Single = 0
            ' iCol counts from 0 within the sheet, and iCol + FromColumn is the absolute column
            ' used for both sizes and items.
            For iCol As Integer = 0 To ToColumn - FromColumn
                Dim thisCell As New RectangleF( _
                currentXPos, _
                currentYPos, _
                CellSizes(iRec, iCol + FromColumn).Width, _
                CellSizes(iRec, iCol + FromColumn).Height)
                Dim thisItem As RENDALOR.TALTETO.Outputs.OutputItem = g.Item(iRec).Item(iCol + FromColumn)
                    ' Of the border flags passed in, Left is kept only on the sheet's first cell
                    ' and Right only on its last cell. Top and Bottom pass through to every cell.
                    Dim CurrBorders As Enum_CellBorders = theseBorders
                    'don't print outside borders if it's not column 0 or col max
                    If iCol <> 0 Then CurrBorders = CurrBorders And (Enum_CellBorders.Top Or Enum_CellBorders.Bottom Or Enum_CellBorders.Right)
                    If iCol <> ToColumn - FromColumn Then CurrBorders = CurrBorders And (Enum_CellBorders.Top Or Enum_CellBorders.Bottom Or Enum_CellBorders.Left)
                    ' An item's own background colour overrides the row colour unless it is white.
                    If thisItem.BGColour <> System.Drawing.Color.White Then
                        PrintCell(thisItem.ToString, thisItem.Picture, thisFont, thisCell, thisItem.MyAlignment, e.Graphics, thisItem.BGColour, CurrBorders)
                    Else
                        PrintCell(thisItem.ToString, thisItem.Picture, thisFont, thisCell, thisItem.MyAlignment, e.Graphics, thisBGColour, CurrBorders)
                    End If
                currentXPos += thisCell.Width
                ' The row advances by its tallest cell. The heights were already evened out when
                ' measured.
                If thisCell.Height > largestYIncrement Then largestYIncrement = thisCell.Height
                If currentXPos > rightHand Then rightHand = currentXPos
            Next
            currentYPos += largestYIncrement
        Next
        Return New SizeF(rightHand - TopLeft.X, currentYPos - TopLeft.Y)
    End Function
    ''' <summary>
    ''' xPos is an anchor: the left edge for left alignment, the centre for centre alignment and the
    ''' right edge for right alignment. The text wraps at xWidth, and the returned height lets
    ''' callers stack lines. For example, right alignment at x 700 with a measured width of 120
    ''' places the box from 580.
    ''' </summary>
    Private Shared Function PrintInColumn(ByVal sText As String, ByVal fFont As System.Drawing.Font, ByVal xPos As Single, ByVal xWidth As Single, ByVal yPos As Single, ByVal align As RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment, ByVal g As System.Drawing.Graphics) As Single
        Dim thisRectSize As System.Drawing.SizeF = g.MeasureString(sText, fFont, CInt(xWidth))
        Dim thisRect As RectangleF
        Using thisStringFormat As New Drawing.StringFormat(Drawing.StringFormatFlags.LineLimit)
            thisStringFormat.Trimming = Drawing.StringTrimming.Word
            Select Case align
                Case OutputItem.PrintAlignment.left
                    thisStringFormat.Alignment = Drawing.StringAlignment.Near
                    thisRect = New RectangleF(xPos, yPos, thisRectSize.Width, thisRectSize.Height)
                Case OutputItem.PrintAlignment.centre
                    thisStringFormat.Alignment = Drawing.StringAlignment.Center
                    thisRect = New RectangleF(xPos - CSng(thisRectSize.Width / 2), yPos, thisRectSize.Width, thisRectSize.Height)
                Case OutputItem.PrintAlignment.right
                    thisStringFormat.Alignment = Drawing.StringAlignment.Far
                    thisRect = New RectangleF(xPos - thisRectSize.Width, yPos, thisRectSize.Width, thisRectSize.Height)
            End Select
            g.DrawString(sText, fFont, Drawing.Brushes.Black, thisRect, thisStringFormat)
        End Using
        Return thisRect.Height
    End Function
    ''' <summary>
    ''' The usable bottom is the margin bottom minus the page footer band. With a bottom of 1000 and
    ''' a footer of 16, anything ending at or above 984 fits.
    ''' </summary>
    Private Function WillFit(ByVal thisHeight As Single, ByVal yPos As Single, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        Dim PageFooterHeight As Single = GetPageFooterDimensions(e).Height
        Dim bottomLine As Single = (e.MarginBounds.Bottom - PageFooterHeight)
        Return (yPos + thisHeight) <= bottomLine
    End Function

    ''' <summary>
    ''' The order matters. Widths must be settled, split into sheets and widened before any cell
    ''' sizes are measured, because the size tables take their widths and wrap points from the final
    ''' ColumnWidths. yPos comes back advanced past the banner and top corner lines.
    ''' </summary>
    Private Sub FirstPage(ByVal e As Printing.PrintPageEventArgs, ByRef yPos As Single)
        ColumnWidths = GetColumnWidths(e)
        SetPageBoundaryColumns(ColumnWidths, e)
        RedistributeColumnWidthsToFillPages(e)
        CellSizes_HeaderCells = GetHeaderCellSizes(e)
        CellSizes_DataCells = GetDataCellSizes(e)
        CellSizes_FooterCells = GetFooterCellSizes(e)
        AllDataGroupsPrinted = False
        PrintBannerAndLogos(e, yPos) 'increments YPos by height of block printed
        PrintTopLeftAndTopRight(e, yPos) 'increments YPos by height of block printed
        ' A fixed 10-unit gap separates the top block from the table.
        yPos += 10.0F
        yTopOfTable = yPos
    End Sub

    ''' <summary>
    ''' Fills the caller's three arrays in place, since array elements passed ByVal are still
    ''' shared. A column is non-wrapping if any of its header or data items asks for it. Each item
    ''' is measured against the full margin width, so MaxWidth is its unwrapped width.
    ''' </summary>
    Private Sub GetMaxAndMeanColWidths(ByVal MaxWidth() As Single, ByVal MeanWidth() As Single, ByVal NoWrap() As Boolean, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        For iCol As Integer = 0 To (NumberOfColumns - 1)
            MaxWidth(iCol) = 0
            NoWrap(iCol) = False
            Dim thisCount As Integer = 0
            'consider the header lines
            For iHead As Integer = 0 To thisOutputDocument.DataHeaderLines.Count - 1
                Dim thisItem As RENDALOR.TALTETO.Outputs.OutputItem = thisOutputDocument.DataHeaderLines(iHead).Item(iCol)
                Dim thisSize As SizeF = AddMargin(e.Graphics.MeasureString(thisItem.ToString, DataHeaderFont, e.MarginBounds.Width))
                thisCount += 1
                If MaxWidth(iCol) < thisSize.Width Then MaxWidth(iCol) = thisSize.Width
                If thisItem.NoWrap = True Then NoWrap(iCol) = True
                ' A running mean. For widths 40, 60 and 80 the successive values are 40, 50 and
                ' 60. The first update multiplies the old value by 0, so it needs no reset.
                MeanWidth(iCol) = ((MeanWidth(iCol) * (thisCount - 1)) + thisSize.Width) / thisCount
            Next
            'consider the data lines
            For iGroup As Integer = 0 To (thisOutputDocument.DataGroups.Count - 1)
                For iRecord As Integer = 0 To thisOutputDocument.DataGroups(iGroup).Count - 1
                    Dim thisItem As RENDALOR.TALTETO.Outputs.OutputItem = thisOutputDocument.DataGroups(iGroup).Item(iRecord).Item(iCol)
                    Dim str As String = thisItem.ToString
                    Dim thisSize As SizeF = AddMargin(e.Graphics.MeasureString(str, DataFont, e.MarginBounds.Width))
                    Dim PictureSize As SizeF = New SizeF(0, 0)
                    thisCount += 1
                    If thisItem.Picture Is Nothing = False Then PictureSize.Width = thisItem.Picture.Width
                    If MaxWidth(iCol) < thisSize.Width Then MaxWidth(iCol) = thisSize.Width
                    If MaxWidth(iCol) < PictureSize.Width Then MaxWidth(iCol) = PictureSize.Width
                    If thisItem.NoWrap = True Then NoWrap(iCol) = True
                    ' A data item counts toward the mean with the larger of its text width and its
                    ' picture width.
                    If thisSize.Width >= PictureSize.Width Then
                        MeanWidth(iCol) = ((MeanWidth(iCol) * (thisCount - 1)) + thisSize.Width) / thisCount
                    Else
                        MeanWidth(iCol) = ((MeanWidth(iCol) * (thisCount - 1)) + PictureSize.Width) / thisCount
                    End If
                Next
            Next
        Next
    End Sub
    Private Sub PrintBannerAndLogos(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef yPos As Single)
        'checks size of logos. If there is room they are in a column left and right, otherwise top left n right
        'then the logos are shrunk so that they are all printed at the same height
        Dim HalfThePageWidth As Single = CSng(e.MarginBounds.Width / 2)
        Dim WidthRemainingForBanner As Single = e.MarginBounds.Width
        Dim TopLeftLogoWidth As Single = 0
        Dim TopLeftLogoHeight As Single = 0
        Dim TopRightLogoWidth As Single = 0
        Dim TopRightLogoHeight As Single = 0
        If thisOutputDocument.PrintLogoTopLeft Is Nothing = False Then
            TopLeftLogoWidth = thisOutputDocument.PrintLogoTopLeft.Width
            '10 is added to the height as some logos have high padding at the bottom
            TopLeftLogoHeight = thisOutputDocument.PrintLogoTopLeft.Height + 10.0F
            WidthRemainingForBanner -= TopLeftLogoWidth
            e.Graphics.DrawImage(thisOutputDocument.PrintLogoTopLeft, e.MarginBounds.X, yPos)
        End If
        If thisOutputDocument.PrintLogoTopRight Is Nothing = False Then
            TopRightLogoWidth = thisOutputDocument.PrintLogoTopRight.Width
            '10 is added to the height as some logos have high padding at the bottom
            TopRightLogoHeight = thisOutputDocument.PrintLogoTopRight.Height + 10.0F
            WidthRemainingForBanner -= TopRightLogoWidth
            e.Graphics.DrawImage(thisOutputDocument.PrintLogoTopRight, e.MarginBounds.X + e.MarginBounds.Width - TopRightLogoWidth, yPos)
        End If

        ' For example, with a margin width of 700 and two 200-wide logos, only 300 is left, which
        ' is less than 350. So the banner moves below the taller logo and spans the full width,
        ' while the logos stay where they were drawn.
        If WidthRemainingForBanner < HalfThePageWidth Then
            'banner would end up not wide enough.So start again.
            WidthRemainingForBanner = e.MarginBounds.Width
            ' don't print the logos on the top left and right
            TopLeftLogoWidth = 0
            TopRightLogoWidth = 0

            'increase yPos by greater of the two logo heights
            yPos += If((TopLeftLogoHeight > TopRightLogoHeight), TopLeftLogoHeight, TopRightLogoHeight)

            TopLeftLogoHeight = 0
            TopRightLogoHeight = 0
        End If

        Dim LargestHeight As Single = 0
        ' The centre of the banner area: left margin plus left logo width plus half the remaining
        ' width. For example, 50 + 150 + 400 / 2 = 400.
        Dim currX As Single = e.MarginBounds.X + TopLeftLogoWidth + CSng(WidthRemainingForBanner / 2)
        For i As Integer = 0 To thisOutputDocument.BannerLines.Count - 1
            If i = 0 Then
                ' Only the first line uses the larger font. LargestHeight is a running total here,
                ' and it also serves as the y offset for stacking the next line.
                LargestHeight += PrintInColumn(thisOutputDocument.BannerLines(i), BannerFontTopLineFont, currX, WidthRemainingForBanner, yPos, RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment.centre, e.Graphics)
            Else
                LargestHeight += PrintInColumn(thisOutputDocument.BannerLines(i), BannerFontSubsequentLines, currX, WidthRemainingForBanner, yPos + LargestHeight, RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment.centre, e.Graphics)
            End If
        Next
        ' The block is as tall as the stacked banner or the taller logo, whichever is greater.
        ' Logo heights already include their 10-unit pad.
        If TopLeftLogoHeight > LargestHeight Then LargestHeight = TopLeftLogoHeight
        If TopRightLogoHeight > LargestHeight Then LargestHeight = TopRightLogoHeight
        yPos += LargestHeight
    End Sub
    ''' <summary>
    ''' Left lines are anchored at the left margin and right lines at the right margin edge, each
    ''' wrapping at half the width. Each pair advances by its taller line. yPos is ByVal, so the
    ''' caller's position does not move.
    ''' </summary>
    Private Sub PrintBottomLeftAndRight(ByVal e As Printing.PrintPageEventArgs, ByVal yPos As Single)
        Dim MaxLines As Integer = thisOutputDocument.BottomLeftLines.Count
        If MaxLines < thisOutputDocument.BottomRightLines.Count Then MaxLines = thisOutputDocument.BottomRightLines.Count
        For i As Integer = 0 To MaxLines - 1
            Dim HeightLeft As Single
            If thisOutputDocument.BottomLeftLines.Count > i Then
                HeightLeft = PrintInColumn(thisOutputDocument.BottomLeftLines(i), BottomLeftandRightFont, e.MarginBounds.X, CSng(e.MarginBounds.Width / 2), yPos, RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment.left, e.Graphics)
            End If
            Dim HeightRight As Single
            If thisOutputDocument.BottomRightLines.Count > i Then
                HeightRight = PrintInColumn(thisOutputDocument.BottomRightLines(i), BottomLeftandRightFont, (e.MarginBounds.X + e.MarginBounds.Width), CSng(e.MarginBounds.Width / 2), yPos, RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment.right, e.Graphics)
            End If

            yPos += If((HeightLeft > HeightRight), HeightLeft, HeightRight)
        Next
    End Sub
    ''' <summary>
    ''' Fills the background unless it is white, draws any picture at the top with the cell's
    ''' alignment, puts the text in the space below it, and then draws the requested border lines
    ''' along the cell's outer edges.
    ''' </summary>
    Private Shared Sub PrintCell(ByVal sText As String, ByVal Pic As System.Drawing.Image, ByVal fFont As System.Drawing.Font, ByVal rect As RectangleF, ByVal align As RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment, ByVal g As System.Drawing.Graphics, ByVal bgColour As System.Drawing.Color, ByVal theseBorders As Enum_CellBorders)
        'Draw the background, borders, picture & text
        If bgColour <> Color.White Then
            g.FillRectangle(New SolidBrush(bgColour), rect)
        End If
        Dim AdjustedRect As RectangleF = rect
        Dim ImageReference As PointF
        If Pic Is Nothing = False Then
            'print the picture first
            Select Case align
                Case OutputItem.PrintAlignment.left
                    ImageReference = New PointF(rect.X, rect.Y)
                Case OutputItem.PrintAlignment.centre
                    ImageReference = New PointF(rect.X + CSng((rect.Width - Pic.Width) / 2), rect.Y)
                Case OutputItem.PrintAlignment.right
                    ImageReference = New PointF(rect.X + rect.Width - Pic.Width, rect.Y)
            End Select
            g.DrawImage(Pic, ImageReference)

            ' Text starts below the picture, so a picture taller than the cell leaves a negative
            ' height for the text.
            AdjustedRect = New RectangleF(rect.X, rect.Y + Pic.Height, rect.Width, rect.Height - Pic.Height)
        End If
        Using thisStringFormat As New Drawing.StringFormat(Drawing.StringFormatFlags.LineLimit)
            thisStringFormat.Trimming = Drawing.StringTrimming.Word
            Select Case align
                Case OutputItem.PrintAlignment.left
                    thisStringFormat.Alignment = Drawing.StringAlignment.Near
                Case OutputItem.PrintAlignment.centre
                    thisStringFormat.Alignment = Drawing.StringAlignment.Center
                Case OutputItem.PrintAlignment.right
                    thisStringFormat.Alignment = Drawing.StringAlignment.Far
            End Select
            g.DrawString( _
                sText, _
                fFont, _
                Drawing.Brushes.Black, _
                AdjustedRect, _
                thisStringFormat)
        End Using

        If (theseBorders And Enum_CellBorders.Top) = Enum_CellBorders.Top Then g.DrawLine(Pens.Black, rect.Left, rect.Top, rect.Right, rect.Top)
        If (theseBorders And Enum_CellBorders.Bottom) = Enum_CellBorders.Bottom Then g.DrawLine(Pens.Black, rect.Left, rect.Bottom, rect.Right, rect.Bottom)
        If (theseBorders And Enum_CellBorders.Left) = Enum_CellBorders.Left Then g.DrawLine(Pens.Black, rect.Left, rect.Top, rect.Left, rect.Bottom)
        If (theseBorders And Enum_CellBorders.Right) = Enum_CellBorders.Right Then g.DrawLine(Pens.Black, rect.Right, rect.Top, rect.Right, rect.Bottom)
    End Sub
    ''' <summary>
    ''' Draws a rule above the footer band, then splits it into thirds: the date and time the page
    ''' is rendered, the version text, and the page number.
    ''' </summary>
    Private Sub PrintPageFooter(ByVal e As Printing.PrintPageEventArgs)
        Dim PageFooterSize As SizeF = GetPageFooterDimensions(e)
        ' With a margin bottom of 1000 and a band of 16, the rule sits at 982 and the text runs
        ' from 984 to 1000.
        Dim yPos As Single = e.MarginBounds.Bottom - PageFooterSize.Height - 2
        e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, yPos, e.MarginBounds.Right, yPos)
        Dim ThisString As String = String.Format("{0} at {1}", Now.ToLongDateString, Now.ToShortTimeString)
        Dim AreaLeft As RectangleF = New RectangleF(e.MarginBounds.Left, yPos + 2, CSng(e.MarginBounds.Width / 3), PageFooterSize.Height)
        PrintCell(ThisString, Nothing, PageFooterFont, AreaLeft, OutputItem.PrintAlignment.left, e.Graphics, Color.White, Enum_CellBorders.None)
        Dim AreaMiddle As RectangleF = New RectangleF(CSng(AreaLeft.Right + 1), yPos + 2, CSng(e.MarginBounds.Width / 3), PageFooterSize.Height)
        PrintCell( _
            "RENDALOR's Race Results v" & m_RENDALORVersion, _
            Nothing, _
            PageFooterFont, _
            AreaMiddle, _
            OutputItem.PrintAlignment.centre, _
            e.Graphics, _
            Color.White, _
            Enum_CellBorders.None)
        ' PageNumber includes pages cleared before FromPage, so the number matches the page's
        ' position in the whole document.
        ThisString = String.Format("Page {0}", PageNumber)
        Dim AreaRight As RectangleF = New RectangleF(CSng(AreaMiddle.Right + 1), yPos + 2, CSng(e.MarginBounds.Width / 3), PageFooterSize.Height)
        PrintCell(ThisString, Nothing, PageFooterFont, AreaRight, OutputItem.PrintAlignment.right, e.Graphics, Color.White, Enum_CellBorders.None)
    End Sub
    ''' <summary>
    ''' Top-left lines are anchored at the left margin and top-right lines at the right margin edge.
    ''' Each pair advances yPos, which is ByRef, by its taller line.
    ''' </summary>
    Private Sub PrintTopLeftAndTopRight(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByRef yPos As Single)
        Dim MaxLines As Integer = thisOutputDocument.TopLeftLines.Count
        If MaxLines < thisOutputDocument.TopRightLines.Count Then MaxLines = thisOutputDocument.TopRightLines.Count
        For i As Integer = 0 To MaxLines - 1
            Dim HeightLeft As Single
            If thisOutputDocument.TopLeftLines.Count > i Then
                HeightLeft = PrintInColumn(thisOutputDocument.TopLeftLines(i), TopLeftandRightFont, e.MarginBounds.X, CSng(e.MarginBounds.Width / 2), yPos, RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment.left, e.Graphics)
            End If
            Dim HeightRight As Single
            If thisOutputDocument.TopRightLines.Count > i Then
                HeightRight = PrintInColumn(thisOutputDocument.TopRightLines(i), TopLeftandRightFont, e.MarginBounds.X + e.MarginBounds.Width, CSng(e.MarginBounds.Width / 2), yPos, RENDALOR.TALTETO.Outputs.OutputItem.PrintAlignment.right, e.Graphics)
            End If

            yPos += If((HeightLeft > HeightRight), HeightLeft, HeightRight)
        Next
    End Sub
    ''' <summary>
    ''' Spreads any spare margin width equally over a sheet's columns. For example, 60 spare over 3
    ''' columns adds 20 to each. The body runs for sheet 0 first, so with one sheet across, only
    ''' sheet 0 is processed.
    ''' </summary>
    Private Sub RedistributeColumnWidthsToFillPages(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim iSheet As Integer = 0
        Do
            Dim SpareWidth As Single = e.MarginBounds.Width
            For i As Integer = Me.IndexOfFirstColumnOnPage(iSheet) To Me.IndexOfLastColumnOnPage(iSheet)
                SpareWidth -= Me.ColumnWidths(i)
            Next
            ' Spare width is negative when a single column is wider than the page. Nothing is
            ' taken away then.
            If SpareWidth > 0 Then
                'we have to redistribute space to fill the gap
                Dim NumberOfColumnsOnThisSheet As Integer = Me.IndexOfLastColumnOnPage(iSheet) - Me.IndexOfFirstColumnOnPage(iSheet) + 1
                Dim SpaceToAddToEachColumn As Single = SpareWidth / NumberOfColumnsOnThisSheet
                For j As Integer = Me.IndexOfFirstColumnOnPage(iSheet) To Me.IndexOfLastColumnOnPage(iSheet)
                    Me.ColumnWidths(j) += SpaceToAddToEachColumn
                Next
            End If
            iSheet += 1
        Loop While iSheet < Me.SheetsAcross - 1
    End Sub
    ''' <summary>
    ''' Heading and banner fonts are fixed, the table's header and data fonts follow the document's
    ''' DataFontSize, and footer text uses a fixed 8 points.
    ''' </summary>
    Private Sub SetFonts()
        ' BaseFont only supplies the family name. Each field is its own Font, so disposing
        ' BaseFont at the end of the Using block leaves them usable.
        Using BaseFont As New System.Drawing.Font("Times New Roman", 10.0F, FontStyle.Regular)
            BannerFontTopLineFont = New Font(BaseFont.Name, 18.0F, FontStyle.Bold)
            BannerFontSubsequentLines = New Font(BaseFont.Name, 14.0F, FontStyle.Bold)
            TopLeftandRightFont = New Font(BaseFont.Name, 10.0F, FontStyle.Bold)
            Select Case thisOutputDocument.DataFontSize
                Case OutputItem.PrintFontSize.Normal
                    DataHeaderFont = New Font(BaseFont.Name, 10.0F, FontStyle.Bold)
                    DataFont = New Font(BaseFont.Name, 10.0F, FontStyle.Regular)
                Case OutputItem.PrintFontSize.Small
                    DataHeaderFont = New Font(BaseFont.Name, 9.0F, FontStyle.Bold)
                    DataFont = New Font(BaseFont.Name, 9.0F, FontStyle.Regular)
                Case OutputItem.PrintFontSize.Smallest
                    DataHeaderFont = New Font(BaseFont.Name, 8.0F, FontStyle.Bold)
                    DataFont = New Font(BaseFont.Name, 8.0F, FontStyle.Regular)
                Case OutputItem.PrintFontSize.Large
                    DataHeaderFont = New Font(BaseFont.Name, 12.0F, FontStyle.Bold)
                    DataFont = New Font(BaseFont.Name, 12.0F, FontStyle.Regular)
                Case OutputItem.PrintFontSize.Largest
                    DataHeaderFont = New Font(BaseFont.Name, 14.0F, FontStyle.Bold)
                    DataFont = New Font(BaseFont.Name, 14.0F, FontStyle.Regular)

            End Select
            DataFooterFont = New Font(BaseFont.Name, 8.0F, FontStyle.Regular)
            BottomLeftandRightFont = New Font(BaseFont.Name, 8.0F, FontStyle.Regular)
            PageFooterFont = New Font(BaseFont.Name, 8.0F, FontStyle.Regular)
        End Using
    End Sub
    ''' <summary>
    ''' Adds columns to a sheet greedily until the next one would overflow, and a column wider than
    ''' the page still gets a sheet of its own. With a margin width of 700 and widths 300, 300, 200
    ''' and 500, sheet 0 holds columns 0 to 1 and sheet 1 holds columns 2 to 3. When constrained,
    ''' there is a single sheet with every column.
    ''' </summary>
    Private Sub SetPageBoundaryColumns(ByVal ColumnWidths() As Single, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ReDim IndexOfFirstColumnOnPage(0)
        ReDim IndexOfLastColumnOnPage(0)
        IndexOfFirstColumnOnPage(0) = 0
        IndexOfLastColumnOnPage(0) = Me.NumberOfColumns - 1
        If Me.ConstrainToOneSheetWide = False Then
            Dim SheetNumber As Integer = 1
            Dim WidthThisSheet As Single = 0
            Dim NumberOfColumnsAddedThisPage As Integer = 0
            For i As Integer = 0 To ColumnWidths.Length - 1
                ' The check on NumberOfColumnsAddedThisPage being 0 puts at least one column on
                ' every sheet, however wide it is.
                If (WidthThisSheet + ColumnWidths(i)) <= e.MarginBounds.Width OrElse NumberOfColumnsAddedThisPage = 0 Then
                    'adding this column will still fit on this page
                    WidthThisSheet += ColumnWidths(i)
                    NumberOfColumnsAddedThisPage += 1
                Else
                    'end of the page, start a new one
                    IndexOfLastColumnOnPage(SheetNumber - 1) = (i - 1)
                    SheetNumber += 1
                    ReDim Preserve IndexOfFirstColumnOnPage(SheetNumber - 1)
                    ' IndexOfLastColumnOnPage gets one slot per column. That is enough for any
                    ' sheet count because each sheet holds at least one column, and SheetsAcross
                    ' reads the length of IndexOfFirstColumnOnPage instead.
                    ReDim Preserve IndexOfLastColumnOnPage(Me.NumberOfColumns - 1)
                    IndexOfFirstColumnOnPage(SheetNumber - 1) = i
                    ' The new sheet runs to the last column for now, and a later break cuts it
                    ' short.
                    IndexOfLastColumnOnPage(SheetNumber - 1) = (Me.NumberOfColumns - 1)
                    'this column is the first one on the new page
                    WidthThisSheet = ColumnWidths(i)
                    NumberOfColumnsAddedThisPage = 1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Chooses between squeezing every column onto one sheet and spreading columns over sheets
    ''' across. It is read when measuring on the first page of each run.
    ''' </summary>
    Public Property ConstrainToOneSheetWide() As Boolean
    Public ReadOnly Property doc() As Printing.PrintDocument
        Get
            Return thisPrintDocument
        End Get
    End Property
    ''' <summary>
    ''' Holds the count from EndPrint, so it is 0 until a print run finishes.
    ''' </summary>
    Public ReadOnly Property PageTotal() As Integer
        Get
            Return m_PageTotal
        End Get
    End Property
    ''' <summary>
    ''' Depends on IndexOfFirstColumnOnPage, which is filled on the first page of a print run.
    ''' </summary>
    Public ReadOnly Property SheetsAcross() As Integer
        Get
            Return IndexOfFirstColumnOnPage.Length
        End Get
    End Property

    ''' <summary>
    ''' Flags are combined with Or and tested with And, as PrintDataGroup and PrintCell do.
    ''' </summary>
    <Flags()> _
    Public Enum Enum_CellBorders As Int32
        None = 0
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
    End Enum

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Releases the eight fonts made in SetFonts. The PrintDocument passed in is not disposed
        ' here.
        If Not Me.disposedValue Then
            If disposing Then
                BannerFontSubsequentLines.Dispose()
                BannerFontTopLineFont.Dispose()
                BottomLeftandRightFont.Dispose()
                DataFont.Dispose()
                DataFooterFont.Dispose()
                DataHeaderFont.Dispose()
                PageFooterFont.Dispose()
                TopLeftandRightFont.Dispose()
            End If
        End If
        ' Set outside the check, so a second call finds it true and releases nothing more.
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
