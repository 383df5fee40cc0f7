''' <summary>
''' Base form for OK/Cancel dialogues: each button sets its DialogResult and closes the form, and
''' derived forms may override either handler. Help uses the shared help file's keyword index.
''' </summary>
Public Class BaseDialogue
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        ' Uses the MDI form's state, set before InitializeComponent runs.
        MyState = My.Forms.MDIform.MyState
        InitializeComponent()
        HelpProvider1.SetHelpNavigator(Me, HelpNavigator.KeywordIndex)
    End Sub
    Private Sub BaseDialogue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The help file comes from a shared State member, not from MyState.
        HelpProvider1.HelpNamespace = State.RENDALORHelpFile
    End Sub

    Protected Overridable Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Setting DialogResult before Close lets a ShowDialog caller read Cancel.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Misc.ErrorMessage("BaseDialogue - btnCancel_Click", ex)
        End Try
    End Sub
    Protected Overridable Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Misc.ErrorMessage("BaseDialogue - btnOK_Click", ex)
        End Try
    End Sub

#Region "Property Declarations"

    Friend Property MyState() As State

#End Region

End Class
