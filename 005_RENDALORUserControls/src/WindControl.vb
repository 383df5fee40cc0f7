' Provides a user control for entering a wind observation as a minimum speed, a maximum speed and
' one of eight compass directions, or a variable or unknown direction. Two numeric boxes and nine
' radio buttons hold all the state, and the Wind property packs them into or unpacks them from a
' "min/max/direction" string. Each change updates the group box caption with a direction, speed
' range and Beaufort force, and raises ValueChanged. On load and on every resize, Geometry works
' out the rose, arrow and button positions, which the paint handler then uses to draw the rose and
' a barbed arrow scaled to the average speed.
Imports System.Math
Imports System.Drawing.Point
Imports System.Drawing.Drawing2D

Public Class WindControl

#Region "Properties"
    Private ReadOnly Property AvSpeed() As Integer
        Get
            ' Integer division truncates, so 5 and 10 knots give an average of 7; this value
            ' drives the arrow's barbs and decides whether the variable arrow is drawn.
            Return (Me.MinSpeed + Me.MaxSpeed) \ 2
        End Get
    End Property

    Private Property Direction() As Integer
        Get
            ' Stays at -1 when rbVar or no radio button is checked, since none of the eight tests
            ' below return.
            Direction = -1
            If rbN.Checked Then Return 0
            If rbNE.Checked Then Return 45
            If rbE.Checked Then Return 90
            If rbSE.Checked Then Return 135
            If rbS.Checked Then Return 180
            If rbSW.Checked Then Return 225
            If rbW.Checked Then Return 270
            If rbNW.Checked Then Return 315
        End Get
        Set(value As Integer)
            ' Each direction owns the 45-degree sector around its bearing, so 300 selects NW and
            ' 350 wraps back to N; negative values and values above 359 select rbVar.
            If value < 0 Then rbVar.Checked = True : Return
            If value <= 22 Then rbN.Checked = True : Return
            If value <= 67 Then rbNE.Checked = True : Return
            If value <= 112 Then rbE.Checked = True : Return
            If value <= 157 Then rbSE.Checked = True : Return
            If value <= 202 Then rbS.Checked = True : Return
            If value <= 247 Then rbSW.Checked = True : Return
            If value <= 292 Then rbW.Checked = True : Return
            If value <= 337 Then rbNW.Checked = True : Return
            If value <= 359 Then rbN.Checked = True : Return
            rbVar.Checked = True
        End Set
    End Property

    Private ReadOnly Property DirectionString() As String
        Get
            ' Both rbVar and the unknown case give -1 here, so both are written as "unk" and read
            ' back by the Wind setter as rbVar.
            If Me.Direction < 0 Then
                Return "unk"
            Else
                Return Me.Direction.ToString
            End If
        End Get
    End Property

    Private Property MaxSpeed() As Integer
        Get
            MaxSpeed = CInt(nudMax.Value)
        End Get
        Set(value As Integer)
            ' Clamps to the box's own range so that assigning Value cannot throw; a value equal to
            ' Maximum falls through to the last line with the same result.
            If value < Me.nudMax.Minimum Then nudMax.Value = Me.nudMax.Minimum : Return
            If value < Me.nudMax.Maximum Then nudMax.Value = value : Return
            nudMax.Value = Me.nudMax.Maximum
        End Set
    End Property

    Private Property MinSpeed() As Integer
        Get
            MinSpeed = CInt(nudMin.Value)
        End Get
        Set(value As Integer)
            ' Clamps the same way as MaxSpeed, against nudMin's range.
            If value < Me.nudMin.Minimum Then nudMin.Value = Me.nudMin.Minimum : Return
            If value < Me.nudMin.Maximum Then nudMin.Value = value : Return
            nudMin.Value = Me.nudMin.Maximum
        End Set
    End Property

    Public Property RoseColour As Color = Color.Azure

    Public Property Wind() As String
        Get
            ' Both typed numbers are read before either is set, since the min box's handler may
            ' rewrite the max box.
            RENDALOR.TALTETO.BL.TakeTypedNumbers(nudMin, nudMax)
            ' For example 12 and 25 knots from the north give "12/25/0", and an unknown direction
            ' gives "12/25/unk".
            Return String.Format("{0:0}/{1:0}/{2}", MinSpeed, MaxSpeed, DirectionString)
        End Get
        Set(value As String)
            ' Null or empty text resets the control to rbVar with both speeds at zero.
            If String.IsNullOrEmpty(value) Then
                Direction = -1
                MinSpeed = 0 : MaxSpeed = 0
                Exit Property
            End If
            ' Any text that does not split into exactly three parts resets the control in the same
            ' way as empty text.
            Dim s() As String = value.Split("/"c)
            If s.Length = 3 Then
                Dim iMin As Integer = 0
                ' A failed parse leaves iMin at zero, so a non-numeric speed becomes 0.
                Integer.TryParse(s(0), iMin)
                ' The min box is set before the max box, and each box's ValueChanged handler keeps
                ' min no greater than max. So "10/5/90" on a control at 0/0 first raises max to
                ' 10, then lowers min to 5, and ends at 5/5.
                MinSpeed = iMin

                Dim iMax As Integer = 0
                Integer.TryParse(s(1), iMax)
                MaxSpeed = iMax

                ' "unk" or any other non-numeric text selects rbVar. Numeric text that is not an
                ' integer, such as "45.5", fails TryParse, which leaves zero and selects N.
                If IsNumeric(s(2)) Then
                    Dim iDir As Integer = -1
                    Integer.TryParse(s(2), iDir)
                    Direction = iDir
                Else
                    Direction = -1
                End If
            Else
                Direction = -1
                MinSpeed = 0 : MaxSpeed = 0
            End If
        End Set
    End Property

