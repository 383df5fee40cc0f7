' Adds a boat provisionally to a race class together with a handicap. On Load the handicap box is
' set up for the class's handicap type and the type box gets autocomplete names from the standard
' boat types. Leaving the sail number box looks up existing boats; choosing one fills and locks
' the detail boxes and pre-fills that boat's latest handicap. Leaving the type box matches a
' standard type and may fill in its agreed handicap. OK creates a new boat row when none was
' chosen, then adds a provisional handicap row unless the boat is already in the class; callers
' read BoatWasAdded and rowHcap afterwards.
Option Explicit On
Option Strict On
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB

Public Class ROAddBoatDialogue
    Inherits BaseDialogue
    ''' <summary>
    ''' Last handicap accepted by txtHandicap_Validating; btnOK_Click parses the text box again
    ''' rather than reading this value.
    ''' </summary>
    Private Hcap As Double = 1.0
    ''' <summary>
    ''' Handicap row created by OK and returned by rowHcap; stays Nothing when the boat was already
    ''' in the class.
    ''' </summary>
    Private thisHcap As tblHcapsRow
    Private ReadOnly rowClass As tblClassesRow
    ''' <summary>
    ''' Set in Load and false only for RYA_PY classes, whose handicaps are entered as digits such as
    ''' 1000.
    ''' </summary>
    Private AcceptDecimalPointInHcap As Boolean
    Private BoatAdded As Boolean

    Public Sub New(ByVal thisClass As tblClassesRow)
        MyBase.new()
        Me.InitializeComponent()
        rowClass = thisClass
    End Sub

    Private Sub txtHandicap_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHandicap.KeyDown
        ' Only the key code is tested, so a digit key with Shift still passes; everything other
        ' than digits, Back, Delete and, when allowed, the decimal or period key is suppressed.
        If CInt(e.KeyCode) < CInt(Keys.D0) OrElse CInt(e.KeyCode) > CInt(Keys.D9) Then
            If CInt(e.KeyCode) < CInt(Keys.NumPad0) OrElse CInt(e.KeyCode) > CInt(Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
                    If Not AcceptDecimalPointInHcap OrElse (e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod) Then
                        e.SuppressKeyPress = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtHandicap_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHandicap.Validating
        Dim valid As Boolean = True
        ' The text is parsed under the class's handicap type. A parsed value such as 0.35 is below
        ' 0.4001 and raises the slow warning; choosing Cancel, the default button, rejects it.
        Dim ProposedHcap As Double = RENDALORBase.ParseHcapString(txtHandicap.Text, rowClass.HcapType_Typed)

        ' The thresholds are literal values, while the message quotes MinTCF and MaxTCF through
        ' DisplayHcapString.
        If ProposedHcap < 0.4001 Then
            If MessageBox.Show( _
                    String.Format("WARNING. {0} is a very slow handicap.", txtHandicap.Text) & _
                    String.Format(" The absolute slowest handicap allowable for handicap type {0} is {1}.", rowClass.HcapTypeString, RENDALORBase.DisplayHcapString(RENDALORBase.MinTCF, rowClass.HcapType_Typed)), _
                    Application.ProductName, _
                    MessageBoxButtons.OKCancel, _
                    MessageBoxIcon.Exclamation, _
                    MessageBoxDefaultButton.Button2 _
                ) <> DialogResult.OK Then
                valid = False
                ' Undo reverts the last edit, and e.Cancel keeps focus in the handicap box.
                Me.txtHandicap.Undo()
                e.Cancel = True
            End If
        ElseIf ProposedHcap > 2.9999 Then
            If MessageBox.Show( _
                    String.Format("WARNING. {0} is a very fast handicap.", txtHandicap.Text) & _
                    String.Format(" The absolute fastest handicap allowable for handicap type {0} is {1}.", rowClass.HcapTypeString, RENDALORBase.DisplayHcapString(RENDALORBase.MaxTCF, rowClass.HcapType_Typed)), _
                    Application.ProductName, _
                    MessageBoxButtons.OKCancel, _
                    MessageBoxIcon.Exclamation, _
                    MessageBoxDefaultButton.Button2 _
                ) <> DialogResult.OK Then
                valid = False
                Me.txtHandicap.Undo()
                e.Cancel = True
            End If
        End If

        ' Stays true when no warning was shown or the user pressed OK; the text is then rewritten
        ' in the display form for the class's handicap type.
        If valid Then
            Hcap = ProposedHcap
            Me.txtHandicap.Text = RENDALORBase.DisplayHcapString(Hcap, rowClass.HcapType_Typed)
        End If

    End Sub

    ''' <summary>
    ''' Either the existing boat chosen in the sail number lookup or the new row created by OK;
    ''' Nothing until one of these happens.
    ''' </summary>
    Private rowBoat As tblBoatsRow

    Protected Overrides Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' No existing boat was chosen, so a new one is built from the trimmed text boxes.
        If rowBoat Is Nothing Then
            rowBoat = MyState.MyHRRDB.tblBoats.NewtblBoatsRow
            rowBoat.SailText = Trim(txtSailText.Text)
            rowBoat.Name = Trim(txtBoatName.Text)
            rowBoat.Helm = Trim(txtHelm.Text)
            rowBoat.Crew = Trim(txtCrew.Text)
            rowBoat.BowNumber = Trim(txtBow.Text)
            rowBoat.Type = Trim(txtType.Text)
            ' A matched standard type overrides the typed type text and also supplies Config.
            If thisStandardBoatType IsNot Nothing Then
                'Use the Standard Boat Type name and config, which we detect on leaving the type text box.
                rowBoat.Type = thisStandardBoatType.NameWithoutConfiguration
                rowBoat.Config = thisStandardBoatType.Config.Config
            End If
            ' The new boat is added to the table before the class check runs.
            MyState.MyHRRDB.tblBoats.AddtblBoatsRow(rowBoat)
        End If
        ' When the boat is already in the class, no handicap row is made and BoatAdded stays
        ' False, but the base OK handler still runs.
        If rowClass.IsBoatInClass(rowBoat) Then
            MessageBox.Show(String.Format("This boat is already in class {0}.{1}Nothing done.", rowClass.Name, vbNewLine))
        Else
            thisHcap = MyState.MyHRRDB.tblHcaps.NewtblHcapsRow
            thisHcap.BoatKey = rowBoat.BoatKey
            thisHcap.ClassKey = rowClass.ClassKey
            ' Parsed from the text box, which Validating has already rewritten in display form
            ' when it accepted the value.
            thisHcap.Handicap = RENDALORBase.ParseHcapString(txtHandicap.Text, rowClass.HcapType_Typed)
            thisHcap.IsProvisional = True
            MyState.MyHRRDB.tblHcaps.AddtblHcapsRow(thisHcap)
            BoatAdded = True
        End If
        MyBase.btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' True only after OK has added a handicap row for the boat.
    ''' </summary>
    Public ReadOnly Property BoatWasAdded() As Boolean
        Get
            Return BoatAdded
        End Get
    End Property

    Public ReadOnly Property rowHcap() As tblHcapsRow
        Get
            Return thisHcap
        End Get
    End Property

    Private Sub txtSailText_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSailText.Validated
        ' Mono validates the box again while the dialogue closes, when OK may already have added
        ' the boat; the lookup is only for a sail number being typed.
        If Me.DialogResult <> Windows.Forms.DialogResult.None Then Exit Sub
        ' A blank sail number skips the lookup and leaves the boxes as they are.
        If Trim(txtSailText.Text).Length > 0 Then
            Dim thisBoatList As List(Of tblBoatsRow)
            thisBoatList = MyState.MyHRRDB.tblBoats.GetBoatsWithParticularSailNumber(Me.txtSailText.Text, tblBoatsDataTable.Enum_SortBoatsBy.BowNo)
            ' Any match, even a single one, opens the chooser so the user can confirm or decline
            ' it.
            If thisBoatList.Count >= 1 Then
                Dim SelectBoatDia As New SelectBoatDialogue(thisBoatList)
                ' Only OK with a chosen boat sets rowBoat; otherwise rowBoat keeps its earlier
                ' value.
                If SelectBoatDia.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Not SelectBoatDia.BoatChosen Is Nothing Then
                        rowBoat = SelectBoatDia.BoatChosen
                    End If
                End If
                SelectBoatDia.Dispose()
            End If
            ' With no boat chosen, the detail boxes are enabled so that a new boat can be typed
            ' in.
            If rowBoat Is Nothing Then
                txtBoatName.Enabled = True
                txtBow.Enabled = True
                txtCrew.Enabled = True
                txtHelm.Enabled = True
                txtSailText.Enabled = True
            Else
                txtBoatName.Text = rowBoat.Name
                txtBoatName.Enabled = False
                txtBow.Text = rowBoat.BowNumber
                txtBow.Enabled = False
                txtCrew.Text = rowBoat.Crew
                txtCrew.Enabled = False
                txtHelm.Text = rowBoat.Helm
                txtHelm.Enabled = False
                txtSailText.Text = rowBoat.SailText
                txtSailText.Enabled = False
                txtType.Text = rowBoat.Type
                txtType.Enabled = False
                ' Level classes use no handicap, so nothing is pre-filled for them.
                If rowClass.IsLevel = False Then
                    Dim HcapList As List(Of tblHcapsRow) = rowBoat.GetHcaps(rowClass.HcapType_Typed)
                    If HcapList.Count > 0 Then
                        Dim MostRecentHcap As tblHcapsRow = HcapList(0)
                        Dim MostRecentHcapDate As Date = HcapList(0).ValidDate
                        ' Keeps the row with the latest ValidDate; if two rows share that date,
                        ' the one earlier in the list wins because the comparison is strict.
                        For Each thisHcap As tblHcapsRow In HcapList
                            If thisHcap.ValidDate > MostRecentHcapDate Then
                                MostRecentHcapDate = thisHcap.ValidDate
                                MostRecentHcap = thisHcap
                            End If
                        Next
                        If MostRecentHcap IsNot Nothing Then
                            ' Fills the box with the row's ToString text, which has not gone
                            ' through the handicap validation.
                            txtHandicap.Text = MostRecentHcap.ToString
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs once, when the dialogue is first shown, not when SelectBoatDialogue closes.
    ''' </summary>
    Private Sub ROAddBoatDialogue_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus starts in the sail number box so that the lookup for an existing boat happens
        ' before other details are typed.
        txtSailText.Focus()
    End Sub


    Private Sub ROAddBoatDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Defaults to true; only the RYA_PY case below turns it off.
        AcceptDecimalPointInHcap = True
        With txtHandicap
            Select Case rowClass.HcapType_Typed
                ' Level classes hide the handicap box and keep 1.000 as the value OK will parse.
                Case RENDALORBase.HcapTypes.Level
                    .Text = "1.000"
                    .Visible = False
                Case RENDALORBase.HcapTypes.ECHO, _
                    RENDALORBase.HcapTypes.IRC, _
                    RENDALORBase.HcapTypes.NHC
                    .MaxLength = 5
                    .Text = "1.000"
                Case RENDALORBase.HcapTypes.RYA_PY
                    .MaxLength = 4
                    .Text = "1000"
                    AcceptDecimalPointInHcap = False
            End Select
        End With
        txtClass.Text = rowClass.Name
        labHeader.Text = "Add a boat to the register provisionally and put it in class " & rowClass.Name

        '********************************************************************************
        'The following code snippet enables intellisense for the boat type
        'I know it's a bit weird, but hey, it allows a whole bunch of preexisting code in the RO logins
        'to remain intact
        txtType.AutoCompleteCustomSource = GetStandardBoatTypes()
        '********************************************************************************

    End Sub

    ''' <summary>
    ''' Returns an empty collection when no standard boat type dictionary is loaded.
    ''' </summary>
    Private Function GetStandardBoatTypes() As AutoCompleteStringCollection
        Dim acsc As New AutoCompleteStringCollection
        If MyState.StandardBoatTypeDict Is Nothing = False Then
            For Each Type As BoatType In MyState.StandardBoatTypeDict.Values
                acsc.Add(Type.NameWithConfiguration)
            Next
        End If
        Return acsc
    End Function
    'Store the physical boat type once user has tabbed away from Type text box.
    Private thisStandardBoatType As BoatType

    ''' <summary>
    ''' Each validation replaces thisStandardBoatType. It tries an exact name first and then falls
    ''' back to the first type in the matching group; when neither matches, the field ends up
    ''' Nothing and OK keeps the typed type.
    ''' </summary>
    Private Sub txtType_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtType.Validating
        If MyState.StandardBoatTypeDict Is Nothing = False Then
            'see if boat type exists
            thisStandardBoatType = MyState.StandardBoatTypeDict.GetBoatType(Trim(txtType.Text))
            'see if it's a set
            If thisStandardBoatType Is Nothing Then
                Dim Group As List(Of BoatType) = MyState.StandardBoatTypeDict.GetBoatTypeList(Trim(txtType.Text))
                If Group.Count > 0 Then
                    thisStandardBoatType = Group.Item(0)
                End If
            End If
            'if we have a valid thing, get it's name
            If thisStandardBoatType Is Nothing = False Then
                ' The text is replaced by the name without configuration, which OK stores as the
                ' boat's Type.
                txtType.Text = thisStandardBoatType.NameWithoutConfiguration
                'if it has a standard handicap, put this in the handicap box.
                If thisStandardBoatType.AgreedHcapOfThisTypeExists(rowClass.HcapType_Typed) Then
                    ' An agreed handicap for the class's type overwrites whatever is already in
                    ' the handicap box.
                    txtHandicap.Text = thisStandardBoatType.HandicapString(rowClass.HcapType_Typed)
                End If
            End If
        End If
    End Sub

End Class
