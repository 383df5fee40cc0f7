' Defines the class table of the HRRDB data set: a typed table of class rows with an auto-numbered
' ClassKey primary key, column defaults, typed row events and XML schema support, plus helpers
' that pick classes and the boats in them. The class queries walk Rows and filter on row members
' such as Selected, IsLevel and GettblHcapsRows. The boat queries collect boats from each chosen
' class through GetBoatsInClass, keep each boat once and sort with the boat row comparers.
' GetBoatList also fills a caller-supplied DataTable with one row per boat plus a trailing count
' row, so that table must already have the matching columns.
Option Strict Off
Option Explicit On

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblClassesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblClassesRow)
        
        ''' <summary>
        ''' Each event is raised after the base handling in the matching On... override below, and
        ''' carries the row cast to tblClassesRow along with its DataRowAction.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClassesRowChanged As tblClassesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClassesRowDeleting As tblClassesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClassesRowDeleted As tblClassesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblClassesRow(ByVal row As tblClassesRow)
            ' Rows.Add checks the unique ClassKey constraint and the not-null rules, so a row that
            ' breaks either throws here rather than being added.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblClassesRow(ByVal Flag As String, ByVal Name As String, ByVal HcapTypeKey As Integer, ByVal Notes As String, ByVal Selected As Boolean, ByVal RacingClassID As Integer, ByVal MultiHandicaps As Integer) As tblClassesRow
            Dim rowtblClassesRow As tblClassesRow = CType(Me.NewRow, tblClassesRow)
            ' Values must follow the column order built in InitClass. The leading Nothing stands
            ' for ClassKey and keeps the auto-increment value, so with seed 1 and the default step
            ' of 1 the first row added gets key 1 and the next gets 2.
            Dim columnValuesArray() As Object = New Object() {Nothing, Flag, Name, HcapTypeKey, Notes, Selected, RacingClassID, MultiHandicaps}
            rowtblClassesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblClassesRow)
            Return rowtblClassesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByClassKey(ByVal ClassKey As Integer) As tblClassesRow
            ' Find works only because InitClass makes Constraint1 the primary key on ClassKey; it
            ' returns Nothing when no row has that key, so callers must check the result.
            Return CType(Me.Rows.Find(New Object() {ClassKey}), tblClassesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblClassesDataTable = CType(MyBase.Clone, tblClassesDataTable)
            ' The copy's column fields are bound to its own columns by name, so its typed
            ' accessors read the copy's columns rather than those of the source table.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone and Copy call this, so the tables they create are of this typed
            ' class.
            Return New tblClassesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Each name must match the one used in InitClass exactly; otherwise the lookup returns
            ' Nothing and the field stays unset.
            Me.columnClassKey = MyBase.Columns("ClassKey")
            Me.columnFlag = MyBase.Columns("Flag")
            Me.columnName = MyBase.Columns("Name")
            Me.columnHcapTypeKey = MyBase.Columns("HcapTypeKey")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnRacingClassID = MyBase.Columns("RacingClassID")
            Me.columnMultiHandicaps = MyBase.Columns("MultiHandicaps")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnClassKey = New Global.System.Data.DataColumn("ClassKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassKey)
            Me.columnFlag = New Global.System.Data.DataColumn("Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlag)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnHcapTypeKey = New Global.System.Data.DataColumn("HcapTypeKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapTypeKey)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnRacingClassID = New Global.System.Data.DataColumn("RacingClassID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRacingClassID)
            Me.columnMultiHandicaps = New Global.System.Data.DataColumn("MultiHandicaps", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiHandicaps)
            ' The True argument makes ClassKey the table's primary key, which FindByClassKey
            ' depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnClassKey}, true))
            ' ClassKey is numbered by the table and is read-only, so callers never set it; keys
            ' start at 1.
            Me.columnClassKey.AutoIncrement = true
            Me.columnClassKey.AutoIncrementSeed = 1
            Me.columnClassKey.AllowDBNull = false
            Me.columnClassKey.ReadOnly = true
            Me.columnClassKey.Unique = true
            ' Every column except ClassKey and RacingClassID has a default, so a fresh row passes
            ' the not-null checks without further setting. RacingClassID has no default and
            ' accepts DBNull, so it stays DBNull unless set.
            Me.columnFlag.AllowDBNull = false
            Me.columnFlag.DefaultValue = CType("A",String)
            Me.columnName.AllowDBNull = false
            Me.columnName.DefaultValue = CType("Class name",String)
            Me.columnHcapTypeKey.AllowDBNull = false
            Me.columnHcapTypeKey.DefaultValue = CType(0,Integer)
            Me.columnNotes.AllowDBNull = false
            Me.columnNotes.DefaultValue = CType("",String)
            Me.columnSelected.AllowDBNull = false
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnMultiHandicaps.AllowDBNull = false
            Me.columnMultiHandicaps.DefaultValue = CType(1,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblClassesRow() As tblClassesRow
            ' NewRow builds the row through NewRowFromBuilder below, so the cast always succeeds.
            ' The row stays detached until it is added to Rows.
            Return CType(Me.NewRow,tblClassesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblClassesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblClassesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tblClassesRowChanged(Me, New tblClassesRowChangeEvent(CType(e.Row,tblClassesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblClassesRowChanging(Me, New tblClassesRowChangeEvent(CType(e.Row,tblClassesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblClassesRowDeleted(Me, New tblClassesRowChangeEvent(CType(e.Row,tblClassesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' OnRowDeleting runs before the row is marked deleted and OnRowDeleted after; in both,
            ' the untyped base event fires before the typed one.
            MyBase.OnRowDeleting(e)
            RaiseEvent tblClassesRowDeleting(Me, New tblClassesRowChangeEvent(CType(e.Row,tblClassesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblClassesRow(ByVal row As tblClassesRow)
            ' Rows.Remove takes the row out of the collection at once instead of marking it
            ' Deleted, so no pending delete is left for a later update.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The type's content is an optional, unbounded run of XML Schema elements followed by
            ' one required diffgram element, both validated laxly.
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
            ' The fixed attribute values tie the type to the data set's namespace and to this
            ' table class by name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblClassesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A byte comparison is needed only when the set already holds schemas for the same
            ' target namespace; otherwise the data set schema is just added at the end.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for each candidate schema, so it is emptied before each
                        ' write, while s1 holds the data set schema throughout.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Outputs of different length cannot match, so the byte scan runs only for
                        ' equal lengths.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The empty loop advances both streams while their bytes agree and
                            ' stops at the first difference or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so an identical
                            ' schema is already present and the type is returned without adding a
                            ' second copy.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' This runs both on the early return and on a normal exit, so both streams are
                    ' closed either way.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached only when no identical schema was found for the namespace.
            xs.Add(dsSchema)
            Return type
        End Function

        Public Function AddNewClass() As HRRDB.tblClassesRow
            Dim NewRow = NewtblClassesRow()
            ' The row starts with the column defaults from InitClass; only Name is replaced, and
            ' ClassKey is assigned when the row is added to Rows.
            NewRow.Name = "_New Class"

            Rows.Add(NewRow)
            Return NewRow
        End Function

        Public Function GetBoatsInSelectedClasses(ByVal SortBy As tblBoatsDataTable.Enum_SortBoatsBy) As List(Of tblBoatsRow)

            ' Returns a list of the boats in all the selected classes

            Dim Result As New List(Of tblBoatsRow)
            ' Rows are visited in table order; a class whose Selected is False adds nothing, and
            ' with no class selected the list is empty.
            For Each cl As HRRDB.tblClassesRow In Rows
                If cl.Selected Then
                    ' Boats are fetched unsorted because the combined list is sorted once at the
                    ' end.
                    For Each b As HRRDB.tblBoatsRow In cl.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None)
                        ' A boat returned by two selected classes is kept once, at the position
                        ' where it first appeared; Contains scans the whole list on each check.
                        If Not Result.Contains(b) Then
                            Result.Add(b)
                        End If
                    Next
                End If
            Next
            ' With None the order stays first appearance: class rows in table order, then each
            ' class's boats in the order GetBoatsInClass returns them.
            Select Case SortBy
                Case tblBoatsDataTable.Enum_SortBoatsBy.BowNo
                    Result.Sort(New tblBoatsRow.CompareByBowNumber)
                Case tblBoatsDataTable.Enum_SortBoatsBy.SailNo
                    Result.Sort(New tblBoatsRow.CompareBySailNumber)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Name
                    Result.Sort(New tblBoatsRow.CompareByName)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Owner
                    Result.Sort(New tblBoatsRow.CompareByOwner)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Helm
                    Result.Sort(New tblBoatsRow.CompareByHelm)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Club
                    Result.Sort(New tblBoatsRow.CompareByClub)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Type
                    Result.Sort(New tblBoatsRow.CompareByType)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Email
                    Result.Sort(New tblBoatsRow.CompareByEmail)
                Case tblBoatsDataTable.Enum_SortBoatsBy.None
                    ' no action
            End Select

            Return Result
        End Function

        ''' <summary>
        ''' dt must already have BoatKey, Sail No and Name columns, one column named after each
        ''' class in ClassList, and the optional column for each switch set in ShowList; writing to
        ''' a column it lacks throws.
        ''' </summary>
        Private Shared Function GetBoatList(ByVal ShowList As RENDALORBase.SeriesSwitches, ByVal ClassList As List(Of tblClassesRow), ByVal dt As DataTable) As List(Of tblBoatsRow)
            Dim Result As New List(Of tblBoatsRow)
            For Each cl In ClassList
                Dim BoatList = cl.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None)
                For Each b In BoatList
                    If Not Result.Contains(b) Then
                        Result.Add(b)
                    End If
                Next
            Next
            ' Sorting before the rows are built puts dt's boat rows in sail number order as well
            ' as the returned list.
            Result.Sort(New tblBoatsRow.CompareBySailNumber)

            For Each boat In Result
                Dim NewRow As DataRow = dt.NewRow
                NewRow("BoatKey") = boat.BoatKey
                NewRow("Sail No") = boat.SailText
                ' Each optional column is written only when its bit is set in ShowList; otherwise
                ' it keeps the column's default value.
                If (ShowList And RENDALORBase.SeriesSwitches.ShowSelFlags) = RENDALORBase.SeriesSwitches.ShowSelFlags Then
                    NewRow("Flags") = boat.SelectionFlags
                End If
                If (ShowList And RENDALORBase.SeriesSwitches.ShowBowNumber) = RENDALORBase.SeriesSwitches.ShowBowNumber Then
                    NewRow("Bow") = boat.BowNumber
                End If
                NewRow("Name") = boat.Name
                If (ShowList And RENDALORBase.SeriesSwitches.ShowOwnerName) = RENDALORBase.SeriesSwitches.ShowOwnerName Then
                    NewRow("Owner") = boat.Owner
                End If
                If (ShowList And RENDALORBase.SeriesSwitches.ShowHelmName) = RENDALORBase.SeriesSwitches.ShowHelmName Then
                    NewRow("Helm") = boat.Helm
                End If
                If (ShowList And RENDALORBase.SeriesSwitches.ShowCrewName) = RENDALORBase.SeriesSwitches.ShowCrewName Then
                    NewRow("Crew") = boat.Crew
                End If
                If (ShowList And RENDALORBase.SeriesSwitches.ShowClubName) = RENDALORBase.SeriesSwitches.ShowClubName Then
                    NewRow("Club") = boat.Club
                End If
                If (ShowList And RENDALORBase.SeriesSwitches.ShowBoatType) = RENDALORBase.SeriesSwitches.ShowBoatType Then
                    NewRow("Type") = boat.Type
                End If
                ' Each class column starts as an empty string rather than DBNull.
                For Each cls In ClassList
                    NewRow(cls.Name) = String.Empty
                Next
                dt.Rows.Add(NewRow)
            Next

            ' The count row is added after all boat rows, so it comes last in row order. Apart
            ' from BoatKey, Name and the class columns it keeps default values.
            Dim NumberInClassRow = dt.NewRow
            NumberInClassRow("BoatKey") = -1 ' magic number to key this row as the Number in Class row
            NumberInClassRow("Name") = "Number in class"
            For Each cls In ClassList
                NumberInClassRow(cls.Name) = String.Empty
            Next
            dt.Rows.Add(NumberInClassRow)
            ' The key is set only after every row is added, and setting it throws if two rows
            ' share a BoatKey, including a boat whose key equals the count row's -1.
            Dim PrimaryKeys(0) As DataColumn
            PrimaryKeys(0) = dt.Columns("BoatKey")
            dt.PrimaryKey = PrimaryKeys

            ' When dt starts empty, entry i of the returned list is the boat behind row i of dt.
            Return Result
        End Function

        Public Function GetClasses(ByVal OnlyIfSelected As Boolean) As List(Of tblClassesRow)
            Dim Result As New List(Of tblClassesRow)
            For Each clRow As tblClassesRow In Rows
                ' False keeps every class and True keeps only the selected ones; either way the
                ' result is sorted by name, so its order can differ from Rows.
                If (Not OnlyIfSelected) OrElse clRow.Selected Then
                    Result.Add(clRow)
                End If
            Next
            Result.Sort(New tblClassesRow.CompareByName)
            Return Result
        End Function

        Public Function GetClassesWithRealignedHandicaps() As List(Of tblClassesRow)
            Dim Result As New List(Of tblClassesRow)
            For Each clRow As tblClassesRow In Rows
                ' Exit For leaves only the inner loop, so a class is added once, at its first
                ' realignment handicap. The result keeps table order and is not sorted.
                For Each h In clRow.GettblHcapsRows
                    If h.IsRealignment Then
                        Result.Add(clRow)
                        Exit For
                    End If
                Next
            Next
            Return Result
        End Function

        Public Function GetHandicapClasses(ByVal OnlyIfSelected As Boolean) As List(Of tblClassesRow)
            Dim Result As New List(Of tblClassesRow)
            For Each clRow As tblClassesRow In Rows
                If (Not OnlyIfSelected) OrElse clRow.Selected Then
                    ' GetHandicapClasses and GetLevelClasses split on IsLevel, so for the same
                    ' flag their results together hold exactly the classes GetClasses returns.
                    If Not clRow.IsLevel Then
                        Result.Add(clRow)
                    End If
                End If
            Next
            Result.Sort(New tblClassesRow.CompareByName)
            Return Result
        End Function

        Public Function GetLevelClasses(ByVal OnlyIfSelected As Boolean) As List(Of tblClassesRow)
            Dim Result As New List(Of tblClassesRow)
            For Each clRow As tblClassesRow In Rows
                If (Not OnlyIfSelected) OrElse clRow.Selected Then
                    If clRow.IsLevel Then
                        Result.Add(clRow)
                    End If
                End If
            Next
            Result.Sort(New tblClassesRow.CompareByName)
            Return Result
        End Function

        Public Function GetCrossTab(ByVal ShowList As RENDALORBase.SeriesSwitches) As DataTable

            ' Every class row goes into the list whatever its Selected value, in table order
            ' rather than sorted by name.
            Dim SelectedClasses As New List(Of tblClassesRow)
            For Each cl As tblClassesRow In Rows
                SelectedClasses.Add(cl)
            Next

            Return GetCrossTab(ShowList, SelectedClasses)
        End Function
    End Class
    
End Class
