<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetAdminPasswordDialogue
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
        Me.labError = New System.Windows.Forms.Label
        Me.labEnterPwdTop = New System.Windows.Forms.Label
        Me.txtPwdTop = New System.Windows.Forms.TextBox
        Me.labEnterPwdBottom = New System.Windows.Forms.Label
        Me.txtPwdBottom = New System.Windows.Forms.TextBox
        Me.chkShowText = New System.Windows.Forms.CheckBox
        Me.labMaxLength = New System.Windows.Forms.Label
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.labError, 1, 3)
        Me.tlpMain.Controls.Add(Me.labEnterPwdTop, 0, 0)
        Me.tlpMain.Controls.Add(Me.txtPwdTop, 1, 0)
        Me.tlpMain.Controls.Add(Me.labEnterPwdBottom, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtPwdBottom, 1, 1)
        Me.tlpMain.Controls.Add(Me.chkShowText, 0, 3)
        Me.tlpMain.Controls.Add(Me.labMaxLength, 0, 2)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 4
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpMain.Size = New System.Drawing.Size(342, 103)
        Me.tlpMain.TabIndex = 0
        '
        'labError
        '
        Me.labError.AutoSize = True
        Me.labError.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labError.ForeColor = System.Drawing.Color.Red
        Me.labError.Location = New System.Drawing.Point(153, 78)
        Me.labError.Name = "labError"
        Me.labError.Size = New System.Drawing.Size(186, 25)
        Me.labError.TabIndex = 6
        Me.labError.Text = "Two passwords not the same"
        Me.labError.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.labError.Visible = False
        '
        'labEnterPwdTop
        '
        Me.labEnterPwdTop.AutoSize = True
        Me.labEnterPwdTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labEnterPwdTop.Location = New System.Drawing.Point(3, 0)
        Me.labEnterPwdTop.Name = "labEnterPwdTop"
        Me.labEnterPwdTop.Size = New System.Drawing.Size(144, 29)
        Me.labEnterPwdTop.TabIndex = 0
        Me.labEnterPwdTop.Text = "Enter password"
        Me.labEnterPwdTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwdTop
        '
        Me.txtPwdTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPwdTop.Location = New System.Drawing.Point(153, 3)
        Me.txtPwdTop.MaxLength = 12
        Me.txtPwdTop.Name = "txtPwdTop"
        Me.txtPwdTop.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwdTop.Size = New System.Drawing.Size(186, 22)
        Me.txtPwdTop.TabIndex = 1
        '
        'labEnterPwdBottom
        '
        Me.labEnterPwdBottom.AutoSize = True
        Me.labEnterPwdBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labEnterPwdBottom.Location = New System.Drawing.Point(3, 29)
        Me.labEnterPwdBottom.Name = "labEnterPwdBottom"
        Me.labEnterPwdBottom.Size = New System.Drawing.Size(144, 29)
        Me.labEnterPwdBottom.TabIndex = 2
        Me.labEnterPwdBottom.Text = "Repeat password"
        Me.labEnterPwdBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPwdBottom
        '
        Me.txtPwdBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPwdBottom.Location = New System.Drawing.Point(153, 32)
        Me.txtPwdBottom.MaxLength = 12
        Me.txtPwdBottom.Name = "txtPwdBottom"
        Me.txtPwdBottom.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwdBottom.Size = New System.Drawing.Size(186, 22)
        Me.txtPwdBottom.TabIndex = 3
        '
        'chkShowText
        '
        Me.chkShowText.AutoSize = True
        Me.chkShowText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowText.Location = New System.Drawing.Point(3, 81)
        Me.chkShowText.Name = "chkShowText"
        Me.chkShowText.Size = New System.Drawing.Size(138, 17)
        Me.chkShowText.TabIndex = 5
        Me.chkShowText.Text = "Show password in clear"
        Me.chkShowText.UseVisualStyleBackColor = True
        '
        'labMaxLength
        '
        Me.labMaxLength.AutoSize = True
        Me.tlpMain.SetColumnSpan(Me.labMaxLength, 2)
        Me.labMaxLength.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labMaxLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMaxLength.Location = New System.Drawing.Point(3, 58)
        Me.labMaxLength.Name = "labMaxLength"
        Me.labMaxLength.Size = New System.Drawing.Size(336, 20)
        Me.labMaxLength.TabIndex = 4
        Me.labMaxLength.Text = "Max length of password is 12 characters"
        Me.labMaxLength.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SetAdminPasswordDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(342, 136)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "SetAdminPasswordDialogue"
        Me.Text = "Please set an administrator's password"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labEnterPwdTop As System.Windows.Forms.Label
    Friend WithEvents txtPwdTop As System.Windows.Forms.TextBox
    Friend WithEvents labEnterPwdBottom As System.Windows.Forms.Label
    Friend WithEvents txtPwdBottom As System.Windows.Forms.TextBox
    Friend WithEvents labError As System.Windows.Forms.Label
    Friend WithEvents chkShowText As System.Windows.Forms.CheckBox
    Friend WithEvents labMaxLength As System.Windows.Forms.Label
End Class
