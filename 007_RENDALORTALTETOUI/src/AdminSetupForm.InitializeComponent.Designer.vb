Partial Class AdminSetupForm
    Inherits MDIChildBaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tcSetup = New System.Windows.Forms.TabControl
        Me.tpBasicSetup = New System.Windows.Forms.TabPage
        Me.tlpSetupOuter = New System.Windows.Forms.TableLayoutPanel
        Me.gbPermissions = New System.Windows.Forms.GroupBox
        Me.tlpSetupPermissions = New System.Windows.Forms.TableLayoutPanel
        Me.chkAllowUploadSailRacer = New System.Windows.Forms.CheckBox
        Me.chkAllowUploadCRS = New System.Windows.Forms.CheckBox
        Me.chkAllowAnalysis = New System.Windows.Forms.CheckBox
        Me.chkAllowExcelInputOfResults = New System.Windows.Forms.CheckBox
        Me.chkAllowRoToAddBoats = New System.Windows.Forms.CheckBox
        Me.chkAllowROToImportHandicaps = New System.Windows.Forms.CheckBox
        Me.gbOwningOrganisation = New System.Windows.Forms.GroupBox
        Me.tlpSetupOwner = New System.Windows.Forms.TableLayoutPanel
        Me.labUserName = New System.Windows.Forms.Label
        Me.txtClubName = New System.Windows.Forms.TextBox
        Me.labEmailFrom = New System.Windows.Forms.Label
        Me.chkStopWatch = New System.Windows.Forms.CheckBox
        Me.btnEmailFrom = New System.Windows.Forms.Button
        Me.labCopyEmails = New System.Windows.Forms.Label
        Me.txtCopyEmails = New System.Windows.Forms.TextBox
        Me.chkIncludeSeriesPoints = New System.Windows.Forms.CheckBox
        Me.chkShowTimeToWin = New System.Windows.Forms.CheckBox
        Me.gbLogos = New System.Windows.Forms.GroupBox
        Me.tlpSetupLogos = New System.Windows.Forms.TableLayoutPanel
        Me.labTopLeft = New System.Windows.Forms.Label
        Me.pbTL = New System.Windows.Forms.PictureBox
        Me.txtTopLeft2 = New System.Windows.Forms.TextBox
        Me.btnLeftBrowse = New System.Windows.Forms.Button
        Me.labTopRight = New System.Windows.Forms.Label
        Me.btnRightBrowse = New System.Windows.Forms.Button
        Me.pbTR = New System.Windows.Forms.PictureBox
        Me.txtTopRight2 = New System.Windows.Forms.TextBox
        Me.btnNoneLeft = New System.Windows.Forms.Button
        Me.btnNoneRight = New System.Windows.Forms.Button
        Me.panSetupLogoVerticalbar = New System.Windows.Forms.Panel
        Me.tlpSetupPassword = New System.Windows.Forms.TableLayoutPanel
        Me.btnSetAdminPwd = New System.Windows.Forms.Button
        Me.labAdminPassword = New System.Windows.Forms.Label
        Me.tpScoring = New System.Windows.Forms.TabPage
        Me.tlpScoring = New System.Windows.Forms.TableLayoutPanel
        Me.panScoringHeader = New System.Windows.Forms.Panel
        Me.txtScoring = New System.Windows.Forms.TextBox
        Me.dgvScoring = New System.Windows.Forms.DataGridView
        Me.colStatusKey = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.bsResultStatus = New System.Windows.Forms.BindingSource(Me.components)
        Me.colScoreBase = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.bsScoreBaseDescriptions = New System.Windows.Forms.BindingSource(Me.components)
        Me.colMilliPointsToAdd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsDefaultScoreBase = New System.Windows.Forms.BindingSource(Me.components)
        Me.cmbScoring = New System.Windows.Forms.ComboBox
        Me.bsScoringSystem = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtDiscardHeader = New System.Windows.Forms.TextBox
        Me.dgDefaultDiscards = New System.Windows.Forms.DataGridView
        Me.RacesSailedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RacesToCountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsDefaultDiscards = New System.Windows.Forms.BindingSource(Me.components)
        Me.rtbInstructionsSeriesSettings = New System.Windows.Forms.RichTextBox
        Me.txtSeriesSwitches = New System.Windows.Forms.TextBox
        Me.SeriesSwitchesControl1 = New RENDALOR.UserControls.SeriesSwitchesControl
        Me.panSeparator2 = New System.Windows.Forms.Panel
        Me.tlpRaceSettings = New System.Windows.Forms.TableLayoutPanel
        Me.labRaceSettings = New System.Windows.Forms.Label
        Me.labStartSequence = New System.Windows.Forms.Label
        Me.labDefaultTimeLimit = New System.Windows.Forms.Label
        Me.btnStartSequence = New System.Windows.Forms.Button
        Me.btnTimeLimit = New System.Windows.Forms.Button
        Me.tpSelFlags = New System.Windows.Forms.TabPage
        Me.dgSelFlags = New System.Windows.Forms.DataGridView
        Me.SelFlagDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SelMeaningDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsSelFlags = New System.Windows.Forms.BindingSource(Me.components)
        Me.msSetup = New System.Windows.Forms.MenuStrip
        Me.miSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.msiClose = New System.Windows.Forms.ToolStripMenuItem
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSelFlags = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintSelFlags = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebSelFlags = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelSelFlags = New System.Windows.Forms.ToolStripMenuItem
        Me.tpOnline = New System.Windows.Forms.TabPage
        Me.splitOnline = New System.Windows.Forms.SplitContainer
        Me.panCRS = New System.Windows.Forms.Panel
        Me.tlpCRS = New System.Windows.Forms.TableLayoutPanel
        Me.labCRSLoginName = New System.Windows.Forms.Label
        Me.labCRSPassword = New System.Windows.Forms.Label
        Me.labCRSResultSet = New System.Windows.Forms.Label
        Me.labCRSEmailPolicy = New System.Windows.Forms.Label
        Me.txtCRSLogin = New System.Windows.Forms.TextBox
        Me.txtCRSPwd = New System.Windows.Forms.TextBox
        Me.btnCRSLogin = New System.Windows.Forms.Button
        Me.btnCRSView = New System.Windows.Forms.Button
        Me.cmbCRSResultSets = New System.Windows.Forms.ComboBox
        Me.cmbCRSEmailPolicy = New System.Windows.Forms.ComboBox
        Me.rtbCRSInstructions = New System.Windows.Forms.RichTextBox
        Me.rtbCRSAdmin = New System.Windows.Forms.RichTextBox
        Me.btnCRSAdmin = New System.Windows.Forms.Button
        Me.panSailRacer = New System.Windows.Forms.Panel
        Me.tlpSailRacer = New System.Windows.Forms.TableLayoutPanel
        Me.labSailRacerRYANumber = New System.Windows.Forms.Label
        Me.txtRYAPY_ClubID = New System.Windows.Forms.TextBox
        Me.rtbSailRacer = New System.Windows.Forms.RichTextBox
        Me.labRYAPassword = New System.Windows.Forms.Label
        Me.txtRYAPYClubPassword = New System.Windows.Forms.TextBox
        Me.rtbSailRacer2 = New System.Windows.Forms.RichTextBox
        Me.labSRLogin = New System.Windows.Forms.Label
        Me.labSRPassword = New System.Windows.Forms.Label
        Me.labSREvent = New System.Windows.Forms.Label
        Me.txtSRLogin = New System.Windows.Forms.TextBox
        Me.txtSRPassword = New System.Windows.Forms.TextBox
        Me.cmbSREvent = New System.Windows.Forms.ComboBox
        Me.btnSREvents = New System.Windows.Forms.Button
        Me.labSRChooseEvent = New System.Windows.Forms.Label
        Me.tpAnalysis = New System.Windows.Forms.TabPage
        Me.panTurnoutAnalysis = New System.Windows.Forms.Panel
        Me.panSeparator = New System.Windows.Forms.Panel
        Me.panHcapAnalysis = New System.Windows.Forms.Panel
        Me.tlpHcapAnalysis = New System.Windows.Forms.TableLayoutPanel
        Me.labPoorPerformerThreshold = New System.Windows.Forms.Label
        Me.labMinGoodPerformers = New System.Windows.Forms.Label
        Me.chkUseTopTwoThirds = New System.Windows.Forms.CheckBox
        Me.nudPoorPerfThreshold = New System.Windows.Forms.NumericUpDown
        Me.nudMinGoodPerformers = New System.Windows.Forms.NumericUpDown
        Me.labHcapAnalysisHeader = New System.Windows.Forms.Label
        Me.chkIncludeTandemSeries = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tcSetup.SuspendLayout()
        Me.tpBasicSetup.SuspendLayout()
        Me.tlpSetupOuter.SuspendLayout()
        Me.gbPermissions.SuspendLayout()
        Me.tlpSetupPermissions.SuspendLayout()
        Me.gbOwningOrganisation.SuspendLayout()
        Me.tlpSetupOwner.SuspendLayout()
        Me.gbLogos.SuspendLayout()
        Me.tlpSetupLogos.SuspendLayout()
        CType(Me.pbTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbTR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpSetupPassword.SuspendLayout()
        Me.tpScoring.SuspendLayout()
        Me.tlpScoring.SuspendLayout()
        Me.panScoringHeader.SuspendLayout()
        CType(Me.dgvScoring, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsResultStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsScoreBaseDescriptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsDefaultScoreBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsScoringSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDefaultDiscards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsDefaultDiscards, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpRaceSettings.SuspendLayout()
        Me.tpSelFlags.SuspendLayout()
        CType(Me.dgSelFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsSelFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msSetup.SuspendLayout()
        Me.tpOnline.SuspendLayout()
        Me.splitOnline.Panel1.SuspendLayout()
        Me.splitOnline.Panel2.SuspendLayout()
        Me.splitOnline.SuspendLayout()
        Me.panCRS.SuspendLayout()
        Me.tlpCRS.SuspendLayout()
        Me.panSailRacer.SuspendLayout()
        Me.tlpSailRacer.SuspendLayout()
        Me.tpAnalysis.SuspendLayout()
        Me.panHcapAnalysis.SuspendLayout()
        Me.tlpHcapAnalysis.SuspendLayout()
        CType(Me.nudPoorPerfThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinGoodPerformers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcSetup
        '
        Me.tcSetup.Controls.Add(Me.tpBasicSetup)
        Me.tcSetup.Controls.Add(Me.tpScoring)
        Me.tcSetup.Controls.Add(Me.tpSelFlags)
        Me.tcSetup.Controls.Add(Me.tpOnline)
        Me.tcSetup.Controls.Add(Me.tpAnalysis)
        Me.tcSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcSetup.Location = New System.Drawing.Point(0, 0)
        Me.tcSetup.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.tcSetup.Name = "tcSetup"
        Me.tcSetup.SelectedIndex = 0
        Me.tcSetup.Size = New System.Drawing.Size(1004, 724)
        Me.tcSetup.TabIndex = 0
        '
        'tpBasicSetup
        '
        Me.tpBasicSetup.Controls.Add(Me.tlpSetupOuter)
        Me.tpBasicSetup.Location = New System.Drawing.Point(4, 29)
        Me.tpBasicSetup.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.tpBasicSetup.Name = "tpBasicSetup"
        Me.tpBasicSetup.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.tpBasicSetup.Size = New System.Drawing.Size(996, 691)
        Me.tpBasicSetup.TabIndex = 0
        Me.tpBasicSetup.Text = "Setup"
        Me.tpBasicSetup.UseVisualStyleBackColor = True
        '
        'tlpSetupOuter
        '
        Me.tlpSetupOuter.ColumnCount = 1
        Me.tlpSetupOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSetupOuter.Controls.Add(Me.gbPermissions, 0, 2)
        Me.tlpSetupOuter.Controls.Add(Me.gbOwningOrganisation, 0, 0)
        Me.tlpSetupOuter.Controls.Add(Me.gbLogos, 0, 3)
        Me.tlpSetupOuter.Controls.Add(Me.tlpSetupPassword, 0, 1)
        Me.tlpSetupOuter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSetupOuter.Location = New System.Drawing.Point(4, 2)
        Me.tlpSetupOuter.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpSetupOuter.Name = "tlpSetupOuter"
        Me.tlpSetupOuter.RowCount = 4
        Me.tlpSetupOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.tlpSetupOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.tlpSetupOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 225.0!))
        Me.tlpSetupOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSetupOuter.Size = New System.Drawing.Size(988, 687)
        Me.tlpSetupOuter.TabIndex = 0
        '
        'gbPermissions
        '
        Me.gbPermissions.Controls.Add(Me.tlpSetupPermissions)
        Me.gbPermissions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPermissions.Location = New System.Drawing.Point(5, 299)
        Me.gbPermissions.Margin = New System.Windows.Forms.Padding(5)
        Me.gbPermissions.Name = "gbPermissions"
        Me.gbPermissions.Padding = New System.Windows.Forms.Padding(5)
        Me.gbPermissions.Size = New System.Drawing.Size(978, 215)
        Me.gbPermissions.TabIndex = 2
        Me.gbPermissions.TabStop = False
        Me.gbPermissions.Text = "Permissions you give non-administrative users"
        '
        'tlpSetupPermissions
        '
        Me.tlpSetupPermissions.ColumnCount = 1
        Me.tlpSetupPermissions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSetupPermissions.Controls.Add(Me.chkAllowUploadSailRacer, 0, 3)
        Me.tlpSetupPermissions.Controls.Add(Me.chkAllowUploadCRS, 0, 2)
        Me.tlpSetupPermissions.Controls.Add(Me.chkAllowAnalysis, 0, 4)
        Me.tlpSetupPermissions.Controls.Add(Me.chkAllowExcelInputOfResults, 0, 0)
        Me.tlpSetupPermissions.Controls.Add(Me.chkAllowRoToAddBoats, 0, 5)
        Me.tlpSetupPermissions.Controls.Add(Me.chkAllowROToImportHandicaps, 0, 1)
        Me.tlpSetupPermissions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSetupPermissions.Location = New System.Drawing.Point(5, 24)
        Me.tlpSetupPermissions.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpSetupPermissions.Name = "tlpSetupPermissions"
        Me.tlpSetupPermissions.RowCount = 6
        Me.tlpSetupPermissions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.tlpSetupPermissions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.tlpSetupPermissions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.tlpSetupPermissions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.tlpSetupPermissions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66611!))
        Me.tlpSetupPermissions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66944!))
        Me.tlpSetupPermissions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpSetupPermissions.Size = New System.Drawing.Size(968, 186)
        Me.tlpSetupPermissions.TabIndex = 0
        '
        'chkAllowUploadSailRacer
        '
        Me.chkAllowUploadSailRacer.AutoSize = True
        Me.chkAllowUploadSailRacer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAllowUploadSailRacer.Location = New System.Drawing.Point(1, 91)
        Me.chkAllowUploadSailRacer.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAllowUploadSailRacer.Name = "chkAllowUploadSailRacer"
        Me.chkAllowUploadSailRacer.Size = New System.Drawing.Size(966, 28)
        Me.chkAllowUploadSailRacer.TabIndex = 2
        Me.chkAllowUploadSailRacer.Text = "Allow users to upload results to our account with Sail Racer"
        Me.chkAllowUploadSailRacer.UseVisualStyleBackColor = True
        '
        'chkAllowUploadCRS
        '
        Me.chkAllowUploadCRS.AutoSize = True
        Me.chkAllowUploadCRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAllowUploadCRS.Location = New System.Drawing.Point(1, 61)
        Me.chkAllowUploadCRS.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAllowUploadCRS.Name = "chkAllowUploadCRS"
        Me.chkAllowUploadCRS.Size = New System.Drawing.Size(966, 28)
        Me.chkAllowUploadCRS.TabIndex = 1
        Me.chkAllowUploadCRS.Text = "Allow users to upload results to our account with RENDALOR's Club Results Service"
        Me.chkAllowUploadCRS.UseVisualStyleBackColor = True
        '
        'chkAllowAnalysis
        '
        Me.chkAllowAnalysis.AutoSize = True
        Me.chkAllowAnalysis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAllowAnalysis.Location = New System.Drawing.Point(1, 121)
        Me.chkAllowAnalysis.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAllowAnalysis.Name = "chkAllowAnalysis"
        Me.chkAllowAnalysis.Size = New System.Drawing.Size(966, 28)
        Me.chkAllowAnalysis.TabIndex = 3
        Me.chkAllowAnalysis.Text = "Allow access to the analysis tools"
        Me.chkAllowAnalysis.UseVisualStyleBackColor = True
        '
        'chkAllowExcelInputOfResults
        '
        Me.chkAllowExcelInputOfResults.AutoSize = True
        Me.chkAllowExcelInputOfResults.Location = New System.Drawing.Point(1, 1)
        Me.chkAllowExcelInputOfResults.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAllowExcelInputOfResults.Name = "chkAllowExcelInputOfResults"
        Me.chkAllowExcelInputOfResults.Size = New System.Drawing.Size(450, 24)
        Me.chkAllowExcelInputOfResults.TabIndex = 0
        Me.chkAllowExcelInputOfResults.Text = "Allow users to import results from an Excel spreadsheet"
        Me.chkAllowExcelInputOfResults.UseVisualStyleBackColor = True
        '
        'chkAllowRoToAddBoats
        '
        Me.chkAllowRoToAddBoats.AutoSize = True
        Me.chkAllowRoToAddBoats.Location = New System.Drawing.Point(1, 151)
        Me.chkAllowRoToAddBoats.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAllowRoToAddBoats.Name = "chkAllowRoToAddBoats"
        Me.chkAllowRoToAddBoats.Size = New System.Drawing.Size(421, 24)
        Me.chkAllowRoToAddBoats.TabIndex = 5
        Me.chkAllowRoToAddBoats.Text = "Allow users to add boats to the register provisionally"
        Me.chkAllowRoToAddBoats.UseVisualStyleBackColor = True
        '
        'chkAllowROToImportHandicaps
        '
        Me.chkAllowROToImportHandicaps.AutoSize = True
        Me.chkAllowROToImportHandicaps.Location = New System.Drawing.Point(1, 31)
        Me.chkAllowROToImportHandicaps.Margin = New System.Windows.Forms.Padding(1)
        Me.chkAllowROToImportHandicaps.Name = "chkAllowROToImportHandicaps"
        Me.chkAllowROToImportHandicaps.Size = New System.Drawing.Size(270, 24)
        Me.chkAllowROToImportHandicaps.TabIndex = 6
        Me.chkAllowROToImportHandicaps.Text = "Allow users to import handicaps"
        Me.chkAllowROToImportHandicaps.UseVisualStyleBackColor = True
        '
        'gbOwningOrganisation
        '
        Me.gbOwningOrganisation.Controls.Add(Me.tlpSetupOwner)
        Me.gbOwningOrganisation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOwningOrganisation.Location = New System.Drawing.Point(5, 5)
        Me.gbOwningOrganisation.Margin = New System.Windows.Forms.Padding(5)
        Me.gbOwningOrganisation.Name = "gbOwningOrganisation"
        Me.gbOwningOrganisation.Padding = New System.Windows.Forms.Padding(5)
        Me.gbOwningOrganisation.Size = New System.Drawing.Size(978, 240)
        Me.gbOwningOrganisation.TabIndex = 0
        Me.gbOwningOrganisation.TabStop = False
        Me.gbOwningOrganisation.Text = "Owning organisation"
        '
        'tlpSetupOwner
        '
        Me.tlpSetupOwner.ColumnCount = 2
        Me.tlpSetupOwner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 500.0!))
        Me.tlpSetupOwner.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSetupOwner.Controls.Add(Me.labUserName, 0, 0)
        Me.tlpSetupOwner.Controls.Add(Me.txtClubName, 1, 0)
        Me.tlpSetupOwner.Controls.Add(Me.labEmailFrom, 0, 1)
        Me.tlpSetupOwner.Controls.Add(Me.chkStopWatch, 0, 3)
        Me.tlpSetupOwner.Controls.Add(Me.btnEmailFrom, 1, 1)
        Me.tlpSetupOwner.Controls.Add(Me.labCopyEmails, 0, 2)
        Me.tlpSetupOwner.Controls.Add(Me.txtCopyEmails, 1, 2)
        Me.tlpSetupOwner.Controls.Add(Me.chkIncludeSeriesPoints, 0, 4)
        Me.tlpSetupOwner.Controls.Add(Me.chkShowTimeToWin, 0, 5)
        Me.tlpSetupOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSetupOwner.Location = New System.Drawing.Point(5, 24)
        Me.tlpSetupOwner.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpSetupOwner.Name = "tlpSetupOwner"
        Me.tlpSetupOwner.RowCount = 6
        Me.tlpSetupOwner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSetupOwner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.tlpSetupOwner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSetupOwner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSetupOwner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSetupOwner.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSetupOwner.Size = New System.Drawing.Size(968, 211)
        Me.tlpSetupOwner.TabIndex = 0
        '
        'labUserName
        '
        Me.labUserName.AutoSize = True
        Me.labUserName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labUserName.Location = New System.Drawing.Point(5, 0)
        Me.labUserName.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.labUserName.Name = "labUserName"
        Me.labUserName.Size = New System.Drawing.Size(490, 34)
        Me.labUserName.TabIndex = 0
        Me.labUserName.Text = "Name of your club or organisation"
        Me.labUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtClubName
        '
        Me.txtClubName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClubName.Location = New System.Drawing.Point(505, 5)
        Me.txtClubName.Margin = New System.Windows.Forms.Padding(5)
        Me.txtClubName.MaxLength = 50
        Me.txtClubName.Name = "txtClubName"
        Me.txtClubName.Size = New System.Drawing.Size(458, 26)
        Me.txtClubName.TabIndex = 1
        '
        'labEmailFrom
        '
        Me.labEmailFrom.AutoSize = True
        Me.labEmailFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labEmailFrom.Location = New System.Drawing.Point(4, 34)
        Me.labEmailFrom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labEmailFrom.Name = "labEmailFrom"
        Me.labEmailFrom.Size = New System.Drawing.Size(492, 41)
        Me.labEmailFrom.TabIndex = 2
        Me.labEmailFrom.Text = "Sender's address for emails (""From"" address)"
        Me.labEmailFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkStopWatch
        '
        Me.chkStopWatch.AutoSize = True
        Me.tlpSetupOwner.SetColumnSpan(Me.chkStopWatch, 2)
        Me.chkStopWatch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkStopWatch.Location = New System.Drawing.Point(1, 110)
        Me.chkStopWatch.Margin = New System.Windows.Forms.Padding(1)
        Me.chkStopWatch.Name = "chkStopWatch"
        Me.chkStopWatch.Size = New System.Drawing.Size(966, 32)
        Me.chkStopWatch.TabIndex = 8
        Me.chkStopWatch.Text = "This organisation inputs stopwatch times rather than clock times, ie inputs elaps" & _
            "ed time directly"
        Me.chkStopWatch.UseVisualStyleBackColor = True
        '
        'btnEmailFrom
        '
        Me.btnEmailFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEmailFrom.Location = New System.Drawing.Point(504, 38)
        Me.btnEmailFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEmailFrom.Name = "btnEmailFrom"
        Me.btnEmailFrom.Size = New System.Drawing.Size(460, 33)
        Me.btnEmailFrom.TabIndex = 3
        Me.btnEmailFrom.Text = "Email from ..."
        Me.btnEmailFrom.UseVisualStyleBackColor = True
        '
        'labCopyEmails
        '
        Me.labCopyEmails.AutoSize = True
        Me.labCopyEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labCopyEmails.Location = New System.Drawing.Point(4, 75)
        Me.labCopyEmails.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labCopyEmails.Name = "labCopyEmails"
        Me.labCopyEmails.Size = New System.Drawing.Size(492, 34)
        Me.labCopyEmails.TabIndex = 4
        Me.labCopyEmails.Text = "Copy emails to these addresses (separate with  ; )"
        Me.labCopyEmails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCopyEmails
        '
        Me.txtCopyEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCopyEmails.Location = New System.Drawing.Point(504, 79)
        Me.txtCopyEmails.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCopyEmails.Name = "txtCopyEmails"
        Me.txtCopyEmails.Size = New System.Drawing.Size(460, 26)
        Me.txtCopyEmails.TabIndex = 5
        '
        'chkIncludeSeriesPoints
        '
        Me.chkIncludeSeriesPoints.AutoSize = True
        Me.chkIncludeSeriesPoints.Location = New System.Drawing.Point(1, 144)
        Me.chkIncludeSeriesPoints.Margin = New System.Windows.Forms.Padding(1)
        Me.chkIncludeSeriesPoints.Name = "chkIncludeSeriesPoints"
        Me.chkIncludeSeriesPoints.Size = New System.Drawing.Size(427, 24)
        Me.chkIncludeSeriesPoints.TabIndex = 9
        Me.chkIncludeSeriesPoints.Text = "Include series points in the results of individual races"
        Me.chkIncludeSeriesPoints.UseVisualStyleBackColor = True
        '
        'chkShowTimeToWin
        '
        Me.chkShowTimeToWin.AutoSize = True
        Me.chkShowTimeToWin.Location = New System.Drawing.Point(1, 178)
        Me.chkShowTimeToWin.Margin = New System.Windows.Forms.Padding(1)
        Me.chkShowTimeToWin.Name = "chkShowTimeToWin"
        Me.chkShowTimeToWin.Size = New System.Drawing.Size(432, 24)
        Me.chkShowTimeToWin.TabIndex = 10
        Me.chkShowTimeToWin.Text = "Show option to print time to win on race results pages"
        Me.chkShowTimeToWin.UseVisualStyleBackColor = True
        '
        'gbLogos
        '
        Me.gbLogos.Controls.Add(Me.tlpSetupLogos)
        Me.gbLogos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbLogos.Location = New System.Drawing.Point(4, 523)
        Me.gbLogos.Margin = New System.Windows.Forms.Padding(4)
        Me.gbLogos.Name = "gbLogos"
        Me.gbLogos.Padding = New System.Windows.Forms.Padding(4)
        Me.gbLogos.Size = New System.Drawing.Size(980, 160)
        Me.gbLogos.TabIndex = 3
        Me.gbLogos.TabStop = False
        Me.gbLogos.Text = "Logos for printouts"
        '
        'tlpSetupLogos
        '
        Me.tlpSetupLogos.ColumnCount = 7
        Me.tlpSetupLogos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpSetupLogos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSetupLogos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSetupLogos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.tlpSetupLogos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpSetupLogos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSetupLogos.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSetupLogos.Controls.Add(Me.labTopLeft, 0, 0)
        Me.tlpSetupLogos.Controls.Add(Me.pbTL, 1, 0)
        Me.tlpSetupLogos.Controls.Add(Me.txtTopLeft2, 0, 2)
        Me.tlpSetupLogos.Controls.Add(Me.btnLeftBrowse, 1, 1)
        Me.tlpSetupLogos.Controls.Add(Me.labTopRight, 4, 0)
        Me.tlpSetupLogos.Controls.Add(Me.btnRightBrowse, 5, 1)
        Me.tlpSetupLogos.Controls.Add(Me.pbTR, 5, 0)
        Me.tlpSetupLogos.Controls.Add(Me.txtTopRight2, 4, 2)
        Me.tlpSetupLogos.Controls.Add(Me.btnNoneLeft, 2, 1)
        Me.tlpSetupLogos.Controls.Add(Me.btnNoneRight, 6, 1)
        Me.tlpSetupLogos.Controls.Add(Me.panSetupLogoVerticalbar, 3, 0)
        Me.tlpSetupLogos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSetupLogos.Location = New System.Drawing.Point(4, 23)
        Me.tlpSetupLogos.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpSetupLogos.Name = "tlpSetupLogos"
        Me.tlpSetupLogos.RowCount = 3
        Me.tlpSetupLogos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSetupLogos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tlpSetupLogos.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpSetupLogos.Size = New System.Drawing.Size(972, 133)
        Me.tlpSetupLogos.TabIndex = 0
        '
        'labTopLeft
        '
        Me.labTopLeft.AutoSize = True
        Me.labTopLeft.Location = New System.Drawing.Point(4, 0)
        Me.labTopLeft.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labTopLeft.Name = "labTopLeft"
        Me.labTopLeft.Size = New System.Drawing.Size(65, 20)
        Me.labTopLeft.TabIndex = 0
        Me.labTopLeft.Text = "Top left"
        '
        'pbTL
        '
        Me.pbTL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbTL.BackColor = System.Drawing.Color.Silver
        Me.pbTL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpSetupLogos.SetColumnSpan(Me.pbTL, 2)
        Me.pbTL.Location = New System.Drawing.Point(104, 4)
        Me.pbTL.Margin = New System.Windows.Forms.Padding(4)
        Me.pbTL.Name = "pbTL"
        Me.pbTL.Padding = New System.Windows.Forms.Padding(12)
        Me.pbTL.Size = New System.Drawing.Size(372, 37)
        Me.pbTL.TabIndex = 1
        Me.pbTL.TabStop = False
        '
        'txtTopLeft2
        '
        Me.tlpSetupLogos.SetColumnSpan(Me.txtTopLeft2, 3)
        Me.txtTopLeft2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTopLeft2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTopLeft2.Location = New System.Drawing.Point(4, 87)
        Me.txtTopLeft2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTopLeft2.Multiline = True
        Me.txtTopLeft2.Name = "txtTopLeft2"
        Me.txtTopLeft2.ReadOnly = True
        Me.txtTopLeft2.Size = New System.Drawing.Size(472, 42)
        Me.txtTopLeft2.TabIndex = 4
        '
        'btnLeftBrowse
        '
        Me.btnLeftBrowse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLeftBrowse.Location = New System.Drawing.Point(104, 49)
        Me.btnLeftBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.btnLeftBrowse.Name = "btnLeftBrowse"
        Me.btnLeftBrowse.Size = New System.Drawing.Size(182, 30)
        Me.btnLeftBrowse.TabIndex = 2
        Me.btnLeftBrowse.Text = "Browse ..."
        Me.btnLeftBrowse.UseVisualStyleBackColor = True
        '
        'labTopRight
        '
        Me.labTopRight.AutoSize = True
        Me.labTopRight.Location = New System.Drawing.Point(496, 0)
        Me.labTopRight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labTopRight.Name = "labTopRight"
        Me.labTopRight.Size = New System.Drawing.Size(75, 20)
        Me.labTopRight.TabIndex = 1
        Me.labTopRight.Text = "Top right"
        '
        'btnRightBrowse
        '
        Me.btnRightBrowse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRightBrowse.Location = New System.Drawing.Point(596, 49)
        Me.btnRightBrowse.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRightBrowse.Name = "btnRightBrowse"
        Me.btnRightBrowse.Size = New System.Drawing.Size(182, 30)
        Me.btnRightBrowse.TabIndex = 6
        Me.btnRightBrowse.Text = "Browse ..."
        Me.btnRightBrowse.UseVisualStyleBackColor = True
        '
        'pbTR
        '
        Me.pbTR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbTR.BackColor = System.Drawing.Color.Silver
        Me.pbTR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpSetupLogos.SetColumnSpan(Me.pbTR, 2)
        Me.pbTR.Location = New System.Drawing.Point(596, 4)
        Me.pbTR.Margin = New System.Windows.Forms.Padding(4)
        Me.pbTR.Name = "pbTR"
        Me.pbTR.Padding = New System.Windows.Forms.Padding(12)
        Me.pbTR.Size = New System.Drawing.Size(372, 37)
        Me.pbTR.TabIndex = 5
        Me.pbTR.TabStop = False
        '
        'txtTopRight2
        '
        Me.txtTopRight2.AcceptsReturn = True
        Me.tlpSetupLogos.SetColumnSpan(Me.txtTopRight2, 3)
        Me.txtTopRight2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTopRight2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTopRight2.Location = New System.Drawing.Point(496, 87)
        Me.txtTopRight2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTopRight2.Multiline = True
        Me.txtTopRight2.Name = "txtTopRight2"
        Me.txtTopRight2.ReadOnly = True
        Me.txtTopRight2.Size = New System.Drawing.Size(472, 42)
        Me.txtTopRight2.TabIndex = 8
        '
        'btnNoneLeft
        '
        Me.btnNoneLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNoneLeft.Location = New System.Drawing.Point(294, 49)
        Me.btnNoneLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNoneLeft.Name = "btnNoneLeft"
        Me.btnNoneLeft.Size = New System.Drawing.Size(182, 30)
        Me.btnNoneLeft.TabIndex = 3
        Me.btnNoneLeft.Text = "Remove"
        Me.btnNoneLeft.UseVisualStyleBackColor = True
        Me.btnNoneLeft.Visible = False
        '
        'btnNoneRight
        '
        Me.btnNoneRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNoneRight.Location = New System.Drawing.Point(786, 49)
        Me.btnNoneRight.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNoneRight.Name = "btnNoneRight"
        Me.btnNoneRight.Size = New System.Drawing.Size(182, 30)
        Me.btnNoneRight.TabIndex = 7
        Me.btnNoneRight.Text = "Remove"
        Me.btnNoneRight.UseVisualStyleBackColor = True
        Me.btnNoneRight.Visible = False
        '
        'panSetupLogoVerticalbar
        '
        Me.panSetupLogoVerticalbar.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.panSetupLogoVerticalbar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSetupLogoVerticalbar.Location = New System.Drawing.Point(484, 4)
        Me.panSetupLogoVerticalbar.Margin = New System.Windows.Forms.Padding(4)
        Me.panSetupLogoVerticalbar.Name = "panSetupLogoVerticalbar"
        Me.tlpSetupLogos.SetRowSpan(Me.panSetupLogoVerticalbar, 3)
        Me.panSetupLogoVerticalbar.Size = New System.Drawing.Size(4, 125)
        Me.panSetupLogoVerticalbar.TabIndex = 5
        '
        'tlpSetupPassword
        '
        Me.tlpSetupPassword.ColumnCount = 2
        Me.tlpSetupPassword.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.53218!))
        Me.tlpSetupPassword.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.46782!))
        Me.tlpSetupPassword.Controls.Add(Me.btnSetAdminPwd, 1, 0)
        Me.tlpSetupPassword.Controls.Add(Me.labAdminPassword, 0, 0)
        Me.tlpSetupPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSetupPassword.Location = New System.Drawing.Point(4, 254)
        Me.tlpSetupPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpSetupPassword.Name = "tlpSetupPassword"
        Me.tlpSetupPassword.RowCount = 1
        Me.tlpSetupPassword.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSetupPassword.Size = New System.Drawing.Size(980, 36)
        Me.tlpSetupPassword.TabIndex = 1
        '
        'btnSetAdminPwd
        '
        Me.btnSetAdminPwd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSetAdminPwd.Location = New System.Drawing.Point(528, 4)
        Me.btnSetAdminPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSetAdminPwd.Name = "btnSetAdminPwd"
        Me.btnSetAdminPwd.Size = New System.Drawing.Size(448, 28)
        Me.btnSetAdminPwd.TabIndex = 1
        Me.btnSetAdminPwd.Text = "Set password"
        Me.btnSetAdminPwd.UseVisualStyleBackColor = True
        '
        'labAdminPassword
        '
        Me.labAdminPassword.AutoSize = True
        Me.labAdminPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labAdminPassword.Location = New System.Drawing.Point(4, 0)
        Me.labAdminPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labAdminPassword.Name = "labAdminPassword"
        Me.labAdminPassword.Size = New System.Drawing.Size(516, 36)
        Me.labAdminPassword.TabIndex = 0
        Me.labAdminPassword.Text = "Set administrator's password"
        Me.labAdminPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpScoring
        '
        Me.tpScoring.Controls.Add(Me.tlpScoring)
        Me.tpScoring.Controls.Add(Me.panSeparator2)
        Me.tpScoring.Controls.Add(Me.tlpRaceSettings)
        Me.tpScoring.Location = New System.Drawing.Point(4, 29)
        Me.tpScoring.Margin = New System.Windows.Forms.Padding(4)
        Me.tpScoring.Name = "tpScoring"
        Me.tpScoring.Size = New System.Drawing.Size(996, 691)
        Me.tpScoring.TabIndex = 1
        Me.tpScoring.Text = "New series and race settings"
        Me.tpScoring.UseVisualStyleBackColor = True
        '
        'tlpScoring
        '
        Me.tlpScoring.ColumnCount = 3
        Me.tlpScoring.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.tlpScoring.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpScoring.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpScoring.Controls.Add(Me.panScoringHeader, 1, 1)
        Me.tlpScoring.Controls.Add(Me.txtDiscardHeader, 2, 1)
        Me.tlpScoring.Controls.Add(Me.dgDefaultDiscards, 2, 2)
        Me.tlpScoring.Controls.Add(Me.rtbInstructionsSeriesSettings, 0, 0)
        Me.tlpScoring.Controls.Add(Me.txtSeriesSwitches, 0, 1)
        Me.tlpScoring.Controls.Add(Me.SeriesSwitchesControl1, 0, 2)
        Me.tlpScoring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpScoring.Location = New System.Drawing.Point(0, 0)
        Me.tlpScoring.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpScoring.Name = "tlpScoring"
        Me.tlpScoring.RowCount = 3
        Me.tlpScoring.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.tlpScoring.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tlpScoring.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpScoring.Size = New System.Drawing.Size(996, 619)
        Me.tlpScoring.TabIndex = 0
        '
        'panScoringHeader
        '
        Me.panScoringHeader.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.panScoringHeader.Controls.Add(Me.txtScoring)
        Me.panScoringHeader.Controls.Add(Me.dgvScoring)
        Me.panScoringHeader.Controls.Add(Me.cmbScoring)
        Me.panScoringHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panScoringHeader.Location = New System.Drawing.Point(304, 66)
        Me.panScoringHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.panScoringHeader.Name = "panScoringHeader"
        Me.tlpScoring.SetRowSpan(Me.panScoringHeader, 2)
        Me.panScoringHeader.Size = New System.Drawing.Size(340, 549)
        Me.panScoringHeader.TabIndex = 3
        '
        'txtScoring
        '
        Me.txtScoring.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScoring.Location = New System.Drawing.Point(0, 0)
        Me.txtScoring.Margin = New System.Windows.Forms.Padding(4)
        Me.txtScoring.Name = "txtScoring"
        Me.txtScoring.ReadOnly = True
        Me.txtScoring.Size = New System.Drawing.Size(143, 30)
        Me.txtScoring.TabIndex = 0
        Me.txtScoring.Text = "Scoring"
        Me.txtScoring.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dgvScoring
        '
        Me.dgvScoring.AllowUserToAddRows = False
        Me.dgvScoring.AllowUserToDeleteRows = False
        Me.dgvScoring.AllowUserToResizeRows = False
        Me.dgvScoring.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvScoring.AutoGenerateColumns = False
        Me.dgvScoring.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvScoring.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colStatusKey, Me.colScoreBase, Me.colMilliPointsToAdd})
        Me.dgvScoring.DataSource = Me.bsDefaultScoreBase
        Me.dgvScoring.Location = New System.Drawing.Point(4, 50)
        Me.dgvScoring.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvScoring.Name = "dgvScoring"
        Me.dgvScoring.RowHeadersVisible = False
        Me.dgvScoring.ShowCellToolTips = False
        Me.dgvScoring.Size = New System.Drawing.Size(332, 495)
        Me.dgvScoring.TabIndex = 2
        '
        'colStatusKey
        '
        Me.colStatusKey.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colStatusKey.DataPropertyName = "StatusKey"
        Me.colStatusKey.DataSource = Me.bsResultStatus
        Me.colStatusKey.DisplayMember = "ShortDescription"
        Me.colStatusKey.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colStatusKey.HeaderText = "Status"
        Me.colStatusKey.Name = "colStatusKey"
        Me.colStatusKey.ReadOnly = True
        Me.colStatusKey.ValueMember = "StatusKey"
        Me.colStatusKey.Width = 63
        '
        'bsResultStatus
        '
        Me.bsResultStatus.AllowNew = False
        Me.bsResultStatus.DataMember = "refResultStatus"
        Me.bsResultStatus.DataSource = GetType(RENDALOR.TALTETO.BL.RefTables)
        Me.bsResultStatus.Filter = "StatusKey>=100"
        '
        'colScoreBase
        '
        Me.colScoreBase.AutoComplete = False
        Me.colScoreBase.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colScoreBase.DataPropertyName = "ScoreBase"
        Me.colScoreBase.DataSource = Me.bsScoreBaseDescriptions
        Me.colScoreBase.DisplayMember = "ScoreBaseDescription"
        Me.colScoreBase.HeaderText = "Score Base"
        Me.colScoreBase.Name = "colScoreBase"
        Me.colScoreBase.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colScoreBase.ValueMember = "ScoreBaseKey"
        '
        'bsScoreBaseDescriptions
        '
        Me.bsScoreBaseDescriptions.AllowNew = False
        Me.bsScoreBaseDescriptions.DataMember = "refScoreBaseDescriptions"
        Me.bsScoreBaseDescriptions.DataSource = GetType(RENDALOR.TALTETO.BL.RefTables)
        '
        'colMilliPointsToAdd
        '
        Me.colMilliPointsToAdd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colMilliPointsToAdd.DataPropertyName = "MilliPointsToAdd"
        Me.colMilliPointsToAdd.HeaderText = "Add"
        Me.colMilliPointsToAdd.Name = "colMilliPointsToAdd"
        Me.colMilliPointsToAdd.Width = 67
        '
        'bsDefaultScoreBase
        '
        Me.bsDefaultScoreBase.AllowNew = False
        Me.bsDefaultScoreBase.DataMember = "tblDefaultScoreBase"
        Me.bsDefaultScoreBase.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'cmbScoring
        '
        Me.cmbScoring.DataSource = Me.bsScoringSystem
        Me.cmbScoring.DisplayMember = "ScoreSystemName"
        Me.cmbScoring.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbScoring.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbScoring.FormattingEnabled = True
        Me.cmbScoring.Location = New System.Drawing.Point(228, 0)
        Me.cmbScoring.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbScoring.Name = "cmbScoring"
        Me.cmbScoring.Size = New System.Drawing.Size(112, 33)
        Me.cmbScoring.TabIndex = 1
        Me.cmbScoring.ValueMember = "ScoreSystemKey"
        '
        'bsScoringSystem
        '
        Me.bsScoringSystem.AllowNew = False
        Me.bsScoringSystem.DataMember = "refScoringSystem"
        Me.bsScoringSystem.DataSource = GetType(RENDALOR.TALTETO.BL.RefTables)
        '
        'txtDiscardHeader
        '
        Me.txtDiscardHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDiscardHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscardHeader.Location = New System.Drawing.Point(652, 66)
        Me.txtDiscardHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDiscardHeader.Name = "txtDiscardHeader"
        Me.txtDiscardHeader.ReadOnly = True
        Me.txtDiscardHeader.Size = New System.Drawing.Size(340, 30)
        Me.txtDiscardHeader.TabIndex = 4
        Me.txtDiscardHeader.Text = "Discard table"
        Me.txtDiscardHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dgDefaultDiscards
        '
        Me.dgDefaultDiscards.AllowUserToAddRows = False
        Me.dgDefaultDiscards.AllowUserToDeleteRows = False
        Me.dgDefaultDiscards.AllowUserToResizeRows = False
        Me.dgDefaultDiscards.AutoGenerateColumns = False
        Me.dgDefaultDiscards.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDefaultDiscards.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RacesSailedDataGridViewTextBoxColumn, Me.RacesToCountDataGridViewTextBoxColumn})
        Me.dgDefaultDiscards.DataSource = Me.bsDefaultDiscards
        Me.dgDefaultDiscards.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDefaultDiscards.Location = New System.Drawing.Point(652, 104)
        Me.dgDefaultDiscards.Margin = New System.Windows.Forms.Padding(4)
        Me.dgDefaultDiscards.Name = "dgDefaultDiscards"
        Me.dgDefaultDiscards.RowHeadersVisible = False
        Me.dgDefaultDiscards.Size = New System.Drawing.Size(340, 511)
        Me.dgDefaultDiscards.TabIndex = 5
        '
        'RacesSailedDataGridViewTextBoxColumn
        '
        Me.RacesSailedDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RacesSailedDataGridViewTextBoxColumn.DataPropertyName = "RacesSailed"
        Me.RacesSailedDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.RacesSailedDataGridViewTextBoxColumn.HeaderText = "Races Sailed"
        Me.RacesSailedDataGridViewTextBoxColumn.Name = "RacesSailedDataGridViewTextBoxColumn"
        Me.RacesSailedDataGridViewTextBoxColumn.ReadOnly = True
        Me.RacesSailedDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RacesSailedDataGridViewTextBoxColumn.ToolTipText = "Races held in this series"
        '
        'RacesToCountDataGridViewTextBoxColumn
        '
        Me.RacesToCountDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RacesToCountDataGridViewTextBoxColumn.DataPropertyName = "RacesToCount"
        Me.RacesToCountDataGridViewTextBoxColumn.FillWeight = 50.0!
        Me.RacesToCountDataGridViewTextBoxColumn.HeaderText = "RacesToCount"
        Me.RacesToCountDataGridViewTextBoxColumn.Name = "RacesToCountDataGridViewTextBoxColumn"
        Me.RacesToCountDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RacesToCountDataGridViewTextBoxColumn.ToolTipText = "Races each boat must count in its score"
        '
        'bsDefaultDiscards
        '
        Me.bsDefaultDiscards.AllowNew = False
        Me.bsDefaultDiscards.DataMember = "tblDefaultDiscards"
        Me.bsDefaultDiscards.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'rtbInstructionsSeriesSettings
        '
        Me.rtbInstructionsSeriesSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpScoring.SetColumnSpan(Me.rtbInstructionsSeriesSettings, 3)
        Me.rtbInstructionsSeriesSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructionsSeriesSettings.Location = New System.Drawing.Point(4, 4)
        Me.rtbInstructionsSeriesSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbInstructionsSeriesSettings.Name = "rtbInstructionsSeriesSettings"
        Me.rtbInstructionsSeriesSettings.Size = New System.Drawing.Size(988, 54)
        Me.rtbInstructionsSeriesSettings.TabIndex = 0
        Me.rtbInstructionsSeriesSettings.Text = ""
        '
        'txtSeriesSwitches
        '
        Me.txtSeriesSwitches.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeriesSwitches.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeriesSwitches.Location = New System.Drawing.Point(4, 66)
        Me.txtSeriesSwitches.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSeriesSwitches.Name = "txtSeriesSwitches"
        Me.txtSeriesSwitches.ReadOnly = True
        Me.txtSeriesSwitches.Size = New System.Drawing.Size(292, 30)
        Me.txtSeriesSwitches.TabIndex = 1
        Me.txtSeriesSwitches.Text = "Series switches"
        Me.txtSeriesSwitches.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SeriesSwitchesControl1
        '
        Me.SeriesSwitchesControl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SeriesSwitchesControl1.DenyAverageLap = False
        Me.SeriesSwitchesControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SeriesSwitchesControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeriesSwitchesControl1.HcapMustNotVary = False
        Me.SeriesSwitchesControl1.HcapMustVary = False
        Me.SeriesSwitchesControl1.Location = New System.Drawing.Point(5, 105)
        Me.SeriesSwitchesControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.SeriesSwitchesControl1.Name = "SeriesSwitchesControl1"
        Me.SeriesSwitchesControl1.Size = New System.Drawing.Size(290, 509)
        Me.SeriesSwitchesControl1.Switches = CType(0, Short)
        Me.SeriesSwitchesControl1.TabIndex = 2
        '
        'panSeparator2
        '
        Me.panSeparator2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.panSeparator2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panSeparator2.Location = New System.Drawing.Point(0, 619)
        Me.panSeparator2.Margin = New System.Windows.Forms.Padding(4)
        Me.panSeparator2.Name = "panSeparator2"
        Me.panSeparator2.Size = New System.Drawing.Size(996, 6)
        Me.panSeparator2.TabIndex = 1
        '
        'tlpRaceSettings
        '
        Me.tlpRaceSettings.ColumnCount = 4
        Me.tlpRaceSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpRaceSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpRaceSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpRaceSettings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpRaceSettings.Controls.Add(Me.labRaceSettings, 0, 0)
        Me.tlpRaceSettings.Controls.Add(Me.labStartSequence, 0, 1)
        Me.tlpRaceSettings.Controls.Add(Me.labDefaultTimeLimit, 2, 1)
        Me.tlpRaceSettings.Controls.Add(Me.btnStartSequence, 1, 1)
        Me.tlpRaceSettings.Controls.Add(Me.btnTimeLimit, 3, 1)
        Me.tlpRaceSettings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpRaceSettings.Location = New System.Drawing.Point(0, 625)
        Me.tlpRaceSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpRaceSettings.Name = "tlpRaceSettings"
        Me.tlpRaceSettings.RowCount = 2
        Me.tlpRaceSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpRaceSettings.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRaceSettings.Size = New System.Drawing.Size(996, 66)
        Me.tlpRaceSettings.TabIndex = 2
        '
        'labRaceSettings
        '
        Me.labRaceSettings.AutoSize = True
        Me.tlpRaceSettings.SetColumnSpan(Me.labRaceSettings, 4)
        Me.labRaceSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.labRaceSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRaceSettings.Location = New System.Drawing.Point(4, 0)
        Me.labRaceSettings.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labRaceSettings.Name = "labRaceSettings"
        Me.labRaceSettings.Size = New System.Drawing.Size(316, 25)
        Me.labRaceSettings.TabIndex = 0
        Me.labRaceSettings.Text = "Settings that apply to each new race"
        '
        'labStartSequence
        '
        Me.labStartSequence.AutoSize = True
        Me.labStartSequence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labStartSequence.Location = New System.Drawing.Point(4, 25)
        Me.labStartSequence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labStartSequence.Name = "labStartSequence"
        Me.labStartSequence.Size = New System.Drawing.Size(241, 41)
        Me.labStartSequence.TabIndex = 1
        Me.labStartSequence.Text = "Default start sequence"
        Me.labStartSequence.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labDefaultTimeLimit
        '
        Me.labDefaultTimeLimit.AutoSize = True
        Me.labDefaultTimeLimit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labDefaultTimeLimit.Location = New System.Drawing.Point(502, 25)
        Me.labDefaultTimeLimit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labDefaultTimeLimit.Name = "labDefaultTimeLimit"
        Me.labDefaultTimeLimit.Size = New System.Drawing.Size(241, 41)
        Me.labDefaultTimeLimit.TabIndex = 3
        Me.labDefaultTimeLimit.Text = "Default time limit (minutes)"
        Me.labDefaultTimeLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnStartSequence
        '
        Me.btnStartSequence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnStartSequence.Location = New System.Drawing.Point(253, 29)
        Me.btnStartSequence.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStartSequence.Name = "btnStartSequence"
        Me.btnStartSequence.Size = New System.Drawing.Size(241, 33)
        Me.btnStartSequence.TabIndex = 2
        Me.btnStartSequence.Text = "Start ..."
        Me.btnStartSequence.UseVisualStyleBackColor = True
        '
        'btnTimeLimit
        '
        Me.btnTimeLimit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTimeLimit.Location = New System.Drawing.Point(751, 29)
        Me.btnTimeLimit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTimeLimit.Name = "btnTimeLimit"
        Me.btnTimeLimit.Size = New System.Drawing.Size(241, 33)
        Me.btnTimeLimit.TabIndex = 4
        Me.btnTimeLimit.Text = "Time limit ..."
        Me.btnTimeLimit.UseVisualStyleBackColor = True
        '
        'tpSelFlags
        '
        Me.tpSelFlags.Controls.Add(Me.dgSelFlags)
        Me.Controls.Add(Me.msSetup)
        Me.tpSelFlags.Location = New System.Drawing.Point(4, 29)
        Me.tpSelFlags.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.tpSelFlags.Name = "tpSelFlags"
        Me.tpSelFlags.Size = New System.Drawing.Size(996, 686)
        Me.tpSelFlags.TabIndex = 2
        Me.tpSelFlags.Text = "Selection flags"
        Me.tpSelFlags.UseVisualStyleBackColor = True
        '
        'dgSelFlags
        '
        Me.dgSelFlags.AllowUserToAddRows = False
        Me.dgSelFlags.AllowUserToDeleteRows = False
        Me.dgSelFlags.AllowUserToResizeRows = False
        Me.dgSelFlags.AutoGenerateColumns = False
        Me.dgSelFlags.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSelFlags.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelFlagDataGridViewTextBoxColumn, Me.SelMeaningDataGridViewTextBoxColumn})
        Me.dgSelFlags.DataSource = Me.bsSelFlags
        Me.dgSelFlags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSelFlags.Location = New System.Drawing.Point(0, 0)
        Me.dgSelFlags.Margin = New System.Windows.Forms.Padding(4)
        Me.dgSelFlags.MultiSelect = False
        Me.dgSelFlags.Name = "dgSelFlags"
        Me.dgSelFlags.RowHeadersVisible = False
        Me.dgSelFlags.Size = New System.Drawing.Size(996, 686)
        Me.dgSelFlags.TabIndex = 0
        '
        'SelFlagDataGridViewTextBoxColumn
        '
        Me.SelFlagDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SelFlagDataGridViewTextBoxColumn.DataPropertyName = "SelFlag"
        Me.SelFlagDataGridViewTextBoxColumn.HeaderText = "Flag"
        Me.SelFlagDataGridViewTextBoxColumn.MinimumWidth = 20
        Me.SelFlagDataGridViewTextBoxColumn.Name = "SelFlagDataGridViewTextBoxColumn"
        Me.SelFlagDataGridViewTextBoxColumn.ReadOnly = True
        Me.SelFlagDataGridViewTextBoxColumn.ToolTipText = "Letter or digit"
        Me.SelFlagDataGridViewTextBoxColumn.Width = 70
        '
        'SelMeaningDataGridViewTextBoxColumn
        '
        Me.SelMeaningDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SelMeaningDataGridViewTextBoxColumn.DataPropertyName = "SelMeaning"
        DataGridViewCellStyle4.NullValue = """"""
        Me.SelMeaningDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.SelMeaningDataGridViewTextBoxColumn.HeaderText = "Meaning"
        Me.SelMeaningDataGridViewTextBoxColumn.MaxInputLength = 80
        Me.SelMeaningDataGridViewTextBoxColumn.Name = "SelMeaningDataGridViewTextBoxColumn"
        Me.SelMeaningDataGridViewTextBoxColumn.ToolTipText = "Meaning of this particular sselection flag"
        '
        'bsSelFlags
        '
        Me.bsSelFlags.AllowNew = False
        Me.bsSelFlags.DataMember = "tblSelections"
        Me.bsSelFlags.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'msSetup
        '
        Me.msSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msSetup.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.msSetup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSetup, Me.miOutput})
        Me.msSetup.Location = New System.Drawing.Point(0, 0)
        Me.msSetup.Name = "msSetup"
        Me.msSetup.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.msSetup.Size = New System.Drawing.Size(994, 30)
        Me.msSetup.TabIndex = 1
        Me.msSetup.Text = "msSetup"
        Me.msSetup.Visible = False
        '
        'miSetup
        '
        Me.miSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiClose})
        Me.miSetup.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miSetup.MergeIndex = 1
        Me.miSetup.Name = "miSetup"
        Me.miSetup.Size = New System.Drawing.Size(64, 26)
        Me.miSetup.Text = "Setup"
        Me.miSetup.Visible = False
        '
        'msiClose
        '
        Me.msiClose.Name = "msiClose"
        Me.msiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.msiClose.Size = New System.Drawing.Size(192, 26)
        Me.msiClose.Text = "Close"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiSelFlags})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 2
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(111, 26)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiSelFlags
        '
        Me.msiSelFlags.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintSelFlags, Me.mssiWebSelFlags, Me.mssiExcelSelFlags})
        Me.msiSelFlags.Name = "msiSelFlags"
        Me.msiSelFlags.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.msiSelFlags.Size = New System.Drawing.Size(301, 26)
        Me.msiSelFlags.Text = "List of selection flags"
        '
        'mssiPrintSelFlags
        '
        Me.mssiPrintSelFlags.Name = "mssiPrintSelFlags"
        Me.mssiPrintSelFlags.Size = New System.Drawing.Size(284, 26)
        Me.mssiPrintSelFlags.Text = "Print list of selection flags"
        '
        'mssiWebSelFlags
        '
        Me.mssiWebSelFlags.Name = "mssiWebSelFlags"
        Me.mssiWebSelFlags.Size = New System.Drawing.Size(284, 26)
        Me.mssiWebSelFlags.Text = "Web list of selection flags"
        '
        'mssiExcelSelFlags
        '
        Me.mssiExcelSelFlags.Name = "mssiExcelSelFlags"
        Me.mssiExcelSelFlags.Size = New System.Drawing.Size(284, 26)
        Me.mssiExcelSelFlags.Text = "Excel list of selection flags"
        '
        'tpOnline
        '
        Me.tpOnline.Controls.Add(Me.splitOnline)
        Me.tpOnline.Location = New System.Drawing.Point(4, 29)
        Me.tpOnline.Margin = New System.Windows.Forms.Padding(4)
        Me.tpOnline.Name = "tpOnline"
        Me.tpOnline.Size = New System.Drawing.Size(996, 686)
        Me.tpOnline.TabIndex = 4
        Me.tpOnline.Text = "On-line services"
        Me.tpOnline.UseVisualStyleBackColor = True
        '
        'splitOnline
        '
        Me.splitOnline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitOnline.ForeColor = System.Drawing.SystemColors.ControlText
        Me.splitOnline.Location = New System.Drawing.Point(0, 0)
        Me.splitOnline.Margin = New System.Windows.Forms.Padding(4)
        Me.splitOnline.Name = "splitOnline"
        Me.splitOnline.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitOnline.Panel1
        '
        Me.splitOnline.Panel1.Controls.Add(Me.panCRS)
        Me.splitOnline.Panel1MinSize = 200
        '
        'splitOnline.Panel2
        '
        Me.splitOnline.Panel2.Controls.Add(Me.panSailRacer)
        Me.splitOnline.Panel2MinSize = 100
        Me.splitOnline.Size = New System.Drawing.Size(996, 686)
        Me.splitOnline.SplitterDistance = 339
        Me.splitOnline.SplitterWidth = 5
        Me.splitOnline.TabIndex = 0
        Me.splitOnline.TabStop = False
        '
        'panCRS
        '
        Me.panCRS.Controls.Add(Me.tlpCRS)
        Me.panCRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panCRS.Location = New System.Drawing.Point(0, 0)
        Me.panCRS.Margin = New System.Windows.Forms.Padding(4)
        Me.panCRS.Name = "panCRS"
        Me.panCRS.Size = New System.Drawing.Size(996, 339)
        Me.panCRS.TabIndex = 0
        '
        'tlpCRS
        '
        Me.tlpCRS.ColumnCount = 4
        Me.tlpCRS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.tlpCRS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 162.0!))
        Me.tlpCRS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCRS.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
        Me.tlpCRS.Controls.Add(Me.labCRSLoginName, 0, 1)
        Me.tlpCRS.Controls.Add(Me.labCRSPassword, 0, 2)
        Me.tlpCRS.Controls.Add(Me.labCRSResultSet, 0, 3)
        Me.tlpCRS.Controls.Add(Me.labCRSEmailPolicy, 0, 4)
        Me.tlpCRS.Controls.Add(Me.txtCRSLogin, 2, 1)
        Me.tlpCRS.Controls.Add(Me.txtCRSPwd, 2, 2)
        Me.tlpCRS.Controls.Add(Me.btnCRSLogin, 3, 1)
        Me.tlpCRS.Controls.Add(Me.btnCRSView, 3, 3)
        Me.tlpCRS.Controls.Add(Me.cmbCRSResultSets, 2, 3)
        Me.tlpCRS.Controls.Add(Me.cmbCRSEmailPolicy, 1, 4)
        Me.tlpCRS.Controls.Add(Me.rtbCRSInstructions, 0, 0)
        Me.tlpCRS.Controls.Add(Me.rtbCRSAdmin, 2, 4)
        Me.tlpCRS.Controls.Add(Me.btnCRSAdmin, 3, 4)
        Me.tlpCRS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCRS.Location = New System.Drawing.Point(0, 0)
        Me.tlpCRS.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpCRS.Name = "tlpCRS"
        Me.tlpCRS.RowCount = 5
        Me.tlpCRS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpCRS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpCRS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpCRS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpCRS.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpCRS.Size = New System.Drawing.Size(996, 339)
        Me.tlpCRS.TabIndex = 0
        '
        'labCRSLoginName
        '
        Me.labCRSLoginName.AutoSize = True
        Me.tlpCRS.SetColumnSpan(Me.labCRSLoginName, 2)
        Me.labCRSLoginName.Dock = System.Windows.Forms.DockStyle.Top
        Me.labCRSLoginName.Location = New System.Drawing.Point(4, 80)
        Me.labCRSLoginName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labCRSLoginName.Name = "labCRSLoginName"
        Me.labCRSLoginName.Size = New System.Drawing.Size(316, 20)
        Me.labCRSLoginName.TabIndex = 1
        Me.labCRSLoginName.Text = "Login name (login for your club)"
        '
        'labCRSPassword
        '
        Me.labCRSPassword.AutoSize = True
        Me.tlpCRS.SetColumnSpan(Me.labCRSPassword, 2)
        Me.labCRSPassword.Dock = System.Windows.Forms.DockStyle.Top
        Me.labCRSPassword.Location = New System.Drawing.Point(4, 133)
        Me.labCRSPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labCRSPassword.Name = "labCRSPassword"
        Me.labCRSPassword.Size = New System.Drawing.Size(316, 20)
        Me.labCRSPassword.TabIndex = 2
        Me.labCRSPassword.Text = "Login password"
        '
        'labCRSResultSet
        '
        Me.labCRSResultSet.AutoSize = True
        Me.tlpCRS.SetColumnSpan(Me.labCRSResultSet, 2)
        Me.labCRSResultSet.Dock = System.Windows.Forms.DockStyle.Top
        Me.labCRSResultSet.Location = New System.Drawing.Point(4, 186)
        Me.labCRSResultSet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labCRSResultSet.Name = "labCRSResultSet"
        Me.labCRSResultSet.Size = New System.Drawing.Size(316, 20)
        Me.labCRSResultSet.TabIndex = 3
        Me.labCRSResultSet.Text = "Result set your data will be uploaded to"
        '
        'labCRSEmailPolicy
        '
        Me.labCRSEmailPolicy.AutoSize = True
        Me.labCRSEmailPolicy.Dock = System.Windows.Forms.DockStyle.Top
        Me.labCRSEmailPolicy.Location = New System.Drawing.Point(4, 239)
        Me.labCRSEmailPolicy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labCRSEmailPolicy.Name = "labCRSEmailPolicy"
        Me.labCRSEmailPolicy.Size = New System.Drawing.Size(154, 40)
        Me.labCRSEmailPolicy.TabIndex = 4
        Me.labCRSEmailPolicy.Text = "Default results email policy"
        '
        'txtCRSLogin
        '
        Me.txtCRSLogin.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtCRSLogin.Location = New System.Drawing.Point(329, 85)
        Me.txtCRSLogin.Margin = New System.Windows.Forms.Padding(5)
        Me.txtCRSLogin.Name = "txtCRSLogin"
        Me.txtCRSLogin.Size = New System.Drawing.Size(524, 26)
        Me.txtCRSLogin.TabIndex = 6
        '
        'txtCRSPwd
        '
        Me.txtCRSPwd.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtCRSPwd.Location = New System.Drawing.Point(329, 138)
        Me.txtCRSPwd.Margin = New System.Windows.Forms.Padding(5)
        Me.txtCRSPwd.Name = "txtCRSPwd"
        Me.txtCRSPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCRSPwd.Size = New System.Drawing.Size(524, 26)
        Me.txtCRSPwd.TabIndex = 7
        '
        'btnCRSLogin
        '
        Me.btnCRSLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCRSLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCRSLogin.Location = New System.Drawing.Point(862, 84)
        Me.btnCRSLogin.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCRSLogin.Name = "btnCRSLogin"
        Me.tlpCRS.SetRowSpan(Me.btnCRSLogin, 2)
        Me.btnCRSLogin.Size = New System.Drawing.Size(130, 98)
        Me.btnCRSLogin.TabIndex = 8
        Me.btnCRSLogin.Text = "Log in"
        Me.btnCRSLogin.UseVisualStyleBackColor = True
        '
        'btnCRSView
        '
        Me.btnCRSView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCRSView.Enabled = False
        Me.btnCRSView.Location = New System.Drawing.Point(862, 190)
        Me.btnCRSView.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCRSView.Name = "btnCRSView"
        Me.btnCRSView.Size = New System.Drawing.Size(130, 45)
        Me.btnCRSView.TabIndex = 9
        Me.btnCRSView.Text = "View results"
        Me.btnCRSView.UseVisualStyleBackColor = True
        '
        'cmbCRSResultSets
        '
        Me.cmbCRSResultSets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCRSResultSets.Enabled = False
        Me.cmbCRSResultSets.FormattingEnabled = True
        Me.cmbCRSResultSets.Location = New System.Drawing.Point(328, 190)
        Me.cmbCRSResultSets.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCRSResultSets.Name = "cmbCRSResultSets"
        Me.cmbCRSResultSets.Size = New System.Drawing.Size(526, 28)
        Me.cmbCRSResultSets.TabIndex = 10
        Me.cmbCRSResultSets.Text = "Please log in"
        '
        'cmbCRSEmailPolicy
        '
        Me.cmbCRSEmailPolicy.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbCRSEmailPolicy.Enabled = False
        Me.cmbCRSEmailPolicy.FormattingEnabled = True
        Me.cmbCRSEmailPolicy.Location = New System.Drawing.Point(166, 243)
        Me.cmbCRSEmailPolicy.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCRSEmailPolicy.Name = "cmbCRSEmailPolicy"
        Me.cmbCRSEmailPolicy.Size = New System.Drawing.Size(154, 28)
        Me.cmbCRSEmailPolicy.TabIndex = 11
        '
        'rtbCRSInstructions
        '
        Me.rtbCRSInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpCRS.SetColumnSpan(Me.rtbCRSInstructions, 4)
        Me.rtbCRSInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbCRSInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCRSInstructions.Location = New System.Drawing.Point(4, 4)
        Me.rtbCRSInstructions.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbCRSInstructions.Name = "rtbCRSInstructions"
        Me.rtbCRSInstructions.ReadOnly = True
        Me.rtbCRSInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCRSInstructions.ShortcutsEnabled = False
        Me.rtbCRSInstructions.Size = New System.Drawing.Size(988, 72)
        Me.rtbCRSInstructions.TabIndex = 15
        Me.rtbCRSInstructions.Text = ""
        '
        'rtbCRSAdmin
        '
        Me.rtbCRSAdmin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbCRSAdmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbCRSAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCRSAdmin.Location = New System.Drawing.Point(328, 243)
        Me.rtbCRSAdmin.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbCRSAdmin.Name = "rtbCRSAdmin"
        Me.rtbCRSAdmin.ReadOnly = True
        Me.rtbCRSAdmin.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbCRSAdmin.ShortcutsEnabled = False
        Me.rtbCRSAdmin.Size = New System.Drawing.Size(526, 92)
        Me.rtbCRSAdmin.TabIndex = 16
        Me.rtbCRSAdmin.Text = ""
        '
        'btnCRSAdmin
        '
        Me.btnCRSAdmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCRSAdmin.Location = New System.Drawing.Point(862, 243)
        Me.btnCRSAdmin.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCRSAdmin.Name = "btnCRSAdmin"
        Me.btnCRSAdmin.Size = New System.Drawing.Size(130, 92)
        Me.btnCRSAdmin.TabIndex = 17
        Me.btnCRSAdmin.Text = "Administer your CRS account"
        Me.btnCRSAdmin.UseVisualStyleBackColor = True
        '
        'panSailRacer
        '
        Me.panSailRacer.Controls.Add(Me.tlpSailRacer)
        Me.panSailRacer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSailRacer.Location = New System.Drawing.Point(0, 0)
        Me.panSailRacer.Margin = New System.Windows.Forms.Padding(4)
        Me.panSailRacer.Name = "panSailRacer"
        Me.panSailRacer.Size = New System.Drawing.Size(996, 342)
        Me.panSailRacer.TabIndex = 0
        '
        'tlpSailRacer
        '
        Me.tlpSailRacer.ColumnCount = 4
        Me.tlpSailRacer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 312.0!))
        Me.tlpSailRacer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpSailRacer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpSailRacer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpSailRacer.Controls.Add(Me.labSailRacerRYANumber, 0, 1)
        Me.tlpSailRacer.Controls.Add(Me.txtRYAPY_ClubID, 1, 1)
        Me.tlpSailRacer.Controls.Add(Me.rtbSailRacer, 0, 0)
        Me.tlpSailRacer.Controls.Add(Me.labRYAPassword, 0, 2)
        Me.tlpSailRacer.Controls.Add(Me.txtRYAPYClubPassword, 1, 2)
        Me.tlpSailRacer.Controls.Add(Me.rtbSailRacer2, 0, 3)
        Me.tlpSailRacer.Controls.Add(Me.labSRLogin, 0, 4)
        Me.tlpSailRacer.Controls.Add(Me.labSRPassword, 0, 5)
        Me.tlpSailRacer.Controls.Add(Me.labSREvent, 0, 6)
        Me.tlpSailRacer.Controls.Add(Me.txtSRLogin, 1, 4)
        Me.tlpSailRacer.Controls.Add(Me.txtSRPassword, 1, 5)
        Me.tlpSailRacer.Controls.Add(Me.cmbSREvent, 3, 6)
        Me.tlpSailRacer.Controls.Add(Me.btnSREvents, 1, 6)
        Me.tlpSailRacer.Controls.Add(Me.labSRChooseEvent, 2, 6)
        Me.tlpSailRacer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSailRacer.Location = New System.Drawing.Point(0, 0)
        Me.tlpSailRacer.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpSailRacer.Name = "tlpSailRacer"
        Me.tlpSailRacer.RowCount = 7
        Me.tlpSailRacer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpSailRacer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSailRacer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSailRacer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.tlpSailRacer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSailRacer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSailRacer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpSailRacer.Size = New System.Drawing.Size(996, 342)
        Me.tlpSailRacer.TabIndex = 0
        '
        'labSailRacerRYANumber
        '
        Me.labSailRacerRYANumber.AutoSize = True
        Me.labSailRacerRYANumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.labSailRacerRYANumber.Location = New System.Drawing.Point(4, 75)
        Me.labSailRacerRYANumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labSailRacerRYANumber.Name = "labSailRacerRYANumber"
        Me.labSailRacerRYANumber.Size = New System.Drawing.Size(304, 20)
        Me.labSailRacerRYANumber.TabIndex = 1
        Me.labSailRacerRYANumber.Text = "Club RYA affiliation number"
        Me.labSailRacerRYANumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRYAPY_ClubID
        '
        Me.tlpSailRacer.SetColumnSpan(Me.txtRYAPY_ClubID, 3)
        Me.txtRYAPY_ClubID.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtRYAPY_ClubID.Location = New System.Drawing.Point(317, 80)
        Me.txtRYAPY_ClubID.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRYAPY_ClubID.MaxLength = 10
        Me.txtRYAPY_ClubID.Name = "txtRYAPY_ClubID"
        Me.txtRYAPY_ClubID.Size = New System.Drawing.Size(674, 26)
        Me.txtRYAPY_ClubID.TabIndex = 2
        '
        'rtbSailRacer
        '
        Me.rtbSailRacer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpSailRacer.SetColumnSpan(Me.rtbSailRacer, 4)
        Me.rtbSailRacer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbSailRacer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSailRacer.Location = New System.Drawing.Point(4, 4)
        Me.rtbSailRacer.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbSailRacer.Name = "rtbSailRacer"
        Me.rtbSailRacer.ReadOnly = True
        Me.rtbSailRacer.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbSailRacer.ShortcutsEnabled = False
        Me.rtbSailRacer.Size = New System.Drawing.Size(988, 67)
        Me.rtbSailRacer.TabIndex = 3
        Me.rtbSailRacer.Text = ""
        '
        'labRYAPassword
        '
        Me.labRYAPassword.AutoSize = True
        Me.labRYAPassword.Dock = System.Windows.Forms.DockStyle.Right
        Me.labRYAPassword.Location = New System.Drawing.Point(4, 116)
        Me.labRYAPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labRYAPassword.Name = "labRYAPassword"
        Me.labRYAPassword.Size = New System.Drawing.Size(304, 41)
        Me.labRYAPassword.TabIndex = 4
        Me.labRYAPassword.Text = "Club password for the RYA PY web site"
        '
        'txtRYAPYClubPassword
        '
        Me.tlpSailRacer.SetColumnSpan(Me.txtRYAPYClubPassword, 3)
        Me.txtRYAPYClubPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRYAPYClubPassword.Location = New System.Drawing.Point(317, 121)
        Me.txtRYAPYClubPassword.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRYAPYClubPassword.MaxLength = 50
        Me.txtRYAPYClubPassword.Name = "txtRYAPYClubPassword"
        Me.txtRYAPYClubPassword.Size = New System.Drawing.Size(674, 26)
        Me.txtRYAPYClubPassword.TabIndex = 5
        '
        'rtbSailRacer2
        '
        Me.rtbSailRacer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpSailRacer.SetColumnSpan(Me.rtbSailRacer2, 4)
        Me.rtbSailRacer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbSailRacer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSailRacer2.Location = New System.Drawing.Point(4, 161)
        Me.rtbSailRacer2.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbSailRacer2.Name = "rtbSailRacer2"
        Me.rtbSailRacer2.Size = New System.Drawing.Size(988, 54)
        Me.rtbSailRacer2.TabIndex = 6
        Me.rtbSailRacer2.Text = ""
        '
        'labSRLogin
        '
        Me.labSRLogin.AutoSize = True
        Me.labSRLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSRLogin.Location = New System.Drawing.Point(4, 219)
        Me.labSRLogin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labSRLogin.Name = "labSRLogin"
        Me.labSRLogin.Size = New System.Drawing.Size(304, 41)
        Me.labSRLogin.TabIndex = 7
        Me.labSRLogin.Text = "SailRacer login"
        Me.labSRLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labSRPassword
        '
        Me.labSRPassword.AutoSize = True
        Me.labSRPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSRPassword.Location = New System.Drawing.Point(4, 260)
        Me.labSRPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labSRPassword.Name = "labSRPassword"
        Me.labSRPassword.Size = New System.Drawing.Size(304, 41)
        Me.labSRPassword.TabIndex = 8
        Me.labSRPassword.Text = "SailRacer password"
        Me.labSRPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labSREvent
        '
        Me.labSREvent.AutoSize = True
        Me.labSREvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSREvent.Location = New System.Drawing.Point(4, 301)
        Me.labSREvent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labSREvent.Name = "labSREvent"
        Me.labSREvent.Size = New System.Drawing.Size(304, 41)
        Me.labSREvent.TabIndex = 9
        Me.labSREvent.Text = "Event"
        Me.labSREvent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSRLogin
        '
        Me.tlpSailRacer.SetColumnSpan(Me.txtSRLogin, 3)
        Me.txtSRLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSRLogin.Location = New System.Drawing.Point(317, 224)
        Me.txtSRLogin.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSRLogin.Name = "txtSRLogin"
        Me.txtSRLogin.Size = New System.Drawing.Size(674, 26)
        Me.txtSRLogin.TabIndex = 10
        '
        'txtSRPassword
        '
        Me.tlpSailRacer.SetColumnSpan(Me.txtSRPassword, 3)
        Me.txtSRPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSRPassword.Location = New System.Drawing.Point(317, 265)
        Me.txtSRPassword.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSRPassword.Name = "txtSRPassword"
        Me.txtSRPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSRPassword.Size = New System.Drawing.Size(674, 26)
        Me.txtSRPassword.TabIndex = 11
        '
        'cmbSREvent
        '
        Me.cmbSREvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSREvent.FormattingEnabled = True
        Me.cmbSREvent.Location = New System.Drawing.Point(772, 305)
        Me.cmbSREvent.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbSREvent.Name = "cmbSREvent"
        Me.cmbSREvent.Size = New System.Drawing.Size(220, 28)
        Me.cmbSREvent.TabIndex = 12
        Me.cmbSREvent.Visible = False
        '
        'btnSREvents
        '
        Me.btnSREvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSREvents.Location = New System.Drawing.Point(316, 305)
        Me.btnSREvents.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSREvents.Name = "btnSREvents"
        Me.btnSREvents.Size = New System.Drawing.Size(220, 33)
        Me.btnSREvents.TabIndex = 13
        Me.btnSREvents.Text = "Get SailRacer Events"
        Me.btnSREvents.UseVisualStyleBackColor = True
        '
        'labSRChooseEvent
        '
        Me.labSRChooseEvent.AutoSize = True
        Me.labSRChooseEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSRChooseEvent.Location = New System.Drawing.Point(544, 301)
        Me.labSRChooseEvent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labSRChooseEvent.Name = "labSRChooseEvent"
        Me.labSRChooseEvent.Size = New System.Drawing.Size(220, 41)
        Me.labSRChooseEvent.TabIndex = 14
        Me.labSRChooseEvent.Text = "Choose event"
        Me.labSRChooseEvent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.labSRChooseEvent.Visible = False
        '
        'tpAnalysis
        '
        Me.tpAnalysis.Controls.Add(Me.panTurnoutAnalysis)
        Me.tpAnalysis.Controls.Add(Me.panSeparator)
        Me.tpAnalysis.Controls.Add(Me.panHcapAnalysis)
        Me.tpAnalysis.Location = New System.Drawing.Point(4, 29)
        Me.tpAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.tpAnalysis.Name = "tpAnalysis"
        Me.tpAnalysis.Size = New System.Drawing.Size(996, 686)
        Me.tpAnalysis.TabIndex = 3
        Me.tpAnalysis.Text = "Analysis"
        Me.tpAnalysis.UseVisualStyleBackColor = True
        '
        'panTurnoutAnalysis
        '
        Me.panTurnoutAnalysis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTurnoutAnalysis.Location = New System.Drawing.Point(0, 196)
        Me.panTurnoutAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.panTurnoutAnalysis.Name = "panTurnoutAnalysis"
        Me.panTurnoutAnalysis.Size = New System.Drawing.Size(996, 490)
        Me.panTurnoutAnalysis.TabIndex = 2
        '
        'panSeparator
        '
        Me.panSeparator.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.panSeparator.Dock = System.Windows.Forms.DockStyle.Top
        Me.panSeparator.Location = New System.Drawing.Point(0, 188)
        Me.panSeparator.Margin = New System.Windows.Forms.Padding(4)
        Me.panSeparator.Name = "panSeparator"
        Me.panSeparator.Size = New System.Drawing.Size(996, 8)
        Me.panSeparator.TabIndex = 1
        '
        'panHcapAnalysis
        '
        Me.panHcapAnalysis.Controls.Add(Me.tlpHcapAnalysis)
        Me.panHcapAnalysis.Dock = System.Windows.Forms.DockStyle.Top
        Me.panHcapAnalysis.Location = New System.Drawing.Point(0, 0)
        Me.panHcapAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.panHcapAnalysis.Name = "panHcapAnalysis"
        Me.panHcapAnalysis.Size = New System.Drawing.Size(996, 188)
        Me.panHcapAnalysis.TabIndex = 0
        '
        'tlpHcapAnalysis
        '
        Me.tlpHcapAnalysis.ColumnCount = 3
        Me.tlpHcapAnalysis.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHcapAnalysis.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.tlpHcapAnalysis.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.tlpHcapAnalysis.Controls.Add(Me.labPoorPerformerThreshold, 0, 1)
        Me.tlpHcapAnalysis.Controls.Add(Me.labMinGoodPerformers, 0, 2)
        Me.tlpHcapAnalysis.Controls.Add(Me.chkUseTopTwoThirds, 0, 3)
        Me.tlpHcapAnalysis.Controls.Add(Me.nudPoorPerfThreshold, 2, 1)
        Me.tlpHcapAnalysis.Controls.Add(Me.nudMinGoodPerformers, 2, 2)
        Me.tlpHcapAnalysis.Controls.Add(Me.labHcapAnalysisHeader, 0, 0)
        Me.tlpHcapAnalysis.Controls.Add(Me.chkIncludeTandemSeries, 0, 4)
        Me.tlpHcapAnalysis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHcapAnalysis.Location = New System.Drawing.Point(0, 0)
        Me.tlpHcapAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpHcapAnalysis.Name = "tlpHcapAnalysis"
        Me.tlpHcapAnalysis.RowCount = 5
        Me.tlpHcapAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 62.0!))
        Me.tlpHcapAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHcapAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpHcapAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tlpHcapAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tlpHcapAnalysis.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpHcapAnalysis.Size = New System.Drawing.Size(996, 188)
        Me.tlpHcapAnalysis.TabIndex = 0
        '
        'labPoorPerformerThreshold
        '
        Me.labPoorPerformerThreshold.AutoSize = True
        Me.tlpHcapAnalysis.SetColumnSpan(Me.labPoorPerformerThreshold, 2)
        Me.labPoorPerformerThreshold.Location = New System.Drawing.Point(4, 62)
        Me.labPoorPerformerThreshold.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labPoorPerformerThreshold.Name = "labPoorPerformerThreshold"
        Me.labPoorPerformerThreshold.Size = New System.Drawing.Size(228, 20)
        Me.labPoorPerformerThreshold.TabIndex = 1
        Me.labPoorPerformerThreshold.Text = "Poor performer threshold (%)"
        '
        'labMinGoodPerformers
        '
        Me.labMinGoodPerformers.AutoSize = True
        Me.tlpHcapAnalysis.SetColumnSpan(Me.labMinGoodPerformers, 2)
        Me.labMinGoodPerformers.Location = New System.Drawing.Point(4, 94)
        Me.labMinGoodPerformers.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labMinGoodPerformers.Name = "labMinGoodPerformers"
        Me.labMinGoodPerformers.Size = New System.Drawing.Size(416, 20)
        Me.labMinGoodPerformers.TabIndex = 3
        Me.labMinGoodPerformers.Text = "Minimum number of finishers that are good performers"
        '
        'chkUseTopTwoThirds
        '
        Me.chkUseTopTwoThirds.AutoSize = True
        Me.chkUseTopTwoThirds.Location = New System.Drawing.Point(4, 130)
        Me.chkUseTopTwoThirds.Margin = New System.Windows.Forms.Padding(4)
        Me.chkUseTopTwoThirds.Name = "chkUseTopTwoThirds"
        Me.chkUseTopTwoThirds.Size = New System.Drawing.Size(400, 23)
        Me.chkUseTopTwoThirds.TabIndex = 5
        Me.chkUseTopTwoThirds.Text = "Use only the top two thirds for initial average time"
        Me.chkUseTopTwoThirds.UseVisualStyleBackColor = True
        '
        'nudPoorPerfThreshold
        '
        Me.nudPoorPerfThreshold.Location = New System.Drawing.Point(938, 66)
        Me.nudPoorPerfThreshold.Margin = New System.Windows.Forms.Padding(4)
        Me.nudPoorPerfThreshold.Name = "nudPoorPerfThreshold"
        Me.nudPoorPerfThreshold.Size = New System.Drawing.Size(54, 26)
        Me.nudPoorPerfThreshold.TabIndex = 2
        Me.nudPoorPerfThreshold.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'nudMinGoodPerformers
        '
        Me.nudMinGoodPerformers.Location = New System.Drawing.Point(938, 98)
        Me.nudMinGoodPerformers.Margin = New System.Windows.Forms.Padding(4)
        Me.nudMinGoodPerformers.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudMinGoodPerformers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMinGoodPerformers.Name = "nudMinGoodPerformers"
        Me.nudMinGoodPerformers.Size = New System.Drawing.Size(54, 26)
        Me.nudMinGoodPerformers.TabIndex = 4
        Me.nudMinGoodPerformers.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'labHcapAnalysisHeader
        '
        Me.labHcapAnalysisHeader.AutoSize = True
        Me.tlpHcapAnalysis.SetColumnSpan(Me.labHcapAnalysisHeader, 3)
        Me.labHcapAnalysisHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHcapAnalysisHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHcapAnalysisHeader.Location = New System.Drawing.Point(4, 0)
        Me.labHcapAnalysisHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labHcapAnalysisHeader.Name = "labHcapAnalysisHeader"
        Me.labHcapAnalysisHeader.Size = New System.Drawing.Size(988, 62)
        Me.labHcapAnalysisHeader.TabIndex = 0
        Me.labHcapAnalysisHeader.Text = "Settings for the analysis of handicaps"
        Me.labHcapAnalysisHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkIncludeTandemSeries
        '
        Me.chkIncludeTandemSeries.AutoSize = True
        Me.chkIncludeTandemSeries.Location = New System.Drawing.Point(4, 161)
        Me.chkIncludeTandemSeries.Margin = New System.Windows.Forms.Padding(4)
        Me.chkIncludeTandemSeries.Name = "chkIncludeTandemSeries"
        Me.chkIncludeTandemSeries.Size = New System.Drawing.Size(195, 23)
        Me.chkIncludeTandemSeries.TabIndex = 6
        Me.chkIncludeTandemSeries.Text = "Include tandem series"
        Me.chkIncludeTandemSeries.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "gif"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Picture files (*.gif)|*.gif|(*.jpg)|*.jpg"
        '
        'AdminSetupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(1004, 749)
        Me.Controls.Add(Me.tcSetup)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.msSetup
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "AdminSetupForm"
        Me.Text = "Setup"
        Me.Controls.SetChildIndex(Me.tcSetup, 0)
        Me.tcSetup.ResumeLayout(False)
        Me.tpBasicSetup.ResumeLayout(False)
        Me.tlpSetupOuter.ResumeLayout(False)
        Me.gbPermissions.ResumeLayout(False)
        Me.tlpSetupPermissions.ResumeLayout(False)
        Me.tlpSetupPermissions.PerformLayout()
        Me.gbOwningOrganisation.ResumeLayout(False)
        Me.tlpSetupOwner.ResumeLayout(False)
        Me.tlpSetupOwner.PerformLayout()
        Me.gbLogos.ResumeLayout(False)
        Me.tlpSetupLogos.ResumeLayout(False)
        Me.tlpSetupLogos.PerformLayout()
        CType(Me.pbTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpSetupPassword.ResumeLayout(False)
        Me.tlpSetupPassword.PerformLayout()
        Me.tpScoring.ResumeLayout(False)
        Me.tlpScoring.ResumeLayout(False)
        Me.tlpScoring.PerformLayout()
        Me.panScoringHeader.ResumeLayout(False)
        Me.panScoringHeader.PerformLayout()
        CType(Me.dgvScoring, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsResultStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsScoreBaseDescriptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsDefaultScoreBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsScoringSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDefaultDiscards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsDefaultDiscards, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpRaceSettings.ResumeLayout(False)
        Me.tlpRaceSettings.PerformLayout()
        Me.tpSelFlags.ResumeLayout(False)
        Me.tpSelFlags.PerformLayout()
        CType(Me.dgSelFlags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSelFlags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msSetup.ResumeLayout(False)
        Me.msSetup.PerformLayout()
        Me.tpOnline.ResumeLayout(False)
        Me.splitOnline.Panel1.ResumeLayout(False)
        Me.splitOnline.Panel2.ResumeLayout(False)
        Me.splitOnline.ResumeLayout(False)
        Me.panCRS.ResumeLayout(False)
        Me.tlpCRS.ResumeLayout(False)
        Me.tlpCRS.PerformLayout()
        Me.panSailRacer.ResumeLayout(False)
        Me.tlpSailRacer.ResumeLayout(False)
        Me.tlpSailRacer.PerformLayout()
        Me.tpAnalysis.ResumeLayout(False)
        Me.panHcapAnalysis.ResumeLayout(False)
        Me.tlpHcapAnalysis.ResumeLayout(False)
        Me.tlpHcapAnalysis.PerformLayout()
        CType(Me.nudPoorPerfThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinGoodPerformers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
