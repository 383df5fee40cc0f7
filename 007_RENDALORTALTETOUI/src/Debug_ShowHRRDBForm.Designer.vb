<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug_ShowHRRDBForm
    Inherits MDIChildBaseForm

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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.tpBoats = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.BoatKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailTextDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OwnerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HelmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrewDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClubDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Config = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BowNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SelectionFlagsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YR2TypeNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YR2DetailsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.YR2PNDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsBoats = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpClasses = New System.Windows.Forms.TabPage
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.ClassKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FlagDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HcapTypeKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotesDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsClasses = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpSeries = New System.Windows.Forms.TabPage
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.SeriesKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeriesKey_Random = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClassKeyDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScoringSystemDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrophyNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotesDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeriesSwitchesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LastUpdatedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsSeries = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpRaces = New System.Windows.Forms.TabPage
        Me.DataGridView6 = New System.Windows.Forms.DataGridView
        Me.RaceKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeriesKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RONameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotesDataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StartTimeDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AboutToFinishTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RaceSwitchesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WeightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TimeLimitDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StartSequenceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PursuitDetailsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Wind = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatisticQuality = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsRaces = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpHcaps = New System.Windows.Forms.TabPage
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.HcapKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BoatKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClassKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HandicapDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotesDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateValidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QualityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsHcaps = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpResults = New System.Windows.Forms.TabPage
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.RaceKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HcapKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumberOfLapsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotesDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FinishTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DiscardedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MilliPointsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsResults = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpSelFlags = New System.Windows.Forms.TabPage
        Me.DataGridView7 = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.SelFlagDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SelMeaningDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsSelections = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpScoreBasis = New System.Windows.Forms.TabPage
        Me.bsScoreBasis = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView8 = New System.Windows.Forms.DataGridView
        Me.StatusKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeriesKeyDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScoreBaseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MilliPointsToAddDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tcMain.SuspendLayout()
        Me.tpBoats.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsBoats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpClasses.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSeries.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRaces.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpHcaps.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsHcaps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpResults.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSelFlags.SuspendLayout()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsSelections, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpScoreBasis.SuspendLayout()
        CType(Me.bsScoreBasis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpBoats)
        Me.tcMain.Controls.Add(Me.tpClasses)
        Me.tcMain.Controls.Add(Me.tpSeries)
        Me.tcMain.Controls.Add(Me.tpRaces)
        Me.tcMain.Controls.Add(Me.tpHcaps)
        Me.tcMain.Controls.Add(Me.tpResults)
        Me.tcMain.Controls.Add(Me.tpSelFlags)
        Me.tcMain.Controls.Add(Me.tpScoreBasis)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcMain.Location = New System.Drawing.Point(0, 0)
        Me.tcMain.Margin = New System.Windows.Forms.Padding(2)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(548, 345)
        Me.tcMain.TabIndex = 0
        '
        'tpBoats
        '
        Me.tpBoats.Controls.Add(Me.DataGridView1)
        Me.tpBoats.Location = New System.Drawing.Point(4, 22)
        Me.tpBoats.Margin = New System.Windows.Forms.Padding(2)
        Me.tpBoats.Name = "tpBoats"
        Me.tpBoats.Padding = New System.Windows.Forms.Padding(2)
        Me.tpBoats.Size = New System.Drawing.Size(540, 319)
        Me.tpBoats.TabIndex = 0
        Me.tpBoats.Text = "Boats"
        Me.tpBoats.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BoatKeyDataGridViewTextBoxColumn, Me.SailTextDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn, Me.OwnerDataGridViewTextBoxColumn, Me.HelmDataGridViewTextBoxColumn, Me.CrewDataGridViewTextBoxColumn, Me.ClubDataGridViewTextBoxColumn, Me.TypeDataGridViewTextBoxColumn, Me.Config, Me.BowNumberDataGridViewTextBoxColumn, Me.SailNumberDataGridViewTextBoxColumn, Me.SelectionFlagsDataGridViewTextBoxColumn, Me.NotesDataGridViewTextBoxColumn, Me.YR2TypeNumberDataGridViewTextBoxColumn, Me.YR2DetailsDataGridViewTextBoxColumn, Me.YR2PNDataGridViewTextBoxColumn, Me.EmailDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.bsBoats
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(2, 2)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(536, 315)
        Me.DataGridView1.TabIndex = 0
        '
        'BoatKeyDataGridViewTextBoxColumn
        '
        Me.BoatKeyDataGridViewTextBoxColumn.DataPropertyName = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn.HeaderText = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn.Name = "BoatKeyDataGridViewTextBoxColumn"
        Me.BoatKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SailTextDataGridViewTextBoxColumn
        '
        Me.SailTextDataGridViewTextBoxColumn.DataPropertyName = "SailText"
        Me.SailTextDataGridViewTextBoxColumn.HeaderText = "SailText"
        Me.SailTextDataGridViewTextBoxColumn.Name = "SailTextDataGridViewTextBoxColumn"
        Me.SailTextDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OwnerDataGridViewTextBoxColumn
        '
        Me.OwnerDataGridViewTextBoxColumn.DataPropertyName = "Owner"
        Me.OwnerDataGridViewTextBoxColumn.HeaderText = "Owner"
        Me.OwnerDataGridViewTextBoxColumn.Name = "OwnerDataGridViewTextBoxColumn"
        Me.OwnerDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HelmDataGridViewTextBoxColumn
        '
        Me.HelmDataGridViewTextBoxColumn.DataPropertyName = "Helm"
        Me.HelmDataGridViewTextBoxColumn.HeaderText = "Helm"
        Me.HelmDataGridViewTextBoxColumn.Name = "HelmDataGridViewTextBoxColumn"
        Me.HelmDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CrewDataGridViewTextBoxColumn
        '
        Me.CrewDataGridViewTextBoxColumn.DataPropertyName = "Crew"
        Me.CrewDataGridViewTextBoxColumn.HeaderText = "Crew"
        Me.CrewDataGridViewTextBoxColumn.Name = "CrewDataGridViewTextBoxColumn"
        Me.CrewDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ClubDataGridViewTextBoxColumn
        '
        Me.ClubDataGridViewTextBoxColumn.DataPropertyName = "Club"
        Me.ClubDataGridViewTextBoxColumn.HeaderText = "Club"
        Me.ClubDataGridViewTextBoxColumn.Name = "ClubDataGridViewTextBoxColumn"
        Me.ClubDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TypeDataGridViewTextBoxColumn
        '
        Me.TypeDataGridViewTextBoxColumn.DataPropertyName = "Type"
        Me.TypeDataGridViewTextBoxColumn.HeaderText = "Type"
        Me.TypeDataGridViewTextBoxColumn.Name = "TypeDataGridViewTextBoxColumn"
        Me.TypeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Config
        '
        Me.Config.DataPropertyName = "Config"
        Me.Config.HeaderText = "Config"
        Me.Config.Name = "Config"
        Me.Config.ReadOnly = True
        '
        'BowNumberDataGridViewTextBoxColumn
        '
        Me.BowNumberDataGridViewTextBoxColumn.DataPropertyName = "BowNumber"
        Me.BowNumberDataGridViewTextBoxColumn.HeaderText = "BowNumber"
        Me.BowNumberDataGridViewTextBoxColumn.Name = "BowNumberDataGridViewTextBoxColumn"
        Me.BowNumberDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SailNumberDataGridViewTextBoxColumn
        '
        Me.SailNumberDataGridViewTextBoxColumn.DataPropertyName = "SailNumber"
        Me.SailNumberDataGridViewTextBoxColumn.HeaderText = "SailNumber"
        Me.SailNumberDataGridViewTextBoxColumn.Name = "SailNumberDataGridViewTextBoxColumn"
        Me.SailNumberDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SelectionFlagsDataGridViewTextBoxColumn
        '
        Me.SelectionFlagsDataGridViewTextBoxColumn.DataPropertyName = "SelectionFlags"
        Me.SelectionFlagsDataGridViewTextBoxColumn.HeaderText = "SelectionFlags"
        Me.SelectionFlagsDataGridViewTextBoxColumn.Name = "SelectionFlagsDataGridViewTextBoxColumn"
        Me.SelectionFlagsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NotesDataGridViewTextBoxColumn
        '
        Me.NotesDataGridViewTextBoxColumn.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn.Name = "NotesDataGridViewTextBoxColumn"
        Me.NotesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'YR2TypeNumberDataGridViewTextBoxColumn
        '
        Me.YR2TypeNumberDataGridViewTextBoxColumn.DataPropertyName = "YR2TypeNumber"
        Me.YR2TypeNumberDataGridViewTextBoxColumn.HeaderText = "YR2TypeNumber"
        Me.YR2TypeNumberDataGridViewTextBoxColumn.Name = "YR2TypeNumberDataGridViewTextBoxColumn"
        Me.YR2TypeNumberDataGridViewTextBoxColumn.ReadOnly = True
        '
        'YR2DetailsDataGridViewTextBoxColumn
        '
        Me.YR2DetailsDataGridViewTextBoxColumn.DataPropertyName = "YR2Details"
        Me.YR2DetailsDataGridViewTextBoxColumn.HeaderText = "YR2Details"
        Me.YR2DetailsDataGridViewTextBoxColumn.Name = "YR2DetailsDataGridViewTextBoxColumn"
        Me.YR2DetailsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'YR2PNDataGridViewTextBoxColumn
        '
        Me.YR2PNDataGridViewTextBoxColumn.DataPropertyName = "YR2PN"
        Me.YR2PNDataGridViewTextBoxColumn.HeaderText = "YR2PN"
        Me.YR2PNDataGridViewTextBoxColumn.Name = "YR2PNDataGridViewTextBoxColumn"
        Me.YR2PNDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EmailDataGridViewTextBoxColumn
        '
        Me.EmailDataGridViewTextBoxColumn.DataPropertyName = "Email"
        Me.EmailDataGridViewTextBoxColumn.HeaderText = "Email"
        Me.EmailDataGridViewTextBoxColumn.Name = "EmailDataGridViewTextBoxColumn"
        Me.EmailDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsBoats
        '
        Me.bsBoats.DataMember = "tblBoats"
        Me.bsBoats.DataSource = GetType(BL.HRRDB)
        '
        'tpClasses
        '
        Me.tpClasses.Controls.Add(Me.DataGridView3)
        Me.tpClasses.Location = New System.Drawing.Point(4, 22)
        Me.tpClasses.Margin = New System.Windows.Forms.Padding(2)
        Me.tpClasses.Name = "tpClasses"
        Me.tpClasses.Padding = New System.Windows.Forms.Padding(2)
        Me.tpClasses.Size = New System.Drawing.Size(540, 319)
        Me.tpClasses.TabIndex = 1
        Me.tpClasses.Text = "Classes"
        Me.tpClasses.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AutoGenerateColumns = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClassKeyDataGridViewTextBoxColumn, Me.FlagDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn1, Me.HcapTypeKeyDataGridViewTextBoxColumn, Me.NotesDataGridViewTextBoxColumn2})
        Me.DataGridView3.DataSource = Me.bsClasses
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(2, 2)
        Me.DataGridView3.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView3.Size = New System.Drawing.Size(536, 315)
        Me.DataGridView3.TabIndex = 0
        '
        'ClassKeyDataGridViewTextBoxColumn
        '
        Me.ClassKeyDataGridViewTextBoxColumn.DataPropertyName = "ClassKey"
        Me.ClassKeyDataGridViewTextBoxColumn.HeaderText = "ClassKey"
        Me.ClassKeyDataGridViewTextBoxColumn.Name = "ClassKeyDataGridViewTextBoxColumn"
        Me.ClassKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FlagDataGridViewTextBoxColumn
        '
        Me.FlagDataGridViewTextBoxColumn.DataPropertyName = "Flag"
        Me.FlagDataGridViewTextBoxColumn.HeaderText = "Flag"
        Me.FlagDataGridViewTextBoxColumn.Name = "FlagDataGridViewTextBoxColumn"
        Me.FlagDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NameDataGridViewTextBoxColumn1
        '
        Me.NameDataGridViewTextBoxColumn1.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn1.Name = "NameDataGridViewTextBoxColumn1"
        Me.NameDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'HcapTypeKeyDataGridViewTextBoxColumn
        '
        Me.HcapTypeKeyDataGridViewTextBoxColumn.DataPropertyName = "HcapTypeKey"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.HeaderText = "HcapTypeKey"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.Name = "HcapTypeKeyDataGridViewTextBoxColumn"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NotesDataGridViewTextBoxColumn2
        '
        Me.NotesDataGridViewTextBoxColumn2.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn2.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn2.Name = "NotesDataGridViewTextBoxColumn2"
        Me.NotesDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'bsClasses
        '
        Me.bsClasses.DataMember = "tblClasses"
        Me.bsClasses.DataSource = GetType(BL.HRRDB)
        '
        'tpSeries
        '
        Me.tpSeries.Controls.Add(Me.DataGridView5)
        Me.tpSeries.Location = New System.Drawing.Point(4, 22)
        Me.tpSeries.Name = "tpSeries"
        Me.tpSeries.Size = New System.Drawing.Size(540, 319)
        Me.tpSeries.TabIndex = 2
        Me.tpSeries.Text = "Series"
        Me.tpSeries.UseVisualStyleBackColor = True
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.AutoGenerateColumns = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SeriesKeyDataGridViewTextBoxColumn, Me.SeriesKey_Random, Me.NameDataGridViewTextBoxColumn2, Me.ClassKeyDataGridViewTextBoxColumn2, Me.ScoringSystemDataGridViewTextBoxColumn, Me.TrophyNameDataGridViewTextBoxColumn, Me.NotesDataGridViewTextBoxColumn4, Me.SeriesSwitchesDataGridViewTextBoxColumn, Me.LastUpdatedDataGridViewTextBoxColumn})
        Me.DataGridView5.DataSource = Me.bsSeries
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView5.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView5.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.ReadOnly = True
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView5.RowHeadersVisible = False
        Me.DataGridView5.Size = New System.Drawing.Size(540, 319)
        Me.DataGridView5.TabIndex = 0
        '
        'SeriesKeyDataGridViewTextBoxColumn
        '
        Me.SeriesKeyDataGridViewTextBoxColumn.DataPropertyName = "SeriesKey"
        Me.SeriesKeyDataGridViewTextBoxColumn.HeaderText = "SeriesKey"
        Me.SeriesKeyDataGridViewTextBoxColumn.Name = "SeriesKeyDataGridViewTextBoxColumn"
        Me.SeriesKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SeriesKey_Random
        '
        Me.SeriesKey_Random.DataPropertyName = "SeriesKeyInCRS"
        Me.SeriesKey_Random.HeaderText = "SeriesKeyInCRS"
        Me.SeriesKey_Random.Name = "SeriesKey_Random"
        Me.SeriesKey_Random.ReadOnly = True
        '
        'NameDataGridViewTextBoxColumn2
        '
        Me.NameDataGridViewTextBoxColumn2.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn2.Name = "NameDataGridViewTextBoxColumn2"
        Me.NameDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'ClassKeyDataGridViewTextBoxColumn2
        '
        Me.ClassKeyDataGridViewTextBoxColumn2.DataPropertyName = "ClassKey"
        Me.ClassKeyDataGridViewTextBoxColumn2.HeaderText = "ClassKey"
        Me.ClassKeyDataGridViewTextBoxColumn2.Name = "ClassKeyDataGridViewTextBoxColumn2"
        Me.ClassKeyDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'ScoringSystemDataGridViewTextBoxColumn
        '
        Me.ScoringSystemDataGridViewTextBoxColumn.DataPropertyName = "ScoringSystem"
        Me.ScoringSystemDataGridViewTextBoxColumn.HeaderText = "ScoringSystem"
        Me.ScoringSystemDataGridViewTextBoxColumn.Name = "ScoringSystemDataGridViewTextBoxColumn"
        Me.ScoringSystemDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TrophyNameDataGridViewTextBoxColumn
        '
        Me.TrophyNameDataGridViewTextBoxColumn.DataPropertyName = "TrophyName"
        Me.TrophyNameDataGridViewTextBoxColumn.HeaderText = "TrophyName"
        Me.TrophyNameDataGridViewTextBoxColumn.Name = "TrophyNameDataGridViewTextBoxColumn"
        Me.TrophyNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NotesDataGridViewTextBoxColumn4
        '
        Me.NotesDataGridViewTextBoxColumn4.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn4.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn4.Name = "NotesDataGridViewTextBoxColumn4"
        Me.NotesDataGridViewTextBoxColumn4.ReadOnly = True
        '
        'SeriesSwitchesDataGridViewTextBoxColumn
        '
        Me.SeriesSwitchesDataGridViewTextBoxColumn.DataPropertyName = "SeriesSwitches"
        Me.SeriesSwitchesDataGridViewTextBoxColumn.HeaderText = "SeriesSwitches"
        Me.SeriesSwitchesDataGridViewTextBoxColumn.Name = "SeriesSwitchesDataGridViewTextBoxColumn"
        Me.SeriesSwitchesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LastUpdatedDataGridViewTextBoxColumn
        '
        Me.LastUpdatedDataGridViewTextBoxColumn.DataPropertyName = "LastUpdated"
        DataGridViewCellStyle9.Format = "g"
        DataGridViewCellStyle9.NullValue = "Null"
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LastUpdatedDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.LastUpdatedDataGridViewTextBoxColumn.HeaderText = "LastUpdated"
        Me.LastUpdatedDataGridViewTextBoxColumn.Name = "LastUpdatedDataGridViewTextBoxColumn"
        Me.LastUpdatedDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsSeries
        '
        Me.bsSeries.DataMember = "tblSeries"
        Me.bsSeries.DataSource = GetType(BL.HRRDB)
        '
        'tpRaces
        '
        Me.tpRaces.Controls.Add(Me.DataGridView6)
        Me.tpRaces.Location = New System.Drawing.Point(4, 22)
        Me.tpRaces.Name = "tpRaces"
        Me.tpRaces.Size = New System.Drawing.Size(540, 319)
        Me.tpRaces.TabIndex = 3
        Me.tpRaces.Text = "Races"
        Me.tpRaces.UseVisualStyleBackColor = True
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToAddRows = False
        Me.DataGridView6.AllowUserToDeleteRows = False
        Me.DataGridView6.AutoGenerateColumns = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RaceKeyDataGridViewTextBoxColumn1, Me.SeriesKeyDataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.RONameDataGridViewTextBoxColumn, Me.NotesDataGridViewTextBoxColumn5, Me.StartTimeDateDataGridViewTextBoxColumn, Me.AboutToFinishTimeDataGridViewTextBoxColumn, Me.RaceSwitchesDataGridViewTextBoxColumn, Me.WeightDataGridViewTextBoxColumn, Me.TimeLimitDataGridViewTextBoxColumn, Me.StartSequenceDataGridViewTextBoxColumn, Me.PursuitDetailsDataGridViewTextBoxColumn, Me.Wind, Me.StatisticQuality})
        Me.DataGridView6.DataSource = Me.bsRaces
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView6.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView6.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView6.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView6.Size = New System.Drawing.Size(540, 319)
        Me.DataGridView6.TabIndex = 0
        '
        'RaceKeyDataGridViewTextBoxColumn1
        '
        Me.RaceKeyDataGridViewTextBoxColumn1.DataPropertyName = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn1.HeaderText = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn1.Name = "RaceKeyDataGridViewTextBoxColumn1"
        Me.RaceKeyDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SeriesKeyDataGridViewTextBoxColumn1
        '
        Me.SeriesKeyDataGridViewTextBoxColumn1.DataPropertyName = "SeriesKey"
        Me.SeriesKeyDataGridViewTextBoxColumn1.HeaderText = "SeriesKey"
        Me.SeriesKeyDataGridViewTextBoxColumn1.Name = "SeriesKeyDataGridViewTextBoxColumn1"
        Me.SeriesKeyDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'RONameDataGridViewTextBoxColumn
        '
        Me.RONameDataGridViewTextBoxColumn.DataPropertyName = "ROName"
        Me.RONameDataGridViewTextBoxColumn.HeaderText = "ROName"
        Me.RONameDataGridViewTextBoxColumn.Name = "RONameDataGridViewTextBoxColumn"
        Me.RONameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NotesDataGridViewTextBoxColumn5
        '
        Me.NotesDataGridViewTextBoxColumn5.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn5.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn5.Name = "NotesDataGridViewTextBoxColumn5"
        Me.NotesDataGridViewTextBoxColumn5.ReadOnly = True
        '
        'StartTimeDateDataGridViewTextBoxColumn
        '
        Me.StartTimeDateDataGridViewTextBoxColumn.DataPropertyName = "StartTimeDate"
        Me.StartTimeDateDataGridViewTextBoxColumn.HeaderText = "StartTimeDate"
        Me.StartTimeDateDataGridViewTextBoxColumn.Name = "StartTimeDateDataGridViewTextBoxColumn"
        Me.StartTimeDateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AboutToFinishTimeDataGridViewTextBoxColumn
        '
        Me.AboutToFinishTimeDataGridViewTextBoxColumn.DataPropertyName = "AboutToFinishTime"
        Me.AboutToFinishTimeDataGridViewTextBoxColumn.HeaderText = "AboutToFinishTime"
        Me.AboutToFinishTimeDataGridViewTextBoxColumn.Name = "AboutToFinishTimeDataGridViewTextBoxColumn"
        Me.AboutToFinishTimeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RaceSwitchesDataGridViewTextBoxColumn
        '
        Me.RaceSwitchesDataGridViewTextBoxColumn.DataPropertyName = "RaceSwitches"
        Me.RaceSwitchesDataGridViewTextBoxColumn.HeaderText = "RaceSwitches"
        Me.RaceSwitchesDataGridViewTextBoxColumn.Name = "RaceSwitchesDataGridViewTextBoxColumn"
        Me.RaceSwitchesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'WeightDataGridViewTextBoxColumn
        '
        Me.WeightDataGridViewTextBoxColumn.DataPropertyName = "Weight"
        Me.WeightDataGridViewTextBoxColumn.HeaderText = "Weight"
        Me.WeightDataGridViewTextBoxColumn.Name = "WeightDataGridViewTextBoxColumn"
        Me.WeightDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TimeLimitDataGridViewTextBoxColumn
        '
        Me.TimeLimitDataGridViewTextBoxColumn.DataPropertyName = "TimeLimit"
        Me.TimeLimitDataGridViewTextBoxColumn.HeaderText = "TimeLimit"
        Me.TimeLimitDataGridViewTextBoxColumn.Name = "TimeLimitDataGridViewTextBoxColumn"
        Me.TimeLimitDataGridViewTextBoxColumn.ReadOnly = True
        '
        'StartSequenceDataGridViewTextBoxColumn
        '
        Me.StartSequenceDataGridViewTextBoxColumn.DataPropertyName = "StartSequence"
        Me.StartSequenceDataGridViewTextBoxColumn.HeaderText = "StartSequence"
        Me.StartSequenceDataGridViewTextBoxColumn.Name = "StartSequenceDataGridViewTextBoxColumn"
        Me.StartSequenceDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PursuitDetailsDataGridViewTextBoxColumn
        '
        Me.PursuitDetailsDataGridViewTextBoxColumn.DataPropertyName = "PursuitDetails"
        Me.PursuitDetailsDataGridViewTextBoxColumn.HeaderText = "PursuitDetails"
        Me.PursuitDetailsDataGridViewTextBoxColumn.Name = "PursuitDetailsDataGridViewTextBoxColumn"
        Me.PursuitDetailsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Wind
        '
        Me.Wind.DataPropertyName = "Wind"
        Me.Wind.HeaderText = "Wind"
        Me.Wind.Name = "Wind"
        Me.Wind.ReadOnly = True
        '
        'StatisticQuality
        '
        Me.StatisticQuality.DataPropertyName = "StatisticQuality"
        Me.StatisticQuality.HeaderText = "StatisticQuality"
        Me.StatisticQuality.Name = "StatisticQuality"
        Me.StatisticQuality.ReadOnly = True
        '
        'bsRaces
        '
        Me.bsRaces.DataMember = "tblRaces"
        Me.bsRaces.DataSource = GetType(BL.HRRDB)
        '
        'tpHcaps
        '
        Me.tpHcaps.Controls.Add(Me.DataGridView4)
        Me.tpHcaps.Location = New System.Drawing.Point(4, 22)
        Me.tpHcaps.Name = "tpHcaps"
        Me.tpHcaps.Size = New System.Drawing.Size(540, 319)
        Me.tpHcaps.TabIndex = 4
        Me.tpHcaps.Text = "Hcaps"
        Me.tpHcaps.UseVisualStyleBackColor = True
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AutoGenerateColumns = False
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HcapKeyDataGridViewTextBoxColumn1, Me.BoatKeyDataGridViewTextBoxColumn1, Me.ClassKeyDataGridViewTextBoxColumn1, Me.HandicapDataGridViewTextBoxColumn, Me.NotesDataGridViewTextBoxColumn3, Me.DateValidDataGridViewTextBoxColumn, Me.QualityDataGridViewTextBoxColumn})
        Me.DataGridView4.DataSource = Me.bsHcaps
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView4.Size = New System.Drawing.Size(540, 319)
        Me.DataGridView4.TabIndex = 0
        '
        'HcapKeyDataGridViewTextBoxColumn1
        '
        Me.HcapKeyDataGridViewTextBoxColumn1.DataPropertyName = "HcapKey"
        Me.HcapKeyDataGridViewTextBoxColumn1.HeaderText = "HcapKey"
        Me.HcapKeyDataGridViewTextBoxColumn1.Name = "HcapKeyDataGridViewTextBoxColumn1"
        Me.HcapKeyDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'BoatKeyDataGridViewTextBoxColumn1
        '
        Me.BoatKeyDataGridViewTextBoxColumn1.DataPropertyName = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn1.HeaderText = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn1.Name = "BoatKeyDataGridViewTextBoxColumn1"
        Me.BoatKeyDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ClassKeyDataGridViewTextBoxColumn1
        '
        Me.ClassKeyDataGridViewTextBoxColumn1.DataPropertyName = "ClassKey"
        Me.ClassKeyDataGridViewTextBoxColumn1.HeaderText = "ClassKey"
        Me.ClassKeyDataGridViewTextBoxColumn1.Name = "ClassKeyDataGridViewTextBoxColumn1"
        Me.ClassKeyDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'HandicapDataGridViewTextBoxColumn
        '
        Me.HandicapDataGridViewTextBoxColumn.DataPropertyName = "Handicap"
        Me.HandicapDataGridViewTextBoxColumn.HeaderText = "Handicap"
        Me.HandicapDataGridViewTextBoxColumn.Name = "HandicapDataGridViewTextBoxColumn"
        Me.HandicapDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NotesDataGridViewTextBoxColumn3
        '
        Me.NotesDataGridViewTextBoxColumn3.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn3.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn3.Name = "NotesDataGridViewTextBoxColumn3"
        Me.NotesDataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DateValidDataGridViewTextBoxColumn
        '
        Me.DateValidDataGridViewTextBoxColumn.DataPropertyName = "ValidDateTime"
        DataGridViewCellStyle16.Format = "f"
        DataGridViewCellStyle16.NullValue = "Null"
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DateValidDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle16
        Me.DateValidDataGridViewTextBoxColumn.HeaderText = "ValidDateTime"
        Me.DateValidDataGridViewTextBoxColumn.Name = "DateValidDataGridViewTextBoxColumn"
        Me.DateValidDataGridViewTextBoxColumn.ReadOnly = True
        '
        'QualityDataGridViewTextBoxColumn
        '
        Me.QualityDataGridViewTextBoxColumn.DataPropertyName = "Quality"
        Me.QualityDataGridViewTextBoxColumn.HeaderText = "Quality"
        Me.QualityDataGridViewTextBoxColumn.Name = "QualityDataGridViewTextBoxColumn"
        Me.QualityDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsHcaps
        '
        Me.bsHcaps.DataMember = "tblHcaps"
        Me.bsHcaps.DataSource = GetType(BL.HRRDB)
        '
        'tpResults
        '
        Me.tpResults.Controls.Add(Me.DataGridView2)
        Me.tpResults.Location = New System.Drawing.Point(4, 22)
        Me.tpResults.Margin = New System.Windows.Forms.Padding(2)
        Me.tpResults.Name = "tpResults"
        Me.tpResults.Size = New System.Drawing.Size(540, 319)
        Me.tpResults.TabIndex = 5
        Me.tpResults.Text = "Results"
        Me.tpResults.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RaceKeyDataGridViewTextBoxColumn, Me.HcapKeyDataGridViewTextBoxColumn, Me.NumberOfLapsDataGridViewTextBoxColumn, Me.NotesDataGridViewTextBoxColumn1, Me.FinishTimeDataGridViewTextBoxColumn, Me.DiscardedDataGridViewCheckBoxColumn, Me.MilliPointsDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.bsResults
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(540, 319)
        Me.DataGridView2.TabIndex = 0
        '
        'RaceKeyDataGridViewTextBoxColumn
        '
        Me.RaceKeyDataGridViewTextBoxColumn.DataPropertyName = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn.HeaderText = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn.Name = "RaceKeyDataGridViewTextBoxColumn"
        Me.RaceKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HcapKeyDataGridViewTextBoxColumn
        '
        Me.HcapKeyDataGridViewTextBoxColumn.DataPropertyName = "HcapKey"
        Me.HcapKeyDataGridViewTextBoxColumn.HeaderText = "HcapKey"
        Me.HcapKeyDataGridViewTextBoxColumn.Name = "HcapKeyDataGridViewTextBoxColumn"
        Me.HcapKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NumberOfLapsDataGridViewTextBoxColumn
        '
        Me.NumberOfLapsDataGridViewTextBoxColumn.DataPropertyName = "NumberOfLaps"
        Me.NumberOfLapsDataGridViewTextBoxColumn.HeaderText = "NumberOfLaps"
        Me.NumberOfLapsDataGridViewTextBoxColumn.Name = "NumberOfLapsDataGridViewTextBoxColumn"
        Me.NumberOfLapsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NotesDataGridViewTextBoxColumn1
        '
        Me.NotesDataGridViewTextBoxColumn1.DataPropertyName = "Notes"
        Me.NotesDataGridViewTextBoxColumn1.HeaderText = "Notes"
        Me.NotesDataGridViewTextBoxColumn1.Name = "NotesDataGridViewTextBoxColumn1"
        Me.NotesDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'FinishTimeDataGridViewTextBoxColumn
        '
        Me.FinishTimeDataGridViewTextBoxColumn.DataPropertyName = "FinishTime"
        Me.FinishTimeDataGridViewTextBoxColumn.HeaderText = "FinishTime"
        Me.FinishTimeDataGridViewTextBoxColumn.Name = "FinishTimeDataGridViewTextBoxColumn"
        Me.FinishTimeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DiscardedDataGridViewCheckBoxColumn
        '
        Me.DiscardedDataGridViewCheckBoxColumn.DataPropertyName = "Discarded"
        Me.DiscardedDataGridViewCheckBoxColumn.HeaderText = "Discarded"
        Me.DiscardedDataGridViewCheckBoxColumn.Name = "DiscardedDataGridViewCheckBoxColumn"
        Me.DiscardedDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'MilliPointsDataGridViewTextBoxColumn
        '
        Me.MilliPointsDataGridViewTextBoxColumn.DataPropertyName = "MilliPoints"
        Me.MilliPointsDataGridViewTextBoxColumn.HeaderText = "MilliPoints"
        Me.MilliPointsDataGridViewTextBoxColumn.Name = "MilliPointsDataGridViewTextBoxColumn"
        Me.MilliPointsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsResults
        '
        Me.bsResults.DataMember = "tblResults"
        Me.bsResults.DataSource = GetType(BL.HRRDB)
        Me.bsResults.Sort = "FinishTime"
        '
        'tpSelFlags
        '
        Me.tpSelFlags.Controls.Add(Me.DataGridView7)
        Me.tpSelFlags.Location = New System.Drawing.Point(4, 22)
        Me.tpSelFlags.Name = "tpSelFlags"
        Me.tpSelFlags.Size = New System.Drawing.Size(540, 319)
        Me.tpSelFlags.TabIndex = 6
        Me.tpSelFlags.Text = "SelFlags"
        Me.tpSelFlags.UseVisualStyleBackColor = True
        '
        'DataGridView7
        '
        Me.DataGridView7.AllowUserToAddRows = False
        Me.DataGridView7.AllowUserToDeleteRows = False
        Me.DataGridView7.AutoGenerateColumns = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView7.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.SelFlagDataGridViewTextBoxColumn, Me.SelMeaningDataGridViewTextBoxColumn})
        Me.DataGridView7.DataSource = Me.bsSelections
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView7.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView7.Name = "DataGridView7"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView7.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridView7.RowHeadersVisible = False
        Me.DataGridView7.Size = New System.Drawing.Size(540, 319)
        Me.DataGridView7.TabIndex = 0
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Selected"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Selected"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 55
        '
        'SelFlagDataGridViewTextBoxColumn
        '
        Me.SelFlagDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.SelFlagDataGridViewTextBoxColumn.DataPropertyName = "SelFlag"
        Me.SelFlagDataGridViewTextBoxColumn.HeaderText = "SelFlag"
        Me.SelFlagDataGridViewTextBoxColumn.Name = "SelFlagDataGridViewTextBoxColumn"
        Me.SelFlagDataGridViewTextBoxColumn.ReadOnly = True
        Me.SelFlagDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SelFlagDataGridViewTextBoxColumn.Width = 48
        '
        'SelMeaningDataGridViewTextBoxColumn
        '
        Me.SelMeaningDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SelMeaningDataGridViewTextBoxColumn.DataPropertyName = "SelMeaning"
        Me.SelMeaningDataGridViewTextBoxColumn.HeaderText = "SelMeaning"
        Me.SelMeaningDataGridViewTextBoxColumn.Name = "SelMeaningDataGridViewTextBoxColumn"
        Me.SelMeaningDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'bsSelections
        '
        Me.bsSelections.AllowNew = False
        Me.bsSelections.DataMember = "tblSelections"
        Me.bsSelections.DataSource = GetType(BL.HRRDB)
        Me.bsSelections.Sort = "SelFlag"
        '
        'tpScoreBasis
        '
        Me.tpScoreBasis.Controls.Add(Me.DataGridView8)
        Me.tpScoreBasis.Location = New System.Drawing.Point(4, 22)
        Me.tpScoreBasis.Name = "tpScoreBasis"
        Me.tpScoreBasis.Size = New System.Drawing.Size(540, 319)
        Me.tpScoreBasis.TabIndex = 7
        Me.tpScoreBasis.Text = "ScoreBasis"
        Me.tpScoreBasis.UseVisualStyleBackColor = True
        '
        'bsScoreBasis
        '
        Me.bsScoreBasis.AllowNew = False
        Me.bsScoreBasis.DataMember = "tblScoreBasis"
        Me.bsScoreBasis.DataSource = GetType(BL.HRRDB)
        Me.bsScoreBasis.Sort = "SeriesKey, StatusKey"
        '
        'DataGridView8
        '
        Me.DataGridView8.AllowUserToAddRows = False
        Me.DataGridView8.AllowUserToDeleteRows = False
        Me.DataGridView8.AutoGenerateColumns = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView8.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridView8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StatusKeyDataGridViewTextBoxColumn, Me.SeriesKeyDataGridViewTextBoxColumn2, Me.ScoreBaseDataGridViewTextBoxColumn, Me.MilliPointsToAddDataGridViewTextBoxColumn})
        Me.DataGridView8.DataSource = Me.bsScoreBasis
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView8.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridView8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView8.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView8.Name = "DataGridView8"
        Me.DataGridView8.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView8.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridView8.Size = New System.Drawing.Size(540, 319)
        Me.DataGridView8.TabIndex = 0
        '
        'StatusKeyDataGridViewTextBoxColumn
        '
        Me.StatusKeyDataGridViewTextBoxColumn.DataPropertyName = "StatusKey"
        Me.StatusKeyDataGridViewTextBoxColumn.HeaderText = "StatusKey"
        Me.StatusKeyDataGridViewTextBoxColumn.Name = "StatusKeyDataGridViewTextBoxColumn"
        Me.StatusKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SeriesKeyDataGridViewTextBoxColumn2
        '
        Me.SeriesKeyDataGridViewTextBoxColumn2.DataPropertyName = "SeriesKey"
        Me.SeriesKeyDataGridViewTextBoxColumn2.HeaderText = "SeriesKey"
        Me.SeriesKeyDataGridViewTextBoxColumn2.Name = "SeriesKeyDataGridViewTextBoxColumn2"
        Me.SeriesKeyDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'ScoreBaseDataGridViewTextBoxColumn
        '
        Me.ScoreBaseDataGridViewTextBoxColumn.DataPropertyName = "ScoreBase"
        Me.ScoreBaseDataGridViewTextBoxColumn.HeaderText = "ScoreBase"
        Me.ScoreBaseDataGridViewTextBoxColumn.Name = "ScoreBaseDataGridViewTextBoxColumn"
        Me.ScoreBaseDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MilliPointsToAddDataGridViewTextBoxColumn
        '
        Me.MilliPointsToAddDataGridViewTextBoxColumn.DataPropertyName = "MilliPointsToAdd"
        Me.MilliPointsToAddDataGridViewTextBoxColumn.HeaderText = "MilliPointsToAdd"
        Me.MilliPointsToAddDataGridViewTextBoxColumn.Name = "MilliPointsToAddDataGridViewTextBoxColumn"
        Me.MilliPointsToAddDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Debug_ShowHRRDBForm
        '
        Me.ClientSize = New System.Drawing.Size(548, 370)
        Me.Controls.Add(Me.tcMain)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Debug_ShowHRRDBForm"
        Me.Controls.SetChildIndex(Me.tcMain, 0)
        Me.tcMain.ResumeLayout(False)
        Me.tpBoats.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsBoats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpClasses.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSeries.ResumeLayout(False)
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRaces.ResumeLayout(False)
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpHcaps.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsHcaps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpResults.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSelFlags.ResumeLayout(False)
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSelections, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpScoreBasis.ResumeLayout(False)
        CType(Me.bsScoreBasis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tpBoats As System.Windows.Forms.TabPage
    Friend WithEvents tpClasses As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents bsBoats As System.Windows.Forms.BindingSource
    Friend WithEvents tpResults As System.Windows.Forms.TabPage
    Friend WithEvents BoatKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailTextDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelmDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrewDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClubDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Config As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BowNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectionFlagsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YR2TypeNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YR2DetailsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YR2PNDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents bsResults As System.Windows.Forms.BindingSource
    Friend WithEvents ResultKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RaceKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HcapKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusSupplementDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberOfLapsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PlaceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberEqualDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiscardedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MilliPointsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ClassKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlagDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HcapTypeKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectedDataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents bsClasses As System.Windows.Forms.BindingSource
    Friend WithEvents tpHcaps As System.Windows.Forms.TabPage
    Friend WithEvents tpSeries As System.Windows.Forms.TabPage
    Friend WithEvents tpRaces As System.Windows.Forms.TabPage
    Friend WithEvents bsSeries As System.Windows.Forms.BindingSource
    Friend WithEvents bsRaces As System.Windows.Forms.BindingSource
    Friend WithEvents bsHcaps As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents HcapKeyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BoatKeyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClassKeyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HandicapDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateValidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QualityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesKey_Random As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClassKeyDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScoringSystemDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrophyNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesSwitchesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastUpdatedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpSelFlags As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SelFlagDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelMeaningDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bsSelections As System.Windows.Forms.BindingSource
    Friend WithEvents RaceKeyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesKeyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RONameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesDataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartTimeDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AboutToFinishTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RaceSwitchesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatisticQualityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeightDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeLimitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartSequenceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PursuitDetailsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Wind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatisticQuality As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpScoreBasis As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView8 As System.Windows.Forms.DataGridView
    Friend WithEvents StatusKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesKeyDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScoreBaseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MilliPointsToAddDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bsScoreBasis As System.Windows.Forms.BindingSource
End Class
