<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ROAddBoatDialogue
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
        Me.labHeader = New System.Windows.Forms.Label
        Me.labExplanation = New System.Windows.Forms.Label
        Me.labBow = New System.Windows.Forms.Label
        Me.txtBow = New System.Windows.Forms.TextBox
        Me.labType = New System.Windows.Forms.Label
        Me.txtType = New System.Windows.Forms.TextBox
        Me.panLower.SuspendLayout()
        Me.tlpBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'panLower
        '
        Me.panLower.Controls.Add(Me.tlpBottom)
        Me.panLower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panLower.Location = New System.Drawing.Point(0, 0)
        Me.panLower.Name = "panLower"
        Me.panLower.Size = New System.Drawing.Size(703, 190)
        Me.panLower.TabIndex = 3
        '
        'tlpBottom
        '
        Me.tlpBottom.ColumnCount = 4
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpBottom.Controls.Add(Me.labSailText, 2, 2)
        Me.tlpBottom.Controls.Add(Me.txtSailText, 3, 2)
        Me.tlpBottom.Controls.Add(Me.labClass, 0, 2)
        Me.tlpBottom.Controls.Add(Me.labHandicap, 2, 5)
        Me.tlpBottom.Controls.Add(Me.txtHandicap, 3, 5)
        Me.tlpBottom.Controls.Add(Me.labBoatName, 2, 3)
        Me.tlpBottom.Controls.Add(Me.txtBoatName, 3, 3)
        Me.tlpBottom.Controls.Add(Me.labHelm, 0, 4)
        Me.tlpBottom.Controls.Add(Me.txtHelm, 1, 4)
        Me.tlpBottom.Controls.Add(Me.labCrew, 2, 4)
        Me.tlpBottom.Controls.Add(Me.txtCrew, 3, 4)
        Me.tlpBottom.Controls.Add(Me.txtClass, 1, 2)
        Me.tlpBottom.Controls.Add(Me.labHeader, 0, 0)
        Me.tlpBottom.Controls.Add(Me.labExplanation, 0, 1)
        Me.tlpBottom.Controls.Add(Me.labBow, 0, 5)
        Me.tlpBottom.Controls.Add(Me.txtBow, 1, 5)
        Me.tlpBottom.Controls.Add(Me.labType, 0, 3)
        Me.tlpBottom.Controls.Add(Me.txtType, 1, 3)
        Me.tlpBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBottom.Location = New System.Drawing.Point(0, 0)
        Me.tlpBottom.Name = "tlpBottom"
        Me.tlpBottom.RowCount = 6
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.00063!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.00063!))
        Me.tlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 24.99812!))
        Me.tlpBottom.Size = New System.Drawing.Size(703, 190)
        Me.tlpBottom.TabIndex = 0
        '
        'labSailText
        '
        Me.labSailText.AutoSize = True
        Me.labSailText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labSailText.Location = New System.Drawing.Point(339, 55)
        Me.labSailText.Name = "labSailText"
        Me.labSailText.Size = New System.Drawing.Size(114, 33)
        Me.labSailText.TabIndex = 0
        Me.labSailText.Text = "Full sail number"
        '
        'txtSailText
        '
        Me.txtSailText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSailText.Location = New System.Drawing.Point(459, 58)
        Me.txtSailText.MaxLength = 12
        Me.txtSailText.Name = "txtSailText"
        Me.txtSailText.Size = New System.Drawing.Size(241, 22)
        Me.txtSailText.TabIndex = 1
        '
        'labClass
        '
        Me.labClass.AutoSize = True
        Me.labClass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labClass.Location = New System.Drawing.Point(3, 55)
        Me.labClass.Name = "labClass"
        Me.labClass.Size = New System.Drawing.Size(84, 33)
        Me.labClass.TabIndex = 2
        Me.labClass.Text = "Class"
        '
        'labHandicap
        '
        Me.labHandicap.AutoSize = True
        Me.labHandicap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHandicap.Location = New System.Drawing.Point(339, 154)
        Me.labHandicap.Name = "labHandicap"
        Me.labHandicap.Size = New System.Drawing.Size(114, 36)
        Me.labHandicap.TabIndex = 4
        Me.labHandicap.Text = "Handicap"
        '
        'txtHandicap
        '
        Me.txtHandicap.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtHandicap.Location = New System.Drawing.Point(459, 157)
        Me.txtHandicap.MaxLength = 6
        Me.txtHandicap.Name = "txtHandicap"
        Me.txtHandicap.Size = New System.Drawing.Size(58, 22)
        Me.txtHandicap.TabIndex = 7
        Me.txtHandicap.Text = "1.000"
        '
        'labBoatName
        '
        Me.labBoatName.AutoSize = True
        Me.labBoatName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBoatName.Location = New System.Drawing.Point(339, 88)
        Me.labBoatName.Name = "labBoatName"
        Me.labBoatName.Size = New System.Drawing.Size(114, 33)
        Me.labBoatName.TabIndex = 6
        Me.labBoatName.Text = "Name of boat"
        '
        'txtBoatName
        '
        Me.txtBoatName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBoatName.Location = New System.Drawing.Point(459, 91)
        Me.txtBoatName.MaxLength = 50
        Me.txtBoatName.Name = "txtBoatName"
        Me.txtBoatName.Size = New System.Drawing.Size(241, 22)
        Me.txtBoatName.TabIndex = 3
        '
        'labHelm
        '
        Me.labHelm.AutoSize = True
        Me.labHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHelm.Location = New System.Drawing.Point(3, 121)
        Me.labHelm.Name = "labHelm"
        Me.labHelm.Size = New System.Drawing.Size(84, 33)
        Me.labHelm.TabIndex = 8
        Me.labHelm.Text = "Helm name"
        '
        'txtHelm
        '
        Me.txtHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelm.Location = New System.Drawing.Point(93, 124)
        Me.txtHelm.MaxLength = 50
        Me.txtHelm.Name = "txtHelm"
        Me.txtHelm.Size = New System.Drawing.Size(240, 22)
        Me.txtHelm.TabIndex = 4
        '
        'labCrew
        '
        Me.labCrew.AutoSize = True
        Me.labCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labCrew.Location = New System.Drawing.Point(339, 121)
        Me.labCrew.Name = "labCrew"
        Me.labCrew.Size = New System.Drawing.Size(114, 33)
        Me.labCrew.TabIndex = 10
        Me.labCrew.Text = "Crew name(s)"
        '
        'txtCrew
        '
        Me.txtCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCrew.Location = New System.Drawing.Point(459, 124)
        Me.txtCrew.MaxLength = 50
        Me.txtCrew.Name = "txtCrew"
        Me.txtCrew.Size = New System.Drawing.Size(241, 22)
        Me.txtCrew.TabIndex = 5
        '
        'txtClass
        '
        Me.txtClass.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtClass.Enabled = False
        Me.txtClass.Location = New System.Drawing.Point(93, 58)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.ReadOnly = True
        Me.txtClass.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtClass.Size = New System.Drawing.Size(240, 22)
        Me.txtClass.TabIndex = 0
        Me.txtClass.TabStop = False
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.tlpBottom.SetColumnSpan(Me.labHeader, 4)
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(3, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(697, 24)
        Me.labHeader.TabIndex = 12
        Me.labHeader.Text = "Header ..."
        Me.labHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'labExplanation
        '
        Me.labExplanation.AutoSize = True
        Me.tlpBottom.SetColumnSpan(Me.labExplanation, 4)
        Me.labExplanation.Location = New System.Drawing.Point(3, 35)
        Me.labExplanation.Name = "labExplanation"
        Me.labExplanation.Size = New System.Drawing.Size(468, 16)
        Me.labExplanation.TabIndex = 13
        Me.labExplanation.Text = "Note: the sailing administrator will review this boat when he or she next logs on" & _
            "."
        '
        'labBow
        '
        Me.labBow.AutoSize = True
        Me.labBow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labBow.Location = New System.Drawing.Point(3, 154)
        Me.labBow.Name = "labBow"
        Me.labBow.Size = New System.Drawing.Size(84, 36)
        Me.labBow.TabIndex = 14
        Me.labBow.Text = "Bow number"
        '
        'txtBow
        '
        Me.txtBow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBow.Location = New System.Drawing.Point(93, 157)
        Me.txtBow.MaxLength = 8
        Me.txtBow.Name = "txtBow"
        Me.txtBow.Size = New System.Drawing.Size(240, 22)
        Me.txtBow.TabIndex = 6
        '
        'labType
        '
        Me.labType.AutoSize = True
        Me.labType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labType.Location = New System.Drawing.Point(3, 88)
        Me.labType.Name = "labType"
        Me.labType.Size = New System.Drawing.Size(84, 33)
        Me.labType.TabIndex = 16
        Me.labType.Text = "Type"
        '
        'txtType
        '
        Me.txtType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtType.Location = New System.Drawing.Point(93, 91)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(240, 22)
        Me.txtType.TabIndex = 2
        '
        'ROAddBoatDialogue
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(703, 223)
        Me.Controls.Add(Me.panLower)
        Me.Name = "ROAddBoatDialogue"
        Me.Text = "Add a new boat to the register"
        Me.Controls.SetChildIndex(Me.panLower, 0)
        Me.panLower.ResumeLayout(False)
        Me.tlpBottom.ResumeLayout(False)
        Me.tlpBottom.PerformLayout()
        Me.ResumeLayout(False)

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
    Friend WithEvents txtClass As System.Windows.Forms.TextBox
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents labExplanation As System.Windows.Forms.Label
    Friend WithEvents labBow As System.Windows.Forms.Label
    Friend WithEvents txtBow As System.Windows.Forms.TextBox
    Friend WithEvents labType As System.Windows.Forms.Label
    Friend WithEvents txtType As System.Windows.Forms.TextBox
End Class
