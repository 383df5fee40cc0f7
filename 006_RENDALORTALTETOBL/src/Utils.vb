' Builds result views for races and series. ResultsOfRace scores one race against its series
' results, sorts the race's result rows and lazily turns them into a DataTable. That table's
' columns depend on the series and class display settings, and notes for each boat are collected
' as its rows are written. ResultsForOneBoatInOneSeries gathers one boat's result in each race of
' a list ordered by start time, marks the worst scores as discards (the lowest when high points
' are better) and totals the rest in thousandths of a point. It also formats that boat's net
' points, the helm and crew to show for the series, and an HTML results email. Both classes write
' to the shared typed-dataset rows: the race row's Wind for tandem series and each result row's
' Discarded flag.
Imports RENDALOR.TALTETO.BL.HRRDB
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel
Imports System.Collections.ObjectModel


''' <summary>
''' Wraps one race row: the constructor scores it and fills ResultsList at once, while the table and
''' the Notes list are produced only on the first read of ResultsTable.
''' </summary>
Public Class ResultsOfRace
#Region " CHECK WINDOWS FORMS DESIGNER "
    Implements IDisposable
#End Region

#Region " MY OWN DISPOSE CODE "
    ''' <summary>
    ''' Disposes the cached results table through the overload below and suppresses finalization; if
    ''' ResultsTable was never read there is no table to dispose.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' m_ResultsTable stays Nothing until ResultsTable is first read, so this check covers
            ' objects that never built a table.
            If Not m_ResultsTable Is Nothing Then
                m_ResultsTable.Dispose()
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Series-wide results passed to ScoreRace when this race is scored; either the caller's object
    ''' or one computed here for the race's own series.
    ''' </summary>
    Private ReadOnly oResultsOfSeries As ResultsOfSeries

    ''' <summary>
    ''' Filled by FillRows, one string per result row that carries notes, so it stays empty until
    ''' ResultsTable has been built.
    ''' </summary>
    Private ReadOnly m_Notes As New List(Of String)
    Private ReadOnly m_Race As tblRacesRow
    Private m_ResultsList As List(Of tblResultsRow)
    Private m_ResultsTable As DataTable
    ''' <summary>
    ''' When True, non-finishers with status DNC get a bracketed time-to-win in the Finish column;
    ''' the same flag is forwarded when series results are computed here.
    ''' </summary>
    Private ReadOnly m_ShowTimeToWin As Boolean

#Region " CONSTRUCTORS "
    ''' <summary>
    ''' thisRace must not be Nothing. theseResultsOfSeries is optional and is reused only when its
    ''' series key equals the race's, so one series computation can be shared by several races of
    ''' that series; otherwise a new one is built from the race's series row.
    ''' </summary>
    Friend Sub New(ByVal thisRace As tblRacesRow, ByVal ShowTimeToWin As Boolean, ByVal theseResultsOfSeries As ResultsOfSeries)
        MyBase.New()
        If thisRace Is Nothing Then
            Throw New DataException("No race specified to build ResultsOfRace object")
        End If
        m_Race = thisRace
        m_ShowTimeToWin = ShowTimeToWin
        If theseResultsOfSeries Is Nothing Then
            ' Same call as in the key-mismatch branch below: series results computed with
            ' DateTime.MaxValue, False and this object's ShowTimeToWin flag.
            oResultsOfSeries = thisRace.tblSeriesRow.GetSeriesResults(DateTime.MaxValue, False, ShowTimeToWin)
        Else
            If theseResultsOfSeries.Series.SeriesKey = Me.Race.SeriesKey Then
                'Both series keys should be the same...better be.
                oResultsOfSeries = theseResultsOfSeries
            Else
                oResultsOfSeries = Me.Race.tblSeriesRow.GetSeriesResults(DateTime.MaxValue, False, ShowTimeToWin)
            End If
        End If
        ' Runs eagerly, so m_ResultsList is already set when the constructor returns and the lazy
        ' path in ResultsList is normally not taken.
        CalculateResults()
    End Sub
