Option Strict Off
Option Explicit On

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSelectionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSelectionsRow)
        
        '''<summary>
        '''It deletes all meanings and fills a collection of letters and numerals with
        '''empty meanings
        '''</summary>
        Public Sub FillDefault()
            Me.Clear
            Dim lcounter As Integer = 65
            
            Do While (lcounter <= 90)
                Dim lLtr As String = Global.Microsoft.VisualBasic.Chr(lcounter)
                Dim row2 As tblSelectionsRow = Me.NewtblSelectionsRow
                row2.SelFlag = lLtr
                row2.SelMeaning = String.Empty
                Me.Rows.Add(row2)
                lcounter = (lcounter + 1)
            Loop
            lcounter = 49
            Do While (lcounter <= 57)
                Dim lNum As String = Global.Microsoft.VisualBasic.Chr(lcounter)
                Dim row2 As tblSelectionsRow = Me.NewtblSelectionsRow
                row2.SelFlag = lNum
                row2.SelMeaning = String.Empty
                Me.Rows.Add(row2)
                lcounter = (lcounter + 1)
            Loop
        End Sub
        
        '''<summary>
        '''It deletes all meanings
        '''</summary>
        Public Sub ClearMeanings
            Dim lrow As tblSelectionsRow
            For Each lrow In Me.Rows
                lrow.SelMeaning = String.Empty
            Next
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblDefaultDiscardsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDefaultDiscardsRow)
        
        Private columnRacesSailed As Global.System.Data.DataColumn
        
        Private columnRacesToCount As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblDefaultDiscards"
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
        Public ReadOnly Property RacesSailedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRacesSailed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RacesToCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRacesToCount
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblDefaultDiscardsRow
            Get
                Return CType(Me.Rows(index),tblDefaultDiscardsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDefaultDiscardsRowChanging As tblDefaultDiscardsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDefaultDiscardsRowChanged As tblDefaultDiscardsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDefaultDiscardsRowDeleting As tblDefaultDiscardsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblDefaultDiscardsRowDeleted As tblDefaultDiscardsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblDefaultDiscardsRow(ByVal row As tblDefaultDiscardsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblDefaultDiscardsRow(ByVal RacesSailed As Integer, ByVal RacesToCount As Integer) As tblDefaultDiscardsRow
            Dim rowtblDefaultDiscardsRow As tblDefaultDiscardsRow = CType(Me.NewRow,tblDefaultDiscardsRow)
            Dim columnValuesArray() As Object = New Object() {RacesSailed, RacesToCount}
            rowtblDefaultDiscardsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDefaultDiscardsRow)
            Return rowtblDefaultDiscardsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRacesSailed(ByVal RacesSailed As Integer) As tblDefaultDiscardsRow
            Return CType(Me.Rows.Find(New Object() {RacesSailed}),tblDefaultDiscardsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDefaultDiscardsDataTable = CType(MyBase.Clone,tblDefaultDiscardsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDefaultDiscardsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRacesSailed = MyBase.Columns("RacesSailed")
            Me.columnRacesToCount = MyBase.Columns("RacesToCount")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRacesSailed = New Global.System.Data.DataColumn("RacesSailed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRacesSailed)
            Me.columnRacesToCount = New Global.System.Data.DataColumn("RacesToCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRacesToCount)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("tblDefaultDiscardsPK", New Global.System.Data.DataColumn() {Me.columnRacesSailed}, true))
            Me.columnRacesSailed.AllowDBNull = false
            Me.columnRacesSailed.ReadOnly = true
            Me.columnRacesSailed.Unique = true
            Me.columnRacesToCount.AllowDBNull = false
            Me.columnRacesToCount.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblDefaultDiscardsRow() As tblDefaultDiscardsRow
            Return CType(Me.NewRow,tblDefaultDiscardsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDefaultDiscardsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDefaultDiscardsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblDefaultDiscardsRowChangedEvent) Is Nothing) Then
                RaiseEvent tblDefaultDiscardsRowChanged(Me, New tblDefaultDiscardsRowChangeEvent(CType(e.Row,tblDefaultDiscardsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblDefaultDiscardsRowChangingEvent) Is Nothing) Then
                RaiseEvent tblDefaultDiscardsRowChanging(Me, New tblDefaultDiscardsRowChangeEvent(CType(e.Row,tblDefaultDiscardsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblDefaultDiscardsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblDefaultDiscardsRowDeleted(Me, New tblDefaultDiscardsRowChangeEvent(CType(e.Row,tblDefaultDiscardsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblDefaultDiscardsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblDefaultDiscardsRowDeleting(Me, New tblDefaultDiscardsRowChangeEvent(CType(e.Row,tblDefaultDiscardsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblDefaultDiscardsRow(ByVal row As tblDefaultDiscardsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As HRRDB = New HRRDB
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblDefaultDiscardsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        
        Private Sub tblDefaultDiscardsDataTable_tblDefaultDiscardsRowChanged(ByVal sender As Object, ByVal e As tblDefaultDiscardsRowChangeEvent) Handles Me.tblDefaultDiscardsRowChanged
            If ((Not (Me.DataSet) Is Nothing)  _
                        AndAlso (CType(Me.DataSet,HRRDB).AllowEventsToBeRaised AndAlso (e.Action = Global.System.Data.DataRowAction.Change))) Then
                If (e.Row.RacesToCount > e.Row.RacesSailed) Then
                    e.Row.RacesToCount = e.Row.RacesSailed
                End If
                'Enforce that races to count never decreases
                For lLoop As Integer = 1 To (Me.Rows.Count - 1)
                    Dim lCurrent As tblDefaultDiscardsRow = Me.FindByRacesSailed(lLoop)
                    Dim lNext As tblDefaultDiscardsRow = Me.FindByRacesSailed((lLoop + 1))
                    If ((Not (lNext) Is Nothing) _
                                AndAlso (Not (lCurrent) Is Nothing) _
                                AndAlso (lNext.RacesToCount < lCurrent.RacesToCount)) Then
                        lNext.RacesToCount = lCurrent.RacesToCount
                    End If
                Next
            End If
        End Sub
        
        '''<summary>
        '''It deletes the series and fills a default series of values
        '''</summary>
        Public Sub FillDefault
            Me.Clear
            Dim counter As Integer = 1
            
            Do While (counter <= 100)
                Dim row2 As tblDefaultDiscardsRow = Me.NewtblDefaultDiscardsRow
                row2.RacesSailed = counter
                If (counter > 1) Then
                    row2.RacesToCount = (counter - 1)
                Else
                    row2.RacesToCount = counter
                End If
                Me.Rows.Add(row2)
                counter = (counter + 1)
            Loop
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblTandemRaceLinksDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTandemRaceLinksRow)
        
        Private columnTandemRaceKey As Global.System.Data.DataColumn
        
        Private columnRealRaceKey As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTandemRaceLinks"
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
        Public ReadOnly Property TandemRaceKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTandemRaceKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RealRaceKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRealRaceKey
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblTandemRaceLinksRow
            Get
                Return CType(Me.Rows(index),tblTandemRaceLinksRow)
            End Get
        End Property
        
    End Class
    
End Class
