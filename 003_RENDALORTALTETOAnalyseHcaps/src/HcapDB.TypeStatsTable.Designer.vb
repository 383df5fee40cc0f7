Option Strict Off
Option Explicit On

Partial Public Class HcapDB
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Represents the strongly named DataTable class.
    ''' </summary>
    Partial Public Class tblTypeStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTypeStatsRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function FindByHcapTypeKeyConfigBoatType(ByVal HcapTypeKey As Integer, ByVal Config As String, ByVal BoatType As String) As tblTypeStatsRow
            Return CType(Me.Rows.Find(New Object() {HcapTypeKey, Config, BoatType}), tblTypeStatsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblTypeStatsDataTable = CType(MyBase.Clone, tblTypeStatsDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblTypeStatsDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnHcapTypeKey = MyBase.Columns("HcapTypeKey")
            Me.columnAvTCCAchieved = MyBase.Columns("AvTCCAchieved")
            Me.columnAvHcapAchieved = MyBase.Columns("AvHcapAchieved")
            Me.columnNumberOfBoats = MyBase.Columns("NumberOfBoats")
            Me.columnNumberGoodPerformances = MyBase.Columns("NumberGoodPerformances")
            Me.columnNumberPoorPerformances = MyBase.Columns("NumberPoorPerformances")
            Me.columnNumberOutings = MyBase.Columns("NumberOutings")
            Me.columnMinTCCUsed = MyBase.Columns("MinTCCUsed")
            Me.columnMaxTCCUsed = MyBase.Columns("MaxTCCUsed")
            Me.columnAvTCCAll = MyBase.Columns("AvTCCAll")
            Me.columnAvTCCGoodPerformances = MyBase.Columns("AvTCCGoodPerformances")
            Me.columnSlowestHcapUsed = MyBase.Columns("SlowestHcapUsed")
            Me.columnFastestHcapUsed = MyBase.Columns("FastestHcapUsed")
            Me.columnAvHcapAll = MyBase.Columns("AvHcapAll")
            Me.columnAvHcapGoodPerformances = MyBase.Columns("AvHcapGoodPerformances")
            Me.columnDeltaPercent = MyBase.Columns("DeltaPercent")
            Me.columnDelta = MyBase.Columns("Delta")
            Me.columnConfig = MyBase.Columns("Config")
            Me.columnBoatType = MyBase.Columns("BoatType")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnHcapTypeKey = New Global.System.Data.DataColumn("HcapTypeKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapTypeKey)
            Me.columnAvTCCAchieved = New Global.System.Data.DataColumn("AvTCCAchieved", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvTCCAchieved)
            Me.columnAvHcapAchieved = New Global.System.Data.DataColumn("AvHcapAchieved", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvHcapAchieved)
            Me.columnNumberOfBoats = New Global.System.Data.DataColumn("NumberOfBoats", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberOfBoats)
            Me.columnNumberGoodPerformances = New Global.System.Data.DataColumn("NumberGoodPerformances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberGoodPerformances)
            Me.columnNumberPoorPerformances = New Global.System.Data.DataColumn("NumberPoorPerformances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberPoorPerformances)
            Me.columnNumberOutings = New Global.System.Data.DataColumn("NumberOutings", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberOutings)
            Me.columnMinTCCUsed = New Global.System.Data.DataColumn("MinTCCUsed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTCCUsed)
            Me.columnMaxTCCUsed = New Global.System.Data.DataColumn("MaxTCCUsed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxTCCUsed)
            Me.columnAvTCCAll = New Global.System.Data.DataColumn("AvTCCAll", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvTCCAll)
            Me.columnAvTCCGoodPerformances = New Global.System.Data.DataColumn("AvTCCGoodPerformances", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvTCCGoodPerformances)
            Me.columnSlowestHcapUsed = New Global.System.Data.DataColumn("SlowestHcapUsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlowestHcapUsed)
            Me.columnFastestHcapUsed = New Global.System.Data.DataColumn("FastestHcapUsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFastestHcapUsed)
            Me.columnAvHcapAll = New Global.System.Data.DataColumn("AvHcapAll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvHcapAll)
            Me.columnAvHcapGoodPerformances = New Global.System.Data.DataColumn("AvHcapGoodPerformances", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvHcapGoodPerformances)
            Me.columnDeltaPercent = New Global.System.Data.DataColumn("DeltaPercent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeltaPercent)
            Me.columnDelta = New Global.System.Data.DataColumn("Delta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelta)
            Me.columnConfig = New Global.System.Data.DataColumn("Config", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfig)
            Me.columnBoatType = New Global.System.Data.DataColumn("BoatType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatType)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("tblTypeStatsKey1", New Global.System.Data.DataColumn() {Me.columnHcapTypeKey, Me.columnConfig, Me.columnBoatType}, True))
            Me.columnHcapTypeKey.AllowDBNull = False
            Me.columnHcapTypeKey.DefaultValue = CType(0, Integer)
            Me.columnAvTCCAchieved.AllowDBNull = False
            Me.columnAvTCCAchieved.DefaultValue = CType(1, Double)
            Me.columnNumberOfBoats.AllowDBNull = False
            Me.columnNumberOfBoats.DefaultValue = CType(0, Integer)
            Me.columnNumberGoodPerformances.AllowDBNull = False
            Me.columnNumberGoodPerformances.DefaultValue = CType(0, Integer)
            Me.columnNumberPoorPerformances.AllowDBNull = False
            Me.columnNumberPoorPerformances.DefaultValue = CType(0, Integer)
            Me.columnNumberOutings.AllowDBNull = False
            Me.columnNumberOutings.ReadOnly = True
            Me.columnNumberOutings.DefaultValue = CType(0, Integer)
            Me.columnMinTCCUsed.AllowDBNull = False
            Me.columnMinTCCUsed.DefaultValue = CType(1, Double)
            Me.columnMaxTCCUsed.AllowDBNull = False
            Me.columnMaxTCCUsed.DefaultValue = CType(1, Double)
            Me.columnAvTCCAll.AllowDBNull = False
            Me.columnAvTCCAll.DefaultValue = CType(1, Double)
            Me.columnAvTCCGoodPerformances.AllowDBNull = False
            Me.columnAvTCCGoodPerformances.DefaultValue = CType(1, Double)
            Me.columnDeltaPercent.AllowDBNull = False
            Me.columnDeltaPercent.DefaultValue = CType("-", String)
            Me.columnDelta.DefaultValue = CType(0, Double)
            Me.columnConfig.AllowDBNull = False
            Me.columnBoatType.AllowDBNull = False
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewtblTypeStatsRow() As tblTypeStatsRow
            Return CType(Me.NewRow, tblTypeStatsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTypeStatsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTypeStatsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitExpressions()
            Me.NumberOutingsColumn.Expression = "NumberGoodPerformances + NumberPoorPerformances"
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblTypeStatsRowChanged(Me, New tblTypeStatsRowChangeEvent(CType(e.Row, tblTypeStatsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblTypeStatsRowChanging(Me, New tblTypeStatsRowChangeEvent(CType(e.Row, tblTypeStatsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblTypeStatsRowDeleted(Me, New tblTypeStatsRowChangeEvent(CType(e.Row, tblTypeStatsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblTypeStatsRowDeleting(Me, New tblTypeStatsRowChangeEvent(CType(e.Row, tblTypeStatsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemovetblTypeStatsRow(ByVal row As tblTypeStatsRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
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
            attribute2.FixedValue = "tblTypeStatsDataTable"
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

        Public Enum Enum_TypeStatsSortOrder
            None
            Type
            NumberOfBoats
            NumberGoodPerformances
            NumberPoorPerformances
            AvHcapGoodPerformances
            SlowestHcapUsed = 7
            FastestHcapUsed
            Delta
        End Enum

        ''' <summary>
        ''' sort the details (used for reports)
        ''' </summary>
        Public Function GetSortedTypeStatsList(ByVal SortOrder As Enum_TypeStatsSortOrder, _
                                                ByVal HcapType As BL.RENDALORBase.HcapTypes) As List(Of tblTypeStatsRow)
            Dim details As List(Of tblTypeStatsRow) = New List(Of tblTypeStatsRow)
            For Each row As tblTypeStatsRow In Me.Rows
                If row.HcapTypeKey = HcapType Then details.Add(row)
            Next

            details.Sort(New SortComparer(SortOrder))

            Return details
        End Function

        Public Class SortComparer
            Implements System.Collections.Generic.IComparer(Of tblTypeStatsRow)

            ''' <summary>
            ''' the sort order
            ''' </summary>
            Private ReadOnly TypeStatsSortOrder As Enum_TypeStatsSortOrder

            ''' <summary>
            ''' initialises a new instance of the <see cref="SortComparer" /> class
            ''' </summary>
            ''' <param name="SortOrder">the sort order</param>
            Public Sub New(ByVal SortOrder As Enum_TypeStatsSortOrder)
                Me.TypeStatsSortOrder = SortOrder
            End Sub

            ''' <summary>
            ''' compare rows for the order by clause
            ''' </summary>
            ''' <param name="x">row 1</param>
            ''' <param name="y">row 2</param>
            Public Function Compare(x As tblTypeStatsRow, y As tblTypeStatsRow) As Integer Implements System.Collections.Generic.IComparer(Of tblTypeStatsRow).Compare
                Dim Result As Integer = 0

                If (x Is Nothing) AndAlso (y Is Nothing) Then
                    Result = 0
                ElseIf x Is Nothing Then
                    Result = -1
                ElseIf y Is Nothing Then
                    Result = 1
                Else
                    Select Case Me.TypeStatsSortOrder
                        Case Enum_TypeStatsSortOrder.AvHcapGoodPerformances
                            If x.AvHcapGoodPerformances > y.AvHcapGoodPerformances Then
                                Result = 1
                            ElseIf x.AvHcapGoodPerformances < y.AvHcapGoodPerformances Then
                                Result = -1
                            End If

                        Case Enum_TypeStatsSortOrder.Type
                            If x.BoatType > y.BoatType Then
                                Result = 1
                            ElseIf x.BoatType < y.BoatType Then
                                Result = -1
                            End If

                        Case Enum_TypeStatsSortOrder.NumberOfBoats
                            If x.NumberOfBoats > y.NumberOfBoats Then
                                Result = 1
                            ElseIf x.NumberOfBoats < y.NumberOfBoats Then
                                Result = -1
                            End If

                        Case Enum_TypeStatsSortOrder.NumberGoodPerformances
                            If x.NumberGoodPerformances > y.NumberGoodPerformances Then
                                Result = 1
                            ElseIf x.NumberGoodPerformances < y.NumberGoodPerformances Then
                                Result = -1
                            End If

                        Case Enum_TypeStatsSortOrder.NumberPoorPerformances
                            If x.NumberPoorPerformances > y.NumberPoorPerformances Then
                                Result = 1
                            ElseIf x.NumberPoorPerformances < y.NumberPoorPerformances Then
                                Result = -1
                            End If

                        Case Enum_TypeStatsSortOrder.SlowestHcapUsed
                            If x.SlowestHcapUsed > y.SlowestHcapUsed Then
                                Result = 1
                            ElseIf x.SlowestHcapUsed < y.SlowestHcapUsed Then
                                Result = -1
                            End If

                        Case Enum_TypeStatsSortOrder.FastestHcapUsed
                            If x.FastestHcapUsed > y.FastestHcapUsed Then
                                Result = 1
                            ElseIf x.FastestHcapUsed < y.FastestHcapUsed Then
                                Result = -1
                            End If

                        Case Enum_TypeStatsSortOrder.Delta
                            If x.Delta > y.Delta Then
                                Result = 1
                            ElseIf x.Delta < y.Delta Then
                                Result = -1
                            End If

                        Case Else

                    End Select
                End If

                Return Result
            End Function
        End Class
    End Class

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class tblSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSummaryRow)

        Private columnHcapTypeKey As Global.System.Data.DataColumn

        Private columnClasses As Global.System.Data.DataColumn

        Private columnSeries As Global.System.Data.DataColumn

        Private columnRaces_Sailed As Global.System.Data.DataColumn

        Private columnRaces_Valid As Global.System.Data.DataColumn

        Private columnHcapTypeName As Global.System.Data.DataColumn

        ''' <summary>
        ''' initializes a new instance of the <see cref="tblSummaryDataTable"/> class
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "tblSummary"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' initializes a new instance of the <see cref="tblSummaryDataTable"/> class
        ''' </summary>
        ''' <param name="table">the data table</param>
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

        ''' <summary>
        ''' initializes a new instance of the <see cref="tblSummaryDataTable"/> class
        ''' </summary>
        ''' <param name="info">serialization info</param>
        ''' <param name="context">the streaming context</param>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Gets the column HcapTypeKey on this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HcapTypeKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapTypeKey
            End Get
        End Property

        ''' <summary>
        ''' Gets the column Classes on this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ClassesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClasses
            End Get
        End Property

        ''' <summary>
        ''' Gets the column Series on this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property SeriesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeries
            End Get
        End Property

        ''' <summary>
        ''' Gets the column Races_Sailed on this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Races_SailedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaces_Sailed
            End Get
        End Property

        ''' <summary>
        ''' Gets the column Races_Valid on this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Races_ValidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaces_Valid
            End Get
        End Property

        ''' <summary>
        ''' Gets the column HcapTypeName on this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HcapTypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapTypeName
            End Get
        End Property

        ''' <summary>
        ''' Gets the number of rows in this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Gets the specified row from this table
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As tblSummaryRow
            Get
                Return CType(Me.Rows(index), tblSummaryRow)
            End Get
        End Property

        ''' <summary>
        ''' Occurs when the specified row in this table is changing
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblSummaryRowChanging As tblSummaryRowChangeEventHandler

        ''' <summary>
        ''' Occurs when the specified row in this table has been changed
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event tblSummaryRowChanged As tblSummaryRowChangeEventHandler

    End Class

End Class
