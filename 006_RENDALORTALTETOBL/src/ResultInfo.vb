''' <summary>
''' Holds one entry's result: the constructor fixes the raw status string and defaults the other
''' fields, while SailNumber and Status are recomputed from stored text on every read.
''' </summary>
Public Class ResultInfo
  Private ReadOnly m_Status As String

  Public Sub New(thisSailText As String, thisStatus As String)
    SailText = thisSailText
    BowNumber = String.Empty
    ElapsedSeconds = 0
    Finish = DateTime.MinValue
    Laps = 1
    Notes = String.Empty
    m_Status = thisStatus
  End Sub

  Public Property BowNumber As String
  Public Property ElapsedSeconds As Integer
  Public Property Finish As DateTime
  Public Property Laps As Integer
  Public Property Notes As String

  Public ReadOnly Property SailNumber As Integer
    Get
      Dim number As Integer = 0
      ' A failed parse leaves number at 0, so text that yields no parsable digits reports sail
      ' number 0.
      Integer.TryParse(RENDALORBase.ExtractDigits(SailText), number)
      Return number
    End Get
  End Property
  Public Property SailText As String

  Public ReadOnly Property Status As RENDALORBase.ResultStatus
    Get
      Dim result As RENDALORBase.ResultStatus
      Try
        ' A null, empty or unmatched status name makes Parse throw, and the catch then reports OK.
        result = CType([Enum].Parse(GetType(RENDALORBase.ResultStatus), m_Status), RENDALORBase.ResultStatus)
      Catch ex As Exception
        result = RENDALORBase.ResultStatus.OK
      End Try
      Return result
    End Get
  End Property

End Class
