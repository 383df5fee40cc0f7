<System.Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(true),  _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 System.Xml.Serialization.XmlRootAttribute("CRSDB"),  _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Friend Class CRSDB
    Inherits Global.System.Data.DataSet
    
    Private tabletblClubs As tblClubsDataTable
    
    Private tabletblDataSets As tblDataSetsDataTable
    
    Private tabletblClasses As tblClassesDataTable
    
    Private tabletblSeries As tblSeriesDataTable
    
    Private tabletblRaces As tblRacesDataTable
    
    Private tabletblResults As tblResultsDataTable
    
    Private tabletblSeriesResults As tblSeriesResultsDataTable
    
    Private tabletblSetup As tblSetupDataTable
    
    Private tabletblEmailsToSend As tblEmailsToSendDataTable
    
    Private relationFK_tblSeries_tblEmailsToSend As Global.System.Data.DataRelation
    
    Private relationFK_tblDataSets_tblClubs As Global.System.Data.DataRelation
    
    Private relationFK_tblClasses_tblDataSets As Global.System.Data.DataRelation
    
    Private relationFK_tblSeries_tblClasses As Global.System.Data.DataRelation
    
    Private relationFK_tblRaces_tblSeries As Global.System.Data.DataRelation
    
    Private relationFK_tblResults_tblRaces As Global.System.Data.DataRelation
    
    Private relationFK_tblSeriesResults_tblSeries As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblClubs")) Is Nothing) Then
                MyBase.Tables.Add(New tblClubsDataTable(ds.Tables("tblClubs")))
            End If
            If (Not (ds.Tables("tblDataSets")) Is Nothing) Then
                MyBase.Tables.Add(New tblDataSetsDataTable(ds.Tables("tblDataSets")))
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
            If (Not (ds.Tables("tblSeriesResults")) Is Nothing) Then
                MyBase.Tables.Add(New tblSeriesResultsDataTable(ds.Tables("tblSeriesResults")))
            End If
            If (Not (ds.Tables("tblSetup")) Is Nothing) Then
                MyBase.Tables.Add(New tblSetupDataTable(ds.Tables("tblSetup")))
            End If
            If (Not (ds.Tables("tblEmailsToSend")) Is Nothing) Then
                MyBase.Tables.Add(New tblEmailsToSendDataTable(ds.Tables("tblEmailsToSend")))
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
    Public ReadOnly Property tblClubs() As tblClubsDataTable
        Get
            Return Me.tabletblClubs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblDataSets() As tblDataSetsDataTable
        Get
            Return Me.tabletblDataSets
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
    Public ReadOnly Property tblSeriesResults() As tblSeriesResultsDataTable
        Get
            Return Me.tabletblSeriesResults
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblSetup() As tblSetupDataTable
        Get
            Return Me.tabletblSetup
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblEmailsToSend() As tblEmailsToSendDataTable
        Get
            Return Me.tabletblEmailsToSend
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
        Dim cln As CRSDB = CType(MyBase.Clone,CRSDB)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblClubs")) Is Nothing) Then
                MyBase.Tables.Add(New tblClubsDataTable(ds.Tables("tblClubs")))
            End If
            If (Not (ds.Tables("tblDataSets")) Is Nothing) Then
                MyBase.Tables.Add(New tblDataSetsDataTable(ds.Tables("tblDataSets")))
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
            If (Not (ds.Tables("tblSeriesResults")) Is Nothing) Then
                MyBase.Tables.Add(New tblSeriesResultsDataTable(ds.Tables("tblSeriesResults")))
            End If
            If (Not (ds.Tables("tblSetup")) Is Nothing) Then
                MyBase.Tables.Add(New tblSetupDataTable(ds.Tables("tblSetup")))
            End If
            If (Not (ds.Tables("tblEmailsToSend")) Is Nothing) Then
                MyBase.Tables.Add(New tblEmailsToSendDataTable(ds.Tables("tblEmailsToSend")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tabletblClubs = CType(MyBase.Tables("tblClubs"),tblClubsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblClubs) Is Nothing) Then
                Me.tabletblClubs.InitVars
            End If
        End If
        Me.tabletblDataSets = CType(MyBase.Tables("tblDataSets"),tblDataSetsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDataSets) Is Nothing) Then
                Me.tabletblDataSets.InitVars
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
        Me.tabletblSeriesResults = CType(MyBase.Tables("tblSeriesResults"),tblSeriesResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSeriesResults) Is Nothing) Then
                Me.tabletblSeriesResults.InitVars
            End If
        End If
        Me.tabletblSetup = CType(MyBase.Tables("tblSetup"),tblSetupDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSetup) Is Nothing) Then
                Me.tabletblSetup.InitVars
            End If
        End If
        Me.tabletblEmailsToSend = CType(MyBase.Tables("tblEmailsToSend"),tblEmailsToSendDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblEmailsToSend) Is Nothing) Then
                Me.tabletblEmailsToSend.InitVars
            End If
        End If
        Me.relationFK_tblSeries_tblEmailsToSend = Me.Relations("FK_tblSeries_tblEmailsToSend")
        Me.relationFK_tblDataSets_tblClubs = Me.Relations("FK_tblDataSets_tblClubs")
        Me.relationFK_tblClasses_tblDataSets = Me.Relations("FK_tblClasses_tblDataSets")
        Me.relationFK_tblSeries_tblClasses = Me.Relations("FK_tblSeries_tblClasses")
        Me.relationFK_tblRaces_tblSeries = Me.Relations("FK_tblRaces_tblSeries")
        Me.relationFK_tblResults_tblRaces = Me.Relations("FK_tblResults_tblRaces")
        Me.relationFK_tblSeriesResults_tblSeries = Me.Relations("FK_tblSeriesResults_tblSeries")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "CRSDB"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/CRSDB.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblClubs = New tblClubsDataTable()
        MyBase.Tables.Add(Me.tabletblClubs)
        Me.tabletblDataSets = New tblDataSetsDataTable()
        MyBase.Tables.Add(Me.tabletblDataSets)
        Me.tabletblClasses = New tblClassesDataTable()
        MyBase.Tables.Add(Me.tabletblClasses)
        Me.tabletblSeries = New tblSeriesDataTable()
        MyBase.Tables.Add(Me.tabletblSeries)
        Me.tabletblRaces = New tblRacesDataTable()
        MyBase.Tables.Add(Me.tabletblRaces)
        Me.tabletblResults = New tblResultsDataTable()
        MyBase.Tables.Add(Me.tabletblResults)
        Me.tabletblSeriesResults = New tblSeriesResultsDataTable()
        MyBase.Tables.Add(Me.tabletblSeriesResults)
        Me.tabletblSetup = New tblSetupDataTable()
        MyBase.Tables.Add(Me.tabletblSetup)
        Me.tabletblEmailsToSend = New tblEmailsToSendDataTable()
        MyBase.Tables.Add(Me.tabletblEmailsToSend)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_tblSeries_tblEmailsToSend", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblEmailsToSend.SeriesKeyColumn})
        Me.tabletblEmailsToSend.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_tblSeries_tblEmailsToSend = New Global.System.Data.DataRelation("FK_tblSeries_tblEmailsToSend", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblEmailsToSend.SeriesKeyColumn}, false)
        Me.Relations.Add(Me.relationFK_tblSeries_tblEmailsToSend)
        Me.relationFK_tblDataSets_tblClubs = New Global.System.Data.DataRelation("FK_tblDataSets_tblClubs", New Global.System.Data.DataColumn() {Me.tabletblClubs.ClubKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblDataSets.ClubKeyColumn}, false)
        Me.Relations.Add(Me.relationFK_tblDataSets_tblClubs)
        Me.relationFK_tblClasses_tblDataSets = New Global.System.Data.DataRelation("FK_tblClasses_tblDataSets", New Global.System.Data.DataColumn() {Me.tabletblDataSets.DSKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblClasses.DSKeyColumn}, false)
        Me.Relations.Add(Me.relationFK_tblClasses_tblDataSets)
        Me.relationFK_tblSeries_tblClasses = New Global.System.Data.DataRelation("FK_tblSeries_tblClasses", New Global.System.Data.DataColumn() {Me.tabletblClasses.DSKeyColumn, Me.tabletblClasses.ClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblSeries.DSKeyColumn, Me.tabletblSeries.ClassKeyColumn}, false)
        Me.Relations.Add(Me.relationFK_tblSeries_tblClasses)
        Me.relationFK_tblRaces_tblSeries = New Global.System.Data.DataRelation("FK_tblRaces_tblSeries", New Global.System.Data.DataColumn() {Me.tabletblSeries.DSKeyColumn, Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblRaces.DSKeyColumn, Me.tabletblRaces.SeriesKeyColumn}, false)
        Me.Relations.Add(Me.relationFK_tblRaces_tblSeries)
        Me.relationFK_tblResults_tblRaces = New Global.System.Data.DataRelation("FK_tblResults_tblRaces", New Global.System.Data.DataColumn() {Me.tabletblRaces.DSKeyColumn, Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblResults.DSKeyColumn, Me.tabletblResults.RaceKeyColumn}, false)
        Me.Relations.Add(Me.relationFK_tblResults_tblRaces)
        Me.relationFK_tblSeriesResults_tblSeries = New Global.System.Data.DataRelation("FK_tblSeriesResults_tblSeries", New Global.System.Data.DataColumn() {Me.tabletblSeries.DSKeyColumn, Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblSeriesResults.DSKeyColumn, Me.tabletblSeriesResults.SeriesKeyColumn}, false)
        Me.Relations.Add(Me.relationFK_tblSeriesResults_tblSeries)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblClubs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblDataSets() As Boolean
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
    Private Function ShouldSerializetblSeriesResults() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblSetup() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblEmailsToSend() As Boolean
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
        Dim ds As CRSDB = New CRSDB()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblClubsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblClubsRow)
        
        Private columnClubKey As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnLoginName As Global.System.Data.DataColumn
        
        Private columnPasswd As Global.System.Data.DataColumn
        
        Private columnAddressLine1 As Global.System.Data.DataColumn
        
        Private columnAddressLine2 As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnCounty As Global.System.Data.DataColumn
        
        Private columnPostCode As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnTelephone As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnContactTitle As Global.System.Data.DataColumn
        
        Private columnContactFirstName As Global.System.Data.DataColumn
        
        Private columnContactLastName As Global.System.Data.DataColumn
        
        Private columnExpiryDate As Global.System.Data.DataColumn
        
        Private columnMaxDataSets As Global.System.Data.DataColumn
        
        Private columnSuccessfulLogins As Global.System.Data.DataColumn
        
        Private columnStartAds As Global.System.Data.DataColumn
        
        Private columnNoBoatPopup As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblClubs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClubsRowChanging As tblClubsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClubsRowChanged As tblClubsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClubsRowDeleting As tblClubsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClubsRowDeleted As tblClubsRowChangeEventHandler
        
    End Class
    
End Class
