<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.dgvBoatTypes = New System.Windows.Forms.DataGridView
        Me.cmsMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiNewHandicap = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiEditHandicap = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiDeleteHcap = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsiDeleteType = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsiDeleteTypeOverride = New System.Windows.Forms.ToolStripMenuItem
        Me.msMain = New System.Windows.Forms.MenuStrip
        Me.miTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNewType = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.msiImportLocalTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.msiImportNHC = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.msiSaveLocalTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSaveAllTypes = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.msiExitAndSave = New System.Windows.Forms.ToolStripMenuItem
        Me.msiExitNoSave = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRemovePYCruisersAndSave = New System.Windows.Forms.ToolStripMenuItem
        Me.miSchemes = New System.Windows.Forms.ToolStripMenuItem
        Me.msiRYAPY = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSCHRS = New System.Windows.Forms.ToolStripMenuItem
        Me.msiCYCA = New System.Windows.Forms.ToolStripMenuItem
        Me.msiECHO = New System.Windows.Forms.ToolStripMenuItem
        Me.msiSBR = New System.Windows.Forms.ToolStripMenuItem
        Me.msiIHS = New System.Windows.Forms.ToolStripMenuItem
        Me.msiVYC = New System.Windows.Forms.ToolStripMenuItem
        Me.msiIRC = New System.Windows.Forms.ToolStripMenuItem
        Me.msiTCF = New System.Windows.Forms.ToolStripMenuItem
        Me.msiNHC = New System.Windows.Forms.ToolStripMenuItem
        Me.miFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.msiShowOnlyLocal = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.msiShowOnlyCruisers = New System.Windows.Forms.ToolStripMenuItem
        Me.msiShowOnlyDinghies = New System.Windows.Forms.ToolStripMenuItem
        Me.msiShowOnlyKeelboats = New System.Windows.Forms.ToolStripMenuItem
        Me.msiShowOnlyMultihulls = New System.Windows.Forms.ToolStripMenuItem
        Me.miHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.msiAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.sfdSaveAs = New System.Windows.Forms.SaveFileDialog
        Me.ofdImportTypes = New System.Windows.Forms.OpenFileDialog
        Me.panBottom = New System.Windows.Forms.Panel
        Me.labInfo = New System.Windows.Forms.Label
        Me.ofdNHC = New System.Windows.Forms.OpenFileDialog
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRig = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpinnaker = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPersons = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colKeel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEngine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRYAPY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNHC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIRC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSCHRS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCYCA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colECHO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSBR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colIHS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVYC = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTCF = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvBoatTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMain.SuspendLayout()
        Me.msMain.SuspendLayout()
        Me.panBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBoatTypes
        '
        Me.dgvBoatTypes.AllowUserToAddRows = False
        Me.dgvBoatTypes.AllowUserToDeleteRows = False
        Me.dgvBoatTypes.AllowUserToResizeRows = False
        Me.dgvBoatTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBoatTypes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colCategory, Me.colRig, Me.colSpinnaker, Me.colPersons, Me.colKeel, Me.colEngine, Me.colRYAPY, Me.colNHC, Me.colIRC, Me.colSCHRS, Me.colCYCA, Me.colECHO, Me.colSBR, Me.colIHS, Me.colVYC, Me.colTCF})
        Me.dgvBoatTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBoatTypes.Location = New System.Drawing.Point(0, 28)
        Me.dgvBoatTypes.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvBoatTypes.MultiSelect = False
        Me.dgvBoatTypes.Name = "dgvBoatTypes"
        Me.dgvBoatTypes.RowHeadersVisible = False
        Me.dgvBoatTypes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvBoatTypes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvBoatTypes.Size = New System.Drawing.Size(1312, 823)
        Me.dgvBoatTypes.TabIndex = 0
        '
        'cmsMain
        '
        Me.cmsMain.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.cmsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiNewHandicap, Me.cmsiEditHandicap, Me.cmsiDeleteHcap, Me.ToolStripSeparator2, Me.cmsiDeleteType, Me.cmsiDeleteTypeOverride})
        Me.cmsMain.Name = "contextMenuStrip"
        Me.cmsMain.Size = New System.Drawing.Size(219, 130)
        Me.cmsMain.Text = "Context menu"
        '
        'cmsiNewHandicap
        '
        Me.cmsiNewHandicap.Name = "cmsiNewHandicap"
        Me.cmsiNewHandicap.Size = New System.Drawing.Size(218, 24)
        Me.cmsiNewHandicap.Text = "New handicap"
        '
        'cmsiEditHandicap
        '
        Me.cmsiEditHandicap.Name = "cmsiEditHandicap"
        Me.cmsiEditHandicap.Size = New System.Drawing.Size(218, 24)
        Me.cmsiEditHandicap.Text = "Edit this handicap"
        '
        'cmsiDeleteHcap
        '
        Me.cmsiDeleteHcap.Name = "cmsiDeleteHcap"
        Me.cmsiDeleteHcap.Size = New System.Drawing.Size(218, 24)
        Me.cmsiDeleteHcap.Text = "Delete this handicap"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(215, 6)
        '
        'cmsiDeleteType
        '
        Me.cmsiDeleteType.Name = "cmsiDeleteType"
        Me.cmsiDeleteType.Size = New System.Drawing.Size(218, 24)
        Me.cmsiDeleteType.Text = "Delete this type"
        Me.cmsiDeleteType.Visible = False
        '
        'cmsiDeleteTypeOverride
        '
        Me.cmsiDeleteTypeOverride.Name = "cmsiDeleteTypeOverride"
        Me.cmsiDeleteTypeOverride.Size = New System.Drawing.Size(218, 24)
        Me.cmsiDeleteTypeOverride.Text = "Delete Type Override"
        Me.cmsiDeleteTypeOverride.Visible = False
        '
        'msMain
        '
        Me.msMain.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.msMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTypes, Me.miSchemes, Me.miFilter, Me.miHelp})
        Me.msMain.Location = New System.Drawing.Point(0, 0)
        Me.msMain.Name = "msMain"
        Me.msMain.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.msMain.Size = New System.Drawing.Size(1312, 28)
        Me.msMain.TabIndex = 1
        Me.msMain.Text = "MenuStrip1"
        '
        'miTypes
        '
        Me.miTypes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiNewType, Me.ToolStripSeparator1, Me.msiImportLocalTypes, Me.msiImportNHC, Me.ToolStripSeparator5, Me.msiSaveLocalTypes, Me.msiSaveAllTypes, Me.ToolStripSeparator4, Me.msiExitAndSave, Me.msiExitNoSave, Me.msiRemovePYCruisersAndSave})
        Me.miTypes.Name = "miTypes"
        Me.miTypes.Size = New System.Drawing.Size(58, 24)
        Me.miTypes.Text = "Types"
        '
        'msiNewType
        '
        Me.msiNewType.Name = "msiNewType"
        Me.msiNewType.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.msiNewType.Size = New System.Drawing.Size(286, 26)
        Me.msiNewType.Text = "New type ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(283, 6)
        '
        'msiImportLocalTypes
        '
        Me.msiImportLocalTypes.Name = "msiImportLocalTypes"
        Me.msiImportLocalTypes.Size = New System.Drawing.Size(286, 26)
        Me.msiImportLocalTypes.Text = "Import local types ..."
        '
        'msiImportNHC
        '
        Me.msiImportNHC.Name = "msiImportNHC"
        Me.msiImportNHC.Size = New System.Drawing.Size(286, 26)
        Me.msiImportNHC.Text = "Import NHC from Excel ..."
        Me.msiImportNHC.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(283, 6)
        '
        'msiSaveLocalTypes
        '
        Me.msiSaveLocalTypes.Name = "msiSaveLocalTypes"
        Me.msiSaveLocalTypes.Size = New System.Drawing.Size(286, 26)
        Me.msiSaveLocalTypes.Text = "Save local types"
        '
        'msiSaveAllTypes
        '
        Me.msiSaveAllTypes.Name = "msiSaveAllTypes"
        Me.msiSaveAllTypes.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.msiSaveAllTypes.Size = New System.Drawing.Size(286, 26)
        Me.msiSaveAllTypes.Text = "Save all types as ..."
        Me.msiSaveAllTypes.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(283, 6)
        '
        'msiExitAndSave
        '
        Me.msiExitAndSave.Name = "msiExitAndSave"
        Me.msiExitAndSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.msiExitAndSave.Size = New System.Drawing.Size(286, 26)
        Me.msiExitAndSave.Text = "E&xit and save changes"
        '
        'msiExitNoSave
        '
        Me.msiExitNoSave.Name = "msiExitNoSave"
        Me.msiExitNoSave.Size = New System.Drawing.Size(286, 26)
        Me.msiExitNoSave.Text = "Exit without saving changes"
        '
        'msiRemovePYCruisersAndSave
        '
        Me.msiRemovePYCruisersAndSave.Name = "msiRemovePYCruisersAndSave"
        Me.msiRemovePYCruisersAndSave.Size = New System.Drawing.Size(286, 26)
        Me.msiRemovePYCruisersAndSave.Text = "Remove PY cruisers and save"
        Me.msiRemovePYCruisersAndSave.Visible = False
        '
        'miSchemes
        '
        Me.miSchemes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiRYAPY, Me.msiSCHRS, Me.msiCYCA, Me.msiECHO, Me.msiSBR, Me.msiIHS, Me.msiVYC, Me.msiIRC, Me.msiTCF, Me.msiNHC})
        Me.miSchemes.Name = "miSchemes"
        Me.miSchemes.Size = New System.Drawing.Size(79, 24)
        Me.miSchemes.Text = "Schemes"
        Me.miSchemes.ToolTipText = "Handicap schemes, e.g. PY, IRC"
        '
        'msiRYAPY
        '
        Me.msiRYAPY.CheckOnClick = True
        Me.msiRYAPY.Enabled = False
        Me.msiRYAPY.Name = "msiRYAPY"
        Me.msiRYAPY.Size = New System.Drawing.Size(197, 26)
        Me.msiRYAPY.Text = "RYA PY"
        Me.msiRYAPY.ToolTipText = "Royal Yachting Association Portsmouth Yardstick Scheme"
        '
        'msiSCHRS
        '
        Me.msiSCHRS.CheckOnClick = True
        Me.msiSCHRS.Enabled = False
        Me.msiSCHRS.Name = "msiSCHRS"
        Me.msiSCHRS.Size = New System.Drawing.Size(197, 26)
        Me.msiSCHRS.Text = "Small Catamaran"
        Me.msiSCHRS.ToolTipText = "Small Catamaran Scheme"
        '
        'msiCYCA
        '
        Me.msiCYCA.CheckOnClick = True
        Me.msiCYCA.Enabled = False
        Me.msiCYCA.Name = "msiCYCA"
        Me.msiCYCA.Size = New System.Drawing.Size(197, 26)
        Me.msiCYCA.Text = "CYCA"
        Me.msiCYCA.ToolTipText = "Clyde Yacht Cruising Association"
        '
        'msiECHO
        '
        Me.msiECHO.CheckOnClick = True
        Me.msiECHO.Enabled = False
        Me.msiECHO.Name = "msiECHO"
        Me.msiECHO.Size = New System.Drawing.Size(197, 26)
        Me.msiECHO.Text = "ECHO"
        Me.msiECHO.ToolTipText = "Irish East Coast Handicap Organisation"
        '
        'msiSBR
        '
        Me.msiSBR.CheckOnClick = True
        Me.msiSBR.Enabled = False
        Me.msiSBR.Name = "msiSBR"
        Me.msiSBR.Size = New System.Drawing.Size(197, 26)
        Me.msiSBR.Text = "SBR"
        Me.msiSBR.ToolTipText = "Sports Boat Register"
        '
        'msiIHS
        '
        Me.msiIHS.CheckOnClick = True
        Me.msiIHS.Enabled = False
        Me.msiIHS.Name = "msiIHS"
        Me.msiIHS.Size = New System.Drawing.Size(197, 26)
        Me.msiIHS.Text = "IHS"
        Me.msiIHS.ToolTipText = "Channel Islands Handicap Scheme"
        '
        'msiVYC
        '
        Me.msiVYC.CheckOnClick = True
        Me.msiVYC.Enabled = False
        Me.msiVYC.Name = "msiVYC"
        Me.msiVYC.Size = New System.Drawing.Size(197, 26)
        Me.msiVYC.Text = "VYC"
        Me.msiVYC.ToolTipText = "Victoria Yachting"
        '
        'msiIRC
        '
        Me.msiIRC.CheckOnClick = True
        Me.msiIRC.Enabled = False
        Me.msiIRC.Name = "msiIRC"
        Me.msiIRC.Size = New System.Drawing.Size(197, 26)
        Me.msiIRC.Text = "IRC"
        Me.msiIRC.ToolTipText = "RPRC IRC"
        '
        'msiTCF
        '
        Me.msiTCF.CheckOnClick = True
        Me.msiTCF.Enabled = False
        Me.msiTCF.Name = "msiTCF"
        Me.msiTCF.Size = New System.Drawing.Size(197, 26)
        Me.msiTCF.Text = "TCF"
        Me.msiTCF.ToolTipText = "Generic Time Correction Factor"
        '
        'msiNHC
        '
        Me.msiNHC.CheckOnClick = True
        Me.msiNHC.Enabled = False
        Me.msiNHC.Name = "msiNHC"
        Me.msiNHC.Size = New System.Drawing.Size(197, 26)
        Me.msiNHC.Text = "NHC"
        Me.msiNHC.ToolTipText = "National Handicap for Cruisers"
        '
        'miFilter
        '
        Me.miFilter.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiShowOnlyLocal, Me.ToolStripSeparator3, Me.msiShowOnlyCruisers, Me.msiShowOnlyDinghies, Me.msiShowOnlyKeelboats, Me.msiShowOnlyMultihulls})
        Me.miFilter.Name = "miFilter"
        Me.miFilter.Size = New System.Drawing.Size(54, 24)
        Me.miFilter.Text = "Filter"
        '
        'msiShowOnlyLocal
        '
        Me.msiShowOnlyLocal.CheckOnClick = True
        Me.msiShowOnlyLocal.Name = "msiShowOnlyLocal"
        Me.msiShowOnlyLocal.Size = New System.Drawing.Size(259, 26)
        Me.msiShowOnlyLocal.Text = "Show local handicaps only"
        Me.msiShowOnlyLocal.ToolTipText = "Show only those types that have one or more local handicaps"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(256, 6)
        '
        'msiShowOnlyCruisers
        '
        Me.msiShowOnlyCruisers.Name = "msiShowOnlyCruisers"
        Me.msiShowOnlyCruisers.Size = New System.Drawing.Size(259, 26)
        Me.msiShowOnlyCruisers.Text = "Show only cruisers"
        '
        'msiShowOnlyDinghies
        '
        Me.msiShowOnlyDinghies.Name = "msiShowOnlyDinghies"
        Me.msiShowOnlyDinghies.Size = New System.Drawing.Size(259, 26)
        Me.msiShowOnlyDinghies.Text = "Show only dinghies"
        '
        'msiShowOnlyKeelboats
        '
        Me.msiShowOnlyKeelboats.Name = "msiShowOnlyKeelboats"
        Me.msiShowOnlyKeelboats.Size = New System.Drawing.Size(259, 26)
        Me.msiShowOnlyKeelboats.Text = "Show only keelboats"
        '
        'msiShowOnlyMultihulls
        '
        Me.msiShowOnlyMultihulls.Name = "msiShowOnlyMultihulls"
        Me.msiShowOnlyMultihulls.Size = New System.Drawing.Size(259, 26)
        Me.msiShowOnlyMultihulls.Text = "Show only multihulls"
        '
        'miHelp
        '
        Me.miHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiAbout})
        Me.miHelp.Name = "miHelp"
        Me.miHelp.Size = New System.Drawing.Size(53, 24)
        Me.miHelp.Text = "Help"
        '
        'msiAbout
        '
        Me.msiAbout.Name = "msiAbout"
        Me.msiAbout.Size = New System.Drawing.Size(125, 26)
        Me.msiAbout.Text = "About"
        '
        'sfdSaveAs
        '
        Me.sfdSaveAs.DefaultExt = "xml"
        Me.sfdSaveAs.FileName = "LocalTypes.xml"
        Me.sfdSaveAs.Filter = "XML files|*.xml"
        '
        'ofdImportTypes
        '
        Me.ofdImportTypes.DefaultExt = "xml"
        Me.ofdImportTypes.FileName = "LocalTypes.xml"
        Me.ofdImportTypes.Filter = "xml files|*.xml"
        Me.ofdImportTypes.Title = "File to import types from"
        '
        'panBottom
        '
        Me.panBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panBottom.Controls.Add(Me.labInfo)
        Me.panBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBottom.Location = New System.Drawing.Point(0, 851)
        Me.panBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.panBottom.Name = "panBottom"
        Me.panBottom.Size = New System.Drawing.Size(1312, 25)
        Me.panBottom.TabIndex = 2
        '
        'labInfo
        '
        Me.labInfo.AutoSize = True
        Me.labInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.labInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInfo.Location = New System.Drawing.Point(0, 3)
        Me.labInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labInfo.Name = "labInfo"
        Me.labInfo.Size = New System.Drawing.Size(109, 20)
        Me.labInfo.TabIndex = 0
        Me.labInfo.Text = "Information ..."
        '
        'ofdNHC
        '
        Me.ofdNHC.DefaultExt = "xlsx"
        Me.ofdNHC.FileName = "NHC"
        Me.ofdNHC.ReadOnlyChecked = True
        Me.ofdNHC.Title = "Excel file of NHC data"
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colName.DataPropertyName = "Name"
        Me.colName.HeaderText = "Name"
        Me.colName.MaxInputLength = 50
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        '
        'colCategory
        '
        Me.colCategory.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCategory.DataPropertyName = "Category"
        Me.colCategory.HeaderText = "Category"
        Me.colCategory.MaxInputLength = 50
        Me.colCategory.Name = "colCategory"
        Me.colCategory.ReadOnly = True
        Me.colCategory.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colCategory.Width = 65
        '
        'colRig
        '
        Me.colRig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colRig.DataPropertyName = "Rig"
        Me.colRig.HeaderText = "Rig"
        Me.colRig.MaxInputLength = 50
        Me.colRig.Name = "colRig"
        Me.colRig.ReadOnly = True
        Me.colRig.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colRig.Width = 45
        '
        'colSpinnaker
        '
        Me.colSpinnaker.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colSpinnaker.DataPropertyName = "Spinnaker"
        Me.colSpinnaker.HeaderText = "Spinnaker"
        Me.colSpinnaker.MaxInputLength = 50
        Me.colSpinnaker.Name = "colSpinnaker"
        Me.colSpinnaker.ReadOnly = True
        Me.colSpinnaker.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colSpinnaker.Width = 70
        '
        'colPersons
        '
        Me.colPersons.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colPersons.DataPropertyName = "Persons"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colPersons.DefaultCellStyle = DataGridViewCellStyle1
        Me.colPersons.HeaderText = "Persons"
        Me.colPersons.MaxInputLength = 50
        Me.colPersons.Name = "colPersons"
        Me.colPersons.ReadOnly = True
        Me.colPersons.Width = 50
        '
        'colKeel
        '
        Me.colKeel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colKeel.DataPropertyName = "Keel"
        Me.colKeel.HeaderText = "Keel"
        Me.colKeel.MaxInputLength = 50
        Me.colKeel.Name = "colKeel"
        Me.colKeel.ReadOnly = True
        Me.colKeel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colKeel.Width = 50
        '
        'colEngine
        '
        Me.colEngine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colEngine.DataPropertyName = "Engine"
        Me.colEngine.HeaderText = "Engine"
        Me.colEngine.MaxInputLength = 50
        Me.colEngine.Name = "colEngine"
        Me.colEngine.ReadOnly = True
        Me.colEngine.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colEngine.Width = 50
        '
        'colRYAPY
        '
        Me.colRYAPY.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colRYAPY.ContextMenuStrip = Me.cmsMain
        Me.colRYAPY.DataPropertyName = "RYA_PY"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colRYAPY.DefaultCellStyle = DataGridViewCellStyle2
        Me.colRYAPY.HeaderText = "RYA_PY"
        Me.colRYAPY.Name = "colRYAPY"
        Me.colRYAPY.ToolTipText = "Portsmouth Yardstick Number"
        Me.colRYAPY.Width = 55
        '
        'colNHC
        '
        Me.colNHC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colNHC.ContextMenuStrip = Me.cmsMain
        Me.colNHC.DataPropertyName = "NHC"
        Me.colNHC.HeaderText = "NHC"
        Me.colNHC.Name = "colNHC"
        Me.colNHC.ToolTipText = "National Handicap for Cruisers"
        Me.colNHC.Width = 50
        '
        'colIRC
        '
        Me.colIRC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colIRC.ContextMenuStrip = Me.cmsMain
        Me.colIRC.DataPropertyName = "IRC"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colIRC.DefaultCellStyle = DataGridViewCellStyle3
        Me.colIRC.HeaderText = "IRC"
        Me.colIRC.Name = "colIRC"
        Me.colIRC.ToolTipText = "IRC Rating"
        Me.colIRC.Width = 50
        '
        'colSCHRS
        '
        Me.colSCHRS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colSCHRS.ContextMenuStrip = Me.cmsMain
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.NullValue = Nothing
        Me.colSCHRS.DefaultCellStyle = DataGridViewCellStyle4
        Me.colSCHRS.HeaderText = "Small Cat"
        Me.colSCHRS.Name = "colSCHRS"
        Me.colSCHRS.ToolTipText = "Small Catamaran Scheme"
        Me.colSCHRS.Width = 50
        '
        'colCYCA
        '
        Me.colCYCA.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colCYCA.DataPropertyName = "CYCA"
        Me.colCYCA.HeaderText = "CYCA"
        Me.colCYCA.MaxInputLength = 50
        Me.colCYCA.Name = "colCYCA"
        Me.colCYCA.ToolTipText = "Clyde Yacht Cruising Association"
        Me.colCYCA.Width = 50
        '
        'colECHO
        '
        Me.colECHO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colECHO.ContextMenuStrip = Me.cmsMain
        Me.colECHO.DataPropertyName = "ECHO"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colECHO.DefaultCellStyle = DataGridViewCellStyle5
        Me.colECHO.HeaderText = "ECHO"
        Me.colECHO.Name = "colECHO"
        Me.colECHO.ToolTipText = "Irish ECHO system"
        Me.colECHO.Width = 50
        '
        'colSBR
        '
        Me.colSBR.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colSBR.ContextMenuStrip = Me.cmsMain
        Me.colSBR.DataPropertyName = "SBR"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colSBR.DefaultCellStyle = DataGridViewCellStyle6
        Me.colSBR.HeaderText = "SBR"
        Me.colSBR.Name = "colSBR"
        Me.colSBR.ToolTipText = "Sports Boat Register"
        Me.colSBR.Width = 50
        '
        'colIHS
        '
        Me.colIHS.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colIHS.ContextMenuStrip = Me.cmsMain
        Me.colIHS.DataPropertyName = "IHS"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colIHS.DefaultCellStyle = DataGridViewCellStyle7
        Me.colIHS.HeaderText = "IHS"
        Me.colIHS.Name = "colIHS"
        Me.colIHS.ToolTipText = "Island Handicap System"
        Me.colIHS.Width = 50
        '
        'colVYC
        '
        Me.colVYC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colVYC.ContextMenuStrip = Me.cmsMain
        Me.colVYC.DataPropertyName = "VYC"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colVYC.DefaultCellStyle = DataGridViewCellStyle8
        Me.colVYC.HeaderText = "ASY"
        Me.colVYC.Name = "colVYC"
        Me.colVYC.ToolTipText = "Australian Sailing Yardsticks (ex VYC)"
        Me.colVYC.Width = 50
        '
        'colTCF
        '
        Me.colTCF.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colTCF.ContextMenuStrip = Me.cmsMain
        Me.colTCF.DataPropertyName = "TCF"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colTCF.DefaultCellStyle = DataGridViewCellStyle9
        Me.colTCF.HeaderText = "TCF"
        Me.colTCF.Name = "colTCF"
        Me.colTCF.ToolTipText = "Generic time-correction factor"
        Me.colTCF.Width = 50
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1312, 876)
        Me.Controls.Add(Me.dgvBoatTypes)
        Me.Controls.Add(Me.panBottom)
        Me.Controls.Add(Me.msMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.msMain
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MainForm"
        Me.Text = "RENDALOR Standard Boat Types and Handicaps"
        CType(Me.dgvBoatTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMain.ResumeLayout(False)
        Me.msMain.ResumeLayout(False)
        Me.msMain.PerformLayout()
        Me.panBottom.ResumeLayout(False)
        Me.panBottom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents msMain As System.Windows.Forms.MenuStrip
    Friend WithEvents miTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiNewType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiDeleteHcap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiExitAndSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiExitNoSave As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents dgvBoatTypes As System.Windows.Forms.DataGridView
    Friend WithEvents cmsiDeleteType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSchemes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRYAPY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSCHRS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiECHO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSBR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiIHS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiVYC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiIRC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiTCF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiNewHandicap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiEditHandicap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiCYCA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiNHC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiShowOnlyLocal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSaveAllTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdSaveAs As System.Windows.Forms.SaveFileDialog
    Friend WithEvents msiSaveLocalTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiImportLocalTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofdImportTypes As System.Windows.Forms.OpenFileDialog
    Friend WithEvents msiAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panBottom As System.Windows.Forms.Panel
    Friend WithEvents labInfo As System.Windows.Forms.Label
    Friend WithEvents msiRemovePYCruisersAndSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiDeleteTypeOverride As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiShowOnlyCruisers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiShowOnlyDinghies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiShowOnlyKeelboats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiShowOnlyMultihulls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiImportNHC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ofdNHC As System.Windows.Forms.OpenFileDialog
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpinnaker As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPersons As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKeel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEngine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRYAPY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNHC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIRC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSCHRS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCYCA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colECHO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSBR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIHS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVYC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTCF As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
