<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WindControl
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
        Me.gbMain = New System.Windows.Forms.GroupBox()
        Me.nudMin = New System.Windows.Forms.NumericUpDown()
        Me.nudMax = New System.Windows.Forms.NumericUpDown()
        Me.rbNW = New System.Windows.Forms.RadioButton()
        Me.rbW = New System.Windows.Forms.RadioButton()
        Me.rbSW = New System.Windows.Forms.RadioButton()
        Me.rbSE = New System.Windows.Forms.RadioButton()
        Me.rbS = New System.Windows.Forms.RadioButton()
        Me.rbE = New System.Windows.Forms.RadioButton()
        Me.rbNE = New System.Windows.Forms.RadioButton()
        Me.rbN = New System.Windows.Forms.RadioButton()
        Me.rbVar = New System.Windows.Forms.RadioButton()
        Me.gbMain.SuspendLayout()
        CType(Me.nudMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbMain
        '
        Me.gbMain.Controls.Add(Me.nudMin)
        Me.gbMain.Controls.Add(Me.nudMax)
        Me.gbMain.Controls.Add(Me.rbNW)
        Me.gbMain.Controls.Add(Me.rbW)
        Me.gbMain.Controls.Add(Me.rbSW)
        Me.gbMain.Controls.Add(Me.rbSE)
        Me.gbMain.Controls.Add(Me.rbS)
        Me.gbMain.Controls.Add(Me.rbE)
        Me.gbMain.Controls.Add(Me.rbNE)
        Me.gbMain.Controls.Add(Me.rbN)
        Me.gbMain.Controls.Add(Me.rbVar)
        Me.gbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMain.Location = New System.Drawing.Point(0, 0)
        Me.gbMain.Name = "gbMain"
        Me.gbMain.Size = New System.Drawing.Size(239, 223)
        Me.gbMain.TabIndex = 0
        Me.gbMain.TabStop = False
        Me.gbMain.Text = "Wind ..."
        '
        'nudMin
        '
        Me.nudMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMin.Location = New System.Drawing.Point(111, 146)
        Me.nudMin.Name = "nudMin"
        Me.nudMin.Size = New System.Drawing.Size(36, 20)
        Me.nudMin.TabIndex = 6
        '
        'nudMax
        '
        Me.nudMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMax.Location = New System.Drawing.Point(111, 172)
        Me.nudMax.Name = "nudMax"
        Me.nudMax.Size = New System.Drawing.Size(36, 20)
        Me.nudMax.TabIndex = 8
        '
        'rbNW
        '
        Me.rbNW.AutoSize = True
        Me.rbNW.Location = New System.Drawing.Point(10, 199)
        Me.rbNW.Name = "rbNW"
        Me.rbNW.Size = New System.Drawing.Size(44, 17)
        Me.rbNW.TabIndex = 10
        Me.rbNW.TabStop = True
        Me.rbNW.Text = "NW"
        Me.rbNW.UseVisualStyleBackColor = True
        '
        'rbW
        '
        Me.rbW.AutoSize = True
        Me.rbW.Location = New System.Drawing.Point(10, 177)
        Me.rbW.Name = "rbW"
        Me.rbW.Size = New System.Drawing.Size(36, 17)
        Me.rbW.TabIndex = 9
        Me.rbW.TabStop = True
        Me.rbW.Text = "W"
        Me.rbW.UseVisualStyleBackColor = True
        '
        'rbSW
        '
        Me.rbSW.AutoSize = True
        Me.rbSW.Location = New System.Drawing.Point(10, 155)
        Me.rbSW.Name = "rbSW"
        Me.rbSW.Size = New System.Drawing.Size(43, 17)
        Me.rbSW.TabIndex = 7
        Me.rbSW.TabStop = True
        Me.rbSW.Text = "SW"
        Me.rbSW.UseVisualStyleBackColor = True
        '
        'rbSE
        '
        Me.rbSE.AutoSize = True
        Me.rbSE.Location = New System.Drawing.Point(10, 111)
        Me.rbSE.Name = "rbSE"
        Me.rbSE.Size = New System.Drawing.Size(39, 17)
        Me.rbSE.TabIndex = 4
        Me.rbSE.TabStop = True
        Me.rbSE.Text = "SE"
        Me.rbSE.UseVisualStyleBackColor = True
        '
        'rbS
        '
        Me.rbS.AutoSize = True
        Me.rbS.Location = New System.Drawing.Point(10, 133)
        Me.rbS.Name = "rbS"
        Me.rbS.Size = New System.Drawing.Size(32, 17)
        Me.rbS.TabIndex = 5
        Me.rbS.TabStop = True
        Me.rbS.Text = "S"
        Me.rbS.UseVisualStyleBackColor = True
        '
        'rbE
        '
        Me.rbE.AutoSize = True
        Me.rbE.Location = New System.Drawing.Point(10, 89)
        Me.rbE.Name = "rbE"
        Me.rbE.Size = New System.Drawing.Size(32, 17)
        Me.rbE.TabIndex = 3
        Me.rbE.TabStop = True
        Me.rbE.Text = "E"
        Me.rbE.UseVisualStyleBackColor = True
        '
        'rbNE
        '
        Me.rbNE.AutoSize = True
        Me.rbNE.Location = New System.Drawing.Point(10, 67)
        Me.rbNE.Name = "rbNE"
        Me.rbNE.Size = New System.Drawing.Size(40, 17)
        Me.rbNE.TabIndex = 2
        Me.rbNE.TabStop = True
        Me.rbNE.Text = "NE"
        Me.rbNE.UseVisualStyleBackColor = True
        '
        'rbN
        '
        Me.rbN.AutoSize = True
        Me.rbN.Location = New System.Drawing.Point(10, 45)
        Me.rbN.Name = "rbN"
        Me.rbN.Size = New System.Drawing.Size(33, 17)
        Me.rbN.TabIndex = 1
        Me.rbN.Text = "N"
        Me.rbN.UseVisualStyleBackColor = True
        '
        'rbVar
        '
        Me.rbVar.AutoSize = True
        Me.rbVar.Checked = True
        Me.rbVar.Location = New System.Drawing.Point(10, 23)
        Me.rbVar.Name = "rbVar"
        Me.rbVar.Size = New System.Drawing.Size(41, 17)
        Me.rbVar.TabIndex = 0
        Me.rbVar.TabStop = True
        Me.rbVar.Text = "Var"
        Me.rbVar.UseVisualStyleBackColor = True
        '
        'WindControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.gbMain)
        Me.Name = "WindControl"
        Me.Size = New System.Drawing.Size(239, 223)
        Me.gbMain.ResumeLayout(False)
        Me.gbMain.PerformLayout()
        CType(Me.nudMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents rbVar As System.Windows.Forms.RadioButton
    Private WithEvents gbMain As System.Windows.Forms.GroupBox
    Private WithEvents rbNE As System.Windows.Forms.RadioButton
    Private WithEvents rbN As System.Windows.Forms.RadioButton
    Private WithEvents rbNW As System.Windows.Forms.RadioButton
    Private WithEvents rbW As System.Windows.Forms.RadioButton
    Private WithEvents rbSW As System.Windows.Forms.RadioButton
    Private WithEvents rbSE As System.Windows.Forms.RadioButton
    Private WithEvents rbS As System.Windows.Forms.RadioButton
    Private WithEvents rbE As System.Windows.Forms.RadioButton
    Private WithEvents nudMin As System.Windows.Forms.NumericUpDown
    Private WithEvents nudMax As System.Windows.Forms.NumericUpDown

End Class
