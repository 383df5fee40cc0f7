' Handles the File and Debug menus of the main MDI window, all working on the one shared database
' in MyState.MyHRRDB and the file details held in MyState. New, Open, Save, Archive and Close load
' or write that database and keep CurrentFilePath and IsDemoData in step with it. Opening a file
' goes through OpenFile, which makes a reversion copy that Close later deletes and that a failed
' open can fall back on. Commands that load other data first run Close through PerformClick, so
' unsaved changes are handled before the database is cleared. The debug commands edit the loaded
' rows directly or reset the stored settings.
Imports System.IO

Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.UI.Outputs
Imports RENDALOR.TALTETO.FileInOut

Partial Class MDIform
    Inherits System.Windows.Forms.Form

#Region " File Menu Commands "

    ''' <summary>
    ''' Clears the shared database, refills its default tables and writes it at once to the chosen
    ''' path, so a new file exists on disk before any data is entered.
    ''' </summary>
    Private Sub msiNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiNew.Click
        Try
            Using SaveFileDialog As New SaveFileDialog With {.Filter = "RENDALOR's Race Results Files (*.hrrx)|*.hrrx"}
                If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
                    MyState.MyHRRDB.Clear()
                    MyState.MyHRRDB.tblDefaultDiscards.FillDefault()
                    MyState.MyHRRDB.tblSelections.FillDefault()
                    ' Open leaves the data events on, so the new file's data raises them too.
                    MyState.MyHRRDB.AllowEventsToBeRaised = True
                    Dim Path As String = SaveFileDialog.FileName
                    'make a blank file
                    Dim x As FENNEZOMk2XMLFile = New FENNEZOMk2XMLFile(MyState.MyHRRDB)
                    ' FileMode.Truncate throws if the file is missing and FileMode.CreateNew
                    ' throws if it exists, so the mode has to match what is already on disk.
                    If MyState.myComputer.FileSystem.FileExists(Path) Then
                        ' SaveAs returns a string, and any return other than an empty string makes
                        ' String.Compare non-zero, which is treated as a write failure.
                        If String.Compare(x.SaveAs(New FileStream(Path, FileMode.Truncate), Application.ProductVersion, State.ClubName), String.Empty) Then Throw New RendalorException($"Failed to write data to file '{Path}'.")
                    Else
                        If String.Compare(x.SaveAs(New FileStream(Path, FileMode.CreateNew), Application.ProductVersion, State.ClubName), String.Empty) Then Throw New RendalorException($"Failed to write data to file '{Path}'.")
                    End If
                    x = Nothing
                    MyState.IsDemoData = False
                    ' CurrentFilePath is set only once the blank file is written, so a cancelled
                    ' dialog or a failed write leaves it unchanged; the ISAF import depends on
                    ' this.
                    MyState.CurrentFilePath = Path
                End If
            End Using
        Catch ex As Exception
            ErrorMessage("MDIform - msiNew_Click", ex)
        End Try
    End Sub

    Private Sub msiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiOpen.Click
        Try
            ' Opening is allowed only while the File menu itself is enabled.
            If miFile.Enabled Then
                If ofdRENDALORFile.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    ' The current file is closed before the new one is read, which runs the save
                    ' prompt in the close handler and clears the database.
                    If MyState.IsDataLoaded Then msiCloseFile.PerformClick()
                    Dim Path As String = ofdRENDALORFile.FileName
                    OpenFile(Path)
                End If
            End If
        Catch ex As Exception
            ErrorMessage("MDIform - msiOpen_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the demonstration data embedded in the assembly by writing it to a temporary .hrrx
    ''' file and opening that file like any other.
    ''' </summary>
    Private Sub msiOpenDemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiOpenDemo.Click
        Try
            If MyState.IsDataLoaded Then msiCloseFile.PerformClick()

            ' The resource name is the UI namespace followed by the name held in State.DemoFile.
            Using MyStream As StreamReader = New StreamReader(Misc.GetManifestResourceStream($"RENDALOR.TALTETO.UI.{State.DemoFile}"))
                Dim FileContents As String = MyStream.ReadToEnd()

                Dim Path As String = $"{My.Computer.FileSystem.SpecialDirectories.Temp}\demo.hrrx"
                ' The temporary file is overwritten each time, since append is False.
                MyState.myComputer.FileSystem.WriteAllText(Path, FileContents, False, System.Text.Encoding.UTF8)

                SharedFileOps.OpenFile(Path, MyState.MyHRRDB)
                ' IsDemoData makes Save turn into Save As and makes Close skip the save prompt, so
                ' the temporary copy is never saved as the user's file.
                MyState.IsDemoData = True
                MyState.CurrentFilePath = Path
            End Using
            ' Runs after the file has loaded so that the date shift applies to the loaded rows.
            MyState.MyHRRDB.UpdateDemoDates() 'adjust dates so always current

            Dim sb As New Text.StringBuilder
            sb.AppendLine("The demonstration data is read-only.")
            sb.AppendLine("Any changes you make will not be saved when you have finished.")
            sb.AppendLine()
            sb.Append("If you want to make a copy of the demonstration data use the 'Save as' menu item.")
            MessageBox.Show(sb.ToString, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorMessage("MDIform - msiOpenDemo_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Imports an ISAF xml file by first creating a new RENDALOR file through the New command and
    ''' then loading the xml into the cleared database.
    ''' </summary>
    Private Sub msiOpenISAF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiOpenISAF.Click
        Try
            If miFile.Enabled Then
                ' The current file is closed before the ISAF file is picked, so cancelling the
                ' picker still leaves no file open.
                If MyState.IsDataLoaded Then msiCloseFile.PerformClick()
                If ofdISAFxml.ShowDialog(Me) = DialogResult.OK Then
                    Dim Path As String = ofdISAFxml.FileName
                    Try
                        ' The whole file is read into memory before the user is asked to choose
                        ' where to store it.
                        Dim Contents As String = MyState.myComputer.FileSystem.ReadAllText(Path)
                        If MessageBox.Show("You have read the ISAF xml file. Now you need to store the data as a RENDALOR file.", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel) = DialogResult.OK Then
                            msiNew.PerformClick()
                            ' New sets CurrentFilePath only when the user picks a location, and
                            ' the close step has already emptied it, so an empty path here means
                            ' the user cancelled and nothing is imported.
                            If Not String.IsNullOrEmpty(MyState.CurrentFilePath) Then
                                Using ISAFobj = New ImportData.ISAF(MyState.MyHRRDB)
                                    ISAFobj.Load_ISAFxml(Contents)
                                End Using
                            End If
                        End If
                    Catch ex As System.Data.DataException
                        ErrorMessage("Problems loading file", ex)
                        MyState.MyHRRDB.Clear()
                        MyState.CurrentFilePath = String.Empty
                    End Try
                End If

            End If
        Catch ex As Exception
            ErrorMessage("msiOpenISAF_Click", ex)
        End Try
    End Sub

    Private Sub msiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiSave.Click
        Try
            ' Demo data, Mk.1 files and read-only paths cannot be overwritten in place, so these
            ' cases go through Save As instead.
            If MyState.IsDemoData OrElse MyState.CurrentlyOpenFileIsMk1 OrElse MyState.CurrentFilePathIsReadOnly Then
                msiSaveAs.PerformClick()
            Else
                Dim x As FENNEZOMk2XMLFile = New FENNEZOMk2XMLFile(MyState.MyHRRDB)
                ' The current file must already exist, since FileMode.Truncate throws if it does
                ' not, and a non-empty result from SaveAs counts as failure.
                If String.Compare(x.SaveAs(New FileStream(MyState.CurrentFilePath, FileMode.Truncate), Application.ProductVersion, State.ClubName), String.Empty) Then Throw New RendalorException($"Failed to write data to file '{MyState.CurrentFilePath}'.")
            End If
        Catch ex As Exception
            ErrorMessage("MDIform - SaveToolStripMenuItem_Click", ex)
        End Try
    End Sub

    Private Sub msiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiSaveAs.Click
        Try
            SaveAsNewMk2File(String.Empty, "Save as RENDALOR Mk.2 file")
        Catch ex As Exception
            ErrorMessage("MDIform - msiSaveAs_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both archive items, and the sender decides which format is written.
    ''' </summary>
    Private Sub msiArchive_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles msiArchive.Click, msiArchiveAsMk1.Click
        Try
            If MyState.IsDataLoaded Then
                If sender Is msiArchive Then
                    With SaveFileDialogMk2
                        ' The Mk.2 save dialog is shared with other commands, so its title is
                        ' saved here and restored after the dialog closes.
                        Dim SaveTitle As String = .Title
                        .Title = "Mk.2 Archive file"
                        ' The name carries a twelve-digit stamp of two-digit year, month, day,
                        ' hour, minute and second, so archives made in different seconds get
                        ' different default names.
                        .FileName = $"RENDALORMk2_Archive_{Now:yyMMddHHmmss}.hrrx"
                        If .ShowDialog = DialogResult.OK Then
                            Dim myBusyCursor As Cursor = Cursor.Current
                            Cursor.Current = Cursors.WaitCursor

                            SaveInFile(.FileName, True)
                            Cursor.Current = myBusyCursor
                        End If
                        .Title = SaveTitle
                    End With
                ElseIf sender Is msiArchiveAsMk1 Then
                    If MyState.IsDataLoaded Then

                        ' The check may change the data to make it Mk.1 compatible; it returns
                        ' False only when the user declines a change, and then nothing is written.
                        If IsOrMakeMk1Compatible() Then

                            With SaveFileDialogMk1
                                .FileName = $"RENDALORMk1_Archive_{Now:yyMMddHHmmss}.fennezo"
                                If .ShowDialog = DialogResult.OK Then
                                    Dim myBusyCursor As Cursor = Cursor.Current
                                    Cursor.Current = Cursors.WaitCursor
                                    SaveInFile(.FileName, True)
                                    Cursor.Current = myBusyCursor
                                End If
                            End With

                        Else
                            MessageBox.Show($"The data uses features of RENDALOR Mk.2 that are incompatible with saving as a Mk.1 file.{vbCrLf}", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            ErrorMessage("MDIform - msiArchive_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closing is allowed only while the Close item is enabled; the demo file is never offered for
    ''' saving.
    ''' </summary>
    Private Sub msiCloseFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiCloseFile.Click
        Try
            If msiCloseFile.Enabled Then
                If Not MyState.IsDemoData Then 'if demo skip the save test
                    If State.AskBeforeSaving Then
                        If MessageBox.Show("Save changes made to this file?", State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            SaveCurrentData()
                        ElseIf MessageBox.Show($"You are about to lose any changes you have made.{vbCrLf}" & "Are you sure?", State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                            ' If the user does not confirm the loss, the handler calls itself
                            ' again to repeat the save question, and Exit Sub stops this call from
                            ' clearing data once that nested call returns.
                            msiCloseFile.PerformClick()
                            Exit Sub
                        End If
                    Else
                        ' With AskBeforeSaving off, changes are saved without asking.
                        SaveCurrentData()
                    End If
                End If
                ' The reversion copy made when the file was opened is deleted before the path is
                ' cleared, because it is found by that path.
                SharedFileOps.DeleteReversionFile(MyState.CurrentFilePath)
                MyState.MyHRRDB.Clear()
                MyState.CurrentFilePath = String.Empty
                MyState.IsDemoData = False
                ' Runs after the state has been reset so that the form reflects a closed file.
                SetupMDIForm()
            End If
        Catch ex As Exception
            ErrorMessage("MDIform - msiCloseFile_Click", ex)
        End Try
    End Sub


#End Region

#Region " Debug Menu Commands "

    Private Sub msiDebugReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiDebug_Reports.Click
        Try
            Using ReportingDialogue As New Debug_ReportingDialogue
                ReportingDialogue.ShowDialog()
            End Using
        Catch ex As Exception
            ErrorMessage("MDIform - msiDebugReports_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler blanks the Notes column of every row in the handicaps, races or results table,
    ''' chosen by which menu item was clicked; no rows are added or removed.
    ''' </summary>
    Private Sub msiDebug_Notes_Click(sender As Object, e As EventArgs) Handles msssiDebug_RemoveResultNotes.Click, msssiDebug_RemoveRaceNotes.Click, msssiDebug_RemoveHcapNotes.Click
        If sender Is msssiDebug_RemoveHcapNotes Then
            For Each x As tblHcapsRow In MyState.MyHRRDB.tblHcaps.Rows
                x.Notes = String.Empty
            Next
        ElseIf sender Is msssiDebug_RemoveRaceNotes Then
            For Each x As tblRacesRow In MyState.MyHRRDB.tblRaces.Rows
                x.Notes = String.Empty
            Next
        ElseIf sender Is msssiDebug_RemoveResultNotes Then
            For Each x As tblResultsRow In MyState.MyHRRDB.tblResults.Rows
                x.Notes = String.Empty
            Next
        End If
    End Sub

    Private Sub msiReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiDebug_Reset.Click
        Try
            If MessageBox.Show("Reset all the properties", State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel) = DialogResult.OK Then
                ' The file is closed first so its changes are handled before the settings are
                ' reset.
                msiCloseFile.PerformClick()
                State.MySettings.Reset()
                ' IsFirstUse is set after Reset and before Save, so it is the value stored and
                ' then read back by Reload.
                State.IsFirstUse = True
                State.MySettings.Save()
                State.MySettings.Reload()
            End If
        Catch ex As Exception
            ErrorMessage("MDIform - msiReset_Click", ex)
        End Try
    End Sub

    Private Sub msiShowRefTables_Click(sender As Object, e As EventArgs) Handles msiDebug_ShowRefTables.Click
        Try
            ' Shown without a modal dialog, so the form is not disposed here and lives on as an
            ' MDI child window.
            Dim RefTables As New Debug_RefTablesForm With {
                    .MdiParent = Me 'important to set this as parent to make the child be an MDIchild
                }
            RefTables.Show()
        Catch ex As Exception
            ErrorMessage("MDIform - msiShowRefTables_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds test data in the class picked in the dialog: it tops up that class with generated
    ''' boats and handicaps, then adds a series with the chosen number of races, each with results
    ''' for NumberOfBoats different handicaps.
    ''' </summary>
    Private Sub msiTestData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiDebug_TestData.Click
        Try
            Using TestDataDialogue As New Debug_TestDataDialogue
                If TestDataDialogue.ShowDialog = DialogResult.OK Then

                    'make top level tblClasses row
                    Dim key As String = TestDataDialogue.ClassKey
                    ' If the key is not found, the lookup gives Nothing and the next line throws,
                    ' which the handler reports.
                    Dim MyClassesRow = MyState.MyHRRDB.tblClasses.FindByClassKey(key)
                    'add rows of boats that do not exist
                    For i As Integer = 0 To TestDataDialogue.NumberOfBoats - MyClassesRow.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None).Count - 1
                        Dim MyBoatRow As tblBoatsRow = MyState.MyHRRDB.tblBoats.NewtblBoatsRow
                        With MyBoatRow
                            ' Sail numbers start at 10001 on every run, so a second run produces
                            ' the same sail texts again.
                            .SailText = (10001 + i).ToString
                            .Name = $"{GenerateTestName()}_{.SailText}"
                            .Club = $"{GenerateTestName()} YC"
                            .Crew = $"Crew{i + 1:000}"
                            .Helm = $"Helm{i + 1:000}"
                            .Owner = $"Owner{i + 1:000}"
                            .Notes = "Automatically generated test boat"
                            .Type = GenerateTestName()
                            ' Selection flags cycle by i Mod 3, so boats 0, 3, 6 get "gd", boats
                            ' 1, 4, 7 get "sa" and the rest get "bcdefg".
                            Select Case i Mod 3
                                Case 0
                                    .SelectionFlags = "gd"
                                Case 1
                                    .SelectionFlags = "sa"
                                Case Else
                                    .SelectionFlags = "bcdefg"
                            End Select
                            .Config = "F/OB/Sloop/C/2"
                        End With
                        MyState.MyHRRDB.tblBoats.Rows.Add(MyBoatRow)

                        ' boat to class by Hcaps, using level rating of 1.00
                        Dim MyHcapRow As tblHcapsRow = MyState.MyHRRDB.tblHcaps.NewtblHcapsRow
                        With MyHcapRow
                            .BoatKey = MyBoatRow.BoatKey
                            .ClassKey = MyClassesRow.ClassKey
                            ' Rnd returns at least 0 and less than 1, so a non-level class gets a
                            ' handicap from 0.9 up to but not including 1.1.
                            .Handicap = If(MyClassesRow.IsLevel, 1.0, 0.9 + 0.2 * Rnd())
                            .ValidDateTime = New Date(1900, 1, 1) 'all boats have a level handicap with default date
                            .Notes = "Dummy handicap"
                        End With
                        MyState.MyHRRDB.tblHcaps.Rows.Add(MyHcapRow)

                    Next

                    'make series level record
                    Dim MySeriesRow As tblSeriesRow = MyState.MyHRRDB.tblSeries.NewtblSeriesRow
                    With MySeriesRow
                        .ClassKey = MyClassesRow.ClassKey
                        .Name = TestDataDialogue.SeriesName
                        .Notes = "Automatically generated test series"
                        .ShowBoatName = True
                        .ShowClubName = True
                        .ShowCrewName = True
                        .ShowHelmName = True
                        .ShowSelFlags = True
                        .ShowBoatType = True
                    End With
                    MyState.MyHRRDB.tblSeries.Rows.Add(MySeriesRow)


                    For RaceNo As Integer = 0 To TestDataDialogue.NumberOfRaces - 1
                        'Make races rows
                        Dim MyRace As tblRacesRow = MyState.MyHRRDB.tblRaces.NewtblRacesRow
                        MyRace.SeriesKey = MySeriesRow.SeriesKey
                        ' Races are set at noon on consecutive days starting today: race 0 is
                        ' today at 12:00 and race 1 is tomorrow at 12:00.
                        MyRace.StartTimeDate = Now.Date.AddHours(12).AddDays(RaceNo)
                        MyState.MyHRRDB.tblRaces.Rows.Add(MyRace)

                        'now we have a series ID and a class ID we can load random race results
                        ''Build a list of handicaps that can be used
                        Dim MyHcapsInClass As New List(Of tblHcapsRow)
                        ' The list is rebuilt for each race and holds every handicap in the class,
                        ' including ones that existed before this run.
                        For Each x As tblHcapsRow In MyState.MyHRRDB.tblHcaps.Rows
                            If x.ClassKey = MyClassesRow.ClassKey Then
                                MyHcapsInClass.Add(x)
                            End If
                        Next

                        ''iterate through boats in class
                        For BoatNo As Integer = 0 To TestDataDialogue.NumberOfBoats - 1
                            ''make a random unique index into list of boats in class
                            Dim TestIndex As Integer = CInt(Rnd() * MyHcapsInClass.Count)
                            If TestIndex < 0 OrElse TestIndex > MyHcapsInClass.Count - 1 Then TestIndex = 0
                            ''Get handicap record at index 
                            Dim MyHcapRow As tblHcapsRow = MyHcapsInClass.Item(TestIndex)
                            ''Add a result row using these details and boatkey
                            Dim MyNewResryltRow As tblResultsRow = MyState.MyHRRDB.tblResults.NewtblResultsRow
                            MyNewResryltRow.HcapKey = MyHcapRow.HcapKey
                            MyNewResryltRow.RaceKey = MyRace.RaceKey
                            If MyClassesRow.IsLevel Then
                                ' Level classes finish one minute apart in loop order, so boat 0
                                ' finishes at 12:01 and boat 1 at 12:02.
                                MyNewResryltRow.FinishTime = MyRace.StartTimeDate.AddMinutes(BoatNo + 1)
                            Else
                                ' Other classes finish after 240 minutes scaled by 0.9 up to 1.1,
                                ' which is from 216 to just under 264 minutes after the start.
                                MyNewResryltRow.FinishTime = MyRace.StartTimeDate.AddMinutes(240 * (0.9 + Rnd() * 0.2))
                            End If
                            MyNewResryltRow.Status64 = 0
                            MyState.MyHRRDB.tblResults.Rows.Add(MyNewResryltRow)
                            ''remove from list so it cannot be reused
                            MyHcapsInClass.Remove(MyHcapRow)
                        Next

                    Next
                End If

            End Using

        Catch ex As Exception
            ErrorMessage("MDIform - msiTestData_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shifts every race start and result finish by a whole number of days chosen by the user; a
    ''' value of zero changes nothing.
    ''' </summary>
    Private Sub msiDebug_UpdateDates_Click(sender As Object, e As EventArgs) Handles msiDebug_UpdateDates.Click
        If MyState.IsDataLoaded Then
            Using GetDaysPerYear = New GetNumberDialogue("Update dates", "Input the number of days to add to all dates. Can be negative.", True, 365)
                If GetDaysPerYear.ShowDialog() = DialogResult.OK Then
                    If MessageBox.Show($"Update all dates and times by {GetDaysPerYear.Value} days.{vbCrLf}File to be updated is '{MyState.CurrentFilePath}.", Application.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
                        ' For a forward shift, results move before races, and for a backward
                        ' shift, races move first, so a finish that was after its race start stays
                        ' after it at every step.
                        If GetDaysPerYear.Value > 0 Then
                            For Each x As tblResultsRow In MyState.MyHRRDB.tblResults.Rows
                                x.FinishTime = x.FinishTime.AddDays(GetDaysPerYear.Value)
                            Next
                            For Each x As tblRacesRow In MyState.MyHRRDB.tblRaces.Rows
                                x.StartTimeDate = x.StartTimeDate.AddDays(GetDaysPerYear.Value)
                            Next
                        ElseIf GetDaysPerYear.Value < 0 Then
                            For Each x As tblRacesRow In MyState.MyHRRDB.tblRaces.Rows
                                x.StartTimeDate = x.StartTimeDate.AddDays(GetDaysPerYear.Value)
                            Next
                            For Each x As tblResultsRow In MyState.MyHRRDB.tblResults.Rows
                                x.FinishTime = x.FinishTime.AddDays(GetDaysPerYear.Value)
                            Next
                        End If
                    End If
                End If
            End Using
        Else
            MessageBox.Show("There is no data loaded. You must open a file before you can update the dates in it.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Returns True unless the user declines a change; each accepted conversion is applied at once,
    ''' even if a later one is declined.
    ''' </summary>
    Private Function IsOrMakeMk1Compatible() As Boolean
        Dim ReturnValue As Boolean = True

        ' The question text builds up, so if the races and the results are both incompatible, the
        ' second prompt repeats the race text before adding the result text.
        Dim MyQuestion As String = $"These results are not fully compatible with RENDALOR's Race Results Mk.1{vbCrLf}"
        If Not MyState.MyHRRDB.tblRaces.IsFENNEZOMk1Compatible Then
            MyQuestion &= $"At least one of the races has a weighting other than 100%, and/or is non-excludable.{vbCrLf}"
            MyQuestion &= "If you continue, all such races will be set to 100% weight and will be excludable."
            ' Both prompts default to Cancel, so pressing Enter keeps the data unchanged and makes
            ' the function return False.
            If MessageBox.Show(MyQuestion, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                MyState.MyHRRDB.tblRaces.MakeMk1Compatible()
            Else
                ReturnValue = False
            End If
        End If
        If Not MyState.MyHRRDB.tblResults.IsFENNEZOMk1Compatible Then
            MyQuestion &= $"At least one of the results has a time penalty (PTA or PTP status).{vbCrLf}"
            MyQuestion &= "If you continue, all such results will be set to OK status."
            If MessageBox.Show(MyQuestion, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                MyState.MyHRRDB.tblResults.MakeMk1Compatible()
            Else
                ReturnValue = False
            End If
        End If

        Return ReturnValue
    End Function

    Private Sub msiDebug_ClearRecentFiles_Click(sender As Object, e As EventArgs) Handles msiDebug_ClearRecentFiles.Click
        Try
            ' Setting this to an empty string leaves no recent files listed.
            State.RecentFiles = String.Empty
        Catch ex As Exception
            ErrorMessage("MDIform - msiDebug_ClearRecentFiles_Click", ex)
        End Try

    End Sub

    Private Sub msiDebug_ShowFilePath_Click(sender As Object, e As EventArgs) Handles msiDebug_ShowFilePath.Click
        Try
            MessageBox.Show($"the current file is {vbCrLf}" &
                            If(MyState.IsDataLoaded,
                                If(MyState.IsDemoData, "Demonstration file", MyState.CurrentFilePath),
                            "Nothing"
                            ), "Debug", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorMessage("msiDebug_ShowFilePath_Click", ex)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Opens a file into the shared database; if loading fails, it offers to open the reversion
    ''' copy instead, and on any error it leaves the state as if no file were loaded.
    ''' </summary>
    Private Sub OpenFile(ByVal Path As String)
        ' The cursor is captured before the try block so the Finally block can always restore it,
        ' including after a nested call.
        Dim myBusyCursor As Cursor = Cursor.Current
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim ErrMsg As String = $"Failed to open the file at {vbCrLf}{Path}{vbCrLf}{vbCrLf}Suggest you use the most recent archive file you made."

            ' SharedFileOps.OpenFile returns Nothing when loading fails, and only then is a
            ' reversion copy looked for.
            If SharedFileOps.OpenFile(Path, MyState.MyHRRDB) Is Nothing Then
                If SharedFileOps.GetReversionFileInfo(Path) Is Nothing Then
                    Throw New RendalorException(ErrMsg)
                Else
                    ' RevertFile returns Nothing when it cannot restore the copy, and that case is
                    ' reported with the same message.
                    Dim OldFileInfo As FileInfo = SharedFileOps.RevertFile(Path)
                    If OldFileInfo Is Nothing Then
                        Throw New RendalorException(ErrMsg)
                    ElseIf MessageBox.Show($"Failed to open the file at {vbCrLf}{Path}{vbCrLf}{vbCrLf}But can revert to an earlier one made on {OldFileInfo.CreationTime:D} at {OldFileInfo.CreationTime:T}", Application.ProductName, MessageBoxButtons.OKCancel) = DialogResult.OK Then
                        ' The restored file is opened by calling this method again; if that
                        ' attempt fails, the nested call clears the state itself.
                        OpenFile(OldFileInfo.FullName)
                    Else
                        Throw New RendalorException(ErrMsg)
                    End If
                End If
            Else
                MyState.IsDemoData = False
                MyState.CurrentFilePath = Path
                If Not MyState.CurrentFilePathIsReadOnly Then
                    ' The reversion copy is made only after a successful open and only for
                    ' writable paths, so a read-only file gets none for Close to delete.
                    SharedFileOps.MakeReversionFile(Path)
                End If
            End If
        Catch ex As Exception
            ErrorMessage($"Error in OpenFile.{vbCrLf}Could not read file at{vbCrLf}{Path}{vbCrLf}It seems to be corrupt.{vbCrLf}", ex)
            ' Clearing the database and the path after a failure stops a half-loaded file from
            ' being saved over the original later.
            MyState.MyHRRDB.Clear()
            MyState.CurrentFilePath = String.Empty
            MyState.IsDemoData = False
        Finally
            Cursor.Current = myBusyCursor
        End Try
    End Sub

End Class
