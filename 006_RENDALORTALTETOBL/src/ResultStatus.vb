''' <summary>
''' Turns every name of the RENDALORBase.ResultStatus enum into an EnumItem carrying its numeric
''' code, its short name and a longer description, shown with the chosen public face. GetResultStati
''' walks the enum and asks FullStatus for each member's description.
''' </summary>
Public Class ResultStatusList ' (was ResultStatus: that name is the enum RENDALORBase.ResultStatus)

    Public Shared Function GetResultStati(ByVal FaceToShow As EnumItem.PublicFaceEnum) As List(Of EnumItem)
        Dim lst As New List(Of EnumItem) ' This will be the list returned

        Dim RsType As Type = GetType(RENDALORBase.ResultStatus)
        ' GetNames returns the names ordered by their underlying values, so the list comes out in
        ' code order.
        Dim ResultStati() As String = [Enum].GetNames(RsType)
        ' For each member of ResultStatus
        For i As Integer = 0 To ResultStati.Length - 1
            ' Parse gives a boxed enum value, which is converted implicitly to its integer code
            ' and then cast back to the enum to look up the description.
            Dim RsCode As Integer = [Enum].Parse(RsType, ResultStati(i))
            ' The enum name becomes the short form and the FullStatus text the long form of the
            ' item.
            lst.Add(New EnumItem(RsCode, _
                                 ResultStati(i), _
                                 ResultStatusList.FullStatus(CType(RsCode, RENDALORBase.ResultStatus)), _
                                 FaceToShow))
        Next
        Return lst
    End Function
    Private Shared Function FullStatus(ByVal ThisStatus As RENDALORBase.ResultStatus) As String
        Dim StatusText As String = String.Empty
        ' Any member not listed below gets an empty description rather than an error, so a new
        ' enum member still appears in the list, only without a long text.
        Select Case ThisStatus
            Case RENDALORBase.ResultStatus.OK : StatusText = "Normal finisher"
            Case RENDALORBase.ResultStatus.ZFP : StatusText = "% penalty (30.2)"
            Case RENDALORBase.ResultStatus.SCP : StatusText = "Scoring penalty (44.3)"
            Case RENDALORBase.ResultStatus.XPA : StatusText = "Exoneration penalty"
            Case RENDALORBase.ResultStatus.PTP : StatusText = "Percentage time penalty"
            Case RENDALORBase.ResultStatus.PTA : StatusText = "Absolute time penalty"
            Case RENDALORBase.ResultStatus.DPI : StatusText = "Discretionary Penalty Imposed"
            Case RENDALORBase.ResultStatus.DNS : StatusText = "Did not start"
            Case RENDALORBase.ResultStatus.OCS : StatusText = "On course side (over line)"
            Case RENDALORBase.ResultStatus.BFD : StatusText = "Disqualified (rule 30.4)"
            Case RENDALORBase.ResultStatus.UFD : StatusText = "Disqualified (rule 30.3)"
            Case RENDALORBase.ResultStatus.DNF : StatusText = "Did not finish"
            Case RENDALORBase.ResultStatus.RET : StatusText = "Retired"
            Case RENDALORBase.ResultStatus.DSQ : StatusText = "Disqualified"
            Case RENDALORBase.ResultStatus.DNE : StatusText = "DSQ non excludable (89.3(b))"
            Case RENDALORBase.ResultStatus.FNE : StatusText = "Fixed, non excludable"
            Case RENDALORBase.ResultStatus.DGM : StatusText = "DSQ non excludable (69.1(b)(2))"
            Case RENDALORBase.ResultStatus.RDA : StatusText = "Redress, average points"
            Case RENDALORBase.ResultStatus.RDG : StatusText = "Redress given"
            Case RENDALORBase.ResultStatus.DNC : StatusText = "Did not come"
        End Select
        Return StatusText
    End Function
End Class