#End Region

#Region "Constructor"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Maps a speed in knots to the Beaufort force number 0 to 12 by upper bounds. For example 12
    ''' knots gives force 4 and 25 knots gives force 6; anything above 63 gives 12.
    ''' </summary>
    Private Shared Function Beaufort(Knots As Integer) As Integer
        Select Case Knots
            Case Is < 1 : Return 0
            Case Is <= 2 : Return 1
            Case Is <= 6 : Return 2
            Case Is <= 10 : Return 3
            Case Is <= 15 : Return 4
            Case Is <= 20 : Return 5
            Case Is <= 26 : Return 6
            Case Is <= 33 : Return 7
            Case Is <= 40 : Return 8
            Case Is <= 47 : Return 9
            Case Is <= 55 : Return 10
            Case Is <= 63 : Return 11
            Case Else : Return 12
        End Select
    End Function

    ''' <summary>
    ''' Builds the start cap that draws wind barbs on the arrow's tail. Each full 10 knots adds a
    ''' full barb 3 units further along the shaft, and the last barb is half length when (Knots-1)\5
    ''' is even. So 13 knots gives one full and one half barb, while 17 knots gives two full barbs.
    ''' Zero or less returns Nothing, and above 50 knots a filled triangle replaces the barbs.
    ''' </summary>
    Private Shared Function GetWindArrowtail(Knots As Integer) As CustomLineCap
        GetWindArrowtail = Nothing

        If Knots <= 50 Then

            ' The polyline starts at the cap origin, and each barb goes out to its tip and back,
            ' so one open path traces the shaft and all the barbs.
            Dim p As New List(Of Point)
            p.Add(New Point(0, 0))

            Select Case Knots
                Case Is <= 0
                Case Is <= 10
                    AddArrow(p, New Point(0, 0), (Knots - 1) \ 5 Mod 2 = 0)
                Case Is <= 20
                    AddArrow(p, New Point(0, 0), False)
                    p.Add(New Point(0, -3))
                    AddArrow(p, New Point(0, -3), (Knots - 1) \ 5 Mod 2 = 0)
                Case Is <= 30
                    AddArrow(p, New Point(0, 0), False)
                    p.Add(New Point(0, -3))
                    AddArrow(p, New Point(0, -3), False)
                    p.Add(New Point(0, -6))
                    AddArrow(p, New Point(0, -6), (Knots - 1) \ 5 Mod 2 = 0)
                Case Is <= 40
                    AddArrow(p, New Point(0, 0), False)
                    p.Add(New Point(0, -3))
                    AddArrow(p, New Point(0, -3), False)
                    p.Add(New Point(0, -6))
                    AddArrow(p, New Point(0, -6), False)
                    p.Add(New Point(0, -9))
                    AddArrow(p, New Point(0, -9), (Knots - 1) \ 5 Mod 2 = 0)
                Case Is <= 50
                    AddArrow(p, New Point(0, 0), False)
                    p.Add(New Point(0, -3))
                    AddArrow(p, New Point(0, -3), False)
                    p.Add(New Point(0, -6))
                    AddArrow(p, New Point(0, -6), False)
                    p.Add(New Point(0, -9))
                    AddArrow(p, New Point(0, -9), False)
                    p.Add(New Point(0, -12))
                    AddArrow(p, New Point(0, -12), (Knots - 1) \ 5 Mod 2 = 0)
            End Select

            Dim theArrowLine As New GraphicsPath
            theArrowLine.AddLines(p.ToArray)
            ' With zero knots the list holds only the origin, so no cap is made and the caller
            ' leaves the pen's start cap unset.
            If p.Count > 1 Then GetWindArrowtail = New CustomLineCap(Nothing, theArrowLine)
            theArrowLine.Dispose()

        Else
            Dim theBarbedArrow As New GraphicsPath
            theBarbedArrow.AddLine(New Point(0, 0), New Point(6, -6))
            theBarbedArrow.AddLine(New Point(6, -6), New Point(0, -6))
            theBarbedArrow.AddLine(New Point(0, -6), New Point(0, 0))
            ' The triangle is passed as the fill path, so it is drawn solid instead of as an
            ' outline.
            GetWindArrowtail = New CustomLineCap(theBarbedArrow, Nothing)
            theBarbedArrow.Dispose()
        End If

    End Function

    ''' <summary>
    ''' Appends a barb tip offset diagonally from Start and then Start again, so the path returns to
    ''' the shaft before it continues. A half barb is offset by 2 units and a full barb by 4.
    ''' </summary>
    Private Shared Sub AddArrow(p As List(Of Point), Start As Point, Half As Boolean)
        If Half Then
            p.Add(New Point(Start.X + 2, Start.Y + 2))
        Else
            p.Add(New Point(Start.X + 4, Start.Y + 4))
        End If
        p.Add(Start)
    End Sub

    ''' <summary>
    ''' Draws two 140-degree arcs on a 40-pixel circle around the compass centre, from 20 and 200
    ''' degrees, leaving gaps between them. The pen's end cap puts an arrowhead at the end of each
    ''' arc to show a rotating, variable wind.
    ''' </summary>
    Private Sub DrawCircularArrow(thisPen As Pen, e As System.Windows.Forms.PaintEventArgs)
        Dim rCircle As New Rectangle(Me.CompassCentre.X - 20, Me.CompassCentre.Y - 20, 40, 40)
        e.Graphics.DrawArc(thisPen, rCircle, 20, 140)
        e.Graphics.DrawArc(thisPen, rCircle, 200, 140)
    End Sub

    ''' <summary>
    ''' Draws from Tail towards Towards for at most Length pixels. The scale factor is clamped to 1
    ''' so the shaft never passes Towards; if the two points coincide, the division gives infinity,
    ''' which is also clamped to 1.
    ''' </summary>
    Private Shared Sub DrawStraightArrow(Tail As Point, Towards As Point, Length As Integer, thisPen As Pen, e As System.Windows.Forms.PaintEventArgs)
        ' Work out the other end of the arrow shaft
        Dim dX As Double = Tail.X - Towards.X
        Dim dY As Double = Tail.Y - Towards.Y
        Dim l As Double = dX * dX + dY * dY
        l = Length / Math.Sqrt(l)
        If l > 1 Then l = 1
        ' For example a tail at (0,-60), a centre at (0,0) and a length of 40 give a factor of
        ' 0.667 and a head at (0,-20). The barbs sit at the rim and the arrowhead points inward,
        ' the way the wind blows.
        Dim Arrowhead As New Point With {.X = Tail.X + CInt((Towards.X - Tail.X) * l), .Y = Tail.Y + CInt((Towards.Y - Tail.Y) * l)}

        ' Draw the shaft of the arrow
        e.Graphics.DrawLine(thisPen, Tail.X, Tail.Y, Arrowhead.X, Arrowhead.Y)
    End Sub

    Private Sub gbMain_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles gbMain.Paint

        ' Draw the compass rose
        Using roseBrush As New SolidBrush(Me.RoseColour)
            ' CompassVertices must already be filled by Geometry, which runs on load and on every
            ' resize before painting is needed.
            e.Graphics.FillPolygon(roseBrush, Me.CompassVertices)
        End Using
        e.Graphics.DrawPolygon(Pens.Gray, Me.CompassVertices)

        Using theBrush As New SolidBrush(Me.ForeColor)
            e.Graphics.DrawString("Unk", rbVar.Font, theBrush, Me.CompassCentre.X - 28, Me.CompassCentre.Y - (rbVar.Font.Height \ 2))
            e.Graphics.DrawString("Var", rbVar.Font, theBrush, Me.CompassCentre.X + 8, Me.CompassCentre.Y - (rbVar.Font.Height \ 2))
            e.Graphics.DrawString("N", rbVar.Font, theBrush, Me.NorthLabel)

            Dim fSL As SizeF

            ' Define 'knots' so that space is made for it
            fSL = e.Graphics.MeasureString("knots", rbVar.Font, nudMax.Left - nudMin.Right)
            ' Measuring with the gap between the two numeric boxes as the layout width keeps the
            ' labels sized to fit between them.
            e.Graphics.DrawString("knots", rbVar.Font, theBrush, Me.CompassCentre.X - (fSL.Width / 2), Me.gbMain.ClientRectangle.Bottom - fSL.Height)

            ' Define 'min' so that space is made for it
            fSL = e.Graphics.MeasureString("min", rbVar.Font, nudMax.Left - nudMin.Right)
            e.Graphics.DrawString("min", rbVar.Font, theBrush, nudMin.Right + 5, Me.gbMain.ClientRectangle.Bottom - fSL.Height)

            ' Define 'max' so that space is made for it
            fSL = e.Graphics.MeasureString("max", rbVar.Font, nudMax.Left - nudMin.Right)
            e.Graphics.DrawString("max", rbVar.Font, theBrush, nudMax.Left - fSL.Width - 5, Me.gbMain.ClientRectangle.Bottom - fSL.Height)

        End Using

        ' Highlight the selected arrow
        If rbVar.Checked AndAlso Me.AvSpeed > 0 Then

            ' The circular arrow is drawn only when the direction is variable and the average
            ' speed is above zero.
            Using theArrow As New Pen(Color.Gray, 1)
                theArrow.EndCap = LineCap.Custom
                theArrow.CustomEndCap = New AdjustableArrowCap(5, 7, False)
                DrawCircularArrow(theArrow, e)
            End Using

        Else
            ' When rbVar is checked with a zero average speed, this branch still runs but none of
            ' the eight tests below match, so no arrow is drawn.
            Dim theArrow As New Pen(Color.Gray, 2)
            theArrow.EndCap = LineCap.Custom
            theArrow.CustomEndCap = New AdjustableArrowCap(5, 7, False)
            Dim theTail As CustomLineCap = GetWindArrowtail(Me.AvSpeed)
            If theTail IsNot Nothing Then theArrow.CustomStartCap = theTail

            Dim ArrowLength As Integer = Me.WindArrowLength

            ' Draw the straight arrow where knots are defined
            If rbN.Checked Then
                ' Even vertex 2k lies on the rose point at k times 45 degrees clockwise from
                ' north, so 0 is N, 2 is NE and so on to 14 for NW.
                DrawStraightArrow(Me.CompassVertices(0), Me.CompassCentre, ArrowLength, theArrow, e)
            ElseIf rbNE.Checked Then
                DrawStraightArrow(Me.CompassVertices(2), Me.CompassCentre, ArrowLength, theArrow, e)
            ElseIf rbE.Checked Then
                DrawStraightArrow(Me.CompassVertices(4), Me.CompassCentre, ArrowLength, theArrow, e)
            ElseIf rbSE.Checked Then
                DrawStraightArrow(Me.CompassVertices(6), Me.CompassCentre, ArrowLength, theArrow, e)
            ElseIf rbS.Checked Then
                DrawStraightArrow(Me.CompassVertices(8), Me.CompassCentre, ArrowLength, theArrow, e)
            ElseIf rbSW.Checked Then
                DrawStraightArrow(Me.CompassVertices(10), Me.CompassCentre, ArrowLength, theArrow, e)
            ElseIf rbW.Checked Then
                DrawStraightArrow(Me.CompassVertices(12), Me.CompassCentre, ArrowLength, theArrow, e)
            ElseIf rbNW.Checked Then
                DrawStraightArrow(Me.CompassVertices(14), Me.CompassCentre, ArrowLength, theArrow, e)
            End If
            theArrow.Dispose()
        End If

    End Sub

