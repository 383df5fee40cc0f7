' Extends the HRRDB data set's series and race rows. Series rows expose display and rule options
' as single bits of the integer SeriesSwitches. They also offer two comparers that order series by
' their earliest race start, one of which groups by parent class name first, and both put ordinary
' series before tandem series on a tie. A series row can list the series whose races feed it as a
' tandem. Race rows wrap each tblRaces column in a typed property that goes through the cached
' owning table, and reach the parent series, child results and tandem link rows through named
' relations. Shared helpers on race rows build XML admin and entry elements from result, handicap
' and boat rows.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Xml
Imports System.Collections.Generic
Imports System.Text

Partial Public Class HRRDB
    Inherits DataSet

    Partial Public Class tblSeriesRow
        Inherits DataRow

        ''' <summary>
        ''' Handler signature that takes a sender and a ProgressEventArgs, for reporting progress.
        ''' </summary>
        Public Delegate Sub ProgressiveHcapProgressEventHandler(ByVal sender As Object, ByVal e As ProgressEventArgs)

        ''' <summary>
        ''' Each Show and Use property maps to one bit of SeriesSwitches, and this one is bit 14
        ''' (16384). Reading it tests only that bit, so other switches set at the same time don't
        ''' change the answer.
        ''' </summary>
        Public Property ShowBowNumber As Boolean
            Get
                ' Masking keeps only bit 14. For SeriesSwitches = 18432 (16384 + 2048), the And
                ' gives 16384, so the result is True.
                Return (SeriesSwitches And 16384) = 16384
            End Get
            Set(value As Boolean)
                ' Setting True ORs the bit in and setting False clears it with And Not. Repeating
                ' a set therefore changes nothing, and every other bit of SeriesSwitches is kept.
                If value Then
                    SeriesSwitches = SeriesSwitches Or 16384
                Else
                    ' Not 16384 is a mask with every bit set except bit 14. Applied to 18432 it
                    ' leaves 2048, so ShowClubName stays on.
                    SeriesSwitches = SeriesSwitches And Not 16384
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 11 (2048). Starting from SeriesSwitches = 0, turning on this switch and ShowCrewName
        ''' gives 2048 + 4096 = 6144.
        ''' </summary>
        Public Property ShowClubName As Boolean
            Get
                Return (SeriesSwitches And 2048) = 2048
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 2048
                Else
                    ' Clearing from 6144 leaves 4096, so only ShowCrewName remains True.
                    SeriesSwitches = SeriesSwitches And Not 2048
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 12 (4096). It is independent of the club and helm bits next to it, because each
        ''' accessor touches only its own mask.
        ''' </summary>
        Public Property ShowCrewName As Boolean
            Get
                Return (SeriesSwitches And 4096) = 4096
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 4096
                Else
                    SeriesSwitches = SeriesSwitches And Not 4096
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 6 (64), the lowest of the switches handled here.
        ''' </summary>
        Public Property ShowFullSailText As Boolean
            Get
                Return (SeriesSwitches And 64) = 64
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 64
                Else
                    SeriesSwitches = SeriesSwitches And Not 64
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 13 (8192).
        ''' </summary>
        Public Property ShowHelmName As Boolean
            Get
                Return (SeriesSwitches And 8192) = 8192
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 8192
                Else
                    SeriesSwitches = SeriesSwitches And Not 8192
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 15 (32768).
        ''' </summary>
        Public Property ShowOwnerName As Boolean
            Get
                Return (SeriesSwitches And 32768) = 32768
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 32768
                Else
                    SeriesSwitches = SeriesSwitches And Not 32768
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 8 (256).
        ''' </summary>
        Public Property ShowSailNumber As Boolean
            Get
                Return (SeriesSwitches And 256) = 256
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 256
                Else
                    SeriesSwitches = SeriesSwitches And Not 256
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 7 (128).
        ''' </summary>
        Public Property ShowSelFlags As Boolean
            Get
                Return (SeriesSwitches And 128) = 128
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 128
                Else
                    SeriesSwitches = SeriesSwitches And Not 128
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 18 (262144). This bit and UseNHC2015 are stored and read separately, so setting one
        ''' doesn't change the other.
        ''' </summary>
        Public Property UseNHC2014 As Boolean
            Get
                Return (SeriesSwitches And 262144) = 262144
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 262144
                Else
                    SeriesSwitches = SeriesSwitches And Not 262144
                End If
            End Set
        End Property

        ''' <summary>
        ''' Bit 20 (1048576), two places above UseNHC2014. With both on, those bits add 262144 +
        ''' 1048576 = 1310720 to the switch value.
        ''' </summary>
        Public Property UseNHC2015 As Boolean
            Get
                Return (SeriesSwitches And 1048576) = 1048576
            End Get
            Set(value As Boolean)
                If value Then
                    SeriesSwitches = SeriesSwitches Or 1048576
                Else
                    SeriesSwitches = SeriesSwitches And Not 1048576
                End If
            End Set
        End Property

        ''' <summary>
        ''' Orders series by the Name of their parent class row, then by earliest race start, then
        ''' places non-tandem series before tandem ones. It can be passed to List(Of
        ''' tblSeriesRow).Sort.
        ''' </summary>
        Public Class CompareClassNameThenFirstStart
            Implements IComparer(Of tblSeriesRow)

            ''' <summary>
            ''' Comparison by
            ''' (a) name of parent class
            ''' (b) time of start of first race in the series
            ''' </summary>
            ''' <param name="x"></param>
            ''' <param name="y"></param>
            ''' <returns></returns>
            ''' <remarks>
            ''' Sorted by class name, then by time of start of first race in the series
            ''' </remarks>
            Public Function Compare(x As tblSeriesRow, y As tblSeriesRow) As Integer Implements System.Collections.Generic.IComparer(Of tblSeriesRow).Compare
                ' Each branch below assigns res, and the function has a single return at the end.
                Dim res As Integer
                ' Nothing sorts after any real row. A pair of (Nothing, row) gives 1 and (row,
                ' Nothing) gives -1, so nulls collect at the end of an ascending sort.
                If x Is Nothing AndAlso y Is Nothing Then
                    res = 0
                ElseIf x Is Nothing Then
                    res = 1
                ElseIf y Is Nothing Then
                    res = -1
                Else
                    ' The same instance compares equal at once, without reading class names or
                    ' scanning races.
                    If x Is y Then
                        res = 0
                    ElseIf x.tblClassesRow.Name < y.tblClassesRow.Name Then
                        res = -1
                    ElseIf x.tblClassesRow.Name > y.tblClassesRow.Name Then
                        res = 1
                    Else
                        ' Find minimum start time in each series
                        Dim tStartX As DateTime = DateTime.MaxValue
                        ' Both minimums start at DateTime.MaxValue. A series with no races keeps
                        ' MaxValue, so it sorts after every series in the same class that has at
                        ' least one race.
                        Dim tStartY As DateTime = DateTime.MaxValue
                        ' Linear scan for the earliest StartTimeDate: races at 10:00 and 09:30
                        ' leave tStartX at 09:30. The minimum is worked out again on every
                        ' comparison and is not cached.
                        For Each rowRace As tblRacesRow In x.GettblRacesRows()
                            If rowRace.StartTimeDate < tStartX Then
                                tStartX = rowRace.StartTimeDate
                            End If
                        Next
                        For Each rowRace As tblRacesRow In y.GettblRacesRows()
                            If rowRace.StartTimeDate < tStartY Then
                                tStartY = rowRace.StartTimeDate
                            End If
                        Next
                        ' Compare the minimum start times
                        If tStartX < tStartY Then
                            ' Example: X starts earliest at 09:30 and Y at 10:00, which gives -1,
                            ' so X comes first.
                            res = -1
                        ElseIf tStartX > tStartY Then
                            res = 1
                        ElseIf Not x.IsTandem And y.IsTandem Then
                            ' One of the series is a tandem. Sort it later.
                            res = -1
                        ElseIf x.IsTandem And Not y.IsTandem Then
                            ' One of the series is a tandem. Sort it later.
                            res = 1
                        Else
                            ' Series with the same class, the same earliest start and the same
                            ' tandem state compare equal. Two series with no races both hold
                            ' MaxValue and reach either this branch or the tandem tie-break.
                            res = 0
                        End If
                    End If
                End If
                Return res
            End Function

        End Class

        ''' <summary>
        ''' Uses the same ordering as CompareClassNameThenFirstStart but skips the class-name step,
        ''' so series of different classes interleave by earliest race start.
        ''' </summary>
        Public Class CompareFirstStart
            Implements IComparer(Of tblSeriesRow)

            ''' <summary>
            ''' Comparison by time of start of first race in the series
            ''' </summary>
            ''' <param name="x"></param>
            ''' <param name="y"></param>
            ''' <returns></returns>
            ''' <remarks>
            ''' Sorted by time of start of first race in the series
            ''' </remarks>
            Public Function Compare(x As tblSeriesRow, y As tblSeriesRow) As Integer Implements System.Collections.Generic.IComparer(Of tblSeriesRow).Compare
                Dim res As Integer
                ' Null handling matches the class-name comparer: Nothing sorts last, and two
                ' Nothings are equal.
                If x Is Nothing AndAlso y Is Nothing Then
                    res = 0
                ElseIf x Is Nothing Then
                    res = 1
                ElseIf y Is Nothing Then
                    res = -1
                Else
                    If x Is y Then
                        res = 0
                    Else
                        ' Find minimum start time in each series
                        Dim tStartX As DateTime = DateTime.MaxValue
                        ' A series with no races keeps DateTime.MaxValue, so it sorts after every
                        ' series that has races, whatever its class.
                        Dim tStartY As DateTime = DateTime.MaxValue
                        ' Scans every race of each series on every call, taking the smallest
                        ' StartTimeDate.
                        For Each rowRace As tblRacesRow In x.GettblRacesRows()
                            If rowRace.StartTimeDate < tStartX Then
                                tStartX = rowRace.StartTimeDate
                            End If
                        Next
                        For Each rowRace As tblRacesRow In y.GettblRacesRows()
                            If rowRace.StartTimeDate < tStartY Then
                                tStartY = rowRace.StartTimeDate
                            End If
                        Next
                        ' Compare the minimum start times
                        If tStartX < tStartY Then
                            ' Example: series A's earliest race is at 14:00 and series B's is at
                            ' 13:00. Compare(A, B) then gives 1, placing B first even if A's class
                            ' name would sort earlier.
                            res = -1
                        ElseIf tStartX > tStartY Then
                            res = 1
                        ElseIf Not x.IsTandem And y.IsTandem Then
                            ' One of the series is a tandem. Sort it later.
                            res = -1
                        ElseIf x.IsTandem And Not y.IsTandem Then
                            ' One of the series is a tandem. Sort it later.
                            res = 1
                        Else
                            ' Series that tie on start time and tandem state return 0. List.Sort
                            ' is not stable, so such series may come out in either order.
                            res = 0
                        End If
                    End If
                End If
                Return res
            End Function
        End Class

        ''' <summary>
        ''' Returns the distinct series whose races feed this tandem series' races, in the order
        ''' they are first met while walking each race and its TandemRaceSources. When IsTandem is
        ''' False it returns an empty list, not Nothing.
        ''' </summary>
        Public ReadOnly Property TandemSourceSeries As List(Of tblSeriesRow)
            Get
                Dim lstSeries As New List(Of tblSeriesRow)
                If IsTandem Then
                    For Each rowRace As tblRacesRow In GettblRacesRows()
                        For Each rowRace2 As tblRacesRow In rowRace.TandemRaceSources
                            ' Contains keeps each source series only once. For example, if two
                            ' tandem races are each sourced from races of series S, S is added a
                            ' single time.
                            If Not lstSeries.Contains(rowRace2.tblSeriesRow) Then lstSeries.Add(rowRace2.tblSeriesRow)
                        Next
                    Next
                End If
                Return lstSeries
            End Get
        End Property

        ''' <summary>
        ''' Gives one readable line per tandem source series, in the same order as
        ''' TandemSourceSeries, and an empty list for a non-tandem series.
        ''' </summary>
        Public ReadOnly Property TandemSourceSeriesStringList As List(Of String)
            Get
                Dim lst As New List(Of String)
                For Each rowSeries As tblSeriesRow In TandemSourceSeries
                    ' Example: class Red with series Autumn gives "Class 'Red', series 'Autumn'."
                    ' The class is read through tblClassesRow, so each source series must have a
                    ' parent class row.
                    lst.Add(String.Format("Class '{0}', series '{1}'.", rowSeries.tblClassesRow.Name, rowSeries.Name))
                Next
                Return lst
            End Get
        End Property

    End Class

    Partial Public Class tblRacesRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table in its typed form, cached so each column accessor can reach its
        ''' DataColumn without casting Me.Table again.
        ''' </summary>
        Private tabletblRaces As tblRacesDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already attached the row to its table, so Me.Table is set
            ' here. The CType throws if that table is not a tblRacesDataTable.
            Me.tabletblRaces = CType(Me.Table, tblRacesDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RaceKey() As Integer
            Get
                ' Accessors that use a plain CType, like this one, throw InvalidCastException when
                ' the cell holds DBNull. Only ROName and Notes map DBNull to a default value.
                Return CType(Me(Me.tabletblRaces.RaceKeyColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Assigning through the row indexer raises the table's column-change events and
                ' updates the row's RowState.
                Me(Me.tabletblRaces.RaceKeyColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property SeriesKey() As Integer
            Get
                Return CType(Me(Me.tabletblRaces.SeriesKeyColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblRaces.SeriesKeyColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Status() As Integer
            Get
                Return CType(Me(Me.tabletblRaces.StatusColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblRaces.StatusColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ROName() As String
            Get
                ' A DBNull ROName reads as String.Empty, so this getter can't tell null from an
                ' empty name. Use IsRONameNull for that.
                If (Me.IsRONameNull) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletblRaces.RONameColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.RONameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Notes() As String
            Get
                ' Notes follows the same rule as ROName: DBNull reads back as String.Empty.
                If (Me.IsNotesNull) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletblRaces.NotesColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.NotesColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property StartTimeDate() As Date
            Get
                ' Both series comparers take the minimum of StartTimeDate. A DBNull here would
                ' make those comparisons throw InvalidCastException.
                Return CType(Me(Me.tabletblRaces.StartTimeDateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tabletblRaces.StartTimeDateColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AboutToFinishTime() As Date
            Get
                Return CType(Me(Me.tabletblRaces.AboutToFinishTimeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tabletblRaces.AboutToFinishTimeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RaceSwitches() As Integer
            Get
                Return CType(Me(Me.tabletblRaces.RaceSwitchesColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblRaces.RaceSwitchesColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Weight() As Integer
            Get
                Return CType(Me(Me.tabletblRaces.WeightColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblRaces.WeightColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TimeLimit() As String
            Get
                ' TimeLimit, StartSequence, PursuitDetails and Wind have no null helpers, so a
                ' DBNull cell throws InvalidCastException when read.
                Return CType(Me(Me.tabletblRaces.TimeLimitColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.TimeLimitColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property StartSequence() As String
            Get
                Return CType(Me(Me.tabletblRaces.StartSequenceColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.StartSequenceColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PursuitDetails() As String
            Get
                Return CType(Me(Me.tabletblRaces.PursuitDetailsColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.PursuitDetailsColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Wind() As String
            Get
                Return CType(Me(Me.tabletblRaces.WindColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.WindColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tabletblRaces.SelectedColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tabletblRaces.SelectedColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ExcludeFromStats() As Boolean
            Get
                Return CType(Me(Me.tabletblRaces.ExcludeFromStatsColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tabletblRaces.ExcludeFromStatsColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ISAF_RaceID() As String
            Get
                Try
                    ' Casting DBNull to String throws InvalidCastException, which is rethrown as
                    ' StrongTypingException naming the column. Check IsISAF_RaceIDNull before
                    ' reading.
                    Return CType(Me(Me.tabletblRaces.ISAF_RaceIDColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ISAF_RaceID' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.ISAF_RaceIDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property UploadedToRYAPY() As Boolean
            Get
                Return CType(Me(Me.tabletblRaces.UploadedToRYAPYColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tabletblRaces.UploadedToRYAPYColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property GoodPerformers() As Integer
            Get
                Try
                    ' GoodPerformers handles DBNull the same way as ISAF_RaceID: it surfaces as a
                    ' StrongTypingException that carries the original cast error.
                    Return CType(Me(Me.tabletblRaces.GoodPerformersColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'GoodPerformers' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblRaces.GoodPerformersColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Miles() As Double
            Get
                Return CType(Me(Me.tabletblRaces.MilesColumn), Double)
            End Get
            Set(ByVal value As Double)
                Me(Me.tabletblRaces.MilesColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property RaceID() As Integer
            Get
                Try
                    ' Reading a null RaceID raises StrongTypingException, so call IsRaceIDNull
                    ' first when the value may be absent.
                    Return CType(Me(Me.tabletblRaces.RaceIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RaceID' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblRaces.RaceIDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property HandicapVersion() As Integer
            Get
                Return CType(Me(Me.tabletblRaces.HandicapVersionColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tabletblRaces.HandicapVersionColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AltName() As String
            Get
                Try
                    ' Reading a null AltName raises StrongTypingException, so check IsAltNameNull
                    ' first.
                    Return CType(Me(Me.tabletblRaces.AltNameColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AltName' in table 'tblRaces' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletblRaces.AltNameColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property tblSeriesRow() As tblSeriesRow
            Get
                ' Follows the relation named reltblSeriestblRaces to the parent series row.
                ' GetParentRow returns Nothing when no matching parent exists. The series
                ' comparers and TandemSourceSeries use this to go from a race to its series.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("reltblSeriestblRaces")), tblSeriesRow)
            End Get
            Set(ByVal value As tblSeriesRow)
                ' SetParentRow writes the given series row's key values into this row's columns on
                ' the child side of the relation.
                Me.SetParentRow(value, Me.Table.ParentRelations("reltblSeriestblRaces"))
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRONameNull() As Boolean
            ' True only for DBNull. An empty string counts as not null.
            Return Me.IsNull(Me.tabletblRaces.RONameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRONameNull()
            ' Writes DBNull rather than Nothing, so IsRONameNull then reports True and ROName
            ' reads back as String.Empty.
            Me(Me.tabletblRaces.RONameColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.NotesColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNotesNull()
            Me(Me.tabletblRaces.NotesColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsISAF_RaceIDNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.ISAF_RaceIDColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetISAF_RaceIDNull()
            ' After this call, reading ISAF_RaceID throws StrongTypingException until a value is
            ' set again.
            Me(Me.tabletblRaces.ISAF_RaceIDColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsGoodPerformersNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.GoodPerformersColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetGoodPerformersNull()
            ' After this call, reading GoodPerformers throws StrongTypingException until a value
            ' is assigned again.
            Me(Me.tabletblRaces.GoodPerformersColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRaceIDNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.RaceIDColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRaceIDNull()
            ' After this call, reading RaceID throws StrongTypingException until a value is
            ' assigned again.
            Me(Me.tabletblRaces.RaceIDColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsAltNameNull() As Boolean
            Return Me.IsNull(Me.tabletblRaces.AltNameColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetAltNameNull()
            Me(Me.tabletblRaces.AltNameColumn) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GettblResultsRows() As tblResultsRow()
            ' If the relation is missing from ChildRelations, an empty array is returned instead
            ' of calling GetChildRows. New tblResultsRow(-1) {} has upper bound -1, so its length
            ' is 0.
            If (Me.Table.ChildRelations("reltblRacestblResults") Is Nothing) Then
                Return New tblResultsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("reltblRacestblResults")), tblResultsRow())
            End If
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GettblTandemRaceLinksRowsByFK_tblRaces_tblTandemRaceLinks_TandemRaceKey() As tblTandemRaceLinksRow()
            ' Two relations link tblRaces to tblTandemRaceLinks. This function and the next differ
            ' only in which relation they follow, and both return an empty array when that
            ' relation is missing.
            If (Me.Table.ChildRelations("FK_tblRaces_tblTandemRaceLinks_TandemRaceKey") Is Nothing) Then
                Return New tblTandemRaceLinksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tblRaces_tblTandemRaceLinks_TandemRaceKey")), tblTandemRaceLinksRow())
            End If
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GettblTandemRaceLinksRowsBytblRaces_tblTandemRaceLinks_FK_RealRaceKey() As tblTandemRaceLinksRow()
            If (Me.Table.ChildRelations("tblRaces_tblTandemRaceLinks_FK_RealRaceKey") Is Nothing) Then
                Return New tblTandemRaceLinksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblRaces_tblTandemRaceLinks_FK_RealRaceKey")), tblTandemRaceLinksRow())
            End If
        End Function

        ''' <summary>
        ''' Builds an admin element whose children are source, sourcever, submittedon and
        ''' submittedat, in that order. The element has no namespace and is not yet part of dom, so
        ''' the caller must attach it.
        ''' </summary>
        Private Shared Function GetXMLAdminNode(ByVal dom As XmlDocument) As XmlNode
            Dim nodeAdmin As XmlNode
            nodeAdmin = dom.CreateNode(XmlNodeType.Element, "", "admin", "")
            nodeAdmin.AppendChild(GetXMLElement(dom, "source", "RENDALOR"))
            nodeAdmin.AppendChild(GetXMLElement(dom, "sourcever", String.Format("{0}.{1}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor)))
            ' The date is written as yyyy-MM-dd and the time as HH:mm:ss on a 24-hour clock, both
            ' from the local clock through Now.
            nodeAdmin.AppendChild(GetXMLElement(dom, "submittedon", Now.Date.ToString("yyyy-MM-dd")))
            nodeAdmin.AppendChild(GetXMLElement(dom, "submittedat", Now.ToString("HH:mm:ss")))
            Return nodeAdmin
        End Function

        ''' <summary>
        ''' Creates an element named ElementName, not yet attached to dom, whose text is Value
        ''' formatted by its exact runtime type. Value must not be Nothing, because GetType is
        ''' called on it first.
        ''' </summary>
        Private Shared Function GetXMLElement(ByVal dom As XmlDocument, ByVal ElementName As String, ByVal Value As Object) As XmlNode
            Dim strValue As String
            ' Types are matched exactly. Any type other than String, Integer, Single or Double
            ' (for example Long, Short, Decimal or Boolean) falls to the Else branch and yields an
            ' element with empty text.
            If Value.GetType Is GetType(String) Then
                strValue = CStr(Value)
            ElseIf Value.GetType Is GetType(Integer) Then
                ' The format "0" gives plain digits with no group separators, so 12345 becomes
                ' "12345".
                strValue = CType(Value, Integer).ToString("0")
            ElseIf Value.GetType Is GetType(Single) Then
                ' Single and Double use the invariant culture, so the decimal separator is always
                ' a point. For example, 1.5 is written as "1.5".
                strValue = CType(Value, Single).ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf Value.GetType Is GetType(Double) Then
                strValue = CType(Value, Double).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Else
                ' The element is still created and returned with empty text, so the caller never
                ' gets Nothing back.
                strValue = String.Empty
            End If
            Dim n As XmlNode
            n = dom.CreateNode(XmlNodeType.Element, "", ElementName, "")
            ' Trim removes leading and trailing spaces, so a sail text of " 123 " is written as
            ' "123".
            n.InnerText = Trim(strValue)
            Return n
        End Function

        ''' <summary>
        ''' Builds one entry element for a result row. Boat fields come from the boat of the
        ''' result's handicap row. When IsHandicap is True, rating, elapsed, corrected and laps are
        ''' added between the crew and rank elements.
        ''' </summary>
        Private Shared Function GetXMLEntryNode(ByVal dom As XmlDocument, ByVal rowResult As tblResultsRow, ByVal IsHandicap As Boolean) As XmlNode
            Dim NodeEntry As XmlNode
            NodeEntry = dom.CreateNode(XmlNodeType.Element, "", "entry", "")
            ' Both rowResult.tblHcapsRow and its tblBoatsRow parent must exist, because they are
            ' dereferenced without checks.
            Dim rowBoat As tblBoatsRow = rowResult.tblHcapsRow.tblBoatsRow
            ' The BoatConfiguration is built from the boat's Config value and supplies the persons
            ' value and the five RYAPY-named fields that follow.
            Dim boatConfig As New BoatConfiguration(rowBoat.Config)
            NodeEntry.AppendChild(GetXMLElement(dom, "classid", rowBoat.Type))
            NodeEntry.AppendChild(GetXMLElement(dom, "persons", boatConfig.Persons))
            NodeEntry.AppendChild(GetXMLElement(dom, "category", boatConfig.Category_RYAPY))
            NodeEntry.AppendChild(GetXMLElement(dom, "rig", boatConfig.Rig_RYAPY))
            NodeEntry.AppendChild(GetXMLElement(dom, "spinnaker", boatConfig.Spinnaker_RYAPY))
            NodeEntry.AppendChild(GetXMLElement(dom, "keel", boatConfig.Keel_RYAPY))
            NodeEntry.AppendChild(GetXMLElement(dom, "engine", boatConfig.Engine_RYAPY))
            NodeEntry.AppendChild(GetXMLElement(dom, "sailno", rowBoat.SailText))
            NodeEntry.AppendChild(GetXMLElement(dom, "helmname", rowResult.Helm))
            ' When Crew is Nothing or empty, crewname is left out entirely rather than written
            ' empty, so readers must treat it as optional.
            If Not String.IsNullOrEmpty(rowResult.Crew) Then NodeEntry.AppendChild(GetXMLElement(dom, "crewname", rowResult.Crew))
            If IsHandicap Then
                ' The rating element's text is whatever the handicap row's ToString returns.
                NodeEntry.AppendChild(GetXMLElement(dom, "rating", rowResult.tblHcapsRow.ToString))
                ' GetXMLElement formats each of these values by its runtime type. A value of any
                ' type other than String, Integer, Single or Double is written as an empty
                ' element.
                NodeEntry.AppendChild(GetXMLElement(dom, "elapsed", rowResult.ElapsedSeconds))
                NodeEntry.AppendChild(GetXMLElement(dom, "corrected", rowResult.CorrectedSeconds))
                NodeEntry.AppendChild(GetXMLElement(dom, "laps", rowResult.NumberOfLaps))
            End If
            ' Place is converted to text before the call, so it always goes through the String
            ' branch and then Trim.
            NodeEntry.AppendChild(GetXMLElement(dom, "rank", rowResult.Place.ToString))
            Return NodeEntry
        End Function

    End Class

End Class
