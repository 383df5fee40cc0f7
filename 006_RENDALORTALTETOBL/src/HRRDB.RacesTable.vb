' Extends the HRRDB dataset's races table with a fixed column schema, typed helpers to add, find
' and remove rows, typed row events, and race-level queries and bulk status updates. InitClass
' defines the columns and their defaults in a fixed order, and both the value array in
' AddtblRacesRow and the name lookups in InitVars depend on it. Row events go through the base
' DataTable handling first and are then raised as typed events to any subscribers. The query
' methods walk the rows, can drop races whose series is tandem, and sort the result with
' CompareRaceStarts. The date helpers build on GetRaces(False), while Cancel and Validate change
' Status_Typed in place and return how many rows they changed.
Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet

    Partial Public Class tblRacesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblRacesRow)

        ''' <summary>
        ''' Raised from OnRowDeleted after the base handling, carrying the row cast to tblRacesRow
        ''' and the DataRowAction from the base event arguments.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRacesRowDeleted As tblRacesRowChangeEventHandler

        ''' <summary>
        ''' Adds a row that was built separately, such as one from NewtblRacesRow. Rows.Add enforces
        ''' the RaceKey unique constraint and the non-null columns, and throws if any of them is
        ''' broken.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblRacesRow(ByVal row As tblRacesRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds a race row from individual values, adds it and returns it. The array given to
        ''' ItemArray must follow the exact column order set by InitClass: 22 entries, with RaceKey
        ''' first and SeriesKey second.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblRacesRow( _
                    ByVal parenttblSeriesRowByreltblSeriestblRaces As tblSeriesRow,  _
                    ByVal Status As Integer,  _
                    ByVal ROName As String,  _
                    ByVal Notes As String,  _
                    ByVal StartTimeDate As Date,  _
                    ByVal AboutToFinishTime As Date,  _
                    ByVal RaceSwitches As Integer,  _
                    ByVal Weight As Integer,  _
                    ByVal TimeLimit As String,  _
                    ByVal StartSequence As String,  _
                    ByVal PursuitDetails As String,  _
                    ByVal Wind As String,  _
                    ByVal Selected As Boolean,  _
                    ByVal ExcludeFromStats As Boolean,  _
                    ByVal ISAF_RaceID As String,  _
                    ByVal UploadedToRYAPY As Boolean,  _
                    ByVal GoodPerformers As Integer,  _
                    ByVal Miles As Double,  _
                    ByVal RaceID As Integer,  _
                    ByVal HandicapVersion As Integer,  _
                    ByVal AltName As String) As tblRacesRow
            Dim rowtblRacesRow As tblRacesRow = CType(Me.NewRow,tblRacesRow)
            ' Index 0 (RaceKey) stays Nothing so the row keeps the auto-increment value NewRow
            ' gave it. Index 1 (SeriesKey) stays Nothing unless a parent series row is passed, so
            ' without a parent the default of 0 remains.
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Status, ROName, Notes, StartTimeDate, AboutToFinishTime, RaceSwitches, Weight, TimeLimit, StartSequence, PursuitDetails, Wind, Selected, ExcludeFromStats, ISAF_RaceID, UploadedToRYAPY, GoodPerformers, Miles, RaceID, HandicapVersion, AltName}
            If (Not (parenttblSeriesRowByreltblSeriestblRaces) Is Nothing) Then
                ' SeriesKey takes whatever value sits in column 0 of the parent series row.
                columnValuesArray(1) = parenttblSeriesRowByreltblSeriestblRaces(0)
            End If
            rowtblRacesRow.ItemArray = columnValuesArray
            ' The row is attached only after all its values are set, so the constraint checks see
            ' the complete row.
            Me.Rows.Add(rowtblRacesRow)
            Return rowtblRacesRow
        End Function

        ''' <summary>
        ''' Looks up the row through the primary key that Constraint1 places on RaceKey. Returns
        ''' Nothing when no row has that key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRaceKey(ByVal RaceKey As Integer) As tblRacesRow
            Return CType(Me.Rows.Find(New Object() {RaceKey}),tblRacesRow)
        End Function

        ''' <summary>
        ''' The base Clone copies the structure but no rows into a new instance. InitVars then binds
        ''' this class's column fields to the copy's own columns, so its typed accessors do not
        ''' refer to the source table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblRacesDataTable = CType(MyBase.Clone,tblRacesDataTable)
            cln.InitVars
            Return cln
        End Function

        ''' <summary>
        ''' Called by the base class whenever it needs a new empty table of this exact type, as
        ''' Clone does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblRacesDataTable()
        End Function

        ''' <summary>
        ''' Rebinds each column field by name from the existing Columns collection. A name that is
        ''' not present leaves its field Nothing rather than throwing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRaceKey = MyBase.Columns("RaceKey")
            Me.columnSeriesKey = MyBase.Columns("SeriesKey")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columnROName = MyBase.Columns("ROName")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnStartTimeDate = MyBase.Columns("StartTimeDate")
            Me.columnAboutToFinishTime = MyBase.Columns("AboutToFinishTime")
            Me.columnRaceSwitches = MyBase.Columns("RaceSwitches")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnTimeLimit = MyBase.Columns("TimeLimit")
            Me.columnStartSequence = MyBase.Columns("StartSequence")
            Me.columnPursuitDetails = MyBase.Columns("PursuitDetails")
            Me.columnWind = MyBase.Columns("Wind")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnExcludeFromStats = MyBase.Columns("ExcludeFromStats")
            Me.columnISAF_RaceID = MyBase.Columns("ISAF_RaceID")
            Me.columnUploadedToRYAPY = MyBase.Columns("UploadedToRYAPY")
            Me.columnGoodPerformers = MyBase.Columns("GoodPerformers")
            Me.columnMiles = MyBase.Columns("Miles")
            Me.columnRaceID = MyBase.Columns("RaceID")
            Me.columnHandicapVersion = MyBase.Columns("HandicapVersion")
            Me.columnAltName = MyBase.Columns("AltName")
        End Sub

        ''' <summary>
        ''' Creates the 22 columns in the order that the row value arrays rely on, then applies the
        ''' constraint and defaults. Constraint1 is created with its primary-key flag set, which
        ''' makes RaceKey the key that FindByRaceKey searches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRaceKey = New Global.System.Data.DataColumn("RaceKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceKey)
            Me.columnSeriesKey = New Global.System.Data.DataColumn("SeriesKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeriesKey)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
            Me.columnROName = New Global.System.Data.DataColumn("ROName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROName)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnStartTimeDate = New Global.System.Data.DataColumn("StartTimeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartTimeDate)
            Me.columnAboutToFinishTime = New Global.System.Data.DataColumn("AboutToFinishTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAboutToFinishTime)
            Me.columnRaceSwitches = New Global.System.Data.DataColumn("RaceSwitches", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceSwitches)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnTimeLimit = New Global.System.Data.DataColumn("TimeLimit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeLimit)
            Me.columnStartSequence = New Global.System.Data.DataColumn("StartSequence", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartSequence)
            Me.columnPursuitDetails = New Global.System.Data.DataColumn("PursuitDetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPursuitDetails)
            Me.columnWind = New Global.System.Data.DataColumn("Wind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWind)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnExcludeFromStats = New Global.System.Data.DataColumn("ExcludeFromStats", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExcludeFromStats)
            Me.columnISAF_RaceID = New Global.System.Data.DataColumn("ISAF_RaceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISAF_RaceID)
            Me.columnUploadedToRYAPY = New Global.System.Data.DataColumn("UploadedToRYAPY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUploadedToRYAPY)
            Me.columnGoodPerformers = New Global.System.Data.DataColumn("GoodPerformers", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGoodPerformers)
            Me.columnMiles = New Global.System.Data.DataColumn("Miles", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMiles)
            Me.columnRaceID = New Global.System.Data.DataColumn("RaceID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceID)
            Me.columnHandicapVersion = New Global.System.Data.DataColumn("HandicapVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHandicapVersion)
            Me.columnAltName = New Global.System.Data.DataColumn("AltName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRaceKey}, true))
            ' With seed 1 and the default step of 1, the first new row gets RaceKey 1, the next
            ' gets 2, and so on.
            Me.columnRaceKey.AutoIncrement = true
            Me.columnRaceKey.AutoIncrementSeed = 1
            Me.columnRaceKey.AllowDBNull = false
            ' RaceKey and SeriesKey are read-only, so once a row is in the table, assigning either
            ' of these values throws.
            Me.columnRaceKey.ReadOnly = true
            Me.columnRaceKey.Unique = true
            Me.columnSeriesKey.AllowDBNull = false
            Me.columnSeriesKey.ReadOnly = true
            ' A new row added without a parent series keeps SeriesKey 0.
            Me.columnSeriesKey.DefaultValue = CType(0,Integer)
            Me.columnStatus.AllowDBNull = false
            Me.columnStatus.DefaultValue = CType(0,Integer)
            ' ROName, Notes, ISAF_RaceID, GoodPerformers, RaceID and AltName never have
            ' AllowDBNull set to false, so they accept DBNull. Every other column rejects it.
            Me.columnROName.DefaultValue = CType("-",String)
            Me.columnNotes.DefaultValue = CType("",String)
            Me.columnStartTimeDate.AllowDBNull = false
            ' Both date defaults come from shared fields of this class rather than literals, so
            ' each new row starts from the same stored value.
            Me.columnStartTimeDate.DefaultValue = CType(tblRacesDataTable.columnStartTimeDate_defaultValue,Object)
            Me.columnAboutToFinishTime.AllowDBNull = false
            Me.columnAboutToFinishTime.DefaultValue = CType(tblRacesDataTable.columnAboutToFinishTime_defaultValue,Object)
            Me.columnRaceSwitches.AllowDBNull = false
            Me.columnRaceSwitches.DefaultValue = CType(0,Integer)
            Me.columnWeight.AllowDBNull = false
            ' This default of 100 is the weight that IsFENNEZOMk1Compatible treats as compatible.
            Me.columnWeight.DefaultValue = CType(100,Integer)
            Me.columnTimeLimit.AllowDBNull = false
            ' TimeLimit, StartSequence, PursuitDetails and Wind must be non-null strings. A new
            ' row starts with these literal texts, which nothing here parses.
            Me.columnTimeLimit.DefaultValue = CType("120/30",String)
            Me.columnStartSequence.AllowDBNull = false
            Me.columnStartSequence.DefaultValue = CType("5/4/1",String)
            Me.columnPursuitDetails.AllowDBNull = false
            Me.columnPursuitDetails.DefaultValue = CType("100/60",String)
            Me.columnWind.AllowDBNull = false
            Me.columnWind.DefaultValue = CType("unk/unk",String)
            Me.columnSelected.AllowDBNull = false
            Me.columnSelected.DefaultValue = CType(false,Boolean)
            Me.columnExcludeFromStats.AllowDBNull = false
            Me.columnExcludeFromStats.DefaultValue = CType(false,Boolean)
            Me.columnUploadedToRYAPY.AllowDBNull = false
            Me.columnUploadedToRYAPY.DefaultValue = CType(false,Boolean)
            Me.columnGoodPerformers.DefaultValue = CType(0,Integer)
            Me.columnMiles.AllowDBNull = false
            ' A new row starts with Miles set to 10.0.
            Me.columnMiles.DefaultValue = CType(10,Double)
            Me.columnHandicapVersion.AllowDBNull = false
            Me.columnHandicapVersion.DefaultValue = CType(0,Integer)
        End Sub

        ''' <summary>
        ''' Returns a detached row that already holds the column defaults and the next RaceKey. It
        ''' joins the table only when passed to AddtblRacesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblRacesRow() As tblRacesRow
            Return CType(Me.NewRow,tblRacesRow)
        End Function

        ''' <summary>
        ''' The base NewRow goes through this method, which is why casting the result of NewRow to
        ''' tblRacesRow succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblRacesRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use, so the row arrays it builds are typed as
        ''' tblRacesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblRacesRow)
        End Function

        ''' <summary>
        ''' The base handling runs first. The typed event is raised only when a handler is attached,
        ''' which is checked through the event's backing field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblRacesRowChangedEvent) Is Nothing) Then
                RaiseEvent tblRacesRowChanged(Me, New tblRacesRowChangeEvent(CType(e.Row,tblRacesRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same base-first pattern as OnRowChanged, but it runs before the change takes effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblRacesRowChangingEvent) Is Nothing) Then
                RaiseEvent tblRacesRowChanging(Me, New tblRacesRowChangeEvent(CType(e.Row,tblRacesRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs after a row is deleted and reuses tblRacesRowChangeEvent with the action taken from
        ''' the base arguments.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblRacesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblRacesRowDeleted(Me, New tblRacesRowChangeEvent(CType(e.Row,tblRacesRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs before a row is deleted, in the same base-first order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblRacesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblRacesRowDeleting(Me, New tblRacesRowChangeEvent(CType(e.Row,tblRacesRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that change at once, so the row is not left in
        ''' the Deleted state for a later save.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblRacesRow(ByVal row As tblRacesRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds the XML schema type that describes this table: a sequence of wildcard elements
        ''' plus two fixed attributes. It also makes sure the dataset's schema is present in xs
        ''' exactly once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As HRRDB = New HRRDB()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard allows zero or more XML Schema elements. The second requires at
            ' least one element from the diffgram namespace.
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
            ' The fixed attributes record the dataset's namespace and this table's type name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblRacesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If xs already holds schemas for the dataset's target namespace, each one is
            ' serialized and compared byte by byte with this dataset's schema. An exact match
            ' returns the type at once, without adding a duplicate schema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s1 is written once and reused, while s2 is emptied and rewritten for
                        ' each candidate schema.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first, so only schemas of the same size reach the
                        ' byte-by-byte loop.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' The loop stops at the end of s1 or at the first byte that differs.
                            ' For example, two 500-byte schemas that differ at byte index 37 leave
                            ' s1.Position at 38, not 500, so they do not count as a match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both streams are closed on every path, including the early return from
                    ' inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is not in xs or no identical schema was found.
            xs.Add(dsSchema)
            Return type
        End Function

        Private Sub tblRacesDataTable_ColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.HandicapVersionColumn.ColumnName) Then
            End If

        End Sub

        ''' <summary>
        ''' Marks as Cancelled each race that started strictly before UpToDateTime, has no results
        ''' and is not already Cancelled, and returns how many rows it changed. For example, three
        ''' past races without results, one of them already cancelled, returns 2.
        ''' </summary>
        Public Function Cancel(ByVal UpToDateTime As Date) As Integer
            Cancel = 0
            For Each r As tblRacesRow In Me.Rows
                ' Tandem-series races are included, because this walks Me.Rows rather than
                ' GetRaces(False).
                If (r.StartTimeDate < UpToDateTime AndAlso r.HasResults = False AndAlso r.Status_Typed <> RENDALORBase.RaceStatus.Cancelled) Then
                    r.Status_Typed = RENDALORBase.RaceStatus.Cancelled
                    Cancel += 1
                End If
            Next
        End Function
        ''' <summary>
        ''' Collects the distinct boats of every series that the given races belong to, then sorts
        ''' them with the chosen comparer. The Contains check keeps each boat once, so two races in
        ''' one series of 8 boats give 8 entries, not 16.
        ''' </summary>
        Public Shared Function GetBoatsInRaceSet(ByVal Races As List(Of tblRacesRow), ByVal ToBeSortedBy As tblBoatsDataTable.Enum_SortBoatsBy) As List(Of tblBoatsRow)
            Dim RetList As New List(Of tblBoatsRow)
            For Each r As tblRacesRow In Races
                For Each b As tblBoatsRow In r.tblSeriesRow.GetBoatsInSeries
                    If (RetList.Contains(b) = False) Then
                        RetList.Add(b)
                    End If
                Next
            Next

            'sort the boats if required
            Select Case ToBeSortedBy
                Case tblBoatsDataTable.Enum_SortBoatsBy.BowNo
                    RetList.Sort(New tblBoatsRow.CompareByBowNumber)
                Case tblBoatsDataTable.Enum_SortBoatsBy.SailNo
                    RetList.Sort(New tblBoatsRow.CompareBySailNumber)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Name
                    RetList.Sort(New tblBoatsRow.CompareByName)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Helm
                    RetList.Sort(New tblBoatsRow.CompareByHelm)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Owner
                    RetList.Sort(New tblBoatsRow.CompareByOwner)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Club
                    RetList.Sort(New tblBoatsRow.CompareByClub)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Type
                    RetList.Sort(New tblBoatsRow.CompareByType)
                Case tblBoatsDataTable.Enum_SortBoatsBy.Email
                    RetList.Sort(New tblBoatsRow.CompareByEmail)
                ' None does not keep the collection order; it sorts by sail number, the same as
                ' SailNo.
                Case tblBoatsDataTable.Enum_SortBoatsBy.None
                    RetList.Sort(New tblBoatsRow.CompareBySailNumber)
            End Select

            'return the list
            Return RetList

        End Function

        ''' <summary>
        ''' Returns the earliest full StartTimeDate, time of day included, among races whose series
        ''' is not tandem. With no such races the result is Date.MaxValue, which callers can test
        ''' for.
        ''' </summary>
        Public Function GetFirstDateWithRaces() As Date

            GetFirstDateWithRaces = Date.MaxValue
            For Each r As tblRacesRow In Me.GetRaces(False)
                If (r.StartTimeDate < GetFirstDateWithRaces) Then
                    GetFirstDateWithRaces = r.StartTimeDate
                End If
            Next

        End Function

        ''' <summary>
        ''' Mirrors GetFirstDateWithRaces: returns the latest start among races whose series is not
        ''' tandem, or Date.MinValue when there are none.
        ''' </summary>
        Public Function GetLastDateWithRaces() As Date

            GetLastDateWithRaces = Date.MinValue
            For Each r As tblRacesRow In Me.GetRaces(False)
                If (r.StartTimeDate > GetLastDateWithRaces) Then
                    GetLastDateWithRaces = r.StartTimeDate
                End If
            Next

        End Function

        Public Function GetMostRecentDateWithRaces() As Date
            'works backwards from today to find the most recent date with a race 
            'if none up to the end of today, today's date is returned
            Dim Earliest As Date = Now.Date
            ' If today is midnight on some day, Latest is 23:59:59.999 on that same day, so races
            ' later today count but none from tomorrow do.
            Dim Latest As Date = Now.Date.AddDays(1).AddMilliseconds(-1) 'last millisecond today

            'go through the races and find the most recent prior to the end of today
            For Each r As tblRacesRow In Me.GetRaces(False)
                ' Each qualifying race overwrites Earliest, so the result is the date of the last
                ' qualifying race in the order GetRaces returns. A race on any earlier day
                ' qualifies, not only races today.
                If (r.StartTimeDate < Latest) Then
                    Earliest = r.StartTimeDate.Date
                End If
            Next

            Return Earliest

        End Function
        ''' <summary>
        ''' Returns every race, or only those whose series is not tandem, in a new list sorted by
        ''' CompareRaceStarts. The list is new, but it holds the table's own row objects.
        ''' </summary>
        Public Function GetRaces(ByVal IncludeTandem As Boolean) As List(Of tblRacesRow)

            GetRaces = New List(Of tblRacesRow)
            For Each r As tblRacesRow In Me.Rows
                If (IncludeTandem) Then
                    GetRaces.Add(r)
                Else
                    If (r.tblSeriesRow.IsTandem = False) Then
                        GetRaces.Add(r)
                    End If
                End If
            Next
            GetRaces.Sort(New CompareRaceStarts)
        End Function
        ''' <summary>
        ''' Both bounds are inclusive and compare full date-times, so a dEnd of midnight leaves out
        ''' races later that day.
        ''' </summary>
        Public Function GetRaces(ByVal dStart As Date, ByVal dEnd As Date, ByVal IncludeTandem As Boolean) As List(Of tblRacesRow)

            GetRaces = New List(Of tblRacesRow)
            For Each r As tblRacesRow In Me.Rows
                If (r.StartTimeDate >= dStart AndAlso r.StartTimeDate <= dEnd) Then
                    If (IncludeTandem) Then
                        GetRaces.Add(r)
                    Else
                        If (r.tblSeriesRow.IsTandem = False) Then
                            GetRaces.Add(r)
                        End If
                    End If
                End If
            Next
            GetRaces.Sort(New CompareRaceStarts)
        End Function

        ''' <summary>
        ''' Keeps races whose series' class row appears in ClassList. DataRow does not override
        ''' Equals, so Contains matches row references, and ClassList must hold rows from this same
        ''' dataset. An empty ClassList gives an empty result.
        ''' </summary>
        Public Function GetRaces(ByVal ClassList As List(Of tblClassesRow), ByVal IncludeTandem As Boolean) As List(Of tblRacesRow)

            GetRaces = New List(Of tblRacesRow)
            For Each r As tblRacesRow In Me.Rows
                If (ClassList.Contains(r.tblSeriesRow.tblClassesRow)) Then
                    If (IncludeTandem) Then
                        GetRaces.Add(r)
                    Else
                        If (r.tblSeriesRow.IsTandem = False) Then
                            GetRaces.Add(r)
                        End If
                    End If
                End If
            Next
            GetRaces.Sort(New CompareRaceStarts)
        End Function

        ''' <summary>
        ''' Returns True for an empty table and stops at the first row that fails either test. Every
        ''' row is checked, tandem-series races included.
        ''' </summary>
        Public Function IsFENNEZOMk1Compatible() As Boolean
            'returns true only if the sailing instructions produced are compatible with the Mk1 version of FenneZo - no pursuit races and all weights = 100 
            IsFENNEZOMk1Compatible = True
            For Each r As HRRDB.tblRacesRow In Me.Rows
                If (r.Weight <> 100) Then
                    IsFENNEZOMk1Compatible = False
                    Exit For
                End If
                ' A row flagged IsNonExcludable makes the set incompatible whatever its weight.
                If (r.IsNonExcludable = True) Then
                    IsFENNEZOMk1Compatible = False
                    Exit For
                End If
            Next
        End Function

        ''' <summary>
        ''' Promotes to Validated each Provisional race that started strictly before UpToDateTime
        ''' and returns how many it changed. Races in any other status, Cancelled included, are left
        ''' alone. For example, two past provisional races and one future one return 2.
        ''' </summary>
        Public Function Validate(ByVal UpToDateTime As Date) As Integer
            Validate = 0
            For Each r As tblRacesRow In Me.Rows
                If (r.Status_Typed = RENDALORBase.RaceStatus.Provisional) Then
                    If (r.StartTimeDate < UpToDateTime) Then
                        r.Status_Typed = RENDALORBase.RaceStatus.Validated
                        Validate = Validate + 1
                    End If
                End If
            Next
        End Function

    End Class
End Class
