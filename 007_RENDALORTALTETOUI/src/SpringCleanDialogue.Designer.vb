<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpringCleanDialogue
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
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox()
        Me.labdate = New System.Windows.Forms.Label()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.gbDeleteSeries = New System.Windows.Forms.GroupBox()
        Me.rbDeleteSeries = New System.Windows.Forms.RadioButton()
        Me.rbDeleteJustRaces = New System.Windows.Forms.RadioButton()
        Me.gbDeleteSeries.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbInstructions
        '
        Me.rtbInstructions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbInstructions.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbInstructions.Location = New System.Drawing.Point(0, 0)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(524, 137)
        Me.rtbInstructions.TabIndex = 2
        Me.rtbInstructions.Text = ""
        '
        'labdate
        '
        Me.labdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labdate.AutoSize = True
        Me.labdate.Location = New System.Drawing.Point(4, 140)
        Me.labdate.Name = "labdate"
        Me.labdate.Size = New System.Drawing.Size(276, 16)
        Me.labdate.TabIndex = 3
        Me.labdate.Text = "Remove series whose last race starts before:"
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MonthCalendar1.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.MonthCalendar1.Location = New System.Drawing.Point(292, 140)
        Me.MonthCalendar1.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 4
        '
        'gbDeleteSeries
        '
        Me.gbDeleteSeries.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbDeleteSeries.Controls.Add(Me.rbDeleteSeries)
        Me.gbDeleteSeries.Controls.Add(Me.rbDeleteJustRaces)
        Me.gbDeleteSeries.Location = New System.Drawing.Point(7, 177)
        Me.gbDeleteSeries.Name = "gbDeleteSeries"
        Me.gbDeleteSeries.Size = New System.Drawing.Size(273, 98)
        Me.gbDeleteSeries.TabIndex = 5
        Me.gbDeleteSeries.TabStop = False
        Me.gbDeleteSeries.Text = "What should be deleted"
        '
        'rbDeleteSeries
        '
        Me.rbDeleteSeries.AutoSize = True
        Me.rbDeleteSeries.Location = New System.Drawing.Point(18, 63)
        Me.rbDeleteSeries.Name = "rbDeleteSeries"
        Me.rbDeleteSeries.Size = New System.Drawing.Size(173, 20)
        Me.rbDeleteSeries.TabIndex = 1
        Me.rbDeleteSeries.Text = "Series, races and results"
        Me.rbDeleteSeries.UseVisualStyleBackColor = True
        '
        'rbDeleteJustRaces
        '
        Me.rbDeleteJustRaces.AutoSize = True
        Me.rbDeleteJustRaces.Checked = True
        Me.rbDeleteJustRaces.Location = New System.Drawing.Point(18, 22)
        Me.rbDeleteJustRaces.Name = "rbDeleteJustRaces"
        Me.rbDeleteJustRaces.Size = New System.Drawing.Size(235, 20)
        Me.rbDeleteJustRaces.TabIndex = 0
        Me.rbDeleteJustRaces.TabStop = True
        Me.rbDeleteJustRaces.Text = "Races and results, leave the series"
        Me.rbDeleteJustRaces.UseVisualStyleBackColor = True
        '
        'SpringCleanDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(524, 368)
        Me.Controls.Add(Me.gbDeleteSeries)
        Me.Controls.Add(Me.rtbInstructions)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.labdate)
        Me.Name = "SpringCleanDialogue"
        Me.Controls.SetChildIndex(Me.labdate, 0)
        Me.Controls.SetChildIndex(Me.MonthCalendar1, 0)
        Me.Controls.SetChildIndex(Me.rtbInstructions, 0)
        Me.Controls.SetChildIndex(Me.gbDeleteSeries, 0)
        Me.gbDeleteSeries.ResumeLayout(False)
        Me.gbDeleteSeries.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents labdate As System.Windows.Forms.Label
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents gbDeleteSeries As System.Windows.Forms.GroupBox
    Friend WithEvents rbDeleteSeries As System.Windows.Forms.RadioButton
    Friend WithEvents rbDeleteJustRaces As System.Windows.Forms.RadioButton
End Class
