Imports FlexCel.XlsAdapter
Imports System.Collections.Specialized
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB

''' <summary>
''' Reads a race officer's results sheet (.xls, .xlsx or .csv, first sheet) and enters each line as
''' a result in one of the races chosen in TempTables.ChooseRaces, as the results dialogue does
''' (GetOrMakeResultForBoat, then finish time, laps and status).
''' The heading row names the columns (see Misc.GetColDictionary). A line names its boat by sail
''' number, else bow number, else boat name, and may give a Class to choose between races. A
''' finisher needs a finish time (time of day on the race date) or an elapsed time; Laps and Status
''' (a result code such as DNF or RET, blank for a finisher) are optional.
''' </summary>
Public Class ImportResultsFromExcel

    ''' <summary>One line of the sheet, as read.</summary>
    Private Class ResultLine
        Public RowNumber As Integer
        Public SailText As String
        Public BowNumber As String
        Public Name As String
        Public ClassName As String
        Public Finish As Object
        Public Elapsed As Object
        Public Laps As String
        Public Status As String
    End Class

    Private ReadOnly m_RaceDate As Date
    Private ReadOnly m_Lines As New List(Of ResultLine)
    Private ReadOnly m_Errors As New Text.StringBuilder
    Private m_NumberOfErrorsFound As Integer = 0

    Public Sub New(ByVal fileName As String, ByVal raceDate As Date)
        m_RaceDate = raceDate.Date
        Dim xls As XlsFile = Misc.OpenWorkbook(fileName)
        Dim headerRow As Integer = Misc.FindHeaderRow(xls, 1, "SailText", "BowNumber", "Name")
        If headerRow > 0 Then
            Dim dctCols As OrderedDictionary = Misc.GetColDictionary(xls, 1, headerRow)
            For rowNum As Integer = headerRow + 1 To xls.RowCount
                Dim line As New ResultLine
                line.RowNumber = rowNum
                line.SailText = Misc.GetCellText(xls, rowNum, dctCols, "SailText")
                line.BowNumber = Misc.GetCellText(xls, rowNum, dctCols, "BowNumber")
                line.Name = Misc.GetCellText(xls, rowNum, dctCols, "Name")
                line.ClassName = Misc.GetCellText(xls, rowNum, dctCols, "Class")
                If dctCols.Contains("Finish") Then line.Finish = xls.GetCellValue(rowNum, CInt(dctCols("Finish")))
                If dctCols.Contains("Elapsed") Then line.Elapsed = xls.GetCellValue(rowNum, CInt(dctCols("Elapsed")))
                line.Laps = Misc.GetCellText(xls, rowNum, dctCols, "Laps")
                line.Status = Misc.GetCellText(xls, rowNum, dctCols, "Status")
                ' Lines that name no boat (blank lines, notes) are not results.
                If (line.SailText & line.BowNumber & line.Name).Length > 0 Then
                    m_Lines.Add(line)
                End If
            Next
        End If
    End Sub

    ''' <summary>The number of result lines found on the sheet.</summary>
    Public ReadOnly Property NumberOfResults() As Integer
        Get
            Return m_Lines.Count
        End Get
    End Property

    ''' <summary>The number of lines the last ImportResults could not enter.</summary>
    Public ReadOnly Property NumberOfErrorsFound() As Integer
        Get
            Return m_NumberOfErrorsFound
        End Get
    End Property

    ''' <summary>One text line per line of the sheet that could not be entered.</summary>
    Public ReadOnly Property ErrorsFound() As String
        Get
            Return m_Errors.ToString
        End Get
    End Property

    ''' <summary>
    ''' Enters the sheet's results in the races selected in theseTempTables.ChooseRaces and returns
    ''' how many were entered. Lines that cannot be entered are listed in ErrorsFound.
    ''' </summary>
    Public Function ImportResults(ByVal thisHRRDB As HRRDB, ByVal theseTempTables As TempTables) As Integer
        m_Errors.Length = 0
        m_NumberOfErrorsFound = 0
        Dim Races As New List(Of tblRacesRow)
        For Each rowChoice As TempTables.ChooseRacesRow In theseTempTables.ChooseRaces.Rows
            If rowChoice.Selected Then
                Dim rowRace As tblRacesRow = thisHRRDB.tblRaces.FindByRaceKey(rowChoice.RaceKey)
                If rowRace IsNot Nothing Then Races.Add(rowRace)
            End If
        Next
        Dim NumberImported As Integer = 0
        For Each line As ResultLine In m_Lines
            Dim sError As String = ImportLine(thisHRRDB, line, Races)
            If String.IsNullOrEmpty(sError) Then
                NumberImported += 1
            Else
                m_NumberOfErrorsFound += 1
                m_Errors.AppendLine(String.Format("Row {0}: {1}", line.RowNumber, sError))
            End If
        Next
        ' As the results dialogue does for each boat, the entered results are committed.
        thisHRRDB.AcceptChanges()
        Return NumberImported
    End Function

    ''' <summary>
    ''' Enters one line; returns why it could not be entered, or Nothing.
    ''' </summary>
    Private Function ImportLine(ByVal thisHRRDB As HRRDB, ByVal line As ResultLine, ByVal Races As List(Of tblRacesRow)) As String
        Dim sBoat As String = BoatDescription(line)
        ' The boat and race the line stands for
        Dim rowRace As tblRacesRow = Nothing
        Dim rowBoat As tblBoatsRow = Nothing
        Dim NumberOfMatches As Integer = 0
        For Each thisRace As tblRacesRow In Races
            Dim rowClass As tblClassesRow = thisRace.tblSeriesRow.tblClassesRow
            If String.IsNullOrEmpty(line.ClassName) OrElse String.Compare(Trim(rowClass.Name), line.ClassName, True) = 0 Then
                Dim thisBoat As tblBoatsRow = FindBoat(rowClass.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None), line)
                If thisBoat IsNot Nothing Then
                    rowRace = thisRace
                    rowBoat = thisBoat
                    NumberOfMatches += 1
                End If
            End If
        Next
        If NumberOfMatches = 0 Then
            Return String.Format("{0} is not a boat in the races chosen", sBoat)
        ElseIf NumberOfMatches > 1 Then
            Return String.Format("{0} sails in more than one of the races chosen; give its class or choose one race", sBoat)
        End If

        ' The status: a result code, or a finisher when blank
        Dim Status As RENDALORBase.ResultStatus = RENDALORBase.ResultStatus.OK
        If Not String.IsNullOrEmpty(line.Status) Then
            If Not ([Enum].TryParse(line.Status, True, Status) AndAlso
                    [Enum].IsDefined(GetType(RENDALORBase.ResultStatus), Status) AndAlso
                    Not IsNumeric(line.Status)) Then
                Return String.Format("the status '{0}' of {1} is not a result code", line.Status, sBoat)
            End If
        End If

        ' Non-finishers keep the start time, as the results dialogue gives them.
        Dim FinishTime As Date = rowRace.StartTimeDate
        Dim Laps As Integer = 0
        If Status < 100 Then
            If line.Finish IsNot Nothing Then
                If Not TryGetFinishTime(line.Finish, FinishTime) Then
                    Return String.Format("the finish time '{0}' of {1} cannot be read", line.Finish, sBoat)
                End If
            ElseIf line.Elapsed IsNot Nothing Then
                Dim Elapsed As TimeSpan
                If Not TryGetTimeSpan(line.Elapsed, Elapsed) Then
                    Return String.Format("the elapsed time '{0}' of {1} cannot be read", line.Elapsed, sBoat)
                End If
                FinishTime = rowRace.StartTimeDate.Add(Elapsed)
            Else
                Return String.Format("{0} has neither a finish time nor an elapsed time", sBoat)
            End If
            If FinishTime <= rowRace.StartTimeDate Then
                Return String.Format("{0} finishes at {1:HH:mm:ss}, not after the start at {2:HH:mm:ss}", sBoat, FinishTime, rowRace.StartTimeDate)
            End If
            If Not String.IsNullOrEmpty(line.Laps) Then
                If Not (Integer.TryParse(line.Laps, Laps) AndAlso Laps > 0) Then
                    Return String.Format("the laps '{0}' of {1} are not a number of laps", line.Laps, sBoat)
                End If
            End If
        End If

        Dim rowResult As tblResultsRow = rowRace.GetOrMakeResultForBoat(rowBoat)
        If rowResult Is Nothing Then
            Return String.Format("{0} has no handicap for race {1}, or more than one result in it", sBoat, rowRace.Name)
        End If
        rowResult.FinishTime = FinishTime
        If Laps > 0 Then rowResult.NumberOfLaps = Laps
        rowResult.Status64 = RENDALORBase.MakeStatus64(Status, 0)
        thisHRRDB.SetLastUpdatedDate(rowRace)
        Return Nothing
    End Function

    ''' <summary>
    ''' The one boat of the list the line names: by sail number when it gives one, else by bow
    ''' number, else by name. Boats sharing a sail number are told apart by the line's name.
    ''' </summary>
    Private Shared Function FindBoat(ByVal Boats As List(Of tblBoatsRow), ByVal line As ResultLine) As tblBoatsRow
        Dim Found As New List(Of tblBoatsRow)
        For Each rowBoat As tblBoatsRow In Boats
            If Not String.IsNullOrEmpty(line.SailText) Then
                If IsSame(rowBoat.SailText, line.SailText) Then Found.Add(rowBoat)
            ElseIf Not String.IsNullOrEmpty(line.BowNumber) Then
                If IsSame(rowBoat.BowNumber, line.BowNumber) Then Found.Add(rowBoat)
            ElseIf IsSame(rowBoat.Name, line.Name) Then
                Found.Add(rowBoat)
            End If
        Next
        If Found.Count > 1 AndAlso Not String.IsNullOrEmpty(line.SailText) AndAlso Not String.IsNullOrEmpty(line.Name) Then
            Found = Found.FindAll(Function(b) IsSame(b.Name, line.Name))
        End If
        If Found.Count = 1 Then Return Found(0)
        Return Nothing
    End Function

    Private Shared Function IsSame(ByVal BoatValue As String, ByVal LineValue As String) As Boolean
        Return String.Compare(Trim(BoatValue), LineValue, True) = 0
    End Function

    Private Shared Function BoatDescription(ByVal line As ResultLine) As String
        If Not String.IsNullOrEmpty(line.SailText) Then Return "sail number " & line.SailText
        If Not String.IsNullOrEmpty(line.BowNumber) Then Return "bow number " & line.BowNumber
        Return "boat " & line.Name
    End Function

    ''' <summary>
    ''' A finish cell holds a time of day on the race date (a fraction of a day, or text such as
    ''' "14:32:10"), or a full date and time.
    ''' </summary>
    Private Function TryGetFinishTime(ByVal Value As Object, ByRef FinishTime As Date) As Boolean
        If TypeOf Value Is Double Then
            Dim Days As Double = CDbl(Value)
            If Days >= 1 Then
                FinishTime = Date.FromOADate(Days)
            ElseIf Days > 0 Then
                FinishTime = m_RaceDate.AddSeconds(Math.Round(Days * 86400))
            Else
                Return False
            End If
            Return True
        End If
        Dim TimeOfDay As TimeSpan
        If TryGetTimeSpan(Value, TimeOfDay) Then
            FinishTime = m_RaceDate.Add(TimeOfDay)
            Return True
        End If
        Return Date.TryParse(Value.ToString, FinishTime)
    End Function

    ''' <summary>
    ''' A time cell holds a fraction of a day, or text in hours, minutes and seconds ("1:05:30").
    ''' </summary>
    Private Shared Function TryGetTimeSpan(ByVal Value As Object, ByRef Span As TimeSpan) As Boolean
        If TypeOf Value Is Double Then
            If CDbl(Value) <= 0 Then Return False
            Span = TimeSpan.FromSeconds(Math.Round(CDbl(Value) * 86400))
            Return True
        End If
        Dim sValue As String = Trim(Value.ToString)
        Return sValue.Contains(":") AndAlso TimeSpan.TryParse(sValue, Span)
    End Function

End Class
