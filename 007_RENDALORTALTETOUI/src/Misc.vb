' Shared UI helpers that work on the application-wide State and output documents. One pair
' converts between a semicolon-separated email string and a list, and another adjusts a result's
' finish time when a boat is moved so it ties with or passes another. PrintPage, WebPage and
' ExcelPage send an OutputDocument to a printer or preview, a browser, or an Excel file. They
' share one pattern: save the form's cursor, show the wait cursor, report failures through
' ErrorMessage, and restore the cursor in Finally. VerifySettings fills State on first use from an
' earlier build's user.config, including the per-document printer settings that PrintPage reads.
' GetColDictionary maps spreadsheet header cells to fixed field keys.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.Outputs
Imports FlexCel.Core
Imports FlexCel.XlsAdapter
Imports System.Configuration
Imports System.Reflection
Imports RENDALOR.TALTETO.FileInOut

''' <summary>
''' Everything here is Shared, and the private constructor means the class is used only through its
''' type name.
''' </summary>
Friend Class Misc

    Private Sub New()
        'This stops an object from being created of the module.
    End Sub


    ''' <summary>
    ''' Joins the list with ";" placed only between items, so ["A","B","C"] gives "A;B;C", a single
    ''' item is returned unchanged and an empty list gives String.Empty. Items are not trimmed or
    ''' validated here, unlike in GetEmailAddressList.
    ''' </summary>
    Public Shared Function GetEmailAddressString(AddressList As List(Of String)) As String
        Dim AddressString As String = String.Empty
        Dim isfirst As Boolean = True
        For Each address As String In AddressList
            If isfirst Then
                AddressString = address
            Else
                AddressString &= String.Format(";{0}", address)
            End If
            isfirst = False
        Next
        Return AddressString
    End Function
    ''' <summary>
    ''' Splits on ";" and keeps only trimmed entries that RENDALORBase.IsValidEmailAddress accepts.
    ''' Blank segments and invalid addresses are dropped, duplicates are kept, and Nothing or ""
    ''' input yields an empty list rather than Nothing.
    ''' </summary>
    Public Shared Function GetEmailAddressList(AddressString As String) As List(Of String)
        Dim EmailAddressList As List(Of String) = New List(Of String)
        If String.IsNullOrEmpty(AddressString) = False Then
            Dim ArrOfAddresses As String() = AddressString.Split(";"c)
            For Each address As String In ArrOfAddresses
                ' Trimming before validation lets strings typed with spaces after the separators,
                ' such as "A; B", still pass. The trimmed form is what is stored.
                If RENDALORBase.IsValidEmailAddress(Trim(address)) Then
                    EmailAddressList.Add(Trim(address))
                End If
            Next
        End If
        Return EmailAddressList
    End Function

    ''' <summary>
    ''' Compares the row's edited FinishTime with tInitialFinishTime, its value before the edit, and
    ''' changes nothing when they differ by 2 seconds or less either way.
    ''' </summary>
    Public Shared Sub AllowForTiedPlaces(rowResult As HRRDB.tblResultsRow, tInitialFinishTime As Date)
        Dim tNewFinishTime As Date = rowResult.FinishTime
        Dim t As TimeSpan = tNewFinishTime - tInitialFinishTime
        ' Moved more than 2 seconds earlier: the user is asked. Yes leaves the time as entered, No
        ' takes 2 more seconds off. For example, an initial time of 10:05:00 edited to 10:04:50
        ' gives t = -10 s, and answering No stores 10:04:48.
        If t < TimeSpan.FromSeconds(-2) Then
            Dim s As String = String.Format("You have changed the place of this boat. This may make it clash with another boat.{0}{0}", vbCrLf) +
                String.Format("If so do you want to make them equal (tied for the place)?{0}", vbCrLf) +
                String.Format("Or do you want to move the other boat up a place?{0}{0}", vbCrLf) +
                "Answer Yes to tie and No to move the other boat up."
            ' Button2 (No) is the default, so pressing Enter takes the No branch.
            If MessageBox.Show(s, State.MyAssemblyInfo.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
              MessageBoxDefaultButton.Button2) = DialogResult.No Then
                rowResult.FinishTime = rowResult.FinishTime.AddSeconds(-2)
            End If
        ElseIf t > TimeSpan.FromSeconds(2) Then
            ' Moved more than 2 seconds later is adjusted without asking. For example, 10:05:00
            ' edited to 10:05:10 gives t = +10 s and becomes 10:05:12.
            rowResult.FinishTime = rowResult.FinishTime.AddSeconds(2)
        End If
    End Sub

    ''' <summary>
    ''' Looks the resource up in the executing assembly, the one containing this class, so
    ''' ResourceID must be the full manifest name embedded there. Assembly.GetManifestResourceStream
    ''' returns Nothing when no resource has that name.
    ''' </summary>
    Public Shared Function GetManifestResourceStream(ResourceID As String) As IO.Stream
        Dim thisAssembly As Assembly = [Assembly].GetExecutingAssembly
        Return thisAssembly.GetManifestResourceStream(ResourceID)
    End Function

    ''' <summary>
    ''' Each member is a distinct power of two so states combine with Or. For example, Ctrl held
    ''' with the left button is 8 Or 1 = 9. The values match the bits of DragEventArgs.KeyState.
    ''' </summary>
    <System.Flags()>
    Friend Enum KeyState
        None = 0
        LeftMouseButton = 1
        RightMouseButton = 2
        ShiftKey = 4
        CtrlKey = 8
        MiddleMouseButton = 16
        AltKey = 32
    End Enum
    ''' <summary>
    ''' The type test uses Is on the exact runtime type, so instances of subclasses of MenuItem or
    ''' ToolStripMenuItem, and any other sender, return False. SendingObject must not be Nothing,
    ''' because GetType is called on it.
    ''' </summary>
    Public Shared Function IsEnabledMenuItem(SendingObject As Object) As Boolean
        Dim IsEnabled As Boolean = False
        If SendingObject.GetType Is GetType(MenuItem) Then
            IsEnabled = CType(SendingObject, MenuItem).Enabled
        ElseIf SendingObject.GetType Is GetType(ToolStripMenuItem) Then
            IsEnabled = CType(SendingObject, ToolStripMenuItem).Enabled
        End If
        Return IsEnabled
    End Function

    ''' <summary>
    ''' Shows msg, the exception's full type name and its Message on three lines, captioned with the
    ''' product name. The output helpers below use it as their general catch handler, so ex must not
    ''' be Nothing.
    ''' </summary>
    Public Shared Sub ErrorMessage(msg As String, ex As Exception)
        MessageBox.Show(msg + vbCrLf + ex.GetType.ToString + vbCrLf + ex.Message,
                        State.MyAssemblyInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
    ''' <summary>
    ''' The preview path passes the prepared OutputDocToPrint to PrintPreviewDialogue along with
    ''' MyState and the document type. The direct path applies the stored printer settings for
    ''' thisPrintDocType and prints at once. Both paths read
    ''' State.RENDALORPrinterSettings(thisPrintDocType), so that entry must exist for the type
    ''' passed in.
    ''' </summary>
    Public Shared Sub PrintPage(OutDoc As OutputDocument, MyState As State, Preview As Boolean, thisPrintDocType As Enum_DocType, CallingForm As Form)
        Dim myCursor As Cursor = CallingForm.Cursor
        Try
            ' The printer check runs before the wait cursor is set. Exit Sub inside Try still runs
            ' the Finally block, which restores the same cursor.
            If Printing.PrinterSettings.InstalledPrinters.Count <= 0 Then
                MessageBox.Show(String.Format("This computer does not seem to have any printers.{0}Please install a printer and try again.", vbCrLf),
                                Application.ProductName,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            CallingForm.Cursor = Cursors.WaitCursor
            Using prn As Printing.PrintDocument = New Printing.PrintDocument
                prn.DocumentName = OutDoc.Title
                ' The one-sheet-wide flag passed to the constructor comes from the stored settings
                ' for this document type.
                Dim od As OutputDocToPrint = New OutputDocToPrint(OutDoc, prn, State.RENDALORPrinterSettings(thisPrintDocType).ConstrainToOneSheetWide, Application.ProductVersion)
                If Preview Then
                    ' ShowDialog blocks until the preview closes, so the PrintDocument in the
                    ' outer Using stays alive for the whole preview.
                    Using dlgPreview As PrintPreviewDialogue = New PrintPreviewDialogue(od, MyState, thisPrintDocType)
                        dlgPreview.ShowDialog()
                    End Using
                Else
                    od.doc.PrinterSettings = State.RENDALORPrinterSettings(thisPrintDocType)
                    od.ConstrainToOneSheetWide = True
                    od.doc.Print()
                End If
            End Using
        Catch ex As RendalorException When ex.Message.StartsWith("Nothing", StringComparison.OrdinalIgnoreCase)
            MessageBox.Show("Nothing to print", My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ix As IndexOutOfRangeException
            ' An IndexOutOfRangeException raised while printing is reported as a printer driver
            ' problem, with the exception details added by ErrorMessage.
            ErrorMessage(String.Format("Sorry, RENDALOR has found a problem with your printer.{0}Suggest you re-install the printer driver.", vbCrLf), ix)
        Catch ex As Exception
            ErrorMessage("Misc - PrintPage", ex)
        Finally
            CallingForm.Cursor = myCursor
        End Try
    End Sub
    ''' <summary>
    ''' Acts only while State.IsFirstUse is True, and copies settings from one user.config of a
    ''' build installed beside this one into State, including IsFirstUse itself. Every exception is
    ''' caught and ignored. A failure partway through leaves the State fields assigned so far in
    ''' place, and nothing happens when no candidate file is found.
    ''' </summary>
    Public Shared Sub VerifySettings()
        Try
            If State.IsFirstUse Then
                Dim config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
                ' In the per-user config path, FilePath is the version folder's user.config. Its
                ' Parent is the executable's folder, and that folder's Parent must be named
                ' RENDALOR.
                Dim FileToParse As IO.DirectoryInfo = My.Computer.FileSystem.GetFileInfo(config.FilePath).Directory.Parent

                Dim SortedDirs As Generic.List(Of System.IO.FileInfo) = New Generic.List(Of System.IO.FileInfo)
                ' Comparison ignores case. When the grandparent folder is not named RENDALOR, the
                ' list stays empty and State is left unchanged.
                If String.Compare(FileToParse.Parent.Name, "RENDALOR", True) = 0 Then
                    For Each Version As IO.DirectoryInfo In FileToParse.Parent.GetDirectories
                        ' Only sibling folders whose names begin with "UI.exe" are searched.
                        ' AllDirectories picks up a user.config in every version subfolder beneath
                        ' them, which can include this build's own file.
                        If Version.Name.StartsWith("UI.exe", StringComparison.CurrentCultureIgnoreCase) Then
                            Dim FilesInVer As IO.FileInfo() = Version.GetFiles("user.config", IO.SearchOption.AllDirectories)
                            For Each FileInVer As IO.FileInfo In FilesInVer
                                SortedDirs.Add(FileInVer)
                            Next
                        End If
                    Next
                End If
                If SortedDirs.Count > 0 Then
                    ' The file read is whichever sorts first under SortFilesByDate. Sorting is
                    ' skipped when there is a single candidate.
                    If SortedDirs.Count > 1 Then
                        SortedDirs.Sort(New SortFilesByDate)
                    End If
                    Dim MostRecentSettings As SettingsXML = New SettingsXML(SortedDirs(0).FullName)
                    State.AdminPassword = MostRecentSettings.AdminPassword
                    State.ClubName = MostRecentSettings.ClubName
                    State.IsFirstUse = MostRecentSettings.FirstUse
                    State.AllowSailRacer = MostRecentSettings.AllowSailRacer
                    State.AllowCRS = MostRecentSettings.AllowCRS
                    State.TopLeftPrintLogoPath = MostRecentSettings.TopLeftPrintLogoPath
                    State.TopRightPrintLogoPath = MostRecentSettings.TopRightPrintLogoPath
                    State.CRS_LoginName = MostRecentSettings.CRS_LoginName
                    State.CRS_Password = MostRecentSettings.CRS_Password
                    ' Stored sort orders, scoring system, CRS email policy and setup tab are
                    ' converted with CType into the enum types State expects.
                    State.BoatSortOrder = CType(MostRecentSettings.BoatSortOrder, HRRDB.tblBoatsDataTable.Enum_SortBoatsBy)
                    State.ClassSortOrder = CType(MostRecentSettings.ClassSortOrder, HRRDB.tblClassesDataTable.Enum_ClassSortOrder)
                    State.PursuitStartTimeOutputType = MostRecentSettings.PursuitStartTimeOutputType
                    State.EmailFromAddress = MostRecentSettings.EmailFromAddress
                    State.DefaultScoringSystem = CType(MostRecentSettings.DefaultScoringSystem, RENDALORBase.ScoringSystem)
                    State.AskBeforeSaving = MostRecentSettings.AskBeforeSaving
                    State.AllowAnalysis = MostRecentSettings.AllowAnalysis
                    State.UseStopWatch = MostRecentSettings.UseStopWatch
                    ' The copy addresses are stored as one semicolon-separated string, and
                    ' GetEmailAddressList splits it and drops invalid entries.
                    State.EmailCopyAddresses = GetEmailAddressList(MostRecentSettings.EmailCopyAddresses)
                    State.IncludeSeriesPointsInSingleResults = MostRecentSettings.IncludeSeriesPointsInSingleResults
                    State.StaticWebSiteFolder = MostRecentSettings.StaticWebSiteFolder
                    State.AllowExcelInput = MostRecentSettings.AllowExcelInput
                    State.CRS_DSKey = MostRecentSettings.CRS_DSKey
                    State.CRS_EmailPolicy = CType(MostRecentSettings.CRS_EmailPolicy, RENDALORBase.CRSEmailsToSend)
                    State.SetupTab = CType(MostRecentSettings.SetupFormTab, AdminSetupForm.enum_SetupTab)
                    State.RYAPY_ClubID = MostRecentSettings.RYAPYClubID
                    State.ShowTimeToWin = MostRecentSettings.ShowTimeToWin
                    State.RYAPY_ClubPassword = MostRecentSettings.RYAPYPassword
                    State.AllowROToAddBoats = MostRecentSettings.AllowROToAddBoats
                    '29-05-2024
                    State.PrinterName = MostRecentSettings.PrinterName
                    State.PrintPaperSize = MostRecentSettings.PrinterPaperSize

                    ' One RENDALORPrinterSettings is rebuilt per document type. PrintPage later
                    ' reads these entries by Enum_DocType.
                    State.RENDALORPrinterSettings(Enum_DocType.AllBoats) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_AllBoats)
                    State.RENDALORPrinterSettings(Enum_DocType.AllRaces) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_AllRaces)
                    State.RENDALORPrinterSettings(Enum_DocType.BoatsInClasses) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_BoatsInClasses)
                    State.RENDALORPrinterSettings(Enum_DocType.ClassList) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_ClassList)
                    State.RENDALORPrinterSettings(Enum_DocType.HcapAnalysisByBoat) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_HcapAnalysisByBoat)
                    State.RENDALORPrinterSettings(Enum_DocType.HcapAnalysisByType) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_HcapAnalysisByType)
                    State.RENDALORPrinterSettings(Enum_DocType.HcapAnalysisOfRace) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_HcapAnalysisOfRace)
                    State.RENDALORPrinterSettings(Enum_DocType.HcapHistory) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_HcapHistory)
                    State.RENDALORPrinterSettings(Enum_DocType.PursuitStartTimes) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_PursuitStartTimes)
                    State.RENDALORPrinterSettings(Enum_DocType.RaceResults) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_RaceResults)
                    State.RENDALORPrinterSettings(Enum_DocType.RaceSchedule) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_RaceSchedule)
                    State.RENDALORPrinterSettings(Enum_DocType.SelFlags) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_SelFlags)
                    State.RENDALORPrinterSettings(Enum_DocType.SeriesList) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_SeriesList)
                    State.RENDALORPrinterSettings(Enum_DocType.SeriesResults) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_SeriesResults)
                    State.RENDALORPrinterSettings(Enum_DocType.SeriesStatus) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_SeriesStatus)
                    State.RENDALORPrinterSettings(Enum_DocType.SeriesWinners) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_SeriesWinners)
                    State.RENDALORPrinterSettings(Enum_DocType.StandardHcaps) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_StandardHcaps)
                    State.RENDALORPrinterSettings(Enum_DocType.StartSequence) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_StartSequence)
                    State.RENDALORPrinterSettings(Enum_DocType.TandemRaces) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_TandemRaces)
                    State.RENDALORPrinterSettings(Enum_DocType.Turnouts) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_Turnouts)
                    State.RENDALORPrinterSettings(Enum_DocType.TurnoutsByBoat) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_TurnoutsByBoat)
                    State.RENDALORPrinterSettings(Enum_DocType.TurnoutsBySeries) = New RENDALORPrinterSettings(MostRecentSettings.PrintSetting_TurnoutsBySeries)

                    MostRecentSettings = Nothing
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Renders the document with both logo paths and opens it in the browser. Any exception is
    ''' shown through ErrorMessage, and Finally restores the caller's cursor.
    ''' </summary>
    Public Shared Sub WebPage(OutDoc As OutputDocument, CallingForm As Form, TopLeftLogoPath As String, TopRightLogoPath As String)
        Dim myCursor As Cursor = CallingForm.Cursor
        Try
            CallingForm.Cursor = Cursors.WaitCursor
            Dim outWeb As OutputDocToWeb = New OutputDocToWeb(OutDoc, False, TopLeftLogoPath, TopRightLogoPath, Application.ProductVersion)
            outWeb.ShowWebPageInBrowser()
        Catch ex As Exception
            ErrorMessage("Misc - WebPage", ex)
        Finally
            CallingForm.Cursor = myCursor
        End Try
    End Sub
    ''' <summary>
    ''' Asks where to save, then writes the workbook and opens it. Cancelling the dialog writes
    ''' nothing. Errors from the dialog, the save or the launch go to ErrorMessage, and the cursor
    ''' is restored in Finally.
    ''' </summary>
    Public Shared Sub ExcelPage(OutDoc As OutputDocument, CallingForm As Form,
                                DefaultFileName As String)
        Dim myCursor As Cursor = CallingForm.Cursor
        Try
            CallingForm.Cursor = Cursors.WaitCursor
            Using dlg As SaveFileDialog = New SaveFileDialog
                dlg.AddExtension = True
                dlg.DefaultExt = "xlsx"
                ' The filter lists both .xls and .xlsx, but with AddExtension and DefaultExt a
                ' name typed without an extension gets .xlsx.
                dlg.Filter = "Excel files|*.xls;*.xlsx"
                dlg.OverwritePrompt = True
                dlg.ShowHelp = False
                dlg.SupportMultiDottedExtensions = False
                dlg.Title = "File for the Excel spreadsheet"
                dlg.ValidateNames = True
                ' The proposed name is DefaultFileName after
                ' SharedFileOps.RemoveNonFileNameCharacters, with ".xlsx" appended.
                dlg.FileName = SharedFileOps.RemoveNonFileNameCharacters(DefaultFileName) + ".xlsx"
                If dlg.ShowDialog = DialogResult.OK Then
                    Dim outExcel As OutputDocToExcel = New OutputDocToExcel(OutDoc, Application.ProductVersion)
                    outExcel.Save(dlg.FileName)
                    ' Starting a process on the saved file lets the system open it. Disposing the
                    ' Process object releases only its handle and does not close the program that
                    ' opened the file.
                    Using p As Process = New Process()
                        p.StartInfo.FileName = dlg.FileName
                        p.Start()
                    End Using
                End If
            End Using
        Catch ex As Exception
            ErrorMessage("Misc - ExcelPage", ex)
        Finally
            CallingForm.Cursor = myCursor
        End Try
    End Sub
    ''' <summary>
    ''' Reads header row 1 across columns 1 to 26 (A to Z), lowercases and trims each non-empty
    ''' cell, and maps it by prefix to a fixed key. The value stored is the 1-based column number.
    ''' Headers beyond column 26 are never seen. A field with no matching header has no key, so
    ''' callers should test with Contains. Keys are ordered by the column where each was first
    ''' found.
    ''' </summary>
    Public Shared Function GetColDictionary(xls As XlsFile) As Specialized.OrderedDictionary
        Dim dctCols As Specialized.OrderedDictionary = New Specialized.OrderedDictionary
        For ColNo As Integer = 1 To 26
            Dim o As Object = xls.GetCellValue(1, ColNo)
            If o IsNot Nothing Then
                Dim col As String = LCase(Trim(CType(o, String)))
                ' Aliases share one key, and each key keeps the first column that matches it, so a
                ' sheet with both "Boat name" and "Boat type" headers, or "Bow" and "Hull", maps the
                ' first. Headers "Sail No", "Boat", "Helm" give SailText=1, Name=2, Helm=3.
                If col.StartsWith("sail") AndAlso Not dctCols.Contains("SailText") Then dctCols.Add("SailText", ColNo)
                If col.StartsWith("boat") AndAlso Not dctCols.Contains("Name") Then dctCols.Add("Name", ColNo)
                If col.StartsWith("name") AndAlso Not dctCols.Contains("Name") Then dctCols.Add("Name", ColNo)
                If col.StartsWith("owner") AndAlso Not dctCols.Contains("Owner") Then dctCols.Add("Owner", ColNo)
                If col.StartsWith("helm") AndAlso Not dctCols.Contains("Helm") Then dctCols.Add("Helm", ColNo)
                If col.StartsWith("crew") AndAlso Not dctCols.Contains("Crew") Then dctCols.Add("Crew", ColNo)
                If col.StartsWith("bow") AndAlso Not dctCols.Contains("BowNumber") Then dctCols.Add("BowNumber", ColNo)
                If col.StartsWith("hull") AndAlso Not dctCols.Contains("BowNumber") Then dctCols.Add("BowNumber", ColNo)
                If col.StartsWith("club") AndAlso Not dctCols.Contains("Club") Then dctCols.Add("Club", ColNo)
                If col.StartsWith("type") AndAlso Not dctCols.Contains("Type") Then dctCols.Add("Type", ColNo)
                If col.StartsWith("email") AndAlso Not dctCols.Contains("Email") Then dctCols.Add("Email", ColNo)
                If col.StartsWith("handicap") AndAlso Not dctCols.Contains("Handicap") Then dctCols.Add("Handicap", ColNo)
                If col.StartsWith("hcap") AndAlso Not dctCols.Contains("Handicap") Then dctCols.Add("Handicap", ColNo)
                ' Finish, Elapsed and Status are matched the same way as the boat fields, so one
                ' sheet can carry both boat details and race results.
                If col.StartsWith("finish") AndAlso Not dctCols.Contains("Finish") Then dctCols.Add("Finish", ColNo)
                If col.StartsWith("elapsed") AndAlso Not dctCols.Contains("Elapsed") Then dctCols.Add("Elapsed", ColNo)
                If col.StartsWith("status") AndAlso Not dctCols.Contains("Status") Then dctCols.Add("Status", ColNo)
            End If
        Next
        Return dctCols
    End Function
    ''' <summary>
    ''' Gives the line-break string to put inside tooltip text. It is always vbCrLf.
    ''' </summary>
    Public Shared ReadOnly Property ToolTipNewLine As String
        Get
            Return vbCrLf
        End Get
    End Property

End Class
