' Builds a race's RYA-style XML results export, works out pursuit start groups and the start
' signal sequence, and creates, pads and scores result rows for a race. The XML path runs from the
' public document builder through the admin, event and races nodes; entries come from a freshly
' computed series result that is disposed once they are written. Pursuit starts come from a fine
' list of one-handicap candidate starts, which are merged into start-interval groups, pruned and
' then filled with the class's boats. Result rows are made only through one shared creator, which
' checks the boat's class and rejects duplicates, so padding, reviving DNC entries and new entries
' all follow the same rules.
Option Strict On

Imports System.Xml

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet

    Partial Public Class tblRacesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Builds the "event" element with club credentials and names. The eventid puts the current
        ''' time, formatted yyMMddHHmmss, after "rendalor", then an underscore and the race key
        ''' padded to five digits (RaceKey 42 gives "_00042"), so two exports of one race made in
        ''' different seconds get different ids.
        ''' </summary>
        Private Function GetXMLEventNode(dom As XmlDocument, ClubID As String, ClubPassword As String, ClubName As String) As XmlNode
            Dim e As XmlNode
            e = dom.CreateNode(XmlNodeType.Element, String.Empty, "event", String.Empty)
            e.AppendChild(GetXMLElement(dom, "clubid", ClubID))
            e.AppendChild(GetXMLElement(dom, "clubpassword", ClubPassword))
            e.AppendChild(GetXMLElement(dom, "clubname", ClubName))

            ' eventid uses the raceKey in case race moves to a different event in the future
            e.AppendChild(GetXMLElement(dom, "eventid", String.Format("rendalor{1:yyMMddHHmmss}_{0:00000}", RaceKey, Now)))
            ' The event name joins the class, series and race names with slashes.
            e.AppendChild(GetXMLElement(dom, "eventname", String.Format("{0}/{1}/{2}", tblSeriesRow.tblClassesRow.Name, tblSeriesRow.Name, Name)))
            Return e
        End Function

        ''' <summary>
        ''' Wraps this race in a "races" element holding one "race", one "starts" and one "start"
        ''' named "Start 1", whatever the race's pursuit grouping. Entries come from this race's
        ''' slice of a whole-series result.
        ''' </summary>
        Private Function GetXMLRacesNode(dom As XmlDocument, IncludeNonFinishers As Boolean) As XmlNode
            Dim r, t, e, s As XmlNode
            Dim res As tblResultsRow
            r = dom.CreateNode(XmlNodeType.Element, String.Empty, "races", String.Empty)
            t = dom.CreateNode(XmlNodeType.Element, String.Empty, "race", String.Empty)
            ' Using disposes the series result when the block ends, even if building a node
            ' throws, so every entry must be appended inside the block.
            Using ser As ResultsOfSeries = tblSeriesRow.GetSeriesResults(Date.MaxValue, False, False)
                t.AppendChild(GetXMLElement(dom, "date", StartTimeDate.ToString("yyyy-MM-dd")))
                t.AppendChild(GetXMLElement(dom, "raceno", RaceNumber))

                e = dom.CreateNode(XmlNodeType.Element, String.Empty, "starts", String.Empty)
                s = dom.CreateNode(XmlNodeType.Element, String.Empty, "start", String.Empty)
                s.AppendChild(GetXMLElement(dom, "name", String.Format("Start {0}", 1)))
                s.AppendChild(GetXMLElement(dom, "windspeed", WindSpeed))
                s.AppendChild(GetXMLElement(dom, "winddir", WindDirection))
                s.AppendChild(GetXMLElement(dom, "starttime", StartTimeDate.ToString("HH:mm:ss")))

                Dim entries As XmlNode = dom.CreateNode(XmlNodeType.Element, String.Empty, "entries", String.Empty)
                ' Entries follow the order of the race's ResultsList.
                For Each res In ser.ResultsOfARace(Me).ResultsList
                    ' Or is not short-circuit, so IsFinisher is read for every result even when
                    ' non-finishers are included.
                    If IncludeNonFinishers Or res.IsFinisher Then
                        ' The flag passed to the entry builder is True for any class whose
                        ' handicap type is not Level.
                        entries.AppendChild(GetXMLEntryNode(dom, res, tblSeriesRow.tblClassesRow.HcapType_Typed <> RENDALORBase.HcapTypes.Level))
                    End If
                Next
                ' Nesting order is entries into start, start into starts, starts into race; the
                ' race is added to "races" only after the Using block ends.
                s.AppendChild(entries)

                e.AppendChild(s)
                t.AppendChild(e)
            End Using

            r.AppendChild(t)
            Return r
        End Function

        ''' <summary>
        ''' Public entry point for the export. It builds the root with the schema attributes, then
        ''' appends the admin, event and races children in that order and attaches the root to the
        ''' document last. Non-finishers are always left out here because False is passed.
        ''' </summary>
        Public Function GetRyaXmlDom(ClubID As String, ClubPassword As String, ClubName As String) As XmlDocument
            Dim dom As New XmlDocument
            Dim xNS As XmlAttribute
            Dim RYAPY As XmlNode = dom.CreateNode(XmlNodeType.Element, String.Empty, "RYAPY", String.Empty)

            ' Declares the xs prefix for the schema-instance namespace so the next attribute's xs:
            ' prefix refers to it.
            xNS = dom.CreateAttribute("xmlns:xs")
            xNS.Value = "http://www.w3.org/2001/XMLSchema-instance"
            RYAPY.Attributes.Append(xNS)

            xNS = dom.CreateAttribute("xs:noNamespaceSchemaLocation")
            xNS.Value = "http://schemas.example/XMLSchemas/RYAPY.xsd"
            RYAPY.Attributes.Append(xNS)

            RYAPY.AppendChild(GetXMLAdminNode(dom))
            RYAPY.AppendChild(GetXMLEventNode(dom, ClubID, ClubPassword, ClubName))
            RYAPY.AppendChild(GetXMLRacesNode(dom, False))
            dom.AppendChild(RYAPY)
            Return dom
        End Function

        ''' <summary>
        ''' Makes one candidate start for each handicap step, starting from the value that TCF 0.4
        ''' displays as for this class's type. Each candidate is a group of one handicap whose start
        ''' time is the finish time minus length divided by that handicap. With 3600 seconds, 1.2
        ''' starts 3000 seconds before the finish and 0.8 starts 4500 seconds before it.
        ''' </summary>
        Private Function GetAllPossibleStarts(FinishTime As Date, RaceLengthSeconds As Integer) As List(Of PursuitStart)
            GetAllPossibleStarts = New List(Of PursuitStart)

            Dim HcapType As RENDALORBase.HcapTypes = tblSeriesRow.tblClassesRow.HcapType_Typed
            Dim FirstHcap As Decimal
            FirstHcap = 1
            ' Converts 0.4 to the type's display form and back to Decimal, so later steps are
            ' taken in that type's own display units.
            Decimal.TryParse(RENDALORBase.DisplayHcapString(0.4, HcapType), FirstHcap)

            Dim NextStartHcap As Double, HcapIncrement As Decimal

            ' Step size per handicap type, in display units; a negative step walks the display
            ' number downward.
            Select Case HcapType
                Case RENDALORBase.HcapTypes.Level : HcapIncrement = 1
                Case RENDALORBase.HcapTypes.RYA_PY : HcapIncrement = -1
                Case RENDALORBase.HcapTypes.IRC : HcapIncrement = 0.001D
                Case RENDALORBase.HcapTypes.SmallCat : HcapIncrement = -0.001D
                Case RENDALORBase.HcapTypes.CYCA : HcapIncrement = -0.01D
                Case RENDALORBase.HcapTypes.ECHO : HcapIncrement = 0.001D
                Case RENDALORBase.HcapTypes.SBR : HcapIncrement = 0.001D
                Case RENDALORBase.HcapTypes.TCF : HcapIncrement = 0.0001D
                Case RENDALORBase.HcapTypes.IHS : HcapIncrement = 0.001D
                Case RENDALORBase.HcapTypes.ASY : HcapIncrement = -0.01D
                Case RENDALORBase.HcapTypes.NHC_Reg : HcapIncrement = 0.001D
                Case RENDALORBase.HcapTypes.NHC : HcapIncrement = 0.001D
                Case RENDALORBase.HcapTypes.DH : HcapIncrement = -0.1D
                Case RENDALORBase.HcapTypes.ORC : HcapIncrement = 0.0001D
                Case RENDALORBase.HcapTypes.PHRF : HcapIncrement = -1
            End Select

            ' ParseHcapString turns the display value into the working handicap, which later
            ' serves as the divisor for start times and is tested against the loop limit.
            NextStartHcap = RENDALORBase.ParseHcapString(FirstHcap.ToString, HcapType)

            Do
                Dim nps As New PursuitStart(HcapType) With {.SlowestTCFInGroup = NextStartHcap,
                                                            .FastestTCFInGroup = NextStartHcap,
                                                            .StartTime = FinishTime.AddSeconds(-RaceLengthSeconds / NextStartHcap)
                                                           }

                ' The next value is worked out before the current candidate is added, so the loop
                ' test looks at the next candidate. Do...Loop While always adds at least the first
                ' one.
                FirstHcap += HcapIncrement
                NextStartHcap = RENDALORBase.ParseHcapString(FirstHcap.ToString, HcapType)

                GetAllPossibleStarts.Add(nps)
            Loop While NextStartHcap < 2.999999
        End Function

        ''' <summary>
        ''' Keeps only rows whose IsFinisher is True and sorts them with CompareIndividualResults;
        ''' the list is empty when nobody finished.
        ''' </summary>
        Public Function GetFinishersInOrder() As List(Of HRRDB.tblResultsRow)
            GetFinishersInOrder = New List(Of HRRDB.tblResultsRow)
            For Each rowResult As HRRDB.tblResultsRow In GettblResultsRows()
                If rowResult.IsFinisher Then
                    GetFinishersInOrder.Add(rowResult)
                End If
            Next
            GetFinishersInOrder.Sort(New CompareIndividualResults)
        End Function

        ''' <summary>
        ''' Returns the lowest and the highest Handicap among the class's boats for this race, in
        ''' that order. Strict comparisons keep the first boat found on ties, a one-boat class gives
        ''' the same row twice, and a class with no boats gives an empty list.
        ''' </summary>
        Public Function GetHcapLimits() As List(Of HRRDB.tblHcapsRow)
            GetHcapLimits = New List(Of HRRDB.tblHcapsRow)
            Dim SlowestHcap As HRRDB.tblHcapsRow = Nothing
            Dim FastestHcap As HRRDB.tblHcapsRow = Nothing
            For Each bt As HRRDB.tblBoatsRow In tblSeriesRow.tblClassesRow.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None)
                Dim hc As HRRDB.tblHcapsRow = bt.GetHcapForRace(Me)
                If SlowestHcap Is Nothing Then SlowestHcap = hc
                If FastestHcap Is Nothing Then FastestHcap = hc
                If hc.Handicap < SlowestHcap.Handicap Then SlowestHcap = hc
                If hc.Handicap > FastestHcap.Handicap Then FastestHcap = hc
            Next
            ' Both limits are set on the first boat, so they are either both set or both Nothing.
            If (Not SlowestHcap Is Nothing) AndAlso (Not FastestHcap Is Nothing) Then
                GetHcapLimits.Add(SlowestHcap)
                GetHcapLimits.Add(FastestHcap)
            End If
        End Function

        ''' <summary>
        ''' With Name "Race 1" and AltName "Spring" this gives "Race 1 (Spring)"; an empty or null
        ''' AltName leaves the name alone.
        ''' </summary>
        Public Function GetNameWithAka() As String
            Dim r As String = Name
            If Not String.IsNullOrEmpty(AltName) Then r = r & " (" & AltName & ")"
            Return r
        End Function

        ''' <summary>
        ''' Returns the boat's single result in this race, turning a DNC into a normal entry, or
        ''' creates a new one. Every exception, including the duplicate and wrong-class ones thrown
        ''' here or in NewResultForHcap, is swallowed and gives Nothing, so callers must test for
        ''' Nothing.
        ''' </summary>
        Public Function GetOrMakeResultForBoat(thisBoat As tblBoatsRow) As tblResultsRow
            'need this routine because of change introduced end 2014 where entry
            'is made by storing sail number - before DNC boats were selected
            Try
                Dim Results As List(Of HRRDB.tblResultsRow) = thisBoat.GetResultRows(Me, True)

                ' This is caught below, so two results for one boat also end as Nothing.
                If Results.Count > 1 Then Throw New RendalorException("There is more than one result for this boat in this race.")
                If Results.Count = 1 Then
                    ' convert DNC result to start normally
                    If Results(0).Status_Typed = RENDALORBase.ResultStatus.DNC Then
                        ' A revived DNC gets status OK with supplement 0. In level and pursuit
                        ' races it finishes a minute after the race's latest finish time, in
                        ' others at that time. Its laps become the most laps sailed, at least 1.
                        Results(0).Status64 = RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.OK, 0)
                        Results(0).FinishTime = If(Results(0).tblRacesRow.IsLevelOrPursuit, Results(0).tblRacesRow.LatestFinishTime.AddMinutes(1), Results(0).tblRacesRow.LatestFinishTime)
                        Results(0).NumberOfLaps = Math.Max(MaxLapsSailed, 1)
                    End If
                    Return Results(0)
                End If

                ' NewResultForHcap adds the row to tblResults, so a second call for the same boat
                ' finds it and skips this line.
                Return NewResultForHcap(thisBoat.GetHcapForRace(Me))

            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' In a handicapped pursuit, the start times sit on a grid of interval steps from
        ''' StartTimeDate. Each group starts when its fastest member must start to finish exactly at
        ''' the end, so slower members of a group start slightly late. A level class, or any race
        ''' that is not a pursuit, gets one start at StartTimeDate holding every boat.
        ''' </summary>
        Public Function GetPursuitStarts() As List(Of PursuitStart)
            Dim AllPossibleStarts As List(Of PursuitStart)
            If IsPursuit And (Not tblSeriesRow.tblClassesRow.IsLevel) Then
                Dim HcapLimits As List(Of HRRDB.tblHcapsRow) = GetHcapLimits()
                ' For a class with no boats GetHcapLimits returns an empty list, and there are no
                ' starts. With one boat, both limits are the same row.
                If HcapLimits.Count = 0 Then Return New List(Of PursuitStart)
                Dim SlowestHcap As Double = HcapLimits(0).Handicap
                Dim FastestHcap As Double = HcapLimits(1).Handicap
                Dim PursuitStartSecs As Integer = PursuitStartIntervalSecs
                Dim PursuitLengthSeconds As Integer = PursuitLengthMins * 60
                Dim TempStart As New Date
                TempStart = StartTimeDate
                ' FinishSectionEnd is where every boat should finish. A boat's exact start is that
                ' time minus length divided by its handicap; the lowest handicap starts earliest
                ' and the highest starts latest.
                Dim FinishSectionEnd As Date = TempStart.AddMinutes(PursuitLengthMins)
                Dim FinishSectionStart As Date = FinishSectionEnd.AddSeconds(-PursuitLengthSeconds / SlowestHcap)
                Dim FinishSectionStartIfFast As Date = FinishSectionEnd.AddSeconds(-PursuitLengthSeconds / FastestHcap)

                ' start first start just after time zero
                Do
                    ' Moves forward to the first grid point at or after the finish; the interval
                    ' must be positive for this to advance.
                    TempStart = TempStart.AddSeconds(PursuitStartSecs)
                Loop While TempStart < FinishSectionEnd

                ' Moves back until it is at least half an interval before the slowest boat's exact
                ' start; one interval later is then the grid slot nearest that start. Example:
                ' 60-minute race, 60-second interval, slowest handicap 0.8. The exact start is
                ' StartTimeDate minus 900 s; the loop stops at minus 960 s, giving the first slot
                ' at minus 900 s.
                Do
                    TempStart = TempStart.AddSeconds(-PursuitStartSecs)
                Loop While TempStart > FinishSectionStart.AddSeconds(-PursuitStartSecs / 2.0)
                FinishSectionStart = TempStart.AddSeconds(PursuitStartSecs)

                ' Candidates come in rising handicap order, so their start times rise too.
                AllPossibleStarts = GetAllPossibleStarts(FinishSectionEnd, PursuitLengthSeconds)

                Dim ThisStartTime As Date = FinishSectionStart

                ' Each candidate whose start falls before the current slot plus half an interval
                ' joins that slot's group and carries the group's lowest handicap forward. The
                ' first candidate past that point opens the next group with its own handicap as
                ' the lowest.
                For PossStartIndex As Integer = 0 To AllPossibleStarts.Count - 1
                    If AllPossibleStarts(PossStartIndex).StartTime < ThisStartTime.AddSeconds(PursuitStartSecs / 2.0) Then
                        ' not time for next start yet
                        If PossStartIndex > 0 Then
                            AllPossibleStarts(PossStartIndex).SlowestTCFInGroup = AllPossibleStarts(PossStartIndex - 1).SlowestTCFInGroup
                        End If
                    Else
                        ' time for next start - last in group is first fast enough, and this is slowest one that can sail course in time
                        ' last one always finishes on time
                        If PossStartIndex > 0 Then
                            ' The candidate just before the boundary closes the group: it holds
                            ' the group's lowest handicap and its own as the highest, and its
                            ' start time becomes the group's start.
                            AllPossibleStarts(PossStartIndex - 1).IsFastestInGroup = True
                        End If

                        ' go on to next start
                        ThisStartTime = ThisStartTime.AddSeconds(PursuitStartSecs)
                        ' Once a start's half interval before it begins after the fastest boat's
                        ' exact start, the start time jumps to the finish. Every later candidate
                        ' then joins one last group, which holds no boat and is dropped.
                        If ThisStartTime.AddSeconds(-PursuitStartSecs / 2.0) > FinishSectionStartIfFast Then ThisStartTime = FinishSectionEnd
                    End If
                Next

                ' Only closing candidates survive, one per group; the group still open when the
                ' loop ends is never marked and is removed. Walking backwards keeps the indexes of
                ' candidates not yet visited valid.
                For Index As Integer = AllPossibleStarts.Count - 1 To 0 Step -1
                    If Not AllPossibleStarts(Index).IsFastestInGroup Then AllPossibleStarts.Remove(AllPossibleStarts(Index))
                Next

                Dim thisClass As List(Of HRRDB.tblBoatsRow) = tblSeriesRow.tblClassesRow.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None)
                Dim ClassMembers As New List(Of HRRDB.tblHcapsRow)

                For Each ClassMember As HRRDB.tblBoatsRow In thisClass
                    ClassMembers.Add(ClassMember.GetHcapForRace(Me))
                Next

                For Each StartTime As PursuitStart In AllPossibleStarts
                    For Each ClassMember As HRRDB.tblHcapsRow In ClassMembers
                        ' A boat joins every group whose range holds its handicap, with 0.0001 of
                        ' slack at each end. A boat outside every kept range gets no start.
                        If (ClassMember.Handicap > StartTime.SlowestTCFInGroup - 0.0001) AndAlso
                           (ClassMember.Handicap < StartTime.FastestTCFInGroup + 0.0001) Then
                            StartTime.StarterList.Add(ClassMember)
                        End If
                    Next
                Next


            Else
                AllPossibleStarts = New List(Of PursuitStart)
                ' The single start spans 0.4 to 3 and lists boats by sail number, while the
                ' pursuit branch keeps the class's unsorted order.
                Dim LevelStart As New PursuitStart(tblSeriesRow.tblClassesRow.HcapType_Typed)
                With LevelStart
                    .FastestTCFInGroup = 3
                    .SlowestTCFInGroup = 0.4
                    .StartTime = StartTimeDate
                    Dim ClassMembers As New List(Of HRRDB.tblHcapsRow)
                    For Each ClassMember As HRRDB.tblBoatsRow In tblSeriesRow.tblClassesRow.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.SailNo)
                        ClassMembers.Add(ClassMember.GetHcapForRace(Me))
                    Next
                    .StarterList = ClassMembers
                End With
                AllPossibleStarts.Add(LevelStart)
            End If
            If AllPossibleStarts Is Nothing Then
                Return New List(Of PursuitStart)
            End If
            Return AllPossibleStarts
        End Function

        ''' <summary>
        ''' Flattens the starts to one entry per boat per start, numbered from 1 in the order
        ''' GetPursuitStarts returns. The list is then re-sorted by sail number, and a boat in two
        ''' groups appears twice.
        ''' </summary>
        Public Function GetPursuitStartsByBoat() As List(Of BoatStartInPursuitRace)
            GetPursuitStartsByBoat = New List(Of BoatStartInPursuitRace)
            Dim Starts As List(Of PursuitStart) = GetPursuitStarts()
            For StartIndex As Integer = 0 To Starts.Count - 1
                Dim ThisStart As PursuitStart = Starts.Item(StartIndex)
                For Each thisBoat As tblHcapsRow In ThisStart.StarterList
                    Dim NewPursSeriesBoat As New BoatStartInPursuitRace(StartIndex + 1, thisBoat, ThisStart)
                    GetPursuitStartsByBoat.Add(NewPursSeriesBoat)
                Next
            Next

            GetPursuitStartsByBoat.Sort(New BoatStartInPursuitRace.SortBySailNumber)
        End Function

        ''' <summary>
        ''' Only a race in a tandem series returns anything: the real races linked to it as their
        ''' tandem race.
        ''' </summary>
        Friend Function GetRealRacesForTandemRace() As List(Of tblRacesRow)

            GetRealRacesForTandemRace = New List(Of tblRacesRow)

            If tblSeriesRow.IsTandem Then
                For Each tlRow As tblTandemRaceLinksRow In GettblTandemRaceLinksRowsByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey()
                    GetRealRacesForTandemRace.Add(tlRow.tblRacesRowBytblRaces_tblTandemRaceLinks_FK_RealRaceKey)
                Next
            End If
        End Function

        ''' <summary>
        ''' Builds four signals in fixed order: warning, preparatory up, preparatory down and start,
        ''' each timed by its minutes before StartTimeDate. A WarningSignalMinutes of 5 places the
        ''' warning 300 seconds early. The "up" entries put their flag in the third argument and the
        ''' "down" entries in the fourth; the class flag is used at warning and start, "P" for
        ''' preparatory.
        ''' </summary>
        Public Function GetStartSequence() As List(Of StartSequenceEvent)


            GetStartSequence = New List(Of StartSequenceEvent)

            GetStartSequence.Add(New StartSequenceEvent(StartTimeDate.AddSeconds(-WarningSignalMinutes * 60),
                                                        String.Format("{0} warning", tblSeriesRow.tblClassesRow.Name),
                                                        tblSeriesRow.tblClassesRow.Flag, String.Empty))
            GetStartSequence.Add(New StartSequenceEvent(StartTimeDate.AddSeconds(-PreparatoryUpMinutes * 60),
                                                        String.Format("{0} prep up", tblSeriesRow.tblClassesRow.Name),
                                                        "P", String.Empty))
            GetStartSequence.Add(New StartSequenceEvent(StartTimeDate.AddSeconds(-PreparatoryDownMinutes * 60),
                                                        String.Format("{0} prep down", tblSeriesRow.tblClassesRow.Name),
                                                        String.Empty, "P"))
            GetStartSequence.Add(New StartSequenceEvent(StartTimeDate,
                                                        String.Format("{0} start", tblSeriesRow.tblClassesRow.Name),
                                                        String.Empty, tblSeriesRow.tblClassesRow.Flag))
        End Function

        ''' <summary>
        ''' Counterpart of the tandem lookup: only a race outside a tandem series returns the tandem
        ''' races that link to it.
        ''' </summary>
        Public Function GetTandemRacesForRealRace() As List(Of tblRacesRow)
            GetTandemRacesForRealRace = New List(Of tblRacesRow)

            If Not tblSeriesRow.IsTandem Then
                For Each tlRow As tblTandemRaceLinksRow In GettblTandemRaceLinksRowsBytblRaces_tblTandemRaceLinks_FK_RealRaceKey()
                    GetTandemRacesForRealRace.Add(tlRow.tblRacesRowByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey)
                Next
            End If
        End Function

        ''' <summary>
        ''' Folds the statuses of a tandem race's real races into one, starting from NoResultsYet.
        ''' Provisional is always taken and never replaced by Validated; Validated replaces anything
        ''' but Provisional. A tandem race with no real races, or a race outside a tandem series,
        ''' gives NoResultsYet.
        ''' </summary>
        Private Function GetTandemRaceStatus() As RENDALORBase.RaceStatus
            If tblSeriesRow.IsTandem Then
                GetTandemRaceStatus = RENDALORBase.RaceStatus.NoResultsYet
                For Each trRow As tblRacesRow In GetRealRacesForTandemRace()
                    Select Case trRow.Status_Typed
                        Case RENDALORBase.RaceStatus.Abandoned : If GetTandemRaceStatus <= 0 Then GetTandemRaceStatus = RENDALORBase.RaceStatus.Abandoned
                        Case RENDALORBase.RaceStatus.Cancelled : If GetTandemRaceStatus <= 0 Then GetTandemRaceStatus = RENDALORBase.RaceStatus.Cancelled
                        Case RENDALORBase.RaceStatus.NoResultsYet : If GetTandemRaceStatus < 0 Then GetTandemRaceStatus = RENDALORBase.RaceStatus.NoResultsYet
                        Case RENDALORBase.RaceStatus.Provisional : GetTandemRaceStatus = RENDALORBase.RaceStatus.Provisional
                        Case RENDALORBase.RaceStatus.Validated : If Not GetTandemRaceStatus = RENDALORBase.RaceStatus.Provisional Then GetTandemRaceStatus = RENDALORBase.RaceStatus.Validated
                    End Select
                Next
            Else
                GetTandemRaceStatus = RENDALORBase.RaceStatus.NoResultsYet
            End If
        End Function

        ''' <summary>
        ''' Scans the given dataset's link table for links from this race and returns the earliest
        ''' start among their real races, or Date.MaxValue when there are none.
        ''' </summary>
        Friend Function GetTandemStartTime(oHRRDB As HRRDB) As Date
            GetTandemStartTime = Date.MaxValue
            For Each trlrow As tblTandemRaceLinksRow In oHRRDB.tblTandemRaceLinks.Rows
                If trlrow.TandemRaceKey = RaceKey Then
                    Dim rRace As tblRacesRow = oHRRDB.tblRaces.FindByRaceKey(trlrow.RealRaceKey)
                    If rRace.StartTimeDate < GetTandemStartTime Then GetTandemStartTime = rRace.StartTimeDate
                End If
            Next
        End Function

        ''' <summary>
        ''' Creates and adds a result row for a handicap. It throws when one already exists or when
        ''' the handicap's class is not this series' class object. The new row is status OK, with
        ''' laps at least 1.
        ''' </summary>
        Private Function NewResultForHcap(rowHcap As tblHcapsRow) As tblResultsRow
            If ResultForHcap(rowHcap) Is Nothing Then
                Dim IDatabase As HRRDB = DirectCast(Table.DataSet, HRRDB)
                If Not tblSeriesRow.tblClassesRow Is rowHcap.tblClassesRow Then
                    Throw New RendalorException(String.Format("Tried to make a new result for a boat in the wrong class {0}", rowHcap.tblBoatsRow.SailText))
                End If

                NewResultForHcap = IDatabase.tblResults.NewtblResultsRow()
                With NewResultForHcap
                    .RaceKey = RaceKey
                    .HcapKey = rowHcap.HcapKey
                    If IsLevelOrPursuit Then
                        ' In level and pursuit races the new row finishes one minute per existing
                        ' finisher after the start, plus one; with 3 finishers that is
                        ' StartTimeDate plus 4 minutes.
                        .FinishTime = StartTimeDate.AddMinutes(BoatsThatFinished.Count + 1)
                    Else
                        .FinishTime = LatestFinishTime
                    End If
                    .Status64 = RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.OK, 0)
                    .NumberOfLaps = Math.Max(MaxLapsSailed, 1)

                End With
                IDatabase.tblResults.Rows.Add(NewResultForHcap)
            Else
                Throw New RendalorException(String.Format("There is already a result for boat with sail number {0}", rowHcap.tblBoatsRow.SailText))
            End If
        End Function

        ''' <summary>
        ''' Counts every result row with this place, whatever its status.
        ''' </summary>
        Private Function NumberInPlace(iPlace As Integer) As Integer
            NumberInPlace = 0
            For Each rRes As HRRDB.tblResultsRow In GettblResultsRows()
                If rRes.Place = iPlace Then
                    NumberInPlace += 1
                End If
            Next
        End Function

        Friend Function PadDNC() As Integer
            PadDNC = 0
            ' checks for any boats in series other than those which are in this class
            ' only really needed for level and pursuit races, but does no harm anyway
            ' tandem races go through here for each constituent race

            Dim boatstodo As List(Of HRRDB.tblBoatsRow)
            ' Pads all boats in the class when the series includes DNC boats, otherwise only the
            ' boats returned for the series.
            If Me.tblSeriesRow.IncludeDNCBoats Then
                boatstodo = tblSeriesRow.tblClassesRow.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None)
            Else
                boatstodo = tblSeriesRow.GetBoatsInSeries
            End If
            ' Rows are read once before the loop, so rows added here are not seen by the search
            ' below; a boat listed twice reaches NewResultForHcap and makes it throw.
            Dim ResultRowArray() As HRRDB.tblResultsRow = GettblResultsRows()
            For Each BoatRow As HRRDB.tblBoatsRow In boatstodo
                Dim HcapRow As HRRDB.tblHcapsRow = BoatRow.GetHcapForRace(Me)

                Dim ResultRowExists As Boolean = False

                For Each ResultRowIndex As HRRDB.tblResultsRow In ResultRowArray
                    If ResultRowIndex.HcapKey = HcapRow.HcapKey Then
                        ResultRowExists = True
                        Exit For
                    End If
                Next

                If Not ResultRowExists Then
                    Dim NewResult As HRRDB.tblResultsRow = NewResultForHcap(HcapRow)
                    ' Overrides the OK status and finish time set by NewResultForHcap. The status
                    ' must be DNC before scoring, and base numbers are built fresh for each padded
                    ' boat.
                    NewResult.Status64 = RENDALORBase.MakeStatus64(RENDALORBase.ResultStatus.DNC, 0)
                    NewResult.FinishTime = StartTimeDate
                    NewResult.MilliPoints = ScoreNonFinisher(NewResult, New HRRDB.tblRacesRow.RacePointsBaseNumbers(Me))
                    ' The return value counts the rows added.
                    PadDNC += 1
                End If

            Next
        End Function

        ''' <summary>
        ''' DataRow.Delete removes rows still in the Added state and marks the rest Deleted. Walking
        ''' the snapshot array backwards leaves its indexes unaffected.
        ''' </summary>
        Private Sub RemoveDNC()
            Dim ResultRows() As HRRDB.tblResultsRow = GettblResultsRows()
            For Index As Integer = ResultRows.Length - 1 To 0 Step -1
                Dim rrow As HRRDB.tblResultsRow = ResultRows(Index)
                If rrow.Status_Typed = RENDALORBase.ResultStatus.DNC Then
                    rrow.Delete()
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns the last row matching the handicap key, or Nothing.
        ''' </summary>
        Private Function ResultForHcap(rowHcap As tblHcapsRow) As tblResultsRow
            ResultForHcap = Nothing
            For Each rRes As HRRDB.tblResultsRow In GettblResultsRows()
                If rRes.HcapKey = rowHcap.HcapKey Then
                    ResultForHcap = rRes
                End If
            Next
        End Function

        ''' <summary>
        ''' One tenth of a point is 100 millipoints. CInt rounds halves to even, so 12345 gives
        ''' 12300, 12350 gives 12400 and 12250 gives 12200.
        ''' </summary>
        Private Shared Function RoundToNearestTenthOfPoint(TheseMillipoints As Integer) As Integer
            Return CInt(TheseMillipoints / 100) * 100
        End Function

        ''' <summary>
        ''' SCP and XPA take their penalty percentage from StatusSupplement, ZFP uses 20. Points
        ''' systems turn it into places from the DNF score: 11000 millipoints at 20% gives 2 places;
        ''' RORC uses starters: 15 at 20% gives 3. XPA adds at least 2 places. The penalised score
        ''' may not pass the DNF score in either points direction.
        ''' </summary>
        Private Shared Function ScoreFinisher(rowResult As HRRDB.tblResultsRow, BaseNumbers As HRRDB.tblRacesRow.RacePointsBaseNumbers) As Integer
            Try
                ScoreFinisher = 0
                Dim UsePlace As Integer
                Dim ThisStatus As RENDALORBase.ResultStatus = rowResult.Status_Typed
                Dim ThisScoringSystem As RENDALORBase.ScoringSystem = rowResult.tblRacesRow.tblSeriesRow.ScoringSystem_Typed
                If (ThisStatus = RENDALORBase.ResultStatus.SCP) Or (ThisStatus = RENDALORBase.ResultStatus.XPA) Or (ThisStatus = RENDALORBase.ResultStatus.ZFP) Then
                    Dim StatusSupplement As Integer = 20
                    If (ThisStatus = RENDALORBase.ResultStatus.SCP) Or (ThisStatus = RENDALORBase.ResultStatus.XPA) Then StatusSupplement = rowResult.StatusSupplement
                    Dim PlacesAdded As Integer = 0
                    Select Case ThisScoringSystem
                        Case RENDALORBase.ScoringSystem.LP, RENDALORBase.ScoringSystem.BP, RENDALORBase.ScoringSystem.P75
                            PlacesAdded = CInt(CDec(BaseNumbers.MilliPointsForDNF * StatusSupplement) / 100000)
                        Case RENDALORBase.ScoringSystem.RORC
                            PlacesAdded = CInt(CDec(BaseNumbers.NumberOfStarters * StatusSupplement) / 100)
                    End Select
                    If ThisStatus = RENDALORBase.ResultStatus.XPA Then
                        If PlacesAdded < 2 Then PlacesAdded = 2
                    End If
                    UsePlace = rowResult.Place + PlacesAdded
                    ScoreFinisher = ScoreSingleFinisher(UsePlace, ThisScoringSystem, BaseNumbers.NumberOfStarters)
                    If rowResult.tblRacesRow.tblSeriesRow.HighPointsIsBetter Then
                        If ScoreFinisher < BaseNumbers.MilliPointsForDNF Then ScoreFinisher = BaseNumbers.MilliPointsForDNF
                    Else
                        If ScoreFinisher > BaseNumbers.MilliPointsForDNF Then ScoreFinisher = BaseNumbers.MilliPointsForDNF
                    End If
                Else
                    If ThisStatus = RENDALORBase.ResultStatus.DPI Then
                        ' DPI takes StatusSupplement as the score itself.
                        ScoreFinisher = rowResult.StatusSupplement
                    Else
                        ' Tied boats share the mean of the scores for the places they span; two
                        ' tied at 3 average places 3 and 4. A NumberEqual of 0 leaves the sum at 0
                        ' and divides 0 by 0, and CInt rejects the NaN, so it surfaces below.
                        For PlaceAddend As Integer = 0 To rowResult.NumberEqual - 1
                            ScoreFinisher += ScoreSingleFinisher(rowResult.Place + PlaceAddend, ThisScoringSystem, BaseNumbers.NumberOfStarters)
                        Next
                        ScoreFinisher = CInt(ScoreFinisher / rowResult.NumberEqual)
                    End If
                End If

            Catch ex As Exception
                ' Every failure surfaces as RendalorException carrying only the original type name
                ' and message.
                Throw New RendalorException(String.Format("Exception of type {0} thrown in routine 'ScoreFinisher' - {1}",
                                                     ex.GetType, ex.Message))
            End Try
        End Function

        ''' <summary>
        ''' Scores a non-finisher from the score-basis row for its status. Points systems add
        ''' MilliPointsToAdd to a finisher's score at a place equal to the chosen count, or use
        ''' MilliPointsToAdd alone for Zero. With Competitors, 10 competing and 1000 to add, it is
        ''' the tenth place's score plus one point. RORC and any other scoring system give 0.
        ''' </summary>
        Private Shared Function ScoreNF(rowResult As HRRDB.tblResultsRow, BaseNumbers As HRRDB.tblRacesRow.RacePointsBaseNumbers) As Integer
            ScoreNF = 0
            Dim rowScoreBasis As HRRDB.tblScoreBasisRow = BaseNumbers.ScoreBasis(rowResult.Status_Typed)
            Dim ThisScoringSystem As RENDALORBase.ScoringSystem = rowResult.tblRacesRow.tblSeriesRow.ScoringSystem_Typed
            Select Case ThisScoringSystem
                Case RENDALORBase.ScoringSystem.LP, RENDALORBase.ScoringSystem.BP, RENDALORBase.ScoringSystem.P75
                    Select Case rowScoreBasis.ScoreBase_Typed
                        Case RENDALORBase.ScoreBase.Zero : ScoreNF = rowScoreBasis.MilliPointsToAdd
                        Case RENDALORBase.ScoreBase.Finishers : ScoreNF = rowScoreBasis.MilliPointsToAdd + ScoreSingleFinisher(BaseNumbers.NumberOfFinishers, ThisScoringSystem, BaseNumbers.NumberOfStarters)
                        Case RENDALORBase.ScoreBase.Competitors : ScoreNF = rowScoreBasis.MilliPointsToAdd + ScoreSingleFinisher(BaseNumbers.NumberCompeting, ThisScoringSystem, BaseNumbers.NumberOfStarters)
                        Case RENDALORBase.ScoreBase.InClass : ScoreNF = rowScoreBasis.MilliPointsToAdd + ScoreSingleFinisher(BaseNumbers.NumberInClass, ThisScoringSystem, BaseNumbers.NumberOfStarters)
                        Case RENDALORBase.ScoreBase.InSeries : ScoreNF = rowScoreBasis.MilliPointsToAdd + ScoreSingleFinisher(BaseNumbers.NumberInSeries, ThisScoringSystem, BaseNumbers.NumberOfStarters)
                    End Select
                Case RENDALORBase.ScoringSystem.RORC : ScoreNF = 0
            End Select
        End Function

    End Class

End Class
