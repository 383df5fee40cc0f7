' Adds queries, factories and sort orders to the boat row of the HRRDB data set, plus small typed
' rows for per-series discards, selection flags and default discards. Most boat queries start from
' the boat's handicap rows (GettblHcapsRows): handicaps are filtered by class key and sorted by
' valid date, results are reached through each handicap, and series and races are reached through
' the boat's classes. GetHcapInClass relies on GetHcapsForBoatInClass returning rows newest first.
' GetTurnoutStats and the series overload of GetResultRows walk races in start-time order. New
' boats come from GetNewBoat and can then take on this boat's classes or its type details through
' CopyDetails.
Imports System.Text

Partial Public Class HRRDB
    Inherits System.Data.DataSet

    Partial Public Class tblBoatsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Orders boats by BowNumber ascending using the &lt; and &gt; operators. A Nothing row
        ''' sorts after any non-Nothing row, and two Nothing rows or the same instance compare
        ''' equal, so List.Sort with this comparer puts empty entries at the end.
        ''' </summary>
        Public Class CompareByBowNumber
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                ' The reference checks come before any field access, so a Nothing argument never
                ' reaches the BowNumber reads below.
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                ' Equal bow numbers return 0, and List.Sort is not stable, so tied rows may come
                ' out in any relative order.
                If x.BowNumber < y.BowNumber Then
                    Return -1
                ElseIf x.BowNumber > y.BowNumber Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Same rules as CompareByBowNumber, keyed on Club: Nothing rows last, the same instance
        ''' equal, otherwise ascending by Club.
        ''' </summary>
        Public Class CompareByClub
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                If x.Club < y.Club Then
                    Return -1
                ElseIf x.Club > y.Club Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Same rules, keyed on Email. The whole field is compared as one value, even when it holds
        ''' several semicolon-separated entries (see EmailList).
        ''' </summary>
        Public Class CompareByEmail
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                If x.Email < y.Email Then
                    Return -1
                ElseIf x.Email > y.Email Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Same rules, keyed on Helm: Nothing rows last, otherwise ascending.
        ''' </summary>
        Public Class CompareByHelm
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                If x.Helm < y.Helm Then
                    Return -1
                ElseIf x.Helm > y.Helm Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Same rules, keyed on Name: Nothing rows last, otherwise ascending.
        ''' </summary>
        Public Class CompareByName
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                If x.Name < y.Name Then
                    Return -1
                ElseIf x.Name > y.Name Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Same rules, keyed on Owner: Nothing rows last, otherwise ascending.
        ''' </summary>
        Public Class CompareByOwner
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                If x.Owner < y.Owner Then
                    Return -1
                ElseIf x.Owner > y.Owner Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Same rules, keyed on SailNumber. This is a different field from the SailText shown by
        ''' ToString.
        ''' </summary>
        Public Class CompareBySailNumber
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                If x.SailNumber < y.SailNumber Then
                    Return -1
                ElseIf x.SailNumber > y.SailNumber Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Same rules, keyed on the full Type text, including any " (...)" suffix that TypeNoConfig
        ''' strips.
        ''' </summary>
        Public Class CompareByType
            Implements IComparer(Of tblBoatsRow)

            Public Function Compare(ByVal x As tblBoatsRow, ByVal y As tblBoatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblBoatsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                End If
                If x Is y Then
                    Return 0
                End If
                If x Is Nothing Then
                    Return 1
                End If
                If y Is Nothing Then
                    Return -1
                End If
                If x.Type < y.Type Then
                    Return -1
                ElseIf x.Type > y.Type Then
                    Return 1
                End If
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' Asks GetHcapInClass for the handicap in force one day after Date.MinValue, with no
        ''' series. For an NHC class only rows dated no later than that day qualify, and the newest
        ''' of them is returned. For another class, a lone handicap is returned whatever its date.
        ''' Otherwise the result is a row dated no later than that day, or Nothing when no row
        ''' qualifies.
        ''' </summary>
        Public Function GetBaseNHCHandicap(ByVal rowClass As tblClassesRow) As tblHcapsRow
            Return Me.GetHcapInClass(rowClass, Date.MinValue.AddDays(1), Nothing)
        End Function

        ''' <summary>
        ''' Finds this boat's handicap row in rowClass that applies at AtDate. Because candidates
        ''' arrive newest first, the first row dated on or before AtDate is the most recent one in
        ''' force. For an NHC class with a series, that row must also carry the series key as its
        ''' ProgressiveSeriesKey. rowClass must not be Nothing, because its ClassKey and IsNHC are
        ''' read.
        ''' </summary>
        Public Function GetHcapInClass(ByVal rowClass As tblClassesRow, ByVal AtDate As Date, ByVal rowSeries As tblSeriesRow) As tblHcapsRow
            Dim rowCurrent As tblHcapsRow = Nothing
            Dim Hcaps As List(Of tblHcapsRow)

            ' True requests descending date order. Every Exit For below depends on this to stop at
            ' the latest qualifying row rather than the oldest.
            Hcaps = Me.GetHcapsForBoatInClass(rowClass, True)
            For Each rowHcap As tblHcapsRow In Hcaps
                ' IsNHC has the same value for every row in the loop; it only selects which
                ' matching rule applies.
                If rowClass.IsNHC Then
                    If rowSeries Is Nothing Then
                        ' we're looking for the NHC handicap at the given date. Time within the day is dealt with elsewhere, so ignore for now
                        If (rowHcap.ValidDateTime > AtDate) Then
                            ' too recent, go to next Hcap
                            Continue For
                        Else
                            rowCurrent = rowHcap
                            Exit For
                        End If
                    Else
                        ' progressive series
                        If (rowHcap.ValidDateTime > AtDate) Then
                            ' too recent, go to next Hcap
                            Continue For
                        Else
                            ' Example: rows dated day 10 (series 7), day 5 (series 3) and day 1
                            ' (series 7), with AtDate day 6 and series 7. Day 10 is too recent,
                            ' day 5 is in the wrong series, so the day 1 row is returned.
                            If Not (rowHcap.ProgressiveSeriesKey = rowSeries.SeriesKey) Then
                                ' not in this progressive series, so don't count it
                                Continue For
                            Else
                                rowCurrent = rowHcap
                                Exit For
                            End If
                        End If
                    End If
                Else
                    ' for levels and frees, return the first one(they should be in date order)
                    If Hcaps.Count = 1 OrElse rowHcap.ValidDateTime <= AtDate Then
                        rowCurrent = rowHcap
                        Exit For
                    End If
                End If
            Next
            ' When no row matched the progressive series, the lookup is repeated without a series.
            ' The recursive call passes Nothing, so it recurses at most once and may still return
            ' Nothing.
            If rowCurrent Is Nothing AndAlso Not rowSeries Is Nothing Then
                rowCurrent = Me.GetHcapInClass(rowClass, AtDate, Nothing)
            End If
            Return rowCurrent
        End Function

        ''' <summary>
        ''' Collects every handicap row linked to this boat, across all classes, with the oldest
        ''' valid date first.
        ''' </summary>
        Public Function GetHcaps() As List(Of tblHcapsRow)
            ' returns a list of handicaps stored for this boat
            Dim Result As New List(Of tblHcapsRow)

            ' GettblHcapsRows returns an array, so each element is appended to the list before it
            ' is sorted in place.
            Array.ForEach(Me.GettblHcapsRows, AddressOf Result.Add)
            Result.Sort(New tblHcapsRow.CompareByDateValidAscending)

            Return Result
        End Function

        ''' <summary>
        ''' Filters on the handicap type of each row's parent class. Each handicap row needs a class
        ''' row here, because tblClassesRow is dereferenced without a Nothing check.
        ''' </summary>
        Public Function GetHcaps(ByVal HcapType As RENDALORBase.HcapTypes) As List(Of tblHcapsRow)
            ' returns a list of handicaps, of type HcapType, stored for this boat
            Dim Result As New List(Of tblHcapsRow)

            For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                If rowHcap.tblClassesRow.HcapType_Typed = HcapType Then
                    Result.Add(rowHcap)
                End If
            Next
            Result.Sort(New tblHcapsRow.CompareByDateValidAscending)

            Return Result
        End Function

        ''' <summary>
        ''' Returns this boat's handicap rows whose ClassKey equals rowClass.ClassKey, sorted by
        ''' valid date in the requested direction. The list is empty when the boat has no handicap
        ''' in that class.
        ''' </summary>
        Public Function GetHcapsForBoatInClass(ByVal rowClass As tblClassesRow, ByVal SortDescendingDateOrder As Boolean) As List(Of tblHcapsRow)
            Dim Result As New List(Of tblHcapsRow)

            For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                If rowHcap.ClassKey = rowClass.ClassKey Then
                    Result.Add(rowHcap)
                End If
            Next
            ' A list of zero or one rows is already in order, so the sort is skipped for it.
            If Result.Count > 1 Then
                If SortDescendingDateOrder Then
                    Result.Sort(New tblHcapsRow.CompareByDateValidDescending)
                Else
                    Result.Sort(New tblHcapsRow.CompareByDateValidAscending)
                End If
            End If

            Return Result
        End Function

        ''' <summary>
        ''' Creation is delegated to the boat table's NewBoat; nothing is copied from this boat.
        ''' </summary>
        Public Function GetNewBoat() As tblBoatsRow
            Return Me.tabletblBoats.NewBoat
        End Function

        ''' <summary>
        ''' The new row takes this boat's class memberships through CopyClassesFromAnotherBoat, with
        ''' this boat passed as the source.
        ''' </summary>
        Public Function GetNewBoatInSameClasses() As tblBoatsRow
            Dim rowNew As tblBoatsRow

            rowNew = Me.GetNewBoat
            rowNew.CopyClassesFromAnotherBoat(Me, True)
            Return rowNew
        End Function

        ''' <summary>
        ''' Copies Type, Config and the YR2 fields into a fresh row. CopyDetails is called with
        ''' False, so BowNumber is not set, and this method adds no class memberships.
        ''' </summary>
        Public Function GetNewBoatOfSameType() As tblBoatsRow
            Dim rowNew As tblBoatsRow

            rowNew = Me.GetNewBoat
            Me.CopyDetails(rowNew, False)
            Return rowNew
        End Function

        ''' <summary>
        ''' Combines both factories: class memberships come from GetNewBoatInSameClasses, then
        ''' CopyDetails with True sets the bow number one above this boat's. For example, if
        ''' ExtractIntegerNumber yields 12, the new BowNumber is "13".
        ''' </summary>
        Public Function GetNewBoatOfSameTypeInSameClasses() As tblBoatsRow
            Dim rowNew As tblBoatsRow

            rowNew = Me.GetNewBoatInSameClasses
            Me.CopyDetails(rowNew, True)
            Return rowNew
        End Function

        ''' <summary>
        ''' Gathers races from every series of every class this boat belongs to. Each series
        ''' contributes its races in start-time order, but the lists are appended class by class, so
        ''' the whole result is not sorted by time.
        ''' </summary>
        Public Function GetRacesThisBoatIsEligibleFor(ByVal ExcludeTandemRaces As Boolean, ByVal OnlyRacesWithResults As Boolean) As List(Of tblRacesRow)
            Dim Result As New List(Of tblRacesRow)
            Dim Classes As List(Of tblClassesRow)

            Classes = Me.GetClassesThisBoatIsMemberOf
            For Each rowClass As tblClassesRow In Classes
                For Each rowSeries As tblSeriesRow In rowClass.GettblSeriesRows
                    ' This reduces to "not excluding, or the series is not tandem", so with
                    ' ExcludeTandemRaces False every series is used.
                    If Not ExcludeTandemRaces OrElse (ExcludeTandemRaces AndAlso Not rowSeries.IsTandem) Then
                        rowSeries.GetRacesByStartTimeDate(OnlyRacesWithResults).ForEach(AddressOf Result.Add)
                    End If
                Next
            Next

            Return Result
        End Function

        ''' <summary>
        ''' Walks every handicap row of the boat, so results from all classes come back grouped by
        ''' handicap row, not in race order.
        ''' </summary>
        Public Function GetResultRows(ByVal IncludeDNC As Boolean) As List(Of tblResultsRow)
            ' get all results for this boat. May include or exclude DNC entries
            Dim Results As New List(Of tblResultsRow)

            For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                For Each rowResult As tblResultsRow In rowHcap.GettblResultsRows
                    If IncludeDNC Then
                        Results.Add(rowResult)
                    ElseIf Not (rowResult.Status_Typed = RENDALORBase.ResultStatus.DNC) Then
                        Results.Add(rowResult)
                    End If
                Next
            Next

            Return Results
        End Function

        ''' <summary>
        ''' Same walk as the unfiltered overload, keeping only results whose race belongs to a
        ''' series of rowClass. The class is reached through result, race and series, so each result
        ''' needs a race with a series.
        ''' </summary>
        Public Function GetResultRows(ByVal rowClass As tblClassesRow, ByVal IncludeDNC As Boolean) As List(Of tblResultsRow)
            ' get all results for this boat in the given class. May include or exclude DNC entries
            Dim Results As New List(Of tblResultsRow)

            For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                For Each rowResult As tblResultsRow In rowHcap.GettblResultsRows
                    If IncludeDNC Then
                        If rowResult.tblRacesRow.tblSeriesRow.ClassKey = rowClass.ClassKey Then
                            Results.Add(rowResult)
                        End If
                    Else
                        If rowResult.tblRacesRow.tblSeriesRow.ClassKey = rowClass.ClassKey AndAlso Not (rowResult.Status_Typed = RENDALORBase.ResultStatus.DNC) Then
                            Results.Add(rowResult)
                        End If
                    End If
                Next
            Next

            Return Results
        End Function

        ''' <summary>
        ''' Starts from the series side, unlike the other overloads. Races come from rowSeries with
        ''' True, the same argument GetRacesThisBoatIsEligibleFor passes as OnlyRacesWithResults.
        ''' Results therefore follow race start-time order and are matched to this boat through
        ''' their handicap's BoatKey.
        ''' </summary>
        Public Function GetResultRows(ByVal rowSeries As tblSeriesRow, ByVal IncludeDNC As Boolean) As List(Of tblResultsRow)
            ' get all results for this boat in the given series. May include or exclude DNC entries
            Dim Results As New List(Of tblResultsRow)

            For Each rowRace As tblRacesRow In rowSeries.GetRacesByStartTimeDate(True)
                For Each rowResult As tblResultsRow In rowRace.GettblResultsRows
                    If rowResult.tblHcapsRow.BoatKey = Me.BoatKey Then
                        If IncludeDNC Then
                            Results.Add(rowResult)
                        ElseIf (rowResult.Status_Typed <> RENDALORBase.ResultStatus.DNC) Then
                            Results.Add(rowResult)
                        End If
                    End If
                Next
            Next

            Return Results
        End Function

        ''' <summary>
        ''' Matches on RaceKey across all of the boat's handicaps, so every result of this boat in
        ''' that race is returned, whichever handicap row it belongs to.
        ''' </summary>
        Public Function GetResultRows(ByVal rowRace As tblRacesRow, ByVal IncludeDNC As Boolean) As List(Of tblResultsRow)
            ' get all results for this boat in the given race. May include or exclude DNC entries
            Dim Results As New List(Of tblResultsRow)

            For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                For Each rowResult As tblResultsRow In rowHcap.GettblResultsRows
                    If IncludeDNC Then
                        If rowResult.RaceKey = rowRace.RaceKey Then
                            Results.Add(rowResult)
                        End If
                    Else
                        If rowResult.RaceKey = rowRace.RaceKey AndAlso Not (rowResult.Status_Typed = RENDALORBase.ResultStatus.DNC) Then
                            Results.Add(rowResult)
                        End If
                    End If
                Next
            Next

            Return Results
        End Function

        ''' <summary>
        ''' Counts, over the given series, how many races the boat could have sailed and how many it
        ''' started. A series counts only when it is not tandem and the boat holds a handicap in
        ''' that series' class. Each race returned for that series with the True flag adds one
        ''' available race.
        ''' </summary>
        Public Function GetTurnoutStats(ByVal theseSeries As List(Of tblSeriesRow)) As TurnoutStats
            Dim Result As New TurnoutStats

            ' for each series, check if the boat is competing in it, and if so count the starts and races available
            For Each rowSeries As tblSeriesRow In theseSeries
                If Not rowSeries.IsTandem Then
                    Dim InSeries As Boolean = False

                    ' One handicap in the series' class is enough to treat the boat as competing,
                    ' so the search stops at the first match.
                    For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                        If rowHcap.tblClassesRow.ClassKey = rowSeries.tblClassesRow.ClassKey Then
                            InSeries = True
                            Exit For
                        End If
                    Next
                    If InSeries Then
                        ' we've found a round for this series
                        For Each rowRace As tblRacesRow In rowSeries.GetRacesByStartTimeDate(True)
                            Result.RacesAvailable += 1
                            For Each rowResult As tblResultsRow In rowRace.GettblResultsRows
                                ' Each race adds at most one start, because Exit For stops at the
                                ' first non-DNC result for this boat. Example: five races with
                                ' non-DNC results in three gives Starts 3 and RacesAvailable 5.
                                If Not (rowResult.Status_Typed = RENDALORBase.ResultStatus.DNC) AndAlso (rowResult.tblHcapsRow.tblBoatsRow.BoatKey = Me.BoatKey) Then
                                    Result.Starts += 1
                                    Exit For
                                End If
                            Next
                        Next
                    End If
                End If
            Next

            Return Result
        End Function

        ''' <summary>
        ''' Builds a handicap row linking this boat and rowClass, fills in the value, date and
        ''' notes, and adds it to tblHcaps. It returns Nothing, adding nothing, when rowClass is
        ''' Nothing or is a level class.
        ''' </summary>
        Public Function NewHcapInClass(ByVal rowClass As tblClassesRow, _
                                ByVal Handicap As Double, _
                                ByVal ValidDate As Date, _
                                ByVal theseNotes As String) As tblHcapsRow
            ' adds and returns a new tblHcapsRow, if possible; else returns Nothing
            ' note that we do NOT set the provisional status of the new handicap row; that is up to the caller to determine

            Dim Result As tblHcapsRow = Nothing
            If Not rowClass Is Nothing Then
                If Not rowClass.IsLevel Then
                    Dim rowNewHcap As tblHcapsRow
                    Dim DB As HRRDB

                    ' The data set is reached through this row's own table, so the handicap lands
                    ' in the same HRRDB instance that holds the boat.
                    DB = CType(Me.Table.DataSet, HRRDB)
                    rowNewHcap = DB.tblHcaps.NewtblHcapsRow
                    rowNewHcap.BoatKey = Me.BoatKey
                    rowNewHcap.ClassKey = rowClass.ClassKey
                    rowNewHcap.ValidDateTime = ValidDate
                    rowNewHcap.Handicap = Handicap
                    rowNewHcap.Notes = theseNotes
                    ' All fields are set before Rows.Add, so the row joins the table already
                    ' linked to this boat and class.
                    DB.tblHcaps.Rows.Add(rowNewHcap)
                    Result = rowNewHcap
                End If
            End If

            Return Result
        End Function

        ''' <summary>
        ''' A Nothing class returns 0 and leaves every row untouched.
        ''' </summary>
        Public Function RemoveFromClass(ByVal rowClass As tblClassesRow) As Integer
            ' deletes all handicaps in the given class for this boat
            ' Returns the number of deleted handicaps
            If rowClass Is Nothing Then Return 0
            ' The list is built before any deletion, so the loop walks a fixed snapshot that
            ' Delete cannot disturb; the ascending order has no effect here.
            Dim Hcaps As List(Of tblHcapsRow) = Me.GetHcapsForBoatInClass(rowClass, False)
            For Each rowHcap As tblHcapsRow In Hcaps
                rowHcap.Delete()
            Next
            ' The count is taken from the snapshot, so it equals the number of rows passed to
            ' Delete.
            Return Hcaps.Count
        End Function

        ''' <summary>
        ''' Copies type and configuration fields from this boat into rowNewBoat. With
        ''' IncrementBowNumber False, the new row's BowNumber keeps whatever value it already had.
        ''' </summary>
        Private Sub CopyDetails(ByVal rowNewBoat As tblBoatsRow, ByVal IncrementBowNumber As Boolean)
            ' note -we do NOT set the Name, SailText or Helm fields here
            With rowNewBoat
                If IncrementBowNumber Then
                    ' The new bow number is the integer that ExtractIntegerNumber takes from this
                    ' boat's BowNumber, plus one, written as text. It holds only that number, so
                    ' no other characters from the original carry over.
                    .BowNumber = (RENDALORBase.ExtractIntegerNumber(Me.BowNumber) + 1).ToString
                End If
                .Type = Me.Type
                .Config = Me.Config
                .YR2TypeNumber = Me.YR2TypeNumber
                .YR2Details = Me.YR2Details
                .YR2PN = Me.YR2PN
            End With
        End Sub

        ''' <summary>
        ''' Delete is called only on rows that are neither Deleted nor Detached, so a second call,
        ''' or a call on a row never added, does nothing.
        ''' </summary>
        Public Sub DeleteBoat()
            If Not (Me.RowState = DataRowState.Deleted OrElse Me.RowState = DataRowState.Detached) Then
                Me.Delete()
            End If
        End Sub

        ''' <summary>
        ''' Parses Config into a BoatConfiguration on every read and returns its ConfigRYAPY form.
        ''' Nothing is cached, so a change to Config shows on the next read.
        ''' </summary>
        Public ReadOnly Property ConfigMinimal() As String
            Get
                Dim Config As BoatConfiguration

                Config = New BoatConfiguration(Me.Config)
                Return Config.ConfigRYAPY
            End Get
        End Property

        ''' <summary>
        ''' Same parse as ConfigMinimal, returning ToShortString instead.
        ''' </summary>
        Public ReadOnly Property ConfigSummary() As String
            Get
                Dim Config As BoatConfiguration

                Config = New BoatConfiguration(Me.Config)
                Return Config.ToShortString
            End Get
        End Property

        ''' <summary>
        ''' Splits Email on semicolons, trims each entry, and keeps only entries that
        ''' IsValidEmailAddress accepts. A blank field gives an empty list, and entries that fail
        ''' validation are dropped silently.
        ''' </summary>
        Public ReadOnly Property EmailList() As List(Of String)
            Get
                Dim EmailAddresses As New List(Of String)

                ' Testing the trimmed value first means an all-space field skips the split
                ' entirely.
                If Not Trim(Me.Email) = String.Empty Then
                    Dim Addresses As String() = Me.Email.Split(";")
                    For Each Address As String In Addresses
                        Address = Trim(Address)
                        If RENDALORBase.IsValidEmailAddress(Address) Then
                            EmailAddresses.Add(Address)
                        End If
                    Next
                End If

                Return EmailAddresses
            End Get
        End Property

        ''' <summary>
        ''' True as soon as any live handicap row of the boat is provisional. False when none is, or
        ''' when the boat has no handicaps.
        ''' </summary>
        Public ReadOnly Property IsProvisional() As Boolean
            Get
                Dim Result As Boolean = False

                For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                    ' Deleted rows are skipped because reading a column of a deleted DataRow's
                    ' current version throws.
                    If Not (rowHcap.RowState = DataRowState.Deleted OrElse rowHcap.RowState = DataRowState.Detached) Then
                        If rowHcap.IsProvisional Then
                            Result = True
                            Exit For
                        End If
                    End If
                Next

                Return Result
            End Get
        End Property

        '''<summary>
        ''' A list of all valid Twitter addresses for this boat. These are contained, as semicolon-separated entries, in the boat's Email field.
        '''</summary>
        Public ReadOnly Property TwitterList() As List(Of String)
            Get
                ' Same split and trim as EmailList, filtered by IsValidTwitterAddress instead, so
                ' an entry accepted by both validators appears in both lists.
                Dim EmailAddresses As New List(Of String)

                If Not Trim(Me.Email) = String.Empty Then
                    Dim Addresses As String() = Me.Email.Split(";")
                    For Each Address As String In Addresses
                        Address = Trim(Address)
                        If RENDALORBase.IsValidTwitterAddress(Address) Then
                            EmailAddresses.Add(Address)
                        End If
                    Next
                End If

                Return EmailAddresses
            End Get
        End Property

        ''' <summary>
        ''' Removes everything from the last " (" onward and trims the rest. For example, "Dinghy
        ''' (Rig 2)" becomes "Dinghy" and "A (B) (C)" becomes "A (B)"; text without " (" is returned
        ''' unchanged.
        ''' </summary>
        Public ReadOnly Property TypeNoConfig() As String
            Get
                Dim Result As String = Me.Type

                If Result.Contains(" (") Then
                    Result = Trim(Result.Substring(0, Result.LastIndexOf(" (", StringComparison.Ordinal)))
                End If

                Return Result
            End Get
        End Property

        ''' <summary>
        ''' Builds a display label from sail text, name and helm, leaving out empty parts. SailText
        ''' "123", Name "Swift" and an empty Helm give "123, Swift"; an empty SailText is replaced
        ''' by "No sail number".
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim Result As New StringBuilder

            Result.Append(If(String.IsNullOrEmpty(Me.SailText), "No sail number", Me.SailText))
            If Not String.IsNullOrEmpty(Me.Name) Then
                Result.Append(", " + Me.Name)
            End If
            If Not String.IsNullOrEmpty(Me.Helm) Then
                Result.Append(", " + Me.Helm)
            End If

            Return Result.ToString
        End Function

        ''' <summary>
        ''' Clears IsProvisional on each live handicap row of the boat. Deleted and detached rows
        ''' are skipped for the same reason as in IsProvisional.
        ''' </summary>
        Public Sub RemoveProvisionalStatus()
            For Each rowHcap As tblHcapsRow In Me.GettblHcapsRows
                If Not (rowHcap.RowState = DataRowState.Deleted OrElse rowHcap.RowState = DataRowState.Detached) Then
                    If rowHcap.IsProvisional Then
                        rowHcap.IsProvisional = False
                    End If
                End If
            Next
        End Sub

        ''' <summary>
        ''' Filled by GetTurnoutStats, which increments the public counters directly; both start at
        ''' 0.
        ''' </summary>
        Public Class TurnoutStats
            ' if I'm competing in this list of series, how often am I racing?

            Public RacesAvailable As Integer
            ''' <summary>
            ''' When filled by GetTurnoutStats, Starts never exceeds RacesAvailable, since each race
            ''' adds one available race and at most one start.
            ''' </summary>
            Public Starts As Integer

            ''' <summary>
            ''' Returns "-" when no races were available, which avoids dividing by zero. Otherwise
            ''' it returns the percentage rounded by CInt, which rounds halves to even: 2 of 3 gives
            ''' 66.67, shown as "67%", and 1 of 8 gives 12.5, shown as "12%".
            ''' </summary>
            Public ReadOnly Property PercentTurnout() As String
                Get
                    If Me.RacesAvailable <= 0 Then
                        Return "-"
                    Else
                        Dim iRet As Integer
                        iRet = CInt(100 * Me.Starts / Me.RacesAvailable)
                        Return String.Format("{0}%", iRet)
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Raw ratio of starts to available races, as a fraction rather than a percentage; for
            ''' example, 3 of 4 gives 0.75.
            ''' </summary>
            Public ReadOnly Property Turnout() As Single
                Get
                    Return Me.Starts / Me.RacesAvailable
                End Get
            End Property
        End Class
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblDiscardsBySeriesRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' The typed table is cached at construction, so every accessor reaches its column objects
        ''' without recasting Me.Table.
        ''' </summary>
        Private tabletblDiscardsBySeries As tblDiscardsBySeriesDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDiscardsBySeries = CType(Me.Table, tblDiscardsBySeriesDataTable)
        End Sub


        ''' <summary>
        ''' Integer key of the parent series; tblSeriesRow resolves the same link through the
        ''' relation.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SeriesKey() As Integer
            Get
                Return CType(Me(Me.tabletblDiscardsBySeries.SeriesKeyColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblDiscardsBySeries.SeriesKeyColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Read and written with a direct cast; CompareByRacesSailed orders rows on this value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RacesSailed() As Integer
            Get
                Return CType(Me(Me.tabletblDiscardsBySeries.RacesSailedColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblDiscardsBySeries.RacesSailedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Stored next to RacesSailed and returned with a direct cast, with no range check.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RacesToCount() As Integer
            Get
                Return CType(Me(Me.tabletblDiscardsBySeries.RacesToCountColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblDiscardsBySeries.RacesToCountColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property tblSeriesRow() As tblSeriesRow
            Get
                ' Looks the parent up through the relation named
                ' "FK_tblSeries_tblDiscardsBySeries" on every read, and the setter re-links the
                ' row through that same relation.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_tblSeries_tblDiscardsBySeries")), tblSeriesRow)
            End Get
            Set(ByVal value As tblSeriesRow)
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_tblSeries_tblDiscardsBySeries"))
            End Set
        End Property

        ''' <summary>
        ''' Orders discard rows by RacesSailed ascending, with Nothing rows after all others. Here
        ''' the null checks run before the identity check, in one ElseIf chain that assigns a single
        ''' result.
        ''' </summary>
        Public Class CompareByRacesSailed
            Implements IComparer(Of tblDiscardsBySeriesRow)

            Public Function Compare(ByVal x As tblDiscardsBySeriesRow, ByVal y As tblDiscardsBySeriesRow) As Integer Implements System.Collections.Generic.IComparer(Of tblDiscardsBySeriesRow).Compare
                Dim Result As Integer

                If x Is Nothing AndAlso y Is Nothing Then
                    Result = 0
                ElseIf x Is Nothing Then
                    Result = 1
                ElseIf y Is Nothing Then
                    Result = -1
                ElseIf x Is y Then
                    Result = 0
                Else
                    ' sort on Races Sailed
                    If x.RacesSailed < y.RacesSailed Then
                        Result = -1
                    ElseIf x.RacesSailed > y.RacesSailed Then
                        Result = 1
                    Else
                        Result = 0
                    End If
                End If

                Return Result
            End Function
        End Class
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblSelectionsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed table cached by the constructor for use by the column accessors.
        ''' </summary>
        Private tabletblSelections As tblSelectionsDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSelections = CType(Me.Table, tblSelectionsDataTable)
        End Sub

        ''' <summary>
        ''' Read with a direct cast and no null check, unlike SelMeaning, so this column is expected
        ''' to hold a value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SelFlag() As String
            Get
                Return CType(Me(Me.tabletblSelections.SelFlagColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSelections.SelFlagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A null column reads as String.Empty, so callers need IsSelMeaningNull to tell a missing
        ''' meaning from an empty one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SelMeaning() As String
            Get
                If Me.IsSelMeaningNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletblSelections.SelMeaningColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblSelections.SelMeaningColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flag, read and written directly through the column with no null handling.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tabletblSelections.SelectedColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tabletblSelections.SelectedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Pairs with SetSelMeaningNull. Because the getter never returns Nothing, this test is the
        ''' only way to detect a null meaning.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsSelMeaningNull() As Boolean
            Return Me.IsNull(Me.tabletblSelections.SelMeaningColumn)
        End Function

        ''' <summary>
        ''' Writing DBNull is the way to clear the meaning; assigning String.Empty would store an
        ''' empty string instead.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetSelMeaningNull()
            Me(Me.tabletblSelections.SelMeaningColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblDefaultDiscardsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed table cached by the constructor so each accessor can reach its column.
        ''' </summary>
        Private tabletblDefaultDiscards As tblDefaultDiscardsDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDefaultDiscards = CType(Me.Table, tblDefaultDiscardsDataTable)
        End Sub


        ''' <summary>
        ''' Integer value paired with RacesToCount in each row, read through a direct cast.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RacesSailed() As Integer
            Get
                Return CType(Me(Me.tabletblDefaultDiscards.RacesSailedColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblDefaultDiscards.RacesSailedColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer value read and written directly, with no check against RacesSailed.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RacesToCount() As Integer
            Get
                Return CType(Me(Me.tabletblDefaultDiscards.RacesToCountColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblDefaultDiscards.RacesToCountColumn) = value
            End Set
        End Property

    End Class

End Class
