''' <summary>
''' Holds an integer value with a name and description. The face type fixed at construction decides
''' what ToString shows: the name, the description, or "Name - Description", which is also the
''' result for any other face value.
''' </summary>
Public Class EnumItem
  Public Enum PublicFaceEnum
    Name
    Description
    NameAndDescription
  End Enum

  Private ReadOnly iShowString As PublicFaceEnum

  Public Sub New(V As Integer, N As String, D As String, FaceType As PublicFaceEnum)
    Me.Description = D
    Me.Name = N
    Me.Value = V
    iShowString = FaceType
  End Sub

  ''' <summary>
  ''' With NameAndDescription, Name "A" and Description "B" show as "A - B".
  ''' </summary>
  Public Overrides Function ToString() As String
    Select Case iShowString
      Case PublicFaceEnum.Name
        Return Me.Name
      Case PublicFaceEnum.Description
        Return Me.Description
    End Select
    Return String.Format("{0} - {1}", Me.Name, Me.Description)
  End Function

  Public Property Description As String
  Public Property Name As String
  Public Property Value As Integer
End Class
