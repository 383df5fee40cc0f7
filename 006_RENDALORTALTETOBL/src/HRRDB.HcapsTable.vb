' Extends the handicap table of the HRRDB dataset with bulk maintenance operations and with
' handlers that keep each result pointing at a suitable handicap row. A handicap row ties a boat
' and a class to a rating and to the moment from which it applies. A result in that class is given
' the last handicap in the boat's list whose ValidDateTime is earlier than the race's handicap
' date. Changing ValidDateTime or deleting a handicap re-runs UpdateHcapsForBoat for that boat and
' class, and proposed Handicap values are clamped, but only while the dataset's
' AllowEventsToBeRaised is set. The bulk methods delete or edit rows, so they can set off those
' handlers. The classes table appears with its column fields, constructors and typed accessors.
Imports System.Math

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet

    Partial Public Class tblHcapsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblHcapsRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies schema and data into a new instance, but the typed column
            ' fields of that copy still have to be bound to its own columns, which InitVars does
            ' by name.
            Dim cln As tblHcapsDataTable = CType(MyBase.Clone,tblHcapsDataTable)
            cln.InitVars
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets the base DataTable create copies, for example during Clone, as this typed table
            ' rather than a plain DataTable.
            Return New tblHcapsDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Looks each column up by name in the existing Columns collection instead of creating
            ' it, so it fits tables that were cloned or deserialized. A name that is not present
            ' leaves its field set to Nothing.
            Me.columnHcapKey = MyBase.Columns("HcapKey")
            Me.columnBoatKey = MyBase.Columns("BoatKey")
            Me.columnClassKey = MyBase.Columns("ClassKey")
            Me.columnHandicap = MyBase.Columns("Handicap")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnQuality = MyBase.Columns("Quality")
            Me.columnValidDateTime = MyBase.Columns("ValidDateTime")
            Me.columnIsProvisional = MyBase.Columns("IsProvisional")
            Me.columnProgressiveSeriesKey = MyBase.Columns("ProgressiveSeriesKey")
            Me.columnIsRealignment = MyBase.Columns("IsRealignment")
            Me.columnRaceKeyImport = MyBase.Columns("RaceKeyImport")
            Me.columnHcapID = MyBase.Columns("HcapID")
            Me.columnHandicapHigh = MyBase.Columns("HandicapHigh")
            Me.columnHandicapLow = MyBase.Columns("HandicapLow")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Builds all fourteen columns in a fixed order. Integer keys, Double ratings, a Date
            ' for ValidDateTime and Boolean flags determine what values the rows accept.
            Me.columnHcapKey = New Global.System.Data.DataColumn("HcapKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapKey)
            Me.columnBoatKey = New Global.System.Data.DataColumn("BoatKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBoatKey)
            Me.columnClassKey = New Global.System.Data.DataColumn("ClassKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassKey)
            Me.columnHandicap = New Global.System.Data.DataColumn("Handicap", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHandicap)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnQuality = New Global.System.Data.DataColumn("Quality", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuality)
            Me.columnValidDateTime = New Global.System.Data.DataColumn("ValidDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValidDateTime)
            Me.columnIsProvisional = New Global.System.Data.DataColumn("IsProvisional", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsProvisional)
            Me.columnProgressiveSeriesKey = New Global.System.Data.DataColumn("ProgressiveSeriesKey", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProgressiveSeriesKey)
            Me.columnIsRealignment = New Global.System.Data.DataColumn("IsRealignment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsRealignment)
            Me.columnRaceKeyImport = New Global.System.Data.DataColumn("RaceKeyImport", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRaceKeyImport)
            Me.columnHcapID = New Global.System.Data.DataColumn("HcapID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHcapID)
            Me.columnHandicapHigh = New Global.System.Data.DataColumn("HandicapHigh", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHandicapHigh)
            Me.columnHandicapLow = New Global.System.Data.DataColumn("HandicapLow", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHandicapLow)
            ' The final True makes HcapKey the primary key, so Rows.Find and relations can locate
            ' a handicap by its key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHcapKey}, true))
            ' HcapKey numbers itself from 1 upward for new rows and cannot be edited once the row
            ' is in the table.
            Me.columnHcapKey.AutoIncrement = true
            Me.columnHcapKey.AutoIncrementSeed = 1
            Me.columnHcapKey.AllowDBNull = false
            Me.columnHcapKey.ReadOnly = true
            Me.columnHcapKey.Unique = true
            ' BoatKey and ClassKey are read-only, so a handicap cannot move to another boat or
            ' class after it is added. Set them before adding the row, or they stay at the default
            ' of 0.
            Me.columnBoatKey.AllowDBNull = false
            Me.columnBoatKey.ReadOnly = true
            Me.columnBoatKey.DefaultValue = CType(0,Integer)
            Me.columnClassKey.AllowDBNull = false
            Me.columnClassKey.ReadOnly = true
            Me.columnClassKey.DefaultValue = CType(0,Integer)
            ' A new row gets a rating of 1 unless one is given. The ColumnChanging handler below
            ' also clamps any value assigned to this column.
            Me.columnHandicap.AllowDBNull = false
            Me.columnHandicap.DefaultValue = CType(1,Double)
            Me.columnNotes.AllowDBNull = false
            Me.columnNotes.DefaultValue = CType("",String)
            Me.columnQuality.AllowDBNull = false
            Me.columnQuality.DefaultValue = CType(0,Integer)
            Me.columnValidDateTime.AllowDBNull = false
            ' Every column except HcapKey rejects DBNull and has a default, so a row from
            ' NewtblHcapsRow can be added without filling in each field.
            Me.columnValidDateTime.DefaultValue = CType(tblHcapsDataTable.columnValidDateTime_defaultValue,Date)
            Me.columnIsProvisional.AllowDBNull = false
            Me.columnIsProvisional.DefaultValue = CType(false,Boolean)
            Me.columnProgressiveSeriesKey.AllowDBNull = false
            Me.columnProgressiveSeriesKey.DefaultValue = CType(0,Integer)
            Me.columnIsRealignment.AllowDBNull = false
            Me.columnIsRealignment.DefaultValue = CType(false,Boolean)
            Me.columnRaceKeyImport.AllowDBNull = false
            Me.columnRaceKeyImport.DefaultValue = CType(0,Integer)
            Me.columnHandicapHigh.AllowDBNull = false
            Me.columnHandicapHigh.DefaultValue = CType(0,Double)
            Me.columnHandicapLow.AllowDBNull = false
            Me.columnHandicapLow.DefaultValue = CType(0,Double)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblHcapsRow() As tblHcapsRow
            ' Returns a new detached row with the column defaults filled in. It only joins the
            ' table once it is added to Rows.
            Return CType(Me.NewRow,tblHcapsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This override is what makes NewRow and the table's loading code produce tblHcapsRow
            ' objects, which the casts throughout the class depend on.
            Return New tblHcapsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblHcapsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handler runs first, then the typed event is raised with the row already
            ' cast. The Deleting variant below is the one the table handles itself.
            RaiseEvent tblHcapsRowChanged(Me, New tblHcapsRowChangeEvent(CType(e.Row,tblHcapsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblHcapsRowChanging(Me, New tblHcapsRowChangeEvent(CType(e.Row,tblHcapsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblHcapsRowDeleted(Me, New tblHcapsRowChangeEvent(CType(e.Row,tblHcapsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Raising tblHcapsRowDeleting runs tblHcapsDataTable_tblHcapsRowDeleting while the row
            ' still holds its values. That handler re-points results before the row is gone.
            RaiseEvent tblHcapsRowDeleting(Me, New tblHcapsRowChangeEvent(CType(e.Row,tblHcapsRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblHcapsRow(ByVal row As tblHcapsRow)
            ' Removes the row from the collection outright, without marking it Deleted, so nothing
            ' is left to remove later when changes are saved.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Describes this table for XML serialization as a sequence of any XML Schema content
            ' followed by a diffgram element. The namespace and table type name are recorded as
            ' fixed attributes.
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
            attribute2.FixedValue = "tblHcapsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Before adding the dataset schema to xs, checks whether an identical schema is
            ' already there under the same target namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Serializes the dataset schema once into s1. Each candidate schema is then
                    ' written into the reused s2 for comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only streams of equal length can match. The loop reads byte pairs until
                        ' it reaches the end of s1 or finds a difference.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the existing
                            ' schema is reused and xs is left unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed whether a match returned early or the loop finished.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no identical schema was found.
            xs.Add(dsSchema)
            Return type
        End Function

        ''' <summary>
        ''' Clears IsProvisional on every live row that has it set. Because only a flag changes, the
        ''' rows can be edited while Rows is being enumerated. Each change fires ColumnChanged,
        ''' which reacts only to ValidDateTime.
        ''' </summary>
        Public Function ApproveProvisionals() As Integer

            '-- The function returns the number of provisional handicaps approved (made valid)

            Dim Result As Integer = 0
            Dim rowHcap As tblHcapsRow

            For Each rowHcap In Me.Rows
                ' Rows already marked Deleted are skipped, because reading their fields would
                ' throw.
                If rowHcap.RowState <> DataRowState.Deleted AndAlso rowHcap.IsProvisional Then
                    rowHcap.IsProvisional = False
                    Result += 1
                End If
            Next

            Return Result

        End Function

        Public Function RemoveAllProgressives() As Integer

            '-- The function returns the number of progressives removed

            Dim Result As Integer = 0
            Dim rowHcap As tblHcapsRow

            ' Iterates a copy of the rows because Delete can take a newly added row out of Rows
            ' altogether, which would disturb an enumeration of the live collection.
            For Each rowHcap In New List(Of tblHcapsRow)(Me)
                ' Any nonzero ProgressiveSeriesKey marks a progressive handicap, whatever series
                ' it belongs to.
                If rowHcap.RowState <> DataRowState.Deleted AndAlso rowHcap.ProgressiveSeriesKey <> 0 Then
                    ' Each Delete fires the RowDeleting handler, which can reassign the boat's
                    ' results to its remaining handicaps before this one goes.
                    rowHcap.Delete()
                    Result += 1
                End If
            Next

            ' Blanks ProgHcapNotes on every live series row, even when no progressive handicap was
            ' found. Me.DataSet must be an HRRDB.
            For Each rowSeries As tblSeriesRow In CType(Me.DataSet, HRRDB).tblSeries.Rows
                If rowSeries.RowState <> DataRowState.Deleted Then rowSeries.ProgHcapNotes = String.Empty
            Next

            Return Result

        End Function

        ''' <summary>
        ''' Deletes handicaps imported from the given race, but only where the same boat and class
        ''' still has another live handicap. This way each boat-class pair keeps at least one. For
        ''' example, if a boat has two rows in one class and both came from race 5, the first row is
        ''' deleted because the second exists. The second row is then kept because its only partner
        ''' is now marked Deleted.
        ''' </summary>
        Public Function RemoveRaceKeyImports(ByVal raceKey As Integer) As Integer

            '-- The function returns the number of handicaps removed

            Dim Result As Integer = 0

            For Each rowHcap As tblHcapsRow In Me.Rows
                If rowHcap.RowState <> DataRowState.Deleted Then
                    If rowHcap.RaceKeyImport = raceKey Then
                        Dim HasAnotherHcap As Boolean = False
                        Dim BoatKey As Integer = rowHcap.BoatKey
                        Dim ClassKey As Integer = rowHcap.ClassKey
                        For Each rowAnotherHcap As tblHcapsRow In Me.Rows
                            If rowAnotherHcap.RowState <> DataRowState.Deleted Then
                                ' Matches on both boat and class and excludes the row itself by
                                ' HcapKey. The other handicap does not need to come from any
                                ' particular race.
                                If rowAnotherHcap.BoatKey = BoatKey AndAlso rowAnotherHcap.ClassKey = ClassKey AndAlso rowAnotherHcap.HcapKey <> rowHcap.HcapKey Then
                                    HasAnotherHcap = True
                                    Exit For
                                End If
                            End If
                        Next
                        If HasAnotherHcap Then
                            rowHcap.Delete()
                            Result += 1
                        End If
                    End If
                End If
            Next

            Return Result

        End Function

        ''' <summary>
        ''' For each boat in each class, removes every handicap except the last when no result
        ''' refers to it. The start time of the removed handicap moves to the next one, so the time
        ''' range it covered is kept. For example, with handicaps A, B and C where A and B are
        ''' unused, B takes A's ValidDateTime and A is deleted. Then C takes B's new value, which is
        ''' A's original, and B is deleted. C ends up valid from A's start.
        ''' </summary>
        Public Sub SpringClean()
            Dim ds As HRRDB = Me.DataSet
            For Each rowClass As tblClassesRow In ds.tblClasses.Rows
                For Each rowBoat As tblBoatsRow In rowClass.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None)
                    Dim rowsHcap As List(Of tblHcapsRow) = rowBoat.GetHcapsForBoatInClass(rowClass, False)
                    If rowsHcap.Count > 1 Then
                        ' Stops one before the last entry so that rowsHcap(i + 1) always exists.
                        ' The last handicap is never deleted here, even when it is unused.
                        For i As Integer = 0 To rowsHcap.Count - 2
                            With rowsHcap(i)
                                ' GettblResultsRows returns the result rows that refer to this
                                ' handicap, so any handicap still used by a result is kept.
                                If .GettblResultsRows.Length <= 0 Then
                                    ' The date is copied before Delete, while the row can still be
                                    ' read. The assignment itself can fire the ColumnChanged
                                    ' handler, which reassigns the boat's results.
                                    rowsHcap(i + 1).ValidDateTime = .ValidDateTime
                                    .Delete()
                                End If
                            End With
                        Next
                    End If
                Next
            Next
        End Sub

        ''' <summary>
        ''' Handles changes to ValidDateTime, since moving a handicap's start time can change which
        ''' handicap each race should use. A table outside a dataset, or a dataset with
        ''' AllowEventsToBeRaised off, is ignored.
        ''' </summary>
        Private Sub tblHcapsDataTable_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanged
            Dim ds As HRRDB = Me.DataSet
            If ds Is Nothing OrElse Not ds.AllowEventsToBeRaised Then Exit Sub
            If ds.AllowEventsToBeRaised Then
                ' The column name is compared without regard to case. Edits to other columns do
                ' not trigger a recalculation.
                If String.Compare(e.Column.ColumnName, "ValidDateTime", True) = 0 Then
                    With e.Row
                        Dim rowHcap As tblHcapsRow = CType(e.Row, tblHcapsRow)
                        UpdateHcapsForBoat(rowHcap.tblBoatsRow, rowHcap.tblClassesRow)
                    End With
                End If
            End If
        End Sub

        ''' <summary>
        ''' Clamps a proposed Handicap before it is stored. For example, a value below
        ''' RENDALORBase.MinTCF is stored as MinTCF, and one above MaxTCF is stored as MaxTCF. As
        ''' with the other handlers, this only happens while the dataset allows events.
        ''' </summary>
        Private Sub tblHcapsDataTable_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            Dim ds As HRRDB = Me.DataSet
            If ds Is Nothing OrElse Not ds.AllowEventsToBeRaised Then Exit Sub
            If String.Compare(e.Column.ColumnName, "Handicap", True) = 0 Then
                ' CDbl converts the proposed value to a Double so it can be compared with the
                ' limits. Writing it back into e.ProposedValue is what changes the stored value.
                Dim Handicap As Double = CDbl(e.ProposedValue)
                If Handicap < RENDALORBase.MinTCF Then
                    Handicap = RENDALORBase.MinTCF
                ElseIf Handicap > RENDALORBase.MaxTCF Then
                    Handicap = RENDALORBase.MaxTCF
                End If
                e.ProposedValue = Handicap
            End If
        End Sub

        Private Sub tblHcapsDataTable_tblHcapsRowDeleting(ByVal sender As System.Object, ByVal e As tblHcapsRowChangeEvent) Handles Me.tblHcapsRowDeleting
            Dim ds As HRRDB = Me.DataSet
            If ds Is Nothing OrElse Not ds.AllowEventsToBeRaised Then Exit Sub
            ' Passes the row being deleted as AvoidHcap so results are recalculated as if it no
            ' longer existed. Results that used it move to another handicap of the same boat and
            ' class.
            UpdateHcapsForBoat(e.Row.tblBoatsRow, e.Row.tblClassesRow, e.Row)
        End Sub

        ''' <summary>
        ''' Shared, so both handlers can call it for any boat and class. If either row is Nothing,
        ''' it does nothing.
        ''' </summary>
        Private Shared Sub UpdateHcapsForBoat(ByVal rowBoat As tblBoatsRow, ByVal rowClass As tblClassesRow, Optional ByVal AvoidHcap As tblHcapsRow = Nothing)
            'Recalculates the boats HcapKeys for all results if they depend on hcaps for that boat in the specified class, that exclude a specified handicap
            If rowBoat Is Nothing OrElse rowClass Is Nothing Then Exit Sub
            ' The boat's handicaps in this class. The row excluded by AvoidHcap is taken out of
            ' this local list only and is not touched in the table.
            Dim rowsHcap As List(Of tblHcapsRow) = rowBoat.GetHcapsForBoatInClass(rowClass, False)
            If Not AvoidHcap Is Nothing AndAlso rowsHcap.Contains(AvoidHcap) Then
                rowsHcap.Remove(AvoidHcap)
            End If
            ' With no handicap left, the results are not changed and keep their current HcapKey.
            If rowsHcap.Count <= 0 Then Exit Sub
            ' Moves the first handicap back to the earliest possible date, so every race date
            ' after Date.MinValue has at least one earlier handicap. The one-second margin avoids
            ' rewriting a value already at MinValue. This matters because the write fires
            ' ColumnChanged, which calls back into this method, and the guard lets that nested
            ' call end without writing again.
            If rowsHcap(0).ValidDateTime > Date.MinValue.AddSeconds(1.0) Then
                rowsHcap(0).ValidDateTime = DateTime.MinValue
            End If
            ' Reassigns HcapKey on the boat's results whose race's series belongs to this class.
            ' Results in other classes keep their handicaps.
            For Each rowResult As tblResultsRow In rowBoat.GetResultRows(True)
                Dim RaceDate As DateTime = rowResult.tblRacesRow.HcapDate
                If rowResult.tblRacesRow.tblSeriesRow.tblClassesRow.ClassKey = rowClass.ClassKey Then
                    'This result is in rowClass
                    For Each rowHcap As tblHcapsRow In Enumerable.Reverse(rowsHcap) ' newest first: the newest handicap valid before the race (oldest first always took the first one)
                        ' The comparison is strict, so a handicap that starts exactly at the
                        ' race's HcapDate does not apply to that race. For example, with handicaps
                        ' starting on days 0, 10 and 20 and a race dated day 15, the day-20
                        ' handicap fails the test. The day-10 handicap passes and is used.
                        If rowHcap.ValidDateTime < RaceDate Then
                            rowResult.HcapKey = rowHcap.HcapKey
                            Exit For
                        End If
                    Next
                End If
            Next
        End Sub

        Public ReadOnly Property ContainsProvisionals() As Boolean
            Get
                ' Returns True at the first live provisional row. Deleted and detached rows are
                ' skipped so their fields are never read.
                ContainsProvisionals = False
                For i As Integer = 0 To Me.Rows.Count - 1
                    With CType(Me.Rows(i), tblHcapsRow)
                        If .RowState <> DataRowState.Deleted AndAlso .RowState <> DataRowState.Detached AndAlso .IsProvisional Then
                            ContainsProvisionals = True
                            Exit For
                        End If
                    End With
                Next
            End Get
        End Property

        ''' <summary>
        ''' A SeriesKey of 0 asks whether any progressive handicap exists at all. Any other value
        ''' looks only for rows whose ProgressiveSeriesKey equals it. For example, rows with keys 0,
        ''' 3 and 7 give True for 0, 3 and 7 and False for 5.
        ''' </summary>
        Public ReadOnly Property ContainsProgressives(ByVal SeriesKey As Integer) As Boolean
            Get
                ContainsProgressives = False
                If SeriesKey = 0 Then
                    For Each rowHcap As tblHcapsRow In Me.Rows
                        If rowHcap.RowState <> DataRowState.Deleted AndAlso rowHcap.ProgressiveSeriesKey <> 0 Then
                            ContainsProgressives = True
                            Exit For
                        End If
                    Next
                Else
                    For Each rowHcap As tblHcapsRow In Me.Rows
                        If rowHcap.RowState <> DataRowState.Deleted AndAlso rowHcap.ProgressiveSeriesKey = SeriesKey Then
                            ContainsProgressives = True
                            Exit For
                        End If
                    Next
                End If
            End Get
        End Property

    End Class

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblClassesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblClassesRow)
        
        ''' <summary>
        ''' These column fields are returned by the Column properties below. The serialization
        ''' constructor binds them through InitVars.
        ''' </summary>
        Private columnClassKey As Global.System.Data.DataColumn
        
        Private columnFlag As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnHcapTypeKey As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnRacingClassID As Global.System.Data.DataColumn
        
        Private columnMultiHandicaps As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Names the table before building its columns. BeginInit and EndInit wrap InitClass,
            ' so the schema is set up as a single initialization.
            Me.TableName = "tblClasses"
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
            ' The base constructor restores the columns from the serialized data, and InitVars
            ' then binds the typed fields to them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The Column properties give callers the DataColumn objects, for example to build
        ''' expressions or read column settings, without looking them up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClassKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlag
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
        Public ReadOnly Property HcapTypeKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapTypeKey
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
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RacingClassIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRacingClassID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MultiHandicapsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiHandicaps
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted, so this count can be higher than the
                ' number of live classes.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblClassesRow
            Get
                ' Indexes Rows directly and casts the result. An index outside the range from 0 to
                ' Count - 1 throws, and a row marked Deleted is still returned.
                Return CType(Me.Rows(index),tblClassesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised with the typed row before a class row is changed.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblClassesRowChanging As tblClassesRowChangeEventHandler
        
    End Class

End Class
