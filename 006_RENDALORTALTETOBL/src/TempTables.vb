Imports System.Drawing
Imports RENDALOR.TALTETO.BL.RENDALORBase

''' <summary>
''' A few of my own routines to supplement the default dataset code
''' </summary>
''' <remarks>
''' Tell the dataset which data access object to use
''' </remarks>
Partial Public Class TempTables

  Private m_oHRRDB As HRRDB

  ''' <summary>
  ''' This dataset disposes the HRRDB it was given, so it owns that object. Whoever assigns
  ''' thisHRRDB must not use it after this dataset is disposed.
  ''' </summary>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If m_oHRRDB IsNot Nothing Then
      m_oHRRDB.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  ''' <summary>
  ''' The getter is private, so only this class and its nested tables can read it. Every fill
  ''' routine needs the table inside a TempTables with this already set.
  ''' </summary>
  Public Property thisHRRDB() As HRRDB
    Private Get
      Return m_oHRRDB
    End Get
    Set(ByVal value As HRRDB)
      m_oHRRDB = value
    End Set
  End Property

#Region "ChooseRaceDataTable"
  Partial Public Class ChooseRacesDataTable

    ''' <summary>
    ''' Update the tables date
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ChooseRacesDataTable_ChooseRacesRowChanged(ByVal sender As Object, ByVal e As TempTables.ChooseRacesRowChangeEvent) _
                Handles Me.ChooseRacesRowChanged
      ' If its a change event
      If e.Action = DataRowAction.Change Then
        ' Only Change actions are copied back to the race row. Rows.Add raises Add and
        ' AcceptChanges raises Commit, so filling the table writes nothing back.
        With CType(Me.DataSet, TempTables).thisHRRDB.tblRaces.FindByRaceKey(e.Row.RaceKey)
          .StartTimeDate = e.Row.StartTimeDate

          ' Ridiculous situation here - The space must be correctly entered into the database
          ' So when the DB Row is null, the ChooseRow cannot be set to vbnullstring, or when
          ' the ChooseRow is empty the dbRow cannot be updated (for some reason)
          ' So - we need to set the ChooseRaces row RO to "-" if it contains a vbnullstring,
          '      and set the Races row RO to vbnullstring if it contains "-"
          '      (sql will retrieve vbnullstring, so reconversion is transparent
          If String.Compare(e.Row.ROName, String.Empty, False) = 0 Then e.Row.ROName = "-"
          ' Assigning "-" to e.Row above raises this handler again. That second pass stops because
          ' "-" is no longer empty, and "-" is the value stored in the race row.
          .ROName = e.Row.ROName
        End With

      End If

    End Sub

    ''' <summary>
    ''' Fills the table with races between these dates
    ''' </summary>
    ''' <param name="StartDateTime"></param>
    ''' <param name="EndDateTime"></param>
    ''' <remarks></remarks>
    Public Sub ChooseRacesBetween(ByVal StartDateTime As Date, ByVal EndDateTime As Date)
      Dim oRaces As List(Of HRRDB.tblRacesRow) = CType(Me.DataSet, TempTables).thisHRRDB.tblRaces.GetRaces(StartDateTime, EndDateTime, False)

      ' The races are fetched before clearing, so the old rows stay in place until the new list is
      ' ready.
      Me.Clear()
      ' Add the new ones
      For Each r As HRRDB.tblRacesRow In oRaces
        Dim row As TempTables.ChooseRacesRow = Me.NewChooseRacesRow

        row.RaceKey = r.RaceKey
        row.ClassName = r.tblSeriesRow.tblClassesRow.Name
        row.SeriesName = r.tblSeriesRow.Name
        row.RaceName = r.Name
        row.StartTimeDate = r.StartTimeDate
        Dim oResultRows() As HRRDB.tblResultsRow = r.GettblResultsRows
        ' One result that is not DNC marks the race as having results. With no results the upper
        ' bound is -1, so the loop is skipped and HasResults keeps its default of False.
        For i As Integer = 0 To oResultRows.GetUpperBound(0)
          If oResultRows(i).Status_Typed <> ResultStatus.DNC Then
            row.HasResults = True
          End If
        Next
        If row.HasResults Then
          row.BGColour = Color.Pink.ToArgb()
        Else
          row.BGColour = Color.White.ToArgb()
        End If
        ' Special case here - a DB row cannot contain empty string ROName
        ' But a Temp Table row ROName is not allowed to be NULL
        ' So presumably on importing ro names, if its empty, it should be set to "-" 
        ' or vbnullstring
        ' If NULL is found in a db, it will be returned as vbnullstring
        ' So - if we find vbnullstring, set it to "-"
        row.ROName = r.ROName
        ' The ROName column rejects DBNull and anything over 50 characters, so any name copied in
        ' must fit.
        If String.Compare(row.ROName, String.Empty, False) = 0 Then row.ROName = "-"
        row.Status = r.Status
        row.Miles = r.Miles
        Me.Rows.Add(row)
      Next
      ' The filled rows become Unchanged, so later edits show up as Change actions for the handler
      ' above.
      Me.AcceptChanges()
    End Sub

  End Class
