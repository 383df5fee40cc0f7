<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminReviewByDateForm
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bsRacesByDate = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvReviewBydate = New System.Windows.Forms.DataGridView()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colScheduled = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSailed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCancelled = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStillToSail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colReview = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colValidate = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colCancel = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colPrint = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.msOutput = New System.Windows.Forms.MenuStrip()
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiIncludeTandem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiRaceSchedule = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintRaceSchedule = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebRaceSchedule = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelRaceSchedule = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.bsRacesByDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvReviewBydate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvReviewBydate
        '
        Me.dgvReviewBydate.AllowUserToAddRows = False
        Me.dgvReviewBydate.AllowUserToDeleteRows = False
        Me.dgvReviewBydate.AllowUserToResizeRows = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvReviewBydate.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReviewBydate.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvReviewBydate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReviewBydate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDate, Me.colRO, Me.colScheduled, Me.colSailed, Me.colCancelled, Me.colStillToSail, Me.colReview, Me.colValidate, Me.colCancel, Me.colPrint})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReviewBydate.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgvReviewBydate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReviewBydate.Location = New System.Drawing.Point(0, 0)
        Me.dgvReviewBydate.Name = "dgvReviewBydate"
        Me.dgvReviewBydate.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReviewBydate.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.dgvReviewBydate.RowHeadersVisible = False
        Me.dgvReviewBydate.Size = New System.Drawing.Size(844, 503)
        Me.dgvReviewBydate.TabIndex = 0
        '
        'colDate
        '
        Me.colDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colDate.DataPropertyName = "thisDate"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.Format = "D"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.colDate.DefaultCellStyle = DataGridViewCellStyle25
        Me.colDate.HeaderText = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        Me.colDate.Width = 55
        '
        'colRO
        '
        Me.colRO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRO.DataPropertyName = "RO"
        Me.colRO.HeaderText = "Race Officer"
        Me.colRO.Name = "colRO"
        Me.colRO.ReadOnly = True
        Me.colRO.ToolTipText = "Race officer on the day"
        Me.colRO.Width = 85
        '
        'colScheduled
        '
        Me.colScheduled.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colScheduled.DataPropertyName = "Scheduled"
        Me.colScheduled.HeaderText = "Races scheduled"
        Me.colScheduled.Name = "colScheduled"
        Me.colScheduled.ReadOnly = True
        Me.colScheduled.ToolTipText = "Races on the race schedule page"
        '
        'colSailed
        '
        Me.colSailed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSailed.DataPropertyName = "Sailed"
        Me.colSailed.HeaderText = "Races sailed"
        Me.colSailed.Name = "colSailed"
        Me.colSailed.ReadOnly = True
        Me.colSailed.ToolTipText = "Races sailed that have some results"
        '
        'colCancelled
        '
        Me.colCancelled.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCancelled.DataPropertyName = "Cancelled"
        Me.colCancelled.HeaderText = "Races abandoned or cancelled"
        Me.colCancelled.Name = "colCancelled"
        Me.colCancelled.ReadOnly = True
        Me.colCancelled.ToolTipText = "Races that are permanently cancelled or were abandoned part way through"
        '
        'colStillToSail
        '
        Me.colStillToSail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colStillToSail.DataPropertyName = "StillToSail"
        Me.colStillToSail.HeaderText = "Races still to sail"
        Me.colStillToSail.Name = "colStillToSail"
        Me.colStillToSail.ReadOnly = True
        Me.colStillToSail.ToolTipText = "Races in the schedule that have not been sailed yet"
        '
        'colReview
        '
        Me.colReview.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colReview.HeaderText = "Review"
        Me.colReview.Name = "colReview"
        Me.colReview.ReadOnly = True
        Me.colReview.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colReview.Text = "Review"
        Me.colReview.ToolTipText = "See the results of each of the races scheduled"
        Me.colReview.UseColumnTextForButtonValue = True
        Me.colReview.Width = 49
        '
        'colValidate
        '
        Me.colValidate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colValidate.HeaderText = "Validate"
        Me.colValidate.Name = "colValidate"
        Me.colValidate.ReadOnly = True
        Me.colValidate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colValidate.Text = "Validate"
        Me.colValidate.ToolTipText = "Validate sailed races up to this date."
        Me.colValidate.UseColumnTextForButtonValue = True
        Me.colValidate.Width = 51
        '
        'colCancel
        '
        Me.colCancel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colCancel.HeaderText = "Cancel"
        Me.colCancel.Name = "colCancel"
        Me.colCancel.ReadOnly = True
        Me.colCancel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colCancel.Text = "Cancel"
        Me.colCancel.ToolTipText = "Cancel unsailed races up to this date."
        Me.colCancel.UseColumnTextForButtonValue = True
        Me.colCancel.Width = 46
        '
        'colPrint
        '
        Me.colPrint.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colPrint.HeaderText = "Print"
        Me.colPrint.Name = "colPrint"
        Me.colPrint.ReadOnly = True
        Me.colPrint.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colPrint.Text = "Print"
        Me.colPrint.ToolTipText = "Print all results for this date"
        Me.colPrint.UseColumnTextForButtonValue = True
        Me.colPrint.Width = 34
        '
        'msOutput
        '
        Me.msOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msOutput.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose, Me.miOptions, Me.miOutput})
        Me.msOutput.Location = New System.Drawing.Point(0, 0)
        Me.msOutput.Name = "msOutput"
        Me.msOutput.Size = New System.Drawing.Size(844, 24)
        Me.msOutput.TabIndex = 1
        Me.msOutput.Text = "MenuStrip1"
        Me.msOutput.Visible = False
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
        'miOptions
        '
        Me.miOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiIncludeTandem})
        Me.miOptions.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOptions.MergeIndex = 2
        Me.miOptions.Name = "miOptions"
        Me.miOptions.Size = New System.Drawing.Size(66, 20)
        Me.miOptions.Text = "Options"
        '
        'msiIncludeTandem
        '
        Me.msiIncludeTandem.Checked = True
        Me.msiIncludeTandem.CheckOnClick = True
        Me.msiIncludeTandem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.msiIncludeTandem.Name = "msiIncludeTandem"
        Me.msiIncludeTandem.Size = New System.Drawing.Size(204, 22)
        Me.msiIncludeTandem.Text = "Include tandem races"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiRaceSchedule})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 3
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(88, 20)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiRaceSchedule
        '
        Me.msiRaceSchedule.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintRaceSchedule, Me.mssiWebRaceSchedule, Me.mssiExcelRaceSchedule})
        Me.msiRaceSchedule.Name = "msiRaceSchedule"
        Me.msiRaceSchedule.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.msiRaceSchedule.Size = New System.Drawing.Size(233, 22)
        Me.msiRaceSchedule.Text = "Print race schedule"
        '
        'mssiPrintRaceSchedule
        '
        Me.mssiPrintRaceSchedule.Name = "mssiPrintRaceSchedule"
        Me.mssiPrintRaceSchedule.Size = New System.Drawing.Size(197, 22)
        Me.mssiPrintRaceSchedule.Text = "Print race schedule"
        '
        'mssiWebRaceSchedule
        '
        Me.mssiWebRaceSchedule.Name = "mssiWebRaceSchedule"
        Me.mssiWebRaceSchedule.Size = New System.Drawing.Size(197, 22)
        Me.mssiWebRaceSchedule.Text = "Web race schedule"
        '
        'mssiExcelRaceSchedule
        '
        Me.mssiExcelRaceSchedule.Name = "mssiExcelRaceSchedule"
        Me.mssiExcelRaceSchedule.Size = New System.Drawing.Size(197, 22)
        Me.mssiExcelRaceSchedule.Text = "Excel race schedule"
        '
        'AdminReviewByDateForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(844, 528)
        Me.Controls.Add(Me.dgvReviewBydate)
        Me.Controls.Add(Me.msOutput)
        Me.MainMenuStrip = Me.msOutput
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "AdminReviewByDateForm"
        Me.Text = "Review by date"
        Me.Controls.SetChildIndex(Me.msOutput, 0)
        Me.Controls.SetChildIndex(Me.dgvReviewBydate, 0)
        CType(Me.bsRacesByDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvReviewBydate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msOutput.ResumeLayout(False)
        Me.msOutput.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsRacesByDate As System.Windows.Forms.BindingSource
    Friend WithEvents DateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvReviewBydate As System.Windows.Forms.DataGridView
    Friend WithEvents msOutput As System.Windows.Forms.MenuStrip
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRaceSchedule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintRaceSchedule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebRaceSchedule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelRaceSchedule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiIncludeTandem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colScheduled As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSailed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCancelled As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStillToSail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colReview As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colValidate As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colCancel As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colPrint As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
End Class
