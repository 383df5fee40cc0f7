<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginAdminDialogue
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
        Me.labPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.labMismatch = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'labPassword
        '
        Me.labPassword.AutoSize = True
        Me.labPassword.Location = New System.Drawing.Point(12, 9)
        Me.labPassword.Name = "labPassword"
        Me.labPassword.Size = New System.Drawing.Size(68, 16)
        Me.labPassword.TabIndex = 2
        Me.labPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(86, 9)
        Me.txtPassword.MaxLength = 12
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(120, 22)
        Me.txtPassword.TabIndex = 0
        Me.txtPassword.UseSystemPasswordChar = True
        Me.txtPassword.WordWrap = False
        '
        'labMismatch
        '
        Me.labMismatch.AutoSize = True
        Me.labMismatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMismatch.ForeColor = System.Drawing.Color.Red
        Me.labMismatch.Location = New System.Drawing.Point(15, 37)
        Me.labMismatch.Name = "labMismatch"
        Me.labMismatch.Size = New System.Drawing.Size(176, 15)
        Me.labMismatch.TabIndex = 3
        Me.labMismatch.Text = "Sorry, the password is incorrect"
        Me.labMismatch.Visible = False
        '
        'LoginAdminDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(209, 90)
        Me.Controls.Add(Me.labMismatch)
        Me.Controls.Add(Me.labPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.KeyPreview = True
        Me.Name = "LoginDialogue"
        Me.Text = "Login as administrator"
        Me.Controls.SetChildIndex(Me.txtPassword, 0)
        Me.Controls.SetChildIndex(Me.labPassword, 0)
        Me.Controls.SetChildIndex(Me.labMismatch, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents labMismatch As System.Windows.Forms.Label
End Class
