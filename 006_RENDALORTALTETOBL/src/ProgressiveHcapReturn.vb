' Holds the outcome of a progressive-handicap pass as three lists of race rows: good races, poor
' races, and races with progressive handicaps added after. It also holds four numeric settings the
' caller fills in. Rows go in only through the three Add methods, and callers read them through
' read-only wrappers. The lists are created in the constructor and are never replaced.
Imports System.Collections.ObjectModel

Public Class ProgressiveHcapReturn

    Private ReadOnly m_GoodRaces As List(Of HRRDB.tblRacesRow)
    Private ReadOnly m_PoorRaces As List(Of HRRDB.tblRacesRow)
    Private ReadOnly m_ProgressiveHcapsAddedAfter As List(Of HRRDB.tblRacesRow)

    Public Sub New()
        m_GoodRaces = New List(Of HRRDB.tblRacesRow)()
        m_PoorRaces = New List(Of HRRDB.tblRacesRow)()
        m_ProgressiveHcapsAddedAfter = New List(Of HRRDB.tblRacesRow)()
    End Sub

    Public Property NumberOfRacesAveragedOver() As Integer
    Public Property ThresholdPoorPerformer() As Decimal
    Public Property MinGoodPerformers() As Integer
    Public Property MinPercentChange() As Decimal

    ''' <summary>
    ''' AsReadOnly wraps the live list instead of copying it, so a collection obtained earlier still
    ''' shows races added later by AddGoodRace.
    ''' </summary>
    Public ReadOnly Property GoodRaces() As ReadOnlyCollection(Of HRRDB.tblRacesRow)
        Get
            Return m_GoodRaces.AsReadOnly()
        End Get
    End Property

    Public ReadOnly Property PoorRaces() As ReadOnlyCollection(Of HRRDB.tblRacesRow)
        Get
            Return m_PoorRaces.AsReadOnly()
        End Get
    End Property

    Public ReadOnly Property ProgressiveHcapsAddedAfter() As _
            ReadOnlyCollection(Of HRRDB.tblRacesRow)
        Get
            Return m_ProgressiveHcapsAddedAfter.AsReadOnly()
        End Get
    End Property

    Public Sub AddGoodRace(ByVal rowRace As HRRDB.tblRacesRow)
        m_GoodRaces.Add(rowRace)
    End Sub
    Public Sub AddPoorRace(ByVal rowRace As HRRDB.tblRacesRow)
        m_PoorRaces.Add(rowRace)
    End Sub
    Public Sub AddProgressiveHcapAfter(ByVal rowRace As HRRDB.tblRacesRow)
        m_ProgressiveHcapsAddedAfter.Add(rowRace)
    End Sub

End Class
