' Asks the user for a line of text. The constructor stores the caption, prompt, cancel option and
' starting text, and sizes the form from the allowed length. The Load handler fills the controls
' and places the input box under the prompt. Value returns the box's text whether the user pressed
' OK or Cancel.
Imports RENDALOR.TALTETO.BL

Public Class GetStringDialogue
    Inherits BaseDialogue

    Private ReadOnly bAllowCancel As Boolean = True

    Private Const m_HelpKeyword As String = "Get string"

    Private ReadOnly sHeader As String = String.Empty

    Private ReadOnly sMessage As String = String.Empty

    Private ReadOnly sStartString As String

    Public Sub New(ByVal thisHeader As String, _
                   ByVal thisMessage As String, _
                   ByVal AllowCancel As Boolean, _
                   ByVal StartString As String, _
                   ByVal MaxChars As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' InitializeComponent runs first here, unlike in the number dialogues, because the steps
        ' below read and change txtInput and the form's width.
        sHeader = thisHeader
        sMessage = thisMessage
        bAllowCancel = AllowCancel
        sStartString = StartString

        ' A MaxChars of zero or less keeps the text box's existing MaxLength.
        If MaxChars >= 1 Then txtInput.MaxLength = MaxChars

        ' The width grows with the allowed length: a MaxChars of 40 falls in the second band and
        ' gives a 400-pixel form.
        Select Case txtInput.MaxLength
            Case Is <= 30 : Me.Width = 300
            Case Is <= 50 : Me.Width = 400
            Case Is <= 75 : Me.Width = 600
            Case Else : Me.Width = 725
        End Select

        Me.txtMessage.BackColor = Me.BackColor

    End Sub

    Private Sub GetStringDialogue_Load(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles MyBase.Load

        Try

            Me.Text = If(String.IsNullOrEmpty(sHeader), State.MyAssemblyInfo.ProductName, sHeader)

            If String.IsNullOrEmpty(sMessage) Then Throw New RendalorException("No message supplied for the string input dialogue")
            Me.txtMessage.Text = sMessage
            Me.txtInput.Text = sStartString
            ' The box is placed 5 pixels below the prompt's bottom edge, wherever the prompt sits
            ' on the form.
            Me.txtInput.Top = Me.txtMessage.Bottom + 5
            If Not bAllowCancel Then
                Me.btnOK.Left = Me.btnCancel.Left
                Me.btnCancel.Visible = False
            End If

            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)

        Catch ex As Exception
            Misc.ErrorMessage("GetStringDialogue - GetStringDialogue_Load", ex)
        End Try

    End Sub

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

    Friend ReadOnly Property Value() As String
        Get
            Return txtInput.Text
        End Get
    End Property

End Class