#End Region

    Private Sub CalculateResults()
        ' For tandem series the race row's own Wind is overwritten in the dataset before scoring,
        ' so anything reading this row afterwards sees the combined wind.
        If Me.Race.tblSeriesRow.IsTandem Then
            'Make the tandem race take the wind info from the real races
            Me.Race.Wind = GetTandemRaceWind()
        End If
        ' The race is scored before its rows are read so points and places are current. With no
        ' results the list stays empty.
        m_ResultsList = New List(Of tblResultsRow)
        If Me.Race.HasResults Then
            Me.Race.ScoreRace(oResultsOfSeries)
            For Each oResultRow As tblResultsRow In Me.Race.GettblResultsRows
                m_ResultsList.Add(oResultRow)
            Next
            ' Sort order comes from CompareIndividualResults; FillRows and SelFlagList walk the
            ' list in this order, so table rows come out sorted.
            m_ResultsList.Sort(New CompareIndividualResults)
        End If
    End Sub

    ''' <summary>
    ''' Each optional column is guarded by exactly the same setting that FillRows checks before
    ''' writing to it; if the two conditions ever differ, FillRows writes to a column that does not
    ''' exist and DataRow.Item throws. BoatKey is a plain integer column that identifies the boat
    ''' behind a grid row.
    ''' </summary>
    Private Sub AddColumns(ByVal dt As DataTable)
        With dt
            .Columns.Add(New DataColumn("BoatKey", GetType(Integer))) 'ensure that this is not displayed in the data grid.
            .Columns.Add(HRRDB.GetColumnWithAlignment("Place", HRRDB.Enum_Alignment.Left, -1))
            .Columns.Add(HRRDB.GetColumnWithAlignment("Sail No", HRRDB.Enum_Alignment.Left, -1))
            If Me.Race.tblSeriesRow.ShowSelFlags Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Flags", HRRDB.Enum_Alignment.Center, -1))
            End If
            If Me.Race.tblSeriesRow.ShowBowNumber Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Bow", HRRDB.Enum_Alignment.Left, -1))
            End If
            If Not Me.Race.tblSeriesRow.tblClassesRow.IsLevel Then
                ' Handicap display precision follows the class's handicap type through
                ' HcapDecimalPlaces; NextHcap below uses the same precision.
                .Columns.Add(HRRDB.GetColumnWithAlignment("Hcap", HRRDB.Enum_Alignment.Center, HcapDecimalPlaces(Me.Race.tblSeriesRow.tblClassesRow.HcapType_Typed)))
            End If
            If Me.Race.tblSeriesRow.ShowBoatName Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Name", HRRDB.Enum_Alignment.Left, -1))
            End If
            If Me.Race.tblSeriesRow.ShowOwnerName Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Owner", HRRDB.Enum_Alignment.Left, -1))
            End If
            If Me.Race.tblSeriesRow.ShowHelmName Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Helm", HRRDB.Enum_Alignment.Left, -1))
            End If
            If Me.Race.tblSeriesRow.ShowCrewName Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Crew", HRRDB.Enum_Alignment.Left, -1))
            End If
            If Me.Race.tblSeriesRow.ShowClubName Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Club", HRRDB.Enum_Alignment.Left, -1))
            End If
            If Me.Race.tblSeriesRow.ShowBoatType Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("Type", HRRDB.Enum_Alignment.Left, -1))
            End If
            ' Level and pursuit races get no timing columns, so Finish, Elapsed and Corrected
            ' appear only for timed handicap races, and Laps only when the series also uses
            ' average-lap racing.
            If Not Me.Race.IsLevelOrPursuit Then
                If Me.Race.tblSeriesRow.AvLapRacing Then
                    .Columns.Add(HRRDB.GetColumnWithAlignment("Laps", HRRDB.Enum_Alignment.Center, 0))
                End If
                .Columns.Add(HRRDB.GetColumnWithAlignment("Finish", HRRDB.Enum_Alignment.Center, -1))
                .Columns.Add(HRRDB.GetColumnWithAlignment("Elapsed", HRRDB.Enum_Alignment.Center, -1))
                .Columns.Add(HRRDB.GetColumnWithAlignment("Corrected", HRRDB.Enum_Alignment.Center, -1))
            End If
            .Columns.Add(HRRDB.GetColumnWithAlignment("Points", HRRDB.Enum_Alignment.Center, -1))
            If Me.Race.tblSeriesRow.tblClassesRow.IsProgressiveHcap Then
                .Columns.Add(HRRDB.GetColumnWithAlignment("NextHcap", HRRDB.Enum_Alignment.Center, HcapDecimalPlaces(Me.Race.tblSeriesRow.tblClassesRow.HcapType_Typed)))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes one DataRow per result in ResultsList order and, as a side effect, appends to Notes;
    ''' only the ResultsTable getter calls it, once per object, so Notes is not duplicated.
    ''' </summary>
    Private Sub FillRows(ByVal dt As DataTable)
        For Each rowResult As tblResultsRow In Me.ResultsList
            Dim row As DataRow = dt.NewRow
            ' Boat details are reached through the result's handicap row, so the boat shown is the
            ' one that handicap belongs to.
            Dim rowBoat As tblBoatsRow = rowResult.tblHcapsRow.tblBoatsRow
            row.Item("BoatKey") = rowBoat.BoatKey
            row.Item("Place") = rowResult.PlaceAndStatusString
            row.Item("Sail No") = rowBoat.SailText
            If Me.Race.tblSeriesRow.ShowSelFlags Then
                row.Item("Flags") = rowBoat.SelectionFlags
            End If
            If Me.Race.tblSeriesRow.ShowBowNumber Then
                row.Item("Bow") = rowBoat.BowNumber
            End If
            If Not Me.Race.tblSeriesRow.tblClassesRow.IsLevel Then
                ' For classes with several handicaps per boat, the race's HandicapVersion chooses
                ' what is shown: 0 gives the handicap row's full ToString, 1 the low value and 2
                ' the high value. Any other value leaves Hcap as DBNull.
                If Me.Race.tblSeriesRow.tblClassesRow.MultiHandicaps > 1 Then
                    'pick which one.
                    Select Case Me.Race.HandicapVersion
                        Case 0
                            'h/c = both handicaps
                            row.Item("Hcap") = rowResult.tblHcapsRow.ToString
                        Case 1
                            'LO
                            row.Item("Hcap") = DisplayHcapString(rowResult.tblHcapsRow.HandicapLow, rowResult.tblHcapsRow.tblClassesRow.HcapType_Typed)
                        Case 2
                            'hi
                            row.Item("Hcap") = DisplayHcapString(rowResult.tblHcapsRow.HandicapHigh, rowResult.tblHcapsRow.tblClassesRow.HcapType_Typed)
                    End Select
                Else
                    'just one handicap
                    row.Item("Hcap") = rowResult.tblHcapsRow.ToString
                End If
            End If
            If Me.Race.tblSeriesRow.ShowBoatName Then
                row.Item("Name") = rowBoat.Name
            End If
            If Me.Race.tblSeriesRow.ShowOwnerName Then
                row.Item("Owner") = rowBoat.Owner
            End If
            If Me.Race.tblSeriesRow.ShowHelmName Then
                row.Item("Helm") = rowResult.Helm
            End If
            If Me.Race.tblSeriesRow.ShowCrewName Then
                row.Item("Crew") = rowResult.Crew
            End If
            If Me.Race.tblSeriesRow.ShowClubName Then
                row.Item("Club") = rowBoat.Club
            End If
            If Me.Race.tblSeriesRow.ShowBoatType Then
                row.Item("Type") = rowBoat.Type
            End If
            If Not Me.Race.IsLevelOrPursuit Then
                ' For non-finishers Laps is never written, so it stays DBNull, while the three
                ' time columns get empty strings.
                If rowResult.IsFinisher Then
                    If Me.Race.tblSeriesRow.AvLapRacing Then
                        row.Item("Laps") = rowResult.NumberOfLaps
                    End If
                    row.Item("Finish") = rowResult.FinishTimeString
                    row.Item("Elapsed") = ToHMS(rowResult.ElapsedSeconds)
                    row.Item("Corrected") = ToHMS(rowResult.CorrectedSeconds)
                Else
                    'Has not finished, compute the time at which the boat would have won if a flag time was entered - if enabled in the series configuration
                    row.Item("Finish") = If((rowResult.Status_Typed = ResultStatus.DNC AndAlso m_ShowTimeToWin), String.Format("({0:T})", rowResult.tblRacesRow.StartTimeDate.AddSeconds(rowResult.SecondsToWin)), String.Empty)
                    row.Item("Elapsed") = String.Empty
                    row.Item("Corrected") = String.Empty
                End If
            End If
            row.Item("Points") = rowResult.PointsString
            If Me.Race.tblSeriesRow.tblClassesRow.IsProgressiveHcap Then
                row.Item("NextHcap") = rowResult.CorrectedTCFStringWithDelta
            End If
            dt.Rows.Add(row)
            ' A note line is added when either Notes or NHCNotes has text. NHCNotes is appended
            ' straight after the notes with no separator, so sail "123", notes "OCS" and NHC notes
            ' "x" give "123 - OCSx".
            If (Not String.IsNullOrEmpty(rowResult.Notes)) OrElse (String.Compare(rowResult.NHCNotes, String.Empty, False) <> 0) Then
                Dim s As String = String.Format("{0} - {1}", rowBoat.SailText, rowResult.Notes)
                s += rowResult.NHCNotes
                Me.Notes.Add(s)
            End If
        Next
    End Sub

