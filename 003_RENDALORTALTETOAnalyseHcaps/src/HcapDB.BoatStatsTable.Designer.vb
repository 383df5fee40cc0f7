Option Strict Off
Option Explicit On

Partial Public Class HcapDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblBoatStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblBoatStatsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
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
        Public ReadOnly Property NumberGoodPerformancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberGoodPerformances
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberPoorPerformancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberPoorPerformances
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberOutingsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOutings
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
        Public ReadOnly Property SailNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSailNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AvHcapAllColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvHcapAll
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AvTCCAchievedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvTCCAchieved
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AvTCCGoodPerformancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvTCCGoodPerformances
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MinTCCUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinTCCUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaxTCCUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxTCCUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SlowestHcapUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlowestHcapUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FastestHcapUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFastestHcapUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AvHcapGoodPerformancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvHcapGoodPerformances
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblBoatStatsRow
            Get
                Return CType(Me.Rows(index),tblBoatStatsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblBoatStatsRowChanging As tblBoatStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblBoatStatsRowChanged As tblBoatStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblBoatStatsRowDeleting As tblBoatStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblBoatStatsRowDeleted As tblBoatStatsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblBoatStatsRow(ByVal row As tblBoatStatsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblBoatStatsRow( _
                    ByVal BoatKey As Integer,  _
                    ByVal HcapTypeKey As Integer,  _
                    ByVal NumberGoodPerformances As Integer,  _
                    ByVal NumberPoorPerformances As Integer,  _
                    ByVal NumberOutings As Integer,  _
                    ByVal SailText As String,  _
                    ByVal BoatName As String,  _
                    ByVal BoatType As String,  _
                    ByVal SailNo As Integer,  _
                    ByVal AvHcapAll As String,  _
                    ByVal AvTCCAchieved As Double,  _
                    ByVal AvTCCGoodPerformances As Double,  _
                    ByVal MinTCCUsed As Double,  _
                    ByVal MaxTCCUsed As Double,  _
                    ByVal SlowestHcapUsed As String,  _
                    ByVal FastestHcapUsed As String,  _
                    ByVal AvHcapGoodPerformances As String,  _
                    ByVal DeltaPercent As String,  _
                    ByVal Delta As Double,  _
                    ByVal Config As String) As tblBoatStatsRow
            Dim rowtblBoatStatsRow As tblBoatStatsRow = CType(Me.NewRow,tblBoatStatsRow)
            Dim columnValuesArray() As Object = New Object() {BoatKey, HcapTypeKey, NumberGoodPerformances, NumberPoorPerformances, NumberOutings, SailText, BoatName, BoatType, SailNo, AvHcapAll, AvTCCAchieved, AvTCCGoodPerformances, MinTCCUsed, MaxTCCUsed, SlowestHcapUsed, FastestHcapUsed, AvHcapGoodPerformances, DeltaPercent, Delta, Config}
            rowtblBoatStatsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblBoatStatsRow)
            Return rowtblBoatStatsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblBoatStatsRow( _
                    ByVal BoatKey As Integer,  _
                    ByVal HcapTypeKey As Integer,  _
                    ByVal NumberGoodPerformances As Integer,  _
                    ByVal NumberPoorPerformances As Integer,  _
                    ByVal SailText As String,  _
                    ByVal BoatName As String,  _
                    ByVal BoatType As String,  _
                    ByVal SailNo As Integer,  _
                    ByVal AvHcapAll As String,  _
                    ByVal AvTCCAchieved As Double,  _
                    ByVal AvTCCGoodPerformances As Double,  _
                    ByVal MinTCCUsed As Double,  _
                    ByVal MaxTCCUsed As Double,  _
                    ByVal SlowestHcapUsed As String,  _
                    ByVal FastestHcapUsed As String,  _
                    ByVal AvHcapGoodPerformances As String,  _
                    ByVal DeltaPercent As String,  _
                    ByVal Delta As Double,  _
                    ByVal Config As String) As tblBoatStatsRow
            Dim rowtblBoatStatsRow As tblBoatStatsRow = CType(Me.NewRow,tblBoatStatsRow)
            Dim columnValuesArray() As Object = New Object() {BoatKey, HcapTypeKey, NumberGoodPerformances, NumberPoorPerformances, Nothing, SailText, BoatName, BoatType, SailNo, AvHcapAll, AvTCCAchieved, AvTCCGoodPerformances, MinTCCUsed, MaxTCCUsed, SlowestHcapUsed, FastestHcapUsed, AvHcapGoodPerformances, DeltaPercent, Delta, Config}
            rowtblBoatStatsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblBoatStatsRow)
            Return rowtblBoatStatsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByBoatKeyHcapTypeKey(ByVal BoatKey As Integer, ByVal HcapTypeKey As Integer) As tblBoatStatsRow
            Return CType(Me.Rows.Find(New Object() {BoatKey, HcapTypeKey}),tblBoatStatsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblBoatStatsDataTable = CType(MyBase.Clone,tblBoatStatsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblBoatStatsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBoatKey = MyBase.Columns("BoatKey")
            Me.columnHcapTypeKey = MyBase.Columns("HcapTypeKey")
            Me.columnNumberGoodPerformances = MyBase.Columns("NumberGoodPerformances")
            Me.columnNumberPoorPerformances = MyBase.Columns("NumberPoorPerformances")
            Me.columnNumberOutings = MyBase.Columns("NumberOutings")
            Me.columnSailText = MyBase.Columns("SailText")
            Me.columnBoatName = MyBase.Columns("BoatName")
            Me.columnBoatType = MyBase.Columns("BoatType")
            Me.columnSailNo = MyBase.Columns("SailNo")
            Me.columnAvHcapAll = MyBase.Columns("AvHcapAll")
            Me.columnAvTCCAchieved = MyBase.Columns("AvTCCAchieved")
            Me.columnAvTCCGoodPerformances = MyBase.Columns("AvTCCGoodPerformances")
            Me.columnMinTCCUsed = MyBase.Columns("MinTCCUsed")
            Me.columnMaxTCCUsed = MyBase.Columns("MaxTCCUsed")
            Me.columnSlowestHcapUsed = MyBase.Columns("SlowestHcapUsed")
            Me.columnFastestHcapUsed = MyBase.Columns("FastestHcapUsed")
            Me.columnAvHcapGoodPerformances = MyBase.Columns("AvHcapGoodPerformances")
            Me.columnDeltaPercent = MyBase.Columns("DeltaPercent")
            Me.columnDelta = MyBase.Columns("Delta")
            Me.columnConfig = MyBase.Columns("Config")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBoatKey = New Global.System.Data.DataColumn("BoatKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatKey)
            Me.columnHcapTypeKey = New Global.System.Data.DataColumn("HcapTypeKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapTypeKey)
            Me.columnNumberGoodPerformances = New Global.System.Data.DataColumn("NumberGoodPerformances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberGoodPerformances)
            Me.columnNumberPoorPerformances = New Global.System.Data.DataColumn("NumberPoorPerformances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberPoorPerformances)
            Me.columnNumberOutings = New Global.System.Data.DataColumn("NumberOutings", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberOutings)
            Me.columnSailText = New Global.System.Data.DataColumn("SailText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSailText)
            Me.columnBoatName = New Global.System.Data.DataColumn("BoatName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatName)
            Me.columnBoatType = New Global.System.Data.DataColumn("BoatType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatType)
            Me.columnSailNo = New Global.System.Data.DataColumn("SailNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSailNo)
            Me.columnAvHcapAll = New Global.System.Data.DataColumn("AvHcapAll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvHcapAll)
            Me.columnAvTCCAchieved = New Global.System.Data.DataColumn("AvTCCAchieved", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvTCCAchieved)
            Me.columnAvTCCGoodPerformances = New Global.System.Data.DataColumn("AvTCCGoodPerformances", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvTCCGoodPerformances)
            Me.columnMinTCCUsed = New Global.System.Data.DataColumn("MinTCCUsed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTCCUsed)
            Me.columnMaxTCCUsed = New Global.System.Data.DataColumn("MaxTCCUsed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxTCCUsed)
            Me.columnSlowestHcapUsed = New Global.System.Data.DataColumn("SlowestHcapUsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlowestHcapUsed)
            Me.columnFastestHcapUsed = New Global.System.Data.DataColumn("FastestHcapUsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFastestHcapUsed)
            Me.columnAvHcapGoodPerformances = New Global.System.Data.DataColumn("AvHcapGoodPerformances", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvHcapGoodPerformances)
            Me.columnDeltaPercent = New Global.System.Data.DataColumn("DeltaPercent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeltaPercent)
            Me.columnDelta = New Global.System.Data.DataColumn("Delta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelta)
            Me.columnConfig = New Global.System.Data.DataColumn("Config", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfig)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBoatKey, Me.columnHcapTypeKey}, true))
            Me.columnBoatKey.AllowDBNull = false
            Me.columnBoatKey.DefaultValue = CType(0,Integer)
            Me.columnHcapTypeKey.AllowDBNull = false
            Me.columnHcapTypeKey.DefaultValue = CType(0,Integer)
            Me.columnNumberGoodPerformances.AllowDBNull = false
            Me.columnNumberGoodPerformances.DefaultValue = CType(0,Integer)
            Me.columnNumberPoorPerformances.AllowDBNull = false
            Me.columnNumberPoorPerformances.DefaultValue = CType(0,Integer)
            Me.columnNumberOutings.AllowDBNull = false
            Me.columnNumberOutings.ReadOnly = true
            Me.columnNumberOutings.DefaultValue = CType(0,Integer)
            Me.columnSailNo.AllowDBNull = false
            Me.columnSailNo.DefaultValue = CType(0,Integer)
            Me.columnAvTCCAchieved.AllowDBNull = false
            Me.columnAvTCCAchieved.DefaultValue = CType(1,Double)
            Me.columnAvTCCGoodPerformances.AllowDBNull = false
            Me.columnAvTCCGoodPerformances.DefaultValue = CType(1,Double)
            Me.columnMinTCCUsed.AllowDBNull = false
            Me.columnMinTCCUsed.DefaultValue = CType(1,Double)
            Me.columnMaxTCCUsed.AllowDBNull = false
            Me.columnMaxTCCUsed.DefaultValue = CType(1,Double)
            Me.columnDeltaPercent.AllowDBNull = false
            Me.columnDeltaPercent.DefaultValue = "-"
            Me.columnDelta.DefaultValue = CType(0,Double)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblBoatStatsRow() As tblBoatStatsRow
            Return CType(Me.NewRow,tblBoatStatsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblBoatStatsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblBoatStatsRow)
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
            If (Not (Me.tblBoatStatsRowChangedEvent) Is Nothing) Then
                RaiseEvent tblBoatStatsRowChanged(Me, New tblBoatStatsRowChangeEvent(CType(e.Row,tblBoatStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblBoatStatsRowChangingEvent) Is Nothing) Then
                RaiseEvent tblBoatStatsRowChanging(Me, New tblBoatStatsRowChangeEvent(CType(e.Row,tblBoatStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblBoatStatsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblBoatStatsRowDeleted(Me, New tblBoatStatsRowChangeEvent(CType(e.Row,tblBoatStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblBoatStatsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblBoatStatsRowDeleting(Me, New tblBoatStatsRowChangeEvent(CType(e.Row,tblBoatStatsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblBoatStatsRow(ByVal row As tblBoatStatsRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
