' Shows the shared HRRDB object from MyState through eight binding sources when the form loads,
' and closes the form when the right baseline button is clicked.
Imports RENDALOR.TALTETO.BL

Public Class Debug_ShowHRRDBForm

    Private Sub Debug_ShowHRRDBForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bsBoats.DataSource = MyState.MyHRRDB
            bsResults.DataSource = MyState.MyHRRDB
            bsClasses.DataSource = MyState.MyHRRDB
            bsRaces.DataSource = MyState.MyHRRDB
            bsSeries.DataSource = MyState.MyHRRDB
            bsHcaps.DataSource = MyState.MyHRRDB
            bsSelections.DataSource = MyState.MyHRRDB
            bsScoreBasis.DataSource = MyState.MyHRRDB
        Catch ex As Exception
            ' Load failures are reported rather than thrown, so the form still opens with
            ' whichever bindings were set before the error.
            ErrorMessage("Debug_ShowHRRDBForm - Debug_ShowHRRDBForm_Load", ex)
        End Try
    End Sub

    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The form is closed before the base handler runs.
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

End Class