#Region " ACCESSORS "
    ''' <summary>
    ''' Returns the live list rather than a copy, so callers see notes added when ResultsTable is
    ''' built and can change the list.
    ''' </summary>
    Public ReadOnly Property Notes() As List(Of String)
        Get
            Return m_Notes
        End Get
    End Property

    Public ReadOnly Property Race() As tblRacesRow
        Get
            Return m_Race
        End Get
    End Property

    Public ReadOnly Property ResultsList() As List(Of tblResultsRow)
        Get
            ' CalculateResults rescores the race, so it runs here only while m_ResultsList is
            ' still Nothing.
            If m_ResultsList Is Nothing Then
                CalculateResults()
            End If
            Return m_ResultsList
        End Get
    End Property

    Public ReadOnly Property ResultsTable() As DataTable
        Get
            ' Built once and cached, so later changes to the results or to the series settings are
            ' not reflected in it. Columns must exist before FillRows writes to them by name.
            If m_ResultsTable Is Nothing Then
                m_ResultsTable = New DataTable
                AddColumns(m_ResultsTable)
                FillRows(m_ResultsTable)
            End If
            Return m_ResultsTable
        End Get
    End Property

    ''' <summary>
    ''' Collects each distinct selection-flag character across all boats, in result order: boats
    ''' with flags "AB" and "BC" give A, B, C. The list is rebuilt on every read.
    ''' </summary>
    Public ReadOnly Property SelFlagList() As List(Of Char)
        Get
            Dim FlagList As New List(Of Char)
            For Each rowResult As tblResultsRow In Me.ResultsList
                Dim FlagString As String = rowResult.tblHcapsRow.tblBoatsRow.SelectionFlags
                For Each ch As Char In FlagString.ToCharArray
                    If Not FlagList.Contains(ch) Then
                        FlagList.Add(ch)
                    End If
                Next
            Next
            Return FlagList
        End Get
    End Property
