Option Explicit On

Imports System.Collections.Generic

Imports RENDALOR.TALTETO.BL.HRRDB


''' <summary>
''' Sort results within a single race in normal order.  Note that this deliberately ignores the result status as it may be changed after the sort.
''' </summary>
''' <remarks></remarks>
Public Class CompareIndividualResults
  Implements IComparer(Of HRRDB.tblResultsRow)

  ''' <summary>
  ''' Orders timed results (status under 100) by corrected seconds, then statuses under 400 by
  ''' milli-points, then all the rest. Each tier falls back to sail number, and Nothing sorts last.
  ''' </summary>
  Public Function Compare(ByVal x As HRRDB.tblResultsRow, ByVal y As HRRDB.tblResultsRow) As Integer Implements IComparer(Of HRRDB.tblResultsRow).Compare
    Dim intResult As Integer

    ' test as per article 3,4.5 (b)
    If x Is Nothing AndAlso y Is Nothing Then
      intResult = 0
    ElseIf x Is y Then
      intResult = 0
    ElseIf x Is Nothing Then
      intResult = 1
    ElseIf y Is Nothing Then
      intResult = -1

      ' do both x and y have results?
    ElseIf x.Status_Typed < 100 AndAlso y.Status_Typed < 100 Then
      Dim sngX As Integer = x.CorrectedSeconds
      Dim sngY As Integer = y.CorrectedSeconds

      ' compare times
      If sngX < sngY Then
        intResult = -1
      ElseIf sngX > sngY Then
        intResult = 1
      Else
        intResult = SailNoSort(x, y)
      End If

      ' does only x have a result?
    ElseIf x.Status_Typed < 100 Then
      intResult = -1

      ' does only y have a result?
    ElseIf y.Status_Typed < 100 Then
      intResult = 1

      ' both x and y have a status at or above the points minimum
    ElseIf x.Status_Typed >= 400 AndAlso y.Status_Typed >= 400 Then
      ' Statuses of 400 and above are not compared on points, so their order comes from sail
      ' number alone.
      intResult = SailNoSort(x, y)

    ElseIf x.Status_Typed < 400 AndAlso y.Status_Typed < 400 Then
      ' Fewer milli-points ranks first.
      If x.MilliPoints < y.MilliPoints Then
        intResult = -1
      ElseIf x.MilliPoints > y.MilliPoints Then
        intResult = 1
      Else
        intResult = SailNoSort(x, y)
      End If

      ' rare ...
    ElseIf x.Status_Typed < 400 Then
      intResult = -1
    ElseIf y.Status_Typed < 400 Then
      intResult = 1
    Else
      intResult = SailNoSort(x, y)
    End If

    Return intResult
  End Function

  ''' <summary>
  ''' Reads each row's handicap and boat rows without checking for Nothing, so both rows must be
  ''' present.
  ''' </summary>
  Private Shared Function SailNoSort(ByVal x As HRRDB.tblResultsRow, ByVal y As HRRDB.tblResultsRow) As Integer
    Dim SNoX As Integer = x.tblHcapsRow.tblBoatsRow.SailNumber
    Dim SNoY As Integer = y.tblHcapsRow.tblBoatsRow.SailNumber
    If SNoX < SNoY Then
      Return -1
    ElseIf SNoX > SNoY Then
      Return 1
    Else
      Return 0
    End If
  End Function

End Class

''' <summary>
''' Sort results within a single race by result status only.
''' </summary>
''' <remarks></remarks>
Public Class CompareIndividualResultsByStatusOnly
  Implements IComparer(Of HRRDB.tblResultsRow)

  Public Function Compare(ByVal x As HRRDB.tblResultsRow, ByVal y As HRRDB.tblResultsRow) As Integer Implements IComparer(Of HRRDB.tblResultsRow).Compare
    Dim intResult As Integer
    If x Is Nothing AndAlso y Is Nothing Then
      intResult = 0
    ElseIf x Is y Then
      intResult = 0
    ElseIf x Is Nothing Then
      intResult = 1
    ElseIf y Is Nothing Then
      intResult = -1

    ElseIf x.Status_Typed < y.Status_Typed Then
      intResult = -1
    ElseIf x.Status_Typed > y.Status_Typed Then
      intResult = 1
    Else
      intResult = 0
    End If
    Return intResult
  End Function

End Class
