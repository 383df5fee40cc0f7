' Declares fields of a designer-generated MDI child form for boats: three filter menu items, a
' phone label and text box, and form state including a loaded flag, the current boat row, a boat
' list, a sort flag and a standard boat type.
Imports RENDALOR.TALTETO.BL
Imports RENDALOR.TALTETO.BL.RENDALORBase
Imports RENDALOR.TALTETO.BL.HRRDB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AdminBoatsForm
    Inherits MDIChildBaseForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents msiShowOnlyBoatsNotInAClass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiShowOnlyBoatsWithNoResults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msiShowOnlyBoatsOfUnknownType2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents labPhone As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Holds Nothing until a list is assigned, because no instance is created here.
    ''' </summary>
    Private FindBoatList As List(Of tblBoatsRow)
    Private FormLoaded As Boolean

#Region " Member variables "

    Private Const m_HelpKeyword As String = "Boat Register"
    Private rowBoat As tblBoatsRow

    Private SortByMenuItemInProgress As Boolean
    Private thisStandardBoatType As BoatType
#End Region

End Class
