Option Explicit On

Imports System.Collections.Generic

''' <summary>
''' Sort series results according to tieb breaks using the lower points system.
''' </summary>
''' <remarks></remarks>
Public Class CompareSeriesResultsLowerPoints
  Implements IComparer(Of BL.ResultsForOneBoatInOneSeries)

  ''' <summary>
  ''' Compare two series results to determine their order.  This first compares net points and then resorts to the tie breaking rules as appropriate
  ''' </summary>
  ''' <param name="x"></param>
  ''' <param name="y"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function Compare(ByVal x As BL.ResultsForOneBoatInOneSeries, ByVal y As BL.ResultsForOneBoatInOneSeries) As Integer Implements IComparer(Of BL.ResultsForOneBoatInOneSeries).Compare
    ' Nothing sorts after any entry, and fewer net milli-points sorts first.
    If x Is Nothing AndAlso y Is Nothing Then
      Return 0
    ElseIf x Is Nothing Then
      Return 1
    ElseIf y Is Nothing Then
      Return -1

    ElseIf x Is y Then
      Return 0
    ElseIf x.NetMilliPoints < y.NetMilliPoints Then
      Return -1
    ElseIf x.NetMilliPoints > y.NetMilliPoints Then
      Return 1

    Else

      ' Uses the same A81-then-A82 order as the high-point comparer, with the direction reversed.
      Dim A81 As Integer = LPTieBreakA81(x, y)
      If A81 = 0 Then
        Return LPTieBreakA82(x, y)
      Else
        Return A81
      End If

    End If
  End Function

  ''' <summary>
  ''' a81 tests the number of equal lowest points (the best scores across all the races)
  ''' </summary>
  ''' <param name="x">The first one boat in one series results to compare</param>
  ''' <param name="y">The second one boat in one series results to compare</param>
  ''' <returns>Less than zero – x is lower than y
  ''' Zero – x equals y
  ''' Greater than zero – x is higher than y</returns>
  ''' <remarks></remarks>
  Private Shared Function LPTieBreakA81(ByVal x As BL.ResultsForOneBoatInOneSeries, ByVal y As BL.ResultsForOneBoatInOneSeries) As Integer
    If x Is Nothing AndAlso y Is Nothing Then
      Return 0
    ElseIf x Is Nothing Then
      Return 1
    ElseIf y Is Nothing Then
      Return -1

    Else
      ' copy all non-discarded results in order

      Dim alX As New ArrayList
      For intLoop As Integer = 0 To x.ResultsList.Count - 1
        If Not x.ResultsList(intLoop).Discarded Then
          alX.Add(x.ResultsList(intLoop).MilliPoints)
        End If
      Next
      ' An ascending sort puts the best score first, e.g. 2000,1000,3000 becomes 1000,2000,3000.
      ' The first differing position decides, with the lower value winning.
      alX.Sort()

      Dim alY As New ArrayList
      For intLoop As Integer = 0 To y.ResultsList.Count - 1
        If Not y.ResultsList(intLoop).Discarded Then
          alY.Add(y.ResultsList(intLoop).MilliPoints)
        End If
      Next
      alY.Sort()

      ' Requires equal counts of non-discarded races. A mismatch throws a RendalorException out of
      ' Compare.
      If alX.Count <> alY.Count Then
        Throw New RendalorException("Tried to break ties between boats using a8.1 with different number of races to count")
      Else
        For intLoop As Integer = 0 To alX.Count - 1
          If CInt(alX(intLoop)) < CInt(alY(intLoop)) Then
            Return -1
          ElseIf CInt(alX(intLoop)) > CInt(alY(intLoop)) Then
            Return 1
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
  ''' <returns>Less than zero – x is lower than y
  ''' Zero – x equals y
  ''' Greater than zero – x is higher than y</returns>
  ''' <remarks></remarks>
  Private Shared Function LPTieBreakA82(ByVal x As BL.ResultsForOneBoatInOneSeries, ByVal y As BL.ResultsForOneBoatInOneSeries) As Integer
    If x Is Nothing AndAlso y Is Nothing Then
      Return 0
    ElseIf x Is Nothing Then
      Return 1
    ElseIf y Is Nothing Then
      Return -1

    Else
      ' copy all results in race order

      Dim alX As New ArrayList
      ' Discarded races are included here. ResultsList must already be in race order, because it
      ' is not sorted here.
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
        ' Starts from the last race, and the first race with differing scores decides, with lower
        ' milli-points winning.
        For intLoop As Integer = alX.Count - 1 To 0 Step -1
          If CInt(alX(intLoop)) < CInt(alY(intLoop)) Then
            Return -1
          ElseIf CInt(alX(intLoop)) > CInt(alY(intLoop)) Then
            Return 1
          End If
        Next
        ' IsTied is set on both boats only when all race scores match, and it is never reset here.
        x.IsTied = True
        y.IsTied = True
        Return 0
      End If
    End If
  End Function

End Class
