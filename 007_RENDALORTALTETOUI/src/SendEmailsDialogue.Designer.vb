<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SendEmailsDialogue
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
        Me.components = New System.ComponentModel.Container()
        Me.tlpOuter = New System.Windows.Forms.TableLayoutPanel()
        Me.labSubject = New System.Windows.Forms.Label()
        Me.labTo = New System.Windows.Forms.Label()
        Me.lbTo = New System.Windows.Forms.ListBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.labFrom = New System.Windows.Forms.Label()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.labBody = New System.Windows.Forms.Label()
        Me.rtbBody = New System.Windows.Forms.RichTextBox()
        Me.cmsBody = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.chkCopyEmailToOfficials = New System.Windows.Forms.CheckBox()
        Me.cmsiPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlpOuter.SuspendLayout()
        Me.cmsBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpOuter
        '
        Me.tlpOuter.ColumnCount = 4
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpOuter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.tlpOuter.Controls.Add(Me.labSubject, 0, 0)
        Me.tlpOuter.Controls.Add(Me.labTo, 2, 0)
        Me.tlpOuter.Controls.Add(Me.lbTo, 3, 0)
        Me.tlpOuter.Controls.Add(Me.txtSubject, 1, 0)
        Me.tlpOuter.Controls.Add(Me.labFrom, 0, 1)
        Me.tlpOuter.Controls.Add(Me.txtFrom, 1, 1)
        Me.tlpOuter.Controls.Add(Me.labBody, 0, 3)
        Me.tlpOuter.Controls.Add(Me.rtbBody, 1, 3)
        Me.tlpOuter.Controls.Add(Me.chkCopyEmailToOfficials, 1, 2)
        Me.tlpOuter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOuter.Location = New System.Drawing.Point(0, 0)
        Me.tlpOuter.Name = "tlpOuter"
        Me.tlpOuter.RowCount = 4
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpOuter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOuter.Size = New System.Drawing.Size(901, 498)
        Me.tlpOuter.TabIndex = 2
        '
        'labSubject
        '
        Me.labSubject.AutoSize = True
        Me.labSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSubject.Location = New System.Drawing.Point(3, 0)
        Me.labSubject.Name = "labSubject"
        Me.labSubject.Size = New System.Drawing.Size(64, 45)
        Me.labSubject.TabIndex = 0
        Me.labSubject.Text = "Subject:"
        Me.labSubject.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labTo
        '
        Me.labTo.AutoSize = True
        Me.labTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labTo.Location = New System.Drawing.Point(510, 0)
        Me.labTo.Name = "labTo"
        Me.labTo.Size = New System.Drawing.Size(29, 45)
        Me.labTo.TabIndex = 2
        Me.labTo.Text = "To:"
        Me.labTo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbTo
        '
        Me.lbTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTo.FormattingEnabled = True
        Me.lbTo.ItemHeight = 16
        Me.lbTo.Location = New System.Drawing.Point(545, 3)
        Me.lbTo.Name = "lbTo"
        Me.tlpOuter.SetRowSpan(Me.lbTo, 3)
        Me.lbTo.Size = New System.Drawing.Size(353, 109)
        Me.lbTo.TabIndex = 1
        '
        'txtSubject
        '
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubject.Location = New System.Drawing.Point(73, 3)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(431, 22)
        Me.txtSubject.TabIndex = 3
        '
        'labFrom
        '
        Me.labFrom.AutoSize = True
        Me.labFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labFrom.Location = New System.Drawing.Point(3, 45)
        Me.labFrom.Name = "labFrom"
        Me.labFrom.Size = New System.Drawing.Size(64, 45)
        Me.labFrom.TabIndex = 4
        Me.labFrom.Text = "From:"
        Me.labFrom.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFrom
        '
        Me.txtFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFrom.Location = New System.Drawing.Point(73, 48)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        Me.txtFrom.Size = New System.Drawing.Size(431, 22)
        Me.txtFrom.TabIndex = 5
        '
        'labBody
        '
        Me.labBody.AutoSize = True
        Me.labBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBody.Location = New System.Drawing.Point(3, 115)
        Me.labBody.Name = "labBody"
        Me.labBody.Size = New System.Drawing.Size(64, 383)
        Me.labBody.TabIndex = 6
        Me.labBody.Text = "Body:"
        Me.labBody.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'rtbBody
        '
        Me.rtbBody.AcceptsTab = True
        Me.rtbBody.AutoWordSelection = True
        Me.rtbBody.BulletIndent = 5
        Me.tlpOuter.SetColumnSpan(Me.rtbBody, 3)
        Me.rtbBody.ContextMenuStrip = Me.cmsBody
        Me.rtbBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbBody.Location = New System.Drawing.Point(73, 118)
        Me.rtbBody.Name = "rtbBody"
        Me.rtbBody.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbBody.Size = New System.Drawing.Size(825, 377)
        Me.rtbBody.TabIndex = 7
        Me.rtbBody.Text = ""
        '
        'cmsBody
        '
        Me.cmsBody.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsiPaste})
        Me.cmsBody.Name = "cmsBody"
        Me.cmsBody.Size = New System.Drawing.Size(153, 48)
        Me.cmsBody.Text = "Paste"
        '
        'chkCopyEmailToOfficials
        '
        Me.chkCopyEmailToOfficials.AutoSize = True
        Me.chkCopyEmailToOfficials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCopyEmailToOfficials.Location = New System.Drawing.Point(73, 93)
        Me.chkCopyEmailToOfficials.Name = "chkCopyEmailToOfficials"
        Me.chkCopyEmailToOfficials.Size = New System.Drawing.Size(431, 19)
        Me.chkCopyEmailToOfficials.TabIndex = 8
        Me.chkCopyEmailToOfficials.Text = "Copy to officials"
        Me.chkCopyEmailToOfficials.UseVisualStyleBackColor = True
        '
        'cmsiPaste
        '
        Me.cmsiPaste.Name = "cmsiPaste"
        Me.cmsiPaste.Size = New System.Drawing.Size(152, 22)
        Me.cmsiPaste.Text = "Paste"
        '
        'SendEmailsDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(901, 531)
        Me.Controls.Add(Me.tlpOuter)
        Me.Name = "SendEmailsDialogue"
        Me.Text = "Send email"
        Me.Controls.SetChildIndex(Me.tlpOuter, 0)
        Me.tlpOuter.ResumeLayout(False)
        Me.tlpOuter.PerformLayout()
        Me.cmsBody.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpOuter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labSubject As System.Windows.Forms.Label
    Friend WithEvents labTo As System.Windows.Forms.Label
    Friend WithEvents lbTo As System.Windows.Forms.ListBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents labFrom As System.Windows.Forms.Label
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents labBody As System.Windows.Forms.Label
    Friend WithEvents rtbBody As System.Windows.Forms.RichTextBox
    Friend WithEvents chkCopyEmailToOfficials As System.Windows.Forms.CheckBox
    Friend WithEvents cmsBody As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsiPaste As System.Windows.Forms.ToolStripMenuItem
End Class
