Imports System.IO
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.FileInOut
Imports RENDALOR.TALTETO.UI

''' <summary>
''' 007 UI shell: the recent-files list kept in the settings, the file named on the
''' command line opened at start, the demonstration data and the settings of an older installation.
''' </summary>
Public Class UIShellTests
    Inherits TempFolderTest

    ''' <summary>
    ''' Snapshot of the shared recent-files setting, which several tests here overwrite; Dispose
    ''' puts it back so later tests and the user's settings see the value from before this test.
    ''' </summary>
    Private ReadOnly m_SavedRecentFiles As String

    ''' <summary>
    ''' The base constructor receives the "uishell_" prefix, and the recent-files snapshot is taken
    ''' before any test body can change State.RecentFiles.
    ''' </summary>
    Public Sub New()
        MyBase.New("uishell_")
        m_SavedRecentFiles = State.RecentFiles
    End Sub

    Public Overrides Sub Dispose()
        ' Restored before the base Dispose runs, so the setting is back even when a test fails
        ' partway.
        State.RecentFiles = m_SavedRecentFiles
        MyBase.Dispose()
    End Sub

    ''' <summary>The demonstration data as the program ships it (File > Open demonstration data).</summary>
    Private Function WriteDemoFile(ByVal name As String) As String
        ' The target sits in the test's own folder, and the returned path points at a full copy of
        ' the embedded resource whose name is built from State.DemoFile.
        Dim target As String = Path.Combine(m_Folder, name)
        Using resource As Stream = Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI." & State.DemoFile),
              out As FileStream = File.Create(target)
            ' The Using block closes both streams before the path is returned, so a caller reading
            ' the file sees every byte.
            resource.CopyTo(out)
        End Using
        Return target
    End Function

    <Fact>
    Public Sub RecentFilesAreNewestFirstAtMostFiveAndSkipReadOnlyAndMk1Files()
        ' Starting from an empty list means only this test's additions can appear in the result.
        State.RecentFiles = String.Empty
        Dim paths As New List(Of String)
        ' Six writable .hrrx files, one more than the list can hold, so the oldest must drop off.
        For i As Integer = 1 To 6
            Dim p As String = Path.Combine(m_Folder, $"club{i}.hrrx")
            File.WriteAllText(p, "<HRRDB />")
            paths.Add(p)
        Next
        Dim archive As String = Path.Combine(m_Folder, "old.fennezo")
        ' This file has the .fennezo extension and the older text content; the assertion below
        ' shows it never reaches the list.
        File.WriteAllText(archive, "Version 8.11")
        Dim readOnlyFile As String = Path.Combine(m_Folder, "archive.hrrx")
        File.WriteAllText(readOnlyFile, "<HRRDB />")
        File.SetAttributes(readOnlyFile, FileAttributes.ReadOnly)

        For Each p As String In paths
            State.AddToRecentFiles(p)
        Next
        State.AddToRecentFiles(archive)
        State.AddToRecentFiles(readOnlyFile)
        ' Opening a listed file again moves it to the top.
        State.AddToRecentFiles(paths(3))

        ' paths is zero-based, so the expected order is club4, then club6, club5 and club3;
        ' neither the .fennezo file nor the read-only file appears.
        Assert.Equal(New String() {paths(3), paths(5), paths(4), paths(2)}, State.GetRecentFileList().ToArray())
        ' The single most recent path must agree with the head of the list.
        Assert.Equal(paths(3), State.GetMostRecentFilePath())
    End Sub

    <Fact>
    Public Sub FileNamedOnTheCommandLineIsOpenedAtStart()
        ' A real club file, so the started program has readable data to open.
        Dim club As String = WriteDemoFile("club.hrrx")
        Dim home As String = Path.Combine(m_Folder, "home")
        Directory.CreateDirectory(home)
        ' CodeBase, not Location: the test runner may run a shadow copy of UI.exe without its parts.
        Dim exe As String = New Uri(GetType(SettingsXML).Assembly.CodeBase).LocalPath
        ' The exe path and the club path are each quoted, so a path with spaces stays one
        ' argument; UseShellExecute must be False for EnvironmentVariables to reach the child
        ' process.
        Dim psi As New ProcessStartInfo("mono", $"""{exe}"" ""{club}""") With {.UseShellExecute = False}
        ' A home of its own, so the run neither reads nor changes this user's settings.
        psi.EnvironmentVariables("HOME") = home
        ' With the XDG variables removed, the per-user config and data locations fall back to
        ' folders under the HOME set above.
        psi.EnvironmentVariables.Remove("XDG_CONFIG_HOME")
        psi.EnvironmentVariables.Remove("XDG_DATA_HOME")
        ' The reversion copy's name is the club file's name with "_Revert" before the extension,
        ' in the same folder.
        Dim reversion As String = Path.Combine(m_Folder, "club_Revert.hrrx")
        Using p As Process = Process.Start(psi)
            Try
                ' A file opened at start gets its reversion copy beside it (MDIform.OpenFile).
                Dim waited As New Stopwatch
                waited.Start()
                ' Polls every 250 ms and stops at whichever comes first: the copy appears, the
                ' program exits, or 90 seconds pass.
                While Not File.Exists(reversion) AndAlso Not p.HasExited AndAlso waited.Elapsed < TimeSpan.FromSeconds(90)
                    Threading.Thread.Sleep(250)
                End While
            Finally
                ' In the Finally block, so the GUI process is killed even when the wait throws.
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
        ' This check tells an opened file apart from a timeout or an early exit.
        Assert.True(File.Exists(reversion), "the file named on the command line was not opened")
        Assert.True(New FileInfo(reversion).IsReadOnly)
    End Sub

    <Fact>
    Public Sub DemonstrationDataOpensWithItsDemoRaceMovedToToday()
        Dim demo As String = WriteDemoFile("demo.hrrx")
        Dim data As New HRRDB
        ' A result other than Nothing marks a successful open.
        Assert.NotNull(SharedFileOps.OpenFile(demo, data))
        data.UpdateDemoDates()

        Assert.Equal(2, data.tblClasses.Count)
        Assert.True(data.tblBoats.Count >= 8)
        ' Demo races are picked out by their Notes text, with case ignored.
        Dim demoRaces = data.tblRaces.Where(Function(r) String.Equals(r.Notes, "demo race", StringComparison.OrdinalIgnoreCase)).ToList()
        Assert.NotEmpty(demoRaces)
        Assert.All(demoRaces, Sub(r) Assert.Equal(Date.Today, r.StartTimeDate.Date))
        ' Every race and its finishes moved together: the races keep their weekly spacing up to
        ' today and every finish stays on its race's day.
        Assert.All(data.tblRaces.Rows.Cast(Of HRRDB.tblRacesRow), Sub(r) Assert.InRange(r.StartTimeDate.Date, Date.Today.AddDays(-21), Date.Today))
        Assert.NotEmpty(data.tblResults)
        Assert.All(data.tblResults.Rows.Cast(Of HRRDB.tblResultsRow), Sub(x) Assert.Equal(x.tblRacesRow.StartTimeDate.Date, x.FinishTime.Date))
    End Sub

    <Fact>
    Public Sub SettingsOfAnOlderInstallationAreReadFromItsUserConfig()
        ' An older installation's user.config, in the .NET user-settings XML layout under the
        ' My.MySettings section.
        Dim config As String = Path.Combine(m_Folder, "user.config")
        File.WriteAllText(config,
            "<?xml version=""1.0"" encoding=""utf-8""?><configuration><userSettings><RENDALOR.TALTETO.UI.My.MySettings>" &
            "<setting name=""ClubName"" serializeAs=""String""><value>Old Harbour SC</value></setting>" &
            "<setting name=""AdminPassword"" serializeAs=""String""><value>tiller</value></setting>" &
            "<setting name=""FirstUse"" serializeAs=""String""><value>False</value></setting>" &
            "<setting name=""PrintBoatsInPursuitStartLists"" serializeAs=""String""><value>2</value></setting>" &
            "</RENDALOR.TALTETO.UI.My.MySettings></userSettings></configuration>")
        Dim older As New SettingsXML(config)
        Assert.Equal("Old Harbour SC", older.ClubName)
        Assert.Equal("tiller", older.AdminPassword)
        Assert.False(older.FirstUse)
        ' The stored 2 under PrintBoatsInPursuitStartLists is read into PursuitStartTimeOutputType
        ' as StartTimeForEachBoat.
        Assert.Equal(RENDALOR.TALTETO.Outputs.Enum_PursuitStartTimeOutputType.StartTimeForEachBoat, older.PursuitStartTimeOutputType)
    End Sub

    <Fact>
    Public Sub SettingsNeverSetAreSavedOnExitWithTheirDefaults()
        ' The Shutdown event saves My.Settings; the provider writes each setting's SerializedValue.
        GetType(RENDALOR.TALTETO.UI.My.MyApplication).GetMethod("OnShutdown", Any).Invoke(New RENDALOR.TALTETO.UI.My.MyApplication(), Nothing)
        ' The defaults were never assigned, yet their serialized forms are present after the save:
        ' "120/30" here and "5/4/1" below.
        Assert.Equal("120/30", State.MySettings.PropertyValues("DefaultTimeLimit").SerializedValue)
        Assert.Equal("5/4/1", State.MySettings.PropertyValues("DefaultStartSequence").SerializedValue)
    End Sub

    <Fact>
    Public Sub FileNewAsTheFirstActionLeavesTheDataRaisingItsEvents()
        Using mdi As New MDIform()
            ' The form is never shown, so its Load does not run; the State is attached by hand.
            mdi.MyState = New State(mdi)
            Dim filePath As String = Path.Combine(m_Folder, "new.hrrx")
            ' With no form to keep and a file path given, the New command's file dialogue is
            ' answered with filePath and its Save button.
            AnsweringDialogues(Nothing, filePath, Sub() Handler(mdi, "msiNew_Click", Nothing, EventArgs.Empty))
            Assert.Equal(filePath, mdi.MyState.CurrentFilePath)
            ' The data's own rules run: a handicap over 3.0 is stored as 3.0.
            Dim hcap As HRRDB.tblHcapsRow = mdi.MyState.MyHRRDB.tblBoats.NewBoat().AddToClass(mdi.MyState.MyHRRDB.tblClasses.AddNewClass())
            hcap.Handicap = 3.5
            Assert.Equal(3.0, hcap.Handicap)
        End Using
    End Sub

    <Fact>
    Public Sub ArchiveLeavesTheOpenFilesReversionCopy()
        Using mdi As New MDIform()
            mdi.MyState = New State(mdi)
            Dim club As String = WriteDemoFile("club.hrrx")
            ' OpenFile is non-public; opening the club file is what creates club_Revert.hrrx
            ' beside it.
            GetType(MDIform).GetMethod("OpenFile", Any).Invoke(mdi, {club})
            ' Handler passes the archive path and True as SaveInFile's two arguments.
            Handler(mdi, "SaveInFile", Path.Combine(m_Folder, "archive.hrrx"), True)
            Assert.True(File.Exists(Path.Combine(m_Folder, "club_Revert.hrrx")))
            Assert.True(New FileInfo(Path.Combine(m_Folder, "archive.hrrx")).IsReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub ExitWithAnotherWindowOpenClosesItAndFinishesTheCloseSteps()
        Using mdi As New MDIform()
            mdi.MyState = New State(mdi)
            ' A plain, non-modal window, not owned by the main form, standing in for a second open
            ' window.
            Dim preview As New Form()
            preview.Show()
            ' The close handler gets a UserClosing reason with Cancel False; every modal prompt
            ' raised during it is closed, since no file path is given.
            AnsweringDialogues(Nothing, Nothing, Sub() Handler(mdi, "MDIform_FormClosing", mdi, New FormClosingEventArgs(CloseReason.UserClosing, False)))
            Assert.True(preview.IsDisposed)
            ' The last close step disposes MyState, which lets its data go.
            Assert.Null(mdi.MyState.MyHRRDB)
        End Using
    End Sub

    <Fact>
    Public Sub FileMenuComesBackWhenTheLastScreenCloses()
        ' IsFirstUse is shared, so its value is saved here and restored in the Finally.
        Dim firstUse As Boolean = State.IsFirstUse
        State.IsFirstUse = False
        Try
            Using mdi As New MDIform()
                ' The main form must be shown before it can host the MDI child below.
                mdi.Show()
                Dim screen As New Form With {.MdiParent = mdi}
                screen.Show()
                ' DoEvents lets the queued activation messages run, so the menu state is updated
                ' before it is read.
                Application.DoEvents()
                Assert.False(mdi.miFile.Enabled)
                screen.Close()
                Application.DoEvents()
                Assert.True(mdi.miFile.Enabled, "File menu still greyed after the last screen closed")
            End Using
        Finally
            State.IsFirstUse = firstUse
        End Try
    End Sub

End Class
