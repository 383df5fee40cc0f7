' Makes sure a series has one score-basis row for each result status, and copies score settings
' from one series to another. CheckScoreBasisForASeries fills in missing rows through
' AddDefaultScoreBaseRow. That method takes its defaults from the dataset's default score-base
' table. CopyFromOneSeriesToAnother updates or inserts rows matched by status and target series.
Option Strict On
Imports RENDALOR.TALTETO.BL.RENDALORBase

Partial Class HRRDB

#Region " tblScoreBasisDataTable "

    Partial Class tblScoreBasisDataTable

#Region " Public Methods "

        Public Sub CheckScoreBasisForASeries(ByVal thisSeries As tblSeriesRow)
            ' Goes over every ResultStatus value, so a status added to the enum gets a row the
            ' next time this runs; existing rows are left as they are.
            For Each status As ResultStatus In [Enum].GetValues(GetType(ResultStatus))
                If Me.FindByStatusKeySeriesKey(status, thisSeries.SeriesKey) Is Nothing Then
                    AddDefaultScoreBaseRow(status, thisSeries.SeriesKey)
                End If
            Next
        End Sub

        Public Sub CopyFromOneSeriesToAnother(ByVal rowFromSeries As tblSeriesRow, ByVal rowToSeries As tblSeriesRow)
            For Each rowScoreBasis As tblScoreBasisRow In rowFromSeries.GettblScoreBasisRows
                ' The lookup uses the target series key, so target rows are updated in place
                ' instead of being duplicated; target statuses the source lacks stay unchanged.
                Dim rowToScoreBasis As tblScoreBasisRow = FindByStatusKeySeriesKey(rowScoreBasis.StatusKey, rowToSeries.SeriesKey)
                If rowToScoreBasis Is Nothing Then
                    Dim tblScoreBasisRowInsert As tblScoreBasisRow = NewtblScoreBasisRow()
                    tblScoreBasisRowInsert.StatusKey = rowScoreBasis.StatusKey
                    tblScoreBasisRowInsert.SeriesKey = rowToSeries.SeriesKey
                    tblScoreBasisRowInsert.ScoreBase = rowScoreBasis.ScoreBase
                    tblScoreBasisRowInsert.MilliPointsToAdd = rowScoreBasis.MilliPointsToAdd
                    Me.Rows.Add(tblScoreBasisRowInsert)
                Else
                    rowToScoreBasis.ScoreBase = rowScoreBasis.ScoreBase
                    rowToScoreBasis.MilliPointsToAdd = rowScoreBasis.MilliPointsToAdd
                End If
            Next
        End Sub

#End Region

#Region " Private Methods "

        Private Sub AddDefaultScoreBaseRow(ByVal StatusKey As ResultStatus, ByVal SeriesKey As Integer)
            ' The cast needs this table to be owned by an HRRDB dataset.
            Dim db As HRRDB = DirectCast(Me.DataSet, HRRDB)
            Dim baseKind As ScoreBase = ScoreBase.Zero
            Dim pointsToAdd As Integer = 0
            ' Statuses below 100, or with no default row, get a Zero base and 0 milli-points.
            If StatusKey >= 100 Then
                Dim rowDefaultScoreBase As tblDefaultScoreBaseRow = db.tblDefaultScoreBase.FindByStatusKey(StatusKey)
                If Not rowDefaultScoreBase Is Nothing Then
                    baseKind = CType(rowDefaultScoreBase.ScoreBase, ScoreBase)
                    pointsToAdd = rowDefaultScoreBase.MilliPointsToAdd
                End If
            End If
            Dim tblScoreBasisRowInsert As tblScoreBasisRow = NewtblScoreBasisRow()
            tblScoreBasisRowInsert.StatusKey = StatusKey
            tblScoreBasisRowInsert.SeriesKey = SeriesKey
            tblScoreBasisRowInsert.ScoreBase = baseKind
            tblScoreBasisRowInsert.MilliPointsToAdd = pointsToAdd
            Me.Rows.Add(tblScoreBasisRowInsert)
        End Sub

#End Region

    End Class

#End Region

End Class
