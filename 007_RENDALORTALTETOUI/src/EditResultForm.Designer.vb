<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditResultForm
    Inherits MDIChildBaseForm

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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.labSailNo = New System.Windows.Forms.Label()
        Me.txtSailNo = New System.Windows.Forms.TextBox()
        Me.labBowNo = New System.Windows.Forms.Label()
        Me.txtBowNo = New System.Windows.Forms.TextBox()
        Me.labClass = New System.Windows.Forms.Label()
        Me.txtClass = New System.Windows.Forms.TextBox()
        Me.labBoat = New System.Windows.Forms.Label()
        Me.labSeries = New System.Windows.Forms.Label()
        Me.txtBoat = New System.Windows.Forms.TextBox()
        Me.txtSeries = New System.Windows.Forms.TextBox()
        Me.labStart = New System.Windows.Forms.Label()
        Me.txtStart = New System.Windows.Forms.TextBox()
        Me.ResultControl1 = New RENDALOR.UserControls.ResultControl()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.labSailNo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSailNo, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.labBowNo, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBowNo, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.labClass, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtClass, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.labBoat, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.labSeries, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBoat, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSeries, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.labStart, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStart, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ResultControl1, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(963, 593)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'labSailNo
        '
        Me.labSailNo.AutoSize = True
        Me.labSailNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSailNo.Enabled = False
        Me.labSailNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSailNo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labSailNo.Location = New System.Drawing.Point(3, 0)
        Me.labSailNo.Name = "labSailNo"
        Me.labSailNo.Size = New System.Drawing.Size(114, 40)
        Me.labSailNo.TabIndex = 0
        Me.labSailNo.Text = "Sail No:"
        Me.labSailNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSailNo
        '
        Me.txtSailNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSailNo.Enabled = False
        Me.txtSailNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSailNo.Location = New System.Drawing.Point(123, 3)
        Me.txtSailNo.Name = "txtSailNo"
        Me.txtSailNo.ReadOnly = True
        Me.txtSailNo.Size = New System.Drawing.Size(355, 35)
        Me.txtSailNo.TabIndex = 1
        Me.txtSailNo.TabStop = False
        '
        'labBowNo
        '
        Me.labBowNo.AutoSize = True
        Me.labBowNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBowNo.Enabled = False
        Me.labBowNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBowNo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBowNo.Location = New System.Drawing.Point(484, 0)
        Me.labBowNo.Name = "labBowNo"
        Me.labBowNo.Size = New System.Drawing.Size(114, 40)
        Me.labBowNo.TabIndex = 2
        Me.labBowNo.Text = "Bow No:"
        Me.labBowNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBowNo
        '
        Me.txtBowNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBowNo.Enabled = False
        Me.txtBowNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBowNo.Location = New System.Drawing.Point(604, 3)
        Me.txtBowNo.Name = "txtBowNo"
        Me.txtBowNo.ReadOnly = True
        Me.txtBowNo.Size = New System.Drawing.Size(356, 35)
        Me.txtBowNo.TabIndex = 3
        Me.txtBowNo.TabStop = False
        '
        'labClass
        '
        Me.labClass.AutoSize = True
        Me.labClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClass.Enabled = False
        Me.labClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labClass.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labClass.Location = New System.Drawing.Point(3, 40)
        Me.labClass.Name = "labClass"
        Me.labClass.Size = New System.Drawing.Size(114, 40)
        Me.labClass.TabIndex = 4
        Me.labClass.Text = "Class:"
        Me.labClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtClass
        '
        Me.txtClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClass.Enabled = False
        Me.txtClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClass.Location = New System.Drawing.Point(123, 43)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.ReadOnly = True
        Me.txtClass.Size = New System.Drawing.Size(355, 35)
        Me.txtClass.TabIndex = 5
        Me.txtClass.TabStop = False
        '
        'labBoat
        '
        Me.labBoat.AutoSize = True
        Me.labBoat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBoat.Enabled = False
        Me.labBoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBoat.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBoat.Location = New System.Drawing.Point(484, 40)
        Me.labBoat.Name = "labBoat"
        Me.labBoat.Size = New System.Drawing.Size(114, 40)
        Me.labBoat.TabIndex = 6
        Me.labBoat.Text = "Boat:"
        Me.labBoat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labSeries
        '
        Me.labSeries.AutoSize = True
        Me.labSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSeries.Enabled = False
        Me.labSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSeries.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labSeries.Location = New System.Drawing.Point(3, 80)
        Me.labSeries.Name = "labSeries"
        Me.labSeries.Size = New System.Drawing.Size(114, 40)
        Me.labSeries.TabIndex = 8
        Me.labSeries.Text = "Series:"
        Me.labSeries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBoat
        '
        Me.txtBoat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBoat.Enabled = False
        Me.txtBoat.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBoat.Location = New System.Drawing.Point(604, 43)
        Me.txtBoat.Name = "txtBoat"
        Me.txtBoat.ReadOnly = True
        Me.txtBoat.Size = New System.Drawing.Size(356, 35)
        Me.txtBoat.TabIndex = 7
        Me.txtBoat.TabStop = False
        '
        'txtSeries
        '
        Me.txtSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeries.Enabled = False
        Me.txtSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeries.Location = New System.Drawing.Point(123, 83)
        Me.txtSeries.Name = "txtSeries"
        Me.txtSeries.ReadOnly = True
        Me.txtSeries.Size = New System.Drawing.Size(355, 35)
        Me.txtSeries.TabIndex = 9
        Me.txtSeries.TabStop = False
        '
        'labStart
        '
        Me.labStart.AutoSize = True
        Me.labStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labStart.Enabled = False
        Me.labStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStart.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labStart.Location = New System.Drawing.Point(484, 80)
        Me.labStart.Name = "labStart"
        Me.labStart.Size = New System.Drawing.Size(114, 40)
        Me.labStart.TabIndex = 10
        Me.labStart.Text = "Start:"
        Me.labStart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStart
        '
        Me.txtStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStart.Enabled = False
        Me.txtStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStart.Location = New System.Drawing.Point(604, 83)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.ReadOnly = True
        Me.txtStart.Size = New System.Drawing.Size(356, 35)
        Me.txtStart.TabIndex = 11
        Me.txtStart.TabStop = False
        '
        'ResultControl1
        '
        Me.ResultControl1.AllowPlaceEdit = False
        Me.TableLayoutPanel1.SetColumnSpan(Me.ResultControl1, 4)
        Me.ResultControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultControl1.FinishTime = New Date(CType(0, Long))
        Me.ResultControl1.GuestCrew = ""
        Me.ResultControl1.GuestHelm = ""
        Me.ResultControl1.Laps = 0
        Me.ResultControl1.LatestFinishTime = New Date(CType(0, Long))
        Me.ResultControl1.Location = New System.Drawing.Point(3, 123)
        Me.ResultControl1.MaxPlaceAllowed = 9999
        Me.ResultControl1.Name = "ResultControl1"
        Me.ResultControl1.Notes = ""
        Me.ResultControl1.ShowFinishTime = False
        Me.ResultControl1.ShowLaps = False
        Me.ResultControl1.Size = New System.Drawing.Size(957, 467)
        Me.ResultControl1.StartTime = New Date(CType(0, Long))
        Me.ResultControl1.Status64 = CType(0, Long)
        Me.ResultControl1.TabIndex = 12
        Me.ResultControl1.TimeLimit = New Date(9999, 12, 31, 23, 59, 59, 999)
        Me.ResultControl1.UseStopWatch = False
        '
        'EditResultForm
        '
        Me.CancelButton = Me.btnBaselineRight
        Me.ClientSize = New System.Drawing.Size(963, 618)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "EditResultForm"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labSailNo As System.Windows.Forms.Label
    Friend WithEvents txtSailNo As System.Windows.Forms.TextBox
    Friend WithEvents labBowNo As System.Windows.Forms.Label
    Friend WithEvents txtBowNo As System.Windows.Forms.TextBox
    Friend WithEvents labClass As System.Windows.Forms.Label
    Friend WithEvents txtClass As System.Windows.Forms.TextBox
    Friend WithEvents labBoat As System.Windows.Forms.Label
    Friend WithEvents labSeries As System.Windows.Forms.Label
    Friend WithEvents txtBoat As System.Windows.Forms.TextBox
    Friend WithEvents txtSeries As System.Windows.Forms.TextBox
    Friend WithEvents labStart As System.Windows.Forms.Label
    Friend WithEvents txtStart As System.Windows.Forms.TextBox
    Friend WithEvents ResultControl1 As RENDALOR.UserControls.ResultControl
End Class
