' Printer settings that keep margins and orientation in their own page-settings object, add a
' one-sheet-wide flag, and convert all six values to and from a comma-separated string. The margin
' properties read and write that page-settings object, so the constructors, the string form and
' callers all share one copy of the values. ToString returns the same string the string
' constructor reads, so settings can be stored as text and rebuilt.
Imports System.Text
Imports System.Drawing.Printing

''' <summary>
''' Encapsulates the settings and methods to ensure we can remember the print settings we chose
''' </summary>
Public Class RENDALORPrinterSettings : Inherits PrinterSettings

    ''' <summary>
    ''' Built from this instance, so margins and orientation are held here rather than in a
    ''' page-settings object the base class creates.
    ''' </summary>
    Private ReadOnly mPageSettings As PageSettings = New PageSettings(Me)

    ''' <summary>
    ''' The base property builds a new page-settings object on each access, so callers read the
    ''' remembered orientation and paper here.
    ''' </summary>
    Public Shadows ReadOnly Property DefaultPageSettings() As PageSettings
        Get
            Return mPageSettings
        End Get
    End Property

    Public Sub New(ByVal TopMargin As Integer, ByVal BottomMargin As Integer, ByVal LeftMargin As Integer, ByVal RightMargin As Integer, _
                   ByVal IsLandscape As Boolean, ByVal IsConstrainedToOneSheetInWidth As Boolean)

        Me.MarginTop = TopMargin
        Me.MarginBottom = BottomMargin
        Me.MarginLeft = LeftMargin
        Me.MarginRight = RightMargin
        mPageSettings.Landscape = IsLandscape
        Me.ConstrainToOneSheetWide = IsConstrainedToOneSheetInWidth

    End Sub

    ''' <summary>
    ''' Values missing from the string keep the defaults of a new PageSettings, and False for the
    ''' flag.
    ''' </summary>
    Public Sub New(ByVal thisRENDALORString As String)
        Me.RENDALORString = thisRENDALORString
    End Sub

    ''' <summary>
    ''' Private, so instances come only from the two public constructors.
    ''' </summary>
    Private Sub New()
        'Disable parameterless constructor
    End Sub

    Public Overrides Function ToString() As String
        Return Me.RENDALORString
    End Function

    Public Property ConstrainToOneSheetWide() As Boolean

    ''' <summary>
    ''' Format is "top, bottom, left, right, Landscape or Portrait, flag", for example "50, 50, 40,
    ''' 40, Landscape, True".
    ''' </summary>
    Private Property RENDALORString() As String
        Get

            Dim sb As New StringBuilder
            sb.Append(String.Format("{0}, ", Me.MarginTop))
            sb.Append(String.Format("{0}, ", Me.MarginBottom))
            sb.Append(String.Format("{0}, ", Me.MarginLeft))
            sb.Append(String.Format("{0}, ", Me.MarginRight))
            sb.Append(If(mPageSettings.Landscape, "Landscape" & ", ", "Portrait" & ", "))
            sb.Append(Me.ConstrainToOneSheetWide.ToString)

            Return sb.ToString

        End Get
        Set(ByVal Value As String)

            ' Terms are read by position after splitting on commas, and TryParse accepts the space
            ' after each comma. A term that fails to parse sets its value to 0 or False, because
            ' VB writes the ByRef result back into the property. Orientation is compared
            ' case-insensitively, and any term other than "landscape" means portrait.
            Dim Terms As String() = Value.Split(CChar(","))

            If Terms.Length >= 1 Then Int32.TryParse(Terms(0), Me.MarginTop)
            If Terms.Length >= 2 Then Int32.TryParse(Terms(1), Me.MarginBottom)
            If Terms.Length >= 3 Then Int32.TryParse(Terms(2), Me.MarginLeft)
            If Terms.Length >= 4 Then Int32.TryParse(Terms(3), Me.MarginRight)
            If Terms.Length >= 5 Then mPageSettings.Landscape = (String.Compare(Trim(Terms(4)), "landscape", True) = 0)
            If Terms.Length >= 6 Then Boolean.TryParse(Terms(5), Me.ConstrainToOneSheetWide)

        End Set
    End Property

#Region " System.Drawing.Printing.Margins overridings for compatability with HOAL "

    ''' <summary>
    ''' Margins are in hundredths of an inch, as in System.Drawing.Printing.
    ''' </summary>
    Public Overloads Property MarginBottom() As Integer
        Get
            Return mPageSettings.Margins.Bottom
        End Get
        Set(ByVal Value As Integer)
            mPageSettings.Margins.Bottom = Value
        End Set
    End Property

    Public Overloads Property MarginLeft() As Integer
        Get
            Return mPageSettings.Margins.Left
        End Get
        Set(ByVal Value As Integer)
            mPageSettings.Margins.Left = Value
        End Set
    End Property

    Public Overloads Property MarginRight() As Integer
        Get
            Return mPageSettings.Margins.Right
        End Get
        Set(ByVal Value As Integer)
            mPageSettings.Margins.Right = Value
        End Set
    End Property

    Public Overloads Property MarginTop() As Integer
        Get
            Return mPageSettings.Margins.Top
        End Get
        Set(ByVal Value As Integer)
            mPageSettings.Margins.Top = Value
        End Set
    End Property

#End Region

End Class
