' Stand-in for the commercial FlexCel library (TMS Software), built on NPOI.
' XlsFile keeps the FlexCel.XlsAdapter calling conventions this program uses (1-based sheets, rows
' and columns; formats registered with AddFormat and referred to by index) over a small in-memory
' workbook: sheets of cells (value + format index), row formats, merged ranges, comments and
' column widths. NPOI reads a workbook into it (Open) and writes it out (Save) as .xls (HSSF) or
' .xlsx (XSSF), chosen by the file extension, so an .xls template can be saved as either.
Option Strict On

Imports System.IO
Imports FlexCel.Core

Namespace FlexCel.XlsAdapter

    ''' <summary>An Excel workbook that is read, changed and saved through NPOI.</summary>
    Public Class XlsFile

        Friend ReadOnly Sheets As New List(Of XlsSheet)
        Friend ReadOnly Formats As New List(Of TFlxFormat)
        Private ReadOnly FormatIndex As New Dictionary(Of String, Integer)
        Private m_ActiveSheet As Integer = 1
        Private ReadOnly m_AllowOverwritingFiles As Boolean

        ''' <summary>An empty workbook (call NewFile or Open before using it).</summary>
        Public Sub New(ByVal AllowOverwritingFiles As Boolean)
            m_AllowOverwritingFiles = AllowOverwritingFiles
            ResetFormats()
        End Sub

        ''' <summary>Opens the workbook at FileName (.xls or .xlsx).</summary>
        Public Sub New(ByVal FileName As String, ByVal AllowOverwritingFiles As Boolean)
            Me.New(AllowOverwritingFiles)
            Using fs As New FileStream(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Open(fs)
            End Using
        End Sub

        Private Sub ResetFormats()
            Sheets.Clear()
            Formats.Clear()
            FormatIndex.Clear()
            AddFormat(New TFlxFormat) ' XF 0 is the workbook's default format
            m_ActiveSheet = 1
        End Sub

        ''' <summary>Starts a new workbook with SheetCount empty sheets.</summary>
        Public Sub NewFile(ByVal SheetCount As Integer)
            ResetFormats()
            For i As Integer = 1 To Math.Max(1, SheetCount)
                Sheets.Add(New XlsSheet(String.Format("Sheet{0}", i)))
            Next
        End Sub

        ''' <summary>Reads a workbook (.xls or .xlsx, detected from its content) from a stream.</summary>
        Public Sub Open(ByVal aStream As Stream)
            If aStream Is Nothing Then Throw New ArgumentNullException("aStream", "There is no workbook to open.")
            ResetFormats()
            NpoiIO.Read(Me, aStream)
            If Sheets.Count = 0 Then Sheets.Add(New XlsSheet("Sheet1"))
        End Sub

        ''' <summary>Writes the workbook: ".xls" gives the Excel 97-2003 format, anything else .xlsx.</summary>
        Public Sub Save(ByVal FileName As String)
            If Not m_AllowOverwritingFiles AndAlso File.Exists(FileName) Then
                Throw New IOException(String.Format("File '{0}' already exists.", FileName))
            End If
            Dim asXls As Boolean = String.Equals(Path.GetExtension(FileName), ".xls", StringComparison.OrdinalIgnoreCase)
            Using fs As New FileStream(FileName, FileMode.Create, FileAccess.Write)
                NpoiIO.Write(Me, fs, asXls)
            End Using
        End Sub

#Region " Sheets "

        ''' <summary>The sheet that cell calls work on, from 1.</summary>
        Public Property ActiveSheet As Integer
            Get
                Return m_ActiveSheet
            End Get
            Set(ByVal value As Integer)
                If value < 1 OrElse value > Sheets.Count Then
                    Throw New ArgumentOutOfRangeException("ActiveSheet", String.Format("There is no sheet {0}; the workbook has {1}.", value, Sheets.Count))
                End If
                m_ActiveSheet = value
            End Set
        End Property

        Public ReadOnly Property SheetCount As Integer
            Get
                Return Sheets.Count
            End Get
        End Property

        ''' <summary>The active sheet's name. Excel allows 31 characters and none of : \ / ? * [ ].</summary>
        Public Property SheetName As String
            Get
                Return Sheet.Name
            End Get
            Set(ByVal value As String)
                Dim sb As New System.Text.StringBuilder
                For Each ch As Char In If(value, String.Empty)
                    If ":\/?*[]".IndexOf(ch) < 0 AndAlso Not Char.IsControl(ch) Then sb.Append(ch)
                Next
                Dim s As String = sb.ToString.Trim.Trim("'"c)
                If s.Length > 31 Then s = s.Substring(0, 31)
                If s.Length = 0 Then s = String.Format("Sheet{0}", m_ActiveSheet)
                Sheet.Name = s
            End Set
        End Property

        Private ReadOnly Property Sheet As XlsSheet
            Get
                If Sheets.Count = 0 Then Throw New InvalidOperationException("The workbook has no sheets: call NewFile or Open first.")
                Return Sheets(m_ActiveSheet - 1)
            End Get
        End Property

