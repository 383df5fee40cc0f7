<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminTandemForm
    Inherits RENDALOR.TALTETO.UI.MDIChildBaseForm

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
    Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
    Me.panRealRaces = New System.Windows.Forms.Panel
    Me.tvRealRaces = New System.Windows.Forms.TreeView
    Me.labRealRaces = New System.Windows.Forms.Label
    Me.panTandemSeries = New System.Windows.Forms.Panel
    Me.tvTandemRaces = New System.Windows.Forms.TreeView
    Me.cmsTandemSeries = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.cmsiNewTandemSeries = New System.Windows.Forms.ToolStripMenuItem
    Me.cmsiDeleteTandemSeries = New System.Windows.Forms.ToolStripMenuItem
    Me.cmsiDeleteTandemRace = New System.Windows.Forms.ToolStripMenuItem
    Me.cmsiChangeTandemSeriesName = New System.Windows.Forms.ToolStripMenuItem
    Me.labTandemRaces = New System.Windows.Forms.Label
    Me.rtbInstructions = New System.Windows.Forms.RichTextBox
    Me.bsSeries = New System.Windows.Forms.BindingSource(Me.components)
    Me.msTandem = New System.Windows.Forms.MenuStrip
    Me.miTandem = New System.Windows.Forms.ToolStripMenuItem
    Me.msiNewTandemSeries = New System.Windows.Forms.ToolStripMenuItem
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.msiClose = New System.Windows.Forms.ToolStripMenuItem
    Me.miOutput = New System.Windows.Forms.ToolStripMenuItem
    Me.msiListOfTandemSeries = New System.Windows.Forms.ToolStripMenuItem
    Me.mssiPrintListOfTandemSeries = New System.Windows.Forms.ToolStripMenuItem
    Me.mssiWebListOfTandemSeries = New System.Windows.Forms.ToolStripMenuItem
    Me.mssiExcelListOfTandemSeries = New System.Windows.Forms.ToolStripMenuItem
    Me.tlpMain.SuspendLayout()
    Me.panRealRaces.SuspendLayout()
    Me.panTandemSeries.SuspendLayout()
    Me.cmsTandemSeries.SuspendLayout()
    CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.msTandem.SuspendLayout()
    Me.SuspendLayout()
    '
    'tlpMain
    '
    Me.tlpMain.ColumnCount = 2
    Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.tlpMain.Controls.Add(Me.panRealRaces, 0, 1)
    Me.tlpMain.Controls.Add(Me.panTandemSeries, 1, 1)
    Me.tlpMain.Controls.Add(Me.rtbInstructions, 0, 0)
    Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tlpMain.Location = New System.Drawing.Point(0, 0)
    Me.tlpMain.Margin = New System.Windows.Forms.Padding(2)
    Me.tlpMain.Name = "tlpMain"
    Me.tlpMain.RowCount = 3
    Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
    Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.tlpMain.Size = New System.Drawing.Size(887, 597)
    Me.tlpMain.TabIndex = 0
    '
    'panRealRaces
    '
    Me.panRealRaces.Controls.Add(Me.tvRealRaces)
    Me.panRealRaces.Controls.Add(Me.labRealRaces)
    Me.panRealRaces.Dock = System.Windows.Forms.DockStyle.Fill
    Me.panRealRaces.Location = New System.Drawing.Point(2, 182)
    Me.panRealRaces.Margin = New System.Windows.Forms.Padding(2)
    Me.panRealRaces.Name = "panRealRaces"
    Me.tlpMain.SetRowSpan(Me.panRealRaces, 2)
    Me.panRealRaces.Size = New System.Drawing.Size(439, 413)
    Me.panRealRaces.TabIndex = 1
    '
    'tvRealRaces
    '
    Me.tvRealRaces.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tvRealRaces.FullRowSelect = True
    Me.tvRealRaces.HotTracking = True
    Me.tvRealRaces.Location = New System.Drawing.Point(0, 16)
    Me.tvRealRaces.Margin = New System.Windows.Forms.Padding(2)
    Me.tvRealRaces.Name = "tvRealRaces"
    Me.tvRealRaces.Size = New System.Drawing.Size(439, 397)
    Me.tvRealRaces.TabIndex = 1
    '
    'labRealRaces
    '
    Me.labRealRaces.AutoSize = True
    Me.labRealRaces.Dock = System.Windows.Forms.DockStyle.Top
    Me.labRealRaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.labRealRaces.Location = New System.Drawing.Point(0, 0)
    Me.labRealRaces.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.labRealRaces.Name = "labRealRaces"
    Me.labRealRaces.Size = New System.Drawing.Size(161, 16)
    Me.labRealRaces.TabIndex = 0
    Me.labRealRaces.Text = "Real series and races"
    '
    'panTandemSeries
    '
    Me.panTandemSeries.Controls.Add(Me.tvTandemRaces)
    Me.panTandemSeries.Controls.Add(Me.labTandemRaces)
    Me.panTandemSeries.Dock = System.Windows.Forms.DockStyle.Fill
    Me.panTandemSeries.Location = New System.Drawing.Point(445, 182)
    Me.panTandemSeries.Margin = New System.Windows.Forms.Padding(2)
    Me.panTandemSeries.Name = "panTandemSeries"
    Me.tlpMain.SetRowSpan(Me.panTandemSeries, 2)
    Me.panTandemSeries.Size = New System.Drawing.Size(440, 413)
    Me.panTandemSeries.TabIndex = 2
    '
    'tvTandemRaces
    '
    Me.tvTandemRaces.AllowDrop = True
    Me.tvTandemRaces.ContextMenuStrip = Me.cmsTandemSeries
    Me.tvTandemRaces.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tvTandemRaces.FullRowSelect = True
    Me.tvTandemRaces.HideSelection = False
    Me.tvTandemRaces.HotTracking = True
    Me.tvTandemRaces.LabelEdit = True
    Me.tvTandemRaces.Location = New System.Drawing.Point(0, 16)
    Me.tvTandemRaces.Margin = New System.Windows.Forms.Padding(2)
    Me.tvTandemRaces.Name = "tvTandemRaces"
    Me.tvTandemRaces.Size = New System.Drawing.Size(440, 397)
    Me.tvTandemRaces.TabIndex = 1
    '
    'cmsTandemSeries
    '
    Me.cmsTandemSeries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiNewTandemSeries, Me.cmsiDeleteTandemSeries, Me.cmsiDeleteTandemRace, Me.cmsiChangeTandemSeriesName})
    Me.cmsTandemSeries.Name = "cmsTandemSeries"
    Me.cmsTandemSeries.Size = New System.Drawing.Size(243, 92)
    '
    'cmsiNewTandemSeries
    '
    Me.cmsiNewTandemSeries.Name = "cmsiNewTandemSeries"
    Me.cmsiNewTandemSeries.Size = New System.Drawing.Size(242, 22)
    Me.cmsiNewTandemSeries.Text = "New tandem series for this class"
    '
    'cmsiDeleteTandemSeries
    '
    Me.cmsiDeleteTandemSeries.Name = "cmsiDeleteTandemSeries"
    Me.cmsiDeleteTandemSeries.Size = New System.Drawing.Size(242, 22)
    Me.cmsiDeleteTandemSeries.Text = "Delete this tandem series"
    '
    'cmsiDeleteTandemRace
    '
    Me.cmsiDeleteTandemRace.Name = "cmsiDeleteTandemRace"
    Me.cmsiDeleteTandemRace.Size = New System.Drawing.Size(242, 22)
    Me.cmsiDeleteTandemRace.Text = "Delete this tandem race"
    '
    'cmsiChangeTandemSeriesName
    '
    Me.cmsiChangeTandemSeriesName.Name = "cmsiChangeTandemSeriesName"
    Me.cmsiChangeTandemSeriesName.Size = New System.Drawing.Size(242, 22)
    Me.cmsiChangeTandemSeriesName.Text = "Change name of series"
    '
    'labTandemRaces
    '
    Me.labTandemRaces.AutoSize = True
    Me.labTandemRaces.Dock = System.Windows.Forms.DockStyle.Top
    Me.labTandemRaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.labTandemRaces.Location = New System.Drawing.Point(0, 0)
    Me.labTandemRaces.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.labTandemRaces.Name = "labTandemRaces"
    Me.labTandemRaces.Size = New System.Drawing.Size(185, 16)
    Me.labTandemRaces.TabIndex = 0
    Me.labTandemRaces.Text = "Tandem series and races"
    '
    'rtbInstructions
    '
    Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.tlpMain.SetColumnSpan(Me.rtbInstructions, 2)
    Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
    Me.rtbInstructions.Location = New System.Drawing.Point(3, 3)
    Me.rtbInstructions.Name = "rtbInstructions"
    Me.rtbInstructions.ReadOnly = True
    Me.rtbInstructions.Size = New System.Drawing.Size(881, 174)
    Me.rtbInstructions.TabIndex = 0
    Me.rtbInstructions.Text = ""
    '
    'bsSeries
    '
    Me.bsSeries.DataMember = "tblSeries"
    Me.bsSeries.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
    '
    'msTandem
    '
    Me.msTandem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.msTandem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTandem, Me.miOutput})
    Me.msTandem.Location = New System.Drawing.Point(0, 0)
    Me.msTandem.Name = "msTandem"
    Me.msTandem.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
    Me.msTandem.Size = New System.Drawing.Size(887, 24)
    Me.msTandem.TabIndex = 1
    Me.msTandem.Text = "msTandemSeries"
    Me.msTandem.Visible = False
    '
    'miTandem
    '
    Me.miTandem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiNewTandemSeries, Me.ToolStripSeparator1, Me.msiClose})
    Me.miTandem.MergeAction = System.Windows.Forms.MergeAction.Insert
    Me.miTandem.MergeIndex = 1
    Me.miTandem.Name = "miTandem"
    Me.miTandem.Size = New System.Drawing.Size(111, 20)
    Me.miTandem.Text = "Tandem series"
    '
    'msiNewTandemSeries
    '
    Me.msiNewTandemSeries.Name = "msiNewTandemSeries"
    Me.msiNewTandemSeries.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
    Me.msiNewTandemSeries.Size = New System.Drawing.Size(248, 22)
    Me.msiNewTandemSeries.Text = "New tandem series"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(245, 6)
    '
    'msiClose
    '
    Me.msiClose.Name = "msiClose"
    Me.msiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
    Me.msiClose.Size = New System.Drawing.Size(248, 22)
    Me.msiClose.Text = "Close tandem series"
    '
    'miOutput
    '
    Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiListOfTandemSeries})
    Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
    Me.miOutput.MergeIndex = 2
    Me.miOutput.Name = "miOutput"
    Me.miOutput.Size = New System.Drawing.Size(88, 20)
    Me.miOutput.Text = "&Output/Print"
    '
    'msiListOfTandemSeries
    '
    Me.msiListOfTandemSeries.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintListOfTandemSeries, Me.mssiWebListOfTandemSeries, Me.mssiExcelListOfTandemSeries})
    Me.msiListOfTandemSeries.Name = "msiListOfTandemSeries"
    Me.msiListOfTandemSeries.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
    Me.msiListOfTandemSeries.Size = New System.Drawing.Size(241, 22)
    Me.msiListOfTandemSeries.Text = "List of tandem series"
    '
    'mssiPrintListOfTandemSeries
    '
    Me.mssiPrintListOfTandemSeries.Name = "mssiPrintListOfTandemSeries"
    Me.mssiPrintListOfTandemSeries.Size = New System.Drawing.Size(230, 22)
    Me.mssiPrintListOfTandemSeries.Text = "Print list of tandem series"
    '
    'mssiWebListOfTandemSeries
    '
    Me.mssiWebListOfTandemSeries.Name = "mssiWebListOfTandemSeries"
    Me.mssiWebListOfTandemSeries.Size = New System.Drawing.Size(230, 22)
    Me.mssiWebListOfTandemSeries.Text = "Web list of tandem series"
    '
    'mssiExcelListOfTandemSeries
    '
    Me.mssiExcelListOfTandemSeries.Name = "mssiExcelListOfTandemSeries"
    Me.mssiExcelListOfTandemSeries.Size = New System.Drawing.Size(230, 22)
    Me.mssiExcelListOfTandemSeries.Text = "Excel list of tandem series"
    '
    'AdminTandemForm
    '
    Me.CancelButton = Me.btnBaselineRight
    Me.ClientSize = New System.Drawing.Size(887, 622)
    Me.Controls.Add(Me.tlpMain)
    Me.Controls.Add(Me.msTandem)
    Me.MainMenuStrip = Me.msTandem
    Me.Margin = New System.Windows.Forms.Padding(2)
    Me.Name = "AdminTandemForm"
    Me.Text = "Tandem series"
    Me.Controls.SetChildIndex(Me.msTandem, 0)
    Me.Controls.SetChildIndex(Me.tlpMain, 0)
    Me.tlpMain.ResumeLayout(False)
    Me.panRealRaces.ResumeLayout(False)
    Me.panRealRaces.PerformLayout()
    Me.panTandemSeries.ResumeLayout(False)
    Me.panTandemSeries.PerformLayout()
    Me.cmsTandemSeries.ResumeLayout(False)
    CType(Me.bsSeries, System.ComponentModel.ISupportInitialize).EndInit()
    Me.msTandem.ResumeLayout(False)
    Me.msTandem.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panRealRaces As System.Windows.Forms.Panel
    Friend WithEvents panTandemSeries As System.Windows.Forms.Panel
    Friend WithEvents tvRealRaces As System.Windows.Forms.TreeView
    Friend WithEvents labRealRaces As System.Windows.Forms.Label
    Friend WithEvents tvTandemRaces As System.Windows.Forms.TreeView
    Friend WithEvents labTandemRaces As System.Windows.Forms.Label
    Friend WithEvents bsSeries As System.Windows.Forms.BindingSource
    Friend WithEvents msTandem As System.Windows.Forms.MenuStrip
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiListOfTandemSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents miTandem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiNewTandemSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTandemSeries As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiNewTandemSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiDeleteTandemSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiDeleteTandemRace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiChangeTandemSeriesName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintListOfTandemSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebListOfTandemSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelListOfTandemSeries As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
