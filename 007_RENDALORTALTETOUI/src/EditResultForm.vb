''' <summary>
''' Lets the user edit one race result row. The constructor keeps the row and its original finish
''' time. Load copies boat, class, series and start details into text boxes and loads the result
''' fields into ResultControl1. OK writes the control's values back into the same row, adjusts tied
''' places for a finisher in a level or pursuit race, stamps the race's last-updated date, raises
''' ResultModified and closes. Cancel only closes, because nothing is written to the row until OK.
''' </summary>
Public Class EditResultForm
	Inherits MDIChildBaseForm

    Private Const m_HelpKeyword As String = "Edit Result"

    Private ReadOnly rowResult As BL.HRRDB.tblResultsRow
    Public Event ResultModified(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Captured before any edit so that the tie adjustment on OK gets the finish time as it was
    ''' when the form opened.
    ''' </summary>
    Private ReadOnly InitialFinishTime As Date

    Public Sub New(ByVal thisResult As BL.HRRDB.tblResultsRow)

        InitializeComponent()

        rowResult = thisResult
        InitialFinishTime = thisResult.FinishTime

        ' The base form's baseline buttons are reused, with right as OK, middle as Cancel and left
        ' hidden. AcceptButton and CancelButton then map Enter and Esc to them.
        btnBaselineRight.Text = "OK"
        btnBaselineRight.Visible = True
        btnBaselineLeft.Visible = False
        btnBaselineMiddle.Visible = True
        btnBaselineMiddle.Text = "Cancel"


        Me.AcceptButton = Me.btnBaselineRight
        Me.CancelButton = Me.btnBaselineMiddle

    End Sub

    Private Sub EditResultForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            txtBoat.Text = rowResult.tblHcapsRow.tblBoatsRow.Name
            txtBowNo.Text = rowResult.tblHcapsRow.tblBoatsRow.BowNumber
            txtClass.Text = rowResult.tblRacesRow.tblSeriesRow.tblClassesRow.Name
            txtSailNo.Text = rowResult.tblHcapsRow.tblBoatsRow.SailText
            txtSeries.Text = rowResult.tblRacesRow.tblSeriesRow.Name()
            txtStart.Text = rowResult.tblRacesRow.StartTimeDate.ToLongTimeString

            ResultControl1.ShowLaps = rowResult.tblRacesRow.tblSeriesRow.AvLapRacing
            ' Level or pursuit races hide the finish time and disallow time penalties.
            ResultControl1.ShowFinishTime = Not rowResult.tblRacesRow.IsLevelOrPursuit
            ResultControl1.UseStopWatch = State.UseStopWatch
            ResultControl1.StartTime = rowResult.tblRacesRow.StartTimeDate
            ResultControl1.FinishTime = rowResult.FinishTime
            ResultControl1.LatestFinishTime = rowResult.tblRacesRow.LatestFinishTime
            ResultControl1.AllowTimePenalties = Not rowResult.tblRacesRow.IsLevelOrPursuit
            ResultControl1.Laps = rowResult.NumberOfLaps
            ResultControl1.Status64 = rowResult.Status64
            ResultControl1.Notes = rowResult.Notes
            ' One past the current finisher count; for example, with 5 boats finished the control
            ' allows places up to 6.
            ResultControl1.MaxPlaceAllowed = rowResult.tblRacesRow.BoatsThatFinished.Count + 1
            ResultControl1.TimeLimit = rowResult.tblRacesRow.TimeLimitCombined

            ' The column is tested by name for DBNull, and an empty string is shown instead.
            If IsDBNull(rowResult("GuestCrew")) Then
                ResultControl1.GuestCrew = String.Empty
            Else
                ResultControl1.GuestCrew = rowResult.GuestCrew
            End If

            If IsDBNull(rowResult("GuestHelm")) Then
                ResultControl1.GuestHelm = String.Empty
            Else
                ResultControl1.GuestHelm = rowResult.GuestHelm
            End If

            ' For timed races, focus starts on the hour field when ElapsedSeconds(True) is more
            ' than one second from zero, and otherwise on place.
            If Not rowResult.tblRacesRow.IsLevelOrPursuit Then
                If Math.Abs(rowResult.ElapsedSeconds(True)) > 1 Then
                    ResultControl1.FocusOn(UserControls.ResultControl.Enum_ResultControlPart.Hour)
                Else
                    ResultControl1.FocusOn(UserControls.ResultControl.Enum_ResultControlPart.Place)
                End If
            End If


			MDIform.HelpProvider1.SetHelpKeyword(MDIform, HelpKeyword)
        Catch ex As Exception
            Misc.ErrorMessage("EditResultForm - EditResultForm_Load", ex)
        End Try
    End Sub
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The typed row is changed in place, so an exception partway leaves earlier fields
            ' already written and the form stays open.
            rowResult.FinishTime = ResultControl1.FinishTime
            rowResult.NumberOfLaps = ResultControl1.Laps
            rowResult.Status64 = ResultControl1.Status64
            rowResult.Notes = ResultControl1.Notes
            rowResult.GuestHelm = ResultControl1.GuestHelm
            rowResult.GuestCrew = ResultControl1.GuestCrew
            If rowResult.IsFinisher AndAlso rowResult.tblRacesRow.IsLevelOrPursuit Then Misc.AllowForTiedPlaces(rowResult, InitialFinishTime)

            MyState.MyHRRDB.SetLastUpdatedDate(rowResult.tblRacesRow)
            ' Raised with Nothing as sender.
            RaiseEvent ResultModified(Nothing, New System.EventArgs)
            Me.Close()
            MyBase.btnBaselineRight_Click(sender, e)
        Catch ex As Exception
            Misc.ErrorMessage("EditResultForm - btnBaselineRight_Click", ex)
        End Try
    End Sub
    Protected Overrides Sub btnBaselineMiddle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        MyBase.btnBaselineMiddle_Click(sender, e)
    End Sub

    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property

End Class
