<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ROChosenBoatDialogue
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
        Me.components = New System.ComponentModel.Container
        Me.panLower = New System.Windows.Forms.Panel
        Me.tlpBottom = New System.Windows.Forms.TableLayoutPanel
        Me.labSailText = New System.Windows.Forms.Label
        Me.txtSailText = New System.Windows.Forms.TextBox
        Me.labClass = New System.Windows.Forms.Label
        Me.labHandicap = New System.Windows.Forms.Label
        Me.txtHandicap = New System.Windows.Forms.TextBox
        Me.labBoatName = New System.Windows.Forms.Label
        Me.txtBoatName = New System.Windows.Forms.TextBox
        Me.labHelm = New System.Windows.Forms.Label
        Me.txtHelm = New System.Windows.Forms.TextBox
        Me.labCrew = New System.Windows.Forms.Label
        Me.txtCrew = New System.Windows.Forms.TextBox
        Me.txtClass = New System.Windows.Forms.TextBox
        Me.labBow = New System.Windows.Forms.Label
        Me.txtBow = New System.Windows.Forms.TextBox
        Me.txtHeader = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panLower.SuspendLayout()
        Me.tlpBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'panLower
        '
        Me.panLower.Controls.Add(Me.tlpBottom)
        Me.panLower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panLower.Location = New System.Drawing.Point(0, 35)
        Me.panLower.Name = "panLower"
        Me.panLower.Size = New System.Drawing.Size(614, 118)
        Me.panLower.TabIndex = 4
        '
        'tlpBottom
        '
        Me.tlpBottom.ColumnCount = 4
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpBottom.Controls.Add(Me.labSailText, 2, 0)
        Me.tlpBottom.Controls.Add(Me.txtSailText, 3, 0)
        Me.tlpBottom.Controls.Add(Me.labClass, 0, 0)
        Me.tlpBottom.Controls.Add(Me.labHandicap, 0, 1)
        Me.tlpBottom.Controls.Add(Me.txtHandicap, 1, 1)
        Me.tlpBottom.Controls.Add(Me.labBoatName, 2, 1)
        Me.tlpBottom.Controls.Add(Me.txtBoatName, 3, 1)
        Me.tlpBottom.Controls.Add(Me.labHelm, 0, 2)
        Me.tlpBottom.Controls.Add(Me.txtHelm, 1, 2)
        Me.tlpBottom.Controls.Add(Me.labCrew, 2, 2)
        Me.tlpBottom.Controls.Add(Me.txtCrew, 3, 2)
        Me.tlpBottom.Controls.Add(Me.txtClass, 1, 0)
        Me.tlpBottom.Controls.Add(Me.labBow, 0, 3)
        Me.tlpBottom.Controls.Add(Me.txtBow, 1, 3)
        Me.tlpBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBottom.Location = New System.Drawing.Point(0, 0)
        Me.tlpBottom.Name = "tlpBottom"
        Me.tlpBottom.RowCount = 4
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.99813!))
        Me.tlpBottom.Size = New System.Drawing.Size(614, 118)
        Me.tlpBottom.TabIndex = 0
        '
        'labSailText
        '
        Me.labSailText.AutoSize = True
        Me.labSailText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSailText.Location = New System.Drawing.Point(295, 0)
        Me.labSailText.Name = "labSailText"
        Me.labSailText.Size = New System.Drawing.Size(114, 29)
        Me.labSailText.TabIndex = 0
        Me.labSailText.Text = "Full sail number"
        Me.labSailText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSailText
        '
        Me.txtSailText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSailText.Enabled = False
        Me.txtSailText.Location = New System.Drawing.Point(415, 3)
        Me.txtSailText.MaxLength = 12
        Me.txtSailText.Name = "txtSailText"
        Me.txtSailText.ReadOnly = True
        Me.txtSailText.Size = New System.Drawing.Size(196, 22)
        Me.txtSailText.TabIndex = 1
        '
        'labClass
        '
        Me.labClass.AutoSize = True
        Me.labClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClass.Location = New System.Drawing.Point(3, 0)
        Me.labClass.Name = "labClass"
        Me.labClass.Size = New System.Drawing.Size(84, 29)
        Me.labClass.TabIndex = 2
        Me.labClass.Text = "Class"
        Me.labClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labHandicap
        '
        Me.labHandicap.AutoSize = True
        Me.labHandicap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHandicap.Location = New System.Drawing.Point(3, 29)
        Me.labHandicap.Name = "labHandicap"
        Me.labHandicap.Size = New System.Drawing.Size(84, 29)
        Me.labHandicap.TabIndex = 4
        Me.labHandicap.Text = "Handicap"
        Me.labHandicap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHandicap
        '
        Me.txtHandicap.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtHandicap.Enabled = False
        Me.txtHandicap.Location = New System.Drawing.Point(93, 32)
        Me.txtHandicap.MaxLength = 6
        Me.txtHandicap.Name = "txtHandicap"
        Me.txtHandicap.ReadOnly = True
        Me.txtHandicap.Size = New System.Drawing.Size(58, 22)
        Me.txtHandicap.TabIndex = 2
        Me.txtHandicap.Text = "1.000"
        '
        'labBoatName
        '
        Me.labBoatName.AutoSize = True
        Me.labBoatName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBoatName.Location = New System.Drawing.Point(295, 29)
        Me.labBoatName.Name = "labBoatName"
        Me.labBoatName.Size = New System.Drawing.Size(114, 29)
        Me.labBoatName.TabIndex = 6
        Me.labBoatName.Text = "Name of boat"
        Me.labBoatName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBoatName
        '
        Me.txtBoatName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBoatName.Enabled = False
        Me.txtBoatName.Location = New System.Drawing.Point(415, 32)
        Me.txtBoatName.MaxLength = 50
        Me.txtBoatName.Name = "txtBoatName"
        Me.txtBoatName.ReadOnly = True
        Me.txtBoatName.Size = New System.Drawing.Size(196, 22)
        Me.txtBoatName.TabIndex = 3
        '
        'labHelm
        '
        Me.labHelm.AutoSize = True
        Me.labHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHelm.Location = New System.Drawing.Point(3, 58)
        Me.labHelm.Name = "labHelm"
        Me.labHelm.Size = New System.Drawing.Size(84, 29)
        Me.labHelm.TabIndex = 8
        Me.labHelm.Text = "Helm name"
        Me.labHelm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHelm
        '
        Me.txtHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelm.Enabled = False
        Me.txtHelm.Location = New System.Drawing.Point(93, 61)
        Me.txtHelm.MaxLength = 50
        Me.txtHelm.Name = "txtHelm"
        Me.txtHelm.ReadOnly = True
        Me.txtHelm.Size = New System.Drawing.Size(196, 22)
        Me.txtHelm.TabIndex = 4
        '
        'labCrew
        '
        Me.labCrew.AutoSize = True
        Me.labCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labCrew.Location = New System.Drawing.Point(295, 58)
        Me.labCrew.Name = "labCrew"
        Me.labCrew.Size = New System.Drawing.Size(114, 29)
        Me.labCrew.TabIndex = 10
        Me.labCrew.Text = "Crew name(s)"
        Me.labCrew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCrew
        '
        Me.txtCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCrew.Enabled = False
        Me.txtCrew.Location = New System.Drawing.Point(415, 61)
        Me.txtCrew.MaxLength = 50
        Me.txtCrew.Name = "txtCrew"
        Me.txtCrew.ReadOnly = True
        Me.txtCrew.Size = New System.Drawing.Size(196, 22)
        Me.txtCrew.TabIndex = 5
        '
        'txtClass
        '
        Me.txtClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtClass.Enabled = False
        Me.txtClass.Location = New System.Drawing.Point(93, 3)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.ReadOnly = True
        Me.txtClass.Size = New System.Drawing.Size(196, 22)
        Me.txtClass.TabIndex = 11
        '
        'labBow
        '
        Me.labBow.AutoSize = True
        Me.labBow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBow.Location = New System.Drawing.Point(3, 87)
        Me.labBow.Name = "labBow"
        Me.labBow.Size = New System.Drawing.Size(84, 31)
        Me.labBow.TabIndex = 12
        Me.labBow.Text = "Bow number"
        Me.labBow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBow
        '
        Me.txtBow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBow.Enabled = False
        Me.txtBow.Location = New System.Drawing.Point(93, 90)
        Me.txtBow.Name = "txtBow"
        Me.txtBow.ReadOnly = True
        Me.txtBow.Size = New System.Drawing.Size(196, 22)
        Me.txtBow.TabIndex = 13
        '
        'txtHeader
        '
        Me.txtHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeader.Location = New System.Drawing.Point(0, 0)
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.ReadOnly = True
        Me.txtHeader.Size = New System.Drawing.Size(614, 35)
        Me.txtHeader.TabIndex = 6
        Me.txtHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ROChosenBoatDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(614, 186)
        Me.Controls.Add(Me.panLower)
        Me.Controls.Add(Me.txtHeader)
        Me.KeyPreview = True
        Me.Name = "ROChosenBoatDialogue"
        Me.Text = "Boat chosen"
        Me.Controls.SetChildIndex(Me.txtHeader, 0)
        Me.Controls.SetChildIndex(Me.panLower, 0)
        Me.panLower.ResumeLayout(False)
        Me.tlpBottom.ResumeLayout(False)
        Me.tlpBottom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panLower As System.Windows.Forms.Panel
    Friend WithEvents tlpBottom As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labSailText As System.Windows.Forms.Label
    Friend WithEvents txtSailText As System.Windows.Forms.TextBox
    Friend WithEvents labClass As System.Windows.Forms.Label
    Friend WithEvents labHandicap As System.Windows.Forms.Label
    Friend WithEvents txtHandicap As System.Windows.Forms.TextBox
    Friend WithEvents labBoatName As System.Windows.Forms.Label
    Friend WithEvents txtBoatName As System.Windows.Forms.TextBox
    Friend WithEvents labHelm As System.Windows.Forms.Label
    Friend WithEvents txtHelm As System.Windows.Forms.TextBox
    Friend WithEvents labCrew As System.Windows.Forms.Label
    Friend WithEvents txtCrew As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtClass As System.Windows.Forms.TextBox
    Friend WithEvents labBow As System.Windows.Forms.Label
    Friend WithEvents txtBow As System.Windows.Forms.TextBox
End Class
