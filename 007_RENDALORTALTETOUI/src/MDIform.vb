' The designer-side half of the program's main form, a partial class that inherits Form. It
' declares the form's menu items, two custom buttons and a file-open dialog, plus a download
' address string and a State object whose events the form can handle. The constructor builds the
' controls through InitializeComponent. Dispose releases the component container before base
' disposal.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.Outputs
Imports RENDALOR.UserControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MDIform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to each menu item,
    ''' and reassigning a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents msiDebug_ShowRefTables As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiAdminLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiClassRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiBoatRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiRaceSchedule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiTandem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiHCRS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiSailRacer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiReviewSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiReviewDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiHandicaps As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDebug_ShowRecentFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiArchive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDebug_TestData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMakeWebSite As RENDALOR.UserControls.RENDALORButton
    Friend WithEvents msiDebug_Reset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAnalyseTurnouts As RENDALOR.UserControls.RENDALORButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiTurnouts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDebug_ShowWelcome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiWebSite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiOpenISAF As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The dialog is kept as a field, so its settings stay the same each time it is opened.
    ''' </summary>
    Friend WithEvents ofdISAFxml As System.Windows.Forms.OpenFileDialog
    Friend WithEvents msiArchiveAsMk1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDebug_UpdateDates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDebug_RemoveAllNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiDebug_RemoveResultNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiDebug_RemoveRaceNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msssiDebug_RemoveHcapNotes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDebug_ShowState As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiDebug_Misc As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, so reading it before any assignment gives an
    ''' empty string.
    ''' </summary>
    Private DownloadURL As String = String.Empty

    ''' <summary>
    ''' Because this is WithEvents, handlers declared with Handles MyState unhook from the old State
    ''' and hook to the new one whenever this field is assigned. It stays Nothing until then.
    ''' </summary>
    Friend WithEvents MyState As State

    ''' <summary>
    ''' InitializeComponent must run before other code uses the control fields, since they are
    ''' Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, and managed components
            ' must be left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
