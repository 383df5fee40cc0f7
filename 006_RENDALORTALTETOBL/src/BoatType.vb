''' <summary>
''' Holds a boat type's name with any bracketed configuration stripped off, its configuration, and a
''' list of standard handicaps, and answers lookups against that list by handicap type. Every lookup
''' walks Handicaps in list order. The value and agreement lookups treat NHC and NHC_Reg as
''' interchangeable and stop at the first match, while HandicapString and HcapStatus need an exact
''' type and keep the last match. IsAgreedHcap compares a given value against the Handicap default
''' property, so both use the same first-match rule. A Nothing list passed to the constructor is
''' replaced by an empty one, so lookups never see Nothing.
''' </summary>
Public Class BoatType

    Public Enum StandardHcapAgreement
        NoStandardExists
        AgreesWithStandard
        DisagreesWithStandard
    End Enum
    Public Handicaps As List(Of BoatTypeHandicap)
    Private ReadOnly m_Config As BoatConfiguration
    Private ReadOnly m_Name As String 'Name without configuration

    Public Sub New(ByVal thisName As String, ByVal thisConfig As BoatConfiguration, ByVal theseHandicaps As List(Of BoatTypeHandicap))

        ' Only the part before the first "(" is stored, so NameWithConfiguration rebuilds the
        ' bracketed suffix from Config rather than from the given text.
        m_Name = RemoveConfiguration(thisName)
        m_Config = thisConfig
        If theseHandicaps Is Nothing Then
            Me.Handicaps = New List(Of BoatTypeHandicap)
        Else
            ' The caller's list object itself is kept, so later changes made through either
            ' reference show up in both.
            Me.Handicaps = theseHandicaps
        End If
    End Sub
    Private Shared Function RemoveConfiguration(ByVal sIn As String) As String
        ' Remove the boat configuration from the boat name
        Dim Position = sIn.IndexOf("("c)
        ' A position of 0 (the name starts with "(") or -1 (no bracket) keeps the whole trimmed
        ' name; for example "Laser (Radial)" gives "Laser".
        If Position > 0 Then
            Return Trim(sIn.Substring(0, Position))
        Else : Return Trim(sIn)
        End If
    End Function

    Public Function AgreedHcapOfThisTypeExists(ByVal thisType As RENDALORBase.HcapTypes) As Boolean

        Dim blnExists As Boolean = False
        ' Scans the whole list without stopping early and is true if any entry matches exactly or
        ' is the other member of the NHC/NHC_Reg pair.
        For t As Integer = 0 To Me.Handicaps.Count - 1
            If Me.Handicaps(t).HcapType = thisType Then
                blnExists = True
            ElseIf Me.Handicaps(t).HcapType = RENDALORBase.HcapTypes.NHC AndAlso thisType = RENDALORBase.HcapTypes.NHC_Reg Then
                blnExists = True
            ElseIf Me.Handicaps(t).HcapType = RENDALORBase.HcapTypes.NHC_Reg AndAlso thisType = RENDALORBase.HcapTypes.NHC Then
                blnExists = True
            End If
        Next
        Return blnExists
    End Function
    Public ReadOnly Property ContainsNonLevelHandicaps() As Boolean
        Get

            Dim blnContainsNonLevel As Boolean = False
            For Each bth In Handicaps
                ' An empty list yields False, as does a list holding only Level entries.
                If bth.HcapType <> RENDALORBase.HcapTypes.Level Then blnContainsNonLevel = True
            Next

            Return blnContainsNonLevel
        End Get
    End Property
    Public Function IsAgreedHcap(ByVal thisHandicapValue As Double, ByVal thisHcapType As RENDALORBase.HcapTypes) As StandardHcapAgreement
        ' Checks whether thisHandicapValue is current std local handicap from boat type string for this hcap type
        Dim ReturnVal As StandardHcapAgreement = StandardHcapAgreement.NoStandardExists

        ' Level handicaps are never checked against a standard, even when a Level entry exists.
        If thisHcapType = RENDALORBase.HcapTypes.Level Then Return ReturnVal

        For i = 0 To Handicaps.Count - 1
            Dim HcapType As RENDALORBase.HcapTypes = Handicaps(i).HcapType
            If HcapType = thisHcapType Then
                ' If there is a handicap (local) of this type
                ReturnVal = If(Math.Abs(Me.Handicap(thisHcapType) - thisHandicapValue) < 0.0009, _
                               StandardHcapAgreement.AgreesWithStandard, _
                               StandardHcapAgreement.DisagreesWithStandard)
                Exit For

            ElseIf HcapType = RENDALORBase.HcapTypes.NHC AndAlso thisHcapType = RENDALORBase.HcapTypes.NHC_Reg Then
                ReturnVal = If(Math.Abs(Me.Handicap(thisHcapType) - thisHandicapValue) < 0.0009, _
                               StandardHcapAgreement.AgreesWithStandard, _
                               StandardHcapAgreement.DisagreesWithStandard)
                Exit For

            ElseIf HcapType = RENDALORBase.HcapTypes.NHC_Reg AndAlso thisHcapType = RENDALORBase.HcapTypes.NHC Then
                ReturnVal = If(Math.Abs(Me.Handicap(thisHcapType) - thisHandicapValue) < 0.0009, _
                               StandardHcapAgreement.AgreesWithStandard, _
                               StandardHcapAgreement.DisagreesWithStandard)
                Exit For
            End If
        Next
        Return ReturnVal
    End Function
    Public Function IsAgreedHcap(ByVal rowHcap As HRRDB.tblHcapsRow) As StandardHcapAgreement
        ' Checks whether thisHandicapValue is current std local handicap from boat type string for this hcap type
        Dim thisHandicapValue = rowHcap.Handicap
        ' The type comes from the row's related class row through HcapTypeKey cast to the enum, so
        ' that related row must exist.
        Dim thisHcapType = CType(rowHcap.tblClassesRow.HcapTypeKey, RENDALORBase.HcapTypes)
        Return Me.IsAgreedHcap(thisHandicapValue, thisHcapType)

    End Function
    Public ReadOnly Property Config() As BoatConfiguration
        Get
            Return Me.m_Config
        End Get
    End Property
    Default Public ReadOnly Property Handicap(ByVal thisHcapType As RENDALORBase.HcapTypes) As Double
        Get

            ' 1 is the result when no entry matches, whether exactly or through the NHC/NHC_Reg
            ' pairing.
            Dim HcapValue As Double = 1
            For Each h In Handicaps
                If h.HcapType = thisHcapType Then
                    HcapValue = h.LocalHandicap
                    Exit For
                ElseIf h.HcapType = RENDALORBase.HcapTypes.NHC AndAlso thisHcapType = RENDALORBase.HcapTypes.NHC_Reg Then
                    HcapValue = h.LocalHandicap
                    Exit For
                ElseIf h.HcapType = RENDALORBase.HcapTypes.NHC_Reg AndAlso thisHcapType = RENDALORBase.HcapTypes.NHC Then
                    HcapValue = h.LocalHandicap
                    Exit For
                End If
            Next
            Return HcapValue

        End Get
    End Property
    Public ReadOnly Property HandicapString(ByVal thisHcapType As RENDALORBase.HcapTypes) As String
        Get

            HandicapString = "-"
            For Each thisHandicap As BoatTypeHandicap In Handicaps
                ' There is no Exit For and no NHC/NHC_Reg pairing here, so with duplicate exact
                ' entries the last one's text wins, and "-" means no exact entry.
                If thisHandicap.HcapType = thisHcapType Then
                    HandicapString = thisHandicap.ToString
                End If
            Next

        End Get
    End Property
    Public ReadOnly Property HcapStatus(ByVal thisHcapType As RENDALORBase.HcapTypes) As RENDALORBase.TypedHcapStatus
        Get

            HcapStatus = RENDALORBase.TypedHcapStatus.None
            For Each thisHandicap As BoatTypeHandicap In Handicaps
                ' The last exact match wins; None is returned when no entry has exactly this type,
                ' including a paired NHC/NHC_Reg entry.
                If thisHandicap.HcapType = thisHcapType Then
                    HcapStatus = thisHandicap.Status
                End If
            Next

        End Get
    End Property
    Public ReadOnly Property NameWithoutConfiguration() As String
        Get
            Return Me.m_Name
        End Get
    End Property
    Public ReadOnly Property NameWithConfiguration() As String
        Get
            ' Produces, for example, "Laser (X)", where X is Config.ToShortString.
            Return String.Format("{0} ({1})", Me.m_Name, Me.Config.ToShortString)
        End Get
    End Property
End Class
