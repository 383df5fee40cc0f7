' Stand-in for the commercial FlexCel library (TMS Software), built on NPOI.
' FlexCel is not served by any package registry, so this assembly keeps its namespaces and the
' names of the FlexCel.Core types and members that this program calls. The cell formats below are
' plain data; XlsFile (FlexCel.XlsAdapter) turns them into NPOI cell styles when a file is saved.
Option Strict On

Namespace FlexCel.Core

    ''' <summary>Font style flags of a cell format.</summary>
    <Flags()>
    Public Enum TFlxFontStyles
        None = 0
        Bold = 1
        Italic = 2
    End Enum

    ''' <summary>Line styles of a cell border.</summary>
    Public Enum TFlxBorderStyle
        None = 0
        Thin = 1
        Medium = 2
        [Double] = 6
    End Enum

    ''' <summary>Vertical alignment in a cell.</summary>
    Public Enum TVFlxAlignment
        top = 0
        center = 1
        bottom = 2
    End Enum

    ''' <summary>Horizontal alignment in a cell.</summary>
    Public Enum THFlxAlignment
        general = 0
        left = 1
        center = 2
        right = 3
    End Enum

    ''' <summary>Fill patterns of a cell. Automatic is no fill.</summary>
    Public Enum TFlxPatternStyle
        Automatic = 0
        Solid = 1
    End Enum

    ''' <summary>
    ''' A colour in a cell format: either Automatic (the application's default, usually black text
    ''' and no fill) or an RGB value.
    ''' </summary>
    Public Structure TExcelColor

        Friend ReadOnly IsAutomatic As Boolean
        Friend ReadOnly Argb As Integer

        Private Sub New(ByVal automatic As Boolean, ByVal argbValue As Integer)
            IsAutomatic = automatic
            Argb = argbValue
        End Sub

        Public Shared ReadOnly Property Automatic As TExcelColor
            Get
                Return New TExcelColor(True, 0)
            End Get
        End Property

        Public Shared Function FromArgb(ByVal argb As Integer) As TExcelColor
            Return New TExcelColor(False, argb Or &HFF000000)
        End Function

        Friend ReadOnly Property R As Byte
            Get
                Return CByte((Argb >> 16) And &HFF)
            End Get
        End Property

        Friend ReadOnly Property G As Byte
            Get
                Return CByte((Argb >> 8) And &HFF)
            End Get
        End Property

        Friend ReadOnly Property B As Byte
            Get
                Return CByte(Argb And &HFF)
            End Get
        End Property

        Friend Function Key() As String
            Return If(IsAutomatic, "auto", (Argb And &HFFFFFF).ToString("X6"))
        End Function

    End Structure

    ''' <summary>The font of a cell format. Size20 is in twentieths of a point.</summary>
    Public Class TFlxFont

        Friend Name As String = "Arial"
        Public Property Size20 As Integer = 200
        Public Property Color As TExcelColor = TExcelColor.Automatic
        Public Property Family As Integer = 0
        Public Property Style As TFlxFontStyles = TFlxFontStyles.None

        Friend Function CloneFont() As TFlxFont
            Return DirectCast(MemberwiseClone(), TFlxFont)
        End Function

        Friend Function Key() As String
            Return String.Join("|", Name, Size20, Color.Key(), Family, CInt(Style))
        End Function

    End Class

    ''' <summary>One side of a cell's border.</summary>
    Public Class TFlxOneBorder

        Public Property Style As TFlxBorderStyle = TFlxBorderStyle.None
        Public Property Color As TExcelColor = TExcelColor.Automatic

        Friend Function CloneBorder() As TFlxOneBorder
            Return DirectCast(MemberwiseClone(), TFlxOneBorder)
        End Function

        Friend Function Key() As String
            Return String.Format("{0}:{1}", CInt(Style), Color.Key())
        End Function

    End Class

    ''' <summary>The four borders of a cell.</summary>
    Public Class TFlxBorders

        Public Property Top As New TFlxOneBorder
        Public Property Right As New TFlxOneBorder
        Public Property Bottom As New TFlxOneBorder
        Public Property Left As New TFlxOneBorder

        Friend Function CloneBorders() As TFlxBorders
            Dim b As New TFlxBorders
            b.Top = Top.CloneBorder
            b.Right = Right.CloneBorder
            b.Bottom = Bottom.CloneBorder
            b.Left = Left.CloneBorder
            Return b
        End Function

        Friend Function Key() As String
            Return String.Join(",", Top.Key(), Right.Key(), Bottom.Key(), Left.Key())
        End Function

    End Class

    ''' <summary>The fill of a cell: the pattern, its foreground (the solid colour) and background.</summary>
    Public Class TFlxFillPattern

        Public Property Pattern As TFlxPatternStyle = TFlxPatternStyle.Automatic
        Public Property FgColor As TExcelColor = TExcelColor.Automatic
        Public Property BgColor As TExcelColor = TExcelColor.Automatic

        Friend Function CloneFill() As TFlxFillPattern
            Return DirectCast(MemberwiseClone(), TFlxFillPattern)
        End Function

        Friend Function Key() As String
            Return String.Format("{0}:{1}:{2}", CInt(Pattern), FgColor.Key(), BgColor.Key())
        End Function

    End Class

    ''' <summary>
    ''' A cell format. It is a reference type: XlsFile.AddFormat stores a copy, so a caller may go on
    ''' changing its own object afterwards.
    ''' </summary>
    Public Class TFlxFormat
        Implements ICloneable

        Public Property Font As New TFlxFont
        Public Property Borders As New TFlxBorders
        Public Property FillPattern As New TFlxFillPattern
        Public Property HAlignment As THFlxAlignment = THFlxAlignment.general
        Public Property VAlignment As TVFlxAlignment = TVFlxAlignment.bottom
        Public Property WrapText As Boolean = False
        ''' <summary>The number format, e.g. "hh:mm:ss". Empty is General.</summary>
        Public Property Format As String = String.Empty

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim f As TFlxFormat = DirectCast(MemberwiseClone(), TFlxFormat)
            f.Font = Font.CloneFont
            f.Borders = Borders.CloneBorders
            f.FillPattern = FillPattern.CloneFill
            Return f
        End Function

        Friend Function Key() As String
            Return String.Join("#", Font.Key(), Borders.Key(), FillPattern.Key(), CInt(HAlignment), CInt(VAlignment), WrapText, Format)
        End Function

    End Class

    ''' <summary>Text read from a cell.</summary>
    Public Class TRichString

        Private ReadOnly m_Value As String

        Friend Sub New(ByVal value As String)
            m_Value = If(value, String.Empty)
        End Sub

        Public Overrides Function ToString() As String
            Return m_Value
        End Function

    End Class

End Namespace
