Option Strict Off
Option Explicit On

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblRacesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblRacesRow)
        
        Private rowSeriesFromWhichRaceIsBeingDeleted As tblSeriesRow
        
        Private Shared Sub DoubleCheckDiscardsBySeries(ByVal rowSeries As tblSeriesRow, ByVal NumberOfRaces As Integer)
            Dim List As List(Of tblDiscardsBySeriesRow) = rowSeries.GetDiscardsForSeriesSorted()
            If (List.Count <> NumberOfRaces) Then
                Throw New RendalorException("Cannot reconcile DiscardsBySeries")
            End If
            Dim LastRaceToCount As Integer = 0
            Dim RacesSailed As Integer = 0
            For Each R As tblDiscardsBySeriesRow In List
                RacesSailed = (RacesSailed + 1)
                If (R.RacesSailed <> RacesSailed) Then
                    Throw New RendalorException("Error in races sailed field of tblDiscardsBySeries")
                End If
                If (R.RacesToCount > RacesSailed) Then
                    R.RacesToCount = RacesSailed
                End If
                If (R.RacesToCount < LastRaceToCount) Then
                    R.RacesToCount = LastRaceToCount
                End If
                LastRaceToCount = R.RacesToCount
            Next
        End Sub
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Public Sub MakeMk1Compatible()
            For Each R As tblRacesRow In Me.Rows
                R.Weight = 100
                R.RaceSwitches = (R.RaceSwitches And Not 2)
            Next
        End Sub
        
        Private Sub tblRacesDataTable_ColumnChanged(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanged
            If (Me.DataSet Is Nothing) Then Exit Sub
            If (CType(Me.DataSet,HRRDB).AllowEventsToBeRaised = False) Then Exit Sub
            If (String.Compare(e.Column.ColumnName, "Weight", False) = 0) Then
                Dim U As Integer = CInt(e.Row.Item("Weight"))
                If (U <> 100) Then
                    Dim RaceSwitches As Integer = CInt(e.Row.Item("RaceSwitches"))
                    RaceSwitches = (RaceSwitches Or 2)
                    e.Row.Item("RaceSwitches") = CObj(RaceSwitches)
                End If
                Exit Sub
            End If
            If (String.Compare(e.Column.ColumnName, "RaceSwitches", False) = 0) Then
                If (CInt(e.Row.Item("RaceSwitches")) And 2) <> 0 Then Exit Sub
                e.Row.Item("Weight") = CObj(100)
                Exit Sub
            End If
            If (String.Compare(e.Column.ColumnName, "StartTimeDate", False) = 0) Then
                'modify start times of the associated tandem race
                Dim R As tblRacesRow = CType(e.Row, tblRacesRow)
                If (R.tblSeriesRow.IsTandem = False) Then
                    Dim rowLinks() As tblTandemRaceLinksRow = R.GettblTandemRaceLinksRowsBytblRaces_tblTandemRaceLinks_FK_RealRaceKey
                    For Each L As tblTandemRaceLinksRow In rowLinks
                        Dim rowTandemRace As tblRacesRow = L.tblRacesRowByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey
                        rowTandemRace.StartTimeDate = rowTandemRace.GetTandemStartTime(CType(Me.DataSet, HRRDB))
                    Next
                End If
                Exit Sub
            End If
            If (String.Compare(e.Column.ColumnName, "Wind", False) = 0) Then
                Dim R As tblRacesRow = CType(e.Row, tblRacesRow)
                If (R.tblSeriesRow.IsTandem = False) Then
                    Dim rowLinks() As tblTandemRaceLinksRow = R.GettblTandemRaceLinksRowsBytblRaces_tblTandemRaceLinks_FK_RealRaceKey
                    For Each L As tblTandemRaceLinksRow In rowLinks
                        Dim rowTandemRace As tblRacesRow = L.tblRacesRowByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey
                        rowTandemRace.Wind = CType(e.Row, tblRacesRow).Wind
                    Next
                End If
                Exit Sub
            End If
        End Sub
        Private Sub tblRacesDataTable_tblRacesRowChanged(ByVal sender As Object, ByVal e As tblRacesRowChangeEvent) Handles Me.tblRacesRowChanged
            If (Me.DataSet Is Nothing) Then Exit Sub
            If (CType(Me.DataSet,HRRDB).AllowEventsToBeRaised = False) Then Exit Sub
            If (e.Row.RowState = DataRowState.Detached) Then Exit Sub
            If (e.Row.RowState = DataRowState.Deleted) Then Exit Sub
            If (e.Action = DataRowAction.Add) Or (e.Action = DataRowAction.Delete) Then
                If (e.Row.tblSeriesRow.RowState = DataRowState.Deleted) Then Exit Sub
                UpdateDiscardsBySeries(e.Row.tblSeriesRow)
            End If
        End Sub
        Private Sub tblRacesDataTable_tblRacesRowChanging(ByVal sender As Object, ByVal e As tblRacesRowChangeEvent) Handles Me.tblRacesRowChanging
            If (Me.DataSet Is Nothing) Then Exit Sub
            If (CType(Me.DataSet,HRRDB).AllowEventsToBeRaised = False) Then Exit Sub
            'if start time is being changed, we will change the finish times
            'of race results
            If (e.Action <> DataRowAction.Change) Then Exit Sub
            Dim R As tblRacesRow = CType(e.Row, tblRacesRow)
            If (R.IsLevelOrPursuit = False) Then Exit Sub
            If (R.RowState <> DataRowState.Modified) Then Exit Sub
            If (IsNothing(e.Row.Item("StartTimeDate", DataRowVersion.Proposed))) Then Exit Sub
            Dim SpanToAdd As TimeSpan = CDate(e.Row.Item("StartTimeDate", DataRowVersion.Proposed)) - CDate(e.Row.Item("StartTimeDate", DataRowVersion.Original))
            If (Math.Abs(SpanToAdd.TotalSeconds) <= 0.0001) Then Exit Sub
            Dim rowList() As tblResultsRow = R.GettblResultsRows
            For Each U As tblResultsRow In rowList
                U.FinishTime += SpanToAdd
            Next
        End Sub
        Private Sub tblRacesDataTable_tblRacesRowDeleted(ByVal sender As Object, ByVal e As tblRacesRowChangeEvent) Handles Me.tblRacesRowDeleted
            If (Me.DataSet Is Nothing) Then Exit Sub
            If (CType(Me.DataSet,HRRDB).AllowEventsToBeRaised = False) Then Exit Sub
            If (rowSeriesFromWhichRaceIsBeingDeleted Is Nothing) Then Exit Sub
            UpdateDiscardsBySeries(rowSeriesFromWhichRaceIsBeingDeleted)
            rowSeriesFromWhichRaceIsBeingDeleted = Nothing
        End Sub
        Private Sub tblRacesDataTable_tblRacesRowDeleting(ByVal sender As Object, ByVal e As tblRacesRowChangeEvent) Handles Me.tblRacesRowDeleting
            If (Me.DataSet Is Nothing) Then Exit Sub
            If (CType(Me.DataSet,HRRDB).AllowEventsToBeRaised = False) Then Exit Sub
            rowSeriesFromWhichRaceIsBeingDeleted = e.Row.tblSeriesRow
        End Sub
        
        Friend Shared Sub UpdateDiscardsBySeries(ByVal rowSeries As tblSeriesRow)
            If (rowSeries.RowState = DataRowState.Deleted) Then Exit Sub
            If (rowSeries Is Nothing) Then Exit Sub
            Dim RaceCount As Integer = rowSeries.GettblRacesRows.Length
            Dim DiscardList As List(Of tblDiscardsBySeriesRow) = rowSeries.GetDiscardsForSeriesSorted
            Dim DiscardCount As Integer = DiscardList.Count
            Dim h As HRRDB = CType(rowSeries.Table.DataSet, HRRDB)
            If (DiscardCount > RaceCount) Then 'delete excess discards
                For C As Integer = DiscardCount - 1 To RaceCount Step -1
                    Dim rowD As tblDiscardsBySeriesRow = h.tblDiscardsBySeries.FindBySeriesKeyRacesSailed(rowSeries.SeriesKey, DiscardList(C).RacesSailed)
                    rowD.Delete()
                Next
                GoTo CheckOkay
            End If
            If (DiscardCount < RaceCount) Then
                For C As Integer = DiscardCount To RaceCount - 1
                    Dim rowD As tblDiscardsBySeriesRow = h.tblDiscardsBySeries.NewtblDiscardsBySeriesRow()
                    rowD.SeriesKey = rowSeries.SeriesKey
                    rowD.RacesSailed = C + 1
                    Dim rowDefaultDiscards As tblDefaultDiscardsRow = h.tblDefaultDiscards.FindByRacesSailed(C + 1)
                    If (IsNothing(rowDefaultDiscards)) Then
                        rowD.RacesToCount = rowD.RacesSailed
                    Else
                        rowD.RacesToCount = rowDefaultDiscards.RacesToCount
                    End If
                    h.tblDiscardsBySeries.AddtblDiscardsBySeriesRow(rowD)
                Next
            End If
CheckOkay:
            DoubleCheckDiscardsBySeries(rowSeries, RaceCount)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblResultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblResultsRow)
        
        Private columnRaceKey As Global.System.Data.DataColumn
        
        Private columnHcapKey As Global.System.Data.DataColumn
        
        Private columnNumberOfLaps As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnFinishTime As Global.System.Data.DataColumn
        
        Private columnDiscarded As Global.System.Data.DataColumn
        
        Private columnMilliPoints As Global.System.Data.DataColumn
        
        Private columnStatus64 As Global.System.Data.DataColumn
        
        Private columnSecondsToWin As Global.System.Data.DataColumn
        
        Private columnGuestHelm As Global.System.Data.DataColumn
        
        Private columnGuestCrew As Global.System.Data.DataColumn
        
        Private columnCorrectedTCF As Global.System.Data.DataColumn
        
        Private columnStingType As Global.System.Data.DataColumn
        
        Private columnTCFLimitType As Global.System.Data.DataColumn
        
        Private columnExtremePerformer As Global.System.Data.DataColumn
        
        Private columnStart As Global.System.Data.DataColumn
        
        Private columnHcapID As Global.System.Data.DataColumn
        
        Private columnRaceID As Global.System.Data.DataColumn
        
        Private columnResultID As Global.System.Data.DataColumn
        
        Private Shared columnFinishTime_defaultValue As Date = Date.Parse("1900-01-01T00:00:00")
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblResults"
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
        Public ReadOnly Property RaceKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRaceKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HcapKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberOfLapsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberOfLaps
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
        Public ReadOnly Property FinishTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFinishTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DiscardedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiscarded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MilliPointsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMilliPoints
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Status64Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus64
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SecondsToWinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSecondsToWin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GuestHelmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuestHelm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GuestCrewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuestCrew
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
        Public ReadOnly Property StingTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStingType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TCFLimitTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTCFLimitType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ExtremePerformerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtremePerformer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HcapIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHcapID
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
        Public ReadOnly Property ResultIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResultID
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
        Public Overloads Function AddtblResultsRow(ByVal parenttblRacesRowByreltblRacestblResults As tblRacesRow, ByVal parenttblHcapsRowBytblHcaps_tblResults As tblHcapsRow, ByVal NumberOfLaps As Integer, ByVal Notes As String, ByVal FinishTime As Date, ByVal Discarded As Boolean, ByVal MilliPoints As Integer, ByVal Status64 As Long, ByVal SecondsToWin As Integer, ByVal GuestHelm As String, ByVal GuestCrew As String, ByVal CorrectedTCF As Double, ByVal StingType As Integer, ByVal TCFLimitType As Integer, ByVal ExtremePerformer As Integer, ByVal Start As Integer, ByVal HcapID As Integer, ByVal RaceID As Integer, ByVal ResultID As Integer) As tblResultsRow
            Dim rowtblResultsRow As tblResultsRow = CType(Me.NewRow,tblResultsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, NumberOfLaps, Notes, FinishTime, Discarded, MilliPoints, Status64, SecondsToWin, GuestHelm, GuestCrew, CorrectedTCF, StingType, TCFLimitType, ExtremePerformer, Start, HcapID, RaceID, ResultID}
            If (Not (parenttblRacesRowByreltblRacestblResults) Is Nothing) Then
                columnValuesArray(0) = parenttblRacesRowByreltblRacestblResults(0)
            End If
            If (Not (parenttblHcapsRowBytblHcaps_tblResults) Is Nothing) Then
                columnValuesArray(1) = parenttblHcapsRowBytblHcaps_tblResults(0)
            End If
            rowtblResultsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblResultsRow)
            Return rowtblResultsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRaceKeyHcapKey(ByVal RaceKey As Integer, ByVal HcapKey As Integer) As tblResultsRow
            Return CType(Me.Rows.Find(New Object() {RaceKey, HcapKey}),tblResultsRow)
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
            Me.columnRaceKey = MyBase.Columns("RaceKey")
            Me.columnHcapKey = MyBase.Columns("HcapKey")
            Me.columnNumberOfLaps = MyBase.Columns("NumberOfLaps")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnFinishTime = MyBase.Columns("FinishTime")
            Me.columnDiscarded = MyBase.Columns("Discarded")
            Me.columnMilliPoints = MyBase.Columns("MilliPoints")
            Me.columnStatus64 = MyBase.Columns("Status64")
            Me.columnSecondsToWin = MyBase.Columns("SecondsToWin")
            Me.columnGuestHelm = MyBase.Columns("GuestHelm")
            Me.columnGuestCrew = MyBase.Columns("GuestCrew")
            Me.columnCorrectedTCF = MyBase.Columns("CorrectedTCF")
            Me.columnStingType = MyBase.Columns("StingType")
            Me.columnTCFLimitType = MyBase.Columns("TCFLimitType")
            Me.columnExtremePerformer = MyBase.Columns("ExtremePerformer")
            Me.columnStart = MyBase.Columns("Start")
            Me.columnHcapID = MyBase.Columns("HcapID")
            Me.columnRaceID = MyBase.Columns("RaceID")
            Me.columnResultID = MyBase.Columns("ResultID")
        End Sub
        
    End Class
    
End Class
