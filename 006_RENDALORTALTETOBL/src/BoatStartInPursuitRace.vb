' Holds a handicap row, a pursuit start object and a start number, all fixed when the object is
' built. A nested comparer orders these objects by the sail number of the boat linked to the
' handicap row.
Imports RENDALOR.TALTETO.BL.HRRDB
' Imports RENDALOR.TALTETO.DAL.HRRDBTableAdapters (no table adapters: the data lives in the HRRDB DataSet)

Public Class BoatStartInPursuitRace

#Region "Comparer class - sort by sail number"
  Public Class SortBySailNumber
    Implements IComparer(Of BoatStartInPursuitRace)

    Public Function Compare(ByVal x As BoatStartInPursuitRace, ByVal y As BoatStartInPursuitRace) As Integer Implements IComparer(Of BoatStartInPursuitRace).Compare
      ' Nothing sorts before any instance, and two Nothing values compare as equal.
      If x Is Nothing AndAlso y Is Nothing Then
        Return 0
      ElseIf x Is Nothing Then
        Return -1
      ElseIf y Is Nothing Then
        Return 1
      ElseIf x.RowHcap.tblBoatsRow.SailNumber < y.RowHcap.tblBoatsRow.SailNumber Then
        Return -1
      ElseIf x.RowHcap.tblBoatsRow.SailNumber > y.RowHcap.tblBoatsRow.SailNumber Then
        Return 1
      Else
        Return 0
      End If
    End Function
  End Class
#End Region

  ''' <summary>
  ''' These are ReadOnly and set only in the constructor, so an instance never changes after it is
  ''' created.
  ''' </summary>
  Private ReadOnly m_Hcap As HRRDB.tblHcapsRow
  Private ReadOnly m_PursuitStart As PursuitStart
  Private ReadOnly m_StartNumber As Integer

  ''' <summary>
  ''' The arguments are stored as given, with no checks for Nothing.
  ''' </summary>
  Public Sub New(ByVal thisStartNumber As Integer, ByVal thisHcap As HRRDB.tblHcapsRow, ByVal thisPursuitStart As PursuitStart)
    m_Hcap = thisHcap
    m_PursuitStart = thisPursuitStart
    m_StartNumber = thisStartNumber
  End Sub

  Public ReadOnly Property RowHcap As HRRDB.tblHcapsRow
    Get
      Return m_Hcap
    End Get
  End Property

  Public ReadOnly Property PursuitStartObject As PursuitStart
    Get
      Return m_PursuitStart
    End Get
  End Property

  Public ReadOnly Property StartNumber As Integer
    Get
      Return m_StartNumber
    End Get
  End Property

End Class
