<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditTimeLimitDialogue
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
        Me.labTimeLimit = New System.Windows.Forms.Label
        Me.nudTimeLimitMinutes = New System.Windows.Forms.NumericUpDown
        Me.labMinutesForOtherBoats = New System.Windows.Forms.Label
        Me.nudOtherBoatMinutes = New System.Windows.Forms.NumericUpDown
        Me.chkApplyToAllRacesInSeries = New System.Windows.Forms.CheckBox
        Me.tlpMain.SuspendLayout()
        CType(Me.nudTimeLimitMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOtherBoatMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpMain.Controls.Add(Me.labTimeLimit, 0, 0)
        Me.tlpMain.Controls.Add(Me.nudTimeLimitMinutes, 1, 0)
        Me.tlpMain.Controls.Add(Me.labMinutesForOtherBoats, 0, 1)
        Me.tlpMain.Controls.Add(Me.nudOtherBoatMinutes, 1, 1)
        Me.tlpMain.Controls.Add(Me.chkApplyToAllRacesInSeries, 0, 2)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 3
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.Size = New System.Drawing.Size(430, 86)
        Me.tlpMain.TabIndex = 0
        '
        'labTimeLimit
        '
        Me.labTimeLimit.AutoSize = True
        Me.labTimeLimit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labTimeLimit.Location = New System.Drawing.Point(3, 0)
        Me.labTimeLimit.Name = "labTimeLimit"
        Me.labTimeLimit.Size = New System.Drawing.Size(344, 30)
        Me.labTimeLimit.TabIndex = 0
        Me.labTimeLimit.Text = "Time limit in minutes for the first boat to finish"
        Me.labTimeLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudTimeLimitMinutes
        '
        Me.nudTimeLimitMinutes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTimeLimitMinutes.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudTimeLimitMinutes.Location = New System.Drawing.Point(353, 3)
        Me.nudTimeLimitMinutes.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudTimeLimitMinutes.Name = "nudTimeLimitMinutes"
        Me.nudTimeLimitMinutes.Size = New System.Drawing.Size(74, 22)
        Me.nudTimeLimitMinutes.TabIndex = 1
        Me.nudTimeLimitMinutes.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'labMinutesForOtherBoats
        '
        Me.labMinutesForOtherBoats.AutoSize = True
        Me.labMinutesForOtherBoats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labMinutesForOtherBoats.Location = New System.Drawing.Point(3, 30)
        Me.labMinutesForOtherBoats.Name = "labMinutesForOtherBoats"
        Me.labMinutesForOtherBoats.Size = New System.Drawing.Size(344, 30)
        Me.labMinutesForOtherBoats.TabIndex = 2
        Me.labMinutesForOtherBoats.Text = "Time in minutes after the first boat for other boats to finish"
        Me.labMinutesForOtherBoats.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudOtherBoatMinutes
        '
        Me.nudOtherBoatMinutes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOtherBoatMinutes.Location = New System.Drawing.Point(353, 33)
        Me.nudOtherBoatMinutes.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nudOtherBoatMinutes.Name = "nudOtherBoatMinutes"
        Me.nudOtherBoatMinutes.Size = New System.Drawing.Size(74, 22)
        Me.nudOtherBoatMinutes.TabIndex = 3
        Me.nudOtherBoatMinutes.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'chkApplyToAllRacesInSeries
        '
        Me.chkApplyToAllRacesInSeries.AutoSize = True
        Me.chkApplyToAllRacesInSeries.Location = New System.Drawing.Point(3, 63)
        Me.chkApplyToAllRacesInSeries.Name = "chkApplyToAllRacesInSeries"
        Me.chkApplyToAllRacesInSeries.Size = New System.Drawing.Size(183, 20)
        Me.chkApplyToAllRacesInSeries.TabIndex = 4
        Me.chkApplyToAllRacesInSeries.Text = "Apply to all races in series"
        Me.chkApplyToAllRacesInSeries.UseVisualStyleBackColor = True
        '
        'EditTimeLimitDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(430, 119)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "EditTimeLimitDialogue"
        Me.Text = "Time limit for ..."
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudTimeLimitMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOtherBoatMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labTimeLimit As System.Windows.Forms.Label
    Friend WithEvents nudTimeLimitMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents labMinutesForOtherBoats As System.Windows.Forms.Label
    Friend WithEvents nudOtherBoatMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkApplyToAllRacesInSeries As System.Windows.Forms.CheckBox
End Class
