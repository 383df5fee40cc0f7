<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminPasswordDialogue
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
        Me.labMessage = New System.Windows.Forms.Label
        Me.chkDoNotRemind = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'labMessage
        '
        Me.labMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labMessage.Location = New System.Drawing.Point(12, 9)
        Me.labMessage.Name = "labMessage"
        Me.labMessage.Size = New System.Drawing.Size(497, 84)
        Me.labMessage.TabIndex = 2
        Me.labMessage.Text = "No administrator's password has been set, so anybody can log in as administrator and change the data." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do you want to set a password now?"
        '
        'chkDoNotRemind
        '
        Me.chkDoNotRemind.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDoNotRemind.AutoSize = True
        Me.chkDoNotRemind.Location = New System.Drawing.Point(15, 100)
        Me.chkDoNotRemind.Name = "chkDoNotRemind"
        Me.chkDoNotRemind.Size = New System.Drawing.Size(174, 20)
        Me.chkDoNotRemind.TabIndex = 3
        Me.chkDoNotRemind.Text = "Do not remind me again"
        Me.chkDoNotRemind.UseVisualStyleBackColor = True
        '
        'AdminPasswordDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(521, 160)
        Me.Controls.Add(Me.chkDoNotRemind)
        Me.Controls.Add(Me.labMessage)
        Me.Name = "AdminPasswordDialogue"
        Me.Text = "Administrator's password"
        Me.Controls.SetChildIndex(Me.labMessage, 0)
        Me.Controls.SetChildIndex(Me.chkDoNotRemind, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labMessage As System.Windows.Forms.Label
    Friend WithEvents chkDoNotRemind As System.Windows.Forms.CheckBox
End Class
