Option Strict On
Option Explicit On
Imports RENDALOR.TALTETO.BL.HRRDB

Partial Public Class AdminBoatsForm
    Inherits MDIChildBaseForm

    ''' <summary>
    ''' The rest of ClassInfo: one row of the class grid (dgvClasses) for the current boat. The
    ''' grid binds Member, Hcap, Flag, Name, HcapType and ClassKey; the cell formatting reads the
    ''' colours, the number of handicap entries and the tooltip.
    ''' </summary>
    Partial Private Class ClassInfo
        Public Property Member As Boolean = False
        Public Property Name As String = String.Empty
        Public Property HcapType As String = String.Empty
        Public Property numberHcapEntries As Integer = 0
        Public Property HcapBGColour As Color = Color.White

        ''' <summary>
        ''' Nothing sets the text colour: it follows the background, white on a dark background
        ''' (a provisional handicap is shown on black) and black otherwise.
        ''' </summary>
        Public ReadOnly Property HcapFGColour As Color
            Get
                If HcapBGColour.GetBrightness < 0.5 Then Return Color.White
                Return Color.Black
            End Get
        End Property

        Public ReadOnly Property ClassKey As Integer
            Get
                If ClassRow Is Nothing Then Return 0
                Return ClassRow.ClassKey
            End Get
        End Property
    End Class

End Class
