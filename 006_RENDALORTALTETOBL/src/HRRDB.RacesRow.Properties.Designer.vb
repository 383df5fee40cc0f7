Option Strict Off
Option Explicit On

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblRacesRow
        Inherits Global.System.Data.DataRow
        
        Private Sub NHC2015_RealignToBaseNumberTCFs(ByVal thisResultsOfSeries As ResultsOfSeries)
            Dim BoatDNC As Double = 0
            Dim BoatScored As Double = 0
            
            ' Now get the results for the boats we wish to consider.
            Dim ResultsArray = GettblResultsRows()
            
            'Now build a dictionary of links to the results rows we want to realign. 
            Dim dicResultsToRealign = New Dictionary(Of tblResultsRow, Boolean)
            
            '1. Add all results to the dictionary.
            '2. Get the sum of the the corrected TCFs taking into account whether the boat finished.
            '3. Get the sum of corrected handicaps.
            '4. Find the required ratio.
            '5. Update the dictionary.
            
            For Each ResultRecord As tblResultsRow In ResultsArray
                Dim IncludeInCalcs As Boolean = (ResultRecord.IsFinisher OrElse ResultRecord.HasPriorResultInSeries)
                
                '1.
                dicResultsToRealign.Add(ResultRecord, IncludeInCalcs)
                
                '2.
                If IncludeInCalcs Then
                    BoatScored += ResultRecord.CorrectedTCF
                    BoatDNC += thisResultsOfSeries.NHCValues(ResultRecord.tblHcapsRow.BoatKey).BaseTCF
                End If
            Next
            
            '3, &4.
            Dim Ratio As Double = 1
            If (BoatScored > 0.0000001) Then Ratio = (BoatDNC / BoatScored)
            
            For Each ResultRecord As tblResultsRow In ResultsArray
                
                '5.
                Dim IncludeInCalcs As Boolean = True
                
                dicResultsToRealign.TryGetValue(ResultRecord, IncludeInCalcs)
                If IncludeInCalcs Then
                    ResultRecord.CorrectedTCF = (ResultRecord.CorrectedTCF * Ratio)
                End If
            Next
        End Sub
        
        ''' <summary>
        ''' Scores and updates all the results in this race.
        ''' </summary>
        Friend Sub ScoreRace(ByVal oResultsOfSeries As ResultsOfSeries)
            'Make sure we are using the latest handicap values and not those at time of the race.
            UpdateHandicaps()
            
            'Now that handicaps are correct we can update the DNC lap counts.
            RemoveDNC()
            
            'Pad DNC laps need to be done after correcting handicaps.
            PadDNC()
            
            
            Dim lstResults As New List(Of tblResultsRow)
            
            
            Array.ForEach(Of tblResultsRow)(GettblResultsRows, AddressOf lstResults.Add)
            If lstResults.Count > 0 Then
                
                'Sort the list of results into finish time order.
                lstResults.Sort(New CompareIndividualResults)
                
                'Level race / pursuit fix.
                UpdateLevelFinishTimes(lstResults)
                
                'Set Place and tied flags.
                SetIsTiedField(lstResults)
                
                Dim PlaceNext As Integer = 1
                Dim LeaderTime As Integer = Int32.MaxValue
                Dim LastCorrectedSeconds As Integer = Int32.MinValue
                For Listindex As Integer = 0 To lstResults.Count - 1 Step 1
                    Dim resultsrow As tblResultsRow = lstResults(Listindex)
                    
                    If (Not resultsrow.IsTied) OrElse (resultsrow.CorrectedSeconds <> LastCorrectedSeconds) Then
                        PlaceNext = Listindex + 1
                    End If
                    resultsrow.Place = PlaceNext
                    
                    If resultsrow.IsFinisher Then
                        If resultsrow.CorrectedSeconds < LeaderTime Then
                            LeaderTime = resultsrow.CorrectedSeconds
                        End If
                    End If
                    
                    LastCorrectedSeconds = resultsrow.CorrectedSeconds
                Next Listindex
                
                ' if the race is not finished the leaders seconds to win is zero
                If LeaderTime >= 1073741822 Then
                    LeaderTime = 0
                End If
                
                ' Then update all the seconds to win fields for all the results
                ' Be cautious of zero handicaps!
                For Listindex As Integer = 0 To lstResults.Count - 1 Step 1
                    Dim ResultRecord As tblResultsRow = lstResults(Listindex)

                    If ResultRecord.IsTied Then
                        ResultRecord.NumberEqual = NumberInPlace(ResultRecord.Place)
                    Else
                        ResultRecord.NumberEqual = 1
                    End If
                    If ResultRecord.tblHcapsRow.Handicap <> 0 Then
                        ResultRecord.SecondsToWin = CInt(LeaderTime / ResultRecord.tblHcapsRow.Handicap)
                    Else
                        ResultRecord.SecondsToWin = 0
                    End If
                Next

                'Score the race using an instance of RacePointsBaseNumbers,
                'which is fully populated once, here, before scoring.
                Dim Nums As New RacePointsBaseNumbers(Me)
                'Score the race
                For Each resultsrow As tblResultsRow In lstResults
                    'Score this result
                    resultsrow.MilliPoints = ScoreResult(resultsrow, Nums)
                Next

                ' The last finisher must be identified so that any point rounding errors for the race
                ' may be resolved at run time rather than on the fly.  Rounding errors are resolved
                'during run time to avoid any particular boat or boats having a consistently favorable
                'or unfavorable rounding error.
                Dim IsLeastFinisher As [Boolean] = True

                For listindex As Integer = lstResults.Count - 1 To 0 Step -1
                    If lstResults(listindex).IsFinisher Then
                        lstResults(listindex).IsLastFinisher = IsLeastFinisher
                        IsLeastFinisher = False
                    End If
                Next listindex
                
                If Not Me.IsLevelOrPursuit Then
                    Using stats As New RaceStats(lstResults, 500, False)
                        
                        GoodPerformers = stats.NumberGoodPerformers
                        
                        If IsProgressive Then
                            CalculateProgressiveHandicaps(oResultsOfSeries, stats)
                        End If
                    End Using
                Else
                    GoodPerformers = 0
                End If
            End If
        End Sub
        
        ''' <summary>
        ''' Populates the tied field of the results in this race.
        ''' </summary>
        ''' <remarks>Assumes the list is in ascending seconds.</remarks>
        Private Shared Sub SetIsTiedField(ByVal ResultsList As List(Of tblResultsRow))

            Dim PreviousFinisherSeconds As Integer = Int32.MinValue
            For Listindex As Integer = 0 To ResultsList.Count - 1 Step 1
                Dim resultsrow As tblResultsRow = ResultsList(Listindex)
                
                If resultsrow.IsFinisher Then
                    If (resultsrow.CorrectedSeconds > PreviousFinisherSeconds) Then
                        'Not tied
                        resultsrow.IsTied = False
                        PreviousFinisherSeconds = resultsrow.CorrectedSeconds
                    Else
                        'Tied
                        resultsrow.IsTied = True
                    End If
                Else
                    'DNF therefore cannot be tied.
                    resultsrow.IsTied = False
                End If
            Next Listindex

            ' last boat in race
            Dim NextFinisherSeconds As Integer = Int32.MaxValue

            For Listindex As Integer = ResultsList.Count - 1 To 0 Step -1

                Dim resultsrow As tblResultsRow = ResultsList(Listindex)
                
                'If this boat is marked as tied set the time to test against.
                If resultsrow.IsTied Then
                    'First tied boat.
                    NextFinisherSeconds = resultsrow.CorrectedSeconds
                ElseIf resultsrow.CorrectedSeconds = NextFinisherSeconds Then
                    resultsrow.IsTied = True
                Else
                    NextFinisherSeconds = Int32.MaxValue
                End If
            Next Listindex
        End Sub
        
        Private Sub UpdateHandicaps()
            'First, figure out which results rows to keep
            'As we only need the most recent we can save the most recent of each boat.
            
            Dim lstResults As New List(Of tblResultsRow)
            Array.ForEach(Of tblResultsRow)(GettblResultsRows, AddressOf lstResults.Add)
            lstResults.Sort(New CompareIndividualResultsByStatusOnly)
            lstResults.Reverse()

            Dim lstBoats As New List(Of tblBoatsRow)
            'Get the boat for each of the rows, and keep the last results row of each.
            For irow As Integer = lstResults.Count - 1 To 0 Step -1
                Dim row As tblResultsRow = lstResults(irow)
                Dim BoatRow As tblBoatsRow = row.tblHcapsRow.tblBoatsRow
                If lstBoats.Contains(BoatRow) Then
                    row.Delete()
                Else
                    lstBoats.Add(BoatRow)
                End If
            Next
            
            'Setup the handicap value for each of the rows.
            For Each row As tblResultsRow In GettblResultsRows()
                If Not (row.RowState = Global.System.Data.DataRowState.Deleted) Then
                    Dim HcapRow As tblHcapsRow = row.tblHcapsRow.tblBoatsRow.GetHcapForRace(Me)
                    row.HcapKey = HcapRow.HcapKey
                End If
            Next
        End Sub
        
        Private Sub UpdateLevelFinishTimes(ByVal ResultsList As List(Of tblResultsRow))
            '----------------------------------------------------------------
            ' Try to correct a rather brain dead recording of data.
            ' this code is used when the stored finish times are used
            ' instead of the corrected seconds
            '----------------------------------------------------------------
            If IsLevelOrPursuit Then
                Dim SelectList As New List(Of tblResultsRow)
                
                For Each resultrow As tblResultsRow In ResultsList
                    If resultrow.IsFinisher Then SelectList.Add(resultrow)
                Next
                
                Dim OneMinute As TimeSpan = TimeSpan.FromMinutes(1)
                Dim NextExpectedFinishTime As Date = StartTimeDate.Add(OneMinute)
                Dim MinimumFinishTime As Date = StartTimeDate
                Dim LastAssignedFinishTime As Date = StartTimeDate
                For Listindex As Integer = 0 To SelectList.Count - 1
                    Dim resultsrow As tblResultsRow = SelectList(Listindex)
                    
                    If resultsrow.FinishTime > MinimumFinishTime Then
                        'All is normal FT > MFT
                        MinimumFinishTime = resultsrow.FinishTime
                        resultsrow.FinishTime = NextExpectedFinishTime
                        LastAssignedFinishTime = NextExpectedFinishTime
                    Else
                        'Somehow FT <= MFT
                        resultsrow.FinishTime = LastAssignedFinishTime
                    End If
                    
                    ' next row
                    NextExpectedFinishTime = NextExpectedFinishTime.Add(OneMinute)
                Next Listindex
            End If
        End Sub
        
        ''' <summary>
        ''' Get all the boat records for boats that finished.
        ''' </summary>
        Public ReadOnly Property BoatsThatFinished() As List(Of tblBoatsRow)
            Get
                Dim lstBoats As New List(Of tblBoatsRow)
                
                For Each oResults As tblResultsRow In GettblResultsRows()
                    If oResults.IsFinisher AndAlso Not lstBoats.Contains(oResults.tblHcapsRow.tblBoatsRow) Then
                        lstBoats.Add(oResults.tblHcapsRow.tblBoatsRow)
                    End If
                Next
                
                Return lstBoats
            End Get
        End Property
        
        ''' <summary>
        ''' Get all the boat records for boats that competed.
        ''' </summary>
        Public ReadOnly Property BoatsThatCompeted() As List(Of tblBoatsRow)
            Get
                Dim lstBoats As New List(Of tblBoatsRow)
                
                If Not (Me.RowState = Global.System.Data.DataRowState.Deleted) Then
                    'This test is in place because a row can be deleted after
                    'a withdrwawal is submitted.
                    For Each result As tblResultsRow In GettblResultsRows()
                        If (CInt(result.Status_Typed) < 400) Then
                            Dim ResultIsValid As Boolean = True
                            
                            If (result.Status_Typed = RENDALORBase.ResultStatus.RDG) Then
                                ResultIsValid = ((result.StatusSupplement And 128) = 128)
                            End If
                            
                            If ResultIsValid AndAlso Not lstBoats.Contains(result.tblHcapsRow.tblBoatsRow) Then
                                lstBoats.Add(result.tblHcapsRow.tblBoatsRow)
                            End If
                        End If
                    Next
                End If
                Return lstBoats
            End Get
        End Property
        
        ''' <summary>
        ''' Get all the boat records for boats that started.
        ''' </summary>
        Public ReadOnly Property BoatsThatStarted() As List(Of tblBoatsRow)
            Get
                Dim lstBoats As New List(Of tblBoatsRow)
                
                If Not (Me.RowState = Global.System.Data.DataRowState.Deleted) Then
                    'This test is in place because a row can be deleted after
                    'a withdrwawal is submitted.
                    For Each result As tblResultsRow In GettblResultsRows()
                        If (CInt(result.Status_Typed) < 400) AndAlso (result.Status_Typed <> RENDALORBase.ResultStatus.DNS) Then
                            Dim ResultIsValid As Boolean = True
                            If (result.Status_Typed = RENDALORBase.ResultStatus.RDG) Then
                                ResultIsValid = ((result.StatusSupplement And 128) = 128)
                            End If
                            
                            If ResultIsValid AndAlso Not lstBoats.Contains(result.tblHcapsRow.tblBoatsRow) Then
                                lstBoats.Add(result.tblHcapsRow.tblBoatsRow)
                            End If
                        End If
                    Next
                End If
                Return lstBoats
            End Get
        End Property
        
        ''' <summary>
        ''' Get the finish time for a boat in a given place for level or pursuit races.
        ''' </summary>
        ''' <remarks>Place 0 is same as start time for each.</remarks>
        Public ReadOnly Property FinishTimeForLevelPlace(ByVal Place As Integer) As Date
            Get
                If Place <= 0 Then
                    Return Me.StartTimeDate
                End If
                
                Return Me.StartTimeDate.AddMinutes(Place)
            End Get
        End Property
        
        Public ReadOnly Property FirstFinishTime() As Date
            Get
                Dim RetVal As Date = Date.MinValue
                Dim MinValue As Date = Date.MaxValue
                For Each resultsrow As tblResultsRow In GettblResultsRows()
                    If (CInt(resultsrow.Status_Typed) < 100) Then
                        If (resultsrow.FinishTime < MinValue) Then
                            MinValue = resultsrow.FinishTime
                        End If
                    End If
                Next
                
                If (MinValue < #1/1/3000#) Then
                    RetVal = MinValue
                End If
                Return RetVal
            End Get
        End Property
        
        ''' <summary>
        ''' Given this race which is a tandem race work back and give
        ''' me the first underlying real race.
        ''' </summary>
        ''' <remarks>
        ''' Maybe this should be obselete once tandem races can
        ''' come from other tandem races and so on.
        ''' </remarks>
        Public ReadOnly Property FirstRealRaceForTandemRace() As tblRacesRow
            Get
                Dim RetVal As tblRacesRow = Nothing           ' as default
                If Me.tblSeriesRow.IsTandem Then
                    For Each oMapping As tblTandemRaceLinksRow In Me.GettblTandemRaceLinksRowsByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey
                        RetVal = oMapping.tblRacesRowBytblRaces_tblTandemRaceLinks_FK_RealRaceKey
                        Exit For
                    Next
                End If
                Return RetVal
            End Get
        End Property
        
        Public ReadOnly Property HasFinisher() As Boolean
            Get
                Dim RV As Boolean = False
                For Each results As tblResultsRow In GettblResultsRows()
                    If Not (results.RowState = Global.System.Data.DataRowState.Deleted) Then
                        If (results.IsFinisher = True) Then
                            RV = True
                            Exit For
                        End If
                    End If
                Next
                Return RV
            End Get
        End Property
        
        Public ReadOnly Property HasHeats() As Boolean
            Get
                Dim RV As Boolean = False
                If Me.tblSeriesRow.IsTandem Then
                    Dim RealRaces As List(Of tblRacesRow) = GetRealRacesForTandemRace()
                    If RealRaces.Count > 1 Then
                        RV = True
                    End If
                End If
                Return RV
            End Get
        End Property
        
        Public ReadOnly Property HasResults() As Boolean
            Get
                Dim RV As Boolean = False
                For Each results As tblResultsRow In GettblResultsRows()
                    If (Not (results.Status_Typed = RENDALORBase.ResultStatus.DNC)) Then
                        RV = True
                        Exit For
                    End If
                Next
                Return RV
            End Get
        End Property
        
        ''' <summary>
        ''' Works out what the actual date for the handicap for this 
        ''' race is.  If the handicap does not vary then it is the first
        ''' start time for the series.  If the handicap can vary it is
        ''' the start time of the race.
        ''' </summary>
        Public ReadOnly Property HcapDate() As Date
            Get
                If Me.tblSeriesRow.HcapCanVary Then
                    Return StartTimeDate
                Else
                    Return Me.tblSeriesRow.FirstRaceStart(False)
                End If
            End Get
        End Property
        
        ''' <summary>
        ''' Indicates if the race is actually in play.
        ''' </summary>
        ''' <remarks>Origins in the series editor GUI.</remarks>
        Public Property InPlay() As Boolean
            Get
                Return ((Me.RaceSwitches And 1) = 1)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    RaceSwitches = (RaceSwitches Or 1)
                Else
                    RaceSwitches = (RaceSwitches And Not 1)
                End If
            End Set
        End Property
        
        Public ReadOnly Property IsLevelOrPursuit() As Boolean
            Get
                Return (Me.tblSeriesRow.tblClassesRow.IsLevel Or IsPursuit)
            End Get
        End Property
        
        Public Property IsNonExcludable() As Boolean
            Get
                Return ((RaceSwitches And 2) = 2)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    RaceSwitches = (RaceSwitches Or 2)
                Else
                    RaceSwitches = (RaceSwitches And Not 2)
                    Weight = 100
                End If
            End Set
        End Property
        
        Public ReadOnly Property IsProgressive() As Boolean
            Get
                Select Case tblSeriesRow.tblClassesRow.HcapType_Typed
                    Case RENDALORBase.HcapTypes.ECHO, RENDALORBase.HcapTypes.NHC, RENDALORBase.HcapTypes.NHC_Reg
                        Return True
                    Case Else
                        Return False
                End Select
            End Get
        End Property
        
        Public ReadOnly Property IsProvisional() As Boolean
            Get
                If (Me.Status_Typed = RENDALORBase.RaceStatus.Validated) Then
                    Return False
                Else
                    Return True
                End If
            End Get
        End Property
        
        Public Property IsPursuit() As Boolean
            Get
                Return ((RaceSwitches And 4) = 4)
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    RaceSwitches = (RaceSwitches Or 4)
                Else
                    RaceSwitches = (RaceSwitches And Not 4)
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Find the latest finish time of the results, or the start time if none is later.
        ''' </summary>
        Public ReadOnly Property LatestFinishTime() As Date
            Get
                Dim DefaultFinisihTime As Date = StartTimeDate
                For Each resultrow As tblResultsRow In GettblResultsRows()
                    If resultrow.FinishTime > DefaultFinisihTime Then
                        DefaultFinisihTime = resultrow.FinishTime
                    End If
                Next resultrow
                
                Return DefaultFinisihTime
            End Get
        End Property
        
        Public ReadOnly Property MaxLapsSailed() As Integer
            Get
                Dim RetVal As Integer = 1
                For Each resultsrow As tblResultsRow In GettblResultsRows()
                    If ((resultsrow.NumberOfLaps > RetVal) AndAlso resultsrow.IsFinisher) Then
                        RetVal = resultsrow.NumberOfLaps
                    End If
                Next
                Return RetVal
            End Get
        End Property
        
        Public ReadOnly Property Name() As String
            Get
                Return String.Format("Race_{0}", Me.RaceNumber)
            End Get
        End Property
        
        ''' <summary>
        ''' Find the first race which is due to go after this race.
        ''' </summary>
        ''' <param name="withResults">Should include only races with results.</param>
        Public ReadOnly Property NextRace(ByVal withResults As Boolean) As tblRacesRow
            Get
                Dim RetVal As tblRacesRow = Nothing
                Dim RacesInSeries As List(Of tblRacesRow) = Me.tblSeriesRow.GetRacesByStartTimeDate(withResults)
                For Each race As tblRacesRow In RacesInSeries
                    If race IsNot Me AndAlso Date.Compare(race.StartTimeDate, Me.StartTimeDate) > 0 Then
                        RetVal = race
                        Exit For
                    End If
                Next
                Return RetVal
            End Get
        End Property
        
        Public Property PreparatoryDownMinutes() As Integer
            Get
                Dim RetVal As Integer = 1
                Dim arr() As String = Me.StartSequence.Split("/")
                If (arr.Length = 3) Then
                    Integer.TryParse(arr(2), RetVal)
                End If
                Return RetVal
            End Get
            Set(ByVal value As Integer)
                Dim arr() As String = Me.StartSequence.Split("/")
                If (arr.Length = 3) Then
                    Me.StartSequence = String.Format("{0}/{1}/{2}", arr(0), arr(1), value)
                Else
                    Me.StartSequence = "5/4/1"
                End If
            End Set
        End Property
        
        Public Property PreparatoryUpMinutes() As Integer
            Get
                Dim RetVal As Integer = 1
                Dim arr() As String = Me.StartSequence.Split("/")
                If (arr.Length = 3) Then
                    Integer.TryParse(arr(1), RetVal)
                End If
                Return RetVal
            End Get
            Set(ByVal value As Integer)
                Dim arr() As String = Me.StartSequence.Split("/")
                If (arr.Length = 3) Then
                    Me.StartSequence = String.Format("{0}/{1}/{2}", arr(0), value, arr(2))
                Else
                    Me.StartSequence = "5/4/1"
                End If
            End Set
        End Property
        
        Public Property PursuitLengthMins() As Integer
            Get
                Dim arr() As String = Me.PursuitDetails.Split("/")
                Dim BaseLength As Integer = 100
                If (arr.Length = 2) Then
                    Integer.TryParse(arr(0), BaseLength)
                End If
                Return BaseLength
            End Get
            Set(ByVal value As Integer)
                Dim arr() As String = Me.PursuitDetails.Split("/")
                If (arr.Length = 2) Then
                    Me.PursuitDetails = String.Format("{0}/{1}", value, arr(1))
                Else
                    Me.PursuitDetails = "100/60"
                End If
            End Set
        End Property
        
        Public Property PursuitStartIntervalSecs() As Integer
            Get
                Dim arr() As String = Me.PursuitDetails.Split("/")
                Dim RetVal As Integer = 60
                If (arr.Length = 2) Then
                    Integer.TryParse(arr(1), RetVal)
                End If
                Return RetVal
            End Get
            Set(ByVal value As Integer)
                Dim arr() As String = Me.PursuitDetails.Split("/")
                If (arr.Length = 2) Then
                    Me.PursuitDetails = String.Format("{0}/{1}", arr(0), value)
                Else
                    Me.PursuitDetails = "100/60"
                End If
            End Set
        End Property
        
        Public ReadOnly Property PursuitStartIntervalString() As String
            Get
                Dim RetVal As String
                Dim iSecs As Integer = Me.PursuitStartIntervalSecs
                If (iSecs < 60) Then
                    RetVal = String.Format("{0:0} seconds", iSecs)
                End If
                
                If ((iSecs >= 60) AndAlso (iSecs < (60 * 60))) Then
                    If ((iSecs Mod 60) = 0) Then
                        Dim Mins As Integer = (iSecs \ 60)
                        If Mins = 1 Then
                            RetVal = "minute"
                        Else
                            RetVal = String.Format("{0:0} minutes", Mins)
                        End If
                    Else
                        RetVal = String.Format("{0:0} seconds", iSecs)
                    End If
                End If
                
                If (iSecs >= (60 * 60)) Then
                    If ((iSecs Mod (60 * 60)) = 0) Then
                        Dim Hrs As Integer = (iSecs \ 3600)
                        If Hrs = 1 Then
                            RetVal = "hour"
                        Else
                            RetVal = String.Format("{0:0} hours", Hrs)
                        End If
                    Else
                        RetVal = String.Format("{0:0} seconds", iSecs)
                    End If
                End If
                
                Return RetVal
            End Get
        End Property
        
        Public ReadOnly Property RaceNumber() As Integer
            Get
                Dim RetVal As Integer = 1
                For Each race As tblRacesRow In Me.tblSeriesRow.GettblRacesRows()
                    If (Date.Compare(race.StartTimeDate, Me.StartTimeDate) < 0) Then
                        RetVal = (RetVal + 1)
                    Else
                        If ((Date.Compare(race.StartTimeDate, Me.StartTimeDate) = 0) AndAlso (race.RaceKey < Me.RaceKey)) Then
                            RetVal = (RetVal + 1)
                        End If
                    End If
                Next
                
                Return RetVal
            End Get
        End Property
        
        ''' <summary>
        ''' Gets/Sets the status of the race.
        ''' </summary>
        ''' <remarks>
        ''' This is a wrapper which deals with the problem of
        ''' determining the status of both tandem and simple
        ''' races.
        ''' </remarks>
        Public Property Status_Typed() As RENDALORBase.RaceStatus
            Get
                If Me.tblSeriesRow.IsTandem Then
                    Return GetTandemRaceStatus()
                Else
                    Return CType(Me.Status, RENDALORBase.RaceStatus)
                End If
            End Get
            Set(ByVal value As RENDALORBase.RaceStatus)
                'Do not allow status to be set on tandem races
                'because it cannot be usefully ascertained from 
                'underlying races.
                If Not Me.tblSeriesRow.IsTandem Then
                    Me.Status = CInt(value)
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' What are the source races for this tandem race.
        ''' </summary>
        ''' <returns>A list of the real races that contribute to this tandem race</returns>
        Public ReadOnly Property TandemRaceSources() As List(Of tblRacesRow)
            Get
                Dim Races As New List(Of tblRacesRow)
                
                If Me.tblSeriesRow.IsTandem Then
                    Dim thisDataSet As HRRDB = CType(Table.DataSet, HRRDB)
                    For Each TandemLink As tblTandemRaceLinksRow In thisDataSet.tblTandemRaceLinks.Rows
                        If TandemLink.TandemRaceKey = Me.RaceKey Then
                            Races.Add(thisDataSet.tblRaces.FindByRaceKey(TandemLink.RealRaceKey))
                        End If
                    Next
                End If
                
                Return Races
            End Get
        End Property
    
        Public ReadOnly Property TandemRaceSourcesStringList() As List(Of String)
            Get
                Dim RetVal As New List(Of String)
                For Each race As tblRacesRow In TandemRaceSources
                    RetVal.Add(String.Format("Class '{0}', series '{1}', {2}.", race.tblSeriesRow.tblClassesRow.Name, race.tblSeriesRow.Name, race.Name))
                Next
        
                Return RetVal
            End Get
        End Property
        
        Private ReadOnly Property TimeLimitAfterFirstBoat() As Date
            Get
                Dim RetVal As Date = Date.MinValue
                Dim FirstFinish As Date = Me.FirstFinishTime
                If (Date.Compare(FirstFinish, Me.StartTimeDate) >= 0) Then
                    RetVal = FirstFinish.AddMinutes(Me.TimeLimitAfterFirstBoatMinutes)
                End If
                
                Return RetVal
            End Get
        End Property
        
        Private ReadOnly Property TimeLimitAfterFirstBoatMinutes() As Integer
            Get
                Dim arr() As String = Me.TimeLimit.Split("/")
                Dim ReturnValue As Integer = 30
                If (arr.Length = 2) Then
                    Integer.TryParse(arr(1), ReturnValue)
                End If
                Return ReturnValue
            End Get
        End Property
        
        Public ReadOnly Property TimeLimitCombined() As Date
            Get
                Dim TimeLimitRaceItself As Date = Me.TimeLimitRaceItself
                Dim TimeLimitFirstBoat As Date = Me.TimeLimitAfterFirstBoat
                
                If (Date.Compare(TimeLimitRaceItself, TimeLimitFirstBoat) > 0) Then
                    Return TimeLimitRaceItself
                Else
                    Return TimeLimitFirstBoat
                End If
            End Get
        End Property
        
        Private ReadOnly Property TimeLimitMinutes() As Integer
            Get
                Dim arr() As String = Me.TimeLimit.Split("/")
                Dim ReturnValue As Integer = 120
                If (arr.Length = 2) Then
                    Integer.TryParse(arr(0), ReturnValue)
                End If
                Return ReturnValue
            End Get
        End Property
        
        Private ReadOnly Property TimeLimitRaceItself() As Date
            Get
                Return StartTimeDate.AddMinutes(TimeLimitMinutes)
            End Get
        End Property
        
        Public Property WarningSignalMinutes() As Integer
            Get
                Dim RetVal As Integer = 5
                Dim arr() As String = Me.StartSequence.Split("/")
                If (arr.Length = 3) Then
                    Integer.TryParse(arr(0), RetVal)
                End If
                Return RetVal
            End Get
            Set(ByVal value As Integer)
                Dim arr() As String = Me.StartSequence.Split("/")
                If (arr.Length = 3) Then
                    Me.StartSequence = String.Format("{0}/{1}/{2}", value, arr(1), arr(2))
                Else
                    Me.StartSequence = "5/4/1"
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Get the wind direction from the string field.
        ''' </summary>
        Public ReadOnly Property WindDirection() As String
            Get
                Dim RetVal As String = "unk"
                If Not (Me.Wind.GetType Is GetType(DBNull)) Then
                    If Not String.IsNullOrEmpty(Me.Wind) Then
                        Dim arr() As String = Me.Wind.Split("/")
                        Dim Dir As Integer = 0
                        If (arr.Length = 2) OrElse (arr.Length = 3) Then
                            If Integer.TryParse(arr((arr.Length - 1)), Dir) Then
                                RetVal = Dir.ToString("000")
                            End If
                        End If
                    End If
                End If
                
                Return RetVal
            End Get
        End Property
        
        ''' <summary>
        ''' Get the approximate wind direction from the string field.
        ''' </summary>
        Public ReadOnly Property WindDirectionApprox() As String
            Get
                Dim RetVal As String = "unk"
                If Not (Me.Wind.GetType Is GetType(DBNull)) Then
                    If Not String.IsNullOrEmpty(Me.Wind) Then
                        Dim arr() As String = Me.Wind.Split("/")
                        Dim Dir As Integer = 0
                        If (arr.Length = 2) OrElse (arr.Length = 3) Then
                            If Integer.TryParse(arr((arr.Length - 1)), Dir) Then
                                RetVal = Dir.ToString("000")
                                
                                Select Case Dir
                                    Case 0 To 22
                                        RetVal = "N"
                                    Case 23 To 67
                                        RetVal = "NE"
                                    Case 68 To 112
                                        RetVal = "E"
                                    Case 113 To 157
                                        RetVal = "SE"
                                    Case 158 To 202
                                        RetVal = "S"
                                    Case 203 To 247
                                        RetVal = "SW"
                                    Case 248 To 292
                                        RetVal = "W"
                                    Case 293 To 337
                                        RetVal = "NW"
                                    Case 338 To 22
                                        RetVal = "N"
                                    Case 338 To 359
                                        RetVal = "N"
                                End Select
                            End If
                        End If
                    End If
                End If
                Return RetVal
            End Get
        End Property
        
        ''' <summary>
        ''' Gets the wind speed from the string field.
        ''' </summary>
        Public ReadOnly Property WindSpeed() As String
            Get
                Dim RetVal As String = "unk"
                If Not (Me.Wind.GetType Is GetType(DBNull)) Then
                    If Not String.IsNullOrEmpty(Me.Wind) Then
                        Dim arr() As String = Me.Wind.Split("/")
                        Dim lowkts As Integer
                        Dim highkts As Integer
                        If (arr.Length = 3) Then
                            If Integer.TryParse(arr(0), lowkts) Then
                                If Integer.TryParse(arr(1), highkts) Then
                                    RetVal = String.Format("{0:0} to {1:0} kts", lowkts, highkts)
                                End If
                            End If
                        End If
                    End If
                End If
                Return RetVal
            End Get
        End Property
        
        Private Class RacePointsBaseNumbers
            Private m_NumberInClass As Integer
            Private m_NumberInSeries As Integer
            Private m_MilliPointsForDNF As Integer
            Private m_NumberOfFinishers As Integer
            Private m_NumberCompeting As Integer
            Private m_NumberOfStarters As Integer
            Private ReadOnly m_rowRace As HRRDB.tblRacesRow
            Private ReadOnly m_ScoreBasis As Dictionary(Of Integer, HRRDB.tblScoreBasisRow)
            
            Public Sub New(ByVal thisRace As HRRDB.tblRacesRow)
                Me.m_rowRace = thisRace
                Me.m_ScoreBasis = New Dictionary(Of Integer, HRRDB.tblScoreBasisRow)
                Me.FindNumbers()
            End Sub
            
            Private Sub FindNumbers()
                '  Determine how many boats descend from the tblClass row for this series row.
                Dim boats = Me.m_rowRace.tblSeriesRow.tblClassesRow.GetBoatsInClass(HRRDB.tblBoatsDataTable.Enum_SortBoatsBy.None)
                
                m_NumberInClass = boats.Count
                
                '  Determine how many boats with results are included in the series.
                m_NumberInSeries = Me.m_rowRace.tblSeriesRow.GetNumberOfBoatsWithResultsInSeries
                
                '  Determine how many boats competed in this race.
                m_NumberCompeting = Me.m_rowRace.BoatsThatCompeted.Count
                
                '  Determine how many boats finished this race.
                Me.m_NumberOfFinishers = Me.m_rowRace.BoatsThatFinished.Count
                
                '  Determine how many boats started.
                Me.m_NumberOfStarters = Me.m_rowRace.BoatsThatStarted.Count
                
                '  Determine the value to be used for all DNF and RET boats.
                Dim ScoreBasisDataTable As HRRDB.tblScoreBasisDataTable = CType(Me.rowRace.Table.DataSet, HRRDB).tblScoreBasis
                For Each ScoreBasisRow As HRRDB.tblScoreBasisRow In ScoreBasisDataTable.Rows
                    If ScoreBasisRow.SeriesKey = Me.rowRace.SeriesKey Then
                        Me.m_ScoreBasis.Add(ScoreBasisRow.StatusKey, ScoreBasisRow)
                    End If
                Next
                Dim DNFRow As HRRDB.tblScoreBasisRow = Me.m_ScoreBasis(105)
                Dim ScoringSystem As RENDALORBase.ScoringSystem = Me.rowRace.tblSeriesRow.ScoringSystem_Typed
                Select Case DNFRow.ScoreBase_Typed
                    Case RENDALORBase.ScoreBase.Zero
                        '  Set to zero.
                        Me.m_MilliPointsForDNF = DNFRow.MilliPointsToAdd
                        
                    Case RENDALORBase.ScoreBase.Finishers
                        '  Set to score for a single boat.
                        M_MilliPointsForDNF = DNFRow.MilliPointsToAdd + HRRDB.tblRacesRow.ScoreSingleFinisher(NumberOfFinishers, ScoringSystem, NumberOfStarters)
                        
                    Case RENDALORBase.ScoreBase.Competitors
                        '  Set to score for a single boat.
                        M_MilliPointsForDNF = DNFRow.MilliPointsToAdd + HRRDB.tblRacesRow.ScoreSingleFinisher(NumberCompeting, ScoringSystem, NumberOfStarters)
                        
                    Case RENDALORBase.ScoreBase.InClass
                        '  Set to score for a single boat.
                        M_MilliPointsForDNF = DNFRow.MilliPointsToAdd + HRRDB.tblRacesRow.ScoreSingleFinisher(NumberInClass, ScoringSystem, NumberOfStarters)
                        
                    Case RENDALORBase.ScoreBase.InSeries
                        '  Set to score for a single boat.
                        M_MilliPointsForDNF = DNFRow.MilliPointsToAdd + HRRDB.tblRacesRow.ScoreSingleFinisher(NumberInSeries, ScoringSystem, NumberOfStarters)
                        
                    Case Else
                        '  Nothing to do.
                End Select
            End Sub
            
            Public ReadOnly Property NumberInClass() As Integer
                Get
                    Return Me.m_NumberInClass
                End Get
            End Property
            
            Public ReadOnly Property NumberInSeries() As Integer
                Get
                    Return Me.m_NumberInSeries
                End Get
            End Property
            
            Public ReadOnly Property NumberOfEntries() As Integer
                Get
                    If Me.rowRace.tblSeriesRow.IncludeDNCBoats Then
                        Return Me.NumberInClass
                    Else
                        Return Me.NumberInSeries
                    End If
                End Get
            End Property
            
            Public ReadOnly Property MilliPointsForDNF() As Integer
                'What is the value associated with DNF for unrecorded results
                Get
                    Return Me.m_MilliPointsForDNF
                End Get
            End Property
            
            Public ReadOnly Property NumberOfFinishers() As Integer
                Get
                    Return Me.m_NumberOfFinishers
                End Get
            End Property
            
            Public ReadOnly Property NumberCompeting() As Integer
                Get
                    Return Me.m_NumberCompeting
                End Get
            End Property
            
            Public ReadOnly Property NumberOfStarters() As Integer
                Get
                    Return Me.m_NumberOfStarters
                End Get
            End Property
            
            Public ReadOnly Property rowRace() As HRRDB.tblRacesRow
                Get
                    Return Me.m_rowRace
                End Get
            End Property
            
            Public ReadOnly Property ScoreBasis() As Dictionary(Of Integer, HRRDB.tblScoreBasisRow)
                Get
                    Return Me.m_ScoreBasis
                End Get
            End Property
        End Class
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblResults As tblResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblResults = CType(Me.Table,tblResultsDataTable)
        End Sub
        
        ''' <summary>
        ''' Is this boat the last to finish in the race.
        ''' </summary>
        ''' <remarks>
        ''' A useful detail to help the split rounding errors across the 
        ''' recorded corrected finish times.
        ''' </remarks>
        Private m_IsLastFinisher As Boolean
        
        ''' <summary>
        ''' Is this boat tied at the same sailing time.
        ''' </summary>
        ''' <remarks>
        ''' This is not saved as detail in the database but is computed when the
        ''' race is scored.
        ''' </remarks>
        Private m_IsTied As Boolean
        
        ''' <summary>
        ''' How many boats as a whole is this boat tied with.
        ''' </summary>
        Private m_NumberEqual As Integer
        
        ''' <summary>
        ''' What place does this result take in the race.
        ''' </summary>
        ''' <remarks>
        ''' This is not saved as detail in the database but is computed when the
        ''' race is scored.
        ''' </remarks>
        Private m_Place As Integer
        
    End Class
    
End Class
