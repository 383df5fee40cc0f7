<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RYAPYUploadDialogue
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
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.labHeader = New System.Windows.Forms.Label
        Me.labClassHeader = New System.Windows.Forms.Label
        Me.labSeriesHeader = New System.Windows.Forms.Label
        Me.labClass = New System.Windows.Forms.Label
        Me.labSeries = New System.Windows.Forms.Label
        Me.labRaceHeader = New System.Windows.Forms.Label
        Me.labRace = New System.Windows.Forms.Label
        Me.labSummary = New System.Windows.Forms.Label
        Me.chkOpenBrowser = New System.Windows.Forms.CheckBox
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.labHeader, 0, 0)
        Me.tlpMain.Controls.Add(Me.labClassHeader, 0, 1)
        Me.tlpMain.Controls.Add(Me.labSeriesHeader, 0, 2)
        Me.tlpMain.Controls.Add(Me.labClass, 1, 1)
        Me.tlpMain.Controls.Add(Me.labSeries, 1, 2)
        Me.tlpMain.Controls.Add(Me.labRaceHeader, 0, 3)
        Me.tlpMain.Controls.Add(Me.labRace, 1, 3)
        Me.tlpMain.Controls.Add(Me.labSummary, 0, 4)
        Me.tlpMain.Controls.Add(Me.chkOpenBrowser, 0, 5)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 6
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(442, 195)
        Me.tlpMain.TabIndex = 2
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labHeader, 2)
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(3, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(436, 31)
        Me.labHeader.TabIndex = 0
        Me.labHeader.Text = "Upload to the RYA PY Statistics Database"
        Me.labHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labClassHeader
        '
        Me.labClassHeader.AutoSize = True
        Me.labClassHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClassHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labClassHeader.Location = New System.Drawing.Point(3, 31)
        Me.labClassHeader.Name = "labClassHeader"
        Me.labClassHeader.Size = New System.Drawing.Size(74, 31)
        Me.labClassHeader.TabIndex = 1
        Me.labClassHeader.Text = "Class"
        '
        'labSeriesHeader
        '
        Me.labSeriesHeader.AutoSize = True
        Me.labSeriesHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSeriesHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSeriesHeader.Location = New System.Drawing.Point(3, 62)
        Me.labSeriesHeader.Name = "labSeriesHeader"
        Me.labSeriesHeader.Size = New System.Drawing.Size(74, 31)
        Me.labSeriesHeader.TabIndex = 2
        Me.labSeriesHeader.Text = "Series"
        '
        'labClass
        '
        Me.labClass.AutoSize = True
        Me.labClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClass.Location = New System.Drawing.Point(83, 31)
        Me.labClass.Name = "labClass"
        Me.labClass.Size = New System.Drawing.Size(356, 31)
        Me.labClass.TabIndex = 4
        Me.labClass.Text = "classs ..."
        '
        'labSeries
        '
        Me.labSeries.AutoSize = True
        Me.labSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSeries.Location = New System.Drawing.Point(83, 62)
        Me.labSeries.Name = "labSeries"
        Me.labSeries.Size = New System.Drawing.Size(356, 31)
        Me.labSeries.TabIndex = 5
        Me.labSeries.Text = "series ..."
        '
        'labRaceHeader
        '
        Me.labRaceHeader.AutoSize = True
        Me.labRaceHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labRaceHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRaceHeader.Location = New System.Drawing.Point(3, 93)
        Me.labRaceHeader.Name = "labRaceHeader"
        Me.labRaceHeader.Size = New System.Drawing.Size(74, 31)
        Me.labRaceHeader.TabIndex = 6
        Me.labRaceHeader.Text = "Race"
        '
        'labRace
        '
        Me.labRace.AutoSize = True
        Me.labRace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labRace.Location = New System.Drawing.Point(83, 93)
        Me.labRace.Name = "labRace"
        Me.labRace.Size = New System.Drawing.Size(356, 31)
        Me.labRace.TabIndex = 7
        Me.labRace.Text = "race ..."
        '
        'labSummary
        '
        Me.labSummary.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labSummary, 2)
        Me.labSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSummary.Location = New System.Drawing.Point(3, 124)
        Me.labSummary.Name = "labSummary"
        Me.labSummary.Size = New System.Drawing.Size(436, 40)
        Me.labSummary.TabIndex = 8
        Me.labSummary.Text = "summary ..."
        '
        'chkOpenBrowser
        '
        Me.chkOpenBrowser.AutoSize = True
        Me.chkOpenBrowser.Checked = True
        Me.chkOpenBrowser.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tlpMain.SetColumnSpan(Me.chkOpenBrowser, 2)
        Me.chkOpenBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOpenBrowser.Location = New System.Drawing.Point(3, 167)
        Me.chkOpenBrowser.Name = "chkOpenBrowser"
        Me.chkOpenBrowser.Size = New System.Drawing.Size(436, 25)
        Me.chkOpenBrowser.TabIndex = 9
        Me.chkOpenBrowser.Text = "Open browser to process your data on the RYA web site."
        Me.chkOpenBrowser.UseVisualStyleBackColor = True
        '
        'RYAPYUploadDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(442, 228)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "RYAPYUploadDialogue"
        Me.Text = "Royal Yachting Association Portsmouth Yardstick"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents labClassHeader As System.Windows.Forms.Label
    Friend WithEvents labSeriesHeader As System.Windows.Forms.Label
    Friend WithEvents labClass As System.Windows.Forms.Label
    Friend WithEvents labSeries As System.Windows.Forms.Label
    Friend WithEvents labRaceHeader As System.Windows.Forms.Label
    Friend WithEvents labRace As System.Windows.Forms.Label
    Friend WithEvents labSummary As System.Windows.Forms.Label
    Friend WithEvents chkOpenBrowser As System.Windows.Forms.CheckBox
End Class
