<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PursuitStartTimesDialogue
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
      Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
      Me.labClass = New System.Windows.Forms.Label
      Me.txtClass = New System.Windows.Forms.TextBox
      Me.labSlowestHcap = New System.Windows.Forms.Label
      Me.txtSlowestHcap = New System.Windows.Forms.TextBox
      Me.labSeries = New System.Windows.Forms.Label
      Me.txtSeries = New System.Windows.Forms.TextBox
      Me.labFastestHcap = New System.Windows.Forms.Label
      Me.txtFastestHcap = New System.Windows.Forms.TextBox
      Me.labRace = New System.Windows.Forms.Label
      Me.txtRace = New System.Windows.Forms.TextBox
      Me.labRaceLength = New System.Windows.Forms.Label
      Me.labFinish = New System.Windows.Forms.Label
      Me.labFirst = New System.Windows.Forms.Label
      Me.labScratch = New System.Windows.Forms.Label
      Me.labLast = New System.Windows.Forms.Label
      Me.txtFirst = New System.Windows.Forms.TextBox
      Me.txtLast = New System.Windows.Forms.TextBox
      Me.nudLengthOfRace = New System.Windows.Forms.NumericUpDown
      Me.txtFinish = New System.Windows.Forms.TextBox
      Me.gbTypeOfOutput = New System.Windows.Forms.GroupBox
      Me.tlpShowBy = New System.Windows.Forms.TableLayoutPanel
      Me.rbShowBoatsByName = New System.Windows.Forms.RadioButton
      Me.rbShowHcapRanges = New System.Windows.Forms.RadioButton
      Me.rbShowStartTimesByBoat = New System.Windows.Forms.RadioButton
      Me.tlpOutputType = New System.Windows.Forms.TableLayoutPanel
      Me.labOutputType = New System.Windows.Forms.Label
      Me.cmbOutputType = New System.Windows.Forms.ComboBox
      Me.labMinutes = New System.Windows.Forms.Label
      Me.labStartInterval = New System.Windows.Forms.Label
      Me.panSeparator = New System.Windows.Forms.Panel
      Me.dtpScratchStart = New System.Windows.Forms.DateTimePicker
      Me.labDate = New System.Windows.Forms.Label
      Me.txtDate = New System.Windows.Forms.TextBox
      Me.tbStartInterval = New System.Windows.Forms.TrackBar
      Me.labStartIntervalRepeater = New System.Windows.Forms.Label
      Me.tlpMain.SuspendLayout()
      CType(Me.nudLengthOfRace, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.gbTypeOfOutput.SuspendLayout()
      Me.tlpShowBy.SuspendLayout()
      Me.tlpOutputType.SuspendLayout()
      CType(Me.tbStartInterval, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'tlpMain
      '
      Me.tlpMain.ColumnCount = 4
      Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
      Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
      Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
      Me.tlpMain.Controls.Add(Me.labClass, 0, 0)
      Me.tlpMain.Controls.Add(Me.txtClass, 1, 0)
      Me.tlpMain.Controls.Add(Me.labSlowestHcap, 2, 0)
      Me.tlpMain.Controls.Add(Me.txtSlowestHcap, 3, 0)
      Me.tlpMain.Controls.Add(Me.labSeries, 0, 1)
      Me.tlpMain.Controls.Add(Me.txtSeries, 1, 1)
      Me.tlpMain.Controls.Add(Me.labFastestHcap, 2, 1)
      Me.tlpMain.Controls.Add(Me.txtFastestHcap, 3, 1)
      Me.tlpMain.Controls.Add(Me.labRace, 0, 2)
      Me.tlpMain.Controls.Add(Me.txtRace, 1, 2)
      Me.tlpMain.Controls.Add(Me.labRaceLength, 2, 3)
      Me.tlpMain.Controls.Add(Me.labFinish, 3, 3)
      Me.tlpMain.Controls.Add(Me.labFirst, 0, 3)
      Me.tlpMain.Controls.Add(Me.labScratch, 0, 4)
      Me.tlpMain.Controls.Add(Me.labLast, 0, 5)
      Me.tlpMain.Controls.Add(Me.txtFirst, 1, 3)
      Me.tlpMain.Controls.Add(Me.txtLast, 1, 5)
      Me.tlpMain.Controls.Add(Me.nudLengthOfRace, 2, 4)
      Me.tlpMain.Controls.Add(Me.txtFinish, 3, 4)
      Me.tlpMain.Controls.Add(Me.gbTypeOfOutput, 0, 9)
      Me.tlpMain.Controls.Add(Me.labMinutes, 2, 5)
      Me.tlpMain.Controls.Add(Me.labStartInterval, 0, 7)
      Me.tlpMain.Controls.Add(Me.panSeparator, 0, 6)
      Me.tlpMain.Controls.Add(Me.dtpScratchStart, 1, 4)
      Me.tlpMain.Controls.Add(Me.labDate, 2, 2)
      Me.tlpMain.Controls.Add(Me.txtDate, 3, 2)
      Me.tlpMain.Controls.Add(Me.tbStartInterval, 2, 7)
      Me.tlpMain.Controls.Add(Me.labStartIntervalRepeater, 2, 8)
      Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
      Me.tlpMain.Location = New System.Drawing.Point(0, 0)
      Me.tlpMain.Name = "tlpMain"
      Me.tlpMain.RowCount = 10
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
      Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
      Me.tlpMain.Size = New System.Drawing.Size(591, 428)
      Me.tlpMain.TabIndex = 0
      '
      'labClass
      '
      Me.labClass.AutoSize = True
      Me.labClass.Dock = System.Windows.Forms.DockStyle.Right
      Me.labClass.Location = New System.Drawing.Point(72, 0)
      Me.labClass.Name = "labClass"
      Me.labClass.Size = New System.Drawing.Size(45, 44)
      Me.labClass.TabIndex = 0
      Me.labClass.Text = "Class:"
      Me.labClass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'txtClass
      '
      Me.txtClass.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtClass.Location = New System.Drawing.Point(123, 3)
      Me.txtClass.Name = "txtClass"
      Me.txtClass.ReadOnly = True
      Me.txtClass.Size = New System.Drawing.Size(264, 22)
      Me.txtClass.TabIndex = 1
      '
      'labSlowestHcap
      '
      Me.labSlowestHcap.AutoSize = True
      Me.labSlowestHcap.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labSlowestHcap.Location = New System.Drawing.Point(393, 0)
      Me.labSlowestHcap.Name = "labSlowestHcap"
      Me.labSlowestHcap.Size = New System.Drawing.Size(94, 44)
      Me.labSlowestHcap.TabIndex = 2
      Me.labSlowestHcap.Text = "Slowest Hcap:"
      Me.labSlowestHcap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'txtSlowestHcap
      '
      Me.txtSlowestHcap.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtSlowestHcap.Location = New System.Drawing.Point(493, 3)
      Me.txtSlowestHcap.Name = "txtSlowestHcap"
      Me.txtSlowestHcap.ReadOnly = True
      Me.txtSlowestHcap.Size = New System.Drawing.Size(95, 22)
      Me.txtSlowestHcap.TabIndex = 3
      '
      'labSeries
      '
      Me.labSeries.AutoSize = True
      Me.labSeries.Dock = System.Windows.Forms.DockStyle.Right
      Me.labSeries.Location = New System.Drawing.Point(67, 44)
      Me.labSeries.Name = "labSeries"
      Me.labSeries.Size = New System.Drawing.Size(50, 44)
      Me.labSeries.TabIndex = 4
      Me.labSeries.Text = "Series:"
      Me.labSeries.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'txtSeries
      '
      Me.txtSeries.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtSeries.Location = New System.Drawing.Point(123, 47)
      Me.txtSeries.Name = "txtSeries"
      Me.txtSeries.ReadOnly = True
      Me.txtSeries.Size = New System.Drawing.Size(264, 22)
      Me.txtSeries.TabIndex = 5
      '
      'labFastestHcap
      '
      Me.labFastestHcap.AutoSize = True
      Me.labFastestHcap.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labFastestHcap.Location = New System.Drawing.Point(393, 44)
      Me.labFastestHcap.Name = "labFastestHcap"
      Me.labFastestHcap.Size = New System.Drawing.Size(94, 44)
      Me.labFastestHcap.TabIndex = 6
      Me.labFastestHcap.Text = "Fastest Hcap:"
      Me.labFastestHcap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'txtFastestHcap
      '
      Me.txtFastestHcap.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtFastestHcap.Location = New System.Drawing.Point(493, 47)
      Me.txtFastestHcap.Name = "txtFastestHcap"
      Me.txtFastestHcap.ReadOnly = True
      Me.txtFastestHcap.Size = New System.Drawing.Size(95, 22)
      Me.txtFastestHcap.TabIndex = 7
      '
      'labRace
      '
      Me.labRace.AutoSize = True
      Me.labRace.Dock = System.Windows.Forms.DockStyle.Right
      Me.labRace.Location = New System.Drawing.Point(73, 88)
      Me.labRace.Name = "labRace"
      Me.labRace.Size = New System.Drawing.Size(44, 44)
      Me.labRace.TabIndex = 8
      Me.labRace.Text = "Race:"
      Me.labRace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'txtRace
      '
      Me.txtRace.Dock = System.Windows.Forms.DockStyle.Left
      Me.txtRace.Location = New System.Drawing.Point(123, 91)
      Me.txtRace.Name = "txtRace"
      Me.txtRace.ReadOnly = True
      Me.txtRace.Size = New System.Drawing.Size(104, 22)
      Me.txtRace.TabIndex = 9
      '
      'labRaceLength
      '
      Me.labRaceLength.AutoSize = True
      Me.labRaceLength.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labRaceLength.Location = New System.Drawing.Point(393, 132)
      Me.labRaceLength.Name = "labRaceLength"
      Me.labRaceLength.Size = New System.Drawing.Size(94, 44)
      Me.labRaceLength.TabIndex = 14
      Me.labRaceLength.Text = "Length of race"
      Me.labRaceLength.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      '
      'labFinish
      '
      Me.labFinish.AutoSize = True
      Me.labFinish.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labFinish.Location = New System.Drawing.Point(493, 132)
      Me.labFinish.Name = "labFinish"
      Me.labFinish.Size = New System.Drawing.Size(95, 44)
      Me.labFinish.TabIndex = 15
      Me.labFinish.Text = "Finish"
      Me.labFinish.TextAlign = System.Drawing.ContentAlignment.BottomCenter
      '
      'labFirst
      '
      Me.labFirst.AutoSize = True
      Me.labFirst.Dock = System.Windows.Forms.DockStyle.Right
      Me.labFirst.Location = New System.Drawing.Point(5, 132)
      Me.labFirst.Name = "labFirst"
      Me.labFirst.Size = New System.Drawing.Size(112, 44)
      Me.labFirst.TabIndex = 12
      Me.labFirst.Text = "Countdown starts:"
      Me.labFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'labScratch
      '
      Me.labScratch.AutoSize = True
      Me.labScratch.Dock = System.Windows.Forms.DockStyle.Right
      Me.labScratch.Location = New System.Drawing.Point(33, 176)
      Me.labScratch.Name = "labScratch"
      Me.labScratch.RightToLeft = System.Windows.Forms.RightToLeft.Yes
      Me.labScratch.Size = New System.Drawing.Size(84, 44)
      Me.labScratch.TabIndex = 16
      Me.labScratch.Text = "Scratch start:"
      Me.labScratch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'labLast
      '
      Me.labLast.AutoSize = True
      Me.labLast.Dock = System.Windows.Forms.DockStyle.Right
      Me.labLast.Location = New System.Drawing.Point(53, 220)
      Me.labLast.Name = "labLast"
      Me.labLast.Size = New System.Drawing.Size(64, 44)
      Me.labLast.TabIndex = 20
      Me.labLast.Text = "Last start:"
      Me.labLast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'txtFirst
      '
      Me.txtFirst.Dock = System.Windows.Forms.DockStyle.Left
      Me.txtFirst.Location = New System.Drawing.Point(123, 135)
      Me.txtFirst.Name = "txtFirst"
      Me.txtFirst.ReadOnly = True
      Me.txtFirst.Size = New System.Drawing.Size(104, 22)
      Me.txtFirst.TabIndex = 13
      '
      'txtLast
      '
      Me.txtLast.Dock = System.Windows.Forms.DockStyle.Left
      Me.txtLast.Location = New System.Drawing.Point(123, 223)
      Me.txtLast.Name = "txtLast"
      Me.txtLast.ReadOnly = True
      Me.txtLast.Size = New System.Drawing.Size(104, 22)
      Me.txtLast.TabIndex = 21
      '
      'nudLengthOfRace
      '
      Me.nudLengthOfRace.Dock = System.Windows.Forms.DockStyle.Fill
      Me.nudLengthOfRace.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.nudLengthOfRace.Location = New System.Drawing.Point(393, 179)
      Me.nudLengthOfRace.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
      Me.nudLengthOfRace.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
      Me.nudLengthOfRace.Name = "nudLengthOfRace"
      Me.nudLengthOfRace.Size = New System.Drawing.Size(94, 26)
      Me.nudLengthOfRace.TabIndex = 18
      Me.nudLengthOfRace.Value = New Decimal(New Integer() {100, 0, 0, 0})
      '
      'txtFinish
      '
      Me.txtFinish.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtFinish.Location = New System.Drawing.Point(493, 179)
      Me.txtFinish.Name = "txtFinish"
      Me.txtFinish.ReadOnly = True
      Me.txtFinish.Size = New System.Drawing.Size(95, 22)
      Me.txtFinish.TabIndex = 19
      '
      'gbTypeOfOutput
      '
      Me.tlpMain.SetColumnSpan(Me.gbTypeOfOutput, 4)
      Me.gbTypeOfOutput.Controls.Add(Me.tlpShowBy)
      Me.gbTypeOfOutput.Dock = System.Windows.Forms.DockStyle.Fill
      Me.gbTypeOfOutput.Location = New System.Drawing.Point(3, 344)
      Me.gbTypeOfOutput.Name = "gbTypeOfOutput"
      Me.gbTypeOfOutput.Size = New System.Drawing.Size(585, 81)
      Me.gbTypeOfOutput.TabIndex = 27
      Me.gbTypeOfOutput.TabStop = False
      Me.gbTypeOfOutput.Text = "Type of output required"
      '
      'tlpShowBy
      '
      Me.tlpShowBy.ColumnCount = 4
      Me.tlpShowBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
      Me.tlpShowBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
      Me.tlpShowBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
      Me.tlpShowBy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
      Me.tlpShowBy.Controls.Add(Me.rbShowBoatsByName, 1, 0)
      Me.tlpShowBy.Controls.Add(Me.rbShowHcapRanges, 2, 0)
      Me.tlpShowBy.Controls.Add(Me.rbShowStartTimesByBoat, 0, 0)
      Me.tlpShowBy.Controls.Add(Me.tlpOutputType, 3, 0)
      Me.tlpShowBy.Dock = System.Windows.Forms.DockStyle.Fill
      Me.tlpShowBy.Location = New System.Drawing.Point(3, 18)
      Me.tlpShowBy.Name = "tlpShowBy"
      Me.tlpShowBy.RowCount = 1
      Me.tlpShowBy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.tlpShowBy.Size = New System.Drawing.Size(579, 60)
      Me.tlpShowBy.TabIndex = 0
      '
      'rbShowBoatsByName
      '
      Me.rbShowBoatsByName.AutoSize = True
      Me.rbShowBoatsByName.Dock = System.Windows.Forms.DockStyle.Fill
      Me.rbShowBoatsByName.Location = New System.Drawing.Point(161, 3)
      Me.rbShowBoatsByName.Name = "rbShowBoatsByName"
      Me.rbShowBoatsByName.Size = New System.Drawing.Size(153, 54)
      Me.rbShowBoatsByName.TabIndex = 0
      Me.rbShowBoatsByName.Text = "Show handicap ranges and boats in each range"
      Me.rbShowBoatsByName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      Me.rbShowBoatsByName.UseVisualStyleBackColor = True
      '
      'rbShowHcapRanges
      '
      Me.rbShowHcapRanges.AutoSize = True
      Me.rbShowHcapRanges.Checked = True
      Me.rbShowHcapRanges.Dock = System.Windows.Forms.DockStyle.Fill
      Me.rbShowHcapRanges.Location = New System.Drawing.Point(320, 3)
      Me.rbShowHcapRanges.Name = "rbShowHcapRanges"
      Me.rbShowHcapRanges.Size = New System.Drawing.Size(153, 54)
      Me.rbShowHcapRanges.TabIndex = 1
      Me.rbShowHcapRanges.TabStop = True
      Me.rbShowHcapRanges.Text = "Just show handicap ranges"
      Me.rbShowHcapRanges.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      Me.rbShowHcapRanges.UseVisualStyleBackColor = True
      '
      'rbShowStartTimesByBoat
      '
      Me.rbShowStartTimesByBoat.AutoSize = True
      Me.rbShowStartTimesByBoat.Dock = System.Windows.Forms.DockStyle.Fill
      Me.rbShowStartTimesByBoat.Location = New System.Drawing.Point(3, 3)
      Me.rbShowStartTimesByBoat.Name = "rbShowStartTimesByBoat"
      Me.rbShowStartTimesByBoat.Size = New System.Drawing.Size(152, 54)
      Me.rbShowStartTimesByBoat.TabIndex = 2
      Me.rbShowStartTimesByBoat.TabStop = True
      Me.rbShowStartTimesByBoat.Text = "Show start times by boat"
      Me.rbShowStartTimesByBoat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      Me.rbShowStartTimesByBoat.UseVisualStyleBackColor = True
      '
      'tlpOutputType
      '
      Me.tlpOutputType.ColumnCount = 1
      Me.tlpOutputType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.tlpOutputType.Controls.Add(Me.labOutputType, 0, 0)
      Me.tlpOutputType.Controls.Add(Me.cmbOutputType, 0, 1)
      Me.tlpOutputType.Dock = System.Windows.Forms.DockStyle.Fill
      Me.tlpOutputType.Location = New System.Drawing.Point(479, 3)
      Me.tlpOutputType.Name = "tlpOutputType"
      Me.tlpOutputType.RowCount = 2
      Me.tlpOutputType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
      Me.tlpOutputType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
      Me.tlpOutputType.Size = New System.Drawing.Size(97, 54)
      Me.tlpOutputType.TabIndex = 3
      '
      'labOutputType
      '
      Me.labOutputType.AutoSize = True
      Me.labOutputType.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.labOutputType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.labOutputType.Location = New System.Drawing.Point(3, 7)
      Me.labOutputType.Name = "labOutputType"
      Me.labOutputType.Size = New System.Drawing.Size(91, 13)
      Me.labOutputType.TabIndex = 0
      Me.labOutputType.Text = "Output Type"
      Me.labOutputType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'cmbOutputType
      '
      Me.cmbOutputType.Dock = System.Windows.Forms.DockStyle.Fill
      Me.cmbOutputType.FormattingEnabled = True
      Me.cmbOutputType.Items.AddRange(New Object() {"Printout", "Web page", "Excel"})
      Me.cmbOutputType.Location = New System.Drawing.Point(3, 23)
      Me.cmbOutputType.MaxDropDownItems = 3
      Me.cmbOutputType.Name = "cmbOutputType"
      Me.cmbOutputType.Size = New System.Drawing.Size(91, 24)
      Me.cmbOutputType.TabIndex = 1
      '
      'labMinutes
      '
      Me.labMinutes.AutoSize = True
      Me.labMinutes.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labMinutes.Location = New System.Drawing.Point(393, 220)
      Me.labMinutes.Name = "labMinutes"
      Me.labMinutes.Size = New System.Drawing.Size(94, 44)
      Me.labMinutes.TabIndex = 22
      Me.labMinutes.Text = "Minutes"
      Me.labMinutes.TextAlign = System.Drawing.ContentAlignment.TopCenter
      '
      'labStartInterval
      '
      Me.labStartInterval.AutoSize = True
      Me.tlpMain.SetColumnSpan(Me.labStartInterval, 2)
      Me.labStartInterval.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labStartInterval.Location = New System.Drawing.Point(3, 276)
      Me.labStartInterval.Name = "labStartInterval"
      Me.labStartInterval.Size = New System.Drawing.Size(384, 40)
      Me.labStartInterval.TabIndex = 24
      Me.labStartInterval.Text = "Interval between starts"
      Me.labStartInterval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'panSeparator
      '
      Me.panSeparator.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
      Me.tlpMain.SetColumnSpan(Me.panSeparator, 4)
      Me.panSeparator.Dock = System.Windows.Forms.DockStyle.Fill
      Me.panSeparator.Location = New System.Drawing.Point(3, 267)
      Me.panSeparator.Name = "panSeparator"
      Me.panSeparator.Size = New System.Drawing.Size(585, 6)
      Me.panSeparator.TabIndex = 23
      '
      'dtpScratchStart
      '
      Me.dtpScratchStart.CustomFormat = "HH:mm"
      Me.dtpScratchStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.dtpScratchStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
      Me.dtpScratchStart.Location = New System.Drawing.Point(123, 179)
      Me.dtpScratchStart.Name = "dtpScratchStart"
      Me.dtpScratchStart.ShowUpDown = True
      Me.dtpScratchStart.Size = New System.Drawing.Size(104, 26)
      Me.dtpScratchStart.TabIndex = 17
      '
      'labDate
      '
      Me.labDate.AutoSize = True
      Me.labDate.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labDate.Location = New System.Drawing.Point(393, 88)
      Me.labDate.Name = "labDate"
      Me.labDate.Size = New System.Drawing.Size(94, 44)
      Me.labDate.TabIndex = 10
      Me.labDate.Text = "Date:"
      Me.labDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      '
      'txtDate
      '
      Me.txtDate.Dock = System.Windows.Forms.DockStyle.Fill
      Me.txtDate.Location = New System.Drawing.Point(493, 91)
      Me.txtDate.Name = "txtDate"
      Me.txtDate.ReadOnly = True
      Me.txtDate.Size = New System.Drawing.Size(95, 22)
      Me.txtDate.TabIndex = 11
      '
      'tbStartInterval
      '
      Me.tbStartInterval.BackColor = System.Drawing.Color.MidnightBlue
      Me.tlpMain.SetColumnSpan(Me.tbStartInterval, 2)
      Me.tbStartInterval.Dock = System.Windows.Forms.DockStyle.Fill
      Me.tbStartInterval.LargeChange = 1
      Me.tbStartInterval.Location = New System.Drawing.Point(393, 279)
      Me.tbStartInterval.Maximum = 7
      Me.tbStartInterval.Name = "tbStartInterval"
      Me.tbStartInterval.Size = New System.Drawing.Size(195, 34)
      Me.tbStartInterval.TabIndex = 25
      Me.tbStartInterval.Value = 2
      '
      'labStartIntervalRepeater
      '
      Me.labStartIntervalRepeater.AutoSize = True
      Me.tlpMain.SetColumnSpan(Me.labStartIntervalRepeater, 2)
      Me.labStartIntervalRepeater.Dock = System.Windows.Forms.DockStyle.Fill
      Me.labStartIntervalRepeater.Location = New System.Drawing.Point(393, 316)
      Me.labStartIntervalRepeater.Name = "labStartIntervalRepeater"
      Me.labStartIntervalRepeater.Size = New System.Drawing.Size(195, 25)
      Me.labStartIntervalRepeater.TabIndex = 26
      Me.labStartIntervalRepeater.Text = "1 minute"
      Me.labStartIntervalRepeater.TextAlign = System.Drawing.ContentAlignment.TopCenter
      '
      'PursuitStartTimesDialogue
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
      Me.ClientSize = New System.Drawing.Size(591, 461)
      Me.Controls.Add(Me.tlpMain)
      Me.Name = "PursuitStartTimesDialogue"
      Me.Text = "Pursuit starts"
      Me.Controls.SetChildIndex(Me.tlpMain, 0)
      Me.tlpMain.ResumeLayout(False)
      Me.tlpMain.PerformLayout()
      CType(Me.nudLengthOfRace, System.ComponentModel.ISupportInitialize).EndInit()
      Me.gbTypeOfOutput.ResumeLayout(False)
      Me.tlpShowBy.ResumeLayout(False)
      Me.tlpShowBy.PerformLayout()
      Me.tlpOutputType.ResumeLayout(False)
      Me.tlpOutputType.PerformLayout()
      CType(Me.tbStartInterval, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents labClass As System.Windows.Forms.Label
   Friend WithEvents txtClass As System.Windows.Forms.TextBox
   Friend WithEvents labSlowestHcap As System.Windows.Forms.Label
   Friend WithEvents txtSlowestHcap As System.Windows.Forms.TextBox
   Friend WithEvents labSeries As System.Windows.Forms.Label
   Friend WithEvents txtSeries As System.Windows.Forms.TextBox
   Friend WithEvents labFastestHcap As System.Windows.Forms.Label
   Friend WithEvents txtFastestHcap As System.Windows.Forms.TextBox
   Friend WithEvents labRace As System.Windows.Forms.Label
   Friend WithEvents txtRace As System.Windows.Forms.TextBox
   Friend WithEvents labRaceLength As System.Windows.Forms.Label
   Friend WithEvents labFinish As System.Windows.Forms.Label
   Friend WithEvents labFirst As System.Windows.Forms.Label
   Friend WithEvents labScratch As System.Windows.Forms.Label
   Friend WithEvents labLast As System.Windows.Forms.Label
   Friend WithEvents txtFirst As System.Windows.Forms.TextBox
   Friend WithEvents txtLast As System.Windows.Forms.TextBox
   Friend WithEvents nudLengthOfRace As System.Windows.Forms.NumericUpDown
   Friend WithEvents txtFinish As System.Windows.Forms.TextBox
   Friend WithEvents gbTypeOfOutput As System.Windows.Forms.GroupBox
   Friend WithEvents labMinutes As System.Windows.Forms.Label
   Friend WithEvents tlpShowBy As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents rbShowBoatsByName As System.Windows.Forms.RadioButton
   Friend WithEvents rbShowHcapRanges As System.Windows.Forms.RadioButton
   Friend WithEvents labStartInterval As System.Windows.Forms.Label
   Friend WithEvents panSeparator As System.Windows.Forms.Panel
   Friend WithEvents dtpScratchStart As System.Windows.Forms.DateTimePicker
   Friend WithEvents labDate As System.Windows.Forms.Label
   Friend WithEvents txtDate As System.Windows.Forms.TextBox
   Friend WithEvents tbStartInterval As System.Windows.Forms.TrackBar
   Friend WithEvents labStartIntervalRepeater As System.Windows.Forms.Label
   Friend WithEvents rbShowStartTimesByBoat As System.Windows.Forms.RadioButton
   Friend WithEvents tlpOutputType As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents labOutputType As System.Windows.Forms.Label
   Friend WithEvents cmbOutputType As System.Windows.Forms.ComboBox

End Class