#End Region

    ''' <summary>
    ''' An empty wind counts as not yet set, so the next race's wind replaces it. After that, any
    ''' race with a different non-empty wind, ignoring case, gives "unk/unk".
    ''' </summary>
    Private Function GetTandemRaceWind() As String
        ' Repeats the caller's tandem check; a non-tandem race just returns its own wind.
        If Me.Race.tblSeriesRow.IsTandem Then
            'Get real races...there will be two
            'Get wind from each.  If they are different, then use unk/unk for wind as we don't know which one (if either) was right.
            'If they are the same, use that.
            'If one is blank and the other not, then use the other one
            'If both are blank, then just use blank.
            Dim wind As String = String.Empty
            ' Example: winds "" then "SW" give "SW"; "SW" then "sw" stay "SW" because case is
            ' ignored; "SW" then "NE" give "unk/unk", and any later race with a different
            ' non-empty wind leaves it as "unk/unk".
            For Each rowRealRace As tblRacesRow In Me.Race.GetRealRacesForTandemRace
                If String.Compare(wind, String.Empty) = 0 Then
                    'first race, so set wind to it
                    wind = rowRealRace.Wind
                ElseIf (Not String.IsNullOrEmpty(rowRealRace.Wind)) AndAlso String.Compare(rowRealRace.Wind, wind, True) <> 0 Then
                    'different wind from that in the other race so show unk/unk.
                    wind = "unk/unk"
                End If
            Next
            Return wind
        Else
            Return Me.Race.Wind
        End If
    End Function

End Class 'Class ResultsOfRace


''' <summary>
''' Holds one boat's scoring over a set of races from one series. Everything is computed in the
''' constructor, and afterwards only IsTied can be changed.
''' </summary>
Public Class ResultsForOneBoatInOneSeries

