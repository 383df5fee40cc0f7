<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultControl
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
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
		Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
		Me.labPlace = New System.Windows.Forms.Label
		Me.nudPlace = New System.Windows.Forms.NumericUpDown
        Me.ResultStatus641 = New RENDALOR.UserControls.ResultStatus64
		Me.labLaps = New System.Windows.Forms.Label
		Me.nudLaps = New System.Windows.Forms.NumericUpDown
		Me.txtNotes = New System.Windows.Forms.TextBox
		Me.txtEqual = New System.Windows.Forms.TextBox
        Me.RendalorDateTimePicker1 = New RendalorDateTimePicker
		Me.labNotes = New System.Windows.Forms.Label
		Me.labTimeLimit = New System.Windows.Forms.Label
		Me.labGuestHelm = New System.Windows.Forms.Label
		Me.labGuestCrew = New System.Windows.Forms.Label
		Me.txtGuestHelm = New System.Windows.Forms.TextBox
		Me.txtGuestCrew = New System.Windows.Forms.TextBox
		Me.tlpMain.SuspendLayout()
		CType(Me.nudPlace, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudLaps, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'tlpMain
		'
		Me.tlpMain.ColumnCount = 4
		Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
		Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
		Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
		Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.tlpMain.Controls.Add(Me.labPlace, 0, 0)
		Me.tlpMain.Controls.Add(Me.nudPlace, 1, 0)
		Me.tlpMain.Controls.Add(Me.ResultStatus641, 3, 0)
		Me.tlpMain.Controls.Add(Me.labLaps, 1, 3)
		Me.tlpMain.Controls.Add(Me.nudLaps, 2, 3)
		Me.tlpMain.Controls.Add(Me.txtNotes, 0, 4)
		Me.tlpMain.Controls.Add(Me.txtEqual, 2, 0)
		Me.tlpMain.Controls.Add(Me.RendalorDateTimePicker1, 0, 1)
		Me.tlpMain.Controls.Add(Me.labNotes, 0, 3)
		Me.tlpMain.Controls.Add(Me.labTimeLimit, 0, 2)
		Me.tlpMain.Controls.Add(Me.labGuestHelm, 0, 5)
		Me.tlpMain.Controls.Add(Me.labGuestCrew, 0, 6)
		Me.tlpMain.Controls.Add(Me.txtGuestHelm, 1, 5)
		Me.tlpMain.Controls.Add(Me.txtGuestCrew, 1, 6)
		Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.tlpMain.Location = New System.Drawing.Point(0, 0)
		Me.tlpMain.Name = "tlpMain"
		Me.tlpMain.RowCount = 7
		Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
		Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
		Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.tlpMain.Size = New System.Drawing.Size(776, 455)
		Me.tlpMain.TabIndex = 0
		'
		'labPlace
		'
		Me.labPlace.AutoSize = True
		Me.labPlace.Dock = System.Windows.Forms.DockStyle.Fill
		Me.labPlace.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labPlace.Location = New System.Drawing.Point(3, 0)
		Me.labPlace.Name = "labPlace"
		Me.labPlace.Size = New System.Drawing.Size(104, 40)
		Me.labPlace.TabIndex = 0
		Me.labPlace.Text = "Place:"
		Me.labPlace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'nudPlace
		'
		Me.nudPlace.Dock = System.Windows.Forms.DockStyle.Fill
		Me.nudPlace.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudPlace.Location = New System.Drawing.Point(113, 3)
		Me.nudPlace.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
		Me.nudPlace.Name = "nudPlace"
		Me.nudPlace.Size = New System.Drawing.Size(69, 35)
		Me.nudPlace.TabIndex = 1
		'
		'ResultStatus641
		'
		Me.ResultStatus641.AllowTimePenalties = False
		Me.ResultStatus641.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ResultStatus641.Location = New System.Drawing.Point(248, 3)
		Me.ResultStatus641.Name = "ResultStatus641"
		Me.tlpMain.SetRowSpan(Me.ResultStatus641, 7)
		Me.ResultStatus641.Size = New System.Drawing.Size(525, 449)
		Me.ResultStatus641.Status64 = 0
		Me.ResultStatus641.TabIndex = 9
		'
		'labLaps
		'
		Me.labLaps.AutoSize = True
		Me.labLaps.Dock = System.Windows.Forms.DockStyle.Right
		Me.labLaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.labLaps.Location = New System.Drawing.Point(136, 290)
		Me.labLaps.Name = "labLaps"
		Me.labLaps.Size = New System.Drawing.Size(46, 30)
		Me.labLaps.TabIndex = 6
		Me.labLaps.Text = "Laps:"
		Me.labLaps.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'nudLaps
		'
		Me.nudLaps.Dock = System.Windows.Forms.DockStyle.Fill
		Me.nudLaps.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.nudLaps.Location = New System.Drawing.Point(188, 293)
		Me.nudLaps.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
		Me.nudLaps.Name = "nudLaps"
		Me.nudLaps.Size = New System.Drawing.Size(54, 26)
		Me.nudLaps.TabIndex = 7
		'
		'txtNotes
		'
		Me.tlpMain.SetColumnSpan(Me.txtNotes, 3)
		Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtNotes.Location = New System.Drawing.Point(3, 323)
		Me.txtNotes.Multiline = True
		Me.txtNotes.Name = "txtNotes"
		Me.txtNotes.Size = New System.Drawing.Size(239, 89)
		Me.txtNotes.TabIndex = 8
		'
		'txtEqual
		'
		Me.txtEqual.Enabled = False
		Me.txtEqual.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtEqual.Location = New System.Drawing.Point(188, 3)
		Me.txtEqual.Name = "txtEqual"
		Me.txtEqual.ReadOnly = True
		Me.txtEqual.Size = New System.Drawing.Size(34, 35)
		Me.txtEqual.TabIndex = 2
		Me.txtEqual.Text = "="
		Me.txtEqual.Visible = False
		'
		'RendalorDateTimePicker1
		'
		Me.RendalorDateTimePicker1.BackColor = System.Drawing.Color.Transparent
		Me.RendalorDateTimePicker1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tlpMain.SetColumnSpan(Me.RendalorDateTimePicker1, 3)
		Me.RendalorDateTimePicker1.DateTime = New Date(0)
		Me.RendalorDateTimePicker1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.RendalorDateTimePicker1.Location = New System.Drawing.Point(3, 43)
		Me.RendalorDateTimePicker1.MaxdateTime = New Date(2099, 1, 31, 0, 0, 0, 0)
		Me.RendalorDateTimePicker1.MinDateTime = New Date(1900, 1, 1, 0, 0, 0, 0)
		Me.RendalorDateTimePicker1.Name = "RendalorDateTimePicker1"
		Me.RendalorDateTimePicker1.Size = New System.Drawing.Size(239, 224)
		Me.RendalorDateTimePicker1.StopWatchStartTime = New Date(0)
		Me.RendalorDateTimePicker1.TabIndex = 3
		Me.RendalorDateTimePicker1.UseStopWatch = False
		'
		'labNotes
		'
		Me.labNotes.AutoSize = True
		Me.labNotes.Dock = System.Windows.Forms.DockStyle.Fill
		Me.labNotes.Location = New System.Drawing.Point(3, 290)
		Me.labNotes.Name = "labNotes"
		Me.labNotes.Size = New System.Drawing.Size(104, 30)
		Me.labNotes.TabIndex = 5
		Me.labNotes.Text = "Notes"
		Me.labNotes.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'labTimeLimit
		'
		Me.labTimeLimit.AutoSize = True
		Me.labTimeLimit.Location = New System.Drawing.Point(3, 270)
		Me.labTimeLimit.Name = "labTimeLimit"
		Me.labTimeLimit.Size = New System.Drawing.Size(62, 13)
		Me.labTimeLimit.TabIndex = 4
		Me.labTimeLimit.Text = "Time limit ..."
		Me.labTimeLimit.Visible = False
		'
		'labGuestHelm
		'
		Me.labGuestHelm.AutoSize = True
		Me.labGuestHelm.Dock = System.Windows.Forms.DockStyle.Fill
		Me.labGuestHelm.Location = New System.Drawing.Point(3, 415)
		Me.labGuestHelm.Name = "labGuestHelm"
		Me.labGuestHelm.Size = New System.Drawing.Size(104, 20)
		Me.labGuestHelm.TabIndex = 10
		Me.labGuestHelm.Text = "Guest helm"
		'
		'labGuestCrew
		'
		Me.labGuestCrew.AutoSize = True
		Me.labGuestCrew.Dock = System.Windows.Forms.DockStyle.Fill
		Me.labGuestCrew.Location = New System.Drawing.Point(3, 435)
		Me.labGuestCrew.Name = "labGuestCrew"
		Me.labGuestCrew.Size = New System.Drawing.Size(104, 20)
		Me.labGuestCrew.TabIndex = 11
		Me.labGuestCrew.Text = "Guest crew"
		'
		'txtGuestHelm
		'
		Me.tlpMain.SetColumnSpan(Me.txtGuestHelm, 2)
		Me.txtGuestHelm.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtGuestHelm.Location = New System.Drawing.Point(113, 418)
		Me.txtGuestHelm.Name = "txtGuestHelm"
		Me.txtGuestHelm.Size = New System.Drawing.Size(129, 20)
		Me.txtGuestHelm.TabIndex = 12
		'
		'txtGuestCrew
		'
		Me.tlpMain.SetColumnSpan(Me.txtGuestCrew, 2)
		Me.txtGuestCrew.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtGuestCrew.Location = New System.Drawing.Point(113, 438)
		Me.txtGuestCrew.Name = "txtGuestCrew"
		Me.txtGuestCrew.Size = New System.Drawing.Size(129, 20)
		Me.txtGuestCrew.TabIndex = 13
		'
		'ResultControl
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.Controls.Add(Me.tlpMain)
		Me.Name = "ResultControl"
		Me.Size = New System.Drawing.Size(776, 455)
		Me.tlpMain.ResumeLayout(False)
		Me.tlpMain.PerformLayout()
		CType(Me.nudPlace, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudLaps, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labPlace As System.Windows.Forms.Label
    Friend WithEvents nudPlace As System.Windows.Forms.NumericUpDown
    Friend WithEvents ResultStatus641 As RENDALOR.UserControls.ResultStatus64
    Friend WithEvents labLaps As System.Windows.Forms.Label
    Friend WithEvents nudLaps As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtEqual As System.Windows.Forms.TextBox
    Friend WithEvents RendalorDateTimePicker1 As RendalorDateTimePicker
    Friend WithEvents labNotes As System.Windows.Forms.Label
    Friend WithEvents labTimeLimit As System.Windows.Forms.Label
    Friend WithEvents labGuestHelm As System.Windows.Forms.Label
    Friend WithEvents labGuestCrew As System.Windows.Forms.Label
    Friend WithEvents txtGuestHelm As System.Windows.Forms.TextBox
    Friend WithEvents txtGuestCrew As System.Windows.Forms.TextBox

End Class
