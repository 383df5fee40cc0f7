Option Strict Off
Option Explicit On

Imports System

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblEventsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblEventsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblEventsRowChangedEvent) Is Nothing) Then
                RaiseEvent tblEventsRowChanged(Me, New tblEventsRowChangeEvent(CType(e.Row,tblEventsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblEventsRowChangingEvent) Is Nothing) Then
                RaiseEvent tblEventsRowChanging(Me, New tblEventsRowChangeEvent(CType(e.Row,tblEventsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblEventsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblEventsRowDeleted(Me, New tblEventsRowChangeEvent(CType(e.Row,tblEventsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblEventsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblEventsRowDeleting(Me, New tblEventsRowChangeEvent(CType(e.Row,tblEventsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblEventsRow(ByVal row As tblEventsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As HRRDB = New HRRDB()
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
            attribute2.FixedValue = "tblEventsDataTable"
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
    Public Class tblScoreBasisRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblScoreBasis As tblScoreBasisDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblScoreBasis = CType(Me.Table,tblScoreBasisDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StatusKey() As Integer
            Get
                Return CType(Me(Me.tabletblScoreBasis.StatusKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblScoreBasis.StatusKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeriesKey() As Integer
            Get
                Return CType(Me(Me.tabletblScoreBasis.SeriesKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblScoreBasis.SeriesKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ScoreBase() As Integer
            Get
                Return CType(Me(Me.tabletblScoreBasis.ScoreBaseColumn),Integer)
            End Get
            Set
                Me(Me.tabletblScoreBasis.ScoreBaseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MilliPointsToAdd() As Integer
            Get
                Return CType(Me(Me.tabletblScoreBasis.MilliPointsToAddColumn),Integer)
            End Get
            Set
                Me(Me.tabletblScoreBasis.MilliPointsToAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblSeriesRow() As tblSeriesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("reltblSeriestblScoreBasis")),tblSeriesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("reltblSeriestblScoreBasis"))
            End Set
        End Property
        
        Public ReadOnly Property ScoreBase_Typed() As RENDALORBase.ScoreBase
            Get
                Return CType(ScoreBase, RENDALORBase.ScoreBase)
            End Get
        End Property
        
        Public ReadOnly Property Status_Typed() As RENDALORBase.ResultStatus
            Get
                Return CType(StatusKey, RENDALORBase.ResultStatus)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tblHcapsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblHcaps As tblHcapsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblHcaps = CType(Me.Table,tblHcapsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HcapKey() As Integer
            Get
                Return CType(Me(Me.tabletblHcaps.HcapKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblHcaps.HcapKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BoatKey() As Integer
            Get
                Return CType(Me(Me.tabletblHcaps.BoatKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblHcaps.BoatKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClassKey() As Integer
            Get
                Return CType(Me(Me.tabletblHcaps.ClassKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblHcaps.ClassKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Handicap() As Double
            Get
                Return CType(Me(Me.tabletblHcaps.HandicapColumn),Double)
            End Get
            Set
                Me(Me.tabletblHcaps.HandicapColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Return CType(Me(Me.tabletblHcaps.NotesColumn),String)
            End Get
            Set
                Me(Me.tabletblHcaps.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Quality() As Integer
            Get
                Return CType(Me(Me.tabletblHcaps.QualityColumn),Integer)
            End Get
            Set
                Me(Me.tabletblHcaps.QualityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValidDateTime() As Date
            Get
                Return CType(Me(Me.tabletblHcaps.ValidDateTimeColumn),Date)
            End Get
            Set
                Me(Me.tabletblHcaps.ValidDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsProvisional() As Boolean
            Get
                Return CType(Me(Me.tabletblHcaps.IsProvisionalColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblHcaps.IsProvisionalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProgressiveSeriesKey() As Integer
            Get
                Return CType(Me(Me.tabletblHcaps.ProgressiveSeriesKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblHcaps.ProgressiveSeriesKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsRealignment() As Boolean
            Get
                Return CType(Me(Me.tabletblHcaps.IsRealignmentColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblHcaps.IsRealignmentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RaceKeyImport() As Integer
            Get
                Return CType(Me(Me.tabletblHcaps.RaceKeyImportColumn),Integer)
            End Get
            Set
                Me(Me.tabletblHcaps.RaceKeyImportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HcapID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblHcaps.HcapIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HcapID' in table 'tblHcaps' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblHcaps.HcapIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HandicapHigh() As Double
            Get
                Return CType(Me(Me.tabletblHcaps.HandicapHighColumn),Double)
            End Get
            Set
                Me(Me.tabletblHcaps.HandicapHighColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HandicapLow() As Double
            Get
                Return CType(Me(Me.tabletblHcaps.HandicapLowColumn),Double)
            End Get
            Set
                Me(Me.tabletblHcaps.HandicapLowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblBoatsRow() As tblBoatsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("reltblBoatstblHcaps")),tblBoatsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("reltblBoatstblHcaps"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblClassesRow() As tblClassesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("tblClasses_tblHcaps")),tblClassesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("tblClasses_tblHcaps"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHcapIDNull() As Boolean
            Return Me.IsNull(Me.tabletblHcaps.HcapIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHcapIDNull()
            Me(Me.tabletblHcaps.HcapIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblResultsRows() As tblResultsRow()
            If (Me.Table.ChildRelations("tblHcaps_tblResults") Is Nothing) Then
                Return New tblResultsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblHcaps_tblResults")),tblResultsRow())
            End If
        End Function
        
        Public Function GetHcapFromString(ByVal sHcap As String) As Double
            If Not String.IsNullOrEmpty(sHcap) AndAlso IsNumeric(sHcap) Then
                Return RENDALORBase.ParseHcapString(sHcap, Me.tblClassesRow.HcapType_Typed)
            Else
                Return 1
            End If
        End Function
        
        Public Overrides Function ToString() As String
            If RowState <> DataRowState.Deleted AndAlso RowState <> DataRowState.Detached Then
                Return RENDALORBase.DisplayHcapString(Handicap, Me.tblClassesRow.HcapType_Typed)
            Else
                Return String.Empty
            End If
        End Function
        
        Public Function ToTimeAndDateString() As String
            If ValidDateTime < #2/1/2001# Then
                Return "Beginning"
            Else
                Return String.Format("{0} at {1}", ValidDateTime.ToShortDateString(), ValidDateTime.ToShortTimeString())
            End If
        End Function
        
        Public ReadOnly Property ValidDate() As Date
            Get
                Return ValidDateTime.Date
            End Get
        End Property
        
        Friend Class CompareByDateValidAscending
            Implements IComparer(Of tblHcapsRow)
            
            Public Function Compare(ByVal x As tblHcapsRow, ByVal y As tblHcapsRow) As Integer Implements IComparer(Of tblHcapsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                ElseIf x Is Nothing Then
                    Return -1
                ElseIf y Is Nothing Then
                    Return 1
                ElseIf x Is y Then
                    Return 0
                ElseIf x.ValidDateTime < y.ValidDateTime Then
                    Return -1
                ElseIf x.ValidDateTime > y.ValidDateTime Then
                    Return 1
                Else
                    Return 0
                End If
            End Function
        End Class
        
        Friend Class CompareByDateValidDescending
            Implements IComparer(Of tblHcapsRow)
            
            Public Function Compare(ByVal x As tblHcapsRow, ByVal y As tblHcapsRow) As Integer Implements IComparer(Of tblHcapsRow).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                ElseIf x Is Nothing Then
                    Return 1
                ElseIf y Is Nothing Then
                    Return -1
                ElseIf x Is y Then
                    Return 0
                ElseIf x.ValidDateTime < y.ValidDateTime Then
                    Return 1
                ElseIf x.ValidDateTime > y.ValidDateTime Then
                    Return -1
                Else
                    Return 0
                End If
            End Function
        End Class
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblClassesRow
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
        Public Property Flag() As String
            Get
                Return CType(Me(Me.tabletblClasses.FlagColumn),String)
            End Get
            Set
                Me(Me.tabletblClasses.FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tabletblClasses.NameColumn),String)
            End Get
            Set
                Me(Me.tabletblClasses.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HcapTypeKey() As Integer
            Get
                Return CType(Me(Me.tabletblClasses.HcapTypeKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblClasses.HcapTypeKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Return CType(Me(Me.tabletblClasses.NotesColumn),String)
            End Get
            Set
                Me(Me.tabletblClasses.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tabletblClasses.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblClasses.SelectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RacingClassID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblClasses.RacingClassIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RacingClassID' in table 'tblClasses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblClasses.RacingClassIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MultiHandicaps() As Integer
            Get
                Return CType(Me(Me.tabletblClasses.MultiHandicapsColumn),Integer)
            End Get
            Set
                Me(Me.tabletblClasses.MultiHandicapsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRacingClassIDNull() As Boolean
            Return Me.IsNull(Me.tabletblClasses.RacingClassIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRacingClassIDNull()
            Me(Me.tabletblClasses.RacingClassIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblSeriesRows() As tblSeriesRow()
            If (Me.Table.ChildRelations("reltblClassestblSeries") Is Nothing) Then
                Return New tblSeriesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("reltblClassestblSeries")),tblSeriesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblHcapsRows() As tblHcapsRow()
            If (Me.Table.ChildRelations("tblClasses_tblHcaps") Is Nothing) Then
                Return New tblHcapsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblClasses_tblHcaps")),tblHcapsRow())
            End If
        End Function
        
        Public Function CopyBoatsFromAnotherClass(ByVal OtherClass As tblClassesRow) As Integer
            Dim ds As HRRDB = CType(Me.Table.DataSet, HRRDB)
            Dim count As Integer = 0
            For Each boat As tblBoatsRow In ds.tblBoats.Rows
                If Not IsBoatInClass(boat) Then
                    Dim copied As Boolean = False
                    For Each hcap As tblHcapsRow In boat.GettblHcapsRows()
                        If hcap.ClassKey = OtherClass.ClassKey Then
                            Dim newHcap As tblHcapsRow = ds.tblHcaps.NewtblHcapsRow()
                            newHcap.BoatKey = hcap.BoatKey
                            newHcap.ClassKey = ClassKey
                            newHcap.Handicap = hcap.Handicap
                            newHcap.ValidDateTime = hcap.ValidDateTime
                            ds.tblHcaps.Rows.Add(newHcap)
                            copied = True
                        End If
                    Next
                    If copied Then count += 1
                End If
            Next
            Return count
        End Function
    End Class
    
End Class
