<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminSetupForm
    Inherits MDIChildBaseForm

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

    Friend WithEvents tcSetup As System.Windows.Forms.TabControl
    Friend WithEvents tpBasicSetup As System.Windows.Forms.TabPage
    Friend WithEvents tpSelFlags As System.Windows.Forms.TabPage
    Friend WithEvents dgSelFlags As System.Windows.Forms.DataGridView
    Friend WithEvents bsSelFlags As System.Windows.Forms.BindingSource
    Friend WithEvents tpScoring As System.Windows.Forms.TabPage
    Friend WithEvents dgDefaultDiscards As System.Windows.Forms.DataGridView
    Friend WithEvents bsDefaultDiscards As System.Windows.Forms.BindingSource
    Friend WithEvents txtDiscardHeader As System.Windows.Forms.TextBox
    Friend WithEvents msSetup As System.Windows.Forms.MenuStrip
    Friend WithEvents miOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSelFlags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpSetupOuter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbPermissions As System.Windows.Forms.GroupBox
    Friend WithEvents gbOwningOrganisation As System.Windows.Forms.GroupBox
    Friend WithEvents tlpSetupPermissions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkAllowAnalysis As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowUploadSailRacer As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowUploadCRS As System.Windows.Forms.CheckBox
    Friend WithEvents tlpSetupOwner As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labUserName As System.Windows.Forms.Label
    Friend WithEvents txtClubName As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents gbLogos As System.Windows.Forms.GroupBox
    Friend WithEvents tlpSetupLogos As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labTopLeft As System.Windows.Forms.Label
    Friend WithEvents pbTL As System.Windows.Forms.PictureBox
    Friend WithEvents txtTopLeft2 As System.Windows.Forms.TextBox
    Friend WithEvents btnLeftBrowse As System.Windows.Forms.Button
    Friend WithEvents labTopRight As System.Windows.Forms.Label
    Friend WithEvents btnRightBrowse As System.Windows.Forms.Button
    Friend WithEvents pbTR As System.Windows.Forms.PictureBox
    Friend WithEvents txtTopRight2 As System.Windows.Forms.TextBox
    Friend WithEvents btnNoneLeft As System.Windows.Forms.Button
    Friend WithEvents btnNoneRight As System.Windows.Forms.Button
    Friend WithEvents RacesSailedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RacesToCountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tlpSetupPassword As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSetAdminPwd As System.Windows.Forms.Button
    Friend WithEvents labAdminPassword As System.Windows.Forms.Label
    Friend WithEvents panSetupLogoVerticalbar As System.Windows.Forms.Panel
    Friend WithEvents labEmailFrom As System.Windows.Forms.Label
    Friend WithEvents tlpScoring As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panScoringHeader As System.Windows.Forms.Panel
    Friend WithEvents cmbScoring As System.Windows.Forms.ComboBox
    Friend WithEvents dgvScoring As System.Windows.Forms.DataGridView
    Friend WithEvents bsScoreBaseDescriptions As System.Windows.Forms.BindingSource
    Friend WithEvents bsResultStatus As System.Windows.Forms.BindingSource
    Friend WithEvents bsScoringSystem As System.Windows.Forms.BindingSource
    Friend WithEvents bsDefaultScoreBase As System.Windows.Forms.BindingSource
    Friend WithEvents colMilliPoints As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatusKey As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colScoreBase As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colMilliPointsToAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rtbInstructionsSeriesSettings As System.Windows.Forms.RichTextBox
    Friend WithEvents txtScoring As System.Windows.Forms.TextBox
    Friend WithEvents txtSeriesSwitches As System.Windows.Forms.TextBox
    Friend WithEvents SeriesSwitchesControl1 As RENDALOR.UserControls.SeriesSwitchesControl
    Friend WithEvents tpAnalysis As System.Windows.Forms.TabPage
    Friend WithEvents panTurnoutAnalysis As System.Windows.Forms.Panel
    Friend WithEvents panSeparator As System.Windows.Forms.Panel
    Friend WithEvents panHcapAnalysis As System.Windows.Forms.Panel
    Friend WithEvents tlpHcapAnalysis As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labPoorPerformerThreshold As System.Windows.Forms.Label
    Friend WithEvents labMinGoodPerformers As System.Windows.Forms.Label
    Friend WithEvents chkUseTopTwoThirds As System.Windows.Forms.CheckBox
    Friend WithEvents nudPoorPerfThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMinGoodPerformers As System.Windows.Forms.NumericUpDown
    Friend WithEvents labHcapAnalysisHeader As System.Windows.Forms.Label
    Friend WithEvents mssiPrintSelFlags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiWebSelFlags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mssiExcelSelFlags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkStopWatch As System.Windows.Forms.CheckBox
    Friend WithEvents btnEmailFrom As System.Windows.Forms.Button
    Friend WithEvents panSeparator2 As System.Windows.Forms.Panel
    Friend WithEvents tlpRaceSettings As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents labRaceSettings As System.Windows.Forms.Label
    Friend WithEvents labStartSequence As System.Windows.Forms.Label
    Friend WithEvents labDefaultTimeLimit As System.Windows.Forms.Label
    Friend WithEvents btnStartSequence As System.Windows.Forms.Button
    Friend WithEvents btnTimeLimit As System.Windows.Forms.Button
    Friend WithEvents labCopyEmails As System.Windows.Forms.Label
    Friend WithEvents txtCopyEmails As System.Windows.Forms.TextBox
    Friend WithEvents SelFlagDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SelMeaningDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpOnline As System.Windows.Forms.TabPage
    Friend WithEvents chkIncludeSeriesPoints As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowExcelInputOfResults As System.Windows.Forms.CheckBox
    Friend WithEvents splitOnline As System.Windows.Forms.SplitContainer
    Friend WithEvents panCRS As System.Windows.Forms.Panel
    Friend WithEvents tlpCRS As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panSailRacer As System.Windows.Forms.Panel
    Friend WithEvents labCRSLoginName As System.Windows.Forms.Label
    Friend WithEvents labCRSPassword As System.Windows.Forms.Label
    Friend WithEvents labCRSResultSet As System.Windows.Forms.Label
    Friend WithEvents labCRSEmailPolicy As System.Windows.Forms.Label
    Friend WithEvents tlpSailRacer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtCRSLogin As System.Windows.Forms.TextBox
    Friend WithEvents txtCRSPwd As System.Windows.Forms.TextBox
    Friend WithEvents btnCRSLogin As System.Windows.Forms.Button
    Friend WithEvents btnCRSView As System.Windows.Forms.Button
    Friend WithEvents cmbCRSResultSets As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCRSEmailPolicy As System.Windows.Forms.ComboBox
    Friend WithEvents labSailRacerRYANumber As System.Windows.Forms.Label
    Friend WithEvents txtRYAPY_ClubID As System.Windows.Forms.TextBox
    Friend WithEvents rtbCRSInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbSailRacer As System.Windows.Forms.RichTextBox
    Friend WithEvents miSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkShowTimeToWin As System.Windows.Forms.CheckBox
    Friend WithEvents labRYAPassword As System.Windows.Forms.Label
    Friend WithEvents txtRYAPYClubPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkAllowRoToAddBoats As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeTandemSeries As System.Windows.Forms.CheckBox
    Friend WithEvents rtbCRSAdmin As System.Windows.Forms.RichTextBox
    Friend WithEvents btnCRSAdmin As System.Windows.Forms.Button

    Friend WithEvents rtbSailRacer2 As System.Windows.Forms.RichTextBox
    Friend WithEvents labSRLogin As System.Windows.Forms.Label
    Friend WithEvents labSRPassword As System.Windows.Forms.Label
    Friend WithEvents labSREvent As System.Windows.Forms.Label
    Friend WithEvents txtSRLogin As System.Windows.Forms.TextBox
    Friend WithEvents txtSRPassword As System.Windows.Forms.TextBox
    Friend WithEvents cmbSREvent As System.Windows.Forms.ComboBox
    Friend WithEvents btnSREvents As Button

    Friend WithEvents labSRChooseEvent As System.Windows.Forms.Label
    Friend WithEvents chkAllowROToImportHandicaps As System.Windows.Forms.CheckBox

    Private LoggedIn As Boolean
    Private NumberOfResultSets As Integer

End Class
