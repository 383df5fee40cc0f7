<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnalyseHandicapsSummaryForm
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bsHcapTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.bsAnalyseHcaps_Summary = New System.Windows.Forms.BindingSource(Me.components)
        Me.TempTables = New RENDALOR.TALTETO.BL.TempTables()
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox()
        Me.dgvSummary = New System.Windows.Forms.DataGridView()
        Me.HcapTypeKeyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeriesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Races_Sailed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRaces_Valid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colReview = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.msAnalyseHcaps = New System.Windows.Forms.MenuStrip()
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFilterBySeries = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.bsHcapTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsAnalyseHcaps_Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msAnalyseHcaps.SuspendLayout()
        Me.SuspendLayout()
        '
        'bsHcapTypes
        '
        Me.bsHcapTypes.AllowNew = False
        Me.bsHcapTypes.DataMember = "refHcapTypes"
        Me.bsHcapTypes.DataSource = GetType(RENDALOR.TALTETO.BL.RefTables)
        '
        'bsAnalyseHcaps_Summary
        '
        Me.bsAnalyseHcaps_Summary.AllowNew = False
        Me.bsAnalyseHcaps_Summary.DataMember = "tblSummary"
        Me.bsAnalyseHcaps_Summary.DataSource = GetType(RENDALOR.TALTETO.AnalyseHcaps.HcapDB)
        '
        'TempTables
        '
        Me.TempTables.DataSetName = "TempTables"
        Me.TempTables.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Top
        Me.rtbInstructions.Location = New System.Drawing.Point(0, 24)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(809, 91)
        Me.rtbInstructions.TabIndex = 0
        Me.rtbInstructions.Text = ""
        '
        'dgvSummary
        '
        Me.dgvSummary.AllowUserToAddRows = False
        Me.dgvSummary.AllowUserToDeleteRows = False
        Me.dgvSummary.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvSummary.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSummary.AutoGenerateColumns = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HcapTypeKeyDataGridViewTextBoxColumn, Me.ClassesDataGridViewTextBoxColumn, Me.SeriesDataGridViewTextBoxColumn, Me.Races_Sailed, Me.colRaces_Valid, Me.colReview})
        Me.dgvSummary.DataSource = Me.bsAnalyseHcaps_Summary
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSummary.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSummary.Location = New System.Drawing.Point(0, 115)
        Me.dgvSummary.Name = "dgvSummary"
        Me.dgvSummary.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvSummary.RowHeadersVisible = False
        Me.dgvSummary.Size = New System.Drawing.Size(809, 410)
        Me.dgvSummary.TabIndex = 1
        '
        'HcapTypeKeyDataGridViewTextBoxColumn
        '
        Me.HcapTypeKeyDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.HcapTypeKeyDataGridViewTextBoxColumn.DataPropertyName = "HcapTypeName"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.HeaderText = "Hcap type"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.Name = "HcapTypeKeyDataGridViewTextBoxColumn"
        Me.HcapTypeKeyDataGridViewTextBoxColumn.ReadOnly = True
        Me.HcapTypeKeyDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HcapTypeKeyDataGridViewTextBoxColumn.Width = 81
        '
        'ClassesDataGridViewTextBoxColumn
        '
        Me.ClassesDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ClassesDataGridViewTextBoxColumn.DataPropertyName = "Classes"
        Me.ClassesDataGridViewTextBoxColumn.HeaderText = "Classes"
        Me.ClassesDataGridViewTextBoxColumn.Name = "ClassesDataGridViewTextBoxColumn"
        Me.ClassesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SeriesDataGridViewTextBoxColumn
        '
        Me.SeriesDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.SeriesDataGridViewTextBoxColumn.DataPropertyName = "Series"
        Me.SeriesDataGridViewTextBoxColumn.HeaderText = "Series"
        Me.SeriesDataGridViewTextBoxColumn.Name = "SeriesDataGridViewTextBoxColumn"
        Me.SeriesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Races_Sailed
        '
        Me.Races_Sailed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Races_Sailed.DataPropertyName = "Races_Sailed"
        Me.Races_Sailed.HeaderText = "Races sailed"
        Me.Races_Sailed.Name = "Races_Sailed"
        Me.Races_Sailed.ReadOnly = True
        '
        'colRaces_Valid
        '
        Me.colRaces_Valid.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colRaces_Valid.DataPropertyName = "Races_Valid"
        Me.colRaces_Valid.HeaderText = "Valid races"
        Me.colRaces_Valid.Name = "colRaces_Valid"
        Me.colRaces_Valid.ReadOnly = True
        '
        'colReview
        '
        Me.colReview.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colReview.HeaderText = "Review"
        Me.colReview.Name = "colReview"
        Me.colReview.ReadOnly = True
        Me.colReview.Text = "Review"
        Me.colReview.ToolTipText = "Review these races and exclude any that are not valid"
        Me.colReview.UseColumnTextForButtonValue = True
        Me.colReview.Width = 49
        '
        'msAnalyseHcaps
        '
        Me.msAnalyseHcaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msAnalyseHcaps.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose, Me.miFilter})
        Me.msAnalyseHcaps.Location = New System.Drawing.Point(0, 0)
        Me.msAnalyseHcaps.Name = "msAnalyseHcaps"
        Me.msAnalyseHcaps.Size = New System.Drawing.Size(809, 24)
        Me.msAnalyseHcaps.TabIndex = 2
        Me.msAnalyseHcaps.Text = "Filter"
        Me.msAnalyseHcaps.Visible = False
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
        'miFilter
        '
        Me.miFilter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiFilterBySeries})
        Me.miFilter.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miFilter.MergeIndex = 2
        Me.miFilter.Name = "miFilter"
        Me.miFilter.Size = New System.Drawing.Size(49, 20)
        Me.miFilter.Text = "Filter"
        '
        'msiFilterBySeries
        '
        Me.msiFilterBySeries.Name = "msiFilterBySeries"
        Me.msiFilterBySeries.Size = New System.Drawing.Size(228, 22)
        Me.msiFilterBySeries.Text = "Choose series to analyse"
        '
        'AnalyseHandicapsSummaryForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(809, 550)
        Me.Controls.Add(Me.dgvSummary)
        Me.Controls.Add(Me.rtbInstructions)
        Me.Controls.Add(Me.msAnalyseHcaps)
        Me.MainMenuStrip = Me.msAnalyseHcaps
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "AnalyseHandicapsSummaryForm"
        Me.Controls.SetChildIndex(Me.msAnalyseHcaps, 0)
        Me.Controls.SetChildIndex(Me.rtbInstructions, 0)
        Me.Controls.SetChildIndex(Me.dgvSummary, 0)
        CType(Me.bsHcapTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsAnalyseHcaps_Summary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msAnalyseHcaps.ResumeLayout(False)
        Me.msAnalyseHcaps.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsAnalyseHcaps_Summary As System.Windows.Forms.BindingSource
    Friend WithEvents TempTables As RENDALOR.TALTETO.BL.TempTables
    Friend WithEvents bsHcapTypes As System.Windows.Forms.BindingSource
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents dgvSummary As System.Windows.Forms.DataGridView
    Friend WithEvents HcapTypeKeyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClassesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Races_Sailed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRaces_Valid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colReview As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents msAnalyseHcaps As System.Windows.Forms.MenuStrip
    Friend WithEvents miFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiFilterBySeries As System.Windows.Forms.ToolStripMenuItem
End Class
