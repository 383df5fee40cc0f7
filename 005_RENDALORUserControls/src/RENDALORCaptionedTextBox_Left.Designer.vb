<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RENDALORCaptionedTextBox_Left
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
        Me.txtCaption = New System.Windows.Forms.TextBox
        Me.txtText = New System.Windows.Forms.TextBox
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpMain.Controls.Add(Me.txtCaption, 0, 0)
        Me.tlpMain.Controls.Add(Me.txtText, 1, 0)
        Me.tlpMain.Location = New System.Drawing.Point(5, 5)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 1
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(296, 140)
        Me.tlpMain.TabIndex = 0
        '
        'txtCaption
        '
        Me.txtCaption.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtCaption.Enabled = False
        Me.txtCaption.Location = New System.Drawing.Point(3, 3)
        Me.txtCaption.Multiline = True
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.ReadOnly = True
        Me.txtCaption.Size = New System.Drawing.Size(82, 134)
        Me.txtCaption.TabIndex = 0
        Me.txtCaption.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtText
        '
        Me.txtText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtText.Location = New System.Drawing.Point(91, 3)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(202, 20)
        Me.txtText.TabIndex = 1
        '
        'RENDALORCaptionedTextBox_Left
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.tlpMain)
        Me.Name = "RENDALORCaptionedTextBox_Left"
        Me.Size = New System.Drawing.Size(306, 150)
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCaption As System.Windows.Forms.TextBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox

End Class
