<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CRS_SeriesForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.dgSeries = New System.Windows.Forms.DataGridView()
        Me.bsSeries = New System.Windows.Forms.BindingSource(Me.components)
        Me.chkForceCompleteUpdate = New System.Windows.Forms.CheckBox()
        Me.panStatusUpToDate = New System.Windows.Forms.Panel()
        Me.panStatusOutOfDate = New System.Windows.Forms.Panel()
        Me.panNotOnServer = New System.Windows.Forms.Panel()
        Me.panNotInLocal = New System.Windows.Forms.Panel()
        Me.labUpToDate = New System.Windows.Forms.Label()
        Me.labOutOfDate = New System.Windows.Forms.Label()
        Me.labNotOnServer = New System.Windows.Forms.Label()
        Me.labNotInLocal = New System.Windows.Forms.Label()
        Me.labHeader = New System.Windows.Forms.Label()
        Me.chkCopyEmailsToOfficials = New System.Windows.Forms.CheckBox()
        Me.bgwUpdateServer = New System.ComponentModel.BackgroundWorker()
        Me.msCRS = New System.Windows.Forms.MenuStrip()
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.bsEmailsRefTable = New System.Windows.Forms.BindingSource(Me.components)
        Me.colStatus = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colEmail = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colOmit = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSeries = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFirstrace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tlpMain.SuspendLayout()
        CType(Me.dgSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msCRS.SuspendLayout()
        CType(Me.bsEmailsRefTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 5
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.Controls.Add(Me.dgSeries, 0, 1)
        Me.tlpMain.Controls.Add(Me.chkForceCompleteUpdate, 4, 2)
        Me.tlpMain.Controls.Add(Me.panStatusUpToDate, 0, 2)
        Me.tlpMain.Controls.Add(Me.panStatusOutOfDate, 0, 3)
        Me.tlpMain.Controls.Add(Me.panNotOnServer, 2, 2)
        Me.tlpMain.Controls.Add(Me.panNotInLocal, 2, 3)
        Me.tlpMain.Controls.Add(Me.labUpToDate, 1, 2)
        Me.tlpMain.Controls.Add(Me.labOutOfDate, 1, 3)
        Me.tlpMain.Controls.Add(Me.labNotOnServer, 3, 2)
        Me.tlpMain.Controls.Add(Me.labNotInLocal, 3, 3)
        Me.tlpMain.Controls.Add(Me.labHeader, 0, 0)
        Me.tlpMain.Controls.Add(Me.chkCopyEmailsToOfficials, 4, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.Size = New System.Drawing.Size(642, 440)
        Me.tlpMain.TabIndex = 0
        '
        'dgSeries
        '
        Me.dgSeries.AllowUserToAddRows = False
        Me.dgSeries.AllowUserToDeleteRows = False
        Me.dgSeries.AllowUserToResizeRows = False
        Me.dgSeries.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgSeries.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgSeries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSeries.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colStatus, Me.colEmail, Me.colOmit, Me.colClass, Me.colSeries, Me.colFirstrace})
        Me.tlpMain.SetColumnSpan(Me.dgSeries, 5)
        Me.dgSeries.DataSource = Me.bsSeries
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSeries.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSeries.Location = New System.Drawing.Point(3, 33)
        Me.dgSeries.Name = "dgSeries"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgSeries.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgSeries.RowHeadersVisible = False
        Me.dgSeries.Size = New System.Drawing.Size(636, 344)
        Me.dgSeries.TabIndex = 0
        '
        'bsSeries
        '
        Me.bsSeries.Sort = ""
        '
        'chkForceCompleteUpdate
        '
        Me.chkForceCompleteUpdate.AutoSize = True
        Me.chkForceCompleteUpdate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkForceCompleteUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkForceCompleteUpdate.Location = New System.Drawing.Point(429, 383)
        Me.chkForceCompleteUpdate.Name = "chkForceCompleteUpdate"
        Me.chkForceCompleteUpdate.Size = New System.Drawing.Size(210, 24)
        Me.chkForceCompleteUpdate.TabIndex = 5
        Me.chkForceCompleteUpdate.Text = "Force complete update"
        Me.chkForceCompleteUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkForceCompleteUpdate.UseVisualStyleBackColor = True
        '
        'panStatusUpToDate
        '
        Me.panStatusUpToDate.BackColor = System.Drawing.Color.Green
        Me.panStatusUpToDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panStatusUpToDate.Location = New System.Drawing.Point(3, 383)
        Me.panStatusUpToDate.Name = "panStatusUpToDate"
        Me.panStatusUpToDate.Size = New System.Drawing.Size(24, 24)
        Me.panStatusUpToDate.TabIndex = 1
        '
        'panStatusOutOfDate
        '
        Me.panStatusOutOfDate.BackColor = System.Drawing.Color.Navy
        Me.panStatusOutOfDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panStatusOutOfDate.Location = New System.Drawing.Point(3, 413)
        Me.panStatusOutOfDate.Name = "panStatusOutOfDate"
        Me.panStatusOutOfDate.Size = New System.Drawing.Size(24, 24)
        Me.panStatusOutOfDate.TabIndex = 6
        '
        'panNotOnServer
        '
        Me.panNotOnServer.BackColor = System.Drawing.Color.Yellow
        Me.panNotOnServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panNotOnServer.Location = New System.Drawing.Point(183, 383)
        Me.panNotOnServer.Name = "panNotOnServer"
        Me.panNotOnServer.Size = New System.Drawing.Size(24, 24)
        Me.panNotOnServer.TabIndex = 3
        '
        'panNotInLocal
        '
        Me.panNotInLocal.BackColor = System.Drawing.Color.Red
        Me.panNotInLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panNotInLocal.Location = New System.Drawing.Point(183, 413)
        Me.panNotInLocal.Name = "panNotInLocal"
        Me.panNotInLocal.Size = New System.Drawing.Size(24, 24)
        Me.panNotInLocal.TabIndex = 8
        '
        'labUpToDate
        '
        Me.labUpToDate.AutoSize = True
        Me.labUpToDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labUpToDate.Location = New System.Drawing.Point(33, 380)
        Me.labUpToDate.Name = "labUpToDate"
        Me.labUpToDate.Size = New System.Drawing.Size(144, 30)
        Me.labUpToDate.TabIndex = 2
        Me.labUpToDate.Text = "On server and up to date"
        Me.labUpToDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labOutOfDate
        '
        Me.labOutOfDate.AutoSize = True
        Me.labOutOfDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labOutOfDate.Location = New System.Drawing.Point(33, 410)
        Me.labOutOfDate.Name = "labOutOfDate"
        Me.labOutOfDate.Size = New System.Drawing.Size(144, 30)
        Me.labOutOfDate.TabIndex = 7
        Me.labOutOfDate.Text = "On server but out of date"
        Me.labOutOfDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labNotOnServer
        '
        Me.labNotOnServer.AutoSize = True
        Me.labNotOnServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labNotOnServer.Location = New System.Drawing.Point(213, 380)
        Me.labNotOnServer.Name = "labNotOnServer"
        Me.labNotOnServer.Size = New System.Drawing.Size(210, 30)
        Me.labNotOnServer.TabIndex = 4
        Me.labNotOnServer.Text = "Not on server"
        Me.labNotOnServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labNotInLocal
        '
        Me.labNotInLocal.AutoSize = True
        Me.labNotInLocal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labNotInLocal.Location = New System.Drawing.Point(213, 410)
        Me.labNotInLocal.Name = "labNotInLocal"
        Me.labNotInLocal.Size = New System.Drawing.Size(210, 30)
        Me.labNotInLocal.TabIndex = 9
        Me.labNotInLocal.Text = "On server, not in local file"
        Me.labNotInLocal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labHeader, 5)
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(3, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(636, 30)
        Me.labHeader.TabIndex = 11
        Me.labHeader.Text = "Upload to result set ..."
        Me.labHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkCopyEmailsToOfficials
        '
        Me.chkCopyEmailsToOfficials.AutoSize = True
        Me.chkCopyEmailsToOfficials.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyEmailsToOfficials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCopyEmailsToOfficials.Location = New System.Drawing.Point(429, 413)
        Me.chkCopyEmailsToOfficials.Name = "chkCopyEmailsToOfficials"
        Me.chkCopyEmailsToOfficials.Size = New System.Drawing.Size(210, 24)
        Me.chkCopyEmailsToOfficials.TabIndex = 12
        Me.chkCopyEmailsToOfficials.Text = "Send emails to officials"
        Me.chkCopyEmailsToOfficials.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyEmailsToOfficials.UseVisualStyleBackColor = True
        '
        'bgwUpdateServer
        '
        Me.bgwUpdateServer.WorkerReportsProgress = True
        Me.bgwUpdateServer.WorkerSupportsCancellation = True
        '
        'msCRS
        '
        Me.msCRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msCRS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose})
        Me.msCRS.Location = New System.Drawing.Point(0, 0)
        Me.msCRS.Name = "msCRS"
        Me.msCRS.Size = New System.Drawing.Size(540, 24)
        Me.msCRS.TabIndex = 1
        Me.msCRS.Text = "MenuStrip1"
        Me.msCRS.Visible = False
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
        'bsEmailsRefTable
        '
        Me.bsEmailsRefTable.AllowNew = False
        Me.bsEmailsRefTable.DataMember = "refCRSEmails"
        Me.bsEmailsRefTable.DataSource = GetType(Global.RENDALOR.TALTETO.BL.RefTables)
        '
        'colStatus
        '
        Me.colStatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colStatus.DataPropertyName = "StatusImage"
        Me.colStatus.HeaderText = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        Me.colStatus.Width = 43
        '
        'colEmail
        '
        Me.colEmail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colEmail.DataPropertyName = "EmailKey"
        Me.colEmail.DataSource = Me.bsEmailsRefTable
        Me.colEmail.DisplayMember = "CRSEmailDescription"
        Me.colEmail.HeaderText = "Send emails"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.ValueMember = "CRSEmailKey"
        Me.colEmail.Width = 70
        '
        'colOmit
        '
        Me.colOmit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colOmit.DataPropertyName = "Omit"
        Me.colOmit.HeaderText = "Omit"
        Me.colOmit.Name = "colOmit"
        Me.colOmit.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colOmit.ToolTipText = "Do not upload this series and delete it if already there"
        Me.colOmit.Width = 34
        '
        'colClass
        '
        Me.colClass.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colClass.DataPropertyName = "ClassName"
        Me.colClass.HeaderText = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.ReadOnly = True
        '
        'colSeries
        '
        Me.colSeries.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSeries.DataPropertyName = "SeriesName"
        Me.colSeries.HeaderText = "Series"
        Me.colSeries.Name = "colSeries"
        Me.colSeries.ReadOnly = True
        '
        'colFirstrace
        '
        Me.colFirstrace.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colFirstrace.DataPropertyName = "FirstRace"
        DataGridViewCellStyle4.Format = "g"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.colFirstrace.DefaultCellStyle = DataGridViewCellStyle4
        Me.colFirstrace.HeaderText = "First Race"
        Me.colFirstrace.Name = "colFirstrace"
        Me.colFirstrace.ReadOnly = True
        Me.colFirstrace.Width = 80
        '
        'CRS_SeriesForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(642, 465)
        Me.Controls.Add(Me.tlpMain)
        Me.Controls.Add(Me.msCRS)
        Me.MainMenuStrip = Me.msCRS
        Me.Name = "CRS_SeriesForm"
        Me.Controls.SetChildIndex(Me.msCRS, 0)
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.dgSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msCRS.ResumeLayout(False)
        Me.msCRS.PerformLayout()
        CType(Me.bsEmailsRefTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgSeries As System.Windows.Forms.DataGridView
    Friend WithEvents chkForceCompleteUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents panStatusUpToDate As System.Windows.Forms.Panel
    Friend WithEvents panStatusOutOfDate As System.Windows.Forms.Panel
    Friend WithEvents panNotOnServer As System.Windows.Forms.Panel
    Friend WithEvents panNotInLocal As System.Windows.Forms.Panel
    Friend WithEvents labUpToDate As System.Windows.Forms.Label
    Friend WithEvents labOutOfDate As System.Windows.Forms.Label
    Friend WithEvents labNotOnServer As System.Windows.Forms.Label
    Friend WithEvents labNotInLocal As System.Windows.Forms.Label
    Friend WithEvents bgwUpdateServer As System.ComponentModel.BackgroundWorker
    Friend WithEvents bsSeries As System.Windows.Forms.BindingSource
    Friend WithEvents bsEmailsRefTable As System.Windows.Forms.BindingSource
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents msCRS As System.Windows.Forms.MenuStrip
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkCopyEmailsToOfficials As System.Windows.Forms.CheckBox
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents colEmail As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colOmit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSeries As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFirstrace As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
