<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectBoatDialogue
    Inherits RENDALOR.TALTETO.UI.BaseDialogue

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
        Me.labHeader = New System.Windows.Forms.Label
        Me.lbBoats = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labHeader.Location = New System.Drawing.Point(0, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(407, 16)
        Me.labHeader.TabIndex = 2
        Me.labHeader.Text = "Select one of these boats and click OK, or cancel if it is none of them"
        '
        'lbBoats
        '
        Me.lbBoats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbBoats.FormattingEnabled = True
        Me.lbBoats.ItemHeight = 16
        Me.lbBoats.Location = New System.Drawing.Point(0, 16)
        Me.lbBoats.MultiColumn = True
        Me.lbBoats.Name = "lbBoats"
        Me.lbBoats.Size = New System.Drawing.Size(438, 240)
        Me.lbBoats.TabIndex = 3
        '
        'SelectBoatDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(438, 289)
        Me.Controls.Add(Me.lbBoats)
        Me.Controls.Add(Me.labHeader)
        Me.Name = "SelectBoatDialogue"
        Me.Text = "Could it be one of these boats?"
        Me.Controls.SetChildIndex(Me.labHeader, 0)
        Me.Controls.SetChildIndex(Me.lbBoats, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents lbBoats As System.Windows.Forms.ListBox
End Class
