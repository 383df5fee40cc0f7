<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Web_MakeSiteForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Web_MakeSiteForm))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SelectSeriesControl1 = New RENDALOR.UserControls.SelectSeriesControl()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.cmsColours = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiPageBG = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsiTableHeaderBGColour = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsiTableOddRowBGColour = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsiTableEvenRowBGColour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsiTextColour = New System.Windows.Forms.ToolStripMenuItem()
        Me.panFolderLocation = New System.Windows.Forms.Panel()
        Me.labFolder = New System.Windows.Forms.Label()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.btnFolder = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.imgCheckBoxes = New System.Windows.Forms.ImageList(Me.components)
        Me.ColorDlg = New System.Windows.Forms.ColorDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.bgwMakeWebSite = New System.ComponentModel.BackgroundWorker()
        Me.msWebSite = New System.Windows.Forms.MenuStrip()
        Me.miClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpMain.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.cmsColours.SuspendLayout()
        Me.panFolderLocation.SuspendLayout()
        Me.msWebSite.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.rtbInstructions, 0, 0)
        Me.tlpMain.Controls.Add(Me.SplitContainer1, 0, 2)
        Me.tlpMain.Controls.Add(Me.panFolderLocation, 0, 1)
        Me.tlpMain.Controls.Add(Me.ProgressBar1, 0, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.Size = New System.Drawing.Size(540, 354)
        Me.tlpMain.TabIndex = 1
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructions.Location = New System.Drawing.Point(3, 3)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(534, 104)
        Me.rtbInstructions.TabIndex = 2
        Me.rtbInstructions.TabStop = False
        Me.rtbInstructions.Text = ""
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 158)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SelectSeriesControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Size = New System.Drawing.Size(534, 168)
        Me.SplitContainer1.SplitterDistance = 178
        Me.SplitContainer1.TabIndex = 3
        '
        'SelectSeriesControl1
        '
        Me.SelectSeriesControl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SelectSeriesControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectSeriesControl1.Location = New System.Drawing.Point(0, 0)
        Me.SelectSeriesControl1.Name = "RendalorTreeViewControl1"
        Me.SelectSeriesControl1.Size = New System.Drawing.Size(178, 168)
        Me.SelectSeriesControl1.TabIndex = 3
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.ContextMenuStrip = Me.cmsColours
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(352, 168)
        Me.WebBrowser1.TabIndex = 4
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.Visible = False
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'cmsColours
        '
        Me.cmsColours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsColours.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiPageBG, Me.cmsiTableHeaderBGColour, Me.cmsiTableOddRowBGColour, Me.cmsiTableEvenRowBGColour, Me.ToolStripSeparator1, Me.cmsiTextColour})
        Me.cmsColours.Name = "cmsColours"
        Me.cmsColours.Size = New System.Drawing.Size(276, 120)
        '
        'cmsiPageBG
        '
        Me.cmsiPageBG.Name = "cmsiPageBG"
        Me.cmsiPageBG.Size = New System.Drawing.Size(275, 22)
        Me.cmsiPageBG.Text = "Page background colour"
        '
        'cmsiTableHeaderBGColour
        '
        Me.cmsiTableHeaderBGColour.Name = "cmsiTableHeaderBGColour"
        Me.cmsiTableHeaderBGColour.Size = New System.Drawing.Size(275, 22)
        Me.cmsiTableHeaderBGColour.Text = "Table header line background colour"
        '
        'cmsiTableOddRowBGColour
        '
        Me.cmsiTableOddRowBGColour.Name = "cmsiTableOddRowBGColour"
        Me.cmsiTableOddRowBGColour.Size = New System.Drawing.Size(275, 22)
        Me.cmsiTableOddRowBGColour.Text = "Odd numbered table row colour"
        '
        'cmsiTableEvenRowBGColour
        '
        Me.cmsiTableEvenRowBGColour.Name = "cmsiTableEvenRowBGColour"
        Me.cmsiTableEvenRowBGColour.Size = New System.Drawing.Size(275, 22)
        Me.cmsiTableEvenRowBGColour.Text = "Even table row background colour"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(272, 6)
        '
        'cmsiTextColour
        '
        Me.cmsiTextColour.Name = "cmsiTextColour"
        Me.cmsiTextColour.Size = New System.Drawing.Size(275, 22)
        Me.cmsiTextColour.Text = "Text colour"
        '
        'panFolderLocation
        '
        Me.panFolderLocation.Controls.Add(Me.labFolder)
        Me.panFolderLocation.Controls.Add(Me.txtFolder)
        Me.panFolderLocation.Controls.Add(Me.btnFolder)
        Me.panFolderLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panFolderLocation.Location = New System.Drawing.Point(3, 113)
        Me.panFolderLocation.Name = "panFolderLocation"
        Me.panFolderLocation.Size = New System.Drawing.Size(534, 39)
        Me.panFolderLocation.TabIndex = 4
        '
        'labFolder
        '
        Me.labFolder.AutoSize = True
        Me.labFolder.Location = New System.Drawing.Point(1, 0)
        Me.labFolder.Name = "labFolder"
        Me.labFolder.Size = New System.Drawing.Size(128, 13)
        Me.labFolder.TabIndex = 3
        Me.labFolder.Text = "Location for your web site"
        '
        'txtFolder
        '
        Me.txtFolder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtFolder.Location = New System.Drawing.Point(0, 19)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(459, 20)
        Me.txtFolder.TabIndex = 0
        Me.txtFolder.Text = "Folder for web site ..."
        '
        'btnFolder
        '
        Me.btnFolder.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFolder.Location = New System.Drawing.Point(459, 0)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(75, 39)
        Me.btnFolder.TabIndex = 2
        Me.btnFolder.Text = "..."
        Me.btnFolder.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 332)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(534, 19)
        Me.ProgressBar1.TabIndex = 5
        Me.ProgressBar1.Visible = False
        '
        'imgCheckBoxes
        '
        Me.imgCheckBoxes.ImageStream = CType(resources.GetObject("imgCheckBoxes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgCheckBoxes.TransparentColor = System.Drawing.Color.Transparent
        Me.imgCheckBoxes.Images.SetKeyName(0, "NotChecked.bmp")
        Me.imgCheckBoxes.Images.SetKeyName(1, "Checked.bmp")
        Me.imgCheckBoxes.Images.SetKeyName(2, "PartChecked.bmp")
        '
        'ColorDlg
        '
        Me.ColorDlg.SolidColorOnly = True
        '
        'bgwMakeWebSite
        '
        Me.bgwMakeWebSite.WorkerReportsProgress = True
        Me.bgwMakeWebSite.WorkerSupportsCancellation = True
        '
        'msWebSite
        '
        Me.msWebSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msWebSite.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miClose})
        Me.msWebSite.Location = New System.Drawing.Point(0, 0)
        Me.msWebSite.Name = "msWebSite"
        Me.msWebSite.Size = New System.Drawing.Size(540, 24)
        Me.msWebSite.TabIndex = 2
        Me.msWebSite.Text = "Web site"
        Me.msWebSite.Visible = False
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
        'Web_MakeSiteForm
        '
        Me.ClientSize = New System.Drawing.Size(540, 379)
        Me.Controls.Add(Me.tlpMain)
        Me.Controls.Add(Me.msWebSite)
        Me.MainMenuStrip = Me.msWebSite
        Me.Name = "Web_MakeSiteForm"
        Me.Text = "Make a web site of results"
        Me.Controls.SetChildIndex(Me.msWebSite, 0)
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.cmsColours.ResumeLayout(False)
        Me.panFolderLocation.ResumeLayout(False)
        Me.panFolderLocation.PerformLayout()
        Me.msWebSite.ResumeLayout(False)
        Me.msWebSite.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents imgCheckBoxes As System.Windows.Forms.ImageList
    Friend WithEvents ColorDlg As System.Windows.Forms.ColorDialog
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents panFolderLocation As System.Windows.Forms.Panel
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SelectSeriesControl1 As RENDALOR.UserControls.SelectSeriesControl
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents cmsColours As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiPageBG As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiTableHeaderBGColour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiTableOddRowBGColour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiTableEvenRowBGColour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bgwMakeWebSite As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsiTextColour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labFolder As System.Windows.Forms.Label
    Friend WithEvents msWebSite As System.Windows.Forms.MenuStrip
    Friend WithEvents miClose As System.Windows.Forms.ToolStripMenuItem
End Class
