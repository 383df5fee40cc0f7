<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIChildBaseForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIChildBaseForm))
        Me.panBottom = New System.Windows.Forms.Panel
        Me.btnBaselineLeft = New System.Windows.Forms.Button
        Me.labBaselineBottom = New System.Windows.Forms.Label
        Me.panSeparateLabels = New System.Windows.Forms.Panel
        Me.btnBaselineMiddle = New System.Windows.Forms.Button
        Me.labBaselineFooter = New System.Windows.Forms.Label
        Me.btnBaselineRight = New System.Windows.Forms.Button
        Me.labRequestHelp = New System.Windows.Forms.Label
        Me.panBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'panBottom
        '
        Me.panBottom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panBottom.Controls.Add(Me.btnBaselineLeft)
        Me.panBottom.Controls.Add(Me.labBaselineBottom)
        Me.panBottom.Controls.Add(Me.panSeparateLabels)
        Me.panBottom.Controls.Add(Me.btnBaselineMiddle)
        Me.panBottom.Controls.Add(Me.labBaselineFooter)
        Me.panBottom.Controls.Add(Me.btnBaselineRight)
        Me.panBottom.Controls.Add(Me.labRequestHelp)
        Me.panBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBottom.Location = New System.Drawing.Point(0, 346)
        Me.panBottom.Margin = New System.Windows.Forms.Padding(2)
        Me.panBottom.Name = "panBottom"
        Me.panBottom.Size = New System.Drawing.Size(540, 33)
        Me.panBottom.TabIndex = 0
        '
        'btnBaselineLeft
        '
        Me.btnBaselineLeft.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBaselineLeft.Location = New System.Drawing.Point(368, 0)
        Me.btnBaselineLeft.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBaselineLeft.Name = "btnBaselineLeft"
        Me.btnBaselineLeft.Size = New System.Drawing.Size(56, 29)
        Me.btnBaselineLeft.TabIndex = 4
        Me.btnBaselineLeft.Text = "Left"
        Me.btnBaselineLeft.UseVisualStyleBackColor = True
        Me.btnBaselineLeft.Visible = False
        '
        'labBaselineBottom
        '
        Me.labBaselineBottom.AutoSize = True
        Me.labBaselineBottom.Dock = System.Windows.Forms.DockStyle.Left
        Me.labBaselineBottom.Location = New System.Drawing.Point(148, 0)
        Me.labBaselineBottom.Name = "labBaselineBottom"
        Me.labBaselineBottom.Size = New System.Drawing.Size(141, 17)
        Me.labBaselineBottom.TabIndex = 2
        Me.labBaselineBottom.Text = "labBaselineBottom ..."
        Me.labBaselineBottom.Visible = False
        '
        'panSeparateLabels
        '
        Me.panSeparateLabels.Dock = System.Windows.Forms.DockStyle.Left
        Me.panSeparateLabels.Location = New System.Drawing.Point(132, 0)
        Me.panSeparateLabels.Name = "panSeparateLabels"
        Me.panSeparateLabels.Size = New System.Drawing.Size(16, 29)
        Me.panSeparateLabels.TabIndex = 1
        '
        'btnBaselineMiddle
        '
        Me.btnBaselineMiddle.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBaselineMiddle.Location = New System.Drawing.Point(424, 0)
        Me.btnBaselineMiddle.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBaselineMiddle.Name = "btnBaselineMiddle"
        Me.btnBaselineMiddle.Size = New System.Drawing.Size(56, 29)
        Me.btnBaselineMiddle.TabIndex = 5
        Me.btnBaselineMiddle.Text = "Middle"
        Me.btnBaselineMiddle.UseVisualStyleBackColor = True
        Me.btnBaselineMiddle.Visible = False
        '
        'labBaselineFooter
        '
        Me.labBaselineFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labBaselineFooter.AutoSize = True
        Me.labBaselineFooter.Location = New System.Drawing.Point(2, 10)
        Me.labBaselineFooter.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.labBaselineFooter.Name = "labBaselineFooter"
        Me.labBaselineFooter.Size = New System.Drawing.Size(0, 17)
        Me.labBaselineFooter.TabIndex = 3
        '
        'btnBaselineRight
        '
        Me.btnBaselineRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnBaselineRight.Location = New System.Drawing.Point(480, 0)
        Me.btnBaselineRight.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBaselineRight.Name = "btnBaselineRight"
        Me.btnBaselineRight.Size = New System.Drawing.Size(56, 29)
        Me.btnBaselineRight.TabIndex = 6
        Me.btnBaselineRight.Text = "&Close"
        Me.btnBaselineRight.UseVisualStyleBackColor = True
        '
        'labRequestHelp
        '
        Me.labRequestHelp.AutoSize = True
        Me.labRequestHelp.Dock = System.Windows.Forms.DockStyle.Left
        Me.labRequestHelp.Location = New System.Drawing.Point(0, 0)
        Me.labRequestHelp.Name = "labRequestHelp"
        Me.labRequestHelp.Size = New System.Drawing.Size(132, 17)
        Me.labRequestHelp.TabIndex = 0
        Me.labRequestHelp.Text = "Press <F1> for help"
        '
        'MDIChildBaseForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(540, 379)
        Me.ControlBox = False
        Me.Controls.Add(Me.panBottom)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MDIChildBaseForm"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Base form"
        Me.panBottom.ResumeLayout(False)
        Me.panBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBaselineRight As System.Windows.Forms.Button
    Friend WithEvents labBaselineFooter As System.Windows.Forms.Label
    Friend WithEvents btnBaselineMiddle As System.Windows.Forms.Button
    Friend WithEvents labBaselineBottom As System.Windows.Forms.Label
    Friend WithEvents panSeparateLabels As System.Windows.Forms.Panel
    Friend WithEvents labRequestHelp As System.Windows.Forms.Label
    Friend WithEvents btnBaselineLeft As System.Windows.Forms.Button
    Private WithEvents panBottom As System.Windows.Forms.Panel

End Class
