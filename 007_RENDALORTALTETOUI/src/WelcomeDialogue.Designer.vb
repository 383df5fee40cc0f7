<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WelcomeDialogue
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.labHeader = New System.Windows.Forms.Label
        Me.rtbInstructions = New System.Windows.Forms.RichTextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.labHeader, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.rtbInstructions, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(530, 289)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'labHeader
        '
        Me.labHeader.AutoSize = True
        Me.labHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.labHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHeader.Location = New System.Drawing.Point(3, 0)
        Me.labHeader.Name = "labHeader"
        Me.labHeader.Size = New System.Drawing.Size(524, 35)
        Me.labHeader.TabIndex = 0
        Me.labHeader.Text = "Welcome to RENDALOR's Race Results Mk.2"
        Me.labHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rtbInstructions
        '
        Me.rtbInstructions.BackColor = System.Drawing.Color.LightSteelBlue
        Me.rtbInstructions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbInstructions.Location = New System.Drawing.Point(3, 38)
        Me.rtbInstructions.Name = "rtbInstructions"
        Me.rtbInstructions.ReadOnly = True
        Me.rtbInstructions.Size = New System.Drawing.Size(524, 248)
        Me.rtbInstructions.TabIndex = 1
        Me.rtbInstructions.Text = ""
        '
        'WelcomeDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(530, 322)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "WelcomeDialogue"
        Me.Text = "Welcome"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel1, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labHeader As System.Windows.Forms.Label
    Friend WithEvents rtbInstructions As System.Windows.Forms.RichTextBox

End Class
