<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionFlagDialogue
    Inherits BaseDialogue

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
        Me.labHeader = New System.Windows.Forms.Label()
        Me.bsSelFlags = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvSelFlags = New System.Windows.Forms.DataGridView()
        Me.colSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMeaning = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNone = New System.Windows.Forms.Button()
        Me.panBottom2 = New System.Windows.Forms.Panel()
        Me.labAlterMeaning = New System.Windows.Forms.Label()
        CType(Me.bsSelFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSelFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panBottom2.SuspendLayout()
        Me.SuspendLayout()
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(0, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(411, 16)
        Me.labHeader.TabIndex = 2
        Me.labHeader.Text = "Please select the flags you wish to associate with this boat"
        '
        'bsSelFlags
        '
        Me.bsSelFlags.AllowNew = False
        Me.bsSelFlags.DataMember = "tblSelections"
        Me.bsSelFlags.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'dgvSelFlags
        '
        Me.dgvSelFlags.AllowUserToAddRows = False
        Me.dgvSelFlags.AllowUserToDeleteRows = False
        Me.dgvSelFlags.AutoGenerateColumns = False
        Me.dgvSelFlags.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSelFlags.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelected, Me.colFlag, Me.colMeaning})
        Me.dgvSelFlags.DataSource = Me.bsSelFlags
        Me.dgvSelFlags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelFlags.Location = New System.Drawing.Point(0, 16)
        Me.dgvSelFlags.Name = "dgvSelFlags"
        Me.dgvSelFlags.RowHeadersVisible = False
        Me.dgvSelFlags.Size = New System.Drawing.Size(494, 592)
        Me.dgvSelFlags.TabIndex = 3
        '
        'colSelected
        '
        Me.colSelected.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSelected.DataPropertyName = "Selected"
        Me.colSelected.HeaderText = ""
        Me.colSelected.Name = "colSelected"
        Me.colSelected.Width = 5
        '
        'colFlag
        '
        Me.colFlag.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colFlag.DataPropertyName = "SelFlag"
        Me.colFlag.HeaderText = "Flag"
        Me.colFlag.Name = "colFlag"
        Me.colFlag.ReadOnly = True
        Me.colFlag.Width = 60
        '
        'colMeaning
        '
        Me.colMeaning.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colMeaning.DataPropertyName = "SelMeaning"
        Me.colMeaning.HeaderText = "Meaning"
        Me.colMeaning.Name = "colMeaning"
        Me.colMeaning.ReadOnly = True
        '
        'btnNone
        '
        Me.btnNone.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNone.Location = New System.Drawing.Point(0, 0)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(215, 27)
        Me.btnNone.TabIndex = 4
        Me.btnNone.Text = "Remove all flags from this boat"
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'panBottom2
        '
        Me.panBottom2.Controls.Add(Me.labAlterMeaning)
        Me.panBottom2.Controls.Add(Me.btnNone)
        Me.panBottom2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBottom2.Location = New System.Drawing.Point(0, 608)
        Me.panBottom2.Name = "panBottom2"
        Me.panBottom2.Size = New System.Drawing.Size(494, 27)
        Me.panBottom2.TabIndex = 5
        '
        'labAlterMeaning
        '
        Me.labAlterMeaning.AutoSize = True
        Me.labAlterMeaning.Dock = System.Windows.Forms.DockStyle.Right
        Me.labAlterMeaning.Location = New System.Drawing.Point(288, 0)
        Me.labAlterMeaning.Name = "labAlterMeaning"
        Me.labAlterMeaning.Size = New System.Drawing.Size(206, 16)
        Me.labAlterMeaning.TabIndex = 5
        Me.labAlterMeaning.Text = "Right-click on a meaning to alter it"
        '
        'SelectionFlagDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(494, 668)
        Me.Controls.Add(Me.dgvSelFlags)
        Me.Controls.Add(Me.panBottom2)
        Me.Controls.Add(Me.labHeader)
        Me.Name = "SelectionFlagDialogue"
        Me.Controls.SetChildIndex(Me.labHeader, 0)
        Me.Controls.SetChildIndex(Me.panBottom2, 0)
        Me.Controls.SetChildIndex(Me.dgvSelFlags, 0)
        CType(Me.bsSelFlags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSelFlags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panBottom2.ResumeLayout(False)
        Me.panBottom2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents bsSelFlags As System.Windows.Forms.BindingSource
    Friend WithEvents dgvSelFlags As System.Windows.Forms.DataGridView
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents panBottom2 As System.Windows.Forms.Panel
    Friend WithEvents labAlterMeaning As System.Windows.Forms.Label
    Friend WithEvents colSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMeaning As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
