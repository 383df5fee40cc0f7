Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.txtSystemHeader = New System.Windows.Forms.TextBox()
        Me.labOS = New System.Windows.Forms.Label()
        Me.labDotNet = New System.Windows.Forms.Label()
        Me.labScreen = New System.Windows.Forms.Label()
        Me.txtOS = New System.Windows.Forms.TextBox()
        Me.txtNet = New System.Windows.Forms.TextBox()
        Me.txtScreen = New System.Windows.Forms.TextBox()
        Me.LabelRegisteredTo = New System.Windows.Forms.Label()
        Me.LabelPasswordSet = New System.Windows.Forms.Label()
        Me.labWindowSize = New System.Windows.Forms.Label()
        Me.txtWindowSize = New System.Windows.Forms.TextBox()
        Me.labComputerName = New System.Windows.Forms.Label()
        Me.txtComputerName = New System.Windows.Forms.TextBox()
        Me.labStandardBoatTypes = New System.Windows.Forms.Label()
        Me.tlpMain.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.LogoPictureBox, 0, 0)
        Me.tlpMain.Controls.Add(Me.LabelProductName, 1, 0)
        Me.tlpMain.Controls.Add(Me.LabelVersion, 1, 1)
        Me.tlpMain.Controls.Add(Me.LabelCopyright, 1, 2)
        Me.tlpMain.Controls.Add(Me.OKButton, 1, 12)
        Me.tlpMain.Controls.Add(Me.txtSystemHeader, 0, 6)
        Me.tlpMain.Controls.Add(Me.labOS, 0, 7)
        Me.tlpMain.Controls.Add(Me.labDotNet, 0, 8)
        Me.tlpMain.Controls.Add(Me.labScreen, 0, 9)
        Me.tlpMain.Controls.Add(Me.txtOS, 1, 7)
        Me.tlpMain.Controls.Add(Me.txtNet, 1, 8)
        Me.tlpMain.Controls.Add(Me.txtScreen, 1, 9)
        Me.tlpMain.Controls.Add(Me.LabelRegisteredTo, 1, 3)
        Me.tlpMain.Controls.Add(Me.LabelPasswordSet, 1, 4)
        Me.tlpMain.Controls.Add(Me.labWindowSize, 0, 10)
        Me.tlpMain.Controls.Add(Me.txtWindowSize, 1, 10)
        Me.tlpMain.Controls.Add(Me.labComputerName, 0, 11)
        Me.tlpMain.Controls.Add(Me.txtComputerName, 1, 11)
        Me.tlpMain.Controls.Add(Me.labStandardBoatTypes, 1, 5)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(12, 11)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 13
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.33257!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333403!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333402!))
        Me.tlpMain.Size = New System.Drawing.Size(528, 446)
        Me.tlpMain.TabIndex = 0
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.InitialImage = CType(resources.GetObject("LogoPictureBox.InitialImage"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(4, 4)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.tlpMain.SetRowSpan(Me.LogoPictureBox, 2)
        Me.LogoPictureBox.Size = New System.Drawing.Size(125, 60)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'LabelProductName
        '
        Me.LabelProductName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelProductName.Location = New System.Drawing.Point(141, 0)
        Me.LabelProductName.Margin = New System.Windows.Forms.Padding(8, 0, 4, 0)
        Me.LabelProductName.MaximumSize = New System.Drawing.Size(0, 21)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(383, 21)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "Product Name"
        Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersion
        '
        Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelVersion.Location = New System.Drawing.Point(141, 34)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(8, 0, 4, 0)
        Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 21)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(383, 21)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCopyright
        '
        Me.LabelCopyright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCopyright.Location = New System.Drawing.Point(141, 68)
        Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(8, 0, 4, 0)
        Me.LabelCopyright.MaximumSize = New System.Drawing.Size(0, 21)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(383, 21)
        Me.LabelCopyright.TabIndex = 2
        Me.LabelCopyright.Text = "Copyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Location = New System.Drawing.Point(424, 416)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(100, 26)
        Me.OKButton.TabIndex = 16
        Me.OKButton.Text = "&OK"
        '
        'txtSystemHeader
        '
        Me.txtSystemHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.tlpMain.SetColumnSpan(Me.txtSystemHeader, 2)
        Me.txtSystemHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSystemHeader.Enabled = False
        Me.txtSystemHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSystemHeader.Location = New System.Drawing.Point(4, 208)
        Me.txtSystemHeader.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSystemHeader.Name = "txtSystemHeader"
        Me.txtSystemHeader.ReadOnly = True
        Me.txtSystemHeader.Size = New System.Drawing.Size(520, 26)
        Me.txtSystemHeader.TabIndex = 5
        Me.txtSystemHeader.Text = "System"
        Me.txtSystemHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'labOS
        '
        Me.labOS.AutoSize = True
        Me.labOS.Dock = System.Windows.Forms.DockStyle.Left
        Me.labOS.Location = New System.Drawing.Point(4, 235)
        Me.labOS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labOS.Name = "labOS"
        Me.labOS.Size = New System.Drawing.Size(28, 34)
        Me.labOS.TabIndex = 6
        Me.labOS.Text = "OS"
        Me.labOS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labDotNet
        '
        Me.labDotNet.AutoSize = True
        Me.labDotNet.Dock = System.Windows.Forms.DockStyle.Left
        Me.labDotNet.Location = New System.Drawing.Point(4, 269)
        Me.labDotNet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labDotNet.Name = "labDotNet"
        Me.labDotNet.Size = New System.Drawing.Size(34, 34)
        Me.labDotNet.TabIndex = 8
        Me.labDotNet.Text = ".Net"
        Me.labDotNet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labScreen
        '
        Me.labScreen.AutoSize = True
        Me.labScreen.Dock = System.Windows.Forms.DockStyle.Left
        Me.labScreen.Location = New System.Drawing.Point(4, 303)
        Me.labScreen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labScreen.Name = "labScreen"
        Me.labScreen.Size = New System.Drawing.Size(53, 34)
        Me.labScreen.TabIndex = 10
        Me.labScreen.Text = "Screen"
        Me.labScreen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOS
        '
        Me.txtOS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOS.Location = New System.Drawing.Point(137, 239)
        Me.txtOS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOS.Name = "txtOS"
        Me.txtOS.ReadOnly = True
        Me.txtOS.Size = New System.Drawing.Size(387, 22)
        Me.txtOS.TabIndex = 7
        Me.txtOS.TabStop = False
        '
        'txtNet
        '
        Me.txtNet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNet.Location = New System.Drawing.Point(137, 273)
        Me.txtNet.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtNet.Name = "txtNet"
        Me.txtNet.ReadOnly = True
        Me.txtNet.Size = New System.Drawing.Size(387, 22)
        Me.txtNet.TabIndex = 9
        Me.txtNet.TabStop = False
        '
        'txtScreen
        '
        Me.txtScreen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtScreen.Location = New System.Drawing.Point(137, 307)
        Me.txtScreen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtScreen.Name = "txtScreen"
        Me.txtScreen.ReadOnly = True
        Me.txtScreen.Size = New System.Drawing.Size(387, 22)
        Me.txtScreen.TabIndex = 11
        Me.txtScreen.TabStop = False
        '
        'LabelRegisteredTo
        '
        Me.LabelRegisteredTo.AutoSize = True
        Me.LabelRegisteredTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelRegisteredTo.Location = New System.Drawing.Point(137, 102)
        Me.LabelRegisteredTo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRegisteredTo.Name = "LabelRegisteredTo"
        Me.LabelRegisteredTo.Size = New System.Drawing.Size(387, 34)
        Me.LabelRegisteredTo.TabIndex = 3
        Me.LabelRegisteredTo.Text = "Registered to ..."
        '
        'LabelPasswordSet
        '
        Me.LabelPasswordSet.AutoSize = True
        Me.LabelPasswordSet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPasswordSet.Location = New System.Drawing.Point(137, 136)
        Me.LabelPasswordSet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPasswordSet.Name = "LabelPasswordSet"
        Me.LabelPasswordSet.Size = New System.Drawing.Size(387, 34)
        Me.LabelPasswordSet.TabIndex = 4
        Me.LabelPasswordSet.Text = "Administrator's password ..."
        '
        'labWindowSize
        '
        Me.labWindowSize.AutoSize = True
        Me.labWindowSize.Dock = System.Windows.Forms.DockStyle.Left
        Me.labWindowSize.Location = New System.Drawing.Point(4, 337)
        Me.labWindowSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labWindowSize.Name = "labWindowSize"
        Me.labWindowSize.Size = New System.Drawing.Size(86, 34)
        Me.labWindowSize.TabIndex = 12
        Me.labWindowSize.Text = "Window size"
        Me.labWindowSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWindowSize
        '
        Me.txtWindowSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWindowSize.Location = New System.Drawing.Point(137, 341)
        Me.txtWindowSize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtWindowSize.Name = "txtWindowSize"
        Me.txtWindowSize.ReadOnly = True
        Me.txtWindowSize.Size = New System.Drawing.Size(387, 22)
        Me.txtWindowSize.TabIndex = 13
        Me.txtWindowSize.TabStop = False
        '
        'labComputerName
        '
        Me.labComputerName.AutoSize = True
        Me.labComputerName.Dock = System.Windows.Forms.DockStyle.Left
        Me.labComputerName.Location = New System.Drawing.Point(4, 371)
        Me.labComputerName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labComputerName.Name = "labComputerName"
        Me.labComputerName.Size = New System.Drawing.Size(108, 34)
        Me.labComputerName.TabIndex = 17
        Me.labComputerName.Text = "Computer name"
        Me.labComputerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComputerName
        '
        Me.txtComputerName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComputerName.Location = New System.Drawing.Point(137, 375)
        Me.txtComputerName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.ReadOnly = True
        Me.txtComputerName.Size = New System.Drawing.Size(387, 22)
        Me.txtComputerName.TabIndex = 18
        '
        'labStandardBoatTypes
        '
        Me.labStandardBoatTypes.AutoSize = True
        Me.labStandardBoatTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labStandardBoatTypes.Location = New System.Drawing.Point(137, 170)
        Me.labStandardBoatTypes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.labStandardBoatTypes.Name = "labStandardBoatTypes"
        Me.labStandardBoatTypes.Size = New System.Drawing.Size(387, 34)
        Me.labStandardBoatTypes.TabIndex = 19
        Me.labStandardBoatTypes.Text = "Standard boat types"
        '
        'AboutForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(552, 468)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.Padding = New System.Windows.Forms.Padding(12, 11, 12, 11)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AboutForm"
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSystemHeader As System.Windows.Forms.TextBox
    Friend WithEvents labOS As System.Windows.Forms.Label
    Friend WithEvents labDotNet As System.Windows.Forms.Label
    Friend WithEvents labScreen As System.Windows.Forms.Label
    Friend WithEvents txtOS As System.Windows.Forms.TextBox
    Friend WithEvents txtNet As System.Windows.Forms.TextBox
    Friend WithEvents txtScreen As System.Windows.Forms.TextBox
    Friend WithEvents LabelRegisteredTo As System.Windows.Forms.Label
    Friend WithEvents LabelPasswordSet As System.Windows.Forms.Label
    Friend WithEvents labWindowSize As System.Windows.Forms.Label
    Friend WithEvents txtWindowSize As System.Windows.Forms.TextBox
    Friend WithEvents labComputerName As System.Windows.Forms.Label
    Friend WithEvents txtComputerName As System.Windows.Forms.TextBox
    Friend WithEvents labStandardBoatTypes As System.Windows.Forms.Label
End Class
