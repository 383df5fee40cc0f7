<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RaceStatusControl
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
        Me.gbStatus = New System.Windows.Forms.GroupBox
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.rbCancelled = New System.Windows.Forms.RadioButton
        Me.rbAbandoned = New System.Windows.Forms.RadioButton
        Me.rbNoResults = New System.Windows.Forms.RadioButton
        Me.rbProvisional = New System.Windows.Forms.RadioButton
        Me.rbValidated = New System.Windows.Forms.RadioButton
        Me.gbStatus.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbStatus
        '
        Me.gbStatus.Controls.Add(Me.tlpMain)
        Me.gbStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbStatus.Location = New System.Drawing.Point(0, 0)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(107, 168)
        Me.gbStatus.TabIndex = 0
        Me.gbStatus.TabStop = False
        Me.gbStatus.Text = "Race status"
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.rbCancelled, 0, 0)
        Me.tlpMain.Controls.Add(Me.rbAbandoned, 0, 1)
        Me.tlpMain.Controls.Add(Me.rbNoResults, 0, 2)
        Me.tlpMain.Controls.Add(Me.rbProvisional, 0, 3)
        Me.tlpMain.Controls.Add(Me.rbValidated, 0, 4)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(3, 18)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 5
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(101, 147)
        Me.tlpMain.TabIndex = 0
        '
        'rbCancelled
        '
        Me.rbCancelled.AutoSize = True
        Me.rbCancelled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbCancelled.Location = New System.Drawing.Point(1, 1)
        Me.rbCancelled.Margin = New System.Windows.Forms.Padding(1)
        Me.rbCancelled.Name = "rbCancelled"
        Me.rbCancelled.Size = New System.Drawing.Size(99, 27)
        Me.rbCancelled.TabIndex = 0
        Me.rbCancelled.TabStop = True
        Me.rbCancelled.Text = "Cancelled"
        Me.rbCancelled.UseVisualStyleBackColor = True
        '
        'rbAbandoned
        '
        Me.rbAbandoned.AutoSize = True
        Me.rbAbandoned.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbAbandoned.Location = New System.Drawing.Point(1, 30)
        Me.rbAbandoned.Margin = New System.Windows.Forms.Padding(1)
        Me.rbAbandoned.Name = "rbAbandoned"
        Me.rbAbandoned.Size = New System.Drawing.Size(99, 27)
        Me.rbAbandoned.TabIndex = 1
        Me.rbAbandoned.TabStop = True
        Me.rbAbandoned.Text = "Abandoned"
        Me.rbAbandoned.UseVisualStyleBackColor = True
        '
        'rbNoResults
        '
        Me.rbNoResults.AutoSize = True
        Me.rbNoResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbNoResults.Location = New System.Drawing.Point(1, 59)
        Me.rbNoResults.Margin = New System.Windows.Forms.Padding(1)
        Me.rbNoResults.Name = "rbNoResults"
        Me.rbNoResults.Size = New System.Drawing.Size(99, 27)
        Me.rbNoResults.TabIndex = 2
        Me.rbNoResults.TabStop = True
        Me.rbNoResults.Text = "No results yet"
        Me.rbNoResults.UseVisualStyleBackColor = True
        '
        'rbProvisional
        '
        Me.rbProvisional.AutoSize = True
        Me.rbProvisional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbProvisional.Location = New System.Drawing.Point(1, 88)
        Me.rbProvisional.Margin = New System.Windows.Forms.Padding(1)
        Me.rbProvisional.Name = "rbProvisional"
        Me.rbProvisional.Size = New System.Drawing.Size(99, 27)
        Me.rbProvisional.TabIndex = 3
        Me.rbProvisional.TabStop = True
        Me.rbProvisional.Text = "Provisional"
        Me.rbProvisional.UseVisualStyleBackColor = True
        '
        'rbValidated
        '
        Me.rbValidated.AutoSize = True
        Me.rbValidated.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbValidated.Location = New System.Drawing.Point(1, 117)
        Me.rbValidated.Margin = New System.Windows.Forms.Padding(1)
        Me.rbValidated.Name = "rbValidated"
        Me.rbValidated.Size = New System.Drawing.Size(99, 29)
        Me.rbValidated.TabIndex = 4
        Me.rbValidated.TabStop = True
        Me.rbValidated.Text = "Validated"
        Me.rbValidated.UseVisualStyleBackColor = True
        '
        'RaceStatusControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.gbStatus)
        Me.Name = "RaceStatusControl"
        Me.Size = New System.Drawing.Size(107, 168)
        Me.gbStatus.ResumeLayout(False)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbStatus As System.Windows.Forms.GroupBox
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbCancelled As System.Windows.Forms.RadioButton
    Private WithEvents rbAbandoned As System.Windows.Forms.RadioButton
    Private WithEvents rbNoResults As System.Windows.Forms.RadioButton
    Private WithEvents rbProvisional As System.Windows.Forms.RadioButton
    Private WithEvents rbValidated As System.Windows.Forms.RadioButton

End Class
