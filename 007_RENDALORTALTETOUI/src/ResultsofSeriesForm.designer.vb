<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultsofSeriesForm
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
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.panTop = New System.Windows.Forms.Panel()
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.labClass = New System.Windows.Forms.Label()
		Me.labSeriesName = New System.Windows.Forms.Label()
		Me.labMessage = New System.Windows.Forms.Label()
		Me.dgvResults = New System.Windows.Forms.DataGridView()
		Me.msSeriesResults = New System.Windows.Forms.MenuStrip()
		Me.miTools = New System.Windows.Forms.ToolStripMenuItem()
		Me.msiAddRealignedhandicaps = New System.Windows.Forms.ToolStripMenuItem()
		Me.msiRemoveRealignedHandicaps = New System.Windows.Forms.ToolStripMenuItem()
		Me.miSeriesResults = New System.Windows.Forms.ToolStripMenuItem()
		Me.msiResults = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiPrintResults = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiWebResults = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiExcelResults = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiXMLResults = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiXML_Discards = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiXML_Scoring = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiSailRacer = New System.Windows.Forms.ToolStripMenuItem()
		Me.msiResultsSummary = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiPrintSummary = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiWebSummary = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiExcelSummary = New System.Windows.Forms.ToolStripMenuItem()
		Me.msiHandicapHistory = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiPrintHandicapHistory = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiWebHandicapHistory = New System.Windows.Forms.ToolStripMenuItem()
		Me.mssiExcelHandicapHistory = New System.Windows.Forms.ToolStripMenuItem()
		Me.txtFooter = New System.Windows.Forms.TextBox()
		Me.sfdPathToISAFXMLFile = New System.Windows.Forms.SaveFileDialog()
		Me.ttTandemSeriesSource = New System.Windows.Forms.ToolTip(Me.components)
		Me.panTop.SuspendLayout()
		Me.TableLayoutPanel1.SuspendLayout()
		CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.msSeriesResults.SuspendLayout()
		Me.SuspendLayout()
		'
		'panTop
		'
		Me.panTop.Controls.Add(Me.TableLayoutPanel1)
		Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.panTop.Location = New System.Drawing.Point(0, 28)
		Me.panTop.Margin = New System.Windows.Forms.Padding(2)
		Me.panTop.Name = "panTop"
		Me.panTop.Size = New System.Drawing.Size(548, 20)
		Me.panTop.TabIndex = 1
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.ColumnCount = 3
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.labClass, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.labSeriesName, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.labMessage, 2, 0)
		Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 1
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(548, 20)
		Me.TableLayoutPanel1.TabIndex = 0
		'
		'labClass
		'
		Me.labClass.AutoSize = True
		Me.labClass.Dock = System.Windows.Forms.DockStyle.Fill
		Me.labClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labClass.Location = New System.Drawing.Point(2, 0)
		Me.labClass.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.labClass.Name = "labClass"
		Me.labClass.Size = New System.Drawing.Size(222, 20)
		Me.labClass.TabIndex = 0
		Me.labClass.Text = "Class ..."
		'
		'labSeriesName
		'
		Me.labSeriesName.AutoSize = True
		Me.labSeriesName.Dock = System.Windows.Forms.DockStyle.Fill
		Me.labSeriesName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labSeriesName.Location = New System.Drawing.Point(228, 0)
		Me.labSeriesName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.labSeriesName.Name = "labSeriesName"
		Me.labSeriesName.Size = New System.Drawing.Size(222, 20)
		Me.labSeriesName.TabIndex = 1
		Me.labSeriesName.Text = "Series ..."
		Me.ttTandemSeriesSource.SetToolTip(Me.labSeriesName, "This is a real series, not tandem.")
		'
		'labMessage
		'
		Me.labMessage.AutoSize = True
		Me.labMessage.Dock = System.Windows.Forms.DockStyle.Fill
		Me.labMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labMessage.Location = New System.Drawing.Point(454, 0)
		Me.labMessage.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.labMessage.Name = "labMessage"
		Me.labMessage.Size = New System.Drawing.Size(92, 20)
		Me.labMessage.TabIndex = 2
		Me.labMessage.Text = "Provisional"
		'
		'dgvResults
		'
		Me.dgvResults.AllowUserToAddRows = False
		Me.dgvResults.AllowUserToDeleteRows = False
		Me.dgvResults.AllowUserToResizeRows = False
		DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.dgvResults.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.dgvResults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
		Me.dgvResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvResults.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dgvResults.Location = New System.Drawing.Point(0, 48)
		Me.dgvResults.Margin = New System.Windows.Forms.Padding(2)
		Me.dgvResults.Name = "dgvResults"
		Me.dgvResults.ReadOnly = True
		Me.dgvResults.RowHeadersVisible = False
		Me.dgvResults.Size = New System.Drawing.Size(548, 243)
		Me.dgvResults.TabIndex = 2
		'
		'msSeriesResults
		'
		Me.msSeriesResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.msSeriesResults.ImageScalingSize = New System.Drawing.Size(20, 20)
		Me.msSeriesResults.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTools, Me.miSeriesResults})
		Me.msSeriesResults.Location = New System.Drawing.Point(0, 0)
		Me.msSeriesResults.Name = "msSeriesResults"
		Me.msSeriesResults.Size = New System.Drawing.Size(548, 28)
		Me.msSeriesResults.TabIndex = 0
		Me.msSeriesResults.Text = "MenuStrip1"
		Me.msSeriesResults.Visible = False
		'
		'miTools
		'
		Me.miTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiAddRealignedhandicaps, Me.msiRemoveRealignedHandicaps})
		Me.miTools.MergeAction = System.Windows.Forms.MergeAction.Insert
		Me.miTools.MergeIndex = 1
		Me.miTools.Name = "miTools"
		Me.miTools.Size = New System.Drawing.Size(62, 24)
		Me.miTools.Text = "Tools"
		'
		'msiAddRealignedhandicaps
		'
		Me.msiAddRealignedhandicaps.Name = "msiAddRealignedhandicaps"
		Me.msiAddRealignedhandicaps.Size = New System.Drawing.Size(299, 26)
		Me.msiAddRealignedhandicaps.Text = "Add realigned handicaps"
		Me.msiAddRealignedhandicaps.ToolTipText = "Add realigned handicaps to the Boat Register for the next series"
		'
		'msiRemoveRealignedHandicaps
		'
		Me.msiRemoveRealignedHandicaps.Name = "msiRemoveRealignedHandicaps"
		Me.msiRemoveRealignedHandicaps.Size = New System.Drawing.Size(299, 26)
		Me.msiRemoveRealignedHandicaps.Text = "Remove realigned handicaps"
		Me.msiRemoveRealignedHandicaps.ToolTipText = "Remove the realigned handicaps calculated from this series"
		'
		'miSeriesResults
		'
		Me.miSeriesResults.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiResults, Me.msiResultsSummary, Me.msiHandicapHistory})
		Me.miSeriesResults.MergeAction = System.Windows.Forms.MergeAction.Insert
		Me.miSeriesResults.MergeIndex = 2
		Me.miSeriesResults.Name = "miSeriesResults"
		Me.miSeriesResults.Size = New System.Drawing.Size(111, 24)
		Me.miSeriesResults.Text = "&Output/Print"
		'
		'msiResults
		'
		Me.msiResults.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintResults, Me.mssiWebResults, Me.mssiExcelResults, Me.mssiXMLResults, Me.mssiXML_Discards, Me.mssiXML_Scoring, Me.mssiSailRacer})
		Me.msiResults.Name = "msiResults"
		Me.msiResults.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.msiResults.Size = New System.Drawing.Size(211, 26)
		Me.msiResults.Text = "Results"
		'
		'mssiPrintResults
		'
		Me.mssiPrintResults.Name = "mssiPrintResults"
		Me.mssiPrintResults.Size = New System.Drawing.Size(253, 26)
		Me.mssiPrintResults.Text = "Print results"
		'
		'mssiWebResults
		'
		Me.mssiWebResults.Name = "mssiWebResults"
		Me.mssiWebResults.Size = New System.Drawing.Size(253, 26)
		Me.mssiWebResults.Text = "Web results"
		'
		'mssiExcelResults
		'
		Me.mssiExcelResults.Name = "mssiExcelResults"
		Me.mssiExcelResults.Size = New System.Drawing.Size(253, 26)
		Me.mssiExcelResults.Text = "Excel results"
		'
		'mssiXMLResults
		'
		Me.mssiXMLResults.Name = "mssiXMLResults"
		Me.mssiXMLResults.Size = New System.Drawing.Size(253, 26)
		Me.mssiXMLResults.Text = "ISAF xml file of results"
		'
		'mssiXML_Discards
		'
		Me.mssiXML_Discards.Name = "mssiXML_Discards"
		Me.mssiXML_Discards.Size = New System.Drawing.Size(253, 26)
		Me.mssiXML_Discards.Text = "XML file of discards"
		'
		'mssiXML_Scoring
		'
		Me.mssiXML_Scoring.Name = "mssiXML_Scoring"
		Me.mssiXML_Scoring.Size = New System.Drawing.Size(253, 26)
		Me.mssiXML_Scoring.Text = "XML file of scoring"
		'
		'mssiSailRacer
		'
		Me.mssiSailRacer.Name = "mssiSailRacer"
		Me.mssiSailRacer.Size = New System.Drawing.Size(253, 26)
		Me.mssiSailRacer.Text = "Upload to Sail Racer"
		'
		'msiResultsSummary
		'
		Me.msiResultsSummary.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintSummary, Me.mssiWebSummary, Me.mssiExcelSummary})
		Me.msiResultsSummary.Name = "msiResultsSummary"
		Me.msiResultsSummary.Size = New System.Drawing.Size(211, 26)
		Me.msiResultsSummary.Text = "Summary results"
		'
		'mssiPrintSummary
		'
		Me.mssiPrintSummary.Name = "mssiPrintSummary"
		Me.mssiPrintSummary.Size = New System.Drawing.Size(199, 26)
		Me.mssiPrintSummary.Text = "Print summary"
		'
		'mssiWebSummary
		'
		Me.mssiWebSummary.Name = "mssiWebSummary"
		Me.mssiWebSummary.Size = New System.Drawing.Size(199, 26)
		Me.mssiWebSummary.Text = "Web summary"
		'
		'mssiExcelSummary
		'
		Me.mssiExcelSummary.Name = "mssiExcelSummary"
		Me.mssiExcelSummary.Size = New System.Drawing.Size(199, 26)
		Me.mssiExcelSummary.Text = "Excel summary"
		'
		'msiHandicapHistory
		'
		Me.msiHandicapHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiPrintHandicapHistory, Me.mssiWebHandicapHistory, Me.mssiExcelHandicapHistory})
		Me.msiHandicapHistory.Name = "msiHandicapHistory"
		Me.msiHandicapHistory.Size = New System.Drawing.Size(211, 26)
		Me.msiHandicapHistory.Text = "Handicap history"
		'
		'mssiPrintHandicapHistory
		'
		Me.mssiPrintHandicapHistory.Name = "mssiPrintHandicapHistory"
		Me.mssiPrintHandicapHistory.Size = New System.Drawing.Size(252, 26)
		Me.mssiPrintHandicapHistory.Text = "Print handicap history"
		'
		'mssiWebHandicapHistory
		'
		Me.mssiWebHandicapHistory.Name = "mssiWebHandicapHistory"
		Me.mssiWebHandicapHistory.Size = New System.Drawing.Size(252, 26)
		Me.mssiWebHandicapHistory.Text = "Web handicap history"
		'
		'mssiExcelHandicapHistory
		'
		Me.mssiExcelHandicapHistory.Name = "mssiExcelHandicapHistory"
		Me.mssiExcelHandicapHistory.Size = New System.Drawing.Size(252, 26)
		Me.mssiExcelHandicapHistory.Text = "Excel handicap history"
		'
		'txtFooter
		'
		Me.txtFooter.AcceptsReturn = True
		Me.txtFooter.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.txtFooter.Location = New System.Drawing.Point(0, 291)
		Me.txtFooter.Multiline = True
		Me.txtFooter.Name = "txtFooter"
		Me.txtFooter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtFooter.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtFooter.Size = New System.Drawing.Size(548, 76)
		Me.txtFooter.TabIndex = 3
		Me.txtFooter.Text = "Notes ..."
		'
		'sfdPathToISAFXMLFile
		'
		Me.sfdPathToISAFXMLFile.DefaultExt = "xml"
		Me.sfdPathToISAFXMLFile.Filter = "xml files|*.xml"
		Me.sfdPathToISAFXMLFile.Title = "Path to ISAF xml file"
		'
		'ttTandemSeriesSource
		'
		Me.ttTandemSeriesSource.IsBalloon = True
		Me.ttTandemSeriesSource.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		Me.ttTandemSeriesSource.ToolTipTitle = "Source of tandem series results"
		'
		'ResultsofSeriesForm
		'
		Me.CancelButton = Me.btnBaselineRight
		Me.ClientSize = New System.Drawing.Size(548, 392)
		Me.Controls.Add(Me.dgvResults)
		Me.Controls.Add(Me.txtFooter)
		Me.Controls.Add(Me.panTop)
		Me.Controls.Add(Me.msSeriesResults)
		Me.MainMenuStrip = Me.msSeriesResults
		Me.Margin = New System.Windows.Forms.Padding(2)
		Me.Name = "ResultsofSeriesForm"
		Me.Controls.SetChildIndex(Me.msSeriesResults, 0)
		Me.Controls.SetChildIndex(Me.panTop, 0)
		Me.Controls.SetChildIndex(Me.txtFooter, 0)
		Me.Controls.SetChildIndex(Me.dgvResults, 0)
		Me.panTop.ResumeLayout(False)
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel1.PerformLayout()
		CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).EndInit()
		Me.msSeriesResults.ResumeLayout(False)
		Me.msSeriesResults.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labClass As System.Windows.Forms.Label
    Friend WithEvents labSeriesName As System.Windows.Forms.Label
    Friend WithEvents labMessage As System.Windows.Forms.Label
    Friend WithEvents dgvResults As System.Windows.Forms.DataGridView
    Friend WithEvents msSeriesResults As System.Windows.Forms.MenuStrip
    Friend WithEvents txtFooter As System.Windows.Forms.TextBox
    Friend WithEvents miSeriesResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiXMLResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdPathToISAFXMLFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mssiXML_Discards As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiXML_Scoring As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiSailRacer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiResultsSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttTandemSeriesSource As System.Windows.Forms.ToolTip
    Friend WithEvents msiHandicapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintHandicapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebHandicapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelHandicapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiAddRealignedhandicaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRemoveRealignedHandicaps As System.Windows.Forms.ToolStripMenuItem
End Class
