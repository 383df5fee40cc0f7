<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ROEnterResultsDialogue
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ROEnterResultsDialogue))
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox
        Me.panBottom = New System.Windows.Forms.Panel
        Me.labRequestHelp = New System.Windows.Forms.Label
        Me.labBaselineBottom = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Splitter1 = New System.Windows.Forms.SplitContainer
        Me.dgvChooseBoat = New System.Windows.Forms.DataGridView
        Me.colSail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBoat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHelm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.bsChooseBoat = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnAddBoat = New System.Windows.Forms.Button
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.labChooseBy = New System.Windows.Forms.Label
        Me.ResultControl1 = New RENDALOR.UserControls.ResultControl
        Me.bsResults = New System.Windows.Forms.BindingSource(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.bgwImportFromExcel = New System.ComponentModel.BackgroundWorker
        Me.panLower = New System.Windows.Forms.Panel
        Me.tlpGuests = New System.Windows.Forms.TableLayoutPanel
        Me.gbChooseBy = New System.Windows.Forms.GroupBox
        Me.tlpChooseBy = New System.Windows.Forms.TableLayoutPanel
        Me.rbSailAndHelm = New System.Windows.Forms.RadioButton
        Me.rbBow = New System.Windows.Forms.RadioButton
        Me.rbBoat = New System.Windows.Forms.RadioButton
        Me.rbHelm = New System.Windows.Forms.RadioButton
        Me.rbSailAndName = New System.Windows.Forms.RadioButton
        Me.panBottom.SuspendLayout()
        Me.Splitter1.Panel1.SuspendLayout()
        Me.Splitter1.Panel2.SuspendLayout()
        Me.Splitter1.SuspendLayout()
        CType(Me.dgvChooseBoat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsChooseBoat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panLower.SuspendLayout()
        Me.gbChooseBy.SuspendLayout()
        Me.tlpChooseBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Top
        Me.rtbInstructions.Location = New System.Drawing.Point(0, 0)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(1137, 118)
        Me.rtbInstructions.TabIndex = 13
        Me.rtbInstructions.TabStop = False
        Me.rtbInstructions.Text = ""
        '
        'panBottom
        '
        Me.panBottom.Controls.Add(Me.labRequestHelp)
        Me.panBottom.Controls.Add(Me.labBaselineBottom)
        Me.panBottom.Controls.Add(Me.btnOK)
        Me.panBottom.Controls.Add(Me.btnCancel)
        Me.panBottom.Controls.Add(Me.btnClose)
        Me.panBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBottom.Location = New System.Drawing.Point(0, 809)
        Me.panBottom.Name = "panBottom"
        Me.panBottom.Size = New System.Drawing.Size(1137, 32)
        Me.panBottom.TabIndex = 14
        '
        'labRequestHelp
        '
        Me.labRequestHelp.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.labRequestHelp.AutoSize = True
        Me.labRequestHelp.Location = New System.Drawing.Point(0, 15)
        Me.labRequestHelp.Name = "labRequestHelp"
        Me.labRequestHelp.Size = New System.Drawing.Size(98, 13)
        Me.labRequestHelp.TabIndex = 4
        Me.labRequestHelp.Text = "Press <F1> for help"
        '
        'labBaselineBottom
        '
        Me.labBaselineBottom.AutoSize = True
        Me.labBaselineBottom.BackColor = System.Drawing.Color.LightSteelBlue
        Me.labBaselineBottom.Dock = System.Windows.Forms.DockStyle.Left
        Me.labBaselineBottom.Location = New System.Drawing.Point(0, 0)
        Me.labBaselineBottom.Name = "labBaselineBottom"
        Me.labBaselineBottom.Size = New System.Drawing.Size(356, 13)
        Me.labBaselineBottom.TabIndex = 3
        Me.labBaselineBottom.Text = "Boats in pink already have a result entered. You can change it if you wish."
        Me.labBaselineBottom.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(678, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(117, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK - Input next boat"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(798, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(146, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel input for this boat"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(946, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(187, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close input and review/print results"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Splitter1
        '
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Splitter1.Location = New System.Drawing.Point(0, 118)
        Me.Splitter1.Name = "Splitter1"
        '
        'Splitter1.Panel1
        '
        Me.Splitter1.Panel1.Controls.Add(Me.dgvChooseBoat)
        Me.Splitter1.Panel1.Controls.Add(Me.btnAddBoat)
        Me.Splitter1.Panel1.Controls.Add(Me.txtInput)
        Me.Splitter1.Panel1.Controls.Add(Me.labChooseBy)
        '
        'Splitter1.Panel2
        '
        Me.Splitter1.Panel2.Controls.Add(Me.ResultControl1)
        Me.Splitter1.Size = New System.Drawing.Size(1137, 647)
        Me.Splitter1.SplitterDistance = 379
        Me.Splitter1.TabIndex = 16
        '
        'dgvChooseBoat
        '
        Me.dgvChooseBoat.AllowUserToAddRows = False
        Me.dgvChooseBoat.AllowUserToDeleteRows = False
        Me.dgvChooseBoat.AllowUserToResizeRows = False
        Me.dgvChooseBoat.AutoGenerateColumns = False
        Me.dgvChooseBoat.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvChooseBoat.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvChooseBoat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvChooseBoat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChooseBoat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSail, Me.colBow, Me.colBoat, Me.colHelm, Me.colClass, Me.colType})
        Me.dgvChooseBoat.DataSource = Me.bsChooseBoat
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvChooseBoat.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvChooseBoat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvChooseBoat.Location = New System.Drawing.Point(0, 51)
        Me.dgvChooseBoat.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvChooseBoat.MultiSelect = False
        Me.dgvChooseBoat.Name = "dgvChooseBoat"
        Me.dgvChooseBoat.ReadOnly = True
        Me.dgvChooseBoat.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvChooseBoat.RowHeadersVisible = False
        Me.dgvChooseBoat.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvChooseBoat.Size = New System.Drawing.Size(375, 569)
        Me.dgvChooseBoat.TabIndex = 4
        Me.dgvChooseBoat.TabStop = False
        '
        'colSail
        '
        Me.colSail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colSail.DataPropertyName = "SailText"
        Me.colSail.HeaderText = "Sail No"
        Me.colSail.MinimumWidth = 50
        Me.colSail.Name = "colSail"
        Me.colSail.ReadOnly = True
        Me.colSail.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSail.Width = 50
        '
        'colBow
        '
        Me.colBow.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colBow.DataPropertyName = "BowNumberTextOnly"
        Me.colBow.HeaderText = "Bow No"
        Me.colBow.MinimumWidth = 50
        Me.colBow.Name = "colBow"
        Me.colBow.ReadOnly = True
        Me.colBow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colBow.ToolTipText = "Bow or tally number"
        Me.colBow.Visible = False
        '
        'colBoat
        '
        Me.colBoat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colBoat.DataPropertyName = "Name"
        Me.colBoat.HeaderText = "Name"
        Me.colBoat.Name = "colBoat"
        Me.colBoat.ReadOnly = True
        Me.colBoat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colBoat.ToolTipText = "Name of boat"
        Me.colBoat.Visible = False
        '
        'colHelm
        '
        Me.colHelm.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colHelm.DataPropertyName = "Helm"
        Me.colHelm.HeaderText = "Helm"
        Me.colHelm.Name = "colHelm"
        Me.colHelm.ReadOnly = True
        Me.colHelm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colHelm.ToolTipText = "Name of helm"
        '
        'colClass
        '
        Me.colClass.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colClass.DataPropertyName = "ClassName"
        Me.colClass.HeaderText = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.ReadOnly = True
        Me.colClass.ToolTipText = "Racing class"
        '
        'colType
        '
        Me.colType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colType.DataPropertyName = "Type"
        Me.colType.HeaderText = "Type"
        Me.colType.Name = "colType"
        Me.colType.ReadOnly = True
        '
        'bsChooseBoat
        '
        Me.bsChooseBoat.DataMember = "ChooseBoats"
        Me.bsChooseBoat.DataSource = GetType(Global.RENDALOR.TALTETO.BL.TempTables)
        Me.bsChooseBoat.Filter = ""
        Me.bsChooseBoat.Sort = ""
        '
        'btnAddBoat
        '
        Me.btnAddBoat.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAddBoat.Location = New System.Drawing.Point(0, 620)
        Me.btnAddBoat.Name = "btnAddBoat"
        Me.btnAddBoat.Size = New System.Drawing.Size(375, 23)
        Me.btnAddBoat.TabIndex = 5
        Me.btnAddBoat.TabStop = False
        Me.btnAddBoat.Text = "Boat not in the list? Click to add a new one."
        Me.btnAddBoat.UseVisualStyleBackColor = True
        '
        'txtInput
        '
        Me.txtInput.AcceptsReturn = True
        Me.txtInput.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.Location = New System.Drawing.Point(0, 16)
        Me.txtInput.Margin = New System.Windows.Forms.Padding(2)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(375, 35)
        Me.txtInput.TabIndex = 1
        '
        'labChooseBy
        '
        Me.labChooseBy.AutoSize = True
        Me.labChooseBy.Dock = System.Windows.Forms.DockStyle.Top
        Me.labChooseBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labChooseBy.Location = New System.Drawing.Point(0, 0)
        Me.labChooseBy.Name = "labChooseBy"
        Me.labChooseBy.Size = New System.Drawing.Size(52, 16)
        Me.labChooseBy.TabIndex = 0
        Me.labChooseBy.Text = "Type ..."
        '
        'ResultControl1
        '
        Me.ResultControl1.AllowPlaceEdit = False
        Me.ResultControl1.DataBindings.Add(New System.Windows.Forms.Binding("FinishTime", Me.bsResults, "FinishTime", True))
        Me.ResultControl1.DataBindings.Add(New System.Windows.Forms.Binding("GuestCrew", Me.bsResults, "GuestCrew", True))
        Me.ResultControl1.DataBindings.Add(New System.Windows.Forms.Binding("GuestHelm", Me.bsResults, "GuestHelm", True))
        Me.ResultControl1.DataBindings.Add(New System.Windows.Forms.Binding("Laps", Me.bsResults, "NumberOfLaps", True))
        Me.ResultControl1.DataBindings.Add(New System.Windows.Forms.Binding("Notes", Me.bsResults, "Notes", True))
        Me.ResultControl1.DataBindings.Add(New System.Windows.Forms.Binding("Status64", Me.bsResults, "Status64", True))
        Me.ResultControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultControl1.FinishTime = New Date(CType(0, Long))
        Me.ResultControl1.GuestCrew = ""
        Me.ResultControl1.GuestHelm = ""
        Me.ResultControl1.Laps = 0
        Me.ResultControl1.LatestFinishTime = New Date(CType(0, Long))
        Me.ResultControl1.Location = New System.Drawing.Point(0, 0)
        Me.ResultControl1.MaxPlaceAllowed = 9999
        Me.ResultControl1.Name = "ResultControl1"
        Me.ResultControl1.Notes = ""
        Me.ResultControl1.ShowFinishTime = False
        Me.ResultControl1.ShowLaps = False
        Me.ResultControl1.Size = New System.Drawing.Size(750, 643)
        Me.ResultControl1.StartTime = New Date(CType(0, Long))
        Me.ResultControl1.Status64 = CType(0, Long)
        Me.ResultControl1.TabIndex = 1
        Me.ResultControl1.TimeLimit = New Date(9999, 12, 31, 23, 59, 59, 999)
        Me.ResultControl1.UseStopWatch = False
        Me.ResultControl1.Visible = False
        '
        'bsResults
        '
        Me.bsResults.DataMember = "tblResults"
        Me.bsResults.DataSource = GetType(Global.RENDALOR.TALTETO.BL.HRRDB)
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\Documents and Settings\SampleUser\My Documents\MyDevsDotNet\FENNEZOMk2\UI\FENNEZOMk2Help.chm"
        '
        'bgwImportFromExcel
        '
        Me.bgwImportFromExcel.WorkerReportsProgress = True
        Me.bgwImportFromExcel.WorkerSupportsCancellation = True
        '
        'panLower
        '
        Me.panLower.BackColor = System.Drawing.Color.LightBlue
        Me.panLower.Controls.Add(Me.tlpGuests)
        Me.panLower.Controls.Add(Me.gbChooseBy)
        Me.panLower.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panLower.Location = New System.Drawing.Point(0, 765)
        Me.panLower.Name = "panLower"
        Me.panLower.Size = New System.Drawing.Size(1137, 44)
        Me.panLower.TabIndex = 17
        '
        'tlpGuests
        '
        Me.tlpGuests.ColumnCount = 2
        Me.tlpGuests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpGuests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpGuests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGuests.Location = New System.Drawing.Point(700, 0)
        Me.tlpGuests.Name = "tlpGuests"
        Me.tlpGuests.RowCount = 2
        Me.tlpGuests.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGuests.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpGuests.Size = New System.Drawing.Size(437, 44)
        Me.tlpGuests.TabIndex = 17
        '
        'gbChooseBy
        '
        Me.gbChooseBy.Controls.Add(Me.tlpChooseBy)
        Me.gbChooseBy.Dock = System.Windows.Forms.DockStyle.Left
        Me.gbChooseBy.Location = New System.Drawing.Point(0, 0)
        Me.gbChooseBy.Name = "gbChooseBy"
        Me.gbChooseBy.Padding = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.gbChooseBy.Size = New System.Drawing.Size(700, 44)
        Me.gbChooseBy.TabIndex = 16
        Me.gbChooseBy.TabStop = False
        Me.gbChooseBy.Text = "Select boats by"
        '
        'tlpChooseBy
        '
        Me.tlpChooseBy.ColumnCount = 5
        Me.tlpChooseBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.0!))
        Me.tlpChooseBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.0!))
        Me.tlpChooseBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.tlpChooseBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.tlpChooseBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.tlpChooseBy.Controls.Add(Me.rbSailAndHelm, 0, 0)
        Me.tlpChooseBy.Controls.Add(Me.rbBow, 2, 0)
        Me.tlpChooseBy.Controls.Add(Me.rbBoat, 3, 0)
        Me.tlpChooseBy.Controls.Add(Me.rbHelm, 4, 0)
        Me.tlpChooseBy.Controls.Add(Me.rbSailAndName, 1, 0)
        Me.tlpChooseBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpChooseBy.Location = New System.Drawing.Point(3, 14)
        Me.tlpChooseBy.Name = "tlpChooseBy"
        Me.tlpChooseBy.RowCount = 1
        Me.tlpChooseBy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpChooseBy.Size = New System.Drawing.Size(694, 29)
        Me.tlpChooseBy.TabIndex = 0
        '
        'rbSailAndHelm
        '
        Me.rbSailAndHelm.AutoSize = True
        Me.rbSailAndHelm.Checked = True
        Me.rbSailAndHelm.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbSailAndHelm.Location = New System.Drawing.Point(3, 3)
        Me.rbSailAndHelm.Name = "rbSailAndHelm"
        Me.rbSailAndHelm.Size = New System.Drawing.Size(126, 23)
        Me.rbSailAndHelm.TabIndex = 0
        Me.rbSailAndHelm.TabStop = True
        Me.rbSailAndHelm.Text = "Sail number and helm"
        Me.rbSailAndHelm.UseVisualStyleBackColor = True
        '
        'rbBow
        '
        Me.rbBow.AutoSize = True
        Me.rbBow.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbBow.Location = New System.Drawing.Point(405, 3)
        Me.rbBow.Name = "rbBow"
        Me.rbBow.Size = New System.Drawing.Size(84, 23)
        Me.rbBow.TabIndex = 1
        Me.rbBow.Text = "Bow number"
        Me.rbBow.UseVisualStyleBackColor = True
        '
        'rbBoat
        '
        Me.rbBoat.AutoSize = True
        Me.rbBoat.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbBoat.Location = New System.Drawing.Point(502, 3)
        Me.rbBoat.Name = "rbBoat"
        Me.rbBoat.Size = New System.Drawing.Size(76, 23)
        Me.rbBoat.TabIndex = 2
        Me.rbBoat.Text = "Boat name"
        Me.rbBoat.UseVisualStyleBackColor = True
        '
        'rbHelm
        '
        Me.rbHelm.AutoSize = True
        Me.rbHelm.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbHelm.Location = New System.Drawing.Point(599, 3)
        Me.rbHelm.Name = "rbHelm"
        Me.rbHelm.Size = New System.Drawing.Size(78, 23)
        Me.rbHelm.TabIndex = 3
        Me.rbHelm.Text = "Helm name"
        Me.rbHelm.UseVisualStyleBackColor = True
        '
        'rbSailAndName
        '
        Me.rbSailAndName.AutoSize = True
        Me.rbSailAndName.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbSailAndName.Location = New System.Drawing.Point(204, 3)
        Me.rbSailAndName.Name = "rbSailAndName"
        Me.rbSailAndName.Size = New System.Drawing.Size(154, 23)
        Me.rbSailAndName.TabIndex = 4
        Me.rbSailAndName.TabStop = True
        Me.rbSailAndName.Text = "Sail number and boat name"
        Me.rbSailAndName.UseVisualStyleBackColor = True
        '
        'ROEnterResultsDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1137, 841)
        Me.ControlBox = False
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.panLower)
        Me.Controls.Add(Me.panBottom)
        Me.Controls.Add(Me.rtbInstructions)
        Me.HelpProvider1.SetHelpKeyword(Me, "EnterResult")
        Me.HelpProvider1.SetHelpString(Me, "Enter results")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ROEnterResultsDialogue"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enter Results"
        Me.panBottom.ResumeLayout(False)
        Me.panBottom.PerformLayout()
        Me.Splitter1.Panel1.ResumeLayout(False)
        Me.Splitter1.Panel1.PerformLayout()
        Me.Splitter1.Panel2.ResumeLayout(False)
        Me.Splitter1.ResumeLayout(False)
        CType(Me.dgvChooseBoat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsChooseBoat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panLower.ResumeLayout(False)
        Me.gbChooseBy.ResumeLayout(False)
        Me.tlpChooseBy.ResumeLayout(False)
        Me.tlpChooseBy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bsChooseBoat As System.Windows.Forms.BindingSource
    Friend WithEvents bsResults As System.Windows.Forms.BindingSource
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents panBottom As System.Windows.Forms.Panel
    Friend WithEvents labBaselineBottom As System.Windows.Forms.Label
   Friend WithEvents btnOK As System.Windows.Forms.Button
   Friend WithEvents btnCancel As System.Windows.Forms.Button
   Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ResultControl1 As RENDALOR.UserControls.ResultControl
    Friend WithEvents labChooseBy As System.Windows.Forms.Label
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents dgvChooseBoat As System.Windows.Forms.DataGridView
   Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents bgwImportFromExcel As System.ComponentModel.BackgroundWorker
   Friend WithEvents labRequestHelp As System.Windows.Forms.Label
   Friend WithEvents panLower As System.Windows.Forms.Panel
   Friend WithEvents gbChooseBy As System.Windows.Forms.GroupBox
   Friend WithEvents tlpChooseBy As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents rbSailAndHelm As System.Windows.Forms.RadioButton
   Friend WithEvents rbBow As System.Windows.Forms.RadioButton
   Friend WithEvents rbBoat As System.Windows.Forms.RadioButton
   Friend WithEvents rbHelm As System.Windows.Forms.RadioButton
   Friend WithEvents rbSailAndName As System.Windows.Forms.RadioButton
   Friend WithEvents tlpGuests As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents btnAddBoat As System.Windows.Forms.Button
   Friend WithEvents colSail As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents colBow As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents colBoat As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents colHelm As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents colClass As System.Windows.Forms.DataGridViewTextBoxColumn
   Friend WithEvents colType As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
