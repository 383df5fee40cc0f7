''' <summary>
''' Confirms an upload of one race's results, labelling the race with its series, class and start
''' date and summarising the finisher count and club ID. Callers read OpenBrowser after the dialogue
''' closes to learn whether the box was ticked.
''' </summary>
Public Class RYAPYUploadDialogue

    Public Sub New(ByVal thisRace As BL.HRRDB.tblRacesRow)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.rowRace = thisRace
        Me.labClass.Text = Me.rowRace.tblSeriesRow.tblClassesRow.Name
        Me.labSeries.Text = Me.rowRace.tblSeriesRow.Name
        Me.labRace.Text = String.Format("{0} on {1:d}", Me.rowRace.Name, Me.rowRace.StartTimeDate)
        Me.labSummary.Text = String.Format("There are {0} results to upload.{1}RYA Club ID is set to {2}.", _
                                           Me.rowRace.GetFinishersInOrder.Count, vbCrLf, State.RYAPY_ClubID)
    End Sub
    Private ReadOnly rowRace As BL.HRRDB.tblRacesRow

    Public ReadOnly Property OpenBrowser() As Boolean
        Get
            Return Me.chkOpenBrowser.Checked
        End Get
    End Property
End Class
