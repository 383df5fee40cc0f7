Option Strict Off
Option Explicit On

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "HRRDB"
        Me.Prefix = ""
        Me.Locale = New Global.System.Globalization.CultureInfo("en-GB")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblScoreBasis = New tblScoreBasisDataTable()
        MyBase.Tables.Add(Me.tabletblScoreBasis)
        Me.tabletblHcaps = New tblHcapsDataTable()
        MyBase.Tables.Add(Me.tabletblHcaps)
        Me.tabletblClasses = New tblClassesDataTable()
        MyBase.Tables.Add(Me.tabletblClasses)
        Me.tabletblSeries = New tblSeriesDataTable()
        MyBase.Tables.Add(Me.tabletblSeries)
        Me.tabletblRaces = New tblRacesDataTable()
        MyBase.Tables.Add(Me.tabletblRaces)
        Me.tabletblResults = New tblResultsDataTable()
        MyBase.Tables.Add(Me.tabletblResults)
        Me.tabletblBoats = New tblBoatsDataTable()
        MyBase.Tables.Add(Me.tabletblBoats)
        Me.tabletblDiscardsBySeries = New tblDiscardsBySeriesDataTable()
        MyBase.Tables.Add(Me.tabletblDiscardsBySeries)
        Me.tabletblSelections = New tblSelectionsDataTable()
        MyBase.Tables.Add(Me.tabletblSelections)
        Me.tabletblDefaultDiscards = New tblDefaultDiscardsDataTable()
        MyBase.Tables.Add(Me.tabletblDefaultDiscards)
        Me.tabletblTandemRaceLinks = New tblTandemRaceLinksDataTable()
        MyBase.Tables.Add(Me.tabletblTandemRaceLinks)
        Me.tabletblTeams = New tblTeamsDataTable()
        MyBase.Tables.Add(Me.tabletblTeams)
        Me.tabletblTeamMembers = New tblTeamMembersDataTable()
        MyBase.Tables.Add(Me.tabletblTeamMembers)
        Me.tabletblDefaultScoreBase = New tblDefaultScoreBaseDataTable()
        MyBase.Tables.Add(Me.tabletblDefaultScoreBase)
        Me.tabletblMetaInfo = New tblMetaInfoDataTable()
        MyBase.Tables.Add(Me.tabletblMetaInfo)
        Me.tabletblEventLinks = New tblEventLinksDataTable()
        MyBase.Tables.Add(Me.tabletblEventLinks)
        Me.tabletblEvents = New tblEventsDataTable()
        MyBase.Tables.Add(Me.tabletblEvents)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("reltblSeriestblScoreBasis", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblScoreBasis.SeriesKeyColumn})
        Me.tabletblScoreBasis.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("reltblBoatstblHcaps", New Global.System.Data.DataColumn() {Me.tabletblBoats.BoatKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblHcaps.BoatKeyColumn})
        Me.tabletblHcaps.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("tblClasses_tblHcaps", New Global.System.Data.DataColumn() {Me.tabletblClasses.ClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblHcaps.ClassKeyColumn})
        Me.tabletblHcaps.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("reltblClassestblSeries", New Global.System.Data.DataColumn() {Me.tabletblClasses.ClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblSeries.ClassKeyColumn})
        Me.tabletblSeries.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("reltblSeriestblRaces", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblRaces.SeriesKeyColumn})
        Me.tabletblRaces.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("reltblRacestblResults", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblResults.RaceKeyColumn})
        Me.tabletblResults.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("tblHcaps_tblResults", New Global.System.Data.DataColumn() {Me.tabletblHcaps.HcapKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblResults.HcapKeyColumn})
        Me.tabletblResults.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_tblSeries_tblDiscardsBySeries", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblDiscardsBySeries.SeriesKeyColumn})
        Me.tabletblDiscardsBySeries.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_tblRaces_tblTandemRaceLinks_TandemRaceKey", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTandemRaceLinks.TandemRaceKeyColumn})
        Me.tabletblTandemRaceLinks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("tblRaces_tblTandemRaceLinks_FK_RealRaceKey", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTandemRaceLinks.RealRaceKeyColumn})
        Me.tabletblTandemRaceLinks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_tblTeams_tblTeamMembers", New Global.System.Data.DataColumn() {Me.tabletblTeams.TeamKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTeamMembers.TeamKeyColumn})
        Me.tabletblTeamMembers.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("tblBoats_tblTeamMembers", New Global.System.Data.DataColumn() {Me.tabletblBoats.BoatKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTeamMembers.BoatKeyColumn})
        Me.tabletblTeamMembers.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("tblSeries_tblTeamMembers", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTeamMembers.SeriesKeyColumn})
        Me.tabletblTeamMembers.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_tblEvents_tblEventLinks", New Global.System.Data.DataColumn() {Me.tabletblEvents.EventKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblEventLinks.EventKeyColumn})
        Me.tabletblEventLinks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_tblSeries_tblEventLinks", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblEventLinks.SeriesKeyColumn})
        Me.tabletblEventLinks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationreltblSeriestblScoreBasis = New Global.System.Data.DataRelation("reltblSeriestblScoreBasis", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblScoreBasis.SeriesKeyColumn}, False)
        Me.Relations.Add(Me.relationreltblSeriestblScoreBasis)
        Me.relationreltblBoatstblHcaps = New Global.System.Data.DataRelation("reltblBoatstblHcaps", New Global.System.Data.DataColumn() {Me.tabletblBoats.BoatKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblHcaps.BoatKeyColumn}, False)
        Me.Relations.Add(Me.relationreltblBoatstblHcaps)
        Me.relationtblClasses_tblHcaps = New Global.System.Data.DataRelation("tblClasses_tblHcaps", New Global.System.Data.DataColumn() {Me.tabletblClasses.ClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblHcaps.ClassKeyColumn}, False)
        Me.Relations.Add(Me.relationtblClasses_tblHcaps)
        Me.relationreltblClassestblSeries = New Global.System.Data.DataRelation("reltblClassestblSeries", New Global.System.Data.DataColumn() {Me.tabletblClasses.ClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblSeries.ClassKeyColumn}, False)
        Me.relationreltblClassestblSeries.Nested = true
        Me.Relations.Add(Me.relationreltblClassestblSeries)
        Me.relationreltblSeriestblRaces = New Global.System.Data.DataRelation("reltblSeriestblRaces", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblRaces.SeriesKeyColumn}, False)
        Me.relationreltblSeriestblRaces.Nested = true
        Me.Relations.Add(Me.relationreltblSeriestblRaces)
        Me.relationreltblRacestblResults = New Global.System.Data.DataRelation("reltblRacestblResults", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblResults.RaceKeyColumn}, False)
        Me.relationreltblRacestblResults.Nested = true
        Me.Relations.Add(Me.relationreltblRacestblResults)
        Me.relationtblHcaps_tblResults = New Global.System.Data.DataRelation("tblHcaps_tblResults", New Global.System.Data.DataColumn() {Me.tabletblHcaps.HcapKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblResults.HcapKeyColumn}, False)
        Me.Relations.Add(Me.relationtblHcaps_tblResults)
        Me.relationFK_tblSeries_tblDiscardsBySeries = New Global.System.Data.DataRelation("FK_tblSeries_tblDiscardsBySeries", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblDiscardsBySeries.SeriesKeyColumn}, False)
        Me.Relations.Add(Me.relationFK_tblSeries_tblDiscardsBySeries)
        Me.relationFK_tblRaces_tblTandemRaceLinks_TandemRaceKey = New Global.System.Data.DataRelation("FK_tblRaces_tblTandemRaceLinks_TandemRaceKey", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTandemRaceLinks.TandemRaceKeyColumn}, False)
        Me.Relations.Add(Me.relationFK_tblRaces_tblTandemRaceLinks_TandemRaceKey)
        Me.relationtblRaces_tblTandemRaceLinks_FK_RealRaceKey = New Global.System.Data.DataRelation("tblRaces_tblTandemRaceLinks_FK_RealRaceKey", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTandemRaceLinks.RealRaceKeyColumn}, False)
        Me.Relations.Add(Me.relationtblRaces_tblTandemRaceLinks_FK_RealRaceKey)
        Me.relationFK_tblTeams_tblTeamMembers = New Global.System.Data.DataRelation("FK_tblTeams_tblTeamMembers", New Global.System.Data.DataColumn() {Me.tabletblTeams.TeamKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTeamMembers.TeamKeyColumn}, False)
        Me.Relations.Add(Me.relationFK_tblTeams_tblTeamMembers)
        Me.relationtblBoats_tblTeamMembers = New Global.System.Data.DataRelation("tblBoats_tblTeamMembers", New Global.System.Data.DataColumn() {Me.tabletblBoats.BoatKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTeamMembers.BoatKeyColumn}, False)
        Me.Relations.Add(Me.relationtblBoats_tblTeamMembers)
        Me.relationtblSeries_tblTeamMembers = New Global.System.Data.DataRelation("tblSeries_tblTeamMembers", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTeamMembers.SeriesKeyColumn}, False)
        Me.Relations.Add(Me.relationtblSeries_tblTeamMembers)
        Me.relationFK_tblEvents_tblEventLinks = New Global.System.Data.DataRelation("FK_tblEvents_tblEventLinks", New Global.System.Data.DataColumn() {Me.tabletblEvents.EventKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblEventLinks.EventKeyColumn}, False)
        Me.Relations.Add(Me.relationFK_tblEvents_tblEventLinks)
        Me.relationFK_tblSeries_tblEventLinks = New Global.System.Data.DataRelation("FK_tblSeries_tblEventLinks", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblEventLinks.SeriesKeyColumn}, False)
        Me.Relations.Add(Me.relationFK_tblSeries_tblEventLinks)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblScoreBasis() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblHcaps() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblClasses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblSeries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblRaces() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblResults() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblBoats() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblDiscardsBySeries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblSelections() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblDefaultDiscards() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblTandemRaceLinks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblTeams() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblTeamMembers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblDefaultScoreBase() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblMetaInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblEventLinks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblEvents() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As HRRDB = New HRRDB()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Enum Enum_Alignment
        Left
        Center
    End Enum

    Public Shared Function GetColumnWithAlignment( ByVal ColName As String ,  ByVal Align As HRRDB.Enum_Alignment, ByVal DecimalPlaces As Integer) As DataColumn

        Dim col As DataColumn = New DataColumn(ColName, GetType(String))
        col.ExtendedProperties.Add("Alignment", Align)
        col.ExtendedProperties.Add("DecimalPlaces", DecimalPlaces)
        Return col

    End Function

    Public Function GetCRSClasses(ByVal DSKey As Integer) As DataSet

        Dim crsClasses As New DataSet
        Dim newclasses As New CRSDB.tblClassesDataTable
        For Each cl As HRRDB.tblClassesRow In Me.tblClasses.Rows
            Dim crsClass As CRSDB.tblClassesRow = newclasses.NewtblClassesRow
            crsClass.DSKey = DSKey
            crsClass.ClassKey = cl.ClassKey
            crsClass.ClassFlag = cl.Flag
            crsClass.ClassName = cl.Name
            crsClass.HandicapType = cl.HcapTypeString
            crsClass.ClassNotes = cl.Notes
            crsClass.LastUpdated = Now
            newclasses.Rows.Add(crsClass)
        Next
        crsClasses.Tables.Add(newclasses)
        Return crsClasses

    End Function

    Public Sub RENDALORAcceptChanges()

        Me.AcceptChanges()

    End Sub

    Public Sub SetLastUpdatedDate(ByVal thisSeries As tblSeriesRow)

        If Not thisSeries Is Nothing Then

            If thisSeries.HasResults Then
                Dim suppress As Boolean = thisSeries.SuppressEvents
                thisSeries.SuppressEvents = True
                thisSeries.LastUpdated = Now
                thisSeries.SuppressEvents = suppress
                Me.m_HasBeenChanged = True
            End If
            Me.SetLastUpdatedDateForTandemPartnerSeries(thisSeries)
        End If

    End Sub

    Public Sub SetLastUpdatedDate(ByVal thisBoat As tblBoatsRow)

        If Not thisBoat Is Nothing Then
            thisBoat.GetClassesThisBoatIsMemberOf.ForEach(AddressOf SetLastUpdatedDate)
        End If

    End Sub

    Public Sub SetLastUpdatedDate(ByVal thisClass As tblClassesRow)

        If Not thisClass Is Nothing Then
            thisClass.GetSeriesList.ForEach(AddressOf SetLastUpdatedDate)
        End If

    End Sub

    Public Sub SetLastUpdatedDate(ByVal thisRace As tblRacesRow)

        If Not thisRace Is Nothing Then
            If thisRace.HasResults Then
                SetLastUpdatedDate(thisRace.tblSeriesRow)
            End If
        End If

    End Sub

    Private Sub SetLastUpdatedDateForTandemPartnerSeries(ByVal thisSeries As tblSeriesRow)

        If Not thisSeries.IsTandem Then
            For Each thisRace As tblRacesRow In thisSeries.GetRacesByStartTimeDate(True)
                For Each tblRTR As tblTandemRaceLinksRow In thisRace.GettblTandemRaceLinksRowsBytblRaces_tblTandemRaceLinks_FK_RealRaceKey
                    SetLastUpdatedDate(tblRTR.tblRacesRowByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey)
                Next
            Next
        End If

    End Sub

    Public Sub SetUnchanged()

        Me.m_HasBeenChanged = False

    End Sub

    Public Sub UpdateDemoDates()

        ' so we can play with the audit trail
        Dim timeDiff As New TimeSpan
        For Each race As tblRacesRow In Me.tblRaces.Rows
            If race.Notes.ToLower = "demo race" Then
                timeDiff = Date.Now.Date - race.StartTimeDate.Date
            End If
        Next
        If timeDiff.TotalHours > 23 OrElse timeDiff.TotalHours < -23 Then
            Me.AllowEventsToBeRaised = False
            For Each race As tblRacesRow In Me.tblRaces.Rows
                With race
                    .StartTimeDate += timeDiff
                    For Each result As tblResultsRow In .GettblResultsRows
                        With result
                            .FinishTime += timeDiff
                        End With
                    Next
                End With
            Next
            For Each hcap As tblHcapsRow In Me.tblHcaps.Rows
                If hcap.ValidDateTime > New Date(2000, 1, 1) Then
                    With hcap
                        .ValidDateTime += timeDiff
                    End With
                End If
            Next
            Me.AllowEventsToBeRaised = True
            Me.AcceptChanges()
        End If

    End Sub

    Public Property AllowEventsToBeRaised() As Boolean
        Get
            Return Me._AllowEventsToBeRaised
        End Get
        Set(ByVal value As Boolean)
            Me._AllowEventsToBeRaised = value
        End Set
    End Property

    Public ReadOnly Property HasBeenChanged() As Boolean
        Get
            Return Me.m_HasBeenChanged
        End Get
    End Property

    Public ReadOnly Property IsFENNEZOMk1Compatible() As Boolean
        Get
            Return Me.tblRaces.IsFENNEZOMk1Compatible AndAlso Me.tblResults.IsFENNEZOMk1Compatible
        End Get
    End Property

    Public Property thresholdPoorPerformer() As Decimal
        Get
            Return Me._thresholdPoorPerformer
        End Get
        Set(ByVal value As Decimal)
            Me._thresholdPoorPerformer = value
        End Set
    End Property

End Class
