' Extends the typed HRRDB dataset's series table with queries and upkeep, and begins the typed
' races table. The series code gathers series rows from every class or only selected classes,
' sorts them by first start or by class name then first start, and can drop series without
' results. It can write the sort position into Order_temp, purge series or their races before a
' date, and delete tandem races that have no links. Two row-event handlers keep related tables in
' step: adding a series checks its score basis, adding or changing one stamps a last-updated date,
' and deleting one also deletes its discards and score-basis rows. These handlers act only while
' the dataset's AllowEventsToBeRaised is on and the row's SuppressEvents is off.
Option Strict Off
Option Explicit On

Imports System.Data

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSeriesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSeriesRow)
        
        ''' <summary>
        ''' The base handler runs first, then the typed event is raised only when something is
        ''' subscribed. tblSeriesRowDeletedEvent is the hidden delegate field VB keeps behind the
        ''' event, so no event-args object is built when nobody listens.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblSeriesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblSeriesRowDeleted(Me, New tblSeriesRowChangeEvent(CType(e.Row,tblSeriesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern as OnRowDeleted, but for the deleting notification. The row is wrapped as a
        ''' tblSeriesRow together with the action from the untyped arguments.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblSeriesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblSeriesRowDeleting(Me, New tblSeriesRowChangeEvent(CType(e.Row,tblSeriesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table altogether, unlike Delete, which only marks
        ''' it Deleted until changes are accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblSeriesRow(ByVal row As tblSeriesRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type for this table: an open sequence with any XSD element plus a
        ''' required diffgram element, and fixed attributes giving the dataset namespace and the
        ''' table type name. The dataset's own schema is added to xs unless a byte-identical schema
        ''' is already registered under the same target namespace.
        ''' </summary>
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
            attribute2.FixedValue = "tblSeriesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only schemas already held under the dataset's target namespace are compared. If that
            ' namespace is absent, the code goes straight to the Add below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied and reused for each candidate, while s1 keeps the dataset
                        ' schema written once. Schemas of different lengths are never compared
                        ' byte by byte.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop stops at the end of s1 or at the first pair of bytes that
                            ' differ. Reaching the end of s1 is treated as a match, and the type
                            ' is returned without adding anything to xs.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return of a match.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no matching schema was found, so the dataset schema is registered here
            ' and the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function

    ''' <summary>
    ''' For each live tandem series, deletes each of its races that no tandem-race-link row refers
    ''' to as its tandem race key. The deleted races stay marked Deleted until changes are accepted.
    ''' </summary>
    Public Function DeleteUnusedTandemRaces() As Integer

      ' The table must belong to an HRRDB. If it does not, Me.DataSet is Nothing and the tblSeries
      ' access below throws.
      Dim myHRRDB As HRRDB = CType(Me.DataSet, HRRDB)

      For Each s As tblSeriesRow In myHRRDB.tblSeries.Rows
        ' Deleted and Detached rows are skipped before IsTandem is read, because a deleted row's
        ' current values cannot be read.
        If s.RowState <> DataRowState.Deleted AndAlso _
           s.RowState <> DataRowState.Detached AndAlso _
           s.IsTandem Then
          For Each r As tblRacesRow In s.GettblRacesRows
            ' A Length of 0 means no link row uses this race through that foreign key, so the race
            ' is unused and is deleted.
            If r.GettblTandemRaceLinksRowsByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey.Length < 1 Then
              r.Delete()
            End If
          Next
        End If
      Next

    End Function


    ''' <summary>
    ''' Walks every class, or only classes with Selected set, and collects each class's series list,
    ''' leaving out tandem series unless asked. For example, if one selected class holds tandem
    ''' series A and plain series B, then (True, False) gives [B] and (True, True) gives [A, B]
    ''' sorted by first start.
    ''' </summary>
    Public Function GetAllSeries(ByVal OnlyIfClassSelected As Boolean, _
                                 ByVal IncludeTandemSeries As Boolean) As List(Of tblSeriesRow)

      Dim allSeries As New List(Of tblSeriesRow)
      Dim myHRRDB As HRRDB = CType(Me.DataSet, HRRDB)

      For Each c As tblClassesRow In myHRRDB.tblClasses.Rows
        If OnlyIfClassSelected = False OrElse c.Selected Then
          For Each s As tblSeriesRow In c.GetSeriesList
            If IncludeTandemSeries OrElse s.IsTandem = False Then
              allSeries.Add(s)
            End If
          Next
        End If
      Next

      ' Lists of zero or one item are already in order, so the sort is skipped.
      If allSeries.Count > 1 Then
        allSeries.Sort(New tblSeriesRow.CompareFirstStart)
      End If

      Return allSeries
    End Function

    ''' <summary>
    ''' Starts from every class's series, which GetAllSeries has already sorted by first start. So
    ''' FirstRace sorts the list again by the same key, and None keeps the first-start order rather
    ''' than some raw table order. List.Sort is not stable, so series with equal keys may come out
    ''' in either order.
    ''' </summary>
    Private Function GetSeriesInOrder(ByVal thisOrder As RENDALORBase.SeriesOrder, _
                                      ByVal IncludeTandemSeries As Boolean) As List(Of tblSeriesRow)

      Dim sortedSeries As List(Of tblSeriesRow) = GetAllSeries(False, IncludeTandemSeries)

      Select Case thisOrder
        Case RENDALORBase.SeriesOrder.FirstRace
          sortedSeries.Sort(New tblSeriesRow.CompareFirstStart)
        Case RENDALORBase.SeriesOrder.AlphaClassThenFirstRace
          sortedSeries.Sort(New tblSeriesRow.CompareClassNameThenFirstStart)
        Case RENDALORBase.SeriesOrder.None
      End Select

      Return sortedSeries
    End Function

    ''' <summary>
    ''' The one flag decides both whether tandem series are gathered and what HasResults is asked to
    ''' count. A series is kept only when HasResults returns True for it.
    ''' </summary>
    Public Function GetSeriesWithResults(ByVal IncludeTandemResults As Boolean) As List(Of tblSeriesRow)

      Dim resultsSeries As List(Of tblSeriesRow) = GetAllSeries(False, IncludeTandemResults)

      ' The loop runs from the end so that removing an item does not shift items not yet visited.
      ' For example, with [A, B, C] where only B lacks results, index 2 keeps C, index 1 removes
      ' B, and index 0 keeps A, leaving [A, C].
      For iSeries As Integer = resultsSeries.Count - 1 To 0 Step -1
        If resultsSeries(iSeries).HasResults(IncludeTandemResults) = False Then
          resultsSeries.Remove(resultsSeries(iSeries))
        End If
      Next

      Return resultsSeries
    End Function


    ''' <summary>
    ''' Writes each series' position in the chosen order into Order_temp, tandem series included, so
    ''' the first series gets 0 and three series get 0, 1 and 2.
    ''' </summary>
    Public Sub SetOrder(ByVal thisOrder As RENDALORBase.SeriesOrder)

        Dim allSeries As List(Of tblSeriesRow) = GetSeriesInOrder(thisOrder, True)

        For i As Integer = 0 To allSeries.Count - 1
            ' SuppressEvents is forced on for the write and then put back to its earlier value.
            ' The RowChanged handler therefore skips the score-basis and last-updated work for
            ' this write, and a row that was already suppressed stays suppressed.
            Dim sup As Boolean = allSeries(i).SuppressEvents
            allSeries(i).SuppressEvents = True
            allSeries(i).Order_temp = i
            allSeries(i).SuppressEvents = sup
        Next

    End Sub

    ''' <summary>
    ''' Affects every series whose last race start is before ToDate. With RemoveSeries set, the
    ''' whole series row is deleted; otherwise only its races are deleted and the series stays.
    ''' </summary>
    Public Sub SpringClean(ByVal ToDate As Date, ByVal RemoveSeries As Boolean)

      Dim myHRRDB As HRRDB = CType(Me.DataSet, HRRDB)

      ' The loop runs from the end because deleting a newly added row takes it out of Rows at
      ' once, which would shift the indices still to be visited.
      For i As Integer = Me.Rows.Count - 1 To 0 Step -1
        Dim s As tblSeriesRow = CType(Rows(i), tblSeriesRow)
        If s.LastRaceStart(False) < ToDate Then
          If RemoveSeries Then
            s.Delete()
          Else
            Dim SeriesRaces() As tblRacesRow = s.GettblRacesRows
            For j As Integer = SeriesRaces.Length - 1 To 0 Step -1
              SeriesRaces(j).Delete()
            Next
          End If
        End If
      Next
      ' AcceptChanges is called on the whole dataset, not just this table. Every pending change in
      ' every table is committed, and rows marked Deleted are removed for good.
      myHRRDB.AcceptChanges()

    End Sub


    ''' <summary>
    ''' Reacts after a series row is added or changed, but only when the row belongs to an HRRDB
    ''' that allows events and the row is live and not suppressed. On Add the score basis is checked
    ''' first and the last-updated date is set afterwards. On Change only the date is set.
    ''' </summary>
    Private Sub tblSeriesDataTable_tblSeriesRowChanged(ByVal sender As Object, ByVal e As tblSeriesRowChangeEvent) Handles Me.tblSeriesRowChanged

      '--------------------------------------------
      'AUTO SCORE BASIS CREATION SECTION
      If Me.DataSet IsNot Nothing AndAlso CType(Me.DataSet, HRRDB).AllowEventsToBeRaised Then
        Dim myData As HRRDB = CType(Me.DataSet, HRRDB)
        ' The guard also keeps out deleted rows, whose values cannot be read, and rows whose
        ' SuppressEvents flag is set, such as rows being written by SetOrder.
        If e.Row.RowState <> DataRowState.Detached AndAlso _
           e.Row.RowState <> DataRowState.Deleted AndAlso _
           e.Row.SuppressEvents = False Then
          ' There are two separate Select blocks because Add must run both the score-basis check
          ' and the date update, while Change runs only the second.
          Select Case e.Action
            Case DataRowAction.Add
              myData.tblScoreBasis.CheckScoreBasisForASeries(e.Row)
          End Select
          Select Case e.Action
            Case DataRowAction.Add, DataRowAction.Change
              myData.SetLastUpdatedDate(e.Row)
          End Select
        End If

      End If
      '--------------------------------------------
    End Sub

    ''' <summary>
    ''' When the action is Delete, also deletes the series' discard rows and score-basis rows. The
    ''' guard requires the series row to be neither Deleted nor Detached yet, so its child rows can
    ''' still be reached through it.
    ''' </summary>
    Private Sub tblSeriesDataTable_tblSeriesRowChanging(ByVal sender As Object, ByVal e As tblSeriesRowChangeEvent) Handles Me.tblSeriesRowChanging

      '--------------------------------------------
      'AUTO SCORE BASIS SECTION
      If Me.DataSet IsNot Nothing AndAlso CType(Me.DataSet, HRRDB).AllowEventsToBeRaised AndAlso _
         e.Row.RowState <> DataRowState.Deleted AndAlso _
         e.Row.RowState <> DataRowState.Detached AndAlso _
         e.Row.SuppressEvents = False Then
        Select Case e.Action
          Case DataRowAction.Delete

            Dim mySeries As HRRDB.tblSeriesRow = e.Row
            ' Children are deleted one at a time with Delete, so each is marked Deleted and stays
            ' pending until changes are accepted, just like the series row.
            For Each d As tblDiscardsBySeriesRow In mySeries.GettblDiscardsBySeriesRows
              d.Delete()
            Next
            For Each sb As tblScoreBasisRow In mySeries.GettblScoreBasisRows
              sb.Delete()
            Next

        End Select
      End If
      '--------------------------------------------

    End Sub

    ''' <summary>
    ''' Counts only live tandem rows. For example, if the table holds a tandem series, a plain
    ''' series and a deleted tandem series, the result is 1, because the deleted row is skipped
    ''' before IsTandem is read.
    ''' </summary>
    Public Function NumberOfTandemSeries() As Integer

      Dim intNumber As Integer = 0
      For Each s As HRRDB.tblSeriesRow In Me.Rows
        If s.RowState <> DataRowState.Deleted AndAlso _
           s.RowState <> DataRowState.Detached AndAlso _
           s.IsTandem Then
          intNumber += 1
        End If
      Next
      Return intNumber

    End Function

    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblRacesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblRacesRow)
        
        ''' <summary>
        ''' Each field holds one column of tblRaces and is returned unchanged by the matching Column
        ''' property below.
        ''' </summary>
        Private columnRaceKey As Global.System.Data.DataColumn
        
        Private columnSeriesKey As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnROName As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnStartTimeDate As Global.System.Data.DataColumn
        
        Private columnAboutToFinishTime As Global.System.Data.DataColumn
        
        Private columnRaceSwitches As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnTimeLimit As Global.System.Data.DataColumn
        
        Private columnStartSequence As Global.System.Data.DataColumn
        
        Private columnPursuitDetails As Global.System.Data.DataColumn
        
        Private columnWind As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnExcludeFromStats As Global.System.Data.DataColumn
        
        Private columnISAF_RaceID As Global.System.Data.DataColumn
        
        Private columnUploadedToRYAPY As Global.System.Data.DataColumn
        
        Private columnGoodPerformers As Global.System.Data.DataColumn
        
        Private columnMiles As Global.System.Data.DataColumn
        
        Private columnRaceID As Global.System.Data.DataColumn
        
        Private columnHandicapVersion As Global.System.Data.DataColumn
        
        Private columnAltName As Global.System.Data.DataColumn

        ''' <summary>
        ''' Shared date fields parsed once for the whole type from ISO text. Both fields hold the
        ''' same instant.
        ''' </summary>
        Private Shared columnStartTimeDate_defaultValue As Date = Date.Parse("1900-01-01T00:00:00")
        
        Private Shared columnAboutToFinishTime_defaultValue As Date = Date.Parse("1900-01-01T00:00:00")
        
        ''' <summary>
        ''' The table name is set before initialisation, and the column set-up runs between
        ''' BeginInit and EndInit so it is applied as one batch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblRaces"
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
        
        ''' <summary>
        ''' Each Column property gives callers the DataColumn object itself, for building
        ''' expressions, sorting or binding, without looking the column up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RaceKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaceKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SeriesKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeriesKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RONameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROName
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
        Public ReadOnly Property StartTimeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartTimeDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AboutToFinishTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAboutToFinishTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RaceSwitchesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaceSwitches
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TimeLimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeLimit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StartSequenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartSequence
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PursuitDetailsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPursuitDetails
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WindColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWind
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
        Public ReadOnly Property ExcludeFromStatsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExcludeFromStats
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISAF_RaceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISAF_RaceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UploadedToRYAPYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUploadedToRYAPY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GoodPerformersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGoodPerformers
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MilesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMiles
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RaceIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaceID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HandicapVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHandicapVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AltNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltName
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same number as Rows.Count, including rows marked Deleted. Browsable(false)
        ''' keeps it out of designer property lists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the untyped row at the index to the typed row. An index outside 0 to Count - 1
        ''' throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblRacesRow
            Get
                Return CType(Me.Rows(index),tblRacesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row events that pass a tblRacesRow instead of a plain DataRow. The series table's
        ''' handlers above show how such events are consumed with Handles.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRacesRowChanging As tblRacesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRacesRowChanged As tblRacesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblRacesRowDeleting As tblRacesRowChangeEventHandler
        
    End Class
    
End Class
