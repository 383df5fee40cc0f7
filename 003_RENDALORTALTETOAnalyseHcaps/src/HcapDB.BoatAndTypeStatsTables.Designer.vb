Option Strict Off
Option Explicit On

Partial Public Class HcapDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblBoatStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblBoatStatsRow)
        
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
            attribute2.FixedValue = "tblBoatStatsDataTable"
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
        
        Public Function GetSortedBoatStatsList(ByVal SortOrder As Enum_BoatStatsSortOrder, ByVal HcapType As BL.RENDALORBase.HcapTypes) As System.Collections.Generic.List(Of tblBoatStatsRow)
            Dim temp As New System.Collections.Generic.List(Of tblBoatStatsRow)
            For Each boat As tblBoatStatsRow In MyBase.Rows
                If boat.HcapTypeKey = HcapType Then
                    temp.Add(boat)
                End If
            Next
            ' Use a nested class to perform the comparisons required.
            ' This is defined in this file later
            temp.Sort(New SortComparer(SortOrder))

            Return temp

        End Function

        Public Enum Enum_BoatStatsSortOrder
            None
            SailNo
            BoatName
            BoatType
            NumberGoodPerformances
            NumberPoorPerformances
            AvHcapAll
            AvHcapGoodPerformances
            FastestHcapUsed
            SlowestHcapUsed
            Delta

        End Enum

        Private Class SortComparer
            Implements IComparer(Of tblBoatStatsRow)
            Private ReadOnly BoatStatsSortOrder As tblBoatStatsDataTable.Enum_BoatStatsSortOrder
            Public Sub New(ByVal SortBy As tblBoatStatsDataTable.Enum_BoatStatsSortOrder)
                BoatStatsSortOrder = SortBy

            End Sub
            Public Function Compare(ByVal x As tblBoatStatsRow, ByVal y As tblBoatStatsRow) As Integer Implements IComparer(Of tblBoatStatsRow).Compare
                Dim Result As Integer = 0
                If x Is Nothing AndAlso y Is Nothing Then
                    Result = 0
                ElseIf x Is Nothing Then
                    Result = -1
                ElseIf y Is Nothing Then
                    Result = 1
                Else
                    Select Case BoatStatsSortOrder
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.None
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapGoodPerformances
                            If x.AvHcapGoodPerformances > y.AvHcapGoodPerformances Then
                                Result = 1
                            ElseIf x.AvHcapGoodPerformances < y.AvHcapGoodPerformances Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.AvHcapAll
                            If x.AvHcapAll > y.AvHcapAll Then
                                Result = 1
                            ElseIf x.AvHcapAll < y.AvHcapAll Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberPoorPerformances
                            If x.NumberPoorPerformances > y.NumberPoorPerformances Then
                                Result = 1
                            ElseIf x.NumberPoorPerformances < y.NumberPoorPerformances Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.Delta
                            If x.Delta > y.Delta Then
                                Result = 1
                            ElseIf x.Delta < y.Delta Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.FastestHcapUsed
                            If x.FastestHcapUsed > y.FastestHcapUsed Then
                                Result = 1
                            ElseIf x.FastestHcapUsed < y.FastestHcapUsed Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.NumberGoodPerformances
                            If x.NumberGoodPerformances > y.NumberGoodPerformances Then
                                Result = 1
                            ElseIf x.NumberGoodPerformances < y.NumberGoodPerformances Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatName
                            If x.BoatName > y.BoatName Then
                                Result = 1
                            ElseIf x.BoatName < y.BoatName Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SailNo
                            If x.SailNo > y.SailNo Then
                                Result = 1
                            ElseIf x.SailNo < y.SailNo Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.SlowestHcapUsed
                            If x.SlowestHcapUsed > y.SlowestHcapUsed Then
                                Result = 1
                            ElseIf x.SlowestHcapUsed < y.SlowestHcapUsed Then
                                Result = -1
                            End If
                        Case tblBoatStatsDataTable.Enum_BoatStatsSortOrder.BoatType
                            If x.BoatType > y.BoatType Then
                                Result = 1
                            ElseIf x.BoatType = y.BoatType AndAlso x.Config > y.Config Then
                                Result = 1
                            ElseIf x.BoatType = y.BoatType AndAlso x.Config < y.Config Then
                                Result = -1    'sort secondaries
                            ElseIf x.BoatType < y.BoatType Then
                                Result = -1
                            End If
                    End Select
                End If
                Return Result
            End Function
        End Class

    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblTypeStatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTypeStatsRow)
        
        Private columnHcapTypeKey As Global.System.Data.DataColumn
        
        Private columnAvTCCAchieved As Global.System.Data.DataColumn
        
        Private columnAvHcapAchieved As Global.System.Data.DataColumn
        
        Private columnNumberOfBoats As Global.System.Data.DataColumn
        
        Private columnNumberGoodPerformances As Global.System.Data.DataColumn
        
        Private columnNumberPoorPerformances As Global.System.Data.DataColumn
        
        Private columnNumberOutings As Global.System.Data.DataColumn
        
        Private columnMinTCCUsed As Global.System.Data.DataColumn
        
        Private columnMaxTCCUsed As Global.System.Data.DataColumn
        
        Private columnAvTCCAll As Global.System.Data.DataColumn
        
        Private columnAvTCCGoodPerformances As Global.System.Data.DataColumn
        
        Private columnSlowestHcapUsed As Global.System.Data.DataColumn
        
        Private columnFastestHcapUsed As Global.System.Data.DataColumn
        
        Private columnAvHcapAll As Global.System.Data.DataColumn
        
        Private columnAvHcapGoodPerformances As Global.System.Data.DataColumn
        
        Private columnDeltaPercent As Global.System.Data.DataColumn
        
        Private columnDelta As Global.System.Data.DataColumn
        
        Private columnConfig As Global.System.Data.DataColumn
        
        Private columnBoatType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            Me.New(False)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "tblTypeStats"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HcapTypeKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapTypeKey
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
        Public ReadOnly Property AvHcapAchievedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvHcapAchieved
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberOfBoatsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfBoats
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
        Public ReadOnly Property AvTCCAllColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvTCCAll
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
        Public ReadOnly Property AvHcapAllColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvHcapAll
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BoatTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoatType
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblTypeStatsRow
            Get
                Return CType(Me.Rows(index),tblTypeStatsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblTypeStatsRowChanging As tblTypeStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblTypeStatsRowChanged As tblTypeStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblTypeStatsRowDeleting As tblTypeStatsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblTypeStatsRowDeleted As tblTypeStatsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblTypeStatsRow(ByVal row As tblTypeStatsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblTypeStatsRow(ByVal HcapTypeKey As Integer, ByVal AvTCCAchieved As Double, ByVal AvHcapAchieved As String, ByVal NumberOfBoats As Integer, ByVal NumberGoodPerformances As Integer, ByVal NumberPoorPerformances As Integer, ByVal NumberOutings As Integer, ByVal MinTCCUsed As Double, ByVal MaxTCCUsed As Double, ByVal AvTCCAll As Double, ByVal AvTCCGoodPerformances As Double, ByVal SlowestHcapUsed As String, ByVal FastestHcapUsed As String, ByVal AvHcapAll As String, ByVal AvHcapGoodPerformances As String, ByVal DeltaPercent As String, ByVal Delta As Double, ByVal Config As String, ByVal BoatType As String) As tblTypeStatsRow
            Dim rowtblTypeStatsRow As tblTypeStatsRow = CType(Me.NewRow,tblTypeStatsRow)
            Dim columnValuesArray() As Object = New Object() {HcapTypeKey, AvTCCAchieved, AvHcapAchieved, NumberOfBoats, NumberGoodPerformances, NumberPoorPerformances, NumberOutings, MinTCCUsed, MaxTCCUsed, AvTCCAll, AvTCCGoodPerformances, SlowestHcapUsed, FastestHcapUsed, AvHcapAll, AvHcapGoodPerformances, DeltaPercent, Delta, Config, BoatType}
            rowtblTypeStatsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblTypeStatsRow)
            Return rowtblTypeStatsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblTypeStatsRow(ByVal HcapTypeKey As Integer, ByVal AvTCCAchieved As Double, ByVal AvHcapAchieved As String, ByVal NumberOfBoats As Integer, ByVal NumberGoodPerformances As Integer, ByVal NumberPoorPerformances As Integer, ByVal MinTCCUsed As Double, ByVal MaxTCCUsed As Double, ByVal AvTCCAll As Double, ByVal AvTCCGoodPerformances As Double, ByVal SlowestHcapUsed As String, ByVal FastestHcapUsed As String, ByVal AvHcapAll As String, ByVal AvHcapGoodPerformances As String, ByVal DeltaPercent As String, ByVal Delta As Double, ByVal Config As String, ByVal BoatType As String) As tblTypeStatsRow
            Dim rowtblTypeStatsRow As tblTypeStatsRow = CType(Me.NewRow,tblTypeStatsRow)
            Dim columnValuesArray() As Object = New Object() {HcapTypeKey, AvTCCAchieved, AvHcapAchieved, NumberOfBoats, NumberGoodPerformances, NumberPoorPerformances, Nothing, MinTCCUsed, MaxTCCUsed, AvTCCAll, AvTCCGoodPerformances, SlowestHcapUsed, FastestHcapUsed, AvHcapAll, AvHcapGoodPerformances, DeltaPercent, Delta, Config, BoatType}
            rowtblTypeStatsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblTypeStatsRow)
            Return rowtblTypeStatsRow
        End Function
        
    End Class
    
End Class
