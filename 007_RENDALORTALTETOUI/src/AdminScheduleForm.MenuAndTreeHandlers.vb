' Handles the menus and the class/series tree of the race schedule admin form: finding a series by
' trophy name, resetting a series' score basis to a standard set, adding series and races,
' outputting race lists, spring cleaning and shifting every stored time by some hours. The tree
' tvByClass holds class nodes at the top level and series nodes as their children, with each
' node's data row in its Tag. The rowSeries property has no field of its own and reads and writes
' the current series through the tree's selected node. A change of selection raises AfterSelect,
' which calls ShowThisSeries to rebind the race grid and move the bsSeries navigator, so most
' handlers change the view just by selecting a node or by calling ShowThisSeries.
Imports RENDALOR.TALTETO.Outputs
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.UserControls

Partial Public Class AdminScheduleForm
    Inherits MDIChildBaseForm

#Region "Misc handlers"
    ''' <summary>
    ''' Asks for the start of a trophy name and selects the first series node, in tree order, whose
    ''' TrophyName begins with it, ignoring case because both sides go through LCase. For example,
    ''' "cup" matches "Cup of the Bay". Selecting the node raises AfterSelect, which shows that
    ''' series.
    ''' </summary>
    Private Sub msiFindByTrophy_Click(sender As Object, e As EventArgs) Handles msiFindByTrophy.Click
        Try
            Using replyDlg As New GetStringDialogue("Find a trophy", "Input the first part of the trophy name", True, String.Empty, 20)
                If replyDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim strKey = Trim(replyDlg.Value)
                    ' Blank or all-space input is trimmed to nothing and the handler ends quietly
                    ' with no message.
                    If Not String.IsNullOrEmpty(strKey) Then
                        Dim blnFound As Boolean = False
                        For Each node As TreeNode In tvByClass.Nodes
                            For Each trophyNode As TreeNode In node.Nodes
                                ' Each child node's Tag must hold a tblSeriesRow, or DirectCast
                                ' throws and the error reaches the Catch below.
                                Dim trophyRow = DirectCast(trophyNode.Tag, tblSeriesRow)
                                If LCase(trophyRow.TrophyName).StartsWith(LCase(strKey)) Then
                                    tvByClass.SelectedNode = trophyNode
                                    blnFound = True
                                    ' Exit For leaves only the inner loop; the flag is checked
                                    ' just below to leave the outer loop as well.
                                    Exit For
                                End If
                            Next
                            If blnFound Then
                                Exit For
                            End If
                        Next
                        If Not blnFound Then
                            MessageBox.Show(String.Format("No trophy starting with '{0}' was found.", strKey), State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End Using
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - msiFindByTrophy_Click", ex)
        End Try
    End Sub

#End Region

#Region "RRS and High points default settings"
    ''' <summary>
    ''' The menu item and the context menu item share this handler. It replaces the current series'
    ''' score basis with the standard RENDALORChampionship set. rowSeries is Nothing when a class
    ''' node or no node is selected.
    ''' </summary>
    Private Sub msiRENDALORChampionship_Click(sender As Object, e As EventArgs) Handles msiRENDALORChampionship.Click, cmsiRENDALORChampionshipDefault.Click
        Try
            MyState.MyHRRDB.tblScoreBasis.ResetScoreBasis(rowSeries, tblScoreBasisDataTable.StandardScoreBases.RENDALORChampionship)
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - msiRENDALORChampionship_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the handler above, using the RENDALORLongSeries standard set.
    ''' </summary>
    Private Sub msiRENDALORLongSeries_Click(sender As Object, e As EventArgs) Handles msiRENDALORLongSeries.Click, cmsiRENDALORLongSeriesDefault.Click
        Try
            MyState.MyHRRDB.tblScoreBasis.ResetScoreBasis(rowSeries, tblScoreBasisDataTable.StandardScoreBases.RENDALORLongSeries)
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - msiRENDALORLongSeries_Click", ex)
        End Try
    End Sub


    Private Sub msiHighPointScores_Click(sender As Object, e As EventArgs) Handles msiHighPointScores.Click
        ' Has no Try block, so an error from printing is not routed through Misc.ErrorMessage.
        Misc.PrintPage(Documents.HighPointScores, MyState, True, Enum_DocType.Unknown, Me)
    End Sub

    ''' <summary>
    ''' Adds a series to the class that GetClassRow returns, then renames it through the tree.
    ''' AcceptChanges runs before and after, so the new series and its defaults end up committed
    ''' rather than left as pending changes.
    ''' </summary>
    Private Sub msiNewSeries_Click(sender As System.Object, e As EventArgs) Handles cmsiSeries_NewSeries.Click, msiNewSeries.Click
        Try
            MyState.MyHRRDB.AcceptChanges()
            If GetClassRow() IsNot Nothing Then
                Dim newSeries = GetClassRow().GetNewSeries()
                newSeries.SeriesSwitches = CInt(State.DefaultSeriesSwitches)
                If newSeries.tblClassesRow.IsNHC Then
                    ' Race by race is the default for NHC cups
                    newSeries.HcapCanVary = True
                End If
                ' The tree is rebuilt so that the new series has a node. The rowSeries setter then
                ' finds that node by reference and selects it, and BeginEdit opens its label so
                ' the user can name it straight away.
                LoadTreeViewControl()
                rowSeries = newSeries
                tvByClass.SelectedNode.BeginEdit()
            End If
            MyState.MyHRRDB.AcceptChanges()
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - msiNewSeries_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the current series' score basis to the standard RRS set.
    ''' </summary>
    Private Sub msiRRSDefault_Click(sender As Object, e As EventArgs) Handles cmsiRRSDefault.Click, msiRRSDefault.Click
        Try
            MyState.MyHRRDB.tblScoreBasis.ResetScoreBasis(rowSeries, tblScoreBasisDataTable.StandardScoreBases.RRS)
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - msiRRSDefault_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the current series' score basis to the RRSA9 set, which this menu offers as the
    ''' long-series option.
    ''' </summary>
    Private Sub msiRRSLongSeries_Click(sender As Object, e As EventArgs) Handles msiRRSLongSeries.Click
        Try
            MyState.MyHRRDB.tblScoreBasis.ResetScoreBasis(rowSeries, tblScoreBasisDataTable.StandardScoreBases.RRSA9)
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - msiRRSLongSeries_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog defaults to today's date with DeleteSeries off. On OK the form closes first, then
    ''' series and handicaps are spring cleaned, and clicking the MDI button reopens the schedule so
    ''' it is built again from the cleaned data.
    ''' </summary>
    Private Sub msiSpringClean_Click(sender As Object, e As EventArgs) Handles msiSpringClean.Click
        Try
            Using spf As New SpringCleanDialogue() With {.SpringCleanDate = Now.Date(), .DeleteSeries = False}
                If spf.ShowDialog() = DialogResult.OK Then
                    Close()
                    MyState.MyHRRDB.tblSeries.SpringClean(spf.SpringCleanDate, spf.DeleteSeries)
                    MyState.MyHRRDB.tblHcaps.SpringClean()
                    MDIform.btnAdminRaceSchedule.PerformClick()
                End If
            End Using
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - msiSpringClean_Click", ex)
        End Try
    End Sub
#End Region

#Region "Race Setup"
    ''' <summary>
    ''' One handler for twelve menu items, from the main menu, the series context menu and the race
    ''' context menu. The sender decides both the base time and the offset of the new race. Validate
    ''' commits any edit still pending in the focused control before the series is read. The handler
    ''' goes on only when Misc.IsEnabledMenuItem accepts the sender.
    ''' </summary>
    Private Sub NewRace(sender As Object, e As EventArgs) Handles msiNewRace.Click, msiNewRaceXHours.Click, msiNewRaceOneday.Click, msiNewRaceOneWeek.Click, _
        cmsiRace_NewRace.Click, cmsiRace_NewRace1Day.Click, cmsiRace_NewRace1Week.Click, cmsiRace_NewRaceXHours.Click, _
        cmsiSeries_NewRace.Click, cmsiSeries_NewRaceXHours.Click, cmsiSeries_NewRace1Day.Click, cmsiSeries_NewRace1Week.Click
        Try
            Me.Validate()
            If rowSeries IsNot Nothing AndAlso Misc.IsEnabledMenuItem(sender) Then
                ' A last start earlier than 1900 is treated as unset and replaced by the current
                ' time, so the later offsets are counted from now.
                Dim LastRaceDateTime = rowSeries.GetLastStartDateTime
                ' Default next start time is 24 hours after the last one added.
                If LastRaceDateTime < #1/1/1900# Then
                    LastRaceDateTime = Now()
                End If
                ' The plain "new race" items ask for an explicit date and time, with the series'
                ' last start as the default.
                If sender Is msiNewRace OrElse sender Is cmsiRace_NewRace OrElse sender Is cmsiSeries_NewRace Then
                    ' We have explicitly asked for a new race - get the date and time
                    Using timeDlg As New GetDateTimeDialogue(LastRaceDateTime, "Start time for the new race", RendalorDateTimePicker.Part.Calendar)
                        If timeDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' The 90-day check runs only when the series already has races. For
                            ' example, a last start on 1 Jan and a chosen start on 15 Apr are 104
                            ' days apart, so a warning appears whose default button is Cancel.
                            If rowSeries.GettblRacesRows.Length > 0 Then
                                If Math.Abs((LastRaceDateTime - timeDlg.DateTime).TotalDays) > 90 Then
                                    If MessageBox.Show(String.Format("The new start time is more than 90 days before or after the " _
                                                       + "previous last race.{0}", vbCrLf) _
                                                       + "Are you sure you want to go ahead?", _
                                                       State.MyAssemblyInfo.ProductName, _
                                                       MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, _
                                                       MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.OK Then
                                        Exit Sub
                                    End If
                                End If
                            End If
                            LastRaceDateTime = timeDlg.DateTime
                            rowSeries.AddRace(LastRaceDateTime, State.DefaultStartSequence, State.DefaultTimeLimit)
                        End If
                    End Using
                ElseIf sender Is msiNewRaceXHours OrElse sender Is cmsiSeries_NewRaceXHours Then
                    Using numDlg As New GetNumberDialogue("New start time", "Number of hours after last start", True, 1)
                        If numDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' Values over 168 hours, such as 200, need confirmation. The count is
                            ' added to the series' last start, so 26 hours after Saturday 10:00
                            ' gives Sunday 12:00.
                            If numDlg.Value > 24 * 7 Then
                                If MessageBox.Show(String.Format("The new start time is more than 168 hours (more than a week) after the last one.{0}", vbCrLf) _
                                                   + "Are you sure you want to go ahead?", _
                                                   State.MyAssemblyInfo.ProductName, _
                                                   MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, _
                                                   MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.OK Then
                                    Exit Sub
                                End If
                            End If
                            LastRaceDateTime = LastRaceDateTime.AddHours(numDlg.Value)
                            rowSeries.AddRace(LastRaceDateTime, State.DefaultStartSequence, State.DefaultTimeLimit)
                        End If
                    End Using
                ElseIf sender Is msiNewRaceOneday OrElse sender Is cmsiSeries_NewRace1Day Then
                    ' The one-day and one-week items add the race at once, with no dialog.
                    rowSeries.AddRace(LastRaceDateTime.AddDays(1), State.DefaultStartSequence, State.DefaultTimeLimit)
                ElseIf sender Is msiNewRaceOneWeek OrElse sender Is cmsiSeries_NewRace1Week Then
                    rowSeries.AddRace(LastRaceDateTime.AddDays(7), State.DefaultStartSequence, State.DefaultTimeLimit)
                Else
                    ' We've probably used a context menu item for an individual race
                    If sender Is cmsiRace_NewRaceXHours Then
                        ' The race context menu counts from the race in the grid's current row
                        ' instead of from the series' last start. It relies on dgvRaces.DataSource
                        ' being the List(Of tblRacesRow) that ShowThisSeries binds, with row
                        ' indexes matching list indexes.
                        Dim thisRace = DirectCast(dgvRaces.DataSource, List(Of tblRacesRow))(dgvRaces.CurrentRow.Index)
                        Using numDlg As New GetNumberDialogue("New start time", "Number of hours after last start", True, 1)
                            If numDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                If numDlg.Value > 24 * 7 Then
                                    If MessageBox.Show(String.Format("The new start time is more than 168 hours (more than a week) after the last one.{0}", vbCrLf) _
                                                       + "Are you sure you want to go ahead?", _
                                                       State.MyAssemblyInfo.ProductName, _
                                                       MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, _
                                                       MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.OK Then
                                        Exit Sub
                                    End If
                                End If
                                ' The offset is taken from the chosen race's start, not from the
                                ' series' last start.
                                LastRaceDateTime = thisRace.StartTimeDate.AddHours(numDlg.Value)
                                rowSeries.AddRace(LastRaceDateTime, State.DefaultStartSequence, State.DefaultTimeLimit)
                            End If
                        End Using
                    ElseIf sender Is cmsiRace_NewRace1Day Then
                        ' Add a new race a day later than this one
                        Dim thisRace = DirectCast(dgvRaces.DataSource, List(Of tblRacesRow))(dgvRaces.CurrentRow.Index)
                        rowSeries.AddRace(thisRace.StartTimeDate.AddDays(1), State.DefaultStartSequence, State.DefaultTimeLimit)
                    ElseIf sender Is cmsiRace_NewRace1Week Then
                        ' Add a new race a week later than this one
                        Dim thisRace = DirectCast(dgvRaces.DataSource, List(Of tblRacesRow))(dgvRaces.CurrentRow.Index)
                        rowSeries.AddRace(thisRace.StartTimeDate.AddDays(7), State.DefaultStartSequence, State.DefaultTimeLimit)
                    End If
                End If
                ' The grid is refreshed even when a dialog was cancelled, so it always reflects
                ' the series as it now stands.
                ShowThisSeries()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - NewRace", ex)
        End Try
    End Sub
#End Region

#Region "Race outputs"
    ''' <summary>
    ''' Eight menu items share this handler. The sender first picks which races to output (all
    ''' races, or those of selected series) and then the medium (print, web page or Excel).
    ''' </summary>
    Private Sub OutputRaces(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiAllRaces.Click, msiRacesBySeries.Click, _
     mssiPrintAllRaces.Click, mssiWebAllRaces.Click, mssiExcelAllRaces.Click, _
     mssiPrintracesByClass.Click, mssiWebRacesByClass.Click, mssiExcelRacesByClass.Click
        Try
            ' Get races needed for output
            Dim theseRaces As List(Of tblRacesRow) = Nothing
            ' The "by series" and "by class" items ask which series to include, then keep the
            ' races from GetRaces(True) whose series is among those chosen. Cancelling leaves
            ' theseRaces as Nothing, so nothing is output.
            If sender Is msiRacesBySeries OrElse sender Is mssiPrintracesByClass OrElse sender Is mssiWebRacesByClass _
             OrElse sender Is mssiExcelRacesByClass Then
                ' Select the series required and get a list of races done
                Using selDlg As New SelectSeriesDialogue(True, True, "Select series to output", Nothing, False, True, True)
                    If selDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        theseRaces = New List(Of tblRacesRow)
                        Dim theseClasses As New List(Of tblClassesRow)
                        For Each thisRace In MyState.MyHRRDB.tblRaces.GetRaces(True)
                            If selDlg.SelectedSeries.Contains(thisRace.tblSeriesRow) Then
                                theseRaces.Add(thisRace)
                                If Not theseClasses.Contains(thisRace.tblSeriesRow.tblClassesRow) Then
                                    theseClasses.Add(thisRace.tblSeriesRow.tblClassesRow)
                                End If
                            End If
                        Next
                    End If
                End Using
            ElseIf sender Is msiAllRaces OrElse sender Is mssiPrintAllRaces OrElse sender Is mssiWebAllRaces OrElse sender Is mssiExcelAllRaces Then
                theseRaces = MyState.MyHRRDB.tblRaces.GetRaces(True)
            End If
            ' An empty selection produces no document. Otherwise the races are sorted by start
            ' time with CompareRaceStarts before the document is built.
            If theseRaces IsNot Nothing AndAlso theseRaces.Count > 0 Then
                theseRaces.Sort(New CompareRaceStarts)
                Dim thisDoc = Documents.GetRacesListDoc(State.ClubName, theseRaces, MyState.MyHRRDB, State.TopLeftPrintImage, State.TopRightPrintImage)
                If sender Is mssiWebAllRaces OrElse sender Is mssiWebRacesByClass Then
                    Misc.WebPage(thisDoc, Me, State.TopLeftPrintLogoPath, State.TopRightPrintLogoPath)
                ElseIf sender Is msiAllRaces OrElse sender Is msiRacesBySeries OrElse sender Is mssiPrintAllRaces OrElse sender Is mssiPrintracesByClass Then
                    Misc.PrintPage(thisDoc, MyState, True, Enum_DocType.AllRaces, Me)
                ElseIf sender Is mssiExcelAllRaces OrElse sender Is mssiExcelRacesByClass Then
                    Misc.ExcelPage(thisDoc, Me, "RaceList")
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - OutputRaces", ex)
        End Try
    End Sub
#End Region

#Region "Select a class and series"
    ''' <summary>
    ''' Selects the top-level node whose Tag is this class row, matched by reference, and scrolls it
    ''' into view. If no node matches, the selection is left as it was.
    ''' </summary>
    Private Sub SelectClass(thisClass As tblClassesRow)
        'Search the tree view for the selected class
        For Each CNode As TreeNode In tvByClass.Nodes
            If DirectCast(CNode.Tag, tblClassesRow) Is thisClass Then
                tvByClass.SelectedNode = CNode
                tvByClass.SelectedNode.EnsureVisible()
                ' A class node has no parent, so the rowSeries setter sees no selected series node
                ' and leaves this selection in place.
                rowSeries = Nothing
                Exit For
            End If
        Next
    End Sub
#End Region

#Region "Admin Showing a series"
    ''' <summary>
    ''' Binds the series navigator, the discards and score-basis lists, and the lookup combos to the
    ''' loaded dataset and its reference tables.
    ''' </summary>
    Private Sub SetDataSources()
        bsSeries.DataSource = MyState.MyHRRDB
        ' Members, sorts and the filter are set once the real data is bound: Mono clears DataMember
        ' whenever DataSource is set, and cannot sort the designer's type-only list.
        bsSeries.DataMember = "tblSeries"
        bsSeries.Sort = "Order_temp"
        ' The discards and score-basis lists use relation names as their DataMember, not table
        ' names.
        bsDiscards.DataMember = "FK_tblSeries_tblDiscardsBySeries"
        bsDiscards.Sort = "RacesSailed"
        bsScoreBase.DataMember = "reltblSeriestblScoreBasis"
        ' Only score-basis rows with StatusKey of 100 or more are listed, in ascending key order.
        bsScoreBase.Filter = "StatusKey>=100"
        bsScoreBase.Sort = "StatusKey"
        ' Mono's grids keep the columns of the list first bound, so they are bound again.
        dgvDiscards.DataSource = Nothing
        dgvDiscards.DataSource = bsDiscards
        dgvScoreBase.DataSource = Nothing
        dgvScoreBase.DataSource = bsScoreBase
        ' A series made as a tandem copy has no Echo blend; shown as 0, as .NET shows a null there.
        numEchoBlend.DataBindings("Value").NullValue = 0D
        cmbScoring.DataSource = MyState.MyRefTables.refScoringSystem
        cmbScoring.DisplayMember = "ScoreSystemName"
        cmbScoring.ValueMember = "ScoreSystemKey"
        ' The combo's SelectedValue is bound two ways to ScoringSystem of the current bsSeries
        ' row, with formatting enabled, so choosing a scoring system writes its ScoreSystemKey
        ' into the series.
        cmbScoring.DataBindings.Add("SelectedValue", bsSeries, "ScoringSystem", True)

        ' The grid's combo columns turn stored keys into readable text from the reference tables:
        ' status keys into short descriptions and score-base keys into descriptions.
        colResultStatus.DataSource = MyState.MyRefTables.refResultStatus
        colResultStatus.DisplayMember = "ShortDescription"
        colResultStatus.ValueMember = "StatusKey"

        colScoreBase.DataSource = MyState.MyRefTables.refScoreBaseDescriptions
        colScoreBase.DisplayMember = "ScoreBaseDescription"
        colScoreBase.ValueMember = "ScoreBaseKey"

        ' Only the data source of the race status column is set here.
        colRaceStatus.DataSource = MyState.MyRefTables.refRaceStatus
    End Sub

    ''' <summary>
    ''' Shows or hides the race grid and the series settings panel together, and disables the
    ''' navigator when they are hidden so it cannot move to a series the tree has not selected.
    ''' </summary>
    Private Sub SetSeriesDetailsVisible(booVisible As Boolean)
        dgvRaces.Visible = booVisible
        tlpSeries.Visible = booVisible
        bnSeries.Enabled = booVisible
        If booVisible Then
            bnSeriesLabel.Text = "Series in order of first race - use right and left arrows to change series"
        Else
            bnSeriesLabel.Text = "No series has been selected"
        End If
    End Sub

    ''' <summary>
    ''' Redraws the right-hand side for rowSeries. It is called after a tree selection, after a race
    ''' is added and after a time-zone shift. With no series selected, the details are hidden and
    ''' both headers say so.
    ''' </summary>
    Private Sub ShowThisSeries()
        If rowSeries Is Nothing Then
            SetSeriesDetailsVisible(False)
            labSeriesHeader.Text = "No series selected"
            labRacesLeft.Text = "No series selected"
        Else
            SetSeriesDetailsVisible(True)
            ' The scoring base grid is hidden for RORC high-point series, whose non-finishers score 0
            ' whatever the basis says.
            dgvScoreBase.Visible = Not rowSeries.ScoringSystem_Typed = RENDALORBase.ScoringSystem.RORC

            'Show the navigator
            bsSeries.Position = bsSeries.Find("SeriesKey", rowSeries.SeriesKey)

            'Show the series table
            labSeriesHeader.Text = String.Format("Settings for series '{0}' for class '{1}'", rowSeries.Name, rowSeries.tblClassesRow.Name)

            labRacesLeft.Text = String.Format("Races in series '{0}' for class '{1}'", rowSeries.Name, rowSeries.tblClassesRow.Name)

            ' The grid is bound to a plain list of races in start-time order, which NewRace later
            ' casts back to pick the current race.
            Dim theseRaces = rowSeries.GetRacesByStartTimeDate(False)
            dgvRaces.DataSource = theseRaces
            ' Tandem series hide the start sequence, time limit and race status columns.
            dgvRaces.Columns("colStartSequence").Visible = Not rowSeries.IsTandem
            dgvRaces.Columns("colTimeLimit").Visible = Not rowSeries.IsTandem
            colRaceStatus.Visible = Not rowSeries.IsTandem
        End If
    End Sub


    ''' <summary>
    ''' Renames the series from the edited node text. The trimmed text is cut to 50 characters, so a
    ''' 60-character name keeps its first 50. An empty result, including the Nothing label the tree
    ''' gives when the text is left unchanged, cancels the edit. A class node also cancels, because
    ''' rowSeries is then Nothing.
    ''' </summary>
    Private Sub tvByClass_AfterLabelEdit(sender As Object, e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvByClass.AfterLabelEdit
        Try
            If rowSeries Is Nothing Then
                e.CancelEdit = True
            Else
                Dim strNewName = Trim(e.Label)
                If String.IsNullOrEmpty(strNewName) Then
                    e.CancelEdit = True
                Else
                    rowSeries.Name = RENDALORBase.TruncateString(strNewName, 50)
                End If
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - tvByClass_AfterLabelEdit", ex)
        End Try
    End Sub

    Private Sub tvByClass_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvByClass.AfterSelect
        Try
            ShowThisSeries()
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - tvByClass_AfterSelect", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stops label editing from starting on class nodes; only series nodes can be renamed.
    ''' </summary>
    Private Sub tvByClass_BeforeLabelEdit(sender As Object, e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tvByClass.BeforeLabelEdit
        Try
            If rowSeries Is Nothing Then
                e.CancelEdit = True
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - tvByClass_BeforeLabelEdit", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moving the mouse over the treeview control doesn't always select the 
    ''' node under the cursor. Clicking does. Use the click to force correct
    ''' selection. Hopefully being right is a good as being left for the tree
    ''' view to act responsively to the mouse.
    ''' </summary>
    Private Sub tvByClass_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvByClass.NodeMouseClick
        ' Clicking with any mouse button selects the node, so a right-click context menu acts on
        ' the node under the cursor.
        Try
            If e.Node IsNot Nothing Then
                tvByClass.SelectedNode = e.Node
            End If
        Catch ex As Exception
            Misc.ErrorMessage("AdminScheduleForm - tvByClass_NodeMouseClick", ex)
        End Try
    End Sub
#End Region

#Region " Properties "
    Public Shared ReadOnly Property HelpKeyword As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    ''' <summary>
    ''' Derived from the tree, with no stored value. It returns Nothing for no selection or for a
    ''' top-level class node, and otherwise the series row in the selected node's Tag.
    ''' </summary>
    Private Property rowSeries() As tblSeriesRow
        Get
            If tvByClass.SelectedNode Is Nothing Then
                Return Nothing
            Else
                If tvByClass.SelectedNode.Parent Is Nothing Then
                    Return Nothing
                Else
                    Return DirectCast(tvByClass.SelectedNode.Tag, tblSeriesRow)
                End If
            End If
        End Get
        Set(value As tblSeriesRow)
            ' Setting Nothing clears the selection only when a series node is selected; a selected
            ' class node stays selected.
            If value Is Nothing Then
                If tvByClass.SelectedNode IsNot Nothing AndAlso tvByClass.SelectedNode.Parent IsNot Nothing Then
                    tvByClass.SelectedNode = Nothing
                End If
            Else
                ' Finds the series node by reference, selects it and scrolls it into view. Exit
                ' For leaves only the inner loop, so the remaining class nodes are still scanned.
                For Each parentNode As TreeNode In tvByClass.Nodes
                    For Each childNode As TreeNode In parentNode.Nodes
                        If DirectCast(childNode.Tag, tblSeriesRow) Is value Then
                            tvByClass.SelectedNode = childNode
                            childNode.EnsureVisible()
                            ' Selecting the node can already have moved bsSeries through
                            ' AfterSelect and ShowThisSeries, so the position is written again
                            ' only when it still differs.
                            If bsSeries.Position = bsSeries.Find("SeriesKey", value.SeriesKey) Then
                                Exit For
                            Else
                                bsSeries.Position = bsSeries.Find("SeriesKey", value.SeriesKey)
                                Exit For
                            End If
                        End If
                    Next
                Next
            End If
        End Set
    End Property
#End Region

#Region "Change time zone"

    ''' <summary>
    ''' Shifts every stored time by a whole number of hours while data is loaded. Only values that
    ''' are not zero and lie strictly between -24 and 24 reach the confirmation; 0 or 24 ends
    ''' quietly. Confirming with +2, for example, moves a 14:00 start and every finish time two
    ''' hours later.
    ''' </summary>
    Private Sub ChangeTimeZoneToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ChangeTimeZoneToolStripMenuItem.Click
        If MyState.IsDataLoaded() Then
            ' Get number of hours to add
            Using inputDlg As New GetNumberDialogue("Change time zone", "Add or subtract a certain number of hours from all times in the database", True, 0)
                If inputDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If Math.Abs(inputDlg.Value) > 0 AndAlso Math.Abs(inputDlg.Value) < 24 _
                     AndAlso MessageBox.Show(String.Format("Update all times by {2} hours.{0}File to be updated is '{1}.", vbCrLf, MyState.CurrentFilePath, inputDlg.Value), _
                        Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                        ' For a positive shift, results are updated before races; for a negative
                        ' shift, races are updated first. Each race's start and about-to-finish
                        ' times move together.
                        If inputDlg.Value > 0 Then
                            For Each row As tblResultsRow In MyState.MyHRRDB.tblResults.Rows
                                ' AddHours takes a Double, so the dialog's value is converted with
                                ' CDbl.
                                row.FinishTime = row.FinishTime.AddHours(CDbl(inputDlg.Value))
                            Next
                            For Each row As tblRacesRow In MyState.MyHRRDB.tblRaces.Rows
                                row.StartTimeDate = row.StartTimeDate.AddHours(CDbl(inputDlg.Value))
                                row.AboutToFinishTime = row.AboutToFinishTime.AddHours(CDbl(inputDlg.Value))
                            Next
                        ElseIf inputDlg.Value < 0 Then
                            For Each row As tblRacesRow In MyState.MyHRRDB.tblRaces.Rows
                                row.StartTimeDate = row.StartTimeDate.AddHours(CDbl(inputDlg.Value))
                                row.AboutToFinishTime = row.AboutToFinishTime.AddHours(CDbl(inputDlg.Value))
                            Next
                            For Each row As tblResultsRow In MyState.MyHRRDB.tblResults.Rows
                                row.FinishTime = row.FinishTime.AddHours(CDbl(inputDlg.Value))
                            Next
                        End If
                        ' Series LastUpdated stamps are moved by the same amount, so they stay in
                        ' step with the race times.
                        For Each row As tblSeriesRow In MyState.MyHRRDB.tblSeries
                            row.LastUpdated = row.LastUpdated.AddHours(CDbl(inputDlg.Value))
                        Next
                        For Each row As tblHcapsRow In MyState.MyHRRDB.tblHcaps
                            If row.ValidDateTime > #1/2/1900# Then
                                ' Only set for real hcaps - never change the default value
                                row.ValidDateTime = row.ValidDateTime.AddHours(CDbl(inputDlg.Value))
                            End If
                        Next
                        ' Refreshes the grid so the shifted start times appear at once.
                        ShowThisSeries()
                    End If
                End If
            End Using
        End If
    End Sub

#End Region
End Class
