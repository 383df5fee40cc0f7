<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BoatConfigControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.lblKeel = New System.Windows.Forms.Label
        Me.lblEngine = New System.Windows.Forms.Label
        Me.lblRig = New System.Windows.Forms.Label
        Me.lblSpinnaker = New System.Windows.Forms.Label
        Me.lblPersons = New System.Windows.Forms.Label
        Me.lblCategory = New System.Windows.Forms.Label
        Me.cbKeel = New System.Windows.Forms.ComboBox
        Me.cbEngine = New System.Windows.Forms.ComboBox
        Me.cbRig = New System.Windows.Forms.ComboBox
        Me.cbSpinnaker = New System.Windows.Forms.ComboBox
        Me.nudPersons = New System.Windows.Forms.NumericUpDown
        Me.cbCategory = New System.Windows.Forms.ComboBox
        Me.tlpMain.SuspendLayout()
        CType(Me.nudPersons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 6
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.0!))
        Me.tlpMain.Controls.Add(Me.lblKeel, 0, 0)
        Me.tlpMain.Controls.Add(Me.lblEngine, 1, 0)
        Me.tlpMain.Controls.Add(Me.lblRig, 2, 0)
        Me.tlpMain.Controls.Add(Me.lblSpinnaker, 3, 0)
        Me.tlpMain.Controls.Add(Me.lblPersons, 4, 0)
        Me.tlpMain.Controls.Add(Me.lblCategory, 5, 0)
        Me.tlpMain.Controls.Add(Me.cbKeel, 0, 1)
        Me.tlpMain.Controls.Add(Me.cbEngine, 1, 1)
        Me.tlpMain.Controls.Add(Me.cbRig, 2, 1)
        Me.tlpMain.Controls.Add(Me.cbSpinnaker, 3, 1)
        Me.tlpMain.Controls.Add(Me.nudPersons, 4, 1)
        Me.tlpMain.Controls.Add(Me.cbCategory, 5, 1)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(279, 42)
        Me.tlpMain.TabIndex = 0
        '
        'lblKeel
        '
        Me.lblKeel.AutoSize = True
        Me.lblKeel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeel.Location = New System.Drawing.Point(1, 1)
        Me.lblKeel.Margin = New System.Windows.Forms.Padding(1)
        Me.lblKeel.Name = "lblKeel"
        Me.lblKeel.Size = New System.Drawing.Size(26, 12)
        Me.lblKeel.TabIndex = 0
        Me.lblKeel.Text = "Keel"
        '
        'lblEngine
        '
        Me.lblEngine.AutoSize = True
        Me.lblEngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEngine.Location = New System.Drawing.Point(51, 1)
        Me.lblEngine.Margin = New System.Windows.Forms.Padding(1)
        Me.lblEngine.Name = "lblEngine"
        Me.lblEngine.Size = New System.Drawing.Size(36, 12)
        Me.lblEngine.TabIndex = 1
        Me.lblEngine.Text = "Engine"
        '
        'lblRig
        '
        Me.lblRig.AutoSize = True
        Me.lblRig.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRig.Location = New System.Drawing.Point(95, 1)
        Me.lblRig.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRig.Name = "lblRig"
        Me.lblRig.Size = New System.Drawing.Size(20, 12)
        Me.lblRig.TabIndex = 2
        Me.lblRig.Text = "Rig"
        '
        'lblSpinnaker
        '
        Me.lblSpinnaker.AutoSize = True
        Me.lblSpinnaker.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpinnaker.Location = New System.Drawing.Point(139, 1)
        Me.lblSpinnaker.Margin = New System.Windows.Forms.Padding(1)
        Me.lblSpinnaker.Name = "lblSpinnaker"
        Me.lblSpinnaker.Size = New System.Drawing.Size(28, 12)
        Me.lblSpinnaker.TabIndex = 3
        Me.lblSpinnaker.Text = "Spinn."
        '
        'lblPersons
        '
        Me.lblPersons.AutoSize = True
        Me.lblPersons.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersons.Location = New System.Drawing.Point(189, 1)
        Me.lblPersons.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPersons.Name = "lblPersons"
        Me.lblPersons.Size = New System.Drawing.Size(28, 12)
        Me.lblPersons.TabIndex = 4
        Me.lblPersons.Text = "Crew"
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.Location = New System.Drawing.Point(225, 1)
        Me.lblCategory.Margin = New System.Windows.Forms.Padding(1)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(43, 12)
        Me.lblCategory.TabIndex = 5
        Me.lblCategory.Text = "Category"
        '
        'cbKeel
        '
        Me.cbKeel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbKeel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKeel.DropDownWidth = 90
        Me.cbKeel.FormattingEnabled = True
        Me.cbKeel.Items.AddRange(New Object() {"Fin", "Drop", "Centreboard", "Twin", "Triple", "None", "Unknown"})
        Me.cbKeel.Location = New System.Drawing.Point(1, 15)
        Me.cbKeel.Margin = New System.Windows.Forms.Padding(1)
        Me.cbKeel.Name = "cbKeel"
        Me.cbKeel.Size = New System.Drawing.Size(48, 21)
        Me.cbKeel.TabIndex = 6
        '
        'cbEngine
        '
        Me.cbEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbEngine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEngine.DropDownWidth = 90
        Me.cbEngine.FormattingEnabled = True
        Me.cbEngine.Items.AddRange(New Object() {"None", "OB", "IBF", "IB2", "IB3", "Unknown"})
        Me.cbEngine.Location = New System.Drawing.Point(51, 15)
        Me.cbEngine.Margin = New System.Windows.Forms.Padding(1)
        Me.cbEngine.Name = "cbEngine"
        Me.cbEngine.Size = New System.Drawing.Size(42, 21)
        Me.cbEngine.TabIndex = 7
        '
        'cbRig
        '
        Me.cbRig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbRig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRig.DropDownWidth = 90
        Me.cbRig.FormattingEnabled = True
        Me.cbRig.Items.AddRange(New Object() {"Una", "Sloop", "More"})
        Me.cbRig.Location = New System.Drawing.Point(95, 15)
        Me.cbRig.Margin = New System.Windows.Forms.Padding(1)
        Me.cbRig.Name = "cbRig"
        Me.cbRig.Size = New System.Drawing.Size(42, 21)
        Me.cbRig.TabIndex = 8
        '
        'cbSpinnaker
        '
        Me.cbSpinnaker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbSpinnaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSpinnaker.DropDownWidth = 90
        Me.cbSpinnaker.FormattingEnabled = True
        Me.cbSpinnaker.Items.AddRange(New Object() {"Conventional", "Asymmetric", "Either", "None", "Unknown"})
        Me.cbSpinnaker.Location = New System.Drawing.Point(139, 15)
        Me.cbSpinnaker.Margin = New System.Windows.Forms.Padding(1)
        Me.cbSpinnaker.Name = "cbSpinnaker"
        Me.cbSpinnaker.Size = New System.Drawing.Size(48, 21)
        Me.cbSpinnaker.TabIndex = 9
        '
        'nudPersons
        '
        Me.nudPersons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPersons.Location = New System.Drawing.Point(189, 15)
        Me.nudPersons.Margin = New System.Windows.Forms.Padding(1)
        Me.nudPersons.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudPersons.Name = "nudPersons"
        Me.nudPersons.Size = New System.Drawing.Size(34, 20)
        Me.nudPersons.TabIndex = 10
        '
        'cbCategory
        '
        Me.cbCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCategory.DropDownWidth = 90
        Me.cbCategory.FormattingEnabled = True
        Me.cbCategory.Items.AddRange(New Object() {"Dinghy", "Keelboat", "Multi", "Cruiser", "Unknown"})
        Me.cbCategory.Location = New System.Drawing.Point(225, 15)
        Me.cbCategory.Margin = New System.Windows.Forms.Padding(1)
        Me.cbCategory.Name = "cbCategory"
        Me.cbCategory.Size = New System.Drawing.Size(53, 21)
        Me.cbCategory.TabIndex = 11
        '
        'BoatConfigControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "BoatConfigControl"
        Me.Size = New System.Drawing.Size(279, 42)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudPersons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblKeel As System.Windows.Forms.Label
    Friend WithEvents lblEngine As System.Windows.Forms.Label
    Friend WithEvents lblRig As System.Windows.Forms.Label
    Friend WithEvents lblSpinnaker As System.Windows.Forms.Label
    Friend WithEvents lblPersons As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents cbKeel As System.Windows.Forms.ComboBox
    Friend WithEvents cbEngine As System.Windows.Forms.ComboBox
    Friend WithEvents cbRig As System.Windows.Forms.ComboBox
    Friend WithEvents cbSpinnaker As System.Windows.Forms.ComboBox
    Friend WithEvents nudPersons As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbCategory As System.Windows.Forms.ComboBox

End Class
