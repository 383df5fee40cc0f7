''' <summary>
''' Dialog that returns one chosen date through SpringCleanDate and a yes/no choice through
''' DeleteSeries, which reads and writes the rbDeleteSeries radio button. On Load it fills
''' rtbInstructions with rich text from an embedded resource and sets its help keyword; a failure in
''' either step goes to ErrorMessage.
''' </summary>
Public Class SpringCleanDialogue

#Region "HelpKeyword"

    Private Const m_HelpKeyword As String = "Spring Clean"

#End Region

    ''' <summary>
    ''' Starts at today's date with no time part, so SpringCleanDate returns today until a day is
    ''' picked or set.
    ''' </summary>
    Private DateSelected As Date = Now.Date

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        Try
            DateSelected = MonthCalendar1.SelectionStart

        Catch ex As Exception
            ErrorMessage("SpringCleanDialogue - MonthCalendar1_DateChanged", ex)
        End Try
    End Sub

    Private Sub SpringCleanDialogue_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Using instructionsStream As System.IO.Stream = GetManifestResourceStream("RENDALOR.TALTETO.UI.SpringCleanInstructions.rtf")
                rtbInstructions.LoadFile(instructionsStream, RichTextBoxStreamType.RichText)
            End Using

            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

        Catch ex As Exception
            ErrorMessage("SpringCleanDialogue - SpringCleanDialogue_Load", ex)
        End Try
    End Sub

    Public Property DeleteSeries As Boolean
        Get
            Return rbDeleteSeries.Checked
        End Get
        Set(ByVal value As Boolean)
            rbDeleteSeries.Checked = value
        End Set
    End Property

    Friend Shared ReadOnly Property HelpKeyword As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Public Property SpringCleanDate As Date
        Get
            Return DateSelected
        End Get
        Set(value As Date)
            ' Keeps the field and the calendar in step, with start and end equal so exactly one
            ' day is selected.
            DateSelected = value
            MonthCalendar1.SelectionStart = value
            MonthCalendar1.SelectionEnd = value
        End Set
    End Property

End Class
