' On load, each of seven binding sources is pointed at the same shared reference-tables object,
' and the right baseline button closes the form before running the inherited handler.
Option Strict On
Option Explicit On

Imports RENDALOR.TALTETO.BL

Public Class Debug_RefTablesForm

    ''' <summary>
    ''' Close runs first, then the base handler, so any inherited behaviour runs after the form has
    ''' closed.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Private Sub Debug_RefTablesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        bsCRSEmails.DataSource = MyState.MyRefTables
        bsHcapTypes.DataSource = MyState.MyRefTables
        bsRaceStatus.DataSource = MyState.MyRefTables
        bsRDGTypes.DataSource = MyState.MyRefTables
        bsResultStatus.DataSource = MyState.MyRefTables
        bsScoreBaseDescription.DataSource = MyState.MyRefTables
        bsScoringSystem.DataSource = MyState.MyRefTables

    End Sub

End Class
