<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddTypeDialogue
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddTypeDialogue))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox()
        Me.txtTypeName = New System.Windows.Forms.TextBox()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.cmbRig = New System.Windows.Forms.ComboBox()
        Me.nudPersons = New System.Windows.Forms.NumericUpDown()
        Me.cmbKeel = New System.Windows.Forms.ComboBox()
        Me.cmbEngine = New System.Windows.Forms.ComboBox()
        Me.cmbSpinnaker = New System.Windows.Forms.ComboBox()
        Me.labCategory = New System.Windows.Forms.Label()
        Me.labRig = New System.Windows.Forms.Label()
        Me.labSpinnaker = New System.Windows.Forms.Label()
        Me.labPersons = New System.Windows.Forms.Label()
        Me.labKeel = New System.Windows.Forms.Label()
        Me.labEngine = New System.Windows.Forms.Label()
        Me.latTypeName = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tlpMain.SuspendLayout()
        CType(Me.nudPersons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 7
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.09524!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.523809!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.523809!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.523809!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.523809!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.523809!))
        Me.tlpMain.Controls.Add(Me.rtbInstructions, 0, 0)
        Me.tlpMain.Controls.Add(Me.txtTypeName, 0, 2)
        Me.tlpMain.Controls.Add(Me.cmbCategory, 1, 2)
        Me.tlpMain.Controls.Add(Me.cmbRig, 2, 2)
        Me.tlpMain.Controls.Add(Me.nudPersons, 4, 2)
        Me.tlpMain.Controls.Add(Me.cmbKeel, 5, 2)
        Me.tlpMain.Controls.Add(Me.cmbEngine, 6, 2)
        Me.tlpMain.Controls.Add(Me.cmbSpinnaker, 3, 2)
        Me.tlpMain.Controls.Add(Me.labCategory, 1, 1)
        Me.tlpMain.Controls.Add(Me.labRig, 2, 1)
        Me.tlpMain.Controls.Add(Me.labSpinnaker, 3, 1)
        Me.tlpMain.Controls.Add(Me.labPersons, 4, 1)
        Me.tlpMain.Controls.Add(Me.labKeel, 5, 1)
        Me.tlpMain.Controls.Add(Me.labEngine, 6, 1)
        Me.tlpMain.Controls.Add(Me.latTypeName, 0, 1)
        Me.tlpMain.Controls.Add(Me.btnOK, 6, 3)
        Me.tlpMain.Controls.Add(Me.btnCancel, 5, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.Size = New System.Drawing.Size(784, 174)
        Me.tlpMain.TabIndex = 0
        '
        'rtbInstructions
        '
        Me.tlpMain.SetColumnSpan(Me.rtbInstructions, 7)
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbInstructions.Location = New System.Drawing.Point(4, 4)
        Me.rtbInstructions.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(776, 86)
        Me.rtbInstructions.TabIndex = 8
        Me.rtbInstructions.TabStop = False
        Me.rtbInstructions.Text = ""
        '
        'txtTypeName
        '
        Me.txtTypeName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtTypeName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtTypeName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTypeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTypeName.Location = New System.Drawing.Point(4, 123)
        Me.txtTypeName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTypeName.MaxLength = 50
        Me.txtTypeName.Name = "txtTypeName"
        Me.txtTypeName.Size = New System.Drawing.Size(290, 22)
        Me.txtTypeName.TabIndex = 0
        '
        'cmbCategory
        '
        Me.cmbCategory.AutoCompleteCustomSource.AddRange(New String() {"Centreboard", "Cruiser", "Keelboat", "Multihull"})
        Me.cmbCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Items.AddRange(New Object() {"Centreboard", "Cruiser", "Keelboat", "Multihull"})
        Me.cmbCategory.Location = New System.Drawing.Point(302, 123)
        Me.cmbCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCategory.MaxDropDownItems = 4
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(103, 24)
        Me.cmbCategory.Sorted = True
        Me.cmbCategory.TabIndex = 1
        '
        'cmbRig
        '
        Me.cmbRig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRig.FormattingEnabled = True
        Me.cmbRig.Items.AddRange(New Object() {"Una", "Sloop", "Multi"})
        Me.cmbRig.Location = New System.Drawing.Point(413, 123)
        Me.cmbRig.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbRig.MaxDropDownItems = 3
        Me.cmbRig.Name = "cmbRig"
        Me.cmbRig.Size = New System.Drawing.Size(66, 24)
        Me.cmbRig.TabIndex = 2
        '
        'nudPersons
        '
        Me.nudPersons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPersons.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPersons.Location = New System.Drawing.Point(561, 123)
        Me.nudPersons.Margin = New System.Windows.Forms.Padding(4)
        Me.nudPersons.Name = "nudPersons"
        Me.nudPersons.Size = New System.Drawing.Size(66, 22)
        Me.nudPersons.TabIndex = 4
        '
        'cmbKeel
        '
        Me.cmbKeel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbKeel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKeel.FormattingEnabled = True
        Me.cmbKeel.Items.AddRange(New Object() {"None", "Centreboard", "Drop", "Fin", "Twin", "Triple"})
        Me.cmbKeel.Location = New System.Drawing.Point(635, 123)
        Me.cmbKeel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbKeel.MaxDropDownItems = 6
        Me.cmbKeel.Name = "cmbKeel"
        Me.cmbKeel.Size = New System.Drawing.Size(66, 24)
        Me.cmbKeel.TabIndex = 5
        '
        'cmbEngine
        '
        Me.cmbEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEngine.FormattingEnabled = True
        Me.cmbEngine.Items.AddRange(New Object() {"None", "Outboard", "IBF", "IB2", "IB3"})
        Me.cmbEngine.Location = New System.Drawing.Point(709, 123)
        Me.cmbEngine.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEngine.MaxDropDownItems = 5
        Me.cmbEngine.Name = "cmbEngine"
        Me.cmbEngine.Size = New System.Drawing.Size(71, 24)
        Me.cmbEngine.TabIndex = 6
        '
        'cmbSpinnaker
        '
        Me.cmbSpinnaker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSpinnaker.FormattingEnabled = True
        Me.cmbSpinnaker.Items.AddRange(New Object() {"None", "Conventional", "Asymmetric"})
        Me.cmbSpinnaker.Location = New System.Drawing.Point(486, 122)
        Me.cmbSpinnaker.MaxDropDownItems = 3
        Me.cmbSpinnaker.Name = "cmbSpinnaker"
        Me.cmbSpinnaker.Size = New System.Drawing.Size(68, 24)
        Me.cmbSpinnaker.TabIndex = 3
        '
        'labCategory
        '
        Me.labCategory.AutoSize = True
        Me.labCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labCategory.Location = New System.Drawing.Point(301, 94)
        Me.labCategory.Name = "labCategory"
        Me.labCategory.Size = New System.Drawing.Size(105, 25)
        Me.labCategory.TabIndex = 9
        Me.labCategory.Text = "Category"
        Me.labCategory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'labRig
        '
        Me.labRig.AutoSize = True
        Me.labRig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labRig.Location = New System.Drawing.Point(412, 94)
        Me.labRig.Name = "labRig"
        Me.labRig.Size = New System.Drawing.Size(68, 25)
        Me.labRig.TabIndex = 10
        Me.labRig.Text = "Rig"
        Me.labRig.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'labSpinnaker
        '
        Me.labSpinnaker.AutoSize = True
        Me.labSpinnaker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSpinnaker.Location = New System.Drawing.Point(486, 94)
        Me.labSpinnaker.Name = "labSpinnaker"
        Me.labSpinnaker.Size = New System.Drawing.Size(68, 25)
        Me.labSpinnaker.TabIndex = 11
        Me.labSpinnaker.Text = "Spinnaker"
        Me.labSpinnaker.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'labPersons
        '
        Me.labPersons.AutoSize = True
        Me.labPersons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labPersons.Location = New System.Drawing.Point(560, 94)
        Me.labPersons.Name = "labPersons"
        Me.labPersons.Size = New System.Drawing.Size(68, 25)
        Me.labPersons.TabIndex = 12
        Me.labPersons.Text = "Persons"
        Me.labPersons.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'labKeel
        '
        Me.labKeel.AutoSize = True
        Me.labKeel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labKeel.Location = New System.Drawing.Point(634, 94)
        Me.labKeel.Name = "labKeel"
        Me.labKeel.Size = New System.Drawing.Size(68, 25)
        Me.labKeel.TabIndex = 13
        Me.labKeel.Text = "Keel"
        Me.labKeel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'labEngine
        '
        Me.labEngine.AutoSize = True
        Me.labEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labEngine.Location = New System.Drawing.Point(708, 94)
        Me.labEngine.Name = "labEngine"
        Me.labEngine.Size = New System.Drawing.Size(73, 25)
        Me.labEngine.TabIndex = 14
        Me.labEngine.Text = "Engine"
        Me.labEngine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'latTypeName
        '
        Me.latTypeName.AutoSize = True
        Me.latTypeName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.latTypeName.Location = New System.Drawing.Point(3, 94)
        Me.latTypeName.Name = "latTypeName"
        Me.latTypeName.Size = New System.Drawing.Size(292, 25)
        Me.latTypeName.TabIndex = 15
        Me.latTypeName.Text = "Type name"
        Me.latTypeName.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnOK
        '
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOK.Location = New System.Drawing.Point(708, 147)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(73, 24)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.Location = New System.Drawing.Point(634, 147)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 24)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'AddTypeDialogue
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(784, 174)
        Me.Controls.Add(Me.tlpMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1200, 250)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(16, 200)
        Me.Name = "AddTypeDialogue"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add a new type of boat"
        Me.TopMost = True
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudPersons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents labCategory As System.Windows.Forms.Label
    Friend WithEvents labRig As System.Windows.Forms.Label
    Friend WithEvents labSpinnaker As System.Windows.Forms.Label
    Friend WithEvents labPersons As System.Windows.Forms.Label
    Friend WithEvents labKeel As System.Windows.Forms.Label
    Friend WithEvents labEngine As System.Windows.Forms.Label
    Friend WithEvents latTypeName As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents txtTypeName As System.Windows.Forms.TextBox
    Private WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Private WithEvents cmbRig As System.Windows.Forms.ComboBox
    Private WithEvents nudPersons As System.Windows.Forms.NumericUpDown
    Private WithEvents cmbKeel As System.Windows.Forms.ComboBox
    Private WithEvents cmbEngine As System.Windows.Forms.ComboBox
    Private WithEvents cmbSpinnaker As System.Windows.Forms.ComboBox
End Class
