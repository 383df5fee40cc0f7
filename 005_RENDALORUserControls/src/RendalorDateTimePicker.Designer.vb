<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RendalorDateTimePicker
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
        Me.Calendar = New System.Windows.Forms.MonthCalendar
        Me.mtbHours = New System.Windows.Forms.MaskedTextBox
        Me.labColon1 = New System.Windows.Forms.Label
        Me.labColon2 = New System.Windows.Forms.Label
        Me.mtbMinutes = New System.Windows.Forms.MaskedTextBox
        Me.mtbSeconds = New System.Windows.Forms.MaskedTextBox
        Me.labHours = New System.Windows.Forms.Label
        Me.labMins = New System.Windows.Forms.Label
        Me.labSeconds = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Calendar
        '
        Me.Calendar.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.Calendar.Location = New System.Drawing.Point(5, 57)
        Me.Calendar.Margin = New System.Windows.Forms.Padding(5)
        Me.Calendar.MaxSelectionCount = 1
        Me.Calendar.Name = "Calendar"
        Me.Calendar.ShowToday = False
        Me.Calendar.ShowTodayCircle = False
        Me.Calendar.TabIndex = 8
        Me.Calendar.TabStop = False
        '
        'mtbHours
        '
        Me.mtbHours.BeepOnError = True
        Me.mtbHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbHours.Location = New System.Drawing.Point(7, 20)
        Me.mtbHours.Mask = "00"
        Me.mtbHours.Name = "mtbHours"
        Me.mtbHours.Size = New System.Drawing.Size(36, 31)
        Me.mtbHours.TabIndex = 3
        Me.mtbHours.Text = "00"
        '
        'labColon1
        '
        Me.labColon1.AutoSize = True
        Me.labColon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labColon1.Location = New System.Drawing.Point(50, 23)
        Me.labColon1.Name = "labColon1"
        Me.labColon1.Size = New System.Drawing.Size(19, 25)
        Me.labColon1.TabIndex = 4
        Me.labColon1.Text = ":"
        '
        'labColon2
        '
        Me.labColon2.AutoSize = True
        Me.labColon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labColon2.Location = New System.Drawing.Point(119, 23)
        Me.labColon2.Name = "labColon2"
        Me.labColon2.Size = New System.Drawing.Size(19, 25)
        Me.labColon2.TabIndex = 6
        Me.labColon2.Text = ":"
        '
        'mtbMinutes
        '
        Me.mtbMinutes.BeepOnError = True
        Me.mtbMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbMinutes.Location = New System.Drawing.Point(76, 20)
        Me.mtbMinutes.Mask = "00"
        Me.mtbMinutes.Name = "mtbMinutes"
        Me.mtbMinutes.Size = New System.Drawing.Size(36, 31)
        Me.mtbMinutes.TabIndex = 5
        Me.mtbMinutes.Text = "00"
        '
        'mtbSeconds
        '
        Me.mtbSeconds.BeepOnError = True
        Me.mtbSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtbSeconds.Location = New System.Drawing.Point(145, 20)
        Me.mtbSeconds.Mask = "00"
        Me.mtbSeconds.Name = "mtbSeconds"
        Me.mtbSeconds.Size = New System.Drawing.Size(36, 31)
        Me.mtbSeconds.TabIndex = 7
        Me.mtbSeconds.Text = "00"
        '
        'labHours
        '
        Me.labHours.AutoSize = True
        Me.labHours.Location = New System.Drawing.Point(5, 4)
        Me.labHours.Name = "labHours"
        Me.labHours.Size = New System.Drawing.Size(35, 13)
        Me.labHours.TabIndex = 0
        Me.labHours.Text = "Hours"
        '
        'labMins
        '
        Me.labMins.AutoSize = True
        Me.labMins.Location = New System.Drawing.Point(77, 4)
        Me.labMins.Name = "labMins"
        Me.labMins.Size = New System.Drawing.Size(29, 13)
        Me.labMins.TabIndex = 1
        Me.labMins.Text = "Mins"
        '
        'labSeconds
        '
        Me.labSeconds.AutoSize = True
        Me.labSeconds.Location = New System.Drawing.Point(142, 4)
        Me.labSeconds.Name = "labSeconds"
        Me.labSeconds.Size = New System.Drawing.Size(31, 13)
        Me.labSeconds.TabIndex = 2
        Me.labSeconds.Text = "Secs"
        '
        'RendalorDateTimePicker
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.labSeconds)
        Me.Controls.Add(Me.labMins)
        Me.Controls.Add(Me.labHours)
        Me.Controls.Add(Me.mtbSeconds)
        Me.Controls.Add(Me.labColon2)
        Me.Controls.Add(Me.mtbMinutes)
        Me.Controls.Add(Me.labColon1)
        Me.Controls.Add(Me.mtbHours)
        Me.Controls.Add(Me.Calendar)
        Me.Name = "RendalorDateTimePicker"
        Me.Size = New System.Drawing.Size(188, 217)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Calendar As System.Windows.Forms.MonthCalendar
    Private WithEvents mtbHours As System.Windows.Forms.MaskedTextBox
    Private WithEvents mtbMinutes As System.Windows.Forms.MaskedTextBox
    Private WithEvents mtbSeconds As System.Windows.Forms.MaskedTextBox
    Private WithEvents labColon1 As System.Windows.Forms.Label
    Private WithEvents labColon2 As System.Windows.Forms.Label
    Private WithEvents labHours As System.Windows.Forms.Label
    Private WithEvents labMins As System.Windows.Forms.Label
    Private WithEvents labSeconds As System.Windows.Forms.Label

End Class
