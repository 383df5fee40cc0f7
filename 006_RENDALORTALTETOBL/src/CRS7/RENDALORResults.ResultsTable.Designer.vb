Option Strict Off
Option Explicit On

Namespace CRS7
Partial Public Class RENDALORResults
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblResultsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblResultsRowDeleting As tblResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblResultsRowDeleted As tblResultsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblResultsRow(ByVal row As tblResultsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblResultsRow( _
                    ByVal DSKey As Integer,  _
                    ByVal ResultsKey As Integer,  _
                    ByVal RaceKey As Integer,  _
                    ByVal LineNumber As Integer,  _
                    ByVal FinishTime As String,  _
                    ByVal ZFPpercent As String,  _
                    ByVal NumberOfLaps As String,  _
                    ByVal Place As String,  _
                    ByVal Points As String,  _
                    ByVal Status As String,  _
                    ByVal Elapsed As String,  _
                    ByVal Corrected As String,  _
                    ByVal ResultNotes As String,  _
                    ByVal Hcap As String,  _
                    ByVal Sail_Number As String,  _
                    ByVal Sail_No As String,  _
                    ByVal Name As String,  _
                    ByVal Owner As String,  _
                    ByVal Helm As String,  _
                    ByVal Crew As String,  _
                    ByVal Club As String,  _
                    ByVal Type As String,  _
                    ByVal Hull_No As String,  _
                    ByVal Flags As String) As tblResultsRow
            Dim rowtblResultsRow As tblResultsRow = CType(Me.NewRow,tblResultsRow)
            Dim columnValuesArray() As Object = New Object() {DSKey, ResultsKey, RaceKey, LineNumber, FinishTime, ZFPpercent, NumberOfLaps, Place, Points, Status, Elapsed, Corrected, ResultNotes, Hcap, Sail_Number, Sail_No, Name, Owner, Helm, Crew, Club, Type, Hull_No, Flags}
            rowtblResultsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblResultsRow)
            Return rowtblResultsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByDSKeyResultsKey(ByVal DSKey As Integer, ByVal ResultsKey As Integer) As tblResultsRow
            Return CType(Me.Rows.Find(New Object() {DSKey, ResultsKey}),tblResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblResultsDataTable = CType(MyBase.Clone,tblResultsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblResultsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDSKey = MyBase.Columns("DSKey")
            Me.columnResultsKey = MyBase.Columns("ResultsKey")
            Me.columnRaceKey = MyBase.Columns("RaceKey")
            Me.columnLineNumber = MyBase.Columns("LineNumber")
            Me.columnFinishTime = MyBase.Columns("FinishTime")
            Me.columnZFPpercent = MyBase.Columns("ZFPpercent")
            Me.columnNumberOfLaps = MyBase.Columns("NumberOfLaps")
            Me.columnPlace = MyBase.Columns("Place")
            Me.columnPoints = MyBase.Columns("Points")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnElapsed = MyBase.Columns("Elapsed")
            Me.columnCorrected = MyBase.Columns("Corrected")
            Me.columnResultNotes = MyBase.Columns("ResultNotes")
            Me.columnHcap = MyBase.Columns("Hcap")
            Me.columnSail_Number = MyBase.Columns("Sail Number")
            Me.columnSail_No = MyBase.Columns("Sail No")
            Me.columnName = MyBase.Columns("Name")
            Me.columnOwner = MyBase.Columns("Owner")
            Me.columnHelm = MyBase.Columns("Helm")
            Me.columnCrew = MyBase.Columns("Crew")
            Me.columnClub = MyBase.Columns("Club")
            Me.columnType = MyBase.Columns("Type")
            Me.columnHull_No = MyBase.Columns("Hull No")
            Me.columnFlags = MyBase.Columns("Flags")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDSKey = New Global.System.Data.DataColumn("DSKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSKey)
            Me.columnResultsKey = New Global.System.Data.DataColumn("ResultsKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResultsKey)
            Me.columnRaceKey = New Global.System.Data.DataColumn("RaceKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceKey)
            Me.columnLineNumber = New Global.System.Data.DataColumn("LineNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineNumber)
            Me.columnFinishTime = New Global.System.Data.DataColumn("FinishTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinishTime)
            Me.columnZFPpercent = New Global.System.Data.DataColumn("ZFPpercent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZFPpercent)
            Me.columnNumberOfLaps = New Global.System.Data.DataColumn("NumberOfLaps", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberOfLaps)
            Me.columnPlace = New Global.System.Data.DataColumn("Place", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlace)
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoints)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnElapsed = New Global.System.Data.DataColumn("Elapsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElapsed)
            Me.columnCorrected = New Global.System.Data.DataColumn("Corrected", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorrected)
            Me.columnResultNotes = New Global.System.Data.DataColumn("ResultNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResultNotes)
            Me.columnHcap = New Global.System.Data.DataColumn("Hcap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcap)
            Me.columnSail_Number = New Global.System.Data.DataColumn("Sail Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSail_Number)
            Me.columnSail_No = New Global.System.Data.DataColumn("Sail No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSail_No)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnOwner = New Global.System.Data.DataColumn("Owner", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOwner)
            Me.columnHelm = New Global.System.Data.DataColumn("Helm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHelm)
            Me.columnCrew = New Global.System.Data.DataColumn("Crew", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrew)
            Me.columnClub = New Global.System.Data.DataColumn("Club", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClub)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnHull_No = New Global.System.Data.DataColumn("Hull No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHull_No)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDSKey, Me.columnResultsKey}, true))
            Me.columnDSKey.AllowDBNull = false
            Me.columnResultsKey.AllowDBNull = false
            Me.columnRaceKey.AllowDBNull = false
            Me.columnLineNumber.AllowDBNull = false
            Me.columnFinishTime.MaxLength = 20
            Me.columnZFPpercent.MaxLength = 10
            Me.columnNumberOfLaps.MaxLength = 10
            Me.columnPlace.MaxLength = 10
            Me.columnPoints.MaxLength = 10
            Me.columnStatus.MaxLength = 10
            Me.columnElapsed.MaxLength = 10
            Me.columnCorrected.MaxLength = 10
            Me.columnResultNotes.MaxLength = 1073741823
            Me.columnHcap.MaxLength = 10
            Me.columnSail_Number.MaxLength = 50
            Me.columnSail_No.MaxLength = 50
            Me.columnName.MaxLength = 50
            Me.columnOwner.MaxLength = 50
            Me.columnHelm.MaxLength = 50
            Me.columnCrew.MaxLength = 50
            Me.columnClub.MaxLength = 50
            Me.columnType.MaxLength = 50
            Me.columnHull_No.MaxLength = 50
            Me.columnFlags.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblResultsRow() As tblResultsRow
            Return CType(Me.NewRow,tblResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblResultsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblResultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblResultsRowChanged(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblResultsRowChanging(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblResultsRowDeleted(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblResultsRowDeleting(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblResultsRow(ByVal row As tblResultsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As RENDALORResults = New RENDALORResults()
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
            attribute2.FixedValue = "tblResultsDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblClassesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblClasses As tblClassesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblClasses = CType(Me.Table,tblClassesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSKey() As Integer
            Get
                Return CType(Me(Me.tabletblClasses.DSKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblClasses.DSKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClassKey() As Integer
            Get
                Return CType(Me(Me.tabletblClasses.ClassKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblClasses.ClassKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClassFlag() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblClasses.ClassFlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClassFlag' in table 'tblClasses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblClasses.ClassFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClassName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblClasses.ClassNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClassName' in table 'tblClasses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblClasses.ClassNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HandicapType() As String
            Get
                Return CType(Me(Me.tabletblClasses.HandicapTypeColumn),String)
            End Get
            Set
                Me(Me.tabletblClasses.HandicapTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClassNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblClasses.ClassNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClassNotes' in table 'tblClasses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblClasses.ClassNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdated() As Date
            Get
                Return CType(Me(Me.tabletblClasses.LastUpdatedColumn),Date)
            End Get
            Set
                Me(Me.tabletblClasses.LastUpdatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClassFlagNull() As Boolean
            Return Me.IsNull(Me.tabletblClasses.ClassFlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClassFlagNull()
            Me(Me.tabletblClasses.ClassFlagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClassNameNull() As Boolean
            Return Me.IsNull(Me.tabletblClasses.ClassNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClassNameNull()
            Me(Me.tabletblClasses.ClassNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClassNotesNull() As Boolean
            Return Me.IsNull(Me.tabletblClasses.ClassNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClassNotesNull()
            Me(Me.tabletblClasses.ClassNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblSeriesRows() As tblSeriesRow()
            If (Me.Table.ChildRelations("FK_tblSeries_tblClasses") Is Nothing) Then
                Return New tblSeriesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tblSeries_tblClasses")),tblSeriesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblSeriesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSeries As tblSeriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSeries = CType(Me.Table,tblSeriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSKey() As Integer
            Get
                Return CType(Me(Me.tabletblSeries.DSKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSeries.DSKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeriesKey() As Integer
            Get
                Return CType(Me(Me.tabletblSeries.SeriesKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSeries.SeriesKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeriesName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeries.SeriesNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeriesName' in table 'tblSeries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeries.SeriesNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClassKey() As Integer
            Get
                Return CType(Me(Me.tabletblSeries.ClassKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSeries.ClassKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ScoringSystem() As String
            Get
                Return CType(Me(Me.tabletblSeries.ScoringSystemColumn),String)
            End Get
            Set
                Me(Me.tabletblSeries.ScoringSystemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TrophyName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeries.TrophyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrophyName' in table 'tblSeries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeries.TrophyNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
