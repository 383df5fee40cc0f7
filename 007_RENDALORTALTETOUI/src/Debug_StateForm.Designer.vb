<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug_StateForm
    Inherits MDIChildBaseForm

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
        Me.chkSuppressAdminPasswordReminder = New System.Windows.Forms.CheckBox
        Me.panTop = New System.Windows.Forms.Panel
        Me.labHeader = New System.Windows.Forms.Label
        Me.panTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkSuppressAdminPasswordReminder
        '
        Me.chkSuppressAdminPasswordReminder.AutoSize = True
        Me.chkSuppressAdminPasswordReminder.Location = New System.Drawing.Point(7, 30)
        Me.chkSuppressAdminPasswordReminder.Name = "chkSuppressAdminPasswordReminder"
        Me.chkSuppressAdminPasswordReminder.Size = New System.Drawing.Size(192, 17)
        Me.chkSuppressAdminPasswordReminder.TabIndex = 1
        Me.chkSuppressAdminPasswordReminder.Text = "Suppress admin password reminder"
        Me.chkSuppressAdminPasswordReminder.UseVisualStyleBackColor = True
        '
        'panTop
        '
        Me.panTop.Controls.Add(Me.labHeader)
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTop.Location = New System.Drawing.Point(0, 0)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(540, 24)
        Me.panTop.TabIndex = 2
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(0, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(114, 20)
        Me.labHeader.TabIndex = 0
        Me.labHeader.Text = "State variables"
        '
        'Debug_StateForm
        '
        Me.ClientSize = New System.Drawing.Size(540, 379)
        Me.Controls.Add(Me.panTop)
        Me.Controls.Add(Me.chkSuppressAdminPasswordReminder)
        Me.Name = "Debug_StateForm"
        Me.Controls.SetChildIndex(Me.chkSuppressAdminPasswordReminder, 0)
        Me.Controls.SetChildIndex(Me.panTop, 0)
        Me.panTop.ResumeLayout(False)
        Me.panTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkSuppressAdminPasswordReminder As System.Windows.Forms.CheckBox
    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents labHeader As System.Windows.Forms.Label
End Class
