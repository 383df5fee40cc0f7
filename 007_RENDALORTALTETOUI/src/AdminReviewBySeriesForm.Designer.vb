<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminReviewBySeriesForm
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
        Me.dgvSeries = New System.Windows.Forms.DataGridView
        Me.colSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSeries = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFirstStart = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLastStart = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRacesSailed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRacescancelled = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRacesToBeSailed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colReview = New System.Windows.Forms.DataGridViewButtonColumn
        Me.msReviewBySeries = New System.Windows.Forms.MenuStrip
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem
        Me.miView = New System.Windows.Forms.ToolStripMenuItem
        Me.msiFilterByClass = New System.Windows.Forms.ToolStripMenuItem
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSeriesStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintSeriesStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebSeriesStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelSeriesStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSeriesWinners = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintSeriesWinners = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebSeriesWinners = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelSeriesWinners = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.fbdFolderForWebsite = New System.Windows.Forms.FolderBrowserDialog
        Me.msiSendEmail = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msReviewBySeries.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvSeries
        '
        Me.dgvSeries.AllowUserToAddRows = False
        Me.dgvSeries.AllowUserToDeleteRows = False
        Me.dgvSeries.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvSeries.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSeries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSeries.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelected, Me.colClass, Me.colSeries, Me.colFirstStart, Me.colLastStart, Me.colRacesSailed, Me.colRacescancelled, Me.colRacesToBeSailed, Me.colReview})
        Me.dgvSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSeries.Location = New System.Drawing.Point(0, 24)
        Me.dgvSeries.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvSeries.Name = "dgvSeries"
        Me.dgvSeries.RowHeadersVisible = False
        Me.dgvSeries.Size = New System.Drawing.Size(681, 460)
        Me.dgvSeries.TabIndex = 0
        '
        'colSelected
        '
        Me.colSelected.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colSelected.HeaderText = "Select"
        Me.colSelected.Name = "colSelected"
        Me.colSelected.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSelected.ToolTipText = "Select this series to make a web site"
        Me.colSelected.Width = 43
        '
        'colClass
        '
        Me.colClass.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colClass.FillWeight = 50.0!
        Me.colClass.HeaderText = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.ReadOnly = True
        Me.colClass.ToolTipText = "Racing class for this series"
        '
        'colSeries
        '
        Me.colSeries.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSeries.FillWeight = 50.0!
        Me.colSeries.HeaderText = "Series"
        Me.colSeries.Name = "colSeries"
        Me.colSeries.ReadOnly = True
        Me.colSeries.ToolTipText = "Name of the series"
        '
        'colFirstStart
        '
        Me.colFirstStart.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle2.Format = "g"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colFirstStart.DefaultCellStyle = DataGridViewCellStyle2
        Me.colFirstStart.HeaderText = "First start"
        Me.colFirstStart.Name = "colFirstStart"
        Me.colFirstStart.ReadOnly = True
        Me.colFirstStart.ToolTipText = "Time the first race in the series starts"
        Me.colFirstStart.Width = 74
        '
        'colLastStart
        '
        Me.colLastStart.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle3.Format = "g"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.colLastStart.DefaultCellStyle = DataGridViewCellStyle3
        Me.colLastStart.HeaderText = "Last start"
        Me.colLastStart.Name = "colLastStart"
        Me.colLastStart.ReadOnly = True
        Me.colLastStart.ToolTipText = "Time the last race in the series starts"
        Me.colLastStart.Width = 75
        '
        'colRacesSailed
        '
        Me.colRacesSailed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacesSailed.DefaultCellStyle = DataGridViewCellStyle4
        Me.colRacesSailed.HeaderText = "Sailed"
        Me.colRacesSailed.Name = "colRacesSailed"
        Me.colRacesSailed.ReadOnly = True
        Me.colRacesSailed.ToolTipText = "Number of races in this series that have been sailed"
        Me.colRacesSailed.Width = 61
        '
        'colRacescancelled
        '
        Me.colRacescancelled.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacescancelled.DefaultCellStyle = DataGridViewCellStyle5
        Me.colRacescancelled.HeaderText = "Cancelled"
        Me.colRacescancelled.Name = "colRacescancelled"
        Me.colRacescancelled.ReadOnly = True
        Me.colRacescancelled.ToolTipText = "Number of races in this series that have been cancelled or abandoned"
        Me.colRacescancelled.Width = 79
        '
        'colRacesToBeSailed
        '
        Me.colRacesToBeSailed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacesToBeSailed.DefaultCellStyle = DataGridViewCellStyle6
        Me.colRacesToBeSailed.HeaderText = "To be sailed"
        Me.colRacesToBeSailed.Name = "colRacesToBeSailed"
        Me.colRacesToBeSailed.ReadOnly = True
        Me.colRacesToBeSailed.ToolTipText = "Number of races in this series that still have not been sailed"
        Me.colRacesToBeSailed.Width = 90
        '
        'colReview
        '
        Me.colReview.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colReview.HeaderText = "Review"
        Me.colReview.Name = "colReview"
        Me.colReview.Text = "Review"
        Me.colReview.ToolTipText = "Review the results of this series"
        Me.colReview.UseColumnTextForButtonValue = True
        Me.colReview.Width = 49
        '
        'msReviewBySeries
        '
        Me.msReviewBySeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msReviewBySeries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose, Me.miView, Me.miOutput})
        Me.msReviewBySeries.Location = New System.Drawing.Point(0, 0)
        Me.msReviewBySeries.Name = "msReviewBySeries"
        Me.msReviewBySeries.Size = New System.Drawing.Size(681, 24)
        Me.msReviewBySeries.TabIndex = 1
        Me.msReviewBySeries.Text = "MenuStrip1"
        Me.msReviewBySeries.Visible = False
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
        'miView
        '
        Me.miView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiFilterByClass})
        Me.miView.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miView.MergeIndex = 2
        Me.miView.Name = "miView"
        Me.miView.Size = New System.Drawing.Size(49, 20)
        Me.miView.Text = "View"
        '
        'msiFilterByClass
        '
        Me.msiFilterByClass.Checked = True
        Me.msiFilterByClass.CheckOnClick = True
        Me.msiFilterByClass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.msiFilterByClass.Name = "msiFilterByClass"
        Me.msiFilterByClass.Size = New System.Drawing.Size(266, 22)
        Me.msiFilterByClass.Text = "Only series for selected classes"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiSeriesStatus, Me.msiSeriesWinners, Me.msiSendEmail})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 3
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(88, 20)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiSeriesStatus
        '
        Me.msiSeriesStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintSeriesStatus, Me.mssiWebSeriesStatus, Me.mssiExcelSeriesStatus})
        Me.msiSeriesStatus.Name = "msiSeriesStatus"
        Me.msiSeriesStatus.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.msiSeriesStatus.Size = New System.Drawing.Size(248, 22)
        Me.msiSeriesStatus.Text = "Series status"
        '
        'mssiPrintSeriesStatus
        '
        Me.mssiPrintSeriesStatus.Name = "mssiPrintSeriesStatus"
        Me.mssiPrintSeriesStatus.Size = New System.Drawing.Size(187, 22)
        Me.mssiPrintSeriesStatus.Text = "Print series status"
        '
        'mssiWebSeriesStatus
        '
        Me.mssiWebSeriesStatus.Name = "mssiWebSeriesStatus"
        Me.mssiWebSeriesStatus.Size = New System.Drawing.Size(187, 22)
        Me.mssiWebSeriesStatus.Text = "Web series status"
        '
        'mssiExcelSeriesStatus
        '
        Me.mssiExcelSeriesStatus.Name = "mssiExcelSeriesStatus"
        Me.mssiExcelSeriesStatus.Size = New System.Drawing.Size(187, 22)
        Me.mssiExcelSeriesStatus.Text = "Excel series status"
        '
        'msiSeriesWinners
        '
        Me.msiSeriesWinners.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintSeriesWinners, Me.mssiWebSeriesWinners, Me.mssiExcelSeriesWinners})
        Me.msiSeriesWinners.Name = "msiSeriesWinners"
        Me.msiSeriesWinners.Size = New System.Drawing.Size(248, 22)
        Me.msiSeriesWinners.Text = "Series winners"
        '
        'mssiPrintSeriesWinners
        '
        Me.mssiPrintSeriesWinners.Name = "mssiPrintSeriesWinners"
        Me.mssiPrintSeriesWinners.Size = New System.Drawing.Size(197, 22)
        Me.mssiPrintSeriesWinners.Text = "Print series winners"
        '
        'mssiWebSeriesWinners
        '
        Me.mssiWebSeriesWinners.Name = "mssiWebSeriesWinners"
        Me.mssiWebSeriesWinners.Size = New System.Drawing.Size(197, 22)
        Me.mssiWebSeriesWinners.Text = "Web series winners"
        '
        'mssiExcelSeriesWinners
        '
        Me.mssiExcelSeriesWinners.Name = "mssiExcelSeriesWinners"
        Me.mssiExcelSeriesWinners.Size = New System.Drawing.Size(197, 22)
        Me.mssiExcelSeriesWinners.Text = "Excel series winners"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Class"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Racing class for this series"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Series"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Name of the series"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Format = "g"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "First start"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Time the first race in the series starts"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Format = "g"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn4.HeaderText = "Last start"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Time the last race in the series starts"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn5.HeaderText = "Sailed"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ToolTipText = "Number of races in this series that have been sailed"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cancelled"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Number of races in this series that have been cancelled or abandoned"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn7.HeaderText = "To be sailed"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Number of races in this series that still have not been sailed"
        '
        'fbdFolderForWebsite
        '
        Me.fbdFolderForWebsite.Description = "Select a folder to put your web pages into"
        '
        'msiSendEmail
        '
        Me.msiSendEmail.Name = "msiSendEmail"
        Me.msiSendEmail.Size = New System.Drawing.Size(248, 22)
        Me.msiSendEmail.Text = "Send an email to participants"
        '
        'AdminReviewBySeriesForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(681, 509)
        Me.Controls.Add(Me.dgvSeries)
        Me.Controls.Add(Me.msReviewBySeries)
        Me.MainMenuStrip = Me.msReviewBySeries
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "AdminReviewBySeriesForm"
        Me.Text = "Review by series"
        Me.Controls.SetChildIndex(Me.msReviewBySeries, 0)
        Me.Controls.SetChildIndex(Me.dgvSeries, 0)
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msReviewBySeries.ResumeLayout(False)
        Me.msReviewBySeries.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvSeries As System.Windows.Forms.DataGridView
    Friend WithEvents msReviewBySeries As System.Windows.Forms.MenuStrip
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSeriesStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fbdFolderForWebsite As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents miView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiFilterByClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintSeriesStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebSeriesStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelSeriesStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSeriesWinners As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintSeriesWinners As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebSeriesWinners As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelSeriesWinners As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSeries As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFirstStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLastStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacesSailed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacescancelled As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacesToBeSailed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colReview As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSendEmail As System.Windows.Forms.ToolStripMenuItem
End Class
