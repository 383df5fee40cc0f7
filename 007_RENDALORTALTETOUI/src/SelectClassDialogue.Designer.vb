<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectClassDialogue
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
        Me.bsClasses = New System.Windows.Forms.BindingSource(Me.components)
        Me.dgvClasses = New System.Windows.Forms.DataGridView()
        Me.colSelected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bsClasses
        '
        Me.bsClasses.DataMember = "tblClasses"
        Me.bsClasses.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        '
        'dgvClasses
        '
        Me.dgvClasses.AllowUserToAddRows = False
        Me.dgvClasses.AllowUserToDeleteRows = False
        Me.dgvClasses.AllowUserToResizeRows = False
        Me.dgvClasses.AutoGenerateColumns = False
        Me.dgvClasses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClasses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelected, Me.colFlag, Me.colName})
        Me.dgvClasses.DataSource = Me.bsClasses
        Me.dgvClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvClasses.Location = New System.Drawing.Point(0, 0)
        Me.dgvClasses.Name = "dgvClasses"
        Me.dgvClasses.RowHeadersVisible = False
        Me.dgvClasses.Size = New System.Drawing.Size(521, 252)
        Me.dgvClasses.TabIndex = 2
        '
        'colSelected
        '
        Me.colSelected.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSelected.DataPropertyName = "Selected"
        Me.colSelected.HeaderText = "Select"
        Me.colSelected.Name = "colSelected"
        Me.colSelected.Width = 52
        '
        'colFlag
        '
        Me.colFlag.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colFlag.DataPropertyName = "Flag"
        Me.colFlag.HeaderText = "Flag"
        Me.colFlag.Name = "colFlag"
        Me.colFlag.ReadOnly = True
        Me.colFlag.Width = 60
        '
        'colName
        '
        Me.colName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colName.DataPropertyName = "Name"
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        '
        'SelectClassDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(521, 285)
        Me.Controls.Add(Me.dgvClasses)
        Me.Name = "SelectClassDialogue"
        Me.Controls.SetChildIndex(Me.dgvClasses, 0)
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bsClasses As System.Windows.Forms.BindingSource
    Friend WithEvents dgvClasses As System.Windows.Forms.DataGridView
    Friend WithEvents colSelected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
