<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnalyseHcapsReviewForm
    Inherits RENDALOR.TALTETO.UI.MDIChildBaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnalyseHcapsReviewForm))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtHeader = New System.Windows.Forms.TextBox()
        Me.tcAnalyseHcaps = New System.Windows.Forms.TabControl()
        Me.tpRaceByRace = New System.Windows.Forms.TabPage()
        Me.SplitRaceStats = New System.Windows.Forms.SplitContainer()
        Me.tvRaces = New System.Windows.Forms.TreeView()
        Me.tlpRaceStats = New System.Windows.Forms.TableLayoutPanel()
        Me.labStartTime = New System.Windows.Forms.Label()
        Me.chkExclude = New System.Windows.Forms.CheckBox()
        Me.bsRaces = New System.Windows.Forms.BindingSource(Me.components)
        Me.labAvCorrectedSeconds = New System.Windows.Forms.Label()
        Me.labStandardCorrectedSeconds = New System.Windows.Forms.Label()
        Me.dgvRaceStats = New System.Windows.Forms.DataGridView()
        Me.PoorPerformerDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colSailText1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BoatNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BoatTypeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colraceConfig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ElapsedSecondsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HcapUsedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CorrectedSecondsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HcapAchievedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDelta2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsRaceStats = New System.Windows.Forms.BindingSource(Me.components)
        Me.FKtblHcapRacestblRaceStatsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.labNumberGoodPerformers = New System.Windows.Forms.Label()
        Me.txtStartTime = New System.Windows.Forms.TextBox()
        Me.txtAvCorrectedSeconds = New System.Windows.Forms.TextBox()
        Me.txtStandardCorrectedSeconds = New System.Windows.Forms.TextBox()
        Me.txtnumberGoodPerformers = New System.Windows.Forms.TextBox()
        Me.bnRaces = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslExplanation = New System.Windows.Forms.ToolStripLabel()
        Me.WindControl1 = New RENDALOR.UserControls.WindControl()
        Me.labRaceDescription = New System.Windows.Forms.Label()
        Me.chkUploadedToRYAPY = New System.Windows.Forms.CheckBox()
        Me.labMiles = New System.Windows.Forms.Label()
        Me.tpBoatStats = New System.Windows.Forms.TabPage()
        Me.dgvBoatStats = New System.Windows.Forms.DataGridView()
        Me.colSailText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBoatName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBoatType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colConfig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNumberGoodPerformances = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNumberPoorPerformances = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAvHcapGoodPerformances = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFastestHcapUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSlowestHcapUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDelta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsBoatStats = New System.Windows.Forms.BindingSource(Me.components)
        Me.labBoatStatsHeader = New System.Windows.Forms.Label()
        Me.tpTypeStats = New System.Windows.Forms.TabPage()
        Me.dgvTypeStats = New System.Windows.Forms.DataGridView()
        Me.coltypeBoatType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeConfig = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeNumberOfBoats = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeNumberGoodPerformances = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeNumberPoorPerformances = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeAvHcapGoodPerformances = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeSlowestHcapUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeFastestHcapUsed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltypeDelta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bsTypeStats = New System.Windows.Forms.BindingSource(Me.components)
        Me.labTypeStatsHeader = New System.Windows.Forms.Label()
        Me.msOutput = New System.Windows.Forms.MenuStrip()
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiRaceStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintRaceStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebRaceStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelRaceStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiBoatStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintBoatStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebBoatStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelBoatStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiTypeStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintTypeStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebTypeStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelTypeStats = New System.Windows.Forms.ToolStripMenuItem()
        Me.sepRYAPY = New System.Windows.Forms.ToolStripSeparator()
        Me.msiRYAPY = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiRYAPY_All = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiRYAPY_Single = New System.Windows.Forms.ToolStripMenuItem()
        Me.tcAnalyseHcaps.SuspendLayout()
        Me.tpRaceByRace.SuspendLayout()
        Me.SplitRaceStats.Panel1.SuspendLayout()
        Me.SplitRaceStats.Panel2.SuspendLayout()
        Me.SplitRaceStats.SuspendLayout()
        Me.tlpRaceStats.SuspendLayout()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRaceStats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRaceStats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FKtblHcapRacestblRaceStatsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bnRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnRaces.SuspendLayout()
        Me.tpBoatStats.SuspendLayout()
        CType(Me.dgvBoatStats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsBoatStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTypeStats.SuspendLayout()
        CType(Me.dgvTypeStats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsTypeStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtHeader
        '
        Me.txtHeader.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeader.Location = New System.Drawing.Point(0, 562)
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.ReadOnly = True
        Me.txtHeader.Size = New System.Drawing.Size(1019, 29)
        Me.txtHeader.TabIndex = 2
        Me.txtHeader.Text = "Performance analysis for handicap type ..."
        Me.txtHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tcAnalyseHcaps
        '
        Me.tcAnalyseHcaps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcAnalyseHcaps.Controls.Add(Me.tpRaceByRace)
        Me.tcAnalyseHcaps.Controls.Add(Me.tpBoatStats)
        Me.tcAnalyseHcaps.Controls.Add(Me.tpTypeStats)
        Me.tcAnalyseHcaps.Location = New System.Drawing.Point(5, 12)
        Me.tcAnalyseHcaps.Name = "tcAnalyseHcaps"
        Me.tcAnalyseHcaps.SelectedIndex = 0
        Me.tcAnalyseHcaps.Size = New System.Drawing.Size(1014, 537)
        Me.tcAnalyseHcaps.TabIndex = 1
        '
        'tpRaceByRace
        '
        Me.tpRaceByRace.Controls.Add(Me.SplitRaceStats)
        Me.tpRaceByRace.Location = New System.Drawing.Point(4, 22)
        Me.tpRaceByRace.Name = "tpRaceByRace"
        Me.tpRaceByRace.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRaceByRace.Size = New System.Drawing.Size(1006, 511)
        Me.tpRaceByRace.TabIndex = 0
        Me.tpRaceByRace.Text = "Race by race"
        Me.tpRaceByRace.UseVisualStyleBackColor = True
        '
        'SplitRaceStats
        '
        Me.SplitRaceStats.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitRaceStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitRaceStats.Location = New System.Drawing.Point(3, 3)
        Me.SplitRaceStats.Name = "SplitRaceStats"
        '
        'SplitRaceStats.Panel1
        '
        Me.SplitRaceStats.Panel1.Controls.Add(Me.tvRaces)
        '
        'SplitRaceStats.Panel2
        '
        Me.SplitRaceStats.Panel2.Controls.Add(Me.tlpRaceStats)
        Me.SplitRaceStats.Size = New System.Drawing.Size(1000, 505)
        Me.SplitRaceStats.SplitterDistance = 170
        Me.SplitRaceStats.TabIndex = 0
        '
        'tvRaces
        '
        Me.tvRaces.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRaces.HideSelection = False
        Me.tvRaces.Location = New System.Drawing.Point(0, 0)
        Me.tvRaces.Name = "tvRaces"
        Me.tvRaces.Size = New System.Drawing.Size(168, 503)
        Me.tvRaces.TabIndex = 0
        '
        'tlpRaceStats
        '
        Me.tlpRaceStats.ColumnCount = 3
        Me.tlpRaceStats.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRaceStats.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRaceStats.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpRaceStats.Controls.Add(Me.labStartTime, 0, 2)
        Me.tlpRaceStats.Controls.Add(Me.chkExclude, 0, 1)
        Me.tlpRaceStats.Controls.Add(Me.labAvCorrectedSeconds, 0, 3)
        Me.tlpRaceStats.Controls.Add(Me.labStandardCorrectedSeconds, 0, 4)
        Me.tlpRaceStats.Controls.Add(Me.dgvRaceStats, 0, 6)
        Me.tlpRaceStats.Controls.Add(Me.labNumberGoodPerformers, 0, 5)
        Me.tlpRaceStats.Controls.Add(Me.txtStartTime, 1, 2)
        Me.tlpRaceStats.Controls.Add(Me.txtAvCorrectedSeconds, 1, 3)
        Me.tlpRaceStats.Controls.Add(Me.txtStandardCorrectedSeconds, 1, 4)
        Me.tlpRaceStats.Controls.Add(Me.txtnumberGoodPerformers, 1, 5)
        Me.tlpRaceStats.Controls.Add(Me.bnRaces, 0, 7)
        Me.tlpRaceStats.Controls.Add(Me.WindControl1, 2, 1)
        Me.tlpRaceStats.Controls.Add(Me.labRaceDescription, 0, 0)
        Me.tlpRaceStats.Controls.Add(Me.chkUploadedToRYAPY, 1, 1)
        Me.tlpRaceStats.Controls.Add(Me.labMiles, 2, 0)
        Me.tlpRaceStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRaceStats.Location = New System.Drawing.Point(0, 0)
        Me.tlpRaceStats.Name = "tlpRaceStats"
        Me.tlpRaceStats.RowCount = 8
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRaceStats.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpRaceStats.Size = New System.Drawing.Size(824, 503)
        Me.tlpRaceStats.TabIndex = 0
        '
        'labStartTime
        '
        Me.labStartTime.AutoSize = True
        Me.labStartTime.Dock = System.Windows.Forms.DockStyle.Left
        Me.labStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStartTime.Location = New System.Drawing.Point(3, 57)
        Me.labStartTime.Name = "labStartTime"
        Me.labStartTime.Size = New System.Drawing.Size(100, 32)
        Me.labStartTime.TabIndex = 1
        Me.labStartTime.Text = "Race start time:"
        Me.labStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkExclude
        '
        Me.chkExclude.AutoSize = True
        Me.chkExclude.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bsRaces, "UserExcludedFromStats", True))
        Me.chkExclude.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkExclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExclude.Location = New System.Drawing.Point(3, 28)
        Me.chkExclude.Name = "chkExclude"
        Me.chkExclude.Size = New System.Drawing.Size(264, 26)
        Me.chkExclude.TabIndex = 0
        Me.chkExclude.Text = "Exclude from the boat and type statistics"
        Me.chkExclude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExclude.UseVisualStyleBackColor = True
        '
        'bsRaces
        '
        Me.bsRaces.AllowNew = False
        Me.bsRaces.DataMember = "tblHcapRaces"
        Me.bsRaces.DataSource = GetType(RENDALOR.TALTETO.[AnalyseHcaps].HcapDB)
        Me.bsRaces.Filter = ""
        '
        'labAvCorrectedSeconds
        '
        Me.labAvCorrectedSeconds.AutoSize = True
        Me.labAvCorrectedSeconds.Dock = System.Windows.Forms.DockStyle.Left
        Me.labAvCorrectedSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAvCorrectedSeconds.Location = New System.Drawing.Point(3, 89)
        Me.labAvCorrectedSeconds.Name = "labAvCorrectedSeconds"
        Me.labAvCorrectedSeconds.Size = New System.Drawing.Size(178, 32)
        Me.labAvCorrectedSeconds.TabIndex = 3
        Me.labAvCorrectedSeconds.Text = "Average corrected seconds:"
        Me.labAvCorrectedSeconds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labStandardCorrectedSeconds
        '
        Me.labStandardCorrectedSeconds.AutoSize = True
        Me.labStandardCorrectedSeconds.Dock = System.Windows.Forms.DockStyle.Left
        Me.labStandardCorrectedSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStandardCorrectedSeconds.Location = New System.Drawing.Point(3, 121)
        Me.labStandardCorrectedSeconds.Name = "labStandardCorrectedSeconds"
        Me.labStandardCorrectedSeconds.Size = New System.Drawing.Size(181, 32)
        Me.labStandardCorrectedSeconds.TabIndex = 5
        Me.labStandardCorrectedSeconds.Text = "Standard corrected seconds:"
        Me.labStandardCorrectedSeconds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvRaceStats
        '
        Me.dgvRaceStats.AllowUserToAddRows = False
        Me.dgvRaceStats.AllowUserToDeleteRows = False
        Me.dgvRaceStats.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvRaceStats.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRaceStats.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRaceStats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRaceStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRaceStats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PoorPerformerDataGridViewCheckBoxColumn, Me.colSailText1, Me.BoatNameDataGridViewTextBoxColumn1, Me.BoatTypeDataGridViewTextBoxColumn1, Me.colraceConfig, Me.ElapsedSecondsDataGridViewTextBoxColumn, Me.HcapUsedDataGridViewTextBoxColumn, Me.CorrectedSecondsDataGridViewTextBoxColumn, Me.HcapAchievedDataGridViewTextBoxColumn, Me.colDelta2})
        Me.tlpRaceStats.SetColumnSpan(Me.dgvRaceStats, 3)
        Me.dgvRaceStats.DataSource = Me.bsRaceStats
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRaceStats.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRaceStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRaceStats.Location = New System.Drawing.Point(3, 188)
        Me.dgvRaceStats.MultiSelect = False
        Me.dgvRaceStats.Name = "dgvRaceStats"
        Me.dgvRaceStats.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRaceStats.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRaceStats.RowHeadersVisible = False
        Me.dgvRaceStats.Size = New System.Drawing.Size(818, 277)
        Me.dgvRaceStats.TabIndex = 10
        '
        'PoorPerformerDataGridViewCheckBoxColumn
        '
        Me.PoorPerformerDataGridViewCheckBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.PoorPerformerDataGridViewCheckBoxColumn.DataPropertyName = "PoorPerformer"
        Me.PoorPerformerDataGridViewCheckBoxColumn.HeaderText = "Poor performer"
        Me.PoorPerformerDataGridViewCheckBoxColumn.Name = "PoorPerformerDataGridViewCheckBoxColumn"
        Me.PoorPerformerDataGridViewCheckBoxColumn.ReadOnly = True
        Me.PoorPerformerDataGridViewCheckBoxColumn.Width = 55
        '
        'colSailText1
        '
        Me.colSailText1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSailText1.DataPropertyName = "SailText"
        Me.colSailText1.HeaderText = "Sail No"
        Me.colSailText1.Name = "colSailText1"
        Me.colSailText1.ReadOnly = True
        Me.colSailText1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colSailText1.Width = 49
        '
        'BoatNameDataGridViewTextBoxColumn1
        '
        Me.BoatNameDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BoatNameDataGridViewTextBoxColumn1.DataPropertyName = "BoatName"
        Me.BoatNameDataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.BoatNameDataGridViewTextBoxColumn1.Name = "BoatNameDataGridViewTextBoxColumn1"
        Me.BoatNameDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'BoatTypeDataGridViewTextBoxColumn1
        '
        Me.BoatTypeDataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BoatTypeDataGridViewTextBoxColumn1.DataPropertyName = "BoatType"
        Me.BoatTypeDataGridViewTextBoxColumn1.HeaderText = "Type"
        Me.BoatTypeDataGridViewTextBoxColumn1.Name = "BoatTypeDataGridViewTextBoxColumn1"
        Me.BoatTypeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'colraceConfig
        '
        Me.colraceConfig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colraceConfig.DataPropertyName = "Config"
        Me.colraceConfig.HeaderText = "Config"
        Me.colraceConfig.Name = "colraceConfig"
        Me.colraceConfig.ReadOnly = True
        Me.colraceConfig.Width = 62
        '
        'ElapsedSecondsDataGridViewTextBoxColumn
        '
        Me.ElapsedSecondsDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ElapsedSecondsDataGridViewTextBoxColumn.DataPropertyName = "ElapsedSeconds"
        Me.ElapsedSecondsDataGridViewTextBoxColumn.HeaderText = "Elapsed"
        Me.ElapsedSecondsDataGridViewTextBoxColumn.Name = "ElapsedSecondsDataGridViewTextBoxColumn"
        Me.ElapsedSecondsDataGridViewTextBoxColumn.ReadOnly = True
        Me.ElapsedSecondsDataGridViewTextBoxColumn.Width = 55
        '
        'HcapUsedDataGridViewTextBoxColumn
        '
        Me.HcapUsedDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.HcapUsedDataGridViewTextBoxColumn.DataPropertyName = "HcapUsed"
        Me.HcapUsedDataGridViewTextBoxColumn.HeaderText = "Hcap used"
        Me.HcapUsedDataGridViewTextBoxColumn.Name = "HcapUsedDataGridViewTextBoxColumn"
        Me.HcapUsedDataGridViewTextBoxColumn.ReadOnly = True
        Me.HcapUsedDataGridViewTextBoxColumn.Width = 55
        '
        'CorrectedSecondsDataGridViewTextBoxColumn
        '
        Me.CorrectedSecondsDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.CorrectedSecondsDataGridViewTextBoxColumn.DataPropertyName = "CorrectedSeconds"
        Me.CorrectedSecondsDataGridViewTextBoxColumn.HeaderText = "Corrected"
        Me.CorrectedSecondsDataGridViewTextBoxColumn.Name = "CorrectedSecondsDataGridViewTextBoxColumn"
        Me.CorrectedSecondsDataGridViewTextBoxColumn.ReadOnly = True
        Me.CorrectedSecondsDataGridViewTextBoxColumn.Width = 55
        '
        'HcapAchievedDataGridViewTextBoxColumn
        '
        Me.HcapAchievedDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.HcapAchievedDataGridViewTextBoxColumn.DataPropertyName = "HcapAchieved"
        Me.HcapAchievedDataGridViewTextBoxColumn.HeaderText = "Hcap achieved"
        Me.HcapAchievedDataGridViewTextBoxColumn.Name = "HcapAchievedDataGridViewTextBoxColumn"
        Me.HcapAchievedDataGridViewTextBoxColumn.ReadOnly = True
        Me.HcapAchievedDataGridViewTextBoxColumn.Width = 55
        '
        'colDelta2
        '
        Me.colDelta2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colDelta2.DataPropertyName = "DeltaPercent"
        Me.colDelta2.HeaderText = "Delta"
        Me.colDelta2.Name = "colDelta2"
        Me.colDelta2.ReadOnly = True
        Me.colDelta2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colDelta2.Width = 50
        '
        'bsRaceStats
        '
        Me.bsRaceStats.AllowNew = False
        Me.bsRaceStats.DataSource = Me.FKtblHcapRacestblRaceStatsBindingSource
        Me.bsRaceStats.Sort = ""
        '
        'FKtblHcapRacestblRaceStatsBindingSource
        '
        Me.FKtblHcapRacestblRaceStatsBindingSource.DataMember = "FK_tblHcapRaces_tblRaceStats"
        Me.FKtblHcapRacestblRaceStatsBindingSource.DataSource = Me.bsRaces
        '
        'labNumberGoodPerformers
        '
        Me.labNumberGoodPerformers.AutoSize = True
        Me.labNumberGoodPerformers.Dock = System.Windows.Forms.DockStyle.Left
        Me.labNumberGoodPerformers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNumberGoodPerformers.Location = New System.Drawing.Point(3, 153)
        Me.labNumberGoodPerformers.Name = "labNumberGoodPerformers"
        Me.labNumberGoodPerformers.Size = New System.Drawing.Size(176, 32)
        Me.labNumberGoodPerformers.TabIndex = 9
        Me.labNumberGoodPerformers.Text = "Number of good performers:"
        Me.labNumberGoodPerformers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartTime
        '
        Me.txtStartTime.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsRaces, "StartTimeDate", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "F"))
        Me.txtStartTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartTime.Location = New System.Drawing.Point(315, 60)
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.ReadOnly = True
        Me.txtStartTime.Size = New System.Drawing.Size(306, 22)
        Me.txtStartTime.TabIndex = 2
        '
        'txtAvCorrectedSeconds
        '
        Me.txtAvCorrectedSeconds.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsRaces, "AvCorrectedSeconds", True))
        Me.txtAvCorrectedSeconds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAvCorrectedSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvCorrectedSeconds.Location = New System.Drawing.Point(315, 92)
        Me.txtAvCorrectedSeconds.Name = "txtAvCorrectedSeconds"
        Me.txtAvCorrectedSeconds.ReadOnly = True
        Me.txtAvCorrectedSeconds.Size = New System.Drawing.Size(306, 22)
        Me.txtAvCorrectedSeconds.TabIndex = 4
        '
        'txtStandardCorrectedSeconds
        '
        Me.txtStandardCorrectedSeconds.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsRaces, "StandardCorrectedSeconds", True))
        Me.txtStandardCorrectedSeconds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStandardCorrectedSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStandardCorrectedSeconds.Location = New System.Drawing.Point(315, 124)
        Me.txtStandardCorrectedSeconds.Name = "txtStandardCorrectedSeconds"
        Me.txtStandardCorrectedSeconds.ReadOnly = True
        Me.txtStandardCorrectedSeconds.Size = New System.Drawing.Size(306, 22)
        Me.txtStandardCorrectedSeconds.TabIndex = 6
        '
        'txtnumberGoodPerformers
        '
        Me.txtnumberGoodPerformers.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsRaces, "NumberGoodPerformances", True))
        Me.txtnumberGoodPerformers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtnumberGoodPerformers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumberGoodPerformers.Location = New System.Drawing.Point(315, 156)
        Me.txtnumberGoodPerformers.Name = "txtnumberGoodPerformers"
        Me.txtnumberGoodPerformers.ReadOnly = True
        Me.txtnumberGoodPerformers.Size = New System.Drawing.Size(306, 22)
        Me.txtnumberGoodPerformers.TabIndex = 7
        '
        'bnRaces
        '
        Me.bnRaces.AddNewItem = Nothing
        Me.bnRaces.BindingSource = Me.bsRaces
        Me.tlpRaceStats.SetColumnSpan(Me.bnRaces, 3)
        Me.bnRaces.CountItem = Me.BindingNavigatorCountItem
        Me.bnRaces.DeleteItem = Nothing
        Me.bnRaces.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnRaces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.tslExplanation})
        Me.bnRaces.Location = New System.Drawing.Point(0, 478)
        Me.bnRaces.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnRaces.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnRaces.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnRaces.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnRaces.Name = "bnRaces"
        Me.bnRaces.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnRaces.Size = New System.Drawing.Size(824, 25)
        Me.bnRaces.TabIndex = 11
        Me.bnRaces.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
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
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tslExplanation
        '
        Me.tslExplanation.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslExplanation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tslExplanation.Name = "tslExplanation"
        Me.tslExplanation.Size = New System.Drawing.Size(164, 22)
        Me.tslExplanation.Text = "Poor performer threshold = ..."
        Me.tslExplanation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WindControl1
        '
        Me.WindControl1.DataBindings.Add(New System.Windows.Forms.Binding("Wind", Me.bsRaces, "Wind", True))
        Me.WindControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindControl1.Enabled = False
        Me.WindControl1.Location = New System.Drawing.Point(627, 28)
        Me.WindControl1.Name = "WindControl1"
        Me.WindControl1.RoseColour = System.Drawing.Color.Azure
        Me.tlpRaceStats.SetRowSpan(Me.WindControl1, 5)
        Me.WindControl1.Size = New System.Drawing.Size(194, 154)
        Me.WindControl1.TabIndex = 8
        Me.WindControl1.Wind = "0/0/0"
        '
        'labRaceDescription
        '
        Me.labRaceDescription.AutoSize = True
        Me.tlpRaceStats.SetColumnSpan(Me.labRaceDescription, 2)
        Me.labRaceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRaceDescription.Location = New System.Drawing.Point(3, 0)
        Me.labRaceDescription.Name = "labRaceDescription"
        Me.labRaceDescription.Size = New System.Drawing.Size(164, 20)
        Me.labRaceDescription.TabIndex = 12
        Me.labRaceDescription.Text = "Race description ..."
        '
        'chkUploadedToRYAPY
        '
        Me.chkUploadedToRYAPY.AutoSize = True
        Me.chkUploadedToRYAPY.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bsRaces, "UploadedToRYAPY", True))
        Me.chkUploadedToRYAPY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUploadedToRYAPY.Location = New System.Drawing.Point(315, 28)
        Me.chkUploadedToRYAPY.Name = "chkUploadedToRYAPY"
        Me.chkUploadedToRYAPY.Size = New System.Drawing.Size(306, 26)
        Me.chkUploadedToRYAPY.TabIndex = 13
        Me.chkUploadedToRYAPY.Text = "Uploaded to RYA PY database"
        Me.chkUploadedToRYAPY.UseVisualStyleBackColor = True
        '
        'labMiles
        '
        Me.labMiles.AutoSize = True
        Me.labMiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labMiles.Location = New System.Drawing.Point(627, 0)
        Me.labMiles.Name = "labMiles"
        Me.labMiles.Size = New System.Drawing.Size(194, 25)
        Me.labMiles.TabIndex = 14
        Me.labMiles.Text = "Race length ... nm"
        Me.labMiles.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tpBoatStats
        '
        Me.tpBoatStats.Controls.Add(Me.dgvBoatStats)
        Me.tpBoatStats.Controls.Add(Me.labBoatStatsHeader)
        Me.tpBoatStats.Location = New System.Drawing.Point(4, 22)
        Me.tpBoatStats.Name = "tpBoatStats"
        Me.tpBoatStats.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBoatStats.Size = New System.Drawing.Size(192, 74)
        Me.tpBoatStats.TabIndex = 1
        Me.tpBoatStats.Text = "Boat statistics"
        Me.tpBoatStats.UseVisualStyleBackColor = True
        '
        'dgvBoatStats
        '
        Me.dgvBoatStats.AllowUserToAddRows = False
        Me.dgvBoatStats.AllowUserToDeleteRows = False
        Me.dgvBoatStats.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvBoatStats.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBoatStats.AutoGenerateColumns = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBoatStats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBoatStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBoatStats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSailText, Me.colBoatName, Me.colBoatType, Me.colConfig, Me.colNumberGoodPerformances, Me.colNumberPoorPerformances, Me.colAvHcapGoodPerformances, Me.colFastestHcapUsed, Me.colSlowestHcapUsed, Me.colDelta})
        Me.dgvBoatStats.DataSource = Me.bsBoatStats
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBoatStats.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvBoatStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBoatStats.Location = New System.Drawing.Point(3, 19)
        Me.dgvBoatStats.MultiSelect = False
        Me.dgvBoatStats.Name = "dgvBoatStats"
        Me.dgvBoatStats.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBoatStats.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvBoatStats.RowHeadersVisible = False
        Me.dgvBoatStats.Size = New System.Drawing.Size(186, 52)
        Me.dgvBoatStats.TabIndex = 0
        '
        'colSailText
        '
        Me.colSailText.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSailText.DataPropertyName = "SailText"
        Me.colSailText.HeaderText = "Sail No"
        Me.colSailText.Name = "colSailText"
        Me.colSailText.ReadOnly = True
        Me.colSailText.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colSailText.Width = 49
        '
        'colBoatName
        '
        Me.colBoatName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colBoatName.DataPropertyName = "BoatName"
        Me.colBoatName.HeaderText = "Name"
        Me.colBoatName.Name = "colBoatName"
        Me.colBoatName.ReadOnly = True
        Me.colBoatName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'colBoatType
        '
        Me.colBoatType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colBoatType.DataPropertyName = "BoatType"
        Me.colBoatType.HeaderText = "Type"
        Me.colBoatType.Name = "colBoatType"
        Me.colBoatType.ReadOnly = True
        Me.colBoatType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'colConfig
        '
        Me.colConfig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colConfig.DataPropertyName = "Config"
        Me.colConfig.HeaderText = "Config"
        Me.colConfig.Name = "colConfig"
        Me.colConfig.ReadOnly = True
        Me.colConfig.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colConfig.Width = 43
        '
        'colNumberGoodPerformances
        '
        Me.colNumberGoodPerformances.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colNumberGoodPerformances.DataPropertyName = "NumberGoodPerformances"
        Me.colNumberGoodPerformances.HeaderText = "Good perfs"
        Me.colNumberGoodPerformances.Name = "colNumberGoodPerformances"
        Me.colNumberGoodPerformances.ReadOnly = True
        Me.colNumberGoodPerformances.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colNumberGoodPerformances.Width = 60
        '
        'colNumberPoorPerformances
        '
        Me.colNumberPoorPerformances.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colNumberPoorPerformances.DataPropertyName = "NumberPoorPerformances"
        Me.colNumberPoorPerformances.HeaderText = "Poor perfs"
        Me.colNumberPoorPerformances.Name = "colNumberPoorPerformances"
        Me.colNumberPoorPerformances.ReadOnly = True
        Me.colNumberPoorPerformances.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colNumberPoorPerformances.Width = 60
        '
        'colAvHcapGoodPerformances
        '
        Me.colAvHcapGoodPerformances.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colAvHcapGoodPerformances.DataPropertyName = "AvHcapGoodPerformances"
        Me.colAvHcapGoodPerformances.HeaderText = "Av hcap good perfs"
        Me.colAvHcapGoodPerformances.Name = "colAvHcapGoodPerformances"
        Me.colAvHcapGoodPerformances.ReadOnly = True
        Me.colAvHcapGoodPerformances.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colAvHcapGoodPerformances.ToolTipText = "Average handicap in those races where the boat was a good performer"
        Me.colAvHcapGoodPerformances.Width = 70
        '
        'colFastestHcapUsed
        '
        Me.colFastestHcapUsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colFastestHcapUsed.DataPropertyName = "FastestHcapUsed"
        Me.colFastestHcapUsed.HeaderText = "Fastest Hcap Used"
        Me.colFastestHcapUsed.Name = "colFastestHcapUsed"
        Me.colFastestHcapUsed.ReadOnly = True
        Me.colFastestHcapUsed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colFastestHcapUsed.Width = 60
        '
        'colSlowestHcapUsed
        '
        Me.colSlowestHcapUsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colSlowestHcapUsed.DataPropertyName = "SlowestHcapUsed"
        Me.colSlowestHcapUsed.HeaderText = "Slowest Hcap Used"
        Me.colSlowestHcapUsed.Name = "colSlowestHcapUsed"
        Me.colSlowestHcapUsed.ReadOnly = True
        Me.colSlowestHcapUsed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colSlowestHcapUsed.Width = 60
        '
        'colDelta
        '
        Me.colDelta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colDelta.DataPropertyName = "DeltaPercent"
        Me.colDelta.HeaderText = "Delta good perfs"
        Me.colDelta.Name = "colDelta"
        Me.colDelta.ReadOnly = True
        Me.colDelta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colDelta.Width = 60
        '
        'bsBoatStats
        '
        Me.bsBoatStats.AllowNew = False
        Me.bsBoatStats.DataMember = "tblBoatStats"
        Me.bsBoatStats.DataSource = GetType(RENDALOR.TALTETO.[AnalyseHcaps].HcapDB)
        Me.bsBoatStats.Sort = ""
        '
        'labBoatStatsHeader
        '
        Me.labBoatStatsHeader.AutoSize = True
        Me.labBoatStatsHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labBoatStatsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBoatStatsHeader.Location = New System.Drawing.Point(3, 3)
        Me.labBoatStatsHeader.Name = "labBoatStatsHeader"
        Me.labBoatStatsHeader.Size = New System.Drawing.Size(229, 16)
        Me.labBoatStatsHeader.TabIndex = 1
        Me.labBoatStatsHeader.Text = "Click column headers to sort the table"
        Me.labBoatStatsHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tpTypeStats
        '
        Me.tpTypeStats.Controls.Add(Me.dgvTypeStats)
        Me.tpTypeStats.Controls.Add(Me.labTypeStatsHeader)
        Me.tpTypeStats.Location = New System.Drawing.Point(4, 22)
        Me.tpTypeStats.Name = "tpTypeStats"
        Me.tpTypeStats.Size = New System.Drawing.Size(192, 74)
        Me.tpTypeStats.TabIndex = 2
        Me.tpTypeStats.Text = "Type statistics"
        Me.tpTypeStats.UseVisualStyleBackColor = True
        '
        'dgvTypeStats
        '
        Me.dgvTypeStats.AllowUserToAddRows = False
        Me.dgvTypeStats.AllowUserToDeleteRows = False
        Me.dgvTypeStats.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvTypeStats.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvTypeStats.AutoGenerateColumns = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTypeStats.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvTypeStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTypeStats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.coltypeBoatType, Me.coltypeConfig, Me.coltypeNumberOfBoats, Me.coltypeNumberGoodPerformances, Me.coltypeNumberPoorPerformances, Me.coltypeAvHcapGoodPerformances, Me.coltypeSlowestHcapUsed, Me.coltypeFastestHcapUsed, Me.coltypeDelta})
        Me.dgvTypeStats.DataSource = Me.bsTypeStats
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTypeStats.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvTypeStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTypeStats.Location = New System.Drawing.Point(0, 16)
        Me.dgvTypeStats.MultiSelect = False
        Me.dgvTypeStats.Name = "dgvTypeStats"
        Me.dgvTypeStats.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTypeStats.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvTypeStats.RowHeadersVisible = False
        Me.dgvTypeStats.Size = New System.Drawing.Size(192, 58)
        Me.dgvTypeStats.TabIndex = 0
        '
        'coltypeBoatType
        '
        Me.coltypeBoatType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.coltypeBoatType.DataPropertyName = "BoatType"
        Me.coltypeBoatType.HeaderText = "Type"
        Me.coltypeBoatType.Name = "coltypeBoatType"
        Me.coltypeBoatType.ReadOnly = True
        Me.coltypeBoatType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'coltypeConfig
        '
        Me.coltypeConfig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.coltypeConfig.DataPropertyName = "Config"
        Me.coltypeConfig.HeaderText = "Config"
        Me.coltypeConfig.Name = "coltypeConfig"
        Me.coltypeConfig.ReadOnly = True
        Me.coltypeConfig.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.coltypeConfig.Width = 43
        '
        'coltypeNumberOfBoats
        '
        Me.coltypeNumberOfBoats.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.coltypeNumberOfBoats.DataPropertyName = "NumberOfBoats"
        Me.coltypeNumberOfBoats.HeaderText = "Boats"
        Me.coltypeNumberOfBoats.Name = "coltypeNumberOfBoats"
        Me.coltypeNumberOfBoats.ReadOnly = True
        Me.coltypeNumberOfBoats.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.coltypeNumberOfBoats.Width = 60
        '
        'coltypeNumberGoodPerformances
        '
        Me.coltypeNumberGoodPerformances.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.coltypeNumberGoodPerformances.DataPropertyName = "NumberGoodPerformances"
        Me.coltypeNumberGoodPerformances.HeaderText = "Good perfs"
        Me.coltypeNumberGoodPerformances.Name = "coltypeNumberGoodPerformances"
        Me.coltypeNumberGoodPerformances.ReadOnly = True
        Me.coltypeNumberGoodPerformances.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.coltypeNumberGoodPerformances.Width = 80
        '
        'coltypeNumberPoorPerformances
        '
        Me.coltypeNumberPoorPerformances.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.coltypeNumberPoorPerformances.DataPropertyName = "NumberPoorPerformances"
        Me.coltypeNumberPoorPerformances.HeaderText = "Poor perfs"
        Me.coltypeNumberPoorPerformances.Name = "coltypeNumberPoorPerformances"
        Me.coltypeNumberPoorPerformances.ReadOnly = True
        Me.coltypeNumberPoorPerformances.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.coltypeNumberPoorPerformances.Width = 80
        '
        'coltypeAvHcapGoodPerformances
        '
        Me.coltypeAvHcapGoodPerformances.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.coltypeAvHcapGoodPerformances.DataPropertyName = "AvHcapGoodPerformances"
        Me.coltypeAvHcapGoodPerformances.HeaderText = "Av Hcap good perfs"
        Me.coltypeAvHcapGoodPerformances.Name = "coltypeAvHcapGoodPerformances"
        Me.coltypeAvHcapGoodPerformances.ReadOnly = True
        Me.coltypeAvHcapGoodPerformances.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'coltypeSlowestHcapUsed
        '
        Me.coltypeSlowestHcapUsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.coltypeSlowestHcapUsed.DataPropertyName = "SlowestHcapUsed"
        Me.coltypeSlowestHcapUsed.HeaderText = "Slowest Hcap used"
        Me.coltypeSlowestHcapUsed.Name = "coltypeSlowestHcapUsed"
        Me.coltypeSlowestHcapUsed.ReadOnly = True
        Me.coltypeSlowestHcapUsed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.coltypeSlowestHcapUsed.Width = 90
        '
        'coltypeFastestHcapUsed
        '
        Me.coltypeFastestHcapUsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.coltypeFastestHcapUsed.DataPropertyName = "FastestHcapUsed"
        Me.coltypeFastestHcapUsed.HeaderText = "Fastest Hcap used"
        Me.coltypeFastestHcapUsed.Name = "coltypeFastestHcapUsed"
        Me.coltypeFastestHcapUsed.ReadOnly = True
        Me.coltypeFastestHcapUsed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.coltypeFastestHcapUsed.Width = 90
        '
        'coltypeDelta
        '
        Me.coltypeDelta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.coltypeDelta.DataPropertyName = "DeltaPercent"
        Me.coltypeDelta.HeaderText = "Delta on good perfs"
        Me.coltypeDelta.Name = "coltypeDelta"
        Me.coltypeDelta.ReadOnly = True
        Me.coltypeDelta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.coltypeDelta.Width = 80
        '
        'bsTypeStats
        '
        Me.bsTypeStats.AllowNew = False
        Me.bsTypeStats.DataMember = "tblTypeStats"
        Me.bsTypeStats.DataSource = GetType(RENDALOR.TALTETO.[AnalyseHcaps].HcapDB)
        Me.bsTypeStats.Sort = ""
        '
        'labTypeStatsHeader
        '
        Me.labTypeStatsHeader.AutoSize = True
        Me.labTypeStatsHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labTypeStatsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTypeStatsHeader.Location = New System.Drawing.Point(0, 0)
        Me.labTypeStatsHeader.Name = "labTypeStatsHeader"
        Me.labTypeStatsHeader.Size = New System.Drawing.Size(229, 16)
        Me.labTypeStatsHeader.TabIndex = 1
        Me.labTypeStatsHeader.Text = "Click column headers to sort the table"
        Me.labTypeStatsHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'msOutput
        '
        Me.msOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msOutput.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose, Me.miOutput})
        Me.msOutput.Location = New System.Drawing.Point(0, 0)
        Me.msOutput.Name = "msOutput"
        Me.msOutput.Size = New System.Drawing.Size(1019, 24)
        Me.msOutput.TabIndex = 0
        Me.msOutput.Text = "MenuStrip1"
        '
        'miClose
        '
        Me.miClose.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miClose.MergeIndex = 1
        Me.miClose.Name = "miClose"
        Me.miClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.miClose.Size = New System.Drawing.Size(55, 20)
        Me.miClose.Text = "Close"
        Me.miClose.Visible = False
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiRaceStats, Me.msiBoatStats, Me.msiTypeStats, Me.sepRYAPY, Me.msiRYAPY})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 2
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(88, 20)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiRaceStats
        '
        Me.msiRaceStats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintRaceStats, Me.mssiWebRaceStats, Me.mssiExcelRaceStats})
        Me.msiRaceStats.Name = "msiRaceStats"
        Me.msiRaceStats.Size = New System.Drawing.Size(235, 22)
        Me.msiRaceStats.Text = "Race statistics"
        '
        'mssiPrintRaceStats
        '
        Me.mssiPrintRaceStats.Name = "mssiPrintRaceStats"
        Me.mssiPrintRaceStats.Size = New System.Drawing.Size(193, 22)
        Me.mssiPrintRaceStats.Text = "Print race statistics"
        '
        'mssiWebRaceStats
        '
        Me.mssiWebRaceStats.Name = "mssiWebRaceStats"
        Me.mssiWebRaceStats.Size = New System.Drawing.Size(193, 22)
        Me.mssiWebRaceStats.Text = "Web race statistics"
        '
        'mssiExcelRaceStats
        '
        Me.mssiExcelRaceStats.Name = "mssiExcelRaceStats"
        Me.mssiExcelRaceStats.Size = New System.Drawing.Size(193, 22)
        Me.mssiExcelRaceStats.Text = "Excel race statistics"
        '
        'msiBoatStats
        '
        Me.msiBoatStats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintBoatStats, Me.mssiWebBoatStats, Me.mssiExcelBoatStats})
        Me.msiBoatStats.Name = "msiBoatStats"
        Me.msiBoatStats.Size = New System.Drawing.Size(235, 22)
        Me.msiBoatStats.Text = "Boat statistics"
        '
        'mssiPrintBoatStats
        '
        Me.mssiPrintBoatStats.Name = "mssiPrintBoatStats"
        Me.mssiPrintBoatStats.Size = New System.Drawing.Size(193, 22)
        Me.mssiPrintBoatStats.Text = "Print boat statistics"
        '
        'mssiWebBoatStats
        '
        Me.mssiWebBoatStats.Name = "mssiWebBoatStats"
        Me.mssiWebBoatStats.Size = New System.Drawing.Size(193, 22)
        Me.mssiWebBoatStats.Text = "Web boat statistics"
        '
        'mssiExcelBoatStats
        '
        Me.mssiExcelBoatStats.Name = "mssiExcelBoatStats"
        Me.mssiExcelBoatStats.Size = New System.Drawing.Size(193, 22)
        Me.mssiExcelBoatStats.Text = "Excel boat statistics"
        '
        'msiTypeStats
        '
        Me.msiTypeStats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintTypeStats, Me.mssiWebTypeStats, Me.mssiExcelTypeStats})
        Me.msiTypeStats.Name = "msiTypeStats"
        Me.msiTypeStats.Size = New System.Drawing.Size(235, 22)
        Me.msiTypeStats.Text = "Type statistics"
        '
        'mssiPrintTypeStats
        '
        Me.mssiPrintTypeStats.Name = "mssiPrintTypeStats"
        Me.mssiPrintTypeStats.Size = New System.Drawing.Size(192, 22)
        Me.mssiPrintTypeStats.Text = "Print type statistics"
        '
        'mssiWebTypeStats
        '
        Me.mssiWebTypeStats.Name = "mssiWebTypeStats"
        Me.mssiWebTypeStats.Size = New System.Drawing.Size(192, 22)
        Me.mssiWebTypeStats.Text = "Web type statistics"
        '
        'mssiExcelTypeStats
        '
        Me.mssiExcelTypeStats.Name = "mssiExcelTypeStats"
        Me.mssiExcelTypeStats.Size = New System.Drawing.Size(192, 22)
        Me.mssiExcelTypeStats.Text = "Excel type statistics"
        '
        'sepRYAPY
        '
        Me.sepRYAPY.Name = "sepRYAPY"
        Me.sepRYAPY.Size = New System.Drawing.Size(232, 6)
        '
        'msiRYAPY
        '
        Me.msiRYAPY.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiRYAPY_All, Me.mssiRYAPY_Single})
        Me.msiRYAPY.Name = "msiRYAPY"
        Me.msiRYAPY.Size = New System.Drawing.Size(235, 22)
        Me.msiRYAPY.Text = "Send to RYA PY database"
        '
        'mssiRYAPY_All
        '
        Me.mssiRYAPY_All.Name = "mssiRYAPY_All"
        Me.mssiRYAPY_All.Size = New System.Drawing.Size(209, 22)
        Me.mssiRYAPY_All.Text = "Send all eligible races"
        '
        'mssiRYAPY_Single
        '
        Me.mssiRYAPY_Single.Name = "mssiRYAPY_Single"
        Me.mssiRYAPY_Single.Size = New System.Drawing.Size(209, 22)
        Me.mssiRYAPY_Single.Text = "Send this race"
        '
        'AnalyseHcapsReviewForm
        '
        Me.ClientSize = New System.Drawing.Size(1019, 616)
        Me.Controls.Add(Me.tcAnalyseHcaps)
        Me.Controls.Add(Me.txtHeader)
        Me.Controls.Add(Me.msOutput)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.msOutput
        Me.Name = "AnalyseHcapsReviewForm"
        Me.Controls.SetChildIndex(Me.msOutput, 0)
        Me.Controls.SetChildIndex(Me.txtHeader, 0)
        Me.Controls.SetChildIndex(Me.tcAnalyseHcaps, 0)
        Me.tcAnalyseHcaps.ResumeLayout(False)
        Me.tpRaceByRace.ResumeLayout(False)
        Me.SplitRaceStats.Panel1.ResumeLayout(False)
        Me.SplitRaceStats.Panel2.ResumeLayout(False)
        Me.SplitRaceStats.ResumeLayout(False)
        Me.tlpRaceStats.ResumeLayout(False)
        Me.tlpRaceStats.PerformLayout()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRaceStats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRaceStats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FKtblHcapRacestblRaceStatsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bnRaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnRaces.ResumeLayout(False)
        Me.bnRaces.PerformLayout()
        Me.tpBoatStats.ResumeLayout(False)
        Me.tpBoatStats.PerformLayout()
        CType(Me.dgvBoatStats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsBoatStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTypeStats.ResumeLayout(False)
        Me.tpTypeStats.PerformLayout()
        CType(Me.dgvTypeStats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsTypeStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msOutput.ResumeLayout(False)
        Me.msOutput.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHeader As System.Windows.Forms.TextBox
    Friend WithEvents tcAnalyseHcaps As System.Windows.Forms.TabControl
    Friend WithEvents tpRaceByRace As System.Windows.Forms.TabPage
    Friend WithEvents tpBoatStats As System.Windows.Forms.TabPage
    Friend WithEvents tpTypeStats As System.Windows.Forms.TabPage
    Friend WithEvents bsBoatStats As System.Windows.Forms.BindingSource
    Friend WithEvents bsTypeStats As System.Windows.Forms.BindingSource
    Friend WithEvents dgvTypeStats As System.Windows.Forms.DataGridView
    Friend WithEvents SplitRaceStats As System.Windows.Forms.SplitContainer
    Friend WithEvents tvRaces As System.Windows.Forms.TreeView
    Friend WithEvents tlpRaceStats As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labStartTime As System.Windows.Forms.Label
    Friend WithEvents chkExclude As System.Windows.Forms.CheckBox
    Friend WithEvents labAvCorrectedSeconds As System.Windows.Forms.Label
    Friend WithEvents labStandardCorrectedSeconds As System.Windows.Forms.Label
    Friend WithEvents dgvBoatStats As System.Windows.Forms.DataGridView
    Friend WithEvents dgvRaceStats As System.Windows.Forms.DataGridView
    Friend WithEvents bsRaceStats As System.Windows.Forms.BindingSource
    Friend WithEvents labNumberGoodPerformers As System.Windows.Forms.Label
    Friend WithEvents bsRaces As System.Windows.Forms.BindingSource
    Friend WithEvents txtStartTime As System.Windows.Forms.TextBox
    Friend WithEvents txtAvCorrectedSeconds As System.Windows.Forms.TextBox
    Friend WithEvents txtStandardCorrectedSeconds As System.Windows.Forms.TextBox
    Friend WithEvents txtnumberGoodPerformers As System.Windows.Forms.TextBox
    Friend WithEvents bnRaces As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msOutput As System.Windows.Forms.MenuStrip
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRaceStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiBoatStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiTypeStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FKtblHcapRacestblRaceStatsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents mssiPrintRaceStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebRaceStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelRaceStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintBoatStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebBoatStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelBoatStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintTypeStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebTypeStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelTypeStats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindControl1 As RENDALOR.UserControls.WindControl
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslExplanation As System.Windows.Forms.ToolStripLabel
    Friend WithEvents labRaceDescription As System.Windows.Forms.Label
    Friend WithEvents chkUploadedToRYAPY As System.Windows.Forms.CheckBox
    Friend WithEvents sepRYAPY As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiRYAPY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiRYAPY_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiRYAPY_Single As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labBoatStatsHeader As System.Windows.Forms.Label
    Friend WithEvents labTypeStatsHeader As System.Windows.Forms.Label
    Friend WithEvents coltypeType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PoorPerformerDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colSailText1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BoatNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BoatTypeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colraceConfig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ElapsedSecondsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HcapUsedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CorrectedSecondsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HcapAchievedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDelta2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeBoatType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeConfig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeNumberOfBoats As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeNumberGoodPerformances As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeNumberPoorPerformances As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeAvHcapGoodPerformances As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeSlowestHcapUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeFastestHcapUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltypeDelta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSailText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBoatName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBoatType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colConfig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNumberGoodPerformances As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNumberPoorPerformances As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAvHcapGoodPerformances As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFastestHcapUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSlowestHcapUsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDelta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents labMiles As System.Windows.Forms.Label
End Class
