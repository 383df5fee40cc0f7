' Loads and saves an HRRDB dataset as XML. Open clears the dataset and reads the XML with events
' suppressed. It then upgrades older data by recomputing boat bow-number sort keys, checking
' default score bases and adding a UFD score-basis row to each series. After that it re-enables
' events and removes orphaned tandem races. SaveAs stamps metadata items, writes the data without
' schema and reports failure as a returned message instead of throwing. The class keeps the
' dataset given to its constructor and disposes it when it is disposed.
Imports RENDALOR.TALTETO.BL
Imports System.IO
Imports System.Windows.Forms

Public Class FENNEZOMk2XMLFile
    Implements IDisposable
    Private ReadOnly oHRRDB As HRRDB

#Region "IDisposable"
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Disposing this object also disposes the HRRDB passed to the constructor, so the caller
        ' must not use that dataset afterwards.
        If disposing AndAlso oHRRDB IsNot Nothing Then oHRRDB.Dispose()
    End Sub

#End Region
    Sub New(ByVal ThisHRRDB As HRRDB)
        oHRRDB = ThisHRRDB
    End Sub

    Public Sub Open(ByVal sr As StreamReader)
        '--- Migrate RENDALOR2.3 database ---
        '--- Copy input ---
        oHRRDB.Clear()
        ' Events stay off while the file is read and migrated, so the bulk load and fix-ups raise
        ' no change notifications; they are switched back on before the orphan clean-up.
        oHRRDB.AllowEventsToBeRaised = False
        oHRRDB.ReadXml(sr, XmlReadMode.Auto)

        '--- Handle old data
        GetBowNumberSort()
        AddExtraData()

        ' Add functionality for result status
        AddResultStatusUFD()

        '--- end of migration
        oHRRDB.AllowEventsToBeRaised = True

        '--- Remove orphaned tandem races
        oHRRDB.tblTandemRaceLinks.RemoveOrphanedTandemRaces()
    End Sub

    Private Sub AddExtraData()
        oHRRDB.tblDefaultScoreBase.CheckDefaultScoreBase()
    End Sub

    Private Sub AddResultStatusUFD()
        ' Loops by index over the series rows, and only adds rows to tblScoreBasis, so the series
        ' count does not change during the loop.
        For p = 0 To oHRRDB.tblSeries.Rows.Count - 1
            Dim oSeriesFromFile = oHRRDB.tblSeries(p)

            ' Only series with no UFD row get one, so opening an already migrated file adds
            ' nothing.
            If oSeriesFromFile.GettblScoreBasisRows.Where(
                 Function(sb) sb.Status_Typed = RENDALORBase.ResultStatus.UFD).
                 Select(Function(sb) sb).Count <= 0 Then
                Dim oCountsScoreBasisRow = oHRRDB.tblScoreBasis.NewtblScoreBasisRow
                oCountsScoreBasisRow.SeriesKey = oSeriesFromFile.SeriesKey
                oCountsScoreBasisRow.StatusKey = RENDALORBase.ResultStatus.UFD

                Dim query = oSeriesFromFile.GettblScoreBasisRows.
                 Where(Function(sb) sb.Status_Typed = RENDALORBase.ResultStatus.BFD).
                 Select(Function(sb) sb)
                ' BFD settings are copied only when there is exactly one BFD row. With
                ' none or several, the default is InClass plus 1000 millipoints, which is one
                ' point.
                If query.Count = 1 Then
                    oCountsScoreBasisRow.ScoreBase = query(0).ScoreBase
                    oCountsScoreBasisRow.MilliPointsToAdd = query(0).MilliPointsToAdd
                Else
                    oCountsScoreBasisRow.ScoreBase = RENDALORBase.ScoreBase.InClass
                    oCountsScoreBasisRow.MilliPointsToAdd = 1 * 1000
                End If

                oHRRDB.tblScoreBasis.Rows.Add(oCountsScoreBasisRow)
                ' AcceptChanges on the whole dataset commits every pending change, including those
                ' from loading and the bow-number pass, not just the new row.
                oHRRDB.AcceptChanges()
            End If
        Next
    End Sub

    Private Sub GetBowNumberSort()
        '--- Get BowNumberSort from BowNumber
        For Each oBoatFromFile As DataRow In oHRRDB.tblBoats.Rows
            ' Every boat's BowNumberSort is overwritten with a value regenerated from its
            ' BowNumber, whatever the file stored.
            CType(oBoatFromFile, HRRDB.tblBoatsRow).BowNumberSort = RENDALORBase.GenerateBowNumberSort(CType(oBoatFromFile, HRRDB.tblBoatsRow).BowNumber)
        Next
    End Sub

    Public Function SaveAs(ByVal oFileStream As FileStream, ByVal VersionOfRENDALOR As String, ByVal ClubName As String) As String
        Try
            '--- Add metadata
            Try
                With oHRRDB.tblMetaInfo
                    .AddOrReplaceMetaItem("Version", VersionOfRENDALOR)
                    ' Date and time use the current culture's short formats, so the stored text
                    ' depends on the saving machine's settings.
                    .AddOrReplaceMetaItem("Date", Now.ToShortDateString)
                    .AddOrReplaceMetaItem("Time", Now.ToShortTimeString)
                    .AddOrReplaceMetaItem("Club", ClubName)
                    .AddOrReplaceMetaItem("User", System.Environment.UserName)
                    .AddOrReplaceMetaItem("OS", System.Environment.OSVersion.ToString)
                    .AddOrReplaceMetaItem("DotNet", System.Environment.Version.ToString)
                    .AddOrReplaceMetaItem("Screen", String.Format("{0} by {1}",
                        My.Computer.Screen.Bounds.Width,
                        My.Computer.Screen.Bounds.Height))
                End With
            Catch ex As Exception
                'Do nothing
            End Try

            '--- Save to file
            Call oHRRDB.WriteXml(oFileStream, XmlWriteMode.IgnoreSchema)

            ' The caller's stream is closed here on success; if writing throws, this code does not
            ' close it.
            oFileStream.Close()
            ' An empty string means success; any other value is the error text built below.
            Return ""
        Catch ex As Exception
            Return String.Format("Error writing file {0} {1}", ex.GetType, ex.Message)
        End Try
    End Function

End Class