#Region " CONSTRUCTOR "
    ''' <summary>
    ''' TheseRaces must be in non-decreasing start-time order and must all belong to the same series
    ''' row object; either violation throws RendalorException. NumberOfDiscards is the count of
    ''' results to leave out of the net total.
    ''' </summary>
    Public Sub New(ByVal ThisBoat As tblBoatsRow, ByVal TheseRaces As ReadOnlyCollection(Of tblRacesRow), ByVal NumberOfDiscards As Integer)
        'Results for one boat over the series.
        m_RaceList = TheseRaces
        m_rowBoat = ThisBoat
        m_ResultsList = New List(Of tblResultsRow)
        m_Notes = New List(Of String)

        ' With no races, m_rowSeries stays Nothing and NetMilliPoints stays 0, so members that use
        ' rowSeries or index the last result cannot work on such an instance.
        If RaceList.Count <= 0 Then
            'This boat does not have any results in the series so leave them with an empty ResultsList and zero points.
            Return
        End If
        m_rowSeries = RaceList(0).tblSeriesRow

        'Check that TheseRaces is sorted into increasing StartTime.  This is necessary to handle handicap changes in receipt of time at multiLap races.
        Dim LastRaceStartTime As Date = DateTime.MinValue
        For Each Race As tblRacesRow In RaceList
            ' Equal start times pass, because the test is strictly less-than.
            If Race.StartTimeDate < LastRaceStartTime Then
                Throw New RendalorException("Races passed for scoring not in order of start time")
            End If
            LastRaceStartTime = Race.StartTimeDate
            ' IsNot compares references, so this needs the very same tblSeriesRow object, not
            ' merely one with an equal key.
            If Race.tblSeriesRow IsNot rowSeries Then
                Throw New RendalorException("Tried to score a series using races in different series")
            End If
        Next

        ' Order matters: results must be collected before discards are marked and net points
        ' summed.
        RetrieveResultsAndNotes(ThisBoat)
        WorkOutDiscards(NumberOfDiscards)
        ' IsTied starts as False here, and nothing else in this class sets it.
        IsTied = False
    End Sub
#End Region

#Region " ACCESSORS "
    ''' <summary>
    ''' Returns Nothing when the boat has no email addresses or FromAddress is Nothing or empty.
    ''' Otherwise it fills the HTML template resource by replacing bracketed placeholders: text
    ''' values are HTML-encoded, while the place string and the query parameters are inserted
    ''' unchanged. MailAddress throws FormatException for a malformed FromAddress.
    ''' </summary>
    Public Function GetResultEmailMessage(ByVal ClubName As String, ByVal DSKey As Integer, ByVal FromAddress As String) As System.Net.Mail.MailMessage
        Dim oMessage As System.Net.Mail.MailMessage
        If rowBoat.EmailList.Count <= 0 Then
            oMessage = Nothing
        ElseIf (FromAddress Is Nothing) OrElse (String.Compare(FromAddress, String.Empty) = 0) Then
            oMessage = Nothing
        Else
            oMessage = New System.Net.Mail.MailMessage()
            oMessage.Subject = "Sailing Results from " & ClubName
            oMessage.From = New System.Net.Mail.MailAddress(FromAddress)
            For Each EmailAddress As String In rowBoat.EmailList
                oMessage.To.Add(EmailAddress)
            Next
            oMessage.Body = GetBLManifestResource("ResultMessageWithPlace.htm")
            oMessage.Body = oMessage.Body.Replace("[message]", String.Format("You have new sailing results from {0}.", System.Web.HttpUtility.HtmlEncode(ClubName)))
            oMessage.Body = oMessage.Body.Replace("[class]", System.Web.HttpUtility.HtmlEncode(rowSeries.tblClassesRow.Name))
            oMessage.Body = oMessage.Body.Replace("[series]", System.Web.HttpUtility.HtmlEncode(rowSeries.Name))
            ' Builds the boat label from sail text and name, joined by ", " only when both are
            ' present: sail "123" with name "Foo" gives "123, Foo", and the name alone gives
            ' "Foo".
            Dim BoatID As String = String.Empty
            If Not String.IsNullOrEmpty(rowBoat.SailText) Then
                BoatID = rowBoat.SailText
            End If
            If Not String.IsNullOrEmpty(rowBoat.Name) Then
                If String.Compare(BoatID, String.Empty) <> 0 Then
                    BoatID += ", "
                End If
                BoatID += rowBoat.Name
            End If
            oMessage.Body = oMessage.Body.Replace("[boat]", System.Web.HttpUtility.HtmlEncode(BoatID))

            Dim RaceList As List(Of tblRacesRow) = rowSeries.GetRacesByStartTimeDate(True)
            If RaceList.Count <= 0 Then
                oMessage.Body = oMessage.Body.Replace("[race]", "-")
                oMessage.Body = oMessage.Body.Replace("[place]", "-")
            Else
                ' After the reverse, index 0 is the final entry of the list
                ' GetRacesByStartTimeDate(True) returned, and its name fills [race]. [place] comes
                ' from the last entry of this boat's own ResultsList.
                RaceList.Reverse()
                oMessage.Body = oMessage.Body.Replace("[race]", System.Web.HttpUtility.HtmlEncode(RaceList(0).Name))
                Dim oResult As tblResultsRow = ResultsList(ResultsList.Count - 1)
                oMessage.Body = oMessage.Body.Replace("[place]", oResult.PlaceAndStatusString)
            End If

            ' DSKey and SeriesKey are integers and go into the template unencoded as a
            ' query-string fragment.
            oMessage.Body = oMessage.Body.Replace("[params]", String.Format("DSKey={0}&SeriesKey={1}", DSKey, rowSeries.SeriesKey))
            oMessage.Body = oMessage.Body.Replace("[club]", System.Web.HttpUtility.HtmlEncode(ClubName))
            oMessage.IsBodyHtml = True
        End If
        Return oMessage
    End Function

    ''' <summary>
    ''' Produces at most one message, and only when the boat has at least one Twitter entry; the
    ''' message names the club and the DSKey but nothing about the boat.
    ''' </summary>
    Public Function GetResultTweets(ByVal ClubName As String, ByVal DSKey As Integer) As List(Of String)
        Dim TweetList As New List(Of String)
        If rowBoat.TwitterList.Count > 0 Then
            TweetList.Add(String.Format("Results from club {0} are available at http://www.sailing-scores.example/crs/crs.aspx?dskey={1}.", ClubName, DSKey))
        End If
        Return TweetList
    End Function

    ''' <summary>
    ''' Writes one line per result in race order with the race name and the handicap string, each
    ''' followed by a comma and a space. The final Substring drops the last two characters of the
    ''' built text.
    ''' </summary>
    Public ReadOnly Property HcapHistory() As String
        Get
            Dim sb As New StringBuilder
            sb.AppendLine("Handicaps:")
            For Each rowResult As tblResultsRow In ResultsList
                sb.AppendLine(String.Format("{0} {1}, ", rowResult.tblRacesRow.Name, rowResult.tblHcapsRow.ToString))
            Next
            Dim sAll As String = sb.ToString
            Return sAll.Substring(0, sAll.Length - 2) 'Remove last cr-lf
        End Get
    End Property

    Public ReadOnly Property NetMilliPoints() As Integer
        Get
            Return m_NetMilliPoints
        End Get
    End Property

    ''' <summary>
    ''' Picks the number of decimals from NetMilliPoints so trailing zeros are not shown: 12000
    ''' gives "12", 12500 gives "12.5", and 12250 and 12050 give "12.25" and "12.05". Dividing by a
    ''' Decimal keeps the value exact.
    ''' </summary>
    Public ReadOnly Property NetPointsString() As String
        Get
            Dim retval As String
            If Me.NetMilliPoints Mod 1000 = 0 Then
                'both halves zero (integer value)
                retval = (Me.NetMilliPoints \ 1000).ToString("0")
            ElseIf Me.NetMilliPoints Mod 100 = 0 Then
                retval = (Me.NetMilliPoints / 1000D).ToString("0.0")
            Else
                retval = (Me.NetMilliPoints / 1000D).ToString("0.00")
            End If
            Return retval
        End Get
    End Property

    ''' <summary>
    ''' Notes gathered in RetrieveResultsAndNotes, each ending in vbCrLf; the live list is returned.
    ''' </summary>
    Public ReadOnly Property Notes() As List(Of String)
        Get
            Return m_Notes
        End Get
    End Property

    ''' <summary>
    ''' Defaults to the boat's regular helm. GuestHelm holds fields separated by "|": the first
    ''' result in race order whose second field starts with "S" (any case) supplies the helm from
    ''' its first field, so "A|S" gives "A", while "A|R" or a bare "A" is skipped.
    ''' </summary>
    Public ReadOnly Property HelmForOverallSeries() As String
        Get
            Dim Helm As String = rowBoat.Helm
            For Each rowResult As tblResultsRow In ResultsList
                ' The raw Item is tested for DBNull first, so the typed GuestHelm property is read
                ' only when the column holds a value.
                If Not IsDBNull(rowResult.Item("GuestHelm")) AndAlso Not String.IsNullOrEmpty(rowResult.GuestHelm) Then
                    'Yes, boat has a guest helm for here or later.
                    'Does it start with "S"
                    Dim HelmInfo() As String = rowResult.GuestHelm.Split("|"c)
                    If (HelmInfo.Length > 1) AndAlso (Not String.IsNullOrEmpty(HelmInfo(1))) AndAlso HelmInfo(1).StartsWith("S", StringComparison.CurrentCultureIgnoreCase) Then
                        Helm = HelmInfo(0)
                        Exit For
                    End If
                End If
            Next
            Return Helm
        End Get
    End Property

    ''' <summary>
    ''' Uses the same rule as HelmForOverallSeries, applied to GuestCrew and the boat's regular
    ''' crew.
    ''' </summary>
    Public ReadOnly Property CrewForOverallSeries() As String
        Get
            Dim Crew As String = rowBoat.Crew
            For Each rowResult As tblResultsRow In ResultsList
                If Not IsDBNull(rowResult.Item("GuestCrew")) AndAlso Not String.IsNullOrEmpty(rowResult.GuestCrew) Then
                    'Yes, boat has a guest crew for here or later.
                    'Does it start with "S"
                    Dim CrewInfo() As String = rowResult.GuestCrew.Split("|"c)
                    If (CrewInfo.Length > 1) AndAlso (Not String.IsNullOrEmpty(CrewInfo(1))) AndAlso CrewInfo(1).StartsWith("S", StringComparison.CurrentCultureIgnoreCase) Then
                        Crew = CrewInfo(0)
                        Exit For
                    End If
                End If
            Next
            Return Crew
        End Get
    End Property

    ''' <summary>
    ''' Counts every status except DNC, so results such as RDG, DNE or DGM count as races sailed.
    ''' </summary>
    Public ReadOnly Property RacesSailed() As Integer
        Get
            Dim Races As Integer = 0
            For Each oResult As tblResultsRow In Me.ResultsList
                If oResult.Status_Typed <> ResultStatus.DNC Then
                    Races += 1
                End If
            Next
            Return Races
        End Get
    End Property

