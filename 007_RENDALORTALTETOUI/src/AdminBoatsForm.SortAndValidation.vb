' Maintains boats on an admin form: it applies standard handicaps, outputs the boat list, sorts
' the boat binding source, and tidies and validates edited fields. The current boat is held in
' rowBoat, which SetupForm takes from bsBoats.Current. SetupForm then rebuilds the per-class
' handicap list that is shown against the standard boat type in thisStandardBoatType. That
' standard type is found by SetStandardBoatType when the Type box is validated, using two
' properties that strip any bracketed suffix from the typed name. SortBoats and the sort radio
' buttons drive each other, and the SortByMenuItemInProgress flag stops them looping. Field
' Validating handlers normalise text before the shared Validated handler stamps the update date
' and re-sorts when the sort key changed.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.RENDALORBase

Imports System.IO
Imports RENDALOR.TALTETO.Outputs

Imports System.ComponentModel
Imports RENDALOR.TALTETO.UI.Misc

Partial Public Class AdminBoatsForm
  Inherits RENDALOR.TALTETO.UI.MDIChildBaseForm

  ''' <summary>
  ''' Works in two passes over every boat in bsBoats. The first pass only counts the handicaps that
  ''' would change; the second adds them from a user-chosen start time. Both passes read rowBoat and
  ''' thisStandardBoatType at each position, so those must follow the binding source's position as
  ''' it moves. The user's original position and cursor are restored in the Finally block, even
  ''' after an error.
  ''' </summary>
  Private Sub msiUpdateHcapsStandardTypes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiUpdateHcapsStandardTypes.Click
    Dim saveCursor As Cursor = Cursor.Current
    Dim saveIndex As Integer = Me.bsBoats.Position
    Try
      ' Without the dictionary there is nothing to compare against, so the method stops here with
      ' only a message.
      If (MyState.StandardBoatTypeDict Is Nothing) Then
        MessageBox.Show("No dictionary of standard boat types is available.")
      Else
        Dim msg As String = String.Empty
        If Me.msiShowOnlyBoatsInSelectedClasses.Checked Then
          msg = String.Format("Step 1. Counting handicaps that need changing in the {0} selected classes, without actually changing anything.", Me.ClassesSelected.Count)
        Else
          msg = String.Format("Step 1. Counting handicaps that need changing, without actually changing anything.")
        End If
        If MessageBox.Show(msg, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel) = DialogResult.OK Then
          Cursor.Current = Cursors.WaitCursor
          Dim numberWouldBeUpdated As Integer = 0
          ' Moving to position 0 while already there is not a position change, so the code steps
          ' off first; MoveFirst is then a real move, and the current-boat state follows it.
          If (saveIndex = 0) Then Me.bsBoats.MoveNext()
          Me.bsBoats.MoveFirst()
          Do
            ' This is worked out before the boat is processed, so the last boat is still handled
            ' before the loop exits. With one boat (Count 1, Position 0) it is true at once and
            ' that single boat is processed.
            Dim finished As Boolean = (Me.bsBoats.Position = Me.bsBoats.Count - 1)
            If (Me.thisStandardBoatType IsNot Nothing) Then
              ' The True argument goes with the counting step, whose prompt promises nothing is
              ' changed. The returned counts are summed across boats.
              numberWouldBeUpdated += Me.rowBoat.AddStandardHcaps(Me.thisStandardBoatType, DateTime.Now, True, Me.msiShowOnlyBoatsInSelectedClasses.Checked)
            End If
            If finished Then Exit Do
            Me.bsBoats.MoveNext()
          Loop
          ' A zero count ends the operation here with an "up to date" message, without asking for
          ' a date.
          If (numberWouldBeUpdated > 0) Then
            msg = String.Format("If you continue, you will add {0} handicaps for boats that have new standard values.", numberWouldBeUpdated)
            msg &= String.Format("{0}You should make an archive file before doing this, as it is irreversible once done.", vbCrLf)
            msg &= String.Format("{0}{0}The new handicaps will start from the date and time you specify next.", vbCrLf)
            If MessageBox.Show(msg, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
              Dim dlg As New GetDateTimeDialogue(DateTime.Now.Date, "Date and time for the new handicaps to start")
              If (dlg.ShowDialog = DialogResult.OK) Then
                ' The counter is reused to total what the second pass actually adds, so the final
                ' message reports the real count rather than the estimate.
                numberWouldBeUpdated = 0
                Me.bsBoats.MoveFirst()
                Do
                  Dim finished As Boolean = (Me.bsBoats.Position = Me.bsBoats.Count - 1)
                  If (Me.thisStandardBoatType IsNot Nothing) Then
                    ' The second pass passes False and the dialog's date, rather than DateTime.Now
                    ' as in the count, and this is the pass that adds the handicaps.
                    numberWouldBeUpdated += Me.rowBoat.AddStandardHcaps(Me.thisStandardBoatType, dlg.DateTime, False, Me.msiShowOnlyBoatsInSelectedClasses.Checked)
                  End If
                  If finished Then Exit Do
                  Me.bsBoats.MoveNext()
                Loop
                msg = String.Format("{0} new handicaps were added.", numberWouldBeUpdated)
                MessageBox.Show(msg, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
              End If
              dlg = Nothing
            End If
          Else
            MessageBox.Show("All handicaps are up to date. Nothing to add.")
          End If
        End If
      End If
    Catch ex As Exception
      ErrorMessage("AdminBoatsForm - msiUpdateHcapsStandardTypes_Click", ex)
    Finally
      Me.bsBoats.Position = saveIndex
      Cursor.Current = saveCursor
    End Try
  End Sub

  ''' <summary>
  ''' Builds the exact lookup key for the standard boat type dictionary from the typed name plus the
  ''' current configuration. Text from the first "(" onward is dropped, so "Laser (Radial)" becomes
  ''' "Laser" before the configuration is combined in. A "(" at index 0 is not stripped, because the
  ''' test is greater than zero.
  ''' </summary>
  Private ReadOnly Property StandardBoatTypeDictionaryKey() As String
    Get
      Dim answer As String = Me.txtType.Text
      Dim openBracketPos As Integer = answer.IndexOf("(")
      If (openBracketPos > 0) Then
        answer = answer.Substring(0, openBracketPos)
      End If
      Return New BoatType(Trim(answer), Me.BoatConfigControl1.Config_Typed, Nothing).NameWithConfiguration
    End Get
  End Property

#Region " Output handlers "

  ''' <summary>
  ''' One handler serves four menu items, and which output is made depends on which item raised it.
  ''' Validate runs first so any pending edit in a bound box reaches the row before the boat list is
  ''' read. The boats are always listed in sail-number order, whatever the form's current sort.
  ''' </summary>
  Private Sub OutputAllBoats(ByVal sender As Object, ByVal e As EventArgs) Handles msiAllBoats.Click, mssiExcelAllBoats.Click, mssiPrintAllBoats.Click, mssiWebAllBoats.Click
    Try
      Me.Validate()
      Dim dlg As New ChooseSettingsDialogue(rememberSeriesSwitches)
      If (dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
        ' The chosen switches are kept so the next call opens the dialog with the same settings.
        rememberSeriesSwitches = dlg.Switches
        Dim doc As OutputDocument = Documents.AllBoats(State.ClubName, MyState.MyHRRDB.tblBoats.GetBoats(tblBoatsDataTable.Enum_SortBoatsBy.SailNo), State.TopLeftPrintImage, State.TopRightPrintImage, dlg.Switches)
        ' The plain menu item and the print item both print.
        If (sender Is msiAllBoats) OrElse (sender Is mssiPrintAllBoats) Then
          Misc.PrintPage(doc, MyState, True, Enum_DocType.AllBoats, Me)
        ElseIf (sender Is mssiWebAllBoats) Then
          Misc.WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
        ElseIf (sender Is mssiExcelAllBoats) Then
          Misc.ExcelPage(doc, Me, "AllBoats")
        End If
      End If
      dlg = Nothing
    Catch ex As Exception
      ErrorMessage("AdminBoatsForm - OutputAllBoats", ex)
    End Try
  End Sub

#End Region

#Region " Sorting "

  ''' <summary>
  ''' Fires for both the button being unchecked and the one being checked, so only the newly checked
  ''' button acts. While SortBoats is setting a radio button itself, SortByMenuItemInProgress is
  ''' True and this handler does nothing, which stops the two from re-entering each other. Each
  ''' choice is routed through the matching menu item's click, so the menu stays the single path
  ''' into sorting.
  ''' </summary>
  Private Sub rbSort_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbBoat.CheckedChanged, rbBow.CheckedChanged, rbClub.CheckedChanged, rbEmail.CheckedChanged, rbHelm.CheckedChanged, rbOwner.CheckedChanged, rbSail.CheckedChanged, rbType.CheckedChanged
    Try
      If Me.FormLoaded AndAlso Not Me.SortByMenuItemInProgress AndAlso (sender.GetType Is GetType(RadioButton)) AndAlso DirectCast(sender, RadioButton).Checked Then
        If Me.rbBow.Checked Then
          Me.msiSortByBowNumber.PerformClick()
        ElseIf Me.rbBoat.Checked Then
          Me.msiSortByBoatName.PerformClick()
        ElseIf Me.rbHelm.Checked Then
          Me.msiSortByHelm.PerformClick()
        ElseIf Me.rbSail.Checked Then
          Me.msiSortBySailNumber.PerformClick()
        ElseIf Me.rbType.Checked Then
          Me.msiSortByType.PerformClick()
        ElseIf Me.rbClub.Checked Then
          Me.msiSortByClub.PerformClick()
        ElseIf Me.rbOwner.Checked Then
          Me.msiSortByOwner.PerformClick()
        ElseIf Me.rbEmail.Checked Then
          Me.msiSortByEmail.PerformClick()
        Else
          ' Falls back to sail-number order when no listed button is checked.
          Me.msiSortBySailNumber.PerformClick()
        End If
      End If
    Catch ex As Exception
      ErrorMessage("AdminBoatsForm - rbSort_CheckedChanged", ex)
    End Try
  End Sub

#End Region

  ''' <summary>
  ''' Rebuilds one ClassInfo per class for the current boat, holding its latest handicap, background
  ''' colour and tooltip. Date.MaxValue asks for the handicap valid at the latest possible time,
  ''' i.e. the most recent one. With no current boat every class gets an entry with no handicap and
  ''' no tooltip. It reads rowBoat and thisStandardBoatType, so both must be set before it runs.
  ''' </summary>
  Private Sub RemakeClassInfoList()
    ClassInfoList.Clear()
    For Each currentClass As tblClassesRow In MyState.MyHRRDB.tblClasses.GetClasses(False)
      Dim info As New ClassInfo With {.ClassRow = currentClass}
      Dim hcapRow As tblHcapsRow = Nothing
      Dim tipText As New System.Text.StringBuilder
      If rowBoat IsNot Nothing Then
        hcapRow = rowBoat.GetHcapInClass(currentClass, Date.MaxValue, Nothing)
        Dim allHcaps As List(Of tblHcapsRow) = rowBoat.GetHcapsForBoatInClass(currentClass, True)
        info.numberHcapEntries = allHcaps.Count
        If info.numberHcapEntries > 1 Then
          ' The message treats the first entry in the list as the most recent. The note is added
          ' only when there are two or more entries.
          tipText.Append(String.Format("There are {0} handicap entries for this boat in class {1}. The last one is valid from {2:D}. ", info.numberHcapEntries, currentClass.Name, allHcaps(0).ValidDateTime))
        End If
      End If
      If hcapRow IsNot Nothing Then
        info.Member = True
        info.Hcap = hcapRow.ToString()
        ' Level classes are skipped, so they keep the default colour and get no
        ' standard-comparison text.
        If (Me.thisStandardBoatType IsNot Nothing) AndAlso hcapRow.tblClassesRow.IsLevel = False Then
          Select Case Me.thisStandardBoatType.IsAgreedHcap(hcapRow)
            Case BoatType.StandardHcapAgreement.NoStandardExists
              info.HcapBGColour = Color.White
              ' In all three cases the colour is set for any handicap type, but the explanatory
              ' tooltip text is added only for RYA_PY classes.
              If (hcapRow.tblClassesRow.HcapType_Typed = HcapTypes.RYA_PY) Then
                tipText.Append(String.Format("No standard handicap of type {0} exists for this boat.", hcapRow.tblClassesRow.HcapTypeString))
              End If
            Case BoatType.StandardHcapAgreement.AgreesWithStandard
              info.HcapBGColour = State.StandardHcapColour
              If (hcapRow.tblClassesRow.HcapType_Typed = HcapTypes.RYA_PY) Then
                tipText.Append("This agrees with the standard handicap for this boat.")
              End If
            Case BoatType.StandardHcapAgreement.DisagreesWithStandard
              info.HcapBGColour = State.NonStandardHcapColour
              If (hcapRow.tblClassesRow.HcapType_Typed = HcapTypes.RYA_PY) Then
                tipText.Append(String.Format("This disagrees with the standard handicap for this boat which is {0}.", Me.thisStandardBoatType.HandicapString(hcapRow.tblClassesRow.HcapType_Typed)))
              End If
          End Select
        End If
        ' Comes after the comparison, so a provisional handicap shows black whatever the standard
        ' check decided.
        If hcapRow.IsProvisional Then
          info.HcapBGColour = Color.Black
        End If
      End If
      info.Flag = currentClass.Flag
      info.Name = currentClass.Name
      info.HcapType = currentClass.HcapTypeString
      info.ToolTipText = tipText.ToString
      ClassInfoList.Add(info)
    Next
    ' Mono's grid keeps the ClassInfo objects it was first given, so it is bound to the new ones.
    If dgvClasses.DataSource IsNot Nothing Then
      dgvClasses.DataSource = Nothing
      dgvClasses.DataSource = ClassInfoList
    End If
  End Sub

  ''' <summary>
  ''' Makes the current binding-source row the edited boat and refreshes everything derived from it.
  ''' With an empty list the editing panel is hidden and rowBoat is cleared. Callers that change the
  ''' standard type or handicaps call this afterwards to repaint.
  ''' </summary>
  Private Sub SetupForm()
    If (bsBoats.Count > 0) Then
      tlpOuter.Visible = True
      rowBoat = DirectCast(DirectCast(bsBoats.Current, DataRowView).Row, tblBoatsRow)
      If thisStandardBoatType Is Nothing Then
        txtType.BackColor = Color.White
        BoatConfigControl1.BackColor = Color.White
      Else
        ' Green on the type and config controls marks that a standard boat type was found for this
        ' boat.
        txtType.BackColor = Color.LightGreen
        BoatConfigControl1.BackColor = Color.LightGreen
      End If
      ' Must come after rowBoat is assigned, because the class list is built from it.
      RemakeClassInfoList()
      Me.txtClub.AutoCompleteCustomSource = GetClubsAutoCompleteSource()
      ' The emails menu is enabled only when the boat has an email value.
      msiEmails.Enabled = (Not String.IsNullOrEmpty(rowBoat.Email))
      Me.Refresh()
    Else
      rowBoat = Nothing
      tlpOuter.Visible = False
    End If
  End Sub

  ''' <summary>
  ''' Tries an exact match on name plus configuration first. Failing that, it takes the first listed
  ''' type whose name, ignoring case, equals the typed name without configuration. If neither
  ''' matches, thisStandardBoatType stays Nothing. It assumes StandardBoatTypeDict is not Nothing;
  ''' txtType_Validating checks this before calling.
  ''' </summary>
  Private Sub SetStandardBoatType()
    thisStandardBoatType = MyState.StandardBoatTypeDict.GetBoatType(Me.StandardBoatTypeDictionaryKey)
    If (thisStandardBoatType Is Nothing) Then
      Dim lst As List(Of BoatType) = MyState.StandardBoatTypeDict.GetBoatTypeList(TypeNoConfiguration)
      If (lst.Count > 0) Then
        For Each standardType As BoatType In lst
          If (String.Compare(standardType.NameWithoutConfiguration, TypeNoConfiguration, True) = 0) Then
            thisStandardBoatType = standardType
            Return
          End If
        Next
      End If
    End If
  End Sub

  ''' <summary>
  ''' Same bracket stripping as StandardBoatTypeDictionaryKey, but the name is returned alone. For
  ''' example "Sonata (Keel)" gives "Sonata".
  ''' </summary>
  Private ReadOnly Property TypeNoConfiguration As String
    Get
      Dim answer As String = Me.txtType.Text
      Dim openBracketPos As Integer = answer.IndexOf("(")
      If (openBracketPos > 0) Then
        answer = answer.Substring(0, openBracketPos)
      End If
      Return Trim(answer)
    End Get
  End Property

#Region " Sorting "

  ''' <summary>
  ''' Applies whichever sort menu item is checked. It sets the binding source sort expression, with
  ''' sail number as a tie-breaker, the index list's display column, the matching radio button, the
  ''' sort label, and the stored sort order in State. The flag is raised around the radio button
  ''' changes so rbSort_CheckedChanged ignores them. If no item is checked, nothing but the flag is
  ''' touched.
  ''' </summary>
  Private Sub SortBoats()
    Me.SortByMenuItemInProgress = True
    If (msiSortByBoatName.Checked) Then
      tlsLeft.Text = "Lower boat name <"
      tlsRight.Text = "> Higher boat name"
      bsBoats.Sort = "Name, SailNumber"
      lbIndex.DisplayMember = "Name"
      Me.rbBoat.Checked = True
      Me.labSort.Text = "Boat Name"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.Name
    ElseIf (msiSortByBowNumber.Checked) Then
      tlsLeft.Text = "Lower bow number <"
      tlsRight.Text = "> Higher bow number"
      ' Sorting uses the BowNumberSort column while the index list shows BowNumber.
      bsBoats.Sort = "BowNumberSort, SailNumber"
      lbIndex.DisplayMember = "BowNumber"
      Me.rbBow.Checked = True
      Me.labSort.Text = "Bow Number"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.BowNo
    ElseIf (msiSortByHelm.Checked) Then
      tlsLeft.Text = "Lower helm name <"
      tlsRight.Text = "> Higher helm name"
      bsBoats.Sort = "Helm, SailNumber"
      lbIndex.DisplayMember = "Helm"
      Me.rbHelm.Checked = True
      Me.labSort.Text = "Helm Name"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.Helm
    ElseIf (msiSortBySailNumber.Checked) Then
      tlsLeft.Text = "Lower sail number <"
      tlsRight.Text = "> Higher sail number"
      bsBoats.Sort = "SailNumber, Name, Helm"
      lbIndex.DisplayMember = "SailText"
      Me.rbSail.Checked = True
      Me.labSort.Text = "Sail Number"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.SailNo
    ElseIf (msiSortByType.Checked) Then
      tlsRight.Text = "Lower boat type"
      tlsLeft.Text = "Higher boat type"
      bsBoats.Sort = "Type, SailNumber"
      lbIndex.DisplayMember = "Type"
      Me.rbType.Checked = True
      Me.labSort.Text = "Boat Type"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.Type
    ElseIf (msiSortByClub.Checked) Then
      tlsRight.Text = "Lower club name"
      tlsLeft.Text = "Higher club name"
      bsBoats.Sort = "Club, SailNumber"
      lbIndex.DisplayMember = "Club"
      Me.rbClub.Checked = True
      Me.labSort.Text = "Club"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.Club
    ElseIf (msiSortByOwner.Checked) Then
      tlsRight.Text = "Lower owner name"
      tlsLeft.Text = "Higher owner name"
      bsBoats.Sort = "Owner, SailNumber"
      lbIndex.DisplayMember = "Owner"
      Me.rbOwner.Checked = True
      Me.labSort.Text = "Owner"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.Owner
    ElseIf (msiSortByEmail.Checked) Then
      tlsRight.Text = "Lower Email address"
      tlsLeft.Text = "Higher Email address"
      bsBoats.Sort = "Email, SailNumber"
      lbIndex.DisplayMember = "Email"
      Me.rbEmail.Checked = True
      Me.labSort.Text = "Email"
      State.BoatSortOrder = tblBoatsDataTable.Enum_SortBoatsBy.Email
    End If
    Me.SortByMenuItemInProgress = False
  End Sub

#End Region

#Region " Update Fields "
  Private Sub txtType_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtType.Enter
    ' Records the configuration on entry so it can be put back if the typed name turns out to have
    ' no standard type.
    rememberConfig = Me.BoatConfigControl1.Config
  End Sub

  ''' <summary>
  ''' Resolves the typed name to a standard type when a dictionary exists. With no match, the
  ''' configuration reverts to the value saved on entry. With a match, the name is normalised to the
  ''' standard name without configuration.
  ''' </summary>
  Private Sub txtType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtType.Validating
    If (MyState.StandardBoatTypeDict IsNot Nothing) Then
      SetStandardBoatType()
      If thisStandardBoatType Is Nothing Then
        Me.BoatConfigControl1.Config = rememberConfig
      Else
        ' The standard type's configuration replaces the current one unless both are cruisers, in
        ' which case the user's own cruiser configuration is kept.
        If (thisStandardBoatType.Config.Category_Typed <> BoatTypeCategory.Cruiser) OrElse (Me.BoatConfigControl1.Config_Typed.Category_Typed <> BoatTypeCategory.Cruiser) Then
          Me.BoatConfigControl1.Config = thisStandardBoatType.Config.Config
        End If
        rememberConfig = Me.BoatConfigControl1.Config
        Me.txtType.Text = thisStandardBoatType.NameWithoutConfiguration
        ' Mono's EndEdit does not pull a changed control value into the row, so it is written first.
        Me.BoatConfigControl1.DataBindings("Config").WriteValue()
        bsBoats.EndEdit()
      End If
      ' Runs on both branches so the green marking and the class list reflect the new standard
      ' type, or its absence.
      SetupForm()
    End If
  End Sub

  Private Sub Text_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles txtBowText.Validated, txtClub.Validated, txtHelm.Validated, txtEmail.Validated, txtFlags.Validated, txtName.Validated, txtNotes.Validated, txtSailNumber.Validated, txtType.Validated, txtOwner.Validated
    ' The boat is captured before any re-sort, because the re-sort can move the position and with
    ' it rowBoat. It is used in the Finally block to find the boat again.
    Dim editedBoat As tblBoatsRow = Me.rowBoat
    If editedBoat Is Nothing Then Exit Sub
    editedBoat.RemoveProvisionalStatus()
    Dim sort As Boolean = False
    Try
      ' Modified is true only when the user changed the text, so merely tabbing through a box does
      ' not stamp the update date or re-sort.
      If (TypeOf (sender) Is TextBox) AndAlso (DirectCast(sender, TextBox).Modified) Then
        MyState.MyHRRDB.SetLastUpdatedDate(editedBoat)
        If (sender Is txtName) AndAlso (msiSortByBoatName.Checked) Then
          sort = True
        ElseIf (sender Is txtHelm) AndAlso (msiSortByHelm.Checked) Then
          sort = True
        ElseIf (sender Is txtBowText) AndAlso (msiSortByBowNumber.Checked) Then
          sort = True
        ElseIf (sender Is txtSailNumber) AndAlso (msiSortBySailNumber.Checked) Then
          sort = True
        ElseIf (sender Is txtOwner) AndAlso (msiSortByOwner.Checked) Then
          sort = True
        ElseIf (sender Is txtClub) AndAlso (msiSortByClub.Checked) Then
          sort = True
        ElseIf (sender Is txtType) AndAlso (msiSortByType.Checked) Then
          sort = True
        End If
      End If
      ' EndEdit commits the edited value into the row before sorting, so the new value decides the
      ' boat's place.
      If sort Then
        bsBoats.EndEdit()
        SortBoats()
      End If
    Catch ex As Exception
      ErrorMessage("AdminBoatsForm - Text_Validated", ex)
    Finally
      If Me.FormLoaded Then
        If sort AndAlso (bsBoats.Count > 1) Then
          ' After a re-sort the list is repositioned on the edited boat by its key, so the user
          ' stays on the same boat.
          bsBoats.Position = bsBoats.Find("BoatKey", editedBoat.BoatKey)
        End If
      End If
    End Try
  End Sub

  ''' <summary>
  ''' Keeps only letters and digits, so " 12-A " becomes "12A". Text with none of these becomes "0".
  ''' </summary>
  Private Sub txtBowText_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtBowText.Validating
    Dim newBowNumberBuilder As New System.Text.StringBuilder
    For Each ch As Char In Trim(txtBowText.Text).ToCharArray
      If Char.IsLetterOrDigit(ch) Then
        newBowNumberBuilder.Append(ch)
      End If
    Next
    If (newBowNumberBuilder.Length > 0) Then
      Me.txtBowText.Text = newBowNumberBuilder.ToString
    Else
      Me.txtBowText.Text = "0"
    End If
  End Sub

  ''' <summary>
  ''' Splits the box on semicolons, trims each entry, and keeps those that pass either the email or
  ''' the Twitter check. The kept entries are joined with "; ", and entries failing both checks are
  ''' silently dropped. A blank box ends up empty. The information message is shown once however
  ''' many Twitter entries there are.
  ''' </summary>
  Private Sub txtEmail_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEmail.Validating
    Try
      Dim addresses As String = String.Empty
      Dim containsTwitter As Boolean = False
      If Not (String.Compare(Trim(Me.txtEmail.Text), String.Empty, False) = 0) Then
        For Each address As String In Trim(Me.txtEmail.Text).Split(";"c)
          address = Trim(address)
          If IsValidEmailAddress(address) OrElse IsValidTwitterAddress(address) Then
            If String.Compare(addresses, String.Empty, False) = 0 Then
              addresses = address
            Else
              addresses = addresses & String.Format("; {0}", address)
            End If
          End If
          If IsValidTwitterAddress(address) Then
            containsTwitter = True
          End If
        Next
      End If
      Me.txtEmail.Text = addresses
      If containsTwitter Then
        MessageBox.Show("Twitter addressees will only receive tweets if they follow @ExampleResultsFeed.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If
    Catch ex As Exception
      ErrorMessage("AdminBoatsForm - txtEmail_Validating", ex)
    End Try
  End Sub

  ''' <summary>
  ''' Upper-cases the flags, then sorts them, keeps only letters and digits, and removes duplicates.
  ''' For example "bab" becomes "BAB", sorted to "ABB", then "AB". A single character is only
  ''' upper-cased.
  ''' </summary>
  Private Sub txtFlags_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFlags.Validating
    Try
      If Not (String.Compare(Me.txtFlags.Text, String.Empty, False) = 0) Then
        Me.txtFlags.Text = UCase(Me.txtFlags.Text)
        If (txtFlags.Text.Length > 1) Then
          Dim flagsArray() As Char = Me.txtFlags.Text.ToCharArray()
          Array.Sort(flagsArray)
          Dim flagsSortedList As New List(Of Char)
          For Each letter As Char In flagsArray
            If Char.IsLetterOrDigit(letter) Then
              If Not flagsSortedList.Contains(letter) Then
                flagsSortedList.Add(letter)
              End If
            End If
          Next
          Dim flagsString As New System.Text.StringBuilder
          For Each ch As Char In flagsSortedList
            flagsString.Append(ch.ToString)
          Next
          Me.txtFlags.Text = flagsString.ToString
        End If
      End If
    Catch ex As Exception
      ErrorMessage("AdminBoatsForm - txtFlags_Validating", ex)
    End Try
  End Sub

  Private Sub txtOwner_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles txtOwner.Validated
    Try
      ' Copies the owner into the helm only when the helm box is empty, so an existing helm is
      ' never overwritten.
      If (String.Compare(Me.txtHelm.Text, String.Empty, False) = 0) Then Me.txtHelm.Text = Me.txtOwner.Text
    Catch ex As Exception
      ErrorMessage("AdminBoatsForm - txtOwner_Validated", ex)
    End Try
  End Sub

#End Region

  Public Shared ReadOnly Property HelpKeyword() As String
    Get
      Return m_HelpKeyword
    End Get
  End Property

  ''' <summary>
  ''' Preselects a series for the dialog. It first tries the series key stored in State; if that is
  ''' not found, it takes the first series from GetAllSeries whose class is not level. Without any
  ''' such series the dialog is not shown.
  ''' </summary>
  Private Sub mssiAddRealignedHcaps_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mssiAddRealignedHcaps.Click
    Try
      Dim newSeries As tblSeriesRow = MyState.MyHRRDB.tblSeries.FindBySeriesKey(State.ProgressiveHcapSeriesKey)
      For Each seriesRow As tblSeriesRow In MyState.MyHRRDB.tblSeries.GetAllSeries(False, True)
        If Not seriesRow.tblClassesRow.IsLevel AndAlso (newSeries Is Nothing) Then
          newSeries = seriesRow
          Exit For
        End If
      Next
      If (newSeries Is Nothing) Then
        MessageBox.Show("There are no series eligible for realigned handicaps", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Else
        Dim dlg As New RealignedHcapDialogue(newSeries, State.ProgressiveHcapRunningMeanRaces, State.ProgressiveHcapMinPercentChange)
        If (dlg.ShowDialog = DialogResult.OK) Then
          ' On OK the dialog's choices are saved in State, so they become the defaults next time,
          ' and the form is refreshed.
          State.ProgressiveHcapSeriesKey = dlg.SeriesChosen.SeriesKey
          State.ProgressiveHcapRunningMeanRaces = dlg.RunningMeanRaces
          State.ProgressiveHcapMinPercentChange = dlg.minChangePercent
          SetupForm()
        End If
        dlg = Nothing
      End If
    Catch ex As Exception
      ErrorMessage("mssiAddProgressiveHcaps_Click", ex)
    End Try
  End Sub

  Private Sub mssiRemoveRealignedHcaps_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mssiRemoveRealignedHcaps.Click
    Try
      ' Only classes that have realigned handicaps are offered, so an empty list ends with a
      ' message before any dialog.
      Dim classesWithProgressiveHcaps As List(Of tblClassesRow) = MyState.MyHRRDB.tblClasses.GetClassesWithRealignedHandicaps()
      If classesWithProgressiveHcaps.Count < 1 Then
        MessageBox.Show("There are no realigned handicaps to remove.", Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
      Else
        Dim msg As String
        Dim classChosen As tblClassesRow = Nothing
        Dim dlg As New SelectClassDialogue(classesWithProgressiveHcaps, False, False, "Choose class to remove realigned handicaps from")
        If (dlg.ShowDialog = DialogResult.OK) Then
          If (dlg.ClassesSelected.Count >= 1) Then
            ' Only the first selected class is acted on. The count reported is the value returned
            ' by RemoveRealignedHandicaps.
            classChosen = dlg.ClassesSelected(0)
            msg = String.Format("{0} realigned handicaps were removed from class {1}.", classChosen.RemoveRealignedHandicaps(), classChosen.Name)
          Else
            msg = "No class selected. No realigned handicaps were removed."
          End If
          MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        dlg = Nothing
      End If
    Catch ex As Exception
      ErrorMessage("mssiRemoveProgressiveHcaps_Click", ex)
    End Try
  End Sub

  Private Sub msiResetHandicapsToStandard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiResetHandicapsToStandard.Click
    Try
      ' Nothing happens without both a standard type and a current boat.
      If Me.thisStandardBoatType Is Nothing OrElse Me.rowBoat Is Nothing Then Exit Sub
      ' The first attempt passes True; the RendalorException handler below decides whether to
      ' repeat it.
      Me.rowBoat.ResetToStandardHandicaps(Me.thisStandardBoatType, True, Me.msiShowOnlyBoatsInSelectedClasses.Checked)
      Me.SetupForm()
    Catch ex As RendalorException
      ' A RendalorException from the first attempt is turned into a question. On OK the reset
      ' repeats with the second argument False.
      If MessageBox.Show(String.Format("{0}{1}Click OK to proceed, or cancel the handicap reset.", ex.Message, vbCrLf), Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.OK AndAlso Me.thisStandardBoatType IsNot Nothing AndAlso Me.rowBoat IsNot Nothing Then
        Me.rowBoat.ResetToStandardHandicaps(Me.thisStandardBoatType, False, Me.msiShowOnlyBoatsInSelectedClasses.Checked)
        Me.SetupForm()
      End If
    Catch ex As Exception
      ErrorMessage("msiResetHandicapsToStandard_Click", ex)
    End Try
  End Sub

  Partial Private Class ClassInfo
    Public Property ClassRow As tblClassesRow
    Public Property Flag As String = String.Empty
    Public Property Hcap As String = String.Empty
    ''' <summary>
    ''' Unlike the members above, this is a field, not a property, so data binding does not pick it
    ''' up as a grid column.
    ''' </summary>
    Public ToolTipText As String = String.Empty
  End Class

End Class
