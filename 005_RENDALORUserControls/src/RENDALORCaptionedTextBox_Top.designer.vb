<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RENDALORCaptionedTextBox_Top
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
        Me.txtText = New System.Windows.Forms.TextBox
        Me.txtCaption = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtText
        '
        Me.txtText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtText.Location = New System.Drawing.Point(0, 11)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(146, 20)
        Me.txtText.TabIndex = 1
        '
        'txtCaption
        '
        Me.txtCaption.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtCaption.Enabled = False
        Me.txtCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaption.Location = New System.Drawing.Point(0, 0)
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.ReadOnly = True
        Me.txtCaption.Size = New System.Drawing.Size(146, 11)
        Me.txtCaption.TabIndex = 0
        Me.txtCaption.Text = "Caption"
        Me.txtCaption.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RENDALORCaptionedTextBox_Top
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.txtCaption)
        Me.Name = "RENDALORCaptionedTextBox_Top"
        Me.Size = New System.Drawing.Size(146, 146)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txtText As System.Windows.Forms.TextBox
    Private WithEvents txtCaption As System.Windows.Forms.TextBox

End Class
