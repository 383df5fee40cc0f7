''' <summary>
''' Scores are returned in thousandths of a point so the 0.5 and 0.3 steps stay whole numbers.
''' </summary>
Public Class HighPoint
  'Want 'Halgonian High Point Scoring System'. 
  '1st = Min(Starters+80,100)
  '2nd = Min(Starters+74,94)
  '3rd = Min(Starters+70,90)
  '4th = Min(Starters+66,86)
  '5th = Min(Starters+63,83)
  '6th = Min(Starters+60,80)
  '7th = Min(Starters+58,78)
  '8th = Min(Starters+56,76)
  '9th = Min(Starters+54,74)
  '10th = Min(Starters+52,72)
  '11th = Min(Starters+50,70)
  '12th = Min(Starters+48,68)
  '13th = Min(Starters+46,66)
  '14th = Min(Starters+45,65)
  '15th = Min(Starters+44,64)
  '16th = Min(Starters+43,63)
  '17th = Min(Starters+42,62)
  '18th = Min(Starters+41,61)
  '19th = Min(Starters+40,60)
  '20th to 50th = 59-.5((i-20)); where i is place.
  '51st and After = Max(44-.3((i-50)),11)
  Public Shared Function HighPointScoreMillipoints(Place As Integer, Starters As Integer) As Integer
    Dim RetVal As Integer = 0
    ' With no starters, or a place below 1 or above 10000, the score is 0. Places 1 to 19 reach
    ' their cap once there are 20 starters, e.g. 1st of 5 starters gets 85000.
    If Starters >= 1 Then
      Select Case Place
        Case 1
          RetVal = Math.Min(Starters + 80, 100) * 1000
        Case 2
          RetVal = Math.Min(Starters + 74, 94) * 1000
        Case 3
          RetVal = Math.Min(Starters + 70, 90) * 1000
        Case 4
          RetVal = Math.Min(Starters + 66, 86) * 1000
        Case 5
          RetVal = Math.Min(Starters + 63, 83) * 1000
        Case 6
          RetVal = Math.Min(Starters + 60, 80) * 1000
        Case 7
          RetVal = Math.Min(Starters + 58, 78) * 1000
        Case 8
          RetVal = Math.Min(Starters + 56, 76) * 1000
        Case 9
          RetVal = Math.Min(Starters + 54, 74) * 1000
        Case 10
          RetVal = Math.Min(Starters + 52, 72) * 1000
        Case 11
          RetVal = Math.Min(Starters + 50, 70) * 1000
        Case 12
          RetVal = Math.Min(Starters + 48, 68) * 1000
        Case 13
          RetVal = Math.Min(Starters + 46, 66) * 1000
        Case 14
          RetVal = Math.Min(Starters + 45, 65) * 1000
        Case 15
          RetVal = Math.Min(Starters + 44, 64) * 1000
        Case 16
          RetVal = Math.Min(Starters + 43, 63) * 1000
        Case 17
          RetVal = Math.Min(Starters + 42, 62) * 1000
        Case 18
          RetVal = Math.Min(Starters + 41, 61) * 1000
        Case 19
          RetVal = Math.Min(Starters + 40, 60) * 1000
        ' Independent of Starters: 25th gets 59000 - 5 * 500 = 56500.
        Case 20 To 50
          RetVal = 59000 - (Place - 20) * 500
        ' Falls 300 per place from 43700 at 51st and stays at 11000 from 160th on.
        Case 51 To 10000
          RetVal = Math.Max(44000 - (Place - 50) * 300, 11000)
        Case Else
          RetVal = 0
      End Select
    End If

    Return RetVal
  End Function
End Class
