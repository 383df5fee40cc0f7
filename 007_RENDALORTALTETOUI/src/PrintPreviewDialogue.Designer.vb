<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintPreviewDialogue
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintPreviewDialogue))
        Me.msPrint = New System.Windows.Forms.MenuStrip()
        Me.miPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiPageSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.msiClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.pcPrint = New System.Windows.Forms.PrintPreviewControl()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbtnFirst = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnPrevious = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsLabPageCounter = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnNext = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnLast = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsLabInstructions = New System.Windows.Forms.ToolStripLabel()
        Me.tsdbbConstrain = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiConstrain = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiUnconstrain = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.msPrint.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'msPrint
        '
        Me.msPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miPrint})
        Me.msPrint.Location = New System.Drawing.Point(0, 0)
        Me.msPrint.Name = "msPrint"
        Me.msPrint.Size = New System.Drawing.Size(1124, 24)
        Me.msPrint.TabIndex = 4
        Me.msPrint.Text = "MenuStrip1"
        '
        'miPrint
        '
        Me.miPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msiPageSetup, Me.msiPrint, Me.msiClose})
        Me.miPrint.Name = "miPrint"
        Me.miPrint.Size = New System.Drawing.Size(46, 20)
        Me.miPrint.Text = "Print"
        '
        'msiPageSetup
        '
        Me.msiPageSetup.Name = "msiPageSetup"
        Me.msiPageSetup.Size = New System.Drawing.Size(157, 22)
        Me.msiPageSetup.Text = "Page setup ..."
        '
        'msiPrint
        '
        Me.msiPrint.Name = "msiPrint"
        Me.msiPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.msiPrint.Size = New System.Drawing.Size(157, 22)
        Me.msiPrint.Text = "Print ..."
        '
        'msiClose
        '
        Me.msiClose.Name = "msiClose"
        Me.msiClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.msiClose.Size = New System.Drawing.Size(157, 22)
        Me.msiClose.Text = "Close"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowCurrentPage = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.UseEXDialog = True
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.EnableMetric = True
        Me.PageSetupDialog1.MinMargins = New System.Drawing.Printing.Margins(10, 10, 10, 10)
        '
        'pcPrint
        '
        Me.pcPrint.AutoZoom = False
        Me.pcPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcPrint.Location = New System.Drawing.Point(0, 24)
        Me.pcPrint.Name = "pcPrint"
        Me.pcPrint.Size = New System.Drawing.Size(1124, 691)
        Me.pcPrint.TabIndex = 5
        Me.pcPrint.UseAntiAlias = True
        Me.pcPrint.Zoom = 1.0R
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnFirst, Me.tsbtnPrevious, Me.ToolStripSeparator1, Me.tsLabPageCounter, Me.ToolStripSeparator2, Me.tsbtnNext, Me.tsbtnLast, Me.ToolStripSeparator3, Me.tsLabInstructions, Me.tsdbbConstrain})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 715)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1124, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbtnFirst
        '
        Me.tsbtnFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnFirst.Image = CType(resources.GetObject("tsbtnFirst.Image"), System.Drawing.Image)
        Me.tsbtnFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnFirst.Name = "tsbtnFirst"
        Me.tsbtnFirst.Size = New System.Drawing.Size(62, 22)
        Me.tsbtnFirst.Text = "First page"
        '
        'tsbtnPrevious
        '
        Me.tsbtnPrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnPrevious.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnPrevious.Name = "tsbtnPrevious"
        Me.tsbtnPrevious.Size = New System.Drawing.Size(85, 22)
        Me.tsbtnPrevious.Text = "Previous page"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsLabPageCounter
        '
        Me.tsLabPageCounter.Name = "tsLabPageCounter"
        Me.tsLabPageCounter.Size = New System.Drawing.Size(58, 22)
        Me.tsLabPageCounter.Text = "Page X  ..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnNext
        '
        Me.tsbtnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnNext.Image = CType(resources.GetObject("tsbtnNext.Image"), System.Drawing.Image)
        Me.tsbtnNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnNext.Name = "tsbtnNext"
        Me.tsbtnNext.Size = New System.Drawing.Size(64, 22)
        Me.tsbtnNext.Text = "Next page"
        '
        'tsbtnLast
        '
        Me.tsbtnLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnLast.Image = CType(resources.GetObject("tsbtnLast.Image"), System.Drawing.Image)
        Me.tsbtnLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnLast.Name = "tsbtnLast"
        Me.tsbtnLast.Size = New System.Drawing.Size(61, 22)
        Me.tsbtnLast.Text = "Last page"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsLabInstructions
        '
        Me.tsLabInstructions.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsLabInstructions.Name = "tsLabInstructions"
        Me.tsLabInstructions.Size = New System.Drawing.Size(358, 22)
        Me.tsLabInstructions.Text = "Click Print / Page Setup to set the printing orientation and margins"
        '
        'tsdbbConstrain
        '
        Me.tsdbbConstrain.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsdbbConstrain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiConstrain, Me.tsmiUnconstrain})
        Me.tsdbbConstrain.Image = CType(resources.GetObject("tsdbbConstrain.Image"), System.Drawing.Image)
        Me.tsdbbConstrain.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdbbConstrain.Name = "tsdbbConstrain"
        Me.tsdbbConstrain.Size = New System.Drawing.Size(71, 22)
        Me.tsdbbConstrain.Text = "Constrain"
        Me.tsdbbConstrain.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'tsmiConstrain
        '
        Me.tsmiConstrain.Name = "tsmiConstrain"
        Me.tsmiConstrain.Size = New System.Drawing.Size(224, 22)
        Me.tsmiConstrain.Text = "One sheet wide"
        '
        'tsmiUnconstrain
        '
        Me.tsmiUnconstrain.Name = "tsmiUnconstrain"
        Me.tsmiUnconstrain.Size = New System.Drawing.Size(224, 22)
        Me.tsmiUnconstrain.Text = "As many sheets as necessary"
        '
        'PrintPreviewDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 740)
        Me.Controls.Add(Me.pcPrint)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.msPrint)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintPreviewDialogue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PrintPreviewDialogue"
        Me.msPrint.ResumeLayout(False)
        Me.msPrint.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents msPrint As System.Windows.Forms.MenuStrip
    Friend WithEvents miPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents pcPrint As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnPrevious As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsLabPageCounter As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsLabInstructions As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsdbbConstrain As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiConstrain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUnconstrain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnFirst As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnLast As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
