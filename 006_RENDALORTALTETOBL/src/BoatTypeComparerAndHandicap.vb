' Sorts boat types and holds a boat type's standard and local handicaps. The comparer orders boat
' types by their name with configuration, ignoring case, and puts nulls first. BoatTypeHandicap
' stores each handicap as a Double, using -1 to mean no data and showing that as "-". A missing
' local handicap falls back to the standard one. Status and ToString are both worked out from how
' the two values compare.
Option Explicit On
Option Strict On

Friend Class BoatTypeComparer
    Inherits Comparer(Of BoatType)

    Public Overrides Function Compare(x As BoatType, y As BoatType) As Integer

        ' Check for nulls
        If x Is Nothing AndAlso y Is Nothing Then Return 0
        ' A null boat type sorts before any non-null one.
        If x Is Nothing Then Return -1
        If y Is Nothing Then Return 1

        If x Is y Then
            Return 0
        ElseIf UCase(x.NameWithConfiguration) < UCase(y.NameWithConfiguration) Then
            Return -1
        ElseIf UCase(x.NameWithConfiguration) > UCase(y.NameWithConfiguration) Then
            Return 1
        Else
            Return 0
        End If

    End Function

End Class

' Boat type handicap
Public Class BoatTypeHandicap

    Public Sub New(thisHcapType As RENDALORBase.HcapTypes,
                   thisStandardHandicap As String,
                   thisLocalHandicap As String)
        m_HcapType = thisHcapType
        ' "-" means there is no standard handicap. It is stored as -1, and the string properties
        ' turn -1 back into "-".
        If String.Compare(thisStandardHandicap, NoData) = 0 Then
            m_StandardHandicap = -1
        Else
            m_StandardHandicap = RENDALORBase.ParseHcapString(thisStandardHandicap, HcapType)
        End If
        If String.Compare(thisLocalHandicap, NoData) = 0 Then
            ' With no local value, local equals standard, so Status reads Standard rather than
            ' StandardPlusLocal.
            m_LocalHandicap = m_StandardHandicap
        Else
            m_LocalHandicap = RENDALORBase.ParseHcapString(thisLocalHandicap, HcapType)
        End If
    End Sub

    Public Property LocalHandicap() As Double
        Get
            Return m_LocalHandicap
        End Get
        Set(value As Double)
            ' A negative value resets local to the standard handicap, which may itself be -1. This
            ' is how setting "-" through LocalHandicapString clears a local value.
            If value < 0 Then m_LocalHandicap = StandardHandicap _
            Else m_LocalHandicap = value
        End Set
    End Property
    Private m_LocalHandicap As Double

    Public Property LocalHandicapString() As String
        Get
            If LocalHandicap < 0 _
            Then Return NoData _
            Else Return RENDALORBase.DisplayHcapString(LocalHandicap, HcapType)
        End Get
        Set(value As String)
            If String.Compare(value, NoData) = 0 _
            Then LocalHandicap = -1 _
            Else LocalHandicap = RENDALORBase.ParseHcapString(value, HcapType)
        End Set
    End Property

    Public ReadOnly Property StandardHandicap() As Double
        Get
            Return m_StandardHandicap
        End Get
    End Property
    Private ReadOnly m_StandardHandicap As Double

    Public ReadOnly Property StandardHandicapString() As String
        Get
            If StandardHandicap < 0 _
            Then Return NoData _
            Else Return RENDALORBase.DisplayHcapString(StandardHandicap, HcapType)
        End Get
    End Property

    Public ReadOnly Property HcapType() As RENDALORBase.HcapTypes
        Get
            Return m_HcapType
        End Get
    End Property
    Private ReadOnly m_HcapType As RENDALORBase.HcapTypes

    Public ReadOnly Property Status() As RENDALORBase.TypedHcapStatus
        Get
            Status = RENDALORBase.TypedHcapStatus.None
            ' Values of 0.1 or less count as absent. For example, local 0.97 with standard 0.95
            ' gives StandardPlusLocal, local 0.95 with standard 0.95 gives Standard, and local
            ' 0.95 with standard -1 gives Local.
            If LocalHandicap > 0.1 AndAlso StandardHandicap > 0.1 Then
                If Math.Abs(LocalHandicap - StandardHandicap) < 0.00001 Then
                    Status = RENDALORBase.TypedHcapStatus.Standard
                Else
                    Status = RENDALORBase.TypedHcapStatus.StandardPlusLocal
                End If
            ElseIf LocalHandicap > 0.1 Then
                Status = RENDALORBase.TypedHcapStatus.Local
            End If
        End Get
    End Property

    Public Const NoData As String = "-"

    Public Function Clone() As BoatTypeHandicap
        ' The copy is rebuilt from the display strings, so it holds whatever values parsing those
        ' strings gives back.
        Return New BoatTypeHandicap(HcapType, StandardHandicapString, LocalHandicapString)
    End Function

    Public Sub DeleteLocalHandicap()
        ' Afterwards Status reports Standard, or None if no standard handicap exists.
        m_LocalHandicap = m_StandardHandicap
    End Sub

    Public Overrides Function ToString() As String
        ' The result stays "-" when Status is None.
        ToString = NoData
        Select Case Status
            Case Is = RENDALORBase.TypedHcapStatus.Local
                ToString = LocalHandicapString
            Case Is = RENDALORBase.TypedHcapStatus.Standard
                ToString = StandardHandicapString
            Case Is = RENDALORBase.TypedHcapStatus.StandardPlusLocal
                ToString = LocalHandicapString
        End Select
    End Function

End Class
