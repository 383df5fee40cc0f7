''' <summary>
''' The reminder shown at an administrator login while no administrator password is set.
''' Yes means "set a password now" (the caller then asks for it); No logs in without one.
''' Ticking the box stops the reminder (State.SuppressAdminPasswordReminder).
''' </summary>
Public Class AdminPasswordDialogue
    Inherits BaseDialogue

    Friend HelpKeyword As String = "Set admin password"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The inherited buttons answer the question.
        btnOK.Text = "&Yes"
        btnCancel.Text = "&No"
        btnCancel.DialogResult = DialogResult.No

    End Sub

    Private Sub AdminPasswordDialogue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = State.MyAssemblyInfo.ProductName
            chkDoNotRemind.Checked = State.SuppressAdminPasswordReminder
            HelpProvider1.SetHelpKeyword(Me, HelpKeyword)
        Catch ex As Exception
            Misc.ErrorMessage("AdminPasswordDialogue - AdminPasswordDialogue_Load", ex)
        End Try
    End Sub

    Protected Overrides Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.DialogResult = DialogResult.Yes
            Me.Close()
        Catch ex As Exception
            Misc.ErrorMessage("AdminPasswordDialogue - btnOK_Click", ex)
        End Try
    End Sub

    Protected Overrides Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.DialogResult = DialogResult.No
            Me.Close()
        Catch ex As Exception
            Misc.ErrorMessage("AdminPasswordDialogue - btnCancel_Click", ex)
        End Try
    End Sub

    Private Sub AdminPasswordDialogue_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        State.SuppressAdminPasswordReminder = chkDoNotRemind.Checked
    End Sub

End Class
