' Holds the state the user interface shares: the open database and its file path, the races the
' user has picked, the reference and temporary tables, and typed wrappers over the saved user
' settings. An instance is built around the MDI form and a new HRRDB, hands that database to
' TempTables, and raises events when the admin login, the open file, the race selection or the
' active child form changes. Most shared properties read and write My.Settings, often trimming,
' clamping or checking values on the way in or out. Recent files and per-document print layouts
' are kept as delimited strings and rebuilt into a list or into printer settings on each read.
' Disposing the instance writes the poor-performance threshold back to settings and disposes the
' objects the instance created.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.Outputs
Imports RENDALOR.TALTETO.Outputs.RENDALORPrinterSettings
Imports System.Drawing.Printing

''' <summary>
''' An instance owns the database, tables, CRS and info objects it creates and disposes them in
''' Dispose. The shared members need no instance and act on My.Settings, which every instance and
''' caller share.
''' </summary>
Friend Class State
    Implements IDisposable

    ''' <summary>
    ''' Caps the recent-files list at five paths. GetCurrentFilePathLimitedCharacters also subtracts
    ''' this value, so changing it changes how that method shortens paths.
    ''' </summary>
    Private Const RecentFilesLength As Integer = 5

    ''' <summary>
    ''' Every step runs inside one Try. If any step throws, the error is shown through
    ''' Misc.ErrorMessage and the object is still returned, with the fields of the later steps left
    ''' at Nothing, False or zero.
    ''' </summary>
    Friend Sub New(ByVal frmMDI As MDIform)
        Try
            ' The threshold is loaded from settings here, and Dispose writes
            ' MyHRRDB.thresholdPoorPerformer back, so a change made to the database during a
            ' session is kept for the next run.
            MyHRRDB = New HRRDB With {.thresholdPoorPerformer = My.Settings.ProgressiveHcapPoorPerformanceThreshold}
            m_CurrentFilePath = String.Empty
            m_MyRefTables = New RefTables()
            ' Populate runs once. The field is ReadOnly, so these same tables serve the whole life
            ' of the instance.
            MyRefTables.Populate()
            m_MyTempTables = New TempTables()
            ' TempTables gets the database created above, so this step must come after that one;
            ' both then refer to the same HRRDB until Dispose.
            MyTempTables.thisHRRDB = MyHRRDB
            ' Going through the property raises AdminLogginChanged, but no handler can be attached
            ' while the constructor is still running, so nobody receives this first event.
            AdminLoggedIn = False
            m_RacesSelected = New List(Of HRRDB.tblRacesRow)
            m_MyMDIForm = frmMDI
            Wind = "unk/0/0"
            ROname = String.Empty
            RYAPY_FTPAddress = String.Empty
            RYAPY_FTPLogin = String.Empty
            RYAPY_FTPPassword = String.Empty
            ' Both parts of the server version start at -1 and keep that value until something
            ' assigns them.
            LatestVersionOnServerMajor = -1
            LatestVersionOnServerMinor = -1
        Catch ex As Exception
            Misc.ErrorMessage("State - New", ex)
        End Try
    End Sub

#Region "Events, objects & variables"

#Region "Events"
    ''' <summary>
    ''' Raised on every assignment to AdminLoggedIn, even when the value does not change.
    ''' </summary>
    Friend Event AdminLogginChanged(ByVal LoggedIn As Boolean)
    ''' <summary>
    ''' Raised from the MdiChildActivate handler below, so it fires each time the MDI form reports a
    ''' child being activated or closed.
    ''' </summary>
    Friend Event ChildFormLoaded()
    ''' <summary>
    ''' Carries the trimmed path that was stored, or an empty string when the path is cleared.
    ''' </summary>
    Friend Event FileOpened(ByVal NewPath As String)
    ''' <summary>
    ''' Carries the total number of selected races after an add, or 0 after a clear.
    ''' </summary>
    Friend Event RacesChosen(ByVal NumberChosen As Integer)
#End Region

    Private m_AdminLoggedIn As Boolean
    Private m_CurrentFilePath As String
    ''' <summary>
    ''' Created on first read of MyCRS and disposed in Dispose; Nothing until then.
    ''' </summary>
    Private m_RENDALORMyCRS As CRSIF
    ''' <summary>
    ''' Created on first read of myRENDALORInfo and disposed in Dispose; Nothing until then.
    ''' </summary>
    Private m_myRENDALORInfo As RENDALORInfoIF
    ''' <summary>
    ''' WithEvents lets the handler in DataOperations forward the form's MdiChildActivate as
    ''' ChildFormLoaded.
    ''' </summary>
    Private WithEvents m_MyMDIForm As MDIform
    Private ReadOnly m_MyRefTables As RefTables
    Private ReadOnly m_MyTempTables As TempTables
    Private ReadOnly m_RacesSelected As List(Of HRRDB.tblRacesRow)
    ''' <summary>
    ''' Stays Nothing if constructing the dictionary throws, and each read of StandardBoatTypeDict
    ''' then tries again.
    ''' </summary>
    Private m_StandardBoatTypeDict As BoatTypeDictionary
    Friend WithEvents MyHRRDB As HRRDB
    ''' <summary>
    ''' Created on first read of myComputer and kept; Dispose does not touch it.
    ''' </summary>
    Private m_Computer As Devices.Computer
#End Region

