''' <summary>
''' Asks for a date and time, starting from StartTime with focus on the chosen part.
''' </summary>
Public Class GetDateTimeDialogue

    Private Const m_HelpKeyword As String = "Get date"

    Sub New(ByVal StartTime As Date, ByVal Caption As String, ByVal StartFocus As RENDALOR.UserControls.RendalorDateTimePicker.Part)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        RendalorDateTimePicker1.DateTime = StartTime
        Me.Text = Caption
        ' Focus is set after DateTime, once the picker holds its starting value.
        RendalorDateTimePicker1.FocusOn(StartFocus)
    End Sub

    ''' <summary>
    ''' Without a part to focus on, the dialogue starts on the date.
    ''' </summary>
    Sub New(ByVal StartTime As Date, ByVal Caption As String)
        Me.New(StartTime, Caption, RENDALOR.UserControls.RendalorDateTimePicker.Part.Calendar)
    End Sub

    Private Sub GetDateTimeDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

    End Sub

    Public Property DateTime() As DateTime
        Get
            ' No copy is kept. The result is whatever the picker holds when read.
            Return RendalorDateTimePicker1.DateTime
        End Get
        Set(ByVal value As DateTime)
            RendalorDateTimePicker1.DateTime = value
        End Set
    End Property

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
End Class
