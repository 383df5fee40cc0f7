Partial Class MDIform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIform))
        Me.miMain = New System.Windows.Forms.MenuStrip
        Me.miFile = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNew = New System.Windows.Forms.ToolStripMenuItem
        Me.msiOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.msiOpenISAF = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRecentFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.msiOpenDemo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.msiSave = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.msiArchive = New System.Windows.Forms.ToolStripMenuItem
        Me.msiArchiveAsMk1 = New System.Windows.Forms.ToolStripMenuItem
        Me.msiCloseFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.msiAdminLogin = New System.Windows.Forms.ToolStripMenuItem
        Me.msiClassRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.msiBoatRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRaceSchedule = New System.Windows.Forms.ToolStripMenuItem
        Me.msiTandem = New System.Windows.Forms.ToolStripMenuItem
        Me.msiReviewSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.msiReviewDate = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.msiHCRS = New System.Windows.Forms.ToolStripMenuItem
        Me.msiWebSite = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSailRacer = New System.Windows.Forms.ToolStripMenuItem
        Me.msiTurnouts = New System.Windows.Forms.ToolStripMenuItem
        Me.msiHandicaps = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.msiExit = New System.Windows.Forms.ToolStripMenuItem
        Me.miHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.msiHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.msiManual = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.msiAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.miDebug = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_ShowHRRDB = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_ShowTempTables = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_ShowRefTables = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_ShowState = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.msiDebug_ShowMDICallStack = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.msiDebug_ShowFilePath = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_ClearRecentFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_ShowRecentFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.msiDebug_Reports = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_TestData = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_Reset = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_ShowWelcome = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_UpdateDates = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDebug_RemoveAllNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.msssiDebug_RemoveResultNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.msssiDebug_RemoveRaceNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.msssiDebug_RemoveHcapNotes = New System.Windows.Forms.ToolStripMenuItem
        Me.labRO = New System.Windows.Forms.Label
        Me.labInternet = New System.Windows.Forms.Label
        Me.tlpLeft = New System.Windows.Forms.TableLayoutPanel
        Me.labAnalysis = New System.Windows.Forms.Label
        Me.btnAdminBoatRegister = New RENDALOR.UserControls.RENDALORButton
        Me.btnROChooseRaces = New RENDALOR.UserControls.RENDALORButton
        Me.btnAdminClassRegister = New RENDALOR.UserControls.RENDALORButton
        Me.btnAdminRaceSchedule = New RENDALOR.UserControls.RENDALORButton
        Me.btnAdminTandemSeries = New RENDALOR.UserControls.RENDALORButton
        Me.btnAdminReviewSeries = New RENDALOR.UserControls.RENDALORButton
        Me.btnAdminReviewDate = New RENDALOR.UserControls.RENDALORButton
        Me.btnAdminSetup = New RENDALOR.UserControls.RENDALORButton
        Me.btnUploadToCRS = New RENDALOR.UserControls.RENDALORButton
        Me.btnUploadToSailracer = New RENDALOR.UserControls.RENDALORButton
        Me.btnAnalyseHandicaps = New RENDALOR.UserControls.RENDALORButton
        Me.panSeparator1 = New System.Windows.Forms.Panel
        Me.panSeparator2 = New System.Windows.Forms.Panel
        Me.panSeparator3 = New System.Windows.Forms.Panel
        Me.btnAdminLogin = New System.Windows.Forms.Button
        Me.btnMakeWebSite = New RENDALOR.UserControls.RENDALORButton
        Me.btnAnalyseTurnouts = New RENDALOR.UserControls.RENDALORButton
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.bgwLookForUpdates = New System.ComponentModel.BackgroundWorker
        Me.ofdRENDALORFile = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialogMk1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialogMk2 = New System.Windows.Forms.SaveFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ofdISAFxml = New System.Windows.Forms.OpenFileDialog
        Me.msiDebug_Misc = New System.Windows.Forms.ToolStripMenuItem
        Me.miMain.SuspendLayout()
        Me.tlpLeft.SuspendLayout()
        Me.SuspendLayout()
        '
        'miMain
        '
        Me.miMain.BackColor = System.Drawing.SystemColors.Control
        Me.miMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miFile, Me.miHelp, Me.miDebug})
        Me.miMain.Location = New System.Drawing.Point(0, 0)
        Me.miMain.Name = "miMain"
        Me.miMain.Size = New System.Drawing.Size(984, 24)
        Me.miMain.TabIndex = 0
        Me.miMain.Text = "MenuStrip"
        '
        'miFile
        '
        Me.miFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiNew, Me.msiOpen, Me.msiOpenISAF, Me.msiRecentFiles, Me.msiOpenDemo, Me.ToolStripSeparator3, Me.msiSave, Me.msiSaveAs, Me.msiArchive, Me.msiArchiveAsMk1, Me.msiCloseFile, Me.ToolStripSeparator4, Me.msiAdminLogin, Me.msiClassRegister, Me.msiBoatRegister, Me.msiRaceSchedule, Me.msiTandem, Me.msiReviewSeries, Me.msiReviewDate, Me.msiSetup, Me.msiHCRS, Me.msiWebSite, Me.msiSailRacer, Me.msiTurnouts, Me.msiHandicaps, Me.ToolStripSeparator1, Me.msiExit})
        Me.miFile.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.miFile.Name = "miFile"
        Me.miFile.Size = New System.Drawing.Size(42, 20)
        Me.miFile.Text = "&File"
        '
        'msiNew
        '
        Me.msiNew.Image = CType(resources.GetObject("msiNew.Image"), System.Drawing.Image)
        Me.msiNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.msiNew.Name = "msiNew"
        Me.msiNew.Size = New System.Drawing.Size(315, 22)
        Me.msiNew.Text = "&New"
        Me.msiNew.ToolTipText = "Open a new, empty file"
        '
        'msiOpen
        '
        Me.msiOpen.Image = CType(resources.GetObject("msiOpen.Image"), System.Drawing.Image)
        Me.msiOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.msiOpen.Name = "msiOpen"
        Me.msiOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.msiOpen.Size = New System.Drawing.Size(315, 22)
        Me.msiOpen.Text = "&Open"
        Me.msiOpen.ToolTipText = "Open an existing RENDALOR's Race Results file"
        '
        'msiOpenISAF
        '
        Me.msiOpenISAF.Name = "msiOpenISAF"
        Me.msiOpenISAF.Size = New System.Drawing.Size(315, 22)
        Me.msiOpenISAF.Text = "Open an ISAF xml file"
        '
        'msiRecentFiles
        '
        Me.msiRecentFiles.Name = "msiRecentFiles"
        Me.msiRecentFiles.Size = New System.Drawing.Size(315, 22)
        Me.msiRecentFiles.Text = "Recent files"
        Me.msiRecentFiles.ToolTipText = "Open a file that you have used before"
        '
        'msiOpenDemo
        '
        Me.msiOpenDemo.Name = "msiOpenDemo"
        Me.msiOpenDemo.Size = New System.Drawing.Size(315, 22)
        Me.msiOpenDemo.Text = "Open demonstration data"
        Me.msiOpenDemo.ToolTipText = "Open a read-only file with the standard demonstration data"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(312, 6)
        '
        'msiSave
        '
        Me.msiSave.Image = CType(resources.GetObject("msiSave.Image"), System.Drawing.Image)
        Me.msiSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.msiSave.Name = "msiSave"
        Me.msiSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.msiSave.Size = New System.Drawing.Size(315, 22)
        Me.msiSave.Text = "&Save"
        Me.msiSave.ToolTipText = "Save the data to the same file you opened it from"
        '
        'msiSaveAs
        '
        Me.msiSaveAs.Name = "msiSaveAs"
        Me.msiSaveAs.Size = New System.Drawing.Size(315, 22)
        Me.msiSaveAs.Text = "Save As ..."
        Me.msiSaveAs.ToolTipText = "Save the data to a new file"
        '
        'msiArchive
        '
        Me.msiArchive.Name = "msiArchive"
        Me.msiArchive.Size = New System.Drawing.Size(315, 22)
        Me.msiArchive.Text = "Archive ..."
        Me.msiArchive.ToolTipText = "Make a RENDALOR Mk.2 read-only file"
        '
        'msiArchiveAsMk1
        '
        Me.msiArchiveAsMk1.Name = "msiArchiveAsMk1"
        Me.msiArchiveAsMk1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.msiArchiveAsMk1.Size = New System.Drawing.Size(315, 22)
        Me.msiArchiveAsMk1.Text = "Make Mk.1 archive file ..."
        Me.msiArchiveAsMk1.ToolTipText = "Make a RENDALOR Mk.1 archive file"
        Me.msiArchiveAsMk1.Visible = False
        '
        'msiCloseFile
        '
        Me.msiCloseFile.Name = "msiCloseFile"
        Me.msiCloseFile.Size = New System.Drawing.Size(315, 22)
        Me.msiCloseFile.Text = "Close"
        Me.msiCloseFile.ToolTipText = "Close this file"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(312, 6)
        '
        'msiAdminLogin
        '
        Me.msiAdminLogin.Name = "msiAdminLogin"
        Me.msiAdminLogin.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.msiAdminLogin.Size = New System.Drawing.Size(315, 22)
        Me.msiAdminLogin.Text = "Log in as administrator"
        Me.msiAdminLogin.ToolTipText = "Log in as an administrator. Requires a password."
        '
        'msiClassRegister
        '
        Me.msiClassRegister.Name = "msiClassRegister"
        Me.msiClassRegister.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.msiClassRegister.Size = New System.Drawing.Size(315, 22)
        Me.msiClassRegister.Text = "Class Register"
        Me.msiClassRegister.ToolTipText = "Open the register of racing classes"
        '
        'msiBoatRegister
        '
        Me.msiBoatRegister.Name = "msiBoatRegister"
        Me.msiBoatRegister.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.msiBoatRegister.Size = New System.Drawing.Size(315, 22)
        Me.msiBoatRegister.Text = "Boat Register"
        Me.msiBoatRegister.ToolTipText = "Open the register of boats, their class membership and handicaps"
        '
        'msiRaceSchedule
        '
        Me.msiRaceSchedule.Name = "msiRaceSchedule"
        Me.msiRaceSchedule.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.msiRaceSchedule.Size = New System.Drawing.Size(315, 22)
        Me.msiRaceSchedule.Text = "Race Schedule"
        Me.msiRaceSchedule.ToolTipText = "Schedule series and races"
        '
        'msiTandem
        '
        Me.msiTandem.Name = "msiTandem"
        Me.msiTandem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.msiTandem.Size = New System.Drawing.Size(315, 22)
        Me.msiTandem.Text = "Tandem Series"
        Me.msiTandem.ToolTipText = "Make tandem series that depend on the results of other series"
        '
        'msiReviewSeries
        '
        Me.msiReviewSeries.Name = "msiReviewSeries"
        Me.msiReviewSeries.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.msiReviewSeries.Size = New System.Drawing.Size(315, 22)
        Me.msiReviewSeries.Text = "Review by Series"
        Me.msiReviewSeries.ToolTipText = "Review the results of all the series"
        '
        'msiReviewDate
        '
        Me.msiReviewDate.Name = "msiReviewDate"
        Me.msiReviewDate.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.msiReviewDate.Size = New System.Drawing.Size(315, 22)
        Me.msiReviewDate.Text = "Review by Date"
        Me.msiReviewDate.ToolTipText = "Review the results of all races on a particular day"
        '
        'msiSetup
        '
        Me.msiSetup.Name = "msiSetup"
        Me.msiSetup.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.msiSetup.Size = New System.Drawing.Size(315, 22)
        Me.msiSetup.Text = "Setup"
        Me.msiSetup.ToolTipText = "Change the setup of the program and default values"
        '
        'msiHCRS
        '
        Me.msiHCRS.Name = "msiHCRS"
        Me.msiHCRS.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.msiHCRS.Size = New System.Drawing.Size(315, 22)
        Me.msiHCRS.Text = "RENDALOR's Club Results Service"
        Me.msiHCRS.ToolTipText = "Upload data to RENDALOR's Club Results Service on the Internet"
        '
        'msiWebSite
        '
        Me.msiWebSite.Name = "msiWebSite"
        Me.msiWebSite.Size = New System.Drawing.Size(315, 22)
        Me.msiWebSite.Text = "Make web site"
        '
        'msiSailRacer
        '
        Me.msiSailRacer.Name = "msiSailRacer"
        Me.msiSailRacer.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.msiSailRacer.Size = New System.Drawing.Size(315, 22)
        Me.msiSailRacer.Text = "Sail Racer"
        Me.msiSailRacer.ToolTipText = "Upload data to Sail Racer on the Internet"
        '
        'msiTurnouts
        '
        Me.msiTurnouts.Name = "msiTurnouts"
        Me.msiTurnouts.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.msiTurnouts.Size = New System.Drawing.Size(315, 22)
        Me.msiTurnouts.Text = "Analyse turnouts"
        '
        'msiHandicaps
        '
        Me.msiHandicaps.Name = "msiHandicaps"
        Me.msiHandicaps.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.msiHandicaps.Size = New System.Drawing.Size(315, 22)
        Me.msiHandicaps.Text = "Analyse Handicaps"
        Me.msiHandicaps.ToolTipText = "Analyse your results to see how boats did against their handicaps"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(312, 6)
        '
        'msiExit
        '
        Me.msiExit.Name = "msiExit"
        Me.msiExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.msiExit.Size = New System.Drawing.Size(315, 22)
        Me.msiExit.Text = "E&xit"
        Me.msiExit.ToolTipText = "Shut down the program"
        '
        'miHelp
        '
        Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiHelp, Me.msiManual, Me.ToolStripSeparator8, Me.msiAbout})
        Me.miHelp.MergeIndex = 99
        Me.miHelp.Name = "miHelp"
        Me.miHelp.Size = New System.Drawing.Size(49, 20)
        Me.miHelp.Text = "&Help"
        '
        'msiHelp
        '
        Me.msiHelp.Name = "msiHelp"
        Me.msiHelp.Size = New System.Drawing.Size(177, 22)
        Me.msiHelp.Text = "&Contents"
        Me.msiHelp.ToolTipText = "Access the built-in help system"
        '
        'msiManual
        '
        Me.msiManual.Name = "msiManual"
        Me.msiManual.Size = New System.Drawing.Size(177, 22)
        Me.msiManual.Text = "Show the manual"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(174, 6)
        '
        'msiAbout
        '
        Me.msiAbout.Name = "msiAbout"
        Me.msiAbout.Size = New System.Drawing.Size(177, 22)
        Me.msiAbout.Text = "&About ..."
        Me.msiAbout.ToolTipText = "Find the version number for the program and other parameters"
        '
        'miDebug
        '
        Me.miDebug.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiDebug_ShowHRRDB, Me.msiDebug_ShowTempTables, Me.msiDebug_ShowRefTables, Me.msiDebug_ShowState, Me.ToolStripSeparator2, Me.msiDebug_ShowMDICallStack, Me.ToolStripSeparator5, Me.msiDebug_ShowFilePath, Me.msiDebug_ClearRecentFiles, Me.msiDebug_ShowRecentFiles, Me.ToolStripSeparator6, Me.msiDebug_Reports, Me.msiDebug_TestData, Me.msiDebug_Reset, Me.msiDebug_ShowWelcome, Me.msiDebug_UpdateDates, Me.msiDebug_RemoveAllNotes, Me.msiDebug_Misc})
        Me.miDebug.MergeIndex = 100
        Me.miDebug.Name = "miDebug"
        Me.miDebug.Size = New System.Drawing.Size(61, 20)
        Me.miDebug.Text = "Debug"
        Me.miDebug.Visible = False
        '
        'msiDebug_ShowHRRDB
        '
        Me.msiDebug_ShowHRRDB.Name = "msiDebug_ShowHRRDB"
        Me.msiDebug_ShowHRRDB.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowHRRDB.Text = "Show HRRDB"
        '
        'msiDebug_ShowTempTables
        '
        Me.msiDebug_ShowTempTables.Name = "msiDebug_ShowTempTables"
        Me.msiDebug_ShowTempTables.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowTempTables.Text = "ShowTempTables"
        '
        'msiDebug_ShowRefTables
        '
        Me.msiDebug_ShowRefTables.Name = "msiDebug_ShowRefTables"
        Me.msiDebug_ShowRefTables.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowRefTables.Text = "Show ref tables"
        '
        'msiDebug_ShowState
        '
        Me.msiDebug_ShowState.Name = "msiDebug_ShowState"
        Me.msiDebug_ShowState.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowState.Text = "Show state"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(332, 6)
        '
        'msiDebug_ShowMDICallStack
        '
        Me.msiDebug_ShowMDICallStack.Name = "msiDebug_ShowMDICallStack"
        Me.msiDebug_ShowMDICallStack.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowMDICallStack.Text = "Show MDI stack"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(332, 6)
        '
        'msiDebug_ShowFilePath
        '
        Me.msiDebug_ShowFilePath.Name = "msiDebug_ShowFilePath"
        Me.msiDebug_ShowFilePath.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowFilePath.Text = "Show file path"
        '
        'msiDebug_ClearRecentFiles
        '
        Me.msiDebug_ClearRecentFiles.Name = "msiDebug_ClearRecentFiles"
        Me.msiDebug_ClearRecentFiles.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ClearRecentFiles.Text = "Clear recent files"
        '
        'msiDebug_ShowRecentFiles
        '
        Me.msiDebug_ShowRecentFiles.Name = "msiDebug_ShowRecentFiles"
        Me.msiDebug_ShowRecentFiles.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowRecentFiles.Text = "Show recent files"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(332, 6)
        '
        'msiDebug_Reports
        '
        Me.msiDebug_Reports.Name = "msiDebug_Reports"
        Me.msiDebug_Reports.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_Reports.Text = "Report test"
        '
        'msiDebug_TestData
        '
        Me.msiDebug_TestData.Name = "msiDebug_TestData"
        Me.msiDebug_TestData.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_TestData.Text = "Generate test data"
        '
        'msiDebug_Reset
        '
        Me.msiDebug_Reset.Name = "msiDebug_Reset"
        Me.msiDebug_Reset.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_Reset.Text = "Reset"
        '
        'msiDebug_ShowWelcome
        '
        Me.msiDebug_ShowWelcome.Name = "msiDebug_ShowWelcome"
        Me.msiDebug_ShowWelcome.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_ShowWelcome.Text = "Show welcome"
        '
        'msiDebug_UpdateDates
        '
        Me.msiDebug_UpdateDates.Name = "msiDebug_UpdateDates"
        Me.msiDebug_UpdateDates.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_UpdateDates.Text = "Update all dates in the schedule and results"
        '
        'msiDebug_RemoveAllNotes
        '
        Me.msiDebug_RemoveAllNotes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msssiDebug_RemoveResultNotes, Me.msssiDebug_RemoveRaceNotes, Me.msssiDebug_RemoveHcapNotes})
        Me.msiDebug_RemoveAllNotes.Name = "msiDebug_RemoveAllNotes"
        Me.msiDebug_RemoveAllNotes.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_RemoveAllNotes.Text = "Remove all notes in data file"
        '
        'msssiDebug_RemoveResultNotes
        '
        Me.msssiDebug_RemoveResultNotes.Name = "msssiDebug_RemoveResultNotes"
        Me.msssiDebug_RemoveResultNotes.Size = New System.Drawing.Size(269, 22)
        Me.msssiDebug_RemoveResultNotes.Text = "Remove notes in result table"
        '
        'msssiDebug_RemoveRaceNotes
        '
        Me.msssiDebug_RemoveRaceNotes.Name = "msssiDebug_RemoveRaceNotes"
        Me.msssiDebug_RemoveRaceNotes.Size = New System.Drawing.Size(269, 22)
        Me.msssiDebug_RemoveRaceNotes.Text = "Remove notes in race table"
        '
        'msssiDebug_RemoveHcapNotes
        '
        Me.msssiDebug_RemoveHcapNotes.Name = "msssiDebug_RemoveHcapNotes"
        Me.msssiDebug_RemoveHcapNotes.Size = New System.Drawing.Size(269, 22)
        Me.msssiDebug_RemoveHcapNotes.Text = "Remove notes in handicap table"
        '
        'labRO
        '
        Me.labRO.AutoSize = True
        Me.labRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labRO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRO.Location = New System.Drawing.Point(3, 0)
        Me.labRO.Name = "labRO"
        Me.labRO.Size = New System.Drawing.Size(99, 13)
        Me.labRO.TabIndex = 0
        Me.labRO.Text = "Race Officer"
        Me.labRO.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'labInternet
        '
        Me.labInternet.AutoSize = True
        Me.labInternet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labInternet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInternet.Location = New System.Drawing.Point(3, 406)
        Me.labInternet.Name = "labInternet"
        Me.labInternet.Size = New System.Drawing.Size(99, 13)
        Me.labInternet.TabIndex = 11
        Me.labInternet.Text = "Internet"
        Me.labInternet.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tlpLeft
        '
        Me.tlpLeft.BackColor = System.Drawing.SystemColors.ControlLight
        Me.tlpLeft.ColumnCount = 1
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLeft.Controls.Add(Me.labInternet, 0, 12)
        Me.tlpLeft.Controls.Add(Me.labRO, 0, 0)
        Me.tlpLeft.Controls.Add(Me.labAnalysis, 0, 17)
        Me.tlpLeft.Controls.Add(Me.btnAdminBoatRegister, 0, 5)
        Me.tlpLeft.Controls.Add(Me.btnROChooseRaces, 0, 1)
        Me.tlpLeft.Controls.Add(Me.btnAdminClassRegister, 0, 4)
        Me.tlpLeft.Controls.Add(Me.btnAdminRaceSchedule, 0, 6)
        Me.tlpLeft.Controls.Add(Me.btnAdminTandemSeries, 0, 7)
        Me.tlpLeft.Controls.Add(Me.btnAdminReviewSeries, 0, 8)
        Me.tlpLeft.Controls.Add(Me.btnAdminReviewDate, 0, 9)
        Me.tlpLeft.Controls.Add(Me.btnAdminSetup, 0, 10)
        Me.tlpLeft.Controls.Add(Me.btnUploadToCRS, 0, 13)
        Me.tlpLeft.Controls.Add(Me.btnUploadToSailracer, 0, 15)
        Me.tlpLeft.Controls.Add(Me.btnAnalyseHandicaps, 0, 19)
        Me.tlpLeft.Controls.Add(Me.panSeparator1, 0, 2)
        Me.tlpLeft.Controls.Add(Me.panSeparator2, 0, 11)
        Me.tlpLeft.Controls.Add(Me.panSeparator3, 0, 16)
        Me.tlpLeft.Controls.Add(Me.btnAdminLogin, 0, 3)
        Me.tlpLeft.Controls.Add(Me.btnMakeWebSite, 0, 14)
        Me.tlpLeft.Controls.Add(Me.btnAnalyseTurnouts, 0, 18)
        Me.tlpLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlpLeft.Location = New System.Drawing.Point(0, 24)
        Me.tlpLeft.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.tlpLeft.Name = "tlpLeft"
        Me.tlpLeft.RowCount = 20
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.091928!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.091928!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.091928!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.095111!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.091928!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.091928!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.091928!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.090911!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.091928!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.082727!))
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.087743!))
        Me.tlpLeft.Size = New System.Drawing.Size(105, 638)
        Me.tlpLeft.TabIndex = 0
        '
        'labAnalysis
        '
        Me.labAnalysis.AutoSize = True
        Me.labAnalysis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labAnalysis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAnalysis.Location = New System.Drawing.Point(2, 547)
        Me.labAnalysis.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labAnalysis.Name = "labAnalysis"
        Me.labAnalysis.Size = New System.Drawing.Size(101, 13)
        Me.labAnalysis.TabIndex = 16
        Me.labAnalysis.Text = "Analyse"
        Me.labAnalysis.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnAdminBoatRegister
        '
        Me.btnAdminBoatRegister.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAdminBoatRegister.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAdminBoatRegister.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAdminBoatRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminBoatRegister.Enabled = False
        Me.btnAdminBoatRegister.Location = New System.Drawing.Point(1, 163)
        Me.btnAdminBoatRegister.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminBoatRegister.Name = "btnAdminBoatRegister"
        Me.btnAdminBoatRegister.Size = New System.Drawing.Size(103, 37)
        Me.btnAdminBoatRegister.TabIndex = 4
        Me.btnAdminBoatRegister.Text = "Boat register"
        Me.btnAdminBoatRegister.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminBoatRegister.UseVisualStyleBackColor = True
        Me.btnAdminBoatRegister.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAdminBoatRegister.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAdminBoatRegister.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnROChooseRaces
        '
        Me.btnROChooseRaces.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnROChooseRaces.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnROChooseRaces.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnROChooseRaces.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnROChooseRaces.Enabled = False
        Me.btnROChooseRaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnROChooseRaces.Location = New System.Drawing.Point(1, 14)
        Me.btnROChooseRaces.Margin = New System.Windows.Forms.Padding(1)
        Me.btnROChooseRaces.Name = "btnROChooseRaces"
        Me.btnROChooseRaces.Size = New System.Drawing.Size(103, 58)
        Me.btnROChooseRaces.TabIndex = 1
        Me.btnROChooseRaces.Text = "Enter Results"
        Me.btnROChooseRaces.UseVisualStyleBackColor = True
        Me.btnROChooseRaces.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnROChooseRaces.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnROChooseRaces.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAdminClassRegister
        '
        Me.btnAdminClassRegister.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAdminClassRegister.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAdminClassRegister.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAdminClassRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminClassRegister.Enabled = False
        Me.btnAdminClassRegister.Location = New System.Drawing.Point(1, 124)
        Me.btnAdminClassRegister.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminClassRegister.Name = "btnAdminClassRegister"
        Me.btnAdminClassRegister.Size = New System.Drawing.Size(103, 37)
        Me.btnAdminClassRegister.TabIndex = 3
        Me.btnAdminClassRegister.Text = "Class register"
        Me.btnAdminClassRegister.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminClassRegister.UseVisualStyleBackColor = True
        Me.btnAdminClassRegister.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAdminClassRegister.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAdminClassRegister.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAdminRaceSchedule
        '
        Me.btnAdminRaceSchedule.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAdminRaceSchedule.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAdminRaceSchedule.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAdminRaceSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminRaceSchedule.Enabled = False
        Me.btnAdminRaceSchedule.Location = New System.Drawing.Point(1, 202)
        Me.btnAdminRaceSchedule.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminRaceSchedule.Name = "btnAdminRaceSchedule"
        Me.btnAdminRaceSchedule.Size = New System.Drawing.Size(103, 37)
        Me.btnAdminRaceSchedule.TabIndex = 5
        Me.btnAdminRaceSchedule.Text = "Race schedule"
        Me.btnAdminRaceSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminRaceSchedule.UseVisualStyleBackColor = True
        Me.btnAdminRaceSchedule.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAdminRaceSchedule.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAdminRaceSchedule.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAdminTandemSeries
        '
        Me.btnAdminTandemSeries.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAdminTandemSeries.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAdminTandemSeries.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAdminTandemSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminTandemSeries.Enabled = False
        Me.btnAdminTandemSeries.Location = New System.Drawing.Point(1, 241)
        Me.btnAdminTandemSeries.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminTandemSeries.Name = "btnAdminTandemSeries"
        Me.btnAdminTandemSeries.Size = New System.Drawing.Size(103, 37)
        Me.btnAdminTandemSeries.TabIndex = 6
        Me.btnAdminTandemSeries.Text = "Tandem series"
        Me.btnAdminTandemSeries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminTandemSeries.UseVisualStyleBackColor = True
        Me.btnAdminTandemSeries.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAdminTandemSeries.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAdminTandemSeries.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAdminReviewSeries
        '
        Me.btnAdminReviewSeries.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAdminReviewSeries.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAdminReviewSeries.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAdminReviewSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminReviewSeries.Enabled = False
        Me.btnAdminReviewSeries.Location = New System.Drawing.Point(1, 280)
        Me.btnAdminReviewSeries.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminReviewSeries.Name = "btnAdminReviewSeries"
        Me.btnAdminReviewSeries.Size = New System.Drawing.Size(103, 37)
        Me.btnAdminReviewSeries.TabIndex = 7
        Me.btnAdminReviewSeries.Text = "Review series"
        Me.btnAdminReviewSeries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminReviewSeries.UseVisualStyleBackColor = True
        Me.btnAdminReviewSeries.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAdminReviewSeries.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAdminReviewSeries.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAdminReviewDate
        '
        Me.btnAdminReviewDate.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAdminReviewDate.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAdminReviewDate.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAdminReviewDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminReviewDate.Enabled = False
        Me.btnAdminReviewDate.Location = New System.Drawing.Point(1, 319)
        Me.btnAdminReviewDate.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminReviewDate.Name = "btnAdminReviewDate"
        Me.btnAdminReviewDate.Size = New System.Drawing.Size(103, 37)
        Me.btnAdminReviewDate.TabIndex = 8
        Me.btnAdminReviewDate.Text = "Review by date"
        Me.btnAdminReviewDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminReviewDate.UseVisualStyleBackColor = True
        Me.btnAdminReviewDate.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAdminReviewDate.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAdminReviewDate.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAdminSetup
        '
        Me.btnAdminSetup.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAdminSetup.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAdminSetup.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAdminSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminSetup.Enabled = False
        Me.btnAdminSetup.Location = New System.Drawing.Point(1, 358)
        Me.btnAdminSetup.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminSetup.Name = "btnAdminSetup"
        Me.btnAdminSetup.Size = New System.Drawing.Size(103, 37)
        Me.btnAdminSetup.TabIndex = 9
        Me.btnAdminSetup.Text = "Setup"
        Me.btnAdminSetup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminSetup.UseVisualStyleBackColor = True
        Me.btnAdminSetup.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAdminSetup.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAdminSetup.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnUploadToCRS
        '
        Me.btnUploadToCRS.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnUploadToCRS.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnUploadToCRS.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnUploadToCRS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUploadToCRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUploadToCRS.Enabled = False
        Me.btnUploadToCRS.Location = New System.Drawing.Point(1, 420)
        Me.btnUploadToCRS.Margin = New System.Windows.Forms.Padding(1)
        Me.btnUploadToCRS.Name = "btnUploadToCRS"
        Me.btnUploadToCRS.Size = New System.Drawing.Size(103, 38)
        Me.btnUploadToCRS.TabIndex = 10
        Me.btnUploadToCRS.Text = "Club Results Service"
        Me.btnUploadToCRS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUploadToCRS.UseVisualStyleBackColor = True
        Me.btnUploadToCRS.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnUploadToCRS.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnUploadToCRS.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnUploadToSailracer
        '
        Me.btnUploadToSailracer.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnUploadToSailracer.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnUploadToSailracer.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnUploadToSailracer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUploadToSailracer.Enabled = False
        Me.btnUploadToSailracer.Location = New System.Drawing.Point(1, 499)
        Me.btnUploadToSailracer.Margin = New System.Windows.Forms.Padding(1)
        Me.btnUploadToSailracer.Name = "btnUploadToSailracer"
        Me.btnUploadToSailracer.Size = New System.Drawing.Size(103, 37)
        Me.btnUploadToSailracer.TabIndex = 13
        Me.btnUploadToSailracer.Text = "Sail Racer"
        Me.btnUploadToSailracer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUploadToSailracer.UseVisualStyleBackColor = True
        Me.btnUploadToSailracer.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnUploadToSailracer.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnUploadToSailracer.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAnalyseHandicaps
        '
        Me.btnAnalyseHandicaps.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAnalyseHandicaps.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAnalyseHandicaps.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAnalyseHandicaps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnalyseHandicaps.Enabled = False
        Me.btnAnalyseHandicaps.Location = New System.Drawing.Point(1, 599)
        Me.btnAnalyseHandicaps.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAnalyseHandicaps.Name = "btnAnalyseHandicaps"
        Me.btnAnalyseHandicaps.Size = New System.Drawing.Size(103, 38)
        Me.btnAnalyseHandicaps.TabIndex = 14
        Me.btnAnalyseHandicaps.Text = "Handicaps"
        Me.btnAnalyseHandicaps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnalyseHandicaps.UseVisualStyleBackColor = True
        Me.btnAnalyseHandicaps.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAnalyseHandicaps.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAnalyseHandicaps.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'panSeparator1
        '
        Me.panSeparator1.BackColor = System.Drawing.Color.Transparent
        Me.panSeparator1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panSeparator1.Location = New System.Drawing.Point(3, 76)
        Me.panSeparator1.Name = "panSeparator1"
        Me.panSeparator1.Size = New System.Drawing.Size(99, 4)
        Me.panSeparator1.TabIndex = 2
        '
        'panSeparator2
        '
        Me.panSeparator2.BackColor = System.Drawing.Color.Transparent
        Me.panSeparator2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panSeparator2.Location = New System.Drawing.Point(3, 399)
        Me.panSeparator2.Name = "panSeparator2"
        Me.panSeparator2.Size = New System.Drawing.Size(99, 4)
        Me.panSeparator2.TabIndex = 11
        '
        'panSeparator3
        '
        Me.panSeparator3.BackColor = System.Drawing.Color.Transparent
        Me.panSeparator3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panSeparator3.Location = New System.Drawing.Point(3, 540)
        Me.panSeparator3.Name = "panSeparator3"
        Me.panSeparator3.Size = New System.Drawing.Size(99, 4)
        Me.panSeparator3.TabIndex = 15
        '
        'btnAdminLogin
        '
        Me.btnAdminLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdminLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdminLogin.Location = New System.Drawing.Point(1, 84)
        Me.btnAdminLogin.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAdminLogin.Name = "btnAdminLogin"
        Me.btnAdminLogin.Size = New System.Drawing.Size(103, 38)
        Me.btnAdminLogin.TabIndex = 2
        Me.btnAdminLogin.Text = "Login as Administrator"
        Me.btnAdminLogin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdminLogin.UseVisualStyleBackColor = True
        '
        'btnMakeWebSite
        '
        Me.btnMakeWebSite.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnMakeWebSite.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnMakeWebSite.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnMakeWebSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMakeWebSite.Enabled = False
        Me.btnMakeWebSite.Location = New System.Drawing.Point(1, 460)
        Me.btnMakeWebSite.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMakeWebSite.Name = "btnMakeWebSite"
        Me.btnMakeWebSite.Size = New System.Drawing.Size(103, 37)
        Me.btnMakeWebSite.TabIndex = 12
        Me.btnMakeWebSite.Text = "Make web site"
        Me.btnMakeWebSite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMakeWebSite.UseVisualStyleBackColor = True
        Me.btnMakeWebSite.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnMakeWebSite.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnMakeWebSite.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'btnAnalyseTurnouts
        '
        Me.btnAnalyseTurnouts.ArrowColour = System.Drawing.SystemColors.Highlight
        Me.btnAnalyseTurnouts.ArrowDirection = RENDALOR.UserControls.RENDALORButton.ArrowDir.Left
        Me.btnAnalyseTurnouts.ArrowWeight = RENDALOR.UserControls.RENDALORButton.ArrowWt.Outline
        Me.btnAnalyseTurnouts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAnalyseTurnouts.Location = New System.Drawing.Point(1, 561)
        Me.btnAnalyseTurnouts.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAnalyseTurnouts.Name = "btnAnalyseTurnouts"
        Me.btnAnalyseTurnouts.Size = New System.Drawing.Size(103, 36)
        Me.btnAnalyseTurnouts.TabIndex = 17
        Me.btnAnalyseTurnouts.Text = "Turnouts"
        Me.btnAnalyseTurnouts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnalyseTurnouts.UseVisualStyleBackColor = True
        Me.btnAnalyseTurnouts.WaterMarkColour = System.Drawing.SystemColors.ButtonShadow
        Me.btnAnalyseTurnouts.WatermarkIfDisabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Cross
        Me.btnAnalyseTurnouts.WatermarkIfEnabled = RENDALOR.UserControls.RENDALORButton.WatermarkType.Off
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem1.Text = "Exit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem2.Text = "Cancel"
        '
        'ofdRENDALORFile
        '
        Me.ofdRENDALORFile.DefaultExt = "hrrx"
        Me.ofdRENDALORFile.Filter = "RENDALOR's Race Results files|*.hrrx;*.fennezo"
        Me.ofdRENDALORFile.ShowReadOnly = True
        Me.ofdRENDALORFile.Title = "Find a RENDALOR's Race Results file to open"
        '
        'SaveFileDialogMk1
        '
        Me.SaveFileDialogMk1.DefaultExt = "fennezo"
        Me.SaveFileDialogMk1.Filter = "RENDALOR's Race Results Mk.1 files|*.fennezo"
        Me.SaveFileDialogMk1.Title = "Mk.1 archive file"
        '
        'SaveFileDialogMk2
        '
        Me.SaveFileDialogMk2.DefaultExt = "hrrx"
        Me.SaveFileDialogMk2.Filter = "RENDALOR's Race Results Mk.2 files|*.hrrx"
        Me.SaveFileDialogMk2.Title = "Save as a Mk.2 file"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\Documents and Settings\JDoe\My Documents\MyDevsDotNet\FENNEZOMk2\UI\FENNEZOMk2Help.chm"
        '
        'ofdISAFxml
        '
        Me.ofdISAFxml.DefaultExt = "xml"
        Me.ofdISAFxml.Title = "Open an ISAF xml file"
        '
        'msiDebug_Misc
        '
        Me.msiDebug_Misc.Name = "msiDebug_Misc"
        Me.msiDebug_Misc.Size = New System.Drawing.Size(335, 22)
        Me.msiDebug_Misc.Text = "Miscellaneous"
        '
        'MDIform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.tlpLeft)
        Me.Controls.Add(Me.miMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.miMain
        Me.MinimumSize = New System.Drawing.Size(900, 590)
        Me.Name = "MDIform"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENDALOR's Race Results"
        Me.miMain.ResumeLayout(False)
        Me.miMain.PerformLayout()
        Me.tlpLeft.ResumeLayout(False)
        Me.tlpLeft.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
