' A Button subclass that paints extra decoration over the normal button face: an optional
' triangular arrow and optional diagonal watermark lines. OnPaint lets the base Button draw first,
' then adds the watermark chosen by the Enabled state, then the arrow, so the arrow lies on top of
' the lines. Six properties backed by private fields control the look. Their setters do not call
' Invalidate, so a change appears only on the next repaint. With every field at its default, both
' weight and watermarks are Off, so the button looks like a plain Button.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class RENDALORButton
    Inherits Button


#Region "Private Variables"

    Private _ArrowColour As Color
    ''' <summary>
    ''' Defaults to Right, the first enum member, but nothing is drawn until ArrowWeight is set to
    ''' Outline or Filled.
    ''' </summary>
    Private _ArrowDirection As ArrowDir
    Private _ArrowWeight As ArrowWt
    Private _WaterMarkColour As Color
    Private _WatermarkIfDisabled As WatermarkType
    Private _WatermarkIfEnabled As WatermarkType


#End Region

#Region "Constructors"

#End Region

#Region "Enumns"

    ''' <summary>
    ''' Names the edge the triangle's tip points toward. Right and Left span nearly the full height,
    ''' while Up and Down are a fixed 8 by 8 pixels centred horizontally.
    ''' </summary>
    Public Enum ArrowDir
        Right
        Left
        Up
        Down
    End Enum

    ''' <summary>
    ''' Off draws no arrow, Outline strokes the triangle's edges with a pen, and Filled paints its
    ''' inside with a brush.
    ''' </summary>
    Public Enum ArrowWt
        Off
        Outline
        Filled
    End Enum

    ''' <summary>
    ''' SlopeDown runs from top-left to bottom-right, SlopeUp runs from bottom-left to top-right,
    ''' and Cross draws both lines.
    ''' </summary>
    Public Enum WatermarkType
        Off
        SlopeDown
        SlopeUp
        Cross
    End Enum

#End Region

#Region "Properties"

    Public Property ArrowColour() As Color
        Get
            Return _ArrowColour
        End Get
        Set(ByVal value As Color)
            _ArrowColour = value
        End Set
    End Property

    Public Property ArrowDirection() As ArrowDir
        Get
            Return _ArrowDirection
        End Get
        Set(ByVal value As ArrowDir)
            _ArrowDirection = value
        End Set
    End Property

    Public Property ArrowWeight() As ArrowWt
        Get
            Return _ArrowWeight
        End Get
        Set(ByVal value As ArrowWt)
            _ArrowWeight = value
        End Set
    End Property

    Public Property WaterMarkColour() As Color
        Get
            Return _WaterMarkColour
        End Get
        Set(ByVal value As Color)
            _WaterMarkColour = value
        End Set
    End Property

    ''' <summary>
    ''' Only used while Enabled is False. OnPaint picks between this property and WatermarkIfEnabled
    ''' on each paint.
    ''' </summary>
    Public Property WatermarkIfDisabled() As WatermarkType
        Get
            Return _WatermarkIfDisabled
        End Get
        Set(ByVal value As WatermarkType)
            _WatermarkIfDisabled = value
        End Set
    End Property

    Public Property WatermarkIfEnabled() As WatermarkType
        Get
            Return _WatermarkIfEnabled
        End Get
        Set(ByVal value As WatermarkType)
            _WatermarkIfEnabled = value
        End Set
    End Property


#End Region

