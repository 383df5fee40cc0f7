''' <summary>
''' Sort race starts for reporting in start time order, with tandems last, then by class name, series name and race key.
''' </summary>
Public Class CompareRaceStarts
  Implements IComparer(Of HRRDB.tblRacesRow)

  ''' <summary>
  ''' Nothing sorts after any race. Races compare by start time, then tandem flag, then class name,
  ''' series name and race key, and return 0 only when all of these match.
  ''' </summary>
  Public Function Compare(ByVal x As HRRDB.tblRacesRow, ByVal y As HRRDB.tblRacesRow) As Integer Implements IComparer(Of HRRDB.tblRacesRow).Compare
    If x Is Nothing AndAlso y Is Nothing Then     ' both races are nothing - a coding error?
      Return 0
    ElseIf x Is Nothing Then
      Return 1
    ElseIf y Is Nothing Then
      Return -1

    ElseIf x Is y Then      ' same object
      Return 0

    ElseIf x.StartTimeDate < y.StartTimeDate Then      ' normal: earlier start time
      Return -1
    ElseIf x.StartTimeDate > y.StartTimeDate Then
      Return 1

    Else    ' same start time - do we have any tandems?
      ' Two tandem races with the same start time use the same class, series and key order as two
      ' non-tandem races.
      If x.tblSeriesRow.IsTandem AndAlso y.tblSeriesRow.IsTandem Then   ' both tandem
        If x.tblSeriesRow.tblClassesRow.Name < y.tblSeriesRow.tblClassesRow.Name Then
          Return -1
        ElseIf x.tblSeriesRow.tblClassesRow.Name > y.tblSeriesRow.tblClassesRow.Name Then
          Return 1
        ElseIf x.tblSeriesRow.Name < y.tblSeriesRow.Name Then
          Return -1
        ElseIf x.tblSeriesRow.Name > y.tblSeriesRow.Name Then
          Return 1
        ElseIf x.RaceKey < y.RaceKey Then
          Return -1
        ElseIf x.RaceKey > y.RaceKey Then
          Return 1
        Else
          Return 0
        End If
      ElseIf x.tblSeriesRow.IsTandem Then         ' races in tandem series are placed last
        Return 1
      ElseIf y.tblSeriesRow.IsTandem Then
        Return -1
      ElseIf x.tblSeriesRow.tblClassesRow.Name < y.tblSeriesRow.tblClassesRow.Name Then
        Return -1
      ElseIf x.tblSeriesRow.tblClassesRow.Name > y.tblSeriesRow.tblClassesRow.Name Then
        Return 1
      ElseIf x.tblSeriesRow.Name < y.tblSeriesRow.Name Then
        Return -1
      ElseIf x.tblSeriesRow.Name > y.tblSeriesRow.Name Then
        Return 1
      ElseIf x.RaceKey < y.RaceKey Then
        Return -1
      ElseIf x.RaceKey > y.RaceKey Then
        Return 1
      Else
        Return 0
      End If

    End If
  End Function
End Class
