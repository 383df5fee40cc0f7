<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectBoatTypeDialogue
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
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.labHeader = New System.Windows.Forms.Label
        Me.dgvBoatTypes = New System.Windows.Forms.DataGridView
        Me.colTypeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPersons = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRig = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpinnaker = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEngine = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colKeel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tlpMain.SuspendLayout()
        CType(Me.dgvBoatTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.labHeader, 0, 0)
        Me.tlpMain.Controls.Add(Me.dgvBoatTypes, 0, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(767, 246)
        Me.tlpMain.TabIndex = 2
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Location = New System.Drawing.Point(3, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(268, 16)
        Me.labHeader.TabIndex = 0
        Me.labHeader.Text = "Select the type and configuration of this boat"
        '
        'dgvBoatTypes
        '
        Me.dgvBoatTypes.AllowUserToAddRows = False
        Me.dgvBoatTypes.AllowUserToDeleteRows = False
        Me.dgvBoatTypes.AllowUserToResizeRows = False
        Me.dgvBoatTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBoatTypes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTypeName, Me.colCategory, Me.colPersons, Me.colRig, Me.colSpinnaker, Me.colEngine, Me.colKeel})
        Me.dgvBoatTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBoatTypes.Location = New System.Drawing.Point(3, 23)
        Me.dgvBoatTypes.MultiSelect = False
        Me.dgvBoatTypes.Name = "dgvBoatTypes"
        Me.dgvBoatTypes.ReadOnly = True
        Me.dgvBoatTypes.RowHeadersVisible = False
        Me.dgvBoatTypes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBoatTypes.ShowCellErrors = False
        Me.dgvBoatTypes.ShowCellToolTips = False
        Me.dgvBoatTypes.Size = New System.Drawing.Size(761, 220)
        Me.dgvBoatTypes.TabIndex = 1
        '
        'colTypeName
        '
        Me.colTypeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colTypeName.HeaderText = "Name"
        Me.colTypeName.Name = "colTypeName"
        Me.colTypeName.ReadOnly = True
        '
        'colCategory
        '
        Me.colCategory.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colCategory.HeaderText = "Category"
        Me.colCategory.Name = "colCategory"
        Me.colCategory.ReadOnly = True
        Me.colCategory.Width = 88
        '
        'colPersons
        '
        Me.colPersons.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colPersons.HeaderText = "Persons"
        Me.colPersons.Name = "colPersons"
        Me.colPersons.ReadOnly = True
        Me.colPersons.Width = 83
        '
        'colRig
        '
        Me.colRig.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colRig.HeaderText = "Rig"
        Me.colRig.Name = "colRig"
        Me.colRig.ReadOnly = True
        Me.colRig.Width = 54
        '
        'colSpinnaker
        '
        Me.colSpinnaker.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colSpinnaker.HeaderText = "Spinnaker"
        Me.colSpinnaker.Name = "colSpinnaker"
        Me.colSpinnaker.ReadOnly = True
        Me.colSpinnaker.Width = 94
        '
        'colEngine
        '
        Me.colEngine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colEngine.HeaderText = "Engine"
        Me.colEngine.Name = "colEngine"
        Me.colEngine.ReadOnly = True
        Me.colEngine.Width = 75
        '
        'colKeel
        '
        Me.colKeel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.colKeel.HeaderText = "Keel"
        Me.colKeel.Name = "colKeel"
        Me.colKeel.ReadOnly = True
        Me.colKeel.Width = 60
        '
        'SelectBoatTypeDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(767, 279)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "SelectBoatTypeDialogue"
        Me.Text = "Select Type"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.dgvBoatTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents dgvBoatTypes As System.Windows.Forms.DataGridView
    Friend WithEvents colTypeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPersons As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRig As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpinnaker As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEngine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKeel As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