#End Region

#Region " LOCAL METHODS "
    ''' <summary>
    ''' A result can be dropped only if it is not already discarded, its status is not DNE, FNE or
    ''' DGM, and its race is not marked non-excludable. Leaving out already-discarded results is
    ''' what makes each MarkNextDiscard call pick a different result.
    ''' </summary>
    Private Shared Function IsDiscardable(ByVal rowResult As tblResultsRow) As Boolean
        If rowResult.Discarded Then
            Return False
        End If
        If (rowResult.Status_Typed = ResultStatus.DNE) OrElse (rowResult.Status_Typed = ResultStatus.FNE) OrElse (rowResult.Status_Typed = ResultStatus.DGM) Then
            Return False
        End If
        If rowResult.tblRacesRow.IsNonExcludable Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Clears Discarded on every result first, because the flag lives on the shared result rows and
    ''' may still hold marks from an earlier scoring. It then marks one result per requested
    ''' discard; zero or a negative count marks nothing.
    ''' </summary>
    Private Sub MarkDiscards(ByVal NumberToDiscard As Integer)
        'First initialize all scores as non-discarded
        For Each Result As tblResultsRow In ResultsList
            Result.Discarded = False
        Next
        For I As Integer = 0 To NumberToDiscard - 1
            MarkNextDiscard()
        Next
    End Sub

    ''' <summary>
    ''' Drops the single worst remaining discardable score: the lowest MilliPoints when high points
    ''' are better, otherwise the highest. Ties go to the earliest result in ResultsList because the
    ''' comparison is strict, so low-points scores of 1000, 3000 and 3000 discard the first 3000.
    ''' Throws RendalorException when no result can be discarded, for example when more discards are
    ''' asked for than there are eligible results.
    ''' </summary>
    Private Sub MarkNextDiscard()
        If rowSeries.HighPointsIsBetter Then
            'Find minimum scored race
            Dim BestLDP As Integer = Integer.MaxValue
            Dim rowBestResult As tblResultsRow = Nothing
            For Each rowResults As tblResultsRow In ResultsList
                If IsDiscardable(rowResults) Then
                    If rowResults.MilliPoints < BestLDP Then
                        'This is the lowest yet
                        rowBestResult = rowResults
                        BestLDP = rowResults.MilliPoints
                    End If
                End If
            Next
            If BestLDP = Integer.MaxValue Then
                Throw New RendalorException("Cannot find a score to discard")
            End If
            If rowBestResult Is Nothing Then
                Throw New RendalorException("Cannot find a score to discard")
            End If
            rowBestResult.Discarded = True
        Else
            'Find maximum scored race
            Dim WorstHDP As Integer = Integer.MinValue
            Dim rowWorstResult As tblResultsRow = Nothing
            For Each rowResults As tblResultsRow In ResultsList
                If IsDiscardable(rowResults) Then
                    If rowResults.MilliPoints > WorstHDP Then
                        'This is the highest yet
                        rowWorstResult = rowResults
                        WorstHDP = rowResults.MilliPoints
                    End If
                End If
            Next
            If WorstHDP = Integer.MinValue Then
                Throw New RendalorException("Cannot find a score to discard")
            End If
            If rowWorstResult Is Nothing Then
                Throw New RendalorException("Cannot find a score to discard")
            End If
            rowWorstResult.Discarded = True
        End If
    End Sub

    ''' <summary>
    ''' Walks RaceList in start-time order, so ResultsList ends up with the same order and indexes
    ''' as RaceList. In each race it takes the first result whose handicap row's boat has ThisBoat's
    ''' key, and it adds notes and redress descriptions as lines ending in vbCrLf.
    ''' </summary>
    Private Sub RetrieveResultsAndNotes(ByVal ThisBoat As tblBoatsRow)
        ' Get the results for the whole series
        ' An error is raised if the boat has no result in one of the races.
        For Each oRace As tblRacesRow In RaceList
            Dim ResultForBoatInThisRace As Boolean = False
            For Each oResult As tblResultsRow In oRace.GettblResultsRows
                If oResult.tblHcapsRow.tblBoatsRow.BoatKey = ThisBoat.BoatKey Then
                    ResultsList.Add(oResult)
                    If Not String.IsNullOrEmpty(oResult.Notes) Then
                        m_Notes.Add(String.Format("{0} in {1} - {2}{3}", oResult.tblHcapsRow.tblBoatsRow.SailText, oResult.tblRacesRow.Name, oResult.Notes, vbCrLf))
                    End If
                    If oResult.Status_Typed = ResultStatus.RDG Then
                        m_Notes.Add(String.Format("{0} in {1} given redress of {2}{3}", oResult.tblHcapsRow.tblBoatsRow.SailText, oResult.tblRacesRow.Name, RDG.GetRDGDescription(oResult.RDGType), vbCrLf))
                    End If
                    ' Set only once, so it records the earliest race in which the boat's status is
                    ' not DNC; it stays Nothing if every result is DNC.
                    If Me.FirstRaceWithNonDNCResult Is Nothing AndAlso oResult.Status_Typed <> ResultStatus.DNC Then
                        m_FirstRaceWithNonDNCResult = oResult.tblRacesRow
                    End If
                    ResultForBoatInThisRace = True
                    Exit For
                End If
            Next
            If Not ResultForBoatInThisRace Then
                Throw New RendalorException(String.Format("RetrieveResultsAndNotes: there is no result for boat {0} in race starting {1} {2}", ThisBoat.SailText, oRace.StartTimeDate.ToShortDateString, oRace.StartTimeDate.ToShortTimeString))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The net total is the sum of MilliPoints over the results left undiscarded. Example:
    ''' low-points results of 1000, 3000 and 2000 with one discard mark the 3000 and give 3000,
    ''' shown as "3".
    ''' </summary>
    Private Sub WorkOutDiscards(ByVal NumberOfRacesToDiscard As Integer)
        'Mark which races are discards
        MarkDiscards(NumberOfRacesToDiscard)

        m_NetMilliPoints = 0
        For Each Race As tblResultsRow In ResultsList
            If Not Race.Discarded Then
                m_NetMilliPoints += Race.MilliPoints
            End If
        Next
    End Sub
#End Region

#Region " PROPERTY VALUES "
    ''' <summary>
    ''' Net points in thousandths of a point; it stays 0 when there are no races.
    ''' </summary>
    Private m_NetMilliPoints As Integer
    Private m_FirstRaceWithNonDNCResult As tblRacesRow
    Private ReadOnly m_Notes As List(Of String)
    Private ReadOnly m_RaceList As ReadOnlyCollection(Of tblRacesRow)
    Private ReadOnly m_ResultsList As List(Of tblResultsRow)
    Private ReadOnly m_rowBoat As tblBoatsRow
    Private ReadOnly m_rowSeries As tblSeriesRow
