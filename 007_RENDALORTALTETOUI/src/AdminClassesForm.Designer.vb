<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminClassesForm
    Inherits MDIChildBaseForm

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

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
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvClasses = New System.Windows.Forms.DataGridView
        Me.colSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colFlag_Classes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colName_Classes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colHcapTypeKey_Classes = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.bsHcapTypes = New System.Windows.Forms.BindingSource(Me.components)
        Me.colNotes_Classes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsClasses = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiNewClass = New System.Windows.Forms.ToolStripMenuItem
        Me.csmiNewCopyBoats = New System.Windows.Forms.ToolStripMenuItem
        Me.csmiAddBoatsToClass = New System.Windows.Forms.ToolStripMenuItem
        Me.csmiDeleteClass = New System.Windows.Forms.ToolStripMenuItem
        Me.bsClasses = New System.Windows.Forms.BindingSource(Me.components)
        Me.msClassRegister = New System.Windows.Forms.MenuStrip
        Me.miClasses = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNew = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNewCopyBoats = New System.Windows.Forms.ToolStripMenuItem
        Me.msiAddBoatsToClass = New System.Windows.Forms.ToolStripMenuItem
        Me.msiDeleteClass = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.msiCloseClassRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.miSort = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSortByName = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSortByFlag = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSortByHcapType = New System.Windows.Forms.ToolStripMenuItem
        Me.miTools = New System.Windows.Forms.ToolStripMenuItem
        Me.msiClassesNoBoats = New System.Windows.Forms.ToolStripMenuItem
        Me.msiClassesNoSeries = New System.Windows.Forms.ToolStripMenuItem
        Me.miOuptut = New System.Windows.Forms.ToolStripMenuItem
        Me.msiClassList = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintClassList = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebClassList = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelClassList = New System.Windows.Forms.ToolStripMenuItem
        Me.msiBoatsInClasses = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintBoatsInClass = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebBoatsInClass = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelBoatsInClass = New System.Windows.Forms.ToolStripMenuItem
        Me.msiHcapHistory = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiPrintHcapHistories = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiWebHcapHistories = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiExcelHcapHistories = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.msiSendEmails = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsHcapTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsClasses.SuspendLayout()
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msClassRegister.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvClasses
        '
        Me.dgvClasses.AllowUserToAddRows = False
        Me.dgvClasses.AllowUserToDeleteRows = False
        Me.dgvClasses.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvClasses.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvClasses.AutoGenerateColumns = False
        Me.dgvClasses.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.dgvClasses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClasses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelected, Me.colFlag_Classes, Me.colName_Classes, Me.colHcapTypeKey_Classes, Me.colNotes_Classes})
        Me.dgvClasses.ContextMenuStrip = Me.cmsClasses
        Me.dgvClasses.DataSource = Me.bsClasses
        Me.dgvClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvClasses.Location = New System.Drawing.Point(0, 24)
        Me.dgvClasses.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvClasses.MultiSelect = False
        Me.dgvClasses.Name = "dgvClasses"
        Me.dgvClasses.RowHeadersVisible = False
        Me.dgvClasses.Size = New System.Drawing.Size(685, 437)
        Me.dgvClasses.TabIndex = 0
        '
        'colSelected
        '
        Me.colSelected.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colSelected.DataPropertyName = "Selected"
        Me.colSelected.HeaderText = "Select"
        Me.colSelected.Name = "colSelected"
        Me.colSelected.ToolTipText = "Select this class for output items"
        Me.colSelected.Width = 43
        '
        'colFlag_Classes
        '
        Me.colFlag_Classes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colFlag_Classes.DataPropertyName = "Flag"
        Me.colFlag_Classes.HeaderText = "Flag"
        Me.colFlag_Classes.MaxInputLength = 5
        Me.colFlag_Classes.Name = "colFlag_Classes"
        Me.colFlag_Classes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colFlag_Classes.ToolTipText = "Class flag"
        Me.colFlag_Classes.Width = 33
        '
        'colName_Classes
        '
        Me.colName_Classes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colName_Classes.DataPropertyName = "Name"
        Me.colName_Classes.HeaderText = "Name of the class"
        Me.colName_Classes.MaxInputLength = 50
        Me.colName_Classes.MinimumWidth = 120
        Me.colName_Classes.Name = "colName_Classes"
        Me.colName_Classes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colName_Classes.ToolTipText = "Name of the class"
        Me.colName_Classes.Width = 120
        '
        'colHcapTypeKey_Classes
        '
        Me.colHcapTypeKey_Classes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colHcapTypeKey_Classes.DataPropertyName = "HcapTypeKey"
        Me.colHcapTypeKey_Classes.DataSource = Me.bsHcapTypes
        Me.colHcapTypeKey_Classes.DisplayMember = "HcapTypeDescription"
        Me.colHcapTypeKey_Classes.HeaderText = "Handicap Type"
        Me.colHcapTypeKey_Classes.Name = "colHcapTypeKey_Classes"
        Me.colHcapTypeKey_Classes.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colHcapTypeKey_Classes.ToolTipText = "Type of handicap system used for this class"
        Me.colHcapTypeKey_Classes.ValueMember = "HcapTypeKey"
        Me.colHcapTypeKey_Classes.Width = 86
        '
        'bsHcapTypes
        '
        Me.bsHcapTypes.AllowNew = False
        Me.bsHcapTypes.DataMember = "refHcapTypes"
        Me.bsHcapTypes.DataSource = GetType(RENDALOR.TALTETO.BL.RefTables)
        '
        'colNotes_Classes
        '
        Me.colNotes_Classes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNotes_Classes.DataPropertyName = "Notes"
        Me.colNotes_Classes.HeaderText = "Notes"
        Me.colNotes_Classes.Name = "colNotes_Classes"
        Me.colNotes_Classes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colNotes_Classes.ToolTipText = "Notes about the class"
        '
        'cmsClasses
        '
        Me.cmsClasses.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiNewClass, Me.csmiNewCopyBoats, Me.csmiAddBoatsToClass, Me.csmiDeleteClass})
        Me.cmsClasses.Name = "cmsClasses"
        Me.cmsClasses.Size = New System.Drawing.Size(289, 92)
        '
        'cmsiNewClass
        '
        Me.cmsiNewClass.Name = "cmsiNewClass"
        Me.cmsiNewClass.Size = New System.Drawing.Size(288, 22)
        Me.cmsiNewClass.Text = "New class"
        '
        'csmiNewCopyBoats
        '
        Me.csmiNewCopyBoats.Name = "csmiNewCopyBoats"
        Me.csmiNewCopyBoats.Size = New System.Drawing.Size(288, 22)
        Me.csmiNewCopyBoats.Text = "New class, copy boats from this class"
        '
        'csmiAddBoatsToClass
        '
        Me.csmiAddBoatsToClass.Name = "csmiAddBoatsToClass"
        Me.csmiAddBoatsToClass.Size = New System.Drawing.Size(288, 22)
        Me.csmiAddBoatsToClass.Text = "Add boats from this class to another one"
        '
        'csmiDeleteClass
        '
        Me.csmiDeleteClass.Name = "csmiDeleteClass"
        Me.csmiDeleteClass.Size = New System.Drawing.Size(288, 22)
        Me.csmiDeleteClass.Text = "Delete class"
        '
        'bsClasses
        '
        Me.bsClasses.AllowNew = False
        Me.bsClasses.DataMember = "tblClasses"
        Me.bsClasses.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'msClassRegister
        '
        Me.msClassRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msClassRegister.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClasses, Me.miSort, Me.miTools, Me.miOuptut})
        Me.msClassRegister.Location = New System.Drawing.Point(0, 0)
        Me.msClassRegister.Name = "msClassRegister"
        Me.msClassRegister.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.msClassRegister.Size = New System.Drawing.Size(685, 24)
        Me.msClassRegister.TabIndex = 1
        Me.msClassRegister.Text = "MenuStrip1"
        Me.msClassRegister.Visible = False
        '
        'miClasses
        '
        Me.miClasses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiNew, Me.msiNewCopyBoats, Me.msiAddBoatsToClass, Me.msiDeleteClass, Me.ToolStripSeparator2, Me.msiCloseClassRegister})
        Me.miClasses.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miClasses.MergeIndex = 1
        Me.miClasses.Name = "miClasses"
        Me.miClasses.Size = New System.Drawing.Size(69, 20)
        Me.miClasses.Text = "&Classes"
        '
        'msiNew
        '
        Me.msiNew.Name = "msiNew"
        Me.msiNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNew.Size = New System.Drawing.Size(374, 22)
        Me.msiNew.Text = "New class"
        Me.msiNew.ToolTipText = "New empty class"
        '
        'msiNewCopyBoats
        '
        Me.msiNewCopyBoats.Name = "msiNewCopyBoats"
        Me.msiNewCopyBoats.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewCopyBoats.Size = New System.Drawing.Size(374, 22)
        Me.msiNewCopyBoats.Text = "New class, copy boats from this class"
        '
        'msiAddBoatsToClass
        '
        Me.msiAddBoatsToClass.Name = "msiAddBoatsToClass"
        Me.msiAddBoatsToClass.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.msiAddBoatsToClass.Size = New System.Drawing.Size(374, 22)
        Me.msiAddBoatsToClass.Text = "Add boats from this class to another one"
        '
        'msiDeleteClass
        '
        Me.msiDeleteClass.Name = "msiDeleteClass"
        Me.msiDeleteClass.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.msiDeleteClass.Size = New System.Drawing.Size(374, 22)
        Me.msiDeleteClass.Text = "Delete class"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(371, 6)
        '
        'msiCloseClassRegister
        '
        Me.msiCloseClassRegister.Name = "msiCloseClassRegister"
        Me.msiCloseClassRegister.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.msiCloseClassRegister.Size = New System.Drawing.Size(374, 22)
        Me.msiCloseClassRegister.Text = "Close class register"
        '
        'miSort
        '
        Me.miSort.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiSortByName, Me.msiSortByFlag, Me.msiSortByHcapType})
        Me.miSort.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miSort.MergeIndex = 2
        Me.miSort.Name = "miSort"
        Me.miSort.Size = New System.Drawing.Size(44, 20)
        Me.miSort.Text = "Sort"
        '
        'msiSortByName
        '
        Me.msiSortByName.Name = "msiSortByName"
        Me.msiSortByName.Size = New System.Drawing.Size(220, 22)
        Me.msiSortByName.Text = "Sort by class name"
        '
        'msiSortByFlag
        '
        Me.msiSortByFlag.Name = "msiSortByFlag"
        Me.msiSortByFlag.Size = New System.Drawing.Size(220, 22)
        Me.msiSortByFlag.Text = "Sort by flag"
        '
        'msiSortByHcapType
        '
        Me.msiSortByHcapType.Name = "msiSortByHcapType"
        Me.msiSortByHcapType.Size = New System.Drawing.Size(220, 22)
        Me.msiSortByHcapType.Text = "Sort by type of handicap"
        '
        'miTools
        '
        Me.miTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiClassesNoBoats, Me.msiClassesNoSeries})
        Me.miTools.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miTools.MergeIndex = 3
        Me.miTools.Name = "miTools"
        Me.miTools.Size = New System.Drawing.Size(55, 20)
        Me.miTools.Text = "Tools"
        '
        'msiClassesNoBoats
        '
        Me.msiClassesNoBoats.Name = "msiClassesNoBoats"
        Me.msiClassesNoBoats.Size = New System.Drawing.Size(247, 22)
        Me.msiClassesNoBoats.Text = "Select classes with no boats"
        '
        'msiClassesNoSeries
        '
        Me.msiClassesNoSeries.Name = "msiClassesNoSeries"
        Me.msiClassesNoSeries.Size = New System.Drawing.Size(247, 22)
        Me.msiClassesNoSeries.Text = "Select classes with no series"
        '
        'miOuptut
        '
        Me.miOuptut.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiClassList, Me.msiBoatsInClasses, Me.msiHcapHistory, Me.ToolStripSeparator3, Me.msiSendEmails})
        Me.miOuptut.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOuptut.MergeIndex = 4
        Me.miOuptut.Name = "miOuptut"
        Me.miOuptut.Size = New System.Drawing.Size(88, 20)
        Me.miOuptut.Text = "&Output/Print"
        '
        'msiClassList
        '
        Me.msiClassList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintClassList, Me.mssiWebClassList, Me.mssiExcelClassList})
        Me.msiClassList.Name = "msiClassList"
        Me.msiClassList.Size = New System.Drawing.Size(376, 22)
        Me.msiClassList.Text = "Class list"
        '
        'mssiPrintClassList
        '
        Me.mssiPrintClassList.Name = "mssiPrintClassList"
        Me.mssiPrintClassList.Size = New System.Drawing.Size(163, 22)
        Me.mssiPrintClassList.Text = "Print class list"
        '
        'mssiWebClassList
        '
        Me.mssiWebClassList.Name = "mssiWebClassList"
        Me.mssiWebClassList.Size = New System.Drawing.Size(163, 22)
        Me.mssiWebClassList.Text = "Web class list"
        '
        'mssiExcelClassList
        '
        Me.mssiExcelClassList.Name = "mssiExcelClassList"
        Me.mssiExcelClassList.Size = New System.Drawing.Size(163, 22)
        Me.mssiExcelClassList.Text = "Excel class list"
        '
        'msiBoatsInClasses
        '
        Me.msiBoatsInClasses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintBoatsInClass, Me.mssiWebBoatsInClass, Me.mssiExcelBoatsInClass})
        Me.msiBoatsInClasses.Name = "msiBoatsInClasses"
        Me.msiBoatsInClasses.Size = New System.Drawing.Size(376, 22)
        Me.msiBoatsInClasses.Text = "Boats in class"
        '
        'mssiPrintBoatsInClass
        '
        Me.mssiPrintBoatsInClass.Name = "mssiPrintBoatsInClass"
        Me.mssiPrintBoatsInClass.Size = New System.Drawing.Size(194, 22)
        Me.mssiPrintBoatsInClass.Text = "Print boats in class"
        '
        'mssiWebBoatsInClass
        '
        Me.mssiWebBoatsInClass.Name = "mssiWebBoatsInClass"
        Me.mssiWebBoatsInClass.Size = New System.Drawing.Size(194, 22)
        Me.mssiWebBoatsInClass.Text = "Web boats in class"
        '
        'mssiExcelBoatsInClass
        '
        Me.mssiExcelBoatsInClass.Name = "mssiExcelBoatsInClass"
        Me.mssiExcelBoatsInClass.Size = New System.Drawing.Size(194, 22)
        Me.mssiExcelBoatsInClass.Text = "Excel boats in class"
        '
        'msiHcapHistory
        '
        Me.msiHcapHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintHcapHistories, Me.mssiWebHcapHistories, Me.mssiExcelHcapHistories})
        Me.msiHcapHistory.Name = "msiHcapHistory"
        Me.msiHcapHistory.Size = New System.Drawing.Size(376, 22)
        Me.msiHcapHistory.Text = "Handicap history"
        '
        'mssiPrintHcapHistories
        '
        Me.mssiPrintHcapHistories.Name = "mssiPrintHcapHistories"
        Me.mssiPrintHcapHistories.Size = New System.Drawing.Size(221, 22)
        Me.mssiPrintHcapHistories.Text = "Print handicap histories"
        '
        'mssiWebHcapHistories
        '
        Me.mssiWebHcapHistories.Name = "mssiWebHcapHistories"
        Me.mssiWebHcapHistories.Size = New System.Drawing.Size(221, 22)
        Me.mssiWebHcapHistories.Text = "Web handicap histories"
        '
        'mssiExcelHcapHistories
        '
        Me.mssiExcelHcapHistories.Name = "mssiExcelHcapHistories"
        Me.mssiExcelHcapHistories.Size = New System.Drawing.Size(221, 22)
        Me.mssiExcelHcapHistories.Text = "Excel handicap histories"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(373, 6)
        '
        'msiSendEmails
        '
        Me.msiSendEmails.Name = "msiSendEmails"
        Me.msiSendEmails.Size = New System.Drawing.Size(376, 22)
        Me.msiSendEmails.Text = "Send an email to members of the selected classes"
        '
        'AdminClassesForm
        '
        Me.AcceptButton = Me.btnBaselineRight
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(685, 486)
        Me.Controls.Add(Me.dgvClasses)
        Me.Controls.Add(Me.msClassRegister)
        Me.MainMenuStrip = Me.msClassRegister
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "AdminClassesForm"
        Me.Tag = "Admin"
        Me.Text = "Class register"
        Me.Controls.SetChildIndex(Me.msClassRegister, 0)
        Me.Controls.SetChildIndex(Me.dgvClasses, 0)
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsHcapTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsClasses.ResumeLayout(False)
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msClassRegister.ResumeLayout(False)
        Me.msClassRegister.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsHcapTypes As System.Windows.Forms.BindingSource
    Friend WithEvents bsClasses As System.Windows.Forms.BindingSource
    Friend WithEvents dgvClasses As System.Windows.Forms.DataGridView
    Friend WithEvents colSelected_Classes As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents msClassRegister As System.Windows.Forms.MenuStrip
    Friend WithEvents miClasses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiAddBoatsToClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDeleteClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiCloseClassRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiNewCopyBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOuptut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiClassesNoBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiClassesNoSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsClasses As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiNewClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csmiNewCopyBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csmiAddBoatsToClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents csmiDeleteClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miSort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSortByName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSortByFlag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSortByHcapType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiSendEmails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiClassList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintClassList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebClassList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelClassList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiBoatsInClasses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiHcapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintBoatsInClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebBoatsInClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelBoatsInClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintHcapHistories As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebHcapHistories As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelHcapHistories As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFlag_Classes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName_Classes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHcapTypeKey_Classes As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colNotes_Classes As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

End Class
