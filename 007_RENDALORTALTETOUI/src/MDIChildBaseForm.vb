''' <summary>
''' Base for MDI child forms that keeps up to three buttons on a bottom panel, sized by their
''' caption and lined up from the right. On load, when the form is an MDI child, it calls the MDI
''' form's resize logic if that form is its parent, then hooks each bottom-panel button's
''' TextChanged and VisibleChanged events. After that, any caption or visibility change resizes that
''' button and re-places all three. The three Enlarge properties share the panel height: setting any
''' one raises it to 40 pixels, and it returns to 25 only when none stays enlarged.
''' </summary>
Public Class MDIChildBaseForm

    ''' <summary>
    ''' Initialized from MDIform.MyState when the form is created; WithEvents lets this form or
    ''' derived forms attach handlers to it with Handles.
    ''' </summary>
    Friend WithEvents MyState As State = MDIform.MyState

    ''' <summary>
    ''' Call this sub to add handlers for button.
    ''' We separate this method from EventsHandlers. 
    ''' The reason is that the OnLoad Method is overrided, and so the basic Form_Load does not occur.
    ''' This Sub can be private.
    ''' </summary>
    ''' <remarks>Should be called in the form_load of a child form wich 
    ''' IsMdiChild = True and inherits from this SubForm</remarks>
    Private Sub AddHandlers()
        ' Only direct children of panBottom are scanned, so a button inside another container on
        ' the panel is not hooked. Each call adds the handlers again, so a second call makes every
        ' change run the layout twice.
        For Each ctrl As Control In panBottom.Controls
            If TypeOf ctrl Is Button Then
                Dim btn As Button = CType(ctrl, Button)
                AddHandler btn.TextChanged, AddressOf ButtonVisibleOrTextChanged
                AddHandler btn.VisibleChanged, AddressOf ButtonVisibleOrTextChanged
            End If
        Next
    End Sub

#Region "Enlarge bottom buttons"
   
    ''' <summary>
    ''' Heights of the bottom panel.
    ''' </summary>
    Const BottomPanelHeightEnlarged As Integer = 40
    Const BottomPanelHeightUnenlarged As Integer = 25

    Friend Property EnlargeLeftBottomButton() As Boolean
        Get
            Return m_EnlargeLeftBottomButton
        End Get
        Set(ByVal Value As Boolean)
            ' Setting the current value skips all layout work and only stores it again.
            If Value <> Me.m_EnlargeLeftBottomButton Then
                If Value = True Then
                    ' A panel already taller than 40 is left as it is rather than shrunk.
                    If panBottom.Height < BottomPanelHeightEnlarged Then
                        panBottom.Height = BottomPanelHeightEnlarged
                    End If
                    ' Size is in pixels, and SetButtonWidth reads Font.Size, but a font change
                    ' raises neither TextChanged nor VisibleChanged, so the width updates only at
                    ' the next caption or visibility change.
                    btnBaselineLeft.Font = New Font(btnBaselineLeft.Font.FontFamily, 18.0, FontStyle.Bold, GraphicsUnit.Pixel)
                Else
                    ' The panel shrinks only if no other button is still enlarged. For example,
                    ' with left and right enlarged, clearing left keeps the height at 40.
                    If EnlargeMiddleBottomButton = False AndAlso EnlargeRightBottomButton = False Then
                        panBottom.Height = BottomPanelHeightUnenlarged
                    End If
                    btnBaselineLeft.Font = New Font(btnBaselineLeft.Font.FontFamily, 10.0, FontStyle.Regular, GraphicsUnit.Pixel)
                End If
            End If
            ' The field is stored after the height check, so the check reads only the other two
            ' flags' stored values.
            Me.m_EnlargeLeftBottomButton = Value
        End Set
    End Property

    Friend Property EnlargeMiddleBottomButton() As Boolean
        Get
            Return m_EnlargeMiddleBottomButton
        End Get
        Set(ByVal Value As Boolean)
            If Value <> Me.m_EnlargeMiddleBottomButton Then
                If Value = True Then
                    If panBottom.Height < BottomPanelHeightEnlarged Then
                        panBottom.Height = BottomPanelHeightEnlarged
                    End If
                    btnBaselineMiddle.Font = New Font(btnBaselineMiddle.Font.FontFamily, 18.0, FontStyle.Bold, GraphicsUnit.Pixel)
                Else
                    If EnlargeLeftBottomButton = False AndAlso EnlargeRightBottomButton = False Then
                        panBottom.Height = BottomPanelHeightUnenlarged
                    End If
                    btnBaselineMiddle.Font = New Font(btnBaselineMiddle.Font.FontFamily, 10.0, FontStyle.Regular, GraphicsUnit.Pixel)
                End If
            End If
            Me.m_EnlargeMiddleBottomButton = Value
        End Set
    End Property

    Friend Property EnlargeRightBottomButton() As Boolean
        Get
            Return m_EnlargeRightBottomButton
        End Get
        Set(ByVal Value As Boolean)
            If Value <> Me.m_EnlargeRightBottomButton Then
                If Value = True Then
                    If panBottom.Height < BottomPanelHeightEnlarged Then
                        panBottom.Height = BottomPanelHeightEnlarged
                    End If
                    btnBaselineRight.Font = New Font(btnBaselineRight.Font.FontFamily, 18.0, FontStyle.Bold, GraphicsUnit.Pixel)
                Else
                    If EnlargeLeftBottomButton = False AndAlso EnlargeMiddleBottomButton = False Then
                        panBottom.Height = BottomPanelHeightUnenlarged
                    End If
                    btnBaselineRight.Font = New Font(btnBaselineRight.Font.FontFamily, 10.0, FontStyle.Regular, GraphicsUnit.Pixel)
                End If
            End If
            Me.m_EnlargeRightBottomButton = Value
        End Set
    End Property

    ''' <summary>
    ''' All three start False, so the panel keeps its designer height until a property is set.
    ''' </summary>
    Private m_EnlargeLeftBottomButton As Boolean
    Private m_EnlargeMiddleBottomButton As Boolean
    Private m_EnlargeRightBottomButton As Boolean

