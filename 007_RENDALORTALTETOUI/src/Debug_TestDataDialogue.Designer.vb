<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug_TestDataDialogue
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
        Me.components = New System.ComponentModel.Container
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.labClass = New System.Windows.Forms.Label
        Me.labSeries = New System.Windows.Forms.Label
        Me.labBoats = New System.Windows.Forms.Label
        Me.labRaces = New System.Windows.Forms.Label
        Me.txtSeries = New System.Windows.Forms.TextBox
        Me.nudBoats = New System.Windows.Forms.NumericUpDown
        Me.nudRaces = New System.Windows.Forms.NumericUpDown
        Me.cmbClass = New System.Windows.Forms.ComboBox
        Me.bsClasses = New System.Windows.Forms.BindingSource(Me.components)
        Me.tlpMain.SuspendLayout()
        CType(Me.nudBoats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.Controls.Add(Me.labClass, 0, 0)
        Me.tlpMain.Controls.Add(Me.labSeries, 0, 1)
        Me.tlpMain.Controls.Add(Me.labBoats, 0, 2)
        Me.tlpMain.Controls.Add(Me.labRaces, 0, 3)
        Me.tlpMain.Controls.Add(Me.txtSeries, 1, 1)
        Me.tlpMain.Controls.Add(Me.nudBoats, 1, 2)
        Me.tlpMain.Controls.Add(Me.nudRaces, 1, 3)
        Me.tlpMain.Controls.Add(Me.cmbClass, 1, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.Size = New System.Drawing.Size(353, 180)
        Me.tlpMain.TabIndex = 2
        '
        'labClass
        '
        Me.labClass.AutoSize = True
        Me.labClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labClass.Location = New System.Drawing.Point(3, 0)
        Me.labClass.Name = "labClass"
        Me.labClass.Size = New System.Drawing.Size(170, 45)
        Me.labClass.TabIndex = 0
        Me.labClass.Text = "Class"
        '
        'labSeries
        '
        Me.labSeries.AutoSize = True
        Me.labSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSeries.Location = New System.Drawing.Point(3, 45)
        Me.labSeries.Name = "labSeries"
        Me.labSeries.Size = New System.Drawing.Size(170, 45)
        Me.labSeries.TabIndex = 1
        Me.labSeries.Text = "Name for new series"
        '
        'labBoats
        '
        Me.labBoats.AutoSize = True
        Me.labBoats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBoats.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBoats.Location = New System.Drawing.Point(3, 90)
        Me.labBoats.Name = "labBoats"
        Me.labBoats.Size = New System.Drawing.Size(170, 45)
        Me.labBoats.TabIndex = 2
        Me.labBoats.Text = "Number of boats"
        '
        'labRaces
        '
        Me.labRaces.AutoSize = True
        Me.labRaces.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labRaces.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRaces.Location = New System.Drawing.Point(3, 135)
        Me.labRaces.Name = "labRaces"
        Me.labRaces.Size = New System.Drawing.Size(170, 45)
        Me.labRaces.TabIndex = 3
        Me.labRaces.Text = "Number of races"
        '
        'txtSeries
        '
        Me.txtSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeries.Location = New System.Drawing.Point(179, 48)
        Me.txtSeries.Name = "txtSeries"
        Me.txtSeries.Size = New System.Drawing.Size(171, 22)
        Me.txtSeries.TabIndex = 5
        Me.txtSeries.Text = "Test series"
        '
        'nudBoats
        '
        Me.nudBoats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBoats.Location = New System.Drawing.Point(179, 93)
        Me.nudBoats.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudBoats.Name = "nudBoats"
        Me.nudBoats.Size = New System.Drawing.Size(171, 22)
        Me.nudBoats.TabIndex = 6
        Me.nudBoats.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudRaces
        '
        Me.nudRaces.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudRaces.Location = New System.Drawing.Point(179, 138)
        Me.nudRaces.Name = "nudRaces"
        Me.nudRaces.Size = New System.Drawing.Size(171, 22)
        Me.nudRaces.TabIndex = 7
        Me.nudRaces.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'cmbClass
        '
        Me.cmbClass.DataSource = Me.bsClasses
        Me.cmbClass.DisplayMember = "Name"
        Me.cmbClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbClass.FormattingEnabled = True
        Me.cmbClass.Location = New System.Drawing.Point(179, 3)
        Me.cmbClass.Name = "cmbClass"
        Me.cmbClass.Size = New System.Drawing.Size(171, 24)
        Me.cmbClass.TabIndex = 8
        Me.cmbClass.ValueMember = "ClassKey"
        '
        'bsClasses
        '
        Me.bsClasses.AllowNew = False
        Me.bsClasses.DataMember = "tblClasses"
        Me.bsClasses.DataSource = GetType(RENDALOR.TALTETO.BL.HRRDB)
        Me.bsClasses.Sort = "Name"
        '
        'Debug_TestDataDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(353, 213)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "Debug_TestDataDialogue"
        Me.Text = "Generate test data"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudBoats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsClasses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Private WithEvents labClass As System.Windows.Forms.Label
    Private WithEvents labSeries As System.Windows.Forms.Label
    Private WithEvents labBoats As System.Windows.Forms.Label
    Private WithEvents labRaces As System.Windows.Forms.Label
    Private WithEvents txtSeries As System.Windows.Forms.TextBox
    Private WithEvents nudBoats As System.Windows.Forms.NumericUpDown
    Private WithEvents nudRaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbClass As System.Windows.Forms.ComboBox
    Friend WithEvents bsClasses As System.Windows.Forms.BindingSource
End Class
