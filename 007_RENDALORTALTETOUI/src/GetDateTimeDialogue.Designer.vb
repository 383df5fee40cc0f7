<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GetDateTimeDialogue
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
        Me.RendalorDateTimePicker1 = New RENDALOR.UserControls.RendalorDateTimePicker
        Me.SuspendLayout()
        '
        'RendalorDateTimePicker1
        '
        Me.RendalorDateTimePicker1.BackColor = System.Drawing.Color.Transparent
        Me.RendalorDateTimePicker1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RendalorDateTimePicker1.DateTime = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.RendalorDateTimePicker1.Location = New System.Drawing.Point(0, 0)
        Me.RendalorDateTimePicker1.MaxdateTime = New Date(3000, 1, 1, 0, 0, 0, 0)
        Me.RendalorDateTimePicker1.MinDateTime = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.RendalorDateTimePicker1.Name = "RendalorDateTimePicker1"
        Me.RendalorDateTimePicker1.Size = New System.Drawing.Size(274, 277)
        Me.RendalorDateTimePicker1.TabIndex = 0
        '
        'GetDateTimeDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(283, 316)
        Me.Controls.Add(Me.RendalorDateTimePicker1)
        Me.Name = "GetDateTimeDialogue"
        Me.Controls.SetChildIndex(Me.RendalorDateTimePicker1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RendalorDateTimePicker1 As RENDALOR.UserControls.RendalorDateTimePicker
End Class
