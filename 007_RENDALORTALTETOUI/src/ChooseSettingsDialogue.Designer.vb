<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChooseSettingsDialogue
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
        Me.tlpSwitches = New System.Windows.Forms.TableLayoutPanel()
        Me.cbShowSailNumber = New System.Windows.Forms.CheckBox()
        Me.cbShowBoatName = New System.Windows.Forms.CheckBox()
        Me.cbShowOwner = New System.Windows.Forms.CheckBox()
        Me.cbShowHelm = New System.Windows.Forms.CheckBox()
        Me.cbShowCrew = New System.Windows.Forms.CheckBox()
        Me.cbShowType = New System.Windows.Forms.CheckBox()
        Me.cbShowClub = New System.Windows.Forms.CheckBox()
        Me.cbShowBow = New System.Windows.Forms.CheckBox()
        Me.cbShowSelFlags = New System.Windows.Forms.CheckBox()
        Me.cbShowConfig = New System.Windows.Forms.CheckBox()
        Me.cbShowEmail = New System.Windows.Forms.CheckBox()
        Me.cbShowBoatNotes = New System.Windows.Forms.CheckBox()
        Me.labInstructions = New System.Windows.Forms.Label()
        Me.cbShowPhone = New System.Windows.Forms.CheckBox()
        Me.tlpMain.SuspendLayout()
        Me.tlpSwitches.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpMain.Controls.Add(Me.tlpSwitches, 1, 0)
        Me.tlpMain.Controls.Add(Me.labInstructions, 0, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 1
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(346, 372)
        Me.tlpMain.TabIndex = 2
        '
        'tlpSwitches
        '
        Me.tlpSwitches.ColumnCount = 1
        Me.tlpSwitches.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSwitches.Controls.Add(Me.cbShowSailNumber, 0, 0)
        Me.tlpSwitches.Controls.Add(Me.cbShowBoatName, 0, 3)
        Me.tlpSwitches.Controls.Add(Me.cbShowOwner, 0, 6)
        Me.tlpSwitches.Controls.Add(Me.cbShowHelm, 0, 7)
        Me.tlpSwitches.Controls.Add(Me.cbShowCrew, 0, 8)
        Me.tlpSwitches.Controls.Add(Me.cbShowType, 0, 4)
        Me.tlpSwitches.Controls.Add(Me.cbShowClub, 0, 9)
        Me.tlpSwitches.Controls.Add(Me.cbShowBow, 0, 1)
        Me.tlpSwitches.Controls.Add(Me.cbShowSelFlags, 0, 2)
        Me.tlpSwitches.Controls.Add(Me.cbShowConfig, 0, 5)
        Me.tlpSwitches.Controls.Add(Me.cbShowEmail, 0, 10)
        Me.tlpSwitches.Controls.Add(Me.cbShowBoatNotes, 0, 11)
        Me.tlpSwitches.Controls.Add(Me.cbShowPhone, 0, 12)
        Me.tlpSwitches.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSwitches.Location = New System.Drawing.Point(141, 3)
        Me.tlpSwitches.Name = "tlpSwitches"
        Me.tlpSwitches.RowCount = 13
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692543!))
        Me.tlpSwitches.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.689466!))
        Me.tlpSwitches.Size = New System.Drawing.Size(202, 366)
        Me.tlpSwitches.TabIndex = 2
        '
        'cbShowSailNumber
        '
        Me.cbShowSailNumber.AutoSize = True
        Me.cbShowSailNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowSailNumber.Location = New System.Drawing.Point(1, 1)
        Me.cbShowSailNumber.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowSailNumber.Name = "cbShowSailNumber"
        Me.cbShowSailNumber.Size = New System.Drawing.Size(200, 26)
        Me.cbShowSailNumber.TabIndex = 14
        Me.cbShowSailNumber.Text = "Show sail number"
        Me.cbShowSailNumber.UseVisualStyleBackColor = True
        '
        'cbShowBoatName
        '
        Me.cbShowBoatName.AutoSize = True
        Me.cbShowBoatName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowBoatName.Location = New System.Drawing.Point(1, 85)
        Me.cbShowBoatName.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowBoatName.Name = "cbShowBoatName"
        Me.cbShowBoatName.Size = New System.Drawing.Size(200, 26)
        Me.cbShowBoatName.TabIndex = 2
        Me.cbShowBoatName.Text = "Show name of boat"
        Me.cbShowBoatName.UseVisualStyleBackColor = True
        '
        'cbShowOwner
        '
        Me.cbShowOwner.AutoSize = True
        Me.cbShowOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowOwner.Location = New System.Drawing.Point(1, 169)
        Me.cbShowOwner.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowOwner.Name = "cbShowOwner"
        Me.cbShowOwner.Size = New System.Drawing.Size(200, 26)
        Me.cbShowOwner.TabIndex = 3
        Me.cbShowOwner.Text = "Show name of owner"
        Me.cbShowOwner.UseVisualStyleBackColor = True
        '
        'cbShowHelm
        '
        Me.cbShowHelm.AutoSize = True
        Me.cbShowHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowHelm.Location = New System.Drawing.Point(1, 197)
        Me.cbShowHelm.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowHelm.Name = "cbShowHelm"
        Me.cbShowHelm.Size = New System.Drawing.Size(200, 26)
        Me.cbShowHelm.TabIndex = 4
        Me.cbShowHelm.Text = "Show name of helm"
        Me.cbShowHelm.UseVisualStyleBackColor = True
        '
        'cbShowCrew
        '
        Me.cbShowCrew.AutoSize = True
        Me.cbShowCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowCrew.Location = New System.Drawing.Point(1, 225)
        Me.cbShowCrew.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowCrew.Name = "cbShowCrew"
        Me.cbShowCrew.Size = New System.Drawing.Size(200, 26)
        Me.cbShowCrew.TabIndex = 5
        Me.cbShowCrew.Text = "Show crew name(s)"
        Me.cbShowCrew.UseVisualStyleBackColor = True
        '
        'cbShowType
        '
        Me.cbShowType.AutoSize = True
        Me.cbShowType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowType.Location = New System.Drawing.Point(1, 113)
        Me.cbShowType.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowType.Name = "cbShowType"
        Me.cbShowType.Size = New System.Drawing.Size(200, 26)
        Me.cbShowType.TabIndex = 6
        Me.cbShowType.Text = "Show type of boat"
        Me.cbShowType.UseVisualStyleBackColor = True
        '
        'cbShowClub
        '
        Me.cbShowClub.AutoSize = True
        Me.cbShowClub.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowClub.Location = New System.Drawing.Point(1, 253)
        Me.cbShowClub.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowClub.Name = "cbShowClub"
        Me.cbShowClub.Size = New System.Drawing.Size(200, 26)
        Me.cbShowClub.TabIndex = 7
        Me.cbShowClub.Text = "Show name of club"
        Me.cbShowClub.UseVisualStyleBackColor = True
        '
        'cbShowBow
        '
        Me.cbShowBow.AutoSize = True
        Me.cbShowBow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowBow.Location = New System.Drawing.Point(1, 29)
        Me.cbShowBow.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowBow.Name = "cbShowBow"
        Me.cbShowBow.Size = New System.Drawing.Size(200, 26)
        Me.cbShowBow.TabIndex = 8
        Me.cbShowBow.Text = "Show bow number"
        Me.cbShowBow.UseVisualStyleBackColor = True
        '
        'cbShowSelFlags
        '
        Me.cbShowSelFlags.AutoSize = True
        Me.cbShowSelFlags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowSelFlags.Location = New System.Drawing.Point(1, 57)
        Me.cbShowSelFlags.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowSelFlags.Name = "cbShowSelFlags"
        Me.cbShowSelFlags.Size = New System.Drawing.Size(200, 26)
        Me.cbShowSelFlags.TabIndex = 10
        Me.cbShowSelFlags.Text = "Show selection flags"
        Me.cbShowSelFlags.UseVisualStyleBackColor = True
        '
        'cbShowConfig
        '
        Me.cbShowConfig.AutoSize = True
        Me.cbShowConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowConfig.Location = New System.Drawing.Point(1, 141)
        Me.cbShowConfig.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowConfig.Name = "cbShowConfig"
        Me.cbShowConfig.Size = New System.Drawing.Size(200, 26)
        Me.cbShowConfig.TabIndex = 15
        Me.cbShowConfig.Text = "Show configuration"
        Me.cbShowConfig.UseVisualStyleBackColor = True
        '
        'cbShowEmail
        '
        Me.cbShowEmail.AutoSize = True
        Me.cbShowEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowEmail.Location = New System.Drawing.Point(1, 281)
        Me.cbShowEmail.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowEmail.Name = "cbShowEmail"
        Me.cbShowEmail.Size = New System.Drawing.Size(200, 26)
        Me.cbShowEmail.TabIndex = 16
        Me.cbShowEmail.Text = "Show email address(es)"
        Me.cbShowEmail.UseVisualStyleBackColor = True
        '
        'cbShowBoatNotes
        '
        Me.cbShowBoatNotes.AutoSize = True
        Me.cbShowBoatNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowBoatNotes.Location = New System.Drawing.Point(1, 309)
        Me.cbShowBoatNotes.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowBoatNotes.Name = "cbShowBoatNotes"
        Me.cbShowBoatNotes.Size = New System.Drawing.Size(200, 26)
        Me.cbShowBoatNotes.TabIndex = 17
        Me.cbShowBoatNotes.Text = "Show notes"
        Me.cbShowBoatNotes.UseVisualStyleBackColor = True
        '
        'labInstructions
        '
        Me.labInstructions.AutoSize = True
        Me.labInstructions.Location = New System.Drawing.Point(3, 0)
        Me.labInstructions.Name = "labInstructions"
        Me.labInstructions.Size = New System.Drawing.Size(127, 48)
        Me.labInstructions.TabIndex = 1
        Me.labInstructions.Text = "Choose which columns to show on the boat report"
        '
        'cbShowPhone
        '
        Me.cbShowPhone.AutoSize = True
        Me.cbShowPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowPhone.Location = New System.Drawing.Point(3, 339)
        Me.cbShowPhone.Name = "cbShowPhone"
        Me.cbShowPhone.Size = New System.Drawing.Size(196, 24)
        Me.cbShowPhone.TabIndex = 18
        Me.cbShowPhone.Text = "Show phone number"
        Me.cbShowPhone.UseVisualStyleBackColor = True
        '
        'ChooseSettingsDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(346, 405)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "ChooseSettingsDialogue"
        Me.Text = "Boat Register Output"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.tlpSwitches.ResumeLayout(False)
        Me.tlpSwitches.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labInstructions As System.Windows.Forms.Label
    Private WithEvents tlpSwitches As System.Windows.Forms.TableLayoutPanel
    Private WithEvents cbShowBoatName As System.Windows.Forms.CheckBox
    Private WithEvents cbShowOwner As System.Windows.Forms.CheckBox
    Private WithEvents cbShowHelm As System.Windows.Forms.CheckBox
    Private WithEvents cbShowCrew As System.Windows.Forms.CheckBox
    Private WithEvents cbShowType As System.Windows.Forms.CheckBox
    Private WithEvents cbShowClub As System.Windows.Forms.CheckBox
    Private WithEvents cbShowBow As System.Windows.Forms.CheckBox
    Private WithEvents cbShowSelFlags As System.Windows.Forms.CheckBox
    Private WithEvents cbShowSailNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowConfig As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowEmail As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowBoatNotes As System.Windows.Forms.CheckBox
    Friend WithEvents cbShowPhone As System.Windows.Forms.CheckBox
End Class
