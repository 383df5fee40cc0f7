Imports RENDALOR.TALTETO.BL

Public Class SeriesSwitchesControl

    ''' <summary>
    ''' These three bits have no check box on the panel; they are kept here so that Set followed by
    ''' Get returns them unchanged.
    ''' </summary>
    Private Tandem As Boolean
    Private CheckedOut As Boolean
    Private ShowSailNumber As Boolean

    ''' <summary>
    ''' Get rebuilds the value only from the fields and controls below, so any bit of a value given
    ''' to Set that none of them tests is lost on the way back.
    ''' </summary>
    Public Property Switches() As Integer
        Get
            Dim Retval As RENDALORBase.SeriesSwitches = 0

            If Tandem Then Retval = Retval Or RENDALORBase.SeriesSwitches.Tandem_scoring
            If CheckedOut Then Retval = Retval Or RENDALORBase.SeriesSwitches.Series_checked_out
            If ShowSailNumber Then Retval = Retval Or RENDALORBase.SeriesSwitches.SailNoPartOfRaceNo
            If cbALR.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.Average_lap_results
            If cbHcapCanVary.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.HandicapsCanVaryAtClubs
            If cbShowBoatName.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowBoatName
            If cbShowType.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowBoatType
            If cbShowClub.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowClubName
            If cbShowCrew.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowCrewNames
            If cbShowFullText.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowFullText
            If cbShowHelm.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowHelmName
            If cbShowBow.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowBowNumber
            If cbShowOwner.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowOwnerName
            If cbShowSelFlags.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowSelectionLetters
            If cbMarkProvisional.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.mark_provisional_until_validated
            If rbDNCInSeries.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowDNCBoatsInSeries
            ' The class choice also sets the series bit, so a stored value that has the class bit
            ' always has the series bit as well.
            If rbDNCInClass.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowDNCBoatsInClass Or RENDALORBase.SeriesSwitches.ShowDNCBoatsInSeries
            Return Retval
        End Get
        Set(ByVal value As Integer)
            Tandem = (value And RENDALORBase.SeriesSwitches.Tandem_scoring) = RENDALORBase.SeriesSwitches.Tandem_scoring
            CheckedOut = (value And RENDALORBase.SeriesSwitches.Series_checked_out) = RENDALORBase.SeriesSwitches.Series_checked_out
            ShowSailNumber = (value And RENDALORBase.SeriesSwitches.SailNoPartOfRaceNo) = RENDALORBase.SeriesSwitches.SailNoPartOfRaceNo
            cbALR.Checked = (value And RENDALORBase.SeriesSwitches.Average_lap_results) = RENDALORBase.SeriesSwitches.Average_lap_results
            cbHcapCanVary.Checked = (value And RENDALORBase.SeriesSwitches.HandicapsCanVaryAtClubs) = RENDALORBase.SeriesSwitches.HandicapsCanVaryAtClubs
            cbShowBoatName.Checked = (value And RENDALORBase.SeriesSwitches.ShowBoatName) = RENDALORBase.SeriesSwitches.ShowBoatName
            cbShowType.Checked = (value And RENDALORBase.SeriesSwitches.ShowBoatType) = RENDALORBase.SeriesSwitches.ShowBoatType
            cbShowClub.Checked = (value And RENDALORBase.SeriesSwitches.ShowClubName) = RENDALORBase.SeriesSwitches.ShowClubName
            cbShowCrew.Checked = (value And RENDALORBase.SeriesSwitches.ShowCrewNames) = RENDALORBase.SeriesSwitches.ShowCrewNames
            cbShowFullText.Checked = (value And RENDALORBase.SeriesSwitches.ShowFullText) = RENDALORBase.SeriesSwitches.ShowFullText
            cbShowHelm.Checked = (value And RENDALORBase.SeriesSwitches.ShowHelmName) = RENDALORBase.SeriesSwitches.ShowHelmName
            cbShowBow.Checked = (value And RENDALORBase.SeriesSwitches.ShowBowNumber) = RENDALORBase.SeriesSwitches.ShowBowNumber
            cbShowOwner.Checked = (value And RENDALORBase.SeriesSwitches.ShowOwnerName) = RENDALORBase.SeriesSwitches.ShowOwnerName
            cbShowSelFlags.Checked = (value And RENDALORBase.SeriesSwitches.ShowSelectionLetters) = RENDALORBase.SeriesSwitches.ShowSelectionLetters
            cbMarkProvisional.Checked = (value And RENDALORBase.SeriesSwitches.mark_provisional_until_validated) = RENDALORBase.SeriesSwitches.mark_provisional_until_validated
            ' Series is chosen only when the series bit is set and the class bit is not. If
            ' neither bit is set, neither button ends up checked, and Get then writes neither bit.
            rbDNCInSeries.Checked = (((value And RENDALORBase.SeriesSwitches.ShowDNCBoatsInSeries) = RENDALORBase.SeriesSwitches.ShowDNCBoatsInSeries) And Not ((value And RENDALORBase.SeriesSwitches.ShowDNCBoatsInClass) = RENDALORBase.SeriesSwitches.ShowDNCBoatsInClass))
            rbDNCInClass.Checked = (value And RENDALORBase.SeriesSwitches.ShowDNCBoatsInClass) = RENDALORBase.SeriesSwitches.ShowDNCBoatsInClass
        End Set
    End Property
    ''' <summary>
    ''' This is true only while the box is both checked and disabled. Setting it to False enables
    ''' the box again but keeps its check state.
    ''' </summary>
    Public Property HcapMustVary() As Boolean
        Get
            Return (cbHcapCanVary.CheckState = CheckState.Checked AndAlso cbHcapCanVary.Enabled = False)
        End Get
        Set(ByVal value As Boolean)
            If value Then
                cbHcapCanVary.CheckState = CheckState.Checked
                cbHcapCanVary.Enabled = False
            Else
                cbHcapCanVary.Enabled = True
            End If
        End Set
    End Property
    Public Property HcapMustNotVary() As Boolean
        Get
            Return (cbHcapCanVary.CheckState = CheckState.Unchecked AndAlso cbHcapCanVary.Enabled = False)
        End Get
        Set(ByVal value As Boolean)
            If value Then
                cbHcapCanVary.CheckState = CheckState.Unchecked
                cbHcapCanVary.Enabled = False
            Else
                ' Re-enabling the box here also lifts a lock set through HcapMustVary, since both
                ' properties share the one check box.
                cbHcapCanVary.Enabled = True
            End If
        End Set
    End Property
    ''' <summary>
    ''' This is true only while the box is unchecked and disabled. Setting it to False enables the
    ''' box but leaves it unchecked.
    ''' </summary>
    Public Property DenyAverageLap() As Boolean
        Get
            Dim retVal As Boolean

            retVal = False
            If cbALR.CheckState <> CheckState.Checked Then
                If cbALR.Enabled = False Then
                    retVal = True
                End If
            End If
            Return retVal
        End Get
        Set(ByVal value As Boolean)
            If value Then
                cbALR.CheckState = CheckState.Unchecked
                cbALR.Enabled = False
            Else
                cbALR.Enabled = True
            End If
        End Set
    End Property
End Class
