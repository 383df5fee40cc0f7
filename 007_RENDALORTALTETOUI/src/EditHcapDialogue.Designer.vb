<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditHcapDialogue
    Inherits RENDALOR.TALTETO.UI.BaseDialogue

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.labHeader = New System.Windows.Forms.Label()
        Me.labBoat = New System.Windows.Forms.Label()
        Me.labClass = New System.Windows.Forms.Label()
        Me.dgvHcaps = New System.Windows.Forms.DataGridView()
        Me.colValidDateTime = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colProvisional = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colHcap = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsHandicap = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsiSetToStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsiConfirm = New System.Windows.Forms.ToolStripMenuItem()
        Me.colNotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNewHcap = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.bsHcaps = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvHcaps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsHandicap.SuspendLayout()
        CType(Me.bsHcaps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.labHeader, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.labBoat, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.labClass, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvHcaps, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(617, 347)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(3, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(611, 50)
        Me.labHeader.TabIndex = 0
        Me.labHeader.Text = "Edit Handicap History"
        Me.labHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labBoat
        '
        Me.labBoat.AutoSize = True
        Me.labBoat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBoat.Location = New System.Drawing.Point(3, 50)
        Me.labBoat.Name = "labBoat"
        Me.labBoat.Size = New System.Drawing.Size(611, 30)
        Me.labBoat.TabIndex = 1
        Me.labBoat.Text = "Boat ..."
        '
        'labClass
        '
        Me.labClass.AutoSize = True
        Me.labClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labClass.Location = New System.Drawing.Point(3, 80)
        Me.labClass.Name = "labClass"
        Me.labClass.Size = New System.Drawing.Size(611, 30)
        Me.labClass.TabIndex = 2
        Me.labClass.Text = "Class ..."
        '
        'dgvHcaps
        '
        Me.dgvHcaps.AllowUserToAddRows = False
        Me.dgvHcaps.AllowUserToDeleteRows = False
        Me.dgvHcaps.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHcaps.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colValidDateTime, Me.colProvisional, Me.colHcap, Me.colNotes, Me.colNewHcap, Me.colDelete})
        Me.dgvHcaps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHcaps.Location = New System.Drawing.Point(3, 113)
        Me.dgvHcaps.MultiSelect = False
        Me.dgvHcaps.Name = "dgvHcaps"
        Me.dgvHcaps.RowHeadersVisible = False
        Me.dgvHcaps.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvHcaps.Size = New System.Drawing.Size(611, 231)
        Me.dgvHcaps.TabIndex = 3
        '
        'colValidDateTime
        '
        Me.colValidDateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colValidDateTime.DataPropertyName = "ValidDateTime"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Format = "g"
        DataGridViewCellStyle1.NullValue = Nothing
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colValidDateTime.DefaultCellStyle = DataGridViewCellStyle1
        Me.colValidDateTime.HeaderText = "Valid from"
        Me.colValidDateTime.Name = "colValidDateTime"
        Me.colValidDateTime.ReadOnly = True
        Me.colValidDateTime.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colValidDateTime.ToolTipText = "Date when the handicap comes into force"
        Me.colValidDateTime.Width = 74
        '
        'colProvisional
        '
        Me.colProvisional.DataPropertyName = "IsProvisional"
        Me.colProvisional.HeaderText = "Provisional"
        Me.colProvisional.Name = "colProvisional"
        Me.colProvisional.Width = 80
        '
        'colHcap
        '
        Me.colHcap.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colHcap.ContextMenuStrip = Me.cmsHandicap
        Me.colHcap.DataPropertyName = "Handicap"
        Me.colHcap.HeaderText = "Hcap"
        Me.colHcap.MaxInputLength = 6
        Me.colHcap.Name = "colHcap"
        Me.colHcap.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colHcap.ToolTipText = "handicap value"
        Me.colHcap.Width = 47
        '
        'cmsHandicap
        '
        Me.cmsHandicap.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiSetToStandard, Me.cmsiConfirm})
        Me.cmsHandicap.Name = "cmsHandicap"
        Me.cmsHandicap.Size = New System.Drawing.Size(345, 48)
        '
        'cmsiSetToStandard
        '
        Me.cmsiSetToStandard.Name = "cmsiSetToStandard"
        Me.cmsiSetToStandard.Size = New System.Drawing.Size(344, 22)
        Me.cmsiSetToStandard.Text = "Reset to the standard handicap for this type of boat"
        '
        'cmsiConfirm
        '
        Me.cmsiConfirm.Name = "cmsiConfirm"
        Me.cmsiConfirm.Size = New System.Drawing.Size(344, 22)
        Me.cmsiConfirm.Text = "Confirm this provisional handicap"
        Me.cmsiConfirm.ToolTipText = "Thios handicap was added provisionally by an RO."
        Me.cmsiConfirm.Visible = False
        '
        'colNotes
        '
        Me.colNotes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colNotes.DataPropertyName = "Notes"
        Me.colNotes.HeaderText = "Notes"
        Me.colNotes.MaxInputLength = 50
        Me.colNotes.Name = "colNotes"
        Me.colNotes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colNotes.ToolTipText = "Notes about this handicap"
        '
        'colNewHcap
        '
        Me.colNewHcap.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colNewHcap.HeaderText = "New Hcap"
        Me.colNewHcap.Name = "colNewHcap"
        Me.colNewHcap.ReadOnly = True
        Me.colNewHcap.Text = "New"
        Me.colNewHcap.ToolTipText = "Add a new handicap to start after this one"
        Me.colNewHcap.UseColumnTextForButtonValue = True
        Me.colNewHcap.Width = 77
        '
        'colDelete
        '
        Me.colDelete.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colDelete.HeaderText = "Delete"
        Me.colDelete.Name = "colDelete"
        Me.colDelete.ReadOnly = True
        Me.colDelete.Text = "Delete"
        Me.colDelete.ToolTipText = "Delete this handicap"
        Me.colDelete.UseColumnTextForButtonValue = True
        Me.colDelete.Width = 54
        '
        'bsHcaps
        '
        Me.bsHcaps.DataMember = "tblHcaps"
        Me.bsHcaps.DataSource = GetType(Global.RENDALOR.TALTETO.BL.HRRDB)
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ValidDate"
        DataGridViewCellStyle2.Format = "D"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.ToolTipText = "Date the handicap comes into force"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ValidTime"
        DataGridViewCellStyle3.Format = "t"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "Time"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.ToolTipText = "Time the handicap comes into force"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "HcapString"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Handicap"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.ToolTipText = "handicap value"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Notes"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Notes"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.ToolTipText = "Notes about this handicap"
        '
        'EditHcapDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(617, 380)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "EditHcapDialogue"
        Me.Text = "Edit Handicap"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvHcaps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsHandicap.ResumeLayout(False)
        CType(Me.bsHcaps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents labBoat As System.Windows.Forms.Label
    Friend WithEvents labClass As System.Windows.Forms.Label
    Friend WithEvents dgvHcaps As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bsHcaps As System.Windows.Forms.BindingSource
    Friend WithEvents cmsHandicap As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiSetToStandard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiConfirm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colValidDateTime As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colProvisional As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colHcap As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNewHcap As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colDelete As System.Windows.Forms.DataGridViewButtonColumn
End Class