#Region "Add & Find Data"

    ''' <summary>
    ''' A race is added only when that same row object is not already in the list, so repeats are
    ''' skipped and races stay in the order they were first added. The event reports the new total,
    ''' not the number added. With three selected and a list of two, one of which is already
    ''' present, the total becomes four and RacesChosen(4) is raised. The event is raised even when
    ''' nothing new was added.
    ''' </summary>
    Friend Sub AddToRacesSelected(ByVal raceList As List(Of HRRDB.tblRacesRow))

        For Each race In raceList
            If Not RacesSelected.Contains(race) Then
                RacesSelected.Add(race)
            End If
        Next
        RaiseEvent RacesChosen(RacesSelected.Count)
    End Sub

    ''' <summary> Adds a path to the Recent Files Settings.Default Value.  </summary>
    ''' <param name="ThisPath"></param>
    ''' <remarks></remarks>
    Friend Shared Sub AddToRecentFiles(ByVal ThisPath As String)
        ' The path is trimmed first so the Contains check below matches the trimmed paths read
        ' back from the setting. The match is case-sensitive, so two spellings that differ only in
        ' case are kept as separate entries.
        ThisPath = Trim(ThisPath)

        ' The list read back already leaves out missing, read-only and .fennezo files, so
        ' rewriting the setting below removes them from the stored string as well.
        Dim RFList As List(Of String) = GetRecentFileList()

        If RFList.Contains(ThisPath) Then
            RFList.Remove(ThisPath)
        End If
        ' Insert at 0 makes this path the newest. A path that was already present has been removed
        ' above, so it moves to the front instead of appearing twice.
        RFList.Insert(0, ThisPath)

        ' Cuts the oldest entries from the end. Example: five stored paths plus a new one make
        ' six, so one entry is removed at index 5 and the oldest path drops out.
        If RFList.Count > RecentFilesLength Then
            Dim NumToRemove As Integer = RFList.Count - RecentFilesLength
            RFList.RemoveRange(RFList.Count - NumToRemove, NumToRemove)
        End If

        ' SetRecentFileList reverses the newest-first list, so the stored string stays oldest
        ' first, as GetRecentFileList expects.
        My.Settings.RecentFiles = SetRecentFileList(RFList)
    End Sub

    ''' <summary>
    ''' Raises RacesChosen with 0 even when the list was already empty.
    ''' </summary>
    Friend Sub ClearRacesSelected()
        RacesSelected.Clear()
        RaiseEvent RacesChosen(0)
    End Sub

    ''' <summary> Returns whether there are data available to process. </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function IsDataLoaded() As Boolean
        ' True when CurrentFilePath is non-empty or IsDemoData is set, so demo data count as
        ' loaded even when no path is stored.
        Return String.Compare(CurrentFilePath, String.Empty, False) <> 0 OrElse IsDemoData
    End Function

    ''' <summary> Returns whether the user should be prompted to save when newdata are opened. </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function IsDataLoadedAndChanged() As Boolean
        ' AndAlso skips HasBeenChanged when nothing is loaded, so a change flag on an empty state
        ' never causes a save prompt.
        Return IsDataLoaded() AndAlso MyHRRDB.HasBeenChanged
    End Function

    ''' <summary>
    ''' Returns the newest path that still passes the filters in GetRecentFileList, or an empty
    ''' string when no path does.
    ''' </summary>
    Friend Shared Function GetMostRecentFilePath() As String
        Dim rf As List(Of String) = GetRecentFileList()
        If rf.Count < 1 Then Return String.Empty
        Return rf(0)
    End Function

    ''' <summary>
    ''' The setting holds paths oldest first, separated by ";", and this reads them backwards, so
    ''' the list comes back newest first. A path is left out if its file no longer exists, if it is
    ''' read-only or if its extension is .fennezo in any case. An empty setting gives an empty list.
    ''' </summary>
    Friend Shared Function GetRecentFileList() As List(Of String)
        Dim paths() As String = RecentFiles.Split(";"c)
        Dim ValidList As New List(Of String)
        For i = paths.Length - 1 To 0 Step -1
            ' Entries are trimmed, so spaces around the ";" separators in the stored string do not
            ' matter.
            Dim path = Trim(paths(i))
            If My.Computer.FileSystem.FileExists(path) Then
                Dim fInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(path)
                If Not fInfo.IsReadOnly AndAlso String.Compare(fInfo.Extension, ".fennezo", True) <> 0 Then
                    ValidList.Add(path)
                End If
            End If
        Next
        Return ValidList
    End Function

    ''' <summary>
    ''' Returns the path unchanged when it fits. Example with 20 and
    ''' "C:\Clubs\Sailing\Results\summer.rdx", which has 35 characters: "C:\" plus ".." plus the
    ''' last 15 characters gives "C:\..ults\summer.rdx", exactly 20 characters. An empty path comes
    ''' back empty.
    ''' </summary>
    Friend Function GetCurrentFilePathLimitedCharacters(ByVal NumberOfCharacters As Integer) As String
        Dim Res As String
        Dim DPath As String = CurrentFilePath
        If DPath.Length <= NumberOfCharacters Then
            Res = DPath
        Else
            ' The three leading characters and ".." take five places, which is why
            ' RecentFilesLength is subtracted from the count taken from the end. When five or
            ' fewer characters are allowed, the path is simply cut to that many leading
            ' characters.
            If NumberOfCharacters > RecentFilesLength Then
                Res = String.Format("{0}..{1}",
                                       Left(DPath, 3),
                                       Right(DPath, NumberOfCharacters - RecentFilesLength))
            Else
                Res = Left(DPath, NumberOfCharacters)
            End If
        End If
        Return Res
    End Function

    ''' <summary>
    ''' Joins the paths in reverse order with ";" and no spaces, trimming each one. Example: the
    ''' newest-first list {b, a} gives "a;b", and an empty list gives an empty string.
    ''' </summary>
    Private Shared Function SetRecentFileList(ByVal PathList As List(Of String)) As String
        Dim Res As String = String.Empty
        Dim first As Boolean = True
        For i = PathList.Count - 1 To 0 Step -1
            Dim path = PathList(i)
            If Not first Then
                Res &= ";"
            End If
            first = False
            Res &= Trim(path)
        Next

        Return Res
    End Function

#End Region

