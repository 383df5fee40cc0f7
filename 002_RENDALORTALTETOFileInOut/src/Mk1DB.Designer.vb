'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Mk1DB"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Mk1DB
    Inherits Global.System.Data.DataSet
    
    Private tabletblBoats As tblBoatsDataTable
    
    Private tabletblClasses As tblClassesDataTable
    
    Private tabletblBoatsInClasses As tblBoatsInClassesDataTable
    
    Private tabletblSeries As tblSeriesDataTable
    
    Private tabletblRaces As tblRacesDataTable
    
    Private tabletblResults As tblResultsDataTable
    
    Private tabletblScoreBasis As tblScoreBasisDataTable
    
    Private tabletblTandem_RaceLinks As tblTandem_RaceLinksDataTable
    
    Private tabletblDiscardsBySeries As tblDiscardsBySeriesDataTable
    
    Private tabletblDiscardsDefault As tblDiscardsDefaultDataTable
    
    Private tabletblSelections As tblSelectionsDataTable
    
    Private tabletblErrorLog_Maint As tblErrorLog_MaintDataTable
    
    Private relationtblBoatstblBoatsInClasses1 As Global.System.Data.DataRelation
    
    Private relationtblClassestblBoatsInClasses As Global.System.Data.DataRelation
    
    Private relationtblClassestblSeries As Global.System.Data.DataRelation
    
    Private relationtblSeriestblRaces As Global.System.Data.DataRelation
    
    Private relationtblBoatsInClassestblResults1 As Global.System.Data.DataRelation
    
    Private relationtblRacestblResults As Global.System.Data.DataRelation
    
    Private relationtblSeriestblScoreBasis As Global.System.Data.DataRelation
    
    Private relationtblRacestblTandem_RaceLinks As Global.System.Data.DataRelation
    
    Private relationtblSeriestblDiscardsBySeries As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("tblBoats")) Is Nothing) Then
                MyBase.Tables.Add(New tblBoatsDataTable(ds.Tables("tblBoats")))
            End If
            If (Not (ds.Tables("tblClasses")) Is Nothing) Then
                MyBase.Tables.Add(New tblClassesDataTable(ds.Tables("tblClasses")))
            End If
            If (Not (ds.Tables("tblBoatsInClasses")) Is Nothing) Then
                MyBase.Tables.Add(New tblBoatsInClassesDataTable(ds.Tables("tblBoatsInClasses")))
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
            If (Not (ds.Tables("tblScoreBasis")) Is Nothing) Then
                MyBase.Tables.Add(New tblScoreBasisDataTable(ds.Tables("tblScoreBasis")))
            End If
            If (Not (ds.Tables("tblTandem_RaceLinks")) Is Nothing) Then
                MyBase.Tables.Add(New tblTandem_RaceLinksDataTable(ds.Tables("tblTandem_RaceLinks")))
            End If
            If (Not (ds.Tables("tblDiscardsBySeries")) Is Nothing) Then
                MyBase.Tables.Add(New tblDiscardsBySeriesDataTable(ds.Tables("tblDiscardsBySeries")))
            End If
            If (Not (ds.Tables("tblDiscardsDefault")) Is Nothing) Then
                MyBase.Tables.Add(New tblDiscardsDefaultDataTable(ds.Tables("tblDiscardsDefault")))
            End If
            If (Not (ds.Tables("tblSelections")) Is Nothing) Then
                MyBase.Tables.Add(New tblSelectionsDataTable(ds.Tables("tblSelections")))
            End If
            If (Not (ds.Tables("tblErrorLog_Maint")) Is Nothing) Then
                MyBase.Tables.Add(New tblErrorLog_MaintDataTable(ds.Tables("tblErrorLog_Maint")))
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
    Public ReadOnly Property tblBoats() As tblBoatsDataTable
        Get
            Return Me.tabletblBoats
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
    Public ReadOnly Property tblBoatsInClasses() As tblBoatsInClassesDataTable
        Get
            Return Me.tabletblBoatsInClasses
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
    Public ReadOnly Property tblScoreBasis() As tblScoreBasisDataTable
        Get
            Return Me.tabletblScoreBasis
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblTandem_RaceLinks() As tblTandem_RaceLinksDataTable
        Get
            Return Me.tabletblTandem_RaceLinks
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
    Public ReadOnly Property tblDiscardsDefault() As tblDiscardsDefaultDataTable
        Get
            Return Me.tabletblDiscardsDefault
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
    Public ReadOnly Property tblErrorLog_Maint() As tblErrorLog_MaintDataTable
        Get
            Return Me.tabletblErrorLog_Maint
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
        Dim cln As Mk1DB = CType(MyBase.Clone,Mk1DB)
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
            If (Not (ds.Tables("tblBoats")) Is Nothing) Then
                MyBase.Tables.Add(New tblBoatsDataTable(ds.Tables("tblBoats")))
            End If
            If (Not (ds.Tables("tblClasses")) Is Nothing) Then
                MyBase.Tables.Add(New tblClassesDataTable(ds.Tables("tblClasses")))
            End If
            If (Not (ds.Tables("tblBoatsInClasses")) Is Nothing) Then
                MyBase.Tables.Add(New tblBoatsInClassesDataTable(ds.Tables("tblBoatsInClasses")))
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
            If (Not (ds.Tables("tblScoreBasis")) Is Nothing) Then
                MyBase.Tables.Add(New tblScoreBasisDataTable(ds.Tables("tblScoreBasis")))
            End If
            If (Not (ds.Tables("tblTandem_RaceLinks")) Is Nothing) Then
                MyBase.Tables.Add(New tblTandem_RaceLinksDataTable(ds.Tables("tblTandem_RaceLinks")))
            End If
            If (Not (ds.Tables("tblDiscardsBySeries")) Is Nothing) Then
                MyBase.Tables.Add(New tblDiscardsBySeriesDataTable(ds.Tables("tblDiscardsBySeries")))
            End If
            If (Not (ds.Tables("tblDiscardsDefault")) Is Nothing) Then
                MyBase.Tables.Add(New tblDiscardsDefaultDataTable(ds.Tables("tblDiscardsDefault")))
            End If
            If (Not (ds.Tables("tblSelections")) Is Nothing) Then
                MyBase.Tables.Add(New tblSelectionsDataTable(ds.Tables("tblSelections")))
            End If
            If (Not (ds.Tables("tblErrorLog_Maint")) Is Nothing) Then
                MyBase.Tables.Add(New tblErrorLog_MaintDataTable(ds.Tables("tblErrorLog_Maint")))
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
        Me.tabletblBoats = CType(MyBase.Tables("tblBoats"),tblBoatsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblBoats) Is Nothing) Then
                Me.tabletblBoats.InitVars
            End If
        End If
        Me.tabletblClasses = CType(MyBase.Tables("tblClasses"),tblClassesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblClasses) Is Nothing) Then
                Me.tabletblClasses.InitVars
            End If
        End If
        Me.tabletblBoatsInClasses = CType(MyBase.Tables("tblBoatsInClasses"),tblBoatsInClassesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblBoatsInClasses) Is Nothing) Then
                Me.tabletblBoatsInClasses.InitVars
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
        Me.tabletblScoreBasis = CType(MyBase.Tables("tblScoreBasis"),tblScoreBasisDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblScoreBasis) Is Nothing) Then
                Me.tabletblScoreBasis.InitVars
            End If
        End If
        Me.tabletblTandem_RaceLinks = CType(MyBase.Tables("tblTandem_RaceLinks"),tblTandem_RaceLinksDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTandem_RaceLinks) Is Nothing) Then
                Me.tabletblTandem_RaceLinks.InitVars
            End If
        End If
        Me.tabletblDiscardsBySeries = CType(MyBase.Tables("tblDiscardsBySeries"),tblDiscardsBySeriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDiscardsBySeries) Is Nothing) Then
                Me.tabletblDiscardsBySeries.InitVars
            End If
        End If
        Me.tabletblDiscardsDefault = CType(MyBase.Tables("tblDiscardsDefault"),tblDiscardsDefaultDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblDiscardsDefault) Is Nothing) Then
                Me.tabletblDiscardsDefault.InitVars
            End If
        End If
        Me.tabletblSelections = CType(MyBase.Tables("tblSelections"),tblSelectionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblSelections) Is Nothing) Then
                Me.tabletblSelections.InitVars
            End If
        End If
        Me.tabletblErrorLog_Maint = CType(MyBase.Tables("tblErrorLog_Maint"),tblErrorLog_MaintDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblErrorLog_Maint) Is Nothing) Then
                Me.tabletblErrorLog_Maint.InitVars
            End If
        End If
        Me.relationtblBoatstblBoatsInClasses1 = Me.Relations("tblBoatstblBoatsInClasses1")
        Me.relationtblClassestblBoatsInClasses = Me.Relations("tblClassestblBoatsInClasses")
        Me.relationtblClassestblSeries = Me.Relations("tblClassestblSeries")
        Me.relationtblSeriestblRaces = Me.Relations("tblSeriestblRaces")
        Me.relationtblBoatsInClassestblResults1 = Me.Relations("tblBoatsInClassestblResults1")
        Me.relationtblRacestblResults = Me.Relations("tblRacestblResults")
        Me.relationtblSeriestblScoreBasis = Me.Relations("tblSeriestblScoreBasis")
        Me.relationtblRacestblTandem_RaceLinks = Me.Relations("tblRacestblTandem_RaceLinks")
        Me.relationtblSeriestblDiscardsBySeries = Me.Relations("tblSeriestblDiscardsBySeries")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "Mk1DB"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Mk1DB.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblBoats = New tblBoatsDataTable()
        MyBase.Tables.Add(Me.tabletblBoats)
        Me.tabletblClasses = New tblClassesDataTable()
        MyBase.Tables.Add(Me.tabletblClasses)
        Me.tabletblBoatsInClasses = New tblBoatsInClassesDataTable()
        MyBase.Tables.Add(Me.tabletblBoatsInClasses)
        Me.tabletblSeries = New tblSeriesDataTable()
        MyBase.Tables.Add(Me.tabletblSeries)
        Me.tabletblRaces = New tblRacesDataTable()
        MyBase.Tables.Add(Me.tabletblRaces)
        Me.tabletblResults = New tblResultsDataTable()
        MyBase.Tables.Add(Me.tabletblResults)
        Me.tabletblScoreBasis = New tblScoreBasisDataTable()
        MyBase.Tables.Add(Me.tabletblScoreBasis)
        Me.tabletblTandem_RaceLinks = New tblTandem_RaceLinksDataTable()
        MyBase.Tables.Add(Me.tabletblTandem_RaceLinks)
        Me.tabletblDiscardsBySeries = New tblDiscardsBySeriesDataTable()
        MyBase.Tables.Add(Me.tabletblDiscardsBySeries)
        Me.tabletblDiscardsDefault = New tblDiscardsDefaultDataTable()
        MyBase.Tables.Add(Me.tabletblDiscardsDefault)
        Me.tabletblSelections = New tblSelectionsDataTable()
        MyBase.Tables.Add(Me.tabletblSelections)
        Me.tabletblErrorLog_Maint = New tblErrorLog_MaintDataTable()
        MyBase.Tables.Add(Me.tabletblErrorLog_Maint)
        Me.relationtblBoatstblBoatsInClasses1 = New Global.System.Data.DataRelation("tblBoatstblBoatsInClasses1", New Global.System.Data.DataColumn() {Me.tabletblBoats.BoatKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblBoatsInClasses.BoatKeyColumn}, false)
        Me.Relations.Add(Me.relationtblBoatstblBoatsInClasses1)
        Me.relationtblClassestblBoatsInClasses = New Global.System.Data.DataRelation("tblClassestblBoatsInClasses", New Global.System.Data.DataColumn() {Me.tabletblClasses.ClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblBoatsInClasses.ClassKeyColumn}, false)
        Me.Relations.Add(Me.relationtblClassestblBoatsInClasses)
        Me.relationtblClassestblSeries = New Global.System.Data.DataRelation("tblClassestblSeries", New Global.System.Data.DataColumn() {Me.tabletblClasses.ClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblSeries.ClassKeyColumn}, false)
        Me.Relations.Add(Me.relationtblClassestblSeries)
        Me.relationtblSeriestblRaces = New Global.System.Data.DataRelation("tblSeriestblRaces", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblRaces.SeriesKeyColumn}, false)
        Me.Relations.Add(Me.relationtblSeriestblRaces)
        Me.relationtblBoatsInClassestblResults1 = New Global.System.Data.DataRelation("tblBoatsInClassestblResults1", New Global.System.Data.DataColumn() {Me.tabletblBoatsInClasses.BoatInClassKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblResults.BoatInClassKeyColumn}, false)
        Me.Relations.Add(Me.relationtblBoatsInClassestblResults1)
        Me.relationtblRacestblResults = New Global.System.Data.DataRelation("tblRacestblResults", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblResults.RaceKeyColumn}, false)
        Me.Relations.Add(Me.relationtblRacestblResults)
        Me.relationtblSeriestblScoreBasis = New Global.System.Data.DataRelation("tblSeriestblScoreBasis", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblScoreBasis.SeriesKeyColumn}, false)
        Me.Relations.Add(Me.relationtblSeriestblScoreBasis)
        Me.relationtblRacestblTandem_RaceLinks = New Global.System.Data.DataRelation("tblRacestblTandem_RaceLinks", New Global.System.Data.DataColumn() {Me.tabletblRaces.RaceKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblTandem_RaceLinks.RealRaceKeyColumn}, false)
        Me.Relations.Add(Me.relationtblRacestblTandem_RaceLinks)
        Me.relationtblSeriestblDiscardsBySeries = New Global.System.Data.DataRelation("tblSeriestblDiscardsBySeries", New Global.System.Data.DataColumn() {Me.tabletblSeries.SeriesKeyColumn}, New Global.System.Data.DataColumn() {Me.tabletblDiscardsBySeries.SeriesKeyColumn}, false)
        Me.Relations.Add(Me.relationtblSeriestblDiscardsBySeries)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblBoats() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblClasses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblBoatsInClasses() As Boolean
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
    Private Function ShouldSerializetblScoreBasis() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblTandem_RaceLinks() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblDiscardsBySeries() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetblDiscardsDefault() As Boolean
        Return false
    End Function
    
End Class
