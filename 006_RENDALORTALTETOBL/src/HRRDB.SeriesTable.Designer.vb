Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblClassesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblClassesRow)
        
        Public Function GetCrossTab(ByVal ShowList As RENDALORBase.SeriesSwitches, ByVal ClassList As List(Of tblClassesRow)) As DataTable
            Dim crossTable As New DataTable("CrossTab")
            Dim db As HRRDB = CType(Me.DataSet, HRRDB)
            Dim boatList As List(Of tblBoatsRow)
            Dim hcapList As List(Of tblHcapsRow)
            Dim classCounts() As Integer
            Dim totalsRow As DataRow
            If ClassList.Count > 0 Then
                ClassList.Sort(New tblClassesRow.CompareByName())
                AddNecessaryColumnsToTable(ShowList, ClassList, crossTable)
                boatList = GetBoatList(ShowList, ClassList, crossTable)
                hcapList = New List(Of tblHcapsRow)
                For Each hcap As tblHcapsRow In db.tblHcaps.Rows
                    If ClassList.Contains(hcap.tblClassesRow) Then
                        hcapList.Add(hcap)
                    End If
                Next
                hcapList.Sort(New tblHcapsRow.CompareByDateValidAscending())
                ReDim classCounts(crossTable.Columns.Count - 1)
                For Each hcap As tblHcapsRow In hcapList
                    If boatList.Contains(hcap.tblBoatsRow) Then
                        Dim boatRow As DataRow = crossTable.Rows.Find(hcap.BoatKey)
                        If String.Compare(CStr(boatRow(hcap.tblClassesRow.Name)), String.Empty, False) = 0 Then
                            classCounts(crossTable.Columns(hcap.tblClassesRow.Name).Ordinal) += 1
                        End If
                        boatRow(hcap.tblClassesRow.Name) = hcap.ToString()
                    End If
                Next
                totalsRow = crossTable.Rows.Find(-1)
                For Each classRow As tblClassesRow In ClassList
                    Dim ordinal As Integer = crossTable.Columns(classRow.Name).Ordinal
                    totalsRow(ordinal) = classCounts(ordinal).ToString()
                Next
                crossTable.PrimaryKey = Nothing
                crossTable.Columns.Remove("BoatKey")
            End If
            Return crossTable
        End Function
        
        Private Shared Sub AddNecessaryColumnsToTable(ByVal ShowList As RENDALORBase.SeriesSwitches, ByVal ClassList As List(Of tblClassesRow), ByVal dt As DataTable)
            dt.Columns.Add(New DataColumn("BoatKey", GetType(Integer)))
            dt.Columns.Add(HRRDB.GetColumnWithAlignment("Sail No", HRRDB.Enum_Alignment.Left, -1))
            If (ShowList And RENDALORBase.SeriesSwitches.ShowSelFlags) = RENDALORBase.SeriesSwitches.ShowSelFlags Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Flags", HRRDB.Enum_Alignment.Left, -1))
            End If
            If (ShowList And RENDALORBase.SeriesSwitches.ShowBowNumber) = RENDALORBase.SeriesSwitches.ShowBowNumber Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Bow", HRRDB.Enum_Alignment.Left, -1))
            End If
            If (ShowList And RENDALORBase.SeriesSwitches.ShowBoatName) = RENDALORBase.SeriesSwitches.ShowBoatName Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Name", HRRDB.Enum_Alignment.Left, -1))
            End If
            If (ShowList And RENDALORBase.SeriesSwitches.ShowOwnerName) = RENDALORBase.SeriesSwitches.ShowOwnerName Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Owner", HRRDB.Enum_Alignment.Left, -1))
            End If
            If (ShowList And RENDALORBase.SeriesSwitches.ShowHelmName) = RENDALORBase.SeriesSwitches.ShowHelmName Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Helm", HRRDB.Enum_Alignment.Left, -1))
            End If
            If (ShowList And RENDALORBase.SeriesSwitches.ShowCrewName) = RENDALORBase.SeriesSwitches.ShowCrewName Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Crew", HRRDB.Enum_Alignment.Left, -1))
            End If
            If (ShowList And RENDALORBase.SeriesSwitches.ShowClubName) = RENDALORBase.SeriesSwitches.ShowClubName Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Club", HRRDB.Enum_Alignment.Left, -1))
            End If
            If (ShowList And RENDALORBase.SeriesSwitches.ShowBoatType) = RENDALORBase.SeriesSwitches.ShowBoatType Then
                dt.Columns.Add(HRRDB.GetColumnWithAlignment("Type", HRRDB.Enum_Alignment.Left, -1))
            End If
            For Each classRow As tblClassesRow In ClassList
                dt.Columns.Add(HRRDB.GetColumnWithAlignment(classRow.Name, HRRDB.Enum_Alignment.Center, -1))
            Next
        End Sub
        
        Public Enum Enum_ClassSortOrder As Integer
            Name = 0
            Flag = 1
            HcapType = 2
        End Enum
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblSeriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSeriesRow)
        
        Private columnSeriesKey As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnClassKey As Global.System.Data.DataColumn
        
        Private columnScoringSystem As Global.System.Data.DataColumn
        
        Private columnTrophyName As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnSeriesSwitches As Global.System.Data.DataColumn
        
        Private columnLastUpdated As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnOrder_temp As Global.System.Data.DataColumn
        
        Private columnProgHcapNotes As Global.System.Data.DataColumn
        
        Private columnSeryID As Global.System.Data.DataColumn
        
        Private columnEchoBlend As Global.System.Data.DataColumn
        
        Private Shared columnLastUpdated_defaultValue As Date = Global.System.DateTime.Parse("1900-01-01T00:00:00")
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSeries"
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
        Public ReadOnly Property SeriesKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeriesKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClassKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ScoringSystemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScoringSystem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TrophyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrophyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SeriesSwitchesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeriesSwitches
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Order_tempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_temp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProgHcapNotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProgHcapNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SeryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EchoBlendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEchoBlend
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSeriesRow
            Get
                Return CType(Me.Rows(index),tblSeriesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesRowChanging As tblSeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesRowChanged As tblSeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesRowDeleting As tblSeriesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSeriesRowDeleted As tblSeriesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblSeriesRow(ByVal row As tblSeriesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblSeriesRow(ByVal Name As String, ByVal parenttblClassesRowByreltblClassestblSeries As tblClassesRow, ByVal ScoringSystem As Integer, ByVal TrophyName As String, ByVal Notes As String, ByVal SeriesSwitches As Integer, ByVal LastUpdated As Date, ByVal Selected As Boolean, ByVal Order_temp As Integer, ByVal ProgHcapNotes As String, ByVal SeryID As Integer, ByVal EchoBlend As Double) As tblSeriesRow
            Dim rowtblSeriesRow As tblSeriesRow = CType(Me.NewRow,tblSeriesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Name, Nothing, ScoringSystem, TrophyName, Notes, SeriesSwitches, LastUpdated, Selected, Order_temp, ProgHcapNotes, SeryID, EchoBlend}
            If (Not (parenttblClassesRowByreltblClassestblSeries) Is Nothing) Then
                columnValuesArray(2) = parenttblClassesRowByreltblClassestblSeries(0)
            End If
            rowtblSeriesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSeriesRow)
            Return rowtblSeriesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBySeriesKey(ByVal SeriesKey As Integer) As tblSeriesRow
            Return CType(Me.Rows.Find(New Object() {SeriesKey}),tblSeriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSeriesDataTable = CType(MyBase.Clone,tblSeriesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSeriesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSeriesKey = MyBase.Columns("SeriesKey")
            Me.columnName = MyBase.Columns("Name")
            Me.columnClassKey = MyBase.Columns("ClassKey")
            Me.columnScoringSystem = MyBase.Columns("ScoringSystem")
            Me.columnTrophyName = MyBase.Columns("TrophyName")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnSeriesSwitches = MyBase.Columns("SeriesSwitches")
            Me.columnLastUpdated = MyBase.Columns("LastUpdated")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnOrder_temp = MyBase.Columns("Order_temp")
            Me.columnProgHcapNotes = MyBase.Columns("ProgHcapNotes")
            Me.columnSeryID = MyBase.Columns("SeryID")
            Me.columnEchoBlend = MyBase.Columns("EchoBlend")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSeriesKey = New Global.System.Data.DataColumn("SeriesKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriesKey)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnClassKey = New Global.System.Data.DataColumn("ClassKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassKey)
            Me.columnScoringSystem = New Global.System.Data.DataColumn("ScoringSystem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScoringSystem)
            Me.columnTrophyName = New Global.System.Data.DataColumn("TrophyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrophyName)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnSeriesSwitches = New Global.System.Data.DataColumn("SeriesSwitches", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriesSwitches)
            Me.columnLastUpdated = New Global.System.Data.DataColumn("LastUpdated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdated)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnOrder_temp = New Global.System.Data.DataColumn("Order_temp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_temp)
            Me.columnProgHcapNotes = New Global.System.Data.DataColumn("ProgHcapNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgHcapNotes)
            Me.columnSeryID = New Global.System.Data.DataColumn("SeryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeryID)
            Me.columnEchoBlend = New Global.System.Data.DataColumn("EchoBlend", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEchoBlend)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSeriesKey}, true))
            Me.columnSeriesKey.AutoIncrement = true
            Me.columnSeriesKey.AutoIncrementSeed = 1
            Me.columnSeriesKey.AllowDBNull = false
            Me.columnSeriesKey.ReadOnly = true
            Me.columnSeriesKey.Unique = true
            Me.columnName.AllowDBNull = false
            Me.columnName.DefaultValue = CType("",String)
            Me.columnClassKey.AllowDBNull = false
            Me.columnClassKey.ReadOnly = true
            Me.columnClassKey.DefaultValue = CType(0,Integer)
            Me.columnScoringSystem.AllowDBNull = false
            Me.columnScoringSystem.DefaultValue = CType(0,Integer)
            Me.columnTrophyName.AllowDBNull = false
            Me.columnTrophyName.DefaultValue = CType("",String)
            Me.columnNotes.AllowDBNull = false
            Me.columnNotes.DefaultValue = CType("",String)
            Me.columnSeriesSwitches.AllowDBNull = false
            Me.columnSeriesSwitches.DefaultValue = CType(0,Integer)
            Me.columnLastUpdated.AllowDBNull = false
            Me.columnLastUpdated.DefaultValue = CType(tblSeriesDataTable.columnLastUpdated_defaultValue,Date)
            Me.columnSelected.AllowDBNull = false
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnOrder_temp.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblSeriesRow() As tblSeriesRow
            Return CType(Me.NewRow,tblSeriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblSeriesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblSeriesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblSeriesRowChangedEvent) Is Nothing) Then
                RaiseEvent tblSeriesRowChanged(Me, New tblSeriesRowChangeEvent(CType(e.Row,tblSeriesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblSeriesRowChangingEvent) Is Nothing) Then
                RaiseEvent tblSeriesRowChanging(Me, New tblSeriesRowChangeEvent(CType(e.Row,tblSeriesRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