#Region "Properties"

    Friend Property AdminLoggedIn As Boolean
        Get
            Return m_AdminLoggedIn
        End Get
        Set(ByVal value As Boolean)
            ' The event fires on every set, including the assignment made in the constructor.
            m_AdminLoggedIn = value
            RaiseEvent AdminLogginChanged(value)
        End Set
    End Property

    Friend Property AdminReviewSeriesForm_ShowOnlySelectedClasses As Boolean

    Friend Property CRS_ClubKey As Integer

    ''' <summary>
    ''' Setting this property marks the database as unchanged and raises FileOpened. An empty or
    ''' Nothing value clears the path, and a path that does not exist throws a RendalorException and
    ''' leaves the current value as it was.
    ''' </summary>
    Friend Property CurrentFilePath As String
        Get
            Return m_CurrentFilePath
        End Get
        Set(ByVal value As String)
            ' Nothing and "" both clear the path. The change flag is reset and listeners get an
            ' empty path, so IsDataLoaded turns False unless IsDemoData is set.
            If String.IsNullOrEmpty(value) Then
                m_CurrentFilePath = String.Empty
                MyHRRDB.SetUnchanged()
                RaiseEvent FileOpened(String.Empty)
            ElseIf My.Computer.FileSystem.FileExists(value) Then
                m_CurrentFilePath = Trim(value)
                Dim fInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(CurrentFilePath)
                ' IsDemoData has to be set before this property is assigned, or a demo file will
                ' be added to the recent list. Read-only and .fennezo files are opened but are never
                ' remembered.
                If Not IsDemoData AndAlso Not fInfo.IsReadOnly AndAlso String.Compare(fInfo.Extension, ".fennezo", True) <> 0 Then
                    AddToRecentFiles(value)
                End If
                ' The change flag is reset after the path is stored and before FileOpened is
                ' raised, so handlers of FileOpened run after the reset.
                MyHRRDB.SetUnchanged()
                RaiseEvent FileOpened(CurrentFilePath)
            Else
                ' When the file is missing, nothing is stored, the database flag is left as it was
                ' and no event is raised.
                Throw New RendalorException(String.Format("File {0} does not exist.", value))
            End If
        End Set
    End Property

    ''' <summary>
    ''' False when no file is open or the file no longer exists.
    ''' </summary>
    Friend ReadOnly Property CurrentFilePathIsReadOnly As Boolean
        Get
            Dim Res As Boolean = False
            If My.Computer.FileSystem.FileExists(CurrentFilePath) Then
                Res = My.Computer.FileSystem.GetFileInfo(CurrentFilePath).IsReadOnly
            End If
            Return Res
        End Get
    End Property

    Friend ReadOnly Property CurrentlyOpenFileIsMk1 As Boolean
        Get
            ' Only the final character is tested, in either case. An empty path also gives True.
            Return Not CurrentFilePath.EndsWith("x") AndAlso Not CurrentFilePath.EndsWith("X")
        End Get
    End Property

    Friend Shared ReadOnly Property DefaultStartSequenceString As String
        Get
            Return "5/4/1"
        End Get
    End Property

    Friend Shared ReadOnly Property DefaultTimeLimitString As String
        Get
            Return "120/60"
        End Get
    End Property

    Friend Shared ReadOnly Property RENDALORVersion As Version
        Get
            ' The version of the running assembly, unlike RENDALORVersionOfOpenFile, which is read
            ' from the open data.
            Return MyAssemblyInfo.Version
        End Get
    End Property

    Friend ReadOnly Property RENDALORVersionOfOpenFile As Version
        Get
            Dim Major As Integer = 0
            Dim Minor As Integer = 0
            Dim Build As Integer = 0
            Dim Revision As Integer = 0
            ' Reads the "Version" meta item of the open data. An empty or missing value gives
            ' 0.0.0.0.
            Dim VersionString As String = MyHRRDB.tblMetaInfo.GetMetaItemValue("Version")
            If Not String.IsNullOrEmpty(VersionString) Then
                Dim Parts() As String = VersionString.Split("."c)
                If Parts.Length >= 1 Then
                    Integer.TryParse(Parts(0), Major)
                End If
                If Parts.Length >= 2 Then
                    Integer.TryParse(Parts(1), Minor)
                End If
                If Parts.Length >= 3 Then
                    Integer.TryParse(Parts(2), Build)
                End If
                If Parts.Length >= 4 Then
                    Integer.TryParse(Parts(3), Revision)
                End If
            End If
            Return New Version(Major, Minor, Build, Revision)
        End Get
    End Property

    Friend Property IsConnectedToInternet As Boolean

    Friend Shared ReadOnly Property IsDebug As Boolean
        Get
            Return False
        End Get
    End Property

    Friend Property IsDemoData As Boolean

    Friend Property LatestVersionOnServerMajor As Integer

    Friend Property LatestVersionOnServerMinor As Integer

    Friend Shared ReadOnly Property MaxMinutesDelayForHeats As Integer
        Get
            Return 60
        End Get
    End Property

    ''' <summary>
    ''' Created on first read and then kept, so every caller shares one CRSIF until Dispose disposes
    ''' it.
    ''' </summary>
    Friend ReadOnly Property MyCRS As CRSIF
        Get
            If m_RENDALORMyCRS Is Nothing Then
                m_RENDALORMyCRS = New CRSIF(False)
            End If
            Return m_RENDALORMyCRS
        End Get
    End Property

    ''' <summary>
    ''' Created on first read and then kept, so every caller shares one instance until Dispose
    ''' disposes it.
    ''' </summary>
    Friend ReadOnly Property myRENDALORInfo As RENDALORInfoIF
        Get
            If m_myRENDALORInfo Is Nothing Then
                m_myRENDALORInfo = New RENDALORInfoIF()
            End If
            Return m_myRENDALORInfo
        End Get
    End Property

    Friend ReadOnly Property MyMDIForm As MDIform
        Get
            Return m_MyMDIForm
        End Get
    End Property

    Friend ReadOnly Property MyRefTables As RefTables
        Get
            Return m_MyRefTables
        End Get
    End Property

    Friend ReadOnly Property MyTempTables As TempTables
        Get
            Return m_MyTempTables
        End Get
    End Property

    ''' <summary>
    ''' Returns the live list, not a copy. A caller that changes it directly bypasses the duplicate
    ''' check and the RacesChosen event of AddToRacesSelected and ClearRacesSelected.
    ''' </summary>
    Friend ReadOnly Property RacesSelected As List(Of HRRDB.tblRacesRow)
        Get
            Return m_RacesSelected
        End Get
    End Property

    Friend Property ROname As String

    Friend Property RYAPY_FTPAddress As String

    Friend Property RYAPY_FTPLogin As String

    Friend Property RYAPY_FTPPassword As String

    Friend Property Wind As String

    Friend ReadOnly Property myComputer As Devices.Computer
        Get
            If m_Computer Is Nothing Then
                m_Computer = New Devices.Computer()
            End If
            Return m_Computer
        End Get
    End Property

#End Region

