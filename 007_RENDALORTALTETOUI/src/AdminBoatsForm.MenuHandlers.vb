' Carries out the menu commands of the boat administration form. These commands create boats,
' blank or copied from the current one, and delete every listed boat in bulk. They also find boats
' by a typed prefix, filter and sort the list, import and export boats, open the email dialogue,
' and produce handicap-history and standard-handicap documents for print, web or Excel. Most
' handlers work through the bsBoats binding source over MyState.MyHRRDB.tblBoats, moving its
' Position so that rowBoat and the bound controls follow the chosen boat. Most handlers first call
' Me.Validate so that pending edits in bound controls are committed before data is read or
' changed, and each reports failures of its main work through ErrorMessage. Filters set a boolean
' Selected column on rows, then set bsBoats.Filter to "Selected", and several handlers end with
' bsBoatsForceChange so the display catches up after the list changes.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.Outputs
Imports RENDALOR.TALTETO.BL.HRRDB

Partial Public Class AdminBoatsForm
    Inherits MDIChildBaseForm

    ''' <summary>
    ''' One handler serves four "new boat" items, and the sender decides whether the new row is
    ''' blank or copies type and/or classes from the current boat. After creation the class
    ''' selection is recomputed, the class grid is refreshed and the list is moved to the new row,
    ''' so the user can start typing its sail number.
    ''' </summary>
    Private Sub msiNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles msiNewBoat.Click, msiNewBoatInSameClasses.Click, msiNewBoatOfSameType.Click, msiNewBoatSameTypeSameClasses.Click
        Try
            '  allow a boat of the same type to be entered so you can copy data
            Me.Validate()
            If IsEnabledMenuItem(sender) Then
                ' r stays Nothing if a row method returns Nothing, and then nothing further
                ' happens.
                Dim r As tblBoatsRow = Nothing
                If sender Is msiNewBoat Then
                    r = MyState.MyHRRDB.tblBoats.NewBoat()
                ElseIf sender Is msiNewBoatInSameClasses Then
                    ' The three copying variants cast the current list item to its underlying
                    ' tblBoatsRow, so they need bsBoats to have a current item; with an empty list
                    ' Current is Nothing and the cast throws into the Catch.
                    r = CType(CType(bsBoats.Current, DataRowView).Row, tblBoatsRow).GetNewBoatInSameClasses()
                ElseIf sender Is msiNewBoatOfSameType Then
                    r = CType(CType(bsBoats.Current, DataRowView).Row, tblBoatsRow).GetNewBoatOfSameType()
                ElseIf sender Is msiNewBoatSameTypeSameClasses Then
                    r = CType(CType(bsBoats.Current, DataRowView).Row, tblBoatsRow).GetNewBoatOfSameTypeInSameClasses()
                End If
                If r IsNot Nothing Then
                    ' Recomputes the class-based selection now that the table holds the new row,
                    ' before the row's position in the view is looked up.
                    MyState.MyHRRDB.tblBoats.SelectBoatsByClass(ClassesSelected)
                    If msiShowOnlyBoatsInSelectedClasses.Checked Then
                        ' Only the blank and same-type variants warn, because the other two copy
                        ' the current boat's classes and so can appear under the class filter.
                        If sender Is msiNewBoat OrElse sender Is msiNewBoatOfSameType Then
                            MessageBox.Show("You are only showing boats in selected classes. The new boat is not in any classes, so you will not be able to see it until you switch off the filter by clicking the 'Show all boats' menu item.", _
                                            State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                    Me.dgvClasses.Refresh()
                    ' Finds the new row by BoatKey rather than by index, since the active sort
                    ' decides where the new boat lands in the list.
                    bsBoats.Position = bsBoats.Find("BoatKey", r.BoatKey)
                    ' Mono raises no CurrentChanged when the first boat joins an empty list.
                    If bsBoats.Count = 1 Then bsBoatsForceChange()
                    ' Putting focus in the sail-number box with its text selected lets the user
                    ' overwrite the new boat's sail number at once.
                    txtSailNumber.Focus()
                    txtSailNumber.SelectAll()
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiNewBoat_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every boat currently in the bsBoats view after an OK/Cancel prompt whose default
    ''' button is Cancel. The count in the prompt is the view's count, so the filter in force
    ''' decides which boats are removed.
    ''' </summary>
    Private Sub msiDeleteBoatsNoInClass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiDeleteBoatsNoInClass.Click
        Try
            Me.Validate()
            If (MessageBox.Show(String.Format("You are about to delete {0} boats.", bsBoats.Count), Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK) Then
                ' Deletes from the last row backwards by calling msiDeleteBoat_Click with Nothing
                ' arguments for the current boat; the loop ends only when Position falls below
                ' zero, which a BindingSource reports once its view is empty.
                bsBoats.MoveLast()
                While bsBoats.Position >= 0
                    msiDeleteBoat_Click(Nothing, Nothing)
                End While
                ' Clicks the "not in a class" filter item in code so that its handler runs again
                ' against the reduced table.
                msiShowOnlyBoatsNotInAClass.PerformClick()
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiDeleteBoatsNoInClass_Click", ex)
        Finally
            ' Runs even if a delete throws partway, so the display reflects whichever boats were
            ' actually removed.
            bsBoatsForceChange()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as msiDeleteBoatsNoInClass_Click but ends by re-clicking the
    ''' no-results filter item. No results check happens here; every boat in the current view is
    ''' deleted.
    ''' </summary>
    Private Sub msiDeleteBoatsWithNoResults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiDeleteBoatsWithNoResults.Click
        '  delete boats with no results
        Try
            Me.Validate()
            If (MessageBox.Show(String.Format("You are about to delete {0} boats.", bsBoats.Count), Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK) Then
                bsBoats.MoveLast()
                While bsBoats.Position >= 0
                    msiDeleteBoat_Click(Nothing, Nothing)
                End While
                msiShowOnlyBoatsWithNoResults.PerformClick()
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiDeleteBoatsWithNoResults_Click", ex)
        Finally
            bsBoatsForceChange()
        End Try
    End Sub

    Private Sub msiEmails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiEmails.Click
        '   require a boat with at least one email address
        Try
            Me.Validate()
            ' Compares case-sensitively with String.Empty, so only an empty box stops the email; a
            ' box holding just spaces passes this check.
            If String.Compare(txtEmail.Text, String.Empty, False) = 0 Then
                MessageBox.Show("You need to set an email address for this boat before you can send an email", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Passes the boat's EmailList to the dialogue with an empty second argument; Using
            ' disposes the dialogue once its modal call returns.
            Using emailsDlg As New SendEmailsDialogue(rowBoat.EmailList, "")
                emailsDlg.ShowDialog()
            End Using
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiEmails_Click", ex)
        End Try
    End Sub

    Private Sub msiExportBoats_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiExportBoats.Click
        '   export boats
        Try
            Me.Validate()
            ' Each Or adds one SeriesSwitches flag, and the combined value tells
            ' Documents.AllBoats which boat fields to include in the export.
            Dim switches As SeriesSwitches = SeriesSwitches.ShowSailNumber
            switches = switches Or SeriesSwitches.ShowBowNumber Or SeriesSwitches.ShowSelFlags Or SeriesSwitches.ShowBoatName Or SeriesSwitches.ShowBoatType
            switches = switches Or SeriesSwitches.ShowConfig Or SeriesSwitches.ShowOwnerName Or SeriesSwitches.ShowHelmName

            switches = switches Or SeriesSwitches.ShowCrewName Or SeriesSwitches.ShowClubName Or SeriesSwitches.ShowEmail Or SeriesSwitches.ShowBoatNotes
            ' Exports every boat in the table sorted by sail number, whatever filter or sort the
            ' form currently shows, as an Excel page named "Boats".
            ExcelPage(Documents.AllBoats(State.ClubName, MyState.MyHRRDB.tblBoats.GetBoats(tblBoatsDataTable.Enum_SortBoatsBy.SailNo), Nothing, Nothing, switches), Me, "Boats")
        Catch ex As Exception
            ErrorMessage("msiExportBoats_Click", ex)
        End Try
    End Sub

    Private Sub msiFilterToBoatsAddedByROs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiFilterToBoatsAddedByROs.Click
        '  deals with boats added by ROs.
        Try
            ' When the item is checked, boats are marked by SelectBoatsWithProvisionalHandicaps
            ' and only marked rows are shown; when it is unchecked the filter is cleared and every
            ' boat shows again.
            If msiFilterToBoatsAddedByROs.Checked Then
                '  filter to boats with provisional handicaps.
                MyState.MyHRRDB.tblBoats.SelectBoatsWithProvisionalHandicaps()
                ' The filter expression "Selected" keeps only rows whose boolean Selected column
                ' is True.
                bsBoats.Filter = "Selected"
            Else
                bsBoats.Filter = String.Empty
            End If

        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiFilterToBoatsAddedByROs_Click", ex)
        Finally
            bsBoatsForceChange()
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves five find items, and the sender chooses both the dialogue wording and
    ''' which boat field is matched. Matches are collected into FindBoatList and then stepped
    ''' through by FindNext.
    ''' </summary>
    Private Sub msiFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles msiFindBySailNumber.Click, msiFindByBowNumber.Click, msiFindByBoatName.Click, _
                    msiFindByHelm.Click, msiFindByEmail.Click
        Try
            Me.Validate()

            '  find a boat
            FindBoatList.Clear()
            Dim strCaption As String = "Find by "
            Dim strPrompt As String = "Type the first few characters of the "
            If sender Is msiFindBySailNumber Then
                strCaption &= "sail number"
                strPrompt &= "sail number"
            ElseIf sender Is msiFindByBoatName Then
                strCaption &= "boat name"
                strPrompt &= "boat name"
            ElseIf sender Is msiFindByBowNumber Then
                strCaption &= "bow number"
                strPrompt &= "bow number"
            ElseIf sender Is msiFindByHelm Then
                strCaption &= "helm"
                strPrompt &= "helm's name"
            ElseIf sender Is msiFindByEmail Then
                strCaption &= "Email"
                strPrompt &= "Email address"
            End If
            Using d As New GetStringDialogue(strCaption, strPrompt, True, String.Empty, 50)
                If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The value is trimmed, lower-cased and given a trailing "*", so typing " AB "
                    ' gives "ab*" and Like matches any lower-cased field starting with "ab", such
                    ' as "abc12". Characters such as ?, # and [ in the typed text act as Like
                    ' pattern characters.
                    Dim strValue As String = LCase(Trim(d.Value)) & "*"
                    '  build list of boats
                    Dim sortBoatsBy As tblBoatsDataTable.Enum_SortBoatsBy
                    ' Fetches boats in the order the list is sorted so the matches follow display
                    ' order. Sorting by type, club or owner has no case here and falls back to
                    ' sail-number order, as does no checked item.
                    If msiSortBySailNumber.Checked Then
                        sortBoatsBy = tblBoatsDataTable.Enum_SortBoatsBy.SailNo
                    ElseIf msiSortByBoatName.Checked Then
                        sortBoatsBy = tblBoatsDataTable.Enum_SortBoatsBy.Name
                    ElseIf msiSortByBowNumber.Checked Then
                        sortBoatsBy = tblBoatsDataTable.Enum_SortBoatsBy.BowNo
                    ElseIf msiSortByHelm.Checked Then
                        sortBoatsBy = tblBoatsDataTable.Enum_SortBoatsBy.Helm
                    ElseIf msiSortByEmail.Checked Then
                        sortBoatsBy = tblBoatsDataTable.Enum_SortBoatsBy.Email
                    Else
                        sortBoatsBy = tblBoatsDataTable.Enum_SortBoatsBy.SailNo
                    End If
                    ' Each boat is tested only against the field chosen by the sender; the other
                    ' branches are skipped for that search.
                    For Each boat As tblBoatsRow In MyState.MyHRRDB.tblBoats.GetBoats(sortBoatsBy)
                        If sender Is msiFindBySailNumber AndAlso _
                                        LCase(boat.SailText) Like strValue Then
                            FindBoatList.Add(boat)
                        ElseIf sender Is msiFindByBoatName AndAlso _
                                        LCase(boat.Name) Like strValue Then
                            FindBoatList.Add(boat)
                        ElseIf sender Is msiFindByHelm AndAlso _
                                        LCase(boat.Helm) Like strValue Then
                            FindBoatList.Add(boat)
                        ElseIf sender Is msiFindByEmail Then
                            ' A boat is added at most once even when several of its addresses
                            ' match, because Exit For leaves the address loop at the first hit.
                            For Each email As String In boat.EmailList
                                If LCase(email) Like strValue Then
                                    FindBoatList.Add(boat)
                                    Exit For
                                End If
                            Next
                        ElseIf sender Is msiFindByBowNumber Then
                            ' The bow number is lower-cased like the other fields, so this
                            ' comparison ignores case.
                            If LCase(boat.BowNumber) Like strValue Then
                                FindBoatList.Add(boat)
                            End If
                        End If
                    Next
                    ' FindNext is called even when the list is empty, so any "not found" handling
                    ' belongs to it.
                    FindNext()
                End If
            End Using
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiFindBySailNumber_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Steps through the list built by the last search without rebuilding it, so boats added or
    ''' edited since that search are not considered.
    ''' </summary>
    Private Sub msiFindAgain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiFindAgain.Click
        '  find the boat entered
        Try
            Me.Validate()
            FindNext()
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiFindAgain_Click", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Four items share this handler: the user picks one handicap class, and its history document
    ''' is printed, shown as a web page or sent to Excel according to the sender.
    ''' </summary>
    Private Sub msiHcapHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                        Handles msiHcapHistory.Click, mssiPrintHcapHistory.Click, _
                                mssiExcelHcapHistory.Click, mssiWebHandicapHistory.Click
        Try
            Me.Validate()
            Dim ci As List(Of tblClassesRow) = MyState.MyHRRDB.tblClasses.GetHandicapClasses(False)
            Using csd As New SelectClassDialogue(ci, False, False, "Select the class whose handicap history you want")
            ' Proceeds only when the dialogue returns OK with exactly one class chosen; zero or
            ' several chosen classes produce no document.
            If csd.ShowDialog = Windows.Forms.DialogResult.OK AndAlso csd.ClassesSelected.Count = 1 Then
                Dim doc As OutputDocument = Documents.GetHcapHistoryDoc(csd.ClassesSelected(0), 0, State.ClubName, State.TopLeftPrintImage, State.TopRightPrintImage)
                ' The top-level item and the print sub-item both print; the web and Excel
                ' sub-items send the same document elsewhere.
                If sender Is msiHcapHistory OrElse sender Is mssiPrintHcapHistory Then
                    PrintPage(doc, Me.MyState, True, Enum_DocType.HcapHistory, Me)
                ElseIf sender Is mssiWebHandicapHistory Then
                    WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelHcapHistory Then
                    ExcelPage(doc, Me, "HandicapHistory")
                End If
            End If
            End Using
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiHcapHistory_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Imports boats chosen in ImportBoatsDialogue after a confirmation. Boats with the same sail
    ''' number and type as an existing boat are updated rather than added.
    ''' </summary>
    Private Sub msiImportBoats_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiImportBoats.Click
        Try
            '  allow boats to be imported
            Me.Validate()
            Using ibm As New ImportBoatsDialogue
                If ibm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim bdl As List(Of BoatDetails) = ibm.BoatsToImport
                    ' A Nothing or empty list skips the import, but SetupForm still runs because
                    ' the dialogue returned OK.
                    If bdl IsNot Nothing AndAlso bdl.Count > 0 Then
                        If MessageBox.Show(String.Format("There are {0} boats to import or update. Note that if a boat to be imported has the same sail number and type as an existing boat, it will be treated as an update.", bdl.Count), State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.None) = Windows.Forms.DialogResult.OK Then
                            ' When the import carries class information, the user is asked for the
                            ' start date of new handicaps; cancelling that date dialogue skips the
                            ' import entirely.
                            If ibm.HasClassInformation Then
                                Using gddt As New GetDateTimeDialogue(Now.Date, "Date any new handicaps should start", UserControls.RendalorDateTimePicker.Part.Calendar)
                                    If gddt.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        MyState.MyHRRDB.tblBoats.ImportBoats(bdl, ImportBoats.ImportEverythingAndUpdateExistingBoats, gddt.DateTime, Nothing)
                                    End If
                                End Using
                            Else
                                ' Without class information, Date.MaxValue is passed as the
                                ' handicap start date.
                                MyState.MyHRRDB.tblBoats.ImportBoats(bdl, ImportBoats.ImportEverythingAndUpdateExistingBoats, Date.MaxValue, Nothing)
                            End If
                        End If
                    End If
                    ' Rebuilds the form so the list shows imported and updated boats.
                    SetupForm()
                End If
            End Using
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiImportBoats_Click", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows only boats with no matching standard boat type. It first clears every other filter and
    ''' unchecks their menu items so that this filter stands alone.
    ''' </summary>
    Private Sub msiShowOnlyBoatsOfUnknownType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiShowOnlyBoatsOfUnknownType2.Click
        Dim csr As Cursor = Windows.Forms.Cursor.Current
        Dim n As Integer = bsBoats.Position
        Try
            Me.Validate()
            MyState.MyHRRDB.tblBoats.RemoveSelections()
            bsBoats.Filter = String.Empty
            msiShowOnlyBoatsInSelectedClasses.Checked = False
            msiShowOnlyBoatsNotInAClass.Checked = False
            msiShowOnlyBoatsWithNoResults.Checked = False
            If msiShowOnlyBoatsOfUnknownType2.Checked Then
                '  check all boats
                If n = 0 Then
                    bsBoats.MoveNext()
                End If
                bsBoats.MoveFirst()
                ' Visits each row by moving the position, because rowBoat and thisStandardBoatType
                ' describe only the current boat. bLastBoat is computed before the move, so the
                ' last row is still marked before the loop exits.
                Do
                    Dim bLastBoat As Boolean = bsBoats.Position = bsBoats.Count - 1
                    rowBoat.Selected = (thisStandardBoatType Is Nothing)
                    If bLastBoat Then Exit Do
                    bsBoats.MoveNext()
                Loop
                bsBoats.Filter = "Selected"
                '   boats without h/caps - only known types
                If bsBoats.Count = 0 Then
                    MessageBox.Show("All boats are of known type.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bsBoats.Filter = String.Empty
                End If
            Else
                bsBoats.Filter = String.Empty
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiShowOnlyBoatsOfUnknownType_Click", ex)
        Finally
            bsBoatsForceChange()
            ' Restores the cursor captured at entry, even after an error.
            Me.Cursor = csr
        End Try
    End Sub
    ''' <summary>
    ''' Changes the sort order. The boat that was current beforehand is kept and reselected by key
    ''' once the list is re-sorted.
    ''' </summary>
    Private Sub msiSortBy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiSortBySailNumber.Click, _
                                msiSortByBowNumber.Click, _
                                msiSortByBoatName.Click, msiSortByHelm.Click, msiSortByType.Click, msiSortByClub.Click, msiSortByOwner.Click, msiSortByEmail.Click
        Me.Validate()
        ' Captured before anything changes, so the Finally block can find the same boat again
        ' after sorting.
        Dim r As tblBoatsRow = rowBoat
        Try
            MyState.MyHRRDB.tblBoats.UpdateSailNumbers() 'make sure correct sequence of sail numbers - if we've changed type.
            ' Marks every pending row change in MyHRRDB as accepted before the list is re-sorted.
            MyState.MyHRRDB.AcceptChanges()
            ' Each item's Checked is set from whether it is the sender, so exactly the clicked
            ' item ends up checked.
            msiSortByBoatName.Checked = sender Is msiSortByBoatName
            msiSortByBowNumber.Checked = sender Is msiSortByBowNumber
            msiSortByHelm.Checked = sender Is msiSortByHelm
            msiSortBySailNumber.Checked = sender Is msiSortBySailNumber
            msiSortByType.Checked = sender Is msiSortByType
            msiSortByClub.Checked = sender Is msiSortByClub
            msiSortByOwner.Checked = sender Is msiSortByOwner
            msiSortByEmail.Checked = sender Is msiSortByEmail
            SortBoats()
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiSortBy_Click", ex)
        Finally
            ' Repositions only after the form has loaded and when more than one boat is listed.
            ' Finding by BoatKey keeps the same boat current whatever its new index.
            If FormLoaded AndAlso bsBoats.Count > 1 Then
                bsBoats.Position = bsBoats.Find("BoatKey", r.BoatKey)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' A single handler produces the standard-handicap list for many menu items. The sender decides
    ''' both the boat category included and whether the document is printed, shown as a web page or
    ''' sent to Excel.
    ''' </summary>
    Private Sub msiStandardHcaps_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles msiStandardHcaps.Click, msssiPrintAll.Click, msssiPrintOnlyCruisers.Click, _
                        msssiPrintOnlyDinghies.Click, msssiPrintOnlyKeelboats.Click, _
                        msssiPrintOnlyMultihulls.Click, mssiPrintStandardHcaps.Click, msssiWebAll.Click, _
                        mssiWebStandardHcaps.Click, msssiWebOnlymultihulls.Click, msssiWebOnlyKeelboats.Click, _
                        msssiWebOnlyDinghies.Click, msssiWebOnlyCruisers.Click, _
                        mssiExcelStandardHcaps.Click, msssiExcelAll.Click, msssiExcelOnlyCruisers.Click, _
                        msssiExcelOnlyDinghies.Click, msssiExcelOnlyKeelboats.Click, msssiExcelOnlyMultihulls.Click

        '  produce a list of standard handicaps
        Try
            Me.Validate()
            '  find dictionary
            If MyState.StandardBoatTypeDict IsNot Nothing Then
                Dim doc As OutputDocument = Nothing
                ' Items that name a category restrict the list to it; the parent items and the
                ' "All" items pass BoatTypeCategory.Unknown.
                If sender Is msssiPrintOnlyCruisers OrElse sender Is msssiWebOnlyCruisers OrElse sender Is msssiExcelOnlyCruisers Then
                    doc = Documents.GetStandardHcapsDoc(State.ClubName, MyState.StandardBoatTypeDict, BoatTypeCategory.Cruiser, State.TopLeftPrintImage, State.TopRightPrintImage)
                ElseIf sender Is msssiPrintOnlyDinghies OrElse sender Is msssiWebOnlyDinghies OrElse sender Is msssiExcelOnlyDinghies Then
                    doc = Documents.GetStandardHcapsDoc(State.ClubName, MyState.StandardBoatTypeDict, BoatTypeCategory.Dinghy, State.TopLeftPrintImage, State.TopRightPrintImage)
                ElseIf sender Is msssiPrintOnlyKeelboats OrElse sender Is msssiWebOnlyKeelboats OrElse sender Is msssiExcelOnlyKeelboats Then
                    doc = Documents.GetStandardHcapsDoc(State.ClubName, MyState.StandardBoatTypeDict, BoatTypeCategory.KeelBoat, State.TopLeftPrintImage, State.TopRightPrintImage)
                ElseIf sender Is msssiPrintOnlyMultihulls OrElse sender Is msssiWebOnlymultihulls OrElse sender Is msssiExcelOnlyMultihulls Then
                    doc = Documents.GetStandardHcapsDoc(State.ClubName, MyState.StandardBoatTypeDict, BoatTypeCategory.Multihull, State.TopLeftPrintImage, State.TopRightPrintImage)
                Else
                    doc = Documents.GetStandardHcapsDoc(State.ClubName, MyState.StandardBoatTypeDict, BoatTypeCategory.Unknown, State.TopLeftPrintImage, State.TopRightPrintImage)
                End If
                ' msiStandardHcaps itself prints, like the print sub-items.
                If sender Is msiStandardHcaps OrElse sender Is mssiPrintStandardHcaps OrElse sender Is msssiPrintOnlyCruisers OrElse sender Is msssiPrintOnlyDinghies OrElse sender Is msssiPrintOnlyKeelboats OrElse sender Is msssiPrintOnlyMultihulls OrElse sender Is msssiPrintAll Then
                    PrintPage(doc, Me.MyState, True, Enum_DocType.StandardHcaps, Me)
                ElseIf sender Is mssiWebStandardHcaps OrElse sender Is msssiWebAll OrElse _
                sender Is msssiWebOnlyCruisers OrElse sender Is msssiWebOnlyDinghies OrElse sender Is msssiWebOnlyKeelboats OrElse sender Is msssiWebOnlymultihulls Then
                    WebPage(doc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is mssiExcelStandardHcaps OrElse sender Is msssiExcelAll OrElse sender Is msssiExcelOnlyCruisers OrElse sender Is msssiExcelOnlyDinghies OrElse sender Is msssiExcelOnlyKeelboats OrElse sender Is msssiExcelOnlyMultihulls Then
                    ExcelPage(doc, Me, "StandardHandicaps")
                End If
            End If
        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - msiStandardHcaps_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks every listed boat that has no matched standard type, offering matching dictionary
    ''' types for the user to pick. The chosen type's configuration and name are written into the
    ''' form's controls.
    ''' </summary>
    Private Sub msiTryToDetermineTypes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiTryToDetermineTypes.Click
        '  cycle through all the boats trying to determine the type from the dictionary
        Dim csr As Cursor = Windows.Forms.Cursor.Current
        ' Saved so the Finally block can return the list to the boat the user started on.
        Dim n As Integer = bsBoats.Position
        Try
            If MyState.StandardBoatTypeDict Is Nothing Then
                MessageBox.Show("No dictionary of standard boat types is available.")
                Exit Sub
            End If
            '  check all boats
            If n = 0 Then
                ' Uses the same step-off-and-back as the unknown-type filter, so the first boat is
                ' processed as a real change of current boat.
                bsBoats.MoveNext()
            End If
            bsBoats.MoveFirst()
            Do
                ' Computed before moving on, so the last row is handled before Exit Do; with an
                ' empty list, Position -1 is not below Count - 1 (also -1), so the loop runs once.
                Dim bLastBoat As Boolean = bsBoats.Position >= bsBoats.Count - 1
                If thisStandardBoatType Is Nothing Then
                    Dim bt As BoatType = Nothing
                    ' Candidates are looked up by the trimmed type text. Cancelling the selection
                    ' dialogue, or getting no candidates, leaves bt Nothing and the boat
                    ' unchanged.
                    Dim ci As Generic.List(Of BoatType) = MyState.StandardBoatTypeDict.GetBoatTypeList(Trim(txtType.Text))
                    If ci.Count >= 1 Then
                        Using sbtd As New SelectBoatTypeDialogue(ci)
                        sbtd.Text = String.Format("{0} {1}", rowBoat.SailText, rowBoat.Name)
                        If sbtd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            bt = sbtd.BoatTypeChosen
                        End If
                        End Using
                    End If
                    If bt IsNot Nothing Then
                        ' When both the chosen type and the boat's current configuration are
                        ' cruisers, the two are merged field by field. Otherwise the boat's whole
                        ' configuration is replaced by the standard one.
                        If bt.Config.Category_Typed = BoatTypeCategory.Cruiser AndAlso BoatConfigControl1.Config_Typed.Category_Typed = bt.Config.Category_Typed Then
                            '  need to merge standard  values with boat
                            If String.Compare(bt.Config.Engine, "Unknown", False) <> 0 Then
                                BoatConfigControl1.Config_Typed.Engine = bt.Config.Engine
                            End If
                            If String.Compare(bt.Config.Rig, "Unknown", False) <> 0 Then
                                BoatConfigControl1.Config_Typed.Rig = bt.Config.Rig
                            End If
                            If String.Compare(bt.Config.Spinnaker, "Unknown", False) <> 0 Then
                                BoatConfigControl1.Config_Typed.Spinnaker = bt.Config.Spinnaker
                            End If
                            If String.Compare(bt.Config.Keel, "Unknown", False) <> 0 Then
                                BoatConfigControl1.Config_Typed.Keel = bt.Config.Keel
                            End If
                            ' A standard Persons of 0 keeps the boat's own crew count; a value
                            ' such as 4 replaces it.
                            If bt.Config.Persons > 0 Then
                                BoatConfigControl1.Config_Typed.Persons = bt.Config.Persons
                            End If
                        Else
                            BoatConfigControl1.Config = bt.Config.Config
                        End If
                        ' The type box gets the type name without its configuration text.
                        txtType.Text = bt.NameWithoutConfiguration
                    End If
                End If
                If bLastBoat Then Exit Do
                bsBoats.MoveNext()
            Loop

        Catch ex As Exception
            ErrorMessage("AdminBoatsForm - StepThrough", ex)
        Finally
            ' Restores the starting position even when an error stops the walk partway.
            bsBoats.Position = n
            Windows.Forms.Cursor.Current = csr
        End Try
    End Sub

End Class