#End Region

#Region " Cell values "

        ''' <summary>
        ''' Sets a cell's value. Strings stay text, numbers become numbers, dates become day serials;
        ''' Nothing empties the cell. A new cell takes its row's format (SetRowFormat).
        ''' </summary>
        Public Sub SetCellValue(ByVal row As Integer, ByVal col As Integer, ByVal value As Object)
            Dim c As XlsCell = Sheet.GetOrAddCell(row, col)
            c.Value = NormaliseValue(value)
        End Sub

        Private Shared Function NormaliseValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Select Case Type.GetTypeCode(value.GetType)
                Case TypeCode.String, TypeCode.Boolean, TypeCode.Double
                    Return value
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Decimal
                    Return Convert.ToDouble(value, Globalization.CultureInfo.InvariantCulture)
                Case TypeCode.DateTime
                    Return DirectCast(value, DateTime).ToOADate
                Case TypeCode.Char
                    Return value.ToString
            End Select
            If TypeOf value Is TimeSpan Then Return DirectCast(value, TimeSpan).TotalDays
            If TypeOf value Is TRichString Then Return value.ToString
            Return value.ToString
        End Function

        ''' <summary>
        ''' Sets a cell from text as Excel would on typing it: a number becomes a number, a time such
        ''' as "1:02:03" becomes a fraction of a day, TRUE/FALSE a boolean; anything else stays text.
        ''' </summary>
        Public Sub SetCellFromString(ByVal row As Integer, ByVal col As Integer, ByVal text As String)
            Dim c As XlsCell = Sheet.GetOrAddCell(row, col)
            If String.IsNullOrEmpty(text) Then
                c.Value = Nothing
                Return
            End If
            Dim s As String = text.Trim
            Dim d As Double
            If s.Contains(":") Then
                Dim t As Double
                If TryParseTime(s, t) Then
                    c.Value = t
                    Return
                End If
            ElseIf Double.TryParse(s, Globalization.NumberStyles.Float Or Globalization.NumberStyles.AllowThousands, Globalization.CultureInfo.CurrentCulture, d) Then
                c.Value = d
                Return
            End If
            If String.Equals(s, "TRUE", StringComparison.OrdinalIgnoreCase) Then
                c.Value = True
            ElseIf String.Equals(s, "FALSE", StringComparison.OrdinalIgnoreCase) Then
                c.Value = False
            Else
                c.Value = text
            End If
        End Sub

        ''' <summary>"h:mm", "h:mm:ss" or "h:mm:ss.ff" (hours may pass 23) as a fraction of a day.</summary>
        Private Shared Function TryParseTime(ByVal s As String, ByRef days As Double) As Boolean
            Dim parts As String() = s.Split(":"c)
            If parts.Length < 2 OrElse parts.Length > 3 Then Return False
            Dim seconds As Double = 0
            Dim factor As Double = 3600
            For Each p As String In parts
                Dim v As Double
                If Not Double.TryParse(p, Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.CurrentCulture, v) Then Return False
                seconds += v * factor
                factor /= 60
            Next
            days = seconds / 86400.0
            Return True
        End Function

        ''' <summary>A cell's value: Nothing when empty, else String, Double or Boolean.</summary>
        Public Function GetCellValue(ByVal row As Integer, ByVal col As Integer) As Object
            Dim c As XlsCell = Sheet.GetCell(row, col)
            If c Is Nothing Then Return Nothing
            Return c.Value
        End Function

        ''' <summary>A cell's value as text (empty for an empty cell).</summary>
        Public Function GetStringFromCell(ByVal row As Integer, ByVal col As Integer) As TRichString
            Dim v As Object = GetCellValue(row, col)
            If v Is Nothing Then Return New TRichString(String.Empty)
            If TypeOf v Is Double Then Return New TRichString(DirectCast(v, Double).ToString(Globalization.CultureInfo.CurrentCulture))
            Return New TRichString(v.ToString)
        End Function

        ''' <summary>The last row of the active sheet that holds cells (0 for an empty sheet).</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Dim last As Integer = 0
                For Each r As Integer In Sheet.Rows.Keys
                    last = r
                Next
                Return last
            End Get
        End Property

        ''' <summary>Attaches a note to a cell; empty text removes it.</summary>
        Public Sub SetComment(ByVal row As Integer, ByVal col As Integer, ByVal text As String)
            Dim key As Long = XlsSheet.CellKey(row, col)
            If String.IsNullOrEmpty(text) Then
                Sheet.Comments.Remove(key)
            Else
                Sheet.Comments(key) = text
            End If
        End Sub

#End Region

#Region " Formats "

        ''' <summary>A copy of the workbook's default format.</summary>
        Public ReadOnly Property GetDefaultFormat As TFlxFormat
            Get
                Return DirectCast(Formats(0).Clone, TFlxFormat)
            End Get
        End Property

        ''' <summary>Registers (a copy of) a format and returns its index; equal formats share one index.</summary>
        Public Function AddFormat(ByVal format As TFlxFormat) As Integer
            Dim key As String = format.Key
            Dim xf As Integer
            If FormatIndex.TryGetValue(key, xf) Then Return xf
            Formats.Add(DirectCast(format.Clone, TFlxFormat))
            xf = Formats.Count - 1
            FormatIndex.Add(key, xf)
            Return xf
        End Function

        Public Sub SetCellFormat(ByVal row As Integer, ByVal col As Integer, ByVal XF As Integer)
            CheckXF(XF)
            Sheet.GetOrAddCell(row, col).XF = XF
        End Sub

        ''' <summary>Formats a whole row: its existing cells and any cell created in it later.</summary>
        Public Sub SetRowFormat(ByVal row As Integer, ByVal XF As Integer)
            CheckXF(XF)
            Sheet.RowFormats(row) = XF
            Dim cells As SortedDictionary(Of Integer, XlsCell) = Nothing
            If Sheet.Rows.TryGetValue(row, cells) Then
                For Each c As XlsCell In cells.Values
                    c.XF = XF
                Next
            End If
        End Sub

        ''' <summary>A copy of the format a cell shows: its own, else its row's, else its column's, else the default.</summary>
        Public Function GetCellVisibleFormatDef(ByVal row As Integer, ByVal col As Integer) As TFlxFormat
            Return DirectCast(Formats(Sheet.VisibleXF(row, col)).Clone, TFlxFormat)
        End Function

        Private Sub CheckXF(ByVal XF As Integer)
            If XF < 0 OrElse XF >= Formats.Count Then Throw New ArgumentOutOfRangeException("XF", String.Format("Format {0} has not been added.", XF))
        End Sub

#End Region

#Region " Layout "

        ''' <summary>
        ''' Merges a block of cells. A merge that overlaps earlier ones joins them into one block,
        ''' and a single cell is no merge.
        ''' </summary>
        Public Sub MergeCells(ByVal FirstRow As Integer, ByVal FirstCol As Integer, ByVal LastRow As Integer, ByVal LastCol As Integer)
            Dim r1 As Integer = Math.Max(1, Math.Min(FirstRow, LastRow))
            Dim r2 As Integer = Math.Max(1, Math.Max(FirstRow, LastRow))
            Dim c1 As Integer = Math.Max(1, Math.Min(FirstCol, LastCol))
            Dim c2 As Integer = Math.Max(1, Math.Max(FirstCol, LastCol))
            Dim merged As Boolean
            Do
                merged = False
                For Each m As XlsRange In Sheet.Merges
                    If m.Row1 <= r2 AndAlso m.Row2 >= r1 AndAlso m.Col1 <= c2 AndAlso m.Col2 >= c1 Then
                        r1 = Math.Min(r1, m.Row1) : r2 = Math.Max(r2, m.Row2)
                        c1 = Math.Min(c1, m.Col1) : c2 = Math.Max(c2, m.Col2)
                        Sheet.Merges.Remove(m)
                        merged = True
                        Exit For
                    End If
                Next
            Loop While merged
            If r1 = r2 AndAlso c1 = c2 Then Return
            Sheet.Merges.Add(New XlsRange With {.Row1 = r1, .Col1 = c1, .Row2 = r2, .Col2 = c2})
        End Sub

        ''' <summary>
        ''' Sizes columns FirstCol to LastCol to fit their contents (merged cells are left out),
        ''' multiplied by Adjustment. The widths are measured when the file is saved, so they cover
        ''' everything written before then.
        ''' </summary>
        Public Sub AutofitCol(ByVal FirstCol As Integer, ByVal LastCol As Integer, ByVal IgnoreStrings As Boolean, ByVal Adjustment As Single)
            For c As Integer = Math.Max(1, FirstCol) To LastCol
                Sheet.Autofit(c) = Adjustment
            Next
        End Sub

