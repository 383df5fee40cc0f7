<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginRODialogue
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
        Me.rtbHeader = New System.Windows.Forms.RichTextBox
        Me.panSeparator = New System.Windows.Forms.Panel
        Me.txtROName = New RENDALOR.UserControls.RENDALORCaptionedTextBox_Top
        Me.WindControl1 = New RENDALOR.UserControls.WindControl
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
        Me.tlpMain.Controls.Add(Me.rtbHeader, 0, 0)
        Me.tlpMain.Controls.Add(Me.panSeparator, 1, 0)
        Me.tlpMain.Controls.Add(Me.txtROName, 0, 1)
        Me.tlpMain.Controls.Add(Me.WindControl1, 2, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpMain.Size = New System.Drawing.Size(623, 254)
        Me.tlpMain.TabIndex = 0
        '
        'rtbHeader
        '
        Me.rtbHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rtbHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbHeader.Location = New System.Drawing.Point(2, 2)
        Me.rtbHeader.Margin = New System.Windows.Forms.Padding(2)
        Me.rtbHeader.Name = "rtbHeader"
        Me.rtbHeader.ReadOnly = True
        Me.rtbHeader.Size = New System.Drawing.Size(381, 190)
        Me.rtbHeader.TabIndex = 0
        Me.rtbHeader.TabStop = False
        Me.rtbHeader.Text = ""
        '
        'panSeparator
        '
        Me.panSeparator.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.panSeparator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSeparator.Location = New System.Drawing.Point(387, 2)
        Me.panSeparator.Margin = New System.Windows.Forms.Padding(2)
        Me.panSeparator.Name = "panSeparator"
        Me.tlpMain.SetRowSpan(Me.panSeparator, 2)
        Me.panSeparator.Size = New System.Drawing.Size(4, 250)
        Me.panSeparator.TabIndex = 2
        '
        'txtROName
        '
        Me.txtROName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtROName.Caption = "Race Officer's Name"
        Me.txtROName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtROName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtROName.RENDALORText = ""
        Me.txtROName.Location = New System.Drawing.Point(6, 200)
        Me.txtROName.Margin = New System.Windows.Forms.Padding(6)
        Me.txtROName.MaxLength = 50
        Me.txtROName.MultiLine = False
        Me.txtROName.Name = "txtROName"
        Me.txtROName.Size = New System.Drawing.Size(373, 48)
        Me.txtROName.TabIndex = 1
        '
        'WindControl1
        '
        Me.WindControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindControl1.Location = New System.Drawing.Point(396, 4)
        Me.WindControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WindControl1.MinimumSize = New System.Drawing.Size(230, 180)
        Me.WindControl1.Name = "WindControl1"
        Me.WindControl1.RoseColour = System.Drawing.SystemColors.ActiveBorder
        Me.tlpMain.SetRowSpan(Me.WindControl1, 2)
        Me.WindControl1.Size = New System.Drawing.Size(230, 181)
        Me.WindControl1.TabIndex = 3
        Me.WindControl1.Wind = "0/0/0"
        '
        'LoginRODialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(623, 287)
        Me.Controls.Add(Me.tlpMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "LoginRODialogue"
        Me.Text = "Race Officer Details"
        Me.Controls.SetChildIndex(Me.tlpMain, 0)
        Me.tlpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rtbHeader As System.Windows.Forms.RichTextBox
    Friend WithEvents panSeparator As System.Windows.Forms.Panel
    Friend WithEvents txtROName As RENDALOR.UserControls.RENDALORCaptionedTextBox_Top
    Friend WithEvents WindControl1 As RENDALOR.UserControls.WindControl

End Class
