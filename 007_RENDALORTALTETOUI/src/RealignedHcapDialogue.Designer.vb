<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RealignedHcapDialogue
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
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.labAverageOverNRaces = New System.Windows.Forms.Label()
        Me.nudRacesToAverageOver = New System.Windows.Forms.NumericUpDown()
        Me.txtMessages = New System.Windows.Forms.TextBox()
        Me.txtHeader = New System.Windows.Forms.TextBox()
        Me.htvSeries = New RENDALOR.UserControls.SelectSeriesControl()
        Me.nudMinPercentChange = New System.Windows.Forms.NumericUpDown()
        Me.labMinPercentChange = New System.Windows.Forms.Label()
        Me.pbCalculating = New System.Windows.Forms.ProgressBar()
        Me.nudPoorPerformanceThreshold = New System.Windows.Forms.NumericUpDown()
        Me.labPoorPerformanceThreshold = New System.Windows.Forms.Label()
        Me.nudMinGoodPerformers = New System.Windows.Forms.NumericUpDown()
        Me.labRequiredGoodPerformers = New System.Windows.Forms.Label()
        Me.tlpMain.SuspendLayout()
        CType(Me.nudRacesToAverageOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinPercentChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPoorPerformanceThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinGoodPerformers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.labAverageOverNRaces, 2, 1)
        Me.tlpMain.Controls.Add(Me.nudRacesToAverageOver, 1, 1)
        Me.tlpMain.Controls.Add(Me.txtMessages, 1, 5)
        Me.tlpMain.Controls.Add(Me.txtHeader, 0, 0)
        Me.tlpMain.Controls.Add(Me.htvSeries, 0, 1)
        Me.tlpMain.Controls.Add(Me.nudMinPercentChange, 1, 4)
        Me.tlpMain.Controls.Add(Me.labMinPercentChange, 2, 4)
        Me.tlpMain.Controls.Add(Me.pbCalculating, 0, 6)
        Me.tlpMain.Controls.Add(Me.nudPoorPerformanceThreshold, 1, 2)
        Me.tlpMain.Controls.Add(Me.labPoorPerformanceThreshold, 2, 2)
        Me.tlpMain.Controls.Add(Me.nudMinGoodPerformers, 1, 3)
        Me.tlpMain.Controls.Add(Me.labRequiredGoodPerformers, 2, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 7
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlpMain.Size = New System.Drawing.Size(755, 489)
        Me.tlpMain.TabIndex = 2
        '
        'labAverageOverNRaces
        '
        Me.labAverageOverNRaces.AutoSize = True
        Me.labAverageOverNRaces.Dock = System.Windows.Forms.DockStyle.Left
        Me.labAverageOverNRaces.Location = New System.Drawing.Point(353, 60)
        Me.labAverageOverNRaces.Name = "labAverageOverNRaces"
        Me.labAverageOverNRaces.Size = New System.Drawing.Size(207, 30)
        Me.labAverageOverNRaces.TabIndex = 3
        Me.labAverageOverNRaces.Text = "Use a running mean over N races"
        Me.labAverageOverNRaces.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudRacesToAverageOver
        '
        Me.nudRacesToAverageOver.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudRacesToAverageOver.Location = New System.Drawing.Point(303, 63)
        Me.nudRacesToAverageOver.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRacesToAverageOver.Name = "nudRacesToAverageOver"
        Me.nudRacesToAverageOver.Size = New System.Drawing.Size(43, 22)
        Me.nudRacesToAverageOver.TabIndex = 1
        Me.nudRacesToAverageOver.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'txtMessages
        '
        Me.txtMessages.AcceptsReturn = True
        Me.txtMessages.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpMain.SetColumnSpan(Me.txtMessages, 2)
        Me.txtMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessages.Location = New System.Drawing.Point(303, 183)
        Me.txtMessages.Multiline = True
        Me.txtMessages.Name = "txtMessages"
        Me.txtMessages.ReadOnly = True
        Me.txtMessages.Size = New System.Drawing.Size(449, 285)
        Me.txtMessages.TabIndex = 9
        Me.txtMessages.TabStop = False
        Me.txtMessages.Visible = False
        '
        'txtHeader
        '
        Me.txtHeader.AcceptsReturn = True
        Me.tlpMain.SetColumnSpan(Me.txtHeader, 3)
        Me.txtHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeader.Location = New System.Drawing.Point(3, 3)
        Me.txtHeader.Multiline = True
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.ReadOnly = True
        Me.txtHeader.Size = New System.Drawing.Size(749, 54)
        Me.txtHeader.TabIndex = 10
        '
        'htvSeries
        '
        Me.htvSeries.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.htvSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htvSeries.limitToOneSeries = True
        Me.htvSeries.Location = New System.Drawing.Point(3, 63)
        Me.htvSeries.Name = "htvSeries"
        Me.tlpMain.SetRowSpan(Me.htvSeries, 5)
        Me.htvSeries.Size = New System.Drawing.Size(294, 405)
        Me.htvSeries.TabIndex = 11
        '
        'nudMinPercentChange
        '
        Me.nudMinPercentChange.DecimalPlaces = 1
        Me.nudMinPercentChange.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudMinPercentChange.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMinPercentChange.Location = New System.Drawing.Point(303, 153)
        Me.nudMinPercentChange.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudMinPercentChange.Name = "nudMinPercentChange"
        Me.nudMinPercentChange.Size = New System.Drawing.Size(44, 22)
        Me.nudMinPercentChange.TabIndex = 12
        '
        'labMinPercentChange
        '
        Me.labMinPercentChange.AutoSize = True
        Me.labMinPercentChange.Dock = System.Windows.Forms.DockStyle.Left
        Me.labMinPercentChange.Location = New System.Drawing.Point(353, 150)
        Me.labMinPercentChange.Name = "labMinPercentChange"
        Me.labMinPercentChange.Size = New System.Drawing.Size(291, 30)
        Me.labMinPercentChange.TabIndex = 13
        Me.labMinPercentChange.Text = "Do not make handicap changes of less than X%"
        Me.labMinPercentChange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbCalculating
        '
        Me.tlpMain.SetColumnSpan(Me.pbCalculating, 3)
        Me.pbCalculating.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbCalculating.Location = New System.Drawing.Point(3, 474)
        Me.pbCalculating.Name = "pbCalculating"
        Me.pbCalculating.Size = New System.Drawing.Size(749, 12)
        Me.pbCalculating.Step = 1
        Me.pbCalculating.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbCalculating.TabIndex = 14
        Me.pbCalculating.Visible = False
        '
        'nudPoorPerformanceThreshold
        '
        Me.nudPoorPerformanceThreshold.DecimalPlaces = 1
        Me.nudPoorPerformanceThreshold.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudPoorPerformanceThreshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPoorPerformanceThreshold.Location = New System.Drawing.Point(303, 93)
        Me.nudPoorPerformanceThreshold.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudPoorPerformanceThreshold.Name = "nudPoorPerformanceThreshold"
        Me.nudPoorPerformanceThreshold.Size = New System.Drawing.Size(44, 22)
        Me.nudPoorPerformanceThreshold.TabIndex = 15
        Me.nudPoorPerformanceThreshold.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'labPoorPerformanceThreshold
        '
        Me.labPoorPerformanceThreshold.AutoSize = True
        Me.labPoorPerformanceThreshold.Dock = System.Windows.Forms.DockStyle.Left
        Me.labPoorPerformanceThreshold.Location = New System.Drawing.Point(353, 90)
        Me.labPoorPerformanceThreshold.Name = "labPoorPerformanceThreshold"
        Me.labPoorPerformanceThreshold.Size = New System.Drawing.Size(302, 30)
        Me.labPoorPerformanceThreshold.TabIndex = 16
        Me.labPoorPerformanceThreshold.Text = "Exclude boats more than X% slower than average"
        Me.labPoorPerformanceThreshold.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudMinGoodPerformers
        '
        Me.nudMinGoodPerformers.Dock = System.Windows.Forms.DockStyle.Left
        Me.nudMinGoodPerformers.Location = New System.Drawing.Point(303, 123)
        Me.nudMinGoodPerformers.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudMinGoodPerformers.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMinGoodPerformers.Name = "nudMinGoodPerformers"
        Me.nudMinGoodPerformers.Size = New System.Drawing.Size(44, 22)
        Me.nudMinGoodPerformers.TabIndex = 17
        Me.nudMinGoodPerformers.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'labRequiredGoodPerformers
        '
        Me.labRequiredGoodPerformers.AutoSize = True
        Me.labRequiredGoodPerformers.Dock = System.Windows.Forms.DockStyle.Left
        Me.labRequiredGoodPerformers.Location = New System.Drawing.Point(353, 120)
        Me.labRequiredGoodPerformers.Name = "labRequiredGoodPerformers"
        Me.labRequiredGoodPerformers.Size = New System.Drawing.Size(288, 30)
        Me.labRequiredGoodPerformers.TabIndex = 18
        Me.labRequiredGoodPerformers.Text = "Exclude races with less than X good performers"
        Me.labRequiredGoodPerformers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RealignedHcapDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(755, 522)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "RealignedHcapDialogue"
        Me.Text = "Progressive handicaps"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudRacesToAverageOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinPercentChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPoorPerformanceThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinGoodPerformers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Private WithEvents nudRacesToAverageOver As System.Windows.Forms.NumericUpDown
    Private WithEvents labAverageOverNRaces As System.Windows.Forms.Label
    Private WithEvents txtMessages As System.Windows.Forms.TextBox
    Friend WithEvents htvSeries As UserControls.SelectSeriesControl
    Private WithEvents txtHeader As System.Windows.Forms.TextBox
    Private WithEvents nudMinPercentChange As System.Windows.Forms.NumericUpDown
    Private WithEvents labMinPercentChange As System.Windows.Forms.Label
    Private WithEvents pbCalculating As System.Windows.Forms.ProgressBar
    Friend WithEvents nudPoorPerformanceThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents labPoorPerformanceThreshold As System.Windows.Forms.Label
    Friend WithEvents nudMinGoodPerformers As System.Windows.Forms.NumericUpDown
    Friend WithEvents labRequiredGoodPerformers As System.Windows.Forms.Label
End Class
