<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ROChooseRacesForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.dgvRaces = New System.Windows.Forms.DataGridView
        Me.colSelected_chooseraces = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colClass_chooseraces = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSeries_chooseraces = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRace_chooseraces = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStart_chooseraces = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colMiles = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colROName_chooseraces = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPursuitStarts = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colReview = New System.Windows.Forms.DataGridViewButtonColumn
        Me.bsRaces = New System.Windows.Forms.BindingSource(Me.components)
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar
        Me.txtStatistics = New System.Windows.Forms.TextBox
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox
        Me.msChooseRaces = New System.Windows.Forms.MenuStrip
        Me.miImport = New System.Windows.Forms.ToolStripMenuItem
        Me.msiImportFromExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.miOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.msiPrintStartSequence = New System.Windows.Forms.ToolStripMenuItem
        Me.msiExcelRoundSheets = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiRoundSheetBySailNo = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiRoundSheetByBowNo = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiRoundSheetByBoatName = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiRoundSheetByHelm = New System.Windows.Forms.ToolStripMenuItem
        Me.mssiRoundSheetByOwner = New System.Windows.Forms.ToolStripMenuItem
        Me.msiPrintFinishLineCrossings = New System.Windows.Forms.ToolStripMenuItem
        Me.sfdRoundSheet = New System.Windows.Forms.SaveFileDialog
        Me.ofdImportExcel = New System.Windows.Forms.OpenFileDialog
        Me.tlpMain.SuspendLayout()
        CType(Me.dgvRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.msChooseRaces.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.dgvRaces, 1, 1)
        Me.tlpMain.Controls.Add(Me.MonthCalendar1, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtStatistics, 0, 2)
        Me.tlpMain.Controls.Add(Me.rtbInstructions, 0, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(894, 606)
        Me.tlpMain.TabIndex = 0
        '
        'dgvRaces
        '
        Me.dgvRaces.AllowUserToAddRows = False
        Me.dgvRaces.AllowUserToDeleteRows = False
        Me.dgvRaces.AllowUserToResizeRows = False
        Me.dgvRaces.AutoGenerateColumns = False
        Me.dgvRaces.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRaces.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelected_chooseraces, Me.colClass_chooseraces, Me.colSeries_chooseraces, Me.colRace_chooseraces, Me.colStart_chooseraces, Me.colMiles, Me.colROName_chooseraces, Me.colPursuitStarts, Me.colReview})
        Me.dgvRaces.DataSource = Me.bsRaces
        Me.dgvRaces.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRaces.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvRaces.Location = New System.Drawing.Point(202, 82)
        Me.dgvRaces.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvRaces.MultiSelect = False
        Me.dgvRaces.Name = "dgvRaces"
        Me.dgvRaces.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvRaces.RowHeadersVisible = False
        Me.tlpMain.SetRowSpan(Me.dgvRaces, 2)
        Me.dgvRaces.ShowCellErrors = False
        Me.dgvRaces.ShowEditingIcon = False
        Me.dgvRaces.ShowRowErrors = False
        Me.dgvRaces.Size = New System.Drawing.Size(690, 522)
        Me.dgvRaces.TabIndex = 3
        '
        'colSelected_chooseraces
        '
        Me.colSelected_chooseraces.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colSelected_chooseraces.DataPropertyName = "Selected"
        Me.colSelected_chooseraces.FalseValue = "False"
        Me.colSelected_chooseraces.HeaderText = "Select"
        Me.colSelected_chooseraces.Name = "colSelected_chooseraces"
        Me.colSelected_chooseraces.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSelected_chooseraces.ToolTipText = "Set the check box if you want to enter results for this race"
        Me.colSelected_chooseraces.TrueValue = "True"
        Me.colSelected_chooseraces.Width = 53
        '
        'colClass_chooseraces
        '
        Me.colClass_chooseraces.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colClass_chooseraces.DataPropertyName = "ClassName"
        Me.colClass_chooseraces.FillWeight = 33.0!
        Me.colClass_chooseraces.HeaderText = "Class"
        Me.colClass_chooseraces.Name = "colClass_chooseraces"
        Me.colClass_chooseraces.ReadOnly = True
        Me.colClass_chooseraces.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colSeries_chooseraces
        '
        Me.colSeries_chooseraces.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colSeries_chooseraces.DataPropertyName = "SeriesName"
        Me.colSeries_chooseraces.FillWeight = 33.0!
        Me.colSeries_chooseraces.HeaderText = "Series"
        Me.colSeries_chooseraces.Name = "colSeries_chooseraces"
        Me.colSeries_chooseraces.ReadOnly = True
        Me.colSeries_chooseraces.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRace_chooseraces
        '
        Me.colRace_chooseraces.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRace_chooseraces.DataPropertyName = "RaceName"
        Me.colRace_chooseraces.HeaderText = "Race"
        Me.colRace_chooseraces.Name = "colRace_chooseraces"
        Me.colRace_chooseraces.ReadOnly = True
        Me.colRace_chooseraces.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRace_chooseraces.Width = 47
        '
        'colStart_chooseraces
        '
        Me.colStart_chooseraces.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colStart_chooseraces.DataPropertyName = "StartTimeDate"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Format = "T"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.colStart_chooseraces.DefaultCellStyle = DataGridViewCellStyle1
        Me.colStart_chooseraces.HeaderText = "Start"
        Me.colStart_chooseraces.Name = "colStart_chooseraces"
        Me.colStart_chooseraces.ReadOnly = True
        Me.colStart_chooseraces.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colStart_chooseraces.Width = 44
        '
        'colMiles
        '
        Me.colMiles.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colMiles.DataPropertyName = "Miles"
        Me.colMiles.HeaderText = "Miles"
        Me.colMiles.Name = "colMiles"
        Me.colMiles.ToolTipText = "Length of the race in nautical miles"
        Me.colMiles.Width = 46
        '
        'colROName_chooseraces
        '
        Me.colROName_chooseraces.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colROName_chooseraces.DataPropertyName = "ROName"
        DataGridViewCellStyle2.NullValue = """"""
        Me.colROName_chooseraces.DefaultCellStyle = DataGridViewCellStyle2
        Me.colROName_chooseraces.FillWeight = 33.0!
        Me.colROName_chooseraces.HeaderText = "ROName"
        Me.colROName_chooseraces.MaxInputLength = 50
        Me.colROName_chooseraces.Name = "colROName_chooseraces"
        Me.colROName_chooseraces.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colROName_chooseraces.ToolTipText = "Name of the race officer"
        '
        'colPursuitStarts
        '
        Me.colPursuitStarts.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.colPursuitStarts.HeaderText = ""
        Me.colPursuitStarts.Name = "colPursuitStarts"
        Me.colPursuitStarts.ReadOnly = True
        Me.colPursuitStarts.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colPursuitStarts.Text = "Pursuit starts"
        Me.colPursuitStarts.ToolTipText = "Print or make a web page of the start times for this pursuit race"
        Me.colPursuitStarts.UseColumnTextForButtonValue = True
        Me.colPursuitStarts.Visible = False
        '
        'colReview
        '
        Me.colReview.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colReview.HeaderText = "Review & Print"
        Me.colReview.Name = "colReview"
        Me.colReview.ReadOnly = True
        Me.colReview.Text = "Review & Print"
        Me.colReview.ToolTipText = "Review the results and, if desired, print them or make a web page"
        Me.colReview.UseColumnTextForButtonValue = True
        Me.colReview.Width = 68
        '
        'bsRaces
        '
        Me.bsRaces.AllowNew = False
        Me.bsRaces.DataMember = "ChooseRaces"
        Me.bsRaces.DataSource = GetType(RENDALOR.TALTETO.BL.TempTables)
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MonthCalendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonthCalendar1.Location = New System.Drawing.Point(2, 82)
        Me.MonthCalendar1.Margin = New System.Windows.Forms.Padding(2)
        Me.MonthCalendar1.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.MonthCalendar1.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 1
        '
        'txtStatistics
        '
        Me.txtStatistics.AcceptsReturn = True
        Me.txtStatistics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatistics.Location = New System.Drawing.Point(2, 252)
        Me.txtStatistics.Margin = New System.Windows.Forms.Padding(2)
        Me.txtStatistics.Multiline = True
        Me.txtStatistics.Name = "txtStatistics"
        Me.txtStatistics.ReadOnly = True
        Me.txtStatistics.Size = New System.Drawing.Size(196, 352)
        Me.txtStatistics.TabIndex = 2
        Me.txtStatistics.TabStop = False
        Me.txtStatistics.Text = "Dates of first and last races, etc ..."
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpMain.SetColumnSpan(Me.rtbInstructions, 2)
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructions.Location = New System.Drawing.Point(3, 3)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(888, 74)
        Me.rtbInstructions.TabIndex = 0
        Me.rtbInstructions.Text = ""
        '
        'msChooseRaces
        '
        Me.msChooseRaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msChooseRaces.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.msChooseRaces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miImport, Me.miOutput})
        Me.msChooseRaces.Location = New System.Drawing.Point(0, 0)
        Me.msChooseRaces.Name = "msChooseRaces"
        Me.msChooseRaces.Size = New System.Drawing.Size(894, 28)
        Me.msChooseRaces.TabIndex = 1
        Me.msChooseRaces.Text = "MenuStrip1"
        Me.msChooseRaces.Visible = False
        '
        'miImport
        '
        Me.miImport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiImportFromExcel})
        Me.miImport.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miImport.MergeIndex = 1
        Me.miImport.Name = "miImport"
        Me.miImport.Size = New System.Drawing.Size(68, 24)
        Me.miImport.Text = "&Import"
        '
        'msiImportFromExcel
        '
        Me.msiImportFromExcel.Name = "msiImportFromExcel"
        Me.msiImportFromExcel.Size = New System.Drawing.Size(272, 26)
        Me.msiImportFromExcel.Text = "Import results from Excel"
        '
        'miOutput
        '
        Me.miOutput.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiPrintStartSequence, Me.msiExcelRoundSheets, Me.msiPrintFinishLineCrossings})
        Me.miOutput.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.miOutput.MergeIndex = 2
        Me.miOutput.Name = "miOutput"
        Me.miOutput.Size = New System.Drawing.Size(111, 24)
        Me.miOutput.Text = "&Output/Print"
        '
        'msiPrintStartSequence
        '
        Me.msiPrintStartSequence.Name = "msiPrintStartSequence"
        Me.msiPrintStartSequence.Size = New System.Drawing.Size(303, 26)
        Me.msiPrintStartSequence.Text = "Print starting sequence"
        '
        'msiExcelRoundSheets
        '
        Me.msiExcelRoundSheets.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mssiRoundSheetBySailNo, Me.mssiRoundSheetByBowNo, Me.mssiRoundSheetByBoatName, Me.mssiRoundSheetByHelm, Me.mssiRoundSheetByOwner})
        Me.msiExcelRoundSheets.Name = "msiExcelRoundSheets"
        Me.msiExcelRoundSheets.Size = New System.Drawing.Size(303, 26)
        Me.msiExcelRoundSheets.Text = "Excel round sheets"
        '
        'mssiRoundSheetBySailNo
        '
        Me.mssiRoundSheetBySailNo.Name = "mssiRoundSheetBySailNo"
        Me.mssiRoundSheetBySailNo.Size = New System.Drawing.Size(200, 26)
        Me.mssiRoundSheetBySailNo.Text = "By sail number"
        '
        'mssiRoundSheetByBowNo
        '
        Me.mssiRoundSheetByBowNo.Name = "mssiRoundSheetByBowNo"
        Me.mssiRoundSheetByBowNo.Size = New System.Drawing.Size(200, 26)
        Me.mssiRoundSheetByBowNo.Text = "By bow number"
        '
        'mssiRoundSheetByBoatName
        '
        Me.mssiRoundSheetByBoatName.Name = "mssiRoundSheetByBoatName"
        Me.mssiRoundSheetByBoatName.Size = New System.Drawing.Size(200, 26)
        Me.mssiRoundSheetByBoatName.Text = "By boat name"
        '
        'mssiRoundSheetByHelm
        '
        Me.mssiRoundSheetByHelm.Name = "mssiRoundSheetByHelm"
        Me.mssiRoundSheetByHelm.Size = New System.Drawing.Size(200, 26)
        Me.mssiRoundSheetByHelm.Text = "By helm name"
        '
        'mssiRoundSheetByOwner
        '
        Me.mssiRoundSheetByOwner.Name = "mssiRoundSheetByOwner"
        Me.mssiRoundSheetByOwner.Size = New System.Drawing.Size(200, 26)
        Me.mssiRoundSheetByOwner.Text = "By owner"
        '
        'msiPrintFinishLineCrossings
        '
        Me.msiPrintFinishLineCrossings.Name = "msiPrintFinishLineCrossings"
        Me.msiPrintFinishLineCrossings.Size = New System.Drawing.Size(303, 26)
        Me.msiPrintFinishLineCrossings.Text = "Print boats in finish line order"
        Me.msiPrintFinishLineCrossings.ToolTipText = "Print all boats that crossed the finish line or are recorded with a non-finishing" & _
            " status"
        '
        'sfdRoundSheet
        '
        Me.sfdRoundSheet.DefaultExt = "xls"
        Me.sfdRoundSheet.Filter = "Excel files|*.xls; *.xlsx"
        Me.sfdRoundSheet.Title = "File for the Excel workbook"
        '
        'ofdImportExcel
        '
        Me.ofdImportExcel.DefaultExt = "xls"
        Me.ofdImportExcel.Filter = "Excel files|*.xls; *.xlsx; *.csv"
        Me.ofdImportExcel.FilterIndex = 2
        Me.ofdImportExcel.Title = "File to import results from"
        '
        'ROChooseRacesForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(894, 631)
        Me.Controls.Add(Me.tlpMain)
        Me.Controls.Add(Me.msChooseRaces)
        Me.MainMenuStrip = Me.msChooseRaces
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "ROChooseRacesForm"
        Me.Controls.SetChildIndex(Me.msChooseRaces, 0)
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.dgvRaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.msChooseRaces.ResumeLayout(False)
        Me.msChooseRaces.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgvRaces As System.Windows.Forms.DataGridView
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents txtStatistics As System.Windows.Forms.TextBox
    Friend WithEvents bsRaces As System.Windows.Forms.BindingSource
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents msChooseRaces As System.Windows.Forms.MenuStrip
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiPrintStartSequence As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiExcelRoundSheets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdRoundSheet As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mssiRoundSheetBySailNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiRoundSheetByBowNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiRoundSheetByBoatName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiRoundSheetByHelm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiRoundSheetByOwner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiImportFromExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofdImportExcel As System.Windows.Forms.OpenFileDialog
    Friend WithEvents colSelected_chooseraces As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colClass_chooseraces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSeries_chooseraces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRace_chooseraces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStart_chooseraces As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colMiles As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colROName_chooseraces As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPursuitStarts As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colReview As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents msiPrintFinishLineCrossings As System.Windows.Forms.ToolStripMenuItem
End Class
