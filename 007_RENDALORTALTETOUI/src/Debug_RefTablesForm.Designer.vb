<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug_RefTablesForm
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Me.tlpOuter = New System.Windows.Forms.TableLayoutPanel
        Me.pabRaceStatus = New System.Windows.Forms.Panel
        Me.dgvRaceStatus = New System.Windows.Forms.DataGridView
        Me.StatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsRaceStatus = New System.Windows.Forms.BindingSource(Me.components)
        Me.labRaceStatus = New System.Windows.Forms.Label
        Me.panResultStatus = New System.Windows.Forms.Panel
        Me.dgvResultStatus = New System.Windows.Forms.DataGridView
        Me.StatusKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ShortDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LongDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsResultStatus = New System.Windows.Forms.BindingSource(Me.components)
        Me.labResultStatus = New System.Windows.Forms.Label
        Me.panHcapTypes = New System.Windows.Forms.Panel
        Me.dgvHcapTypes = New System.Windows.Forms.DataGridView
        Me.HcapTypeKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HcapTypeDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsHcapTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.labHcapTypes = New System.Windows.Forms.Label
        Me.panScoringSystem = New System.Windows.Forms.Panel
        Me.dgvScoringSystem = New System.Windows.Forms.DataGridView
        Me.ScoreSystemKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScoreSystemNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsScoringSystem = New System.Windows.Forms.BindingSource(Me.components)
        Me.labScoringSystem = New System.Windows.Forms.Label
        Me.panRDGTypes = New System.Windows.Forms.Panel
        Me.dgvRDGTypes = New System.Windows.Forms.DataGridView
        Me.RDGTypeKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RDGTypeDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsRDGTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.labRDGTypes = New System.Windows.Forms.Label
        Me.panScoreBaseDescription = New System.Windows.Forms.Panel
        Me.dgvScoreBase = New System.Windows.Forms.DataGridView
        Me.ScoreBaseKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ScoreBaseDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsScoreBaseDescription = New System.Windows.Forms.BindingSource(Me.components)
        Me.labScoreBaseDescription = New System.Windows.Forms.Label
        Me.panCRSEmails = New System.Windows.Forms.Panel
        Me.dgvCRSEmails = New System.Windows.Forms.DataGridView
        Me.CRSEmailKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CRSEmailDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsCRSEmails = New System.Windows.Forms.BindingSource(Me.components)
        Me.labCRSEmails = New System.Windows.Forms.Label
        Me.tlpOuter.SuspendLayout()
        Me.pabRaceStatus.SuspendLayout()
        CType(Me.dgvRaceStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRaceStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panResultStatus.SuspendLayout()
        CType(Me.dgvResultStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsResultStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panHcapTypes.SuspendLayout()
        CType(Me.dgvHcapTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsHcapTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panScoringSystem.SuspendLayout()
        CType(Me.dgvScoringSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsScoringSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panRDGTypes.SuspendLayout()
        CType(Me.dgvRDGTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRDGTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panScoreBaseDescription.SuspendLayout()
        CType(Me.dgvScoreBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsScoreBaseDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panCRSEmails.SuspendLayout()
        CType(Me.dgvCRSEmails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsCRSEmails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpOuter
        '
        Me.tlpOuter.ColumnCount = 4
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpOuter.Controls.Add(Me.pabRaceStatus, 0, 0)
        Me.tlpOuter.Controls.Add(Me.panResultStatus, 1, 0)
        Me.tlpOuter.Controls.Add(Me.panHcapTypes, 3, 0)
        Me.tlpOuter.Controls.Add(Me.panScoringSystem, 3, 1)
        Me.tlpOuter.Controls.Add(Me.panRDGTypes, 0, 1)
        Me.tlpOuter.Controls.Add(Me.panScoreBaseDescription, 1, 1)
        Me.tlpOuter.Controls.Add(Me.panCRSEmails, 2, 1)
        Me.tlpOuter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOuter.Location = New System.Drawing.Point(0, 0)
        Me.tlpOuter.Name = "tlpOuter"
        Me.tlpOuter.RowCount = 2
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpOuter.Size = New System.Drawing.Size(900, 529)
        Me.tlpOuter.TabIndex = 1
        '
        'pabRaceStatus
        '
        Me.pabRaceStatus.Controls.Add(Me.dgvRaceStatus)
        Me.pabRaceStatus.Controls.Add(Me.labRaceStatus)
        Me.pabRaceStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pabRaceStatus.Location = New System.Drawing.Point(3, 3)
        Me.pabRaceStatus.Name = "pabRaceStatus"
        Me.pabRaceStatus.Size = New System.Drawing.Size(219, 364)
        Me.pabRaceStatus.TabIndex = 1
        '
        'dgvRaceStatus
        '
        Me.dgvRaceStatus.AllowUserToAddRows = False
        Me.dgvRaceStatus.AllowUserToDeleteRows = False
        Me.dgvRaceStatus.AutoGenerateColumns = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRaceStatus.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvRaceStatus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRaceStatus.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StatusDataGridViewTextBoxColumn, Me.StatusDescriptionDataGridViewTextBoxColumn})
        Me.dgvRaceStatus.DataSource = Me.bsRaceStatus
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRaceStatus.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvRaceStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRaceStatus.Location = New System.Drawing.Point(0, 13)
        Me.dgvRaceStatus.Name = "dgvRaceStatus"
        Me.dgvRaceStatus.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRaceStatus.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvRaceStatus.RowHeadersVisible = False
        Me.dgvRaceStatus.Size = New System.Drawing.Size(219, 351)
        Me.dgvRaceStatus.TabIndex = 0
        '
        'StatusDataGridViewTextBoxColumn
        '
        Me.StatusDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.StatusDataGridViewTextBoxColumn.DataPropertyName = "Status"
        Me.StatusDataGridViewTextBoxColumn.HeaderText = "Status"
        Me.StatusDataGridViewTextBoxColumn.Name = "StatusDataGridViewTextBoxColumn"
        Me.StatusDataGridViewTextBoxColumn.ReadOnly = True
        Me.StatusDataGridViewTextBoxColumn.Width = 62
        '
        'StatusDescriptionDataGridViewTextBoxColumn
        '
        Me.StatusDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.StatusDescriptionDataGridViewTextBoxColumn.DataPropertyName = "StatusDescription"
        Me.StatusDescriptionDataGridViewTextBoxColumn.HeaderText = "StatusDescription"
        Me.StatusDescriptionDataGridViewTextBoxColumn.Name = "StatusDescriptionDataGridViewTextBoxColumn"
        Me.StatusDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsRaceStatus
        '
        Me.bsRaceStatus.DataMember = "refRaceStatus"
        Me.bsRaceStatus.DataSource = GetType(BL.RefTables)
        Me.bsRaceStatus.Sort = "Status"
        '
        'labRaceStatus
        '
        Me.labRaceStatus.AutoSize = True
        Me.labRaceStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.labRaceStatus.Location = New System.Drawing.Point(0, 0)
        Me.labRaceStatus.Name = "labRaceStatus"
        Me.labRaceStatus.Size = New System.Drawing.Size(78, 13)
        Me.labRaceStatus.TabIndex = 0
        Me.labRaceStatus.Text = "refRace Status"
        '
        'panResultStatus
        '
        Me.tlpOuter.SetColumnSpan(Me.panResultStatus, 2)
        Me.panResultStatus.Controls.Add(Me.dgvResultStatus)
        Me.panResultStatus.Controls.Add(Me.labResultStatus)
        Me.panResultStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panResultStatus.Location = New System.Drawing.Point(228, 3)
        Me.panResultStatus.Name = "panResultStatus"
        Me.panResultStatus.Size = New System.Drawing.Size(444, 364)
        Me.panResultStatus.TabIndex = 2
        '
        'dgvResultStatus
        '
        Me.dgvResultStatus.AllowUserToAddRows = False
        Me.dgvResultStatus.AllowUserToDeleteRows = False
        Me.dgvResultStatus.AutoGenerateColumns = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvResultStatus.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvResultStatus.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResultStatus.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StatusKeyDataGridViewTextBoxColumn, Me.ShortDescriptionDataGridViewTextBoxColumn, Me.LongDescriptionDataGridViewTextBoxColumn, Me.CompDescriptionDataGridViewTextBoxColumn})
        Me.dgvResultStatus.DataSource = Me.bsResultStatus
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResultStatus.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvResultStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResultStatus.Location = New System.Drawing.Point(0, 13)
        Me.dgvResultStatus.Name = "dgvResultStatus"
        Me.dgvResultStatus.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvResultStatus.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvResultStatus.RowHeadersVisible = False
        Me.dgvResultStatus.Size = New System.Drawing.Size(444, 351)
        Me.dgvResultStatus.TabIndex = 1
        '
        'StatusKeyDataGridViewTextBoxColumn
        '
        Me.StatusKeyDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.StatusKeyDataGridViewTextBoxColumn.DataPropertyName = "StatusKey"
        Me.StatusKeyDataGridViewTextBoxColumn.HeaderText = "StatusKey"
        Me.StatusKeyDataGridViewTextBoxColumn.Name = "StatusKeyDataGridViewTextBoxColumn"
        Me.StatusKeyDataGridViewTextBoxColumn.ReadOnly = True
        Me.StatusKeyDataGridViewTextBoxColumn.Width = 80
        '
        'ShortDescriptionDataGridViewTextBoxColumn
        '
        Me.ShortDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ShortDescriptionDataGridViewTextBoxColumn.DataPropertyName = "ShortDescription"
        Me.ShortDescriptionDataGridViewTextBoxColumn.HeaderText = "ShortDescription"
        Me.ShortDescriptionDataGridViewTextBoxColumn.Name = "ShortDescriptionDataGridViewTextBoxColumn"
        Me.ShortDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.ShortDescriptionDataGridViewTextBoxColumn.Width = 110
        '
        'LongDescriptionDataGridViewTextBoxColumn
        '
        Me.LongDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LongDescriptionDataGridViewTextBoxColumn.DataPropertyName = "LongDescription"
        Me.LongDescriptionDataGridViewTextBoxColumn.HeaderText = "LongDescription"
        Me.LongDescriptionDataGridViewTextBoxColumn.Name = "LongDescriptionDataGridViewTextBoxColumn"
        Me.LongDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CompDescriptionDataGridViewTextBoxColumn
        '
        Me.CompDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.CompDescriptionDataGridViewTextBoxColumn.DataPropertyName = "CompDescription"
        Me.CompDescriptionDataGridViewTextBoxColumn.HeaderText = "CompDescription"
        Me.CompDescriptionDataGridViewTextBoxColumn.Name = "CompDescriptionDataGridViewTextBoxColumn"
        Me.CompDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        Me.CompDescriptionDataGridViewTextBoxColumn.Width = 112
        '
        'bsResultStatus
        '
        Me.bsResultStatus.DataMember = "refResultStatus"
        Me.bsResultStatus.DataSource = GetType(BL.RefTables)
        Me.bsResultStatus.Sort = "StatusKey"
        '
        'labResultStatus
        '
        Me.labResultStatus.AutoSize = True
        Me.labResultStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.labResultStatus.Location = New System.Drawing.Point(0, 0)
        Me.labResultStatus.Name = "labResultStatus"
        Me.labResultStatus.Size = New System.Drawing.Size(79, 13)
        Me.labResultStatus.TabIndex = 0
        Me.labResultStatus.Text = "refResultStatus"
        '
        'panHcapTypes
        '
        Me.panHcapTypes.Controls.Add(Me.dgvHcapTypes)
        Me.panHcapTypes.Controls.Add(Me.labHcapTypes)
        Me.panHcapTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panHcapTypes.Location = New System.Drawing.Point(678, 3)
        Me.panHcapTypes.Name = "panHcapTypes"
        Me.panHcapTypes.Size = New System.Drawing.Size(219, 364)
        Me.panHcapTypes.TabIndex = 3
        '
        'dgvHcapTypes
        '
        Me.dgvHcapTypes.AllowUserToAddRows = False
        Me.dgvHcapTypes.AllowUserToDeleteRows = False
        Me.dgvHcapTypes.AutoGenerateColumns = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHcapTypes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvHcapTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHcapTypes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HcapTypeKeyDataGridViewTextBoxColumn, Me.HcapTypeDescriptionDataGridViewTextBoxColumn})
        Me.dgvHcapTypes.DataSource = Me.bsHcapTypes
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHcapTypes.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvHcapTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHcapTypes.Location = New System.Drawing.Point(0, 13)
        Me.dgvHcapTypes.Name = "dgvHcapTypes"
        Me.dgvHcapTypes.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHcapTypes.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvHcapTypes.RowHeadersVisible = False
        Me.dgvHcapTypes.Size = New System.Drawing.Size(219, 351)
        Me.dgvHcapTypes.TabIndex = 1
        '
        'HcapTypeKeyDataGridViewTextBoxColumn
        '
        Me.HcapTypeKeyDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.HcapTypeKeyDataGridViewTextBoxColumn.DataPropertyName = "HcapTypeKey"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.HeaderText = "HcapTypeKey"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.Name = "HcapTypeKeyDataGridViewTextBoxColumn"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HcapTypeDescriptionDataGridViewTextBoxColumn
        '
        Me.HcapTypeDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HcapTypeDescriptionDataGridViewTextBoxColumn.DataPropertyName = "HcapTypeDescription"
        Me.HcapTypeDescriptionDataGridViewTextBoxColumn.HeaderText = "HcapTypeDescription"
        Me.HcapTypeDescriptionDataGridViewTextBoxColumn.Name = "HcapTypeDescriptionDataGridViewTextBoxColumn"
        Me.HcapTypeDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsHcapTypes
        '
        Me.bsHcapTypes.DataMember = "refHcapTypes"
        Me.bsHcapTypes.DataSource = GetType(BL.RefTables)
        Me.bsHcapTypes.Sort = "HcapTypeKey"
        '
        'labHcapTypes
        '
        Me.labHcapTypes.AutoSize = True
        Me.labHcapTypes.Dock = System.Windows.Forms.DockStyle.Top
        Me.labHcapTypes.Location = New System.Drawing.Point(0, 0)
        Me.labHcapTypes.Name = "labHcapTypes"
        Me.labHcapTypes.Size = New System.Drawing.Size(74, 13)
        Me.labHcapTypes.TabIndex = 0
        Me.labHcapTypes.Text = "refHcapTypes"
        '
        'panScoringSystem
        '
        Me.panScoringSystem.Controls.Add(Me.dgvScoringSystem)
        Me.panScoringSystem.Controls.Add(Me.labScoringSystem)
        Me.panScoringSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panScoringSystem.Location = New System.Drawing.Point(678, 373)
        Me.panScoringSystem.Name = "panScoringSystem"
        Me.panScoringSystem.Size = New System.Drawing.Size(219, 153)
        Me.panScoringSystem.TabIndex = 4
        '
        'dgvScoringSystem
        '
        Me.dgvScoringSystem.AllowUserToAddRows = False
        Me.dgvScoringSystem.AllowUserToDeleteRows = False
        Me.dgvScoringSystem.AutoGenerateColumns = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvScoringSystem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvScoringSystem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvScoringSystem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ScoreSystemKeyDataGridViewTextBoxColumn, Me.ScoreSystemNameDataGridViewTextBoxColumn})
        Me.dgvScoringSystem.DataSource = Me.bsScoringSystem
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvScoringSystem.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvScoringSystem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvScoringSystem.Location = New System.Drawing.Point(0, 13)
        Me.dgvScoringSystem.Name = "dgvScoringSystem"
        Me.dgvScoringSystem.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvScoringSystem.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvScoringSystem.RowHeadersVisible = False
        Me.dgvScoringSystem.Size = New System.Drawing.Size(219, 140)
        Me.dgvScoringSystem.TabIndex = 1
        '
        'ScoreSystemKeyDataGridViewTextBoxColumn
        '
        Me.ScoreSystemKeyDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ScoreSystemKeyDataGridViewTextBoxColumn.DataPropertyName = "ScoreSystemKey"
        Me.ScoreSystemKeyDataGridViewTextBoxColumn.HeaderText = "ScoreSystemKey"
        Me.ScoreSystemKeyDataGridViewTextBoxColumn.Name = "ScoreSystemKeyDataGridViewTextBoxColumn"
        Me.ScoreSystemKeyDataGridViewTextBoxColumn.ReadOnly = True
        Me.ScoreSystemKeyDataGridViewTextBoxColumn.Width = 112
        '
        'ScoreSystemNameDataGridViewTextBoxColumn
        '
        Me.ScoreSystemNameDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ScoreSystemNameDataGridViewTextBoxColumn.DataPropertyName = "ScoreSystemName"
        Me.ScoreSystemNameDataGridViewTextBoxColumn.HeaderText = "ScoreSystemName"
        Me.ScoreSystemNameDataGridViewTextBoxColumn.Name = "ScoreSystemNameDataGridViewTextBoxColumn"
        Me.ScoreSystemNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsScoringSystem
        '
        Me.bsScoringSystem.DataMember = "refScoringSystem"
        Me.bsScoringSystem.DataSource = GetType(BL.RefTables)
        Me.bsScoringSystem.Sort = "ScoreSystemKey"
        '
        'labScoringSystem
        '
        Me.labScoringSystem.AutoSize = True
        Me.labScoringSystem.Dock = System.Windows.Forms.DockStyle.Top
        Me.labScoringSystem.Location = New System.Drawing.Point(0, 0)
        Me.labScoringSystem.Name = "labScoringSystem"
        Me.labScoringSystem.Size = New System.Drawing.Size(89, 13)
        Me.labScoringSystem.TabIndex = 0
        Me.labScoringSystem.Text = "refScoringSystem"
        '
        'panRDGTypes
        '
        Me.panRDGTypes.Controls.Add(Me.dgvRDGTypes)
        Me.panRDGTypes.Controls.Add(Me.labRDGTypes)
        Me.panRDGTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panRDGTypes.Location = New System.Drawing.Point(3, 373)
        Me.panRDGTypes.Name = "panRDGTypes"
        Me.panRDGTypes.Size = New System.Drawing.Size(219, 153)
        Me.panRDGTypes.TabIndex = 5
        '
        'dgvRDGTypes
        '
        Me.dgvRDGTypes.AllowUserToAddRows = False
        Me.dgvRDGTypes.AllowUserToDeleteRows = False
        Me.dgvRDGTypes.AutoGenerateColumns = False
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRDGTypes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvRDGTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRDGTypes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RDGTypeKeyDataGridViewTextBoxColumn, Me.RDGTypeDescriptionDataGridViewTextBoxColumn})
        Me.dgvRDGTypes.DataSource = Me.bsRDGTypes
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRDGTypes.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvRDGTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRDGTypes.Location = New System.Drawing.Point(0, 13)
        Me.dgvRDGTypes.Name = "dgvRDGTypes"
        Me.dgvRDGTypes.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRDGTypes.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRDGTypes.RowHeadersVisible = False
        Me.dgvRDGTypes.Size = New System.Drawing.Size(219, 140)
        Me.dgvRDGTypes.TabIndex = 1
        '
        'RDGTypeKeyDataGridViewTextBoxColumn
        '
        Me.RDGTypeKeyDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.RDGTypeKeyDataGridViewTextBoxColumn.DataPropertyName = "RDGTypeKey"
        Me.RDGTypeKeyDataGridViewTextBoxColumn.HeaderText = "RDGTypeKey"
        Me.RDGTypeKeyDataGridViewTextBoxColumn.Name = "RDGTypeKeyDataGridViewTextBoxColumn"
        Me.RDGTypeKeyDataGridViewTextBoxColumn.ReadOnly = True
        Me.RDGTypeKeyDataGridViewTextBoxColumn.Width = 98
        '
        'RDGTypeDescriptionDataGridViewTextBoxColumn
        '
        Me.RDGTypeDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RDGTypeDescriptionDataGridViewTextBoxColumn.DataPropertyName = "RDGTypeDescription"
        Me.RDGTypeDescriptionDataGridViewTextBoxColumn.HeaderText = "RDGTypeDescription"
        Me.RDGTypeDescriptionDataGridViewTextBoxColumn.Name = "RDGTypeDescriptionDataGridViewTextBoxColumn"
        Me.RDGTypeDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsRDGTypes
        '
        Me.bsRDGTypes.DataMember = "refRDGTypes"
        Me.bsRDGTypes.DataSource = GetType(BL.RefTables)
        Me.bsRDGTypes.Sort = "RDGTypeKey"
        '
        'labRDGTypes
        '
        Me.labRDGTypes.AutoSize = True
        Me.labRDGTypes.Dock = System.Windows.Forms.DockStyle.Top
        Me.labRDGTypes.Location = New System.Drawing.Point(0, 0)
        Me.labRDGTypes.Name = "labRDGTypes"
        Me.labRDGTypes.Size = New System.Drawing.Size(72, 13)
        Me.labRDGTypes.TabIndex = 0
        Me.labRDGTypes.Text = "refRDGTypes"
        '
        'panScoreBaseDescription
        '
        Me.panScoreBaseDescription.Controls.Add(Me.dgvScoreBase)
        Me.panScoreBaseDescription.Controls.Add(Me.labScoreBaseDescription)
        Me.panScoreBaseDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panScoreBaseDescription.Location = New System.Drawing.Point(228, 373)
        Me.panScoreBaseDescription.Name = "panScoreBaseDescription"
        Me.panScoreBaseDescription.Size = New System.Drawing.Size(219, 153)
        Me.panScoreBaseDescription.TabIndex = 6
        '
        'dgvScoreBase
        '
        Me.dgvScoreBase.AllowUserToAddRows = False
        Me.dgvScoreBase.AllowUserToDeleteRows = False
        Me.dgvScoreBase.AutoGenerateColumns = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvScoreBase.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvScoreBase.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvScoreBase.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ScoreBaseKeyDataGridViewTextBoxColumn, Me.ScoreBaseDescriptionDataGridViewTextBoxColumn})
        Me.dgvScoreBase.DataSource = Me.bsScoreBaseDescription
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvScoreBase.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvScoreBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvScoreBase.Location = New System.Drawing.Point(0, 13)
        Me.dgvScoreBase.Name = "dgvScoreBase"
        Me.dgvScoreBase.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvScoreBase.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvScoreBase.RowHeadersVisible = False
        Me.dgvScoreBase.Size = New System.Drawing.Size(219, 140)
        Me.dgvScoreBase.TabIndex = 1
        '
        'ScoreBaseKeyDataGridViewTextBoxColumn
        '
        Me.ScoreBaseKeyDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ScoreBaseKeyDataGridViewTextBoxColumn.DataPropertyName = "ScoreBaseKey"
        Me.ScoreBaseKeyDataGridViewTextBoxColumn.HeaderText = "ScoreBaseKey"
        Me.ScoreBaseKeyDataGridViewTextBoxColumn.Name = "ScoreBaseKeyDataGridViewTextBoxColumn"
        Me.ScoreBaseKeyDataGridViewTextBoxColumn.ReadOnly = True
        Me.ScoreBaseKeyDataGridViewTextBoxColumn.Width = 102
        '
        'ScoreBaseDescriptionDataGridViewTextBoxColumn
        '
        Me.ScoreBaseDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ScoreBaseDescriptionDataGridViewTextBoxColumn.DataPropertyName = "ScoreBaseDescription"
        Me.ScoreBaseDescriptionDataGridViewTextBoxColumn.HeaderText = "ScoreBaseDescription"
        Me.ScoreBaseDescriptionDataGridViewTextBoxColumn.Name = "ScoreBaseDescriptionDataGridViewTextBoxColumn"
        Me.ScoreBaseDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsScoreBaseDescription
        '
        Me.bsScoreBaseDescription.DataMember = "refScoreBaseDescriptions"
        Me.bsScoreBaseDescription.DataSource = GetType(BL.RefTables)
        Me.bsScoreBaseDescription.Sort = "ScoreBaseKey"
        '
        'labScoreBaseDescription
        '
        Me.labScoreBaseDescription.AutoSize = True
        Me.labScoreBaseDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.labScoreBaseDescription.Location = New System.Drawing.Point(0, 0)
        Me.labScoreBaseDescription.Name = "labScoreBaseDescription"
        Me.labScoreBaseDescription.Size = New System.Drawing.Size(129, 13)
        Me.labScoreBaseDescription.TabIndex = 0
        Me.labScoreBaseDescription.Text = "refScoreBaseDescriptions"
        '
        'panCRSEmails
        '
        Me.panCRSEmails.Controls.Add(Me.dgvCRSEmails)
        Me.panCRSEmails.Controls.Add(Me.labCRSEmails)
        Me.panCRSEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panCRSEmails.Location = New System.Drawing.Point(453, 373)
        Me.panCRSEmails.Name = "panCRSEmails"
        Me.panCRSEmails.Size = New System.Drawing.Size(219, 153)
        Me.panCRSEmails.TabIndex = 7
        '
        'dgvCRSEmails
        '
        Me.dgvCRSEmails.AllowUserToAddRows = False
        Me.dgvCRSEmails.AllowUserToDeleteRows = False
        Me.dgvCRSEmails.AutoGenerateColumns = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCRSEmails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvCRSEmails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCRSEmails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CRSEmailKeyDataGridViewTextBoxColumn, Me.CRSEmailDescriptionDataGridViewTextBoxColumn})
        Me.dgvCRSEmails.DataSource = Me.bsCRSEmails
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCRSEmails.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvCRSEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCRSEmails.Location = New System.Drawing.Point(0, 13)
        Me.dgvCRSEmails.Name = "dgvCRSEmails"
        Me.dgvCRSEmails.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCRSEmails.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvCRSEmails.RowHeadersVisible = False
        Me.dgvCRSEmails.Size = New System.Drawing.Size(219, 140)
        Me.dgvCRSEmails.TabIndex = 1
        '
        'CRSEmailKeyDataGridViewTextBoxColumn
        '
        Me.CRSEmailKeyDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CRSEmailKeyDataGridViewTextBoxColumn.DataPropertyName = "CRSEmailKey"
        Me.CRSEmailKeyDataGridViewTextBoxColumn.HeaderText = "CRSEmailKey"
        Me.CRSEmailKeyDataGridViewTextBoxColumn.Name = "CRSEmailKeyDataGridViewTextBoxColumn"
        Me.CRSEmailKeyDataGridViewTextBoxColumn.ReadOnly = True
        Me.CRSEmailKeyDataGridViewTextBoxColumn.Width = 97
        '
        'CRSEmailDescriptionDataGridViewTextBoxColumn
        '
        Me.CRSEmailDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CRSEmailDescriptionDataGridViewTextBoxColumn.DataPropertyName = "CRSEmailDescription"
        Me.CRSEmailDescriptionDataGridViewTextBoxColumn.HeaderText = "CRSEmailDescription"
        Me.CRSEmailDescriptionDataGridViewTextBoxColumn.Name = "CRSEmailDescriptionDataGridViewTextBoxColumn"
        Me.CRSEmailDescriptionDataGridViewTextBoxColumn.ReadOnly = True
        '
        'bsCRSEmails
        '
        Me.bsCRSEmails.DataMember = "refCRSEmails"
        Me.bsCRSEmails.DataSource = GetType(BL.RefTables)
        Me.bsCRSEmails.Sort = "CRSEmailKey"
        '
        'labCRSEmails
        '
        Me.labCRSEmails.AutoSize = True
        Me.labCRSEmails.Dock = System.Windows.Forms.DockStyle.Top
        Me.labCRSEmails.Location = New System.Drawing.Point(0, 0)
        Me.labCRSEmails.Name = "labCRSEmails"
        Me.labCRSEmails.Size = New System.Drawing.Size(71, 13)
        Me.labCRSEmails.TabIndex = 0
        Me.labCRSEmails.Text = "refCRSEmails"
        '
        'Debug_RefTablesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(900, 554)
        Me.Controls.Add(Me.tlpOuter)
        Me.Name = "Debug_RefTablesForm"
        Me.Controls.SetChildIndex(Me.tlpOuter, 0)
        Me.tlpOuter.ResumeLayout(False)
        Me.pabRaceStatus.ResumeLayout(False)
        Me.pabRaceStatus.PerformLayout()
        CType(Me.dgvRaceStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRaceStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panResultStatus.ResumeLayout(False)
        Me.panResultStatus.PerformLayout()
        CType(Me.dgvResultStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsResultStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panHcapTypes.ResumeLayout(False)
        Me.panHcapTypes.PerformLayout()
        CType(Me.dgvHcapTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsHcapTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panScoringSystem.ResumeLayout(False)
        Me.panScoringSystem.PerformLayout()
        CType(Me.dgvScoringSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsScoringSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panRDGTypes.ResumeLayout(False)
        Me.panRDGTypes.PerformLayout()
        CType(Me.dgvRDGTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRDGTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panScoreBaseDescription.ResumeLayout(False)
        Me.panScoreBaseDescription.PerformLayout()
        CType(Me.dgvScoreBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsScoreBaseDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panCRSEmails.ResumeLayout(False)
        Me.panCRSEmails.PerformLayout()
        CType(Me.dgvCRSEmails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsCRSEmails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpOuter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bsResultStatus As System.Windows.Forms.BindingSource
    Friend WithEvents bsRaceStatus As System.Windows.Forms.BindingSource
    Friend WithEvents bsRDGTypes As System.Windows.Forms.BindingSource
    Friend WithEvents bsHcapTypes As System.Windows.Forms.BindingSource
    Friend WithEvents bsScoringSystem As System.Windows.Forms.BindingSource
    Friend WithEvents bsScoreBaseDescription As System.Windows.Forms.BindingSource
    Friend WithEvents bsCRSEmails As System.Windows.Forms.BindingSource
    Friend WithEvents pabRaceStatus As System.Windows.Forms.Panel
    Friend WithEvents dgvRaceStatus As System.Windows.Forms.DataGridView
    Friend WithEvents StatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents labRaceStatus As System.Windows.Forms.Label
    Friend WithEvents panResultStatus As System.Windows.Forms.Panel
    Friend WithEvents labResultStatus As System.Windows.Forms.Label
    Friend WithEvents panHcapTypes As System.Windows.Forms.Panel
    Friend WithEvents labHcapTypes As System.Windows.Forms.Label
    Friend WithEvents panScoringSystem As System.Windows.Forms.Panel
    Friend WithEvents labScoringSystem As System.Windows.Forms.Label
    Friend WithEvents panRDGTypes As System.Windows.Forms.Panel
    Friend WithEvents panScoreBaseDescription As System.Windows.Forms.Panel
    Friend WithEvents panCRSEmails As System.Windows.Forms.Panel
    Friend WithEvents labRDGTypes As System.Windows.Forms.Label
    Friend WithEvents labScoreBaseDescription As System.Windows.Forms.Label
    Friend WithEvents labCRSEmails As System.Windows.Forms.Label
    Friend WithEvents dgvResultStatus As System.Windows.Forms.DataGridView
    Friend WithEvents dgvHcapTypes As System.Windows.Forms.DataGridView
    Friend WithEvents HcapTypeKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HcapTypeDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvScoringSystem As System.Windows.Forms.DataGridView
    Friend WithEvents ScoreSystemKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScoreSystemNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvRDGTypes As System.Windows.Forms.DataGridView
    Friend WithEvents RDGTypeKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RDGTypeDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvScoreBase As System.Windows.Forms.DataGridView
    Friend WithEvents ScoreBaseKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScoreBaseDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvCRSEmails As System.Windows.Forms.DataGridView
    Friend WithEvents CRSEmailKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CRSEmailDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShortDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LongDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
