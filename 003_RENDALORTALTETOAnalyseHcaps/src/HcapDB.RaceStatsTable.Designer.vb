Option Strict Off
Option Explicit On

Partial Public Class HcapDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblraceStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblraceStatsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TCCUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTCCUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ElapsedSecondsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElapsedSeconds
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CorrectedSecondsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorrectedSeconds
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HcapAchievedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapAchieved
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TCCAchievedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTCCAchieved
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BoatKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoatKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HcapTypeKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapTypeKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeltaPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeltaPercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDelta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ConfigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConfig
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblraceStatsRow
            Get
                Return CType(Me.Rows(index),tblraceStatsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblraceStatsRowChanging As tblraceStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblraceStatsRowChanged As tblraceStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblraceStatsRowDeleting As tblraceStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblraceStatsRowDeleted As tblraceStatsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblraceStatsRow(ByVal row As tblraceStatsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblraceStatsRow(ByVal parenttblHcapRacesRowByFK_tblHcapRaces_tblRaceStats As tblHcapRacesRow, ByVal LineNumber As Integer, ByVal PoorPerformer As Boolean, ByVal SailText As String, ByVal SailNo As Integer, ByVal BoatName As String, ByVal BoatType As String, ByVal HcapUsed As String, ByVal TCCUsed As Double, ByVal ElapsedSeconds As Integer, ByVal CorrectedSeconds As Integer, ByVal HcapAchieved As String, ByVal TCCAchieved As Double, ByVal BoatKey As Integer, ByVal HcapTypeKey As Integer, ByVal DeltaPercent As String, ByVal Delta As Double, ByVal Config As String) As tblraceStatsRow
            Dim rowtblraceStatsRow As tblraceStatsRow = CType(Me.NewRow,tblraceStatsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LineNumber, PoorPerformer, SailText, SailNo, BoatName, BoatType, HcapUsed, TCCUsed, ElapsedSeconds, CorrectedSeconds, HcapAchieved, TCCAchieved, BoatKey, HcapTypeKey, DeltaPercent, Delta, Config}
            If (Not (parenttblHcapRacesRowByFK_tblHcapRaces_tblRaceStats) Is Nothing) Then
                columnValuesArray(0) = parenttblHcapRacesRowByFK_tblHcapRaces_tblRaceStats(5)
            End If
            rowtblraceStatsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblraceStatsRow)
            Return rowtblraceStatsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRaceKeyLineNumber(ByVal RaceKey As Integer, ByVal LineNumber As Integer) As tblraceStatsRow
            Return CType(Me.Rows.Find(New Object() {RaceKey, LineNumber}),tblraceStatsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblraceStatsDataTable = CType(MyBase.Clone,tblraceStatsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblraceStatsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRaceKey = MyBase.Columns("RaceKey")
            Me.columnLineNumber = MyBase.Columns("LineNumber")
            Me.columnPoorPerformer = MyBase.Columns("PoorPerformer")
            Me.columnSailText = MyBase.Columns("SailText")
            Me.columnSailNo = MyBase.Columns("SailNo")
            Me.columnBoatName = MyBase.Columns("BoatName")
            Me.columnBoatType = MyBase.Columns("BoatType")
            Me.columnHcapUsed = MyBase.Columns("HcapUsed")
            Me.columnTCCUsed = MyBase.Columns("TCCUsed")
            Me.columnElapsedSeconds = MyBase.Columns("ElapsedSeconds")
            Me.columnCorrectedSeconds = MyBase.Columns("CorrectedSeconds")
            Me.columnHcapAchieved = MyBase.Columns("HcapAchieved")
            Me.columnTCCAchieved = MyBase.Columns("TCCAchieved")
            Me.columnBoatKey = MyBase.Columns("BoatKey")
            Me.columnHcapTypeKey = MyBase.Columns("HcapTypeKey")
            Me.columnDeltaPercent = MyBase.Columns("DeltaPercent")
            Me.columnDelta = MyBase.Columns("Delta")
            Me.columnConfig = MyBase.Columns("Config")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRaceKey = New Global.System.Data.DataColumn("RaceKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceKey)
            Me.columnLineNumber = New Global.System.Data.DataColumn("LineNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineNumber)
            Me.columnPoorPerformer = New Global.System.Data.DataColumn("PoorPerformer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoorPerformer)
            Me.columnSailText = New Global.System.Data.DataColumn("SailText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSailText)
            Me.columnSailNo = New Global.System.Data.DataColumn("SailNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSailNo)
            Me.columnBoatName = New Global.System.Data.DataColumn("BoatName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatName)
            Me.columnBoatType = New Global.System.Data.DataColumn("BoatType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatType)
            Me.columnHcapUsed = New Global.System.Data.DataColumn("HcapUsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapUsed)
            Me.columnTCCUsed = New Global.System.Data.DataColumn("TCCUsed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTCCUsed)
            Me.columnElapsedSeconds = New Global.System.Data.DataColumn("ElapsedSeconds", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElapsedSeconds)
            Me.columnCorrectedSeconds = New Global.System.Data.DataColumn("CorrectedSeconds", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorrectedSeconds)
            Me.columnHcapAchieved = New Global.System.Data.DataColumn("HcapAchieved", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapAchieved)
            Me.columnTCCAchieved = New Global.System.Data.DataColumn("TCCAchieved", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTCCAchieved)
            Me.columnBoatKey = New Global.System.Data.DataColumn("BoatKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatKey)
            Me.columnHcapTypeKey = New Global.System.Data.DataColumn("HcapTypeKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapTypeKey)
            Me.columnDeltaPercent = New Global.System.Data.DataColumn("DeltaPercent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeltaPercent)
            Me.columnDelta = New Global.System.Data.DataColumn("Delta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelta)
            Me.columnConfig = New Global.System.Data.DataColumn("Config", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfig)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRaceKey, Me.columnLineNumber}, true))
            Me.columnRaceKey.AllowDBNull = false
            Me.columnRaceKey.DefaultValue = CType(0,Integer)
            Me.columnLineNumber.AllowDBNull = false
            Me.columnLineNumber.DefaultValue = CType(0,Integer)
            Me.columnPoorPerformer.AllowDBNull = false
            Me.columnPoorPerformer.DefaultValue = CType(false,Boolean)
            Me.columnSailNo.AllowDBNull = false
            Me.columnSailNo.DefaultValue = CType(0,Integer)
            Me.columnTCCUsed.AllowDBNull = false
            Me.columnTCCUsed.DefaultValue = CType(1.0R,Double)
            Me.columnElapsedSeconds.AllowDBNull = false
            Me.columnElapsedSeconds.DefaultValue = CType(0,Integer)
            Me.columnCorrectedSeconds.AllowDBNull = false
            Me.columnCorrectedSeconds.DefaultValue = CType(0,Integer)
            Me.columnTCCAchieved.AllowDBNull = false
            Me.columnTCCAchieved.DefaultValue = CType(1.0R,Double)
            Me.columnBoatKey.AllowDBNull = false
            Me.columnBoatKey.DefaultValue = CType(0,Integer)
            Me.columnHcapTypeKey.AllowDBNull = false
            Me.columnHcapTypeKey.DefaultValue = CType(0,Integer)
            Me.columnDeltaPercent.AllowDBNull = false
            Me.columnDeltaPercent.DefaultValue = CType("-",String)
            Me.columnDelta.DefaultValue = CType(0.0R,Double)
            Me.ExtendedProperties.Add("Generator_RowClassName", "tblraceStatsRow")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "tblraceStatsRowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "tblraceStatsRowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "tblraceStatsDataTable")
            Me.ExtendedProperties.Add("Generator_TablePropName", "tblraceStats")
            Me.ExtendedProperties.Add("Generator_TableVarName", "tabletblraceStats")
            Me.ExtendedProperties.Add("Generator_UserTableName", "tblRaceStats")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblraceStatsRow() As tblraceStatsRow
            Return CType(Me.NewRow,tblraceStatsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblraceStatsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblraceStatsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblraceStatsRowChanged(Me, New tblraceStatsRowChangeEvent(CType(e.Row,tblraceStatsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblraceStatsRowChanging(Me, New tblraceStatsRowChangeEvent(CType(e.Row,tblraceStatsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblraceStatsRowDeleted(Me, New tblraceStatsRowChangeEvent(CType(e.Row,tblraceStatsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblraceStatsRowDeleting(Me, New tblraceStatsRowChangeEvent(CType(e.Row,tblraceStatsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblraceStatsRow(ByVal row As tblraceStatsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As HcapDB = New HcapDB()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblraceStatsDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblBoatStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblBoatStatsRow)
        
        Private columnBoatKey As Global.System.Data.DataColumn
        
        Private columnHcapTypeKey As Global.System.Data.DataColumn
        
        Private columnNumberGoodPerformances As Global.System.Data.DataColumn
        
        Private columnNumberPoorPerformances As Global.System.Data.DataColumn
        
        Private columnNumberOutings As Global.System.Data.DataColumn
        
        Private columnSailText As Global.System.Data.DataColumn
        
        Private columnBoatName As Global.System.Data.DataColumn
        
        Private columnBoatType As Global.System.Data.DataColumn
        
        Private columnSailNo As Global.System.Data.DataColumn
        
        Private columnAvHcapAll As Global.System.Data.DataColumn
        
        Private columnAvTCCAchieved As Global.System.Data.DataColumn
        
        Private columnAvTCCGoodPerformances As Global.System.Data.DataColumn
        
        Private columnMinTCCUsed As Global.System.Data.DataColumn
        
        Private columnMaxTCCUsed As Global.System.Data.DataColumn
        
        Private columnSlowestHcapUsed As Global.System.Data.DataColumn
        
        Private columnFastestHcapUsed As Global.System.Data.DataColumn
        
        Private columnAvHcapGoodPerformances As Global.System.Data.DataColumn
        
        Private columnDeltaPercent As Global.System.Data.DataColumn
        
        Private columnDelta As Global.System.Data.DataColumn
        
        Private columnConfig As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "tblBoatStats"
            Me.BeginInit
            Me.InitClass
            If initExpressions Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
    End Class
    
End Class
