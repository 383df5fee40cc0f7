''' <summary>
''' Dialogue for editing a time limit held as a "first/other" pair of whole minutes shown in two
''' spin boxes; the constructor sets the caption and loads the pair through Value, and reading Value
''' turns the spin boxes back into that text, as 90 and 20 giving "90/20". An optional check box
''' reports whether the edit applies to every race in the series.
''' </summary>
Public Class EditTimeLimitDialogue

    Private Const m_HelpKeyword As String = "Edit Time Limit"

    Friend Property ApplyToAllRacesInSeries() As Boolean
        Get
            Return chkApplyToAllRacesInSeries.Checked
        End Get
        Set(ByVal value As Boolean)
            chkApplyToAllRacesInSeries.Checked = value
        End Set
    End Property

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Sub New(ByVal Header As String, ByVal thisValue As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = Header
        Me.Value = thisValue
    End Sub

    Private Sub EditTimeLimitDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

    End Sub


    Friend WriteOnly Property ShowApplyToAllRacesInSeries() As Boolean
        Set(ByVal Value As Boolean)
            ' Hiding the box also clears it, so ApplyToAllRacesInSeries reads False whenever the
            ' box is not shown.
            If Value = False Then chkApplyToAllRacesInSeries.Checked = False
            chkApplyToAllRacesInSeries.Visible = Value
        End Set
    End Property

    Public Property Value() As String
        Get
            RENDALOR.TALTETO.BL.TakeTypedNumbers(nudTimeLimitMinutes, nudOtherBoatMinutes)
            Return CInt(nudTimeLimitMinutes.Value).ToString & String.Format("/{0}", CInt(nudOtherBoatMinutes.Value))
        End Get
        Set(ByVal thisValue As String)
            Dim FirstBoatMinutes As Int32 = 120
            Dim OtherBoatMinutes As Int32 = 30
            ' Fallbacks are layered: 120/30, then the stored default, then thisValue, and a string
            ' counts only when it splits into exactly two parts, so "90" is ignored while "90/20"
            ' sets 90 and 20. A part that fails to parse becomes 0, as "x/20" gives 0/20.
            Dim TimeLimitString() As String = State.DefaultTimeLimitString.Split("/"c)
            If TimeLimitString.Length = 2 Then
                Int32.TryParse(TimeLimitString(0), FirstBoatMinutes)
                Int32.TryParse(TimeLimitString(1), OtherBoatMinutes)
            End If
            Dim NewTimeLimitString() As String = thisValue.Split("/"c)
            If NewTimeLimitString.Length = 2 Then
                Int32.TryParse(NewTimeLimitString(0), FirstBoatMinutes)
                Int32.TryParse(NewTimeLimitString(1), OtherBoatMinutes)
            End If
            nudTimeLimitMinutes.Value = FirstBoatMinutes
            nudOtherBoatMinutes.Value = OtherBoatMinutes
        End Set
    End Property

End Class
