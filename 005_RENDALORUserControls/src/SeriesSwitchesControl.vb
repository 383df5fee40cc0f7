' Maps an Integer bit mask of RENDALORBase.SeriesSwitches flags onto this control's check boxes
' and DNC radio buttons, and rebuilds the mask from them. HcapMustVary, HcapMustNotVary and
' DenyAverageLap lock cbHcapCanVary or cbALR in a fixed state by disabling it, and their getters
' read that lock back from the box's state. The Switches setter assigns Checked even on disabled
' boxes, so setting Switches after a lock can change the locked value; apply the mask first and
' the locks afterwards.
Imports RENDALOR.TALTETO.BL

Public Class SeriesSwitchesControl

    ''' <summary>
    ''' These three flags have no control on the form; they hold their bits from a Switches set
    ''' until the next get, so those bits survive the round trip unchanged.
    ''' </summary>
    Private Tandem As Boolean
    Private CheckedOut As Boolean
    Private ShowSailNumber As Boolean

    Public Property Switches() As Integer
        Get
            ' The mask is built in the enum type and converted to Integer on return; with every
            ' box and button unchecked the result is 0.
            Dim Retval As RENDALORBase.SeriesSwitches = 0

            If Tandem Then Retval = Retval Or RENDALORBase.SeriesSwitches.Tandem
            If CheckedOut Then Retval = Retval Or RENDALORBase.SeriesSwitches.CheckedOut
            If ShowSailNumber Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowSailNumber
            If cbALR.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.AvLapRacing
            If cbHcapCanVary.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.HcapCanVary
            If cbShowBoatName.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowBoatName
            If cbShowType.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowBoatType
            If cbShowClub.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowClubName
            If cbShowCrew.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowCrewName
            If cbShowFullText.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowFullSailText
            If cbShowHelm.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowHelmName
            If cbShowBow.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowBowNumber
            If cbShowOwner.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowOwnerName
            If cbShowSelFlags.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.ShowSelFlags
            If cbMarkProvisional.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.MarkProvisional
            If rbDNCInSeries.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.IncludeDNCBoatsInSeries
            ' The class option sets both DNC bits. For example, a stored mask with only
            ' IncludeDNCBoats comes back from Get with IncludeDNCBoatsInSeries added.
            If rbDNCInClass.Checked Then Retval = Retval Or RENDALORBase.SeriesSwitches.IncludeDNCBoats Or RENDALORBase.SeriesSwitches.IncludeDNCBoatsInSeries
            Return Retval
        End Get
        Set(ByVal value As Integer)
            ' Each test masks out one flag and compares it to the full flag value, so bits
            ' belonging to other flags are ignored.
            Tandem = (value And RENDALORBase.SeriesSwitches.Tandem) = RENDALORBase.SeriesSwitches.Tandem
            CheckedOut = (value And RENDALORBase.SeriesSwitches.CheckedOut) = RENDALORBase.SeriesSwitches.CheckedOut
            ShowSailNumber = (value And RENDALORBase.SeriesSwitches.ShowSailNumber) = RENDALORBase.SeriesSwitches.ShowSailNumber
            cbALR.Checked = (value And RENDALORBase.SeriesSwitches.AvLapRacing) = RENDALORBase.SeriesSwitches.AvLapRacing
            cbHcapCanVary.Checked = (value And RENDALORBase.SeriesSwitches.HcapCanVary) = RENDALORBase.SeriesSwitches.HcapCanVary
            cbShowBoatName.Checked = (value And RENDALORBase.SeriesSwitches.ShowBoatName) = RENDALORBase.SeriesSwitches.ShowBoatName
            cbShowType.Checked = (value And RENDALORBase.SeriesSwitches.ShowBoatType) = RENDALORBase.SeriesSwitches.ShowBoatType
            cbShowClub.Checked = (value And RENDALORBase.SeriesSwitches.ShowClubName) = RENDALORBase.SeriesSwitches.ShowClubName
            cbShowCrew.Checked = (value And RENDALORBase.SeriesSwitches.ShowCrewName) = RENDALORBase.SeriesSwitches.ShowCrewName
            cbShowFullText.Checked = (value And RENDALORBase.SeriesSwitches.ShowFullSailText) = RENDALORBase.SeriesSwitches.ShowFullSailText
            cbShowHelm.Checked = (value And RENDALORBase.SeriesSwitches.ShowHelmName) = RENDALORBase.SeriesSwitches.ShowHelmName
            cbShowBow.Checked = (value And RENDALORBase.SeriesSwitches.ShowBowNumber) = RENDALORBase.SeriesSwitches.ShowBowNumber
            cbShowOwner.Checked = (value And RENDALORBase.SeriesSwitches.ShowOwnerName) = RENDALORBase.SeriesSwitches.ShowOwnerName
            cbShowSelFlags.Checked = (value And RENDALORBase.SeriesSwitches.ShowSelFlags) = RENDALORBase.SeriesSwitches.ShowSelFlags
            cbMarkProvisional.Checked = (value And RENDALORBase.SeriesSwitches.MarkProvisional) = RENDALORBase.SeriesSwitches.MarkProvisional
            ' The series option is chosen only when IncludeDNCBoatsInSeries is set without
            ' IncludeDNCBoats. If IncludeDNCBoats is set, the next line chooses the class option
            ' instead, and if neither bit is set both buttons end up unchecked.
            rbDNCInSeries.Checked = (((value And RENDALORBase.SeriesSwitches.IncludeDNCBoatsInSeries) = RENDALORBase.SeriesSwitches.IncludeDNCBoatsInSeries) And Not ((value And RENDALORBase.SeriesSwitches.IncludeDNCBoats) = RENDALORBase.SeriesSwitches.IncludeDNCBoats))
            rbDNCInClass.Checked = (value And RENDALORBase.SeriesSwitches.IncludeDNCBoats) = RENDALORBase.SeriesSwitches.IncludeDNCBoats
        End Set
    End Property
    Public Property HcapMustVary() As Boolean
        Get
            ' True only while the box is both checked and disabled, the state the setter creates;
            ' a box the user checked that is still enabled reads False.
            Return (cbHcapCanVary.CheckState = CheckState.Checked AndAlso cbHcapCanVary.Enabled = False)
        End Get
        Set(ByVal value As Boolean)
            If value Then
                cbHcapCanVary.CheckState = CheckState.Checked
                cbHcapCanVary.Enabled = False
            Else
                ' Clearing re-enables the box without changing its check state. Because
                ' HcapMustNotVary locks the same box, setting either property to False also
                ' releases a lock set by the other.
                cbHcapCanVary.Enabled = True
            End If
        End Set
    End Property
    Public Property HcapMustNotVary() As Boolean
        Get
            ' This mirrors HcapMustVary on the same box, so at most one of the two can read True
            ' at a time.
            Return (cbHcapCanVary.CheckState = CheckState.Unchecked AndAlso cbHcapCanVary.Enabled = False)
        End Get
        Set(ByVal value As Boolean)
            If value Then
                cbHcapCanVary.CheckState = CheckState.Unchecked
                cbHcapCanVary.Enabled = False
            Else
                cbHcapCanVary.Enabled = True
            End If
        End Set
    End Property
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
                ' Denying forces the box unchecked, so Switches will not emit AvLapRacing while
                ' the lock holds.
                cbALR.CheckState = CheckState.Unchecked
                cbALR.Enabled = False
            Else
                cbALR.Enabled = True
            End If
        End Set
    End Property
End Class