#End Region

#Region " PROPERTY ACCESS "
    Public ReadOnly Property FirstRaceWithNonDNCResult() As tblRacesRow
        Get
            Return m_FirstRaceWithNonDNCResult
        End Get
    End Property

    ''' <summary>
    ''' Set to False by the constructor; this class does not change it otherwise.
    ''' </summary>
    Public Property IsTied() As Boolean

    Public ReadOnly Property RaceList() As ReadOnlyCollection(Of tblRacesRow)
        Get
            Return m_RaceList
        End Get
    End Property

    Public ReadOnly Property ResultsList() As List(Of tblResultsRow)
        Get
            Return m_ResultsList
        End Get
    End Property

    Public ReadOnly Property rowBoat() As tblBoatsRow
        Get
            Return m_rowBoat
        End Get
    End Property

    Public ReadOnly Property rowSeries() As tblSeriesRow
        Get
            Return m_rowSeries
        End Get
    End Property

    ''' <summary>
    ''' ResultsList follows RaceList's start-time order, so its last element is the boat's result in
    ''' the latest race passed in.
    ''' </summary>
    Public ReadOnly Property TookPartInLastRace() As Boolean
        Get
            'Returns whether they actually sailed in the last race of the series
            Dim LastResult As tblResultsRow = ResultsList(ResultsList.Count - 1)
            Return (LastResult.Status_Typed <> ResultStatus.DNC)
        End Get
    End Property

    ''' <summary>
    ''' Returns True at the first result whose status is not DNC; an empty list gives False.
    ''' </summary>
    Public ReadOnly Property TookPartInSeries() As Boolean
        Get
            'Returns whether they actually sailed in at least one race in the series
            For Each oResult As tblResultsRow In ResultsList
                If oResult.Status_Typed <> ResultStatus.DNC Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property
#End Region

End Class 'ResultsForOneBoatInOneSeries
