' Lists every series with at least one result in a grid and uploads one series to Sail Racer when
' its "colSR" cell is clicked. Load fills the instructions from an embedded RTF, sets the event
' checkbox from State.SailRacerEvent, and builds one grid row per series, storing that series row
' in the row's Tag. The click handler reads the Tag back and passes the row, club name, sender
' address and an event to SailRacerIF.UploadSeries. The Close menu item and the baseline right
' button both close the form through the same handler.
Imports System.Configuration.ConfigurationManager
Imports System.Windows.Forms
Imports RENDALOR.TALTETO.BL

Public Class SR_UploadForm2
    Inherits MDIChildBaseForm

    Public Shared ReadOnly Property HelpKeyword() As String
        Get
            Return m_HelpKeyword
        End Get
    End Property
    Private Const m_HelpKeyword As String = "Sail Racer"

    ''' <summary>
    ''' Filled in Load; grid row i matches SeriesList(i) because all rows are added at once and then
    ''' filled in list order.
    ''' </summary>
    Protected SeriesList As List(Of HRRDB.tblSeriesRow)

    ''' <summary>
    ''' The form is closed before the base handler runs.
    ''' </summary>
    Protected Overrides Sub btnBaselineRight_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
        MyBase.btnBaselineRight_Click(sender, e)
    End Sub

    Private Sub dgvSeries_CellClick( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSeries.CellClick

        Dim theRow As HRRDB.tblSeriesRow
        ' Saved so Finally can restore the cursor even when the upload throws.
        Dim theCursor As Cursor = Me.Cursor
        Try
            ' RowIndex is -1 for the header row, so header clicks and clicks in other columns do
            ' nothing.
            If e.RowIndex >= 0 AndAlso String.Compare(dgvSeries.Columns(e.ColumnIndex).Name, "colSR", ignoreCase:=True) = 0 Then
                theRow = DirectCast(dgvSeries.Rows(e.RowIndex).Tag, HRRDB.tblSeriesRow)
                Me.Cursor = Cursors.WaitCursor
                If chkUseKnownSailRacerEvent.Checked Then
                    Call SailRacerIF.UploadSeries(theRow, State.ClubName, State.EmailFromAddress, State.SailRacerEvent)
                Else
                    ' With the box unchecked, an event with ID 0 is sent, the same value Load
                    ' treats as no event chosen.
                    Call SailRacerIF.UploadSeries(theRow, State.ClubName, State.EmailFromAddress, New SailRacerEvent(0, "Dummy", Now(), String.Empty))
                End If
            End If
        Catch ex1 As System.IO.IOException
            ' IO failures get an upload-specific message, and any other exception goes to the
            ' generic handler below.
            Call Misc.ErrorMessage("Upload to Sail Racer failed.", ex1)
        Catch ex As Exception
            Call Misc.ErrorMessage("AdminReviewBySeriesForm - dgvSeries_CellClick", ex)
        Finally
            ' Hidden on every exit, including failed uploads.
            Me.labProgress.Visible = False
            Me.pbProgress.Visible = False
            Me.Cursor = theCursor
        End Try
    End Sub

    Private Sub miClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClose.Click
        'Generic menu item Close Form
        Try
            ' Routing through PerformClick keeps one close path for the menu and the button.
            Me.btnBaselineRight.PerformClick()
        Catch ex As Exception
            Call Misc.ErrorMessage("miClose_Click", ex)
        End Try
    End Sub

    Private Sub SR_UploadForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call rtbInstructions.LoadFile( _
                Misc.GetManifestResourceStream("RENDALOR.TALTETO.UI.SR_UploadInstructions.rtf"), _
                RichTextBoxStreamType.RichText)

            ' An EventID of 0 or less means no event was chosen in Setup, so the box is unchecked
            ' and disabled, forcing the generic template.
            If State.SailRacerEvent.EventID > 0 Then
                chkUseKnownSailRacerEvent.Text = _
                    String.Format("Use SailRacer template for login '{0}', event '{1}'.", _
                                  State.SailRacerLogin, State.SailRacerEvent.EventName)

                chkUseKnownSailRacerEvent.CheckState = CheckState.Checked
                chkUseKnownSailRacerEvent.Enabled = True
            Else
                chkUseKnownSailRacerEvent.Text = "No SailRacer event chosen in Setup, so will use a generic upload template."
                chkUseKnownSailRacerEvent.CheckState = CheckState.Unchecked
                chkUseKnownSailRacerEvent.Enabled = False
            End If

            MyState.MyHRRDB.AcceptChanges()

            'Get series to report on - which only means ones for which there is at least one result... 
            SeriesList = MyState.MyHRRDB.tblSeries.GetSeriesWithResults(True)

            If SeriesList.Count > 0 Then
                'We want to show one row for each series
                Call dgvSeries.Rows.Add(SeriesList.Count)

                ' i counts grid rows alongside the For Each, so it indexes both the grid and
                ' SeriesList.
                Dim i As Integer = 0
                Dim ser As HRRDB.tblSeriesRow
                For Each ser In SeriesList
                    dgvSeries.Rows(i).Tag = ser '...so we can find the relevant tblSeriesRow again later
                    dgvSeries.Rows(i).Cells(0).Value = SeriesList(i).tblClassesRow.Name 'Class
                    Dim s As String = SeriesList(i).NameAndTandemStatus
                    dgvSeries.Rows(i).Cells(1).Value = s 'Series name, incl tandem or single status

                    Dim races As List(Of HRRDB.tblRacesRow)
                    ' Element 0 gives the first start and the last element gives the last start,
                    ' so the list is taken to be in start-time order.
                    races = ser.GetRacesByStartTimeDate(False)
                    If races.Count >= 1 Then
                        dgvSeries.Rows(i).Cells(2).Value = races(0).StartTimeDate.ToString() '2=First start
                        ' For example, with 3 races the cells show races(0) and races(2); with a
                        ' single race, Last start stays blank.
                        dgvSeries.Rows(i).Cells(3).Value = If(races.Count > 1, races(races.Count - 1).StartTimeDate.ToString(), String.Empty) '3=Last start
                        Dim r() As Integer = ser.GetRaceStatusStatistics()
                        dgvSeries.Rows(i).Cells(4).Value = r(0).ToString() '4=Races sailed
                        dgvSeries.Rows(i).Cells(5).Value = r(1).ToString() '5=Races cancelled
                        dgvSeries.Rows(i).Cells(6).Value = r(2).ToString() '6=Races left to be sailed
                    Else
                        ' A series without races gets blank start and count cells instead of
                        ' zeros.
                        dgvSeries.Rows(i).Cells(2).Value = String.Empty '2=First start
                        dgvSeries.Rows(i).Cells(3).Value = String.Empty '3=Last start
                        dgvSeries.Rows(i).Cells(4).Value = String.Empty '4=Races sailed
                        dgvSeries.Rows(i).Cells(5).Value = String.Empty '5=Races cancelled
                        dgvSeries.Rows(i).Cells(6).Value = String.Empty '6=Races left to be sailed
                    End If

                    i += 1
                Next
            End If

            ' The help keyword is set on the MDI parent, so help opened from there shows the Sail
            ' Racer topic.
            My.Forms.MDIform.HelpProvider1.SetHelpKeyword(My.Forms.MDIform, HelpKeyword)
        Catch ex As Exception
            Call Misc.ErrorMessage("SR_UploadForm2 - SR_UploadForm2_Load", ex)
        End Try
    End Sub

End Class
