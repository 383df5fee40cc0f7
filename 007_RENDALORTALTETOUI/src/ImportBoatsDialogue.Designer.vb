<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportBoatsDialogue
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
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.labFile = New System.Windows.Forms.Label()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnFindFile = New System.Windows.Forms.Button()
        Me.labImportFromClass = New System.Windows.Forms.Label()
        Me.panImportFromClass = New System.Windows.Forms.Panel()
        Me.cmbClassToGetBoatsFrom = New System.Windows.Forms.ComboBox()
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox()
        Me.ofdFile = New System.Windows.Forms.OpenFileDialog()
        Me.tlpMain.SuspendLayout()
        Me.panImportFromClass.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 270.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpMain.Controls.Add(Me.labFile, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtFile, 1, 1)
        Me.tlpMain.Controls.Add(Me.btnFindFile, 2, 1)
        Me.tlpMain.Controls.Add(Me.labImportFromClass, 0, 2)
        Me.tlpMain.Controls.Add(Me.panImportFromClass, 1, 2)
        Me.tlpMain.Controls.Add(Me.rtbInstructions, 0, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 240.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.Size = New System.Drawing.Size(792, 338)
        Me.tlpMain.TabIndex = 2
        '
        'labFile
        '
        Me.labFile.AutoSize = True
        Me.labFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labFile.Location = New System.Drawing.Point(3, 240)
        Me.labFile.Name = "labFile"
        Me.labFile.Size = New System.Drawing.Size(264, 49)
        Me.labFile.TabIndex = 1
        Me.labFile.Text = "Import from a RENDALOR's Race Results file or a Microsoft Excel file"
        Me.labFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFile
        '
        Me.txtFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFile.Location = New System.Drawing.Point(273, 243)
        Me.txtFile.Multiline = True
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(416, 43)
        Me.txtFile.TabIndex = 3
        Me.txtFile.Text = "C:\"
        '
        'btnFindFile
        '
        Me.btnFindFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFindFile.Location = New System.Drawing.Point(695, 243)
        Me.btnFindFile.Name = "btnFindFile"
        Me.btnFindFile.Size = New System.Drawing.Size(94, 43)
        Me.btnFindFile.TabIndex = 5
        Me.btnFindFile.Text = "Find ..."
        Me.btnFindFile.UseVisualStyleBackColor = True
        '
        'labImportFromClass
        '
        Me.labImportFromClass.AutoSize = True
        Me.labImportFromClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labImportFromClass.Location = New System.Drawing.Point(3, 289)
        Me.labImportFromClass.Name = "labImportFromClass"
        Me.labImportFromClass.Size = New System.Drawing.Size(264, 49)
        Me.labImportFromClass.TabIndex = 10
        Me.labImportFromClass.Text = "Only import boats that are in this class in the file"
        Me.labImportFromClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.labImportFromClass.Visible = False
        '
        'panImportFromClass
        '
        Me.panImportFromClass.Controls.Add(Me.cmbClassToGetBoatsFrom)
        Me.panImportFromClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panImportFromClass.Location = New System.Drawing.Point(273, 292)
        Me.panImportFromClass.Name = "panImportFromClass"
        Me.panImportFromClass.Size = New System.Drawing.Size(416, 43)
        Me.panImportFromClass.TabIndex = 11
        '
        'cmbClassToGetBoatsFrom
        '
        Me.cmbClassToGetBoatsFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbClassToGetBoatsFrom.DisplayMember = "Name"
        Me.cmbClassToGetBoatsFrom.FormattingEnabled = True
        Me.cmbClassToGetBoatsFrom.Location = New System.Drawing.Point(0, 8)
        Me.cmbClassToGetBoatsFrom.Name = "cmbClassToGetBoatsFrom"
        Me.cmbClassToGetBoatsFrom.Size = New System.Drawing.Size(416, 24)
        Me.cmbClassToGetBoatsFrom.TabIndex = 12
        Me.cmbClassToGetBoatsFrom.ValueMember = "Key"
        Me.cmbClassToGetBoatsFrom.Visible = False
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpMain.SetColumnSpan(Me.rtbInstructions, 3)
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructions.Location = New System.Drawing.Point(3, 3)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(786, 234)
        Me.rtbInstructions.TabIndex = 12
        Me.rtbInstructions.Text = ""
        '
        'ofdFile
        '
        Me.ofdFile.Filter = "RENDALOR files or Excel files|*.fennezo;*.hrrx;*.xls;*.xlsx"
        Me.ofdFile.FilterIndex = 2
        Me.ofdFile.Title = "Excel file"
        '
        'ImportBoatsDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(792, 371)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "ImportBoatsDialogue"
        Me.Text = "Import boats"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.panImportFromClass.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ofdFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents labFile As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents btnFindFile As System.Windows.Forms.Button
    Friend WithEvents labImportFromClass As System.Windows.Forms.Label
    Friend WithEvents panImportFromClass As System.Windows.Forms.Panel
    Friend WithEvents cmbClassToGetBoatsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox

End Class
