<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnalyseTurnoutForm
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
        Me.msTurnouts = New System.Windows.Forms.MenuStrip
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem
        Me.miFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.msiFilterBySeries = New System.Windows.Forms.ToolStripMenuItem
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.msiTurnoutsByBoat = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintTurnoutsByBoat = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebTurnoutsByBoat = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelTurnoutsByBoat = New System.Windows.Forms.ToolStripMenuItem
        Me.msiTurnoutByRace = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintTurnoutsByRace = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebTurnoutsBySeries = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelTurnloutsBySeries = New System.Windows.Forms.ToolStripMenuItem
        Me.dgvturnouts = New System.Windows.Forms.DataGridView
        Me.colSailNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colOwner = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHelm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCrew = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRacesAvailable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRacesSailed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTurnout = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsTurnouts = New System.Windows.Forms.BindingSource(Me.components)
        Me.labHeader = New System.Windows.Forms.Label
        Me.msTurnouts.SuspendLayout()
        CType(Me.dgvturnouts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsTurnouts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'msTurnouts
        '
        Me.msTurnouts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msTurnouts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose, Me.miFilter, Me.miOutput})
        Me.msTurnouts.Location = New System.Drawing.Point(0, 0)
        Me.msTurnouts.Name = "msTurnouts"
        Me.msTurnouts.Size = New System.Drawing.Size(540, 24)
        Me.msTurnouts.TabIndex = 1
        Me.msTurnouts.Text = "MenuStrip1"
        Me.msTurnouts.Visible = False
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
        Me.msiFilterBySeries.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.msiFilterBySeries.Name = "msiFilterBySeries"
        Me.msiFilterBySeries.Size = New System.Drawing.Size(228, 22)
        Me.msiFilterBySeries.Text = "Choose series to analyse"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiTurnoutsByBoat, Me.msiTurnoutByRace})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 3
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(88, 20)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiTurnoutsByBoat
        '
        Me.msiTurnoutsByBoat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintTurnoutsByBoat, Me.mssiWebTurnoutsByBoat, Me.mssiExcelTurnoutsByBoat})
        Me.msiTurnoutsByBoat.Name = "msiTurnoutsByBoat"
        Me.msiTurnoutsByBoat.Size = New System.Drawing.Size(176, 22)
        Me.msiTurnoutsByBoat.Text = "Turnouts by boat"
        '
        'mssiPrintTurnoutsByBoat
        '
        Me.mssiPrintTurnoutsByBoat.Name = "mssiPrintTurnoutsByBoat"
        Me.mssiPrintTurnoutsByBoat.Size = New System.Drawing.Size(206, 22)
        Me.mssiPrintTurnoutsByBoat.Text = "Print turnouts by boat"
        '
        'mssiWebTurnoutsByBoat
        '
        Me.mssiWebTurnoutsByBoat.Name = "mssiWebTurnoutsByBoat"
        Me.mssiWebTurnoutsByBoat.Size = New System.Drawing.Size(206, 22)
        Me.mssiWebTurnoutsByBoat.Text = "Web turnouts by boat"
        '
        'mssiExcelTurnoutsByBoat
        '
        Me.mssiExcelTurnoutsByBoat.Name = "mssiExcelTurnoutsByBoat"
        Me.mssiExcelTurnoutsByBoat.Size = New System.Drawing.Size(206, 22)
        Me.mssiExcelTurnoutsByBoat.Text = "Excel turnouts by boat"
        '
        'msiTurnoutByRace
        '
        Me.msiTurnoutByRace.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintTurnoutsByRace, Me.mssiWebTurnoutsBySeries, Me.mssiExcelTurnloutsBySeries})
        Me.msiTurnoutByRace.Name = "msiTurnoutByRace"
        Me.msiTurnoutByRace.Size = New System.Drawing.Size(176, 22)
        Me.msiTurnoutByRace.Text = "Turnout by race"
        '
        'mssiPrintTurnoutsByRace
        '
        Me.mssiPrintTurnoutsByRace.Name = "mssiPrintTurnoutsByRace"
        Me.mssiPrintTurnoutsByRace.Size = New System.Drawing.Size(199, 22)
        Me.mssiPrintTurnoutsByRace.Text = "Print turnout by race"
        '
        'mssiWebTurnoutsBySeries
        '
        Me.mssiWebTurnoutsBySeries.Name = "mssiWebTurnoutsBySeries"
        Me.mssiWebTurnoutsBySeries.Size = New System.Drawing.Size(199, 22)
        Me.mssiWebTurnoutsBySeries.Text = "Web turnout by race"
        '
        'mssiExcelTurnloutsBySeries
        '
        Me.mssiExcelTurnloutsBySeries.Name = "mssiExcelTurnloutsBySeries"
        Me.mssiExcelTurnloutsBySeries.Size = New System.Drawing.Size(199, 22)
        Me.mssiExcelTurnloutsBySeries.Text = "Excel turnout by race"
        '
        'dgvturnouts
        '
        Me.dgvturnouts.AllowUserToAddRows = False
        Me.dgvturnouts.AllowUserToDeleteRows = False
        Me.dgvturnouts.AllowUserToResizeRows = False
        Me.dgvturnouts.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvturnouts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvturnouts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvturnouts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSailNumber, Me.colName, Me.colOwner, Me.colHelm, Me.colCrew, Me.colRacesAvailable, Me.colRacesSailed, Me.colTurnout})
        Me.dgvturnouts.DataSource = Me.bsTurnouts
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvturnouts.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvturnouts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvturnouts.Location = New System.Drawing.Point(0, 16)
        Me.dgvturnouts.Name = "dgvturnouts"
        Me.dgvturnouts.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvturnouts.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvturnouts.RowHeadersVisible = False
        Me.dgvturnouts.Size = New System.Drawing.Size(540, 338)
        Me.dgvturnouts.TabIndex = 2
        '
        'colSailNumber
        '
        Me.colSailNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSailNumber.DataPropertyName = "SailNumber"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colSailNumber.DefaultCellStyle = DataGridViewCellStyle4
        Me.colSailNumber.HeaderText = "Sail No"
        Me.colSailNumber.Name = "colSailNumber"
        Me.colSailNumber.ReadOnly = True
        Me.colSailNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colSailNumber.Width = 49
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colName.DataPropertyName = "Name"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colName.DefaultCellStyle = DataGridViewCellStyle5
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        '
        'colOwner
        '
        Me.colOwner.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colOwner.DataPropertyName = "Owner"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colOwner.DefaultCellStyle = DataGridViewCellStyle6
        Me.colOwner.HeaderText = "Owner"
        Me.colOwner.Name = "colOwner"
        Me.colOwner.ReadOnly = True
        '
        'colHelm
        '
        Me.colHelm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colHelm.DataPropertyName = "Helm"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colHelm.DefaultCellStyle = DataGridViewCellStyle7
        Me.colHelm.HeaderText = "Helm"
        Me.colHelm.Name = "colHelm"
        Me.colHelm.ReadOnly = True
        '
        'colCrew
        '
        Me.colCrew.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCrew.DataPropertyName = "Crew"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colCrew.DefaultCellStyle = DataGridViewCellStyle8
        Me.colCrew.HeaderText = "Crew"
        Me.colCrew.Name = "colCrew"
        Me.colCrew.ReadOnly = True
        '
        'colRacesAvailable
        '
        Me.colRacesAvailable.DataPropertyName = "RacesAvailable"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacesAvailable.DefaultCellStyle = DataGridViewCellStyle9
        Me.colRacesAvailable.HeaderText = "Races available"
        Me.colRacesAvailable.Name = "colRacesAvailable"
        Me.colRacesAvailable.ReadOnly = True
        Me.colRacesAvailable.Width = 70
        '
        'colRacesSailed
        '
        Me.colRacesSailed.DataPropertyName = "Starts"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRacesSailed.DefaultCellStyle = DataGridViewCellStyle10
        Me.colRacesSailed.HeaderText = "Races sailed"
        Me.colRacesSailed.Name = "colRacesSailed"
        Me.colRacesSailed.ReadOnly = True
        Me.colRacesSailed.Width = 70
        '
        'colTurnout
        '
        Me.colTurnout.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colTurnout.DataPropertyName = "PercentTurnout"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTurnout.DefaultCellStyle = DataGridViewCellStyle11
        Me.colTurnout.HeaderText = "Turnout"
        Me.colTurnout.Name = "colTurnout"
        Me.colTurnout.ReadOnly = True
        Me.colTurnout.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colTurnout.Width = 69
        '
        'bsTurnouts
        '
        Me.bsTurnouts.AllowNew = False
        Me.bsTurnouts.DataMember = "Turnouts"
        Me.bsTurnouts.DataSource = GetType(RENDALOR.TALTETO.BL.TempTables)
        Me.bsTurnouts.Filter = ""
        Me.bsTurnouts.Sort = ""
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(0, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(229, 16)
        Me.labHeader.TabIndex = 3
        Me.labHeader.Text = "Click column headers to sort the table"
        '
        'AnalyseTurnoutForm
        '
        Me.ClientSize = New System.Drawing.Size(540, 379)
        Me.Controls.Add(Me.dgvturnouts)
        Me.Controls.Add(Me.msTurnouts)
        Me.Controls.Add(Me.labHeader)
        Me.MainMenuStrip = Me.msTurnouts
        Me.Name = "AnalyseTurnoutForm"
        Me.Controls.SetChildIndex(Me.labHeader, 0)
        Me.Controls.SetChildIndex(Me.msTurnouts, 0)
        Me.Controls.SetChildIndex(Me.dgvturnouts, 0)
        Me.msTurnouts.ResumeLayout(False)
        Me.msTurnouts.PerformLayout()
        CType(Me.dgvturnouts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsTurnouts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents msTurnouts As System.Windows.Forms.MenuStrip
    Friend WithEvents miFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiFilterBySeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiTurnoutsByBoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bsTurnouts As System.Windows.Forms.BindingSource
    Friend WithEvents dgvturnouts As System.Windows.Forms.DataGridView
    Friend WithEvents TurnoutDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSailNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colOwner As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHelm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCrew As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacesAvailable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRacesSailed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTurnout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiTurnoutByRace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintTurnoutsByBoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebTurnoutsByBoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelTurnoutsByBoat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintTurnoutsByRace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebTurnoutsBySeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelTurnloutsBySeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labHeader As System.Windows.Forms.Label
End Class
