Option Strict Off
Option Explicit On


<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("RefTables"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class RefTables
    Inherits Global.System.Data.DataSet

    Private tablerefScoreBaseDescriptions As refScoreBaseDescriptionsDataTable

    Private tablerefHcapTypes As refHcapTypesDataTable

    Private tablerefRDGTypes As refRDGTypesDataTable

    Private tablerefResultStatus As refResultStatusDataTable

    Private tablerefScoringSystem As refScoringSystemDataTable

    Private tablerefRaceStatus As refRaceStatusDataTable

    Private tablerefCRSEmails As refCRSEmailsDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
        Me.InitExpressions()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions()
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("refScoreBaseDescriptions")) Is Nothing) Then
                MyBase.Tables.Add(New refScoreBaseDescriptionsDataTable(ds.Tables("refScoreBaseDescriptions")))
            End If
            If (Not (ds.Tables("refHcapTypes")) Is Nothing) Then
                MyBase.Tables.Add(New refHcapTypesDataTable(ds.Tables("refHcapTypes")))
            End If
            If (Not (ds.Tables("refRDGTypes")) Is Nothing) Then
                MyBase.Tables.Add(New refRDGTypesDataTable(ds.Tables("refRDGTypes")))
            End If
            If (Not (ds.Tables("refResultStatus")) Is Nothing) Then
                MyBase.Tables.Add(New refResultStatusDataTable(ds.Tables("refResultStatus")))
            End If
            If (Not (ds.Tables("refScoringSystem")) Is Nothing) Then
                MyBase.Tables.Add(New refScoringSystemDataTable(ds.Tables("refScoringSystem")))
            End If
            If (Not (ds.Tables("refRaceStatus")) Is Nothing) Then
                MyBase.Tables.Add(New refRaceStatusDataTable(ds.Tables("refRaceStatus")))
            End If
            If (Not (ds.Tables("refCRSEmails")) Is Nothing) Then
                MyBase.Tables.Add(New refCRSEmailsDataTable(ds.Tables("refCRSEmails")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            Me.InitExpressions()
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property refScoreBaseDescriptions() As refScoreBaseDescriptionsDataTable
        Get
            Return Me.tablerefScoreBaseDescriptions
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property refHcapTypes() As refHcapTypesDataTable
        Get
            Return Me.tablerefHcapTypes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property refRDGTypes() As refRDGTypesDataTable
        Get
            Return Me.tablerefRDGTypes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property refResultStatus() As refResultStatusDataTable
        Get
            Return Me.tablerefResultStatus
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property refScoringSystem() As refScoringSystemDataTable
        Get
            Return Me.tablerefScoringSystem
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property refRaceStatus() As refRaceStatusDataTable
        Get
            Return Me.tablerefRaceStatus
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property refCRSEmails() As refCRSEmailsDataTable
        Get
            Return Me.tablerefCRSEmails
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As RefTables = CType(MyBase.Clone, RefTables)
        cln.InitVars()
        cln.InitExpressions()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("refScoreBaseDescriptions")) Is Nothing) Then
                MyBase.Tables.Add(New refScoreBaseDescriptionsDataTable(ds.Tables("refScoreBaseDescriptions")))
            End If
            If (Not (ds.Tables("refHcapTypes")) Is Nothing) Then
                MyBase.Tables.Add(New refHcapTypesDataTable(ds.Tables("refHcapTypes")))
            End If
            If (Not (ds.Tables("refRDGTypes")) Is Nothing) Then
                MyBase.Tables.Add(New refRDGTypesDataTable(ds.Tables("refRDGTypes")))
            End If
            If (Not (ds.Tables("refResultStatus")) Is Nothing) Then
                MyBase.Tables.Add(New refResultStatusDataTable(ds.Tables("refResultStatus")))
            End If
            If (Not (ds.Tables("refScoringSystem")) Is Nothing) Then
                MyBase.Tables.Add(New refScoringSystemDataTable(ds.Tables("refScoringSystem")))
            End If
            If (Not (ds.Tables("refRaceStatus")) Is Nothing) Then
                MyBase.Tables.Add(New refRaceStatusDataTable(ds.Tables("refRaceStatus")))
            End If
            If (Not (ds.Tables("refCRSEmails")) Is Nothing) Then
                MyBase.Tables.Add(New refCRSEmailsDataTable(ds.Tables("refCRSEmails")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablerefScoreBaseDescriptions = CType(MyBase.Tables("refScoreBaseDescriptions"), refScoreBaseDescriptionsDataTable)
        If (initTable = True) Then
            If (Not (Me.tablerefScoreBaseDescriptions) Is Nothing) Then
                Me.tablerefScoreBaseDescriptions.InitVars()
            End If
        End If
        Me.tablerefHcapTypes = CType(MyBase.Tables("refHcapTypes"), refHcapTypesDataTable)
        If (initTable = True) Then
            If (Not (Me.tablerefHcapTypes) Is Nothing) Then
                Me.tablerefHcapTypes.InitVars()
            End If
        End If
        Me.tablerefRDGTypes = CType(MyBase.Tables("refRDGTypes"), refRDGTypesDataTable)
        If (initTable = True) Then
            If (Not (Me.tablerefRDGTypes) Is Nothing) Then
                Me.tablerefRDGTypes.InitVars()
            End If
        End If
        Me.tablerefResultStatus = CType(MyBase.Tables("refResultStatus"), refResultStatusDataTable)
        If (initTable = True) Then
            If (Not (Me.tablerefResultStatus) Is Nothing) Then
                Me.tablerefResultStatus.InitVars()
            End If
        End If
        Me.tablerefScoringSystem = CType(MyBase.Tables("refScoringSystem"), refScoringSystemDataTable)
        If (initTable = True) Then
            If (Not (Me.tablerefScoringSystem) Is Nothing) Then
                Me.tablerefScoringSystem.InitVars()
            End If
        End If
        Me.tablerefRaceStatus = CType(MyBase.Tables("refRaceStatus"), refRaceStatusDataTable)
        If (initTable = True) Then
            If (Not (Me.tablerefRaceStatus) Is Nothing) Then
                Me.tablerefRaceStatus.InitVars()
            End If
        End If
        Me.tablerefCRSEmails = CType(MyBase.Tables("refCRSEmails"), refCRSEmailsDataTable)
        If (initTable = True) Then
            If (Not (Me.tablerefCRSEmails) Is Nothing) Then
                Me.tablerefCRSEmails.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "RefTables"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/RefTables.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablerefScoreBaseDescriptions = New refScoreBaseDescriptionsDataTable()
        MyBase.Tables.Add(Me.tablerefScoreBaseDescriptions)
        Me.tablerefHcapTypes = New refHcapTypesDataTable()
        MyBase.Tables.Add(Me.tablerefHcapTypes)
        Me.tablerefRDGTypes = New refRDGTypesDataTable()
        MyBase.Tables.Add(Me.tablerefRDGTypes)
        Me.tablerefResultStatus = New refResultStatusDataTable(False)
        MyBase.Tables.Add(Me.tablerefResultStatus)
        Me.tablerefScoringSystem = New refScoringSystemDataTable()
        MyBase.Tables.Add(Me.tablerefScoringSystem)
        Me.tablerefRaceStatus = New refRaceStatusDataTable()
        MyBase.Tables.Add(Me.tablerefRaceStatus)
        Me.tablerefCRSEmails = New refCRSEmailsDataTable()
        MyBase.Tables.Add(Me.tablerefCRSEmails)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializerefScoreBaseDescriptions() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializerefHcapTypes() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializerefRDGTypes() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializerefResultStatus() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializerefScoringSystem() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializerefRaceStatus() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializerefCRSEmails() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As RefTables = New RefTables()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))

                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitExpressions()
        Me.refResultStatus.CompDescriptionColumn.Expression = "ShortDescription + '-' + LongDescription"
    End Sub

    '---------------------------------------------------------------
    '-------    START   methods to populate the reftables     -----
    '--------------------------------------------------------------

    Public Sub Populate()
        Me.PopulateGeneral()
    End Sub

    Private Sub PopulateGeneral()
        Dim t1 As Type = GetType(RENDALOR.TALTETO.BL.RENDALORBase.HcapTypes)
        Dim values As Array = [Enum].GetValues(t1)
        Dim name As String
        Dim itemRow As RefTables.refHcapTypesRow

        Dim key As Integer
        For Each key In values
            name = [Enum].GetName(t1, key)
            itemRow = Me.refHcapTypes.NewrefHcapTypesRow
            itemRow.HcapTypeKey = key
            itemRow.HcapTypeDescription = name
            Me.refHcapTypes.Rows.Add(itemRow)
        Next

        Dim resultStatiList As List(Of EnumItem) = _
            ResultStatusList.GetResultStati(EnumItem.PublicFaceEnum.NameAndDescription)

        Dim aResultStaus As EnumItem
        Dim aResultStausRow As RefTables.refResultStatusRow

        For Each aResultStaus In resultStatiList
            aResultStausRow = Me.refResultStatus.NewrefResultStatusRow
            aResultStausRow.StatusKey = aResultStaus.Value
            aResultStausRow.ShortDescription = aResultStaus.Name
            aResultStausRow.LongDescription = aResultStaus.Description
            Me.refResultStatus.Rows.Add(aResultStausRow)
        Next

        t1 = GetType(RENDALOR.TALTETO.BL.RENDALORBase.ScoreBase)
        values = [Enum].GetValues(t1)

        Dim keyScoreBase As Integer
        Dim scoreBaseRow As RefTables.refScoreBaseDescriptionsRow
        For Each keyScoreBase In values
            name = [Enum].GetName(t1, keyScoreBase)
            scoreBaseRow = Me.refScoreBaseDescriptions.NewrefScoreBaseDescriptionsRow
            scoreBaseRow.ScoreBaseKey = keyScoreBase
            scoreBaseRow.ScoreBaseDescription = name
            Me.refScoreBaseDescriptions.Rows.Add(scoreBaseRow)
        Next

        t1 = GetType(RENDALOR.TALTETO.BL.RENDALORBase.CRSEmailsToSend)
        values = [Enum].GetValues(GetType(RENDALOR.TALTETO.BL.RENDALORBase.CRSEmailsToSend))

        Dim keyCRSEmail As Integer
        Dim crsEmailRow As RefTables.refCRSEmailsRow
        For Each keyCRSEmail In values
            name = [Enum].GetName(t1, keyCRSEmail)
            crsEmailRow = Me.refCRSEmails.NewrefCRSEmailsRow
            crsEmailRow.CRSEmailKey = keyCRSEmail
            crsEmailRow.CRSEmailDescription = name
            Me.refCRSEmails.Rows.Add(crsEmailRow)
        Next

        t1 = GetType(RENDALOR.TALTETO.BL.RENDALORBase.RaceStatus)
        values = [Enum].GetValues(GetType(RENDALOR.TALTETO.BL.RENDALORBase.RaceStatus))

        Dim keyRaceStatus As Integer
        Dim raceStatusRow As RefTables.refRaceStatusRow
        For Each keyRaceStatus In values
            name = [Enum].GetName(t1, keyRaceStatus)
            raceStatusRow = Me.refRaceStatus.NewrefRaceStatusRow
            raceStatusRow.Status = keyRaceStatus
            raceStatusRow.StatusDescription = name
            Me.refRaceStatus.Rows.Add(raceStatusRow)
        Next

        t1 = GetType(RENDALOR.TALTETO.BL.RDG.RDGTypeList)
        values = [Enum].GetValues(GetType(RENDALOR.TALTETO.BL.RDG.RDGTypeList))

        Dim keyRDGType As Byte
        Dim rdgRow As RefTables.refRDGTypesRow
        For Each keyRDGType In values
            name = [Enum].GetName(t1, keyRDGType)
            rdgRow = Me.refRDGTypes.NewrefRDGTypesRow
            rdgRow.RDGTypeKey = keyRDGType
            rdgRow.RDGTypeDescription = name
            Me.refRDGTypes.Rows.Add(rdgRow)
        Next

        t1 = GetType(RENDALOR.TALTETO.BL.RENDALORBase.ScoringSystem)
        values = [Enum].GetValues(GetType(RENDALOR.TALTETO.BL.RENDALORBase.ScoringSystem))

        Dim keyScoringSystem As Integer
        Dim scoreSystemRow As RefTables.refScoringSystemRow
        For Each keyScoringSystem In values
            name = [Enum].GetName(t1, keyScoringSystem)
            scoreSystemRow = Me.refScoringSystem.NewrefScoringSystemRow
            scoreSystemRow.ScoreSystemKey = keyScoringSystem
            scoreSystemRow.ScoreSystemName = name
            Me.refScoringSystem.Rows.Add(scoreSystemRow)
        Next
    End Sub
    '---------------------------------------------------------------
    '-------    END   methods to populate the reftables     -----
    '--------------------------------------------------------------

#Region "TableSchemas"

#Region " RefTables.refScoreBaseDescriptionsDataTable "
    <Global.System.Serializable(), _
    Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class refScoreBaseDescriptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of refScoreBaseDescriptionsRow)

        Private columnScoreBaseKey As Global.System.Data.DataColumn

        Private columnScoreBaseDescription As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "refScoreBaseDescriptions"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ScoreBaseKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScoreBaseKey
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ScoreBaseDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScoreBaseDescription
            End Get
        End Property

    End Class

#End Region

#End Region

End Class
