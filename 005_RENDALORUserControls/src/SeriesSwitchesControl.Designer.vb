<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeriesSwitchesControl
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
        Me.gbShowDNC = New System.Windows.Forms.GroupBox
        Me.rbDNCInClass = New System.Windows.Forms.RadioButton
        Me.rbDNCInSeries = New System.Windows.Forms.RadioButton
        Me.cbALR = New System.Windows.Forms.CheckBox
        Me.cbHcapCanVary = New System.Windows.Forms.CheckBox
        Me.cbShowBoatName = New System.Windows.Forms.CheckBox
        Me.cbShowOwner = New System.Windows.Forms.CheckBox
        Me.cbShowHelm = New System.Windows.Forms.CheckBox
        Me.cbShowCrew = New System.Windows.Forms.CheckBox
        Me.cbShowType = New System.Windows.Forms.CheckBox
        Me.cbShowClub = New System.Windows.Forms.CheckBox
        Me.cbShowBow = New System.Windows.Forms.CheckBox
        Me.cbShowFullText = New System.Windows.Forms.CheckBox
        Me.cbShowSelFlags = New System.Windows.Forms.CheckBox
        Me.cbMarkProvisional = New System.Windows.Forms.CheckBox
        Me.tlpMain.SuspendLayout()
        Me.gbShowDNC.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.gbShowDNC, 0, 12)
        Me.tlpMain.Controls.Add(Me.cbALR, 0, 0)
        Me.tlpMain.Controls.Add(Me.cbHcapCanVary, 0, 1)
        Me.tlpMain.Controls.Add(Me.cbShowBoatName, 0, 2)
        Me.tlpMain.Controls.Add(Me.cbShowOwner, 0, 3)
        Me.tlpMain.Controls.Add(Me.cbShowHelm, 0, 4)
        Me.tlpMain.Controls.Add(Me.cbShowCrew, 0, 5)
        Me.tlpMain.Controls.Add(Me.cbShowType, 0, 6)
        Me.tlpMain.Controls.Add(Me.cbShowClub, 0, 7)
        Me.tlpMain.Controls.Add(Me.cbShowBow, 0, 8)
        Me.tlpMain.Controls.Add(Me.cbShowFullText, 0, 9)
        Me.tlpMain.Controls.Add(Me.cbShowSelFlags, 0, 10)
        Me.tlpMain.Controls.Add(Me.cbMarkProvisional, 0, 11)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 13
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpMain.Size = New System.Drawing.Size(184, 387)
        Me.tlpMain.TabIndex = 0
        '
        'gbShowDNC
        '
        Me.gbShowDNC.Controls.Add(Me.rbDNCInClass)
        Me.gbShowDNC.Controls.Add(Me.rbDNCInSeries)
        Me.gbShowDNC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbShowDNC.Location = New System.Drawing.Point(1, 337)
        Me.gbShowDNC.Margin = New System.Windows.Forms.Padding(1)
        Me.gbShowDNC.Name = "gbShowDNC"
        Me.gbShowDNC.Padding = New System.Windows.Forms.Padding(1)
        Me.gbShowDNC.Size = New System.Drawing.Size(182, 49)
        Me.gbShowDNC.TabIndex = 12
        Me.gbShowDNC.TabStop = False
        Me.gbShowDNC.Text = "Show DNC boats in race results"
        '
        'rbDNCInClass
        '
        Me.rbDNCInClass.AutoSize = True
        Me.rbDNCInClass.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbDNCInClass.Location = New System.Drawing.Point(1, 31)
        Me.rbDNCInClass.Name = "rbDNCInClass"
        Me.rbDNCInClass.Size = New System.Drawing.Size(180, 17)
        Me.rbDNCInClass.TabIndex = 2
        Me.rbDNCInClass.Text = "Those in class"
        Me.rbDNCInClass.UseVisualStyleBackColor = True
        '
        'rbDNCInSeries
        '
        Me.rbDNCInSeries.AutoSize = True
        Me.rbDNCInSeries.Checked = True
        Me.rbDNCInSeries.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbDNCInSeries.Location = New System.Drawing.Point(1, 14)
        Me.rbDNCInSeries.Name = "rbDNCInSeries"
        Me.rbDNCInSeries.Size = New System.Drawing.Size(180, 17)
        Me.rbDNCInSeries.TabIndex = 1
        Me.rbDNCInSeries.TabStop = True
        Me.rbDNCInSeries.Text = "Those in series"
        Me.rbDNCInSeries.UseVisualStyleBackColor = True
        '
        'cbALR
        '
        Me.cbALR.AutoSize = True
        Me.cbALR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbALR.Location = New System.Drawing.Point(1, 1)
        Me.cbALR.Margin = New System.Windows.Forms.Padding(1)
        Me.cbALR.Name = "cbALR"
        Me.cbALR.Size = New System.Drawing.Size(182, 26)
        Me.cbALR.TabIndex = 0
        Me.cbALR.Text = "Average lap racing"
        Me.cbALR.UseVisualStyleBackColor = True
        '
        'cbHcapCanVary
        '
        Me.cbHcapCanVary.AutoSize = True
        Me.cbHcapCanVary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbHcapCanVary.Location = New System.Drawing.Point(1, 29)
        Me.cbHcapCanVary.Margin = New System.Windows.Forms.Padding(1)
        Me.cbHcapCanVary.Name = "cbHcapCanVary"
        Me.cbHcapCanVary.Size = New System.Drawing.Size(182, 26)
        Me.cbHcapCanVary.TabIndex = 1
        Me.cbHcapCanVary.Text = "Handicap can vary"
        Me.cbHcapCanVary.UseVisualStyleBackColor = True
        '
        'cbShowBoatName
        '
        Me.cbShowBoatName.AutoSize = True
        Me.cbShowBoatName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowBoatName.Location = New System.Drawing.Point(1, 57)
        Me.cbShowBoatName.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowBoatName.Name = "cbShowBoatName"
        Me.cbShowBoatName.Size = New System.Drawing.Size(182, 26)
        Me.cbShowBoatName.TabIndex = 2
        Me.cbShowBoatName.Text = "Show name of boat"
        Me.cbShowBoatName.UseVisualStyleBackColor = True
        '
        'cbShowOwner
        '
        Me.cbShowOwner.AutoSize = True
        Me.cbShowOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowOwner.Location = New System.Drawing.Point(1, 85)
        Me.cbShowOwner.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowOwner.Name = "cbShowOwner"
        Me.cbShowOwner.Size = New System.Drawing.Size(182, 26)
        Me.cbShowOwner.TabIndex = 3
        Me.cbShowOwner.Text = "Show name of owner"
        Me.cbShowOwner.UseVisualStyleBackColor = True
        '
        'cbShowHelm
        '
        Me.cbShowHelm.AutoSize = True
        Me.cbShowHelm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowHelm.Location = New System.Drawing.Point(1, 113)
        Me.cbShowHelm.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowHelm.Name = "cbShowHelm"
        Me.cbShowHelm.Size = New System.Drawing.Size(182, 26)
        Me.cbShowHelm.TabIndex = 4
        Me.cbShowHelm.Text = "Show name of helm"
        Me.cbShowHelm.UseVisualStyleBackColor = True
        '
        'cbShowCrew
        '
        Me.cbShowCrew.AutoSize = True
        Me.cbShowCrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowCrew.Location = New System.Drawing.Point(1, 141)
        Me.cbShowCrew.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowCrew.Name = "cbShowCrew"
        Me.cbShowCrew.Size = New System.Drawing.Size(182, 26)
        Me.cbShowCrew.TabIndex = 5
        Me.cbShowCrew.Text = "Show crew name(s)"
        Me.cbShowCrew.UseVisualStyleBackColor = True
        '
        'cbShowType
        '
        Me.cbShowType.AutoSize = True
        Me.cbShowType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowType.Location = New System.Drawing.Point(1, 169)
        Me.cbShowType.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowType.Name = "cbShowType"
        Me.cbShowType.Size = New System.Drawing.Size(182, 26)
        Me.cbShowType.TabIndex = 6
        Me.cbShowType.Text = "Show type of boat"
        Me.cbShowType.UseVisualStyleBackColor = True
        '
        'cbShowClub
        '
        Me.cbShowClub.AutoSize = True
        Me.cbShowClub.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowClub.Location = New System.Drawing.Point(1, 197)
        Me.cbShowClub.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowClub.Name = "cbShowClub"
        Me.cbShowClub.Size = New System.Drawing.Size(182, 26)
        Me.cbShowClub.TabIndex = 7
        Me.cbShowClub.Text = "Show name of club"
        Me.cbShowClub.UseVisualStyleBackColor = True
        '
        'cbShowBow
        '
        Me.cbShowBow.AutoSize = True
        Me.cbShowBow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowBow.Location = New System.Drawing.Point(1, 225)
        Me.cbShowBow.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowBow.Name = "cbShowBow"
        Me.cbShowBow.Size = New System.Drawing.Size(182, 26)
        Me.cbShowBow.TabIndex = 8
        Me.cbShowBow.Text = "Show bow number"
        Me.cbShowBow.UseVisualStyleBackColor = True
        '
        'cbShowFullText
        '
        Me.cbShowFullText.AutoSize = True
        Me.cbShowFullText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowFullText.Location = New System.Drawing.Point(1, 253)
        Me.cbShowFullText.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowFullText.Name = "cbShowFullText"
        Me.cbShowFullText.Size = New System.Drawing.Size(182, 26)
        Me.cbShowFullText.TabIndex = 9
        Me.cbShowFullText.Text = "Show full sail number"
        Me.cbShowFullText.UseVisualStyleBackColor = True
        '
        'cbShowSelFlags
        '
        Me.cbShowSelFlags.AutoSize = True
        Me.cbShowSelFlags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbShowSelFlags.Location = New System.Drawing.Point(1, 281)
        Me.cbShowSelFlags.Margin = New System.Windows.Forms.Padding(1)
        Me.cbShowSelFlags.Name = "cbShowSelFlags"
        Me.cbShowSelFlags.Size = New System.Drawing.Size(182, 26)
        Me.cbShowSelFlags.TabIndex = 10
        Me.cbShowSelFlags.Text = "Show selection flags"
        Me.cbShowSelFlags.UseVisualStyleBackColor = True
        '
        'cbMarkProvisional
        '
        Me.cbMarkProvisional.AutoSize = True
        Me.cbMarkProvisional.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbMarkProvisional.Location = New System.Drawing.Point(1, 309)
        Me.cbMarkProvisional.Margin = New System.Windows.Forms.Padding(1)
        Me.cbMarkProvisional.Name = "cbMarkProvisional"
        Me.cbMarkProvisional.Size = New System.Drawing.Size(182, 26)
        Me.cbMarkProvisional.TabIndex = 11
        Me.cbMarkProvisional.Text = "Mark provisional until validated"
        Me.cbMarkProvisional.UseVisualStyleBackColor = True
        '
        'SeriesSwitchesControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "SeriesSwitchesControl"
        Me.Size = New System.Drawing.Size(184, 387)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.gbShowDNC.ResumeLayout(False)
        Me.gbShowDNC.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Private WithEvents cbALR As System.Windows.Forms.CheckBox
    Private WithEvents cbHcapCanVary As System.Windows.Forms.CheckBox
    Private WithEvents cbShowBoatName As System.Windows.Forms.CheckBox
    Private WithEvents cbShowOwner As System.Windows.Forms.CheckBox
    Private WithEvents cbShowHelm As System.Windows.Forms.CheckBox
    Private WithEvents cbShowCrew As System.Windows.Forms.CheckBox
    Private WithEvents cbShowType As System.Windows.Forms.CheckBox
    Private WithEvents cbShowClub As System.Windows.Forms.CheckBox
    Private WithEvents cbShowBow As System.Windows.Forms.CheckBox
    Private WithEvents cbShowFullText As System.Windows.Forms.CheckBox
    Private WithEvents cbShowSelFlags As System.Windows.Forms.CheckBox
    Private WithEvents cbMarkProvisional As System.Windows.Forms.CheckBox
    Friend WithEvents gbShowDNC As System.Windows.Forms.GroupBox
    Friend WithEvents rbDNCInClass As System.Windows.Forms.RadioButton
    Friend WithEvents rbDNCInSeries As System.Windows.Forms.RadioButton

End Class