#Region "Compass geometry"
    ''' <summary>
    ''' Approximates pi for the angle loops below; the loop bounds carry small tolerances so the
    ''' last intended step is still reached.
    ''' </summary>
    Private Const Pie As Double = 3.14159
    Private CompassCentre As Point
    Private ReadOnly CompassVertices(15) As Point
    Private NorthLabel As Point
    Private ReadOnly RadioButtonPoints(8) As Point
    Private WindArrowLength As Integer

    Private Sub Geometry()
        ' The rose fills a square 10 pixels inside the smaller side of the group box.
        Dim s As Integer = Math.Min(Me.gbMain.Height, Me.gbMain.Width) - 20
        Dim r As New Rectangle(Me.gbMain.Left + 10, Me.gbMain.Top + 10, s, s)

        ' The centre of the compass
        Dim r1 As Integer = ((Math.Min(r.Width, r.Height)) * 43) \ 100
        Me.CompassCentre = New Point(r.X + (r.Width \ 2), r.Y + (r.Height \ 2))

        Me.RadioButtonPoints(0) = Me.CompassCentre
        Dim i As Integer = 1
        ' Eight steps of a quarter pi place buttons 1 to 8 clockwise from north, with the sine
        ' used for x and the negative cosine for y so that angle zero points up. The +0.001 keeps
        ' the 7/4 pi step inside the loop despite rounding.
        For angle As Double = 0 To Pie * 7 / 4 + 0.001 Step Pie / 4
            If i < Me.RadioButtonPoints.Length Then
                Me.RadioButtonPoints(i) = New Point(Me.CompassCentre.X + CInt(r1 * Math.Sin(angle)), Me.CompassCentre.Y - CInt(r1 * Math.Cos(angle)))
                i += 1
            End If
        Next

        Dim r2 As Integer = (r1 * 40) \ 100 : Dim r3 As Integer = (r1 * 75) \ 100
        Dim r4 As Integer = (r1 * 75) \ 100
        ' The arrow runs from rim to inner point but is never shorter than two thirds of the outer
        ' radius. With r1 = 86, 64 - 34 = 30 is raised to 42.
        Me.WindArrowLength = r4 - r2
        If Me.WindArrowLength < ((r4 * 2) \ 3) Then Me.WindArrowLength = ((r4 * 2) \ 3)

        Dim v As Integer = 0
        ' Sixteen steps of pi/8, with the -0.001 keeping a seventeenth step at 2 pi out. Every
        ' fourth vertex is a cardinal point and the other even ones are intercardinal points, both
        ' on the outer radius, while the odd ones sit on the inner radius, which gives a star
        ' shape.
        For angle As Double = 0 To 2 * Pie - 0.001 Step Pie / 8
            If Me.CompassVertices.Length > v Then
                If v Mod 4 = 0 Then
                    Me.CompassVertices(v).X = Me.CompassCentre.X + CInt(r4 * Math.Sin(angle))
                    Me.CompassVertices(v).Y = Me.CompassCentre.Y - CInt(r4 * Math.Cos(angle))
                ElseIf v Mod 2 = 0 Then
                    Me.CompassVertices(v).X = Me.CompassCentre.X + CInt(r3 * Math.Sin(angle))
                    Me.CompassVertices(v).Y = Me.CompassCentre.Y - CInt(r3 * Math.Cos(angle))
                Else
                    Me.CompassVertices(v).X = Me.CompassCentre.X + CInt(r2 * Math.Sin(angle))
                    Me.CompassVertices(v).Y = Me.CompassCentre.Y - CInt(r2 * Math.Cos(angle))
                End If
                v += 1
            End If
        Next

        ' Place the N label
        Me.NorthLabel.X = Me.CompassCentre.X - 4
        ' The N label sits 8 pixels below the north button so it lands inside the rose.
        Me.NorthLabel.Y = Me.RadioButtonPoints(1).Y + 8

    End Sub

