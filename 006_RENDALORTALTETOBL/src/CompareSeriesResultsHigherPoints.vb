Option Explicit On

Imports System.Collections.Generic


''' <summary>
''' Sort series results according to tieb breaks using the higher points system
''' </summary>
''' <remarks></remarks>
Public Class CompareSeriesResultsHigherPoints
  Implements IComparer(Of ResultsForOneBoatInOneSeries)

  ''' <summary>
  ''' Compare two series results to determine their order.  This first compares net points and then resorts to the tie breaking rules as appropriate
  ''' </summary>
  ''' <param name="x"></param>
  ''' <param name="y"></param>
  ''' <returns>
  ''' Less than zero – x is lower than y
  ''' Zero – x equals y
  ''' Greater than zero – x is higher than y
  ''' </returns>
  ''' <remarks></remarks>
  Public Function Compare(ByVal x As ResultsForOneBoatInOneSeries, ByVal y As ResultsForOneBoatInOneSeries) As Integer Implements IComparer(Of ResultsForOneBoatInOneSeries).Compare
    ' Returns a negative value for the boat ranked higher, so an ascending sort lists the most net
    ' milli-points first. Nothing sorts before any entry.
    If x Is Nothing AndAlso y Is Nothing Then
      Return 0
    ElseIf x Is Nothing Then
      Return -1
    ElseIf y Is Nothing Then
      Return 1

    ElseIf x Is y Then
      Return 0
    ElseIf x.NetMilliPoints < y.NetMilliPoints Then                           ' test as per article 3,4.4 (a)
      Return 1

    ElseIf x.NetMilliPoints > y.NetMilliPoints Then
      Return -1

    Else                                                                      ' do we have the same number of net points

      ' A tie on net points goes to A81 first. A82 runs only when A81 finds the counted scores
      ' identical.
      Dim A81 As Integer = HPTieBreakA81(x, y)
      If A81 = 0 Then
        Return HPTieBreakA82(x, y)
      Else
        Return A81
      End If

    End If
  End Function

  ''' <summary>
  '''   a81 tests the number of wins (the scores with the highest points across all the races)
  ''' </summary>
  ''' <param name="x">The first one boat in one series results to compare</param>
  ''' <param name="y">The second one boat in one series results to compare</param>
  ''' <returns>
  ''' Less than zero – x is lower than y
  ''' Zero – x equals y
  ''' Greater than zero – x is higher than y
  ''' </returns>
  ''' <remarks></remarks>
  Private Shared Function HPTieBreakA81(ByVal x As ResultsForOneBoatInOneSeries, ByVal y As ResultsForOneBoatInOneSeries) As Integer
    If x Is Nothing AndAlso y Is Nothing Then
      Return 0
    ElseIf x Is Nothing Then
      Return -1
    ElseIf y Is Nothing Then
      Return 1

    Else
      ' copy all non-discarded results in reverse order

      Dim alX As New ArrayList
      For intLoop As Integer = 0 To x.ResultsList.Count - 1
        If Not x.ResultsList(intLoop).Discarded Then
          alX.Add(x.ResultsList(intLoop).MilliPoints)
        End If
      Next
      ' Sort followed by Reverse puts the best score first, e.g. 3000,1000,2000 becomes
      ' 3000,2000,1000. The first position where the two lists differ decides.
      alX.Sort()
      alX.Reverse()

      Dim alY As New ArrayList
      For intLoop As Integer = 0 To y.ResultsList.Count - 1
        If Not y.ResultsList(intLoop).Discarded Then
          alY.Add(y.ResultsList(intLoop).MilliPoints)
        End If
      Next
      alY.Sort()
      alY.Reverse()

      ' Both boats must count the same number of non-discarded races. Otherwise a
      ' RendalorException propagates out of Compare.
      If alX.Count <> alY.Count Then
        Throw New RendalorException("Tried to break ties between boats using a8.1 with different number of races to count")
      Else
        For intLoop As Integer = 0 To alX.Count - 1
          If CInt(alX(intLoop)) < CInt(alY(intLoop)) Then
            Return 1
          ElseIf CInt(alX(intLoop)) > CInt(alY(intLoop)) Then
            Return -1
          End If
        Next
        Return 0
      End If
    End If
  End Function

  ''' <summary>
  ''' a82 tests every score in reverse order of race.
  ''' </summary>
  ''' <param name="x">The first one boat in one series results to compare</param>
  ''' <param name="y">The second one boat in one series results to compare</param>
  ''' <returns>
  ''' Less than zero – x is lower than y
  ''' Zero – x equals y
  ''' Greater than zero – x is higher than y
  ''' </returns>
  ''' <remarks></remarks>
  Private Shared Function HPTieBreakA82(ByVal x As ResultsForOneBoatInOneSeries, ByVal y As ResultsForOneBoatInOneSeries) As Integer
    If x Is Nothing AndAlso y Is Nothing Then
      Return 0
    ElseIf x Is Nothing Then
      Return -1
    ElseIf y Is Nothing Then
      Return 1

    Else
      ' copy all results in race order

      Dim alX As New ArrayList
      ' Discarded races are included here. ResultsList must already be in race order, because this
      ' code does not sort it.
      For intLoop As Integer = 0 To x.ResultsList.Count - 1
        alX.Add(x.ResultsList(intLoop).MilliPoints)
      Next

      Dim alY As New ArrayList
      For intLoop As Integer = 0 To y.ResultsList.Count - 1
        alY.Add(y.ResultsList(intLoop).MilliPoints)
      Next

      If alX.Count <> alY.Count Then
        Throw New RendalorException("Tried to break ties between boats using a8.2 with different number of races")
      Else
        ' Walks from the last race backwards, and the first race where the scores differ decides,
        ' with higher milli-points winning.
        For intLoop As Integer = alX.Count - 1 To 0 Step -1
          If CInt(alX(intLoop)) < CInt(alY(intLoop)) Then
            Return 1
          ElseIf CInt(alX(intLoop)) > CInt(alY(intLoop)) Then
            Return -1
          End If
        Next
        ' IsTied is set on both boats only when every race score matches. Nothing here resets it,
        ' so a repeated sort keeps earlier flags.
        x.IsTied = True
        y.IsTied = True
        Return 0
      End If
    End If
  End Function
End Class
