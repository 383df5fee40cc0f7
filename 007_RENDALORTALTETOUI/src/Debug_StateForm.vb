''' <summary>
''' Mirrors the shared State.SuppressAdminPasswordReminder flag in a checkbox: the flag is copied in
''' on load and written back on FormClosing, so every close saves it. The right baseline button
''' closes the form, then runs the base handler.
''' </summary>
Public Class Debug_StateForm


	Private Sub Debug_StateForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		State.SuppressAdminPasswordReminder = chkSuppressAdminPasswordReminder.Checked
	End Sub

	Private Sub Debug_StateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		chkSuppressAdminPasswordReminder.Checked = State.SuppressAdminPasswordReminder
	End Sub

#Region " Buttons: Baseline right "
	Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Close()
		MyBase.btnBaselineRight_Click(sender, e)
	End Sub
#End Region

End Class