#End Region

    ''' <summary>
    ''' The group box is squared before Geometry runs, because Geometry reads its size; the buttons
    ''' and boxes are then placed from the new points.
    ''' </summary>
    Private Sub MakeSquareAndResiteControls()
        Dim sideLength As Integer = Math.Min(Me.ClientRectangle.Width, Me.ClientRectangle.Height)
        If Me.gbMain.Height <> sideLength Then Me.gbMain.Height = sideLength
        If Me.gbMain.Width <> sideLength Then Me.gbMain.Width = sideLength
        Geometry()

        MoveRadioButton(Me.rbVar, RadioButtonPoints(0))
        MoveRadioButton(Me.rbN, RadioButtonPoints(1))
        MoveRadioButton(Me.rbNE, RadioButtonPoints(2))
        MoveRadioButton(Me.rbE, RadioButtonPoints(3))
        MoveRadioButton(Me.rbSE, RadioButtonPoints(4))
        MoveRadioButton(Me.rbS, RadioButtonPoints(5))
        MoveRadioButton(Me.rbSW, RadioButtonPoints(6))
        MoveRadioButton(Me.rbW, RadioButtonPoints(7))
        MoveRadioButton(Me.rbNW, RadioButtonPoints(8))

        ' The min box goes to the bottom-left corner and the max box to the bottom-right, leaving
        ' the gap that the knots, min and max labels are measured against.
        Me.nudMin.Left = Me.gbMain.ClientRectangle.Left
        Me.nudMin.Top = Me.gbMain.ClientRectangle.Bottom - Me.nudMin.Height
        Me.nudMax.Left = Me.gbMain.ClientRectangle.Right - Me.nudMin.Width
        Me.nudMax.Top = Me.gbMain.Bottom - Me.nudMax.Height
    End Sub

    Private Shared Sub MoveRadioButton(rb As RadioButton, Centre As Point)
        ' Both offsets use a third of the height, which sets the button's check circle near the
        ' point on each axis.
        rb.Top = Centre.Y - (rb.Height \ 3)
        rb.Left = Centre.X - (rb.Height \ 3)
    End Sub

    ''' <summary>
    ''' Raised by every change to the speeds or the direction, with a null sender, so one Wind
    ''' assignment can raise it several times.
    ''' </summary>
    Public Event ValueChanged(sender As Object, e As EventArgs)

