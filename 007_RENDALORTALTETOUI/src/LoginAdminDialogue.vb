''' Summary description for LoginAdminDialogue.

Public Class LoginAdminDialogue
    Inherits BaseDialogue

#Region "Declarations and declaration-like features"

    Friend Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

#End Region

#Region "Code"

    ''' <summary>
    ''' Lower-casing the stored password has no effect on matching, because the check in
    ''' txtPassword_Validated already ignores case.
    ''' </summary>
    Public Sub New(ByVal Pwd As String)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AdminPassword = LCase(Pwd)
    End Sub

    ''' <summary>
    ''' The base OK handler runs only after the typed password has matched; otherwise focus goes
    ''' back to the password box so the user can retry.
    ''' </summary>
    Protected Overrides Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CorrectPwdTyped Then
            MyBase.btnOK_Click(sender, e)
        Else
            txtPassword.Focus()
        End If
    End Sub

    Private Sub LoginDialogue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        Try
            ' Ctrl+Alt+Shift+F9 empties the box, which also fires TextChanged and so clears any
            ' earlier match.
            If e.Alt AndAlso e.Shift AndAlso e.Control AndAlso (e.KeyCode = Keys.F9) Then
                txtPassword.Text = String.Empty
                e.Handled = True
            End If
        Catch exp As System.Exception
            Misc.ErrorMessage("LoginDialogue - LoginDialogue_KeyDown", exp)
        End Try
    End Sub

    Private Sub LoginDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
            ' An empty admin password skips the prompt: the match flag is set and OK is clicked
            ' programmatically while the form loads.
            If String.Compare(AdminPassword, String.Empty, ignoreCase:=False) = 0 Then
                CorrectPwdTyped = True
                btnOK.PerformClick()
            End If
        Catch exp As System.Exception
            Misc.ErrorMessage("LoginDialogue - LoginDialogue_Load", exp)
        End Try
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtPassword.TextChanged
        Try
            ' Any edit cancels an earlier match, so OK needs the text to pass validation again.
            labMismatch.Visible = False
            CorrectPwdTyped = False
        Catch exp As System.Exception
            Misc.ErrorMessage("LoginDialogue - txtPassword_TextChanged", exp)
        End Try
    End Sub

    Private Sub txtPassword_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtPassword.Validated
        Try
            Try
                ' The trimmed text is compared ignoring case, so " Secret " matches a stored
                ' "secret".
                If String.Compare(Trim(txtPassword.Text), AdminPassword, ignoreCase:=True) = 0 Then
                    CorrectPwdTyped = True
                Else
                    CorrectPwdTyped = False
                    txtPassword.Text = String.Empty
                    ' This must follow clearing the box, since that clear fires TextChanged, which
                    ' hides the label.
                    labMismatch.Visible = True
                End If
            Catch exp As System.Exception
                Misc.ErrorMessage("LoginDialogue - txtPassword_Validating", exp)
            End Try
        Catch exp As System.Exception
            Misc.ErrorMessage("LoginDialogue - txtPassword_Validated", exp)
        End Try
    End Sub

#End Region

#Region "Internal Declarations"

    Private ReadOnly AdminPassword As String
    ''' <summary>
    ''' Set only by Validated or Load, reset on every text change, and read by btnOK_Click.
    ''' </summary>
    Private CorrectPwdTyped As Boolean
    Const m_HelpKeyword As String = "Login Admin"

#End Region

End Class
