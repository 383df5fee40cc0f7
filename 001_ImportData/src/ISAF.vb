' Imports one regatta's results XML into the HRRDB data set held by ISAF. Load_ISAFxml parses the
' text and runs four loaders in a fixed order. The single Event element becomes a class row and a
' series row. Each Boat becomes a boat row with a 1.0 handicap, each Race becomes a validated race
' in that series, and each RaceResult becomes a result linking a race to the boat's handicap. The
' series row is shared state that the boat loader updates with display flags. The boat and race
' lists returned by the earlier loaders are the lookup tables the result loader searches. Checked
' problems, such as a missing event title or an unmatched result, end the import with a
' RendalorException.
Imports System.Xml
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL


Public Class ISAF
    Implements IDisposable

    ''' <summary>
    ''' The data set every loader writes its rows into. ISAF owns it from construction on, because
    ''' Dispose disposes it too.
    ''' </summary>
    Private ReadOnly oHRRDB As RENDALOR.TALTETO.BL.HRRDB

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Disposes the HRRDB given to the constructor, so the caller must not use that object after
    ''' disposing this one. A Nothing reference is skipped.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso oHRRDB IsNot Nothing Then
            oHRRDB.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' This is not thread safe, but will be used by a class that locks the data before use
    ''' </summary>
    Public Sub New(ByVal thisHRRDB As RENDALOR.TALTETO.BL.HRRDB)
        ' Keeps the caller's instance, so rows added by the loaders appear in the caller's data
        ' set.
        oHRRDB = thisHRRDB
    End Sub

    ''' <summary>
    ''' Takes the date and time in the formats from the ISAF xml and returns a DateTime value object
    ''' </summary>
    ''' <param name="StartDate">format is YYYYMMDD</param>
    ''' <param name="StartTime">format is HHMMSS</param>
    ''' <returns>DateTime</returns>
    Private Shared Function GetTimeDateFromISAFformat(ByVal StartDate As String, ByVal StartTime As String) As DateTime
        ' Builds midnight of the start date, then adds the hours, minutes and seconds of the start
        ' time. A missing date, or a date of any length other than 8, throws before the time is
        ' looked at.
        Dim dtRaceStart As DateTime = Now
        'Load the date into the DateTime field
        If String.IsNullOrEmpty(StartDate) Then
            Throw New RendalorException("The start date for a race is missing.")
        ElseIf StartDate.Length = 8 Then
            ' The eight characters are split 4/2/2 into year, month and day. A group that fails to
            ' parse counts as 0.
            Dim Year As Integer
            Dim Month As Integer
            Dim Day As Integer
            Integer.TryParse(StartDate.Substring(0, 4), Year)
            Integer.TryParse(StartDate.Substring(4, 2), Month)
            Integer.TryParse(StartDate.Substring(6, 2), Day)
            dtRaceStart = DateSerial(Year, Month, Day)
        Else
            Throw New RendalorException("The start date for a race is in the wrong format - " & StartDate)
        End If
        ' Only the length is checked here. Each two-digit group is parsed separately, and a failed
        ' parse again gives 0.
        If StartTime.Length = 6 Then
            Dim Hour As Integer
            Dim Minute As Integer
            Dim Second As Integer
            Integer.TryParse(StartTime.Substring(0, 2), Hour)
            Integer.TryParse(StartTime.Substring(2, 2), Minute)
            Integer.TryParse(StartTime.Substring(4, 2), Second)
            ' Example: StartTime "143210" adds 14 hours, 32 minutes and 10 seconds to midnight of
            ' the start date.
            Return dtRaceStart.AddHours(Hour).AddMinutes(Minute).AddSeconds(Second)
        Else
            Throw New RendalorException("The start time for a race is in the wrong format - " & StartTime)
        End If
    End Function


    Private Function LoadBoatTable(ByVal docEvent As XmlDocument, ByVal theseTeams As XmlNodeList, ByVal thesePeople As XmlNodeList, ByVal rowSeries As tblSeriesRow) As List(Of tblBoatsRow)
        ' Builds one boat row for each Boat element anywhere in the document and returns them in
        ' document order for LoadResultsTable to search. A boat is tied to the Team whose TeamID
        ' equals its BoatID. A boat with no matching team still gets a row, but it gets no
        ' ISAF_BoatID, so no result can find it.
        Dim rtnList As New List(Of tblBoatsRow)
        'Get all the boats.
        Dim BoatList = docEvent.GetElementsByTagName("Boat")
        If BoatList.Count > 0 Then
            'Add the boats to the DB
            For Each nodeBoat As XmlNode In BoatList
                Dim rowBoat As tblBoatsRow
                rowBoat = oHRRDB.tblBoats.NewtblBoatsRow
                ' One named boat is enough to switch on ShowBoatName for the whole series.
                If nodeBoat.Attributes("BoatName") IsNot Nothing AndAlso Not String.IsNullOrEmpty(nodeBoat.Attributes("BoatName").Value) Then
                    rowBoat.Name = nodeBoat.Attributes("BoatName").Value
                    rowSeries.ShowBoatName = True
                End If
                rowBoat.SailText = nodeBoat.Attributes("SailNumber").Value
                'Find the associated team
                For Each nodeTeam As XmlNode In theseTeams
                    If nodeTeam.Attributes("TeamID") Is Nothing Then
                        Throw New RendalorException("There is a team with no TeamID")
                    End If
                    ' The match is an exact, case-sensitive comparison of the team's TeamID with
                    ' the boat's BoatID.
                    If String.Compare(nodeTeam.Attributes("TeamID").Value, nodeBoat.Attributes("BoatID").Value) = 0 Then
                        'Find the helm and crew names
                        Dim HelmID As String = String.Empty
                        Dim CrewID As String = String.Empty
                        If nodeTeam.HasChildNodes Then
                            For Each nodePerson As XmlNode In nodeTeam.ChildNodes
                                If String.Compare(nodePerson.Name, "Crew") = 0 Then
                                    If Not String.IsNullOrEmpty(nodePerson.Attributes("PersonID").Value) Then
                                        ' Short and long position codes are both accepted, and
                                        ' other positions are ignored. If a team lists several
                                        ' skippers or several crew, the last one listed wins.
                                        Select Case nodePerson.Attributes("Position").Value
                                            Case "S", "Skipper"
                                                HelmID = nodePerson.Attributes("PersonID").Value
                                                rowSeries.ShowHelmName = True
                                            Case "C", "Crew"
                                                CrewID = nodePerson.Attributes("PersonID").Value
                                                rowSeries.ShowCrewName = True
                                        End Select
                                    End If
                                End If
                            Next
                        End If
                        ' HelmID or CrewID stays empty when the team lists none. Because of the
                        ' ElseIf, a person matching both IDs fills only Helm. Names are written as
                        ' the given name, a space, then the family name.
                        For Each nodePerson As XmlNode In thesePeople
                            If String.Compare(nodePerson.Attributes("PersonID").Value, HelmID) = 0 Then
                                rowBoat.Helm = String.Format("{0} {1}", nodePerson.Attributes("GivenName").Value, nodePerson.Attributes("FamilyName").Value)
                            ElseIf String.Compare(nodePerson.Attributes("PersonID").Value, CrewID) = 0 Then
                                rowBoat.Crew = String.Format("{0} {1}", nodePerson.Attributes("GivenName").Value, nodePerson.Attributes("FamilyName").Value)
                            End If
                        Next
                        ' LoadResultsTable finds the boat for each result by this ID.
                        rowBoat.ISAF_BoatID = nodeTeam.Attributes("TeamID").Value
                    End If
                Next
                ' The boat row is added before LoadHandicapTable reads its BoatKey.
                oHRRDB.tblBoats.Rows.Add(rowBoat)
                rtnList.Add(rowBoat)
                LoadHandicapTable(rowBoat, rowSeries)
            Next
        End If
        Return rtnList
    End Function

    Private Function LoadClassAndSeriesTables(ByVal docEvent As XmlDocument) As tblSeriesRow
        ' Exactly one Event element is required. Its Title must split on '-' into exactly two
        ' parts: "Dinghy - Spring Series" gives class "Dinghy" and series "Spring Series", while a
        ' title with no hyphen or with two hyphens throws.
        Dim rtnSeries As tblSeriesRow
        'Get the event
        Dim EventList = docEvent.GetElementsByTagName("Event")
        If EventList.Count = 1 Then
            Dim EventName = EventList(0).Attributes("Title").Value
            'Split the title into class and series
            If EventName.Split("-"c).Length = 2 Then
                'create a class row
                Dim rowClass As tblClassesRow
                rowClass = oHRRDB.tblClasses.NewtblClassesRow
                rowClass.Name = Trim(EventName.Split("-"c)(0))
                ' Imported classes use a plain time-correction factor, and every boat gets a 1.0
                ' handicap in LoadHandicapTable, so the finish order stays the rank order.
                rowClass.HcapType_Typed = RENDALORBase.HcapTypes.TCF
                ' The class row is added before GetNewSeries is called on it.
                oHRRDB.tblClasses.AddtblClassesRow(rowClass)
                'create and add a new series.
                rtnSeries = rowClass.GetNewSeries
                rtnSeries.Name = Trim(EventName.Split("-"c)(1))
                ' These are the display defaults every imported series starts with. LoadBoatTable
                ' may later switch on the boat, helm and crew name flags.
                rtnSeries.ShowFullSailText = True
                rtnSeries.IncludeDNCBoats = True
            Else
                Throw New RendalorException("The event title sent to the HRRDB constructor is not in the form 'Class - Series'.")
            End If
        ElseIf EventList.Count < 1 Then
            Throw New RendalorException("Failed to find the event title in the xml sent to HRRDB constructor.")
        Else
            Throw New RendalorException("There is more than one event listed in the xml sent to the HRRDB constructor.")
        End If
        Return rtnSeries
    End Function

    ''' <summary>
    ''' Creates one validated race per Race element in document order. Missing start date or time
    ''' attributes stop the import.
    ''' </summary>
    Private Function LoadRaceTable(ByVal docEvent As XmlDocument, ByVal rowSeries As tblSeriesRow) As List(Of tblRacesRow)
        ' Each race is linked by SeriesKey to the series just created and keeps its RaceID so
        ' results can find it. A document with no Race elements returns an empty list.
        Dim rtnList As New List(Of tblRacesRow)
        'Get all the races.
        Dim RaceList = docEvent.GetElementsByTagName("Race")
        If RaceList.Count > 0 Then
            'Add the races to the DB
            For Each node As XmlNode In RaceList
                Dim rowRace As tblRacesRow
                rowRace = oHRRDB.tblRaces.NewtblRacesRow
                rowRace.SeriesKey = rowSeries.SeriesKey
                rowRace.ISAF_RaceID = node.Attributes("RaceID").Value
                rowRace.Status_Typed = RENDALORBase.RaceStatus.Validated
                rowRace.StartTimeDate = GetTimeDateFromISAFformat(node.Attributes("RaceStartDate").Value, node.Attributes("RaceStartTime").Value)
                oHRRDB.tblRaces.Rows.Add(rowRace)
                rtnList.Add(rowRace)
            Next
        End If
        Return rtnList
    End Function

    Private Function LoadResultsTable(ByVal docEvent As XmlDocument, ByVal RaceList As List(Of tblRacesRow), ByVal BoatList As List(Of tblBoatsRow)) As List(Of tblResultsRow)
        ' Turns each RaceResult into a result row. The race is found by RaceID among the races
        ' just loaded, and the boat by TeamID among the boats just loaded. Results naming a race
        ' or team that is not in this document throw. Both searches walk the whole list, so with
        ' duplicate IDs the last match wins.
        Dim rtnList As New List(Of tblResultsRow)
        'Get all the results.
        Dim ResultList = docEvent.GetElementsByTagName("RaceResult")
        If ResultList.Count > 0 Then
            'Add the results to the DB
            For Each nodeResult As XmlNode In ResultList
                If nodeResult.Attributes("TeamID") Is Nothing Then
                    Throw New RendalorException("There is a result without a TeamID.")
                End If
                If nodeResult.Attributes("RaceID") Is Nothing Then
                    Throw New RendalorException("There is a result without a RaceID.")
                End If
                Dim rowRace As tblRacesRow = Nothing
                Dim RaceISAFID As String = nodeResult.Attributes("RaceID").Value
                For Each nodeRace In RaceList
                    If String.Compare(nodeRace.ISAF_RaceID, RaceISAFID) = 0 Then
                        rowRace = nodeRace
                    End If
                Next
                Dim rowBoat As tblBoatsRow = Nothing
                Dim BoatISAFID As String = nodeResult.Attributes("TeamID").Value
                For Each nodeBoat In BoatList
                    If String.Compare(nodeBoat.ISAF_BoatID, BoatISAFID) = 0 Then
                        rowBoat = nodeBoat
                    End If
                Next
                If rowRace Is Nothing Then
                    Throw New RendalorException("The race for one of the results could not be identified.")
                End If
                If rowBoat Is Nothing Then
                    Throw New RendalorException("The boat for one of the results could not be identified.")
                End If
                Dim rowResult As tblResultsRow
                rowResult = oHRRDB.tblResults.NewtblResultsRow
                rowResult.RaceKey = rowRace.RaceKey
                ' LoadHandicapTable gave every boat one handicap row, valid from Date.MinValue,
                ' which is earlier than any race start.
                rowResult.HcapKey = rowBoat.GetHcapForRace(rowRace).HcapKey
                'Finish time and Status
                Dim TimeInMinutesInString As String = nodeResult.Attributes("RaceRank").Value
                Dim TimeInMinutesInt As Integer = 0
                Integer.TryParse(TimeInMinutesInString, TimeInMinutesInt)
                If TimeInMinutesInt < 0 Then
                    TimeInMinutesInt = 0
                End If
                rowResult.FinishTime = rowRace.StartTimeDate.AddMinutes(TimeInMinutesInt)
                'get the status
                Try
                    If nodeResult.Attributes("ScoreCode") Is Nothing Then
                        rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.OK
                    Else
                        Dim TheCode = nodeResult.Attributes("ScoreCode").Value
                        If String.IsNullOrEmpty(TheCode) Then
                            rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.OK
                        Else
                            Select Case UCase(TheCode)
                                Case "ZFP"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.ZFP
                                Case "SCP"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.SCP
                                Case "XPA"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.XPA
                                Case "PTP"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTP
                                Case "PTA"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.PTA
                                Case "DPI"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.DPI
                                Case "DNS" ' dns
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.DNS
                                Case "OCS"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.OCS
                                Case "BFD"    ' BFD start
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.BFD
                                Case "UFD"  ' UFD start
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.UFD
                                Case "DNF" 'dnf
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.DNF
                                Case "RET", "RAF"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.RET
                                Case "DSQ"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.DSQ
                                Case "DNE"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.DNE
                                Case "FNE"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.FNE
                                Case "DGM"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.DGM
                                Case "RDA"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.RDA
                                Case "RDG"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.RDG
                                Case "DNC"
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.DNC
                                Case Else
                                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.OK
                            End Select
                        End If
                    End If
                Catch ex As Exception
                    rowResult.Status64 = RENDALOR.TALTETO.BL.RENDALORBase.ResultStatus.OK
                End Try
                oHRRDB.tblResults.Rows.Add(rowResult)
                rtnList.Add(rowResult)
            Next
        End If
        Return rtnList
    End Function

    Public Sub Load_ISAFxml(ByVal ISAFxml As String)
        ' With XmlResolver set to Nothing, no external DTDs or entities are fetched while parsing.
        Dim docEvent As New XmlDocument
        docEvent.XmlResolver = Nothing
        docEvent.LoadXml(ISAFxml)
        ' The Team and Person lists are taken once from the whole document and shared by every
        ' boat. The loaders must run in the order below: boats need the series for its class key
        ' and display flags, and results need the race and boat lists returned before them.
        Dim TeamList = docEvent.GetElementsByTagName("Team")
        Dim PersonList = docEvent.GetElementsByTagName("Person")

        'load the class and series tables
        Dim rowSeries = LoadClassAndSeriesTables(docEvent)

        'load the boats
        Dim BoatList = LoadBoatTable(docEvent, TeamList, PersonList, rowSeries)

        'load the races
        Dim RaceList = LoadRaceTable(docEvent, rowSeries)

        'load the results
        LoadResultsTable(docEvent, RaceList, BoatList)
    End Sub

    Public Sub Load_xmlDiscards(ByVal SeriesKey As Integer, ByVal Discardxml As String)
        ' Nothing happens when no series has this key.
        Dim rowSeries = oHRRDB.tblSeries.FindBySeriesKey(SeriesKey)
        If rowSeries IsNot Nothing Then
            'Load the discards
            Dim docEvent As New XmlDocument
            docEvent.XmlResolver = Nothing
            docEvent.LoadXml(Discardxml)
            rowSeries.GetDiscardsForSeriesSorted()
        End If
    End Sub

    Public Sub Load_xmlScoring(ByVal SeriesKey As Integer, ByVal Scoringxml As String)
        Dim rowSeries = oHRRDB.tblSeries.FindBySeriesKey(SeriesKey)
        If rowSeries IsNot Nothing Then
            'Load the score bases
            Dim docEvent As New XmlDocument
            docEvent.XmlResolver = Nothing
            docEvent.LoadXml(Scoringxml)
            rowSeries.GetScoreBasesForSeriesSorted()
        End If
    End Sub

    ''' <summary>
    ''' Gives the boat a single handicap of 1.0 in the series' class, valid from Date.MinValue so it
    ''' covers every race date. As a time-correction factor, 1.0 leaves elapsed time unchanged.
    ''' </summary>
    Private Sub LoadHandicapTable(ByVal rowBoat As tblBoatsRow, ByVal rowSeries As tblSeriesRow)
        Dim rowHcap As tblHcapsRow
        rowHcap = oHRRDB.tblHcaps.NewtblHcapsRow
        rowHcap.BoatKey = rowBoat.BoatKey
        rowHcap.ClassKey = rowSeries.ClassKey
        rowHcap.ValidDateTime = Date.MinValue
        rowHcap.Handicap = 1.0
        oHRRDB.tblHcaps.Rows.Add(rowHcap)
    End Sub

End Class
