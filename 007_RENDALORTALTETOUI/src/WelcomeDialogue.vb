''' <summary>
''' Shows a welcome dialog that, on load, fills its rich-text box from an embedded RTF resource and
''' sets its help keyword, with Cancel hidden.
''' </summary>
Public Class WelcomeDialogue
    ''' <summary>
    ''' Read only during Load, so changes after loading don't affect help.
    ''' </summary>
    Friend HelpKeyword As String = "Welcome"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.btnCancel.Visible = False

    End Sub

    Private Sub WelcomeDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Using rtfStream As System.IO.Stream = GetManifestResourceStream("RENDALOR.TALTETO.UI.Welcome.rtf")
                Me.rtbInstructions.LoadFile(rtfStream, RichTextBoxStreamType.RichText)
            End Using
            HelpProvider1.SetHelpKeyword(Me, Me.HelpKeyword)
        Catch ex As Exception
            ' Exceptions are reported here and not rethrown, so the dialog still opens.
            ErrorMessage("WelcomeDialogue - WelcomeDialogue_Load", ex)
        End Try
    End Sub

End Class
