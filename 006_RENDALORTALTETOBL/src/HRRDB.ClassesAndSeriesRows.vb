' Adds hand-written behaviour to the typed class and series rows of the HRRDB dataset, beside the
' generated column accessors of the series row. A class row finds its boats through its handicap
' rows, removing repeats and then sorting them with one of the boat comparers. A series row finds
' its boats through its races and their results. Class-level work such as listing series,
' collecting handicap histories and removing realigned handicaps is passed down to the series rows
' in first-start order. Series and races are created by building a new typed row, setting its keys
' and adding it to the owning table straight away. Tandem series get one new race per group of
' real races, tied to them by link rows.
Imports RENDALOR
Imports System.Data
Imports RENDALOR.TALTETO.BL.HRRDB
Imports RENDALOR.TALTETO.BL.HRRDB.tblResultsDataTable

Partial Public Class HRRDB
    Inherits Global.System.Data.DataSet

    Partial Public Class tblClassesRow
        Inherits Global.System.Data.DataRow


        ''' <summary>
        ''' Orders class rows by Name. Rows that are Nothing sort after real rows, so a sorted list
        ''' keeps any Nothing entries at its end.
        ''' </summary>
        Public Class CompareByName

            Implements IComparer(Of tblClassesRow)

            ''' <summary>
            ''' Both Nothing, or the same instance, gives 0. Otherwise the Name strings are compared
            ''' with the VB &lt; and &gt; operators, so the ordering follows the project's Option
            ''' Compare setting. Example: "Alpha" against "Bravo" returns -1.
            ''' </summary>
            Public Function Compare(ByVal x As tblClassesRow, ByVal y As tblClassesRow) As Integer Implements System.Collections.Generic.IComparer(Of tblClassesRow).Compare


                ' The plain And evaluates both tests, which is harmless here because Is Nothing
                ' cannot throw.
                If x Is Nothing And y Is Nothing Then

                    Return 0

                ElseIf x Is Nothing Then

                    Return 1

                ElseIf y Is Nothing Then

                    Return -1

                ElseIf x Is y Then

                    Return 0

                ElseIf x.Name < y.Name Then

                    Return -1

                ElseIf x.Name > y.Name Then

                    Return 1

                Else

                    Return 0

                End If

            End Function

        End Class


        ''' <summary>
        ''' Builds the distinct set of boats that have ever held a handicap in this class, then
        ''' orders it by the requested key. The list holds row references, so each boat appears once
        ''' however many handicap rows it has here.
        ''' </summary>
        Public Function GetBoatsInClass(ByVal Sort As tblBoatsDataTable.Enum_SortBoatsBy) As List(Of tblBoatsRow)


            Dim li As New List(Of tblBoatsRow)
            'Me.GettblHcapsRows() will return hcaps in historical order.
            'If a boat changes class, we will get a boat in more than one series in this class.
            'This is why we add it to the list only once.
            For Each rowHcap In Me.GettblHcapsRows()

                ' List.Contains compares row references, so a boat is skipped once any of its
                ' handicaps has already added it. Its position comes from its first handicap in
                ' the historical order.
                If Not li.Contains(rowHcap.tblBoatsRow) Then

                    li.Add(rowHcap.tblBoatsRow)

                End If

            Next

            ' Each case sorts the list in place with the matching boat comparer. The None case
            ' leaves the historical first-appearance order untouched.
            Select Case Sort

                Case tblBoatsDataTable.Enum_SortBoatsBy.SailNo

                    li.Sort(New tblBoatsRow.CompareBySailNumber())

                Case tblBoatsDataTable.Enum_SortBoatsBy.BowNo

                    li.Sort(New tblBoatsRow.CompareByBowNumber())

                Case tblBoatsDataTable.Enum_SortBoatsBy.Name

                    li.Sort(New tblBoatsRow.CompareByName())

                Case tblBoatsDataTable.Enum_SortBoatsBy.Owner

                    li.Sort(New tblBoatsRow.CompareByOwner())

                Case tblBoatsDataTable.Enum_SortBoatsBy.Helm

                    li.Sort(New tblBoatsRow.CompareByHelm())

                Case tblBoatsDataTable.Enum_SortBoatsBy.Club

                    li.Sort(New tblBoatsRow.CompareByClub())

                Case tblBoatsDataTable.Enum_SortBoatsBy.Type

                    li.Sort(New tblBoatsRow.CompareByType())

                Case tblBoatsDataTable.Enum_SortBoatsBy.Email

                    li.Sort(New tblBoatsRow.CompareByEmail())

                Case tblBoatsDataTable.Enum_SortBoatsBy.None

                    'do nothing,so return list in historic order

                Case Else

                    li.Sort(New tblBoatsRow.CompareBySailNumber())

            End Select

            Return li
        End Function

        ''' <summary>
        ''' Flattens the handicap history of every boat in the class into one list. Boats are taken
        ''' in sail-number order, and each boat's own handicaps for this class stay together in the
        ''' order its row method returns them.
        ''' </summary>
        Public Function GetHcapHistories() As List(Of tblHcapsRow)

            Dim rtn As New List(Of tblHcapsRow)
            Dim historyList = Me.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.SailNo)

            For Each Boat As tblBoatsRow In historyList

                ' The False argument is passed straight to the boat's method. Its meaning is
                ' defined there.
                Boat.GetHcapsForBoatInClass(Me, False).ForEach(AddressOf rtn.Add)

            Next

            Return rtn

        End Function

        ''' <summary>
        ''' Creates a series under this class and returns it already attached, so callers only need
        ''' to adjust its fields.
        ''' </summary>
        Public Function GetNewSeries() As tblSeriesRow

            Dim tFennezo As HRRDB = CType(Me.Table.DataSet, HRRDB)
            ' ClassKey is set before the Add below, so the row has its parent key in place when it
            ' joins the table and its relation.
            Dim rowNew As tblSeriesRow = tFennezo.tblSeries.NewtblSeriesRow()

            rowNew.ClassKey = Me.ClassKey
            rowNew.Name = "New series"

            rowNew.EchoBlend = RENDALORBase.ECHO_DefaultBlend '0.25 gives a difference between levels 43,44 at 18mins,19min.

            ' Adding here means the row is immediately visible through GettblSeriesRows on this
            ' class row. Callers that abandon the new series must delete it themselves.
            tFennezo.tblSeries.Rows.Add(rowNew)

            Return rowNew

        End Function

        ''' <summary>
        ''' Copies this class's child series rows into a new list and sorts it with the series
        ''' first-start comparer. RemoveRealignedHandicaps and other callers rely on this order. The
        ''' returned list can be changed without affecting the table.
        ''' </summary>
        Public Function GetSeriesList() As List(Of tblSeriesRow)

            Dim rtn As New List(Of tblSeriesRow)
            Array.ForEach(Me.GettblSeriesRows, AddressOf rtn.Add)
            rtn.Sort(New tblSeriesRow.CompareFirstStart())
            Return rtn

        End Function

        ''' <summary>
        ''' Decides membership by looking for any of the boat's handicap rows whose ClassKey matches
        ''' this class. A boat with no handicap rows gives False. A boat that has changed class
        ''' still counts if any past handicap was here.
        ''' </summary>
        Public Function IsBoatInClass(ByVal rowBoat As tblBoatsRow) As Boolean

            Dim bInClass As Boolean = False

            For Each rowHcap As tblHcapsRow In rowBoat.GettblHcapsRows()

                If rowHcap.ClassKey = Me.ClassKey Then

                    bInClass = True
                    Exit For

                End If

            Next

            Return bInClass

        End Function

        ''' <summary>
        ''' Returns the total number of handicap rows removed across all series of the class, as
        ''' reported by each series' own RemoveRealignedHandicaps.
        ''' </summary>
        Public Function RemoveRealignedHandicaps() As Integer

            Dim intRowsRemoved As Integer = 0

            ' Level classes are skipped entirely. Exit Function returns the Integer default, so
            ' the caller sees 0 removed.
            If Me.IsLevel() Then Exit Function

            'tidy up tblHcaps

            For Each Series As tblSeriesRow In GetSeriesList()

                intRowsRemoved += Series.RemoveRealignedHandicaps()

            Next

            Return intRowsRemoved

        End Function


        ''' <summary>
        ''' Gathers every boat's EmailList into one list, taking boats in historical order.
        ''' Addresses are appended as they come, so an address shared by two boats appears twice.
        ''' </summary>
        Public ReadOnly Property EmailList() As List(Of String)
            Get

                Dim li As New List(Of String)

                For Each Boat As tblBoatsRow In Me.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None)

                    Boat.EmailList.ForEach(AddressOf li.Add)

                Next

                Return li

            End Get
        End Property

        ''' <summary>
        ''' True as soon as any series of the class reports results. IncludeTandemResults is passed
        ''' through unchanged, and the loop stops at the first hit.
        ''' </summary>
        Public ReadOnly Property HasResults(ByVal IncludeTandemResults As Boolean) As Boolean

            Get

                Dim bHR As Boolean = False

                If Not Me Is Nothing Then

                    For Each rowSer In Me.GettblSeriesRows

                        If rowSer.HasResults(IncludeTandemResults) Then

                            bHR = True
                            Exit For

                        End If
                    Next

                End If

                Return bHR

            End Get
        End Property

        ''' <summary>
        ''' Exposes the integer HcapTypeKey column as the HcapTypes enum. CType from Integer does
        ''' not validate, so a stored value with no enum member passes through as that raw number.
        ''' </summary>
        Public Property HcapType_Typed() As RENDALORBase.HcapTypes
            Get

                Return CType(Me.HcapTypeKey, RENDALORBase.HcapTypes)

            End Get
            Set(ByVal value As RENDALORBase.HcapTypes)

                Me.HcapTypeKey = CInt(value)

            End Set
        End Property

        Public ReadOnly Property HcapTypeString() As String
            Get

                ' Enum.GetName returns Nothing when the stored key matches no HcapTypes member, so
                ' callers should allow for a null string.
                Return System.Enum.GetName(GetType(RENDALORBase.HcapTypes), Me.HcapType_Typed)

            End Get
        End Property

        Public ReadOnly Property IsLevel() As Boolean

            Get

                Return (HcapType_Typed = RENDALORBase.HcapTypes.Level)

            End Get

        End Property

        ''' <summary>
        ''' Both NHC variants count as NHC. No other handicap type does.
        ''' </summary>
        Public ReadOnly Property IsNHC() As Boolean
            Get
                Dim bolHcapTypeIsNHC As Boolean = False
                If HcapType_Typed = RENDALORBase.HcapTypes.NHC Then

                    bolHcapTypeIsNHC = True

                ElseIf HcapType_Typed = RENDALORBase.HcapTypes.NHC_Reg Then

                    bolHcapTypeIsNHC = True

                End If

                Return bolHcapTypeIsNHC
            End Get
        End Property

        ''' <summary>
        ''' Progressive handicap types are NHC, NHC_Reg and ECHO. This is IsNHC plus ECHO.
        ''' </summary>
        Public ReadOnly Property IsProgressiveHcap() As Boolean

            Get

                Select Case HcapType_Typed

                    Case RENDALORBase.HcapTypes.NHC_Reg, RENDALORBase.HcapTypes.ECHO, RENDALORBase.HcapTypes.NHC

                        Return True

                    Case Else

                        Return False

                End Select

            End Get

        End Property

        ''' <summary>
        ''' Returns Name, so controls bound to a list of class rows display the class name.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.Name
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblSeriesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Cached typed table for this row, set once in the constructor and used by every column
        ''' accessor below.
        ''' </summary>
        Private tabletblSeries As tblSeriesDataTable
        Public Event ProgressiveHcapProgress As ProgressiveHcapProgressEventHandler
        Friend SuppressEvents As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast assumes the row builder belongs to a tblSeriesDataTable, which holds for
            ' rows created through that table's NewtblSeriesRow.
            Me.tabletblSeries = CType(Me.Table,tblSeriesDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeriesKey() As Integer
            Get
                ' Non-nullable accessors cast directly. A DBNull here surfaces as an
                ' InvalidCastException rather than the StrongTypingException used by the nullable
                ' columns below.
                Return CType(Me(Me.tabletblSeries.SeriesKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSeries.SeriesKeyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Name() As String
            Get
                Return CType(Me(Me.tabletblSeries.NameColumn),String)
            End Get
            Set
                Me(Me.tabletblSeries.NameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClassKey() As Integer
            Get
                Return CType(Me(Me.tabletblSeries.ClassKeyColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSeries.ClassKeyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ScoringSystem() As Integer
            Get
                Return CType(Me(Me.tabletblSeries.ScoringSystemColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSeries.ScoringSystemColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TrophyName() As String
            Get
                Return CType(Me(Me.tabletblSeries.TrophyNameColumn),String)
            End Get
            Set
                Me(Me.tabletblSeries.TrophyNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Return CType(Me(Me.tabletblSeries.NotesColumn),String)
            End Get
            Set
                Me(Me.tabletblSeries.NotesColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeriesSwitches() As Integer
            Get
                Return CType(Me(Me.tabletblSeries.SeriesSwitchesColumn),Integer)
            End Get
            Set
                Me(Me.tabletblSeries.SeriesSwitchesColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LastUpdated() As Date
            Get
                Return CType(Me(Me.tabletblSeries.LastUpdatedColumn),Date)
            End Get
            Set
                Me(Me.tabletblSeries.LastUpdatedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selected() As Boolean
            Get
                Return CType(Me(Me.tabletblSeries.SelectedColumn),Boolean)
            End Get
            Set
                Me(Me.tabletblSeries.SelectedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Order_temp() As Integer
            Get
                ' Nullable columns turn the cast failure on DBNull into a StrongTypingException.
                ' Check IsOrder_tempNull first to avoid it.
                Try 
                    Return CType(Me(Me.tabletblSeries.Order_tempColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_temp' in table 'tblSeries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeries.Order_tempColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProgHcapNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSeries.ProgHcapNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProgHcapNotes' in table 'tblSeries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeries.ProgHcapNotesColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSeries.SeryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SeryID' in table 'tblSeries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeries.SeryIDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EchoBlend() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletblSeries.EchoBlendColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EchoBlend' in table 'tblSeries' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSeries.EchoBlendColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tblClassesRow() As tblClassesRow
            Get
                ' Resolves the owning class through the named relation. GetParentRow returns
                ' Nothing when no class row has a matching ClassKey.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("reltblClassestblSeries")),tblClassesRow)
            End Get
            Set
                ' SetParentRow changes this row's ClassKey to match the given class row, which
                ' moves the series to that class.
                Me.SetParentRow(value, Me.Table.ParentRelations("reltblClassestblSeries"))
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOrder_tempNull() As Boolean
            ' Call this before reading Order_temp; the getter throws when the column holds DBNull.
            Return Me.IsNull(Me.tabletblSeries.Order_tempColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOrder_tempNull()
            ' Writing DBNull is the only way to clear this column, because the typed property only
            ' accepts an Integer.
            Me(Me.tabletblSeries.Order_tempColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProgHcapNotesNull() As Boolean
            Return Me.IsNull(Me.tabletblSeries.ProgHcapNotesColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProgHcapNotesNull()
            Me(Me.tabletblSeries.ProgHcapNotesColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSeryIDNull() As Boolean
            Return Me.IsNull(Me.tabletblSeries.SeryIDColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSeryIDNull()
            Me(Me.tabletblSeries.SeryIDColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEchoBlendNull() As Boolean
            Return Me.IsNull(Me.tabletblSeries.EchoBlendColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEchoBlendNull()
            Me(Me.tabletblSeries.EchoBlendColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblRacesRows() As tblRacesRow()
            ' If the dataset lacks the relation, an empty array is returned instead of throwing,
            ' so callers can loop without a null check. The same pattern is used by the child-row
            ' getters that follow.
            If (Me.Table.ChildRelations("reltblSeriestblRaces") Is Nothing) Then
                Return New tblRacesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("reltblSeriestblRaces")),tblRacesRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblEventLinksRows() As tblEventLinksRow()
            If (Me.Table.ChildRelations("FK_tblSeries_tblEventLinks") Is Nothing) Then
                Return New tblEventLinksRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tblSeries_tblEventLinks")),tblEventLinksRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblTeamMembersRows() As tblTeamMembersRow()
            If (Me.Table.ChildRelations("tblSeries_tblTeamMembers") Is Nothing) Then
                Return New tblTeamMembersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("tblSeries_tblTeamMembers")),tblTeamMembersRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblDiscardsBySeriesRows() As tblDiscardsBySeriesRow()
            If (Me.Table.ChildRelations("FK_tblSeries_tblDiscardsBySeries") Is Nothing) Then
                Return New tblDiscardsBySeriesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_tblSeries_tblDiscardsBySeries")),tblDiscardsBySeriesRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GettblScoreBasisRows() As tblScoreBasisRow()
            If (Me.Table.ChildRelations("reltblSeriestblScoreBasis") Is Nothing) Then
                Return New tblScoreBasisRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("reltblSeriestblScoreBasis")),tblScoreBasisRow())
            End If
        End Function

        ''' <summary>
        ''' Creates a race in this series with the given start sequence and time limit, and adds it
        ''' to tblRaces before returning it. StartTimeDate is not set by this overload.
        ''' </summary>
        Public Function AddRace(ByVal StartSequence As String, ByVal TimeLimit As String) As tblRacesRow

            Dim tFennezo As HRRDB = CType(Me.Table.DataSet, HRRDB)
            Dim rowRace As tblRacesRow = tFennezo.tblRaces.NewtblRacesRow
            ' SeriesKey ties the race to this series, so it appears in GettblRacesRows straight
            ' after the Add.
            rowRace.SeriesKey = SeriesKey
            rowRace.StartSequence = StartSequence
            rowRace.TimeLimit = TimeLimit
            tFennezo.tblRaces.Rows.Add(rowRace)
            Return rowRace
        End Function

        ''' <summary>
        ''' Delegates to the two-argument overload and then sets the start time. The row is
        ''' therefore already in the table when StartTimeDate is assigned.
        ''' </summary>
        Public Function AddRace(ByVal StartTimeDate As Date, ByVal StartSequence As String, ByVal TimeLimit As String) As tblRacesRow
            Dim rowRace As tblRacesRow = AddRace(StartSequence, TimeLimit)
            rowRace.StartTimeDate = StartTimeDate
            Return rowRace
        End Function

        ''' <summary>
        ''' Creates one race in this tandem series that stands for the given real races, and records
        ''' a link row for each of them. Throws RendalorException when this series is not tandem.
        ''' </summary>
        Public Function AddRaceToThisTandemSeries(ByVal RealRacesToAdd As List(Of tblRacesRow)) As tblRacesRow
            If Me.IsTandem = False Then Throw New RendalorException("Cannot add a tandem race to a non-tandem series")

            ' Starts from Date.MaxValue so the loop keeps the earliest real start. Example: real
            ' races at 10:00 and 11:30 give the tandem race a 10:00 start. An empty list leaves
            ' Date.MaxValue as the start and adds no link rows.
            Dim StartTime As Date = Date.MaxValue
            For Each RaceToAdd As tblRacesRow In RealRacesToAdd
                If RaceToAdd.StartTimeDate < StartTime Then StartTime = RaceToAdd.StartTimeDate
            Next
            Dim tFennezo As HRRDB = CType(Me.Table.DataSet, HRRDB)
            Dim rowTandemRace As tblRacesRow = tFennezo.tblRaces.NewtblRacesRow
            rowTandemRace.SeriesKey = Me.SeriesKey
            rowTandemRace.StartTimeDate = StartTime
            ' The tandem race is added before the links are built, so each link below can carry
            ' its RaceKey.
            tFennezo.tblRaces.Rows.Add(rowTandemRace)

            ' One tblTandemRaceLinks row per real race pairs its RaceKey with the tandem race's
            ' key. Passing the same race twice produces two identical links.
            For Each RealRace As tblRacesRow In RealRacesToAdd
                Dim rowTandemRaceLink As TALTETO.BL.HRRDB.tblTandemRaceLinksRow
                rowTandemRaceLink = tFennezo.tblTandemRaceLinks.NewtblTandemRaceLinksRow
                rowTandemRaceLink.RealRaceKey = RealRace.RaceKey
                rowTandemRaceLink.TandemRaceKey = rowTandemRace.RaceKey
                tFennezo.tblTandemRaceLinks.Rows.Add(rowTandemRaceLink)
            Next

            Return rowTandemRace

        End Function

        ''' <summary>
        ''' Mirrors a whole real series into this tandem series, one tandem race per real race, and
        ''' returns the new tandem races in the order the real races were read.
        ''' </summary>
        Public Function AddSeriesToThisTandemSeries(ByVal RealSeries As tblSeriesRow) As List(Of tblRacesRow)

            If Me.IsTandem = False Then Throw New RendalorException("Cannot add a tandem series to a non-tandem series")
            'Create one tandem race for each real race in the RealSeries
            'Link each real race and the tandem race in the tblTandemRaceLinks

            Dim rtn As New List(Of tblRacesRow)

            For Each rowRealRace As tblRacesRow In RealSeries.GettblRacesRows

                Dim racesToAdd As New List(Of tblRacesRow)
                ' Each call gets a single-race list, so every tandem race takes its start time
                ' directly from one real race.
                racesToAdd.Add(rowRealRace)

                rtn.Add(AddRaceToThisTandemSeries(racesToAdd))

            Next

            Return rtn

        End Function

#Region "From classHRRDB.tblSeriesRow.vb"

        ''' <summary>
        ''' Returns the boats that count for this series. With IncludeDNCBoats set, that means every
        ''' boat in the class in historical order. Otherwise it means only boats with a counted
        ''' result in one of the series' races, in order of first appearance.
        ''' </summary>
        Friend Function GetBoatsInSeries() As List(Of tblBoatsRow)

            'here,we are not worrying about ClassChanges.

            Dim inclusion As RENDALORBase.BoatsToInclude
            ' IncludeDNCBoats only ever maps to AllInClass or AllInSeries. Any other
            ' BoatsToInclude value leads to the exception in Case Else.
            If Me.IncludeDNCBoats Then
                inclusion = RENDALORBase.BoatsToInclude.AllInClass
            Else
                inclusion = RENDALORBase.BoatsToInclude.AllInSeries
            End If

            Select Case inclusion

                Case RENDALORBase.BoatsToInclude.AllInSeries

                    'Reason for creating this entire List(Of tblBoatsRow) rather than just returning a tblBoatsRow[] array or collection is that
                    'we cannot create a genuine tblBoatsRow[] array or collection as they need an actual table (as DataTable.Rows.Add requires)

                    Dim BoatsInSeries As New List(Of tblBoatsRow)

                    For Each rowRace As tblRacesRow In Me.GettblRacesRows

                        For Each rowRes As tblResultsRow In rowRace.GettblResultsRows

                            ' Relies on the ResultStatus enum order. Only statuses numbered below
                            ' DNC count, so a boat whose results are all DNC or later is left out.
                            If rowRes.Status_Typed < RENDALORBase.ResultStatus.DNC Then

                                ' The boat is reached through the result's handicap row, so a boat
                                ' that raced under two handicaps in the series is still one boat.
                                Dim rowBoat As tblBoatsRow = rowRes.tblHcapsRow.tblBoatsRow

                                ' Reference comparison keeps each boat once. Example: a boat that
                                ' is DNC in race 1 and finishes race 2 is added once, during race
                                ' 2.
                                If Not BoatsInSeries.Contains(rowBoat) Then

                                    BoatsInSeries.Add(rowBoat)

                                End If

                            End If

                        Next

                    Next

                    Return BoatsInSeries

                Case RENDALORBase.BoatsToInclude.AllInClass

                    ' Ignores results entirely and returns every boat that has had a handicap in
                    ' the parent class, unsorted.
                    Return Me.tblClassesRow.GetBoatsInClass(tblBoatsDataTable.Enum_SortBoatsBy.None)

                Case Else

                    Throw New RendalorException("GetBoatsInSeries: asked to include only boats in one race")

            End Select


        End Function

        ''' <summary>
        ''' Counts distinct boats with at least one result below DNC across all races of the series.
        ''' It repeats the AllInSeries scan of GetBoatsInSeries but ignores IncludeDNCBoats.
        ''' </summary>
        Friend Function GetNumberOfBoatsWithResultsInSeries() As Integer

            'here,we are not worrying about ClassChanges. If Me has no results, return 0.

            'Reason for creating this entire List(Of tblBoatsRow) rather than just returning a tblBoatsRow[] array or collection is that
            'we cannot create a genuine tblBoatsRow[] array or collection as they need an actual table (as DataTable.Rows.Add requires)

            Dim BoatsInSeries As New List(Of tblBoatsRow)

            For Each rowRace As tblRacesRow In Me.GettblRacesRows

                For Each rowRes As tblResultsRow In rowRace.GettblResultsRows

                    If rowRes.Status_Typed < RENDALORBase.ResultStatus.DNC Then

                        Dim rowBoat As tblBoatsRow = rowRes.tblHcapsRow.tblBoatsRow

                        If Not BoatsInSeries.Contains(rowBoat) Then

                            BoatsInSeries.Add(rowBoat)

                        End If

                    End If

                Next

            Next

            ' A series with no races, or only DNC-or-later results, yields 0.
            Return BoatsInSeries.Count

        End Function


#End Region

    End Class

End Class
