<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectSeriesDialogue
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
        Me.SelectSeriesControl1 = New RENDALOR.UserControls.SelectSeriesControl
        Me.SuspendLayout()
        '
        'SelectSeriesControl1
        '
        Me.SelectSeriesControl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SelectSeriesControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectSeriesControl1.limitToOneSeries = False
        Me.SelectSeriesControl1.Location = New System.Drawing.Point(0, 0)
        Me.SelectSeriesControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.SelectSeriesControl1.Name = "SelectSeriesControl1"
        Me.SelectSeriesControl1.Size = New System.Drawing.Size(313, 496)
        Me.SelectSeriesControl1.TabIndex = 2
        '
        'SelectSeriesDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(313, 529)
        Me.Controls.Add(Me.SelectSeriesControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "SelectSeriesDialogue"
        Me.Text = "Select series"
        Me.Controls.SetChildIndex(Me.SelectSeriesControl1, 0)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents SelectSeriesControl1 As RENDALOR.UserControls.SelectSeriesControl
End Class
