Imports System.Windows.Forms

Partial Class AdminBoatsForm
    Inherits RENDALOR.TALTETO.UI.MDIChildBaseForm

    Friend WithEvents msiSortByEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbEmail As System.Windows.Forms.RadioButton
    Friend WithEvents msiExportBoats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiCrossTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintCrossTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebCrossTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelCrossTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiFilterToBoatsAddedByROs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiApproveProvisionals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiUpdateProgressiveHcaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiAddRealignedHcaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiRemoveRealignedHcaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiHcapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiPrintHcapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebHandicapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelHcapHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colMember As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colHcap As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHcapType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents msiDeleteBoatsNoInClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDeleteBoatsWithNoResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiPrintOnlyCruisers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiPrintOnlyDinghies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiPrintOnlyKeelboats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiPrintOnlyMultihulls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiPrintAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiWebAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiWebOnlyCruisers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiWebOnlyDinghies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiWebOnlyKeelboats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiWebOnlymultihulls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiExcelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiExcelOnlyCruisers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiExcelOnlyDinghies As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiExcelOnlyKeelboats As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiExcelOnlyMultihulls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiTryToDetermineTypes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiResetHandicapsToStandard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
End Class
