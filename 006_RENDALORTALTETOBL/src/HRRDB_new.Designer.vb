Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("HRRDB"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Private tabletblScoreBasis As tblScoreBasisDataTable
    
    Private tabletblHcaps As tblHcapsDataTable
    
    Private tabletblClasses As tblClassesDataTable
    
    Private tabletblSeries As tblSeriesDataTable
    
    Private tabletblRaces As tblRacesDataTable
    
    Private tabletblResults As tblResultsDataTable
    
    Private tabletblBoats As tblBoatsDataTable
    
    Private tabletblDiscardsBySeries As tblDiscardsBySeriesDataTable
    
    Private tabletblSelections As tblSelectionsDataTable
    
    Private tabletblDefaultDiscards As tblDefaultDiscardsDataTable
    
    Private tabletblTandemRaceLinks As tblTandemRaceLinksDataTable
    
    Private tabletblTeams As tblTeamsDataTable
    
    Private tabletblTeamMembers As tblTeamMembersDataTable
    
    Private tabletblDefaultScoreBase As tblDefaultScoreBaseDataTable
    
    Private tabletblMetaInfo As tblMetaInfoDataTable
    
    Private tabletblEventLinks As tblEventLinksDataTable
    
    Private tabletblEvents As tblEventsDataTable
    
    Private relationreltblSeriestblScoreBasis As Global.System.Data.DataRelation
    
    Private relationreltblBoatstblHcaps As Global.System.Data.DataRelation
    
    Private relationtblClasses_tblHcaps As Global.System.Data.DataRelation
    
    Private relationreltblClassestblSeries As Global.System.Data.DataRelation
    
    Private relationreltblSeriestblRaces As Global.System.Data.DataRelation
    
    Private relationreltblRacestblResults As Global.System.Data.DataRelation
    
    Private relationtblHcaps_tblResults As Global.System.Data.DataRelation
    
    Private relationFK_tblSeries_tblDiscardsBySeries As Global.System.Data.DataRelation
    
    Private relationFK_tblRaces_tblTandemRaceLinks_TandemRaceKey As Global.System.Data.DataRelation
    
    Private relationtblRaces_tblTandemRaceLinks_FK_RealRaceKey As Global.System.Data.DataRelation
    
    Private relationFK_tblTeams_tblTeamMembers As Global.System.Data.DataRelation
    
    Private relationtblBoats_tblTeamMembers As Global.System.Data.DataRelation
    
    Private relationtblSeries_tblTeamMembers As Global.System.Data.DataRelation
    
    Private relationFK_tblEvents_tblEventLinks As Global.System.Data.DataRelation
    
    Private relationFK_tblSeries_tblEventLinks As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    Private m_HasBeenChanged As Boolean
    
    Private _AllowEventsToBeRaised As Boolean
    
    Private _thresholdPoorPerformer As [Decimal]
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblScoreBasis")) Is Nothing) Then
                MyBase.Tables.Add(New tblScoreBasisDataTable(ds.Tables("tblScoreBasis")))
            End If
            If (Not (ds.Tables("tblHcaps")) Is Nothing) Then
                MyBase.Tables.Add(New tblHcapsDataTable(ds.Tables("tblHcaps")))
            End If
            If (Not (ds.Tables("tblClasses")) Is Nothing) Then
                MyBase.Tables.Add(New tblClassesDataTable(ds.Tables("tblClasses")))
            End If
            If (Not (ds.Tables("tblSeries")) Is Nothing) Then
                MyBase.Tables.Add(New tblSeriesDataTable(ds.Tables("tblSeries")))
            End If
            If (Not (ds.Tables("tblRaces")) Is Nothing) Then
                MyBase.Tables.Add(New tblRacesDataTable(ds.Tables("tblRaces")))
            End If
            If (Not (ds.Tables("tblResults")) Is Nothing) Then
                MyBase.Tables.Add(New tblResultsDataTable(ds.Tables("tblResults")))
            End If
            If (Not (ds.Tables("tblBoats")) Is Nothing) Then
                MyBase.Tables.Add(New tblBoatsDataTable(ds.Tables("tblBoats")))
            End If
            If (Not (ds.Tables("tblDiscardsBySeries")) Is Nothing) Then
                MyBase.Tables.Add(New tblDiscardsBySeriesDataTable(ds.Tables("tblDiscardsBySeries")))
            End If
            If (Not (ds.Tables("tblSelections")) Is Nothing) Then
                MyBase.Tables.Add(New tblSelectionsDataTable(ds.Tables("tblSelections")))
            End If
            If (Not (ds.Tables("tblDefaultDiscards")) Is Nothing) Then
                MyBase.Tables.Add(New tblDefaultDiscardsDataTable(ds.Tables("tblDefaultDiscards")))
            End If
            If (Not (ds.Tables("tblTandemRaceLinks")) Is Nothing) Then
                MyBase.Tables.Add(New tblTandemRaceLinksDataTable(ds.Tables("tblTandemRaceLinks")))
            End If
            If (Not (ds.Tables("tblTeams")) Is Nothing) Then
                MyBase.Tables.Add(New tblTeamsDataTable(ds.Tables("tblTeams")))
            End If
            If (Not (ds.Tables("tblTeamMembers")) Is Nothing) Then
                MyBase.Tables.Add(New tblTeamMembersDataTable(ds.Tables("tblTeamMembers")))
            End If
            If (Not (ds.Tables("tblDefaultScoreBase")) Is Nothing) Then
                MyBase.Tables.Add(New tblDefaultScoreBaseDataTable(ds.Tables("tblDefaultScoreBase")))
            End If
            If (Not (ds.Tables("tblMetaInfo")) Is Nothing) Then
                MyBase.Tables.Add(New tblMetaInfoDataTable(ds.Tables("tblMetaInfo")))
            End If
            If (Not (ds.Tables("tblEventLinks")) Is Nothing) Then
                MyBase.Tables.Add(New tblEventLinksDataTable(ds.Tables("tblEventLinks")))
            End If
            If (Not (ds.Tables("tblEvents")) Is Nothing) Then
                MyBase.Tables.Add(New tblEventsDataTable(ds.Tables("tblEvents")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblScoreBasis() As tblScoreBasisDataTable
        Get
            Return Me.tabletblScoreBasis
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblHcaps() As tblHcapsDataTable
        Get
            Return Me.tabletblHcaps
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblClasses() As tblClassesDataTable
        Get
            Return Me.tabletblClasses
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSeries() As tblSeriesDataTable
        Get
            Return Me.tabletblSeries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblRaces() As tblRacesDataTable
        Get
            Return Me.tabletblRaces
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblResults() As tblResultsDataTable
        Get
            Return Me.tabletblResults
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblBoats() As tblBoatsDataTable
        Get
            Return Me.tabletblBoats
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDiscardsBySeries() As tblDiscardsBySeriesDataTable
        Get
            Return Me.tabletblDiscardsBySeries
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSelections() As tblSelectionsDataTable
        Get
            Return Me.tabletblSelections
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDefaultDiscards() As tblDefaultDiscardsDataTable
        Get
            Return Me.tabletblDefaultDiscards
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblTandemRaceLinks() As tblTandemRaceLinksDataTable
        Get
            Return Me.tabletblTandemRaceLinks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblTeams() As tblTeamsDataTable
        Get
            Return Me.tabletblTeams
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblTeamMembers() As tblTeamMembersDataTable
        Get
            Return Me.tabletblTeamMembers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDefaultScoreBase() As tblDefaultScoreBaseDataTable
        Get
            Return Me.tabletblDefaultScoreBase
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblMetaInfo() As tblMetaInfoDataTable
        Get
            Return Me.tabletblMetaInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblEventLinks() As tblEventLinksDataTable
        Get
            Return Me.tabletblEventLinks
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblEvents() As tblEventsDataTable
        Get
            Return Me.tabletblEvents
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As HRRDB = CType(MyBase.Clone,HRRDB)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblScoreBasis")) Is Nothing) Then
                MyBase.Tables.Add(New tblScoreBasisDataTable(ds.Tables("tblScoreBasis")))
            End If
            If (Not (ds.Tables("tblHcaps")) Is Nothing) Then
                MyBase.Tables.Add(New tblHcapsDataTable(ds.Tables("tblHcaps")))
            End If
            If (Not (ds.Tables("tblClasses")) Is Nothing) Then
                MyBase.Tables.Add(New tblClassesDataTable(ds.Tables("tblClasses")))
            End If
            If (Not (ds.Tables("tblSeries")) Is Nothing) Then
                MyBase.Tables.Add(New tblSeriesDataTable(ds.Tables("tblSeries")))
            End If
            If (Not (ds.Tables("tblRaces")) Is Nothing) Then
                MyBase.Tables.Add(New tblRacesDataTable(ds.Tables("tblRaces")))
            End If
            If (Not (ds.Tables("tblResults")) Is Nothing) Then
                MyBase.Tables.Add(New tblResultsDataTable(ds.Tables("tblResults")))
            End If
            If (Not (ds.Tables("tblBoats")) Is Nothing) Then
                MyBase.Tables.Add(New tblBoatsDataTable(ds.Tables("tblBoats")))
            End If
            If (Not (ds.Tables("tblDiscardsBySeries")) Is Nothing) Then
                MyBase.Tables.Add(New tblDiscardsBySeriesDataTable(ds.Tables("tblDiscardsBySeries")))
            End If
            If (Not (ds.Tables("tblSelections")) Is Nothing) Then
                MyBase.Tables.Add(New tblSelectionsDataTable(ds.Tables("tblSelections")))
            End If
            If (Not (ds.Tables("tblDefaultDiscards")) Is Nothing) Then
                MyBase.Tables.Add(New tblDefaultDiscardsDataTable(ds.Tables("tblDefaultDiscards")))
            End If
            If (Not (ds.Tables("tblTandemRaceLinks")) Is Nothing) Then
                MyBase.Tables.Add(New tblTandemRaceLinksDataTable(ds.Tables("tblTandemRaceLinks")))
            End If
            If (Not (ds.Tables("tblTeams")) Is Nothing) Then
                MyBase.Tables.Add(New tblTeamsDataTable(ds.Tables("tblTeams")))
            End If
            If (Not (ds.Tables("tblTeamMembers")) Is Nothing) Then
                MyBase.Tables.Add(New tblTeamMembersDataTable(ds.Tables("tblTeamMembers")))
            End If
            If (Not (ds.Tables("tblDefaultScoreBase")) Is Nothing) Then
                MyBase.Tables.Add(New tblDefaultScoreBaseDataTable(ds.Tables("tblDefaultScoreBase")))
            End If
            If (Not (ds.Tables("tblMetaInfo")) Is Nothing) Then
                MyBase.Tables.Add(New tblMetaInfoDataTable(ds.Tables("tblMetaInfo")))
            End If
            If (Not (ds.Tables("tblEventLinks")) Is Nothing) Then
                MyBase.Tables.Add(New tblEventLinksDataTable(ds.Tables("tblEventLinks")))
            End If
            If (Not (ds.Tables("tblEvents")) Is Nothing) Then
                MyBase.Tables.Add(New tblEventsDataTable(ds.Tables("tblEvents")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblScoreBasis = CType(MyBase.Tables("tblScoreBasis"),tblScoreBasisDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblScoreBasis) Is Nothing) Then
                Me.tabletblScoreBasis.InitVars
            End If
        End If
        Me.tabletblHcaps = CType(MyBase.Tables("tblHcaps"),tblHcapsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblHcaps) Is Nothing) Then
                Me.tabletblHcaps.InitVars
            End If
        End If
        Me.tabletblClasses = CType(MyBase.Tables("tblClasses"),tblClassesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblClasses) Is Nothing) Then
                Me.tabletblClasses.InitVars
            End If
        End If
        Me.tabletblSeries = CType(MyBase.Tables("tblSeries"),tblSeriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSeries) Is Nothing) Then
                Me.tabletblSeries.InitVars
            End If
        End If
        Me.tabletblRaces = CType(MyBase.Tables("tblRaces"),tblRacesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblRaces) Is Nothing) Then
                Me.tabletblRaces.InitVars
            End If
        End If
        Me.tabletblResults = CType(MyBase.Tables("tblResults"),tblResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblResults) Is Nothing) Then
                Me.tabletblResults.InitVars
            End If
        End If
        Me.tabletblBoats = CType(MyBase.Tables("tblBoats"),tblBoatsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblBoats) Is Nothing) Then
                Me.tabletblBoats.InitVars
            End If
        End If
        Me.tabletblDiscardsBySeries = CType(MyBase.Tables("tblDiscardsBySeries"),tblDiscardsBySeriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDiscardsBySeries) Is Nothing) Then
                Me.tabletblDiscardsBySeries.InitVars
            End If
        End If
        Me.tabletblSelections = CType(MyBase.Tables("tblSelections"),tblSelectionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSelections) Is Nothing) Then
                Me.tabletblSelections.InitVars
            End If
        End If
        Me.tabletblDefaultDiscards = CType(MyBase.Tables("tblDefaultDiscards"),tblDefaultDiscardsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDefaultDiscards) Is Nothing) Then
                Me.tabletblDefaultDiscards.InitVars
            End If
        End If
        Me.tabletblTandemRaceLinks = CType(MyBase.Tables("tblTandemRaceLinks"),tblTandemRaceLinksDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTandemRaceLinks) Is Nothing) Then
                Me.tabletblTandemRaceLinks.InitVars
            End If
        End If
        Me.tabletblTeams = CType(MyBase.Tables("tblTeams"),tblTeamsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTeams) Is Nothing) Then
                Me.tabletblTeams.InitVars
            End If
        End If
        Me.tabletblTeamMembers = CType(MyBase.Tables("tblTeamMembers"),tblTeamMembersDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTeamMembers) Is Nothing) Then
                Me.tabletblTeamMembers.InitVars
            End If
        End If
        Me.tabletblDefaultScoreBase = CType(MyBase.Tables("tblDefaultScoreBase"),tblDefaultScoreBaseDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDefaultScoreBase) Is Nothing) Then
                Me.tabletblDefaultScoreBase.InitVars
            End If
        End If
        Me.tabletblMetaInfo = CType(MyBase.Tables("tblMetaInfo"),tblMetaInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblMetaInfo) Is Nothing) Then
                Me.tabletblMetaInfo.InitVars
            End If
        End If
        Me.tabletblEventLinks = CType(MyBase.Tables("tblEventLinks"),tblEventLinksDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblEventLinks) Is Nothing) Then
                Me.tabletblEventLinks.InitVars
            End If
        End If
        Me.tabletblEvents = CType(MyBase.Tables("tblEvents"),tblEventsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblEvents) Is Nothing) Then
                Me.tabletblEvents.InitVars
            End If
        End If
        Me.relationreltblSeriestblScoreBasis = Me.Relations("reltblSeriestblScoreBasis")
        Me.relationreltblBoatstblHcaps = Me.Relations("reltblBoatstblHcaps")
        Me.relationtblClasses_tblHcaps = Me.Relations("tblClasses_tblHcaps")
        Me.relationreltblClassestblSeries = Me.Relations("reltblClassestblSeries")
        Me.relationreltblSeriestblRaces = Me.Relations("reltblSeriestblRaces")
        Me.relationreltblRacestblResults = Me.Relations("reltblRacestblResults")
        Me.relationtblHcaps_tblResults = Me.Relations("tblHcaps_tblResults")
        Me.relationFK_tblSeries_tblDiscardsBySeries = Me.Relations("FK_tblSeries_tblDiscardsBySeries")
        Me.relationFK_tblRaces_tblTandemRaceLinks_TandemRaceKey = Me.Relations("FK_tblRaces_tblTandemRaceLinks_TandemRaceKey")
        Me.relationtblRaces_tblTandemRaceLinks_FK_RealRaceKey = Me.Relations("tblRaces_tblTandemRaceLinks_FK_RealRaceKey")
        Me.relationFK_tblTeams_tblTeamMembers = Me.Relations("FK_tblTeams_tblTeamMembers")
        Me.relationtblBoats_tblTeamMembers = Me.Relations("tblBoats_tblTeamMembers")
        Me.relationtblSeries_tblTeamMembers = Me.Relations("tblSeries_tblTeamMembers")
        Me.relationFK_tblEvents_tblEventLinks = Me.Relations("FK_tblEvents_tblEventLinks")
        Me.relationFK_tblSeries_tblEventLinks = Me.Relations("FK_tblSeries_tblEventLinks")
    End Sub
    
End Class
