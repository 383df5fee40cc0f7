<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SR_UploadForm2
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlpOuter = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvSeries = New System.Windows.Forms.DataGridView()
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSeries = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFirstStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLastStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRacesSailed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRacescancelled = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRacesToBeSailed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSR = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox()
        Me.labProgress = New System.Windows.Forms.Label()
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.msSailracer = New System.Windows.Forms.MenuStrip()
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkUseKnownSailRacerEvent = New System.Windows.Forms.CheckBox()
        Me.tlpOuter.SuspendLayout()
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msSailracer.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpOuter
        '
        Me.tlpOuter.ColumnCount = 4
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOuter.Controls.Add(Me.dgvSeries, 0, 2)
        Me.tlpOuter.Controls.Add(Me.rtbInstructions, 0, 0)
        Me.tlpOuter.Controls.Add(Me.labProgress, 0, 3)
        Me.tlpOuter.Controls.Add(Me.pbProgress, 2, 3)
        Me.tlpOuter.Controls.Add(Me.chkUseKnownSailRacerEvent, 0, 1)
        Me.tlpOuter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOuter.Location = New System.Drawing.Point(0, 0)
        Me.tlpOuter.Name = "tlpOuter"
        Me.tlpOuter.RowCount = 4
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpOuter.Size = New System.Drawing.Size(1090, 635)
        Me.tlpOuter.TabIndex = 1
        '
        'dgvSeries
        '
        Me.dgvSeries.AllowUserToAddRows = False
        Me.dgvSeries.AllowUserToDeleteRows = False
        Me.dgvSeries.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvSeries.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSeries.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSeries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSeries.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colClass, Me.colSeries, Me.colFirstStart, Me.colLastStart, Me.colRacesSailed, Me.colRacescancelled, Me.colRacesToBeSailed, Me.colSR})
        Me.tlpOuter.SetColumnSpan(Me.dgvSeries, 4)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSeries.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSeries.Location = New System.Drawing.Point(2, 102)
        Me.dgvSeries.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvSeries.MultiSelect = False
        Me.dgvSeries.Name = "dgvSeries"
        Me.dgvSeries.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSeries.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSeries.RowHeadersVisible = False
        Me.dgvSeries.ShowEditingIcon = False
        Me.dgvSeries.Size = New System.Drawing.Size(1086, 511)
        Me.dgvSeries.TabIndex = 5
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
        DataGridViewCellStyle5.Format = "g"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colFirstStart.DefaultCellStyle = DataGridViewCellStyle5
        Me.colFirstStart.HeaderText = "First start"
        Me.colFirstStart.Name = "colFirstStart"
        Me.colFirstStart.ReadOnly = True
        Me.colFirstStart.ToolTipText = "Time the first race in the series starts"
        Me.colFirstStart.Width = 74
        '
        'colLastStart
        '
        Me.colLastStart.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle6.Format = "g"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.colLastStart.DefaultCellStyle = DataGridViewCellStyle6
        Me.colLastStart.HeaderText = "Last start"
        Me.colLastStart.Name = "colLastStart"
        Me.colLastStart.ReadOnly = True
        Me.colLastStart.ToolTipText = "Time the last race in the series starts"
        Me.colLastStart.Width = 75
        '
        'colRacesSailed
        '
        Me.colRacesSailed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacesSailed.DefaultCellStyle = DataGridViewCellStyle7
        Me.colRacesSailed.HeaderText = "Sailed"
        Me.colRacesSailed.Name = "colRacesSailed"
        Me.colRacesSailed.ReadOnly = True
        Me.colRacesSailed.ToolTipText = "Number of races in this series that have been sailed"
        Me.colRacesSailed.Width = 61
        '
        'colRacescancelled
        '
        Me.colRacescancelled.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacescancelled.DefaultCellStyle = DataGridViewCellStyle8
        Me.colRacescancelled.HeaderText = "Cancelled"
        Me.colRacescancelled.Name = "colRacescancelled"
        Me.colRacescancelled.ReadOnly = True
        Me.colRacescancelled.ToolTipText = "Number of races in this series that have been cancelled or abandoned"
        Me.colRacescancelled.Width = 79
        '
        'colRacesToBeSailed
        '
        Me.colRacesToBeSailed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacesToBeSailed.DefaultCellStyle = DataGridViewCellStyle9
        Me.colRacesToBeSailed.HeaderText = "To be sailed"
        Me.colRacesToBeSailed.Name = "colRacesToBeSailed"
        Me.colRacesToBeSailed.ReadOnly = True
        Me.colRacesToBeSailed.ToolTipText = "Number of races in this series that still have not been sailed"
        Me.colRacesToBeSailed.Width = 90
        '
        'colSR
        '
        Me.colSR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSR.HeaderText = "Sail Racer"
        Me.colSR.Name = "colSR"
        Me.colSR.ReadOnly = True
        Me.colSR.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSR.Text = "Upload"
        Me.colSR.ToolTipText = "Upload the results of this series to the Sail Racer web site"
        Me.colSR.UseColumnTextForButtonValue = True
        Me.colSR.Width = 62
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpOuter.SetColumnSpan(Me.rtbInstructions, 4)
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructions.Location = New System.Drawing.Point(3, 3)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(1084, 69)
        Me.rtbInstructions.TabIndex = 0
        Me.rtbInstructions.Text = ""
        '
        'labProgress
        '
        Me.labProgress.AutoSize = True
        Me.tlpOuter.SetColumnSpan(Me.labProgress, 2)
        Me.labProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labProgress.Location = New System.Drawing.Point(3, 615)
        Me.labProgress.Name = "labProgress"
        Me.labProgress.Size = New System.Drawing.Size(539, 20)
        Me.labProgress.TabIndex = 6
        Me.labProgress.Text = "Uploading to ..."
        Me.labProgress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.labProgress.Visible = False
        '
        'pbProgress
        '
        Me.tlpOuter.SetColumnSpan(Me.pbProgress, 2)
        Me.pbProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbProgress.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.pbProgress.Location = New System.Drawing.Point(548, 618)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(539, 14)
        Me.pbProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbProgress.TabIndex = 7
        Me.pbProgress.Visible = False
        '
        'msSailracer
        '
        Me.msSailracer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msSailracer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose})
        Me.msSailracer.Location = New System.Drawing.Point(0, 0)
        Me.msSailracer.Name = "msSailracer"
        Me.msSailracer.Size = New System.Drawing.Size(1090, 24)
        Me.msSailracer.TabIndex = 3
        Me.msSailracer.Text = "Sail Racer"
        Me.msSailracer.Visible = False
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
        'chkUseKnownSailRacerEvent
        '
        Me.chkUseKnownSailRacerEvent.AutoSize = True
        Me.tlpOuter.SetColumnSpan(Me.chkUseKnownSailRacerEvent, 4)
        Me.chkUseKnownSailRacerEvent.Location = New System.Drawing.Point(3, 78)
        Me.chkUseKnownSailRacerEvent.Name = "chkUseKnownSailRacerEvent"
        Me.chkUseKnownSailRacerEvent.Size = New System.Drawing.Size(162, 17)
        Me.chkUseKnownSailRacerEvent.TabIndex = 9
        Me.chkUseKnownSailRacerEvent.Text = "Use known Sail Racer event"
        Me.chkUseKnownSailRacerEvent.UseVisualStyleBackColor = True
        '
        'SR_UploadForm2
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(1090, 660)
        Me.Controls.Add(Me.tlpOuter)
        Me.Controls.Add(Me.msSailracer)
        Me.MainMenuStrip = Me.msSailracer
        Me.Name = "SR_UploadForm2"
        Me.Controls.SetChildIndex(Me.msSailracer, 0)
        Me.Controls.SetChildIndex(Me.tlpOuter, 0)
        Me.tlpOuter.ResumeLayout(False)
        Me.tlpOuter.PerformLayout()
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msSailracer.ResumeLayout(False)
        Me.msSailracer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpOuter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents dgvSeries As System.Windows.Forms.DataGridView
    Friend WithEvents labProgress As System.Windows.Forms.Label
    Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents colClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSeries As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFirstStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLastStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacesSailed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacescancelled As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacesToBeSailed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSR As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents msSailracer As System.Windows.Forms.MenuStrip
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkUseKnownSailRacerEvent As System.Windows.Forms.CheckBox
End Class
