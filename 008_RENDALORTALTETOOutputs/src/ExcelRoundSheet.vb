' Builds a printable round sheet workbook for one or more races from a template workbook embedded
' in the assembly, using FlexCel to read and write cells. The constructor loads the template and
' calls Populate at once, so the workbook is complete before Save is ever called. Populate writes
' the club name to both sheets, then the class names, then gathers the distinct boats of every
' race's class, sorted by the chosen key, into the first sheet's entry table and the second
' sheet's tick-off grid. Both tables are placed by searching column A for marker text already in
' the template.
Imports FlexCel.Core
Imports FlexCel.XlsAdapter
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.HRRDB.tblBoatsDataTable


Public Class ExcelRoundSheet

    ''' <summary>
    ''' Selects the boat list's sort key, the wording of the instruction line and the label printed
    ''' in the tick-off grid.
    ''' </summary>
    Public Enum Enum_ShowBy
        SailNo
        BowNo
        BoatName
        Helm
        Owner
    End Enum

    Private ReadOnly ClubName As String
    Private ReadOnly iShowBy As Enum_ShowBy
    Private ReadOnly RaceList As List(Of tblRacesRow)
    Private ReadOnly xls As XlsFile

#Region " Public functions "

    Public Sub New(ByVal thisClubName As String, ByVal theseRaces As List(Of tblRacesRow), ByVal showByThis As Enum_ShowBy)

        ' A Nothing race list is treated as empty, so the workbook still loads with only the club name.
        If theseRaces Is Nothing Then theseRaces = New List(Of tblRacesRow)

        ClubName = thisClubName
        iShowBy = showByThis
        RaceList = theseRaces

        ' The template is expected to hold two sheets: sheet 1 takes the round sheet table and
        ' sheet 2 the tick-off grid.
        xls = New XlsFile(True)
        xls.Open(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("RENDALOR.TALTETO.Outputs.RoundSheet.xls"))

        Populate()

    End Sub

    ''' <summary>
    ''' Returns True as soon as one race is neither level nor pursuit, which adds "and times" to the
    ''' instruction line; an empty race list gives False.
    ''' </summary>
    Private Function ContainsHandicapRaces() As Boolean

        ContainsHandicapRaces = False
        For Each rc In RaceList
            If rc.IsLevelOrPursuit = False Then
                ContainsHandicapRaces = True
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' Walks each race's class and keeps only the first occurrence of each boat, so two races in
    ''' the same class list its boats once; the result is then sorted by the chosen key, and no
    ''' races give an empty list.
    ''' </summary>
    Private Function GetBoatList() As List(Of tblBoatsRow)

        GetBoatList = New List(Of tblBoatsRow)
        For Each rc In RaceList
            For Each bt In rc.tblSeriesRow.tblClassesRow.GetBoatsInClass(Enum_SortBoatsBy.None)
                If GetBoatList.Contains(bt) = False Then
                    GetBoatList.Add(bt)
                End If
            Next
        Next

        Select Case iShowBy
            Case Enum_ShowBy.SailNo
                GetBoatList.Sort(New tblBoatsRow.CompareBySailNumber)
            Case Enum_ShowBy.BowNo
                GetBoatList.Sort(New tblBoatsRow.CompareByBowNumber)
            Case Enum_ShowBy.BoatName
                GetBoatList.Sort(New tblBoatsRow.CompareByName)
            Case Enum_ShowBy.Helm
                GetBoatList.Sort(New tblBoatsRow.CompareByHelm)
            Case Enum_ShowBy.Owner
                GetBoatList.Sort(New tblBoatsRow.CompareByOwner)
        End Select

    End Function

#End Region

    ''' <summary>
    ''' The club name goes to A1 of both sheets even with no races; the class names need at least
    ''' one race and the two tables need at least one boat, otherwise the template markers are left
    ''' as they are.
    ''' </summary>
    Private Sub Populate()

        xls.ActiveSheet = 1
        xls.SetCellValue(1, 1, ClubName)

        xls.ActiveSheet = 2
        xls.SetCellValue(1, 1, ClubName)

        If RaceList.Count < 1 Then Exit Sub

        PopulateClassNames()

        Dim BoatList As List(Of tblBoatsRow) = GetBoatList()
        If BoatList.Count <= 0 Then Exit Sub

        PopulateRoundSheetTable(BoatList)
        PopulateTickOffTable(BoatList)

    End Sub

    ''' <summary>
    ''' A2 on both sheets reads "Class:" for a single race and "Classes:" otherwise; B2 joins each
    ''' race's class name in race order with ", " and keeps repeats, so two races of class X give
    ''' "X, X".
    ''' </summary>
    Private Sub PopulateClassNames()

        Dim ClassList As String = String.Empty
        If RaceList.Count = 1 Then
            For i As Integer = 1 To 2
                xls.ActiveSheet = i
                xls.SetCellValue(2, 1, "Class:")
            Next
            ClassList = RaceList.Item(0).tblSeriesRow.tblClassesRow.Name
        Else
            For i As Integer = 1 To 2
                xls.ActiveSheet = i
                xls.SetCellValue(2, 1, "Classes:")
            Next
            Dim bIsFirst As Boolean = True
            For Each rc In RaceList
                If bIsFirst = False Then ClassList &= ", "
                bIsFirst = False
                ClassList &= rc.tblSeriesRow.tblClassesRow.Name
            Next
        End If

        For i As Integer = 1 To 2

            xls.ActiveSheet = i
            xls.SetCellValue(2, 2, ClassList)

        Next

    End Sub

    ''' <summary>
    ''' Works on sheet 1 by finding two marker cells in column A: one starting "[Instruct", which is
    ''' overwritten with the instruction text, and one starting "[Boat", the first row of the table.
    ''' </summary>
    Private Sub PopulateRoundSheetTable(ByVal BoatList As List(Of tblBoatsRow))

        xls.ActiveSheet = 1
        'Find the instruction line
        Dim i As Integer = 0
        Dim bFoundInstrLine As Boolean = False
        Do
            i += 1
            Dim this As Object = xls.GetCellValue(i, 1)
            If Not this Is Nothing Then bFoundInstrLine = Trim(this.ToString).StartsWith("[Instruct")
        Loop While bFoundInstrLine = False AndAlso i <= 1000
        'Set the instruciton line
        Dim sInstructionString As String = String.Empty
        Select Case iShowBy
            Case Enum_ShowBy.SailNo
                sInstructionString = "Enter sail numbers"
            Case Enum_ShowBy.BowNo
                sInstructionString = "Enter bow numbers"
            Case Enum_ShowBy.BoatName
                sInstructionString = "Enter boat names"
            Case Enum_ShowBy.Helm
                sInstructionString = "Enter helm names"
            Case Enum_ShowBy.Owner
                sInstructionString = "Enter owner names"
        End Select
        ' Handicap races need finish times recorded as well as boat identities, so the instruction
        ' asks for both.
        If ContainsHandicapRaces() Then
            sInstructionString = String.Format("{0} and times", sInstructionString)
        End If
        xls.SetCellValue(i, 1, sInstructionString)
        'Find the first line of the table
        Dim j As Integer = 0
        bFoundInstrLine = False
        Do
            j += 1
            Dim this As Object = xls.GetCellValue(j, 1)
            If Not this Is Nothing Then bFoundInstrLine = Trim(this).StartsWith("[Boat")
        Loop While bFoundInstrLine = False AndAlso j <= 1000
        'Set the table border format
        Dim theFormat As TFlxFormat = xls.GetCellVisibleFormatDef(j, 1)
        theFormat.Borders.Top.Style = TFlxBorderStyle.Medium
        theFormat.Borders.Right.Style = TFlxBorderStyle.Medium
        theFormat.Borders.Bottom.Style = TFlxBorderStyle.Medium
        theFormat.Borders.Left.Style = TFlxBorderStyle.Medium
        theFormat.Borders.Top.Color = TExcelColor.Automatic
        theFormat.Borders.Right.Color = TExcelColor.Automatic
        theFormat.Borders.Bottom.Color = TExcelColor.Automatic
        theFormat.Borders.Left.Color = TExcelColor.Automatic
        'Localise the list into the table
        If j <= 1 OrElse j > 1000 Then Exit Sub
        ' The first boat goes in the marker row itself, replacing the marker text. Each following
        ' boat goes one row lower. Column 1 always shows the sail text whatever the display key,
        ' and columns 2 to 6 are left empty but bordered for hand entries.
        For l As Integer = 0 To BoatList.Count - 1
            Dim lthis As Integer = l + j
            xls.SetCellValue(lthis, 1, BoatList.Item(l).SailText)
            xls.SetCellFormat(lthis, 1, xls.AddFormat(theFormat))
            For m As Integer = 2 To 6
                xls.SetCellFormat(lthis, m, xls.AddFormat(theFormat))
            Next
        Next

    End Sub

    ''' <summary>
    ''' Fills sheet 2: B4 states the boat count and is merged with C4, and the boats are laid out
    ''' three per row from the "[Boat" marker row down.
    ''' </summary>
    Private Sub PopulateTickOffTable(ByVal BoatList As List(Of tblBoatsRow))

        '*** 1. Find the first line of the tickoff table 2. Set the 'B4' to number of boats 3. Set formatting on B4 as if 2 columns - merge and the border.
        xls.ActiveSheet = 2
        'Find table start
        Dim k As Integer = 0
        'B4
        xls.ActiveSheet = 2
        xls.SetCellValue(4, 2, String.Format("Number of boats is {0}", BoatList.Count))
        xls.MergeCells(4, 2, 4, 3)
        'Find the table start
        Dim bFoundInstrLine As Boolean = False
        Do
            k += 1
            Dim this As Object = xls.GetCellValue(k, 1)
            If Not this Is Nothing Then bFoundInstrLine = Trim(this).StartsWith("[Boat")
        Loop While bFoundInstrLine = False AndAlso k <= 1000
        'Set formatting
        If k <= 1 OrElse k > 1000 Then Exit Sub
        Dim NumberOfRows As Integer = BoatList.Count \ 3
        If (BoatList.Count Mod 3) > 0 Then NumberOfRows += 1
        Dim theFormat As TFlxFormat = xls.GetCellVisibleFormatDef(k, 1)
        For m As Integer = 0 To BoatList.Count - 1
            ' Boats fill columns 1 to 3 left to right and then move down a row; with the marker in
            ' row 6, index 0 lands at (6,1), index 2 at (6,3), index 3 at (7,1) and index 6 at
            ' (8,1).
            Dim mThisRow As Integer = k + (m \ 3)
            Dim mThisColumn As Integer = (m Mod 3) + 1
            Dim sBoatDetaiuls As String = String.Empty
            ' Sail-number mode shows the sail text alone; every other mode shows the chosen detail
            ' followed by the sail text in brackets.
            Select Case iShowBy
                Case Enum_ShowBy.SailNo
                    sBoatDetaiuls = BoatList.Item(m).SailText
                Case Enum_ShowBy.BowNo
                    sBoatDetaiuls = String.Format("{0} ({1})", BoatList.Item(m).BowNumber, BoatList.Item(m).SailText)
                Case Enum_ShowBy.BoatName
                    sBoatDetaiuls = String.Format("{0} ({1})", BoatList.Item(m).Name, BoatList.Item(m).SailText)
                Case Enum_ShowBy.Helm
                    sBoatDetaiuls = String.Format("{0} ({1})", BoatList.Item(m).Helm, BoatList.Item(m).SailText)
                Case Enum_ShowBy.Owner
                    sBoatDetaiuls = String.Format("{0} ({1})", BoatList.Item(m).Owner, BoatList.Item(m).SailText)
            End Select
            xls.SetCellValue(mThisRow, mThisColumn, sBoatDetaiuls)
            ' Each cell takes the marker cell's visible format, so the template's styling of the
            ' marker carries over to the whole grid.
            xls.SetCellFormat(mThisRow, mThisColumn, xls.AddFormat(theFormat))
        Next

    End Sub

#Region " Public sub procedures "

    Public Sub Save(ByVal FilePath As String)
        xls.Save(FilePath)
    End Sub

#End Region

End Class
