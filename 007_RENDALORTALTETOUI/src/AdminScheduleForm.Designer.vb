Partial Class AdminScheduleForm
    Inherits RENDALOR.TALTETO.UI.MDIChildBaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminScheduleForm))
        Me.tlpOuter = New System.Windows.Forms.TableLayoutPanel
        Me.dgvRaces = New System.Windows.Forms.DataGridView
        Me.colStartTimeDate = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPursuit = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colNonDiscardable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colTimeLimit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStartSequence = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNotes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRaceStatus = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.bsRefRaceStatus = New System.Windows.Forms.BindingSource(Me.components)
        Me.colDelete = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cmsRaces = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiRace_NewRace = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiRace_NewRaceXHours = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiRace_NewRace1Day = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiRace_NewRace1Week = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiPrintPursuitStartTimes = New System.Windows.Forms.ToolStripMenuItem
        Me.panTopLeft = New System.Windows.Forms.Panel
        Me.tvByClass = New System.Windows.Forms.TreeView
        Me.cmsSeries = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiSeries_NewSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_ChangeSeriesName = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_ChangeClassOfSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_CopyToAnotherClass = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsiSeries_DeleteSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsiSeries_NewRace = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_NewRaceXHours = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_NewRace1Day = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_NewRace1Week = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiSeries_Separator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsiSeries_OutputRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.cmssiSeries_PrintRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.cmssiSeries_WebRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.cmssiSeries_ExcelRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.labByClass = New System.Windows.Forms.Label
        Me.panTopRight = New System.Windows.Forms.Panel
        Me.tlpSeries = New System.Windows.Forms.TableLayoutPanel
        Me.SeriesSwitchesControl21 = New RENDALOR.UserControls.SeriesSwitchesControl
        Me.bsSeries = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvDiscards = New System.Windows.Forms.DataGridView
        Me.colRacesSailed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRacesToCount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsDiscards = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvScoreBase = New System.Windows.Forms.DataGridView
        Me.colResultStatus = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colScoreBase = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.colAdd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsScoring = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiRRSDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiRENDALORChampionshipDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiRENDALORLongSeriesDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.bsScoreBase = New System.Windows.Forms.BindingSource(Me.components)
        Me.labSwitches = New System.Windows.Forms.Label
        Me.panScoringHeader = New System.Windows.Forms.Panel
        Me.cmbScoring = New System.Windows.Forms.ComboBox
        Me.labScoring = New System.Windows.Forms.Label
        Me.labDiscards = New System.Windows.Forms.Label
        Me.panSeparatorLeft = New System.Windows.Forms.Panel
        Me.panSeparatorRight = New System.Windows.Forms.Panel
        Me.txtTrophy = New RENDALOR.UserControls.RENDALORCaptionedTextBox_Top
        Me.txtNotes = New RENDALOR.UserControls.RENDALORCaptionedTextBox_Top
        Me.labSeriesHeader = New System.Windows.Forms.Label
        Me.panSeparator = New System.Windows.Forms.Panel
        Me.numEchoBlend = New System.Windows.Forms.NumericUpDown
        Me.labEchoBlend = New System.Windows.Forms.Label
        Me.labRacesLeft = New System.Windows.Forms.Label
        Me.panVertical = New System.Windows.Forms.Panel
        Me.bnSeries = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.bnSeriesLabel = New System.Windows.Forms.ToolStripLabel
        Me.msRaceSchedule = New System.Windows.Forms.MenuStrip
        Me.miSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNewSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.msiCopySeriesToAnotherClass = New System.Windows.Forms.ToolStripMenuItem
        Me.msiChangeClassOfSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDeleteSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.msiCloseRaceSchedule = New System.Windows.Forms.ToolStripMenuItem
        Me.miRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNewRace = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNewRaceXHours = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNewRaceOneday = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNewRaceOneWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.miFind = New System.Windows.Forms.ToolStripMenuItem
        Me.msiFindByTrophy = New System.Windows.Forms.ToolStripMenuItem
        Me.miTools = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRRSDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRRSLongSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRENDALORChampionship = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRENDALORLongSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.msiSpringClean = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeTimeZoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.msiAllRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintAllRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebAllRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelAllRaces = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRacesBySeries = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintracesByClass = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebRacesByClass = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelRacesByClass = New System.Windows.Forms.ToolStripMenuItem
        Me.msiHighPointScores = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tlpOuter.SuspendLayout()
        CType(Me.dgvRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRefRaceStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsRaces.SuspendLayout()
        Me.panTopLeft.SuspendLayout()
        Me.cmsSeries.SuspendLayout()
        Me.panTopRight.SuspendLayout()
        Me.tlpSeries.SuspendLayout()
        CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDiscards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsDiscards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvScoreBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsScoring.SuspendLayout()
        CType(Me.bsScoreBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panScoringHeader.SuspendLayout()
        Me.panSeparator.SuspendLayout()
        CType(Me.numEchoBlend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bnSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnSeries.SuspendLayout()
        Me.msRaceSchedule.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpOuter
        '
        Me.tlpOuter.ColumnCount = 3
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 237.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOuter.Controls.Add(Me.dgvRaces, 0, 3)
        Me.tlpOuter.Controls.Add(Me.panTopLeft, 0, 0)
        Me.tlpOuter.Controls.Add(Me.panTopRight, 2, 0)
        Me.tlpOuter.Controls.Add(Me.panSeparator, 0, 2)
        Me.tlpOuter.Controls.Add(Me.panVertical, 1, 0)
        Me.tlpOuter.Controls.Add(Me.bnSeries, 0, 1)
        Me.tlpOuter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOuter.Location = New System.Drawing.Point(0, 28)
        Me.tlpOuter.Name = "tlpOuter"
        Me.tlpOuter.RowCount = 4
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 390.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOuter.Size = New System.Drawing.Size(851, 532)
        Me.tlpOuter.TabIndex = 1
        '
        'dgvRaces
        '
        Me.dgvRaces.AllowUserToAddRows = False
        Me.dgvRaces.AllowUserToDeleteRows = False
        Me.dgvRaces.AllowUserToResizeRows = False
        Me.dgvRaces.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRaces.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colStartTimeDate, Me.colWeight, Me.colPursuit, Me.colNonDiscardable, Me.colTimeLimit, Me.colStartSequence, Me.colNotes, Me.colRaceStatus, Me.colDelete})
        Me.tlpOuter.SetColumnSpan(Me.dgvRaces, 3)
        Me.dgvRaces.ContextMenuStrip = Me.cmsRaces
        Me.dgvRaces.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRaces.Location = New System.Drawing.Point(2, 437)
        Me.dgvRaces.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvRaces.MultiSelect = False
        Me.dgvRaces.Name = "dgvRaces"
        Me.dgvRaces.RowHeadersVisible = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvRaces.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRaces.Size = New System.Drawing.Size(847, 93)
        Me.dgvRaces.TabIndex = 5
        '
        'colStartTimeDate
        '
        Me.colStartTimeDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colStartTimeDate.DataPropertyName = "StartTimeDate"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Format = "g"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colStartTimeDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.colStartTimeDate.HeaderText = "Start"
        Me.colStartTimeDate.Name = "colStartTimeDate"
        Me.colStartTimeDate.ReadOnly = True
        Me.colStartTimeDate.ToolTipText = "Time of the start.  Click to alter."
        Me.colStartTimeDate.Width = 44
        '
        'colWeight
        '
        Me.colWeight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colWeight.DataPropertyName = "Weight"
        Me.colWeight.HeaderText = "Weight (%)"
        Me.colWeight.MaxInputLength = 4
        Me.colWeight.Name = "colWeight"
        Me.colWeight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colWeight.ToolTipText = "The weight of this race in series scores as %"
        Me.colWeight.Width = 76
        '
        'colPursuit
        '
        Me.colPursuit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colPursuit.DataPropertyName = "IsPursuit"
        Me.colPursuit.HeaderText = "Pursuit"
        Me.colPursuit.Name = "colPursuit"
        Me.colPursuit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPursuit.ToolTipText = "Is this race a pursuit race?"
        Me.colPursuit.Width = 58
        '
        'colNonDiscardable
        '
        Me.colNonDiscardable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colNonDiscardable.DataPropertyName = "IsNonExcludable"
        Me.colNonDiscardable.HeaderText = "Non exclude"
        Me.colNonDiscardable.Name = "colNonDiscardable"
        Me.colNonDiscardable.ToolTipText = "Is this race excludable as a discard?"
        Me.colNonDiscardable.Width = 83
        '
        'colTimeLimit
        '
        Me.colTimeLimit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colTimeLimit.DataPropertyName = "TimeLimit"
        Me.colTimeLimit.HeaderText = "Time limit"
        Me.colTimeLimit.Name = "colTimeLimit"
        Me.colTimeLimit.ReadOnly = True
        Me.colTimeLimit.ToolTipText = "Time limit for the race"
        Me.colTimeLimit.Width = 89
        '
        'colStartSequence
        '
        Me.colStartSequence.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colStartSequence.DataPropertyName = "StartSequence"
        Me.colStartSequence.HeaderText = "Start signals"
        Me.colStartSequence.Name = "colStartSequence"
        Me.colStartSequence.ReadOnly = True
        Me.colStartSequence.ToolTipText = "Race starting signal sequence"
        Me.colStartSequence.Width = 106
        '
        'colNotes
        '
        Me.colNotes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNotes.DataPropertyName = "Notes"
        DataGridViewCellStyle3.NullValue = """"""
        Me.colNotes.DefaultCellStyle = DataGridViewCellStyle3
        Me.colNotes.HeaderText = "Notes"
        Me.colNotes.MaxInputLength = 100
        Me.colNotes.Name = "colNotes"
        Me.colNotes.ToolTipText = "Notes about the race"
        '
        'colRaceStatus
        '
        Me.colRaceStatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRaceStatus.DataPropertyName = "Status"
        Me.colRaceStatus.DataSource = Me.bsRefRaceStatus
        Me.colRaceStatus.DisplayMember = "StatusDescription"
        Me.colRaceStatus.HeaderText = "Status"
        Me.colRaceStatus.Name = "colRaceStatus"
        Me.colRaceStatus.ToolTipText = "Status of the results in the race"
        Me.colRaceStatus.ValueMember = "Status"
        Me.colRaceStatus.Width = 54
        '
        'bsRefRaceStatus
        '
        Me.bsRefRaceStatus.DataSource = GetType(RENDALOR.TALTETO.BL.RefTables.refRaceStatusDataTable)
        '
        'colDelete
        '
        Me.colDelete.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colDelete.HeaderText = "Delete"
        Me.colDelete.Name = "colDelete"
        Me.colDelete.ReadOnly = True
        Me.colDelete.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDelete.Text = "Delete"
        Me.colDelete.ToolTipText = "Delete this race"
        Me.colDelete.UseColumnTextForButtonValue = True
        Me.colDelete.Width = 55
        '
        'cmsRaces
        '
        Me.cmsRaces.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsRaces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiRace_NewRace, Me.cmsiRace_NewRaceXHours, Me.cmsiRace_NewRace1Day, Me.cmsiRace_NewRace1Week, Me.cmsiPrintPursuitStartTimes})
        Me.cmsRaces.Name = "cmsRaces"
        Me.cmsRaces.Size = New System.Drawing.Size(298, 124)
        '
        'cmsiRace_NewRace
        '
        Me.cmsiRace_NewRace.Name = "cmsiRace_NewRace"
        Me.cmsiRace_NewRace.Size = New System.Drawing.Size(297, 24)
        Me.cmsiRace_NewRace.Text = "New race at time ..."
        '
        'cmsiRace_NewRaceXHours
        '
        Me.cmsiRace_NewRaceXHours.Name = "cmsiRace_NewRaceXHours"
        Me.cmsiRace_NewRaceXHours.Size = New System.Drawing.Size(297, 24)
        Me.cmsiRace_NewRaceXHours.Text = "New race X hours after this one ..."
        '
        'cmsiRace_NewRace1Day
        '
        Me.cmsiRace_NewRace1Day.Name = "cmsiRace_NewRace1Day"
        Me.cmsiRace_NewRace1Day.Size = New System.Drawing.Size(297, 24)
        Me.cmsiRace_NewRace1Day.Text = "New race 1 day after this one"
        '
        'cmsiRace_NewRace1Week
        '
        Me.cmsiRace_NewRace1Week.Name = "cmsiRace_NewRace1Week"
        Me.cmsiRace_NewRace1Week.Size = New System.Drawing.Size(297, 24)
        Me.cmsiRace_NewRace1Week.Text = "New race 1 week after this one"
        '
        'cmsiPrintPursuitStartTimes
        '
        Me.cmsiPrintPursuitStartTimes.Name = "cmsiPrintPursuitStartTimes"
        Me.cmsiPrintPursuitStartTimes.Size = New System.Drawing.Size(297, 24)
        Me.cmsiPrintPursuitStartTimes.Text = "Print pursuit start times"
        Me.cmsiPrintPursuitStartTimes.Visible = False
        '
        'panTopLeft
        '
        Me.panTopLeft.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.panTopLeft.Controls.Add(Me.tvByClass)
        Me.panTopLeft.Controls.Add(Me.labByClass)
        Me.panTopLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTopLeft.Location = New System.Drawing.Point(3, 3)
        Me.panTopLeft.Name = "panTopLeft"
        Me.panTopLeft.Size = New System.Drawing.Size(231, 384)
        Me.panTopLeft.TabIndex = 0
        '
        'tvByClass
        '
        Me.tvByClass.ContextMenuStrip = Me.cmsSeries
        Me.tvByClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvByClass.HideSelection = False
        Me.tvByClass.HotTracking = True
        Me.tvByClass.LabelEdit = True
        Me.tvByClass.Location = New System.Drawing.Point(0, 17)
        Me.tvByClass.Name = "tvByClass"
        Me.tvByClass.Size = New System.Drawing.Size(231, 367)
        Me.tvByClass.TabIndex = 1
        '
        'cmsSeries
        '
        Me.cmsSeries.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsSeries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiSeries_NewSeries, Me.cmsiSeries_ChangeSeriesName, Me.cmsiSeries_ChangeClassOfSeries, Me.cmsiSeries_CopyToAnotherClass, Me.cmsiSeries_Separator1, Me.cmsiSeries_DeleteSeries, Me.cmsiSeries_Separator2, Me.cmsiSeries_NewRace, Me.cmsiSeries_NewRaceXHours, Me.cmsiSeries_NewRace1Day, Me.cmsiSeries_NewRace1Week, Me.cmsiSeries_Separator3, Me.cmsiSeries_OutputRaces})
        Me.cmsSeries.Name = "cmsSeries"
        Me.cmsSeries.Size = New System.Drawing.Size(324, 262)
        '
        'cmsiSeries_NewSeries
        '
        Me.cmsiSeries_NewSeries.Name = "cmsiSeries_NewSeries"
        Me.cmsiSeries_NewSeries.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_NewSeries.Text = "New series for this class"
        '
        'cmsiSeries_ChangeSeriesName
        '
        Me.cmsiSeries_ChangeSeriesName.Name = "cmsiSeries_ChangeSeriesName"
        Me.cmsiSeries_ChangeSeriesName.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_ChangeSeriesName.Text = "Edit the name of this series"
        '
        'cmsiSeries_ChangeClassOfSeries
        '
        Me.cmsiSeries_ChangeClassOfSeries.Name = "cmsiSeries_ChangeClassOfSeries"
        Me.cmsiSeries_ChangeClassOfSeries.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_ChangeClassOfSeries.Text = "Move this series to another class ..."
        '
        'cmsiSeries_CopyToAnotherClass
        '
        Me.cmsiSeries_CopyToAnotherClass.Name = "cmsiSeries_CopyToAnotherClass"
        Me.cmsiSeries_CopyToAnotherClass.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_CopyToAnotherClass.Text = "Copy this series to another class ..."
        '
        'cmsiSeries_Separator1
        '
        Me.cmsiSeries_Separator1.Name = "cmsiSeries_Separator1"
        Me.cmsiSeries_Separator1.Size = New System.Drawing.Size(320, 6)
        '
        'cmsiSeries_DeleteSeries
        '
        Me.cmsiSeries_DeleteSeries.Name = "cmsiSeries_DeleteSeries"
        Me.cmsiSeries_DeleteSeries.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_DeleteSeries.Text = "Delete this series"
        '
        'cmsiSeries_Separator2
        '
        Me.cmsiSeries_Separator2.Name = "cmsiSeries_Separator2"
        Me.cmsiSeries_Separator2.Size = New System.Drawing.Size(320, 6)
        '
        'cmsiSeries_NewRace
        '
        Me.cmsiSeries_NewRace.Name = "cmsiSeries_NewRace"
        Me.cmsiSeries_NewRace.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_NewRace.Text = "New race in this series ..."
        '
        'cmsiSeries_NewRaceXHours
        '
        Me.cmsiSeries_NewRaceXHours.Name = "cmsiSeries_NewRaceXHours"
        Me.cmsiSeries_NewRaceXHours.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_NewRaceXHours.Text = "New race X hours after the last one ..."
        '
        'cmsiSeries_NewRace1Day
        '
        Me.cmsiSeries_NewRace1Day.Name = "cmsiSeries_NewRace1Day"
        Me.cmsiSeries_NewRace1Day.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_NewRace1Day.Text = "New race one day after the last one"
        '
        'cmsiSeries_NewRace1Week
        '
        Me.cmsiSeries_NewRace1Week.Name = "cmsiSeries_NewRace1Week"
        Me.cmsiSeries_NewRace1Week.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_NewRace1Week.Text = "New race one week after the last one"
        '
        'cmsiSeries_Separator3
        '
        Me.cmsiSeries_Separator3.Name = "cmsiSeries_Separator3"
        Me.cmsiSeries_Separator3.Size = New System.Drawing.Size(320, 6)
        '
        'cmsiSeries_OutputRaces
        '
        Me.cmsiSeries_OutputRaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmssiSeries_PrintRaces, Me.cmssiSeries_WebRaces, Me.cmssiSeries_ExcelRaces})
        Me.cmsiSeries_OutputRaces.Name = "cmsiSeries_OutputRaces"
        Me.cmsiSeries_OutputRaces.Size = New System.Drawing.Size(323, 24)
        Me.cmsiSeries_OutputRaces.Text = "Output races for this series"
        '
        'cmssiSeries_PrintRaces
        '
        Me.cmssiSeries_PrintRaces.Name = "cmssiSeries_PrintRaces"
        Me.cmssiSeries_PrintRaces.Size = New System.Drawing.Size(118, 26)
        Me.cmssiSeries_PrintRaces.Text = "Print"
        '
        'cmssiSeries_WebRaces
        '
        Me.cmssiSeries_WebRaces.Name = "cmssiSeries_WebRaces"
        Me.cmssiSeries_WebRaces.Size = New System.Drawing.Size(118, 26)
        Me.cmssiSeries_WebRaces.Text = "Web"
        '
        'cmssiSeries_ExcelRaces
        '
        Me.cmssiSeries_ExcelRaces.Name = "cmssiSeries_ExcelRaces"
        Me.cmssiSeries_ExcelRaces.Size = New System.Drawing.Size(118, 26)
        Me.cmssiSeries_ExcelRaces.Text = "Excel"
        '
        'labByClass
        '
        Me.labByClass.AutoSize = True
        Me.labByClass.Dock = System.Windows.Forms.DockStyle.Top
        Me.labByClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labByClass.Location = New System.Drawing.Point(0, 0)
        Me.labByClass.Name = "labByClass"
        Me.labByClass.Size = New System.Drawing.Size(145, 17)
        Me.labByClass.TabIndex = 0
        Me.labByClass.Text = "Classes and series"
        '
        'panTopRight
        '
        Me.panTopRight.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.panTopRight.Controls.Add(Me.tlpSeries)
        Me.panTopRight.Controls.Add(Me.labSeriesHeader)
        Me.panTopRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTopRight.Location = New System.Drawing.Point(250, 3)
        Me.panTopRight.Name = "panTopRight"
        Me.panTopRight.Size = New System.Drawing.Size(598, 384)
        Me.panTopRight.TabIndex = 2
        '
        'tlpSeries
        '
        Me.tlpSeries.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tlpSeries.ColumnCount = 6
        Me.tlpSeries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpSeries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tlpSeries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tlpSeries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSeries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tlpSeries.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSeries.Controls.Add(Me.SeriesSwitchesControl21, 0, 1)
        Me.tlpSeries.Controls.Add(Me.dgvDiscards, 5, 1)
        Me.tlpSeries.Controls.Add(Me.dgvScoreBase, 3, 1)
        Me.tlpSeries.Controls.Add(Me.labSwitches, 0, 0)
        Me.tlpSeries.Controls.Add(Me.panScoringHeader, 3, 0)
        Me.tlpSeries.Controls.Add(Me.labDiscards, 5, 0)
        Me.tlpSeries.Controls.Add(Me.panSeparatorLeft, 2, 0)
        Me.tlpSeries.Controls.Add(Me.panSeparatorRight, 4, 0)
        Me.tlpSeries.Controls.Add(Me.txtTrophy, 3, 2)
        Me.tlpSeries.Controls.Add(Me.txtNotes, 5, 2)
        Me.tlpSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSeries.Location = New System.Drawing.Point(0, 17)
        Me.tlpSeries.Name = "tlpSeries"
        Me.tlpSeries.RowCount = 3
        Me.tlpSeries.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSeries.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSeries.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tlpSeries.Size = New System.Drawing.Size(598, 367)
        Me.tlpSeries.TabIndex = 1
        '
        'SeriesSwitchesControl21
        '
        Me.SeriesSwitchesControl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tlpSeries.SetColumnSpan(Me.SeriesSwitchesControl21, 2)
        Me.SeriesSwitchesControl21.DataBindings.Add(New System.Windows.Forms.Binding("Switches", Me.bsSeries, "SeriesSwitches", True))
        Me.SeriesSwitchesControl21.DenyAverageLap = False
        Me.SeriesSwitchesControl21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SeriesSwitchesControl21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SeriesSwitchesControl21.HcapMustNotVary = False
        Me.SeriesSwitchesControl21.HcapMustVary = False
        Me.SeriesSwitchesControl21.Location = New System.Drawing.Point(3, 23)
        Me.SeriesSwitchesControl21.Name = "SeriesSwitchesControl21"
        Me.tlpSeries.SetRowSpan(Me.SeriesSwitchesControl21, 2)
        Me.SeriesSwitchesControl21.Size = New System.Drawing.Size(194, 341)
        Me.SeriesSwitchesControl21.Switches = CType(0, Byte)
        Me.SeriesSwitchesControl21.TabIndex = 5
        '
        'bsSeries
        '
        Me.bsSeries.AllowNew = False
        Me.bsSeries.DataMember = "tblSeries"
        Me.bsSeries.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'dgvDiscards
        '
        Me.dgvDiscards.AllowUserToAddRows = False
        Me.dgvDiscards.AllowUserToDeleteRows = False
        Me.dgvDiscards.AllowUserToResizeRows = False
        Me.dgvDiscards.AutoGenerateColumns = False
        Me.dgvDiscards.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDiscards.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRacesSailed, Me.colRacesToCount})
        Me.dgvDiscards.DataSource = Me.bsDiscards
        Me.dgvDiscards.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDiscards.Location = New System.Drawing.Point(406, 22)
        Me.dgvDiscards.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvDiscards.Name = "dgvDiscards"
        Me.dgvDiscards.RowHeadersVisible = False
        Me.dgvDiscards.Size = New System.Drawing.Size(190, 288)
        Me.dgvDiscards.TabIndex = 4
        '
        'colRacesSailed
        '
        Me.colRacesSailed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRacesSailed.DataPropertyName = "RacesSailed"
        Me.colRacesSailed.FillWeight = 50.0!
        Me.colRacesSailed.HeaderText = "Races sailed"
        Me.colRacesSailed.Name = "colRacesSailed"
        Me.colRacesSailed.ReadOnly = True
        Me.colRacesSailed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRacesSailed.ToolTipText = "Number of races that have been held in the series"
        '
        'colRacesToCount
        '
        Me.colRacesToCount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRacesToCount.DataPropertyName = "RacesToCount"
        Me.colRacesToCount.FillWeight = 50.0!
        Me.colRacesToCount.HeaderText = "Races to count"
        Me.colRacesToCount.Name = "colRacesToCount"
        Me.colRacesToCount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRacesToCount.ToolTipText = "Number of races to count towards the series total"
        '
        'bsDiscards
        '
        Me.bsDiscards.DataMember = "FK_tblSeries_tblDiscardsBySeries"
        Me.bsDiscards.DataSource = Me.bsSeries
        '
        'dgvScoreBase
        '
        Me.dgvScoreBase.AllowUserToAddRows = False
        Me.dgvScoreBase.AllowUserToDeleteRows = False
        Me.dgvScoreBase.AllowUserToResizeRows = False
        Me.dgvScoreBase.AutoGenerateColumns = False
        Me.dgvScoreBase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvScoreBase.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colResultStatus, Me.colScoreBase, Me.colAdd})
        Me.dgvScoreBase.ContextMenuStrip = Me.cmsScoring
        Me.dgvScoreBase.DataSource = Me.bsScoreBase
        Me.dgvScoreBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvScoreBase.Location = New System.Drawing.Point(207, 22)
        Me.dgvScoreBase.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvScoreBase.MultiSelect = False
        Me.dgvScoreBase.Name = "dgvScoreBase"
        Me.dgvScoreBase.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvScoreBase.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvScoreBase.Size = New System.Drawing.Size(190, 288)
        Me.dgvScoreBase.TabIndex = 3
        '
        'colResultStatus
        '
        Me.colResultStatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colResultStatus.DataPropertyName = "StatusKey"
        Me.colResultStatus.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.colResultStatus.HeaderText = "Status"
        Me.colResultStatus.Name = "colResultStatus"
        Me.colResultStatus.ReadOnly = True
        Me.colResultStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colResultStatus.ToolTipText = "Result status for which points are specified"
        Me.colResultStatus.Width = 54
        '
        'colScoreBase
        '
        Me.colScoreBase.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colScoreBase.DataPropertyName = "ScoreBase"
        Me.colScoreBase.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.colScoreBase.HeaderText = "ScoreBase"
        Me.colScoreBase.MaxDropDownItems = 5
        Me.colScoreBase.Name = "colScoreBase"
        Me.colScoreBase.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colScoreBase.ToolTipText = "Result that the score should be based on"
        '
        'colAdd
        '
        Me.colAdd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colAdd.DataPropertyName = "MilliPointsToAdd"
        Me.colAdd.HeaderText = "Add"
        Me.colAdd.Name = "colAdd"
        Me.colAdd.ToolTipText = "Points to add to the base score"
        Me.colAdd.Width = 35
        '
        'cmsScoring
        '
        Me.cmsScoring.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsScoring.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiRRSDefault, Me.cmsiRENDALORChampionshipDefault, Me.cmsiRENDALORLongSeriesDefault})
        Me.cmsScoring.Name = "cmsSchedule"
        Me.cmsScoring.Size = New System.Drawing.Size(313, 76)
        '
        'cmsiRRSDefault
        '
        Me.cmsiRRSDefault.Name = "cmsiRRSDefault"
        Me.cmsiRRSDefault.Size = New System.Drawing.Size(312, 24)
        Me.cmsiRRSDefault.Text = "Reset to RRS2005/2008 default"
        '
        'cmsiRENDALORChampionshipDefault
        '
        Me.cmsiRENDALORChampionshipDefault.Name = "cmsiRENDALORChampionshipDefault"
        Me.cmsiRENDALORChampionshipDefault.Size = New System.Drawing.Size(312, 24)
        Me.cmsiRENDALORChampionshipDefault.Text = "Reset to RENDALOR championship default"
        '
        'cmsiRENDALORLongSeriesDefault
        '
        Me.cmsiRENDALORLongSeriesDefault.Name = "cmsiRENDALORLongSeriesDefault"
        Me.cmsiRENDALORLongSeriesDefault.Size = New System.Drawing.Size(312, 24)
        Me.cmsiRENDALORLongSeriesDefault.Text = "Reset to RENDALOR long series default"
        '
        'bsScoreBase
        '
        Me.bsScoreBase.DataMember = "reltblSeriestblScoreBasis"
        Me.bsScoreBase.DataSource = Me.bsSeries
        '
        'labSwitches
        '
        Me.labSwitches.AutoSize = True
        Me.tlpSeries.SetColumnSpan(Me.labSwitches, 2)
        Me.labSwitches.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSwitches.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSwitches.Location = New System.Drawing.Point(3, 0)
        Me.labSwitches.Name = "labSwitches"
        Me.labSwitches.Size = New System.Drawing.Size(194, 20)
        Me.labSwitches.TabIndex = 0
        Me.labSwitches.Text = "Switches"
        Me.labSwitches.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'panScoringHeader
        '
        Me.panScoringHeader.Controls.Add(Me.cmbScoring)
        Me.panScoringHeader.Controls.Add(Me.labScoring)
        Me.panScoringHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panScoringHeader.Location = New System.Drawing.Point(208, 3)
        Me.panScoringHeader.Name = "panScoringHeader"
        Me.panScoringHeader.Size = New System.Drawing.Size(188, 14)
        Me.panScoringHeader.TabIndex = 1
        '
        'cmbScoring
        '
        Me.cmbScoring.DisplayMember = "ScoreSystemKey"
        Me.cmbScoring.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmbScoring.FormattingEnabled = True
        Me.cmbScoring.Location = New System.Drawing.Point(130, 0)
        Me.cmbScoring.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbScoring.Name = "cmbScoring"
        Me.cmbScoring.Size = New System.Drawing.Size(58, 25)
        Me.cmbScoring.TabIndex = 1
        Me.cmbScoring.ValueMember = "ScoreSystemKey"
        '
        'labScoring
        '
        Me.labScoring.AutoSize = True
        Me.labScoring.Dock = System.Windows.Forms.DockStyle.Left
        Me.labScoring.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScoring.Location = New System.Drawing.Point(0, 0)
        Me.labScoring.Name = "labScoring"
        Me.labScoring.Size = New System.Drawing.Size(63, 17)
        Me.labScoring.TabIndex = 0
        Me.labScoring.Text = "Scoring"
        Me.labScoring.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'labDiscards
        '
        Me.labDiscards.AutoSize = True
        Me.labDiscards.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labDiscards.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDiscards.Location = New System.Drawing.Point(407, 0)
        Me.labDiscards.Name = "labDiscards"
        Me.labDiscards.Size = New System.Drawing.Size(188, 20)
        Me.labDiscards.TabIndex = 2
        Me.labDiscards.Text = "Discards"
        Me.labDiscards.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'panSeparatorLeft
        '
        Me.panSeparatorLeft.BackColor = System.Drawing.SystemColors.ControlDark
        Me.panSeparatorLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSeparatorLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSeparatorLeft.Location = New System.Drawing.Point(203, 3)
        Me.panSeparatorLeft.Name = "panSeparatorLeft"
        Me.tlpSeries.SetRowSpan(Me.panSeparatorLeft, 3)
        Me.panSeparatorLeft.Size = New System.Drawing.Size(1, 361)
        Me.panSeparatorLeft.TabIndex = 6
        '
        'panSeparatorRight
        '
        Me.panSeparatorRight.BackColor = System.Drawing.SystemColors.ControlDark
        Me.panSeparatorRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSeparatorRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSeparatorRight.Location = New System.Drawing.Point(402, 3)
        Me.panSeparatorRight.Name = "panSeparatorRight"
        Me.tlpSeries.SetRowSpan(Me.panSeparatorRight, 3)
        Me.panSeparatorRight.Size = New System.Drawing.Size(1, 361)
        Me.panSeparatorRight.TabIndex = 8
        '
        'txtTrophy
        '
        Me.txtTrophy.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtTrophy.Caption = "Trophy"
        Me.txtTrophy.DataBindings.Add(New System.Windows.Forms.Binding("RENDALORText", Me.bsSeries, "TrophyName", True))
        Me.txtTrophy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTrophy.RENDALORText = ""
        Me.txtTrophy.Location = New System.Drawing.Point(208, 315)
        Me.txtTrophy.MaxLength = 50
        Me.txtTrophy.MultiLine = False
        Me.txtTrophy.Name = "txtTrophy"
        Me.txtTrophy.Size = New System.Drawing.Size(188, 49)
        Me.txtTrophy.TabIndex = 7
        '
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtNotes.Caption = "Notes"
        Me.txtNotes.DataBindings.Add(New System.Windows.Forms.Binding("RENDALORText", Me.bsSeries, "Notes", True))
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.RENDALORText = ""
        Me.txtNotes.Location = New System.Drawing.Point(407, 315)
        Me.txtNotes.MaxLength = 50
        Me.txtNotes.MultiLine = False
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(188, 49)
        Me.txtNotes.TabIndex = 9
        '
        'labSeriesHeader
        '
        Me.labSeriesHeader.AutoSize = True
        Me.labSeriesHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labSeriesHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSeriesHeader.Location = New System.Drawing.Point(0, 0)
        Me.labSeriesHeader.Name = "labSeriesHeader"
        Me.labSeriesHeader.Size = New System.Drawing.Size(107, 17)
        Me.labSeriesHeader.TabIndex = 0
        Me.labSeriesHeader.Text = "Series details"
        Me.labSeriesHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panSeparator
        '
        Me.panSeparator.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.tlpOuter.SetColumnSpan(Me.panSeparator, 3)
        Me.panSeparator.Controls.Add(Me.numEchoBlend)
        Me.panSeparator.Controls.Add(Me.labEchoBlend)
        Me.panSeparator.Controls.Add(Me.labRacesLeft)
        Me.panSeparator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSeparator.Location = New System.Drawing.Point(3, 413)
        Me.panSeparator.Name = "panSeparator"
        Me.panSeparator.Size = New System.Drawing.Size(845, 19)
        Me.panSeparator.TabIndex = 4
        '
        'numEchoBlend
        '
        Me.numEchoBlend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numEchoBlend.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsSeries, "EchoBlend", True))
        Me.numEchoBlend.DecimalPlaces = 2
        Me.numEchoBlend.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.numEchoBlend.Location = New System.Drawing.Point(779, 0)
        Me.numEchoBlend.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numEchoBlend.Name = "numEchoBlend"
        Me.numEchoBlend.Size = New System.Drawing.Size(67, 23)
        Me.numEchoBlend.TabIndex = 4
        '
        'labEchoBlend
        '
        Me.labEchoBlend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labEchoBlend.AutoSize = True
        Me.labEchoBlend.Location = New System.Drawing.Point(688, 0)
        Me.labEchoBlend.Name = "labEchoBlend"
        Me.labEchoBlend.Size = New System.Drawing.Size(87, 17)
        Me.labEchoBlend.TabIndex = 1
        Me.labEchoBlend.Text = "ECHO Blend"
        '
        'labRacesLeft
        '
        Me.labRacesLeft.AutoSize = True
        Me.labRacesLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labRacesLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRacesLeft.Location = New System.Drawing.Point(0, 0)
        Me.labRacesLeft.Name = "labRacesLeft"
        Me.labRacesLeft.Size = New System.Drawing.Size(178, 20)
        Me.labRacesLeft.TabIndex = 0
        Me.labRacesLeft.Text = "Races in this series"
        Me.labRacesLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panVertical
        '
        Me.panVertical.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.panVertical.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panVertical.Location = New System.Drawing.Point(240, 3)
        Me.panVertical.Name = "panVertical"
        Me.panVertical.Size = New System.Drawing.Size(4, 384)
        Me.panVertical.TabIndex = 1
        '
        'bnSeries
        '
        Me.bnSeries.AddNewItem = Nothing
        Me.bnSeries.BindingSource = Me.bsSeries
        Me.tlpOuter.SetColumnSpan(Me.bnSeries, 3)
        Me.bnSeries.CountItem = Me.BindingNavigatorCountItem
        Me.bnSeries.DeleteItem = Nothing
        Me.bnSeries.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.bnSeries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.bnSeriesLabel})
        Me.bnSeries.Location = New System.Drawing.Point(0, 390)
        Me.bnSeries.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnSeries.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnSeries.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnSeries.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnSeries.Name = "bnSeries"
        Me.bnSeries.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnSeries.Size = New System.Drawing.Size(851, 20)
        Me.bnSeries.TabIndex = 3
        Me.bnSeries.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(45, 17)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(24, 17)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(24, 17)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 20)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 20)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(24, 17)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(24, 17)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 20)
        '
        'bnSeriesLabel
        '
        Me.bnSeriesLabel.Name = "bnSeriesLabel"
        Me.bnSeriesLabel.Size = New System.Drawing.Size(493, 17)
        Me.bnSeriesLabel.Text = "Series in order of first race - use right and left arrows to change the series"
        '
        'msRaceSchedule
        '
        Me.msRaceSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msRaceSchedule.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.msRaceSchedule.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miSeries, Me.miRaces, Me.miFind, Me.miTools, Me.miOutput})
        Me.msRaceSchedule.Location = New System.Drawing.Point(0, 0)
        Me.msRaceSchedule.Name = "msRaceSchedule"
        Me.msRaceSchedule.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.msRaceSchedule.Size = New System.Drawing.Size(851, 28)
        Me.msRaceSchedule.TabIndex = 0
        Me.msRaceSchedule.Text = "MenuStrip1"
        Me.msRaceSchedule.Visible = False
        '
        'miSeries
        '
        Me.miSeries.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiNewSeries, Me.msiCopySeriesToAnotherClass, Me.msiChangeClassOfSeries, Me.msiDeleteSeries, Me.ToolStripSeparator2, Me.msiCloseRaceSchedule})
        Me.miSeries.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miSeries.MergeIndex = 1
        Me.miSeries.Name = "miSeries"
        Me.miSeries.Size = New System.Drawing.Size(69, 24)
        Me.miSeries.Text = "Series"
        '
        'msiNewSeries
        '
        Me.msiNewSeries.Name = "msiNewSeries"
        Me.msiNewSeries.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewSeries.Size = New System.Drawing.Size(332, 26)
        Me.msiNewSeries.Text = "New series"
        '
        'msiCopySeriesToAnotherClass
        '
        Me.msiCopySeriesToAnotherClass.Name = "msiCopySeriesToAnotherClass"
        Me.msiCopySeriesToAnotherClass.Size = New System.Drawing.Size(332, 26)
        Me.msiCopySeriesToAnotherClass.Text = "Copy this series to another class"
        '
        'msiChangeClassOfSeries
        '
        Me.msiChangeClassOfSeries.Name = "msiChangeClassOfSeries"
        Me.msiChangeClassOfSeries.Size = New System.Drawing.Size(332, 26)
        Me.msiChangeClassOfSeries.Text = "Move this series to another class"
        '
        'msiDeleteSeries
        '
        Me.msiDeleteSeries.Name = "msiDeleteSeries"
        Me.msiDeleteSeries.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.msiDeleteSeries.Size = New System.Drawing.Size(332, 26)
        Me.msiDeleteSeries.Text = "Delete this series"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(329, 6)
        '
        'msiCloseRaceSchedule
        '
        Me.msiCloseRaceSchedule.Name = "msiCloseRaceSchedule"
        Me.msiCloseRaceSchedule.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.msiCloseRaceSchedule.Size = New System.Drawing.Size(332, 26)
        Me.msiCloseRaceSchedule.Text = "Close race schedule"
        '
        'miRaces
        '
        Me.miRaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiNewRace, Me.msiNewRaceXHours, Me.msiNewRaceOneday, Me.msiNewRaceOneWeek})
        Me.miRaces.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miRaces.MergeIndex = 2
        Me.miRaces.Name = "miRaces"
        Me.miRaces.Size = New System.Drawing.Size(69, 24)
        Me.miRaces.Text = "Races"
        '
        'msiNewRace
        '
        Me.msiNewRace.Name = "msiNewRace"
        Me.msiNewRace.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewRace.Size = New System.Drawing.Size(439, 26)
        Me.msiNewRace.Text = "New race on date ..."
        '
        'msiNewRaceXHours
        '
        Me.msiNewRaceXHours.Name = "msiNewRaceXHours"
        Me.msiNewRaceXHours.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.msiNewRaceXHours.Size = New System.Drawing.Size(439, 26)
        Me.msiNewRaceXHours.Text = "New race X hours after last one ..."
        '
        'msiNewRaceOneday
        '
        Me.msiNewRaceOneday.Name = "msiNewRaceOneday"
        Me.msiNewRaceOneday.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.msiNewRaceOneday.Size = New System.Drawing.Size(439, 26)
        Me.msiNewRaceOneday.Text = "New race one day after last one"
        '
        'msiNewRaceOneWeek
        '
        Me.msiNewRaceOneWeek.Name = "msiNewRaceOneWeek"
        Me.msiNewRaceOneWeek.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.msiNewRaceOneWeek.Size = New System.Drawing.Size(439, 26)
        Me.msiNewRaceOneWeek.Text = "New race one week after last one"
        '
        'miFind
        '
        Me.miFind.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiFindByTrophy})
        Me.miFind.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miFind.MergeIndex = 3
        Me.miFind.Name = "miFind"
        Me.miFind.Size = New System.Drawing.Size(53, 24)
        Me.miFind.Text = "Find"
        '
        'msiFindByTrophy
        '
        Me.msiFindByTrophy.Name = "msiFindByTrophy"
        Me.msiFindByTrophy.Size = New System.Drawing.Size(189, 26)
        Me.msiFindByTrophy.Text = "Find by trophy"
        '
        'miTools
        '
        Me.miTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiRRSDefault, Me.msiRRSLongSeries, Me.msiRENDALORChampionship, Me.msiRENDALORLongSeries, Me.ToolStripSeparator1, Me.msiSpringClean, Me.ChangeTimeZoneToolStripMenuItem})
        Me.miTools.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miTools.MergeIndex = 4
        Me.miTools.Name = "miTools"
        Me.miTools.Size = New System.Drawing.Size(62, 24)
        Me.miTools.Text = "&Tools"
        '
        'msiRRSDefault
        '
        Me.msiRRSDefault.Name = "msiRRSDefault"
        Me.msiRRSDefault.Size = New System.Drawing.Size(390, 26)
        Me.msiRRSDefault.Text = "Set scoring to RRS default"
        Me.msiRRSDefault.ToolTipText = "Score as per RRS Annex A para A4.1"
        '
        'msiRRSLongSeries
        '
        Me.msiRRSLongSeries.Name = "msiRRSLongSeries"
        Me.msiRRSLongSeries.Size = New System.Drawing.Size(390, 26)
        Me.msiRRSLongSeries.Text = "Set scoring to RRS Long Series"
        Me.msiRRSLongSeries.ToolTipText = "Score as per RRS Annex A para A9"
        '
        'msiRENDALORChampionship
        '
        Me.msiRENDALORChampionship.Name = "msiRENDALORChampionship"
        Me.msiRENDALORChampionship.Size = New System.Drawing.Size(390, 26)
        Me.msiRENDALORChampionship.Text = "Set scoring to RENDALOR championship default"
        '
        'msiRENDALORLongSeries
        '
        Me.msiRENDALORLongSeries.Name = "msiRENDALORLongSeries"
        Me.msiRENDALORLongSeries.Size = New System.Drawing.Size(390, 26)
        Me.msiRENDALORLongSeries.Text = "Set scoring to RENDALOR long series default"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(387, 6)
        '
        'msiSpringClean
        '
        Me.msiSpringClean.Name = "msiSpringClean"
        Me.msiSpringClean.Size = New System.Drawing.Size(390, 26)
        Me.msiSpringClean.Text = "Spring clean the schedule"
        '
        'ChangeTimeZoneToolStripMenuItem
        '
        Me.ChangeTimeZoneToolStripMenuItem.Name = "ChangeTimeZoneToolStripMenuItem"
        Me.ChangeTimeZoneToolStripMenuItem.Size = New System.Drawing.Size(390, 26)
        Me.ChangeTimeZoneToolStripMenuItem.Text = "Change time zone"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiAllRaces, Me.msiRacesBySeries, Me.msiHighPointScores})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 5
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(111, 24)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiAllRaces
        '
        Me.msiAllRaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintAllRaces, Me.mssiWebAllRaces, Me.mssiExcelAllRaces})
        Me.msiAllRaces.Name = "msiAllRaces"
        Me.msiAllRaces.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.msiAllRaces.Size = New System.Drawing.Size(283, 26)
        Me.msiAllRaces.Text = "All races"
        '
        'mssiPrintAllRaces
        '
        Me.mssiPrintAllRaces.Name = "mssiPrintAllRaces"
        Me.mssiPrintAllRaces.Size = New System.Drawing.Size(194, 26)
        Me.mssiPrintAllRaces.Text = "Print all races"
        '
        'mssiWebAllRaces
        '
        Me.mssiWebAllRaces.Name = "mssiWebAllRaces"
        Me.mssiWebAllRaces.Size = New System.Drawing.Size(194, 26)
        Me.mssiWebAllRaces.Text = "Web all races"
        '
        'mssiExcelAllRaces
        '
        Me.mssiExcelAllRaces.Name = "mssiExcelAllRaces"
        Me.mssiExcelAllRaces.Size = New System.Drawing.Size(194, 26)
        Me.mssiExcelAllRaces.Text = "Excel all races"
        '
        'msiRacesBySeries
        '
        Me.msiRacesBySeries.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintracesByClass, Me.mssiWebRacesByClass, Me.mssiExcelRacesByClass})
        Me.msiRacesBySeries.Name = "msiRacesBySeries"
        Me.msiRacesBySeries.Size = New System.Drawing.Size(283, 26)
        Me.msiRacesBySeries.Text = "Races for particular series"
        '
        'mssiPrintracesByClass
        '
        Me.mssiPrintracesByClass.Name = "mssiPrintracesByClass"
        Me.mssiPrintracesByClass.Size = New System.Drawing.Size(125, 26)
        Me.mssiPrintracesByClass.Text = "Print"
        '
        'mssiWebRacesByClass
        '
        Me.mssiWebRacesByClass.Name = "mssiWebRacesByClass"
        Me.mssiWebRacesByClass.Size = New System.Drawing.Size(125, 26)
        Me.mssiWebRacesByClass.Text = "Web"
        '
        'mssiExcelRacesByClass
        '
        Me.mssiExcelRacesByClass.Name = "mssiExcelRacesByClass"
        Me.mssiExcelRacesByClass.Size = New System.Drawing.Size(125, 26)
        Me.mssiExcelRacesByClass.Text = "Excel"
        '
        'msiHighPointScores
        '
        Me.msiHighPointScores.Name = "msiHighPointScores"
        Me.msiHighPointScores.Size = New System.Drawing.Size(283, 26)
        Me.msiHighPointScores.Text = "High Point Scores"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Weight (%)"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.ToolTipText = "The weight of this race in series scores as %"
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "IsPursuit"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Pursuit"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn1.ToolTipText = "Is this race a pursuit race?"
        Me.DataGridViewCheckBoxColumn1.Width = 60
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "IsNonDiscardable"
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Non discardable"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "TimeLimit"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Time limit"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "StartSequence"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Start sequence"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Notes"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'AdminScheduleForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(851, 593)
        Me.Controls.Add(Me.tlpOuter)
        Me.Controls.Add(Me.msRaceSchedule)
        Me.KeyPreview = True
        Me.Name = "AdminScheduleForm"
        Me.Controls.SetChildIndex(Me.msRaceSchedule, 0)
        Me.Controls.SetChildIndex(Me.tlpOuter, 0)
        Me.tlpOuter.ResumeLayout(False)
        Me.tlpOuter.PerformLayout()
        CType(Me.dgvRaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRefRaceStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsRaces.ResumeLayout(False)
        Me.panTopLeft.ResumeLayout(False)
        Me.panTopLeft.PerformLayout()
        Me.cmsSeries.ResumeLayout(False)
        Me.panTopRight.ResumeLayout(False)
        Me.panTopRight.PerformLayout()
        Me.tlpSeries.ResumeLayout(False)
        Me.tlpSeries.PerformLayout()
        CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDiscards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsDiscards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvScoreBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsScoring.ResumeLayout(False)
        CType(Me.bsScoreBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panScoringHeader.ResumeLayout(False)
        Me.panScoringHeader.PerformLayout()
        Me.panSeparator.ResumeLayout(False)
        Me.panSeparator.PerformLayout()
        CType(Me.numEchoBlend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bnSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnSeries.ResumeLayout(False)
        Me.bnSeries.PerformLayout()
        Me.msRaceSchedule.ResumeLayout(False)
        Me.msRaceSchedule.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
