''' <summary>
''' Describes one start group in a pursuit race: its starters' handicap rows, its start time, and
''' the fastest and slowest TCF values in the group. The handicap type is fixed in the constructor,
''' and both display strings are formatted from the TCF values with it through
''' RENDALORBase.DisplayHcapString. StarterList starts empty and is filled by the caller. The nested
''' comparer orders groups by their fastest TCF.
''' </summary>
Public Class PursuitStart
    Public Sub New(ByVal thisHcapType As RENDALORBase.HcapTypes)
        m_HcapType = thisHcapType
        StarterList = New List(Of HRRDB.tblHcapsRow)
    End Sub
    Private ReadOnly m_HcapType As RENDALORBase.HcapTypes
    Public Property FastestTCFInGroup() As Double
    Public ReadOnly Property FastestHcapInGroupString() As String
        Get
            Return RENDALORBase.DisplayHcapString(FastestTCFInGroup, m_HcapType)
        End Get
    End Property
    Public Property IsFastestInGroup() As Boolean
    Public Property SlowestTCFInGroup() As Double
    Public ReadOnly Property SlowestHcapInGroupString() As String
        Get
            Return RENDALORBase.DisplayHcapString(SlowestTCFInGroup, m_HcapType)
        End Get
    End Property
    Public Property StarterList() As List(Of HRRDB.tblHcapsRow)
    Public Property StartTime() As DateTime

    Friend Class ComparePursuitStarts
        Implements IComparer(Of PursuitStart)

        ''' <summary>
        ''' Sorts in ascending FastestTCFInGroup, so the group with the smallest value comes first
        ''' and Nothing comes before any group. Two groups with equal values compare as 0, so their
        ''' relative order after a sort is not fixed.
        ''' </summary>
        Public Function Compare(ByVal x As PursuitStart, ByVal y As PursuitStart) As Integer _
         Implements IComparer(Of PursuitStart).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing Then Return -1
            If y Is Nothing Then Return 1
            If x Is y Then Return 0
            If x.FastestTCFInGroup < y.FastestTCFInGroup Then Return -1
            If x.FastestTCFInGroup > y.FastestTCFInGroup Then Return 1
            Return 0
        End Function
    End Class

End Class