#End Region

#Region "ChooseBoatsDataTable"
  Partial Public Class ChooseBoatsDataTable

    ''' <summary>
    ''' Fill the table with the boats of each selected race
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillChooseBoatsTable()
      Me.Clear()
      ' ChooseRaces must be filled first, because only its Selected rows are used. A boat gets one
      ' row per selected race, and ChooseBoats has no unique key to stop that.
      For Each races As TempTables.ChooseRacesRow In DirectCast(Me.DataSet, TempTables).ChooseRaces.Rows
        If races.Selected Then
          Dim r As HRRDB.tblRacesRow = CType(Me.DataSet, TempTables).thisHRRDB.tblRaces.FindByRaceKey(races.RaceKey)

          Dim boatsFinished As New List(Of HRRDB.tblBoatsRow)
          For Each result As HRRDB.tblResultsRow In r.GettblResultsRows
            If result.Status_Typed <> ResultStatus.DNC Then
              ' Contains below matches DataRow instances by reference, so the boat rows here and
              ' in GetBoatsInClass must come from the same table.
              boatsFinished.Add(result.tblHcapsRow.tblBoatsRow)
            End If
          Next
          Dim allBoatsInTheClass As List(Of HRRDB.tblBoatsRow) = r.tblSeriesRow.tblClassesRow.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None)

          For Each b As HRRDB.tblBoatsRow In allBoatsInTheClass
            Dim row As TempTables.ChooseBoatsRow = Me.NewChooseBoatsRow

            row.BowNumber = b.BowNumber
            row.BowNumberTextOnly = b.BowNumber
            row.BoatKey = b.BoatKey
            row.RaceKey = r.RaceKey
            row.SailNumber = b.SailNumber
            ' This is the integer as text, e.g. 123 becomes "123".
            row.SailNumberTextOnly = String.Format("{0}", b.SailNumber)
            row.SailText = b.SailText
            row.Name = b.Name
            row.ClassName = r.tblSeriesRow.tblClassesRow.Name
            row.Helm = b.Helm
            row.HasResult = boatsFinished.Contains(b)
            row.Type = b.Type
            Me.AddChooseBoatsRow(row)
          Next
        End If
      Next
    End Sub

  End Class
#End Region

