<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SelectSeriesControl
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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectSeriesControl))
    Me.tvcMain = New System.Windows.Forms.TreeView()
    Me.imgListCheckBoxes = New System.Windows.Forms.ImageList(Me.components)
    Me.btnChangeAll = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'tvcMain
    '
    Me.tvcMain.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.tvcMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.tvcMain.ImageIndex = 0
    Me.tvcMain.ImageList = Me.imgListCheckBoxes
    Me.tvcMain.Location = New System.Drawing.Point(0, 23)
    Me.tvcMain.Margin = New System.Windows.Forms.Padding(2)
    Me.tvcMain.Name = "tvcMain"
    Me.tvcMain.SelectedImageIndex = 0
    Me.tvcMain.ShowPlusMinus = False
    Me.tvcMain.Size = New System.Drawing.Size(146, 123)
    Me.tvcMain.StateImageList = Me.imgListCheckBoxes
    Me.tvcMain.TabIndex = 1
    '
    'imgListCheckBoxes
    '
    Me.imgListCheckBoxes.ImageStream = CType(resources.GetObject("imgListCheckBoxes.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imgListCheckBoxes.TransparentColor = System.Drawing.Color.Transparent
    Me.imgListCheckBoxes.Images.SetKeyName(0, "NotChecked.bmp")
    Me.imgListCheckBoxes.Images.SetKeyName(1, "Checked.bmp")
    Me.imgListCheckBoxes.Images.SetKeyName(2, "PartChecked.bmp")
    '
    'btnChangeAll
    '
    Me.btnChangeAll.Dock = System.Windows.Forms.DockStyle.Top
    Me.btnChangeAll.Location = New System.Drawing.Point(0, 0)
    Me.btnChangeAll.Name = "btnChangeAll"
    Me.btnChangeAll.Size = New System.Drawing.Size(146, 23)
    Me.btnChangeAll.TabIndex = 2
    Me.btnChangeAll.Text = "Select All"
    Me.btnChangeAll.UseVisualStyleBackColor = True
    '
    'SelectSeriesControl
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Controls.Add(Me.tvcMain)
    Me.Controls.Add(Me.btnChangeAll)
    Me.Name = "SelectSeriesControl"
    Me.Size = New System.Drawing.Size(146, 146)
    Me.ResumeLayout(False)

  End Sub
  Private WithEvents btnChangeAll As System.Windows.Forms.Button
  Private WithEvents tvcMain As System.Windows.Forms.TreeView
  Private WithEvents imgListCheckBoxes As System.Windows.Forms.ImageList

End Class
