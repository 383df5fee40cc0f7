<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Debug_ReportingDialogue
    Inherits BaseDialogue

    'Form override dispose used by windows form designer to clean up component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by window form designer
    Private components As System.ComponentModel.IContainer

    'windows form designer required method.
    'Modify using window form designer, do not use code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel
        Me.txtBanner = New System.Windows.Forms.TextBox
        Me.nudBannerLines = New System.Windows.Forms.NumericUpDown
        Me.txtTopLeft = New System.Windows.Forms.TextBox
        Me.txtTopRight = New System.Windows.Forms.TextBox
        Me.nudTopLeft = New System.Windows.Forms.NumericUpDown
        Me.nudTopRight = New System.Windows.Forms.NumericUpDown
        Me.txtTableCell = New System.Windows.Forms.TextBox
        Me.nudGroups = New System.Windows.Forms.NumericUpDown
        Me.nudLinesPerGroup = New System.Windows.Forms.NumericUpDown
        Me.txtBottomLeft = New System.Windows.Forms.TextBox
        Me.txtBottomRight = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudBottomLeft = New System.Windows.Forms.NumericUpDown
        Me.nudBottomRight = New System.Windows.Forms.NumericUpDown
        Me.chkWrap = New System.Windows.Forms.CheckBox
        Me.nudColumns = New System.Windows.Forms.NumericUpDown
        Me.labColumns = New System.Windows.Forms.Label
        Me.txtFooterLeft = New System.Windows.Forms.TextBox
        Me.txtFooterMiddle = New System.Windows.Forms.TextBox
        Me.txtFooterRight = New System.Windows.Forms.TextBox
        Me.tlpMain.SuspendLayout()
        CType(Me.nudBannerLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTopLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTopRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLinesPerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBottomLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBottomRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 4
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.Controls.Add(Me.txtBanner, 1, 0)
        Me.tlpMain.Controls.Add(Me.nudBannerLines, 3, 0)
        Me.tlpMain.Controls.Add(Me.txtTopLeft, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtTopRight, 2, 1)
        Me.tlpMain.Controls.Add(Me.nudTopLeft, 0, 2)
        Me.tlpMain.Controls.Add(Me.nudTopRight, 3, 2)
        Me.tlpMain.Controls.Add(Me.txtTableCell, 0, 3)
        Me.tlpMain.Controls.Add(Me.nudGroups, 1, 3)
        Me.tlpMain.Controls.Add(Me.nudLinesPerGroup, 2, 3)
        Me.tlpMain.Controls.Add(Me.txtBottomLeft, 0, 5)
        Me.tlpMain.Controls.Add(Me.txtBottomRight, 3, 5)
        Me.tlpMain.Controls.Add(Me.Label1, 1, 4)
        Me.tlpMain.Controls.Add(Me.Label2, 2, 4)
        Me.tlpMain.Controls.Add(Me.nudBottomLeft, 0, 6)
        Me.tlpMain.Controls.Add(Me.nudBottomRight, 3, 6)
        Me.tlpMain.Controls.Add(Me.chkWrap, 0, 4)
        Me.tlpMain.Controls.Add(Me.nudColumns, 3, 3)
        Me.tlpMain.Controls.Add(Me.labColumns, 3, 4)
        Me.tlpMain.Controls.Add(Me.txtFooterLeft, 0, 7)
        Me.tlpMain.Controls.Add(Me.txtFooterMiddle, 1, 7)
        Me.tlpMain.Controls.Add(Me.txtFooterRight, 3, 7)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 8
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.Size = New System.Drawing.Size(674, 326)
        Me.tlpMain.TabIndex = 2
        '
        'txtBanner
        '
        Me.tlpMain.SetColumnSpan(Me.txtBanner, 2)
        Me.txtBanner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBanner.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanner.Location = New System.Drawing.Point(171, 3)
        Me.txtBanner.Name = "txtBanner"
        Me.txtBanner.Size = New System.Drawing.Size(330, 31)
        Me.txtBanner.TabIndex = 1
        Me.txtBanner.Text = "Banner"
        Me.txtBanner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudBannerLines
        '
        Me.nudBannerLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBannerLines.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudBannerLines.Location = New System.Drawing.Point(507, 3)
        Me.nudBannerLines.Name = "nudBannerLines"
        Me.nudBannerLines.Size = New System.Drawing.Size(164, 31)
        Me.nudBannerLines.TabIndex = 2
        Me.nudBannerLines.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'txtTopLeft
        '
        Me.tlpMain.SetColumnSpan(Me.txtTopLeft, 2)
        Me.txtTopLeft.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtTopLeft.Location = New System.Drawing.Point(3, 55)
        Me.txtTopLeft.Name = "txtTopLeft"
        Me.txtTopLeft.Size = New System.Drawing.Size(330, 22)
        Me.txtTopLeft.TabIndex = 3
        Me.txtTopLeft.Text = "Top left"
        '
        'txtTopRight
        '
        Me.tlpMain.SetColumnSpan(Me.txtTopRight, 2)
        Me.txtTopRight.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtTopRight.Location = New System.Drawing.Point(339, 55)
        Me.txtTopRight.Name = "txtTopRight"
        Me.txtTopRight.Size = New System.Drawing.Size(332, 22)
        Me.txtTopRight.TabIndex = 4
        Me.txtTopRight.Text = "Top right"
        Me.txtTopRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudTopLeft
        '
        Me.nudTopLeft.Dock = System.Windows.Forms.DockStyle.Top
        Me.nudTopLeft.Location = New System.Drawing.Point(3, 83)
        Me.nudTopLeft.Name = "nudTopLeft"
        Me.nudTopLeft.Size = New System.Drawing.Size(162, 22)
        Me.nudTopLeft.TabIndex = 7
        Me.nudTopLeft.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'nudTopRight
        '
        Me.nudTopRight.Dock = System.Windows.Forms.DockStyle.Top
        Me.nudTopRight.Location = New System.Drawing.Point(507, 83)
        Me.nudTopRight.Name = "nudTopRight"
        Me.nudTopRight.Size = New System.Drawing.Size(164, 22)
        Me.nudTopRight.TabIndex = 8
        Me.nudTopRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudTopRight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtTableCell
        '
        Me.txtTableCell.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtTableCell.Location = New System.Drawing.Point(3, 135)
        Me.txtTableCell.Name = "txtTableCell"
        Me.txtTableCell.Size = New System.Drawing.Size(162, 22)
        Me.txtTableCell.TabIndex = 10
        Me.txtTableCell.Text = "Item"
        '
        'nudGroups
        '
        Me.nudGroups.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.nudGroups.Location = New System.Drawing.Point(171, 135)
        Me.nudGroups.Name = "nudGroups"
        Me.nudGroups.Size = New System.Drawing.Size(162, 22)
        Me.nudGroups.TabIndex = 11
        Me.nudGroups.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'nudLinesPerGroup
        '
        Me.nudLinesPerGroup.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.nudLinesPerGroup.Location = New System.Drawing.Point(339, 135)
        Me.nudLinesPerGroup.Name = "nudLinesPerGroup"
        Me.nudLinesPerGroup.Size = New System.Drawing.Size(162, 22)
        Me.nudLinesPerGroup.TabIndex = 12
        Me.nudLinesPerGroup.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'txtBottomLeft
        '
        Me.txtBottomLeft.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtBottomLeft.Location = New System.Drawing.Point(3, 215)
        Me.txtBottomLeft.Name = "txtBottomLeft"
        Me.txtBottomLeft.Size = New System.Drawing.Size(162, 22)
        Me.txtBottomLeft.TabIndex = 13
        Me.txtBottomLeft.Text = "Bottom left"
        '
        'txtBottomRight
        '
        Me.txtBottomRight.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtBottomRight.Location = New System.Drawing.Point(507, 215)
        Me.txtBottomRight.Name = "txtBottomRight"
        Me.txtBottomRight.Size = New System.Drawing.Size(164, 22)
        Me.txtBottomRight.TabIndex = 16
        Me.txtBottomRight.Text = "Bottom right"
        Me.txtBottomRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(171, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(162, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Number of Groups"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(339, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(162, 16)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Lines per group"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'nudBottomLeft
        '
        Me.nudBottomLeft.Dock = System.Windows.Forms.DockStyle.Top
        Me.nudBottomLeft.Location = New System.Drawing.Point(3, 243)
        Me.nudBottomLeft.Name = "nudBottomLeft"
        Me.nudBottomLeft.Size = New System.Drawing.Size(162, 22)
        Me.nudBottomLeft.TabIndex = 19
        Me.nudBottomLeft.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'nudBottomRight
        '
        Me.nudBottomRight.Dock = System.Windows.Forms.DockStyle.Top
        Me.nudBottomRight.Location = New System.Drawing.Point(507, 243)
        Me.nudBottomRight.Name = "nudBottomRight"
        Me.nudBottomRight.Size = New System.Drawing.Size(164, 22)
        Me.nudBottomRight.TabIndex = 20
        Me.nudBottomRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudBottomRight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkWrap
        '
        Me.chkWrap.AutoSize = True
        Me.chkWrap.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWrap.Checked = True
        Me.chkWrap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWrap.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkWrap.Location = New System.Drawing.Point(3, 177)
        Me.chkWrap.Name = "chkWrap"
        Me.chkWrap.Size = New System.Drawing.Size(162, 20)
        Me.chkWrap.TabIndex = 21
        Me.chkWrap.Text = "Allow wrap"
        Me.chkWrap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWrap.UseVisualStyleBackColor = True
        '
        'nudColumns
        '
        Me.nudColumns.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.nudColumns.Location = New System.Drawing.Point(507, 135)
        Me.nudColumns.Name = "nudColumns"
        Me.nudColumns.Size = New System.Drawing.Size(164, 22)
        Me.nudColumns.TabIndex = 22
        Me.nudColumns.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'labColumns
        '
        Me.labColumns.AutoSize = True
        Me.labColumns.Dock = System.Windows.Forms.DockStyle.Top
        Me.labColumns.Location = New System.Drawing.Point(507, 160)
        Me.labColumns.Name = "labColumns"
        Me.labColumns.Size = New System.Drawing.Size(164, 16)
        Me.labColumns.TabIndex = 23
        Me.labColumns.Text = "Columns"
        Me.labColumns.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtFooterLeft
        '
        Me.txtFooterLeft.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtFooterLeft.Location = New System.Drawing.Point(3, 301)
        Me.txtFooterLeft.Name = "txtFooterLeft"
        Me.txtFooterLeft.Size = New System.Drawing.Size(162, 22)
        Me.txtFooterLeft.TabIndex = 24
        Me.txtFooterLeft.Text = "Footer left"
        '
        'txtFooterMiddle
        '
        Me.tlpMain.SetColumnSpan(Me.txtFooterMiddle, 2)
        Me.txtFooterMiddle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtFooterMiddle.Location = New System.Drawing.Point(171, 301)
        Me.txtFooterMiddle.Name = "txtFooterMiddle"
        Me.txtFooterMiddle.Size = New System.Drawing.Size(330, 22)
        Me.txtFooterMiddle.TabIndex = 25
        Me.txtFooterMiddle.Text = "Footer middle"
        Me.txtFooterMiddle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFooterRight
        '
        Me.txtFooterRight.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtFooterRight.Location = New System.Drawing.Point(507, 301)
        Me.txtFooterRight.Name = "txtFooterRight"
        Me.txtFooterRight.Size = New System.Drawing.Size(164, 22)
        Me.txtFooterRight.TabIndex = 26
        Me.txtFooterRight.Text = "Footer right"
        Me.txtFooterRight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Debug_ReportingDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(674, 359)
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "Debug_ReportingDialogue"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.nudBannerLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTopLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTopRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLinesPerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBottomLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBottomRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtBanner As System.Windows.Forms.TextBox
    Friend WithEvents nudBannerLines As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtTopLeft As System.Windows.Forms.TextBox
    Friend WithEvents txtTopRight As System.Windows.Forms.TextBox
    Friend WithEvents nudTopLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTopRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtTableCell As System.Windows.Forms.TextBox
    Friend WithEvents nudGroups As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudLinesPerGroup As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtBottomLeft As System.Windows.Forms.TextBox
    Friend WithEvents txtBottomRight As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudBottomLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudBottomRight As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkWrap As System.Windows.Forms.CheckBox
    Friend WithEvents nudColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents labColumns As System.Windows.Forms.Label
    Friend WithEvents txtFooterLeft As System.Windows.Forms.TextBox
    Friend WithEvents txtFooterMiddle As System.Windows.Forms.TextBox
    Friend WithEvents txtFooterRight As System.Windows.Forms.TextBox
End Class
