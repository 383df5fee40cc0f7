' Stand-in for the commercial FlexCel library (TMS Software), built on NPOI.
' NpoiIO moves the in-memory workbook of XlsFile to and from NPOI: Read takes any .xls/.xlsx
' workbook NPOI can open, Write builds an HSSF (.xls) or XSSF (.xlsx) workbook with the cells,
' formats (fonts, borders, fills, alignment, number formats), row formats, merges, comments,
' column widths and row heights.
Option Strict On

Imports System.IO
Imports FlexCel.Core
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.HSSF.UserModel
Imports NPOI.XSSF.UserModel

Namespace FlexCel.XlsAdapter

    Friend NotInheritable Class NpoiIO

        Private Sub New()
        End Sub

#Region " Read "

        Public Shared Sub Read(ByVal xls As XlsFile, ByVal aStream As Stream)
            Dim wb As IWorkbook = WorkbookFactory.Create(aStream)
            Dim styleXF As New Dictionary(Of Short, Integer)
            For si As Integer = 0 To wb.NumberOfSheets - 1
                Dim ns As ISheet = wb.GetSheetAt(si)
                Dim sh As New XlsSheet(ns.SheetName)
                xls.Sheets.Add(sh)
                sh.DefaultColWidth = ns.DefaultColumnWidth
                sh.DefaultRowHeight = ns.DefaultRowHeight
                sh.Landscape = ns.PrintSetup.Landscape
                If ns.FitToPage Then
                    sh.FitToWidth = ns.PrintSetup.FitWidth
                    sh.FitToHeight = ns.PrintSetup.FitHeight
                End If
                Dim maxCol As Integer = -1
                Dim rows As IEnumerator = ns.GetRowEnumerator
                While rows.MoveNext
                    Dim row As IRow = DirectCast(rows.Current, IRow)
                    Dim r As Integer = row.RowNum + 1
                    If row.IsFormatted AndAlso row.RowStyle IsNot Nothing Then
                        sh.RowFormats(r) = XFOf(xls, wb, row.RowStyle, styleXF)
                    End If
                    If row.Height <> ns.DefaultRowHeight Then sh.RowHeights(r) = row.Height
                    For Each cell As ICell In row.Cells
                        Dim c As XlsCell = sh.GetOrAddCell(r, cell.ColumnIndex + 1)
                        c.Value = ValueOf(cell)
                        c.XF = XFOf(xls, wb, cell.CellStyle, styleXF)
                        If cell.CellComment IsNot Nothing AndAlso cell.CellComment.String IsNot Nothing Then
                            sh.Comments(XlsSheet.CellKey(r, cell.ColumnIndex + 1)) = cell.CellComment.String.String
                        End If
                        If cell.ColumnIndex > maxCol Then maxCol = cell.ColumnIndex
                    Next
                End While
                For col As Integer = 0 To Math.Max(maxCol, 25)
                    sh.ColWidths(col + 1) = CInt(ns.GetColumnWidth(col))
                    Dim cs As ICellStyle = ns.GetColumnStyle(col)
                    If cs IsNot Nothing AndAlso cs.Index <> 0 Then sh.ColFormats(col + 1) = XFOf(xls, wb, cs, styleXF)
                Next
                For i As Integer = 0 To ns.NumMergedRegions - 1
                    Dim m As CellRangeAddress = ns.GetMergedRegion(i)
                    sh.Merges.Add(New XlsRange With {.Row1 = m.FirstRow + 1, .Col1 = m.FirstColumn + 1, .Row2 = m.LastRow + 1, .Col2 = m.LastColumn + 1})
                Next
            Next
            If xls.Sheets.Count > 0 Then xls.ActiveSheet = Math.Min(wb.ActiveSheetIndex + 1, xls.Sheets.Count)
        End Sub

        Private Shared Function ValueOf(ByVal cell As ICell) As Object
            Dim t As CellType = cell.CellType
            ' A formula cell is read as its cached result only, so the formula itself is lost.
            ' FlexCel's XlsFile instead gives a TFormula for such a cell. Error and blank results
            ' come back as Nothing.
            If t = CellType.Formula Then t = cell.CachedFormulaResultType
            Select Case t
                Case CellType.Numeric
                    Return cell.NumericCellValue
                Case CellType.String
                    Dim s As String = cell.StringCellValue
                    Return If(String.IsNullOrEmpty(s), Nothing, s)
                Case CellType.Boolean
                    Return cell.BooleanCellValue
                Case Else
                    Return Nothing
            End Select
        End Function

        Private Shared Function XFOf(ByVal xls As XlsFile, ByVal wb As IWorkbook, ByVal st As ICellStyle, ByVal cache As Dictionary(Of Short, Integer)) As Integer
            If st Is Nothing Then Return 0
            Dim xf As Integer
            If cache.TryGetValue(st.Index, xf) Then Return xf
            xf = xls.AddFormat(FormatOf(wb, st))
            cache.Add(st.Index, xf)
            Return xf
        End Function

        Private Shared Function FormatOf(ByVal wb As IWorkbook, ByVal st As ICellStyle) As TFlxFormat
            Dim f As New TFlxFormat
            Dim font As IFont = st.GetFont(wb)
            If font IsNot Nothing Then
                f.Font.Name = font.FontName
                f.Font.Size20 = CInt(font.FontHeight)
                f.Font.Style = If(font.IsBold, TFlxFontStyles.Bold, TFlxFontStyles.None) Or If(font.IsItalic, TFlxFontStyles.Italic, TFlxFontStyles.None)
                f.Font.Color = FontColorOf(wb, font)
            End If
            f.Borders.Top.Style = BorderOf(st.BorderTop)
            f.Borders.Right.Style = BorderOf(st.BorderRight)
            f.Borders.Bottom.Style = BorderOf(st.BorderBottom)
            f.Borders.Left.Style = BorderOf(st.BorderLeft)
            f.Borders.Top.Color = IndexedColorOf(wb, st.TopBorderColor)
            f.Borders.Right.Color = IndexedColorOf(wb, st.RightBorderColor)
            f.Borders.Bottom.Color = IndexedColorOf(wb, st.BottomBorderColor)
            f.Borders.Left.Color = IndexedColorOf(wb, st.LeftBorderColor)
            Dim pattern As FillPattern = FillPattern.NoFill
            Try
                pattern = st.FillPattern
            Catch ex As InvalidOperationException ' NPOI throws on a fill without a pattern type, which is no fill
            End Try
            If pattern = FillPattern.SolidForeground Then
                f.FillPattern.Pattern = TFlxPatternStyle.Solid
                f.FillPattern.FgColor = ColorOf(st.FillForegroundColorColor)
            End If
            Select Case st.Alignment
                Case HorizontalAlignment.Left : f.HAlignment = THFlxAlignment.left
                Case HorizontalAlignment.Center, HorizontalAlignment.CenterSelection : f.HAlignment = THFlxAlignment.center
                Case HorizontalAlignment.Right : f.HAlignment = THFlxAlignment.right
                Case Else : f.HAlignment = THFlxAlignment.general
            End Select
            Select Case st.VerticalAlignment
                Case VerticalAlignment.Top : f.VAlignment = TVFlxAlignment.top
                Case VerticalAlignment.Center : f.VAlignment = TVFlxAlignment.center
                Case Else : f.VAlignment = TVFlxAlignment.bottom
            End Select
            f.WrapText = st.WrapText
            Dim fmt As String = st.GetDataFormatString
            f.Format = If(String.IsNullOrEmpty(fmt) OrElse String.Equals(fmt, "General", StringComparison.OrdinalIgnoreCase), String.Empty, fmt)
            Return f
        End Function

        Private Shared Function BorderOf(ByVal b As BorderStyle) As TFlxBorderStyle
            Select Case b
                Case BorderStyle.None : Return TFlxBorderStyle.None
                Case BorderStyle.Double : Return TFlxBorderStyle.Double
                Case BorderStyle.Medium, BorderStyle.Thick, BorderStyle.MediumDashed, BorderStyle.MediumDashDot, BorderStyle.MediumDashDotDot, BorderStyle.SlantedDashDot
                    Return TFlxBorderStyle.Medium
                Case Else : Return TFlxBorderStyle.Thin
            End Select
        End Function

        Private Shared Function ColorOf(ByVal c As IColor) As TExcelColor
            If c Is Nothing Then Return TExcelColor.Automatic
            Dim rgb As Byte() = c.RGB
            If rgb Is Nothing OrElse rgb.Length < 3 Then Return TExcelColor.Automatic
            Dim o As Integer = rgb.Length - 3 ' ARGB arrays carry alpha first
            Return TExcelColor.FromArgb((CInt(rgb(o)) << 16) Or (CInt(rgb(o + 1)) << 8) Or rgb(o + 2))
        End Function

        Private Shared Function IndexedColorOf(ByVal wb As IWorkbook, ByVal index As Short) As TExcelColor
            If index = 0 OrElse index = IndexedColors.Automatic.Index OrElse index = &H7FFFS Then Return TExcelColor.Automatic
            If TypeOf wb Is HSSFWorkbook Then
                Dim c As NPOI.HSSF.Util.HSSFColor = DirectCast(wb, HSSFWorkbook).GetCustomPalette.GetColor(index)
                Return ColorOf(c)
            End If
            Dim ic As IndexedColors = IndexedColors.ValueOf(index)
            If ic Is Nothing Then Return TExcelColor.Automatic
            Return ColorOf(New XSSFColor(ic.RGB))
        End Function

        Private Shared Function FontColorOf(ByVal wb As IWorkbook, ByVal font As IFont) As TExcelColor
            If TypeOf font Is XSSFFont Then
                Dim xc As XSSFColor = DirectCast(font, XSSFFont).GetXSSFColor
                If xc Is Nothing OrElse xc.IsAuto Then Return TExcelColor.Automatic
                If xc.IsIndexed Then Return IndexedColorOf(wb, xc.Indexed)
                Return ColorOf(xc)
            End If
            Return IndexedColorOf(wb, font.Color)
        End Function

