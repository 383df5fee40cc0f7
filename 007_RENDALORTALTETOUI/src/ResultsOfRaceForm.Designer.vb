<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultsofRaceForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResultsofRaceForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tlpOuter = New System.Windows.Forms.TableLayoutPanel
        Me.bnRaces = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.bsRaces = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.tslRace = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.tslDate = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.labClass = New System.Windows.Forms.Label
        Me.labSeriesName = New System.Windows.Forms.Label
        Me.labStart = New System.Windows.Forms.Label
        Me.labRaceName = New System.Windows.Forms.Label
        Me.dgvResults = New System.Windows.Forms.DataGridView
        Me.colPlace = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSailNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHelm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHcap = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLaps = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFinish = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colElapsed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCorrected = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPoints = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNextHcap = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUp = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colDown = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colEdit = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colDelete = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cmsEditResult = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiMakeEqual = New System.Windows.Forms.ToolStripMenuItem
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.RaceStatusControl1 = New RENDALOR.UserControls.RaceStatusControl
        Me.txtRO = New System.Windows.Forms.TextBox
        Me.labNotes = New System.Windows.Forms.Label
        Me.labWeight = New System.Windows.Forms.Label
        Me.labNonExcludable = New System.Windows.Forms.Label
        Me.labRO = New System.Windows.Forms.Label
        Me.WindControl1 = New RENDALOR.UserControls.WindControl
        Me.labMiles = New System.Windows.Forms.Label
        Me.nudMiles = New System.Windows.Forms.NumericUpDown
        Me.labHcapType = New System.Windows.Forms.Label
        Me.msRaceResults = New System.Windows.Forms.MenuStrip
        Me.miTools = New System.Windows.Forms.ToolStripMenuItem
        Me.msiImportHandicaps = New System.Windows.Forms.ToolStripMenuItem
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRaceResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintRaceResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebRaceResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelRaceResults = New System.Windows.Forms.ToolStripMenuItem
        Me.msiTimeToWin = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintTimeToWin = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebTimeToWin = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelTimeToWin = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSeriesResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintSeriesResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebSeriesResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelSeriesResults = New System.Windows.Forms.ToolStripMenuItem
        Me.msiTandemResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintTandemResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebTandemResults = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelTandemResults = New System.Windows.Forms.ToolStripMenuItem
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsResultStatus = New System.Windows.Forms.BindingSource(Me.components)
        Me.ttTandemRaceSource = New System.Windows.Forms.ToolTip(Me.components)
        Me.ttTandemSeriesSource = New System.Windows.Forms.ToolTip(Me.components)
        Me.ofdImportHandicaps = New System.Windows.Forms.OpenFileDialog
        Me.tlpOuter.SuspendLayout()
        CType(Me.bnRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnRaces.SuspendLayout()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsEditResult.SuspendLayout()
        CType(Me.nudMiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msRaceResults.SuspendLayout()
        CType(Me.bsResultStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpOuter
        '
        Me.tlpOuter.ColumnCount = 5
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.99999!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.00001!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 186.0!))
        Me.tlpOuter.Controls.Add(Me.bnRaces, 0, 6)
        Me.tlpOuter.Controls.Add(Me.labClass, 0, 0)
        Me.tlpOuter.Controls.Add(Me.labSeriesName, 2, 0)
        Me.tlpOuter.Controls.Add(Me.labStart, 3, 0)
        Me.tlpOuter.Controls.Add(Me.labRaceName, 4, 0)
        Me.tlpOuter.Controls.Add(Me.dgvResults, 0, 5)
        Me.tlpOuter.Controls.Add(Me.txtNotes, 0, 4)
        Me.tlpOuter.Controls.Add(Me.RaceStatusControl1, 4, 2)
        Me.tlpOuter.Controls.Add(Me.txtRO, 4, 1)
        Me.tlpOuter.Controls.Add(Me.labNotes, 0, 3)
        Me.tlpOuter.Controls.Add(Me.labWeight, 0, 2)
        Me.tlpOuter.Controls.Add(Me.labNonExcludable, 2, 1)
        Me.tlpOuter.Controls.Add(Me.labRO, 3, 1)
        Me.tlpOuter.Controls.Add(Me.WindControl1, 3, 2)
        Me.tlpOuter.Controls.Add(Me.labMiles, 1, 3)
        Me.tlpOuter.Controls.Add(Me.nudMiles, 2, 3)
        Me.tlpOuter.Controls.Add(Me.labHcapType, 0, 1)
        Me.tlpOuter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOuter.Location = New System.Drawing.Point(0, 0)
        Me.tlpOuter.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpOuter.Name = "tlpOuter"
        Me.tlpOuter.RowCount = 7
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpOuter.Size = New System.Drawing.Size(750, 464)
        Me.tlpOuter.TabIndex = 0
        '
        'bnRaces
        '
        Me.bnRaces.AddNewItem = Nothing
        Me.bnRaces.BindingSource = Me.bsRaces
        Me.tlpOuter.SetColumnSpan(Me.bnRaces, 5)
        Me.bnRaces.CountItem = Me.BindingNavigatorCountItem
        Me.bnRaces.DeleteItem = Nothing
        Me.bnRaces.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnRaces.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.bnRaces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.tslRace, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.tslDate, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
        Me.bnRaces.Location = New System.Drawing.Point(0, 440)
        Me.bnRaces.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnRaces.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnRaces.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnRaces.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnRaces.Name = "bnRaces"
        Me.bnRaces.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnRaces.Size = New System.Drawing.Size(750, 24)
        Me.bnRaces.TabIndex = 13
        Me.bnRaces.Text = "Races"
        '
        'bsRaces
        '
        Me.bsRaces.AllowNew = False
        Me.bsRaces.DataMember = "tblRaces"
        Me.bsRaces.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(45, 21)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(24, 21)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(24, 21)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 24)
        '
        'tslRace
        '
        Me.tslRace.Name = "tslRace"
        Me.tslRace.Size = New System.Drawing.Size(41, 21)
        Me.tslRace.Text = "Race"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.ReadOnly = True
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(38, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'tslDate
        '
        Me.tslDate.Name = "tslDate"
        Me.tslDate.Size = New System.Drawing.Size(54, 21)
        Me.tslDate.Text = "Date ..."
        Me.tslDate.Visible = False
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 24)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(24, 21)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(24, 21)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 24)
        '
        'labClass
        '
        Me.labClass.AutoSize = True
        Me.tlpOuter.SetColumnSpan(Me.labClass, 2)
        Me.labClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labClass.Location = New System.Drawing.Point(2, 0)
        Me.labClass.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labClass.Name = "labClass"
        Me.labClass.Size = New System.Drawing.Size(78, 20)
        Me.labClass.TabIndex = 0
        Me.labClass.Text = "Class ..."
        '
        'labSeriesName
        '
        Me.labSeriesName.AutoSize = True
        Me.labSeriesName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSeriesName.Location = New System.Drawing.Point(213, 0)
        Me.labSeriesName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labSeriesName.Name = "labSeriesName"
        Me.labSeriesName.Size = New System.Drawing.Size(84, 20)
        Me.labSeriesName.TabIndex = 1
        Me.labSeriesName.Text = "Series ..."
        Me.ttTandemSeriesSource.SetToolTip(Me.labSeriesName, "This is a real series," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not a tandem one.")
        '
        'labStart
        '
        Me.labStart.AutoSize = True
        Me.labStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStart.Location = New System.Drawing.Point(375, 0)
        Me.labStart.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labStart.Name = "labStart"
        Me.labStart.Size = New System.Drawing.Size(71, 20)
        Me.labStart.TabIndex = 2
        Me.labStart.Text = "Start ..."
        '
        'labRaceName
        '
        Me.labRaceName.AutoSize = True
        Me.labRaceName.Dock = System.Windows.Forms.DockStyle.Left
        Me.labRaceName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRaceName.Location = New System.Drawing.Point(565, 0)
        Me.labRaceName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labRaceName.Name = "labRaceName"
        Me.labRaceName.Size = New System.Drawing.Size(73, 24)
        Me.labRaceName.TabIndex = 3
        Me.labRaceName.Text = "Race ..."
        Me.ttTandemRaceSource.SetToolTip(Me.labRaceName, "This is a real race," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not a tandem one.")
        '
        'dgvResults
        '
        Me.dgvResults.AllowUserToAddRows = False
        Me.dgvResults.AllowUserToDeleteRows = False
        Me.dgvResults.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvResults.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResults.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPlace, Me.colSailNo, Me.colName, Me.colType, Me.colHelm, Me.colHcap, Me.colLaps, Me.colFinish, Me.colElapsed, Me.colCorrected, Me.colPoints, Me.colNextHcap, Me.colUp, Me.colDown, Me.colEdit, Me.colDelete})
        Me.tlpOuter.SetColumnSpan(Me.dgvResults, 5)
        Me.dgvResults.ContextMenuStrip = Me.cmsEditResult
        Me.dgvResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResults.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvResults.Location = New System.Drawing.Point(2, 214)
        Me.dgvResults.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvResults.Name = "dgvResults"
        Me.dgvResults.RowHeadersVisible = False
        Me.dgvResults.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResults.Size = New System.Drawing.Size(746, 224)
        Me.dgvResults.TabIndex = 12
        '
        'colPlace
        '
        Me.colPlace.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colPlace.DataPropertyName = "Place"
        Me.colPlace.HeaderText = "Place / Status"
        Me.colPlace.Name = "colPlace"
        Me.colPlace.ReadOnly = True
        Me.colPlace.ToolTipText = "Finishing place"
        Me.colPlace.Width = 124
        '
        'colSailNo
        '
        Me.colSailNo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSailNo.DataPropertyName = "SailNo"
        Me.colSailNo.HeaderText = "Sail No"
        Me.colSailNo.Name = "colSailNo"
        Me.colSailNo.ReadOnly = True
        Me.colSailNo.ToolTipText = "Sail number"
        Me.colSailNo.Width = 82
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colName.DataPropertyName = "Name"
        Me.colName.HeaderText = "Boat name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.ToolTipText = "Name of the boat"
        '
        'colType
        '
        Me.colType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colType.DataPropertyName = "Type"
        Me.colType.HeaderText = "Type"
        Me.colType.Name = "colType"
        Me.colType.ReadOnly = True
        Me.colType.ToolTipText = "Type of boat"
        '
        'colHelm
        '
        Me.colHelm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colHelm.DataPropertyName = "Helm"
        Me.colHelm.HeaderText = "Helm"
        Me.colHelm.Name = "colHelm"
        Me.colHelm.ReadOnly = True
        Me.colHelm.ToolTipText = "Person helming the boat"
        '
        'colHcap
        '
        Me.colHcap.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colHcap.DataPropertyName = "Hcap"
        Me.colHcap.HeaderText = "Hcap"
        Me.colHcap.Name = "colHcap"
        Me.colHcap.ReadOnly = True
        Me.colHcap.ToolTipText = "Handicap value used to calculate the corrected time"
        Me.colHcap.Width = 70
        '
        'colLaps
        '
        Me.colLaps.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colLaps.DataPropertyName = "Laps"
        Me.colLaps.HeaderText = "Laps"
        Me.colLaps.Name = "colLaps"
        Me.colLaps.ReadOnly = True
        Me.colLaps.ToolTipText = "Number of laps in average lap racing"
        Me.colLaps.Width = 68
        '
        'colFinish
        '
        Me.colFinish.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colFinish.DataPropertyName = "FinishTime"
        Me.colFinish.HeaderText = "Finish"
        Me.colFinish.Name = "colFinish"
        Me.colFinish.ReadOnly = True
        Me.colFinish.ToolTipText = "Finish time"
        Me.colFinish.Width = 74
        '
        'colElapsed
        '
        Me.colElapsed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colElapsed.DataPropertyName = "Elapsed"
        Me.colElapsed.HeaderText = "Elapsed"
        Me.colElapsed.Name = "colElapsed"
        Me.colElapsed.ReadOnly = True
        Me.colElapsed.ToolTipText = "Elapsed time"
        Me.colElapsed.Width = 88
        '
        'colCorrected
        '
        Me.colCorrected.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colCorrected.DataPropertyName = "Corrected"
        Me.colCorrected.HeaderText = "Corrected"
        Me.colCorrected.Name = "colCorrected"
        Me.colCorrected.ReadOnly = True
        Me.colCorrected.ToolTipText = "Corrected time"
        Me.colCorrected.Width = 99
        '
        'colPoints
        '
        Me.colPoints.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colPoints.DataPropertyName = "Points"
        Me.colPoints.HeaderText = "Points"
        Me.colPoints.Name = "colPoints"
        Me.colPoints.ReadOnly = True
        Me.colPoints.ToolTipText = "Number of points scored towards the series total"
        Me.colPoints.Width = 76
        '
        'colNextHcap
        '
        Me.colNextHcap.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNextHcap.DataPropertyName = "CorrectedTCF"
        Me.colNextHcap.HeaderText = "Next Hcap"
        Me.colNextHcap.Name = "colNextHcap"
        Me.colNextHcap.ReadOnly = True
        Me.colNextHcap.Visible = False
        '
        'colUp
        '
        Me.colUp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colUp.HeaderText = "Move"
        Me.colUp.Name = "colUp"
        Me.colUp.ReadOnly = True
        Me.colUp.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colUp.Text = "Up"
        Me.colUp.ToolTipText = "Move this boat up a place"
        Me.colUp.Width = 48
        '
        'colDown
        '
        Me.colDown.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colDown.HeaderText = "Move"
        Me.colDown.Name = "colDown"
        Me.colDown.ReadOnly = True
        Me.colDown.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colDown.Text = "Down"
        Me.colDown.ToolTipText = "Move this boat down a place"
        Me.colDown.Width = 48
        '
        'colEdit
        '
        Me.colEdit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colEdit.HeaderText = "Edit"
        Me.colEdit.Name = "colEdit"
        Me.colEdit.Text = "Edit"
        Me.colEdit.ToolTipText = "Edit the status of this result"
        Me.colEdit.Width = 38
        '
        'colDelete
        '
        Me.colDelete.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colDelete.HeaderText = "Delete"
        Me.colDelete.Name = "colDelete"
        Me.colDelete.Text = "Delete"
        Me.colDelete.ToolTipText = "Delete this boat from the results"
        Me.colDelete.UseColumnTextForButtonValue = True
        Me.colDelete.Width = 55
        '
        'cmsEditResult
        '
        Me.cmsEditResult.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsEditResult.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiMakeEqual})
        Me.cmsEditResult.Name = "cmsEditResult"
        Me.cmsEditResult.Size = New System.Drawing.Size(352, 28)
        '
        'cmsiMakeEqual
        '
        Me.cmsiMakeEqual.Name = "cmsiMakeEqual"
        Me.cmsiMakeEqual.Size = New System.Drawing.Size(351, 24)
        Me.cmsiMakeEqual.Text = "Move to equal place with the boat above"
        '
        'txtNotes
        '
        Me.tlpOuter.SetColumnSpan(Me.txtNotes, 3)
        Me.txtNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsRaces, "Notes", True))
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 99)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(367, 110)
        Me.txtNotes.TabIndex = 9
        '
        'RaceStatusControl1
        '
        Me.RaceStatusControl1.DataBindings.Add(New System.Windows.Forms.Binding("Status", Me.bsRaces, "Status", True))
        Me.RaceStatusControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RaceStatusControl1.Location = New System.Drawing.Point(566, 51)
        Me.RaceStatusControl1.Name = "RaceStatusControl1"
        Me.tlpOuter.SetRowSpan(Me.RaceStatusControl1, 3)
        Me.RaceStatusControl1.Size = New System.Drawing.Size(181, 158)
        Me.RaceStatusControl1.Status = RENDALOR.TALTETO.BL.RENDALORBase.RaceStatus.NoResultsYet
        Me.RaceStatusControl1.TabIndex = 11
        '
        'txtRO
        '
        Me.txtRO.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsRaces, "ROName", True))
        Me.txtRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRO.Location = New System.Drawing.Point(566, 27)
        Me.txtRO.Name = "txtRO"
        Me.txtRO.Size = New System.Drawing.Size(181, 23)
        Me.txtRO.TabIndex = 7
        '
        'labNotes
        '
        Me.labNotes.AutoSize = True
        Me.labNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labNotes.Location = New System.Drawing.Point(3, 72)
        Me.labNotes.Name = "labNotes"
        Me.labNotes.Size = New System.Drawing.Size(44, 24)
        Me.labNotes.TabIndex = 8
        Me.labNotes.Text = "Notes:"
        Me.labNotes.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'labWeight
        '
        Me.labWeight.AutoSize = True
        Me.tlpOuter.SetColumnSpan(Me.labWeight, 2)
        Me.labWeight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWeight.Location = New System.Drawing.Point(3, 48)
        Me.labWeight.Name = "labWeight"
        Me.labWeight.Size = New System.Drawing.Size(205, 24)
        Me.labWeight.TabIndex = 4
        Me.labWeight.Text = "Weight ..."
        '
        'labNonExcludable
        '
        Me.labNonExcludable.AutoSize = True
        Me.labNonExcludable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labNonExcludable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNonExcludable.Location = New System.Drawing.Point(214, 24)
        Me.labNonExcludable.Name = "labNonExcludable"
        Me.labNonExcludable.Size = New System.Drawing.Size(156, 24)
        Me.labNonExcludable.TabIndex = 5
        Me.labNonExcludable.Text = "Non-excludable"
        '
        'labRO
        '
        Me.labRO.AutoSize = True
        Me.labRO.Dock = System.Windows.Forms.DockStyle.Right
        Me.labRO.Location = New System.Drawing.Point(476, 24)
        Me.labRO.Name = "labRO"
        Me.labRO.Size = New System.Drawing.Size(84, 24)
        Me.labRO.TabIndex = 6
        Me.labRO.Text = "Race officer"
        Me.labRO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WindControl1
        '
        Me.WindControl1.DataBindings.Add(New System.Windows.Forms.Binding("Wind", Me.bsRaces, "Wind", True))
        Me.WindControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindControl1.Location = New System.Drawing.Point(376, 51)
        Me.WindControl1.Name = "WindControl1"
        Me.WindControl1.RoseColour = System.Drawing.Color.Azure
        Me.tlpOuter.SetRowSpan(Me.WindControl1, 3)
        Me.WindControl1.Size = New System.Drawing.Size(184, 158)
        Me.WindControl1.TabIndex = 10
        Me.WindControl1.Wind = "0/0/0"
        '
        'labMiles
        '
        Me.labMiles.AutoSize = True
        Me.labMiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labMiles.Location = New System.Drawing.Point(53, 72)
        Me.labMiles.Name = "labMiles"
        Me.labMiles.Size = New System.Drawing.Size(155, 24)
        Me.labMiles.TabIndex = 14
        Me.labMiles.Text = "Race length (nm)"
        Me.labMiles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.labMiles.Visible = False
        '
        'nudMiles
        '
        Me.nudMiles.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bsRaces, "Miles", True))
        Me.nudMiles.DecimalPlaces = 2
        Me.nudMiles.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudMiles.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudMiles.Location = New System.Drawing.Point(214, 75)
        Me.nudMiles.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudMiles.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMiles.Name = "nudMiles"
        Me.nudMiles.Size = New System.Drawing.Size(68, 23)
        Me.nudMiles.TabIndex = 15
        Me.nudMiles.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMiles.Visible = False
        '
        'labHcapType
        '
        Me.labHcapType.AutoSize = True
        Me.tlpOuter.SetColumnSpan(Me.labHcapType, 2)
        Me.labHcapType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHcapType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHcapType.Location = New System.Drawing.Point(3, 24)
        Me.labHcapType.Name = "labHcapType"
        Me.labHcapType.Size = New System.Drawing.Size(205, 24)
        Me.labHcapType.TabIndex = 16
        Me.labHcapType.Text = "Handicap type ..."
        '
        'msRaceResults
        '
        Me.msRaceResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msRaceResults.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.msRaceResults.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTools, Me.miOutput})
        Me.msRaceResults.Location = New System.Drawing.Point(0, 0)
        Me.msRaceResults.Name = "msRaceResults"
        Me.msRaceResults.Size = New System.Drawing.Size(750, 24)
        Me.msRaceResults.TabIndex = 1
        Me.msRaceResults.Text = "MenuStrip1"
        Me.msRaceResults.Visible = False
        '
        'miTools
        '
        Me.miTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiImportHandicaps})
        Me.miTools.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miTools.MergeIndex = 1
        Me.miTools.Name = "miTools"
        Me.miTools.Size = New System.Drawing.Size(62, 20)
        Me.miTools.Text = "Tools"
        '
        'msiImportHandicaps
        '
        Me.msiImportHandicaps.Name = "msiImportHandicaps"
        Me.msiImportHandicaps.Size = New System.Drawing.Size(212, 26)
        Me.msiImportHandicaps.Text = "Import handicaps"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiRaceResults, Me.msiTimeToWin, Me.msiSeriesResults, Me.msiTandemResults})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 2
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(111, 20)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiRaceResults
        '
        Me.msiRaceResults.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintRaceResults, Me.mssiWebRaceResults, Me.mssiExcelRaceResults})
        Me.msiRaceResults.Name = "msiRaceResults"
        Me.msiRaceResults.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.msiRaceResults.Size = New System.Drawing.Size(236, 26)
        Me.msiRaceResults.Text = "Race results"
        '
        'mssiPrintRaceResults
        '
        Me.mssiPrintRaceResults.Name = "mssiPrintRaceResults"
        Me.mssiPrintRaceResults.Size = New System.Drawing.Size(219, 26)
        Me.mssiPrintRaceResults.Text = "Print race results"
        '
        'mssiWebRaceResults
        '
        Me.mssiWebRaceResults.Name = "mssiWebRaceResults"
        Me.mssiWebRaceResults.Size = New System.Drawing.Size(219, 26)
        Me.mssiWebRaceResults.Text = "Web race results"
        '
        'mssiExcelRaceResults
        '
        Me.mssiExcelRaceResults.Name = "mssiExcelRaceResults"
        Me.mssiExcelRaceResults.Size = New System.Drawing.Size(219, 26)
        Me.mssiExcelRaceResults.Text = "Excel race results"
        '
        'msiTimeToWin
        '
        Me.msiTimeToWin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintTimeToWin, Me.mssiWebTimeToWin, Me.mssiExcelTimeToWin})
        Me.msiTimeToWin.Name = "msiTimeToWin"
        Me.msiTimeToWin.Size = New System.Drawing.Size(236, 26)
        Me.msiTimeToWin.Text = "Time to win"
        '
        'mssiPrintTimeToWin
        '
        Me.mssiPrintTimeToWin.Name = "mssiPrintTimeToWin"
        Me.mssiPrintTimeToWin.Size = New System.Drawing.Size(211, 26)
        Me.mssiPrintTimeToWin.Text = "Print time to win"
        '
        'mssiWebTimeToWin
        '
        Me.mssiWebTimeToWin.Name = "mssiWebTimeToWin"
        Me.mssiWebTimeToWin.Size = New System.Drawing.Size(211, 26)
        Me.mssiWebTimeToWin.Text = "Web time to win"
        '
        'mssiExcelTimeToWin
        '
        Me.mssiExcelTimeToWin.Name = "mssiExcelTimeToWin"
        Me.mssiExcelTimeToWin.Size = New System.Drawing.Size(211, 26)
        Me.mssiExcelTimeToWin.Text = "Excel time to win"
        '
        'msiSeriesResults
        '
        Me.msiSeriesResults.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintSeriesResults, Me.mssiWebSeriesResults, Me.mssiExcelSeriesResults})
        Me.msiSeriesResults.Name = "msiSeriesResults"
        Me.msiSeriesResults.Size = New System.Drawing.Size(236, 26)
        Me.msiSeriesResults.Text = "Series results"
        '
        'mssiPrintSeriesResults
        '
        Me.mssiPrintSeriesResults.Name = "mssiPrintSeriesResults"
        Me.mssiPrintSeriesResults.Size = New System.Drawing.Size(232, 26)
        Me.mssiPrintSeriesResults.Text = "Print series results"
        '
        'mssiWebSeriesResults
        '
        Me.mssiWebSeriesResults.Name = "mssiWebSeriesResults"
        Me.mssiWebSeriesResults.Size = New System.Drawing.Size(232, 26)
        Me.mssiWebSeriesResults.Text = "Web series results"
        '
        'mssiExcelSeriesResults
        '
        Me.mssiExcelSeriesResults.Name = "mssiExcelSeriesResults"
        Me.mssiExcelSeriesResults.Size = New System.Drawing.Size(232, 26)
        Me.mssiExcelSeriesResults.Text = "Excel series results"
        '
        'msiTandemResults
        '
        Me.msiTandemResults.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintTandemResults, Me.mssiWebTandemResults, Me.mssiExcelTandemResults})
        Me.msiTandemResults.Name = "msiTandemResults"
        Me.msiTandemResults.Size = New System.Drawing.Size(236, 26)
        Me.msiTandemResults.Text = "Tandem results"
        Me.msiTandemResults.ToolTipText = "Print results of tandem races that depend on this race"
        '
        'mssiPrintTandemResults
        '
        Me.mssiPrintTandemResults.Name = "mssiPrintTandemResults"
        Me.mssiPrintTandemResults.Size = New System.Drawing.Size(241, 26)
        Me.mssiPrintTandemResults.Text = "Print tandem results"
        '
        'mssiWebTandemResults
        '
        Me.mssiWebTandemResults.Name = "mssiWebTandemResults"
        Me.mssiWebTandemResults.Size = New System.Drawing.Size(241, 26)
        Me.mssiWebTandemResults.Text = "Web tandem results"
        '
        'mssiExcelTandemResults
        '
        Me.mssiExcelTandemResults.Name = "mssiExcelTandemResults"
        Me.mssiExcelTandemResults.Size = New System.Drawing.Size(241, 26)
        Me.mssiExcelTandemResults.Text = "Excel tandem results"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.HeaderText = "Place"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Finishing place"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sail No"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Sail number"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Boat name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Name of the boat"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = "Hcap"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Handicap value used to calculate the corrected time"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn5.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn6.HeaderText = "Finish"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.ToolTipText = "Finish time"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn7.HeaderText = "Elapsed"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.ToolTipText = "Elapsed time"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn8.HeaderText = "Corrected"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.ToolTipText = "Corrected time"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn9.HeaderText = "Points"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.ToolTipText = "Number of points scored towards the series total"
        '
        'bsResultStatus
        '
        Me.bsResultStatus.AllowNew = False
        Me.bsResultStatus.DataMember = "refResultStatus"
        Me.bsResultStatus.DataSource = GetType(RENDALOR.TALTETO.BL.RefTables)
        '
        'ttTandemRaceSource
        '
        Me.ttTandemRaceSource.IsBalloon = True
        Me.ttTandemRaceSource.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttTandemRaceSource.ToolTipTitle = "Source of tandem race results"
        '
        'ttTandemSeriesSource
        '
        Me.ttTandemSeriesSource.IsBalloon = True
        Me.ttTandemSeriesSource.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ttTandemSeriesSource.ToolTipTitle = "Source of tandem series results"
        '
        'ofdImportHandicaps
        '
        Me.ofdImportHandicaps.DefaultExt = "xlsx"
        Me.ofdImportHandicaps.Filter = "Excel files|*.xlsx; *.xls"
        Me.ofdImportHandicaps.ReadOnlyChecked = True
        Me.ofdImportHandicaps.Title = "Spreadsheet of handicaps"
        '
        'ResultsofRaceForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(750, 489)
        Me.Controls.Add(Me.tlpOuter)
        Me.Controls.Add(Me.msRaceResults)
        Me.MainMenuStrip = Me.msRaceResults
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "ResultsofRaceForm"
        Me.Controls.SetChildIndex(Me.msRaceResults, 0)
        Me.Controls.SetChildIndex(Me.tlpOuter, 0)
        Me.tlpOuter.ResumeLayout(False)
        Me.tlpOuter.PerformLayout()
        CType(Me.bnRaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnRaces.ResumeLayout(False)
        Me.bnRaces.PerformLayout()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsEditResult.ResumeLayout(False)
        CType(Me.nudMiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msRaceResults.ResumeLayout(False)
        Me.msRaceResults.PerformLayout()
        CType(Me.bsResultStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsRaces As System.Windows.Forms.BindingSource
    Friend WithEvents tlpOuter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bnRaces As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents labClass As System.Windows.Forms.Label
    Friend WithEvents labSeriesName As System.Windows.Forms.Label
    Friend WithEvents labStart As System.Windows.Forms.Label
    Friend WithEvents labRaceName As System.Windows.Forms.Label
    Friend WithEvents dgvResults As System.Windows.Forms.DataGridView
    Friend WithEvents bsResultStatus As System.Windows.Forms.BindingSource
    Friend WithEvents msRaceResults As System.Windows.Forms.MenuStrip
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRaceResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtRO As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents RaceStatusControl1 As RENDALOR.UserControls.RaceStatusControl
    Friend WithEvents labNotes As System.Windows.Forms.Label
    Friend WithEvents labRO As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents labWeight As System.Windows.Forms.Label
    Friend WithEvents labNonExcludable As System.Windows.Forms.Label
    Friend WithEvents mssiPrintRaceResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebRaceResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelRaceResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSeriesResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintSeriesResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebSeriesResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelSeriesResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslRace As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslDate As System.Windows.Forms.ToolStripLabel
    Friend WithEvents WindControl1 As RENDALOR.UserControls.WindControl
    Friend WithEvents cmsEditResult As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiMakeEqual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiTimeToWin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintTimeToWin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebTimeToWin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelTimeToWin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttTandemRaceSource As System.Windows.Forms.ToolTip
    Friend WithEvents ttTandemSeriesSource As System.Windows.Forms.ToolTip
    Friend WithEvents colPlace As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSailNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHelm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHcap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLaps As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFinish As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colElapsed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCorrected As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPoints As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNextHcap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUp As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colDown As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents msiTandemResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintTandemResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebTandemResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelTandemResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labMiles As System.Windows.Forms.Label
    Friend WithEvents nudMiles As System.Windows.Forms.NumericUpDown
    Friend WithEvents labHcapType As System.Windows.Forms.Label
    Friend WithEvents miTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiImportHandicaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofdImportHandicaps As System.Windows.Forms.OpenFileDialog

End Class
