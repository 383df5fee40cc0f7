<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpgradeDialogue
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
        Me.gbUpgradeOptions = New System.Windows.Forms.GroupBox
        Me.rbNever = New System.Windows.Forms.RadioButton
        Me.rbAskAgain = New System.Windows.Forms.RadioButton
        Me.rbUpdateNow = New System.Windows.Forms.RadioButton
        Me.gbUpgradeOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHeader.Location = New System.Drawing.Point(3, 3)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(74, 16)
        Me.labHeader.TabIndex = 2
        Me.labHeader.Text = "Upgrade ..."
        '
        'gbUpgradeOptions
        '
        Me.gbUpgradeOptions.Controls.Add(Me.rbNever)
        Me.gbUpgradeOptions.Controls.Add(Me.rbAskAgain)
        Me.gbUpgradeOptions.Controls.Add(Me.rbUpdateNow)
        Me.gbUpgradeOptions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbUpgradeOptions.Location = New System.Drawing.Point(3, 115)
        Me.gbUpgradeOptions.Name = "gbUpgradeOptions"
        Me.gbUpgradeOptions.Size = New System.Drawing.Size(565, 88)
        Me.gbUpgradeOptions.TabIndex = 3
        Me.gbUpgradeOptions.TabStop = False
        Me.gbUpgradeOptions.Text = "Options"
        '
        'rbNever
        '
        Me.rbNever.AutoSize = True
        Me.rbNever.Location = New System.Drawing.Point(19, 61)
        Me.rbNever.Name = "rbNever"
        Me.rbNever.Size = New System.Drawing.Size(340, 20)
        Me.rbNever.TabIndex = 2
        Me.rbNever.Text = "No thanks and don't ask again about this new version"
        Me.rbNever.UseVisualStyleBackColor = True
        '
        'rbAskAgain
        '
        Me.rbAskAgain.AutoSize = True
        Me.rbAskAgain.Location = New System.Drawing.Point(19, 39)
        Me.rbAskAgain.Name = "rbAskAgain"
        Me.rbAskAgain.Size = New System.Drawing.Size(357, 20)
        Me.rbAskAgain.TabIndex = 1
        Me.rbAskAgain.Text = "Not now, but ask again  next time I log in as administrator"
        Me.rbAskAgain.UseVisualStyleBackColor = True
        '
        'rbUpdateNow
        '
        Me.rbUpdateNow.AutoSize = True
        Me.rbUpdateNow.Checked = True
        Me.rbUpdateNow.Location = New System.Drawing.Point(19, 17)
        Me.rbUpdateNow.Name = "rbUpdateNow"
        Me.rbUpdateNow.Size = New System.Drawing.Size(340, 20)
        Me.rbUpdateNow.TabIndex = 0
        Me.rbUpdateNow.TabStop = True
        Me.rbUpdateNow.Text = "Close RENDALOR and take me to the web site to update now"
        Me.rbUpdateNow.UseVisualStyleBackColor = True
        '
        'UpgradeDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(571, 239)
        Me.Controls.Add(Me.gbUpgradeOptions)
        Me.Controls.Add(Me.labHeader)
        Me.Name = "UpgradeDialogue"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Text = "Upgrade to newer version of RENDALOR"
        Me.Controls.SetChildIndex(Me.labHeader, 0)
        Me.Controls.SetChildIndex(Me.gbUpgradeOptions, 0)
        Me.gbUpgradeOptions.ResumeLayout(False)
        Me.gbUpgradeOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents gbUpgradeOptions As System.Windows.Forms.GroupBox
    Friend WithEvents rbNever As System.Windows.Forms.RadioButton
    Friend WithEvents rbAskAgain As System.Windows.Forms.RadioButton
    Friend WithEvents rbUpdateNow As System.Windows.Forms.RadioButton
End Class