#End Region

#Region "Events Handlers"

    ''' <summary>
    ''' Empty here; derived forms override the three click handlers to give each button its action.
    ''' </summary>
    Protected Overridable Sub btnBaselineLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaselineLeft.Click
    End Sub

    Protected Overridable Sub btnBaselineMiddle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaselineMiddle.Click
    End Sub

    Protected Overridable Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaselineRight.Click
    End Sub

    Private Sub ButtonVisibleOrTextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If TypeOf sender Is Button Then
                SetButtonWidth(CType(sender, Button))
                ' All three buttons are re-placed, because one button's new width moves every
                ' button to its left.
                DistributeButtons()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("MDIChildBaseForm - ButtonVisibleOrTextChanged", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches at the bottom of the form the buttons visible at the bottom
    ''' </summary>
    Private Sub DistributeButtons()
        ' Placement runs right to left with a 5-pixel gap, from the form's outer width. For
        ' example, with width 600 and a visible right button of width 70, it goes at 525. With the
        ' middle button hidden, a left button of width 100 then goes at 420. Hidden buttons keep
        ' their old Left.
        Dim xPos As Integer = Me.Width - 5
        If btnBaselineRight.Visible Then
            btnBaselineRight.Left = xPos - btnBaselineRight.Width
            xPos = btnBaselineRight.Left - 5
        End If
        If btnBaselineMiddle.Visible Then
            btnBaselineMiddle.Left = xPos - btnBaselineMiddle.Width
            xPos = btnBaselineMiddle.Left - 5
        End If
        If btnBaselineLeft.Visible Then
            btnBaselineLeft.Left = xPos - btnBaselineLeft.Width
            xPos = btnBaselineLeft.Left - 5
        End If
    End Sub

    Private Sub MDIChildBaseForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            If Me.IsMdiChild Then
                ' The resize runs only when the parent is that exact MDI form instance.
                If MyBase.MdiParent Is My.Forms.m_MDIform Then
                    MDIform.MDIform_Resize(Nothing, Nothing)
                End If
                AddHandlers()
            End If
        Catch ex As Exception
            Misc.ErrorMessage("MDIChildBaseForm - MDIChildBaseForm_Load", ex)
        End Try
    End Sub

    Private Sub MDIChildBaseForm_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        ' This pins the form to the top-left of the MDI client area. Setting values it already has
        ' raises no further Move.
        Me.Top = 0
        Me.Left = 0
    End Sub

    ''' <summary>Sets the size of a button, depending on its length.</summary>
    Private Shared Sub SetButtonWidth(ByVal btn As Button)
        If btn.Visible Then
            ' For example, 10-pixel text "Save" gives 10 × 0.8 × 4 = 32, plus 10 is 42, which is
            ' raised to the 70 minimum. 18-pixel text "Confirm" gives 100.8, which rounds to 101,
            ' for a width of 111.
            Dim size As Single = btn.Font.Size * 0.8F * btn.Text.Length
            btn.Width = CInt(size) + 10
            If btn.Width < 70 Then btn.Width = 70
        Else
            ' A hidden button gets zero width, so it takes no room.
            btn.Width = 0
        End If
    End Sub

#End Region

    ''' <summary> Getter. Returns the Form's name </summary>
    Friend ReadOnly Property HelpKeyword() As String
        Get
            ' The form's Name serves as its help keyword.
            Return Me.Name
        End Get
    End Property

End Class
