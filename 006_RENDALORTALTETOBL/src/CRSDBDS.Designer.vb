Option Strict Off
Option Explicit On

Partial Class CRSDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblResultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblResultsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ElapsedToWinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnElapsedToWin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CorrectedTCFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorrectedTCF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeltaFromBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeltaFromBase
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblResultsRow
            Get
                Return CType(Me.Rows(index),tblResultsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblResultsRowChanging As tblResultsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblResultsRowChanged As tblResultsRowChangeEventHandler
        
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
                    ByVal Flags As String,  _
                    ByVal ElapsedToWin As Integer,  _
                    ByVal CorrectedTCF As String,  _
                    ByVal DeltaFromBase As String) As tblResultsRow
            Dim rowtblResultsRow As tblResultsRow = CType(Me.NewRow,tblResultsRow)
            Dim columnValuesArray() As Object = New Object() {DSKey, ResultsKey, RaceKey, LineNumber, FinishTime, ZFPpercent, NumberOfLaps, Place, Points, Status, Elapsed, Corrected, ResultNotes, Hcap, Sail_Number, Sail_No, Name, Owner, Helm, Crew, Club, Type, Hull_No, Flags, ElapsedToWin, CorrectedTCF, DeltaFromBase}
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
            Me.columnElapsedToWin = MyBase.Columns("ElapsedToWin")
            Me.columnCorrectedTCF = MyBase.Columns("CorrectedTCF")
            Me.columnDeltaFromBase = MyBase.Columns("DeltaFromBase")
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
            Me.columnElapsedToWin = New Global.System.Data.DataColumn("ElapsedToWin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnElapsedToWin)
            Me.columnCorrectedTCF = New Global.System.Data.DataColumn("CorrectedTCF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorrectedTCF)
            Me.columnDeltaFromBase = New Global.System.Data.DataColumn("DeltaFromBase", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeltaFromBase)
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
            Me.columnElapsedToWin.DefaultValue = CType(0,Integer)
            Me.columnCorrectedTCF.MaxLength = 10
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
            If (Not (Me.tblResultsRowChangedEvent) Is Nothing) Then
                RaiseEvent tblResultsRowChanged(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblResultsRowChangingEvent) Is Nothing) Then
                RaiseEvent tblResultsRowChanging(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblResultsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblResultsRowDeleted(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblResultsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblResultsRowDeleting(Me, New tblResultsRowChangeEvent(CType(e.Row,tblResultsRow), e.Action))
            End If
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
            Dim ds As CRSDB = New CRSDB()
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblSeriesResultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSeriesResultsRow)
        
        Private columnDSKey As Global.System.Data.DataColumn
        
        Private columnSeriesKey As Global.System.Data.DataColumn
        
        Private columnPlace As Global.System.Data.DataColumn
        
        Private columnSail_Number As Global.System.Data.DataColumn
        
        Private columnSail_No As Global.System.Data.DataColumn
        
        Private columnHull_No As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnOwner As Global.System.Data.DataColumn
        
        Private columnHelm As Global.System.Data.DataColumn
        
        Private columnCrew As Global.System.Data.DataColumn
        
        Private columnClub As Global.System.Data.DataColumn
        
        Private columnHcap As Global.System.Data.DataColumn
        
        Private columnGr_Pts As Global.System.Data.DataColumn
        
        Private columnNt_Pts As Global.System.Data.DataColumn
        
        Private columnLineNumber As Global.System.Data.DataColumn
        
        Private columnRace_1 As Global.System.Data.DataColumn
        
        Private columnRace_2 As Global.System.Data.DataColumn
        
        Private columnRace_3 As Global.System.Data.DataColumn
        
        Private columnRace_4 As Global.System.Data.DataColumn
        
        Private columnRace_5 As Global.System.Data.DataColumn
        
        Private columnRace_6 As Global.System.Data.DataColumn
        
        Private columnRace_7 As Global.System.Data.DataColumn
        
        Private columnRace_8 As Global.System.Data.DataColumn
        
        Private columnRace_9 As Global.System.Data.DataColumn
        
        Private columnRace_10 As Global.System.Data.DataColumn
        
        Private columnRace_11 As Global.System.Data.DataColumn
        
        Private columnRace_12 As Global.System.Data.DataColumn
        
        Private columnRace_13 As Global.System.Data.DataColumn
        
        Private columnRace_14 As Global.System.Data.DataColumn
        
        Private columnRace_15 As Global.System.Data.DataColumn
        
        Private columnRace_16 As Global.System.Data.DataColumn
        
        Private columnRace_17 As Global.System.Data.DataColumn
        
        Private columnRace_18 As Global.System.Data.DataColumn
        
        Private columnRace_19 As Global.System.Data.DataColumn
        
        Private columnRace_20 As Global.System.Data.DataColumn
        
        Private columnRace_21 As Global.System.Data.DataColumn
        
        Private columnRace_22 As Global.System.Data.DataColumn
        
        Private columnRace_23 As Global.System.Data.DataColumn
        
        Private columnRace_24 As Global.System.Data.DataColumn
        
        Private columnRace_25 As Global.System.Data.DataColumn
        
        Private columnRace_26 As Global.System.Data.DataColumn
        
        Private columnRace_27 As Global.System.Data.DataColumn
        
        Private columnRace_28 As Global.System.Data.DataColumn
        
        Private columnRace_29 As Global.System.Data.DataColumn
        
        Private columnRace_30 As Global.System.Data.DataColumn
        
        Private columnRace_31 As Global.System.Data.DataColumn
        
        Private columnRace_32 As Global.System.Data.DataColumn
        
        Private columnRace_33 As Global.System.Data.DataColumn
        
        Private columnRace_34 As Global.System.Data.DataColumn
        
        Private columnRace_35 As Global.System.Data.DataColumn
        
        Private columnRace_36 As Global.System.Data.DataColumn
        
        Private columnRace_37 As Global.System.Data.DataColumn
        
        Private columnRace_38 As Global.System.Data.DataColumn
        
        Private columnRace_39 As Global.System.Data.DataColumn
        
        Private columnRace_40 As Global.System.Data.DataColumn
        
        Private columnRace_41 As Global.System.Data.DataColumn
        
        Private columnRace_42 As Global.System.Data.DataColumn
        
        Private columnRace_43 As Global.System.Data.DataColumn
        
        Private columnRace_44 As Global.System.Data.DataColumn
        
        Private columnRace_45 As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnHcapHistory As Global.System.Data.DataColumn
        
        Private columnRace_46 As Global.System.Data.DataColumn
        
        Private columnRace_47 As Global.System.Data.DataColumn
        
        Private columnRace_48 As Global.System.Data.DataColumn
        
        Private columnRace_49 As Global.System.Data.DataColumn
        
        Private columnRace_50 As Global.System.Data.DataColumn
        
        Private columnRace_51 As Global.System.Data.DataColumn
        
        Private columnRace_52 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSeriesResults"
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
        
    End Class
    
End Class