#End Region

#Region " Write "

        Public Shared Sub Write(ByVal xls As XlsFile, ByVal aStream As Stream, ByVal asXls As Boolean)
            Dim wb As IWorkbook
            If asXls Then wb = New HSSFWorkbook Else wb = New XSSFWorkbook
            Dim w As New StyleWriter(wb, xls.Formats)
            Dim usedNames As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each sh As XlsSheet In xls.Sheets
                Dim name As String = sh.Name
                Dim n As Integer = 1
                While usedNames.Contains(name)
                    n += 1
                    Dim suffix As String = String.Format(" ({0})", n)
                    name = sh.Name.Substring(0, Math.Min(sh.Name.Length, 31 - suffix.Length)) & suffix
                End While
                usedNames.Add(name)
                WriteSheet(wb, wb.CreateSheet(name), sh, w)
            Next
            ' The first sheet is always written as the active one, and xls.ActiveSheet is ignored.
            ' FlexCel saves the sheet set in ActiveSheet as the selected one.
            If wb.NumberOfSheets > 0 Then wb.SetActiveSheet(0)
            wb.Write(aStream)
        End Sub

        Private Shared Sub WriteSheet(ByVal wb As IWorkbook, ByVal ns As ISheet, ByVal sh As XlsSheet, ByVal w As StyleWriter)
            If sh.DefaultRowHeight > 0 Then ns.DefaultRowHeight = sh.DefaultRowHeight
            If sh.DefaultColWidth > 0 Then ns.DefaultColumnWidth = sh.DefaultColWidth
            ns.PrintSetup.Landscape = sh.Landscape
            If sh.FitToWidth >= 0 Then
                ns.FitToPage = True
                ns.PrintSetup.FitWidth = sh.FitToWidth
                ns.PrintSetup.FitHeight = sh.FitToHeight
            End If
            For Each kv As KeyValuePair(Of Integer, Integer) In sh.ColWidths
                ns.SetColumnWidth(kv.Key - 1, Math.Min(kv.Value, 255 * 256))
            Next
            For Each kv As KeyValuePair(Of Integer, Integer) In sh.ColFormats
                ns.SetDefaultColumnStyle(kv.Key - 1, w.StyleOf(kv.Value))
            Next
            Dim rowNumbers As New SortedSet(Of Integer)(sh.Rows.Keys)
            rowNumbers.UnionWith(sh.RowFormats.Keys)
            rowNumbers.UnionWith(sh.RowHeights.Keys)
            For Each r As Integer In rowNumbers
                Dim row As IRow = ns.CreateRow(r - 1)
                Dim height As Short
                If sh.RowHeights.TryGetValue(r, height) Then row.Height = height
                Dim rowXF As Integer
                If sh.RowFormats.TryGetValue(r, rowXF) Then row.RowStyle = w.StyleOf(rowXF)
                Dim cells As SortedDictionary(Of Integer, XlsCell) = Nothing
                If sh.Rows.TryGetValue(r, cells) Then
                    For Each ckv As KeyValuePair(Of Integer, XlsCell) In cells
                        Dim cell As ICell = row.CreateCell(ckv.Key - 1)
                        Dim v As Object = ckv.Value.Value
                        If TypeOf v Is String Then
                            cell.SetCellValue(DirectCast(v, String))
                        ElseIf TypeOf v Is Double Then
                            cell.SetCellValue(DirectCast(v, Double))
                        ElseIf TypeOf v Is Boolean Then
                            cell.SetCellValue(DirectCast(v, Boolean))
                        End If
                        cell.CellStyle = w.StyleOf(sh.VisibleXF(r, ckv.Key))
                    Next
                End If
            Next
            For Each m As XlsRange In sh.Merges
                ns.AddMergedRegion(New CellRangeAddress(m.Row1 - 1, m.Row2 - 1, m.Col1 - 1, m.Col2 - 1))
            Next
            If sh.Comments.Count > 0 Then
                Dim patriarch As IDrawing = ns.CreateDrawingPatriarch
                Dim helper As ICreationHelper = wb.GetCreationHelper
                For Each kv As KeyValuePair(Of Long, String) In sh.Comments
                    Dim r As Integer = CInt(kv.Key \ 100000L) - 1
                    Dim c As Integer = CInt(kv.Key Mod 100000L) - 1
                    Dim anchor As IClientAnchor = helper.CreateClientAnchor
                    anchor.Col1 = c + 1 : anchor.Col2 = c + 4
                    anchor.Row1 = r : anchor.Row2 = r + 3
                    Dim comment As IComment = patriarch.CreateCellComment(anchor)
                    comment.String = helper.CreateRichTextString(kv.Value)
                    Dim row As IRow = If(ns.GetRow(r), ns.CreateRow(r))
                    Dim cell As ICell = If(row.GetCell(c), row.CreateCell(c))
                    cell.CellComment = comment
                Next
            End If
            ' Autofit here uses NPOI's AutoSizeColumn and scales the result by the stored factor.
            ' If NPOI cannot measure the fonts, it falls back to the character count of the
            ' longest unmerged value. FlexCel measures each cell's text with its own font. Either
            ' way, the width is clamped to between 256 (one character) and 255 × 256.
            For Each kv As KeyValuePair(Of Integer, Single) In sh.Autofit
                Dim col As Integer = kv.Key - 1
                Dim width As Double
                Try
                    ns.AutoSizeColumn(col, False)
                    width = ns.GetColumnWidth(col)
                Catch ex As Exception
                    width = EstimateWidth(sh, kv.Key)
                End Try
                width *= kv.Value
                If width < 256 Then width = 256
                ns.SetColumnWidth(col, CInt(Math.Min(width, 255 * 256)))
            Next
        End Sub

        ''' <summary>Width (1/256 of a character) from the longest text in a column, for when NPOI cannot measure fonts.</summary>
        Private Shared Function EstimateWidth(ByVal sh As XlsSheet, ByVal col As Integer) As Double
            Dim longest As Integer = 0
            For Each kv As KeyValuePair(Of Integer, SortedDictionary(Of Integer, XlsCell)) In sh.Rows
                Dim c As XlsCell = Nothing
                If kv.Value.TryGetValue(col, c) AndAlso c.Value IsNot Nothing Then
                    Dim inMerge As Boolean = sh.Merges.Exists(Function(m) m.Row1 <= kv.Key AndAlso m.Row2 >= kv.Key AndAlso m.Col1 <= col AndAlso m.Col2 >= col)
                    If Not inMerge Then longest = Math.Max(longest, c.Value.ToString.Length)
                End If
            Next
            Return (longest + 1) * 256.0
        End Function

        ''' <summary>Turns the XlsFile formats into NPOI cell styles (one per format, fonts shared).</summary>
        Private Class StyleWriter

            Private ReadOnly wb As IWorkbook
            Private ReadOnly formats As List(Of TFlxFormat)
            Private ReadOnly styles As New Dictionary(Of Integer, ICellStyle)
            Private ReadOnly fonts As New Dictionary(Of String, IFont)
            Private nextCustomColour As Short = &H3F

            Public Sub New(ByVal workbook As IWorkbook, ByVal theseFormats As List(Of TFlxFormat))
                wb = workbook
                formats = theseFormats
            End Sub

            Public Function StyleOf(ByVal xf As Integer) As ICellStyle
                Dim st As ICellStyle = Nothing
                If styles.TryGetValue(xf, st) Then Return st
                Dim f As TFlxFormat = formats(xf)
                st = wb.CreateCellStyle
                st.SetFont(FontOf(f.Font))
                Select Case f.HAlignment
                    Case THFlxAlignment.left : st.Alignment = HorizontalAlignment.Left
                    Case THFlxAlignment.center : st.Alignment = HorizontalAlignment.Center
                    Case THFlxAlignment.right : st.Alignment = HorizontalAlignment.Right
                    Case Else : st.Alignment = HorizontalAlignment.General
                End Select
                Select Case f.VAlignment
                    Case TVFlxAlignment.top : st.VerticalAlignment = VerticalAlignment.Top
                    Case TVFlxAlignment.center : st.VerticalAlignment = VerticalAlignment.Center
                    Case Else : st.VerticalAlignment = VerticalAlignment.Bottom
                End Select
                st.WrapText = f.WrapText
                st.BorderTop = BorderStyleOf(f.Borders.Top.Style)
                st.BorderRight = BorderStyleOf(f.Borders.Right.Style)
                st.BorderBottom = BorderStyleOf(f.Borders.Bottom.Style)
                st.BorderLeft = BorderStyleOf(f.Borders.Left.Style)
                If Not f.Borders.Top.Color.IsAutomatic Then st.TopBorderColor = IndexOf(f.Borders.Top.Color)
                If Not f.Borders.Right.Color.IsAutomatic Then st.RightBorderColor = IndexOf(f.Borders.Right.Color)
                If Not f.Borders.Bottom.Color.IsAutomatic Then st.BottomBorderColor = IndexOf(f.Borders.Bottom.Color)
                If Not f.Borders.Left.Color.IsAutomatic Then st.LeftBorderColor = IndexOf(f.Borders.Left.Color)
                If f.FillPattern.Pattern = TFlxPatternStyle.Solid AndAlso Not f.FillPattern.FgColor.IsAutomatic Then
                    st.FillPattern = FillPattern.SolidForeground
                    If TypeOf st Is XSSFCellStyle Then
                        DirectCast(st, XSSFCellStyle).SetFillForegroundColor(XColor(f.FillPattern.FgColor))
                    Else
                        st.FillForegroundColor = IndexOf(f.FillPattern.FgColor)
                    End If
                End If
                If Not String.IsNullOrEmpty(f.Format) Then st.DataFormat = wb.CreateDataFormat.GetFormat(f.Format)
                styles.Add(xf, st)
                Return st
            End Function

            Private Function FontOf(ByVal ff As TFlxFont) As IFont
                Dim key As String = ff.Key
                Dim font As IFont = Nothing
                If fonts.TryGetValue(key, font) Then Return font
                font = wb.CreateFont
                font.FontName = If(String.IsNullOrEmpty(ff.Name), "Arial", ff.Name)
                font.FontHeight = ff.Size20
                font.IsBold = (ff.Style And TFlxFontStyles.Bold) = TFlxFontStyles.Bold
                font.IsItalic = (ff.Style And TFlxFontStyles.Italic) = TFlxFontStyles.Italic
                If Not ff.Color.IsAutomatic Then
                    If TypeOf font Is XSSFFont Then
                        DirectCast(font, XSSFFont).SetColor(XColor(ff.Color))
                    Else
                        font.Color = IndexOf(ff.Color)
                    End If
                End If
                fonts.Add(key, font)
                Return font
            End Function

            Private Shared Function XColor(ByVal c As TExcelColor) As XSSFColor
                Return New XSSFColor(New Byte() {c.R, c.G, c.B})
            End Function

            ''' <summary>
            ''' A palette index for a colour. The .xls palette has 56 slots: an exact match is used,
            ''' else a slot from the end of the palette is redefined, else the nearest colour.
            ''' </summary>
            Private Function IndexOf(ByVal c As TExcelColor) As Short
                If TypeOf wb Is HSSFWorkbook Then
                    Dim palette As HSSFPalette = DirectCast(wb, HSSFWorkbook).GetCustomPalette
                    Dim found As NPOI.HSSF.Util.HSSFColor = palette.FindColor(c.R, c.G, c.B)
                    If found IsNot Nothing Then Return found.Indexed
                    If nextCustomColour >= &H20 Then
                        palette.SetColorAtIndex(nextCustomColour, c.R, c.G, c.B)
                        nextCustomColour -= 1S
                        Return CShort(nextCustomColour + 1S)
                    End If
                    Return palette.FindSimilarColor(c.R, c.G, c.B).Indexed
                End If
                ' XSSF: nearest of the standard indexed colours (only used for border colours).
                Dim best As Short = IndexedColors.Black.Index
                Dim bestDist As Integer = Integer.MaxValue
                For Each ic As IndexedColors In New IndexedColors() {IndexedColors.Black, IndexedColors.White, IndexedColors.Red, IndexedColors.BrightGreen, IndexedColors.Blue, IndexedColors.Yellow, IndexedColors.Pink, IndexedColors.Turquoise, IndexedColors.Grey25Percent, IndexedColors.Grey50Percent}
                    Dim rgb As Byte() = ic.RGB
                    Dim dr As Integer = CInt(rgb(0)) - c.R, dg As Integer = CInt(rgb(1)) - c.G, db As Integer = CInt(rgb(2)) - c.B
                    Dim d As Integer = dr * dr + dg * dg + db * db
                    If d < bestDist Then bestDist = d : best = ic.Index
                Next
                Return best
            End Function

            Private Shared Function BorderStyleOf(ByVal b As TFlxBorderStyle) As BorderStyle
                Select Case b
                    Case TFlxBorderStyle.Thin : Return BorderStyle.Thin
                    Case TFlxBorderStyle.Medium : Return BorderStyle.Medium
                    Case TFlxBorderStyle.Double : Return BorderStyle.Double
                    Case Else : Return BorderStyle.None
                End Select
            End Function

        End Class

#End Region

    End Class

End Namespace
