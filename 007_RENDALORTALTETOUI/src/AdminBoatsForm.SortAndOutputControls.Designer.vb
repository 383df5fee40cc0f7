Partial Class AdminBoatsForm
    Inherits RENDALOR.TALTETO.UI.MDIChildBaseForm

    Friend WithEvents msiNewBoatSameTypeSameClasses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiAllBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiImportBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiFindAgain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlsLeft As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlsRight As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tlsBoat As System.Windows.Forms.ToolStripLabel
    Friend WithEvents panVerticalSeparator As System.Windows.Forms.Panel
    Friend WithEvents msiSortByType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiShowOnlyBoatsInSelectedClasses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panLeft As System.Windows.Forms.Panel
    Friend WithEvents labSort As System.Windows.Forms.Label
    Friend WithEvents lbIndex As System.Windows.Forms.ListBox
    Friend WithEvents panSeparator As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiEmails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbSortBy As System.Windows.Forms.GroupBox
    Friend WithEvents tlpSortBy As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rbSail As System.Windows.Forms.RadioButton
    Friend WithEvents rbBow As System.Windows.Forms.RadioButton
    Friend WithEvents rbBoat As System.Windows.Forms.RadioButton
    Friend WithEvents rbHelm As System.Windows.Forms.RadioButton
    Friend WithEvents rbType As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiStandardHcaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbClub As System.Windows.Forms.RadioButton
    Friend WithEvents msiSortByClub As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSortByOwner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbOwner As System.Windows.Forms.RadioButton
    Friend WithEvents mssiPrintAllBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebAllBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelAllBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintStandardHcaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebStandardHcaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelStandardHcaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoatConfigControl1 As RENDALOR.UserControls.BoatConfigControl
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents msiUpdateHcapsStandardTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtBowText As System.Windows.Forms.TextBox
    Friend WithEvents msiFindByEmail As System.Windows.Forms.ToolStripMenuItem

End Class
