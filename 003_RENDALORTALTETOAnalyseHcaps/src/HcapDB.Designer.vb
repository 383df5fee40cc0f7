Option Strict Off
Option Explicit On

Partial Public Class HcapDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblHcapRacesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblHcapRacesRow)
        
        Private columnStartTimeDate As Global.System.Data.DataColumn
        
        Private columnClassName As Global.System.Data.DataColumn
        
        Private columnSeriesName As Global.System.Data.DataColumn
        
        Private columnHcapTypeKey As Global.System.Data.DataColumn
        
        Private columnPoorPerformerCorrectedSecondsThreshold As Global.System.Data.DataColumn
        
        Private columnRaceKey As Global.System.Data.DataColumn
        
        Private columnRaceName As Global.System.Data.DataColumn
        
        Private columnNumberGoodPerformances As Global.System.Data.DataColumn
        
        Private columnNumberPoorPerformances As Global.System.Data.DataColumn
        
        Private columnNumberOutings As Global.System.Data.DataColumn
        
        Private columnAvCorrectedSeconds As Global.System.Data.DataColumn
        
        Private columnStandardCorrectedSeconds As Global.System.Data.DataColumn
        
        Private columnSeriesKey As Global.System.Data.DataColumn
        
        Private columnClassKey As Global.System.Data.DataColumn
        
        Private columnUserExcludedFromStats As Global.System.Data.DataColumn
        
        Private columnWind As Global.System.Data.DataColumn
        
        Private columnUploadedToRYAPY As Global.System.Data.DataColumn
        
        Private Shared columnStartTimeDate_defaultValue As Date
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapRacesRowChanging As tblHcapRacesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapRacesRowChanged As tblHcapRacesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapRacesRowDeleting As tblHcapRacesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblHcapRacesRowDeleted As tblHcapRacesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblHcapRacesRow(ByVal row As tblHcapRacesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblHcapRacesRow( _
                    ByVal StartTimeDate As Date,  _
                    ByVal ClassName As String,  _
                    ByVal SeriesName As String,  _
                    ByVal HcapTypeKey As Integer,  _
                    ByVal PoorPerformerCorrectedSecondsThreshold As Integer,  _
                    ByVal RaceKey As Integer,  _
                    ByVal RaceName As String,  _
                    ByVal NumberGoodPerformances As Integer,  _
                    ByVal NumberPoorPerformances As Integer,  _
                    ByVal NumberOutings As Integer,  _
                    ByVal AvCorrectedSeconds As Integer,  _
                    ByVal StandardCorrectedSeconds As Integer,  _
                    ByVal SeriesKey As Integer,  _
                    ByVal ClassKey As Integer,  _
                    ByVal UserExcludedFromStats As Boolean,  _
                    ByVal Wind As String,  _
                    ByVal UploadedToRYAPY As Boolean) As tblHcapRacesRow
            Dim rowtblHcapRacesRow As tblHcapRacesRow = CType(Me.NewRow,tblHcapRacesRow)
            Dim columnValuesArray() As Object = New Object() {StartTimeDate, ClassName, SeriesName, HcapTypeKey, PoorPerformerCorrectedSecondsThreshold, RaceKey, RaceName, NumberGoodPerformances, NumberPoorPerformances, NumberOutings, AvCorrectedSeconds, StandardCorrectedSeconds, SeriesKey, ClassKey, UserExcludedFromStats, Wind, UploadedToRYAPY}
            rowtblHcapRacesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblHcapRacesRow)
            Return rowtblHcapRacesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblHcapRacesRow( _
                    ByVal StartTimeDate As Date,  _
                    ByVal ClassName As String,  _
                    ByVal SeriesName As String,  _
                    ByVal HcapTypeKey As Integer,  _
                    ByVal PoorPerformerCorrectedSecondsThreshold As Integer,  _
                    ByVal RaceKey As Integer,  _
                    ByVal RaceName As String,  _
                    ByVal NumberGoodPerformances As Integer,  _
                    ByVal NumberPoorPerformances As Integer,  _
                    ByVal AvCorrectedSeconds As Integer,  _
                    ByVal StandardCorrectedSeconds As Integer,  _
                    ByVal SeriesKey As Integer,  _
                    ByVal ClassKey As Integer,  _
                    ByVal UserExcludedFromStats As Boolean,  _
                    ByVal Wind As String,  _
                    ByVal UploadedToRYAPY As Boolean) As tblHcapRacesRow
            Dim rowtblHcapRacesRow As tblHcapRacesRow = CType(Me.NewRow,tblHcapRacesRow)
            Dim columnValuesArray() As Object = New Object() {StartTimeDate, ClassName, SeriesName, HcapTypeKey, PoorPerformerCorrectedSecondsThreshold, RaceKey, RaceName, NumberGoodPerformances, NumberPoorPerformances, Nothing, AvCorrectedSeconds, StandardCorrectedSeconds, SeriesKey, ClassKey, UserExcludedFromStats, Wind, UploadedToRYAPY}
            rowtblHcapRacesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblHcapRacesRow)
            Return rowtblHcapRacesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRaceKey(ByVal RaceKey As Integer) As tblHcapRacesRow
            Return CType(Me.Rows.Find(New Object() {RaceKey}),tblHcapRacesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblHcapRacesDataTable = CType(MyBase.Clone,tblHcapRacesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblHcapRacesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnStartTimeDate = MyBase.Columns("StartTimeDate")
            Me.columnClassName = MyBase.Columns("ClassName")
            Me.columnSeriesName = MyBase.Columns("SeriesName")
            Me.columnHcapTypeKey = MyBase.Columns("HcapTypeKey")
            Me.columnPoorPerformerCorrectedSecondsThreshold = MyBase.Columns("PoorPerformerCorrectedSecondsThreshold")
            Me.columnRaceKey = MyBase.Columns("RaceKey")
            Me.columnRaceName = MyBase.Columns("RaceName")
            Me.columnNumberGoodPerformances = MyBase.Columns("NumberGoodPerformances")
            Me.columnNumberPoorPerformances = MyBase.Columns("NumberPoorPerformances")
            Me.columnNumberOutings = MyBase.Columns("NumberOutings")
            Me.columnAvCorrectedSeconds = MyBase.Columns("AvCorrectedSeconds")
            Me.columnStandardCorrectedSeconds = MyBase.Columns("StandardCorrectedSeconds")
            Me.columnSeriesKey = MyBase.Columns("SeriesKey")
            Me.columnClassKey = MyBase.Columns("ClassKey")
            Me.columnUserExcludedFromStats = MyBase.Columns("UserExcludedFromStats")
            Me.columnWind = MyBase.Columns("Wind")
            Me.columnUploadedToRYAPY = MyBase.Columns("UploadedToRYAPY")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnStartTimeDate = New Global.System.Data.DataColumn("StartTimeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartTimeDate)
            Me.columnClassName = New Global.System.Data.DataColumn("ClassName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName)
            Me.columnSeriesName = New Global.System.Data.DataColumn("SeriesName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriesName)
            Me.columnHcapTypeKey = New Global.System.Data.DataColumn("HcapTypeKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapTypeKey)
            Me.columnPoorPerformerCorrectedSecondsThreshold = New Global.System.Data.DataColumn("PoorPerformerCorrectedSecondsThreshold", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoorPerformerCorrectedSecondsThreshold)
            Me.columnRaceKey = New Global.System.Data.DataColumn("RaceKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceKey)
            Me.columnRaceName = New Global.System.Data.DataColumn("RaceName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceName)
            Me.columnNumberGoodPerformances = New Global.System.Data.DataColumn("NumberGoodPerformances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberGoodPerformances)
            Me.columnNumberPoorPerformances = New Global.System.Data.DataColumn("NumberPoorPerformances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberPoorPerformances)
            Me.columnNumberOutings = New Global.System.Data.DataColumn("NumberOutings", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberOutings)
            Me.columnAvCorrectedSeconds = New Global.System.Data.DataColumn("AvCorrectedSeconds", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvCorrectedSeconds)
            Me.columnStandardCorrectedSeconds = New Global.System.Data.DataColumn("StandardCorrectedSeconds", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardCorrectedSeconds)
            Me.columnSeriesKey = New Global.System.Data.DataColumn("SeriesKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriesKey)
            Me.columnClassKey = New Global.System.Data.DataColumn("ClassKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassKey)
            Me.columnUserExcludedFromStats = New Global.System.Data.DataColumn("UserExcludedFromStats", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserExcludedFromStats)
            Me.columnWind = New Global.System.Data.DataColumn("Wind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWind)
            Me.columnUploadedToRYAPY = New Global.System.Data.DataColumn("UploadedToRYAPY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploadedToRYAPY)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRaceKey}, true))
            Me.columnStartTimeDate.AllowDBNull = false
            Me.columnStartTimeDate.DefaultValue = CType(tblHcapRacesDataTable.columnStartTimeDate_defaultValue,Date)
            Me.columnHcapTypeKey.AllowDBNull = false
            Me.columnHcapTypeKey.DefaultValue = CType(0,Integer)
            Me.columnPoorPerformerCorrectedSecondsThreshold.AllowDBNull = false
            Me.columnPoorPerformerCorrectedSecondsThreshold.DefaultValue = CType(0,Integer)
            Me.columnRaceKey.AllowDBNull = false
            Me.columnRaceKey.Unique = true
            Me.columnRaceKey.DefaultValue = CType(0,Integer)
            Me.columnNumberGoodPerformances.AllowDBNull = false
            Me.columnNumberGoodPerformances.DefaultValue = CType(0,Integer)
            Me.columnNumberPoorPerformances.AllowDBNull = false
            Me.columnNumberPoorPerformances.DefaultValue = CType(0,Integer)
            Me.columnNumberOutings.AllowDBNull = false
            Me.columnNumberOutings.ReadOnly = true
            Me.columnNumberOutings.DefaultValue = CType(0,Integer)
            Me.columnAvCorrectedSeconds.AllowDBNull = false
            Me.columnAvCorrectedSeconds.DefaultValue = CType(0,Integer)
            Me.columnStandardCorrectedSeconds.AllowDBNull = false
            Me.columnStandardCorrectedSeconds.DefaultValue = CType(0,Integer)
            Me.columnSeriesKey.AllowDBNull = false
            Me.columnSeriesKey.DefaultValue = CType(0,Integer)
            Me.columnClassKey.AllowDBNull = false
            Me.columnClassKey.DefaultValue = CType(0,Integer)
            Me.columnUserExcludedFromStats.AllowDBNull = false
            Me.columnUserExcludedFromStats.DefaultValue = CType(false,Boolean)
            Me.columnWind.AllowDBNull = false
            Me.columnWind.DefaultValue = CType("unk/unk",String)
            Me.columnUploadedToRYAPY.AllowDBNull = false
            Me.columnUploadedToRYAPY.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblHcapRacesRow() As tblHcapRacesRow
            Return CType(Me.NewRow,tblHcapRacesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblHcapRacesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblHcapRacesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitExpressions()
            Me.NumberOutingsColumn.Expression = "NumberGoodPerformances + NumberPoorPerformances"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblHcapRacesRowChangedEvent) Is Nothing) Then
                RaiseEvent tblHcapRacesRowChanged(Me, New tblHcapRacesRowChangeEvent(CType(e.Row,tblHcapRacesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblHcapRacesRowChangingEvent) Is Nothing) Then
                RaiseEvent tblHcapRacesRowChanging(Me, New tblHcapRacesRowChangeEvent(CType(e.Row,tblHcapRacesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblHcapRacesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblHcapRacesRowDeleted(Me, New tblHcapRacesRowChangeEvent(CType(e.Row,tblHcapRacesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblHcapRacesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblHcapRacesRowDeleting(Me, New tblHcapRacesRowChangeEvent(CType(e.Row,tblHcapRacesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblHcapRacesRow(ByVal row As tblHcapRacesRow)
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
            attribute2.FixedValue = "tblHcapRacesDataTable"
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
    Partial Public Class tblraceStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblraceStatsRow)
        
        Private columnRaceKey As Global.System.Data.DataColumn
        
        Private columnLineNumber As Global.System.Data.DataColumn
        
        Private columnPoorPerformer As Global.System.Data.DataColumn
        
        Private columnSailText As Global.System.Data.DataColumn
        
        Private columnSailNo As Global.System.Data.DataColumn
        
        Private columnBoatName As Global.System.Data.DataColumn
        
        Private columnBoatType As Global.System.Data.DataColumn
        
        Private columnHcapUsed As Global.System.Data.DataColumn
        
        Private columnTCCUsed As Global.System.Data.DataColumn
        
        Private columnElapsedSeconds As Global.System.Data.DataColumn
        
        Private columnCorrectedSeconds As Global.System.Data.DataColumn
        
        Private columnHcapAchieved As Global.System.Data.DataColumn
        
        Private columnTCCAchieved As Global.System.Data.DataColumn
        
        Private columnBoatKey As Global.System.Data.DataColumn
        
        Private columnHcapTypeKey As Global.System.Data.DataColumn
        
        Private columnDeltaPercent As Global.System.Data.DataColumn
        
        Private columnDelta As Global.System.Data.DataColumn
        
        Private columnConfig As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblRaceStats"
            Me.BeginInit
            Me.InitClass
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RaceKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaceKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LineNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PoorPerformerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoorPerformer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SailTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSailText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SailNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSailNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BoatNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoatName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BoatTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoatType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HcapUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapUsed
            End Get
        End Property
        
    End Class

End Class
