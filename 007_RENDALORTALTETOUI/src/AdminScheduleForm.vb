' Declares the designer-generated half of an MDI child form, giving it menu items, data grid
' columns and a numeric up-down as control fields, and cleanup of its designer component
' container. It also holds the form's state: a closing event that listeners may cancel, a help
' keyword, a race counter and a series row that cannot be reassigned after construction.
Imports RENDALOR.TALTETO.BL.HRRDB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AdminScheduleForm
    Inherits MDIChildBaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so managed components are left
        ' alone; components stays Nothing if no designer component needed a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own window and resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and Friend
    ''' exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents cmsiPrintPursuitStartTimes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiSpringClean As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsiSeries_Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsiSeries_OutputRaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmssiSeries_PrintRaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmssiSeries_WebRaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmssiSeries_ExcelRaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents msiRRSLongSeries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiHighPointScores As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A button column's cells hold no editable value; clicks arrive through the grid's
    ''' CellContentClick event.
    ''' </summary>
    Friend WithEvents colStartTimeDate As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPursuit As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colNonDiscardable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTimeLimit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStartSequence As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRaceStatus As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents labEchoBlend As System.Windows.Forms.Label
    Friend WithEvents numEchoBlend As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChangeTimeZoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Members"
    ''' <summary>
    ''' Raised when this form is closing, it allows you to cancel closing.  The parameter is the series that is to appear selected...
    ''' </summary>
    ''' <remarks>Designed to be used by the admin day schedule form</remarks>
    Public Event AdminRaceScheduleFormClosing As AdminRaceScheduleFormClosingEventHandler
    Private Const m_HelpKeyword As String = "Schedule"
    Private iRace As Integer
    ''' <summary>
    ''' ReadOnly allows assignment only in the declaration or a constructor, so the series row is
    ''' fixed once the form exists and stays Nothing if never set.
    ''' </summary>
    Private ReadOnly LimitedToThisSeries As tblSeriesRow
#End Region
End Class
