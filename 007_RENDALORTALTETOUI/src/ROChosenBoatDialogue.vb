' Shows a confirmation dialog for a race result row. It turns green with the boat's details when a
' row is given, or becomes a small red "No such boat" box when it is Nothing. The constructor
' starts the timer, stores the row, resets the countdown and fills the controls. Each timer tick
' lowers the count, and the dialog closes itself with Cancel when it reaches zero.
Imports System.Drawing

Public Class ROChosenBoatDialogue

    Private ReadOnly rowResult As BL.HRRDB.tblResultsRow
    Private SecondsRemainingUntilCancel As Integer
    ''' <summary>
    ''' Counted in ticks, so the real wait is this count times Timer1's interval.
    ''' </summary>
    Const SecondsBeforeAutoCancel As Integer = 10

#Region "Constructor and setup"

    Public Sub New(ByVal thisResult As BL.HRRDB.tblResultsRow)
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Timer1.Start()

        rowResult = thisResult
        SecondsRemainingUntilCancel = SecondsBeforeAutoCancel
        Setup()
    End Sub

    Private Sub Setup()
        ' Nothing means no boat matched, so the details panel and Cancel button are hidden and
        ' only the red header shows.
        If rowResult Is Nothing Then
            'Dialogue is the wrong colour
            Me.BackColor = Color.FromArgb(255, 150, 150)
            txtHeader.BackColor = BackColor
            txtHeader.Text = "No such boat"
            txtHeader.ForeColor = Color.Red
            panLower.Visible = False
            Me.Height = 100
            Me.Width = 200
            btnCancel.Visible = False
        Else
            Me.BackColor = Color.FromArgb(150, 255, 150)
            txtHeader.BackColor = BackColor
            txtHeader.Text = "Boat found"
            txtHeader.ForeColor = Color.Green
            txtBoatName.Text = rowResult.tblHcapsRow.tblBoatsRow.Name
            txtClass.Text = rowResult.tblHcapsRow.tblClassesRow.Name
            txtCrew.Text = rowResult.tblHcapsRow.tblBoatsRow.Crew
            txtHelm.Text = rowResult.tblHcapsRow.tblBoatsRow.Helm
            txtSailText.Text = rowResult.tblHcapsRow.tblBoatsRow.SailText
            ' Level and pursuit races hide the handicap.
            txtHandicap.Visible = Not rowResult.tblRacesRow.IsLevelOrPursuit
            txtHandicap.Text = rowResult.tblHcapsRow.ToString
            txtBow.Text = rowResult.tblHcapsRow.tblBoatsRow.BowNumber
        End If
    End Sub

#End Region

#Region "Events"

    Private Sub ROChosenBoatDialogue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        'Override keydown to ignore keys pressed in the calling dialogue box - boy maybe I am going to get some flak over this - TOUGH
        If Not (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Escape) Then
            ' Only Enter, Return and Escape stay unhandled.
            e.Handled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        SecondsRemainingUntilCancel -= 1

        ' With 10, the tenth tick brings the count to 0 and closes the dialog.
        If SecondsRemainingUntilCancel <= 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If

    End Sub

#End Region

End Class