#Region "Read-only Settings"

    Friend Shared ReadOnly Property MyAssemblyInfo As ApplicationServices.AssemblyInfo
        Get
            Return My.Application.Info
        End Get
    End Property

    Friend Shared ReadOnly Property MySettings As My.MySettings
        Get
            Return My.Settings
        End Get
    End Property

    Friend Shared ReadOnly Property AnalyseHcaps_MinGoodPerformersDefault As Integer
        Get
            Return My.Settings.AnalyseHcaps_MinGoodPerformersDefault
        End Get
    End Property

    Friend Shared ReadOnly Property AnalyseHcaps_PoorPerfThresholdDefault As Integer
        Get
            Return My.Settings.AnalyseHcaps_PoorPerfThresholdDefault
        End Get
    End Property

    Friend Shared ReadOnly Property CRS_AdminURL As String
        Get
            Return MySettings.CRS_AdminURL
        End Get
    End Property

    Friend Shared ReadOnly Property CRS_MaxRacesInSeries As Integer
        Get
            Return My.Settings.CRS_MaxRacesInSeries
        End Get
    End Property

    ''' <summary>
    ''' The CRS status colours are fixed here. The handicap colours further down come from
    ''' My.Settings instead.
    ''' </summary>
    Friend Shared ReadOnly Property CRS_NotInLocalColour As Color
        Get
            Return Color.Red
        End Get
    End Property

    Friend Shared ReadOnly Property CRS_NotOnServerColour As Color
        Get
            Return Color.Yellow
        End Get
    End Property

    Friend Shared ReadOnly Property CRS_OutOfDateColour As Color
        Get
            Return Color.Blue
        End Get
    End Property

    Friend Shared ReadOnly Property CRS_PreviewURL As String
        Get
            Dim Res As String
            ' IsDebug returns False, so the server preview URL is the one returned.
            If IsDebug Then
                Res = My.Settings.CRS_LocalPreviewURL
            Else
                Res = My.Settings.CRS_ServerPreviewURL
            End If
            Return Res
        End Get
    End Property

    Friend Shared ReadOnly Property CRS_UpToDateColour As Color
        Get
            Return Color.Lime
        End Get
    End Property

    Friend Shared ReadOnly Property DemoFile As String
        Get
            Return My.Settings.DemoFile
        End Get
    End Property

    Friend Shared ReadOnly Property RENDALORHelpFile As String
        Get
            ' The help path is joined with a literal "\", while the manual path uses Path.Combine,
            ' which returns the setting by itself when that setting is a rooted path.
            Return String.Format("{0}\{1}", My.Application.Info.DirectoryPath, My.Settings.HelpFile)
        End Get
    End Property

    Friend Shared ReadOnly Property RENDALORManualFile As String
        Get
            Return IO.Path.Combine(My.Application.Info.DirectoryPath, My.Settings.ManualFile)
        End Get
    End Property

    Friend Shared ReadOnly Property NonStandardHcapColour As Color
        Get
            Return My.Settings.NonStandardHcapColour
        End Get
    End Property

    Friend Shared ReadOnly Property RYAPY_WebSiteURL2015 As String
        Get
            Return My.Settings.RYAPYWebSiteURL2015
        End Get
    End Property

    ''' <summary>
    ''' A failed construction is swallowed and leaves Nothing. The next read tries again, so callers
    ''' must handle Nothing.
    ''' </summary>
    Friend ReadOnly Property StandardBoatTypeDict As BoatTypeDictionary
        Get
            If m_StandardBoatTypeDict Is Nothing Then
                Try
                    m_StandardBoatTypeDict = New BoatTypeDictionary()
                Catch ex As Exception
                    m_StandardBoatTypeDict = Nothing
                End Try
            End If
            Return m_StandardBoatTypeDict
        End Get
    End Property

    Friend Shared ReadOnly Property StandardHcapColour As Color
        Get
            Return My.Settings.StandardHcapColour
        End Get
    End Property

    Friend Shared Property StaticWebSiteFolder As String
        Get
            Return My.Settings.StaticWebSiteFolder
        End Get
        Set(ByVal value As String)
            ' The trimmed folder is stored only if it exists; otherwise the setting is cleared.
            ' The getter therefore returns either an empty string or a folder that existed when it
            ' was set.
            Dim Folder As String = Trim(value)
            If My.Computer.FileSystem.DirectoryExists(Folder) Then
                My.Settings.StaticWebSiteFolder = Folder
            Else
                My.Settings.StaticWebSiteFolder = String.Empty
            End If
        End Set
    End Property

    Friend Shared Property SuppressAdminPasswordReminder As Boolean
        Get
            Return My.Settings.SuppressAdminPasswordReminder
        End Get
        Set(ByVal value As Boolean)
            My.Settings.SuppressAdminPasswordReminder = value
        End Set
    End Property

    ''' <summary>
    ''' Only existing .gif or .jpg files are loaded, with the extension matched in any case; .png,
    ''' .jpeg and other formats give Nothing. Each read loads a new Image from disk, and
    ''' Image.FromFile keeps the file locked until that Image is disposed, so the caller owns the
    ''' Image and should dispose it.
    ''' </summary>
    Friend Shared ReadOnly Property TopLeftPrintImage As Image
        Get
            Dim Res As Image = Nothing
            Dim ImagePath As String = TopLeftPrintLogoPath
            If My.Computer.FileSystem.FileExists(ImagePath) Then
                Dim fInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(ImagePath)
                If String.Compare(LCase(fInfo.Extension), ".gif", False) = 0 OrElse String.Compare(LCase(fInfo.Extension), ".jpg", False) = 0 Then
                    Dim img As Image = Image.FromFile(ImagePath)
                    If img IsNot Nothing Then
                        Res = img
                    End If
                End If
            End If
            Return Res
        End Get
    End Property

    ''' <summary>
    ''' Follows the same rules as TopLeftPrintImage, for the right-hand logo path.
    ''' </summary>
    Friend Shared ReadOnly Property TopRightPrintImage As Image
        Get
            Dim Res As Image = Nothing
            Dim ImagePath As String = TopRightPrintLogoPath
            If My.Computer.FileSystem.FileExists(ImagePath) Then
                Dim fInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(ImagePath)
                If String.Compare(LCase(fInfo.Extension), ".gif", False) = 0 OrElse String.Compare(LCase(fInfo.Extension), ".jpg", False) = 0 Then
                    Dim img As Image = Image.FromFile(ImagePath)
                    If img IsNot Nothing Then
                        Res = img
                    End If
                End If
            End If
            Return Res
        End Get
    End Property

#End Region

#Region "DataOperations"

    ''' <summary>
    ''' Forwards every MdiChildActivate of the MDI form to ChildFormLoaded listeners, without
    ''' passing on which child is involved.
    ''' </summary>
    Private Sub m_MyMDIForm_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles m_MyMDIForm.MdiChildActivate

        RaiseEvent ChildFormLoaded()
    End Sub

    ''' <summary>
    ''' Normalises a stored print string so every saved layout has the same six-part shape; any
    ''' string without exactly six comma-separated parts becomes the default. Integer.TryParse
    ''' accepts surrounding spaces, but a margin that does not parse becomes 0, not 70. Orientation
    ''' is Landscape only on an exact, case-sensitive match after trimming; anything else becomes
    ''' Portrait. Example: "10,20,30,40,landscape,true" gives "10, 20, 30, 40, Portrait, True".
    ''' </summary>
    Private Shared Function verifyPrintSettings(ByVal ps As String) As String
        'Left, top, right, bottom, landscape, margins (mm)
        Const defaultSetting As String = "70, 70, 70, 70, Portrait, False"
        Dim Parts() As String = ps.Split(","c)
        If Parts.Length <> 6 Then Return defaultSetting

        Dim Left As Integer = 70
        Integer.TryParse(Parts(0), Left)
        Dim Top As Integer = 70
        Integer.TryParse(Parts(1), Top)
        Dim Right As Integer = 70
        Integer.TryParse(Parts(2), Right)
        Dim Bottom As Integer = 70
        Integer.TryParse(Parts(3), Bottom)
        Dim LandScape As String = "Portrait"
        If String.Compare(Trim(Parts(4)), "Landscape", False) = 0 Then LandScape = "Landscape"
        Dim useMargins As Boolean = False
        Boolean.TryParse(Parts(5), useMargins)

        Dim res As String = String.Format("{0}, ", Left)
        res &= String.Format("{0}, ", Top)
        res &= String.Format("{0}, ", Right)
        res &= String.Format("{0}, ", Bottom)
        res &= String.Format("{0}, ", LandScape)
        res &= useMargins.ToString

        Return res

    End Function

    ''' <summary>
    ''' Writes fixed values for the scoring system, start sequence, time limit and series switches
    ''' straight to the shared settings, so later reads of the Default properties return these
    ''' values.
    ''' </summary>
    Friend Shared Sub ResetDefaultScoring()
        DefaultScoringSystem = RENDALORBase.ScoringSystem.LP
        DefaultStartSequence = "5/4/1"
        DefaultTimeLimit = "120/30"
        DefaultSeriesSwitches = CType(8992, RENDALORBase.SeriesSwitches)
    End Sub

#End Region

#Region "Settings"

    Friend Shared Property AdminPassword As String
        Get
            Return My.Settings.AdminPassword
        End Get
        Set(ByVal value As String)
            ' The value is stored trimmed and in lower case, so a value read back is always lower
            ' case, and typed input matches it only if it is lower-cased the same way.
            My.Settings.AdminPassword = LCase(Trim(value))
        End Set
    End Property

    Friend Shared Property AllowAnalysis As Boolean
        Get
            Return My.Settings.AllowAnalysis
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AllowAnalysis = value
        End Set
    End Property

    Friend Shared Property AllowCRS As Boolean
        Get
            Return My.Settings.AllowCRS
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AllowCRS = value
        End Set
    End Property

    Friend Shared Property AllowExcelInput As Boolean
        Get
            Return My.Settings.AllowExcelInput
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AllowExcelInput = value
        End Set
    End Property

    Friend Shared Property AllowROToAddBoats As Boolean
        Get
            Return My.Settings.AllowROToAddBoats
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AllowROToAddBoats = value
        End Set
    End Property

    Friend Shared Property AllowROToImportHandicaps As Boolean
        Get
            Return My.Settings.AllowROToImportHandicaps
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AllowROToImportHandicaps = value
        End Set
    End Property

    Friend Shared Property AllowSailRacer As Boolean
        Get
            Return My.Settings.AllowSailRacer
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AllowSailRacer = value
        End Set
    End Property

    Friend Shared Property AnalyseHcaps_IncludeTandem As Boolean
        Get
            Return My.Settings.AnalyseHcaps_IncludeTandem
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AnalyseHcaps_IncludeTandem = value
        End Set
    End Property

    Friend Shared Property AnalyseHcaps_MinGoodPerformers As Integer
        Get
            Return My.Settings.AnalyseHcaps_MinGoodPerformers
        End Get
        Set(ByVal value As Integer)
            ' Values below 1 are stored as 1, so the setter never stores a minimum below one.
            My.Settings.AnalyseHcaps_MinGoodPerformers = If(value < 1, 1, value)
        End Set
    End Property

    Friend Shared Property AnalyseHcaps_PoorPerfThreshold As Integer
        Get
            Return My.Settings.AnalyseHcaps_PoorPerfThreshold
        End Get
        Set(ByVal value As Integer)
            ' The value is clamped to 0 to 100 on write. For example, 150 is stored as 100 and -5
            ' as 0.
            If value < 0 Then
                My.Settings.AnalyseHcaps_PoorPerfThreshold = 0
            ElseIf value > 100 Then
                My.Settings.AnalyseHcaps_PoorPerfThreshold = 100
            Else
                My.Settings.AnalyseHcaps_PoorPerfThreshold = value
            End If
        End Set
    End Property

    Friend Shared Property AnalyseHcaps_UseTopThirds As Boolean
        Get
            Return My.Settings.AnalyseHcaps_UseTopThirds
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AnalyseHcaps_UseTopThirds = value
        End Set
    End Property

    Friend Shared Property AskBeforeSaving As Boolean
        Get
            Return My.Settings.AskBeforeSaving
        End Get
        Set(ByVal value As Boolean)
            My.Settings.AskBeforeSaving = value
        End Set
    End Property

    Friend Shared Property BoatSortOrder As HRRDB.tblBoatsDataTable.Enum_SortBoatsBy
        Get
            ' The enum is stored as its Integer value and cast back without a range check, so a
            ' stored number with no matching member comes back as an unnamed enum value.
            ' ClassSortOrder, DefaultScoringSystem, PaperKindToUse and SetupTab work the same way.
            Return CType(My.Settings.BoatSortOrder, HRRDB.tblBoatsDataTable.Enum_SortBoatsBy)
        End Get
        Set(ByVal value As HRRDB.tblBoatsDataTable.Enum_SortBoatsBy)
            My.Settings.BoatSortOrder = CInt(value)
        End Set
    End Property

    Friend Shared Property ClassSortOrder As HRRDB.tblClassesDataTable.Enum_ClassSortOrder
        Get
            Return CType(My.Settings.ClassSortOrder, HRRDB.tblClassesDataTable.Enum_ClassSortOrder)
        End Get
        Set(ByVal value As HRRDB.tblClassesDataTable.Enum_ClassSortOrder)
            My.Settings.ClassSortOrder = CInt(value)
        End Set
    End Property

    Friend Shared Property ClubName As String
        Get
            Return My.Settings.ClubName
        End Get
        Set(ByVal value As String)
            ' The club name is stored trimmed.
            Dim Name As String = Trim(value)
            My.Settings.ClubName = Name
        End Set
    End Property

    Friend Shared Property CRS_DSKey As Integer
        Get
            Return My.Settings.CRS_DSKey
        End Get
        Set(ByVal value As Integer)
            My.Settings.CRS_DSKey = value
        End Set
    End Property

    Friend Shared Property CRS_EmailPolicy As RENDALORBase.CRSEmailsToSend
        Get
            ' The stored value is clamped to 0 to 3 before the cast, so a stored 7 reads as 3. The
            ' setter stores whatever it is given.
            Dim Policy As Integer = My.Settings.CRS_EmailPolicy
            If Policy < 0 Then
                Policy = 0
            ElseIf Policy > 3 Then
                Policy = 3
            End If
            Return CType(Policy, RENDALORBase.CRSEmailsToSend)
        End Get
        Set(ByVal value As RENDALORBase.CRSEmailsToSend)
            My.Settings.CRS_EmailPolicy = CInt(value)
        End Set
    End Property

    Friend Shared Property CRS_LoginName As String
        Get
            Return My.Settings.CRS_LoginName
        End Get
        Set(ByVal value As String)
            ' The login and the password below are stored trimmed, so leading and trailing spaces
            ' are never kept.
            My.Settings.CRS_LoginName = Trim(value)
        End Set
    End Property

    Friend Shared Property CRS_Password As String
        Get
            Return My.Settings.CRS_Password
        End Get
        Set(ByVal value As String)
            My.Settings.CRS_Password = Trim(value)
        End Set
    End Property

    Friend Shared Property DefaultScoringSystem As RENDALORBase.ScoringSystem
        Get
            Return CType(My.Settings.DefaultScoringSystem, RENDALORBase.ScoringSystem)
        End Get
        Set(ByVal value As RENDALORBase.ScoringSystem)
            My.Settings.DefaultScoringSystem = CInt(value)
        End Set
    End Property

    Friend Shared Property DefaultSeriesSwitches As RENDALORBase.SeriesSwitches
        Get
            Return CType(My.Settings.DefaultSeriesSwitches, RENDALORBase.SeriesSwitches)
        End Get
        Set(ByVal value As RENDALORBase.SeriesSwitches)
            My.Settings.DefaultSeriesSwitches = CInt(value)
        End Set
    End Property

    Friend Shared Property DefaultStartSequence As String
        Get
            Return My.Settings.DefaultStartSequence
        End Get
        Set(ByVal value As String)
            My.Settings.DefaultStartSequence = value
        End Set
    End Property

    Friend Shared Property DefaultTimeLimit As String
        Get
            Return My.Settings.DefaultTimeLimit
        End Get
        Set(ByVal value As String)
            My.Settings.DefaultTimeLimit = value
        End Set
    End Property

    Friend Shared Property EmailCopyAddresses As List(Of String)
        Get
            ' The setting is a single string that Misc turns into a list on each read and back
            ' into a string on each write, so a list is stored only by assigning it to this
            ' property.
            Return Misc.GetEmailAddressList(My.Settings.EmailCopyAddresses)
        End Get
        Set(ByVal value As List(Of String))
            My.Settings.EmailCopyAddresses = Misc.GetEmailAddressString(value)
        End Set
    End Property

    Friend Shared Property EmailFromAddress As String
        Get
            Return My.Settings.EmailFromAddress
        End Get
        Set(ByVal value As String)
            ' The trimmed address is stored only if IsValidEmailAddress accepts it; otherwise the
            ' setting is cleared rather than left as it was.
            My.Settings.EmailFromAddress = If(RENDALORBase.IsValidEmailAddress(Trim(value)), Trim(value), String.Empty)
        End Set
    End Property

    ''' <summary>
    ''' Builds printer settings from the stored layout for this document type, then applies the
    ''' printer name and paper size, which are single settings shared by all document types. Reading
    ''' this property can also write both of those settings.
    ''' </summary>
    Friend Shared Property RENDALORPrinterSettings(ByVal DocType As Enum_DocType) As RENDALORPrinterSettings
        Get
            Dim Res As New RENDALORPrinterSettings(RENDALORPrinterSetupString(DocType))
            ' Picks the installed printer whose name matches the stored name, ignoring case and
            ' spaces around the stored name. With no match, Res.PrinterName keeps whatever the
            ' constructor gave it. The resulting name is saved either way, so a stored name with
            ' no installed printer is replaced.
            For Each ThisPrinter As String In PrinterSettings.InstalledPrinters
                If String.Compare(Trim(My.Settings.PrinterName), ThisPrinter, True) = 0 Then
                    Res.PrinterName = ThisPrinter
                End If
            Next
            My.Settings.PrinterName = Res.PrinterName
            Dim Found As Boolean = False
            ' The first paper size whose name matches the stored one, in any case, is chosen.
            ' Failing that, the printer's first size is used and saved, so the next read finds it.
            For Each ThisPaperSize As PaperSize In Res.PaperSizes
                If String.Compare(ThisPaperSize.PaperName, My.Settings.PrintPaperSize, True) = 0 Then
                    Res.DefaultPageSettings.PaperSize = ThisPaperSize
                    Found = True
                    Exit For
                End If
            Next
            If Not Found Then
                Res.DefaultPageSettings.PaperSize = Res.PaperSizes(0)
                My.Settings.PrintPaperSize = Trim(Res.DefaultPageSettings.PaperSize.PaperName)
            End If
            Return Res
        End Get
        Set(ByVal value As RENDALORPrinterSettings)
            ' Printer name and paper size are saved for every document type, while the layout
            ' string is saved only for this DocType, through verifyPrintSettings.
            My.Settings.PrinterName = value.PrinterName
            My.Settings.PrintPaperSize = Trim(value.DefaultPageSettings.PaperSize.PaperName)
            RENDALORPrinterSetupString(DocType) = value.ToString()
        End Set
    End Property

    ''' <summary>
    ''' Each listed document type maps to its own stored string, and every read and write goes
    ''' through verifyPrintSettings, so a malformed string becomes the default in both directions. A
    ''' type with no Case here reads as an empty string, and a write for it is not saved.
    ''' </summary>
    Private Shared Property RENDALORPrinterSetupString(ByVal DocType As Enum_DocType) As String
        Get
            Dim Res As String = String.Empty
            Select Case DocType
                Case Enum_DocType.Unknown
                    Res = verifyPrintSettings(My.Settings.PrintSetting_Unknown)
                Case Enum_DocType.AllBoats
                    Res = verifyPrintSettings(My.Settings.PrintSetting_AllBoats)
                Case Enum_DocType.TurnoutsByBoat
                    Res = verifyPrintSettings(My.Settings.PrintSetting_TurnoutsByBoat)
                Case Enum_DocType.StandardHcaps
                    Res = verifyPrintSettings(My.Settings.PrintSetting_StandardHcaps)
                Case Enum_DocType.BoatsInClasses
                    Res = verifyPrintSettings(My.Settings.PrintSetting_BoatsInClasses)
                Case Enum_DocType.ClassList
                    Res = verifyPrintSettings(My.Settings.PrintSetting_ClassList)
                Case Enum_DocType.HcapHistory
                    Res = verifyPrintSettings(My.Settings.PrintSetting_HcapHistory)
                Case Enum_DocType.RaceSchedule
                    Res = verifyPrintSettings(My.Settings.PrintSetting_RaceSchedule)
                Case Enum_DocType.SeriesList
                    Res = verifyPrintSettings(My.Settings.PrintSetting_SeriesList)
                Case Enum_DocType.SeriesResults
                    Res = verifyPrintSettings(My.Settings.PrintSetting_SeriesResults)
                Case Enum_DocType.SeriesWinners
                    Res = verifyPrintSettings(My.Settings.PrintSetting_SeriesWinners)
                Case Enum_DocType.TurnoutsBySeries
                    Res = verifyPrintSettings(My.Settings.PrintSetting_TurnoutsBySeries)
                Case Enum_DocType.AllRaces
                    Res = verifyPrintSettings(My.Settings.PrintSetting_AllRaces)
                Case Enum_DocType.SelFlags
                    Res = verifyPrintSettings(My.Settings.PrintSetting_SelFlags)
                Case Enum_DocType.TandemRaces
                    Res = verifyPrintSettings(My.Settings.PrintSetting_TandemRaces)
                Case Enum_DocType.HcapAnalysisByBoat
                    Res = verifyPrintSettings(My.Settings.PrintSetting_HcapAnalysisByBoat)
                Case Enum_DocType.HcapAnalysisOfRace
                    Res = verifyPrintSettings(My.Settings.PrintSetting_HcapAnalysisOfRace)
                Case Enum_DocType.HcapAnalysisByType
                    Res = verifyPrintSettings(My.Settings.PrintSetting_HcapAnalysisByType)
                Case Enum_DocType.RaceResults
                    Res = verifyPrintSettings(My.Settings.PrintSetting_RaceResults)
                Case Enum_DocType.StartSequence
                    Res = verifyPrintSettings(My.Settings.PrintSetting_StartSequence)
                Case Enum_DocType.SeriesStatus
                    Res = verifyPrintSettings(My.Settings.PrintSetting_SeriesStatus)
                Case Enum_DocType.PursuitStartTimes
                    Res = verifyPrintSettings(My.Settings.PrintSetting_PursuitStartTimes)
                Case Enum_DocType.Turnouts
                    Res = verifyPrintSettings(My.Settings.PrintSetting_Turnouts)
            End Select
            Return Res
        End Get
        Set(ByVal value As String)
            Select Case DocType
                Case Enum_DocType.Unknown
                    My.Settings.PrintSetting_Unknown = verifyPrintSettings(value.ToString)
                Case Enum_DocType.AllBoats
                    My.Settings.PrintSetting_AllBoats = verifyPrintSettings(value.ToString)
                Case Enum_DocType.TurnoutsByBoat
                    My.Settings.PrintSetting_TurnoutsByBoat = verifyPrintSettings(value.ToString)
                Case Enum_DocType.StandardHcaps
                    My.Settings.PrintSetting_StandardHcaps = verifyPrintSettings(value.ToString)
                Case Enum_DocType.BoatsInClasses
                    My.Settings.PrintSetting_BoatsInClasses = verifyPrintSettings(value.ToString)
                Case Enum_DocType.ClassList
                    My.Settings.PrintSetting_ClassList = verifyPrintSettings(value.ToString)
                Case Enum_DocType.HcapHistory
                    My.Settings.PrintSetting_HcapHistory = verifyPrintSettings(value.ToString)
                Case Enum_DocType.RaceSchedule
                    My.Settings.PrintSetting_RaceSchedule = verifyPrintSettings(value.ToString)
                Case Enum_DocType.SeriesList
                    My.Settings.PrintSetting_SeriesList = verifyPrintSettings(value.ToString)
                Case Enum_DocType.SeriesResults
                    My.Settings.PrintSetting_SeriesResults = verifyPrintSettings(value.ToString)
                Case Enum_DocType.SeriesWinners
                    My.Settings.PrintSetting_SeriesWinners = verifyPrintSettings(value.ToString)
                Case Enum_DocType.TurnoutsBySeries
                    My.Settings.PrintSetting_TurnoutsBySeries = verifyPrintSettings(value.ToString)
                Case Enum_DocType.AllRaces
                    My.Settings.PrintSetting_AllRaces = verifyPrintSettings(value.ToString)
                Case Enum_DocType.SelFlags
                    My.Settings.PrintSetting_SelFlags = verifyPrintSettings(value.ToString)
                Case Enum_DocType.TandemRaces
                    My.Settings.PrintSetting_TandemRaces = verifyPrintSettings(value.ToString)
                Case Enum_DocType.HcapAnalysisByBoat
                    My.Settings.PrintSetting_HcapAnalysisByBoat = verifyPrintSettings(value.ToString)
                Case Enum_DocType.HcapAnalysisOfRace
                    My.Settings.PrintSetting_HcapAnalysisOfRace = verifyPrintSettings(value.ToString)
                Case Enum_DocType.HcapAnalysisByType
                    My.Settings.PrintSetting_HcapAnalysisByType = verifyPrintSettings(value.ToString)
                Case Enum_DocType.RaceResults
                    My.Settings.PrintSetting_RaceResults = verifyPrintSettings(value.ToString)
                Case Enum_DocType.StartSequence
                    My.Settings.PrintSetting_StartSequence = verifyPrintSettings(value.ToString)
                Case Enum_DocType.SeriesStatus
                    My.Settings.PrintSetting_SeriesStatus = verifyPrintSettings(value.ToString)
                Case Enum_DocType.PursuitStartTimes
                    My.Settings.PrintSetting_PursuitStartTimes = verifyPrintSettings(value.ToString)
                Case Enum_DocType.Turnouts
                    My.Settings.PrintSetting_Turnouts = verifyPrintSettings(value.ToString)
            End Select
        End Set
    End Property

    Friend Shared Property IncludeSeriesPointsInSingleResults As Boolean
        Get
            Return My.Settings.IncludeSeriesPointsInSingleResults
        End Get
        Set(ByVal value As Boolean)
            My.Settings.IncludeSeriesPointsInSingleResults = value
        End Set
    End Property

    Friend Shared Property IncludeTandemInReviewByDate As Boolean
        Get
            Return My.Settings.IncludeTandemInReviewByDay
        End Get
        Set(ByVal value As Boolean)
            My.Settings.IncludeTandemInReviewByDay = value
        End Set
    End Property

    Friend Shared Property IsFirstUse As Boolean
        Get
            Return My.Settings.FirstUse
        End Get
        Set(ByVal value As Boolean)
            My.Settings.FirstUse = value
        End Set
    End Property

    Friend Shared Property NoUpgradeBelowMajorVersion As Integer
        Get
            Return My.Settings.NoUpgradeBelowMajorVersion
        End Get
        Set(ByVal value As Integer)
            My.Settings.NoUpgradeBelowMajorVersion = value
        End Set
    End Property

    Friend Shared Property NoUpgradeBelowMinorVersion As Integer
        Get
            Return My.Settings.NoUpgradeBelowMinorVersion
        End Get
        Set(ByVal value As Integer)
            My.Settings.NoUpgradeBelowMinorVersion = value
        End Set
    End Property

    Friend Shared Property PaperKindToUse As PaperKind
        Get
            Return CType(My.Settings.PaperKind, PaperKind)
        End Get
        Set(ByVal value As PaperKind)
            My.Settings.PaperKind = CInt(value)
        End Set
    End Property

    Friend Shared Property PathToISAFXMLFile As String
        Get
            Dim Res As String
            ' An empty setting falls back to ISAF.xml in My Documents. The setter stores the value
            ' unchanged, so assigning an empty string brings that default back.
            If String.IsNullOrEmpty(My.Settings.PathToISAFXMLFile) Then
                Res = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ISAF.xml"
            Else
                Res = My.Settings.PathToISAFXMLFile
            End If
            Return Res
        End Get
        Set(ByVal value As String)
            My.Settings.PathToISAFXMLFile = value
        End Set
    End Property

    ''' <summary>
    ''' A stored value outside 0 to 2 falls back to HandicapRangeOnly.
    ''' </summary>
    Friend Shared Property PursuitStartTimeOutputType As Enum_PursuitStartTimeOutputType
        Get
            Dim Res As Enum_PursuitStartTimeOutputType = Enum_PursuitStartTimeOutputType.HandicapRangeOnly
            If My.Settings.PrintBoatsInPursuitStartLists >= 0 AndAlso My.Settings.PrintBoatsInPursuitStartLists <= 2 Then
                Res = CType(My.Settings.PrintBoatsInPursuitStartLists, Enum_PursuitStartTimeOutputType)
            End If
            Return Res
        End Get
        Set(ByVal value As Enum_PursuitStartTimeOutputType)
            ' The setter stores the number without a range check; the getter falls back to
            ' HandicapRangeOnly for anything outside 0 to 2.
            My.Settings.PrintBoatsInPursuitStartLists = CInt(value)
        End Set
    End Property

    Friend Shared Property PrinterName As String
        Get
            Return My.Settings.PrinterName
        End Get
        Set(ByVal value As String)
            My.Settings.PrinterName = value
        End Set
    End Property

    Friend Shared Property PrintPaperSize As String
        Get
            Return My.Settings.PrintPaperSize
        End Get
        Set(ByVal value As String)
            My.Settings.PrintPaperSize = value
        End Set
    End Property

    Friend Shared Property ProgressiveHcapMinPercentChange As Decimal
        Get
            Return My.Settings.ProgressiveHcapMinChangePercent
        End Get
        Set(ByVal value As Decimal)
            My.Settings.ProgressiveHcapMinChangePercent = value
        End Set
    End Property

    Friend Shared Property ProgressiveHcapSeriesKey As Integer
        Get
            Return My.Settings.ProgressiveHcapSeriesKey
        End Get
        Set(ByVal value As Integer)
            My.Settings.ProgressiveHcapSeriesKey = value
        End Set
    End Property

    Friend Shared Property ProgressiveHcapMinGoodPerformers As Integer
        Get
            Return My.Settings.ProgressiveHcapMinGoodPerformers
        End Get
        Set(ByVal value As Integer)
            My.Settings.ProgressiveHcapMinGoodPerformers = value
        End Set
    End Property

    Friend Shared Property ProgressiveHcapRunningMeanRaces As Integer
        Get
            Return My.Settings.ProgressiveHcapRunningMeanRaces
        End Get
        Set(ByVal value As Integer)
            My.Settings.ProgressiveHcapRunningMeanRaces = value
        End Set
    End Property

    Friend Shared Property RecentFiles As String
        Get
            Return My.Settings.RecentFiles
        End Get
        Set(ByVal value As String)
            ' Writing this directly bypasses the trimming, ordering and five-path limit applied by
            ' AddToRecentFiles.
            My.Settings.RecentFiles = value
        End Set
    End Property

    Friend Shared Property RYAPY_ClubID As String
        Get
            Return My.Settings.RYAPYClubID
        End Get
        Set(ByVal value As String)
            My.Settings.RYAPYClubID = Trim(value)
        End Set
    End Property

    Friend Shared Property RYAPY_ClubPassword As String
        Get
            Return My.Settings.RYAPYPassword
        End Get
        Set(ByVal value As String)
            My.Settings.RYAPYPassword = Trim(value)
        End Set
    End Property

    Friend Shared Property SailRacerEvent As SailRacerEvent
        Get
            ' A new SailRacerEvent is built from the stored string on each read, so changes to a
            ' returned event are kept only by assigning it back, which stores its
            ' SerialisationString.
            Return New SailRacerEvent(My.Settings.SailRacerEvent)
        End Get
        Set(ByVal value As SailRacerEvent)
            My.Settings.SailRacerEvent = value.SerialisationString
        End Set
    End Property

    Friend Shared Property SailRacerLogin As String
        Get
            Return My.Settings.SailRacerLogin
        End Get
        Set(ByVal value As String)
            My.Settings.SailRacerLogin = Trim(value)
        End Set
    End Property

    Friend Shared Property SailRacerPassword As String
        Get
            Return My.Settings.SailRacerPassword
        End Get
        Set(ByVal value As String)
            My.Settings.SailRacerPassword = Trim(value)
        End Set
    End Property

    Friend Shared Property SetupTab As AdminSetupForm.enum_SetupTab
        Get
            Return CType(My.Settings.SetupFormTab, AdminSetupForm.enum_SetupTab)
        End Get
        Set(ByVal value As AdminSetupForm.enum_SetupTab)
            My.Settings.SetupFormTab = CInt(value)
        End Set
    End Property

    Friend Shared Property ShowTimeToWin As Boolean
        Get
            Return My.Settings.ShowTimeToWin
        End Get
        Set(ByVal value As Boolean)
            My.Settings.ShowTimeToWin = value
        End Set
    End Property

    Friend Shared Property TopLeftPrintLogoPath As String
        Get
            Return My.Settings.TopLeftPrintLogoPath
        End Get
        Set(ByVal value As String)
            ' A path to a file that does not exist is stored as empty, and TopLeftPrintImage then
            ' returns Nothing. The right-hand logo path below works the same way.
            My.Settings.TopLeftPrintLogoPath = If(My.Computer.FileSystem.FileExists(value), value, String.Empty)
        End Set
    End Property

    Friend Shared Property TopRightPrintLogoPath As String
        Get
            Return My.Settings.TopRightPrintLogoPath
        End Get
        Set(ByVal value As String)
            My.Settings.TopRightPrintLogoPath = If(My.Computer.FileSystem.FileExists(value), value, String.Empty)
        End Set
    End Property

    Friend Shared Property UseStopWatch As Boolean
        Get
            Return My.Settings.UseStopWatch
        End Get
        Set(ByVal value As Boolean)
            My.Settings.UseStopWatch = value
        End Set
    End Property

