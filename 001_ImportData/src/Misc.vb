' Helpers for reading boat and result tables from spreadsheets through FlexCel's XlsFile.
' OpenWorkbook returns an XlsFile for an Excel file, or for a .csv file builds one in memory.
' FindHeaderRow then finds the heading row, GetColDictionary maps recognised headings to column
' numbers, and GetCellText reads a row's value for a mapped field. GetColDictionary changes the
' workbook's active sheet, and GetCellText reads from whichever sheet is active, so the dictionary
' must be built for the intended sheet before cells are read.
Imports FlexCel.Core
Imports FlexCel.XlsAdapter
Imports System.Collections.Specialized

Public Class Misc

    ''' <summary>
    ''' Gets the OrderedDictionary of field name:colNum pairs
    ''' </summary>
    Public Shared Function GetColDictionary(ByVal xls As XlsFile, ByVal SheetNumber As Integer, ByVal headerRowNumber As Integer) As OrderedDictionary
        'Add the elements to the list if any
        Dim rtnOrderedDictionary As New OrderedDictionary
        ' A sheet number beyond SheetCount returns an empty dictionary. Every GetCellText lookup
        ' with that dictionary then returns empty text.
        If xls.SheetCount >= SheetNumber Then
            ' Setting the active sheet is a side effect that later cell reads by the caller depend
            ' on.
            xls.ActiveSheet = SheetNumber
            ' Only columns 1 to 26, A to Z, are scanned, so headings further right are never
            ' mapped.
            For colNum = 1 To 26
                Dim fieldName As String = Nothing
                ' Blank heading cells are skipped. Headings are trimmed and lower-cased, so " SAIL
                ' No" is tested as "sail no".
                If xls.GetCellValue(headerRowNumber, colNum) IsNot Nothing Then
                    fieldName = LCase(Trim(xls.GetStringFromCell(headerRowNumber, colNum).ToString))
                    ' Each key keeps the first column that matches it. The tests are not
                    ' exclusive, so one header can fill several keys, except that a handicap
                    ' notes header ("HandicapNotes", "Handicap Notes") never fills Handicap.
                    ' "Boat type" maps to Name, not Type.
                    If Not rtnOrderedDictionary.Contains("Name") Then
                        ' Example: with a "Boat Name" column before a "Name" column, Name maps to
                        ' the first, and the second is ignored.
                        If fieldName.StartsWith("boat") Or fieldName.StartsWith("name") Then
                            rtnOrderedDictionary.Add("Name", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("BowNumber") Then
                        If fieldName.StartsWith("bow") Or fieldName.StartsWith("hull") Then
                            rtnOrderedDictionary.Add("BowNumber", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Club") Then
                        If fieldName.StartsWith("club") Then
                            rtnOrderedDictionary.Add("Club", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Config") Then
                        If fieldName.StartsWith("config") Then
                            rtnOrderedDictionary.Add("Config", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Phone") Then
                        If fieldName.StartsWith("phone") Then
                            rtnOrderedDictionary.Add("Phone", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Category") Then
                        If fieldName.StartsWith("categ") Then
                            rtnOrderedDictionary.Add("Category", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Engine") Then
                        If fieldName.StartsWith("eng") Then
                            rtnOrderedDictionary.Add("Engine", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Rig") Then
                        If fieldName.StartsWith("rig") Then
                            rtnOrderedDictionary.Add("Rig", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Persons") Then
                        If fieldName.StartsWith("pers") Then
                            rtnOrderedDictionary.Add("Persons", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Spinnaker") Then
                        If fieldName.StartsWith("spi") Then
                            rtnOrderedDictionary.Add("Spinnaker", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Keel") Then
                        If fieldName.StartsWith("kee") Then
                            rtnOrderedDictionary.Add("Keel", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Crew") Then
                        If fieldName.StartsWith("crew") Then
                            rtnOrderedDictionary.Add("Crew", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Email") Then
                        If fieldName.StartsWith("email") Then
                            rtnOrderedDictionary.Add("Email", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Flags") Then
                        ' A "Selected" heading fills Flags as well as a "Flags" heading does.
                        If fieldName.StartsWith("flag") Or fieldName.StartsWith("select") Then
                            rtnOrderedDictionary.Add("Flags", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Helm") Then
                        If fieldName.StartsWith("helm") Then
                            rtnOrderedDictionary.Add("Helm", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Notes") Then
                        If fieldName.StartsWith("note") Then
                            rtnOrderedDictionary.Add("Notes", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Owner") Then
                        If fieldName.StartsWith("owner") Then
                            rtnOrderedDictionary.Add("Owner", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("SailText") Then
                        ' "Sail No", "Sail Number" and "SailText" all fill SailText.
                        If fieldName.StartsWith("sail") Then
                            rtnOrderedDictionary.Add("SailText", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Type") Then
                        If fieldName.StartsWith("type") Then
                            rtnOrderedDictionary.Add("Type", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Class") Then
                        If fieldName.StartsWith("class") Then
                            rtnOrderedDictionary.Add("Class", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Handicap") Then
                        ' Example: "Hcap Notes" starts with "hcap" but contains "note", so it
                        ' skips Handicap. With the space removed it reads "hcapnotes" and fills
                        ' HandicapNotes below.
                        If (fieldName.StartsWith("handicap") Or fieldName.StartsWith("hcap")) AndAlso Not fieldName.Contains("note") Then
                            rtnOrderedDictionary.Add("Handicap", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("HandicapNotes") Then
                        If fieldName.Replace(" ", "").StartsWith("handicapnote") Or fieldName.Replace(" ", "").StartsWith("hcapnote") Then
                            rtnOrderedDictionary.Add("HandicapNotes", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Elapsed") Then
                        If fieldName.StartsWith("elapse") Then
                            rtnOrderedDictionary.Add("Elapsed", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Finish") Then
                        ' Because "time" counts as Finish, a "Time Elapsed" heading fills Finish,
                        ' not Elapsed.
                        If fieldName.StartsWith("finish") Or fieldName.StartsWith("time") Then
                            rtnOrderedDictionary.Add("Finish", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Status") Then
                        If fieldName.StartsWith("status") Then
                            rtnOrderedDictionary.Add("Status", colNum)
                        End If
                    End If
                    If Not rtnOrderedDictionary.Contains("Laps") Then
                        If fieldName.StartsWith("lap") Then
                            rtnOrderedDictionary.Add("Laps", colNum)
                        End If
                    End If
                End If
            Next
        End If
        ' Keys appear in the order they were first found. Each value is a column number boxed as
        ' Object.
        Return rtnOrderedDictionary
    End Function

    ''' <summary>
    ''' Opens an .xls or .xlsx workbook. A .csv file is read into a new one-sheet workbook, each
    ''' field set as Excel sets typed text, so "14:32:10" becomes a time and "1.05" a number.
    ''' </summary>
    Friend Shared Function OpenWorkbook(ByVal fileName As String) As XlsFile
        ' The extension test ignores case, so ".CSV" is also read as text.
        If String.Compare(IO.Path.GetExtension(fileName), ".csv", True) = 0 Then
            Dim xls As New XlsFile(False)
            xls.NewFile(1)
            Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(fileName)
                parser.TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
                parser.SetDelimiters(",")
                ' A quoted field may hold commas without being split.
                parser.HasFieldsEnclosedInQuotes = True
                While Not parser.EndOfData
                    Dim rowNum As Integer = CInt(parser.LineNumber)
                    Dim fields() As String = parser.ReadFields()
                    For colNum As Integer = 1 To fields.Length
                        xls.SetCellFromString(rowNum, colNum, fields(colNum - 1))
                    Next
                End While
            End Using
            Return xls
        End If
        ' Any other extension is opened from disk as an Excel workbook.
        Return New XlsFile(fileName, False)
    End Function

    ''' <summary>
    ''' The heading row of the sheet: the first of rows 1 to 10 with a heading for one of the given
    ''' fields, so a title or two may stand above the table. 0 when there is none.
    ''' </summary>
    Friend Shared Function FindHeaderRow(ByVal xls As XlsFile, ByVal SheetNumber As Integer, ByVal ParamArray FieldNames() As String) As Integer
        ' Each probe rebuilds the column dictionary, which also resets the active sheet. Example:
        ' a title "Results" in row 1 with headings in row 3 including "Sail No" gives 3 for the
        ' field SailText. A title starting with "Boat" in row 1 would instead give 1 when Name is
        ' one of the fields.
        For rowNum As Integer = 1 To 10
            Dim dctCols As OrderedDictionary = GetColDictionary(xls, SheetNumber, rowNum)
            For Each sField As String In FieldNames
                If dctCols.Contains(sField) Then Return rowNum
            Next
        Next
        Return 0
    End Function

    ''' <summary>
    ''' The trimmed text of the row's cell under the field's heading; empty when the cell is empty
    ''' or the sheet has no such column.
    ''' </summary>
    Friend Shared Function GetCellText(ByVal xls As XlsFile, ByVal rowNum As Integer, ByVal dctCols As OrderedDictionary, ByVal FieldName As String) As String
        ' The value comes from the active sheet, which is the one GetColDictionary last selected.
        ' The stored column number is converted back from Object with CInt.
        If dctCols.Contains(FieldName) Then
            Return Trim(xls.GetStringFromCell(rowNum, CInt(dctCols(FieldName))).ToString)
        End If
        Return String.Empty
    End Function

End Class
