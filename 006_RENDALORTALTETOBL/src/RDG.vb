''' <summary>
''' The redress scoring options and the text shown for each.
''' </summary>
Public Class RDG

    ''' <summary>
    ''' Gets the appropriate RDG Description given an RDG enum value.
    ''' </summary>
    ''' <param name="RDGType">RDG Type enum</param>
    Public Shared Function GetRDGDescription(ByVal RDGType As RDGTypeList) As String
        Return TypeDescription(RDGType)
    End Function

    ''' <summary>
    ''' Gets a list of appropriate EnumItems containing the allowed RDG Types.
    ''' </summary>
    ''' <returns>An array of RDGTypes</returns>
    Public Shared Function GetRDGTypes() As EnumItem()
        Dim enumType As Type = GetType(RDGTypeList)
        Dim TypeNames As String() = System.[Enum].GetNames(enumType)
        ' The array is sized to the number of enum names, one item per member.
        Dim TypeArray(0 To TypeNames.Length - 1) As EnumItem
        ' Enum.GetNames orders names by underlying value, so items come out as 1 to 5.
        For i As Byte = 0 To TypeNames.Length - 1 Step 1
            ' The enum's underlying type is Byte, so CByte keeps the value unchanged.
            Dim bytevalue As Byte = CByte([Enum].Parse(enumType, TypeNames(i)))
            TypeArray(i) = New EnumItem(bytevalue, TypeNames(i), TypeDescription(CType(bytevalue, RDGTypeList)), EnumItem.PublicFaceEnum.Description)
        Next
        Return TypeArray
    End Function

    ''' <summary>
    ''' A value without a Case gives an empty string, so add a Case here when adding a member to the
    ''' enum.
    ''' </summary>
    Private Shared Function TypeDescription(ByVal RDGType As RDGTypeList) As String
        Dim TypeText As String = String.Empty
        Select Case RDGType
            Case RDGTypeList.AvAll
                TypeText = "Average of all races"
            Case RDGTypeList.AvAllLessDNC
                TypeText = "Average of all races excluding DNC"
            Case RDGTypeList.AvPrevious
                TypeText = "Average of previous races"
            Case RDGTypeList.PlaceAtTimeOfIncident
                TypeText = "Place at time of incident"
            Case RDGTypeList.GivenPoints
                TypeText = "Given points"
        End Select
        Return TypeText
    End Function

    ''' <summary>
    ''' Values start at 1, so 0 is not a member.
    ''' </summary>
    Public Enum RDGTypeList As Byte
        ''' <summary>
        ''' Average of all races
        ''' </summary>
        AvAll = 1
        ''' <summary>
        ''' Average of all races excluding DNC
        ''' </summary>
        AvAllLessDNC = 2
        ''' <summary>
        ''' Average of previous races
        ''' </summary>
        AvPrevious = 3
        ''' <summary>
        ''' Place at time of incident
        ''' </summary>
        PlaceAtTimeOfIncident = 4
        ''' <summary>
        ''' Given points
        ''' </summary>
        GivenPoints = 5
    End Enum


End Class