#Region "RacesBydateDataTable"

  Partial Public Class RacesBydateDataTable

    ''' <summary>
    ''' Get all the races for each day with that RO
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillRacesByDate(ByVal IncludeTandemRaces As Boolean)
      Me.Clear()
      Dim minDate As Date = CType(Me.DataSet, TempTables).thisHRRDB.tblRaces.GetFirstDateWithRaces()
      ' Round this date to midnight
      minDate = minDate.Date
      Dim maxDate As Date = CType(Me.DataSet, TempTables).thisHRRDB.tblRaces.GetLastDateWithRaces()
      ' Round this date to midnight
      maxDate = maxDate.Date.AddDays(1)

      ' Get the races for each day and cop out if there arent any
      Dim races As List(Of HRRDB.tblRacesRow)
      ' For a first race on day 1 at 14:30 and a last race on day 3 at 10:00, the loop runs from
      ' day 1 00:00 to day 3 23:59:59. Each day queries 00:00:00 to 23:59:59, and days without
      ' races add no row.
      Dim lastDate As Date = maxDate.AddSeconds(-1)
      Dim thisDate As Date = minDate
      Do While thisDate <= lastDate
        races = CType(Me.DataSet, TempTables).thisHRRDB.tblRaces.GetRaces(thisDate, thisDate.AddDays(1).AddSeconds(-1), IncludeTandemRaces)
        If races.Count > 0 Then
          ' For each date with races, get the number of races with that RO
          Dim newROByDate As TempTables.RacesBydateRow = Me.NewRacesBydateRow()
          ' Statuses not listed below count only here, so Sailed + Cancelled + StillToSail can be
          ' less than Scheduled.
          newROByDate.Scheduled = races.Count
          newROByDate.thisDate = thisDate
          ' Hence the susbstraction, otherwise this will include races with nextRO on the nextDate
          Dim nowRO As String = String.Empty
          For Each r As HRRDB.tblRacesRow In races
            Select Case r.Status_Typed
              Case RaceStatus.Abandoned
                newROByDate.Cancelled += 1
              Case RaceStatus.Cancelled
                newROByDate.Cancelled += 1
              Case RaceStatus.NoResultsYet
                newROByDate.StillToSail += 1
              Case RaceStatus.Provisional
                newROByDate.Sailed += 1
              Case RaceStatus.Validated
                newROByDate.Sailed += 1
            End Select
            Dim trimmedROName As String
            If String.IsNullOrEmpty(r.ROName) Then
              trimmedROName = String.Empty
            Else
              trimmedROName = Trim(r.ROName)
            End If
            ' Blank names and "-" are skipped. The first real name is kept, and a later name
            ' differing in more than case gives "Various". For example "A","a" gives "A", and
            ' "A","B" gives "Various", which any later name keeps.
            If Not String.IsNullOrEmpty(r.ROName) _
                    AndAlso String.Compare(trimmedROName, "-", False) <> 0 Then
              If String.Compare(nowRO, String.Empty, False) = 0 Then
                nowRO = trimmedROName
              End If
              ' Set this RO for the tabled race and for the next RO - 
              ' if a subsequent result has another RO set 
              ' then make this RO = "More than one RO"
              If String.Compare(nowRO, trimmedROName, True) <> 0 Then nowRO = "Various"
            End If

          Next
          ' With nothing sailed the day shows "-" even if an RO name was recorded.
          If newROByDate.Sailed <= 0 Then
            newROByDate.RO = "-"
          Else
            newROByDate.RO = nowRO
          End If
          Me.Rows.Add(newROByDate)
        End If
        thisDate = thisDate.AddDays(1)
      Loop
    End Sub
  End Class

#End Region

