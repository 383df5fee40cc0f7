<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug_ShowTempTables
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpChooseRaces = New System.Windows.Forms.TabPage
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.bsChooseRaces = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpChooseBoats = New System.Windows.Forms.TabPage
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.bsChooseBoats = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpRacesByDate = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.bsRacesByDate = New System.Windows.Forms.BindingSource(Me.components)
        Me.tpTurnouts = New System.Windows.Forms.TabPage
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.BoatKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HelmDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CrewDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OwnerDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RacesAvailableDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StartsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailNumberDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PercentTurnoutDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TurnoutDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsTurnouts = New System.Windows.Forms.BindingSource(Me.components)
        Me.ThisDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScheduledDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CancelledDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StillToSailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RaceKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClassNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeriesNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RaceNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StartTimeDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SelectedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.HasResultsDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.RONameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BGColourDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BoatKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailTextDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BowNumberDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RaceKeyDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ClassNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SailNumberTextOnlyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BowNumberTextOnlyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HelmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HasResultDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.TypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl1.SuspendLayout()
        Me.tpChooseRaces.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsChooseRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpChooseBoats.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsChooseBoats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRacesByDate.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRacesByDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTurnouts.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsTurnouts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpChooseRaces)
        Me.TabControl1.Controls.Add(Me.tpChooseBoats)
        Me.TabControl1.Controls.Add(Me.tpRacesByDate)
        Me.TabControl1.Controls.Add(Me.tpTurnouts)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(540, 354)
        Me.TabControl1.TabIndex = 11
        '
        'tpChooseRaces
        '
        Me.tpChooseRaces.Controls.Add(Me.DataGridView2)
        Me.tpChooseRaces.Location = New System.Drawing.Point(4, 22)
        Me.tpChooseRaces.Name = "tpChooseRaces"
        Me.tpChooseRaces.Padding = New System.Windows.Forms.Padding(3)
        Me.tpChooseRaces.Size = New System.Drawing.Size(532, 328)
        Me.tpChooseRaces.TabIndex = 0
        Me.tpChooseRaces.Text = "ChooseRaces"
        Me.tpChooseRaces.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RaceKeyDataGridViewTextBoxColumn, Me.ClassNameDataGridViewTextBoxColumn, Me.SeriesNameDataGridViewTextBoxColumn, Me.RaceNameDataGridViewTextBoxColumn, Me.StartTimeDateDataGridViewTextBoxColumn, Me.SelectedDataGridViewCheckBoxColumn, Me.HasResultsDataGridViewCheckBoxColumn, Me.RONameDataGridViewTextBoxColumn, Me.BGColourDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.bsChooseRaces
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.Size = New System.Drawing.Size(526, 322)
        Me.DataGridView2.TabIndex = 0
        '
        'bsChooseRaces
        '
        Me.bsChooseRaces.DataMember = "ChooseRaces"
        Me.bsChooseRaces.DataSource = GetType(RENDALOR.TALTETO.BL.TempTables)
        '
        'tpChooseBoats
        '
        Me.tpChooseBoats.Controls.Add(Me.DataGridView3)
        Me.tpChooseBoats.Location = New System.Drawing.Point(4, 22)
        Me.tpChooseBoats.Name = "tpChooseBoats"
        Me.tpChooseBoats.Padding = New System.Windows.Forms.Padding(3)
        Me.tpChooseBoats.Size = New System.Drawing.Size(532, 328)
        Me.tpChooseBoats.TabIndex = 1
        Me.tpChooseBoats.Text = "ChooseBoats"
        Me.tpChooseBoats.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BoatKeyDataGridViewTextBoxColumn, Me.SailTextDataGridViewTextBoxColumn, Me.SailNumberDataGridViewTextBoxColumn, Me.BowNumberDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn, Me.RaceKeyDataGridViewTextBoxColumn1, Me.ClassNameDataGridViewTextBoxColumn1, Me.SailNumberTextOnlyDataGridViewTextBoxColumn, Me.BowNumberTextOnlyDataGridViewTextBoxColumn, Me.HelmDataGridViewTextBoxColumn, Me.HasResultDataGridViewCheckBoxColumn, Me.TypeDataGridViewTextBoxColumn})
        Me.DataGridView3.DataSource = Me.bsChooseBoats
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView3.Name = "DataGridView3"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView3.Size = New System.Drawing.Size(526, 322)
        Me.DataGridView3.TabIndex = 0
        '
        'bsChooseBoats
        '
        Me.bsChooseBoats.DataMember = "ChooseBoats"
        Me.bsChooseBoats.DataSource = GetType(RENDALOR.TALTETO.BL.TempTables)
        '
        'tpRacesByDate
        '
        Me.tpRacesByDate.Controls.Add(Me.DataGridView1)
        Me.tpRacesByDate.Location = New System.Drawing.Point(4, 22)
        Me.tpRacesByDate.Name = "tpRacesByDate"
        Me.tpRacesByDate.Size = New System.Drawing.Size(532, 328)
        Me.tpRacesByDate.TabIndex = 3
        Me.tpRacesByDate.Text = "RacesByDate"
        Me.tpRacesByDate.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ThisDateDataGridViewTextBoxColumn, Me.ScheduledDataGridViewTextBoxColumn, Me.SailedDataGridViewTextBoxColumn, Me.CancelledDataGridViewTextBoxColumn, Me.StillToSailDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.bsRacesByDate
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridView1.Size = New System.Drawing.Size(532, 328)
        Me.DataGridView1.TabIndex = 0
        '
        'bsRacesByDate
        '
        Me.bsRacesByDate.DataMember = "RacesBydate"
        Me.bsRacesByDate.DataSource = GetType(RENDALOR.TALTETO.BL.TempTables)
        '
        'tpTurnouts
        '
        Me.tpTurnouts.Controls.Add(Me.DataGridView4)
        Me.tpTurnouts.Location = New System.Drawing.Point(4, 22)
        Me.tpTurnouts.Name = "tpTurnouts"
        Me.tpTurnouts.Size = New System.Drawing.Size(532, 328)
        Me.tpTurnouts.TabIndex = 4
        Me.tpTurnouts.Text = "Turnouts"
        Me.tpTurnouts.UseVisualStyleBackColor = True
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AutoGenerateColumns = False
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BoatKeyDataGridViewTextBoxColumn1, Me.HelmDataGridViewTextBoxColumn1, Me.CrewDataGridViewTextBoxColumn, Me.OwnerDataGridViewTextBoxColumn, Me.RacesAvailableDataGridViewTextBoxColumn, Me.StartsDataGridViewTextBoxColumn, Me.SailNumberDataGridViewTextBoxColumn1, Me.SailNoDataGridViewTextBoxColumn, Me.NameDataGridViewTextBoxColumn2, Me.PercentTurnoutDataGridViewTextBoxColumn, Me.TurnoutDataGridViewTextBoxColumn})
        Me.DataGridView4.DataSource = Me.bsTurnouts
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.RowHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridView4.Size = New System.Drawing.Size(532, 328)
        Me.DataGridView4.TabIndex = 0
        '
        'BoatKeyDataGridViewTextBoxColumn1
        '
        Me.BoatKeyDataGridViewTextBoxColumn1.DataPropertyName = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn1.HeaderText = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn1.Name = "BoatKeyDataGridViewTextBoxColumn1"
        Me.BoatKeyDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'HelmDataGridViewTextBoxColumn1
        '
        Me.HelmDataGridViewTextBoxColumn1.DataPropertyName = "Helm"
        Me.HelmDataGridViewTextBoxColumn1.HeaderText = "Helm"
        Me.HelmDataGridViewTextBoxColumn1.Name = "HelmDataGridViewTextBoxColumn1"
        Me.HelmDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'CrewDataGridViewTextBoxColumn
        '
        Me.CrewDataGridViewTextBoxColumn.DataPropertyName = "Crew"
        Me.CrewDataGridViewTextBoxColumn.HeaderText = "Crew"
        Me.CrewDataGridViewTextBoxColumn.Name = "CrewDataGridViewTextBoxColumn"
        Me.CrewDataGridViewTextBoxColumn.ReadOnly = True
        '
        'OwnerDataGridViewTextBoxColumn
        '
        Me.OwnerDataGridViewTextBoxColumn.DataPropertyName = "Owner"
        Me.OwnerDataGridViewTextBoxColumn.HeaderText = "Owner"
        Me.OwnerDataGridViewTextBoxColumn.Name = "OwnerDataGridViewTextBoxColumn"
        Me.OwnerDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RacesAvailableDataGridViewTextBoxColumn
        '
        Me.RacesAvailableDataGridViewTextBoxColumn.DataPropertyName = "RacesAvailable"
        Me.RacesAvailableDataGridViewTextBoxColumn.HeaderText = "RacesAvailable"
        Me.RacesAvailableDataGridViewTextBoxColumn.Name = "RacesAvailableDataGridViewTextBoxColumn"
        Me.RacesAvailableDataGridViewTextBoxColumn.ReadOnly = True
        '
        'StartsDataGridViewTextBoxColumn
        '
        Me.StartsDataGridViewTextBoxColumn.DataPropertyName = "Starts"
        Me.StartsDataGridViewTextBoxColumn.HeaderText = "Starts"
        Me.StartsDataGridViewTextBoxColumn.Name = "StartsDataGridViewTextBoxColumn"
        Me.StartsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SailNumberDataGridViewTextBoxColumn1
        '
        Me.SailNumberDataGridViewTextBoxColumn1.DataPropertyName = "SailNumber"
        Me.SailNumberDataGridViewTextBoxColumn1.HeaderText = "SailNumber"
        Me.SailNumberDataGridViewTextBoxColumn1.Name = "SailNumberDataGridViewTextBoxColumn1"
        Me.SailNumberDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'SailNoDataGridViewTextBoxColumn
        '
        Me.SailNoDataGridViewTextBoxColumn.DataPropertyName = "SailNo"
        Me.SailNoDataGridViewTextBoxColumn.HeaderText = "SailNo"
        Me.SailNoDataGridViewTextBoxColumn.Name = "SailNoDataGridViewTextBoxColumn"
        Me.SailNoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'NameDataGridViewTextBoxColumn2
        '
        Me.NameDataGridViewTextBoxColumn2.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn2.Name = "NameDataGridViewTextBoxColumn2"
        Me.NameDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'PercentTurnoutDataGridViewTextBoxColumn
        '
        Me.PercentTurnoutDataGridViewTextBoxColumn.DataPropertyName = "PercentTurnout"
        Me.PercentTurnoutDataGridViewTextBoxColumn.HeaderText = "PercentTurnout"
        Me.PercentTurnoutDataGridViewTextBoxColumn.Name = "PercentTurnoutDataGridViewTextBoxColumn"
        Me.PercentTurnoutDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TurnoutDataGridViewTextBoxColumn
        '
        Me.TurnoutDataGridViewTextBoxColumn.DataPropertyName = "Turnout"
        Me.TurnoutDataGridViewTextBoxColumn.HeaderText = "Turnout"
        Me.TurnoutDataGridViewTextBoxColumn.Name = "TurnoutDataGridViewTextBoxColumn"
        Me.TurnoutDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsTurnouts
        '
        Me.bsTurnouts.DataMember = "Turnouts"
        Me.bsTurnouts.DataSource = GetType(RENDALOR.TALTETO.BL.TempTables)
        '
        'ThisDateDataGridViewTextBoxColumn
        '
        Me.ThisDateDataGridViewTextBoxColumn.DataPropertyName = "thisDate"
        Me.ThisDateDataGridViewTextBoxColumn.HeaderText = "thisDate"
        Me.ThisDateDataGridViewTextBoxColumn.Name = "ThisDateDataGridViewTextBoxColumn"
        '
        'ScheduledDataGridViewTextBoxColumn
        '
        Me.ScheduledDataGridViewTextBoxColumn.DataPropertyName = "Scheduled"
        Me.ScheduledDataGridViewTextBoxColumn.HeaderText = "Scheduled"
        Me.ScheduledDataGridViewTextBoxColumn.Name = "ScheduledDataGridViewTextBoxColumn"
        '
        'SailedDataGridViewTextBoxColumn
        '
        Me.SailedDataGridViewTextBoxColumn.DataPropertyName = "Sailed"
        Me.SailedDataGridViewTextBoxColumn.HeaderText = "Sailed"
        Me.SailedDataGridViewTextBoxColumn.Name = "SailedDataGridViewTextBoxColumn"
        '
        'CancelledDataGridViewTextBoxColumn
        '
        Me.CancelledDataGridViewTextBoxColumn.DataPropertyName = "Cancelled"
        Me.CancelledDataGridViewTextBoxColumn.HeaderText = "Cancelled"
        Me.CancelledDataGridViewTextBoxColumn.Name = "CancelledDataGridViewTextBoxColumn"
        '
        'StillToSailDataGridViewTextBoxColumn
        '
        Me.StillToSailDataGridViewTextBoxColumn.DataPropertyName = "StillToSail"
        Me.StillToSailDataGridViewTextBoxColumn.HeaderText = "StillToSail"
        Me.StillToSailDataGridViewTextBoxColumn.Name = "StillToSailDataGridViewTextBoxColumn"
        '
        'RaceKeyDataGridViewTextBoxColumn
        '
        Me.RaceKeyDataGridViewTextBoxColumn.DataPropertyName = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn.HeaderText = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn.Name = "RaceKeyDataGridViewTextBoxColumn"
        '
        'ClassNameDataGridViewTextBoxColumn
        '
        Me.ClassNameDataGridViewTextBoxColumn.DataPropertyName = "ClassName"
        Me.ClassNameDataGridViewTextBoxColumn.HeaderText = "ClassName"
        Me.ClassNameDataGridViewTextBoxColumn.Name = "ClassNameDataGridViewTextBoxColumn"
        '
        'SeriesNameDataGridViewTextBoxColumn
        '
        Me.SeriesNameDataGridViewTextBoxColumn.DataPropertyName = "SeriesName"
        Me.SeriesNameDataGridViewTextBoxColumn.HeaderText = "SeriesName"
        Me.SeriesNameDataGridViewTextBoxColumn.Name = "SeriesNameDataGridViewTextBoxColumn"
        '
        'RaceNameDataGridViewTextBoxColumn
        '
        Me.RaceNameDataGridViewTextBoxColumn.DataPropertyName = "RaceName"
        Me.RaceNameDataGridViewTextBoxColumn.HeaderText = "RaceName"
        Me.RaceNameDataGridViewTextBoxColumn.Name = "RaceNameDataGridViewTextBoxColumn"
        '
        'StartTimeDateDataGridViewTextBoxColumn
        '
        Me.StartTimeDateDataGridViewTextBoxColumn.DataPropertyName = "StartTimeDate"
        Me.StartTimeDateDataGridViewTextBoxColumn.HeaderText = "StartTimeDate"
        Me.StartTimeDateDataGridViewTextBoxColumn.Name = "StartTimeDateDataGridViewTextBoxColumn"
        '
        'SelectedDataGridViewCheckBoxColumn
        '
        Me.SelectedDataGridViewCheckBoxColumn.DataPropertyName = "Selected"
        Me.SelectedDataGridViewCheckBoxColumn.HeaderText = "Selected"
        Me.SelectedDataGridViewCheckBoxColumn.Name = "SelectedDataGridViewCheckBoxColumn"
        '
        'HasResultsDataGridViewCheckBoxColumn
        '
        Me.HasResultsDataGridViewCheckBoxColumn.DataPropertyName = "HasResults"
        Me.HasResultsDataGridViewCheckBoxColumn.HeaderText = "HasResults"
        Me.HasResultsDataGridViewCheckBoxColumn.Name = "HasResultsDataGridViewCheckBoxColumn"
        '
        'RONameDataGridViewTextBoxColumn
        '
        Me.RONameDataGridViewTextBoxColumn.DataPropertyName = "ROName"
        Me.RONameDataGridViewTextBoxColumn.HeaderText = "ROName"
        Me.RONameDataGridViewTextBoxColumn.Name = "RONameDataGridViewTextBoxColumn"
        '
        'BGColourDataGridViewTextBoxColumn
        '
        Me.BGColourDataGridViewTextBoxColumn.DataPropertyName = "BGColour"
        Me.BGColourDataGridViewTextBoxColumn.HeaderText = "BGColour"
        Me.BGColourDataGridViewTextBoxColumn.Name = "BGColourDataGridViewTextBoxColumn"
        '
        'BoatKeyDataGridViewTextBoxColumn
        '
        Me.BoatKeyDataGridViewTextBoxColumn.DataPropertyName = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn.HeaderText = "BoatKey"
        Me.BoatKeyDataGridViewTextBoxColumn.Name = "BoatKeyDataGridViewTextBoxColumn"
        '
        'SailTextDataGridViewTextBoxColumn
        '
        Me.SailTextDataGridViewTextBoxColumn.DataPropertyName = "SailText"
        Me.SailTextDataGridViewTextBoxColumn.HeaderText = "SailText"
        Me.SailTextDataGridViewTextBoxColumn.Name = "SailTextDataGridViewTextBoxColumn"
        '
        'SailNumberDataGridViewTextBoxColumn
        '
        Me.SailNumberDataGridViewTextBoxColumn.DataPropertyName = "SailNumber"
        Me.SailNumberDataGridViewTextBoxColumn.HeaderText = "SailNumber"
        Me.SailNumberDataGridViewTextBoxColumn.Name = "SailNumberDataGridViewTextBoxColumn"
        '
        'BowNumberDataGridViewTextBoxColumn
        '
        Me.BowNumberDataGridViewTextBoxColumn.DataPropertyName = "BowNumber"
        Me.BowNumberDataGridViewTextBoxColumn.HeaderText = "BowNumber"
        Me.BowNumberDataGridViewTextBoxColumn.Name = "BowNumberDataGridViewTextBoxColumn"
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "Name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        '
        'RaceKeyDataGridViewTextBoxColumn1
        '
        Me.RaceKeyDataGridViewTextBoxColumn1.DataPropertyName = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn1.HeaderText = "RaceKey"
        Me.RaceKeyDataGridViewTextBoxColumn1.Name = "RaceKeyDataGridViewTextBoxColumn1"
        '
        'ClassNameDataGridViewTextBoxColumn1
        '
        Me.ClassNameDataGridViewTextBoxColumn1.DataPropertyName = "ClassName"
        Me.ClassNameDataGridViewTextBoxColumn1.HeaderText = "ClassName"
        Me.ClassNameDataGridViewTextBoxColumn1.Name = "ClassNameDataGridViewTextBoxColumn1"
        '
        'SailNumberTextOnlyDataGridViewTextBoxColumn
        '
        Me.SailNumberTextOnlyDataGridViewTextBoxColumn.DataPropertyName = "SailNumberTextOnly"
        Me.SailNumberTextOnlyDataGridViewTextBoxColumn.HeaderText = "SailNumberTextOnly"
        Me.SailNumberTextOnlyDataGridViewTextBoxColumn.Name = "SailNumberTextOnlyDataGridViewTextBoxColumn"
        '
        'BowNumberTextOnlyDataGridViewTextBoxColumn
        '
        Me.BowNumberTextOnlyDataGridViewTextBoxColumn.DataPropertyName = "BowNumberTextOnly"
        Me.BowNumberTextOnlyDataGridViewTextBoxColumn.HeaderText = "BowNumberTextOnly"
        Me.BowNumberTextOnlyDataGridViewTextBoxColumn.Name = "BowNumberTextOnlyDataGridViewTextBoxColumn"
        '
        'HelmDataGridViewTextBoxColumn
        '
        Me.HelmDataGridViewTextBoxColumn.DataPropertyName = "Helm"
        Me.HelmDataGridViewTextBoxColumn.HeaderText = "Helm"
        Me.HelmDataGridViewTextBoxColumn.Name = "HelmDataGridViewTextBoxColumn"
        '
        'HasResultDataGridViewCheckBoxColumn
        '
        Me.HasResultDataGridViewCheckBoxColumn.DataPropertyName = "HasResult"
        Me.HasResultDataGridViewCheckBoxColumn.HeaderText = "HasResult"
        Me.HasResultDataGridViewCheckBoxColumn.Name = "HasResultDataGridViewCheckBoxColumn"
        '
        'TypeDataGridViewTextBoxColumn
        '
        Me.TypeDataGridViewTextBoxColumn.DataPropertyName = "Type"
        Me.TypeDataGridViewTextBoxColumn.HeaderText = "Type"
        Me.TypeDataGridViewTextBoxColumn.Name = "TypeDataGridViewTextBoxColumn"
        '
        'Debug_ShowTempTables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(540, 379)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Debug_ShowTempTables"
        Me.Controls.SetChildIndex(Me.TabControl1, 0)
        Me.TabControl1.ResumeLayout(False)
        Me.tpChooseRaces.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsChooseRaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpChooseBoats.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsChooseBoats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRacesByDate.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRacesByDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTurnouts.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsTurnouts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpChooseRaces As System.Windows.Forms.TabPage
    Friend WithEvents tpChooseBoats As System.Windows.Forms.TabPage
    Friend WithEvents bsRacesByDate As System.Windows.Forms.BindingSource
    Friend WithEvents tpRacesByDate As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents bsChooseRaces As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents bsChooseBoats As System.Windows.Forms.BindingSource
    Friend WithEvents ClassKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlagDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HcapTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HcapDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectedDataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents tpTurnouts As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents BoatKeyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelmDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CrewDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OwnerDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RacesAvailableDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailNumberDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercentTurnoutDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TurnoutDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bsTurnouts As System.Windows.Forms.BindingSource
    Friend WithEvents RaceKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClassNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RaceNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartTimeDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelectedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents HasResultsDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RONameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BGColourDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BoatKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailTextDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BowNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RaceKeyDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClassNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailNumberTextOnlyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BowNumberTextOnlyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelmDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HasResultDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ThisDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScheduledDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SailedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CancelledDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StillToSailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
