' Handles the main window's file menu, save and open paths, and the enabling of admin buttons and
' menus. Opening goes through the recent-files menu or the most recent path, and saving goes
' through SaveCurrentData, SaveAsNewMk2File and SaveInFile, which picks Mk.2 XML or Mk.1 archive
' output from the file name's ending. Shared state lives in MyState (loaded data, current path,
' demo and read-only flags, admin login) and in the shared State settings. Events from MyState and
' the File menu's opening all lead into SetupMDIForm, which sets the title and each button.
' AlignEnablingOfMenuItemsToButtons then copies each button's Enabled to its menu twin, and the
' admin menu clicks are forwarded to those buttons.
Imports RENDALOR.TALTETO.BL


Partial Friend Class MDIform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that methods with a Handles clause can pick up events from whichever
    ''' admin form instance is put in these fields.
    ''' </summary>
    Friend WithEvents frmAdminBoatRegister As AdminBoatsForm
    Friend WithEvents frmAdminClassRegister As AdminClassesForm
    Friend WithEvents frmAdminRaceSchedule As AdminScheduleForm
    Friend WithEvents frmAdminReviewByDate As AdminReviewByDateForm
    Friend WithEvents frmAdminReviewBySeries As AdminReviewBySeriesForm

#Region "Private File and Links functions"
#Region "Private Subs involved in File handling"
    ''' <summary>
    ''' Click handler attached to each item built by SetupMostRecentFileMenu; the file path comes
    ''' from the item's Tag, not its display text.
    ''' </summary>
    Private Sub OpenOneOfTheRecentFiles(ByVal sender As Object, ByVal e As EventArgs)
        ' ===========================================================================
        Try
            If TypeOf sender Is ToolStripMenuItem Then
                ' The loaded data is closed before the chosen path is even checked, so picking an
                ' item whose file has since gone leaves the user with no data open.
                If MyState.IsDataLoaded Then msiCloseFile.PerformClick()
                Dim filepath As String = Trim(CStr(CType(sender, ToolStripMenuItem).Tag))
                If MyState.myComputer.FileSystem.FileExists(filepath) Then
                    OpenFile(filepath)
                End If
            End If
        Catch ex As Exception
            ' On any failure the shared state is reset to "nothing loaded", so a half-read file is
            ' not left as the current one.
            ErrorMessage("MDIform - OpenRecentFile", ex)
            MyState.MyHRRDB.Clear()
            MyState.CurrentFilePath = String.Empty
            MyState.IsDemoData = False
        End Try
    End Sub

    ''' <summary>
    ''' Opens State's most recent path only if it still exists on disk; otherwise nothing happens
    ''' and no message is shown.
    ''' </summary>
    Private Sub OpenTheMostRecentFile()
        ' =================================
        Dim filepath As String = State.GetMostRecentFilePath()
        If MyState.myComputer.FileSystem.FileExists(filepath) Then
            OpenFile(filepath)
        End If
    End Sub

    ''' <summary>
    ''' A title or directory is applied only when the argument is not empty, so an empty string
    ''' leaves the dialogue's existing value in place.
    ''' </summary>
    Private Sub SaveAsNewMk2File(ByVal SuggestedDirectory As String, ByVal DialogueTitle As String)
        ' ==============================================================================================
        ' Pops up a file-save dialogue  - with the option of storing the data using either of the 
        ' supported file types.
        Dim sfd As SaveFileDialog = SaveFileDialogMk2
        If String.Compare(DialogueTitle, String.Empty, True) <> 0 Then
            sfd.Title = DialogueTitle
        End If
        If String.Compare(SuggestedDirectory, String.Empty) <> 0 Then
            sfd.InitialDirectory = SuggestedDirectory
        End If
        ' The suggested name ends in "hrrx", so unless the user types another extension SaveInFile
        ' takes its Mk.2 branch.
        sfd.FileName = "New.hrrx"
        Dim thereply As DialogResult = SaveFileDialogMk2.ShowDialog()
        ' Cancelling the dialogue saves nothing; on OK the save is not an archive, so the new file
        ' becomes the current file.
        If thereply = DialogResult.OK Then
            SaveInFile(sfd.FileName, False)
        End If
        sfd = Nothing
    End Sub

    ''' <summary>
    ''' The checks run in order: no current path, then a path whose file has gone, then a Mk.1
    ''' source, then a read-only source, and only then an in-place save.
    ''' </summary>
    Private Sub SaveCurrentData()
        ' ===========================
        ' Saves the data using the path that the file was last read from.
        ' If there is no current file then pops up a file dialogue
        ' Or if the original file was read-only then throws up a dialogue to ask the user what to do.
        Try
            If String.Compare(MyState.CurrentFilePath, String.Empty, True) = 0 Then
                SaveAsNewMk2File(String.Empty, "Save as a Mk.2 file")
            Else
                If MyState.myComputer.FileSystem.FileExists(MyState.CurrentFilePath) Then
                    ' The Mk.1 test comes before the read-only test, so a read-only Mk.1 file gets
                    ' the Mk.1 message and is offered a new Mk.2 file in the same folder.
                    If MyState.CurrentlyOpenFileIsMk1 Then
                        MessageBox.Show("Original file was a RENDALOR Mk.1 archive file." & vbCrLf & _
                                        "It needs to be saved as a new Mk.2 file.", _
                                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        SaveAsNewMk2File(MyState.myComputer.FileSystem.GetFileInfo(MyState.CurrentFilePath).DirectoryName, "Save as a Mk.2 file")
                    ElseIf MyState.CurrentFilePathIsReadOnly Then
                        ' Answering No writes nothing, and the changes stay in memory only.
                        If MessageBox.Show("Original file was read-only." & vbCrLf & _
                                           "Do you want to save it as a new file?" & vbCrLf & vbCrLf & _
                                           "If you say No any changes you have made will be lost.", State.MyAssemblyInfo.ProductName, _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                            SaveAsNewMk2File(MyState.myComputer.FileSystem.GetFileInfo(MyState.CurrentFilePath).DirectoryName, _
                                             "Original file was read-only.  Need a new Mk.2 file")
                        End If
                    Else
                        ' SaveInFile catches its own exceptions, so control always returns here
                        ' and the old cursor is put back.
                        Dim oldcursor As Cursor = Me.Cursor
                        Me.Cursor = Cursors.WaitCursor
                        SaveInFile(MyState.CurrentFilePath, False)
                        Me.Cursor = oldcursor
                    End If
                Else
                    ' The recorded file no longer exists, so the user picks a new location with no
                    ' suggested directory.
                    SaveAsNewMk2File(String.Empty, "Save as a Mk.2 file")
                End If
            End If

        Catch e1 As InvalidOperationException
            ErrorMessage("MDIform - SaveCurrentData" & vbCrLf & "Cannot save your data.", e1)
        Catch ex As Exception
            ErrorMessage("MDIform - SaveCurrentData", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the format from the end of the name: "hrrx" is Mk.2, "fennezo" is Mk.1, anything else is
    ''' refused; every failure is reported here and not passed to the caller.
    ''' </summary>
    Private Sub SaveInFile(ByVal FilePath As String, ByVal IsArchive As Boolean)
        ' ================================================================================
        ' IsArchive should only be true when the file is a mk.1 one.
        ' NB If you need to make it IsArchive = True then recall this function with .hrrx extension
        Try
            ' The test on the name's ending is case-sensitive, so "club.HRRX" falls through to the
            ' refusal at the end.
            If FilePath.EndsWith("hrrx") Then
                ' Mk2 file
                Dim XMLFile As New FileInOut.FENNEZOMk2XMLFile(MyState.MyHRRDB)
                ' FileMode.Truncate needs an existing file and FileMode.CreateNew fails if one
                ' exists, so the branch must match what is on disk.
                If MyState.myComputer.FileSystem.FileExists(FilePath) Then
                    ' Need to overwrite an existing disk file
                    Using fs As New System.IO.FileStream(FilePath, System.IO.FileMode.Truncate)
                        ' SaveAs returns an empty string on success; any other text is turned into
                        ' an exception, which the outer Catch reports.
                        If String.Compare(XMLFile.SaveAs(fs, Application.ProductVersion, State.ClubName), String.Empty) = 0 Then
                            ' Returned a blank message from SaveAs
                            If Not IsArchive Then FileInOut.SharedFileOps.DeleteReversionFile(MyState.CurrentFilePath)
                        Else
                            ' Something must have gone wrong
                            Throw New BL.RendalorException(String.Format("Failed to write data to existing file '{0}'.", _
                                                                    FilePath))
                        End If
                    End Using
                Else
                    ' Need to create and save in a new disk file
                    Using fs As New System.IO.FileStream(FilePath, IO.FileMode.CreateNew)
                        If String.Compare(XMLFile.SaveAs(fs, Application.ProductVersion, State.ClubName), String.Empty) = 0 Then
                            ' Returned a blank message from SaveAs
                            If Not IsArchive Then FileInOut.SharedFileOps.DeleteReversionFile(MyState.CurrentFilePath)
                        Else
                            ' Something must have gone wrong
                            Throw New BL.RendalorException(String.Format("Failed to write data to new file '{0}'.", _
                                                                    FilePath))
                        End If
                    End Using
                End If
                XMLFile = Nothing
                ' An archive save marks the written file read-only and leaves the current path,
                ' demo flag and change tracking untouched, so the user goes on working in the
                ' original file.
                If IsArchive Then
                    MyState.myComputer.FileSystem.GetFileInfo(FilePath).IsReadOnly = True
                Else
                    ' A normal save makes the written file the current one, creates its reversion
                    ' file and clears the change flags, so later saves and close-time checks treat
                    ' the data as saved.
                    MyState.IsDemoData = False
                    MyState.CurrentFilePath = FilePath
                    FileInOut.SharedFileOps.MakeReversionFile(FilePath)
                    MyState.MyHRRDB.SetUnchanged()
                End If

            ElseIf FilePath.EndsWith("fennezo") Then
                ' Mk1 file
                If IsArchive Then
                    ' IsOrMakeMk1Compatible decides whether a Mk.1 archive can be written; if not,
                    ' the Else branch saves a read-only Mk.2 copy.
                    If IsOrMakeMk1Compatible() Then
                        Dim Mk1File As New FileInOut.FENNEZOMk1Archive(MyState.MyHRRDB)
                        ' Writes the archive text as ASCII and overwrites any existing file, since
                        ' the append argument is False.
                        MyState.myComputer.FileSystem.WriteAllText(FilePath, Mk1File.MakeMk1Archive, False, _
                                                            System.Text.Encoding.ASCII)
                        Mk1File = Nothing
                        MyState.myComputer.FileSystem.GetFileInfo(FilePath).IsReadOnly = True

                    Else
                        MessageBox.Show(String.Format("This database is not compatible with RENDALOR Mk.1{0}{0}" & _
                                                      "It will be saved as a Mk.2 read-only file.", vbCrLf), _
                                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK)
                        ' Changing the extension to "hrrx" turns the name into a Mk.2 one, e.g.
                        ' "club.fennezo" becomes "club.hrrx", and the recursive call with IsArchive
                        ' True writes it and marks it read-only without making it the current file.
                        SaveInFile(System.IO.Path.ChangeExtension(FilePath, "hrrx"), True)
                    End If
                Else
                    ' A normal save to a .fennezo name writes nothing.
                    MessageBox.Show("Mk.1 files can only be made as read-only archive files.", _
                                    State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                ' Any other extension reaches the Catch below as this exception, so the user sees
                ' an error message and nothing is written.
                Throw New BL.RendalorException("Can only save in files with .fennezo or .hrrx extensions")
            End If
        Catch ex As Exception
            ErrorMessage("MDIform - SaveInFile", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilt from scratch each time the File menu drops down, so paths that have been deleted
    ''' since the last visit disappear from the list.
    ''' </summary>
    Private Sub SetupMostRecentFileMenu()
        ' ========================================================
        ' Sets up the most recent file menu items on the "Recent Files..." menu
        Try
            Me.msiRecentFiles.DropDownItems.Clear()
            ' Starts disabled and is enabled only once at least one listed file passes the blank
            ' and exists checks.
            Me.msiRecentFiles.Enabled = False
            For Each filepath As String In State.GetRecentFileList()
                filepath = Trim(filepath)
                ' Blank entries and paths with no file on disk are skipped silently.
                If String.Compare(filepath, String.Empty) <> 0 AndAlso MyState.myComputer.FileSystem.FileExists(filepath) Then
                    Dim thismenuitem As New ToolStripMenuItem(filepath)
                    ' The Tag keeps the path that OpenOneOfTheRecentFiles reads back when the item
                    ' is clicked.
                    thismenuitem.Tag = filepath
                    Me.msiRecentFiles.DropDownItems.Add(thismenuitem)
                    Me.msiRecentFiles.Enabled = True
                    AddHandler thismenuitem.Click, AddressOf OpenOneOfTheRecentFiles
                End If
            Next
        Catch ex As Exception
            ErrorMessage("MDIform - SetupMostRecentFiles", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each menu item copies the Enabled state of its matching button, so this must run after
    ''' SetupMDIForm has set the buttons or the menus will show stale states.
    ''' </summary>
    Private Sub AlignEnablingOfMenuItemsToButtons()
        ' In Release 4 the overall setting of "logged in as administrator" moved to the states object
        ' So need to ensure that the admin bar, the admin menu and the states monitor for admin log-in
        ' all display the same thing!
        ' ===============================================================
        Me.msiClassRegister.Enabled = Me.btnAdminClassRegister.Enabled
        Me.msiBoatRegister.Enabled = Me.btnAdminBoatRegister.Enabled
        Me.msiRaceSchedule.Enabled = Me.btnAdminRaceSchedule.Enabled
        Me.msiTandem.Enabled = Me.btnAdminTandemSeries.Enabled
        Me.msiReviewSeries.Enabled = Me.btnAdminReviewSeries.Enabled
        Me.msiReviewDate.Enabled = Me.btnAdminReviewDate.Enabled
        Me.msiSetup.Enabled = Me.btnAdminSetup.Enabled
        ' Upload to CRS, web site, SailRacer and the two analyses follow the same rule: menu item
        ' enabled exactly when its button is.
        Me.msiHCRS.Enabled = Me.btnUploadToCRS.Enabled
        Me.msiWebSite.Enabled = Me.btnMakeWebSite.Enabled
        Me.msiSailRacer.Enabled = Me.btnUploadToSailracer.Enabled
        Me.msiHandicaps.Enabled = Me.btnAnalyseHandicaps.Enabled
        Me.msiTurnouts.Enabled = Me.btnAnalyseTurnouts.Enabled

    End Sub

    ''' <summary>
    ''' Closes the children last first until none are left, then saves only data that came from a
    ''' writable, non-demo file.
    ''' </summary>
    Private Sub SaveDataAndCloseAllMDIForms()
        ' =================================
        While MdiChildren.Length > 0
            MdiChildren(MdiChildren.Length - 1).Close()
        End While
        If MyState.IsDataLoaded AndAlso Not MyState.IsDemoData AndAlso Not MyState.CurrentFilePathIsReadOnly Then
            ' The save goes through the menu item's click so it follows the same path as a
            ' user-chosen Save.
            msiSave.PerformClick()
        End If
    End Sub
#End Region
#Region "Private events handlers involved in File handling"
    ''' <summary>
    ''' Each MDI child is sized to the client area less the left panel and menu strip, each less 4
    ''' more pixels; e.g. a 1000×700 client with a 200-wide panel and a 24-high menu gives children
    ''' of 796×672.
    ''' </summary>
    Friend Sub MDIform_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        '============================

        Try
            Dim si As Size = Me.ClientSize
            si.Width -= Me.tlpLeft.Width
            si.Width -= 4
            si.Height -= Me.miMain.Height
            si.Height -= 4
            For Each form As Form In Me.MdiChildren
                form.Size = si
            Next
        Catch ex As Exception
            ErrorMessage("MDIform - MDIform_Resize", ex)
        End Try
    End Sub

#End Region
#End Region

    ''' <summary>
    ''' The File menu's contents are worked out again on every opening, so they always match the
    ''' current load, debug and admin state.
    ''' </summary>
    Private Sub miFile_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles miFile.DropDownOpening
        ' ===============================================================================================================
        ' This sub triggers whenever the user clicks on the main file item in the menu strip
        Try
            Me.SetupMostRecentFileMenu()
            Me.msiNew.Visible = True
            Me.msiOpen.Visible = True
            Me.msiOpenISAF.Visible = State.IsDebug
            ' Visibility counts every stored recent path, while the submenu lists only existing
            ' ones, so the item can show but be disabled when all listed files are gone.
            Me.msiRecentFiles.Visible = State.RecentFiles.Length > 0
            Me.msiArchive.Visible = MyState.IsDataLoaded
            ' Mk.1 archiving is offered only in debug builds, and only when data is loaded.
            Me.msiArchiveAsMk1.Visible = State.IsDebug AndAlso MyState.IsDataLoaded
            Me.msiSaveAs.Visible = MyState.IsDataLoaded
            Me.msiSave.Visible = MyState.IsDataLoaded
            Me.msiCloseFile.Visible = MyState.IsDataLoaded
            If MyState.AdminLoggedIn Then
                Me.msiAdminLogin.Text = "Log out as administrator"
            Else
                Me.msiAdminLogin.Text = "Log in as administrator"
            End If
            ' Brings the admin menu items into line with the buttons before the menu is shown.
            Me.AlignEnablingOfMenuItemsToButtons()
        Catch ex As Exception
            ErrorMessage("MDIform - miFile_DropDownOpening", ex)
        End Try
    End Sub

    ''' <summary>
    ''' A change of admin login alters which buttons are allowed, so the whole form setup is run
    ''' again.
    ''' </summary>
    Private Sub MyState_AdminLoggin(ByVal LoggedIn As Boolean) Handles MyState.AdminLogginChanged
        ' ========================================================================================
        ' We need to know when states alters the loggedin state as this also needs to trigger the menus looking again.
        Try
            Me.SetupMDIForm()
        Catch ex As Exception
            ErrorMessage("MDIform - MyState_AdminLoggin", ex)
        End Try
    End Sub

    ''' <summary>
    ''' A new file changes the title, the data-loaded flag and the race count, all of which
    ''' SetupMDIForm reads.
    ''' </summary>
    Private Sub MyState_FileOpened(ByVal NewPath As String) Handles MyState.FileOpened
        ' ================================================================================
        ' Whenever a new file is opened we want to ensure that the buttons etc are all reset  
        Try
            Me.SetupMDIForm()
        Catch ex As Exception
            ErrorMessage("MDIform - MyState_FileOpened", ex)
        End Try
    End Sub

#Region "Form-wide commands"
    ''' <summary>
    ''' Choosing races can change what the buttons allow, so the form setup is run again.
    ''' </summary>
    Private Sub MyState_RacesChosen(ByVal NumberChosen As Integer) Handles MyState.RacesChosen
        ' =========================================================================================================
        ' We need to know when states objects decides that races have been (de)selected
        Try
            Me.SetupMDIForm()
        Catch ex As Exception
            ErrorMessage("MDIform - MyState_RacesChosen", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Central refresh run after login changes, file opens and race choices: it sets the title,
    ''' pins children to the top-left corner, sets the login text and each button's Enabled, then
    ''' mirrors the buttons onto the menus.
    ''' </summary>
    Friend Sub SetupMDIForm()
        ' ============================================
        Try
            'Check out what level of debugging we want
            If State.IsDebug Then
                Me.tlpLeft.BackColor = Color.Pink
                Me.Text = "RENDALOR's Race Results - Debug Version"
            Else
                Me.Text = "RENDALOR's Race Results"
            End If
            'Set the titlebar at the top of the forms.
            '*******************************************
            If MyState.IsDataLoaded And Not MyState.IsDemoData Then
                Me.Text += String.Format(" - {0}", MyState.GetCurrentFilePathLimitedCharacters(90))
                If MyState.CurrentFilePathIsReadOnly Then
                    Me.Text += " (read only)"
                End If
            ElseIf MyState.IsDataLoaded Then
                Me.Text += " - Demonstration data (read only)"
            Else
                Me.Text += " - Please open a file"
            End If
            'Make sure the designated forms are positioned at the top left
            For Each form As Form In Me.MdiChildren
                form.Left = 0
                form.Top = 0
            Next
            If MyState.AdminLoggedIn Then
                Me.btnAdminLogin.Text = "Log out as administrator"
            Else
                Me.btnAdminLogin.Text = "Log in as administrator"
            End If
            ' Choosing races also needs at least one row in the races table, so an empty loaded
            ' file leaves it disabled.
            Me.btnROChooseRaces.Enabled = MyState.IsDataLoaded AndAlso MyState.MyHRRDB.tblRaces.Count > 0
            Me.btnAdminClassRegister.Enabled = MyState.IsDataLoaded AndAlso MyState.AdminLoggedIn
            Me.btnAdminBoatRegister.Enabled = MyState.IsDataLoaded AndAlso MyState.AdminLoggedIn
            Me.btnAdminRaceSchedule.Enabled = MyState.IsDataLoaded AndAlso MyState.AdminLoggedIn
            Me.btnAdminTandemSeries.Enabled = MyState.IsDataLoaded AndAlso MyState.AdminLoggedIn
            Me.btnAdminReviewSeries.Enabled = MyState.IsDataLoaded AndAlso MyState.AdminLoggedIn
            Me.btnAdminReviewDate.Enabled = MyState.IsDataLoaded AndAlso MyState.AdminLoggedIn
            ' Setup needs only an admin login, not loaded data, so it works before any file is
            ' opened.
            Me.btnAdminSetup.Enabled = MyState.AdminLoggedIn
            ' CRS upload, SailRacer upload and both analyses are open to non-admins when the
            ' matching State.Allow flag is set; all of them still need loaded data.
            Me.btnUploadToCRS.Enabled = MyState.IsDataLoaded _
                        AndAlso (State.AllowCRS OrElse MyState.AdminLoggedIn)
            Me.btnMakeWebSite.Enabled = MyState.IsDataLoaded AndAlso MyState.AdminLoggedIn
            Me.btnUploadToSailracer.Enabled = MyState.IsDataLoaded _
                        AndAlso (State.AllowSailRacer OrElse MyState.AdminLoggedIn)
            Me.btnAnalyseTurnouts.Enabled = MyState.IsDataLoaded _
                        AndAlso (State.AllowAnalysis OrElse MyState.AdminLoggedIn)
            Me.btnAnalyseHandicaps.Enabled = MyState.IsDataLoaded _
                        AndAlso (State.AllowAnalysis OrElse MyState.AdminLoggedIn)

            Me.AlignEnablingOfMenuItemsToButtons()
            Me.Refresh()
            Me.miDebug.Visible = State.IsDebug

        Catch e As Exception
            ErrorMessage("MDIform - SetupMDIForm", e)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the user chose to download now; the caller then closes the main form.
    ''' </summary>
    Private Function DownloadNewVersion() As Boolean
        ' ===========================================
        ' First returns a boolean to indicate if downloading a new version of this program is required 
        '(based on comparing the version file at the download site with the one used by the current EXE file 
        ' Then if a download is required pops up the dialogue.
        '  If the dialogue result is to download (now), then a web-browser is used to download the installer
        Try
            Dim TriggerDownload As Boolean = False

            Dim ThisVersion As System.Version = State.RENDALORVersion
            If DownLoadRequired(ThisVersion) Then
                ' The dialogue starts with "Now" selected and reports the user's choice back
                ' through UpgradeOption.
                Dim dwnldFrm As New UpgradeDialogue(ThisVersion, DownloadURL)
                dwnldFrm.UpgradeOption = UpgradeDialogue.UpgradeOptions.Now
                Using dwnldFrm
                    dwnldFrm.ShowDialog()
                    Select Case dwnldFrm.UpgradeOption
                        Case UpgradeDialogue.UpgradeOptions.Now
                            TriggerDownload = True
                            ' The link is put on the clipboard as well as handed to Process.Start,
                            ' so the user still has it if the launch opens nothing.
                            My.Computer.Clipboard.SetText(DownloadURL)
                            Using p As New Process()
                                p.StartInfo.FileName = DownloadURL
                                p.Start()
                            End Using
                        ' Zeroing the suppression version means any newer server version will
                        ' prompt again.
                        Case UpgradeDialogue.UpgradeOptions.AskAgain
                            State.NoUpgradeBelowMajorVersion = 0
                            State.NoUpgradeBelowMinorVersion = 0
                        Case Else  ' UpgradeOptions.Never
                            ' "Never" records the server's current version, so DownLoadRequired
                            ' stays silent until a higher version appears.
                            State.NoUpgradeBelowMajorVersion = MyState.LatestVersionOnServerMajor
                            State.NoUpgradeBelowMinorVersion = MyState.LatestVersionOnServerMinor
                    End Select
                End Using
            End If
            Return TriggerDownload
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Example: installed 3.2 and server 3.5 gives True from the first test; with the suppression
    ''' set to 3.5 the second test turns it back to False, and with 0.0 it stays True.
    ''' </summary>
    Private Function DownLoadRequired(ByVal ThisVersion As System.Version) As Boolean
        ' =============================================================================
        ' Returns True if the version number of this installed programme is less than
        ' than the program installer available at the site given by RENDALOR.TALTETO.My.Resources.DownloadURL
        ' After that the promgram reads from states whether the user has elected to not download 
        ' versions lower than a given number This represents to allow "backwards" compatibility if the prog
        ' has crashed on some computers.
        Dim R As Boolean = False

        ' The comparison uses only Major and Minor; build and revision numbers never trigger an
        ' upgrade.
        If ThisVersion.Major < MyState.LatestVersionOnServerMajor Then
            R = True
        ElseIf ThisVersion.Major = MyState.LatestVersionOnServerMajor AndAlso ThisVersion.Minor < MyState.LatestVersionOnServerMinor Then
            R = True
        End If
        If R Then
            ' Server versions at or below the stored "no upgrade below" version are ignored.
            If MyState.LatestVersionOnServerMajor < State.NoUpgradeBelowMajorVersion Then
                R = False
            ElseIf MyState.LatestVersionOnServerMajor = State.NoUpgradeBelowMajorVersion AndAlso _
                    MyState.LatestVersionOnServerMinor <= State.NoUpgradeBelowMinorVersion Then
                R = False
            End If
        End If
        ' No upgrade is offered while the current file is read-only, whatever the versions.
        If MyState.CurrentFilePathIsReadOnly Then R = False

        Return R
    End Function
#End Region

#Region "Admin menu option in File"

    ''' <summary>
    ''' With no admin password set and reminders not suppressed, the user is first offered the
    ''' chance to set one, and saying Yes both stores it and logs in.
    ''' </summary>
    Private Sub LoginAdmin()
        ' ===================
        ' In Release 4 the state is associated with whether we are logged in as admin.
        If String.Compare(State.AdminPassword, String.Empty) = 0 AndAlso Not State.SuppressAdminPasswordReminder Then
            Using frm As New AdminPasswordDialogue
                If frm.ShowDialog() = DialogResult.Yes Then
                    State.AdminPassword = MDIform.GetNewAdminPassword()
                    MyState.AdminLoggedIn = True
                End If
            End Using
        End If

        ' With the password still empty (reminder declined or suppressed) login is granted without
        ' a prompt; otherwise the login dialogue must return OK.
        If Not MyState.AdminLoggedIn Then
            If String.Compare(State.AdminPassword, String.Empty) = 0 Then
                MyState.AdminLoggedIn = True
            Else
                Using frm As New LoginAdminDialogue(State.AdminPassword)
                    If frm.ShowDialog() = DialogResult.OK Then
                        MyState.AdminLoggedIn = True
                    End If
                End Using
            End If
        End If
        'check to see if need to upgrade a version.
        If MyState.AdminLoggedIn Then
            ' The update check runs only after a successful admin login, and if a download was
            ' started the main form closes.
            If DownloadNewVersion() Then Me.Close()
        End If
    End Sub
#End Region

#Region "Debug menu options"
    ''' <summary>
    ''' Debug viewers open as MDI children, so they take part in the resize and top-left placement
    ''' applied to every child.
    ''' </summary>
    Private Sub msiDebug_ShowHRRDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiDebug_ShowHRRDB.Click
        ' =====================================================================================================================
        Try
            Dim frm As New Debug_ShowHRRDBForm()
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            ErrorMessage("MDIForm - msiDebug_ShowHRRDB_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the Name of every open MDI child in one message box.
    ''' </summary>
    Private Sub msiDebug_ShowMDICallStack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiDebug_ShowMDICallStack.Click
        ' ======================================================================================================================================
        ' List all the open MDI forms.
        Try
            Dim dbgMsg As String = String.Format("The following forms are open:{0}", vbCrLf)
            For Each form As Form In MdiChildren
                dbgMsg &= vbCrLf & form.Name
            Next
            MessageBox.Show(dbgMsg, State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ErrorMessage("MDIform - msiDebug_ShowMDICallStack_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' For every series' races, any race whose start time of day is after 04:30 is moved one hour
    ''' earlier, together with each of its result finish times; it runs on every click, so repeated
    ''' clicks shift the same rows again.
    ''' </summary>
    Private Sub msiDebug_Misc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msiDebug_Misc.Click
        ' ======================================================================================================================
        ' A convenient method to put "oncy-only" bits of code whilst debbuging.
        For Each s As HRRDB.tblSeriesRow In MyState.MyHRRDB.tblSeries
            For Each r As HRRDB.tblRacesRow In s.GetRacesByStartTimeDate(True)
                If r.StartTimeDate.TimeOfDay > New TimeSpan(4, 30, 0) Then
                    r.StartTimeDate = r.StartTimeDate.AddHours(-1)
                    For Each f As HRRDB.tblResultsRow In r.GettblResultsRows
                        f.FinishTime = f.FinishTime.AddHours(-1)
                    Next
                End If
            Next
        Next

    End Sub

    Private Sub msiDebug_ShowState_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles msiDebug_ShowState.Click
        ' =====================================================================================================================
        Try
            Dim frm As New Debug_StateForm()
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            ErrorMessage("MDIform - msiDebug_ShowState_Click", ex)
        End Try
    End Sub

    Private Sub msiDebug_ShowTempTables_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiDebug_ShowTempTables.Click
        ' =====================================================================================================================

        Try
            Dim frm As Debug_ShowTempTables = New Debug_ShowTempTables
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            ErrorMessage("MDIform - msiDebug_ShowTempTables_Click", ex)
        End Try
    End Sub

#End Region

#Region "Form related: Exit, Help, Register, About"
    Private Sub msiExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiExit.Click
        ' ============================================================================================
        Try
            Me.Close()
        Catch ex As Exception
            ErrorMessage("MDIform - msiExit_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends an F1 keystroke so that help is handled by whatever has focus, rather than by opening
    ''' help here.
    ''' </summary>
    Private Sub msiHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiHelp.Click
        ' ===========================================================================================
        Try
            My.Computer.Keyboard.SendKeys("{F1}")
        Catch ex As Exception
            ErrorMessage("MDIform - msiHelp_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the manual's path to Process.Start so the shell opens it with its associated program,
    ''' or reports where it was looked for.
    ''' </summary>
    Private Sub msiManual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiManual.Click
        ' ===============================================================================================
        Try
            If MyState.myComputer.FileSystem.FileExists(State.RENDALORManualFile) Then
                Using p As New Process()
                    p.StartInfo.FileName = State.RENDALORManualFile
                    p.Start()
                End Using
            Else
                MessageBox.Show(String.Format("Cannot find the manual at '{0}'", State.RENDALORManualFile), _
                                State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ErrorMessage("msiManual_Click", ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all the admin and tool menu items; each forwards to its matching button's
    ''' click, so the button handlers hold all the behaviour.
    ''' </summary>
    Private Sub msiRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                msiWebSite.Click, msiHandicaps.Click, msiTurnouts.Click, msiSetup.Click, _
                msiHCRS.Click, msiReviewDate.Click, msiReviewSeries.Click, msiSailRacer.Click, _
                msiRaceSchedule.Click, msiClassRegister.Click, msiTandem.Click, _
                msiBoatRegister.Click
        ' =============================================================================================================

        Try
            ' Nothing is forwarded unless Misc.IsEnabledMenuItem accepts the sender.
            If Misc.IsEnabledMenuItem(sender) Then
                If sender Is msiClassRegister Then
                    ' Class register
                    Me.btnAdminClassRegister.PerformClick()
                ElseIf sender Is msiBoatRegister Then
                    ' Boat Register
                    Me.btnAdminBoatRegister.PerformClick()
                ElseIf sender Is msiRaceSchedule Then
                    ' Race schedule
                    Me.btnAdminRaceSchedule.PerformClick()
                ElseIf sender Is msiTandem Then
                    ' Tandem races
                    Me.btnAdminTandemSeries.PerformClick()
                ElseIf sender Is msiReviewSeries Then
                    ' Review series results
                    Me.btnAdminReviewSeries.PerformClick()
                ElseIf sender Is msiReviewDate Then
                    ' Review by date
                    Me.btnAdminReviewDate.PerformClick()
                ElseIf sender Is msiSetup Then
                    ' Setup
                    Me.btnAdminSetup.PerformClick()
                ElseIf sender Is msiHCRS Then
                    ' Uplod to CRS
                    Me.btnUploadToCRS.PerformClick()
                ElseIf sender Is msiWebSite Then
                    'website
                    Me.btnMakeWebSite.PerformClick()
                ElseIf sender Is msiSailRacer Then
                    ' Sail racer
                    Me.btnUploadToSailracer.PerformClick()
                ElseIf sender Is msiTurnouts Then
                    ' Turnout counts
                    Me.btnAnalyseTurnouts.PerformClick()
                ElseIf sender Is msiHandicaps Then
                    ' Handicap development
                    Me.btnAnalyseHandicaps.PerformClick()
                End If
            End If
        Catch ex As Exception
            ErrorMessage("MDIform - msiRegister_Click", ex)
        End Try
    End Sub

    Private Sub msiAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles msiAbout.Click
        ' =================================================================================================
        Try
            ' Passes the shared state object to the about form, which is shown modally.
            Dim F As AboutForm = New AboutForm(MyState)
            F.ShowDialog()
        Catch ex As Exception
            ErrorMessage("MDIform - msiAbout_Click", ex)
        End Try
    End Sub

#End Region
End Class
