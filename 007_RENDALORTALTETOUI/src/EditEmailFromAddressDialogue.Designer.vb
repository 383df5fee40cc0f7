<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditEmailFromAddressDialogue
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
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.labEmailAddress1 = New System.Windows.Forms.Label
        Me.labEmailAddress2 = New System.Windows.Forms.Label
        Me.txtEmailAddress1 = New System.Windows.Forms.TextBox
        Me.txtEmailAddress2 = New System.Windows.Forms.TextBox
        Me.labPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.btnGetPassword = New System.Windows.Forms.Button
        Me.panSeparator = New System.Windows.Forms.Panel
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructions.Location = New System.Drawing.Point(0, 0)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(571, 228)
        Me.rtbInstructions.TabIndex = 0
        Me.rtbInstructions.TabStop = False
        Me.rtbInstructions.Text = ""
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpMain.Controls.Add(Me.labEmailAddress1, 0, 0)
        Me.tlpMain.Controls.Add(Me.labEmailAddress2, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtEmailAddress1, 1, 0)
        Me.tlpMain.Controls.Add(Me.txtEmailAddress2, 1, 1)
        Me.tlpMain.Controls.Add(Me.labPassword, 0, 3)
        Me.tlpMain.Controls.Add(Me.txtPassword, 1, 3)
        Me.tlpMain.Controls.Add(Me.btnGetPassword, 2, 0)
        Me.tlpMain.Controls.Add(Me.panSeparator, 0, 2)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpMain.Location = New System.Drawing.Point(0, 125)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpMain.Size = New System.Drawing.Size(571, 103)
        Me.tlpMain.TabIndex = 1
        '
        'labEmailAddress1
        '
        Me.labEmailAddress1.AutoSize = True
        Me.labEmailAddress1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labEmailAddress1.Location = New System.Drawing.Point(3, 0)
        Me.labEmailAddress1.Name = "labEmailAddress1"
        Me.labEmailAddress1.Size = New System.Drawing.Size(144, 25)
        Me.labEmailAddress1.TabIndex = 0
        Me.labEmailAddress1.Text = "Email address"
        Me.labEmailAddress1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labEmailAddress2
        '
        Me.labEmailAddress2.AutoSize = True
        Me.labEmailAddress2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labEmailAddress2.Location = New System.Drawing.Point(3, 25)
        Me.labEmailAddress2.Name = "labEmailAddress2"
        Me.labEmailAddress2.Size = New System.Drawing.Size(144, 25)
        Me.labEmailAddress2.TabIndex = 3
        Me.labEmailAddress2.Text = "Repeat email address"
        Me.labEmailAddress2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmailAddress1
        '
        Me.txtEmailAddress1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmailAddress1.Location = New System.Drawing.Point(153, 3)
        Me.txtEmailAddress1.Name = "txtEmailAddress1"
        Me.txtEmailAddress1.Size = New System.Drawing.Size(315, 22)
        Me.txtEmailAddress1.TabIndex = 0
        '
        'txtEmailAddress2
        '
        Me.txtEmailAddress2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmailAddress2.Location = New System.Drawing.Point(153, 28)
        Me.txtEmailAddress2.Name = "txtEmailAddress2"
        Me.txtEmailAddress2.Size = New System.Drawing.Size(315, 22)
        Me.txtEmailAddress2.TabIndex = 1
        '
        'labPassword
        '
        Me.labPassword.AutoSize = True
        Me.labPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labPassword.Location = New System.Drawing.Point(3, 62)
        Me.labPassword.Name = "labPassword"
        Me.labPassword.Size = New System.Drawing.Size(144, 41)
        Me.labPassword.TabIndex = 6
        Me.labPassword.Text = "Password (received by email)"
        Me.labPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPassword
        '
        Me.txtPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPassword.Location = New System.Drawing.Point(153, 65)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(315, 22)
        Me.txtPassword.TabIndex = 7
        '
        'btnGetPassword
        '
        Me.btnGetPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGetPassword.Location = New System.Drawing.Point(474, 3)
        Me.btnGetPassword.Name = "btnGetPassword"
        Me.tlpMain.SetRowSpan(Me.btnGetPassword, 2)
        Me.btnGetPassword.Size = New System.Drawing.Size(94, 44)
        Me.btnGetPassword.TabIndex = 2
        Me.btnGetPassword.Text = "Get password via email"
        Me.btnGetPassword.UseVisualStyleBackColor = True
        '
        'panSeparator
        '
        Me.panSeparator.BackColor = System.Drawing.SystemColors.ControlDark
        Me.tlpMain.SetColumnSpan(Me.panSeparator, 3)
        Me.panSeparator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSeparator.Location = New System.Drawing.Point(3, 53)
        Me.panSeparator.Name = "panSeparator"
        Me.panSeparator.Size = New System.Drawing.Size(565, 6)
        Me.panSeparator.TabIndex = 5
        '
        'EditEmailFromAddressDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(571, 261)
        Me.Controls.Add(Me.tlpMain)
        Me.Controls.Add(Me.rtbInstructions)
        Me.Name = "EditEmailFromAddressDialogue"
        Me.Text = "Email from address"
        Me.Controls.SetChildIndex(Me.rtbInstructions, 0)
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labEmailAddress1 As System.Windows.Forms.Label
    Friend WithEvents labEmailAddress2 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents labPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnGetPassword As System.Windows.Forms.Button
    Friend WithEvents panSeparator As System.Windows.Forms.Panel

End Class
