Imports System.Windows.Forms
Partial Class AdminScheduleForm
    Inherits MDIChildBaseForm

    Friend WithEvents tlpOuter As TableLayoutPanel
    Friend WithEvents bsSeries As BindingSource
    Friend WithEvents panTopLeft As Panel
    Friend WithEvents tvByClass As TreeView
    Friend WithEvents labByClass As Label
    Friend WithEvents panTopRight As Panel
    Friend WithEvents labSeriesHeader As Label
    Friend WithEvents tlpSeries As TableLayoutPanel
    Friend WithEvents labSwitches As Label
    Friend WithEvents panScoringHeader As Panel
    Friend WithEvents labScoring As Label
    Friend WithEvents labDiscards As Label
    Friend WithEvents msRaceSchedule As MenuStrip
    Friend WithEvents miSeries As ToolStripMenuItem
    Friend WithEvents msiNewSeries As ToolStripMenuItem
    Friend WithEvents msiCopySeriesToAnotherClass As ToolStripMenuItem
    Friend WithEvents msiChangeClassOfSeries As ToolStripMenuItem
    Friend WithEvents msiDeleteSeries As ToolStripMenuItem
    Friend WithEvents msiCloseRaceSchedule As ToolStripMenuItem
    Friend WithEvents miRaces As ToolStripMenuItem
    Friend WithEvents msiNewRace As ToolStripMenuItem
    Friend WithEvents msiNewRaceXHours As ToolStripMenuItem
    Friend WithEvents msiNewRaceOneday As ToolStripMenuItem
    Friend WithEvents msiNewRaceOneWeek As ToolStripMenuItem
    Friend WithEvents dgvScoreBase As DataGridView
    Friend WithEvents dgvDiscards As DataGridView
    Friend WithEvents cmbScoring As ComboBox
    Friend WithEvents SeriesSwitchesControl21 As RENDALOR.UserControls.SeriesSwitchesControl
    Friend WithEvents bsScoreBase As BindingSource
    Friend WithEvents bsDiscards As BindingSource
    Friend WithEvents colRacesSailed As DataGridViewTextBoxColumn
    Friend WithEvents colRacesToCount As DataGridViewTextBoxColumn
    Friend WithEvents dgvRaces As DataGridView
    Friend WithEvents miOutput As ToolStripMenuItem
    Friend WithEvents msiAllRaces As ToolStripMenuItem
    Friend WithEvents msiRacesBySeries As ToolStripMenuItem
    Friend WithEvents cmsScoring As ContextMenuStrip
    Friend WithEvents cmsiRRSDefault As ToolStripMenuItem
    Friend WithEvents cmsiRENDALORChampionshipDefault As ToolStripMenuItem
    Friend WithEvents cmsiRENDALORLongSeriesDefault As ToolStripMenuItem
    Friend WithEvents miTools As ToolStripMenuItem
    Friend WithEvents msiRRSDefault As ToolStripMenuItem
    Friend WithEvents msiRENDALORChampionship As ToolStripMenuItem
    Friend WithEvents msiRENDALORLongSeries As ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
End Class
