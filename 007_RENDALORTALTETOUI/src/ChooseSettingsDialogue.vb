''' <summary>
''' Lets the user choose which SeriesSwitches display options are on, with one check box for each
''' option. A flags value comes in through the constructor or the Switches setter, which split it
''' into check box states plus the Tandem, CheckedOut and ShowSailNumber fields. The Switches getter
''' rebuilds a flags value from those same places. Tandem and CheckedOut have no check box, so they
''' pass through unchanged in the fields. The getter reads the live check box states, so it reflects
''' any ticks the user changed after the value was set.
''' </summary>
Public Class ChooseSettingsDialogue
    Inherits BaseDialogue
    ''' <summary>
    ''' The constructor and the Switches setter fill Tandem and CheckedOut; ShowSailNumber is filled
    ''' only by the setter and stays False if the dialog is only constructed.
    ''' </summary>
    Private Tandem As Boolean
    Private CheckedOut As Boolean
    Private ShowSailNumber As Boolean

    Public Sub New(ByVal theseSwitches As BL.RENDALORBase.SeriesSwitches)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Tandem = theseSwitches And BL.RENDALORBase.SeriesSwitches.Tandem
        CheckedOut = theseSwitches And BL.RENDALORBase.SeriesSwitches.CheckedOut
        cbShowBoatName.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowBoatName
        cbShowBow.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowBowNumber
        cbShowClub.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowClubName
        cbShowCrew.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowCrewName
        cbShowSailNumber.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowSailNumber
        cbShowHelm.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowHelmName
        cbShowOwner.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowOwnerName
        cbShowSelFlags.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowSelFlags
        cbShowType.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowBoatType
        cbShowConfig.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowConfig
        cbShowEmail.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowEmail
        cbShowBoatNotes.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowBoatNotes
        cbShowPhone.Checked = theseSwitches And BL.RENDALORBase.SeriesSwitches.ShowEmail
    End Sub

    Public Property Switches() As BL.RENDALORBase.SeriesSwitches
        Get
            ' switch starts at the enum's zero value, so an unchecked box adds nothing. For
            ' example, with Tandem set and only cbShowHelm ticked, the result is Tandem Or
            ' ShowHelmName.
            Dim switch As BL.RENDALORBase.SeriesSwitches
            If Tandem Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.Tandem
            End If

            If CheckedOut Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.CheckedOut
            End If

            ' Or-ing a flag that is already set leaves the value unchanged. If this test and the
            ' later cbShowSailNumber test both pass, the result still holds ShowSailNumber only
            ' once.
            If ShowSailNumber AndAlso cbShowSailNumber.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowSailNumber
            End If

            If cbShowBoatName.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowBoatName
            End If

            If cbShowType.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowBoatType
            End If


            If cbShowClub.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowClubName
            End If

            If cbShowConfig.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowConfig
            End If


            If cbShowCrew.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowCrewName
            End If

            If cbShowSailNumber.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowSailNumber
            End If

            If cbShowHelm.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowHelmName
            End If

            If cbShowBow.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowBowNumber
            End If

            If cbShowOwner.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowOwnerName
            End If

            If cbShowSelFlags.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowSelFlags
            End If

            If cbShowBoatNotes.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowBoatNotes
            End If

            If cbShowEmail.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowEmail
            End If

            If cbShowPhone.Checked Then
                switch = switch Or BL.RENDALORBase.SeriesSwitches.ShowEmail
            End If

            ' The order of the tests above does not change the result, because Or is commutative.
            ' Only the fields and the ticked boxes decide the returned value.
            Return switch
        End Get

        Set(value As BL.RENDALORBase.SeriesSwitches)
            ' The setter tests each flag with (value And flag) = flag, which is True only when
            ' every bit of that flag is present. For a single-bit flag this gives the same answer
            ' as the constructor's nonzero test.
            Tandem = (value And BL.RENDALORBase.SeriesSwitches.Tandem) = BL.RENDALORBase.SeriesSwitches.Tandem
            CheckedOut = (value And BL.RENDALORBase.SeriesSwitches.CheckedOut) = BL.RENDALORBase.SeriesSwitches.CheckedOut
            ShowSailNumber = (value And BL.RENDALORBase.SeriesSwitches.ShowSailNumber) = BL.RENDALORBase.SeriesSwitches.ShowSailNumber

            ' Setting Checked here overwrites whatever the constructor or the user left in each
            ' box. Assigning Switches therefore replaces the whole on-screen selection rather than
            ' merging with it.
            cbShowBoatName.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowBoatName) = BL.RENDALORBase.SeriesSwitches.ShowBoatName
            cbShowConfig.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowConfig) = BL.RENDALORBase.SeriesSwitches.ShowConfig
            cbShowType.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowBoatType) = BL.RENDALORBase.SeriesSwitches.ShowBoatType
            cbShowClub.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowClubName) = BL.RENDALORBase.SeriesSwitches.ShowClubName
            cbShowCrew.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowCrewName) = BL.RENDALORBase.SeriesSwitches.ShowCrewName
            cbShowSailNumber.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowSailNumber) = BL.RENDALORBase.SeriesSwitches.ShowSailNumber
            cbShowHelm.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowHelmName) = BL.RENDALORBase.SeriesSwitches.ShowHelmName
            cbShowBow.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowBowNumber) = BL.RENDALORBase.SeriesSwitches.ShowBowNumber
            cbShowOwner.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowOwnerName) = BL.RENDALORBase.SeriesSwitches.ShowOwnerName
            cbShowSelFlags.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowSelFlags) = BL.RENDALORBase.SeriesSwitches.ShowSelFlags
            cbShowBoatNotes.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowBoatNotes) = BL.RENDALORBase.SeriesSwitches.ShowBoatNotes
            cbShowEmail.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowEmail) = BL.RENDALORBase.SeriesSwitches.ShowEmail
            cbShowPhone.Checked = (value And BL.RENDALORBase.SeriesSwitches.ShowEmail) = BL.RENDALORBase.SeriesSwitches.ShowEmail
        End Set
    End Property


End Class
