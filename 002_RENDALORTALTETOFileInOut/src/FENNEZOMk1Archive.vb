Imports RENDALOR.TALTETO.BL
Imports System.IO
Imports System.Xml

''' <summary>
''' The RENDALOR Mk.1 archive (.fennezo): a first line holding "Version n.nn", then the Mk.1
''' tables (Mk1DB) as XML. MakeMk1Archive fills the Mk.1 tables from the HRRDB and returns the
''' whole text, which the caller writes as ASCII; Open reads such a file back into the HRRDB.
''' </summary>
''' <remarks>
''' What Mk.1 has no column for is not kept: the boat's phone number and configuration category,
''' the race weights and other Mk.2-only race, series and result settings. Mk.2 keys are kept as
''' the Mk.1 keys (a handicap's HcapKey is the Mk.1 BoatInClassKey).
''' </remarks>
Public Class FENNEZOMk1Archive
    ''' <summary>The last Mk.1 release. The first line must hold no other number before it.</summary>
    Private Const Mk1Version As String = "8.11"

    ' Mk.1 stores the configuration as numbers: the index of BoatConfiguration's word in these
    ' lists. Keels, Engines, Rig and Spinnaker follow the RENDALORBase enums; the entries after
    ' them are the words with no enum member.
    Private Shared ReadOnly Mk1Keels() As String = {"Fin", "Drop", "Twin", "Triple", "Centreboard", "None"}
    ''' <summary>
    ''' Only the position of each word matters to Mk.1. An engine of "OB" is stored as 4 and read
    ''' back as "OB" by Mk1Word, so moving or inserting an entry changes what every number already
    ''' written means.
    ''' </summary>
    Private Shared ReadOnly Mk1Engines() As String = {"None", "IBF", "IB2", "IB3", "OB"}
    ''' <summary>
    ''' "Unknown" sits at index 0. FillMk1DB writes a rig number only when it is above 0, and
    ''' reading a rig of 0 back gives "Unknown" again.
    ''' </summary>
    Private Shared ReadOnly Mk1Rigs() As String = {"Unknown", "Una", "Sloop", "More"}
    Private Shared ReadOnly Mk1Spinnakers() As String = {"None", "Conventional", "Asymmetric", "Either"}

    ' Statuses whose supplement is a percentage, held in the Mk.1 ZFPpercent column. Any other
    ' supplement is split as RDG keeps it: the low 8 bits in RDGType, the rest in RDGPlace.
    Private Shared ReadOnly PercentStatuses() As RENDALORBase.ResultStatus = {RENDALORBase.ResultStatus.ZFP, RENDALORBase.ResultStatus.SCP, RENDALORBase.ResultStatus.XPA}

    ''' <summary>
    ''' Both directions work on this one dataset: MakeMk1Archive only reads it, while Open clears
    ''' and refills it.
    ''' </summary>
    Private ReadOnly oHRRDB As HRRDB

    Sub New(ByVal ThisHRRDB As HRRDB)
        oHRRDB = ThisHRRDB
    End Sub

    ''' <summary>
    ''' Returns the whole Mk.1 archive text. Characters outside ASCII are written as XML character
    ''' references, so the ASCII file keeps them.
    ''' </summary>
    Public Function MakeMk1Archive() As String
        ' Each call fills a fresh Mk1DB from the HRRDB and disposes of it at the end, so nothing
        ' from one archive carries into the next.
        Using oMk1DB As New Mk1DB
            FillMk1DB(oMk1DB)
            Dim oSettings As New XmlWriterSettings With {.Encoding = System.Text.Encoding.ASCII, .Indent = True}
            Using oStream As New MemoryStream
                Using oWriter As XmlWriter = XmlWriter.Create(oStream, oSettings)
                    ' IgnoreSchema writes the rows without an inline schema. Open reads with the
                    ' same mode, so the Mk1DB's own typed schema decides which elements are taken.
                    oMk1DB.WriteXml(oWriter, XmlWriteMode.IgnoreSchema)
                End Using
                ' The writer is disposed just before this line, which flushes all its output into
                ' the stream. Calling ToArray any earlier could cut the XML short.
                Return String.Format("RENDALOR's Race Results Version {0}{1}{2}", Mk1Version, vbCrLf,
                                     System.Text.Encoding.ASCII.GetString(oStream.ToArray))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Reads a Mk.1 archive, from its first line on, into the HRRDB. Returns "" on success,
    ''' otherwise an error message, and the HRRDB is then left empty.
    ''' </summary>
    Public Function Open(ByVal sr As StreamReader, ByVal AppVersion As Decimal) As String
        ' Every failure, from parsing the XML to filling the tables, ends in the Catch, which
        ' empties the HRRDB. The dataset is therefore left either fully loaded or empty, never
        ' half filled.
        Try
            '--- The version line, already read and checked by the caller
            sr.ReadLine()
            Using oMk1DB As New Mk1DB
                ' The whole XML is parsed into a separate Mk1DB before anything in the HRRDB is
                ' cleared. With IgnoreSchema, elements that Mk1DB's schema does not define are
                ' skipped rather than added as new columns.
                oMk1DB.ReadXml(sr, XmlReadMode.IgnoreSchema)

                ' Clearing first lets the Mk.1 keys be added as they stand, without clashing with
                ' keys of whatever data was open before.
                oHRRDB.Clear()
                ' Events stay off for the whole fill, including CheckDefaultScoreBase, and are
                ' turned on again before AcceptChanges. The Catch also turns them on, so a failed
                ' open does not leave them off.
                oHRRDB.AllowEventsToBeRaised = False
                FillHRRDB(oMk1DB)
                oHRRDB.tblDefaultScoreBase.CheckDefaultScoreBase()
                oHRRDB.AllowEventsToBeRaised = True
                ' AcceptChanges puts every loaded row in the Unchanged state, so the opened data
                ' starts with no pending changes.
                oHRRDB.AcceptChanges()
            End Using
            Return String.Empty
        Catch ex As Exception
            oHRRDB.Clear()
            oHRRDB.AllowEventsToBeRaised = True
            ' The message carries the version the caller passed in, plus the exception's type and
            ' text. By this point the HRRDB has already been cleared.
            Return String.Format("Error reading Mk.1 archive (version {0}) {1} {2}", AppVersion, ex.GetType, ex.Message)
        End Try
    End Function