#End Region

#Region "Dispose"
    ' To detect redundant calls
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes a second call do nothing.
        If Not Me.disposedValue Then
            If disposing Then
                ' The CRS and info fields are set to Nothing after disposal. The ReadOnly table
                ' fields cannot be cleared and keep references to their disposed objects.
                If m_RENDALORMyCRS IsNot Nothing Then
                    m_RENDALORMyCRS.Dispose()
                    m_RENDALORMyCRS = Nothing
                End If

                If m_MyRefTables IsNot Nothing Then m_MyRefTables.Dispose()

                If m_myRENDALORInfo IsNot Nothing Then
                    m_myRENDALORInfo.Dispose()
                    m_myRENDALORInfo = Nothing
                End If
                If m_MyTempTables IsNot Nothing Then m_MyTempTables.Dispose()
                If MyHRRDB IsNot Nothing Then
                    ' The threshold is saved before MyHRRDB is disposed and set to Nothing,
                    ' because after that it can no longer be read. The constructor loads it back
                    ' on the next start.
                    My.Settings.ProgressiveHcapPoorPerformanceThreshold = MyHRRDB.thresholdPoorPerformer
                    MyHRRDB.Dispose()
                    MyHRRDB = Nothing
                End If
            End If
        End If
        ' The flag is set whether or not disposing is True, so a call with False also marks the
        ' instance disposed without releasing anything.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Tells the runtime not to finalize this instance, since its cleanup has already run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#End Region

End Class
