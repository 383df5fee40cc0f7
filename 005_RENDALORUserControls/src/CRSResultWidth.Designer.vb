<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CRSResultWidth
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
        Me.chkFullWidth = New System.Windows.Forms.CheckBox
        Me.nudWidthpx = New System.Windows.Forms.NumericUpDown
        Me.labPX = New System.Windows.Forms.Label
        Me.labWidth = New System.Windows.Forms.Label
        Me.btnTry = New System.Windows.Forms.Button
        Me.tlpMain.SuspendLayout()
        CType(Me.nudWidthpx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.Controls.Add(Me.chkFullWidth, 0, 1)
        Me.tlpMain.Controls.Add(Me.nudWidthpx, 0, 2)
        Me.tlpMain.Controls.Add(Me.labPX, 1, 2)
        Me.tlpMain.Controls.Add(Me.labWidth, 0, 0)
        Me.tlpMain.Controls.Add(Me.btnTry, 0, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpMain.Size = New System.Drawing.Size(146, 146)
        Me.tlpMain.TabIndex = 0
        '
        'chkFullWidth
        '
        Me.chkFullWidth.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.chkFullWidth, 2)
        Me.chkFullWidth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFullWidth.Location = New System.Drawing.Point(3, 15)
        Me.chkFullWidth.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.chkFullWidth.Name = "chkFullWidth"
        Me.chkFullWidth.Size = New System.Drawing.Size(140, 39)
        Me.chkFullWidth.TabIndex = 2
        Me.chkFullWidth.Text = "Full (100%)"
        Me.chkFullWidth.UseVisualStyleBackColor = True
        '
        'nudWidthpx
        '
        Me.nudWidthpx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudWidthpx.Location = New System.Drawing.Point(3, 57)
        Me.nudWidthpx.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudWidthpx.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudWidthpx.Name = "nudWidthpx"
        Me.nudWidthpx.Size = New System.Drawing.Size(110, 20)
        Me.nudWidthpx.TabIndex = 3
        Me.nudWidthpx.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudWidthpx.Value = New Decimal(New Integer() {750, 0, 0, 0})
        '
        'labPX
        '
        Me.labPX.AutoSize = True
        Me.labPX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labPX.Location = New System.Drawing.Point(119, 54)
        Me.labPX.Name = "labPX"
        Me.labPX.Size = New System.Drawing.Size(24, 45)
        Me.labPX.TabIndex = 4
        Me.labPX.Text = "PX"
        '
        'labWidth
        '
        Me.labWidth.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labWidth, 2)
        Me.labWidth.Dock = System.Windows.Forms.DockStyle.Top
        Me.labWidth.Location = New System.Drawing.Point(3, 0)
        Me.labWidth.Name = "labWidth"
        Me.labWidth.Size = New System.Drawing.Size(140, 13)
        Me.labWidth.TabIndex = 5
        Me.labWidth.Text = "Page Width"
        Me.labWidth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTry
        '
        Me.tlpMain.SetColumnSpan(Me.btnTry, 2)
        Me.btnTry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTry.Location = New System.Drawing.Point(3, 99)
        Me.btnTry.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnTry.Name = "btnTry"
        Me.btnTry.Size = New System.Drawing.Size(140, 47)
        Me.btnTry.TabIndex = 6
        Me.btnTry.Text = "Try"
        Me.btnTry.UseVisualStyleBackColor = True
        '
        'CRSResultWidth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "CRSResultWidth"
        Me.Size = New System.Drawing.Size(146, 146)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudWidthpx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkFullWidth As System.Windows.Forms.CheckBox
    Friend WithEvents nudWidthpx As System.Windows.Forms.NumericUpDown
    Friend WithEvents labPX As System.Windows.Forms.Label
    Friend WithEvents labWidth As System.Windows.Forms.Label
    Friend WithEvents btnTry As System.Windows.Forms.Button

End Class
