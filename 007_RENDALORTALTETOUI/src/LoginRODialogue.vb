' Dialog that, on load, shows instructions from an embedded RTF resource and registers its help
' keyword. It exposes the entered RO name and wind value through properties that store null as an
' empty string.
Partial Public Class LoginRODialogue


    Private Sub Login_RODialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any failure, such as a missing resource, is passed to ErrorMessage instead of leaving
        ' the Load handler.
        Try
            Me.rtbHeader.LoadFile(GetManifestResourceStream("RENDALOR.TALTETO.UI.LoginROInstructions.rtf"), RichTextBoxStreamType.RichText)

            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
        Catch ex As Exception
            ErrorMessage("Login_RODialogue - Login_RODialogue_Load", ex)
        End Try
    End Sub

    'Help Keyword
    Private Const m_HelpKeyword As String = "Login RO"
    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Friend Property ROName() As String
        Get
            ' Spaces are trimmed only on read, so the setter stores the value unchanged.
            Return Trim(txtROName.RENDALORText)
        End Get
        Set(ByVal Value As String)
            txtROName.RENDALORText = If(String.IsNullOrEmpty(Value), String.Empty, Value)
        End Set
    End Property

    Friend Property Wind() As String
        Get
            Return WindControl1.Wind
        End Get
        Set(ByVal Value As String)
            WindControl1.Wind = If(String.IsNullOrEmpty(Value), String.Empty, Value)
        End Set
    End Property

End Class