#Region "TurnoutsDataTable"
  Partial Public Class TurnoutsDataTable

    ''' <summary>
    ''' This table is always filled to pull in records on to the screen
    ''' and to save time. However - some events require these stats to be updated
    ''' This routine recalculates them and updates
    ''' </summary>
    ''' <param name="theseSeries">The series with races in</param>
    Public Sub FillTurnoutTable(ByVal theseSeries As List(Of HRRDB.tblSeriesRow))
      Dim theseBoats As New List(Of HRRDB.tblBoatsRow)
      For Each serie As HRRDB.tblSeriesRow In theseSeries

        For Each boat As HRRDB.tblBoatsRow In serie.tblClassesRow.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None)

          ' BoatKey is a unique key in this table. A boat whose class appears in two series would
          ' otherwise be added twice and throw a ConstraintException.
          If Not theseBoats.Contains(boat) Then theseBoats.Add(boat)
        Next
      Next

      ' This table provides statistics for each boat in the class
      Me.Rows.Clear()
      For Each boat As HRRDB.tblBoatsRow In theseBoats
        Dim stats As HRRDB.tblBoatsRow.TurnoutStats = boat.GetTurnoutStats(theseSeries)
        Dim newTurnout As TempTables.TurnoutsRow = Me.NewTurnoutsRow

        newTurnout.BoatKey = boat.BoatKey
        newTurnout.SailNo = boat.SailNumber
        newTurnout.SailNumber = boat.SailText
        newTurnout.Name = boat.Name
        newTurnout.Owner = boat.Owner
        newTurnout.Helm = boat.Helm
        newTurnout.Crew = boat.Crew
        newTurnout.RacesAvailable = stats.RacesAvailable
        newTurnout.Starts = stats.Starts
        newTurnout.Turnout = stats.Turnout
        newTurnout.PercentTurnout = stats.PercentTurnout

        Me.Rows.Add(newTurnout)
      Next
    End Sub

    ''' <summary>
    ''' Sorts turnout rows by the chosen order
    ''' </summary>
    ''' <remarks></remarks>
    Private Class Sorter
      Implements IComparer(Of TempTables.TurnoutsRow)

      Private ReadOnly order As Enum_OrderBy

      Public Sub New(ByVal thisOrder As Enum_OrderBy)
        Me.order = thisOrder
      End Sub

      Public Function Compare(ByVal x As TempTables.TurnoutsRow, _
                      ByVal y As TempTables.TurnoutsRow) As Integer _
                      Implements System.Collections.Generic.IComparer(Of TempTables.TurnoutsRow).Compare
        ' Nothing sorts first. None and ties return 0, and List.Sort is not stable, so the order
        ' of equal rows is not kept.
        Dim returncode As Integer = 0


        ' If xrow is null and y isnt then put x at the top (for nothingness too)
        If x Is Nothing AndAlso y Is Nothing Then
          returncode = 0
        ElseIf x Is Nothing Then
          returncode = -1
        ElseIf y Is Nothing Then
          returncode = 1
        Else
          Select Case Me.order
            Case Enum_OrderBy.None
            Case Enum_OrderBy.BoatName
              ' The typed getters throw StrongTypingException on DBNull, so every row needs a
              ' value in the column being sorted.
              If x.Name < y.Name Then
                returncode = -1
              ElseIf x.Name > y.Name Then
                returncode = 1
              End If
            Case Enum_OrderBy.SailNo
              If x.SailNo < y.SailNo Then
                returncode = -1
              ElseIf x.SailNo > y.SailNo Then
                returncode = 1
              End If
            Case Enum_OrderBy.Owner
              If x.Owner < y.Owner Then
                returncode = -1
              ElseIf x.Owner > y.Owner Then
                returncode = 1
              End If
            Case Enum_OrderBy.Helm
              If x.Helm < y.Helm Then
                returncode = -1
              ElseIf x.Helm > y.Helm Then
                returncode = 1
              End If
            Case Enum_OrderBy.Crew
              If x.Crew < y.Crew Then
                returncode = -1
              ElseIf x.Crew > y.Crew Then
                returncode = 1
              End If
            Case Enum_OrderBy.RacesAvailable
              If x.RacesAvailable < y.RacesAvailable Then
                returncode = -1
              ElseIf x.RacesAvailable > y.RacesAvailable Then
                returncode = 1
              End If
            Case Enum_OrderBy.RacesSailed
              ' RacesSailed sorts on Starts.
              If x.Starts < y.Starts Then
                returncode = -1
              ElseIf x.Starts > y.Starts Then
                returncode = 1
              End If
            Case Enum_OrderBy.Turnout
              ' This compares the numeric Turnout, not the PercentTurnout text.
              If x.Turnout < y.Turnout Then
                returncode = -1
              ElseIf x.Turnout > y.Turnout Then
                returncode = 1
              End If
          End Select
        End If

        Return returncode
      End Function
    End Class

    ''' <summary>
    ''' The options for sorting boats in this table
    ''' </summary>
    Public Enum Enum_OrderBy
      None = 0
      SailNo = 1
      BoatName = 2
      Owner = 3
      Helm = 4
      Crew = 5
      RacesAvailable = 6
      RacesSailed = 7
      Turnout = 8
    End Enum

    ''' <summary>
    ''' The list is a copy, so sorting it leaves the table's row order unchanged.
    ''' </summary>
    Public Function GetTurnouts(ByVal sortOrder As Enum_OrderBy) As List(Of TempTables.TurnoutsRow)
      Dim returnTurnouts As New List(Of TempTables.TurnoutsRow)
      For Each row As TempTables.TurnoutsRow In Me.Rows
        returnTurnouts.Add(row)
      Next

      ' sort this list
      returnTurnouts.Sort(New Sorter(sortOrder))

      Return returnTurnouts
    End Function
  End Class
#End Region

End Class