#Region "Event handlers"

    Private Sub nudMax_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudMax.ValueChanged
        ' Lowering the max below the min drags the min down. The resulting nudMin event finds the
        ' pair in order and changes nothing further, but it still raises its own ValueChanged.
        If Me.nudMin.Value > nudMax.Value Then Me.nudMin.Value = nudMax.Value
        SetCaption()
        RaiseEvent ValueChanged(Nothing, New EventArgs)
    End Sub

    Private Sub nudMin_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudMin.ValueChanged
        ' Raising the min above the max pushes the max up, which keeps min no greater than max.
        If Me.nudMax.Value < nudMin.Value Then Me.nudMax.Value = nudMin.Value
        SetCaption()
        RaiseEvent ValueChanged(Nothing, New EventArgs)
    End Sub

    Private Sub rb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbE.CheckedChanged, rbN.CheckedChanged, rbNE.CheckedChanged, rbNW.CheckedChanged, rbS.CheckedChanged, rbSE.CheckedChanged, rbSW.CheckedChanged, rbVar.CheckedChanged, rbW.CheckedChanged
        SetCaption()
        RaiseEvent ValueChanged(Nothing, New EventArgs)
    End Sub

    Private Sub WindControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each c As Control In gbMain.Controls
            ' Clears the button captions so only the check circles show on the rose.
            If TypeOf c Is RadioButton Then DirectCast(c, RadioButton).Text = String.Empty
        Next

        ' rbVar sits at the rose centre, so its background matches the fill behind it.
        rbVar.BackColor = RoseColour
        Me.MakeSquareAndResiteControls()
    End Sub

    Private Sub WindControl_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Me.MakeSquareAndResiteControls()
    End Sub