#Region "HRRDB to Mk.1"
    ''' <summary>
    ''' Parents are written before the rows that point at them, because the later loops look up
    ''' series and races by key in the Mk1DB. Select() with no filter returns only rows that are not
    ''' deleted, so a row deleted in the HRRDB is not written.
    ''' </summary>
    Private Sub FillMk1DB(ByVal oMk1DB As Mk1DB)
        For Each oClass As HRRDB.tblClassesRow In oHRRDB.tblClasses.Select()
            Dim oRow As Mk1DB.tblClassesRow = oMk1DB.tblClasses.NewtblClassesRow
            oRow.ClassKey = oClass.ClassKey
            ' Fit cuts each text to the Mk.1 column's MaxLength, so the value fits the column it
            ' is written to.
            oRow.ClassFlag = Fit(oClass.Flag, oMk1DB.tblClasses.ClassFlagColumn)
            oRow.ClassName = Fit(oClass.Name, oMk1DB.tblClasses.ClassNameColumn)
            oRow.HandicapKey = oClass.HcapTypeKey
            oRow.Selected = oClass.Selected
            ' The racing-class ID goes out as text in Spare1, and MultiHandicaps as text in
            ' Spare2. FillHRRDB turns both back into numbers with CInt.
            If Not oClass.IsRacingClassIDNull Then oRow.Spare1 = CStr(oClass.RacingClassID)
            oRow.Spare2 = CStr(oClass.MultiHandicaps)
            oRow.ClassNotes = oClass.Notes
            oMk1DB.tblClasses.AddtblClassesRow(oRow)
        Next

        For Each oBoat As HRRDB.tblBoatsRow In oHRRDB.tblBoats.Select()
            Dim oRow As Mk1DB.tblBoatsRow = oMk1DB.tblBoats.NewtblBoatsRow
            With oMk1DB.tblBoats
                oRow.BoatKey = oBoat.BoatKey
                oRow.SailText = Fit(oBoat.SailText, .SailTextColumn)
                oRow.BoatName = Fit(oBoat.Name, .BoatNameColumn)
                oRow.BoatOwner = Fit(oBoat.Owner, .BoatOwnerColumn)
                oRow.BoatHelm = Fit(oBoat.Helm, .BoatHelmColumn)
                oRow.BoatCrew = Fit(oBoat.Crew, .BoatCrewColumn)
                oRow.BoatClub = Fit(oBoat.Club, .BoatClubColumn)
                oRow.BoatType = Fit(oBoat.Type, .BoatTypeColumn)
                ' Mk.1 numbers boats by tally; the bow number's text goes in Spare2 as well.
                Dim nTally As Integer
                ' A bow number of "12" also sets Tally to 12. "12A" does not parse, so Tally stays
                ' unset and only Spare2 holds it; FillHRRDB reads Spare2 before the tally.
                If Integer.TryParse(oBoat.BowNumber, nTally) Then oRow.Tally = nTally
                oRow.Spare2 = Fit(oBoat.BowNumber, .Spare2Column)
                oRow.SailNumber = oBoat.SailNumber
                oRow.SelectionFlags = Fit(oBoat.SelectionFlags, .SelectionFlagsColumn)
                oRow.BoatNotes = oBoat.Notes
                oRow.Selected = oBoat.Selected
                oRow.YR2TypeNumber = oBoat.YR2TypeNumber
                oRow.YR2Details = Fit(oBoat.YR2Details, .YR2DetailsColumn)
                oRow.YR2PN = oBoat.YR2PN
                oRow.Email = Fit(oBoat.Email, .EmailColumn)
            End With
            ' The configuration's fields are the words BoatConfiguration writes: keel, engine, rig,
            ' spinnaker, persons and category; "-" or "Unknown" has no Mk.1 number.
            Dim sConfig() As String = (oBoat.Config & "/////").Split("/"c).Select(Function(s) s.Trim).ToArray
            ' The five appended slashes make the split yield at least six fields even for an empty
            ' or short Config. For example, "Fin/OB" gives "Fin", "OB" and empty fields; an empty
            ' field matches no word, so its Mk.1 column stays unset. "Fin" is stored as Keel 0.
            If Array.IndexOf(Mk1Keels, sConfig(0)) >= 0 Then oRow.Keel = Array.IndexOf(Mk1Keels, sConfig(0))
            If Array.IndexOf(Mk1Engines, sConfig(1)) >= 0 Then oRow.Engine = Array.IndexOf(Mk1Engines, sConfig(1))
            ' The rig test is > 0, not >= 0, because index 0 is "Unknown". An unknown rig
            ' therefore leaves the column unset.
            If Array.IndexOf(Mk1Rigs, sConfig(2)) > 0 Then oRow.Rig = Array.IndexOf(Mk1Rigs, sConfig(2))
            If Array.IndexOf(Mk1Spinnakers, sConfig(3)) >= 0 Then oRow.Spin = Array.IndexOf(Mk1Spinnakers, sConfig(3))
            Dim nPersons As Integer
            ' The category, the sixth field, is not written. A persons field that is not a whole
            ' number leaves the column unset.
            If Integer.TryParse(sConfig(4), nPersons) Then oRow.Persons = nPersons
            oMk1DB.tblBoats.AddtblBoatsRow(oRow)
        Next

        For Each oHcap As HRRDB.tblHcapsRow In oHRRDB.tblHcaps.Select()
            Dim oRow As Mk1DB.tblBoatsInClassesRow = oMk1DB.tblBoatsInClasses.NewtblBoatsInClassesRow
            ' The handicap key becomes the Mk.1 BoatInClassKey. Each result below writes its
            ' HcapKey into the same column, so results still point at their handicap rows.
            oRow.BoatInClassKey = oHcap.HcapKey
            oRow.BoatKey = oHcap.BoatKey
            oRow.ClassKey = oHcap.ClassKey
            oRow.Handicap = oHcap.Handicap
            oRow.DateValid = oHcap.ValidDateTime
            oRow.HcapNotes = oHcap.Notes
            oMk1DB.tblBoatsInClasses.AddtblBoatsInClassesRow(oRow)
        Next

        For Each oSeries As HRRDB.tblSeriesRow In oHRRDB.tblSeries.Select()
            Dim oRow As Mk1DB.tblSeriesRow = oMk1DB.tblSeries.NewtblSeriesRow
            oRow.SeriesKey = oSeries.SeriesKey
            oRow.SeriesName = Fit(oSeries.Name, oMk1DB.tblSeries.SeriesNameColumn)
            oRow.ClassKey = oSeries.ClassKey
            ' "LP" and "BP" by name; scoring systems with longer names by number.
            Dim sScoring As String = [Enum].GetName(GetType(RENDALORBase.ScoringSystem), oSeries.ScoringSystem)
            ' Enum.GetName returns Nothing for a value with no member. In that case, as for a name
            ' longer than the column, the number's text is stored instead; FillHRRDB's Enum.Parse
            ' accepts either form.
            If sScoring Is Nothing OrElse sScoring.Length > oMk1DB.tblSeries.ScoringSystemColumn.MaxLength Then sScoring = CStr(oSeries.ScoringSystem)
            oRow.ScoringSystem = sScoring
            oRow.TrophyName = Fit(oSeries.TrophyName, oMk1DB.tblSeries.TrophyNameColumn)
            oRow.SeriesNotes = oSeries.Notes
            oRow.SeriesSwitches = oSeries.SeriesSwitches
            ' The switches are written twice: whole in SeriesSwitches, and as the three Mk.1
            ' yes/no columns. On reading, SeriesSwitches wins when present, and the yes/no columns
            ' are used only without it.
            oRow.AvLapRacingYN = (oSeries.SeriesSwitches And RENDALORBase.SeriesSwitches.AvLapRacing) <> 0
            oRow.HcapCanVaryYN = (oSeries.SeriesSwitches And RENDALORBase.SeriesSwitches.HcapCanVary) <> 0
            oRow.TandemYN = (oSeries.SeriesSwitches And RENDALORBase.SeriesSwitches.Tandem) <> 0
            oRow.PointsUpTodateYN = False
            oRow.LastUpdated = oSeries.LastUpdated
            ' Mk.1 keeps one start sequence per series: the first race's.
            Dim oFirstRace As HRRDB.tblRacesRow = oSeries.GettblRacesRows.Where(Function(r) r.RowState <> DataRowState.Deleted).
                OrderBy(Function(r) r.StartTimeDate).FirstOrDefault
            ' A series with no race that is not deleted leaves FirstRace and the three signals
            ' unset.
            If oFirstRace IsNot Nothing Then
                oRow.FirstRace = oFirstRace.StartTimeDate
                Dim sSequence() As String = oFirstRace.StartSequence.Split("/"c)
                Dim nSignal As Short
                ' The sequence is stored only when it has exactly three parts that each parse as a
                ' Short: "5/4/1" gives warning 5, preparatory up 4 and preparatory down 1. On
                ' reading, every race of the series takes this one sequence.
                If sSequence.Length = 3 AndAlso sSequence.All(Function(s) Short.TryParse(s, nSignal)) Then
                    oRow.WarningSignal = Short.Parse(sSequence(0))
                    oRow.PreparatoryUp = Short.Parse(sSequence(1))
                    oRow.PreparatoryDown = Short.Parse(sSequence(2))
                End If
            End If
            oMk1DB.tblSeries.AddtblSeriesRow(oRow)
        Next

        For Each oRace As HRRDB.tblRacesRow In oHRRDB.tblRaces.Select()
            Dim oRow As Mk1DB.tblRacesRow = oMk1DB.tblRaces.NewtblRacesRow
            oRow.RaceKey = oRace.RaceKey
            oRow.SeriesKey = oRace.SeriesKey
            oRow.StartTimeDate = oRace.StartTimeDate
            oRow.RaceStatus = oRace.Status
            oRow.RaceSwitches = oRace.RaceSwitches
            ' As for series, the race switches go out whole and as three Boolean columns.
            ' FillHRRDB uses RaceSwitches and rebuilds from the Booleans only when it is null.
            oRow.InPlay = (oRace.RaceSwitches And RENDALORBase.RaceSwitches.InPlay) <> 0
            oRow.PursuitRaceYN = (oRace.RaceSwitches And RENDALORBase.RaceSwitches.IsPursuit) <> 0
            oRow.KeepRegardlessYN = (oRace.RaceSwitches And RENDALORBase.RaceSwitches.NonExcludable) <> 0
            oRow.PointsUpToDateYN = False
            ' ROName and Notes are optional in the HRRDB, so they are copied only when present;
            ' otherwise the Mk.1 columns stay null.
            If Not oRace.IsRONameNull Then oRow.ROName = Fit(oRace.ROName, oMk1DB.tblRaces.RONameColumn)
            If Not oRace.IsNotesNull Then oRow.RaceNotes = oRace.Notes
            oRow.RaceName = Fit(oRace.Name, oMk1DB.tblRaces.RaceNameColumn)
            oRow.AboutToFinishTime = oRace.AboutToFinishTime
            oMk1DB.tblRaces.AddtblRacesRow(oRow)
        Next

        ' Results are numbered afresh from 1 in table order. No HRRDB result key is written, and
        ' FillHRRDB sets none on the new rows.
        Dim nResultsKey As Integer = 0
        For Each oResult As HRRDB.tblResultsRow In oHRRDB.tblResults.Select()
            Dim oRow As Mk1DB.tblResultsRow = oMk1DB.tblResults.NewtblResultsRow
            nResultsKey += 1
            oRow.ResultsKey = nResultsKey
            oRow.RaceKey = oResult.RaceKey
            oRow.BoatInClassKey = oResult.HcapKey
            oRow.FinishTime = oResult.FinishTime
            oRow.NumberOfLaps = oResult.NumberOfLaps
            ' Points are held in thousandths. MilliPoints 2500 is written as 2.5 and read back as
            ' Round(2.5 × 1000) = 2500.
            oRow.Points = oResult.MilliPoints / 1000.0
            oRow.StatusKey = RENDALORBase.ExtractStatus_Typed(oResult.Status64)
            Dim nSupplement As Integer = RENDALORBase.ExtractStatusSupplement(oResult.Status64)
            ' For ZFP, SCP and XPA the supplement is the percentage. For any other status, a
            ' supplement of 773 is split into RDGType 773 And 255 = 5 and RDGPlace 773 >> 8 = 3;
            ' FillHRRDB joins them back as (3 << 8) Or 5 = 773. A zero supplement writes neither
            ' column.
            If PercentStatuses.Contains(RENDALORBase.ExtractStatus_Typed(oResult.Status64)) Then
                oRow.ZFPpercent = CShort(nSupplement)
            ElseIf nSupplement <> 0 Then
                oRow.RDGType = nSupplement And 255
                oRow.RDGPlace = nSupplement >> 8
            End If
            oRow.ResultNotes = oResult.Notes
            oMk1DB.tblResults.AddtblResultsRow(oRow)
        Next

        ' Mk.1 keeps whole points to add, so MilliPointsToAdd 1400 goes out as 1 and comes back as
        ' 1000. The generated Add method takes the parent series row, found by key among the
        ' series already written above.
        For Each oScoreBasis As HRRDB.tblScoreBasisRow In oHRRDB.tblScoreBasis.Select()
            ' Mk.1 adds whole points.
            oMk1DB.tblScoreBasis.AddtblScoreBasisRow(oScoreBasis.StatusKey, oMk1DB.tblSeries.FindBySeriesKey(oScoreBasis.SeriesKey),
                                                     oScoreBasis.ScoreBase, CShort(Math.Round(oScoreBasis.MilliPointsToAdd / 1000.0)))
        Next

        For Each oLink As HRRDB.tblTandemRaceLinksRow In oHRRDB.tblTandemRaceLinks.Select()
            ' The link takes the real race's row from the Mk1DB, so it relies on the races loop
            ' above having already added that race.
            oMk1DB.tblTandem_RaceLinks.AddtblTandem_RaceLinksRow(oLink.TandemRaceKey, oMk1DB.tblRaces.FindByRaceKey(oLink.RealRaceKey))
        Next

        For Each oDiscard As HRRDB.tblDiscardsBySeriesRow In oHRRDB.tblDiscardsBySeries.Select()
            oMk1DB.tblDiscardsBySeries.AddtblDiscardsBySeriesRow(oMk1DB.tblSeries.FindBySeriesKey(oDiscard.SeriesKey), oDiscard.RacesSailed, oDiscard.RacesToCount)
        Next

        For Each oDiscard As HRRDB.tblDefaultDiscardsRow In oHRRDB.tblDefaultDiscards.Select()
            oMk1DB.tblDiscardsDefault.AddtblDiscardsDefaultRow(oDiscard.RacesSailed, oDiscard.RacesToCount)
        Next

        For Each oSelection As HRRDB.tblSelectionsRow In oHRRDB.tblSelections.Select()
            Dim oRow As Mk1DB.tblSelectionsRow = oMk1DB.tblSelections.NewtblSelectionsRow
            oRow.SelFlag = oSelection.SelFlag
            If Not oSelection.IsSelMeaningNull Then oRow.SelMeaning = Fit(oSelection.SelMeaning, oMk1DB.tblSelections.SelMeaningColumn)
            oMk1DB.tblSelections.AddtblSelectionsRow(oRow)
        Next
    End Sub

    ''' <summary>
    ''' Cuts a text to the Mk.1 column's length.
    ''' </summary>
    Private Shared Function Fit(ByVal Text As String, ByVal Column As DataColumn) As String
        ' MaxLength is -1 for a column without a limit, so such columns, and Nothing, pass through
        ' unchanged. In a 10-character column, "Spinnaker Racing" becomes "Spinnaker ".
        If Text IsNot Nothing AndAlso Column.MaxLength > 0 AndAlso Text.Length > Column.MaxLength Then
            Return Text.Substring(0, Column.MaxLength)
        End If
        Return Text
    End Function
