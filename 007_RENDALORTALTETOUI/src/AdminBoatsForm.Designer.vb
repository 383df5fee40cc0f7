Partial Class AdminBoatsForm
    Inherits MDIChildBaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminBoatsForm))
        Me.msBoats = New System.Windows.Forms.MenuStrip()
        Me.miBoats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiNewBoat = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiNewBoatInSameClasses = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiNewBoatOfSameType = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiNewBoatSameTypeSameClasses = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiDeleteBoat = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiImportBoats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiExportBoats = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiCloseBoatRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSort = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortBySailNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortByBowNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortByBoatName = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortByOwner = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortByHelm = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortByClub = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortByType = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiSortByEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiShowOnlyBoatsInSelectedClasses = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFilterToBoatsAddedByROs = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiShowOnlyBoatsNotInAClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiShowOnlyBoatsWithNoResults = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiShowOnlyBoatsOfUnknownType2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFindBySailNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFindByBowNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFindByBoatName = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFindByHelm = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFindAgain = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiFindByEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiDeleteBoatsNoInClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiDeleteBoatsWithNoResults = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiApproveProvisionals = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiTryToDetermineTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiUpdateHcapsStandardTypes = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiResetHandicapsToStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiUpdateProgressiveHcaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiAddRealignedHcaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiRemoveRealignedHcaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiAllBoats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintAllBoats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebAllBoats = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelAllBoats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiHcapHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintHcapHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebHandicapHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelHcapHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiCrossTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintCrossTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebCrossTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelCrossTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiStandardHcaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiPrintStandardHcaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiPrintAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiPrintOnlyCruisers = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiPrintOnlyDinghies = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiPrintOnlyKeelboats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiPrintOnlyMultihulls = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiWebStandardHcaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiWebAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiWebOnlyCruisers = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiWebOnlyDinghies = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiWebOnlyKeelboats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiWebOnlymultihulls = New System.Windows.Forms.ToolStripMenuItem()
        Me.mssiExcelStandardHcaps = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiExcelAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiExcelOnlyCruisers = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiExcelOnlyDinghies = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiExcelOnlyKeelboats = New System.Windows.Forms.ToolStripMenuItem()
        Me.msssiExcelOnlyMultihulls = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.msiEmails = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpOuter = New System.Windows.Forms.TableLayoutPanel()
        Me.labType = New System.Windows.Forms.Label()
        Me.txtCrew = New System.Windows.Forms.TextBox()
        Me.bsBoats = New System.Windows.Forms.BindingSource(Me.components)
        Me.labCrew = New System.Windows.Forms.Label()
        Me.txtHelm = New System.Windows.Forms.TextBox()
        Me.labHelm = New System.Windows.Forms.Label()
        Me.txtOwner = New System.Windows.Forms.TextBox()
        Me.labOwner = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.labSailNo = New System.Windows.Forms.Label()
        Me.txtSailNumber = New System.Windows.Forms.TextBox()
        Me.labBowNumber = New System.Windows.Forms.Label()
        Me.labHeader = New System.Windows.Forms.Label()
        Me.dgvClasses = New System.Windows.Forms.DataGridView()
        Me.colMember = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colHcap = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHcapType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bnBoats = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.tlsLeft = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsBoat = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.tlsRight = New System.Windows.Forms.ToolStripLabel()
        Me.labName = New System.Windows.Forms.Label()
        Me.labClub = New System.Windows.Forms.Label()
        Me.txtClub = New System.Windows.Forms.TextBox()
        Me.labEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.labSelFlags = New System.Windows.Forms.Label()
        Me.labNotes = New System.Windows.Forms.Label()
        Me.txtFlags = New System.Windows.Forms.TextBox()
        Me.btnSelFlagMeanings = New System.Windows.Forms.Button()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.panVerticalSeparator = New System.Windows.Forms.Panel()
        Me.gbSortBy = New System.Windows.Forms.GroupBox()
        Me.tlpSortBy = New System.Windows.Forms.TableLayoutPanel()
        Me.rbSail = New System.Windows.Forms.RadioButton()
        Me.rbBow = New System.Windows.Forms.RadioButton()
        Me.rbBoat = New System.Windows.Forms.RadioButton()
        Me.rbHelm = New System.Windows.Forms.RadioButton()
        Me.rbType = New System.Windows.Forms.RadioButton()
        Me.rbClub = New System.Windows.Forms.RadioButton()
        Me.rbOwner = New System.Windows.Forms.RadioButton()
        Me.rbEmail = New System.Windows.Forms.RadioButton()
        Me.BoatConfigControl1 = New RENDALOR.UserControls.BoatConfigControl()
        Me.txtType = New System.Windows.Forms.TextBox()
        Me.txtBowText = New System.Windows.Forms.TextBox()
        Me.labPhone = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.panLeft = New System.Windows.Forms.Panel()
        Me.lbIndex = New System.Windows.Forms.ListBox()
        Me.labSort = New System.Windows.Forms.Label()
        Me.panSeparator = New System.Windows.Forms.Panel()
        Me.msBoats.SuspendLayout()
        Me.tlpOuter.SuspendLayout()
        CType(Me.bsBoats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bnBoats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnBoats.SuspendLayout()
        Me.gbSortBy.SuspendLayout()
        Me.tlpSortBy.SuspendLayout()
        Me.panLeft.SuspendLayout()
        Me.SuspendLayout()
        '
        'msBoats
        '
        Me.msBoats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msBoats.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.msBoats.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miBoats, Me.miSort, Me.miFind, Me.miTools, Me.miOutput})
        Me.msBoats.Location = New System.Drawing.Point(125, 0)
        Me.msBoats.Name = "msBoats"
        Me.msBoats.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.msBoats.Size = New System.Drawing.Size(535, 24)
        Me.msBoats.TabIndex = 2
        Me.msBoats.Text = "MenuStrip1"
        Me.msBoats.Visible = False
        '
        'miBoats
        '
        Me.miBoats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiNewBoat, Me.msiNewBoatInSameClasses, Me.msiNewBoatOfSameType, Me.msiNewBoatSameTypeSameClasses, Me.ToolStripSeparator6, Me.msiDeleteBoat, Me.ToolStripSeparator2, Me.msiImportBoats, Me.msiExportBoats, Me.ToolStripSeparator3, Me.msiCloseBoatRegister})
        Me.miBoats.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miBoats.MergeIndex = 1
        Me.miBoats.Name = "miBoats"
        Me.miBoats.Size = New System.Drawing.Size(65, 20)
        Me.miBoats.Text = "Boats"
        '
        'msiNewBoat
        '
        Me.msiNewBoat.Name = "msiNewBoat"
        Me.msiNewBoat.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewBoat.Size = New System.Drawing.Size(514, 26)
        Me.msiNewBoat.Text = "New"
        '
        'msiNewBoatInSameClasses
        '
        Me.msiNewBoatInSameClasses.Name = "msiNewBoatInSameClasses"
        Me.msiNewBoatInSameClasses.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewBoatInSameClasses.Size = New System.Drawing.Size(514, 26)
        Me.msiNewBoatInSameClasses.Text = "New boat in same classes"
        '
        'msiNewBoatOfSameType
        '
        Me.msiNewBoatOfSameType.Name = "msiNewBoatOfSameType"
        Me.msiNewBoatOfSameType.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewBoatOfSameType.Size = New System.Drawing.Size(514, 26)
        Me.msiNewBoatOfSameType.Text = "New boat of same type"
        '
        'msiNewBoatSameTypeSameClasses
        '
        Me.msiNewBoatSameTypeSameClasses.Name = "msiNewBoatSameTypeSameClasses"
        Me.msiNewBoatSameTypeSameClasses.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewBoatSameTypeSameClasses.Size = New System.Drawing.Size(514, 26)
        Me.msiNewBoatSameTypeSameClasses.Text = "New boat of same type in same classes"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(511, 6)
        '
        'msiDeleteBoat
        '
        Me.msiDeleteBoat.Name = "msiDeleteBoat"
        Me.msiDeleteBoat.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.msiDeleteBoat.Size = New System.Drawing.Size(514, 26)
        Me.msiDeleteBoat.Text = "Delete this boat"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(511, 6)
        '
        'msiImportBoats
        '
        Me.msiImportBoats.Name = "msiImportBoats"
        Me.msiImportBoats.Size = New System.Drawing.Size(514, 26)
        Me.msiImportBoats.Text = "Import boats ..."
        Me.msiImportBoats.ToolTipText = "Import boats from a spreadsheet"
        '
        'msiExportBoats
        '
        Me.msiExportBoats.Name = "msiExportBoats"
        Me.msiExportBoats.Size = New System.Drawing.Size(514, 26)
        Me.msiExportBoats.Text = "Export boats ..."
        Me.msiExportBoats.ToolTipText = "Export boats to a spreadsheet"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(511, 6)
        '
        'msiCloseBoatRegister
        '
        Me.msiCloseBoatRegister.Name = "msiCloseBoatRegister"
        Me.msiCloseBoatRegister.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.msiCloseBoatRegister.Size = New System.Drawing.Size(514, 26)
        Me.msiCloseBoatRegister.Text = "&Close boat register"
        '
        'miSort
        '
        Me.miSort.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiSortBySailNumber, Me.msiSortByBowNumber, Me.msiSortByBoatName, Me.msiSortByOwner, Me.msiSortByHelm, Me.msiSortByClub, Me.msiSortByType, Me.msiSortByEmail, Me.ToolStripSeparator4, Me.msiShowOnlyBoatsInSelectedClasses, Me.msiFilterToBoatsAddedByROs, Me.msiShowOnlyBoatsNotInAClass, Me.msiShowOnlyBoatsWithNoResults, Me.msiShowOnlyBoatsOfUnknownType2})
        Me.miSort.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miSort.MergeIndex = 2
        Me.miSort.Name = "miSort"
        Me.miSort.Size = New System.Drawing.Size(166, 20)
        Me.miSort.Text = "Sorting and filtering"
        '
        'msiSortBySailNumber
        '
        Me.msiSortBySailNumber.Checked = True
        Me.msiSortBySailNumber.CheckState = System.Windows.Forms.CheckState.Checked
        Me.msiSortBySailNumber.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.msiSortBySailNumber.Name = "msiSortBySailNumber"
        Me.msiSortBySailNumber.Size = New System.Drawing.Size(355, 26)
        Me.msiSortBySailNumber.Text = "Sort by sail number"
        '
        'msiSortByBowNumber
        '
        Me.msiSortByBowNumber.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.msiSortByBowNumber.Name = "msiSortByBowNumber"
        Me.msiSortByBowNumber.Size = New System.Drawing.Size(355, 26)
        Me.msiSortByBowNumber.Text = "Sort by bow number"
        '
        'msiSortByBoatName
        '
        Me.msiSortByBoatName.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.msiSortByBoatName.Name = "msiSortByBoatName"
        Me.msiSortByBoatName.Size = New System.Drawing.Size(355, 26)
        Me.msiSortByBoatName.Text = "Sort by boat name"
        '
        'msiSortByOwner
        '
        Me.msiSortByOwner.Name = "msiSortByOwner"
        Me.msiSortByOwner.Size = New System.Drawing.Size(355, 26)
        Me.msiSortByOwner.Text = "Sort by owner"
        '
        'msiSortByHelm
        '
        Me.msiSortByHelm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.msiSortByHelm.Name = "msiSortByHelm"
        Me.msiSortByHelm.Size = New System.Drawing.Size(355, 26)
        Me.msiSortByHelm.Text = "Sort by helm"
        '
        'msiSortByClub
        '
        Me.msiSortByClub.Name = "msiSortByClub"
        Me.msiSortByClub.Size = New System.Drawing.Size(355, 26)
        Me.msiSortByClub.Text = "Sort by club"
        '
        'msiSortByType
        '
        Me.msiSortByType.Name = "msiSortByType"
        Me.msiSortByType.Size = New System.Drawing.Size(355, 26)
        Me.msiSortByType.Text = "Sort by type of boat"
        '
        'msiSortByEmail
        '
        Me.msiSortByEmail.Name = "msiSortByEmail"
        Me.msiSortByEmail.Size = New System.Drawing.Size(355, 26)
        Me.msiSortByEmail.Text = "Sort by email address"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(352, 6)
        '
        'msiShowOnlyBoatsInSelectedClasses
        '
        Me.msiShowOnlyBoatsInSelectedClasses.CheckOnClick = True
        Me.msiShowOnlyBoatsInSelectedClasses.Name = "msiShowOnlyBoatsInSelectedClasses"
        Me.msiShowOnlyBoatsInSelectedClasses.Size = New System.Drawing.Size(355, 26)
        Me.msiShowOnlyBoatsInSelectedClasses.Text = "Filter boats by class"
        '
        'msiFilterToBoatsAddedByROs
        '
        Me.msiFilterToBoatsAddedByROs.CheckOnClick = True
        Me.msiFilterToBoatsAddedByROs.Name = "msiFilterToBoatsAddedByROs"
        Me.msiFilterToBoatsAddedByROs.Size = New System.Drawing.Size(355, 26)
        Me.msiFilterToBoatsAddedByROs.Text = "Only show boats added provisionally"
        Me.msiFilterToBoatsAddedByROs.ToolTipText = "Only show boats that have been added provisionally by a race officer"
        '
        'msiShowOnlyBoatsNotInAClass
        '
        Me.msiShowOnlyBoatsNotInAClass.CheckOnClick = True
        Me.msiShowOnlyBoatsNotInAClass.Name = "msiShowOnlyBoatsNotInAClass"
        Me.msiShowOnlyBoatsNotInAClass.Size = New System.Drawing.Size(355, 26)
        Me.msiShowOnlyBoatsNotInAClass.Text = "Only show boats not in a class"
        '
        'msiShowOnlyBoatsWithNoResults
        '
        Me.msiShowOnlyBoatsWithNoResults.CheckOnClick = True
        Me.msiShowOnlyBoatsWithNoResults.Name = "msiShowOnlyBoatsWithNoResults"
        Me.msiShowOnlyBoatsWithNoResults.Size = New System.Drawing.Size(355, 26)
        Me.msiShowOnlyBoatsWithNoResults.Text = "Only show boats with no results"
        '
        'msiShowOnlyBoatsOfUnknownType2
        '
        Me.msiShowOnlyBoatsOfUnknownType2.CheckOnClick = True
        Me.msiShowOnlyBoatsOfUnknownType2.Name = "msiShowOnlyBoatsOfUnknownType2"
        Me.msiShowOnlyBoatsOfUnknownType2.Size = New System.Drawing.Size(355, 26)
        Me.msiShowOnlyBoatsOfUnknownType2.Text = "Only show boats of unknown type"
        '
        'miFind
        '
        Me.miFind.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiFindBySailNumber, Me.msiFindByBowNumber, Me.msiFindByBoatName, Me.msiFindByHelm, Me.msiFindAgain, Me.msiFindByEmail})
        Me.miFind.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miFind.MergeIndex = 3
        Me.miFind.Name = "miFind"
        Me.miFind.Size = New System.Drawing.Size(53, 20)
        Me.miFind.Text = "Find"
        '
        'msiFindBySailNumber
        '
        Me.msiFindBySailNumber.Name = "msiFindBySailNumber"
        Me.msiFindBySailNumber.Size = New System.Drawing.Size(248, 26)
        Me.msiFindBySailNumber.Text = "Find by sail number"
        '
        'msiFindByBowNumber
        '
        Me.msiFindByBowNumber.Name = "msiFindByBowNumber"
        Me.msiFindByBowNumber.Size = New System.Drawing.Size(248, 26)
        Me.msiFindByBowNumber.Text = "Find by bow number"
        '
        'msiFindByBoatName
        '
        Me.msiFindByBoatName.Name = "msiFindByBoatName"
        Me.msiFindByBoatName.Size = New System.Drawing.Size(248, 26)
        Me.msiFindByBoatName.Text = "Find by boat name"
        '
        'msiFindByHelm
        '
        Me.msiFindByHelm.Name = "msiFindByHelm"
        Me.msiFindByHelm.Size = New System.Drawing.Size(248, 26)
        Me.msiFindByHelm.Text = "Find by helm"
        '
        'msiFindAgain
        '
        Me.msiFindAgain.Name = "msiFindAgain"
        Me.msiFindAgain.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.msiFindAgain.Size = New System.Drawing.Size(248, 26)
        Me.msiFindAgain.Text = "Find again"
        '
        'msiFindByEmail
        '
        Me.msiFindByEmail.Name = "msiFindByEmail"
        Me.msiFindByEmail.Size = New System.Drawing.Size(248, 26)
        Me.msiFindByEmail.Text = "Find by email address"
        '
        'miTools
        '
        Me.miTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiDeleteBoatsNoInClass, Me.msiDeleteBoatsWithNoResults, Me.msiApproveProvisionals, Me.ToolStripSeparator1, Me.msiTryToDetermineTypes, Me.ToolStripSeparator7, Me.msiUpdateHcapsStandardTypes, Me.msiResetHandicapsToStandard, Me.ToolStripSeparator8, Me.msiUpdateProgressiveHcaps})
        Me.miTools.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miTools.MergeIndex = 4
        Me.miTools.Name = "miTools"
        Me.miTools.Size = New System.Drawing.Size(62, 20)
        Me.miTools.Text = "&Tools"
        '
        'msiDeleteBoatsNoInClass
        '
        Me.msiDeleteBoatsNoInClass.Name = "msiDeleteBoatsNoInClass"
        Me.msiDeleteBoatsNoInClass.Size = New System.Drawing.Size(358, 26)
        Me.msiDeleteBoatsNoInClass.Text = "Delete boats not in a class"
        '
        'msiDeleteBoatsWithNoResults
        '
        Me.msiDeleteBoatsWithNoResults.Name = "msiDeleteBoatsWithNoResults"
        Me.msiDeleteBoatsWithNoResults.Size = New System.Drawing.Size(358, 26)
        Me.msiDeleteBoatsWithNoResults.Text = "Delete boats with no results"
        '
        'msiApproveProvisionals
        '
        Me.msiApproveProvisionals.Name = "msiApproveProvisionals"
        Me.msiApproveProvisionals.Size = New System.Drawing.Size(358, 26)
        Me.msiApproveProvisionals.Text = "Approve provisional entries"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(355, 6)
        '
        'msiTryToDetermineTypes
        '
        Me.msiTryToDetermineTypes.Name = "msiTryToDetermineTypes"
        Me.msiTryToDetermineTypes.Size = New System.Drawing.Size(358, 26)
        Me.msiTryToDetermineTypes.Text = "Try to determine types"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(355, 6)
        '
        'msiUpdateHcapsStandardTypes
        '
        Me.msiUpdateHcapsStandardTypes.Name = "msiUpdateHcapsStandardTypes"
        Me.msiUpdateHcapsStandardTypes.Size = New System.Drawing.Size(358, 26)
        Me.msiUpdateHcapsStandardTypes.Text = "Update handicaps for standard types"
        '
        'msiResetHandicapsToStandard
        '
        Me.msiResetHandicapsToStandard.Name = "msiResetHandicapsToStandard"
        Me.msiResetHandicapsToStandard.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.msiResetHandicapsToStandard.Size = New System.Drawing.Size(358, 26)
        Me.msiResetHandicapsToStandard.Text = "Reset handicaps to standard"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(355, 6)
        '
        'msiUpdateProgressiveHcaps
        '
        Me.msiUpdateProgressiveHcaps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiAddRealignedHcaps, Me.mssiRemoveRealignedHcaps})
        Me.msiUpdateProgressiveHcaps.Name = "msiUpdateProgressiveHcaps"
        Me.msiUpdateProgressiveHcaps.Size = New System.Drawing.Size(358, 26)
        Me.msiUpdateProgressiveHcaps.Text = "Realign handicaps"
        '
        'mssiAddRealignedHcaps
        '
        Me.mssiAddRealignedHcaps.Name = "mssiAddRealignedHcaps"
        Me.mssiAddRealignedHcaps.Size = New System.Drawing.Size(316, 26)
        Me.mssiAddRealignedHcaps.Text = "Add realigned handicaps ..."
        Me.mssiAddRealignedHcaps.ToolTipText = "Add handicaps by deriving them from the results of an existing series"
        '
        'mssiRemoveRealignedHcaps
        '
        Me.mssiRemoveRealignedHcaps.Name = "mssiRemoveRealignedHcaps"
        Me.mssiRemoveRealignedHcaps.Size = New System.Drawing.Size(316, 26)
        Me.mssiRemoveRealignedHcaps.Text = "Remove realigned handicaps ..."
        Me.mssiRemoveRealignedHcaps.ToolTipText = "Remove any preogressive handicaps for a series"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiAllBoats, Me.msiHcapHistory, Me.msiCrossTab, Me.msiStandardHcaps, Me.ToolStripSeparator5, Me.msiEmails})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 5
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(111, 20)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiAllBoats
        '
        Me.msiAllBoats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintAllBoats, Me.mssiWebAllBoats, Me.mssiExcelAllBoats})
        Me.msiAllBoats.Name = "msiAllBoats"
        Me.msiAllBoats.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.msiAllBoats.Size = New System.Drawing.Size(261, 26)
        Me.msiAllBoats.Text = "All boats"
        '
        'mssiPrintAllBoats
        '
        Me.mssiPrintAllBoats.Name = "mssiPrintAllBoats"
        Me.mssiPrintAllBoats.Size = New System.Drawing.Size(193, 26)
        Me.mssiPrintAllBoats.Text = "Print all boats"
        '
        'mssiWebAllBoats
        '
        Me.mssiWebAllBoats.Name = "mssiWebAllBoats"
        Me.mssiWebAllBoats.Size = New System.Drawing.Size(193, 26)
        Me.mssiWebAllBoats.Text = "Web all boats"
        '
        'mssiExcelAllBoats
        '
        Me.mssiExcelAllBoats.Name = "mssiExcelAllBoats"
        Me.mssiExcelAllBoats.Size = New System.Drawing.Size(193, 26)
        Me.mssiExcelAllBoats.Text = "Excel all boats"
        '
        'msiHcapHistory
        '
        Me.msiHcapHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintHcapHistory, Me.mssiWebHandicapHistory, Me.mssiExcelHcapHistory})
        Me.msiHcapHistory.Name = "msiHcapHistory"
        Me.msiHcapHistory.Size = New System.Drawing.Size(261, 26)
        Me.msiHcapHistory.Text = "Handicap history"
        '
        'mssiPrintHcapHistory
        '
        Me.mssiPrintHcapHistory.Name = "mssiPrintHcapHistory"
        Me.mssiPrintHcapHistory.Size = New System.Drawing.Size(269, 26)
        Me.mssiPrintHcapHistory.Text = "Print handicap history ..."
        '
        'mssiWebHandicapHistory
        '
        Me.mssiWebHandicapHistory.Name = "mssiWebHandicapHistory"
        Me.mssiWebHandicapHistory.Size = New System.Drawing.Size(269, 26)
        Me.mssiWebHandicapHistory.Text = "Web handicap history ..."
        '
        'mssiExcelHcapHistory
        '
        Me.mssiExcelHcapHistory.Name = "mssiExcelHcapHistory"
        Me.mssiExcelHcapHistory.Size = New System.Drawing.Size(269, 26)
        Me.mssiExcelHcapHistory.Text = "Excel handicap history ..."
        '
        'msiCrossTab
        '
        Me.msiCrossTab.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintCrossTab, Me.mssiWebCrossTab, Me.mssiExcelCrossTab})
        Me.msiCrossTab.Name = "msiCrossTab"
        Me.msiCrossTab.Size = New System.Drawing.Size(261, 26)
        Me.msiCrossTab.Text = "Crosstab boats/classes"
        '
        'mssiPrintCrossTab
        '
        Me.mssiPrintCrossTab.Name = "mssiPrintCrossTab"
        Me.mssiPrintCrossTab.Size = New System.Drawing.Size(195, 26)
        Me.mssiPrintCrossTab.Text = "Print crosstab"
        '
        'mssiWebCrossTab
        '
        Me.mssiWebCrossTab.Name = "mssiWebCrossTab"
        Me.mssiWebCrossTab.Size = New System.Drawing.Size(195, 26)
        Me.mssiWebCrossTab.Text = "Web crosstab"
        '
        'mssiExcelCrossTab
        '
        Me.mssiExcelCrossTab.Name = "mssiExcelCrossTab"
        Me.mssiExcelCrossTab.Size = New System.Drawing.Size(195, 26)
        Me.mssiExcelCrossTab.Text = "Excel crosstab"
        '
        'msiStandardHcaps
        '
        Me.msiStandardHcaps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintStandardHcaps, Me.mssiWebStandardHcaps, Me.mssiExcelStandardHcaps})
        Me.msiStandardHcaps.Name = "msiStandardHcaps"
        Me.msiStandardHcaps.Size = New System.Drawing.Size(261, 26)
        Me.msiStandardHcaps.Text = "Standard handicaps"
        '
        'mssiPrintStandardHcaps
        '
        Me.mssiPrintStandardHcaps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msssiPrintAll, Me.msssiPrintOnlyCruisers, Me.msssiPrintOnlyDinghies, Me.msssiPrintOnlyKeelboats, Me.msssiPrintOnlyMultihulls})
        Me.mssiPrintStandardHcaps.Name = "mssiPrintStandardHcaps"
        Me.mssiPrintStandardHcaps.Size = New System.Drawing.Size(276, 26)
        Me.mssiPrintStandardHcaps.Text = "Print standard handicaps"
        '
        'msssiPrintAll
        '
        Me.msssiPrintAll.Name = "msssiPrintAll"
        Me.msssiPrintAll.Size = New System.Drawing.Size(194, 26)
        Me.msssiPrintAll.Text = "All"
        '
        'msssiPrintOnlyCruisers
        '
        Me.msssiPrintOnlyCruisers.Name = "msssiPrintOnlyCruisers"
        Me.msssiPrintOnlyCruisers.Size = New System.Drawing.Size(194, 26)
        Me.msssiPrintOnlyCruisers.Text = "Only cruisers"
        '
        'msssiPrintOnlyDinghies
        '
        Me.msssiPrintOnlyDinghies.Name = "msssiPrintOnlyDinghies"
        Me.msssiPrintOnlyDinghies.Size = New System.Drawing.Size(194, 26)
        Me.msssiPrintOnlyDinghies.Text = "Only dinghies"
        '
        'msssiPrintOnlyKeelboats
        '
        Me.msssiPrintOnlyKeelboats.Name = "msssiPrintOnlyKeelboats"
        Me.msssiPrintOnlyKeelboats.Size = New System.Drawing.Size(194, 26)
        Me.msssiPrintOnlyKeelboats.Text = "Only keelboats"
        '
        'msssiPrintOnlyMultihulls
        '
        Me.msssiPrintOnlyMultihulls.Name = "msssiPrintOnlyMultihulls"
        Me.msssiPrintOnlyMultihulls.Size = New System.Drawing.Size(194, 26)
        Me.msssiPrintOnlyMultihulls.Text = "Only multihulls"
        '
        'mssiWebStandardHcaps
        '
        Me.mssiWebStandardHcaps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msssiWebAll, Me.msssiWebOnlyCruisers, Me.msssiWebOnlyDinghies, Me.msssiWebOnlyKeelboats, Me.msssiWebOnlymultihulls})
        Me.mssiWebStandardHcaps.Name = "mssiWebStandardHcaps"
        Me.mssiWebStandardHcaps.Size = New System.Drawing.Size(276, 26)
        Me.mssiWebStandardHcaps.Text = "Web standard handicaps"
        '
        'msssiWebAll
        '
        Me.msssiWebAll.Name = "msssiWebAll"
        Me.msssiWebAll.Size = New System.Drawing.Size(194, 26)
        Me.msssiWebAll.Text = "All"
        '
        'msssiWebOnlyCruisers
        '
        Me.msssiWebOnlyCruisers.Name = "msssiWebOnlyCruisers"
        Me.msssiWebOnlyCruisers.Size = New System.Drawing.Size(194, 26)
        Me.msssiWebOnlyCruisers.Text = "Only cruisers"
        '
        'msssiWebOnlyDinghies
        '
        Me.msssiWebOnlyDinghies.Name = "msssiWebOnlyDinghies"
        Me.msssiWebOnlyDinghies.Size = New System.Drawing.Size(194, 26)
        Me.msssiWebOnlyDinghies.Text = "Only dinghies"
        '
        'msssiWebOnlyKeelboats
        '
        Me.msssiWebOnlyKeelboats.Name = "msssiWebOnlyKeelboats"
        Me.msssiWebOnlyKeelboats.Size = New System.Drawing.Size(194, 26)
        Me.msssiWebOnlyKeelboats.Text = "Only keelboats"
        '
        'msssiWebOnlymultihulls
        '
        Me.msssiWebOnlymultihulls.Name = "msssiWebOnlymultihulls"
        Me.msssiWebOnlymultihulls.Size = New System.Drawing.Size(194, 26)
        Me.msssiWebOnlymultihulls.Text = "Only multihulls"
        '
        'mssiExcelStandardHcaps
        '
        Me.mssiExcelStandardHcaps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msssiExcelAll, Me.msssiExcelOnlyCruisers, Me.msssiExcelOnlyDinghies, Me.msssiExcelOnlyKeelboats, Me.msssiExcelOnlyMultihulls})
        Me.mssiExcelStandardHcaps.Name = "mssiExcelStandardHcaps"
        Me.mssiExcelStandardHcaps.Size = New System.Drawing.Size(276, 26)
        Me.mssiExcelStandardHcaps.Text = "Excel standard handicaps"
        '
        'msssiExcelAll
        '
        Me.msssiExcelAll.Name = "msssiExcelAll"
        Me.msssiExcelAll.Size = New System.Drawing.Size(194, 26)
        Me.msssiExcelAll.Text = "All"
        '
        'msssiExcelOnlyCruisers
        '
        Me.msssiExcelOnlyCruisers.Name = "msssiExcelOnlyCruisers"
        Me.msssiExcelOnlyCruisers.Size = New System.Drawing.Size(194, 26)
        Me.msssiExcelOnlyCruisers.Text = "Only cruisers"
        '
        'msssiExcelOnlyDinghies
        '
        Me.msssiExcelOnlyDinghies.Name = "msssiExcelOnlyDinghies"
        Me.msssiExcelOnlyDinghies.Size = New System.Drawing.Size(194, 26)
        Me.msssiExcelOnlyDinghies.Text = "Only dinghies"
        '
        'msssiExcelOnlyKeelboats
        '
        Me.msssiExcelOnlyKeelboats.Name = "msssiExcelOnlyKeelboats"
        Me.msssiExcelOnlyKeelboats.Size = New System.Drawing.Size(194, 26)
        Me.msssiExcelOnlyKeelboats.Text = "Only keelboats"
        '
        'msssiExcelOnlyMultihulls
        '
        Me.msssiExcelOnlyMultihulls.Name = "msssiExcelOnlyMultihulls"
        Me.msssiExcelOnlyMultihulls.Size = New System.Drawing.Size(194, 26)
        Me.msssiExcelOnlyMultihulls.Text = "Only multihulls"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(258, 6)
        '
        'msiEmails
        '
        Me.msiEmails.Name = "msiEmails"
        Me.msiEmails.Size = New System.Drawing.Size(261, 26)
        Me.msiEmails.Text = "Send email to this boat"
        '
        'tlpOuter
        '
        Me.tlpOuter.ColumnCount = 6
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.tlpOuter.Controls.Add(Me.labType, 0, 10)
        Me.tlpOuter.Controls.Add(Me.txtCrew, 1, 4)
        Me.tlpOuter.Controls.Add(Me.labCrew, 0, 4)
        Me.tlpOuter.Controls.Add(Me.txtHelm, 1, 3)
        Me.tlpOuter.Controls.Add(Me.labHelm, 0, 3)
        Me.tlpOuter.Controls.Add(Me.txtOwner, 1, 2)
        Me.tlpOuter.Controls.Add(Me.labOwner, 0, 2)
        Me.tlpOuter.Controls.Add(Me.txtName, 1, 1)
        Me.tlpOuter.Controls.Add(Me.labSailNo, 0, 0)
        Me.tlpOuter.Controls.Add(Me.txtSailNumber, 1, 0)
        Me.tlpOuter.Controls.Add(Me.labBowNumber, 2, 0)
        Me.tlpOuter.Controls.Add(Me.labHeader, 5, 0)
        Me.tlpOuter.Controls.Add(Me.dgvClasses, 5, 1)
        Me.tlpOuter.Controls.Add(Me.bnBoats, 0, 12)
        Me.tlpOuter.Controls.Add(Me.labName, 0, 1)
        Me.tlpOuter.Controls.Add(Me.labClub, 0, 5)
        Me.tlpOuter.Controls.Add(Me.txtClub, 1, 5)
        Me.tlpOuter.Controls.Add(Me.labEmail, 0, 6)
        Me.tlpOuter.Controls.Add(Me.txtEmail, 1, 6)
        Me.tlpOuter.Controls.Add(Me.labSelFlags, 0, 8)
        Me.tlpOuter.Controls.Add(Me.labNotes, 0, 9)
        Me.tlpOuter.Controls.Add(Me.txtFlags, 1, 8)
        Me.tlpOuter.Controls.Add(Me.btnSelFlagMeanings, 3, 8)
        Me.tlpOuter.Controls.Add(Me.txtNotes, 1, 9)
        Me.tlpOuter.Controls.Add(Me.panVerticalSeparator, 4, 0)
        Me.tlpOuter.Controls.Add(Me.gbSortBy, 0, 13)
        Me.tlpOuter.Controls.Add(Me.BoatConfigControl1, 0, 11)
        Me.tlpOuter.Controls.Add(Me.txtType, 1, 10)
        Me.tlpOuter.Controls.Add(Me.txtBowText, 3, 0)
        Me.tlpOuter.Controls.Add(Me.labPhone, 0, 7)
        Me.tlpOuter.Controls.Add(Me.txtPhone, 1, 7)
        Me.tlpOuter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOuter.Location = New System.Drawing.Point(130, 0)
        Me.tlpOuter.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpOuter.Name = "tlpOuter"
        Me.tlpOuter.RowCount = 14
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpOuter.Size = New System.Drawing.Size(530, 503)
        Me.tlpOuter.TabIndex = 3
        '
        'labType
        '
        Me.labType.AutoSize = True
        Me.labType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labType.Location = New System.Drawing.Point(2, 353)
        Me.labType.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labType.Name = "labType"
        Me.labType.Size = New System.Drawing.Size(44, 26)
        Me.labType.TabIndex = 22
        Me.labType.Text = "Type:"
        Me.labType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCrew
        '
        Me.tlpOuter.SetColumnSpan(Me.txtCrew, 3)
        Me.txtCrew.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Crew", True))
        Me.txtCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCrew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCrew.Location = New System.Drawing.Point(49, 121)
        Me.txtCrew.Margin = New System.Windows.Forms.Padding(1)
        Me.txtCrew.MaxLength = 50
        Me.txtCrew.Name = "txtCrew"
        Me.txtCrew.Size = New System.Drawing.Size(237, 26)
        Me.txtCrew.TabIndex = 12
        '
        'bsBoats
        '
        Me.bsBoats.AllowNew = False
        Me.bsBoats.DataMember = "tblBoats"
        Me.bsBoats.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'labCrew
        '
        Me.labCrew.AutoSize = True
        Me.labCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labCrew.Location = New System.Drawing.Point(2, 120)
        Me.labCrew.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labCrew.Name = "labCrew"
        Me.labCrew.Size = New System.Drawing.Size(44, 26)
        Me.labCrew.TabIndex = 11
        Me.labCrew.Text = "Crew:"
        Me.labCrew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHelm
        '
        Me.tlpOuter.SetColumnSpan(Me.txtHelm, 3)
        Me.txtHelm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Helm", True))
        Me.txtHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHelm.Location = New System.Drawing.Point(49, 95)
        Me.txtHelm.Margin = New System.Windows.Forms.Padding(1)
        Me.txtHelm.MaxLength = 50
        Me.txtHelm.Name = "txtHelm"
        Me.txtHelm.Size = New System.Drawing.Size(237, 26)
        Me.txtHelm.TabIndex = 10
        '
        'labHelm
        '
        Me.labHelm.AutoSize = True
        Me.labHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHelm.Location = New System.Drawing.Point(2, 94)
        Me.labHelm.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labHelm.Name = "labHelm"
        Me.labHelm.Size = New System.Drawing.Size(44, 26)
        Me.labHelm.TabIndex = 9
        Me.labHelm.Text = "Helm:"
        Me.labHelm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOwner
        '
        Me.tlpOuter.SetColumnSpan(Me.txtOwner, 3)
        Me.txtOwner.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Owner", True))
        Me.txtOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOwner.Location = New System.Drawing.Point(49, 69)
        Me.txtOwner.Margin = New System.Windows.Forms.Padding(1)
        Me.txtOwner.MaxLength = 50
        Me.txtOwner.Name = "txtOwner"
        Me.txtOwner.Size = New System.Drawing.Size(237, 26)
        Me.txtOwner.TabIndex = 8
        '
        'labOwner
        '
        Me.labOwner.AutoSize = True
        Me.labOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labOwner.Location = New System.Drawing.Point(2, 68)
        Me.labOwner.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labOwner.Name = "labOwner"
        Me.labOwner.Size = New System.Drawing.Size(44, 26)
        Me.labOwner.TabIndex = 7
        Me.labOwner.Text = "Owner:"
        Me.labOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.tlpOuter.SetColumnSpan(Me.txtName, 3)
        Me.txtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Name", True))
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(49, 35)
        Me.txtName.Margin = New System.Windows.Forms.Padding(1)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(237, 37)
        Me.txtName.TabIndex = 6
        '
        'labSailNo
        '
        Me.labSailNo.AutoSize = True
        Me.labSailNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSailNo.Location = New System.Drawing.Point(2, 0)
        Me.labSailNo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labSailNo.Name = "labSailNo"
        Me.labSailNo.Size = New System.Drawing.Size(44, 34)
        Me.labSailNo.TabIndex = 0
        Me.labSailNo.Text = "Sail no:"
        Me.labSailNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSailNumber
        '
        Me.txtSailNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "SailText", True))
        Me.txtSailNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSailNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.[Bold], System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSailNumber.Location = New System.Drawing.Point(49, 1)
        Me.txtSailNumber.Margin = New System.Windows.Forms.Padding(1)
        Me.txtSailNumber.MaxLength = 20
        Me.txtSailNumber.Name = "txtSailNumber"
        Me.txtSailNumber.Size = New System.Drawing.Size(102, 37)
        Me.txtSailNumber.TabIndex = 3
        '
        'labBowNumber
        '
        Me.labBowNumber.AutoSize = True
        Me.labBowNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBowNumber.Location = New System.Drawing.Point(154, 0)
        Me.labBowNumber.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labBowNumber.Name = "labBowNumber"
        Me.labBowNumber.Size = New System.Drawing.Size(48, 34)
        Me.labBowNumber.TabIndex = 1
        Me.labBowNumber.Text = "Bow:"
        Me.labBowNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(301, 0)
        Me.labHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(194, 34)
        Me.labHeader.TabIndex = 2
        Me.labHeader.Text = "Boat is a member of the classes marked"
        '
        'dgvClasses
        '
        Me.dgvClasses.AllowUserToAddRows = False
        Me.dgvClasses.AllowUserToDeleteRows = False
        Me.dgvClasses.AllowUserToResizeRows = False
        Me.dgvClasses.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.dgvClasses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClasses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMember, Me.colHcap, Me.colFlag, Me.colName, Me.colHcapType})
        Me.dgvClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvClasses.Location = New System.Drawing.Point(301, 36)
        Me.dgvClasses.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvClasses.MultiSelect = False
        Me.dgvClasses.Name = "dgvClasses"
        Me.dgvClasses.RowHeadersVisible = False
        Me.tlpOuter.SetRowSpan(Me.dgvClasses, 11)
        Me.dgvClasses.Size = New System.Drawing.Size(227, 391)
        Me.dgvClasses.TabIndex = 26
        '
        'colMember
        '
        Me.colMember.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colMember.DataPropertyName = "Member"
        Me.colMember.HeaderText = "Member"
        Me.colMember.Name = "colMember"
        Me.colMember.ReadOnly = True
        Me.colMember.ToolTipText = "Is this boat a member of this class?"
        Me.colMember.Width = 65
        '
        'colHcap
        '
        Me.colHcap.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colHcap.DataPropertyName = "Hcap"
        Me.colHcap.HeaderText = "Hcap"
        Me.colHcap.Name = "colHcap"
        Me.colHcap.ReadOnly = True
        Me.colHcap.ToolTipText = "The latest handicap for this boat in this class"
        Me.colHcap.Width = 47
        '
        'colFlag
        '
        Me.colFlag.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colFlag.DataPropertyName = "Flag"
        Me.colFlag.HeaderText = "Flag"
        Me.colFlag.Name = "colFlag"
        Me.colFlag.ReadOnly = True
        Me.colFlag.ToolTipText = "Starting sequence flag for this class"
        Me.colFlag.Width = 64
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colName.DataPropertyName = "Name"
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.ToolTipText = "Name of the class"
        '
        'colHcapType
        '
        Me.colHcapType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colHcapType.DataPropertyName = "HcapType"
        Me.colHcapType.HeaderText = "Hcap Type"
        Me.colHcapType.Name = "colHcapType"
        Me.colHcapType.ReadOnly = True
        Me.colHcapType.ToolTipText = "Type of handicap used for this class"
        Me.colHcapType.Width = 106
        '
        'bnBoats
        '
        Me.bnBoats.AddNewItem = Nothing
        Me.bnBoats.BindingSource = Me.bsBoats
        Me.tlpOuter.SetColumnSpan(Me.bnBoats, 6)
        Me.bnBoats.CountItem = Me.BindingNavigatorCountItem
        Me.bnBoats.DeleteItem = Nothing
        Me.bnBoats.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnBoats.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bnBoats.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.bnBoats.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsLeft, Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.tlsBoat, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.tlsRight})
        Me.bnBoats.Location = New System.Drawing.Point(0, 429)
        Me.bnBoats.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnBoats.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnBoats.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnBoats.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnBoats.Name = "bnBoats"
        Me.bnBoats.PositionItem = Me.BindingNavigatorPositionItem
        Me.bnBoats.Size = New System.Drawing.Size(530, 24)
        Me.bnBoats.TabIndex = 27
        Me.bnBoats.Text = "Boats navigator"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(54, 21)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'tlsLeft
        '
        Me.tlsLeft.Name = "tlsLeft"
        Me.tlsLeft.Size = New System.Drawing.Size(171, 21)
        Me.tlsLeft.Text = "Lower sail numbers <"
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
        'tlsBoat
        '
        Me.tlsBoat.Name = "tlsBoat"
        Me.tlsBoat.Size = New System.Drawing.Size(44, 21)
        Me.tlsBoat.Text = "Boat"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(38, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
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
        'tlsRight
        '
        Me.tlsRight.Name = "tlsRight"
        Me.tlsRight.Size = New System.Drawing.Size(174, 21)
        Me.tlsRight.Text = "> Higher sail numbers"
        '
        'labName
        '
        Me.labName.AutoSize = True
        Me.labName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labName.Location = New System.Drawing.Point(2, 34)
        Me.labName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labName.Name = "labName"
        Me.labName.Size = New System.Drawing.Size(44, 34)
        Me.labName.TabIndex = 5
        Me.labName.Text = "Name:"
        Me.labName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labClub
        '
        Me.labClub.AutoSize = True
        Me.labClub.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClub.Location = New System.Drawing.Point(2, 146)
        Me.labClub.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labClub.Name = "labClub"
        Me.labClub.Size = New System.Drawing.Size(44, 26)
        Me.labClub.TabIndex = 13
        Me.labClub.Text = "Club:"
        Me.labClub.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtClub
        '
        Me.txtClub.AutoCompleteCustomSource.AddRange(New String() {"abc", "def"})
        Me.txtClub.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtClub.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tlpOuter.SetColumnSpan(Me.txtClub, 3)
        Me.txtClub.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Club", True))
        Me.txtClub.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClub.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClub.Location = New System.Drawing.Point(49, 147)
        Me.txtClub.Margin = New System.Windows.Forms.Padding(1)
        Me.txtClub.MaxLength = 50
        Me.txtClub.Name = "txtClub"
        Me.txtClub.Size = New System.Drawing.Size(237, 26)
        Me.txtClub.TabIndex = 14
        '
        'labEmail
        '
        Me.labEmail.AutoSize = True
        Me.labEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labEmail.Location = New System.Drawing.Point(2, 172)
        Me.labEmail.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labEmail.Name = "labEmail"
        Me.labEmail.Size = New System.Drawing.Size(44, 26)
        Me.labEmail.TabIndex = 15
        Me.labEmail.Text = "Email:"
        Me.labEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmail
        '
        Me.tlpOuter.SetColumnSpan(Me.txtEmail, 3)
        Me.txtEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Email", True))
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(49, 173)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(1)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(237, 26)
        Me.txtEmail.TabIndex = 16
        '
        'labSelFlags
        '
        Me.labSelFlags.AutoSize = True
        Me.labSelFlags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSelFlags.Location = New System.Drawing.Point(2, 224)
        Me.labSelFlags.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labSelFlags.Name = "labSelFlags"
        Me.labSelFlags.Size = New System.Drawing.Size(44, 26)
        Me.labSelFlags.TabIndex = 17
        Me.labSelFlags.Text = "Flags:"
        Me.labSelFlags.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labNotes
        '
        Me.labNotes.AutoSize = True
        Me.labNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labNotes.Location = New System.Drawing.Point(2, 250)
        Me.labNotes.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labNotes.Name = "labNotes"
        Me.labNotes.Size = New System.Drawing.Size(44, 103)
        Me.labNotes.TabIndex = 20
        Me.labNotes.Text = "Notes:"
        Me.labNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFlags
        '
        Me.txtFlags.AutoCompleteCustomSource.AddRange(New String() {"abc", "edf", "xyz", "adf", "abcde", "abcdefgh", "cba"})
        Me.tlpOuter.SetColumnSpan(Me.txtFlags, 2)
        Me.txtFlags.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "SelectionFlags", True))
        Me.txtFlags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFlags.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFlags.Location = New System.Drawing.Point(49, 225)
        Me.txtFlags.Margin = New System.Windows.Forms.Padding(1)
        Me.txtFlags.MaxLength = 40
        Me.txtFlags.Name = "txtFlags"
        Me.txtFlags.Size = New System.Drawing.Size(154, 26)
        Me.txtFlags.TabIndex = 18
        '
        'btnSelFlagMeanings
        '
        Me.btnSelFlagMeanings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSelFlagMeanings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelFlagMeanings.Location = New System.Drawing.Point(205, 225)
        Me.btnSelFlagMeanings.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSelFlagMeanings.Name = "btnSelFlagMeanings"
        Me.btnSelFlagMeanings.Size = New System.Drawing.Size(81, 24)
        Me.btnSelFlagMeanings.TabIndex = 19
        Me.btnSelFlagMeanings.Text = "Selection flags"
        Me.btnSelFlagMeanings.UseVisualStyleBackColor = True
        '
        'txtNotes
        '
        Me.tlpOuter.SetColumnSpan(Me.txtNotes, 3)
        Me.txtNotes.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Notes", True))
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(49, 251)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(237, 101)
        Me.txtNotes.TabIndex = 21
        '
        'panVerticalSeparator
        '
        Me.panVerticalSeparator.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.panVerticalSeparator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panVerticalSeparator.Location = New System.Drawing.Point(290, 3)
        Me.panVerticalSeparator.Name = "panVerticalSeparator"
        Me.tlpOuter.SetRowSpan(Me.panVerticalSeparator, 12)
        Me.panVerticalSeparator.Size = New System.Drawing.Size(6, 423)
        Me.panVerticalSeparator.TabIndex = 25
        '
        'gbSortBy
        '
        Me.tlpOuter.SetColumnSpan(Me.gbSortBy, 6)
        Me.gbSortBy.Controls.Add(Me.tlpSortBy)
        Me.gbSortBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSortBy.Location = New System.Drawing.Point(1, 454)
        Me.gbSortBy.Margin = New System.Windows.Forms.Padding(1)
        Me.gbSortBy.Name = "gbSortBy"
        Me.gbSortBy.Size = New System.Drawing.Size(528, 48)
        Me.gbSortBy.TabIndex = 28
        Me.gbSortBy.TabStop = False
        Me.gbSortBy.Text = "Sort by"
        '
        'tlpSortBy
        '
        Me.tlpSortBy.ColumnCount = 8
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpSortBy.Controls.Add(Me.rbSail, 0, 0)
        Me.tlpSortBy.Controls.Add(Me.rbBow, 1, 0)
        Me.tlpSortBy.Controls.Add(Me.rbBoat, 2, 0)
        Me.tlpSortBy.Controls.Add(Me.rbHelm, 4, 0)
        Me.tlpSortBy.Controls.Add(Me.rbType, 6, 0)
        Me.tlpSortBy.Controls.Add(Me.rbClub, 5, 0)
        Me.tlpSortBy.Controls.Add(Me.rbOwner, 3, 0)
        Me.tlpSortBy.Controls.Add(Me.rbEmail, 7, 0)
        Me.tlpSortBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSortBy.Location = New System.Drawing.Point(3, 19)
        Me.tlpSortBy.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpSortBy.Name = "tlpSortBy"
        Me.tlpSortBy.RowCount = 1
        Me.tlpSortBy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSortBy.Size = New System.Drawing.Size(522, 26)
        Me.tlpSortBy.TabIndex = 0
        '
        'rbSail
        '
        Me.rbSail.AutoSize = True
        Me.rbSail.Checked = True
        Me.rbSail.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbSail.Location = New System.Drawing.Point(1, 1)
        Me.rbSail.Margin = New System.Windows.Forms.Padding(1)
        Me.rbSail.Name = "rbSail"
        Me.rbSail.Size = New System.Drawing.Size(63, 24)
        Me.rbSail.TabIndex = 0
        Me.rbSail.TabStop = True
        Me.rbSail.Text = "Sail No"
        Me.rbSail.UseVisualStyleBackColor = True
        '
        'rbBow
        '
        Me.rbBow.AutoSize = True
        Me.rbBow.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbBow.Location = New System.Drawing.Point(66, 1)
        Me.rbBow.Margin = New System.Windows.Forms.Padding(1)
        Me.rbBow.Name = "rbBow"
        Me.rbBow.Size = New System.Drawing.Size(63, 24)
        Me.rbBow.TabIndex = 1
        Me.rbBow.Text = "Bow No"
        Me.rbBow.UseVisualStyleBackColor = True
        '
        'rbBoat
        '
        Me.rbBoat.AutoSize = True
        Me.rbBoat.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbBoat.Location = New System.Drawing.Point(131, 1)
        Me.rbBoat.Margin = New System.Windows.Forms.Padding(1)
        Me.rbBoat.Name = "rbBoat"
        Me.rbBoat.Size = New System.Drawing.Size(63, 24)
        Me.rbBoat.TabIndex = 2
        Me.rbBoat.Text = "Name"
        Me.rbBoat.UseVisualStyleBackColor = True
        '
        'rbHelm
        '
        Me.rbHelm.AutoSize = True
        Me.rbHelm.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbHelm.Location = New System.Drawing.Point(261, 1)
        Me.rbHelm.Margin = New System.Windows.Forms.Padding(1)
        Me.rbHelm.Name = "rbHelm"
        Me.rbHelm.Size = New System.Drawing.Size(61, 24)
        Me.rbHelm.TabIndex = 4
        Me.rbHelm.Text = "Helm"
        Me.rbHelm.UseVisualStyleBackColor = True
        '
        'rbType
        '
        Me.rbType.AutoSize = True
        Me.rbType.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbType.Location = New System.Drawing.Point(391, 1)
        Me.rbType.Margin = New System.Windows.Forms.Padding(1)
        Me.rbType.Name = "rbType"
        Me.rbType.Size = New System.Drawing.Size(61, 24)
        Me.rbType.TabIndex = 6
        Me.rbType.Text = "Type"
        Me.rbType.UseVisualStyleBackColor = True
        '
        'rbClub
        '
        Me.rbClub.AutoSize = True
        Me.rbClub.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbClub.Location = New System.Drawing.Point(326, 1)
        Me.rbClub.Margin = New System.Windows.Forms.Padding(1)
        Me.rbClub.Name = "rbClub"
        Me.rbClub.Size = New System.Drawing.Size(57, 24)
        Me.rbClub.TabIndex = 5
        Me.rbClub.TabStop = True
        Me.rbClub.Text = "Club"
        Me.rbClub.UseVisualStyleBackColor = True
        '
        'rbOwner
        '
        Me.rbOwner.AutoSize = True
        Me.rbOwner.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbOwner.Location = New System.Drawing.Point(196, 1)
        Me.rbOwner.Margin = New System.Windows.Forms.Padding(1)
        Me.rbOwner.Name = "rbOwner"
        Me.rbOwner.Size = New System.Drawing.Size(63, 24)
        Me.rbOwner.TabIndex = 3
        Me.rbOwner.TabStop = True
        Me.rbOwner.Text = "Owner"
        Me.rbOwner.UseVisualStyleBackColor = True
        '
        'rbEmail
        '
        Me.rbEmail.AutoSize = True
        Me.rbEmail.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbEmail.Location = New System.Drawing.Point(456, 1)
        Me.rbEmail.Margin = New System.Windows.Forms.Padding(1)
        Me.rbEmail.Name = "rbEmail"
        Me.rbEmail.Size = New System.Drawing.Size(63, 24)
        Me.rbEmail.TabIndex = 7
        Me.rbEmail.TabStop = True
        Me.rbEmail.Text = "Email"
        Me.rbEmail.UseVisualStyleBackColor = True
        '
        'BoatConfigControl1
        '
        Me.BoatConfigControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpOuter.SetColumnSpan(Me.BoatConfigControl1, 4)
        Me.BoatConfigControl1.Config = "Unknown/Unknown/Una/Unknown/0/Unknown"
        Me.BoatConfigControl1.DataBindings.Add(New System.Windows.Forms.Binding("Config", Me.bsBoats, "Config", True))
        Me.BoatConfigControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BoatConfigControl1.Location = New System.Drawing.Point(3, 382)
        Me.BoatConfigControl1.Name = "BoatConfigControl1"
        Me.BoatConfigControl1.Size = New System.Drawing.Size(281, 44)
        Me.BoatConfigControl1.TabIndex = 24
        '
        'txtType
        '
        Me.txtType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.tlpOuter.SetColumnSpan(Me.txtType, 3)
        Me.txtType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Type", True))
        Me.txtType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtType.Location = New System.Drawing.Point(49, 354)
        Me.txtType.Margin = New System.Windows.Forms.Padding(1)
        Me.txtType.MaxLength = 50
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(237, 23)
        Me.txtType.TabIndex = 23
        '
        'txtBowText
        '
        Me.txtBowText.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "BowNumber", True))
        Me.txtBowText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBowText.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBowText.Location = New System.Drawing.Point(205, 1)
        Me.txtBowText.Margin = New System.Windows.Forms.Padding(1)
        Me.txtBowText.MaxLength = 8
        Me.txtBowText.Name = "txtBowText"
        Me.txtBowText.Size = New System.Drawing.Size(81, 37)
        Me.txtBowText.TabIndex = 4
        '
        'labPhone
        '
        Me.labPhone.AutoSize = True
        Me.labPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labPhone.Location = New System.Drawing.Point(3, 198)
        Me.labPhone.Name = "labPhone"
        Me.labPhone.Size = New System.Drawing.Size(42, 26)
        Me.labPhone.TabIndex = 29
        Me.labPhone.Text = "Phone:"
        Me.labPhone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPhone
        '
        Me.tlpOuter.SetColumnSpan(Me.txtPhone, 3)
        Me.txtPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bsBoats, "Phone", True))
        Me.txtPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhone.Location = New System.Drawing.Point(51, 201)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(233, 23)
        Me.txtPhone.TabIndex = 17
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "Member"
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Member"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ToolTipText = "Is this boat a member of this class?"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ClassKey"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ClassKey"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Starting sequence flag for this class"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Flag"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Flag"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Name of the class"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Name"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.ToolTipText = "Type of handicap used for this class"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "HcapType"
        Me.DataGridViewTextBoxColumn4.HeaderText = "HcapType"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'panLeft
        '
        Me.panLeft.Controls.Add(Me.lbIndex)
        Me.panLeft.Controls.Add(Me.labSort)
        Me.panLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.panLeft.Location = New System.Drawing.Point(0, 0)
        Me.panLeft.Name = "panLeft"
        Me.panLeft.Size = New System.Drawing.Size(125, 503)
        Me.panLeft.TabIndex = 0
        '
        'lbIndex
        '
        Me.lbIndex.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbIndex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbIndex.DataSource = Me.bsBoats
        Me.lbIndex.DisplayMember = "SailText"
        Me.lbIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbIndex.FormattingEnabled = True
        Me.lbIndex.ItemHeight = 17
        Me.lbIndex.Location = New System.Drawing.Point(0, 17)
        Me.lbIndex.Name = "lbIndex"
        Me.lbIndex.Size = New System.Drawing.Size(125, 486)
        Me.lbIndex.TabIndex = 1
        '
        'labSort
        '
        Me.labSort.AutoSize = True
        Me.labSort.Dock = System.Windows.Forms.DockStyle.Top
        Me.labSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSort.Location = New System.Drawing.Point(0, 0)
        Me.labSort.Name = "labSort"
        Me.labSort.Size = New System.Drawing.Size(53, 17)
        Me.labSort.TabIndex = 0
        Me.labSort.Text = "Sort by"
        '
        'panSeparator
        '
        Me.panSeparator.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.panSeparator.Dock = System.Windows.Forms.DockStyle.Left
        Me.panSeparator.Location = New System.Drawing.Point(125, 0)
        Me.panSeparator.Name = "panSeparator"
        Me.panSeparator.Size = New System.Drawing.Size(5, 503)
        Me.panSeparator.TabIndex = 1
        '
        'AdminBoatsForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(660, 528)
        Me.Controls.Add(Me.tlpOuter)
        Me.Controls.Add(Me.panSeparator)
        Me.Controls.Add(Me.msBoats)
        Me.Controls.Add(Me.panLeft)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.msBoats
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "AdminBoatsForm"
        Me.Text = "Boat register"
        Me.Controls.SetChildIndex(Me.panLeft, 0)
        Me.Controls.SetChildIndex(Me.msBoats, 0)
        Me.Controls.SetChildIndex(Me.panSeparator, 0)
        Me.Controls.SetChildIndex(Me.tlpOuter, 0)
        Me.msBoats.ResumeLayout(False)
        Me.msBoats.PerformLayout()
        Me.tlpOuter.ResumeLayout(False)
        Me.tlpOuter.PerformLayout()
        CType(Me.bsBoats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bnBoats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnBoats.ResumeLayout(False)
        Me.bnBoats.PerformLayout()
        Me.gbSortBy.ResumeLayout(False)
        Me.tlpSortBy.ResumeLayout(False)
        Me.tlpSortBy.PerformLayout()
        Me.panLeft.ResumeLayout(False)
        Me.panLeft.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
