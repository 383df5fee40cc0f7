''' <summary>
''' Points four binding sources at the shared MyState.MyTempTables on load, and closes when the
''' inherited right baseline button is clicked.
''' </summary>
Public Class Debug_ShowTempTables

    Private Sub Debug_ShowTempTables_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            bsChooseBoats.DataSource = MyState.MyTempTables
            bsChooseRaces.DataSource = MyState.MyTempTables
            bsRacesByDate.DataSource = MyState.MyTempTables
            bsTurnouts.DataSource = MyState.MyTempTables


        Catch ex As Exception
            ' Load failures are reported with a context label, not rethrown.
            ErrorMessage("Debug_ShowTempTables - Debug_ShowTempTables_Load", ex)
        End Try
    End Sub

    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
        ' The base handler still runs after Close.
        MyBase.btnBaselineRight_Click(sender, e)

    End Sub
End Class