#End Region

    Private Sub SetCaption()
        Dim sCaption As String = "Wind: "
        ' Both speeds below 0.1 count as unknown, whatever direction is checked.
        If Me.nudMax.Value < 0.1D AndAlso Me.nudMin.Value < 0.1D Then
            sCaption &= "Unknown"
        Else
            If rbVar.Checked Then
                sCaption &= "Var"
            ElseIf rbN.Checked Then
                sCaption &= "N"
            ElseIf rbNE.Checked Then
                sCaption &= "NE"
            ElseIf rbE.Checked Then
                sCaption &= "E"
            ElseIf rbSE.Checked Then
                sCaption &= "SE"
            ElseIf rbS.Checked Then
                sCaption &= "S"
            ElseIf rbSW.Checked Then
                sCaption &= "SW"
            ElseIf rbW.Checked Then
                sCaption &= "W"
            ElseIf rbNW.Checked Then
                sCaption &= "NW"
            End If
            ' For example N with 12 to 25 knots gives "Wind: N, 12 to 25 knots (F4 to F6)".
            sCaption &= String.Format(", {0:0} to {1:0} knots", nudMin.Value, nudMax.Value)
            Dim sMinF As String = String.Format("F{0}", Beaufort(CInt(nudMin.Value)))
            Dim sMaxF As String = String.Format("F{0}", Beaufort(CInt(nudMax.Value)))
            sCaption &= String.Format(" ({0}", sMinF)
            ' The range part is left out when both ends have the same force, so 12 to 14 knots
            ' gives just "(F4)".
            If String.Compare(sMaxF, sMinF, False) <> 0 Then sCaption &= String.Format(" to {0}", sMaxF)
            sCaption &= ")"
        End If
        Me.gbMain.Text = sCaption
    End Sub

End Class