#Region "Methods"
    ''' <summary>
    ''' The triangle sits 3 pixels in from the button's edges and is 8 pixels deep. For a 75
    ''' by 23 button, Right gives a tip at (72,11) and a base at x 64 from y 3 to 20. Coordinates
    ''' follow the whole button (ClientRectangle), whatever part of it is being repainted.
    ''' </summary>
    Private Sub DrawArrow(ByVal e As PaintEventArgs)
        ' Holds the tip first, then the two base corners. DrawPolygon closes the shape from the
        ' last point back to the first.
        Dim ArrowPoints(2) As Point


        Select Case ArrowDirection

            Case ArrowDir.Right

                ArrowPoints(0).X = Me.ClientRectangle.Width - 3
                ArrowPoints(0).Y = Me.ClientRectangle.Height \ 2
                ArrowPoints(1).X = ArrowPoints(0).X - 8
                ArrowPoints(1).Y = 3
                ArrowPoints(2).X = ArrowPoints(1).X
                ArrowPoints(2).Y = Me.ClientRectangle.Height - 3

            Case ArrowDir.Left

                ' Mirror of Right: for a 75 by 23 button the tip is at (3,11) and the base is at x
                ' 11, from y 3 to 20.
                ArrowPoints(0).X = 3
                ArrowPoints(0).Y = Me.ClientRectangle.Height \ 2
                ArrowPoints(1).X = ArrowPoints(0).X + 8
                ArrowPoints(1).Y = 3
                ArrowPoints(2).X = ArrowPoints(1).X
                ArrowPoints(2).Y = Me.ClientRectangle.Height - 3

            Case ArrowDir.Up

                ' For a 75-wide button the tip is at (37,3) and the base runs from (33,11) to
                ' (41,11).
                ArrowPoints(0).X = Me.ClientRectangle.Width \ 2
                ArrowPoints(0).Y = 3
                ArrowPoints(1).X = ArrowPoints(0).X - 4
                ArrowPoints(1).Y = 11
                ArrowPoints(2).X = ArrowPoints(1).X + 8
                ArrowPoints(2).Y = ArrowPoints(1).Y

            Case ArrowDir.Down

                ' For a 75 by 23 button the tip is at (37,20) and the base runs from (33,12) to
                ' (41,12).
                ArrowPoints(0).X = Me.ClientRectangle.Width \ 2
                ArrowPoints(0).Y = Me.ClientRectangle.Height - 3
                ArrowPoints(1).X = ArrowPoints(0).X - 4
                ArrowPoints(1).Y = ArrowPoints(0).Y - 8
                ArrowPoints(2).X = ArrowPoints(1).X + 8
                ArrowPoints(2).Y = ArrowPoints(1).Y

        End Select

        ' ArrowWt.Off matches neither case, so no pen or brush is created and nothing is drawn.
        Select Case ArrowWeight
            Case ArrowWt.Outline
                Using Pen1 As New Pen(ArrowColour)
                    e.Graphics.DrawPolygon(Pen1, ArrowPoints)
                End Using
            Case ArrowWt.Filled
                Using Fill1 As New SolidBrush(ArrowColour)
                    e.Graphics.FillPolygon(Fill1, ArrowPoints)
                End Using
        End Select
    End Sub

    ''' <summary>
    ''' Lines run corner to corner, 5 pixels in from the button's edges; Off draws nothing.
    ''' </summary>
    Private Sub DrawWatermark(ByVal WMType As WatermarkType, ByVal e As PaintEventArgs)
        ' The pen is created and disposed even for Off, which simply matches no case.
        Using WatermarkPen As New Pen(WaterMarkColour)
            Select Case WMType
                Case WatermarkType.SlopeDown
                    e.Graphics.DrawLine(WatermarkPen, 5, 5, Me.ClientRectangle.Width - 5, Me.ClientRectangle.Height - 5)
                Case WatermarkType.SlopeUp
                    e.Graphics.DrawLine(WatermarkPen, 5, Me.ClientRectangle.Height - 5, Me.ClientRectangle.Width - 5, 5)
                Case WatermarkType.Cross
                    e.Graphics.DrawLine(WatermarkPen, 5, 5, Me.ClientRectangle.Width - 5, Me.ClientRectangle.Height - 5)
                    e.Graphics.DrawLine(WatermarkPen, 5, Me.ClientRectangle.Height - 5, Me.ClientRectangle.Width - 5, 5)
            End Select
        End Using
    End Sub

    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The base call must come first: it paints the standard button face, which would otherwise
        ' cover the watermark and arrow.
        MyBase.OnPaint(e)

        DrawWatermark(If(Me.Enabled, WatermarkIfEnabled, WatermarkIfDisabled), e)
        DrawArrow(e)
    End Sub
#End Region

End Class
