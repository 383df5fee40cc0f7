<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditStartSequenceDialogue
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
        Me.labWarning = New System.Windows.Forms.Label()
        Me.nudWarning = New System.Windows.Forms.NumericUpDown()
        Me.labPrepUp = New System.Windows.Forms.Label()
        Me.nudPrepUp = New System.Windows.Forms.NumericUpDown()
        Me.labPrepDown = New System.Windows.Forms.Label()
        Me.nudPrepDown = New System.Windows.Forms.NumericUpDown()
        Me.labTypeOfSignal = New System.Windows.Forms.Label()
        Me.labMinutes = New System.Windows.Forms.Label()
        Me.chkApplyToSeries = New System.Windows.Forms.CheckBox()
        Me.tlpMain.SuspendLayout()
        CType(Me.nudWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPrepUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPrepDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpMain.Controls.Add(Me.labWarning, 0, 1)
        Me.tlpMain.Controls.Add(Me.nudWarning, 1, 1)
        Me.tlpMain.Controls.Add(Me.labPrepUp, 0, 2)
        Me.tlpMain.Controls.Add(Me.nudPrepUp, 1, 2)
        Me.tlpMain.Controls.Add(Me.labPrepDown, 0, 3)
        Me.tlpMain.Controls.Add(Me.nudPrepDown, 1, 3)
        Me.tlpMain.Controls.Add(Me.labTypeOfSignal, 0, 0)
        Me.tlpMain.Controls.Add(Me.labMinutes, 1, 0)
        Me.tlpMain.Controls.Add(Me.chkApplyToSeries, 0, 4)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 5
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.Size = New System.Drawing.Size(234, 169)
        Me.tlpMain.TabIndex = 0
        '
        'labWarning
        '
        Me.labWarning.AutoSize = True
        Me.labWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labWarning.Location = New System.Drawing.Point(3, 50)
        Me.labWarning.Name = "labWarning"
        Me.labWarning.Size = New System.Drawing.Size(148, 31)
        Me.labWarning.TabIndex = 2
        Me.labWarning.Text = "Warning"
        Me.labWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudWarning
        '
        Me.nudWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudWarning.Location = New System.Drawing.Point(157, 53)
        Me.nudWarning.Name = "nudWarning"
        Me.nudWarning.Size = New System.Drawing.Size(74, 22)
        Me.nudWarning.TabIndex = 3
        '
        'labPrepUp
        '
        Me.labPrepUp.AutoSize = True
        Me.labPrepUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labPrepUp.Location = New System.Drawing.Point(3, 81)
        Me.labPrepUp.Name = "labPrepUp"
        Me.labPrepUp.Size = New System.Drawing.Size(148, 31)
        Me.labPrepUp.TabIndex = 4
        Me.labPrepUp.Text = "Raise preparatory"
        Me.labPrepUp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudPrepUp
        '
        Me.nudPrepUp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPrepUp.Location = New System.Drawing.Point(157, 84)
        Me.nudPrepUp.Name = "nudPrepUp"
        Me.nudPrepUp.Size = New System.Drawing.Size(74, 22)
        Me.nudPrepUp.TabIndex = 5
        '
        'labPrepDown
        '
        Me.labPrepDown.AutoSize = True
        Me.labPrepDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labPrepDown.Location = New System.Drawing.Point(3, 112)
        Me.labPrepDown.Name = "labPrepDown"
        Me.labPrepDown.Size = New System.Drawing.Size(148, 31)
        Me.labPrepDown.TabIndex = 6
        Me.labPrepDown.Text = "Lower preparatory"
        Me.labPrepDown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudPrepDown
        '
        Me.nudPrepDown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPrepDown.Location = New System.Drawing.Point(157, 115)
        Me.nudPrepDown.Name = "nudPrepDown"
        Me.nudPrepDown.Size = New System.Drawing.Size(74, 22)
        Me.nudPrepDown.TabIndex = 7
        '
        'labTypeOfSignal
        '
        Me.labTypeOfSignal.AutoSize = True
        Me.labTypeOfSignal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labTypeOfSignal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTypeOfSignal.Location = New System.Drawing.Point(3, 0)
        Me.labTypeOfSignal.Name = "labTypeOfSignal"
        Me.labTypeOfSignal.Size = New System.Drawing.Size(148, 50)
        Me.labTypeOfSignal.TabIndex = 0
        Me.labTypeOfSignal.Text = "Signal"
        '
        'labMinutes
        '
        Me.labMinutes.AutoSize = True
        Me.labMinutes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMinutes.Location = New System.Drawing.Point(157, 0)
        Me.labMinutes.Name = "labMinutes"
        Me.labMinutes.Size = New System.Drawing.Size(74, 50)
        Me.labMinutes.TabIndex = 1
        Me.labMinutes.Text = "Minutes before start"
        '
        'chkApplyToSeries
        '
        Me.chkApplyToSeries.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.chkApplyToSeries, 2)
        Me.chkApplyToSeries.Location = New System.Drawing.Point(3, 146)
        Me.chkApplyToSeries.Name = "chkApplyToSeries"
        Me.chkApplyToSeries.Size = New System.Drawing.Size(204, 20)
        Me.chkApplyToSeries.TabIndex = 8
        Me.chkApplyToSeries.Text = "Apply to all races in the series"
        Me.chkApplyToSeries.UseVisualStyleBackColor = True
        '
        'EditStartSequenceDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(234, 202)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "EditStartSequenceDialogue"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPrepUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPrepDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labWarning As System.Windows.Forms.Label
    Friend WithEvents nudWarning As System.Windows.Forms.NumericUpDown
    Friend WithEvents labPrepUp As System.Windows.Forms.Label
    Friend WithEvents nudPrepUp As System.Windows.Forms.NumericUpDown
    Friend WithEvents labPrepDown As System.Windows.Forms.Label
    Friend WithEvents nudPrepDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents labTypeOfSignal As System.Windows.Forms.Label
    Friend WithEvents labMinutes As System.Windows.Forms.Label
    Friend WithEvents chkApplyToSeries As System.Windows.Forms.CheckBox
End Class
