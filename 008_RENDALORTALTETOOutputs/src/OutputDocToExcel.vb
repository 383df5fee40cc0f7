' Writes an OutputDocument to a one-sheet Excel file with FlexCel, stacking its parts from the
' top: banner lines, top left/right lines, header lines, data groups, footer lines, bottom
' left/right lines and a closing credit row. The constructor only records the document and fixes
' the column count, and Save builds a fresh workbook on each call. Every section method moves the
' shared iRow cursor down before writing, so the calls must keep their order, and the table footer
' relies on iRow still pointing at the last data row. Each section starts from one default format
' and registers the formats it needs with AddFormat.
Imports FlexCel.XlsAdapter
Imports FlexCel.Core

Public Class OutputDocToExcel

    ''' <summary>
    ''' Last row written so far; it is reset to 0 in Save, and each section increments it before
    ''' writing a row.
    ''' </summary>
    Private iRow As Integer ' current row
    ''' <summary>
    ''' Width of the table and of every merged row, taken from the first header line or, with no
    ''' header lines, from the first line of the first data group; it stays 0 when the document is
    ''' Nothing or has neither.
    ''' </summary>
    Private ReadOnly NumberOfColumns As Integer
    Private ReadOnly oDocument As OutputDocument

    Private ReadOnly m_RENDALORVersion As String

#Region " Public API "

    Public Sub New(ByVal thisDocument As OutputDocument, ByVal RENDALORVersion As String)

        oDocument = thisDocument
        m_RENDALORVersion = RENDALORVersion

        ' With no document the column count stays 0, which makes Save return without writing
        ' anything.
        If oDocument Is Nothing Then Exit Sub

        NumberOfColumns = 0

        If oDocument.DataHeaderLines.Count >= 1 Then
            NumberOfColumns = oDocument.DataHeaderLines.Item(0).Count
        ElseIf oDocument.DataGroups.Count >= 1 Then
            NumberOfColumns = oDocument.DataGroups.Item(0).Item(0).Count
        End If

    End Sub

    Public Sub Save(ByVal FilePath As String)

        ' A document with no columns produces no file, and nothing at FilePath is touched.
        If NumberOfColumns <= 0 Then Exit Sub

        Me.xls = New XlsFile(True)
        Me.xls.NewFile(1)
        Me.xls.ActiveSheet = 1
        Me.xls.SheetName = Me.oDocument.Title

        Me.iRow = 0
        Me.SetBannerRows()
        Me.SetTopLeftRight()
        Me.SetTableHeader()
        Call Me.SetTableData()
        Me.SetTableFooter()
        Me.SetBottomLeftRight()
        Me.SetFooter()
        ' Column widths are fitted to the content only after every row is written, with an
        ' adjustment factor of 1.15.
        Me.xls.AutofitCol(1, NumberOfColumns, False, 1.15F)
        Me.xls.Save(FilePath)

    End Sub

#End Region

    Private xls As XlsFile

#Region " Helper functions "

    ''' <summary>
    ''' Starts from the workbook's default cell format and fixes unwrapped text, a 10-point font
    ''' (Size20 counts twentieths of a point, so 200 is 10), automatic font colour and automatic
    ''' border colours; every section builds its own formats on this base.
    ''' </summary>
    Private Function GetDefaultFormat() As TFlxFormat

        GetDefaultFormat = Me.xls.GetDefaultFormat
        With GetDefaultFormat

            .WrapText = False
            .Font.Size20 = 200
            .Font.Color = TExcelColor.Automatic
            .Font.Family = 0

            .Borders.Top.Color = TExcelColor.Automatic
            .Borders.Right.Color = TExcelColor.Automatic
            .Borders.Bottom.Color = TExcelColor.Automatic
            .Borders.Left.Color = TExcelColor.Automatic

        End With

    End Function

    ''' <summary>
    ''' Each banner line gets its own row, formatted across the whole row, merged over all table
    ''' columns and centred at 20 points (Size20 400).
    ''' </summary>
    Private Sub SetBannerRows()

        Dim Banner As TFlxFormat = Me.GetDefaultFormat
        With Banner

            .VAlignment = TVFlxAlignment.top
            .HAlignment = THFlxAlignment.center
            .Font.Size20 = 400

        End With
        Dim iBanner As Int32 = xls.AddFormat(Banner)

        For i As Integer = 0 To Me.oDocument.BannerLines.Count - 1
            Me.iRow += 1
            Me.xls.SetRowFormat(Me.iRow, iBanner)
            Me.xls.MergeCells(Me.iRow, 1, Me.iRow, Me.NumberOfColumns)
            Me.xls.SetCellValue(Me.iRow, 1, Me.oDocument.BannerLines(i))
        Next

    End Sub

    ''' <summary>
    ''' The row count is the longer of the two lists. Each row first gives every cell the base
    ''' format; then a left line is merged over the first half of the columns and a right line over
    ''' the rest, both at 8 points.
    ''' </summary>
    Private Sub SetBottomLeftRight()

        Dim Format As TFlxFormat = Me.GetDefaultFormat

        'Set left format
        Dim LeftFormat As TFlxFormat = Format
        With LeftFormat

            .HAlignment = THFlxAlignment.left
            .Font.Size20 = 160

        End With
        Dim iLeftFormat As Int32 = Me.xls.AddFormat(LeftFormat)

        'Set right format
        Dim RightFormat As TFlxFormat = Me.GetDefaultFormat
        With RightFormat

            .HAlignment = THFlxAlignment.right
            .Font.Size20 = 160

        End With
        Dim iRightFormat As Int32 = Me.xls.AddFormat(RightFormat)

        ' The right half starts one column past the integer half: with 5 columns the left text
        ' spans 1 to 2 and the right text 3 to 5, and with 4 columns 1 to 2 and 3 to 4.
        Dim iRightColumn As Integer = Me.NumberOfColumns \ 2 + 1
        Dim NumberOfRows As Integer = Math.Max(Me.oDocument.BottomLeftLines.Count, Me.oDocument.BottomRightLines.Count)

        For i As Integer = 0 To NumberOfRows - 1

            Me.iRow += 1

            For j As Integer = 1 To Me.NumberOfColumns
                Me.xls.SetCellFormat(Me.iRow, j, Me.xls.AddFormat(Format))
            Next

            ' A side with fewer lines leaves its half of the later rows blank but still formatted.
            If Me.oDocument.BottomLeftLines.Count > i Then

                Me.xls.SetCellFormat(Me.iRow, 1, iLeftFormat)
                Me.xls.MergeCells(Me.iRow, 1, Me.iRow, Me.NumberOfColumns \ 2)
                Me.xls.SetCellValue(Me.iRow, 1, Me.oDocument.BottomLeftLines(i))

            End If

            If Me.oDocument.BottomRightLines.Count > i Then

                Me.xls.SetCellFormat(Me.iRow, iRightColumn, iRightFormat)
                Me.xls.MergeCells(Me.iRow, iRightColumn, Me.iRow, Me.NumberOfColumns)
                Me.xls.SetCellValue(Me.iRow, iRightColumn, Me.oDocument.BottomRightLines(i))

            End If

        Next

    End Sub

    ''' <summary>
    ''' Adds one merged, centred 8-point row after everything else, naming the document title and
    ''' the version string given to the constructor.
    ''' </summary>
    Private Sub SetFooter()

        Me.iRow += 1
        Me.xls.MergeCells(Me.iRow, 1, Me.iRow, Me.NumberOfColumns)

        Dim CentredFormat As TFlxFormat = Me.GetDefaultFormat
        With CentredFormat

            .HAlignment = THFlxAlignment.center
            .Font.Size20 = 160

        End With
        Me.xls.SetCellFormat(Me.iRow, 1, Me.xls.AddFormat(CentredFormat))
        Me.xls.SetCellValue(Me.iRow, 1, String.Format("{0} produced with HALs Race Results (http://www.sailing-scores.example) version {1}", Me.oDocument.Title, Me.m_RENDALORVersion))

    End Sub

    ''' <summary>
    ''' bFirst is cleared after the first data line, so only that line gets a thin top border,
    ''' under the header, and later lines get none. Double borders mark the outer left and right
    ''' columns.
    ''' </summary>
    Private Sub SetTableData()

        Dim Format As TFlxFormat = Me.GetDefaultFormat

        Dim bFirst As Boolean = True
        ' Groups are written one after another with no blank rows between them, one sheet row per
        ' data line.
        For Each group In Me.oDocument.DataGroups
            For Each dataline In group

                Me.iRow += 1
                If bFirst Then
                    Format.Borders.Top.Style = TFlxBorderStyle.Thin
                    bFirst = False
                Else
                    Format.Borders.Top.Style = TFlxBorderStyle.None
                End If

                For i As Integer = 0 To Me.NumberOfColumns - 1

                    ' Only the first NumberOfColumns items of a line are written; any further
                    ' items are ignored.
                    Dim iItem As OutputItem = dataline.Item(i)

                        Format.Borders.Left.Style = If(i = 0, TFlxBorderStyle.Double, TFlxBorderStyle.None)
                        Format.Borders.Right.Style = If(i = Me.NumberOfColumns - 1, TFlxBorderStyle.Double, TFlxBorderStyle.None)

                        Select Case iItem.MyAlignment
                            Case OutputItem.PrintAlignment.left
                                Format.HAlignment = THFlxAlignment.left
                            Case OutputItem.PrintAlignment.centre
                                Format.HAlignment = THFlxAlignment.center
                            Case OutputItem.PrintAlignment.right
                                Format.HAlignment = THFlxAlignment.right
                        End Select

                        ' White leaves the cell with an automatic fill, and any other colour
                        ' becomes a solid fill of that colour.
                        If iItem.BGColour = Color.White Then
                            Format.FillPattern.Pattern = TFlxPatternStyle.Automatic
                            Format.FillPattern.BgColor = TExcelColor.Automatic
                        Else
                            Format.FillPattern.Pattern = TFlxPatternStyle.Solid
                            Format.FillPattern.FgColor = TExcelColor.FromArgb(iItem.BGColour.ToArgb)
                        End If

                        ' A non-empty note is attached to the cell as an Excel comment.
                        If iItem.Note <> String.Empty Then
                            Me.xls.SetComment(Me.iRow, i + 1, iItem.Note)
                        End If

                        Dim s As String = Trim(iItem.ToString)
                        ' Numeric-looking text, times included, goes through SetCellFromString so
                        ' that Excel stores a value rather than text. A time then gets an hh:mm:ss
                        ' display format on a clone, so the shared Format carries no number format
                        ' into later cells.
                        If IsNumberOrTime(s) Then
                            Me.xls.SetCellFromString(Me.iRow, i + 1, s)
                            If isTime(s) Then
                                Dim TimeFormat As TFlxFormat = CType(Format.Clone, TFlxFormat)
                                TimeFormat.Format = "hh:mm:ss"
                                Me.xls.SetCellFormat(Me.iRow, i + 1, Me.xls.AddFormat(TimeFormat))
                            Else
                                Me.xls.SetCellFormat(Me.iRow, i + 1, Me.xls.AddFormat(Format))
                            End If

                        Else
                            ' Everything else is stored as plain text.
                            Me.xls.SetCellValue(Me.iRow, i + 1, s)
                            Me.xls.SetCellFormat(Me.iRow, i + 1, Me.xls.AddFormat(Format))
                        End If


                Next

            Next
            bFirst = False
        Next

    End Sub

    ''' <summary>
    ''' Removes every colon and asks IsNumeric about the rest, so "1:02:30" becomes "10230" and
    ''' counts, as does "12.5". Any text containing "(" is rejected first, so "3 (5)" stays text.
    ''' </summary>
    Private Shared Function IsNumberOrTime(ByVal s As String) As Boolean

        IsNumberOrTime = False

        If s.Contains("(") Then Exit Function

        If IsNumeric(s.Replace(":", String.Empty)) Then
            IsNumberOrTime = True
        End If

    End Function

    ''' <summary>
    ''' A time is a number-or-time string that contains a colon: "1:02:30" is a time, "12.5" is not.
    ''' </summary>
    Private Shared Function isTime(ByVal s As String) As Boolean

        isTime = False
        If IsNumberOrTime(s) AndAlso s.Contains(":") Then isTime = True

    End Function

    ''' <summary>
    ''' With no footer lines, each cell of the current row, which is the last row SetTableData
    ''' wrote, keeps its existing format and gains a double bottom border that closes the table.
    ''' Otherwise each footer line gets a new row, with a medium top border on the first line, a
    ''' double bottom border on the last and double borders on the outer columns; values are written
    ''' as text.
    ''' </summary>
    Private Sub SetTableFooter()

        If Me.oDocument.DataFooterLines.Count < 1 Then

            'If no footer, then just outline the table
            For i As Integer = 0 To Me.NumberOfColumns - 1
                Dim Format As TFlxFormat = Me.xls.GetCellVisibleFormatDef(Me.iRow, i + 1)
                Format.Borders.Bottom.Style = TFlxBorderStyle.Double
                Format.Borders.Bottom.Color = TExcelColor.Automatic
                Me.xls.SetCellFormat(Me.iRow, i + 1, Me.xls.AddFormat(Format))
            Next

        Else

            For i As Integer = 0 To Me.oDocument.DataFooterLines.Count - 1

                Me.iRow += 1
                Dim Format As TFlxFormat = Me.GetDefaultFormat
                Format.Borders.Top.Style = If(i = 0, TFlxBorderStyle.Medium, TFlxBorderStyle.None)
                Format.Borders.Bottom.Style = If(i = Me.oDocument.DataFooterLines.Count - 1, TFlxBorderStyle.Double, TFlxBorderStyle.None)

                For j As Integer = 0 To Me.NumberOfColumns - 1

                    Dim oItem As OutputItem = Me.oDocument.DataFooterLines(i)(j)
                    Format.Borders.Left.Style = If(j = 0, TFlxBorderStyle.Double, TFlxBorderStyle.None)
                    Format.Borders.Right.Style = If(j = Me.NumberOfColumns - 1, TFlxBorderStyle.Double, TFlxBorderStyle.None)
                    Select Case oItem.MyAlignment
                        Case OutputItem.PrintAlignment.left
                            Format.HAlignment = THFlxAlignment.left
                        Case OutputItem.PrintAlignment.centre
                            Format.HAlignment = THFlxAlignment.center
                        Case OutputItem.PrintAlignment.right
                            Format.HAlignment = THFlxAlignment.right
                    End Select
                    Me.xls.SetCellValue(Me.iRow, j + 1, oItem.ToString)
                    Me.xls.SetCellFormat(Me.iRow, j + 1, Me.xls.AddFormat(Format))

                Next

            Next

        End If

    End Sub

    ''' <summary>
    ''' Header lines are bold; the first gets a double top border that opens the table box, and the
    ''' outer columns get double side borders. Values are written as text with each item's
    ''' alignment.
    ''' </summary>
    Private Sub SetTableHeader()

        Dim HeaderFont As TFlxFormat = Me.GetDefaultFormat
        HeaderFont.Font.Style = TFlxFontStyles.Bold

        For i As Integer = 0 To Me.oDocument.DataHeaderLines.Count - 1

            Me.iRow += 1
            Dim Format As TFlxFormat = HeaderFont
            Format.Borders.Top.Style = If(i = 0, TFlxBorderStyle.Double, TFlxBorderStyle.None)

            For j As Integer = 0 To Me.NumberOfColumns - 1

                Dim iItem As OutputItem = Me.oDocument.DataHeaderLines.Item(i).Item(j)

                    Format.Borders.Left.Style = If(j = 0, TFlxBorderStyle.Double, TFlxBorderStyle.None)
                    Format.Borders.Right.Style = If(j = Me.NumberOfColumns - 1, TFlxBorderStyle.Double, TFlxBorderStyle.None)

                    Select Case iItem.MyAlignment
                        Case OutputItem.PrintAlignment.left
                            Format.HAlignment = THFlxAlignment.left
                        Case OutputItem.PrintAlignment.centre
                            Format.HAlignment = THFlxAlignment.center
                        Case OutputItem.PrintAlignment.right
                            Format.HAlignment = THFlxAlignment.right
                    End Select

                    Me.xls.SetCellValue(Me.iRow, j + 1, iItem.ToString)


                Me.xls.SetCellFormat(Me.iRow, j + 1, Me.xls.AddFormat(Format))

            Next

        Next

    End Sub

    ''' <summary>
    ''' Uses the same layout as the bottom lines, but bold and at the base size. Here the right side
    ''' starts at NumberOfColumns - NumberOfColumns \ 2 + 1, so with 5 columns the left text spans 1
    ''' to 3 and the right text 4 to 5, the opposite split from the bottom lines; with an even count
    ''' both splits match.
    ''' </summary>
    Private Sub SetTopLeftRight()

        Dim LeftFormat As TFlxFormat = Me.GetDefaultFormat
        Dim RightFormat As TFlxFormat = Me.GetDefaultFormat

        'Set left format
        LeftFormat.HAlignment = THFlxAlignment.left
        LeftFormat.Font.Style = TFlxFontStyles.Bold
        Dim iLeftFormat As Int32 = Me.xls.AddFormat(LeftFormat)

        'Set right format
        RightFormat.HAlignment = THFlxAlignment.right
        RightFormat.Font.Style = TFlxFontStyles.Bold
        Dim iRightFormat As Int32 = Me.xls.AddFormat(RightFormat)

        Dim iRightColumn As Integer = Me.NumberOfColumns - Me.NumberOfColumns \ 2 + 1
        Dim NumberOfRows As Integer = Math.Max(Me.oDocument.TopLeftLines.Count, Me.oDocument.TopRightLines.Count)

        For i As Integer = 0 To NumberOfRows - 1

            Me.iRow += 1

            For j As Integer = 1 To Me.NumberOfColumns
                Me.xls.SetCellFormat(Me.iRow, j, Me.xls.AddFormat(Me.GetDefaultFormat))
            Next

            If Me.oDocument.TopLeftLines.Count > i Then
                Me.xls.SetCellValue(Me.iRow, 1, Me.oDocument.TopLeftLines(i))
                Me.xls.SetCellFormat(Me.iRow, 1, iLeftFormat)
                Me.xls.MergeCells(Me.iRow, 1, Me.iRow, iRightColumn - 1)
            End If

            If Me.oDocument.TopRightLines.Count > i Then
                Me.xls.SetCellValue(Me.iRow, iRightColumn, Me.oDocument.TopRightLines(i))
                Me.xls.SetCellFormat(Me.iRow, iRightColumn, iRightFormat)
                Me.xls.MergeCells(Me.iRow, iRightColumn, Me.iRow, Me.NumberOfColumns)
            End If

        Next

    End Sub

#End Region

End Class
