<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResultStatus64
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
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.labFinisher = New System.Windows.Forms.Label()
        Me.labNonFinisher = New System.Windows.Forms.Label()
        Me.rbOK = New System.Windows.Forms.RadioButton()
        Me.rbDNS = New System.Windows.Forms.RadioButton()
        Me.rbSCP = New System.Windows.Forms.RadioButton()
        Me.nudSCP = New System.Windows.Forms.NumericUpDown()
        Me.rbOCS = New System.Windows.Forms.RadioButton()
        Me.rbZFP = New System.Windows.Forms.RadioButton()
        Me.rbBFD = New System.Windows.Forms.RadioButton()
        Me.rbXPA = New System.Windows.Forms.RadioButton()
        Me.nudXPA = New System.Windows.Forms.NumericUpDown()
        Me.rbDNF = New System.Windows.Forms.RadioButton()
        Me.rbPTP = New System.Windows.Forms.RadioButton()
        Me.nudPTP = New System.Windows.Forms.NumericUpDown()
        Me.rbRET = New System.Windows.Forms.RadioButton()
        Me.rbPTA = New System.Windows.Forms.RadioButton()
        Me.nudPTA = New System.Windows.Forms.NumericUpDown()
        Me.rbDSQ = New System.Windows.Forms.RadioButton()
        Me.labRedress = New System.Windows.Forms.Label()
        Me.rbDNE = New System.Windows.Forms.RadioButton()
        Me.rbRDG1 = New System.Windows.Forms.RadioButton()
        Me.rbDGM = New System.Windows.Forms.RadioButton()
        Me.rbRDG2 = New System.Windows.Forms.RadioButton()
        Me.rbFNE = New System.Windows.Forms.RadioButton()
        Me.nudFNE = New System.Windows.Forms.NumericUpDown()
        Me.rbRDG3 = New System.Windows.Forms.RadioButton()
        Me.rbRDG4 = New System.Windows.Forms.RadioButton()
        Me.nudRDG4 = New System.Windows.Forms.NumericUpDown()
        Me.rbRDG5 = New System.Windows.Forms.RadioButton()
        Me.nudRDG5 = New System.Windows.Forms.NumericUpDown()
        Me.panDivider = New System.Windows.Forms.Panel()
        Me.chkRDGIsStarter = New System.Windows.Forms.CheckBox()
        Me.rbDNC = New System.Windows.Forms.RadioButton()
        Me.rbDPI = New System.Windows.Forms.RadioButton()
        Me.nudDPI = New System.Windows.Forms.NumericUpDown()
        Me.rbUFD = New System.Windows.Forms.RadioButton()
        Me.gbMain.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        CType(Me.nudSCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudXPA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPTA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFNE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRDG4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRDG5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbMain
        '
        Me.gbMain.Controls.Add(Me.tlpMain)
        Me.gbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMain.Location = New System.Drawing.Point(0, 0)
        Me.gbMain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gbMain.Name = "gbMain"
        Me.gbMain.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gbMain.Size = New System.Drawing.Size(560, 517)
        Me.gbMain.TabIndex = 0
        Me.gbMain.TabStop = False
        Me.gbMain.Text = "Status"
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 5
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.98039!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.01961!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.tlpMain.Controls.Add(Me.labFinisher, 0, 0)
        Me.tlpMain.Controls.Add(Me.labNonFinisher, 3, 0)
        Me.tlpMain.Controls.Add(Me.rbOK, 0, 1)
        Me.tlpMain.Controls.Add(Me.rbDNS, 3, 1)
        Me.tlpMain.Controls.Add(Me.rbSCP, 0, 2)
        Me.tlpMain.Controls.Add(Me.nudSCP, 1, 2)
        Me.tlpMain.Controls.Add(Me.rbOCS, 3, 2)
        Me.tlpMain.Controls.Add(Me.rbZFP, 0, 3)
        Me.tlpMain.Controls.Add(Me.rbBFD, 3, 3)
        Me.tlpMain.Controls.Add(Me.rbXPA, 0, 4)
        Me.tlpMain.Controls.Add(Me.nudXPA, 1, 4)
        Me.tlpMain.Controls.Add(Me.rbPTP, 0, 5)
        Me.tlpMain.Controls.Add(Me.nudPTP, 1, 5)
        Me.tlpMain.Controls.Add(Me.rbPTA, 0, 6)
        Me.tlpMain.Controls.Add(Me.nudPTA, 1, 6)
        Me.tlpMain.Controls.Add(Me.labRedress, 0, 8)
        Me.tlpMain.Controls.Add(Me.rbRDG1, 0, 9)
        Me.tlpMain.Controls.Add(Me.rbRDG2, 0, 10)
        Me.tlpMain.Controls.Add(Me.rbRDG3, 0, 11)
        Me.tlpMain.Controls.Add(Me.rbRDG4, 0, 12)
        Me.tlpMain.Controls.Add(Me.nudRDG4, 1, 12)
        Me.tlpMain.Controls.Add(Me.rbRDG5, 0, 13)
        Me.tlpMain.Controls.Add(Me.nudRDG5, 1, 13)
        Me.tlpMain.Controls.Add(Me.panDivider, 2, 0)
        Me.tlpMain.Controls.Add(Me.chkRDGIsStarter, 0, 14)
        Me.tlpMain.Controls.Add(Me.rbDNC, 3, 14)
        Me.tlpMain.Controls.Add(Me.rbDPI, 0, 7)
        Me.tlpMain.Controls.Add(Me.nudDPI, 1, 7)
        Me.tlpMain.Controls.Add(Me.rbFNE, 3, 10)
        Me.tlpMain.Controls.Add(Me.nudFNE, 4, 10)
        Me.tlpMain.Controls.Add(Me.rbDGM, 3, 9)
        Me.tlpMain.Controls.Add(Me.rbDNE, 3, 8)
        Me.tlpMain.Controls.Add(Me.rbDSQ, 3, 7)
        Me.tlpMain.Controls.Add(Me.rbRET, 3, 6)
        Me.tlpMain.Controls.Add(Me.rbDNF, 3, 5)
        Me.tlpMain.Controls.Add(Me.rbUFD, 3, 4)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(4, 19)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 15
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.Size = New System.Drawing.Size(552, 494)
        Me.tlpMain.TabIndex = 0
        '
        'labFinisher
        '
        Me.labFinisher.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labFinisher, 2)
        Me.labFinisher.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.labFinisher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFinisher.Location = New System.Drawing.Point(4, 5)
        Me.labFinisher.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labFinisher.Name = "labFinisher"
        Me.labFinisher.Size = New System.Drawing.Size(265, 20)
        Me.labFinisher.TabIndex = 0
        Me.labFinisher.Text = "Finisher"
        '
        'labNonFinisher
        '
        Me.labNonFinisher.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labNonFinisher, 2)
        Me.labNonFinisher.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.labNonFinisher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNonFinisher.Location = New System.Drawing.Point(288, 5)
        Me.labNonFinisher.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labNonFinisher.Name = "labNonFinisher"
        Me.labNonFinisher.Size = New System.Drawing.Size(260, 20)
        Me.labNonFinisher.TabIndex = 12
        Me.labNonFinisher.Text = "Non Finisher"
        '
        'rbOK
        '
        Me.rbOK.AutoSize = True
        Me.rbOK.Checked = True
        Me.tlpMain.SetColumnSpan(Me.rbOK, 2)
        Me.rbOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbOK.Location = New System.Drawing.Point(4, 29)
        Me.rbOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbOK.Name = "rbOK"
        Me.rbOK.Size = New System.Drawing.Size(161, 21)
        Me.rbOK.TabIndex = 1
        Me.rbOK.TabStop = True
        Me.rbOK.Text = "OK - Normal Finisher"
        Me.rbOK.UseVisualStyleBackColor = True
        '
        'rbDNS
        '
        Me.rbDNS.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbDNS, 2)
        Me.rbDNS.Location = New System.Drawing.Point(288, 29)
        Me.rbDNS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbDNS.Name = "rbDNS"
        Me.rbDNS.Size = New System.Drawing.Size(152, 21)
        Me.rbDNS.TabIndex = 13
        Me.rbDNS.TabStop = True
        Me.rbDNS.Text = "DNS - Did Not Start"
        Me.rbDNS.UseVisualStyleBackColor = True
        '
        'rbSCP
        '
        Me.rbSCP.AutoSize = True
        Me.rbSCP.Location = New System.Drawing.Point(4, 63)
        Me.rbSCP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbSCP.Name = "rbSCP"
        Me.rbSCP.Size = New System.Drawing.Size(140, 21)
        Me.rbSCP.TabIndex = 2
        Me.rbSCP.TabStop = True
        Me.rbSCP.Text = "SCP - Yellow Flag"
        Me.rbSCP.UseVisualStyleBackColor = True
        '
        'nudSCP
        '
        Me.nudSCP.Enabled = False
        Me.nudSCP.Location = New System.Drawing.Point(217, 63)
        Me.nudSCP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudSCP.Name = "nudSCP"
        Me.nudSCP.Size = New System.Drawing.Size(52, 22)
        Me.nudSCP.TabIndex = 3
        '
        'rbOCS
        '
        Me.rbOCS.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbOCS, 2)
        Me.rbOCS.Location = New System.Drawing.Point(288, 63)
        Me.rbOCS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbOCS.Name = "rbOCS"
        Me.rbOCS.Size = New System.Drawing.Size(171, 21)
        Me.rbOCS.TabIndex = 14
        Me.rbOCS.TabStop = True
        Me.rbOCS.Text = "OCS - On Course Side"
        Me.rbOCS.UseVisualStyleBackColor = True
        '
        'rbZFP
        '
        Me.rbZFP.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbZFP, 2)
        Me.rbZFP.Location = New System.Drawing.Point(4, 97)
        Me.rbZFP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbZFP.Name = "rbZFP"
        Me.rbZFP.Size = New System.Drawing.Size(159, 21)
        Me.rbZFP.TabIndex = 4
        Me.rbZFP.TabStop = True
        Me.rbZFP.Text = "ZFP - Z Flag Penalty"
        Me.rbZFP.UseVisualStyleBackColor = True
        '
        'rbBFD
        '
        Me.rbBFD.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbBFD, 2)
        Me.rbBFD.Location = New System.Drawing.Point(288, 97)
        Me.rbBFD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbBFD.Name = "rbBFD"
        Me.rbBFD.Size = New System.Drawing.Size(163, 21)
        Me.rbBFD.TabIndex = 15
        Me.rbBFD.TabStop = True
        Me.rbBFD.Text = "BFD - Black Flag Dsq"
        Me.rbBFD.UseVisualStyleBackColor = True
        '
        'rbXPA
        '
        Me.rbXPA.AutoSize = True
        Me.rbXPA.Location = New System.Drawing.Point(4, 131)
        Me.rbXPA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbXPA.Name = "rbXPA"
        Me.rbXPA.Size = New System.Drawing.Size(151, 21)
        Me.rbXPA.TabIndex = 5
        Me.rbXPA.TabStop = True
        Me.rbXPA.Text = "XPA - Exon Penalty"
        Me.rbXPA.UseVisualStyleBackColor = True
        '
        'nudXPA
        '
        Me.nudXPA.Enabled = False
        Me.nudXPA.Location = New System.Drawing.Point(217, 131)
        Me.nudXPA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudXPA.Name = "nudXPA"
        Me.nudXPA.Size = New System.Drawing.Size(52, 22)
        Me.nudXPA.TabIndex = 6
        '
        'rbDNF
        '
        Me.rbDNF.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbDNF, 2)
        Me.rbDNF.Location = New System.Drawing.Point(288, 165)
        Me.rbDNF.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbDNF.Name = "rbDNF"
        Me.rbDNF.Size = New System.Drawing.Size(158, 21)
        Me.rbDNF.TabIndex = 17
        Me.rbDNF.TabStop = True
        Me.rbDNF.Text = "DNF - Did Not Finish"
        Me.rbDNF.UseVisualStyleBackColor = True
        '
        'rbPTP
        '
        Me.rbPTP.AutoSize = True
        Me.rbPTP.Location = New System.Drawing.Point(4, 165)
        Me.rbPTP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbPTP.Name = "rbPTP"
        Me.rbPTP.Size = New System.Drawing.Size(116, 21)
        Me.rbPTP.TabIndex = 7
        Me.rbPTP.TabStop = True
        Me.rbPTP.Text = "PTP - Time %"
        Me.rbPTP.UseVisualStyleBackColor = True
        '
        'nudPTP
        '
        Me.nudPTP.Enabled = False
        Me.nudPTP.Location = New System.Drawing.Point(217, 165)
        Me.nudPTP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudPTP.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudPTP.Name = "nudPTP"
        Me.nudPTP.Size = New System.Drawing.Size(52, 22)
        Me.nudPTP.TabIndex = 8
        '
        'rbRET
        '
        Me.rbRET.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbRET, 2)
        Me.rbRET.Location = New System.Drawing.Point(288, 199)
        Me.rbRET.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbRET.Name = "rbRET"
        Me.rbRET.Size = New System.Drawing.Size(116, 21)
        Me.rbRET.TabIndex = 18
        Me.rbRET.TabStop = True
        Me.rbRET.Text = "RET - Retired"
        Me.rbRET.UseVisualStyleBackColor = True
        '
        'rbPTA
        '
        Me.rbPTA.AutoSize = True
        Me.rbPTA.Location = New System.Drawing.Point(4, 199)
        Me.rbPTA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbPTA.Name = "rbPTA"
        Me.rbPTA.Size = New System.Drawing.Size(113, 21)
        Me.rbPTA.TabIndex = 9
        Me.rbPTA.TabStop = True
        Me.rbPTA.Text = "PTA - Time S"
        Me.rbPTA.UseVisualStyleBackColor = True
        '
        'nudPTA
        '
        Me.nudPTA.Enabled = False
        Me.nudPTA.Location = New System.Drawing.Point(217, 199)
        Me.nudPTA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudPTA.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudPTA.Name = "nudPTA"
        Me.nudPTA.Size = New System.Drawing.Size(52, 22)
        Me.nudPTA.TabIndex = 10
        '
        'rbDSQ
        '
        Me.rbDSQ.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbDSQ, 2)
        Me.rbDSQ.Location = New System.Drawing.Point(288, 233)
        Me.rbDSQ.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbDSQ.Name = "rbDSQ"
        Me.rbDSQ.Size = New System.Drawing.Size(145, 21)
        Me.rbDSQ.TabIndex = 19
        Me.rbDSQ.TabStop = True
        Me.rbDSQ.Text = "DSQ - Disqualified"
        Me.rbDSQ.UseVisualStyleBackColor = True
        '
        'labRedress
        '
        Me.labRedress.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labRedress, 2)
        Me.labRedress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.labRedress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRedress.Location = New System.Drawing.Point(4, 277)
        Me.labRedress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labRedress.Name = "labRedress"
        Me.labRedress.Size = New System.Drawing.Size(265, 20)
        Me.labRedress.TabIndex = 23
        Me.labRedress.Text = "Redress"
        Me.labRedress.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rbDNE
        '
        Me.rbDNE.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbDNE, 2)
        Me.rbDNE.Location = New System.Drawing.Point(288, 267)
        Me.rbDNE.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbDNE.Name = "rbDNE"
        Me.rbDNE.Size = New System.Drawing.Size(227, 21)
        Me.rbDNE.TabIndex = 22
        Me.rbDNE.TabStop = True
        Me.rbDNE.Text = "DNE - Disqualified Rule 90.3(b)"
        Me.rbDNE.UseVisualStyleBackColor = True
        '
        'rbRDG1
        '
        Me.rbRDG1.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbRDG1, 2)
        Me.rbRDG1.Location = New System.Drawing.Point(4, 301)
        Me.rbRDG1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbRDG1.Name = "rbRDG1"
        Me.rbRDG1.Size = New System.Drawing.Size(197, 21)
        Me.rbRDG1.TabIndex = 24
        Me.rbRDG1.TabStop = True
        Me.rbRDG1.Text = "RDG1 - Average All Races"
        Me.rbRDG1.UseVisualStyleBackColor = True
        '
        'rbDGM
        '
        Me.rbDGM.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbDGM, 2)
        Me.rbDGM.Location = New System.Drawing.Point(288, 301)
        Me.rbDGM.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbDGM.Name = "rbDGM"
        Me.rbDGM.Size = New System.Drawing.Size(260, 21)
        Me.rbDGM.TabIndex = 23
        Me.rbDGM.TabStop = True
        Me.rbDGM.Text = "DGM - Disqualified gross misconduct"
        Me.rbDGM.UseVisualStyleBackColor = True
        '
        'rbRDG2
        '
        Me.rbRDG2.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbRDG2, 2)
        Me.rbRDG2.Location = New System.Drawing.Point(4, 335)
        Me.rbRDG2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbRDG2.Name = "rbRDG2"
        Me.rbRDG2.Size = New System.Drawing.Size(202, 21)
        Me.rbRDG2.TabIndex = 27
        Me.rbRDG2.TabStop = True
        Me.rbRDG2.Text = "RDG2 - Avg Excluding DNC"
        Me.rbRDG2.UseVisualStyleBackColor = True
        '
        'rbFNE
        '
        Me.rbFNE.AutoSize = True
        Me.rbFNE.Location = New System.Drawing.Point(288, 335)
        Me.rbFNE.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbFNE.Name = "rbFNE"
        Me.rbFNE.Size = New System.Drawing.Size(196, 21)
        Me.rbFNE.TabIndex = 26
        Me.rbFNE.TabStop = True
        Me.rbFNE.Text = "FNE - Fixed Non-Excludable"
        Me.rbFNE.UseVisualStyleBackColor = True
        '
        'nudFNE
        '
        Me.nudFNE.DecimalPlaces = 1
        Me.nudFNE.Enabled = False
        Me.nudFNE.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFNE.Location = New System.Drawing.Point(492, 335)
        Me.nudFNE.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudFNE.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudFNE.Name = "nudFNE"
        Me.nudFNE.Size = New System.Drawing.Size(53, 22)
        Me.nudFNE.TabIndex = 27
        '
        'rbRDG3
        '
        Me.rbRDG3.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbRDG3, 2)
        Me.rbRDG3.Location = New System.Drawing.Point(4, 369)
        Me.rbRDG3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbRDG3.Name = "rbRDG3"
        Me.rbRDG3.Size = New System.Drawing.Size(208, 21)
        Me.rbRDG3.TabIndex = 28
        Me.rbRDG3.TabStop = True
        Me.rbRDG3.Text = "RDG3 - Avg Previous Races"
        Me.rbRDG3.UseVisualStyleBackColor = True
        '
        'rbRDG4
        '
        Me.rbRDG4.AutoSize = True
        Me.rbRDG4.Location = New System.Drawing.Point(4, 403)
        Me.rbRDG4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbRDG4.Name = "rbRDG4"
        Me.rbRDG4.Size = New System.Drawing.Size(116, 21)
        Me.rbRDG4.TabIndex = 29
        Me.rbRDG4.TabStop = True
        Me.rbRDG4.Text = "RDG4 - Place"
        Me.rbRDG4.UseVisualStyleBackColor = True
        '
        'nudRDG4
        '
        Me.nudRDG4.Enabled = False
        Me.nudRDG4.Location = New System.Drawing.Point(217, 403)
        Me.nudRDG4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudRDG4.Name = "nudRDG4"
        Me.nudRDG4.Size = New System.Drawing.Size(52, 22)
        Me.nudRDG4.TabIndex = 30
        '
        'rbRDG5
        '
        Me.rbRDG5.AutoSize = True
        Me.rbRDG5.Location = New System.Drawing.Point(4, 437)
        Me.rbRDG5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbRDG5.Name = "rbRDG5"
        Me.rbRDG5.Size = New System.Drawing.Size(120, 21)
        Me.rbRDG5.TabIndex = 31
        Me.rbRDG5.TabStop = True
        Me.rbRDG5.Text = "RDG5 - Points"
        Me.rbRDG5.UseVisualStyleBackColor = True
        '
        'nudRDG5
        '
        Me.nudRDG5.Enabled = False
        Me.nudRDG5.Location = New System.Drawing.Point(217, 437)
        Me.nudRDG5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudRDG5.Name = "nudRDG5"
        Me.nudRDG5.Size = New System.Drawing.Size(52, 22)
        Me.nudRDG5.TabIndex = 32
        '
        'panDivider
        '
        Me.panDivider.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.panDivider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panDivider.Location = New System.Drawing.Point(277, 4)
        Me.panDivider.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panDivider.Name = "panDivider"
        Me.tlpMain.SetRowSpan(Me.panDivider, 15)
        Me.panDivider.Size = New System.Drawing.Size(3, 486)
        Me.panDivider.TabIndex = 11
        '
        'chkRDGIsStarter
        '
        Me.chkRDGIsStarter.AutoSize = True
        Me.chkRDGIsStarter.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tlpMain.SetColumnSpan(Me.chkRDGIsStarter, 2)
        Me.chkRDGIsStarter.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkRDGIsStarter.Location = New System.Drawing.Point(98, 471)
        Me.chkRDGIsStarter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkRDGIsStarter.Name = "chkRDGIsStarter"
        Me.chkRDGIsStarter.Size = New System.Drawing.Size(171, 19)
        Me.chkRDGIsStarter.TabIndex = 33
        Me.chkRDGIsStarter.Text = "RDG counts as starter"
        Me.chkRDGIsStarter.UseVisualStyleBackColor = True
        '
        'rbDNC
        '
        Me.rbDNC.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbDNC, 2)
        Me.rbDNC.Location = New System.Drawing.Point(288, 471)
        Me.rbDNC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbDNC.Name = "rbDNC"
        Me.rbDNC.Size = New System.Drawing.Size(178, 19)
        Me.rbDNC.TabIndex = 34
        Me.rbDNC.TabStop = True
        Me.rbDNC.Text = "DNC - Did Not Compete"
        Me.rbDNC.UseVisualStyleBackColor = True
        '
        'rbDPI
        '
        Me.rbDPI.AutoSize = True
        Me.rbDPI.Location = New System.Drawing.Point(4, 233)
        Me.rbDPI.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rbDPI.Name = "rbDPI"
        Me.rbDPI.Size = New System.Drawing.Size(147, 21)
        Me.rbDPI.TabIndex = 19
        Me.rbDPI.TabStop = True
        Me.rbDPI.Text = "DPI - Discretionary"
        Me.rbDPI.UseVisualStyleBackColor = True
        '
        'nudDPI
        '
        Me.nudDPI.DecimalPlaces = 1
        Me.nudDPI.Enabled = False
        Me.nudDPI.Location = New System.Drawing.Point(217, 233)
        Me.nudDPI.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudDPI.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudDPI.Name = "nudDPI"
        Me.nudDPI.Size = New System.Drawing.Size(52, 22)
        Me.nudDPI.TabIndex = 20
        '
        'rbUFD
        '
        Me.rbUFD.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.rbUFD, 2)
        Me.rbUFD.Location = New System.Drawing.Point(287, 130)
        Me.rbUFD.Name = "rbUFD"
        Me.rbUFD.Size = New System.Drawing.Size(208, 21)
        Me.rbUFD.TabIndex = 16
        Me.rbUFD.TabStop = True
        Me.rbUFD.Text = "UFD - Disqualified Rule 30.3"
        Me.rbUFD.UseVisualStyleBackColor = True
        '
        'ResultStatus64
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbMain)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "ResultStatus64"
        Me.Size = New System.Drawing.Size(560, 517)
        Me.gbMain.ResumeLayout(False)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudSCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudXPA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPTA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFNE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRDG4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRDG5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbMain As System.Windows.Forms.GroupBox
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labFinisher As System.Windows.Forms.Label
    Friend WithEvents labNonFinisher As System.Windows.Forms.Label
    Friend WithEvents rbOK As System.Windows.Forms.RadioButton
    Friend WithEvents rbDNS As System.Windows.Forms.RadioButton
    Friend WithEvents rbSCP As System.Windows.Forms.RadioButton
    Friend WithEvents nudSCP As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbOCS As System.Windows.Forms.RadioButton
    Friend WithEvents rbZFP As System.Windows.Forms.RadioButton
    Friend WithEvents rbBFD As System.Windows.Forms.RadioButton
    Friend WithEvents rbXPA As System.Windows.Forms.RadioButton
    Friend WithEvents nudXPA As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbDNF As System.Windows.Forms.RadioButton
    Friend WithEvents rbPTP As System.Windows.Forms.RadioButton
    Friend WithEvents nudPTP As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbRET As System.Windows.Forms.RadioButton
    Friend WithEvents rbPTA As System.Windows.Forms.RadioButton
    Friend WithEvents nudPTA As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbDSQ As System.Windows.Forms.RadioButton
    Friend WithEvents labRedress As System.Windows.Forms.Label
    Friend WithEvents rbDNE As System.Windows.Forms.RadioButton
    Friend WithEvents rbRDG1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDGM As System.Windows.Forms.RadioButton
    Friend WithEvents rbRDG2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbFNE As System.Windows.Forms.RadioButton
    Friend WithEvents nudFNE As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbRDG3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbRDG4 As System.Windows.Forms.RadioButton
    Friend WithEvents nudRDG4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbRDG5 As System.Windows.Forms.RadioButton
    Friend WithEvents nudRDG5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbDNC As System.Windows.Forms.RadioButton
    Friend WithEvents panDivider As System.Windows.Forms.Panel
    Friend WithEvents chkRDGIsStarter As System.Windows.Forms.CheckBox
    Friend WithEvents rbDPI As System.Windows.Forms.RadioButton
    Friend WithEvents nudDPI As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbUFD As System.Windows.Forms.RadioButton
End Class