#End Region

#Region "Mk.1 to HRRDB"
    ''' <summary>
    ''' Rows are added parent first, so every key a row refers to is already in the HRRDB when that
    ''' row goes in. Each optional Mk.1 column is copied only when not null, so a missing value
    ''' keeps the new row's default.
    ''' </summary>
    Private Sub FillHRRDB(ByVal oMk1DB As Mk1DB)
        For Each oRow As Mk1DB.tblClassesRow In oMk1DB.tblClasses
            Dim oClass As HRRDB.tblClassesRow = oHRRDB.tblClasses.NewtblClassesRow
            oClass.ClassKey = oRow.ClassKey
            If Not oRow.IsClassFlagNull Then oClass.Flag = oRow.ClassFlag
            If Not oRow.IsClassNameNull Then oClass.Name = oRow.ClassName
            If Not oRow.IsHandicapKeyNull Then oClass.HcapTypeKey = oRow.HandicapKey
            If Not oRow.IsSelectedNull Then oClass.Selected = oRow.Selected
            If Not oRow.IsSpare1Null Then oClass.RacingClassID = CInt(oRow.Spare1)
            If Not oRow.IsSpare2Null Then oClass.MultiHandicaps = CInt(oRow.Spare2)
            If Not oRow.IsClassNotesNull Then oClass.Notes = oRow.ClassNotes
            oHRRDB.tblClasses.Rows.Add(oClass)
        Next

        For Each oRow As Mk1DB.tblBoatsRow In oMk1DB.tblBoats
            Dim oBoat As HRRDB.tblBoatsRow = oHRRDB.tblBoats.NewtblBoatsRow
            oBoat.BoatKey = oRow.BoatKey
            If Not oRow.IsSailTextNull Then oBoat.SailText = oRow.SailText
            If Not oRow.IsBoatNameNull Then oBoat.Name = oRow.BoatName
            If Not oRow.IsBoatOwnerNull Then oBoat.Owner = oRow.BoatOwner
            If Not oRow.IsBoatHelmNull Then oBoat.Helm = oRow.BoatHelm
            If Not oRow.IsBoatCrewNull Then oBoat.Crew = oRow.BoatCrew
            If Not oRow.IsBoatClubNull Then oBoat.Club = oRow.BoatClub
            If Not oRow.IsBoatTypeNull Then oBoat.Type = oRow.BoatType
            ' Spare2 holds the bow number's full text as FillMk1DB wrote it, so it is read first.
            ' The numeric Tally is the fallback when Spare2 is null.
            If Not oRow.IsSpare2Null Then
                oBoat.BowNumber = oRow.Spare2
            ElseIf Not oRow.IsTallyNull Then
                oBoat.BowNumber = CStr(oRow.Tally)
            End If
            ' The sort key is rebuilt from the bow number just set, because the archive holds
            ' none.
            oBoat.BowNumberSort = RENDALORBase.GenerateBowNumberSort(oBoat.BowNumber)
            If Not oRow.IsSailNumberNull Then oBoat.SailNumber = oRow.SailNumber
            If Not oRow.IsSelectionFlagsNull Then oBoat.SelectionFlags = oRow.SelectionFlags
            If Not oRow.IsBoatNotesNull Then oBoat.Notes = oRow.BoatNotes
            If Not oRow.IsSelectedNull Then oBoat.Selected = oRow.Selected
            If Not oRow.IsYR2TypeNumberNull Then oBoat.YR2TypeNumber = oRow.YR2TypeNumber
            If Not oRow.IsYR2DetailsNull Then oBoat.YR2Details = oRow.YR2Details
            If Not oRow.IsYR2PNNull Then oBoat.YR2PN = oRow.YR2PN
            If Not oRow.IsEmailNull Then oBoat.Email = oRow.Email
            ' A boat with no configuration in Mk.1 keeps the Mk.2 default.
            If Not (oRow.IsKeelNull AndAlso oRow.IsEngineNull AndAlso oRow.IsRigNull AndAlso oRow.IsSpinNull AndAlso
                    (oRow.IsPersonsNull OrElse oRow.Persons = 0)) Then
                oBoat.Config = String.Join("/", Mk1Word(Mk1Keels, oRow, oMk1DB.tblBoats.KeelColumn),
                                                Mk1Word(Mk1Engines, oRow, oMk1DB.tblBoats.EngineColumn),
                                                Mk1Word(Mk1Rigs, oRow, oMk1DB.tblBoats.RigColumn),
                                                Mk1Word(Mk1Spinnakers, oRow, oMk1DB.tblBoats.SpinColumn),
                                                If(oRow.IsPersonsNull, 0, oRow.Persons), "Unknown")
            End If
            oHRRDB.tblBoats.Rows.Add(oBoat)
        Next

        For Each oRow As Mk1DB.tblBoatsInClassesRow In oMk1DB.tblBoatsInClasses
            Dim oHcap As HRRDB.tblHcapsRow = oHRRDB.tblHcaps.NewtblHcapsRow
            oHcap.HcapKey = oRow.BoatInClassKey
            oHcap.BoatKey = oRow.BoatKey
            oHcap.ClassKey = oRow.ClassKey
            If Not oRow.IsHandicapNull Then oHcap.Handicap = oRow.Handicap
            If Not oRow.IsDateValidNull Then oHcap.ValidDateTime = oRow.DateValid
            If Not oRow.IsHcapNotesNull Then oHcap.Notes = oRow.HcapNotes
            oHRRDB.tblHcaps.Rows.Add(oHcap)
        Next

        For Each oRow As Mk1DB.tblSeriesRow In oMk1DB.tblSeries
            Dim oSeries As HRRDB.tblSeriesRow = oHRRDB.tblSeries.NewtblSeriesRow
            oSeries.SeriesKey = oRow.SeriesKey
            If Not oRow.IsSeriesNameNull Then oSeries.Name = oRow.SeriesName
            oSeries.ClassKey = oRow.ClassKey
            ' Enum.Parse accepts either the member name or the number written as text, matching
            ' both ways FillMk1DB writes this column.
            If Not oRow.IsScoringSystemNull Then oSeries.ScoringSystem = CInt([Enum].Parse(GetType(RENDALORBase.ScoringSystem), oRow.ScoringSystem))
            If Not oRow.IsTrophyNameNull Then oSeries.TrophyName = oRow.TrophyName
            If Not oRow.IsSeriesNotesNull Then oSeries.Notes = oRow.SeriesNotes
            If Not oRow.IsSeriesSwitchesNull Then
                oSeries.SeriesSwitches = oRow.SeriesSwitches
            Else
                ' This branch runs only when the archive has no SeriesSwitches. Each yes/no column
                ' counts only when it is present and True.
                oSeries.SeriesSwitches = If(Not oRow.IsAvLapRacingYNNull AndAlso oRow.AvLapRacingYN, RENDALORBase.SeriesSwitches.AvLapRacing, 0) Or
                                         If(Not oRow.IsHcapCanVaryYNNull AndAlso oRow.HcapCanVaryYN, RENDALORBase.SeriesSwitches.HcapCanVary, 0) Or
                                         If(Not oRow.IsTandemYNNull AndAlso oRow.TandemYN, RENDALORBase.SeriesSwitches.Tandem, 0)
            End If
            If Not oRow.IsLastUpdatedNull Then oSeries.LastUpdated = oRow.LastUpdated
            oHRRDB.tblSeries.Rows.Add(oSeries)
        Next

        For Each oRow As Mk1DB.tblRacesRow In oMk1DB.tblRaces
            Dim oRace As HRRDB.tblRacesRow = oHRRDB.tblRaces.NewtblRacesRow
            oRace.RaceKey = oRow.RaceKey
            oRace.SeriesKey = oRow.SeriesKey
            If Not oRow.IsStartTimeDateNull Then oRace.StartTimeDate = oRow.StartTimeDate
            If Not oRow.IsRaceStatusNull Then oRace.Status = oRow.RaceStatus
            If Not oRow.IsRaceSwitchesNull Then
                oRace.RaceSwitches = oRow.RaceSwitches
            Else
                oRace.RaceSwitches = If(Not oRow.IsInPlayNull AndAlso oRow.InPlay, RENDALORBase.RaceSwitches.InPlay, 0) Or
                                     If(Not oRow.IsPursuitRaceYNNull AndAlso oRow.PursuitRaceYN, RENDALORBase.RaceSwitches.IsPursuit, 0) Or
                                     If(Not oRow.IsKeepRegardlessYNNull AndAlso oRow.KeepRegardlessYN, RENDALORBase.RaceSwitches.NonExcludable, 0)
            End If
            If Not oRow.IsRONameNull Then oRace.ROName = oRow.ROName
            If Not oRow.IsRaceNotesNull Then oRace.Notes = oRow.RaceNotes
            If Not oRow.IsAboutToFinishTimeNull Then oRace.AboutToFinishTime = oRow.AboutToFinishTime
            ' The parent series comes through the Mk1DB relation and may be Nothing when no series
            ' has this SeriesKey. The race then keeps its default start sequence, as it also does
            ' when any of the three signals is null.
            Dim oSeries As Mk1DB.tblSeriesRow = oRow.tblSeriesRow
            If oSeries IsNot Nothing AndAlso Not (oSeries.IsWarningSignalNull OrElse oSeries.IsPreparatoryUpNull OrElse oSeries.IsPreparatoryDownNull) Then
                oRace.StartSequence = String.Format("{0}/{1}/{2}", oSeries.WarningSignal, oSeries.PreparatoryUp, oSeries.PreparatoryDown)
            End If
            oHRRDB.tblRaces.Rows.Add(oRace)
        Next

        For Each oRow As Mk1DB.tblResultsRow In oMk1DB.tblResults
            Dim oResult As HRRDB.tblResultsRow = oHRRDB.tblResults.NewtblResultsRow
            oResult.RaceKey = oRow.RaceKey
            oResult.HcapKey = oRow.BoatInClassKey
            If Not oRow.IsFinishTimeNull Then oResult.FinishTime = oRow.FinishTime
            If Not oRow.IsNumberOfLapsNull Then oResult.NumberOfLaps = oRow.NumberOfLaps
            If Not oRow.IsPointsNull Then oResult.MilliPoints = CInt(Math.Round(oRow.Points * 1000))
            Dim nSupplement As Integer = 0
            ' ZFPpercent is checked first because FillMk1DB writes it only for percentage
            ' statuses. The RDG pair is used only when both halves are present.
            If Not oRow.IsZFPpercentNull Then
                nSupplement = oRow.ZFPpercent
            ElseIf Not (oRow.IsRDGTypeNull OrElse oRow.IsRDGPlaceNull) Then
                nSupplement = (oRow.RDGPlace << 8) Or oRow.RDGType
            End If
            ' Without a status key, the result keeps the new row's default Status64.
            If Not oRow.IsStatusKeyNull Then oResult.Status64 = RENDALORBase.MakeStatus64(CType(oRow.StatusKey, RENDALORBase.ResultStatus), nSupplement)
            If Not oRow.IsResultNotesNull Then oResult.Notes = oRow.ResultNotes
            oHRRDB.tblResults.Rows.Add(oResult)
        Next

        For Each oRow As Mk1DB.tblScoreBasisRow In oMk1DB.tblScoreBasis
            Dim oScoreBasis As HRRDB.tblScoreBasisRow = oHRRDB.tblScoreBasis.NewtblScoreBasisRow
            oScoreBasis.StatusKey = oRow.StatusKey
            oScoreBasis.SeriesKey = oRow.SeriesKey
            If Not oRow.IsScoreBaseNull Then oScoreBasis.ScoreBase = oRow.ScoreBase
            ' ScoreToAdd is in whole points, so 2 becomes 2000 thousandths.
            If Not oRow.IsScoreToAddNull Then oScoreBasis.MilliPointsToAdd = oRow.ScoreToAdd * 1000
            oHRRDB.tblScoreBasis.Rows.Add(oScoreBasis)
        Next

        For Each oRow As Mk1DB.tblTandem_RaceLinksRow In oMk1DB.tblTandem_RaceLinks
            Dim oLink As HRRDB.tblTandemRaceLinksRow = oHRRDB.tblTandemRaceLinks.NewtblTandemRaceLinksRow
            oLink.TandemRaceKey = oRow.TandemRaceKey
            oLink.RealRaceKey = oRow.RealRaceKey
            oHRRDB.tblTandemRaceLinks.Rows.Add(oLink)
        Next

        For Each oRow As Mk1DB.tblDiscardsBySeriesRow In oMk1DB.tblDiscardsBySeries
            Dim oDiscard As HRRDB.tblDiscardsBySeriesRow = oHRRDB.tblDiscardsBySeries.NewtblDiscardsBySeriesRow
            oDiscard.SeriesKey = oRow.SeriesKey
            oDiscard.RacesSailed = oRow.RacesSailed
            oDiscard.RacesToCount = oRow.RacesToCount
            oHRRDB.tblDiscardsBySeries.Rows.Add(oDiscard)
        Next

        For Each oRow As Mk1DB.tblDiscardsDefaultRow In oMk1DB.tblDiscardsDefault
            Dim oDiscard As HRRDB.tblDefaultDiscardsRow = oHRRDB.tblDefaultDiscards.NewtblDefaultDiscardsRow
            oDiscard.RacesSailed = oRow.RacesSailed
            ' Here RacesToCount is optional, unlike RacesSailed, which is copied without a null
            ' check.
            If Not oRow.IsRacesToCountNull Then oDiscard.RacesToCount = oRow.RacesToCount
            oHRRDB.tblDefaultDiscards.Rows.Add(oDiscard)
        Next

        For Each oRow As Mk1DB.tblSelectionsRow In oMk1DB.tblSelections
            Dim oSelection As HRRDB.tblSelectionsRow = oHRRDB.tblSelections.NewtblSelectionsRow
            oSelection.SelFlag = oRow.SelFlag
            If Not oRow.IsSelMeaningNull Then oSelection.SelMeaning = oRow.SelMeaning
            oHRRDB.tblSelections.Rows.Add(oSelection)
        Next
    End Sub

    ''' <summary>
    ''' The Mk.2 word for a Mk.1 configuration number; "Unknown" when there is none.
    ''' </summary>
    Private Shared Function Mk1Word(ByVal Words() As String, ByVal oRow As DataRow, ByVal Column As DataColumn) As String
        ' A null, negative or too-large number gives "Unknown"; with six keel words, both Keel 6
        ' and Keel -1 do.
        If oRow.IsNull(Column) OrElse CInt(oRow(Column)) < 0 OrElse CInt(oRow(Column)) >= Words.Length Then Return "Unknown"
        Return Words(CInt(oRow(Column)))
    End Function
#End Region

End Class