#End Region

    End Class

    ''' <summary>One cell: its value (Nothing, String, Double or Boolean) and format index (-1 = none).</summary>
    Friend Class XlsCell
        Public Value As Object
        Public XF As Integer = -1
    End Class

    ''' <summary>A block of cells, 1-based and inclusive.</summary>
    Friend Class XlsRange
        Public Row1 As Integer
        Public Col1 As Integer
        Public Row2 As Integer
        Public Col2 As Integer
    End Class

    ''' <summary>One worksheet of the in-memory workbook.</summary>
    Friend Class XlsSheet

        Public Name As String
        Public ReadOnly Rows As New SortedDictionary(Of Integer, SortedDictionary(Of Integer, XlsCell))
        Public ReadOnly RowFormats As New Dictionary(Of Integer, Integer)
        Public ReadOnly ColFormats As New Dictionary(Of Integer, Integer)
        Public ReadOnly RowHeights As New Dictionary(Of Integer, Short) ' twips
        Public ReadOnly ColWidths As New Dictionary(Of Integer, Integer) ' 1/256 of a character
        Public ReadOnly Merges As New List(Of XlsRange)
        Public ReadOnly Comments As New Dictionary(Of Long, String)
        Public ReadOnly Autofit As New Dictionary(Of Integer, Single)
        Public DefaultColWidth As Double = -1
        Public DefaultRowHeight As Short = -1
        Public Landscape As Boolean
        Public FitToWidth As Short = -1
        Public FitToHeight As Short = -1

        Public Sub New(ByVal thisName As String)
            Name = thisName
        End Sub

        Public Shared Function CellKey(ByVal row As Integer, ByVal col As Integer) As Long
            Return CLng(row) * 100000L + col
        End Function

        Public Function GetCell(ByVal row As Integer, ByVal col As Integer) As XlsCell
            Dim cells As SortedDictionary(Of Integer, XlsCell) = Nothing
            If Not Rows.TryGetValue(row, cells) Then Return Nothing
            Dim c As XlsCell = Nothing
            cells.TryGetValue(col, c)
            Return c
        End Function

        Public Function GetOrAddCell(ByVal row As Integer, ByVal col As Integer) As XlsCell
            If row < 1 OrElse col < 1 Then Throw New ArgumentOutOfRangeException("row/col", String.Format("Cell ({0}, {1}) is outside the sheet.", row, col))
            Dim cells As SortedDictionary(Of Integer, XlsCell) = Nothing
            If Not Rows.TryGetValue(row, cells) Then
                cells = New SortedDictionary(Of Integer, XlsCell)
                Rows.Add(row, cells)
            End If
            Dim c As XlsCell = Nothing
            If Not cells.TryGetValue(col, c) Then
                c = New XlsCell
                Dim xf As Integer
                If RowFormats.TryGetValue(row, xf) OrElse ColFormats.TryGetValue(col, xf) Then c.XF = xf
                cells.Add(col, c)
            End If
            Return c
        End Function

        Public Function VisibleXF(ByVal row As Integer, ByVal col As Integer) As Integer
            Dim c As XlsCell = GetCell(row, col)
            If c IsNot Nothing AndAlso c.XF >= 0 Then Return c.XF
            Dim xf As Integer
            If RowFormats.TryGetValue(row, xf) Then Return xf
            If ColFormats.TryGetValue(col, xf) Then Return xf
            Return 0
        End Function

    End Class

End Namespace
