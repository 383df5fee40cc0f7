' Defines the in-memory boats table of the HRRDB dataset and the queries the program runs against
' it. InitClass fixes the column order, types, defaults and the BoatKey primary key, and InitVars
' binds the typed column fields to those columns by name. AddtblBoatsRow, NewBoat and
' NewtblBoatsRow create rows from that schema. The Get methods copy matching rows into a new list
' and sort only that list, so table order is never changed. The selection helpers flip each row's
' Selected flag and report how many rows they changed.
Imports System
Imports System.Collections.Generic
Imports System.Data


Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet

#Region "tblBoats"


    Partial Class tblBoatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblBoatsRow)

        ''' <summary>
        ''' Raised from OnRowDeleted, after the base class has processed the deletion, with the
        ''' affected row cast to tblBoatsRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Event tblBoatsRowDeleted As tblBoatsRowChangeEventHandler

        ''' <summary>
        ''' Adds a row that the caller already built. The row must come from this table's NewRow,
        ''' and it must not already be in the table, or Rows.Add throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overloads Sub AddtblBoatsRow(ByVal row As tblBoatsRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds, fills and adds a row in one call, then returns it so the caller can read the
        ''' assigned BoatKey.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overloads Function AddtblBoatsRow(ByVal SailText As String, ByVal Name As String, ByVal Owner As String, ByVal Helm As String, ByVal Crew As String, ByVal Club As String, ByVal Type As String, ByVal SailNumber As Integer, ByVal SelectionFlags As String, ByVal Notes As String, ByVal YR2TypeNumber As Integer, ByVal YR2Details As String, ByVal YR2PN As Integer, ByVal Email As String, ByVal Config As String, ByVal Selected As Boolean, ByVal ISAF_BoatID As String, ByVal ISAF_TeamID As String, ByVal BowNumber As String, ByVal BowNumberSort As String, ByVal Phone As String, ByVal BoatID As Integer) As tblBoatsRow
            Dim rowtblBoatsRow As tblBoatsRow = CType(Me.NewRow, tblBoatsRow)
            ' Values are positional, so they must follow the column order set up in InitClass. The
            ' leading Nothing fills the BoatKey slot, which leaves the auto-increment value in
            ' place because BoatKey is read-only and caller-supplied keys are not allowed.
            Dim columnValuesArray() As Object = New Object() {Nothing, SailText, Name, Owner, Helm, Crew, Club, Type, SailNumber, SelectionFlags, Notes, YR2TypeNumber, YR2Details, YR2PN, Email, Config, Selected, ISAF_BoatID, ISAF_TeamID, BowNumber, BowNumberSort, Phone, BoatID}
            rowtblBoatsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblBoatsRow)
            Return rowtblBoatsRow
        End Function

        ''' <summary>
        ''' Rows.Find searches by the primary key declared on BoatKey in InitClass. It returns
        ''' Nothing when no row has that key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function FindByBoatKey(ByVal BoatKey As Integer) As tblBoatsRow
            Return CType(Me.Rows.Find(New Object() {BoatKey}), tblBoatsRow)
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a fresh instance from CreateInstance. InitVars
        ''' then re-points the column fields at the clone's own DataColumn objects, so typed
        ''' accessors on the clone do not read this table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblBoatsDataTable = CType(MyBase.Clone, tblBoatsDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets the base class build new tables of the typed class, for example during Clone,
        ''' instead of a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblBoatsDataTable()
        End Function

        ''' <summary>
        ''' Looks up each column by name in the existing collection. If a name is missing, the
        ''' DataColumnCollection indexer yields Nothing and that field stays unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Friend Sub InitVars()
            Me.columnBoatKey = MyBase.Columns("BoatKey")
            Me.columnSailText = MyBase.Columns("SailText")
            Me.columnName = MyBase.Columns("Name")
            Me.columnOwner = MyBase.Columns("Owner")
            Me.columnHelm = MyBase.Columns("Helm")
            Me.columnCrew = MyBase.Columns("Crew")
            Me.columnClub = MyBase.Columns("Club")
            Me.columnType = MyBase.Columns("Type")
            Me.columnSailNumber = MyBase.Columns("SailNumber")
            Me.columnSelectionFlags = MyBase.Columns("SelectionFlags")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnYR2TypeNumber = MyBase.Columns("YR2TypeNumber")
            Me.columnYR2Details = MyBase.Columns("YR2Details")
            Me.columnYR2PN = MyBase.Columns("YR2PN")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnConfig = MyBase.Columns("Config")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnISAF_BoatID = MyBase.Columns("ISAF_BoatID")
            Me.columnISAF_TeamID = MyBase.Columns("ISAF_TeamID")
            Me.columnBowNumber = MyBase.Columns("BowNumber")
            Me.columnBowNumberSort = MyBase.Columns("BowNumberSort")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnBoatID = MyBase.Columns("BoatID")
        End Sub

        ''' <summary>
        ''' The order of the Columns.Add calls fixes each column's ordinal. AddtblBoatsRow and
        ''' ItemArray depend on that order, so inserting or moving a column here means changing the
        ''' value array there as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Sub InitClass()
            Me.columnBoatKey = New Global.System.Data.DataColumn("BoatKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatKey)
            Me.columnSailText = New Global.System.Data.DataColumn("SailText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSailText)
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
            Me.columnSailNumber = New Global.System.Data.DataColumn("SailNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSailNumber)
            Me.columnSelectionFlags = New Global.System.Data.DataColumn("SelectionFlags", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelectionFlags)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnYR2TypeNumber = New Global.System.Data.DataColumn("YR2TypeNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYR2TypeNumber)
            Me.columnYR2Details = New Global.System.Data.DataColumn("YR2Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYR2Details)
            Me.columnYR2PN = New Global.System.Data.DataColumn("YR2PN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYR2PN)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnConfig = New Global.System.Data.DataColumn("Config", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConfig)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnISAF_BoatID = New Global.System.Data.DataColumn("ISAF_BoatID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAF_BoatID)
            Me.columnISAF_TeamID = New Global.System.Data.DataColumn("ISAF_TeamID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAF_TeamID)
            Me.columnBowNumber = New Global.System.Data.DataColumn("BowNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBowNumber)
            Me.columnBowNumberSort = New Global.System.Data.DataColumn("BowNumberSort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBowNumberSort)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnBoatID = New Global.System.Data.DataColumn("BoatID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatID)
            ' The True argument makes BoatKey the primary key, which FindByBoatKey and Rows.Find
            ' need in order to work.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBoatKey}, True))
            ' Keys start at 1 and use the default step of 1, so the first three rows get 1, 2 and
            ' 3. Because the column is read-only, callers can never set a key themselves.
            Me.columnBoatKey.AutoIncrement = True
            Me.columnBoatKey.AutoIncrementSeed = 1
            Me.columnBoatKey.AllowDBNull = False
            Me.columnBoatKey.ReadOnly = True
            Me.columnBoatKey.Unique = True
            ' Most columns reject DBNull and carry a default, so a row from NewRow is valid as it
            ' stands. ISAF_BoatID, ISAF_TeamID and BoatID have no such setting and can hold
            ' DBNull.
            Me.columnSailText.AllowDBNull = False
            Me.columnSailText.DefaultValue = CType("1", String)
            Me.columnName.AllowDBNull = False
            Me.columnName.DefaultValue = CType("Boat name", String)
            Me.columnOwner.AllowDBNull = False
            Me.columnOwner.DefaultValue = CType("", String)
            Me.columnHelm.AllowDBNull = False
            Me.columnHelm.DefaultValue = CType("", String)
            Me.columnCrew.AllowDBNull = False
            Me.columnCrew.DefaultValue = CType("", String)
            Me.columnClub.AllowDBNull = False
            Me.columnClub.DefaultValue = CType("", String)
            Me.columnType.AllowDBNull = False
            Me.columnType.DefaultValue = CType("", String)
            Me.columnSailNumber.AllowDBNull = False
            Me.columnSailNumber.DefaultValue = CType(1, Integer)
            Me.columnSelectionFlags.AllowDBNull = False
            Me.columnSelectionFlags.DefaultValue = CType("", String)
            Me.columnNotes.AllowDBNull = False
            Me.columnNotes.DefaultValue = CType("", String)
            Me.columnYR2TypeNumber.AllowDBNull = False
            Me.columnYR2TypeNumber.DefaultValue = CType(0, Integer)
            Me.columnYR2Details.AllowDBNull = False
            Me.columnYR2Details.DefaultValue = CType("", String)
            Me.columnYR2PN.AllowDBNull = False
            Me.columnYR2PN.DefaultValue = CType(0, Integer)
            Me.columnEmail.AllowDBNull = False
            Me.columnEmail.DefaultValue = CType("", String)
            Me.columnConfig.AllowDBNull = False
            Me.columnConfig.DefaultValue = CType("-/-/-/-/0", String)
            Me.columnSelected.AllowDBNull = False
            Me.columnSelected.DefaultValue = CType(False, Boolean)
            Me.columnBowNumber.AllowDBNull = False
            Me.columnBowNumber.DefaultValue = CType("0", String)
            Me.columnBowNumberSort.AllowDBNull = False
            ' BowNumberSort defaults to a fixed-width text separate from BowNumber's "0". Any code
            ' that sets BowNumber must also keep this column in step.
            Me.columnBowNumberSort.DefaultValue = CType("000000AA", String)
            Me.columnPhone.AllowDBNull = False
            Me.columnPhone.DefaultValue = CType("", String)
        End Sub

        ''' <summary>
        ''' Returns a detached row that already holds the column defaults. It joins the table only
        ''' when passed to AddtblBoatsRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Function NewtblBoatsRow() As tblBoatsRow
            Return CType(Me.NewRow, tblBoatsRow)
        End Function

        ''' <summary>
        ''' Called by NewRow so that every row in this table is a tblBoatsRow. This is why the CType
        ''' casts elsewhere in the class succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblBoatsRow(builder)
        End Function

        ''' <summary>
        ''' Tells the typed table base which row class it holds, so enumerating Rows yields
        ''' tblBoatsRow objects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblBoatsRow)
        End Function

        ''' <summary>
        ''' The base handler runs first. The typed event is raised only when a handler is attached,
        ''' which avoids building an event object for nobody.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblBoatsRowChangedEvent) Is Nothing) Then
                RaiseEvent tblBoatsRowChanged(Me, New tblBoatsRowChangeEvent(CType(e.Row, tblBoatsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a change is committed, so a handler that throws here can stop the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblBoatsRowChangingEvent) Is Nothing) Then
                RaiseEvent tblBoatsRowChanging(Me, New tblBoatsRowChangeEvent(CType(e.Row, tblBoatsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' By the time this runs, the row is deleted. Handlers should rely on the Action value
        ''' rather than read the row's current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblBoatsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblBoatsRowDeleted(Me, New tblBoatsRowChangeEvent(CType(e.Row, tblBoatsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the deletion takes effect, so handlers can still read the row's current
        ''' values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblBoatsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblBoatsRowDeleting(Me, New tblBoatsRowChangeEvent(CType(e.Row, tblBoatsRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove deletes the row from the collection at once and does not mark it as Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub RemovetblBoatsRow(ByVal row As tblBoatsRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds the schema type that stands for this table inside a serializable dataset schema.
        ''' It also makes sure the xs set holds the whole HRRDB schema exactly once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As HRRDB = New HRRDB()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Any number of elements from the XML Schema namespace may appear first. These carry
            ' the inline schema.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Exactly one element from the diffgram namespace follows. It carries the row data.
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
            attribute2.FixedValue = "tblBoatsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' A throwaway HRRDB supplies the dataset schema and namespace that are compared
            ' against the set.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only schemas in the same target namespace can clash, so the byte comparison is
            ' skipped when that namespace is absent.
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
                        ' Schemas whose serialized lengths differ cannot match, so the byte loop
                        ' runs only on equal lengths.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            ' Steps both streams in lockstep and stops at the first differing byte
                            ' or at the end of s1.
                            Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            ' Reaching the end of s1 means every byte matched, so an identical
                            ' schema is already in the set and nothing is added. The Finally block
                            ' still closes both streams.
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
            ' Reached when no byte-identical schema exists in that namespace, including when the
            ' namespace was absent.
            xs.Add(dsSchema)
            Return type
        End Function

        ''' <summary>
        ''' Copies every row into a new list and sorts that list with the comparer picked by Srt.
        ''' The DataTable's own row order is never touched.
        ''' </summary>
        Public Function GetBoats(ByVal Srt As Enum_SortBoatsBy) As List(Of tblBoatsRow)

            Dim Boats As New List(Of tblBoatsRow)
            For Each theRow As tblBoatsRow In Rows
                Boats.Add(theRow)
            Next

            ' List.Sort is not stable, so rows with equal keys can come back in any order. None,
            ' and any value not listed, return rows in table order.
            Select Case Srt
                Case Enum_SortBoatsBy.SailNo : Boats.Sort(New tblBoatsRow.CompareBySailNumber)
                Case Enum_SortBoatsBy.BowNo : Boats.Sort(New tblBoatsRow.CompareByBowNumber)
                Case Enum_SortBoatsBy.Name : Boats.Sort(New tblBoatsRow.CompareByName)
                Case Enum_SortBoatsBy.Owner : Boats.Sort(New tblBoatsRow.CompareByOwner)
                Case Enum_SortBoatsBy.Helm : Boats.Sort(New tblBoatsRow.CompareByHelm)
                Case Enum_SortBoatsBy.Club : Boats.Sort(New tblBoatsRow.CompareByClub)
                Case Enum_SortBoatsBy.Type : Boats.Sort(New tblBoatsRow.CompareByType)
                Case Enum_SortBoatsBy.Email : Boats.Sort(New tblBoatsRow.CompareByEmail)
                Case Enum_SortBoatsBy.None
            End Select


            Return Boats


        End Function

        ''' <summary>
        ''' Gathers the rows whose integer SailNumber column equals the number taken from SailText.
        ''' Text around the number is not compared, so two different sail texts with the same number
        ''' both match.
        ''' </summary>
        Public Function GetBoatsWithParticularSailNumber(ByVal SailText As String, ByVal Srt As Enum_SortBoatsBy) As List(Of tblBoatsRow)
            Dim Boats As New List(Of tblBoatsRow)

            ' The match is done on this integer alone, not on the full sail text.
            Dim iSailNumber As Integer = ExtractIntegerNumber(SailText)

            For Each theRow As tblBoatsRow In Rows
                If theRow.SailNumber = iSailNumber Then
                    Boats.Add(theRow)
                End If
            Next

            ' Sorts only the filtered list, using the same comparers as GetBoats.
            Select Case Srt
                Case Enum_SortBoatsBy.SailNo : Boats.Sort(New tblBoatsRow.CompareBySailNumber)
                Case Enum_SortBoatsBy.BowNo : Boats.Sort(New tblBoatsRow.CompareByBowNumber)
                Case Enum_SortBoatsBy.Name : Boats.Sort(New tblBoatsRow.CompareByName)
                Case Enum_SortBoatsBy.Owner : Boats.Sort(New tblBoatsRow.CompareByOwner)
                Case Enum_SortBoatsBy.Helm : Boats.Sort(New tblBoatsRow.CompareByHelm)
                Case Enum_SortBoatsBy.Club : Boats.Sort(New tblBoatsRow.CompareByClub)
                Case Enum_SortBoatsBy.Type : Boats.Sort(New tblBoatsRow.CompareByType)
                Case Enum_SortBoatsBy.Email : Boats.Sort(New tblBoatsRow.CompareByEmail)
                Case Enum_SortBoatsBy.None
            End Select

            Return Boats
        End Function

        ''' <summary>
        ''' Starts from the full sorted list and removes the boats whose sail-text digits do not
        ''' begin with the digits of beginSailText. The survivors keep the order chosen by Srt.
        ''' </summary>
        Public Function GetBoatsWithSailnumberBeginning(ByVal beginSailText As String, ByVal Srt As Enum_SortBoatsBy) As List(Of tblBoatsRow)

            Dim theseBoats As List(Of tblBoatsRow) = GetBoats(Srt)
            Dim beginDigits As String = ExtractDigits(beginSailText)

            ' Walks backward so that removing an item does not shift the indexes still to be
            ' visited.
            For index As Integer = theseBoats.Count - 1 To 0 Step -1
                With theseBoats(index)
                    ' Compares digits only. For example, a search of "12" keeps sail texts with
                    ' digits "123" and "12", and drops "312". If beginDigits is empty, StartsWith
                    ' returns True and every boat is kept.
                    If ExtractDigits(.SailText).StartsWith(beginDigits) = False Then theseBoats.Remove(theseBoats(index))
                End With
            Next

            Return theseBoats
        End Function

        ''' <summary>
        ''' Narrows candidates in stages, returning a row only when a stage leaves exactly one.
        ''' Stage one matches sail text, stage two matches type, stage three matches name within the
        ''' type matches, and a last stage matches name across all sail matches, used only when no
        ''' row matched the type. It returns Nothing on no match or on any remaining tie.
        ''' </summary>
        Private Function GetBestMatchingBoat(ByVal theseBoatDetails As BoatDetails) As tblBoatsRow
            Dim theseBoatRows As New List(Of HRRDB.tblBoatsRow)

            For Each theRow As tblBoatsRow In Me.Rows
                ' Both sides are lower-cased and trimmed, so " GBR 12" and "gbr 12 " count as
                ' equal.
                If String.Compare(Trim(LCase(theRow.SailText)), Trim(LCase(theseBoatDetails.SailText)), False) = 0 Then theseBoatRows.Add(theRow)
            Next

            If theseBoatRows.Count <= 0 Then Return Nothing
            If theseBoatRows.Count = 1 Then Return theseBoatRows(0)
            '
            ' So there is more than one possibility!!!
            ' First try sail number AND boat type
            '
            Dim theseBTRows As New List(Of HRRDB.tblBoatsRow)
            ' Example: three rows share sail text "123", with types Laser, Laser and Topper.
            ' Details of type Topper return the Topper row here.
            For Each theRow In theseBoatRows
                If theRow.Type.ToLower.Trim = theseBoatDetails.Type.ToLower.Trim Then theseBTRows.Add(theRow)
            Next
            If theseBTRows.Count = 1 Then Return theseBTRows(0)
            '
            ' Now try sailnumber, type and name
            '
            If theseBTRows.Count > 1 Then
                ' Reached only when two or more rows share both the sail text and the type. In the
                ' example above, details of type Laser narrow the two Laser rows by name.
                Dim theseSTNRows As New List(Of HRRDB.tblBoatsRow)
                For Each theRow In theseBTRows
                    If theRow.Name.ToLower.Trim = theseBoatDetails.Name.ToLower.Trim Then theseSTNRows.Add(theRow)
                Next
                If theseSTNRows.Count = 1 Then Return theseSTNRows(0)
                ' A tie on sail text and type that the name cannot settle returns Nothing. It
                ' never falls through to the name-only stage below.
                Return Nothing
            End If
            '
            ' Now try sailnumber and name
            '
            Dim theseSNRows As New List(Of HRRDB.tblBoatsRow)
            ' Reached only when no candidate matched the type. The name is then checked across all
            ' rows with the same sail text.
            For Each theRow In theseBoatRows
                If theRow.Name.ToLower.Trim = theseBoatDetails.Name.ToLower.Trim Then theseSNRows.Add(theRow)
            Next
            If theseSNRows.Count = 1 Then Return theseSNRows(0)
            Return Nothing

        End Function

        ''' <summary>
        ''' Creates a row filled with the column defaults and adds it at once, so it already has its
        ''' BoatKey. The caller edits it in place and must not add it again, because Rows.Add
        ''' rejects a row that is already in the table.
        ''' </summary>
        Public Function NewBoat() As tblBoatsRow
            Dim row As tblBoatsRow = NewtblBoatsRow()
            Rows.Add(row)
            Return row
        End Function


        ''' <summary>
        ''' Clears the Selected flag on every row and returns how many rows were selected
        ''' beforehand. Zero means nothing was selected.
        ''' </summary>
        Public Function RemoveSelections() As Integer
            Dim Removed As Integer = 0
            For Each theRow As tblBoatsRow In Rows
                If theRow.Selected = True Then
                    Removed = Removed + 1
                    theRow.Selected = False
                End If
            Next
            Return Removed
        End Function

        ''' <summary>
        ''' Marks a row Selected when it has no related tblHcaps rows and clears the flag on every
        ''' other row. Earlier selections are therefore replaced, not added to. Returns how many
        ''' rows ended up selected.
        ''' </summary>
        Public Function SelectBoatsNotInAClass() As Integer
            Dim Selected As Integer = 0
            Dim theseHcapRows() As tblHcapsRow

            For Each theRow As tblBoatsRow In Rows
                ' Follows this row's child relation into tblHcaps. An empty array means no
                ' handicap rows refer to this boat.
                theseHcapRows = theRow.GettblHcapsRows
                If theseHcapRows.Length <= 0 Then
                    theRow.Selected = True
                    Selected += 1
                Else
                    theRow.Selected = False
                End If
            Next
            Return Selected
        End Function

    End Class
#End Region 'tblBoats

End Class
